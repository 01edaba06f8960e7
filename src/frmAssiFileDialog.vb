' Drives a wizard that produces VBA code for a file-open, file-save or folder-picker dialog, then
' inserts that code into the VBE module or copies it to the clipboard. iAktPage holds the current
' step. btnNext_Click and btnBack_Click move it according to which of opFileOpen, opFileSave or
' opFolder is checked, and Setpage shows the matching panel and switches the buttons. On the last
' page, btnInsert_Click or cmdCopy_Click first calls createAusgabe, which rebuilds
' strFDUebergabeString from the form's fields, and then passes that string on with a header
' comment line in front. btnTest_Click previews the chosen dialog with the .NET dialogs, using
' BuildFilter to turn the filter rows into a Filter string.
Option Explicit On 

Public Class frmAssiFileDialog

    ''' <summary>
    ''' Number of the final page: Setpage shows btnInsert and hides btnNext only when iAktPage
    ''' equals this value.
    ''' </summary>
    Public maxPages As Integer = 5
    ''' <summary>
    ''' Current wizard page. Load sets it to 1, and only the Next and Back handlers change it
    ''' afterwards.
    ''' </summary>
    Public iAktPage As Integer
    ''' <summary>
    ''' Output buffer. createAusgabe overwrites it from scratch on each call, so it always reflects
    ''' the fields at the moment Insert or Copy is clicked.
    ''' </summary>
    Public strFDUebergabeString As String = ""  'Textbox für den Ausgabestring
    ''' <summary>
    ''' Draws a dark gray separator line along the bottom edge of Panel2 and another along the top
    ''' edge of Panel1, each in that panel's own coordinates, on every repaint of the form.
    ''' </summary>
    Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
        Dim objPen As New Pen(Color.DarkGray)
        ' Height - 1 is the last visible pixel row of Panel2, so the line sits on its lower
        ' border.
        Dim objP1 As New Point(0, Panel2.Height - 1)
        Dim objP2 As Point
        Dim objP3 As New Point(Me.Width, Panel2.Height - 1)
        Dim objP4 As Point
        Dim objGrafik As Graphics
        'Linie zeichnen
        objGrafik = Panel2.CreateGraphics
        ' Each Graphics object from CreateGraphics is disposed right after drawing, and the pen is
        ' disposed once both lines are done.
        objGrafik.DrawLine(objPen, objP1, objP3)
        objGrafik.Dispose()
        objP2 = New Point(0, 0)
        objP4 = New Point(Me.Width, 0)
        objGrafik = Panel1.CreateGraphics
        objGrafik.DrawLine(objPen, objP2, objP4)
        objPen.Dispose()
        objGrafik.Dispose()
    End Sub
    ''' <summary>
    ''' Loads localized captions, starts on page 1 with the file-open option preselected, and shows
    ''' the hWnd checkboxes only for the "A" program type.
    ''' </summary>
    Private Sub frmAssiFileDialog_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        Me.Text = My.Resources.Texte.AssiFileDialogCaption
        lblCaption.Text = My.Resources.Texte.AssiFileDialogCaption
        lblDescription1.Text = My.Resources.Texte.AssiFileDialogLblDescription1
        lblDescription2.Text = My.Resources.Texte.AssiFileDialogLblDescription2
        ' Setpage runs before opFileOpen is checked, so page 1 is already laid out when the
        ' default choice is set.
        iAktPage = 1
        Call Setpage()
        opFileOpen.Checked = True
        ' The three hWnd checkboxes and their labels share one visibility rule; createAusgabe
        ' emits ".hWnd = Me.hWnd" only when the matching box is checked.
        If basGeneral.strShowPrg = "A" Then
            chkFolderDialog.Visible = True
            chkSaveDialog.Visible = True
            chkOpenDialog.Visible = True
            lblFolderDialog.Visible = True
            lblOpenDialog.Visible = True
            lblSaveDialog.Visible = True
        Else
            chkFolderDialog.Visible = False
            chkSaveDialog.Visible = False
            chkOpenDialog.Visible = False
            lblFolderDialog.Visible = False
            lblOpenDialog.Visible = False
            lblSaveDialog.Visible = False
        End If

        ' The OCX-compatibility box stays hidden until multi-select is ticked (see
        ' chkOpenMultiSelect_Click).
        chkOpenOCK.Visible = False
        chkFolderNewFolder.Checked = False
    End Sub


    ''' <summary>
    ''' Each dialog type has its own detail page, and all three lead to page 5. Open goes 1→2→5,
    ''' Save goes 1→3→5 and Folder goes 1→4→5, so the step from each detail page is whatever
    ''' distance reaches 5.
    ''' </summary>
    Private Sub btnNext_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnNext.Click
        Select Case iAktPage
            Case 1
                ' On page 1 the checked option picks the detail page: +1 gives page 2, +2 gives
                ' page 3, +3 gives page 4. With no option checked it falls back to page 2.
                If opFileOpen.Checked Then
                    iAktPage += 1
                ElseIf opFileSave.Checked Then
                    iAktPage += 2
                ElseIf opFolder.Checked Then
                    iAktPage += 3
                Else
                    iAktPage += 1
                End If
            ' From a detail page, jump straight to the final page 5. For example, page 2 + 3 = 5.
            Case 2
                iAktPage += 3
            Case 3
                iAktPage += 2
            Case 4
                iAktPage += 1
            Case 5
                'fertig
        End Select
        Call Setpage()
    End Sub

    ''' <summary>
    ''' Reverses btnNext_Click. Detail pages return to page 1, and page 5 returns to the detail page
    ''' of the option that is still checked.
    ''' </summary>
    Private Sub btnBack_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnBack.Click
        Select Case iAktPage
            Case 1
                'nix
            Case 2
                iAktPage -= 1
            Case 3
                iAktPage -= 2
            Case 4
                iAktPage -= 3
            Case 5
                ' For example, with Save checked, 5 - 2 = 3, the save-options page. Folder and the
                ' fallback both step back to 4.
                If opFileOpen.Checked Then
                    iAktPage -= 3
                ElseIf opFileSave.Checked Then
                    iAktPage -= 2
                ElseIf opFolder.Checked Then
                    iAktPage -= 1
                Else
                    iAktPage -= 1
                End If

        End Select
        Call Setpage()
    End Sub
    ''' <summary>
    ''' Hides every page, then shows and fills the form with the one for iAktPage and sets Back,
    ''' Test and Copy for that step. The maxPages check at the end then decides between Next and
    ''' Insert.
    ''' </summary>
    Private Sub Setpage()

        ' All pages are hidden first so only one is ever visible, whatever page was shown before.
        Page1.Visible = False
        Page2.Visible = False
        Page3.Visible = False
        Page4.Visible = False
        Page5.Visible = False
        Page6.Visible = False
        Select Case iAktPage
            Case 1
                Page1.Visible = True
                Page1.Dock = DockStyle.Fill
                btnNext.Focus()
                btnBack.Enabled = False
                btnTest.Visible = False
                cmdCopy.Visible = False
            Case 2
                btnBack.Enabled = True
                Page2.Visible = True
                Page2.Dock = DockStyle.Fill
                btnTest.Visible = True
                cmdCopy.Visible = False
            Case 3
                btnBack.Enabled = True
                Page3.Visible = True
                Page3.Dock = DockStyle.Fill
                btnTest.Visible = True
                cmdCopy.Visible = False
            Case 4
                btnBack.Enabled = True
                Page4.Visible = True
                Page4.Dock = DockStyle.Fill
                btnTest.Visible = True
                cmdCopy.Visible = False
            Case 5
                btnBack.Enabled = True
                Page5.Visible = True
                Page5.Dock = DockStyle.Fill
                btnTest.Visible = False
                cmdCopy.Visible = True
            Case 6
                btnBack.Enabled = True
                Page6.Visible = True
                Page6.Dock = DockStyle.Fill
        End Select
        ' This block runs after the Select, so its cmdCopy setting overrides the one made in each
        ' Case.
        If iAktPage = maxPages Then
            btnInsert.Visible = True
            btnInsert.Focus()
            btnNext.Visible = False
            cmdCopy.Visible = True
        Else
            btnInsert.Visible = False
            btnNext.Visible = True
            cmdCopy.Visible = False
        End If
    End Sub


    Private Sub HoleOptionsValues()
    End Sub
    ''' <summary>
    ''' Builds VBA source that declares a clsFileDialog2010 variable, sets its properties inside a
    ''' With block and shows the dialog, following the checked option. Optional properties are
    ''' written only when their textbox passes basGeneral.isTextOK. If an exception occurs, it is
    ''' caught silently and the string keeps whatever had been appended up to that point.
    ''' </summary>
    Private Sub createAusgabe()

        'Hier wird der Code in der Ausgabetextbox zusammengebaut
        '----------------------------------------------------------------
        Dim iCount As Byte
        Dim iWoher As Byte
        Try
            ' iWoher is the number written into the next generated FilterNSuffix/FilterNText pair.
            ' It advances only when a row is emitted, so filled rows 1 and 3 become Filter1 and
            ' Filter2 with no gap.
            iWoher = 1

            'alle Elemente Excel,Word,Access
            '=====================================
            strFDUebergabeString = "   Dim fd As New clsFileDialog2010" & vbNewLine

            If opFileOpen.Checked Then

                'hier entsprechende Einträge machen
                '----------------------------------------
                strFDUebergabeString = strFDUebergabeString & "   Dim strFile As String" & vbNewLine & vbNewLine
                strFDUebergabeString = strFDUebergabeString & "   With fd" & vbNewLine
                ' Each text value becomes a VBA string literal by doubling embedded quotes. For
                ' example, a title of Pick "one" is written as "Pick ""one""".
                If (basGeneral.isTextOK(txtOpenFilename.Text)) Then strFDUebergabeString = strFDUebergabeString & "      .DefaultFileName = " & Chr(34) & Replace(txtOpenFilename.Text, Chr(34), Chr(34) & Chr(34)) & Chr(34) & vbNewLine
                If (basGeneral.isTextOK(txtOpenDialogTitle.Text)) Then strFDUebergabeString = strFDUebergabeString & "      .DialogTitle = " & Chr(34) & Replace(txtOpenDialogTitle.Text, Chr(34), Chr(34) & Chr(34)) & Chr(34) & vbNewLine
                If (basGeneral.isTextOK(txtOpenFolder.Text)) Then strFDUebergabeString = strFDUebergabeString & "      .DefaultDir = " & Chr(34) & Replace(txtOpenFolder.Text, Chr(34), Chr(34) & Chr(34)) & Chr(34) & vbNewLine

                ' The five filter rows are looked up by name among Page2's direct child controls,
                ' so the textboxes must keep the names txtOpenFilter1..5 and txtOpenDesc1..5. A
                ' row is emitted only when both its pattern and its description are filled.
                For iCount = 1 To 5
                    If (basGeneral.isTextOK(Page2.Controls("txtOpenFilter" & iCount.ToString).Text)) _
                        AndAlso (basGeneral.isTextOK(Page2.Controls("txtOpenDesc" & iCount.ToString).Text)) _
                    Then
                        strFDUebergabeString = strFDUebergabeString & "      .Filter" & CStr(iWoher) & "Suffix = " & Chr(34) & Replace(Page2.Controls("txtOpenFilter" & iCount.ToString).Text, Chr(34), Chr(34) & Chr(34)) & Chr(34) & vbNewLine
                        strFDUebergabeString = strFDUebergabeString & "      .Filter" & CStr(iWoher) & "Text = " & Chr(34) & Replace(Page2.Controls("txtOpenDesc" & iCount.ToString).Text, Chr(34), Chr(34) & Chr(34)) & Chr(34) & vbNewLine
                        iWoher += 1
                    End If
                Next iCount
                ' MultiSelectOCXCompatible is written only together with MultiSelect.
                ' chkOpenMultiSelect_Click clears chkOpenOCK when multi-select is turned off, so a
                ' stale tick cannot carry over.
                If (chkOpenMultiSelect.Checked) Then
                    strFDUebergabeString = strFDUebergabeString & "      .MultiSelect = True" & vbNewLine
                    If chkOpenOCK.Checked Then
                        strFDUebergabeString = strFDUebergabeString & "      .MultiSelectOCXCompatible = True" & vbNewLine
                    Else
                        strFDUebergabeString = strFDUebergabeString & "      .MultiSelectOCXCompatible = False" & vbNewLine
                    End If
                End If

                ' The hWnd assignment refers to Me.hWnd in the generated VBA code, so it only
                ' makes sense where that code runs inside a form module.
                If chkOpenDialog.Checked Then
                    strFDUebergabeString = strFDUebergabeString & "      .hWnd = Me.hWnd" & vbNewLine
                End If

                ' The generated block always ends by showing the dialog and reading .FileName into
                ' the declared variable, after all property assignments.
                strFDUebergabeString = strFDUebergabeString & "      .ShowOpen" & vbNewLine
                strFDUebergabeString = strFDUebergabeString & "      strFile = .FileName" & vbNewLine
                strFDUebergabeString = strFDUebergabeString & "   End With" & vbNewLine
            ElseIf opFileSave.Checked Then

                'hier entsprechende Einträge machen
                '----------------------------------------
                strFDUebergabeString = strFDUebergabeString & "   Dim strFile As String" & vbNewLine & vbNewLine
                strFDUebergabeString = strFDUebergabeString & "   With fd" & vbNewLine
                If (basGeneral.isTextOK(txtSaveFilename.Text)) Then strFDUebergabeString = strFDUebergabeString & "      .DefaultFileName = " & Chr(34) & Replace(txtSaveFilename.Text, Chr(34), Chr(34) & Chr(34)) & Chr(34) & vbNewLine
                If (basGeneral.isTextOK(txtSaveExtension.Text)) Then strFDUebergabeString = strFDUebergabeString & "      .DefaultExt = " & Chr(34) & Replace(txtSaveExtension.Text, Chr(34), Chr(34) & Chr(34)) & Chr(34) & vbNewLine
                If (basGeneral.isTextOK(txtSaveFolder.Text)) Then strFDUebergabeString = strFDUebergabeString & "      .DefaultDir = " & Chr(34) & Replace(txtSaveFolder.Text, Chr(34), Chr(34) & Chr(34)) & Chr(34) & vbNewLine
                If (basGeneral.isTextOK(txtSaveDialogTitle.Text)) Then strFDUebergabeString = strFDUebergabeString & "      .DialogTitle = " & Chr(34) & Replace(txtSaveDialogTitle.Text, Chr(34), Chr(34) & Chr(34)) & Chr(34) & vbNewLine
                ' Same numbering scheme as the open branch, but rows come from Page3's
                ' txtSaveFilter/txtSaveDescription controls. iWoher still starts at 1 here because
                ' only one branch runs.
                For iCount = 1 To 5
                    If (basGeneral.isTextOK(Page3.Controls("txtSaveFilter" & iCount.ToString).Text)) _
                        AndAlso (basGeneral.isTextOK(Page3.Controls("txtSaveDescription" & iCount.ToString).Text)) _
                    Then
                        strFDUebergabeString = strFDUebergabeString & "      .Filter" & CStr(iWoher) & "Suffix = " & Chr(34) & Replace(Page3.Controls("txtSaveFilter" & iCount.ToString).Text, Chr(34), Chr(34) & Chr(34)) & Chr(34) & vbNewLine
                        strFDUebergabeString = strFDUebergabeString & "      .Filter" & CStr(iWoher) & "Text = " & Chr(34) & Replace(Page3.Controls("txtSaveDescription" & iCount.ToString).Text, Chr(34), Chr(34) & Chr(34)) & Chr(34) & vbNewLine
                        iWoher += 1
                    End If
                Next iCount

                If chkSaveDialog.Checked Then
                    strFDUebergabeString = strFDUebergabeString & "      .hWnd = Me.hWnd" & vbNewLine
                End If

                strFDUebergabeString = strFDUebergabeString & "      .ShowSave" & vbNewLine
                strFDUebergabeString = strFDUebergabeString & "      strFile = .FileName" & vbNewLine
                strFDUebergabeString = strFDUebergabeString & "   End With" & vbNewLine
            Else
                ' Folder branch: used whenever neither file option is checked. It writes
                ' ShowNewFolderButton explicitly as True or False, and the chosen path is also
                ' read from .FileName.
                strFDUebergabeString = strFDUebergabeString & "   Dim strFolder As String" & vbNewLine & vbNewLine
                strFDUebergabeString = strFDUebergabeString & "   With fd" & vbNewLine
                If (basGeneral.isTextOK(txtFolderDialogTitle.Text)) Then strFDUebergabeString = strFDUebergabeString & "      .DialogTitle = " & Chr(34) & Replace(txtFolderDialogTitle.Text, Chr(34), Chr(34) & Chr(34)) & Chr(34) & vbNewLine

                If (chkFolderNewFolder.Checked) Then
                    strFDUebergabeString = strFDUebergabeString & "      .ShowNewFolderButton = True" & vbNewLine
                Else
                    strFDUebergabeString = strFDUebergabeString & "      .ShowNewFolderButton = False" & vbNewLine
                End If
                If chkFolderDialog.Checked Then
                    strFDUebergabeString = strFDUebergabeString & "      .hWnd = Me.hWnd" & vbNewLine
                End If
                strFDUebergabeString = strFDUebergabeString & "      .ShowFolder" & vbNewLine
                strFDUebergabeString = strFDUebergabeString & "      strFolder = .FileName" & vbNewLine
                strFDUebergabeString = strFDUebergabeString & "   End With" & vbNewLine
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Calls createAusgabe first, so the code inserted is built from the current fields. It then
    ''' inserts the dialog class variant chosen by the same strShowPrg test used in Load.
    ''' </summary>
    Private Sub btnInsert_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnInsert.Click
        'Hier wird der Code ins VBE-Modul eingefügt
        '----------------------------------------------------------------
        Dim sText As String
        sText = "' Created by DORVAFEN Tools 2010" & vbNewLine
        Call createAusgabe()
        Call basVBE.InsertLine(sText & strFDUebergabeString)

        ' "A" selects the Access variant of the class; every other value selects the Word/Excel
        ' variant.
        If basGeneral.strShowPrg = "A" Then
            Call basGeneral.insertFileDialogClass(basGeneral.FileDialogArt.Access)
        Else
            Call basGeneral.insertFileDialogClass(basGeneral.FileDialogArt.WordExcel)
        End If
    End Sub


    Private Sub btnInfo_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnInfo.Click
        Using ofrm As New frmAbout
            ofrm.ShowDialog()
        End Using
    End Sub
    ''' <summary>
    ''' basGeneral.iSelOption tells the options form which section to open. It is reset to
    ''' OptionNone once the modal dialog closes, so later reads do not see the general-options
    ''' choice.
    ''' </summary>
    Private Sub btnOptions_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnOptions.Click
        basGeneral.iSelOption = basGeneral.OptionsAuswahl.OptionAllgemein

        Using ofrm As New frmOptions
            ofrm.ShowDialog()
        End Using

        basGeneral.iSelOption = basGeneral.OptionsAuswahl.OptionNone
    End Sub

    ''' <summary>
    ''' Same output as btnInsert_Click, with the same header line, but sent to the clipboard and
    ''' without inserting the dialog class.
    ''' </summary>
    Private Sub cmdCopy_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdCopy.Click
        'Hier wird der Code ins Clpboard kopiert
        '----------------------------------------------------------------
        Dim sText As String
        sText = "' Created by DORVAFEN Tools 2010" & vbNewLine
        Call createAusgabe()
        Call basVBE.CopyCodeToClipBoard(sText & strFDUebergabeString)
    End Sub

    ''' <summary>
    ''' Previews the configured dialog with the .NET dialog classes and reports the outcome in a
    ''' message box. Unlike createAusgabe, it assigns the textbox values directly, including empty
    ''' ones.
    ''' </summary>
    Private Sub btnTest_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnTest.Click
        Dim objFileDialog As OpenFileDialog
        Dim strOpenFilename As String
        Dim objSaveFileDialog As SaveFileDialog
        Dim strSaveFilename As String
        Dim objFolderBrowserdialog As FolderBrowserDialog
        Dim strFolder As String


        'Hier wird das FileOpenDialog simuliert
        '----------------------------------------
        If opFileOpen.Checked Then
            objFileDialog = New OpenFileDialog
            strOpenFilename = ""
            With objFileDialog
                .Title = txtOpenDialogTitle.Text
                .FileName = txtOpenFilename.Text
                .InitialDirectory = txtOpenFolder.Text
                If chkOpenMultiSelect.Checked Then
                    .Multiselect = True
                Else
                    .Multiselect = False
                End If
                ' BuildFilter(1) reads the open-page rows. An empty result leaves the dialog
                ' without a filter.
                .Filter = BuildFilter(1)
                If .ShowDialog() = DialogResult.OK Then
                    strOpenFilename = .FileName
                End If
            End With
            objFileDialog.Dispose()
            ' An empty filename means the dialog was not confirmed with OK, so the "no file"
            ' message is shown.
            If strOpenFilename <> "" Then
                MsgBox(My.Resources.Texte.AssiFileDialogOpenFile & vbNewLine & strOpenFilename, MsgBoxStyle.Information, My.Resources.Texte.AssiFileDialogCaption)
            Else
                MsgBox(My.Resources.Texte.AssiFileDialogOpenFile & " - " & vbNewLine & My.Resources.Texte.AssiFileDialogOpenFileNo, MsgBoxStyle.Information, My.Resources.Texte.AssiFileDialogCaption)
            End If

            'Hier wird das FileSaveDialog simuliert
            '----------------------------------------
        ElseIf opFileSave.Checked Then
            objSaveFileDialog = New SaveFileDialog
            strSaveFilename = ""

            With objSaveFileDialog
                .Title = txtSaveDialogTitle.Text
                ' BuildFilter(2) reads the save-page rows.
                .Filter = BuildFilter(2)
                .DefaultExt = txtSaveExtension.Text
                .FileName = txtSaveFilename.Text
                .InitialDirectory = txtSaveFolder.Text
                If .ShowDialog() = DialogResult.OK Then
                    strSaveFilename = .FileName
                End If
            End With
            objSaveFileDialog.Dispose()
            If strSaveFilename <> "" Then
                MsgBox(My.Resources.Texte.AssiFileDialogSaveFile & vbNewLine & strSaveFilename, MsgBoxStyle.Information, My.Resources.Texte.AssiFileDialogCaption)
            Else
                MsgBox(My.Resources.Texte.AssiFileDialogSaveFile & " - " & vbNewLine & My.Resources.Texte.AssiFileDialogSaveFileNo, MsgBoxStyle.Information, My.Resources.Texte.AssiFileDialogCaption)
            End If

            'Hier wird das FileFolderDialog simuliert
            '----------------------------------------
        ElseIf opFolder.Checked Then
            objFolderBrowserdialog = New FolderBrowserDialog
            With objFolderBrowserdialog
                .Description = txtFolderDialogTitle.Text
                If chkFolderNewFolder.Checked Then
                    .ShowNewFolderButton = True
                Else
                    .ShowNewFolderButton = False
                End If
                ' The dialog's return value is not checked here. The message depends only on
                ' whether SelectedPath is empty.
                .ShowDialog()
                strFolder = .SelectedPath
            End With
            objFolderBrowserdialog.Dispose()
            If strFolder <> "" Then
                MsgBox(My.Resources.Texte.AssiFileDialogFolder & vbNewLine & strFolder, MsgBoxStyle.Information, My.Resources.Texte.AssiFileDialogCaption)
            Else
                MsgBox(My.Resources.Texte.AssiFileDialogFolder & " - " & vbNewLine & My.Resources.Texte.AssiFileDialogFolderNo, MsgBoxStyle.Information, My.Resources.Texte.AssiFileDialogCaption)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Turns the five filter rows of one page into a .NET Filter string of alternating
    ''' description|pattern entries. iWas 1 reads Page2 (open) and 2 reads Page3 (save); any other
    ''' value yields "". For example, rows ("Text", "*.txt") and ("All", "*.*") give
    ''' "Text|*.txt|All|*.*".
    ''' </summary>
    Public Function BuildFilter(ByVal iWas As Integer) As String
        Dim iCount As Integer
        Dim sFilter As String = ""

        Select Case iWas
            Case 1
                For iCount = 1 To 5
                    If (basGeneral.isTextOK(Page2.Controls("txtOpenFilter" & iCount.ToString).Text)) _
                        AndAlso (basGeneral.isTextOK(Page2.Controls("txtOpenDesc" & iCount.ToString).Text)) _
                    Then
                        ' The description comes before the pattern because Filter expects display
                        ' text first. Every pair ends with "|" and the last one is trimmed below.
                        sFilter = sFilter & Page2.Controls("txtOpenDesc" & iCount.ToString).Text & "|" & Page2.Controls("txtOpenFilter" & iCount.ToString).Text & "|"
                    End If
                Next iCount
            Case 2
                For iCount = 1 To 5
                    If (basGeneral.isTextOK(Page3.Controls("txtSaveFilter" & iCount.ToString).Text)) _
                        AndAlso (basGeneral.isTextOK(Page3.Controls("txtSaveDescription" & iCount.ToString).Text)) _
                    Then
                        sFilter = sFilter & Page3.Controls("txtSaveDescription" & iCount.ToString).Text & "|" & Page3.Controls("txtSaveFilter" & iCount.ToString).Text & "|"
                    End If
                Next iCount
        End Select

        ' Removes the trailing separator. With no filled rows sFilter is "", Strings.Right returns
        ' "", and Mid is never called with a length of -1.
        If Strings.Right(sFilter, 1) = "|" Then
            sFilter = Mid(sFilter, 1, Len(sFilter) - 1)
        End If
        BuildFilter = sFilter
    End Function

    
    ''' <summary>
    ''' Shows the OCX-compatibility option only while multi-select is ticked, and clears it when
    ''' multi-select is turned off, matching the nesting in createAusgabe.
    ''' </summary>
    Private Sub chkOpenMultiSelect_Click(ByVal sender As Object, ByVal e As EventArgs) Handles chkOpenMultiSelect.Click
        If chkOpenMultiSelect.Checked Then
            chkOpenOCK.Visible = True
        Else
            chkOpenOCK.Visible = False
            chkOpenOCK.Checked = False
        End If
    End Sub
End Class
