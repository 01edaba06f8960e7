''' <summary>
''' Lets the user pick a Windows special folder from a combo box, shows the folder's resolved path
''' and shell icon, and builds a short VB snippet that calls GetSpecialFolder with the chosen
''' folder's identifier. On load, cboFolders is filled with one placeholder and 57 folder entries,
''' and selecting index 0 starts the selection handler. Each selection change reads the item's
''' number column, resolves the path through SHGetSpecialFolderPath in getLocalSPPfad, shows the
''' icon through GetPfad, and rebuilds strAusgabe through CreateAusgabe. The insert and copy buttons
''' only use strAusgabe, so they depend on that handler having run for the current selection; the
''' placeholder leaves strAusgabe empty.
''' </summary>
Public Class frmAssiSPFolder
    Public strAusgabe As String = ""

    ''' <summary>
    ''' ANSI shell call that writes the folder path into the string buffer passed as lpszPath. A
    ''' zero window handle is passed, and fCreate False means a missing folder is not created. The
    ''' Boolean result reports success but is not read by getLocalSPPfad.
    ''' </summary>
    Private Declare Ansi Function SHGetSpecialFolderPath Lib "SHELL32.DLL" Alias "SHGetSpecialFolderPathA" (ByVal hWnd As IntPtr, ByVal lpszPath As String, ByVal nFolder As Integer, ByVal fCreate As Boolean) As Boolean

    ''' <summary>
    ''' Draws one-pixel dark gray separator lines: one along the bottom row of Panel2 and one along
    ''' the top row of Panel1. The lines use the form's full Width, so they reach at least across
    ''' each panel.
    ''' </summary>
    Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
        Dim grayPen As New Pen(Color.DarkGray)
        Dim startPoint1 As New Point(0, Panel2.Height - 1)
        Dim endPoint1 As New Point(Me.Width, Panel2.Height - 1)
        ' Each Graphics from CreateGraphics is disposed right after its line is drawn, and the pen
        ' is disposed once both lines are drawn.
        Dim g As Graphics = Panel2.CreateGraphics()
        g.DrawLine(grayPen, startPoint1, endPoint1)
        g.Dispose()

        Dim startPoint2 As New Point(0, 0)
        Dim endPoint2 As New Point(Me.Width, 0)
        g = Panel1.CreateGraphics()
        g.DrawLine(grayPen, startPoint2, endPoint2)
        grayPen.Dispose()
        g.Dispose()
    End Sub

    ''' <summary>
    ''' Sets the captions and hides the path and icon fields until a folder is chosen, then fills
    ''' cboFolders and selects the placeholder.
    ''' </summary>
    Private Sub frmAssiSPFolder_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = My.Resources.Texte.AssiSpecialFolderCaption
        Me.lblCaption.Text = My.Resources.Texte.AssiSpecialFolderCaption
        Me.lblDescription1.Text = ""
        Me.lblDescription2.Visible = False

        Me.lv.BackColor = Me.BackColor
        Me.txtPath.BackColor = Me.BackColor
        ' The path box stays disabled, so it shows the resolved path read-only against the form's
        ' background color.
        Me.txtPath.Enabled = False
        Me.lblName.Text = ""

        Me.lblPfad.Visible = False
        Me.lblIcon.Visible = False

        ' Holds 58 items, indices 0 to 57. The third argument of each item is the folder number
        ' later read from col3. It does not match the array index: entries 1 to 15 are one higher
        ' than their numbers (Ctrllist(6) carries "5"), and from entry 50 the numbers jump
        ' (Ctrllist(50) carries "53"). Always read col3; never use SelectedIndex as the folder
        ' number.
        Dim Ctrllist(57) As MTGCComboBoxItem
        ' Placeholder entry whose number "-1" tells cboFolders_SelectedIndexChanged that no folder
        ' is chosen.
        Ctrllist(0) = New MTGCComboBoxItem(My.Resources.Texte.AssiSpecialFolderCbo0, "Name", "-1", "")
        ' Only the two-letter prefix of the UI culture tag is checked, so "de-DE" and "de-AT" both
        ' get German display texts. The two branches differ only in the first argument; the
        ' identifier and number columns must stay identical in both.
        If (Strings.Left(My.Application.UICulture.IetfLanguageTag, 2) = "de") Then
            Ctrllist(1) = New MTGCComboBoxItem("Desktop", "DESKTOP", "0", "")
            Ctrllist(2) = New MTGCComboBoxItem("Internet", "INTERNET", "1", "")
            Ctrllist(3) = New MTGCComboBoxItem("Programme", "PROGRAMS", "2", "")
            Ctrllist(4) = New MTGCComboBoxItem("Alle Systemsteuerungselemente", "Controls", "3", "")
            Ctrllist(5) = New MTGCComboBoxItem("Drucker", "Printers", "4", "")
            Ctrllist(6) = New MTGCComboBoxItem("Eigene Dokumente", "PERSONAL", "5", "")
            Ctrllist(7) = New MTGCComboBoxItem("Favoriten", "FAVORITES", "6", "")
            Ctrllist(8) = New MTGCComboBoxItem("Autostart", "STARTUP", "7", "")
            Ctrllist(9) = New MTGCComboBoxItem("Zuletzt Verwendet", "RECENT", "8", "")
            Ctrllist(10) = New MTGCComboBoxItem("Sendto", "SENDTO", "9", "")
            Ctrllist(11) = New MTGCComboBoxItem("Papierkorb", "BITBUCKET", "10", "")
            Ctrllist(12) = New MTGCComboBoxItem("Startmenü", "STARTMENU", "11", "")
            Ctrllist(13) = New MTGCComboBoxItem("MYDOCUMENTS", "MYDOCUMENTS", "12", "")
            Ctrllist(14) = New MTGCComboBoxItem("Eigene Musik", "MYMUSIC", "13", "")
            Ctrllist(15) = New MTGCComboBoxItem("Eigene Videos", "MYVIDEO", "14", "")
            Ctrllist(16) = New MTGCComboBoxItem("Desktop", "DESKTOPDIRECTORY", "16", "")
            Ctrllist(17) = New MTGCComboBoxItem("Computer", "DRIVES", "17", "")
            Ctrllist(18) = New MTGCComboBoxItem("Netzwerk", "NETWORK", "18", "")
            Ctrllist(19) = New MTGCComboBoxItem("Network Shortcuts", "NETHOOD", "19", "")
            Ctrllist(20) = New MTGCComboBoxItem("Fonts", "Fonts", "20", "")
            Ctrllist(21) = New MTGCComboBoxItem("Templates", "TEMPLATES", "21", "")
            Ctrllist(22) = New MTGCComboBoxItem("Startmenü", "COMMON_STARTMENU", "22", "")
            Ctrllist(23) = New MTGCComboBoxItem("Programs", "COMMON_PROGRAMS", "23", "")
            Ctrllist(24) = New MTGCComboBoxItem("Autostart", "COMMON_STARTUP", "24", "")
            Ctrllist(25) = New MTGCComboBoxItem("Öffentlicher Desktop", "COMMON_DESKTOPDIRECTORY", "25", "")
            Ctrllist(26) = New MTGCComboBoxItem("Roaming", "APPDATA", "26", "")
            Ctrllist(27) = New MTGCComboBoxItem("Printer Shortcuts", "PRINTHOOD", "27", "")
            Ctrllist(28) = New MTGCComboBoxItem("Local", "LOCAL_APPDATA", "28", "")
            Ctrllist(29) = New MTGCComboBoxItem("Autostart", "ALTSTARTUP", "29", "")
            Ctrllist(30) = New MTGCComboBoxItem("Autostart", "COMMON_ALTSTARTUP", "30", "")
            Ctrllist(31) = New MTGCComboBoxItem("Favoriten", "COMMON_FAVORITES", "31", "")
            Ctrllist(32) = New MTGCComboBoxItem("Temporary Internet Files", "INTERNET_CACHE", "32", "")
            Ctrllist(33) = New MTGCComboBoxItem("Cookies", "COOKIES", "33", "")
            Ctrllist(34) = New MTGCComboBoxItem("History", "HISTORY", "34", "")
            Ctrllist(35) = New MTGCComboBoxItem("Programdata", "COMMON_APPDATA", "35", "")
            Ctrllist(36) = New MTGCComboBoxItem("Windows", "WINDOWS", "36", "")
            Ctrllist(37) = New MTGCComboBoxItem("System32", "SYSTEM", "37", "")
            Ctrllist(38) = New MTGCComboBoxItem("Programme", "PROGRAM_FILES", "38", "")
            Ctrllist(39) = New MTGCComboBoxItem("Eigene Bilder", "MYPICTURES", "39", "")
            Ctrllist(40) = New MTGCComboBoxItem("PROFILE", "PROFILE", "40", "")
            Ctrllist(41) = New MTGCComboBoxItem("Syswow64", "SYSTEMX86", "41", "")
            Ctrllist(42) = New MTGCComboBoxItem("Programme (X86)", "PROGRAM_FILESX86", "42", "")
            Ctrllist(43) = New MTGCComboBoxItem("Common Files", "PROGRAM_FILES_COMMON", "43", "")
            Ctrllist(44) = New MTGCComboBoxItem("Common Files", "PROGRAM_FILES_COMMONX86", "44", "")
            Ctrllist(45) = New MTGCComboBoxItem("Templates", "COMMON_TEMPLATES", "45", "")
            Ctrllist(46) = New MTGCComboBoxItem("Öffentliche Dokumente", "COMMON_DOCUMENTS", "46", "")
            Ctrllist(47) = New MTGCComboBoxItem("Verwaltung", "COMMON_ADMINTOOLS", "47", "")
            Ctrllist(48) = New MTGCComboBoxItem("Verwaltung", "ADMINTOOLS", "48", "")
            Ctrllist(49) = New MTGCComboBoxItem("Netzwerkverbindungen", "Connections", "49", "")
            Ctrllist(50) = New MTGCComboBoxItem("Öffentliche Musik", "COMMON_MUSIC", "53", "")
            Ctrllist(51) = New MTGCComboBoxItem("Öffentliche Bilder", "COMMON_PICTURES", "54", "")
            Ctrllist(52) = New MTGCComboBoxItem("Öffentliche Videos", "COMMON_VIDEO", "55", "")
            Ctrllist(53) = New MTGCComboBoxItem("Resources", "RESOURCES", "56", "")
            Ctrllist(54) = New MTGCComboBoxItem("RESOURCES_LOCALIZED", "RESOURCES_LOCALIZED", "57", "")
            Ctrllist(55) = New MTGCComboBoxItem("COMMON_OEM_LINKS", "COMMON_OEM_LINKS", "58", "")
            Ctrllist(56) = New MTGCComboBoxItem("Temporärer Ordner Für Zu Brennende Dateien", "CDBURN_AREA", "59", "")
            Ctrllist(57) = New MTGCComboBoxItem("Netzwerk", "COMPUTERSNEARME", "61", "")
        Else
            Ctrllist(1) = New MTGCComboBoxItem("Desktop", "DESKTOP", "0", "")
            Ctrllist(2) = New MTGCComboBoxItem("The Internet", "INTERNET", "1", "")
            Ctrllist(3) = New MTGCComboBoxItem("Programs", "PROGRAMS", "2", "")
            Ctrllist(4) = New MTGCComboBoxItem("All Control Panel Items", "Controls", "3", "")
            Ctrllist(5) = New MTGCComboBoxItem("Printers", "Printers", "4", "")
            Ctrllist(6) = New MTGCComboBoxItem("My Documents", "PERSONAL", "5", "")
            Ctrllist(7) = New MTGCComboBoxItem("Favorites", "FAVORITES", "6", "")
            Ctrllist(8) = New MTGCComboBoxItem("Startup", "STARTUP", "7", "")
            Ctrllist(9) = New MTGCComboBoxItem("Recent Items", "RECENT", "8", "")
            Ctrllist(10) = New MTGCComboBoxItem("Sendto", "SENDTO", "9", "")
            Ctrllist(11) = New MTGCComboBoxItem("Recycle Bin", "BITBUCKET", "10", "")
            Ctrllist(12) = New MTGCComboBoxItem("Start Menu", "STARTMENU", "11", "")
            Ctrllist(13) = New MTGCComboBoxItem("MYDOCUMENTS", "MYDOCUMENTS", "12", "")
            Ctrllist(14) = New MTGCComboBoxItem("My Music", "MYMUSIC", "13", "")
            Ctrllist(15) = New MTGCComboBoxItem("My Videos", "MYVIDEO", "14", "")
            Ctrllist(16) = New MTGCComboBoxItem("Desktop", "DESKTOPDIRECTORY", "16", "")
            Ctrllist(17) = New MTGCComboBoxItem("Computer", "DRIVES", "17", "")
            Ctrllist(18) = New MTGCComboBoxItem("Network", "NETWORK", "18", "")
            Ctrllist(19) = New MTGCComboBoxItem("Network Shortcuts", "NETHOOD", "19", "")
            Ctrllist(20) = New MTGCComboBoxItem("Fonts", "Fonts", "20", "")
            Ctrllist(21) = New MTGCComboBoxItem("Templates", "TEMPLATES", "21", "")
            Ctrllist(22) = New MTGCComboBoxItem("Start Menu", "COMMON_STARTMENU", "22", "")
            Ctrllist(23) = New MTGCComboBoxItem("Programs", "COMMON_PROGRAMS", "23", "")
            Ctrllist(24) = New MTGCComboBoxItem("Startup", "COMMON_STARTUP", "24", "")
            Ctrllist(25) = New MTGCComboBoxItem("Public Desktop", "COMMON_DESKTOPDIRECTORY", "25", "")
            Ctrllist(26) = New MTGCComboBoxItem("Roaming", "APPDATA", "26", "")
            Ctrllist(27) = New MTGCComboBoxItem("Printer Shortcuts", "PRINTHOOD", "27", "")
            Ctrllist(28) = New MTGCComboBoxItem("Local", "LOCAL_APPDATA", "28", "")
            Ctrllist(29) = New MTGCComboBoxItem("Startup", "ALTSTARTUP", "29", "")
            Ctrllist(30) = New MTGCComboBoxItem("Startup", "COMMON_ALTSTARTUP", "30", "")
            Ctrllist(31) = New MTGCComboBoxItem("Favorites", "COMMON_FAVORITES", "31", "")
            Ctrllist(32) = New MTGCComboBoxItem("Temporary Internet Files", "INTERNET_CACHE", "32", "")
            Ctrllist(33) = New MTGCComboBoxItem("Cookies", "COOKIES", "33", "")
            Ctrllist(34) = New MTGCComboBoxItem("History", "HISTORY", "34", "")
            Ctrllist(35) = New MTGCComboBoxItem("Programdata", "COMMON_APPDATA", "35", "")
            Ctrllist(36) = New MTGCComboBoxItem("Windows", "WINDOWS", "36", "")
            Ctrllist(37) = New MTGCComboBoxItem("System32", "SYSTEM", "37", "")
            Ctrllist(38) = New MTGCComboBoxItem("Program Files", "PROGRAM_FILES", "38", "")
            Ctrllist(39) = New MTGCComboBoxItem("My Pictures", "MYPICTURES", "39", "")
            Ctrllist(40) = New MTGCComboBoxItem("PROFILE", "PROFILE", "40", "")
            Ctrllist(41) = New MTGCComboBoxItem("Syswow64", "SYSTEMX86", "41", "")
            Ctrllist(42) = New MTGCComboBoxItem("Program Files (X86)", "PROGRAM_FILESX86", "42", "")
            Ctrllist(43) = New MTGCComboBoxItem("Common Files", "PROGRAM_FILES_COMMON", "43", "")
            Ctrllist(44) = New MTGCComboBoxItem("Common Files", "PROGRAM_FILES_COMMONX86", "44", "")
            Ctrllist(45) = New MTGCComboBoxItem("Templates", "COMMON_TEMPLATES", "45", "")
            Ctrllist(46) = New MTGCComboBoxItem("Public Documents", "COMMON_DOCUMENTS", "46", "")
            Ctrllist(47) = New MTGCComboBoxItem("Administrative Tools", "COMMON_ADMINTOOLS", "47", "")
            Ctrllist(48) = New MTGCComboBoxItem("Administrative Tools", "ADMINTOOLS", "48", "")
            Ctrllist(49) = New MTGCComboBoxItem("Network Connections", "Connections", "49", "")
            Ctrllist(50) = New MTGCComboBoxItem("Public Music", "COMMON_MUSIC", "53", "")
            Ctrllist(51) = New MTGCComboBoxItem("Public Pictures", "COMMON_PICTURES", "54", "")
            Ctrllist(52) = New MTGCComboBoxItem("Public Videos", "COMMON_VIDEO", "55", "")
            Ctrllist(53) = New MTGCComboBoxItem("Resources", "RESOURCES", "56", "")
            Ctrllist(54) = New MTGCComboBoxItem("RESOURCES_LOCALIZED", "RESOURCES_LOCALIZED", "57", "")
            Ctrllist(55) = New MTGCComboBoxItem("COMMON_OEM_LINKS", "COMMON_OEM_LINKS", "58", "")
            Ctrllist(56) = New MTGCComboBoxItem("Temporary Burn Folder", "CDBURN_AREA", "59", "")
            Ctrllist(57) = New MTGCComboBoxItem("Network", "COMPUTERSNEARME", "61", "")
        End If
        Me.cboFolders.Items.AddRange(Ctrllist)
        ' Moving the selection from none to 0 raises SelectedIndexChanged, which finds -1, hides
        ' the detail controls and clears strAusgabe.
        Me.cboFolders.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' Resolves a folder number to its path. The API writes a Chr(0)-terminated string into the
    ''' 255-space buffer, and Left cuts it off just before the terminator. For example, "C:\Windows"
    ''' followed by Chr(0) at position 11 gives Left(buffer, 10). If no Chr(0) is found, InStr
    ''' returns 0 and Left receives -1, which throws; the caller catches this and hides the path
    ''' controls.
    ''' </summary>
    Private Function getLocalSPPfad(ByVal iFolder As Integer) As String
        Dim bLoad As Boolean
        Dim strBuilder As String = Microsoft.VisualBasic.Space(255)
        bLoad = SHGetSpecialFolderPath(IntPtr.Zero, strBuilder, iFolder, False)
        strBuilder = Microsoft.VisualBasic.Left(strBuilder, InStr(strBuilder, Chr(0)) - 1)
        Return strBuilder
    End Function

    ''' <summary>
    ''' Shows the shell icon for folder number iWert as a single large-icon item in lv. The old
    ''' images and items are cleared first, so each call shows only the current folder.
    ''' </summary>
    Private Sub GetPfad(Optional ByVal iWert As Integer = 0)
        imlIcon.Images.Clear()
        lv.Items.Clear()
        Dim clsIcon As clsGetIcon = New clsGetIcon
        Dim p1 As Icon
        Dim hash As New Hashtable()
        Dim iIndexNr As Integer
        Dim lItem As ListViewItem
        Dim strPath As String = ""
        Dim strText As String = ""

        imlIcon.Images.Clear()
        lv.Items.Clear()

        ' Exceptions are passed on, so the caller's Catch around GetPfad hides the icon fields.
        Try

            lv.LargeImageList = imlIcon
            ' getInfo returns the icon and works with strPath. An item is added only when strPath
            ' is non-empty after the call; otherwise lv stays empty and lblName is set to "".
            p1 = clsIcon.getInfo(iWert, strPath)
            If strPath <> "" Then
                lItem = lv.Items.Add("")
                strText = strPath

                If hash.ContainsKey(p1) = True Then
                    iIndexNr = CInt(hash.Item(p1))
                Else
                    imlIcon.Images.Add(p1.ToBitmap)
                    ' The image just added is the last one in the list, so its index is Count - 1;
                    ' after the clear above, the first image gets index 0.
                    iIndexNr = imlIcon.Images.Count - 1
                End If
                lItem.ImageIndex = iIndexNr

            End If

            Me.lblName.Text = strText
            Me.lblIcon.Visible = True

        Catch ex As Exception
            ' Rethrows the original exception unchanged, so the caller decides how a failed icon
            ' lookup affects visibility.
            Throw
        End Try

    End Sub

    ''' <summary>
    ''' Converts to lowercase base-16 text, for example 26 becomes "1a"; negative input gives the
    ''' two's-complement form, for example -1 becomes "ffffffff".
    ''' </summary>
    Private Function getHex(ByVal iInt As Integer) As String
        Return Convert.ToString(iInt, 16)
    End Function

    ''' <summary>
    ''' Builds a three-line snippet: a header comment line, a string declaration and an assignment
    ''' from GetSpecialFolder. It stores the snippet in strAusgabe and also returns it; with no As
    ''' clause the return type is Object. SelectedItem.col2 is accessed late-bound.
    ''' </summary>
    Public Function CreateAusgabe()
        strAusgabe = ""
        strAusgabe = "' Created by DORVAFEN Tools 2010" & vbNewLine
        strAusgabe += "   Dim strPath As String" & vbNewLine
        ' col2 is inserted without quotes, so the generated code passes an identifier, for example
        ' GetSpecialFolder(DESKTOP) for the first folder entry.
        strAusgabe = strAusgabe & "   strPath = GetSpecialFolder(" & Me.cboFolders.SelectedItem.col2 & ")" & vbNewLine
        Return strAusgabe
    End Function

    ''' <summary>
    ''' Inserts the current snippet only when isTextOK accepts strAusgabe, then runs
    ''' insertSpecialFolderModule. The copy button follows the same order.
    ''' </summary>
    Private Sub btnInsert_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnInsert.Click

        If isTextOK(strAusgabe) Then
            InsertLine(strAusgabe)
            insertSpecialFolderModule()
        End If
    End Sub

    Private Sub btnInfo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnInfo.Click
        Using Fenster As New frmAbout
            Fenster.ShowDialog()
        End Using
    End Sub

    Private Sub btnOptions_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOptions.Click
        ' iSelOption is set only while frmOptions is open as a modal dialog and is reset to
        ' OptionNone once ShowDialog returns.
        iSelOption = OptionsAuswahl.OptionDomaene

        Using Fenster As New frmOptions
            Fenster.ShowDialog()
        End Using
        iSelOption = OptionsAuswahl.OptionNone
    End Sub

    ''' <summary>
    ''' Same guard and follow-up step as btnInsert_Click, but the snippet goes to the clipboard
    ''' instead of being inserted.
    ''' </summary>
    Private Sub cmdCopy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCopy.Click
        If isTextOK(strAusgabe) Then
            CopyCodeToClipBoard(strAusgabe)
            insertSpecialFolderModule()
        End If
    End Sub

    ''' <summary>
    ''' Runs on every selection change and updates three areas in a fixed order: path, icon, then
    ''' the snippet. Each area's failure is caught separately, so a failed path lookup still lets
    ''' the icon and snippet update.
    ''' </summary>
    Private Sub cboFolders_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboFolders.SelectedIndexChanged
        Dim iPathIndex As Integer

        Try
            ' The placeholder's "-1" converts to -1, and any value that fails to convert is also
            ' treated as -1. For example, "My Documents" carries "5", so folder 5 is resolved.
            iPathIndex = CInt(Me.cboFolders.SelectedItem.col3)
        Catch ex As Exception
            iPathIndex = -1
        End Try

        Try
            ' An exception from getLocalSPPfad, such as the missing terminator case, lands in the
            ' Catch below and hides only the path label and box.
            Dim strPath As String = getLocalSPPfad(iPathIndex)
            Me.txtPath.Text = strPath
            Me.lblPfad.Visible = True
            Me.txtPath.Visible = True
        Catch ex As Exception
            Me.lblPfad.Visible = False
            Me.txtPath.Visible = False
        End Try

        Try
            ' GetPfad rethrows its exceptions, so a failed icon lookup hides the icon list and
            ' both icon labels instead of leaving stale content visible.
            GetPfad(iPathIndex)
            Me.lv.Visible = True
            Me.lblName.Visible = True
            Me.lblIcon.Visible = True
        Catch ex As Exception
            Me.lv.Visible = False
            Me.lblName.Visible = False
            Me.lblIcon.Visible = False
        End Try


        ' Runs last so that, for the placeholder, it overrides any visibility set by the blocks
        ' above and hides all detail controls. Clearing strAusgabe gives the insert and copy
        ' buttons an empty text to check; for any other number the snippet is rebuilt from the
        ' current item.
        If iPathIndex = -1 Then
            Me.lv.Visible = False
            Me.lblName.Visible = False
            Me.lblIcon.Visible = False
            Me.lblPfad.Visible = False
            Me.txtPath.Visible = False
            strAusgabe = ""

        Else
            CreateAusgabe()
        End If
    End Sub


End Class
