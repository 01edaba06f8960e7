<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAddCodeContainer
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmAddCodeContainer))
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.btnInfo = New System.Windows.Forms.Button()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.btnSave = New System.Windows.Forms.Button()
        Me.VbParser2 = New QWhale.Syntax.Parsers.VbParser()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.cboGroups1 = New MTGCComboBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtDescription = New System.Windows.Forms.TextBox()
        Me.SyntaxEdit1 = New QWhale.Editor.SyntaxEdit(Me.components)
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.PasteCodeFromClipboardToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtDummy = New System.Windows.Forms.TextBox()
        Me.Panel1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.SystemColors.InactiveCaption
        Me.Panel1.Controls.Add(Me.btnInfo)
        Me.Panel1.Controls.Add(Me.btnCancel)
        Me.Panel1.Controls.Add(Me.btnSave)
        resources.ApplyResources(Me.Panel1, "Panel1")
        Me.Panel1.Name = "Panel1"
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
        'btnSave
        '
        Me.btnSave.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.btnSave, "btnSave")
        Me.btnSave.Name = "btnSave"
        Me.btnSave.UseVisualStyleBackColor = False
        '
        'VbParser2
        '
        Me.VbParser2.DefaultState = 0
        Me.VbParser2.Options = CType(87, QWhale.Syntax.SyntaxOptions)
        Me.VbParser2.XmlScheme = resources.GetString("VbParser2.XmlScheme")
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.cboGroups1)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.txtDescription)
        Me.GroupBox1.Controls.Add(Me.SyntaxEdit1)
        Me.GroupBox1.Controls.Add(Me.Label3)
        resources.ApplyResources(Me.GroupBox1, "GroupBox1")
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.TabStop = False
        '
        'cboGroups1
        '
        Me.cboGroups1.BorderStyle = MTGCComboBox.TipiBordi.Fisso3D
        Me.cboGroups1.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.cboGroups1.ColumnNum = 2
        Me.cboGroups1.ColumnWidth = "100;0"
        Me.cboGroups1.DisplayMember = "Text"
        Me.cboGroups1.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cboGroups1.DropDownBackColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(238, Byte), Integer))
        Me.cboGroups1.DropDownForeColor = System.Drawing.Color.Black
        Me.cboGroups1.DropDownHeight = 206
        Me.cboGroups1.DropDownStyle = MTGCComboBox.CustomDropDownStyle.Standard
        Me.cboGroups1.DropDownWidth = 120
        Me.cboGroups1.GridLineColor = System.Drawing.Color.LightGray
        Me.cboGroups1.GridLineHorizontal = False
        Me.cboGroups1.GridLineVertical = True
        resources.ApplyResources(Me.cboGroups1, "cboGroups1")
        Me.cboGroups1.LoadingType = MTGCComboBox.CaricamentoCombo.Manual
        Me.cboGroups1.ManagingFastMouseMoving = True
        Me.cboGroups1.ManagingFastMouseMovingInterval = 30
        Me.cboGroups1.Name = "cboGroups1"
        '
        'Label4
        '
        resources.ApplyResources(Me.Label4, "Label4")
        Me.Label4.Name = "Label4"
        '
        'Label2
        '
        resources.ApplyResources(Me.Label2, "Label2")
        Me.Label2.Name = "Label2"
        '
        'txtDescription
        '
        resources.ApplyResources(Me.txtDescription, "txtDescription")
        Me.txtDescription.Name = "txtDescription"
        '
        'SyntaxEdit1
        '
        Me.SyntaxEdit1.BackColor = System.Drawing.SystemColors.Window
        Me.SyntaxEdit1.BorderStyle = QWhale.Common.EditBorderStyle.Fixed3D
        Me.SyntaxEdit1.ContextMenuStrip = Me.ContextMenuStrip1
        Me.SyntaxEdit1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.SyntaxEdit1.EditMargin.ColumnPositions = New Integer(-1) {}
        resources.ApplyResources(Me.SyntaxEdit1, "SyntaxEdit1")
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
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.PasteCodeFromClipboardToolStripMenuItem})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        resources.ApplyResources(Me.ContextMenuStrip1, "ContextMenuStrip1")
        '
        'PasteCodeFromClipboardToolStripMenuItem
        '
        Me.PasteCodeFromClipboardToolStripMenuItem.Image = My.Resources.Resources.paste
        Me.PasteCodeFromClipboardToolStripMenuItem.Name = "PasteCodeFromClipboardToolStripMenuItem"
        resources.ApplyResources(Me.PasteCodeFromClipboardToolStripMenuItem, "PasteCodeFromClipboardToolStripMenuItem")
        '
        'Label3
        '
        resources.ApplyResources(Me.Label3, "Label3")
        Me.Label3.Name = "Label3"
        '
        'txtDummy
        '
        resources.ApplyResources(Me.txtDummy, "txtDummy")
        Me.txtDummy.Name = "txtDummy"
        '
        'frmAddCodeContainer
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.txtDummy)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.GroupBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmAddCodeContainer"
        Me.Panel1.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents btnInfo As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents VbParser2 As QWhale.Syntax.Parsers.VbParser
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Private WithEvents cboGroups1 As MTGCComboBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtDescription As System.Windows.Forms.TextBox
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents SyntaxEdit1 As QWhale.Editor.SyntaxEdit
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents PasteCodeFromClipboardToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents txtDummy As System.Windows.Forms.TextBox
End Class
