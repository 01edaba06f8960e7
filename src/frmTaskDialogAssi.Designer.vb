<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmTaskDialogAssi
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmTaskDialogAssi))
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.btnOptions = New System.Windows.Forms.Button
        Me.btnInfo = New System.Windows.Forms.Button
        Me.btnCancel = New System.Windows.Forms.Button
        Me.cmdCopy = New System.Windows.Forms.Button
        Me.btnInsert = New System.Windows.Forms.Button
        Me.btnTest = New System.Windows.Forms.Button
        Me.grpButtons = New System.Windows.Forms.GroupBox
        Me.chkBtnClose = New System.Windows.Forms.CheckBox
        Me.chkBtnRetry = New System.Windows.Forms.CheckBox
        Me.chkBtnCancel = New System.Windows.Forms.CheckBox
        Me.chkBtnNo = New System.Windows.Forms.CheckBox
        Me.chkBtnYes = New System.Windows.Forms.CheckBox
        Me.chkBtnOK = New System.Windows.Forms.CheckBox
        Me.grpSymbols = New System.Windows.Forms.GroupBox
        Me.picShieldGrey = New System.Windows.Forms.PictureBox
        Me.picShieldOK = New System.Windows.Forms.PictureBox
        Me.picShieldGradient = New System.Windows.Forms.PictureBox
        Me.picShieldError = New System.Windows.Forms.PictureBox
        Me.picShieldWarning = New System.Windows.Forms.PictureBox
        Me.picShieldIcon = New System.Windows.Forms.PictureBox
        Me.picApplication = New System.Windows.Forms.PictureBox
        Me.opShieldGray = New System.Windows.Forms.RadioButton
        Me.opShieldOK = New System.Windows.Forms.RadioButton
        Me.opShieldWarning = New System.Windows.Forms.RadioButton
        Me.opShieldError = New System.Windows.Forms.RadioButton
        Me.opShieldGradient = New System.Windows.Forms.RadioButton
        Me.opShieldIcon = New System.Windows.Forms.RadioButton
        Me.opApplication = New System.Windows.Forms.RadioButton
        Me.opInformation = New System.Windows.Forms.RadioButton
        Me.opExclamation = New System.Windows.Forms.RadioButton
        Me.PicAusrufezeichen = New System.Windows.Forms.PictureBox
        Me.PicFragezeichen = New System.Windows.Forms.PictureBox
        Me.opQuestion = New System.Windows.Forms.RadioButton
        Me.opCritical = New System.Windows.Forms.RadioButton
        Me.opWithout = New System.Windows.Forms.RadioButton
        Me.PicStop = New System.Windows.Forms.PictureBox
        Me.PicInfo = New System.Windows.Forms.PictureBox
        Me.grpResult = New System.Windows.Forms.GroupBox
        Me.opIfElse = New System.Windows.Forms.RadioButton
        Me.opSelectCase = New System.Windows.Forms.RadioButton
        Me.cboErgebnis = New MTGCComboBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.txtContent1 = New System.Windows.Forms.TextBox
        Me.txtContent2 = New System.Windows.Forms.TextBox
        Me.txtMain2 = New System.Windows.Forms.TextBox
        Me.txtMain1 = New System.Windows.Forms.TextBox
        Me.txtTitel = New System.Windows.Forms.TextBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.LinkLabel1 = New System.Windows.Forms.LinkLabel
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Panel1.SuspendLayout()
        Me.grpButtons.SuspendLayout()
        Me.grpSymbols.SuspendLayout()
        CType(Me.picShieldGrey, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picShieldOK, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picShieldGradient, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picShieldError, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picShieldWarning, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picShieldIcon, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picApplication, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicAusrufezeichen, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicFragezeichen, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicStop, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicInfo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpResult.SuspendLayout()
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
        Me.Panel1.Controls.Add(Me.btnTest)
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
        'btnTest
        '
        Me.btnTest.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.btnTest, "btnTest")
        Me.btnTest.Name = "btnTest"
        Me.btnTest.UseVisualStyleBackColor = False
        '
        'grpButtons
        '
        Me.grpButtons.Controls.Add(Me.chkBtnClose)
        Me.grpButtons.Controls.Add(Me.chkBtnRetry)
        Me.grpButtons.Controls.Add(Me.chkBtnCancel)
        Me.grpButtons.Controls.Add(Me.chkBtnNo)
        Me.grpButtons.Controls.Add(Me.chkBtnYes)
        Me.grpButtons.Controls.Add(Me.chkBtnOK)
        resources.ApplyResources(Me.grpButtons, "grpButtons")
        Me.grpButtons.Name = "grpButtons"
        Me.grpButtons.TabStop = False
        '
        'chkBtnClose
        '
        resources.ApplyResources(Me.chkBtnClose, "chkBtnClose")
        Me.chkBtnClose.Name = "chkBtnClose"
        Me.chkBtnClose.UseVisualStyleBackColor = True
        '
        'chkBtnRetry
        '
        resources.ApplyResources(Me.chkBtnRetry, "chkBtnRetry")
        Me.chkBtnRetry.Name = "chkBtnRetry"
        Me.chkBtnRetry.UseVisualStyleBackColor = True
        '
        'chkBtnCancel
        '
        resources.ApplyResources(Me.chkBtnCancel, "chkBtnCancel")
        Me.chkBtnCancel.Name = "chkBtnCancel"
        Me.chkBtnCancel.UseVisualStyleBackColor = True
        '
        'chkBtnNo
        '
        resources.ApplyResources(Me.chkBtnNo, "chkBtnNo")
        Me.chkBtnNo.Name = "chkBtnNo"
        Me.chkBtnNo.UseVisualStyleBackColor = True
        '
        'chkBtnYes
        '
        resources.ApplyResources(Me.chkBtnYes, "chkBtnYes")
        Me.chkBtnYes.Name = "chkBtnYes"
        Me.chkBtnYes.UseVisualStyleBackColor = True
        '
        'chkBtnOK
        '
        resources.ApplyResources(Me.chkBtnOK, "chkBtnOK")
        Me.chkBtnOK.Name = "chkBtnOK"
        Me.chkBtnOK.UseVisualStyleBackColor = True
        '
        'grpSymbols
        '
        Me.grpSymbols.Controls.Add(Me.picShieldGrey)
        Me.grpSymbols.Controls.Add(Me.picShieldOK)
        Me.grpSymbols.Controls.Add(Me.picShieldGradient)
        Me.grpSymbols.Controls.Add(Me.picShieldError)
        Me.grpSymbols.Controls.Add(Me.picShieldWarning)
        Me.grpSymbols.Controls.Add(Me.picShieldIcon)
        Me.grpSymbols.Controls.Add(Me.picApplication)
        Me.grpSymbols.Controls.Add(Me.opShieldGray)
        Me.grpSymbols.Controls.Add(Me.opShieldOK)
        Me.grpSymbols.Controls.Add(Me.opShieldWarning)
        Me.grpSymbols.Controls.Add(Me.opShieldError)
        Me.grpSymbols.Controls.Add(Me.opShieldGradient)
        Me.grpSymbols.Controls.Add(Me.opShieldIcon)
        Me.grpSymbols.Controls.Add(Me.opApplication)
        Me.grpSymbols.Controls.Add(Me.opInformation)
        Me.grpSymbols.Controls.Add(Me.opExclamation)
        Me.grpSymbols.Controls.Add(Me.PicAusrufezeichen)
        Me.grpSymbols.Controls.Add(Me.PicFragezeichen)
        Me.grpSymbols.Controls.Add(Me.opQuestion)
        Me.grpSymbols.Controls.Add(Me.opCritical)
        Me.grpSymbols.Controls.Add(Me.opWithout)
        Me.grpSymbols.Controls.Add(Me.PicStop)
        Me.grpSymbols.Controls.Add(Me.PicInfo)
        resources.ApplyResources(Me.grpSymbols, "grpSymbols")
        Me.grpSymbols.Name = "grpSymbols"
        Me.grpSymbols.TabStop = False
        '
        'picShieldGrey
        '
        Me.picShieldGrey.Image = My.Resources.Resources.ShieldGrey
        resources.ApplyResources(Me.picShieldGrey, "picShieldGrey")
        Me.picShieldGrey.Name = "picShieldGrey"
        Me.picShieldGrey.TabStop = False
        '
        'picShieldOK
        '
        Me.picShieldOK.Image = My.Resources.Resources.ShieldOK
        resources.ApplyResources(Me.picShieldOK, "picShieldOK")
        Me.picShieldOK.Name = "picShieldOK"
        Me.picShieldOK.TabStop = False
        '
        'picShieldGradient
        '
        Me.picShieldGradient.Image = My.Resources.Resources.ShieldGradient
        resources.ApplyResources(Me.picShieldGradient, "picShieldGradient")
        Me.picShieldGradient.Name = "picShieldGradient"
        Me.picShieldGradient.TabStop = False
        '
        'picShieldError
        '
        Me.picShieldError.Image = My.Resources.Resources.ShieldError
        resources.ApplyResources(Me.picShieldError, "picShieldError")
        Me.picShieldError.Name = "picShieldError"
        Me.picShieldError.TabStop = False
        '
        'picShieldWarning
        '
        Me.picShieldWarning.Image = My.Resources.Resources.ShieldWarning
        resources.ApplyResources(Me.picShieldWarning, "picShieldWarning")
        Me.picShieldWarning.Name = "picShieldWarning"
        Me.picShieldWarning.TabStop = False
        '
        'picShieldIcon
        '
        Me.picShieldIcon.Image = My.Resources.Resources.Shield
        resources.ApplyResources(Me.picShieldIcon, "picShieldIcon")
        Me.picShieldIcon.Name = "picShieldIcon"
        Me.picShieldIcon.TabStop = False
        '
        'picApplication
        '
        Me.picApplication.Image = My.Resources.Resources.Application
        resources.ApplyResources(Me.picApplication, "picApplication")
        Me.picApplication.Name = "picApplication"
        Me.picApplication.TabStop = False
        '
        'opShieldGray
        '
        resources.ApplyResources(Me.opShieldGray, "opShieldGray")
        Me.opShieldGray.Name = "opShieldGray"
        Me.opShieldGray.TabStop = True
        Me.opShieldGray.UseVisualStyleBackColor = True
        '
        'opShieldOK
        '
        resources.ApplyResources(Me.opShieldOK, "opShieldOK")
        Me.opShieldOK.Name = "opShieldOK"
        Me.opShieldOK.TabStop = True
        Me.opShieldOK.UseVisualStyleBackColor = True
        '
        'opShieldWarning
        '
        resources.ApplyResources(Me.opShieldWarning, "opShieldWarning")
        Me.opShieldWarning.Name = "opShieldWarning"
        Me.opShieldWarning.TabStop = True
        Me.opShieldWarning.UseVisualStyleBackColor = True
        '
        'opShieldError
        '
        resources.ApplyResources(Me.opShieldError, "opShieldError")
        Me.opShieldError.Name = "opShieldError"
        Me.opShieldError.TabStop = True
        Me.opShieldError.UseVisualStyleBackColor = True
        '
        'opShieldGradient
        '
        resources.ApplyResources(Me.opShieldGradient, "opShieldGradient")
        Me.opShieldGradient.Name = "opShieldGradient"
        Me.opShieldGradient.TabStop = True
        Me.opShieldGradient.UseVisualStyleBackColor = True
        '
        'opShieldIcon
        '
        resources.ApplyResources(Me.opShieldIcon, "opShieldIcon")
        Me.opShieldIcon.Name = "opShieldIcon"
        Me.opShieldIcon.TabStop = True
        Me.opShieldIcon.UseVisualStyleBackColor = True
        '
        'opApplication
        '
        resources.ApplyResources(Me.opApplication, "opApplication")
        Me.opApplication.Name = "opApplication"
        Me.opApplication.TabStop = True
        Me.opApplication.UseVisualStyleBackColor = True
        '
        'opInformation
        '
        resources.ApplyResources(Me.opInformation, "opInformation")
        Me.opInformation.Name = "opInformation"
        Me.opInformation.TabStop = True
        Me.opInformation.UseVisualStyleBackColor = True
        '
        'opExclamation
        '
        resources.ApplyResources(Me.opExclamation, "opExclamation")
        Me.opExclamation.Name = "opExclamation"
        Me.opExclamation.TabStop = True
        Me.opExclamation.UseVisualStyleBackColor = True
        '
        'PicAusrufezeichen
        '
        Me.PicAusrufezeichen.Image = My.Resources.Resources.Ausrufezeichen
        resources.ApplyResources(Me.PicAusrufezeichen, "PicAusrufezeichen")
        Me.PicAusrufezeichen.Name = "PicAusrufezeichen"
        Me.PicAusrufezeichen.TabStop = False
        '
        'PicFragezeichen
        '
        Me.PicFragezeichen.Image = My.Resources.Resources.Fragezeichen
        resources.ApplyResources(Me.PicFragezeichen, "PicFragezeichen")
        Me.PicFragezeichen.Name = "PicFragezeichen"
        Me.PicFragezeichen.TabStop = False
        '
        'opQuestion
        '
        resources.ApplyResources(Me.opQuestion, "opQuestion")
        Me.opQuestion.Name = "opQuestion"
        Me.opQuestion.TabStop = True
        Me.opQuestion.UseVisualStyleBackColor = True
        '
        'opCritical
        '
        resources.ApplyResources(Me.opCritical, "opCritical")
        Me.opCritical.Name = "opCritical"
        Me.opCritical.TabStop = True
        Me.opCritical.UseVisualStyleBackColor = True
        '
        'opWithout
        '
        resources.ApplyResources(Me.opWithout, "opWithout")
        Me.opWithout.Name = "opWithout"
        Me.opWithout.TabStop = True
        Me.opWithout.UseVisualStyleBackColor = True
        '
        'PicStop
        '
        Me.PicStop.Image = My.Resources.Resources.Kritisch
        resources.ApplyResources(Me.PicStop, "PicStop")
        Me.PicStop.Name = "PicStop"
        Me.PicStop.TabStop = False
        '
        'PicInfo
        '
        Me.PicInfo.Image = My.Resources.Resources.Info
        resources.ApplyResources(Me.PicInfo, "PicInfo")
        Me.PicInfo.Name = "PicInfo"
        Me.PicInfo.TabStop = False
        '
        'grpResult
        '
        Me.grpResult.Controls.Add(Me.opIfElse)
        Me.grpResult.Controls.Add(Me.opSelectCase)
        Me.grpResult.Controls.Add(Me.cboErgebnis)
        Me.grpResult.Controls.Add(Me.Label1)
        resources.ApplyResources(Me.grpResult, "grpResult")
        Me.grpResult.Name = "grpResult"
        Me.grpResult.TabStop = False
        '
        'opIfElse
        '
        resources.ApplyResources(Me.opIfElse, "opIfElse")
        Me.opIfElse.Name = "opIfElse"
        Me.opIfElse.TabStop = True
        Me.opIfElse.UseVisualStyleBackColor = True
        '
        'opSelectCase
        '
        resources.ApplyResources(Me.opSelectCase, "opSelectCase")
        Me.opSelectCase.Name = "opSelectCase"
        Me.opSelectCase.TabStop = True
        Me.opSelectCase.UseVisualStyleBackColor = True
        '
        'cboErgebnis
        '
        Me.cboErgebnis.BorderStyle = CType(0, MTGCComboBox.TipiBordi)
        Me.cboErgebnis.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.cboErgebnis.ColumnNum = 2
        Me.cboErgebnis.ColumnWidth = "210;0"
        Me.cboErgebnis.DisplayMember = "Text"
        Me.cboErgebnis.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cboErgebnis.DropDownBackColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(238, Byte), Integer))
        Me.cboErgebnis.DropDownForeColor = System.Drawing.Color.Black
        Me.cboErgebnis.DropDownStyle = CType(0, MTGCComboBox.CustomDropDownStyle)
        Me.cboErgebnis.DropDownWidth = 210
        Me.cboErgebnis.GridLineColor = System.Drawing.Color.LightGray
        Me.cboErgebnis.GridLineHorizontal = False
        Me.cboErgebnis.GridLineVertical = True
        Me.cboErgebnis.LoadingType = CType(0, MTGCComboBox.CaricamentoCombo)
        resources.ApplyResources(Me.cboErgebnis, "cboErgebnis")
        Me.cboErgebnis.ManagingFastMouseMoving = True
        Me.cboErgebnis.ManagingFastMouseMovingInterval = 30
        Me.cboErgebnis.Name = "cboErgebnis"
        '
        'Label1
        '
        resources.ApplyResources(Me.Label1, "Label1")
        Me.Label1.Name = "Label1"
        '
        'Label2
        '
        resources.ApplyResources(Me.Label2, "Label2")
        Me.Label2.Name = "Label2"
        '
        'Label3
        '
        resources.ApplyResources(Me.Label3, "Label3")
        Me.Label3.Name = "Label3"
        '
        'Label4
        '
        resources.ApplyResources(Me.Label4, "Label4")
        Me.Label4.Name = "Label4"
        '
        'Label5
        '
        resources.ApplyResources(Me.Label5, "Label5")
        Me.Label5.Name = "Label5"
        '
        'Label6
        '
        resources.ApplyResources(Me.Label6, "Label6")
        Me.Label6.Name = "Label6"
        '
        'txtContent1
        '
        resources.ApplyResources(Me.txtContent1, "txtContent1")
        Me.txtContent1.Name = "txtContent1"
        '
        'txtContent2
        '
        resources.ApplyResources(Me.txtContent2, "txtContent2")
        Me.txtContent2.Name = "txtContent2"
        '
        'txtMain2
        '
        resources.ApplyResources(Me.txtMain2, "txtMain2")
        Me.txtMain2.Name = "txtMain2"
        '
        'txtMain1
        '
        resources.ApplyResources(Me.txtMain1, "txtMain1")
        Me.txtMain1.Name = "txtMain1"
        '
        'txtTitel
        '
        resources.ApplyResources(Me.txtTitel, "txtTitel")
        Me.txtTitel.Name = "txtTitel"
        '
        'Label7
        '
        resources.ApplyResources(Me.Label7, "Label7")
        Me.Label7.Name = "Label7"
        '
        'LinkLabel1
        '
        resources.ApplyResources(Me.LinkLabel1, "LinkLabel1")
        Me.LinkLabel1.Name = "LinkLabel1"
        Me.LinkLabel1.TabStop = True
        '
        'Label8
        '
        resources.ApplyResources(Me.Label8, "Label8")
        Me.Label8.Name = "Label8"
        '
        'Label9
        '
        resources.ApplyResources(Me.Label9, "Label9")
        Me.Label9.Name = "Label9"
        '
        'frmTaskDialogAssi
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.LinkLabel1)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.txtTitel)
        Me.Controls.Add(Me.txtContent1)
        Me.Controls.Add(Me.txtContent2)
        Me.Controls.Add(Me.txtMain2)
        Me.Controls.Add(Me.txtMain1)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.grpResult)
        Me.Controls.Add(Me.grpSymbols)
        Me.Controls.Add(Me.grpButtons)
        Me.Controls.Add(Me.Panel1)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmTaskDialogAssi"
        Me.Panel1.ResumeLayout(False)
        Me.grpButtons.ResumeLayout(False)
        Me.grpButtons.PerformLayout()
        Me.grpSymbols.ResumeLayout(False)
        Me.grpSymbols.PerformLayout()
        CType(Me.picShieldGrey, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picShieldOK, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picShieldGradient, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picShieldError, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picShieldWarning, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picShieldIcon, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picApplication, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicAusrufezeichen, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicFragezeichen, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicStop, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicInfo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpResult.ResumeLayout(False)
        Me.grpResult.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents cmdCopy As System.Windows.Forms.Button
    Friend WithEvents btnInsert As System.Windows.Forms.Button
    Friend WithEvents btnTest As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents PicAusrufezeichen As System.Windows.Forms.PictureBox
    Friend WithEvents PicInfo As System.Windows.Forms.PictureBox
    Friend WithEvents PicStop As System.Windows.Forms.PictureBox
    Friend WithEvents PicFragezeichen As System.Windows.Forms.PictureBox
    Friend WithEvents grpButtons As System.Windows.Forms.GroupBox
    Friend WithEvents grpSymbols As System.Windows.Forms.GroupBox
    Friend WithEvents opInformation As System.Windows.Forms.RadioButton
    Friend WithEvents opExclamation As System.Windows.Forms.RadioButton
    Friend WithEvents opQuestion As System.Windows.Forms.RadioButton
    Friend WithEvents opCritical As System.Windows.Forms.RadioButton
    Friend WithEvents opWithout As System.Windows.Forms.RadioButton
    Friend WithEvents grpResult As System.Windows.Forms.GroupBox
    Friend WithEvents opIfElse As System.Windows.Forms.RadioButton
    Friend WithEvents opSelectCase As System.Windows.Forms.RadioButton
    Private WithEvents cboErgebnis As MTGCComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents btnInfo As System.Windows.Forms.Button
    Friend WithEvents btnOptions As System.Windows.Forms.Button
    Friend WithEvents chkBtnClose As System.Windows.Forms.CheckBox
    Friend WithEvents chkBtnRetry As System.Windows.Forms.CheckBox
    Friend WithEvents chkBtnCancel As System.Windows.Forms.CheckBox
    Friend WithEvents chkBtnNo As System.Windows.Forms.CheckBox
    Friend WithEvents chkBtnYes As System.Windows.Forms.CheckBox
    Friend WithEvents chkBtnOK As System.Windows.Forms.CheckBox
    Friend WithEvents opShieldGray As System.Windows.Forms.RadioButton
    Friend WithEvents opShieldOK As System.Windows.Forms.RadioButton
    Friend WithEvents opShieldWarning As System.Windows.Forms.RadioButton
    Friend WithEvents opShieldError As System.Windows.Forms.RadioButton
    Friend WithEvents opShieldGradient As System.Windows.Forms.RadioButton
    Friend WithEvents opShieldIcon As System.Windows.Forms.RadioButton
    Friend WithEvents opApplication As System.Windows.Forms.RadioButton
    Friend WithEvents picApplication As System.Windows.Forms.PictureBox
    Friend WithEvents picShieldGrey As System.Windows.Forms.PictureBox
    Friend WithEvents picShieldOK As System.Windows.Forms.PictureBox
    Friend WithEvents picShieldGradient As System.Windows.Forms.PictureBox
    Friend WithEvents picShieldError As System.Windows.Forms.PictureBox
    Friend WithEvents picShieldWarning As System.Windows.Forms.PictureBox
    Friend WithEvents picShieldIcon As System.Windows.Forms.PictureBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txtContent1 As System.Windows.Forms.TextBox
    Friend WithEvents txtContent2 As System.Windows.Forms.TextBox
    Friend WithEvents txtMain2 As System.Windows.Forms.TextBox
    Friend WithEvents txtMain1 As System.Windows.Forms.TextBox
    Friend WithEvents txtTitel As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents LinkLabel1 As System.Windows.Forms.LinkLabel
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
End Class
