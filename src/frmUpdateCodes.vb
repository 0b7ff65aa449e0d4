''' <summary>
''' Gives the tests (OBR segments) of a result exported before the codes of the labs loaded with
''' Load Lab Codes from File (Settings(10, i) = code^name), and rewrites the file with the chosen
''' code in OBR-4 (code^name), the rest unchanged.
''' </summary>
Public Class frmUpdateCodes

    ''' <summary>
    ''' While FileName is empty, no file is loaded and Save only closes the form.
    ''' </summary>
    Dim FileName As String
    ''' <summary>
    ''' The whole file is held here. Save edits OBR lines in place and writes every line back.
    ''' </summary>
    Dim Lines As String()
    ''' <summary>Per listed test: its line in Lines and the chosen Settings(10, i) index (-1 none).</summary>
    Dim OBRLines As New List(Of Integer)
    ''' <summary>
    ''' Both lists are cleared and filled together, so item k of lbxTests always has OBRLines(k) and
    ''' Chosen(k).
    ''' </summary>
    Dim Chosen As New List(Of Integer)

    Private Sub frmUpdateCodes_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim LabInfo As String()
        For i As Integer = 0 To 30
            If frmLabImporter.Settings(10, i) <> "" Then
                LabInfo = Split(frmLabImporter.Settings(10, i), "^")
                ' Only the name after "^" is shown in the combo.
                cbxOrderedLabs.Items.Add(LabInfo(1))
            End If
        Next
        Erase LabInfo
    End Sub

    Private Sub btnOpenFile_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOpenFile.Click
        OpenFileDialog1.Filter = "HL7 Files (*.hl7)|*.hl7;*.HL7"
        OpenFileDialog1.FileName = ""
        OpenFileDialog1.InitialDirectory = frmLabImporter.Settings(0, 0)
        If OpenFileDialog1.ShowDialog <> Windows.Forms.DialogResult.OK Then
            Exit Sub
        End If

        ' The three lists are cleared together so their indexes stay aligned for the new file.
        lbxTests.Items.Clear()
        OBRLines.Clear()
        Chosen.Clear()
        FileName = OpenFileDialog1.FileName
        Lines = System.IO.File.ReadAllLines(FileName)
        For i As Integer = 0 To Lines.Length - 1
            If Lines(i).StartsWith("OBR|") Then
                OBRLines.Add(i)
                Chosen.Add(-1)
                ' After splitting on "|", index 0 is "OBR", so index 4 is OBR-4. For example
                ' "OBR|1|A|B|87880^Strep A" lists "87880^Strep A".
                lbxTests.Items.Add(Split(Lines(i), "|")(4))
            End If
        Next

        If OBRLines.Count = 0 Then
            ' Clearing FileName keeps Save from writing to a file that has no tests.
            FileName = ""
            lblFile.Text = ""
            MsgBox("There are not any labs (OBR segments) in " & OpenFileDialog1.FileName, vbOKOnly, "No Labs Found")
        Else
            lblFile.Text = FileName
            ' Selecting the first test raises lbxTests_SelectedIndexChanged, which sets the combo
            ' to that test's -1 (none).
            lbxTests.SelectedIndex = 0
        End If
    End Sub

    Private Sub lbxTests_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lbxTests.SelectedIndexChanged
        If lbxTests.SelectedIndex > -1 Then
            ' Setting the combo raises cbxOrderedLabs_SelectedIndexChanged, which writes the same
            ' value back into Chosen, so nothing changes.
            cbxOrderedLabs.SelectedIndex = Chosen(lbxTests.SelectedIndex)
        End If
    End Sub

    Private Sub cbxOrderedLabs_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbxOrderedLabs.SelectedIndexChanged
        If lbxTests.SelectedIndex > -1 Then
            ' The combo position is stored for the test that is selected now.
            Chosen(lbxTests.SelectedIndex) = cbxOrderedLabs.SelectedIndex
        End If
    End Sub

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        If FileName <> "" Then
            Dim Fields, Test As String()
            For i As Integer = 0 To OBRLines.Count - 1
                ' Tests still at -1 keep their line unchanged.
                If Chosen(i) > -1 Then
                    ' Only the code part of OBR-4 changes.
                    Fields = Split(Lines(OBRLines(i)), "|")
                    ' Only component 0, the code, is replaced. For example "87880^Strep A" with
                    ' code X becomes "X^Strep A".
                    Test = Split(Fields(4), "^")
                    ' Chosen(i) is used as the Settings(10, i) slot, and the first "^" field of
                    ' that slot is the code.
                    Test(0) = Split(frmLabImporter.Settings(10, Chosen(i)), "^")(0)
                    Fields(4) = Join(Test, "^")
                    Lines(OBRLines(i)) = Join(Fields, "|")
                End If
            Next
            ' The file is overwritten in place with every line, changed or not.
            System.IO.File.WriteAllLines(FileName, Lines)
        End If
        Me.Close()
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub
End Class
