<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmProtime1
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
        Me.lblLot = New System.Windows.Forms.Label
        Me.lblExp = New System.Windows.Forms.Label
        Me.lblPT = New System.Windows.Forms.Label
        Me.lblINR = New System.Windows.Forms.Label
        Me.lblQ = New System.Windows.Forms.Label
        Me.boxExp = New System.Windows.Forms.TextBox
        Me.boxPT = New System.Windows.Forms.TextBox
        Me.boxINR = New System.Windows.Forms.TextBox
        Me.boxQ = New System.Windows.Forms.TextBox
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip
        Me.AboutToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.gbxComment = New System.Windows.Forms.GroupBox
        Me.boxComment = New System.Windows.Forms.RichTextBox
        Me.btnSave = New System.Windows.Forms.Button
        Me.btnCancel = New System.Windows.Forms.Button
        Me.boxLot = New System.Windows.Forms.ComboBox
        Me.gbxLabLinkage = New System.Windows.Forms.GroupBox
        Me.boxLabCode = New System.Windows.Forms.TextBox
        Me.lblLabName = New System.Windows.Forms.Label
        Me.lblLabCode = New System.Windows.Forms.Label
        Me.boxLabName = New System.Windows.Forms.ComboBox
        Me.btnPrintResult = New System.Windows.Forms.Button
        Me.MenuStrip1.SuspendLayout()
        Me.gbxComment.SuspendLayout()
        Me.gbxLabLinkage.SuspendLayout()
        Me.SuspendLayout()
        '
        'lblLot
        '
        Me.lblLot.AutoSize = True
        Me.lblLot.Location = New System.Drawing.Point(62, 156)
        Me.lblLot.Name = "lblLot"
        Me.lblLot.Size = New System.Drawing.Size(25, 13)
        Me.lblLot.TabIndex = 0
        Me.lblLot.Text = "Lot:"
        '
        'lblExp
        '
        Me.lblExp.AutoSize = True
        Me.lblExp.Location = New System.Drawing.Point(30, 182)
        Me.lblExp.Name = "lblExp"
        Me.lblExp.Size = New System.Drawing.Size(57, 13)
        Me.lblExp.TabIndex = 0
        Me.lblExp.Text = "Exp. Date:"
        '
        'lblPT
        '
        Me.lblPT.AutoSize = True
        Me.lblPT.Location = New System.Drawing.Point(56, 218)
        Me.lblPT.Name = "lblPT"
        Me.lblPT.Size = New System.Drawing.Size(70, 13)
        Me.lblPT.TabIndex = 0
        Me.lblPT.Text = "PT (seconds)"
        '
        'lblINR
        '
        Me.lblINR.AutoSize = True
        Me.lblINR.Location = New System.Drawing.Point(100, 244)
        Me.lblINR.Name = "lblINR"
        Me.lblINR.Size = New System.Drawing.Size(26, 13)
        Me.lblINR.TabIndex = 0
        Me.lblINR.Text = "INR"
        '
        'lblQ
        '
        Me.lblQ.AutoSize = True
        Me.lblQ.Location = New System.Drawing.Point(100, 270)
        Me.lblQ.Name = "lblQ"
        Me.lblQ.Size = New System.Drawing.Size(26, 13)
        Me.lblQ.TabIndex = 0
        Me.lblQ.Text = "% Q"
        '
        'boxExp
        '
        Me.boxExp.Location = New System.Drawing.Point(93, 179)
        Me.boxExp.Name = "boxExp"
        Me.boxExp.Size = New System.Drawing.Size(100, 20)
        Me.boxExp.TabIndex = 4
        '
        'boxPT
        '
        Me.boxPT.Location = New System.Drawing.Point(132, 215)
        Me.boxPT.Name = "boxPT"
        Me.boxPT.Size = New System.Drawing.Size(61, 20)
        Me.boxPT.TabIndex = 5
        '
        'boxINR
        '
        Me.boxINR.Location = New System.Drawing.Point(132, 241)
        Me.boxINR.Name = "boxINR"
        Me.boxINR.Size = New System.Drawing.Size(61, 20)
        Me.boxINR.TabIndex = 6
        '
        'boxQ
        '
        Me.boxQ.Location = New System.Drawing.Point(132, 267)
        Me.boxQ.Name = "boxQ"
        Me.boxQ.Size = New System.Drawing.Size(61, 20)
        Me.boxQ.TabIndex = 7
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AboutToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(219, 24)
        Me.MenuStrip1.TabIndex = 10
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
        Me.gbxComment.Location = New System.Drawing.Point(12, 311)
        Me.gbxComment.Name = "gbxComment"
        Me.gbxComment.Size = New System.Drawing.Size(194, 69)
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
        Me.btnSave.Location = New System.Drawing.Point(18, 386)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(75, 23)
        Me.btnSave.TabIndex = 9
        Me.btnSave.Text = "&Save"
        Me.btnSave.UseVisualStyleBackColor = True
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(125, 386)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 23)
        Me.btnCancel.TabIndex = 10
        Me.btnCancel.Text = "&Cancel"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'boxLot
        '
        Me.boxLot.FormattingEnabled = True
        Me.boxLot.Location = New System.Drawing.Point(93, 153)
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
        Me.gbxLabLinkage.Location = New System.Drawing.Point(12, 41)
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
        Me.btnPrintResult.Location = New System.Drawing.Point(18, 415)
        Me.btnPrintResult.Name = "btnPrintResult"
        Me.btnPrintResult.Size = New System.Drawing.Size(182, 23)
        Me.btnPrintResult.TabIndex = 11
        Me.btnPrintResult.Text = "Send Result to Default Printer"
        Me.btnPrintResult.UseVisualStyleBackColor = True
        '
        'frmProtime1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(219, 447)
        Me.ControlBox = False
        Me.Controls.Add(Me.btnPrintResult)
        Me.Controls.Add(Me.gbxLabLinkage)
        Me.Controls.Add(Me.boxLot)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnSave)
        Me.Controls.Add(Me.gbxComment)
        Me.Controls.Add(Me.boxQ)
        Me.Controls.Add(Me.boxINR)
        Me.Controls.Add(Me.boxPT)
        Me.Controls.Add(Me.boxExp)
        Me.Controls.Add(Me.lblQ)
        Me.Controls.Add(Me.lblINR)
        Me.Controls.Add(Me.lblPT)
        Me.Controls.Add(Me.lblExp)
        Me.Controls.Add(Me.lblLot)
        Me.Controls.Add(Me.MenuStrip1)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "frmProtime1"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Prothrombin Time"
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.gbxComment.ResumeLayout(False)
        Me.gbxLabLinkage.ResumeLayout(False)
        Me.gbxLabLinkage.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblLot As System.Windows.Forms.Label
    Friend WithEvents lblExp As System.Windows.Forms.Label
    Friend WithEvents lblPT As System.Windows.Forms.Label
    Friend WithEvents lblINR As System.Windows.Forms.Label
    Friend WithEvents lblQ As System.Windows.Forms.Label
    Friend WithEvents boxExp As System.Windows.Forms.TextBox
    Friend WithEvents boxPT As System.Windows.Forms.TextBox
    Friend WithEvents boxINR As System.Windows.Forms.TextBox
    Friend WithEvents boxQ As System.Windows.Forms.TextBox
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents AboutToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents gbxComment As System.Windows.Forms.GroupBox
    Friend WithEvents boxComment As System.Windows.Forms.RichTextBox
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents boxLot As System.Windows.Forms.ComboBox
    Friend WithEvents gbxLabLinkage As System.Windows.Forms.GroupBox
    Friend WithEvents boxLabCode As System.Windows.Forms.TextBox
    Friend WithEvents lblLabName As System.Windows.Forms.Label
    Friend WithEvents lblLabCode As System.Windows.Forms.Label
    Friend WithEvents boxLabName As System.Windows.Forms.ComboBox
    Friend WithEvents btnPrintResult As System.Windows.Forms.Button
End Class
