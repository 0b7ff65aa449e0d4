<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmLotExp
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
        Me.lblLot = New System.Windows.Forms.Label()
        Me.lblExp = New System.Windows.Forms.Label()
        Me.boxLot0 = New System.Windows.Forms.TextBox()
        Me.boxExp7 = New System.Windows.Forms.TextBox()
        Me.boxLot7 = New System.Windows.Forms.TextBox()
        Me.boxExp6 = New System.Windows.Forms.TextBox()
        Me.boxExp5 = New System.Windows.Forms.TextBox()
        Me.boxLot6 = New System.Windows.Forms.TextBox()
        Me.boxExp4 = New System.Windows.Forms.TextBox()
        Me.boxExp3 = New System.Windows.Forms.TextBox()
        Me.boxExp2 = New System.Windows.Forms.TextBox()
        Me.boxExp1 = New System.Windows.Forms.TextBox()
        Me.boxLot5 = New System.Windows.Forms.TextBox()
        Me.boxLot4 = New System.Windows.Forms.TextBox()
        Me.boxLot3 = New System.Windows.Forms.TextBox()
        Me.boxLot2 = New System.Windows.Forms.TextBox()
        Me.boxLot1 = New System.Windows.Forms.TextBox()
        Me.boxExp0 = New System.Windows.Forms.TextBox()
        Me.boxLot9 = New System.Windows.Forms.TextBox()
        Me.boxLot10 = New System.Windows.Forms.TextBox()
        Me.boxLot11 = New System.Windows.Forms.TextBox()
        Me.boxLot12 = New System.Windows.Forms.TextBox()
        Me.boxLot13 = New System.Windows.Forms.TextBox()
        Me.boxLot14 = New System.Windows.Forms.TextBox()
        Me.boxLot15 = New System.Windows.Forms.TextBox()
        Me.boxLot8 = New System.Windows.Forms.TextBox()
        Me.boxExp9 = New System.Windows.Forms.TextBox()
        Me.boxExp10 = New System.Windows.Forms.TextBox()
        Me.boxExp11 = New System.Windows.Forms.TextBox()
        Me.boxExp12 = New System.Windows.Forms.TextBox()
        Me.boxExp13 = New System.Windows.Forms.TextBox()
        Me.boxExp14 = New System.Windows.Forms.TextBox()
        Me.boxExp15 = New System.Windows.Forms.TextBox()
        Me.boxExp8 = New System.Windows.Forms.TextBox()
        Me.lblName0 = New System.Windows.Forms.Label()
        Me.lblName1 = New System.Windows.Forms.Label()
        Me.lblName2 = New System.Windows.Forms.Label()
        Me.lblName3 = New System.Windows.Forms.Label()
        Me.lblName4 = New System.Windows.Forms.Label()
        Me.lblName5 = New System.Windows.Forms.Label()
        Me.lblName6 = New System.Windows.Forms.Label()
        Me.lblName7 = New System.Windows.Forms.Label()
        Me.lblName8 = New System.Windows.Forms.Label()
        Me.lblName9 = New System.Windows.Forms.Label()
        Me.lblName10 = New System.Windows.Forms.Label()
        Me.lblName11 = New System.Windows.Forms.Label()
        Me.lblName12 = New System.Windows.Forms.Label()
        Me.lblName13 = New System.Windows.Forms.Label()
        Me.lblName14 = New System.Windows.Forms.Label()
        Me.lblName15 = New System.Windows.Forms.Label()
        Me.lblName16 = New System.Windows.Forms.Label()
        Me.lblName17 = New System.Windows.Forms.Label()
        Me.lblName18 = New System.Windows.Forms.Label()
        Me.lblName19 = New System.Windows.Forms.Label()
        Me.boxExp16 = New System.Windows.Forms.TextBox()
        Me.boxExp17 = New System.Windows.Forms.TextBox()
        Me.boxExp18 = New System.Windows.Forms.TextBox()
        Me.boxExp19 = New System.Windows.Forms.TextBox()
        Me.boxLot16 = New System.Windows.Forms.TextBox()
        Me.boxLot17 = New System.Windows.Forms.TextBox()
        Me.boxLot18 = New System.Windows.Forms.TextBox()
        Me.boxLot19 = New System.Windows.Forms.TextBox()
        Me.btnSave = New System.Windows.Forms.Button()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.lblName29 = New System.Windows.Forms.Label()
        Me.lblName28 = New System.Windows.Forms.Label()
        Me.lblName27 = New System.Windows.Forms.Label()
        Me.lblName26 = New System.Windows.Forms.Label()
        Me.lblName25 = New System.Windows.Forms.Label()
        Me.lblName24 = New System.Windows.Forms.Label()
        Me.lblName23 = New System.Windows.Forms.Label()
        Me.lblName22 = New System.Windows.Forms.Label()
        Me.lblName21 = New System.Windows.Forms.Label()
        Me.lblName20 = New System.Windows.Forms.Label()
        Me.boxExp24 = New System.Windows.Forms.TextBox()
        Me.boxExp25 = New System.Windows.Forms.TextBox()
        Me.boxExp26 = New System.Windows.Forms.TextBox()
        Me.boxExp27 = New System.Windows.Forms.TextBox()
        Me.boxExp28 = New System.Windows.Forms.TextBox()
        Me.boxExp29 = New System.Windows.Forms.TextBox()
        Me.boxExp23 = New System.Windows.Forms.TextBox()
        Me.boxLot24 = New System.Windows.Forms.TextBox()
        Me.boxLot25 = New System.Windows.Forms.TextBox()
        Me.boxLot26 = New System.Windows.Forms.TextBox()
        Me.boxLot27 = New System.Windows.Forms.TextBox()
        Me.boxLot28 = New System.Windows.Forms.TextBox()
        Me.boxLot29 = New System.Windows.Forms.TextBox()
        Me.boxLot23 = New System.Windows.Forms.TextBox()
        Me.boxLot20 = New System.Windows.Forms.TextBox()
        Me.boxLot21 = New System.Windows.Forms.TextBox()
        Me.boxExp20 = New System.Windows.Forms.TextBox()
        Me.boxExp21 = New System.Windows.Forms.TextBox()
        Me.boxLot22 = New System.Windows.Forms.TextBox()
        Me.boxExp22 = New System.Windows.Forms.TextBox()
        Me.lblExp2 = New System.Windows.Forms.Label()
        Me.lblLot2 = New System.Windows.Forms.Label()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.SuspendLayout()
        '
        'lblLot
        '
        Me.lblLot.AutoSize = True
        Me.lblLot.Location = New System.Drawing.Point(195, 9)
        Me.lblLot.Name = "lblLot"
        Me.lblLot.Size = New System.Drawing.Size(22, 13)
        Me.lblLot.TabIndex = 0
        Me.lblLot.Text = "Lot"
        '
        'lblExp
        '
        Me.lblExp.AutoSize = True
        Me.lblExp.Location = New System.Drawing.Point(280, 9)
        Me.lblExp.Name = "lblExp"
        Me.lblExp.Size = New System.Drawing.Size(79, 13)
        Me.lblExp.TabIndex = 1
        Me.lblExp.Text = "Expiration Date"
        '
        'boxLot0
        '
        Me.boxLot0.Location = New System.Drawing.Point(154, 28)
        Me.boxLot0.Name = "boxLot0"
        Me.boxLot0.Size = New System.Drawing.Size(100, 20)
        Me.boxLot0.TabIndex = 1
        Me.ToolTip1.SetToolTip(Me.boxLot0, "Double Click to enter multiple Lots and Expiration Dates.")
        '
        'boxExp7
        '
        Me.boxExp7.Location = New System.Drawing.Point(268, 210)
        Me.boxExp7.Name = "boxExp7"
        Me.boxExp7.Size = New System.Drawing.Size(100, 20)
        Me.boxExp7.TabIndex = 16
        '
        'boxLot7
        '
        Me.boxLot7.Location = New System.Drawing.Point(154, 211)
        Me.boxLot7.Name = "boxLot7"
        Me.boxLot7.Size = New System.Drawing.Size(100, 20)
        Me.boxLot7.TabIndex = 15
        Me.ToolTip1.SetToolTip(Me.boxLot7, "Double Click to enter multiple Lots and Expiration Dates.")
        '
        'boxExp6
        '
        Me.boxExp6.Location = New System.Drawing.Point(268, 184)
        Me.boxExp6.Name = "boxExp6"
        Me.boxExp6.Size = New System.Drawing.Size(100, 20)
        Me.boxExp6.TabIndex = 14
        '
        'boxExp5
        '
        Me.boxExp5.Location = New System.Drawing.Point(268, 158)
        Me.boxExp5.Name = "boxExp5"
        Me.boxExp5.Size = New System.Drawing.Size(100, 20)
        Me.boxExp5.TabIndex = 12
        '
        'boxLot6
        '
        Me.boxLot6.Location = New System.Drawing.Point(154, 185)
        Me.boxLot6.Name = "boxLot6"
        Me.boxLot6.Size = New System.Drawing.Size(100, 20)
        Me.boxLot6.TabIndex = 13
        Me.ToolTip1.SetToolTip(Me.boxLot6, "Double Click to enter multiple Lots and Expiration Dates.")
        '
        'boxExp4
        '
        Me.boxExp4.Location = New System.Drawing.Point(268, 132)
        Me.boxExp4.Name = "boxExp4"
        Me.boxExp4.Size = New System.Drawing.Size(100, 20)
        Me.boxExp4.TabIndex = 10
        '
        'boxExp3
        '
        Me.boxExp3.Location = New System.Drawing.Point(268, 106)
        Me.boxExp3.Name = "boxExp3"
        Me.boxExp3.Size = New System.Drawing.Size(100, 20)
        Me.boxExp3.TabIndex = 8
        '
        'boxExp2
        '
        Me.boxExp2.Location = New System.Drawing.Point(268, 80)
        Me.boxExp2.Name = "boxExp2"
        Me.boxExp2.Size = New System.Drawing.Size(100, 20)
        Me.boxExp2.TabIndex = 6
        '
        'boxExp1
        '
        Me.boxExp1.Location = New System.Drawing.Point(268, 54)
        Me.boxExp1.Name = "boxExp1"
        Me.boxExp1.Size = New System.Drawing.Size(100, 20)
        Me.boxExp1.TabIndex = 4
        '
        'boxLot5
        '
        Me.boxLot5.Location = New System.Drawing.Point(154, 159)
        Me.boxLot5.Name = "boxLot5"
        Me.boxLot5.Size = New System.Drawing.Size(100, 20)
        Me.boxLot5.TabIndex = 11
        Me.ToolTip1.SetToolTip(Me.boxLot5, "Double Click to enter multiple Lots and Expiration Dates.")
        '
        'boxLot4
        '
        Me.boxLot4.Location = New System.Drawing.Point(154, 132)
        Me.boxLot4.Name = "boxLot4"
        Me.boxLot4.Size = New System.Drawing.Size(100, 20)
        Me.boxLot4.TabIndex = 9
        Me.ToolTip1.SetToolTip(Me.boxLot4, "Double Click to enter multiple Lots and Expiration Dates.")
        '
        'boxLot3
        '
        Me.boxLot3.Location = New System.Drawing.Point(154, 106)
        Me.boxLot3.Name = "boxLot3"
        Me.boxLot3.Size = New System.Drawing.Size(100, 20)
        Me.boxLot3.TabIndex = 7
        Me.ToolTip1.SetToolTip(Me.boxLot3, "Double Click to enter multiple Lots and Expiration Dates.")
        '
        'boxLot2
        '
        Me.boxLot2.Location = New System.Drawing.Point(154, 80)
        Me.boxLot2.Name = "boxLot2"
        Me.boxLot2.Size = New System.Drawing.Size(100, 20)
        Me.boxLot2.TabIndex = 5
        Me.ToolTip1.SetToolTip(Me.boxLot2, "Double Click to enter multiple Lots and Expiration Dates.")
        '
        'boxLot1
        '
        Me.boxLot1.Location = New System.Drawing.Point(154, 54)
        Me.boxLot1.Name = "boxLot1"
        Me.boxLot1.Size = New System.Drawing.Size(100, 20)
        Me.boxLot1.TabIndex = 3
        Me.ToolTip1.SetToolTip(Me.boxLot1, "Double Click to enter multiple Lots and Expiration Dates.")
        '
        'boxExp0
        '
        Me.boxExp0.Location = New System.Drawing.Point(268, 28)
        Me.boxExp0.Name = "boxExp0"
        Me.boxExp0.Size = New System.Drawing.Size(100, 20)
        Me.boxExp0.TabIndex = 2
        '
        'boxLot9
        '
        Me.boxLot9.Location = New System.Drawing.Point(154, 263)
        Me.boxLot9.Name = "boxLot9"
        Me.boxLot9.Size = New System.Drawing.Size(100, 20)
        Me.boxLot9.TabIndex = 19
        Me.ToolTip1.SetToolTip(Me.boxLot9, "Double Click to enter multiple Lots and Expiration Dates.")
        '
        'boxLot10
        '
        Me.boxLot10.Location = New System.Drawing.Point(154, 289)
        Me.boxLot10.Name = "boxLot10"
        Me.boxLot10.Size = New System.Drawing.Size(100, 20)
        Me.boxLot10.TabIndex = 21
        Me.ToolTip1.SetToolTip(Me.boxLot10, "Double Click to enter multiple Lots and Expiration Dates.")
        '
        'boxLot11
        '
        Me.boxLot11.Location = New System.Drawing.Point(154, 315)
        Me.boxLot11.Name = "boxLot11"
        Me.boxLot11.Size = New System.Drawing.Size(100, 20)
        Me.boxLot11.TabIndex = 23
        Me.ToolTip1.SetToolTip(Me.boxLot11, "Double Click to enter multiple Lots and Expiration Dates.")
        '
        'boxLot12
        '
        Me.boxLot12.Location = New System.Drawing.Point(154, 341)
        Me.boxLot12.Name = "boxLot12"
        Me.boxLot12.Size = New System.Drawing.Size(100, 20)
        Me.boxLot12.TabIndex = 25
        Me.ToolTip1.SetToolTip(Me.boxLot12, "Double Click to enter multiple Lots and Expiration Dates.")
        '
        'boxLot13
        '
        Me.boxLot13.Location = New System.Drawing.Point(154, 368)
        Me.boxLot13.Name = "boxLot13"
        Me.boxLot13.Size = New System.Drawing.Size(100, 20)
        Me.boxLot13.TabIndex = 27
        Me.ToolTip1.SetToolTip(Me.boxLot13, "Double Click to enter multiple Lots and Expiration Dates.")
        '
        'boxLot14
        '
        Me.boxLot14.Location = New System.Drawing.Point(154, 394)
        Me.boxLot14.Name = "boxLot14"
        Me.boxLot14.Size = New System.Drawing.Size(100, 20)
        Me.boxLot14.TabIndex = 29
        Me.ToolTip1.SetToolTip(Me.boxLot14, "Double Click to enter multiple Lots and Expiration Dates.")
        '
        'boxLot15
        '
        Me.boxLot15.Location = New System.Drawing.Point(541, 28)
        Me.boxLot15.Name = "boxLot15"
        Me.boxLot15.Size = New System.Drawing.Size(100, 20)
        Me.boxLot15.TabIndex = 31
        Me.ToolTip1.SetToolTip(Me.boxLot15, "Double Click to enter multiple Lots and Expiration Dates.")
        '
        'boxLot8
        '
        Me.boxLot8.Location = New System.Drawing.Point(154, 237)
        Me.boxLot8.Name = "boxLot8"
        Me.boxLot8.Size = New System.Drawing.Size(100, 20)
        Me.boxLot8.TabIndex = 17
        Me.ToolTip1.SetToolTip(Me.boxLot8, "Double Click to enter multiple Lots and Expiration Dates.")
        '
        'boxExp9
        '
        Me.boxExp9.Location = New System.Drawing.Point(268, 262)
        Me.boxExp9.Name = "boxExp9"
        Me.boxExp9.Size = New System.Drawing.Size(100, 20)
        Me.boxExp9.TabIndex = 20
        '
        'boxExp10
        '
        Me.boxExp10.Location = New System.Drawing.Point(268, 288)
        Me.boxExp10.Name = "boxExp10"
        Me.boxExp10.Size = New System.Drawing.Size(100, 20)
        Me.boxExp10.TabIndex = 22
        '
        'boxExp11
        '
        Me.boxExp11.Location = New System.Drawing.Point(268, 314)
        Me.boxExp11.Name = "boxExp11"
        Me.boxExp11.Size = New System.Drawing.Size(100, 20)
        Me.boxExp11.TabIndex = 24
        '
        'boxExp12
        '
        Me.boxExp12.Location = New System.Drawing.Point(268, 340)
        Me.boxExp12.Name = "boxExp12"
        Me.boxExp12.Size = New System.Drawing.Size(100, 20)
        Me.boxExp12.TabIndex = 26
        '
        'boxExp13
        '
        Me.boxExp13.Location = New System.Drawing.Point(268, 367)
        Me.boxExp13.Name = "boxExp13"
        Me.boxExp13.Size = New System.Drawing.Size(100, 20)
        Me.boxExp13.TabIndex = 28
        '
        'boxExp14
        '
        Me.boxExp14.Location = New System.Drawing.Point(268, 393)
        Me.boxExp14.Name = "boxExp14"
        Me.boxExp14.Size = New System.Drawing.Size(100, 20)
        Me.boxExp14.TabIndex = 30
        '
        'boxExp15
        '
        Me.boxExp15.Location = New System.Drawing.Point(655, 27)
        Me.boxExp15.Name = "boxExp15"
        Me.boxExp15.Size = New System.Drawing.Size(100, 20)
        Me.boxExp15.TabIndex = 32
        '
        'boxExp8
        '
        Me.boxExp8.Location = New System.Drawing.Point(268, 236)
        Me.boxExp8.Name = "boxExp8"
        Me.boxExp8.Size = New System.Drawing.Size(100, 20)
        Me.boxExp8.TabIndex = 18
        '
        'lblName0
        '
        Me.lblName0.AutoSize = True
        Me.lblName0.Location = New System.Drawing.Point(-2, 30)
        Me.lblName0.Name = "lblName0"
        Me.lblName0.Size = New System.Drawing.Size(154, 13)
        Me.lblName0.TabIndex = 0
        Me.lblName0.Text = "                                             00"
        '
        'lblName1
        '
        Me.lblName1.AutoSize = True
        Me.lblName1.Location = New System.Drawing.Point(-2, 56)
        Me.lblName1.Name = "lblName1"
        Me.lblName1.Size = New System.Drawing.Size(154, 13)
        Me.lblName1.TabIndex = 0
        Me.lblName1.Text = "                                             00"
        '
        'lblName2
        '
        Me.lblName2.AutoSize = True
        Me.lblName2.Location = New System.Drawing.Point(-2, 83)
        Me.lblName2.Name = "lblName2"
        Me.lblName2.Size = New System.Drawing.Size(154, 13)
        Me.lblName2.TabIndex = 0
        Me.lblName2.Text = "                                             00"
        '
        'lblName3
        '
        Me.lblName3.AutoSize = True
        Me.lblName3.Location = New System.Drawing.Point(-2, 109)
        Me.lblName3.Name = "lblName3"
        Me.lblName3.Size = New System.Drawing.Size(154, 13)
        Me.lblName3.TabIndex = 0
        Me.lblName3.Text = "                                             00"
        '
        'lblName4
        '
        Me.lblName4.AutoSize = True
        Me.lblName4.Location = New System.Drawing.Point(-2, 135)
        Me.lblName4.Name = "lblName4"
        Me.lblName4.Size = New System.Drawing.Size(154, 13)
        Me.lblName4.TabIndex = 0
        Me.lblName4.Text = "                                             00"
        '
        'lblName5
        '
        Me.lblName5.AutoSize = True
        Me.lblName5.Location = New System.Drawing.Point(-2, 161)
        Me.lblName5.Name = "lblName5"
        Me.lblName5.Size = New System.Drawing.Size(154, 13)
        Me.lblName5.TabIndex = 0
        Me.lblName5.Text = "                                             00"
        '
        'lblName6
        '
        Me.lblName6.AutoSize = True
        Me.lblName6.Location = New System.Drawing.Point(-2, 187)
        Me.lblName6.Name = "lblName6"
        Me.lblName6.Size = New System.Drawing.Size(154, 13)
        Me.lblName6.TabIndex = 0
        Me.lblName6.Text = "                                             00"
        '
        'lblName7
        '
        Me.lblName7.AutoSize = True
        Me.lblName7.Location = New System.Drawing.Point(-2, 213)
        Me.lblName7.Name = "lblName7"
        Me.lblName7.Size = New System.Drawing.Size(154, 13)
        Me.lblName7.TabIndex = 0
        Me.lblName7.Text = "                                             00"
        '
        'lblName8
        '
        Me.lblName8.AutoSize = True
        Me.lblName8.Location = New System.Drawing.Point(-2, 239)
        Me.lblName8.Name = "lblName8"
        Me.lblName8.Size = New System.Drawing.Size(154, 13)
        Me.lblName8.TabIndex = 0
        Me.lblName8.Text = "                                             00"
        '
        'lblName9
        '
        Me.lblName9.AutoSize = True
        Me.lblName9.Location = New System.Drawing.Point(-2, 265)
        Me.lblName9.Name = "lblName9"
        Me.lblName9.Size = New System.Drawing.Size(154, 13)
        Me.lblName9.TabIndex = 0
        Me.lblName9.Text = "                                             00"
        '
        'lblName10
        '
        Me.lblName10.AutoSize = True
        Me.lblName10.Location = New System.Drawing.Point(-2, 292)
        Me.lblName10.Name = "lblName10"
        Me.lblName10.Size = New System.Drawing.Size(154, 13)
        Me.lblName10.TabIndex = 0
        Me.lblName10.Text = "                                             00"
        '
        'lblName11
        '
        Me.lblName11.AutoSize = True
        Me.lblName11.Location = New System.Drawing.Point(-2, 317)
        Me.lblName11.Name = "lblName11"
        Me.lblName11.Size = New System.Drawing.Size(154, 13)
        Me.lblName11.TabIndex = 0
        Me.lblName11.Text = "                                             00"
        '
        'lblName12
        '
        Me.lblName12.AutoSize = True
        Me.lblName12.Location = New System.Drawing.Point(-2, 343)
        Me.lblName12.Name = "lblName12"
        Me.lblName12.Size = New System.Drawing.Size(154, 13)
        Me.lblName12.TabIndex = 0
        Me.lblName12.Text = "                                             00"
        '
        'lblName13
        '
        Me.lblName13.AutoSize = True
        Me.lblName13.Location = New System.Drawing.Point(-2, 370)
        Me.lblName13.Name = "lblName13"
        Me.lblName13.Size = New System.Drawing.Size(154, 13)
        Me.lblName13.TabIndex = 0
        Me.lblName13.Text = "                                             00"
        '
        'lblName14
        '
        Me.lblName14.AutoSize = True
        Me.lblName14.Location = New System.Drawing.Point(-2, 396)
        Me.lblName14.Name = "lblName14"
        Me.lblName14.Size = New System.Drawing.Size(154, 13)
        Me.lblName14.TabIndex = 0
        Me.lblName14.Text = "                                             00"
        '
        'lblName15
        '
        Me.lblName15.AutoSize = True
        Me.lblName15.Location = New System.Drawing.Point(381, 31)
        Me.lblName15.Name = "lblName15"
        Me.lblName15.Size = New System.Drawing.Size(154, 13)
        Me.lblName15.TabIndex = 0
        Me.lblName15.Text = "                                             00"
        '
        'lblName16
        '
        Me.lblName16.AutoSize = True
        Me.lblName16.Location = New System.Drawing.Point(381, 56)
        Me.lblName16.Name = "lblName16"
        Me.lblName16.Size = New System.Drawing.Size(154, 13)
        Me.lblName16.TabIndex = 0
        Me.lblName16.Text = "                                             00"
        '
        'lblName17
        '
        Me.lblName17.AutoSize = True
        Me.lblName17.Location = New System.Drawing.Point(381, 84)
        Me.lblName17.Name = "lblName17"
        Me.lblName17.Size = New System.Drawing.Size(154, 13)
        Me.lblName17.TabIndex = 0
        Me.lblName17.Text = "                                             00"
        '
        'lblName18
        '
        Me.lblName18.AutoSize = True
        Me.lblName18.Location = New System.Drawing.Point(381, 110)
        Me.lblName18.Name = "lblName18"
        Me.lblName18.Size = New System.Drawing.Size(154, 13)
        Me.lblName18.TabIndex = 0
        Me.lblName18.Text = "                                             00"
        '
        'lblName19
        '
        Me.lblName19.AutoSize = True
        Me.lblName19.Location = New System.Drawing.Point(381, 136)
        Me.lblName19.Name = "lblName19"
        Me.lblName19.Size = New System.Drawing.Size(154, 13)
        Me.lblName19.TabIndex = 0
        Me.lblName19.Text = "                                             00"
        '
        'boxExp16
        '
        Me.boxExp16.Location = New System.Drawing.Point(655, 53)
        Me.boxExp16.Name = "boxExp16"
        Me.boxExp16.Size = New System.Drawing.Size(100, 20)
        Me.boxExp16.TabIndex = 34
        '
        'boxExp17
        '
        Me.boxExp17.Location = New System.Drawing.Point(655, 80)
        Me.boxExp17.Name = "boxExp17"
        Me.boxExp17.Size = New System.Drawing.Size(100, 20)
        Me.boxExp17.TabIndex = 36
        '
        'boxExp18
        '
        Me.boxExp18.Location = New System.Drawing.Point(655, 106)
        Me.boxExp18.Name = "boxExp18"
        Me.boxExp18.Size = New System.Drawing.Size(100, 20)
        Me.boxExp18.TabIndex = 38
        '
        'boxExp19
        '
        Me.boxExp19.Location = New System.Drawing.Point(655, 132)
        Me.boxExp19.Name = "boxExp19"
        Me.boxExp19.Size = New System.Drawing.Size(100, 20)
        Me.boxExp19.TabIndex = 40
        '
        'boxLot16
        '
        Me.boxLot16.Location = New System.Drawing.Point(541, 54)
        Me.boxLot16.Name = "boxLot16"
        Me.boxLot16.Size = New System.Drawing.Size(100, 20)
        Me.boxLot16.TabIndex = 33
        Me.ToolTip1.SetToolTip(Me.boxLot16, "Double Click to enter multiple Lots and Expiration Dates.")
        '
        'boxLot17
        '
        Me.boxLot17.Location = New System.Drawing.Point(541, 81)
        Me.boxLot17.Name = "boxLot17"
        Me.boxLot17.Size = New System.Drawing.Size(100, 20)
        Me.boxLot17.TabIndex = 35
        Me.ToolTip1.SetToolTip(Me.boxLot17, "Double Click to enter multiple Lots and Expiration Dates.")
        '
        'boxLot18
        '
        Me.boxLot18.Location = New System.Drawing.Point(541, 107)
        Me.boxLot18.Name = "boxLot18"
        Me.boxLot18.Size = New System.Drawing.Size(100, 20)
        Me.boxLot18.TabIndex = 37
        Me.ToolTip1.SetToolTip(Me.boxLot18, "Double Click to enter multiple Lots and Expiration Dates.")
        '
        'boxLot19
        '
        Me.boxLot19.Location = New System.Drawing.Point(541, 133)
        Me.boxLot19.Name = "boxLot19"
        Me.boxLot19.Size = New System.Drawing.Size(100, 20)
        Me.boxLot19.TabIndex = 39
        Me.ToolTip1.SetToolTip(Me.boxLot19, "Double Click to enter multiple Lots and Expiration Dates.")
        '
        'btnSave
        '
        Me.btnSave.Location = New System.Drawing.Point(268, 436)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(75, 23)
        Me.btnSave.TabIndex = 41
        Me.btnSave.Text = "&Save"
        Me.btnSave.UseVisualStyleBackColor = True
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(438, 436)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 23)
        Me.btnCancel.TabIndex = 42
        Me.btnCancel.Text = "&Cancel"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'lblName29
        '
        Me.lblName29.AutoSize = True
        Me.lblName29.Location = New System.Drawing.Point(381, 396)
        Me.lblName29.Name = "lblName29"
        Me.lblName29.Size = New System.Drawing.Size(154, 13)
        Me.lblName29.TabIndex = 49
        Me.lblName29.Text = "                                             00"
        '
        'lblName28
        '
        Me.lblName28.AutoSize = True
        Me.lblName28.Location = New System.Drawing.Point(381, 370)
        Me.lblName28.Name = "lblName28"
        Me.lblName28.Size = New System.Drawing.Size(154, 13)
        Me.lblName28.TabIndex = 48
        Me.lblName28.Text = "                                             00"
        '
        'lblName27
        '
        Me.lblName27.AutoSize = True
        Me.lblName27.Location = New System.Drawing.Point(381, 343)
        Me.lblName27.Name = "lblName27"
        Me.lblName27.Size = New System.Drawing.Size(154, 13)
        Me.lblName27.TabIndex = 50
        Me.lblName27.Text = "                                             00"
        '
        'lblName26
        '
        Me.lblName26.AutoSize = True
        Me.lblName26.Location = New System.Drawing.Point(381, 318)
        Me.lblName26.Name = "lblName26"
        Me.lblName26.Size = New System.Drawing.Size(154, 13)
        Me.lblName26.TabIndex = 52
        Me.lblName26.Text = "                                             00"
        '
        'lblName25
        '
        Me.lblName25.AutoSize = True
        Me.lblName25.Location = New System.Drawing.Point(381, 292)
        Me.lblName25.Name = "lblName25"
        Me.lblName25.Size = New System.Drawing.Size(154, 13)
        Me.lblName25.TabIndex = 51
        Me.lblName25.Text = "                                             00"
        '
        'lblName24
        '
        Me.lblName24.AutoSize = True
        Me.lblName24.Location = New System.Drawing.Point(381, 266)
        Me.lblName24.Name = "lblName24"
        Me.lblName24.Size = New System.Drawing.Size(154, 13)
        Me.lblName24.TabIndex = 44
        Me.lblName24.Text = "                                             00"
        '
        'lblName23
        '
        Me.lblName23.AutoSize = True
        Me.lblName23.Location = New System.Drawing.Point(381, 240)
        Me.lblName23.Name = "lblName23"
        Me.lblName23.Size = New System.Drawing.Size(154, 13)
        Me.lblName23.TabIndex = 43
        Me.lblName23.Text = "                                             00"
        '
        'lblName22
        '
        Me.lblName22.AutoSize = True
        Me.lblName22.Location = New System.Drawing.Point(381, 213)
        Me.lblName22.Name = "lblName22"
        Me.lblName22.Size = New System.Drawing.Size(154, 13)
        Me.lblName22.TabIndex = 45
        Me.lblName22.Text = "                                             00"
        '
        'lblName21
        '
        Me.lblName21.AutoSize = True
        Me.lblName21.Location = New System.Drawing.Point(381, 187)
        Me.lblName21.Name = "lblName21"
        Me.lblName21.Size = New System.Drawing.Size(154, 13)
        Me.lblName21.TabIndex = 47
        Me.lblName21.Text = "                                             00"
        '
        'lblName20
        '
        Me.lblName20.AutoSize = True
        Me.lblName20.Location = New System.Drawing.Point(381, 162)
        Me.lblName20.Name = "lblName20"
        Me.lblName20.Size = New System.Drawing.Size(154, 13)
        Me.lblName20.TabIndex = 46
        Me.lblName20.Text = "                                             00"
        '
        'boxExp24
        '
        Me.boxExp24.Location = New System.Drawing.Point(655, 262)
        Me.boxExp24.Name = "boxExp24"
        Me.boxExp24.Size = New System.Drawing.Size(100, 20)
        Me.boxExp24.TabIndex = 62
        '
        'boxExp25
        '
        Me.boxExp25.Enabled = False
        Me.boxExp25.Location = New System.Drawing.Point(655, 288)
        Me.boxExp25.Name = "boxExp25"
        Me.boxExp25.Size = New System.Drawing.Size(100, 20)
        Me.boxExp25.TabIndex = 64
        '
        'boxExp26
        '
        Me.boxExp26.Location = New System.Drawing.Point(655, 314)
        Me.boxExp26.Name = "boxExp26"
        Me.boxExp26.Size = New System.Drawing.Size(100, 20)
        Me.boxExp26.TabIndex = 66
        '
        'boxExp27
        '
        Me.boxExp27.Location = New System.Drawing.Point(655, 340)
        Me.boxExp27.Name = "boxExp27"
        Me.boxExp27.Size = New System.Drawing.Size(100, 20)
        Me.boxExp27.TabIndex = 68
        '
        'boxExp28
        '
        Me.boxExp28.Enabled = False
        Me.boxExp28.Location = New System.Drawing.Point(655, 367)
        Me.boxExp28.Name = "boxExp28"
        Me.boxExp28.Size = New System.Drawing.Size(100, 20)
        Me.boxExp28.TabIndex = 70
        '
        'boxExp29
        '
        Me.boxExp29.Enabled = False
        Me.boxExp29.Location = New System.Drawing.Point(655, 393)
        Me.boxExp29.Name = "boxExp29"
        Me.boxExp29.Size = New System.Drawing.Size(100, 20)
        Me.boxExp29.TabIndex = 72
        '
        'boxExp23
        '
        Me.boxExp23.Location = New System.Drawing.Point(655, 236)
        Me.boxExp23.Name = "boxExp23"
        Me.boxExp23.Size = New System.Drawing.Size(100, 20)
        Me.boxExp23.TabIndex = 60
        '
        'boxLot24
        '
        Me.boxLot24.Location = New System.Drawing.Point(541, 263)
        Me.boxLot24.Name = "boxLot24"
        Me.boxLot24.Size = New System.Drawing.Size(100, 20)
        Me.boxLot24.TabIndex = 61
        Me.ToolTip1.SetToolTip(Me.boxLot24, "Double Click to enter multiple Lots and Expiration Dates.")
        '
        'boxLot25
        '
        Me.boxLot25.Enabled = False
        Me.boxLot25.Location = New System.Drawing.Point(541, 289)
        Me.boxLot25.Name = "boxLot25"
        Me.boxLot25.Size = New System.Drawing.Size(100, 20)
        Me.boxLot25.TabIndex = 63
        Me.ToolTip1.SetToolTip(Me.boxLot25, "Double Click to enter multiple Lots and Expiration Dates.")
        '
        'boxLot26
        '
        Me.boxLot26.Location = New System.Drawing.Point(541, 315)
        Me.boxLot26.Name = "boxLot26"
        Me.boxLot26.Size = New System.Drawing.Size(100, 20)
        Me.boxLot26.TabIndex = 65
        Me.ToolTip1.SetToolTip(Me.boxLot26, "Double Click to enter multiple Lots and Expiration Dates.")
        '
        'boxLot27
        '
        Me.boxLot27.Location = New System.Drawing.Point(541, 341)
        Me.boxLot27.Name = "boxLot27"
        Me.boxLot27.Size = New System.Drawing.Size(100, 20)
        Me.boxLot27.TabIndex = 67
        Me.ToolTip1.SetToolTip(Me.boxLot27, "Double Click to enter multiple Lots and Expiration Dates.")
        '
        'boxLot28
        '
        Me.boxLot28.Enabled = False
        Me.boxLot28.Location = New System.Drawing.Point(541, 368)
        Me.boxLot28.Name = "boxLot28"
        Me.boxLot28.Size = New System.Drawing.Size(100, 20)
        Me.boxLot28.TabIndex = 69
        Me.ToolTip1.SetToolTip(Me.boxLot28, "Double Click to enter multiple Lots and Expiration Dates.")
        '
        'boxLot29
        '
        Me.boxLot29.Enabled = False
        Me.boxLot29.Location = New System.Drawing.Point(541, 394)
        Me.boxLot29.Name = "boxLot29"
        Me.boxLot29.Size = New System.Drawing.Size(100, 20)
        Me.boxLot29.TabIndex = 71
        Me.ToolTip1.SetToolTip(Me.boxLot29, "Double Click to enter multiple Lots and Expiration Dates.")
        '
        'boxLot23
        '
        Me.boxLot23.Location = New System.Drawing.Point(541, 237)
        Me.boxLot23.Name = "boxLot23"
        Me.boxLot23.Size = New System.Drawing.Size(100, 20)
        Me.boxLot23.TabIndex = 59
        Me.ToolTip1.SetToolTip(Me.boxLot23, "Double Click to enter multiple Lots and Expiration Dates.")
        '
        'boxLot20
        '
        Me.boxLot20.Location = New System.Drawing.Point(541, 159)
        Me.boxLot20.Name = "boxLot20"
        Me.boxLot20.Size = New System.Drawing.Size(100, 20)
        Me.boxLot20.TabIndex = 53
        Me.ToolTip1.SetToolTip(Me.boxLot20, "Double Click to enter multiple Lots and Expiration Dates.")
        '
        'boxLot21
        '
        Me.boxLot21.Location = New System.Drawing.Point(541, 185)
        Me.boxLot21.Name = "boxLot21"
        Me.boxLot21.Size = New System.Drawing.Size(100, 20)
        Me.boxLot21.TabIndex = 55
        Me.ToolTip1.SetToolTip(Me.boxLot21, "Double Click to enter multiple Lots and Expiration Dates.")
        '
        'boxExp20
        '
        Me.boxExp20.Location = New System.Drawing.Point(655, 158)
        Me.boxExp20.Name = "boxExp20"
        Me.boxExp20.Size = New System.Drawing.Size(100, 20)
        Me.boxExp20.TabIndex = 54
        '
        'boxExp21
        '
        Me.boxExp21.Location = New System.Drawing.Point(655, 184)
        Me.boxExp21.Name = "boxExp21"
        Me.boxExp21.Size = New System.Drawing.Size(100, 20)
        Me.boxExp21.TabIndex = 56
        '
        'boxLot22
        '
        Me.boxLot22.Location = New System.Drawing.Point(541, 211)
        Me.boxLot22.Name = "boxLot22"
        Me.boxLot22.Size = New System.Drawing.Size(100, 20)
        Me.boxLot22.TabIndex = 57
        Me.ToolTip1.SetToolTip(Me.boxLot22, "Double Click to enter multiple Lots and Expiration Dates.")
        '
        'boxExp22
        '
        Me.boxExp22.Location = New System.Drawing.Point(655, 210)
        Me.boxExp22.Name = "boxExp22"
        Me.boxExp22.Size = New System.Drawing.Size(100, 20)
        Me.boxExp22.TabIndex = 58
        '
        'lblExp2
        '
        Me.lblExp2.AutoSize = True
        Me.lblExp2.Location = New System.Drawing.Point(664, 9)
        Me.lblExp2.Name = "lblExp2"
        Me.lblExp2.Size = New System.Drawing.Size(79, 13)
        Me.lblExp2.TabIndex = 74
        Me.lblExp2.Text = "Expiration Date"
        '
        'lblLot2
        '
        Me.lblLot2.AutoSize = True
        Me.lblLot2.Location = New System.Drawing.Point(580, 9)
        Me.lblLot2.Name = "lblLot2"
        Me.lblLot2.Size = New System.Drawing.Size(22, 13)
        Me.lblLot2.TabIndex = 73
        Me.lblLot2.Text = "Lot"
        '
        'frmLotExp
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(779, 476)
        Me.ControlBox = False
        Me.Controls.Add(Me.lblExp2)
        Me.Controls.Add(Me.lblLot2)
        Me.Controls.Add(Me.lblName29)
        Me.Controls.Add(Me.lblName28)
        Me.Controls.Add(Me.lblName27)
        Me.Controls.Add(Me.lblName26)
        Me.Controls.Add(Me.lblName25)
        Me.Controls.Add(Me.lblName24)
        Me.Controls.Add(Me.lblName23)
        Me.Controls.Add(Me.lblName22)
        Me.Controls.Add(Me.lblName21)
        Me.Controls.Add(Me.lblName20)
        Me.Controls.Add(Me.boxExp24)
        Me.Controls.Add(Me.boxExp25)
        Me.Controls.Add(Me.boxExp26)
        Me.Controls.Add(Me.boxExp27)
        Me.Controls.Add(Me.boxExp28)
        Me.Controls.Add(Me.boxExp29)
        Me.Controls.Add(Me.boxExp23)
        Me.Controls.Add(Me.boxLot24)
        Me.Controls.Add(Me.boxLot25)
        Me.Controls.Add(Me.boxLot26)
        Me.Controls.Add(Me.boxLot27)
        Me.Controls.Add(Me.boxLot28)
        Me.Controls.Add(Me.boxLot29)
        Me.Controls.Add(Me.boxLot23)
        Me.Controls.Add(Me.boxLot20)
        Me.Controls.Add(Me.boxLot21)
        Me.Controls.Add(Me.boxExp20)
        Me.Controls.Add(Me.boxExp21)
        Me.Controls.Add(Me.boxLot22)
        Me.Controls.Add(Me.boxExp22)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnSave)
        Me.Controls.Add(Me.boxExp16)
        Me.Controls.Add(Me.boxExp17)
        Me.Controls.Add(Me.boxExp18)
        Me.Controls.Add(Me.boxExp19)
        Me.Controls.Add(Me.boxLot16)
        Me.Controls.Add(Me.boxLot17)
        Me.Controls.Add(Me.boxLot18)
        Me.Controls.Add(Me.boxLot19)
        Me.Controls.Add(Me.lblName19)
        Me.Controls.Add(Me.lblName18)
        Me.Controls.Add(Me.lblName17)
        Me.Controls.Add(Me.lblName16)
        Me.Controls.Add(Me.lblName15)
        Me.Controls.Add(Me.lblName14)
        Me.Controls.Add(Me.lblName13)
        Me.Controls.Add(Me.lblName12)
        Me.Controls.Add(Me.lblName11)
        Me.Controls.Add(Me.lblName10)
        Me.Controls.Add(Me.lblName9)
        Me.Controls.Add(Me.lblName8)
        Me.Controls.Add(Me.lblName7)
        Me.Controls.Add(Me.lblName6)
        Me.Controls.Add(Me.lblName5)
        Me.Controls.Add(Me.lblName4)
        Me.Controls.Add(Me.lblName3)
        Me.Controls.Add(Me.lblName2)
        Me.Controls.Add(Me.lblName1)
        Me.Controls.Add(Me.lblName0)
        Me.Controls.Add(Me.boxExp9)
        Me.Controls.Add(Me.boxExp10)
        Me.Controls.Add(Me.boxExp11)
        Me.Controls.Add(Me.boxExp12)
        Me.Controls.Add(Me.boxExp13)
        Me.Controls.Add(Me.boxExp14)
        Me.Controls.Add(Me.boxExp15)
        Me.Controls.Add(Me.boxExp8)
        Me.Controls.Add(Me.boxLot9)
        Me.Controls.Add(Me.boxLot10)
        Me.Controls.Add(Me.boxLot11)
        Me.Controls.Add(Me.boxLot12)
        Me.Controls.Add(Me.boxLot13)
        Me.Controls.Add(Me.boxLot14)
        Me.Controls.Add(Me.boxLot15)
        Me.Controls.Add(Me.boxLot8)
        Me.Controls.Add(Me.boxExp0)
        Me.Controls.Add(Me.boxLot1)
        Me.Controls.Add(Me.boxLot2)
        Me.Controls.Add(Me.boxLot3)
        Me.Controls.Add(Me.boxLot4)
        Me.Controls.Add(Me.boxLot5)
        Me.Controls.Add(Me.boxExp1)
        Me.Controls.Add(Me.boxExp2)
        Me.Controls.Add(Me.boxExp3)
        Me.Controls.Add(Me.boxExp4)
        Me.Controls.Add(Me.boxLot6)
        Me.Controls.Add(Me.boxExp5)
        Me.Controls.Add(Me.boxExp6)
        Me.Controls.Add(Me.boxLot7)
        Me.Controls.Add(Me.boxExp7)
        Me.Controls.Add(Me.boxLot0)
        Me.Controls.Add(Me.lblExp)
        Me.Controls.Add(Me.lblLot)
        Me.Name = "frmLotExp"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Lot and Exp. Date Setup          Double Click the lot box to enter multiple lots" & _
            " and expiraton  dates."
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblLot As System.Windows.Forms.Label
    Friend WithEvents lblExp As System.Windows.Forms.Label
    Friend WithEvents boxLot0 As System.Windows.Forms.TextBox
    Friend WithEvents boxExp7 As System.Windows.Forms.TextBox
    Friend WithEvents boxLot7 As System.Windows.Forms.TextBox
    Friend WithEvents boxExp6 As System.Windows.Forms.TextBox
    Friend WithEvents boxExp5 As System.Windows.Forms.TextBox
    Friend WithEvents boxLot6 As System.Windows.Forms.TextBox
    Friend WithEvents boxExp4 As System.Windows.Forms.TextBox
    Friend WithEvents boxExp3 As System.Windows.Forms.TextBox
    Friend WithEvents boxExp2 As System.Windows.Forms.TextBox
    Friend WithEvents boxExp1 As System.Windows.Forms.TextBox
    Friend WithEvents boxLot5 As System.Windows.Forms.TextBox
    Friend WithEvents boxLot4 As System.Windows.Forms.TextBox
    Friend WithEvents boxLot3 As System.Windows.Forms.TextBox
    Friend WithEvents boxLot2 As System.Windows.Forms.TextBox
    Friend WithEvents boxLot1 As System.Windows.Forms.TextBox
    Friend WithEvents boxExp0 As System.Windows.Forms.TextBox
    Friend WithEvents boxLot9 As System.Windows.Forms.TextBox
    Friend WithEvents boxLot10 As System.Windows.Forms.TextBox
    Friend WithEvents boxLot11 As System.Windows.Forms.TextBox
    Friend WithEvents boxLot12 As System.Windows.Forms.TextBox
    Friend WithEvents boxLot13 As System.Windows.Forms.TextBox
    Friend WithEvents boxLot14 As System.Windows.Forms.TextBox
    Friend WithEvents boxLot15 As System.Windows.Forms.TextBox
    Friend WithEvents boxLot8 As System.Windows.Forms.TextBox
    Friend WithEvents boxExp9 As System.Windows.Forms.TextBox
    Friend WithEvents boxExp10 As System.Windows.Forms.TextBox
    Friend WithEvents boxExp11 As System.Windows.Forms.TextBox
    Friend WithEvents boxExp12 As System.Windows.Forms.TextBox
    Friend WithEvents boxExp13 As System.Windows.Forms.TextBox
    Friend WithEvents boxExp14 As System.Windows.Forms.TextBox
    Friend WithEvents boxExp15 As System.Windows.Forms.TextBox
    Friend WithEvents boxExp8 As System.Windows.Forms.TextBox
    Friend WithEvents lblName0 As System.Windows.Forms.Label
    Friend WithEvents lblName1 As System.Windows.Forms.Label
    Friend WithEvents lblName2 As System.Windows.Forms.Label
    Friend WithEvents lblName3 As System.Windows.Forms.Label
    Friend WithEvents lblName4 As System.Windows.Forms.Label
    Friend WithEvents lblName5 As System.Windows.Forms.Label
    Friend WithEvents lblName6 As System.Windows.Forms.Label
    Friend WithEvents lblName7 As System.Windows.Forms.Label
    Friend WithEvents lblName8 As System.Windows.Forms.Label
    Friend WithEvents lblName9 As System.Windows.Forms.Label
    Friend WithEvents lblName10 As System.Windows.Forms.Label
    Friend WithEvents lblName11 As System.Windows.Forms.Label
    Friend WithEvents lblName12 As System.Windows.Forms.Label
    Friend WithEvents lblName13 As System.Windows.Forms.Label
    Friend WithEvents lblName14 As System.Windows.Forms.Label
    Friend WithEvents lblName15 As System.Windows.Forms.Label
    Friend WithEvents lblName16 As System.Windows.Forms.Label
    Friend WithEvents lblName17 As System.Windows.Forms.Label
    Friend WithEvents lblName18 As System.Windows.Forms.Label
    Friend WithEvents lblName19 As System.Windows.Forms.Label
    Friend WithEvents boxExp16 As System.Windows.Forms.TextBox
    Friend WithEvents boxExp17 As System.Windows.Forms.TextBox
    Friend WithEvents boxExp18 As System.Windows.Forms.TextBox
    Friend WithEvents boxExp19 As System.Windows.Forms.TextBox
    Friend WithEvents boxLot16 As System.Windows.Forms.TextBox
    Friend WithEvents boxLot17 As System.Windows.Forms.TextBox
    Friend WithEvents boxLot18 As System.Windows.Forms.TextBox
    Friend WithEvents boxLot19 As System.Windows.Forms.TextBox
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents lblName29 As System.Windows.Forms.Label
    Friend WithEvents lblName28 As System.Windows.Forms.Label
    Friend WithEvents lblName27 As System.Windows.Forms.Label
    Friend WithEvents lblName26 As System.Windows.Forms.Label
    Friend WithEvents lblName25 As System.Windows.Forms.Label
    Friend WithEvents lblName24 As System.Windows.Forms.Label
    Friend WithEvents lblName23 As System.Windows.Forms.Label
    Friend WithEvents lblName22 As System.Windows.Forms.Label
    Friend WithEvents lblName21 As System.Windows.Forms.Label
    Friend WithEvents lblName20 As System.Windows.Forms.Label
    Friend WithEvents boxExp24 As System.Windows.Forms.TextBox
    Friend WithEvents boxExp25 As System.Windows.Forms.TextBox
    Friend WithEvents boxExp26 As System.Windows.Forms.TextBox
    Friend WithEvents boxExp27 As System.Windows.Forms.TextBox
    Friend WithEvents boxExp28 As System.Windows.Forms.TextBox
    Friend WithEvents boxExp29 As System.Windows.Forms.TextBox
    Friend WithEvents boxExp23 As System.Windows.Forms.TextBox
    Friend WithEvents boxLot24 As System.Windows.Forms.TextBox
    Friend WithEvents boxLot25 As System.Windows.Forms.TextBox
    Friend WithEvents boxLot26 As System.Windows.Forms.TextBox
    Friend WithEvents boxLot27 As System.Windows.Forms.TextBox
    Friend WithEvents boxLot28 As System.Windows.Forms.TextBox
    Friend WithEvents boxLot29 As System.Windows.Forms.TextBox
    Friend WithEvents boxLot23 As System.Windows.Forms.TextBox
    Friend WithEvents boxLot20 As System.Windows.Forms.TextBox
    Friend WithEvents boxLot21 As System.Windows.Forms.TextBox
    Friend WithEvents boxExp20 As System.Windows.Forms.TextBox
    Friend WithEvents boxExp21 As System.Windows.Forms.TextBox
    Friend WithEvents boxLot22 As System.Windows.Forms.TextBox
    Friend WithEvents boxExp22 As System.Windows.Forms.TextBox
    Friend WithEvents lblExp2 As System.Windows.Forms.Label
    Friend WithEvents lblLot2 As System.Windows.Forms.Label
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
End Class
