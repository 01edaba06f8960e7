<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmRecordsetEditor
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmRecordsetEditor))
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.btnOptions = New System.Windows.Forms.Button()
        Me.btnInfo = New System.Windows.Forms.Button()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.cmdCopy = New System.Windows.Forms.Button()
        Me.btnInsert = New System.Windows.Forms.Button()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.SyntaxEdit1 = New QWhale.Editor.SyntaxEdit(Me.components)
        Me.VbParser2 = New QWhale.Syntax.Parsers.VbParser()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.opADO = New System.Windows.Forms.RadioButton()
        Me.opDAO = New System.Windows.Forms.RadioButton()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.lblVorhanden = New System.Windows.Forms.Label()
        Me.cboVorhanden = New MTGCComboBox()
        Me.btnSearchDatabase = New System.Windows.Forms.Button()
        Me.txtPath = New System.Windows.Forms.TextBox()
        Me.opExternal = New System.Windows.Forms.RadioButton()
        Me.opCurrentDb = New System.Windows.Forms.RadioButton()
        Me.GroupBox7 = New System.Windows.Forms.GroupBox()
        Me.lblSQL = New System.Windows.Forms.Label()
        Me.txtSQL = New System.Windows.Forms.TextBox()
        Me.lblSQL1 = New System.Windows.Forms.Label()
        Me.chkUseSQL = New System.Windows.Forms.CheckBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txtRST = New System.Windows.Forms.TextBox()
        Me.txtDBS = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Opt = New System.Windows.Forms.GroupBox()
        Me.cboTables = New System.Windows.Forms.ComboBox()
        Me.cboQuerys = New System.Windows.Forms.ComboBox()
        Me.lblQueries = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Panel1.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        Me.Opt.SuspendLayout()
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
        'Label3
        '
        resources.ApplyResources(Me.Label3, "Label3")
        Me.Label3.Name = "Label3"
        '
        'SyntaxEdit1
        '
        Me.SyntaxEdit1.BackColor = System.Drawing.SystemColors.Window
        Me.SyntaxEdit1.BorderStyle = QWhale.Common.EditBorderStyle.Sunken
        Me.SyntaxEdit1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.SyntaxEdit1.EditMargin.ColumnPositions = New Integer(-1) {}
        resources.ApplyResources(Me.SyntaxEdit1, "SyntaxEdit1")
        Me.SyntaxEdit1.Gutter.Options = QWhale.Editor.GutterOptions.None
        Me.SyntaxEdit1.Gutter.ShowBookmarkHints = False
        Me.SyntaxEdit1.Gutter.Visible = False
        Me.SyntaxEdit1.Lexer = Me.VbParser2
        Me.SyntaxEdit1.Name = "SyntaxEdit1"
        Me.SyntaxEdit1.Outlining.OutlineOptions = CType((((QWhale.Editor.OutlineOptions.DrawOutlineArea Or QWhale.Editor.OutlineOptions.DrawLines) _
                    Or QWhale.Editor.OutlineOptions.DrawButtons) _
                    Or QWhale.Editor.OutlineOptions.ShowHints), QWhale.Editor.OutlineOptions)
        Me.SyntaxEdit1.UseDefaultMenu = False
        '
        'VbParser2
        '
        Me.VbParser2.DefaultState = 0
        Me.VbParser2.Options = CType(((((QWhale.Syntax.SyntaxOptions.Outline Or QWhale.Syntax.SyntaxOptions.SmartIndent) _
                    Or QWhale.Syntax.SyntaxOptions.CodeCompletion) _
                    Or QWhale.Syntax.SyntaxOptions.QuickInfoTips) _
                    Or QWhale.Syntax.SyntaxOptions.FormatCase),
                    QWhale.Syntax.SyntaxOptions)
        Me.VbParser2.XmlScheme = resources.GetString("VbParser2.XmlScheme")
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.opADO)
        Me.GroupBox5.Controls.Add(Me.opDAO)
        resources.ApplyResources(Me.GroupBox5, "GroupBox5")
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.TabStop = False
        '
        'opADO
        '
        resources.ApplyResources(Me.opADO, "opADO")
        Me.opADO.Name = "opADO"
        Me.opADO.TabStop = True
        Me.opADO.UseVisualStyleBackColor = True
        '
        'opDAO
        '
        resources.ApplyResources(Me.opDAO, "opDAO")
        Me.opDAO.Name = "opDAO"
        Me.opDAO.TabStop = True
        Me.opDAO.UseVisualStyleBackColor = True
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.lblVorhanden)
        Me.GroupBox6.Controls.Add(Me.cboVorhanden)
        Me.GroupBox6.Controls.Add(Me.btnSearchDatabase)
        Me.GroupBox6.Controls.Add(Me.txtPath)
        Me.GroupBox6.Controls.Add(Me.opExternal)
        Me.GroupBox6.Controls.Add(Me.opCurrentDb)
        resources.ApplyResources(Me.GroupBox6, "GroupBox6")
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.TabStop = False
        '
        'lblVorhanden
        '
        resources.ApplyResources(Me.lblVorhanden, "lblVorhanden")
        Me.lblVorhanden.Name = "lblVorhanden"
        '
        'cboVorhanden
        '
        Me.cboVorhanden.BorderStyle = MTGCComboBox.TipiBordi.Fixed3D
        Me.cboVorhanden.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.cboVorhanden.ColumnNum = 2
        Me.cboVorhanden.ColumnWidth = "100;0"
        Me.cboVorhanden.DisplayMember = "Text"
        Me.cboVorhanden.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cboVorhanden.DropDownBackColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(238, Byte), Integer))
        Me.cboVorhanden.DropDownForeColor = System.Drawing.Color.Black
        Me.cboVorhanden.DropDownStyle = MTGCComboBox.CustomDropDownStyle.DropDown
        Me.cboVorhanden.DropDownWidth = 120
        Me.cboVorhanden.GridLineColor = System.Drawing.Color.LightGray
        Me.cboVorhanden.GridLineHorizontal = False
        Me.cboVorhanden.GridLineVertical = True
        Me.cboVorhanden.LoadingType = MTGCComboBox.CaricamentoCombo.ComboBoxItem
        resources.ApplyResources(Me.cboVorhanden, "cboVorhanden")
        Me.cboVorhanden.ManagingFastMouseMoving = True
        Me.cboVorhanden.ManagingFastMouseMovingInterval = 30
        Me.cboVorhanden.Name = "cboVorhanden"
        '
        'btnSearchDatabase
        '
        Me.btnSearchDatabase.Image = My.Resources.Resources.folder
        resources.ApplyResources(Me.btnSearchDatabase, "btnSearchDatabase")
        Me.btnSearchDatabase.Name = "btnSearchDatabase"
        Me.btnSearchDatabase.UseVisualStyleBackColor = True
        '
        'txtPath
        '
        resources.ApplyResources(Me.txtPath, "txtPath")
        Me.txtPath.Name = "txtPath"
        '
        'opExternal
        '
        resources.ApplyResources(Me.opExternal, "opExternal")
        Me.opExternal.Name = "opExternal"
        Me.opExternal.TabStop = True
        Me.opExternal.UseVisualStyleBackColor = True
        '
        'opCurrentDb
        '
        resources.ApplyResources(Me.opCurrentDb, "opCurrentDb")
        Me.opCurrentDb.Name = "opCurrentDb"
        Me.opCurrentDb.TabStop = True
        Me.opCurrentDb.UseVisualStyleBackColor = True
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.lblSQL)
        Me.GroupBox7.Controls.Add(Me.txtSQL)
        Me.GroupBox7.Controls.Add(Me.lblSQL1)
        Me.GroupBox7.Controls.Add(Me.chkUseSQL)
        Me.GroupBox7.Controls.Add(Me.Label6)
        Me.GroupBox7.Controls.Add(Me.Label5)
        Me.GroupBox7.Controls.Add(Me.txtRST)
        Me.GroupBox7.Controls.Add(Me.txtDBS)
        Me.GroupBox7.Controls.Add(Me.Label4)
        Me.GroupBox7.Controls.Add(Me.Label2)
        resources.ApplyResources(Me.GroupBox7, "GroupBox7")
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.TabStop = False
        '
        'lblSQL
        '
        resources.ApplyResources(Me.lblSQL, "lblSQL")
        Me.lblSQL.ForeColor = System.Drawing.Color.Navy
        Me.lblSQL.Name = "lblSQL"
        '
        'txtSQL
        '
        resources.ApplyResources(Me.txtSQL, "txtSQL")
        Me.txtSQL.Name = "txtSQL"
        '
        'lblSQL1
        '
        resources.ApplyResources(Me.lblSQL1, "lblSQL1")
        Me.lblSQL1.Name = "lblSQL1"
        '
        'chkUseSQL
        '
        resources.ApplyResources(Me.chkUseSQL, "chkUseSQL")
        Me.chkUseSQL.Name = "chkUseSQL"
        Me.chkUseSQL.UseVisualStyleBackColor = True
        '
        'Label6
        '
        resources.ApplyResources(Me.Label6, "Label6")
        Me.Label6.ForeColor = System.Drawing.Color.Navy
        Me.Label6.Name = "Label6"
        '
        'Label5
        '
        resources.ApplyResources(Me.Label5, "Label5")
        Me.Label5.ForeColor = System.Drawing.Color.Navy
        Me.Label5.Name = "Label5"
        '
        'txtRST
        '
        resources.ApplyResources(Me.txtRST, "txtRST")
        Me.txtRST.Name = "txtRST"
        '
        'txtDBS
        '
        resources.ApplyResources(Me.txtDBS, "txtDBS")
        Me.txtDBS.Name = "txtDBS"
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
        'Opt
        '
        Me.Opt.Controls.Add(Me.cboTables)
        Me.Opt.Controls.Add(Me.cboQuerys)
        Me.Opt.Controls.Add(Me.lblQueries)
        Me.Opt.Controls.Add(Me.Label7)
        resources.ApplyResources(Me.Opt, "Opt")
        Me.Opt.Name = "Opt"
        Me.Opt.TabStop = False
        '
        'cboTables
        '
        Me.cboTables.FormattingEnabled = True
        resources.ApplyResources(Me.cboTables, "cboTables")
        Me.cboTables.Name = "cboTables"
        '
        'cboQuerys
        '
        Me.cboQuerys.FormattingEnabled = True
        resources.ApplyResources(Me.cboQuerys, "cboQuerys")
        Me.cboQuerys.Name = "cboQuerys"
        '
        'lblQueries
        '
        resources.ApplyResources(Me.lblQueries, "lblQueries")
        Me.lblQueries.Name = "lblQueries"
        '
        'Label7
        '
        resources.ApplyResources(Me.Label7, "Label7")
        Me.Label7.Name = "Label7"
        '
        'frmRecordsetEditor
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.Opt)
        Me.Controls.Add(Me.GroupBox7)
        Me.Controls.Add(Me.GroupBox6)
        Me.Controls.Add(Me.GroupBox5)
        Me.Controls.Add(Me.SyntaxEdit1)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Panel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmRecordsetEditor"
        Me.Panel1.ResumeLayout(False)
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox7.PerformLayout()
        Me.Opt.ResumeLayout(False)
        Me.Opt.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents btnOptions As System.Windows.Forms.Button
    Friend WithEvents btnInfo As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents cmdCopy As System.Windows.Forms.Button
    Friend WithEvents btnInsert As System.Windows.Forms.Button
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents SyntaxEdit1 As QWhale.Editor.SyntaxEdit
    Friend WithEvents VbParser2 As QWhale.Syntax.Parsers.VbParser
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents opADO As System.Windows.Forms.RadioButton
    Friend WithEvents opDAO As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents opExternal As System.Windows.Forms.RadioButton
    Friend WithEvents opCurrentDb As System.Windows.Forms.RadioButton
    Friend WithEvents btnSearchDatabase As System.Windows.Forms.Button
    Friend WithEvents txtPath As System.Windows.Forms.TextBox
    Private WithEvents cboVorhanden As MTGCComboBox
    Friend WithEvents lblVorhanden As System.Windows.Forms.Label
    Friend WithEvents GroupBox7 As System.Windows.Forms.GroupBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txtRST As System.Windows.Forms.TextBox
    Friend WithEvents txtDBS As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents chkUseSQL As System.Windows.Forms.CheckBox
    Friend WithEvents Opt As System.Windows.Forms.GroupBox
    Friend WithEvents lblQueries As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents cboQuerys As System.Windows.Forms.ComboBox
    Friend WithEvents cboTables As System.Windows.Forms.ComboBox
    Friend WithEvents lblSQL As System.Windows.Forms.Label
    Friend WithEvents txtSQL As System.Windows.Forms.TextBox
    Friend WithEvents lblSQL1 As System.Windows.Forms.Label
End Class
