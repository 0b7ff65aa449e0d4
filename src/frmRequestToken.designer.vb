<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmRequestToken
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmRequestToken))
        Me.lblText = New System.Windows.Forms.Label()
        Me.btnRequestToken = New System.Windows.Forms.Button()
        Me.btnExit = New System.Windows.Forms.Button()
        Me.boxName = New System.Windows.Forms.TextBox()
        Me.boxClinic = New System.Windows.Forms.TextBox()
        Me.boxEMail = New System.Windows.Forms.TextBox()
        Me.lblName = New System.Windows.Forms.Label()
        Me.lblClinic = New System.Windows.Forms.Label()
        Me.lblEMail = New System.Windows.Forms.Label()
        Me.btnPurchase = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'lblText
        '
        Me.lblText.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblText.Location = New System.Drawing.Point(12, 9)
        Me.lblText.Name = "lblText"
        Me.lblText.Size = New System.Drawing.Size(440, 109)
        Me.lblText.TabIndex = 0
        Me.lblText.Text = resources.GetString("lblText.Text")
        '
        'btnRequestToken
        '
        Me.btnRequestToken.Location = New System.Drawing.Point(34, 228)
        Me.btnRequestToken.Name = "btnRequestToken"
        Me.btnRequestToken.Size = New System.Drawing.Size(170, 23)
        Me.btnRequestToken.TabIndex = 4
        Me.btnRequestToken.Text = "Request a 14 Day Trial Token"
        Me.btnRequestToken.UseVisualStyleBackColor = True
        '
        'btnExit
        '
        Me.btnExit.Location = New System.Drawing.Point(347, 228)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(75, 23)
        Me.btnExit.TabIndex = 6
        Me.btnExit.Text = "Exit"
        Me.btnExit.UseVisualStyleBackColor = True
        '
        'boxName
        '
        Me.boxName.Location = New System.Drawing.Point(164, 128)
        Me.boxName.Name = "boxName"
        Me.boxName.Size = New System.Drawing.Size(218, 20)
        Me.boxName.TabIndex = 1
        '
        'boxClinic
        '
        Me.boxClinic.Location = New System.Drawing.Point(164, 154)
        Me.boxClinic.Name = "boxClinic"
        Me.boxClinic.Size = New System.Drawing.Size(218, 20)
        Me.boxClinic.TabIndex = 2
        '
        'boxEMail
        '
        Me.boxEMail.Location = New System.Drawing.Point(164, 180)
        Me.boxEMail.Name = "boxEMail"
        Me.boxEMail.Size = New System.Drawing.Size(218, 20)
        Me.boxEMail.TabIndex = 3
        '
        'lblName
        '
        Me.lblName.AutoSize = True
        Me.lblName.Location = New System.Drawing.Point(95, 131)
        Me.lblName.Name = "lblName"
        Me.lblName.Size = New System.Drawing.Size(63, 13)
        Me.lblName.TabIndex = 0
        Me.lblName.Text = "Your Name:"
        '
        'lblClinic
        '
        Me.lblClinic.AutoSize = True
        Me.lblClinic.Location = New System.Drawing.Point(92, 157)
        Me.lblClinic.Name = "lblClinic"
        Me.lblClinic.Size = New System.Drawing.Size(66, 13)
        Me.lblClinic.TabIndex = 0
        Me.lblClinic.Text = "Clinic Name:"
        '
        'lblEMail
        '
        Me.lblEMail.AutoSize = True
        Me.lblEMail.Location = New System.Drawing.Point(82, 183)
        Me.lblEMail.Name = "lblEMail"
        Me.lblEMail.Size = New System.Drawing.Size(76, 13)
        Me.lblEMail.TabIndex = 0
        Me.lblEMail.Text = "e-Mail Address"
        '
        'btnPurchase
        '
        Me.btnPurchase.Location = New System.Drawing.Point(210, 228)
        Me.btnPurchase.Name = "btnPurchase"
        Me.btnPurchase.Size = New System.Drawing.Size(131, 23)
        Me.btnPurchase.TabIndex = 5
        Me.btnPurchase.Text = "Purchase Information"
        Me.btnPurchase.UseVisualStyleBackColor = True
        '
        'frmRequestToken
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(465, 272)
        Me.ControlBox = False
        Me.Controls.Add(Me.btnPurchase)
        Me.Controls.Add(Me.lblEMail)
        Me.Controls.Add(Me.lblClinic)
        Me.Controls.Add(Me.lblName)
        Me.Controls.Add(Me.boxEMail)
        Me.Controls.Add(Me.boxClinic)
        Me.Controls.Add(Me.boxName)
        Me.Controls.Add(Me.btnExit)
        Me.Controls.Add(Me.btnRequestToken)
        Me.Controls.Add(Me.lblText)
        Me.Name = "frmRequestToken"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Token.bin File Not Found"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblText As System.Windows.Forms.Label
    Friend WithEvents btnRequestToken As System.Windows.Forms.Button
    Friend WithEvents btnExit As System.Windows.Forms.Button
    Friend WithEvents boxName As System.Windows.Forms.TextBox
    Friend WithEvents boxClinic As System.Windows.Forms.TextBox
    Friend WithEvents boxEMail As System.Windows.Forms.TextBox
    Friend WithEvents lblName As System.Windows.Forms.Label
    Friend WithEvents lblClinic As System.Windows.Forms.Label
    Friend WithEvents lblEMail As System.Windows.Forms.Label
    Friend WithEvents btnPurchase As System.Windows.Forms.Button
End Class
