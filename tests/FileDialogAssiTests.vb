' The file/folder dialog assistant in Excel inserts the open-file code and the class clsFileDialog2010.
Public Class FileDialogAssiTests
    <Fact>
    Public Sub InsertPutsOpenDialogCodeAndClass()
        Dim vbe = Start("demo.xlsm")
        WhenShown(Of GalriRia.frmAssiFileDialog)(
            Sub(f)
                ' The first Next keeps the form's initial choice, which yields .ShowOpen in the
                ' code. The filter typed into the second filter fields is expected as
                ' Filter1Suffix and Filter1Text.
                f.btnNext.PerformClick()
                f.txtOpenDialogTitle.Text = "Pick a file"
                f.txtOpenFilter2.Text = "*.txt"
                f.txtOpenDesc2.Text = "Text files"
                f.btnNext.PerformClick()
                f.btnInsert.PerformClick()
            End Sub)
        Button(vbe, "DORVAFENTools2010_FileFolderWizard").Execute()

        Dim codeModule = vbe.ActiveCodePane.CodeModule
        Assert.Contains(String.Join(vbCrLf, {"' Created by DORVAFEN Tools 2010", "   Dim fd As New clsFileDialog2010", "   Dim strFile As String", "",
            "   With fd", "      .DialogTitle = ""Pick a file""", "      .Filter1Suffix = ""*.txt""", "      .Filter1Text = ""Text files""",
            "      .ShowOpen", "      strFile = .FileName", "   End With", "", "End Sub"}), codeModule.Lines(1, codeModule.CountOfLines))
        Dim cls = vbe.ActiveVBProject.VBComponents.Item("clsFileDialog2010").CodeModule
        ' The inserted class must equal the resource text, with line ends compared as LF.
        Assert.Equal(GalriRia.My.Resources.Resources.FileDialogWordExcel.Replace(vbCrLf, vbLf), cls.Lines(1, cls.CountOfLines).Replace(vbCrLf, vbLf))
    End Sub
End Class
