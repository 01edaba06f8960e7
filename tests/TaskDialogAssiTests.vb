' The TaskDialog assistant in Access inserts the TaskDialog call with a Select Case on the
' result (the title typed, then from the options' global variable), and the module basTaskDialog once.
Public Class TaskDialogAssiTests
    Private Const Options As String = "Software\\DORVAFEN\\GalriRia\\Options"

    <Fact>
    Public Sub InsertPutsTaskDialogCodeAndTheModuleOnce()
        ' The Options key is restored after the test, since both runs overwrite its values.
        WithRegistryKept(Options,
            Sub()
                Dim vbe = Start("demo.mdb")
                ' Both runs fill the form the same way, so any difference between the two inserts
                ' comes only from the registry values.
                Dim insert = Sub(f As GalriRia.frmTaskDialogAssi)
                                 f.txtTitel.Text = "Demo"
                                 f.txtMain1.Text = "Save?"
                                 f.txtContent1.Text = "Changes are kept."
                                 f.chkBtnYes.Checked = True
                                 f.chkBtnNo.Checked = True
                                 f.opExclamation.Checked = True
                                 f.opSelectCase.Checked = True
                                 f.btnInsert.PerformClick()
                             End Sub
                ' Run 1 sets UseGlobalVariable to "0", so the typed title "Demo" is used; run 2
                ' sets it to "1", so the title comes from gTitle.
                For i As Integer = 1 To 2
                    ' CreateSubKey opens the key, or creates it if it is missing, before each run.
                    Using key = Microsoft.Win32.Registry.CurrentUser.CreateSubKey(Options)
                        key.SetValue("UseGlobalVariable", If(i = 1, "0", "1"))
                        key.SetValue("GlobalVariable", "gTitle")
                    End Using
                    WhenShown(Of GalriRia.frmTaskDialogAssi)(insert)
                    Button(vbe, "DORVAFENTools2010_TaskDialogAssistent").Execute()
                Next

                Dim code As String = vbe.ActiveVBProject.VBComponents.Item("Module1").CodeModule.Text
                ' Yes and No are joined with OR, the exclamation option maps to TD_WARNING_ICON,
                ' and the Select Case gets one Case for each chosen button.
                Assert.Contains(String.Join(vbCrLf, {"    strTitel = ""Demo""", "    strMain = ""Save?""", "    strContent = ""Changes are kept.""",
                    "    lngButtons = TDCBF_YES_BUTTON OR TDCBF_NO_BUTTON", "    lngIcons = TD_WARNING_ICON", "",
                    "    TaskDialog 0, 0, StrPtr(strTitel), StrPtr(strMain), StrPtr(strContent), lngButtons, lngIcons, lngResult",
                    "    Select Case lngResult ", "", "       Case vbYes", "", "       Case vbNo", "", "    End Select "}), code)
                ' The second run writes the global variable instead of the quoted title.
                Assert.Contains("    strTitel = gTitle" & vbCrLf, code)
                Dim modules = vbe.ActiveVBProject.VBComponents.Cast(Of Microsoft.Vbe.Interop.VBComponent)().Where(Function(c) c.Name = "basTaskDialog").ToList()
                ' basTaskDialog must exist only once, even though the assistant inserted twice.
                Assert.Single(modules)
                Assert.Equal(GalriRia.My.Resources.Resources.basTaskDialog, modules(0).CodeModule.Text)
            End Sub)
    End Sub
End Class
