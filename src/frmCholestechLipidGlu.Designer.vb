<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCholestechLipidGlu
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
        Me.btnSave = New System.Windows.Forms.Button()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.lblLot = New System.Windows.Forms.Label()
        Me.lblExp = New System.Windows.Forms.Label()
        Me.boxExp = New System.Windows.Forms.TextBox()
        Me.lblPanel = New System.Windows.Forms.Label()
        Me.cbxPanel = New System.Windows.Forms.ComboBox()
        Me.lblRangeTitle = New System.Windows.Forms.Label()
        Me.lblTC = New System.Windows.Forms.Label()
        Me.boxTC = New System.Windows.Forms.TextBox()
        Me.lblRangeTC = New System.Windows.Forms.Label()
        Me.lblHDL = New System.Windows.Forms.Label()
        Me.boxHDL = New System.Windows.Forms.TextBox()
        Me.lblRangeHDL = New System.Windows.Forms.Label()
        Me.lblTRG = New System.Windows.Forms.Label()
        Me.boxTRG = New System.Windows.Forms.TextBox()
        Me.lblRangeTRG = New System.Windows.Forms.Label()
        Me.lblLDL = New System.Windows.Forms.Label()
        Me.boxLDL = New System.Windows.Forms.TextBox()
        Me.lblRangeLDL = New System.Windows.Forms.Label()
        Me.lblNonHDL = New System.Windows.Forms.Label()
        Me.boxNonHDL = New System.Windows.Forms.TextBox()
        Me.lblRangeNonHDL = New System.Windows.Forms.Label()
        Me.lblRatio = New System.Windows.Forms.Label()
        Me.boxRatio = New System.Windows.Forms.TextBox()
        Me.lblRangeRatio = New System.Windows.Forms.Label()
        Me.lblGLU = New System.Windows.Forms.Label()
        Me.boxGLU = New System.Windows.Forms.TextBox()
        Me.lblRangeGLU = New System.Windows.Forms.Label()
        Me.lblUnits = New System.Windows.Forms.Label()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.AboutToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.gbxComment = New System.Windows.Forms.GroupBox()
        Me.boxComment = New System.Windows.Forms.RichTextBox()
        Me.boxLot = New System.Windows.Forms.ComboBox()
        Me.gbxLabLinkage = New System.Windows.Forms.GroupBox()
        Me.boxLabCode = New System.Windows.Forms.TextBox()
        Me.lblLabName = New System.Windows.Forms.Label()
        Me.lblLabCode = New System.Windows.Forms.Label()
        Me.boxLabName = New System.Windows.Forms.ComboBox()
        Me.btnPrintResult = New System.Windows.Forms.Button()
        Me.MenuStrip1.SuspendLayout()
        Me.gbxComment.SuspendLayout()
        Me.gbxLabLinkage.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnSave
        '
        Me.btnSave.Location = New System.Drawing.Point(18, 547)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(75, 23)
        Me.btnSave.TabIndex = 90
        Me.btnSave.Text = "&Save"
        Me.btnSave.UseVisualStyleBackColor = True
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(125, 547)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 23)
        Me.btnCancel.TabIndex = 91
        Me.btnCancel.Text = "&Cancel"
        Me.btnCancel.UseVisualStyleBackColor = True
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
        'lblPanel
        '
        Me.lblPanel.Location = New System.Drawing.Point(4, 214)
        Me.lblPanel.Name = "lblPanel"
        Me.lblPanel.Size = New System.Drawing.Size(83, 21)
        Me.lblPanel.TabIndex = 0
        Me.lblPanel.Text = "Cassette"
        Me.lblPanel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cbxPanel
        '
        Me.cbxPanel.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbxPanel.FormattingEnabled = True
        Me.cbxPanel.Items.AddRange(New Object() {"TC", "TC-GLU", "TC-HDL", "TC-HDL-GLU", "Lipid Profile", "Lipid Profile - GLU"})
        Me.cbxPanel.Location = New System.Drawing.Point(93, 214)
        Me.cbxPanel.Name = "cbxPanel"
        Me.cbxPanel.Size = New System.Drawing.Size(113, 21)
        Me.cbxPanel.TabIndex = 5
        '
        'lblRangeTitle
        '
        Me.lblRangeTitle.AutoSize = True
        Me.lblRangeTitle.Location = New System.Drawing.Point(157, 242)
        Me.lblRangeTitle.Name = "lblRangeTitle"
        Me.lblRangeTitle.Size = New System.Drawing.Size(44, 13)
        Me.lblRangeTitle.TabIndex = 0
        Me.lblRangeTitle.Text = "Range"
        '
        'lblTC
        '
        Me.lblTC.Location = New System.Drawing.Point(1, 258)
        Me.lblTC.Name = "lblTC"
        Me.lblTC.Size = New System.Drawing.Size(86, 20)
        Me.lblTC.TabIndex = 0
        Me.lblTC.Text = "Total Cholesterol"
        Me.lblTC.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'boxTC
        '
        Me.boxTC.Location = New System.Drawing.Point(93, 258)
        Me.boxTC.Name = "boxTC"
        Me.boxTC.Size = New System.Drawing.Size(61, 20)
        Me.boxTC.TabIndex = 6
        '
        'lblRangeTC
        '
        Me.lblRangeTC.AutoSize = True
        Me.lblRangeTC.Location = New System.Drawing.Point(160, 261)
        Me.lblRangeTC.Name = "lblRangeTC"
        Me.lblRangeTC.Size = New System.Drawing.Size(40, 13)
        Me.lblRangeTC.TabIndex = 0
        Me.lblRangeTC.Text = "0-199"
        '
        'lblHDL
        '
        Me.lblHDL.Location = New System.Drawing.Point(1, 284)
        Me.lblHDL.Name = "lblHDL"
        Me.lblHDL.Size = New System.Drawing.Size(86, 20)
        Me.lblHDL.TabIndex = 0
        Me.lblHDL.Text = "HDL"
        Me.lblHDL.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'boxHDL
        '
        Me.boxHDL.Location = New System.Drawing.Point(93, 284)
        Me.boxHDL.Name = "boxHDL"
        Me.boxHDL.Size = New System.Drawing.Size(61, 20)
        Me.boxHDL.TabIndex = 7
        '
        'lblRangeHDL
        '
        Me.lblRangeHDL.AutoSize = True
        Me.lblRangeHDL.Location = New System.Drawing.Point(160, 287)
        Me.lblRangeHDL.Name = "lblRangeHDL"
        Me.lblRangeHDL.Size = New System.Drawing.Size(40, 13)
        Me.lblRangeHDL.TabIndex = 0
        Me.lblRangeHDL.Text = "40-100"
        '
        'lblTRG
        '
        Me.lblTRG.Location = New System.Drawing.Point(1, 310)
        Me.lblTRG.Name = "lblTRG"
        Me.lblTRG.Size = New System.Drawing.Size(86, 20)
        Me.lblTRG.TabIndex = 0
        Me.lblTRG.Text = "Triglycerides"
        Me.lblTRG.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'boxTRG
        '
        Me.boxTRG.Location = New System.Drawing.Point(93, 310)
        Me.boxTRG.Name = "boxTRG"
        Me.boxTRG.Size = New System.Drawing.Size(61, 20)
        Me.boxTRG.TabIndex = 8
        '
        'lblRangeTRG
        '
        Me.lblRangeTRG.AutoSize = True
        Me.lblRangeTRG.Location = New System.Drawing.Point(160, 313)
        Me.lblRangeTRG.Name = "lblRangeTRG"
        Me.lblRangeTRG.Size = New System.Drawing.Size(40, 13)
        Me.lblRangeTRG.TabIndex = 0
        Me.lblRangeTRG.Text = "0-149"
        '
        'lblLDL
        '
        Me.lblLDL.Location = New System.Drawing.Point(1, 336)
        Me.lblLDL.Name = "lblLDL"
        Me.lblLDL.Size = New System.Drawing.Size(86, 20)
        Me.lblLDL.TabIndex = 0
        Me.lblLDL.Text = "LDL (calc)"
        Me.lblLDL.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'boxLDL
        '
        Me.boxLDL.Location = New System.Drawing.Point(93, 336)
        Me.boxLDL.Name = "boxLDL"
        Me.boxLDL.Size = New System.Drawing.Size(61, 20)
        Me.boxLDL.TabIndex = 9
        '
        'lblRangeLDL
        '
        Me.lblRangeLDL.AutoSize = True
        Me.lblRangeLDL.Location = New System.Drawing.Point(160, 339)
        Me.lblRangeLDL.Name = "lblRangeLDL"
        Me.lblRangeLDL.Size = New System.Drawing.Size(40, 13)
        Me.lblRangeLDL.TabIndex = 0
        Me.lblRangeLDL.Text = "0-129"
        '
        'lblNonHDL
        '
        Me.lblNonHDL.Location = New System.Drawing.Point(1, 362)
        Me.lblNonHDL.Name = "lblNonHDL"
        Me.lblNonHDL.Size = New System.Drawing.Size(86, 20)
        Me.lblNonHDL.TabIndex = 0
        Me.lblNonHDL.Text = "non-HDL (calc)"
        Me.lblNonHDL.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'boxNonHDL
        '
        Me.boxNonHDL.Location = New System.Drawing.Point(93, 362)
        Me.boxNonHDL.Name = "boxNonHDL"
        Me.boxNonHDL.Size = New System.Drawing.Size(61, 20)
        Me.boxNonHDL.TabIndex = 10
        '
        'lblRangeNonHDL
        '
        Me.lblRangeNonHDL.AutoSize = True
        Me.lblRangeNonHDL.Location = New System.Drawing.Point(160, 365)
        Me.lblRangeNonHDL.Name = "lblRangeNonHDL"
        Me.lblRangeNonHDL.Size = New System.Drawing.Size(40, 13)
        Me.lblRangeNonHDL.TabIndex = 0
        Me.lblRangeNonHDL.Text = "0-159"
        '
        'lblRatio
        '
        Me.lblRatio.Location = New System.Drawing.Point(1, 388)
        Me.lblRatio.Name = "lblRatio"
        Me.lblRatio.Size = New System.Drawing.Size(86, 20)
        Me.lblRatio.TabIndex = 0
        Me.lblRatio.Text = "TC/HDL"
        Me.lblRatio.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'boxRatio
        '
        Me.boxRatio.Location = New System.Drawing.Point(93, 388)
        Me.boxRatio.Name = "boxRatio"
        Me.boxRatio.Size = New System.Drawing.Size(61, 20)
        Me.boxRatio.TabIndex = 11
        '
        'lblRangeRatio
        '
        Me.lblRangeRatio.AutoSize = True
        Me.lblRangeRatio.Location = New System.Drawing.Point(160, 391)
        Me.lblRangeRatio.Name = "lblRangeRatio"
        Me.lblRangeRatio.Size = New System.Drawing.Size(40, 13)
        Me.lblRangeRatio.TabIndex = 0
        Me.lblRangeRatio.Text = "0-4.9"
        '
        'lblGLU
        '
        Me.lblGLU.Location = New System.Drawing.Point(1, 414)
        Me.lblGLU.Name = "lblGLU"
        Me.lblGLU.Size = New System.Drawing.Size(86, 20)
        Me.lblGLU.TabIndex = 0
        Me.lblGLU.Text = "Glucose"
        Me.lblGLU.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'boxGLU
        '
        Me.boxGLU.Location = New System.Drawing.Point(93, 414)
        Me.boxGLU.Name = "boxGLU"
        Me.boxGLU.Size = New System.Drawing.Size(61, 20)
        Me.boxGLU.TabIndex = 12
        '
        'lblRangeGLU
        '
        Me.lblRangeGLU.AutoSize = True
        Me.lblRangeGLU.Location = New System.Drawing.Point(160, 417)
        Me.lblRangeGLU.Name = "lblRangeGLU"
        Me.lblRangeGLU.Size = New System.Drawing.Size(40, 13)
        Me.lblRangeGLU.TabIndex = 0
        Me.lblRangeGLU.Text = "70-99"
        '
        'lblUnits
        '
        Me.lblUnits.AutoSize = True
        Me.lblUnits.Location = New System.Drawing.Point(12, 442)
        Me.lblUnits.Name = "lblUnits"
        Me.lblUnits.Size = New System.Drawing.Size(190, 13)
        Me.lblUnits.TabIndex = 0
        Me.lblUnits.Text = "mg/dL except TC/HDL"
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AboutToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(220, 24)
        Me.MenuStrip1.TabIndex = 92
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'AboutToolStripMenuItem
        '
        Me.AboutToolStripMenuItem.Name = "AboutToolStripMenuItem"
        Me.AboutToolStripMenuItem.Size = New System.Drawing.Size(52, 20)
        Me.AboutToolStripMenuItem.Text = "About"
        '
        'gbxComment
        '
        Me.gbxComment.Controls.Add(Me.boxComment)
        Me.gbxComment.Location = New System.Drawing.Point(12, 462)
        Me.gbxComment.Name = "gbxComment"
        Me.gbxComment.Size = New System.Drawing.Size(194, 68)
        Me.gbxComment.TabIndex = 80
        Me.gbxComment.TabStop = False
        Me.gbxComment.Text = "Comment"
        '
        'boxComment
        '
        Me.boxComment.Location = New System.Drawing.Point(6, 19)
        Me.boxComment.Name = "boxComment"
        Me.boxComment.Size = New System.Drawing.Size(182, 40)
        Me.boxComment.TabIndex = 80
        Me.boxComment.Text = ""
        '
        'boxLot
        '
        Me.boxLot.FormattingEnabled = True
        Me.boxLot.Location = New System.Drawing.Point(93, 157)
        Me.boxLot.Name = "boxLot"
        Me.boxLot.Size = New System.Drawing.Size(100, 21)
        Me.boxLot.TabIndex = 3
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
        'boxLabCode
        '
        Me.boxLabCode.Location = New System.Drawing.Point(81, 58)
        Me.boxLabCode.Name = "boxLabCode"
        Me.boxLabCode.Size = New System.Drawing.Size(100, 20)
        Me.boxLabCode.TabIndex = 2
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
        'lblLabCode
        '
        Me.lblLabCode.AutoSize = True
        Me.lblLabCode.Location = New System.Drawing.Point(19, 61)
        Me.lblLabCode.Name = "lblLabCode"
        Me.lblLabCode.Size = New System.Drawing.Size(56, 13)
        Me.lblLabCode.TabIndex = 0
        Me.lblLabCode.Text = "Lab Code:"
        '
        'boxLabName
        '
        Me.boxLabName.FormattingEnabled = True
        Me.boxLabName.Location = New System.Drawing.Point(81, 31)
        Me.boxLabName.Name = "boxLabName"
        Me.boxLabName.Size = New System.Drawing.Size(100, 21)
        Me.boxLabName.TabIndex = 1
        '
        'btnPrintResult
        '
        Me.btnPrintResult.Location = New System.Drawing.Point(18, 576)
        Me.btnPrintResult.Name = "btnPrintResult"
        Me.btnPrintResult.Size = New System.Drawing.Size(182, 23)
        Me.btnPrintResult.TabIndex = 93
        Me.btnPrintResult.Text = "Send Result to Default Printer"
        Me.btnPrintResult.UseVisualStyleBackColor = True
        '
        'frmCholestechLipidGlu
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(220, 611)
        Me.ControlBox = False
        Me.Controls.Add(Me.btnPrintResult)
        Me.Controls.Add(Me.gbxLabLinkage)
        Me.Controls.Add(Me.boxLot)
        Me.Controls.Add(Me.gbxComment)
        Me.Controls.Add(Me.lblUnits)
        Me.Controls.Add(Me.lblRangeGLU)
        Me.Controls.Add(Me.boxGLU)
        Me.Controls.Add(Me.lblGLU)
        Me.Controls.Add(Me.lblRangeRatio)
        Me.Controls.Add(Me.boxRatio)
        Me.Controls.Add(Me.lblRatio)
        Me.Controls.Add(Me.lblRangeNonHDL)
        Me.Controls.Add(Me.boxNonHDL)
        Me.Controls.Add(Me.lblNonHDL)
        Me.Controls.Add(Me.lblRangeLDL)
        Me.Controls.Add(Me.boxLDL)
        Me.Controls.Add(Me.lblLDL)
        Me.Controls.Add(Me.lblRangeTRG)
        Me.Controls.Add(Me.boxTRG)
        Me.Controls.Add(Me.lblTRG)
        Me.Controls.Add(Me.lblRangeHDL)
        Me.Controls.Add(Me.boxHDL)
        Me.Controls.Add(Me.lblHDL)
        Me.Controls.Add(Me.lblRangeTC)
        Me.Controls.Add(Me.boxTC)
        Me.Controls.Add(Me.lblTC)
        Me.Controls.Add(Me.lblRangeTitle)
        Me.Controls.Add(Me.cbxPanel)
        Me.Controls.Add(Me.lblPanel)
        Me.Controls.Add(Me.boxExp)
        Me.Controls.Add(Me.lblExp)
        Me.Controls.Add(Me.lblLot)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnSave)
        Me.Controls.Add(Me.MenuStrip1)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "frmCholestechLipidGlu"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Cholestech LDX Lipid Profile - Glucose"
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.gbxComment.ResumeLayout(False)
        Me.gbxLabLinkage.ResumeLayout(False)
        Me.gbxLabLinkage.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents lblLot As System.Windows.Forms.Label
    Friend WithEvents lblExp As System.Windows.Forms.Label
    Friend WithEvents boxExp As System.Windows.Forms.TextBox
    Friend WithEvents lblPanel As System.Windows.Forms.Label
    Friend WithEvents cbxPanel As System.Windows.Forms.ComboBox
    Friend WithEvents lblRangeTitle As System.Windows.Forms.Label
    Friend WithEvents lblTC As System.Windows.Forms.Label
    Friend WithEvents boxTC As System.Windows.Forms.TextBox
    Friend WithEvents lblRangeTC As System.Windows.Forms.Label
    Friend WithEvents lblHDL As System.Windows.Forms.Label
    Friend WithEvents boxHDL As System.Windows.Forms.TextBox
    Friend WithEvents lblRangeHDL As System.Windows.Forms.Label
    Friend WithEvents lblTRG As System.Windows.Forms.Label
    Friend WithEvents boxTRG As System.Windows.Forms.TextBox
    Friend WithEvents lblRangeTRG As System.Windows.Forms.Label
    Friend WithEvents lblLDL As System.Windows.Forms.Label
    Friend WithEvents boxLDL As System.Windows.Forms.TextBox
    Friend WithEvents lblRangeLDL As System.Windows.Forms.Label
    Friend WithEvents lblNonHDL As System.Windows.Forms.Label
    Friend WithEvents boxNonHDL As System.Windows.Forms.TextBox
    Friend WithEvents lblRangeNonHDL As System.Windows.Forms.Label
    Friend WithEvents lblRatio As System.Windows.Forms.Label
    Friend WithEvents boxRatio As System.Windows.Forms.TextBox
    Friend WithEvents lblRangeRatio As System.Windows.Forms.Label
    Friend WithEvents lblGLU As System.Windows.Forms.Label
    Friend WithEvents boxGLU As System.Windows.Forms.TextBox
    Friend WithEvents lblRangeGLU As System.Windows.Forms.Label
    Friend WithEvents lblUnits As System.Windows.Forms.Label
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents AboutToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents gbxComment As System.Windows.Forms.GroupBox
    Friend WithEvents boxComment As System.Windows.Forms.RichTextBox
    Friend WithEvents boxLot As System.Windows.Forms.ComboBox
    Friend WithEvents gbxLabLinkage As System.Windows.Forms.GroupBox
    Friend WithEvents boxLabCode As System.Windows.Forms.TextBox
    Friend WithEvents lblLabName As System.Windows.Forms.Label
    Friend WithEvents lblLabCode As System.Windows.Forms.Label
    Friend WithEvents boxLabName As System.Windows.Forms.ComboBox
    Friend WithEvents btnPrintResult As System.Windows.Forms.Button
End Class
