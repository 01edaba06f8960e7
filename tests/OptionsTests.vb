' The options dialog from the toolbar saves on OK, not on Cancel, and the assistants read it;
' the hotkey page lists each key once however often it is shown.
Public Class OptionsTests
    Private Const Options As String = "Software\\DORVAFEN\\GalriRia\\Options"

    <Fact>
    Public Sub FixedTitleSavedByOkAppearsInTheMsgBoxCodeAndCancelSavesNothing()
        ' Both keys are kept, so the fixed title written by OK is removed once the test ends.
        WithRegistryKept(Options, Sub() WithRegistryKept("Software\\DORVAFEN\\GalriRia\\Start",
            Sub()
                Dim vbe = Start("demo.mdb")
                Dim setFixedTitle = Sub(f As GalriRia.frmOptions, ok As Boolean)
                                        ' tglBtn1 must make pan1, which holds the fixed-title
                                        ' controls, visible.
                                        ClickOn(f.tglBtn1)
                                        Assert.True(f.pan1.Visible)
                                        ClickOn(f.chkFixedTitel)
                                        f.txtFixedTitel.Text = "My Title"
                                        If ok Then
                                            f.btnOK.PerformClick()
                                        Else
                                            ' Clicking tglBtn6 twice shows the hotkey page twice.
                                            ' The count must stay at 49, so showing the page again
                                            ' does not add the keys again.
                                            ClickOn(f.tglBtn6)
                                            ClickOn(f.tglBtn6)
                                            Assert.Equal(49, f.cbo1.Items.Count)
                                            f.btnCancel.PerformClick()
                                        End If
                                    End Sub
                Dim before = RegistryValues(Options)
                WhenShown(Of GalriRia.frmOptions)(Sub(f) setFixedTitle(f, False))
                Button(vbe, "Toolsbar10").Execute()
                ' Cancel must leave every value of the Options key as it was, compared as whole
                ' dictionaries.
                Assert.Equal(before, RegistryValues(Options))

                WhenShown(Of GalriRia.frmOptions)(Sub(f) setFixedTitle(f, True))
                Button(vbe, "Toolsbar10").Execute()
                WhenShown(Of GalriRia.frmMsgBoxAssi)(
                    Sub(f)
                        f.txtMessage1.Text = "Done"
                        f.opOK.Checked = True
                        f.btnInsert.PerformClick()
                    End Sub)
                Button(vbe, "DORVAFENTools2010_MsgBoxAssistent").Execute()
                ' No title is typed, so "My Title" comes from the option saved by OK. "OR 0"
                ' stands for no icon chosen.
                Assert.Contains("MsgBox ""Done"", vbOKOnly OR 0, ""My Title""", vbe.ActiveCodePane.CodeModule.Text)
            End Sub))
    End Sub
End Class
