' The MsgBox assistant from the menu inserts the Select Case form for the chosen buttons.
Public Class MsgBoxAssiTests
    Private Const Options As String = "Software\\DORVAFEN\\GalriRia\\Options"

    <Fact>
    Public Sub InsertPutsSelectCaseForYesNoIntoTheCodePane()
        ' Both options are set to 0 so that the title typed into txtTitel appears in the call
        ' rather than a fixed one.
        WithRegistryValue(Options, "UseGlobalVariable", "0", Sub() WithRegistryValue(Options, "UseFixTitle", "0",
            Sub()
                Dim vbe = Start("demo.mdb")
                WhenShown(Of GalriRia.frmMsgBoxAssi)(
                    Sub(f)
                        f.txtMessage1.Text = "Save changes?"
                        f.txtTitel.Text = "Demo"
                        f.opYesNo.Checked = True
                        f.opQuestion.Checked = True
                        f.opSelectCase.Checked = True
                        f.btnInsert.PerformClick()
                    End Sub)
                Button(vbe, "DORVAFENTools2010_MsgBoxAssistent").Execute()
                Dim code As String = vbe.ActiveCodePane.CodeModule.Text
                ' Buttons and icon are joined with OR. Each Case line starts with a tab, and the
                ' trailing spaces are part of the expected text.
                Assert.Contains("' Created by DORVAFEN Tools 2010" & vbCrLf & "Select Case MsgBox ( ""Save changes?"", vbYesNo OR vbQuestion, ""Demo"")" & vbCrLf &
                    vbTab & "case vbYes " & vbCrLf & vbCrLf & vbTab & "case vbNo " & vbCrLf & vbCrLf & "End Select ", code)
            End Sub))
    End Sub
End Class
