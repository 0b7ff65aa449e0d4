' Declares the controls and state of a Windows Forms dialog: fifteen note check boxes, thirty
' LOINC text boxes, lot, expiration, source and search boxes, a lab linkage group with lab code
' and lab name inputs, and a list of exported labs. It also holds a few private and public state
' fields. Every control field is declared WithEvents, so event handlers elsewhere in the class can
' attach to it through Handles clauses. The DesignerGenerated attribute marks the class as managed
' by the Windows Forms designer, so edits to these declarations should stay in step with the
' designer.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmCustom
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' The note check boxes are numbered 0 to 14 but declared from 14 down, so their numbers rather
    ''' than their declaration order identify each box.
    ''' </summary>
    Friend WithEvents ckbxNote14 As System.Windows.Forms.CheckBox
    Friend WithEvents ckbxNote13 As System.Windows.Forms.CheckBox
    Friend WithEvents ckbxNote12 As System.Windows.Forms.CheckBox
    Friend WithEvents ckbxNote11 As System.Windows.Forms.CheckBox
    Friend WithEvents ckbxNote10 As System.Windows.Forms.CheckBox
    Friend WithEvents ckbxNote9 As System.Windows.Forms.CheckBox
    Friend WithEvents ckbxNote8 As System.Windows.Forms.CheckBox
    Friend WithEvents ckbxNote7 As System.Windows.Forms.CheckBox
    Friend WithEvents ckbxNote6 As System.Windows.Forms.CheckBox
    Friend WithEvents ckbxNote5 As System.Windows.Forms.CheckBox
    Friend WithEvents ckbxNote4 As System.Windows.Forms.CheckBox
    Friend WithEvents ckbxNote3 As System.Windows.Forms.CheckBox
    Friend WithEvents ckbxNote2 As System.Windows.Forms.CheckBox
    Friend WithEvents ckbxNote1 As System.Windows.Forms.CheckBox
    Friend WithEvents ckbxNote0 As System.Windows.Forms.CheckBox
    Friend WithEvents lblNote As System.Windows.Forms.Label
    Friend WithEvents lblLot As System.Windows.Forms.Label
    Friend WithEvents lblExp As System.Windows.Forms.Label
    Friend WithEvents boxLot As System.Windows.Forms.TextBox
    Friend WithEvents boxExp As System.Windows.Forms.TextBox
    ''' <summary>
    ''' This holds exported labs as items, while the check box below is a single on/off flag kept
    ''' beside it.
    ''' </summary>
    Friend WithEvents lbxExportedLabs As System.Windows.Forms.ListBox
    Friend WithEvents lblExportLabs As System.Windows.Forms.Label
    Friend WithEvents ckbxExportMultiple As System.Windows.Forms.CheckBox
    Friend WithEvents boxSearch As System.Windows.Forms.TextBox
    Friend WithEvents lblScrollState As System.Windows.Forms.Label
    Friend WithEvents gbxLabLinkage As System.Windows.Forms.GroupBox
    Friend WithEvents boxLabCode As System.Windows.Forms.TextBox
    Friend WithEvents lblLabName As System.Windows.Forms.Label
    Friend WithEvents lblLabCode As System.Windows.Forms.Label
    ''' <summary>
    ''' Unlike the lab code beside it, the lab name is a ComboBox, so it can offer listed entries as
    ''' well as typed text.
    ''' </summary>
    Friend WithEvents boxLabName As System.Windows.Forms.ComboBox
    ''' <summary>
    ''' The LOINC boxes are numbered 1 to 30 and declared as 30, then 19 to 29, then 2 to 18, then
    ''' 1. Any mapping from a number to a box has to go by name, not by position.
    ''' </summary>
    Friend WithEvents boxLOINC30 As System.Windows.Forms.TextBox
    Friend WithEvents boxLOINC19 As System.Windows.Forms.TextBox
    Friend WithEvents boxLOINC20 As System.Windows.Forms.TextBox
    Friend WithEvents boxLOINC21 As System.Windows.Forms.TextBox
    Friend WithEvents boxLOINC22 As System.Windows.Forms.TextBox
    Friend WithEvents boxLOINC23 As System.Windows.Forms.TextBox
    Friend WithEvents boxLOINC24 As System.Windows.Forms.TextBox
    Friend WithEvents boxLOINC25 As System.Windows.Forms.TextBox
    Friend WithEvents boxLOINC26 As System.Windows.Forms.TextBox
    Friend WithEvents boxLOINC27 As System.Windows.Forms.TextBox
    Friend WithEvents boxLOINC28 As System.Windows.Forms.TextBox
    Friend WithEvents boxLOINC29 As System.Windows.Forms.TextBox
    Friend WithEvents boxLOINC2 As System.Windows.Forms.TextBox
    Friend WithEvents boxLOINC3 As System.Windows.Forms.TextBox
    Friend WithEvents boxLOINC4 As System.Windows.Forms.TextBox
    Friend WithEvents boxLOINC5 As System.Windows.Forms.TextBox
    Friend WithEvents boxLOINC6 As System.Windows.Forms.TextBox
    Friend WithEvents boxLOINC7 As System.Windows.Forms.TextBox
    Friend WithEvents boxLOINC8 As System.Windows.Forms.TextBox
    Friend WithEvents boxLOINC9 As System.Windows.Forms.TextBox
    Friend WithEvents boxLOINC10 As System.Windows.Forms.TextBox
    Friend WithEvents boxLOINC11 As System.Windows.Forms.TextBox
    Friend WithEvents boxLOINC12 As System.Windows.Forms.TextBox
    Friend WithEvents boxLOINC13 As System.Windows.Forms.TextBox
    Friend WithEvents boxLOINC14 As System.Windows.Forms.TextBox
    Friend WithEvents boxLOINC15 As System.Windows.Forms.TextBox
    Friend WithEvents boxLOINC16 As System.Windows.Forms.TextBox
    Friend WithEvents boxLOINC17 As System.Windows.Forms.TextBox
    Friend WithEvents boxLOINC18 As System.Windows.Forms.TextBox
    Friend WithEvents boxLOINC1 As System.Windows.Forms.TextBox
    Friend WithEvents lblLOINC As System.Windows.Forms.Label
    Friend WithEvents lnkLOINC As System.Windows.Forms.LinkLabel
    Friend WithEvents btnClearValues As System.Windows.Forms.Button
    Friend WithEvents boxSource As System.Windows.Forms.TextBox
    Friend WithEvents lblSource As System.Windows.Forms.Label

    ''' <summary>
    ''' Both private fields begin as Nothing until assigned, so code reading them first must allow
    ''' for that.
    ''' </summary>
    Private FilePath As String
    Private CustomLabList As Object()
    ''' <summary>
    ''' Being a public array, Note can be replaced or changed in place by other code, and it is
    ''' Nothing until assigned.
    ''' </summary>
    Public Note As String()
    ''' <summary>
    ''' These public counters start at zero because they are Integer fields; other classes can read
    ''' and set them directly.
    ''' </summary>
    Public NumLabs As Integer
    Public NoteNumber As Integer
    Public BoxNumber As Integer
    Public Count As Integer
End Class
