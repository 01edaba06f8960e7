' Stand-in for the helper program TaskDialog.exe that the TaskDialog assistant's Test starts: it
' reads the dialog's texts, icon and buttons from the registry (as basReg.SaveTaskDialogValues
' writes them), shows a plain dialog with one button for each button flag, and writes the
' pressed button's result back as TaskDialogResult.
Public Module TaskDialogProgram
    Private Const KeyPath As String = "Software\\DORVAFEN\\GalriRia\\TaskDialog\\Values"

    ' Button flags (TDCBF_…) and the results (ID…) of their buttons.
    Private ReadOnly Buttons As (Flag As Integer, Text As String, Result As Integer)() = {
        (1, "OK", 1), (2, "Yes", 6), (4, "No", 7), (8, "Cancel", 2), (16, "Retry", 4), (32, "Close", 8)}

    <STAThread()>
    Public Sub Main()
        Dim key = Microsoft.Win32.Registry.CurrentUser.CreateSubKey(KeyPath)
        Dim value = Function(name As String) CStr(key.GetValue(name, "")).Replace("\n", vbCrLf)
        Dim flags As Integer = Val(value("TaskDialogButtons"))
        If flags = 0 Then flags = 1
        Dim form As New Form With {.Text = value("TaskDialogTitel"), .FormBorderStyle = FormBorderStyle.FixedDialog,
                                   .StartPosition = FormStartPosition.CenterScreen, .ClientSize = New Size(420, 190), .MaximizeBox = False, .MinimizeBox = False}
        Dim icon As Icon = Nothing
        Select Case CInt(Val(value("TaskDialogIcon")))
            Case 65535 : icon = SystemIcons.Warning
            Case 65534 : icon = SystemIcons.Error
            Case 65533 : icon = SystemIcons.Information
            Case 65528 To 65532 : icon = SystemIcons.Shield
        End Select
        If icon IsNot Nothing Then form.Controls.Add(New PictureBox With {.Image = icon.ToBitmap(), .Location = New Point(12, 12), .Size = New Size(32, 32)})
        form.Controls.Add(New Label With {.Text = value("TaskDialogMain"), .Font = New Font(form.Font.FontFamily, 11, FontStyle.Bold),
                                          .Location = New Point(56, 12), .Size = New Size(352, 48)})
        form.Controls.Add(New Label With {.Text = value("TaskDialogContent"), .Location = New Point(56, 64), .Size = New Size(352, 70)})
        Dim result As Integer = 2
        Dim x As Integer = form.ClientSize.Width - 12
        For i As Integer = Buttons.Length - 1 To 0 Step -1
            Dim b = Buttons(i)
            If (flags And b.Flag) = 0 Then Continue For
            x -= 80
            Dim button As New Button With {.Text = b.Text, .Location = New Point(x, 150), .Size = New Size(75, 26)}
            AddHandler button.Click, Sub()
                                         result = b.Result
                                         form.Close()
                                     End Sub
            form.Controls.Add(button)
        Next
        Application.Run(form)
        key.SetValue("TaskDialogResult", result.ToString())
        key.Close()
    End Sub
End Module
