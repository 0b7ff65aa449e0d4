Partial Public Class frmCustom

    ' The 30 rows, index 0 is row 1 (the note boxes ckbxNote0 to 29 and BoxNumber use the same index).
    Friend ItemBox() As TextBox
    Dim ValueBox(), UnitsBox(), RangeBox(), LOINCBox() As TextBox
    Dim FlagBox() As ComboBox
    Friend NoteBox() As CheckBox

    Private Sub frmCustom_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The main form stays disabled until Save or Cancel turns it back on.
        frmLabImporter.Enabled = False

        ItemBox = {boxItem1, boxItem2, boxItem3, boxItem4, boxItem5, boxItem6, boxItem7, boxItem8, boxItem9, BoxItem10, boxItem11, boxItem12, boxItem13, boxItem14, boxItem15,
                   boxItem16, boxItem17, boxItem18, boxItem19, boxItem20, boxItem21, boxItem22, boxItem23, boxItem24, boxItem25, boxItem26, boxItem27, boxItem28, boxItem29, boxItem30}
        ValueBox = {boxValue1, boxValue2, boxValue3, boxValue4, boxValue5, boxValue6, boxValue7, boxValue8, boxValue9, boxValue10, boxValue11, boxValue12, boxValue13, boxValue14, boxValue15,
                    boxValue16, boxValue17, boxValue18, boxValue19, boxValue20, boxValue21, boxValue22, boxValue23, boxValue24, boxValue25, boxValue26, boxValue27, boxValue28, boxValue29, boxValue30}
        UnitsBox = {boxUnits1, boxUnits2, boxUnits3, boxUnits4, boxUnits5, boxUnits6, boxUnits7, boxUnits8, boxUnits9, boxUnits10, boxUnits11, boxUnits12, boxUnits13, boxUnits14, boxUnits15,
                    boxUnits16, boxUnits17, boxUnits18, boxUnits19, boxUnits20, boxUnits21, boxUnits22, boxUnits23, boxUnits24, boxUnits25, boxUnits26, boxUnits27, boxUnits28, boxUnits29, boxUnits30}
        RangeBox = {boxRange1, boxRange2, boxRange3, boxRange4, boxRange5, boxRange6, boxRange7, boxRange8, boxRange9, boxRange10, boxRange11, boxRange12, boxRange13, boxRange14, boxRange15,
                    boxRange16, boxRange17, boxRange18, boxRange19, boxRange20, boxRange21, boxRange22, boxRange23, boxRange24, boxRange25, boxRange26, boxRange27, boxRange28, boxRange29, boxRange30}
        LOINCBox = {boxLOINC1, boxLOINC2, boxLOINC3, boxLOINC4, boxLOINC5, boxLOINC6, boxLOINC7, boxLOINC8, boxLOINC9, boxLOINC10, boxLOINC11, boxLOINC12, boxLOINC13, boxLOINC14, boxLOINC15,
                    boxLOINC16, boxLOINC17, boxLOINC18, boxLOINC19, boxLOINC20, boxLOINC21, boxLOINC22, boxLOINC23, boxLOINC24, boxLOINC25, boxLOINC26, boxLOINC27, boxLOINC28, boxLOINC29, boxLOINC30}
        FlagBox = {cbxAbn1, cbxAbn2, cbxAbn3, cbxAbn4, cbxAbn5, cbxAbn6, cbxAbn7, cbxAbn8, cbxAbn9, cbxAbn10, cbxAbn11, cbxAbn12, cbxAbn13, cbxAbn14, cbxAbn15,
                   cbxAbn16, cbxAbn17, cbxAbn18, cbxAbn19, cbxAbn20, cbxAbn21, cbxAbn22, cbxAbn23, cbxAbn24, cbxAbn25, cbxAbn26, cbxAbn27, cbxAbn28, cbxAbn29, cbxAbn30}
        NoteBox = {ckbxNote0, ckbxNote1, ckbxNote2, ckbxNote3, ckbxNote4, ckbxNote5, ckbxNote6, ckbxNote7, ckbxNote8, ckbxNote9, ckbxNote10, ckbxNote11, ckbxNote12, ckbxNote13, ckbxNote14,
                   ckbxNote15, ckbxNote16, ckbxNote17, ckbxNote18, ckbxNote19, ckbxNote20, ckbxNote21, ckbxNote22, ckbxNote23, ckbxNote24, ckbxNote25, ckbxNote26, ckbxNote27, ckbxNote28, ckbxNote29}

        ' The flag words the export turns into HL7 flags. A note box only shows whether its row has
        ' a note; clicking it opens frmNote.
        Dim Words As String() = {"", "NORMAL", "ABNORMAL", "HIGH", "LOW", "VERY ABNORMAL", "VERY HIGH", "VERY LOW"}
        For i As Integer = 0 To 29
            FlagBox(i).DropDownStyle = ComboBoxStyle.DropDownList
            FlagBox(i).Items.AddRange(Words)
            NoteBox(i).AutoCheck = False
        Next
        ReDim Note(29)

        ' Saved lab definitions are kept in this folder, one file per lab.
        FilePath = "CustomLabs/"
        ListLabs()

        Dim LabInfo As String()
        For i As Integer = 0 To 30
            If frmLabImporter.Settings(10, i) <> "" Then
                LabInfo = Split(frmLabImporter.Settings(10, i), "^")
                boxLabName.Items.Add(LabInfo(1))
            End If
        Next
        Erase LabInfo
        boxLabName.Items.Add("")

        ' The labs saved for export; the last one is read back into the form.
        NumLabs = Val(frmLabImporter.Settings(6, 0))
        For i As Integer = 1 To NumLabs
            lbxExportedLabs.Items.Add(LabName(frmLabImporter.Settings(6, i)))
        Next
        EraseForm()
        If NumLabs > 0 AndAlso System.IO.File.Exists("TempFiles" & frmLabImporter.Instance & "/" & frmLabImporter.Settings(6, NumLabs)) Then
            ReadResults(frmLabImporter.Settings(6, NumLabs))
        End If

        If boxLabCode.Text = "" And frmLabImporter.boxOrderID.Text <> "" Then
            boxLabCode.Text = frmLabImporter.boxOrderID.Text & "-"
        End If
        boxCustomLabName.Select()
    End Sub

    ''' <summary>
    ''' Lab name shown in the export list for a temp file name Custom_name.tmp.
    ''' </summary>
    Function LabName(FileName As String) As String
        Return FileName.Substring(7, FileName.Length - 11)
    End Function

    ''' <summary>
    ''' Reads the saved lab names into CustomLabList and shows those matching the search box.
    ''' </summary>
    Sub ListLabs()
        Dim Names As New List(Of Object)
        If System.IO.Directory.Exists(FilePath) Then
            For Each f As String In System.IO.Directory.GetFiles(FilePath, "*.lab")
                Names.Add(System.IO.Path.GetFileNameWithoutExtension(f))
            Next
        End If
        CustomLabList = Names.ToArray()
        ShowLabs()
    End Sub

    Sub ShowLabs()
        lbxCustomLabs.Items.Clear()
        For Each Lab As String In CustomLabList
            If InStr(Lab, boxSearch.Text, CompareMethod.Text) > 0 Or boxSearch.Text = "" Then
                lbxCustomLabs.Items.Add(Lab)
            End If
        Next
    End Sub

    Private Sub boxSearch_TextChanged(sender As Object, e As EventArgs) Handles boxSearch.TextChanged
        ShowLabs()
    End Sub

    ''' <summary>
    ''' Blanks every field, flag and note.
    ''' </summary>
    Sub EraseForm()
        boxCustomLabName.Text = ""
        boxLabCode.Text = ""
        boxLabName.Text = ""
        boxSource.Text = ""
        boxLot.Text = ""
        boxExp.Text = ""
        For i As Integer = 0 To 29
            ItemBox(i).Text = ""
            UnitsBox(i).Text = ""
            RangeBox(i).Text = ""
            LOINCBox(i).Text = ""
        Next
        ClearValues()
    End Sub

    ''' <summary>
    ''' Blanks the values, flags, notes and comment but keeps the lab definition.
    ''' </summary>
    Sub ClearValues()
        For i As Integer = 0 To 29
            ValueBox(i).Text = ""
            FlagBox(i).SelectedIndex = 0
            Note(i) = ""
            NoteBox(i).Checked = False
        Next
        boxComment.Text = ""
    End Sub

    Private Sub btnEraseForm_Click(sender As Object, e As EventArgs) Handles btnEraseForm.Click
        EraseForm()
    End Sub

    Private Sub btnClearValues_Click(sender As Object, e As EventArgs) Handles btnClearValues.Click
        ClearValues()
    End Sub

    ''' <summary>
    ''' The lab name is required: yellow while empty.
    ''' </summary>
    Private Sub boxCustomLabName_TextChanged(sender As Object, e As EventArgs) Handles boxCustomLabName.TextChanged
        If boxCustomLabName.Text = "" Then
            boxCustomLabName.BackColor = Color.Yellow
        Else
            boxCustomLabName.BackColor = Color.White
        End If
    End Sub

    ''' <summary>
    ''' The name becomes a file name and a field of the | separated files and of the HL7 OBR, so
    ''' characters that break any of them are not taken.
    ''' </summary>
    Private Sub boxCustomLabName_KeyPress(sender As Object, e As KeyPressEventArgs) Handles boxCustomLabName.KeyPress
        If InStr("\/:*?""<>|^~&", e.KeyChar) > 0 Then
            e.Handled = True
        End If
    End Sub

    Private Sub boxLabName_SelectedIndexChanged(sender As Object, e As EventArgs) Handles boxLabName.SelectedIndexChanged
        Dim LabInfo As String() = Split(frmLabImporter.OrderedLab(boxLabName.SelectedIndex), "^")
        boxLabCode.Text = LabInfo(0)
        Erase LabInfo
    End Sub

    Private Sub boxLOINC_Leave(sender As Object, e As EventArgs) Handles boxLOINC1.Leave, boxLOINC2.Leave, boxLOINC3.Leave, boxLOINC4.Leave, boxLOINC5.Leave,
            boxLOINC6.Leave, boxLOINC7.Leave, boxLOINC8.Leave, boxLOINC9.Leave, boxLOINC10.Leave, boxLOINC11.Leave, boxLOINC12.Leave, boxLOINC13.Leave,
            boxLOINC14.Leave, boxLOINC15.Leave, boxLOINC16.Leave, boxLOINC17.Leave, boxLOINC18.Leave, boxLOINC19.Leave, boxLOINC20.Leave, boxLOINC21.Leave,
            boxLOINC22.Leave, boxLOINC23.Leave
        sender.Text = CheckLOINC(sender.Text)
    End Sub

    ''' <summary>
    ''' Sets the flag of row BoxNumber from its value and range: a numeric range low-high, &lt;high,
    ''' &lt;=high, &gt;low or &gt;=low gives NORMAL, HIGH or LOW for a numeric value; any other range
    ''' gives NORMAL when the value matches it and ABNORMAL when not. Empty when the value or range
    ''' is empty or a numeric range has a value that is not a number.
    ''' </summary>
    Sub AutoFlag()
        Dim Result As String = Trim(ValueBox(BoxNumber).Text)
        Dim Range As String = Trim(RangeBox(BoxNumber).Text)
        Dim Flag As String = ""
        Dim Value, Limit As Double
        Dim Inv As Globalization.CultureInfo = Globalization.CultureInfo.InvariantCulture
        Dim m As System.Text.RegularExpressions.Match = System.Text.RegularExpressions.Regex.Match(Range, "^(<=|>=|<|>)?\s*(-?\d*\.?\d+)(\s*-\s*(-?\d*\.?\d+))?$")
        If Result = "" Or Range = "" Then
            Flag = ""
        ElseIf m.Success And (m.Groups(1).Value <> "" Or m.Groups(4).Value <> "") Then
            If Double.TryParse(Result, Globalization.NumberStyles.Float, Inv, Value) Then
                Limit = Double.Parse(m.Groups(2).Value, Inv)
                Select Case m.Groups(1).Value
                    Case "<"
                        Flag = If(Value < Limit, "NORMAL", "HIGH")
                    Case "<="
                        Flag = If(Value <= Limit, "NORMAL", "HIGH")
                    Case ">"
                        Flag = If(Value > Limit, "NORMAL", "LOW")
                    Case ">="
                        Flag = If(Value >= Limit, "NORMAL", "LOW")
                    Case Else
                        If Value < Limit Then
                            Flag = "LOW"
                        ElseIf Value > Double.Parse(m.Groups(4).Value, Inv) Then
                            Flag = "HIGH"
                        Else
                            Flag = "NORMAL"
                        End If
                End Select
            End If
        ElseIf String.Compare(Result, Range, True) = 0 Then
            Flag = "NORMAL"
        Else
            Flag = "ABNORMAL"
        End If
        FlagBox(BoxNumber).SelectedIndex = FlagBox(BoxNumber).Items.IndexOf(Flag)
    End Sub

#Region "Saved Labs"
    ''' <summary>
    ''' A saved lab is FilePath + name + ".lab": name|code|specimen source, then 30 rows
    ''' item|units|range|LOINC.
    ''' </summary>
    Private Sub btnSaveLab_Click(sender As Object, e As EventArgs) Handles btnSaveLab.Click
        If boxCustomLabName.Text = "" Then
            MsgBox("Please enter a lab name", MsgBoxStyle.OkOnly, "No Lab Name")
            boxCustomLabName.Select()
            Exit Sub
        End If
        System.IO.Directory.CreateDirectory(FilePath)
        Dim File1 As New System.IO.StreamWriter(FilePath & boxCustomLabName.Text & ".lab")
        File1.WriteLine(boxCustomLabName.Text & "|" & boxLabCode.Text & "|" & boxSource.Text)
        For i As Integer = 0 To 29
            File1.WriteLine(ItemBox(i).Text & "|" & UnitsBox(i).Text & "|" & RangeBox(i).Text & "|" & LOINCBox(i).Text)
        Next
        File1.Close()
        boxSearch.Text = ""
        ListLabs()
        lbxCustomLabs.SelectedItem = boxCustomLabName.Text
    End Sub

    Private Sub btnLoadLab_Click(sender As Object, e As EventArgs) Handles btnLoadLab.Click
        If lbxCustomLabs.SelectedIndex = -1 Then
            MsgBox("Please select a lab", MsgBoxStyle.OkOnly, "No Lab Selected")
            Exit Sub
        End If
        LoadLab(lbxCustomLabs.Text)
    End Sub

    Private Sub lbxCustomLabs_DoubleClick(sender As Object, e As EventArgs) Handles lbxCustomLabs.DoubleClick
        If lbxCustomLabs.SelectedIndex <> -1 Then
            LoadLab(lbxCustomLabs.Text)
        End If
    End Sub

    ''' <summary>
    ''' Fills the form with a saved lab; values, flags, notes, lot and comment start blank.
    ''' </summary>
    Sub LoadLab(Lab As String)
        EraseForm()
        Dim currentRow As String()
        Using MyReader As New Microsoft.VisualBasic.FileIO.TextFieldParser(FilePath & Lab & ".lab")
            MyReader.SetDelimiters("|")
            currentRow = MyReader.ReadFields()
            boxCustomLabName.Text = currentRow(0)
            boxLabCode.Text = currentRow(1)
            boxSource.Text = currentRow(2)
            For i As Integer = 0 To 29
                currentRow = MyReader.ReadFields()
                ItemBox(i).Text = currentRow(0)
                UnitsBox(i).Text = currentRow(1)
                RangeBox(i).Text = currentRow(2)
                LOINCBox(i).Text = currentRow(3)
            Next
        End Using
        Erase currentRow
    End Sub

    Private Sub btnDeleteLab_Click(sender As Object, e As EventArgs) Handles btnDeleteLab.Click
        If lbxCustomLabs.SelectedIndex = -1 Then
            MsgBox("Please select a lab", MsgBoxStyle.OkOnly, "No Lab Selected")
            Exit Sub
        End If
        If MsgBox("Delete the saved lab " & lbxCustomLabs.Text & "?", MsgBoxStyle.YesNo, "Delete Lab") = MsgBoxResult.Yes Then
            System.IO.File.Delete(FilePath & lbxCustomLabs.Text & ".lab")
            ListLabs()
        End If
    End Sub

    Private Sub lnkGetLabs_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles lnkGetLabs.LinkClicked
        System.Diagnostics.Process.Start("http://www.labsoftware.example/LabImporterPro/CustomLabs")
    End Sub

    Private Sub lnkLOINC_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles lnkLOINC.LinkClicked
        Process.Start("http://downloads.example/LabImporterPro/LOINC_Top_2000.pdf")
    End Sub
#End Region

#Region "Results"
    ''' <summary>
    ''' The temp file, in the layout the Custom Labs block of the export reads:
    ''' name|code|lot|exp|lab name|specimen source, 30 rows item|value|units|range|flag|note|LOINC,
    ''' then Comment|text.
    ''' </summary>
    Sub WriteResults(FileName As String)
        Dim File1 As New System.IO.StreamWriter("TempFiles" & frmLabImporter.Instance & "/" & FileName)
        File1.WriteLine(boxCustomLabName.Text & "|" & boxLabCode.Text & "|" & boxLot.Text & "|" & boxExp.Text & "|" & boxLabName.Text & "|" & boxSource.Text)
        For i As Integer = 0 To 29
            File1.WriteLine(ItemBox(i).Text & "|" & ValueBox(i).Text & "|" & UnitsBox(i).Text & "|" & RangeBox(i).Text & "|" & FlagBox(i).Text & "|" & Note(i) & "|" & LOINCBox(i).Text)
        Next
        File1.WriteLine("Comment|" & frmLabImporter.OneLine(boxComment.Text))
        File1.Close()
    End Sub

    Sub ReadResults(FileName As String)
        Dim currentRow As String()
        Using MyReader As New Microsoft.VisualBasic.FileIO.TextFieldParser("TempFiles" & frmLabImporter.Instance & "/" & FileName)
            MyReader.SetDelimiters("|")
            currentRow = MyReader.ReadFields()
            ' The lab name first: picking a listed name fills the code, which the file then sets.
            boxLabName.Text = currentRow(4)
            boxCustomLabName.Text = currentRow(0)
            boxLabCode.Text = currentRow(1)
            boxLot.Text = currentRow(2)
            boxExp.Text = currentRow(3)
            boxSource.Text = currentRow(5)
            For i As Integer = 0 To 29
                currentRow = MyReader.ReadFields()
                ItemBox(i).Text = currentRow(0)
                ValueBox(i).Text = currentRow(1)
                UnitsBox(i).Text = currentRow(2)
                RangeBox(i).Text = currentRow(3)
                FlagBox(i).SelectedIndex = FlagBox(i).Items.IndexOf(currentRow(4))
                Note(i) = currentRow(5)
                NoteBox(i).Checked = Note(i) <> ""
                LOINCBox(i).Text = currentRow(6)
            Next
            currentRow = MyReader.ReadFields()
            boxComment.Text = currentRow(1)
        End Using
        Erase currentRow
    End Sub

    ''' <summary>
    ''' Writes Custom_name.tmp and adds it to Settings(6, 1 ...) (count in Settings(6, 0)) unless it
    ''' is already there, so each saved lab exports as its own OBR.
    ''' </summary>
    Private Sub btnSave_Click(sender As Object, e As EventArgs) Handles btnSave.Click
        If boxCustomLabName.Text = "" Then
            MsgBox("Please enter a lab name", MsgBoxStyle.OkOnly, "No Lab Name")
            boxCustomLabName.Select()
            Exit Sub
        End If
        Dim FileName As String = "Custom_" & boxCustomLabName.Text & ".tmp"
        WriteResults(FileName)

        NumLabs = Val(frmLabImporter.Settings(6, 0))
        Dim Listed As Boolean = False
        For i As Integer = 1 To NumLabs
            If LCase(frmLabImporter.Settings(6, i)) = LCase(FileName) Then Listed = True
        Next
        If Listed = False Then
            NumLabs = NumLabs + 1
            frmLabImporter.Settings(6, NumLabs) = FileName
            frmLabImporter.Settings(6, 0) = NumLabs
            lbxExportedLabs.Items.Add(boxCustomLabName.Text)
        End If
        frmLabImporter.ckbx29.Checked = True

        ' With the box ticked the form stays open for the next lab.
        If ckbxExportMultiple.Checked = False Then
            frmLabImporter.Enabled = True
            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' The tick on the main window follows whether any listed temp file exists.
    ''' </summary>
    Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click
        Dim Saved As Boolean = False
        For i As Integer = 1 To Val(frmLabImporter.Settings(6, 0))
            If System.IO.File.Exists("TempFiles" & frmLabImporter.Instance & "/" & frmLabImporter.Settings(6, i)) Then Saved = True
        Next
        frmLabImporter.ckbx29.Checked = Saved
        frmLabImporter.Enabled = True
        Me.Close()
    End Sub
#End Region

End Class
