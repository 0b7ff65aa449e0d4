Public Class frmHPylori1

    ''' <summary>
    ''' Flag of the DPM result: "N" below 60 (negative), "H" from 60 up (indeterminate or
    ''' positive), "" while the value is not a number. The two readings are saved unflagged.
    ''' </summary>
    Dim Result As String

    Private Sub frmHPylori1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The main form stays disabled until Save or Cancel re-enables it.
        frmLabImporter.Enabled = False
        ' The file is lot|exp|lab name|lab code, then the result and the two readings as
        ' name|value|flag, then Comment|text.
        If System.IO.File.Exists("TempFiles" & frmLabImporter.Instance & "/HPylori1.tmp") = True Then
            Dim currentRow As String()
            Using MyReader As New Microsoft.VisualBasic.FileIO.TextFieldParser("TempFiles" & frmLabImporter.Instance & "/HPylori1.tmp")
                MyReader.SetDelimiters("|")
                currentRow = MyReader.ReadFields
                ' LotExp row 8 holds three lots in columns 0, 2 and 4, each expiry in the next column.
                boxLot.Items.AddRange(New Object(2) {frmLabImporter.LotExp(8, 0), frmLabImporter.LotExp(8, 2), frmLabImporter.LotExp(8, 4)})
                boxLot.Text = currentRow(0)
                boxExp.Text = currentRow(1)
                boxLabName.Text = currentRow(2)
                boxLabCode.Text = currentRow(3)
                ' Setting the text raises TextChanged, which recomputes the flag.
                currentRow = MyReader.ReadFields
                boxResult.Text = currentRow(1)
                currentRow = MyReader.ReadFields
                boxReading1.Text = currentRow(1)
                currentRow = MyReader.ReadFields
                boxReading2.Text = currentRow(1)
                currentRow = MyReader.ReadFields
                boxComment.Text = currentRow(1)
                MyReader.Close()
            End Using
            Erase currentRow
        Else
            boxLot.Items.AddRange(New Object(2) {frmLabImporter.LotExp(8, 0), frmLabImporter.LotExp(8, 2), frmLabImporter.LotExp(8, 4)})
            boxLot.Text = frmLabImporter.LotExp(8, 0)
            boxExp.Text = frmLabImporter.LotExp(8, 1)
            ' Yellow marks the result as required and still empty.
            boxResult.BackColor = Color.Yellow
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
        ' "83013" is what Save writes for a blank code, so it counts as blank here.
        If (boxLabCode.Text = "" Or boxLabCode.Text = "83013") And frmLabImporter.boxOrderID.Text <> "" Then
            boxLabCode.Text = (frmLabImporter.boxOrderID.Text & "-")
            boxLabCode.Select()
            boxLabCode.SelectionStart = boxLabCode.Text.Length
        Else
            boxResult.Select()
        End If
    End Sub

    Private Sub boxLabName_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles boxLabName.SelectedIndexChanged
        Dim LabInfo As String() = Split(frmLabImporter.OrderedLab(boxLabName.SelectedIndex), "^")
        boxLabCode.Text = LabInfo(0)
        Erase LabInfo
    End Sub

    Private Sub boxLot_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles boxLot.SelectedIndexChanged
        If boxLot.SelectedIndex = 0 Then
            boxExp.Text = frmLabImporter.LotExp(8, 1)
        ElseIf boxLot.SelectedIndex = 1 Then
            boxExp.Text = frmLabImporter.LotExp(8, 3)
        ElseIf boxLot.SelectedIndex = 2 Then
            boxExp.Text = frmLabImporter.LotExp(8, 5)
        End If
    End Sub

    ''' <summary>
    ''' Only digits, control keys such as Backspace, and "." get through.
    ''' </summary>
    Private Sub boxNumber_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles boxResult.KeyPress, boxReading1.KeyPress, boxReading2.KeyPress
        If Char.IsDigit(e.KeyChar) = False And Char.IsControl(e.KeyChar) = False And e.KeyChar <> "." Then e.Handled = True
    End Sub

    Private Sub boxResult_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles boxResult.TextChanged
        ' Negative < 60, indeterminate 60-200, positive > 200 (DPM), as lblRange shows.
        If IsNumeric(boxResult.Text) = False Then
            lblResult.ForeColor = Color.Black
            boxResult.BackColor = Color.Yellow
            Result = ""
        ElseIf CDbl(boxResult.Text) < 60 Then
            lblResult.ForeColor = Color.Black
            boxResult.BackColor = Color.White
            Result = "N"
        Else
            lblResult.ForeColor = Color.Red
            boxResult.BackColor = Color.White
            Result = "H"
        End If
    End Sub

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        ' The result is required; the readings may stay blank but must otherwise be numbers.
        ' Nothing is written, and an earlier file is kept, until then.
        If IsNumeric(boxResult.Text) = False Or (boxReading1.Text <> "" And IsNumeric(boxReading1.Text) = False) Or (boxReading2.Text <> "" And IsNumeric(boxReading2.Text) = False) Then
            MsgBox("Please enter a valid number", MsgBoxStyle.OkOnly, "Data Not Valid")
            Exit Sub
        End If
        If System.IO.File.Exists("TempFiles" & frmLabImporter.Instance & "/HPylori1.tmp") = True Then
            System.IO.File.Delete("TempFiles" & frmLabImporter.Instance & "/HPylori1.tmp")
        End If
        ' A blank lab code is never saved; "83013" is stored instead.
        If boxLabCode.Text = "" Then
            boxLabCode.Text = "83013"
        End If
        Dim File1 As New System.IO.StreamWriter("TempFiles" & frmLabImporter.Instance & "/HPylori1.tmp")
        File1.WriteLine(boxLot.Text & "|" & boxExp.Text & "|" & boxLabName.Text & "|" & boxLabCode.Text)
        File1.WriteLine("H. pylori (DPM)|" & boxResult.Text & "|" & Result)
        File1.WriteLine("Sample (CPM)|" & boxReading1.Text & "|")
        File1.WriteLine("Background (CPM)|" & boxReading2.Text & "|")
        File1.WriteLine("Comment|" & frmLabImporter.OneLine(boxComment.Text))
        File1.Close()

        frmLabImporter.ckbx8.Checked = True
        frmLabImporter.Enabled = True
        Me.Close()
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        ' The tick follows whether a saved file exists, so an earlier save stays marked.
        If System.IO.File.Exists("TempFiles" & frmLabImporter.Instance & "/HPylori1.tmp") = False Then
            frmLabImporter.ckbx8.Checked = False
        Else
            frmLabImporter.ckbx8.Checked = True
        End If
        frmLabImporter.Enabled = True
        Me.Close()
    End Sub

    Private Sub AboutToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AboutToolStripMenuItem.Click
        If System.IO.File.Exists("HPylori1.pdf") = False Then
            MsgBox("Please download the product inserts from www.labsoftware.example/LabImporterPro", vbOKOnly, "File Not Found - " & "HPylori1.pdf")
            Exit Sub
        End If

        System.Diagnostics.Process.Start("HPylori1.pdf")
    End Sub

    Private Sub btnPrintResult_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrintResult.Click
        frmPrintPreview.boxPrintPreview.Clear()
        frmPrintPreview.boxPrintPreview.Text = ("H. pylori Breath Test" & vbCrLf & vbCrLf)
        frmPrintPreview.boxPrintPreview.Text += ("ID:" & frmLabImporter.boxPatientID.Text & " - " & frmLabImporter.boxFName.Text & " " & frmLabImporter.boxLName.Text & vbCrLf & vbCrLf)
        frmPrintPreview.boxPrintPreview.Text += (lblResult.Text & ": " & boxResult.Text & vbCrLf)
        frmPrintPreview.boxPrintPreview.Text += (lblRange.Text & vbCrLf)
        frmPrintPreview.boxPrintPreview.Text += (lblReading1.Text & ": " & boxReading1.Text & vbCrLf)
        frmPrintPreview.boxPrintPreview.Text += (lblReading2.Text & ": " & boxReading2.Text & vbCrLf)
        frmPrintPreview.boxPrintPreview.Text = (vbCrLf & frmPrintPreview.boxPrintPreview.Text & lblLot.Text & " " & boxLot.Text & vbCrLf)
        frmPrintPreview.boxPrintPreview.Text += (lblExp.Text & " " & boxExp.Text)
        frmPrintPreview.Show()
        frmPrintPreview.boxPrintPreview.Clear()
        frmPrintPreview.Close()
    End Sub
End Class
