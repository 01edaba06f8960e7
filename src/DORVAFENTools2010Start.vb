' Acts as the COM add-in entry point that the host's add-in manager loads and drives through the
' IDTExtensibility2 callbacks. OnConnection runs first: it stores the host object in gobjVBE,
' calls ShowPrg and InitializizeLanguage, works out the add-in folder into sAppPath and then calls
' fnc_MakeDB. OnStartupComplete runs later and may call setGblAccessApplication, depending on
' strShowPrg, before adding the command bars. When shutting down, Dispose releases the Access
' application reference and each command bar button field, all of which are shared with other
' code.
Imports Microsoft.Vbe.Interop
Imports Extensibility
Imports Microsoft.Office.Interop
Imports System.Runtime.InteropServices
Imports System.IO


''' <summary>
''' ComClass and ComVisible expose the class to COM so the host can create it by its registration.
''' Implementing IDTExtensibility2 is what makes the host call the connection, startup and shutdown
''' methods below.
''' </summary>
<ComClass(), ComVisible(True)> _
Public Class DORVAFENTools2010Start
    Implements IDTExtensibility2
    ''' <summary>
    ''' Left empty, so changes to the host's list of loaded add-ins trigger no action here.
    ''' </summary>
    Public Sub OnAddInsUpdate(ByRef custom As System.Array) Implements Extensibility.IDTExtensibility2.OnAddInsUpdate

    End Sub

    'Wird ausgeführt, wenn das Add-In entfernt wird
    Public Sub OnBeginShutdown(ByRef custom As System.Array) Implements Extensibility.IDTExtensibility2.OnBeginShutdown
        ' Shutdown is where the held COM references are released. OnDisconnection releases them
        ' too, for an unload through the add-in manager, which calls it alone.
        Me.Dispose()
    End Sub

    'Wird ausgeführt, wenn das Add-In geladen wird.

    Public Sub OnConnection(ByVal Application As Object, ByVal ConnectMode As Extensibility.ext_ConnectMode, ByVal AddInInst As Object, ByRef custom As System.Array) Implements Extensibility.IDTExtensibility2.OnConnection


        ' Later callbacks depend on this stored host object: OnStartupComplete adds command bars
        ' only when gobjVBE is not Nothing.
        gobjVBE = Application
        Call ShowPrg(Application)
        Call InitializizeLanguage()
        ' sAppPath becomes the folder that holds the running assembly. The next line guarantees a
        ' trailing backslash, so a file name can be appended directly: a folder ending in Tools
        ' becomes Tools\ and one that already ends in a backslash is left as it is.
        sAppPath = Path.GetDirectoryName(Reflection.Assembly.GetExecutingAssembly.Location)
        If Not sAppPath.EndsWith("\") Then sAppPath = sAppPath & "\"

        ' Called last, after language setup and sAppPath are both in place.
        Call fnc_MakeDB()

    End Sub
    Public Sub OnDisconnection(ByVal RemoveMode As Extensibility.ext_DisconnectMode, ByRef custom As System.Array) _
                                                    Implements Extensibility.IDTExtensibility2.OnDisconnection
        ' After OnBeginShutdown, Dispose finds everything released and skips it.
        Me.Dispose()
    End Sub
    Public Sub OnStartupComplete(ByRef custom As System.Array) Implements Extensibility.IDTExtensibility2.OnStartupComplete


        ' Only the exact value "A" leads to setGblAccessApplication. Any other value, including an
        ' empty one, skips it.
        If strShowPrg = "A" Then
            Call setGblAccessApplication()

        End If
        ' Command bars are built here, after the host reports startup complete, rather than in
        ' OnConnection. The check skips them if no host object was stored.
        If gobjVBE IsNot Nothing Then

            Call addCommandBars()
        End If


    End Sub
    ''' <summary>
    ''' The runtime's finalizers run once after the forced collection, and then each held COM object
    ''' is released with ReleaseComObject. Finally sets the field to Nothing even if the release
    ''' throws, but such an exception leaves Dispose, so the fields after it in the sequence stay
    ''' held.
    ''' </summary>
    Protected Sub Dispose()
        ' Use this code to release your objects for good coding practices
        System.GC.Collect()
        ' accessApplication is released first, then the command bar buttons one field at a time in
        ' a fixed order.
        If accessApplication IsNot Nothing Then
            Try
                Marshal.ReleaseComObject(accessApplication)
            Finally
                accessApplication = Nothing
            End Try
        End If
        If CommandBarButtonMsgBoxAssi IsNot Nothing Then
            Try
                Marshal.ReleaseComObject(CommandBarButtonMsgBoxAssi)
            Finally
                CommandBarButtonMsgBoxAssi = Nothing
            End Try
        End If


        If CommandBarButtonDomainAssi IsNot Nothing Then
            Try
                Marshal.ReleaseComObject(CommandBarButtonDomainAssi)
            Finally
                CommandBarButtonDomainAssi = Nothing
            End Try
        End If
        If CommandBarButtonInfo IsNot Nothing Then
            Try
                Marshal.ReleaseComObject(CommandBarButtonInfo)
            Finally
                CommandBarButtonInfo = Nothing
            End Try
        End If

        If CommandBarButtonOptions IsNot Nothing Then
            Try
                Marshal.ReleaseComObject(CommandBarButtonOptions)
            Finally
                CommandBarButtonOptions = Nothing
            End Try
        End If

        If CommandBarButtonFunctionAssi IsNot Nothing Then
            Try
                Marshal.ReleaseComObject(CommandBarButtonFunctionAssi)
            Finally
                CommandBarButtonFunctionAssi = Nothing
            End Try
        End If
        If CommandBarButtonTaskDialogAssi IsNot Nothing Then
            Try
                Marshal.ReleaseComObject(CommandBarButtonTaskDialogAssi)
            Finally
                CommandBarButtonTaskDialogAssi = Nothing
            End Try
        End If
        If CommandBarButtonCodeContainer IsNot Nothing Then
            Try
                Marshal.ReleaseComObject(CommandBarButtonCodeContainer)
            Finally
                CommandBarButtonCodeContainer = Nothing
            End Try
        End If

        If CommandBarButtonQueryStringBuilder IsNot Nothing Then
            Try
                Marshal.ReleaseComObject(CommandBarButtonQueryStringBuilder)
            Finally
                CommandBarButtonQueryStringBuilder = Nothing
            End Try
        End If
        If CommandBarButtonDelDirektfenster IsNot Nothing Then
            Try
                Marshal.ReleaseComObject(CommandBarButtonDelDirektfenster)
            Finally
                CommandBarButtonDelDirektfenster = Nothing
            End Try
        End If
        If CommandBarButtonRecordsetBuilder IsNot Nothing Then
            Try
                Marshal.ReleaseComObject(CommandBarButtonRecordsetBuilder)
            Finally
                CommandBarButtonRecordsetBuilder = Nothing
            End Try
        End If
        If CommandBarButtonFileFolderWizard IsNot Nothing Then
            Try
                Marshal.ReleaseComObject(CommandBarButtonFileFolderWizard)
            Finally
                CommandBarButtonFileFolderWizard = Nothing
            End Try
        End If
        If CommandBarButtonFontColorWizard IsNot Nothing Then
            Try
                Marshal.ReleaseComObject(CommandBarButtonFontColorWizard)
            Finally
                CommandBarButtonFontColorWizard = Nothing
            End Try
        End If
        If CommandBarButtonToolbar1 IsNot Nothing Then
            Try
                Marshal.ReleaseComObject(CommandBarButtonToolbar1)
            Finally
                CommandBarButtonToolbar1 = Nothing
            End Try
        End If
        If CommandBarButtonToolbar10 IsNot Nothing Then
            Try
                Marshal.ReleaseComObject(CommandBarButtonToolbar10)
            Finally
                CommandBarButtonToolbar10 = Nothing
            End Try
        End If


        If CommandBarButtonSpecialFolder IsNot Nothing Then
            Try
                Marshal.ReleaseComObject(CommandBarButtonSpecialFolder)
            Finally
                CommandBarButtonSpecialFolder = Nothing
            End Try
        End If
        ' Last release block. Any new button stored in a field needs its own block like this one,
        ' or its COM reference stays held after shutdown.
        If CommandBarButtonCodeContainerAdd IsNot Nothing Then
            Try
                Marshal.ReleaseComObject(CommandBarButtonCodeContainerAdd)
            Finally
                CommandBarButtonCodeContainerAdd = Nothing
            End Try
        End If


    End Sub


End Class
