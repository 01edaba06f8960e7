' Runs the options dialog. On load it reads the stored settings for message boxes, function names,
' recordset loops, domain assist and program language, and turns each stored string into checkbox,
' radio and visibility state. The stored values are kept in strOLD_ fields, and btnApply_Click
' compares against them to decide which values to write back, so Apply relies on Load having run
' first. OK routes through Apply. A second part fills ten shortcut rows from the code container
' store, and the per-row buttons save a row and re-register its hotkey through setNewShortcut.
Imports System.Windows.Forms

Partial Public Class frmOptions
    Inherits System.Windows.Forms.Form

    Private Sub frmOptions_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load

        ' The button's color is captured before setTglButton runs below, so it holds the color the
        ' button had when the form opened.
        SaveBackColor = tglBtn1.BackColor

        ' iSelOption picks which toggle button starts selected, and the numbers do not follow the
        ' enum order (OptionAllgemein maps to 5, OptionMsgbox to 1). There is no Case Else, so a
        ' value outside these six selects no button here.
        Select Case iSelOption
            Case OptionsAuswahl.OptionAllgemein
                setTglButton(5)
            Case OptionsAuswahl.OptionMsgbox
                setTglButton(1)
            Case OptionsAuswahl.OptionFunction
                setTglButton(2)
            Case OptionsAuswahl.OptionRecordset
                setTglButton(3)
            Case OptionsAuswahl.OptionDomaene
                setTglButton(4)
            Case OptionsAuswahl.OptionCodeContainer
                setTglButton(6)
        End Select

        ' Only the first two letters of the IETF tag are compared, so "de-DE", "de-AT" and "de-CH"
        ' all get the German image and every other culture gets the English one.
        If Strings.Left(My.Application.UICulture.IetfLanguageTag, 2) = "de" Then
            PictureBox1.Image = My.Resources.btn_donate_LG_DE
        Else
            PictureBox1.Image = My.Resources.btn_donate_LG_EN
        End If

        '*********************************************************************************************************
        ' Daten aus der Base values lesen
        strOLD_UseFixedTitel = ReadMsgboxOptions(OptionsMsgbox.UseFixTitle)
        ' These reads fill the strOLD_ snapshot that btnApply_Click compares against, so text that
        ' is unchanged since load is not saved again.
        strOLD_FixedText = ReadMsgboxOptions(OptionsMsgbox.strFixTitle)
        strOLD_UseGlobalVaraiable = ReadMsgboxOptions(OptionsMsgbox.UseVariable)
        strOLD_GlobalVariable = ReadMsgboxOptions(OptionsMsgbox.strVariable)

        strOLD_UseOwnFunctionname = ReadFunctionOptions(OptionsFunctions.UseOwnName)
        strOLD_OwnFunctionname = ReadFunctionOptions(OptionsFunctions.strFunctionName)

        strOLD_UseDoUntil = ReadRecordsetOptions(OptionsRecordset.UseDoUntil)
        strOLD_UseDoWhile = ReadRecordsetOptions(OptionsRecordset.UseDoWhile)

        strOLD_UseReplacement = ReadDAOptions(OptionsDomainAssi.UseReplacement)
        strOLD_UseJP = ReadDAOptions(OptionsDomainAssi.UseJP)
        strOLD_UseTB = ReadDAOptions(OptionsDomainAssi.UseTB)

        '*********************************************************************************************************
        ' Feld füllen
        If Not isTextOK(strOLD_UseReplacement) Then
            ' A stored UseReplacement value that fails isTextOK is treated as off: the group is
            ' hidden and both radios are cleared.
            chkUseReplacement.Checked = False
            grpReplacements.Visible = False
            opJSelrolia.Checked = False
            opJalriTia.Checked = False
        Else
            ' Only the exact string "1" turns replacement on, and any other readable text hides
            ' the group the same way.
            If strOLD_UseReplacement = "1" Then
                chkUseReplacement.Checked = True
                grpReplacements.Visible = True
                ' If neither UseJP nor UseTB is readable, the checkbox is unchecked again while
                ' grpReplacements stays visible from the line above.
                If Not isTextOK(strOLD_UseJP) And Not isTextOK(strOLD_UseTB) Then
                    chkUseReplacement.Checked = False
                    opJSelrolia.Checked = False
                    opJalriTia.Checked = False
                ElseIf Not isTextOK(strOLD_UseJP) Then
                    opJSelrolia.Checked = False
                    opJalriTia.Checked = True
                Else
                    ' UseJP "1" selects opJSelrolia, and any other readable UseJP selects
                    ' opJalriTia. UseTB is not consulted on this path, so exactly one radio ends
                    ' up checked.
                    If strOLD_UseJP = "1" Then
                        opJSelrolia.Checked = True
                        opJalriTia.Checked = False
                    Else
                        opJalriTia.Checked = True
                        opJSelrolia.Checked = False
                    End If
                End If
            Else
                chkUseReplacement.Checked = False
                grpReplacements.Visible = False
            End If
        End If

        '*********************************************************************************************************
        ' Daten aus der Base values lesen
        '******** Do While 
        If Not isTextOK(strOLD_UseDoWhile) Then
            ' A missing or unreadable Do While flag loads as unchecked, and so does anything other
            ' than "1".
            chkDoWhile.Checked = False
        Else
            If strOLD_UseDoWhile = "1" Then
                chkDoWhile.Checked = True
            Else
                chkDoWhile.Checked = False
            End If
        End If
        '********* Do until
        If Not isTextOK(strOLD_UseDoUntil) Then
            chkDoUntil.Checked = False
        Else
            If strOLD_UseDoUntil = "1" Then
                chkDoUntil.Checked = True
            Else
                chkDoUntil.Checked = False
            End If
        End If
        ' Ensures at least one loop style is checked after load. For example, both flags stored as
        ' "0" end up with Do While checked, and Apply will then save UseDoWhile as "1".
        If chkDoUntil.Checked = False And chkDoWhile.Checked = False Then
            chkDoWhile.Checked = True
        End If

        '*********************************************************************************************************
        ' Daten aus der Base values lesen
        If Len(Trim(strOLD_UseOwnFunctionname)) = 0 Then
            ' Unlike the replacement block, these checks use Len(Trim(...)), so a value of only
            ' spaces counts as empty and the name box is hidden.
            chkFunctionName.Checked = False
            txtFunctionName.Visible = False
        Else
            If strOLD_UseOwnFunctionname = "1" Then
                chkFunctionName.Checked = True
                txtFunctionName.Visible = True
            Else
                chkFunctionName.Checked = False
                txtFunctionName.Visible = False
            End If
        End If
        ' Only a non-blank stored name replaces the textbox content. A blank one leaves whatever
        ' text the box already holds.
        If Len(Trim(strOLD_OwnFunctionname)) = 0 Then
        Else
            txtFunctionName.Text = strOLD_OwnFunctionname
        End If

        '*********************************************************************************************************
        ' Daten aus der Base values lesen
        If Len(Trim(strOLD_UseGlobalVaraiable)) = 0 Then
            ' Load does not make the variable and fixed-title options exclusive, so if both are
            ' stored as "1" both checkboxes load checked.
            chkUseVariable.Checked = False
            txtVariable.Visible = False
        Else
            If strOLD_UseGlobalVaraiable = "1" Then
                chkUseVariable.Checked = True
                txtVariable.Visible = True
            Else
                chkUseVariable.Checked = False
                txtVariable.Visible = False
            End If
        End If

        If Len(Trim(strOLD_UseFixedTitel)) = 0 Then
            chkFixedTitel.Checked = False
            txtFixedTitel.Visible = False
        Else
            If strOLD_UseFixedTitel = "1" Then
                chkFixedTitel.Checked = True
                txtFixedTitel.Visible = True
            Else
                chkFixedTitel.Checked = False
                txtFixedTitel.Visible = False
            End If
        End If

        ' As with the function name, a blank stored value leaves txtVariable and txtFixedTitel as
        ' they are.
        If Len(Trim(strOLD_GlobalVariable)) = 0 Then

        Else
            txtVariable.Text = strOLD_GlobalVariable
        End If

        If Len(Trim(strOLD_FixedText)) = 0 Then

        Else
            txtFixedTitel.Text = strOLD_FixedText
        End If

        ' The array declared with bound 1 holds two items. Their second values "0" (English) and
        ' "1" (German) are the codes that ReadLanguageValues returns and SaveLanguageValues
        ' stores. Only the display labels depend on the UI culture.
        Dim mOptions(1) As MTGCComboBoxItem
        '**************************************************************************************************
        'Paar Ländereinstellungen für die Sprache einsetzen
        If Strings.Left(My.Application.UICulture.IetfLanguageTag, 2) = "de" Then
            mOptions(0) = New MTGCComboBoxItem("Englisch", "0", "", "")
            mOptions(1) = New MTGCComboBoxItem("Deutsch", "1", "", "")
        Else
            mOptions(0) = New MTGCComboBoxItem("English", "0", "", "")
            mOptions(1) = New MTGCComboBoxItem("German", "1", "", "")
        End If

        cmbPrgLanguage.Items.AddRange(mOptions)

        ' This keeps the language code that was stored when the dialog opened.
        SaveFirstChangeLanguage = ReadLanguageValues()

        If Strings.Left(My.Application.UICulture.IetfLanguageTag, 2) = "de" Then
            ' A stored code other than "0" or "1", including an empty one, falls back to the UI
            ' language. For example, an empty code on a German UI selects "Deutsch".
            Select Case SaveFirstChangeLanguage
                Case "0"
                    cmbPrgLanguage.SelectedText = "Englisch"
                Case "1"
                    cmbPrgLanguage.SelectedText = "Deutsch"
                Case Else
                    cmbPrgLanguage.SelectedText = "Deutsch"
            End Select
        Else
            Select Case SaveFirstChangeLanguage
                Case "0"
                    cmbPrgLanguage.SelectedText = "English"
                Case "1"
                    cmbPrgLanguage.SelectedText = "German"
                Case Else
                    cmbPrgLanguage.SelectedText = "English"
            End Select
        End If

    End Sub

    Private Sub chkUseVariable_Click(sender As System.Object, e As System.EventArgs) Handles chkUseVariable.Click
        ' The variable and fixed-title options exclude each other. Checking the variable clears
        ' and hides the fixed title, and unchecking hides and clears both boxes.
        If chkUseVariable.Checked Then
            txtFixedTitel.Visible = False
            txtFixedTitel.Text = ""
            chkFixedTitel.Checked = False
            txtVariable.Visible = True
        Else
            txtFixedTitel.Visible = False
            txtFixedTitel.Text = ""
            chkFixedTitel.Checked = False
            txtVariable.Visible = False
            txtVariable.Text = ""
        End If
    End Sub

    Private Sub chkFixedTitel_Click(sender As System.Object, e As System.EventArgs) Handles chkFixedTitel.Click
        ' This mirrors chkUseVariable_Click: checking the fixed title clears and unchecks the
        ' variable option. These handlers are wired to Click, so setting Checked from code here
        ' does not trigger the other handler.
        If chkFixedTitel.Checked Then
            txtVariable.Text = ""
            txtVariable.Visible = False
            txtFixedTitel.Visible = True
            chkUseVariable.Checked = False
        Else
            txtVariable.Visible = False
            txtVariable.Text = ""
            chkUseVariable.Checked = False
            txtFixedTitel.Visible = False
            txtFixedTitel.Text = ""
        End If
    End Sub

    Private Sub btnInfo_Click(sender As System.Object, e As System.EventArgs) Handles btnInfo.Click
        ' The Using block disposes the about form once its modal ShowDialog returns.
        Using frmHelp As New frmAbout
            frmHelp.ShowDialog()
        End Using
    End Sub

    Private Sub btnApply_Click(sender As System.Object, e As System.EventArgs) Handles btnApply.Click
        '*********************************************************************************************************
        ' Optionen aus dem Screen als Base values speichern
        '***********************************************************************************************************
        ' Domain assist Options
        If chkUseReplacement.Checked = True Then
            ' When replacement is on, exactly one of UseJP and UseTB is saved as "1". If
            ' opJSelrolia is not checked, UseTB gets "1" even when neither radio is checked.
            SaveDAOptions("1", OptionsDomainAssi.UseReplacement)
            If opJSelrolia.Checked Then
                SaveDAOptions("1", OptionsDomainAssi.UseJP)
                SaveDAOptions("0", OptionsDomainAssi.UseTB)
            Else
                SaveDAOptions("1", OptionsDomainAssi.UseTB)
                SaveDAOptions("0", OptionsDomainAssi.UseJP)
            End If
        Else
            ' Turning replacement off writes "0" to all three domain assist values, so a later
            ' load finds no radio selected.
            SaveDAOptions("0", OptionsDomainAssi.UseReplacement)
            SaveDAOptions("0", OptionsDomainAssi.UseJP)
            SaveDAOptions("0", OptionsDomainAssi.UseTB)
        End If

        '***********************************************************************************************************
        ' Recordset Options
        If chkDoUntil.Checked = True Then
            ' The two loop flags are saved independently, so both can be stored as "1".
            SaveRecordsetOptions("1", OptionsRecordset.UseDoUntil)
        Else
            SaveRecordsetOptions("0", OptionsRecordset.UseDoUntil)
        End If

        If chkDoWhile.Checked = True Then
            SaveRecordsetOptions("1", OptionsRecordset.UseDoWhile)
        Else
            SaveRecordsetOptions("0", OptionsRecordset.UseDoWhile)
        End If

        '***********************************************************************************************************
        ' Function name 
        If chkFunctionName.Checked = True And strOLD_UseOwnFunctionname = "1" Then
            ' This case applies when the option was already on at load: the flag is left as stored
            ' and the name is written only if its text differs from the snapshot.
            If txtFunctionName.Text = strOLD_OwnFunctionname Then
            Else
                SaveFunctionOptions(txtFunctionName.Text, OptionsFunctions.strFunctionName)
            End If
        Else
            ' Newly switched on: the flag is written as "1", and the name follows only if it
            ' changed since load.
            If chkFunctionName.Checked = True Then
                SaveFunctionOptions("1", OptionsFunctions.UseOwnName)
                If txtFunctionName.Text = strOLD_OwnFunctionname Then
                Else
                    SaveFunctionOptions(txtFunctionName.Text, OptionsFunctions.strFunctionName)
                End If
            Else
                ' Switching off clears both the flag and the stored name.
                SaveFunctionOptions("0", OptionsFunctions.UseOwnName)
                SaveFunctionOptions("", OptionsFunctions.strFunctionName)
            End If
        End If

        '***********************************************************************************************************
        ' Message Box Options
        If chkFixedTitel.Checked = True And strOLD_UseFixedTitel = "1" Then
            ' If the fixed title was already on at load, only a changed title text is written.
            If txtFixedTitel.Text = strOLD_FixedText Then
            Else
                SaveMsgboxOptions(txtFixedTitel.Text, OptionsMsgbox.strFixTitle)
            End If
        ElseIf chkFixedTitel.Checked = True Then
            ' Newly enabling the fixed title also turns the variable option off and blanks its
            ' name, keeping the two exclusive in storage.
            SaveMsgboxOptions("1", OptionsMsgbox.UseFixTitle)
            If txtFixedTitel.Text = strOLD_FixedText Then
            Else
                SaveMsgboxOptions(txtFixedTitel.Text, OptionsMsgbox.strFixTitle)
            End If
            SaveMsgboxOptions("0", OptionsMsgbox.UseVariable)
            SaveMsgboxOptions("", OptionsMsgbox.strVariable)
        Else
            ' An unchecked fixed title writes "0" and an empty title.
            SaveMsgboxOptions("0", OptionsMsgbox.UseFixTitle)
            SaveMsgboxOptions("", OptionsMsgbox.strFixTitle)
        End If

        ' This block runs after the fixed-title block, so it has the last word. For example, with
        ' both boxes checked and both old flags "0", the fixed-title block saves UseVariable "0",
        ' then this block saves UseVariable "1", UseFixTitle "0" and strFixTitle "", and the
        ' variable wins.
        If chkUseVariable.Checked = True And strOLD_UseGlobalVaraiable = "1" Then
            If txtVariable.Text = strOLD_GlobalVariable Then
            Else
                SaveMsgboxOptions(txtVariable.Text, OptionsMsgbox.strVariable)
            End If
        ElseIf chkUseVariable.Checked = True Then
            SaveMsgboxOptions("1", OptionsMsgbox.UseVariable)
            If txtVariable.Text = strOLD_GlobalVariable Then
            Else
                SaveMsgboxOptions(txtVariable.Text, OptionsMsgbox.strVariable)
            End If
            SaveMsgboxOptions("0", OptionsMsgbox.UseFixTitle)
            SaveMsgboxOptions("", OptionsMsgbox.strFixTitle)
        Else
            SaveMsgboxOptions("0", OptionsMsgbox.UseVariable)
            SaveMsgboxOptions("", OptionsMsgbox.strVariable)
        End If

        '*********************************************************************************************************
        ' Die Sprache der Applikation
        Try
            ' col2 is the item's second value, "0" or "1". If nothing is selected, reading it
            ' throws, and the empty Catch skips the language save entirely. An empty code falls
            ' back to the UI culture: "1" for German, "0" otherwise.
            If cmbPrgLanguage.SelectedItem.col2 <> "" Then
                SaveLanguageValues(cmbPrgLanguage.SelectedItem.col2)
            Else
                If Strings.Left(My.Application.UICulture.IetfLanguageTag, 2) = "de" Then
                    SaveLanguageValues("1")
                Else
                    SaveLanguageValues("0")
                End If
            End If
        Catch ex As Exception

        End Try


    End Sub

    Private Sub btnOK_Click(sender As System.Object, e As System.EventArgs) Handles btnOK.Click
        ' OK performs exactly the same saves as Apply. The handler uses neither sender nor e, so
        ' passing Nothing is harmless.
        btnApply_Click(Nothing, Nothing)
    End Sub

    ''' <summary>
    ''' Builds the modifier mask by OR-ing the SpecialKeys flags, so Alt plus Ctrl gives
    ''' SpecialKeys.MOD_ALT Or SpecialKeys.MOD_CONTROL. The old hotkey for the id is released before the new
    ''' one is registered. Errors from either call are ignored, so a failed release still lets
    ''' registration run, and a failed registration leaves the slot with no shortcut and no message.
    ''' </summary>
    Public Sub setNewShortcut(iSelfKeyVal As Integer, iAlt As Boolean, iShift As Boolean, iCtrl As Boolean, iWin As Boolean, iMYKEYID As Integer)

        Dim Mods As Integer = 0

        If iAlt Then Mods = Mods Or frmDORVAFENStart.SpecialKeys.MOD_ALT
        If iCtrl Then Mods = Mods Or frmDORVAFENStart.SpecialKeys.MOD_CONTROL
        If iShift Then Mods = Mods Or frmDORVAFENStart.SpecialKeys.MOD_SHIFT
        If iWin Then Mods = Mods Or frmDORVAFENStart.SpecialKeys.MOD_WIN

        Try
            frmStart.UnRegMyHotKey(iMYKEYID)
        Catch ex As Exception

        End Try
        Try
            frmStart.RegMyHotKey(iMYKEYID, iSelfKeyVal, Mods)
        Catch ex As Exception

        End Try
    End Sub

    Public Sub FillBoxes()
        ' The list has 49 items. Index 0 is the "none" entry with value "0", and indexes 1 to 48
        ' copy AllKeys(0) to AllKeys(47), so AllKeys must hold at least 48 entries. The same item
        ' objects are added to all ten combos.
        Dim mOptions(48) As MTGCComboBoxItem
        mOptions(0) = New MTGCComboBoxItem(My.Resources.Texte.cboNoneKey, "0", "", "")

        For i As Integer = 1 To 48
            mOptions(i) = New MTGCComboBoxItem(AllKeys(i - 1).sKey, AllKeys(i - 1).iKeyVal.ToString, "", "")
        Next

        Dim cbo As MTGCComboBox = Nothing

        Dim strTemp As String

        For intZ As Integer = 1 To 10
            ' Controls are found by name: cbo1 to cbo10 and alt, shift, ctrl, win 1 to 10 must
            ' exist in TableLayoutPanel3 with these types. Otherwise TryCast yields Nothing and
            ' the next member access throws.
            cbo = TryCast(TableLayoutPanel3.Controls("cbo" & intZ.ToString), MTGCComboBox)
            cbo.Items.Clear()
            cbo.Items.AddRange(mOptions)

            strTemp = ReadCCOptions(OptionsCodeContainer.Key, intZ)
            ' "-" is the marker the row buttons store for "no key". That marker or a blank value
            ' selects the none entry, and anything else is matched by the saved key text.
            If strTemp = "-" Or Trim(strTemp) = "" Then
                cbo.SelectedIndex = 0
            Else
                cbo.Text = strTemp
            End If

            Dim chk As CheckBox = TryCast(TableLayoutPanel3.Controls("alt" & intZ.ToString), CheckBox)

            ' Only "1" checks a modifier box, and any other stored value leaves it unchecked.
            If ReadCCOptions(OptionsCodeContainer.Alt, intZ) = "1" Then
                chk.Checked = True
            Else
                chk.Checked = False
            End If

            chk = TryCast(TableLayoutPanel3.Controls("shift" & intZ.ToString), CheckBox)
            If ReadCCOptions(OptionsCodeContainer.Shift, intZ) = "1" Then
                chk.Checked = True
            Else
                chk.Checked = False
            End If

            chk = TryCast(TableLayoutPanel3.Controls("ctrl" & intZ.ToString), CheckBox)
            If ReadCCOptions(OptionsCodeContainer.Ctrl, intZ) = "1" Then
                chk.Checked = True
            Else
                chk.Checked = False
            End If

            chk = TryCast(TableLayoutPanel3.Controls("win" & intZ.ToString), CheckBox)
            If ReadCCOptions(OptionsCodeContainer.Win, intZ) = "1" Then
                chk.Checked = True
            Else
                chk.Checked = False
            End If

        Next

    End Sub

    Private Sub btn1_Click(sender As System.Object, e As System.EventArgs) Handles btn1.Click

        ' Index 0 is the none entry from FillBoxes. Any other choice saves the key's display text
        ' under Key and its numeric value under KeyVal.
        If cbo1.SelectedIndex <> 0 Then
            SaveCCOptions(cbo1.Text, OptionsCodeContainer.Key, 1)
            SaveCCOptions(cbo1.SelectedItem.col2, OptionsCodeContainer.KeyVal, 1)

            ' A hotkey with no modifier is not allowed, so Alt is forced on and the checkbox shows
            ' it. For example, F5 chosen with no boxes checked becomes Alt+F5.
            If Not alt1.Checked And Not shift1.Checked And Not ctrl1.Checked And Not win1.Checked Then
                alt1.Checked = True
            End If

            If alt1.Checked = True Then
                SaveCCOptions("1", OptionsCodeContainer.Alt, 1)
            Else
                SaveCCOptions("0", OptionsCodeContainer.Alt, 1)
            End If

            If shift1.Checked = True Then
                SaveCCOptions("1", OptionsCodeContainer.Shift, 1)
            Else
                SaveCCOptions("0", OptionsCodeContainer.Shift, 1)
            End If

            If ctrl1.Checked = True Then
                SaveCCOptions("1", OptionsCodeContainer.Ctrl, 1)
            Else
                SaveCCOptions("0", OptionsCodeContainer.Ctrl, 1)
            End If

            If win1.Checked = True Then
                SaveCCOptions("1", OptionsCodeContainer.Win, 1)
            Else
                SaveCCOptions("0", OptionsCodeContainer.Win, 1)
            End If

            ' The value parsed here comes from iKeyVal.ToString in FillBoxes, so it is a plain
            ' integer. The hotkey for slot 1 is released and registered again with the new
            ' modifiers.
            setNewShortcut(Integer.Parse(cbo1.SelectedItem.col2), alt1.Checked, shift1.Checked, ctrl1.Checked, win1.Checked, 1)


        Else
            ' Choosing none stores "-", which FillBoxes reads back as index 0, zeros the key value
            ' and every modifier, unticks the boxes and releases the hotkey.
            SaveCCOptions("-", OptionsCodeContainer.Key, 1)
            SaveCCOptions("0", OptionsCodeContainer.KeyVal, 1)
            SaveCCOptions("0", OptionsCodeContainer.Alt, 1)
            SaveCCOptions("0", OptionsCodeContainer.Shift, 1)
            SaveCCOptions("0", OptionsCodeContainer.Ctrl, 1)
            SaveCCOptions("0", OptionsCodeContainer.Win, 1)

            alt1.Checked = False
            shift1.Checked = False
            win1.Checked = False
            ctrl1.Checked = False

            Try
                ' A failed release is ignored, so the stored settings are cleared even if the
                ' hotkey was never registered.
                frmStart.UnRegMyHotKey(MYKEYID1)
            Catch ex As Exception

            End Try

        End If
    End Sub

    Private Sub btn2_Click(sender As System.Object, e As System.EventArgs) Handles btn2.Click

        ' Same steps as btn1_Click, for row 2 and hotkey slot 2, including forcing Alt when no
        ' modifier is checked.
        If cbo2.SelectedIndex <> 0 Then
            SaveCCOptions(cbo2.Text, OptionsCodeContainer.Key, 2)
            SaveCCOptions(cbo2.SelectedItem.col2, OptionsCodeContainer.KeyVal, 2)

            If Not alt2.Checked And Not shift2.Checked And Not ctrl2.Checked And Not win2.Checked Then
                alt2.Checked = True
            End If

            If alt2.Checked = True Then
                SaveCCOptions("1", OptionsCodeContainer.Alt, 2)
            Else
                SaveCCOptions("0", OptionsCodeContainer.Alt, 2)
            End If

            If shift2.Checked = True Then
                SaveCCOptions("1", OptionsCodeContainer.Shift, 2)
            Else
                SaveCCOptions("0", OptionsCodeContainer.Shift, 2)
            End If

            If ctrl2.Checked = True Then
                SaveCCOptions("1", OptionsCodeContainer.Ctrl, 2)
            Else
                SaveCCOptions("0", OptionsCodeContainer.Ctrl, 2)
            End If

            If win2.Checked = True Then
                SaveCCOptions("1", OptionsCodeContainer.Win, 2)
            Else
                SaveCCOptions("0", OptionsCodeContainer.Win, 2)
            End If

            setNewShortcut(Integer.Parse(cbo2.SelectedItem.col2), alt2.Checked, shift2.Checked, ctrl2.Checked, win2.Checked, 2)


        Else
            ' Clearing row 2 stores the "-" marker and zeros its values before releasing MYKEYID2.
            SaveCCOptions("-", OptionsCodeContainer.Key, 2)
            SaveCCOptions("0", OptionsCodeContainer.KeyVal, 2)
            SaveCCOptions("0", OptionsCodeContainer.Alt, 2)
            SaveCCOptions("0", OptionsCodeContainer.Shift, 2)
            SaveCCOptions("0", OptionsCodeContainer.Ctrl, 2)
            SaveCCOptions("0", OptionsCodeContainer.Win, 2)

            alt2.Checked = False
            shift2.Checked = False
            win2.Checked = False
            ctrl2.Checked = False

            Try
                frmStart.UnRegMyHotKey(MYKEYID2)
            Catch ex As Exception

            End Try

        End If

    End Sub

    Private Sub btn3_Click(sender As System.Object, e As System.EventArgs) Handles btn3.Click

        ' Same steps as btn1_Click, for row 3 and hotkey slot 3.
        If cbo3.SelectedIndex <> 0 Then
            SaveCCOptions(cbo3.Text, OptionsCodeContainer.Key, 3)
            SaveCCOptions(cbo3.SelectedItem.col2, OptionsCodeContainer.KeyVal, 3)

            If Not alt3.Checked And Not shift3.Checked And Not ctrl3.Checked And Not win3.Checked Then
                alt3.Checked = True
            End If

            If alt3.Checked = True Then
                SaveCCOptions("1", OptionsCodeContainer.Alt, 3)
            Else
                SaveCCOptions("0", OptionsCodeContainer.Alt, 3)
            End If

            If shift3.Checked = True Then
                SaveCCOptions("1", OptionsCodeContainer.Shift, 3)
            Else
                SaveCCOptions("0", OptionsCodeContainer.Shift, 3)
            End If

            If ctrl3.Checked = True Then
                SaveCCOptions("1", OptionsCodeContainer.Ctrl, 3)
            Else
                SaveCCOptions("0", OptionsCodeContainer.Ctrl, 3)
            End If

            If win3.Checked = True Then
                SaveCCOptions("1", OptionsCodeContainer.Win, 3)
            Else
                SaveCCOptions("0", OptionsCodeContainer.Win, 3)
            End If


            setNewShortcut(Integer.Parse(cbo3.SelectedItem.col2), alt3.Checked, shift3.Checked, ctrl3.Checked, win3.Checked, 3)

        Else
            ' Clearing row 3 stores the "-" marker and zeros its values before releasing MYKEYID3,
            ' ignoring any error from the release.
            SaveCCOptions("-", OptionsCodeContainer.Key, 3)
            SaveCCOptions("0", OptionsCodeContainer.KeyVal, 3)
            SaveCCOptions("0", OptionsCodeContainer.Alt, 3)
            SaveCCOptions("0", OptionsCodeContainer.Shift, 3)
            SaveCCOptions("0", OptionsCodeContainer.Ctrl, 3)
            SaveCCOptions("0", OptionsCodeContainer.Win, 3)

            alt3.Checked = False
            shift3.Checked = False
            win3.Checked = False
            ctrl3.Checked = False

            Try
                frmStart.UnRegMyHotKey(MYKEYID3)
            Catch ex As Exception

            End Try


        End If

    End Sub

End Class
