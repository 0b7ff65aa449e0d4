Public Class frmCholestechLipidGlu

    ''' <summary>
    ''' Flags of the seven values against the ranges shown, in screen order (TC, HDL, TRG, LDL,
    ''' non-HDL, TC/HDL, glucose): "L", "H" or "N", "" while a value is empty or not a number.
    ''' Save writes them as the third field of their lines.
    ''' </summary>
    Dim Result(6) As String

    Private Sub frmCholestechLipidGlu_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The main form stays disabled until Save or Cancel re-enables it.
        frmLabImporter.Enabled = False
        ' The file is lot|exp, seven lines name|value|flag|LOINC, Comment|text, then
        ' lab code|cassette|lab name (the export's OBR-4 is code^cassette).
        If System.IO.File.Exists("TempFiles" & frmLabImporter.Instance & "/Lipid1.tmp") = True Then
            Dim currentRow As String()
            Using MyReader As New Microsoft.VisualBasic.FileIO.TextFieldParser("TempFiles" & frmLabImporter.Instance & "/Lipid1.tmp")
                MyReader.SetDelimiters("|")
                currentRow = MyReader.ReadFields
                ' LotExp row 20 holds three lots in columns 0, 2 and 4, each expiry in the next column.
                boxLot.Items.AddRange(New Object(2) {frmLabImporter.LotExp(20, 0), frmLabImporter.LotExp(20, 2), frmLabImporter.LotExp(20, 4)})
                boxLot.Text = currentRow(0)
                boxExp.Text = currentRow(1)
                ' TextChanged recomputes the flags; the saved ones are not read back.
                For Each box As TextBox In New TextBox() {boxTC, boxHDL, boxTRG, boxLDL, boxNonHDL, boxRatio, boxGLU}
                    currentRow = MyReader.ReadFields
                    box.Text = currentRow(1)
                Next
                currentRow = MyReader.ReadFields
                boxComment.Text = currentRow(1)
                currentRow = MyReader.ReadFields
                boxLabCode.Text = currentRow(0)
                cbxPanel.SelectedIndex = cbxPanel.Items.IndexOf(currentRow(1))
                boxLabName.Text = currentRow(2)
                MyReader.Close()
            End Using
            Erase currentRow
        Else
            boxLot.Items.AddRange(New Object(2) {frmLabImporter.LotExp(20, 0), frmLabImporter.LotExp(20, 2), frmLabImporter.LotExp(20, 4)})
            boxLot.Text = frmLabImporter.LotExp(20, 0)
            boxExp.Text = frmLabImporter.LotExp(20, 1)
            ' The full cassette, with all seven values.
            cbxPanel.SelectedIndex = 5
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
        ' "80061" is what Save writes for a blank code, so it counts as blank here.
        If (boxLabCode.Text = "" Or boxLabCode.Text = "80061") And frmLabImporter.boxOrderID.Text <> "" Then
            boxLabCode.Text = (frmLabImporter.boxOrderID.Text & "-")
            boxLabCode.Select()
            boxLabCode.SelectionStart = boxLabCode.Text.Length
        Else
            boxTC.Select()
        End If
    End Sub

    Private Sub boxLabName_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles boxLabName.SelectedIndexChanged
        Dim LabInfo As String() = Split(frmLabImporter.OrderedLab(boxLabName.SelectedIndex), "^")
        boxLabCode.Text = LabInfo(0)
        Erase LabInfo
    End Sub

    Private Sub boxLot_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles boxLot.SelectedIndexChanged
        If boxLot.SelectedIndex = 0 Then
            boxExp.Text = frmLabImporter.LotExp(20, 1)
        ElseIf boxLot.SelectedIndex = 1 Then
            boxExp.Text = frmLabImporter.LotExp(20, 3)
        ElseIf boxLot.SelectedIndex = 2 Then
            boxExp.Text = frmLabImporter.LotExp(20, 5)
        End If
    End Sub

    ''' <summary>
    ''' Only digits, control keys such as Backspace, and "." get through.
    ''' </summary>
    Private Sub Value_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles boxTC.KeyPress, boxHDL.KeyPress, boxTRG.KeyPress, boxLDL.KeyPress, boxNonHDL.KeyPress, boxRatio.KeyPress, boxGLU.KeyPress
        If Char.IsDigit(e.KeyChar) = False And Char.IsControl(e.KeyChar) = False And e.KeyChar <> "." Then e.Handled = True
    End Sub

    Private Sub boxTC_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles boxTC.TextChanged
        Result(0) = FlagValue(boxTC, lblTC, lblRangeTC)
    End Sub

    Private Sub boxHDL_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles boxHDL.TextChanged
        Result(1) = FlagValue(boxHDL, lblHDL, lblRangeHDL)
    End Sub

    Private Sub boxTRG_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles boxTRG.TextChanged
        Result(2) = FlagValue(boxTRG, lblTRG, lblRangeTRG)
    End Sub

    Private Sub boxLDL_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles boxLDL.TextChanged
        Result(3) = FlagValue(boxLDL, lblLDL, lblRangeLDL)
    End Sub

    Private Sub boxNonHDL_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles boxNonHDL.TextChanged
        Result(4) = FlagValue(boxNonHDL, lblNonHDL, lblRangeNonHDL)
    End Sub

    Private Sub boxRatio_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles boxRatio.TextChanged
        Result(5) = FlagValue(boxRatio, lblRatio, lblRangeRatio)
    End Sub

    Private Sub boxGLU_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles boxGLU.TextChanged
        Result(6) = FlagValue(boxGLU, lblGLU, lblRangeGLU)
    End Sub

    ''' <summary>
    ''' Flags a value against the low-high range in its range label, both ends counting as normal,
    ''' and colours its label. Values are optional: an empty box gets no flag, and one that is not
    ''' a number turns yellow.
    ''' </summary>
    Private Function FlagValue(ByVal box As TextBox, ByVal lbl As Label, ByVal lblRange As Label) As String
        Dim Range As String() = Split(lblRange.Text, "-")
        FlagValue = "N"
        lbl.ForeColor = Color.Black
        box.BackColor = Color.White
        If box.Text = "" Then
            FlagValue = ""
        ElseIf IsNumeric(box.Text) = False Then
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
        ' Nothing is written, and an earlier file is kept, until at least one value is entered and
        ' every entered value is a number.
        Dim Entered As Boolean = False
        For Each box As TextBox In New TextBox() {boxTC, boxHDL, boxTRG, boxLDL, boxNonHDL, boxRatio, boxGLU}
            If box.Text <> "" And IsNumeric(box.Text) = False Then
                MsgBox("Please enter a valid number", MsgBoxStyle.OkOnly, "Data Not Valid")
                Exit Sub
            End If
            If box.Text <> "" Then Entered = True
        Next
        If Entered = False Then
            MsgBox("Please enter at least one value.")
            Exit Sub
        End If
        If System.IO.File.Exists("TempFiles" & frmLabImporter.Instance & "/Lipid1.tmp") = True Then
            System.IO.File.Delete("TempFiles" & frmLabImporter.Instance & "/Lipid1.tmp")
        End If
        ' A blank lab code is never saved; "80061" is stored instead.
        If boxLabCode.Text = "" Then
            boxLabCode.Text = "80061"
        End If
        Dim File1 As New System.IO.StreamWriter("TempFiles" & frmLabImporter.Instance & "/Lipid1.tmp")
        File1.WriteLine(boxLot.Text & "|" & boxExp.Text)
        ' The fourth field is the LOINC code the export writes in OBX-3. Empty values are left
        ' out of the export.
        File1.WriteLine(lblTC.Text & "|" & boxTC.Text & "|" & Result(0) & "|2093-3")
        File1.WriteLine(lblHDL.Text & "|" & boxHDL.Text & "|" & Result(1) & "|2085-9")
        File1.WriteLine(lblTRG.Text & "|" & boxTRG.Text & "|" & Result(2) & "|2571-8")
        File1.WriteLine(lblLDL.Text & "|" & boxLDL.Text & "|" & Result(3) & "|13457-7")
        File1.WriteLine(lblNonHDL.Text & "|" & boxNonHDL.Text & "|" & Result(4) & "|43396-1")
        File1.WriteLine(lblRatio.Text & "|" & boxRatio.Text & "|" & Result(5) & "|9830-1")
        File1.WriteLine(lblGLU.Text & "|" & boxGLU.Text & "|" & Result(6) & "|2345-7")
        File1.WriteLine("Comment|" & frmLabImporter.OneLine(boxComment.Text))
        File1.WriteLine(boxLabCode.Text & "|" & cbxPanel.Text & "|" & boxLabName.Text)
        File1.Close()

        frmLabImporter.ckbx20.Checked = True
        frmLabImporter.Enabled = True
        Me.Close()
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        ' The tick follows whether a saved file exists, so an earlier save stays marked.
        If System.IO.File.Exists("TempFiles" & frmLabImporter.Instance & "/Lipid1.tmp") = False Then
            frmLabImporter.ckbx20.Checked = False
        Else
            frmLabImporter.ckbx20.Checked = True
        End If
        frmLabImporter.Enabled = True
        Me.Close()
    End Sub

    Private Sub AboutToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AboutToolStripMenuItem.Click
        If System.IO.File.Exists("CholestechLipidGlu.pdf") = False Then
            MsgBox("Please download the product inserts from www.labsoftware.example/LabImporterPro", vbOKOnly, "File Not Found - " & "CholestechLipidGlu.pdf")
            Exit Sub
        End If

        System.Diagnostics.Process.Start("CholestechLipidGlu.pdf")
    End Sub

    Private Sub btnPrintResult_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrintResult.Click
        frmPrintPreview.boxPrintPreview.Clear()
        frmPrintPreview.boxPrintPreview.Text = ("Cholestech LDX " & cbxPanel.Text & vbCrLf & vbCrLf)
        frmPrintPreview.boxPrintPreview.Text += ("ID:" & frmLabImporter.boxPatientID.Text & " - " & frmLabImporter.boxFName.Text & " " & frmLabImporter.boxLName.Text & vbCrLf & vbCrLf)
        frmPrintPreview.boxPrintPreview.Text += (lblTC.Text & ": " & boxTC.Text & " (" & lblRangeTC.Text & ")" & vbCrLf)
        frmPrintPreview.boxPrintPreview.Text += (lblHDL.Text & ": " & boxHDL.Text & " (" & lblRangeHDL.Text & ")" & vbCrLf)
        frmPrintPreview.boxPrintPreview.Text += (lblTRG.Text & ": " & boxTRG.Text & " (" & lblRangeTRG.Text & ")" & vbCrLf)
        frmPrintPreview.boxPrintPreview.Text += (lblLDL.Text & ": " & boxLDL.Text & " (" & lblRangeLDL.Text & ")" & vbCrLf)
        frmPrintPreview.boxPrintPreview.Text += (lblNonHDL.Text & ": " & boxNonHDL.Text & " (" & lblRangeNonHDL.Text & ")" & vbCrLf)
        frmPrintPreview.boxPrintPreview.Text += (lblRatio.Text & ": " & boxRatio.Text & " (" & lblRangeRatio.Text & ")" & vbCrLf)
        frmPrintPreview.boxPrintPreview.Text += (lblGLU.Text & ": " & boxGLU.Text & " (" & lblRangeGLU.Text & ")" & vbCrLf)
        frmPrintPreview.boxPrintPreview.Text = (vbCrLf & frmPrintPreview.boxPrintPreview.Text & lblLot.Text & " " & boxLot.Text & vbCrLf)
        frmPrintPreview.boxPrintPreview.Text += (lblExp.Text & " " & boxExp.Text)
        frmPrintPreview.Show()
        frmPrintPreview.boxPrintPreview.Clear()
        frmPrintPreview.Close()
    End Sub
End Class
