''' <summary>
''' A dialog for storing a named code snippet in the tbl_UserCode table of the AssiData2010.mdb
''' Access database beside the application, through DAO. On load, FillGroupList fills the group
''' combo box with the distinct groups and clears the fields, and FormStart then puts strFunction
''' and strFunctionName into the editor and description box. Save asks fnc_Dlookup whether the
''' description already has code. It then calls fnc_Update in edit mode (1) or add mode (2). Each
''' database method opens and closes its own engine, workspace and database, so no connection is
''' held between calls.
''' </summary>
Public Class frmAddCodeContainer
    ''' <summary>
    ''' Filled in FillGroupList from index 2 upward, because its counter starts at 1 and is raised
    ''' before each use, so slots 0 and 1 hold no item.
    ''' </summary>
    Private CodeGroups() As MTGCComboBoxItem
    ''' <summary>
    ''' The list given to cboGroups1: slot 0 is the placeholder item and each later slot is one
    ''' group name, numbered by its position.
    ''' </summary>
    Private CodeGroups1() As MTGCComboBoxItem
    Private tp As New ToolTip
    Private LastIndex As Integer = -1
    ''' <summary>
    ''' Once set, txtDummy_LostFocus returns at once, so the panel line is redrawn from there only
    ''' on the first focus loss.
    ''' </summary>
    Public bolLost As Boolean = False
    Private Sub SyntaxEdit1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles SyntaxEdit1.MouseDown
        ' On a right click, the paste menu item is enabled only when the clipboard text passes
        ' isTextOK, before the context menu is used.
        If e.Button = Windows.Forms.MouseButtons.Right Then
            If isTextOK(Clipboard.GetText()) = False Then
                PasteCodeFromClipboardToolStripMenuItem.Enabled = False
            Else
                PasteCodeFromClipboardToolStripMenuItem.Enabled = True
            End If

        End If
    End Sub

    Private Sub btnInfo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnInfo.Click
        Using FRMINFO As New frmAbout()
            FRMINFO.ShowDialog()
        End Using
    End Sub

    Private Sub btnInsert_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Whitespace-only text is not inserted, because Trim reduces it to length 0.
        If Len(Trim(SyntaxEdit1.Text)) > 0 Then
            InsertLine(SyntaxEdit1.Text)
        End If
    End Sub

    Private Sub cmdCopy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        CopyCodeToClipBoard(SyntaxEdit1.Text)
    End Sub

    Private Sub btnCodefromClipboard_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        SyntaxEdit1.Text = Clipboard.GetText()
    End Sub
    ''' <summary>
    ''' Nothing happens when the description fails isTextOK. With empty code a message is shown, its
    ''' answer is not used, and the form stays open.
    ''' </summary>
    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        Dim strGroup As String = ""
        If isTextOK(txtDescription.Text) Then
            If isTextOK(SyntaxEdit1.Text) Then
                ' A non-empty result means a row with this description already holds code, so it
                ' is edited. Otherwise a new row is added.
                If Not fnc_Dlookup(txtDescription.Text, strGroup) = "" Then
                    fnc_Update(txtDescription.Text, SyntaxEdit1.Text, cboGroups1.Text, 1)
                Else
                    fnc_Update(txtDescription.Text, SyntaxEdit1.Text, cboGroups1.Text, 2)
                End If
                Me.Close()
            Else
                MsgBox(My.Resources.Texte.AssiCodeContainer_OhneCode, MsgBoxStyle.Question Or MsgBoxStyle.YesNo Or MsgBoxStyle.DefaultButton2, "Code Container")
                Exit Sub
            End If
        End If
    End Sub
    Protected Overrides Sub OnPaint(ByVal e As System.Windows.Forms.PaintEventArgs)
        ' Draws a dark gray line along the top edge of Panel1, from x 0 to the form's width. The
        ' pen and graphics are disposed afterwards.
        Dim GrayPen As New Pen(Color.DarkGray)
        Dim Start1 As New Point(0, 0)
        Dim End1 As New Point(Me.Width, 0)
        Dim fx As Graphics = Panel1.CreateGraphics
        fx.DrawLine(GrayPen, Start1, End1)
        GrayPen.Dispose()
        fx.Dispose()
    End Sub
    Private Sub frmAddCodeContainer_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        FormStart()


    End Sub
    Sub FormStart(Optional ByVal strMit As String = "yes")
        ' FillGroupList blanks the editor and description, so it has to run before they are
        ' filled. In the reverse order the passed-in text would be wiped.
        FillGroupList()
        SyntaxEdit1.Text = strFunction
        txtDescription.Text = strFunctionName
    End Sub

    ''' <summary>
    ''' Returns the memCode of the last matching row whose code passes isTextOK, or "" when there is
    ''' none. strGroup is overwritten only when that row's group passes isTextOK, otherwise it keeps
    ''' the caller's value. Example: rows ("A", code X, group G) and ("A", empty code) give X and G.
    ''' </summary>
    Function fnc_Dlookup(ByVal strSuche As String, ByRef strGroup As String) As String
        Dim strMyName As String
        Dim strMyDatabase As String
        Dim strMySQL As String
        Dim strMyDB As Microsoft.Office.Interop.Access.Dao.Database
        Dim strMyREC As Microsoft.Office.Interop.Access.Dao.Recordset
        Dim strMyENG As Microsoft.Office.Interop.Access.Dao.DBEngine
        Dim strMyWS As Microsoft.Office.Interop.Access.Dao.Workspace
        Dim strMyCode As String
        Dim strMyGroup As String
        Dim strReturn As String = ""

        strMyName = "fnc_Dlookup"
        strMyDatabase = sAppPath & "AssiData2010.mdb"

        strMySQL = "SELECT * "
        strMySQL += "FROM tbl_UserCode "
        ' Quotes are doubled so the description stays inside the SQL literal. It is compared as
        ' it stands, so a * or ? in it is no pattern.
        strMySQL &= "WHERE strDescription = ('" & Replace(strSuche, "'", "''") & "') "


        strMyENG = New Microsoft.Office.Interop.Access.Dao.DBEngine
        strMyWS = strMyENG.Workspaces(0)
        strMyDB = strMyWS.OpenDatabase(strMyDatabase, False, False)
        strMyCode = ""
        strMyGroup = ""
        ' A snapshot is enough because the rows are only read.
        strMyREC = strMyDB.OpenRecordset(strMySQL, Microsoft.Office.Interop.Access.Dao.RecordsetTypeEnum.dbOpenSnapshot)
        With strMyREC
            Do While strMyREC.EOF = False
                ' Prefixing "" turns a Null field into an empty string before the check.
                strMyCode = "" & strMyREC.Fields("memCode").Value
                If isTextOK(strMyCode) Then
                    strMyGroup = "" & strMyREC.Fields("strGroup").Value
                    If isTextOK(strMyGroup) Then
                        strGroup = strMyREC.Fields("strGroup").Value
                    End If
                    strReturn = strMyREC.Fields("memCode").Value
                End If
                strMyREC.MoveNext()
            Loop
        End With
        Try
            strMyWS = Nothing
            strMyENG = Nothing
            strMyREC.Close()
            strMyREC = Nothing
            strMyDB.Close()
            strMyDB = Nothing
        Catch ex As Exception

        End Try
        Return strReturn

    End Function
    ''' <summary>
    ''' byteUpdate picks the action: 1 edits the first row with this description, 2 appends a new
    ''' row, and 3 deletes the first matching row. A confirmation message follows each action. The
    ''' result becomes True only after the close step, so an exception thrown by a DAO call leaves
    ''' the method without a result.
    ''' </summary>
    Function fnc_Update(ByVal strSuche As String, ByVal memCode As String, ByVal strGroup As String, ByVal byteUpdate As Byte) As Boolean
        fnc_Update = False
        Dim strMyName As String
        Dim strMyDatabase As String
        Dim strMySQL As String
        Dim strMyDB As Microsoft.Office.Interop.Access.Dao.Database
        Dim strMyREC As Microsoft.Office.Interop.Access.Dao.Recordset
        Dim strMyENG As Microsoft.Office.Interop.Access.Dao.DBEngine
        Dim strMyWS As Microsoft.Office.Interop.Access.Dao.Workspace

        strMyName = "fnc_Update"
        strMyDatabase = sAppPath & "AssiData2010.mdb"
        ' The placeholder entry of the combo box means no group, so it is turned into "" and no
        ' group is written.
        If strGroup = My.Resources.Texte.AssiCodeContainer_cbo01 Then strGroup = ""
        strMyENG = New Microsoft.Office.Interop.Access.Dao.DBEngine
        strMyWS = strMyENG.Workspaces(0)
        strMyDB = strMyWS.OpenDatabase(strMyDatabase, False, False)
        If byteUpdate = 1 Then
            strMySQL = "SELECT * "
            strMySQL += "FROM tbl_UserCode "
            strMySQL &= "WHERE strDescription = ('" & Replace(strSuche, "'", "''") & "') "
            ' A dynaset is needed here because Edit and Update need an updatable recordset.
            strMyREC = strMyDB.OpenRecordset(strMySQL, Microsoft.Office.Interop.Access.Dao.RecordsetTypeEnum.dbOpenDynaset)
            With strMyREC
                .Edit()
                .Fields("memCode").Value = memCode
                ' An empty group leaves the stored group unchanged instead of clearing it.
                If isTextOK(strGroup) Then .Fields("strGroup").Value = strGroup
                ' The 1 requests a regular update that writes the edited row back.
                .Update(1, False)
            End With
            MsgBox(My.Resources.Texte.AssiCodeContainer_Geaendert, MsgBoxStyle.OkOnly Or MsgBoxStyle.Information, "Code Container")
        ElseIf byteUpdate = 2 Then
            strMySQL = "SELECT * "
            strMySQL += "FROM tbl_UserCode "
            ' The whole table is opened only to get an updatable recordset for AddNew, so no
            ' filter is needed.
            strMyREC = strMyDB.OpenRecordset(strMySQL, Microsoft.Office.Interop.Access.Dao.RecordsetTypeEnum.dbOpenDynaset)
            With strMyREC
                .AddNew()
                .Fields("strDescription").Value = strSuche
                If isTextOK(strGroup) Then .Fields("strGroup").Value = strGroup
                .Fields("memCode").Value = memCode
                .Update(1, False)
            End With
            MsgBox(My.Resources.Texte.AssiCodeContainer_Gespeichert, MsgBoxStyle.OkOnly Or MsgBoxStyle.Information, "Code Container")
        ElseIf byteUpdate = 3 Then
            strMySQL = "SELECT * "
            strMySQL += "FROM tbl_UserCode "
            strMySQL &= "WHERE strDescription = ('" & Replace(strSuche, "'", "''") & "') "
            strMyREC = strMyDB.OpenRecordset(strMySQL, Microsoft.Office.Interop.Access.Dao.RecordsetTypeEnum.dbOpenDynaset)
            With strMyREC
                .Delete()
            End With
            MsgBox(My.Resources.Texte.AssiCodeContainer_Geloescht, MsgBoxStyle.OkOnly Or MsgBoxStyle.Information, "Code Container")
        End If
        ' Errors while closing are swallowed, as in fnc_Dlookup.
        Try
            strMyWS = Nothing
            strMyENG = Nothing
            strMyREC.Close()
            strMyREC = Nothing
            strMyDB.Close()
            strMyDB = Nothing
        Catch ex As Exception

        End Try
        fnc_Update = True
    End Function

    ''' <summary>
    ''' Reloads the group combo box and also clears the editor, description and combo text, so
    ''' callers must set those fields afterwards.
    ''' </summary>
    Sub FillGroupList()
        cboGroups1.Items.Clear() 'füllen der Combobox
        txtDescription.Text = ""
        SyntaxEdit1.Text = ""
        cboGroups1.Text = ""
        Dim strMyDatabase As String
        Dim strMySQL As String
        Dim strMyDB As Microsoft.Office.Interop.Access.Dao.Database
        Dim strMyREC As Microsoft.Office.Interop.Access.Dao.Recordset
        Dim strMyENG As Microsoft.Office.Interop.Access.Dao.DBEngine
        Dim strMyWS As Microsoft.Office.Interop.Access.Dao.Workspace
        Dim strMyCode As String
        Dim lngJ As Integer = 1
        Dim lngI As Integer

        strMyDatabase = sAppPath & "AssiData2010.mdb"

        ' GROUP BY with ORDER BY returns each group name once, in sorted order.
        strMySQL = "SELECT tbl_UserCode.strGroup "
        strMySQL += "FROM tbl_UserCode GROUP BY tbl_UserCode.strGroup "
        strMySQL += "ORDER BY tbl_UserCode.strGroup; "

        strMyENG = New Microsoft.Office.Interop.Access.Dao.DBEngine
        strMyCode = ""
        ReDim CodeGroups1(0)
        ' The placeholder is always slot 0, so it stays first in the list whatever groups exist.
        CodeGroups1(0) = New MTGCComboBoxItem(My.Resources.Texte.AssiCodeContainer_cbo01, "0", "", "")
        strMyWS = strMyENG.Workspaces(0)
        strMyDB = strMyWS.OpenDatabase(strMyDatabase, False, False)
        strMyREC = strMyDB.OpenRecordset(strMySQL, Microsoft.Office.Interop.Access.Dao.RecordsetTypeEnum.dbOpenSnapshot)
        With strMyREC
            Do While strMyREC.EOF = False
                strMyCode = "" & strMyREC.Fields("strGroup").Value
                ' Null or empty groups are skipped, so they get no entry. Example: groups Null,
                ' "Forms", "Tools" give CodeGroups1 = placeholder, Forms "1", Tools "2", while
                ' CodeGroups gets indices 2 and 3.
                If isTextOK(strMyCode) Then
                    lngJ += 1
                    lngI += 1

                    ReDim Preserve CodeGroups(lngJ)
                    ReDim Preserve CodeGroups1(lngI)
                    CodeGroups(lngJ) = New MTGCComboBoxItem(strMyCode, lngJ.ToString, "", "")
                    CodeGroups1(lngI) = New MTGCComboBoxItem(strMyCode, lngI.ToString, "", "")
                End If
                strMyREC.MoveNext()
            Loop
        End With
        cboGroups1.Items.AddRange(CodeGroups1)
        ' Shows the placeholder as the starting text, which fnc_Update later reads as "no group".
        cboGroups1.SelectedText = My.Resources.Texte.AssiCodeContainer_cbo01
        Try
            strMyWS = Nothing
            strMyENG = Nothing
            strMyREC.Close()
            strMyREC = Nothing
            strMyDB.Close()
            strMyDB = Nothing
        Catch ex As Exception

        End Try
    End Sub

    Private Sub txtDummy_LostFocus(sender As Object, e As EventArgs) Handles txtDummy.LostFocus
        If bolLost = True Then
            Exit Sub
        End If
        ' Draws the panel line again by calling OnPaint directly, without waiting for a paint
        ' event.
        Me.OnPaint(Nothing)
        bolLost = True

    End Sub

    Private Sub PasteCodeFromClipboardToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles PasteCodeFromClipboardToolStripMenuItem.Click
        ' Replaces the whole editor text with the clipboard text, not just the selection.
        SyntaxEdit1.Text = Clipboard.GetText()
    End Sub
End Class
