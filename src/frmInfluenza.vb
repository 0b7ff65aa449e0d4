''' <summary>
''' Collects influenza A and B results, reagent lot and expiry, and the ordering lab for the patient
''' open in frmLabImporter, which stays disabled while this form is open. Load fills the controls
''' from the per-instance Influenza.tmp file if one exists, or else from defaults. Save rewrites
''' that pipe-delimited file and ticks ckbx5, while Cancel sets ckbx5 from whether the file exists.
''' The combo handlers keep the Result codes in step with the chosen results, and Save writes those
''' codes to the file.
''' </summary>
Public Class frmInfluenza

    ''' <summary>
    ''' Result code per test, index 0 for A and 1 for B: "A" when POSITIVE and "N" otherwise. Save
    ''' writes it as the third field of the two test rows.
    ''' </summary>
    Dim Result(1) As String

    Private Sub frmInfluenza_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        frmLabImporter.Enabled = False
        ' Starting SelectedIndex for cbxA and cbxB, matching the PN order below: 0 is POSITIVE and
        ' 1 is NEGATIVE. For example, a saved row "INFLUENZA B|NEGATIVE|N" gives CB(1) = 1.
        Dim CB(1) As Integer
        If System.IO.File.Exists("TempFiles" & frmLabImporter.Instance & "/Influenza.tmp") = True Then
            Dim currentRow As String()
            Using MyReader As New Microsoft.VisualBasic.FileIO.TextFieldParser("TempFiles" & frmLabImporter.Instance & "/Influenza.tmp")
                MyReader.SetDelimiters("|")
                ' Row 1 is lot|expiry|lab name|lab code, the same layout btnSave_Click writes.
                currentRow = MyReader.ReadFields
                boxLot.Items.AddRange(New Object(2) {frmLabImporter.LotExp(5, 0), frmLabImporter.LotExp(5, 2), frmLabImporter.LotExp(5, 4)})
                boxLot.Text = currentRow(0)
                boxExp.Text = currentRow(1)
                boxLabName.Text = currentRow(2)
                boxLabCode.Text = currentRow(3)
                ' Rows 2 and 3 are the A and B test rows, and field 2 holds the saved result code.
                For i As Integer = 0 To 1
                    currentRow = MyReader.ReadFields
                    If currentRow(2) = "N" Then
                        CB(i) = 1
                    Else
                        CB(i) = 0
                    End If
                Next
                ' Row 4 is the comment row, and its text is field 1.
                currentRow = MyReader.ReadFields
                boxComment.Text = currentRow(1)
                MyReader.Close()
            End Using
            Erase currentRow
        Else
            ' With no saved file, the first lot and its expiry are shown and both tests default to
            ' negative.
            boxLot.Items.AddRange(New Object(2) {frmLabImporter.LotExp(5, 0), frmLabImporter.LotExp(5, 2), frmLabImporter.LotExp(5, 4)})
            boxLot.Text = frmLabImporter.LotExp(5, 0)
            boxExp.Text = frmLabImporter.LotExp(5, 1)
            For i As Integer = 0 To 1
                CB(i) = 1
            Next
            For i As Integer = 0 To 1
                Result(i) = "N"
            Next
        End If

        Dim PN(1) As String
        PN(0) = "POSITIVE"
        PN(1) = "NEGATIVE"
        cbxA.Items.AddRange(PN)
        cbxB.Items.AddRange(PN)
        ' Setting SelectedIndex raises the cbx handlers, so Result and the label colours are also
        ' set when the values come from the file.
        cbxA.SelectedIndex = CB(0)
        cbxB.SelectedIndex = CB(1)

        Erase CB
        Erase PN

        Dim LabInfo As String()
        For i As Integer = 0 To 30
            If frmLabImporter.Settings(10, i) <> "" Then
                ' Each non-empty Settings(10, i) entry is split on "^", and its second field is
                ' listed as a lab name.
                LabInfo = Split(frmLabImporter.Settings(10, i), "^")
                boxLabName.Items.Add(LabInfo(1))
            End If
        Next
        Erase LabInfo
        boxLabName.Items.Add("")
        boxLabName.SelectedIndex = -1
        ' An empty lab code, or the default code Save writes, is replaced by the order ID plus a
        ' dash when there is an order ID. The caret then goes to the end so the user can type the
        ' rest.
        If (boxLabCode.Text = "" Or boxLabCode.Text = "87804") And frmLabImporter.boxOrderID.Text <> "" Then
            boxLabCode.Text = (frmLabImporter.boxOrderID.Text & "-")
            boxLabCode.Select()
            boxLabCode.SelectionStart = boxLabCode.Text.Length
        Else
            cbxA.Select()
        End If

    End Sub

    Private Sub boxLabName_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles boxLabName.SelectedIndexChanged
        ' The selected lab's position indexes OrderedLab, and field 0 of that "^"-split entry
        ' becomes the lab code.
        Dim LabInfo As String() = Split(frmLabImporter.OrderedLab(boxLabName.SelectedIndex), "^")
        boxLabCode.Text = LabInfo(0)
        Erase LabInfo
    End Sub

    Private Sub boxLot_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles boxLot.SelectedIndexChanged
        ' Each lot sits at an even column of LotExp row 5, with its expiry in the next column: lot
        ' 0, 2 or 4 gives expiry 1, 3 or 5.
        If boxLot.SelectedIndex = 0 Then
            boxExp.Text = frmLabImporter.LotExp(5, 1)
        ElseIf boxLot.SelectedIndex = 1 Then
            boxExp.Text = frmLabImporter.LotExp(5, 3)
        ElseIf boxLot.SelectedIndex = 2 Then
            boxExp.Text = frmLabImporter.LotExp(5, 5)
        End If
    End Sub

    Private Sub cbxA_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbxA.SelectedIndexChanged
        If cbxA.Text = "POSITIVE" Then
            lblA.ForeColor = Color.Red
            Result(0) = "A"
        Else
            lblA.ForeColor = Color.Black
            Result(0) = "N"
        End If
    End Sub

    Private Sub cbxB_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbxB.SelectedIndexChanged
        If cbxB.Text = "POSITIVE" Then
            lblB.ForeColor = Color.Red
            Result(1) = "A"
        Else
            lblB.ForeColor = Color.Black
            Result(1) = "N"
        End If
    End Sub

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        If System.IO.File.Exists("TempFiles" & frmLabImporter.Instance & "/Influenza.tmp") = True Then
            System.IO.File.Delete("TempFiles" & frmLabImporter.Instance & "/Influenza.tmp")
        End If
        ' An empty lab code is saved as the default, which Load treats the same as an empty one.
        If boxLabCode.Text = "" Then
            boxLabCode.Text = "87804"
        End If
        Dim File1 As New System.IO.StreamWriter("TempFiles" & frmLabImporter.Instance & "/Influenza.tmp")
        File1.WriteLine(boxLot.Text & "|" & boxExp.Text & "|" & boxLabName.Text & "|" & boxLabCode.Text)
        File1.WriteLine("INFLUENZA A|" & cbxA.Text & "|" & Result(0))
        File1.WriteLine("INFLUENZA B|" & cbxB.Text & "|" & Result(1))
        ' The comment goes through frmLabImporter.OneLine and is written as row 4, which Load
        ' reads back as field 1.
        File1.WriteLine("Comment|" & frmLabImporter.OneLine(boxComment.Text))
        File1.Close()

        ' ckbx5 on the main form shows that saved influenza data exists for this instance.
        frmLabImporter.ckbx5.Checked = True

        Erase Result

        ' Both Save and Cancel re-enable the main form that Load disabled.
        frmLabImporter.Enabled = True
        Me.Close()
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        ' Cancel keeps any earlier save, so ckbx5 follows whether the file is still there.
        If System.IO.File.Exists("TempFiles" & frmLabImporter.Instance & "/Influenza.tmp") = False Then
            frmLabImporter.ckbx5.Checked = False
        Else
            frmLabImporter.ckbx5.Checked = True
        End If

        Erase Result

        frmLabImporter.Enabled = True
        Me.Close()
    End Sub

    Private Sub AboutToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AboutToolStripMenuItem.Click
        ' The product insert is looked up in the working directory and opened with its default
        ' handler.
        If System.IO.File.Exists("Influenza.pdf") = False Then
            MsgBox("Please download the product inserts from www.labsoftware.example/LabImporterPro", vbOKOnly, "File Not Found - " & "Influenza.pdf")
            Exit Sub
        End If

        System.Diagnostics.Process.Start("Influenza.pdf")
    End Sub

    Private Sub btnPrintResult_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrintResult.Click
        frmPrintPreview.boxPrintPreview.Clear()
        frmPrintPreview.boxPrintPreview.Text = ("Influenza A/B Test" & vbCrLf & vbCrLf)
        frmPrintPreview.boxPrintPreview.Text += ("ID:" & frmLabImporter.boxPatientID.Text & " - " & frmLabImporter.boxFName.Text & " " & frmLabImporter.boxLName.Text & vbCrLf & vbCrLf)
        frmPrintPreview.boxPrintPreview.Text += ("Influenza A: " & cbxA.Text & vbCrLf)
        frmPrintPreview.boxPrintPreview.Text += ("Influenza B: " & cbxB.Text & vbCrLf)
        ' A leading blank line is added before the lot and expiry lines are appended.
        frmPrintPreview.boxPrintPreview.Text = (vbCrLf & frmPrintPreview.boxPrintPreview.Text & lblLot.Text & " " & boxLot.Text & vbCrLf)
        frmPrintPreview.boxPrintPreview.Text += (lblExp.Text & " " & boxExp.Text)
        frmPrintPreview.Show()
        frmPrintPreview.boxPrintPreview.Clear()
        frmPrintPreview.Close()
    End Sub
End Class
