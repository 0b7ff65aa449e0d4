' Lets a user enter one urinalysis panel, flag each reading as normal or abnormal, and keep the
' panel in a pipe-delimited temp file under the TempFiles folder for the current frmLabImporter
' instance. Load fills the controls either from that file or from defaults. Those assignments fire
' the change handlers, which colour labels and boxes and record a flag per test in the shared
' Result array. Save checks that every test box holds a usable value, rewrites the file from the
' controls and Result, ticks ckbx3 on the main form and closes. The main form is disabled on load
' and is re-enabled only by Save or Cancel.
Imports System.IO

Public Class frmUrinalysis1

    ''' <summary>
    ''' One flag per reading, set only by the change handlers: 0 color, 1 clarity, 2 GLU, 3 BIL, 4
    ''' KET, 5 SG, 6 BLO, 7 pH, 8 PRO, 9 URO, 10 NIT, 11 LEU. Values are "N" normal, "A" abnormal,
    ''' "L" low or "H" high, and Save writes each one as the third field of its row.
    ''' </summary>
    Private Result(11) As String

    Private Sub frmUrinalysis1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Keeps the user on this form until Save or Cancel turns the main form back on.
        frmLabImporter.Enabled = False

        Dim i As Integer

        ' Values holds list indexes for color, clarity and SG unit. Values1 holds the ten test
        ' texts in the order GLU, BIL, KET, SG, BLO, pH, PRO, URO, NIT, LEU. Either branch fills
        ' both arrays, and they are applied to the controls afterwards.
        Dim Values(2) As Integer
        Dim Values1(9) As String


        ' Rows are read in exactly the order Save writes them, so adding or moving a row in Save
        ' needs the same change here. Only field 1 of each test row is read; the flags in field 2
        ' are rebuilt by the handlers when the values are assigned.
        If File.Exists("TempFiles" & frmLabImporter.Instance & "/Urinalysis1.tmp") Then
            Dim currentRow As String()
            Using MyReader As New FileIO.TextFieldParser("TempFiles" & frmLabImporter.Instance & "/Urinalysis1.tmp")
                MyReader.SetDelimiters("|")

                currentRow = MyReader.ReadFields()
                ' Lots sit at even columns 0, 2 and 4 of row 3 of LotExp, and their expirations
                ' sit at the following odd columns, which boxLot_SelectedIndexChanged relies on.
                boxLot.Items.AddRange(New Object() {frmLabImporter.LotExp(3, 0), frmLabImporter.LotExp(3, 2), frmLabImporter.LotExp(3, 4)})
                boxLot.Text = currentRow(0)
                ' Assigned after boxLot, so the saved expiration stays shown even if the lot
                ' assignment changes the selection and its handler writes an expiration.
                boxExp.Text = currentRow(1)
                boxLabName.Text = currentRow(2)
                boxLabCode.Text = currentRow(3)

                currentRow = MyReader.ReadFields()
                ' A value outside the list matches no case and leaves the index at 0, so an
                ' unknown color comes back as Yellow. The clarity and unit lookups below fall back
                ' to Clear and to an empty unit in the same way.
                Select Case currentRow(1)
                    Case "Yellow"
                        Values(0) = 0
                    Case "Orange"
                        Values(0) = 1
                    Case "Red"
                        Values(0) = 2
                    Case "Green"
                        Values(0) = 3
                    Case "Blue"
                        Values(0) = 4
                    Case "Brown"
                        Values(0) = 5
                    Case "Other"
                        Values(0) = 6
                End Select

                currentRow = MyReader.ReadFields()
                Select Case currentRow(1)
                    Case "Clear"
                        Values(1) = 0
                    Case "Cloudy"
                        Values(1) = 1
                    Case "Slightly Cloudy"
                        Values(1) = 2
                    Case "Turbid"
                        Values(1) = 3
                    Case "Other"
                        Values(1) = 4
                End Select

                ' This row is the SG unit written by Save, not the SG value, which arrives fourth
                ' in the loop below.
                currentRow = MyReader.ReadFields()
                Select Case currentRow(1)
                    Case ""
                        Values(2) = 0
                    Case "<="
                        Values(2) = 1
                    Case ">="
                        Values(2) = 2
                End Select

                'Read GLU, BIL, KET, SG, BLO, pH, PRO, URO, NIT, LEU
                For i = 0 To 9
                    ' Ten rows in fixed order, where i matches the index in Values1, so i = 3 is
                    ' the SG value and i = 5 is pH.
                    currentRow = MyReader.ReadFields()
                    Values1(i) = currentRow(1)
                Next

                currentRow = MyReader.ReadFields()
                boxComment.Text = currentRow(1)

                MyReader.Close()
            End Using
            currentRow = Nothing

        Else
            ' Defaults for a new entry: the first lot and its expiration, Yellow, Clear, no SG
            ' unit and NEGATIVE for the text tests. The numeric boxes SG, pH and URO start empty,
            ' so they show yellow until filled.
            boxLot.Items.AddRange(New Object() {frmLabImporter.LotExp(3, 0), frmLabImporter.LotExp(3, 2), frmLabImporter.LotExp(3, 4)})
            boxLot.Text = frmLabImporter.LotExp(3, 0)
            boxExp.Text = frmLabImporter.LotExp(3, 1)
            Values(0) = 0
            Values(1) = 0
            Values1(0) = "NEGATIVE"
            Values1(1) = "NEGATIVE"
            Values1(2) = "NEGATIVE"
            Values(2) = 0
            Values1(3) = ""
            Values1(4) = "NEGATIVE"
            Values1(5) = ""
            Values1(6) = "NEGATIVE"
            Values1(7) = ""
            Values1(8) = "NEGATIVE"
            Values1(9) = "NEGATIVE"
        End If

        'Actions dependent on value from TMP file

        Dim Colors() As String = {"Yellow", "Orange", "Red", "Green", "Blue", "Brown", "Other"}
        Dim Clarity() As String = {"Clear", "Cloudy", "Slightly Cloudy", "Turbid", "Other"}
        Dim SGUnit() As String = {"", "<=", ">="}
        cbxColor.Items.AddRange(Colors)
        cbxClarity.Items.AddRange(Clarity)
        cbxSG.Items.AddRange(SGUnit)
        ' Setting the indexes on freshly filled lists fires the SelectedIndexChanged handlers,
        ' which set Result(0), Result(1) and the SG label. cbxSG is set before boxSG, so when
        ' boxSG receives its text the SG check already sees the unit.
        cbxColor.SelectedIndex = Values(0)
        cbxClarity.SelectedIndex = Values(1)
        cbxSG.SelectedIndex = Values(2)
        boxGLU.Text = Values1(0)
        ' Assigning an empty string to an already empty box may not raise TextChanged, so the
        ' yellow background for a missing value is set here directly rather than left to the
        ' handler.
        If boxGLU.Text = "" Then boxGLU.BackColor = Color.Yellow
        boxBIL.Text = Values1(1)
        If boxBIL.Text = "" Then boxBIL.BackColor = Color.Yellow
        boxKET.Text = Values1(2)
        If boxKET.Text = "" Then boxKET.BackColor = Color.Yellow

        boxSG.Text = Values1(3)
        If boxSG.Text = "" Then boxSG.BackColor = Color.Yellow
        boxBLO.Text = Values1(4)
        If boxBLO.Text = "" Then boxBLO.BackColor = Color.Yellow
        boxpH.Text = Values1(5)
        If boxpH.Text = "" Then boxpH.BackColor = Color.Yellow
        boxPRO.Text = Values1(6)
        If boxPRO.Text = "" Then boxPRO.BackColor = Color.Yellow
        boxURO.Text = Values1(7)
        If boxURO.Text = "" Then boxURO.BackColor = Color.Yellow
        boxNIT.Text = Values1(8)
        If boxNIT.Text = "" Then boxNIT.BackColor = Color.Yellow
        boxLEU.Text = Values1(9)
        If boxLEU.Text = "" Then boxLEU.BackColor = Color.Yellow
        Values = Nothing
        Values1 = Nothing
        Colors = Nothing
        Clarity = Nothing
        SGUnit = Nothing


        'Applicable to all
        Dim LabInfo() As String
        ' Row 10 of Settings holds up to 31 '^'-separated lab entries. Blank slots are skipped,
        ' and field 1 of each entry is listed as the lab name.
        For i = 0 To 30
            If frmLabImporter.Settings(10, i) <> "" Then
                LabInfo = Split(frmLabImporter.Settings(10, i), "^")
                boxLabName.Items.Add(LabInfo(1))
            End If
        Next
        LabInfo = Nothing
        ' An empty entry is appended so a lab can be cleared. The selection is then reset to none,
        ' which boxLabName_SelectedIndexChanged ignores.
        boxLabName.Items.Add("")
        boxLabName.SelectedIndex = -1

        'Focus on Lab Code field for barcode scan
        If (boxLabCode.Text = "" Or boxLabCode.Text = "81003") And frmLabImporter.boxOrderID.Text <> "" Then
            boxLabCode.Text = frmLabImporter.boxOrderID.Text & "-"
            boxLabCode.Select()
            boxLabCode.SelectionStart = boxLabCode.Text.Length
        Else
            Me.cbxColor.Select()
        End If

    End Sub

    '***   BI-DIRECTIONAL LAB LINKAGE ***
    Private Sub boxLabName_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles boxLabName.SelectedIndexChanged
        If boxLabName.SelectedIndex < 0 Then Exit Sub
        ' Takes the entry of frmLabImporter.OrderedLab at the same position as the chosen list
        ' item and copies field 0 of that '^'-separated entry into the lab code box.
        Dim LabInfo() As String = Split(frmLabImporter.OrderedLab(boxLabName.SelectedIndex), "^")
        boxLabCode.Text = LabInfo(0)
        LabInfo = Nothing
    End Sub

    '***  LOT/EXP ***
    Private Sub boxLot_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles boxLot.SelectedIndexChanged
        ' Lot index i maps to expiration column 2i+1 of LotExp row 3, so index 1 reads column 3.
        ' Any other index, including -1 when the text matches no item, leaves the expiration
        ' unchanged.
        If boxLot.SelectedIndex = 0 Then
            boxExp.Text = frmLabImporter.LotExp(3, 1)
        ElseIf boxLot.SelectedIndex = 1 Then
            boxExp.Text = frmLabImporter.LotExp(3, 3)
        ElseIf boxLot.SelectedIndex = 2 Then
            boxExp.Text = frmLabImporter.LotExp(3, 5)
        End If
    End Sub

    '***COLOR***
    Private Sub cbxColor_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbxColor.SelectedIndexChanged
        ' Any color other than Yellow, including Other, is marked abnormal and its label turns
        ' red.
        If cbxColor.Text <> "Yellow" Then
            lblColor.ForeColor = Color.Red
            Result(0) = "A"
        Else
            lblColor.ForeColor = Color.Black
            Result(0) = "N"
        End If
    End Sub

    '***CLARITY***
    Private Sub cbxClarity_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbxClarity.SelectedIndexChanged
        ' Only Clear counts as normal; every other choice marks clarity abnormal.
        If cbxClarity.Text <> "Clear" Then
            lblClarity.ForeColor = Color.Red
            Result(1) = "A"
        Else
            lblClarity.ForeColor = Color.Black
            Result(1) = "N"
        End If
    End Sub

    '***GLU***
    Private Sub boxGLU_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles boxGLU.TextChanged
        ' Upper casing makes typed text uppercase, which the exact, case-sensitive match against
        ' NEGATIVE needs. NEGATIVE is normal, an empty box turns yellow and keeps its previous
        ' flag, and any other text is flagged abnormal. The BIL, KET, BLO, PRO, NIT and LEU
        ' handlers follow the same pattern with their own Result slots.
        boxGLU.CharacterCasing = CharacterCasing.Upper
        If boxGLU.Text = "NEGATIVE" Then
            lblGLU.ForeColor = Color.Black
            boxGLU.BackColor = Color.White
            Result(2) = "N"
        ElseIf boxGLU.Text = "" Then
            lblGLU.ForeColor = Color.Black
            boxGLU.BackColor = Color.Yellow
        Else
            lblGLU.ForeColor = Color.Red
            boxGLU.BackColor = Color.White
            Result(2) = "A"
        End If
    End Sub

    '***BIL***
    Private Sub boxBIL_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles boxBIL.TextChanged
        ' Same rules as GLU, with the flag going to Result(3).
        boxBIL.CharacterCasing = CharacterCasing.Upper
        If boxBIL.Text = "NEGATIVE" Then
            lblBIL.ForeColor = Color.Black
            boxBIL.BackColor = Color.White
            Result(3) = "N"
        ElseIf boxBIL.Text = "" Then
            lblBIL.ForeColor = Color.Black
            boxBIL.BackColor = Color.Yellow
        Else
            lblBIL.ForeColor = Color.Red
            boxBIL.BackColor = Color.White
            Result(3) = "A"
        End If
    End Sub

    '***KET***
    Private Sub boxKET_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles boxKET.TextChanged
        boxKET.CharacterCasing = CharacterCasing.Upper
        If boxKET.Text = "NEGATIVE" Then
            lblKET.ForeColor = Color.Black
            boxKET.BackColor = Color.White
            Result(4) = "N"
        ElseIf boxKET.Text = "" Then
            lblKET.ForeColor = Color.Black
            boxKET.BackColor = Color.Yellow
        Else
            lblKET.ForeColor = Color.Red
            boxKET.BackColor = Color.White
            Result(4) = "A"
        End If
    End Sub

    '***SG unit selector***
    Private Sub cbxSG_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbxSG.SelectedIndexChanged
        ' The SG flag depends on the unit too, so it is worked out again before the label is
        ' recoloured.
        boxSG_TextChanged(boxSG, e)
        ' A chosen unit turns the SG label red whatever the number is, in step with the L or H
        ' flag that the SG check gives when a unit is set.
        If cbxSG.Text = "" Then
            lblSG.ForeColor = Color.Black
        Else
            lblSG.ForeColor = Color.Red
        End If
    End Sub

    '***SG***
    Private Sub boxSG_keypress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles boxSG.KeyPress
        If Not Char.IsDigit(e.KeyChar) And Not (Char.IsControl(e.KeyChar)) And e.KeyChar <> "." Then
            e.Handled = True
        End If
    End Sub

    '***SG textchanged***
    Private Sub boxSG_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles boxSG.TextChanged
        ' Splitting on "." yields one more part than there are dots, so Length - 1 is the dot
        ' count. "1.0.2" gives three parts and two dots, and is treated as missing.
        If boxSG.Text = "" Or (boxSG.Text.Split("."c).Length - 1) > 1 Then
            lblSG.ForeColor = Color.Black
            boxSG.BackColor = Color.Yellow
        End If
        If (boxSG.Text.Split("."c).Length - 1) > 1 Then
            MsgBox("Please enter a valid number", 0, "Data Not Valid")
        End If

        ' A lone "." or two or more dots skip the classification and leave the previous flag in
        ' Result(5). Otherwise "<=", or a value below 1.002, gives L. Failing that, ">=", or a
        ' value above 1.036, gives H, and with no unit anything else gives N. So 1.010 with no
        ' unit is N, 1.040 with "<=" is L, and 1.000 with ">=" is L because the low branch is
        ' tested first.
        If boxSG.Text <> "" And boxSG.Text <> "." And (boxSG.Text.Split("."c).Length - 1 < 2) Then
            If Convert.ToDouble(boxSG.Text) < 1.002 Or cbxSG.Text = "<=" Then
                lblSG.ForeColor = Color.Red
                boxSG.BackColor = Color.White
                Result(5) = "L"
            ElseIf Convert.ToDouble(boxSG.Text) > 1.036 Or cbxSG.Text = ">=" Then
                lblSG.ForeColor = Color.Red
                boxSG.BackColor = Color.White
                Result(5) = "H"
            ElseIf cbxSG.Text = "" Then
                lblSG.ForeColor = Color.Black
                boxSG.BackColor = Color.White
                Result(5) = "N"
            End If
        End If

    End Sub

    '***BLO***
    Private Sub boxBLO_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles boxBLO.TextChanged
        boxBLO.CharacterCasing = CharacterCasing.Upper
        If boxBLO.Text = "NEGATIVE" Then
            lblBLO.ForeColor = Color.Black
            boxBLO.BackColor = Color.White
            Result(6) = "N"
        ElseIf boxBLO.Text = "" Then
            lblBLO.ForeColor = Color.Black
            boxBLO.BackColor = Color.Yellow
        Else
            lblBLO.ForeColor = Color.Red
            boxBLO.BackColor = Color.White
            Result(6) = "A"
        End If

    End Sub

    '***pH***
    Private Sub boxpH_keypress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles boxpH.KeyPress
        If Not Char.IsDigit(e.KeyChar) And Not (Char.IsControl(e.KeyChar)) And e.KeyChar <> "." Then
            e.Handled = True
        End If
    End Sub

    '***pH textchanged***
    Private Sub boxpH_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles boxpH.TextChanged
        If boxpH.Text = "" Or (boxpH.Text.Split("."c).Length - 1) > 1 Then
            lblpH.ForeColor = Color.Black
            boxpH.BackColor = Color.Yellow
        End If
        If (boxpH.Text.Split("."c).Length - 1) > 1 Then
            MsgBox("Please enter a valid number", 0, "Data Not Valid")
        End If
        If boxpH.Text <> "" And boxpH.Text <> "." And (boxpH.Text.Split("."c).Length - 1 < 2) Then
            ' Below 4.5 is L, above 8 is H, and 4.5 to 8 inclusive is N, so 7.0 gives N and 8.5
            ' gives H. As with SG, a lone "." or repeated dots keep the previous flag in
            ' Result(7).
            If Convert.ToDouble(boxpH.Text) < 4.5 Then
                lblpH.ForeColor = Color.Red
                boxpH.BackColor = Color.White
                Result(7) = "L"
            ElseIf Convert.ToDouble(boxpH.Text) > 8 Then
                lblpH.ForeColor = Color.Red
                boxpH.BackColor = Color.White
                Result(7) = "H"
            Else
                lblpH.ForeColor = Color.Black
                boxpH.BackColor = Color.White
                Result(7) = "N"
            End If
        End If
    End Sub

    '***PRO***
    Private Sub boxPRO_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles boxPRO.TextChanged
        boxPRO.CharacterCasing = CharacterCasing.Upper
        If boxPRO.Text = "NEGATIVE" Then
            lblPRO.ForeColor = Color.Black
            boxPRO.BackColor = Color.White
            Result(8) = "N"
        ElseIf boxPRO.Text = "" Then
            lblPRO.ForeColor = Color.Black
            boxPRO.BackColor = Color.Yellow
        Else
            lblPRO.ForeColor = Color.Red
            boxPRO.BackColor = Color.White
            Result(8) = "A"
        End If
    End Sub

    '***URO***
    Private Sub boxURO_keypress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles boxURO.KeyPress
        If Not Char.IsDigit(e.KeyChar) And Not (Char.IsControl(e.KeyChar)) And e.KeyChar <> "." Then
            e.Handled = True
        End If
    End Sub

    '***URO textchanged***
    Private Sub boxURO_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles boxURO.TextChanged
        If boxURO.Text = "" Or (boxURO.Text.Split("."c).Length - 1) > 1 Then
            lblURO.ForeColor = Color.Black
            boxURO.BackColor = Color.Yellow
        End If
        If (boxURO.Text.Split("."c).Length - 1) > 1 Then
            MsgBox("Please enter a valid number", 0, "Data Not Valid")
        End If
        If boxURO.Text <> "" And boxURO.Text <> "." And (boxURO.Text.Split("."c).Length - 1 < 2) Then
            ' A reading of 1 or more is H and anything lower is N, so 1 gives H and 0.2 gives N;
            ' URO never gets a low flag.
            If Convert.ToDouble(boxURO.Text) >= 1 Then
                lblURO.ForeColor = Color.Red
                boxURO.BackColor = Color.White
                Result(9) = "H"
            Else
                lblURO.ForeColor = Color.Black
                boxURO.BackColor = Color.White
                Result(9) = "N"
            End If
        End If
    End Sub

    '***NIT***
    Private Sub boxNIT_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles boxNIT.TextChanged
        ' Same rules as GLU, with the flag going to Result(10).
        boxNIT.CharacterCasing = CharacterCasing.Upper
        If boxNIT.Text = "NEGATIVE" Then
            lblNIT.ForeColor = Color.Black
            boxNIT.BackColor = Color.White
            Result(10) = "N"
        ElseIf boxNIT.Text = "" Then
            lblNIT.ForeColor = Color.Black
            boxNIT.BackColor = Color.Yellow
        Else
            lblNIT.ForeColor = Color.Red
            boxNIT.BackColor = Color.White
            Result(10) = "A"
        End If
    End Sub

    '***LEU***
    Private Sub boxLEU_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles boxLEU.TextChanged
        boxLEU.CharacterCasing = CharacterCasing.Upper
        If boxLEU.Text = "NEGATIVE" Then
            lblLEU.ForeColor = Color.Black
            boxLEU.BackColor = Color.White
            Result(11) = "N"
        ElseIf boxLEU.Text = "" Then
            lblLEU.ForeColor = Color.Black
            boxLEU.BackColor = Color.Yellow
        Else
            lblLEU.ForeColor = Color.Red
            boxLEU.BackColor = Color.White
            Result(11) = "A"
        End If
    End Sub

    ''' <summary>
    ''' Saving requires every test box to be non-empty, and SG, pH and URO to have no more than one
    ''' ".". Color and clarity come from drop-down lists that always hold a selection.
    ''' </summary>
    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click

        ' AllEntered gates both the delete and the rewrite, so an incomplete entry leaves any earlier
        ' temp file untouched.
        Dim AllEntered As Boolean

        'if all values are not null, save. If not, provide error message.
        If boxGLU.Text = "" Or boxBIL.Text = "" Or boxKET.Text = "" Or boxSG.Text = "" Or boxBLO.Text = "" Or boxpH.Text = "" Or boxPRO.Text = "" Or boxURO.Text = "" Or boxNIT.Text = "" Or boxLEU.Text = "" _
            Or boxSG.Text.Split("."c).Length - 1 > 1 Or boxpH.Text.Split("."c).Length - 1 > 1 Or boxURO.Text.Split("."c).Length - 1 > 1 Then
            ' Shown when any test box is empty, or when SG, pH or URO holds two or more dots.
            ' Nothing is deleted or written in that case, and the form stays open.
            MsgBox("Please enter all values.")
            AllEntered = False
        Else
            AllEntered = True
        End If

        'Delete files if they exist modified 5/30/13
        If File.Exists("TempFiles" & frmLabImporter.Instance & "/Urinalysis1.tmp") And AllEntered = True Then
            ' The old file is removed before the StreamWriter below creates a new one.
            File.Delete("TempFiles" & frmLabImporter.Instance & "/Urinalysis1.tmp")
        End If

        'Write to TMP file
        If AllEntered = True Then
            ' An empty lab code is saved as 81003, which Load treats like no code when deciding
            ' whether to prefill from the order ID.
            If boxLabCode.Text = "" Then boxLabCode.Text = "81003"

            Dim File1 As StreamWriter = New StreamWriter("TempFiles" & frmLabImporter.Instance & "/Urinalysis1.tmp")
            ' Layout read back by Load: lot, expiration, lab name and lab code, then one
            ' NAME|value|flag row per item, ending with the Comment row.
            File1.WriteLine(boxLot.Text & "|" & boxExp.Text & "|" & boxLabName.Text & "|" & boxLabCode.Text)
            File1.WriteLine("COLOR" & "|" & cbxColor.Text & "|" & Result(0))
            File1.WriteLine("CLARITY" & "|" & cbxClarity.Text & "|" & Result(1))
            ' This row always carries a fixed N flag; the flag for the reading itself goes on the
            ' SPECIFIC GRAVITY row.
            File1.WriteLine("SG" & "|" & cbxSG.Text & "|N") 'this is the unit of measurement for the test result
            File1.WriteLine("GLUCOSE" & "|" & boxGLU.Text & "|" & Result(2))
            File1.WriteLine("BILIRUBIN" & "|" & boxBIL.Text & "|" & Result(3))
            File1.WriteLine("KETONE" & "|" & boxKET.Text & "|" & Result(4))
            File1.WriteLine("SPECIFIC GRAVITY" & "|" & boxSG.Text & "|" & Result(5)) 'this is the test result
            File1.WriteLine("BLOOD" & "|" & boxBLO.Text & "|" & Result(6))
            File1.WriteLine("pH" & "|" & boxpH.Text & "|" & Result(7))
            File1.WriteLine("PROTEIN" & "|" & boxPRO.Text & "|" & Result(8))
            File1.WriteLine("UROBILINOGEN" & "|" & boxURO.Text & "|" & Result(9))
            File1.WriteLine("NITRITE" & "|" & boxNIT.Text & "|" & Result(10))
            File1.WriteLine("LEUKOCYTES" & "|" & boxLEU.Text & "|" & Result(11))
            ' Load reads the comment back as field 1 of this last row.
            File1.WriteLine("Comment" & "|" & frmLabImporter.OneLine(boxComment.Text))
            File1.Close()

            Result = Nothing

            'Update Main Activity Form
            frmLabImporter.ckbx3.Checked = True

            ' Undoes the lock taken in Load before the form closes.
            frmLabImporter.Enabled = True
            Me.Close()
        End If


    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click

        ' Cancel discards the edits but leaves any saved file in place. It sets ckbx3 to match
        ' whether a saved file exists, so a panel saved earlier still counts as done.
        If Not File.Exists("TempFiles" & frmLabImporter.Instance & "/Urinalysis1.tmp") Then
            frmLabImporter.ckbx3.Checked = False
        Else
            frmLabImporter.ckbx3.Checked = True
        End If

        Result = Nothing
        frmLabImporter.Enabled = True
        Me.Close()

    End Sub


    Private Sub AboutToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AboutToolStripMenuItem.Click
        ' The PDF is opened through Process.Start, so whichever program is registered for .pdf
        ' files shows it; without the file, only a message box appears.
        If Not File.Exists("Urinalysis1.pdf") Then
            MsgBox("Please download the product inserts from www.vendor.example/LabImporterPro", 0, "File Not Found - Urinalysis1.pdf")
        Else
            System.Diagnostics.Process.Start("Urinalysis1.pdf")
        End If
    End Sub
End Class
