' Drives a six-page options form in which six toggle buttons each select one panel. setTglButton
' keeps the buttons' checked state, their highlight colour and the panels' visibility in step, so
' for page numbers 1 to 6 exactly one page shows at a time. Each toggle's Click handler only
' forwards its page number to setTglButton, which is public, so other code can also open the form
' on a chosen page. Showing page six refills its lists through FillBoxes, and an OnPaint override
' draws a thin dark gray rule along the top of Panel1.
Imports System.Drawing

Partial Public Class frmOptions
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' cbo6 through cbo10 are private MTGCComboBox fields rather than standard combo boxes, and
    ''' WithEvents lets Handles clauses in the class bind to their events.
    ''' </summary>
    Private WithEvents cbo6 As MTGCComboBox
    Private WithEvents cbo7 As MTGCComboBox
    Private WithEvents cbo8 As MTGCComboBox
    Private WithEvents cbo9 As MTGCComboBox
    Private WithEvents cbo10 As MTGCComboBox
    Friend WithEvents Label22 As System.Windows.Forms.Label
    ''' <summary>
    ''' alt, shift, ctrl and win are four parallel series numbered 1 to 10, and the number is the
    ''' only link between a check box and its siblings in the other series, so keep the numbering
    ''' aligned when adding or removing one.
    ''' </summary>
    Friend WithEvents alt1 As System.Windows.Forms.CheckBox
    Friend WithEvents alt2 As System.Windows.Forms.CheckBox
    Friend WithEvents alt3 As System.Windows.Forms.CheckBox
    Friend WithEvents alt4 As System.Windows.Forms.CheckBox
    Friend WithEvents alt5 As System.Windows.Forms.CheckBox
    Friend WithEvents alt6 As System.Windows.Forms.CheckBox
    Friend WithEvents alt7 As System.Windows.Forms.CheckBox
    Friend WithEvents alt8 As System.Windows.Forms.CheckBox
    Friend WithEvents alt9 As System.Windows.Forms.CheckBox
    Friend WithEvents alt10 As System.Windows.Forms.CheckBox
    Friend WithEvents shift1 As System.Windows.Forms.CheckBox
    Friend WithEvents shift2 As System.Windows.Forms.CheckBox
    Friend WithEvents shift3 As System.Windows.Forms.CheckBox
    Friend WithEvents shift4 As System.Windows.Forms.CheckBox
    Friend WithEvents shift5 As System.Windows.Forms.CheckBox
    Friend WithEvents shift6 As System.Windows.Forms.CheckBox
    Friend WithEvents shift7 As System.Windows.Forms.CheckBox
    Friend WithEvents shift8 As System.Windows.Forms.CheckBox
    Friend WithEvents shift9 As System.Windows.Forms.CheckBox
    Friend WithEvents shift10 As System.Windows.Forms.CheckBox
    Friend WithEvents ctrl1 As System.Windows.Forms.CheckBox
    Friend WithEvents ctrl2 As System.Windows.Forms.CheckBox
    Friend WithEvents ctrl3 As System.Windows.Forms.CheckBox
    Friend WithEvents ctrl4 As System.Windows.Forms.CheckBox
    Friend WithEvents ctrl5 As System.Windows.Forms.CheckBox
    Friend WithEvents ctrl6 As System.Windows.Forms.CheckBox
    Friend WithEvents ctrl7 As System.Windows.Forms.CheckBox
    Friend WithEvents ctrl8 As System.Windows.Forms.CheckBox
    Friend WithEvents ctrl9 As System.Windows.Forms.CheckBox
    Friend WithEvents ctrl10 As System.Windows.Forms.CheckBox
    Friend WithEvents win1 As System.Windows.Forms.CheckBox
    Friend WithEvents win2 As System.Windows.Forms.CheckBox
    Friend WithEvents win3 As System.Windows.Forms.CheckBox
    Friend WithEvents win4 As System.Windows.Forms.CheckBox
    Friend WithEvents win5 As System.Windows.Forms.CheckBox
    Friend WithEvents win6 As System.Windows.Forms.CheckBox
    Friend WithEvents win7 As System.Windows.Forms.CheckBox
    Friend WithEvents win8 As System.Windows.Forms.CheckBox
    Friend WithEvents win9 As System.Windows.Forms.CheckBox
    Friend WithEvents win10 As System.Windows.Forms.CheckBox
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    ''' <summary>
    ''' btn1 and btn2 are declared after btn3 to btn10, but declaration order has no effect on
    ''' behaviour.
    ''' </summary>
    Friend WithEvents btn3 As System.Windows.Forms.Button
    Friend WithEvents btn4 As System.Windows.Forms.Button
    Friend WithEvents btn5 As System.Windows.Forms.Button
    Friend WithEvents btn6 As System.Windows.Forms.Button
    Friend WithEvents btn7 As System.Windows.Forms.Button
    Friend WithEvents btn8 As System.Windows.Forms.Button
    Friend WithEvents btn9 As System.Windows.Forms.Button
    Friend WithEvents btn10 As System.Windows.Forms.Button
    Friend WithEvents btn2 As System.Windows.Forms.Button
    Friend WithEvents btn1 As System.Windows.Forms.Button

    ''' <summary>
    ''' Makes page iId the only active one. Its toggle is checked and painted orange, the other five
    ''' get Checked False and the colour held in SaveBackColor, and its panel is shown and docked to
    ''' fill while the other five are hidden. Each case assigns every property of all six buttons
    ''' and panels, so the result doesn't depend on which page was showing before. An iId outside 1
    ''' to 6 matches no case and leaves the form unchanged.
    ''' </summary>
    Public Sub setTglButton(ByVal iId As Integer)
        Select Case iId
            Case 1
                ' If the toggle's own click has already changed its Checked state, this
                ' reassignment overrides it, so a second click on the active toggle leaves it
                ' checked.
                tglBtn1.Checked = True
                tglBtn2.Checked = False
                tglBtn3.Checked = False
                tglBtn4.Checked = False
                tglBtn5.Checked = False
                tglBtn6.Checked = False

                ' Orange marks the active page, and inactive toggles revert to whatever
                ' SaveBackColor holds rather than a fixed colour.
                tglBtn1.BackColor = Color.Orange
                tglBtn2.BackColor = SaveBackColor
                tglBtn3.BackColor = SaveBackColor
                tglBtn4.BackColor = SaveBackColor
                tglBtn5.BackColor = SaveBackColor
                tglBtn6.BackColor = SaveBackColor

                pan1.Visible = True
                ' Only the shown panel gets Dock Fill, and hidden panels keep their earlier Dock
                ' setting, which has no effect on layout while they are invisible. For example,
                ' after setTglButton(2) then setTglButton(1), pan2 is still Fill-docked but
                ' hidden.
                pan1.Dock = DockStyle.Fill
                pan2.Visible = False
                pan3.Visible = False
                pan4.Visible = False
                pan5.Visible = False
                pan6.Visible = False

            Case 2
                tglBtn1.Checked = False
                tglBtn2.Checked = True
                tglBtn3.Checked = False
                tglBtn4.Checked = False
                tglBtn5.Checked = False
                tglBtn6.Checked = False

                tglBtn2.BackColor = Color.Orange
                tglBtn1.BackColor = SaveBackColor
                tglBtn3.BackColor = SaveBackColor
                tglBtn4.BackColor = SaveBackColor
                tglBtn5.BackColor = SaveBackColor
                tglBtn6.BackColor = SaveBackColor

                pan2.Visible = True
                pan2.Dock = DockStyle.Fill
                pan1.Visible = False
                pan3.Visible = False
                pan4.Visible = False
                pan5.Visible = False
                pan6.Visible = False


            Case 3
                tglBtn1.Checked = False
                tglBtn2.Checked = False
                tglBtn3.Checked = True
                tglBtn4.Checked = False
                tglBtn5.Checked = False
                tglBtn6.Checked = False

                tglBtn3.BackColor = Color.Orange
                tglBtn1.BackColor = SaveBackColor
                tglBtn2.BackColor = SaveBackColor
                tglBtn4.BackColor = SaveBackColor
                tglBtn5.BackColor = SaveBackColor
                tglBtn6.BackColor = SaveBackColor

                pan3.Visible = True
                pan3.Dock = DockStyle.Fill
                pan1.Visible = False
                pan2.Visible = False
                pan4.Visible = False
                pan5.Visible = False
                pan6.Visible = False

            Case 4
                tglBtn1.Checked = False
                tglBtn2.Checked = False
                tglBtn3.Checked = False
                tglBtn4.Checked = True
                tglBtn5.Checked = False
                tglBtn6.Checked = False

                tglBtn4.BackColor = Color.Orange
                tglBtn1.BackColor = SaveBackColor
                tglBtn2.BackColor = SaveBackColor
                tglBtn3.BackColor = SaveBackColor
                tglBtn5.BackColor = SaveBackColor
                tglBtn6.BackColor = SaveBackColor

                pan4.Visible = True
                pan4.Dock = DockStyle.Fill
                pan1.Visible = False
                pan2.Visible = False
                pan3.Visible = False
                pan5.Visible = False
                pan6.Visible = False

            Case 5
                tglBtn1.Checked = False
                tglBtn2.Checked = False
                tglBtn3.Checked = False
                tglBtn4.Checked = False
                tglBtn6.Checked = False
                tglBtn5.Checked = True

                tglBtn5.BackColor = Color.Orange
                tglBtn1.BackColor = SaveBackColor
                tglBtn2.BackColor = SaveBackColor
                tglBtn3.BackColor = SaveBackColor
                tglBtn4.BackColor = SaveBackColor
                tglBtn6.BackColor = SaveBackColor

                ' Here the other panels are hidden before pan5 is shown, the reverse of cases 1 to
                ' 4, but each property is assigned once, so the final layout is the same.
                pan1.Visible = False
                pan2.Visible = False
                pan3.Visible = False
                pan4.Visible = False
                pan6.Visible = False
                pan5.Visible = True
                pan5.Dock = DockStyle.Fill

            Case 6
                tglBtn1.Checked = False
                tglBtn2.Checked = False
                tglBtn3.Checked = False
                tglBtn4.Checked = False
                tglBtn5.Checked = False
                tglBtn6.Checked = True

                tglBtn6.BackColor = Color.Orange
                tglBtn1.BackColor = SaveBackColor
                tglBtn2.BackColor = SaveBackColor
                tglBtn3.BackColor = SaveBackColor
                tglBtn4.BackColor = SaveBackColor
                tglBtn5.BackColor = SaveBackColor

                pan1.Visible = False
                pan2.Visible = False
                pan3.Visible = False
                pan4.Visible = False
                pan5.Visible = False
                pan6.Visible = True
                pan6.Dock = DockStyle.Fill
                ' Runs on every call with 6, including a repeat click on the already active page,
                ' so the sixth page's lists are cleared and filled again each time it is shown.
                FillBoxes()
        End Select
    End Sub

    ''' <summary>
    ''' Each handler passes a fixed page number and ignores the sender, so a handler copied for a
    ''' new toggle must have its argument changed as well.
    ''' </summary>
    Private Sub tglBtn1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tglBtn1.Click
        setTglButton(1)
    End Sub

    Private Sub tglBtn2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tglBtn2.Click
        setTglButton(2)
    End Sub

    Private Sub tglBtn3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tglBtn3.Click
        setTglButton(3)
    End Sub

    Private Sub tglBtn4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tglBtn4.Click
        setTglButton(4)
    End Sub

    Private Sub tglBtn5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tglBtn5.Click
        setTglButton(5)
    End Sub

    Private Sub tglBtn6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tglBtn6.Click
        setTglButton(6)
    End Sub

#Region "Panel1 Paint func"
    ''' <summary>
    ''' Draws a one-pixel dark gray line along the top of Panel1, from x 0 to the form's Width, with
    ''' anything past Panel1's own width clipped. For example, a 600-wide form gives a line from
    ''' (0,0) to (600,0) in Panel1's coordinates.
    ''' </summary>
    Protected Overrides Sub OnPaint(ByVal e As System.Windows.Forms.PaintEventArgs)


        Dim myPen As New Pen(System.Drawing.Color.DarkGray)
        Dim Point1 As New System.Drawing.Point(0, 0)
        Dim Point2 As New System.Drawing.Point(Me.Width, 0)

        ' CreateGraphics gives a surface on Panel1 itself rather than the form's PaintEventArgs
        ' graphics, so the points are measured from Panel1's top-left corner.
        Dim gx As Graphics = Me.Panel1.CreateGraphics

        gx.DrawLine(myPen, Point1, Point2)
        ' Pen and Graphics both hold GDI handles, so they are disposed right after the line is
        ' drawn on every paint instead of waiting for collection.
        myPen.Dispose()
        gx.Dispose()

    End Sub
#End Region

End Class
