' The domain function assistant in Access builds DSum with two criteria over the Orders
' table, Test shows the sum of the matching rows, Copy and Insert give the same code with the TB
' replacement module; the JP replacement renames DSum; a criterion that cannot be built is reported
' on its page; Test of DMax over a date field shows a date.
Public Class DomainAssiTests
    Private Const Options As String = "Software\\DORVAFEN\\GalriRia\\Options"

    ''' <summary>Chooses the table Orders, the function and the field, sets the criteria when given,
    ''' and goes on to the built expression.</summary>
    Private Sub BuildOnOrders(ByVal f As GalriRia.frmAssiDomaene, ByVal dFunction As String, ByVal field As String, Optional ByVal criteria As Action = Nothing)
        f.lstTableQuery.SelectedItem = "Orders"
        f.btnNext.PerformClick()
        f.cboDFunction.Text = dFunction
        f.cboField.Text = field
        If criteria IsNot Nothing Then
            ' ClickOn toggles the check box and runs its Click handlers as a user's click does, so
            ' the criteria controls react as they would for a user.
            ClickOn(f.chkUseKriterium)
            criteria()
        End If
        f.btnNext.PerformClick()
    End Sub

    <Fact>
    Public Sub DSumWithTwoCriteriaIsTestedAndInsertedWithBasLookup()
        ' The three values are set from the outside in: UseReplacement 1, UseJP 0, UseTB 1. Each
        ' key's values are put back afterwards, innermost first.
        WithRegistryValue(Options, "UseReplacement", "1", Sub() WithRegistryValue(Options, "UseJP", "0", Sub() WithRegistryValue(Options, "UseTB", "1",
            Sub()
                Dim vbe = Start("demo.mdb")
                FillDemoDatabase(vbe.ActiveVBProject.FileName)
                Dim expression As String = Nothing
                WhenShown(Of GalriRia.frmAssiDomaene)(
                    Sub(f)
                        BuildOnOrders(f, "DSum", "Amount",
                            Sub()
                                f.op1.PerformClick()
                                f.cboCriteria0.Text = "CustomerID" : f.cboOperator0.Text = "=" : f.txtAusdruck0.Text = "1"
                                f.cboOrAnd1.Text = "And"
                                ' The text "2024-03-01" is expected in the expression as the date
                                ' literal #03/01/2024#.
                                f.cboCriteria1.Text = "OrderDate" : f.cboOperator1.Text = ">=" : f.txtAusdruck1.Text = "2024-03-01"
                            End Sub)
                        expression = f.txtAusgabe.Text
                        f.btnTest.PerformClick()
                        f.cmdCopy.PerformClick()
                        f.btnInsert.PerformClick()
                    End Sub)
                Dim messages = AnswerMessageBoxes(Sub() Button(vbe, "DORVAFENTools2010_DomainEditor").Execute())

                Assert.Equal("DSum (""[Amount]"", ""[Orders]"", ""[CustomerID] = 1 And [OrderDate] >= #03/01/2024#"")", expression)
                ' Worked sum: rows with CustomerID 1 and OrderDate on or after 2024-03-01 are 80
                ' (03-05) and 200.25 (04-01), giving 280.25. The 120.5 row is excluded by its date
                ' and the 50 row by its customer. CStr formats the number by the current culture.
                Assert.Equal({GalriRia.My.Resources.Texte.strResult & " " & CStr(280.25)}, messages)
                ' With the TB replacement, the inserted line assigns to var and calls tSum instead
                ' of DSum, and basLookup is added with the resource's text.
                Assert.Contains("' Created by DORVAFEN Tools 2010" & vbCrLf & "var = tSum (""[Amount]"", ""[Orders]"", ""[CustomerID] = 1 And [OrderDate] >= #03/01/2024#"")",
                    vbe.ActiveCodePane.CodeModule.Text)
                Assert.Contains(Clipboard.GetText(), vbe.ActiveCodePane.CodeModule.Text)
                Assert.Contains("var = tSum (", Clipboard.GetText())
                Dim bas = vbe.ActiveVBProject.VBComponents.Item("basLookup").CodeModule
                Assert.Equal(GalriRia.My.Resources.Resources.basLookup.Replace(vbCrLf, vbLf), bas.Lines(1, bas.CountOfLines).Replace(vbCrLf, vbLf))
            End Sub)))
    End Sub

    <Fact>
    Public Sub JPReplacementTurnsDSumIntoRstSum()
        ' With UseJP 1 and UseTB 0, DSum becomes rstSum and the module basDReplacements is added.
        ' Without criteria, only the field and table arguments appear.
        WithRegistryValue(Options, "UseReplacement", "1", Sub() WithRegistryValue(Options, "UseJP", "1", Sub() WithRegistryValue(Options, "UseTB", "0",
            Sub()
                Dim vbe = Start("demo.mdb")
                FillDemoDatabase(vbe.ActiveVBProject.FileName)
                WhenShown(Of GalriRia.frmAssiDomaene)(
                    Sub(f)
                        BuildOnOrders(f, "DSum", "Amount")
                        f.btnInsert.PerformClick()
                    End Sub)
                Button(vbe, "DORVAFENTools2010_DomainEditor").Execute()
                Assert.Contains("var = rstSum (""[Amount]"", ""[Orders]"")", vbe.ActiveCodePane.CodeModule.Text)
                Assert.NotNull(vbe.ActiveVBProject.VBComponents.Item("basDReplacements"))
            End Sub)))
    End Sub

    <Fact>
    Public Sub ACriterionThatCannotBeBuiltIsReportedAndTheCriteriaPageStays()
        Dim vbe = Start("demo.mdb")
        FillDemoDatabase(vbe.ActiveVBProject.FileName)
        Dim pages As New List(Of Boolean)
        WhenShown(Of GalriRia.frmAssiDomaene)(
            Sub(f)
                BuildOnOrders(f, "DSum", "Amount",
                    Sub()
                        ' "March" cannot be read as a date for OrderDate. The next attempt uses
                        ' "Shipped", a field Orders lacks. Each failure must show one message and
                        ' leave the criteria page visible, giving exactly two messages.
                        f.cboCriteria0.Text = "OrderDate" : f.cboOperator0.Text = ">=" : f.txtAusdruck0.Text = "March"
                    End Sub)
                pages.Add(f.Page2.Visible)
                f.cboCriteria0.Text = "Shipped" : f.txtAusdruck0.Text = "1"
                f.btnNext.PerformClick()
                pages.Add(f.Page2.Visible)
                f.Close()
            End Sub)
        Dim messages = AnswerMessageBoxes(Sub() Button(vbe, "DORVAFENTools2010_DomainEditor").Execute())
        Assert.Equal(2, messages.Count)
        Assert.Equal({True, True}, pages)
    End Sub

    <Fact>
    Public Sub TestOfDMaxOverADateFieldShowsADate()
        Dim vbe = Start("demo.mdb")
        FillDemoDatabase(vbe.ActiveVBProject.FileName)
        WhenShown(Of GalriRia.frmAssiDomaene)(
            Sub(f)
                BuildOnOrders(f, "DMax", "OrderDate")
                f.btnTest.PerformClick()
                f.Close()
            End Sub)
        Dim messages = AnswerMessageBoxes(Sub() Button(vbe, "DORVAFENTools2010_DomainEditor").Execute())
        ' The latest OrderDate is 2024-04-01; the message must show it as a date in the current
        ' culture's format, not as a number.
        Assert.Equal({GalriRia.My.Resources.Texte.strResult & " " & CStr(#4/1/2024#)}, messages)
    End Sub
End Class
