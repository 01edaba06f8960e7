''' <summary>
''' Persists user settings as string values under fixed current-user registry keys, using Save/Read
''' pairs that each map an enum member to a value name through a Select Case. The message box,
''' function, recordset and DA options all share one Options subkey, so their value names must stay
''' distinct across those enums. Task dialog values, the language setting and each code container
''' section use their own subkeys. Save methods create the key before writing, and Read methods
''' return text rather than failing when the key or value is absent. Callers get strings back and
''' parse them themselves.
''' </summary>
Module basReg
    ''' <summary>
    ''' Writes strIn as a string value whose name is chosen by the enum member. This mapping must
    ''' match the one in ReadMsgboxOptions, or a saved setting is never read back.
    ''' </summary>
    Public Sub SaveMsgboxOptions(ByVal strIn As String, ByVal iVal As OptionsMsgbox)
        Dim BasisPfad As String = "Software\\DORVAFEN\\GalriRia\\Options"
        Dim VorhandenerSchluessel As Microsoft.Win32.RegistryKey
        Dim objVorhandenerSchluessel As Microsoft.Win32.RegistryKey
        Dim keyCurrentUser As Microsoft.Win32.RegistryKey
        Dim KeyName As String = ""

        keyCurrentUser = My.Computer.Registry.CurrentUser

        ' An enum member not listed here leaves KeyName empty, so the write goes to the key's
        ' unnamed default value.
        Select Case iVal
            Case OptionsMsgbox.UseVariable : KeyName = "UseGlobalVariable"
            Case OptionsMsgbox.strVariable : KeyName = "GlobalVariable"
            Case OptionsMsgbox.UseFixTitle : KeyName = "UseFixTitle"
            Case OptionsMsgbox.strFixTitle : KeyName = "FixTitle"
        End Select

        ' CreateSubKey creates the whole path when it is missing and opens it otherwise, so the
        ' writable OpenSubKey that follows finds the key even on a first run.
        VorhandenerSchluessel = keyCurrentUser.CreateSubKey(BasisPfad)
        objVorhandenerSchluessel = _
            Microsoft.Win32.Registry.CurrentUser.OpenSubKey(BasisPfad, True)
        objVorhandenerSchluessel.SetValue(KeyName, strIn)
        keyCurrentUser.Close()
        objVorhandenerSchluessel.Close()
        VorhandenerSchluessel.Close()
    End Sub
    ''' <summary>
    ''' Returns an empty string when the Options key does not exist, and a single space when the key
    ''' exists but the value does not. A caller that must tell "unset" from a stored value should
    ''' trim first, as ReadLanguageValues does.
    ''' </summary>
    Public Function ReadMsgboxOptions(ByVal iVal As OptionsMsgbox) As String
        Dim VorhandenerPfad As String = "Software\\DORVAFEN\\GalriRia\\Options"
        Dim objVorhandenerSchluessel As Microsoft.Win32.RegistryKey
        Dim strInfo As String, KeyName As String = ""

        Select Case iVal
            Case OptionsMsgbox.UseVariable : KeyName = "UseGlobalVariable"
            Case OptionsMsgbox.strVariable : KeyName = "GlobalVariable"
            Case OptionsMsgbox.UseFixTitle : KeyName = "UseFixTitle"
            Case OptionsMsgbox.strFixTitle : KeyName = "FixTitle"
        End Select

        ' The key is opened read-only and closed right after the single GetValue, so nothing is
        ' written on this path.
        objVorhandenerSchluessel = Microsoft.Win32.Registry.CurrentUser.OpenSubKey(VorhandenerPfad, False)
        strInfo = ""
        If Not objVorhandenerSchluessel Is Nothing Then
            ' CType turns the stored object into text; values written by the Save methods are
            ' already strings.
            strInfo = CType(objVorhandenerSchluessel.GetValue(KeyName, " "), String)
            objVorhandenerSchluessel.Close()
        End If
        ReadMsgboxOptions = strInfo
    End Function
    ''' <summary>
    ''' Stores one part of a task dialog definition (title, main text, content, buttons, icon or
    ''' result) under its own TaskDialog\Values subkey, so these names never collide with the
    ''' Options values.
    ''' </summary>
    Public Sub SaveTaskDialogValues(ByVal strIn As String, ByVal iVal As TaskDialogValues)
        Dim BasisPfad As String = "Software\\DORVAFEN\\GalriRia\\TaskDialog\\Values"
        Dim VorhandenerSchluessel As Microsoft.Win32.RegistryKey
        Dim objVorhandenerSchluessel As Microsoft.Win32.RegistryKey
        Dim keyCurrentUser As Microsoft.Win32.RegistryKey
        Dim KeyName As String = ""

        keyCurrentUser = My.Computer.Registry.CurrentUser

        ' These six cases must stay in step with those in ReadTaskDialogValues whenever a member
        ' is added.
        Select Case iVal
            Case TaskDialogValues.strTitel : KeyName = "TaskDialogTitel"
            Case TaskDialogValues.strMain : KeyName = "TaskDialogMain"
            Case TaskDialogValues.strContent : KeyName = "TaskDialogContent"
            Case TaskDialogValues.strButton : KeyName = "TaskDialogButtons"
            Case TaskDialogValues.strIcon : KeyName = "TaskDialogIcon"
            Case TaskDialogValues.strResult : KeyName = "TaskDialogResult"
        End Select

        VorhandenerSchluessel = keyCurrentUser.CreateSubKey(BasisPfad)
        objVorhandenerSchluessel = _
            Microsoft.Win32.Registry.CurrentUser.OpenSubKey(BasisPfad, True)
        objVorhandenerSchluessel.SetValue(KeyName, strIn)
        keyCurrentUser.Close()
        objVorhandenerSchluessel.Close()
        VorhandenerSchluessel.Close()
    End Sub
    ''' <summary>
    ''' Reads back what SaveTaskDialogValues stored, giving the same empty-string or single-space
    ''' results for a missing key or value.
    ''' </summary>
    Public Function ReadTaskDialogValues(ByVal iVal As TaskDialogValues) As String
        Dim VorhandenerPfad As String = "Software\\DORVAFEN\\GalriRia\\TaskDialog\\Values"
        Dim objVorhandenerSchluessel As Microsoft.Win32.RegistryKey
        Dim strInfo As String, KeyName As String = ""

        Select Case iVal
            Case TaskDialogValues.strTitel : KeyName = "TaskDialogTitel"
            Case TaskDialogValues.strMain : KeyName = "TaskDialogMain"
            Case TaskDialogValues.strContent : KeyName = "TaskDialogContent"
            Case TaskDialogValues.strButton : KeyName = "TaskDialogButtons"
            Case TaskDialogValues.strIcon : KeyName = "TaskDialogIcon"
            Case TaskDialogValues.strResult : KeyName = "TaskDialogResult"
        End Select

        objVorhandenerSchluessel = Microsoft.Win32.Registry.CurrentUser.OpenSubKey(VorhandenerPfad, False)
        strInfo = ""
        If Not objVorhandenerSchluessel Is Nothing Then
            strInfo = CType(objVorhandenerSchluessel.GetValue(KeyName, " "), String)
            objVorhandenerSchluessel.Close()
        End If
        ReadTaskDialogValues = strInfo
    End Function
    ''' <summary>
    ''' Shares the Options subkey with the message box, recordset and DA settings. Only the value
    ''' names UseOwnFunctionName and OwnFunctionName tell these entries apart.
    ''' </summary>
    Public Sub SaveFunctionOptions(ByVal strIn As String, ByVal iVal As OptionsFunctions)
        Dim BasisPfad As String = "Software\\DORVAFEN\\GalriRia\\Options"
        Dim VorhandenerSchluessel As Microsoft.Win32.RegistryKey
        Dim objVorhandenerSchluessel As Microsoft.Win32.RegistryKey
        Dim keyCurrentUser As Microsoft.Win32.RegistryKey
        Dim KeyName As String = ""

        keyCurrentUser = My.Computer.Registry.CurrentUser

        Select Case iVal
            Case OptionsFunctions.UseOwnName : KeyName = "UseOwnFunctionName"
            Case OptionsFunctions.strFunctionName : KeyName = "OwnFunctionName"
        End Select

        VorhandenerSchluessel = keyCurrentUser.CreateSubKey(BasisPfad)
        objVorhandenerSchluessel = _
            Microsoft.Win32.Registry.CurrentUser.OpenSubKey(BasisPfad, True)
        objVorhandenerSchluessel.SetValue(KeyName, strIn)
        keyCurrentUser.Close()
        objVorhandenerSchluessel.Close()
        VorhandenerSchluessel.Close()
    End Sub
    ''' <summary>
    ''' Mirrors SaveFunctionOptions; both methods must map UseOwnName and strFunctionName to the
    ''' same value names.
    ''' </summary>
    Public Function ReadFunctionOptions(ByVal iVal As OptionsFunctions) As String
        Dim VorhandenerPfad As String = "Software\\DORVAFEN\\GalriRia\\Options"
        Dim objVorhandenerSchluessel As Microsoft.Win32.RegistryKey
        Dim strInfo As String, KeyName As String = ""

        Select Case iVal
            Case OptionsFunctions.UseOwnName : KeyName = "UseOwnFunctionName"
            Case OptionsFunctions.strFunctionName : KeyName = "OwnFunctionName"
        End Select

        objVorhandenerSchluessel = Microsoft.Win32.Registry.CurrentUser.OpenSubKey(VorhandenerPfad, False)
        strInfo = ""
        If Not objVorhandenerSchluessel Is Nothing Then
            strInfo = CType(objVorhandenerSchluessel.GetValue(KeyName, " "), String)
            objVorhandenerSchluessel.Close()
        End If
        ReadFunctionOptions = strInfo
    End Function
    ''' <summary>
    ''' Saves the two recordset loop flags as separate values, each written on its own. Nothing here
    ''' keeps UseDoUntil and UseDoWhile mutually exclusive.
    ''' </summary>
    Public Sub SaveRecordsetOptions(ByVal strIn As String, ByVal iVal As OptionsRecordset)
        Dim BasisPfad As String = "Software\\DORVAFEN\\GalriRia\\Options"
        Dim VorhandenerSchluessel As Microsoft.Win32.RegistryKey
        Dim objVorhandenerSchluessel As Microsoft.Win32.RegistryKey
        Dim keyCurrentUser As Microsoft.Win32.RegistryKey
        Dim KeyName As String = ""

        keyCurrentUser = My.Computer.Registry.CurrentUser

        Select Case iVal
            Case OptionsRecordset.UseDoUntil : KeyName = "UseDoUntil"
            Case OptionsRecordset.UseDoWhile : KeyName = "UseDoWhile"
        End Select

        VorhandenerSchluessel = keyCurrentUser.CreateSubKey(BasisPfad)
        objVorhandenerSchluessel = _
            Microsoft.Win32.Registry.CurrentUser.OpenSubKey(BasisPfad, True)
        objVorhandenerSchluessel.SetValue(KeyName, strIn)
        keyCurrentUser.Close()
        objVorhandenerSchluessel.Close()
        VorhandenerSchluessel.Close()
    End Sub
    ''' <summary>
    ''' Returns each flag as the raw stored string, so the caller sees whatever text was saved, not
    ''' a Boolean.
    ''' </summary>
    Public Function ReadRecordsetOptions(ByVal iVal As OptionsRecordset) As String
        Dim VorhandenerPfad As String = "Software\\DORVAFEN\\GalriRia\\Options"
        Dim objVorhandenerSchluessel As Microsoft.Win32.RegistryKey
        Dim strInfo As String, KeyName As String = ""

        Select Case iVal
            Case OptionsRecordset.UseDoUntil : KeyName = "UseDoUntil"
            Case OptionsRecordset.UseDoWhile : KeyName = "UseDoWhile"
        End Select

        objVorhandenerSchluessel = Microsoft.Win32.Registry.CurrentUser.OpenSubKey(VorhandenerPfad, False)
        strInfo = ""
        If Not objVorhandenerSchluessel Is Nothing Then
            strInfo = CType(objVorhandenerSchluessel.GetValue(KeyName, " "), String)
            objVorhandenerSchluessel.Close()
        End If
        ReadRecordsetOptions = strInfo
    End Function
    ''' <summary>
    ''' Returns the language setting from the Start subkey, falling back to the UI culture when
    ''' nothing usable is stored.
    ''' </summary>
    Public Function ReadLanguageValues() As String
        Dim VorhandenerPfad As String = "Software\\DORVAFEN\\GalriRia\\Start"
        Dim objVorhandenerSchluessel As Microsoft.Win32.RegistryKey
        Dim strInfoSpeicher As String = ""
        Dim strInfo As String

        objVorhandenerSchluessel = Microsoft.Win32.Registry.CurrentUser.OpenSubKey(VorhandenerPfad, False)
        strInfo = ""
        If Not objVorhandenerSchluessel Is Nothing Then
            strInfo = CType(objVorhandenerSchluessel.GetValue("Language", " "), String)
            objVorhandenerSchluessel.Close()
        End If

        ' Trim folds both missing cases into one: no key gives "" and no value gives " ", and both
        ' trim to "".
        If Trim(strInfo) = "" Then
            ' The fallback checks the first two letters of the IETF tag, so "de-AT" gives "1"
            ' while "en-US" or "fr-FR" gives "0". The fallback is returned but not written back.
            If (Left(My.Application.UICulture.IetfLanguageTag, 2) = "de") Then strInfoSpeicher = "1" Else strInfoSpeicher = "0"
        Else
            strInfoSpeicher = strInfo
        End If

        ReadLanguageValues = strInfoSpeicher

    End Function
    ''' <summary>
    ''' Writes the Language value that ReadLanguageValues checks first; once a non-blank value is
    ''' stored, it overrides the culture fallback.
    ''' </summary>
    Public Sub SaveLanguageValues(ByVal strIn As String)
        Dim BasisPfad As String = "Software\\DORVAFEN\\GalriRia\\Start"
        Dim VorhandenerSchluessel As Microsoft.Win32.RegistryKey
        Dim objVorhandenerSchluessel As Microsoft.Win32.RegistryKey
        Dim keyCurrentUser As Microsoft.Win32.RegistryKey

        keyCurrentUser = My.Computer.Registry.CurrentUser
        VorhandenerSchluessel = keyCurrentUser.CreateSubKey(BasisPfad)
        objVorhandenerSchluessel = _
            Microsoft.Win32.Registry.CurrentUser.OpenSubKey(BasisPfad, True)
        objVorhandenerSchluessel.SetValue("Language", strIn)
        keyCurrentUser.Close()
        objVorhandenerSchluessel.Close()
        VorhandenerSchluessel.Close()
    End Sub
    ''' <summary>
    ''' Writes one of three flags; this Select Case and the one in ReadDAOptions must map each
    ''' member to the same name.
    ''' </summary>
    Public Sub SaveDAOptions(ByVal strIn As String, ByVal iVal As OptionsDomainAssi)
        Dim BasisPfad As String = "Software\\DORVAFEN\\GalriRia\\Options"
        Dim VorhandenerSchluessel As Microsoft.Win32.RegistryKey
        Dim objVorhandenerSchluessel As Microsoft.Win32.RegistryKey
        Dim keyCurrentUser As Microsoft.Win32.RegistryKey
        Dim KeyName As String = ""

        keyCurrentUser = My.Computer.Registry.CurrentUser

        Select Case iVal
            Case OptionsDomainAssi.UseReplacement : KeyName = "UseReplacement"
            Case OptionsDomainAssi.UseJP : KeyName = "UseJP"
            Case OptionsDomainAssi.UseTB : KeyName = "UseTB"
        End Select

        VorhandenerSchluessel = keyCurrentUser.CreateSubKey(BasisPfad)
        objVorhandenerSchluessel = _
            Microsoft.Win32.Registry.CurrentUser.OpenSubKey(BasisPfad, True)
        objVorhandenerSchluessel.SetValue(KeyName, strIn)
        keyCurrentUser.Close()
        objVorhandenerSchluessel.Close()
        VorhandenerSchluessel.Close()
    End Sub
    ''' <summary>
    ''' Reads one DA flag; an unlisted member queries the unnamed default value instead.
    ''' </summary>
    Public Function ReadDAOptions(ByVal iVal As OptionsDomainAssi) As String
        Dim VorhandenerPfad As String = "Software\\DORVAFEN\\GalriRia\\Options"
        Dim objVorhandenerSchluessel As Microsoft.Win32.RegistryKey
        Dim strInfo As String, KeyName As String = ""

        Select Case iVal
            Case OptionsDomainAssi.UseReplacement : KeyName = "UseReplacement"
            Case OptionsDomainAssi.UseJP : KeyName = "UseJP"
            Case OptionsDomainAssi.UseTB : KeyName = "UseTB"
        End Select

        objVorhandenerSchluessel = Microsoft.Win32.Registry.CurrentUser.OpenSubKey(VorhandenerPfad, False)
        strInfo = ""
        If Not objVorhandenerSchluessel Is Nothing Then
            strInfo = CType(objVorhandenerSchluessel.GetValue(KeyName, " "), String)
            objVorhandenerSchluessel.Close()
        End If
        ReadDAOptions = strInfo
    End Function
    ''' <summary>
    ''' Abschnitt becomes the last path segment, so Abschnitt 3 writes under CodeContainer\3, and
    ''' each section keeps its own Key, KeyVal and modifier values.
    ''' </summary>
    Public Sub SaveCCOptions(ByVal strIn As String, ByVal iVal As OptionsCodeContainer, ByVal Abschnitt As Integer)
        Dim BasisPfad As String = "Software\\DORVAFEN\\GalriRia\\Options\\CodeContainer\\" + Abschnitt.ToString
        Dim VorhandenerSchluessel As Microsoft.Win32.RegistryKey
        Dim objVorhandenerSchluessel As Microsoft.Win32.RegistryKey
        Dim keyCurrentUser As Microsoft.Win32.RegistryKey
        Dim KeyName As String = ""

        keyCurrentUser = My.Computer.Registry.CurrentUser

        ' Key and KeyVal, plus the four flags Alt, Ctrl, Shift and Win, are stored as separate
        ' strings, one value each.
        Select Case iVal
            Case OptionsCodeContainer.Key : KeyName = "Key"
            Case OptionsCodeContainer.KeyVal : KeyName = "KeyVal"
            Case OptionsCodeContainer.Alt : KeyName = "Alt"
            Case OptionsCodeContainer.Ctrl : KeyName = "Ctrl"
            Case OptionsCodeContainer.Shift : KeyName = "Shift"
            Case OptionsCodeContainer.Win : KeyName = "Win"
        End Select

        ' A single CreateSubKey call builds both the CodeContainer path and the numbered section
        ' when they do not exist yet.
        VorhandenerSchluessel = keyCurrentUser.CreateSubKey(BasisPfad)
        objVorhandenerSchluessel = _
            Microsoft.Win32.Registry.CurrentUser.OpenSubKey(BasisPfad, True)
        objVorhandenerSchluessel.SetValue(KeyName, strIn)
        keyCurrentUser.Close()
        objVorhandenerSchluessel.Close()
        VorhandenerSchluessel.Close()
    End Sub
    ''' <summary>
    ''' Reading a section that was never saved returns "" for every member, because the numbered
    ''' subkey is missing. A saved section with an unset member returns " ".
    ''' </summary>
    Public Function ReadCCOptions(ByVal iVal As OptionsCodeContainer, ByVal Abschnitt As Integer) As String
        Dim VorhandenerPfad As String = "Software\\DORVAFEN\\GalriRia\\Options\\CodeContainer\\" + Abschnitt.ToString
        Dim objVorhandenerSchluessel As Microsoft.Win32.RegistryKey
        Dim strInfo As String, KeyName As String = ""

        Select Case iVal
            Case OptionsCodeContainer.Key : KeyName = "Key"
            Case OptionsCodeContainer.KeyVal : KeyName = "KeyVal"
            Case OptionsCodeContainer.Alt : KeyName = "Alt"
            Case OptionsCodeContainer.Ctrl : KeyName = "Ctrl"
            Case OptionsCodeContainer.Shift : KeyName = "Shift"
            Case OptionsCodeContainer.Win : KeyName = "Win"
        End Select

        objVorhandenerSchluessel = Microsoft.Win32.Registry.CurrentUser.OpenSubKey(VorhandenerPfad, False)
        strInfo = ""
        If Not objVorhandenerSchluessel Is Nothing Then
            strInfo = CType(objVorhandenerSchluessel.GetValue(KeyName, " "), String)
            objVorhandenerSchluessel.Close()
        End If
        ReadCCOptions = strInfo
    End Function
End Module
