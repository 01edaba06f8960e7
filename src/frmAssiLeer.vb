''' <summary>
''' A six-page wizard form. Load fills the captions from resources and opens page 1. Next and Back
''' move a page counter, and Setpage shows the matching page and sets the buttons. On the last page,
''' Next is swapped for Insert and Copy, which pass a fixed header comment line to InsertLine or
''' CopyCodeToClipBoard. OnPaint draws gray separator lines on both panels.
''' </summary>
Public Class frmAssiLeer
    ''' <summary>
    ''' Must equal the highest Case in Setpage (6), so that reaching page 6 swaps Next for Insert
    ''' and Copy.
    ''' </summary>
    Public maxPages As Integer = 6
    ''' <summary>
    ''' One-based current page; Next and Back change it with no bounds check, relying on Setpage to
    ''' disable Back on page 1 and hide Next on the last page.
    ''' </summary>
    Public iAktPage As Integer

    Protected Overrides Sub OnPaint(e As System.Windows.Forms.PaintEventArgs)
        Dim p As New System.Drawing.Pen(Color.DarkGray)
        Dim l, r As System.Drawing.Point
        Dim gr As Graphics

        ' Height - 1 is the bottom pixel row of Panel2 (a height of 50 gives y = 49), and the form
        ' width makes the line span the whole panel.
        l = New Point(0, Panel2.Height - 1)
        r = New Point(Me.Width, Panel2.Height - 1)
        'do some custom drawing here
        gr = Panel2.CreateGraphics()
        gr.DrawLine(p, l, r)
        gr.Dispose()

        l = New Point(0, 0)
        r = New Point(Me.Width, 0)
        'do some custom drawing here
        gr = Panel1.CreateGraphics()
        gr.DrawLine(p, l, r)
        ' The pen is disposed only after both lines, since they share it.
        p.Dispose()
        gr.Dispose()

    End Sub

    Private Sub frmAssiLeer_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load
        Me.Text = My.Resources.Texte.AssiDomaenenEditorCaption
        lblCaption.Text = My.Resources.Texte.AssiDomaenenEditorLblCaption
        lblDescription1.Text = My.Resources.Texte.AssiDomaenenEditorLblDescription1
        lblDescription2.Visible = False

        iAktPage = 1
        Setpage()
    End Sub

    Private Sub btnNext_Click(sender As System.Object, e As System.EventArgs) Handles btnNext.Click
        iAktPage = iAktPage + 1
        Setpage()
    End Sub

    Private Sub btnBack_Click(sender As System.Object, e As System.EventArgs) Handles btnBack.Click
        iAktPage = iAktPage - 1
        Setpage()
    End Sub

    Private Sub Setpage()

        ' Hiding every page first leaves only the selected one visible, whichever direction the
        ' user moved.
        Page1.Visible = False
        Page2.Visible = False
        Page3.Visible = False
        Page4.Visible = False
        Page5.Visible = False
        Page6.Visible = False

        Select Case iAktPage
            ' Only page 1 disables Back; every other case enables it again.
            Case 1 : Page1.Visible = True : Page1.Dock = DockStyle.Fill : btnNext.Focus() : btnBack.Enabled = False
            Case 2 : btnBack.Enabled = True : Page2.Visible = True : Page2.Dock = DockStyle.Fill
            Case 3 : btnBack.Enabled = True : Page3.Visible = True : Page3.Dock = DockStyle.Fill
            Case 4 : btnBack.Enabled = True : Page4.Visible = True : Page4.Dock = DockStyle.Fill
            Case 5 : btnBack.Enabled = True : Page5.Visible = True : Page5.Dock = DockStyle.Fill
            Case 6 : btnBack.Enabled = True : Page6.Visible = True : Page6.Dock = DockStyle.Fill
        End Select

        ' From page 5, Next makes iAktPage 6, which equals maxPages, so Insert replaces Next and
        ' takes focus.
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
    Private Sub btnInsert_Click(sender As System.Object, e As System.EventArgs) Handles btnInsert.Click
        ' Same header text as cmdCopy_Click, ending in CR LF.
        InsertLine("' Created by DORVAFEN Tools 2010" & vbCrLf)
    End Sub

    Private Sub btnInfo_Click(sender As System.Object, e As System.EventArgs) Handles btnInfo.Click
        Using objAbout As New frmAbout
            objAbout.ShowDialog()
        End Using
    End Sub

    Private Sub btnOptions_Click(sender As System.Object, e As System.EventArgs) Handles btnOptions.Click
        ' Set before the dialog opens and reset to OptionNone after it closes, so this selection
        ' holds only while the dialog is open.
        iSelOption = OptionsAuswahl.OptionDomaene
        Using objOption As New frmOptions
            objOption.ShowDialog()
        End Using
        iSelOption = OptionsAuswahl.OptionNone
    End Sub

    Private Sub cmdCopy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCopy.Click
        CopyCodeToClipBoard("' Created by DORVAFEN Tools 2010" & vbCrLf)
    End Sub

    Private Sub btnTest_Click(sender As System.Object, e As System.EventArgs) Handles btnTest.Click


    End Sub
End Class
