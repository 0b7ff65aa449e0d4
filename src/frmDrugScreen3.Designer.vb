<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmDrugScreen3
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
        Me.gbxCup = New System.Windows.Forms.GroupBox()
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
        Me.lblDrug12 = New System.Windows.Forms.Label()
        Me.cbxDrug12 = New System.Windows.Forms.ComboBox()
        Me.lblDrug13 = New System.Windows.Forms.Label()
        Me.cbxDrug13 = New System.Windows.Forms.ComboBox()
        Me.lblDrug14 = New System.Windows.Forms.Label()
        Me.cbxDrug14 = New System.Windows.Forms.ComboBox()
        Me.lblDrug15 = New System.Windows.Forms.Label()
        Me.cbxDrug15 = New System.Windows.Forms.ComboBox()
        Me.lblDrug16 = New System.Windows.Forms.Label()
        Me.cbxDrug16 = New System.Windows.Forms.ComboBox()
        Me.lblDrug17 = New System.Windows.Forms.Label()
        Me.cbxDrug17 = New System.Windows.Forms.ComboBox()
        Me.gbxAdulterants = New System.Windows.Forms.GroupBox()
        Me.lblPassFail = New System.Windows.Forms.Label()
        Me.cbxPassFail = New System.Windows.Forms.ComboBox()
        Me.lblA0 = New System.Windows.Forms.Label()
        Me.cbxA0 = New System.Windows.Forms.ComboBox()
        Me.lblA1 = New System.Windows.Forms.Label()
        Me.cbxA1 = New System.Windows.Forms.ComboBox()
        Me.lblA2 = New System.Windows.Forms.Label()
        Me.cbxA2 = New System.Windows.Forms.ComboBox()
        Me.lblA3 = New System.Windows.Forms.Label()
        Me.cbxA3 = New System.Windows.Forms.ComboBox()
        Me.lblA4 = New System.Windows.Forms.Label()
        Me.cbxA4 = New System.Windows.Forms.ComboBox()
        Me.gbxComment = New System.Windows.Forms.GroupBox()
        Me.boxComment = New System.Windows.Forms.RichTextBox()
        Me.btnSave = New System.Windows.Forms.Button()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.btnPrintResult = New System.Windows.Forms.Button()
        Me.MenuStrip1.SuspendLayout()
        Me.gbxLabLinkage.SuspendLayout()
        Me.gbxCup.SuspendLayout()
        Me.gbxDrugs.SuspendLayout()
        Me.gbxAdulterants.SuspendLayout()
        Me.gbxComment.SuspendLayout()
        Me.SuspendLayout()
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AboutToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(600, 24)
        Me.MenuStrip1.TabIndex = 50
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
        Me.gbxLabLinkage.Location = New System.Drawing.Point(12, 30)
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
        Me.lblLot.Location = New System.Drawing.Point(277, 48)
        Me.lblLot.Name = "lblLot"
        Me.lblLot.Size = New System.Drawing.Size(25, 13)
        Me.lblLot.TabIndex = 0
        Me.lblLot.Text = "Lot:"
        '
        'boxLot
        '
        Me.boxLot.FormattingEnabled = True
        Me.boxLot.Location = New System.Drawing.Point(308, 45)
        Me.boxLot.Name = "boxLot"
        Me.boxLot.Size = New System.Drawing.Size(100, 21)
        Me.boxLot.TabIndex = 3
        '
        'lblExp
        '
        Me.lblExp.AutoSize = True
        Me.lblExp.Location = New System.Drawing.Point(245, 75)
        Me.lblExp.Name = "lblExp"
        Me.lblExp.Size = New System.Drawing.Size(57, 13)
        Me.lblExp.TabIndex = 0
        Me.lblExp.Text = "Exp. Date:"
        '
        'boxExp
        '
        Me.boxExp.Location = New System.Drawing.Point(308, 72)
        Me.boxExp.Name = "boxExp"
        Me.boxExp.Size = New System.Drawing.Size(100, 20)
        Me.boxExp.TabIndex = 4
        '
        'gbxCup
        '
        Me.gbxCup.Controls.Add(Me.btnCustomSetup)
        Me.gbxCup.Controls.Add(Me.rbtnCustom)
        Me.gbxCup.Controls.Add(Me.rbtnStandard)
        Me.gbxCup.Location = New System.Drawing.Point(426, 30)
        Me.gbxCup.Name = "gbxCup"
        Me.gbxCup.Size = New System.Drawing.Size(162, 94)
        Me.gbxCup.TabIndex = 5
        Me.gbxCup.TabStop = False
        Me.gbxCup.Text = "Cup"
        '
        'rbtnStandard
        '
        Me.rbtnStandard.AutoSize = True
        Me.rbtnStandard.Location = New System.Drawing.Point(10, 19)
        Me.rbtnStandard.Name = "rbtnStandard"
        Me.rbtnStandard.Size = New System.Drawing.Size(68, 17)
        Me.rbtnStandard.TabIndex = 5
        Me.rbtnStandard.Text = "Standard"
        Me.rbtnStandard.UseVisualStyleBackColor = True
        '
        'rbtnCustom
        '
        Me.rbtnCustom.AutoSize = True
        Me.rbtnCustom.Location = New System.Drawing.Point(90, 19)
        Me.rbtnCustom.Name = "rbtnCustom"
        Me.rbtnCustom.Size = New System.Drawing.Size(68, 17)
        Me.rbtnCustom.TabIndex = 6
        Me.rbtnCustom.Text = "Custom"
        Me.rbtnCustom.UseVisualStyleBackColor = True
        '
        'btnCustomSetup
        '
        Me.btnCustomSetup.Location = New System.Drawing.Point(10, 52)
        Me.btnCustomSetup.Name = "btnCustomSetup"
        Me.btnCustomSetup.Size = New System.Drawing.Size(142, 23)
        Me.btnCustomSetup.TabIndex = 7
        Me.btnCustomSetup.Text = "Custom iCup Setup"
        Me.btnCustomSetup.UseVisualStyleBackColor = True
        '
        'lblDrug0
        '
        Me.lblDrug0.Location = New System.Drawing.Point(6, 25)
        Me.lblDrug0.Name = "lblDrug0"
        Me.lblDrug0.Size = New System.Drawing.Size(95, 13)
        Me.lblDrug0.TabIndex = 0
        Me.lblDrug0.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.lblDrug0.Text = ""
        '
        'cbxDrug0
        '
        Me.cbxDrug0.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbxDrug0.FormattingEnabled = True
        Me.cbxDrug0.Location = New System.Drawing.Point(106, 22)
        Me.cbxDrug0.Name = "cbxDrug0"
        Me.cbxDrug0.Size = New System.Drawing.Size(85, 21)
        Me.cbxDrug0.TabIndex = 8
        '
        'lblDrug1
        '
        Me.lblDrug1.Location = New System.Drawing.Point(6, 57)
        Me.lblDrug1.Name = "lblDrug1"
        Me.lblDrug1.Size = New System.Drawing.Size(95, 13)
        Me.lblDrug1.TabIndex = 0
        Me.lblDrug1.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.lblDrug1.Text = ""
        '
        'cbxDrug1
        '
        Me.cbxDrug1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbxDrug1.FormattingEnabled = True
        Me.cbxDrug1.Location = New System.Drawing.Point(106, 54)
        Me.cbxDrug1.Name = "cbxDrug1"
        Me.cbxDrug1.Size = New System.Drawing.Size(85, 21)
        Me.cbxDrug1.TabIndex = 9
        '
        'lblDrug2
        '
        Me.lblDrug2.Location = New System.Drawing.Point(6, 89)
        Me.lblDrug2.Name = "lblDrug2"
        Me.lblDrug2.Size = New System.Drawing.Size(95, 13)
        Me.lblDrug2.TabIndex = 0
        Me.lblDrug2.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.lblDrug2.Text = ""
        '
        'cbxDrug2
        '
        Me.cbxDrug2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbxDrug2.FormattingEnabled = True
        Me.cbxDrug2.Location = New System.Drawing.Point(106, 86)
        Me.cbxDrug2.Name = "cbxDrug2"
        Me.cbxDrug2.Size = New System.Drawing.Size(85, 21)
        Me.cbxDrug2.TabIndex = 10
        '
        'lblDrug3
        '
        Me.lblDrug3.Location = New System.Drawing.Point(6, 121)
        Me.lblDrug3.Name = "lblDrug3"
        Me.lblDrug3.Size = New System.Drawing.Size(95, 13)
        Me.lblDrug3.TabIndex = 0
        Me.lblDrug3.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.lblDrug3.Text = ""
        '
        'cbxDrug3
        '
        Me.cbxDrug3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbxDrug3.FormattingEnabled = True
        Me.cbxDrug3.Location = New System.Drawing.Point(106, 118)
        Me.cbxDrug3.Name = "cbxDrug3"
        Me.cbxDrug3.Size = New System.Drawing.Size(85, 21)
        Me.cbxDrug3.TabIndex = 11
        '
        'lblDrug4
        '
        Me.lblDrug4.Location = New System.Drawing.Point(6, 153)
        Me.lblDrug4.Name = "lblDrug4"
        Me.lblDrug4.Size = New System.Drawing.Size(95, 13)
        Me.lblDrug4.TabIndex = 0
        Me.lblDrug4.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.lblDrug4.Text = ""
        '
        'cbxDrug4
        '
        Me.cbxDrug4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbxDrug4.FormattingEnabled = True
        Me.cbxDrug4.Location = New System.Drawing.Point(106, 150)
        Me.cbxDrug4.Name = "cbxDrug4"
        Me.cbxDrug4.Size = New System.Drawing.Size(85, 21)
        Me.cbxDrug4.TabIndex = 12
        '
        'lblDrug5
        '
        Me.lblDrug5.Location = New System.Drawing.Point(6, 185)
        Me.lblDrug5.Name = "lblDrug5"
        Me.lblDrug5.Size = New System.Drawing.Size(95, 13)
        Me.lblDrug5.TabIndex = 0
        Me.lblDrug5.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.lblDrug5.Text = ""
        '
        'cbxDrug5
        '
        Me.cbxDrug5.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbxDrug5.FormattingEnabled = True
        Me.cbxDrug5.Location = New System.Drawing.Point(106, 182)
        Me.cbxDrug5.Name = "cbxDrug5"
        Me.cbxDrug5.Size = New System.Drawing.Size(85, 21)
        Me.cbxDrug5.TabIndex = 13
        '
        'lblDrug6
        '
        Me.lblDrug6.Location = New System.Drawing.Point(198, 25)
        Me.lblDrug6.Name = "lblDrug6"
        Me.lblDrug6.Size = New System.Drawing.Size(95, 13)
        Me.lblDrug6.TabIndex = 0
        Me.lblDrug6.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.lblDrug6.Text = ""
        '
        'cbxDrug6
        '
        Me.cbxDrug6.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbxDrug6.FormattingEnabled = True
        Me.cbxDrug6.Location = New System.Drawing.Point(298, 22)
        Me.cbxDrug6.Name = "cbxDrug6"
        Me.cbxDrug6.Size = New System.Drawing.Size(85, 21)
        Me.cbxDrug6.TabIndex = 14
        '
        'lblDrug7
        '
        Me.lblDrug7.Location = New System.Drawing.Point(198, 57)
        Me.lblDrug7.Name = "lblDrug7"
        Me.lblDrug7.Size = New System.Drawing.Size(95, 13)
        Me.lblDrug7.TabIndex = 0
        Me.lblDrug7.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.lblDrug7.Text = ""
        '
        'cbxDrug7
        '
        Me.cbxDrug7.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbxDrug7.FormattingEnabled = True
        Me.cbxDrug7.Location = New System.Drawing.Point(298, 54)
        Me.cbxDrug7.Name = "cbxDrug7"
        Me.cbxDrug7.Size = New System.Drawing.Size(85, 21)
        Me.cbxDrug7.TabIndex = 15
        '
        'lblDrug8
        '
        Me.lblDrug8.Location = New System.Drawing.Point(198, 89)
        Me.lblDrug8.Name = "lblDrug8"
        Me.lblDrug8.Size = New System.Drawing.Size(95, 13)
        Me.lblDrug8.TabIndex = 0
        Me.lblDrug8.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.lblDrug8.Text = ""
        '
        'cbxDrug8
        '
        Me.cbxDrug8.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbxDrug8.FormattingEnabled = True
        Me.cbxDrug8.Location = New System.Drawing.Point(298, 86)
        Me.cbxDrug8.Name = "cbxDrug8"
        Me.cbxDrug8.Size = New System.Drawing.Size(85, 21)
        Me.cbxDrug8.TabIndex = 16
        '
        'lblDrug9
        '
        Me.lblDrug9.Location = New System.Drawing.Point(198, 121)
        Me.lblDrug9.Name = "lblDrug9"
        Me.lblDrug9.Size = New System.Drawing.Size(95, 13)
        Me.lblDrug9.TabIndex = 0
        Me.lblDrug9.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.lblDrug9.Text = ""
        '
        'cbxDrug9
        '
        Me.cbxDrug9.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbxDrug9.FormattingEnabled = True
        Me.cbxDrug9.Location = New System.Drawing.Point(298, 118)
        Me.cbxDrug9.Name = "cbxDrug9"
        Me.cbxDrug9.Size = New System.Drawing.Size(85, 21)
        Me.cbxDrug9.TabIndex = 17
        '
        'lblDrug10
        '
        Me.lblDrug10.Location = New System.Drawing.Point(198, 153)
        Me.lblDrug10.Name = "lblDrug10"
        Me.lblDrug10.Size = New System.Drawing.Size(95, 13)
        Me.lblDrug10.TabIndex = 0
        Me.lblDrug10.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.lblDrug10.Text = ""
        '
        'cbxDrug10
        '
        Me.cbxDrug10.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbxDrug10.FormattingEnabled = True
        Me.cbxDrug10.Location = New System.Drawing.Point(298, 150)
        Me.cbxDrug10.Name = "cbxDrug10"
        Me.cbxDrug10.Size = New System.Drawing.Size(85, 21)
        Me.cbxDrug10.TabIndex = 18
        '
        'lblDrug11
        '
        Me.lblDrug11.Location = New System.Drawing.Point(198, 185)
        Me.lblDrug11.Name = "lblDrug11"
        Me.lblDrug11.Size = New System.Drawing.Size(95, 13)
        Me.lblDrug11.TabIndex = 0
        Me.lblDrug11.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.lblDrug11.Text = ""
        '
        'cbxDrug11
        '
        Me.cbxDrug11.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbxDrug11.FormattingEnabled = True
        Me.cbxDrug11.Location = New System.Drawing.Point(298, 182)
        Me.cbxDrug11.Name = "cbxDrug11"
        Me.cbxDrug11.Size = New System.Drawing.Size(85, 21)
        Me.cbxDrug11.TabIndex = 19
        '
        'lblDrug12
        '
        Me.lblDrug12.Location = New System.Drawing.Point(390, 25)
        Me.lblDrug12.Name = "lblDrug12"
        Me.lblDrug12.Size = New System.Drawing.Size(95, 13)
        Me.lblDrug12.TabIndex = 0
        Me.lblDrug12.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.lblDrug12.Text = ""
        '
        'cbxDrug12
        '
        Me.cbxDrug12.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbxDrug12.FormattingEnabled = True
        Me.cbxDrug12.Location = New System.Drawing.Point(490, 22)
        Me.cbxDrug12.Name = "cbxDrug12"
        Me.cbxDrug12.Size = New System.Drawing.Size(85, 21)
        Me.cbxDrug12.TabIndex = 20
        '
        'lblDrug13
        '
        Me.lblDrug13.Location = New System.Drawing.Point(390, 57)
        Me.lblDrug13.Name = "lblDrug13"
        Me.lblDrug13.Size = New System.Drawing.Size(95, 13)
        Me.lblDrug13.TabIndex = 0
        Me.lblDrug13.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.lblDrug13.Text = ""
        '
        'cbxDrug13
        '
        Me.cbxDrug13.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbxDrug13.FormattingEnabled = True
        Me.cbxDrug13.Location = New System.Drawing.Point(490, 54)
        Me.cbxDrug13.Name = "cbxDrug13"
        Me.cbxDrug13.Size = New System.Drawing.Size(85, 21)
        Me.cbxDrug13.TabIndex = 21
        '
        'lblDrug14
        '
        Me.lblDrug14.Location = New System.Drawing.Point(390, 89)
        Me.lblDrug14.Name = "lblDrug14"
        Me.lblDrug14.Size = New System.Drawing.Size(95, 13)
        Me.lblDrug14.TabIndex = 0
        Me.lblDrug14.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.lblDrug14.Text = ""
        '
        'cbxDrug14
        '
        Me.cbxDrug14.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbxDrug14.FormattingEnabled = True
        Me.cbxDrug14.Location = New System.Drawing.Point(490, 86)
        Me.cbxDrug14.Name = "cbxDrug14"
        Me.cbxDrug14.Size = New System.Drawing.Size(85, 21)
        Me.cbxDrug14.TabIndex = 22
        '
        'lblDrug15
        '
        Me.lblDrug15.Location = New System.Drawing.Point(390, 121)
        Me.lblDrug15.Name = "lblDrug15"
        Me.lblDrug15.Size = New System.Drawing.Size(95, 13)
        Me.lblDrug15.TabIndex = 0
        Me.lblDrug15.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.lblDrug15.Text = ""
        '
        'cbxDrug15
        '
        Me.cbxDrug15.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbxDrug15.FormattingEnabled = True
        Me.cbxDrug15.Location = New System.Drawing.Point(490, 118)
        Me.cbxDrug15.Name = "cbxDrug15"
        Me.cbxDrug15.Size = New System.Drawing.Size(85, 21)
        Me.cbxDrug15.TabIndex = 23
        '
        'lblDrug16
        '
        Me.lblDrug16.Location = New System.Drawing.Point(390, 153)
        Me.lblDrug16.Name = "lblDrug16"
        Me.lblDrug16.Size = New System.Drawing.Size(95, 13)
        Me.lblDrug16.TabIndex = 0
        Me.lblDrug16.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.lblDrug16.Text = ""
        '
        'cbxDrug16
        '
        Me.cbxDrug16.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbxDrug16.FormattingEnabled = True
        Me.cbxDrug16.Location = New System.Drawing.Point(490, 150)
        Me.cbxDrug16.Name = "cbxDrug16"
        Me.cbxDrug16.Size = New System.Drawing.Size(85, 21)
        Me.cbxDrug16.TabIndex = 24
        '
        'lblDrug17
        '
        Me.lblDrug17.Location = New System.Drawing.Point(390, 185)
        Me.lblDrug17.Name = "lblDrug17"
        Me.lblDrug17.Size = New System.Drawing.Size(95, 13)
        Me.lblDrug17.TabIndex = 0
        Me.lblDrug17.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.lblDrug17.Text = ""
        '
        'cbxDrug17
        '
        Me.cbxDrug17.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbxDrug17.FormattingEnabled = True
        Me.cbxDrug17.Location = New System.Drawing.Point(490, 182)
        Me.cbxDrug17.Name = "cbxDrug17"
        Me.cbxDrug17.Size = New System.Drawing.Size(85, 21)
        Me.cbxDrug17.TabIndex = 25
        '
        'gbxDrugs
        '
        Me.gbxDrugs.Controls.Add(Me.cbxDrug0)
        Me.gbxDrugs.Controls.Add(Me.lblDrug0)
        Me.gbxDrugs.Controls.Add(Me.cbxDrug1)
        Me.gbxDrugs.Controls.Add(Me.lblDrug1)
        Me.gbxDrugs.Controls.Add(Me.cbxDrug2)
        Me.gbxDrugs.Controls.Add(Me.lblDrug2)
        Me.gbxDrugs.Controls.Add(Me.cbxDrug3)
        Me.gbxDrugs.Controls.Add(Me.lblDrug3)
        Me.gbxDrugs.Controls.Add(Me.cbxDrug4)
        Me.gbxDrugs.Controls.Add(Me.lblDrug4)
        Me.gbxDrugs.Controls.Add(Me.cbxDrug5)
        Me.gbxDrugs.Controls.Add(Me.lblDrug5)
        Me.gbxDrugs.Controls.Add(Me.cbxDrug6)
        Me.gbxDrugs.Controls.Add(Me.lblDrug6)
        Me.gbxDrugs.Controls.Add(Me.cbxDrug7)
        Me.gbxDrugs.Controls.Add(Me.lblDrug7)
        Me.gbxDrugs.Controls.Add(Me.cbxDrug8)
        Me.gbxDrugs.Controls.Add(Me.lblDrug8)
        Me.gbxDrugs.Controls.Add(Me.cbxDrug9)
        Me.gbxDrugs.Controls.Add(Me.lblDrug9)
        Me.gbxDrugs.Controls.Add(Me.cbxDrug10)
        Me.gbxDrugs.Controls.Add(Me.lblDrug10)
        Me.gbxDrugs.Controls.Add(Me.cbxDrug11)
        Me.gbxDrugs.Controls.Add(Me.lblDrug11)
        Me.gbxDrugs.Controls.Add(Me.cbxDrug12)
        Me.gbxDrugs.Controls.Add(Me.lblDrug12)
        Me.gbxDrugs.Controls.Add(Me.cbxDrug13)
        Me.gbxDrugs.Controls.Add(Me.lblDrug13)
        Me.gbxDrugs.Controls.Add(Me.cbxDrug14)
        Me.gbxDrugs.Controls.Add(Me.lblDrug14)
        Me.gbxDrugs.Controls.Add(Me.cbxDrug15)
        Me.gbxDrugs.Controls.Add(Me.lblDrug15)
        Me.gbxDrugs.Controls.Add(Me.cbxDrug16)
        Me.gbxDrugs.Controls.Add(Me.lblDrug16)
        Me.gbxDrugs.Controls.Add(Me.cbxDrug17)
        Me.gbxDrugs.Controls.Add(Me.lblDrug17)
        Me.gbxDrugs.Location = New System.Drawing.Point(12, 130)
        Me.gbxDrugs.Name = "gbxDrugs"
        Me.gbxDrugs.Size = New System.Drawing.Size(576, 218)
        Me.gbxDrugs.TabIndex = 8
        Me.gbxDrugs.TabStop = False
        Me.gbxDrugs.Text = "Drugs"
        '
        'lblPassFail
        '
        Me.lblPassFail.Location = New System.Drawing.Point(6, 25)
        Me.lblPassFail.Name = "lblPassFail"
        Me.lblPassFail.Size = New System.Drawing.Size(95, 13)
        Me.lblPassFail.TabIndex = 0
        Me.lblPassFail.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.lblPassFail.Text = "Specimen Validity"
        '
        'cbxPassFail
        '
        Me.cbxPassFail.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbxPassFail.FormattingEnabled = True
        Me.cbxPassFail.Location = New System.Drawing.Point(106, 22)
        Me.cbxPassFail.Name = "cbxPassFail"
        Me.cbxPassFail.Size = New System.Drawing.Size(85, 21)
        Me.cbxPassFail.TabIndex = 26
        '
        'lblA0
        '
        Me.lblA0.Location = New System.Drawing.Point(198, 25)
        Me.lblA0.Name = "lblA0"
        Me.lblA0.Size = New System.Drawing.Size(95, 13)
        Me.lblA0.TabIndex = 0
        Me.lblA0.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.lblA0.Text = ""
        '
        'cbxA0
        '
        Me.cbxA0.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbxA0.FormattingEnabled = True
        Me.cbxA0.Location = New System.Drawing.Point(298, 22)
        Me.cbxA0.Name = "cbxA0"
        Me.cbxA0.Size = New System.Drawing.Size(85, 21)
        Me.cbxA0.TabIndex = 27
        '
        'lblA1
        '
        Me.lblA1.Location = New System.Drawing.Point(390, 25)
        Me.lblA1.Name = "lblA1"
        Me.lblA1.Size = New System.Drawing.Size(95, 13)
        Me.lblA1.TabIndex = 0
        Me.lblA1.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.lblA1.Text = ""
        '
        'cbxA1
        '
        Me.cbxA1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbxA1.FormattingEnabled = True
        Me.cbxA1.Location = New System.Drawing.Point(490, 22)
        Me.cbxA1.Name = "cbxA1"
        Me.cbxA1.Size = New System.Drawing.Size(85, 21)
        Me.cbxA1.TabIndex = 28
        '
        'lblA2
        '
        Me.lblA2.Location = New System.Drawing.Point(6, 57)
        Me.lblA2.Name = "lblA2"
        Me.lblA2.Size = New System.Drawing.Size(95, 13)
        Me.lblA2.TabIndex = 0
        Me.lblA2.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.lblA2.Text = ""
        '
        'cbxA2
        '
        Me.cbxA2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbxA2.FormattingEnabled = True
        Me.cbxA2.Location = New System.Drawing.Point(106, 54)
        Me.cbxA2.Name = "cbxA2"
        Me.cbxA2.Size = New System.Drawing.Size(85, 21)
        Me.cbxA2.TabIndex = 29
        '
        'lblA3
        '
        Me.lblA3.Location = New System.Drawing.Point(198, 57)
        Me.lblA3.Name = "lblA3"
        Me.lblA3.Size = New System.Drawing.Size(95, 13)
        Me.lblA3.TabIndex = 0
        Me.lblA3.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.lblA3.Text = ""
        '
        'cbxA3
        '
        Me.cbxA3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbxA3.FormattingEnabled = True
        Me.cbxA3.Location = New System.Drawing.Point(298, 54)
        Me.cbxA3.Name = "cbxA3"
        Me.cbxA3.Size = New System.Drawing.Size(85, 21)
        Me.cbxA3.TabIndex = 30
        '
        'lblA4
        '
        Me.lblA4.Location = New System.Drawing.Point(390, 57)
        Me.lblA4.Name = "lblA4"
        Me.lblA4.Size = New System.Drawing.Size(95, 13)
        Me.lblA4.TabIndex = 0
        Me.lblA4.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.lblA4.Text = ""
        '
        'cbxA4
        '
        Me.cbxA4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbxA4.FormattingEnabled = True
        Me.cbxA4.Location = New System.Drawing.Point(490, 54)
        Me.cbxA4.Name = "cbxA4"
        Me.cbxA4.Size = New System.Drawing.Size(85, 21)
        Me.cbxA4.TabIndex = 31
        '
        'gbxAdulterants
        '
        Me.gbxAdulterants.Controls.Add(Me.cbxPassFail)
        Me.gbxAdulterants.Controls.Add(Me.lblPassFail)
        Me.gbxAdulterants.Controls.Add(Me.cbxA0)
        Me.gbxAdulterants.Controls.Add(Me.lblA0)
        Me.gbxAdulterants.Controls.Add(Me.cbxA1)
        Me.gbxAdulterants.Controls.Add(Me.lblA1)
        Me.gbxAdulterants.Controls.Add(Me.cbxA2)
        Me.gbxAdulterants.Controls.Add(Me.lblA2)
        Me.gbxAdulterants.Controls.Add(Me.cbxA3)
        Me.gbxAdulterants.Controls.Add(Me.lblA3)
        Me.gbxAdulterants.Controls.Add(Me.cbxA4)
        Me.gbxAdulterants.Controls.Add(Me.lblA4)
        Me.gbxAdulterants.Location = New System.Drawing.Point(12, 354)
        Me.gbxAdulterants.Name = "gbxAdulterants"
        Me.gbxAdulterants.Size = New System.Drawing.Size(576, 90)
        Me.gbxAdulterants.TabIndex = 26
        Me.gbxAdulterants.TabStop = False
        Me.gbxAdulterants.Text = "Adulterants"
        '
        'gbxComment
        '
        Me.gbxComment.Controls.Add(Me.boxComment)
        Me.gbxComment.Location = New System.Drawing.Point(12, 450)
        Me.gbxComment.Name = "gbxComment"
        Me.gbxComment.Size = New System.Drawing.Size(576, 68)
        Me.gbxComment.TabIndex = 32
        Me.gbxComment.TabStop = False
        Me.gbxComment.Text = "Comment"
        '
        'boxComment
        '
        Me.boxComment.Location = New System.Drawing.Point(6, 19)
        Me.boxComment.Name = "boxComment"
        Me.boxComment.Size = New System.Drawing.Size(564, 40)
        Me.boxComment.TabIndex = 32
        Me.boxComment.Text = ""
        '
        'btnSave
        '
        Me.btnSave.Location = New System.Drawing.Point(18, 528)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(75, 23)
        Me.btnSave.TabIndex = 33
        Me.btnSave.Text = "&Save"
        Me.btnSave.UseVisualStyleBackColor = True
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(105, 528)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 23)
        Me.btnCancel.TabIndex = 34
        Me.btnCancel.Text = "&Cancel"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'btnPrintResult
        '
        Me.btnPrintResult.Location = New System.Drawing.Point(406, 528)
        Me.btnPrintResult.Name = "btnPrintResult"
        Me.btnPrintResult.Size = New System.Drawing.Size(182, 23)
        Me.btnPrintResult.TabIndex = 35
        Me.btnPrintResult.Text = "Send Result to Default Printer"
        Me.btnPrintResult.UseVisualStyleBackColor = True
        '
        'frmDrugScreen3
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(600, 562)
        Me.ControlBox = False
        Me.Controls.Add(Me.btnPrintResult)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnSave)
        Me.Controls.Add(Me.gbxComment)
        Me.Controls.Add(Me.gbxAdulterants)
        Me.Controls.Add(Me.gbxDrugs)
        Me.Controls.Add(Me.gbxCup)
        Me.Controls.Add(Me.boxExp)
        Me.Controls.Add(Me.lblExp)
        Me.Controls.Add(Me.boxLot)
        Me.Controls.Add(Me.lblLot)
        Me.Controls.Add(Me.gbxLabLinkage)
        Me.Controls.Add(Me.MenuStrip1)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "frmDrugScreen3"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "iCup Drug Screen"
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.gbxLabLinkage.ResumeLayout(False)
        Me.gbxLabLinkage.PerformLayout()
        Me.gbxCup.ResumeLayout(False)
        Me.gbxCup.PerformLayout()
        Me.gbxDrugs.ResumeLayout(False)
        Me.gbxDrugs.PerformLayout()
        Me.gbxAdulterants.ResumeLayout(False)
        Me.gbxAdulterants.PerformLayout()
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
    Friend WithEvents gbxCup As System.Windows.Forms.GroupBox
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
    Friend WithEvents lblDrug12 As System.Windows.Forms.Label
    Friend WithEvents cbxDrug12 As System.Windows.Forms.ComboBox
    Friend WithEvents lblDrug13 As System.Windows.Forms.Label
    Friend WithEvents cbxDrug13 As System.Windows.Forms.ComboBox
    Friend WithEvents lblDrug14 As System.Windows.Forms.Label
    Friend WithEvents cbxDrug14 As System.Windows.Forms.ComboBox
    Friend WithEvents lblDrug15 As System.Windows.Forms.Label
    Friend WithEvents cbxDrug15 As System.Windows.Forms.ComboBox
    Friend WithEvents lblDrug16 As System.Windows.Forms.Label
    Friend WithEvents cbxDrug16 As System.Windows.Forms.ComboBox
    Friend WithEvents lblDrug17 As System.Windows.Forms.Label
    Friend WithEvents cbxDrug17 As System.Windows.Forms.ComboBox
    Friend WithEvents gbxAdulterants As System.Windows.Forms.GroupBox
    Friend WithEvents lblPassFail As System.Windows.Forms.Label
    Friend WithEvents cbxPassFail As System.Windows.Forms.ComboBox
    Friend WithEvents lblA0 As System.Windows.Forms.Label
    Friend WithEvents cbxA0 As System.Windows.Forms.ComboBox
    Friend WithEvents lblA1 As System.Windows.Forms.Label
    Friend WithEvents cbxA1 As System.Windows.Forms.ComboBox
    Friend WithEvents lblA2 As System.Windows.Forms.Label
    Friend WithEvents cbxA2 As System.Windows.Forms.ComboBox
    Friend WithEvents lblA3 As System.Windows.Forms.Label
    Friend WithEvents cbxA3 As System.Windows.Forms.ComboBox
    Friend WithEvents lblA4 As System.Windows.Forms.Label
    Friend WithEvents cbxA4 As System.Windows.Forms.ComboBox
    Friend WithEvents gbxComment As System.Windows.Forms.GroupBox
    Friend WithEvents boxComment As System.Windows.Forms.RichTextBox
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents btnPrintResult As System.Windows.Forms.Button
End Class
