<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAssiColorFont
    Inherits System.Windows.Forms.Form

    'Form überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmAssiColorFont))
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.btnBack = New System.Windows.Forms.Button()
        Me.btnNext = New System.Windows.Forms.Button()
        Me.btnOptions = New System.Windows.Forms.Button()
        Me.btnInfo = New System.Windows.Forms.Button()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.cmdCopy = New System.Windows.Forms.Button()
        Me.btnInsert = New System.Windows.Forms.Button()
        Me.btnTest = New System.Windows.Forms.Button()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.lblDescription2 = New System.Windows.Forms.Label()
        Me.lblDescription1 = New System.Windows.Forms.Label()
        Me.lblCaption = New System.Windows.Forms.Label()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Page6 = New System.Windows.Forms.Panel()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Page4 = New System.Windows.Forms.Panel()
        Me.PictureBox5 = New System.Windows.Forms.PictureBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Page1 = New System.Windows.Forms.Panel()
        Me.picNote = New System.Windows.Forms.PictureBox()
        Me.lblRemark = New System.Windows.Forms.Label()
        Me.lbl_P1_1 = New System.Windows.Forms.Label()
        Me.grpSelect = New System.Windows.Forms.GroupBox()
        Me.opFont = New System.Windows.Forms.RadioButton()
        Me.opColor = New System.Windows.Forms.RadioButton()
        Me.Page2 = New System.Windows.Forms.Panel()
        Me.lblSelColor = New System.Windows.Forms.Label()
        Me.picColor = New System.Windows.Forms.PictureBox()
        Me.btnColorSelectColor = New System.Windows.Forms.Button()
        Me.chkColorUseStartColor = New System.Windows.Forms.CheckBox()
        Me.lblFontDialog = New System.Windows.Forms.Label()
        Me.chkColorShowExtended = New System.Windows.Forms.CheckBox()
        Me.chkColorDialog = New System.Windows.Forms.CheckBox()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Page3 = New System.Windows.Forms.Panel()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.cboDefault = New System.Windows.Forms.ComboBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.cboMax = New System.Windows.Forms.ComboBox()
        Me.cboMin = New System.Windows.Forms.ComboBox()
        Me.grpResult = New System.Windows.Forms.GroupBox()
        Me.lblSelFont = New System.Windows.Forms.TextBox()
        Me.lblSelFontColor = New System.Windows.Forms.Label()
        Me.lblSelFontSize = New System.Windows.Forms.Label()
        Me.lblSelFontColor1 = New System.Windows.Forms.Label()
        Me.lblSelFont1 = New System.Windows.Forms.Label()
        Me.lblSelFontSize1 = New System.Windows.Forms.Label()
        Me.chkFontStrikeout = New System.Windows.Forms.CheckBox()
        Me.chkFontUnderline = New System.Windows.Forms.CheckBox()
        Me.chkFontItalic = New System.Windows.Forms.CheckBox()
        Me.chkFontBold = New System.Windows.Forms.CheckBox()
        Me.chkFontExtended = New System.Windows.Forms.CheckBox()
        Me.lblFontDialog1 = New System.Windows.Forms.Label()
        Me.chkFontDialog = New System.Windows.Forms.CheckBox()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Page6.SuspendLayout()
        Me.Page4.SuspendLayout()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Page1.SuspendLayout()
        CType(Me.picNote, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpSelect.SuspendLayout()
        Me.Page2.SuspendLayout()
        CType(Me.picColor, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Page3.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.grpResult.SuspendLayout()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.SystemColors.InactiveCaption
        Me.Panel1.Controls.Add(Me.btnBack)
        Me.Panel1.Controls.Add(Me.btnNext)
        Me.Panel1.Controls.Add(Me.btnOptions)
        Me.Panel1.Controls.Add(Me.btnInfo)
        Me.Panel1.Controls.Add(Me.btnCancel)
        Me.Panel1.Controls.Add(Me.cmdCopy)
        Me.Panel1.Controls.Add(Me.btnInsert)
        Me.Panel1.Controls.Add(Me.btnTest)
        resources.ApplyResources(Me.Panel1, "Panel1")
        Me.Panel1.Name = "Panel1"
        '
        'btnBack
        '
        Me.btnBack.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.btnBack, "btnBack")
        Me.btnBack.Name = "btnBack"
        Me.btnBack.UseVisualStyleBackColor = False
        '
        'btnNext
        '
        Me.btnNext.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.btnNext, "btnNext")
        Me.btnNext.Name = "btnNext"
        Me.btnNext.UseVisualStyleBackColor = False
        '
        'btnOptions
        '
        Me.btnOptions.BackColor = System.Drawing.SystemColors.Control
        Me.btnOptions.Image = Global.GalriRia.My.Resources.Resources.Options16
        resources.ApplyResources(Me.btnOptions, "btnOptions")
        Me.btnOptions.Name = "btnOptions"
        Me.btnOptions.UseVisualStyleBackColor = False
        '
        'btnInfo
        '
        Me.btnInfo.BackColor = System.Drawing.SystemColors.Control
        Me.btnInfo.Image = Global.GalriRia.My.Resources.Resources.about16
        resources.ApplyResources(Me.btnInfo, "btnInfo")
        Me.btnInfo.Name = "btnInfo"
        Me.btnInfo.UseVisualStyleBackColor = False
        '
        'btnCancel
        '
        Me.btnCancel.BackColor = System.Drawing.SystemColors.Control
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        resources.ApplyResources(Me.btnCancel, "btnCancel")
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.UseVisualStyleBackColor = False
        '
        'cmdCopy
        '
        Me.cmdCopy.BackColor = System.Drawing.SystemColors.Control
        Me.cmdCopy.DialogResult = System.Windows.Forms.DialogResult.OK
        resources.ApplyResources(Me.cmdCopy, "cmdCopy")
        Me.cmdCopy.Name = "cmdCopy"
        Me.cmdCopy.UseVisualStyleBackColor = False
        '
        'btnInsert
        '
        Me.btnInsert.BackColor = System.Drawing.SystemColors.Control
        Me.btnInsert.DialogResult = System.Windows.Forms.DialogResult.OK
        resources.ApplyResources(Me.btnInsert, "btnInsert")
        Me.btnInsert.Name = "btnInsert"
        Me.btnInsert.UseVisualStyleBackColor = False
        '
        'btnTest
        '
        Me.btnTest.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.btnTest, "btnTest")
        Me.btnTest.Name = "btnTest"
        Me.btnTest.UseVisualStyleBackColor = False
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.White
        Me.Panel2.Controls.Add(Me.lblDescription2)
        Me.Panel2.Controls.Add(Me.lblDescription1)
        Me.Panel2.Controls.Add(Me.lblCaption)
        Me.Panel2.Controls.Add(Me.PictureBox1)
        resources.ApplyResources(Me.Panel2, "Panel2")
        Me.Panel2.Name = "Panel2"
        '
        'lblDescription2
        '
        resources.ApplyResources(Me.lblDescription2, "lblDescription2")
        Me.lblDescription2.Name = "lblDescription2"
        '
        'lblDescription1
        '
        resources.ApplyResources(Me.lblDescription1, "lblDescription1")
        Me.lblDescription1.Name = "lblDescription1"
        '
        'lblCaption
        '
        resources.ApplyResources(Me.lblCaption, "lblCaption")
        Me.lblCaption.Name = "lblCaption"
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = Global.GalriRia.My.Resources.Resources.magicwand48
        resources.ApplyResources(Me.PictureBox1, "PictureBox1")
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.TabStop = False
        '
        'Page6
        '
        Me.Page6.Controls.Add(Me.Label5)
        resources.ApplyResources(Me.Page6, "Page6")
        Me.Page6.Name = "Page6"
        Me.Page6.Tag = "FormPages"
        '
        'Label5
        '
        resources.ApplyResources(Me.Label5, "Label5")
        Me.Label5.Name = "Label5"
        '
        'Page4
        '
        Me.Page4.Controls.Add(Me.PictureBox5)
        Me.Page4.Controls.Add(Me.Label10)
        resources.ApplyResources(Me.Page4, "Page4")
        Me.Page4.Name = "Page4"
        Me.Page4.Tag = "FormPages"
        '
        'PictureBox5
        '
        Me.PictureBox5.Image = Global.GalriRia.My.Resources.Resources.check
        resources.ApplyResources(Me.PictureBox5, "PictureBox5")
        Me.PictureBox5.Name = "PictureBox5"
        Me.PictureBox5.TabStop = False
        '
        'Label10
        '
        resources.ApplyResources(Me.Label10, "Label10")
        Me.Label10.ForeColor = System.Drawing.Color.Navy
        Me.Label10.Name = "Label10"
        '
        'Page1
        '
        Me.Page1.Controls.Add(Me.picNote)
        Me.Page1.Controls.Add(Me.lblRemark)
        Me.Page1.Controls.Add(Me.lbl_P1_1)
        Me.Page1.Controls.Add(Me.grpSelect)
        resources.ApplyResources(Me.Page1, "Page1")
        Me.Page1.Name = "Page1"
        Me.Page1.Tag = "FormPages"
        '
        'picNote
        '
        Me.picNote.Image = Global.GalriRia.My.Resources.Resources.notepinned
        resources.ApplyResources(Me.picNote, "picNote")
        Me.picNote.Name = "picNote"
        Me.picNote.TabStop = False
        '
        'lblRemark
        '
        resources.ApplyResources(Me.lblRemark, "lblRemark")
        Me.lblRemark.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblRemark.Name = "lblRemark"
        '
        'lbl_P1_1
        '
        resources.ApplyResources(Me.lbl_P1_1, "lbl_P1_1")
        Me.lbl_P1_1.Name = "lbl_P1_1"
        '
        'grpSelect
        '
        Me.grpSelect.Controls.Add(Me.opFont)
        Me.grpSelect.Controls.Add(Me.opColor)
        resources.ApplyResources(Me.grpSelect, "grpSelect")
        Me.grpSelect.Name = "grpSelect"
        Me.grpSelect.TabStop = False
        '
        'opFont
        '
        resources.ApplyResources(Me.opFont, "opFont")
        Me.opFont.Name = "opFont"
        Me.opFont.TabStop = True
        Me.opFont.UseVisualStyleBackColor = True
        '
        'opColor
        '
        resources.ApplyResources(Me.opColor, "opColor")
        Me.opColor.Name = "opColor"
        Me.opColor.TabStop = True
        Me.opColor.UseVisualStyleBackColor = True
        '
        'Page2
        '
        Me.Page2.Controls.Add(Me.lblSelColor)
        Me.Page2.Controls.Add(Me.picColor)
        Me.Page2.Controls.Add(Me.btnColorSelectColor)
        Me.Page2.Controls.Add(Me.chkColorUseStartColor)
        Me.Page2.Controls.Add(Me.lblFontDialog)
        Me.Page2.Controls.Add(Me.chkColorShowExtended)
        Me.Page2.Controls.Add(Me.chkColorDialog)
        Me.Page2.Controls.Add(Me.PictureBox2)
        Me.Page2.Controls.Add(Me.Label2)
        resources.ApplyResources(Me.Page2, "Page2")
        Me.Page2.Name = "Page2"
        Me.Page2.Tag = "FormPages"
        '
        'lblSelColor
        '
        resources.ApplyResources(Me.lblSelColor, "lblSelColor")
        Me.lblSelColor.Name = "lblSelColor"
        '
        'picColor
        '
        resources.ApplyResources(Me.picColor, "picColor")
        Me.picColor.Name = "picColor"
        Me.picColor.TabStop = False
        '
        'btnColorSelectColor
        '
        resources.ApplyResources(Me.btnColorSelectColor, "btnColorSelectColor")
        Me.btnColorSelectColor.Name = "btnColorSelectColor"
        Me.btnColorSelectColor.UseVisualStyleBackColor = True
        '
        'chkColorUseStartColor
        '
        resources.ApplyResources(Me.chkColorUseStartColor, "chkColorUseStartColor")
        Me.chkColorUseStartColor.Name = "chkColorUseStartColor"
        Me.chkColorUseStartColor.UseVisualStyleBackColor = True
        '
        'lblFontDialog
        '
        resources.ApplyResources(Me.lblFontDialog, "lblFontDialog")
        Me.lblFontDialog.Name = "lblFontDialog"
        '
        'chkColorShowExtended
        '
        resources.ApplyResources(Me.chkColorShowExtended, "chkColorShowExtended")
        Me.chkColorShowExtended.Name = "chkColorShowExtended"
        Me.chkColorShowExtended.UseVisualStyleBackColor = True
        '
        'chkColorDialog
        '
        resources.ApplyResources(Me.chkColorDialog, "chkColorDialog")
        Me.chkColorDialog.Name = "chkColorDialog"
        Me.chkColorDialog.UseVisualStyleBackColor = True
        '
        'PictureBox2
        '
        Me.PictureBox2.Image = Global.GalriRia.My.Resources.Resources.palette
        resources.ApplyResources(Me.PictureBox2, "PictureBox2")
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.TabStop = False
        '
        'Label2
        '
        resources.ApplyResources(Me.Label2, "Label2")
        Me.Label2.ForeColor = System.Drawing.Color.Navy
        Me.Label2.Name = "Label2"
        '
        'Page3
        '
        Me.Page3.Controls.Add(Me.GroupBox2)
        Me.Page3.Controls.Add(Me.grpResult)
        Me.Page3.Controls.Add(Me.chkFontStrikeout)
        Me.Page3.Controls.Add(Me.chkFontUnderline)
        Me.Page3.Controls.Add(Me.chkFontItalic)
        Me.Page3.Controls.Add(Me.chkFontBold)
        Me.Page3.Controls.Add(Me.chkFontExtended)
        Me.Page3.Controls.Add(Me.lblFontDialog1)
        Me.Page3.Controls.Add(Me.chkFontDialog)
        Me.Page3.Controls.Add(Me.PictureBox3)
        Me.Page3.Controls.Add(Me.Label3)
        resources.ApplyResources(Me.Page3, "Page3")
        Me.Page3.Name = "Page3"
        Me.Page3.Tag = "FormPages"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Label6)
        Me.GroupBox2.Controls.Add(Me.cboDefault)
        Me.GroupBox2.Controls.Add(Me.Label4)
        Me.GroupBox2.Controls.Add(Me.Label1)
        Me.GroupBox2.Controls.Add(Me.cboMax)
        Me.GroupBox2.Controls.Add(Me.cboMin)
        resources.ApplyResources(Me.GroupBox2, "GroupBox2")
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.TabStop = False
        '
        'Label6
        '
        resources.ApplyResources(Me.Label6, "Label6")
        Me.Label6.Name = "Label6"
        '
        'cboDefault
        '
        Me.cboDefault.FormattingEnabled = True
        Me.cboDefault.Items.AddRange(New Object() {resources.GetString("cboDefault.Items"), resources.GetString("cboDefault.Items1"), resources.GetString("cboDefault.Items2"), resources.GetString("cboDefault.Items3"), resources.GetString("cboDefault.Items4"), resources.GetString("cboDefault.Items5"), resources.GetString("cboDefault.Items6"), resources.GetString("cboDefault.Items7"), resources.GetString("cboDefault.Items8"), resources.GetString("cboDefault.Items9"), resources.GetString("cboDefault.Items10"), resources.GetString("cboDefault.Items11"), resources.GetString("cboDefault.Items12"), resources.GetString("cboDefault.Items13"), resources.GetString("cboDefault.Items14"), resources.GetString("cboDefault.Items15")})
        resources.ApplyResources(Me.cboDefault, "cboDefault")
        Me.cboDefault.Name = "cboDefault"
        '
        'Label4
        '
        resources.ApplyResources(Me.Label4, "Label4")
        Me.Label4.Name = "Label4"
        '
        'Label1
        '
        resources.ApplyResources(Me.Label1, "Label1")
        Me.Label1.Name = "Label1"
        '
        'cboMax
        '
        Me.cboMax.FormattingEnabled = True
        Me.cboMax.Items.AddRange(New Object() {resources.GetString("cboMax.Items"), resources.GetString("cboMax.Items1"), resources.GetString("cboMax.Items2"), resources.GetString("cboMax.Items3"), resources.GetString("cboMax.Items4"), resources.GetString("cboMax.Items5"), resources.GetString("cboMax.Items6"), resources.GetString("cboMax.Items7")})
        resources.ApplyResources(Me.cboMax, "cboMax")
        Me.cboMax.Name = "cboMax"
        '
        'cboMin
        '
        Me.cboMin.FormattingEnabled = True
        Me.cboMin.Items.AddRange(New Object() {resources.GetString("cboMin.Items"), resources.GetString("cboMin.Items1"), resources.GetString("cboMin.Items2"), resources.GetString("cboMin.Items3"), resources.GetString("cboMin.Items4"), resources.GetString("cboMin.Items5"), resources.GetString("cboMin.Items6"), resources.GetString("cboMin.Items7")})
        resources.ApplyResources(Me.cboMin, "cboMin")
        Me.cboMin.Name = "cboMin"
        '
        'grpResult
        '
        Me.grpResult.Controls.Add(Me.lblSelFont)
        Me.grpResult.Controls.Add(Me.lblSelFontColor)
        Me.grpResult.Controls.Add(Me.lblSelFontSize)
        Me.grpResult.Controls.Add(Me.lblSelFontColor1)
        Me.grpResult.Controls.Add(Me.lblSelFont1)
        Me.grpResult.Controls.Add(Me.lblSelFontSize1)
        resources.ApplyResources(Me.grpResult, "grpResult")
        Me.grpResult.Name = "grpResult"
        Me.grpResult.TabStop = False
        '
        'lblSelFont
        '
        Me.lblSelFont.BackColor = System.Drawing.SystemColors.Control
        Me.lblSelFont.BorderStyle = System.Windows.Forms.BorderStyle.None
        resources.ApplyResources(Me.lblSelFont, "lblSelFont")
        Me.lblSelFont.Name = "lblSelFont"
        '
        'lblSelFontColor
        '
        resources.ApplyResources(Me.lblSelFontColor, "lblSelFontColor")
        Me.lblSelFontColor.Name = "lblSelFontColor"
        '
        'lblSelFontSize
        '
        resources.ApplyResources(Me.lblSelFontSize, "lblSelFontSize")
        Me.lblSelFontSize.Name = "lblSelFontSize"
        '
        'lblSelFontColor1
        '
        resources.ApplyResources(Me.lblSelFontColor1, "lblSelFontColor1")
        Me.lblSelFontColor1.Name = "lblSelFontColor1"
        '
        'lblSelFont1
        '
        resources.ApplyResources(Me.lblSelFont1, "lblSelFont1")
        Me.lblSelFont1.Name = "lblSelFont1"
        '
        'lblSelFontSize1
        '
        resources.ApplyResources(Me.lblSelFontSize1, "lblSelFontSize1")
        Me.lblSelFontSize1.Name = "lblSelFontSize1"
        '
        'chkFontStrikeout
        '
        resources.ApplyResources(Me.chkFontStrikeout, "chkFontStrikeout")
        Me.chkFontStrikeout.Name = "chkFontStrikeout"
        Me.chkFontStrikeout.UseVisualStyleBackColor = True
        '
        'chkFontUnderline
        '
        resources.ApplyResources(Me.chkFontUnderline, "chkFontUnderline")
        Me.chkFontUnderline.Name = "chkFontUnderline"
        Me.chkFontUnderline.UseVisualStyleBackColor = True
        '
        'chkFontItalic
        '
        resources.ApplyResources(Me.chkFontItalic, "chkFontItalic")
        Me.chkFontItalic.Name = "chkFontItalic"
        Me.chkFontItalic.UseVisualStyleBackColor = True
        '
        'chkFontBold
        '
        resources.ApplyResources(Me.chkFontBold, "chkFontBold")
        Me.chkFontBold.Name = "chkFontBold"
        Me.chkFontBold.UseVisualStyleBackColor = True
        '
        'chkFontExtended
        '
        resources.ApplyResources(Me.chkFontExtended, "chkFontExtended")
        Me.chkFontExtended.Name = "chkFontExtended"
        Me.chkFontExtended.UseVisualStyleBackColor = True
        '
        'lblFontDialog1
        '
        resources.ApplyResources(Me.lblFontDialog1, "lblFontDialog1")
        Me.lblFontDialog1.Name = "lblFontDialog1"
        '
        'chkFontDialog
        '
        resources.ApplyResources(Me.chkFontDialog, "chkFontDialog")
        Me.chkFontDialog.Name = "chkFontDialog"
        Me.chkFontDialog.UseVisualStyleBackColor = True
        '
        'PictureBox3
        '
        Me.PictureBox3.Image = Global.GalriRia.My.Resources.Resources.font
        resources.ApplyResources(Me.PictureBox3, "PictureBox3")
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.TabStop = False
        '
        'Label3
        '
        resources.ApplyResources(Me.Label3, "Label3")
        Me.Label3.ForeColor = System.Drawing.Color.Navy
        Me.Label3.Name = "Label3"
        '
        'frmAssiColorFont
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.Page3)
        Me.Controls.Add(Me.Page2)
        Me.Controls.Add(Me.Page1)
        Me.Controls.Add(Me.Page4)
        Me.Controls.Add(Me.Page6)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel1)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmAssiColorFont"
        Me.Panel1.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Page6.ResumeLayout(False)
        Me.Page6.PerformLayout()
        Me.Page4.ResumeLayout(False)
        Me.Page4.PerformLayout()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Page1.ResumeLayout(False)
        Me.Page1.PerformLayout()
        CType(Me.picNote, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpSelect.ResumeLayout(False)
        Me.grpSelect.PerformLayout()
        Me.Page2.ResumeLayout(False)
        Me.Page2.PerformLayout()
        CType(Me.picColor, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Page3.ResumeLayout(False)
        Me.Page3.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.grpResult.ResumeLayout(False)
        Me.grpResult.PerformLayout()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents cmdCopy As System.Windows.Forms.Button
    Friend WithEvents btnInsert As System.Windows.Forms.Button
    Friend WithEvents btnTest As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents btnInfo As System.Windows.Forms.Button
    Friend WithEvents btnOptions As System.Windows.Forms.Button
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents btnBack As System.Windows.Forms.Button
    Friend WithEvents btnNext As System.Windows.Forms.Button
    Friend WithEvents Page6 As System.Windows.Forms.Panel
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents lblDescription2 As System.Windows.Forms.Label
    Friend WithEvents lblDescription1 As System.Windows.Forms.Label
    Friend WithEvents lblCaption As System.Windows.Forms.Label
    Friend WithEvents Page4 As System.Windows.Forms.Panel
    Friend WithEvents PictureBox5 As System.Windows.Forms.PictureBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Page1 As System.Windows.Forms.Panel
    Friend WithEvents lbl_P1_1 As System.Windows.Forms.Label
    Friend WithEvents grpSelect As System.Windows.Forms.GroupBox
    Friend WithEvents opFont As System.Windows.Forms.RadioButton
    Friend WithEvents opColor As System.Windows.Forms.RadioButton
    Friend WithEvents Page2 As System.Windows.Forms.Panel
    Friend WithEvents chkColorUseStartColor As System.Windows.Forms.CheckBox
    Friend WithEvents lblFontDialog As System.Windows.Forms.Label
    Friend WithEvents chkColorShowExtended As System.Windows.Forms.CheckBox
    Friend WithEvents chkColorDialog As System.Windows.Forms.CheckBox
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Page3 As System.Windows.Forms.Panel
    Friend WithEvents lblFontDialog1 As System.Windows.Forms.Label
    Friend WithEvents chkFontDialog As System.Windows.Forms.CheckBox
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents btnColorSelectColor As System.Windows.Forms.Button
    Friend WithEvents picColor As System.Windows.Forms.PictureBox
    Friend WithEvents lblSelColor As System.Windows.Forms.Label
    Friend WithEvents chkFontExtended As System.Windows.Forms.CheckBox
    Friend WithEvents chkFontStrikeout As System.Windows.Forms.CheckBox
    Friend WithEvents chkFontUnderline As System.Windows.Forms.CheckBox
    Friend WithEvents chkFontItalic As System.Windows.Forms.CheckBox
    Friend WithEvents chkFontBold As System.Windows.Forms.CheckBox
    Friend WithEvents grpResult As System.Windows.Forms.GroupBox
    Friend WithEvents lblSelFontColor As System.Windows.Forms.Label
    Friend WithEvents lblSelFontSize As System.Windows.Forms.Label
    Friend WithEvents lblSelFontColor1 As System.Windows.Forms.Label
    Friend WithEvents lblSelFont1 As System.Windows.Forms.Label
    Friend WithEvents lblSelFontSize1 As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents cboMax As System.Windows.Forms.ComboBox
    Friend WithEvents cboMin As System.Windows.Forms.ComboBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents cboDefault As System.Windows.Forms.ComboBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lblSelFont As System.Windows.Forms.TextBox
    Friend WithEvents picNote As System.Windows.Forms.PictureBox
    Friend WithEvents lblRemark As System.Windows.Forms.Label
End Class
