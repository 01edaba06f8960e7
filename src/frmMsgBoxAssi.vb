''' <summary>
''' Windows form for building a VB message box call: the user sets its text, button set, symbol,
''' default button, system-modal flag and title, and it produces either a live preview or source
''' text. MsgboxTest shows the box built from the current choices and then reports the numeric
''' result. MeldungsausdruckZusammenstellen turns the same choices into a MsgBox expression.
''' btnInsert_Click and cmdCopy_Click wrap that expression in a plain statement, an If block or a
''' Select Case block, then hand it to basVBE. Before each build, HoleOptionsValues re-reads the
''' stored title and variable options into the shared fields, so changes made in the options dialog
''' take effect without reopening this form.
''' </summary>
Public Class frmMsgBoxAssi

    ''' <summary>
    ''' Holds the last generated source text, with its header comment line, that was passed to
    ''' basVBE by the insert or copy buttons.
    ''' </summary>
    Public MsgBoxErgebnis As String
    ''' <summary>
    ''' Title-mode flag set by HoleOptionsValues: 1 when a non-blank variable name is stored and
    ''' enabled, otherwise 0; while it is 1 the generated code uses publicTxtVariable as the title
    ''' instead of a literal.
    ''' </summary>
    Public publicByteVariable As Integer
    ''' <summary>
    ''' Stored variable name used as the title expression whenever publicByteVariable is 1; emptied
    ''' whenever the flag is reset to 0.
    ''' </summary>
    Public publicTxtVariable As String
    ''' <summary>
    ''' Fixed title text read from the options; a non-empty value takes precedence over txtTitel,
    ''' but only while publicByteVariable is 0.
    ''' </summary>
    Public strFixTitel As String
    ''' <summary>
    ''' Raw option strings as returned by basReg.ReadMsgboxOptions; they are evaluated only in
    ''' HoleOptionsValues.
    ''' </summary>
    Private str_UseGlobalVaraiable As String
    Private str_UseFixedTitel As String
    Private str_GlobalVariable As String
    Private str_FixedText As String

    ' PRIVATE METHODES
    Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)

        ' Draws a dark gray separator along the top edge of Panel1, running from x 0 to the width
        ' of the form.
        Dim linePen As New System.Drawing.Pen(System.Drawing.Color.DarkGray)
        ' A Graphics obtained from CreateGraphics is not owned by the paint event, so it and the
        ' pen are disposed at the end of the method.
        Dim graphics = Panel1.CreateGraphics()
        ' Draw the line
        Dim Punkt1 As New System.Drawing.Point
        Dim Punkt2 As New System.Drawing.Point
        Punkt1.X = 0
        Punkt1.Y = 0
        Punkt2.X = Me.Width
        Punkt2.Y = 0
        graphics.DrawLine(linePen, Punkt1, Punkt2)
        ' Release the drawing resources
        linePen.Dispose()
        graphics.Dispose()

    End Sub
    ' FORM FUNCTIONS 
    Private Sub frmMsgBoxAssi_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Eight result choices, indices 0 to 7; the insert and copy handlers map index 1 to vbOK
        ' through index 7 to vbNo, while index 0 means no result comparison.
        Dim aryResults(7) As MTGCComboBoxItem
        ' items for comboboxes
        aryResults(0) = New MTGCComboBoxItem(My.Resources.Texte.cbo0, "0", "", "")
        aryResults(1) = New MTGCComboBoxItem(My.Resources.Texte.cbo1, "1", "", "")
        aryResults(2) = New MTGCComboBoxItem(My.Resources.Texte.cbo2, "2", "", "")
        aryResults(3) = New MTGCComboBoxItem(My.Resources.Texte.cbo3, "3", "", "")
        aryResults(4) = New MTGCComboBoxItem(My.Resources.Texte.cbo4, "4", "", "")
        aryResults(5) = New MTGCComboBoxItem(My.Resources.Texte.cbo5, "5", "", "")
        aryResults(6) = New MTGCComboBoxItem(My.Resources.Texte.cbo6, "6", "", "")
        aryResults(7) = New MTGCComboBoxItem(My.Resources.Texte.cbo7, "7", "", "")

        ' AddRange takes the whole array, so the list order matches the index mapping used when
        ' code is generated.
        Me.cboErgebnis.Items.AddRange(aryResults)
        Me.cboErgebnis.SelectedText = My.Resources.Texte.cbo0
        Me.cboErgebnis.Enabled = False
        'init options
        Me.opOK.Checked = True
        Me.opWithout.Checked = True
        Me.opDefault1.Checked = True
        Me.opIfElse.Checked = True
        'Options holen
        HoleOptionsValues()
    End Sub
    ' PRIVATE METHODES
    Private Sub ShowPicture(ByVal iShow As Integer)
        ' Bilder der groupbox anzeigen
        PicAusrufezeichen.Visible = False
        PicFragezeichen.Visible = False
        PicInfo.Visible = False
        PicStop.Visible = False

        ' Values 1 to 4 each show exactly one picture; any other value, such as the 999 passed for
        ' "without", leaves every picture hidden.
        Select Case iShow
            Case 1
                PicAusrufezeichen.Visible = True
            Case 2
                PicFragezeichen.Visible = True
            Case 3
                PicInfo.Visible = True
            Case 4
                PicStop.Visible = True
        End Select

    End Sub
    ''' <summary>
    ''' Shows as many default-button choices as the chosen button set has buttons (1, 2 or 3); any
    ''' other value hides all three.
    ''' </summary>
    Private Sub showDefaultButtons(ByVal iShow As Integer)
        ' Default Buttons anzeigen
        opDefault1.Visible = False
        opDefault2.Visible = False
        opDefault3.Visible = False

        Select Case iShow
            Case 1
                opDefault1.Visible = True
            Case 2
                opDefault1.Visible = True
                opDefault2.Visible = True
            Case 3
                opDefault1.Visible = True
                opDefault2.Visible = True
                opDefault3.Visible = True
        End Select

        ' Always falls back to the first default button, so a hidden choice cannot stay selected.
        ' Example: with YesNoCancel and default 3 selected, switching to OK leaves only default 1
        ' visible and checked.
        opDefault1.Checked = True

    End Sub
    ''' <summary>
    ''' Shows the configured message box for real, then a second box that displays the numeric
    ''' result it returned.
    ''' </summary>
    Private Sub MsgboxTest()
        Dim iButtons As Long
        Dim iSystemModal As Long
        Dim lngMsgboxResult As Long
        Dim iDefaultButtons As Long
        Dim iSymbols As Long
        Dim strTxt As String
        Dim strTitel As String = ""

        strTxt = ""
        ' Angezeigte Options abholen und in be werte umsetzen
        HoleOptionsValues()

        'buttonwerte festlegen
        If opOK.Checked = True Then
            ' The button value is added to the symbol, default-button and modal values to form one
            ' style. Example: OkCancel 1 + Question 32 + DefaultButton2 256 = 289, and SystemModal
            ' adds 4096.
            iButtons = MsgBoxStyle.OkOnly
        ElseIf opOKCancel.Checked = True Then
            iButtons = MsgBoxStyle.OkCancel
        ElseIf opAbortRentryIgnore.Checked = True Then
            iButtons = MsgBoxStyle.AbortRetryIgnore
        ElseIf opYesNoCancel.Checked = True Then
            iButtons = MsgBoxStyle.YesNoCancel
        ElseIf opYesNo.Checked = True Then
            iButtons = MsgBoxStyle.YesNo
        ElseIf opRentryCancel.Checked = True Then
            iButtons = MsgBoxStyle.RetryCancel
        End If
        'Image festlegen
        If Me.opWithout.Checked = True Then iSymbols = 0
        ' These checks are independent, so if more than one symbol option were checked, the last
        ' one would win; "without" adds nothing to the style.
        If Me.opCritical.Checked = True Then iSymbols = MsgBoxStyle.Critical
        If Me.opQuestion.Checked = True Then iSymbols = MsgBoxStyle.Question
        If Me.opExclamation.Checked = True Then iSymbols = MsgBoxStyle.Exclamation
        If Me.opInformation.Checked = True Then iSymbols = MsgBoxStyle.Information
        'default buttons festlegen
        If Me.opDefault1.Checked = True Then iDefaultButtons = MsgBoxStyle.DefaultButton1
        If Me.opDefault2.Checked = True Then iDefaultButtons = MsgBoxStyle.DefaultButton2
        If Me.opDefault3.Checked = True Then iDefaultButtons = MsgBoxStyle.DefaultButton3
        'SystemModal festlegen
        If Me.chkSystemModal.Checked = True Then iSystemModal = MsgBoxStyle.SystemModal

        ' Titelvariablen bestimmen
        If publicByteVariable = 0 Then
            ' Title precedence: the fixed title from the options, then a non-blank txtTitel,
            ' otherwise an empty title. In variable mode the preview cannot evaluate the variable,
            ' so the title shows its name in parentheses instead.
            If strFixTitel <> "" Then
                strTitel = strFixTitel
            Else
                If Len(Trim(txtTitel.Text)) > 0 Then
                    strTitel = txtTitel.Text
                End If
            End If
        Else
            strTitel = "Value Variable (" & publicTxtVariable & ")"
        End If
        ' Messageboxtext bestimmen
        If txtMessage3.Text <> "" And txtMessage2.Text <> "" Then
            ' Lines are joined with CrLf: all three fields when fields 2 and 3 are filled, fields
            ' 1 and 2 when only field 2 is filled, otherwise field 1 alone, so text in field 3 is
            ' ignored while field 2 is empty.
            strTxt = strTxt & txtMessage1.Text & vbCrLf
            strTxt = strTxt & txtMessage2.Text & vbCrLf
            strTxt = strTxt & txtMessage3.Text
        Else
            If txtMessage2.Text <> "" And txtMessage3.Text = "" Then
                strTxt = strTxt & txtMessage1.Text & vbCrLf
                strTxt = strTxt & txtMessage2.Text

            Else
                strTxt = strTxt & txtMessage1.Text
            End If
        End If
        'Msgbox ausführen
        lngMsgboxResult = MsgBox(strTxt, iButtons + iSymbols + iDefaultButtons + iSystemModal, strTitel)
        'Ergebnis ermitteln
        MsgBox(My.Resources.Texte.strResult & lngMsgboxResult, MsgBoxStyle.Information, "DORVAFEN Tools 2010")

    End Sub
    ''' <summary>
    ''' Reads the four stored message box options and derives publicByteVariable, publicTxtVariable
    ''' and strFixTitel from them; both the preview and the code generator call it before they read
    ''' those fields.
    ''' </summary>
    Private Sub HoleOptionsValues()
        ' Options holen
        str_UseFixedTitel = basReg.ReadMsgboxOptions(basGeneral.OptionsMsgbox.UseFixTitle)
        str_FixedText = basReg.ReadMsgboxOptions(basGeneral.OptionsMsgbox.strFixTitle)
        str_UseGlobalVaraiable = basReg.ReadMsgboxOptions(basGeneral.OptionsMsgbox.UseVariable)
        str_GlobalVariable = basReg.ReadMsgboxOptions(basGeneral.OptionsMsgbox.strVariable)

        ' Len returns an Integer that is used here as a condition, so any non-zero length enters
        ' the block. When the stored option is empty, the previous flag and variable name are kept
        ' unchanged.
        If Len(Trim(str_UseGlobalVaraiable)) Then
            ' Only the exact value "1" enables variable mode, and only when a non-blank name is
            ' stored; any other value resets it to 0 and an empty name.
            If str_UseGlobalVaraiable = "1" Then
                If Len(Trim(str_GlobalVariable)) = 0 Then
                    publicByteVariable = 0
                    publicTxtVariable = ""
                Else
                    publicByteVariable = 1
                    publicTxtVariable = str_GlobalVariable
                End If
            Else
                publicByteVariable = 0
                publicTxtVariable = ""
            End If
        End If

        ' Same pattern for the fixed title: the stored text is used only when the switch is "1"
        ' and the text is not blank, and an empty switch leaves strFixTitel unchanged.
        If Len(Trim(str_UseFixedTitel)) Then
            If str_UseFixedTitel = "1" Then
                If Len(Trim(str_FixedText)) = 0 Then

                    strFixTitel = ""
                Else
                    strFixTitel = str_FixedText
                End If
            Else
                strFixTitel = ""
            End If

        End If

    End Sub
    ''' <summary>
    ''' Builds the MsgBox source expression. AlsFunktion selects the parenthesised call form that
    ''' can be compared or switched on, instead of a bare statement; FürTest replaces the symbolic
    ''' style names with their numeric sum.
    ''' </summary>
    Private Function MeldungsausdruckZusammenstellen(ByVal AlsFunktion As Boolean, ByVal FürTest As Boolean) As String
        Dim strMsgBoxstring As String
        Dim strButtons As String
        Dim lngAuswahl As Integer
        Dim strErgebnis As String
        Dim ergebniswert As Integer
        Dim msgsymbols As String
        Dim lngdefaultButtons As String
        Dim lngdefaultButtons2 As Integer
        Dim lngsymbols As Integer
        Dim syssystemModal As String
        Dim lngSystemModal As Integer
        ' ermitteln der optionswerte
        HoleOptionsValues()
        ' Variablen vorbelegen
        msgsymbols = ""
        strErgebnis = ""
        syssystemModal = ""
        ergebniswert = Nothing
        strMsgBoxstring = ""
        lngdefaultButtons = ""
        lngsymbols = Nothing
        strButtons = ""

        ' Musterzeile für Value oder reine Losgelassen - also mit Parameterweitergabe an das AAA Tool
        If AlsFunktion = True Then
            ' The call form opens with "MsgBox ( ", which the line near the end closes with ")";
            ' the statement form needs no parentheses.
            strMsgBoxstring = "MsgBox ( "
        Else
            strMsgBoxstring = "MsgBox "
        End If


        lngAuswahl = 0

        ' Prüfung of eins oder mehr als ein Textfeld gefüllt ist.
        If txtMessage3.Text <> "" And Replace(txtMessage2.Text, Chr(34), Chr(34) & Chr(34)) <> "" Then
            ' Embedded quotes are doubled so each field becomes a valid VB string literal, and
            ' lines are joined with the text " & vbCrLf & ". The selection of fields follows the
            ' same rule as in MsgboxTest.
            strMsgBoxstring = strMsgBoxstring & Chr(34) & Replace(txtMessage1.Text, Chr(34), Chr(34) & Chr(34)) & Chr(34) & " & vbCrLf & " & Chr(34)
            strMsgBoxstring = strMsgBoxstring & Replace(txtMessage2.Text, Chr(34), Chr(34) & Chr(34)) & Chr(34) & " & vbCrLf & " & Chr(34)
            strMsgBoxstring = strMsgBoxstring & Replace(txtMessage3.Text, Chr(34), Chr(34) & Chr(34)) & Chr(34) & ", "
        Else
            If txtMessage2.Text <> "" And Replace(txtMessage3.Text, Chr(34), Chr(34) & Chr(34)) = "" Then
                strMsgBoxstring = strMsgBoxstring & Chr(34) & Replace(txtMessage1.Text, Chr(34), Chr(34) & Chr(34)) & Chr(34) & " & vbCrLf & " & Chr(34)
                strMsgBoxstring = strMsgBoxstring & Replace(txtMessage2.Text, Chr(34), Chr(34) & Chr(34)) & Chr(34) & ", "

            Else
                strMsgBoxstring = strMsgBoxstring & Chr(34) & Replace(txtMessage1.Text, Chr(34), Chr(34) & Chr(34)) & Chr(34) & ", "
            End If
        End If

        'buttonwerte festlegen
        If Me.opOK.Checked = True Then
            ' Each button set records both its constant name for the generated text and its
            ' numeric value for the test form.
            strErgebnis = "vbOKOnly"
            ergebniswert = MsgBoxStyle.OkOnly
        End If
        If Me.opOKCancel.Checked = True Then
            strErgebnis = "vbOKCancel"
            ergebniswert = MsgBoxStyle.OkCancel
        End If
        If Me.opAbortRentryIgnore.Checked = True Then
            strErgebnis = "vbAbortRetryIgnore"
            ergebniswert = MsgBoxStyle.AbortRetryIgnore
        End If
        If Me.opYesNoCancel.Checked = True Then
            strErgebnis = "vbYesNoCancel "
            ergebniswert = MsgBoxStyle.YesNoCancel
        End If
        If Me.opYesNo.Checked = True Then
            strErgebnis = "vbYesNo"
            ergebniswert = MsgBoxStyle.YesNo
        End If
        If Me.opRentryCancel.Checked = True Then
            strErgebnis = "vbRetryCancel"
            ergebniswert = MsgBoxStyle.RetryCancel
        End If
        'Image festlegen
        If Me.opWithout.Checked = True Then
            ' "Without" still writes a literal 0, so the style list is never left ending with "
            ' OR" when a symbol option is selected.
            msgsymbols = "0"
            lngsymbols = 0
        End If
        If Me.opCritical.Checked = True Then
            msgsymbols = "vbCritical"
            lngsymbols = MsgBoxStyle.Critical
        End If
        If Me.opQuestion.Checked = True Then
            msgsymbols = "vbQuestion"
            lngsymbols = MsgBoxStyle.Question
        End If
        If Me.opExclamation.Checked = True Then
            msgsymbols = "vbExclamation"
            lngsymbols = MsgBoxStyle.Exclamation
        End If
        If Me.opInformation.Checked = True Then
            msgsymbols = "vbInformation"
            lngsymbols = MsgBoxStyle.Information
        End If
        'default buttons festlegen
        If Me.opDefault1.Checked = True Then
            ' The first default button gets an empty name, so it is left out of the generated
            ' text; its value still goes into the numeric sum.
            lngdefaultButtons = ""
            lngdefaultButtons2 = MsgBoxStyle.DefaultButton1
        End If
        If Me.opDefault2.Checked = True Then
            lngdefaultButtons = "vbDefaultButton2"
            lngdefaultButtons2 = MsgBoxStyle.DefaultButton2
        End If
        If Me.opDefault3.Checked = True Then
            lngdefaultButtons = "vbDefaultButton3"
            lngdefaultButtons2 = MsgBoxStyle.DefaultButton3
        End If
        'SystemModal festlegen
        If Me.chkSystemModal.Checked = True Then
            syssystemModal = "vbSystemModal"
            lngSystemModal = MsgBoxStyle.SystemModal
        End If

        ' strButtons zusammensetzen
        If Len(strErgebnis) > 0 Then
            ' Order in the output: button set, default button, symbol, system modal. Example:
            ' OkCancel, default 2, Question, modal gives "vbOKCancel OR vbDefaultButton2 OR
            ' vbQuestion OR vbSystemModal".
            strButtons = strButtons & strErgebnis & " OR "
            lngAuswahl = lngAuswahl + ergebniswert
        End If

        If Len(lngdefaultButtons) > 0 Then
            strButtons = strButtons & lngdefaultButtons & " OR "
            lngAuswahl = lngAuswahl + lngdefaultButtons2
        End If

        If Len(msgsymbols) > 0 Then
            strButtons = strButtons & msgsymbols
            lngAuswahl = lngAuswahl + lngsymbols
        End If

        If Len(syssystemModal) > 0 Then
            strButtons = strButtons & " OR " & syssystemModal
            lngAuswahl = lngAuswahl + lngSystemModal
        End If

        ' RTrim turns a trailing " OR " into " OR". That case occurs when no symbol name was
        ' added, and the check below then removes the dangling operator.
        strButtons = Trim(RTrim(strButtons))

        'Prüfen ob am Ende noch OR steht und ggf. entfernen
        If Strings.Right(strButtons, 3) = " OR" Then
            strButtons = Strings.Left(strButtons, Len(strButtons) - 3)
        End If

        If FürTest = True Then
            ' The test form gives a number, for example 289, instead of the constant names.
            strMsgBoxstring = strMsgBoxstring & lngAuswahl
        Else
            strMsgBoxstring = strMsgBoxstring & strButtons
        End If

        ' Titelvariablen bestimmen
        If publicByteVariable = 0 Then
            ' A literal title is quoted with its quotes doubled. No title argument is added when
            ' neither a fixed title nor a txtTitel value exists, so the call ends after the style.
            If strFixTitel <> "" Then
                strMsgBoxstring = strMsgBoxstring & ", " & Chr(34) & Replace(strFixTitel, Chr(34), Chr(34) & Chr(34)) & Chr(34)
            Else
                If Len(Trim(txtTitel.Text)) > 0 Then
                    strMsgBoxstring = strMsgBoxstring & ", " & Chr(34) & Replace(txtTitel.Text, Chr(34), Chr(34) & Chr(34)) & Chr(34)
                End If
            End If
        Else
            If FürTest = True Then
                publicTxtVariable = "Value Variable (" & publicTxtVariable & ")"
                If Len(Trim(publicTxtVariable)) Then
                    strMsgBoxstring = strMsgBoxstring & ", " & Chr(34) & publicTxtVariable & Chr(34)
                End If
            Else
                If Len(Trim(publicTxtVariable)) Then
                    ' Outside test mode, the variable name is added without quotes, so the
                    ' generated code reads the variable's value at run time.
                    strMsgBoxstring = strMsgBoxstring & ", " & publicTxtVariable
                End If

            End If
        End If

        ' Closes the parenthesis opened for the call form.
        If AlsFunktion = True Then strMsgBoxstring = strMsgBoxstring & ")"

        'Ergebnis an aufrufende Funktion übergeben
        MeldungsausdruckZusammenstellen = strMsgBoxstring

    End Function
    ' EVENT CONTROLS
    Private Sub opExclamation_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles opExclamation.CheckedChanged
        ' The numbers match the cases of ShowPicture; critical uses 4 (the stop picture) and
        ' "without" uses 999 so that every picture is hidden.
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
    Private Sub opOK_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles opOK.CheckedChanged
        ' The argument is the number of buttons in the set: 1 for OK, 2 for the two-button sets, 3
        ' for AbortRetryIgnore and YesNoCancel.
        showDefaultButtons(1)
    End Sub
    Private Sub opOKCancel_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles opOKCancel.CheckedChanged
        showDefaultButtons(2)
    End Sub
    Private Sub opAbortRentryIgnore_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles opAbortRentryIgnore.CheckedChanged
        showDefaultButtons(3)
    End Sub
    Private Sub opYesNoCancel_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles opYesNoCancel.CheckedChanged
        showDefaultButtons(3)
    End Sub
    Private Sub opYesNo_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles opYesNo.CheckedChanged
        showDefaultButtons(2)
    End Sub
    Private Sub opRentryCancel_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles opRentryCancel.CheckedChanged
        showDefaultButtons(2)
    End Sub
    Private Sub opSelectCase_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles opSelectCase.CheckedChanged
        ' Select Case output lists every button of the set, so the single-result selector is reset
        ' to index 0 and disabled.
        Me.cboErgebnis.SelectedIndex = 0
        Me.cboErgebnis.Enabled = False
    End Sub
    Private Sub opIfElse_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles opIfElse.CheckedChanged
        Me.cboErgebnis.SelectedIndex = 0
        ' The If form compares against one result, so the selector is enabled and starts at index
        ' 0.
        Me.cboErgebnis.Enabled = True
    End Sub
    Private Sub btnInsert_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnInsert.Click

        ' Index 0 with the If form produces a bare MsgBox statement with no result check.
        If Me.cboErgebnis.SelectedIndex = 0 And Me.opIfElse.Checked = True Then
            MsgBoxErgebnis = MeldungsausdruckZusammenstellen(False, False)
        Else
            If Me.opIfElse.Checked = True Then
                ' Produces "If MsgBox ( ... ) = vbX Then", a blank line and "End If", where vbX
                ' comes from the selected index.
                MsgBoxErgebnis = "If " & MeldungsausdruckZusammenstellen(True, False) & " = "
                Select Case Me.cboErgebnis.SelectedIndex
                    Case 1
                        MsgBoxErgebnis = MsgBoxErgebnis & "vbOK"
                    Case 2
                        MsgBoxErgebnis = MsgBoxErgebnis & "vbCancel"
                    Case 3
                        MsgBoxErgebnis = MsgBoxErgebnis & "vbAbort"
                    Case 4
                        MsgBoxErgebnis = MsgBoxErgebnis & "vbRetry "
                    Case 5
                        MsgBoxErgebnis = MsgBoxErgebnis & "vbIgnore"
                    Case 6
                        MsgBoxErgebnis = MsgBoxErgebnis & "vbYes"
                    Case 7
                        MsgBoxErgebnis = MsgBoxErgebnis & "vbNo"
                End Select
                MsgBoxErgebnis = MsgBoxErgebnis & " Then" & vbCrLf & vbCrLf & "End If"
            Else
                If Me.opOK.Checked = True Then
                    ' For the Select Case form, the case lines are chosen by the button set, with
                    ' one case for each button the box can return.
                    MsgBoxErgebnis = "Select Case " & MeldungsausdruckZusammenstellen(True, False) & vbCrLf
                    MsgBoxErgebnis = MsgBoxErgebnis & vbTab & "case vbOK " & vbCrLf & vbCrLf
                    MsgBoxErgebnis = MsgBoxErgebnis & "End Select " & vbCrLf
                Else
                    If Me.opOKCancel.Checked = True Then
                        MsgBoxErgebnis = "Select Case " & MeldungsausdruckZusammenstellen(True, False) & vbCrLf
                        MsgBoxErgebnis = MsgBoxErgebnis & vbTab & "case vbOK " & vbCrLf & vbCrLf
                        MsgBoxErgebnis = MsgBoxErgebnis & vbTab & "case vbCancel " & vbCrLf & vbCrLf
                        MsgBoxErgebnis = MsgBoxErgebnis & "End Select " & vbCrLf
                    Else
                        If Me.opAbortRentryIgnore.Checked = True Then
                            MsgBoxErgebnis = "Select Case " & MeldungsausdruckZusammenstellen(True, False) & vbCrLf
                            MsgBoxErgebnis = MsgBoxErgebnis & vbTab & "case vbAbort " & vbCrLf & vbCrLf
                            MsgBoxErgebnis = MsgBoxErgebnis & vbTab & "case vbRetry " & vbCrLf & vbCrLf
                            MsgBoxErgebnis = MsgBoxErgebnis & vbTab & "case vbIgnore " & vbCrLf & vbCrLf
                            MsgBoxErgebnis = MsgBoxErgebnis & "End Select " & vbCrLf
                        Else
                            If Me.opYesNoCancel.Checked = True Then
                                MsgBoxErgebnis = "Select Case " & MeldungsausdruckZusammenstellen(True, False) & vbCrLf
                                MsgBoxErgebnis = MsgBoxErgebnis & vbTab & "case vbYes " & vbCrLf & vbCrLf
                                MsgBoxErgebnis = MsgBoxErgebnis & vbTab & "case vbNo " & vbCrLf & vbCrLf
                                MsgBoxErgebnis = MsgBoxErgebnis & vbTab & "case vbCancel " & vbCrLf & vbCrLf
                                MsgBoxErgebnis = MsgBoxErgebnis & "End Select " & vbCrLf
                            Else
                                If Me.opYesNo.Checked = True Then
                                    MsgBoxErgebnis = "Select Case " & MeldungsausdruckZusammenstellen(True, False) & vbCrLf
                                    MsgBoxErgebnis = MsgBoxErgebnis & vbTab & "case vbYes " & vbCrLf & vbCrLf
                                    MsgBoxErgebnis = MsgBoxErgebnis & vbTab & "case vbNo " & vbCrLf & vbCrLf
                                    MsgBoxErgebnis = MsgBoxErgebnis & "End Select " & vbCrLf
                                Else
                                    If Me.opRentryCancel.Checked = True Then
                                        MsgBoxErgebnis = "Select Case " & MeldungsausdruckZusammenstellen(True, False) & vbCrLf
                                        MsgBoxErgebnis = MsgBoxErgebnis & vbTab & "case vbRetry " & vbCrLf & vbCrLf
                                        MsgBoxErgebnis = MsgBoxErgebnis & vbTab & "case vbCancel " & vbCrLf & vbCrLf
                                        MsgBoxErgebnis = MsgBoxErgebnis & "End Select " & vbCrLf
                                    End If
                                End If
                            End If
                        End If
                    End If
                End If

            End If

        End If
        'einkommentar einfügen
        MsgBoxErgebnis = "' Created by DORVAFEN Tools 2010" & vbCrLf & MsgBoxErgebnis

        ' A header comment line is put in front of the generated code before it is passed to
        ' basVBE.InsertLine.
        basVBE.InsertLine(MsgBoxErgebnis)

    End Sub
    Private Sub btnInfo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnInfo.Click
        Using Info As New frmAbout
            Info.ShowDialog()
        End Using
    End Sub
    Private Sub btnOptions_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOptions.Click
        ' The selected options page is set for the length of the dialog and reset to none
        ' afterwards; the new values are read the next time HoleOptionsValues runs.
        basGeneral.iSelOption = basGeneral.OptionsAuswahl.OptionMsgbox
        Using Option1 As New frmOptions
            Option1.ShowDialog()
        End Using
        basGeneral.iSelOption = basGeneral.OptionsAuswahl.OptionNone
    End Sub
    Private Sub cmdCopy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCopy.Click
        ' einfügwert kopieren
        If Me.cboErgebnis.SelectedIndex = 0 And Me.opIfElse.Checked = True Then
            ' Builds the same text as btnInsert_Click; only the final step differs, because this
            ' handler passes it to the clipboard helper instead of inserting it.
            MsgBoxErgebnis = MeldungsausdruckZusammenstellen(False, False)
        Else
            If Me.opIfElse.Checked = True Then
                MsgBoxErgebnis = "If " & MeldungsausdruckZusammenstellen(True, False) & " = "
                Select Case Me.cboErgebnis.SelectedIndex
                    Case 1
                        MsgBoxErgebnis = MsgBoxErgebnis & "vbOK"
                    Case 2
                        MsgBoxErgebnis = MsgBoxErgebnis & "vbCancel"
                    Case 3
                        MsgBoxErgebnis = MsgBoxErgebnis & "vbAbort"
                    Case 4
                        MsgBoxErgebnis = MsgBoxErgebnis & "vbRetry "
                    Case 5
                        MsgBoxErgebnis = MsgBoxErgebnis & "vbIgnore"
                    Case 6
                        MsgBoxErgebnis = MsgBoxErgebnis & "vbYes"
                    Case 7
                        MsgBoxErgebnis = MsgBoxErgebnis & "vbNo"
                End Select
                MsgBoxErgebnis = MsgBoxErgebnis & " Then" & vbCrLf & vbCrLf & "End If"
            Else
                If Me.opOK.Checked = True Then
                    MsgBoxErgebnis = "Select Case " & MeldungsausdruckZusammenstellen(True, False) & vbCrLf
                    MsgBoxErgebnis = MsgBoxErgebnis & vbTab & "case vbOK " & vbCrLf & vbCrLf
                    MsgBoxErgebnis = MsgBoxErgebnis & "End Select " & vbCrLf
                Else
                    If Me.opOKCancel.Checked = True Then
                        MsgBoxErgebnis = "Select Case " & MeldungsausdruckZusammenstellen(True, False) & vbCrLf
                        MsgBoxErgebnis = MsgBoxErgebnis & vbTab & "case vbOK " & vbCrLf & vbCrLf
                        MsgBoxErgebnis = MsgBoxErgebnis & vbTab & "case vbCancel " & vbCrLf & vbCrLf
                        MsgBoxErgebnis = MsgBoxErgebnis & "End Select " & vbCrLf
                    Else
                        If Me.opAbortRentryIgnore.Checked = True Then
                            MsgBoxErgebnis = "Select Case " & MeldungsausdruckZusammenstellen(True, False) & vbCrLf
                            MsgBoxErgebnis = MsgBoxErgebnis & vbTab & "case vbAbort " & vbCrLf & vbCrLf
                            MsgBoxErgebnis = MsgBoxErgebnis & vbTab & "case vbRetry " & vbCrLf & vbCrLf
                            MsgBoxErgebnis = MsgBoxErgebnis & vbTab & "case vbIgnore " & vbCrLf & vbCrLf
                            MsgBoxErgebnis = MsgBoxErgebnis & "End Select " & vbCrLf
                        Else
                            If Me.opYesNoCancel.Checked = True Then
                                MsgBoxErgebnis = "Select Case " & MeldungsausdruckZusammenstellen(True, False) & vbCrLf
                                MsgBoxErgebnis = MsgBoxErgebnis & vbTab & "case vbYes " & vbCrLf & vbCrLf
                                MsgBoxErgebnis = MsgBoxErgebnis & vbTab & "case vbNo " & vbCrLf & vbCrLf
                                MsgBoxErgebnis = MsgBoxErgebnis & vbTab & "case vbCancel " & vbCrLf & vbCrLf
                                MsgBoxErgebnis = MsgBoxErgebnis & "End Select " & vbCrLf
                            Else
                                If Me.opYesNo.Checked = True Then
                                    MsgBoxErgebnis = "Select Case " & MeldungsausdruckZusammenstellen(True, False) & vbCrLf
                                    MsgBoxErgebnis = MsgBoxErgebnis & vbTab & "case vbYes " & vbCrLf & vbCrLf
                                    MsgBoxErgebnis = MsgBoxErgebnis & vbTab & "case vbNo " & vbCrLf & vbCrLf
                                    MsgBoxErgebnis = MsgBoxErgebnis & "End Select " & vbCrLf
                                Else
                                    If Me.opRentryCancel.Checked = True Then
                                        MsgBoxErgebnis = "Select Case " & MeldungsausdruckZusammenstellen(True, False) & vbCrLf
                                        MsgBoxErgebnis = MsgBoxErgebnis & vbTab & "case vbRetry " & vbCrLf & vbCrLf
                                        MsgBoxErgebnis = MsgBoxErgebnis & vbTab & "case vbCancel " & vbCrLf & vbCrLf
                                        MsgBoxErgebnis = MsgBoxErgebnis & "End Select " & vbCrLf
                                    End If
                                End If
                            End If
                        End If
                    End If
                End If

            End If
        End If
        MsgBoxErgebnis = "' Created by DORVAFEN Tools 2010" & vbCrLf & MsgBoxErgebnis
        ' The same header comment line is put in front of the copied text.
        basVBE.CopyCodeToClipBoard(MsgBoxErgebnis)

    End Sub
    Private Sub btnTest_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTest.Click
        ' Runs a live preview with the current choices; no code is generated.
        MsgboxTest()

    End Sub

End Class
