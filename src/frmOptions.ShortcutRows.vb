Partial Public Class frmOptions
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' chkUseReplacement_Click reads these two values to choose whether opJSelrolia starts checked.
    ''' </summary>
    Private strOLD_UseJP As String
    Private strOLD_UseTB As String
    Friend WithEvents txtFunctionName As System.Windows.Forms.TextBox
    Friend WithEvents chkFunctionName As System.Windows.Forms.CheckBox
    Friend WithEvents grpReplacements As System.Windows.Forms.GroupBox
    Friend WithEvents chkUseReplacement As System.Windows.Forms.CheckBox
    Friend WithEvents opJSelrolia As System.Windows.Forms.RadioButton
    Friend WithEvents LinkLabel2 As System.Windows.Forms.LinkLabel
    Friend WithEvents LinkLabel1 As System.Windows.Forms.LinkLabel
    ''' <summary>
    ''' The suffix 4 to 10 on each combo box and on its alt, shift, ctrl and win checkboxes is the
    ''' slot number. It is passed to SaveCCOptions and setNewShortcut and matches MYKEYID4 to
    ''' MYKEYID10, so the controls of one row must keep the same number.
    ''' </summary>
    Private WithEvents cbo4 As MTGCComboBox
    Private WithEvents cbo5 As MTGCComboBox

    Private Sub btn4_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn4.Click
        ' Index 0 is the "<Keine Aktion>" entry. Any other index saves a shortcut for slot 4 and
        ' registers it, and index 0 clears the slot. The number 4 must be the same in every
        ' SaveCCOptions call, in setNewShortcut and in MYKEYID4. If one of them differs, the
        ' stored shortcut and the registered hotkey refer to different slots.
        If cbo4.SelectedIndex <> 0 Then
            ' als String in die Registry schreiben
            SaveCCOptions(cbo4.Text, OptionsCodeContainer.Key, 4)
            ' als Keycode in die Registry schreiben
            SaveCCOptions(cbo4.SelectedItem.col2, OptionsCodeContainer.KeyVal, 4)
            ' keiner gecheckt? Dann immer ALT
            If (Not alt4.Checked) And (Not shift4.Checked) And (Not ctrl4.Checked) And (Not win4.Checked) Then alt4.Checked = True
            ' Alt
            If alt4.Checked = True Then
                ' The line above turns Alt on when no modifier is ticked, so a saved shortcut
                ' always has at least one modifier flag stored as "1". That default must run
                ' before these writes and before setNewShortcut, because both read the checkboxes.
                ' For example, if a key is picked with no boxes ticked, the stored flags are Alt
                ' "1", Shift "0", Ctrl "0" and Win "0", and the hotkey is registered with Alt.
                SaveCCOptions("1", OptionsCodeContainer.Alt, 4)
            Else
                SaveCCOptions("0", OptionsCodeContainer.Alt, 4)
            End If
            ' Shift
            If shift4.Checked = True Then
                SaveCCOptions("1", OptionsCodeContainer.Shift, 4)
            Else
                SaveCCOptions("0", OptionsCodeContainer.Shift, 4)
            End If
            ' Ctrl
            If ctrl4.Checked = True Then
                SaveCCOptions("1", OptionsCodeContainer.Ctrl, 4)
            Else
                SaveCCOptions("0", OptionsCodeContainer.Ctrl, 4)
            End If
            ' Win
            If win4.Checked = True Then
                SaveCCOptions("1", OptionsCodeContainer.Win, 4)
            Else
                SaveCCOptions("0", OptionsCodeContainer.Win, 4)
            End If
            ' passende Tastenkombination neu registrieren
            setNewShortcut(Integer.Parse(cbo4.SelectedItem.col2), alt4.Checked, shift4.Checked, ctrl4.Checked, win4.Checked, 4)
        Else
            ' <Keine Aktion> ausgesucht, Tastenkombination zurücksetzen
            SaveCCOptions("-", OptionsCodeContainer.Key, 4) ' als String in die Registry schreiben
            ' A cleared slot is stored as "-" for Key, "0" for KeyVal and "0" for all four
            ' modifier flags.
            SaveCCOptions("0", OptionsCodeContainer.KeyVal, 4) ' als Keycode in die Registry schreiben
            ' Alt
            SaveCCOptions("0", OptionsCodeContainer.Alt, 4)
            ' Shift
            SaveCCOptions("0", OptionsCodeContainer.Shift, 4)
            ' Ctrl
            SaveCCOptions("0", OptionsCodeContainer.Ctrl, 4)
            ' Win
            SaveCCOptions("0", OptionsCodeContainer.Win, 4)
            ' Unticking the boxes keeps the dialog in line with the flags just stored. A later
            ' save of this slot with no box ticked then falls back to Alt again.
            alt4.Checked = False
            shift4.Checked = False
            win4.Checked = False
            ctrl4.Checked = False
            ' dann das alte Kurzbefehl wieder entlernen
            Try
                ' This branch only unregisters MYKEYID4 and never calls setNewShortcut. Anything
                ' UnRegMyHotKey throws is ignored. The reset values above are written before this
                ' call, so they stay in place even when unregistering fails.
                frmStart.UnRegMyHotKey(MYKEYID4)
            Catch ex As Exception

            End Try
        End If
    End Sub

    ''' <summary>
    ''' This follows the same steps as btn4_Click for slot 5. Every SaveCCOptions call, the
    ''' setNewShortcut call and MYKEYID5 must all use 5.
    ''' </summary>
    Private Sub btn5_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn5.Click
        If cbo5.SelectedIndex <> 0 Then
            ' als String in die Registry schreiben
            SaveCCOptions(cbo5.Text, OptionsCodeContainer.Key, 5)
            ' als Keycode in die Registry schreiben
            SaveCCOptions(cbo5.SelectedItem.col2, OptionsCodeContainer.KeyVal, 5)
            ' keiner gecheckt? Dann immer ALT
            If (Not alt5.Checked) And (Not shift5.Checked) And (Not ctrl5.Checked) And (Not win5.Checked) Then alt5.Checked = True
            ' Alt
            If alt5.Checked = True Then
                SaveCCOptions("1", OptionsCodeContainer.Alt, 5)
            Else
                SaveCCOptions("0", OptionsCodeContainer.Alt, 5)
            End If
            ' Shift
            If shift5.Checked = True Then
                SaveCCOptions("1", OptionsCodeContainer.Shift, 5)
            Else
                SaveCCOptions("0", OptionsCodeContainer.Shift, 5)
            End If
            ' Ctrl
            If ctrl5.Checked = True Then
                SaveCCOptions("1", OptionsCodeContainer.Ctrl, 5)
            Else
                SaveCCOptions("0", OptionsCodeContainer.Ctrl, 5)
            End If
            ' Win
            If win5.Checked = True Then
                SaveCCOptions("1", OptionsCodeContainer.Win, 5)
            Else
                SaveCCOptions("0", OptionsCodeContainer.Win, 5)
            End If
            ' passende Tastenkombination neu registrieren
            setNewShortcut(Integer.Parse(cbo5.SelectedItem.col2), alt5.Checked, shift5.Checked, ctrl5.Checked, win5.Checked, 5)
        Else
            ' <Keine Aktion> ausgesucht, Tastenkombination zurücksetzen
            SaveCCOptions("-", OptionsCodeContainer.Key, 5) ' als String in die Registry schreiben
            SaveCCOptions("0", OptionsCodeContainer.KeyVal, 5) ' als Keycode in die Registry schreiben
            ' Alt
            SaveCCOptions("0", OptionsCodeContainer.Alt, 5)
            ' Shift
            SaveCCOptions("0", OptionsCodeContainer.Shift, 5)
            ' Ctrl
            SaveCCOptions("0", OptionsCodeContainer.Ctrl, 5)
            ' Win
            SaveCCOptions("0", OptionsCodeContainer.Win, 5)
            alt5.Checked = False
            shift5.Checked = False
            win5.Checked = False
            ctrl5.Checked = False
            ' dann das alte Kurzbefehl wieder entlernen
            Try
                frmStart.UnRegMyHotKey(MYKEYID5)
            Catch ex As Exception

            End Try
        End If
    End Sub

    ''' <summary>
    ''' This follows the same steps as btn4_Click for slot 6. Every call here must use 6 and
    ''' MYKEYID6.
    ''' </summary>
    Private Sub btn6_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn6.Click
        If cbo6.SelectedIndex <> 0 Then
            ' als String in die Registry schreiben
            SaveCCOptions(cbo6.Text, OptionsCodeContainer.Key, 6)
            ' als Keycode in die Registry schreiben
            SaveCCOptions(cbo6.SelectedItem.col2, OptionsCodeContainer.KeyVal, 6)
            ' keiner gecheckt? Dann immer ALT
            If (Not alt6.Checked) And (Not shift6.Checked) And (Not ctrl6.Checked) And (Not win6.Checked) Then alt6.Checked = True
            ' Alt
            If alt6.Checked = True Then
                SaveCCOptions("1", OptionsCodeContainer.Alt, 6)
            Else
                SaveCCOptions("0", OptionsCodeContainer.Alt, 6)
            End If
            ' Shift
            If shift6.Checked = True Then
                SaveCCOptions("1", OptionsCodeContainer.Shift, 6)
            Else
                SaveCCOptions("0", OptionsCodeContainer.Shift, 6)
            End If
            ' Ctrl
            If ctrl6.Checked = True Then
                SaveCCOptions("1", OptionsCodeContainer.Ctrl, 6)
            Else
                SaveCCOptions("0", OptionsCodeContainer.Ctrl, 6)
            End If
            ' Win
            If win6.Checked = True Then
                SaveCCOptions("1", OptionsCodeContainer.Win, 6)
            Else
                SaveCCOptions("0", OptionsCodeContainer.Win, 6)
            End If
            ' passende Tastenkombination neu registrieren
            setNewShortcut(Integer.Parse(cbo6.SelectedItem.col2), alt6.Checked, shift6.Checked, ctrl6.Checked, win6.Checked, 6)
        Else
            ' <Keine Aktion> ausgesucht, Tastenkombination zurücksetzen
            SaveCCOptions("-", OptionsCodeContainer.Key, 6) ' als String in die Registry schreiben
            SaveCCOptions("0", OptionsCodeContainer.KeyVal, 6) ' als Keycode in die Registry schreiben
            ' Alt
            SaveCCOptions("0", OptionsCodeContainer.Alt, 6)
            ' Shift
            SaveCCOptions("0", OptionsCodeContainer.Shift, 6)
            ' Ctrl
            SaveCCOptions("0", OptionsCodeContainer.Ctrl, 6)
            ' Win
            SaveCCOptions("0", OptionsCodeContainer.Win, 6)
            alt6.Checked = False
            shift6.Checked = False
            win6.Checked = False
            ctrl6.Checked = False
            ' dann das alte Kurzbefehl wieder entlernen
            Try
                frmStart.UnRegMyHotKey(MYKEYID6)
            Catch ex As Exception

            End Try
        End If
    End Sub

    ''' <summary>
    ''' This follows the same steps as btn4_Click for slot 7. Every call here must use 7 and
    ''' MYKEYID7.
    ''' </summary>
    Private Sub btn7_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn7.Click
        If cbo7.SelectedIndex <> 0 Then
            ' als String in die Registry schreiben
            SaveCCOptions(cbo7.Text, OptionsCodeContainer.Key, 7)
            ' als Keycode in die Registry schreiben
            SaveCCOptions(cbo7.SelectedItem.col2, OptionsCodeContainer.KeyVal, 7)
            ' keiner gecheckt? Dann immer ALT
            If (Not alt7.Checked) And (Not shift7.Checked) And (Not ctrl7.Checked) And (Not win7.Checked) Then alt7.Checked = True
            ' Alt
            If alt7.Checked = True Then
                SaveCCOptions("1", OptionsCodeContainer.Alt, 7)
            Else
                SaveCCOptions("0", OptionsCodeContainer.Alt, 7)
            End If
            ' Shift
            If shift7.Checked = True Then
                SaveCCOptions("1", OptionsCodeContainer.Shift, 7)
            Else
                SaveCCOptions("0", OptionsCodeContainer.Shift, 7)
            End If
            ' Ctrl
            If ctrl7.Checked = True Then
                SaveCCOptions("1", OptionsCodeContainer.Ctrl, 7)
            Else
                SaveCCOptions("0", OptionsCodeContainer.Ctrl, 7)
            End If
            ' Win
            If win7.Checked = True Then
                SaveCCOptions("1", OptionsCodeContainer.Win, 7)
            Else
                SaveCCOptions("0", OptionsCodeContainer.Win, 7)
            End If
            ' passende Tastenkombination neu registrieren
            setNewShortcut(Integer.Parse(cbo7.SelectedItem.col2), alt7.Checked, shift7.Checked, ctrl7.Checked, win7.Checked, 7)
        Else
            ' <Keine Aktion> ausgesucht, Tastenkombination zurücksetzen
            SaveCCOptions("-", OptionsCodeContainer.Key, 7) ' als String in die Registry schreiben
            SaveCCOptions("0", OptionsCodeContainer.KeyVal, 7) ' als Keycode in die Registry schreiben
            ' Alt
            SaveCCOptions("0", OptionsCodeContainer.Alt, 7)
            ' Shift
            SaveCCOptions("0", OptionsCodeContainer.Shift, 7)
            ' Ctrl
            SaveCCOptions("0", OptionsCodeContainer.Ctrl, 7)
            ' Win
            SaveCCOptions("0", OptionsCodeContainer.Win, 7)
            alt7.Checked = False
            shift7.Checked = False
            win7.Checked = False
            ctrl7.Checked = False
            ' dann das alte Kurzbefehl wieder entlernen
            Try
                frmStart.UnRegMyHotKey(MYKEYID7)
            Catch ex As Exception

            End Try
        End If
    End Sub

    ''' <summary>
    ''' This follows the same steps as btn4_Click for slot 8. Every call here must use 8 and
    ''' MYKEYID8.
    ''' </summary>
    Private Sub btn8_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn8.Click
        If cbo8.SelectedIndex <> 0 Then
            ' als String in die Registry schreiben
            SaveCCOptions(cbo8.Text, OptionsCodeContainer.Key, 8)
            ' als Keycode in die Registry schreiben
            SaveCCOptions(cbo8.SelectedItem.col2, OptionsCodeContainer.KeyVal, 8)
            ' keiner gecheckt? Dann immer ALT
            If (Not alt8.Checked) And (Not shift8.Checked) And (Not ctrl8.Checked) And (Not win8.Checked) Then alt8.Checked = True
            ' Alt
            If alt8.Checked = True Then
                SaveCCOptions("1", OptionsCodeContainer.Alt, 8)
            Else
                SaveCCOptions("0", OptionsCodeContainer.Alt, 8)
            End If
            ' Shift
            If shift8.Checked = True Then
                SaveCCOptions("1", OptionsCodeContainer.Shift, 8)
            Else
                SaveCCOptions("0", OptionsCodeContainer.Shift, 8)
            End If
            ' Ctrl
            If ctrl8.Checked = True Then
                SaveCCOptions("1", OptionsCodeContainer.Ctrl, 8)
            Else
                SaveCCOptions("0", OptionsCodeContainer.Ctrl, 8)
            End If
            ' Win
            If win8.Checked = True Then
                SaveCCOptions("1", OptionsCodeContainer.Win, 8)
            Else
                SaveCCOptions("0", OptionsCodeContainer.Win, 8)
            End If
            ' passende Tastenkombination neu registrieren
            setNewShortcut(Integer.Parse(cbo8.SelectedItem.col2), alt8.Checked, shift8.Checked, ctrl8.Checked, win8.Checked, 8)
        Else
            ' <Keine Aktion> ausgesucht, Tastenkombination zurücksetzen
            SaveCCOptions("-", OptionsCodeContainer.Key, 8) ' als String in die Registry schreiben
            SaveCCOptions("0", OptionsCodeContainer.KeyVal, 8) ' als Keycode in die Registry schreiben
            ' Alt
            SaveCCOptions("0", OptionsCodeContainer.Alt, 8)
            ' Shift
            SaveCCOptions("0", OptionsCodeContainer.Shift, 8)
            ' Ctrl
            SaveCCOptions("0", OptionsCodeContainer.Ctrl, 8)
            ' Win
            SaveCCOptions("0", OptionsCodeContainer.Win, 8)
            alt8.Checked = False
            shift8.Checked = False
            win8.Checked = False
            ctrl8.Checked = False
            ' dann das alte Kurzbefehl wieder entlernen
            Try
                frmStart.UnRegMyHotKey(MYKEYID8)
            Catch ex As Exception

            End Try
        End If
    End Sub

    ''' <summary>
    ''' This follows the same steps as btn4_Click for slot 9. Every call here must use 9 and
    ''' MYKEYID9.
    ''' </summary>
    Private Sub btn9_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn9.Click
        If cbo9.SelectedIndex <> 0 Then
            ' als String in die Registry schreiben
            SaveCCOptions(cbo9.Text, OptionsCodeContainer.Key, 9)
            ' als Keycode in die Registry schreiben
            SaveCCOptions(cbo9.SelectedItem.col2, OptionsCodeContainer.KeyVal, 9)
            ' keiner gecheckt? Dann immer ALT
            If (Not alt9.Checked) And (Not shift9.Checked) And (Not ctrl9.Checked) And (Not win9.Checked) Then alt9.Checked = True
            ' Alt
            If alt9.Checked = True Then
                SaveCCOptions("1", OptionsCodeContainer.Alt, 9)
            Else
                SaveCCOptions("0", OptionsCodeContainer.Alt, 9)
            End If
            ' Shift
            If shift9.Checked = True Then
                SaveCCOptions("1", OptionsCodeContainer.Shift, 9)
            Else
                SaveCCOptions("0", OptionsCodeContainer.Shift, 9)
            End If
            ' Ctrl
            If ctrl9.Checked = True Then
                SaveCCOptions("1", OptionsCodeContainer.Ctrl, 9)
            Else
                SaveCCOptions("0", OptionsCodeContainer.Ctrl, 9)
            End If
            ' Win
            If win9.Checked = True Then
                SaveCCOptions("1", OptionsCodeContainer.Win, 9)
            Else
                SaveCCOptions("0", OptionsCodeContainer.Win, 9)
            End If
            ' passende Tastenkombination neu registrieren
            setNewShortcut(Integer.Parse(cbo9.SelectedItem.col2), alt9.Checked, shift9.Checked, ctrl9.Checked, win9.Checked, 9)
        Else
            ' <Keine Aktion> ausgesucht, Tastenkombination zurücksetzen
            SaveCCOptions("-", OptionsCodeContainer.Key, 9) ' als String in die Registry schreiben
            SaveCCOptions("0", OptionsCodeContainer.KeyVal, 9) ' als Keycode in die Registry schreiben
            ' Alt
            SaveCCOptions("0", OptionsCodeContainer.Alt, 9)
            ' Shift
            SaveCCOptions("0", OptionsCodeContainer.Shift, 9)
            ' Ctrl
            SaveCCOptions("0", OptionsCodeContainer.Ctrl, 9)
            ' Win
            SaveCCOptions("0", OptionsCodeContainer.Win, 9)
            alt9.Checked = False
            shift9.Checked = False
            win9.Checked = False
            ctrl9.Checked = False
            ' dann das alte Kurzbefehl wieder entlernen
            Try
                frmStart.UnRegMyHotKey(MYKEYID9)
            Catch ex As Exception

            End Try
        End If
    End Sub
    ''' <summary>
    ''' This follows the same steps as btn4_Click for slot 10. Every call here must use 10 and
    ''' MYKEYID10.
    ''' </summary>
    Private Sub btn10_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn10.Click
        If cbo10.SelectedIndex <> 0 Then
            ' als String in die Registry schreiben
            SaveCCOptions(cbo10.Text, OptionsCodeContainer.Key, 10)
            ' als Keycode in die Registry schreiben
            SaveCCOptions(cbo10.SelectedItem.col2, OptionsCodeContainer.KeyVal, 10)
            ' keiner gecheckt? Dann immer ALT
            If (Not alt10.Checked) And (Not shift10.Checked) And (Not ctrl10.Checked) And (Not win10.Checked) Then alt10.Checked = True
            ' Alt
            If alt10.Checked = True Then
                SaveCCOptions("1", OptionsCodeContainer.Alt, 10)
            Else
                SaveCCOptions("0", OptionsCodeContainer.Alt, 10)
            End If
            ' Shift
            If shift10.Checked = True Then
                SaveCCOptions("1", OptionsCodeContainer.Shift, 10)
            Else
                SaveCCOptions("0", OptionsCodeContainer.Shift, 10)
            End If
            ' Ctrl
            If ctrl10.Checked = True Then
                SaveCCOptions("1", OptionsCodeContainer.Ctrl, 10)
            Else
                SaveCCOptions("0", OptionsCodeContainer.Ctrl, 10)
            End If
            ' Win
            If win10.Checked = True Then
                SaveCCOptions("1", OptionsCodeContainer.Win, 10)
            Else
                SaveCCOptions("0", OptionsCodeContainer.Win, 10)
            End If
            ' passende Tastenkombination neu registrieren
            setNewShortcut(Integer.Parse(cbo10.SelectedItem.col2), alt10.Checked, shift10.Checked, ctrl10.Checked, win10.Checked, 10)
        Else
            ' <Keine Aktion> ausgesucht, Tastenkombination zurücksetzen
            SaveCCOptions("-", OptionsCodeContainer.Key, 10) ' als String in die Registry schreiben
            SaveCCOptions("0", OptionsCodeContainer.KeyVal, 10) ' als Keycode in die Registry schreiben
            ' Alt
            SaveCCOptions("0", OptionsCodeContainer.Alt, 10)
            ' Shift
            SaveCCOptions("0", OptionsCodeContainer.Shift, 10)
            ' Ctrl
            SaveCCOptions("0", OptionsCodeContainer.Ctrl, 10)
            ' Win
            SaveCCOptions("0", OptionsCodeContainer.Win, 10)
            alt10.Checked = False
            shift10.Checked = False
            win10.Checked = False
            ctrl10.Checked = False
            ' dann das alte Kurzbefehl wieder entlernen
            Try
                frmStart.UnRegMyHotKey(MYKEYID10)
            Catch ex As Exception

            End Try
        End If
    End Sub

    ''' <summary>
    ''' Unchecking empties txtFunctionName before hiding it, so the hidden box never keeps an old
    ''' name. Checking it again shows the box empty.
    ''' </summary>
    Private Sub chkFunctionName_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkFunctionName.Click
        If chkFunctionName.Checked = True Then
            txtFunctionName.Visible = True
        Else
            txtFunctionName.Text = ""
            txtFunctionName.Visible = False
        End If
    End Sub

    Private Sub chkUseReplacement_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkUseReplacement.Click
        If chkUseReplacement.Checked = True Then
            grpReplacements.Visible = True
            ' opJSelrolia is checked when strOLD_UseJP passes isTextOK, and also when neither
            ' strOLD_UseJP nor strOLD_UseTB passes it. It is unchecked only when strOLD_UseJP
            ' fails and strOLD_UseTB passes. These old values pick the choice each time the box is
            ' ticked, so any change the user made before unticking is replaced.
            If (Not isTextOK(strOLD_UseJP)) And (Not isTextOK(strOLD_UseTB)) Then
                opJSelrolia.Checked = True
            ElseIf (Not isTextOK(strOLD_UseJP)) Then
                opJSelrolia.Checked = False
            Else
                opJSelrolia.Checked = True
            End If
        Else
            ' Hiding the group leaves opJSelrolia as it is. Ticking the box again resets it from the
            ' old values.
            grpReplacements.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' The link's own text is passed to Process.Start as the target, so the visible text must be a
    ''' complete address or file name. If the start fails, the exception is ignored and the click
    ''' has no effect.
    ''' </summary>
    Private Sub LinkLabel1_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        Try
            System.Diagnostics.Process.Start(LinkLabel1.Text)
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' This works like LinkLabel1: the visible text is the target, and a failed start is ignored.
    ''' </summary>
    Private Sub LinkLabel2_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel2.LinkClicked
        Try
            System.Diagnostics.Process.Start(LinkLabel2.Text)
        Catch ex As Exception

        End Try
    End Sub

    Private Sub PictureBox1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox1.Click
        ' Only the first two letters of the UI culture tag are compared. "de-DE", "de-AT" and
        ' "de-CH" all open the German page, and every other culture, such as "en-US" or "fr-FR",
        ' opens the English one.
        If Strings.Left(My.Application.UICulture.IetfLanguageTag, 2) = "de" Then
            Try
                System.Diagnostics.Process.Start("http://www.toolmaker.example/index.php?Produkte:DORVAFEN_Tools:Spende")
            Catch ex As Exception

            End Try
        Else
            Try
                ' Any exception from Process.Start is ignored on both language branches, so the
                ' click does nothing when no page can be opened.
                System.Diagnostics.Process.Start("http://www.toolmaker.example/en/index.php?Products:DORVAFEN_Tools:Donate")
            Catch ex As Exception

            End Try
        End If
    End Sub

End Class
