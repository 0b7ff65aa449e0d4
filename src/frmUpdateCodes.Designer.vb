<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmUpdateCodes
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
        Me.btnOpenFile = New System.Windows.Forms.Button()
        Me.lblFile = New System.Windows.Forms.Label()
        Me.lblTests = New System.Windows.Forms.Label()
        Me.lbxTests = New System.Windows.Forms.ListBox()
        Me.lblOrderedLab = New System.Windows.Forms.Label()
        Me.cbxOrderedLabs = New System.Windows.Forms.ComboBox()
        Me.btnSave = New System.Windows.Forms.Button()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.SuspendLayout()
        '
        'btnOpenFile
        '
        Me.btnOpenFile.Location = New System.Drawing.Point(12, 12)
        Me.btnOpenFile.Name = "btnOpenFile"
        Me.btnOpenFile.Size = New System.Drawing.Size(150, 23)
        Me.btnOpenFile.TabIndex = 1
        Me.btnOpenFile.Text = "&Open Previous Result..."
        Me.btnOpenFile.UseVisualStyleBackColor = True
        '
        'lblFile
        '
        Me.lblFile.AutoEllipsis = True
        Me.lblFile.Location = New System.Drawing.Point(12, 42)
        Me.lblFile.Name = "lblFile"
        Me.lblFile.Size = New System.Drawing.Size(360, 13)
        Me.lblFile.TabIndex = 0
        '
        'lblTests
        '
        Me.lblTests.AutoSize = True
        Me.lblTests.Location = New System.Drawing.Point(12, 64)
        Me.lblTests.Name = "lblTests"
        Me.lblTests.Size = New System.Drawing.Size(142, 13)
        Me.lblTests.TabIndex = 0
        Me.lblTests.Text = "Tests in the result (code^name):"
        '
        'lbxTests
        '
        Me.lbxTests.FormattingEnabled = True
        Me.lbxTests.Location = New System.Drawing.Point(12, 80)
        Me.lbxTests.Name = "lbxTests"
        Me.lbxTests.Size = New System.Drawing.Size(360, 134)
        Me.lbxTests.TabIndex = 2
        '
        'lblOrderedLab
        '
        Me.lblOrderedLab.AutoSize = True
        Me.lblOrderedLab.Location = New System.Drawing.Point(12, 227)
        Me.lblOrderedLab.Name = "lblOrderedLab"
        Me.lblOrderedLab.Size = New System.Drawing.Size(160, 13)
        Me.lblOrderedLab.TabIndex = 0
        Me.lblOrderedLab.Text = "Ordered lab for the selected test:"
        '
        'cbxOrderedLabs
        '
        Me.cbxOrderedLabs.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbxOrderedLabs.FormattingEnabled = True
        Me.cbxOrderedLabs.Location = New System.Drawing.Point(12, 243)
        Me.cbxOrderedLabs.Name = "cbxOrderedLabs"
        Me.cbxOrderedLabs.Size = New System.Drawing.Size(360, 21)
        Me.cbxOrderedLabs.TabIndex = 3
        '
        'btnSave
        '
        Me.btnSave.Location = New System.Drawing.Point(12, 280)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(75, 23)
        Me.btnSave.TabIndex = 4
        Me.btnSave.Text = "&Save"
        Me.btnSave.UseVisualStyleBackColor = True
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(297, 280)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 23)
        Me.btnCancel.TabIndex = 5
        Me.btnCancel.Text = "&Cancel"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'frmUpdateCodes
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(384, 315)
        Me.ControlBox = False
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnSave)
        Me.Controls.Add(Me.cbxOrderedLabs)
        Me.Controls.Add(Me.lblOrderedLab)
        Me.Controls.Add(Me.lbxTests)
        Me.Controls.Add(Me.lblTests)
        Me.Controls.Add(Me.lblFile)
        Me.Controls.Add(Me.btnOpenFile)
        Me.Name = "frmUpdateCodes"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Update Lab Codes in Previous Result"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btnOpenFile As System.Windows.Forms.Button
    Friend WithEvents lblFile As System.Windows.Forms.Label
    Friend WithEvents lblTests As System.Windows.Forms.Label
    Friend WithEvents lbxTests As System.Windows.Forms.ListBox
    Friend WithEvents lblOrderedLab As System.Windows.Forms.Label
    Friend WithEvents cbxOrderedLabs As System.Windows.Forms.ComboBox
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
End Class
