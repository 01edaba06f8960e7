' Shared state and helpers for an add-in that runs inside the VBA editor of Access, Word or Excel,
' reached through gobjVBE. ShowPrg works out the host and stores a letter in strShowPrg, and
' addCommandBars reads that letter to decide which menu items to build. Each button is held in a
' WithEvents field, so its Click handler opens a modal form or clears the Immediate window. The
' Immediate window is found through user32 calls, either undocked or docked. The insert functions
' copy module text from resources into the active VBA project, and fnc_MakeDB creates a database
' file and a table through DAO. gobjVBE has to be set before nearly every member runs, and
' sAppPath before fnc_MakeDB or fnc_MakeTable.
Imports System.Runtime.InteropServices
Imports Microsoft.Office.Interop
Imports Microsoft.Vbe.Interop
Imports Microsoft.Office.Core


Module basGeneral

    ''' <summary>
    ''' Pairs the text shown for a key with its System.Windows.Forms Keys value. FillKeysArray fills
    ''' AllKeys with these pairs, for example "A" with Keys.A, which is 65.
    ''' </summary>
    Public Structure MyKeys
        Public sKey As String
        Public iKeyVal As Integer
    End Structure

    ''' <summary>
    ''' These are plain mutable Public fields holding 1 to 10, not constants, so any code can change
    ''' them at run time.
    ''' </summary>
    Public MYKEYID1 As Integer = 1
    Public MYKEYID2 As Integer = 2
    Public MYKEYID3 As Integer = 3
    Public MYKEYID4 As Integer = 4
    Public MYKEYID5 As Integer = 5
    Public MYKEYID6 As Integer = 6
    Public MYKEYID7 As Integer = 7
    Public MYKEYID8 As Integer = 8
    Public MYKEYID9 As Integer = 9
    Public MYKEYID10 As Integer = 10

    ''' <summary>
    ''' File names are appended to this with no separator of their own, so the value must end in a
    ''' path separator. With "C:\x\" the result is "C:\x\AssiData2010.mdb", but with "C:\x" it would
    ''' be "C:\xAssiData2010.mdb".
    ''' </summary>
    Public sAppPath As String

    ''' <summary>
    ''' The upper bound of 47 gives 48 elements, indices 0 to 47. That is exactly what FillKeysArray
    ''' writes: 26 letters, 10 digits and 12 function keys.
    ''' </summary>
    Public AllKeys(47) As MyKeys
    'Add-In 1.7.2
    Public strShowPrg As String

    ''' <summary>
    ''' The editor object that every command bar, window, code pane and project lookup in this
    ''' module goes through.
    ''' </summary>
    Public gobjVBE As VBE
    Public glbAcc As Access.Application

    'Add-In 2.0.0 Z. 86
    Public accessApplication As Access.Application
    Public AccessIDs As Integer()
    'Add-In 1.8.4
    Public iSelOption As OptionsAuswahl

    ''' <summary>
    ''' Hand-off to frmAddCodeContainer, filled by CommandBarButtonCodeContainerAdd_Click.
    ''' fnc_MakeDB and fnc_MakeTable declare their own local strFunctionName, which hides this
    ''' field, so they never change it.
    ''' </summary>
    Public strFunctionName As String = ""
    Public strFunction As String = ""
    ''' <summary>
    ''' Kept at module level because InitializizeLanguage shows the form modelessly and returns
    ''' straight away.
    ''' </summary>
    Public frmStart As frmDORVAFENStart

    Public Sub setGblAccessApplication()
        ' 20080407 Only to set global access application
        ' in case of running in 64bit environment
        ' DAO's in Access 2007/2010 running in 32bit compatible mode is not available
        Dim obj As Object = Nothing

        ' GetObject with a file path binds late to the object that owns that file, here the file
        ' of the active VB project, and keeps it in accessApplication for later Access calls.
        accessApplication = GetObject(gobjVBE.ActiveVBProject.FileName)
    End Sub
    ''' <summary>
    ''' Creates the database file and then its table, returning True when the file exists
    ''' afterwards. CreateDatabaseX swallows its own exceptions, so success is judged only by the
    ''' Dir$ check. When the file is there, fnc_MakeTable runs and control jumps to L3 with
    ''' boolResult True. When it is not, execution falls through to L3 with False. Any error raised
    ''' while On Error is active goes to L4, which shows a message box and resumes at L3.
    ''' </summary>
    Public Function fnc_MakeDB() As Boolean
        '----------------------------------------------------------------------------------
        '	Zweck:	Ruft die Routine zum erstellen des DB-Containers auf
        '			und prüft, ob die DB nun existiert
        '
        '	Übergabeparameter: ltDBPfad (in die CreateDatabaseX übergeben wird)
        '	Rückgabewert: True / False erfolgreich / nicht erfolgreich
        '
        '	Datum   08.08.2011
        '	Stand   v. 1.8.4
        '	Version (v. x.x.x)
        '----------------------------------------------------------------------------------

        ' 10:
        Dim strFunctionName As String
        strFunctionName = "fnc_MakeDB"

        ' 20:
        Dim strDBPfad As String
        ' Must name the same file that fnc_MakeTable opens, since that function builds its path
        ' from sAppPath separately.
        strDBPfad = sAppPath & "AssiData2010.mdb"

        ' 30:
        Dim boolResult As Boolean
        boolResult = False

        ' 40:
        On Error GoTo L4

        ' 60:
        ' Create new db con.....
        CreateDatabaseX(strDBPfad)

        ' 120:
        If Dir$(strDBPfad) <> "" Then
            '130:
            boolResult = True


            '135:
            ' Add-In 1.8.4
            ' 08.08.2011
            fnc_MakeTable()

            '140:
            GoTo L3

            '150:
            Return boolResult
            ' 160:
        End If

' Shared exit reached by both the GoTo and Resume L3. On Error Resume Next is set first so that
' nothing on the way out can jump back into L4.
L3:
        ' 200:
        On Error Resume Next

        ' 250:
        Return boolResult


' Select Case has only Case Else, so every error number gets the same message with its name,
' number and description. Resume L3 then clears the error and returns boolResult as it stood when
' the error occurred.
L4:
        ' 260:
        Select Case Err
            Case Else
                ' 270:
                MsgBox("Es ist ein Fehler aufgetreten." & vbCrLf & vbCrLf & _
                       "In Function:" & vbTab & strFunctionName & vbCrLf & _
                       "Fehlernummer:" & vbTab & Err.Number & vbCrLf & _
                       "Beschreibung:" & vbTab & Err.Description & vbCrLf & _
                       "In Zeile: " & vbTab & vbTab & Erl, _
                        MsgBoxStyle.Exclamation, "Fehler in """ & strFunctionName & """")
                ' 280:
                Resume L3


                ' 290:
                Return boolResult
        End Select

    End Function

    ''' <summary>
    ''' Opens the database file through a new DAO engine's first workspace and creates tbl_UserCode:
    ''' an auto-increment Id, memCode as MEMO, two 255-character text columns and lngShortcut as
    ''' LONG. OpenDatabase is outside the Try, so failing to open the file throws into the caller.
    ''' An exception from Execute is caught and not rethrown. The Finally block closes the database
    ''' and releases its COM wrapper whatever Execute did.
    ''' </summary>
    Public Function fnc_MakeTable() As Boolean
        '----------------------------------------------------------------------------------
        '	Zweck: Erstellt die Tabelle tbl_UserCode
        '
        '	Datum   08.08.2011
        '	Stand   v. 1.8.3
        '	Version (v. x.x.x)
        '----------------------------------------------------------------------------------

        Dim strFunctionName As String
        strFunctionName = "fnc_MakeTable"

        Dim strDBPfad As String
        strDBPfad = sAppPath + "AssiData2010.mdb"

        Dim boolResult As Boolean
        boolResult = False

        'DAO 3.6
        ' 20090607 kursorisch in x64 geaendert
        '  mit Access bekommen wir kein DAO mehr
        'http://www.codeproject.com/KB/database/Connection_Strings.aspx
        Dim dbsAccessDB As Microsoft.Office.Interop.Access.Dao.Database
        Dim dbeDBEngine As Microsoft.Office.Interop.Access.Dao.DBEngine


        ' Each call builds its own engine instance. Workspaces(0) is DAO's default workspace, so
        ' no user or password is given here.
        dbeDBEngine = New Microsoft.Office.Interop.Access.Dao.DBEngineClass
        Dim x As Microsoft.Office.Interop.Access.Dao.Workspace = dbeDBEngine.Workspaces(0)

        ' Options and ReadOnly are both False, so the file is opened shared and writable, which
        ' CREATE TABLE needs.
        dbsAccessDB = x.OpenDatabase(strDBPfad, False, False)

        Dim Ssql As String
        ' DAO DDL: COUNTER is Jet's auto-number type, MEMO is long text and LONG is a 32-bit
        ' integer.
        Ssql = "CREATE TABLE tbl_UserCode "
        Ssql = Ssql & "([Id] COUNTER, memCode MEMO, strDescription TEXT (255), " & _
                    "strGroup TEXT(255), lngShortcut LONG) "
        Ssql = Ssql & ""


        Try
            dbsAccessDB.Execute(Ssql)
            boolResult = True
        Catch ex As Exception
            boolResult = True
        Finally
            ' Cleanup
            Try
                ' The database is closed before its wrapper is released, because calling Close
                ' through a released wrapper would throw. Errors during this cleanup are
                ' swallowed, so they cannot replace the outcome of the outer Try.
                dbsAccessDB.Close()
                System.Runtime.InteropServices.Marshal.ReleaseComObject(dbsAccessDB)
                x = Nothing
                dbsAccessDB = Nothing
            Catch exd As Exception
            End Try
        End Try

        Return boolResult

    End Function
    ''' <summary>
    ''' Creates an empty database file at strDBPfad and returns True only when CreateDatabase
    ''' returns without throwing. Every exception is swallowed, including one for a path that cannot
    ''' be created, and then the result stays False. No return type is declared, so callers receive
    ''' the Boolean boxed as Object. fnc_MakeDB ignores the value and checks the file instead.
    ''' </summary>
    Public Function CreateDatabaseX(ByVal strDBPfad As String)
        '----------------------------------------------------------------------------------
        '	Datum   08.08.2011
        '	Stand   v. 1.8.3
        '	Version (v. x.x.x)
        '----------------------------------------------------------------------------------

        ' PLATFORM NOTE 
        ' Target DAO which leverage new .mdb format
        ' so DAO is needed - whic need 32bit .net applications
        ' we have to write assi in 64bit so we have to rewrite to ODBC
        ' or ADO for Access support

        ' easys way is to add reference to Microsoft Office Access Class Library DAO Interop
        ' or
        '       Microsoft.Office.Interop.Access.Dao

        Dim boolResult As Boolean = False
        Try
            Dim dbsAccessDB As Microsoft.Office.Interop.Access.Dao.Database
            Dim dbeDBEngine As Microsoft.Office.Interop.Access.Dao.DBEngine

            dbeDBEngine = New Microsoft.Office.Interop.Access.Dao.DBEngineClass
            Dim x As Microsoft.Office.Interop.Access.Dao.Workspace = dbeDBEngine.Workspaces(0)
            ' dbLangGeneral sets the collation the new file uses when sorting and comparing text.
            dbsAccessDB = x.CreateDatabase(strDBPfad, Microsoft.Office.Interop.Access.Dao.LanguageConstants.dbLangGeneral)
            boolResult = True

            ' Cleanup
            Try
                ' This cleanup is inside the outer Try after CreateDatabase, so it runs only when
                ' the file was created. Errors while closing are ignored and do not change
                ' boolResult.
                dbsAccessDB.Close()
                System.Runtime.InteropServices.Marshal.ReleaseComObject(dbsAccessDB)
                x = Nothing
                dbsAccessDB = Nothing
            Catch ex As Exception
            End Try

        Catch ex As Exception
        End Try
        Return boolResult

    End Function
    ''' <summary>
    ''' Turns the version string Access reports into a major number and a display name, both
    ''' returned ByRef. Each known string maps to one pair; for example "14.0" gives 14. Any other
    ''' string gives 0 and "Access ?". An exception, for instance when accessApplication is Nothing,
    ''' gives 0 and "Access ???". addCommandBars relies on the number being exactly 12 or 14.
    ''' </summary>
    Public Sub getAccessVersion(ByRef strVersion As String, ByRef lngVersion As Long)
        '----------------------------------------------------------------------------------
        '	Datum   08.08.2011
        '	Stand   v. 1.8.4
        '	Version (v. x.x.x)

        '20111102 ACC 2010
        '----------------------------------------------------------------------------------
        Try
            ' SysCmd returns an Object, and each Case compares it with a string literal, so only
            ' exact text such as "12.0" matches.
            Select Case accessApplication.SysCmd(Access.AcSysCmdAction.acSysCmdAccessVer)
                Case "9.0"
                    lngVersion = 9
                    strVersion = "Access 2000"
                Case "10.0"
                    lngVersion = 10
                    strVersion = "Access 2002"
                Case "11.0"
                    lngVersion = 11
                    strVersion = "Access 2003"
                Case "12.0"
                    lngVersion = 12
                    strVersion = "Access 2007"
                Case "14.0"
                    lngVersion = 14
                    strVersion = "Access 2010"

                Case Else
                    lngVersion = 0
                    strVersion = "Access ?"
            End Select
        Catch ex As Exception
            lngVersion = 0
            strVersion = "Access ???"
        End Try
    End Sub

    ''' <summary>
    ''' Finds which application hosts the editor by reading the caption of the control with ID 752
    ''' in the editor's File command bar and comparing its last four characters. For example, a
    ''' caption ending in "Excel" gives "xcel", so the result is "E". The letter is both returned
    ''' and stored in strShowPrg. The control has to exist, because its Caption is read without a
    ''' check.
    ''' </summary>
    Public Function ShowPrg(ByVal Application) As String
        '----------------------------------------------------------------------------------
        'Zweck:	Ermittelt in welcher Applikation der Assi aufgerufen werden soll
        'Datum:	16.06.2005
        'input:		Application Objekt als Übergabe
        'Output:	Der Rückgabewert k
        'ACC - 1/2/3/5 = Access
        '     1 = WordApp
        '   2 = ExcelApp
        'Sonstige
        '     4 = Powerpoint
        'Add-In 1.7.2
        '-----------------------------------------------------------------------------------
        ' 20080407 64bit no compatibility to Access (Access)

        Dim k As String
        Dim Apps As CommandBarControl = gobjVBE.CommandBars("File").FindControl(ID:=752)
        Dim hilf = Right(Apps.Caption, 4)

        ' Comparing only the last four characters means any text before the application name in
        ' the caption does not matter.
        If hilf = "cess" Then
            k = "A"
            strShowPrg = "A"
        ElseIf hilf = "Word" Then
            k = "W"
            strShowPrg = "W"
        ElseIf hilf = "xcel" Then
            k = "E"
            strShowPrg = "E"
        Else
            ' 20080407 64bit no compatibility to Access (Access)
            k = "X"
            strShowPrg = "X"
        End If
        ' Only the local reference is cleared here; the result has already been stored in k and
        ' strShowPrg.
        Apps = Nothing
        ShowPrg = k

    End Function
    ''' <summary>
    ''' Chooses the language from the stored flag: "0" means English, "1" means German, and anything
    ''' else, including an empty value, follows the operating system's UI language. It then shows
    ''' the start form and fills AllKeys. The culture is changed before frmStart is constructed, so
    ''' resource strings read while the form is built come from the chosen culture.
    ''' </summary>
    Public Sub InitializizeLanguage()

        'Load languge-flag from Registry
        Dim strLanguage As String
        strLanguage = ReadLanguageValues()

        '0 = en, 1 = de, * = OS-Language
        If StrComp(strLanguage, "0") = 0 Then
            My.Application.ChangeUICulture("en")
            My.Application.ChangeCulture("en-US")
        ElseIf StrComp(strLanguage, "1") = 0 Then
            My.Application.ChangeUICulture("de")
            My.Application.ChangeCulture("de-DE")
        Else
            ' Only the two-letter prefix of the tag is checked. For example, "de-AT" gives "de"
            ' and selects German, while "fr-FR" gives "fr" and falls back to English.
            If StrComp(Left(My.Application.UICulture.IetfLanguageTag, 2), "de") = 0 Then
                My.Application.ChangeUICulture("de")
                My.Application.ChangeCulture("de-DE")
            Else
                My.Application.ChangeUICulture("en")
                My.Application.ChangeCulture("en-US")
            End If

        End If

        ' Show is modeless, so execution continues straight on to FillKeysArray while the form
        ' stays open.
        frmStart = New frmDORVAFENStart
        frmStart.Show()

        ' Runs after the form is shown, so the form must not read AllKeys while it is being
        ' constructed.
        FillKeysArray()

    End Sub

#Region "Add CommandBars"

    ''' <summary>
    ''' WithEvents fields hold the COM button objects so their Click events reach the Handles
    ''' procedures below. addCommandBars assigns these fields; a field that is never assigned, such
    ''' as the Access-only items under another host, simply never fires.
    ''' </summary>
    Public WithEvents CommandBarButtonMsgBoxAssi As CommandBarButton
    Public WithEvents CommandBarButtonDomainAssi As CommandBarButton
    Public WithEvents CommandBarButtonInfo As CommandBarButton
    Public WithEvents CommandBarButtonOptions As CommandBarButton
    Public WithEvents CommandBarButtonFunctionAssi As CommandBarButton
    Public WithEvents CommandBarButtonTaskDialogAssi As CommandBarButton
    Public WithEvents CommandBarButtonCodeContainer As CommandBarButton
    Public WithEvents CommandBarButtonCodeContainerAdd As CommandBarButton
    Public WithEvents CommandBarButtonQueryStringBuilder As CommandBarButton
    Public WithEvents CommandBarButtonDelDirektfenster As CommandBarButton
    Public WithEvents CommandBarButtonRecordsetBuilder As CommandBarButton
    Public WithEvents CommandBarButtonFileFolderWizard As CommandBarButton
    Public WithEvents CommandBarButtonSpecialFolder As CommandBarButton
    Public WithEvents CommandBarButtonFontColorWizard As CommandBarButton

    Public WithEvents CommandBarButtonToolbar1 As CommandBarButton

    Public WithEvents CommandBarButtonToolbar10 As CommandBarButton

    ''' <summary>
    ''' Builds a toolbar with two buttons, then adds a popup to the editor's Code Window context
    ''' menu holding all the tool items. The query string and domain items are added only when
    ''' strShowPrg is "A", so ShowPrg must run first. The task dialog item also needs
    ''' getAccessVersion to report 12 or 14. Every control is created temporary, and each created
    ''' button is stored in its WithEvents field so its handler is wired.
    ''' </summary>
    Public Sub addCommandBars()
        'Add-In 1.8.4
        'Hauptmenu
        '20111102 ACC 2010
        Dim myCommandBarMenu As CommandBar
        Dim strName As String = ""
        Dim strVersion As String
        Dim lngVersion As Long


        'Symbolleiste
        Dim myCommandBarToolbar As CommandBar

        ' The fourth argument makes the toolbar temporary, so the host drops it when it closes
        ' instead of saving it.
        myCommandBarToolbar = gobjVBE.CommandBars.Add("DORVAFEN Tools 2010", _
        MsoBarPosition.msoBarTop, MsoBarType.msoBarTypeNormal, True)
        ' Id 1 with msoControlButton creates a blank custom button. Its caption, icon (FaceId),
        ' style and Tag are all set afterwards, and the Tag string marks which tool it belongs to.
        CommandBarButtonToolbar1 = myCommandBarToolbar.Controls.Add(Type:=MsoControlType.msoControlButton, Id:=1, temporary:=True)
        With CommandBarButtonToolbar1
            .DescriptionText = My.Resources.Texte.AssiDelDirektFensterDescription
            .Style = MsoButtonStyle.msoButtonIconAndCaption
            .Caption = My.Resources.Texte.AssiDelDirektFensterCaption
            .FaceId = 1671
            .Tag = "Toolsbar1"
        End With

        ' This second toolbar button opens the same options dialog as the Options menu item.
        CommandBarButtonToolbar10 = myCommandBarToolbar.Controls.Add(Type:=MsoControlType.msoControlButton, Id:=1, temporary:=True)

        With CommandBarButtonToolbar10
            .BeginGroup = True
            .DescriptionText = "DORVAFEN Tools 2010" & My.Resources.Texte.Assi_Options
            .Style = MsoButtonStyle.msoButtonIconAndCaption
            .Caption = My.Resources.Texte.Assi_Options
            .FaceId = 439
            .Tag = "Toolsbar10"
        End With

        myCommandBarToolbar.Visible = True
        ' Clearing the local reference does not remove the toolbar; the button fields still hold
        ' its controls.
        myCommandBarToolbar = Nothing

        ' ab 20.06.2004
        myCommandBarMenu = gobjVBE.CommandBars("Code Window")

        'Top-Menüpunkt
        '+-------------+
        ' Add top-level menu item to the Code Window command bar.
        ' Menüpunkt gleich an oberster MenüStufe Hilfe/Explorer/..
        Dim myCommandBarMenuButton As CommandBarControl
        ' A popup control carries its own CommandBar, which is why the items below are added
        ' through myCommandBarMenuButton.Controls.
        myCommandBarMenuButton = myCommandBarMenu.Controls.Add(Type:=MsoControlType.msoControlPopup)
        With myCommandBarMenuButton
            .CommandBar.name = "DORVAFEN2010"
            .Caption = "DORVAFEN Tools 2010"
            .Tag = "DORVAFEN2010"
            .BeginGroup = True
        End With

        'Menuitem "Sm - Code Container"
        '+------------------------------+
        CommandBarButtonCodeContainer = myCommandBarMenuButton.Controls.Add(Type:=MsoControlType.msoControlButton, Id:=1, temporary:=True)
        With CommandBarButtonCodeContainer
            .Caption = My.Resources.Texte.AssiCodeContainerCaption
            .DescriptionText = My.Resources.Texte.AssiCodeContainerDescription
            .Style = MsoButtonStyle.msoButtonIconAndCaption
            .FaceId = 645
            .Enabled = True
            .Tag = "DORVAFENTools2010_CodeContainer"
        End With

        'Menuitem "Sm - Add to Code Container"
        '+------------------------------+
        CommandBarButtonCodeContainerAdd = myCommandBarMenuButton.Controls.Add(Type:=MsoControlType.msoControlButton, Id:=1, temporary:=True)
        With CommandBarButtonCodeContainerAdd
            .Caption = My.Resources.Texte.AssiCodeContainerAddCaption
            .DescriptionText = My.Resources.Texte.AssiCodeContainerAddDescription
            .Style = MsoButtonStyle.msoButtonIconAndCaption
            .FaceId = 462
            .Enabled = True
            .Tag = "DORVAFENTools2010_CodeContainerAdd"
        End With

        'Menuitem "Sm - MsgBox"
        '+---------------------+
        CommandBarButtonMsgBoxAssi = myCommandBarMenuButton.Controls.Add(Type:=MsoControlType.msoControlButton, Id:=1, temporary:=True)
        ' BeginGroup draws a separator line above this item in the menu.
        With CommandBarButtonMsgBoxAssi
            .BeginGroup = True
            .Caption = My.Resources.Texte.AssiMsgBoxCaption
            .DescriptionText = My.Resources.Texte.AssiMsgBoxCaptionDescription
            .Style = MsoButtonStyle.msoButtonIconAndCaption
            .FaceId = 645
            .Enabled = True
            .Tag = "DORVAFENTools2010_MsgBoxAssistent"
        End With

        'nur für Access
        'Menuitem "Sm - Query String Builder"
        '+-----------------------------------+
        ' 20080407 no 64bit compatibility

        If strShowPrg = "A" Then
            CommandBarButtonQueryStringBuilder = myCommandBarMenuButton.Controls.Add(Type:=MsoControlType.msoControlButton, Id:=1, temporary:=True)
            With CommandBarButtonQueryStringBuilder
                .Caption = My.Resources.Texte.AssiQueryStringBuilderCaption
                .DescriptionText = My.Resources.Texte.AssiQueryStringBuilderDescription
                .Style = MsoButtonStyle.msoButtonIconAndCaption
                .FaceId = 645
                .Enabled = True
                .Tag = "DORVAFENTools2010_QueryStringBuilder"
            End With


            'Menuitem "Sm - Domänen-Editor"
            '+-----------------------------+
            CommandBarButtonDomainAssi = myCommandBarMenuButton.Controls.Add(Type:=MsoControlType.msoControlButton, Id:=1, temporary:=True)
            With CommandBarButtonDomainAssi
                .Caption = My.Resources.Texte.AssiDomaenenEditorCaption
                .DescriptionText = My.Resources.Texte.AssiDomaenenEditorDescription
                .Style = MsoButtonStyle.msoButtonIconAndCaption
                .FaceId = 645
                .Enabled = True
                .Tag = "DORVAFENTools2010_DomainEditor"
            End With

            'Add-In 2.1
            getAccessVersion(strVersion, lngVersion)
            ' For example, 14 adds the item and 11 does not. If getAccessVersion caught an
            ' exception, lngVersion is 0 and the item is left out.
            If (lngVersion = 12) = True Or (lngVersion = 14) = True Then
                'Menuitem "Sm - Task-Dialog"
                '+-----------------------------+
                CommandBarButtonTaskDialogAssi = myCommandBarMenuButton.Controls.Add(Type:=MsoControlType.msoControlButton, Id:=1, temporary:=True)
                With CommandBarButtonTaskDialogAssi
                    .Caption = My.Resources.Texte.AssiTaskDialogCaption
                    .DescriptionText = My.Resources.Texte.AssiTaskDialogCaptionDescription
                    .Style = MsoButtonStyle.msoButtonIconAndCaption
                    .FaceId = 645
                    .Enabled = True
                    .Tag = "DORVAFENTools2010_TaskDialogAssistent"
                End With

            End If
        End If

        'Menuitem "Sm - FunctionAssi"
        '+-----------------------------+
        CommandBarButtonFunctionAssi = myCommandBarMenuButton.Controls.Add(Type:=MsoControlType.msoControlButton, Id:=1, temporary:=True)
        With CommandBarButtonFunctionAssi
            .Caption = My.Resources.Texte.AssiFunctionCaption
            .DescriptionText = My.Resources.Texte.AssiFunctionCaptionDescription
            .Style = MsoButtonStyle.msoButtonIconAndCaption
            .FaceId = 645
            .Enabled = True
            .Tag = "DORVAFENTools2010_FunctionAssistent"
        End With
        'Add-In 2.5.0 26.03.2008

        'Menuitem "DORVAFEN Recordset"
        '+-----------------------------+
        CommandBarButtonRecordsetBuilder = myCommandBarMenuButton.Controls.Add(Type:=MsoControlType.msoControlButton, Id:=1, temporary:=True)
        With CommandBarButtonRecordsetBuilder
            .Caption = My.Resources.Texte.AssiRecordsetCaption
            .DescriptionText = My.Resources.Texte.AssiRecordsetDescription
            .Style = MsoButtonStyle.msoButtonIconAndCaption
            .FaceId = 645
            .Enabled = True
            .Tag = "DORVAFENTools2010_Recordset"
        End With

        'Menuitem "Filedialog"
        '+-----------------------------+
        CommandBarButtonFileFolderWizard = myCommandBarMenuButton.Controls.Add(Type:=MsoControlType.msoControlButton, Id:=1, temporary:=True)
        With CommandBarButtonFileFolderWizard
            .Caption = My.Resources.Texte.AssiFileDialogCaption
            .DescriptionText = My.Resources.Texte.AssiFileDialogDescription
            .Style = MsoButtonStyle.msoButtonIconAndCaption
            .FaceId = 645
            .Enabled = True
            .Tag = "DORVAFENTools2010_FileFolderWizard"
        End With

        'Menuitem "Fontcolordialog"
        '+-----------------------------+
        CommandBarButtonFontColorWizard = myCommandBarMenuButton.Controls.Add(Type:=MsoControlType.msoControlButton, Id:=1, temporary:=True)
        With CommandBarButtonFontColorWizard
            .Caption = My.Resources.Texte.AssiFontDialogCaption
            .DescriptionText = My.Resources.Texte.AssiFontDialogDescription
            .Style = MsoButtonStyle.msoButtonIconAndCaption
            .FaceId = 645
            .Enabled = True
            .Tag = "DORVAFENTools2010_FontColorWizard"
        End With

        'Menuitem "Special Folders"
        '+-----------------------------+
        CommandBarButtonSpecialFolder = myCommandBarMenuButton.Controls.Add(Type:=MsoControlType.msoControlButton, Id:=1, temporary:=True)
        With CommandBarButtonSpecialFolder
            .Caption = My.Resources.Texte.AssiSpecialFolderCaption
            .DescriptionText = My.Resources.Texte.AssiSpecialFolderDescription
            .Style = MsoButtonStyle.msoButtonIconAndCaption
            .FaceId = 645
            .Enabled = True
            .Tag = "DORVAFENTools2010_SpecialFolder"
        End With

        'Menuitem "Direktfenster leeren"
        '+-----------------------------+
        CommandBarButtonDelDirektfenster = myCommandBarMenuButton.Controls.Add(Type:=MsoControlType.msoControlButton, Id:=1, temporary:=True)
        With CommandBarButtonDelDirektfenster
            .Caption = My.Resources.Texte.AssiDelDirektFensterCaption
            .DescriptionText = My.Resources.Texte.AssiDelDirektFensterDescription
            .Style = MsoButtonStyle.msoButtonIconAndCaption
            .FaceId = 1671
            .Enabled = True
            .Tag = "DORVAFENTools2010_DelDirektFenster"
        End With

        '---------------------------------------------------
        'Menuitem Separator
        '+-----------------------------+
        '---------------------------------------------------
        CommandBarButtonOptions = myCommandBarMenuButton.Controls.Add(Type:=MsoControlType.msoControlButton, Id:=1, temporary:=True)
        With CommandBarButtonOptions
            .BeginGroup = True
            .Caption = My.Resources.Texte.Assi_Options
            .DescriptionText = My.Resources.Texte.Assi_Options
            .Style = MsoButtonStyle.msoButtonIconAndCaption
            .FaceId = 439
            .Enabled = True
            .Tag = "DORVAFENTools2010_Options"
        End With

        '---------------------------------------------------
        'Menuitem "Info"
        '+-----------------------------+
        '---------------------------------------------------
        CommandBarButtonInfo = myCommandBarMenuButton.Controls.Add(Type:=MsoControlType.msoControlButton, Id:=1, temporary:=True)
        With CommandBarButtonInfo
            .Caption = My.Resources.Texte.Assi_Info
            .DescriptionText = My.Resources.Texte.Assi_Info
            .Style = MsoButtonStyle.msoButtonIconAndCaption
            .FaceId = 487
            .Enabled = True
            .Tag = "DORVAFENTools2010_Info"
        End With
        myCommandBarMenu.Visible = True
        myCommandBarMenu = Nothing

    End Sub
    'End Add-In 1.8.4

#End Region

#Region "CommanBars and events"

    ''' <summary>
    ''' Finds the Immediate window, undocked first and then docked, gives it the focus and executes
    ''' every control with id 756 and then every control with id 478 in all menus of the active menu
    ''' bar. If neither search finds a handle, nothing runs. Exceptions while walking the menus are
    ''' swallowed. This body matches CommandBarButtonDelDirektfenster_Click, so a change to one
    ''' should be made to both.
    ''' </summary>
    Private Sub CommandBarButtonToolbar1_Click(ByVal ctrl As CommandBarButton, _
        ByRef cancelDefault As Boolean) Handles CommandBarButtonToolbar1.Click
        '---------------------------------------------------------------------
        'Menu Option "?Delete-Directwindow?"
        '---------------------------------------------------------------------
        'Add-In 1.8.9
        'Windows Immediate Klasse
        Const cstrVbaWindow As String = "VbaWindow"

        Dim AccWin As IntPtr
        Dim AccWin1 As IntPtr

        'Prüft, ob das direktfenster undockt ist
        AccWin1 = CheckUnDocked()

        If AccWin1 <> IntPtr.Zero Then
            AccWin = AccWin1
        Else

            'Prüft ob das Direktfenster gedockt ist
            AccWin1 = CheckDocked()
            AccWin = AccWin1
        End If

        Dim b2 As CommandBarControl = Nothing
        Dim b3 As CommandBarControl = Nothing

        ' Comparing an IntPtr with Nothing compares it with IntPtr.Zero, so only a handle that was
        ' found gets through.
        If Not AccWin = Nothing Then

            ' The focus has to move before the commands are executed so that they act on the
            ' Immediate window.
            SetFocusAPI(AccWin)

            Try
                Dim CB As Object = gobjVBE.CommandBars.ActiveMenuBar
                ' Two separate passes make sure every control with id 756 runs before any control
                ' with id 478. Merging them into one loop would let the order follow the menu
                ' layout instead.
                For Each m As Object In CB.Controls
                    For Each ctl As Object In m.Controls
                        If ctl.id = 756 Then 'AutoRun Direktfenster löschen
                            ctl.execute()
                        End If
                    Next
                Next
                For Each m As Object In CB.Controls
                    For Each ctl As Object In m.Controls
                        If ctl.id = 478 Then 'Direktfenster löschen 
                            ctl.execute()
                        End If
                    Next
                Next
            Catch ex As Exception

            End Try
        End If

    End Sub
    ''' <summary>
    ''' iSelOption is set only while the modal dialog is open. ShowDialog blocks, so the reset runs
    ''' after the form closes, and Using then disposes it.
    ''' </summary>
    Private Sub CommandBarButtonToolbar10_Click(ByVal ctrl As CommandBarButton, _
        ByRef cancelDefault As Boolean) Handles CommandBarButtonToolbar10.Click
        '---------------------------------------------------------------------
        'Menu Option "?General Options?"
        '---------------------------------------------------------------------
        'Option General festlegen
        iSelOption = OptionsAuswahl.OptionAllgemein
        Using f As New frmOptions
            f.ShowDialog()
        End Using
        iSelOption = OptionsAuswahl.OptionNone

    End Sub

    ''' <summary>
    ''' Like the other tool handlers, this opens its form modally and disposes it when the Using
    ''' block ends; the dialog result does not change what happens next.
    ''' </summary>
    Private Sub CommandBarButtonMsgBoxAssi_Click(ByVal ctrl As CommandBarButton, _
        ByRef cancelDefault As Boolean) Handles CommandBarButtonMsgBoxAssi.Click
        '---------------------------------------------------------------------
        'Menu Option "MsgBox-Assistant"
        '---------------------------------------------------------------------

        Using f As New frmMsgBoxAssi
            f.ShowDialog()
            If f.DialogResult = System.Windows.Forms.DialogResult.OK Then
            End If
        End Using

    End Sub
    Private Sub CommandBarButtonDomainAssi_Click(ByVal ctrl As CommandBarButton, _
       ByRef cancelDefault As Boolean) Handles CommandBarButtonDomainAssi.Click
        '---------------------------------------------------------------------
        'Menu Option "Domain-Assistant"
        '---------------------------------------------------------------------

        Using f As New frmAssiDomaene
            f.ShowDialog()
        End Using

    End Sub
    Private Sub CommandBarButtonInfo_Click(ByVal ctrl As CommandBarButton, _
            ByRef cancelDefault As Boolean) Handles CommandBarButtonInfo.Click
        '---------------------------------------------------------------------
        'Menu Option "Info"
        '---------------------------------------------------------------------

        Using f As New frmAbout
            f.ShowDialog()
        End Using

    End Sub
    Private Sub CommandBarButtonOptions_Click(ByVal ctrl As CommandBarButton, _
         ByRef cancelDefault As Boolean) Handles CommandBarButtonOptions.Click
        '---------------------------------------------------------------------
        'Menu Option "General Options"
        '---------------------------------------------------------------------
        iSelOption = OptionsAuswahl.OptionAllgemein
        Using f As New frmOptions
            f.ShowDialog()
        End Using
        iSelOption = OptionsAuswahl.OptionNone


    End Sub
    Private Sub CommandBarButtonFunctionAssi_Click(ByVal ctrl As CommandBarButton, _
       ByRef cancelDefault As Boolean) Handles CommandBarButtonFunctionAssi.Click
        '---------------------------------------------------------------------
        'Menu Option "Function-Assistant"
        '---------------------------------------------------------------------

        Using f As New frmFunctionEditor
            f.ShowDialog()
        End Using
    End Sub

    Private Sub CommandBarButtonTaskDialogAssi_Click(ByVal ctrl As CommandBarButton, _
        ByRef cancelDefault As Boolean) Handles CommandBarButtonTaskDialogAssi.Click

        '---------------------------------------------------------------------
        'Menu Option "TaskDialog-Assistant"
        '---------------------------------------------------------------------

        Using f As New frmTaskDialogAssi
            f.ShowDialog()
        End Using

    End Sub

    ''' <summary>
    ''' Code Container opens modally without setting iSelOption, unlike the Add variant below.
    ''' </summary>
    Private Sub CommandBarButtonCodeContainer_Click(ByVal ctrl As CommandBarButton, _
        ByRef cancelDefault As Boolean) Handles CommandBarButtonCodeContainer.Click
        '---------------------------------------------------------------------
        'Menu Option "Code Container"
        '---------------------------------------------------------------------

        Using f As New frmCodeContainer
            f.ShowDialog()
        End Using
    End Sub

    Private Sub CommandBarButtonQueryStringBuilder_Click(ByVal ctrl As CommandBarButton, _
        ByRef cancelDefault As Boolean) Handles CommandBarButtonQueryStringBuilder.Click
        '---------------------------------------------------------------------
        'Menu Option "Query String Builder"
        '---------------------------------------------------------------------

        Using f As New frmQueryString
            f.ShowDialog()
        End Using
    End Sub
    'End Add-In 1.8.4

    'Add-In 2.5.0 26.03.2008
    Private Sub CommandBarButtonRecordsetBuilder_Click(ByVal ctrl As CommandBarButton, _
   ByRef cancelDefault As Boolean) Handles CommandBarButtonRecordsetBuilder.Click
        '---------------------------------------------------------------------
        'Menu Option "Recordset-Assistant"
        '---------------------------------------------------------------------

        Using f As New frmRecordsetEditor
            f.ShowDialog()
        End Using
    End Sub

    Private Sub CommandBarButtonFileFolderWizard_Click(ByVal ctrl As CommandBarButton, _
        ByRef cancelDefault As Boolean) Handles CommandBarButtonFileFolderWizard.Click
        '---------------------------------------------------------------------
        'Menu Option "File/Folder-Assistant"
        '---------------------------------------------------------------------

        Using f As New frmAssiFileDialog
            f.ShowDialog()
        End Using
    End Sub

    Private Sub CommandBarButtonFontColorWizard_Click(ByVal ctrl As CommandBarButton, _
        ByRef cancelDefault As Boolean) Handles CommandBarButtonFontColorWizard.Click

        '---------------------------------------------------------------------
        'Menu Option "Font/Color-Assistant"
        '---------------------------------------------------------------------

        Using f As New frmAssiColorFont
            f.ShowDialog()
        End Using
    End Sub
    Private Sub CommandBarButtonSpecialFolder_Click(ByVal ctrl As CommandBarButton, _
        ByRef cancelDefault As Boolean) Handles CommandBarButtonSpecialFolder.Click

        '---------------------------------------------------------------------
        'Menu Option "Special Folder-Assistant"
        '---------------------------------------------------------------------

        Using f As New frmAssiSPFolder
            f.ShowDialog()
        End Using

    End Sub
    ''' <summary>
    ''' Same search, focus and command sequence as CommandBarButtonToolbar1_Click, wired to the
    ''' context-menu item.
    ''' </summary>
    Private Sub CommandBarButtonDelDirektfenster_Click(ByVal ctrl As CommandBarButton, _
         ByRef cancelDefault As Boolean) Handles CommandBarButtonDelDirektfenster.Click
        '---------------------------------------------------------------------
        'Menu Option "Delete Immediatewindow (Toolbar Image)"
        '---------------------------------------------------------------------

        'Windows Immediate Klasse
        Const cstrVbaWindow As String = "VbaWindow"

        Dim AccWin As IntPtr
        Dim AccWin1 As IntPtr

        'Prüft, ob das direktfenster undockt ist
        AccWin1 = CheckUnDocked()

        If AccWin1 <> IntPtr.Zero Then
            AccWin = AccWin1
        Else

            'Prüft ob das Direktfenster gedockt ist
            AccWin1 = CheckDocked()
            AccWin = AccWin1
        End If

        Dim b2 As CommandBarControl = Nothing
        Dim b3 As CommandBarControl = Nothing

        If Not AccWin = Nothing Then

            SetFocusAPI(AccWin)

            Try
                Dim CB As Object = gobjVBE.CommandBars.ActiveMenuBar
                For Each m As Object In CB.Controls
                    For Each ctl As Object In m.Controls
                        If ctl.id = 756 Then 'AutoRun Direktfenster löschen
                            ctl.execute()
                        End If
                    Next
                Next
                For Each m As Object In CB.Controls
                    For Each ctl As Object In m.Controls
                        If ctl.id = 478 Then 'Direktfenster löschen
                            ctl.execute()
                        End If
                    Next
                Next
            Catch ex As Exception

            End Try
        End If
    End Sub

    ''' <summary>
    ''' Gathers the procedure around the cursor for frmAddCodeContainer. Only the first selected
    ''' line from GetSelection is used. basVBE.GetCurrentProcs receives it and fills procStart,
    ''' EndLine, procName and codeMod by reference, and getCode uses those values to read the code.
    ''' The text and name go into the module fields, which must be set before the form opens, since
    ''' the form is given no arguments. With no code panes open, nothing happens.
    ''' </summary>
    Private Sub CommandBarButtonCodeContainerAdd_Click(ByVal ctrl As CommandBarButton, _
       ByRef cancelDefault As Boolean) Handles CommandBarButtonCodeContainerAdd.Click

        Dim procName As String = ""
        Dim valR As String = ""
        Dim codeMod As CodeModule = Nothing
        '  20090107 ergaenzt
        If gobjVBE.CodePanes.Count > 0 Then

            Dim cp As CodePane = gobjVBE.ActiveCodePane
            Dim start As Integer
            Dim startCol As Integer
            Dim selEndLine As Integer
            Dim EndCol As Integer
            Dim procStart As Integer
            Dim EndLine As Integer


            cp.GetSelection(start, startCol, selEndLine, EndCol)
            valR = basVBE.GetCurrentProcs(start, procStart, EndLine, procName, codeMod)
            strFunction = basVBE.getCode(procStart, EndLine, codeMod, valR)
            strFunctionName = procName
            ' Set only for the lifetime of the modal form and put back to OptionNone once it
            ' closes.
            iSelOption = OptionsAuswahl.OptionAllgemein
            Using f As New frmAddCodeContainer
                f.ShowDialog()
            End Using
            iSelOption = OptionsAuswahl.OptionNone
            cp = Nothing
        End If

    End Sub

#End Region

#Region "Until functions"

    ''' <summary>
    ''' Returns True when enumerating CurrentData.AllViews succeeds and False on any exception,
    ''' including accessApplication being Nothing. The loop body is empty because completing the
    ''' enumeration is itself the test.
    ''' </summary>
    Public Function AllViews() As Boolean
        Dim bAllViews As Boolean = True
        Try
            For Each o In accessApplication.CurrentData.AllViews
            Next
        Catch ex As Exception
            bAllViews = False
        End Try
        Return bAllViews
    End Function
    ''' <summary>
    ''' Trim removes leading and trailing spaces, so "  " gives False and " a " gives True. Nothing
    ''' gives length 0 and therefore False.
    ''' </summary>
    Public Function isTextOK(ByVal strin As String) As Boolean
        '----------------------------------------------------------------------------------
        '	Zweck: Prüft ob ev.Daten im Feldfeld sind ist
        '
        '	Rückgabewert: True / False okay / nicht okay
        '
        '	Datum   08.2002
        '	Stand   v.1.8.1
        '----------------------------------------------------------------------------------
        Dim bValue As Boolean = False


        If Len(Trim(strin)) > 0 Then
            bValue = True
        End If
        Return bValue
    End Function
    Public Function getCurrentWindowsUser() As String
        '----------------------------------------------------------------------------------
        '	Zweck: Bestimmt ob der User ein Domänen-User ist, BDE oder Lokal
        '
        '	Übergabeparameter:  keine
        '	Rückgabewert: Objetin, check ob es gesetzt ist
        '
        '	Datum   08.08.2008
        '	Stand   v.1.8.4
        '----------------------------------------------------------------------------------
        Dim WinUserName As String = ""
        Dim wp As Security.Principal.WindowsPrincipal = New Security.Principal.WindowsPrincipal( _
            Security.Principal.WindowsIdentity.GetCurrent())
        Dim winUser As String = wp.Identity.Name
        WinUserName = winUser.Substring(winUser.IndexOf("\") + 1)
        winUser = Nothing
        Return WinUserName

    End Function
    ''' <summary>
    ''' Counts running processes whose name is exactly "MSACCESS", with a case-sensitive comparison.
    ''' It returns True for zero or one such process. For two or more it shows the resource message
    ''' and returns False.
    ''' </summary>
    Public Function checkAccessIDs() As Boolean
        '----------------------------------------------------------------------------------
        '	Zweck: Bestimmt ob eine andere Access-Instanz offen ist
        '
        '	Übergabeparameter:  keine
        '	Rückgabewert: Objetin, check ob es gesetzt ist
        '
        '	Datum   08.08.2008
        '	Stand   v.1.8.4
        '----------------------------------------------------------------------------------

        Dim bValue As Boolean = False
        Dim lngCountAcc As Integer = 0
        Dim proc As System.Diagnostics.Process
        Dim vals() As System.Diagnostics.Process = System.Diagnostics.Process.GetProcesses()
        For Each proc In vals
            If proc.ProcessName = "MSACCESS" Then
                lngCountAcc = lngCountAcc + 1

            End If
        Next

        If lngCountAcc > 1 Then
            MsgBox(GetMessageBoxMessage(My.Resources.Texte.Error_ZuVieleAccessOffen), MsgBoxStyle.Information)
        Else
            bValue = True
        End If

        Return bValue
    End Function

    ''' <summary>
    ''' Turns each literal two-character sequence backslash-n in a resource string into a CRLF. For
    ''' example, "Line1\nLine2" becomes two lines in the message box. If Replace throws, an empty
    ''' string is returned.
    ''' </summary>
    Public Function GetMessageBoxMessage(ByVal res As String) As String
        '----------------------------------------------------------------------------------
        '	Zweck: Holt aus der Resource-Datei die Nachrichten
        '		   und bereitet sie für die MessageBox auf
        '
        '	Übergabeparameter: Resource-String
        '	Rückgabewert:	Message
        '
        '	Datum   16.10.2006
        '	Stand   v.1.7.3
        '----------------------------------------------------------------------------------
        Dim strValue As String = ""
        Try
            strValue = Replace(res, "\n", vbCrLf)
        Catch ex As Exception
        End Try

        Return strValue
    End Function
    ''' <summary>
    ''' Searches the children of parentHandle, after childAfter, for a window with the given class
    ''' and title. A null title matches any title.
    ''' </summary>
    <DllImport("user32.dll", EntryPoint:="FindWindowEx", CharSet:=CharSet.Auto, SetLastError:=True)> _
    Private Function FindWindowEx(ByVal parentHandle As IntPtr, ByVal childAfter As IntPtr, ByVal lclassName As String, ByVal windowTitle As String) As IntPtr
    End Function

    ''' <summary>
    ''' Looks up the top-level window with the editor's main class, the same class CheckDocked
    ''' starts its search from.
    ''' </summary>
    Public Function getVBAHwnd() As IntPtr
        Return FindWindow("wndclass_desked_gsk", vbNullString)
    End Function

    Private Declare Auto Function FindWindow Lib "user32" (ByVal lpClassName As String, _
              ByVal lpWindowName As String) As IntPtr

    Private Declare Auto Function GetWindow Lib "user32" (ByVal hwnd As IntPtr, ByVal wCmd As Integer) As IntPtr

    ''' <summary>
    ''' Declared as a Sub, so the length the API returns is dropped. The caller reads the class name
    ''' from the StringBuilder afterwards.
    ''' </summary>
    <DllImport("user32.dll", EntryPoint:="GetClassName", CharSet:=CharSet.Auto)> _
    Private Sub GetClassName(ByVal hWnd As IntPtr, ByVal lpClassName As System.Text.StringBuilder, ByVal nMaxCount As Integer)
    End Sub

    <DllImport("user32.dll", EntryPoint:="GetWindowText", CharSet:=CharSet.Auto, SetLastError:=True)> _
    Friend Function GetWindowText(ByVal hwnd As IntPtr, <Out()> ByVal lpString As System.Text.StringBuilder, ByVal cch As Integer) As Integer
    End Function

    Private Declare Auto Function SetFocusAPI Lib "user32" Alias "SetFocus" (ByVal hwnd As IntPtr) As Integer

    ''' <summary>
    ''' Starting from the window GetWindow returns for the editor's main window, this moves on with
    ''' GetWindow(hWnd, 2) until the handle is zero. It returns the first window whose class starts
    ''' with "VbaWindow" and whose trimmed title equals ImmediateCaption(). If no window matches,
    ''' the loop exits without Return and the Long result is 0.
    ''' </summary>
    Public Function CheckDocked() As Long
        Const cWindowClass As String = "wndclass_desked_gsk"
        Const wCmd As Integer = 5
        Dim hVbe As IntPtr = FindWindow(cWindowClass, vbNullString)
        Dim hWnd As IntPtr = GetWindow(hVbe, wCmd)
        Do
            ' Capacity 250 matches the nMaxCount passed in. A fresh buffer on each pass keeps one
            ' window's class name from being carried over to the next.
            Dim sClass As New System.Text.StringBuilder(vbNullChar, 250)
            GetClassName(hWnd, sClass, 250)
            ' The class is read before this check. For a zero handle the buffer is left as it was,
            ' and the loop stops here.
            If hWnd = Nothing Then
                Exit Do
            ElseIf Left(sClass.ToString(), 9) = "VbaWindow" Then
                Dim sTitle As New System.Text.StringBuilder(vbNullChar, 100)
                Dim iLenTitle As Integer = GetWindowText(hWnd, sTitle, sTitle.Capacity)
                ' The Integer length is used as a condition, so a window with an empty title is
                ' skipped.
                If iLenTitle Then
                    Dim sWinTitle As String = RTrim(Trim(sTitle.ToString()))

                    ' Several windows can share the class prefix, so the title picks out the one
                    ' whose caption matches the Immediate window's caption.
                    If sWinTitle = ImmediateCaption() Then
                        Return CLng(hWnd)
                    End If
                End If
            End If
            hWnd = GetWindow(hWnd, 2)
        Loop
    End Function

    ''' <summary>
    ''' Builds a string of iAnzahl null characters; for example, 3 gives three nulls. Zero or a
    ''' negative count skips the loop and returns "".
    ''' </summary>
    Public Function getString(ByVal iAnzahl As Integer) As String
        Dim strValue As String = ""
        For i As Integer = 0 To iAnzahl - 1
            strValue = strValue & vbNullChar
        Next
        Return strValue
    End Function

    ''' <summary>
    ''' Finds a top-level window titled with the Immediate window's caption, then its child of class
    ''' "VbaWindow". If either lookup fails, the result is IntPtr.Zero, because vbaHwnd keeps its
    ''' default value.
    ''' </summary>
    Public Function CheckUnDocked() As IntPtr
        Dim vbeHwnd As IntPtr
        Dim vbaHwnd As IntPtr
        vbeHwnd = FindWindow(vbNullString, ImmediateCaption())
        If vbeHwnd <> IntPtr.Zero Then
            vbaHwnd = FindWindowEx(vbeHwnd, IntPtr.Zero, "VbaWindow", vbNullString)
        End If
        Return vbaHwnd
    End Function
    ''' <summary>
    ''' Returns the caption of the first editor window of Immediate type, or "" if there is none.
    ''' The caption is read at run time, so both window searches match whatever text the editor
    ''' shows.
    ''' </summary>
    Public Function ImmediateCaption() As String
        Dim sCaption As String = ""
        Dim win As Object
        ' This goes through ActiveVBProject to reach the editor's Windows collection, so an active
        ' VB project is required.
        For Each win In gobjVBE.ActiveVBProject.VBComponents.VBE.Windows
            If win.Type = vbext_WindowType.vbext_wt_Immediate Then
                sCaption = win.Caption
                Exit For
            End If
        Next
        win = Nothing
        Return sCaption
    End Function
    ''' <summary>
    ''' Art TB adds basLookup and Art JP adds basDReplacements, each from its resource text, and
    ''' only when FindModul does not already find the module in the active project. It returns True
    ''' whether the module was added or was already there. It returns False after an exception or
    ''' for any other Art value. The control-id-3 pass runs whatever the outcome.
    ''' </summary>
    Public Function insertReplacementModule(ByVal Art As ReplacementArt) As Boolean
        Dim activeProjekt As String
        Dim bValue As Boolean = False

        ' This call is outside the Try blocks, so an exception here reaches the caller before
        ' anything is inserted.
        activeProjekt = basVBE.GetProject

        If Art = ReplacementArt.TB Then
            Try
                If basVBE.FindModul("basLookup", activeProjekt) = False Then
                    basVBE.AddFunctions("basLookup", My.Resources.basLookup, activeProjekt, False, True)
                    bValue = True
                Else
                    bValue = True
                End If
            Catch ex As Exception
            End Try

        ElseIf Art = ReplacementArt.JP Then
            Try
                If basVBE.FindModul("basDReplacements", activeProjekt) = False Then
                    basVBE.AddFunctions("basDReplacements", My.Resources.basDReplacements, activeProjekt, False, True)
                    bValue = True
                Else
                    bValue = True
                End If

            Catch ex As Exception

            End Try
        End If

        ' Set focus to VBA
        Try
            ' Executes every control with id 3 in every menu of the active menu bar. Errors are
            ' swallowed, so the result depends only on the insertion above.
            Dim CB As Object = gobjVBE.CommandBars.ActiveMenuBar
            For Each m As Object In CB.Controls
                For Each ctl As Object In m.Controls
                    If ctl.id = 3 Then 'Direktfenster  
                        ctl.execute()
                    End If
                Next
            Next
        Catch ex As Exception

        End Try
        Return bValue
    End Function

    ''' <summary>
    ''' The Access branch goes through basVBE.GetProject, FindModul and AddFunctions. The Word/Excel
    ''' branch uses the project name with FindModulWE and AddFunctionsWE. Both create a class named
    ''' clsFileDialog2010 from different resource text. The result follows the same rules as
    ''' insertReplacementModule: True when added or already present.
    ''' </summary>
    Public Function insertFileDialogClass(ByVal Art As FileDialogArt) As Boolean
        Dim activeProjekt As String
        Dim bValue As Boolean = False
        '20090409 Nur Access wird als Application 

        If Art = FileDialogArt.Access Then
            Try
                activeProjekt = basVBE.GetProject
                If basVBE.FindModul("clsFileDialog2010", activeProjekt) = False Then
                    basVBE.AddFunctions("clsFileDialog2010", My.Resources.FileDialogAccess, _
                                    activeProjekt, False, False)
                    bValue = True
                Else
                    bValue = True
                End If
            Catch ex As Exception
            End Try
        ElseIf Art = FileDialogArt.WordExcel Then
            Try
                activeProjekt = gobjVBE.ActiveVBProject.Name
                If basVBE.FindModulWE("clsFileDialog2010", activeProjekt) = False Then
                    basVBE.AddFunctionsWE("clsFileDialog2010", My.Resources.FileDialogWordExcel, _
                                        activeProjekt, False, False)
                    bValue = True
                Else
                    bValue = True
                End If
            Catch ex As Exception
            End Try
        End If

        ' Set focus to VBA
        Try
            Dim CB As Object = gobjVBE.CommandBars.ActiveMenuBar
            For Each m As Object In CB.Controls
                For Each ctl As Object In m.Controls
                    If ctl.id = 3 Then 'Direktfenster  
                        ctl.execute()
                    End If
                Next
            Next
        Catch ex As Exception

        End Try
        Return bValue
    End Function

    Public Enum FileDialogArt
        Access = 1
        WordExcel = 2
    End Enum

    ''' <summary>
    ''' Same pattern as insertFileDialogClass, but with the clsFontColorDialog2010 class and its
    ''' Access or Word/Excel resource text.
    ''' </summary>
    Public Function insertFontColorClass(ByVal Art As FontColorArt) As Boolean
        Dim activeProjekt As String
        Dim bValue As Boolean = False
        '20090409 Nur Access wird als Application 

        If Art = FontColorArt.Access Then
            Try
                activeProjekt = basVBE.GetProject
                If basVBE.FindModul("clsFontColorDialog2010", activeProjekt) = False Then
                    basVBE.AddFunctions("clsFontColorDialog2010", My.Resources.clsFontColorDialog2010Access, _
                                         activeProjekt, False, False)
                    bValue = True
                Else
                    bValue = True
                End If
            Catch ex As Exception
            End Try
        ElseIf Art = FontColorArt.WordExcel Then
            Try
                activeProjekt = gobjVBE.ActiveVBProject.Name
                If basVBE.FindModulWE("clsFontColorDialog2010", activeProjekt) = False Then
                    basVBE.AddFunctionsWE("clsFontColorDialog2010", My.Resources.clsFontColorDialog2010WordExcel, _
                                        activeProjekt, False, False)
                    bValue = True
                Else
                    bValue = True
                End If
            Catch ex As Exception
            End Try
        End If

        ' Set focus to VBA
        Try
            Dim CB As Object = gobjVBE.CommandBars.ActiveMenuBar
            For Each m As Object In CB.Controls
                For Each ctl As Object In m.Controls
                    If ctl.id = 3 Then 'Direktfenster  
                        ctl.execute()
                    End If
                Next
            Next
        Catch ex As Exception

        End Try
        Return bValue
    End Function

    ''' <summary>
    ''' The branch is chosen by strShowPrg rather than by a parameter. Any host other than "A" takes
    ''' the Word/Excel calls, and both branches insert the same basTaskDialog resource.
    ''' </summary>
    Public Function insertTaskDialogModule() As Boolean

        Dim activeProjekt As String
        Dim bValue As Boolean = False

        If strShowPrg = "A" Then
            activeProjekt = basVBE.GetProject()

            Try
                If basVBE.FindModul("basTaskDialog", activeProjekt) = False Then
                    basVBE.AddFunctions("basTaskDialog", My.Resources.basTaskDialog, _
                                        activeProjekt, False, True)
                    bValue = True
                Else
                    bValue = True
                End If
            Catch ex As Exception
            End Try

        Else
            activeProjekt = gobjVBE.ActiveVBProject.Name

            Try
                If basVBE.FindModulWE("basTaskDialog", activeProjekt) = False Then
                    basVBE.AddFunctionsWE("basTaskDialog", My.Resources.basTaskDialog, _
                                            activeProjekt, False, True)
                    bValue = True
                Else
                    bValue = True
                End If
            Catch ex As Exception

            End Try
        End If

        ' Set focus to VBA
        Try
            Dim CB As Object = gobjVBE.CommandBars.ActiveMenuBar
            For Each m As Object In CB.Controls
                For Each ctl As Object In m.Controls
                    If ctl.id = 3 Then 'Direktfenster  
                        ctl.execute()
                    End If
                Next
            Next
        Catch ex As Exception

        End Try
        Return bValue
    End Function
    ''' <summary>
    ''' Writes all 48 entries of AllKeys. Indices 0 to 25 hold A to Z, 26 to 35 hold the digits "0"
    ''' to "9" mapped to Keys.D0 to Keys.D9, and 36 to 47 hold F1 to F12. For example, index 30 is
    ''' "4" with Keys.D4. Every entry is overwritten, so calling it again gives the same array.
    ''' </summary>
    Public Sub FillKeysArray()
        '----------------------------------------------------------------------------------
        '	Datum   08.08.2011
        '	Stand   v. 1.8.4
        '	Version (v. x.x.x)
        '----------------------------------------------------------------------------------
        ' A-Z
        ' 0-9
        ' F1-F12
        AllKeys(0).sKey = "A"
        AllKeys(0).iKeyVal = Keys.A
        AllKeys(1).sKey = "B"
        AllKeys(1).iKeyVal = Keys.B
        AllKeys(2).sKey = "C"
        AllKeys(2).iKeyVal = Keys.C
        AllKeys(3).sKey = "D"
        AllKeys(3).iKeyVal = Keys.D
        'Add-In 1.7.2
        AllKeys(4).sKey = "E"
        AllKeys(4).iKeyVal = Keys.E
        AllKeys(5).sKey = "F"
        AllKeys(5).iKeyVal = Keys.F
        AllKeys(6).sKey = "G"
        AllKeys(6).iKeyVal = Keys.G
        AllKeys(7).sKey = "H"
        AllKeys(7).iKeyVal = Keys.H
        AllKeys(8).sKey = "I"
        AllKeys(8).iKeyVal = Keys.I
        AllKeys(9).sKey = "J"
        AllKeys(9).iKeyVal = Keys.J
        AllKeys(10).sKey = "K"
        AllKeys(10).iKeyVal = Keys.K
        AllKeys(11).sKey = "L"
        AllKeys(11).iKeyVal = Keys.L
        AllKeys(12).sKey = "M"
        AllKeys(12).iKeyVal = Keys.M
        AllKeys(13).sKey = "N"
        AllKeys(13).iKeyVal = Keys.N
        AllKeys(14).sKey = "O"
        AllKeys(14).iKeyVal = Keys.O
        AllKeys(15).sKey = "P"
        AllKeys(15).iKeyVal = Keys.P
        AllKeys(16).sKey = "Q"
        AllKeys(16).iKeyVal = Keys.Q
        AllKeys(17).sKey = "R"
        AllKeys(17).iKeyVal = Keys.R
        AllKeys(18).sKey = "S"
        AllKeys(18).iKeyVal = Keys.S
        AllKeys(19).sKey = "T"
        AllKeys(19).iKeyVal = Keys.T
        AllKeys(20).sKey = "U"
        AllKeys(20).iKeyVal = Keys.U
        AllKeys(21).sKey = "V"
        AllKeys(21).iKeyVal = Keys.V
        AllKeys(22).sKey = "W"
        AllKeys(22).iKeyVal = Keys.W
        AllKeys(23).sKey = "X"
        AllKeys(23).iKeyVal = Keys.X
        AllKeys(24).sKey = "Y"
        AllKeys(24).iKeyVal = Keys.Y
        AllKeys(25).sKey = "Z"
        AllKeys(25).iKeyVal = Keys.Z
        AllKeys(26).sKey = "0"
        AllKeys(26).iKeyVal = Keys.D0
        AllKeys(27).sKey = "1"
        AllKeys(27).iKeyVal = Keys.D1
        AllKeys(28).sKey = "2"
        AllKeys(28).iKeyVal = Keys.D2
        AllKeys(29).sKey = "3"
        AllKeys(29).iKeyVal = Keys.D3
        AllKeys(30).sKey = "4"
        AllKeys(30).iKeyVal = Keys.D4
        AllKeys(31).sKey = "5"
        AllKeys(31).iKeyVal = Keys.D5
        AllKeys(32).sKey = "6"
        AllKeys(32).iKeyVal = Keys.D6
        AllKeys(33).sKey = "7"
        AllKeys(33).iKeyVal = Keys.D7
        AllKeys(34).sKey = "8"
        AllKeys(34).iKeyVal = Keys.D8
        AllKeys(35).sKey = "9"
        AllKeys(35).iKeyVal = Keys.D9
        AllKeys(36).sKey = "F1"
        AllKeys(36).iKeyVal = Keys.F1
        AllKeys(37).sKey = "F2"
        AllKeys(37).iKeyVal = Keys.F2
        AllKeys(38).sKey = "F3"
        AllKeys(38).iKeyVal = Keys.F3
        AllKeys(39).sKey = "F4"
        AllKeys(39).iKeyVal = Keys.F4
        AllKeys(40).sKey = "F5"
        AllKeys(40).iKeyVal = Keys.F5
        AllKeys(41).sKey = "F6"
        AllKeys(41).iKeyVal = Keys.F6
        AllKeys(42).sKey = "F7"
        AllKeys(42).iKeyVal = Keys.F7
        AllKeys(43).sKey = "F8"
        AllKeys(43).iKeyVal = Keys.F8
        AllKeys(44).sKey = "F9"
        AllKeys(44).iKeyVal = Keys.F9
        AllKeys(45).sKey = "F10"
        AllKeys(45).iKeyVal = Keys.F10
        AllKeys(46).sKey = "F11"
        AllKeys(46).iKeyVal = Keys.F11
        AllKeys(47).sKey = "F12"
        AllKeys(47).iKeyVal = Keys.F12


    End Sub

    ''' <summary>
    ''' Same branching as insertTaskDialogModule, with basSpecialFolder as the module and the same
    ''' resource for both host kinds.
    ''' </summary>
    Public Function insertSpecialFolderModule() As Boolean
        Dim activeProjekt As String
        Dim bValue As Boolean = False

        If strShowPrg = "A" Then
            activeProjekt = basVBE.GetProject()

            Try
                If basVBE.FindModul("basSpecialFolder", activeProjekt) = False Then
                    basVBE.AddFunctions("basSpecialFolder", My.Resources.basSpecialFolder, _
                                        activeProjekt, False, True)
                    bValue = True
                Else
                    bValue = True
                End If
            Catch ex As Exception
            End Try

        Else
            activeProjekt = gobjVBE.ActiveVBProject.Name

            Try
                If basVBE.FindModulWE("basSpecialFolder", activeProjekt) = False Then
                    basVBE.AddFunctionsWE("basSpecialFolder", My.Resources.basSpecialFolder, _
                                            activeProjekt, False, True)
                    bValue = True
                Else
                    bValue = True
                End If
            Catch ex As Exception
            End Try

        End If

        ' Set focus to VBA
        Try
            Dim CB As Object = gobjVBE.CommandBars.ActiveMenuBar
            For Each m As Object In CB.Controls
                For Each ctl As Object In m.Controls
                    If ctl.id = 3 Then 'Direktfenster  
                        ctl.execute()
                    End If
                Next
            Next
        Catch ex As Exception

        End Try
        Return bValue
    End Function



#End Region

#Region "Enumerations"
    ''' <summary>
    ''' The value written to iSelOption. The handlers in this module assign only OptionNone and
    ''' OptionAllgemein.
    ''' </summary>
    Public Enum OptionsAuswahl
        OptionNone = 0
        OptionMsgbox = 1
        OptionFunction = 2
        OptionRecordset = 3
        OptionDomaene = 4
        OptionCodeContainer = 5
        OptionAllgemein = 10

    End Enum

    Public Enum OptionsMsgbox
        UseVariable = 1
        strVariable = 2
        UseFixTitle = 3
        strFixTitle = 4
    End Enum

    ' Option Function
    Public Enum OptionsFunctions
        UseOwnName = 1
        strFunctionName = 2
    End Enum

    Public Enum OptionsDomainAssi
        UseReplacement = 1
        UseJP = 2
        UseTB = 3
    End Enum

    Public Enum OptionsRecordset
        UseDoWhile = 1
        UseDoUntil = 2
    End Enum

    Public Enum OptionsCodeContainer
        Key = 1
        KeyVal = 2
        Alt = 3
        Shift = 4
        Ctrl = 5
        Win = 6
    End Enum

    'Add-In 2.5.0 / 2.6.0 28.02.2008
    Public Enum TaskDialogValues
        strTitel = 1
        strMain = 2
        strContent = 3
        strButton = 4
        strIcon = 5
        strResult = 6
    End Enum

    ''' <summary>
    ''' Each value is a separate power of two, so values combine with Or. For example, MOD_ALT Or
    ''' MOD_SHIFT is 5, and a single flag can be tested with And.
    ''' </summary>
    Public Enum SpecialKeys
        MOD_ALT = &H1&
        MOD_CONTROL = &H2&
        MOD_SHIFT = &H4&
        MOD_WIN = &H8&
    End Enum

    ''' <summary>
    ''' Chooses which module insertReplacementModule adds: TB gives basLookup and JP gives
    ''' basDReplacements.
    ''' </summary>
    Public Enum ReplacementArt
        JP = 1
        TB = 2
    End Enum

    Public Enum FontColorArt
        Access = 1
        WordExcel = 2
    End Enum
#End Region


End Module
