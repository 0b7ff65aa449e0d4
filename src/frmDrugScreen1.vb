Public Class frmDrugScreen1

    ' Standard cassette: the short names are shown on the screen, the long names go into the file.
    Dim StdShort() As String = {"AMP", "BAR", "BZO", "BUP", "COC", "MDMA", "MET", "MOP", "MTD", "OXY", "PCP", "THC"}

    ' Name written to the file and result ID of each row: the custom cassette's LOINC code, empty
    ' for the standard cassette (the export then generates one).
    Dim DrugName(11) As String
    Dim DrugID(11) As String

    Dim DrugLabel() As Label
    Dim DrugBox() As ComboBox

    Private Sub frmDrugScreen1_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The main form stays disabled until Save or Cancel re-enables it.
        frmLabImporter.Enabled = False

        DrugLabel = {lblDrug0, lblDrug1, lblDrug2, lblDrug3, lblDrug4, lblDrug5, lblDrug6, lblDrug7, lblDrug8, lblDrug9, lblDrug10, lblDrug11}
        DrugBox = {cbxDrug0, cbxDrug1, cbxDrug2, cbxDrug3, cbxDrug4, cbxDrug5, cbxDrug6, cbxDrug7, cbxDrug8, cbxDrug9, cbxDrug10, cbxDrug11}

        ' The item index is the code the export reads: 0 positive, 1 negative, 2 not used.
        Dim PN() As String = {"POSITIVE", "NEGATIVE", "NOT USED"}
        For i As Integer = 0 To 11
            DrugBox(i).Items.AddRange(PN)
            DrugBox(i).SelectedIndex = 1
        Next

        ' LotExp row 0 holds three lots in columns 0, 2 and 4, each expiry in the next column.
        boxLot.Items.AddRange(New Object() {frmLabImporter.LotExp(0, 0), frmLabImporter.LotExp(0, 2), frmLabImporter.LotExp(0, 4)})
        ' The file is read back in the layout btnSave writes: Standard or Custom, lot|exp|lab
        ' name|lab code, 12 drug rows name|result|code|result ID, Comment|text.
        If System.IO.File.Exists("TempFiles" & frmLabImporter.Instance & "/DrugScreen1.tmp") Then
            Dim currentRow As String()
            Using MyReader As New Microsoft.VisualBasic.FileIO.TextFieldParser("TempFiles" & frmLabImporter.Instance & "/DrugScreen1.tmp")
                MyReader.SetDelimiters("|")
                ' The cassette is set first, as switching it marks empty custom rows NOT USED.
                currentRow = MyReader.ReadFields()
                If currentRow(0) = "Custom" Then
                    rbtnCustom.Checked = True
                Else
                    rbtnStandard.Checked = True
                End If
                currentRow = MyReader.ReadFields()
                boxLot.Text = currentRow(0)
                boxExp.Text = currentRow(1)
                boxLabName.Text = currentRow(2)
                boxLabCode.Text = currentRow(3)
                For i As Integer = 0 To 11
                    currentRow = MyReader.ReadFields()
                    DrugBox(i).SelectedIndex = currentRow(2)
                Next
                currentRow = MyReader.ReadFields()
                boxComment.Text = currentRow(1)
                MyReader.Close()
            End Using
            currentRow = Nothing
        Else
            boxLot.Text = frmLabImporter.LotExp(0, 0)
            boxExp.Text = frmLabImporter.LotExp(0, 1)
            rbtnStandard.Checked = True
        End If

        Dim LabInfo As String()
        For i As Integer = 0 To 30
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
            boxLabCode.Text = frmLabImporter.boxOrderID.Text & "-"
            boxLabCode.Select()
            boxLabCode.SelectionStart = boxLabCode.Text.Length
        Else
            cbxDrug0.Select()
        End If
    End Sub

    ''' <summary>
    ''' Shows the standard cassette's drugs.
    ''' </summary>
    Sub UpdateStandard()
        For i As Integer = 0 To 11
            SetDrug(i, StdShort(i), AutoLongDrugName(StdShort(i)), "")
        Next
    End Sub

    ''' <summary>
    ''' Shows the custom cassette from the file CustomCassette (12 rows long|short|LOINC|). Without
    ''' that file the cassette goes back to standard and the setup opens.
    ''' </summary>
    Public Sub UpdateCustom()
        If Not System.IO.File.Exists("CustomCassette") Then
            rbtnStandard.Checked = True
            frmCustomCassette.ShowDialog()
            Exit Sub
        End If
        Dim currentRow As String()
        Using MyReader As New Microsoft.VisualBasic.FileIO.TextFieldParser("CustomCassette")
            MyReader.SetDelimiters("|")
            For i As Integer = 0 To 11
                currentRow = MyReader.ReadFields()
                SetDrug(i, currentRow(1), currentRow(0), currentRow(2))
            Next
            MyReader.Close()
        End Using
        currentRow = Nothing
    End Sub

    ' A row without a name has no drug on the cassette: it is locked to NOT USED. A row that
    ' comes onto the cassette starts NEGATIVE again.
    Sub SetDrug(i As Integer, ShortName As String, LongName As String, ID As String)
        If DrugLabel(i).Text = "" And ShortName <> "" Then DrugBox(i).SelectedIndex = 1
        DrugLabel(i).Text = ShortName
        If LongName = "" Then
            DrugName(i) = ShortName
        Else
            DrugName(i) = LongName
        End If
        DrugID(i) = ID
        DrugBox(i).Enabled = (ShortName <> "")
        If ShortName = "" Then DrugBox(i).SelectedIndex = 2
    End Sub

    Private Sub rbtnStandard_CheckedChanged(sender As Object, e As EventArgs) Handles rbtnStandard.CheckedChanged
        If rbtnStandard.Checked Then UpdateStandard()
    End Sub

    Private Sub rbtnCustom_CheckedChanged(sender As Object, e As EventArgs) Handles rbtnCustom.CheckedChanged
        If rbtnCustom.Checked Then UpdateCustom()
    End Sub

    Private Sub btnCustomSetup_Click(sender As Object, e As EventArgs) Handles btnCustomSetup.Click
        ' Its Save switches this screen to the custom cassette.
        frmCustomCassette.ShowDialog()
    End Sub

    ' Red for POSITIVE, grey for a row not used.
    Private Sub cbxDrug_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbxDrug0.SelectedIndexChanged, cbxDrug1.SelectedIndexChanged, cbxDrug2.SelectedIndexChanged, cbxDrug3.SelectedIndexChanged, cbxDrug4.SelectedIndexChanged, cbxDrug5.SelectedIndexChanged, cbxDrug6.SelectedIndexChanged, cbxDrug7.SelectedIndexChanged, cbxDrug8.SelectedIndexChanged, cbxDrug9.SelectedIndexChanged, cbxDrug10.SelectedIndexChanged, cbxDrug11.SelectedIndexChanged
        Dim i As Integer = Array.IndexOf(DrugBox, sender)
        If DrugBox(i).Text = "POSITIVE" Then
            DrugLabel(i).ForeColor = Color.Red
        ElseIf DrugBox(i).Text = "NEGATIVE" Then
            DrugLabel(i).ForeColor = Color.Black
        Else
            DrugLabel(i).ForeColor = Color.DimGray
        End If
    End Sub

    Private Sub boxLabName_SelectedIndexChanged(sender As Object, e As EventArgs) Handles boxLabName.SelectedIndexChanged
        Dim LabInfo As String() = Split(frmLabImporter.OrderedLab(boxLabName.SelectedIndex), "^")
        boxLabCode.Text = LabInfo(0)
        LabInfo = Nothing
    End Sub

    Private Sub boxLot_SelectedIndexChanged(sender As Object, e As EventArgs) Handles boxLot.SelectedIndexChanged
        If boxLot.SelectedIndex = 0 Then
            boxExp.Text = frmLabImporter.LotExp(0, 1)
        ElseIf boxLot.SelectedIndex = 1 Then
            boxExp.Text = frmLabImporter.LotExp(0, 3)
        ElseIf boxLot.SelectedIndex = 2 Then
            boxExp.Text = frmLabImporter.LotExp(0, 5)
        End If
    End Sub

    Private Sub btnSave_Click(sender As Object, e As EventArgs) Handles btnSave.Click
        If System.IO.File.Exists("TempFiles" & frmLabImporter.Instance & "/DrugScreen1.tmp") Then
            System.IO.File.Delete("TempFiles" & frmLabImporter.Instance & "/DrugScreen1.tmp")
        End If
        ' A blank lab code is never saved; "80305" is stored instead.
        If boxLabCode.Text = "" Then boxLabCode.Text = "80305"
        Dim File1 As New System.IO.StreamWriter("TempFiles" & frmLabImporter.Instance & "/DrugScreen1.tmp")
        ' The first row is this screen's cassette; the export skips it.
        If rbtnCustom.Checked Then
            File1.WriteLine("Custom")
        Else
            File1.WriteLine("Standard")
        End If
        File1.WriteLine(boxLot.Text & "|" & boxExp.Text & "|" & boxLabName.Text & "|" & boxLabCode.Text)
        For i As Integer = 0 To 11
            File1.WriteLine(DrugName(i) & "|" & DrugBox(i).Text & "|" & DrugBox(i).SelectedIndex & "|" & DrugID(i))
        Next
        File1.WriteLine("Comment|" & frmLabImporter.OneLine(boxComment.Text))
        File1.Close()

        ' Marks this test as recorded on the main screen.
        frmLabImporter.ckbx0.Checked = True
        frmLabImporter.Enabled = True
        Me.Close()
    End Sub

    Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click
        ' On Cancel, the tick follows whether a saved file exists.
        If System.IO.File.Exists("TempFiles" & frmLabImporter.Instance & "/DrugScreen1.tmp") Then
            frmLabImporter.ckbx0.Checked = True
        Else
            frmLabImporter.ckbx0.Checked = False
        End If
        frmLabImporter.Enabled = True
        Me.Close()
    End Sub

    Private Sub AboutToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AboutToolStripMenuItem.Click
        If Not System.IO.File.Exists("DrugScreen1.pdf") Then
            MsgBox("Please download the product inserts from www.labsoftware.example/LabImporterPro", MsgBoxStyle.OkOnly, "File Not Found - DrugScreen1.pdf")
        Else
            Process.Start("DrugScreen1.pdf")
        End If
    End Sub

    Private Sub btnPrintResult_Click(sender As Object, e As EventArgs) Handles btnPrintResult.Click
        With frmPrintPreview.boxPrintPreview
            .Clear()
            .Text = "Cassette Drug Screen" & vbNewLine & vbNewLine
            .Text = .Text & "ID:" & frmLabImporter.boxPatientID.Text & " - " & frmLabImporter.boxFName.Text & " " & frmLabImporter.boxLName.Text & vbNewLine & vbNewLine
            ' Rows not used are left out, as in the export.
            For i As Integer = 0 To 11
                If DrugBox(i).Text <> "NOT USED" Then .Text = .Text & DrugLabel(i).Text & ": " & DrugBox(i).Text & vbNewLine
            Next
            .Text = vbNewLine & .Text & lblLot.Text & " " & boxLot.Text & vbNewLine
            .Text = .Text & lblExp.Text & " " & boxExp.Text
            frmPrintPreview.Show()
            .Clear()
            frmPrintPreview.Close()
        End With
    End Sub
End Class
