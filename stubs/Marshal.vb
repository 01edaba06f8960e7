' Stand-in for Marshal.ReleaseComObject where the objects are the stand-ins above, not COM
' objects: there is no reference count to release. A real COM object is handed on to
' System.Runtime.InteropServices.Marshal. As a type of the global namespace it is found before
' the imported System.Runtime.InteropServices.Marshal.
Public Class Marshal
    Public Shared Function ReleaseComObject(ByVal o As Object) As Integer
        If System.Runtime.InteropServices.Marshal.IsComObject(o) Then Return System.Runtime.InteropServices.Marshal.ReleaseComObject(o)
        Return 0
    End Function
End Class
