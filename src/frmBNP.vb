Public Class frmBNP

    ''' <summary>
    ''' Flag of the BNP value against the range shown: "L", "H" or "N" ("" while the value is not
    ''' a number). Save writes it as the third field of the result line.
    ''' </summary>
    Dim Result As String

    Private Sub frmBNP_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The main form stays disabled until Save or Cancel re-enables it.
        frmLabImporter.Enabled = False
        ' Blank, "<" or ">": the export writes it in front of the value, as in "<5".
        cbxQualifier.Items.AddRange(New String() {"", "<", ">"})
        ' The file is lot|exp|lab name|lab code, then Qualifier|text, then BNP|value|flag, then
        ' Comment|text.
        If System.IO.File.Exists("TempFiles" & frmLabImporter.Instance & "/BNP.tmp") = True Then
            Dim currentRow As String()
            Using MyReader As New Microsoft.VisualBasic.FileIO.TextFieldParser("TempFiles" & frmLabImporter.Instance & "/BNP.tmp")
                MyReader.SetDelimiters("|")
                currentRow = MyReader.ReadFields
                ' LotExp row 17 holds three lots in columns 0, 2 and 4, each expiry in the next column.
                boxLot.Items.AddRange(New Object(2) {frmLabImporter.LotExp(17, 0), frmLabImporter.LotExp(17, 2), frmLabImporter.LotExp(17, 4)})
                boxLot.Text = currentRow(0)
                boxExp.Text = currentRow(1)
                boxLabName.Text = currentRow(2)
                boxLabCode.Text = currentRow(3)
                currentRow = MyReader.ReadFields
                cbxQualifier.SelectedIndex = cbxQualifier.Items.IndexOf(currentRow(1))
                currentRow = MyReader.ReadFields
                ' TextChanged recomputes the flag; the saved one is not read back.
                boxBNP.Text = currentRow(1)
                currentRow = MyReader.ReadFields
                boxComment.Text = currentRow(1)
                MyReader.Close()
            End Using
            Erase currentRow
        Else
            boxLot.Items.AddRange(New Object(2) {frmLabImporter.LotExp(17, 0), frmLabImporter.LotExp(17, 2), frmLabImporter.LotExp(17, 4)})
            boxLot.Text = frmLabImporter.LotExp(17, 0)
            boxExp.Text = frmLabImporter.LotExp(17, 1)
            cbxQualifier.SelectedIndex = 0
            ' Yellow marks the value as required and still empty.
            boxBNP.BackColor = Color.Yellow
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
        ' "83880" is what Save writes for a blank code, so it counts as blank here.
        If (boxLabCode.Text = "" Or boxLabCode.Text = "83880") And frmLabImporter.boxOrderID.Text <> "" Then
            boxLabCode.Text = (frmLabImporter.boxOrderID.Text & "-")
            boxLabCode.Select()
            boxLabCode.SelectionStart = boxLabCode.Text.Length
        Else
            boxBNP.Select()
        End If
    End Sub

    Private Sub boxLabName_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles boxLabName.SelectedIndexChanged
        Dim LabInfo As String() = Split(frmLabImporter.OrderedLab(boxLabName.SelectedIndex), "^")
        boxLabCode.Text = LabInfo(0)
        Erase LabInfo
    End Sub

    Private Sub boxLot_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles boxLot.SelectedIndexChanged
        If boxLot.SelectedIndex = 0 Then
            boxExp.Text = frmLabImporter.LotExp(17, 1)
        ElseIf boxLot.SelectedIndex = 1 Then
            boxExp.Text = frmLabImporter.LotExp(17, 3)
        ElseIf boxLot.SelectedIndex = 2 Then
            boxExp.Text = frmLabImporter.LotExp(17, 5)
        End If
    End Sub

    ''' <summary>
    ''' Only digits, control keys such as Backspace, and "." get through.
    ''' </summary>
    Private Sub boxBNP_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles boxBNP.KeyPress
        If Char.IsDigit(e.KeyChar) = False And Char.IsControl(e.KeyChar) = False And e.KeyChar <> "." Then e.Handled = True
    End Sub

    ''' <summary>
    ''' Flags the value against the low-high range in lblRangeBNP, both ends counting as normal.
    ''' A box that is not a number turns yellow.
    ''' </summary>
    Private Sub boxBNP_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles boxBNP.TextChanged
        Dim Range As String() = Split(lblRangeBNP.Text, "-")
        If IsNumeric(boxBNP.Text) = False Then
            lblBNP.ForeColor = Color.Black
            boxBNP.BackColor = Color.Yellow
            Result = ""
        ElseIf CDbl(boxBNP.Text) < CDbl(Range(0)) Then
            lblBNP.ForeColor = Color.Red
            boxBNP.BackColor = Color.White
            Result = "L"
        ElseIf CDbl(boxBNP.Text) > CDbl(Range(1)) Then
            lblBNP.ForeColor = Color.Red
            boxBNP.BackColor = Color.White
            Result = "H"
        Else
            lblBNP.ForeColor = Color.Black
            boxBNP.BackColor = Color.White
            Result = "N"
        End If
        Erase Range
    End Sub

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        ' Nothing is written, and an earlier file is kept, until the value is a number.
        If IsNumeric(boxBNP.Text) = False Then
            MsgBox("Please enter a valid number", MsgBoxStyle.OkOnly, "Data Not Valid")
            Exit Sub
        End If
        If System.IO.File.Exists("TempFiles" & frmLabImporter.Instance & "/BNP.tmp") = True Then
            System.IO.File.Delete("TempFiles" & frmLabImporter.Instance & "/BNP.tmp")
        End If
        ' A blank lab code is never saved; "83880" is stored instead.
        If boxLabCode.Text = "" Then
            boxLabCode.Text = "83880"
        End If
        Dim File1 As New System.IO.StreamWriter("TempFiles" & frmLabImporter.Instance & "/BNP.tmp")
        File1.WriteLine(boxLot.Text & "|" & boxExp.Text & "|" & boxLabName.Text & "|" & boxLabCode.Text)
        File1.WriteLine("Qualifier|" & cbxQualifier.Text)
        File1.WriteLine("BNP|" & boxBNP.Text & "|" & Result)
        File1.WriteLine("Comment|" & frmLabImporter.OneLine(boxComment.Text))
        File1.Close()

        frmLabImporter.ckbx17.Checked = True
        frmLabImporter.Enabled = True
        Me.Close()
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        ' The tick follows whether a saved file exists, so an earlier save stays marked.
        If System.IO.File.Exists("TempFiles" & frmLabImporter.Instance & "/BNP.tmp") = False Then
            frmLabImporter.ckbx17.Checked = False
        Else
            frmLabImporter.ckbx17.Checked = True
        End If
        frmLabImporter.Enabled = True
        Me.Close()
    End Sub

    Private Sub AboutToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AboutToolStripMenuItem.Click
        If System.IO.File.Exists("BNP.pdf") = False Then
            MsgBox("Please download the product inserts from www.labsoftware.example/LabImporterPro", vbOKOnly, "File Not Found - " & "BNP.pdf")
            Exit Sub
        End If

        System.Diagnostics.Process.Start("BNP.pdf")
    End Sub

    Private Sub btnPrintResult_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrintResult.Click
        frmPrintPreview.boxPrintPreview.Clear()
        frmPrintPreview.boxPrintPreview.Text = ("B-type Natriuretic Peptide" & vbCrLf & vbCrLf)
        frmPrintPreview.boxPrintPreview.Text += ("ID:" & frmLabImporter.boxPatientID.Text & " - " & frmLabImporter.boxFName.Text & " " & frmLabImporter.boxLName.Text & vbCrLf & vbCrLf)
        frmPrintPreview.boxPrintPreview.Text += ("BNP: " & cbxQualifier.Text & boxBNP.Text & " pg/mL (" & lblRangeBNP.Text & ")" & vbCrLf)
        frmPrintPreview.boxPrintPreview.Text = (vbCrLf & frmPrintPreview.boxPrintPreview.Text & lblLot.Text & " " & boxLot.Text & vbCrLf)
        frmPrintPreview.boxPrintPreview.Text += (lblExp.Text & " " & boxExp.Text)
        frmPrintPreview.Show()
        frmPrintPreview.boxPrintPreview.Clear()
        frmPrintPreview.Close()
    End Sub
End Class
