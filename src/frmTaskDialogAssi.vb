''' <summary>
''' Windows Forms dialog that lets the user build a task dialog call (a title, two lines each of
''' main and content text, buttons and an icon) and turns it into classic Visual Basic source text.
''' getTaskDialogButtons and getTaskDialogIcons read the checkboxes and option buttons and return
''' numbers. They also leave constant-name expressions in the shared fields strTaskDialogButtons and
''' strTaskDialogIcons, so MeldungsausdruckZusammenstellen calls both before it reads those fields.
''' The generated text is either inserted through basVBE or copied to the clipboard, optionally
''' followed by an If or Select Case block on lngResult. The test button instead stores plain values
''' through basReg, calls TestTaskDialog and shows the result it reads back.
''' </summary>
Public Class frmTaskDialogAssi
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Set by HoleOptionsValues: 1 when the stored options name a global variable to use as the
    ''' title, otherwise 0; publicTxtVariable then holds that name or an empty string.
    ''' </summary>
    Public publicByteVariable As Integer
    Public publicTxtVariable As String

    ''' <summary>
    ''' Fixed title text from the options, or empty when the fixed title is switched off or blank; a
    ''' non-empty value takes priority over txtTitel.
    ''' </summary>
    Public strFixTitel As String
    ''' <summary>
    ''' Raw option strings as returned by basReg.ReadMsgboxOptions; the two Use* flags count as
    ''' enabled only when they equal "1".
    ''' </summary>
    Public str_UseGlobalVaraiable As String
    Public str_UseFixedTitel As String
    Public str_GlobalVariable As String
    Public str_FixedText As String
    ''' <summary>
    ''' Constant-name expressions such as "TDCBF_OK_BUTTON OR TDCBF_CANCEL_BUTTON", written by
    ''' getTaskDialogButtons and getTaskDialogIcons and pasted verbatim into the generated
    ''' lngButtons and lngIcons assignments.
    ''' </summary>
    Public strTaskDialogIcons As String
    Public strTaskDialogButtons As String

    ''' <summary>
    ''' Draws a dark gray separator along the top edge of Panel1, from x = 0 to the form's full
    ''' width, on every repaint of the form; the pen and the Graphics object are disposed once the
    ''' line is drawn.
    ''' </summary>
    Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
        ' Instantiate a pen to draw with.
        Dim myPen As New Pen(Color.DarkGray)

        ' Set our start and end point co-ordinates.
        Dim point1 As New Point(0, 0)
        Dim point2 As New Point(Me.Width, 0)
        Dim formGraphics As Graphics
        formGraphics = Me.Panel1.CreateGraphics()
        formGraphics.DrawLine(myPen, point1, point2)
        myPen.Dispose()
        formGraphics.Dispose()
    End Sub
    Private Sub frmTaskDialogAssi_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Seven result choices with values "0" to "6"; index 0 means no result test, and indexes 1
        ' to 6 map to the comparisons written by btnInsert_Click and cmdCopy_Click.
        Dim myArray(6) As MTGCComboBoxItem
        myArray(0) = New MTGCComboBoxItem(My.Resources.Texte.cboTD0, "0", "", "")
        myArray(1) = New MTGCComboBoxItem(My.Resources.Texte.cboTD1, "1", "", "")
        myArray(2) = New MTGCComboBoxItem(My.Resources.Texte.cboTD2, "2", "", "")
        myArray(3) = New MTGCComboBoxItem(My.Resources.Texte.cboTD3, "3", "", "")
        myArray(4) = New MTGCComboBoxItem(My.Resources.Texte.cboTD4, "4", "", "")
        myArray(5) = New MTGCComboBoxItem(My.Resources.Texte.cboTD5, "5", "", "")
        myArray(6) = New MTGCComboBoxItem(My.Resources.Texte.cboTD6, "6", "", "")
        Me.cboErgebnis.Items.AddRange(myArray)
        Me.cboErgebnis.SelectedIndex = 0
        Me.cboErgebnis.Enabled = False
        ' Setting Checked raises the CheckedChanged handlers below when the value actually
        ' changes, so the shown picture and the combo's Enabled state also depend on those
        ' handlers, not only on the assignment above.
        Me.opWithout.Checked = True
        Me.opIfElse.Checked = True
        HoleOptionsValues()
    End Sub
    ''' <summary>
    ''' Hides all eleven pictures, then shows at most one. A code outside 1 to 11, such as the 999
    ''' passed for "without icon", matches no case and leaves every picture hidden.
    ''' </summary>
    Private Sub ShowPicture(ByVal iShow As Integer)
        Me.PicAusrufezeichen.Visible = False
        Me.PicFragezeichen.Visible = False
        Me.PicInfo.Visible = False
        Me.PicStop.Visible = False
        Me.picApplication.Visible = False
        Me.picShieldError.Visible = False
        Me.picShieldGradient.Visible = False
        Me.picShieldGrey.Visible = False
        Me.picShieldIcon.Visible = False
        Me.picShieldOK.Visible = False
        Me.picShieldWarning.Visible = False

        Select Case iShow
            Case 1
                Me.PicAusrufezeichen.Visible = True
            Case 2
                Me.PicFragezeichen.Visible = True
            Case 3
                Me.PicInfo.Visible = True
            Case 4
                Me.PicStop.Visible = True
            Case 5

                Me.picShieldIcon.Visible = True
            Case 6
                Me.picShieldGradient.Visible = True
            Case 7
                Me.picShieldWarning.Visible = True
            Case 8
                Me.picShieldError.Visible = True
            Case 9
                Me.picShieldOK.Visible = True
            Case 10
                Me.picShieldGrey.Visible = True
            Case 11
                Me.picApplication.Visible = True
        End Select
    End Sub
    ''' <summary>
    ''' Reloads the title options on every call, so changes made in the options dialog take effect
    ''' on the next build or test. An empty Use* flag skips its whole block and leaves the previous
    ''' field values unchanged; only "1" together with non-blank text turns the variable or fixed
    ''' title on.
    ''' </summary>
    Private Sub HoleOptionsValues()
        str_UseFixedTitel = basReg.ReadMsgboxOptions(basGeneral.OptionsMsgbox.UseFixTitle)
        str_FixedText = basReg.ReadMsgboxOptions(basGeneral.OptionsMsgbox.strFixTitle)
        str_UseGlobalVaraiable = basReg.ReadMsgboxOptions(basGeneral.OptionsMsgbox.UseVariable)
        str_GlobalVariable = basReg.ReadMsgboxOptions(basGeneral.OptionsMsgbox.strVariable)
        If Len(Trim(Me.str_UseGlobalVaraiable)) Then
            If Me.str_UseGlobalVaraiable = "1" Then
                If Len(Trim(Me.str_GlobalVariable)) = 0 Then
                    Me.publicByteVariable = 0
                    Me.publicTxtVariable = ""
                Else
                    Me.publicByteVariable = 1
                    Me.publicTxtVariable = str_GlobalVariable
                End If
            Else
                Me.publicByteVariable = 0
                Me.publicTxtVariable = ""
            End If
        End If
        If Len(Trim(Me.str_UseFixedTitel)) Then
            If Me.str_UseFixedTitel = "1" Then
                If Len(Trim(Me.str_FixedText)) = 0 Then
                    Me.strFixTitel = ""
                Else
                    Me.strFixTitel = str_FixedText
                End If
            Else
                Me.strFixTitel = ""
            End If
        End If

    End Sub
    ''' <summary>
    ''' Builds the declarations, assignments and TaskDialog call as one string. The two Boolean
    ''' parameters do not change the output. The button and icon getters must run first because they
    ''' fill the constant-name fields used further down.
    ''' </summary>
    Private Function MeldungsausdruckZusammenstellen(ByVal AlsFunktion As Boolean, ByVal FürTest As Boolean) As String
        ' Prozedur setzt aus den drei/vier Textbausteinen den Code zusammen
        ' neu ab 23.08.2010
        HoleOptionsValues()
        Dim iMsgBts As Integer = getTaskDialogButtons()
        Dim iIcons As Integer = getTaskDialogIcons()
        Dim strMain, strContent As String
        Dim strTitel As String = ""
        strMain = ""
        strContent = ""
        ' Title priority: the options variable, then the fixed title, then txtTitel. Embedded
        ' quotes are doubled so the text stays valid inside a string literal.
        If publicByteVariable = 0 Then
            If strFixTitel <> "" Then 'Eintrag in Optionen
                strTitel = Replace(strFixTitel, """", """""")
            Else
                If isTextOK(Me.txtTitel.Text) = True Then 'kein Eintrag in Optionen, eingegebener Titel
                    strTitel = Replace(txtTitel.Text, """", """""")
                End If
            End If
        Else
            ' A variable name is copied without quote escaping because it is emitted as an
            ' identifier, not inside a literal.
            strTitel = publicTxtVariable
        End If
        If Not isTextOK(strTitel) Then
            strTitel = " " 'muss eingefügt werden, sonst Fehlermeldung
        End If
        'Main
        If isTextOK(Me.txtMain1.Text) Then
            strMain = Replace(Me.txtMain1.Text, """", """""")
            If isTextOK(Me.txtMain2.Text) Then
                ' Two lines are joined with vbCrLf in the generated code. For example, a first
                ' line He said "hi" and a second line Bye give "He said ""hi""" & vbCrLf & "Bye".
                strMain = """" & strMain & """ & vbCrLf & """ & Replace(Me.txtMain2.Text, """", """""") & """"
            Else
                strMain = """" & strMain & """"
            End If
        Else
            If isTextOK(Me.txtMain2.Text) Then
                strMain = """" & Replace(Me.txtMain2.Text, """", """""") & """"
            Else
                ' With both lines empty, the generated code assigns an empty string literal.
                strMain = """"""
            End If
        End If
        ''Content
        If isTextOK(Me.txtContent1.Text) Then
            strContent = Replace(Me.txtContent1.Text, """", """""")
            If isTextOK(Me.txtContent2.Text) Then
                strContent = """" & strContent & """ & vbCrLf & """ & Replace(Me.txtContent2.Text, """", """""") & """"
            Else
                strContent = """" & strContent & """"
            End If
        Else
            If isTextOK(Me.txtContent2.Text) Then
                strContent = """" & Replace(Me.txtContent2.Text, """", """""") & """"
            Else
                strContent = """"""
            End If
        End If

        Dim strMeldung As String = ""
        strMeldung &= "    Dim strTitel     As String" + vbCrLf
        strMeldung &= "    Dim strMain      As String" + vbCrLf
        strMeldung &= "    Dim strContent   As String" + vbCrLf
        strMeldung &= "    Dim lngButtons   As Long" + vbCrLf
        strMeldung &= "    Dim lngIcons     As Long" + vbCrLf
        strMeldung &= "    Dim lngResult    As Long" + vbCrLf + vbCrLf
        ' The title is wrapped in quotes only when it is literal text; with publicByteVariable = 1
        ' the variable name stands bare, so the generated code reads that variable at run time.
        strMeldung &= "    " & "strTitel = " & IIf(publicByteVariable = 0, """" & strTitel & """", strTitel) & vbCrLf
        strMeldung &= "    " & "strMain = " & strMain & vbCrLf
        strMeldung &= "    " & "strContent = " & strContent & vbCrLf
        strMeldung &= "    " & "lngButtons = " & strTaskDialogButtons & vbCrLf
        strMeldung &= "    " & "lngIcons = " & strTaskDialogIcons & vbCrLf + vbCrLf
        ' TaskDialog and the TDCBF_/TD_ constants are not declared anywhere in this generated
        ' text; the header comment added by the callers points the reader to the basTaskDialog
        ' module.
        strMeldung &= "    TaskDialog 0, 0, StrPtr(strTitel), StrPtr(strMain), StrPtr(strContent), lngButtons, lngIcons, lngResult"

        Return strMeldung
    End Function
    ''' <summary>
    ''' CheckedChanged fires on both checking and unchecking, so each of these handlers calls
    ''' ShowPicture with its own code whenever its option button's state changes.
    ''' </summary>
    Private Sub opExclamation_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles opExclamation.CheckedChanged
        ShowPicture(1)
    End Sub

    Private Sub opQuestion_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles opQuestion.CheckedChanged
        ShowPicture(2)
    End Sub

    Private Sub opCritical_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles opCritical.CheckedChanged
        ShowPicture(4)
    End Sub

    Private Sub opWithout_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles opWithout.CheckedChanged
        ShowPicture(999)
    End Sub

    Private Sub opInformation_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles opInformation.CheckedChanged
        ShowPicture(3)
    End Sub
    Private Sub opApplication_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles opApplication.CheckedChanged
        ShowPicture(11)
    End Sub

    Private Sub opShieldIcon_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles opShieldIcon.CheckedChanged
        ShowPicture(5)
    End Sub
    Private Sub opShieldGradient_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles opShieldGradient.CheckedChanged
        ShowPicture(6)
    End Sub
    Private Sub opShieldWarning_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles opShieldWarning.CheckedChanged
        ShowPicture(7)
    End Sub
    Private Sub opShieldError_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles opShieldError.CheckedChanged
        ShowPicture(8)
    End Sub
    Private Sub opShieldOK_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles opShieldOK.CheckedChanged
        ShowPicture(9)
    End Sub
    Private Sub opShieldGray_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles opShieldGray.CheckedChanged
        ShowPicture(10)
    End Sub
    ''' <summary>
    ''' Select Case mode ignores the combo: it resets it to index 0 and disables it, so the insert
    ''' and copy handlers take their Select Case branch.
    ''' </summary>
    Private Sub opSelectCase_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles opSelectCase.CheckedChanged
        Me.cboErgebnis.SelectedIndex = 0
        Me.cboErgebnis.Enabled = False
    End Sub
    Private Sub opIfElse_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles opIfElse.CheckedChanged
        Me.cboErgebnis.SelectedIndex = 0
        Me.cboErgebnis.Enabled = True
    End Sub
    Private Sub LinkLabel1_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        ' Picks the help page from the first two letters of the UI culture tag, "de" or anything
        ' else. Failures to start the browser are swallowed.
        If Strings.Left(My.Application.UICulture.IetfLanguageTag, 2) = "de" Then
            Try
                Dim Prozess As Process = Process.Start("http://taskdialog-help.example/?Tipps_und_Tricks:TaskDialog:Manifest")
            Catch ex As Exception
            End Try
        Else
            Try
                Dim Prozess As Process = Process.Start("http://www.taskdialog-help.example/en/?Tips_und_tricks:Task_Dialog:Manifest")
            Catch ex As Exception
            End Try
        End If
    End Sub
    ''' <summary>
    ''' Three output shapes. If/Else with index 0 gives the bare call; If/Else with indexes 1 to 6
    ''' adds an empty If lngResult = ... Then / End If block; Select Case mode adds one Case per
    ''' checked button. For example, OK and Cancel checked in Select Case mode give Case vbOK and
    ''' Case vbCancel.
    ''' </summary>
    Private Sub btnInsert_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnInsert.Click
        Dim ifCode As String
        Dim funktionsausdruck As String = ""
        ifCode = ""
        If Me.cboErgebnis.SelectedIndex = 0 And Me.opIfElse.Checked Then
            funktionsausdruck = MeldungsausdruckZusammenstellen(False, False)
            ifCode = funktionsausdruck
        Else
            If Me.opIfElse.Checked Then
                funktionsausdruck = MeldungsausdruckZusammenstellen(False, False)
                ifCode &= vbCrLf + vbCrLf + "    If lngResult = "
                Select Case Me.cboErgebnis.SelectedIndex
                    Case 1
                        ifCode &= "vbOK"
                    Case 2
                        ifCode &= "vbCancel"
                    Case 3
                        ifCode &= "vbRetry"
                    Case 4
                        ifCode &= "vbYes"
                    Case 5
                        ifCode &= "vbNo"
                    Case 6
                        ' Index 6 compares against the literal 8, the same value the Select Case
                        ' branch uses for the Close checkbox.
                        ifCode &= "8"
                End Select
                ifCode &= " Then" & vbCrLf + vbCrLf & "    End If" & vbCrLf
                ifCode = funktionsausdruck & ifCode
            Else
                funktionsausdruck = MeldungsausdruckZusammenstellen(False, False)
                ifCode &= vbCrLf & "    Select Case lngResult " & vbCrLf
                ' Cases follow checkbox order, not dialog order. With no checkbox checked, the
                ' block is an empty Select Case even though the dialog gets an OK button.
                If Me.chkBtnOK.Checked = True Then ifCode &= "       Case vbOK" & vbCrLf
                If Me.chkBtnYes.Checked = True Then ifCode &= vbCrLf & "       Case vbYes" & vbCrLf
                If Me.chkBtnNo.Checked = True Then ifCode &= vbCrLf & "       Case vbNo" & vbCrLf
                If Me.chkBtnCancel.Checked = True Then ifCode &= vbCrLf & "       Case vbCancel" & vbCrLf
                If Me.chkBtnRetry.Checked = True Then ifCode &= vbCrLf & "       Case vbRetry" & vbCrLf
                If Me.chkBtnClose.Checked = True Then ifCode &= vbCrLf & "       Case 8" & vbCrLf
                ifCode &= vbCrLf & "    End Select " & vbCrLf
                ifCode = funktionsausdruck & ifCode
            End If
        End If
        ' Prepends two comment lines naming the basTaskDialog module, passes the text to
        ' basVBE.InsertLine and then calls basGeneral.insertTaskDialogModule.
        ifCode = "' Created by DORVAFEN Tools 2010" + vbCrLf + "' Please note the remarks in module """ + "basTaskDialog" + """" & vbCrLf + vbCrLf + ifCode
        basVBE.InsertLine(ifCode)
        basGeneral.insertTaskDialogModule()

    End Sub
    Private Sub btnInfo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnInfo.Click
        Using frmAbout As New frmAbout
            frmAbout.ShowDialog()
        End Using
    End Sub
    ''' <summary>
    ''' Sets the shared iSelOption so the options dialog opens on the message box options, and
    ''' restores OptionNone once the modal dialog closes.
    ''' </summary>
    Private Sub btnOptions_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOptions.Click
        iSelOption = OptionsAuswahl.OptionMsgbox
        Using frmOptions As New frmOptions
            frmOptions.ShowDialog()
        End Using
        iSelOption = OptionsAuswahl.OptionNone
    End Sub

    ''' <summary>
    ''' Builds exactly the same text as btnInsert_Click; only the destination differs, the clipboard
    ''' via basVBE.CopyCodeToClipBoard. Any change to the generated shape must be made in both
    ''' handlers.
    ''' </summary>
    Private Sub cmdCopy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCopy.Click
        Dim ifCode As String
        Dim funktionsausdruck As String = ""
        ifCode = ""
        If Me.cboErgebnis.SelectedIndex = 0 And Me.opIfElse.Checked Then
            funktionsausdruck = MeldungsausdruckZusammenstellen(False, False)
            ifCode = funktionsausdruck
        Else
            If Me.opIfElse.Checked Then
                funktionsausdruck = MeldungsausdruckZusammenstellen(False, False)
                ifCode &= vbCrLf + vbCrLf + "    If lngResult = "
                Select Case Me.cboErgebnis.SelectedIndex
                    Case 1
                        ifCode &= "vbOK"
                    Case 2
                        ifCode &= "vbCancel"
                    Case 3
                        ifCode &= "vbRetry"
                    Case 4
                        ifCode &= "vbYes"
                    Case 5
                        ifCode &= "vbNo"
                    Case 6
                        ifCode &= "8"
                End Select
                ifCode &= " Then" & vbCrLf + vbCrLf & "    End If" & vbCrLf
                ifCode = funktionsausdruck & ifCode
            Else
                funktionsausdruck = MeldungsausdruckZusammenstellen(False, False)
                ifCode &= vbCrLf & "    Select Case lngResult " & vbCrLf
                If Me.chkBtnOK.Checked = True Then ifCode &= "       Case vbOK" & vbCrLf
                If Me.chkBtnYes.Checked = True Then ifCode &= vbCrLf & "       Case vbYes" & vbCrLf
                If Me.chkBtnNo.Checked = True Then ifCode &= vbCrLf & "       Case vbNo" & vbCrLf
                If Me.chkBtnCancel.Checked = True Then ifCode &= vbCrLf & "       Case vbCancel" & vbCrLf
                If Me.chkBtnRetry.Checked = True Then ifCode &= vbCrLf & "       Case vbRetry" & vbCrLf
                If Me.chkBtnClose.Checked = True Then ifCode &= vbCrLf & "       Case 8" & vbCrLf
                ifCode &= vbCrLf & "    End Select " & vbCrLf
                ifCode = funktionsausdruck & ifCode
            End If
        End If
        ifCode = "' Created by DORVAFEN Tools 2010" + vbCrLf + "' Please note the remarks in module """ + "basTaskDialog" + """" & vbCrLf + vbCrLf + ifCode
        basVBE.CopyCodeToClipBoard(ifCode)
        basGeneral.insertTaskDialogModule()
    End Sub
    ''' <summary>
    ''' Repeats the title and text rules of MeldungsausdruckZusammenstellen, but produces plain
    ''' values for a live test instead of source text, so quotes are not doubled and a variable
    ''' title is shown as a descriptive label.
    ''' </summary>
    Private Sub btnTest_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTest.Click
        HoleOptionsValues()
        Dim iMsgBts As Integer = getTaskDialogButtons()
        Dim iIcons As Integer = getTaskDialogIcons()
        Dim strMain, strContent As String
        Dim strTitel As String = ""
        strMain = ""
        strContent = ""
        If publicByteVariable = 0 Then
            If strFixTitel <> "" Then 'Eintrag in Optionen
                strTitel = strFixTitel
            Else
                If isTextOK(Me.txtTitel.Text) = True Then 'kein Eintrag in Optionen, eingegebener Titel
                    strTitel = Me.txtTitel.Text
                End If
            End If
        Else
            strTitel = "Value Variable (" & publicTxtVariable & ")"
        End If

        'Main
        If isTextOK(Me.txtMain1.Text) Then
            strMain = Me.txtMain1.Text
            If isTextOK(Me.txtMain2.Text) Then
                ' The separator is the two characters backslash and n, not a real line break,
                ' because Visual Basic string literals have no escape sequences.
                strMain = strMain & "\n" & Me.txtMain2.Text
            End If
        Else
            If isTextOK(Me.txtMain2.Text) Then
                strMain = Me.txtMain2.Text
            Else
                strMain = ""
            End If
        End If
        ''Content
        If isTextOK(Me.txtContent1.Text) Then
            strContent = Me.txtContent1.Text
            If isTextOK(Me.txtContent2.Text) Then
                strContent = strContent & "\n" & Me.txtContent2.Text
            End If
        Else
            If isTextOK(Me.txtContent2.Text) Then
                strContent = Me.txtContent2.Text
            Else
                strContent = ""
            End If
        End If
        If Not isTextOK(strTitel) Then
            strTitel = " " 'muss eingefügt werden, sonst Fehlermeldung
        End If

        ' The values are saved through basReg before TestTaskDialog is called, and the result is
        ' read back through basReg afterward, so this order must be kept.
        basReg.SaveTaskDialogValues(strContent, TaskDialogValues.strContent)
        basReg.SaveTaskDialogValues(strMain, TaskDialogValues.strMain)
        basReg.SaveTaskDialogValues(strTitel, TaskDialogValues.strTitel)
        basReg.SaveTaskDialogValues(iIcons.ToString, TaskDialogValues.strIcon)
        basReg.SaveTaskDialogValues(iMsgBts.ToString, TaskDialogValues.strButton)
        TestTaskDialog()
        MsgBox(My.Resources.Texte.strResult & basReg.ReadTaskDialogValues(TaskDialogValues.strResult), MsgBoxStyle.Information, "DORVAFEN Tools 2010")
    End Sub
    ''' <summary>
    ''' Returns the sum of the checked buttons' flags (OK 1, Yes 2, No 4, Cancel 8, Retry 16, Close
    ''' 32) and stores the matching names joined by " OR " in the field of the same name. For
    ''' example, OK and Cancel give 9 and "TDCBF_OK_BUTTON OR TDCBF_CANCEL_BUTTON".
    ''' </summary>
    Public Function getTaskDialogButtons() As Integer
        Dim icheck As Integer
        Dim myArray(5) As String
        ' This local shadows the field of the same name; the field is updated only by the
        ' Me.strTaskDialogButtons assignment at the end.
        Dim strTaskDialogButtons As String = ""
        If Me.chkBtnOK.Checked Then
            icheck += 1
            myArray(0) = "TDCBF_OK_BUTTON"
        End If
        If Me.chkBtnYes.Checked Then
            icheck = icheck + 2
            myArray(1) = "TDCBF_YES_BUTTON"
        End If
        If Me.chkBtnNo.Checked Then
            icheck = icheck + 4
            myArray(2) = "TDCBF_NO_BUTTON"
        End If
        If Me.chkBtnCancel.Checked Then
            icheck = icheck + 8
            myArray(3) = "TDCBF_CANCEL_BUTTON"
        End If
        If Me.chkBtnRetry.Checked Then
            icheck = icheck + 16
            myArray(4) = "TDCBF_RETRY_BUTTON"
        End If
        If Me.chkBtnClose.Checked Then
            icheck = icheck + 32
            myArray(5) = "TDCBF_CLOSE_BUTTON"
        End If
        ' With nothing checked, the generated name list still defaults to the OK button, but the
        ' returned number stays 0.
        If icheck = 0 Then
            myArray(0) = "TDCBF_OK_BUTTON"
        End If
        Dim i As Integer = 0
        Do While (i <= 5)
            If isTextOK(myArray(i)) Then
                strTaskDialogButtons &= myArray(i) & " OR "
            End If
            i += 1
        Loop

        ' Strips the trailing " OR " left by the loop; for a single button only the name remains.
        If Strings.Right(strTaskDialogButtons, 4) = " OR " Then
            strTaskDialogButtons = Mid(strTaskDialogButtons, 1, Len(strTaskDialogButtons) - 4)
        End If
        Me.strTaskDialogButtons = strTaskDialogButtons

        Return icheck
    End Function
    ''' <summary>
    ''' Returns the number and constant name paired with the checked icon option. The tests run in
    ''' sequence without Else, so if several options were checked the last match (opQuestion) would
    ''' win. With none checked, the number is 0 and the name is an empty string. For example,
    ''' opInformation gives 65533 and "TD_INFORMATION_ICON".
    ''' </summary>
    Public Function getTaskDialogIcons() As Integer
        Dim iResult As Integer
        Dim strTaskDialogIcons As String = ""
        If Me.opWithout.Checked Then
            iResult = 0
            strTaskDialogIcons = "TD_NO_ICON"
        End If
        If Me.opExclamation.Checked Then
            iResult = 65535
            strTaskDialogIcons = "TD_WARNING_ICON"
        End If
        If Me.opCritical.Checked Then
            iResult = 65534
            strTaskDialogIcons = "TD_ERROR_ICON"
        End If
        If Me.opInformation.Checked Then
            iResult = 65533
            strTaskDialogIcons = "TD_INFORMATION_ICON"
        End If
        If Me.opShieldIcon.Checked Then
            iResult = 65532
            strTaskDialogIcons = "TD_SHIELD_ICON"
        End If
        If Me.opShieldGradient.Checked Then
            iResult = 65531
            strTaskDialogIcons = "TD_SHIELD_GRADIENT_ICON"
        End If
        If Me.opShieldWarning.Checked Then
            iResult = 65530
            strTaskDialogIcons = "TD_SHIELD_WARNING_ICON"
        End If
        If Me.opShieldError.Checked Then
            iResult = 65529
            strTaskDialogIcons = "TD_SHIELD_ERROR_ICON"
        End If
        If Me.opShieldOK.Checked Then
            iResult = 65528
            strTaskDialogIcons = "TD_SHIELD_OK_ICON"
        End If
        If Me.opShieldGray.Checked Then
            iResult = 65527
            strTaskDialogIcons = "TD_SHIELD_GRAY_ICON"
        End If
        If Me.opApplication.Checked Then
            iResult = 32512
            strTaskDialogIcons = "IDI_APPLICATION"
        End If
        If Me.opQuestion.Checked Then
            iResult = 32514
            strTaskDialogIcons = "IDI_QUESTION"
        End If
        Me.strTaskDialogIcons = strTaskDialogIcons
        Return iResult
    End Function

End Class
