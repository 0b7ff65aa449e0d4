' Pregnancy, A1C, BNP, LDX lipids and ALT/AST: an abnormal result saved, the screen reopened, the export.
Public Class ResultScreens3Tests

    <Fact>
    Public Sub Pregnancy_positive_serum_is_kept_and_exported_with_its_specimen()
        Ui.Run(Sub()
                   Dim main = Lab.MainWindow()
                   Lab.Patient("0001")
                   Ui.Fire(main.ckbx15, "Click")
                   Dim f = Ui.Forms.frmPregnancy
                   ' The main window stays disabled while the Pregnancy screen is open.
                   Assert.False(main.Enabled)
                   f.cbxResult.SelectedIndex = 0
                   ' Specimen index 1 is expected to read Serum on reopening and to appear as its
                   ' own field in the OBR.
                   f.cbxSpecimen.SelectedIndex = 1
                   f.btnSave.PerformClick()
                   Assert.True(main.ckbx15.Checked)
                   Ui.Fire(main.ckbx15, "Click")
                   Assert.Equal("POSITIVE", Ui.Forms.frmPregnancy.cbxResult.Text)
                   Assert.Equal("Serum", Ui.Forms.frmPregnancy.cbxSpecimen.Text)
                   Ui.Forms.frmPregnancy.btnCancel.PerformClick()
                   ' Cancel on a reopened screen keeps the earlier save, so the tick remains.
                   Assert.True(main.ckbx15.Checked)
                   Dim obr = Lab.Group("hCG Pregnancy")
                   Assert.Contains("|81025^hCG Pregnancy|", obr(0))
                   Assert.Contains("|Serum|", obr(0))
                   Assert.StartsWith("OBX|1|ST|2118-8^hCG||POSITIVE|||A|", obr(1))
               End Sub)
    End Sub

    <Fact>
    Public Sub A1C_above_range_is_flagged_high_and_exported_with_units_and_range()
        Ui.Run(Sub()
                   Dim main = Lab.MainWindow()
                   Lab.Patient("0001")
                   Ui.Fire(main.ckbx16, "Click")
                   Dim f = Ui.Forms.frmA1C
                   f.boxLot.Text = "A7"
                   f.boxExp.Text = "01/2028"
                   ' 7.2 lies above the 4.0-5.6 range written into the OBX, so the flag is H. The
                   ' segment is typed NM with % units, unlike the ST text of the positive/negative
                   ' screens.
                   f.boxA1C.Text = "7.2"
                   f.btnSave.PerformClick()
                   Ui.Fire(main.ckbx16, "Click")
                   Assert.Equal("7.2", Ui.Forms.frmA1C.boxA1C.Text)
                   Ui.Forms.frmA1C.btnCancel.PerformClick()
                   Dim obr = Lab.Group("Hemoglobin A1c")
                   Assert.Contains("|83036^Hemoglobin A1c|", obr(0))
                   Assert.StartsWith("OBX|1|NM|4548-4^Hemoglobin A1c||7.2|%|4.0-5.6|H|", obr(1))
                   ' The lot and expiry follow the value as OBX 2, in the same "Lot: ... - Exp.
                   ' Date: ..." form as Mono but under code 1603.
                   Assert.StartsWith("OBX|2|TX|1603^Lot/Exp. Date||Lot: A7 - Exp. Date: 01/2028|", obr(2))
               End Sub)
    End Sub

    <Fact>
    Public Sub A1C_value_that_is_not_a_number_is_refused()
        Ui.Run(Sub()
                   Dim main = Lab.MainWindow()
                   Ui.Fire(main.ckbx16, "Click")
                   Dim f = Ui.Forms.frmA1C
                   Dim letter As New KeyPressEventArgs("x"c)
                   ' Fire passes the KeyPressEventArgs object itself, so the handler's Handled
                   ' flag can be read back. A letter is expected to be swallowed, which is why the
                   ' test sets Text directly to get "7..2" past the key filter.
                   Ui.Fire(f.boxA1C, "KeyPress", letter)
                   Assert.True(letter.Handled)
                   f.boxA1C.Text = "7..2"
                   ' Two decimal points fail the number check. Exactly one message box is
                   ' expected, which Ui answers with OK, and no A1C temp file may appear.
                   f.btnSave.PerformClick()
                   Assert.Equal({"Data Not Valid|Please enter a valid number"}, Ui.Seen.ToArray())
                   Assert.False(File.Exists("TempFiles0/A1C.tmp"))
                   f.btnCancel.PerformClick()
                   ' As nothing was saved, cancel leaves the box unticked.
                   Assert.False(main.ckbx16.Checked)
               End Sub)
    End Sub

    <Fact>
    Public Sub BNP_writes_its_qualifier_before_the_value()
        Ui.Run(Sub()
                   Dim main = Lab.MainWindow()
                   Lab.Patient("0001")
                   Ui.Fire(main.ckbx17, "Click")
                   Dim f = Ui.Forms.frmBNP
                   ' Qualifier index 2 is expected to be ">". The export prefixes it to the value
                   ' as ">5000", and against the ">100" reference the flag is H.
                   f.cbxQualifier.SelectedIndex = 2
                   f.boxBNP.Text = "5000"
                   f.btnSave.PerformClick()
                   Ui.Fire(main.ckbx17, "Click")
                   Assert.Equal(">", Ui.Forms.frmBNP.cbxQualifier.Text)
                   Assert.Equal("5000", Ui.Forms.frmBNP.boxBNP.Text)
                   Ui.Forms.frmBNP.btnCancel.PerformClick()
                   Dim obr = Lab.Group("B-type Natriuretic Peptide")
                   Assert.Contains("|83880^B-type Natriuretic Peptide|", obr(0))
                   Assert.StartsWith("OBX|1|NM|42637-9^BNP||>5000|pg/mL|>100|H|", obr(1))
               End Sub)
    End Sub

    <Fact>
    Public Sub LDX_exports_only_the_values_entered_with_their_LOINC_codes()
        Ui.Run(Sub()
                   Dim main = Lab.MainWindow()
                   Lab.Patient("0001")
                   Ui.Fire(main.ckbx20, "Click")
                   Dim f = Ui.Forms.frmCholestechLipidGlu
                   ' Panel index 3 is expected to be TC-HDL-GLU, which also names the OBR group.
                   ' The triglyceride box is left empty.
                   f.cbxPanel.SelectedIndex = 3
                   f.boxTC.Text = "240"
                   f.boxHDL.Text = "35"
                   f.boxGLU.Text = "88"
                   f.boxComment.Text = "fasting"
                   f.btnSave.PerformClick()
                   Ui.Fire(main.ckbx20, "Click")
                   ' The reopened screen restores each field, with TRG still empty.
                   Assert.Equal({"TC-HDL-GLU", "240", "35", "", "88"}, {Ui.Forms.frmCholestechLipidGlu.cbxPanel.Text, Ui.Forms.frmCholestechLipidGlu.boxTC.Text,
                                Ui.Forms.frmCholestechLipidGlu.boxHDL.Text, Ui.Forms.frmCholestechLipidGlu.boxTRG.Text, Ui.Forms.frmCholestechLipidGlu.boxGLU.Text})
                   Ui.Forms.frmCholestechLipidGlu.btnCancel.PerformClick()
                   Dim obr = Lab.Group("TC-HDL-GLU")
                   Assert.Contains("|80061^TC-HDL-GLU|", obr(0))
                   ' Only the three filled values produce OBX lines, numbered 1 to 3 with no gap
                   ' for TRG. Each gets its own flag (240 H, 35 L, 88 N), and the comment follows
                   ' as OBX 4.
                   Assert.StartsWith("OBX|1|ST|2093-3^Total Cholesterol||240|||H|", obr(1))
                   Assert.StartsWith("OBX|2|ST|2085-9^HDL||35|||L|", obr(2))
                   Assert.StartsWith("OBX|3|ST|2345-7^Glucose||88|||N|", obr(3))
                   Assert.StartsWith("OBX|4|TX|2004^Comment||fasting|", obr(4))
               End Sub)
    End Sub

    <Fact>
    Public Sub ALTAST_takes_the_code_of_the_ordered_lab_picked()
        Ui.Run(Sub()
                   Dim main = Lab.MainWindow()
                   Lab.Patient("0001")
                   ' Uses the same ordered-lab entry as the HCV test. LC9 stands in the OBR code
                   ' field and comes back in boxLabCode on reopening.
                   frmLabImporter.Settings(10, 0) = "LC9^County Lab"
                   Ui.Fire(main.ckbx21, "Click")
                   Dim f = Ui.Forms.frmALTAST
                   f.boxLabName.SelectedIndex = 0
                   f.boxALT.Text = "80"
                   f.boxAST.Text = "30"
                   f.btnSave.PerformClick()
                   Ui.Fire(main.ckbx21, "Click")
                   Assert.Equal({"80", "30", "LC9"}, {Ui.Forms.frmALTAST.boxALT.Text, Ui.Forms.frmALTAST.boxAST.Text, Ui.Forms.frmALTAST.boxLabCode.Text})
                   Ui.Forms.frmALTAST.btnCancel.PerformClick()
                   Dim obr = Lab.Group("ALT/AST")
                   Assert.Contains("|LC9^ALT/AST|", obr(0))
                   ' ALT 80 is flagged H and AST 30 N, each as an NM segment with empty units and
                   ' range.
                   Assert.StartsWith("OBX|1|NM|1742-6^ALT||80|||H|", obr(1))
                   Assert.StartsWith("OBX|2|NM|1920-8^AST||30|||N|", obr(2))
               End Sub)
    End Sub

End Class
