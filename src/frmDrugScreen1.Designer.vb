<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmDrugScreen1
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
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.AboutToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.gbxLabLinkage = New System.Windows.Forms.GroupBox()
        Me.lblLabName = New System.Windows.Forms.Label()
        Me.boxLabName = New System.Windows.Forms.ComboBox()
        Me.lblLabCode = New System.Windows.Forms.Label()
        Me.boxLabCode = New System.Windows.Forms.TextBox()
        Me.lblLot = New System.Windows.Forms.Label()
        Me.boxLot = New System.Windows.Forms.ComboBox()
        Me.lblExp = New System.Windows.Forms.Label()
        Me.boxExp = New System.Windows.Forms.TextBox()
        Me.gbxCassette = New System.Windows.Forms.GroupBox()
        Me.rbtnStandard = New System.Windows.Forms.RadioButton()
        Me.rbtnCustom = New System.Windows.Forms.RadioButton()
        Me.btnCustomSetup = New System.Windows.Forms.Button()
        Me.gbxDrugs = New System.Windows.Forms.GroupBox()
        Me.lblDrug0 = New System.Windows.Forms.Label()
        Me.cbxDrug0 = New System.Windows.Forms.ComboBox()
        Me.lblDrug1 = New System.Windows.Forms.Label()
        Me.cbxDrug1 = New System.Windows.Forms.ComboBox()
        Me.lblDrug2 = New System.Windows.Forms.Label()
        Me.cbxDrug2 = New System.Windows.Forms.ComboBox()
        Me.lblDrug3 = New System.Windows.Forms.Label()
        Me.cbxDrug3 = New System.Windows.Forms.ComboBox()
        Me.lblDrug4 = New System.Windows.Forms.Label()
        Me.cbxDrug4 = New System.Windows.Forms.ComboBox()
        Me.lblDrug5 = New System.Windows.Forms.Label()
        Me.cbxDrug5 = New System.Windows.Forms.ComboBox()
        Me.lblDrug6 = New System.Windows.Forms.Label()
        Me.cbxDrug6 = New System.Windows.Forms.ComboBox()
        Me.lblDrug7 = New System.Windows.Forms.Label()
        Me.cbxDrug7 = New System.Windows.Forms.ComboBox()
        Me.lblDrug8 = New System.Windows.Forms.Label()
        Me.cbxDrug8 = New System.Windows.Forms.ComboBox()
        Me.lblDrug9 = New System.Windows.Forms.Label()
        Me.cbxDrug9 = New System.Windows.Forms.ComboBox()
        Me.lblDrug10 = New System.Windows.Forms.Label()
        Me.cbxDrug10 = New System.Windows.Forms.ComboBox()
        Me.lblDrug11 = New System.Windows.Forms.Label()
        Me.cbxDrug11 = New System.Windows.Forms.ComboBox()
        Me.gbxComment = New System.Windows.Forms.GroupBox()
        Me.boxComment = New System.Windows.Forms.RichTextBox()
        Me.btnSave = New System.Windows.Forms.Button()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.btnPrintResult = New System.Windows.Forms.Button()
        Me.MenuStrip1.SuspendLayout()
        Me.gbxLabLinkage.SuspendLayout()
        Me.gbxCassette.SuspendLayout()
        Me.gbxDrugs.SuspendLayout()
        Me.gbxComment.SuspendLayout()
        Me.SuspendLayout()
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AboutToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(432, 24)
        Me.MenuStrip1.TabIndex = 0
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'AboutToolStripMenuItem
        '
        Me.AboutToolStripMenuItem.Name = "AboutToolStripMenuItem"
        Me.AboutToolStripMenuItem.Size = New System.Drawing.Size(52, 20)
        Me.AboutToolStripMenuItem.Text = "About"
        '
        'gbxLabLinkage
        '
        Me.gbxLabLinkage.Controls.Add(Me.boxLabCode)
        Me.gbxLabLinkage.Controls.Add(Me.lblLabName)
        Me.gbxLabLinkage.Controls.Add(Me.lblLabCode)
        Me.gbxLabLinkage.Controls.Add(Me.boxLabName)
        Me.gbxLabLinkage.Location = New System.Drawing.Point(12, 43)
        Me.gbxLabLinkage.Name = "gbxLabLinkage"
        Me.gbxLabLinkage.Size = New System.Drawing.Size(194, 94)
        Me.gbxLabLinkage.TabIndex = 1
        Me.gbxLabLinkage.TabStop = False
        Me.gbxLabLinkage.Text = "Bi-Directional Lab Linkage"
        '
        'lblLabName
        '
        Me.lblLabName.AutoSize = True
        Me.lblLabName.Location = New System.Drawing.Point(16, 34)
        Me.lblLabName.Name = "lblLabName"
        Me.lblLabName.Size = New System.Drawing.Size(59, 13)
        Me.lblLabName.TabIndex = 0
        Me.lblLabName.Text = "Lab Name:"
        '
        'boxLabName
        '
        Me.boxLabName.FormattingEnabled = True
        Me.boxLabName.Location = New System.Drawing.Point(81, 31)
        Me.boxLabName.Name = "boxLabName"
        Me.boxLabName.Size = New System.Drawing.Size(100, 21)
        Me.boxLabName.TabIndex = 1
        '
        'lblLabCode
        '
        Me.lblLabCode.AutoSize = True
        Me.lblLabCode.Location = New System.Drawing.Point(19, 61)
        Me.lblLabCode.Name = "lblLabCode"
        Me.lblLabCode.Size = New System.Drawing.Size(56, 13)
        Me.lblLabCode.TabIndex = 0
        Me.lblLabCode.Text = "Lab Code:"
        '
        'boxLabCode
        '
        Me.boxLabCode.Location = New System.Drawing.Point(81, 58)
        Me.boxLabCode.Name = "boxLabCode"
        Me.boxLabCode.Size = New System.Drawing.Size(100, 20)
        Me.boxLabCode.TabIndex = 2
        '
        'lblLot
        '
        Me.lblLot.AutoSize = True
        Me.lblLot.Location = New System.Drawing.Point(62, 160)
        Me.lblLot.Name = "lblLot"
        Me.lblLot.Size = New System.Drawing.Size(25, 13)
        Me.lblLot.TabIndex = 0
        Me.lblLot.Text = "Lot:"
        '
        'boxLot
        '
        Me.boxLot.FormattingEnabled = True
        Me.boxLot.Location = New System.Drawing.Point(93, 157)
        Me.boxLot.Name = "boxLot"
        Me.boxLot.Size = New System.Drawing.Size(100, 21)
        Me.boxLot.TabIndex = 3
        '
        'lblExp
        '
        Me.lblExp.AutoSize = True
        Me.lblExp.Location = New System.Drawing.Point(30, 186)
        Me.lblExp.Name = "lblExp"
        Me.lblExp.Size = New System.Drawing.Size(57, 13)
        Me.lblExp.TabIndex = 0
        Me.lblExp.Text = "Exp. Date:"
        '
        'boxExp
        '
        Me.boxExp.Location = New System.Drawing.Point(93, 183)
        Me.boxExp.Name = "boxExp"
        Me.boxExp.Size = New System.Drawing.Size(100, 20)
        Me.boxExp.TabIndex = 4
        '
        'gbxCassette
        '
        Me.gbxCassette.Controls.Add(Me.rbtnStandard)
        Me.gbxCassette.Controls.Add(Me.rbtnCustom)
        Me.gbxCassette.Controls.Add(Me.btnCustomSetup)
        Me.gbxCassette.Location = New System.Drawing.Point(12, 215)
        Me.gbxCassette.Name = "gbxCassette"
        Me.gbxCassette.Size = New System.Drawing.Size(194, 96)
        Me.gbxCassette.TabIndex = 5
        Me.gbxCassette.TabStop = False
        Me.gbxCassette.Text = "Cassette"
        '
        'rbtnStandard
        '
        Me.rbtnStandard.AutoSize = True
        Me.rbtnStandard.Location = New System.Drawing.Point(16, 19)
        Me.rbtnStandard.Name = "rbtnStandard"
        Me.rbtnStandard.Size = New System.Drawing.Size(68, 17)
        Me.rbtnStandard.TabIndex = 5
        Me.rbtnStandard.TabStop = True
        Me.rbtnStandard.Text = "Standard"
        Me.rbtnStandard.UseVisualStyleBackColor = True
        '
        'rbtnCustom
        '
        Me.rbtnCustom.AutoSize = True
        Me.rbtnCustom.Location = New System.Drawing.Point(16, 42)
        Me.rbtnCustom.Name = "rbtnCustom"
        Me.rbtnCustom.Size = New System.Drawing.Size(60, 17)
        Me.rbtnCustom.TabIndex = 6
        Me.rbtnCustom.Text = "Custom"
        Me.rbtnCustom.UseVisualStyleBackColor = True
        '
        'btnCustomSetup
        '
        Me.btnCustomSetup.Location = New System.Drawing.Point(10, 65)
        Me.btnCustomSetup.Name = "btnCustomSetup"
        Me.btnCustomSetup.Size = New System.Drawing.Size(174, 23)
        Me.btnCustomSetup.TabIndex = 7
        Me.btnCustomSetup.Text = "Custom Cassette Setup"
        Me.btnCustomSetup.UseVisualStyleBackColor = True
        '
        'gbxDrugs
        '
        Me.gbxDrugs.Controls.Add(Me.lblDrug0)
        Me.gbxDrugs.Controls.Add(Me.cbxDrug0)
        Me.gbxDrugs.Controls.Add(Me.lblDrug1)
        Me.gbxDrugs.Controls.Add(Me.cbxDrug1)
        Me.gbxDrugs.Controls.Add(Me.lblDrug2)
        Me.gbxDrugs.Controls.Add(Me.cbxDrug2)
        Me.gbxDrugs.Controls.Add(Me.lblDrug3)
        Me.gbxDrugs.Controls.Add(Me.cbxDrug3)
        Me.gbxDrugs.Controls.Add(Me.lblDrug4)
        Me.gbxDrugs.Controls.Add(Me.cbxDrug4)
        Me.gbxDrugs.Controls.Add(Me.lblDrug5)
        Me.gbxDrugs.Controls.Add(Me.cbxDrug5)
        Me.gbxDrugs.Controls.Add(Me.lblDrug6)
        Me.gbxDrugs.Controls.Add(Me.cbxDrug6)
        Me.gbxDrugs.Controls.Add(Me.lblDrug7)
        Me.gbxDrugs.Controls.Add(Me.cbxDrug7)
        Me.gbxDrugs.Controls.Add(Me.lblDrug8)
        Me.gbxDrugs.Controls.Add(Me.cbxDrug8)
        Me.gbxDrugs.Controls.Add(Me.lblDrug9)
        Me.gbxDrugs.Controls.Add(Me.cbxDrug9)
        Me.gbxDrugs.Controls.Add(Me.lblDrug10)
        Me.gbxDrugs.Controls.Add(Me.cbxDrug10)
        Me.gbxDrugs.Controls.Add(Me.lblDrug11)
        Me.gbxDrugs.Controls.Add(Me.cbxDrug11)
        Me.gbxDrugs.Location = New System.Drawing.Point(220, 43)
        Me.gbxDrugs.Name = "gbxDrugs"
        Me.gbxDrugs.Size = New System.Drawing.Size(200, 336)
        Me.gbxDrugs.TabIndex = 10
        Me.gbxDrugs.TabStop = False
        Me.gbxDrugs.Text = "Drugs"
        '
        'lblDrug0
        '
        Me.lblDrug0.AutoSize = True
        Me.lblDrug0.Location = New System.Drawing.Point(10, 23)
        Me.lblDrug0.Name = "lblDrug0"
        Me.lblDrug0.Size = New System.Drawing.Size(30, 13)
        Me.lblDrug0.TabIndex = 0
        Me.lblDrug0.Text = ""
        '
        'cbxDrug0
        '
        Me.cbxDrug0.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbxDrug0.FormattingEnabled = True
        Me.cbxDrug0.Location = New System.Drawing.Point(90, 20)
        Me.cbxDrug0.Name = "cbxDrug0"
        Me.cbxDrug0.Size = New System.Drawing.Size(100, 21)
        Me.cbxDrug0.TabIndex = 11
        '
        'lblDrug1
        '
        Me.lblDrug1.AutoSize = True
        Me.lblDrug1.Location = New System.Drawing.Point(10, 49)
        Me.lblDrug1.Name = "lblDrug1"
        Me.lblDrug1.Size = New System.Drawing.Size(30, 13)
        Me.lblDrug1.TabIndex = 0
        Me.lblDrug1.Text = ""
        '
        'cbxDrug1
        '
        Me.cbxDrug1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbxDrug1.FormattingEnabled = True
        Me.cbxDrug1.Location = New System.Drawing.Point(90, 46)
        Me.cbxDrug1.Name = "cbxDrug1"
        Me.cbxDrug1.Size = New System.Drawing.Size(100, 21)
        Me.cbxDrug1.TabIndex = 12
        '
        'lblDrug2
        '
        Me.lblDrug2.AutoSize = True
        Me.lblDrug2.Location = New System.Drawing.Point(10, 75)
        Me.lblDrug2.Name = "lblDrug2"
        Me.lblDrug2.Size = New System.Drawing.Size(30, 13)
        Me.lblDrug2.TabIndex = 0
        Me.lblDrug2.Text = ""
        '
        'cbxDrug2
        '
        Me.cbxDrug2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbxDrug2.FormattingEnabled = True
        Me.cbxDrug2.Location = New System.Drawing.Point(90, 72)
        Me.cbxDrug2.Name = "cbxDrug2"
        Me.cbxDrug2.Size = New System.Drawing.Size(100, 21)
        Me.cbxDrug2.TabIndex = 13
        '
        'lblDrug3
        '
        Me.lblDrug3.AutoSize = True
        Me.lblDrug3.Location = New System.Drawing.Point(10, 101)
        Me.lblDrug3.Name = "lblDrug3"
        Me.lblDrug3.Size = New System.Drawing.Size(30, 13)
        Me.lblDrug3.TabIndex = 0
        Me.lblDrug3.Text = ""
        '
        'cbxDrug3
        '
        Me.cbxDrug3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbxDrug3.FormattingEnabled = True
        Me.cbxDrug3.Location = New System.Drawing.Point(90, 98)
        Me.cbxDrug3.Name = "cbxDrug3"
        Me.cbxDrug3.Size = New System.Drawing.Size(100, 21)
        Me.cbxDrug3.TabIndex = 14
        '
        'lblDrug4
        '
        Me.lblDrug4.AutoSize = True
        Me.lblDrug4.Location = New System.Drawing.Point(10, 127)
        Me.lblDrug4.Name = "lblDrug4"
        Me.lblDrug4.Size = New System.Drawing.Size(30, 13)
        Me.lblDrug4.TabIndex = 0
        Me.lblDrug4.Text = ""
        '
        'cbxDrug4
        '
        Me.cbxDrug4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbxDrug4.FormattingEnabled = True
        Me.cbxDrug4.Location = New System.Drawing.Point(90, 124)
        Me.cbxDrug4.Name = "cbxDrug4"
        Me.cbxDrug4.Size = New System.Drawing.Size(100, 21)
        Me.cbxDrug4.TabIndex = 15
        '
        'lblDrug5
        '
        Me.lblDrug5.AutoSize = True
        Me.lblDrug5.Location = New System.Drawing.Point(10, 153)
        Me.lblDrug5.Name = "lblDrug5"
        Me.lblDrug5.Size = New System.Drawing.Size(30, 13)
        Me.lblDrug5.TabIndex = 0
        Me.lblDrug5.Text = ""
        '
        'cbxDrug5
        '
        Me.cbxDrug5.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbxDrug5.FormattingEnabled = True
        Me.cbxDrug5.Location = New System.Drawing.Point(90, 150)
        Me.cbxDrug5.Name = "cbxDrug5"
        Me.cbxDrug5.Size = New System.Drawing.Size(100, 21)
        Me.cbxDrug5.TabIndex = 16
        '
        'lblDrug6
        '
        Me.lblDrug6.AutoSize = True
        Me.lblDrug6.Location = New System.Drawing.Point(10, 179)
        Me.lblDrug6.Name = "lblDrug6"
        Me.lblDrug6.Size = New System.Drawing.Size(30, 13)
        Me.lblDrug6.TabIndex = 0
        Me.lblDrug6.Text = ""
        '
        'cbxDrug6
        '
        Me.cbxDrug6.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbxDrug6.FormattingEnabled = True
        Me.cbxDrug6.Location = New System.Drawing.Point(90, 176)
        Me.cbxDrug6.Name = "cbxDrug6"
        Me.cbxDrug6.Size = New System.Drawing.Size(100, 21)
        Me.cbxDrug6.TabIndex = 17
        '
        'lblDrug7
        '
        Me.lblDrug7.AutoSize = True
        Me.lblDrug7.Location = New System.Drawing.Point(10, 205)
        Me.lblDrug7.Name = "lblDrug7"
        Me.lblDrug7.Size = New System.Drawing.Size(30, 13)
        Me.lblDrug7.TabIndex = 0
        Me.lblDrug7.Text = ""
        '
        'cbxDrug7
        '
        Me.cbxDrug7.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbxDrug7.FormattingEnabled = True
        Me.cbxDrug7.Location = New System.Drawing.Point(90, 202)
        Me.cbxDrug7.Name = "cbxDrug7"
        Me.cbxDrug7.Size = New System.Drawing.Size(100, 21)
        Me.cbxDrug7.TabIndex = 18
        '
        'lblDrug8
        '
        Me.lblDrug8.AutoSize = True
        Me.lblDrug8.Location = New System.Drawing.Point(10, 231)
        Me.lblDrug8.Name = "lblDrug8"
        Me.lblDrug8.Size = New System.Drawing.Size(30, 13)
        Me.lblDrug8.TabIndex = 0
        Me.lblDrug8.Text = ""
        '
        'cbxDrug8
        '
        Me.cbxDrug8.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbxDrug8.FormattingEnabled = True
        Me.cbxDrug8.Location = New System.Drawing.Point(90, 228)
        Me.cbxDrug8.Name = "cbxDrug8"
        Me.cbxDrug8.Size = New System.Drawing.Size(100, 21)
        Me.cbxDrug8.TabIndex = 19
        '
        'lblDrug9
        '
        Me.lblDrug9.AutoSize = True
        Me.lblDrug9.Location = New System.Drawing.Point(10, 257)
        Me.lblDrug9.Name = "lblDrug9"
        Me.lblDrug9.Size = New System.Drawing.Size(30, 13)
        Me.lblDrug9.TabIndex = 0
        Me.lblDrug9.Text = ""
        '
        'cbxDrug9
        '
        Me.cbxDrug9.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbxDrug9.FormattingEnabled = True
        Me.cbxDrug9.Location = New System.Drawing.Point(90, 254)
        Me.cbxDrug9.Name = "cbxDrug9"
        Me.cbxDrug9.Size = New System.Drawing.Size(100, 21)
        Me.cbxDrug9.TabIndex = 20
        '
        'lblDrug10
        '
        Me.lblDrug10.AutoSize = True
        Me.lblDrug10.Location = New System.Drawing.Point(10, 283)
        Me.lblDrug10.Name = "lblDrug10"
        Me.lblDrug10.Size = New System.Drawing.Size(30, 13)
        Me.lblDrug10.TabIndex = 0
        Me.lblDrug10.Text = ""
        '
        'cbxDrug10
        '
        Me.cbxDrug10.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbxDrug10.FormattingEnabled = True
        Me.cbxDrug10.Location = New System.Drawing.Point(90, 280)
        Me.cbxDrug10.Name = "cbxDrug10"
        Me.cbxDrug10.Size = New System.Drawing.Size(100, 21)
        Me.cbxDrug10.TabIndex = 21
        '
        'lblDrug11
        '
        Me.lblDrug11.AutoSize = True
        Me.lblDrug11.Location = New System.Drawing.Point(10, 309)
        Me.lblDrug11.Name = "lblDrug11"
        Me.lblDrug11.Size = New System.Drawing.Size(30, 13)
        Me.lblDrug11.TabIndex = 0
        Me.lblDrug11.Text = ""
        '
        'cbxDrug11
        '
        Me.cbxDrug11.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbxDrug11.FormattingEnabled = True
        Me.cbxDrug11.Location = New System.Drawing.Point(90, 306)
        Me.cbxDrug11.Name = "cbxDrug11"
        Me.cbxDrug11.Size = New System.Drawing.Size(100, 21)
        Me.cbxDrug11.TabIndex = 22
        '
        'gbxComment
        '
        Me.gbxComment.Controls.Add(Me.boxComment)
        Me.gbxComment.Location = New System.Drawing.Point(12, 321)
        Me.gbxComment.Name = "gbxComment"
        Me.gbxComment.Size = New System.Drawing.Size(194, 68)
        Me.gbxComment.TabIndex = 8
        Me.gbxComment.TabStop = False
        Me.gbxComment.Text = "Comment"
        '
        'boxComment
        '
        Me.boxComment.Location = New System.Drawing.Point(6, 19)
        Me.boxComment.Name = "boxComment"
        Me.boxComment.Size = New System.Drawing.Size(182, 40)
        Me.boxComment.TabIndex = 8
        Me.boxComment.Text = ""
        '
        'btnSave
        '
        Me.btnSave.Location = New System.Drawing.Point(18, 401)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(75, 23)
        Me.btnSave.TabIndex = 60
        Me.btnSave.Text = "&Save"
        Me.btnSave.UseVisualStyleBackColor = True
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(125, 401)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 23)
        Me.btnCancel.TabIndex = 61
        Me.btnCancel.Text = "&Cancel"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'btnPrintResult
        '
        Me.btnPrintResult.Location = New System.Drawing.Point(18, 430)
        Me.btnPrintResult.Name = "btnPrintResult"
        Me.btnPrintResult.Size = New System.Drawing.Size(182, 23)
        Me.btnPrintResult.TabIndex = 62
        Me.btnPrintResult.Text = "Send Result to Default Printer"
        Me.btnPrintResult.UseVisualStyleBackColor = True
        '
        'frmDrugScreen1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(432, 465)
        Me.ControlBox = False
        Me.Controls.Add(Me.btnPrintResult)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnSave)
        Me.Controls.Add(Me.gbxComment)
        Me.Controls.Add(Me.gbxDrugs)
        Me.Controls.Add(Me.gbxCassette)
        Me.Controls.Add(Me.boxExp)
        Me.Controls.Add(Me.lblExp)
        Me.Controls.Add(Me.boxLot)
        Me.Controls.Add(Me.lblLot)
        Me.Controls.Add(Me.gbxLabLinkage)
        Me.Controls.Add(Me.MenuStrip1)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "frmDrugScreen1"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Cassette Drug Screen"
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.gbxLabLinkage.ResumeLayout(False)
        Me.gbxLabLinkage.PerformLayout()
        Me.gbxCassette.ResumeLayout(False)
        Me.gbxCassette.PerformLayout()
        Me.gbxDrugs.ResumeLayout(False)
        Me.gbxDrugs.PerformLayout()
        Me.gbxComment.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents AboutToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents gbxLabLinkage As System.Windows.Forms.GroupBox
    Friend WithEvents lblLabName As System.Windows.Forms.Label
    Friend WithEvents boxLabName As System.Windows.Forms.ComboBox
    Friend WithEvents lblLabCode As System.Windows.Forms.Label
    Friend WithEvents boxLabCode As System.Windows.Forms.TextBox
    Friend WithEvents lblLot As System.Windows.Forms.Label
    Friend WithEvents boxLot As System.Windows.Forms.ComboBox
    Friend WithEvents lblExp As System.Windows.Forms.Label
    Friend WithEvents boxExp As System.Windows.Forms.TextBox
    Friend WithEvents gbxCassette As System.Windows.Forms.GroupBox
    Friend WithEvents rbtnStandard As System.Windows.Forms.RadioButton
    Public WithEvents rbtnCustom As System.Windows.Forms.RadioButton
    Friend WithEvents btnCustomSetup As System.Windows.Forms.Button
    Friend WithEvents gbxDrugs As System.Windows.Forms.GroupBox
    Friend WithEvents lblDrug0 As System.Windows.Forms.Label
    Friend WithEvents cbxDrug0 As System.Windows.Forms.ComboBox
    Friend WithEvents lblDrug1 As System.Windows.Forms.Label
    Friend WithEvents cbxDrug1 As System.Windows.Forms.ComboBox
    Friend WithEvents lblDrug2 As System.Windows.Forms.Label
    Friend WithEvents cbxDrug2 As System.Windows.Forms.ComboBox
    Friend WithEvents lblDrug3 As System.Windows.Forms.Label
    Friend WithEvents cbxDrug3 As System.Windows.Forms.ComboBox
    Friend WithEvents lblDrug4 As System.Windows.Forms.Label
    Friend WithEvents cbxDrug4 As System.Windows.Forms.ComboBox
    Friend WithEvents lblDrug5 As System.Windows.Forms.Label
    Friend WithEvents cbxDrug5 As System.Windows.Forms.ComboBox
    Friend WithEvents lblDrug6 As System.Windows.Forms.Label
    Friend WithEvents cbxDrug6 As System.Windows.Forms.ComboBox
    Friend WithEvents lblDrug7 As System.Windows.Forms.Label
    Friend WithEvents cbxDrug7 As System.Windows.Forms.ComboBox
    Friend WithEvents lblDrug8 As System.Windows.Forms.Label
    Friend WithEvents cbxDrug8 As System.Windows.Forms.ComboBox
    Friend WithEvents lblDrug9 As System.Windows.Forms.Label
    Friend WithEvents cbxDrug9 As System.Windows.Forms.ComboBox
    Friend WithEvents lblDrug10 As System.Windows.Forms.Label
    Friend WithEvents cbxDrug10 As System.Windows.Forms.ComboBox
    Friend WithEvents lblDrug11 As System.Windows.Forms.Label
    Friend WithEvents cbxDrug11 As System.Windows.Forms.ComboBox
    Friend WithEvents gbxComment As System.Windows.Forms.GroupBox
    Friend WithEvents boxComment As System.Windows.Forms.RichTextBox
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents btnPrintResult As System.Windows.Forms.Button
End Class
