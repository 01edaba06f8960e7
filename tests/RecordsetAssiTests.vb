' The recordset assistant in Access builds the DAO and the ADO loop with the real field names
' of a table of the current database and of a table of an external file from the recent-files list;
' leaving SQL mode without a table or query builds no code.
Public Class RecordsetAssiTests
    ''' <summary>
    ''' Registry key of the recent-files list; the test writes List1 to List8 under it, with the
    ''' external file as List1 and the other seven entries empty.
    ''' </summary>
    Private Const Mru As String = "Software\\DORVAFEN\\DORVAFENTools2010\\MRU"

    <Fact>
    Public Sub LoopsOverTheChosenTablesFieldsInTheCurrentAndAnExternalDatabase()
        ' The demo database is filled before it is copied, so the external file gets Customers and
        ' Orders from the copy and then Articles from the next line, which gives the three names
        ' expected in listed.
        Dim vbe = Start("demo.mdb")
        FillDemoDatabase(vbe.ActiveVBProject.FileName)
        Dim external As String = IO.Path.Combine(IO.Path.GetDirectoryName(vbe.ActiveVBProject.FileName), "external.mdb")
        IO.File.Copy(vbe.ActiveVBProject.FileName, external)
        ' Articles has exactly the two fields ArtNo and Price, which the external DAO loop must
        ' print in that order.
        Call New Microsoft.Office.Interop.Access.Dao.DBEngine().OpenDatabase(external).Execute("CREATE TABLE Articles (ArtNo TEXT(10), Price DOUBLE)")
        ' These are only filled inside the form handler and are checked after the button run
        ' returns.
        Dim dao As String = Nothing, ado As String = Nothing, externalDao As String = Nothing, listed As String() = Nothing
        Dim test As Action =
            Sub()
                ' The handler's steps run in order: Customers in current-database DAO mode, then
                ' the same table in ADO mode, then external mode with DAO before the file is
                ' chosen.
                WhenShown(Of GalriRia.frmRecordsetEditor)(
                    Sub(f)
                        f.cboTables.SelectedItem = "Customers"
                        dao = f.SyntaxEdit1.Text
                        f.opADO.PerformClick()
                        ado = f.SyntaxEdit1.Text
                        f.opExternal.PerformClick()
                        f.opDAO.PerformClick()
                        ' Index 0 is List1, the external file and the only entry in the list, so
                        ' choosing it loads that file's tables into cboTables.
                        CType(f.Controls.Find("cboVorhanden", True)(0), ComboBox).SelectedIndex = 0
                        listed = f.cboTables.Items.Cast(Of String)().ToArray()
                        f.cboTables.SelectedItem = "Articles"
                        externalDao = f.SyntaxEdit1.Text
                        ' Insert writes the external DAO text into the active code pane, which the
                        ' last assertion looks for.
                        f.btnInsert.PerformClick()
                    End Sub)
                Button(vbe, "DORVAFENTools2010_Recordset").Execute()
            End Sub
        ' The recent-files list holds only the external file; put back what was there.
        Enumerable.Range(1, 8).Aggregate(test, Function(t, i) Sub() WithRegistryValue(Mru, "List" & i, If(i = 1, external, Nothing), t))()

        ' DAO on the current database opens CurrentDb() and prints one line for each field of
        ' Customers (ID, Name, City), with a space before the comma in OpenRecordset.
        Assert.Contains(String.Join(vbCrLf, {"    Set dbs = CurrentDb() ", "    Set rst = dbs.OpenRecordset(""Customers"" , dbOpenDynaset)", "",
            "    Do While Not rst.EOF", "        Debug.Print rst.Fields(""ID"")", "        Debug.Print rst.Fields(""Name"")", "        Debug.Print rst.Fields(""City"")",
            "        rst.MoveNext", "    Loop"}), dao)
        ' ADO builds a SELECT on the bracketed table name and opens it over
        ' CurrentProject.Connection.
        Assert.Contains(String.Join(vbCrLf, {"    strSQL = ""SELECT * FROM [Customers]; """, "    cnn.Open CurrentProject.Connection", "",
            "    rst.Open strSQL, cnn, adOpenDynamic, adLockOptimistic ", "", "    Do While Not rst.EOF", "        Debug.Print rst.Fields(""ID"")"}), ado)
        ' The external file must list exactly these three tables and in this order.
        Assert.Equal({"Articles", "Customers", "Orders"}, listed)
        ' The external loop opens the file through Workspaces(0) with its full path written
        ' literally.
        Assert.Contains(String.Join(vbCrLf, {"    Set dbs = Workspaces(0).OpenDatabase(""" & external & """)", "    Set rst = dbs.OpenRecordset(""Articles"" , dbOpenDynaset)", "",
            "    Do While Not rst.EOF", "        Debug.Print rst.Fields(""ArtNo"")", "        Debug.Print rst.Fields(""Price"")", "        rst.MoveNext"}), externalDao)
        ' Trailing whitespace is trimmed because the module need not keep the editor's trailing
        ' line end.
        Assert.Contains(externalDao.TrimEnd(), vbe.ActiveCodePane.CodeModule.Text)
    End Sub

    <Fact>
    Public Sub LeavingSqlModeWithoutASourceBuildsNoCode()
        Dim vbe = Start("demo.mdb")
        FillDemoDatabase(vbe.ActiveVBProject.FileName)
        Dim code As String = Nothing
        WhenShown(Of GalriRia.frmRecordsetEditor)(
            Sub(f)
                ' Two clicks turn SQL mode on and then off again, leaving no table or query
                ' chosen.
                ClickOn(f.chkUseSQL)
                ClickOn(f.chkUseSQL)
                ' Changing the recordset name rebuilds the text, which must still be empty without
                ' a source.
                f.txtRST.Text = "rs"
                code = f.SyntaxEdit1.Text
                f.Close()
            End Sub)
        ' No message box may appear during the whole run.
        Assert.Empty(AnswerMessageBoxes(Sub() Button(vbe, "DORVAFENTools2010_Recordset").Execute()))
        Assert.Equal("", code)
    End Sub
End Class
