' Part of the stand-ins: a collection of their objects, by index (counted from 0 or from 1, as the
' library counts) or by name, and enumerable.
Public Class StandInItems(Of T)
    Implements IEnumerable

    Friend ReadOnly List As New List(Of T)
    Private ReadOnly mBase As Integer
    Private ReadOnly mName As Func(Of T, String)

    Friend Sub New(ByVal base As Integer, ByVal name As Func(Of T, String), Optional ByVal items As IEnumerable(Of T) = Nothing)
        mBase = base
        mName = name
        If items IsNot Nothing Then List.AddRange(items)
    End Sub

    Public ReadOnly Property Count As Integer
        Get
            Return List.Count
        End Get
    End Property

    Default Public ReadOnly Property Item(ByVal Index As Object) As T
        Get
            If TypeOf Index Is String Then
                For Each i As T In List
                    If String.Equals(mName(i), CStr(Index), StringComparison.OrdinalIgnoreCase) Then Return i
                Next
                Throw New ArgumentException("Item not found in this collection: " & CStr(Index))
            End If
            Return List(CInt(Index) - mBase)
        End Get
    End Property

    Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
        ' Enumerates a copy, so changing the collection inside For Each raises no error.
        Return List.ToList().GetEnumerator()
    End Function
End Class
