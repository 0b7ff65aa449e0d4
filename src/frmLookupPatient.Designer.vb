<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmLookupPatient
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
        Me.components = New System.ComponentModel.Container()
        Me.lbxPatients = New System.Windows.Forms.ListBox()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.boxLastName = New System.Windows.Forms.TextBox()
        Me.lblLastName = New System.Windows.Forms.Label()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.btnSelect = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'lbxPatients
        '
        Me.lbxPatients.FormattingEnabled = True
        Me.lbxPatients.Location = New System.Drawing.Point(12, 41)
        Me.lbxPatients.Name = "lbxPatients"
        Me.lbxPatients.Size = New System.Drawing.Size(255, 134)
        Me.lbxPatients.TabIndex = 2
        Me.ToolTip1.SetToolTip(Me.lbxPatients, "Double Click to Select Patient")
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(159, 189)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 23)
        Me.btnCancel.TabIndex = 4
        Me.btnCancel.Text = "Cancel"
        Me.ToolTip1.SetToolTip(Me.btnCancel, "Return to Main Program")
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'boxLastName
        '
        Me.boxLastName.Location = New System.Drawing.Point(12, 15)
        Me.boxLastName.Name = "boxLastName"
        Me.boxLastName.Size = New System.Drawing.Size(191, 20)
        Me.boxLastName.TabIndex = 1
        Me.ToolTip1.SetToolTip(Me.boxLastName, "Start Typing Patient's Last Name")
        '
        'lblLastName
        '
        Me.lblLastName.AutoSize = True
        Me.lblLastName.Location = New System.Drawing.Point(209, 18)
        Me.lblLastName.Name = "lblLastName"
        Me.lblLastName.Size = New System.Drawing.Size(58, 13)
        Me.lblLastName.TabIndex = 0
        Me.lblLastName.Text = "Last Name"
        '
        'btnSelect
        '
        Me.btnSelect.Location = New System.Drawing.Point(42, 189)
        Me.btnSelect.Name = "btnSelect"
        Me.btnSelect.Size = New System.Drawing.Size(75, 23)
        Me.btnSelect.TabIndex = 3
        Me.btnSelect.Text = "Select"
        Me.btnSelect.UseVisualStyleBackColor = True
        '
        'frmLookupPatient
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(281, 224)
        Me.ControlBox = False
        Me.Controls.Add(Me.btnSelect)
        Me.Controls.Add(Me.lblLastName)
        Me.Controls.Add(Me.boxLastName)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.lbxPatients)
        Me.Name = "frmLookupPatient"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Lookup Patient by Last Name"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lbxPatients As System.Windows.Forms.ListBox
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents boxLastName As System.Windows.Forms.TextBox
    Friend WithEvents lblLastName As System.Windows.Forms.Label
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents btnSelect As System.Windows.Forms.Button
End Class
