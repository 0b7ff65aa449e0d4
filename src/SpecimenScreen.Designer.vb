<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SpecimenScreen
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
        Me.lblResult = New System.Windows.Forms.Label()
        Me.cbxResult = New System.Windows.Forms.ComboBox()
        Me.lblSpecimen = New System.Windows.Forms.Label()
        Me.cbxSpecimen = New System.Windows.Forms.ComboBox()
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
        Me.btnSave.Location = New System.Drawing.Point(18, 363)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(75, 23)
        Me.btnSave.TabIndex = 8
        Me.btnSave.Text = "&Save"
        Me.btnSave.UseVisualStyleBackColor = True
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(125, 363)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 23)
        Me.btnCancel.TabIndex = 9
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
        'lblResult
        '
        Me.lblResult.Location = New System.Drawing.Point(12, 220)
        Me.lblResult.Name = "lblResult"
        Me.lblResult.Size = New System.Drawing.Size(75, 21)
        Me.lblResult.TabIndex = 0
        Me.lblResult.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cbxResult
        '
        Me.cbxResult.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbxResult.FormattingEnabled = True
        Me.cbxResult.Location = New System.Drawing.Point(93, 220)
        Me.cbxResult.Name = "cbxResult"
        Me.cbxResult.Size = New System.Drawing.Size(100, 21)
        Me.cbxResult.TabIndex = 5
        '
        'lblSpecimen
        '
        Me.lblSpecimen.AutoSize = True
        Me.lblSpecimen.Location = New System.Drawing.Point(9, 250)
        Me.lblSpecimen.Name = "lblSpecimen"
        Me.lblSpecimen.Size = New System.Drawing.Size(54, 13)
        Me.lblSpecimen.TabIndex = 0
        Me.lblSpecimen.Text = "Specimen:"
        '
        'cbxSpecimen
        '
        Me.cbxSpecimen.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbxSpecimen.FormattingEnabled = True
        Me.cbxSpecimen.Location = New System.Drawing.Point(66, 247)
        Me.cbxSpecimen.Name = "cbxSpecimen"
        Me.cbxSpecimen.Size = New System.Drawing.Size(140, 21)
        Me.cbxSpecimen.TabIndex = 6
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AboutToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(220, 24)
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
        Me.gbxComment.Location = New System.Drawing.Point(12, 282)
        Me.gbxComment.Name = "gbxComment"
        Me.gbxComment.Size = New System.Drawing.Size(194, 68)
        Me.gbxComment.TabIndex = 7
        Me.gbxComment.TabStop = False
        Me.gbxComment.Text = "Comment"
        '
        'boxComment
        '
        Me.boxComment.Location = New System.Drawing.Point(6, 19)
        Me.boxComment.Name = "boxComment"
        Me.boxComment.Size = New System.Drawing.Size(182, 40)
        Me.boxComment.TabIndex = 7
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
        Me.btnPrintResult.Location = New System.Drawing.Point(18, 392)
        Me.btnPrintResult.Name = "btnPrintResult"
        Me.btnPrintResult.Size = New System.Drawing.Size(182, 23)
        Me.btnPrintResult.TabIndex = 40
        Me.btnPrintResult.Text = "Send Result to Default Printer"
        Me.btnPrintResult.UseVisualStyleBackColor = True
        '
        'SpecimenScreen
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(220, 427)
        Me.ControlBox = False
        Me.Controls.Add(Me.btnPrintResult)
        Me.Controls.Add(Me.gbxLabLinkage)
        Me.Controls.Add(Me.boxLot)
        Me.Controls.Add(Me.gbxComment)
        Me.Controls.Add(Me.cbxSpecimen)
        Me.Controls.Add(Me.lblSpecimen)
        Me.Controls.Add(Me.cbxResult)
        Me.Controls.Add(Me.lblResult)
        Me.Controls.Add(Me.boxExp)
        Me.Controls.Add(Me.lblExp)
        Me.Controls.Add(Me.lblLot)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnSave)
        Me.Controls.Add(Me.MenuStrip1)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "SpecimenScreen"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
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
    Friend WithEvents lblResult As System.Windows.Forms.Label
    Friend WithEvents cbxResult As System.Windows.Forms.ComboBox
    Friend WithEvents lblSpecimen As System.Windows.Forms.Label
    Friend WithEvents cbxSpecimen As System.Windows.Forms.ComboBox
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
