' Stand-in for ADOX: the catalog of an Access file and the SQL of its views (saved queries).
Namespace ADOX
    Public Class Catalog
        Public Property ActiveConnection As Object

        Public ReadOnly Property Views As Views
            Get
                Return New Views(DirectCast(ActiveConnection, ADODB.Connection))
            End Get
        End Property
    End Class

    Public Class CatalogClass
        Inherits Catalog
    End Class

    Public Class Views
        Private ReadOnly mConnection As ADODB.Connection

        Friend Sub New(ByVal connection As ADODB.Connection)
            mConnection = connection
        End Sub

        Default Public ReadOnly Property Item(ByVal Index As Object) As View
            Get
                ' Any index is taken as a view name, unchecked; ADOX raises an error for an
                ' unknown item.
                Return New View With {.Name = CStr(Index), .Command = New ADODB.Command With {.ActiveConnection = mConnection, .CommandText = AccessSql.ViewSql(mConnection.SqlConnection, CStr(Index))}}
            End Get
        End Property
    End Class

    Public Class View
        Public Property Name As String
        Public Property Command As ADODB.Command
    End Class
End Namespace
