<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmUrinalysis1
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
        Me.lblColor = New System.Windows.Forms.Label()
        Me.lblClarity = New System.Windows.Forms.Label()
        Me.lblGLU = New System.Windows.Forms.Label()
        Me.lblBIL = New System.Windows.Forms.Label()
        Me.lblKET = New System.Windows.Forms.Label()
        Me.lblSG = New System.Windows.Forms.Label()
        Me.lblBLO = New System.Windows.Forms.Label()
        Me.lblpH = New System.Windows.Forms.Label()
        Me.lblPRO = New System.Windows.Forms.Label()
        Me.lblURO = New System.Windows.Forms.Label()
        Me.lblNIT = New System.Windows.Forms.Label()
        Me.lblLEU = New System.Windows.Forms.Label()
        Me.cbxColor = New System.Windows.Forms.ComboBox()
        Me.cbxClarity = New System.Windows.Forms.ComboBox()
        Me.boxGLU = New System.Windows.Forms.TextBox()
        Me.boxBLO = New System.Windows.Forms.TextBox()
        Me.boxSG = New System.Windows.Forms.TextBox()
        Me.boxpH = New System.Windows.Forms.TextBox()
        Me.boxPRO = New System.Windows.Forms.TextBox()
        Me.boxURO = New System.Windows.Forms.TextBox()
        Me.boxNIT = New System.Windows.Forms.TextBox()
        Me.boxLEU = New System.Windows.Forms.TextBox()
        Me.boxKET = New System.Windows.Forms.TextBox()
        Me.boxBIL = New System.Windows.Forms.TextBox()
        Me.btnSave = New System.Windows.Forms.Button()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.boxComment = New System.Windows.Forms.RichTextBox()
        Me.gbxComment = New System.Windows.Forms.GroupBox()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.AboutToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ComboBox1 = New System.Windows.Forms.ComboBox()
        Me.lblLot = New System.Windows.Forms.Label()
        Me.lblExp = New System.Windows.Forms.Label()
        Me.boxExp = New System.Windows.Forms.TextBox()
        Me.cbxSG = New System.Windows.Forms.ComboBox()
        Me.boxLot = New System.Windows.Forms.ComboBox()
        Me.gbxLabLinkage = New System.Windows.Forms.GroupBox()
        Me.boxLabCode = New System.Windows.Forms.TextBox()
        Me.lblLabName = New System.Windows.Forms.Label()
        Me.lblLabCode = New System.Windows.Forms.Label()
        Me.boxLabName = New System.Windows.Forms.ComboBox()
        Me.gbxComment.SuspendLayout()
        Me.MenuStrip1.SuspendLayout()
        Me.gbxLabLinkage.SuspendLayout()
        Me.SuspendLayout()
        '
        'lblColor
        '
        Me.lblColor.AutoSize = True
        Me.lblColor.Location = New System.Drawing.Point(115, 147)
        Me.lblColor.Name = "lblColor"
        Me.lblColor.Size = New System.Drawing.Size(31, 13)
        Me.lblColor.TabIndex = 0
        Me.lblColor.Text = "Color"
        '
        'lblClarity
        '
        Me.lblClarity.AutoSize = True
        Me.lblClarity.Location = New System.Drawing.Point(111, 174)
        Me.lblClarity.Name = "lblClarity"
        Me.lblClarity.Size = New System.Drawing.Size(35, 13)
        Me.lblClarity.TabIndex = 0
        Me.lblClarity.Text = "Clarity"
        '
        'lblGLU
        '
        Me.lblGLU.AutoSize = True
        Me.lblGLU.Location = New System.Drawing.Point(117, 201)
        Me.lblGLU.Name = "lblGLU"
        Me.lblGLU.Size = New System.Drawing.Size(29, 13)
        Me.lblGLU.TabIndex = 0
        Me.lblGLU.Text = "GLU"
        '
        'lblBIL
        '
        Me.lblBIL.AutoSize = True
        Me.lblBIL.Location = New System.Drawing.Point(123, 227)
        Me.lblBIL.Name = "lblBIL"
        Me.lblBIL.Size = New System.Drawing.Size(23, 13)
        Me.lblBIL.TabIndex = 0
        Me.lblBIL.Text = "BIL"
        '
        'lblKET
        '
        Me.lblKET.AutoSize = True
        Me.lblKET.Location = New System.Drawing.Point(118, 253)
        Me.lblKET.Name = "lblKET"
        Me.lblKET.Size = New System.Drawing.Size(28, 13)
        Me.lblKET.TabIndex = 0
        Me.lblKET.Text = "KET"
        '
        'lblSG
        '
        Me.lblSG.AutoSize = True
        Me.lblSG.Location = New System.Drawing.Point(124, 279)
        Me.lblSG.Name = "lblSG"
        Me.lblSG.Size = New System.Drawing.Size(22, 13)
        Me.lblSG.TabIndex = 0
        Me.lblSG.Text = "SG"
        '
        'lblBLO
        '
        Me.lblBLO.AutoSize = True
        Me.lblBLO.Location = New System.Drawing.Point(118, 305)
        Me.lblBLO.Name = "lblBLO"
        Me.lblBLO.Size = New System.Drawing.Size(28, 13)
        Me.lblBLO.TabIndex = 0
        Me.lblBLO.Text = "BLO"
        '
        'lblpH
        '
        Me.lblpH.AutoSize = True
        Me.lblpH.Location = New System.Drawing.Point(125, 331)
        Me.lblpH.Name = "lblpH"
        Me.lblpH.Size = New System.Drawing.Size(21, 13)
        Me.lblpH.TabIndex = 0
        Me.lblpH.Text = "pH"
        '
        'lblPRO
        '
        Me.lblPRO.AutoSize = True
        Me.lblPRO.Location = New System.Drawing.Point(116, 357)
        Me.lblPRO.Name = "lblPRO"
        Me.lblPRO.Size = New System.Drawing.Size(30, 13)
        Me.lblPRO.TabIndex = 0
        Me.lblPRO.Text = "PRO"
        '
        'lblURO
        '
        Me.lblURO.AutoSize = True
        Me.lblURO.Location = New System.Drawing.Point(116, 383)
        Me.lblURO.Name = "lblURO"
        Me.lblURO.Size = New System.Drawing.Size(31, 13)
        Me.lblURO.TabIndex = 0
        Me.lblURO.Text = "URO"
        '
        'lblNIT
        '
        Me.lblNIT.AutoSize = True
        Me.lblNIT.Location = New System.Drawing.Point(121, 409)
        Me.lblNIT.Name = "lblNIT"
        Me.lblNIT.Size = New System.Drawing.Size(25, 13)
        Me.lblNIT.TabIndex = 0
        Me.lblNIT.Text = "NIT"
        '
        'lblLEU
        '
        Me.lblLEU.AutoSize = True
        Me.lblLEU.Location = New System.Drawing.Point(118, 435)
        Me.lblLEU.Name = "lblLEU"
        Me.lblLEU.Size = New System.Drawing.Size(28, 13)
        Me.lblLEU.TabIndex = 0
        Me.lblLEU.Text = "LEU"
        '
        'cbxColor
        '
        Me.cbxColor.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbxColor.FormattingEnabled = True
        Me.cbxColor.Location = New System.Drawing.Point(152, 144)
        Me.cbxColor.Name = "cbxColor"
        Me.cbxColor.Size = New System.Drawing.Size(100, 21)
        Me.cbxColor.TabIndex = 5
        '
        'cbxClarity
        '
        Me.cbxClarity.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbxClarity.FormattingEnabled = True
        Me.cbxClarity.Location = New System.Drawing.Point(152, 171)
        Me.cbxClarity.Name = "cbxClarity"
        Me.cbxClarity.Size = New System.Drawing.Size(100, 21)
        Me.cbxClarity.TabIndex = 6
        '
        'boxGLU
        '
        Me.boxGLU.Location = New System.Drawing.Point(152, 198)
        Me.boxGLU.Name = "boxGLU"
        Me.boxGLU.Size = New System.Drawing.Size(100, 20)
        Me.boxGLU.TabIndex = 7
        '
        'boxBLO
        '
        Me.boxBLO.Location = New System.Drawing.Point(152, 302)
        Me.boxBLO.Name = "boxBLO"
        Me.boxBLO.Size = New System.Drawing.Size(100, 20)
        Me.boxBLO.TabIndex = 12
        '
        'boxSG
        '
        Me.boxSG.Location = New System.Drawing.Point(195, 276)
        Me.boxSG.Name = "boxSG"
        Me.boxSG.Size = New System.Drawing.Size(57, 20)
        Me.boxSG.TabIndex = 11
        '
        'boxpH
        '
        Me.boxpH.Location = New System.Drawing.Point(152, 328)
        Me.boxpH.Name = "boxpH"
        Me.boxpH.Size = New System.Drawing.Size(100, 20)
        Me.boxpH.TabIndex = 13
        '
        'boxPRO
        '
        Me.boxPRO.Location = New System.Drawing.Point(152, 354)
        Me.boxPRO.Name = "boxPRO"
        Me.boxPRO.Size = New System.Drawing.Size(100, 20)
        Me.boxPRO.TabIndex = 14
        '
        'boxURO
        '
        Me.boxURO.Location = New System.Drawing.Point(152, 380)
        Me.boxURO.Name = "boxURO"
        Me.boxURO.Size = New System.Drawing.Size(100, 20)
        Me.boxURO.TabIndex = 15
        '
        'boxNIT
        '
        Me.boxNIT.Location = New System.Drawing.Point(152, 406)
        Me.boxNIT.Name = "boxNIT"
        Me.boxNIT.Size = New System.Drawing.Size(100, 20)
        Me.boxNIT.TabIndex = 16
        '
        'boxLEU
        '
        Me.boxLEU.Location = New System.Drawing.Point(152, 432)
        Me.boxLEU.Name = "boxLEU"
        Me.boxLEU.Size = New System.Drawing.Size(100, 20)
        Me.boxLEU.TabIndex = 17
        '
        'boxKET
        '
        Me.boxKET.Location = New System.Drawing.Point(152, 250)
        Me.boxKET.Name = "boxKET"
        Me.boxKET.Size = New System.Drawing.Size(100, 20)
        Me.boxKET.TabIndex = 9
        '
        'boxBIL
        '
        Me.boxBIL.Location = New System.Drawing.Point(152, 224)
        Me.boxBIL.Name = "boxBIL"
        Me.boxBIL.Size = New System.Drawing.Size(100, 20)
        Me.boxBIL.TabIndex = 8
        '
        'btnSave
        '
        Me.btnSave.Location = New System.Drawing.Point(78, 538)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(75, 23)
        Me.btnSave.TabIndex = 19
        Me.btnSave.Text = "&Save"
        Me.btnSave.UseVisualStyleBackColor = True
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(206, 538)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 23)
        Me.btnCancel.TabIndex = 20
        Me.btnCancel.Text = "&Cancel"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'boxComment
        '
        Me.boxComment.Location = New System.Drawing.Point(6, 19)
        Me.boxComment.Name = "boxComment"
        Me.boxComment.Size = New System.Drawing.Size(316, 40)
        Me.boxComment.TabIndex = 18
        Me.boxComment.Text = ""
        '
        'gbxComment
        '
        Me.gbxComment.Controls.Add(Me.boxComment)
        Me.gbxComment.Location = New System.Drawing.Point(12, 461)
        Me.gbxComment.Name = "gbxComment"
        Me.gbxComment.Size = New System.Drawing.Size(328, 71)
        Me.gbxComment.TabIndex = 18
        Me.gbxComment.TabStop = False
        Me.gbxComment.Text = "Comment"
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AboutToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(354, 24)
        Me.MenuStrip1.TabIndex = 30
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'AboutToolStripMenuItem
        '
        Me.AboutToolStripMenuItem.Name = "AboutToolStripMenuItem"
        Me.AboutToolStripMenuItem.Size = New System.Drawing.Size(52, 20)
        Me.AboutToolStripMenuItem.Text = "About"
        '
        'ComboBox1
        '
        Me.ComboBox1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Location = New System.Drawing.Point(72, 71)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(100, 21)
        Me.ComboBox1.TabIndex = 13
        '
        'lblLot
        '
        Me.lblLot.AutoSize = True
        Me.lblLot.Location = New System.Drawing.Point(47, 108)
        Me.lblLot.Name = "lblLot"
        Me.lblLot.Size = New System.Drawing.Size(25, 13)
        Me.lblLot.TabIndex = 0
        Me.lblLot.Text = "Lot:"
        '
        'lblExp
        '
        Me.lblExp.AutoSize = True
        Me.lblExp.Location = New System.Drawing.Point(180, 108)
        Me.lblExp.Name = "lblExp"
        Me.lblExp.Size = New System.Drawing.Size(57, 13)
        Me.lblExp.TabIndex = 0
        Me.lblExp.Text = "Exp. Date:"
        '
        'boxExp
        '
        Me.boxExp.Location = New System.Drawing.Point(240, 106)
        Me.boxExp.Name = "boxExp"
        Me.boxExp.Size = New System.Drawing.Size(90, 20)
        Me.boxExp.TabIndex = 4
        '
        'cbxSG
        '
        Me.cbxSG.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbxSG.FormattingEnabled = True
        Me.cbxSG.Location = New System.Drawing.Point(153, 276)
        Me.cbxSG.Name = "cbxSG"
        Me.cbxSG.Size = New System.Drawing.Size(36, 21)
        Me.cbxSG.TabIndex = 10
        '
        'boxLot
        '
        Me.boxLot.FormattingEnabled = True
        Me.boxLot.Location = New System.Drawing.Point(78, 105)
        Me.boxLot.Name = "boxLot"
        Me.boxLot.Size = New System.Drawing.Size(93, 21)
        Me.boxLot.TabIndex = 3
        '
        'gbxLabLinkage
        '
        Me.gbxLabLinkage.Controls.Add(Me.boxLabCode)
        Me.gbxLabLinkage.Controls.Add(Me.lblLabName)
        Me.gbxLabLinkage.Controls.Add(Me.lblLabCode)
        Me.gbxLabLinkage.Controls.Add(Me.boxLabName)
        Me.gbxLabLinkage.Location = New System.Drawing.Point(12, 40)
        Me.gbxLabLinkage.Name = "gbxLabLinkage"
        Me.gbxLabLinkage.Size = New System.Drawing.Size(328, 59)
        Me.gbxLabLinkage.TabIndex = 1
        Me.gbxLabLinkage.TabStop = False
        Me.gbxLabLinkage.Text = "Bi-Directional Lab Linkage"
        '
        'boxLabCode
        '
        Me.boxLabCode.Location = New System.Drawing.Point(228, 26)
        Me.boxLabCode.Name = "boxLabCode"
        Me.boxLabCode.Size = New System.Drawing.Size(90, 20)
        Me.boxLabCode.TabIndex = 2
        '
        'lblLabName
        '
        Me.lblLabName.AutoSize = True
        Me.lblLabName.Location = New System.Drawing.Point(6, 29)
        Me.lblLabName.Name = "lblLabName"
        Me.lblLabName.Size = New System.Drawing.Size(59, 13)
        Me.lblLabName.TabIndex = 0
        Me.lblLabName.Text = "Lab Name:"
        '
        'lblLabCode
        '
        Me.lblLabCode.AutoSize = True
        Me.lblLabCode.Location = New System.Drawing.Point(169, 29)
        Me.lblLabCode.Name = "lblLabCode"
        Me.lblLabCode.Size = New System.Drawing.Size(56, 13)
        Me.lblLabCode.TabIndex = 0
        Me.lblLabCode.Text = "Lab Code:"
        '
        'boxLabName
        '
        Me.boxLabName.FormattingEnabled = True
        Me.boxLabName.Location = New System.Drawing.Point(66, 26)
        Me.boxLabName.Name = "boxLabName"
        Me.boxLabName.Size = New System.Drawing.Size(93, 21)
        Me.boxLabName.TabIndex = 1
        '
        'frmUrinalysis1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(354, 573)
        Me.ControlBox = False
        Me.Controls.Add(Me.gbxLabLinkage)
        Me.Controls.Add(Me.boxLot)
        Me.Controls.Add(Me.cbxSG)
        Me.Controls.Add(Me.boxExp)
        Me.Controls.Add(Me.lblExp)
        Me.Controls.Add(Me.lblLot)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnSave)
        Me.Controls.Add(Me.boxBIL)
        Me.Controls.Add(Me.boxKET)
        Me.Controls.Add(Me.boxLEU)
        Me.Controls.Add(Me.boxNIT)
        Me.Controls.Add(Me.boxURO)
        Me.Controls.Add(Me.boxPRO)
        Me.Controls.Add(Me.boxpH)
        Me.Controls.Add(Me.boxSG)
        Me.Controls.Add(Me.boxBLO)
        Me.Controls.Add(Me.boxGLU)
        Me.Controls.Add(Me.cbxClarity)
        Me.Controls.Add(Me.cbxColor)
        Me.Controls.Add(Me.lblLEU)
        Me.Controls.Add(Me.lblNIT)
        Me.Controls.Add(Me.lblURO)
        Me.Controls.Add(Me.lblPRO)
        Me.Controls.Add(Me.lblpH)
        Me.Controls.Add(Me.lblBLO)
        Me.Controls.Add(Me.lblSG)
        Me.Controls.Add(Me.lblKET)
        Me.Controls.Add(Me.lblBIL)
        Me.Controls.Add(Me.lblGLU)
        Me.Controls.Add(Me.lblClarity)
        Me.Controls.Add(Me.lblColor)
        Me.Controls.Add(Me.gbxComment)
        Me.Controls.Add(Me.MenuStrip1)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "frmUrinalysis1"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Multistix® 10 SG Urinalysis"
        Me.gbxComment.ResumeLayout(False)
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.gbxLabLinkage.ResumeLayout(False)
        Me.gbxLabLinkage.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblColor As System.Windows.Forms.Label
    Friend WithEvents lblClarity As System.Windows.Forms.Label
    Friend WithEvents lblGLU As System.Windows.Forms.Label
    Friend WithEvents lblBIL As System.Windows.Forms.Label
    Friend WithEvents lblKET As System.Windows.Forms.Label
    Friend WithEvents lblSG As System.Windows.Forms.Label
    Friend WithEvents lblBLO As System.Windows.Forms.Label
    Friend WithEvents lblpH As System.Windows.Forms.Label
    Friend WithEvents lblPRO As System.Windows.Forms.Label
    Friend WithEvents lblURO As System.Windows.Forms.Label
    Friend WithEvents lblNIT As System.Windows.Forms.Label
    Friend WithEvents lblLEU As System.Windows.Forms.Label
    Friend WithEvents cbxColor As System.Windows.Forms.ComboBox
    Friend WithEvents cbxClarity As System.Windows.Forms.ComboBox
    Friend WithEvents boxGLU As System.Windows.Forms.TextBox
    Friend WithEvents boxBLO As System.Windows.Forms.TextBox
    Friend WithEvents boxSG As System.Windows.Forms.TextBox
    Friend WithEvents boxpH As System.Windows.Forms.TextBox
    Friend WithEvents boxPRO As System.Windows.Forms.TextBox
    Friend WithEvents boxURO As System.Windows.Forms.TextBox
    Friend WithEvents boxNIT As System.Windows.Forms.TextBox
    Friend WithEvents boxLEU As System.Windows.Forms.TextBox
    Friend WithEvents boxKET As System.Windows.Forms.TextBox
    Friend WithEvents boxBIL As System.Windows.Forms.TextBox
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents boxComment As System.Windows.Forms.RichTextBox
    Friend WithEvents gbxComment As System.Windows.Forms.GroupBox
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents AboutToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents lblLot As System.Windows.Forms.Label
    Friend WithEvents lblExp As System.Windows.Forms.Label
    Friend WithEvents boxExp As System.Windows.Forms.TextBox
    Friend WithEvents cbxSG As System.Windows.Forms.ComboBox
    Friend WithEvents boxLot As System.Windows.Forms.ComboBox
    Friend WithEvents gbxLabLinkage As System.Windows.Forms.GroupBox
    Friend WithEvents boxLabCode As System.Windows.Forms.TextBox
    Friend WithEvents lblLabName As System.Windows.Forms.Label
    Friend WithEvents lblLabCode As System.Windows.Forms.Label
    Friend WithEvents boxLabName As System.Windows.Forms.ComboBox
End Class
