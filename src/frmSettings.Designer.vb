<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSettings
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
        Me.lblHL7LocationResult = New System.Windows.Forms.Label()
        Me.boxHL7ResultLocation = New System.Windows.Forms.TextBox()
        Me.btnChangeResultLocation = New System.Windows.Forms.Button()
        Me.lblTechnicians = New System.Windows.Forms.Label()
        Me.boxTech1 = New System.Windows.Forms.TextBox()
        Me.boxTech3 = New System.Windows.Forms.TextBox()
        Me.boxTech5 = New System.Windows.Forms.TextBox()
        Me.boxTech2 = New System.Windows.Forms.TextBox()
        Me.boxTech4 = New System.Windows.Forms.TextBox()
        Me.boxTech6 = New System.Windows.Forms.TextBox()
        Me.lblLabName = New System.Windows.Forms.Label()
        Me.lblLabAddress = New System.Windows.Forms.Label()
        Me.lblLabPhone = New System.Windows.Forms.Label()
        Me.boxLabName = New System.Windows.Forms.TextBox()
        Me.boxLabAddress = New System.Windows.Forms.TextBox()
        Me.boxLabPhone = New System.Windows.Forms.TextBox()
        Me.btnSave = New System.Windows.Forms.Button()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.FolderBrowserDialog1 = New System.Windows.Forms.FolderBrowserDialog()
        Me.lblProviderType = New System.Windows.Forms.Label()
        Me.cbxProviderIDType = New System.Windows.Forms.ComboBox()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.btnChangeRequestLocation = New System.Windows.Forms.Button()
        Me.boxHL7RequestLocation = New System.Windows.Forms.TextBox()
        Me.cbxPrintLabels = New System.Windows.Forms.CheckBox()
        Me.lblObservation = New System.Windows.Forms.Label()
        Me.cbxObservation = New System.Windows.Forms.ComboBox()
        Me.lblHL7LocationRequest = New System.Windows.Forms.Label()
        Me.lblDefaultPrinter = New System.Windows.Forms.Label()
        Me.boxDefaultPrinter = New System.Windows.Forms.TextBox()
        Me.btnSelectPrinter = New System.Windows.Forms.Button()
        Me.boxCopies = New System.Windows.Forms.NumericUpDown()
        Me.Label1 = New System.Windows.Forms.Label()
        CType(Me.boxCopies, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lblHL7LocationResult
        '
        Me.lblHL7LocationResult.AutoSize = True
        Me.lblHL7LocationResult.Location = New System.Drawing.Point(24, 29)
        Me.lblHL7LocationResult.Name = "lblHL7LocationResult"
        Me.lblHL7LocationResult.Size = New System.Drawing.Size(137, 13)
        Me.lblHL7LocationResult.TabIndex = 0
        Me.lblHL7LocationResult.Text = "HL7 File Location (Results):"
        '
        'boxHL7ResultLocation
        '
        Me.boxHL7ResultLocation.Location = New System.Drawing.Point(167, 26)
        Me.boxHL7ResultLocation.Name = "boxHL7ResultLocation"
        Me.boxHL7ResultLocation.Size = New System.Drawing.Size(201, 20)
        Me.boxHL7ResultLocation.TabIndex = 1
        Me.ToolTip1.SetToolTip(Me.boxHL7ResultLocation, "Enter the location to save the HL7 files.")
        '
        'btnChangeResultLocation
        '
        Me.btnChangeResultLocation.Location = New System.Drawing.Point(374, 24)
        Me.btnChangeResultLocation.Name = "btnChangeResultLocation"
        Me.btnChangeResultLocation.Size = New System.Drawing.Size(96, 23)
        Me.btnChangeResultLocation.TabIndex = 2
        Me.btnChangeResultLocation.Text = "Change &Location"
        Me.ToolTip1.SetToolTip(Me.btnChangeResultLocation, "Browse for location  to save HL7 files.")
        Me.btnChangeResultLocation.UseVisualStyleBackColor = True
        '
        'lblTechnicians
        '
        Me.lblTechnicians.AutoSize = True
        Me.lblTechnicians.Location = New System.Drawing.Point(51, 109)
        Me.lblTechnicians.Name = "lblTechnicians"
        Me.lblTechnicians.Size = New System.Drawing.Size(68, 13)
        Me.lblTechnicians.TabIndex = 0
        Me.lblTechnicians.Text = "Technicians:"
        '
        'boxTech1
        '
        Me.boxTech1.Location = New System.Drawing.Point(125, 109)
        Me.boxTech1.Name = "boxTech1"
        Me.boxTech1.Size = New System.Drawing.Size(160, 20)
        Me.boxTech1.TabIndex = 5
        Me.ToolTip1.SetToolTip(Me.boxTech1, "Tecnician 1")
        '
        'boxTech3
        '
        Me.boxTech3.Location = New System.Drawing.Point(125, 136)
        Me.boxTech3.Name = "boxTech3"
        Me.boxTech3.Size = New System.Drawing.Size(160, 20)
        Me.boxTech3.TabIndex = 6
        Me.ToolTip1.SetToolTip(Me.boxTech3, "Tecnician 3")
        '
        'boxTech5
        '
        Me.boxTech5.Location = New System.Drawing.Point(125, 163)
        Me.boxTech5.Name = "boxTech5"
        Me.boxTech5.Size = New System.Drawing.Size(160, 20)
        Me.boxTech5.TabIndex = 8
        Me.ToolTip1.SetToolTip(Me.boxTech5, "Tecnician 5")
        '
        'boxTech2
        '
        Me.boxTech2.Location = New System.Drawing.Point(310, 109)
        Me.boxTech2.Name = "boxTech2"
        Me.boxTech2.Size = New System.Drawing.Size(160, 20)
        Me.boxTech2.TabIndex = 6
        Me.ToolTip1.SetToolTip(Me.boxTech2, "Tecnician 2")
        '
        'boxTech4
        '
        Me.boxTech4.Location = New System.Drawing.Point(310, 135)
        Me.boxTech4.Name = "boxTech4"
        Me.boxTech4.Size = New System.Drawing.Size(160, 20)
        Me.boxTech4.TabIndex = 7
        Me.ToolTip1.SetToolTip(Me.boxTech4, "Tecnician 4")
        '
        'boxTech6
        '
        Me.boxTech6.Location = New System.Drawing.Point(310, 161)
        Me.boxTech6.Name = "boxTech6"
        Me.boxTech6.Size = New System.Drawing.Size(160, 20)
        Me.boxTech6.TabIndex = 9
        Me.ToolTip1.SetToolTip(Me.boxTech6, "Tecnician 6")
        '
        'lblLabName
        '
        Me.lblLabName.AutoSize = True
        Me.lblLabName.Location = New System.Drawing.Point(60, 206)
        Me.lblLabName.Name = "lblLabName"
        Me.lblLabName.Size = New System.Drawing.Size(59, 13)
        Me.lblLabName.TabIndex = 0
        Me.lblLabName.Text = "Lab Name:"
        '
        'lblLabAddress
        '
        Me.lblLabAddress.AutoSize = True
        Me.lblLabAddress.Location = New System.Drawing.Point(50, 235)
        Me.lblLabAddress.Name = "lblLabAddress"
        Me.lblLabAddress.Size = New System.Drawing.Size(69, 13)
        Me.lblLabAddress.TabIndex = 0
        Me.lblLabAddress.Text = "Lab Address:"
        '
        'lblLabPhone
        '
        Me.lblLabPhone.AutoSize = True
        Me.lblLabPhone.Location = New System.Drawing.Point(17, 261)
        Me.lblLabPhone.Name = "lblLabPhone"
        Me.lblLabPhone.Size = New System.Drawing.Size(102, 13)
        Me.lblLabPhone.TabIndex = 0
        Me.lblLabPhone.Text = "Lab Phone Number:"
        '
        'boxLabName
        '
        Me.boxLabName.Location = New System.Drawing.Point(125, 203)
        Me.boxLabName.Name = "boxLabName"
        Me.boxLabName.Size = New System.Drawing.Size(345, 20)
        Me.boxLabName.TabIndex = 10
        Me.ToolTip1.SetToolTip(Me.boxLabName, "Your lab name.")
        '
        'boxLabAddress
        '
        Me.boxLabAddress.Location = New System.Drawing.Point(125, 232)
        Me.boxLabAddress.Name = "boxLabAddress"
        Me.boxLabAddress.Size = New System.Drawing.Size(345, 20)
        Me.boxLabAddress.TabIndex = 11
        Me.ToolTip1.SetToolTip(Me.boxLabAddress, "Your lab address.")
        '
        'boxLabPhone
        '
        Me.boxLabPhone.Location = New System.Drawing.Point(125, 258)
        Me.boxLabPhone.Name = "boxLabPhone"
        Me.boxLabPhone.Size = New System.Drawing.Size(160, 20)
        Me.boxLabPhone.TabIndex = 12
        Me.ToolTip1.SetToolTip(Me.boxLabPhone, "Your lab phone number.")
        '
        'btnSave
        '
        Me.btnSave.Location = New System.Drawing.Point(125, 405)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(75, 23)
        Me.btnSave.TabIndex = 30
        Me.btnSave.Text = "&Save"
        Me.ToolTip1.SetToolTip(Me.btnSave, "Save settings.")
        Me.btnSave.UseVisualStyleBackColor = True
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(293, 405)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 23)
        Me.btnCancel.TabIndex = 31
        Me.btnCancel.Text = "&Cancel"
        Me.ToolTip1.SetToolTip(Me.btnCancel, "Cancel and return to main screen.")
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'lblProviderType
        '
        Me.lblProviderType.AutoSize = True
        Me.lblProviderType.Location = New System.Drawing.Point(29, 289)
        Me.lblProviderType.Name = "lblProviderType"
        Me.lblProviderType.Size = New System.Drawing.Size(90, 13)
        Me.lblProviderType.TabIndex = 0
        Me.lblProviderType.Text = "Provider ID Type:"
        Me.ToolTip1.SetToolTip(Me.lblProviderType, "Provider type for Manual Entry of patients")
        '
        'cbxProviderIDType
        '
        Me.cbxProviderIDType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbxProviderIDType.FormattingEnabled = True
        Me.cbxProviderIDType.Items.AddRange(New Object() {"UPIN", "NPI"})
        Me.cbxProviderIDType.Location = New System.Drawing.Point(125, 284)
        Me.cbxProviderIDType.Name = "cbxProviderIDType"
        Me.cbxProviderIDType.Size = New System.Drawing.Size(53, 21)
        Me.cbxProviderIDType.TabIndex = 13
        Me.ToolTip1.SetToolTip(Me.cbxProviderIDType, "Provider type for Manual Entry of patients")
        '
        'btnChangeRequestLocation
        '
        Me.btnChangeRequestLocation.Location = New System.Drawing.Point(374, 53)
        Me.btnChangeRequestLocation.Name = "btnChangeRequestLocation"
        Me.btnChangeRequestLocation.Size = New System.Drawing.Size(96, 23)
        Me.btnChangeRequestLocation.TabIndex = 4
        Me.btnChangeRequestLocation.Text = "Change &Location"
        Me.ToolTip1.SetToolTip(Me.btnChangeRequestLocation, "Browse for location for the Praxis lab order HL7 files.")
        Me.btnChangeRequestLocation.UseVisualStyleBackColor = True
        '
        'boxHL7RequestLocation
        '
        Me.boxHL7RequestLocation.Location = New System.Drawing.Point(167, 55)
        Me.boxHL7RequestLocation.Name = "boxHL7RequestLocation"
        Me.boxHL7RequestLocation.Size = New System.Drawing.Size(201, 20)
        Me.boxHL7RequestLocation.TabIndex = 3
        Me.ToolTip1.SetToolTip(Me.boxHL7RequestLocation, "This is the location where Praxis puts the lab order HL7 files.")
        '
        'cbxPrintLabels
        '
        Me.cbxPrintLabels.AutoSize = True
        Me.cbxPrintLabels.Location = New System.Drawing.Point(389, 328)
        Me.cbxPrintLabels.Name = "cbxPrintLabels"
        Me.cbxPrintLabels.Size = New System.Drawing.Size(81, 17)
        Me.cbxPrintLabels.TabIndex = 20
        Me.cbxPrintLabels.Text = "Print Labels"
        Me.ToolTip1.SetToolTip(Me.cbxPrintLabels, "When unchecked will add 4 blank lines to the top and bottom of the paper with prin" & _
        "ting results.")
        Me.cbxPrintLabels.UseVisualStyleBackColor = True
        '
        'lblObservation
        '
        Me.lblObservation.AutoSize = True
        Me.lblObservation.Location = New System.Drawing.Point(198, 289)
        Me.lblObservation.Name = "lblObservation"
        Me.lblObservation.Size = New System.Drawing.Size(216, 13)
        Me.lblObservation.TabIndex = 0
        Me.lblObservation.Text = "Use Observation Start && End Dates && Times:"
        '
        'cbxObservation
        '
        Me.cbxObservation.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbxObservation.FormattingEnabled = True
        Me.cbxObservation.Items.AddRange(New Object() {"Yes", "No"})
        Me.cbxObservation.Location = New System.Drawing.Point(420, 286)
        Me.cbxObservation.Name = "cbxObservation"
        Me.cbxObservation.Size = New System.Drawing.Size(50, 21)
        Me.cbxObservation.TabIndex = 14
        '
        'lblHL7LocationRequest
        '
        Me.lblHL7LocationRequest.AutoSize = True
        Me.lblHL7LocationRequest.Location = New System.Drawing.Point(28, 58)
        Me.lblHL7LocationRequest.Name = "lblHL7LocationRequest"
        Me.lblHL7LocationRequest.Size = New System.Drawing.Size(133, 13)
        Me.lblHL7LocationRequest.TabIndex = 0
        Me.lblHL7LocationRequest.Text = "HL7 File Location (Orders):"
        '
        'lblDefaultPrinter
        '
        Me.lblDefaultPrinter.AutoSize = True
        Me.lblDefaultPrinter.Location = New System.Drawing.Point(42, 330)
        Me.lblDefaultPrinter.Name = "lblDefaultPrinter"
        Me.lblDefaultPrinter.Size = New System.Drawing.Size(77, 13)
        Me.lblDefaultPrinter.TabIndex = 0
        Me.lblDefaultPrinter.Text = "Default Printer:"
        '
        'boxDefaultPrinter
        '
        Me.boxDefaultPrinter.Location = New System.Drawing.Point(125, 326)
        Me.boxDefaultPrinter.Name = "boxDefaultPrinter"
        Me.boxDefaultPrinter.Size = New System.Drawing.Size(162, 20)
        Me.boxDefaultPrinter.TabIndex = 15
        '
        'btnSelectPrinter
        '
        Me.btnSelectPrinter.Location = New System.Drawing.Point(293, 325)
        Me.btnSelectPrinter.Name = "btnSelectPrinter"
        Me.btnSelectPrinter.Size = New System.Drawing.Size(79, 23)
        Me.btnSelectPrinter.TabIndex = 16
        Me.btnSelectPrinter.Text = "Select Printer"
        Me.btnSelectPrinter.UseVisualStyleBackColor = True
        '
        'boxCopies
        '
        Me.boxCopies.Location = New System.Drawing.Point(332, 359)
        Me.boxCopies.Name = "boxCopies"
        Me.boxCopies.Size = New System.Drawing.Size(40, 20)
        Me.boxCopies.TabIndex = 17
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(378, 361)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(91, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Number of Copies"
        '
        'frmSettings
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(492, 453)
        Me.ControlBox = False
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.boxCopies)
        Me.Controls.Add(Me.cbxPrintLabels)
        Me.Controls.Add(Me.btnSelectPrinter)
        Me.Controls.Add(Me.boxDefaultPrinter)
        Me.Controls.Add(Me.lblDefaultPrinter)
        Me.Controls.Add(Me.btnChangeRequestLocation)
        Me.Controls.Add(Me.boxHL7RequestLocation)
        Me.Controls.Add(Me.lblHL7LocationRequest)
        Me.Controls.Add(Me.cbxObservation)
        Me.Controls.Add(Me.lblObservation)
        Me.Controls.Add(Me.cbxProviderIDType)
        Me.Controls.Add(Me.lblProviderType)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnSave)
        Me.Controls.Add(Me.boxLabPhone)
        Me.Controls.Add(Me.boxLabAddress)
        Me.Controls.Add(Me.boxLabName)
        Me.Controls.Add(Me.lblLabPhone)
        Me.Controls.Add(Me.lblLabAddress)
        Me.Controls.Add(Me.lblLabName)
        Me.Controls.Add(Me.boxTech6)
        Me.Controls.Add(Me.boxTech4)
        Me.Controls.Add(Me.boxTech2)
        Me.Controls.Add(Me.boxTech5)
        Me.Controls.Add(Me.boxTech3)
        Me.Controls.Add(Me.boxTech1)
        Me.Controls.Add(Me.lblTechnicians)
        Me.Controls.Add(Me.btnChangeResultLocation)
        Me.Controls.Add(Me.boxHL7ResultLocation)
        Me.Controls.Add(Me.lblHL7LocationResult)
        Me.Name = "frmSettings"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Change Program Settings"
        Me.TopMost = True
        CType(Me.boxCopies, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblHL7LocationResult As System.Windows.Forms.Label
    Friend WithEvents boxHL7ResultLocation As System.Windows.Forms.TextBox
    Friend WithEvents btnChangeResultLocation As System.Windows.Forms.Button
    Friend WithEvents lblTechnicians As System.Windows.Forms.Label
    Friend WithEvents boxTech1 As System.Windows.Forms.TextBox
    Friend WithEvents boxTech3 As System.Windows.Forms.TextBox
    Friend WithEvents boxTech5 As System.Windows.Forms.TextBox
    Friend WithEvents boxTech2 As System.Windows.Forms.TextBox
    Friend WithEvents boxTech4 As System.Windows.Forms.TextBox
    Friend WithEvents boxTech6 As System.Windows.Forms.TextBox
    Friend WithEvents lblLabName As System.Windows.Forms.Label
    Friend WithEvents lblLabAddress As System.Windows.Forms.Label
    Friend WithEvents lblLabPhone As System.Windows.Forms.Label
    Friend WithEvents boxLabName As System.Windows.Forms.TextBox
    Friend WithEvents boxLabAddress As System.Windows.Forms.TextBox
    Friend WithEvents boxLabPhone As System.Windows.Forms.TextBox
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents FolderBrowserDialog1 As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents lblProviderType As System.Windows.Forms.Label
    Friend WithEvents cbxProviderIDType As System.Windows.Forms.ComboBox
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents lblObservation As System.Windows.Forms.Label
    Friend WithEvents cbxObservation As System.Windows.Forms.ComboBox
    Friend WithEvents lblHL7LocationRequest As System.Windows.Forms.Label
    Friend WithEvents boxHL7RequestLocation As System.Windows.Forms.TextBox
    Friend WithEvents btnChangeRequestLocation As System.Windows.Forms.Button
    Friend WithEvents lblDefaultPrinter As System.Windows.Forms.Label
    Friend WithEvents boxDefaultPrinter As System.Windows.Forms.TextBox
    Friend WithEvents btnSelectPrinter As System.Windows.Forms.Button
    Friend WithEvents cbxPrintLabels As System.Windows.Forms.CheckBox
    Friend WithEvents boxCopies As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label1 As System.Windows.Forms.Label
End Class
