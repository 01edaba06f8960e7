Partial Class frmOptions
    Inherits System.Windows.Forms.Form

    'HINWEIS: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmOptions))
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.btnApply = New System.Windows.Forms.Button
        Me.btnInfo = New System.Windows.Forms.Button
        Me.btnCancel = New System.Windows.Forms.Button
        Me.btnOK = New System.Windows.Forms.Button
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel
        Me.tglBtn1 = New System.Windows.Forms.CheckBox
        Me.tglBtn2 = New System.Windows.Forms.CheckBox
        Me.tglBtn3 = New System.Windows.Forms.CheckBox
        Me.tglBtn4 = New System.Windows.Forms.CheckBox
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Button1 = New System.Windows.Forms.Button
        Me.tglBtn5 = New System.Windows.Forms.CheckBox
        Me.tglBtn6 = New System.Windows.Forms.CheckBox
        Me.pan1 = New System.Windows.Forms.Panel
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.txtFixedTitel = New System.Windows.Forms.TextBox
        Me.chkFixedTitel = New System.Windows.Forms.CheckBox
        Me.txtVariable = New System.Windows.Forms.TextBox
        Me.chkUseVariable = New System.Windows.Forms.CheckBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.pan2 = New System.Windows.Forms.Panel
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.txtFunctionName = New System.Windows.Forms.TextBox
        Me.chkFunctionName = New System.Windows.Forms.CheckBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.pan4 = New System.Windows.Forms.Panel
        Me.chkUseReplacement = New System.Windows.Forms.CheckBox
        Me.grpReplacements = New System.Windows.Forms.GroupBox
        Me.LinkLabel2 = New System.Windows.Forms.LinkLabel
        Me.LinkLabel1 = New System.Windows.Forms.LinkLabel
        Me.opJalriTia = New System.Windows.Forms.RadioButton
        Me.opJSelrolia = New System.Windows.Forms.RadioButton
        Me.Label3 = New System.Windows.Forms.Label
        Me.pan3 = New System.Windows.Forms.Panel
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.chkDoUntil = New System.Windows.Forms.RadioButton
        Me.chkDoWhile = New System.Windows.Forms.RadioButton
        Me.Label8 = New System.Windows.Forms.Label
        Me.pan5 = New System.Windows.Forms.Panel
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.cmbPrgLanguage = New MTGCComboBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.pan6 = New System.Windows.Forms.Panel
        Me.grpShortcuts = New System.Windows.Forms.GroupBox
        Me.TableLayoutPanel3 = New System.Windows.Forms.TableLayoutPanel
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.cbo2 = New MTGCComboBox
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.Label17 = New System.Windows.Forms.Label
        Me.Label18 = New System.Windows.Forms.Label
        Me.Label19 = New System.Windows.Forms.Label
        Me.Label20 = New System.Windows.Forms.Label
        Me.Label21 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.cbo1 = New MTGCComboBox
        Me.cbo3 = New MTGCComboBox
        Me.cbo4 = New MTGCComboBox
        Me.cbo5 = New MTGCComboBox
        Me.cbo6 = New MTGCComboBox
        Me.cbo7 = New MTGCComboBox
        Me.cbo8 = New MTGCComboBox
        Me.cbo9 = New MTGCComboBox
        Me.cbo10 = New MTGCComboBox
        Me.Label22 = New System.Windows.Forms.Label
        Me.alt1 = New System.Windows.Forms.CheckBox
        Me.alt2 = New System.Windows.Forms.CheckBox
        Me.alt3 = New System.Windows.Forms.CheckBox
        Me.alt4 = New System.Windows.Forms.CheckBox
        Me.alt5 = New System.Windows.Forms.CheckBox
        Me.alt6 = New System.Windows.Forms.CheckBox
        Me.alt7 = New System.Windows.Forms.CheckBox
        Me.alt8 = New System.Windows.Forms.CheckBox
        Me.alt9 = New System.Windows.Forms.CheckBox
        Me.alt10 = New System.Windows.Forms.CheckBox
        Me.shift1 = New System.Windows.Forms.CheckBox
        Me.shift2 = New System.Windows.Forms.CheckBox
        Me.shift3 = New System.Windows.Forms.CheckBox
        Me.shift4 = New System.Windows.Forms.CheckBox
        Me.shift5 = New System.Windows.Forms.CheckBox
        Me.shift6 = New System.Windows.Forms.CheckBox
        Me.shift7 = New System.Windows.Forms.CheckBox
        Me.shift8 = New System.Windows.Forms.CheckBox
        Me.shift9 = New System.Windows.Forms.CheckBox
        Me.shift10 = New System.Windows.Forms.CheckBox
        Me.ctrl1 = New System.Windows.Forms.CheckBox
        Me.ctrl2 = New System.Windows.Forms.CheckBox
        Me.ctrl3 = New System.Windows.Forms.CheckBox
        Me.ctrl4 = New System.Windows.Forms.CheckBox
        Me.ctrl5 = New System.Windows.Forms.CheckBox
        Me.ctrl6 = New System.Windows.Forms.CheckBox
        Me.ctrl7 = New System.Windows.Forms.CheckBox
        Me.ctrl8 = New System.Windows.Forms.CheckBox
        Me.ctrl9 = New System.Windows.Forms.CheckBox
        Me.ctrl10 = New System.Windows.Forms.CheckBox
        Me.win1 = New System.Windows.Forms.CheckBox
        Me.win2 = New System.Windows.Forms.CheckBox
        Me.win3 = New System.Windows.Forms.CheckBox
        Me.win4 = New System.Windows.Forms.CheckBox
        Me.win5 = New System.Windows.Forms.CheckBox
        Me.win6 = New System.Windows.Forms.CheckBox
        Me.win7 = New System.Windows.Forms.CheckBox
        Me.win8 = New System.Windows.Forms.CheckBox
        Me.win9 = New System.Windows.Forms.CheckBox
        Me.win10 = New System.Windows.Forms.CheckBox
        Me.Label23 = New System.Windows.Forms.Label
        Me.Label24 = New System.Windows.Forms.Label
        Me.Label25 = New System.Windows.Forms.Label
        Me.Label26 = New System.Windows.Forms.Label
        Me.btn3 = New System.Windows.Forms.Button
        Me.btn4 = New System.Windows.Forms.Button
        Me.btn5 = New System.Windows.Forms.Button
        Me.btn6 = New System.Windows.Forms.Button
        Me.btn7 = New System.Windows.Forms.Button
        Me.btn8 = New System.Windows.Forms.Button
        Me.btn9 = New System.Windows.Forms.Button
        Me.btn10 = New System.Windows.Forms.Button
        Me.btn2 = New System.Windows.Forms.Button
        Me.btn1 = New System.Windows.Forms.Button
        Me.Label12 = New System.Windows.Forms.Label
        Me.Panel1.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.TableLayoutPanel2.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pan1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.pan2.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.pan4.SuspendLayout()
        Me.grpReplacements.SuspendLayout()
        Me.pan3.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.pan5.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.pan6.SuspendLayout()
        Me.grpShortcuts.SuspendLayout()
        Me.TableLayoutPanel3.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.AccessibleDescription = Nothing
        Me.Panel1.AccessibleName = Nothing
        resources.ApplyResources(Me.Panel1, "Panel1")
        Me.Panel1.BackColor = System.Drawing.SystemColors.InactiveCaption
        Me.Panel1.BackgroundImage = Nothing
        Me.Panel1.Controls.Add(Me.btnApply)
        Me.Panel1.Controls.Add(Me.btnInfo)
        Me.Panel1.Controls.Add(Me.btnCancel)
        Me.Panel1.Controls.Add(Me.btnOK)
        Me.Panel1.Font = Nothing
        Me.Panel1.Name = "Panel1"
        '
        'btnApply
        '
        Me.btnApply.AccessibleDescription = Nothing
        Me.btnApply.AccessibleName = Nothing
        resources.ApplyResources(Me.btnApply, "btnApply")
        Me.btnApply.BackColor = System.Drawing.SystemColors.Control
        Me.btnApply.BackgroundImage = Nothing
        Me.btnApply.Font = Nothing
        Me.btnApply.Name = "btnApply"
        Me.btnApply.UseVisualStyleBackColor = False
        '
        'btnInfo
        '
        Me.btnInfo.AccessibleDescription = Nothing
        Me.btnInfo.AccessibleName = Nothing
        resources.ApplyResources(Me.btnInfo, "btnInfo")
        Me.btnInfo.BackColor = System.Drawing.SystemColors.Control
        Me.btnInfo.BackgroundImage = Nothing
        Me.btnInfo.Font = Nothing
        Me.btnInfo.Image = My.Resources.Resources.about16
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
        'btnOK
        '
        Me.btnOK.AccessibleDescription = Nothing
        Me.btnOK.AccessibleName = Nothing
        resources.ApplyResources(Me.btnOK, "btnOK")
        Me.btnOK.BackColor = System.Drawing.SystemColors.Control
        Me.btnOK.BackgroundImage = Nothing
        Me.btnOK.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnOK.Font = Nothing
        Me.btnOK.Name = "btnOK"
        Me.btnOK.UseVisualStyleBackColor = False
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.AccessibleDescription = Nothing
        Me.TableLayoutPanel1.AccessibleName = Nothing
        resources.ApplyResources(Me.TableLayoutPanel1, "TableLayoutPanel1")
        Me.TableLayoutPanel1.BackColor = System.Drawing.SystemColors.ControlLight
        Me.TableLayoutPanel1.BackgroundImage = Nothing
        Me.TableLayoutPanel1.Controls.Add(Me.tglBtn1, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.tglBtn2, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.tglBtn3, 0, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.tglBtn4, 0, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.TableLayoutPanel2, 0, 9)
        Me.TableLayoutPanel1.Controls.Add(Me.Button1, 0, 5)
        Me.TableLayoutPanel1.Controls.Add(Me.tglBtn5, 0, 6)
        Me.TableLayoutPanel1.Controls.Add(Me.tglBtn6, 0, 4)
        Me.TableLayoutPanel1.Font = Nothing
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        '
        'tglBtn1
        '
        Me.tglBtn1.AccessibleDescription = Nothing
        Me.tglBtn1.AccessibleName = Nothing
        resources.ApplyResources(Me.tglBtn1, "tglBtn1")
        Me.tglBtn1.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.tglBtn1.BackgroundImage = Nothing
        Me.tglBtn1.ForeColor = System.Drawing.Color.Navy
        Me.tglBtn1.Name = "tglBtn1"
        Me.tglBtn1.UseVisualStyleBackColor = False
        '
        'tglBtn2
        '
        Me.tglBtn2.AccessibleDescription = Nothing
        Me.tglBtn2.AccessibleName = Nothing
        resources.ApplyResources(Me.tglBtn2, "tglBtn2")
        Me.tglBtn2.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.tglBtn2.BackgroundImage = Nothing
        Me.tglBtn2.ForeColor = System.Drawing.Color.Navy
        Me.tglBtn2.Name = "tglBtn2"
        Me.tglBtn2.UseVisualStyleBackColor = False
        '
        'tglBtn3
        '
        Me.tglBtn3.AccessibleDescription = Nothing
        Me.tglBtn3.AccessibleName = Nothing
        resources.ApplyResources(Me.tglBtn3, "tglBtn3")
        Me.tglBtn3.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.tglBtn3.BackgroundImage = Nothing
        Me.tglBtn3.ForeColor = System.Drawing.Color.Navy
        Me.tglBtn3.Name = "tglBtn3"
        Me.tglBtn3.UseVisualStyleBackColor = False
        '
        'tglBtn4
        '
        Me.tglBtn4.AccessibleDescription = Nothing
        Me.tglBtn4.AccessibleName = Nothing
        resources.ApplyResources(Me.tglBtn4, "tglBtn4")
        Me.tglBtn4.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.tglBtn4.BackgroundImage = Nothing
        Me.tglBtn4.ForeColor = System.Drawing.Color.Navy
        Me.tglBtn4.Name = "tglBtn4"
        Me.tglBtn4.UseVisualStyleBackColor = False
        '
        'TableLayoutPanel2
        '
        Me.TableLayoutPanel2.AccessibleDescription = Nothing
        Me.TableLayoutPanel2.AccessibleName = Nothing
        resources.ApplyResources(Me.TableLayoutPanel2, "TableLayoutPanel2")
        Me.TableLayoutPanel2.BackgroundImage = Nothing
        Me.TableLayoutPanel2.Controls.Add(Me.PictureBox1, 0, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.Label4, 0, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.Label9, 0, 2)
        Me.TableLayoutPanel2.Font = Nothing
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        '
        'PictureBox1
        '
        Me.PictureBox1.AccessibleDescription = Nothing
        Me.PictureBox1.AccessibleName = Nothing
        resources.ApplyResources(Me.PictureBox1, "PictureBox1")
        Me.PictureBox1.BackgroundImage = Nothing
        Me.PictureBox1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBox1.Font = Nothing
        Me.PictureBox1.Image = My.Resources.Resources.btn_donate_LG_DE
        Me.PictureBox1.ImageLocation = Nothing
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.TabStop = False
        '
        'Label4
        '
        Me.Label4.AccessibleDescription = Nothing
        Me.Label4.AccessibleName = Nothing
        resources.ApplyResources(Me.Label4, "Label4")
        Me.Label4.ForeColor = System.Drawing.Color.Navy
        Me.Label4.Name = "Label4"
        '
        'Label9
        '
        Me.Label9.AccessibleDescription = Nothing
        Me.Label9.AccessibleName = Nothing
        resources.ApplyResources(Me.Label9, "Label9")
        Me.Label9.ForeColor = System.Drawing.Color.Navy
        Me.Label9.Name = "Label9"
        '
        'Button1
        '
        Me.Button1.AccessibleDescription = Nothing
        Me.Button1.AccessibleName = Nothing
        resources.ApplyResources(Me.Button1, "Button1")
        Me.Button1.BackgroundImage = Nothing
        Me.Button1.Font = Nothing
        Me.Button1.Name = "Button1"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'tglBtn5
        '
        Me.tglBtn5.AccessibleDescription = Nothing
        Me.tglBtn5.AccessibleName = Nothing
        resources.ApplyResources(Me.tglBtn5, "tglBtn5")
        Me.tglBtn5.BackColor = System.Drawing.SystemColors.Control
        Me.tglBtn5.BackgroundImage = Nothing
        Me.tglBtn5.ForeColor = System.Drawing.Color.Navy
        Me.tglBtn5.Name = "tglBtn5"
        Me.tglBtn5.UseVisualStyleBackColor = False
        '
        'tglBtn6
        '
        Me.tglBtn6.AccessibleDescription = Nothing
        Me.tglBtn6.AccessibleName = Nothing
        resources.ApplyResources(Me.tglBtn6, "tglBtn6")
        Me.tglBtn6.BackColor = System.Drawing.SystemColors.Control
        Me.tglBtn6.BackgroundImage = Nothing
        Me.tglBtn6.ForeColor = System.Drawing.Color.Navy
        Me.tglBtn6.Name = "tglBtn6"
        Me.tglBtn6.UseVisualStyleBackColor = False
        '
        'pan1
        '
        Me.pan1.AccessibleDescription = Nothing
        Me.pan1.AccessibleName = Nothing
        resources.ApplyResources(Me.pan1, "pan1")
        Me.pan1.BackgroundImage = Nothing
        Me.pan1.Controls.Add(Me.GroupBox1)
        Me.pan1.Controls.Add(Me.Label1)
        Me.pan1.Font = Nothing
        Me.pan1.Name = "pan1"
        '
        'GroupBox1
        '
        Me.GroupBox1.AccessibleDescription = Nothing
        Me.GroupBox1.AccessibleName = Nothing
        resources.ApplyResources(Me.GroupBox1, "GroupBox1")
        Me.GroupBox1.BackgroundImage = Nothing
        Me.GroupBox1.Controls.Add(Me.txtFixedTitel)
        Me.GroupBox1.Controls.Add(Me.chkFixedTitel)
        Me.GroupBox1.Controls.Add(Me.txtVariable)
        Me.GroupBox1.Controls.Add(Me.chkUseVariable)
        Me.GroupBox1.Font = Nothing
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.TabStop = False
        '
        'txtFixedTitel
        '
        Me.txtFixedTitel.AccessibleDescription = Nothing
        Me.txtFixedTitel.AccessibleName = Nothing
        resources.ApplyResources(Me.txtFixedTitel, "txtFixedTitel")
        Me.txtFixedTitel.BackgroundImage = Nothing
        Me.txtFixedTitel.Font = Nothing
        Me.txtFixedTitel.Name = "txtFixedTitel"
        '
        'chkFixedTitel
        '
        Me.chkFixedTitel.AccessibleDescription = Nothing
        Me.chkFixedTitel.AccessibleName = Nothing
        resources.ApplyResources(Me.chkFixedTitel, "chkFixedTitel")
        Me.chkFixedTitel.BackgroundImage = Nothing
        Me.chkFixedTitel.Font = Nothing
        Me.chkFixedTitel.Name = "chkFixedTitel"
        Me.chkFixedTitel.UseVisualStyleBackColor = True
        '
        'txtVariable
        '
        Me.txtVariable.AccessibleDescription = Nothing
        Me.txtVariable.AccessibleName = Nothing
        resources.ApplyResources(Me.txtVariable, "txtVariable")
        Me.txtVariable.BackgroundImage = Nothing
        Me.txtVariable.Font = Nothing
        Me.txtVariable.Name = "txtVariable"
        '
        'chkUseVariable
        '
        Me.chkUseVariable.AccessibleDescription = Nothing
        Me.chkUseVariable.AccessibleName = Nothing
        resources.ApplyResources(Me.chkUseVariable, "chkUseVariable")
        Me.chkUseVariable.BackgroundImage = Nothing
        Me.chkUseVariable.Font = Nothing
        Me.chkUseVariable.Name = "chkUseVariable"
        Me.chkUseVariable.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AccessibleDescription = Nothing
        Me.Label1.AccessibleName = Nothing
        resources.ApplyResources(Me.Label1, "Label1")
        Me.Label1.Name = "Label1"
        '
        'pan2
        '
        Me.pan2.AccessibleDescription = Nothing
        Me.pan2.AccessibleName = Nothing
        resources.ApplyResources(Me.pan2, "pan2")
        Me.pan2.BackgroundImage = Nothing
        Me.pan2.Controls.Add(Me.GroupBox2)
        Me.pan2.Controls.Add(Me.Label2)
        Me.pan2.Font = Nothing
        Me.pan2.Name = "pan2"
        '
        'GroupBox2
        '
        Me.GroupBox2.AccessibleDescription = Nothing
        Me.GroupBox2.AccessibleName = Nothing
        resources.ApplyResources(Me.GroupBox2, "GroupBox2")
        Me.GroupBox2.BackgroundImage = Nothing
        Me.GroupBox2.Controls.Add(Me.txtFunctionName)
        Me.GroupBox2.Controls.Add(Me.chkFunctionName)
        Me.GroupBox2.Font = Nothing
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.TabStop = False
        '
        'txtFunctionName
        '
        Me.txtFunctionName.AccessibleDescription = Nothing
        Me.txtFunctionName.AccessibleName = Nothing
        resources.ApplyResources(Me.txtFunctionName, "txtFunctionName")
        Me.txtFunctionName.BackgroundImage = Nothing
        Me.txtFunctionName.Font = Nothing
        Me.txtFunctionName.Name = "txtFunctionName"
        '
        'chkFunctionName
        '
        Me.chkFunctionName.AccessibleDescription = Nothing
        Me.chkFunctionName.AccessibleName = Nothing
        resources.ApplyResources(Me.chkFunctionName, "chkFunctionName")
        Me.chkFunctionName.BackgroundImage = Nothing
        Me.chkFunctionName.Font = Nothing
        Me.chkFunctionName.Name = "chkFunctionName"
        Me.chkFunctionName.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AccessibleDescription = Nothing
        Me.Label2.AccessibleName = Nothing
        resources.ApplyResources(Me.Label2, "Label2")
        Me.Label2.Name = "Label2"
        '
        'pan4
        '
        Me.pan4.AccessibleDescription = Nothing
        Me.pan4.AccessibleName = Nothing
        resources.ApplyResources(Me.pan4, "pan4")
        Me.pan4.BackgroundImage = Nothing
        Me.pan4.Controls.Add(Me.chkUseReplacement)
        Me.pan4.Controls.Add(Me.grpReplacements)
        Me.pan4.Controls.Add(Me.Label3)
        Me.pan4.Font = Nothing
        Me.pan4.Name = "pan4"
        '
        'chkUseReplacement
        '
        Me.chkUseReplacement.AccessibleDescription = Nothing
        Me.chkUseReplacement.AccessibleName = Nothing
        resources.ApplyResources(Me.chkUseReplacement, "chkUseReplacement")
        Me.chkUseReplacement.BackgroundImage = Nothing
        Me.chkUseReplacement.Font = Nothing
        Me.chkUseReplacement.Name = "chkUseReplacement"
        Me.chkUseReplacement.UseVisualStyleBackColor = True
        '
        'grpReplacements
        '
        Me.grpReplacements.AccessibleDescription = Nothing
        Me.grpReplacements.AccessibleName = Nothing
        resources.ApplyResources(Me.grpReplacements, "grpReplacements")
        Me.grpReplacements.BackgroundImage = Nothing
        Me.grpReplacements.Controls.Add(Me.LinkLabel2)
        Me.grpReplacements.Controls.Add(Me.LinkLabel1)
        Me.grpReplacements.Controls.Add(Me.opJalriTia)
        Me.grpReplacements.Controls.Add(Me.opJSelrolia)
        Me.grpReplacements.Font = Nothing
        Me.grpReplacements.Name = "grpReplacements"
        Me.grpReplacements.TabStop = False
        '
        'LinkLabel2
        '
        Me.LinkLabel2.AccessibleDescription = Nothing
        Me.LinkLabel2.AccessibleName = Nothing
        resources.ApplyResources(Me.LinkLabel2, "LinkLabel2")
        Me.LinkLabel2.Font = Nothing
        Me.LinkLabel2.Name = "LinkLabel2"
        Me.LinkLabel2.TabStop = True
        '
        'LinkLabel1
        '
        Me.LinkLabel1.AccessibleDescription = Nothing
        Me.LinkLabel1.AccessibleName = Nothing
        resources.ApplyResources(Me.LinkLabel1, "LinkLabel1")
        Me.LinkLabel1.Font = Nothing
        Me.LinkLabel1.Name = "LinkLabel1"
        Me.LinkLabel1.TabStop = True
        '
        'opJalriTia
        '
        Me.opJalriTia.AccessibleDescription = Nothing
        Me.opJalriTia.AccessibleName = Nothing
        resources.ApplyResources(Me.opJalriTia, "opJalriTia")
        Me.opJalriTia.BackgroundImage = Nothing
        Me.opJalriTia.Font = Nothing
        Me.opJalriTia.Name = "opJalriTia"
        Me.opJalriTia.TabStop = True
        Me.opJalriTia.UseVisualStyleBackColor = True
        '
        'opJSelrolia
        '
        Me.opJSelrolia.AccessibleDescription = Nothing
        Me.opJSelrolia.AccessibleName = Nothing
        resources.ApplyResources(Me.opJSelrolia, "opJSelrolia")
        Me.opJSelrolia.BackgroundImage = Nothing
        Me.opJSelrolia.Font = Nothing
        Me.opJSelrolia.Name = "opJSelrolia"
        Me.opJSelrolia.TabStop = True
        Me.opJSelrolia.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.AccessibleDescription = Nothing
        Me.Label3.AccessibleName = Nothing
        resources.ApplyResources(Me.Label3, "Label3")
        Me.Label3.Name = "Label3"
        '
        'pan3
        '
        Me.pan3.AccessibleDescription = Nothing
        Me.pan3.AccessibleName = Nothing
        resources.ApplyResources(Me.pan3, "pan3")
        Me.pan3.BackgroundImage = Nothing
        Me.pan3.Controls.Add(Me.GroupBox4)
        Me.pan3.Controls.Add(Me.Label8)
        Me.pan3.Font = Nothing
        Me.pan3.Name = "pan3"
        '
        'GroupBox4
        '
        Me.GroupBox4.AccessibleDescription = Nothing
        Me.GroupBox4.AccessibleName = Nothing
        resources.ApplyResources(Me.GroupBox4, "GroupBox4")
        Me.GroupBox4.BackgroundImage = Nothing
        Me.GroupBox4.Controls.Add(Me.chkDoUntil)
        Me.GroupBox4.Controls.Add(Me.chkDoWhile)
        Me.GroupBox4.Font = Nothing
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.TabStop = False
        '
        'chkDoUntil
        '
        Me.chkDoUntil.AccessibleDescription = Nothing
        Me.chkDoUntil.AccessibleName = Nothing
        resources.ApplyResources(Me.chkDoUntil, "chkDoUntil")
        Me.chkDoUntil.BackgroundImage = Nothing
        Me.chkDoUntil.Font = Nothing
        Me.chkDoUntil.Name = "chkDoUntil"
        Me.chkDoUntil.TabStop = True
        Me.chkDoUntil.UseVisualStyleBackColor = True
        '
        'chkDoWhile
        '
        Me.chkDoWhile.AccessibleDescription = Nothing
        Me.chkDoWhile.AccessibleName = Nothing
        resources.ApplyResources(Me.chkDoWhile, "chkDoWhile")
        Me.chkDoWhile.BackgroundImage = Nothing
        Me.chkDoWhile.Font = Nothing
        Me.chkDoWhile.Name = "chkDoWhile"
        Me.chkDoWhile.TabStop = True
        Me.chkDoWhile.UseVisualStyleBackColor = True
        '
        'Label8
        '
        Me.Label8.AccessibleDescription = Nothing
        Me.Label8.AccessibleName = Nothing
        resources.ApplyResources(Me.Label8, "Label8")
        Me.Label8.Name = "Label8"
        '
        'pan5
        '
        Me.pan5.AccessibleDescription = Nothing
        Me.pan5.AccessibleName = Nothing
        resources.ApplyResources(Me.pan5, "pan5")
        Me.pan5.BackgroundImage = Nothing
        Me.pan5.Controls.Add(Me.GroupBox3)
        Me.pan5.Controls.Add(Me.Label6)
        Me.pan5.Font = Nothing
        Me.pan5.Name = "pan5"
        '
        'GroupBox3
        '
        Me.GroupBox3.AccessibleDescription = Nothing
        Me.GroupBox3.AccessibleName = Nothing
        resources.ApplyResources(Me.GroupBox3, "GroupBox3")
        Me.GroupBox3.BackgroundImage = Nothing
        Me.GroupBox3.Controls.Add(Me.cmbPrgLanguage)
        Me.GroupBox3.Controls.Add(Me.Label7)
        Me.GroupBox3.Controls.Add(Me.Label5)
        Me.GroupBox3.Font = Nothing
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.TabStop = False
        '
        'cmbPrgLanguage
        '
        Me.cmbPrgLanguage.AccessibleDescription = Nothing
        Me.cmbPrgLanguage.AccessibleName = Nothing
        resources.ApplyResources(Me.cmbPrgLanguage, "cmbPrgLanguage")
        Me.cmbPrgLanguage.BackgroundImage = Nothing
        Me.cmbPrgLanguage.BorderStyle = MTGCComboBox.TipiBordi.Fixed3D
        Me.cmbPrgLanguage.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.cmbPrgLanguage.ColumnNum = 2
        Me.cmbPrgLanguage.ColumnWidth = "103;0"
        Me.cmbPrgLanguage.DisplayMember = "Text"
        Me.cmbPrgLanguage.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbPrgLanguage.DropDownBackColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(238, Byte), Integer))
        Me.cmbPrgLanguage.DropDownForeColor = System.Drawing.Color.Black
        Me.cmbPrgLanguage.DropDownStyle = MTGCComboBox.CustomDropDownStyle.DropDown
        Me.cmbPrgLanguage.DropDownWidth = 103
        Me.cmbPrgLanguage.Font = Nothing
        Me.cmbPrgLanguage.GridLineColor = System.Drawing.Color.LightGray
        Me.cmbPrgLanguage.GridLineHorizontal = False
        Me.cmbPrgLanguage.GridLineVertical = True
        Me.cmbPrgLanguage.LoadingType = MTGCComboBox.CaricamentoCombo.ComboBoxItem
        Me.cmbPrgLanguage.ManagingFastMouseMoving = True
        Me.cmbPrgLanguage.ManagingFastMouseMovingInterval = 30
        Me.cmbPrgLanguage.Name = "cmbPrgLanguage"
        '
        'Label7
        '
        Me.Label7.AccessibleDescription = Nothing
        Me.Label7.AccessibleName = Nothing
        resources.ApplyResources(Me.Label7, "Label7")
        Me.Label7.Font = Nothing
        Me.Label7.Name = "Label7"
        '
        'Label5
        '
        Me.Label5.AccessibleDescription = Nothing
        Me.Label5.AccessibleName = Nothing
        resources.ApplyResources(Me.Label5, "Label5")
        Me.Label5.Font = Nothing
        Me.Label5.Name = "Label5"
        '
        'Label6
        '
        Me.Label6.AccessibleDescription = Nothing
        Me.Label6.AccessibleName = Nothing
        resources.ApplyResources(Me.Label6, "Label6")
        Me.Label6.Name = "Label6"
        '
        'pan6
        '
        Me.pan6.AccessibleDescription = Nothing
        Me.pan6.AccessibleName = Nothing
        resources.ApplyResources(Me.pan6, "pan6")
        Me.pan6.BackgroundImage = Nothing
        Me.pan6.Controls.Add(Me.grpShortcuts)
        Me.pan6.Controls.Add(Me.Label12)
        Me.pan6.Font = Nothing
        Me.pan6.Name = "pan6"
        '
        'grpShortcuts
        '
        Me.grpShortcuts.AccessibleDescription = Nothing
        Me.grpShortcuts.AccessibleName = Nothing
        resources.ApplyResources(Me.grpShortcuts, "grpShortcuts")
        Me.grpShortcuts.BackgroundImage = Nothing
        Me.grpShortcuts.Controls.Add(Me.TableLayoutPanel3)
        Me.grpShortcuts.Font = Nothing
        Me.grpShortcuts.Name = "grpShortcuts"
        Me.grpShortcuts.TabStop = False
        '
        'TableLayoutPanel3
        '
        Me.TableLayoutPanel3.AccessibleDescription = Nothing
        Me.TableLayoutPanel3.AccessibleName = Nothing
        resources.ApplyResources(Me.TableLayoutPanel3, "TableLayoutPanel3")
        Me.TableLayoutPanel3.BackgroundImage = Nothing
        Me.TableLayoutPanel3.Controls.Add(Me.Label10, 0, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.Label13, 0, 2)
        Me.TableLayoutPanel3.Controls.Add(Me.cbo2, 1, 2)
        Me.TableLayoutPanel3.Controls.Add(Me.Label14, 0, 3)
        Me.TableLayoutPanel3.Controls.Add(Me.Label15, 0, 4)
        Me.TableLayoutPanel3.Controls.Add(Me.Label16, 0, 5)
        Me.TableLayoutPanel3.Controls.Add(Me.Label17, 0, 6)
        Me.TableLayoutPanel3.Controls.Add(Me.Label18, 0, 7)
        Me.TableLayoutPanel3.Controls.Add(Me.Label19, 0, 8)
        Me.TableLayoutPanel3.Controls.Add(Me.Label20, 0, 9)
        Me.TableLayoutPanel3.Controls.Add(Me.Label21, 0, 10)
        Me.TableLayoutPanel3.Controls.Add(Me.Label11, 0, 1)
        Me.TableLayoutPanel3.Controls.Add(Me.cbo1, 1, 1)
        Me.TableLayoutPanel3.Controls.Add(Me.cbo3, 1, 3)
        Me.TableLayoutPanel3.Controls.Add(Me.cbo4, 1, 4)
        Me.TableLayoutPanel3.Controls.Add(Me.cbo5, 1, 5)
        Me.TableLayoutPanel3.Controls.Add(Me.cbo6, 1, 6)
        Me.TableLayoutPanel3.Controls.Add(Me.cbo7, 1, 7)
        Me.TableLayoutPanel3.Controls.Add(Me.cbo8, 1, 8)
        Me.TableLayoutPanel3.Controls.Add(Me.cbo9, 1, 9)
        Me.TableLayoutPanel3.Controls.Add(Me.cbo10, 1, 10)
        Me.TableLayoutPanel3.Controls.Add(Me.Label22, 1, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.alt1, 2, 1)
        Me.TableLayoutPanel3.Controls.Add(Me.alt2, 2, 2)
        Me.TableLayoutPanel3.Controls.Add(Me.alt3, 2, 3)
        Me.TableLayoutPanel3.Controls.Add(Me.alt4, 2, 4)
        Me.TableLayoutPanel3.Controls.Add(Me.alt5, 2, 5)
        Me.TableLayoutPanel3.Controls.Add(Me.alt6, 2, 6)
        Me.TableLayoutPanel3.Controls.Add(Me.alt7, 2, 7)
        Me.TableLayoutPanel3.Controls.Add(Me.alt8, 2, 8)
        Me.TableLayoutPanel3.Controls.Add(Me.alt9, 2, 9)
        Me.TableLayoutPanel3.Controls.Add(Me.alt10, 2, 10)
        Me.TableLayoutPanel3.Controls.Add(Me.shift1, 3, 1)
        Me.TableLayoutPanel3.Controls.Add(Me.shift2, 3, 2)
        Me.TableLayoutPanel3.Controls.Add(Me.shift3, 3, 3)
        Me.TableLayoutPanel3.Controls.Add(Me.shift4, 3, 4)
        Me.TableLayoutPanel3.Controls.Add(Me.shift5, 3, 5)
        Me.TableLayoutPanel3.Controls.Add(Me.shift6, 3, 6)
        Me.TableLayoutPanel3.Controls.Add(Me.shift7, 3, 7)
        Me.TableLayoutPanel3.Controls.Add(Me.shift8, 3, 8)
        Me.TableLayoutPanel3.Controls.Add(Me.shift9, 3, 9)
        Me.TableLayoutPanel3.Controls.Add(Me.shift10, 3, 10)
        Me.TableLayoutPanel3.Controls.Add(Me.ctrl1, 4, 1)
        Me.TableLayoutPanel3.Controls.Add(Me.ctrl2, 4, 2)
        Me.TableLayoutPanel3.Controls.Add(Me.ctrl3, 4, 3)
        Me.TableLayoutPanel3.Controls.Add(Me.ctrl4, 4, 4)
        Me.TableLayoutPanel3.Controls.Add(Me.ctrl5, 4, 5)
        Me.TableLayoutPanel3.Controls.Add(Me.ctrl6, 4, 6)
        Me.TableLayoutPanel3.Controls.Add(Me.ctrl7, 4, 7)
        Me.TableLayoutPanel3.Controls.Add(Me.ctrl8, 4, 8)
        Me.TableLayoutPanel3.Controls.Add(Me.ctrl9, 4, 9)
        Me.TableLayoutPanel3.Controls.Add(Me.ctrl10, 4, 10)
        Me.TableLayoutPanel3.Controls.Add(Me.win1, 5, 1)
        Me.TableLayoutPanel3.Controls.Add(Me.win2, 5, 2)
        Me.TableLayoutPanel3.Controls.Add(Me.win3, 5, 3)
        Me.TableLayoutPanel3.Controls.Add(Me.win4, 5, 4)
        Me.TableLayoutPanel3.Controls.Add(Me.win5, 5, 5)
        Me.TableLayoutPanel3.Controls.Add(Me.win6, 5, 6)
        Me.TableLayoutPanel3.Controls.Add(Me.win7, 5, 7)
        Me.TableLayoutPanel3.Controls.Add(Me.win8, 5, 8)
        Me.TableLayoutPanel3.Controls.Add(Me.win9, 5, 9)
        Me.TableLayoutPanel3.Controls.Add(Me.win10, 5, 10)
        Me.TableLayoutPanel3.Controls.Add(Me.Label23, 2, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.Label24, 3, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.Label25, 4, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.Label26, 5, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.btn3, 6, 3)
        Me.TableLayoutPanel3.Controls.Add(Me.btn4, 6, 4)
        Me.TableLayoutPanel3.Controls.Add(Me.btn5, 6, 5)
        Me.TableLayoutPanel3.Controls.Add(Me.btn6, 6, 6)
        Me.TableLayoutPanel3.Controls.Add(Me.btn7, 6, 7)
        Me.TableLayoutPanel3.Controls.Add(Me.btn8, 6, 8)
        Me.TableLayoutPanel3.Controls.Add(Me.btn9, 6, 9)
        Me.TableLayoutPanel3.Controls.Add(Me.btn10, 6, 10)
        Me.TableLayoutPanel3.Controls.Add(Me.btn2, 6, 2)
        Me.TableLayoutPanel3.Controls.Add(Me.btn1, 6, 1)
        Me.TableLayoutPanel3.Font = Nothing
        Me.TableLayoutPanel3.Name = "TableLayoutPanel3"
        '
        'Label10
        '
        Me.Label10.AccessibleDescription = Nothing
        Me.Label10.AccessibleName = Nothing
        resources.ApplyResources(Me.Label10, "Label10")
        Me.Label10.Name = "Label10"
        '
        'Label13
        '
        Me.Label13.AccessibleDescription = Nothing
        Me.Label13.AccessibleName = Nothing
        resources.ApplyResources(Me.Label13, "Label13")
        Me.Label13.Name = "Label13"
        '
        'cbo2
        '
        Me.cbo2.AccessibleDescription = Nothing
        Me.cbo2.AccessibleName = Nothing
        resources.ApplyResources(Me.cbo2, "cbo2")
        Me.cbo2.BackgroundImage = Nothing
        Me.cbo2.BorderStyle = MTGCComboBox.TipiBordi.Fixed3D
        Me.cbo2.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.cbo2.ColumnNum = 2
        Me.cbo2.ColumnWidth = "73;0"
        Me.cbo2.DisplayMember = "Text"
        Me.cbo2.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cbo2.DropDownBackColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(238, Byte), Integer))
        Me.cbo2.DropDownForeColor = System.Drawing.Color.Black
        Me.cbo2.DropDownStyle = MTGCComboBox.CustomDropDownStyle.DropDown
        Me.cbo2.DropDownWidth = 73
        Me.cbo2.Font = Nothing
        Me.cbo2.GridLineColor = System.Drawing.Color.LightGray
        Me.cbo2.GridLineHorizontal = False
        Me.cbo2.GridLineVertical = True
        Me.cbo2.LoadingType = MTGCComboBox.CaricamentoCombo.ComboBoxItem
        Me.cbo2.ManagingFastMouseMoving = True
        Me.cbo2.ManagingFastMouseMovingInterval = 30
        Me.cbo2.Name = "cbo2"
        '
        'Label14
        '
        Me.Label14.AccessibleDescription = Nothing
        Me.Label14.AccessibleName = Nothing
        resources.ApplyResources(Me.Label14, "Label14")
        Me.Label14.Name = "Label14"
        '
        'Label15
        '
        Me.Label15.AccessibleDescription = Nothing
        Me.Label15.AccessibleName = Nothing
        resources.ApplyResources(Me.Label15, "Label15")
        Me.Label15.Name = "Label15"
        '
        'Label16
        '
        Me.Label16.AccessibleDescription = Nothing
        Me.Label16.AccessibleName = Nothing
        resources.ApplyResources(Me.Label16, "Label16")
        Me.Label16.Name = "Label16"
        '
        'Label17
        '
        Me.Label17.AccessibleDescription = Nothing
        Me.Label17.AccessibleName = Nothing
        resources.ApplyResources(Me.Label17, "Label17")
        Me.Label17.Name = "Label17"
        '
        'Label18
        '
        Me.Label18.AccessibleDescription = Nothing
        Me.Label18.AccessibleName = Nothing
        resources.ApplyResources(Me.Label18, "Label18")
        Me.Label18.Name = "Label18"
        '
        'Label19
        '
        Me.Label19.AccessibleDescription = Nothing
        Me.Label19.AccessibleName = Nothing
        resources.ApplyResources(Me.Label19, "Label19")
        Me.Label19.Name = "Label19"
        '
        'Label20
        '
        Me.Label20.AccessibleDescription = Nothing
        Me.Label20.AccessibleName = Nothing
        resources.ApplyResources(Me.Label20, "Label20")
        Me.Label20.Name = "Label20"
        '
        'Label21
        '
        Me.Label21.AccessibleDescription = Nothing
        Me.Label21.AccessibleName = Nothing
        resources.ApplyResources(Me.Label21, "Label21")
        Me.Label21.Name = "Label21"
        '
        'Label11
        '
        Me.Label11.AccessibleDescription = Nothing
        Me.Label11.AccessibleName = Nothing
        resources.ApplyResources(Me.Label11, "Label11")
        Me.Label11.Name = "Label11"
        '
        'cbo1
        '
        Me.cbo1.AccessibleDescription = Nothing
        Me.cbo1.AccessibleName = Nothing
        resources.ApplyResources(Me.cbo1, "cbo1")
        Me.cbo1.BackgroundImage = Nothing
        Me.cbo1.BorderStyle = MTGCComboBox.TipiBordi.Fixed3D
        Me.cbo1.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.cbo1.ColumnNum = 2
        Me.cbo1.ColumnWidth = "73;0"
        Me.cbo1.DisplayMember = "Text"
        Me.cbo1.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cbo1.DropDownBackColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(238, Byte), Integer))
        Me.cbo1.DropDownForeColor = System.Drawing.Color.Black
        Me.cbo1.DropDownStyle = MTGCComboBox.CustomDropDownStyle.DropDown
        Me.cbo1.DropDownWidth = 73
        Me.cbo1.Font = Nothing
        Me.cbo1.GridLineColor = System.Drawing.Color.LightGray
        Me.cbo1.GridLineHorizontal = False
        Me.cbo1.GridLineVertical = True
        Me.cbo1.LoadingType = MTGCComboBox.CaricamentoCombo.ComboBoxItem
        Me.cbo1.ManagingFastMouseMoving = True
        Me.cbo1.ManagingFastMouseMovingInterval = 30
        Me.cbo1.Name = "cbo1"
        '
        'cbo3
        '
        Me.cbo3.AccessibleDescription = Nothing
        Me.cbo3.AccessibleName = Nothing
        resources.ApplyResources(Me.cbo3, "cbo3")
        Me.cbo3.BackgroundImage = Nothing
        Me.cbo3.BorderStyle = MTGCComboBox.TipiBordi.Fixed3D
        Me.cbo3.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.cbo3.ColumnNum = 2
        Me.cbo3.ColumnWidth = "73;0"
        Me.cbo3.DisplayMember = "Text"
        Me.cbo3.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cbo3.DropDownBackColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(238, Byte), Integer))
        Me.cbo3.DropDownForeColor = System.Drawing.Color.Black
        Me.cbo3.DropDownStyle = MTGCComboBox.CustomDropDownStyle.DropDown
        Me.cbo3.DropDownWidth = 73
        Me.cbo3.Font = Nothing
        Me.cbo3.GridLineColor = System.Drawing.Color.LightGray
        Me.cbo3.GridLineHorizontal = False
        Me.cbo3.GridLineVertical = True
        Me.cbo3.LoadingType = MTGCComboBox.CaricamentoCombo.ComboBoxItem
        Me.cbo3.ManagingFastMouseMoving = True
        Me.cbo3.ManagingFastMouseMovingInterval = 30
        Me.cbo3.Name = "cbo3"
        '
        'cbo4
        '
        Me.cbo4.AccessibleDescription = Nothing
        Me.cbo4.AccessibleName = Nothing
        resources.ApplyResources(Me.cbo4, "cbo4")
        Me.cbo4.BackgroundImage = Nothing
        Me.cbo4.BorderStyle = MTGCComboBox.TipiBordi.Fixed3D
        Me.cbo4.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.cbo4.ColumnNum = 2
        Me.cbo4.ColumnWidth = "73;0"
        Me.cbo4.DisplayMember = "Text"
        Me.cbo4.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cbo4.DropDownBackColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(238, Byte), Integer))
        Me.cbo4.DropDownForeColor = System.Drawing.Color.Black
        Me.cbo4.DropDownStyle = MTGCComboBox.CustomDropDownStyle.DropDown
        Me.cbo4.DropDownWidth = 73
        Me.cbo4.Font = Nothing
        Me.cbo4.GridLineColor = System.Drawing.Color.LightGray
        Me.cbo4.GridLineHorizontal = False
        Me.cbo4.GridLineVertical = True
        Me.cbo4.LoadingType = MTGCComboBox.CaricamentoCombo.ComboBoxItem
        Me.cbo4.ManagingFastMouseMoving = True
        Me.cbo4.ManagingFastMouseMovingInterval = 30
        Me.cbo4.Name = "cbo4"
        '
        'cbo5
        '
        Me.cbo5.AccessibleDescription = Nothing
        Me.cbo5.AccessibleName = Nothing
        resources.ApplyResources(Me.cbo5, "cbo5")
        Me.cbo5.BackgroundImage = Nothing
        Me.cbo5.BorderStyle = MTGCComboBox.TipiBordi.Fixed3D
        Me.cbo5.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.cbo5.ColumnNum = 2
        Me.cbo5.ColumnWidth = "73;0"
        Me.cbo5.DisplayMember = "Text"
        Me.cbo5.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cbo5.DropDownBackColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(238, Byte), Integer))
        Me.cbo5.DropDownForeColor = System.Drawing.Color.Black
        Me.cbo5.DropDownStyle = MTGCComboBox.CustomDropDownStyle.DropDown
        Me.cbo5.DropDownWidth = 73
        Me.cbo5.Font = Nothing
        Me.cbo5.GridLineColor = System.Drawing.Color.LightGray
        Me.cbo5.GridLineHorizontal = False
        Me.cbo5.GridLineVertical = True
        Me.cbo5.LoadingType = MTGCComboBox.CaricamentoCombo.ComboBoxItem
        Me.cbo5.ManagingFastMouseMoving = True
        Me.cbo5.ManagingFastMouseMovingInterval = 30
        Me.cbo5.Name = "cbo5"
        '
        'cbo6
        '
        Me.cbo6.AccessibleDescription = Nothing
        Me.cbo6.AccessibleName = Nothing
        resources.ApplyResources(Me.cbo6, "cbo6")
        Me.cbo6.BackgroundImage = Nothing
        Me.cbo6.BorderStyle = MTGCComboBox.TipiBordi.Fixed3D
        Me.cbo6.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.cbo6.ColumnNum = 2
        Me.cbo6.ColumnWidth = "73;0"
        Me.cbo6.DisplayMember = "Text"
        Me.cbo6.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cbo6.DropDownBackColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(238, Byte), Integer))
        Me.cbo6.DropDownForeColor = System.Drawing.Color.Black
        Me.cbo6.DropDownStyle = MTGCComboBox.CustomDropDownStyle.DropDown
        Me.cbo6.DropDownWidth = 73
        Me.cbo6.Font = Nothing
        Me.cbo6.GridLineColor = System.Drawing.Color.LightGray
        Me.cbo6.GridLineHorizontal = False
        Me.cbo6.GridLineVertical = True
        Me.cbo6.LoadingType = MTGCComboBox.CaricamentoCombo.ComboBoxItem
        Me.cbo6.ManagingFastMouseMoving = True
        Me.cbo6.ManagingFastMouseMovingInterval = 30
        Me.cbo6.Name = "cbo6"
        '
        'cbo7
        '
        Me.cbo7.AccessibleDescription = Nothing
        Me.cbo7.AccessibleName = Nothing
        resources.ApplyResources(Me.cbo7, "cbo7")
        Me.cbo7.BackgroundImage = Nothing
        Me.cbo7.BorderStyle = MTGCComboBox.TipiBordi.Fixed3D
        Me.cbo7.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.cbo7.ColumnNum = 2
        Me.cbo7.ColumnWidth = "73;0"
        Me.cbo7.DisplayMember = "Text"
        Me.cbo7.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cbo7.DropDownBackColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(238, Byte), Integer))
        Me.cbo7.DropDownForeColor = System.Drawing.Color.Black
        Me.cbo7.DropDownStyle = MTGCComboBox.CustomDropDownStyle.DropDown
        Me.cbo7.DropDownWidth = 73
        Me.cbo7.Font = Nothing
        Me.cbo7.GridLineColor = System.Drawing.Color.LightGray
        Me.cbo7.GridLineHorizontal = False
        Me.cbo7.GridLineVertical = True
        Me.cbo7.LoadingType = MTGCComboBox.CaricamentoCombo.ComboBoxItem
        Me.cbo7.ManagingFastMouseMoving = True
        Me.cbo7.ManagingFastMouseMovingInterval = 30
        Me.cbo7.Name = "cbo7"
        '
        'cbo8
        '
        Me.cbo8.AccessibleDescription = Nothing
        Me.cbo8.AccessibleName = Nothing
        resources.ApplyResources(Me.cbo8, "cbo8")
        Me.cbo8.BackgroundImage = Nothing
        Me.cbo8.BorderStyle = MTGCComboBox.TipiBordi.Fixed3D
        Me.cbo8.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.cbo8.ColumnNum = 2
        Me.cbo8.ColumnWidth = "73;0"
        Me.cbo8.DisplayMember = "Text"
        Me.cbo8.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cbo8.DropDownBackColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(238, Byte), Integer))
        Me.cbo8.DropDownForeColor = System.Drawing.Color.Black
        Me.cbo8.DropDownStyle = MTGCComboBox.CustomDropDownStyle.DropDown
        Me.cbo8.DropDownWidth = 73
        Me.cbo8.Font = Nothing
        Me.cbo8.GridLineColor = System.Drawing.Color.LightGray
        Me.cbo8.GridLineHorizontal = False
        Me.cbo8.GridLineVertical = True
        Me.cbo8.LoadingType = MTGCComboBox.CaricamentoCombo.ComboBoxItem
        Me.cbo8.ManagingFastMouseMoving = True
        Me.cbo8.ManagingFastMouseMovingInterval = 30
        Me.cbo8.Name = "cbo8"
        '
        'cbo9
        '
        Me.cbo9.AccessibleDescription = Nothing
        Me.cbo9.AccessibleName = Nothing
        resources.ApplyResources(Me.cbo9, "cbo9")
        Me.cbo9.BackgroundImage = Nothing
        Me.cbo9.BorderStyle = MTGCComboBox.TipiBordi.Fixed3D
        Me.cbo9.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.cbo9.ColumnNum = 2
        Me.cbo9.ColumnWidth = "73;0"
        Me.cbo9.DisplayMember = "Text"
        Me.cbo9.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cbo9.DropDownBackColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(238, Byte), Integer))
        Me.cbo9.DropDownForeColor = System.Drawing.Color.Black
        Me.cbo9.DropDownStyle = MTGCComboBox.CustomDropDownStyle.DropDown
        Me.cbo9.DropDownWidth = 73
        Me.cbo9.Font = Nothing
        Me.cbo9.GridLineColor = System.Drawing.Color.LightGray
        Me.cbo9.GridLineHorizontal = False
        Me.cbo9.GridLineVertical = True
        Me.cbo9.LoadingType = MTGCComboBox.CaricamentoCombo.ComboBoxItem
        Me.cbo9.ManagingFastMouseMoving = True
        Me.cbo9.ManagingFastMouseMovingInterval = 30
        Me.cbo9.Name = "cbo9"
        '
        'cbo10
        '
        Me.cbo10.AccessibleDescription = Nothing
        Me.cbo10.AccessibleName = Nothing
        resources.ApplyResources(Me.cbo10, "cbo10")
        Me.cbo10.BackgroundImage = Nothing
        Me.cbo10.BorderStyle = MTGCComboBox.TipiBordi.Fixed3D
        Me.cbo10.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.cbo10.ColumnNum = 2
        Me.cbo10.ColumnWidth = "73;0"
        Me.cbo10.DisplayMember = "Text"
        Me.cbo10.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cbo10.DropDownBackColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(238, Byte), Integer))
        Me.cbo10.DropDownForeColor = System.Drawing.Color.Black
        Me.cbo10.DropDownStyle = MTGCComboBox.CustomDropDownStyle.DropDown
        Me.cbo10.DropDownWidth = 73
        Me.cbo10.Font = Nothing
        Me.cbo10.GridLineColor = System.Drawing.Color.LightGray
        Me.cbo10.GridLineHorizontal = False
        Me.cbo10.GridLineVertical = True
        Me.cbo10.LoadingType = MTGCComboBox.CaricamentoCombo.ComboBoxItem
        Me.cbo10.ManagingFastMouseMoving = True
        Me.cbo10.ManagingFastMouseMovingInterval = 30
        Me.cbo10.Name = "cbo10"
        '
        'Label22
        '
        Me.Label22.AccessibleDescription = Nothing
        Me.Label22.AccessibleName = Nothing
        resources.ApplyResources(Me.Label22, "Label22")
        Me.Label22.Name = "Label22"
        '
        'alt1
        '
        Me.alt1.AccessibleDescription = Nothing
        Me.alt1.AccessibleName = Nothing
        resources.ApplyResources(Me.alt1, "alt1")
        Me.alt1.BackgroundImage = Nothing
        Me.alt1.Font = Nothing
        Me.alt1.Name = "alt1"
        Me.alt1.UseVisualStyleBackColor = True
        '
        'alt2
        '
        Me.alt2.AccessibleDescription = Nothing
        Me.alt2.AccessibleName = Nothing
        resources.ApplyResources(Me.alt2, "alt2")
        Me.alt2.BackgroundImage = Nothing
        Me.alt2.Font = Nothing
        Me.alt2.Name = "alt2"
        Me.alt2.UseVisualStyleBackColor = True
        '
        'alt3
        '
        Me.alt3.AccessibleDescription = Nothing
        Me.alt3.AccessibleName = Nothing
        resources.ApplyResources(Me.alt3, "alt3")
        Me.alt3.BackgroundImage = Nothing
        Me.alt3.Font = Nothing
        Me.alt3.Name = "alt3"
        Me.alt3.UseVisualStyleBackColor = True
        '
        'alt4
        '
        Me.alt4.AccessibleDescription = Nothing
        Me.alt4.AccessibleName = Nothing
        resources.ApplyResources(Me.alt4, "alt4")
        Me.alt4.BackgroundImage = Nothing
        Me.alt4.Font = Nothing
        Me.alt4.Name = "alt4"
        Me.alt4.UseVisualStyleBackColor = True
        '
        'alt5
        '
        Me.alt5.AccessibleDescription = Nothing
        Me.alt5.AccessibleName = Nothing
        resources.ApplyResources(Me.alt5, "alt5")
        Me.alt5.BackgroundImage = Nothing
        Me.alt5.Font = Nothing
        Me.alt5.Name = "alt5"
        Me.alt5.UseVisualStyleBackColor = True
        '
        'alt6
        '
        Me.alt6.AccessibleDescription = Nothing
        Me.alt6.AccessibleName = Nothing
        resources.ApplyResources(Me.alt6, "alt6")
        Me.alt6.BackgroundImage = Nothing
        Me.alt6.Font = Nothing
        Me.alt6.Name = "alt6"
        Me.alt6.UseVisualStyleBackColor = True
        '
        'alt7
        '
        Me.alt7.AccessibleDescription = Nothing
        Me.alt7.AccessibleName = Nothing
        resources.ApplyResources(Me.alt7, "alt7")
        Me.alt7.BackgroundImage = Nothing
        Me.alt7.Font = Nothing
        Me.alt7.Name = "alt7"
        Me.alt7.UseVisualStyleBackColor = True
        '
        'alt8
        '
        Me.alt8.AccessibleDescription = Nothing
        Me.alt8.AccessibleName = Nothing
        resources.ApplyResources(Me.alt8, "alt8")
        Me.alt8.BackgroundImage = Nothing
        Me.alt8.Font = Nothing
        Me.alt8.Name = "alt8"
        Me.alt8.UseVisualStyleBackColor = True
        '
        'alt9
        '
        Me.alt9.AccessibleDescription = Nothing
        Me.alt9.AccessibleName = Nothing
        resources.ApplyResources(Me.alt9, "alt9")
        Me.alt9.BackgroundImage = Nothing
        Me.alt9.Font = Nothing
        Me.alt9.Name = "alt9"
        Me.alt9.UseVisualStyleBackColor = True
        '
        'alt10
        '
        Me.alt10.AccessibleDescription = Nothing
        Me.alt10.AccessibleName = Nothing
        resources.ApplyResources(Me.alt10, "alt10")
        Me.alt10.BackgroundImage = Nothing
        Me.alt10.Font = Nothing
        Me.alt10.Name = "alt10"
        Me.alt10.UseVisualStyleBackColor = True
        '
        'shift1
        '
        Me.shift1.AccessibleDescription = Nothing
        Me.shift1.AccessibleName = Nothing
        resources.ApplyResources(Me.shift1, "shift1")
        Me.shift1.BackgroundImage = Nothing
        Me.shift1.Font = Nothing
        Me.shift1.Name = "shift1"
        Me.shift1.UseVisualStyleBackColor = True
        '
        'shift2
        '
        Me.shift2.AccessibleDescription = Nothing
        Me.shift2.AccessibleName = Nothing
        resources.ApplyResources(Me.shift2, "shift2")
        Me.shift2.BackgroundImage = Nothing
        Me.shift2.Font = Nothing
        Me.shift2.Name = "shift2"
        Me.shift2.UseVisualStyleBackColor = True
        '
        'shift3
        '
        Me.shift3.AccessibleDescription = Nothing
        Me.shift3.AccessibleName = Nothing
        resources.ApplyResources(Me.shift3, "shift3")
        Me.shift3.BackgroundImage = Nothing
        Me.shift3.Font = Nothing
        Me.shift3.Name = "shift3"
        Me.shift3.UseVisualStyleBackColor = True
        '
        'shift4
        '
        Me.shift4.AccessibleDescription = Nothing
        Me.shift4.AccessibleName = Nothing
        resources.ApplyResources(Me.shift4, "shift4")
        Me.shift4.BackgroundImage = Nothing
        Me.shift4.Font = Nothing
        Me.shift4.Name = "shift4"
        Me.shift4.UseVisualStyleBackColor = True
        '
        'shift5
        '
        Me.shift5.AccessibleDescription = Nothing
        Me.shift5.AccessibleName = Nothing
        resources.ApplyResources(Me.shift5, "shift5")
        Me.shift5.BackgroundImage = Nothing
        Me.shift5.Font = Nothing
        Me.shift5.Name = "shift5"
        Me.shift5.UseVisualStyleBackColor = True
        '
        'shift6
        '
        Me.shift6.AccessibleDescription = Nothing
        Me.shift6.AccessibleName = Nothing
        resources.ApplyResources(Me.shift6, "shift6")
        Me.shift6.BackgroundImage = Nothing
        Me.shift6.Font = Nothing
        Me.shift6.Name = "shift6"
        Me.shift6.UseVisualStyleBackColor = True
        '
        'shift7
        '
        Me.shift7.AccessibleDescription = Nothing
        Me.shift7.AccessibleName = Nothing
        resources.ApplyResources(Me.shift7, "shift7")
        Me.shift7.BackgroundImage = Nothing
        Me.shift7.Font = Nothing
        Me.shift7.Name = "shift7"
        Me.shift7.UseVisualStyleBackColor = True
        '
        'shift8
        '
        Me.shift8.AccessibleDescription = Nothing
        Me.shift8.AccessibleName = Nothing
        resources.ApplyResources(Me.shift8, "shift8")
        Me.shift8.BackgroundImage = Nothing
        Me.shift8.Font = Nothing
        Me.shift8.Name = "shift8"
        Me.shift8.UseVisualStyleBackColor = True
        '
        'shift9
        '
        Me.shift9.AccessibleDescription = Nothing
        Me.shift9.AccessibleName = Nothing
        resources.ApplyResources(Me.shift9, "shift9")
        Me.shift9.BackgroundImage = Nothing
        Me.shift9.Font = Nothing
        Me.shift9.Name = "shift9"
        Me.shift9.UseVisualStyleBackColor = True
        '
        'shift10
        '
        Me.shift10.AccessibleDescription = Nothing
        Me.shift10.AccessibleName = Nothing
        resources.ApplyResources(Me.shift10, "shift10")
        Me.shift10.BackgroundImage = Nothing
        Me.shift10.Font = Nothing
        Me.shift10.Name = "shift10"
        Me.shift10.UseVisualStyleBackColor = True
        '
        'ctrl1
        '
        Me.ctrl1.AccessibleDescription = Nothing
        Me.ctrl1.AccessibleName = Nothing
        resources.ApplyResources(Me.ctrl1, "ctrl1")
        Me.ctrl1.BackgroundImage = Nothing
        Me.ctrl1.Font = Nothing
        Me.ctrl1.Name = "ctrl1"
        Me.ctrl1.UseVisualStyleBackColor = True
        '
        'ctrl2
        '
        Me.ctrl2.AccessibleDescription = Nothing
        Me.ctrl2.AccessibleName = Nothing
        resources.ApplyResources(Me.ctrl2, "ctrl2")
        Me.ctrl2.BackgroundImage = Nothing
        Me.ctrl2.Font = Nothing
        Me.ctrl2.Name = "ctrl2"
        Me.ctrl2.UseVisualStyleBackColor = True
        '
        'ctrl3
        '
        Me.ctrl3.AccessibleDescription = Nothing
        Me.ctrl3.AccessibleName = Nothing
        resources.ApplyResources(Me.ctrl3, "ctrl3")
        Me.ctrl3.BackgroundImage = Nothing
        Me.ctrl3.Font = Nothing
        Me.ctrl3.Name = "ctrl3"
        Me.ctrl3.UseVisualStyleBackColor = True
        '
        'ctrl4
        '
        Me.ctrl4.AccessibleDescription = Nothing
        Me.ctrl4.AccessibleName = Nothing
        resources.ApplyResources(Me.ctrl4, "ctrl4")
        Me.ctrl4.BackgroundImage = Nothing
        Me.ctrl4.Font = Nothing
        Me.ctrl4.Name = "ctrl4"
        Me.ctrl4.UseVisualStyleBackColor = True
        '
        'ctrl5
        '
        Me.ctrl5.AccessibleDescription = Nothing
        Me.ctrl5.AccessibleName = Nothing
        resources.ApplyResources(Me.ctrl5, "ctrl5")
        Me.ctrl5.BackgroundImage = Nothing
        Me.ctrl5.Font = Nothing
        Me.ctrl5.Name = "ctrl5"
        Me.ctrl5.UseVisualStyleBackColor = True
        '
        'ctrl6
        '
        Me.ctrl6.AccessibleDescription = Nothing
        Me.ctrl6.AccessibleName = Nothing
        resources.ApplyResources(Me.ctrl6, "ctrl6")
        Me.ctrl6.BackgroundImage = Nothing
        Me.ctrl6.Font = Nothing
        Me.ctrl6.Name = "ctrl6"
        Me.ctrl6.UseVisualStyleBackColor = True
        '
        'ctrl7
        '
        Me.ctrl7.AccessibleDescription = Nothing
        Me.ctrl7.AccessibleName = Nothing
        resources.ApplyResources(Me.ctrl7, "ctrl7")
        Me.ctrl7.BackgroundImage = Nothing
        Me.ctrl7.Font = Nothing
        Me.ctrl7.Name = "ctrl7"
        Me.ctrl7.UseVisualStyleBackColor = True
        '
        'ctrl8
        '
        Me.ctrl8.AccessibleDescription = Nothing
        Me.ctrl8.AccessibleName = Nothing
        resources.ApplyResources(Me.ctrl8, "ctrl8")
        Me.ctrl8.BackgroundImage = Nothing
        Me.ctrl8.Font = Nothing
        Me.ctrl8.Name = "ctrl8"
        Me.ctrl8.UseVisualStyleBackColor = True
        '
        'ctrl9
        '
        Me.ctrl9.AccessibleDescription = Nothing
        Me.ctrl9.AccessibleName = Nothing
        resources.ApplyResources(Me.ctrl9, "ctrl9")
        Me.ctrl9.BackgroundImage = Nothing
        Me.ctrl9.Font = Nothing
        Me.ctrl9.Name = "ctrl9"
        Me.ctrl9.UseVisualStyleBackColor = True
        '
        'ctrl10
        '
        Me.ctrl10.AccessibleDescription = Nothing
        Me.ctrl10.AccessibleName = Nothing
        resources.ApplyResources(Me.ctrl10, "ctrl10")
        Me.ctrl10.BackgroundImage = Nothing
        Me.ctrl10.Font = Nothing
        Me.ctrl10.Name = "ctrl10"
        Me.ctrl10.UseVisualStyleBackColor = True
        '
        'win1
        '
        Me.win1.AccessibleDescription = Nothing
        Me.win1.AccessibleName = Nothing
        resources.ApplyResources(Me.win1, "win1")
        Me.win1.BackgroundImage = Nothing
        Me.win1.Font = Nothing
        Me.win1.Name = "win1"
        Me.win1.UseVisualStyleBackColor = True
        '
        'win2
        '
        Me.win2.AccessibleDescription = Nothing
        Me.win2.AccessibleName = Nothing
        resources.ApplyResources(Me.win2, "win2")
        Me.win2.BackgroundImage = Nothing
        Me.win2.Font = Nothing
        Me.win2.Name = "win2"
        Me.win2.UseVisualStyleBackColor = True
        '
        'win3
        '
        Me.win3.AccessibleDescription = Nothing
        Me.win3.AccessibleName = Nothing
        resources.ApplyResources(Me.win3, "win3")
        Me.win3.BackgroundImage = Nothing
        Me.win3.Font = Nothing
        Me.win3.Name = "win3"
        Me.win3.UseVisualStyleBackColor = True
        '
        'win4
        '
        Me.win4.AccessibleDescription = Nothing
        Me.win4.AccessibleName = Nothing
        resources.ApplyResources(Me.win4, "win4")
        Me.win4.BackgroundImage = Nothing
        Me.win4.Font = Nothing
        Me.win4.Name = "win4"
        Me.win4.UseVisualStyleBackColor = True
        '
        'win5
        '
        Me.win5.AccessibleDescription = Nothing
        Me.win5.AccessibleName = Nothing
        resources.ApplyResources(Me.win5, "win5")
        Me.win5.BackgroundImage = Nothing
        Me.win5.Font = Nothing
        Me.win5.Name = "win5"
        Me.win5.UseVisualStyleBackColor = True
        '
        'win6
        '
        Me.win6.AccessibleDescription = Nothing
        Me.win6.AccessibleName = Nothing
        resources.ApplyResources(Me.win6, "win6")
        Me.win6.BackgroundImage = Nothing
        Me.win6.Font = Nothing
        Me.win6.Name = "win6"
        Me.win6.UseVisualStyleBackColor = True
        '
        'win7
        '
        Me.win7.AccessibleDescription = Nothing
        Me.win7.AccessibleName = Nothing
        resources.ApplyResources(Me.win7, "win7")
        Me.win7.BackgroundImage = Nothing
        Me.win7.Font = Nothing
        Me.win7.Name = "win7"
        Me.win7.UseVisualStyleBackColor = True
        '
        'win8
        '
        Me.win8.AccessibleDescription = Nothing
        Me.win8.AccessibleName = Nothing
        resources.ApplyResources(Me.win8, "win8")
        Me.win8.BackgroundImage = Nothing
        Me.win8.Font = Nothing
        Me.win8.Name = "win8"
        Me.win8.UseVisualStyleBackColor = True
        '
        'win9
        '
        Me.win9.AccessibleDescription = Nothing
        Me.win9.AccessibleName = Nothing
        resources.ApplyResources(Me.win9, "win9")
        Me.win9.BackgroundImage = Nothing
        Me.win9.Font = Nothing
        Me.win9.Name = "win9"
        Me.win9.UseVisualStyleBackColor = True
        '
        'win10
        '
        Me.win10.AccessibleDescription = Nothing
        Me.win10.AccessibleName = Nothing
        resources.ApplyResources(Me.win10, "win10")
        Me.win10.BackgroundImage = Nothing
        Me.win10.Font = Nothing
        Me.win10.Name = "win10"
        Me.win10.UseVisualStyleBackColor = True
        '
        'Label23
        '
        Me.Label23.AccessibleDescription = Nothing
        Me.Label23.AccessibleName = Nothing
        resources.ApplyResources(Me.Label23, "Label23")
        Me.Label23.Name = "Label23"
        '
        'Label24
        '
        Me.Label24.AccessibleDescription = Nothing
        Me.Label24.AccessibleName = Nothing
        resources.ApplyResources(Me.Label24, "Label24")
        Me.Label24.Name = "Label24"
        '
        'Label25
        '
        Me.Label25.AccessibleDescription = Nothing
        Me.Label25.AccessibleName = Nothing
        resources.ApplyResources(Me.Label25, "Label25")
        Me.Label25.Name = "Label25"
        '
        'Label26
        '
        Me.Label26.AccessibleDescription = Nothing
        Me.Label26.AccessibleName = Nothing
        resources.ApplyResources(Me.Label26, "Label26")
        Me.Label26.Name = "Label26"
        '
        'btn3
        '
        Me.btn3.AccessibleDescription = Nothing
        Me.btn3.AccessibleName = Nothing
        resources.ApplyResources(Me.btn3, "btn3")
        Me.btn3.BackgroundImage = Nothing
        Me.btn3.Name = "btn3"
        Me.btn3.UseVisualStyleBackColor = True
        '
        'btn4
        '
        Me.btn4.AccessibleDescription = Nothing
        Me.btn4.AccessibleName = Nothing
        resources.ApplyResources(Me.btn4, "btn4")
        Me.btn4.BackgroundImage = Nothing
        Me.btn4.Name = "btn4"
        Me.btn4.UseVisualStyleBackColor = True
        '
        'btn5
        '
        Me.btn5.AccessibleDescription = Nothing
        Me.btn5.AccessibleName = Nothing
        resources.ApplyResources(Me.btn5, "btn5")
        Me.btn5.BackgroundImage = Nothing
        Me.btn5.Name = "btn5"
        Me.btn5.UseVisualStyleBackColor = True
        '
        'btn6
        '
        Me.btn6.AccessibleDescription = Nothing
        Me.btn6.AccessibleName = Nothing
        resources.ApplyResources(Me.btn6, "btn6")
        Me.btn6.BackgroundImage = Nothing
        Me.btn6.Name = "btn6"
        Me.btn6.UseVisualStyleBackColor = True
        '
        'btn7
        '
        Me.btn7.AccessibleDescription = Nothing
        Me.btn7.AccessibleName = Nothing
        resources.ApplyResources(Me.btn7, "btn7")
        Me.btn7.BackgroundImage = Nothing
        Me.btn7.Name = "btn7"
        Me.btn7.UseVisualStyleBackColor = True
        '
        'btn8
        '
        Me.btn8.AccessibleDescription = Nothing
        Me.btn8.AccessibleName = Nothing
        resources.ApplyResources(Me.btn8, "btn8")
        Me.btn8.BackgroundImage = Nothing
        Me.btn8.Name = "btn8"
        Me.btn8.UseVisualStyleBackColor = True
        '
        'btn9
        '
        Me.btn9.AccessibleDescription = Nothing
        Me.btn9.AccessibleName = Nothing
        resources.ApplyResources(Me.btn9, "btn9")
        Me.btn9.BackgroundImage = Nothing
        Me.btn9.Name = "btn9"
        Me.btn9.UseVisualStyleBackColor = True
        '
        'btn10
        '
        Me.btn10.AccessibleDescription = Nothing
        Me.btn10.AccessibleName = Nothing
        resources.ApplyResources(Me.btn10, "btn10")
        Me.btn10.BackgroundImage = Nothing
        Me.btn10.Name = "btn10"
        Me.btn10.UseVisualStyleBackColor = True
        '
        'btn2
        '
        Me.btn2.AccessibleDescription = Nothing
        Me.btn2.AccessibleName = Nothing
        resources.ApplyResources(Me.btn2, "btn2")
        Me.btn2.BackgroundImage = Nothing
        Me.btn2.Name = "btn2"
        Me.btn2.UseVisualStyleBackColor = True
        '
        'btn1
        '
        Me.btn1.AccessibleDescription = Nothing
        Me.btn1.AccessibleName = Nothing
        resources.ApplyResources(Me.btn1, "btn1")
        Me.btn1.BackgroundImage = Nothing
        Me.btn1.Name = "btn1"
        Me.btn1.UseVisualStyleBackColor = True
        '
        'Label12
        '
        Me.Label12.AccessibleDescription = Nothing
        Me.Label12.AccessibleName = Nothing
        resources.ApplyResources(Me.Label12, "Label12")
        Me.Label12.Name = "Label12"
        '
        'frmOptions
        '
        Me.AcceptButton = Me.btnOK
        Me.AccessibleDescription = Nothing
        Me.AccessibleName = Nothing
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = Nothing
        Me.CancelButton = Me.btnCancel
        Me.Controls.Add(Me.pan6)
        Me.Controls.Add(Me.pan5)
        Me.Controls.Add(Me.pan1)
        Me.Controls.Add(Me.pan4)
        Me.Controls.Add(Me.pan3)
        Me.Controls.Add(Me.pan2)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Controls.Add(Me.Panel1)
        Me.Font = Nothing
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmOptions"
        Me.Panel1.ResumeLayout(False)
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        Me.TableLayoutPanel2.ResumeLayout(False)
        Me.TableLayoutPanel2.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pan1.ResumeLayout(False)
        Me.pan1.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.pan2.ResumeLayout(False)
        Me.pan2.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.pan4.ResumeLayout(False)
        Me.pan4.PerformLayout()
        Me.grpReplacements.ResumeLayout(False)
        Me.grpReplacements.PerformLayout()
        Me.pan3.ResumeLayout(False)
        Me.pan3.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.pan5.ResumeLayout(False)
        Me.pan5.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.pan6.ResumeLayout(False)
        Me.pan6.PerformLayout()
        Me.grpShortcuts.ResumeLayout(False)
        Me.TableLayoutPanel3.ResumeLayout(False)
        Me.TableLayoutPanel3.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

    Public Sub New()
        InitializeComponent()
    End Sub

    Private SaveBackColor As System.Drawing.Color
    Private SaveFirstChangeLanguage As String
    Private strOLD_FixedText As String
    Private strOLD_GlobalVariable As String
    Private strOLD_OwnFunctionname As String
    Private strOLD_UseDoUntil As String
    Private strOLD_UseDoWhile As String
    Private strOLD_UseFixedTitel As String
    Private strOLD_UseGlobalVaraiable As String
    Private strOLD_UseOwnFunctionname As String
    Private strOLD_UseReplacement As String
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents TableLayoutPanel2 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents TableLayoutPanel3 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents btnApply As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents btnInfo As System.Windows.Forms.Button
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents cbo1 As MTGCComboBox
    Friend WithEvents cbo2 As MTGCComboBox
    Friend WithEvents cbo3 As MTGCComboBox
    Friend WithEvents chkDoUntil As System.Windows.Forms.RadioButton
    Friend WithEvents chkDoWhile As System.Windows.Forms.RadioButton
    Friend WithEvents chkFixedTitel As System.Windows.Forms.CheckBox
    Friend WithEvents chkUseVariable As System.Windows.Forms.CheckBox
    Friend WithEvents cmbPrgLanguage As MTGCComboBox
    Friend WithEvents grpShortcuts As System.Windows.Forms.GroupBox
    Friend WithEvents opJalriTia As System.Windows.Forms.RadioButton
    Friend WithEvents pan1 As System.Windows.Forms.Panel
    Friend WithEvents pan2 As System.Windows.Forms.Panel
    Friend WithEvents pan3 As System.Windows.Forms.Panel
    Friend WithEvents pan4 As System.Windows.Forms.Panel
    Friend WithEvents pan5 As System.Windows.Forms.Panel
    Friend WithEvents pan6 As System.Windows.Forms.Panel
    Friend WithEvents tglBtn1 As System.Windows.Forms.CheckBox
    Friend WithEvents tglBtn2 As System.Windows.Forms.CheckBox
    Friend WithEvents tglBtn3 As System.Windows.Forms.CheckBox
    Friend WithEvents tglBtn4 As System.Windows.Forms.CheckBox
    Friend WithEvents tglBtn5 As System.Windows.Forms.CheckBox
    Friend WithEvents tglBtn6 As System.Windows.Forms.CheckBox
    Friend WithEvents txtFixedTitel As System.Windows.Forms.TextBox
    Friend WithEvents txtVariable As System.Windows.Forms.TextBox
End Class
