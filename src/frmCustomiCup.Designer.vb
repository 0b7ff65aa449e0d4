<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCustomiCup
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
        Me.boxDrug0 = New System.Windows.Forms.TextBox()
        Me.boxLong0 = New System.Windows.Forms.TextBox()
        Me.boxLong3 = New System.Windows.Forms.TextBox()
        Me.boxDrug3 = New System.Windows.Forms.TextBox()
        Me.boxLong2 = New System.Windows.Forms.TextBox()
        Me.boxDrug2 = New System.Windows.Forms.TextBox()
        Me.boxLong1 = New System.Windows.Forms.TextBox()
        Me.boxDrug1 = New System.Windows.Forms.TextBox()
        Me.boxLong5 = New System.Windows.Forms.TextBox()
        Me.boxDrug5 = New System.Windows.Forms.TextBox()
        Me.boxLong6 = New System.Windows.Forms.TextBox()
        Me.boxDrug6 = New System.Windows.Forms.TextBox()
        Me.boxLong7 = New System.Windows.Forms.TextBox()
        Me.boxDrug7 = New System.Windows.Forms.TextBox()
        Me.boxLong4 = New System.Windows.Forms.TextBox()
        Me.boxDrug4 = New System.Windows.Forms.TextBox()
        Me.boxLong9 = New System.Windows.Forms.TextBox()
        Me.boxDrug9 = New System.Windows.Forms.TextBox()
        Me.boxLong10 = New System.Windows.Forms.TextBox()
        Me.boxDrug10 = New System.Windows.Forms.TextBox()
        Me.boxLong11 = New System.Windows.Forms.TextBox()
        Me.boxDrug11 = New System.Windows.Forms.TextBox()
        Me.boxLong8 = New System.Windows.Forms.TextBox()
        Me.boxDrug8 = New System.Windows.Forms.TextBox()
        Me.boxLong13 = New System.Windows.Forms.TextBox()
        Me.boxDrug13 = New System.Windows.Forms.TextBox()
        Me.boxLong14 = New System.Windows.Forms.TextBox()
        Me.boxDrug14 = New System.Windows.Forms.TextBox()
        Me.boxLong15 = New System.Windows.Forms.TextBox()
        Me.boxDrug15 = New System.Windows.Forms.TextBox()
        Me.boxLong12 = New System.Windows.Forms.TextBox()
        Me.boxDrug12 = New System.Windows.Forms.TextBox()
        Me.boxA1 = New System.Windows.Forms.TextBox()
        Me.boxA2 = New System.Windows.Forms.TextBox()
        Me.boxA3 = New System.Windows.Forms.TextBox()
        Me.boxA0 = New System.Windows.Forms.TextBox()
        Me.boxA4 = New System.Windows.Forms.TextBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.boxLOINC17 = New System.Windows.Forms.TextBox()
        Me.boxLOINC16 = New System.Windows.Forms.TextBox()
        Me.boxLOINC15 = New System.Windows.Forms.TextBox()
        Me.boxLOINC14 = New System.Windows.Forms.TextBox()
        Me.boxLOINC13 = New System.Windows.Forms.TextBox()
        Me.boxLOINC12 = New System.Windows.Forms.TextBox()
        Me.boxLOINC11 = New System.Windows.Forms.TextBox()
        Me.boxLOINC10 = New System.Windows.Forms.TextBox()
        Me.boxLOINC9 = New System.Windows.Forms.TextBox()
        Me.boxLOINC8 = New System.Windows.Forms.TextBox()
        Me.boxLOINC7 = New System.Windows.Forms.TextBox()
        Me.boxLOINC6 = New System.Windows.Forms.TextBox()
        Me.boxLOINC5 = New System.Windows.Forms.TextBox()
        Me.boxLOINC4 = New System.Windows.Forms.TextBox()
        Me.boxLOINC3 = New System.Windows.Forms.TextBox()
        Me.boxLOINC2 = New System.Windows.Forms.TextBox()
        Me.boxLOINC1 = New System.Windows.Forms.TextBox()
        Me.boxLOINC0 = New System.Windows.Forms.TextBox()
        Me.boxLong16 = New System.Windows.Forms.TextBox()
        Me.boxDrug16 = New System.Windows.Forms.TextBox()
        Me.boxLong17 = New System.Windows.Forms.TextBox()
        Me.boxDrug17 = New System.Windows.Forms.TextBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.boxLOINC22 = New System.Windows.Forms.TextBox()
        Me.boxLOINC19 = New System.Windows.Forms.TextBox()
        Me.boxLOINC20 = New System.Windows.Forms.TextBox()
        Me.boxLOINC21 = New System.Windows.Forms.TextBox()
        Me.boxLOINC18 = New System.Windows.Forms.TextBox()
        Me.btnClear = New System.Windows.Forms.Button()
        Me.btnSave = New System.Windows.Forms.Button()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.boxLegendLong = New System.Windows.Forms.TextBox()
        Me.boxLegendShort = New System.Windows.Forms.TextBox()
        Me.gbxLegend = New System.Windows.Forms.GroupBox()
        Me.boxLegendLOINC = New System.Windows.Forms.TextBox()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.lnkLOINC = New System.Windows.Forms.LinkLabel()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.gbxLegend.SuspendLayout()
        Me.SuspendLayout()
        '
        'boxDrug0
        '
        Me.boxDrug0.Location = New System.Drawing.Point(7, 32)
        Me.boxDrug0.Name = "boxDrug0"
        Me.boxDrug0.Size = New System.Drawing.Size(40, 20)
        Me.boxDrug0.TabIndex = 1
        Me.ToolTip1.SetToolTip(Me.boxDrug0, "Drug Name Abbreviation")
        '
        'boxLong0
        '
        Me.boxLong0.Location = New System.Drawing.Point(7, 58)
        Me.boxLong0.Name = "boxLong0"
        Me.boxLong0.Size = New System.Drawing.Size(110, 20)
        Me.boxLong0.TabIndex = 3
        Me.ToolTip1.SetToolTip(Me.boxLong0, "Full Drug Name")
        '
        'boxLong3
        '
        Me.boxLong3.Location = New System.Drawing.Point(141, 58)
        Me.boxLong3.Name = "boxLong3"
        Me.boxLong3.Size = New System.Drawing.Size(110, 20)
        Me.boxLong3.TabIndex = 12
        Me.ToolTip1.SetToolTip(Me.boxLong3, "Full Drug Name")
        '
        'boxDrug3
        '
        Me.boxDrug3.Location = New System.Drawing.Point(141, 32)
        Me.boxDrug3.Name = "boxDrug3"
        Me.boxDrug3.Size = New System.Drawing.Size(40, 20)
        Me.boxDrug3.TabIndex = 10
        Me.ToolTip1.SetToolTip(Me.boxDrug3, "Drug Name Abbreviation")
        '
        'boxLong2
        '
        Me.boxLong2.Location = New System.Drawing.Point(7, 162)
        Me.boxLong2.Name = "boxLong2"
        Me.boxLong2.Size = New System.Drawing.Size(110, 20)
        Me.boxLong2.TabIndex = 9
        Me.ToolTip1.SetToolTip(Me.boxLong2, "Full Drug Name")
        '
        'boxDrug2
        '
        Me.boxDrug2.Location = New System.Drawing.Point(6, 136)
        Me.boxDrug2.Name = "boxDrug2"
        Me.boxDrug2.Size = New System.Drawing.Size(40, 20)
        Me.boxDrug2.TabIndex = 7
        Me.ToolTip1.SetToolTip(Me.boxDrug2, "Drug Name Abbreviation")
        '
        'boxLong1
        '
        Me.boxLong1.Location = New System.Drawing.Point(7, 110)
        Me.boxLong1.Name = "boxLong1"
        Me.boxLong1.Size = New System.Drawing.Size(110, 20)
        Me.boxLong1.TabIndex = 6
        Me.ToolTip1.SetToolTip(Me.boxLong1, "Full Drug Name")
        '
        'boxDrug1
        '
        Me.boxDrug1.Location = New System.Drawing.Point(7, 84)
        Me.boxDrug1.Name = "boxDrug1"
        Me.boxDrug1.Size = New System.Drawing.Size(40, 20)
        Me.boxDrug1.TabIndex = 4
        Me.ToolTip1.SetToolTip(Me.boxDrug1, "Drug Name Abbreviation")
        '
        'boxLong5
        '
        Me.boxLong5.Location = New System.Drawing.Point(141, 162)
        Me.boxLong5.Name = "boxLong5"
        Me.boxLong5.Size = New System.Drawing.Size(110, 20)
        Me.boxLong5.TabIndex = 18
        Me.ToolTip1.SetToolTip(Me.boxLong5, "Full Drug Name")
        '
        'boxDrug5
        '
        Me.boxDrug5.Location = New System.Drawing.Point(141, 136)
        Me.boxDrug5.Name = "boxDrug5"
        Me.boxDrug5.Size = New System.Drawing.Size(40, 20)
        Me.boxDrug5.TabIndex = 16
        Me.ToolTip1.SetToolTip(Me.boxDrug5, "Drug Name Abbreviation")
        '
        'boxLong6
        '
        Me.boxLong6.Location = New System.Drawing.Point(276, 58)
        Me.boxLong6.Name = "boxLong6"
        Me.boxLong6.Size = New System.Drawing.Size(110, 20)
        Me.boxLong6.TabIndex = 21
        Me.ToolTip1.SetToolTip(Me.boxLong6, "Full Drug Name")
        '
        'boxDrug6
        '
        Me.boxDrug6.Location = New System.Drawing.Point(276, 32)
        Me.boxDrug6.Name = "boxDrug6"
        Me.boxDrug6.Size = New System.Drawing.Size(40, 20)
        Me.boxDrug6.TabIndex = 19
        Me.ToolTip1.SetToolTip(Me.boxDrug6, "Drug Name Abbreviation")
        '
        'boxLong7
        '
        Me.boxLong7.Location = New System.Drawing.Point(276, 110)
        Me.boxLong7.Name = "boxLong7"
        Me.boxLong7.Size = New System.Drawing.Size(110, 20)
        Me.boxLong7.TabIndex = 24
        Me.ToolTip1.SetToolTip(Me.boxLong7, "Full Drug Name")
        '
        'boxDrug7
        '
        Me.boxDrug7.Location = New System.Drawing.Point(276, 84)
        Me.boxDrug7.Name = "boxDrug7"
        Me.boxDrug7.Size = New System.Drawing.Size(40, 20)
        Me.boxDrug7.TabIndex = 22
        Me.ToolTip1.SetToolTip(Me.boxDrug7, "Drug Name Abbreviation")
        '
        'boxLong4
        '
        Me.boxLong4.Location = New System.Drawing.Point(141, 110)
        Me.boxLong4.Name = "boxLong4"
        Me.boxLong4.Size = New System.Drawing.Size(110, 20)
        Me.boxLong4.TabIndex = 15
        Me.ToolTip1.SetToolTip(Me.boxLong4, "Full Drug Name")
        '
        'boxDrug4
        '
        Me.boxDrug4.Location = New System.Drawing.Point(141, 84)
        Me.boxDrug4.Name = "boxDrug4"
        Me.boxDrug4.Size = New System.Drawing.Size(40, 20)
        Me.boxDrug4.TabIndex = 13
        Me.ToolTip1.SetToolTip(Me.boxDrug4, "Drug Name Abbreviation")
        '
        'boxLong9
        '
        Me.boxLong9.Location = New System.Drawing.Point(408, 58)
        Me.boxLong9.Name = "boxLong9"
        Me.boxLong9.Size = New System.Drawing.Size(110, 20)
        Me.boxLong9.TabIndex = 30
        Me.ToolTip1.SetToolTip(Me.boxLong9, "Full Drug Name")
        '
        'boxDrug9
        '
        Me.boxDrug9.Location = New System.Drawing.Point(408, 32)
        Me.boxDrug9.Name = "boxDrug9"
        Me.boxDrug9.Size = New System.Drawing.Size(40, 20)
        Me.boxDrug9.TabIndex = 28
        Me.ToolTip1.SetToolTip(Me.boxDrug9, "Drug Name Abbreviation")
        '
        'boxLong10
        '
        Me.boxLong10.Location = New System.Drawing.Point(408, 110)
        Me.boxLong10.Name = "boxLong10"
        Me.boxLong10.Size = New System.Drawing.Size(110, 20)
        Me.boxLong10.TabIndex = 33
        Me.ToolTip1.SetToolTip(Me.boxLong10, "Full Drug Name")
        '
        'boxDrug10
        '
        Me.boxDrug10.Location = New System.Drawing.Point(408, 84)
        Me.boxDrug10.Name = "boxDrug10"
        Me.boxDrug10.Size = New System.Drawing.Size(40, 20)
        Me.boxDrug10.TabIndex = 31
        Me.ToolTip1.SetToolTip(Me.boxDrug10, "Drug Name Abbreviation")
        '
        'boxLong11
        '
        Me.boxLong11.Location = New System.Drawing.Point(408, 162)
        Me.boxLong11.Name = "boxLong11"
        Me.boxLong11.Size = New System.Drawing.Size(110, 20)
        Me.boxLong11.TabIndex = 36
        Me.ToolTip1.SetToolTip(Me.boxLong11, "Full Drug Name")
        '
        'boxDrug11
        '
        Me.boxDrug11.Location = New System.Drawing.Point(408, 136)
        Me.boxDrug11.Name = "boxDrug11"
        Me.boxDrug11.Size = New System.Drawing.Size(40, 20)
        Me.boxDrug11.TabIndex = 34
        Me.ToolTip1.SetToolTip(Me.boxDrug11, "Drug Name Abbreviation")
        '
        'boxLong8
        '
        Me.boxLong8.Location = New System.Drawing.Point(276, 162)
        Me.boxLong8.Name = "boxLong8"
        Me.boxLong8.Size = New System.Drawing.Size(110, 20)
        Me.boxLong8.TabIndex = 27
        Me.ToolTip1.SetToolTip(Me.boxLong8, "Full Drug Name")
        '
        'boxDrug8
        '
        Me.boxDrug8.Location = New System.Drawing.Point(276, 136)
        Me.boxDrug8.Name = "boxDrug8"
        Me.boxDrug8.Size = New System.Drawing.Size(40, 20)
        Me.boxDrug8.TabIndex = 25
        Me.ToolTip1.SetToolTip(Me.boxDrug8, "Drug Name Abbreviation")
        '
        'boxLong13
        '
        Me.boxLong13.Location = New System.Drawing.Point(545, 110)
        Me.boxLong13.Name = "boxLong13"
        Me.boxLong13.Size = New System.Drawing.Size(110, 20)
        Me.boxLong13.TabIndex = 42
        Me.ToolTip1.SetToolTip(Me.boxLong13, "Full Drug Name")
        '
        'boxDrug13
        '
        Me.boxDrug13.Location = New System.Drawing.Point(545, 84)
        Me.boxDrug13.Name = "boxDrug13"
        Me.boxDrug13.Size = New System.Drawing.Size(40, 20)
        Me.boxDrug13.TabIndex = 40
        Me.ToolTip1.SetToolTip(Me.boxDrug13, "Drug Name Abbreviation")
        '
        'boxLong14
        '
        Me.boxLong14.Location = New System.Drawing.Point(545, 162)
        Me.boxLong14.Name = "boxLong14"
        Me.boxLong14.Size = New System.Drawing.Size(110, 20)
        Me.boxLong14.TabIndex = 45
        Me.ToolTip1.SetToolTip(Me.boxLong14, "Full Drug Name")
        '
        'boxDrug14
        '
        Me.boxDrug14.Location = New System.Drawing.Point(545, 136)
        Me.boxDrug14.Name = "boxDrug14"
        Me.boxDrug14.Size = New System.Drawing.Size(40, 20)
        Me.boxDrug14.TabIndex = 43
        Me.ToolTip1.SetToolTip(Me.boxDrug14, "Drug Name Abbreviation")
        '
        'boxLong15
        '
        Me.boxLong15.Location = New System.Drawing.Point(678, 58)
        Me.boxLong15.Name = "boxLong15"
        Me.boxLong15.Size = New System.Drawing.Size(110, 20)
        Me.boxLong15.TabIndex = 48
        Me.ToolTip1.SetToolTip(Me.boxLong15, "Full Drug Name")
        '
        'boxDrug15
        '
        Me.boxDrug15.Location = New System.Drawing.Point(678, 32)
        Me.boxDrug15.Name = "boxDrug15"
        Me.boxDrug15.Size = New System.Drawing.Size(40, 20)
        Me.boxDrug15.TabIndex = 46
        Me.ToolTip1.SetToolTip(Me.boxDrug15, "Drug Name Abbreviation")
        '
        'boxLong12
        '
        Me.boxLong12.Location = New System.Drawing.Point(545, 58)
        Me.boxLong12.Name = "boxLong12"
        Me.boxLong12.Size = New System.Drawing.Size(110, 20)
        Me.boxLong12.TabIndex = 39
        Me.ToolTip1.SetToolTip(Me.boxLong12, "Full Drug Name")
        '
        'boxDrug12
        '
        Me.boxDrug12.Location = New System.Drawing.Point(545, 32)
        Me.boxDrug12.Name = "boxDrug12"
        Me.boxDrug12.Size = New System.Drawing.Size(40, 20)
        Me.boxDrug12.TabIndex = 37
        Me.ToolTip1.SetToolTip(Me.boxDrug12, "Drug Name Abbreviation")
        '
        'boxA1
        '
        Me.boxA1.Location = New System.Drawing.Point(58, 17)
        Me.boxA1.Name = "boxA1"
        Me.boxA1.Size = New System.Drawing.Size(45, 20)
        Me.boxA1.TabIndex = 57
        Me.ToolTip1.SetToolTip(Me.boxA1, "Adulterant Abbreviation")
        '
        'boxA2
        '
        Me.boxA2.Location = New System.Drawing.Point(109, 17)
        Me.boxA2.Name = "boxA2"
        Me.boxA2.Size = New System.Drawing.Size(45, 20)
        Me.boxA2.TabIndex = 59
        Me.ToolTip1.SetToolTip(Me.boxA2, "Adulterant Abbreviation")
        '
        'boxA3
        '
        Me.boxA3.Location = New System.Drawing.Point(160, 17)
        Me.boxA3.Name = "boxA3"
        Me.boxA3.Size = New System.Drawing.Size(45, 20)
        Me.boxA3.TabIndex = 61
        Me.ToolTip1.SetToolTip(Me.boxA3, "Adulterant Abbreviation")
        '
        'boxA0
        '
        Me.boxA0.Location = New System.Drawing.Point(7, 17)
        Me.boxA0.Name = "boxA0"
        Me.boxA0.Size = New System.Drawing.Size(45, 20)
        Me.boxA0.TabIndex = 55
        Me.ToolTip1.SetToolTip(Me.boxA0, "Adulterant Abbreviation")
        '
        'boxA4
        '
        Me.boxA4.Location = New System.Drawing.Point(211, 17)
        Me.boxA4.Name = "boxA4"
        Me.boxA4.Size = New System.Drawing.Size(45, 20)
        Me.boxA4.TabIndex = 63
        Me.ToolTip1.SetToolTip(Me.boxA4, "Adulterant Abbreviation")
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.boxLOINC17)
        Me.GroupBox1.Controls.Add(Me.boxLOINC16)
        Me.GroupBox1.Controls.Add(Me.boxLOINC15)
        Me.GroupBox1.Controls.Add(Me.boxLOINC14)
        Me.GroupBox1.Controls.Add(Me.boxLOINC13)
        Me.GroupBox1.Controls.Add(Me.boxLOINC12)
        Me.GroupBox1.Controls.Add(Me.boxLOINC11)
        Me.GroupBox1.Controls.Add(Me.boxLOINC10)
        Me.GroupBox1.Controls.Add(Me.boxLOINC9)
        Me.GroupBox1.Controls.Add(Me.boxLOINC8)
        Me.GroupBox1.Controls.Add(Me.boxLOINC7)
        Me.GroupBox1.Controls.Add(Me.boxLOINC6)
        Me.GroupBox1.Controls.Add(Me.boxLOINC5)
        Me.GroupBox1.Controls.Add(Me.boxLOINC4)
        Me.GroupBox1.Controls.Add(Me.boxLOINC3)
        Me.GroupBox1.Controls.Add(Me.boxLOINC2)
        Me.GroupBox1.Controls.Add(Me.boxLOINC1)
        Me.GroupBox1.Controls.Add(Me.boxLOINC0)
        Me.GroupBox1.Controls.Add(Me.boxLong16)
        Me.GroupBox1.Controls.Add(Me.boxDrug16)
        Me.GroupBox1.Controls.Add(Me.boxLong17)
        Me.GroupBox1.Controls.Add(Me.boxDrug17)
        Me.GroupBox1.Controls.Add(Me.boxLong13)
        Me.GroupBox1.Controls.Add(Me.boxDrug13)
        Me.GroupBox1.Controls.Add(Me.boxLong14)
        Me.GroupBox1.Controls.Add(Me.boxDrug14)
        Me.GroupBox1.Controls.Add(Me.boxLong15)
        Me.GroupBox1.Controls.Add(Me.boxDrug15)
        Me.GroupBox1.Controls.Add(Me.boxLong12)
        Me.GroupBox1.Controls.Add(Me.boxDrug12)
        Me.GroupBox1.Controls.Add(Me.boxLong9)
        Me.GroupBox1.Controls.Add(Me.boxDrug9)
        Me.GroupBox1.Controls.Add(Me.boxLong10)
        Me.GroupBox1.Controls.Add(Me.boxDrug10)
        Me.GroupBox1.Controls.Add(Me.boxLong11)
        Me.GroupBox1.Controls.Add(Me.boxDrug11)
        Me.GroupBox1.Controls.Add(Me.boxLong8)
        Me.GroupBox1.Controls.Add(Me.boxDrug8)
        Me.GroupBox1.Controls.Add(Me.boxLong5)
        Me.GroupBox1.Controls.Add(Me.boxDrug5)
        Me.GroupBox1.Controls.Add(Me.boxLong6)
        Me.GroupBox1.Controls.Add(Me.boxDrug6)
        Me.GroupBox1.Controls.Add(Me.boxLong7)
        Me.GroupBox1.Controls.Add(Me.boxDrug7)
        Me.GroupBox1.Controls.Add(Me.boxLong4)
        Me.GroupBox1.Controls.Add(Me.boxDrug4)
        Me.GroupBox1.Controls.Add(Me.boxLong1)
        Me.GroupBox1.Controls.Add(Me.boxDrug1)
        Me.GroupBox1.Controls.Add(Me.boxLong2)
        Me.GroupBox1.Controls.Add(Me.boxDrug2)
        Me.GroupBox1.Controls.Add(Me.boxLong3)
        Me.GroupBox1.Controls.Add(Me.boxDrug3)
        Me.GroupBox1.Controls.Add(Me.boxLong0)
        Me.GroupBox1.Controls.Add(Me.boxDrug0)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 12)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(805, 201)
        Me.GroupBox1.TabIndex = 1
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Drug Classes"
        '
        'boxLOINC17
        '
        Me.boxLOINC17.Location = New System.Drawing.Point(724, 136)
        Me.boxLOINC17.Name = "boxLOINC17"
        Me.boxLOINC17.Size = New System.Drawing.Size(63, 20)
        Me.boxLOINC17.TabIndex = 53
        '
        'boxLOINC16
        '
        Me.boxLOINC16.Location = New System.Drawing.Point(725, 84)
        Me.boxLOINC16.Name = "boxLOINC16"
        Me.boxLOINC16.Size = New System.Drawing.Size(63, 20)
        Me.boxLOINC16.TabIndex = 50
        '
        'boxLOINC15
        '
        Me.boxLOINC15.Location = New System.Drawing.Point(725, 32)
        Me.boxLOINC15.Name = "boxLOINC15"
        Me.boxLOINC15.Size = New System.Drawing.Size(63, 20)
        Me.boxLOINC15.TabIndex = 47
        '
        'boxLOINC14
        '
        Me.boxLOINC14.Location = New System.Drawing.Point(592, 136)
        Me.boxLOINC14.Name = "boxLOINC14"
        Me.boxLOINC14.Size = New System.Drawing.Size(63, 20)
        Me.boxLOINC14.TabIndex = 44
        '
        'boxLOINC13
        '
        Me.boxLOINC13.Location = New System.Drawing.Point(592, 84)
        Me.boxLOINC13.Name = "boxLOINC13"
        Me.boxLOINC13.Size = New System.Drawing.Size(63, 20)
        Me.boxLOINC13.TabIndex = 41
        '
        'boxLOINC12
        '
        Me.boxLOINC12.Location = New System.Drawing.Point(592, 32)
        Me.boxLOINC12.Name = "boxLOINC12"
        Me.boxLOINC12.Size = New System.Drawing.Size(63, 20)
        Me.boxLOINC12.TabIndex = 38
        '
        'boxLOINC11
        '
        Me.boxLOINC11.Location = New System.Drawing.Point(455, 136)
        Me.boxLOINC11.Name = "boxLOINC11"
        Me.boxLOINC11.Size = New System.Drawing.Size(63, 20)
        Me.boxLOINC11.TabIndex = 35
        '
        'boxLOINC10
        '
        Me.boxLOINC10.Location = New System.Drawing.Point(455, 84)
        Me.boxLOINC10.Name = "boxLOINC10"
        Me.boxLOINC10.Size = New System.Drawing.Size(63, 20)
        Me.boxLOINC10.TabIndex = 32
        '
        'boxLOINC9
        '
        Me.boxLOINC9.Location = New System.Drawing.Point(455, 32)
        Me.boxLOINC9.Name = "boxLOINC9"
        Me.boxLOINC9.Size = New System.Drawing.Size(63, 20)
        Me.boxLOINC9.TabIndex = 29
        '
        'boxLOINC8
        '
        Me.boxLOINC8.Location = New System.Drawing.Point(323, 136)
        Me.boxLOINC8.Name = "boxLOINC8"
        Me.boxLOINC8.Size = New System.Drawing.Size(63, 20)
        Me.boxLOINC8.TabIndex = 26
        '
        'boxLOINC7
        '
        Me.boxLOINC7.Location = New System.Drawing.Point(323, 84)
        Me.boxLOINC7.Name = "boxLOINC7"
        Me.boxLOINC7.Size = New System.Drawing.Size(63, 20)
        Me.boxLOINC7.TabIndex = 23
        '
        'boxLOINC6
        '
        Me.boxLOINC6.Location = New System.Drawing.Point(323, 32)
        Me.boxLOINC6.Name = "boxLOINC6"
        Me.boxLOINC6.Size = New System.Drawing.Size(63, 20)
        Me.boxLOINC6.TabIndex = 20
        '
        'boxLOINC5
        '
        Me.boxLOINC5.Location = New System.Drawing.Point(188, 136)
        Me.boxLOINC5.Name = "boxLOINC5"
        Me.boxLOINC5.Size = New System.Drawing.Size(63, 20)
        Me.boxLOINC5.TabIndex = 17
        '
        'boxLOINC4
        '
        Me.boxLOINC4.Location = New System.Drawing.Point(188, 84)
        Me.boxLOINC4.Name = "boxLOINC4"
        Me.boxLOINC4.Size = New System.Drawing.Size(63, 20)
        Me.boxLOINC4.TabIndex = 14
        '
        'boxLOINC3
        '
        Me.boxLOINC3.Location = New System.Drawing.Point(188, 32)
        Me.boxLOINC3.Name = "boxLOINC3"
        Me.boxLOINC3.Size = New System.Drawing.Size(63, 20)
        Me.boxLOINC3.TabIndex = 11
        '
        'boxLOINC2
        '
        Me.boxLOINC2.Location = New System.Drawing.Point(53, 136)
        Me.boxLOINC2.Name = "boxLOINC2"
        Me.boxLOINC2.Size = New System.Drawing.Size(63, 20)
        Me.boxLOINC2.TabIndex = 8
        '
        'boxLOINC1
        '
        Me.boxLOINC1.Location = New System.Drawing.Point(54, 84)
        Me.boxLOINC1.Name = "boxLOINC1"
        Me.boxLOINC1.Size = New System.Drawing.Size(63, 20)
        Me.boxLOINC1.TabIndex = 5
        '
        'boxLOINC0
        '
        Me.boxLOINC0.Location = New System.Drawing.Point(53, 32)
        Me.boxLOINC0.Name = "boxLOINC0"
        Me.boxLOINC0.Size = New System.Drawing.Size(63, 20)
        Me.boxLOINC0.TabIndex = 2
        '
        'boxLong16
        '
        Me.boxLong16.Location = New System.Drawing.Point(678, 110)
        Me.boxLong16.Name = "boxLong16"
        Me.boxLong16.Size = New System.Drawing.Size(110, 20)
        Me.boxLong16.TabIndex = 51
        Me.ToolTip1.SetToolTip(Me.boxLong16, "Full Drug Name")
        '
        'boxDrug16
        '
        Me.boxDrug16.Location = New System.Drawing.Point(678, 84)
        Me.boxDrug16.Name = "boxDrug16"
        Me.boxDrug16.Size = New System.Drawing.Size(40, 20)
        Me.boxDrug16.TabIndex = 49
        Me.ToolTip1.SetToolTip(Me.boxDrug16, "Drug Name Abbreviation")
        '
        'boxLong17
        '
        Me.boxLong17.Location = New System.Drawing.Point(678, 162)
        Me.boxLong17.Name = "boxLong17"
        Me.boxLong17.Size = New System.Drawing.Size(110, 20)
        Me.boxLong17.TabIndex = 54
        Me.ToolTip1.SetToolTip(Me.boxLong17, "Full Drug Name")
        '
        'boxDrug17
        '
        Me.boxDrug17.Location = New System.Drawing.Point(678, 136)
        Me.boxDrug17.Name = "boxDrug17"
        Me.boxDrug17.Size = New System.Drawing.Size(40, 20)
        Me.boxDrug17.TabIndex = 52
        Me.ToolTip1.SetToolTip(Me.boxDrug17, "Drug Name Abbreviation")
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.boxLOINC22)
        Me.GroupBox2.Controls.Add(Me.boxLOINC19)
        Me.GroupBox2.Controls.Add(Me.boxLOINC20)
        Me.GroupBox2.Controls.Add(Me.boxLOINC21)
        Me.GroupBox2.Controls.Add(Me.boxLOINC18)
        Me.GroupBox2.Controls.Add(Me.boxA4)
        Me.GroupBox2.Controls.Add(Me.boxA1)
        Me.GroupBox2.Controls.Add(Me.boxA2)
        Me.GroupBox2.Controls.Add(Me.boxA3)
        Me.GroupBox2.Controls.Add(Me.boxA0)
        Me.GroupBox2.Location = New System.Drawing.Point(12, 235)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(262, 77)
        Me.GroupBox2.TabIndex = 55
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Adulterants"
        '
        'boxLOINC22
        '
        Me.boxLOINC22.Location = New System.Drawing.Point(211, 43)
        Me.boxLOINC22.Name = "boxLOINC22"
        Me.boxLOINC22.Size = New System.Drawing.Size(45, 20)
        Me.boxLOINC22.TabIndex = 64
        Me.ToolTip1.SetToolTip(Me.boxLOINC22, "Adulterant Abbreviation")
        '
        'boxLOINC19
        '
        Me.boxLOINC19.Location = New System.Drawing.Point(58, 43)
        Me.boxLOINC19.Name = "boxLOINC19"
        Me.boxLOINC19.Size = New System.Drawing.Size(45, 20)
        Me.boxLOINC19.TabIndex = 58
        Me.ToolTip1.SetToolTip(Me.boxLOINC19, "Adulterant Abbreviation")
        '
        'boxLOINC20
        '
        Me.boxLOINC20.Location = New System.Drawing.Point(109, 43)
        Me.boxLOINC20.Name = "boxLOINC20"
        Me.boxLOINC20.Size = New System.Drawing.Size(45, 20)
        Me.boxLOINC20.TabIndex = 60
        Me.ToolTip1.SetToolTip(Me.boxLOINC20, "Adulterant Abbreviation")
        '
        'boxLOINC21
        '
        Me.boxLOINC21.Location = New System.Drawing.Point(160, 43)
        Me.boxLOINC21.Name = "boxLOINC21"
        Me.boxLOINC21.Size = New System.Drawing.Size(45, 20)
        Me.boxLOINC21.TabIndex = 62
        Me.ToolTip1.SetToolTip(Me.boxLOINC21, "Adulterant Abbreviation")
        '
        'boxLOINC18
        '
        Me.boxLOINC18.Location = New System.Drawing.Point(7, 43)
        Me.boxLOINC18.Name = "boxLOINC18"
        Me.boxLOINC18.Size = New System.Drawing.Size(45, 20)
        Me.boxLOINC18.TabIndex = 56
        Me.ToolTip1.SetToolTip(Me.boxLOINC18, "Adulterant Abbreviation")
        '
        'btnClear
        '
        Me.btnClear.Location = New System.Drawing.Point(288, 269)
        Me.btnClear.Name = "btnClear"
        Me.btnClear.Size = New System.Drawing.Size(75, 23)
        Me.btnClear.TabIndex = 65
        Me.btnClear.Text = "Clear &All"
        Me.ToolTip1.SetToolTip(Me.btnClear, "Clear All Fields")
        Me.btnClear.UseVisualStyleBackColor = True
        '
        'btnSave
        '
        Me.btnSave.Location = New System.Drawing.Point(455, 269)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(75, 23)
        Me.btnSave.TabIndex = 66
        Me.btnSave.Text = "&Save"
        Me.ToolTip1.SetToolTip(Me.btnSave, "Save Cutom iCup")
        Me.btnSave.UseVisualStyleBackColor = True
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(557, 269)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 23)
        Me.btnCancel.TabIndex = 67
        Me.btnCancel.Text = "&Cancel"
        Me.ToolTip1.SetToolTip(Me.btnCancel, "Exit (Don't Save)")
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'boxLegendLong
        '
        Me.boxLegendLong.Enabled = False
        Me.boxLegendLong.Location = New System.Drawing.Point(19, 43)
        Me.boxLegendLong.Name = "boxLegendLong"
        Me.boxLegendLong.Size = New System.Drawing.Size(110, 20)
        Me.boxLegendLong.TabIndex = 0
        Me.boxLegendLong.Text = "Full Drug Name"
        Me.ToolTip1.SetToolTip(Me.boxLegendLong, "Full Drug Class Name")
        '
        'boxLegendShort
        '
        Me.boxLegendShort.Enabled = False
        Me.boxLegendShort.Location = New System.Drawing.Point(19, 17)
        Me.boxLegendShort.Name = "boxLegendShort"
        Me.boxLegendShort.Size = New System.Drawing.Size(62, 20)
        Me.boxLegendShort.TabIndex = 0
        Me.boxLegendShort.Text = "Short Name"
        Me.ToolTip1.SetToolTip(Me.boxLegendShort, "Drug Name Abbreviation")
        '
        'gbxLegend
        '
        Me.gbxLegend.Controls.Add(Me.boxLegendLOINC)
        Me.gbxLegend.Controls.Add(Me.boxLegendLong)
        Me.gbxLegend.Controls.Add(Me.boxLegendShort)
        Me.gbxLegend.Location = New System.Drawing.Point(671, 235)
        Me.gbxLegend.Name = "gbxLegend"
        Me.gbxLegend.Size = New System.Drawing.Size(146, 77)
        Me.gbxLegend.TabIndex = 0
        Me.gbxLegend.TabStop = False
        Me.gbxLegend.Text = "Legend"
        '
        'boxLegendLOINC
        '
        Me.boxLegendLOINC.Enabled = False
        Me.boxLegendLOINC.Location = New System.Drawing.Point(87, 17)
        Me.boxLegendLOINC.Name = "boxLegendLOINC"
        Me.boxLegendLOINC.Size = New System.Drawing.Size(42, 20)
        Me.boxLegendLOINC.TabIndex = 0
        Me.boxLegendLOINC.Text = "LOINC"
        '
        'lnkLOINC
        '
        Me.lnkLOINC.AutoSize = True
        Me.lnkLOINC.Location = New System.Drawing.Point(295, 299)
        Me.lnkLOINC.Name = "lnkLOINC"
        Me.lnkLOINC.Size = New System.Drawing.Size(58, 13)
        Me.lnkLOINC.TabIndex = 68
        Me.lnkLOINC.TabStop = True
        Me.lnkLOINC.Text = "LOINC List"
        '
        'frmCustomiCup
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(833, 337)
        Me.ControlBox = False
        Me.Controls.Add(Me.lnkLOINC)
        Me.Controls.Add(Me.gbxLegend)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnSave)
        Me.Controls.Add(Me.btnClear)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Name = "frmCustomiCup"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Custom iCup Setup"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.gbxLegend.ResumeLayout(False)
        Me.gbxLegend.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents boxDrug0 As System.Windows.Forms.TextBox
    Friend WithEvents boxLong0 As System.Windows.Forms.TextBox
    Friend WithEvents boxLong3 As System.Windows.Forms.TextBox
    Friend WithEvents boxDrug3 As System.Windows.Forms.TextBox
    Friend WithEvents boxLong2 As System.Windows.Forms.TextBox
    Friend WithEvents boxDrug2 As System.Windows.Forms.TextBox
    Friend WithEvents boxLong1 As System.Windows.Forms.TextBox
    Friend WithEvents boxDrug1 As System.Windows.Forms.TextBox
    Friend WithEvents boxLong5 As System.Windows.Forms.TextBox
    Friend WithEvents boxDrug5 As System.Windows.Forms.TextBox
    Friend WithEvents boxLong6 As System.Windows.Forms.TextBox
    Friend WithEvents boxDrug6 As System.Windows.Forms.TextBox
    Friend WithEvents boxLong7 As System.Windows.Forms.TextBox
    Friend WithEvents boxDrug7 As System.Windows.Forms.TextBox
    Friend WithEvents boxLong4 As System.Windows.Forms.TextBox
    Friend WithEvents boxDrug4 As System.Windows.Forms.TextBox
    Friend WithEvents boxLong9 As System.Windows.Forms.TextBox
    Friend WithEvents boxDrug9 As System.Windows.Forms.TextBox
    Friend WithEvents boxLong10 As System.Windows.Forms.TextBox
    Friend WithEvents boxDrug10 As System.Windows.Forms.TextBox
    Friend WithEvents boxLong11 As System.Windows.Forms.TextBox
    Friend WithEvents boxDrug11 As System.Windows.Forms.TextBox
    Friend WithEvents boxLong8 As System.Windows.Forms.TextBox
    Friend WithEvents boxDrug8 As System.Windows.Forms.TextBox
    Friend WithEvents boxLong13 As System.Windows.Forms.TextBox
    Friend WithEvents boxDrug13 As System.Windows.Forms.TextBox
    Friend WithEvents boxLong14 As System.Windows.Forms.TextBox
    Friend WithEvents boxDrug14 As System.Windows.Forms.TextBox
    Friend WithEvents boxLong15 As System.Windows.Forms.TextBox
    Friend WithEvents boxDrug15 As System.Windows.Forms.TextBox
    Friend WithEvents boxLong12 As System.Windows.Forms.TextBox
    Friend WithEvents boxDrug12 As System.Windows.Forms.TextBox
    Friend WithEvents boxA1 As System.Windows.Forms.TextBox
    Friend WithEvents boxA2 As System.Windows.Forms.TextBox
    Friend WithEvents boxA3 As System.Windows.Forms.TextBox
    Friend WithEvents boxA0 As System.Windows.Forms.TextBox
    Friend WithEvents boxA4 As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents btnClear As System.Windows.Forms.Button
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents boxLong16 As System.Windows.Forms.TextBox
    Friend WithEvents boxDrug16 As System.Windows.Forms.TextBox
    Friend WithEvents boxLong17 As System.Windows.Forms.TextBox
    Friend WithEvents boxDrug17 As System.Windows.Forms.TextBox
    Friend WithEvents boxLegendLong As System.Windows.Forms.TextBox
    Friend WithEvents boxLegendShort As System.Windows.Forms.TextBox
    Friend WithEvents gbxLegend As System.Windows.Forms.GroupBox
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents boxLOINC17 As System.Windows.Forms.TextBox
    Friend WithEvents boxLOINC16 As System.Windows.Forms.TextBox
    Friend WithEvents boxLOINC15 As System.Windows.Forms.TextBox
    Friend WithEvents boxLOINC14 As System.Windows.Forms.TextBox
    Friend WithEvents boxLOINC13 As System.Windows.Forms.TextBox
    Friend WithEvents boxLOINC12 As System.Windows.Forms.TextBox
    Friend WithEvents boxLOINC11 As System.Windows.Forms.TextBox
    Friend WithEvents boxLOINC10 As System.Windows.Forms.TextBox
    Friend WithEvents boxLOINC9 As System.Windows.Forms.TextBox
    Friend WithEvents boxLOINC8 As System.Windows.Forms.TextBox
    Friend WithEvents boxLOINC7 As System.Windows.Forms.TextBox
    Friend WithEvents boxLOINC6 As System.Windows.Forms.TextBox
    Friend WithEvents boxLOINC5 As System.Windows.Forms.TextBox
    Friend WithEvents boxLOINC4 As System.Windows.Forms.TextBox
    Friend WithEvents boxLOINC3 As System.Windows.Forms.TextBox
    Friend WithEvents boxLOINC2 As System.Windows.Forms.TextBox
    Friend WithEvents boxLOINC1 As System.Windows.Forms.TextBox
    Friend WithEvents boxLOINC0 As System.Windows.Forms.TextBox
    Friend WithEvents boxLegendLOINC As System.Windows.Forms.TextBox
    Friend WithEvents boxLOINC22 As System.Windows.Forms.TextBox
    Friend WithEvents boxLOINC19 As System.Windows.Forms.TextBox
    Friend WithEvents boxLOINC20 As System.Windows.Forms.TextBox
    Friend WithEvents boxLOINC21 As System.Windows.Forms.TextBox
    Friend WithEvents boxLOINC18 As System.Windows.Forms.TextBox
    Friend WithEvents lnkLOINC As System.Windows.Forms.LinkLabel
End Class
