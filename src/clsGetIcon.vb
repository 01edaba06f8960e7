''' <summary>
''' Reads shell icons and display names for file paths and for special folders given by their folder
''' ID.
''' </summary>
Public Class clsGetIcon
    Private Const SHGFI_ICON As Integer = &H100

    Public Declare Function SHGetSpecialFolderLocation Lib "Shell32.dll" (ByVal hwndOwner As IntPtr, ByVal nFolder As Integer, ByRef pidl As IntPtr) As Integer
    Public Declare Auto Function SHGetFileInfoPidl Lib "shell32.dll" Alias "SHGetFileInfoA" (ByVal Pidl As IntPtr, ByVal FileAttributes As UInteger, ByRef fib As SHFILEINFO, ByVal FileInfo As UInteger, ByVal Flags As UInteger) As Integer
    Private Declare Function DestroyIcon Lib "user32.dll" (ByVal hIcon As IntPtr) As Boolean

    Private Declare Auto Function SHGetFileInfo Lib "shell32" _
        (ByVal pszPath As String, _
            ByVal dwFileAttributes As Integer, _
            ByRef psfi As SHFILEINFO, _
            ByVal cbFileInfo As Integer, _
            ByVal uFlags As Integer) As Integer


    ''' <summary>
    ''' Mirrors the native SHFILEINFO layout. Field order and the 260 and 80 character sizes must
    ''' stay as they are, because Marshal.SizeOf of this structure is passed as the buffer size.
    ''' </summary>
    Public Structure SHFILEINFO
        'The handle/number of the icon
        Public hIcon As IntPtr
        'The index of the icon in the systems imagelist         Field
        Public iIcon As Integer
        Public dwAttributes As Integer
        <System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValTStr, SizeConst:=260), VBFixedString(260)> _
        Public szDisplayName As String
        <System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValTStr, SizeConst:=80), VBFixedString(80)> _
        Public szTypeName As String
    End Structure

    Public Const SHGFI_DISPLAYNAME As UInteger = &H200 '   get display name
    Public Const SHGFI_TYPENAME As UInteger = &H400
    Public Const SHGFI_ATTRIBUTES As UInteger = &H800 '   get attributes
    Public Const SHGFI_ICONLOCATION As UInteger = &H1000 '   get icon location
    Public Const SHGFI_EXETYPE As UInteger = &H2000 '   return exe type
    Public Const SHGFI_SYSICONINDEX As UInteger = &H4000 '   get system icon index
    Public Const SHGFI_LINKOVERLAY As UInteger = &H8000 '   put a link overlay on icon
    Public Const SHGFI_SELECTED As UInteger = &H10000 '   show icon in selected state
    Public Const SHGFI_ATTR_SPECIFIED As UInteger = &H20000 '   get only specified attributes
    Public Const SHGFI_LARGEICON As UInteger = &H0 '   get large icon
    Public Const SHGFI_SMALLICON As UInteger = &H1 '   get small icon
    Public Const SHGFI_OPENICON As UInteger = &H2 '   get open icon
    Public Const SHGFI_SHELLICONSIZE As UInteger = &H4 '   get shell size icon
    Public Const SHGFI_PIDL As UInteger = &H8 '   pszPath is a pidl
    Public Const SHGFI_USEFILEATTRIBUTES As UInteger = &H10 '   use passed dwFileAttribute
    Public Const SHGFI_ADDOVERLAYS As UInteger = &H20 '   apply the appropriate overlays
    Public Const SHGFI_OVERLAYINDEX As UInteger = &H40 '   Get the index of the overlay

    Public Const FILE_ATTRIBUTE_DIRECTORY As UInteger = &H10
    Public Const FILE_ATTRIBUTE_NORMAL As UInteger = &H80

    ''' <summary>
    ''' intWert is the special folder ID. strWas receives the display name, or "" when the call
    ''' fails. Returns Nothing if any step throws.
    ''' </summary>
    Public Function getInfo(ByVal intWert As Integer, ByRef strWas As String) As System.Drawing.Icon
        Try
            Dim intPidl As IntPtr
            Call SHGetSpecialFolderLocation(0, intWert, intPidl)
            Dim sfi As New SHFILEINFO
            Dim cbFileInfo As Integer = Runtime.InteropServices.Marshal.SizeOf(sfi)
            ' Icon plus name, with the first argument treated as an item ID list.
            Dim flagsInfo As Integer = SHGFI_ICON Or SHGFI_DISPLAYNAME Or SHGFI_PIDL
            If SHGetFileInfoPidl(intPidl, 0, sfi, cbFileInfo, flagsInfo) Then
                ' Proper case is applied before the text is cut at the first null, e.g. "my
                ' documents" becomes "My Documents".
                strWas = GetStrFromBufferA(StrConv(sfi.szDisplayName, vbProperCase))
            Else
                strWas = ""
            End If
            ' The icon is copied before the second call overwrites sfi, and the shell's icon handle
            ' is destroyed.
            Dim icPidl As System.Drawing.Icon = CType(System.Drawing.Icon.FromHandle(sfi.hIcon).Clone(), System.Drawing.Icon)
            DestroyIcon(sfi.hIcon)
            sfi.szTypeName = Space$(255)
            SHGetFileInfoPidl(intPidl, 0, sfi, cbFileInfo, SHGFI_TYPENAME Or SHGFI_PIDL)
            ' The item ID list that the shell allocated is freed.
            Runtime.InteropServices.Marshal.FreeCoTaskMem(intPidl)
            ' The type name is only written to trace output and is not returned.
            Trace.WriteLine(sfi.szTypeName)
            getInfo = icPidl
        Catch ex As Exception
            getInfo = Nothing
        End Try
    End Function
    ''' <summary>
    ''' Cuts a native buffer at the first null character, e.g. "Desktop" &amp; vbNullChar &amp; "xx"
    ''' gives "Desktop". Text with no null character is returned unchanged.
    ''' </summary>
    Public Function GetStrFromBufferA(ByVal sz As String) As String
        If InStr(sz, vbNullChar) Then
            GetStrFromBufferA = Left$(sz, InStr(sz, vbNullChar) - 1)
        Else
            GetStrFromBufferA = sz
        End If
    End Function

    Public Function getIcon(ByVal szFilename As String) As System.Drawing.Icon
        Try
            Dim sfi As New SHFILEINFO
            Dim cbFileInfo As Integer = Runtime.InteropServices.Marshal.SizeOf(sfi)
            Dim flagsIcon As Integer = SHGFI_ICON
            ' With no size flag the shell returns the large icon (SHGFI_LARGEICON = 0).
            SHGetFileInfo(szFilename, _
                                             0, _
                                            sfi, _
                                            cbFileInfo, _
                                             flagsIcon)
            ' If the shell found no icon, hIcon stays zero, FromHandle throws, and the Catch
            ' returns Nothing. The icon is copied and the shell's handle destroyed.
            Dim icFile As System.Drawing.Icon = CType(System.Drawing.Icon.FromHandle(sfi.hIcon).Clone(), System.Drawing.Icon)
            DestroyIcon(sfi.hIcon)
            sfi.szTypeName = Space$(255)
            SHGetFileInfo(szFilename, _
                                            0, _
                                           sfi, _
                                           cbFileInfo, SHGFI_TYPENAME)
            Trace.WriteLine(sfi.szTypeName)
            getIcon = icFile
        Catch ex As Exception
            getIcon = Nothing
        End Try
    End Function

End Class
