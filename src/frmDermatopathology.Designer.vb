<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmDermatopathology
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
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.gbxLabLinkage = New System.Windows.Forms.GroupBox()
        Me.boxLabCode = New System.Windows.Forms.TextBox()
        Me.lblLabName = New System.Windows.Forms.Label()
        Me.lblLabCode = New System.Windows.Forms.Label()
        Me.boxLabName = New System.Windows.Forms.ComboBox()
        Me.lblSpecimenNumber = New System.Windows.Forms.Label()
        Me.boxSpecimenNumber = New System.Windows.Forms.TextBox()
        Me.lblSite = New System.Windows.Forms.Label()
        Me.boxSite = New System.Windows.Forms.TextBox()
        Me.lblICD9 = New System.Windows.Forms.Label()
        Me.boxICD9 = New System.Windows.Forms.TextBox()
        Me.lblMeasurement = New System.Windows.Forms.Label()
        Me.boxMeasurement = New System.Windows.Forms.TextBox()
        Me.lblMM = New System.Windows.Forms.Label()
        Me.gbxClinical = New System.Windows.Forms.GroupBox()
        Me.boxClinical = New System.Windows.Forms.RichTextBox()
        Me.gbxDiagnosis = New System.Windows.Forms.GroupBox()
        Me.boxDiagnosis = New System.Windows.Forms.RichTextBox()
        Me.gbxGrossDescription = New System.Windows.Forms.GroupBox()
        Me.boxGrossDescription = New System.Windows.Forms.RichTextBox()
        Me.gbxMicroDescription = New System.Windows.Forms.GroupBox()
        Me.boxMicroDescription = New System.Windows.Forms.RichTextBox()
        Me.gbxComment = New System.Windows.Forms.GroupBox()
        Me.boxComment = New System.Windows.Forms.RichTextBox()
        Me.btnSave = New System.Windows.Forms.Button()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.gbxLabLinkage.SuspendLayout()
        Me.gbxClinical.SuspendLayout()
        Me.gbxDiagnosis.SuspendLayout()
        Me.gbxGrossDescription.SuspendLayout()
        Me.gbxMicroDescription.SuspendLayout()
        Me.gbxComment.SuspendLayout()
        Me.SuspendLayout()
        '
        'gbxLabLinkage
        '
        Me.gbxLabLinkage.Controls.Add(Me.boxLabCode)
        Me.gbxLabLinkage.Controls.Add(Me.lblLabName)
        Me.gbxLabLinkage.Controls.Add(Me.lblLabCode)
        Me.gbxLabLinkage.Controls.Add(Me.boxLabName)
        Me.gbxLabLinkage.Location = New System.Drawing.Point(148, 12)
        Me.gbxLabLinkage.Name = "gbxLabLinkage"
        Me.gbxLabLinkage.Size = New System.Drawing.Size(328, 59)
        Me.gbxLabLinkage.TabIndex = 0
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
        'lblSpecimenNumber
        '
        Me.lblSpecimenNumber.AutoSize = True
        Me.lblSpecimenNumber.Location = New System.Drawing.Point(12, 88)
        Me.lblSpecimenNumber.Name = "lblSpecimenNumber"
        Me.lblSpecimenNumber.Size = New System.Drawing.Size(95, 13)
        Me.lblSpecimenNumber.TabIndex = 0
        Me.lblSpecimenNumber.Text = "Specimen Number:"
        '
        'boxSpecimenNumber
        '
        Me.boxSpecimenNumber.Location = New System.Drawing.Point(113, 85)
        Me.boxSpecimenNumber.Name = "boxSpecimenNumber"
        Me.boxSpecimenNumber.Size = New System.Drawing.Size(180, 20)
        Me.boxSpecimenNumber.TabIndex = 3
        '
        'lblSite
        '
        Me.lblSite.AutoSize = True
        Me.lblSite.Location = New System.Drawing.Point(79, 117)
        Me.lblSite.Name = "lblSite"
        Me.lblSite.Size = New System.Drawing.Size(28, 13)
        Me.lblSite.TabIndex = 0
        Me.lblSite.Text = "Site:"
        '
        'boxSite
        '
        Me.boxSite.Location = New System.Drawing.Point(113, 114)
        Me.boxSite.Name = "boxSite"
        Me.boxSite.Size = New System.Drawing.Size(180, 20)
        Me.boxSite.TabIndex = 4
        '
        'lblICD9
        '
        Me.lblICD9.AutoSize = True
        Me.lblICD9.Location = New System.Drawing.Point(339, 88)
        Me.lblICD9.Name = "lblICD9"
        Me.lblICD9.Size = New System.Drawing.Size(66, 13)
        Me.lblICD9.TabIndex = 0
        Me.lblICD9.Text = "ICD 9 Code:"
        '
        'boxICD9
        '
        Me.boxICD9.Location = New System.Drawing.Point(411, 85)
        Me.boxICD9.Name = "boxICD9"
        Me.boxICD9.Size = New System.Drawing.Size(100, 20)
        Me.boxICD9.TabIndex = 5
        '
        'lblMeasurement
        '
        Me.lblMeasurement.AutoSize = True
        Me.lblMeasurement.Location = New System.Drawing.Point(331, 117)
        Me.lblMeasurement.Name = "lblMeasurement"
        Me.lblMeasurement.Size = New System.Drawing.Size(74, 13)
        Me.lblMeasurement.TabIndex = 0
        Me.lblMeasurement.Text = "Measurement:"
        '
        'boxMeasurement
        '
        Me.boxMeasurement.Location = New System.Drawing.Point(411, 114)
        Me.boxMeasurement.Name = "boxMeasurement"
        Me.boxMeasurement.Size = New System.Drawing.Size(100, 20)
        Me.boxMeasurement.TabIndex = 6
        Me.ToolTip1.SetToolTip(Me.boxMeasurement, "Size of the specimen in mm")
        '
        'lblMM
        '
        Me.lblMM.AutoSize = True
        Me.lblMM.Location = New System.Drawing.Point(517, 117)
        Me.lblMM.Name = "lblMM"
        Me.lblMM.Size = New System.Drawing.Size(23, 13)
        Me.lblMM.TabIndex = 0
        Me.lblMM.Text = "mm"
        '
        'gbxClinical
        '
        Me.gbxClinical.Controls.Add(Me.boxClinical)
        Me.gbxClinical.Location = New System.Drawing.Point(12, 150)
        Me.gbxClinical.Name = "gbxClinical"
        Me.gbxClinical.Size = New System.Drawing.Size(600, 95)
        Me.gbxClinical.TabIndex = 7
        Me.gbxClinical.TabStop = False
        Me.gbxClinical.Text = "Clinical Information"
        '
        'boxClinical
        '
        Me.boxClinical.Location = New System.Drawing.Point(6, 19)
        Me.boxClinical.Name = "boxClinical"
        Me.boxClinical.Size = New System.Drawing.Size(588, 70)
        Me.boxClinical.TabIndex = 0
        Me.boxClinical.Text = ""
        Me.ToolTip1.SetToolTip(Me.boxClinical, "Double click to open a larger window.")
        '
        'gbxDiagnosis
        '
        Me.gbxDiagnosis.Controls.Add(Me.boxDiagnosis)
        Me.gbxDiagnosis.Location = New System.Drawing.Point(12, 250)
        Me.gbxDiagnosis.Name = "gbxDiagnosis"
        Me.gbxDiagnosis.Size = New System.Drawing.Size(600, 95)
        Me.gbxDiagnosis.TabIndex = 8
        Me.gbxDiagnosis.TabStop = False
        Me.gbxDiagnosis.Text = "Diagnosis"
        '
        'boxDiagnosis
        '
        Me.boxDiagnosis.Location = New System.Drawing.Point(6, 19)
        Me.boxDiagnosis.Name = "boxDiagnosis"
        Me.boxDiagnosis.Size = New System.Drawing.Size(588, 70)
        Me.boxDiagnosis.TabIndex = 0
        Me.boxDiagnosis.Text = ""
        Me.ToolTip1.SetToolTip(Me.boxDiagnosis, "Double click to open a larger window.")
        '
        'gbxGrossDescription
        '
        Me.gbxGrossDescription.Controls.Add(Me.boxGrossDescription)
        Me.gbxGrossDescription.Location = New System.Drawing.Point(12, 350)
        Me.gbxGrossDescription.Name = "gbxGrossDescription"
        Me.gbxGrossDescription.Size = New System.Drawing.Size(600, 95)
        Me.gbxGrossDescription.TabIndex = 9
        Me.gbxGrossDescription.TabStop = False
        Me.gbxGrossDescription.Text = "Gross Description"
        '
        'boxGrossDescription
        '
        Me.boxGrossDescription.Location = New System.Drawing.Point(6, 19)
        Me.boxGrossDescription.Name = "boxGrossDescription"
        Me.boxGrossDescription.Size = New System.Drawing.Size(588, 70)
        Me.boxGrossDescription.TabIndex = 0
        Me.boxGrossDescription.Text = ""
        Me.ToolTip1.SetToolTip(Me.boxGrossDescription, "Double click to open a larger window.")
        '
        'gbxMicroDescription
        '
        Me.gbxMicroDescription.Controls.Add(Me.boxMicroDescription)
        Me.gbxMicroDescription.Location = New System.Drawing.Point(12, 450)
        Me.gbxMicroDescription.Name = "gbxMicroDescription"
        Me.gbxMicroDescription.Size = New System.Drawing.Size(600, 95)
        Me.gbxMicroDescription.TabIndex = 10
        Me.gbxMicroDescription.TabStop = False
        Me.gbxMicroDescription.Text = "Micro Description"
        '
        'boxMicroDescription
        '
        Me.boxMicroDescription.Location = New System.Drawing.Point(6, 19)
        Me.boxMicroDescription.Name = "boxMicroDescription"
        Me.boxMicroDescription.Size = New System.Drawing.Size(588, 70)
        Me.boxMicroDescription.TabIndex = 0
        Me.boxMicroDescription.Text = ""
        Me.ToolTip1.SetToolTip(Me.boxMicroDescription, "Double click to open a larger window.")
        '
        'gbxComment
        '
        Me.gbxComment.Controls.Add(Me.boxComment)
        Me.gbxComment.Location = New System.Drawing.Point(12, 550)
        Me.gbxComment.Name = "gbxComment"
        Me.gbxComment.Size = New System.Drawing.Size(600, 95)
        Me.gbxComment.TabIndex = 11
        Me.gbxComment.TabStop = False
        Me.gbxComment.Text = "Comment"
        '
        'boxComment
        '
        Me.boxComment.Location = New System.Drawing.Point(6, 19)
        Me.boxComment.Name = "boxComment"
        Me.boxComment.Size = New System.Drawing.Size(588, 70)
        Me.boxComment.TabIndex = 0
        Me.boxComment.Text = ""
        Me.ToolTip1.SetToolTip(Me.boxComment, "Double click to open a larger window.")
        '
        'btnSave
        '
        Me.btnSave.Location = New System.Drawing.Point(218, 660)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(75, 23)
        Me.btnSave.TabIndex = 12
        Me.btnSave.Text = "Save"
        Me.btnSave.UseVisualStyleBackColor = True
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(331, 660)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 23)
        Me.btnCancel.TabIndex = 13
        Me.btnCancel.Text = "Cancel"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'frmDermatopathology
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(624, 695)
        Me.ControlBox = False
        Me.Controls.Add(Me.gbxLabLinkage)
        Me.Controls.Add(Me.lblSpecimenNumber)
        Me.Controls.Add(Me.boxSpecimenNumber)
        Me.Controls.Add(Me.lblSite)
        Me.Controls.Add(Me.boxSite)
        Me.Controls.Add(Me.lblICD9)
        Me.Controls.Add(Me.boxICD9)
        Me.Controls.Add(Me.lblMeasurement)
        Me.Controls.Add(Me.boxMeasurement)
        Me.Controls.Add(Me.lblMM)
        Me.Controls.Add(Me.gbxClinical)
        Me.Controls.Add(Me.gbxDiagnosis)
        Me.Controls.Add(Me.gbxGrossDescription)
        Me.Controls.Add(Me.gbxMicroDescription)
        Me.Controls.Add(Me.gbxComment)
        Me.Controls.Add(Me.btnSave)
        Me.Controls.Add(Me.btnCancel)
        Me.Name = "frmDermatopathology"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Dermatopathology"
        Me.gbxLabLinkage.ResumeLayout(False)
        Me.gbxLabLinkage.PerformLayout()
        Me.gbxClinical.ResumeLayout(False)
        Me.gbxDiagnosis.ResumeLayout(False)
        Me.gbxGrossDescription.ResumeLayout(False)
        Me.gbxMicroDescription.ResumeLayout(False)
        Me.gbxComment.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents gbxLabLinkage As System.Windows.Forms.GroupBox
    Friend WithEvents boxLabCode As System.Windows.Forms.TextBox
    Friend WithEvents lblLabName As System.Windows.Forms.Label
    Friend WithEvents lblLabCode As System.Windows.Forms.Label
    Friend WithEvents boxLabName As System.Windows.Forms.ComboBox
    Friend WithEvents lblSpecimenNumber As System.Windows.Forms.Label
    Friend WithEvents boxSpecimenNumber As System.Windows.Forms.TextBox
    Friend WithEvents lblSite As System.Windows.Forms.Label
    Friend WithEvents boxSite As System.Windows.Forms.TextBox
    Friend WithEvents lblICD9 As System.Windows.Forms.Label
    Friend WithEvents boxICD9 As System.Windows.Forms.TextBox
    Friend WithEvents lblMeasurement As System.Windows.Forms.Label
    Friend WithEvents boxMeasurement As System.Windows.Forms.TextBox
    Friend WithEvents lblMM As System.Windows.Forms.Label
    Friend WithEvents gbxClinical As System.Windows.Forms.GroupBox
    Friend WithEvents boxClinical As System.Windows.Forms.RichTextBox
    Friend WithEvents gbxDiagnosis As System.Windows.Forms.GroupBox
    Friend WithEvents boxDiagnosis As System.Windows.Forms.RichTextBox
    Friend WithEvents gbxGrossDescription As System.Windows.Forms.GroupBox
    Friend WithEvents boxGrossDescription As System.Windows.Forms.RichTextBox
    Friend WithEvents gbxMicroDescription As System.Windows.Forms.GroupBox
    Friend WithEvents boxMicroDescription As System.Windows.Forms.RichTextBox
    Friend WithEvents gbxComment As System.Windows.Forms.GroupBox
    Friend WithEvents boxComment As System.Windows.Forms.RichTextBox
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
End Class
