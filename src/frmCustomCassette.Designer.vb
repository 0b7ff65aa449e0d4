<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCustomCassette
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
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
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
        Me.boxLOINC0 = New System.Windows.Forms.TextBox()
        Me.boxLong9 = New System.Windows.Forms.TextBox()
        Me.boxDrug9 = New System.Windows.Forms.TextBox()
        Me.boxLong10 = New System.Windows.Forms.TextBox()
        Me.boxDrug10 = New System.Windows.Forms.TextBox()
        Me.boxLong11 = New System.Windows.Forms.TextBox()
        Me.boxDrug11 = New System.Windows.Forms.TextBox()
        Me.boxLong8 = New System.Windows.Forms.TextBox()
        Me.boxDrug8 = New System.Windows.Forms.TextBox()
        Me.boxLong5 = New System.Windows.Forms.TextBox()
        Me.boxDrug5 = New System.Windows.Forms.TextBox()
        Me.boxLong6 = New System.Windows.Forms.TextBox()
        Me.boxDrug6 = New System.Windows.Forms.TextBox()
        Me.boxLong7 = New System.Windows.Forms.TextBox()
        Me.boxDrug7 = New System.Windows.Forms.TextBox()
        Me.boxLong4 = New System.Windows.Forms.TextBox()
        Me.boxDrug4 = New System.Windows.Forms.TextBox()
        Me.boxLong1 = New System.Windows.Forms.TextBox()
        Me.boxDrug1 = New System.Windows.Forms.TextBox()
        Me.boxLong2 = New System.Windows.Forms.TextBox()
        Me.boxDrug2 = New System.Windows.Forms.TextBox()
        Me.boxLong3 = New System.Windows.Forms.TextBox()
        Me.boxDrug3 = New System.Windows.Forms.TextBox()
        Me.boxLong0 = New System.Windows.Forms.TextBox()
        Me.boxDrug0 = New System.Windows.Forms.TextBox()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.btnSave = New System.Windows.Forms.Button()
        Me.btnClear = New System.Windows.Forms.Button()
        Me.gbxLegend = New System.Windows.Forms.GroupBox()
        Me.boxLegendLOINC = New System.Windows.Forms.TextBox()
        Me.boxLegendLong = New System.Windows.Forms.TextBox()
        Me.boxLegendShort = New System.Windows.Forms.TextBox()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.lnkLOINC = New System.Windows.Forms.LinkLabel()
        Me.boxLOINC1 = New System.Windows.Forms.TextBox()
        Me.GroupBox1.SuspendLayout()
        Me.gbxLegend.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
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
        Me.GroupBox1.Size = New System.Drawing.Size(563, 201)
        Me.GroupBox1.TabIndex = 2
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Drug Classes"
        '
        'boxLOINC11
        '
        Me.boxLOINC11.Location = New System.Drawing.Point(454, 136)
        Me.boxLOINC11.Name = "boxLOINC11"
        Me.boxLOINC11.Size = New System.Drawing.Size(64, 20)
        Me.boxLOINC11.TabIndex = 35
        '
        'boxLOINC10
        '
        Me.boxLOINC10.Location = New System.Drawing.Point(454, 84)
        Me.boxLOINC10.Name = "boxLOINC10"
        Me.boxLOINC10.Size = New System.Drawing.Size(64, 20)
        Me.boxLOINC10.TabIndex = 32
        '
        'boxLOINC9
        '
        Me.boxLOINC9.Location = New System.Drawing.Point(454, 32)
        Me.boxLOINC9.Name = "boxLOINC9"
        Me.boxLOINC9.Size = New System.Drawing.Size(64, 20)
        Me.boxLOINC9.TabIndex = 29
        '
        'boxLOINC8
        '
        Me.boxLOINC8.Location = New System.Drawing.Point(322, 136)
        Me.boxLOINC8.Name = "boxLOINC8"
        Me.boxLOINC8.Size = New System.Drawing.Size(64, 20)
        Me.boxLOINC8.TabIndex = 26
        '
        'boxLOINC7
        '
        Me.boxLOINC7.Location = New System.Drawing.Point(322, 84)
        Me.boxLOINC7.Name = "boxLOINC7"
        Me.boxLOINC7.Size = New System.Drawing.Size(64, 20)
        Me.boxLOINC7.TabIndex = 23
        '
        'boxLOINC6
        '
        Me.boxLOINC6.Location = New System.Drawing.Point(322, 32)
        Me.boxLOINC6.Name = "boxLOINC6"
        Me.boxLOINC6.Size = New System.Drawing.Size(64, 20)
        Me.boxLOINC6.TabIndex = 20
        '
        'boxLOINC5
        '
        Me.boxLOINC5.Location = New System.Drawing.Point(187, 136)
        Me.boxLOINC5.Name = "boxLOINC5"
        Me.boxLOINC5.Size = New System.Drawing.Size(64, 20)
        Me.boxLOINC5.TabIndex = 17
        '
        'boxLOINC4
        '
        Me.boxLOINC4.Location = New System.Drawing.Point(187, 84)
        Me.boxLOINC4.Name = "boxLOINC4"
        Me.boxLOINC4.Size = New System.Drawing.Size(64, 20)
        Me.boxLOINC4.TabIndex = 14
        '
        'boxLOINC3
        '
        Me.boxLOINC3.Location = New System.Drawing.Point(187, 32)
        Me.boxLOINC3.Name = "boxLOINC3"
        Me.boxLOINC3.Size = New System.Drawing.Size(64, 20)
        Me.boxLOINC3.TabIndex = 11
        '
        'boxLOINC2
        '
        Me.boxLOINC2.Location = New System.Drawing.Point(53, 136)
        Me.boxLOINC2.Name = "boxLOINC2"
        Me.boxLOINC2.Size = New System.Drawing.Size(64, 20)
        Me.boxLOINC2.TabIndex = 8
        '
        'boxLOINC0
        '
        Me.boxLOINC0.Location = New System.Drawing.Point(53, 32)
        Me.boxLOINC0.Name = "boxLOINC0"
        Me.boxLOINC0.Size = New System.Drawing.Size(64, 20)
        Me.boxLOINC0.TabIndex = 2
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
        'boxLong0
        '
        Me.boxLong0.Location = New System.Drawing.Point(7, 58)
        Me.boxLong0.Name = "boxLong0"
        Me.boxLong0.Size = New System.Drawing.Size(110, 20)
        Me.boxLong0.TabIndex = 3
        Me.ToolTip1.SetToolTip(Me.boxLong0, "Full Drug Name")
        '
        'boxDrug0
        '
        Me.boxDrug0.Location = New System.Drawing.Point(7, 32)
        Me.boxDrug0.Name = "boxDrug0"
        Me.boxDrug0.Size = New System.Drawing.Size(40, 20)
        Me.boxDrug0.TabIndex = 1
        Me.ToolTip1.SetToolTip(Me.boxDrug0, "Drug Name Abbreviation")
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(312, 246)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 23)
        Me.btnCancel.TabIndex = 39
        Me.btnCancel.Text = "&Cancel"
        Me.ToolTip1.SetToolTip(Me.btnCancel, "Exit (Don't Save)")
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'btnSave
        '
        Me.btnSave.Location = New System.Drawing.Point(198, 246)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(75, 23)
        Me.btnSave.TabIndex = 38
        Me.btnSave.Text = "&Save"
        Me.ToolTip1.SetToolTip(Me.btnSave, "Save Custom Cassette")
        Me.btnSave.UseVisualStyleBackColor = True
        '
        'btnClear
        '
        Me.btnClear.Location = New System.Drawing.Point(19, 246)
        Me.btnClear.Name = "btnClear"
        Me.btnClear.Size = New System.Drawing.Size(75, 23)
        Me.btnClear.TabIndex = 37
        Me.btnClear.Text = "Clear All"
        Me.ToolTip1.SetToolTip(Me.btnClear, "Clear All Fields")
        Me.btnClear.UseVisualStyleBackColor = True
        '
        'gbxLegend
        '
        Me.gbxLegend.Controls.Add(Me.boxLegendLOINC)
        Me.gbxLegend.Controls.Add(Me.boxLegendLong)
        Me.gbxLegend.Controls.Add(Me.boxLegendShort)
        Me.gbxLegend.Location = New System.Drawing.Point(429, 229)
        Me.gbxLegend.Name = "gbxLegend"
        Me.gbxLegend.Size = New System.Drawing.Size(146, 77)
        Me.gbxLegend.TabIndex = 43
        Me.gbxLegend.TabStop = False
        Me.gbxLegend.Text = "Legend"
        '
        'boxLegendLOINC
        '
        Me.boxLegendLOINC.Enabled = False
        Me.boxLegendLOINC.Location = New System.Drawing.Point(88, 17)
        Me.boxLegendLOINC.Name = "boxLegendLOINC"
        Me.boxLegendLOINC.Size = New System.Drawing.Size(41, 20)
        Me.boxLegendLOINC.TabIndex = 37
        Me.boxLegendLOINC.Text = "LOINC"
        '
        'boxLegendLong
        '
        Me.boxLegendLong.Enabled = False
        Me.boxLegendLong.Location = New System.Drawing.Point(19, 43)
        Me.boxLegendLong.Name = "boxLegendLong"
        Me.boxLegendLong.Size = New System.Drawing.Size(110, 20)
        Me.boxLegendLong.TabIndex = 38
        Me.boxLegendLong.Text = "Full Drug Class Name"
        Me.ToolTip1.SetToolTip(Me.boxLegendLong, "Full Drug Name")
        '
        'boxLegendShort
        '
        Me.boxLegendShort.Enabled = False
        Me.boxLegendShort.Location = New System.Drawing.Point(19, 17)
        Me.boxLegendShort.Name = "boxLegendShort"
        Me.boxLegendShort.Size = New System.Drawing.Size(63, 20)
        Me.boxLegendShort.TabIndex = 37
        Me.boxLegendShort.Text = "Short Name"
        Me.ToolTip1.SetToolTip(Me.boxLegendShort, "Drug Name Abbreviation")
        '
        'lnkLOINC
        '
        Me.lnkLOINC.AutoSize = True
        Me.lnkLOINC.Location = New System.Drawing.Point(26, 275)
        Me.lnkLOINC.Name = "lnkLOINC"
        Me.lnkLOINC.Size = New System.Drawing.Size(58, 13)
        Me.lnkLOINC.TabIndex = 0
        Me.lnkLOINC.TabStop = True
        Me.lnkLOINC.Text = "LOINC List"
        Me.ToolTip1.SetToolTip(Me.lnkLOINC, "Loads a pdf file of the top 2000 LOINC codes.")
        '
        'boxLOINC1
        '
        Me.boxLOINC1.Location = New System.Drawing.Point(53, 84)
        Me.boxLOINC1.Name = "boxLOINC1"
        Me.boxLOINC1.Size = New System.Drawing.Size(64, 20)
        Me.boxLOINC1.TabIndex = 5
        '
        'frmCustomCassette
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(585, 311)
        Me.ControlBox = False
        Me.Controls.Add(Me.lnkLOINC)
        Me.Controls.Add(Me.gbxLegend)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnSave)
        Me.Controls.Add(Me.btnClear)
        Me.Controls.Add(Me.GroupBox1)
        Me.Name = "frmCustomCassette"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Custom Drug Screen Cassette Setup"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.gbxLegend.ResumeLayout(False)
        Me.gbxLegend.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents boxLong9 As System.Windows.Forms.TextBox
    Friend WithEvents boxDrug9 As System.Windows.Forms.TextBox
    Friend WithEvents boxLong10 As System.Windows.Forms.TextBox
    Friend WithEvents boxDrug10 As System.Windows.Forms.TextBox
    Friend WithEvents boxLong11 As System.Windows.Forms.TextBox
    Friend WithEvents boxDrug11 As System.Windows.Forms.TextBox
    Friend WithEvents boxLong8 As System.Windows.Forms.TextBox
    Friend WithEvents boxDrug8 As System.Windows.Forms.TextBox
    Friend WithEvents boxLong5 As System.Windows.Forms.TextBox
    Friend WithEvents boxDrug5 As System.Windows.Forms.TextBox
    Friend WithEvents boxLong6 As System.Windows.Forms.TextBox
    Friend WithEvents boxDrug6 As System.Windows.Forms.TextBox
    Friend WithEvents boxLong7 As System.Windows.Forms.TextBox
    Friend WithEvents boxDrug7 As System.Windows.Forms.TextBox
    Friend WithEvents boxLong4 As System.Windows.Forms.TextBox
    Friend WithEvents boxDrug4 As System.Windows.Forms.TextBox
    Friend WithEvents boxLong1 As System.Windows.Forms.TextBox
    Friend WithEvents boxDrug1 As System.Windows.Forms.TextBox
    Friend WithEvents boxLong2 As System.Windows.Forms.TextBox
    Friend WithEvents boxDrug2 As System.Windows.Forms.TextBox
    Friend WithEvents boxLong3 As System.Windows.Forms.TextBox
    Friend WithEvents boxDrug3 As System.Windows.Forms.TextBox
    Friend WithEvents boxLong0 As System.Windows.Forms.TextBox
    Friend WithEvents boxDrug0 As System.Windows.Forms.TextBox
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents btnClear As System.Windows.Forms.Button
    Friend WithEvents gbxLegend As System.Windows.Forms.GroupBox
    Friend WithEvents boxLegendLong As System.Windows.Forms.TextBox
    Friend WithEvents boxLegendShort As System.Windows.Forms.TextBox
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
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
    Friend WithEvents boxLOINC0 As System.Windows.Forms.TextBox
    Friend WithEvents boxLegendLOINC As System.Windows.Forms.TextBox
    Friend WithEvents lnkLOINC As System.Windows.Forms.LinkLabel
    Friend WithEvents boxLOINC1 As System.Windows.Forms.TextBox
End Class
