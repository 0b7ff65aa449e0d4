<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPrintPreview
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
        Me.boxPrintPreview = New System.Windows.Forms.RichTextBox()
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument()
        Me.SuspendLayout()
        '
        'boxPrintPreview
        '
        Me.boxPrintPreview.Dock = System.Windows.Forms.DockStyle.Fill
        Me.boxPrintPreview.Font = New System.Drawing.Font("Courier New", 10.0!)
        Me.boxPrintPreview.Location = New System.Drawing.Point(0, 0)
        Me.boxPrintPreview.Name = "boxPrintPreview"
        Me.boxPrintPreview.ReadOnly = True
        Me.boxPrintPreview.Size = New System.Drawing.Size(384, 361)
        Me.boxPrintPreview.TabIndex = 0
        Me.boxPrintPreview.Text = ""
        '
        'PrintDocument1
        '
        Me.PrintDocument1.DocumentName = "Lab Result"
        '
        'frmPrintPreview
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(384, 361)
        Me.Controls.Add(Me.boxPrintPreview)
        Me.Name = "frmPrintPreview"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Printing Result"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents boxPrintPreview As System.Windows.Forms.RichTextBox
    Friend WithEvents PrintDocument1 As System.Drawing.Printing.PrintDocument
End Class
