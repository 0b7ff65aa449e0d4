Partial Class frmCustom
    Inherits System.Windows.Forms.Form

    Public Sub New()
        ' This call is required by the designer.
        InitializeComponent()
    End Sub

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

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.lblCustomLabName = New System.Windows.Forms.Label()
        Me.boxCustomLabName = New System.Windows.Forms.TextBox()
        Me.lblSource = New System.Windows.Forms.Label()
        Me.boxSource = New System.Windows.Forms.TextBox()
        Me.lblLot = New System.Windows.Forms.Label()
        Me.boxLot = New System.Windows.Forms.TextBox()
        Me.lblExp = New System.Windows.Forms.Label()
        Me.boxExp = New System.Windows.Forms.TextBox()
        Me.gbxLabLinkage = New System.Windows.Forms.GroupBox()
        Me.lblLabName = New System.Windows.Forms.Label()
        Me.boxLabName = New System.Windows.Forms.ComboBox()
        Me.lblLabCode = New System.Windows.Forms.Label()
        Me.boxLabCode = New System.Windows.Forms.TextBox()
        Me.lblItem = New System.Windows.Forms.Label()
        Me.lblValue = New System.Windows.Forms.Label()
        Me.lblUnits = New System.Windows.Forms.Label()
        Me.lblRange = New System.Windows.Forms.Label()
        Me.lblAbnFlag = New System.Windows.Forms.Label()
        Me.lblLOINC = New System.Windows.Forms.Label()
        Me.lblNote = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.lblScrollState = New System.Windows.Forms.Label()
        Me.gbxComment = New System.Windows.Forms.GroupBox()
        Me.boxComment = New System.Windows.Forms.RichTextBox()
        Me.btnClearValues = New System.Windows.Forms.Button()
        Me.lnkLOINC = New System.Windows.Forms.LinkLabel()
        Me.btnSave = New System.Windows.Forms.Button()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.lblCustomLabs = New System.Windows.Forms.Label()
        Me.boxSearch = New System.Windows.Forms.TextBox()
        Me.lbxCustomLabs = New System.Windows.Forms.ListBox()
        Me.btnLoadLab = New System.Windows.Forms.Button()
        Me.btnSaveLab = New System.Windows.Forms.Button()
        Me.btnDeleteLab = New System.Windows.Forms.Button()
        Me.btnEraseForm = New System.Windows.Forms.Button()
        Me.lnkGetLabs = New System.Windows.Forms.LinkLabel()
        Me.lblExportLabs = New System.Windows.Forms.Label()
        Me.lbxExportedLabs = New System.Windows.Forms.ListBox()
        Me.ckbxExportMultiple = New System.Windows.Forms.CheckBox()
        Me.boxItem1 = New System.Windows.Forms.TextBox()
        Me.boxValue1 = New System.Windows.Forms.TextBox()
        Me.boxUnits1 = New System.Windows.Forms.TextBox()
        Me.boxRange1 = New System.Windows.Forms.TextBox()
        Me.cbxAbn1 = New System.Windows.Forms.ComboBox()
        Me.boxLOINC1 = New System.Windows.Forms.TextBox()
        Me.ckbxNote0 = New System.Windows.Forms.CheckBox()
        Me.boxItem2 = New System.Windows.Forms.TextBox()
        Me.boxValue2 = New System.Windows.Forms.TextBox()
        Me.boxUnits2 = New System.Windows.Forms.TextBox()
        Me.boxRange2 = New System.Windows.Forms.TextBox()
        Me.cbxAbn2 = New System.Windows.Forms.ComboBox()
        Me.boxLOINC2 = New System.Windows.Forms.TextBox()
        Me.ckbxNote1 = New System.Windows.Forms.CheckBox()
        Me.boxItem3 = New System.Windows.Forms.TextBox()
        Me.boxValue3 = New System.Windows.Forms.TextBox()
        Me.boxUnits3 = New System.Windows.Forms.TextBox()
        Me.boxRange3 = New System.Windows.Forms.TextBox()
        Me.cbxAbn3 = New System.Windows.Forms.ComboBox()
        Me.boxLOINC3 = New System.Windows.Forms.TextBox()
        Me.ckbxNote2 = New System.Windows.Forms.CheckBox()
        Me.boxItem4 = New System.Windows.Forms.TextBox()
        Me.boxValue4 = New System.Windows.Forms.TextBox()
        Me.boxUnits4 = New System.Windows.Forms.TextBox()
        Me.boxRange4 = New System.Windows.Forms.TextBox()
        Me.cbxAbn4 = New System.Windows.Forms.ComboBox()
        Me.boxLOINC4 = New System.Windows.Forms.TextBox()
        Me.ckbxNote3 = New System.Windows.Forms.CheckBox()
        Me.boxItem5 = New System.Windows.Forms.TextBox()
        Me.boxValue5 = New System.Windows.Forms.TextBox()
        Me.boxUnits5 = New System.Windows.Forms.TextBox()
        Me.boxRange5 = New System.Windows.Forms.TextBox()
        Me.cbxAbn5 = New System.Windows.Forms.ComboBox()
        Me.boxLOINC5 = New System.Windows.Forms.TextBox()
        Me.ckbxNote4 = New System.Windows.Forms.CheckBox()
        Me.boxItem6 = New System.Windows.Forms.TextBox()
        Me.boxValue6 = New System.Windows.Forms.TextBox()
        Me.boxUnits6 = New System.Windows.Forms.TextBox()
        Me.boxRange6 = New System.Windows.Forms.TextBox()
        Me.cbxAbn6 = New System.Windows.Forms.ComboBox()
        Me.boxLOINC6 = New System.Windows.Forms.TextBox()
        Me.ckbxNote5 = New System.Windows.Forms.CheckBox()
        Me.boxItem7 = New System.Windows.Forms.TextBox()
        Me.boxValue7 = New System.Windows.Forms.TextBox()
        Me.boxUnits7 = New System.Windows.Forms.TextBox()
        Me.boxRange7 = New System.Windows.Forms.TextBox()
        Me.cbxAbn7 = New System.Windows.Forms.ComboBox()
        Me.boxLOINC7 = New System.Windows.Forms.TextBox()
        Me.ckbxNote6 = New System.Windows.Forms.CheckBox()
        Me.boxItem8 = New System.Windows.Forms.TextBox()
        Me.boxValue8 = New System.Windows.Forms.TextBox()
        Me.boxUnits8 = New System.Windows.Forms.TextBox()
        Me.boxRange8 = New System.Windows.Forms.TextBox()
        Me.cbxAbn8 = New System.Windows.Forms.ComboBox()
        Me.boxLOINC8 = New System.Windows.Forms.TextBox()
        Me.ckbxNote7 = New System.Windows.Forms.CheckBox()
        Me.boxItem9 = New System.Windows.Forms.TextBox()
        Me.boxValue9 = New System.Windows.Forms.TextBox()
        Me.boxUnits9 = New System.Windows.Forms.TextBox()
        Me.boxRange9 = New System.Windows.Forms.TextBox()
        Me.cbxAbn9 = New System.Windows.Forms.ComboBox()
        Me.boxLOINC9 = New System.Windows.Forms.TextBox()
        Me.ckbxNote8 = New System.Windows.Forms.CheckBox()
        Me.BoxItem10 = New System.Windows.Forms.TextBox()
        Me.boxValue10 = New System.Windows.Forms.TextBox()
        Me.boxUnits10 = New System.Windows.Forms.TextBox()
        Me.boxRange10 = New System.Windows.Forms.TextBox()
        Me.cbxAbn10 = New System.Windows.Forms.ComboBox()
        Me.boxLOINC10 = New System.Windows.Forms.TextBox()
        Me.ckbxNote9 = New System.Windows.Forms.CheckBox()
        Me.boxItem11 = New System.Windows.Forms.TextBox()
        Me.boxValue11 = New System.Windows.Forms.TextBox()
        Me.boxUnits11 = New System.Windows.Forms.TextBox()
        Me.boxRange11 = New System.Windows.Forms.TextBox()
        Me.cbxAbn11 = New System.Windows.Forms.ComboBox()
        Me.boxLOINC11 = New System.Windows.Forms.TextBox()
        Me.ckbxNote10 = New System.Windows.Forms.CheckBox()
        Me.boxItem12 = New System.Windows.Forms.TextBox()
        Me.boxValue12 = New System.Windows.Forms.TextBox()
        Me.boxUnits12 = New System.Windows.Forms.TextBox()
        Me.boxRange12 = New System.Windows.Forms.TextBox()
        Me.cbxAbn12 = New System.Windows.Forms.ComboBox()
        Me.boxLOINC12 = New System.Windows.Forms.TextBox()
        Me.ckbxNote11 = New System.Windows.Forms.CheckBox()
        Me.boxItem13 = New System.Windows.Forms.TextBox()
        Me.boxValue13 = New System.Windows.Forms.TextBox()
        Me.boxUnits13 = New System.Windows.Forms.TextBox()
        Me.boxRange13 = New System.Windows.Forms.TextBox()
        Me.cbxAbn13 = New System.Windows.Forms.ComboBox()
        Me.boxLOINC13 = New System.Windows.Forms.TextBox()
        Me.ckbxNote12 = New System.Windows.Forms.CheckBox()
        Me.boxItem14 = New System.Windows.Forms.TextBox()
        Me.boxValue14 = New System.Windows.Forms.TextBox()
        Me.boxUnits14 = New System.Windows.Forms.TextBox()
        Me.boxRange14 = New System.Windows.Forms.TextBox()
        Me.cbxAbn14 = New System.Windows.Forms.ComboBox()
        Me.boxLOINC14 = New System.Windows.Forms.TextBox()
        Me.ckbxNote13 = New System.Windows.Forms.CheckBox()
        Me.boxItem15 = New System.Windows.Forms.TextBox()
        Me.boxValue15 = New System.Windows.Forms.TextBox()
        Me.boxUnits15 = New System.Windows.Forms.TextBox()
        Me.boxRange15 = New System.Windows.Forms.TextBox()
        Me.cbxAbn15 = New System.Windows.Forms.ComboBox()
        Me.boxLOINC15 = New System.Windows.Forms.TextBox()
        Me.ckbxNote14 = New System.Windows.Forms.CheckBox()
        Me.boxItem16 = New System.Windows.Forms.TextBox()
        Me.boxValue16 = New System.Windows.Forms.TextBox()
        Me.boxUnits16 = New System.Windows.Forms.TextBox()
        Me.boxRange16 = New System.Windows.Forms.TextBox()
        Me.cbxAbn16 = New System.Windows.Forms.ComboBox()
        Me.boxLOINC16 = New System.Windows.Forms.TextBox()
        Me.ckbxNote15 = New System.Windows.Forms.CheckBox()
        Me.boxItem17 = New System.Windows.Forms.TextBox()
        Me.boxValue17 = New System.Windows.Forms.TextBox()
        Me.boxUnits17 = New System.Windows.Forms.TextBox()
        Me.boxRange17 = New System.Windows.Forms.TextBox()
        Me.cbxAbn17 = New System.Windows.Forms.ComboBox()
        Me.boxLOINC17 = New System.Windows.Forms.TextBox()
        Me.ckbxNote16 = New System.Windows.Forms.CheckBox()
        Me.boxItem18 = New System.Windows.Forms.TextBox()
        Me.boxValue18 = New System.Windows.Forms.TextBox()
        Me.boxUnits18 = New System.Windows.Forms.TextBox()
        Me.boxRange18 = New System.Windows.Forms.TextBox()
        Me.cbxAbn18 = New System.Windows.Forms.ComboBox()
        Me.boxLOINC18 = New System.Windows.Forms.TextBox()
        Me.ckbxNote17 = New System.Windows.Forms.CheckBox()
        Me.boxItem19 = New System.Windows.Forms.TextBox()
        Me.boxValue19 = New System.Windows.Forms.TextBox()
        Me.boxUnits19 = New System.Windows.Forms.TextBox()
        Me.boxRange19 = New System.Windows.Forms.TextBox()
        Me.cbxAbn19 = New System.Windows.Forms.ComboBox()
        Me.boxLOINC19 = New System.Windows.Forms.TextBox()
        Me.ckbxNote18 = New System.Windows.Forms.CheckBox()
        Me.boxItem20 = New System.Windows.Forms.TextBox()
        Me.boxValue20 = New System.Windows.Forms.TextBox()
        Me.boxUnits20 = New System.Windows.Forms.TextBox()
        Me.boxRange20 = New System.Windows.Forms.TextBox()
        Me.cbxAbn20 = New System.Windows.Forms.ComboBox()
        Me.boxLOINC20 = New System.Windows.Forms.TextBox()
        Me.ckbxNote19 = New System.Windows.Forms.CheckBox()
        Me.boxItem21 = New System.Windows.Forms.TextBox()
        Me.boxValue21 = New System.Windows.Forms.TextBox()
        Me.boxUnits21 = New System.Windows.Forms.TextBox()
        Me.boxRange21 = New System.Windows.Forms.TextBox()
        Me.cbxAbn21 = New System.Windows.Forms.ComboBox()
        Me.boxLOINC21 = New System.Windows.Forms.TextBox()
        Me.ckbxNote20 = New System.Windows.Forms.CheckBox()
        Me.boxItem22 = New System.Windows.Forms.TextBox()
        Me.boxValue22 = New System.Windows.Forms.TextBox()
        Me.boxUnits22 = New System.Windows.Forms.TextBox()
        Me.boxRange22 = New System.Windows.Forms.TextBox()
        Me.cbxAbn22 = New System.Windows.Forms.ComboBox()
        Me.boxLOINC22 = New System.Windows.Forms.TextBox()
        Me.ckbxNote21 = New System.Windows.Forms.CheckBox()
        Me.boxItem23 = New System.Windows.Forms.TextBox()
        Me.boxValue23 = New System.Windows.Forms.TextBox()
        Me.boxUnits23 = New System.Windows.Forms.TextBox()
        Me.boxRange23 = New System.Windows.Forms.TextBox()
        Me.cbxAbn23 = New System.Windows.Forms.ComboBox()
        Me.boxLOINC23 = New System.Windows.Forms.TextBox()
        Me.ckbxNote22 = New System.Windows.Forms.CheckBox()
        Me.boxItem24 = New System.Windows.Forms.TextBox()
        Me.boxValue24 = New System.Windows.Forms.TextBox()
        Me.boxUnits24 = New System.Windows.Forms.TextBox()
        Me.boxRange24 = New System.Windows.Forms.TextBox()
        Me.cbxAbn24 = New System.Windows.Forms.ComboBox()
        Me.boxLOINC24 = New System.Windows.Forms.TextBox()
        Me.ckbxNote23 = New System.Windows.Forms.CheckBox()
        Me.boxItem25 = New System.Windows.Forms.TextBox()
        Me.boxValue25 = New System.Windows.Forms.TextBox()
        Me.boxUnits25 = New System.Windows.Forms.TextBox()
        Me.boxRange25 = New System.Windows.Forms.TextBox()
        Me.cbxAbn25 = New System.Windows.Forms.ComboBox()
        Me.boxLOINC25 = New System.Windows.Forms.TextBox()
        Me.ckbxNote24 = New System.Windows.Forms.CheckBox()
        Me.boxItem26 = New System.Windows.Forms.TextBox()
        Me.boxValue26 = New System.Windows.Forms.TextBox()
        Me.boxUnits26 = New System.Windows.Forms.TextBox()
        Me.boxRange26 = New System.Windows.Forms.TextBox()
        Me.cbxAbn26 = New System.Windows.Forms.ComboBox()
        Me.boxLOINC26 = New System.Windows.Forms.TextBox()
        Me.ckbxNote25 = New System.Windows.Forms.CheckBox()
        Me.boxItem27 = New System.Windows.Forms.TextBox()
        Me.boxValue27 = New System.Windows.Forms.TextBox()
        Me.boxUnits27 = New System.Windows.Forms.TextBox()
        Me.boxRange27 = New System.Windows.Forms.TextBox()
        Me.cbxAbn27 = New System.Windows.Forms.ComboBox()
        Me.boxLOINC27 = New System.Windows.Forms.TextBox()
        Me.ckbxNote26 = New System.Windows.Forms.CheckBox()
        Me.boxItem28 = New System.Windows.Forms.TextBox()
        Me.boxValue28 = New System.Windows.Forms.TextBox()
        Me.boxUnits28 = New System.Windows.Forms.TextBox()
        Me.boxRange28 = New System.Windows.Forms.TextBox()
        Me.cbxAbn28 = New System.Windows.Forms.ComboBox()
        Me.boxLOINC28 = New System.Windows.Forms.TextBox()
        Me.ckbxNote27 = New System.Windows.Forms.CheckBox()
        Me.boxItem29 = New System.Windows.Forms.TextBox()
        Me.boxValue29 = New System.Windows.Forms.TextBox()
        Me.boxUnits29 = New System.Windows.Forms.TextBox()
        Me.boxRange29 = New System.Windows.Forms.TextBox()
        Me.cbxAbn29 = New System.Windows.Forms.ComboBox()
        Me.boxLOINC29 = New System.Windows.Forms.TextBox()
        Me.ckbxNote28 = New System.Windows.Forms.CheckBox()
        Me.boxItem30 = New System.Windows.Forms.TextBox()
        Me.boxValue30 = New System.Windows.Forms.TextBox()
        Me.boxUnits30 = New System.Windows.Forms.TextBox()
        Me.boxRange30 = New System.Windows.Forms.TextBox()
        Me.cbxAbn30 = New System.Windows.Forms.ComboBox()
        Me.boxLOINC30 = New System.Windows.Forms.TextBox()
        Me.ckbxNote29 = New System.Windows.Forms.CheckBox()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.gbxLabLinkage.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.gbxComment.SuspendLayout()
        Me.SuspendLayout()
        '
        'lblCustomLabName
        '
        Me.lblCustomLabName.AutoSize = True
        Me.lblCustomLabName.Location = New System.Drawing.Point(12, 15)
        Me.lblCustomLabName.Name = "lblCustomLabName"
        Me.lblCustomLabName.Size = New System.Drawing.Size(64, 13)
        Me.lblCustomLabName.TabIndex = 0
        Me.lblCustomLabName.Text = "Custom Lab:"
        '
        'boxCustomLabName
        '
        Me.boxCustomLabName.BackColor = System.Drawing.Color.Yellow
        Me.boxCustomLabName.Location = New System.Drawing.Point(82, 12)
        Me.boxCustomLabName.Name = "boxCustomLabName"
        Me.boxCustomLabName.Size = New System.Drawing.Size(200, 20)
        Me.boxCustomLabName.TabIndex = 1
        Me.ToolTip1.SetToolTip(Me.boxCustomLabName, "Name of the lab, required to save it")
        '
        'lblSource
        '
        Me.lblSource.AutoSize = True
        Me.lblSource.Location = New System.Drawing.Point(297, 15)
        Me.lblSource.Name = "lblSource"
        Me.lblSource.Size = New System.Drawing.Size(90, 13)
        Me.lblSource.TabIndex = 0
        Me.lblSource.Text = "Specimen Source:"
        '
        'boxSource
        '
        Me.boxSource.Location = New System.Drawing.Point(393, 12)
        Me.boxSource.Name = "boxSource"
        Me.boxSource.Size = New System.Drawing.Size(120, 20)
        Me.boxSource.TabIndex = 2
        '
        'lblLot
        '
        Me.lblLot.AutoSize = True
        Me.lblLot.Location = New System.Drawing.Point(51, 41)
        Me.lblLot.Name = "lblLot"
        Me.lblLot.Size = New System.Drawing.Size(25, 13)
        Me.lblLot.TabIndex = 0
        Me.lblLot.Text = "Lot:"
        '
        'boxLot
        '
        Me.boxLot.Location = New System.Drawing.Point(82, 38)
        Me.boxLot.Name = "boxLot"
        Me.boxLot.Size = New System.Drawing.Size(100, 20)
        Me.boxLot.TabIndex = 3
        '
        'lblExp
        '
        Me.lblExp.AutoSize = True
        Me.lblExp.Location = New System.Drawing.Point(330, 41)
        Me.lblExp.Name = "lblExp"
        Me.lblExp.Size = New System.Drawing.Size(57, 13)
        Me.lblExp.TabIndex = 0
        Me.lblExp.Text = "Exp. Date:"
        '
        'boxExp
        '
        Me.boxExp.Location = New System.Drawing.Point(393, 38)
        Me.boxExp.Name = "boxExp"
        Me.boxExp.Size = New System.Drawing.Size(120, 20)
        Me.boxExp.TabIndex = 4
        '
        'gbxLabLinkage
        '
        Me.gbxLabLinkage.Controls.Add(Me.boxLabCode)
        Me.gbxLabLinkage.Controls.Add(Me.lblLabCode)
        Me.gbxLabLinkage.Controls.Add(Me.boxLabName)
        Me.gbxLabLinkage.Controls.Add(Me.lblLabName)
        Me.gbxLabLinkage.Location = New System.Drawing.Point(530, 0)
        Me.gbxLabLinkage.Name = "gbxLabLinkage"
        Me.gbxLabLinkage.Size = New System.Drawing.Size(230, 70)
        Me.gbxLabLinkage.TabIndex = 5
        Me.gbxLabLinkage.TabStop = False
        Me.gbxLabLinkage.Text = "Bi-Directional Lab Linkage"
        '
        'lblLabName
        '
        Me.lblLabName.AutoSize = True
        Me.lblLabName.Location = New System.Drawing.Point(16, 20)
        Me.lblLabName.Name = "lblLabName"
        Me.lblLabName.Size = New System.Drawing.Size(59, 13)
        Me.lblLabName.TabIndex = 0
        Me.lblLabName.Text = "Lab Name:"
        '
        'boxLabName
        '
        Me.boxLabName.FormattingEnabled = True
        Me.boxLabName.Location = New System.Drawing.Point(81, 17)
        Me.boxLabName.Name = "boxLabName"
        Me.boxLabName.Size = New System.Drawing.Size(140, 21)
        Me.boxLabName.TabIndex = 6
        '
        'lblLabCode
        '
        Me.lblLabCode.AutoSize = True
        Me.lblLabCode.Location = New System.Drawing.Point(19, 46)
        Me.lblLabCode.Name = "lblLabCode"
        Me.lblLabCode.Size = New System.Drawing.Size(56, 13)
        Me.lblLabCode.TabIndex = 0
        Me.lblLabCode.Text = "Lab Code:"
        '
        'boxLabCode
        '
        Me.boxLabCode.Location = New System.Drawing.Point(81, 43)
        Me.boxLabCode.Name = "boxLabCode"
        Me.boxLabCode.Size = New System.Drawing.Size(140, 20)
        Me.boxLabCode.TabIndex = 7
        '
        'lblItem
        '
        Me.lblItem.AutoSize = True
        Me.lblItem.Location = New System.Drawing.Point(16, 80)
        Me.lblItem.Name = "lblItem"
        Me.lblItem.Size = New System.Drawing.Size(28, 13)
        Me.lblItem.TabIndex = 0
        Me.lblItem.Text = "Item"
        '
        'lblValue
        '
        Me.lblValue.AutoSize = True
        Me.lblValue.Location = New System.Drawing.Point(202, 80)
        Me.lblValue.Name = "lblValue"
        Me.lblValue.Size = New System.Drawing.Size(34, 13)
        Me.lblValue.TabIndex = 0
        Me.lblValue.Text = "Value"
        '
        'lblUnits
        '
        Me.lblUnits.AutoSize = True
        Me.lblUnits.Location = New System.Drawing.Point(298, 80)
        Me.lblUnits.Name = "lblUnits"
        Me.lblUnits.Size = New System.Drawing.Size(34, 13)
        Me.lblUnits.TabIndex = 0
        Me.lblUnits.Text = "Units"
        '
        'lblRange
        '
        Me.lblRange.AutoSize = True
        Me.lblRange.Location = New System.Drawing.Point(384, 80)
        Me.lblRange.Name = "lblRange"
        Me.lblRange.Size = New System.Drawing.Size(34, 13)
        Me.lblRange.TabIndex = 0
        Me.lblRange.Text = "Range"
        '
        'lblAbnFlag
        '
        Me.lblAbnFlag.AutoSize = True
        Me.lblAbnFlag.Location = New System.Drawing.Point(480, 80)
        Me.lblAbnFlag.Name = "lblAbnFlag"
        Me.lblAbnFlag.Size = New System.Drawing.Size(82, 13)
        Me.lblAbnFlag.TabIndex = 0
        Me.lblAbnFlag.Text = "Abnormal Flag"
        '
        'lblLOINC
        '
        Me.lblLOINC.AutoSize = True
        Me.lblLOINC.Location = New System.Drawing.Point(596, 80)
        Me.lblLOINC.Name = "lblLOINC"
        Me.lblLOINC.Size = New System.Drawing.Size(34, 13)
        Me.lblLOINC.TabIndex = 0
        Me.lblLOINC.Text = "LOINC"
        '
        'lblNote
        '
        Me.lblNote.AutoSize = True
        Me.lblNote.Location = New System.Drawing.Point(681, 80)
        Me.lblNote.Name = "lblNote"
        Me.lblNote.Size = New System.Drawing.Size(28, 13)
        Me.lblNote.TabIndex = 0
        Me.lblNote.Text = "Note"
        '
        'Panel1
        '
        Me.Panel1.AutoScroll = True
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.boxItem1)
        Me.Panel1.Controls.Add(Me.boxValue1)
        Me.Panel1.Controls.Add(Me.boxUnits1)
        Me.Panel1.Controls.Add(Me.boxRange1)
        Me.Panel1.Controls.Add(Me.cbxAbn1)
        Me.Panel1.Controls.Add(Me.boxLOINC1)
        Me.Panel1.Controls.Add(Me.ckbxNote0)
        Me.Panel1.Controls.Add(Me.boxItem2)
        Me.Panel1.Controls.Add(Me.boxValue2)
        Me.Panel1.Controls.Add(Me.boxUnits2)
        Me.Panel1.Controls.Add(Me.boxRange2)
        Me.Panel1.Controls.Add(Me.cbxAbn2)
        Me.Panel1.Controls.Add(Me.boxLOINC2)
        Me.Panel1.Controls.Add(Me.ckbxNote1)
        Me.Panel1.Controls.Add(Me.boxItem3)
        Me.Panel1.Controls.Add(Me.boxValue3)
        Me.Panel1.Controls.Add(Me.boxUnits3)
        Me.Panel1.Controls.Add(Me.boxRange3)
        Me.Panel1.Controls.Add(Me.cbxAbn3)
        Me.Panel1.Controls.Add(Me.boxLOINC3)
        Me.Panel1.Controls.Add(Me.ckbxNote2)
        Me.Panel1.Controls.Add(Me.boxItem4)
        Me.Panel1.Controls.Add(Me.boxValue4)
        Me.Panel1.Controls.Add(Me.boxUnits4)
        Me.Panel1.Controls.Add(Me.boxRange4)
        Me.Panel1.Controls.Add(Me.cbxAbn4)
        Me.Panel1.Controls.Add(Me.boxLOINC4)
        Me.Panel1.Controls.Add(Me.ckbxNote3)
        Me.Panel1.Controls.Add(Me.boxItem5)
        Me.Panel1.Controls.Add(Me.boxValue5)
        Me.Panel1.Controls.Add(Me.boxUnits5)
        Me.Panel1.Controls.Add(Me.boxRange5)
        Me.Panel1.Controls.Add(Me.cbxAbn5)
        Me.Panel1.Controls.Add(Me.boxLOINC5)
        Me.Panel1.Controls.Add(Me.ckbxNote4)
        Me.Panel1.Controls.Add(Me.boxItem6)
        Me.Panel1.Controls.Add(Me.boxValue6)
        Me.Panel1.Controls.Add(Me.boxUnits6)
        Me.Panel1.Controls.Add(Me.boxRange6)
        Me.Panel1.Controls.Add(Me.cbxAbn6)
        Me.Panel1.Controls.Add(Me.boxLOINC6)
        Me.Panel1.Controls.Add(Me.ckbxNote5)
        Me.Panel1.Controls.Add(Me.boxItem7)
        Me.Panel1.Controls.Add(Me.boxValue7)
        Me.Panel1.Controls.Add(Me.boxUnits7)
        Me.Panel1.Controls.Add(Me.boxRange7)
        Me.Panel1.Controls.Add(Me.cbxAbn7)
        Me.Panel1.Controls.Add(Me.boxLOINC7)
        Me.Panel1.Controls.Add(Me.ckbxNote6)
        Me.Panel1.Controls.Add(Me.boxItem8)
        Me.Panel1.Controls.Add(Me.boxValue8)
        Me.Panel1.Controls.Add(Me.boxUnits8)
        Me.Panel1.Controls.Add(Me.boxRange8)
        Me.Panel1.Controls.Add(Me.cbxAbn8)
        Me.Panel1.Controls.Add(Me.boxLOINC8)
        Me.Panel1.Controls.Add(Me.ckbxNote7)
        Me.Panel1.Controls.Add(Me.boxItem9)
        Me.Panel1.Controls.Add(Me.boxValue9)
        Me.Panel1.Controls.Add(Me.boxUnits9)
        Me.Panel1.Controls.Add(Me.boxRange9)
        Me.Panel1.Controls.Add(Me.cbxAbn9)
        Me.Panel1.Controls.Add(Me.boxLOINC9)
        Me.Panel1.Controls.Add(Me.ckbxNote8)
        Me.Panel1.Controls.Add(Me.BoxItem10)
        Me.Panel1.Controls.Add(Me.boxValue10)
        Me.Panel1.Controls.Add(Me.boxUnits10)
        Me.Panel1.Controls.Add(Me.boxRange10)
        Me.Panel1.Controls.Add(Me.cbxAbn10)
        Me.Panel1.Controls.Add(Me.boxLOINC10)
        Me.Panel1.Controls.Add(Me.ckbxNote9)
        Me.Panel1.Controls.Add(Me.boxItem11)
        Me.Panel1.Controls.Add(Me.boxValue11)
        Me.Panel1.Controls.Add(Me.boxUnits11)
        Me.Panel1.Controls.Add(Me.boxRange11)
        Me.Panel1.Controls.Add(Me.cbxAbn11)
        Me.Panel1.Controls.Add(Me.boxLOINC11)
        Me.Panel1.Controls.Add(Me.ckbxNote10)
        Me.Panel1.Controls.Add(Me.boxItem12)
        Me.Panel1.Controls.Add(Me.boxValue12)
        Me.Panel1.Controls.Add(Me.boxUnits12)
        Me.Panel1.Controls.Add(Me.boxRange12)
        Me.Panel1.Controls.Add(Me.cbxAbn12)
        Me.Panel1.Controls.Add(Me.boxLOINC12)
        Me.Panel1.Controls.Add(Me.ckbxNote11)
        Me.Panel1.Controls.Add(Me.boxItem13)
        Me.Panel1.Controls.Add(Me.boxValue13)
        Me.Panel1.Controls.Add(Me.boxUnits13)
        Me.Panel1.Controls.Add(Me.boxRange13)
        Me.Panel1.Controls.Add(Me.cbxAbn13)
        Me.Panel1.Controls.Add(Me.boxLOINC13)
        Me.Panel1.Controls.Add(Me.ckbxNote12)
        Me.Panel1.Controls.Add(Me.boxItem14)
        Me.Panel1.Controls.Add(Me.boxValue14)
        Me.Panel1.Controls.Add(Me.boxUnits14)
        Me.Panel1.Controls.Add(Me.boxRange14)
        Me.Panel1.Controls.Add(Me.cbxAbn14)
        Me.Panel1.Controls.Add(Me.boxLOINC14)
        Me.Panel1.Controls.Add(Me.ckbxNote13)
        Me.Panel1.Controls.Add(Me.boxItem15)
        Me.Panel1.Controls.Add(Me.boxValue15)
        Me.Panel1.Controls.Add(Me.boxUnits15)
        Me.Panel1.Controls.Add(Me.boxRange15)
        Me.Panel1.Controls.Add(Me.cbxAbn15)
        Me.Panel1.Controls.Add(Me.boxLOINC15)
        Me.Panel1.Controls.Add(Me.ckbxNote14)
        Me.Panel1.Controls.Add(Me.boxItem16)
        Me.Panel1.Controls.Add(Me.boxValue16)
        Me.Panel1.Controls.Add(Me.boxUnits16)
        Me.Panel1.Controls.Add(Me.boxRange16)
        Me.Panel1.Controls.Add(Me.cbxAbn16)
        Me.Panel1.Controls.Add(Me.boxLOINC16)
        Me.Panel1.Controls.Add(Me.ckbxNote15)
        Me.Panel1.Controls.Add(Me.boxItem17)
        Me.Panel1.Controls.Add(Me.boxValue17)
        Me.Panel1.Controls.Add(Me.boxUnits17)
        Me.Panel1.Controls.Add(Me.boxRange17)
        Me.Panel1.Controls.Add(Me.cbxAbn17)
        Me.Panel1.Controls.Add(Me.boxLOINC17)
        Me.Panel1.Controls.Add(Me.ckbxNote16)
        Me.Panel1.Controls.Add(Me.boxItem18)
        Me.Panel1.Controls.Add(Me.boxValue18)
        Me.Panel1.Controls.Add(Me.boxUnits18)
        Me.Panel1.Controls.Add(Me.boxRange18)
        Me.Panel1.Controls.Add(Me.cbxAbn18)
        Me.Panel1.Controls.Add(Me.boxLOINC18)
        Me.Panel1.Controls.Add(Me.ckbxNote17)
        Me.Panel1.Controls.Add(Me.boxItem19)
        Me.Panel1.Controls.Add(Me.boxValue19)
        Me.Panel1.Controls.Add(Me.boxUnits19)
        Me.Panel1.Controls.Add(Me.boxRange19)
        Me.Panel1.Controls.Add(Me.cbxAbn19)
        Me.Panel1.Controls.Add(Me.boxLOINC19)
        Me.Panel1.Controls.Add(Me.ckbxNote18)
        Me.Panel1.Controls.Add(Me.boxItem20)
        Me.Panel1.Controls.Add(Me.boxValue20)
        Me.Panel1.Controls.Add(Me.boxUnits20)
        Me.Panel1.Controls.Add(Me.boxRange20)
        Me.Panel1.Controls.Add(Me.cbxAbn20)
        Me.Panel1.Controls.Add(Me.boxLOINC20)
        Me.Panel1.Controls.Add(Me.ckbxNote19)
        Me.Panel1.Controls.Add(Me.boxItem21)
        Me.Panel1.Controls.Add(Me.boxValue21)
        Me.Panel1.Controls.Add(Me.boxUnits21)
        Me.Panel1.Controls.Add(Me.boxRange21)
        Me.Panel1.Controls.Add(Me.cbxAbn21)
        Me.Panel1.Controls.Add(Me.boxLOINC21)
        Me.Panel1.Controls.Add(Me.ckbxNote20)
        Me.Panel1.Controls.Add(Me.boxItem22)
        Me.Panel1.Controls.Add(Me.boxValue22)
        Me.Panel1.Controls.Add(Me.boxUnits22)
        Me.Panel1.Controls.Add(Me.boxRange22)
        Me.Panel1.Controls.Add(Me.cbxAbn22)
        Me.Panel1.Controls.Add(Me.boxLOINC22)
        Me.Panel1.Controls.Add(Me.ckbxNote21)
        Me.Panel1.Controls.Add(Me.boxItem23)
        Me.Panel1.Controls.Add(Me.boxValue23)
        Me.Panel1.Controls.Add(Me.boxUnits23)
        Me.Panel1.Controls.Add(Me.boxRange23)
        Me.Panel1.Controls.Add(Me.cbxAbn23)
        Me.Panel1.Controls.Add(Me.boxLOINC23)
        Me.Panel1.Controls.Add(Me.ckbxNote22)
        Me.Panel1.Controls.Add(Me.boxItem24)
        Me.Panel1.Controls.Add(Me.boxValue24)
        Me.Panel1.Controls.Add(Me.boxUnits24)
        Me.Panel1.Controls.Add(Me.boxRange24)
        Me.Panel1.Controls.Add(Me.cbxAbn24)
        Me.Panel1.Controls.Add(Me.boxLOINC24)
        Me.Panel1.Controls.Add(Me.ckbxNote23)
        Me.Panel1.Controls.Add(Me.boxItem25)
        Me.Panel1.Controls.Add(Me.boxValue25)
        Me.Panel1.Controls.Add(Me.boxUnits25)
        Me.Panel1.Controls.Add(Me.boxRange25)
        Me.Panel1.Controls.Add(Me.cbxAbn25)
        Me.Panel1.Controls.Add(Me.boxLOINC25)
        Me.Panel1.Controls.Add(Me.ckbxNote24)
        Me.Panel1.Controls.Add(Me.boxItem26)
        Me.Panel1.Controls.Add(Me.boxValue26)
        Me.Panel1.Controls.Add(Me.boxUnits26)
        Me.Panel1.Controls.Add(Me.boxRange26)
        Me.Panel1.Controls.Add(Me.cbxAbn26)
        Me.Panel1.Controls.Add(Me.boxLOINC26)
        Me.Panel1.Controls.Add(Me.ckbxNote25)
        Me.Panel1.Controls.Add(Me.boxItem27)
        Me.Panel1.Controls.Add(Me.boxValue27)
        Me.Panel1.Controls.Add(Me.boxUnits27)
        Me.Panel1.Controls.Add(Me.boxRange27)
        Me.Panel1.Controls.Add(Me.cbxAbn27)
        Me.Panel1.Controls.Add(Me.boxLOINC27)
        Me.Panel1.Controls.Add(Me.ckbxNote26)
        Me.Panel1.Controls.Add(Me.boxItem28)
        Me.Panel1.Controls.Add(Me.boxValue28)
        Me.Panel1.Controls.Add(Me.boxUnits28)
        Me.Panel1.Controls.Add(Me.boxRange28)
        Me.Panel1.Controls.Add(Me.cbxAbn28)
        Me.Panel1.Controls.Add(Me.boxLOINC28)
        Me.Panel1.Controls.Add(Me.ckbxNote27)
        Me.Panel1.Controls.Add(Me.boxItem29)
        Me.Panel1.Controls.Add(Me.boxValue29)
        Me.Panel1.Controls.Add(Me.boxUnits29)
        Me.Panel1.Controls.Add(Me.boxRange29)
        Me.Panel1.Controls.Add(Me.cbxAbn29)
        Me.Panel1.Controls.Add(Me.boxLOINC29)
        Me.Panel1.Controls.Add(Me.ckbxNote28)
        Me.Panel1.Controls.Add(Me.boxItem30)
        Me.Panel1.Controls.Add(Me.boxValue30)
        Me.Panel1.Controls.Add(Me.boxUnits30)
        Me.Panel1.Controls.Add(Me.boxRange30)
        Me.Panel1.Controls.Add(Me.cbxAbn30)
        Me.Panel1.Controls.Add(Me.boxLOINC30)
        Me.Panel1.Controls.Add(Me.ckbxNote29)
        Me.Panel1.Location = New System.Drawing.Point(12, 96)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(712, 394)
        Me.Panel1.TabIndex = 8
        'Row 1
        Me.boxItem1.Location = New System.Drawing.Point(3, 3)
        Me.boxItem1.Name = "boxItem1"
        Me.boxItem1.Size = New System.Drawing.Size(180, 20)
        Me.boxItem1.TabIndex = 0
        Me.boxValue1.Location = New System.Drawing.Point(189, 3)
        Me.boxValue1.Name = "boxValue1"
        Me.boxValue1.Size = New System.Drawing.Size(90, 20)
        Me.boxValue1.TabIndex = 1
        Me.boxUnits1.Location = New System.Drawing.Point(285, 3)
        Me.boxUnits1.Name = "boxUnits1"
        Me.boxUnits1.Size = New System.Drawing.Size(80, 20)
        Me.boxUnits1.TabIndex = 2
        Me.boxRange1.Location = New System.Drawing.Point(371, 3)
        Me.boxRange1.Name = "boxRange1"
        Me.boxRange1.Size = New System.Drawing.Size(90, 20)
        Me.boxRange1.TabIndex = 3
        Me.cbxAbn1.Location = New System.Drawing.Point(467, 3)
        Me.cbxAbn1.Name = "cbxAbn1"
        Me.cbxAbn1.Size = New System.Drawing.Size(110, 21)
        Me.cbxAbn1.TabIndex = 4
        Me.boxLOINC1.Location = New System.Drawing.Point(583, 3)
        Me.boxLOINC1.Name = "boxLOINC1"
        Me.boxLOINC1.Size = New System.Drawing.Size(75, 20)
        Me.boxLOINC1.TabIndex = 5
        Me.ckbxNote0.Location = New System.Drawing.Point(668, 6)
        Me.ckbxNote0.Name = "ckbxNote0"
        Me.ckbxNote0.Size = New System.Drawing.Size(15, 14)
        Me.ckbxNote0.TabIndex = 6
        'Row 2
        Me.boxItem2.Location = New System.Drawing.Point(3, 29)
        Me.boxItem2.Name = "boxItem2"
        Me.boxItem2.Size = New System.Drawing.Size(180, 20)
        Me.boxItem2.TabIndex = 7
        Me.boxValue2.Location = New System.Drawing.Point(189, 29)
        Me.boxValue2.Name = "boxValue2"
        Me.boxValue2.Size = New System.Drawing.Size(90, 20)
        Me.boxValue2.TabIndex = 8
        Me.boxUnits2.Location = New System.Drawing.Point(285, 29)
        Me.boxUnits2.Name = "boxUnits2"
        Me.boxUnits2.Size = New System.Drawing.Size(80, 20)
        Me.boxUnits2.TabIndex = 9
        Me.boxRange2.Location = New System.Drawing.Point(371, 29)
        Me.boxRange2.Name = "boxRange2"
        Me.boxRange2.Size = New System.Drawing.Size(90, 20)
        Me.boxRange2.TabIndex = 10
        Me.cbxAbn2.Location = New System.Drawing.Point(467, 29)
        Me.cbxAbn2.Name = "cbxAbn2"
        Me.cbxAbn2.Size = New System.Drawing.Size(110, 21)
        Me.cbxAbn2.TabIndex = 11
        Me.boxLOINC2.Location = New System.Drawing.Point(583, 29)
        Me.boxLOINC2.Name = "boxLOINC2"
        Me.boxLOINC2.Size = New System.Drawing.Size(75, 20)
        Me.boxLOINC2.TabIndex = 12
        Me.ckbxNote1.Location = New System.Drawing.Point(668, 32)
        Me.ckbxNote1.Name = "ckbxNote1"
        Me.ckbxNote1.Size = New System.Drawing.Size(15, 14)
        Me.ckbxNote1.TabIndex = 13
        'Row 3
        Me.boxItem3.Location = New System.Drawing.Point(3, 55)
        Me.boxItem3.Name = "boxItem3"
        Me.boxItem3.Size = New System.Drawing.Size(180, 20)
        Me.boxItem3.TabIndex = 14
        Me.boxValue3.Location = New System.Drawing.Point(189, 55)
        Me.boxValue3.Name = "boxValue3"
        Me.boxValue3.Size = New System.Drawing.Size(90, 20)
        Me.boxValue3.TabIndex = 15
        Me.boxUnits3.Location = New System.Drawing.Point(285, 55)
        Me.boxUnits3.Name = "boxUnits3"
        Me.boxUnits3.Size = New System.Drawing.Size(80, 20)
        Me.boxUnits3.TabIndex = 16
        Me.boxRange3.Location = New System.Drawing.Point(371, 55)
        Me.boxRange3.Name = "boxRange3"
        Me.boxRange3.Size = New System.Drawing.Size(90, 20)
        Me.boxRange3.TabIndex = 17
        Me.cbxAbn3.Location = New System.Drawing.Point(467, 55)
        Me.cbxAbn3.Name = "cbxAbn3"
        Me.cbxAbn3.Size = New System.Drawing.Size(110, 21)
        Me.cbxAbn3.TabIndex = 18
        Me.boxLOINC3.Location = New System.Drawing.Point(583, 55)
        Me.boxLOINC3.Name = "boxLOINC3"
        Me.boxLOINC3.Size = New System.Drawing.Size(75, 20)
        Me.boxLOINC3.TabIndex = 19
        Me.ckbxNote2.Location = New System.Drawing.Point(668, 58)
        Me.ckbxNote2.Name = "ckbxNote2"
        Me.ckbxNote2.Size = New System.Drawing.Size(15, 14)
        Me.ckbxNote2.TabIndex = 20
        'Row 4
        Me.boxItem4.Location = New System.Drawing.Point(3, 81)
        Me.boxItem4.Name = "boxItem4"
        Me.boxItem4.Size = New System.Drawing.Size(180, 20)
        Me.boxItem4.TabIndex = 21
        Me.boxValue4.Location = New System.Drawing.Point(189, 81)
        Me.boxValue4.Name = "boxValue4"
        Me.boxValue4.Size = New System.Drawing.Size(90, 20)
        Me.boxValue4.TabIndex = 22
        Me.boxUnits4.Location = New System.Drawing.Point(285, 81)
        Me.boxUnits4.Name = "boxUnits4"
        Me.boxUnits4.Size = New System.Drawing.Size(80, 20)
        Me.boxUnits4.TabIndex = 23
        Me.boxRange4.Location = New System.Drawing.Point(371, 81)
        Me.boxRange4.Name = "boxRange4"
        Me.boxRange4.Size = New System.Drawing.Size(90, 20)
        Me.boxRange4.TabIndex = 24
        Me.cbxAbn4.Location = New System.Drawing.Point(467, 81)
        Me.cbxAbn4.Name = "cbxAbn4"
        Me.cbxAbn4.Size = New System.Drawing.Size(110, 21)
        Me.cbxAbn4.TabIndex = 25
        Me.boxLOINC4.Location = New System.Drawing.Point(583, 81)
        Me.boxLOINC4.Name = "boxLOINC4"
        Me.boxLOINC4.Size = New System.Drawing.Size(75, 20)
        Me.boxLOINC4.TabIndex = 26
        Me.ckbxNote3.Location = New System.Drawing.Point(668, 84)
        Me.ckbxNote3.Name = "ckbxNote3"
        Me.ckbxNote3.Size = New System.Drawing.Size(15, 14)
        Me.ckbxNote3.TabIndex = 27
        'Row 5
        Me.boxItem5.Location = New System.Drawing.Point(3, 107)
        Me.boxItem5.Name = "boxItem5"
        Me.boxItem5.Size = New System.Drawing.Size(180, 20)
        Me.boxItem5.TabIndex = 28
        Me.boxValue5.Location = New System.Drawing.Point(189, 107)
        Me.boxValue5.Name = "boxValue5"
        Me.boxValue5.Size = New System.Drawing.Size(90, 20)
        Me.boxValue5.TabIndex = 29
        Me.boxUnits5.Location = New System.Drawing.Point(285, 107)
        Me.boxUnits5.Name = "boxUnits5"
        Me.boxUnits5.Size = New System.Drawing.Size(80, 20)
        Me.boxUnits5.TabIndex = 30
        Me.boxRange5.Location = New System.Drawing.Point(371, 107)
        Me.boxRange5.Name = "boxRange5"
        Me.boxRange5.Size = New System.Drawing.Size(90, 20)
        Me.boxRange5.TabIndex = 31
        Me.cbxAbn5.Location = New System.Drawing.Point(467, 107)
        Me.cbxAbn5.Name = "cbxAbn5"
        Me.cbxAbn5.Size = New System.Drawing.Size(110, 21)
        Me.cbxAbn5.TabIndex = 32
        Me.boxLOINC5.Location = New System.Drawing.Point(583, 107)
        Me.boxLOINC5.Name = "boxLOINC5"
        Me.boxLOINC5.Size = New System.Drawing.Size(75, 20)
        Me.boxLOINC5.TabIndex = 33
        Me.ckbxNote4.Location = New System.Drawing.Point(668, 110)
        Me.ckbxNote4.Name = "ckbxNote4"
        Me.ckbxNote4.Size = New System.Drawing.Size(15, 14)
        Me.ckbxNote4.TabIndex = 34
        'Row 6
        Me.boxItem6.Location = New System.Drawing.Point(3, 133)
        Me.boxItem6.Name = "boxItem6"
        Me.boxItem6.Size = New System.Drawing.Size(180, 20)
        Me.boxItem6.TabIndex = 35
        Me.boxValue6.Location = New System.Drawing.Point(189, 133)
        Me.boxValue6.Name = "boxValue6"
        Me.boxValue6.Size = New System.Drawing.Size(90, 20)
        Me.boxValue6.TabIndex = 36
        Me.boxUnits6.Location = New System.Drawing.Point(285, 133)
        Me.boxUnits6.Name = "boxUnits6"
        Me.boxUnits6.Size = New System.Drawing.Size(80, 20)
        Me.boxUnits6.TabIndex = 37
        Me.boxRange6.Location = New System.Drawing.Point(371, 133)
        Me.boxRange6.Name = "boxRange6"
        Me.boxRange6.Size = New System.Drawing.Size(90, 20)
        Me.boxRange6.TabIndex = 38
        Me.cbxAbn6.Location = New System.Drawing.Point(467, 133)
        Me.cbxAbn6.Name = "cbxAbn6"
        Me.cbxAbn6.Size = New System.Drawing.Size(110, 21)
        Me.cbxAbn6.TabIndex = 39
        Me.boxLOINC6.Location = New System.Drawing.Point(583, 133)
        Me.boxLOINC6.Name = "boxLOINC6"
        Me.boxLOINC6.Size = New System.Drawing.Size(75, 20)
        Me.boxLOINC6.TabIndex = 40
        Me.ckbxNote5.Location = New System.Drawing.Point(668, 136)
        Me.ckbxNote5.Name = "ckbxNote5"
        Me.ckbxNote5.Size = New System.Drawing.Size(15, 14)
        Me.ckbxNote5.TabIndex = 41
        'Row 7
        Me.boxItem7.Location = New System.Drawing.Point(3, 159)
        Me.boxItem7.Name = "boxItem7"
        Me.boxItem7.Size = New System.Drawing.Size(180, 20)
        Me.boxItem7.TabIndex = 42
        Me.boxValue7.Location = New System.Drawing.Point(189, 159)
        Me.boxValue7.Name = "boxValue7"
        Me.boxValue7.Size = New System.Drawing.Size(90, 20)
        Me.boxValue7.TabIndex = 43
        Me.boxUnits7.Location = New System.Drawing.Point(285, 159)
        Me.boxUnits7.Name = "boxUnits7"
        Me.boxUnits7.Size = New System.Drawing.Size(80, 20)
        Me.boxUnits7.TabIndex = 44
        Me.boxRange7.Location = New System.Drawing.Point(371, 159)
        Me.boxRange7.Name = "boxRange7"
        Me.boxRange7.Size = New System.Drawing.Size(90, 20)
        Me.boxRange7.TabIndex = 45
        Me.cbxAbn7.Location = New System.Drawing.Point(467, 159)
        Me.cbxAbn7.Name = "cbxAbn7"
        Me.cbxAbn7.Size = New System.Drawing.Size(110, 21)
        Me.cbxAbn7.TabIndex = 46
        Me.boxLOINC7.Location = New System.Drawing.Point(583, 159)
        Me.boxLOINC7.Name = "boxLOINC7"
        Me.boxLOINC7.Size = New System.Drawing.Size(75, 20)
        Me.boxLOINC7.TabIndex = 47
        Me.ckbxNote6.Location = New System.Drawing.Point(668, 162)
        Me.ckbxNote6.Name = "ckbxNote6"
        Me.ckbxNote6.Size = New System.Drawing.Size(15, 14)
        Me.ckbxNote6.TabIndex = 48
        'Row 8
        Me.boxItem8.Location = New System.Drawing.Point(3, 185)
        Me.boxItem8.Name = "boxItem8"
        Me.boxItem8.Size = New System.Drawing.Size(180, 20)
        Me.boxItem8.TabIndex = 49
        Me.boxValue8.Location = New System.Drawing.Point(189, 185)
        Me.boxValue8.Name = "boxValue8"
        Me.boxValue8.Size = New System.Drawing.Size(90, 20)
        Me.boxValue8.TabIndex = 50
        Me.boxUnits8.Location = New System.Drawing.Point(285, 185)
        Me.boxUnits8.Name = "boxUnits8"
        Me.boxUnits8.Size = New System.Drawing.Size(80, 20)
        Me.boxUnits8.TabIndex = 51
        Me.boxRange8.Location = New System.Drawing.Point(371, 185)
        Me.boxRange8.Name = "boxRange8"
        Me.boxRange8.Size = New System.Drawing.Size(90, 20)
        Me.boxRange8.TabIndex = 52
        Me.cbxAbn8.Location = New System.Drawing.Point(467, 185)
        Me.cbxAbn8.Name = "cbxAbn8"
        Me.cbxAbn8.Size = New System.Drawing.Size(110, 21)
        Me.cbxAbn8.TabIndex = 53
        Me.boxLOINC8.Location = New System.Drawing.Point(583, 185)
        Me.boxLOINC8.Name = "boxLOINC8"
        Me.boxLOINC8.Size = New System.Drawing.Size(75, 20)
        Me.boxLOINC8.TabIndex = 54
        Me.ckbxNote7.Location = New System.Drawing.Point(668, 188)
        Me.ckbxNote7.Name = "ckbxNote7"
        Me.ckbxNote7.Size = New System.Drawing.Size(15, 14)
        Me.ckbxNote7.TabIndex = 55
        'Row 9
        Me.boxItem9.Location = New System.Drawing.Point(3, 211)
        Me.boxItem9.Name = "boxItem9"
        Me.boxItem9.Size = New System.Drawing.Size(180, 20)
        Me.boxItem9.TabIndex = 56
        Me.boxValue9.Location = New System.Drawing.Point(189, 211)
        Me.boxValue9.Name = "boxValue9"
        Me.boxValue9.Size = New System.Drawing.Size(90, 20)
        Me.boxValue9.TabIndex = 57
        Me.boxUnits9.Location = New System.Drawing.Point(285, 211)
        Me.boxUnits9.Name = "boxUnits9"
        Me.boxUnits9.Size = New System.Drawing.Size(80, 20)
        Me.boxUnits9.TabIndex = 58
        Me.boxRange9.Location = New System.Drawing.Point(371, 211)
        Me.boxRange9.Name = "boxRange9"
        Me.boxRange9.Size = New System.Drawing.Size(90, 20)
        Me.boxRange9.TabIndex = 59
        Me.cbxAbn9.Location = New System.Drawing.Point(467, 211)
        Me.cbxAbn9.Name = "cbxAbn9"
        Me.cbxAbn9.Size = New System.Drawing.Size(110, 21)
        Me.cbxAbn9.TabIndex = 60
        Me.boxLOINC9.Location = New System.Drawing.Point(583, 211)
        Me.boxLOINC9.Name = "boxLOINC9"
        Me.boxLOINC9.Size = New System.Drawing.Size(75, 20)
        Me.boxLOINC9.TabIndex = 61
        Me.ckbxNote8.Location = New System.Drawing.Point(668, 214)
        Me.ckbxNote8.Name = "ckbxNote8"
        Me.ckbxNote8.Size = New System.Drawing.Size(15, 14)
        Me.ckbxNote8.TabIndex = 62
        'Row 10
        Me.BoxItem10.Location = New System.Drawing.Point(3, 237)
        Me.BoxItem10.Name = "BoxItem10"
        Me.BoxItem10.Size = New System.Drawing.Size(180, 20)
        Me.BoxItem10.TabIndex = 63
        Me.boxValue10.Location = New System.Drawing.Point(189, 237)
        Me.boxValue10.Name = "boxValue10"
        Me.boxValue10.Size = New System.Drawing.Size(90, 20)
        Me.boxValue10.TabIndex = 64
        Me.boxUnits10.Location = New System.Drawing.Point(285, 237)
        Me.boxUnits10.Name = "boxUnits10"
        Me.boxUnits10.Size = New System.Drawing.Size(80, 20)
        Me.boxUnits10.TabIndex = 65
        Me.boxRange10.Location = New System.Drawing.Point(371, 237)
        Me.boxRange10.Name = "boxRange10"
        Me.boxRange10.Size = New System.Drawing.Size(90, 20)
        Me.boxRange10.TabIndex = 66
        Me.cbxAbn10.Location = New System.Drawing.Point(467, 237)
        Me.cbxAbn10.Name = "cbxAbn10"
        Me.cbxAbn10.Size = New System.Drawing.Size(110, 21)
        Me.cbxAbn10.TabIndex = 67
        Me.boxLOINC10.Location = New System.Drawing.Point(583, 237)
        Me.boxLOINC10.Name = "boxLOINC10"
        Me.boxLOINC10.Size = New System.Drawing.Size(75, 20)
        Me.boxLOINC10.TabIndex = 68
        Me.ckbxNote9.Location = New System.Drawing.Point(668, 240)
        Me.ckbxNote9.Name = "ckbxNote9"
        Me.ckbxNote9.Size = New System.Drawing.Size(15, 14)
        Me.ckbxNote9.TabIndex = 69
        'Row 11
        Me.boxItem11.Location = New System.Drawing.Point(3, 263)
        Me.boxItem11.Name = "boxItem11"
        Me.boxItem11.Size = New System.Drawing.Size(180, 20)
        Me.boxItem11.TabIndex = 70
        Me.boxValue11.Location = New System.Drawing.Point(189, 263)
        Me.boxValue11.Name = "boxValue11"
        Me.boxValue11.Size = New System.Drawing.Size(90, 20)
        Me.boxValue11.TabIndex = 71
        Me.boxUnits11.Location = New System.Drawing.Point(285, 263)
        Me.boxUnits11.Name = "boxUnits11"
        Me.boxUnits11.Size = New System.Drawing.Size(80, 20)
        Me.boxUnits11.TabIndex = 72
        Me.boxRange11.Location = New System.Drawing.Point(371, 263)
        Me.boxRange11.Name = "boxRange11"
        Me.boxRange11.Size = New System.Drawing.Size(90, 20)
        Me.boxRange11.TabIndex = 73
        Me.cbxAbn11.Location = New System.Drawing.Point(467, 263)
        Me.cbxAbn11.Name = "cbxAbn11"
        Me.cbxAbn11.Size = New System.Drawing.Size(110, 21)
        Me.cbxAbn11.TabIndex = 74
        Me.boxLOINC11.Location = New System.Drawing.Point(583, 263)
        Me.boxLOINC11.Name = "boxLOINC11"
        Me.boxLOINC11.Size = New System.Drawing.Size(75, 20)
        Me.boxLOINC11.TabIndex = 75
        Me.ckbxNote10.Location = New System.Drawing.Point(668, 266)
        Me.ckbxNote10.Name = "ckbxNote10"
        Me.ckbxNote10.Size = New System.Drawing.Size(15, 14)
        Me.ckbxNote10.TabIndex = 76
        'Row 12
        Me.boxItem12.Location = New System.Drawing.Point(3, 289)
        Me.boxItem12.Name = "boxItem12"
        Me.boxItem12.Size = New System.Drawing.Size(180, 20)
        Me.boxItem12.TabIndex = 77
        Me.boxValue12.Location = New System.Drawing.Point(189, 289)
        Me.boxValue12.Name = "boxValue12"
        Me.boxValue12.Size = New System.Drawing.Size(90, 20)
        Me.boxValue12.TabIndex = 78
        Me.boxUnits12.Location = New System.Drawing.Point(285, 289)
        Me.boxUnits12.Name = "boxUnits12"
        Me.boxUnits12.Size = New System.Drawing.Size(80, 20)
        Me.boxUnits12.TabIndex = 79
        Me.boxRange12.Location = New System.Drawing.Point(371, 289)
        Me.boxRange12.Name = "boxRange12"
        Me.boxRange12.Size = New System.Drawing.Size(90, 20)
        Me.boxRange12.TabIndex = 80
        Me.cbxAbn12.Location = New System.Drawing.Point(467, 289)
        Me.cbxAbn12.Name = "cbxAbn12"
        Me.cbxAbn12.Size = New System.Drawing.Size(110, 21)
        Me.cbxAbn12.TabIndex = 81
        Me.boxLOINC12.Location = New System.Drawing.Point(583, 289)
        Me.boxLOINC12.Name = "boxLOINC12"
        Me.boxLOINC12.Size = New System.Drawing.Size(75, 20)
        Me.boxLOINC12.TabIndex = 82
        Me.ckbxNote11.Location = New System.Drawing.Point(668, 292)
        Me.ckbxNote11.Name = "ckbxNote11"
        Me.ckbxNote11.Size = New System.Drawing.Size(15, 14)
        Me.ckbxNote11.TabIndex = 83
        'Row 13
        Me.boxItem13.Location = New System.Drawing.Point(3, 315)
        Me.boxItem13.Name = "boxItem13"
        Me.boxItem13.Size = New System.Drawing.Size(180, 20)
        Me.boxItem13.TabIndex = 84
        Me.boxValue13.Location = New System.Drawing.Point(189, 315)
        Me.boxValue13.Name = "boxValue13"
        Me.boxValue13.Size = New System.Drawing.Size(90, 20)
        Me.boxValue13.TabIndex = 85
        Me.boxUnits13.Location = New System.Drawing.Point(285, 315)
        Me.boxUnits13.Name = "boxUnits13"
        Me.boxUnits13.Size = New System.Drawing.Size(80, 20)
        Me.boxUnits13.TabIndex = 86
        Me.boxRange13.Location = New System.Drawing.Point(371, 315)
        Me.boxRange13.Name = "boxRange13"
        Me.boxRange13.Size = New System.Drawing.Size(90, 20)
        Me.boxRange13.TabIndex = 87
        Me.cbxAbn13.Location = New System.Drawing.Point(467, 315)
        Me.cbxAbn13.Name = "cbxAbn13"
        Me.cbxAbn13.Size = New System.Drawing.Size(110, 21)
        Me.cbxAbn13.TabIndex = 88
        Me.boxLOINC13.Location = New System.Drawing.Point(583, 315)
        Me.boxLOINC13.Name = "boxLOINC13"
        Me.boxLOINC13.Size = New System.Drawing.Size(75, 20)
        Me.boxLOINC13.TabIndex = 89
        Me.ckbxNote12.Location = New System.Drawing.Point(668, 318)
        Me.ckbxNote12.Name = "ckbxNote12"
        Me.ckbxNote12.Size = New System.Drawing.Size(15, 14)
        Me.ckbxNote12.TabIndex = 90
        'Row 14
        Me.boxItem14.Location = New System.Drawing.Point(3, 341)
        Me.boxItem14.Name = "boxItem14"
        Me.boxItem14.Size = New System.Drawing.Size(180, 20)
        Me.boxItem14.TabIndex = 91
        Me.boxValue14.Location = New System.Drawing.Point(189, 341)
        Me.boxValue14.Name = "boxValue14"
        Me.boxValue14.Size = New System.Drawing.Size(90, 20)
        Me.boxValue14.TabIndex = 92
        Me.boxUnits14.Location = New System.Drawing.Point(285, 341)
        Me.boxUnits14.Name = "boxUnits14"
        Me.boxUnits14.Size = New System.Drawing.Size(80, 20)
        Me.boxUnits14.TabIndex = 93
        Me.boxRange14.Location = New System.Drawing.Point(371, 341)
        Me.boxRange14.Name = "boxRange14"
        Me.boxRange14.Size = New System.Drawing.Size(90, 20)
        Me.boxRange14.TabIndex = 94
        Me.cbxAbn14.Location = New System.Drawing.Point(467, 341)
        Me.cbxAbn14.Name = "cbxAbn14"
        Me.cbxAbn14.Size = New System.Drawing.Size(110, 21)
        Me.cbxAbn14.TabIndex = 95
        Me.boxLOINC14.Location = New System.Drawing.Point(583, 341)
        Me.boxLOINC14.Name = "boxLOINC14"
        Me.boxLOINC14.Size = New System.Drawing.Size(75, 20)
        Me.boxLOINC14.TabIndex = 96
        Me.ckbxNote13.Location = New System.Drawing.Point(668, 344)
        Me.ckbxNote13.Name = "ckbxNote13"
        Me.ckbxNote13.Size = New System.Drawing.Size(15, 14)
        Me.ckbxNote13.TabIndex = 97
        'Row 15
        Me.boxItem15.Location = New System.Drawing.Point(3, 367)
        Me.boxItem15.Name = "boxItem15"
        Me.boxItem15.Size = New System.Drawing.Size(180, 20)
        Me.boxItem15.TabIndex = 98
        Me.boxValue15.Location = New System.Drawing.Point(189, 367)
        Me.boxValue15.Name = "boxValue15"
        Me.boxValue15.Size = New System.Drawing.Size(90, 20)
        Me.boxValue15.TabIndex = 99
        Me.boxUnits15.Location = New System.Drawing.Point(285, 367)
        Me.boxUnits15.Name = "boxUnits15"
        Me.boxUnits15.Size = New System.Drawing.Size(80, 20)
        Me.boxUnits15.TabIndex = 100
        Me.boxRange15.Location = New System.Drawing.Point(371, 367)
        Me.boxRange15.Name = "boxRange15"
        Me.boxRange15.Size = New System.Drawing.Size(90, 20)
        Me.boxRange15.TabIndex = 101
        Me.cbxAbn15.Location = New System.Drawing.Point(467, 367)
        Me.cbxAbn15.Name = "cbxAbn15"
        Me.cbxAbn15.Size = New System.Drawing.Size(110, 21)
        Me.cbxAbn15.TabIndex = 102
        Me.boxLOINC15.Location = New System.Drawing.Point(583, 367)
        Me.boxLOINC15.Name = "boxLOINC15"
        Me.boxLOINC15.Size = New System.Drawing.Size(75, 20)
        Me.boxLOINC15.TabIndex = 103
        Me.ckbxNote14.Location = New System.Drawing.Point(668, 370)
        Me.ckbxNote14.Name = "ckbxNote14"
        Me.ckbxNote14.Size = New System.Drawing.Size(15, 14)
        Me.ckbxNote14.TabIndex = 104
        'Row 16
        Me.boxItem16.Location = New System.Drawing.Point(3, 393)
        Me.boxItem16.Name = "boxItem16"
        Me.boxItem16.Size = New System.Drawing.Size(180, 20)
        Me.boxItem16.TabIndex = 105
        Me.boxValue16.Location = New System.Drawing.Point(189, 393)
        Me.boxValue16.Name = "boxValue16"
        Me.boxValue16.Size = New System.Drawing.Size(90, 20)
        Me.boxValue16.TabIndex = 106
        Me.boxUnits16.Location = New System.Drawing.Point(285, 393)
        Me.boxUnits16.Name = "boxUnits16"
        Me.boxUnits16.Size = New System.Drawing.Size(80, 20)
        Me.boxUnits16.TabIndex = 107
        Me.boxRange16.Location = New System.Drawing.Point(371, 393)
        Me.boxRange16.Name = "boxRange16"
        Me.boxRange16.Size = New System.Drawing.Size(90, 20)
        Me.boxRange16.TabIndex = 108
        Me.cbxAbn16.Location = New System.Drawing.Point(467, 393)
        Me.cbxAbn16.Name = "cbxAbn16"
        Me.cbxAbn16.Size = New System.Drawing.Size(110, 21)
        Me.cbxAbn16.TabIndex = 109
        Me.boxLOINC16.Location = New System.Drawing.Point(583, 393)
        Me.boxLOINC16.Name = "boxLOINC16"
        Me.boxLOINC16.Size = New System.Drawing.Size(75, 20)
        Me.boxLOINC16.TabIndex = 110
        Me.ckbxNote15.Location = New System.Drawing.Point(668, 396)
        Me.ckbxNote15.Name = "ckbxNote15"
        Me.ckbxNote15.Size = New System.Drawing.Size(15, 14)
        Me.ckbxNote15.TabIndex = 111
        'Row 17
        Me.boxItem17.Location = New System.Drawing.Point(3, 419)
        Me.boxItem17.Name = "boxItem17"
        Me.boxItem17.Size = New System.Drawing.Size(180, 20)
        Me.boxItem17.TabIndex = 112
        Me.boxValue17.Location = New System.Drawing.Point(189, 419)
        Me.boxValue17.Name = "boxValue17"
        Me.boxValue17.Size = New System.Drawing.Size(90, 20)
        Me.boxValue17.TabIndex = 113
        Me.boxUnits17.Location = New System.Drawing.Point(285, 419)
        Me.boxUnits17.Name = "boxUnits17"
        Me.boxUnits17.Size = New System.Drawing.Size(80, 20)
        Me.boxUnits17.TabIndex = 114
        Me.boxRange17.Location = New System.Drawing.Point(371, 419)
        Me.boxRange17.Name = "boxRange17"
        Me.boxRange17.Size = New System.Drawing.Size(90, 20)
        Me.boxRange17.TabIndex = 115
        Me.cbxAbn17.Location = New System.Drawing.Point(467, 419)
        Me.cbxAbn17.Name = "cbxAbn17"
        Me.cbxAbn17.Size = New System.Drawing.Size(110, 21)
        Me.cbxAbn17.TabIndex = 116
        Me.boxLOINC17.Location = New System.Drawing.Point(583, 419)
        Me.boxLOINC17.Name = "boxLOINC17"
        Me.boxLOINC17.Size = New System.Drawing.Size(75, 20)
        Me.boxLOINC17.TabIndex = 117
        Me.ckbxNote16.Location = New System.Drawing.Point(668, 422)
        Me.ckbxNote16.Name = "ckbxNote16"
        Me.ckbxNote16.Size = New System.Drawing.Size(15, 14)
        Me.ckbxNote16.TabIndex = 118
        'Row 18
        Me.boxItem18.Location = New System.Drawing.Point(3, 445)
        Me.boxItem18.Name = "boxItem18"
        Me.boxItem18.Size = New System.Drawing.Size(180, 20)
        Me.boxItem18.TabIndex = 119
        Me.boxValue18.Location = New System.Drawing.Point(189, 445)
        Me.boxValue18.Name = "boxValue18"
        Me.boxValue18.Size = New System.Drawing.Size(90, 20)
        Me.boxValue18.TabIndex = 120
        Me.boxUnits18.Location = New System.Drawing.Point(285, 445)
        Me.boxUnits18.Name = "boxUnits18"
        Me.boxUnits18.Size = New System.Drawing.Size(80, 20)
        Me.boxUnits18.TabIndex = 121
        Me.boxRange18.Location = New System.Drawing.Point(371, 445)
        Me.boxRange18.Name = "boxRange18"
        Me.boxRange18.Size = New System.Drawing.Size(90, 20)
        Me.boxRange18.TabIndex = 122
        Me.cbxAbn18.Location = New System.Drawing.Point(467, 445)
        Me.cbxAbn18.Name = "cbxAbn18"
        Me.cbxAbn18.Size = New System.Drawing.Size(110, 21)
        Me.cbxAbn18.TabIndex = 123
        Me.boxLOINC18.Location = New System.Drawing.Point(583, 445)
        Me.boxLOINC18.Name = "boxLOINC18"
        Me.boxLOINC18.Size = New System.Drawing.Size(75, 20)
        Me.boxLOINC18.TabIndex = 124
        Me.ckbxNote17.Location = New System.Drawing.Point(668, 448)
        Me.ckbxNote17.Name = "ckbxNote17"
        Me.ckbxNote17.Size = New System.Drawing.Size(15, 14)
        Me.ckbxNote17.TabIndex = 125
        'Row 19
        Me.boxItem19.Location = New System.Drawing.Point(3, 471)
        Me.boxItem19.Name = "boxItem19"
        Me.boxItem19.Size = New System.Drawing.Size(180, 20)
        Me.boxItem19.TabIndex = 126
        Me.boxValue19.Location = New System.Drawing.Point(189, 471)
        Me.boxValue19.Name = "boxValue19"
        Me.boxValue19.Size = New System.Drawing.Size(90, 20)
        Me.boxValue19.TabIndex = 127
        Me.boxUnits19.Location = New System.Drawing.Point(285, 471)
        Me.boxUnits19.Name = "boxUnits19"
        Me.boxUnits19.Size = New System.Drawing.Size(80, 20)
        Me.boxUnits19.TabIndex = 128
        Me.boxRange19.Location = New System.Drawing.Point(371, 471)
        Me.boxRange19.Name = "boxRange19"
        Me.boxRange19.Size = New System.Drawing.Size(90, 20)
        Me.boxRange19.TabIndex = 129
        Me.cbxAbn19.Location = New System.Drawing.Point(467, 471)
        Me.cbxAbn19.Name = "cbxAbn19"
        Me.cbxAbn19.Size = New System.Drawing.Size(110, 21)
        Me.cbxAbn19.TabIndex = 130
        Me.boxLOINC19.Location = New System.Drawing.Point(583, 471)
        Me.boxLOINC19.Name = "boxLOINC19"
        Me.boxLOINC19.Size = New System.Drawing.Size(75, 20)
        Me.boxLOINC19.TabIndex = 131
        Me.ckbxNote18.Location = New System.Drawing.Point(668, 474)
        Me.ckbxNote18.Name = "ckbxNote18"
        Me.ckbxNote18.Size = New System.Drawing.Size(15, 14)
        Me.ckbxNote18.TabIndex = 132
        'Row 20
        Me.boxItem20.Location = New System.Drawing.Point(3, 497)
        Me.boxItem20.Name = "boxItem20"
        Me.boxItem20.Size = New System.Drawing.Size(180, 20)
        Me.boxItem20.TabIndex = 133
        Me.boxValue20.Location = New System.Drawing.Point(189, 497)
        Me.boxValue20.Name = "boxValue20"
        Me.boxValue20.Size = New System.Drawing.Size(90, 20)
        Me.boxValue20.TabIndex = 134
        Me.boxUnits20.Location = New System.Drawing.Point(285, 497)
        Me.boxUnits20.Name = "boxUnits20"
        Me.boxUnits20.Size = New System.Drawing.Size(80, 20)
        Me.boxUnits20.TabIndex = 135
        Me.boxRange20.Location = New System.Drawing.Point(371, 497)
        Me.boxRange20.Name = "boxRange20"
        Me.boxRange20.Size = New System.Drawing.Size(90, 20)
        Me.boxRange20.TabIndex = 136
        Me.cbxAbn20.Location = New System.Drawing.Point(467, 497)
        Me.cbxAbn20.Name = "cbxAbn20"
        Me.cbxAbn20.Size = New System.Drawing.Size(110, 21)
        Me.cbxAbn20.TabIndex = 137
        Me.boxLOINC20.Location = New System.Drawing.Point(583, 497)
        Me.boxLOINC20.Name = "boxLOINC20"
        Me.boxLOINC20.Size = New System.Drawing.Size(75, 20)
        Me.boxLOINC20.TabIndex = 138
        Me.ckbxNote19.Location = New System.Drawing.Point(668, 500)
        Me.ckbxNote19.Name = "ckbxNote19"
        Me.ckbxNote19.Size = New System.Drawing.Size(15, 14)
        Me.ckbxNote19.TabIndex = 139
        'Row 21
        Me.boxItem21.Location = New System.Drawing.Point(3, 523)
        Me.boxItem21.Name = "boxItem21"
        Me.boxItem21.Size = New System.Drawing.Size(180, 20)
        Me.boxItem21.TabIndex = 140
        Me.boxValue21.Location = New System.Drawing.Point(189, 523)
        Me.boxValue21.Name = "boxValue21"
        Me.boxValue21.Size = New System.Drawing.Size(90, 20)
        Me.boxValue21.TabIndex = 141
        Me.boxUnits21.Location = New System.Drawing.Point(285, 523)
        Me.boxUnits21.Name = "boxUnits21"
        Me.boxUnits21.Size = New System.Drawing.Size(80, 20)
        Me.boxUnits21.TabIndex = 142
        Me.boxRange21.Location = New System.Drawing.Point(371, 523)
        Me.boxRange21.Name = "boxRange21"
        Me.boxRange21.Size = New System.Drawing.Size(90, 20)
        Me.boxRange21.TabIndex = 143
        Me.cbxAbn21.Location = New System.Drawing.Point(467, 523)
        Me.cbxAbn21.Name = "cbxAbn21"
        Me.cbxAbn21.Size = New System.Drawing.Size(110, 21)
        Me.cbxAbn21.TabIndex = 144
        Me.boxLOINC21.Location = New System.Drawing.Point(583, 523)
        Me.boxLOINC21.Name = "boxLOINC21"
        Me.boxLOINC21.Size = New System.Drawing.Size(75, 20)
        Me.boxLOINC21.TabIndex = 145
        Me.ckbxNote20.Location = New System.Drawing.Point(668, 526)
        Me.ckbxNote20.Name = "ckbxNote20"
        Me.ckbxNote20.Size = New System.Drawing.Size(15, 14)
        Me.ckbxNote20.TabIndex = 146
        'Row 22
        Me.boxItem22.Location = New System.Drawing.Point(3, 549)
        Me.boxItem22.Name = "boxItem22"
        Me.boxItem22.Size = New System.Drawing.Size(180, 20)
        Me.boxItem22.TabIndex = 147
        Me.boxValue22.Location = New System.Drawing.Point(189, 549)
        Me.boxValue22.Name = "boxValue22"
        Me.boxValue22.Size = New System.Drawing.Size(90, 20)
        Me.boxValue22.TabIndex = 148
        Me.boxUnits22.Location = New System.Drawing.Point(285, 549)
        Me.boxUnits22.Name = "boxUnits22"
        Me.boxUnits22.Size = New System.Drawing.Size(80, 20)
        Me.boxUnits22.TabIndex = 149
        Me.boxRange22.Location = New System.Drawing.Point(371, 549)
        Me.boxRange22.Name = "boxRange22"
        Me.boxRange22.Size = New System.Drawing.Size(90, 20)
        Me.boxRange22.TabIndex = 150
        Me.cbxAbn22.Location = New System.Drawing.Point(467, 549)
        Me.cbxAbn22.Name = "cbxAbn22"
        Me.cbxAbn22.Size = New System.Drawing.Size(110, 21)
        Me.cbxAbn22.TabIndex = 151
        Me.boxLOINC22.Location = New System.Drawing.Point(583, 549)
        Me.boxLOINC22.Name = "boxLOINC22"
        Me.boxLOINC22.Size = New System.Drawing.Size(75, 20)
        Me.boxLOINC22.TabIndex = 152
        Me.ckbxNote21.Location = New System.Drawing.Point(668, 552)
        Me.ckbxNote21.Name = "ckbxNote21"
        Me.ckbxNote21.Size = New System.Drawing.Size(15, 14)
        Me.ckbxNote21.TabIndex = 153
        'Row 23
        Me.boxItem23.Location = New System.Drawing.Point(3, 575)
        Me.boxItem23.Name = "boxItem23"
        Me.boxItem23.Size = New System.Drawing.Size(180, 20)
        Me.boxItem23.TabIndex = 154
        Me.boxValue23.Location = New System.Drawing.Point(189, 575)
        Me.boxValue23.Name = "boxValue23"
        Me.boxValue23.Size = New System.Drawing.Size(90, 20)
        Me.boxValue23.TabIndex = 155
        Me.boxUnits23.Location = New System.Drawing.Point(285, 575)
        Me.boxUnits23.Name = "boxUnits23"
        Me.boxUnits23.Size = New System.Drawing.Size(80, 20)
        Me.boxUnits23.TabIndex = 156
        Me.boxRange23.Location = New System.Drawing.Point(371, 575)
        Me.boxRange23.Name = "boxRange23"
        Me.boxRange23.Size = New System.Drawing.Size(90, 20)
        Me.boxRange23.TabIndex = 157
        Me.cbxAbn23.Location = New System.Drawing.Point(467, 575)
        Me.cbxAbn23.Name = "cbxAbn23"
        Me.cbxAbn23.Size = New System.Drawing.Size(110, 21)
        Me.cbxAbn23.TabIndex = 158
        Me.boxLOINC23.Location = New System.Drawing.Point(583, 575)
        Me.boxLOINC23.Name = "boxLOINC23"
        Me.boxLOINC23.Size = New System.Drawing.Size(75, 20)
        Me.boxLOINC23.TabIndex = 159
        Me.ckbxNote22.Location = New System.Drawing.Point(668, 578)
        Me.ckbxNote22.Name = "ckbxNote22"
        Me.ckbxNote22.Size = New System.Drawing.Size(15, 14)
        Me.ckbxNote22.TabIndex = 160
        'Row 24
        Me.boxItem24.Location = New System.Drawing.Point(3, 601)
        Me.boxItem24.Name = "boxItem24"
        Me.boxItem24.Size = New System.Drawing.Size(180, 20)
        Me.boxItem24.TabIndex = 161
        Me.boxValue24.Location = New System.Drawing.Point(189, 601)
        Me.boxValue24.Name = "boxValue24"
        Me.boxValue24.Size = New System.Drawing.Size(90, 20)
        Me.boxValue24.TabIndex = 162
        Me.boxUnits24.Location = New System.Drawing.Point(285, 601)
        Me.boxUnits24.Name = "boxUnits24"
        Me.boxUnits24.Size = New System.Drawing.Size(80, 20)
        Me.boxUnits24.TabIndex = 163
        Me.boxRange24.Location = New System.Drawing.Point(371, 601)
        Me.boxRange24.Name = "boxRange24"
        Me.boxRange24.Size = New System.Drawing.Size(90, 20)
        Me.boxRange24.TabIndex = 164
        Me.cbxAbn24.Location = New System.Drawing.Point(467, 601)
        Me.cbxAbn24.Name = "cbxAbn24"
        Me.cbxAbn24.Size = New System.Drawing.Size(110, 21)
        Me.cbxAbn24.TabIndex = 165
        Me.boxLOINC24.Location = New System.Drawing.Point(583, 601)
        Me.boxLOINC24.Name = "boxLOINC24"
        Me.boxLOINC24.Size = New System.Drawing.Size(75, 20)
        Me.boxLOINC24.TabIndex = 166
        Me.ckbxNote23.Location = New System.Drawing.Point(668, 604)
        Me.ckbxNote23.Name = "ckbxNote23"
        Me.ckbxNote23.Size = New System.Drawing.Size(15, 14)
        Me.ckbxNote23.TabIndex = 167
        'Row 25
        Me.boxItem25.Location = New System.Drawing.Point(3, 627)
        Me.boxItem25.Name = "boxItem25"
        Me.boxItem25.Size = New System.Drawing.Size(180, 20)
        Me.boxItem25.TabIndex = 168
        Me.boxValue25.Location = New System.Drawing.Point(189, 627)
        Me.boxValue25.Name = "boxValue25"
        Me.boxValue25.Size = New System.Drawing.Size(90, 20)
        Me.boxValue25.TabIndex = 169
        Me.boxUnits25.Location = New System.Drawing.Point(285, 627)
        Me.boxUnits25.Name = "boxUnits25"
        Me.boxUnits25.Size = New System.Drawing.Size(80, 20)
        Me.boxUnits25.TabIndex = 170
        Me.boxRange25.Location = New System.Drawing.Point(371, 627)
        Me.boxRange25.Name = "boxRange25"
        Me.boxRange25.Size = New System.Drawing.Size(90, 20)
        Me.boxRange25.TabIndex = 171
        Me.cbxAbn25.Location = New System.Drawing.Point(467, 627)
        Me.cbxAbn25.Name = "cbxAbn25"
        Me.cbxAbn25.Size = New System.Drawing.Size(110, 21)
        Me.cbxAbn25.TabIndex = 172
        Me.boxLOINC25.Location = New System.Drawing.Point(583, 627)
        Me.boxLOINC25.Name = "boxLOINC25"
        Me.boxLOINC25.Size = New System.Drawing.Size(75, 20)
        Me.boxLOINC25.TabIndex = 173
        Me.ckbxNote24.Location = New System.Drawing.Point(668, 630)
        Me.ckbxNote24.Name = "ckbxNote24"
        Me.ckbxNote24.Size = New System.Drawing.Size(15, 14)
        Me.ckbxNote24.TabIndex = 174
        'Row 26
        Me.boxItem26.Location = New System.Drawing.Point(3, 653)
        Me.boxItem26.Name = "boxItem26"
        Me.boxItem26.Size = New System.Drawing.Size(180, 20)
        Me.boxItem26.TabIndex = 175
        Me.boxValue26.Location = New System.Drawing.Point(189, 653)
        Me.boxValue26.Name = "boxValue26"
        Me.boxValue26.Size = New System.Drawing.Size(90, 20)
        Me.boxValue26.TabIndex = 176
        Me.boxUnits26.Location = New System.Drawing.Point(285, 653)
        Me.boxUnits26.Name = "boxUnits26"
        Me.boxUnits26.Size = New System.Drawing.Size(80, 20)
        Me.boxUnits26.TabIndex = 177
        Me.boxRange26.Location = New System.Drawing.Point(371, 653)
        Me.boxRange26.Name = "boxRange26"
        Me.boxRange26.Size = New System.Drawing.Size(90, 20)
        Me.boxRange26.TabIndex = 178
        Me.cbxAbn26.Location = New System.Drawing.Point(467, 653)
        Me.cbxAbn26.Name = "cbxAbn26"
        Me.cbxAbn26.Size = New System.Drawing.Size(110, 21)
        Me.cbxAbn26.TabIndex = 179
        Me.boxLOINC26.Location = New System.Drawing.Point(583, 653)
        Me.boxLOINC26.Name = "boxLOINC26"
        Me.boxLOINC26.Size = New System.Drawing.Size(75, 20)
        Me.boxLOINC26.TabIndex = 180
        Me.ckbxNote25.Location = New System.Drawing.Point(668, 656)
        Me.ckbxNote25.Name = "ckbxNote25"
        Me.ckbxNote25.Size = New System.Drawing.Size(15, 14)
        Me.ckbxNote25.TabIndex = 181
        'Row 27
        Me.boxItem27.Location = New System.Drawing.Point(3, 679)
        Me.boxItem27.Name = "boxItem27"
        Me.boxItem27.Size = New System.Drawing.Size(180, 20)
        Me.boxItem27.TabIndex = 182
        Me.boxValue27.Location = New System.Drawing.Point(189, 679)
        Me.boxValue27.Name = "boxValue27"
        Me.boxValue27.Size = New System.Drawing.Size(90, 20)
        Me.boxValue27.TabIndex = 183
        Me.boxUnits27.Location = New System.Drawing.Point(285, 679)
        Me.boxUnits27.Name = "boxUnits27"
        Me.boxUnits27.Size = New System.Drawing.Size(80, 20)
        Me.boxUnits27.TabIndex = 184
        Me.boxRange27.Location = New System.Drawing.Point(371, 679)
        Me.boxRange27.Name = "boxRange27"
        Me.boxRange27.Size = New System.Drawing.Size(90, 20)
        Me.boxRange27.TabIndex = 185
        Me.cbxAbn27.Location = New System.Drawing.Point(467, 679)
        Me.cbxAbn27.Name = "cbxAbn27"
        Me.cbxAbn27.Size = New System.Drawing.Size(110, 21)
        Me.cbxAbn27.TabIndex = 186
        Me.boxLOINC27.Location = New System.Drawing.Point(583, 679)
        Me.boxLOINC27.Name = "boxLOINC27"
        Me.boxLOINC27.Size = New System.Drawing.Size(75, 20)
        Me.boxLOINC27.TabIndex = 187
        Me.ckbxNote26.Location = New System.Drawing.Point(668, 682)
        Me.ckbxNote26.Name = "ckbxNote26"
        Me.ckbxNote26.Size = New System.Drawing.Size(15, 14)
        Me.ckbxNote26.TabIndex = 188
        'Row 28
        Me.boxItem28.Location = New System.Drawing.Point(3, 705)
        Me.boxItem28.Name = "boxItem28"
        Me.boxItem28.Size = New System.Drawing.Size(180, 20)
        Me.boxItem28.TabIndex = 189
        Me.boxValue28.Location = New System.Drawing.Point(189, 705)
        Me.boxValue28.Name = "boxValue28"
        Me.boxValue28.Size = New System.Drawing.Size(90, 20)
        Me.boxValue28.TabIndex = 190
        Me.boxUnits28.Location = New System.Drawing.Point(285, 705)
        Me.boxUnits28.Name = "boxUnits28"
        Me.boxUnits28.Size = New System.Drawing.Size(80, 20)
        Me.boxUnits28.TabIndex = 191
        Me.boxRange28.Location = New System.Drawing.Point(371, 705)
        Me.boxRange28.Name = "boxRange28"
        Me.boxRange28.Size = New System.Drawing.Size(90, 20)
        Me.boxRange28.TabIndex = 192
        Me.cbxAbn28.Location = New System.Drawing.Point(467, 705)
        Me.cbxAbn28.Name = "cbxAbn28"
        Me.cbxAbn28.Size = New System.Drawing.Size(110, 21)
        Me.cbxAbn28.TabIndex = 193
        Me.boxLOINC28.Location = New System.Drawing.Point(583, 705)
        Me.boxLOINC28.Name = "boxLOINC28"
        Me.boxLOINC28.Size = New System.Drawing.Size(75, 20)
        Me.boxLOINC28.TabIndex = 194
        Me.ckbxNote27.Location = New System.Drawing.Point(668, 708)
        Me.ckbxNote27.Name = "ckbxNote27"
        Me.ckbxNote27.Size = New System.Drawing.Size(15, 14)
        Me.ckbxNote27.TabIndex = 195
        'Row 29
        Me.boxItem29.Location = New System.Drawing.Point(3, 731)
        Me.boxItem29.Name = "boxItem29"
        Me.boxItem29.Size = New System.Drawing.Size(180, 20)
        Me.boxItem29.TabIndex = 196
        Me.boxValue29.Location = New System.Drawing.Point(189, 731)
        Me.boxValue29.Name = "boxValue29"
        Me.boxValue29.Size = New System.Drawing.Size(90, 20)
        Me.boxValue29.TabIndex = 197
        Me.boxUnits29.Location = New System.Drawing.Point(285, 731)
        Me.boxUnits29.Name = "boxUnits29"
        Me.boxUnits29.Size = New System.Drawing.Size(80, 20)
        Me.boxUnits29.TabIndex = 198
        Me.boxRange29.Location = New System.Drawing.Point(371, 731)
        Me.boxRange29.Name = "boxRange29"
        Me.boxRange29.Size = New System.Drawing.Size(90, 20)
        Me.boxRange29.TabIndex = 199
        Me.cbxAbn29.Location = New System.Drawing.Point(467, 731)
        Me.cbxAbn29.Name = "cbxAbn29"
        Me.cbxAbn29.Size = New System.Drawing.Size(110, 21)
        Me.cbxAbn29.TabIndex = 200
        Me.boxLOINC29.Location = New System.Drawing.Point(583, 731)
        Me.boxLOINC29.Name = "boxLOINC29"
        Me.boxLOINC29.Size = New System.Drawing.Size(75, 20)
        Me.boxLOINC29.TabIndex = 201
        Me.ckbxNote28.Location = New System.Drawing.Point(668, 734)
        Me.ckbxNote28.Name = "ckbxNote28"
        Me.ckbxNote28.Size = New System.Drawing.Size(15, 14)
        Me.ckbxNote28.TabIndex = 202
        'Row 30
        Me.boxItem30.Location = New System.Drawing.Point(3, 757)
        Me.boxItem30.Name = "boxItem30"
        Me.boxItem30.Size = New System.Drawing.Size(180, 20)
        Me.boxItem30.TabIndex = 203
        Me.boxValue30.Location = New System.Drawing.Point(189, 757)
        Me.boxValue30.Name = "boxValue30"
        Me.boxValue30.Size = New System.Drawing.Size(90, 20)
        Me.boxValue30.TabIndex = 204
        Me.boxUnits30.Location = New System.Drawing.Point(285, 757)
        Me.boxUnits30.Name = "boxUnits30"
        Me.boxUnits30.Size = New System.Drawing.Size(80, 20)
        Me.boxUnits30.TabIndex = 205
        Me.boxRange30.Location = New System.Drawing.Point(371, 757)
        Me.boxRange30.Name = "boxRange30"
        Me.boxRange30.Size = New System.Drawing.Size(90, 20)
        Me.boxRange30.TabIndex = 206
        Me.cbxAbn30.Location = New System.Drawing.Point(467, 757)
        Me.cbxAbn30.Name = "cbxAbn30"
        Me.cbxAbn30.Size = New System.Drawing.Size(110, 21)
        Me.cbxAbn30.TabIndex = 207
        Me.boxLOINC30.Location = New System.Drawing.Point(583, 757)
        Me.boxLOINC30.Name = "boxLOINC30"
        Me.boxLOINC30.Size = New System.Drawing.Size(75, 20)
        Me.boxLOINC30.TabIndex = 208
        Me.ckbxNote29.Location = New System.Drawing.Point(668, 760)
        Me.ckbxNote29.Name = "ckbxNote29"
        Me.ckbxNote29.Size = New System.Drawing.Size(15, 14)
        Me.ckbxNote29.TabIndex = 209
        '
        'lblScrollState
        '
        Me.lblScrollState.AutoSize = True
        Me.lblScrollState.Location = New System.Drawing.Point(12, 494)
        Me.lblScrollState.Name = "lblScrollState"
        Me.lblScrollState.Size = New System.Drawing.Size(160, 13)
        Me.lblScrollState.TabIndex = 0
        Me.lblScrollState.Text = "Scroll down for rows 16 to 30"
        '
        'gbxComment
        '
        Me.gbxComment.Controls.Add(Me.boxComment)
        Me.gbxComment.Location = New System.Drawing.Point(12, 512)
        Me.gbxComment.Name = "gbxComment"
        Me.gbxComment.Size = New System.Drawing.Size(500, 72)
        Me.gbxComment.TabIndex = 9
        Me.gbxComment.TabStop = False
        Me.gbxComment.Text = "Comment"
        '
        'boxComment
        '
        Me.boxComment.Location = New System.Drawing.Point(6, 19)
        Me.boxComment.Name = "boxComment"
        Me.boxComment.Size = New System.Drawing.Size(488, 45)
        Me.boxComment.TabIndex = 10
        Me.boxComment.Text = ""
        '
        'btnClearValues
        '
        Me.btnClearValues.Location = New System.Drawing.Point(530, 520)
        Me.btnClearValues.Name = "btnClearValues"
        Me.btnClearValues.Size = New System.Drawing.Size(100, 23)
        Me.btnClearValues.TabIndex = 11
        Me.btnClearValues.Text = "Clear &Values"
        Me.btnClearValues.UseVisualStyleBackColor = True
        Me.ToolTip1.SetToolTip(Me.btnClearValues, "Clears values, flags and notes, keeps the lab")
        '
        'lnkLOINC
        '
        Me.lnkLOINC.AutoSize = True
        Me.lnkLOINC.Location = New System.Drawing.Point(530, 555)
        Me.lnkLOINC.Name = "lnkLOINC"
        Me.lnkLOINC.Size = New System.Drawing.Size(58, 13)
        Me.lnkLOINC.TabIndex = 12
        Me.lnkLOINC.TabStop = True
        Me.lnkLOINC.Text = "LOINC List"
        Me.ToolTip1.SetToolTip(Me.lnkLOINC, "Loads a pdf file of the top 2000 LOINC codes.")
        '
        'btnSave
        '
        Me.btnSave.Location = New System.Drawing.Point(12, 596)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(75, 23)
        Me.btnSave.TabIndex = 13
        Me.btnSave.Text = "&Save"
        Me.btnSave.UseVisualStyleBackColor = True
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(100, 596)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 23)
        Me.btnCancel.TabIndex = 14
        Me.btnCancel.Text = "&Cancel"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'lblCustomLabs
        '
        Me.lblCustomLabs.AutoSize = True
        Me.lblCustomLabs.Location = New System.Drawing.Point(740, 80)
        Me.lblCustomLabs.Name = "lblCustomLabs"
        Me.lblCustomLabs.Size = New System.Drawing.Size(64, 13)
        Me.lblCustomLabs.TabIndex = 0
        Me.lblCustomLabs.Text = "Saved Labs:"
        '
        'boxSearch
        '
        Me.boxSearch.Location = New System.Drawing.Point(740, 96)
        Me.boxSearch.Name = "boxSearch"
        Me.boxSearch.Size = New System.Drawing.Size(250, 20)
        Me.boxSearch.TabIndex = 15
        Me.ToolTip1.SetToolTip(Me.boxSearch, "Search the saved labs")
        '
        'lbxCustomLabs
        '
        Me.lbxCustomLabs.FormattingEnabled = True
        Me.lbxCustomLabs.Location = New System.Drawing.Point(740, 122)
        Me.lbxCustomLabs.Name = "lbxCustomLabs"
        Me.lbxCustomLabs.Size = New System.Drawing.Size(250, 212)
        Me.lbxCustomLabs.Sorted = True
        Me.lbxCustomLabs.TabIndex = 16
        Me.ToolTip1.SetToolTip(Me.lbxCustomLabs, "Double-click a lab to load it")
        '
        'btnLoadLab
        '
        Me.btnLoadLab.Location = New System.Drawing.Point(740, 340)
        Me.btnLoadLab.Name = "btnLoadLab"
        Me.btnLoadLab.Size = New System.Drawing.Size(120, 23)
        Me.btnLoadLab.TabIndex = 17
        Me.btnLoadLab.Text = "&Load Lab"
        Me.btnLoadLab.UseVisualStyleBackColor = True
        '
        'btnSaveLab
        '
        Me.btnSaveLab.Location = New System.Drawing.Point(870, 340)
        Me.btnSaveLab.Name = "btnSaveLab"
        Me.btnSaveLab.Size = New System.Drawing.Size(120, 23)
        Me.btnSaveLab.TabIndex = 18
        Me.btnSaveLab.Text = "Save La&b"
        Me.btnSaveLab.UseVisualStyleBackColor = True
        '
        'btnDeleteLab
        '
        Me.btnDeleteLab.Location = New System.Drawing.Point(740, 369)
        Me.btnDeleteLab.Name = "btnDeleteLab"
        Me.btnDeleteLab.Size = New System.Drawing.Size(120, 23)
        Me.btnDeleteLab.TabIndex = 19
        Me.btnDeleteLab.Text = "&Delete Lab"
        Me.btnDeleteLab.UseVisualStyleBackColor = True
        '
        'btnEraseForm
        '
        Me.btnEraseForm.Location = New System.Drawing.Point(870, 369)
        Me.btnEraseForm.Name = "btnEraseForm"
        Me.btnEraseForm.Size = New System.Drawing.Size(120, 23)
        Me.btnEraseForm.TabIndex = 20
        Me.btnEraseForm.Text = "&Erase Form"
        Me.btnEraseForm.UseVisualStyleBackColor = True
        '
        'lnkGetLabs
        '
        Me.lnkGetLabs.AutoSize = True
        Me.lnkGetLabs.Location = New System.Drawing.Point(740, 400)
        Me.lnkGetLabs.Name = "lnkGetLabs"
        Me.lnkGetLabs.Size = New System.Drawing.Size(90, 13)
        Me.lnkGetLabs.TabIndex = 21
        Me.lnkGetLabs.TabStop = True
        Me.lnkGetLabs.Text = "Get More Labs"
        Me.ToolTip1.SetToolTip(Me.lnkGetLabs, "Download ready-made lab definitions")
        '
        'lblExportLabs
        '
        Me.lblExportLabs.AutoSize = True
        Me.lblExportLabs.Location = New System.Drawing.Point(740, 430)
        Me.lblExportLabs.Name = "lblExportLabs"
        Me.lblExportLabs.Size = New System.Drawing.Size(84, 13)
        Me.lblExportLabs.TabIndex = 0
        Me.lblExportLabs.Text = "Labs to Export:"
        '
        'lbxExportedLabs
        '
        Me.lbxExportedLabs.FormattingEnabled = True
        Me.lbxExportedLabs.Location = New System.Drawing.Point(740, 446)
        Me.lbxExportedLabs.Name = "lbxExportedLabs"
        Me.lbxExportedLabs.Size = New System.Drawing.Size(250, 95)
        Me.lbxExportedLabs.TabIndex = 22
        '
        'ckbxExportMultiple
        '
        Me.ckbxExportMultiple.AutoSize = True
        Me.ckbxExportMultiple.Location = New System.Drawing.Point(740, 550)
        Me.ckbxExportMultiple.Name = "ckbxExportMultiple"
        Me.ckbxExportMultiple.Size = New System.Drawing.Size(200, 17)
        Me.ckbxExportMultiple.TabIndex = 23
        Me.ckbxExportMultiple.Text = "Keep the form open to save another lab"
        Me.ckbxExportMultiple.UseVisualStyleBackColor = True
        '
        'frmCustom
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1004, 631)
        Me.ControlBox = False
        Me.Controls.Add(Me.ckbxExportMultiple)
        Me.Controls.Add(Me.lbxExportedLabs)
        Me.Controls.Add(Me.lblExportLabs)
        Me.Controls.Add(Me.lnkGetLabs)
        Me.Controls.Add(Me.btnEraseForm)
        Me.Controls.Add(Me.btnDeleteLab)
        Me.Controls.Add(Me.btnSaveLab)
        Me.Controls.Add(Me.btnLoadLab)
        Me.Controls.Add(Me.lbxCustomLabs)
        Me.Controls.Add(Me.boxSearch)
        Me.Controls.Add(Me.lblCustomLabs)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnSave)
        Me.Controls.Add(Me.lnkLOINC)
        Me.Controls.Add(Me.btnClearValues)
        Me.Controls.Add(Me.gbxComment)
        Me.Controls.Add(Me.lblScrollState)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.lblNote)
        Me.Controls.Add(Me.lblLOINC)
        Me.Controls.Add(Me.lblAbnFlag)
        Me.Controls.Add(Me.lblRange)
        Me.Controls.Add(Me.lblUnits)
        Me.Controls.Add(Me.lblValue)
        Me.Controls.Add(Me.lblItem)
        Me.Controls.Add(Me.gbxLabLinkage)
        Me.Controls.Add(Me.boxExp)
        Me.Controls.Add(Me.lblExp)
        Me.Controls.Add(Me.boxLot)
        Me.Controls.Add(Me.lblLot)
        Me.Controls.Add(Me.boxSource)
        Me.Controls.Add(Me.lblSource)
        Me.Controls.Add(Me.boxCustomLabName)
        Me.Controls.Add(Me.lblCustomLabName)
        Me.Name = "frmCustom"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Custom Labs"
        Me.gbxLabLinkage.ResumeLayout(False)
        Me.gbxLabLinkage.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.gbxComment.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
