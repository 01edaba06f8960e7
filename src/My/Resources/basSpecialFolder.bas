#If VBA7 Then
Private Declare PtrSafe Function SHGetSpecialFolderPathA Lib "shell32.dll" (ByVal hwnd As LongPtr, ByVal pszPath As String, ByVal csidl As Long, ByVal fCreate As Long) As Long
#Else
Private Declare Function SHGetSpecialFolderPathA Lib "shell32.dll" (ByVal hwnd As Long, ByVal pszPath As String, ByVal csidl As Long, ByVal fCreate As Long) As Long
#End If

' The folder numbers (CSIDL) for GetSpecialFolder
Public Const DESKTOP As Long = 0
Public Const INTERNET As Long = 1
Public Const PROGRAMS As Long = 2
Public Const Controls As Long = 3
Public Const Printers As Long = 4
Public Const PERSONAL As Long = 5
Public Const FAVORITES As Long = 6
Public Const STARTUP As Long = 7
Public Const RECENT As Long = 8
Public Const SENDTO As Long = 9
Public Const BITBUCKET As Long = 10
Public Const STARTMENU As Long = 11
Public Const MYDOCUMENTS As Long = 12
Public Const MYMUSIC As Long = 13
Public Const MYVIDEO As Long = 14
Public Const DESKTOPDIRECTORY As Long = 16
Public Const DRIVES As Long = 17
Public Const NETWORK As Long = 18
Public Const NETHOOD As Long = 19
Public Const Fonts As Long = 20
Public Const TEMPLATES As Long = 21
Public Const COMMON_STARTMENU As Long = 22
Public Const COMMON_PROGRAMS As Long = 23
Public Const COMMON_STARTUP As Long = 24
Public Const COMMON_DESKTOPDIRECTORY As Long = 25
Public Const APPDATA As Long = 26
Public Const PRINTHOOD As Long = 27
Public Const LOCAL_APPDATA As Long = 28
Public Const ALTSTARTUP As Long = 29
Public Const COMMON_ALTSTARTUP As Long = 30
Public Const COMMON_FAVORITES As Long = 31
Public Const INTERNET_CACHE As Long = 32
Public Const COOKIES As Long = 33
Public Const HISTORY As Long = 34
Public Const COMMON_APPDATA As Long = 35
Public Const WINDOWS As Long = 36
Public Const SYSTEM As Long = 37
Public Const PROGRAM_FILES As Long = 38
Public Const MYPICTURES As Long = 39
Public Const PROFILE As Long = 40
Public Const SYSTEMX86 As Long = 41
Public Const PROGRAM_FILESX86 As Long = 42
Public Const PROGRAM_FILES_COMMON As Long = 43
Public Const PROGRAM_FILES_COMMONX86 As Long = 44
Public Const COMMON_TEMPLATES As Long = 45
Public Const COMMON_DOCUMENTS As Long = 46
Public Const COMMON_ADMINTOOLS As Long = 47
Public Const ADMINTOOLS As Long = 48
Public Const Connections As Long = 49
Public Const COMMON_MUSIC As Long = 53
Public Const COMMON_PICTURES As Long = 54
Public Const COMMON_VIDEO As Long = 55
Public Const RESOURCES As Long = 56
Public Const RESOURCES_LOCALIZED As Long = 57
Public Const COMMON_OEM_LINKS As Long = 58
Public Const CDBURN_AREA As Long = 59
Public Const COMPUTERSNEARME As Long = 61

' The path of a special folder, e.g. GetSpecialFolder(APPDATA); "" for a folder without a path (e.g. Printers)
Public Function GetSpecialFolder(ByVal lngFolder As Long) As String
    Dim strPath As String
    strPath = String$(260, vbNullChar)
    If SHGetSpecialFolderPathA(0, strPath, lngFolder, 0) Then GetSpecialFolder = Left$(strPath, InStr(strPath, vbNullChar) - 1)
End Function
