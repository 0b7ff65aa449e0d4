<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmFreeTextReport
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
        Me.boxFreeText = New System.Windows.Forms.RichTextBox()
        Me.boxTitle = New System.Windows.Forms.TextBox()
        Me.lblReportTitle = New System.Windows.Forms.Label()
        Me.gbxClinical = New System.Windows.Forms.GroupBox()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.btnSave = New System.Windows.Forms.Button()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.gbxLabLinkage = New System.Windows.Forms.GroupBox()
        Me.boxLabCode = New System.Windows.Forms.TextBox()
        Me.lblLabName = New System.Windows.Forms.Label()
        Me.lblLabCode = New System.Windows.Forms.Label()
        Me.boxLabName = New System.Windows.Forms.ComboBox()
        Me.gbxClinical.SuspendLayout()
        Me.gbxLabLinkage.SuspendLayout()
        Me.SuspendLayout()
        '
        'boxFreeText
        '
        Me.boxFreeText.Location = New System.Drawing.Point(6, 19)
        Me.boxFreeText.Name = "boxFreeText"
        Me.boxFreeText.Size = New System.Drawing.Size(487, 200)
        Me.boxFreeText.TabIndex = 4
        Me.boxFreeText.Text = ""
        Me.ToolTip1.SetToolTip(Me.boxFreeText, "Double click to open a larger window.")
        '
        'boxTitle
        '
        Me.boxTitle.AcceptsReturn = True
        Me.boxTitle.AcceptsTab = True
        Me.boxTitle.Location = New System.Drawing.Point(155, 102)
        Me.boxTitle.Name = "boxTitle"
        Me.boxTitle.Size = New System.Drawing.Size(252, 20)
        Me.boxTitle.TabIndex = 3
        Me.ToolTip1.SetToolTip(Me.boxTitle, "Enter a tiltle for the report")
        '
        'lblReportTitle
        '
        Me.lblReportTitle.AutoSize = True
        Me.lblReportTitle.Location = New System.Drawing.Point(84, 105)
        Me.lblReportTitle.Name = "lblReportTitle"
        Me.lblReportTitle.Size = New System.Drawing.Size(65, 13)
        Me.lblReportTitle.TabIndex = 4
        Me.lblReportTitle.Text = "Report Title:"
        '
        'gbxClinical
        '
        Me.gbxClinical.Controls.Add(Me.boxFreeText)
        Me.gbxClinical.Location = New System.Drawing.Point(12, 142)
        Me.gbxClinical.Name = "gbxClinical"
        Me.gbxClinical.Size = New System.Drawing.Size(499, 229)
        Me.gbxClinical.TabIndex = 4
        Me.gbxClinical.TabStop = False
        Me.gbxClinical.Text = "Free Text Report"
        '
        'btnSave
        '
        Me.btnSave.Location = New System.Drawing.Point(155, 386)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(75, 23)
        Me.btnSave.TabIndex = 5
        Me.btnSave.Text = "Save"
        Me.btnSave.UseVisualStyleBackColor = True
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(287, 386)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 23)
        Me.btnCancel.TabIndex = 6
        Me.btnCancel.Text = "Cancel"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'gbxLabLinkage
        '
        Me.gbxLabLinkage.Controls.Add(Me.boxLabCode)
        Me.gbxLabLinkage.Controls.Add(Me.lblLabName)
        Me.gbxLabLinkage.Controls.Add(Me.lblLabCode)
        Me.gbxLabLinkage.Controls.Add(Me.boxLabName)
        Me.gbxLabLinkage.Location = New System.Drawing.Point(89, 12)
        Me.gbxLabLinkage.Name = "gbxLabLinkage"
        Me.gbxLabLinkage.Size = New System.Drawing.Size(328, 59)
        Me.gbxLabLinkage.TabIndex = 1
        Me.gbxLabLinkage.TabStop = False
        Me.gbxLabLinkage.Text = "Bi-Directional Lab Linkage"
        '
        'boxLabCode
        '
        Me.boxLabCode.Location = New System.Drawing.Point(228, 26)
        Me.boxLabCode.Name = "boxLabCode"
        Me.boxLabCode.Size = New System.Drawing.Size(90, 20)
        Me.boxLabCode.TabIndex = 2
        '
        'lblLabName
        '
        Me.lblLabName.AutoSize = True
        Me.lblLabName.Location = New System.Drawing.Point(6, 29)
        Me.lblLabName.Name = "lblLabName"
        Me.lblLabName.Size = New System.Drawing.Size(59, 13)
        Me.lblLabName.TabIndex = 0
        Me.lblLabName.Text = "Lab Name:"
        '
        'lblLabCode
        '
        Me.lblLabCode.AutoSize = True
        Me.lblLabCode.Location = New System.Drawing.Point(169, 29)
        Me.lblLabCode.Name = "lblLabCode"
        Me.lblLabCode.Size = New System.Drawing.Size(56, 13)
        Me.lblLabCode.TabIndex = 0
        Me.lblLabCode.Text = "Lab Code:"
        '
        'boxLabName
        '
        Me.boxLabName.FormattingEnabled = True
        Me.boxLabName.Location = New System.Drawing.Point(66, 26)
        Me.boxLabName.Name = "boxLabName"
        Me.boxLabName.Size = New System.Drawing.Size(93, 21)
        Me.boxLabName.TabIndex = 1
        '
        'frmFreeTextReport
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(522, 421)
        Me.ControlBox = False
        Me.Controls.Add(Me.gbxLabLinkage)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnSave)
        Me.Controls.Add(Me.boxTitle)
        Me.Controls.Add(Me.lblReportTitle)
        Me.Controls.Add(Me.gbxClinical)
        Me.Name = "frmFreeTextReport"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Free Text Report"
        Me.gbxClinical.ResumeLayout(False)
        Me.gbxLabLinkage.ResumeLayout(False)
        Me.gbxLabLinkage.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents boxFreeText As System.Windows.Forms.RichTextBox
    Friend WithEvents boxTitle As System.Windows.Forms.TextBox
    Friend WithEvents lblReportTitle As System.Windows.Forms.Label
    Friend WithEvents gbxClinical As System.Windows.Forms.GroupBox
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents gbxLabLinkage As System.Windows.Forms.GroupBox
    Friend WithEvents boxLabCode As System.Windows.Forms.TextBox
    Friend WithEvents lblLabName As System.Windows.Forms.Label
    Friend WithEvents lblLabCode As System.Windows.Forms.Label
    Friend WithEvents boxLabName As System.Windows.Forms.ComboBox
End Class
