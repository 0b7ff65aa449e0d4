' Edits a free-text report and saves it to a per-instance TempFiles folder. On load it restores
' the title, lab name and lab code from a pipe-delimited .tmp file and the body from a plain-text
' .txt file, then fills the lab-name list from the main form's settings. The main form is disabled
' while this form is open. Save and Cancel both re-enable it and set ckbx25. Empty title and body
' boxes are shown in yellow, matching the checks Save makes.
Option Explicit On
Option Compare Binary
Imports System.IO
Imports Microsoft.VisualBasic.FileIO.TextFieldParser
Imports System.Math
Imports System.DateTime

Public Class frmFreeTextReport
    Private Sub frmFreeTextReport_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'disable main form
        frmLabImporter.Enabled = False


        'check for previous entries
        If IO.File.Exists("TempFiles" & frmLabImporter.Instance & "/FreeTextReport.tmp") Then
            ' The .tmp file holds one line, title|labname|labcode, written by btnSave_Click; only
            ' that first row is read.
            Using MyTempReader As New FileIO.TextFieldParser("TempFiles" & frmLabImporter.Instance & "/FreeTextReport.tmp")
                MyTempReader.TextFieldType = FileIO.FieldType.Delimited
                MyTempReader.SetDelimiters("|")
                Dim currentRow As String()
                currentRow = MyTempReader.ReadFields()
                ' Fields are taken by position in the same order that btnSave_Click writes them.
                boxTitle.Text = currentRow(0)
                boxLabName.Text = currentRow(1)
                boxLabCode.Text = currentRow(2)
                MyTempReader.Close()
                currentRow = Nothing
            End Using

        Else
            boxTitle.BackColor = Color.Yellow
        End If
        If IO.File.Exists("TempFiles" & frmLabImporter.Instance & "/FreeTextReport.txt") Then
            boxFreeText.LoadFile("TempFiles" & frmLabImporter.Instance & "/FreeTextReport.txt", RichTextBoxStreamType.PlainText)
        Else
            boxFreeText.BackColor = Color.Yellow
        End If


        ' load lab names in box
        Dim i As Integer = 0
        Dim labSplit As String()
        ' Scans Settings(10, 0) through Settings(10, 30), which is 31 slots, skipping empty ones.
        ' Each entry is split on "^" and its second part is listed, so "A^B" adds "B".
        Do Until i > 30
            If Not frmLabImporter.Settings(10, i) = "" Then
                labSplit = Split(frmLabImporter.Settings(10, i), "^")
                boxLabName.Items.Add(labSplit(1))
            End If
            i = i + 1
        Loop
        labSplit = Nothing
        ' The blank item comes after every lab name, so it takes the last index in the list.
        boxLabName.Items.Add("")
        boxLabName.SelectedIndex = -1

        ' set order # as starting point on lab code
        If (boxLabCode.Text = "" Or boxLabCode.Text = "Report") And (Not frmLabImporter.boxOrderID.Text = "") Then
            boxLabCode.Text = frmLabImporter.boxOrderID.Text & "-"
            boxLabCode.Select()
            boxLabCode.SelectionStart = boxLabCode.Text.Length
        Else
            boxTitle.Select()
        End If

    End Sub
    Private Sub boxLabName_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles boxLabName.SelectedIndexChanged
        ' The selected list position indexes OrderedLab directly, and the part before "^" becomes
        ' the lab code. This relies on OrderedLab sharing the list's item order.
        Dim splitter As String() = Split(frmLabImporter.OrderedLab(boxLabName.SelectedIndex), "^")
        boxLabCode.Text = splitter(0)
        splitter = Nothing
    End Sub

    Private Sub boxFreeText_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles boxFreeText.DoubleClick
        ' The large editor receives a copy of the body text along with a caption and Section 5.
        frmLargeEdit.BoxEdit.Text = boxFreeText.Text
        frmLargeEdit.Text = "Free Text Report"
        frmLargeEdit.Section = 5
        frmLargeEdit.Show()
    End Sub

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        ' check entry
        If boxTitle.Text = "" Then
            MsgBox("Please enter a report title", MsgBoxStyle.OkOnly, "No Report Title")
            boxTitle.Select()
        ElseIf boxFreeText.Text = "" Then
            MsgBox("Please enter some report text", MsgBoxStyle.OkOnly, "No Report Text")
            boxFreeText.Select()
        Else
            ' The default "Report" is treated like empty on the next load, so an order ID can
            ' replace it.
            If boxLabCode.Text = "" Then
                boxLabCode.Text = "Report"
            End If
            ' write det2 to temp file
            Dim tempwriter As New StreamWriter("TempFiles" & frmLabImporter.Instance & "/FreeTextReport.tmp")
            tempwriter.WriteLine(boxTitle.Text & "|" & boxLabName.Text & "|" & boxLabCode.Text)
            tempwriter.Close()

            ' write report to file
            boxFreeText.SaveFile("TempFiles" & frmLabImporter.Instance & "/FreeTextReport.txt", RichTextBoxStreamType.PlainText)

            'reset main form
            frmLabImporter.ckbx25.Checked = True
            ' The main form is re-enabled only after both files are written.
            frmLabImporter.Enabled = True

            ' close report form
            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' Nothing is written here. ckbx25 stays checked only if an earlier save left the .tmp file
    ''' behind.
    ''' </summary>
    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        'reset main form
        If Not IO.File.Exists("TempFiles" & frmLabImporter.Instance & "/FreeTextReport.tmp") Then
            frmLabImporter.ckbx25.Checked = False
        Else
            frmLabImporter.ckbx25.Checked = True
        End If
        frmLabImporter.Enabled = True

        ' close report form
        Me.Close()
    End Sub

    Private Sub boxTitle_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles boxTitle.TextChanged
        If boxTitle.Text = "" Then
            boxTitle.BackColor = Color.Yellow
        Else
            boxTitle.BackColor = Color.White
        End If
    End Sub
    Private Sub boxFreeText_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles boxFreeText.TextChanged
        If boxFreeText.Text = "" Then
            boxFreeText.BackColor = Color.Yellow
        Else
            boxFreeText.BackColor = Color.White
        End If
    End Sub

End Class
