' The add-in's toolbar and menu in the Access, Excel and Word editor, in English and
' German, released on shutdown.
Public Class StartTests
    ''' <summary>
    ''' The full Access menu in order; the Excel and Word test expects this list without three of
    ''' its items.
    ''' </summary>
    Private ReadOnly AccessItems As String() = {"Code Container", "Add to Code Container", "MsgBox Assistant", "Query String Builder",
        "Domain Function Assistant", "TaskDialog Assistant", "Procedure Assistant", "Recordset Assistant", "File and Folder Dialog Assistant",
        "Font and Color Dialog Assistant", "Special Folders", "Clear Immediate window", "Options", "Info"}

    <Fact>
    Public Sub AccessGetsToolbarAndEveryMenuItem()
        ' Language "0" gives the English captions that these lists hold.
        WithRegistryValue("Software\\DORVAFEN\\GalriRia\\Start", "Language", "0",
            Sub()
                Dim vbe = Start("demo.mdb")
                Dim toolbar = vbe.CommandBars("DORVAFEN Tools 2010")
                Assert.True(toolbar.Visible)
                ' The toolbar holds just these two buttons, in this order.
                Assert.Equal({"Clear Immediate window", "Options"}, toolbar.Controls.Cast(Of Microsoft.Office.Core.CommandBarControl)().Select(Function(c) c.Caption))
                Assert.Equal(AccessItems, MenuCaptions(vbe))
                Assert.NotNull(GalriRia.basGeneral.accessApplication)
                ' After disconnecting, the add-in must have dropped its Access application and its
                ' info button.
                Host.Program.Disconnect(Connected)
                Assert.Null(GalriRia.basGeneral.accessApplication)
                Assert.Null(GalriRia.basGeneral.CommandBarButtonInfo)
            End Sub)
    End Sub

    <Fact>
    Public Sub ExcelAndWordMenusLackTheAccessOnlyItems()
        WithRegistryValue("Software\\DORVAFEN\\GalriRia\\Start", "Language", "0",
            Sub()
                ' Each host is started in turn, and its menu is checked on its own.
                For Each file In {"demo.xlsm", "demo.docm"}
                    Dim vbe = Start(file)
                    ' Except keeps the order of the remaining items, so the menu must keep the
                    ' Access order with those three left out.
                    Assert.Equal(AccessItems.Except({"Query String Builder", "Domain Function Assistant", "TaskDialog Assistant"}), MenuCaptions(vbe))
                Next
            End Sub)
    End Sub

    <Fact>
    Public Sub LanguageOneGivesGermanCaptions()
        ' Language "1" switches the captions to German, so Options and Clear Immediate window
        ' appear translated.
        WithRegistryValue("Software\\DORVAFEN\\GalriRia\\Start", "Language", "1",
            Sub()
                Dim vbe = Start("demo.mdb")
                Assert.Contains("Optionen", MenuCaptions(vbe))
                Assert.Contains("Direktfenster leeren", MenuCaptions(vbe))
            End Sub)
    End Sub
End Class
