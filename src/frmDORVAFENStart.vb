' Registers up to ten system-wide hotkeys from stored options when the form loads, hides the form,
' and releases the hotkeys when the form closes. When a hotkey fires, WndProc compares the window
' from GetMyWindowText with getVBAHwnd. On a match, it passes the hotkey id to fnc_GetCode, which
' reads memCode from tbl_UserCode in an Access database, and hands that text to InsertText. The id
' registered in Load or RegMyHotKey is the number WndProc reads from WParam, so only ids 1 to 10
' lead to any insertion.
Imports DAO = Microsoft.Office.Interop.Access.Dao
Public Class frmDORVAFENStart

    ''' <summary>
    ''' RegisterHotKey ties a key combination to this form's window handle, so the system posts
    ''' WM_HOTKEY to it with the given id in WParam.
    ''' </summary>
    Declare Function RegisterHotKey Lib "user32" (ByVal hwnd As IntPtr, ByVal id As Int32, ByVal fsModifiers As Int32, ByVal vk As Int32) As Int32
    Declare Function UnregisterHotKey Lib "user32" (ByVal hwnd As IntPtr, ByVal id As Int32) As Int32

    Public Const WM_HOTKEY As Integer = &H312

    ''' <summary>
    ''' These are bit flags for fsModifiers and are combined with Or, so Alt plus Ctrl gives 1 Or 2
    ''' = 3.
    ''' </summary>
    Enum SpecialKeys
        MOD_ALT = 1
        MOD_CONTROL = 2
        MOD_SHIFT = 4
        MOD_WIN = 8
    End Enum

    ''' <summary>
    ''' Releases the hotkeys under the ids held in MYKEYID1 to MYKEYID10; any exception is
    ''' swallowed, so closing always goes ahead.
    ''' </summary>
    Private Sub frmDORVAFENStart_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Try
            UnregisterHotKey(Me.Handle, MYKEYID1)
            UnregisterHotKey(Me.Handle, MYKEYID2)
            UnregisterHotKey(Me.Handle, MYKEYID3)
            UnregisterHotKey(Me.Handle, MYKEYID4)
            UnregisterHotKey(Me.Handle, MYKEYID5)
            UnregisterHotKey(Me.Handle, MYKEYID6)
            UnregisterHotKey(Me.Handle, MYKEYID7)
            UnregisterHotKey(Me.Handle, MYKEYID8)
            UnregisterHotKey(Me.Handle, MYKEYID9)
            UnregisterHotKey(Me.Handle, MYKEYID10)
        Catch ex As Exception
            'Nicht anzeigen wenn Fehler aufgetreten ist
        End Try
    End Sub

    Private Sub frmDORVAFENStart_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'Tastatur
        Dim iModifiers As Integer
        Dim iVirtKey As Integer
        Dim i As Integer
        ' Slot i is both the options index and the hotkey id, which lets WndProc map WParam
        ' straight back to the shortcut number.
        For i = 1 To 10
            iModifiers = 0
            Dim strKey As String = ReadCCOptions(OptionsCodeContainer.Key, i)
            ' A key of "-" or blank marks an unused slot and leaves iVirtKey at 0; otherwise
            ' KeyVal must hold an integer, or Integer.Parse throws.
            If strKey = "-" Or Trim(strKey) = "" Then
                iVirtKey = 0
            Else
                iVirtKey = Integer.Parse(ReadCCOptions(OptionsCodeContainer.KeyVal, i))
            End If
            ' Each flag stored as "1" adds its bit; for example, Shift and Win together give 4 Or
            ' 8 = 12.
            If ReadCCOptions(OptionsCodeContainer.Alt, i) = "1" Then
                iModifiers = iModifiers Or SpecialKeys.MOD_ALT
            End If
            If ReadCCOptions(OptionsCodeContainer.Shift, i) = "1" Then
                iModifiers = iModifiers Or SpecialKeys.MOD_SHIFT
            End If
            If ReadCCOptions(OptionsCodeContainer.Ctrl, i) = "1" Then
                iModifiers = iModifiers Or SpecialKeys.MOD_CONTROL
            End If
            If ReadCCOptions(OptionsCodeContainer.Win, i) = "1" Then
                iModifiers = iModifiers Or SpecialKeys.MOD_WIN
            End If
            'So ist das erste wirklich leere Feld auch wirklich leer!
            If iVirtKey <> Nothing Then
                ' The return value is ignored; if registration fails, the slot has no hotkey and
                ' the loop carries on.
                RegisterHotKey(Me.Handle, i, iModifiers, iVirtKey)
            End If
        Next
        ' Macht die Form unsichtbar, die sonst im sichtbaren screen jedesmal angezeigt wird
        ' Wenn das Programm startet
        Me.Visible = False
    End Sub

    ''' <summary>
    ''' Returns memCode for the tbl_UserCode rows whose lngShortcut equals strSID, or "" if none
    ''' match. Every row is read, and each one passing isTextOK overwrites the result, so the last
    ''' accepted row wins.
    ''' </summary>
    Public Function fnc_GetCode(ByRef strSID As String) As String
        Dim BESdb As DAO.Database
        Dim dbEngine As DAO.DBEngine
        Dim recordset As DAO.Recordset
        Dim strDBPath As String
        Dim strSQL As String
        Dim strResult As String
        Dim strDLookUp As String
        Dim strValue As String

        fnc_GetCode = ""
        strDLookUp = "fnc_Dlookup"
        'Path und Datenbankname ableiten
        strDBPath = sAppPath & "AssiData2010.mdb"

        'sql string bilden
        strSQL = "SELECT * "
        strSQL = strSQL & "FROM tbl_UserCode "
        ' Integer.Parse throws on non-numeric input, so only a number is placed in the SQL text.
        strSQL = strSQL & "WHERE lngShortcut = " & CStr(Integer.Parse(strSID))

        strResult = ""
        strValue = ""

        'BDE und Datenbank öffnen
        dbEngine = New DAO.DBEngine
        With dbEngine.Workspaces(0)
            BESdb = .OpenDatabase(strDBPath, False, False)
            ' A read-only snapshot is enough, since the rows are only read.
            recordset = BESdb.OpenRecordset(strSQL, DAO.RecordsetTypeEnum.dbOpenSnapshot)
            With recordset
                Do While Not recordset.EOF
                    ' Prefixing "" turns a Null field into an empty string before isTextOK sees
                    ' it.
                    strValue = "" & .Fields("memCode").Value
                    If isTextOK(strValue) = True Then fnc_GetCode = .Fields("memCode").Value
                    .MoveNext()
                Loop
            End With
            ' Errors while closing are swallowed; by this point the result is already set.
            Try
                dbEngine = Nothing
                recordset.Close()
                recordset = Nothing
                BESdb.Close()
                BESdb = Nothing
            Catch
            End Try
        End With

    End Function

    Protected Overrides Sub WndProc(ByRef m As System.Windows.Forms.Message)
        Dim strValue As String
        strValue = ""
        If m.Msg = WM_HOTKEY Then
            Dim Win As Window
            Win = New Window
            Win = GetMyWindowText()
            ' Hotkeys are global, so a message arriving while another window is found is passed on
            ' without inserting anything.
            If Win.Handle <> getVBAHwnd() Then
                MyBase.WndProc(m)
                Exit Sub
            End If
            Select Case m.Msg
                Case WM_HOTKEY
                    ' WParam carries the id given to RegisterHotKey; ids 1 to 10 each fetch the
                    ' code stored under that number, and any other id does nothing here.
                    If m.Msg = WM_HOTKEY And m.WParam.ToInt32 = 1 Then
                        strValue = Me.fnc_GetCode(1)
                        Me.InsertText(strValue)
                    End If
                    If m.Msg = WM_HOTKEY And m.WParam.ToInt32 = 2 Then
                        strValue = Me.fnc_GetCode(2)
                        Me.InsertText(strValue)

                    End If
                    If m.Msg = WM_HOTKEY And m.WParam.ToInt32 = 3 Then
                        strValue = Me.fnc_GetCode(3)
                        Me.InsertText(strValue)
                    End If
                    If m.Msg = WM_HOTKEY And m.WParam.ToInt32 = 4 Then
                        strValue = Me.fnc_GetCode(4)
                        Me.InsertText(strValue)
                    End If
                    If m.Msg = WM_HOTKEY And m.WParam.ToInt32 = 5 Then
                        strValue = Me.fnc_GetCode(5)
                        Me.InsertText(strValue)
                    End If
                    If m.Msg = WM_HOTKEY And m.WParam.ToInt32 = 6 Then
                        strValue = Me.fnc_GetCode(6)
                        Me.InsertText(strValue)
                    End If
                    If m.Msg = WM_HOTKEY And m.WParam.ToInt32 = 7 Then
                        strValue = Me.fnc_GetCode(7)
                        Me.InsertText(strValue)
                    End If
                    If m.Msg = WM_HOTKEY And m.WParam.ToInt32 = 8 Then
                        strValue = Me.fnc_GetCode(8)
                        Me.InsertText(strValue)
                    End If
                    If m.Msg = WM_HOTKEY And m.WParam.ToInt32 = 9 Then
                        strValue = Me.fnc_GetCode(9)
                        Me.InsertText(strValue)
                    End If
                    If m.Msg = WM_HOTKEY And m.WParam.ToInt32 = 10 Then
                        strValue = Me.fnc_GetCode(10)
                        Me.InsertText(strValue)
                    End If
            End Select
        End If
        ' Every message, whether handled or not, still reaches the base window procedure.
        MyBase.WndProc(m)
    End Sub

    Public Sub InsertText(ByVal strCode As String)
        ' Only text that passes isTextOK is handed to InsertLine.
        If isTextOK(strCode) = True Then Call InsertLine(strCode)
    End Sub

    ''' <summary>
    ''' Releases the hotkey with id iKey on this form; exceptions are swallowed.
    ''' </summary>
    Public Sub UnRegMyHotKey(ByVal iKey As Integer)
        Try
            UnregisterHotKey(Me.Handle, iKey)

        Catch ex As Exception
            'Nicht anzeigen wenn Fehler aufgetreten ist
        End Try
    End Sub

    ''' <summary>
    ''' Registers MyNewKey with the given modifier flags under id iKey; WndProc acts only on ids 1
    ''' to 10, and exceptions never reach the caller.
    ''' </summary>
    Public Sub RegMyHotKey(ByVal iKey As Integer, ByVal MyNewKey As Integer, ByVal iSpecialKey As SpecialKeys)
        Try
            RegisterHotKey(Me.Handle, iKey, iSpecialKey, MyNewKey)
        Catch ex As Exception
            'Nicht anzeigen wenn Fehler aufgetreten ist
        End Try
    End Sub
End Class
