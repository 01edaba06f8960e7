' The special folder assistant in Excel inserts GetSpecialFolder(...) and the module basSpecialFolder.
Public Class SpecialFolderAssiTests
    <Fact>
    Public Sub InsertPutsGetSpecialFolderAndModule()
        Dim vbe = Start("demo.xlsm")
        WhenShown(Of GalriRia.frmAssiSPFolder)(
            Sub(f)
                Dim folders = DirectCast(f.Controls.Find("cboFolders", True)(0), ComboBox)
                ' My Pictures is selected and then replaced by index 0 before any insert, so its
                ' constant must not reach the module.
                folders.SelectedIndex = folders.FindStringExact("My Pictures")
                folders.SelectedIndex = 0
                f.btnInsert.PerformClick()
                ' The second insert uses Roaming, which the expected text shows as
                ' GetSpecialFolder(APPDATA).
                folders.SelectedIndex = folders.FindStringExact("Roaming")
                f.btnInsert.PerformClick()
            End Sub)
        Button(vbe, "DORVAFENTools2010_SpecialFolder").Execute()

        Dim codeModule = vbe.ActiveCodePane.CodeModule
        Assert.Contains(String.Join(vbCrLf, {"' Created by DORVAFEN Tools 2010", "   Dim strPath As String", "   strPath = GetSpecialFolder(APPDATA)",
            "", "End Sub"}), codeModule.Lines(1, codeModule.CountOfLines))
        Assert.DoesNotContain("MYPICTURES", codeModule.Lines(1, codeModule.CountOfLines))
        Dim bas = vbe.ActiveVBProject.VBComponents.Item("basSpecialFolder").CodeModule
        ' Line endings are normalised to vbLf on both sides, so the module only has to match the
        ' resource text line by line.
        Assert.Equal(GalriRia.My.Resources.Resources.basSpecialFolder.Replace(vbCrLf, vbLf), bas.Lines(1, bas.CountOfLines).Replace(vbCrLf, vbLf))
    End Sub
End Class
