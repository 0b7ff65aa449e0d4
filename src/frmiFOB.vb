Public Class frmiFOB

    ''' <summary>
    ''' Flag written as the third field of the result line: "A" when POSITIVE, otherwise "N".
    ''' </summary>
    Dim Result As String

    Private Sub frmiFOB_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The main form stays disabled until Save or Cancel re-enables it.
        frmLabImporter.Enabled = False
        Dim CB As Integer
        ' The file is read back in the layout btnSave writes: lot|exp|lab name|lab code, the
        ' result line, then Comment|text.
        If System.IO.File.Exists("TempFiles" & frmLabImporter.Instance & "/iFOB.tmp") = True Then
            Dim currentRow As String()
            Using MyReader As New Microsoft.VisualBasic.FileIO.TextFieldParser("TempFiles" & frmLabImporter.Instance & "/iFOB.tmp")
                MyReader.SetDelimiters("|")
                currentRow = MyReader.ReadFields
                ' LotExp row 24 holds three lots in columns 0, 2 and 4, each expiry in the next column.
                boxLot.Items.AddRange(New Object(2) {frmLabImporter.LotExp(24, 0), frmLabImporter.LotExp(24, 2), frmLabImporter.LotExp(24, 4)})
                boxLot.Text = currentRow(0)
                boxExp.Text = currentRow(1)
                boxLabName.Text = currentRow(2)
                boxLabCode.Text = currentRow(3)
                currentRow = MyReader.ReadFields
                ' A saved "N" selects NEGATIVE (index 1), anything else POSITIVE (index 0).
                If currentRow(2) = "N" Then
                    CB = 1
                Else
                    CB = 0
                End If
                currentRow = MyReader.ReadFields
                boxComment.Text = currentRow(1)
                MyReader.Close()
            End Using
            Erase currentRow
        Else
            boxLot.Items.AddRange(New Object(2) {frmLabImporter.LotExp(24, 0), frmLabImporter.LotExp(24, 2), frmLabImporter.LotExp(24, 4)})
            boxLot.Text = frmLabImporter.LotExp(24, 0)
            boxExp.Text = frmLabImporter.LotExp(24, 1)
            CB = 1
            Result = "N"
        End If

        Dim PN(1) As String
        PN(0) = "POSITIVE"
        PN(1) = "NEGATIVE"
        cbxResult.Items.AddRange(PN)
        ' Setting SelectedIndex raises cbxResult_SelectedIndexChanged, which sets Result.
        cbxResult.SelectedIndex = CB
        Erase PN

        Dim LabInfo As String()
        For i As Integer = 0 To 30
            If frmLabImporter.Settings(10, i) <> "" Then
                LabInfo = Split(frmLabImporter.Settings(10, i), "^")
                boxLabName.Items.Add(LabInfo(1))
            End If
        Next
        Erase LabInfo
        boxLabName.Items.Add("")
        boxLabName.SelectedIndex = -1
        ' "82274" is what Save writes for a blank code, so it counts as blank here.
        If (boxLabCode.Text = "" Or boxLabCode.Text = "82274") And frmLabImporter.boxOrderID.Text <> "" Then
            boxLabCode.Text = (frmLabImporter.boxOrderID.Text & "-")
            boxLabCode.Select()
            boxLabCode.SelectionStart = boxLabCode.Text.Length
        Else
            cbxResult.Select()
        End If

    End Sub

    Private Sub boxLabName_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles boxLabName.SelectedIndexChanged
        Dim LabInfo As String() = Split(frmLabImporter.Settings(10, boxLabName.SelectedIndex), "^")
        boxLabCode.Text = LabInfo(0)
        Erase LabInfo
    End Sub

    Private Sub boxLot_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles boxLot.SelectedIndexChanged
        If boxLot.SelectedIndex = 0 Then
            boxExp.Text = frmLabImporter.LotExp(24, 1)
        ElseIf boxLot.SelectedIndex = 1 Then
            boxExp.Text = frmLabImporter.LotExp(24, 3)
        ElseIf boxLot.SelectedIndex = 2 Then
            boxExp.Text = frmLabImporter.LotExp(24, 5)
        End If
    End Sub

    Private Sub cbxResult_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbxResult.SelectedIndexChanged
        If cbxResult.Text = "POSITIVE" Then
            lblResult.ForeColor = Color.Red
            Result = "A"
        Else
            lblResult.ForeColor = Color.Black
            Result = "N"
        End If
    End Sub

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        If System.IO.File.Exists("TempFiles" & frmLabImporter.Instance & "/iFOB.tmp") = True Then
            System.IO.File.Delete("TempFiles" & frmLabImporter.Instance & "/iFOB.tmp")
        End If
        ' A blank lab code is never saved; "82274" is stored instead.
        If boxLabCode.Text = "" Then
            boxLabCode.Text = "82274"
        End If
        Dim File1 As New System.IO.StreamWriter("TempFiles" & frmLabImporter.Instance & "/iFOB.tmp")
        File1.WriteLine(boxLot.Text & "|" & boxExp.Text & "|" & boxLabName.Text & "|" & boxLabCode.Text)
        File1.WriteLine("iFOB|" & cbxResult.Text & "|" & Result)
        File1.WriteLine("Comment|" & boxComment.Text)
        File1.Close()

        ' Marks this test as recorded on the main screen.
        frmLabImporter.ckbx24.Checked = True

        frmLabImporter.Enabled = True
        Me.Close()
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        ' The tick follows whether a saved file exists, so an earlier save stays marked.
        If System.IO.File.Exists("TempFiles" & frmLabImporter.Instance & "/iFOB.tmp") = False Then
            frmLabImporter.ckbx24.Checked = False
        Else
            frmLabImporter.ckbx24.Checked = True
        End If

        frmLabImporter.Enabled = True
        Me.Close()
    End Sub

    Private Sub AboutToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AboutToolStripMenuItem.Click
        If System.IO.File.Exists("iFOB.pdf") = False Then
            MsgBox("Please download the product inserts from www.labsoftware.example/LabImporterPro", vbOKOnly, "File Not Found - " & "iFOB.pdf")
            Exit Sub
        End If

        System.Diagnostics.Process.Start("iFOB.pdf")
    End Sub

    Private Sub btnPrintResult_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrintResult.Click
        frmPrintPreview.boxPrintPreview.Clear()
        frmPrintPreview.boxPrintPreview.Text = ("iFOB Test" & vbCrLf & vbCrLf)
        frmPrintPreview.boxPrintPreview.Text += ("ID:" & frmLabImporter.boxPatientID.Text & " - " & frmLabImporter.boxFName.Text & " " & frmLabImporter.boxLName.Text & vbCrLf & vbCrLf)
        frmPrintPreview.boxPrintPreview.Text += (lblResult.Text & ": " & cbxResult.Text & vbCrLf)
        frmPrintPreview.boxPrintPreview.Text = (vbCrLf & frmPrintPreview.boxPrintPreview.Text & lblLot.Text & " " & boxLot.Text & vbCrLf)
        frmPrintPreview.boxPrintPreview.Text += (lblExp.Text & " " & boxExp.Text)
        frmPrintPreview.Show()
        frmPrintPreview.boxPrintPreview.Clear()
        frmPrintPreview.Close()
    End Sub
End Class
