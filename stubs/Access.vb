' Stand-in for Access's object model (Microsoft.Office.Interop.Access): the application with a
' database file open, its VBA editor, its tables and saved queries, its ADO connection and Eval
' of domain functions, all over the file as SQLite (AccessSql). GetObject finds the application
' that has a file open, as GetObject(path) does for a running Access.
Imports System.Text.RegularExpressions

Namespace Microsoft.Office.Interop.Access
    Public Enum AcSysCmdAction
        acSysCmdAccessVer = 7
    End Enum

    Public Class Application
        Private Shared ReadOnly Running As New List(Of Application)

        Public ReadOnly Property VBE As Microsoft.Vbe.Interop.VBE
        Public ReadOnly Property FileName As String
        Private mConnection As ADODB.Connection

        ''' <summary>Access with the file open in its VBA editor.</summary>
        Public Sub New(ByVal fileName As String, ByVal vbe As Microsoft.Vbe.Interop.VBE)
            Me.FileName = fileName
            Me.VBE = vbe
            Running.Add(Me)
        End Sub

        ''' <summary>The running Access that has the file open, or Nothing.</summary>
        Public Shared Function FromFile(ByVal fileName As String) As Application
            Return Running.LastOrDefault(Function(a) String.Equals(IO.Path.GetFullPath(a.FileName), IO.Path.GetFullPath(fileName), StringComparison.OrdinalIgnoreCase))
        End Function

        Public Function SysCmd(ByVal Action As AcSysCmdAction, Optional ByVal Argument2 As Object = Nothing, Optional ByVal Argument3 As Object = Nothing) As Object
            If Action = AcSysCmdAction.acSysCmdAccessVer Then Return "14.0"
            Return Nothing
        End Function

        Public Function CurrentDb() As Dao.Database
            Return New Dao.DBEngine().OpenDatabase(FileName)
        End Function

        Public ReadOnly Property CurrentData As CurrentData
            Get
                Return New CurrentData(FileName)
            End Get
        End Property

        ''' <summary>The project, with one ADO connection to the file for the whole session.</summary>
        Public ReadOnly Property CurrentProject As CurrentProject
            Get
                If mConnection Is Nothing Then
                    mConnection = New ADODB.Connection
                    mConnection.Open("Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" & FileName)
                End If
                Return New CurrentProject With {.Connection = mConnection}
            End Get
        End Property

        ''' <summary>Evaluates a domain function, e.g. DSum ("[Amount]", "[Orders]", "[Qty] > 5"),
        ''' over the file's rows; a result without rows is Null (Nothing).</summary>
        Public Function Eval(ByVal StringExpr As String) As Object
            Dim m As Match = Regex.Match(StringExpr, "^\s*(\w+)\s*\((.*)\)\s*$", RegexOptions.Singleline)
            If Not m.Success Then Throw New ArgumentException("Eval takes a domain function here: " & StringExpr)
            Dim args As List(Of String) = Regex.Matches(m.Groups(2).Value, """((?:[^""]|"""")*)""").Cast(Of Match)().Select(Function(a) a.Groups(1).Value.Replace("""""", """")).ToList()
            If args.Count < 2 Then Throw New ArgumentException("A domain function takes an expression and a domain: " & StringExpr)
            Dim name As String = m.Groups(1).Value.ToUpperInvariant()
            Dim aggregates As New Dictionary(Of String, String) From {{"DSUM", "SUM"}, {"DAVG", "AVG"}, {"DCOUNT", "COUNT"}}
            Dim sql As String = "SELECT " & If(aggregates.ContainsKey(name), aggregates(name) & "(" & args(0) & ")", args(0)) & " FROM " & args(1)
            If args.Count > 2 AndAlso args(2).Trim() <> "" Then sql &= " WHERE " & args(2)
            ' DMin and DMax take the ends of the sorted values, which keep the column's type (a date stays a date).
            If name = "DMIN" OrElse name = "DMAX" Then sql &= " ORDER BY 1"
            Dim values As List(Of Object)
            Using connection = AccessSql.Open(FileName)
                values = AccessSql.Query(connection, AccessSql.Translate(sql)).Rows.Select(Function(r) r(0)).Where(Function(v) Not IsDBNull(v)).ToList()
            End Using
            Select Case name
                Case "DSUM", "DAVG", "DMIN", "DCOUNT", "DLOOKUP", "DFIRST"
                    Return values.FirstOrDefault()
                Case "DLAST", "DMAX"
                    Return values.LastOrDefault()
                Case "DVAR", "DVARP", "DSTDEV", "DSTDEVP"
                    Dim sample As Integer = If(name.EndsWith("P"), 0, 1)
                    If values.Count <= sample Then Return Nothing
                    Dim numbers As List(Of Double) = values.Select(Function(v) CDbl(v)).ToList()
                    Dim mean As Double = numbers.Average()
                    Dim variance As Double = numbers.Sum(Function(x) (x - mean) ^ 2) / (numbers.Count - sample)
                    Return If(name.StartsWith("DVAR"), variance, Math.Sqrt(variance))
                Case Else
                    Throw New ArgumentException("Unknown domain function: " & m.Groups(1).Value)
            End Select
        End Function
    End Class

    Public Class AccessObject
        Public Property Name As String
    End Class

    Public Class CurrentData
        Private ReadOnly mFileName As String

        Friend Sub New(ByVal fileName As String)
            mFileName = fileName
        End Sub

        Private Function Objects(ByVal type As String) As List(Of AccessObject)
            Using connection = AccessSql.Open(mFileName)
                Return AccessSql.Names(connection, type).Select(Function(n) New AccessObject With {.Name = n}).ToList()
            End Using
        End Function

        Public ReadOnly Property AllTables As IEnumerable
            Get
                Return Objects("table")
            End Get
        End Property

        Public ReadOnly Property AllQueries As IEnumerable
            Get
                Return Objects("view")
            End Get
        End Property

        ''' <summary>Views belong to SQL Server projects; a file database has none.</summary>
        Public ReadOnly Property AllViews As IEnumerable
            Get
                Throw New InvalidOperationException("AllViews is available in Access projects (SQL Server) only.")
            End Get
        End Property
    End Class

    Public Class CurrentProject
        Public Property Connection As ADODB.Connection
    End Class
End Namespace

''' <summary>GetObject(path) of a file that a running Access has open returns that Access.</summary>
Public Module GetObjectStandIn
    Public Function GetObject(Optional ByVal PathName As String = Nothing, Optional ByVal [Class] As String = Nothing) As Object
        Dim app As Microsoft.Office.Interop.Access.Application = Microsoft.Office.Interop.Access.Application.FromFile(PathName)
        If app Is Nothing Then Throw New Exception("Cannot create ActiveX component.")
        Return app
    End Function
End Module
