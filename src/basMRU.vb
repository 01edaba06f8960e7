''' <summary>
''' Keeps a most-recently-used list of up to eight strings as numbered values under a fixed
''' current-user registry key. CheckMRU scans the slots through ReadMRU, and SaveMRU writes a single
''' slot.
''' </summary>
Module basMRU
    Public Function CheckMRU(ByVal strNeu As String) As Integer
        Dim lngI As Integer = 1
        Dim lngFound As Integer = 0

        ' Slots run from 1 to 8, and a later match overwrites an earlier one. If slots 2 and 5
        ' both hold strNeu, the result is 5, and 0 means no slot matched.
        Do While lngI <= 8
            If ReadMRU(lngI) = strNeu Then
                lngFound = lngI
            End If
            lngI += 1
        Loop
        CheckMRU = lngFound
    End Function
    Public Function ReadMRU(ByVal lngID As Integer) As String
        Dim VorhandenerPfad As String = "Software\\DORVAFEN\\DORVAFENTools2010\\MRU"
        Dim objVorhandenerSchluessel As Microsoft.Win32.RegistryKey
        Dim strInfo As String

        objVorhandenerSchluessel = Microsoft.Win32.Registry.CurrentUser.OpenSubKey(VorhandenerPfad, False)
        strInfo = ""
        If Not objVorhandenerSchluessel Is Nothing Then
            ' The value name is "List" followed by the slot number, for example "List3". A missing
            ' value yields a single space, while a missing key leaves the empty string.
            strInfo = CType(objVorhandenerSchluessel.GetValue("List" + lngID.ToString, " "), String)
            objVorhandenerSchluessel.Close()
        End If
        ReadMRU = strInfo
    End Function
    Public Sub SaveMRU(ByVal lngID As Integer, ByVal strIn As String)
        Dim BasisPfad As String = "Software\\DORVAFEN\\DORVAFENTools2010\\MRU"
        Dim VorhandenerSchluessel As Microsoft.Win32.RegistryKey
        Dim objVorhandenerSchluessel As Microsoft.Win32.RegistryKey
        Dim keyCurrentUser As Microsoft.Win32.RegistryKey

        keyCurrentUser = My.Computer.Registry.CurrentUser
        VorhandenerSchluessel = keyCurrentUser.CreateSubKey(BasisPfad)
        objVorhandenerSchluessel = _
            Microsoft.Win32.Registry.CurrentUser.OpenSubKey(BasisPfad, True)
        objVorhandenerSchluessel.SetValue("List" + lngID.ToString, strIn)
        keyCurrentUser.Close()
        objVorhandenerSchluessel.Close()
        VorhandenerSchluessel.Close()
    End Sub
End Module
