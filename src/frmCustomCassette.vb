' Edits a custom set of twelve drugs, each row holding a long name, a short name and a LOINC value
' in three parallel columns of TextBoxes, and stores them in a pipe-delimited file named
' CustomCassette in the working directory. On load the file is read into the boxes row by row, or
' the boxes are blanked if the file is absent. Saving rewrites the file from the boxes, selects
' the custom option on frmDrugScreen1 and asks it to refresh before the form closes. Leaving a
' LOINC box passes its text through CheckLOINC, and leaving a drug box refills the LOINC and
' long-name boxes of the same row from the drug text.
Imports Microsoft.Win32
Imports Microsoft.VisualBasic.FileIO

Public Class frmCustomCassette
    ''' <summary>
    ''' Row index used by the load loop and ClearAll, which leaves it at 0; SaveCustom declares its
    ''' own local Count instead of using this one.
    ''' </summary>
    Dim Count As Integer
    Private Sub frmCustomCassette_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The path is relative, so the file is looked up in the current working directory.
        If System.IO.File.Exists("CustomCassette") = True Then
            Using MyReader As New Microsoft.VisualBasic.FileIO.TextFieldParser("CustomCassette")
                Const DrugsMax As Integer = 12
                Dim currentRow As String()
                ' Index i of each of the three arrays is the same row, so the order of the boxes
                ' in every array must match.
                Dim DrugName() As TextBox = {boxDrug0, boxDrug1, boxDrug2, boxDrug3, boxDrug4, boxDrug5, boxDrug6, boxDrug7, boxDrug8, boxDrug9, boxDrug10, boxDrug11}
                Dim LongDrugName() As TextBox = {boxLong0, boxLong1, boxLong2, boxLong3, boxLong4, boxLong5, boxLong6, boxLong7, boxLong8, boxLong9, boxLong10, boxLong11}
                Dim LOINCValue() As TextBox = {boxLOINC0, boxLOINC1, boxLOINC2, boxLOINC3, boxLOINC4, boxLOINC5, boxLOINC6, boxLOINC7, boxLOINC8, boxLOINC9, boxLOINC10, boxLOINC11}
                Count = 0
                ' Each line holds long name, short name and LOINC value in that order; the
                ' trailing pipe that SaveCustom writes adds an empty last field, which is not
                ' read.
                MyReader.SetDelimiters("|")
                ' Reads exactly twelve lines, one per row, matching the twelve lines SaveCustom
                ' writes.
                While Count < DrugsMax
                    currentRow = MyReader.ReadFields()
                    LongDrugName(Count).Text = currentRow(0)
                    DrugName(Count).Text = currentRow(1)
                    LOINCValue(Count).Text = currentRow(2)
                    Count = Count + 1
                End While
                DrugName = Nothing
                LongDrugName = Nothing
                currentRow = Nothing
                MyReader.Close()
            End Using
        Else
            ClearAll()
        End If
        ' Puts the cursor in the first drug box whichever branch ran.
        boxDrug0.Select()
    End Sub

    Private Sub btnClear_Click(sender As Object, e As EventArgs) Handles btnClear.Click
        ClearAll()
    End Sub

    ''' <summary>
    ''' Blanks all three boxes of all twelve rows and resets the shared Count to 0.
    ''' </summary>
    Sub ClearAll()
        Const DrugsMax As Integer = 12
        Count = 0
        Dim BoxNames() As TextBox = {boxDrug0, boxDrug1, boxDrug2, boxDrug3, boxDrug4, boxDrug5, boxDrug6, boxDrug7, boxDrug8, boxDrug9, boxDrug10, boxDrug11}
        Dim LongDrugName() As TextBox = {boxLong0, boxLong1, boxLong2, boxLong3, boxLong4, boxLong5, boxLong6, boxLong7, boxLong8, boxLong9, boxLong10, boxLong11}
        Dim LOINCValue() As TextBox = {boxLOINC0, boxLOINC1, boxLOINC2, boxLOINC3, boxLOINC4, boxLOINC5, boxLOINC6, boxLOINC7, boxLOINC8, boxLOINC9, boxLOINC10, boxLOINC11}
        While Count < DrugsMax
            BoxNames(Count).Text = ""
            LongDrugName(Count).Text = ""
            LOINCValue(Count).Text = ""
            Count = Count + 1
        End While
        Count = 0
    End Sub

    Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click
        ' Closing with no saved file still writes the current boxes, so a CustomCassette file
        ' exists afterwards; frmDrugScreen1 is not updated on this path.
        If System.IO.File.Exists("CustomCassette") = True Then
            Me.Close()
        Else
            SaveCustom()
            Me.Close()
        End If
    End Sub

    Private Sub btnSave_Click(sender As Object, e As EventArgs) Handles btnSave.Click
        ' The old file is removed before SaveCustom creates a fresh one from the boxes.
        If System.IO.File.Exists("CustomCassette") = True Then
            System.IO.File.Delete("CustomCassette")
        End If
        SaveCustom()
        ' The file is written before UpdateCustom runs, so anything UpdateCustom reads from the
        ' file sees the new rows.
        frmDrugScreen1.rbtnCustom.Checked = True
        frmDrugScreen1.UpdateCustom()
        Me.Close()
    End Sub

    Sub SaveCustom()
        ' A StreamWriter opened on a path creates the file, or overwrites it if it already exists.
        Dim MyWriter As New System.IO.StreamWriter("CustomCassette")
        Dim Count As Integer = 0
        Dim DrugName() As TextBox = {boxDrug0, boxDrug1, boxDrug2, boxDrug3, boxDrug4, boxDrug5, boxDrug6, boxDrug7, boxDrug8, boxDrug9, boxDrug10, boxDrug11}
        Dim LongDrugName() As TextBox = {boxLong0, boxLong1, boxLong2, boxLong3, boxLong4, boxLong5, boxLong6, boxLong7, boxLong8, boxLong9, boxLong10, boxLong11}
        Dim LOINCValue() As TextBox = {boxLOINC0, boxLOINC1, boxLOINC2, boxLOINC3, boxLOINC4, boxLOINC5, boxLOINC6, boxLOINC7, boxLOINC8, boxLOINC9, boxLOINC10, boxLOINC11}
        While Count < 12
            ' For example, long name Alpha, short name A and LOINC 123 give the line Alpha|A|123|;
            ' a pipe typed into any box would shift the fields when the file is read back.
            MyWriter.WriteLine(LongDrugName(Count).Text + "|" + DrugName(Count).Text + "|" + LOINCValue(Count).Text + "|")
            Count = Count + 1
        End While
        MyWriter.Close()
        DrugName = Nothing
        LongDrugName = Nothing
    End Sub

    Private Sub lnkLOINC_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles lnkLOINC.LinkClicked
        ' Opens the LOINC reference document with the shell's default handler for the address.
        Process.Start("http://downloads.example/LabImporterPro/LOINC_Top_2000.pdf")
    End Sub

    ''' <summary>
    ''' All twelve LOINC handlers follow this pattern: when focus leaves the box, its text is
    ''' replaced by whatever CheckLOINC returns for it.
    ''' </summary>
    Private Sub boxLOINC0_Leave(sender As Object, e As EventArgs) Handles boxLOINC0.Leave
        boxLOINC0.Text = CheckLOINC(boxLOINC0.Text)
    End Sub

    Private Sub boxLOINC1_Leave(sender As Object, e As EventArgs) Handles boxLOINC1.Leave
        boxLOINC1.Text = CheckLOINC(boxLOINC1.Text)
    End Sub

    Private Sub boxLOINC2_Leave(sender As Object, e As EventArgs) Handles boxLOINC2.Leave
        boxLOINC2.Text = CheckLOINC(boxLOINC2.Text)
    End Sub

    Private Sub boxLOINC3_Leave(sender As Object, e As EventArgs) Handles boxLOINC3.Leave
        boxLOINC3.Text = CheckLOINC(boxLOINC3.Text)
    End Sub

    Private Sub boxLOINC4_Leave(sender As Object, e As EventArgs) Handles boxLOINC4.Leave
        boxLOINC4.Text = CheckLOINC(boxLOINC4.Text)
    End Sub

    Private Sub boxLOINC5_Leave(sender As Object, e As EventArgs) Handles boxLOINC5.Leave
        boxLOINC5.Text = CheckLOINC(boxLOINC5.Text)
    End Sub

    Private Sub boxLOINC6_Leave(sender As Object, e As EventArgs) Handles boxLOINC6.Leave
        boxLOINC6.Text = CheckLOINC(boxLOINC6.Text)
    End Sub

    Private Sub boxLOINC7_Leave(sender As Object, e As EventArgs) Handles boxLOINC7.Leave
        boxLOINC7.Text = CheckLOINC(boxLOINC7.Text)
    End Sub

    Private Sub boxLOINC8_Leave(sender As Object, e As EventArgs) Handles boxLOINC8.Leave
        boxLOINC8.Text = CheckLOINC(boxLOINC8.Text)
    End Sub

    Private Sub boxLOINC9_Leave(sender As Object, e As EventArgs) Handles boxLOINC9.Leave
        boxLOINC9.Text = CheckLOINC(boxLOINC9.Text)
    End Sub

    Private Sub boxLOINC10_Leave(sender As Object, e As EventArgs) Handles boxLOINC10.Leave
        boxLOINC10.Text = CheckLOINC(boxLOINC10.Text)
    End Sub

    Private Sub boxLOINC11_Leave(sender As Object, e As EventArgs) Handles boxLOINC11.Leave
        boxLOINC11.Text = CheckLOINC(boxLOINC11.Text)
    End Sub

    ''' <summary>
    ''' All twelve drug handlers follow this pattern: every time focus leaves the drug box, the
    ''' LOINC and long-name boxes of that row are overwritten, so any manual edits to them are lost.
    ''' </summary>
    Private Sub boxDrug0_Leave(sender As Object, e As EventArgs) Handles boxDrug0.Leave
        boxLOINC0.Text = AutoLOINC(boxDrug0.Text)
        boxLong0.Text = AutoLongDrugName(boxDrug0.Text)
    End Sub

    Private Sub boxDrug1_Leave(sender As Object, e As EventArgs) Handles boxDrug1.Leave
        boxLOINC1.Text = AutoLOINC(boxDrug1.Text)
        boxLong1.Text = AutoLongDrugName(boxDrug1.Text)
    End Sub

    Private Sub boxDrug2_Leave(sender As Object, e As EventArgs) Handles boxDrug2.Leave
        boxLOINC2.Text = AutoLOINC(boxDrug2.Text)
        boxLong2.Text = AutoLongDrugName(boxDrug2.Text)
    End Sub

    Private Sub boxDrug3_Leave(sender As Object, e As EventArgs) Handles boxDrug3.Leave
        boxLOINC3.Text = AutoLOINC(boxDrug3.Text)
        boxLong3.Text = AutoLongDrugName(boxDrug3.Text)
    End Sub

    Private Sub boxDrug4_Leave(sender As Object, e As EventArgs) Handles boxDrug4.Leave
        boxLOINC4.Text = AutoLOINC(boxDrug4.Text)
        boxLong4.Text = AutoLongDrugName(boxDrug4.Text)
    End Sub

    Private Sub boxDrug5_Leave(sender As Object, e As EventArgs) Handles boxDrug5.Leave
        boxLOINC5.Text = AutoLOINC(boxDrug5.Text)
        boxLong5.Text = AutoLongDrugName(boxDrug5.Text)
    End Sub

    Private Sub boxDrug6_Leave(sender As Object, e As EventArgs) Handles boxDrug6.Leave
        boxLOINC6.Text = AutoLOINC(boxDrug6.Text)
        boxLong6.Text = AutoLongDrugName(boxDrug6.Text)
    End Sub

    Private Sub boxDrug7_Leave(sender As Object, e As EventArgs) Handles boxDrug7.Leave
        boxLOINC7.Text = AutoLOINC(boxDrug7.Text)
        boxLong7.Text = AutoLongDrugName(boxDrug7.Text)
    End Sub

    Private Sub boxDrug8_Leave(sender As Object, e As EventArgs) Handles boxDrug8.Leave
        boxLOINC8.Text = AutoLOINC(boxDrug8.Text)
        boxLong8.Text = AutoLongDrugName(boxDrug8.Text)
    End Sub

    Private Sub boxDrug9_Leave(sender As Object, e As EventArgs) Handles boxDrug9.Leave
        boxLOINC9.Text = AutoLOINC(boxDrug9.Text)
        boxLong9.Text = AutoLongDrugName(boxDrug9.Text)
    End Sub

    Private Sub boxDrug10_Leave(sender As Object, e As EventArgs) Handles boxDrug10.Leave
        boxLOINC10.Text = AutoLOINC(boxDrug10.Text)
        boxLong10.Text = AutoLongDrugName(boxDrug10.Text)
    End Sub

    ''' <summary>
    ''' Row 11 is the last row, matching the upper bound of the twelve-row loops above.
    ''' </summary>
    Private Sub boxDrug11_Leave(sender As Object, e As EventArgs) Handles boxDrug11.Leave
        boxLOINC11.Text = AutoLOINC(boxDrug11.Text)
        boxLong11.Text = AutoLongDrugName(boxDrug11.Text)
    End Sub
End Class
