' Runs a step-by-step wizard that sets up either a colour dialog or a font dialog, previews it
' with the real Windows Forms dialog, and then produces Visual Basic source text that drives a
' clsFontColorDialog2010 object with the chosen settings. The Next and Back handlers move iAktPage
' along a path that skips the page of the option not chosen, and Setpage turns that number into
' the visible page and button set. The controls on the pages are the shared state. btnTest reads
' them to set up the preview, and createAusgabe reads them to rebuild strFDUebergabeString, which
' Insert and Copy then prefix with a header comment and pass on. bolColorSelected records whether
' a start colour was actually picked.
Imports System.Windows.Forms
Imports System.Drawing
Imports System.Drawing.Font
Imports System.Drawing.Color
Imports System.Windows

Public Class frmAssiColorFont

    ' Eigenschaften belegen
    Public maxPages As Integer = 4
    ''' <summary>
    ''' Current wizard page, set to 1 through 4 by the buttons; page 2 is reached on the colour path
    ''' and page 3 on the font path, and page 4 equals maxPages, where Insert replaces Next.
    ''' </summary>
    Public iAktPage As Integer
    ''' <summary>
    ''' Generated code text; Insert and Copy each call createAusgabe just before reading it, so it
    ''' always matches the current controls at that moment.
    ''' </summary>
    Public strFDUebergabeString As String = ""
    ''' <summary>
    ''' True only after the start-colour picker returned OK; cleared when the picker is cancelled or
    ''' the start-colour option is unchecked, and createAusgabe emits a default colour only when
    ''' both this and the checkbox are set.
    ''' </summary>
    Public bolColorSelected As Boolean = False

    ' Hier erfolgt der Aufruf des eigenen Malproem für das oberste Panel
    Protected Overrides Sub OnPaint(e As PaintEventArgs)
        Dim gr As Graphics
        Dim pn As Pen
        Dim vp1 As Point
        Dim vp2 As Point
        pn = New Pen(Color.DarkGray)
        ' Height - 1 is the last pixel row inside Panel2: a 60-pixel panel gets its line at y =
        ' 59, while y = 60 would fall outside the panel and not show.
        vp1 = New Drawing.Point(0, Panel2.Height - 1)
        vp2 = New Drawing.Point(Me.Width, Panel2.Height - 1)
        gr = Panel2.CreateGraphics
        gr.DrawLine(pn, vp1, vp2)
        gr.Dispose()
        vp1 = New Drawing.Point(0, 0)
        vp2 = New Drawing.Point(Me.Width, 0)
        gr = Panel1.CreateGraphics
        gr.DrawLine(pn, vp1, vp2)
        pn.Dispose()
        gr.Dispose()
    End Sub

    ''' <summary>
    ''' Sets the start state: captions from resources, the colour option selected with its
    ''' start-colour controls hidden, sizes 8/72/10, extended font effects on, and page 1.
    ''' </summary>
    Private Sub frmAssiColorFont_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Text = My.Resources.Texte.AssiFontDialogCaption
        lblCaption.Text = My.Resources.Texte.AssiFontDialogCaption
        lblDescription1.Text = My.Resources.Texte.AssiFontDialogLblDescription1
        lblDescription2.Text = My.Resources.Texte.AssiFontDialogLblDescription2

        opColor.Checked = True
        btnColorSelectColor.Visible = False
        lblSelColor.Visible = False
        picColor.Visible = False

        cboDefault.SelectedItem = 2
        cboMin.SelectedItem = 0
        cboMax.SelectedItem = 7
        cboMin.Text = "8"
        cboMax.Text = "72"
        ' The default is assigned last, so if setting cboMin's text raises
        ' cboMin_SelectedIndexChanged, which copies the minimum into cboDefault, the default still
        ' ends at 10.
        cboDefault.Text = "10"
        grpResult.Visible = False

        chkFontExtended.Checked = True
        chkFontStrikeout.Enabled = True
        chkFontUnderline.Enabled = True

        picNote.Visible = False
        lblRemark.Visible = False

        ' These checkboxes decide whether createAusgabe emits an ".hWnd = Me.hWnd" line, and they
        ' are offered only when strShowPrg is "A".
        If strShowPrg = "A" Then
            chkColorDialog.Visible = True
            chkFontDialog.Visible = True
            lblFontDialog.Visible = True
            lblFontDialog1.Visible = True
        Else
            chkColorDialog.Visible = False
            chkFontDialog.Visible = False
            lblFontDialog.Visible = False
            lblFontDialog1.Visible = False
        End If

        iAktPage = 1
        Setpage()

    End Sub

    ''' <summary>
    ''' Page 1 goes to 2 for the colour option and to 3 for the font option (2 also if neither is
    ''' checked); page 2 jumps to 4, skipping the font page; page 3 first checks the default size;
    ''' page 4 does nothing because Next is hidden there.
    ''' </summary>
    Private Sub btnNext_Click(sender As Object, e As EventArgs) Handles btnNext.Click

        Select Case iAktPage
            ' Seite 1
            Case 1
                If opColor.Checked = True Then
                    iAktPage = iAktPage + 1
                ElseIf opFont.Checked = True Then
                    iAktPage = iAktPage + 2
                Else
                    iAktPage = iAktPage + 1
                End If
                ' Seite 2
            Case 2
                iAktPage = iAktPage + 2
                ' Seite 3
            Case 3
                Dim intMin As Integer
                Dim intMax As Integer
                Dim intDefault As Integer
                intMin = 0
                intMax = 0
                intDefault = 0

                ' Keeps cboDefault within min..max: with min 8 and max 72, a default of 100
                ' becomes "72" and a default of 5 becomes "8". If isTextOK rejects the default or
                ' any of the three texts fails to parse, the two assignments run in turn and
                ' cboDefault ends up holding cboMax's text.
                If isTextOK(cboDefault.Text) Then
                    Try
                        intDefault = Integer.Parse(cboDefault.Text)
                        intMin = Integer.Parse(cboMin.Text)
                        intMax = Integer.Parse(cboMax.Text)
                        If intDefault < intMin Then cboDefault.Text = cboMin.Text
                        If intDefault > intMax Then cboDefault.Text = cboMax.Text
                    Catch ex As Exception
                        cboDefault.Text = cboMin.Text
                        cboDefault.Text = cboMax.Text
                    End Try
                Else
                    cboDefault.Text = cboMin.Text
                    cboDefault.Text = cboMax.Text
                End If

                Me.iAktPage = Me.iAktPage + 1
            Case 4

        End Select
        Setpage()
    End Sub

    ''' <summary>
    ''' Mirrors Next: page 3 returns to 1 because 2 was skipped, and page 4 returns to 2 on the
    ''' colour path or to 3 otherwise.
    ''' </summary>
    Private Sub btnBack_Click(sender As Object, e As EventArgs) Handles btnBack.Click
        Select Case iAktPage
            Case 1

            Case 2
                iAktPage = iAktPage - 1
            Case 3
                iAktPage = iAktPage - 2
            Case 4
                If opColor.Checked = True Then
                    iAktPage = iAktPage - 2
                ElseIf opFont.Checked = True Then
                    iAktPage = iAktPage - 1
                Else
                    iAktPage = iAktPage - 1
                End If
        End Select
        Setpage()
    End Sub

    Private Sub Setpage()
        ' Hides the pages, then shows the one for iAktPage docked to fill.
        Page1.Visible = False : Page2.Visible = False : Page3.Visible = False
        Page4.Visible = False : Page4.Visible = False : Page6.Visible = False
        Select Case iAktPage
            Case 1
                Page1.Visible = True : Page1.Dock = DockStyle.Fill : btnNext.Focus() : btnBack.Enabled = False
                btnTest.Visible = False : cmdCopy.Visible = False
            Case 2
                btnBack.Enabled = True : Page2.Visible = True : Page2.Dock = DockStyle.Fill
                btnTest.Visible = True : cmdCopy.Visible = False
            Case 3
                btnBack.Enabled = True : Page3.Visible = True : Page3.Dock = DockStyle.Fill
                btnTest.Visible = True : cmdCopy.Visible = False
            Case 4
                btnBack.Enabled = True : Page4.Visible = True : Page4.Dock = DockStyle.Fill
                btnTest.Visible = True : cmdCopy.Visible = True
            Case 5
                btnBack.Enabled = True : Page4.Visible = True : Page4.Dock = DockStyle.Fill
                btnTest.Visible = False : cmdCopy.Visible = False
            Case 6
                btnBack.Enabled = True : Page6.Visible = True : Page6.Dock = DockStyle.Fill
        End Select

        ' This final If overrides the cmdCopy settings made in the Select, so Copy and Insert
        ' appear only when iAktPage equals maxPages (4), and Next is hidden there.
        If iAktPage = maxPages Then
            btnInsert.Visible = True : btnInsert.Focus() : btnNext.Visible = False : cmdCopy.Visible = True
        Else
            btnInsert.Visible = False : btnNext.Visible = True : cmdCopy.Visible = False
        End If

    End Sub

    Private Sub HoleOptionsValues()

    End Sub

    Private Sub btnInsert_Click(sender As Object, e As EventArgs) Handles btnInsert.Click
        Dim strKommentar As String
        strKommentar = "' Created by DORVAFEN Tools 2010" & vbCrLf
        ' createAusgabe must run before InsertLine because it rebuilds strFDUebergabeString from
        ' the current controls; the header comment line is then prepended.
        createAusgabe()
        InsertLine(strKommentar & strFDUebergabeString)
        ' insertFontColorClass receives FontColorArt.Access when strShowPrg is "A" and
        ' FontColorArt.WordExcel otherwise.
        If strShowPrg = "A" Then
            insertFontColorClass(FontColorArt.Access)
        Else
            insertFontColorClass(FontColorArt.WordExcel)
        End If

    End Sub

    Private Sub btnInfo_Click(sender As Object, e As EventArgs) Handles btnInfo.Click
        Using frmAbout = New frmAbout()
            frmAbout.ShowDialog()
        End Using
    End Sub

    Private Sub btnOptions_Click(sender As Object, e As EventArgs) Handles btnOptions.Click
        ' iSelOption holds OptionDomaene only while the modal options form is open and is set back
        ' to OptionNone once it closes.
        iSelOption = OptionsAuswahl.OptionDomaene
        Using frmOptions = New frmOptions()
            frmOptions.ShowDialog()
        End Using
        iSelOption = OptionsAuswahl.OptionNone
    End Sub

    Private Sub cmdCopy_Click(sender As Object, e As EventArgs) Handles cmdCopy.Click

        Dim strKommentar As String
        strKommentar = "' Created by DORVAFEN Tools 2010" & vbCrLf
        ' Builds the same text and header as Insert, but it goes only to CopyCodeToClipBoard;
        ' insertFontColorClass is not called.
        createAusgabe()
        ' The same code as Insert. cmdCopy also carries DialogResult OK.
        CopyCodeToClipBoard(strKommentar & strFDUebergabeString)
    End Sub

    Private Sub btnTest_Click(sender As Object, e As EventArgs) Handles btnTest.Click
        Dim CD As ColorDialog
        Dim lngColor As Color
        Dim FD As FontDialog
        Dim lngDefault As Integer
        Dim lngMin As Integer
        Dim lngMax As Integer
        Dim dlgResult As DialogResult
        Dim FDFont As System.Drawing.Font

        ' Opens the real dialog set up the way the generated code would set it: expanded when
        ' chkColorShowExtended is checked, and starting on the swatch colour when the start-colour
        ' option is on.
        If opColor.Checked Then
            CD = New ColorDialog
            With CD
                .ShowHelp = False
                .FullOpen = chkColorShowExtended.Checked
                If chkColorUseStartColor.Checked Then .Color = picColor.BackColor
                .ShowDialog()
                lngColor = .Color
            End With
            CD.Dispose()
        Else
            lngMin = 0
            lngMax = 0
            lngDefault = 0
            ' Same range check as leaving page 3, so the preview size below uses an in-range
            ' default even when Test is pressed on page 3 before Next.
            If isTextOK(cboDefault.Text) Then
                Try
                    lngDefault = Integer.Parse(cboDefault.Text)
                    lngMin = Integer.Parse(cboMin.Text)
                    lngMax = Integer.Parse(cboMax.Text)
                    If lngDefault < lngMin Then cboDefault.Text = cboMin.Text
                    If lngDefault > lngMax Then cboDefault.Text = cboMax.Text
                Catch ex As Exception
                    cboDefault.Text = cboMin.Text
                    cboDefault.Text = cboMax.Text
                End Try
            Else
                cboDefault.Text = cboMin.Text
                cboDefault.Text = cboMax.Text
            End If


            FD = New FontDialog
            With FD
                ' The effects and the colour picker are shown together, and only with the extended
                ' option.
                If chkFontExtended.Checked Then
                    .ShowEffects = True
                    .ShowColor = True
                Else
                    .ShowEffects = False
                    .ShowColor = False
                End If

                ' The preview font is Times New Roman at the default size with getFontstyle's
                ' flags; if isTextOK or Integer.Parse rejects the text, size 10 is used.
                If isTextOK(cboDefault.Text) Then
                    Try
                        FDFont = New Drawing.Font("Times New Roman", Integer.Parse(cboDefault.Text), getFontstyle)
                    Catch ex As Exception
                        FDFont = New Drawing.Font("Times New Roman", 10, getFontstyle)
                    End Try
                Else
                    FDFont = New Drawing.Font("Times New Roman", 10, getFontstyle)
                End If

                ' Min and max fall back to 8 and 72 when CInt fails; when isTextOK rejects the
                ' text, the dialog's own limit is left unchanged.
                If isTextOK(cboMin.Text) Then
                    Try
                        .MinSize = CInt(cboMin.Text)
                    Catch ex As Exception
                        .MinSize = 8
                    End Try
                End If

                If isTextOK(cboMax.Text) Then
                    Try
                        .MaxSize = CInt(cboMax.Text)
                    Catch ex As Exception
                        .MaxSize = 72
                    End Try
                End If

                .Font = FDFont
                dlgResult = .ShowDialog
                ' On OK the result group shows the chosen font's name and size, renders lblSelFont
                ' in that font and paints lblSelFontColor with the chosen colour; Cancel hides the
                ' group.
                If dlgResult = DialogResult.OK Then
                    grpResult.Visible = True
                    lblSelFont.Text = .Font.Name
                    lblSelFontSize.Text = .Font.Size.ToString
                    lblSelFont.Font = .Font
                    lblSelFontColor.BackColor = .Color
                Else
                    grpResult.Visible = False
                End If

            End With
            ' The preview font stays, as lblSelFont may show it.
            FD.Dispose()
        End If

    End Sub

    Private Function getFontstyle() As Drawing.FontStyle
        Dim tmpstruct As Drawing.FontStyle

        ' Starts from Regular, which has no bits set, and ORs flags in: bold plus italic gives
        ' Bold Or Italic. Strikeout and underline count only while the extended option is checked.
        tmpstruct = FontStyle.Regular

        If chkFontBold.Checked Then tmpstruct = tmpstruct Or FontStyle.Bold
        If chkFontItalic.Checked Then tmpstruct = tmpstruct Or FontStyle.Italic
        If chkFontExtended.Checked Then
            If chkFontStrikeout.Checked Then tmpstruct = tmpstruct Or FontStyle.Strikeout
            If chkFontUnderline.Checked Then tmpstruct = tmpstruct Or FontStyle.Underline
        End If

        Return tmpstruct
    End Function


    Private Sub chkColorUseStartColor_CheckedChanged(sender As Object, e As EventArgs) Handles chkColorUseStartColor.CheckedChanged
        ' Checking only reveals the picker controls; bolColorSelected stays False until
        ' btnColorSelectColor returns OK, so no default colour is generated yet.
        If chkColorUseStartColor.Checked = True Then
            btnColorSelectColor.Visible = True
            lblSelColor.Visible = True
            picColor.Visible = True
        Else
            ' Resets the swatch to the page colour and forgets the pick, so a colour picked earlier
            ' is not used when the option is switched back on.
            picColor.BackColor = Page2.BackColor
            bolColorSelected = False
            btnColorSelectColor.Visible = False
            lblSelColor.Visible = False
            picColor.Visible = False
        End If
    End Sub

    Private Sub btnColorSelectColor_Click(sender As Object, e As EventArgs) Handles btnColorSelectColor.Click
        Dim CD As ColorDialog
        Dim lngColor As Color
        Dim dlgResult As DialogResult
        CD = New ColorDialog
        With CD
            .ShowHelp = False
            dlgResult = .ShowDialog
            lngColor = .Color
        End With
        CD.Dispose()
        ' Setting Checked raises chkColorUseStartColor_CheckedChanged only when the value actually
        ' changes; the explicit lines cover the case where it already had that value. A cancel
        ' therefore discards any earlier pick as well as unchecking the option.
        If dlgResult = DialogResult.OK Then
            picColor.BackColor = lngColor
            chkColorUseStartColor.Checked = True
            btnColorSelectColor.Visible = True
            lblSelColor.Visible = True
            picColor.Visible = True
            bolColorSelected = True
        Else
            picColor.BackColor = Page2.BackColor
            chkColorUseStartColor.Checked = False
            btnColorSelectColor.Visible = False
            lblSelColor.Visible = False
            picColor.Visible = False
            bolColorSelected = False
        End If

    End Sub

    Private Sub chkFontExtended_CheckedChanged(sender As Object, e As EventArgs) Handles chkFontExtended.CheckedChanged
        If chkFontExtended.Checked Then
            chkFontStrikeout.Enabled = True
            chkFontUnderline.Enabled = True
        Else
            ' Unchecking also clears strikeout and underline, so a tick made earlier does not come
            ' back when the extended option is switched on again.
            chkFontStrikeout.Enabled = False
            chkFontStrikeout.Checked = False
            chkFontUnderline.Enabled = False
            chkFontUnderline.Checked = False
        End If
    End Sub

    Private Sub cboMin_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboMin.SelectedIndexChanged
        ' Choosing a minimum resets the default size to it; for text that isTextOK accepts but
        ' Integer.Parse rejects, the default takes the text of the list's item at index 1; if
        ' isTextOK rejects it, nothing changes.
        If isTextOK(cboMin.Text) Then
            Try
                Integer.Parse(cboMin.Text)
                cboDefault.Text = cboMin.Text
            Catch ex As Exception
                cboDefault.Text = CStr(cboMin.Items(1))
            End Try
        End If
    End Sub

    Private Sub lblSelFont_GotFocus(sender As Object, e As EventArgs) Handles lblSelFont.GotFocus
        ' Passes focus on to btnTest, so the preview label never keeps the focus.
        btnTest.Focus()
    End Sub

    Private Sub opFont_Click(sender As Object, e As EventArgs) Handles opFont.Click
        ' The note about the font option appears only when strShowPrg is "W" and the font option
        ' is checked; opColor_Click hides it again.
        If strShowPrg = "W" Then
            If opFont.Checked = True Then
                picNote.Visible = True
                lblRemark.Visible = True
            Else
                picNote.Visible = False
                lblRemark.Visible = False
            End If
        End If
    End Sub

    Private Sub opColor_Click(sender As Object, e As EventArgs) Handles opColor.Click
        If opColor.Checked = True Then
            picNote.Visible = False
            lblRemark.Visible = False
        End If
    End Sub

    Private Sub createAusgabe()
        Dim intFDDefaultSize As Integer
        Dim intFDMinSize As Integer
        Dim intFDMaxSize As Integer

        ' Rebuilds strFDUebergabeString from scratch as Visual Basic source: declarations, a With
        ' block setting the clsFontColorDialog2010 properties that match the controls, then the
        ' call that shows the dialog and reads back its results. Unticked options add no line.
        Try
            If opColor.Checked = True Then
                With Me
                    strFDUebergabeString = "   Dim ColorDlg As New clsFontColorDialog2010" & vbCrLf
                    strFDUebergabeString = strFDUebergabeString & "   Dim lngColor As Long" & vbCrLf & vbCrLf
                    strFDUebergabeString = strFDUebergabeString & "   With ColorDlg" & vbCrLf
                    If .chkColorShowExtended.Checked = True Then
                        strFDUebergabeString = strFDUebergabeString & "      .DialogShowFullOpen = True" & vbCrLf
                    Else
                        strFDUebergabeString = strFDUebergabeString & "      .DialogShowFullOpen = False" & vbCrLf
                    End If
                    ' Example: a picked colour of R 255, G 128, B 0 gives the line
                    ' ".DialogDefaultColor = RGB(255,128,0)".
                    If .chkColorUseStartColor.Checked = True And bolColorSelected Then
                        Try
                            strFDUebergabeString = strFDUebergabeString & "      .DialogDefaultColor = RGB(" & _
                                .picColor.BackColor.R.ToString & "," & _
                                .picColor.BackColor.G.ToString & "," & _
                                .picColor.BackColor.B.ToString & ")" & vbCrLf
                        Catch ex As Exception

                        End Try

                    End If
                    If .chkColorDialog.Checked = True Then
                        strFDUebergabeString = strFDUebergabeString & "      .hWnd = Me.hWnd" & vbCrLf
                    End If
                    strFDUebergabeString = strFDUebergabeString & "      lngColor = .ShowColor" & vbCrLf
                    strFDUebergabeString = strFDUebergabeString & "   End With" & vbCrLf
                End With
            Else
                With Me
                    strFDUebergabeString = "   Dim FontDlg As New clsFontColorDialog2010" & vbCrLf
                    strFDUebergabeString = strFDUebergabeString & "   Dim strFontName             As String" & vbCrLf
                    strFDUebergabeString = strFDUebergabeString & "   Dim bolFontUnderline        As Boolean" & vbCrLf
                    strFDUebergabeString = strFDUebergabeString & "   Dim bolFontStrikeout        As Boolean" & vbCrLf
                    strFDUebergabeString = strFDUebergabeString & "   Dim bolFontItalic           As Boolean" & vbCrLf
                    strFDUebergabeString = strFDUebergabeString & "   Dim bolFontBold             As Boolean" & vbCrLf
                    strFDUebergabeString = strFDUebergabeString & "   Dim lngFontSize             As Long" & vbCrLf
                    strFDUebergabeString = strFDUebergabeString & "   Dim lngFontColor            As Long" & vbCrLf & vbCrLf
                    strFDUebergabeString = strFDUebergabeString & "   With FontDlg" & vbCrLf
                    If .chkFontDialog.Checked = True Then
                        strFDUebergabeString = strFDUebergabeString & "       .hWnd = Me.hWnd" & vbCrLf
                    End If
                    If .chkFontExtended.Checked = True Then
                        strFDUebergabeString = strFDUebergabeString & "       .FontDialogExtended = True" & vbCrLf
                        If .chkFontUnderline.Checked = True Then
                            strFDUebergabeString = strFDUebergabeString & "       .DefFontUnderline = True" & vbCrLf
                        End If
                        If .chkFontStrikeout.Checked = True Then
                            strFDUebergabeString = strFDUebergabeString & "       .DefFontStrikeOut = True" & vbCrLf
                        End If
                    End If
                    If .chkFontBold.Checked = True Then
                        strFDUebergabeString = strFDUebergabeString & "       .DefFontBold = True" & vbCrLf
                    End If
                    If .chkFontItalic.Checked = True Then
                        strFDUebergabeString = strFDUebergabeString & "       .DefFontItalic = True" & vbCrLf
                    End If
                    ' Min and max are emitted only when both texts pass isTextOK; if max fails to
                    ' parse after min succeeded, the min line stays and the max line is left out.
                    If isTextOK(cboMin.Text) And isTextOK(cboMax.Text) Then
                        Try
                            intFDMinSize = Integer.Parse(cboMin.Text)
                            strFDUebergabeString = strFDUebergabeString & "       .DefFontMin = " & intFDMinSize.ToString & vbCrLf
                            intFDMaxSize = Integer.Parse(cboMax.Text)
                            strFDUebergabeString = strFDUebergabeString & "       .DefFontMax = " & intFDMaxSize.ToString & vbCrLf
                        Catch ex As Exception

                        End Try

                    End If
                    If isTextOK(cboDefault.Text) Then
                        Try
                            intFDDefaultSize = Integer.Parse(cboDefault.Text)
                            strFDUebergabeString = strFDUebergabeString & "       .DefFontSize = " & intFDDefaultSize.ToString & vbCrLf
                        Catch ex As Exception

                        End Try
                    End If
                    ' The default font name goes into the output commented out, as a hint that the
                    ' user can enable.
                    strFDUebergabeString = strFDUebergabeString & "       '.DefFontName = ""Arial"" ' Your default Fontname" & vbCrLf
                    strFDUebergabeString = strFDUebergabeString & "       strFontName = .ShowFont" & vbCrLf
                    strFDUebergabeString = strFDUebergabeString & "       lngFontSize = .FontSize" & vbCrLf
                    strFDUebergabeString = strFDUebergabeString & "       lngFontColor = .FontColor" & vbCrLf
                    strFDUebergabeString = strFDUebergabeString & "       bolFontBold = .FontBold" & vbCrLf
                    strFDUebergabeString = strFDUebergabeString & "       bolFontItalic = .FontItalic" & vbCrLf
                    strFDUebergabeString = strFDUebergabeString & "       bolFontStrikeout = .FontStrikeOut" & vbCrLf
                    strFDUebergabeString = strFDUebergabeString & "       bolFontUnderline = .FontUnderline" & vbCrLf
                    ' The closing End With has no line break, so the generated text ends on it.
                    strFDUebergabeString = strFDUebergabeString & "    End With"
                End With
            End If
        Catch ex As Exception

        End Try
    End Sub


End Class
