' The code-container database made at load, the code container, adding the
' procedure at the cursor, and the lookup and insert of a hotkey. Each test keeps its snippets in a
' database of its own, made by the load's own step.
Imports Microsoft.Vbe.Interop
Imports Texte = GalriRia.My.Resources.Texte

Public Class CodeContainerTests
    ''' <summary>The host with the add-in connected, its database step run again on a new folder.</summary>
    Private Function StartWithOwnDatabase() As VBE
        ' Start runs the add-in's load step, which makes its database in the add-in's own folder.
        ' The test then points sAppPath at a fresh temp folder and runs the make step again, so
        ' snippets saved by one test never appear in another.
        Dim vbe = Start("demo.mdb")
        ' The trailing backslash is needed because file names are appended straight onto sAppPath,
        ' as in sAppPath & "AssiData2010.mdb" further down.
        GalriRia.basGeneral.sAppPath = IO.Path.Combine(IO.Path.GetTempPath(), "galriria-" & Guid.NewGuid().ToString("N")) & "\"
        IO.Directory.CreateDirectory(GalriRia.basGeneral.sAppPath)
        GalriRia.basGeneral.fnc_MakeDB()
        Return vbe
    End Function

    ''' <summary>Opens the code container from the menu, runs act on it, closes it; returns the messages shown.</summary>
    Private Function InCodeContainer(ByVal vbe As VBE, ByVal act As Action(Of GalriRia.frmCodeContainer)) As List(Of String)
        ' The Idle handler of AnswerMessageBoxes is added before the one of WhenShown, and both
        ' are in place before Execute shows the form. While the container is open, its buttons'
        ' message boxes are answered Yes and their texts collected in order, and act runs. Close
        ' then ends the dialog so Execute can return.
        Return AnswerMessageBoxes(
            Sub()
                WhenShown(Of GalriRia.frmCodeContainer)(Sub(f)
                                                             act(f)
                                                             f.Close()
                                                         End Sub)
                ' WhenShown must be registered before this call so that its Idle handler is
                ' already waiting when the form appears.
                Button(vbe, "DORVAFENTools2010_CodeContainer").Execute()
            End Sub)
    End Function

    Private Function Combo(ByVal f As Form, ByVal name As String) As ComboBox
        ' Find with True also searches nested containers. Index 0 assumes a control of that name
        ' exists; otherwise the call throws.
        Return CType(f.Controls.Find(name, True)(0), ComboBox)
    End Function

    Private Function Listed(ByVal f As GalriRia.frmCodeContainer) As String
        ' Joins the list items with "|" in their displayed order, e.g. "apple|banana|Zebra", so
        ' assertions check order as well as contents.
        Return String.Join("|", f.ListCode.Items.Cast(Of Object)())
    End Function

    ''' <summary>Types a new snippet into the code container and saves it.</summary>
    Private Sub Save(ByVal f As GalriRia.frmCodeContainer, ByVal description As String, ByVal code As String, ByVal group As String, Optional ByVal shortcut As Integer = 0)
        f.txtDescription.Text = description
        f.SyntaxEdit1.Text = code
        ' Text rather than SelectedItem, so a group that does not yet exist, such as "Demo", can
        ' be typed in. Nothing leaves the combo untouched and the snippet gets no group, which the
        ' form later shows as "(No group)".
        If group IsNot Nothing Then Combo(f, "cboGroups1").Text = group
        Combo(f, "cboShortcuts").SelectedIndex = shortcut
        ' PerformClick runs the Save handler at once; the "saved" message it shows is answered by
        ' the AnswerMessageBoxes handler.
        f.btnSave.PerformClick()
    End Sub

    <Fact>
    Public Sub LoadMakesTheDatabaseAndASecondLoadKeepsItsRows()
        ' The load step must have left AssiData2010.mdb beside the add-in assembly. The row
        ' inserted into the test's own file must then survive a second make step as the only row,
        ' so an existing file is neither replaced nor given more rows.
        StartWithOwnDatabase()
        Assert.True(IO.File.Exists(IO.Path.Combine(IO.Path.GetDirectoryName(GetType(GalriRia.DORVAFENTools2010Start).Assembly.Location), "AssiData2010.mdb")))
        Dim file As String = GalriRia.basGeneral.sAppPath & "AssiData2010.mdb"
        Dim db = New Microsoft.Office.Interop.Access.Dao.DBEngine().OpenDatabase(file)
        db.Execute("INSERT INTO tbl_UserCode (strDescription, memCode) VALUES ('Kept', 'Beep')")
        db.Close()
        GalriRia.basGeneral.fnc_MakeDB()
        db = New Microsoft.Office.Interop.Access.Dao.DBEngine().OpenDatabase(file)
        Dim rows = db.OpenRecordset("tbl_UserCode")
        Assert.Equal({"Kept", "Beep"}, {rows.Fields("strDescription").Value, rows.Fields("memCode").Value})
        Assert.Equal(1, rows.RecordCount)
        db.Close()
    End Sub

    <Fact>
    Public Sub CodeContainerSavesShowsChangesDeletesPastesCopiesAndInserts()
        Dim vbe = StartWithOwnDatabase()
        Dim seen As New List(Of String)
        Dim messages = InCodeContainer(vbe,
            Sub(f)
                ' Message trace: two saves give two "saved" texts. Shortcut 3 is already held by
                ' Greeting, so choosing it for Counter shows the "already in use" text and resets
                ' the combo to cboNoneKey. Saving the changed code gives "changed", and deleting
                ' Greeting gives a confirmation then "deleted". The second delete, of a
                ' description no longer stored, gives only the confirmation.
                Save(f, "Greeting", "MsgBox ""Hi""", "Demo", 3)
                Save(f, "Counter", "Debug.Print 1", Nothing)
                f.ListCode.SelectedItem = "Counter"
                seen.Add(f.SyntaxEdit1.Text & "/" & Combo(f, "cboGroups1").Text)
                Combo(f, "cboShortcuts").SelectedIndex = 3
                seen.Add(Combo(f, "cboShortcuts").Text)
                f.SyntaxEdit1.Text = "Debug.Print 2"
                f.btnSave.PerformClick()
                f.ListCode.SelectedItem = "Greeting"
                f.btnDelete.PerformClick()
                f.txtDescription.Text = "Greeting"
                f.btnDelete.PerformClick()
                seen.Add(Listed(f))
                Clipboard.SetText("Beep")
                f.btnCodefromClipboard.PerformClick()
                seen.Add(f.SyntaxEdit1.Text)
                f.ListCode.SelectedItem = "Counter"
                f.cmdCopy.PerformClick()
            End Sub)
        Assert.Equal({"Debug.Print 1/(No group)", Texte.cboNoneKey, "Counter", "Beep"}, seen)
        ' The resource holds a literal backslash-n, which appears as a CRLF line break in the
        ' shown text; hence the Replace.
        Assert.Equal({Texte.AssiCodeContainer_Gespeichert, Texte.AssiCodeContainer_Gespeichert, Texte.cboIDSchonVorhanden.Replace("\n", vbCrLf),
                      Texte.AssiCodeContainer_Geaendert, Texte.AssiCodeContainer_DelDS, Texte.AssiCodeContainer_Geloescht, Texte.AssiCodeContainer_DelDS}, messages)
        ' The Copy click put the selected Counter snippet on the clipboard, with its code as saved
        ' after the change.
        Assert.Equal("Debug.Print 2", Clipboard.GetText())
        ' A second opening inserts the changed Counter code. It is expected on its own line after
        ' the demo procedure's Debug.Print "Hello" and before its End Sub.
        InCodeContainer(vbe, Sub(f)
                                 f.ListCode.SelectedItem = "Counter"
                                 f.btnInsert.PerformClick()
                             End Sub)
        Assert.Contains("    Debug.Print ""Hello""" & vbCrLf & "Debug.Print 2" & vbCrLf & "End Sub", vbe.ActiveCodePane.CodeModule.Text)
    End Sub

    <Fact>
    Public Sub SearchLooksInDescriptionsOrAlsoInTheCode()
        Dim vbe = StartWithOwnDatabase()
        Dim found As New List(Of String)
        InCodeContainer(vbe,
            Sub(f)
                ' "memo" matches "Memo box" by its description and "beep" only by its code, while
                ' the code search box is left as the form opens it. Matching ignores case, and the
                ' list is sorted ignoring case: "beep|Memo box".
                Save(f, "Memo box", "MsgBox 1", Nothing)
                Save(f, "beep", "' after the memo", Nothing)
                ' The list is read right after the text changes, so filtering happens as the text
                ' is typed, with no button.
                f.txtSearch.Text = "memo"
                found.Add(Listed(f))
                f.chkSearchAlsoInCode.Checked = False
                f.txtSearch.Text = "mem"
                found.Add(Listed(f))
                ' Wildcards in a description or the search are plain characters.
                Save(f, "2 by 3", "Debug.Print 23", Nothing)
                ' If * were treated as a wildcard, "2*3" would also match "2 by 3"; the expected
                ' list holds only "2*3".
                Save(f, "2*3", "Debug.Print 6", Nothing)
                f.txtSearch.Text = "2*3"
                found.Add(Listed(f))
                f.ListCode.SelectedItem = "2*3"
                found.Add(f.SyntaxEdit1.Text)
            End Sub)
        Assert.Equal({"beep|Memo box", "Memo box", "2*3", "Debug.Print 6"}, found)
    End Sub

    <Fact>
    Public Sub GroupFilterListsAGroupOrTheSnippetsWithoutOne()
        Dim vbe = StartWithOwnDatabase()
        Dim found As New List(Of String)
        InCodeContainer(vbe,
            Sub(f)
                ' The unfiltered list is sorted ignoring case: "apple|banana|Zebra". Group index 1
                ' then lists the snippets without a group (banana, Zebra), and index 2 lists the
                ' group "Fruit" (apple).
                Save(f, "Zebra", "Beep", Nothing)
                Save(f, "apple", "Beep", "Fruit")
                Save(f, "banana", "Beep", Nothing)
                found.Add(Listed(f))
                Combo(f, "cboGroups").SelectedIndex = 1
                found.Add(Listed(f))
                Combo(f, "cboGroups").SelectedIndex = 2
                found.Add(Listed(f))
            End Sub)
        Assert.Equal({"apple|banana|Zebra", "banana|Zebra", "apple"}, found)
    End Sub

    <Fact>
    Public Sub AddToCodeContainerSavesTheProcedureAtTheCursor()
        Dim vbe = StartWithOwnDatabase()
        vbe.ActiveCodePane.SetSelection(5, 3, 5, 3)
        Dim shown As String = ""
        ' The first dialog arrives filled with the procedure at the cursor and "Hello" as its
        ' description; only the group is set. The second WhenShown is registered only after the
        ' first Execute returns, so it cannot catch the first dialog.
        AnswerMessageBoxes(
            Sub()
                WhenShown(Of GalriRia.frmAddCodeContainer)(Sub(f)
                                                                Combo(f, "cboGroups1").Text = "Tools"
                                                                f.btnSave.PerformClick()
                                                            End Sub)
                Button(vbe, "DORVAFENTools2010_CodeContainerAdd").Execute()
                ' A description with a wildcard is a new snippet, not the one it matches as a pattern.
                WhenShown(Of GalriRia.frmAddCodeContainer)(Sub(f)
                                                                ' If "H*" were used as a pattern it would match and
                                                                ' overwrite "Hello"; the expected list "H*|Hello"
                                                                ' shows two entries.
                                                                f.txtDescription.Text = "H*"
                                                                f.SyntaxEdit1.Text = "Beep"
                                                                f.btnSave.PerformClick()
                                                            End Sub)
                Button(vbe, "DORVAFENTools2010_CodeContainerAdd").Execute()
            End Sub)
        InCodeContainer(vbe, Sub(f)
                                 f.ListCode.SelectedItem = "Hello"
                                 shown = Listed(f) & ":" & f.SyntaxEdit1.Text & ":" & Combo(f, "cboGroups1").Text
                             End Sub)
        ' The stored code is the whole procedure, including the line break after End Sub, and its
        ' group is "Tools".
        Assert.Equal("H*|Hello:Public Sub Hello()" & vbCrLf & "    Debug.Print ""Hello""" & vbCrLf & "End Sub" & vbCrLf & ":Tools", shown)
    End Sub

    <Fact>
    Public Sub HotkeyLookupGivesTheSnippetOfItsShortcutAndInsertsIt()
        Dim vbe = StartWithOwnDatabase()
        InCodeContainer(vbe, Sub(f)
                                 ' Shortcut indices 4 and 5 are saved. The lookup by 4 must return
                                 ' only Greeting's code, and InsertText places it before End Sub,
                                 ' as the Insert button does.
                                 Save(f, "Greeting", "MsgBox ""Hi""", Nothing, 4)
                                 Save(f, "Other", "Beep", Nothing, 5)
                             End Sub)
        Dim code As String = GalriRia.basGeneral.frmStart.fnc_GetCode(4)
        Assert.Equal("MsgBox ""Hi""", code)
        GalriRia.basGeneral.frmStart.InsertText(code)
        Assert.Contains("    Debug.Print ""Hello""" & vbCrLf & "MsgBox ""Hi""" & vbCrLf & "End Sub", vbe.ActiveCodePane.CodeModule.Text)
    End Sub
End Class
