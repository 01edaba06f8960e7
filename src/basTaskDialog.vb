''' <summary>
''' Runs TaskDialog.exe from the Resources folder under sAppPath and blocks until that process
''' exits.
''' </summary>
Module basTaskDialog
    Public Sub TestTaskDialog()
        Dim myProcess As New Process

        myProcess.StartInfo.FileName = sAppPath & "\Resources\TaskDialog.exe"
        myProcess.StartInfo.WindowStyle = ProcessWindowStyle.Normal
        myProcess.Start()

        myProcess.WaitForExit()

        myProcess.Close()
    End Sub
End Module
