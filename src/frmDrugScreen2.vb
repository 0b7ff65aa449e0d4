''' <summary>
''' Takes up to 16 drug names typed by hand, each with a POSITIVE, NEGATIVE or NOT USED result, plus
''' lot, expiry, lab and a comment, and keeps them in a pipe-delimited temp file whose path includes
''' frmLabImporter.Instance. Load fills the lists, restores a saved file if there is one, and
''' disables the main form. Save rewrites the file, ticks ckbx2 and re-enables the main form. Cancel
''' re-enables it and ticks ckbx2 only when a saved file already exists. DrugText and DrugBox match
''' by row index, and the colour handler, Save and the printout all depend on that.
''' </summary>
Public Class frmDrugScreen2

    ' Flag written for each result, by item index: POSITIVE A, NEGATIVE N, NOT USED U (left out
    ' of the export).
    Dim Flag() As String = {"A", "N", "U"}

    ''' <summary>
    ''' Row i of DrugText and DrugBox is one drug line, made of the typed name and its result list,
    ''' so both arrays must keep the same order.
    ''' </summary>
    Dim DrugText() As TextBox
    Dim DrugBox() As ComboBox

    Private Sub frmDrugScreen2_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The main form stays disabled until Save or Cancel re-enables it.
        frmLabImporter.Enabled = False

        ' The arrays are built before any SelectedIndex is set, because setting it fires
        ' cbxDrug_SelectedIndexChanged, which indexes both arrays by row.
        DrugText = {boxDrug0, boxDrug1, boxDrug2, boxDrug3, boxDrug4, boxDrug5, boxDrug6, boxDrug7, boxDrug8, boxDrug9, boxDrug10, boxDrug11, boxDrug12, boxDrug13, boxDrug14, boxDrug15}
        DrugBox = {cbxDrug0, cbxDrug1, cbxDrug2, cbxDrug3, cbxDrug4, cbxDrug5, cbxDrug6, cbxDrug7, cbxDrug8, cbxDrug9, cbxDrug10, cbxDrug11, cbxDrug12, cbxDrug13, cbxDrug14, cbxDrug15}

        ' The rows start blank, so they start as NOT USED.
        Dim PN() As String = {"POSITIVE", "NEGATIVE", "NOT USED"}
        For i As Integer = 0 To 15
            DrugBox(i).Items.AddRange(PN)
            DrugBox(i).SelectedIndex = 2
        Next

        ' LotExp row 2 holds three lots in columns 0, 2 and 4, each expiry in the next column.
        boxLot.Items.AddRange(New Object() {frmLabImporter.LotExp(2, 0), frmLabImporter.LotExp(2, 2), frmLabImporter.LotExp(2, 4)})
        ' The file is read back in the layout btnSave writes: lot|exp|lab name|lab code, 16 drug
        ' rows name|result|flag, Comment|text.
        If System.IO.File.Exists("TempFiles" & frmLabImporter.Instance & "/DrugScreen2.tmp") Then
            Dim currentRow As String()
            Using MyReader As New Microsoft.VisualBasic.FileIO.TextFieldParser("TempFiles" & frmLabImporter.Instance & "/DrugScreen2.tmp")
                MyReader.SetDelimiters("|")
                currentRow = MyReader.ReadFields()
                boxLot.Text = currentRow(0)
                ' The saved expiry is set after the lot, so it stands even if the lot text matches
                ' a list item and boxLot_SelectedIndexChanged fills boxExp.
                boxExp.Text = currentRow(1)
                boxLabName.Text = currentRow(2)
                ' The lab list is only filled further down, so setting the lab name selects
                ' nothing here and the saved code is not replaced.
                boxLabCode.Text = currentRow(3)
                For i As Integer = 0 To 15
                    currentRow = MyReader.ReadFields()
                    DrugText(i).Text = currentRow(0)
                    ' The saved flag letter maps back to an item index through Flag, e.g. "N"
                    ' gives 1 (NEGATIVE), and setting the index also recolours the name.
                    DrugBox(i).SelectedIndex = Array.IndexOf(Flag, currentRow(2))
                Next
                currentRow = MyReader.ReadFields()
                boxComment.Text = currentRow(1)
                MyReader.Close()
            End Using
            currentRow = Nothing
        Else
            ' With no saved file, the first lot and its expiry are the defaults.
            boxLot.Text = frmLabImporter.LotExp(2, 0)
            boxExp.Text = frmLabImporter.LotExp(2, 1)
        End If

        Dim LabInfo As String()
        For i As Integer = 0 To 30
            ' Each non-empty Settings(10, i) entry among the 31 slots is split on "^", and its
            ' second field goes into the lab list; empty slots are skipped.
            If frmLabImporter.Settings(10, i) <> "" Then
                LabInfo = Split(frmLabImporter.Settings(10, i), "^")
                boxLabName.Items.Add(LabInfo(1))
            End If
        Next
        LabInfo = Nothing
        boxLabName.Items.Add("")
        boxLabName.SelectedIndex = -1
        ' "80305" is what Save writes for a blank code, so it counts as blank here.
        If (boxLabCode.Text = "" Or boxLabCode.Text = "80305") And frmLabImporter.boxOrderID.Text <> "" Then
            ' E.g. order ID 1234 gives "1234-" with the caret after the dash, ready for the rest
            ' of the code.
            boxLabCode.Text = frmLabImporter.boxOrderID.Text & "-"
            boxLabCode.Select()
            boxLabCode.SelectionStart = boxLabCode.Text.Length
        Else
            boxDrug0.Select()
        End If
    End Sub

    ' Red for POSITIVE, grey for a row not used.
    Private Sub cbxDrug_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbxDrug0.SelectedIndexChanged, cbxDrug1.SelectedIndexChanged, cbxDrug2.SelectedIndexChanged, cbxDrug3.SelectedIndexChanged, cbxDrug4.SelectedIndexChanged, cbxDrug5.SelectedIndexChanged, cbxDrug6.SelectedIndexChanged, cbxDrug7.SelectedIndexChanged, cbxDrug8.SelectedIndexChanged, cbxDrug9.SelectedIndexChanged, cbxDrug10.SelectedIndexChanged, cbxDrug11.SelectedIndexChanged, cbxDrug12.SelectedIndexChanged, cbxDrug13.SelectedIndexChanged, cbxDrug14.SelectedIndexChanged, cbxDrug15.SelectedIndexChanged
        ' The sender's position in DrugBox is the row, e.g. cbxDrug3 gives 3, so the matching
        ' DrugText is the one recoloured.
        Dim i As Integer = Array.IndexOf(DrugBox, sender)
        If DrugBox(i).Text = "POSITIVE" Then
            DrugText(i).ForeColor = Color.Red
        ElseIf DrugBox(i).Text = "NEGATIVE" Then
            DrugText(i).ForeColor = Color.Black
        Else
            DrugText(i).ForeColor = Color.DimGray
        End If
    End Sub

    Private Sub boxLabName_SelectedIndexChanged(sender As Object, e As EventArgs) Handles boxLabName.SelectedIndexChanged
        ' The OrderedLab entry at the chosen index is split on "^", and its field 0 becomes the
        ' lab code.
        Dim LabInfo As String() = Split(frmLabImporter.OrderedLab(boxLabName.SelectedIndex), "^")
        boxLabCode.Text = LabInfo(0)
        LabInfo = Nothing
    End Sub

    Private Sub boxLot_SelectedIndexChanged(sender As Object, e As EventArgs) Handles boxLot.SelectedIndexChanged
        ' Lot index n takes its expiry from LotExp(2, 2n + 1), e.g. the second lot reads column 3.
        If boxLot.SelectedIndex = 0 Then
            boxExp.Text = frmLabImporter.LotExp(2, 1)
        ElseIf boxLot.SelectedIndex = 1 Then
            boxExp.Text = frmLabImporter.LotExp(2, 3)
        ElseIf boxLot.SelectedIndex = 2 Then
            boxExp.Text = frmLabImporter.LotExp(2, 5)
        End If
    End Sub

    Private Sub btnSave_Click(sender As Object, e As EventArgs) Handles btnSave.Click
        ' The file is deleted and written again in full, so no lines from an earlier save remain.
        If System.IO.File.Exists("TempFiles" & frmLabImporter.Instance & "/DrugScreen2.tmp") Then
            System.IO.File.Delete("TempFiles" & frmLabImporter.Instance & "/DrugScreen2.tmp")
        End If
        ' A blank lab code is never saved; "80305" is stored instead.
        If boxLabCode.Text = "" Then boxLabCode.Text = "80305"
        Dim File1 As New System.IO.StreamWriter("TempFiles" & frmLabImporter.Instance & "/DrugScreen2.tmp")
        File1.WriteLine(boxLot.Text & "|" & boxExp.Text & "|" & boxLabName.Text & "|" & boxLabCode.Text)
        For i As Integer = 0 To 15
            ' Each row is name|result text|flag letter, e.g. a negative row ends in |NEGATIVE|N.
            ' Rows left NOT USED are still written, with U.
            File1.WriteLine(DrugText(i).Text & "|" & DrugBox(i).Text & "|" & Flag(DrugBox(i).SelectedIndex))
        Next
        ' Load reads the comment back as field 1 of a single record.
        File1.WriteLine("Comment|" & frmLabImporter.OneLine(boxComment.Text))
        File1.Close()

        ' Ticking ckbx2 on the main form marks this screen as saved.
        frmLabImporter.ckbx2.Checked = True
        frmLabImporter.Enabled = True
        Me.Close()
    End Sub

    Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click
        ' On Cancel, the tick follows whether a saved file exists.
        If System.IO.File.Exists("TempFiles" & frmLabImporter.Instance & "/DrugScreen2.tmp") Then
            frmLabImporter.ckbx2.Checked = True
        Else
            frmLabImporter.ckbx2.Checked = False
        End If
        frmLabImporter.Enabled = True
        Me.Close()
    End Sub

    Private Sub AboutToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AboutToolStripMenuItem.Click
        ' The insert is looked for in the working directory; if it is missing, a message says
        ' where to get it.
        If Not System.IO.File.Exists("DrugScreen2.pdf") Then
            MsgBox("Please download the product inserts from www.labsoftware.example/LabImporterPro", MsgBoxStyle.OkOnly, "File Not Found - DrugScreen2.pdf")
        Else
            Process.Start("DrugScreen2.pdf")
        End If
    End Sub

    Private Sub btnPrintResult_Click(sender As Object, e As EventArgs) Handles btnPrintResult.Click
        With frmPrintPreview.boxPrintPreview
            .Clear()
            .Text = "Custom Drug Screen" & vbNewLine & vbNewLine
            .Text = .Text & "ID:" & frmLabImporter.boxPatientID.Text & " - " & frmLabImporter.boxFName.Text & " " & frmLabImporter.boxLName.Text & vbNewLine & vbNewLine
            ' Rows not used are left out, as in the export.
            For i As Integer = 0 To 15
                If DrugBox(i).Text <> "NOT USED" Then .Text = .Text & DrugText(i).Text & ": " & DrugBox(i).Text & vbNewLine
            Next
            ' A blank line goes in front of everything built so far, then lot and expiry are added
            ' at the end.
            .Text = vbNewLine & .Text & lblLot.Text & " " & boxLot.Text & vbNewLine
            .Text = .Text & lblExp.Text & " " & boxExp.Text
            frmPrintPreview.Show()
            .Clear()
            frmPrintPreview.Close()
        End With
    End Sub
End Class
