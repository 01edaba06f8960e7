' The procedure assistant from the menu appends a Function with its return type and error handler.
Public Class FunctionEditorTests
    Private Const Options As String = "Software\\DORVAFEN\\GalriRia\\Options"

    <Fact>
    Public Sub InsertAppendsAFunctionWithReturnTypeAndErrorHandler()
        ' Language 0 under the Start key selects the expected header texts. UseOwnFunctionName
        ' with OwnFunctionName "Tester" fills the "Created by" line. All three values are put back
        ' afterwards.
        WithRegistryValue("Software\\DORVAFEN\\GalriRia\\Start", "Language", "0", Sub() WithRegistryValue(Options, "UseOwnFunctionName", "1",
            Sub() WithRegistryValue(Options, "OwnFunctionName", "Tester",
            Sub()
                Dim vbe = Start("demo.mdb")
                WhenShown(Of GalriRia.frmFunctionEditor)(
                    Sub(f)
                        f.txtFunctionName.Text = "fnc_Total"
                        f.opTypeFunction.PerformClick()
                        f.opValidityPublic.PerformClick()
                        f.chkOptionsStatic.Checked = True
                        ' Index 7 of the result combo gives the return type Long in the asserted
                        ' declaration and header.
                        CType(f.Controls.Find("cboErgebnis", True)(0), ComboBox).SelectedIndex = 7
                        f.btnInsert.PerformClick()
                    End Sub)
                Button(vbe, "DORVAFENTools2010_FunctionAssistent").Execute()
                Dim code As String = vbe.ActiveCodePane.CodeModule.Text
                ' The function is appended right after the demo module's last End Sub, as Public
                ' Static from the chosen options.
                Assert.Contains("End Sub" & vbCrLf & "Public Static Function fnc_Total() As Long" & vbCrLf & vbCrLf & "' ****", code)
                Assert.Contains("' Created by       : Tester" & vbCrLf, code)
                Assert.Contains("' Result           : Long" & vbCrLf, code)
                Assert.Contains("strProcName = ""fnc_Total""" & vbCrLf & vbCrLf & "On Error Goto fnc_Total_Err" & vbCrLf, code)
                Assert.Contains("fnc_Total_Exit:" & vbCrLf & "    Exit Function" & vbCrLf & vbCrLf & "fnc_Total_Err:", code)
                ' EndsWith checks that the new function is the last text in the module.
                Assert.EndsWith("            Resume fnc_Total_Exit" & vbCrLf & "    End Select" & vbCrLf & vbCrLf & "End Function", code)
            End Sub)))
    End Sub
End Class
