<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmDrugScreen2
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
        Me.gbxDrugs = New System.Windows.Forms.GroupBox()
        Me.boxDrug0 = New System.Windows.Forms.TextBox()
        Me.cbxDrug0 = New System.Windows.Forms.ComboBox()
        Me.boxDrug1 = New System.Windows.Forms.TextBox()
        Me.cbxDrug1 = New System.Windows.Forms.ComboBox()
        Me.boxDrug2 = New System.Windows.Forms.TextBox()
        Me.cbxDrug2 = New System.Windows.Forms.ComboBox()
        Me.boxDrug3 = New System.Windows.Forms.TextBox()
        Me.cbxDrug3 = New System.Windows.Forms.ComboBox()
        Me.boxDrug4 = New System.Windows.Forms.TextBox()
        Me.cbxDrug4 = New System.Windows.Forms.ComboBox()
        Me.boxDrug5 = New System.Windows.Forms.TextBox()
        Me.cbxDrug5 = New System.Windows.Forms.ComboBox()
        Me.boxDrug6 = New System.Windows.Forms.TextBox()
        Me.cbxDrug6 = New System.Windows.Forms.ComboBox()
        Me.boxDrug7 = New System.Windows.Forms.TextBox()
        Me.cbxDrug7 = New System.Windows.Forms.ComboBox()
        Me.boxDrug8 = New System.Windows.Forms.TextBox()
        Me.cbxDrug8 = New System.Windows.Forms.ComboBox()
        Me.boxDrug9 = New System.Windows.Forms.TextBox()
        Me.cbxDrug9 = New System.Windows.Forms.ComboBox()
        Me.boxDrug10 = New System.Windows.Forms.TextBox()
        Me.cbxDrug10 = New System.Windows.Forms.ComboBox()
        Me.boxDrug11 = New System.Windows.Forms.TextBox()
        Me.cbxDrug11 = New System.Windows.Forms.ComboBox()
        Me.boxDrug12 = New System.Windows.Forms.TextBox()
        Me.cbxDrug12 = New System.Windows.Forms.ComboBox()
        Me.boxDrug13 = New System.Windows.Forms.TextBox()
        Me.cbxDrug13 = New System.Windows.Forms.ComboBox()
        Me.boxDrug14 = New System.Windows.Forms.TextBox()
        Me.cbxDrug14 = New System.Windows.Forms.ComboBox()
        Me.boxDrug15 = New System.Windows.Forms.TextBox()
        Me.cbxDrug15 = New System.Windows.Forms.ComboBox()
        Me.gbxComment = New System.Windows.Forms.GroupBox()
        Me.boxComment = New System.Windows.Forms.RichTextBox()
        Me.btnSave = New System.Windows.Forms.Button()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.btnPrintResult = New System.Windows.Forms.Button()
        Me.MenuStrip1.SuspendLayout()
        Me.gbxLabLinkage.SuspendLayout()
        Me.gbxDrugs.SuspendLayout()
        Me.gbxComment.SuspendLayout()
        Me.SuspendLayout()
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AboutToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(482, 24)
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
        'gbxDrugs
        '
        Me.gbxDrugs.Controls.Add(Me.boxDrug0)
        Me.gbxDrugs.Controls.Add(Me.cbxDrug0)
        Me.gbxDrugs.Controls.Add(Me.boxDrug1)
        Me.gbxDrugs.Controls.Add(Me.cbxDrug1)
        Me.gbxDrugs.Controls.Add(Me.boxDrug2)
        Me.gbxDrugs.Controls.Add(Me.cbxDrug2)
        Me.gbxDrugs.Controls.Add(Me.boxDrug3)
        Me.gbxDrugs.Controls.Add(Me.cbxDrug3)
        Me.gbxDrugs.Controls.Add(Me.boxDrug4)
        Me.gbxDrugs.Controls.Add(Me.cbxDrug4)
        Me.gbxDrugs.Controls.Add(Me.boxDrug5)
        Me.gbxDrugs.Controls.Add(Me.cbxDrug5)
        Me.gbxDrugs.Controls.Add(Me.boxDrug6)
        Me.gbxDrugs.Controls.Add(Me.cbxDrug6)
        Me.gbxDrugs.Controls.Add(Me.boxDrug7)
        Me.gbxDrugs.Controls.Add(Me.cbxDrug7)
        Me.gbxDrugs.Controls.Add(Me.boxDrug8)
        Me.gbxDrugs.Controls.Add(Me.cbxDrug8)
        Me.gbxDrugs.Controls.Add(Me.boxDrug9)
        Me.gbxDrugs.Controls.Add(Me.cbxDrug9)
        Me.gbxDrugs.Controls.Add(Me.boxDrug10)
        Me.gbxDrugs.Controls.Add(Me.cbxDrug10)
        Me.gbxDrugs.Controls.Add(Me.boxDrug11)
        Me.gbxDrugs.Controls.Add(Me.cbxDrug11)
        Me.gbxDrugs.Controls.Add(Me.boxDrug12)
        Me.gbxDrugs.Controls.Add(Me.cbxDrug12)
        Me.gbxDrugs.Controls.Add(Me.boxDrug13)
        Me.gbxDrugs.Controls.Add(Me.cbxDrug13)
        Me.gbxDrugs.Controls.Add(Me.boxDrug14)
        Me.gbxDrugs.Controls.Add(Me.cbxDrug14)
        Me.gbxDrugs.Controls.Add(Me.boxDrug15)
        Me.gbxDrugs.Controls.Add(Me.cbxDrug15)
        Me.gbxDrugs.Location = New System.Drawing.Point(220, 43)
        Me.gbxDrugs.Name = "gbxDrugs"
        Me.gbxDrugs.Size = New System.Drawing.Size(250, 440)
        Me.gbxDrugs.TabIndex = 10
        Me.gbxDrugs.TabStop = False
        Me.gbxDrugs.Text = "Drugs"
        '
        'boxDrug0
        '
        Me.boxDrug0.Location = New System.Drawing.Point(10, 20)
        Me.boxDrug0.Name = "boxDrug0"
        Me.boxDrug0.Size = New System.Drawing.Size(120, 20)
        Me.boxDrug0.TabIndex = 11
        '
        'cbxDrug0
        '
        Me.cbxDrug0.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbxDrug0.FormattingEnabled = True
        Me.cbxDrug0.Location = New System.Drawing.Point(140, 20)
        Me.cbxDrug0.Name = "cbxDrug0"
        Me.cbxDrug0.Size = New System.Drawing.Size(100, 21)
        Me.cbxDrug0.TabIndex = 12
        '
        'boxDrug1
        '
        Me.boxDrug1.Location = New System.Drawing.Point(10, 46)
        Me.boxDrug1.Name = "boxDrug1"
        Me.boxDrug1.Size = New System.Drawing.Size(120, 20)
        Me.boxDrug1.TabIndex = 13
        '
        'cbxDrug1
        '
        Me.cbxDrug1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbxDrug1.FormattingEnabled = True
        Me.cbxDrug1.Location = New System.Drawing.Point(140, 46)
        Me.cbxDrug1.Name = "cbxDrug1"
        Me.cbxDrug1.Size = New System.Drawing.Size(100, 21)
        Me.cbxDrug1.TabIndex = 14
        '
        'boxDrug2
        '
        Me.boxDrug2.Location = New System.Drawing.Point(10, 72)
        Me.boxDrug2.Name = "boxDrug2"
        Me.boxDrug2.Size = New System.Drawing.Size(120, 20)
        Me.boxDrug2.TabIndex = 15
        '
        'cbxDrug2
        '
        Me.cbxDrug2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbxDrug2.FormattingEnabled = True
        Me.cbxDrug2.Location = New System.Drawing.Point(140, 72)
        Me.cbxDrug2.Name = "cbxDrug2"
        Me.cbxDrug2.Size = New System.Drawing.Size(100, 21)
        Me.cbxDrug2.TabIndex = 16
        '
        'boxDrug3
        '
        Me.boxDrug3.Location = New System.Drawing.Point(10, 98)
        Me.boxDrug3.Name = "boxDrug3"
        Me.boxDrug3.Size = New System.Drawing.Size(120, 20)
        Me.boxDrug3.TabIndex = 17
        '
        'cbxDrug3
        '
        Me.cbxDrug3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbxDrug3.FormattingEnabled = True
        Me.cbxDrug3.Location = New System.Drawing.Point(140, 98)
        Me.cbxDrug3.Name = "cbxDrug3"
        Me.cbxDrug3.Size = New System.Drawing.Size(100, 21)
        Me.cbxDrug3.TabIndex = 18
        '
        'boxDrug4
        '
        Me.boxDrug4.Location = New System.Drawing.Point(10, 124)
        Me.boxDrug4.Name = "boxDrug4"
        Me.boxDrug4.Size = New System.Drawing.Size(120, 20)
        Me.boxDrug4.TabIndex = 19
        '
        'cbxDrug4
        '
        Me.cbxDrug4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbxDrug4.FormattingEnabled = True
        Me.cbxDrug4.Location = New System.Drawing.Point(140, 124)
        Me.cbxDrug4.Name = "cbxDrug4"
        Me.cbxDrug4.Size = New System.Drawing.Size(100, 21)
        Me.cbxDrug4.TabIndex = 20
        '
        'boxDrug5
        '
        Me.boxDrug5.Location = New System.Drawing.Point(10, 150)
        Me.boxDrug5.Name = "boxDrug5"
        Me.boxDrug5.Size = New System.Drawing.Size(120, 20)
        Me.boxDrug5.TabIndex = 21
        '
        'cbxDrug5
        '
        Me.cbxDrug5.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbxDrug5.FormattingEnabled = True
        Me.cbxDrug5.Location = New System.Drawing.Point(140, 150)
        Me.cbxDrug5.Name = "cbxDrug5"
        Me.cbxDrug5.Size = New System.Drawing.Size(100, 21)
        Me.cbxDrug5.TabIndex = 22
        '
        'boxDrug6
        '
        Me.boxDrug6.Location = New System.Drawing.Point(10, 176)
        Me.boxDrug6.Name = "boxDrug6"
        Me.boxDrug6.Size = New System.Drawing.Size(120, 20)
        Me.boxDrug6.TabIndex = 23
        '
        'cbxDrug6
        '
        Me.cbxDrug6.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbxDrug6.FormattingEnabled = True
        Me.cbxDrug6.Location = New System.Drawing.Point(140, 176)
        Me.cbxDrug6.Name = "cbxDrug6"
        Me.cbxDrug6.Size = New System.Drawing.Size(100, 21)
        Me.cbxDrug6.TabIndex = 24
        '
        'boxDrug7
        '
        Me.boxDrug7.Location = New System.Drawing.Point(10, 202)
        Me.boxDrug7.Name = "boxDrug7"
        Me.boxDrug7.Size = New System.Drawing.Size(120, 20)
        Me.boxDrug7.TabIndex = 25
        '
        'cbxDrug7
        '
        Me.cbxDrug7.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbxDrug7.FormattingEnabled = True
        Me.cbxDrug7.Location = New System.Drawing.Point(140, 202)
        Me.cbxDrug7.Name = "cbxDrug7"
        Me.cbxDrug7.Size = New System.Drawing.Size(100, 21)
        Me.cbxDrug7.TabIndex = 26
        '
        'boxDrug8
        '
        Me.boxDrug8.Location = New System.Drawing.Point(10, 228)
        Me.boxDrug8.Name = "boxDrug8"
        Me.boxDrug8.Size = New System.Drawing.Size(120, 20)
        Me.boxDrug8.TabIndex = 27
        '
        'cbxDrug8
        '
        Me.cbxDrug8.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbxDrug8.FormattingEnabled = True
        Me.cbxDrug8.Location = New System.Drawing.Point(140, 228)
        Me.cbxDrug8.Name = "cbxDrug8"
        Me.cbxDrug8.Size = New System.Drawing.Size(100, 21)
        Me.cbxDrug8.TabIndex = 28
        '
        'boxDrug9
        '
        Me.boxDrug9.Location = New System.Drawing.Point(10, 254)
        Me.boxDrug9.Name = "boxDrug9"
        Me.boxDrug9.Size = New System.Drawing.Size(120, 20)
        Me.boxDrug9.TabIndex = 29
        '
        'cbxDrug9
        '
        Me.cbxDrug9.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbxDrug9.FormattingEnabled = True
        Me.cbxDrug9.Location = New System.Drawing.Point(140, 254)
        Me.cbxDrug9.Name = "cbxDrug9"
        Me.cbxDrug9.Size = New System.Drawing.Size(100, 21)
        Me.cbxDrug9.TabIndex = 30
        '
        'boxDrug10
        '
        Me.boxDrug10.Location = New System.Drawing.Point(10, 280)
        Me.boxDrug10.Name = "boxDrug10"
        Me.boxDrug10.Size = New System.Drawing.Size(120, 20)
        Me.boxDrug10.TabIndex = 31
        '
        'cbxDrug10
        '
        Me.cbxDrug10.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbxDrug10.FormattingEnabled = True
        Me.cbxDrug10.Location = New System.Drawing.Point(140, 280)
        Me.cbxDrug10.Name = "cbxDrug10"
        Me.cbxDrug10.Size = New System.Drawing.Size(100, 21)
        Me.cbxDrug10.TabIndex = 32
        '
        'boxDrug11
        '
        Me.boxDrug11.Location = New System.Drawing.Point(10, 306)
        Me.boxDrug11.Name = "boxDrug11"
        Me.boxDrug11.Size = New System.Drawing.Size(120, 20)
        Me.boxDrug11.TabIndex = 33
        '
        'cbxDrug11
        '
        Me.cbxDrug11.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbxDrug11.FormattingEnabled = True
        Me.cbxDrug11.Location = New System.Drawing.Point(140, 306)
        Me.cbxDrug11.Name = "cbxDrug11"
        Me.cbxDrug11.Size = New System.Drawing.Size(100, 21)
        Me.cbxDrug11.TabIndex = 34
        '
        'boxDrug12
        '
        Me.boxDrug12.Location = New System.Drawing.Point(10, 332)
        Me.boxDrug12.Name = "boxDrug12"
        Me.boxDrug12.Size = New System.Drawing.Size(120, 20)
        Me.boxDrug12.TabIndex = 35
        '
        'cbxDrug12
        '
        Me.cbxDrug12.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbxDrug12.FormattingEnabled = True
        Me.cbxDrug12.Location = New System.Drawing.Point(140, 332)
        Me.cbxDrug12.Name = "cbxDrug12"
        Me.cbxDrug12.Size = New System.Drawing.Size(100, 21)
        Me.cbxDrug12.TabIndex = 36
        '
        'boxDrug13
        '
        Me.boxDrug13.Location = New System.Drawing.Point(10, 358)
        Me.boxDrug13.Name = "boxDrug13"
        Me.boxDrug13.Size = New System.Drawing.Size(120, 20)
        Me.boxDrug13.TabIndex = 37
        '
        'cbxDrug13
        '
        Me.cbxDrug13.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbxDrug13.FormattingEnabled = True
        Me.cbxDrug13.Location = New System.Drawing.Point(140, 358)
        Me.cbxDrug13.Name = "cbxDrug13"
        Me.cbxDrug13.Size = New System.Drawing.Size(100, 21)
        Me.cbxDrug13.TabIndex = 38
        '
        'boxDrug14
        '
        Me.boxDrug14.Location = New System.Drawing.Point(10, 384)
        Me.boxDrug14.Name = "boxDrug14"
        Me.boxDrug14.Size = New System.Drawing.Size(120, 20)
        Me.boxDrug14.TabIndex = 39
        '
        'cbxDrug14
        '
        Me.cbxDrug14.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbxDrug14.FormattingEnabled = True
        Me.cbxDrug14.Location = New System.Drawing.Point(140, 384)
        Me.cbxDrug14.Name = "cbxDrug14"
        Me.cbxDrug14.Size = New System.Drawing.Size(100, 21)
        Me.cbxDrug14.TabIndex = 40
        '
        'boxDrug15
        '
        Me.boxDrug15.Location = New System.Drawing.Point(10, 410)
        Me.boxDrug15.Name = "boxDrug15"
        Me.boxDrug15.Size = New System.Drawing.Size(120, 20)
        Me.boxDrug15.TabIndex = 41
        '
        'cbxDrug15
        '
        Me.cbxDrug15.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbxDrug15.FormattingEnabled = True
        Me.cbxDrug15.Location = New System.Drawing.Point(140, 410)
        Me.cbxDrug15.Name = "cbxDrug15"
        Me.cbxDrug15.Size = New System.Drawing.Size(100, 21)
        Me.cbxDrug15.TabIndex = 42
        '
        'gbxComment
        '
        Me.gbxComment.Controls.Add(Me.boxComment)
        Me.gbxComment.Location = New System.Drawing.Point(12, 215)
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
        Me.btnSave.Location = New System.Drawing.Point(18, 295)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(75, 23)
        Me.btnSave.TabIndex = 60
        Me.btnSave.Text = "&Save"
        Me.btnSave.UseVisualStyleBackColor = True
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(125, 295)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 23)
        Me.btnCancel.TabIndex = 61
        Me.btnCancel.Text = "&Cancel"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'btnPrintResult
        '
        Me.btnPrintResult.Location = New System.Drawing.Point(18, 324)
        Me.btnPrintResult.Name = "btnPrintResult"
        Me.btnPrintResult.Size = New System.Drawing.Size(182, 23)
        Me.btnPrintResult.TabIndex = 62
        Me.btnPrintResult.Text = "Send Result to Default Printer"
        Me.btnPrintResult.UseVisualStyleBackColor = True
        '
        'frmDrugScreen2
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(482, 495)
        Me.ControlBox = False
        Me.Controls.Add(Me.btnPrintResult)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnSave)
        Me.Controls.Add(Me.gbxComment)
        Me.Controls.Add(Me.gbxDrugs)
        Me.Controls.Add(Me.boxExp)
        Me.Controls.Add(Me.lblExp)
        Me.Controls.Add(Me.boxLot)
        Me.Controls.Add(Me.lblLot)
        Me.Controls.Add(Me.gbxLabLinkage)
        Me.Controls.Add(Me.MenuStrip1)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "frmDrugScreen2"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Drug Screen (Custom)"
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.gbxLabLinkage.ResumeLayout(False)
        Me.gbxLabLinkage.PerformLayout()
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
    Friend WithEvents gbxDrugs As System.Windows.Forms.GroupBox
    Friend WithEvents boxDrug0 As System.Windows.Forms.TextBox
    Friend WithEvents cbxDrug0 As System.Windows.Forms.ComboBox
    Friend WithEvents boxDrug1 As System.Windows.Forms.TextBox
    Friend WithEvents cbxDrug1 As System.Windows.Forms.ComboBox
    Friend WithEvents boxDrug2 As System.Windows.Forms.TextBox
    Friend WithEvents cbxDrug2 As System.Windows.Forms.ComboBox
    Friend WithEvents boxDrug3 As System.Windows.Forms.TextBox
    Friend WithEvents cbxDrug3 As System.Windows.Forms.ComboBox
    Friend WithEvents boxDrug4 As System.Windows.Forms.TextBox
    Friend WithEvents cbxDrug4 As System.Windows.Forms.ComboBox
    Friend WithEvents boxDrug5 As System.Windows.Forms.TextBox
    Friend WithEvents cbxDrug5 As System.Windows.Forms.ComboBox
    Friend WithEvents boxDrug6 As System.Windows.Forms.TextBox
    Friend WithEvents cbxDrug6 As System.Windows.Forms.ComboBox
    Friend WithEvents boxDrug7 As System.Windows.Forms.TextBox
    Friend WithEvents cbxDrug7 As System.Windows.Forms.ComboBox
    Friend WithEvents boxDrug8 As System.Windows.Forms.TextBox
    Friend WithEvents cbxDrug8 As System.Windows.Forms.ComboBox
    Friend WithEvents boxDrug9 As System.Windows.Forms.TextBox
    Friend WithEvents cbxDrug9 As System.Windows.Forms.ComboBox
    Friend WithEvents boxDrug10 As System.Windows.Forms.TextBox
    Friend WithEvents cbxDrug10 As System.Windows.Forms.ComboBox
    Friend WithEvents boxDrug11 As System.Windows.Forms.TextBox
    Friend WithEvents cbxDrug11 As System.Windows.Forms.ComboBox
    Friend WithEvents boxDrug12 As System.Windows.Forms.TextBox
    Friend WithEvents cbxDrug12 As System.Windows.Forms.ComboBox
    Friend WithEvents boxDrug13 As System.Windows.Forms.TextBox
    Friend WithEvents cbxDrug13 As System.Windows.Forms.ComboBox
    Friend WithEvents boxDrug14 As System.Windows.Forms.TextBox
    Friend WithEvents cbxDrug14 As System.Windows.Forms.ComboBox
    Friend WithEvents boxDrug15 As System.Windows.Forms.TextBox
    Friend WithEvents cbxDrug15 As System.Windows.Forms.ComboBox
    Friend WithEvents gbxComment As System.Windows.Forms.GroupBox
    Friend WithEvents boxComment As System.Windows.Forms.RichTextBox
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents btnPrintResult As System.Windows.Forms.Button
End Class
