' Holds the state of a Windows Forms window: two shared string tables, private per-window strings,
' public counters and flags, and the WithEvents control fields the designer wires up. The
' constructor builds the controls through InitializeComponent, so every control field stays
' Nothing until that call returns. The shared arrays exist once for the whole program, while every
' other field belongs to a single form instance. Option Explicit On makes each variable used in
' this file need a declaration.
Option Explicit On
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmLabImporter
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Shared, so every form instance reads and writes the same table. VB array bounds are
    ''' inclusive, giving 11 rows (0 to 10) by 31 columns (0 to 30), or 341 cells, each starting as
    ''' Nothing rather than an empty string.
    ''' </summary>
    Public Shared Settings(10, 30) As String
    ''' <summary>
    ''' Also shared and bounded inclusively: 30 rows (0 to 29), the same count as the check boxes
    ''' ckbx0 through ckbx29, by 7 columns (0 to 6). That makes 210 cells, each Nothing until
    ''' assigned.
    ''' </summary>
    Public Shared LotExp(29, 6) As String
    ''' <summary>
    ''' Dim at class level makes these fields Private to the form. Each is a String that starts as
    ''' Nothing, with one copy per instance.
    ''' </summary>
    Dim Requested As String
    Dim ObservationStart As String
    Dim ObservationEnd As String
    Dim Received As String
    Dim Resulted As String
    Dim PID As String
    Dim PName As String
    Dim PDOB As String
    Dim PGender As String
    Dim Provider As String
    ''' <summary>
    ''' Public Integers that start at 0 in each new instance, unlike the shared tables above.
    ''' </summary>
    Public Count As Integer
    Public Instance As Integer
    ''' <summary>
    ''' An upper bound of 3 gives four Boolean slots, indexes 0 to 3, all False at first.
    ''' </summary>
    Public Validation(3) As Boolean
    ''' <summary>
    ''' These two fields are declared without As, so each is typed Object and holds a boxed Boolean.
    ''' AllSet starts False, while Duplicate starts True.
    ''' </summary>
    Public AllSet = False
    Public Duplicate = True
    Public VersionDate As String

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets methods attach to these controls' events with Handles clauses. Assigning a
    ''' different control to one of these fields moves those handlers onto the new object.
    ''' </summary>
    Friend WithEvents dtpRequested As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtpObservationStart As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtpObservationEnd As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtpReceived As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtpResulted As System.Windows.Forms.DateTimePicker
    Friend WithEvents lblRequested As System.Windows.Forms.Label
    Friend WithEvents lblObservationStart As System.Windows.Forms.Label
    Friend WithEvents lblObservationEnd As System.Windows.Forms.Label
    Friend WithEvents lblReceived As System.Windows.Forms.Label
    Friend WithEvents lblResulted As System.Windows.Forms.Label
    Friend WithEvents gbxDatesTimes As System.Windows.Forms.GroupBox
    Friend WithEvents boxPatientID As System.Windows.Forms.TextBox
    Friend WithEvents btnLookupID As System.Windows.Forms.Button
    Friend WithEvents lblTechnician As System.Windows.Forms.Label
    Friend WithEvents cbxTechnician As System.Windows.Forms.ComboBox
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents SetupToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SettingsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AboutToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExitToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ckbx28 As System.Windows.Forms.CheckBox
    Friend WithEvents btnExport As System.Windows.Forms.Button
    Friend WithEvents LotAndExpDateToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ckbx0 As System.Windows.Forms.CheckBox
    Friend WithEvents ckbx2 As System.Windows.Forms.CheckBox
    Friend WithEvents gbxTests As System.Windows.Forms.GroupBox
    Friend WithEvents ckbx4 As System.Windows.Forms.CheckBox
    Friend WithEvents ckbx3 As System.Windows.Forms.CheckBox
    Friend WithEvents ckbx1 As System.Windows.Forms.CheckBox
    Friend WithEvents ckbx16 As System.Windows.Forms.CheckBox
    Friend WithEvents ckbx15 As System.Windows.Forms.CheckBox
    Friend WithEvents ckbx14 As System.Windows.Forms.CheckBox
    Friend WithEvents ckbx13 As System.Windows.Forms.CheckBox
    Friend WithEvents ckbx12 As System.Windows.Forms.CheckBox
    Friend WithEvents ckbx11 As System.Windows.Forms.CheckBox
    Friend WithEvents ckbx10 As System.Windows.Forms.CheckBox
    Friend WithEvents ckbx9 As System.Windows.Forms.CheckBox
    Friend WithEvents ckbx8 As System.Windows.Forms.CheckBox
    Friend WithEvents ckbx7 As System.Windows.Forms.CheckBox
    Friend WithEvents ckbx6 As System.Windows.Forms.CheckBox
    Friend WithEvents ckbx5 As System.Windows.Forms.CheckBox
    Friend WithEvents ckbx29 As System.Windows.Forms.CheckBox
    Friend WithEvents ckbx19 As System.Windows.Forms.CheckBox
    Friend WithEvents ckbx18 As System.Windows.Forms.CheckBox
    Friend WithEvents ckbx17 As System.Windows.Forms.CheckBox
    Friend WithEvents ckbx27 As System.Windows.Forms.CheckBox
    Friend WithEvents ckbx26 As System.Windows.Forms.CheckBox
    Friend WithEvents ckbx25 As System.Windows.Forms.CheckBox
    Friend WithEvents ckbx24 As System.Windows.Forms.CheckBox
    Friend WithEvents ckbx23 As System.Windows.Forms.CheckBox
    Friend WithEvents ckbx22 As System.Windows.Forms.CheckBox
    Friend WithEvents ckbx21 As System.Windows.Forms.CheckBox
    Friend WithEvents ckbx20 As System.Windows.Forms.CheckBox
    Friend WithEvents CleanUpToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CheckForUpdateToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents boxFName As System.Windows.Forms.TextBox
    Friend WithEvents boxLName As System.Windows.Forms.TextBox
    Friend WithEvents boxProviderLast As System.Windows.Forms.TextBox
    Friend WithEvents rbtnManual As System.Windows.Forms.RadioButton
    Friend WithEvents rbtnPatients As System.Windows.Forms.RadioButton
    Friend WithEvents gbxSource As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' boxDOB is a DateTimePicker and boxGender is a ComboBox, not TextBoxes like the other
    ''' box-prefixed fields. Their values are therefore read through date and list properties rather
    ''' than Text alone.
    ''' </summary>
    Friend WithEvents boxDOB As System.Windows.Forms.DateTimePicker
    Friend WithEvents lblDOB As System.Windows.Forms.Label
    Friend WithEvents boxGender As System.Windows.Forms.ComboBox
    Friend WithEvents StartOverToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents boxUPIN As System.Windows.Forms.TextBox
    Friend WithEvents ckbxMultiFunction As System.Windows.Forms.CheckBox
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ManagePatientstxtToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents boxProviderFirst As System.Windows.Forms.TextBox
    Friend WithEvents pbxSearch As System.Windows.Forms.PictureBox
    Friend WithEvents LoadLabCodesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents UpdatePatientstxtFromPraxisToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LoadLabCodesFromFileToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ListOrderedLabsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents boxOrderID As System.Windows.Forms.TextBox
    Friend WithEvents lblOrderID As System.Windows.Forms.Label
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents UpdateLabCodesFromPreviousResultToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents btnYesterday As System.Windows.Forms.Button
    Friend WithEvents btnCopyTimes As System.Windows.Forms.Button

    ''' <summary>
    ''' InitializeComponent must run first, because it creates the controls. Code added after it can
    ''' use the control fields, but code placed before it would find them still Nothing.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

End Class
