Imports QWhale.Editor
Imports QWhale.Common
Imports QWhale.Syntax

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCodeContainer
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmCodeContainer))
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.btnOptions = New System.Windows.Forms.Button()
        Me.btnInfo = New System.Windows.Forms.Button()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.cmdCopy = New System.Windows.Forms.Button()
        Me.btnInsert = New System.Windows.Forms.Button()
        Me.lblErgebnis = New System.Windows.Forms.Label()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.btnClear = New System.Windows.Forms.Button()
        Me.txtSearch = New System.Windows.Forms.TextBox()
        Me.chkSearchAlsoInCode = New System.Windows.Forms.CheckBox()
        Me.VbParser2 = New QWhale.Syntax.Parsers.VbParser()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.cboShortcuts = New MTGCComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.cboGroups1 = New MTGCComboBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.btnSave = New System.Windows.Forms.Button()
        Me.txtDescription = New System.Windows.Forms.TextBox()
        Me.btnDelFields = New System.Windows.Forms.Button()
        Me.btnDelete = New System.Windows.Forms.Button()
        Me.btnCodefromClipboard = New System.Windows.Forms.Button()
        Me.SyntaxEdit1 = New QWhale.Editor.SyntaxEdit(Me.components)
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.PasteCodeFromClipboardToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.ListCode = New System.Windows.Forms.ListBox()
        Me.cboGroups = New MTGCComboBox()
        Me.txtDummy = New System.Windows.Forms.TextBox()
        Me.Panel1.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.AccessibleDescription = Nothing
        Me.Panel1.AccessibleName = Nothing
        resources.ApplyResources(Me.Panel1, "Panel1")
        Me.Panel1.BackColor = System.Drawing.SystemColors.InactiveCaption
        Me.Panel1.BackgroundImage = Nothing
        Me.Panel1.Controls.Add(Me.btnOptions)
        Me.Panel1.Controls.Add(Me.btnInfo)
        Me.Panel1.Controls.Add(Me.btnCancel)
        Me.Panel1.Controls.Add(Me.cmdCopy)
        Me.Panel1.Controls.Add(Me.btnInsert)
        Me.Panel1.Font = Nothing
        Me.Panel1.Name = "Panel1"
        '
        'btnOptions
        '
        Me.btnOptions.AccessibleDescription = Nothing
        Me.btnOptions.AccessibleName = Nothing
        resources.ApplyResources(Me.btnOptions, "btnOptions")
        Me.btnOptions.BackColor = System.Drawing.SystemColors.Control
        Me.btnOptions.BackgroundImage = Nothing
        Me.btnOptions.Font = Nothing
        Me.btnOptions.Image = Global.GalriRia.My.Resources.Resources.Options16
        Me.btnOptions.Name = "btnOptions"
        Me.btnOptions.UseVisualStyleBackColor = False
        '
        'btnInfo
        '
        Me.btnInfo.AccessibleDescription = Nothing
        Me.btnInfo.AccessibleName = Nothing
        resources.ApplyResources(Me.btnInfo, "btnInfo")
        Me.btnInfo.BackColor = System.Drawing.SystemColors.Control
        Me.btnInfo.BackgroundImage = Nothing
        Me.btnInfo.Font = Nothing
        Me.btnInfo.Image = Global.GalriRia.My.Resources.Resources.about16
        Me.btnInfo.Name = "btnInfo"
        Me.btnInfo.UseVisualStyleBackColor = False
        '
        'btnCancel
        '
        Me.btnCancel.AccessibleDescription = Nothing
        Me.btnCancel.AccessibleName = Nothing
        resources.ApplyResources(Me.btnCancel, "btnCancel")
        Me.btnCancel.BackColor = System.Drawing.SystemColors.Control
        Me.btnCancel.BackgroundImage = Nothing
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Font = Nothing
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.UseVisualStyleBackColor = False
        '
        'cmdCopy
        '
        Me.cmdCopy.AccessibleDescription = Nothing
        Me.cmdCopy.AccessibleName = Nothing
        resources.ApplyResources(Me.cmdCopy, "cmdCopy")
        Me.cmdCopy.BackColor = System.Drawing.SystemColors.Control
        Me.cmdCopy.BackgroundImage = Nothing
        Me.cmdCopy.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.cmdCopy.Font = Nothing
        Me.cmdCopy.Name = "cmdCopy"
        Me.cmdCopy.UseVisualStyleBackColor = False
        '
        'btnInsert
        '
        Me.btnInsert.AccessibleDescription = Nothing
        Me.btnInsert.AccessibleName = Nothing
        resources.ApplyResources(Me.btnInsert, "btnInsert")
        Me.btnInsert.BackColor = System.Drawing.SystemColors.Control
        Me.btnInsert.BackgroundImage = Nothing
        Me.btnInsert.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnInsert.Font = Nothing
        Me.btnInsert.Name = "btnInsert"
        Me.btnInsert.UseVisualStyleBackColor = False
        '
        'lblErgebnis
        '
        Me.lblErgebnis.AccessibleDescription = Nothing
        Me.lblErgebnis.AccessibleName = Nothing
        resources.ApplyResources(Me.lblErgebnis, "lblErgebnis")
        Me.lblErgebnis.Font = Nothing
        Me.lblErgebnis.Name = "lblErgebnis"
        '
        'GroupBox4
        '
        Me.GroupBox4.AccessibleDescription = Nothing
        Me.GroupBox4.AccessibleName = Nothing
        resources.ApplyResources(Me.GroupBox4, "GroupBox4")
        Me.GroupBox4.BackgroundImage = Nothing
        Me.GroupBox4.Controls.Add(Me.btnClear)
        Me.GroupBox4.Controls.Add(Me.txtSearch)
        Me.GroupBox4.Controls.Add(Me.chkSearchAlsoInCode)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.TabStop = False
        '
        'btnClear
        '
        Me.btnClear.AccessibleDescription = Nothing
        Me.btnClear.AccessibleName = Nothing
        resources.ApplyResources(Me.btnClear, "btnClear")
        Me.btnClear.BackgroundImage = Nothing
        Me.btnClear.Font = Nothing
        Me.btnClear.Name = "btnClear"
        Me.btnClear.UseVisualStyleBackColor = True
        '
        'txtSearch
        '
        Me.txtSearch.AccessibleDescription = Nothing
        Me.txtSearch.AccessibleName = Nothing
        resources.ApplyResources(Me.txtSearch, "txtSearch")
        Me.txtSearch.BackgroundImage = Nothing
        Me.txtSearch.Font = Nothing
        Me.txtSearch.Name = "txtSearch"
        '
        'chkSearchAlsoInCode
        '
        Me.chkSearchAlsoInCode.AccessibleDescription = Nothing
        Me.chkSearchAlsoInCode.AccessibleName = Nothing
        resources.ApplyResources(Me.chkSearchAlsoInCode, "chkSearchAlsoInCode")
        Me.chkSearchAlsoInCode.BackgroundImage = Nothing
        Me.chkSearchAlsoInCode.Font = Nothing
        Me.chkSearchAlsoInCode.Name = "chkSearchAlsoInCode"
        Me.chkSearchAlsoInCode.UseVisualStyleBackColor = True
        '
        'VbParser2
        '
        Me.VbParser2.DefaultState = 0
        Me.VbParser2.Options = CType(87, QWhale.Syntax.SyntaxOptions)
        Me.VbParser2.XmlScheme = resources.GetString("VbParser2.XmlScheme")
        '
        'GroupBox1
        '
        Me.GroupBox1.AccessibleDescription = Nothing
        Me.GroupBox1.AccessibleName = Nothing
        resources.ApplyResources(Me.GroupBox1, "GroupBox1")
        Me.GroupBox1.BackgroundImage = Nothing
        Me.GroupBox1.Controls.Add(Me.cboShortcuts)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.cboGroups1)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.btnSave)
        Me.GroupBox1.Controls.Add(Me.txtDescription)
        Me.GroupBox1.Controls.Add(Me.btnDelFields)
        Me.GroupBox1.Controls.Add(Me.btnDelete)
        Me.GroupBox1.Controls.Add(Me.btnCodefromClipboard)
        Me.GroupBox1.Controls.Add(Me.SyntaxEdit1)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Font = Nothing
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.TabStop = False
        '
        'cboShortcuts
        '
        Me.cboShortcuts.AccessibleDescription = Nothing
        Me.cboShortcuts.AccessibleName = Nothing
        resources.ApplyResources(Me.cboShortcuts, "cboShortcuts")
        Me.cboShortcuts.BackgroundImage = Nothing
        Me.cboShortcuts.BorderStyle = CType(0, MTGCComboBox.TipiBordi)
        Me.cboShortcuts.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.cboShortcuts.ColumnNum = 2
        Me.cboShortcuts.ColumnWidth = "91;0"
        Me.cboShortcuts.DisplayMember = "Text"
        Me.cboShortcuts.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cboShortcuts.DropDownBackColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(238, Byte), Integer))
        Me.cboShortcuts.DropDownForeColor = System.Drawing.Color.Black
        Me.cboShortcuts.DropDownHeight = 206
        Me.cboShortcuts.DropDownStyle = CType(0, MTGCComboBox.CustomDropDownStyle)
        Me.cboShortcuts.DropDownWidth = 91
        Me.cboShortcuts.GridLineColor = System.Drawing.Color.LightGray
        Me.cboShortcuts.GridLineHorizontal = False
        Me.cboShortcuts.GridLineVertical = True
        Me.cboShortcuts.LoadingType = CType(0, MTGCComboBox.CaricamentoCombo)
        Me.cboShortcuts.ManagingFastMouseMoving = True
        Me.cboShortcuts.ManagingFastMouseMovingInterval = 30
        Me.cboShortcuts.Name = "cboShortcuts"
        '
        'Label1
        '
        Me.Label1.AccessibleDescription = Nothing
        Me.Label1.AccessibleName = Nothing
        resources.ApplyResources(Me.Label1, "Label1")
        Me.Label1.Name = "Label1"
        '
        'cboGroups1
        '
        Me.cboGroups1.AccessibleDescription = Nothing
        Me.cboGroups1.AccessibleName = Nothing
        resources.ApplyResources(Me.cboGroups1, "cboGroups1")
        Me.cboGroups1.BackgroundImage = Nothing
        Me.cboGroups1.BorderStyle = CType(0, MTGCComboBox.TipiBordi)
        Me.cboGroups1.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.cboGroups1.ColumnNum = 2
        Me.cboGroups1.ColumnWidth = "100;0"
        Me.cboGroups1.DisplayMember = "Text"
        Me.cboGroups1.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cboGroups1.DropDownBackColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(238, Byte), Integer))
        Me.cboGroups1.DropDownForeColor = System.Drawing.Color.Black
        Me.cboGroups1.DropDownHeight = 206
        Me.cboGroups1.DropDownStyle = CType(0, MTGCComboBox.CustomDropDownStyle)
        Me.cboGroups1.DropDownWidth = 120
        Me.cboGroups1.Font = Nothing
        Me.cboGroups1.GridLineColor = System.Drawing.Color.LightGray
        Me.cboGroups1.GridLineHorizontal = False
        Me.cboGroups1.GridLineVertical = True
        Me.cboGroups1.LoadingType = CType(0, MTGCComboBox.CaricamentoCombo)
        Me.cboGroups1.ManagingFastMouseMoving = True
        Me.cboGroups1.ManagingFastMouseMovingInterval = 30
        Me.cboGroups1.Name = "cboGroups1"
        '
        'Label4
        '
        Me.Label4.AccessibleDescription = Nothing
        Me.Label4.AccessibleName = Nothing
        resources.ApplyResources(Me.Label4, "Label4")
        Me.Label4.Name = "Label4"
        '
        'Label2
        '
        Me.Label2.AccessibleDescription = Nothing
        Me.Label2.AccessibleName = Nothing
        resources.ApplyResources(Me.Label2, "Label2")
        Me.Label2.Name = "Label2"
        '
        'btnSave
        '
        Me.btnSave.AccessibleDescription = Nothing
        Me.btnSave.AccessibleName = Nothing
        resources.ApplyResources(Me.btnSave, "btnSave")
        Me.btnSave.BackgroundImage = Nothing
        Me.btnSave.Font = Nothing
        Me.btnSave.Name = "btnSave"
        Me.btnSave.UseVisualStyleBackColor = True
        '
        'txtDescription
        '
        Me.txtDescription.AccessibleDescription = Nothing
        Me.txtDescription.AccessibleName = Nothing
        resources.ApplyResources(Me.txtDescription, "txtDescription")
        Me.txtDescription.BackgroundImage = Nothing
        Me.txtDescription.Font = Nothing
        Me.txtDescription.Name = "txtDescription"
        '
        'btnDelFields
        '
        Me.btnDelFields.AccessibleDescription = Nothing
        Me.btnDelFields.AccessibleName = Nothing
        resources.ApplyResources(Me.btnDelFields, "btnDelFields")
        Me.btnDelFields.BackgroundImage = Nothing
        Me.btnDelFields.Font = Nothing
        Me.btnDelFields.Name = "btnDelFields"
        Me.btnDelFields.UseVisualStyleBackColor = True
        '
        'btnDelete
        '
        Me.btnDelete.AccessibleDescription = Nothing
        Me.btnDelete.AccessibleName = Nothing
        resources.ApplyResources(Me.btnDelete, "btnDelete")
        Me.btnDelete.BackgroundImage = Nothing
        Me.btnDelete.Font = Nothing
        Me.btnDelete.Name = "btnDelete"
        Me.btnDelete.UseVisualStyleBackColor = True
        '
        'btnCodefromClipboard
        '
        Me.btnCodefromClipboard.AccessibleDescription = Nothing
        Me.btnCodefromClipboard.AccessibleName = Nothing
        resources.ApplyResources(Me.btnCodefromClipboard, "btnCodefromClipboard")
        Me.btnCodefromClipboard.BackgroundImage = Nothing
        Me.btnCodefromClipboard.Font = Nothing
        Me.btnCodefromClipboard.Name = "btnCodefromClipboard"
        Me.btnCodefromClipboard.UseVisualStyleBackColor = True
        '
        'SyntaxEdit1
        '
        Me.SyntaxEdit1.AccessibleDescription = Nothing
        Me.SyntaxEdit1.AccessibleName = Nothing
        resources.ApplyResources(Me.SyntaxEdit1, "SyntaxEdit1")
        Me.SyntaxEdit1.BackColor = System.Drawing.SystemColors.Window
        Me.SyntaxEdit1.BackgroundImage = Nothing
        Me.SyntaxEdit1.BorderStyle = CType(2, QWhale.Common.EditBorderStyle)
        Me.SyntaxEdit1.ContextMenuStrip = Me.ContextMenuStrip1
        Me.SyntaxEdit1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.SyntaxEdit1.EditMargin.ColumnPositions = New Integer(-1) {}
        Me.SyntaxEdit1.Gutter.Options = QWhale.Editor.GutterOptions.None
        Me.SyntaxEdit1.Gutter.ShowBookmarkHints = False
        Me.SyntaxEdit1.Gutter.Visible = False
        Me.SyntaxEdit1.Lexer = Me.VbParser2
        Me.SyntaxEdit1.Name = "SyntaxEdit1"
        Me.SyntaxEdit1.Outlining.OutlineOptions = CType(15, QWhale.Editor.OutlineOptions)
        Me.SyntaxEdit1.TabStop = False
        Me.SyntaxEdit1.UseDefaultMenu = False
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.AccessibleDescription = Nothing
        Me.ContextMenuStrip1.AccessibleName = Nothing
        resources.ApplyResources(Me.ContextMenuStrip1, "ContextMenuStrip1")
        Me.ContextMenuStrip1.BackgroundImage = Nothing
        Me.ContextMenuStrip1.Font = Nothing
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.PasteCodeFromClipboardToolStripMenuItem})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        '
        'PasteCodeFromClipboardToolStripMenuItem
        '
        Me.PasteCodeFromClipboardToolStripMenuItem.AccessibleDescription = Nothing
        Me.PasteCodeFromClipboardToolStripMenuItem.AccessibleName = Nothing
        resources.ApplyResources(Me.PasteCodeFromClipboardToolStripMenuItem, "PasteCodeFromClipboardToolStripMenuItem")
        Me.PasteCodeFromClipboardToolStripMenuItem.BackgroundImage = Nothing
        Me.PasteCodeFromClipboardToolStripMenuItem.Image = Global.GalriRia.My.Resources.Resources.paste
        Me.PasteCodeFromClipboardToolStripMenuItem.Name = "PasteCodeFromClipboardToolStripMenuItem"
        Me.PasteCodeFromClipboardToolStripMenuItem.ShortcutKeyDisplayString = Nothing
        '
        'Label3
        '
        Me.Label3.AccessibleDescription = Nothing
        Me.Label3.AccessibleName = Nothing
        resources.ApplyResources(Me.Label3, "Label3")
        Me.Label3.Name = "Label3"
        '
        'GroupBox2
        '
        Me.GroupBox2.AccessibleDescription = Nothing
        Me.GroupBox2.AccessibleName = Nothing
        resources.ApplyResources(Me.GroupBox2, "GroupBox2")
        Me.GroupBox2.BackgroundImage = Nothing
        Me.GroupBox2.Controls.Add(Me.ListCode)
        Me.GroupBox2.Controls.Add(Me.lblErgebnis)
        Me.GroupBox2.Controls.Add(Me.cboGroups)
        Me.GroupBox2.Font = Nothing
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.TabStop = False
        '
        'ListCode
        '
        Me.ListCode.AccessibleDescription = Nothing
        Me.ListCode.AccessibleName = Nothing
        resources.ApplyResources(Me.ListCode, "ListCode")
        Me.ListCode.BackgroundImage = Nothing
        Me.ListCode.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ListCode.Font = Nothing
        Me.ListCode.FormattingEnabled = True
        Me.ListCode.Name = "ListCode"
        '
        'cboGroups
        '
        Me.cboGroups.AccessibleDescription = Nothing
        Me.cboGroups.AccessibleName = Nothing
        resources.ApplyResources(Me.cboGroups, "cboGroups")
        Me.cboGroups.BackgroundImage = Nothing
        Me.cboGroups.BorderStyle = CType(0, MTGCComboBox.TipiBordi)
        Me.cboGroups.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.cboGroups.ColumnNum = 2
        Me.cboGroups.ColumnWidth = "100;0"
        Me.cboGroups.DisplayMember = "Text"
        Me.cboGroups.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cboGroups.DropDownBackColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(238, Byte), Integer))
        Me.cboGroups.DropDownForeColor = System.Drawing.Color.Black
        Me.cboGroups.DropDownHeight = 206
        Me.cboGroups.DropDownStyle = CType(0, MTGCComboBox.CustomDropDownStyle)
        Me.cboGroups.DropDownWidth = 120
        Me.cboGroups.Font = Nothing
        Me.cboGroups.GridLineColor = System.Drawing.Color.LightGray
        Me.cboGroups.GridLineHorizontal = False
        Me.cboGroups.GridLineVertical = True
        Me.cboGroups.LoadingType = CType(0, MTGCComboBox.CaricamentoCombo)
        Me.cboGroups.ManagingFastMouseMoving = True
        Me.cboGroups.ManagingFastMouseMovingInterval = 30
        Me.cboGroups.Name = "cboGroups"
        '
        'txtDummy
        '
        Me.txtDummy.AccessibleDescription = Nothing
        Me.txtDummy.AccessibleName = Nothing
        resources.ApplyResources(Me.txtDummy, "txtDummy")
        Me.txtDummy.BackgroundImage = Nothing
        Me.txtDummy.Font = Nothing
        Me.txtDummy.Name = "txtDummy"
        '
        'frmCodeContainer
        '
        Me.AccessibleDescription = Nothing
        Me.AccessibleName = Nothing
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = Nothing
        Me.Controls.Add(Me.txtDummy)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.GroupBox4)
        Me.Controls.Add(Me.Panel1)
        Me.Font = Nothing
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmCodeContainer"
        Me.Panel1.ResumeLayout(False)
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents btnInfo As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents cmdCopy As System.Windows.Forms.Button
    Friend WithEvents btnInsert As System.Windows.Forms.Button
    Friend WithEvents lblErgebnis As System.Windows.Forms.Label
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents chkSearchAlsoInCode As System.Windows.Forms.CheckBox
    Friend WithEvents VbParser2 As QWhale.Syntax.Parsers.VbParser
    Friend WithEvents txtSearch As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Private WithEvents cboGroups1 As MTGCComboBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtDescription As System.Windows.Forms.TextBox
    Friend WithEvents btnDelFields As System.Windows.Forms.Button
    Friend WithEvents btnDelete As System.Windows.Forms.Button
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents btnCodefromClipboard As System.Windows.Forms.Button
    Friend WithEvents SyntaxEdit1 As QWhale.Editor.SyntaxEdit
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Private WithEvents cboGroups As MTGCComboBox
    Friend WithEvents ListCode As System.Windows.Forms.ListBox
    Friend WithEvents btnClear As System.Windows.Forms.Button
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents PasteCodeFromClipboardToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents txtDummy As System.Windows.Forms.TextBox
    Friend WithEvents btnOptions As System.Windows.Forms.Button
    Private WithEvents cboShortcuts As MTGCComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
End Class
