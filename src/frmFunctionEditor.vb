' Builds the text of a classic Visual Basic Sub or Function skeleton from the choices on this form
' and shows it in a text box and a syntax editor, from where it can be copied or inserted. Each
' option handler updates one of the public p_Proc fields (name, return type, kind, scope) and then
' calls MakeAusgabe. MakeAusgabe rebuilds the whole text from those fields and the check boxes. It
' joins the declaration line, the comment header from MakeKopf, the error lines from MakeErrorKopf
' and MakeErrorFuss, and the End line, then stores the result in p_ProcAusgabe for the copy and
' insert buttons. Load sets the fields to match the controls it checks, because the handlers that
' would set them run only on clicks.
Option Explicit On

Imports System.Drawing.Color
Imports System.Drawing.Drawing2D
Imports System.ComponentModel
Imports System.Windows.Forms
Imports System.Drawing
Imports QWhale.Editor
Imports QWhale.Syntax
Public Class frmFunctionEditor

    ''' <summary>
    ''' All six are String, because in VB the As clause applies to each name in the list.
    ''' p_ProcAusgabe holds the last generated text, and the others are the inputs MakeAusgabe
    ''' reads; an empty scope, kind or return type leaves that word out of the declaration line.
    ''' </summary>
    Public p_ProcAusgabe, p_ProcName, p_ProcRueckgabe, p_ProcArt, p_ProcGueltigkeit, p_ProcStatic As String
    ''' <summary>
    ''' Set after txtDummy first loses focus, so the separator line is drawn from there only once.
    ''' </summary>
    Public bolLost As Boolean = False

    Private Sub btnInfo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnInfo.Click

        Using fAbout As New frmAbout
            fAbout.ShowDialog()
        End Using

    End Sub

    Private Sub btnOptions_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOptions.Click

        ' The shared selection is OptionFunction only while the options dialog is open, and it is
        ' reset to OptionNone once the dialog closes.
        iSelOption = OptionsAuswahl.OptionFunction

        Using fOptions As New frmOptions
            fOptions.ShowDialog()
        End Using

        iSelOption = OptionsAuswahl.OptionNone

        ' Rebuilds the text because the header's author name comes from the stored function
        ' options through HoleOpWerte, and the dialog may have changed them.
        Call MakeAusgabe()

    End Sub

    Private Sub btnInsert_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnInsert.Click

        ' Skips the insert when the generated text is empty or only whitespace.
        If Len(Trim(p_ProcAusgabe)) > 0 Then
            InsertLineEnde(p_ProcAusgabe)
        End If

    End Sub

    Private Sub cmdCopy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCopy.Click

        CopyCodeToClipBoard(p_ProcAusgabe)

    End Sub

    ''' <summary>
    ''' Draws a dark gray line along the top edge of Panel1, from x 0 to the form's width. It draws
    ''' through Panel1's own Graphics rather than e.Graphics, so e is never read, which lets
    ''' txtDummy_LostFocus call it with Nothing.
    ''' </summary>
    Protected Overrides Sub OnPaint(ByVal e As System.Windows.Forms.PaintEventArgs)

        Dim myPen As System.Drawing.Pen = New System.Drawing.Pen(System.Drawing.Color.DarkGray)
        Dim Point1 As New System.Drawing.Point(0, 0)
        Dim Point2 As New System.Drawing.Point(Me.Width, 0)

        Dim formGraphics As System.Drawing.Graphics = Me.Panel1.CreateGraphics()

        formGraphics.DrawLine(myPen, Point1, Point2)

        myPen.Dispose()
        formGraphics.Dispose()

    End Sub
    Private Sub frmFunctionEditor_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Twelve entries: index 0 is the localized "none" text, and 1 to 11 are type names with
        ' their index as the second value. cboErgebnis_SelectedIndexChanged relies on index 0
        ' meaning no return type.
        Dim ArrayListItem(11) As MTGCComboBoxItem

        ArrayListItem(0) = New MTGCComboBoxItem(My.Resources.Texte.cboNone, "0", "", "")
        ArrayListItem(1) = New MTGCComboBoxItem("Boolean", "1", "", "")
        ArrayListItem(2) = New MTGCComboBoxItem("Byte", "2", "", "")
        ArrayListItem(3) = New MTGCComboBoxItem("Currency", "3", "", "")
        ArrayListItem(4) = New MTGCComboBoxItem("Date", "4", "", "")
        ArrayListItem(5) = New MTGCComboBoxItem("Double", "5", "", "")
        ArrayListItem(6) = New MTGCComboBoxItem("Integer", "6", "", "")
        ArrayListItem(7) = New MTGCComboBoxItem("Long", "7", "", "")
        ArrayListItem(8) = New MTGCComboBoxItem("Object", "8", "", "")
        ArrayListItem(9) = New MTGCComboBoxItem("Single", "9", "", "")
        ArrayListItem(10) = New MTGCComboBoxItem("String", "10", "", "")
        ArrayListItem(11) = New MTGCComboBoxItem("Variant", "11", "", "")

        Me.cboErgebnis.Items.AddRange(ArrayListItem)
        Me.cboErgebnis.SelectedIndex = 0

        ' A return type applies only to a Function, so these controls stay hidden while Sub is the
        ' default.
        lblErgebnis.Visible = False
        cboErgebnis.Visible = False

        txtFunctionName.Text = "fnc_FunctionName"
        p_ProcName = "fnc_FunctionName"
        p_ProcRueckgabe = ""

        ' Setting Checked in code does not raise the Click handlers, so p_ProcArt and
        ' p_ProcGueltigkeit are set here to match the checked options.
        opTypeSub.Checked = True
        p_ProcArt = "Sub"

        opValidityNormal.Checked = True
        p_ProcGueltigkeit = ""

        chkOptionsWithError.Checked = True

        ' Builds the first output once the fields and controls agree.
        Call MakeAusgabe()

    End Sub
    ''' <summary>
    ''' Rebuilds the whole text each time instead of editing the previous one, so the handlers can
    ''' call it in any order and any number of times. With only-procedure checked, the declaration
    ''' and End lines are dropped, leaving the header, the error lines and the body gap.
    ''' </summary>
    Private Sub MakeAusgabe()

        Dim strAusgabe As String

        strAusgabe = ""
        txtResult.Text = ""
        p_ProcAusgabe = ""

        If chkOptionsOnlyProc.Checked = False Then

            ' With scope Public, type Function, name Foo and return Long, this gives "Public
            ' Function Foo() As Long". An empty name box gives p_ProcName "fnc_IhreFunction", so
            ' the header and the labels use the same name.
            strAusgabe = strAusgabe _
            & IIf(p_ProcStatic <> "", p_ProcAusgabe & " ", "") _
            & IIf(p_ProcGueltigkeit <> "", p_ProcGueltigkeit & " ", "") _
            & IIf(chkOptionsStatic.Checked = True, "Static ", "") _
            & IIf(p_ProcArt <> "", p_ProcArt & " ", "") _
            & IIf(p_ProcName <> "", p_ProcName, "fnc_IhreFunction") _
            & "()" _
            & IIf(p_ProcRueckgabe <> "", " As " & p_ProcRueckgabe, "") _
            & vbCrLf

        End If

        ' Kopf ausgeben
        If Strings.Left(My.Application.UICulture.IetfLanguageTag, 2) = "de" Then
            ' A UI culture whose tag begins with "de" gets German header labels from MakeKopf(1),
            ' and every other culture gets English from MakeKopf(2).
            strAusgabe = strAusgabe & Me.MakeKopf(1)
        Else
            strAusgabe = strAusgabe & Me.MakeKopf(2)
        End If


        strAusgabe = strAusgabe & vbCrLf

        ' Errorkopf ausgeben
        If chkOptionsWithError.Checked = True Then
            ' Emits the On Error Goto line, whose target label comes from MakeErrorFuss below.
            ' Both are controlled by the same check box, so they are added or left out together.
            strAusgabe = strAusgabe & Me.MakeErrorKopf
        End If

        ' Für Formatierung
        strAusgabe = strAusgabe & vbCrLf & vbCrLf & vbCrLf & vbCrLf & vbCrLf

        ' Errorfuss ausgeben
        If chkOptionsWithError.Checked = True Then
            strAusgabe = strAusgabe & Me.MakeErrorFuss
        End If

        If chkOptionsOnlyProc.Checked = False Then
            ' No line break follows, so the text ends on End Sub or End Function. For a Sub named
            ' Foo, the end reads "Foo_Exit:", "    Exit Sub", the error block, then "End Sub".
            strAusgabe = strAusgabe & "End " & p_ProcArt
        End If

        p_ProcAusgabe = strAusgabe

        Me.txtResult.Text = p_ProcAusgabe

        ' The same text goes to both the plain box and the syntax editor, and the position is
        ' moved to the start so the view begins at the top.
        Me.SyntaxEdit1.Text = p_ProcAusgabe
        Me.SyntaxEdit1.MoveTo(0, 0)

    End Sub

    ''' <summary>
    ''' Returns the comment header plus the strProcName declaration; iLang 1 gives German labels and
    ''' any other value gives English. The result is built by appending to the function's own name.
    ''' On Error Resume Next skips a failing step, such as a resource or options read, so the rest
    ''' of the header is still returned.
    ''' </summary>
    Public Function MakeKopf(ByVal iLang As Integer) As String

        On Error Resume Next

        MakeKopf = ""

        If iLang = 1 Then
            ' Kopf ausgeben
            MakeKopf = MakeKopf & vbCrLf
            MakeKopf = MakeKopf & "' ************************************************************" & vbCrLf
            ' IIf evaluates both branches, so getCurrentWindowsUser always runs and HoleOpWerte is
            ' read twice. An empty own name falls back to the Windows user.
            MakeKopf = MakeKopf & "' Erstellt von     : " & IIf(HoleOpWerte() = "", getCurrentWindowsUser(), HoleOpWerte) & vbCrLf
            MakeKopf = MakeKopf & "' Parameter        : " & vbCrLf
            ' The result line appears only for a Function; a Function with no return type chosen
            ' shows the resource placeholder text instead.
            If Me.opTypeFunction.Checked = True Then
                MakeKopf = MakeKopf & "' Rückgabe         : " & IIf(p_ProcRueckgabe <> "", p_ProcRueckgabe, My.Resources.Texte.strResultText) & vbCrLf
            End If
            ' When called from MakeAusgabe, this branch is reached only under a "de" culture, so
            ' the Format line is the one taken there.
            If Strings.Left(My.Application.UICulture.IetfLanguageTag, 2) = "de" Then
                MakeKopf = MakeKopf & "' Erstellungsdatum : " & Format(Now(), "dddd, d MMM yyyy") & vbCrLf
            Else
                MakeKopf = MakeKopf & "' Erstellungsdatum : " & DateString & vbCrLf
            End If

            MakeKopf = MakeKopf & "' Bemerkungen      : " & vbCrLf
            MakeKopf = MakeKopf & "' Änderungen       : " & vbCrLf
            MakeKopf = MakeKopf & "' " & vbCrLf

            MakeKopf = MakeKopf & "' **************** Created by DORVAFEN Tools 2010 ****************" & vbCrLf
            MakeKopf = MakeKopf & vbCrLf & "Dim strProcName As String" & vbCrLf
            ' The generated code keeps the procedure name in strProcName, which the MsgBox lines
            ' from MakeErrorFuss display; for name Foo this emits strProcName = "Foo".
            MakeKopf = MakeKopf & "strProcName = " & Chr(34) & p_ProcName & Chr(34) & vbCrLf
        Else
            ' Normal
            MakeKopf = MakeKopf & vbCrLf
            MakeKopf = MakeKopf & "' ************************************************************" & vbCrLf
            MakeKopf = MakeKopf & "' Created by       : " & IIf(HoleOpWerte() = "", getCurrentWindowsUser(), HoleOpWerte) & vbCrLf
            MakeKopf = MakeKopf & "' Parameters       : " & vbCrLf
            If Me.opTypeFunction.Checked = True Then
                MakeKopf = MakeKopf & "' Result           : " & IIf(p_ProcRueckgabe <> "", p_ProcRueckgabe, My.Resources.Texte.strResultText) & vbCrLf
            End If
            ' From MakeAusgabe, MakeKopf(2) runs only for non-"de" cultures, so the date comes
            ' from DateString there.
            If Strings.Left(My.Application.UICulture.IetfLanguageTag, 2) = "de" Then
                MakeKopf = MakeKopf & "' Date             : " & Format(Now(), "dddd, d MMM yyyy") & vbCrLf
            Else
                MakeKopf = MakeKopf & "' Date             : " & DateString & vbCrLf
            End If

            MakeKopf = MakeKopf & "' Remarks          : " & vbCrLf
            MakeKopf = MakeKopf & "' Changes          : " & vbCrLf
            MakeKopf = MakeKopf & "' " & vbCrLf

            MakeKopf = MakeKopf & "' **************** Created by DORVAFEN Tools 2010 ****************" & vbCrLf
            MakeKopf = MakeKopf & vbCrLf & "Dim strProcName As String" & vbCrLf
            MakeKopf = MakeKopf & "strProcName = " & Chr(34) & p_ProcName & Chr(34) & vbCrLf
        End If

    End Function
    Public Function MakeErrorKopf() As String

        On Error Resume Next

        MakeErrorKopf = ""

        ' For name Foo this gives "On Error Goto Foo_Err"; MakeErrorFuss emits that label from the
        ' same p_ProcName.
        MakeErrorKopf = MakeErrorKopf & "On Error Goto " & p_ProcName & "_Err" & vbCrLf

    End Function
    ''' <summary>
    ''' Emits the exit label and an Exit statement first, so normal flow leaves the procedure before
    ''' it reaches the error label. p_ProcArt makes this Exit Sub or Exit Function, matching the End
    ''' line.
    ''' </summary>
    Public Function MakeErrorFuss() As String

        On Error Resume Next

        MakeErrorFuss = ""

        MakeErrorFuss = MakeErrorFuss & p_ProcName & "_Exit:" & vbCrLf
        MakeErrorFuss = MakeErrorFuss & "    Exit " & p_ProcArt & vbCrLf & vbCrLf

        MakeErrorFuss = MakeErrorFuss & p_ProcName & "_Err:" & vbCrLf
        ' The generated handler branches on Err; the first Case and its Resume are written as
        ' comment lines, as a template to fill in.
        MakeErrorFuss = MakeErrorFuss & "    Select Case Err" & vbCrLf

        MakeErrorFuss = MakeErrorFuss & "        'Case " & My.Resources.Texte.FuctionErrElse & " " & vbCrLf & vbCrLf
        MakeErrorFuss = MakeErrorFuss & "            'Resume " & p_ProcName & "_Exit" & vbCrLf

        MakeErrorFuss = MakeErrorFuss & "        Case Else" & vbCrLf
        ' These five emitted lines form one MsgBox statement joined by trailing " _ "
        ' continuations. They hold the prompt (caption, procedure name, error number and
        ' description), then vbCritical, then a title with the name in quotes; the last line has
        ' no continuation.
        MakeErrorFuss = MakeErrorFuss & "            MsgBox " & Chr(34) & My.Resources.Texte.FunctionErrCaption & Chr(34) & " & vbCrLf & vbCrLf & _ " & vbCrLf
        MakeErrorFuss = MakeErrorFuss & "            " & Chr(34) & "In Function:" & Chr(34) & " & vbTab & strProcName  & vbCrLf & _ " & vbCrLf
        MakeErrorFuss = MakeErrorFuss & "            " & Chr(34) & My.Resources.Texte.FuctionErrNumber & Chr(34) & " & vbTab & Err.Number & vbCrLf & _ " & vbCrLf
        MakeErrorFuss = MakeErrorFuss & "            " & Chr(34) & My.Resources.Texte.FunctionErrDescription & Chr(34) & " & vbTab & Err.Description,vbCritical, _ " & vbCrLf
        MakeErrorFuss = MakeErrorFuss & "            " & Chr(34) & My.Resources.Texte.FunctionErrIn & Chr(34) & " & Chr$(34) & strProcName & Chr$(34)" & vbCrLf

        ' After the message, the generated code resumes at the exit label, so every handled error
        ' ends by leaving the procedure.
        MakeErrorFuss = MakeErrorFuss & "            Resume " & p_ProcName & "_Exit" & vbCrLf

        MakeErrorFuss = MakeErrorFuss & "    End Select" & vbCrLf & vbCrLf

    End Function
    ''' <summary>
    ''' Returns the stored own name only when the UseOwnName option is exactly "1". An empty,
    ''' whitespace or any other value gives an empty string, which MakeKopf replaces with the
    ''' Windows user name.
    ''' </summary>
    Public Function HoleOpWerte() As String


        Dim strResult As String = ""

        Dim strName, strUseOwnName As String

        strUseOwnName = ""
        strName = ""

        strUseOwnName = ReadFunctionOptions(basGeneral.OptionsFunctions.UseOwnName)
        strName = ReadFunctionOptions(basGeneral.OptionsFunctions.strFunctionName)

        If Len(Trim(strUseOwnName)) = 0 Then
            strResult = ""
        Else
            If strUseOwnName = "1" Then
                strResult = strName
            Else
                strResult = ""
            End If
        End If

        Return strResult

    End Function

    Private Sub txtDummy_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtDummy.LostFocus

        ' Only the first loss of focus redraws the line; later ones do nothing.
        If bolLost = True Then
        Else
            Call OnPaint(Nothing)
            bolLost = True
        End If

    End Sub

    Private Sub txtFunctionName_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtFunctionName.TextChanged

        ' An empty box falls back to fnc_IhreFunction, the same name MakeAusgabe uses, so the
        ' labels and strProcName never get an empty name.
        p_ProcName = IIf(Me.txtFunctionName.Text <> "", Me.txtFunctionName.Text, "fnc_IhreFunction")

        Call MakeAusgabe()

    End Sub

    Private Sub cboErgebnis_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboErgebnis.SelectedIndexChanged

        ' Index 0 is the none entry, so no As clause is written; any other entry takes col1 of the
        ' selected item as the return type text.
        If cboErgebnis.SelectedIndex = 0 Then
            p_ProcRueckgabe = ""
        Else
            p_ProcRueckgabe = cboErgebnis.SelectedItem.col1
        End If

        Call MakeAusgabe()

    End Sub

    Private Sub opTypeSub_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles opTypeSub.Click

        If opTypeSub.Checked = True Then
            lblErgebnis.Visible = False
            cboErgebnis.Visible = False
            ' A Sub has no return type, so the type is cleared and its controls hidden.
            p_ProcRueckgabe = ""
            p_ProcArt = "Sub"
            Call MakeAusgabe()
        End If

    End Sub

    Private Sub opTypeFunction_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles opTypeFunction.Click

        If opTypeFunction.Checked = True Then
            lblErgebnis.Visible = True
            cboErgebnis.Visible = True
            ' Switching to Function always starts with no return type chosen.
            cboErgebnis.SelectedIndex = 0
            p_ProcRueckgabe = ""
            p_ProcArt = "Function"
            Call MakeAusgabe()
        End If

    End Sub

    Private Sub opValidityNormal_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles opValidityNormal.Click

        If opValidityNormal.Checked = True Then
            ' Normal scope writes no scope keyword in the declaration line.
            p_ProcGueltigkeit = ""
            Call MakeAusgabe()
        End If

    End Sub

    Private Sub opValidityPublic_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles opValidityPublic.Click

        If opValidityPublic.Checked = True Then
            p_ProcGueltigkeit = "Public"
            Call MakeAusgabe()
        End If

    End Sub

    Private Sub opValidityPrivate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles opValidityPrivate.Click

        If opValidityPrivate.Checked = True Then
            p_ProcGueltigkeit = "Private"
            Call MakeAusgabe()
        End If

    End Sub

    ''' <summary>
    ''' MakeAusgabe reads the check boxes directly, so regenerating is all these handlers need to
    ''' do.
    ''' </summary>
    Private Sub chkOptionsStatic_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkOptionsStatic.Click

        Call MakeAusgabe()

    End Sub

    Private Sub chkOptionsOnlyProc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkOptionsOnlyProc.Click

        Call MakeAusgabe()

    End Sub

    Private Sub chkOptionsWithError_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkOptionsWithError.Click

        Call MakeAusgabe()

    End Sub

    ''' <summary>
    ''' With both this handler and the Click handler, a mouse click on the box rebuilds the text
    ''' twice. MakeAusgabe starts from scratch each time, so the result is the same.
    ''' </summary>
    Private Sub chkOptionsStatic_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkOptionsStatic.CheckedChanged

        Call MakeAusgabe()

    End Sub
End Class
