' Stand-in for DAO (Microsoft.Office.Interop.Access.Dao): the database engine, databases,
' recordsets and their fields, table and query definitions. The database file is an SQLite file
' (AccessSql); recordsets read their rows when opened and write changes back with parameters.
Imports Mono.Data.Sqlite

Namespace Microsoft.Office.Interop.Access.Dao
    Public Enum RecordsetTypeEnum
        dbOpenTable = 1
        dbOpenDynaset = 2
        dbOpenSnapshot = 4
        dbOpenForwardOnly = 8
        dbOpenDynamic = 16
    End Enum

    Public Class LanguageConstants
        Public Const dbLangGeneral As String = ";LANGID=0x0409;CP=1252;COUNTRY=0"
    End Class

    Public Class DBEngine
        Public ReadOnly Property Workspaces As New Workspaces

        Public Function OpenDatabase(ByVal Name As String, Optional ByVal Options As Object = Nothing, Optional ByVal [ReadOnly] As Object = Nothing, Optional ByVal Connect As Object = Nothing) As Database
            Return Workspaces(0).OpenDatabase(Name, Options, [ReadOnly], Connect)
        End Function
    End Class

    Public Class DBEngineClass
        Inherits DBEngine
    End Class

    Public Class Workspaces
        Private ReadOnly mDefault As New Workspace

        Default Public ReadOnly Property Item(ByVal Index As Object) As Workspace
            Get
                Return mDefault
            End Get
        End Property
    End Class

    Public Class Workspace
        ''' <summary>Creates a new database file; a file that exists already is an error.</summary>
        Public Function CreateDatabase(ByVal Name As String, ByVal Locale As String, Optional ByVal Options As Object = Nothing) As Database
            If IO.File.Exists(Name) Then Throw New IO.IOException("Database already exists: " & Name)
            Return New Database(Name, AccessSql.Open(Name, True))
        End Function

        Public Function OpenDatabase(ByVal Name As String, Optional ByVal Options As Object = Nothing, Optional ByVal [ReadOnly] As Object = Nothing, Optional ByVal Connect As Object = Nothing) As Database
            ' Options, ReadOnly and Connect are ignored, so the file always opens writable; DAO
            ' honours a ReadOnly of True.
            Return New Database(Name, AccessSql.Open(Name))
        End Function
    End Class

    Public Class Database
        Private ReadOnly mConnection As SqliteConnection

        Public ReadOnly Property Name As String

        Friend Sub New(ByVal name As String, ByVal connection As SqliteConnection)
            Me.Name = name
            mConnection = connection
        End Sub

        Public Sub Execute(ByVal Query As String, Optional ByVal Options As Object = Nothing)
            Using cmd As SqliteCommand = AccessSql.Command(mConnection, AccessSql.Translate(Query))
                cmd.ExecuteNonQuery()
            End Using
        End Sub

        ''' <summary>Opens a table by name or the rows of an SQL statement.</summary>
        Public Function OpenRecordset(ByVal Name As String, Optional ByVal Type As Object = Nothing, Optional ByVal Options As Object = Nothing, Optional ByVal LockEdit As Object = Nothing) As Recordset
            ' Type, Options and LockEdit are ignored: every recordset reads all rows now and can
            ' be edited, whereas a DAO snapshot cannot be updated.
            Dim sql As String = If(Name.Trim().Contains(" "), Name, "SELECT * FROM [" & Name & "]")
            Return New Recordset(mConnection, AccessSql.Translate(sql))
        End Function

        Public ReadOnly Property TableDefs As StandInItems(Of TableDef)
            Get
                Return New StandInItems(Of TableDef)(0, Function(t) t.Name, AccessSql.Names(mConnection, "table").Select(Function(n) New TableDef With {.Name = n}))
            End Get
        End Property

        Public ReadOnly Property QueryDefs As StandInItems(Of QueryDef)
            Get
                Return New StandInItems(Of QueryDef)(0, Function(q) q.Name, AccessSql.Names(mConnection, "view").Select(Function(n) New QueryDef With {.Name = n, .SQL = AccessSql.ViewSql(mConnection, n)}))
            End Get
        End Property

        Public ReadOnly Property Properties As StandInItems(Of [Property])
            Get
                ' Only Name is listed, so any other property name throws ArgumentException; a DAO
                ' database has many properties.
                Return New StandInItems(Of [Property])(0, Function(p) p.Name, {New [Property] With {.Name = "Name", .Value = Name}})
            End Get
        End Property

        Public Sub Close()
            mConnection.Close()
        End Sub
    End Class

    Public Class TableDef
        Public Property Name As String
    End Class

    Public Class QueryDef
        Public Property Name As String
        Public Property SQL As String
    End Class

    Public Class [Property]
        Public Property Name As String
        Public Property Value As Object
    End Class

    Public Class Field
        Private ReadOnly mRecordset As Recordset
        Private ReadOnly mIndex As Integer

        Friend Sub New(ByVal recordset As Recordset, ByVal index As Integer)
            mRecordset = recordset
            mIndex = index
        End Sub

        Public ReadOnly Property Name As String
            Get
                Return mRecordset.Result.Names(mIndex)
            End Get
        End Property

        Public Property Value As Object
            Get
                Return mRecordset.GetValue(mIndex)
            End Get
            Set(ByVal v As Object)
                mRecordset.SetValue(mIndex, v)
            End Set
        End Property
    End Class

    ''' <summary>The rows of a table or query. Edit, AddNew and Delete act on the table the SQL
    ''' reads from; Update writes the buffer there.</summary>
    Public Class Recordset
        Private Enum EditMode
            None
            Edit
            AddNew
        End Enum

        Private ReadOnly mConnection As SqliteConnection
        Private ReadOnly mTable As String
        Private mPosition As Integer
        Private mMode As EditMode = EditMode.None
        Private mBuffer As Object()
        Private ReadOnly mChanged As New HashSet(Of Integer)

        Friend ReadOnly Result As AccessSql.Result

        Friend Sub New(ByVal connection As SqliteConnection, ByVal sql As String)
            mConnection = connection
            mTable = AccessSql.SourceTable(sql)
            Result = AccessSql.Query(connection, sql)
        End Sub

        Public ReadOnly Property EOF As Boolean
            Get
                Return mPosition >= Result.Rows.Count
            End Get
        End Property

        Public ReadOnly Property RecordCount As Integer
            Get
                ' Counts every row read at open, less deleted rows; DAO counts a dynaset's rows
                ' only as far as visited until MoveLast.
                Return Result.Rows.Count
            End Get
        End Property

        Public Sub MoveNext()
            If EOF Then Throw New InvalidOperationException("No current record.")
            mPosition += 1
        End Sub

        Public ReadOnly Property Fields As StandInItems(Of Field)
            Get
                Return New StandInItems(Of Field)(0, Function(f) f.Name, Enumerable.Range(0, Result.Names.Count).Select(Function(i) New Field(Me, i)))
            End Get
        End Property

        Private Function CurrentRow() As Object()
            If EOF Then Throw New InvalidOperationException("No current record.")
            Return Result.Rows(mPosition)
        End Function

        Friend Function GetValue(ByVal index As Integer) As Object
            If mMode <> EditMode.None Then Return mBuffer(index)
            Return CurrentRow()(index)
        End Function

        Friend Sub SetValue(ByVal index As Integer, ByVal value As Object)
            If mMode = EditMode.None Then Throw New InvalidOperationException("Update or CancelUpdate without AddNew or Edit.")
            mBuffer(index) = value
            mChanged.Add(index)
        End Sub

        Public Sub Edit()
            mBuffer = CType(CurrentRow().Clone(), Object())
            mChanged.Clear()
            mMode = EditMode.Edit
        End Sub

        Public Sub AddNew()
            mBuffer = Enumerable.Repeat(Of Object)(DBNull.Value, Result.Names.Count).ToArray()
            mChanged.Clear()
            mMode = EditMode.AddNew
        End Sub

        ''' <summary>Selects the rowid of the current row by all its values.</summary>
        Private Function RowMatch(ByVal row As Object(), ByVal firstParam As Integer) As String
            Dim terms = Result.Names.Select(Function(n, i) "[" & n & "] IS @p" & (firstParam + i))
            Return "rowid = (SELECT rowid FROM [" & mTable & "] WHERE " & String.Join(" AND ", terms) & " LIMIT 1)"
        End Function

        Public Sub Update(Optional ByVal UpdateType As Integer = 1, Optional ByVal Force As Boolean = False)
            Dim cols As List(Of Integer) = mChanged.OrderBy(Function(i) i).ToList()
            Dim values As New List(Of Object)(cols.Select(Function(i) mBuffer(i)))
            Dim sql As String
            If mMode = EditMode.AddNew Then
                sql = "INSERT INTO [" & mTable & "] (" & String.Join(", ", cols.Select(Function(i) "[" & Result.Names(i) & "]")) & ") VALUES (" &
                      String.Join(", ", cols.Select(Function(i, n) "@p" & n)) & ")"
                If cols.Count = 0 Then sql = "INSERT INTO [" & mTable & "] DEFAULT VALUES"
            ElseIf mMode = EditMode.Edit Then
                If cols.Count = 0 Then
                    mMode = EditMode.None
                    Return
                End If
                sql = "UPDATE [" & mTable & "] SET " & String.Join(", ", cols.Select(Function(i, n) "[" & Result.Names(i) & "] = @p" & n)) &
                      " WHERE " & RowMatch(CurrentRow(), cols.Count)
                values.AddRange(CurrentRow())
            Else
                Throw New InvalidOperationException("Update or CancelUpdate without AddNew or Edit.")
            End If
            Using cmd As SqliteCommand = AccessSql.Command(mConnection, sql, values.ToArray())
                cmd.ExecuteNonQuery()
            End Using
            ' An added row goes to the table only, not to Result, so this recordset never shows
            ' it; a DAO dynaset shows it at its end.
            If mMode = EditMode.Edit Then Result.Rows(mPosition) = mBuffer
            mMode = EditMode.None
        End Sub

        Public Sub Delete()
            Using cmd As SqliteCommand = AccessSql.Command(mConnection, "DELETE FROM [" & mTable & "] WHERE " & RowMatch(CurrentRow(), 0), CurrentRow())
                cmd.ExecuteNonQuery()
            End Using
            ' The next row becomes current at once, so Delete then MoveNext skips a row; in DAO
            ' the deleted row stays current until a move.
            Result.Rows.RemoveAt(mPosition)
        End Sub

        Public Sub Close()
        End Sub
    End Class
End Namespace
