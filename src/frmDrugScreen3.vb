' Records a cup drug screen made of 18 drug rows (POSITIVE, NEGATIVE or NOT USED), an overall
' pass/fail and 5 adulterant rows, plus lot, expiry, lab and a comment. The rows show either a
' fixed standard cup or a custom cup read from the file CustomiCup. The radio buttons switch cups
' through UpdateStandard and UpdateCustom, which fill every row through SetDrug and SetAdulterant.
' Those set the labels and the name and ID arrays that Save writes, so Save writes the cup on
' screen. Results are saved as item indexes, and Load restores the cup before the indexes so that
' a cup switch cannot reset them.
Imports System.IO

Public Class frmDrugScreen3

    ' Standard cup: the short names are shown on the screen, the long names go into the file.
    Dim StdShort() As String = {"AMP", "BAR", "BUP", "BZO", "COC", "EDDP", "FEN", "MDMA", "MET", "MOP", "MTD", "OPI", "OXY", "PCP", "PPX", "TCA", "THC", "TRA"}
    ''' <summary>
    ''' Standard adulterants, one per ABox row in this order.
    ''' </summary>
    Dim StdAdulterant() As String = {"Creatinine", "Nitrite", "pH", "Specific Gravity", "Oxidants"}

    ' Name written to the file and result ID of each row: the custom cup's LOINC code, empty for
    ' the standard cup (the export then generates one).
    Dim DrugName(17) As String
    Dim DrugID(17) As String
    ''' <summary>
    ''' Adulterant counterparts of DrugName and DrugID, filled by SetAdulterant and written by Save.
    ''' </summary>
    Dim AName(4) As String
    Dim AID(4) As String

    ''' <summary>
    ''' Row i of a label array and its list array is one line on screen; the handlers find the row
    ''' from the sender's position.
    ''' </summary>
    Dim DrugLabel() As Label
    Dim DrugBox() As ComboBox
    Dim ALabel() As Label
    Dim ABox() As ComboBox

    Private Sub frmDrugScreen3_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        frmLabImporter.Enabled = False

        DrugLabel = {lblDrug0, lblDrug1, lblDrug2, lblDrug3, lblDrug4, lblDrug5, lblDrug6, lblDrug7, lblDrug8, lblDrug9, lblDrug10, lblDrug11, lblDrug12, lblDrug13, lblDrug14, lblDrug15, lblDrug16, lblDrug17}
        DrugBox = {cbxDrug0, cbxDrug1, cbxDrug2, cbxDrug3, cbxDrug4, cbxDrug5, cbxDrug6, cbxDrug7, cbxDrug8, cbxDrug9, cbxDrug10, cbxDrug11, cbxDrug12, cbxDrug13, cbxDrug14, cbxDrug15, cbxDrug16, cbxDrug17}
        ALabel = {lblA0, lblA1, lblA2, lblA3, lblA4}
        ABox = {cbxA0, cbxA1, cbxA2, cbxA3, cbxA4}

        ' The item index is the code the export reads: drugs 0 positive, 1 negative; pass/fail and
        ' adulterants 0 to 5. The last item (NOT USED) is left out of the export.
        Dim PN() As String = {"POSITIVE", "NEGATIVE", "NOT USED"}
        Dim Levels() As String = {"NORMAL", "ABNORMAL", "LOW", "HIGH", "PASS", "FAIL", "NOT USED"}
        For i As Integer = 0 To 17
            DrugBox(i).Items.AddRange(PN)
            ' Drug rows start NEGATIVE (index 1), adulterants NORMAL (index 0) and the pass/fail
            ' row PASS (index 4).
            DrugBox(i).SelectedIndex = 1
        Next
        For i As Integer = 0 To 4
            ABox(i).Items.AddRange(Levels)
            ABox(i).SelectedIndex = 0
        Next
        cbxPassFail.Items.AddRange(Levels)
        cbxPassFail.SelectedIndex = 4

        ' LotExp row 1 holds this screen's three lots in columns 0, 2 and 4, each expiry in the
        ' next column.
        boxLot.Items.AddRange(New Object() {frmLabImporter.LotExp(1, 0), frmLabImporter.LotExp(1, 2), frmLabImporter.LotExp(1, 4)})
        ' The file is read back in the layout btnSave writes: Standard or Custom, lot|exp|lab
        ' name|lab code, the pass/fail row, 18 drug rows, 5 adulterant rows, Comment|text.
        If File.Exists("TempFiles" & frmLabImporter.Instance & "/DrugScreen3.tmp") Then
            Dim currentRow As String()
            Using MyReader As New FileIO.TextFieldParser("TempFiles" & frmLabImporter.Instance & "/DrugScreen3.tmp")
                MyReader.SetDelimiters("|")
                ' The cup is set first, as switching it marks empty custom rows NOT USED.
                currentRow = MyReader.ReadFields()
                ' Checking a radio button fires its CheckedChanged handler, which loads that cup
                ' into the rows.
                If currentRow(0) = "Custom" Then
                    rbtnCustom.Checked = True
                Else
                    rbtnStandard.Checked = True
                End If
                currentRow = MyReader.ReadFields()
                ' The lab list is filled only later, so the saved lab name selects nothing and the
                ' saved code stays. The expiry follows the lot so that the saved expiry stands.
                boxLot.Text = currentRow(0)
                boxExp.Text = currentRow(1)
                boxLabName.Text = currentRow(2)
                boxLabCode.Text = currentRow(3)
                currentRow = MyReader.ReadFields()
                ' Field 1 holds the index Save wrote, e.g. "4" for PASS, and it is converted to an
                ' integer on assignment.
                cbxPassFail.SelectedIndex = currentRow(1)
                For i As Integer = 0 To 17
                    currentRow = MyReader.ReadFields()
                    ' Drug names are not read back, since they come from the cup set above; only
                    ' the index in field 2 is restored.
                    DrugBox(i).SelectedIndex = currentRow(2)
                Next
                For i As Integer = 0 To 4
                    currentRow = MyReader.ReadFields()
                    ' Adulterant rows have no result text, so their index is field 1.
                    ABox(i).SelectedIndex = currentRow(1)
                Next
                currentRow = MyReader.ReadFields()
                boxComment.Text = currentRow(1)
                MyReader.Close()
            End Using
            currentRow = Nothing
        Else
            boxLot.Text = frmLabImporter.LotExp(1, 0)
            boxExp.Text = frmLabImporter.LotExp(1, 1)
            ' With no saved file the standard cup is the default, and checking it loads the
            ' standard rows.
            rbtnStandard.Checked = True
        End If

        Dim LabInfo As String()
        For i As Integer = 0 To 30
            ' Each non-empty Settings(10, i) entry is split on "^", and its second field is listed
            ' as a lab name.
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
            ' E.g. order ID 1234 gives "1234-" with the caret after the dash.
            boxLabCode.Text = frmLabImporter.boxOrderID.Text & "-"
            boxLabCode.Select()
            boxLabCode.SelectionStart = boxLabCode.Text.Length
        Else
            cbxDrug0.Select()
        End If
    End Sub

    ''' <summary>
    ''' Shows the standard cup's drugs and adulterants.
    ''' </summary>
    Sub UpdateStandard()
        For i As Integer = 0 To 17
            ' Each standard row takes its long name from AutoLongDrugName of the short name and
            ' gets an empty ID.
            SetDrug(i, StdShort(i), AutoLongDrugName(StdShort(i)), "")
        Next
        For i As Integer = 0 To 4
            SetAdulterant(i, StdAdulterant(i), "")
        Next
    End Sub

    ''' <summary>
    ''' Shows the custom cup from the file CustomiCup (18 rows long|short|LOINC, then 5 rows
    ''' adulterant|LOINC). Without that file the cup goes back to standard and the setup opens.
    ''' </summary>
    Public Sub UpdateCustom()
        If Not File.Exists("CustomiCup") Then
            ' Checking Standard runs UpdateStandard through its handler, so the rows show the
            ' standard cup while the setup dialog is open.
            rbtnStandard.Checked = True
            frmCustomiCup.ShowDialog()
            Exit Sub
        End If
        Dim currentRow As String()
        Using MyReader As New FileIO.TextFieldParser("CustomiCup")
            MyReader.SetDelimiters("|")
            For i As Integer = 0 To 17
                currentRow = MyReader.ReadFields()
                ' Fields arrive as long|short|code, so SetDrug gets field 1 as the short name and
                ' field 0 as the long name.
                SetDrug(i, currentRow(1), currentRow(0), currentRow(2))
            Next
            For i As Integer = 0 To 4
                currentRow = MyReader.ReadFields()
                ' Adulterant rows carry only a name and an ID.
                SetAdulterant(i, currentRow(0), currentRow(1))
            Next
            MyReader.Close()
        End Using
        currentRow = Nothing
    End Sub

    ' A row without a name has no drug on the cup: it is locked to NOT USED. A row that comes
    ' onto the cup starts NEGATIVE (an adulterant NORMAL) again.
    Sub SetDrug(i As Integer, ShortName As String, LongName As String, ID As String)
        ' The label is tested before it is overwritten, so a row that already had a name keeps its
        ' result across a cup switch. E.g. a blank custom row 5 switched to standard becomes EDDP
        ' and NEGATIVE.
        If DrugLabel(i).Text = "" And ShortName <> "" Then DrugBox(i).SelectedIndex = 1
        DrugLabel(i).Text = ShortName
        ' Without a long name, the short name is what Save writes.
        If LongName = "" Then
            DrugName(i) = ShortName
        Else
            DrugName(i) = LongName
        End If
        DrugID(i) = ID
        DrugBox(i).Enabled = (ShortName <> "")
        ' An emptied row is disabled and set to index 2, so Save writes 2 and the printout leaves
        ' the row out.
        If ShortName = "" Then DrugBox(i).SelectedIndex = 2
    End Sub

    Sub SetAdulterant(i As Integer, Name As String, ID As String)
        If ALabel(i).Text = "" And Name <> "" Then ABox(i).SelectedIndex = 0
        ALabel(i).Text = Name
        AName(i) = Name
        AID(i) = ID
        ABox(i).Enabled = (Name <> "")
        ' Index 6 is NOT USED in the Levels list.
        If Name = "" Then ABox(i).SelectedIndex = 6
    End Sub

    Private Sub rbtnStandard_CheckedChanged(sender As Object, e As EventArgs) Handles rbtnStandard.CheckedChanged
        If rbtnStandard.Checked Then UpdateStandard()
    End Sub

    Private Sub rbtnCustom_CheckedChanged(sender As Object, e As EventArgs) Handles rbtnCustom.CheckedChanged
        If rbtnCustom.Checked Then UpdateCustom()
    End Sub

    Private Sub btnCustomSetup_Click(sender As Object, e As EventArgs) Handles btnCustomSetup.Click
        ' Its Save switches this screen to the custom cup.
        frmCustomiCup.ShowDialog()
    End Sub

    Private Sub cbxDrug_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbxDrug0.SelectedIndexChanged, cbxDrug1.SelectedIndexChanged, cbxDrug2.SelectedIndexChanged, cbxDrug3.SelectedIndexChanged, cbxDrug4.SelectedIndexChanged, cbxDrug5.SelectedIndexChanged, cbxDrug6.SelectedIndexChanged, cbxDrug7.SelectedIndexChanged, cbxDrug8.SelectedIndexChanged, cbxDrug9.SelectedIndexChanged, cbxDrug10.SelectedIndexChanged, cbxDrug11.SelectedIndexChanged, cbxDrug12.SelectedIndexChanged, cbxDrug13.SelectedIndexChanged, cbxDrug14.SelectedIndexChanged, cbxDrug15.SelectedIndexChanged, cbxDrug16.SelectedIndexChanged, cbxDrug17.SelectedIndexChanged
        ' E.g. cbxDrug4 is row 4, so lblDrug4 is recoloured.
        Dim i As Integer = Array.IndexOf(DrugBox, sender)
        DrugLabel(i).ForeColor = RowColour(DrugBox(i).Text)
    End Sub

    Private Sub cbxA_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbxA0.SelectedIndexChanged, cbxA1.SelectedIndexChanged, cbxA2.SelectedIndexChanged, cbxA3.SelectedIndexChanged, cbxA4.SelectedIndexChanged
        Dim i As Integer = Array.IndexOf(ABox, sender)
        ALabel(i).ForeColor = RowColour(ABox(i).Text)
    End Sub

    Private Sub cbxPassFail_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbxPassFail.SelectedIndexChanged
        lblPassFail.ForeColor = RowColour(cbxPassFail.Text)
    End Sub

    ' Red for a result the export flags abnormal, grey for a row not used.
    Function RowColour(Result As String) As Color
        ' E.g. LOW gives red, while PASS and NORMAL fall through to black.
        Select Case Result
            Case "POSITIVE", "ABNORMAL", "LOW", "HIGH", "FAIL"
                Return Color.Red
            Case "NOT USED"
                Return Color.DimGray
            Case Else
                Return Color.Black
        End Select
    End Function

    Private Sub boxLabName_SelectedIndexChanged(sender As Object, e As EventArgs) Handles boxLabName.SelectedIndexChanged
        ' The OrderedLab entry at the chosen index is split on "^", and its field 0 becomes the
        ' lab code.
        Dim LabInfo As String() = Split(frmLabImporter.OrderedLab(boxLabName.SelectedIndex), "^")
        boxLabCode.Text = LabInfo(0)
        LabInfo = Nothing
    End Sub

    Private Sub boxLot_SelectedIndexChanged(sender As Object, e As EventArgs) Handles boxLot.SelectedIndexChanged
        ' Lot index n reads its expiry from LotExp(1, 2n + 1).
        If boxLot.SelectedIndex = 0 Then
            boxExp.Text = frmLabImporter.LotExp(1, 1)
        ElseIf boxLot.SelectedIndex = 1 Then
            boxExp.Text = frmLabImporter.LotExp(1, 3)
        ElseIf boxLot.SelectedIndex = 2 Then
            boxExp.Text = frmLabImporter.LotExp(1, 5)
        End If
    End Sub

    Private Sub btnSave_Click(sender As Object, e As EventArgs) Handles btnSave.Click
        ' The file is deleted and written again in full, so nothing from an earlier save remains.
        If File.Exists("TempFiles" & frmLabImporter.Instance & "/DrugScreen3.tmp") Then
            File.Delete("TempFiles" & frmLabImporter.Instance & "/DrugScreen3.tmp")
        End If
        If boxLabCode.Text = "" Then boxLabCode.Text = "80305"
        Dim File1 As New StreamWriter("TempFiles" & frmLabImporter.Instance & "/DrugScreen3.tmp")
        ' The first row is this screen's cup; the export skips it.
        If rbtnCustom.Checked Then
            File1.WriteLine("Custom")
        Else
            File1.WriteLine("Standard")
        End If
        File1.WriteLine(boxLot.Text & "|" & boxExp.Text & "|" & boxLabName.Text & "|" & boxLabCode.Text)
        ' The pass/fail line is label text then index, e.g. a passing cup ends in |4.
        File1.WriteLine(lblPassFail.Text & "|" & cbxPassFail.SelectedIndex)
        For i As Integer = 0 To 17
            ' Each drug row is name|result text|index|ID, e.g. a negative standard row ends in
            ' |NEGATIVE|1| because its ID is empty. Load uses only the index.
            File1.WriteLine(DrugName(i) & "|" & DrugBox(i).Text & "|" & DrugBox(i).SelectedIndex & "|" & DrugID(i))
        Next
        For i As Integer = 0 To 4
            ' Adulterant rows are name|index|ID, without the result text, which is why Load reads
            ' their index from field 1.
            File1.WriteLine(AName(i) & "|" & ABox(i).SelectedIndex & "|" & AID(i))
        Next
        ' Load reads the comment back as field 1 of a single record.
        File1.WriteLine("Comment|" & frmLabImporter.OneLine(boxComment.Text))
        File1.Close()

        ' Ticking ckbx1 on the main form marks this screen as saved.
        frmLabImporter.ckbx1.Checked = True
        frmLabImporter.Enabled = True
        Me.Close()
    End Sub

    Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click
        ' On Cancel, the tick follows whether a saved file exists, so an earlier save stays
        ' marked.
        If File.Exists("TempFiles" & frmLabImporter.Instance & "/DrugScreen3.tmp") Then
            frmLabImporter.ckbx1.Checked = True
        Else
            frmLabImporter.ckbx1.Checked = False
        End If
        frmLabImporter.Enabled = True
        Me.Close()
    End Sub

    Private Sub AboutToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AboutToolStripMenuItem.Click
        ' The insert is looked for in the working directory; if it is missing, a message says
        ' where to get it.
        If Not File.Exists("iCup.pdf") Then
            MsgBox("Please download the product inserts from www.labsoftware.example/LabImporterPro", MsgBoxStyle.OkOnly, "File Not Found - iCup.pdf")
        Else
            Process.Start("iCup.pdf")
        End If
    End Sub

    Private Sub btnPrintResult_Click(sender As Object, e As EventArgs) Handles btnPrintResult.Click
        With frmPrintPreview.boxPrintPreview
            .Clear()
            .Text = "iCup Drug Screen" & vbNewLine & vbNewLine
            .Text = .Text & "ID:" & frmLabImporter.boxPatientID.Text & " - " & frmLabImporter.boxFName.Text & " " & frmLabImporter.boxLName.Text & vbNewLine & vbNewLine
            ' Rows not used are left out, as in the export.
            For i As Integer = 0 To 17
                If DrugBox(i).Text <> "NOT USED" Then .Text = .Text & DrugLabel(i).Text & ": " & DrugBox(i).Text & vbNewLine
            Next
            ' Pass/fail prints after the drugs and before the adulterants, unless it is NOT USED.
            If cbxPassFail.Text <> "NOT USED" Then .Text = .Text & lblPassFail.Text & ": " & cbxPassFail.Text & vbNewLine
            For i As Integer = 0 To 4
                If ABox(i).Text <> "NOT USED" Then .Text = .Text & ALabel(i).Text & ": " & ABox(i).Text & vbNewLine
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
