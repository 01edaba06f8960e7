' Helpers of the tests: the add-in connected in the stand-in editor, its buttons, modal dialogs
' driven while they are shown, and registry values put back after a test.
Imports Microsoft.Vbe.Interop
Imports Microsoft.Office.Core

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Public Module AddIn
    ''' <summary>The add-in that Start connected last.</summary>
    Public Connected As GalriRia.DORVAFENTools2010Start

    ''' <summary>The host opened on a new file of that name in a folder of its own, the add-in connected.</summary>
    Public Function Start(ByVal fileName As String) As VBE
        Dim folder As String = IO.Path.Combine(IO.Path.GetTempPath(), "galriria-" & Guid.NewGuid().ToString("N"))
        IO.Directory.CreateDirectory(folder)
        Dim vbe As VBE = Host.Program.Open(IO.Path.Combine(folder, fileName))
        Connected = Host.Program.Connect(vbe)
        Return vbe
    End Function

    ''' <summary>The add-in's control with that tag, Nothing when it has none.</summary>
    Public Function Button(ByVal vbe As VBE, ByVal tag As String) As CommandBarControl
        For Each bar As CommandBar In vbe.CommandBars
            Dim found As CommandBarControl = bar.FindControl(Tag:=tag)
            If found IsNot Nothing Then Return found
        Next
        Return Nothing
    End Function

    ''' <summary>The captions of the add-in's menu.</summary>
    Public Function MenuCaptions(ByVal vbe As VBE) As List(Of String)
        Return vbe.CommandBars("DORVAFEN2010").Controls.Cast(Of CommandBarControl)().Select(Function(c) c.Caption).ToList()
    End Function

    ''' <summary>Runs act on the first form of type T once it is shown (a modal dialog included).</summary>
    Public Sub WhenShown(Of T As Form)(ByVal act As Action(Of T))
        Dim handler As EventHandler = Nothing
        handler = Sub(sender, e)
                      Dim f As T = Application.OpenForms.OfType(Of T)().FirstOrDefault(Function(x) x.Visible)
                      If f Is Nothing Then Return
                      RemoveHandler Application.Idle, handler
                      act(f)
                  End Sub
        AddHandler Application.Idle, handler
    End Sub

    ''' <summary>Runs the test with a registry value set (Nothing deletes it), then puts back what was there.</summary>
    Public Sub WithRegistryValue(ByVal keyPath As String, ByVal name As String, ByVal value As String, ByVal test As Action)
        WithRegistryKept(keyPath,
            Sub()
                Using key = Microsoft.Win32.Registry.CurrentUser.CreateSubKey(keyPath)
                    If value Is Nothing Then key.DeleteValue(name, False) Else key.SetValue(name, value)
                End Using
                test()
            End Sub)
    End Sub

    ''' <summary>The values of a registry key.</summary>
    Public Function RegistryValues(ByVal keyPath As String) As Dictionary(Of String, Object)
        Using key = Microsoft.Win32.Registry.CurrentUser.CreateSubKey(keyPath)
            Return key.GetValueNames().ToDictionary(Function(n) n, Function(n) key.GetValue(n))
        End Using
    End Function

    ''' <summary>Runs the test, then puts the key's values back as they were.</summary>
    Public Sub WithRegistryKept(ByVal keyPath As String, ByVal test As Action)
        Dim saved = RegistryValues(keyPath)
        Try
            test()
        Finally
            Using key = Microsoft.Win32.Registry.CurrentUser.CreateSubKey(keyPath)
                For Each name In key.GetValueNames().Except(saved.Keys)
                    key.DeleteValue(name)
                Next
                For Each value In saved
                    key.SetValue(value.Key, value.Value)
                Next
            End Using
        End Try
    End Sub

    ''' <summary>Clicks a control as the user does: a check box toggles, then its Click handlers run.</summary>
    Public Sub ClickOn(ByVal c As Control)
        GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(c, {EventArgs.Empty})
    End Sub

    ''' <summary>Fills the Access file with the tables Customers and Orders and the saved query
    ''' qryBigOrders (an SQLite view); dates stored as Mono.Data.Sqlite stores DateTime.</summary>
    Public Sub FillDemoDatabase(ByVal path As String)
        Dim db = New Microsoft.Office.Interop.Access.Dao.DBEngine().Workspaces(0).OpenDatabase(path)
        For Each sql As String In {"CREATE TABLE Customers (ID COUNTER, Name TEXT(50), City TEXT(50))",
                "INSERT INTO Customers (Name, City) VALUES ('Miller', 'Berlin'), ('Smith', 'Hamburg')",
                "CREATE TABLE Orders (OrderID COUNTER, CustomerID LONG, OrderDate DATETIME, Amount CURRENCY, Paid YESNO, Note MEMO)",
                "INSERT INTO Orders (CustomerID, OrderDate, Amount, Paid) VALUES (1, '2024-02-10 00:00:00', 120.5, 1), " &
                    "(1, '2024-03-05 00:00:00', 80, 0), (1, '2024-04-01 00:00:00', 200.25, 1), (2, '2024-03-20 00:00:00', 50, 1)",
                "CREATE VIEW qryBigOrders AS SELECT OrderID, CustomerID, Amount" & vbCrLf & "FROM Orders" & vbCrLf & "WHERE Amount > 100"}
            db.Execute(sql)
        Next
        db.Close()
    End Sub

    ''' <summary>Runs the test answering Yes to every message box it shows; returns their texts (Mono's
    ''' message box form keeps its text in the field msgbox_text).</summary>
    Public Function AnswerMessageBoxes(ByVal test As Action) As List(Of String)
        Dim texts As New List(Of String)
        Dim handler As EventHandler =
            Sub(sender, e)
                For Each f As Form In Application.OpenForms.Cast(Of Form)().Where(Function(x) x.Visible AndAlso x.DialogResult = DialogResult.None AndAlso x.GetType().Name.Contains("MessageBox")).ToList()
                    texts.Add(CStr(f.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(f)))
                    f.DialogResult = DialogResult.Yes
                Next
            End Sub
        AddHandler Application.Idle, handler
        Try
            test()
        Finally
            RemoveHandler Application.Idle, handler
        End Try
        Return texts
    End Function
End Module
