<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAssiDomaene
    Inherits System.Windows.Forms.Form

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmAssiDomaene))
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.btnBack = New System.Windows.Forms.Button
        Me.btnNext = New System.Windows.Forms.Button
        Me.btnOptions = New System.Windows.Forms.Button
        Me.btnInfo = New System.Windows.Forms.Button
        Me.btnCancel = New System.Windows.Forms.Button
        Me.cmdCopy = New System.Windows.Forms.Button
        Me.btnInsert = New System.Windows.Forms.Button
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.lblDescription2 = New System.Windows.Forms.Label
        Me.lblDescription1 = New System.Windows.Forms.Label
        Me.lblCaption = New System.Windows.Forms.Label
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.Page6 = New System.Windows.Forms.Panel
        Me.Label5 = New System.Windows.Forms.Label
        Me.Page5 = New System.Windows.Forms.Panel
        Me.Label6 = New System.Windows.Forms.Label
        Me.Page3 = New System.Windows.Forms.Panel
        Me.lbl_P3_1 = New System.Windows.Forms.Label
        Me.txtAusgabe = New System.Windows.Forms.TextBox
        Me.btnTest = New System.Windows.Forms.Button
        Me.Page2 = New System.Windows.Forms.Panel
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.op3 = New System.Windows.Forms.RadioButton
        Me.op2 = New System.Windows.Forms.RadioButton
        Me.op1 = New System.Windows.Forms.RadioButton
        Me.op0 = New System.Windows.Forms.RadioButton
        Me.cboOrAnd3 = New System.Windows.Forms.ComboBox
        Me.cboOrAnd1 = New System.Windows.Forms.ComboBox
        Me.cboOrAnd2 = New System.Windows.Forms.ComboBox
        Me.cboCriteria3 = New System.Windows.Forms.ComboBox
        Me.cboCriteria2 = New System.Windows.Forms.ComboBox
        Me.cboCriteria1 = New System.Windows.Forms.ComboBox
        Me.cboCriteria0 = New System.Windows.Forms.ComboBox
        Me.cboOperator1 = New System.Windows.Forms.ComboBox
        Me.cboOperator2 = New System.Windows.Forms.ComboBox
        Me.cboOperator3 = New System.Windows.Forms.ComboBox
        Me.cboOperator0 = New System.Windows.Forms.ComboBox
        Me.txtAusdruck1 = New System.Windows.Forms.TextBox
        Me.txtAusdruck2 = New System.Windows.Forms.TextBox
        Me.txtAusdruck3 = New System.Windows.Forms.TextBox
        Me.txtAusdruck0 = New System.Windows.Forms.TextBox
        Me.lblP2_5 = New System.Windows.Forms.Label
        Me.lblP2_4 = New System.Windows.Forms.Label
        Me.lblP2_3 = New System.Windows.Forms.Label
        Me.chkUseKriterium = New System.Windows.Forms.CheckBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.lblP2_2 = New System.Windows.Forms.Label
        Me.cboField = New System.Windows.Forms.ComboBox
        Me.cboDFunction = New System.Windows.Forms.ComboBox
        Me.lblP2_1 = New System.Windows.Forms.Label
        Me.Page1 = New System.Windows.Forms.Panel
        Me.gpTableQuery = New System.Windows.Forms.GroupBox
        Me.lstTableQuery = New System.Windows.Forms.ListBox
        Me.opQuery = New System.Windows.Forms.RadioButton
        Me.opTable = New System.Windows.Forms.RadioButton
        Me.lblP1 = New System.Windows.Forms.Label
        Me.Page4 = New System.Windows.Forms.Panel
        Me.Label3 = New System.Windows.Forms.Label
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Page6.SuspendLayout()
        Me.Page5.SuspendLayout()
        Me.Page3.SuspendLayout()
        Me.Page2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.Page1.SuspendLayout()
        Me.gpTableQuery.SuspendLayout()
        Me.Page4.SuspendLayout()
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
        Me.btnOptions.Image = My.Resources.Resources.Options16
        resources.ApplyResources(Me.btnOptions, "btnOptions")
        Me.btnOptions.Name = "btnOptions"
        Me.btnOptions.UseVisualStyleBackColor = False
        '
        'btnInfo
        '
        Me.btnInfo.BackColor = System.Drawing.SystemColors.Control
        Me.btnInfo.Image = My.Resources.Resources.about16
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
        Me.PictureBox1.Image = My.Resources.Resources.magicwand48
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
        'Page5
        '
        Me.Page5.Controls.Add(Me.Label6)
        resources.ApplyResources(Me.Page5, "Page5")
        Me.Page5.Name = "Page5"
        Me.Page5.Tag = "FormPages"
        '
        'Label6
        '
        resources.ApplyResources(Me.Label6, "Label6")
        Me.Label6.Name = "Label6"
        '
        'Page3
        '
        Me.Page3.Controls.Add(Me.lbl_P3_1)
        Me.Page3.Controls.Add(Me.txtAusgabe)
        Me.Page3.Controls.Add(Me.btnTest)
        resources.ApplyResources(Me.Page3, "Page3")
        Me.Page3.Name = "Page3"
        Me.Page3.Tag = "FormPages"
        '
        'lbl_P3_1
        '
        resources.ApplyResources(Me.lbl_P3_1, "lbl_P3_1")
        Me.lbl_P3_1.Name = "lbl_P3_1"
        '
        'txtAusgabe
        '
        Me.txtAusgabe.BackColor = System.Drawing.SystemColors.Control
        Me.txtAusgabe.BorderStyle = System.Windows.Forms.BorderStyle.None
        resources.ApplyResources(Me.txtAusgabe, "txtAusgabe")
        Me.txtAusgabe.Name = "txtAusgabe"
        '
        'btnTest
        '
        Me.btnTest.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.btnTest, "btnTest")
        Me.btnTest.Name = "btnTest"
        Me.btnTest.UseVisualStyleBackColor = False
        '
        'Page2
        '
        Me.Page2.Controls.Add(Me.GroupBox1)
        Me.Page2.Controls.Add(Me.Label1)
        Me.Page2.Controls.Add(Me.lblP2_2)
        Me.Page2.Controls.Add(Me.cboField)
        Me.Page2.Controls.Add(Me.cboDFunction)
        Me.Page2.Controls.Add(Me.lblP2_1)
        resources.ApplyResources(Me.Page2, "Page2")
        Me.Page2.Name = "Page2"
        Me.Page2.Tag = "FormPages"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.op3)
        Me.GroupBox1.Controls.Add(Me.op2)
        Me.GroupBox1.Controls.Add(Me.op1)
        Me.GroupBox1.Controls.Add(Me.op0)
        Me.GroupBox1.Controls.Add(Me.cboOrAnd3)
        Me.GroupBox1.Controls.Add(Me.cboOrAnd1)
        Me.GroupBox1.Controls.Add(Me.cboOrAnd2)
        Me.GroupBox1.Controls.Add(Me.cboCriteria3)
        Me.GroupBox1.Controls.Add(Me.cboCriteria2)
        Me.GroupBox1.Controls.Add(Me.cboCriteria1)
        Me.GroupBox1.Controls.Add(Me.cboCriteria0)
        Me.GroupBox1.Controls.Add(Me.cboOperator1)
        Me.GroupBox1.Controls.Add(Me.cboOperator2)
        Me.GroupBox1.Controls.Add(Me.cboOperator3)
        Me.GroupBox1.Controls.Add(Me.cboOperator0)
        Me.GroupBox1.Controls.Add(Me.txtAusdruck1)
        Me.GroupBox1.Controls.Add(Me.txtAusdruck2)
        Me.GroupBox1.Controls.Add(Me.txtAusdruck3)
        Me.GroupBox1.Controls.Add(Me.txtAusdruck0)
        Me.GroupBox1.Controls.Add(Me.lblP2_5)
        Me.GroupBox1.Controls.Add(Me.lblP2_4)
        Me.GroupBox1.Controls.Add(Me.lblP2_3)
        Me.GroupBox1.Controls.Add(Me.chkUseKriterium)
        resources.ApplyResources(Me.GroupBox1, "GroupBox1")
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.TabStop = False
        '
        'op3
        '
        resources.ApplyResources(Me.op3, "op3")
        Me.op3.Name = "op3"
        Me.op3.TabStop = True
        Me.op3.UseVisualStyleBackColor = True
        '
        'op2
        '
        resources.ApplyResources(Me.op2, "op2")
        Me.op2.Name = "op2"
        Me.op2.TabStop = True
        Me.op2.UseVisualStyleBackColor = True
        '
        'op1
        '
        resources.ApplyResources(Me.op1, "op1")
        Me.op1.Name = "op1"
        Me.op1.TabStop = True
        Me.op1.UseVisualStyleBackColor = True
        '
        'op0
        '
        resources.ApplyResources(Me.op0, "op0")
        Me.op0.Name = "op0"
        Me.op0.TabStop = True
        Me.op0.UseVisualStyleBackColor = True
        '
        'cboOrAnd3
        '
        Me.cboOrAnd3.FormattingEnabled = True
        Me.cboOrAnd3.Items.AddRange(New Object() {resources.GetString("cboOrAnd3.Items"), resources.GetString("cboOrAnd3.Items1")})
        resources.ApplyResources(Me.cboOrAnd3, "cboOrAnd3")
        Me.cboOrAnd3.Name = "cboOrAnd3"
        '
        'cboOrAnd1
        '
        Me.cboOrAnd1.FormattingEnabled = True
        Me.cboOrAnd1.Items.AddRange(New Object() {resources.GetString("cboOrAnd1.Items"), resources.GetString("cboOrAnd1.Items1")})
        resources.ApplyResources(Me.cboOrAnd1, "cboOrAnd1")
        Me.cboOrAnd1.Name = "cboOrAnd1"
        '
        'cboOrAnd2
        '
        Me.cboOrAnd2.FormattingEnabled = True
        Me.cboOrAnd2.Items.AddRange(New Object() {resources.GetString("cboOrAnd2.Items"), resources.GetString("cboOrAnd2.Items1")})
        resources.ApplyResources(Me.cboOrAnd2, "cboOrAnd2")
        Me.cboOrAnd2.Name = "cboOrAnd2"
        '
        'cboCriteria3
        '
        Me.cboCriteria3.FormattingEnabled = True
        resources.ApplyResources(Me.cboCriteria3, "cboCriteria3")
        Me.cboCriteria3.Name = "cboCriteria3"
        '
        'cboCriteria2
        '
        Me.cboCriteria2.FormattingEnabled = True
        resources.ApplyResources(Me.cboCriteria2, "cboCriteria2")
        Me.cboCriteria2.Name = "cboCriteria2"
        '
        'cboCriteria1
        '
        Me.cboCriteria1.FormattingEnabled = True
        resources.ApplyResources(Me.cboCriteria1, "cboCriteria1")
        Me.cboCriteria1.Name = "cboCriteria1"
        '
        'cboCriteria0
        '
        Me.cboCriteria0.FormattingEnabled = True
        resources.ApplyResources(Me.cboCriteria0, "cboCriteria0")
        Me.cboCriteria0.Name = "cboCriteria0"
        '
        'cboOperator1
        '
        Me.cboOperator1.FormattingEnabled = True
        Me.cboOperator1.Items.AddRange(New Object() {resources.GetString("cboOperator1.Items"), resources.GetString("cboOperator1.Items1"), resources.GetString("cboOperator1.Items2"), resources.GetString("cboOperator1.Items3"), resources.GetString("cboOperator1.Items4"), resources.GetString("cboOperator1.Items5")})
        resources.ApplyResources(Me.cboOperator1, "cboOperator1")
        Me.cboOperator1.Name = "cboOperator1"
        '
        'cboOperator2
        '
        Me.cboOperator2.FormattingEnabled = True
        Me.cboOperator2.Items.AddRange(New Object() {resources.GetString("cboOperator2.Items"), resources.GetString("cboOperator2.Items1"), resources.GetString("cboOperator2.Items2"), resources.GetString("cboOperator2.Items3"), resources.GetString("cboOperator2.Items4"), resources.GetString("cboOperator2.Items5")})
        resources.ApplyResources(Me.cboOperator2, "cboOperator2")
        Me.cboOperator2.Name = "cboOperator2"
        '
        'cboOperator3
        '
        Me.cboOperator3.FormattingEnabled = True
        Me.cboOperator3.Items.AddRange(New Object() {resources.GetString("cboOperator3.Items"), resources.GetString("cboOperator3.Items1"), resources.GetString("cboOperator3.Items2"), resources.GetString("cboOperator3.Items3"), resources.GetString("cboOperator3.Items4"), resources.GetString("cboOperator3.Items5")})
        resources.ApplyResources(Me.cboOperator3, "cboOperator3")
        Me.cboOperator3.Name = "cboOperator3"
        '
        'cboOperator0
        '
        Me.cboOperator0.FormattingEnabled = True
        Me.cboOperator0.Items.AddRange(New Object() {resources.GetString("cboOperator0.Items"), resources.GetString("cboOperator0.Items1"), resources.GetString("cboOperator0.Items2"), resources.GetString("cboOperator0.Items3"), resources.GetString("cboOperator0.Items4"), resources.GetString("cboOperator0.Items5")})
        resources.ApplyResources(Me.cboOperator0, "cboOperator0")
        Me.cboOperator0.Name = "cboOperator0"
        '
        'txtAusdruck1
        '
        resources.ApplyResources(Me.txtAusdruck1, "txtAusdruck1")
        Me.txtAusdruck1.Name = "txtAusdruck1"
        '
        'txtAusdruck2
        '
        resources.ApplyResources(Me.txtAusdruck2, "txtAusdruck2")
        Me.txtAusdruck2.Name = "txtAusdruck2"
        '
        'txtAusdruck3
        '
        resources.ApplyResources(Me.txtAusdruck3, "txtAusdruck3")
        Me.txtAusdruck3.Name = "txtAusdruck3"
        '
        'txtAusdruck0
        '
        resources.ApplyResources(Me.txtAusdruck0, "txtAusdruck0")
        Me.txtAusdruck0.Name = "txtAusdruck0"
        '
        'lblP2_5
        '
        resources.ApplyResources(Me.lblP2_5, "lblP2_5")
        Me.lblP2_5.Name = "lblP2_5"
        '
        'lblP2_4
        '
        resources.ApplyResources(Me.lblP2_4, "lblP2_4")
        Me.lblP2_4.Name = "lblP2_4"
        '
        'lblP2_3
        '
        resources.ApplyResources(Me.lblP2_3, "lblP2_3")
        Me.lblP2_3.Name = "lblP2_3"
        '
        'chkUseKriterium
        '
        resources.ApplyResources(Me.chkUseKriterium, "chkUseKriterium")
        Me.chkUseKriterium.Name = "chkUseKriterium"
        Me.chkUseKriterium.UseVisualStyleBackColor = True
        '
        'Label1
        '
        resources.ApplyResources(Me.Label1, "Label1")
        Me.Label1.Name = "Label1"
        '
        'lblP2_2
        '
        resources.ApplyResources(Me.lblP2_2, "lblP2_2")
        Me.lblP2_2.Name = "lblP2_2"
        '
        'cboField
        '
        Me.cboField.FormattingEnabled = True
        resources.ApplyResources(Me.cboField, "cboField")
        Me.cboField.Name = "cboField"
        '
        'cboDFunction
        '
        Me.cboDFunction.FormattingEnabled = True
        Me.cboDFunction.Items.AddRange(New Object() {resources.GetString("cboDFunction.Items"), resources.GetString("cboDFunction.Items1"), resources.GetString("cboDFunction.Items2"), resources.GetString("cboDFunction.Items3"), resources.GetString("cboDFunction.Items4"), resources.GetString("cboDFunction.Items5"), resources.GetString("cboDFunction.Items6"), resources.GetString("cboDFunction.Items7"), resources.GetString("cboDFunction.Items8"), resources.GetString("cboDFunction.Items9"), resources.GetString("cboDFunction.Items10")})
        resources.ApplyResources(Me.cboDFunction, "cboDFunction")
        Me.cboDFunction.Name = "cboDFunction"
        '
        'lblP2_1
        '
        resources.ApplyResources(Me.lblP2_1, "lblP2_1")
        Me.lblP2_1.Name = "lblP2_1"
        '
        'Page1
        '
        Me.Page1.Controls.Add(Me.gpTableQuery)
        Me.Page1.Controls.Add(Me.lblP1)
        resources.ApplyResources(Me.Page1, "Page1")
        Me.Page1.Name = "Page1"
        Me.Page1.Tag = "FormPages"
        '
        'gpTableQuery
        '
        Me.gpTableQuery.Controls.Add(Me.lstTableQuery)
        Me.gpTableQuery.Controls.Add(Me.opQuery)
        Me.gpTableQuery.Controls.Add(Me.opTable)
        resources.ApplyResources(Me.gpTableQuery, "gpTableQuery")
        Me.gpTableQuery.Name = "gpTableQuery"
        Me.gpTableQuery.TabStop = False
        '
        'lstTableQuery
        '
        Me.lstTableQuery.FormattingEnabled = True
        resources.ApplyResources(Me.lstTableQuery, "lstTableQuery")
        Me.lstTableQuery.Name = "lstTableQuery"
        '
        'opQuery
        '
        resources.ApplyResources(Me.opQuery, "opQuery")
        Me.opQuery.Name = "opQuery"
        Me.opQuery.TabStop = True
        Me.opQuery.UseVisualStyleBackColor = True
        '
        'opTable
        '
        resources.ApplyResources(Me.opTable, "opTable")
        Me.opTable.Name = "opTable"
        Me.opTable.TabStop = True
        Me.opTable.UseVisualStyleBackColor = True
        '
        'lblP1
        '
        resources.ApplyResources(Me.lblP1, "lblP1")
        Me.lblP1.Name = "lblP1"
        '
        'Page4
        '
        Me.Page4.Controls.Add(Me.Label3)
        resources.ApplyResources(Me.Page4, "Page4")
        Me.Page4.Name = "Page4"
        Me.Page4.Tag = "FormPages"
        '
        'Label3
        '
        resources.ApplyResources(Me.Label3, "Label3")
        Me.Label3.Name = "Label3"
        '
        'frmAssiDomaene
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.Page4)
        Me.Controls.Add(Me.Page6)
        Me.Controls.Add(Me.Page5)
        Me.Controls.Add(Me.Page3)
        Me.Controls.Add(Me.Page2)
        Me.Controls.Add(Me.Page1)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel1)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmAssiDomaene"
        Me.Panel1.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Page6.ResumeLayout(False)
        Me.Page6.PerformLayout()
        Me.Page5.ResumeLayout(False)
        Me.Page5.PerformLayout()
        Me.Page3.ResumeLayout(False)
        Me.Page3.PerformLayout()
        Me.Page2.ResumeLayout(False)
        Me.Page2.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.Page1.ResumeLayout(False)
        Me.Page1.PerformLayout()
        Me.gpTableQuery.ResumeLayout(False)
        Me.gpTableQuery.PerformLayout()
        Me.Page4.ResumeLayout(False)
        Me.Page4.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents cmdCopy As System.Windows.Forms.Button
    Friend WithEvents btnInsert As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents btnInfo As System.Windows.Forms.Button
    Friend WithEvents btnOptions As System.Windows.Forms.Button
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents btnBack As System.Windows.Forms.Button
    Friend WithEvents btnNext As System.Windows.Forms.Button
    Friend WithEvents Page6 As System.Windows.Forms.Panel
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Page5 As System.Windows.Forms.Panel
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Page3 As System.Windows.Forms.Panel
    Friend WithEvents Page2 As System.Windows.Forms.Panel
    Friend WithEvents Page1 As System.Windows.Forms.Panel
    Friend WithEvents lblDescription2 As System.Windows.Forms.Label
    Friend WithEvents lblDescription1 As System.Windows.Forms.Label
    Friend WithEvents lblCaption As System.Windows.Forms.Label
    Friend WithEvents btnTest As System.Windows.Forms.Button
    Friend WithEvents Page4 As System.Windows.Forms.Panel
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents lblP1 As System.Windows.Forms.Label
    Friend WithEvents gpTableQuery As System.Windows.Forms.GroupBox
    Friend WithEvents lstTableQuery As System.Windows.Forms.ListBox
    Friend WithEvents opQuery As System.Windows.Forms.RadioButton
    Friend WithEvents opTable As System.Windows.Forms.RadioButton
    Friend WithEvents cboField As System.Windows.Forms.ComboBox
    Friend WithEvents cboDFunction As System.Windows.Forms.ComboBox
    Friend WithEvents lblP2_1 As System.Windows.Forms.Label
    Friend WithEvents lblP2_2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents chkUseKriterium As System.Windows.Forms.CheckBox
    Friend WithEvents lblP2_5 As System.Windows.Forms.Label
    Friend WithEvents lblP2_4 As System.Windows.Forms.Label
    Friend WithEvents lblP2_3 As System.Windows.Forms.Label
    Friend WithEvents cboCriteria1 As System.Windows.Forms.ComboBox
    Friend WithEvents cboCriteria0 As System.Windows.Forms.ComboBox
    Friend WithEvents cboOperator1 As System.Windows.Forms.ComboBox
    Friend WithEvents cboOperator2 As System.Windows.Forms.ComboBox
    Friend WithEvents cboOperator3 As System.Windows.Forms.ComboBox
    Friend WithEvents cboOperator0 As System.Windows.Forms.ComboBox
    Friend WithEvents txtAusdruck1 As System.Windows.Forms.TextBox
    Friend WithEvents txtAusdruck2 As System.Windows.Forms.TextBox
    Friend WithEvents txtAusdruck3 As System.Windows.Forms.TextBox
    Friend WithEvents txtAusdruck0 As System.Windows.Forms.TextBox
    Friend WithEvents op3 As System.Windows.Forms.RadioButton
    Friend WithEvents op2 As System.Windows.Forms.RadioButton
    Friend WithEvents op1 As System.Windows.Forms.RadioButton
    Friend WithEvents op0 As System.Windows.Forms.RadioButton
    Friend WithEvents cboOrAnd3 As System.Windows.Forms.ComboBox
    Friend WithEvents cboOrAnd1 As System.Windows.Forms.ComboBox
    Friend WithEvents cboOrAnd2 As System.Windows.Forms.ComboBox
    Friend WithEvents cboCriteria3 As System.Windows.Forms.ComboBox
    Friend WithEvents cboCriteria2 As System.Windows.Forms.ComboBox
    Friend WithEvents txtAusgabe As System.Windows.Forms.TextBox
    Friend WithEvents lbl_P3_1 As System.Windows.Forms.Label
End Class
