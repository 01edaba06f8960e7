' The query string builder in Access lists the saved queries and inserts the chosen one's SQL
' as VBA string lines.
Public Class QueryStringTests
    <Fact>
    Public Sub InsertPutsTheQuerysSqlAsStringLines()
        Dim vbe = Start("demo.mdb")
        FillDemoDatabase(vbe.ActiveVBProject.FileName)
        Dim listed As String() = Nothing
        WhenShown(Of GalriRia.frmQueryString)(
            Sub(f)
                ' Only the view qryBigOrders is listed; the tables Customers and Orders are not.
                listed = f.lstQueries.Items.Cast(Of String)().ToArray()
                f.lstQueries.SelectedIndex = 0
                f.btnInsert.PerformClick()
                f.Close()
            End Sub)
        Button(vbe, "DORVAFENTools2010_QueryStringBuilder").Execute()

        Assert.Equal({"qryBigOrders"}, listed)
        ' Each CRLF-separated line of the view's SQL becomes its own strSQL line ending in a
        ' space. The last line is expected with a semicolon added.
        Assert.Contains(String.Join(vbCrLf, {"' Created by DORVAFEN Tools 2010", "' SQL Text from Query: ""qryBigOrders""", "",
            "Dim strSQL As String", "", "strSQL = ""SELECT OrderID, CustomerID, Amount """, "strSQL = strSQL & ""FROM Orders """,
            "strSQL = strSQL & ""WHERE Amount > 100; """}), vbe.ActiveCodePane.CodeModule.Text)
    End Sub
End Class
