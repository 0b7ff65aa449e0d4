<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmLotExpEntry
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
        Me.lblLot = New System.Windows.Forms.Label()
        Me.lblExp = New System.Windows.Forms.Label()
        Me.lbl1 = New System.Windows.Forms.Label()
        Me.lbl2 = New System.Windows.Forms.Label()
        Me.lbl3 = New System.Windows.Forms.Label()
        Me.boxLot1 = New System.Windows.Forms.TextBox()
        Me.boxLot2 = New System.Windows.Forms.TextBox()
        Me.boxLot3 = New System.Windows.Forms.TextBox()
        Me.boxExp1 = New System.Windows.Forms.TextBox()
        Me.boxExp2 = New System.Windows.Forms.TextBox()
        Me.boxExp3 = New System.Windows.Forms.TextBox()
        Me.btnSave = New System.Windows.Forms.Button()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'lblLot
        '
        Me.lblLot.AutoSize = True
        Me.lblLot.Location = New System.Drawing.Point(40, 12)
        Me.lblLot.Name = "lblLot"
        Me.lblLot.Size = New System.Drawing.Size(22, 13)
        Me.lblLot.TabIndex = 0
        Me.lblLot.Text = "Lot"
        '
        'lblExp
        '
        Me.lblExp.AutoSize = True
        Me.lblExp.Location = New System.Drawing.Point(146, 12)
        Me.lblExp.Name = "lblExp"
        Me.lblExp.Size = New System.Drawing.Size(54, 13)
        Me.lblExp.TabIndex = 0
        Me.lblExp.Text = "Exp. Date"
        '
        'lbl1
        '
        Me.lbl1.AutoSize = True
        Me.lbl1.Location = New System.Drawing.Point(12, 35)
        Me.lbl1.Name = "lbl1"
        Me.lbl1.Size = New System.Drawing.Size(16, 13)
        Me.lbl1.TabIndex = 0
        Me.lbl1.Text = "1:"
        '
        'lbl2
        '
        Me.lbl2.AutoSize = True
        Me.lbl2.Location = New System.Drawing.Point(12, 61)
        Me.lbl2.Name = "lbl2"
        Me.lbl2.Size = New System.Drawing.Size(16, 13)
        Me.lbl2.TabIndex = 0
        Me.lbl2.Text = "2:"
        '
        'lbl3
        '
        Me.lbl3.AutoSize = True
        Me.lbl3.Location = New System.Drawing.Point(12, 87)
        Me.lbl3.Name = "lbl3"
        Me.lbl3.Size = New System.Drawing.Size(16, 13)
        Me.lbl3.TabIndex = 0
        Me.lbl3.Text = "3:"
        '
        'boxLot1
        '
        Me.boxLot1.Location = New System.Drawing.Point(34, 32)
        Me.boxLot1.Name = "boxLot1"
        Me.boxLot1.Size = New System.Drawing.Size(100, 20)
        Me.boxLot1.TabIndex = 1
        '
        'boxLot2
        '
        Me.boxLot2.Location = New System.Drawing.Point(34, 58)
        Me.boxLot2.Name = "boxLot2"
        Me.boxLot2.Size = New System.Drawing.Size(100, 20)
        Me.boxLot2.TabIndex = 3
        '
        'boxLot3
        '
        Me.boxLot3.Location = New System.Drawing.Point(34, 84)
        Me.boxLot3.Name = "boxLot3"
        Me.boxLot3.Size = New System.Drawing.Size(100, 20)
        Me.boxLot3.TabIndex = 5
        '
        'boxExp1
        '
        Me.boxExp1.Location = New System.Drawing.Point(140, 32)
        Me.boxExp1.Name = "boxExp1"
        Me.boxExp1.Size = New System.Drawing.Size(100, 20)
        Me.boxExp1.TabIndex = 2
        '
        'boxExp2
        '
        Me.boxExp2.Location = New System.Drawing.Point(140, 58)
        Me.boxExp2.Name = "boxExp2"
        Me.boxExp2.Size = New System.Drawing.Size(100, 20)
        Me.boxExp2.TabIndex = 4
        '
        'boxExp3
        '
        Me.boxExp3.Location = New System.Drawing.Point(140, 84)
        Me.boxExp3.Name = "boxExp3"
        Me.boxExp3.Size = New System.Drawing.Size(100, 20)
        Me.boxExp3.TabIndex = 6
        '
        'btnSave
        '
        Me.btnSave.Location = New System.Drawing.Point(34, 118)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(75, 23)
        Me.btnSave.TabIndex = 7
        Me.btnSave.Text = "&Save"
        Me.btnSave.UseVisualStyleBackColor = True
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(165, 118)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 23)
        Me.btnCancel.TabIndex = 8
        Me.btnCancel.Text = "&Cancel"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'frmLotExpEntry
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(254, 153)
        Me.ControlBox = False
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnSave)
        Me.Controls.Add(Me.boxExp3)
        Me.Controls.Add(Me.boxExp2)
        Me.Controls.Add(Me.boxExp1)
        Me.Controls.Add(Me.boxLot3)
        Me.Controls.Add(Me.boxLot2)
        Me.Controls.Add(Me.boxLot1)
        Me.Controls.Add(Me.lbl3)
        Me.Controls.Add(Me.lbl2)
        Me.Controls.Add(Me.lbl1)
        Me.Controls.Add(Me.lblExp)
        Me.Controls.Add(Me.lblLot)
        Me.Name = "frmLotExpEntry"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Lot and Exp. Date"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblLot As System.Windows.Forms.Label
    Friend WithEvents lblExp As System.Windows.Forms.Label
    Friend WithEvents lbl1 As System.Windows.Forms.Label
    Friend WithEvents lbl2 As System.Windows.Forms.Label
    Friend WithEvents lbl3 As System.Windows.Forms.Label
    Friend WithEvents boxLot1 As System.Windows.Forms.TextBox
    Friend WithEvents boxLot2 As System.Windows.Forms.TextBox
    Friend WithEvents boxLot3 As System.Windows.Forms.TextBox
    Friend WithEvents boxExp1 As System.Windows.Forms.TextBox
    Friend WithEvents boxExp2 As System.Windows.Forms.TextBox
    Friend WithEvents boxExp3 As System.Windows.Forms.TextBox
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
End Class
