<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmManagePatients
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
        Me.dgvPatients = New System.Windows.Forms.DataGridView()
        Me.colID = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colFirst = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colLast = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colGender = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colDOB = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colUPIN = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colProviderLast = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colProviderFirst = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.btnDelete = New System.Windows.Forms.Button()
        Me.btnSave = New System.Windows.Forms.Button()
        Me.btnCancel = New System.Windows.Forms.Button()
        CType(Me.dgvPatients, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'dgvPatients
        '
        Me.dgvPatients.AllowUserToAddRows = False
        Me.dgvPatients.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvPatients.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.colID, Me.colFirst, Me.colLast, Me.colGender, Me.colDOB, Me.colUPIN, Me.colProviderLast, Me.colProviderFirst})
        Me.dgvPatients.Location = New System.Drawing.Point(12, 12)
        Me.dgvPatients.Name = "dgvPatients"
        Me.dgvPatients.RowHeadersWidth = 25
        Me.dgvPatients.Size = New System.Drawing.Size(700, 400)
        Me.dgvPatients.TabIndex = 1
        '
        'colID
        '
        Me.colID.HeaderText = "ID"
        Me.colID.Name = "colID"
        Me.colID.Width = 50
        '
        'colFirst
        '
        Me.colFirst.HeaderText = "First Name"
        Me.colFirst.Name = "colFirst"
        Me.colFirst.Width = 90
        '
        'colLast
        '
        Me.colLast.HeaderText = "Last Name"
        Me.colLast.Name = "colLast"
        Me.colLast.Width = 90
        '
        'colGender
        '
        Me.colGender.HeaderText = "Gender"
        Me.colGender.Name = "colGender"
        Me.colGender.Width = 60
        '
        'colDOB
        '
        Me.colDOB.HeaderText = "Date of Birth"
        Me.colDOB.Name = "colDOB"
        Me.colDOB.Width = 80
        '
        'colUPIN
        '
        Me.colUPIN.HeaderText = "UPIN/NPI"
        Me.colUPIN.Name = "colUPIN"
        Me.colUPIN.Width = 80
        '
        'colProviderLast
        '
        Me.colProviderLast.HeaderText = "Provider Last"
        Me.colProviderLast.Name = "colProviderLast"
        Me.colProviderLast.Width = 90
        '
        'colProviderFirst
        '
        Me.colProviderFirst.HeaderText = "Provider First"
        Me.colProviderFirst.Name = "colProviderFirst"
        Me.colProviderFirst.Width = 90
        '
        'btnDelete
        '
        Me.btnDelete.Location = New System.Drawing.Point(12, 424)
        Me.btnDelete.Name = "btnDelete"
        Me.btnDelete.Size = New System.Drawing.Size(100, 23)
        Me.btnDelete.TabIndex = 2
        Me.btnDelete.Text = "&Delete Patient"
        Me.btnDelete.UseVisualStyleBackColor = True
        '
        'btnSave
        '
        Me.btnSave.Location = New System.Drawing.Point(556, 424)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(75, 23)
        Me.btnSave.TabIndex = 3
        Me.btnSave.Text = "&Save"
        Me.btnSave.UseVisualStyleBackColor = True
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(637, 424)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 23)
        Me.btnCancel.TabIndex = 4
        Me.btnCancel.Text = "&Cancel"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'frmManagePatients
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(724, 459)
        Me.ControlBox = False
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnSave)
        Me.Controls.Add(Me.btnDelete)
        Me.Controls.Add(Me.dgvPatients)
        Me.Name = "frmManagePatients"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Manage Patients.txt"
        CType(Me.dgvPatients, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents dgvPatients As System.Windows.Forms.DataGridView
    Friend WithEvents colID As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colFirst As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colLast As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colGender As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colDOB As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colUPIN As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colProviderLast As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colProviderFirst As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents btnDelete As System.Windows.Forms.Button
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
End Class
