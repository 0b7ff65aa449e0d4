''' <summary>
''' A POSITIVE/NEGATIVE result screen with a specimen, lot, expiry, lab linkage and comment,
''' shared by frmRSV and frmPregnancy, which only pass their values. Its file ends with the
''' code|test name|lab name|specimen row the export puts in OBR-4 and OBR-15.
''' </summary>
Public MustInherit Class SpecimenScreen

    ''' <summary>
    ''' Flag written as the third field of the result line: "A" when POSITIVE, otherwise "N".
    ''' </summary>
    Dim Result As String

    ' LotExp row, which is also the number of the main window's checkbox (ckbx<Row>).
    Dim Row As Integer
    ' Name of the temp file (<FileName>.tmp) and of the product insert (<FileName>.pdf).
    Dim FileName As String
    ' First field of the result line, also the label of the result box.
    Dim ResultName As String
    ' Test name of the last row (OBR-4); the printed result is headed "<TestName> Test".
    Dim TestName As String
    ' Lab code saved when the box is left blank.
    Dim DefaultCode As String

    Protected Sub New(ByVal Row As Integer, ByVal FileName As String, ByVal ResultName As String, ByVal TestName As String, ByVal DefaultCode As String, ByVal Specimens As String(), ByVal Title As String)
        InitializeComponent()
        Me.Row = Row
        Me.FileName = FileName
        Me.ResultName = ResultName
        Me.TestName = TestName
        Me.DefaultCode = DefaultCode
        lblResult.Text = ResultName
        cbxSpecimen.Items.AddRange(Specimens)
        Text = Title
    End Sub

    Private Function TempFile() As String
        Return "TempFiles" & frmLabImporter.Instance & "/" & FileName & ".tmp"
    End Function

    ' The main window's checkbox for this test.
    Private Function Ckbx() As CheckBox
        Return CType(frmLabImporter.Controls.Find("ckbx" & Row, True)(0), CheckBox)
    End Function

    Private Sub SpecimenScreen_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The main form stays disabled until Save or Cancel re-enables it.
        frmLabImporter.Enabled = False
        Dim CB As Integer
        ' The file is read back in the layout btnSave writes: lot|exp, the result line,
        ' Comment|text, then lab code|test name|lab name|specimen (the export's OBR-4 and OBR-15).
        If System.IO.File.Exists(TempFile()) = True Then
            Dim currentRow As String()
            Using MyReader As New Microsoft.VisualBasic.FileIO.TextFieldParser(TempFile())
                MyReader.SetDelimiters("|")
                currentRow = MyReader.ReadFields
                ' The LotExp row holds three lots in columns 0, 2 and 4, each expiry in the next column.
                boxLot.Items.AddRange(New Object(2) {frmLabImporter.LotExp(Row, 0), frmLabImporter.LotExp(Row, 2), frmLabImporter.LotExp(Row, 4)})
                boxLot.Text = currentRow(0)
                boxExp.Text = currentRow(1)
                currentRow = MyReader.ReadFields
                ' A saved "N" selects NEGATIVE (index 1), anything else POSITIVE (index 0).
                If currentRow(2) = "N" Then
                    CB = 1
                Else
                    CB = 0
                End If
                currentRow = MyReader.ReadFields
                boxComment.Text = currentRow(1)
                currentRow = MyReader.ReadFields
                boxLabCode.Text = currentRow(0)
                boxLabName.Text = currentRow(2)
                cbxSpecimen.SelectedIndex = cbxSpecimen.Items.IndexOf(currentRow(3))
                MyReader.Close()
            End Using
            Erase currentRow
        Else
            boxLot.Items.AddRange(New Object(2) {frmLabImporter.LotExp(Row, 0), frmLabImporter.LotExp(Row, 2), frmLabImporter.LotExp(Row, 4)})
            boxLot.Text = frmLabImporter.LotExp(Row, 0)
            boxExp.Text = frmLabImporter.LotExp(Row, 1)
            CB = 1
            Result = "N"
            cbxSpecimen.SelectedIndex = 0
        End If

        cbxResult.Items.AddRange(New String() {"POSITIVE", "NEGATIVE"})
        ' Setting SelectedIndex raises cbxResult_SelectedIndexChanged, which sets Result.
        cbxResult.SelectedIndex = CB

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
        ' The default code is what Save writes for a blank code, so it counts as blank here.
        If (boxLabCode.Text = "" Or boxLabCode.Text = DefaultCode) And frmLabImporter.boxOrderID.Text <> "" Then
            boxLabCode.Text = (frmLabImporter.boxOrderID.Text & "-")
            boxLabCode.Select()
            boxLabCode.SelectionStart = boxLabCode.Text.Length
        Else
            cbxResult.Select()
        End If

    End Sub

    Private Sub boxLabName_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles boxLabName.SelectedIndexChanged
        Dim LabInfo As String() = Split(frmLabImporter.OrderedLab(boxLabName.SelectedIndex), "^")
        boxLabCode.Text = LabInfo(0)
        Erase LabInfo
    End Sub

    Private Sub boxLot_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles boxLot.SelectedIndexChanged
        If boxLot.SelectedIndex = 0 Then
            boxExp.Text = frmLabImporter.LotExp(Row, 1)
        ElseIf boxLot.SelectedIndex = 1 Then
            boxExp.Text = frmLabImporter.LotExp(Row, 3)
        ElseIf boxLot.SelectedIndex = 2 Then
            boxExp.Text = frmLabImporter.LotExp(Row, 5)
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
        If System.IO.File.Exists(TempFile()) = True Then
            System.IO.File.Delete(TempFile())
        End If
        ' A blank lab code is never saved; the default code is stored instead.
        If boxLabCode.Text = "" Then
            boxLabCode.Text = DefaultCode
        End If
        Dim File1 As New System.IO.StreamWriter(TempFile())
        File1.WriteLine(boxLot.Text & "|" & boxExp.Text)
        File1.WriteLine(ResultName & "|" & cbxResult.Text & "|" & Result)
        File1.WriteLine("Comment|" & frmLabImporter.OneLine(boxComment.Text))
        File1.WriteLine(boxLabCode.Text & "|" & TestName & "|" & boxLabName.Text & "|" & cbxSpecimen.Text)
        File1.Close()

        ' Marks this test as recorded on the main screen.
        Ckbx().Checked = True

        frmLabImporter.Enabled = True
        Me.Close()
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        ' The tick follows whether a saved file exists, so an earlier save stays marked.
        If System.IO.File.Exists(TempFile()) = False Then
            Ckbx().Checked = False
        Else
            Ckbx().Checked = True
        End If

        frmLabImporter.Enabled = True
        Me.Close()
    End Sub

    Private Sub AboutToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AboutToolStripMenuItem.Click
        If System.IO.File.Exists(FileName & ".pdf") = False Then
            MsgBox("Please download the product inserts from www.labsoftware.example/LabImporterPro", vbOKOnly, "File Not Found - " & FileName & ".pdf")
            Exit Sub
        End If

        System.Diagnostics.Process.Start(FileName & ".pdf")
    End Sub

    Private Sub btnPrintResult_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrintResult.Click
        frmPrintPreview.boxPrintPreview.Clear()
        frmPrintPreview.boxPrintPreview.Text = (TestName & " Test" & vbCrLf & vbCrLf)
        frmPrintPreview.boxPrintPreview.Text += ("ID:" & frmLabImporter.boxPatientID.Text & " - " & frmLabImporter.boxFName.Text & " " & frmLabImporter.boxLName.Text & vbCrLf & vbCrLf)
        frmPrintPreview.boxPrintPreview.Text += (lblResult.Text & ": " & cbxResult.Text & vbCrLf)
        frmPrintPreview.boxPrintPreview.Text += (lblSpecimen.Text & " " & cbxSpecimen.Text & vbCrLf)
        frmPrintPreview.boxPrintPreview.Text = (vbCrLf & frmPrintPreview.boxPrintPreview.Text & lblLot.Text & " " & boxLot.Text & vbCrLf)
        frmPrintPreview.boxPrintPreview.Text += (lblExp.Text & " " & boxExp.Text)
        frmPrintPreview.Show()
        frmPrintPreview.boxPrintPreview.Clear()
        frmPrintPreview.Close()
    End Sub
End Class
