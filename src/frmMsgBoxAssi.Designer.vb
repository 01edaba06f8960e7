<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMsgBoxAssi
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMsgBoxAssi))
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.btnOptions = New System.Windows.Forms.Button()
        Me.btnInfo = New System.Windows.Forms.Button()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.cmdCopy = New System.Windows.Forms.Button()
        Me.btnInsert = New System.Windows.Forms.Button()
        Me.btnTest = New System.Windows.Forms.Button()
        Me.grpButtons = New System.Windows.Forms.GroupBox()
        Me.opRentryCancel = New System.Windows.Forms.RadioButton()
        Me.opYesNo = New System.Windows.Forms.RadioButton()
        Me.opYesNoCancel = New System.Windows.Forms.RadioButton()
        Me.opAbortRentryIgnore = New System.Windows.Forms.RadioButton()
        Me.opOKCancel = New System.Windows.Forms.RadioButton()
        Me.opOK = New System.Windows.Forms.RadioButton()
        Me.grpSymbols = New System.Windows.Forms.GroupBox()
        Me.opInformation = New System.Windows.Forms.RadioButton()
        Me.opExclamation = New System.Windows.Forms.RadioButton()
        Me.PicAusrufezeichen = New System.Windows.Forms.PictureBox()
        Me.PicFragezeichen = New System.Windows.Forms.PictureBox()
        Me.opQuestion = New System.Windows.Forms.RadioButton()
        Me.opCritical = New System.Windows.Forms.RadioButton()
        Me.opWithout = New System.Windows.Forms.RadioButton()
        Me.PicStop = New System.Windows.Forms.PictureBox()
        Me.PicInfo = New System.Windows.Forms.PictureBox()
        Me.grpDefaultButtons = New System.Windows.Forms.GroupBox()
        Me.opDefault3 = New System.Windows.Forms.RadioButton()
        Me.opDefault2 = New System.Windows.Forms.RadioButton()
        Me.opDefault1 = New System.Windows.Forms.RadioButton()
        Me.grpResult = New System.Windows.Forms.GroupBox()
        Me.opIfElse = New System.Windows.Forms.RadioButton()
        Me.opSelectCase = New System.Windows.Forms.RadioButton()
        Me.cboErgebnis = New MTGCComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.chkSystemModal = New System.Windows.Forms.CheckBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txtTitel = New System.Windows.Forms.TextBox()
        Me.txtMessage1 = New System.Windows.Forms.TextBox()
        Me.txtMessage2 = New System.Windows.Forms.TextBox()
        Me.txtMessage3 = New System.Windows.Forms.TextBox()
        Me.Panel1.SuspendLayout()
        Me.grpButtons.SuspendLayout()
        Me.grpSymbols.SuspendLayout()
        CType(Me.PicAusrufezeichen, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicFragezeichen, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicStop, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicInfo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpDefaultButtons.SuspendLayout()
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
        Me.grpButtons.Controls.Add(Me.opRentryCancel)
        Me.grpButtons.Controls.Add(Me.opYesNo)
        Me.grpButtons.Controls.Add(Me.opYesNoCancel)
        Me.grpButtons.Controls.Add(Me.opAbortRentryIgnore)
        Me.grpButtons.Controls.Add(Me.opOKCancel)
        Me.grpButtons.Controls.Add(Me.opOK)
        resources.ApplyResources(Me.grpButtons, "grpButtons")
        Me.grpButtons.Name = "grpButtons"
        Me.grpButtons.TabStop = False
        '
        'opRentryCancel
        '
        resources.ApplyResources(Me.opRentryCancel, "opRentryCancel")
        Me.opRentryCancel.Name = "opRentryCancel"
        Me.opRentryCancel.TabStop = True
        Me.opRentryCancel.UseVisualStyleBackColor = True
        '
        'opYesNo
        '
        resources.ApplyResources(Me.opYesNo, "opYesNo")
        Me.opYesNo.Name = "opYesNo"
        Me.opYesNo.TabStop = True
        Me.opYesNo.UseVisualStyleBackColor = True
        '
        'opYesNoCancel
        '
        resources.ApplyResources(Me.opYesNoCancel, "opYesNoCancel")
        Me.opYesNoCancel.Name = "opYesNoCancel"
        Me.opYesNoCancel.TabStop = True
        Me.opYesNoCancel.UseVisualStyleBackColor = True
        '
        'opAbortRentryIgnore
        '
        resources.ApplyResources(Me.opAbortRentryIgnore, "opAbortRentryIgnore")
        Me.opAbortRentryIgnore.Name = "opAbortRentryIgnore"
        Me.opAbortRentryIgnore.TabStop = True
        Me.opAbortRentryIgnore.UseVisualStyleBackColor = True
        '
        'opOKCancel
        '
        resources.ApplyResources(Me.opOKCancel, "opOKCancel")
        Me.opOKCancel.Name = "opOKCancel"
        Me.opOKCancel.TabStop = True
        Me.opOKCancel.UseVisualStyleBackColor = True
        '
        'opOK
        '
        resources.ApplyResources(Me.opOK, "opOK")
        Me.opOK.Name = "opOK"
        Me.opOK.TabStop = True
        Me.opOK.UseVisualStyleBackColor = True
        '
        'grpSymbols
        '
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
        'grpDefaultButtons
        '
        Me.grpDefaultButtons.Controls.Add(Me.opDefault3)
        Me.grpDefaultButtons.Controls.Add(Me.opDefault2)
        Me.grpDefaultButtons.Controls.Add(Me.opDefault1)
        resources.ApplyResources(Me.grpDefaultButtons, "grpDefaultButtons")
        Me.grpDefaultButtons.Name = "grpDefaultButtons"
        Me.grpDefaultButtons.TabStop = False
        '
        'opDefault3
        '
        resources.ApplyResources(Me.opDefault3, "opDefault3")
        Me.opDefault3.Name = "opDefault3"
        Me.opDefault3.TabStop = True
        Me.opDefault3.UseVisualStyleBackColor = True
        '
        'opDefault2
        '
        resources.ApplyResources(Me.opDefault2, "opDefault2")
        Me.opDefault2.Name = "opDefault2"
        Me.opDefault2.TabStop = True
        Me.opDefault2.UseVisualStyleBackColor = True
        '
        'opDefault1
        '
        resources.ApplyResources(Me.opDefault1, "opDefault1")
        Me.opDefault1.Name = "opDefault1"
        Me.opDefault1.TabStop = True
        Me.opDefault1.UseVisualStyleBackColor = True
        '
        'grpResult
        '
        Me.grpResult.Controls.Add(Me.opIfElse)
        Me.grpResult.Controls.Add(Me.opSelectCase)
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
        Me.cboErgebnis.BorderStyle = CType(0, Global.MTGCComboBox.TipiBordi)
        Me.cboErgebnis.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.cboErgebnis.ColumnNum = 2
        Me.cboErgebnis.ColumnWidth = "210;0"
        Me.cboErgebnis.DisplayMember = "Text"
        Me.cboErgebnis.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cboErgebnis.DropDownBackColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(238, Byte), Integer))
        Me.cboErgebnis.DropDownForeColor = System.Drawing.Color.Black
        Me.cboErgebnis.DropDownStyle = CType(0, Global.MTGCComboBox.CustomDropDownStyle)
        Me.cboErgebnis.DropDownWidth = 210
        Me.cboErgebnis.GridLineColor = System.Drawing.Color.LightGray
        Me.cboErgebnis.GridLineHorizontal = False
        Me.cboErgebnis.GridLineVertical = True
        Me.cboErgebnis.LoadingType = CType(0, Global.MTGCComboBox.CaricamentoCombo)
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
        'chkSystemModal
        '
        resources.ApplyResources(Me.chkSystemModal, "chkSystemModal")
        Me.chkSystemModal.Name = "chkSystemModal"
        Me.chkSystemModal.UseVisualStyleBackColor = True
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
        'txtTitel
        '
        resources.ApplyResources(Me.txtTitel, "txtTitel")
        Me.txtTitel.Name = "txtTitel"
        '
        'txtMessage1
        '
        resources.ApplyResources(Me.txtMessage1, "txtMessage1")
        Me.txtMessage1.Name = "txtMessage1"
        '
        'txtMessage2
        '
        resources.ApplyResources(Me.txtMessage2, "txtMessage2")
        Me.txtMessage2.Name = "txtMessage2"
        '
        'txtMessage3
        '
        resources.ApplyResources(Me.txtMessage3, "txtMessage3")
        Me.txtMessage3.Name = "txtMessage3"
        '
        'frmMsgBoxAssi
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.txtMessage3)
        Me.Controls.Add(Me.txtMessage2)
        Me.Controls.Add(Me.txtMessage1)
        Me.Controls.Add(Me.txtTitel)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.chkSystemModal)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.cboErgebnis)
        Me.Controls.Add(Me.grpResult)
        Me.Controls.Add(Me.grpDefaultButtons)
        Me.Controls.Add(Me.grpSymbols)
        Me.Controls.Add(Me.grpButtons)
        Me.Controls.Add(Me.Panel1)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmMsgBoxAssi"
        Me.Panel1.ResumeLayout(False)
        Me.grpButtons.ResumeLayout(False)
        Me.grpButtons.PerformLayout()
        Me.grpSymbols.ResumeLayout(False)
        Me.grpSymbols.PerformLayout()
        CType(Me.PicAusrufezeichen, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicFragezeichen, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicStop, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicInfo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpDefaultButtons.ResumeLayout(False)
        Me.grpDefaultButtons.PerformLayout()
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
    Friend WithEvents opRentryCancel As System.Windows.Forms.RadioButton
    Friend WithEvents opYesNo As System.Windows.Forms.RadioButton
    Friend WithEvents opYesNoCancel As System.Windows.Forms.RadioButton
    Friend WithEvents opAbortRentryIgnore As System.Windows.Forms.RadioButton
    Friend WithEvents opOKCancel As System.Windows.Forms.RadioButton
    Friend WithEvents opOK As System.Windows.Forms.RadioButton
    Friend WithEvents grpSymbols As System.Windows.Forms.GroupBox
    Friend WithEvents opInformation As System.Windows.Forms.RadioButton
    Friend WithEvents opExclamation As System.Windows.Forms.RadioButton
    Friend WithEvents opQuestion As System.Windows.Forms.RadioButton
    Friend WithEvents opCritical As System.Windows.Forms.RadioButton
    Friend WithEvents opWithout As System.Windows.Forms.RadioButton
    Friend WithEvents grpDefaultButtons As System.Windows.Forms.GroupBox
    Friend WithEvents opDefault3 As System.Windows.Forms.RadioButton
    Friend WithEvents opDefault2 As System.Windows.Forms.RadioButton
    Friend WithEvents opDefault1 As System.Windows.Forms.RadioButton
    Friend WithEvents grpResult As System.Windows.Forms.GroupBox
    Friend WithEvents opIfElse As System.Windows.Forms.RadioButton
    Friend WithEvents opSelectCase As System.Windows.Forms.RadioButton
    Private WithEvents cboErgebnis As MTGCComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents chkSystemModal As System.Windows.Forms.CheckBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txtTitel As System.Windows.Forms.TextBox
    Friend WithEvents txtMessage1 As System.Windows.Forms.TextBox
    Friend WithEvents txtMessage2 As System.Windows.Forms.TextBox
    Friend WithEvents txtMessage3 As System.Windows.Forms.TextBox
    Friend WithEvents btnInfo As System.Windows.Forms.Button
    Friend WithEvents btnOptions As System.Windows.Forms.Button
End Class
