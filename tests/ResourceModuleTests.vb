' The add-in puts the resource module basSpecialFolder into the active VBA project once, with its text.
Public Class ResourceModuleTests
    <Fact>
    Public Sub SpecialFolderModuleIsInsertedOnceWithTheResourceText()
        Dim vbe = Start("demo.xlsm")
        GalriRia.basGeneral.insertSpecialFolderModule()
        GalriRia.basGeneral.insertSpecialFolderModule()
        Dim modules = vbe.ActiveVBProject.VBComponents.Cast(Of Microsoft.Vbe.Interop.VBComponent)().Where(Function(c) c.Name = "basSpecialFolder").ToList()
        Assert.Single(modules)
        Dim code = modules(0).CodeModule
        Assert.Equal(GalriRia.My.Resources.Resources.basSpecialFolder, code.Lines(1, code.CountOfLines))
    End Sub
End Class
