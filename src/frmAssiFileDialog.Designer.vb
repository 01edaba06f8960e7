<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAssiFileDialog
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmAssiFileDialog))
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.btnTest = New System.Windows.Forms.Button()
        Me.btnBack = New System.Windows.Forms.Button()
        Me.btnNext = New System.Windows.Forms.Button()
        Me.btnOptions = New System.Windows.Forms.Button()
        Me.btnInfo = New System.Windows.Forms.Button()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.cmdCopy = New System.Windows.Forms.Button()
        Me.btnInsert = New System.Windows.Forms.Button()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.lblDescription2 = New System.Windows.Forms.Label()
        Me.lblDescription1 = New System.Windows.Forms.Label()
        Me.lblCaption = New System.Windows.Forms.Label()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Page6 = New System.Windows.Forms.Panel()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Page5 = New System.Windows.Forms.Panel()
        Me.PictureBox5 = New System.Windows.Forms.PictureBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Page4 = New System.Windows.Forms.Panel()
        Me.chkFolderNewFolder = New System.Windows.Forms.CheckBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.txtFolderDialogTitle = New System.Windows.Forms.TextBox()
        Me.lblFolderDialog = New System.Windows.Forms.Label()
        Me.chkFolderDialog = New System.Windows.Forms.CheckBox()
        Me.PictureBox4 = New System.Windows.Forms.PictureBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Page2 = New System.Windows.Forms.Panel()
        Me.chkOpenOCK = New System.Windows.Forms.CheckBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.txtOpenDialogTitle = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.lblOpenDialog = New System.Windows.Forms.Label()
        Me.chkOpenMultiSelect = New System.Windows.Forms.CheckBox()
        Me.chkOpenDialog = New System.Windows.Forms.CheckBox()
        Me.txtOpenDesc5 = New System.Windows.Forms.TextBox()
        Me.txtOpenFilter5 = New System.Windows.Forms.TextBox()
        Me.txtOpenDesc4 = New System.Windows.Forms.TextBox()
        Me.txtOpenFilter4 = New System.Windows.Forms.TextBox()
        Me.txtOpenDesc3 = New System.Windows.Forms.TextBox()
        Me.txtOpenFilter3 = New System.Windows.Forms.TextBox()
        Me.txtOpenDesc2 = New System.Windows.Forms.TextBox()
        Me.txtOpenFilter2 = New System.Windows.Forms.TextBox()
        Me.txtOpenDesc1 = New System.Windows.Forms.TextBox()
        Me.txtOpenFilter1 = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txtOpenFolder = New System.Windows.Forms.TextBox()
        Me.txtOpenFilename = New System.Windows.Forms.TextBox()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Page1 = New System.Windows.Forms.Panel()
        Me.lbl_P1_1 = New System.Windows.Forms.Label()
        Me.grpSelect = New System.Windows.Forms.GroupBox()
        Me.opFolder = New System.Windows.Forms.RadioButton()
        Me.opFileSave = New System.Windows.Forms.RadioButton()
        Me.opFileOpen = New System.Windows.Forms.RadioButton()
        Me.Page3 = New System.Windows.Forms.Panel()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.txtSaveDialogTitle = New System.Windows.Forms.TextBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.txtSaveExtension = New System.Windows.Forms.TextBox()
        Me.lblSaveDialog = New System.Windows.Forms.Label()
        Me.chkSaveDialog = New System.Windows.Forms.CheckBox()
        Me.txtSaveDescription5 = New System.Windows.Forms.TextBox()
        Me.txtSaveFilter5 = New System.Windows.Forms.TextBox()
        Me.txtSaveDescription4 = New System.Windows.Forms.TextBox()
        Me.txtSaveFilter4 = New System.Windows.Forms.TextBox()
        Me.txtSaveDescription3 = New System.Windows.Forms.TextBox()
        Me.txtSaveFilter3 = New System.Windows.Forms.TextBox()
        Me.txtSaveDescription2 = New System.Windows.Forms.TextBox()
        Me.txtSaveFilter2 = New System.Windows.Forms.TextBox()
        Me.txtSaveDescription1 = New System.Windows.Forms.TextBox()
        Me.txtSaveFilter1 = New System.Windows.Forms.TextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.txtSaveFolder = New System.Windows.Forms.TextBox()
        Me.txtSaveFilename = New System.Windows.Forms.TextBox()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Page6.SuspendLayout()
        Me.Page5.SuspendLayout()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Page4.SuspendLayout()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Page2.SuspendLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Page1.SuspendLayout()
        Me.grpSelect.SuspendLayout()
        Me.Page3.SuspendLayout()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.AccessibleDescription = Nothing
        Me.Panel1.AccessibleName = Nothing
        resources.ApplyResources(Me.Panel1, "Panel1")
        Me.Panel1.BackColor = System.Drawing.SystemColors.InactiveCaption
        Me.Panel1.BackgroundImage = Nothing
        Me.Panel1.Controls.Add(Me.btnTest)
        Me.Panel1.Controls.Add(Me.btnBack)
        Me.Panel1.Controls.Add(Me.btnNext)
        Me.Panel1.Controls.Add(Me.btnOptions)
        Me.Panel1.Controls.Add(Me.btnInfo)
        Me.Panel1.Controls.Add(Me.btnCancel)
        Me.Panel1.Controls.Add(Me.cmdCopy)
        Me.Panel1.Controls.Add(Me.btnInsert)
        Me.Panel1.Font = Nothing
        Me.Panel1.Name = "Panel1"
        '
        'btnTest
        '
        Me.btnTest.AccessibleDescription = Nothing
        Me.btnTest.AccessibleName = Nothing
        resources.ApplyResources(Me.btnTest, "btnTest")
        Me.btnTest.BackColor = System.Drawing.SystemColors.Control
        Me.btnTest.BackgroundImage = Nothing
        Me.btnTest.Font = Nothing
        Me.btnTest.Name = "btnTest"
        Me.btnTest.UseVisualStyleBackColor = False
        '
        'btnBack
        '
        Me.btnBack.AccessibleDescription = Nothing
        Me.btnBack.AccessibleName = Nothing
        resources.ApplyResources(Me.btnBack, "btnBack")
        Me.btnBack.BackColor = System.Drawing.SystemColors.Control
        Me.btnBack.BackgroundImage = Nothing
        Me.btnBack.Font = Nothing
        Me.btnBack.Name = "btnBack"
        Me.btnBack.UseVisualStyleBackColor = False
        '
        'btnNext
        '
        Me.btnNext.AccessibleDescription = Nothing
        Me.btnNext.AccessibleName = Nothing
        resources.ApplyResources(Me.btnNext, "btnNext")
        Me.btnNext.BackColor = System.Drawing.SystemColors.Control
        Me.btnNext.BackgroundImage = Nothing
        Me.btnNext.Font = Nothing
        Me.btnNext.Name = "btnNext"
        Me.btnNext.UseVisualStyleBackColor = False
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
        'Panel2
        '
        Me.Panel2.AccessibleDescription = Nothing
        Me.Panel2.AccessibleName = Nothing
        resources.ApplyResources(Me.Panel2, "Panel2")
        Me.Panel2.BackColor = System.Drawing.Color.White
        Me.Panel2.BackgroundImage = Nothing
        Me.Panel2.Controls.Add(Me.lblDescription2)
        Me.Panel2.Controls.Add(Me.lblDescription1)
        Me.Panel2.Controls.Add(Me.lblCaption)
        Me.Panel2.Controls.Add(Me.PictureBox1)
        Me.Panel2.Font = Nothing
        Me.Panel2.Name = "Panel2"
        '
        'lblDescription2
        '
        Me.lblDescription2.AccessibleDescription = Nothing
        Me.lblDescription2.AccessibleName = Nothing
        resources.ApplyResources(Me.lblDescription2, "lblDescription2")
        Me.lblDescription2.Name = "lblDescription2"
        '
        'lblDescription1
        '
        Me.lblDescription1.AccessibleDescription = Nothing
        Me.lblDescription1.AccessibleName = Nothing
        resources.ApplyResources(Me.lblDescription1, "lblDescription1")
        Me.lblDescription1.Name = "lblDescription1"
        '
        'lblCaption
        '
        Me.lblCaption.AccessibleDescription = Nothing
        Me.lblCaption.AccessibleName = Nothing
        resources.ApplyResources(Me.lblCaption, "lblCaption")
        Me.lblCaption.Name = "lblCaption"
        '
        'PictureBox1
        '
        Me.PictureBox1.AccessibleDescription = Nothing
        Me.PictureBox1.AccessibleName = Nothing
        resources.ApplyResources(Me.PictureBox1, "PictureBox1")
        Me.PictureBox1.BackgroundImage = Nothing
        Me.PictureBox1.Font = Nothing
        Me.PictureBox1.Image = Global.GalriRia.My.Resources.Resources.magicwand48
        Me.PictureBox1.ImageLocation = Nothing
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.TabStop = False
        '
        'Page6
        '
        Me.Page6.AccessibleDescription = Nothing
        Me.Page6.AccessibleName = Nothing
        resources.ApplyResources(Me.Page6, "Page6")
        Me.Page6.BackgroundImage = Nothing
        Me.Page6.Controls.Add(Me.Label5)
        Me.Page6.Font = Nothing
        Me.Page6.Name = "Page6"
        Me.Page6.Tag = "FormPages"
        '
        'Label5
        '
        Me.Label5.AccessibleDescription = Nothing
        Me.Label5.AccessibleName = Nothing
        resources.ApplyResources(Me.Label5, "Label5")
        Me.Label5.Font = Nothing
        Me.Label5.Name = "Label5"
        '
        'Page5
        '
        Me.Page5.AccessibleDescription = Nothing
        Me.Page5.AccessibleName = Nothing
        resources.ApplyResources(Me.Page5, "Page5")
        Me.Page5.BackgroundImage = Nothing
        Me.Page5.Controls.Add(Me.PictureBox5)
        Me.Page5.Controls.Add(Me.Label10)
        Me.Page5.Font = Nothing
        Me.Page5.Name = "Page5"
        Me.Page5.Tag = "FormPages"
        '
        'PictureBox5
        '
        Me.PictureBox5.AccessibleDescription = Nothing
        Me.PictureBox5.AccessibleName = Nothing
        resources.ApplyResources(Me.PictureBox5, "PictureBox5")
        Me.PictureBox5.BackgroundImage = Nothing
        Me.PictureBox5.Font = Nothing
        Me.PictureBox5.Image = Global.GalriRia.My.Resources.Resources.check
        Me.PictureBox5.ImageLocation = Nothing
        Me.PictureBox5.Name = "PictureBox5"
        Me.PictureBox5.TabStop = False
        '
        'Label10
        '
        Me.Label10.AccessibleDescription = Nothing
        Me.Label10.AccessibleName = Nothing
        resources.ApplyResources(Me.Label10, "Label10")
        Me.Label10.ForeColor = System.Drawing.Color.Navy
        Me.Label10.Name = "Label10"
        '
        'Page4
        '
        Me.Page4.AccessibleDescription = Nothing
        Me.Page4.AccessibleName = Nothing
        resources.ApplyResources(Me.Page4, "Page4")
        Me.Page4.BackgroundImage = Nothing
        Me.Page4.Controls.Add(Me.chkFolderNewFolder)
        Me.Page4.Controls.Add(Me.Label20)
        Me.Page4.Controls.Add(Me.txtFolderDialogTitle)
        Me.Page4.Controls.Add(Me.lblFolderDialog)
        Me.Page4.Controls.Add(Me.chkFolderDialog)
        Me.Page4.Controls.Add(Me.PictureBox4)
        Me.Page4.Controls.Add(Me.Label3)
        Me.Page4.Font = Nothing
        Me.Page4.Name = "Page4"
        Me.Page4.Tag = "FormPages"
        '
        'chkFolderNewFolder
        '
        Me.chkFolderNewFolder.AccessibleDescription = Nothing
        Me.chkFolderNewFolder.AccessibleName = Nothing
        resources.ApplyResources(Me.chkFolderNewFolder, "chkFolderNewFolder")
        Me.chkFolderNewFolder.BackgroundImage = Nothing
        Me.chkFolderNewFolder.Font = Nothing
        Me.chkFolderNewFolder.Name = "chkFolderNewFolder"
        Me.chkFolderNewFolder.UseVisualStyleBackColor = True
        '
        'Label20
        '
        Me.Label20.AccessibleDescription = Nothing
        Me.Label20.AccessibleName = Nothing
        resources.ApplyResources(Me.Label20, "Label20")
        Me.Label20.Font = Nothing
        Me.Label20.Name = "Label20"
        '
        'txtFolderDialogTitle
        '
        Me.txtFolderDialogTitle.AccessibleDescription = Nothing
        Me.txtFolderDialogTitle.AccessibleName = Nothing
        resources.ApplyResources(Me.txtFolderDialogTitle, "txtFolderDialogTitle")
        Me.txtFolderDialogTitle.BackgroundImage = Nothing
        Me.txtFolderDialogTitle.Font = Nothing
        Me.txtFolderDialogTitle.Name = "txtFolderDialogTitle"
        '
        'lblFolderDialog
        '
        Me.lblFolderDialog.AccessibleDescription = Nothing
        Me.lblFolderDialog.AccessibleName = Nothing
        resources.ApplyResources(Me.lblFolderDialog, "lblFolderDialog")
        Me.lblFolderDialog.Font = Nothing
        Me.lblFolderDialog.Name = "lblFolderDialog"
        '
        'chkFolderDialog
        '
        Me.chkFolderDialog.AccessibleDescription = Nothing
        Me.chkFolderDialog.AccessibleName = Nothing
        resources.ApplyResources(Me.chkFolderDialog, "chkFolderDialog")
        Me.chkFolderDialog.BackgroundImage = Nothing
        Me.chkFolderDialog.Font = Nothing
        Me.chkFolderDialog.Name = "chkFolderDialog"
        Me.chkFolderDialog.UseVisualStyleBackColor = True
        '
        'PictureBox4
        '
        Me.PictureBox4.AccessibleDescription = Nothing
        Me.PictureBox4.AccessibleName = Nothing
        resources.ApplyResources(Me.PictureBox4, "PictureBox4")
        Me.PictureBox4.BackgroundImage = Nothing
        Me.PictureBox4.Font = Nothing
        Me.PictureBox4.Image = Global.GalriRia.My.Resources.Resources.folder48
        Me.PictureBox4.ImageLocation = Nothing
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.TabStop = False
        '
        'Label3
        '
        Me.Label3.AccessibleDescription = Nothing
        Me.Label3.AccessibleName = Nothing
        resources.ApplyResources(Me.Label3, "Label3")
        Me.Label3.ForeColor = System.Drawing.Color.Navy
        Me.Label3.Name = "Label3"
        '
        'Page2
        '
        Me.Page2.AccessibleDescription = Nothing
        Me.Page2.AccessibleName = Nothing
        resources.ApplyResources(Me.Page2, "Page2")
        Me.Page2.BackgroundImage = Nothing
        Me.Page2.Controls.Add(Me.chkOpenOCK)
        Me.Page2.Controls.Add(Me.Label12)
        Me.Page2.Controls.Add(Me.txtOpenDialogTitle)
        Me.Page2.Controls.Add(Me.Label11)
        Me.Page2.Controls.Add(Me.lblOpenDialog)
        Me.Page2.Controls.Add(Me.chkOpenMultiSelect)
        Me.Page2.Controls.Add(Me.chkOpenDialog)
        Me.Page2.Controls.Add(Me.txtOpenDesc5)
        Me.Page2.Controls.Add(Me.txtOpenFilter5)
        Me.Page2.Controls.Add(Me.txtOpenDesc4)
        Me.Page2.Controls.Add(Me.txtOpenFilter4)
        Me.Page2.Controls.Add(Me.txtOpenDesc3)
        Me.Page2.Controls.Add(Me.txtOpenFilter3)
        Me.Page2.Controls.Add(Me.txtOpenDesc2)
        Me.Page2.Controls.Add(Me.txtOpenFilter2)
        Me.Page2.Controls.Add(Me.txtOpenDesc1)
        Me.Page2.Controls.Add(Me.txtOpenFilter1)
        Me.Page2.Controls.Add(Me.Label9)
        Me.Page2.Controls.Add(Me.Label8)
        Me.Page2.Controls.Add(Me.Label7)
        Me.Page2.Controls.Add(Me.Label4)
        Me.Page2.Controls.Add(Me.txtOpenFolder)
        Me.Page2.Controls.Add(Me.txtOpenFilename)
        Me.Page2.Controls.Add(Me.PictureBox2)
        Me.Page2.Controls.Add(Me.Label2)
        Me.Page2.Font = Nothing
        Me.Page2.Name = "Page2"
        Me.Page2.Tag = "FormPages"
        '
        'chkOpenOCK
        '
        Me.chkOpenOCK.AccessibleDescription = Nothing
        Me.chkOpenOCK.AccessibleName = Nothing
        resources.ApplyResources(Me.chkOpenOCK, "chkOpenOCK")
        Me.chkOpenOCK.BackgroundImage = Nothing
        Me.chkOpenOCK.Font = Nothing
        Me.chkOpenOCK.Name = "chkOpenOCK"
        Me.chkOpenOCK.UseVisualStyleBackColor = True
        '
        'Label12
        '
        Me.Label12.AccessibleDescription = Nothing
        Me.Label12.AccessibleName = Nothing
        resources.ApplyResources(Me.Label12, "Label12")
        Me.Label12.Font = Nothing
        Me.Label12.Name = "Label12"
        '
        'txtOpenDialogTitle
        '
        Me.txtOpenDialogTitle.AccessibleDescription = Nothing
        Me.txtOpenDialogTitle.AccessibleName = Nothing
        resources.ApplyResources(Me.txtOpenDialogTitle, "txtOpenDialogTitle")
        Me.txtOpenDialogTitle.BackgroundImage = Nothing
        Me.txtOpenDialogTitle.Font = Nothing
        Me.txtOpenDialogTitle.Name = "txtOpenDialogTitle"
        '
        'Label11
        '
        Me.Label11.AccessibleDescription = Nothing
        Me.Label11.AccessibleName = Nothing
        resources.ApplyResources(Me.Label11, "Label11")
        Me.Label11.Font = Nothing
        Me.Label11.Name = "Label11"
        '
        'lblOpenDialog
        '
        Me.lblOpenDialog.AccessibleDescription = Nothing
        Me.lblOpenDialog.AccessibleName = Nothing
        resources.ApplyResources(Me.lblOpenDialog, "lblOpenDialog")
        Me.lblOpenDialog.Font = Nothing
        Me.lblOpenDialog.Name = "lblOpenDialog"
        '
        'chkOpenMultiSelect
        '
        Me.chkOpenMultiSelect.AccessibleDescription = Nothing
        Me.chkOpenMultiSelect.AccessibleName = Nothing
        resources.ApplyResources(Me.chkOpenMultiSelect, "chkOpenMultiSelect")
        Me.chkOpenMultiSelect.BackgroundImage = Nothing
        Me.chkOpenMultiSelect.Font = Nothing
        Me.chkOpenMultiSelect.Name = "chkOpenMultiSelect"
        Me.chkOpenMultiSelect.UseVisualStyleBackColor = True
        '
        'chkOpenDialog
        '
        Me.chkOpenDialog.AccessibleDescription = Nothing
        Me.chkOpenDialog.AccessibleName = Nothing
        resources.ApplyResources(Me.chkOpenDialog, "chkOpenDialog")
        Me.chkOpenDialog.BackgroundImage = Nothing
        Me.chkOpenDialog.Font = Nothing
        Me.chkOpenDialog.Name = "chkOpenDialog"
        Me.chkOpenDialog.UseVisualStyleBackColor = True
        '
        'txtOpenDesc5
        '
        Me.txtOpenDesc5.AccessibleDescription = Nothing
        Me.txtOpenDesc5.AccessibleName = Nothing
        resources.ApplyResources(Me.txtOpenDesc5, "txtOpenDesc5")
        Me.txtOpenDesc5.BackgroundImage = Nothing
        Me.txtOpenDesc5.Font = Nothing
        Me.txtOpenDesc5.Name = "txtOpenDesc5"
        '
        'txtOpenFilter5
        '
        Me.txtOpenFilter5.AccessibleDescription = Nothing
        Me.txtOpenFilter5.AccessibleName = Nothing
        resources.ApplyResources(Me.txtOpenFilter5, "txtOpenFilter5")
        Me.txtOpenFilter5.BackgroundImage = Nothing
        Me.txtOpenFilter5.Font = Nothing
        Me.txtOpenFilter5.Name = "txtOpenFilter5"
        '
        'txtOpenDesc4
        '
        Me.txtOpenDesc4.AccessibleDescription = Nothing
        Me.txtOpenDesc4.AccessibleName = Nothing
        resources.ApplyResources(Me.txtOpenDesc4, "txtOpenDesc4")
        Me.txtOpenDesc4.BackgroundImage = Nothing
        Me.txtOpenDesc4.Font = Nothing
        Me.txtOpenDesc4.Name = "txtOpenDesc4"
        '
        'txtOpenFilter4
        '
        Me.txtOpenFilter4.AccessibleDescription = Nothing
        Me.txtOpenFilter4.AccessibleName = Nothing
        resources.ApplyResources(Me.txtOpenFilter4, "txtOpenFilter4")
        Me.txtOpenFilter4.BackgroundImage = Nothing
        Me.txtOpenFilter4.Font = Nothing
        Me.txtOpenFilter4.Name = "txtOpenFilter4"
        '
        'txtOpenDesc3
        '
        Me.txtOpenDesc3.AccessibleDescription = Nothing
        Me.txtOpenDesc3.AccessibleName = Nothing
        resources.ApplyResources(Me.txtOpenDesc3, "txtOpenDesc3")
        Me.txtOpenDesc3.BackgroundImage = Nothing
        Me.txtOpenDesc3.Font = Nothing
        Me.txtOpenDesc3.Name = "txtOpenDesc3"
        '
        'txtOpenFilter3
        '
        Me.txtOpenFilter3.AccessibleDescription = Nothing
        Me.txtOpenFilter3.AccessibleName = Nothing
        resources.ApplyResources(Me.txtOpenFilter3, "txtOpenFilter3")
        Me.txtOpenFilter3.BackgroundImage = Nothing
        Me.txtOpenFilter3.Font = Nothing
        Me.txtOpenFilter3.Name = "txtOpenFilter3"
        '
        'txtOpenDesc2
        '
        Me.txtOpenDesc2.AccessibleDescription = Nothing
        Me.txtOpenDesc2.AccessibleName = Nothing
        resources.ApplyResources(Me.txtOpenDesc2, "txtOpenDesc2")
        Me.txtOpenDesc2.BackgroundImage = Nothing
        Me.txtOpenDesc2.Font = Nothing
        Me.txtOpenDesc2.Name = "txtOpenDesc2"
        '
        'txtOpenFilter2
        '
        Me.txtOpenFilter2.AccessibleDescription = Nothing
        Me.txtOpenFilter2.AccessibleName = Nothing
        resources.ApplyResources(Me.txtOpenFilter2, "txtOpenFilter2")
        Me.txtOpenFilter2.BackgroundImage = Nothing
        Me.txtOpenFilter2.Font = Nothing
        Me.txtOpenFilter2.Name = "txtOpenFilter2"
        '
        'txtOpenDesc1
        '
        Me.txtOpenDesc1.AccessibleDescription = Nothing
        Me.txtOpenDesc1.AccessibleName = Nothing
        resources.ApplyResources(Me.txtOpenDesc1, "txtOpenDesc1")
        Me.txtOpenDesc1.BackgroundImage = Nothing
        Me.txtOpenDesc1.Font = Nothing
        Me.txtOpenDesc1.Name = "txtOpenDesc1"
        '
        'txtOpenFilter1
        '
        Me.txtOpenFilter1.AccessibleDescription = Nothing
        Me.txtOpenFilter1.AccessibleName = Nothing
        resources.ApplyResources(Me.txtOpenFilter1, "txtOpenFilter1")
        Me.txtOpenFilter1.BackgroundImage = Nothing
        Me.txtOpenFilter1.Font = Nothing
        Me.txtOpenFilter1.Name = "txtOpenFilter1"
        '
        'Label9
        '
        Me.Label9.AccessibleDescription = Nothing
        Me.Label9.AccessibleName = Nothing
        resources.ApplyResources(Me.Label9, "Label9")
        Me.Label9.Font = Nothing
        Me.Label9.Name = "Label9"
        '
        'Label8
        '
        Me.Label8.AccessibleDescription = Nothing
        Me.Label8.AccessibleName = Nothing
        resources.ApplyResources(Me.Label8, "Label8")
        Me.Label8.Font = Nothing
        Me.Label8.Name = "Label8"
        '
        'Label7
        '
        Me.Label7.AccessibleDescription = Nothing
        Me.Label7.AccessibleName = Nothing
        resources.ApplyResources(Me.Label7, "Label7")
        Me.Label7.Font = Nothing
        Me.Label7.Name = "Label7"
        '
        'Label4
        '
        Me.Label4.AccessibleDescription = Nothing
        Me.Label4.AccessibleName = Nothing
        resources.ApplyResources(Me.Label4, "Label4")
        Me.Label4.Font = Nothing
        Me.Label4.Name = "Label4"
        '
        'txtOpenFolder
        '
        Me.txtOpenFolder.AccessibleDescription = Nothing
        Me.txtOpenFolder.AccessibleName = Nothing
        resources.ApplyResources(Me.txtOpenFolder, "txtOpenFolder")
        Me.txtOpenFolder.BackgroundImage = Nothing
        Me.txtOpenFolder.Font = Nothing
        Me.txtOpenFolder.Name = "txtOpenFolder"
        '
        'txtOpenFilename
        '
        Me.txtOpenFilename.AccessibleDescription = Nothing
        Me.txtOpenFilename.AccessibleName = Nothing
        resources.ApplyResources(Me.txtOpenFilename, "txtOpenFilename")
        Me.txtOpenFilename.BackgroundImage = Nothing
        Me.txtOpenFilename.Font = Nothing
        Me.txtOpenFilename.Name = "txtOpenFilename"
        '
        'PictureBox2
        '
        Me.PictureBox2.AccessibleDescription = Nothing
        Me.PictureBox2.AccessibleName = Nothing
        resources.ApplyResources(Me.PictureBox2, "PictureBox2")
        Me.PictureBox2.BackgroundImage = Nothing
        Me.PictureBox2.Font = Nothing
        Me.PictureBox2.Image = Global.GalriRia.My.Resources.Resources.folder_document
        Me.PictureBox2.ImageLocation = Nothing
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.TabStop = False
        '
        'Label2
        '
        Me.Label2.AccessibleDescription = Nothing
        Me.Label2.AccessibleName = Nothing
        resources.ApplyResources(Me.Label2, "Label2")
        Me.Label2.ForeColor = System.Drawing.Color.Navy
        Me.Label2.Name = "Label2"
        '
        'Page1
        '
        Me.Page1.AccessibleDescription = Nothing
        Me.Page1.AccessibleName = Nothing
        resources.ApplyResources(Me.Page1, "Page1")
        Me.Page1.BackgroundImage = Nothing
        Me.Page1.Controls.Add(Me.lbl_P1_1)
        Me.Page1.Controls.Add(Me.grpSelect)
        Me.Page1.Font = Nothing
        Me.Page1.Name = "Page1"
        Me.Page1.Tag = "FormPages"
        '
        'lbl_P1_1
        '
        Me.lbl_P1_1.AccessibleDescription = Nothing
        Me.lbl_P1_1.AccessibleName = Nothing
        resources.ApplyResources(Me.lbl_P1_1, "lbl_P1_1")
        Me.lbl_P1_1.Name = "lbl_P1_1"
        '
        'grpSelect
        '
        Me.grpSelect.AccessibleDescription = Nothing
        Me.grpSelect.AccessibleName = Nothing
        resources.ApplyResources(Me.grpSelect, "grpSelect")
        Me.grpSelect.BackgroundImage = Nothing
        Me.grpSelect.Controls.Add(Me.opFolder)
        Me.grpSelect.Controls.Add(Me.opFileSave)
        Me.grpSelect.Controls.Add(Me.opFileOpen)
        Me.grpSelect.Font = Nothing
        Me.grpSelect.Name = "grpSelect"
        Me.grpSelect.TabStop = False
        '
        'opFolder
        '
        Me.opFolder.AccessibleDescription = Nothing
        Me.opFolder.AccessibleName = Nothing
        resources.ApplyResources(Me.opFolder, "opFolder")
        Me.opFolder.BackgroundImage = Nothing
        Me.opFolder.Font = Nothing
        Me.opFolder.Name = "opFolder"
        Me.opFolder.TabStop = True
        Me.opFolder.UseVisualStyleBackColor = True
        '
        'opFileSave
        '
        Me.opFileSave.AccessibleDescription = Nothing
        Me.opFileSave.AccessibleName = Nothing
        resources.ApplyResources(Me.opFileSave, "opFileSave")
        Me.opFileSave.BackgroundImage = Nothing
        Me.opFileSave.Font = Nothing
        Me.opFileSave.Name = "opFileSave"
        Me.opFileSave.TabStop = True
        Me.opFileSave.UseVisualStyleBackColor = True
        '
        'opFileOpen
        '
        Me.opFileOpen.AccessibleDescription = Nothing
        Me.opFileOpen.AccessibleName = Nothing
        resources.ApplyResources(Me.opFileOpen, "opFileOpen")
        Me.opFileOpen.BackgroundImage = Nothing
        Me.opFileOpen.Font = Nothing
        Me.opFileOpen.Name = "opFileOpen"
        Me.opFileOpen.TabStop = True
        Me.opFileOpen.UseVisualStyleBackColor = True
        '
        'Page3
        '
        Me.Page3.AccessibleDescription = Nothing
        Me.Page3.AccessibleName = Nothing
        resources.ApplyResources(Me.Page3, "Page3")
        Me.Page3.BackgroundImage = Nothing
        Me.Page3.Controls.Add(Me.Label19)
        Me.Page3.Controls.Add(Me.txtSaveDialogTitle)
        Me.Page3.Controls.Add(Me.Label18)
        Me.Page3.Controls.Add(Me.txtSaveExtension)
        Me.Page3.Controls.Add(Me.lblSaveDialog)
        Me.Page3.Controls.Add(Me.chkSaveDialog)
        Me.Page3.Controls.Add(Me.txtSaveDescription5)
        Me.Page3.Controls.Add(Me.txtSaveFilter5)
        Me.Page3.Controls.Add(Me.txtSaveDescription4)
        Me.Page3.Controls.Add(Me.txtSaveFilter4)
        Me.Page3.Controls.Add(Me.txtSaveDescription3)
        Me.Page3.Controls.Add(Me.txtSaveFilter3)
        Me.Page3.Controls.Add(Me.txtSaveDescription2)
        Me.Page3.Controls.Add(Me.txtSaveFilter2)
        Me.Page3.Controls.Add(Me.txtSaveDescription1)
        Me.Page3.Controls.Add(Me.txtSaveFilter1)
        Me.Page3.Controls.Add(Me.Label14)
        Me.Page3.Controls.Add(Me.Label15)
        Me.Page3.Controls.Add(Me.Label16)
        Me.Page3.Controls.Add(Me.Label17)
        Me.Page3.Controls.Add(Me.txtSaveFolder)
        Me.Page3.Controls.Add(Me.txtSaveFilename)
        Me.Page3.Controls.Add(Me.PictureBox3)
        Me.Page3.Controls.Add(Me.Label1)
        Me.Page3.Font = Nothing
        Me.Page3.Name = "Page3"
        Me.Page3.Tag = "FormPages"
        '
        'Label19
        '
        Me.Label19.AccessibleDescription = Nothing
        Me.Label19.AccessibleName = Nothing
        resources.ApplyResources(Me.Label19, "Label19")
        Me.Label19.Font = Nothing
        Me.Label19.Name = "Label19"
        '
        'txtSaveDialogTitle
        '
        Me.txtSaveDialogTitle.AccessibleDescription = Nothing
        Me.txtSaveDialogTitle.AccessibleName = Nothing
        resources.ApplyResources(Me.txtSaveDialogTitle, "txtSaveDialogTitle")
        Me.txtSaveDialogTitle.BackgroundImage = Nothing
        Me.txtSaveDialogTitle.Font = Nothing
        Me.txtSaveDialogTitle.Name = "txtSaveDialogTitle"
        '
        'Label18
        '
        Me.Label18.AccessibleDescription = Nothing
        Me.Label18.AccessibleName = Nothing
        resources.ApplyResources(Me.Label18, "Label18")
        Me.Label18.Font = Nothing
        Me.Label18.Name = "Label18"
        '
        'txtSaveExtension
        '
        Me.txtSaveExtension.AccessibleDescription = Nothing
        Me.txtSaveExtension.AccessibleName = Nothing
        resources.ApplyResources(Me.txtSaveExtension, "txtSaveExtension")
        Me.txtSaveExtension.BackgroundImage = Nothing
        Me.txtSaveExtension.Font = Nothing
        Me.txtSaveExtension.Name = "txtSaveExtension"
        '
        'lblSaveDialog
        '
        Me.lblSaveDialog.AccessibleDescription = Nothing
        Me.lblSaveDialog.AccessibleName = Nothing
        resources.ApplyResources(Me.lblSaveDialog, "lblSaveDialog")
        Me.lblSaveDialog.Font = Nothing
        Me.lblSaveDialog.Name = "lblSaveDialog"
        '
        'chkSaveDialog
        '
        Me.chkSaveDialog.AccessibleDescription = Nothing
        Me.chkSaveDialog.AccessibleName = Nothing
        resources.ApplyResources(Me.chkSaveDialog, "chkSaveDialog")
        Me.chkSaveDialog.BackgroundImage = Nothing
        Me.chkSaveDialog.Font = Nothing
        Me.chkSaveDialog.Name = "chkSaveDialog"
        Me.chkSaveDialog.UseVisualStyleBackColor = True
        '
        'txtSaveDescription5
        '
        Me.txtSaveDescription5.AccessibleDescription = Nothing
        Me.txtSaveDescription5.AccessibleName = Nothing
        resources.ApplyResources(Me.txtSaveDescription5, "txtSaveDescription5")
        Me.txtSaveDescription5.BackgroundImage = Nothing
        Me.txtSaveDescription5.Font = Nothing
        Me.txtSaveDescription5.Name = "txtSaveDescription5"
        '
        'txtSaveFilter5
        '
        Me.txtSaveFilter5.AccessibleDescription = Nothing
        Me.txtSaveFilter5.AccessibleName = Nothing
        resources.ApplyResources(Me.txtSaveFilter5, "txtSaveFilter5")
        Me.txtSaveFilter5.BackgroundImage = Nothing
        Me.txtSaveFilter5.Font = Nothing
        Me.txtSaveFilter5.Name = "txtSaveFilter5"
        '
        'txtSaveDescription4
        '
        Me.txtSaveDescription4.AccessibleDescription = Nothing
        Me.txtSaveDescription4.AccessibleName = Nothing
        resources.ApplyResources(Me.txtSaveDescription4, "txtSaveDescription4")
        Me.txtSaveDescription4.BackgroundImage = Nothing
        Me.txtSaveDescription4.Font = Nothing
        Me.txtSaveDescription4.Name = "txtSaveDescription4"
        '
        'txtSaveFilter4
        '
        Me.txtSaveFilter4.AccessibleDescription = Nothing
        Me.txtSaveFilter4.AccessibleName = Nothing
        resources.ApplyResources(Me.txtSaveFilter4, "txtSaveFilter4")
        Me.txtSaveFilter4.BackgroundImage = Nothing
        Me.txtSaveFilter4.Font = Nothing
        Me.txtSaveFilter4.Name = "txtSaveFilter4"
        '
        'txtSaveDescription3
        '
        Me.txtSaveDescription3.AccessibleDescription = Nothing
        Me.txtSaveDescription3.AccessibleName = Nothing
        resources.ApplyResources(Me.txtSaveDescription3, "txtSaveDescription3")
        Me.txtSaveDescription3.BackgroundImage = Nothing
        Me.txtSaveDescription3.Font = Nothing
        Me.txtSaveDescription3.Name = "txtSaveDescription3"
        '
        'txtSaveFilter3
        '
        Me.txtSaveFilter3.AccessibleDescription = Nothing
        Me.txtSaveFilter3.AccessibleName = Nothing
        resources.ApplyResources(Me.txtSaveFilter3, "txtSaveFilter3")
        Me.txtSaveFilter3.BackgroundImage = Nothing
        Me.txtSaveFilter3.Font = Nothing
        Me.txtSaveFilter3.Name = "txtSaveFilter3"
        '
        'txtSaveDescription2
        '
        Me.txtSaveDescription2.AccessibleDescription = Nothing
        Me.txtSaveDescription2.AccessibleName = Nothing
        resources.ApplyResources(Me.txtSaveDescription2, "txtSaveDescription2")
        Me.txtSaveDescription2.BackgroundImage = Nothing
        Me.txtSaveDescription2.Font = Nothing
        Me.txtSaveDescription2.Name = "txtSaveDescription2"
        '
        'txtSaveFilter2
        '
        Me.txtSaveFilter2.AccessibleDescription = Nothing
        Me.txtSaveFilter2.AccessibleName = Nothing
        resources.ApplyResources(Me.txtSaveFilter2, "txtSaveFilter2")
        Me.txtSaveFilter2.BackgroundImage = Nothing
        Me.txtSaveFilter2.Font = Nothing
        Me.txtSaveFilter2.Name = "txtSaveFilter2"
        '
        'txtSaveDescription1
        '
        Me.txtSaveDescription1.AccessibleDescription = Nothing
        Me.txtSaveDescription1.AccessibleName = Nothing
        resources.ApplyResources(Me.txtSaveDescription1, "txtSaveDescription1")
        Me.txtSaveDescription1.BackgroundImage = Nothing
        Me.txtSaveDescription1.Font = Nothing
        Me.txtSaveDescription1.Name = "txtSaveDescription1"
        '
        'txtSaveFilter1
        '
        Me.txtSaveFilter1.AccessibleDescription = Nothing
        Me.txtSaveFilter1.AccessibleName = Nothing
        resources.ApplyResources(Me.txtSaveFilter1, "txtSaveFilter1")
        Me.txtSaveFilter1.BackgroundImage = Nothing
        Me.txtSaveFilter1.Font = Nothing
        Me.txtSaveFilter1.Name = "txtSaveFilter1"
        '
        'Label14
        '
        Me.Label14.AccessibleDescription = Nothing
        Me.Label14.AccessibleName = Nothing
        resources.ApplyResources(Me.Label14, "Label14")
        Me.Label14.Font = Nothing
        Me.Label14.Name = "Label14"
        '
        'Label15
        '
        Me.Label15.AccessibleDescription = Nothing
        Me.Label15.AccessibleName = Nothing
        resources.ApplyResources(Me.Label15, "Label15")
        Me.Label15.Font = Nothing
        Me.Label15.Name = "Label15"
        '
        'Label16
        '
        Me.Label16.AccessibleDescription = Nothing
        Me.Label16.AccessibleName = Nothing
        resources.ApplyResources(Me.Label16, "Label16")
        Me.Label16.Font = Nothing
        Me.Label16.Name = "Label16"
        '
        'Label17
        '
        Me.Label17.AccessibleDescription = Nothing
        Me.Label17.AccessibleName = Nothing
        resources.ApplyResources(Me.Label17, "Label17")
        Me.Label17.Font = Nothing
        Me.Label17.Name = "Label17"
        '
        'txtSaveFolder
        '
        Me.txtSaveFolder.AccessibleDescription = Nothing
        Me.txtSaveFolder.AccessibleName = Nothing
        resources.ApplyResources(Me.txtSaveFolder, "txtSaveFolder")
        Me.txtSaveFolder.BackgroundImage = Nothing
        Me.txtSaveFolder.Font = Nothing
        Me.txtSaveFolder.Name = "txtSaveFolder"
        '
        'txtSaveFilename
        '
        Me.txtSaveFilename.AccessibleDescription = Nothing
        Me.txtSaveFilename.AccessibleName = Nothing
        resources.ApplyResources(Me.txtSaveFilename, "txtSaveFilename")
        Me.txtSaveFilename.BackgroundImage = Nothing
        Me.txtSaveFilename.Font = Nothing
        Me.txtSaveFilename.Name = "txtSaveFilename"
        '
        'PictureBox3
        '
        Me.PictureBox3.AccessibleDescription = Nothing
        Me.PictureBox3.AccessibleName = Nothing
        resources.ApplyResources(Me.PictureBox3, "PictureBox3")
        Me.PictureBox3.BackgroundImage = Nothing
        Me.PictureBox3.Font = Nothing
        Me.PictureBox3.Image = Global.GalriRia.My.Resources.Resources.diskblue
        Me.PictureBox3.ImageLocation = Nothing
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.TabStop = False
        '
        'Label1
        '
        Me.Label1.AccessibleDescription = Nothing
        Me.Label1.AccessibleName = Nothing
        resources.ApplyResources(Me.Label1, "Label1")
        Me.Label1.ForeColor = System.Drawing.Color.Navy
        Me.Label1.Name = "Label1"
        '
        'frmAssiFileDialog
        '
        Me.AccessibleDescription = Nothing
        Me.AccessibleName = Nothing
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = Nothing
        Me.Controls.Add(Me.Page3)
        Me.Controls.Add(Me.Page6)
        Me.Controls.Add(Me.Page5)
        Me.Controls.Add(Me.Page4)
        Me.Controls.Add(Me.Page2)
        Me.Controls.Add(Me.Page1)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel1)
        Me.Font = Nothing
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmAssiFileDialog"
        Me.Panel1.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Page6.ResumeLayout(False)
        Me.Page6.PerformLayout()
        Me.Page5.ResumeLayout(False)
        Me.Page5.PerformLayout()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Page4.ResumeLayout(False)
        Me.Page4.PerformLayout()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Page2.ResumeLayout(False)
        Me.Page2.PerformLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Page1.ResumeLayout(False)
        Me.Page1.PerformLayout()
        Me.grpSelect.ResumeLayout(False)
        Me.grpSelect.PerformLayout()
        Me.Page3.ResumeLayout(False)
        Me.Page3.PerformLayout()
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
    Friend WithEvents Page5 As System.Windows.Forms.Panel
    Friend WithEvents Page4 As System.Windows.Forms.Panel
    Friend WithEvents Page2 As System.Windows.Forms.Panel
    Friend WithEvents Page1 As System.Windows.Forms.Panel
    Friend WithEvents lblDescription2 As System.Windows.Forms.Label
    Friend WithEvents lblDescription1 As System.Windows.Forms.Label
    Friend WithEvents lblCaption As System.Windows.Forms.Label
    Friend WithEvents grpSelect As System.Windows.Forms.GroupBox
    Friend WithEvents opFolder As System.Windows.Forms.RadioButton
    Friend WithEvents opFileSave As System.Windows.Forms.RadioButton
    Friend WithEvents opFileOpen As System.Windows.Forms.RadioButton
    Friend WithEvents lbl_P1_1 As System.Windows.Forms.Label
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents PictureBox4 As System.Windows.Forms.PictureBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtOpenFolder As System.Windows.Forms.TextBox
    Friend WithEvents txtOpenFilename As System.Windows.Forms.TextBox
    Friend WithEvents txtOpenDesc5 As System.Windows.Forms.TextBox
    Friend WithEvents txtOpenFilter5 As System.Windows.Forms.TextBox
    Friend WithEvents txtOpenDesc4 As System.Windows.Forms.TextBox
    Friend WithEvents txtOpenFilter4 As System.Windows.Forms.TextBox
    Friend WithEvents txtOpenDesc3 As System.Windows.Forms.TextBox
    Friend WithEvents txtOpenFilter3 As System.Windows.Forms.TextBox
    Friend WithEvents txtOpenDesc2 As System.Windows.Forms.TextBox
    Friend WithEvents txtOpenFilter2 As System.Windows.Forms.TextBox
    Friend WithEvents txtOpenDesc1 As System.Windows.Forms.TextBox
    Friend WithEvents txtOpenFilter1 As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents lblOpenDialog As System.Windows.Forms.Label
    Friend WithEvents chkOpenMultiSelect As System.Windows.Forms.CheckBox
    Friend WithEvents chkOpenDialog As System.Windows.Forms.CheckBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Page3 As System.Windows.Forms.Panel
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents txtSaveExtension As System.Windows.Forms.TextBox
    Friend WithEvents lblSaveDialog As System.Windows.Forms.Label
    Friend WithEvents chkSaveDialog As System.Windows.Forms.CheckBox
    Friend WithEvents txtSaveDescription5 As System.Windows.Forms.TextBox
    Friend WithEvents txtSaveFilter5 As System.Windows.Forms.TextBox
    Friend WithEvents txtSaveDescription4 As System.Windows.Forms.TextBox
    Friend WithEvents txtSaveFilter4 As System.Windows.Forms.TextBox
    Friend WithEvents txtSaveDescription3 As System.Windows.Forms.TextBox
    Friend WithEvents txtSaveFilter3 As System.Windows.Forms.TextBox
    Friend WithEvents txtSaveDescription2 As System.Windows.Forms.TextBox
    Friend WithEvents txtSaveFilter2 As System.Windows.Forms.TextBox
    Friend WithEvents txtSaveDescription1 As System.Windows.Forms.TextBox
    Friend WithEvents txtSaveFilter1 As System.Windows.Forms.TextBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents txtSaveFolder As System.Windows.Forms.TextBox
    Friend WithEvents txtSaveFilename As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents txtOpenDialogTitle As System.Windows.Forms.TextBox
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents txtSaveDialogTitle As System.Windows.Forms.TextBox
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents txtFolderDialogTitle As System.Windows.Forms.TextBox
    Friend WithEvents lblFolderDialog As System.Windows.Forms.Label
    Friend WithEvents chkFolderDialog As System.Windows.Forms.CheckBox
    Friend WithEvents PictureBox5 As System.Windows.Forms.PictureBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents chkOpenOCK As System.Windows.Forms.CheckBox
    Friend WithEvents chkFolderNewFolder As System.Windows.Forms.CheckBox
End Class
