Partial Class frmLabImporter
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmLabImporter))
        Me.dtpRequested = New System.Windows.Forms.DateTimePicker()
        Me.dtpObservationStart = New System.Windows.Forms.DateTimePicker()
        Me.dtpObservationEnd = New System.Windows.Forms.DateTimePicker()
        Me.dtpReceived = New System.Windows.Forms.DateTimePicker()
        Me.dtpResulted = New System.Windows.Forms.DateTimePicker()
        Me.lblRequested = New System.Windows.Forms.Label()
        Me.lblObservationStart = New System.Windows.Forms.Label()
        Me.lblObservationEnd = New System.Windows.Forms.Label()
        Me.lblReceived = New System.Windows.Forms.Label()
        Me.lblResulted = New System.Windows.Forms.Label()
        Me.gbxDatesTimes = New System.Windows.Forms.GroupBox()
        Me.btnYesterday = New System.Windows.Forms.Button()
        Me.cbxTechnician = New System.Windows.Forms.ComboBox()
        Me.lblTechnician = New System.Windows.Forms.Label()
        Me.boxPatientID = New System.Windows.Forms.TextBox()
        Me.btnLookupID = New System.Windows.Forms.Button()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.SetupToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.LotAndExpDateToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SettingsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CleanUpToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.UpdatePatientstxtFromPraxisToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ManagePatientstxtToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.LoadLabCodesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.LoadLabCodesFromFileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ListOrderedLabsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.UpdateLabCodesFromPreviousResultToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.StartOverToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CheckForUpdateToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AboutToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ExitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ckbx28 = New System.Windows.Forms.CheckBox()
        Me.btnExport = New System.Windows.Forms.Button()
        Me.ckbx0 = New System.Windows.Forms.CheckBox()
        Me.ckbx2 = New System.Windows.Forms.CheckBox()
        Me.gbxTests = New System.Windows.Forms.GroupBox()
        Me.ckbx27 = New System.Windows.Forms.CheckBox()
        Me.ckbx26 = New System.Windows.Forms.CheckBox()
        Me.ckbx25 = New System.Windows.Forms.CheckBox()
        Me.ckbx24 = New System.Windows.Forms.CheckBox()
        Me.ckbx23 = New System.Windows.Forms.CheckBox()
        Me.ckbx22 = New System.Windows.Forms.CheckBox()
        Me.ckbx21 = New System.Windows.Forms.CheckBox()
        Me.ckbx20 = New System.Windows.Forms.CheckBox()
        Me.ckbx29 = New System.Windows.Forms.CheckBox()
        Me.ckbx19 = New System.Windows.Forms.CheckBox()
        Me.ckbx18 = New System.Windows.Forms.CheckBox()
        Me.ckbx17 = New System.Windows.Forms.CheckBox()
        Me.ckbx16 = New System.Windows.Forms.CheckBox()
        Me.ckbx15 = New System.Windows.Forms.CheckBox()
        Me.ckbx14 = New System.Windows.Forms.CheckBox()
        Me.ckbx13 = New System.Windows.Forms.CheckBox()
        Me.ckbx12 = New System.Windows.Forms.CheckBox()
        Me.ckbx11 = New System.Windows.Forms.CheckBox()
        Me.ckbx10 = New System.Windows.Forms.CheckBox()
        Me.ckbx9 = New System.Windows.Forms.CheckBox()
        Me.ckbx8 = New System.Windows.Forms.CheckBox()
        Me.ckbx7 = New System.Windows.Forms.CheckBox()
        Me.ckbx6 = New System.Windows.Forms.CheckBox()
        Me.ckbx5 = New System.Windows.Forms.CheckBox()
        Me.ckbx4 = New System.Windows.Forms.CheckBox()
        Me.ckbx3 = New System.Windows.Forms.CheckBox()
        Me.ckbx1 = New System.Windows.Forms.CheckBox()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.gbxSource = New System.Windows.Forms.GroupBox()
        Me.rbtnManual = New System.Windows.Forms.RadioButton()
        Me.rbtnPatients = New System.Windows.Forms.RadioButton()
        Me.boxGender = New System.Windows.Forms.ComboBox()
        Me.boxFName = New System.Windows.Forms.TextBox()
        Me.boxLName = New System.Windows.Forms.TextBox()
        Me.boxProviderLast = New System.Windows.Forms.TextBox()
        Me.boxDOB = New System.Windows.Forms.DateTimePicker()
        Me.boxUPIN = New System.Windows.Forms.TextBox()
        Me.boxProviderFirst = New System.Windows.Forms.TextBox()
        Me.pbxSearch = New System.Windows.Forms.PictureBox()
        Me.boxOrderID = New System.Windows.Forms.TextBox()
        Me.lblDOB = New System.Windows.Forms.Label()
        Me.ckbxMultiFunction = New System.Windows.Forms.CheckBox()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.lblOrderID = New System.Windows.Forms.Label()
        Me.btnCopyTimes = New System.Windows.Forms.Button()
        Me.gbxDatesTimes.SuspendLayout()
        Me.MenuStrip1.SuspendLayout()
        Me.gbxTests.SuspendLayout()
        Me.gbxSource.SuspendLayout()
        CType(Me.pbxSearch, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'dtpRequested
        '
        Me.dtpRequested.Location = New System.Drawing.Point(71, 22)
        Me.dtpRequested.Name = "dtpRequested"
        Me.dtpRequested.Size = New System.Drawing.Size(152, 20)
        Me.dtpRequested.TabIndex = 1
        Me.dtpRequested.Value = New Date(2012, 12, 17, 13, 24, 32, 0)
        '
        'dtpObservationStart
        '
        Me.dtpObservationStart.Location = New System.Drawing.Point(373, 22)
        Me.dtpObservationStart.Name = "dtpObservationStart"
        Me.dtpObservationStart.Size = New System.Drawing.Size(152, 20)
        Me.dtpObservationStart.TabIndex = 4
        '
        'dtpObservationEnd
        '
        Me.dtpObservationEnd.Location = New System.Drawing.Point(373, 48)
        Me.dtpObservationEnd.Name = "dtpObservationEnd"
        Me.dtpObservationEnd.Size = New System.Drawing.Size(152, 20)
        Me.dtpObservationEnd.TabIndex = 5
        '
        'dtpReceived
        '
        Me.dtpReceived.Location = New System.Drawing.Point(71, 48)
        Me.dtpReceived.Name = "dtpReceived"
        Me.dtpReceived.Size = New System.Drawing.Size(152, 20)
        Me.dtpReceived.TabIndex = 2
        '
        'dtpResulted
        '
        Me.dtpResulted.Location = New System.Drawing.Point(71, 74)
        Me.dtpResulted.Name = "dtpResulted"
        Me.dtpResulted.Size = New System.Drawing.Size(152, 20)
        Me.dtpResulted.TabIndex = 3
        '
        'lblRequested
        '
        Me.lblRequested.AutoSize = True
        Me.lblRequested.Location = New System.Drawing.Point(17, 28)
        Me.lblRequested.Name = "lblRequested"
        Me.lblRequested.Size = New System.Drawing.Size(47, 13)
        Me.lblRequested.TabIndex = 5
        Me.lblRequested.Text = "Request"
        '
        'lblObservationStart
        '
        Me.lblObservationStart.AutoSize = True
        Me.lblObservationStart.Location = New System.Drawing.Point(278, 28)
        Me.lblObservationStart.Name = "lblObservationStart"
        Me.lblObservationStart.Size = New System.Drawing.Size(89, 13)
        Me.lblObservationStart.TabIndex = 6
        Me.lblObservationStart.Text = "Observation Start"
        '
        'lblObservationEnd
        '
        Me.lblObservationEnd.AutoSize = True
        Me.lblObservationEnd.Location = New System.Drawing.Point(281, 54)
        Me.lblObservationEnd.Name = "lblObservationEnd"
        Me.lblObservationEnd.Size = New System.Drawing.Size(86, 13)
        Me.lblObservationEnd.TabIndex = 7
        Me.lblObservationEnd.Text = "Observation End"
        '
        'lblReceived
        '
        Me.lblReceived.AutoSize = True
        Me.lblReceived.Location = New System.Drawing.Point(12, 54)
        Me.lblReceived.Name = "lblReceived"
        Me.lblReceived.Size = New System.Drawing.Size(53, 13)
        Me.lblReceived.TabIndex = 8
        Me.lblReceived.Text = "Received"
        '
        'lblResulted
        '
        Me.lblResulted.AutoSize = True
        Me.lblResulted.Location = New System.Drawing.Point(15, 80)
        Me.lblResulted.Name = "lblResulted"
        Me.lblResulted.Size = New System.Drawing.Size(49, 13)
        Me.lblResulted.TabIndex = 9
        Me.lblResulted.Text = "Resulted"
        '
        'gbxDatesTimes
        '
        Me.gbxDatesTimes.Controls.Add(Me.btnCopyTimes)
        Me.gbxDatesTimes.Controls.Add(Me.btnYesterday)
        Me.gbxDatesTimes.Controls.Add(Me.lblObservationStart)
        Me.gbxDatesTimes.Controls.Add(Me.lblObservationEnd)
        Me.gbxDatesTimes.Controls.Add(Me.lblResulted)
        Me.gbxDatesTimes.Controls.Add(Me.dtpResulted)
        Me.gbxDatesTimes.Controls.Add(Me.lblReceived)
        Me.gbxDatesTimes.Controls.Add(Me.dtpReceived)
        Me.gbxDatesTimes.Controls.Add(Me.dtpObservationEnd)
        Me.gbxDatesTimes.Controls.Add(Me.lblRequested)
        Me.gbxDatesTimes.Controls.Add(Me.dtpObservationStart)
        Me.gbxDatesTimes.Controls.Add(Me.dtpRequested)
        Me.gbxDatesTimes.Controls.Add(Me.cbxTechnician)
        Me.gbxDatesTimes.Controls.Add(Me.lblTechnician)
        Me.gbxDatesTimes.Location = New System.Drawing.Point(12, 27)
        Me.gbxDatesTimes.Name = "gbxDatesTimes"
        Me.gbxDatesTimes.Size = New System.Drawing.Size(531, 109)
        Me.gbxDatesTimes.TabIndex = 1
        Me.gbxDatesTimes.TabStop = False
        Me.gbxDatesTimes.Text = "Dates and Times"
        '
        'btnYesterday
        '
        Me.btnYesterday.Location = New System.Drawing.Point(229, 22)
        Me.btnYesterday.Name = "btnYesterday"
        Me.btnYesterday.Size = New System.Drawing.Size(26, 23)
        Me.btnYesterday.TabIndex = 0
        Me.btnYesterday.TabStop = False
        Me.btnYesterday.Text = "Y"
        Me.ToolTip1.SetToolTip(Me.btnYesterday, "Change date to yesterday.")
        Me.btnYesterday.UseVisualStyleBackColor = True
        '
        'cbxTechnician
        '
        Me.cbxTechnician.FormattingEnabled = True
        Me.cbxTechnician.Location = New System.Drawing.Point(373, 77)
        Me.cbxTechnician.Name = "cbxTechnician"
        Me.cbxTechnician.Size = New System.Drawing.Size(153, 21)
        Me.cbxTechnician.TabIndex = 13
        Me.ToolTip1.SetToolTip(Me.cbxTechnician, "Technician Name")
        '
        'lblTechnician
        '
        Me.lblTechnician.AutoSize = True
        Me.lblTechnician.Location = New System.Drawing.Point(304, 80)
        Me.lblTechnician.Name = "lblTechnician"
        Me.lblTechnician.Size = New System.Drawing.Size(63, 13)
        Me.lblTechnician.TabIndex = 0
        Me.lblTechnician.Text = "Technician:"
        '
        'boxPatientID
        '
        Me.boxPatientID.Location = New System.Drawing.Point(15, 158)
        Me.boxPatientID.Name = "boxPatientID"
        Me.boxPatientID.Size = New System.Drawing.Size(62, 20)
        Me.boxPatientID.TabIndex = 6
        Me.ToolTip1.SetToolTip(Me.boxPatientID, "Patient ID or Chart Number")
        '
        'btnLookupID
        '
        Me.btnLookupID.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnLookupID.Location = New System.Drawing.Point(83, 156)
        Me.btnLookupID.Name = "btnLookupID"
        Me.btnLookupID.Size = New System.Drawing.Size(65, 23)
        Me.btnLookupID.TabIndex = 7
        Me.btnLookupID.Text = "Lookup ID"
        Me.ToolTip1.SetToolTip(Me.btnLookupID, "Lookup Patient ID from Patients.txt")
        Me.btnLookupID.UseVisualStyleBackColor = True
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SetupToolStripMenuItem, Me.LoadLabCodesToolStripMenuItem, Me.StartOverToolStripMenuItem, Me.CheckForUpdateToolStripMenuItem, Me.AboutToolStripMenuItem, Me.ExitToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(555, 24)
        Me.MenuStrip1.TabIndex = 17
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'SetupToolStripMenuItem
        '
        Me.SetupToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.LotAndExpDateToolStripMenuItem, Me.SettingsToolStripMenuItem, Me.CleanUpToolStripMenuItem, Me.ToolStripSeparator2, Me.UpdatePatientstxtFromPraxisToolStripMenuItem, Me.ManagePatientstxtToolStripMenuItem})
        Me.SetupToolStripMenuItem.Name = "SetupToolStripMenuItem"
        Me.SetupToolStripMenuItem.Size = New System.Drawing.Size(49, 20)
        Me.SetupToolStripMenuItem.Text = "Setup"
        '
        'LotAndExpDateToolStripMenuItem
        '
        Me.LotAndExpDateToolStripMenuItem.Name = "LotAndExpDateToolStripMenuItem"
        Me.LotAndExpDateToolStripMenuItem.Size = New System.Drawing.Size(237, 22)
        Me.LotAndExpDateToolStripMenuItem.Text = "Lot and Exp. Date"
        '
        'SettingsToolStripMenuItem
        '
        Me.SettingsToolStripMenuItem.Name = "SettingsToolStripMenuItem"
        Me.SettingsToolStripMenuItem.Size = New System.Drawing.Size(237, 22)
        Me.SettingsToolStripMenuItem.Text = "Settings"
        '
        'CleanUpToolStripMenuItem
        '
        Me.CleanUpToolStripMenuItem.Name = "CleanUpToolStripMenuItem"
        Me.CleanUpToolStripMenuItem.Size = New System.Drawing.Size(237, 22)
        Me.CleanUpToolStripMenuItem.Text = "Clean Up"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(234, 6)
        '
        'UpdatePatientstxtFromPraxisToolStripMenuItem
        '
        Me.UpdatePatientstxtFromPraxisToolStripMenuItem.Name = "UpdatePatientstxtFromPraxisToolStripMenuItem"
        Me.UpdatePatientstxtFromPraxisToolStripMenuItem.Size = New System.Drawing.Size(237, 22)
        Me.UpdatePatientstxtFromPraxisToolStripMenuItem.Text = "Update Patients.txt From Praxis"
        '
        'ManagePatientstxtToolStripMenuItem
        '
        Me.ManagePatientstxtToolStripMenuItem.Name = "ManagePatientstxtToolStripMenuItem"
        Me.ManagePatientstxtToolStripMenuItem.Size = New System.Drawing.Size(237, 22)
        Me.ManagePatientstxtToolStripMenuItem.Text = "Manage Patients.txt"
        '
        'LoadLabCodesToolStripMenuItem
        '
        Me.LoadLabCodesToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.LoadLabCodesFromFileToolStripMenuItem, Me.ListOrderedLabsToolStripMenuItem, Me.ToolStripSeparator1, Me.UpdateLabCodesFromPreviousResultToolStripMenuItem})
        Me.LoadLabCodesToolStripMenuItem.Name = "LoadLabCodesToolStripMenuItem"
        Me.LoadLabCodesToolStripMenuItem.Size = New System.Drawing.Size(74, 20)
        Me.LoadLabCodesToolStripMenuItem.Text = "Lab Codes"
        '
        'LoadLabCodesFromFileToolStripMenuItem
        '
        Me.LoadLabCodesFromFileToolStripMenuItem.Name = "LoadLabCodesFromFileToolStripMenuItem"
        Me.LoadLabCodesFromFileToolStripMenuItem.Size = New System.Drawing.Size(266, 22)
        Me.LoadLabCodesFromFileToolStripMenuItem.Text = "Load Lab Codes from File"
        '
        'ListOrderedLabsToolStripMenuItem
        '
        Me.ListOrderedLabsToolStripMenuItem.Name = "ListOrderedLabsToolStripMenuItem"
        Me.ListOrderedLabsToolStripMenuItem.Size = New System.Drawing.Size(266, 22)
        Me.ListOrderedLabsToolStripMenuItem.Text = "List Ordered Labs"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(263, 6)
        '
        'UpdateLabCodesFromPreviousResultToolStripMenuItem
        '
        Me.UpdateLabCodesFromPreviousResultToolStripMenuItem.Name = "UpdateLabCodesFromPreviousResultToolStripMenuItem"
        Me.UpdateLabCodesFromPreviousResultToolStripMenuItem.Size = New System.Drawing.Size(266, 22)
        Me.UpdateLabCodesFromPreviousResultToolStripMenuItem.Text = "Update Lab Codes in Previous Result"
        '
        'StartOverToolStripMenuItem
        '
        Me.StartOverToolStripMenuItem.Name = "StartOverToolStripMenuItem"
        Me.StartOverToolStripMenuItem.Size = New System.Drawing.Size(71, 20)
        Me.StartOverToolStripMenuItem.Text = "Start Over"
        '
        'CheckForUpdateToolStripMenuItem
        '
        Me.CheckForUpdateToolStripMenuItem.Name = "CheckForUpdateToolStripMenuItem"
        Me.CheckForUpdateToolStripMenuItem.Size = New System.Drawing.Size(111, 20)
        Me.CheckForUpdateToolStripMenuItem.Text = "Check for Update"
        '
        'AboutToolStripMenuItem
        '
        Me.AboutToolStripMenuItem.Name = "AboutToolStripMenuItem"
        Me.AboutToolStripMenuItem.Size = New System.Drawing.Size(52, 20)
        Me.AboutToolStripMenuItem.Text = "About"
        '
        'ExitToolStripMenuItem
        '
        Me.ExitToolStripMenuItem.Name = "ExitToolStripMenuItem"
        Me.ExitToolStripMenuItem.Size = New System.Drawing.Size(37, 20)
        Me.ExitToolStripMenuItem.Text = "E&xit"
        '
        'ckbx28
        '
        Me.ckbx28.AutoSize = True
        Me.ckbx28.Location = New System.Drawing.Point(373, 222)
        Me.ckbx28.Name = "ckbx28"
        Me.ckbx28.Size = New System.Drawing.Size(112, 17)
        Me.ckbx28.TabIndex = 45
        Me.ckbx28.Text = "Dermatopathology"
        Me.ToolTip1.SetToolTip(Me.ckbx28, "Dermatopathology Report")
        Me.ckbx28.UseVisualStyleBackColor = True
        '
        'btnExport
        '
        Me.btnExport.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnExport.Location = New System.Drawing.Point(173, 543)
        Me.btnExport.Name = "btnExport"
        Me.btnExport.Size = New System.Drawing.Size(206, 23)
        Me.btnExport.TabIndex = 47
        Me.btnExport.Text = "&Export to EMR as HL7 File"
        Me.ToolTip1.SetToolTip(Me.btnExport, "Export Results")
        Me.btnExport.UseVisualStyleBackColor = True
        '
        'ckbx0
        '
        Me.ckbx0.AutoSize = True
        Me.ckbx0.Location = New System.Drawing.Point(10, 33)
        Me.ckbx0.Name = "ckbx0"
        Me.ckbx0.Size = New System.Drawing.Size(130, 17)
        Me.ckbx0.TabIndex = 17
        Me.ckbx0.Text = "Cassette Drug Screen"
        Me.ToolTip1.SetToolTip(Me.ckbx0, "Cassette Drug Screen")
        Me.ckbx0.UseVisualStyleBackColor = True
        '
        'ckbx2
        '
        Me.ckbx2.AutoSize = True
        Me.ckbx2.Location = New System.Drawing.Point(10, 82)
        Me.ckbx2.Name = "ckbx2"
        Me.ckbx2.Size = New System.Drawing.Size(130, 17)
        Me.ckbx2.TabIndex = 19
        Me.ckbx2.Text = "Drug Screen (Custom)"
        Me.ToolTip1.SetToolTip(Me.ckbx2, "Use this entry to report individual results or custom drug classes.")
        Me.ckbx2.UseVisualStyleBackColor = True
        '
        'gbxTests
        '
        Me.gbxTests.Controls.Add(Me.ckbx27)
        Me.gbxTests.Controls.Add(Me.ckbx26)
        Me.gbxTests.Controls.Add(Me.ckbx25)
        Me.gbxTests.Controls.Add(Me.ckbx24)
        Me.gbxTests.Controls.Add(Me.ckbx23)
        Me.gbxTests.Controls.Add(Me.ckbx22)
        Me.gbxTests.Controls.Add(Me.ckbx21)
        Me.gbxTests.Controls.Add(Me.ckbx20)
        Me.gbxTests.Controls.Add(Me.ckbx29)
        Me.gbxTests.Controls.Add(Me.ckbx19)
        Me.gbxTests.Controls.Add(Me.ckbx18)
        Me.gbxTests.Controls.Add(Me.ckbx17)
        Me.gbxTests.Controls.Add(Me.ckbx16)
        Me.gbxTests.Controls.Add(Me.ckbx15)
        Me.gbxTests.Controls.Add(Me.ckbx14)
        Me.gbxTests.Controls.Add(Me.ckbx13)
        Me.gbxTests.Controls.Add(Me.ckbx12)
        Me.gbxTests.Controls.Add(Me.ckbx11)
        Me.gbxTests.Controls.Add(Me.ckbx10)
        Me.gbxTests.Controls.Add(Me.ckbx9)
        Me.gbxTests.Controls.Add(Me.ckbx8)
        Me.gbxTests.Controls.Add(Me.ckbx7)
        Me.gbxTests.Controls.Add(Me.ckbx6)
        Me.gbxTests.Controls.Add(Me.ckbx5)
        Me.gbxTests.Controls.Add(Me.ckbx4)
        Me.gbxTests.Controls.Add(Me.ckbx3)
        Me.gbxTests.Controls.Add(Me.ckbx1)
        Me.gbxTests.Controls.Add(Me.ckbx2)
        Me.gbxTests.Controls.Add(Me.ckbx0)
        Me.gbxTests.Controls.Add(Me.ckbx28)
        Me.gbxTests.Location = New System.Drawing.Point(12, 257)
        Me.gbxTests.Name = "gbxTests"
        Me.gbxTests.Size = New System.Drawing.Size(531, 268)
        Me.gbxTests.TabIndex = 16
        Me.gbxTests.TabStop = False
        Me.gbxTests.Text = "Tests"
        '
        'ckbx27
        '
        Me.ckbx27.AutoSize = True
        Me.ckbx27.Location = New System.Drawing.Point(373, 199)
        Me.ckbx27.Name = "ckbx27"
        Me.ckbx27.Size = New System.Drawing.Size(15, 14)
        Me.ckbx27.TabIndex = 44
        Me.ToolTip1.SetToolTip(Me.ckbx27, "Not Used")
        Me.ckbx27.UseVisualStyleBackColor = True
        '
        'ckbx26
        '
        Me.ckbx26.AutoSize = True
        Me.ckbx26.Location = New System.Drawing.Point(373, 176)
        Me.ckbx26.Name = "ckbx26"
        Me.ckbx26.Size = New System.Drawing.Size(15, 14)
        Me.ckbx26.TabIndex = 43
        Me.ToolTip1.SetToolTip(Me.ckbx26, "Not Used")
        Me.ckbx26.UseVisualStyleBackColor = True
        '
        'ckbx25
        '
        Me.ckbx25.AutoSize = True
        Me.ckbx25.Location = New System.Drawing.Point(373, 153)
        Me.ckbx25.Name = "ckbx25"
        Me.ckbx25.Size = New System.Drawing.Size(106, 17)
        Me.ckbx25.TabIndex = 42
        Me.ckbx25.Text = "Free Text Report"
        Me.ToolTip1.SetToolTip(Me.ckbx25, "Create a free text report")
        Me.ckbx25.UseVisualStyleBackColor = True
        '
        'ckbx24
        '
        Me.ckbx24.AutoSize = True
        Me.ckbx24.Location = New System.Drawing.Point(373, 130)
        Me.ckbx24.Name = "ckbx24"
        Me.ckbx24.Size = New System.Drawing.Size(49, 17)
        Me.ckbx24.TabIndex = 41
        Me.ckbx24.Text = "iFOB"
        Me.ToolTip1.SetToolTip(Me.ckbx24, "iFOB")
        Me.ckbx24.UseVisualStyleBackColor = True
        '
        'ckbx23
        '
        Me.ckbx23.AutoSize = True
        Me.ckbx23.Location = New System.Drawing.Point(373, 106)
        Me.ckbx23.Name = "ckbx23"
        Me.ckbx23.Size = New System.Drawing.Size(116, 17)
        Me.ckbx23.TabIndex = 40
        Me.ckbx23.Text = "Fecal Occult Blood"
        Me.ToolTip1.SetToolTip(Me.ckbx23, "Fecal Occult Blood Cards")
        Me.ckbx23.UseVisualStyleBackColor = True
        '
        'ckbx22
        '
        Me.ckbx22.AutoSize = True
        Me.ckbx22.Location = New System.Drawing.Point(373, 82)
        Me.ckbx22.Name = "ckbx22"
        Me.ckbx22.Size = New System.Drawing.Size(15, 14)
        Me.ckbx22.TabIndex = 39
        Me.ToolTip1.SetToolTip(Me.ckbx22, "Not Used")
        Me.ckbx22.UseVisualStyleBackColor = True
        '
        'ckbx21
        '
        Me.ckbx21.AutoSize = True
        Me.ckbx21.Location = New System.Drawing.Point(373, 56)
        Me.ckbx21.Name = "ckbx21"
        Me.ckbx21.Size = New System.Drawing.Size(70, 17)
        Me.ckbx21.TabIndex = 38
        Me.ckbx21.Text = "ALT-AST"
        Me.ToolTip1.SetToolTip(Me.ckbx21, "ALT/AST")
        Me.ckbx21.UseVisualStyleBackColor = True
        '
        'ckbx20
        '
        Me.ckbx20.AutoSize = True
        Me.ckbx20.Location = New System.Drawing.Point(373, 33)
        Me.ckbx20.Name = "ckbx20"
        Me.ckbx20.Size = New System.Drawing.Size(153, 17)
        Me.ckbx20.TabIndex = 37
        Me.ckbx20.Text = "LDX (Cholesterol, Glucose)"
        Me.ToolTip1.SetToolTip(Me.ckbx20, "Use to enter results for:" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "TC" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "TC-GLU" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "TC-HDL" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) &
                "TC-HDL-GLU" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Lipid Profile" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Lipid Profile - GLU")
        Me.ckbx20.UseVisualStyleBackColor = True
        '
        'ckbx29
        '
        Me.ckbx29.AutoSize = True
        Me.ckbx29.Location = New System.Drawing.Point(373, 244)
        Me.ckbx29.Name = "ckbx29"
        Me.ckbx29.Size = New System.Drawing.Size(87, 17)
        Me.ckbx29.TabIndex = 46
        Me.ckbx29.Text = "Custom Labs"
        Me.ToolTip1.SetToolTip(Me.ckbx29, "Generate Custom Labs")
        Me.ckbx29.UseVisualStyleBackColor = True
        Me.ckbx29.Visible = False
        '
        'ckbx19
        '
        Me.ckbx19.AutoSize = True
        Me.ckbx19.Location = New System.Drawing.Point(191, 245)
        Me.ckbx19.Name = "ckbx19"
        Me.ckbx19.Size = New System.Drawing.Size(15, 14)
        Me.ckbx19.TabIndex = 36
        Me.ToolTip1.SetToolTip(Me.ckbx19, "Not Used")
        Me.ckbx19.UseVisualStyleBackColor = True
        Me.ckbx19.Visible = False
        '
        'ckbx18
        '
        Me.ckbx18.AutoSize = True
        Me.ckbx18.Location = New System.Drawing.Point(191, 223)
        Me.ckbx18.Name = "ckbx18"
        Me.ckbx18.Size = New System.Drawing.Size(15, 14)
        Me.ckbx18.TabIndex = 35
        Me.ToolTip1.SetToolTip(Me.ckbx18, "Not Used")
        Me.ckbx18.UseVisualStyleBackColor = True
        Me.ckbx18.Visible = False
        '
        'ckbx17
        '
        Me.ckbx17.AutoSize = True
        Me.ckbx17.Location = New System.Drawing.Point(191, 199)
        Me.ckbx17.Name = "ckbx17"
        Me.ckbx17.Size = New System.Drawing.Size(48, 17)
        Me.ckbx17.TabIndex = 34
        Me.ckbx17.Text = "BNP"
        Me.ToolTip1.SetToolTip(Me.ckbx17, "B-type Natriuretic Peptide")
        Me.ckbx17.UseVisualStyleBackColor = True
        '
        'ckbx16
        '
        Me.ckbx16.AutoSize = True
        Me.ckbx16.Location = New System.Drawing.Point(191, 176)
        Me.ckbx16.Name = "ckbx16"
        Me.ckbx16.Size = New System.Drawing.Size(104, 17)
        Me.ckbx16.TabIndex = 33
        Me.ckbx16.Text = "Hemoglobin A1c"
        Me.ToolTip1.SetToolTip(Me.ckbx16, "Hemoglobin A1c")
        Me.ckbx16.UseVisualStyleBackColor = True
        Me.ckbx16.Visible = False
        '
        'ckbx15
        '
        Me.ckbx15.AutoSize = True
        Me.ckbx15.Location = New System.Drawing.Point(191, 153)
        Me.ckbx15.Name = "ckbx15"
        Me.ckbx15.Size = New System.Drawing.Size(100, 17)
        Me.ckbx15.TabIndex = 32
        Me.ckbx15.Text = "hCG pregnancy"
        Me.ToolTip1.SetToolTip(Me.ckbx15, "Human Ghorionic Gonadotropin")
        Me.ckbx15.UseVisualStyleBackColor = True
        Me.ckbx15.Visible = False
        '
        'ckbx14
        '
        Me.ckbx14.AutoSize = True
        Me.ckbx14.Location = New System.Drawing.Point(191, 130)
        Me.ckbx14.Name = "ckbx14"
        Me.ckbx14.Size = New System.Drawing.Size(64, 17)
        Me.ckbx14.TabIndex = 31
        Me.ckbx14.Text = "HIV 1/2"
        Me.ToolTip1.SetToolTip(Me.ckbx14, "HIV Test")
        Me.ckbx14.UseVisualStyleBackColor = False
        '
        'ckbx13
        '
        Me.ckbx13.AutoSize = True
        Me.ckbx13.Location = New System.Drawing.Point(191, 106)
        Me.ckbx13.Name = "ckbx13"
        Me.ckbx13.Size = New System.Drawing.Size(104, 17)
        Me.ckbx13.TabIndex = 30
        Me.ckbx13.Text = "OraQuick® HCV"
        Me.ToolTip1.SetToolTip(Me.ckbx13, "Hepatitis C Test")
        Me.ckbx13.UseVisualStyleBackColor = False
        '
        'ckbx12
        '
        Me.ckbx12.AutoSize = True
        Me.ckbx12.Location = New System.Drawing.Point(191, 82)
        Me.ckbx12.Name = "ckbx12"
        Me.ckbx12.Size = New System.Drawing.Size(105, 17)
        Me.ckbx12.TabIndex = 29
        Me.ckbx12.Text = "Clearview® RSV"
        Me.ToolTip1.SetToolTip(Me.ckbx12, "Respiratory syncytial virus")
        Me.ckbx12.UseVisualStyleBackColor = True
        '
        'ckbx11
        '
        Me.ckbx11.AutoSize = True
        Me.ckbx11.Location = New System.Drawing.Point(191, 56)
        Me.ckbx11.Name = "ckbx11"
        Me.ckbx11.Size = New System.Drawing.Size(53, 17)
        Me.ckbx11.TabIndex = 28
        Me.ckbx11.Text = "Mono"
        Me.ToolTip1.SetToolTip(Me.ckbx11, "Mono Test")
        Me.ckbx11.UseVisualStyleBackColor = True
        '
        'ckbx10
        '
        Me.ckbx10.AutoSize = True
        Me.ckbx10.Location = New System.Drawing.Point(191, 33)
        Me.ckbx10.Name = "ckbx10"
        Me.ckbx10.Size = New System.Drawing.Size(61, 17)
        Me.ckbx10.TabIndex = 27
        Me.ckbx10.Text = "Strep A"
        Me.ToolTip1.SetToolTip(Me.ckbx10, "Strep A Test")
        Me.ckbx10.UseVisualStyleBackColor = True
        '
        'ckbx9
        '
        Me.ckbx9.AutoSize = True
        Me.ckbx9.Location = New System.Drawing.Point(10, 245)
        Me.ckbx9.Name = "ckbx9"
        Me.ckbx9.Size = New System.Drawing.Size(121, 17)
        Me.ckbx9.TabIndex = 26
        Me.ckbx9.Text = "Clearview® H. pylori"
        Me.ToolTip1.SetToolTip(Me.ckbx9, "Clearview® H. pylori")
        Me.ckbx9.UseVisualStyleBackColor = True
        Me.ckbx9.Visible = False
        '
        'ckbx8
        '
        Me.ckbx8.AutoSize = True
        Me.ckbx8.Location = New System.Drawing.Point(10, 222)
        Me.ckbx8.Name = "ckbx8"
        Me.ckbx8.Size = New System.Drawing.Size(160, 17)
        Me.ckbx8.TabIndex = 25
        Me.ckbx8.Text = "microCOUNT* LITE H. pylori"
        Me.ToolTip1.SetToolTip(Me.ckbx8, "Kimberly Clark microCOUNT* LITE H. pylori")
        Me.ckbx8.UseVisualStyleBackColor = True
        '
        'ckbx7
        '
        Me.ckbx7.AutoSize = True
        Me.ckbx7.Location = New System.Drawing.Point(10, 199)
        Me.ckbx7.Name = "ckbx7"
        Me.ckbx7.Size = New System.Drawing.Size(149, 17)
        Me.ckbx7.TabIndex = 24
        Me.ckbx7.Text = "Fingerstick Blood Glucose"
        Me.ToolTip1.SetToolTip(Me.ckbx7, "Not Used")
        Me.ckbx7.UseVisualStyleBackColor = True
        Me.ckbx7.Visible = False
        '
        'ckbx6
        '
        Me.ckbx6.AutoSize = True
        Me.ckbx6.Location = New System.Drawing.Point(10, 176)
        Me.ckbx6.Name = "ckbx6"
        Me.ckbx6.Size = New System.Drawing.Size(108, 17)
        Me.ckbx6.TabIndex = 23
        Me.ckbx6.Text = "Prothrombin Time"
        Me.ToolTip1.SetToolTip(Me.ckbx6, "Protime")
        Me.ckbx6.UseVisualStyleBackColor = True
        '
        'ckbx5
        '
        Me.ckbx5.AutoSize = True
        Me.ckbx5.Location = New System.Drawing.Point(10, 153)
        Me.ckbx5.Name = "ckbx5"
        Me.ckbx5.Size = New System.Drawing.Size(91, 17)
        Me.ckbx5.TabIndex = 22
        Me.ckbx5.Text = "Influenza A/B"
        Me.ToolTip1.SetToolTip(Me.ckbx5, "Flu Test")
        Me.ckbx5.UseVisualStyleBackColor = True
        '
        'ckbx4
        '
        Me.ckbx4.AutoSize = True
        Me.ckbx4.Location = New System.Drawing.Point(10, 130)
        Me.ckbx4.Name = "ckbx4"
        Me.ckbx4.Size = New System.Drawing.Size(15, 14)
        Me.ckbx4.TabIndex = 21
        Me.ToolTip1.SetToolTip(Me.ckbx4, "Not Used")
        Me.ckbx4.UseVisualStyleBackColor = True
        Me.ckbx4.Visible = False
        '
        'ckbx3
        '
        Me.ckbx3.AutoSize = True
        Me.ckbx3.Location = New System.Drawing.Point(10, 106)
        Me.ckbx3.Name = "ckbx3"
        Me.ckbx3.Size = New System.Drawing.Size(151, 17)
        Me.ckbx3.TabIndex = 20
        Me.ckbx3.Text = "Multistix® 10 SG Urinalysis"
        Me.ToolTip1.SetToolTip(Me.ckbx3, "Urinalysis")
        Me.ckbx3.UseVisualStyleBackColor = True
        Me.ckbx3.Visible = False
        '
        'ckbx1
        '
        Me.ckbx1.AutoSize = True
        Me.ckbx1.Location = New System.Drawing.Point(10, 56)
        Me.ckbx1.Name = "ckbx1"
        Me.ckbx1.Size = New System.Drawing.Size(110, 17)
        Me.ckbx1.TabIndex = 18
        Me.ckbx1.Text = "iCup Drug Screen"
        Me.ToolTip1.SetToolTip(Me.ckbx1, "iCup Drug Screen")
        Me.ckbx1.UseVisualStyleBackColor = True
        '
        'gbxSource
        '
        Me.gbxSource.BackColor = System.Drawing.SystemColors.Control
        Me.gbxSource.Controls.Add(Me.rbtnManual)
        Me.gbxSource.Controls.Add(Me.rbtnPatients)
        Me.gbxSource.Location = New System.Drawing.Point(199, 142)
        Me.gbxSource.Name = "gbxSource"
        Me.gbxSource.Size = New System.Drawing.Size(180, 47)
        Me.gbxSource.TabIndex = 0
        Me.gbxSource.TabStop = False
        Me.gbxSource.Text = "Lookup Method"
        Me.ToolTip1.SetToolTip(Me.gbxSource, "Use Patients.txt to lookup patient or" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "enter patient information manually.")
        '
        'rbtnManual
        '
        Me.rbtnManual.AutoSize = True
        Me.rbtnManual.Location = New System.Drawing.Point(89, 17)
        Me.rbtnManual.Name = "rbtnManual"
        Me.rbtnManual.Size = New System.Drawing.Size(87, 17)
        Me.rbtnManual.TabIndex = 0
        Me.rbtnManual.TabStop = True
        Me.rbtnManual.Text = "Manual Entry"
        Me.ToolTip1.SetToolTip(Me.rbtnManual, "Use Patients.txt to lookup patient or" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "enter patient information manually.")
        Me.rbtnManual.UseVisualStyleBackColor = True
        '
        'rbtnPatients
        '
        Me.rbtnPatients.AutoSize = True
        Me.rbtnPatients.Location = New System.Drawing.Point(6, 17)
        Me.rbtnPatients.Name = "rbtnPatients"
        Me.rbtnPatients.Size = New System.Drawing.Size(77, 17)
        Me.rbtnPatients.TabIndex = 0
        Me.rbtnPatients.TabStop = True
        Me.rbtnPatients.Text = "Patients.txt"
        Me.ToolTip1.SetToolTip(Me.rbtnPatients, "Use Patients.txt to lookup patient or" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "enter patient information manually.")
        Me.rbtnPatients.UseVisualStyleBackColor = True
        '
        'boxGender
        '
        Me.boxGender.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.boxGender.FormattingEnabled = True
        Me.boxGender.Items.AddRange(New Object() {"MALE", "FEMALE"})
        Me.boxGender.Location = New System.Drawing.Point(462, 195)
        Me.boxGender.MaxDropDownItems = 2
        Me.boxGender.Name = "boxGender"
        Me.boxGender.Size = New System.Drawing.Size(76, 21)
        Me.boxGender.TabIndex = 11
        Me.ToolTip1.SetToolTip(Me.boxGender, "Gender")
        '
        'boxFName
        '
        Me.boxFName.Location = New System.Drawing.Point(14, 195)
        Me.boxFName.Name = "boxFName"
        Me.boxFName.Size = New System.Drawing.Size(118, 20)
        Me.boxFName.TabIndex = 8
        Me.ToolTip1.SetToolTip(Me.boxFName, "First Name")
        '
        'boxLName
        '
        Me.boxLName.Location = New System.Drawing.Point(137, 195)
        Me.boxLName.Name = "boxLName"
        Me.boxLName.Size = New System.Drawing.Size(194, 20)
        Me.boxLName.TabIndex = 9
        Me.ToolTip1.SetToolTip(Me.boxLName, "Last Name")
        '
        'boxProviderLast
        '
        Me.boxProviderLast.Location = New System.Drawing.Point(15, 221)
        Me.boxProviderLast.Name = "boxProviderLast"
        Me.boxProviderLast.Size = New System.Drawing.Size(128, 20)
        Me.boxProviderLast.TabIndex = 12
        Me.ToolTip1.SetToolTip(Me.boxProviderLast, "Provider Last Name" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Double Click to Select from List")
        '
        'boxDOB
        '
        Me.boxDOB.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.boxDOB.Location = New System.Drawing.Point(373, 195)
        Me.boxDOB.Name = "boxDOB"
        Me.boxDOB.Size = New System.Drawing.Size(82, 20)
        Me.boxDOB.TabIndex = 10
        Me.ToolTip1.SetToolTip(Me.boxDOB, "Date of Birth")
        '
        'boxUPIN
        '
        Me.boxUPIN.Location = New System.Drawing.Point(262, 221)
        Me.boxUPIN.Name = "boxUPIN"
        Me.boxUPIN.Size = New System.Drawing.Size(69, 20)
        Me.boxUPIN.TabIndex = 14
        Me.ToolTip1.SetToolTip(Me.boxUPIN, "Provider UPIN or NPI")
        '
        'boxProviderFirst
        '
        Me.boxProviderFirst.Location = New System.Drawing.Point(149, 221)
        Me.boxProviderFirst.Name = "boxProviderFirst"
        Me.boxProviderFirst.Size = New System.Drawing.Size(107, 20)
        Me.boxProviderFirst.TabIndex = 13
        Me.ToolTip1.SetToolTip(Me.boxProviderFirst, "Provider First Name")
        '
        'pbxSearch
        '
        Me.pbxSearch.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.pbxSearch.Image = CType(resources.GetObject("pbxSearch.Image"), System.Drawing.Image)
        Me.pbxSearch.Location = New System.Drawing.Point(154, 154)
        Me.pbxSearch.Name = "pbxSearch"
        Me.pbxSearch.Size = New System.Drawing.Size(25, 25)
        Me.pbxSearch.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.pbxSearch.TabIndex = 48
        Me.pbxSearch.TabStop = False
        Me.ToolTip1.SetToolTip(Me.pbxSearch, "Search by Last Name")
        '
        'boxOrderID
        '
        Me.boxOrderID.Location = New System.Drawing.Point(462, 158)
        Me.boxOrderID.Name = "boxOrderID"
        Me.boxOrderID.Size = New System.Drawing.Size(75, 20)
        Me.boxOrderID.TabIndex = 49
        Me.ToolTip1.SetToolTip(Me.boxOrderID, "Test Order ID Number")
        '
        'lblDOB
        '
        Me.lblDOB.AutoSize = True
        Me.lblDOB.Location = New System.Drawing.Point(334, 198)
        Me.lblDOB.Name = "lblDOB"
        Me.lblDOB.Size = New System.Drawing.Size(33, 13)
        Me.lblDOB.TabIndex = 0
        Me.lblDOB.Text = "DOB:"
        '
        'ckbxMultiFunction
        '
        Me.ckbxMultiFunction.AutoSize = True
        Me.ckbxMultiFunction.Location = New System.Drawing.Point(338, 223)
        Me.ckbxMultiFunction.Name = "ckbxMultiFunction"
        Me.ckbxMultiFunction.Size = New System.Drawing.Size(15, 14)
        Me.ckbxMultiFunction.TabIndex = 15
        Me.ckbxMultiFunction.UseVisualStyleBackColor = True
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'lblOrderID
        '
        Me.lblOrderID.AutoSize = True
        Me.lblOrderID.Location = New System.Drawing.Point(406, 161)
        Me.lblOrderID.Name = "lblOrderID"
        Me.lblOrderID.Size = New System.Drawing.Size(50, 13)
        Me.lblOrderID.TabIndex = 50
        Me.lblOrderID.Text = "Order ID:"
        '
        'btnCopyTimes
        '
        Me.btnCopyTimes.Location = New System.Drawing.Point(229, 48)
        Me.btnCopyTimes.Name = "btnCopyTimes"
        Me.btnCopyTimes.Size = New System.Drawing.Size(26, 23)
        Me.btnCopyTimes.TabIndex = 0
        Me.btnCopyTimes.TabStop = False
        Me.btnCopyTimes.Text = "C"
        Me.ToolTip1.SetToolTip(Me.btnCopyTimes, "Copy the request date and time to all date and time locations.")
        Me.btnCopyTimes.UseVisualStyleBackColor = True
        '
        'frmLabImporter
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(555, 578)
        Me.Controls.Add(Me.lblOrderID)
        Me.Controls.Add(Me.boxOrderID)
        Me.Controls.Add(Me.pbxSearch)
        Me.Controls.Add(Me.boxProviderFirst)
        Me.Controls.Add(Me.ckbxMultiFunction)
        Me.Controls.Add(Me.boxGender)
        Me.Controls.Add(Me.lblDOB)
        Me.Controls.Add(Me.boxDOB)
        Me.Controls.Add(Me.gbxSource)
        Me.Controls.Add(Me.boxUPIN)
        Me.Controls.Add(Me.boxProviderLast)
        Me.Controls.Add(Me.boxLName)
        Me.Controls.Add(Me.boxFName)
        Me.Controls.Add(Me.gbxTests)
        Me.Controls.Add(Me.btnExport)
        Me.Controls.Add(Me.btnLookupID)
        Me.Controls.Add(Me.boxPatientID)
        Me.Controls.Add(Me.gbxDatesTimes)
        Me.Controls.Add(Me.MenuStrip1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.MaximizeBox = False
        Me.Name = "frmLabImporter"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.gbxDatesTimes.ResumeLayout(False)
        Me.gbxDatesTimes.PerformLayout()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.gbxTests.ResumeLayout(False)
        Me.gbxTests.PerformLayout()
        Me.gbxSource.ResumeLayout(False)
        Me.gbxSource.PerformLayout()
        CType(Me.pbxSearch, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
