''' <summary>
''' Enters, stores and prints one Strep A result for the patient in the main window. Load disables
''' frmLabImporter and fills the boxes either from TempFiles&lt;Instance&gt;/StrepA.tmp, written by
''' an earlier Save, or from LotExp row 10 with NEGATIVE as the default. Result is set only by
''' cbxResult_SelectedIndexChanged and is written by Save as the flag. Save rewrites the temp file
''' as three lines, ticks ckbx10 and re-enables the main window. Cancel only sets the tick by
''' whether that file exists.
''' </summary>
Public Class frmStrepA

    ''' <summary>
    ''' Flag written as the third field of the result line: "A" when POSITIVE, otherwise "N".
    ''' </summary>
    Dim Result As String

    Private Sub frmStrepA_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The main form stays disabled until Save or Cancel re-enables it.
        frmLabImporter.Enabled = False
        ' CB is worked out first because the file is read before cbxResult has items; it is
        ' applied once they are added.
        Dim CB As Integer
        ' Unlike the other tests, the lot line is lot|exp|lab code: the export reads the code from
        ' its third field. Then Strep A|result|flag and Comment|text.
        If System.IO.File.Exists("TempFiles" & frmLabImporter.Instance & "/StrepA.tmp") = True Then
            Dim currentRow As String()
            Using MyReader As New Microsoft.VisualBasic.FileIO.TextFieldParser("TempFiles" & frmLabImporter.Instance & "/StrepA.tmp")
                MyReader.SetDelimiters("|")
                currentRow = MyReader.ReadFields
                ' LotExp row 10 holds three lots in columns 0, 2 and 4, each expiry in the next column.
                boxLot.Items.AddRange(New Object(2) {frmLabImporter.LotExp(10, 0), frmLabImporter.LotExp(10, 2), frmLabImporter.LotExp(10, 4)})
                ' The lot, expiry and lab code come back exactly as saved, even if the lot is no
                ' longer one of the three listed.
                boxLot.Text = currentRow(0)
                boxExp.Text = currentRow(1)
                boxLabCode.Text = currentRow(2)
                ' The second line has the form Strep A|POSITIVE|A. Its flag, not its text, decides
                ' the selection.
                currentRow = MyReader.ReadFields
                ' "N" selects NEGATIVE (index 1), anything else POSITIVE (index 0).
                If currentRow(2) = "N" Then
                    CB = 1
                Else
                    CB = 0
                End If
                ' Field 1 of the third line is the comment. It is on one line because Save passed
                ' it through OneLine.
                currentRow = MyReader.ReadFields
                boxComment.Text = currentRow(1)
                MyReader.Close()
            End Using
            Erase currentRow
        Else
            boxLot.Items.AddRange(New Object(2) {frmLabImporter.LotExp(10, 0), frmLabImporter.LotExp(10, 2), frmLabImporter.LotExp(10, 4)})
            ' With no saved file, the first lot and its expiry (columns 0 and 1) are the defaults.
            boxLot.Text = frmLabImporter.LotExp(10, 0)
            boxExp.Text = frmLabImporter.LotExp(10, 1)
            CB = 1
            Result = "N"
        End If

        cbxResult.Items.AddRange(New String() {"POSITIVE", "NEGATIVE"})
        ' Raises cbxResult_SelectedIndexChanged, which sets Result and the label colour.
        cbxResult.SelectedIndex = CB

        Dim LabInfo As String()
        ' Each filled slot holds code^name, and only the name (field 1) is listed.
        For i As Integer = 0 To 30
            If frmLabImporter.Settings(10, i) <> "" Then
                LabInfo = Split(frmLabImporter.Settings(10, i), "^")
                boxLabName.Items.Add(LabInfo(1))
            End If
        Next
        Erase LabInfo
        ' SelectedIndex -1 leaves no lab chosen at open, so the lab code from the file or the
        ' default stays until the user picks one.
        boxLabName.Items.Add("")
        boxLabName.SelectedIndex = -1
        ' "87880" is what Save writes for a blank code, so it counts as blank here.
        If (boxLabCode.Text = "" Or boxLabCode.Text = "87880") And frmLabImporter.boxOrderID.Text <> "" Then
            ' With an order ID of 1234 the code starts as "1234-". The caret is put after the dash
            ' so the user types the rest.
            boxLabCode.Text = (frmLabImporter.boxOrderID.Text & "-")
            boxLabCode.Select()
            boxLabCode.SelectionStart = boxLabCode.Text.Length
        Else
            cbxResult.Select()
        End If
    End Sub

    Private Sub boxLabName_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles boxLabName.SelectedIndexChanged
        ' The chosen position indexes frmLabImporter.OrderedLab. The first "^" field of that entry
        ' is the code shown.
        Dim LabInfo As String() = Split(frmLabImporter.OrderedLab(boxLabName.SelectedIndex), "^")
        boxLabCode.Text = LabInfo(0)
        Erase LabInfo
    End Sub

    Private Sub boxLot_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles boxLot.SelectedIndexChanged
        ' Lot positions 0, 1 and 2 take their expiry from columns 1, 3 and 5, the column after
        ' each lot.
        If boxLot.SelectedIndex = 0 Then
            boxExp.Text = frmLabImporter.LotExp(10, 1)
        ElseIf boxLot.SelectedIndex = 1 Then
            boxExp.Text = frmLabImporter.LotExp(10, 3)
        ElseIf boxLot.SelectedIndex = 2 Then
            boxExp.Text = frmLabImporter.LotExp(10, 5)
        End If
    End Sub

    Private Sub cbxResult_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbxResult.SelectedIndexChanged
        ' Only the exact text "POSITIVE" gives the flag "A"; anything else is black and "N".
        If cbxResult.Text = "POSITIVE" Then
            lblResult.ForeColor = Color.Red
            Result = "A"
        Else
            lblResult.ForeColor = Color.Black
            Result = "N"
        End If
    End Sub

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        If System.IO.File.Exists("TempFiles" & frmLabImporter.Instance & "/StrepA.tmp") = True Then
            System.IO.File.Delete("TempFiles" & frmLabImporter.Instance & "/StrepA.tmp")
        End If
        ' A blank lab code is never saved; "87880" is stored instead.
        If boxLabCode.Text = "" Then
            boxLabCode.Text = "87880"
        End If
        ' The three lines are in the layout Load reads back: lot|exp|code, Strep A|text|flag and
        ' Comment|text.
        Dim File1 As New System.IO.StreamWriter("TempFiles" & frmLabImporter.Instance & "/StrepA.tmp")
        File1.WriteLine(boxLot.Text & "|" & boxExp.Text & "|" & boxLabCode.Text)
        File1.WriteLine("Strep A|" & cbxResult.Text & "|" & Result)
        ' OneLine keeps the comment on this line, since Load looks for it only in the third line.
        File1.WriteLine("Comment|" & frmLabImporter.OneLine(boxComment.Text))
        File1.Close()

        ' Setting Checked in code does not raise ckbx10's Click, so this marks the test as entered
        ' without reopening the form.
        frmLabImporter.ckbx10.Checked = True
        frmLabImporter.Enabled = True
        Me.Close()
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        ' The tick follows whether a saved file exists, so an earlier save stays marked.
        If System.IO.File.Exists("TempFiles" & frmLabImporter.Instance & "/StrepA.tmp") = False Then
            frmLabImporter.ckbx10.Checked = False
        Else
            frmLabImporter.ckbx10.Checked = True
        End If
        frmLabImporter.Enabled = True
        Me.Close()
    End Sub

    Private Sub AboutToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AboutToolStripMenuItem.Click
        ' The insert must be in the working folder as StrepA.pdf. Otherwise a message is shown and
        ' nothing opens.
        If System.IO.File.Exists("StrepA.pdf") = False Then
            MsgBox("Please download the product inserts from www.labsoftware.example/LabImporterPro", vbOKOnly, "File Not Found - " & "StrepA.pdf")
            Exit Sub
        End If

        ' Starting a file name opens it in whatever program the system associates with PDF files.
        System.Diagnostics.Process.Start("StrepA.pdf")
    End Sub

    Private Sub btnPrintResult_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrintResult.Click
        frmPrintPreview.boxPrintPreview.Clear()
        frmPrintPreview.boxPrintPreview.Text = ("Strep A Test" & vbCrLf & vbCrLf)
        frmPrintPreview.boxPrintPreview.Text += ("ID:" & frmLabImporter.boxPatientID.Text & " - " & frmLabImporter.boxFName.Text & " " & frmLabImporter.boxLName.Text & vbCrLf & vbCrLf)
        frmPrintPreview.boxPrintPreview.Text += ("Strep A: " & cbxResult.Text & vbCrLf)
        ' A blank line is put in front of all the text so far, then the lot line is added. The
        ' printout reads blank line, title, blank, ID line, blank, result, lot, expiry.
        frmPrintPreview.boxPrintPreview.Text = (vbCrLf & frmPrintPreview.boxPrintPreview.Text & lblLot.Text & " " & boxLot.Text & vbCrLf)
        frmPrintPreview.boxPrintPreview.Text += (lblExp.Text & " " & boxExp.Text)
        frmPrintPreview.Show()
        frmPrintPreview.boxPrintPreview.Clear()
        frmPrintPreview.Close()
    End Sub
End Class
