Public Class frmALTAST

    ''' <summary>
    ''' Result(0) holds the ALT flag and Result(1) the AST flag against the ranges shown: "L", "H"
    ''' or "N" ("" while the value is not a number). Save writes them as the third field of their
    ''' lines.
    ''' </summary>
    Dim Result(1) As String

    Private Sub frmALTAST_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The main form stays disabled until Save or Cancel re-enables it.
        frmLabImporter.Enabled = False
        ' As in Strep A, the lot line is lot|exp|lab code: the export reads the code from its third
        ' field. Then ALT|value|flag, AST|value|flag and Comment|text.
        If System.IO.File.Exists("TempFiles" & frmLabImporter.Instance & "/ALTAST.tmp") = True Then
            Dim currentRow As String()
            Using MyReader As New Microsoft.VisualBasic.FileIO.TextFieldParser("TempFiles" & frmLabImporter.Instance & "/ALTAST.tmp")
                MyReader.SetDelimiters("|")
                currentRow = MyReader.ReadFields
                ' LotExp row 21 holds three lots in columns 0, 2 and 4, each expiry in the next column.
                boxLot.Items.AddRange(New Object(2) {frmLabImporter.LotExp(21, 0), frmLabImporter.LotExp(21, 2), frmLabImporter.LotExp(21, 4)})
                boxLot.Text = currentRow(0)
                boxExp.Text = currentRow(1)
                boxLabCode.Text = currentRow(2)
                ' TextChanged recomputes the flags; the saved ones are not read back.
                currentRow = MyReader.ReadFields
                boxALT.Text = currentRow(1)
                currentRow = MyReader.ReadFields
                boxAST.Text = currentRow(1)
                currentRow = MyReader.ReadFields
                boxComment.Text = currentRow(1)
                MyReader.Close()
            End Using
            Erase currentRow
        Else
            boxLot.Items.AddRange(New Object(2) {frmLabImporter.LotExp(21, 0), frmLabImporter.LotExp(21, 2), frmLabImporter.LotExp(21, 4)})
            boxLot.Text = frmLabImporter.LotExp(21, 0)
            boxExp.Text = frmLabImporter.LotExp(21, 1)
            ' Yellow marks the values as required and still empty.
            boxALT.BackColor = Color.Yellow
            boxAST.BackColor = Color.Yellow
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
        ' "84460" is what Save writes for a blank code, so it counts as blank here.
        If (boxLabCode.Text = "" Or boxLabCode.Text = "84460") And frmLabImporter.boxOrderID.Text <> "" Then
            boxLabCode.Text = (frmLabImporter.boxOrderID.Text & "-")
            boxLabCode.Select()
            boxLabCode.SelectionStart = boxLabCode.Text.Length
        Else
            boxALT.Select()
        End If
    End Sub

    Private Sub boxLabName_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles boxLabName.SelectedIndexChanged
        Dim LabInfo As String() = Split(frmLabImporter.OrderedLab(boxLabName.SelectedIndex), "^")
        boxLabCode.Text = LabInfo(0)
        Erase LabInfo
    End Sub

    Private Sub boxLot_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles boxLot.SelectedIndexChanged
        If boxLot.SelectedIndex = 0 Then
            boxExp.Text = frmLabImporter.LotExp(21, 1)
        ElseIf boxLot.SelectedIndex = 1 Then
            boxExp.Text = frmLabImporter.LotExp(21, 3)
        ElseIf boxLot.SelectedIndex = 2 Then
            boxExp.Text = frmLabImporter.LotExp(21, 5)
        End If
    End Sub

    ''' <summary>
    ''' Only digits, control keys such as Backspace, and "." get through.
    ''' </summary>
    Private Sub Value_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles boxALT.KeyPress, boxAST.KeyPress
        If Char.IsDigit(e.KeyChar) = False And Char.IsControl(e.KeyChar) = False And e.KeyChar <> "." Then e.Handled = True
    End Sub

    Private Sub boxALT_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles boxALT.TextChanged
        Result(0) = FlagValue(boxALT, lblALT, lblRangeALT)
    End Sub

    Private Sub boxAST_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles boxAST.TextChanged
        Result(1) = FlagValue(boxAST, lblAST, lblRangeAST)
    End Sub

    ''' <summary>
    ''' Flags a value against the low-high range in its range label, both ends counting as normal,
    ''' and colours its label. A box that is not a number turns yellow and gets no flag.
    ''' </summary>
    Private Function FlagValue(ByVal box As TextBox, ByVal lbl As Label, ByVal lblRange As Label) As String
        Dim Range As String() = Split(lblRange.Text, "-")
        FlagValue = "N"
        lbl.ForeColor = Color.Black
        box.BackColor = Color.White
        If IsNumeric(box.Text) = False Then
            box.BackColor = Color.Yellow
            FlagValue = ""
        ElseIf CDbl(box.Text) < CDbl(Range(0)) Then
            lbl.ForeColor = Color.Red
            FlagValue = "L"
        ElseIf CDbl(box.Text) > CDbl(Range(1)) Then
            lbl.ForeColor = Color.Red
            FlagValue = "H"
        End If
        Erase Range
    End Function

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        ' Nothing is written, and an earlier file is kept, until both values are numbers.
        If IsNumeric(boxALT.Text) = False Or IsNumeric(boxAST.Text) = False Then
            MsgBox("Please enter a valid number", MsgBoxStyle.OkOnly, "Data Not Valid")
            Exit Sub
        End If
        If System.IO.File.Exists("TempFiles" & frmLabImporter.Instance & "/ALTAST.tmp") = True Then
            System.IO.File.Delete("TempFiles" & frmLabImporter.Instance & "/ALTAST.tmp")
        End If
        ' A blank lab code is never saved; "84460" is stored instead.
        If boxLabCode.Text = "" Then
            boxLabCode.Text = "84460"
        End If
        Dim File1 As New System.IO.StreamWriter("TempFiles" & frmLabImporter.Instance & "/ALTAST.tmp")
        File1.WriteLine(boxLot.Text & "|" & boxExp.Text & "|" & boxLabCode.Text)
        File1.WriteLine("ALT|" & boxALT.Text & "|" & Result(0))
        File1.WriteLine("AST|" & boxAST.Text & "|" & Result(1))
        File1.WriteLine("Comment|" & frmLabImporter.OneLine(boxComment.Text))
        File1.Close()

        frmLabImporter.ckbx21.Checked = True
        frmLabImporter.Enabled = True
        Me.Close()
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        ' The tick follows whether a saved file exists, so an earlier save stays marked.
        If System.IO.File.Exists("TempFiles" & frmLabImporter.Instance & "/ALTAST.tmp") = False Then
            frmLabImporter.ckbx21.Checked = False
        Else
            frmLabImporter.ckbx21.Checked = True
        End If
        frmLabImporter.Enabled = True
        Me.Close()
    End Sub

    Private Sub AboutToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AboutToolStripMenuItem.Click
        If System.IO.File.Exists("ALTAST.pdf") = False Then
            MsgBox("Please download the product inserts from www.labsoftware.example/LabImporterPro", vbOKOnly, "File Not Found - " & "ALTAST.pdf")
            Exit Sub
        End If

        System.Diagnostics.Process.Start("ALTAST.pdf")
    End Sub

    Private Sub btnPrintResult_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrintResult.Click
        frmPrintPreview.boxPrintPreview.Clear()
        frmPrintPreview.boxPrintPreview.Text = ("ALT/AST" & vbCrLf & vbCrLf)
        frmPrintPreview.boxPrintPreview.Text += ("ID:" & frmLabImporter.boxPatientID.Text & " - " & frmLabImporter.boxFName.Text & " " & frmLabImporter.boxLName.Text & vbCrLf & vbCrLf)
        frmPrintPreview.boxPrintPreview.Text += ("ALT: " & boxALT.Text & " U/L (" & lblRangeALT.Text & ")" & vbCrLf)
        frmPrintPreview.boxPrintPreview.Text += ("AST: " & boxAST.Text & " U/L (" & lblRangeAST.Text & ")" & vbCrLf)
        frmPrintPreview.boxPrintPreview.Text = (vbCrLf & frmPrintPreview.boxPrintPreview.Text & lblLot.Text & " " & boxLot.Text & vbCrLf)
        frmPrintPreview.boxPrintPreview.Text += (lblExp.Text & " " & boxExp.Text)
        frmPrintPreview.Show()
        frmPrintPreview.boxPrintPreview.Clear()
        frmPrintPreview.Close()
    End Sub
End Class
