' Browses, edits and stores reusable code snippets kept in the tbl_UserCode table of the Access
' database AssiData2010.mdb under sAppPath, reading and writing it through DAO. Descriptions fill
' ListCode, narrowed by the search box (description only, or description and code) or by the group
' chosen in cboGroups. Picking a description loads its code into SyntaxEdit1 and its group and
' shortcut number into cboGroups1 and cboShortcuts; btnSave and btnDelete then write back through
' fnc_Update and rebuild everything with FormStart. Each database routine opens its own DBEngine,
' workspace and recordset and closes them before it returns.
Imports QWhale.Syntax
Imports MTGCComboBox
Public Class frmCodeContainer
    '26.02.2015
    'Frm für den Insert von Code in Module aus der Access-Tabelle 

    Private CodeGroups() As MTGCComboBoxItem 'MTGCComboBox
    ''' <summary>
    ''' The item arrays behind the two group combos: CodeGroups feeds the filter combo cboGroups and
    ''' starts with two fixed entries, CodeGroups1 feeds the assignment combo cboGroups1 and starts
    ''' with one placeholder entry; FillGroupList rebuilds both together.
    ''' </summary>
    Private CodeGroups1() As MTGCComboBoxItem
    ''' <summary>
    ''' One tooltip shared by every list item; ListCode_MouseMove changes its text rather than
    ''' creating a new one.
    ''' </summary>
    Private tp As New ToolTip()
    ''' <summary>
    ''' Index of the list item whose text the tooltip last showed; -1 matches no item, so the first
    ''' hover always sets a tooltip.
    ''' </summary>
    Private LastIndex As Integer = -1
    ''' <summary>
    ''' Public, so code outside this form may reset it; while False, the next loss of focus by
    ''' txtDummy draws the separator line once.
    ''' </summary>
    Public bolLost As Boolean = False

    ''' <summary>
    ''' On a right press the paste menu item is enabled only when isTextOK accepts the current
    ''' clipboard text.
    ''' </summary>
    Private Sub SyntaxEdit1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles SyntaxEdit1.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Right Then
            'Clipboard-Pasting-Context-Menü:
            If isTextOK(Clipboard.GetText()) = False Then
                Me.PasteCodeFromClipboardToolStripMenuItem.Enabled = False
            Else
                Me.PasteCodeFromClipboardToolStripMenuItem.Enabled = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' Index 0 and index 1 of cboGroups are the two fixed entries from FillGroupList (all rows, and
    ''' rows with no group); any higher index is a real group name.
    ''' </summary>
    Private Sub cboGroups_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboGroups.SelectedIndexChanged
        Dim strSuche As String = ""
        If cboGroups.SelectedIndex = 0 Then
            FillFullList()
        ElseIf cboGroups.SelectedIndex = 1 Then
            FillSelListGroupLeer()
        Else
            ' col1 of the chosen item is passed as the group name, and FillSelListGroup doubles
            ' its apostrophes itself.
            strSuche = cboGroups.SelectedItem.col1
            FillSelListGroup(strSuche)
        End If
    End Sub

    ''' <summary>
    ''' Shows the full text of the item under the mouse as a tooltip, which helps when a description
    ''' is wider than the list.
    ''' </summary>
    Private Sub ListCode_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ListCode.MouseMove
        ' Get the index of the item the mouse is below.
        Dim i As Integer = Me.ListCode.IndexFromPoint(e.Location)
        ' Assign the tooltip.
        With tp
            .InitialDelay = 500
            .ReshowDelay = 500
            .AutoPopDelay = 5000
            .Active = True
        End With
        ' Only a new item index changes the tooltip, so moving within one item does not restart
        ' it; NoMatches (below the last item) leaves the old tooltip unchanged.
        If (i <> ListBox.NoMatches) AndAlso (LastIndex <> i) Then
            tp.SetToolTip(Me.ListCode, ListCode.Items.Item(i).ToString())
            LastIndex = i
        End If
    End Sub

    Private Sub btnInfo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnInfo.Click
        Using Frm As New frmAbout
            Frm.ShowDialog()
        End Using
    End Sub
    ''' <summary>
    ''' Text that is empty or only spaces is never passed to InsertLine.
    ''' </summary>
    Private Sub btnInsert_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnInsert.Click
        If Len(Trim(SyntaxEdit1.Text)) > 0 Then
            InsertLine(Me.SyntaxEdit1.Text)
        End If
    End Sub

    Private Sub cmdCopy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCopy.Click
        CopyCodeToClipBoard(Me.SyntaxEdit1.Text)
    End Sub
    ''' <summary>
    ''' Replaces the whole editor content with the clipboard text, including an empty string when
    ''' the clipboard holds no text.
    ''' </summary>
    Private Sub btnCodefromClipboard_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCodefromClipboard.Click
        SyntaxEdit1.Text = Clipboard.GetText()

    End Sub

    ''' <summary>
    ''' Loads the chosen snippet: the description goes to txtDescription, and fnc_Dlookup supplies
    ''' the code plus group and shortcut through its ByRef arguments.
    ''' </summary>
    Private Sub ListCode_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListCode.SelectedIndexChanged
        Dim strSuche As String = ""
        Dim varGroup As String = ""
        Dim vareCode As String = ""
        Dim varSID As String = ""
        ' Clearing the list raises this with no item selected, which gives "".
        strSuche = "" & ListCode.SelectedItem
        If strSuche = "" Then Exit Sub
        Me.txtDescription.Text = strSuche
        ' varGroup and varSID stay "" when the row has no group or shortcut, because fnc_Dlookup
        ' assigns them only for non-empty fields.
        vareCode = fnc_Dlookup(strSuche, varGroup, varSID)
        SyntaxEdit1.Text = vareCode
        ' A missing shortcut and a stored 0 both become "-", which makes fillsShortcutCombo select
        ' the "none" entry; for example lngShortcut 0 gives "0", then "-", then index 0.
        If Trim(varSID) = "" Then
            varSID = "-"
        End If
        If Trim(varSID) = "0" Then
            varSID = "-"
        End If
        fillsShortcutCombo(varSID)
        ' Text is cleared first so that the SelectedText assignment becomes the whole text of the
        ' combo; with no group the placeholder text is shown.
        If varGroup = "" Then
            cboGroups1.Text = ""
            cboGroups1.SelectedText = My.Resources.Texte.AssiCodeContainer_cbo01
        Else
            cboGroups1.Text = ""
            cboGroups1.SelectedText = varGroup
        End If
    End Sub

    ''' <summary>
    ''' Rebuilds the shortcut list as a "none" entry (value "0") followed by the numbers 1 to 10,
    ''' then selects "none" for "-" or "" and otherwise the entry whose text equals selSID, e.g.
    ''' "3".
    ''' </summary>
    Public Sub fillsShortcutCombo(Optional ByVal selSID As String = "-")
        Dim ShortcutItems() As MTGCComboBoxItem
        Dim iCount As Integer
        ' Upper bound 10 gives 11 slots, "none" plus 1 to 10.
        ReDim ShortcutItems(10)
        iCount = 0
        cboShortcuts.Items.Clear()
        ShortcutItems(0) = New MTGCComboBoxItem(My.Resources.Texte.cboNoneKey, "0", "", "")
        For i As Integer = 1 To 10
            ShortcutItems(i) = New MTGCComboBoxItem(i.ToString, i.ToString, "", "")
        Next
        cboShortcuts.Items.AddRange(ShortcutItems)
        ' Or evaluates both sides; either value means no shortcut is assigned.
        If selSID = "-" Or selSID = "" Then
            cboShortcuts.SelectedIndex = 0
        Else
            cboShortcuts.Text = selSID
        End If
    End Sub

    ''' <summary>
    ''' Clears the description and the code, reloads the lists and combos, and leaves the group
    ''' combo on its placeholder text.
    ''' </summary>
    Private Sub btnDelFields_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelFields.Click
        'Einfach alles löschen und auf Anfang:
        Me.txtDescription.Text = ""
        Me.SyntaxEdit1.Text = ""

        ' FormStart rebuilds both group combos, so the placeholder must be set again after it.
        FormStart()
        Me.cboGroups1.Text = ""
        Me.cboGroups1.SelectedText = My.Resources.Texte.AssiCodeContainer_cbo01
    End Sub

    ''' <summary>
    ''' Deletion runs only after a Yes, with No as the default button; mode 3 uses only the
    ''' description, so the code and group arguments have no effect there.
    ''' </summary>
    Private Sub btnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelete.Click
        If isTextOK(Me.txtDescription.Text) Then
            If MsgBox(My.Resources.Texte.AssiCodeContainer_DelDS, vbQuestion + vbYesNo + vbDefaultButton2, "Code Container") = vbYes Then
                fnc_Update(Me.txtDescription.Text, Me.SyntaxEdit1.Text, Me.cboGroups1.Text, 3, "")
                FormStart()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Saves the editor under the description: an existing description with code is updated (mode
    ''' 1), otherwise a new row is added (mode 2).
    ''' </summary>
    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        Dim lngSID As Integer = 0
        Dim stringTemp As String = ""
        'Code prüfen...da nochmals prf
        Dim StrSID As String = ""
        ' The shortcut is parsed before fnc_Dlookup runs, because that call can overwrite StrSID
        ' through its ByRef argument.
        StrSID = cboShortcuts.Text
        Try
            ' Any text that is not an integer, such as the "none" entry, becomes 0, which stores
            ' no shortcut; "7" gives 7.
            lngSID = Int32.Parse(StrSID)
        Catch ex As Exception
            lngSID = 0
        End Try
        If isTextOK(Me.txtDescription.Text) Then
            If isTextOK(Me.SyntaxEdit1.Text) Then
                ' fnc_Dlookup returns "" both when no row matches and when the matching row has no
                ' code, so only a row with code counts as existing.
                If fnc_Dlookup(Me.txtDescription.Text, stringTemp, StrSID) <> "" Then
                    fnc_Update(Me.txtDescription.Text, Me.SyntaxEdit1.Text, Me.cboGroups1.Text, 1, lngSID.ToString)
                Else
                    fnc_Update(Me.txtDescription.Text, Me.SyntaxEdit1.Text, Me.cboGroups1.Text, 2, lngSID.ToString)
                End If
                FormStart()
            Else
                ' Without code nothing is saved; the answer of this Yes/No box is not read.
                MsgBox(My.Resources.Texte.AssiCodeContainer_OhneCode, vbQuestion + vbYesNo + vbDefaultButton2, "Code Container")
                Exit Sub
            End If
        End If
    End Sub

    ''' <summary>
    ''' Empties the search box and runs the search handler once more, which takes the not-accepted
    ''' path and refills the full list.
    ''' </summary>
    Private Sub btnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClear.Click
        Me.txtSearch.Text = ""
        Call txtSearch_TextChanged(Nothing, Nothing)
    End Sub

    ''' <summary>
    ''' Filters ListCode as the user types; text that isTextOK rejects brings back the full list
    ''' instead.
    ''' </summary>
    Private Sub txtSearch_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtSearch.TextChanged
        Dim strSuche As String = ""
        If isTextOK(Me.txtSearch.Text) Then
            strSuche = Me.txtSearch.Text
            ' The LIKE wildcards [ * ? # go in brackets so they match themselves, and apostrophes
            ' are doubled for the SQL literal.
            strSuche = Replace(strSuche, "[", "[[]")
            ' The "[" replacement comes first; done later, it would also escape the brackets just
            ' added, turning "*" into "[[]*]" instead of "[*]". Example: a*b's becomes a[*]b''s.
            strSuche = Replace(strSuche, "*", "[*]")
            strSuche = Replace(strSuche, "?", "[?]")
            strSuche = Replace(strSuche, "#", "[#]")
            strSuche = Replace(strSuche, "'", "''")
        Else
            FillFullList()
            Exit Sub
        End If
        ' Unchecked searches descriptions only; checked also searches the stored code.
        If Me.chkSearchAlsoInCode.Checked = False Then
            FillSelList(strSuche)
        Else
            FillSelListCode(strSuche)
        End If
    End Sub

    ''' <summary>
    ''' Runs the search again so that the list follows the new search mode at once.
    ''' </summary>
    Private Sub chkSearchAlsoInCode_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkSearchAlsoInCode.Click
        txtSearch.Focus()
        Call txtSearch_TextChanged(Nothing, Nothing)
    End Sub

    ''' <summary>
    ''' Draws a dark gray line across the top of Panel1, as wide as the form; the event argument is
    ''' not used, so txtDummy_LostFocus can call it with Nothing.
    ''' </summary>
    Protected Overrides Sub OnPaint(ByVal e As System.Windows.Forms.PaintEventArgs)
        'Die Toolstrip
        Dim linePen As Pen = New Pen(Color.DarkGray)
        Dim p1 As Point = New Point(0, 0)
        Dim p2 As Point = New Point(Me.Width, 0)
        ' Drawing goes to a Graphics created for Panel1, and both it and the pen are disposed
        ' before returning.
        Dim gfx As Graphics = Panel1.CreateGraphics
        gfx.DrawLine(linePen, p1, p2)
        linePen.Dispose()
        gfx.Dispose()
    End Sub
    ''' <summary>
    ''' The form fills its lists and combos only on Load.
    ''' </summary>
    Private Sub frmCodeContainer_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        FormStart()
    End Sub
    ''' <summary>
    ''' Resets the form: search in code switched on, full description list, both group combos and
    ''' the shortcut combo set to "none"; FillGroupList runs after FillFullList and so leaves
    ''' cboGroups1 on its placeholder.
    ''' </summary>
    Public Sub FormStart(Optional ByVal strMit As String = "yes")
        Me.chkSearchAlsoInCode.Checked = True
        FillFullList()
        FillGroupList()
        Call fillsShortcutCombo()
    End Sub

    ''' <summary>
    ''' Looks up a description and returns its code, or "" when no row with that exact description
    ''' has non-empty code; group and shortcut come back through strGroup and strSID, and the
    ''' caller's values stay unchanged when the row has none.
    ''' </summary>
    Public Function fnc_Dlookup(ByVal strSuche As String, ByRef strGroup As String, ByRef strSID As String) As String
        '31.05.2013 Inserter into the Tag
        'Was wird gewünscht, was soll in die Eingabebox....
        Dim strReturn As String = ""
        Dim strPath As String = ""
        Dim strFunction As String
        strFunction = "fnc_Dlookup"
        strPath = sAppPath & "AssiData2010.mdb"

        Dim strSQL As String = ""
        strSQL = "SELECT * "
        strSQL += "FROM tbl_UserCode "
        strSQL += "WHERE strDescription = ('" & Replace(strSuche, "'", "''") & "') "

        Dim dbsO As New Microsoft.Office.Interop.Access.Dao.DBEngine
        Dim wksO As Microsoft.Office.Interop.Access.Dao.Workspace
        Dim dbs As Microsoft.Office.Interop.Access.Dao.Database
        Dim rst As Microsoft.Office.Interop.Access.Dao.Recordset
        wksO = dbsO.Workspaces(0)
        dbs = wksO.OpenDatabase(strPath, False, False)
        Dim strCode As String = ""
        Dim strLngShortcut As String = ""

        rst = dbs.OpenRecordset(strSQL, Microsoft.Office.Interop.Access.Dao.RecordsetTypeEnum.dbOpenSnapshot)
        With rst
            ' Every matching row is visited, so with several rows of the same description the last
            ' one with code supplies the result.
            Do While .EOF = False

                strCode = "" & rst.Fields("memCode").Value
                If isTextOK(strCode) Then
                    strLngShortcut = "" & rst.Fields("strGroup").Value
                    ' Concatenating with "" turns a Null field into "", so isTextOK sees a string
                    ' rather than DBNull.
                    If isTextOK(strLngShortcut) Then
                        strGroup = rst.Fields("strGroup").Value
                    End If
                    strLngShortcut = "" & rst.Fields("lngShortcut").Value
                    If isTextOK(strLngShortcut) Then
                        strSID = rst.Fields("lngShortcut").Value.ToString
                    End If
                    ' Only rows with code reach this assignment, so a matching row without code
                    ' leaves the result "".
                    strReturn = rst.Fields("memCode").Value
                End If
                .MoveNext()
            Loop
        End With

        ' Cleanup drops the engine references and closes the recordset and database; any error
        ' here is ignored.
        Try
            wksO = Nothing
            dbsO = Nothing
            rst.Close()
            rst = Nothing
            dbs.Close()
            dbs = Nothing
        Catch ex As Exception

        End Try


        Return strReturn
    End Function
    ''' <summary>
    ''' Reports whether another description already uses shortcut strSID, by scanning every row;
    ''' rows with 0 or no shortcut never count, so strSID "0" always gives False.
    ''' </summary>
    Public Function fnc_DlookupID(ByVal strSID As String, ByVal DesText As String) As Boolean
        '01.05.2015 Suche nach doppelter ID
        Dim bolFound As Boolean = False
        Dim strPath As String = ""
        Dim strFunction As String
        Dim strLngShortcut As String = ""
        strFunction = "fnc_DlookupID"
        strPath = sAppPath & "AssiData2010.mdb"
        Dim strSQL As String = ""
        strSQL = "SELECT * "
        strSQL += "FROM tbl_UserCode "
        Dim strCode As String = ""

        Dim dbsO As New Microsoft.Office.Interop.Access.Dao.DBEngine
        Dim wksO As Microsoft.Office.Interop.Access.Dao.Workspace
        Dim dbs As Microsoft.Office.Interop.Access.Dao.Database
        Dim rst As Microsoft.Office.Interop.Access.Dao.Recordset
        wksO = dbsO.Workspaces(0)
        dbs = wksO.OpenDatabase(strPath, False, False)

        rst = dbs.OpenRecordset(strSQL, Microsoft.Office.Interop.Access.Dao.RecordsetTypeEnum.dbOpenSnapshot)
        With rst
            ' Example: strSID "3", DesText "Bar" and a row "Foo" with lngShortcut 3 give True,
            ' while the row "Bar" itself is skipped.
            Do While .EOF = False
                strLngShortcut = "" & rst.Fields("lngShortcut").Value
                If isTextOK(strLngShortcut) Then
                    ' A stored 0 means no shortcut, so many rows may share it.
                    If strLngShortcut <> "0" Then
                        ' The row being edited is excluded by its description, which lets a
                        ' snippet keep its own number.
                        If DesText <> rst.Fields("strDescription").Value Then
                            If strSID = rst.Fields("lngShortcut").Value.ToString Then
                                bolFound = True
                            End If
                        End If
                    End If
                End If
                .MoveNext()
            Loop
        End With
        Try
            wksO = Nothing
            dbsO = Nothing
            rst.Close()
            rst = Nothing
            dbs.Close()
            dbs = Nothing
        Catch ex As Exception

        End Try
        Return bolFound
    End Function
    ''' <summary>
    ''' byteUpdate picks the action: 1 edits, 2 adds, 3 deletes. Edit and delete act on the first
    ''' row whose strDescription is strSuche; delete does nothing when there is none. Any other
    ''' value opens and closes the database without a change. The result is True in every case.
    ''' </summary>
    Public Function fnc_Update(ByVal strSuche As String, ByVal memCode As String, ByVal strGroup As String, ByVal byteUpdate As Byte, ByVal strSID As String) As Boolean
        Dim strPath As String = ""
        Dim strFunction As String
        strFunction = "fnc_Update"
        strPath = sAppPath & "AssiData2010.mdb"

        ' The placeholder text of cboGroups1 means no group and is never stored; with isTextOK
        ' rejecting "", the group field is then left alone, so an edit cannot clear an existing
        ' group.
        If strGroup = My.Resources.Texte.AssiCodeContainer_cbo01 Then
            strGroup = ""
        End If


        Dim dbsO As New Microsoft.Office.Interop.Access.Dao.DBEngine
        Dim wksO As Microsoft.Office.Interop.Access.Dao.Workspace
        Dim dbs As Microsoft.Office.Interop.Access.Dao.Database
        Dim rst As Microsoft.Office.Interop.Access.Dao.Recordset
        wksO = dbsO.Workspaces(0)
        dbs = wksO.OpenDatabase(strPath, False, False)
        Dim strSQL As String
        '1=Edit 2=Add 3=Delete
        If byteUpdate = 1 Then
            strSQL = "SELECT * "
            strSQL += "FROM tbl_UserCode "
            strSQL += "WHERE strDescription = ('" & Replace(strSuche, "'", "''") & "') "

            ' A dynaset is opened because the row has to be updatable; Edit and Update apply to
            ' the current record, the first match.
            rst = dbs.OpenRecordset(strSQL, Microsoft.Office.Interop.Access.Dao.RecordsetTypeEnum.dbOpenDynaset)
            With rst
                .Edit()
                .Fields("memCode").Value = memCode
                ' strSID "-" stores 0 (no shortcut), any other accepted text must be an integer
                ' such as "5"; text that isTextOK rejects leaves lngShortcut unchanged.
                If isTextOK(strGroup) Then
                    .Fields("strGroup").Value = strGroup
                End If
                ' btnSave always passes the parsed number as text, so "0" arrives here and is
                ' stored as 0.
                If isTextOK(strSID) Then
                    If strSID = "-" Then
                        .Fields("lngShortcut").Value = 0
                    Else
                        .Fields("lngShortcut").Value = Int32.Parse(strSID)
                    End If
                End If
                .Update()
            End With
            MsgBox(My.Resources.Texte.AssiCodeContainer_Geaendert, vbInformation, "Code Container")
        ElseIf byteUpdate = 2 Then
            'Add
            strSQL = "SELECT * "
            strSQL += "FROM tbl_UserCode "

            ' The whole table is opened only to append; AddNew and Update write one new row with
            ' the description, the code and, when given, the group and shortcut.
            rst = dbs.OpenRecordset(strSQL, Microsoft.Office.Interop.Access.Dao.RecordsetTypeEnum.dbOpenDynaset)
            With rst
                .AddNew()
                .Fields("strDescription").Value = strSuche
                If isTextOK(strGroup) Then
                    .Fields("strGroup").Value = strGroup
                End If
                .Fields("memCode").Value = memCode
                If isTextOK(strSID) Then
                    If strSID = "-" Then
                        .Fields("lngShortcut").Value = 0
                    Else
                        .Fields("lngShortcut").Value = Int32.Parse(strSID)
                    End If
                End If
                .Update()
            End With

            MsgBox(My.Resources.Texte.AssiCodeContainer_Gespeichert, vbInformation, "Code Container")
        ElseIf byteUpdate = 3 Then
            ''DELETE
            strSQL = "SELECT * "
            strSQL += "FROM tbl_UserCode "
            strSQL += "WHERE strDescription = ('" & Replace(strSuche, "'", "''") & "') "


            ' The recordset holds only rows with this exact description.
            rst = dbs.OpenRecordset(strSQL, Microsoft.Office.Interop.Access.Dao.RecordsetTypeEnum.dbOpenDynaset)

            With rst
                ' Only the current record is deleted, the first row with this description.
                If Not .EOF Then
                    .Delete()
                    MsgBox(My.Resources.Texte.AssiCodeContainer_Geloescht, vbInformation, "Code Container")
                End If
            End With
        End If
        Try
            wksO = Nothing
            dbsO = Nothing
            rst.Close()
            rst = Nothing
            dbs.Close()
            dbs = Nothing
        Catch ex As Exception

        End Try

        Return True
    End Function
    ''' <summary>
    ''' Rebuilds both group combos from the distinct non-empty strGroup values in alphabetical order
    ''' and also clears the description, the code and both combo texts.
    ''' </summary>
    Public Sub FillGroupList()
        cboGroups.Items.Clear()
        cboGroups1.Items.Clear()
        Me.txtDescription.Text = ""
        Me.SyntaxEdit1.Text = ""
        cboGroups1.Text = ""
        cboGroups.Text = ""
        'Die unterschiedlichen Gruppenbezeichnungen
        Dim strPath As String = sAppPath & "AssiData2010.mdb"
        Dim strSQL As String = ""
        strSQL = "SELECT tbl_UserCode.strGroup "
        strSQL += "FROM tbl_UserCode GROUP BY tbl_UserCode.strGroup "
        strSQL += "ORDER BY tbl_UserCode.strGroup; "

        Dim dbsO As New Microsoft.Office.Interop.Access.Dao.DBEngine
        Dim wksO As Microsoft.Office.Interop.Access.Dao.Workspace
        Dim dbs As Microsoft.Office.Interop.Access.Dao.Database
        Dim rst As Microsoft.Office.Interop.Access.Dao.Recordset
        wksO = dbsO.Workspaces(0)
        dbs = wksO.OpenDatabase(strPath, False, False)
        Dim strTemp As String = ""
        ' Fixed entries first: cboGroups gets "all" at 0 and "no group" at 1, which
        ' cboGroups_SelectedIndexChanged relies on; cboGroups1 gets only its placeholder at 0.
        ReDim CodeGroups(1)
        ReDim CodeGroups1(0)
        CodeGroups(0) = New MTGCComboBoxItem(My.Resources.Texte.AssiCodeContainer_cbo0, "0", "", "")
        CodeGroups(1) = New MTGCComboBoxItem(My.Resources.Texte.AssiCodeContainer_cbo1, "1", "", "")
        CodeGroups1(0) = New MTGCComboBoxItem(My.Resources.Texte.AssiCodeContainer_cbo01, "0", "", "")

        ' i starts at 1 and iii at 0, so the first group lands at index 2 in CodeGroups and index
        ' 1 in CodeGroups1; with groups Null, "A" and "B", A gets 2 and 1, B gets 3 and 2, and the
        ' Null group is skipped.
        Dim i As Integer = 1
        Dim iii As Integer
        rst = dbs.OpenRecordset(strSQL, Microsoft.Office.Interop.Access.Dao.RecordsetTypeEnum.dbOpenSnapshot)
        With rst
            Do While .EOF = False
                strTemp = "" & rst.Fields("strGroup").Value
                ' Null or empty groups are skipped here, as the fixed "no group" entry already
                ' covers them.
                If isTextOK(strTemp) Then
                    i = i + 1
                    iii = iii + 1
                    ReDim Preserve CodeGroups(i)
                    ReDim Preserve CodeGroups1(iii)
                    CodeGroups(i) = New MTGCComboBoxItem(strTemp, i.ToString, "", "")
                    CodeGroups1(iii) = New MTGCComboBoxItem(strTemp, iii.ToString, "", "")
                End If
                .MoveNext()
            Loop
        End With
        Try
            wksO = Nothing
            dbsO = Nothing
            rst.Close()
            rst = Nothing
            dbs.Close()
            dbs = Nothing
        Catch ex As Exception

        End Try


        cboGroups.Items.AddRange(CodeGroups)
        ' Shows the "all" text without setting SelectedIndex, so cboGroups_SelectedIndexChanged is
        ' not run from here.
        cboGroups.SelectedText = My.Resources.Texte.AssiCodeContainer_cbo0
        cboGroups1.Items.AddRange(CodeGroups1)
        cboGroups1.SelectedText = My.Resources.Texte.AssiCodeContainer_cbo01
    End Sub
    ''' <summary>
    ''' Fills ListCode with every description, sorted, and resets the description, the editor and
    ''' the group combo; memCode is selected but not read.
    ''' </summary>
    Public Sub FillFullList()
        Me.ListCode.Items.Clear()
        Me.txtDescription.Text = ""
        Me.SyntaxEdit1.Text = ""
        cboGroups1.Text = ""
        cboGroups1.SelectedText = My.Resources.Texte.AssiCodeContainer_cbo01

        Dim strPath As String = sAppPath & "AssiData2010.mdb"
        Dim strSQL As String = ""
        ' Rows with the same description appear once per row, as there is no GROUP BY or DISTINCT
        ' here.
        strSQL = "SELECT tbl_UserCode.strDescription, tbl_UserCode.memCode "
        strSQL += "FROM tbl_UserCode "
        strSQL += "ORDER BY tbl_UserCode.strDescription; "

        Dim dbsO As New Microsoft.Office.Interop.Access.Dao.DBEngine
        Dim wksO As Microsoft.Office.Interop.Access.Dao.Workspace
        Dim dbs As Microsoft.Office.Interop.Access.Dao.Database
        Dim rst As Microsoft.Office.Interop.Access.Dao.Recordset
        wksO = dbsO.Workspaces(0)
        dbs = wksO.OpenDatabase(strPath, False, False)

        rst = dbs.OpenRecordset(strSQL, Microsoft.Office.Interop.Access.Dao.RecordsetTypeEnum.dbOpenSnapshot)
        With rst
            Do While .EOF = False
                ListCode.Items.Add(rst.Fields("strDescription").Value)
                .MoveNext()
            Loop
        End With
        Try
            wksO = Nothing
            dbsO = Nothing
            rst.Close()
            rst = Nothing
            dbs.Close()
            dbs = Nothing
        Catch ex As Exception

        End Try

    End Sub
    ''' <summary>
    ''' strSuche goes into the SQL as given, so the caller must bracket the wildcards and double the
    ''' apostrophes first, as txtSearch_TextChanged does. The asterisks are Access LIKE wildcards, so
    ''' "abc" matches any description containing abc.
    ''' </summary>
    Public Sub FillSelList(ByVal strSuche As String)
        Me.ListCode.Items.Clear()
        Me.txtDescription.Text = ""
        Me.SyntaxEdit1.Text = ""
        cboGroups1.Text = ""
        cboGroups1.SelectedText = My.Resources.Texte.AssiCodeContainer_cbo01
        Dim strPath As String = sAppPath & "AssiData2010.mdb"
        Dim strSQL As String = ""
        strSQL = "SELECT tbl_UserCode.strDescription, tbl_UserCode.memCode "
        strSQL += "FROM tbl_UserCode "

        strSQL += "WHERE strDescription LIKE ('*" & strSuche & "*') "

        strSQL += "ORDER BY tbl_UserCode.strDescription "

        Dim dbsO As New Microsoft.Office.Interop.Access.Dao.DBEngine
        Dim wksO As Microsoft.Office.Interop.Access.Dao.Workspace
        Dim dbs As Microsoft.Office.Interop.Access.Dao.Database
        Dim rst As Microsoft.Office.Interop.Access.Dao.Recordset
        wksO = dbsO.Workspaces(0)
        dbs = wksO.OpenDatabase(strPath, False, False)

        rst = dbs.OpenRecordset(strSQL, Microsoft.Office.Interop.Access.Dao.RecordsetTypeEnum.dbOpenSnapshot)
        With rst
            Do While .EOF = False
                ListCode.Items.Add(rst.Fields("strDescription").Value)
                .MoveNext()
            Loop
        End With
        Try
            wksO = Nothing
            dbsO = Nothing
            rst.Close()
            rst = Nothing
            dbs.Close()
            dbs = Nothing
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Like FillSelList, but a row also matches when its code contains the text; the same escaping
    ''' by the caller is required, as txtSearch_TextChanged does.
    ''' </summary>
    Public Sub FillSelListCode(ByVal strSuche As String)
        Me.ListCode.Items.Clear()
        Me.txtDescription.Text = ""
        Me.SyntaxEdit1.Text = ""
        cboGroups1.Text = ""
        cboGroups1.SelectedText = My.Resources.Texte.AssiCodeContainer_cbo01
        Dim strPath As String = sAppPath & "AssiData2010.mdb"
        Dim strSQL As String = ""
        strSQL = "SELECT tbl_UserCode.strDescription, tbl_UserCode.memCode "
        strSQL += "FROM tbl_UserCode "
        ' Example: searching for Dim lists every snippet with Dim in its description or anywhere
        ' in its code.
        strSQL = strSQL & "WHERE strDescription LIKE ('*" & strSuche & "*')  OR memCode LIKE ('*" & strSuche & "*')"
        strSQL += "ORDER BY tbl_UserCode.strDescription "

        Dim dbsO As New Microsoft.Office.Interop.Access.Dao.DBEngine
        Dim wksO As Microsoft.Office.Interop.Access.Dao.Workspace
        Dim dbs As Microsoft.Office.Interop.Access.Dao.Database
        Dim rst As Microsoft.Office.Interop.Access.Dao.Recordset
        wksO = dbsO.Workspaces(0)
        dbs = wksO.OpenDatabase(strPath, False, False)

        rst = dbs.OpenRecordset(strSQL, Microsoft.Office.Interop.Access.Dao.RecordsetTypeEnum.dbOpenSnapshot)
        With rst
            Do While .EOF = False
                ListCode.Items.Add(rst.Fields("strDescription").Value)
                .MoveNext()
            Loop
        End With
        Try
            wksO = Nothing
            dbsO = Nothing
            rst.Close()
            rst = Nothing
            dbs.Close()
            dbs = Nothing
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Lists the descriptions whose group equals strSuche exactly, sorted.
    ''' </summary>
    Public Sub FillSelListGroup(ByVal strSuche As String)
        Me.ListCode.Items.Clear()
        Me.txtDescription.Text = ""
        Me.SyntaxEdit1.Text = ""
        cboGroups1.Text = ""
        cboGroups1.SelectedText = My.Resources.Texte.AssiCodeContainer_cbo01
        Dim strPath As String = sAppPath & "AssiData2010.mdb"
        Dim strSQL As String = ""
        strSQL = "SELECT tbl_UserCode.strGroup, tbl_UserCode.strDescription "
        strSQL += "FROM tbl_UserCode "
        ' Grouping by group and description gives each description of the group once, even when it
        ' has several rows.
        strSQL += "GROUP BY tbl_UserCode.strGroup, tbl_UserCode.strDescription "
        strSQL += "HAVING strGroup = ('" & Replace(strSuche, "'", "''") & "') "
        strSQL += "ORDER BY tbl_UserCode.strDescription; "

        Dim dbsO As New Microsoft.Office.Interop.Access.Dao.DBEngine
        Dim wksO As Microsoft.Office.Interop.Access.Dao.Workspace
        Dim dbs As Microsoft.Office.Interop.Access.Dao.Database
        Dim rst As Microsoft.Office.Interop.Access.Dao.Recordset
        wksO = dbsO.Workspaces(0)
        dbs = wksO.OpenDatabase(strPath, False, False)

        rst = dbs.OpenRecordset(strSQL, Microsoft.Office.Interop.Access.Dao.RecordsetTypeEnum.dbOpenSnapshot)
        With rst
            Do While .EOF = False
                ListCode.Items.Add(rst.Fields("strDescription").Value)
                .MoveNext()
            Loop
        End With
        Try
            wksO = Nothing
            dbsO = Nothing
            rst.Close()
            rst = Nothing
            dbs.Close()
            dbs = Nothing
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Lists the descriptions whose group is Null, which is what the second fixed entry of
    ''' cboGroups selects.
    ''' </summary>
    Public Sub FillSelListGroupLeer()
        Me.ListCode.Items.Clear()
        Me.txtDescription.Text = ""
        Me.SyntaxEdit1.Text = ""
        cboGroups1.Text = ""
        cboGroups1.SelectedText = My.Resources.Texte.AssiCodeContainer_cbo01
        Dim strPath As String = sAppPath & "AssiData2010.mdb"
        Dim strSQL As String = ""
        strSQL = "SELECT tbl_UserCode.strGroup, tbl_UserCode.strDescription "
        strSQL += "FROM tbl_UserCode "
        strSQL += "GROUP BY tbl_UserCode.strGroup, tbl_UserCode.strDescription "
        ' Only Null matches; a group stored as an empty string would not be listed here.
        strSQL += "HAVING strGroup  Is Null "
        strSQL += "ORDER BY tbl_UserCode.strDescription; "

        Dim dbsO As New Microsoft.Office.Interop.Access.Dao.DBEngine
        Dim wksO As Microsoft.Office.Interop.Access.Dao.Workspace
        Dim dbs As Microsoft.Office.Interop.Access.Dao.Database
        Dim rst As Microsoft.Office.Interop.Access.Dao.Recordset
        wksO = dbsO.Workspaces(0)
        dbs = wksO.OpenDatabase(strPath, False, False)

        rst = dbs.OpenRecordset(strSQL, Microsoft.Office.Interop.Access.Dao.RecordsetTypeEnum.dbOpenSnapshot)
        With rst
            Do While .EOF = False
                ListCode.Items.Add(rst.Fields("strDescription").Value)
                .MoveNext()
            Loop
        End With
        Try
            wksO = Nothing
            dbsO = Nothing
            rst.Close()
            rst = Nothing
            dbs.Close()
            dbs = Nothing
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' The shared iSelOption is set to the code container only while the options dialog is open and
    ''' is reset to OptionNone after it closes.
    ''' </summary>
    Private Sub btnOptions_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOptions.Click
        iSelOption = OptionsAuswahl.OptionCodeContainer
        Using Frm As New frmOptions
            Frm.ShowDialog()
        End Using
        iSelOption = OptionsAuswahl.OptionNone
    End Sub

    ''' <summary>
    ''' Draws the separator line only on the first loss of focus while bolLost is False, then sets
    ''' the flag so later losses do nothing.
    ''' </summary>
    Private Sub txtDummy_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtDummy.LostFocus
        If bolLost = True Then
        Else
            Call OnPaint(Nothing)
            bolLost = True
        End If
    End Sub

    ''' <summary>
    ''' Rejects a shortcut number that another description already uses and switches back to "none".
    ''' </summary>
    Private Sub cboShortcuts_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboShortcuts.SelectedIndexChanged
        Dim strSID As String = "0"
        ' Index 0 is the "none" entry, checked as "0", for which fnc_DlookupID always returns
        ' False.
        If cboShortcuts.SelectedIndex = 0 Then
        Else
            strSID = cboShortcuts.Text
        End If
        If fnc_DlookupID(strSID, Me.txtDescription.Text) Then
            MsgBox(GetMessageBoxMessage(My.Resources.Texte.cboIDSchonVorhanden), MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, My.Resources.Texte.AssiCodeContainerCaption)
            ' Setting index 0 runs this handler again with "0", which finds no duplicate, so it
            ' does not loop.
            cboShortcuts.SelectedIndex = 0
        End If
    End Sub

    ''' <summary>
    ''' Context menu version of btnCodefromClipboard; it is only enabled when SyntaxEdit1_MouseDown
    ''' found the clipboard text acceptable.
    ''' </summary>
    Private Sub PasteCodeFromClipboardToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles PasteCodeFromClipboardToolStripMenuItem.Click
        SyntaxEdit1.Text = Clipboard.GetText()
    End Sub
End Class
