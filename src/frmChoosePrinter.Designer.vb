<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmChoosePrinter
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
        Me.boxInstalledPrinters = New System.Windows.Forms.ListBox()
        Me.lblDoubleClick = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'boxInstalledPrinters
        '
        Me.boxInstalledPrinters.FormattingEnabled = True
        Me.boxInstalledPrinters.Location = New System.Drawing.Point(15, 35)
        Me.boxInstalledPrinters.Name = "boxInstalledPrinters"
        Me.boxInstalledPrinters.Size = New System.Drawing.Size(216, 121)
        Me.boxInstalledPrinters.TabIndex = 0
        '
        'lblDoubleClick
        '
        Me.lblDoubleClick.AutoSize = True
        Me.lblDoubleClick.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDoubleClick.Location = New System.Drawing.Point(12, 9)
        Me.lblDoubleClick.Name = "lblDoubleClick"
        Me.lblDoubleClick.Size = New System.Drawing.Size(220, 16)
        Me.lblDoubleClick.TabIndex = 1
        Me.lblDoubleClick.Text = "Double Click Printer Name to Select"
        '
        'frmChoosePrinter
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(247, 168)
        Me.ControlBox = False
        Me.Controls.Add(Me.lblDoubleClick)
        Me.Controls.Add(Me.boxInstalledPrinters)
        Me.Name = "frmChoosePrinter"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Choose Default Printer"
        Me.TopMost = True
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents boxInstalledPrinters As System.Windows.Forms.ListBox
    Friend WithEvents lblDoubleClick As System.Windows.Forms.Label
End Class
