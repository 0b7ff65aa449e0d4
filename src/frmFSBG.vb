Public Class frmFSBG

    ''' <summary>
    ''' Flag of the glucose value against the range shown: "L", "H" or "N" ("" while the value is
    ''' not a number). Save writes it as the fifth field of the glucose line.
    ''' </summary>
    Dim Result As String

    Private Sub frmFSBG_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The main form stays disabled until Save or Cancel re-enables it.
        frmLabImporter.Enabled = False
        ' Index 0 is YES: Save writes the index as the fasting code, which the export reads as
        ' 0 = fasting.
        cbxFasting.Items.AddRange(New String() {"YES", "NO"})
        ' The file is lot|exp|lab name|lab code, then Glucose|value|fasting|range|flag, then
        ' Comment|text.
        If System.IO.File.Exists("TempFiles" & frmLabImporter.Instance & "/FSBG.tmp") = True Then
            Dim currentRow As String()
            Using MyReader As New Microsoft.VisualBasic.FileIO.TextFieldParser("TempFiles" & frmLabImporter.Instance & "/FSBG.tmp")
                MyReader.SetDelimiters("|")
                currentRow = MyReader.ReadFields
                ' LotExp row 7 holds three lots in columns 0, 2 and 4, each expiry in the next column.
                boxLot.Items.AddRange(New Object(2) {frmLabImporter.LotExp(7, 0), frmLabImporter.LotExp(7, 2), frmLabImporter.LotExp(7, 4)})
                boxLot.Text = currentRow(0)
                boxExp.Text = currentRow(1)
                boxLabName.Text = currentRow(2)
                boxLabCode.Text = currentRow(3)
                currentRow = MyReader.ReadFields
                ' Fasting first, so the value is flagged against the right range.
                cbxFasting.SelectedIndex = CInt(currentRow(2))
                boxGlucose.Text = currentRow(1)
                currentRow = MyReader.ReadFields
                boxComment.Text = currentRow(1)
                MyReader.Close()
            End Using
            Erase currentRow
        Else
            boxLot.Items.AddRange(New Object(2) {frmLabImporter.LotExp(7, 0), frmLabImporter.LotExp(7, 2), frmLabImporter.LotExp(7, 4)})
            boxLot.Text = frmLabImporter.LotExp(7, 0)
            boxExp.Text = frmLabImporter.LotExp(7, 1)
            cbxFasting.SelectedIndex = 0
        End If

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
        ' "82962" is what Save writes for a blank code, so it counts as blank here.
        If (boxLabCode.Text = "" Or boxLabCode.Text = "82962") And frmLabImporter.boxOrderID.Text <> "" Then
            boxLabCode.Text = (frmLabImporter.boxOrderID.Text & "-")
            boxLabCode.Select()
            boxLabCode.SelectionStart = boxLabCode.Text.Length
        Else
            boxGlucose.Select()
        End If
    End Sub

    Private Sub boxLabName_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles boxLabName.SelectedIndexChanged
        Dim LabInfo As String() = Split(frmLabImporter.OrderedLab(boxLabName.SelectedIndex), "^")
        boxLabCode.Text = LabInfo(0)
        Erase LabInfo
    End Sub

    Private Sub boxLot_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles boxLot.SelectedIndexChanged
        If boxLot.SelectedIndex = 0 Then
            boxExp.Text = frmLabImporter.LotExp(7, 1)
        ElseIf boxLot.SelectedIndex = 1 Then
            boxExp.Text = frmLabImporter.LotExp(7, 3)
        ElseIf boxLot.SelectedIndex = 2 Then
            boxExp.Text = frmLabImporter.LotExp(7, 5)
        End If
    End Sub

    Private Sub cbxFasting_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbxFasting.SelectedIndexChanged
        If cbxFasting.SelectedIndex = 0 Then
            lblRange.Text = "70-99"
        Else
            lblRange.Text = "70-139"
        End If
        FlagGlucose()
    End Sub

    ''' <summary>
    ''' Only digits, control keys such as Backspace, and "." get through.
    ''' </summary>
    Private Sub boxGlucose_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles boxGlucose.KeyPress
        If Char.IsDigit(e.KeyChar) = False And Char.IsControl(e.KeyChar) = False And e.KeyChar <> "." Then e.Handled = True
    End Sub

    Private Sub boxGlucose_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles boxGlucose.TextChanged
        FlagGlucose()
    End Sub

    ''' <summary>
    ''' Flags the value against the low-high range in lblRange, both ends counting as normal.
    ''' A box that is not a number turns yellow.
    ''' </summary>
    Private Sub FlagGlucose()
        Dim Range As String() = Split(lblRange.Text, "-")
        If IsNumeric(boxGlucose.Text) = False Then
            lblGlucose.ForeColor = Color.Black
            boxGlucose.BackColor = Color.Yellow
            Result = ""
        ElseIf CDbl(boxGlucose.Text) < CDbl(Range(0)) Then
            lblGlucose.ForeColor = Color.Red
            boxGlucose.BackColor = Color.White
            Result = "L"
        ElseIf CDbl(boxGlucose.Text) > CDbl(Range(1)) Then
            lblGlucose.ForeColor = Color.Red
            boxGlucose.BackColor = Color.White
            Result = "H"
        Else
            lblGlucose.ForeColor = Color.Black
            boxGlucose.BackColor = Color.White
            Result = "N"
        End If
        Erase Range
    End Sub

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        ' Nothing is written, and an earlier file is kept, until the value is a number.
        If IsNumeric(boxGlucose.Text) = False Then
            MsgBox("Please enter a valid number", MsgBoxStyle.OkOnly, "Data Not Valid")
            Exit Sub
        End If
        If System.IO.File.Exists("TempFiles" & frmLabImporter.Instance & "/FSBG.tmp") = True Then
            System.IO.File.Delete("TempFiles" & frmLabImporter.Instance & "/FSBG.tmp")
        End If
        ' A blank lab code is never saved; "82962" is stored instead.
        If boxLabCode.Text = "" Then
            boxLabCode.Text = "82962"
        End If
        Dim File1 As New System.IO.StreamWriter("TempFiles" & frmLabImporter.Instance & "/FSBG.tmp")
        File1.WriteLine(boxLot.Text & "|" & boxExp.Text & "|" & boxLabName.Text & "|" & boxLabCode.Text)
        File1.WriteLine("Glucose|" & boxGlucose.Text & "|" & cbxFasting.SelectedIndex & "|" & lblRange.Text & "|" & Result)
        File1.WriteLine("Comment|" & frmLabImporter.OneLine(boxComment.Text))
        File1.Close()

        frmLabImporter.ckbx7.Checked = True
        frmLabImporter.Enabled = True
        Me.Close()
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        ' The tick follows whether a saved file exists, so an earlier save stays marked.
        If System.IO.File.Exists("TempFiles" & frmLabImporter.Instance & "/FSBG.tmp") = False Then
            frmLabImporter.ckbx7.Checked = False
        Else
            frmLabImporter.ckbx7.Checked = True
        End If
        frmLabImporter.Enabled = True
        Me.Close()
    End Sub

    Private Sub AboutToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AboutToolStripMenuItem.Click
        If System.IO.File.Exists("FSBG.pdf") = False Then
            MsgBox("Please download the product inserts from www.labsoftware.example/LabImporterPro", vbOKOnly, "File Not Found - " & "FSBG.pdf")
            Exit Sub
        End If

        System.Diagnostics.Process.Start("FSBG.pdf")
    End Sub

    Private Sub btnPrintResult_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrintResult.Click
        frmPrintPreview.boxPrintPreview.Clear()
        frmPrintPreview.boxPrintPreview.Text = ("Fingerstick Blood Glucose" & vbCrLf & vbCrLf)
        frmPrintPreview.boxPrintPreview.Text += ("ID:" & frmLabImporter.boxPatientID.Text & " - " & frmLabImporter.boxFName.Text & " " & frmLabImporter.boxLName.Text & vbCrLf & vbCrLf)
        frmPrintPreview.boxPrintPreview.Text += ("Glucose: " & boxGlucose.Text & " mg/dL (" & lblRange.Text & ")" & vbCrLf)
        frmPrintPreview.boxPrintPreview.Text += ("Fasting: " & cbxFasting.Text & vbCrLf)
        frmPrintPreview.boxPrintPreview.Text = (vbCrLf & frmPrintPreview.boxPrintPreview.Text & lblLot.Text & " " & boxLot.Text & vbCrLf)
        frmPrintPreview.boxPrintPreview.Text += (lblExp.Text & " " & boxExp.Text)
        frmPrintPreview.Show()
        frmPrintPreview.boxPrintPreview.Clear()
        frmPrintPreview.Close()
    End Sub
End Class
