' The font/colour dialog assistant in Excel copies and inserts the font-dialog code, and
' inserts the class clsFontColorDialog2010.
Public Class ColorFontAssiTests
    <Fact>
    Public Sub InsertPutsFontDialogCodeAndClass()
        ' The loop runs the wizard twice: first Copy, which fills the clipboard, then Insert,
        ' which writes to the code pane. Each pass registers WhenShown before Execute.
        Dim vbe = Start("demo.xlsm")
        For Each action In {"Copy", "Insert"}
            WhenShown(Of GalriRia.frmAssiColorFont)(
                Sub(f)
                    f.opFont.Checked = True
                    f.btnNext.PerformClick()
                    ' The bold check box is what produces the ".DefFontBold = True" line in the
                    ' expected code.
                    f.chkFontBold.Checked = True
                    f.btnNext.PerformClick()
                    If action = "Copy" Then f.cmdCopy.PerformClick() Else f.btnInsert.PerformClick()
                End Sub)
            Button(vbe, "DORVAFENTools2010_FontColorWizard").Execute()
        Next

        Dim codeModule = vbe.ActiveCodePane.CodeModule
        Assert.Contains(String.Join(vbCrLf, {"' Created by DORVAFEN Tools 2010", "   Dim FontDlg As New clsFontColorDialog2010",
            "   Dim strFontName             As String", "   Dim bolFontUnderline        As Boolean", "   Dim bolFontStrikeout        As Boolean",
            "   Dim bolFontItalic           As Boolean", "   Dim bolFontBold             As Boolean", "   Dim lngFontSize             As Long",
            "   Dim lngFontColor            As Long", "", "   With FontDlg", "       .FontDialogExtended = True", "       .DefFontBold = True",
            "       .DefFontMin = 8", "       .DefFontMax = 72", "       .DefFontSize = 10", "       '.DefFontName = ""Arial"" ' Your default Fontname",
            "       strFontName = .ShowFont", "       lngFontSize = .FontSize", "       lngFontColor = .FontColor", "       bolFontBold = .FontBold",
            "       bolFontItalic = .FontItalic", "       bolFontStrikeout = .FontStrikeOut", "       bolFontUnderline = .FontUnderline",
            "    End With", "End Sub"}), codeModule.Lines(1, codeModule.CountOfLines))
        Assert.Contains("strFontName = .ShowFont", Clipboard.GetText())
        ' The clipboard text from the Copy pass is found inside the module, so Copy and Insert
        ' give the same code.
        Assert.Contains(Clipboard.GetText(), codeModule.Lines(1, codeModule.CountOfLines))
        Dim cls = vbe.ActiveVBProject.VBComponents.Item("clsFontColorDialog2010").CodeModule
        ' Line ends are reduced to LF on both sides, so the comparison holds whether the module
        ' and the resource use CRLF or LF.
        Assert.Equal(GalriRia.My.Resources.Resources.clsFontColorDialog2010WordExcel.Replace(vbCrLf, vbLf), cls.Lines(1, cls.CountOfLines).Replace(vbCrLf, vbLf))
    End Sub
End Class
