' Returns the foreground window's title and handle, packed in the Window structure.
Imports System.Runtime.InteropServices
Imports System.Text

Module basGetWindowsText
    <DllImport("user32.dll")> _
    Private Function GetForegroundWindow() As IntPtr
    End Function
    <DllImport("user32.dll")> _
    Private Function GetWindowText(ByVal hWnd As IntPtr, ByVal lpWindowText As StringBuilder, ByVal nMaxCount As Integer) As Integer
    End Function
    Public Function GetMyWindowText() As Window
        Dim lpWindowText As New StringBuilder(255)
        Dim result As Integer = GetWindowText(GetForegroundWindow(), lpWindowText, lpWindowText.Capacity + 1)
        ' GetWindowText returns the number of characters it copied, or zero when there is no title
        ' or the call fails, so setting Length to that count leaves an empty string in those
        ' cases.
        lpWindowText.Length = result

        Return New Window() With { _
             .Text = lpWindowText.ToString, _
             .Handle = GetForegroundWindow() _
        }

    End Function

    Structure Window
        Dim Handle As IntPtr
        Dim Text As String
    End Structure
End Module
