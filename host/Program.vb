' The start: does the VBA editor's part and no more. Opens the stand-in Access (a file ending in
' .mdb or .accdb), Word (.doc, .docx or .docm) or Excel with the file, a VBA project named after
' it with one standard module, connects the add-in, runs the editor window, and on close
' disconnects the add-in.
Imports Extensibility
Imports Microsoft.Vbe.Interop

Public Module Program
    <STAThread()>
    Public Sub Main(ByVal args As String())
        Dim vbe As VBE = Open(If(args.Length > 0, args(0), "demo.mdb"))
        Dim addIn As GalriRia.DORVAFENTools2010Start = Nothing
        Try
            addIn = Connect(vbe)
        Catch ex As Exception
            ' As the editor does, a failing add-in is reported and the editor runs without it.
            MessageBox.Show("The add-in could not be loaded: " & ex.Message, "Microsoft Visual Basic for Applications")
        End Try
        Application.Run(New EditorWindow(vbe))
        If addIn IsNot Nothing Then Disconnect(addIn)
    End Sub

    ''' <summary>The editor of the host program that opened the file.</summary>
    Public Function Open(ByVal fileName As String) As VBE
        Dim fullName As String = IO.Path.GetFullPath(fileName)
        Dim extension As String = IO.Path.GetExtension(fullName).ToLowerInvariant()
        Dim isAccess As Boolean = {".mdb", ".accdb"}.Contains(extension)
        Dim isWord As Boolean = {".doc", ".docx", ".docm"}.Contains(extension)
        Dim vbe As New VBE(If(isAccess, "Microsoft Access", If(isWord, "Microsoft Word", "Microsoft Excel")))
        If isAccess Then
            If Not IO.File.Exists(fullName) Then
                Dim engine As New Microsoft.Office.Interop.Access.Dao.DBEngine
                engine.Workspaces(0).CreateDatabase(fullName, Microsoft.Office.Interop.Access.Dao.LanguageConstants.dbLangGeneral).Close()
            End If
            Dim access As New Microsoft.Office.Interop.Access.Application(fullName, vbe)
        End If
        Dim project As VBProject = vbe.VBProjects.Add(IO.Path.GetFileNameWithoutExtension(fullName), fullName)
        Dim component As VBComponent = project.VBComponents.Add(vbext_ComponentType.vbext_ct_StdModule)
        component.CodeModule.InsertLines(1, If(isAccess, "Option Compare Database" & vbCrLf, "") &
            "Option Explicit" & vbCrLf & vbCrLf & "Public Sub Hello()" & vbCrLf & "    Debug.Print ""Hello""" & vbCrLf & "End Sub")
        vbe.ShowCodePane(component).SetSelection(component.CodeModule.CountOfLines, 1, component.CodeModule.CountOfLines, 1)
        Return vbe
    End Function

    Public Function Connect(ByVal vbe As VBE) As GalriRia.DORVAFENTools2010Start
        Dim addIn As New GalriRia.DORVAFENTools2010Start
        Dim custom As Array = New Object() {}
        addIn.OnConnection(vbe, ext_ConnectMode.ext_cm_AfterStartup, addIn, custom)
        addIn.OnStartupComplete(custom)
        Return addIn
    End Function

    Public Sub Disconnect(ByVal addIn As GalriRia.DORVAFENTools2010Start)
        Dim custom As Array = New Object() {}
        addIn.OnBeginShutdown(custom)
        addIn.OnDisconnection(ext_DisconnectMode.ext_dm_HostShutdown, custom)
    End Sub
End Module
