<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmFunctionEditor
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmFunctionEditor))
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.btnOptions = New System.Windows.Forms.Button()
        Me.btnInfo = New System.Windows.Forms.Button()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.cmdCopy = New System.Windows.Forms.Button()
        Me.btnInsert = New System.Windows.Forms.Button()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.cboErgebnis = New MTGCComboBox()
        Me.txtFunctionName = New System.Windows.Forms.TextBox()
        Me.lblErgebnis = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.opValidityPrivate = New System.Windows.Forms.RadioButton()
        Me.opValidityPublic = New System.Windows.Forms.RadioButton()
        Me.opValidityNormal = New System.Windows.Forms.RadioButton()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.opTypeFunction = New System.Windows.Forms.RadioButton()
        Me.opTypeSub = New System.Windows.Forms.RadioButton()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.chkOptionsWithError = New System.Windows.Forms.CheckBox()
        Me.chkOptionsStatic = New System.Windows.Forms.CheckBox()
        Me.chkOptionsOnlyProc = New System.Windows.Forms.CheckBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtResult = New System.Windows.Forms.TextBox()
        Me.SyntaxEdit1 = New QWhale.Editor.SyntaxEdit(Me.components)
        Me.VbParser2 = New QWhale.Syntax.Parsers.VbParser()
        Me.txtDummy = New System.Windows.Forms.TextBox()
        Me.Panel1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.SystemColors.InactiveCaption
        Me.Panel1.Controls.Add(Me.btnOptions)
        Me.Panel1.Controls.Add(Me.btnInfo)
        Me.Panel1.Controls.Add(Me.btnCancel)
        Me.Panel1.Controls.Add(Me.cmdCopy)
        Me.Panel1.Controls.Add(Me.btnInsert)
        resources.ApplyResources(Me.Panel1, "Panel1")
        Me.Panel1.Name = "Panel1"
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
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.cboErgebnis)
        Me.GroupBox1.Controls.Add(Me.txtFunctionName)
        Me.GroupBox1.Controls.Add(Me.lblErgebnis)
        Me.GroupBox1.Controls.Add(Me.Label1)
        resources.ApplyResources(Me.GroupBox1, "GroupBox1")
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.TabStop = False
        '
        'cboErgebnis
        '
        Me.cboErgebnis.BorderStyle = MTGCComboBox.TipiBordi.[Single]
        Me.cboErgebnis.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.cboErgebnis.ColumnNum = 2
        Me.cboErgebnis.ColumnWidth = "100;0"
        Me.cboErgebnis.DisplayMember = "Text"
        Me.cboErgebnis.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cboErgebnis.DropDownBackColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(238, Byte), Integer))
        Me.cboErgebnis.DropDownForeColor = System.Drawing.Color.Black
        Me.cboErgebnis.DropDownStyle = MTGCComboBox.CustomDropDownStyle.DropDownList
        Me.cboErgebnis.DropDownWidth = 120
        Me.cboErgebnis.GridLineColor = System.Drawing.Color.LightGray
        Me.cboErgebnis.GridLineHorizontal = False
        Me.cboErgebnis.GridLineVertical = True
        Me.cboErgebnis.LoadingType = MTGCComboBox.CaricamentoCombo.IdAndDescription
        resources.ApplyResources(Me.cboErgebnis, "cboErgebnis")
        Me.cboErgebnis.ManagingFastMouseMoving = True
        Me.cboErgebnis.ManagingFastMouseMovingInterval = 30
        Me.cboErgebnis.Name = "cboErgebnis"
        '
        'txtFunctionName
        '
        resources.ApplyResources(Me.txtFunctionName, "txtFunctionName")
        Me.txtFunctionName.Name = "txtFunctionName"
        '
        'lblErgebnis
        '
        resources.ApplyResources(Me.lblErgebnis, "lblErgebnis")
        Me.lblErgebnis.Name = "lblErgebnis"
        '
        'Label1
        '
        resources.ApplyResources(Me.Label1, "Label1")
        Me.Label1.Name = "Label1"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.opValidityPrivate)
        Me.GroupBox2.Controls.Add(Me.opValidityPublic)
        Me.GroupBox2.Controls.Add(Me.opValidityNormal)
        resources.ApplyResources(Me.GroupBox2, "GroupBox2")
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.TabStop = False
        '
        'opValidityPrivate
        '
        resources.ApplyResources(Me.opValidityPrivate, "opValidityPrivate")
        Me.opValidityPrivate.Name = "opValidityPrivate"
        Me.opValidityPrivate.TabStop = True
        Me.opValidityPrivate.UseVisualStyleBackColor = True
        '
        'opValidityPublic
        '
        resources.ApplyResources(Me.opValidityPublic, "opValidityPublic")
        Me.opValidityPublic.Name = "opValidityPublic"
        Me.opValidityPublic.TabStop = True
        Me.opValidityPublic.UseVisualStyleBackColor = True
        '
        'opValidityNormal
        '
        resources.ApplyResources(Me.opValidityNormal, "opValidityNormal")
        Me.opValidityNormal.Name = "opValidityNormal"
        Me.opValidityNormal.TabStop = True
        Me.opValidityNormal.UseVisualStyleBackColor = True
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.opTypeFunction)
        Me.GroupBox3.Controls.Add(Me.opTypeSub)
        resources.ApplyResources(Me.GroupBox3, "GroupBox3")
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.TabStop = False
        '
        'opTypeFunction
        '
        resources.ApplyResources(Me.opTypeFunction, "opTypeFunction")
        Me.opTypeFunction.Name = "opTypeFunction"
        Me.opTypeFunction.TabStop = True
        Me.opTypeFunction.UseVisualStyleBackColor = True
        '
        'opTypeSub
        '
        resources.ApplyResources(Me.opTypeSub, "opTypeSub")
        Me.opTypeSub.Name = "opTypeSub"
        Me.opTypeSub.TabStop = True
        Me.opTypeSub.UseVisualStyleBackColor = True
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.chkOptionsWithError)
        Me.GroupBox4.Controls.Add(Me.chkOptionsStatic)
        Me.GroupBox4.Controls.Add(Me.chkOptionsOnlyProc)
        resources.ApplyResources(Me.GroupBox4, "GroupBox4")
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.TabStop = False
        '
        'chkOptionsWithError
        '
        resources.ApplyResources(Me.chkOptionsWithError, "chkOptionsWithError")
        Me.chkOptionsWithError.Name = "chkOptionsWithError"
        Me.chkOptionsWithError.UseVisualStyleBackColor = True
        '
        'chkOptionsStatic
        '
        resources.ApplyResources(Me.chkOptionsStatic, "chkOptionsStatic")
        Me.chkOptionsStatic.Name = "chkOptionsStatic"
        Me.chkOptionsStatic.UseVisualStyleBackColor = True
        '
        'chkOptionsOnlyProc
        '
        resources.ApplyResources(Me.chkOptionsOnlyProc, "chkOptionsOnlyProc")
        Me.chkOptionsOnlyProc.Name = "chkOptionsOnlyProc"
        Me.chkOptionsOnlyProc.UseVisualStyleBackColor = True
        '
        'Label3
        '
        resources.ApplyResources(Me.Label3, "Label3")
        Me.Label3.Name = "Label3"
        '
        'txtResult
        '
        resources.ApplyResources(Me.txtResult, "txtResult")
        Me.txtResult.Name = "txtResult"
        '
        'SyntaxEdit1
        '
        Me.SyntaxEdit1.BackColor = System.Drawing.SystemColors.Window
        Me.SyntaxEdit1.BorderStyle = QWhale.Common.EditBorderStyle.[Single]
        Me.SyntaxEdit1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.SyntaxEdit1.EditMargin.ColumnPositions = New Integer(-1) {}
        resources.ApplyResources(Me.SyntaxEdit1, "SyntaxEdit1")
        Me.SyntaxEdit1.Gutter.Options = QWhale.Editor.GutterOptions.None
        Me.SyntaxEdit1.Gutter.ShowBookmarkHints = False
        Me.SyntaxEdit1.Gutter.Visible = False
        Me.SyntaxEdit1.Lexer = Me.VbParser2
        Me.SyntaxEdit1.Name = "SyntaxEdit1"
        Me.SyntaxEdit1.Outlining.OutlineOptions = CType((((QWhale.Editor.OutlineOptions.Blocks Or QWhale.Editor.OutlineOptions.MultilineComments) _
                    Or QWhale.Editor.OutlineOptions.SingleLineComments) _
                    Or QWhale.Editor.OutlineOptions.Regions), QWhale.Editor.OutlineOptions)
        Me.SyntaxEdit1.TabStop = False
        Me.SyntaxEdit1.UseDefaultMenu = False
        '
        'VbParser2
        '
        Me.VbParser2.DefaultState = 0
        Me.VbParser2.Options = CType((((QWhale.Syntax.SyntaxOptions.IdentifyFunctions Or QWhale.Syntax.SyntaxOptions.IdentifyKeywords) _
                    Or QWhale.Syntax.SyntaxOptions.CaseInsensitiveKeywords) _
                    Or QWhale.Syntax.SyntaxOptions.LoadConfiguration), QWhale.Syntax.SyntaxOptions)
        Me.VbParser2.XmlScheme = resources.GetString("VbParser2.XmlScheme")
        '
        'txtDummy
        '
        resources.ApplyResources(Me.txtDummy, "txtDummy")
        Me.txtDummy.Name = "txtDummy"
        '
        'frmFunctionEditor
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.txtDummy)
        Me.Controls.Add(Me.SyntaxEdit1)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.txtResult)
        Me.Controls.Add(Me.GroupBox4)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Panel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmFunctionEditor"
        Me.Panel1.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents btnOptions As System.Windows.Forms.Button
    Friend WithEvents btnInfo As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents cmdCopy As System.Windows.Forms.Button
    Friend WithEvents btnInsert As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents lblErgebnis As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents txtFunctionName As System.Windows.Forms.TextBox
    Private WithEvents cboErgebnis As MTGCComboBox
    Friend WithEvents opValidityPrivate As System.Windows.Forms.RadioButton
    Friend WithEvents opValidityPublic As System.Windows.Forms.RadioButton
    Friend WithEvents opValidityNormal As System.Windows.Forms.RadioButton
    Friend WithEvents opTypeFunction As System.Windows.Forms.RadioButton
    Friend WithEvents opTypeSub As System.Windows.Forms.RadioButton
    Friend WithEvents chkOptionsWithError As System.Windows.Forms.CheckBox
    Friend WithEvents chkOptionsStatic As System.Windows.Forms.CheckBox
    Friend WithEvents chkOptionsOnlyProc As System.Windows.Forms.CheckBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtResult As System.Windows.Forms.TextBox
    Friend WithEvents SyntaxEdit1 As QWhale.Editor.SyntaxEdit
    Friend WithEvents VbParser2 As QWhale.Syntax.Parsers.VbParser
    Friend WithEvents txtDummy As System.Windows.Forms.TextBox
End Class
