Public Class frmA1C

    ''' <summary>
    ''' Flag of the A1c value against the range shown: "L", "H" or "N" ("" while the value is not
    ''' a number). Save writes it as the third field of the result line.
    ''' </summary>
    Dim Result As String

    Private Sub frmA1C_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The main form stays disabled until Save or Cancel re-enables it.
        frmLabImporter.Enabled = False
        ' The file is lot|exp|lab name|lab code, then Hemoglobin A1c|value|flag, then
        ' Comment|text.
        If System.IO.File.Exists("TempFiles" & frmLabImporter.Instance & "/A1C.tmp") = True Then
            Dim currentRow As String()
            Using MyReader As New Microsoft.VisualBasic.FileIO.TextFieldParser("TempFiles" & frmLabImporter.Instance & "/A1C.tmp")
                MyReader.SetDelimiters("|")
                currentRow = MyReader.ReadFields
                ' LotExp row 16 holds three lots in columns 0, 2 and 4, each expiry in the next column.
                boxLot.Items.AddRange(New Object(2) {frmLabImporter.LotExp(16, 0), frmLabImporter.LotExp(16, 2), frmLabImporter.LotExp(16, 4)})
                boxLot.Text = currentRow(0)
                boxExp.Text = currentRow(1)
                boxLabName.Text = currentRow(2)
                boxLabCode.Text = currentRow(3)
                currentRow = MyReader.ReadFields
                ' TextChanged recomputes the flag; the saved one is not read back.
                boxA1C.Text = currentRow(1)
                currentRow = MyReader.ReadFields
                boxComment.Text = currentRow(1)
                MyReader.Close()
            End Using
            Erase currentRow
        Else
            boxLot.Items.AddRange(New Object(2) {frmLabImporter.LotExp(16, 0), frmLabImporter.LotExp(16, 2), frmLabImporter.LotExp(16, 4)})
            boxLot.Text = frmLabImporter.LotExp(16, 0)
            boxExp.Text = frmLabImporter.LotExp(16, 1)
            ' Yellow marks the value as required and still empty.
            boxA1C.BackColor = Color.Yellow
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
        ' "83036" is what Save writes for a blank code, so it counts as blank here.
        If (boxLabCode.Text = "" Or boxLabCode.Text = "83036") And frmLabImporter.boxOrderID.Text <> "" Then
            boxLabCode.Text = (frmLabImporter.boxOrderID.Text & "-")
            boxLabCode.Select()
            boxLabCode.SelectionStart = boxLabCode.Text.Length
        Else
            boxA1C.Select()
        End If
    End Sub

    Private Sub boxLabName_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles boxLabName.SelectedIndexChanged
        Dim LabInfo As String() = Split(frmLabImporter.OrderedLab(boxLabName.SelectedIndex), "^")
        boxLabCode.Text = LabInfo(0)
        Erase LabInfo
    End Sub

    Private Sub boxLot_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles boxLot.SelectedIndexChanged
        If boxLot.SelectedIndex = 0 Then
            boxExp.Text = frmLabImporter.LotExp(16, 1)
        ElseIf boxLot.SelectedIndex = 1 Then
            boxExp.Text = frmLabImporter.LotExp(16, 3)
        ElseIf boxLot.SelectedIndex = 2 Then
            boxExp.Text = frmLabImporter.LotExp(16, 5)
        End If
    End Sub

    ''' <summary>
    ''' Only digits, control keys such as Backspace, and "." get through.
    ''' </summary>
    Private Sub boxA1C_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles boxA1C.KeyPress
        If Char.IsDigit(e.KeyChar) = False And Char.IsControl(e.KeyChar) = False And e.KeyChar <> "." Then e.Handled = True
    End Sub

    ''' <summary>
    ''' Flags the value against the low-high range in lblRangeA1C, both ends counting as normal.
    ''' A box that is not a number turns yellow.
    ''' </summary>
    Private Sub boxA1C_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles boxA1C.TextChanged
        Dim Range As String() = Split(lblRangeA1C.Text, "-")
        If IsNumeric(boxA1C.Text) = False Then
            lblA1C.ForeColor = Color.Black
            boxA1C.BackColor = Color.Yellow
            Result = ""
        ElseIf CDbl(boxA1C.Text) < CDbl(Range(0)) Then
            lblA1C.ForeColor = Color.Red
            boxA1C.BackColor = Color.White
            Result = "L"
        ElseIf CDbl(boxA1C.Text) > CDbl(Range(1)) Then
            lblA1C.ForeColor = Color.Red
            boxA1C.BackColor = Color.White
            Result = "H"
        Else
            lblA1C.ForeColor = Color.Black
            boxA1C.BackColor = Color.White
            Result = "N"
        End If
        Erase Range
    End Sub

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        ' Nothing is written, and an earlier file is kept, until the value is a number.
        If IsNumeric(boxA1C.Text) = False Then
            MsgBox("Please enter a valid number", MsgBoxStyle.OkOnly, "Data Not Valid")
            Exit Sub
        End If
        If System.IO.File.Exists("TempFiles" & frmLabImporter.Instance & "/A1C.tmp") = True Then
            System.IO.File.Delete("TempFiles" & frmLabImporter.Instance & "/A1C.tmp")
        End If
        ' A blank lab code is never saved; "83036" is stored instead.
        If boxLabCode.Text = "" Then
            boxLabCode.Text = "83036"
        End If
        Dim File1 As New System.IO.StreamWriter("TempFiles" & frmLabImporter.Instance & "/A1C.tmp")
        File1.WriteLine(boxLot.Text & "|" & boxExp.Text & "|" & boxLabName.Text & "|" & boxLabCode.Text)
        ' The export also uses this name as the OBR-4 test name.
        File1.WriteLine("Hemoglobin A1c|" & boxA1C.Text & "|" & Result)
        File1.WriteLine("Comment|" & frmLabImporter.OneLine(boxComment.Text))
        File1.Close()

        frmLabImporter.ckbx16.Checked = True
        frmLabImporter.Enabled = True
        Me.Close()
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        ' The tick follows whether a saved file exists, so an earlier save stays marked.
        If System.IO.File.Exists("TempFiles" & frmLabImporter.Instance & "/A1C.tmp") = False Then
            frmLabImporter.ckbx16.Checked = False
        Else
            frmLabImporter.ckbx16.Checked = True
        End If
        frmLabImporter.Enabled = True
        Me.Close()
    End Sub

    Private Sub AboutToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AboutToolStripMenuItem.Click
        If System.IO.File.Exists("A1C.pdf") = False Then
            MsgBox("Please download the product inserts from www.labsoftware.example/LabImporterPro", vbOKOnly, "File Not Found - " & "A1C.pdf")
            Exit Sub
        End If

        System.Diagnostics.Process.Start("A1C.pdf")
    End Sub

    Private Sub btnPrintResult_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrintResult.Click
        frmPrintPreview.boxPrintPreview.Clear()
        frmPrintPreview.boxPrintPreview.Text = ("Hemoglobin A1c" & vbCrLf & vbCrLf)
        frmPrintPreview.boxPrintPreview.Text += ("ID:" & frmLabImporter.boxPatientID.Text & " - " & frmLabImporter.boxFName.Text & " " & frmLabImporter.boxLName.Text & vbCrLf & vbCrLf)
        frmPrintPreview.boxPrintPreview.Text += ("HbA1c: " & boxA1C.Text & " % (" & lblRangeA1C.Text & ")" & vbCrLf)
        frmPrintPreview.boxPrintPreview.Text = (vbCrLf & frmPrintPreview.boxPrintPreview.Text & lblLot.Text & " " & boxLot.Text & vbCrLf)
        frmPrintPreview.boxPrintPreview.Text += (lblExp.Text & " " & boxExp.Text)
        frmPrintPreview.Show()
        frmPrintPreview.boxPrintPreview.Clear()
        frmPrintPreview.Close()
    End Sub
End Class
