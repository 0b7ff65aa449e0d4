''' <summary>
''' Edits a custom layout of 18 drug rows and 5 extra rows made of text boxes, and keeps it in a
''' pipe-delimited file named CustomiCup. On load the file, if present, fills the boxes in a fixed
''' order; otherwise every box is cleared. The load handler, ClearAll and SaveCustom each build the
''' same parallel arrays of boxes, so index n in the drug, long-name and LOINC arrays is one row,
''' and the five A boxes pair with LOINC boxes 18 to 22. SaveCustom writes the 18 drug rows first
''' and then the 5 A rows, which is the order the load loops read them back. Leaving a drug box
''' refills that row's long-name and LOINC boxes, and leaving a LOINC box replaces its text with
''' what CheckLOINC returns.
''' </summary>
Public Class frmCustomiCup
    ''' <summary>
    ''' Loop index shared by the load handler and ClearAll, each of which sets it to zero before
    ''' every loop; SaveCustom declares a local of the same name, so saving leaves this field alone.
    ''' </summary>
    Dim Count As Integer
    Private Sub frmCustomiCup_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load

        ' The file name has no folder, so it is resolved against the process's current working
        ' directory rather than the executable's folder.
        If System.IO.File.Exists("CustomiCup") Then
            Using MyReader As New Microsoft.VisualBasic.FileIO.TextFieldParser("CustomiCup")
                Dim currentRow As String()
                Dim BBox(17) As TextBox
                Dim LBox(17) As TextBox
                Dim ABox(4) As TextBox
                Dim LOINCBox(22) As TextBox
                Count = 0
                'Declare as new delimeter that the computer will read
                MyReader.SetDelimiters("|")
                ' These literal arrays replace the sized arrays declared above, and their order
                ' fixes the mapping: line n of the file goes to boxLong n, boxDrug n and boxLOINC
                ' n.
                BBox = {boxDrug0, boxDrug1, boxDrug2, boxDrug3, boxDrug4, boxDrug5, boxDrug6, boxDrug7, boxDrug8, boxDrug9, boxDrug10, boxDrug11, boxDrug12, _
                        boxDrug13, boxDrug14, boxDrug15, boxDrug16, boxDrug17}
                LBox = {boxLong0, boxLong1, boxLong2, boxLong3, boxLong4, boxLong5, boxLong6, boxLong7, boxLong8, boxLong9, boxLong10, boxLong11, boxLong12, _
                        boxLong13, boxLong14, boxLong15, boxLong16, boxLong17}
                ABox = {boxA0, boxA1, boxA2, boxA3, boxA4}
                ' The LOINC array has 23 entries: indexes 0 to 17 belong to the drug rows and 18
                ' to 22 to the five A rows.
                LOINCBox = {boxLOINC0, boxLOINC1, boxLOINC2, boxLOINC3, boxLOINC4, boxLOINC5, boxLOINC6, boxLOINC7, boxLOINC8, boxLOINC9, boxLOINC10, _
                            boxLOINC11, boxLOINC12, boxLOINC13, boxLOINC14, boxLOINC15, boxLOINC16, boxLOINC17, boxLOINC18, boxLOINC19, boxLOINC20, boxLOINC21, boxLOINC22}
                ' Reads exactly 18 lines for the drug rows in the order long name, drug, LOINC,
                ' matching SaveCustom. A saved line like "Long|Drug|Code|" parses into four fields
                ' because of the trailing delimiter, and only the first three are used.
                Do While Count < 18
                    currentRow = MyReader.ReadFields()
                    LBox(Count).Text = currentRow(0)
                    BBox(Count).Text = currentRow(1)
                    LOINCBox(Count).Text = currentRow(2)
                    Count = Count + 1
                Loop
                Count = 0
                ' The next five lines are the A rows: field 0 goes to boxA n and field 1 to
                ' boxLOINC n+18, so the third A line fills boxA2 and boxLOINC20.
                Do While Count < 5
                    currentRow = MyReader.ReadFields()
                    ABox(Count).Text = currentRow(0)
                    LOINCBox(Count + 18).Text = currentRow(1)
                    Count = Count + 1
                Loop
                ' Setting these to Nothing only drops the local array references; the boxes
                ' themselves stay on the form with their new text.
                BBox = Nothing
                LBox = Nothing
                ABox = Nothing
                currentRow = Nothing
                LOINCBox = Nothing
                ' The parser is closed here, and End Using disposes it again, so the file handle
                ' is released either way.
                MyReader.Close()
            End Using
        Else
            ' With no saved file the form opens with every box empty.
            ClearAll()
        End If
        ' Runs after either branch, so the cursor always starts in the first drug box.
        boxDrug0.Select()
    End Sub

    Private Sub btnClear_Click(sender As Object, e As System.EventArgs) Handles btnClear.Click
        ClearAll()
    End Sub
    ''' <summary>
    ''' Empties all 64 boxes (18 drug, 18 long-name, 23 LOINC, 5 A) with the same index pairing as
    ''' loading. It does not touch the saved file, which keeps its content until the next save.
    ''' </summary>
    Sub ClearAll()
        Dim BBox(17) As TextBox
        Dim LBox(17) As TextBox
        Dim ABox(4) As TextBox
        Dim LOINCBox(22) As TextBox
        Count = 0
        BBox = {boxDrug0, boxDrug1, boxDrug2, boxDrug3, boxDrug4, boxDrug5, boxDrug6, boxDrug7, boxDrug8, boxDrug9, boxDrug10, boxDrug11, boxDrug12, _
                        boxDrug13, boxDrug14, boxDrug15, boxDrug16, boxDrug17}
        LBox = {boxLong0, boxLong1, boxLong2, boxLong3, boxLong4, boxLong5, boxLong6, boxLong7, boxLong8, boxLong9, boxLong10, boxLong11, boxLong12, _
                boxLong13, boxLong14, boxLong15, boxLong16, boxLong17}
        ABox = {boxA0, boxA1, boxA2, boxA3, boxA4}
        LOINCBox = {boxLOINC0, boxLOINC1, boxLOINC2, boxLOINC3, boxLOINC4, boxLOINC5, boxLOINC6, boxLOINC7, boxLOINC8, boxLOINC9, boxLOINC10, _
                    boxLOINC11, boxLOINC12, boxLOINC13, boxLOINC14, boxLOINC15, boxLOINC16, boxLOINC17, boxLOINC18, boxLOINC19, boxLOINC20, boxLOINC21, boxLOINC22}
        Do While Count < 18
            BBox(Count).Text = ""
            LBox(Count).Text = ""
            LOINCBox(Count).Text = ""
            Count = Count + 1
        Loop
        Count = 0
        Do While Count < 5
            ABox(Count).Text = ""
            LOINCBox(Count + 18).Text = ""
            Count = Count + 1
        Loop
    End Sub

    ''' <summary>
    ''' With no saved file, closing still writes one from the current boxes, so later opens take the
    ''' load branch. When a file already exists, edits from this session are dropped without saving.
    ''' </summary>
    Private Sub btnCancel_Click(sender As Object, e As System.EventArgs) Handles btnCancel.Click
        If System.IO.File.Exists("CustomiCup") Then
            Close()
        Else
            SaveCustom()
            Close()
        End If
    End Sub

    Private Sub btnSave_Click(sender As Object, e As System.EventArgs) Handles btnSave.Click
        If System.IO.File.Exists("CustomiCup") Then
            ' Removes the old file before SaveCustom creates a new one from the current boxes.
            Call System.IO.File.Delete("CustomiCup")
        End If
        SaveCustom()
        ' Runs only after SaveCustom has written and closed the file, so frmDrugScreen3 has its
        ' custom option selected and UpdateCustom called with the new file already on disk.
        frmDrugScreen3.rbtnCustom.Checked = True
        frmDrugScreen3.UpdateCustom()
        Close()
    End Sub
    ''' <summary>
    ''' Writes 23 lines: 18 drug rows as long name, drug and LOINC, then 5 A rows as A text and
    ''' LOINC n+18. Each field is followed by a pipe. The StreamWriter creates the file, or
    ''' overwrites it if it exists.
    ''' </summary>
    Sub SaveCustom()
        Dim writer As New System.IO.StreamWriter("CustomiCup")
        Dim Count As Integer = 0
        Dim BBox(17) As TextBox
        Dim LBox(17) As TextBox
        Dim ABox(4) As TextBox
        Dim LOINCBox(22) As TextBox
        BBox = {boxDrug0, boxDrug1, boxDrug2, boxDrug3, boxDrug4, boxDrug5, boxDrug6, boxDrug7, boxDrug8, boxDrug9, boxDrug10, boxDrug11, boxDrug12, _
                boxDrug13, boxDrug14, boxDrug15, boxDrug16, boxDrug17}
        LBox = {boxLong0, boxLong1, boxLong2, boxLong3, boxLong4, boxLong5, boxLong6, boxLong7, boxLong8, boxLong9, boxLong10, boxLong11, boxLong12, _
                boxLong13, boxLong14, boxLong15, boxLong16, boxLong17}
        ABox = {boxA0, boxA1, boxA2, boxA3, boxA4}
        LOINCBox = {boxLOINC0, boxLOINC1, boxLOINC2, boxLOINC3, boxLOINC4, boxLOINC5, boxLOINC6, boxLOINC7, boxLOINC8, boxLOINC9, boxLOINC10, _
                    boxLOINC11, boxLOINC12, boxLOINC13, boxLOINC14, boxLOINC15, boxLOINC16, boxLOINC17, boxLOINC18, boxLOINC19, boxLOINC20, boxLOINC21, boxLOINC22}
        Do While Count < 18
            ' The field order here (long name, drug, LOINC) must match the indexes the load loop
            ' reads; swapping them would put text into the wrong boxes on the next load.
            writer.WriteLine(LBox(Count).Text & "|" & BBox(Count).Text & "|" & LOINCBox(Count).Text & "|")
            Count = Count + 1
        Loop
        Count = 0
        Do While Count < 5
            ' A rows take LOINC boxes 18 to 22, so the fifth A row writes boxA4 with boxLOINC22.
            writer.WriteLine(ABox(Count).Text & "|" & LOINCBox(Count + 18).Text & "|")
            Count = Count + 1
        Loop
        ' Closing flushes the buffered text and releases the file, so the load handler can open it
        ' again later.
        writer.Close()
        BBox = Nothing
        LBox = Nothing
        ABox = Nothing
        LOINCBox = Nothing
    End Sub

    ''' <summary>
    ''' On losing focus, each LOINC box replaces its own text with whatever CheckLOINC returns for
    ''' it; the 23 handlers below differ only in which box they use.
    ''' </summary>
    Private Sub boxLOINC0_Leave(sender As Object, e As System.EventArgs) Handles boxLOINC0.Leave
        boxLOINC0.Text = CheckLOINC(boxLOINC0.Text)
    End Sub

    Private Sub boxLOINC1_Leave(sender As Object, e As System.EventArgs) Handles boxLOINC1.Leave
        boxLOINC1.Text = CheckLOINC(boxLOINC1.Text)
    End Sub

    Private Sub boxLOINC2_Leave(sender As Object, e As System.EventArgs) Handles boxLOINC2.Leave
        boxLOINC2.Text = CheckLOINC(boxLOINC2.Text)
    End Sub

    Private Sub boxLOINC3_Leave(sender As Object, e As System.EventArgs) Handles boxLOINC3.Leave
        boxLOINC3.Text = CheckLOINC(boxLOINC3.Text)
    End Sub

    Private Sub boxLOINC4_Leave(sender As Object, e As System.EventArgs) Handles boxLOINC4.Leave
        boxLOINC4.Text = CheckLOINC(boxLOINC4.Text)
    End Sub


    Private Sub boxLOINC5_Leave(sender As Object, e As System.EventArgs) Handles boxLOINC5.Leave
        boxLOINC5.Text = CheckLOINC(boxLOINC5.Text)
    End Sub

    Private Sub boxLOINC6_Leave(sender As Object, e As System.EventArgs) Handles boxLOINC6.Leave
        boxLOINC6.Text = CheckLOINC(boxLOINC6.Text)
    End Sub

    Private Sub boxLOINC7_Leave(sender As Object, e As System.EventArgs) Handles boxLOINC7.Leave
        boxLOINC7.Text = CheckLOINC(boxLOINC7.Text)
    End Sub

    Private Sub boxLOINC8_Leave(sender As Object, e As System.EventArgs) Handles boxLOINC8.Leave
        boxLOINC8.Text = CheckLOINC(boxLOINC8.Text)
    End Sub

    Private Sub boxLOINC9_Leave(sender As Object, e As System.EventArgs) Handles boxLOINC9.Leave
        boxLOINC9.Text = CheckLOINC(boxLOINC9.Text)
    End Sub

    Private Sub boxLOINC10_Leave(sender As Object, e As System.EventArgs) Handles boxLOINC10.Leave
        boxLOINC10.Text = CheckLOINC(boxLOINC10.Text)
    End Sub

    Private Sub boxLOINC11_Leave(sender As Object, e As System.EventArgs) Handles boxLOINC11.Leave
        boxLOINC11.Text = CheckLOINC(boxLOINC11.Text)
    End Sub

    Private Sub boxLOINC12_Leave(sender As Object, e As System.EventArgs) Handles boxLOINC12.Leave
        boxLOINC12.Text = CheckLOINC(boxLOINC12.Text)
    End Sub

    Private Sub boxLOINC13_Leave(sender As Object, e As System.EventArgs) Handles boxLOINC13.Leave
        boxLOINC13.Text = CheckLOINC(boxLOINC13.Text)
    End Sub

    Private Sub boxLOINC14_Leave(sender As Object, e As System.EventArgs) Handles boxLOINC14.Leave
        boxLOINC14.Text = CheckLOINC(boxLOINC14.Text)
    End Sub

    Private Sub boxLOINC15_Leave(sender As Object, e As System.EventArgs) Handles boxLOINC15.Leave
        boxLOINC15.Text = CheckLOINC(boxLOINC15.Text)
    End Sub

    Private Sub boxLOINC16_Leave(sender As Object, e As System.EventArgs) Handles boxLOINC16.Leave
        boxLOINC16.Text = CheckLOINC(boxLOINC16.Text)
    End Sub

    Private Sub boxLOINC17_Leave(sender As Object, e As System.EventArgs) Handles boxLOINC17.Leave
        boxLOINC17.Text = CheckLOINC(boxLOINC17.Text)
    End Sub

    Private Sub boxLOINC18_Leave(sender As Object, e As System.EventArgs) Handles boxLOINC18.Leave
        boxLOINC18.Text = CheckLOINC(boxLOINC18.Text)
    End Sub

    Private Sub boxLOINC19_Leave(sender As Object, e As System.EventArgs) Handles boxLOINC19.Leave
        boxLOINC19.Text = CheckLOINC(boxLOINC19.Text)
    End Sub

    Private Sub boxLOINC20_Leave(sender As Object, e As System.EventArgs) Handles boxLOINC20.Leave
        boxLOINC20.Text = CheckLOINC(boxLOINC20.Text)
    End Sub

    Private Sub boxLOINC21_Leave(sender As Object, e As System.EventArgs) Handles boxLOINC21.Leave
        boxLOINC21.Text = CheckLOINC(boxLOINC21.Text)
    End Sub

    Private Sub boxLOINC22_Leave(sender As Object, e As System.EventArgs) Handles boxLOINC22.Leave
        boxLOINC22.Text = CheckLOINC(boxLOINC22.Text)
    End Sub

    ''' <summary>
    ''' Leaving a drug box overwrites that row's LOINC and long-name boxes with values derived from
    ''' the drug text, so anything typed into those two boxes is replaced each time the drug box is
    ''' left. Rows 1 to 17 repeat this with their own index, and the A boxes have no such handler.
    ''' </summary>
    Private Sub boxDrug0_Leave(sender As Object, e As System.EventArgs) Handles boxDrug0.Leave
        boxLOINC0.Text = AutoLOINC(boxDrug0.Text)
        boxLong0.Text = AutoLongDrugName(boxDrug0.Text)
    End Sub

    Private Sub boxDrug1_Leave(sender As Object, e As System.EventArgs) Handles boxDrug1.Leave
        boxLOINC1.Text = AutoLOINC(boxDrug1.Text)
        boxLong1.Text = AutoLongDrugName(boxDrug1.Text)
    End Sub

    Private Sub boxDrug2_Leave(sender As Object, e As System.EventArgs) Handles boxDrug2.Leave
        boxLOINC2.Text = AutoLOINC(boxDrug2.Text)
        boxLong2.Text = AutoLongDrugName(boxDrug2.Text)
    End Sub

    Private Sub boxDrug3_Leave(sender As Object, e As System.EventArgs) Handles boxDrug3.Leave
        boxLOINC3.Text = AutoLOINC(boxDrug3.Text)
        boxLong3.Text = AutoLongDrugName(boxDrug3.Text)
    End Sub

    Private Sub boxDrug4_Leave(sender As Object, e As System.EventArgs) Handles boxDrug4.Leave
        boxLOINC4.Text = AutoLOINC(boxDrug4.Text)
        boxLong4.Text = AutoLongDrugName(boxDrug4.Text)
    End Sub

    Private Sub boxDrug5_Leave(sender As Object, e As System.EventArgs) Handles boxDrug5.Leave
        boxLOINC5.Text = AutoLOINC(boxDrug5.Text)
        boxLong5.Text = AutoLongDrugName(boxDrug5.Text)
    End Sub

    Private Sub boxDrug6_Leave(sender As Object, e As System.EventArgs) Handles boxDrug6.Leave
        boxLOINC6.Text = AutoLOINC(boxDrug6.Text)
        boxLong6.Text = AutoLongDrugName(boxDrug6.Text)
    End Sub

    Private Sub boxDrug7_Leave(sender As Object, e As System.EventArgs) Handles boxDrug7.Leave
        boxLOINC7.Text = AutoLOINC(boxDrug7.Text)
        boxLong7.Text = AutoLongDrugName(boxDrug7.Text)
    End Sub

    Private Sub boxDrug8_Leave(sender As Object, e As System.EventArgs) Handles boxDrug8.Leave
        boxLOINC8.Text = AutoLOINC(boxDrug8.Text)
        boxLong8.Text = AutoLongDrugName(boxDrug8.Text)
    End Sub

    Private Sub boxDrug9_Leave(sender As Object, e As System.EventArgs) Handles boxDrug9.Leave
        boxLOINC9.Text = AutoLOINC(boxDrug9.Text)
        boxLong9.Text = AutoLongDrugName(boxDrug9.Text)
    End Sub

    Private Sub boxDrug10_Leave(sender As Object, e As System.EventArgs) Handles boxDrug10.Leave
        boxLOINC10.Text = AutoLOINC(boxDrug10.Text)
        boxLong10.Text = AutoLongDrugName(boxDrug10.Text)
    End Sub

    Private Sub boxDrug11_Leave(sender As Object, e As System.EventArgs) Handles boxDrug11.Leave
        boxLOINC11.Text = AutoLOINC(boxDrug11.Text)
        boxLong11.Text = AutoLongDrugName(boxDrug11.Text)
    End Sub

    Private Sub boxDrug12_Leave(sender As Object, e As System.EventArgs) Handles boxDrug12.Leave
        boxLOINC12.Text = AutoLOINC(boxDrug12.Text)
        boxLong12.Text = AutoLongDrugName(boxDrug12.Text)
    End Sub

    Private Sub boxDrug13_Leave(sender As Object, e As System.EventArgs) Handles boxDrug13.Leave
        boxLOINC13.Text = AutoLOINC(boxDrug13.Text)
        boxLong13.Text = AutoLongDrugName(boxDrug13.Text)
    End Sub

    Private Sub boxDrug14_Leave(sender As Object, e As System.EventArgs) Handles boxDrug14.Leave
        boxLOINC14.Text = AutoLOINC(boxDrug14.Text)
        boxLong14.Text = AutoLongDrugName(boxDrug14.Text)
    End Sub

    Private Sub boxDrug15_Leave(sender As Object, e As System.EventArgs) Handles boxDrug15.Leave
        boxLOINC15.Text = AutoLOINC(boxDrug15.Text)
        boxLong15.Text = AutoLongDrugName(boxDrug15.Text)
    End Sub

    Private Sub boxDrug16_Leave(sender As Object, e As System.EventArgs) Handles boxDrug16.Leave
        boxLOINC16.Text = AutoLOINC(boxDrug16.Text)
        boxLong16.Text = AutoLongDrugName(boxDrug16.Text)
    End Sub

    Private Sub boxDrug17_Leave(sender As Object, e As System.EventArgs) Handles boxDrug17.Leave
        boxLOINC17.Text = AutoLOINC(boxDrug17.Text)
        boxLong17.Text = AutoLongDrugName(boxDrug17.Text)
    End Sub

    ''' <summary>
    ''' Passes a web address to Process.Start, which hands it to the system's default handler for
    ''' that kind of link instead of opening it inside this form.
    ''' </summary>
    Private Sub lnkLOINC_LinkClicked(sender As Object, e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnkLOINC.LinkClicked
        System.Diagnostics.Process.Start("http://www.welvodexsoftware.com/LabImporterPro/LOINC_Top_2000.pdf")
    End Sub
End Class
