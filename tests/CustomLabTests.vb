' Custom Labs (frmCustom, frmNote): saved lab definitions, results with flags and notes, the export.
Public Class CustomLabTests

    ''' <summary>Opens Custom Labs from the main window for patient 0001.</summary>
    Private Function Open() As frmCustom
        Dim main = Lab.MainWindow()
        Lab.Patient("0001")
        Ui.Fire(main.ckbx29, "Click")
        Return Ui.Forms.frmCustom
    End Function

    <Fact>
    Public Sub A_saved_lab_is_loaded_back_and_another_deleted()
        Ui.Run(Sub()
                   Dim f = Open()
                   ' While Custom Labs is open the main window is disabled; after Cancel it is
                   ' checked to be enabled again.
                   Assert.False(Ui.Forms.frmLabImporter.Enabled)
                   f.boxCustomLabName.Text = "Lipid"
                   f.boxSource.Text = "Serum"
                   f.boxItem1.Text = "Cholesterol" : f.boxUnits1.Text = "mg/dL" : f.boxRange1.Text = "100-199" : f.boxLOINC1.Text = "2093-3"
                   f.boxItem2.Text = "HDL" : f.boxRange2.Text = ">39"
                   f.boxItem3.Text = "Glucose" : f.boxRange3.Text = "70-110"
                   f.btnSaveLab.PerformClick()
                   ' Saving again with only the name changed stores a second definition with the
                   ' same rows, so the list then holds both names.
                   f.boxCustomLabName.Text = "Old"
                   f.btnSaveLab.PerformClick()
                   Assert.Equal({"Lipid", "Old"}, f.lbxCustomLabs.Items.Cast(Of String)())
                   ' Erase empties the rows and marks the name box yellow, the colour these
                   ' screens give a required field.
                   f.btnEraseForm.PerformClick()
                   Assert.Equal("", f.boxItem1.Text)
                   Assert.Equal(Drawing.Color.Yellow, f.boxCustomLabName.BackColor)
                   f.lbxCustomLabs.SelectedItem = "Old"
                   ' The reply is queued before the click because the delete asks for
                   ' confirmation; Yes lets it remove the selected definition.
                   Ui.Replies.Enqueue("Yes")
                   f.btnDeleteLab.PerformClick()
                   Assert.Equal({"Lipid"}, f.lbxCustomLabs.Items.Cast(Of String)())
                   f.lbxCustomLabs.SelectedItem = "Lipid"
                   ' The form was erased just before, so every value checked next can only have
                   ' come from the saved Lipid definition.
                   Ui.Fire(f.lbxCustomLabs, "DoubleClick")
                   Assert.Equal({"Lipid", "Serum", "Cholesterol", "mg/dL", "100-199", "2093-3", "HDL", ">39", "Glucose", "70-110"},
                                {f.boxCustomLabName.Text, f.boxSource.Text, f.boxItem1.Text, f.boxUnits1.Text, f.boxRange1.Text, f.boxLOINC1.Text,
                                 f.boxItem2.Text, f.boxRange2.Text, f.boxItem3.Text, f.boxRange3.Text})
                   ' Nothing was saved as a result, so Cancel leaves the Custom Labs box unticked
                   ' and hands control back to the main window.
                   f.btnCancel.PerformClick()
                   Assert.False(Ui.Forms.frmLabImporter.ckbx29.Checked)
                   Assert.True(Ui.Forms.frmLabImporter.Enabled)
               End Sub)
    End Sub

    <Fact>
    Public Sub Two_labs_with_values_export_one_OBR_each_and_a_lab_without_values_is_left_out()
        Ui.Run(Sub()
                   Dim f = Open()
                   Dim main = Ui.Forms.frmLabImporter
                   ' While this box is ticked, Save files the lab for export and keeps the screen
                   ' open for the next one, which is why each lab is followed by Erase. It is
                   ' unticked before the last Save, after which the screen is closed and the main
                   ' window's box is ticked.
                   f.ckbxExportMultiple.Checked = True
                   f.boxCustomLabName.Text = "Lipid" : f.boxLabCode.Text = "LP1" : f.boxSource.Text = "Serum"
                   f.boxLot.Text = "L7" : f.boxExp.Text = "12/2027"
                   f.boxItem1.Text = "Cholesterol" : f.boxValue1.Text = "250" : f.boxUnits1.Text = "mg/dL" : f.boxRange1.Text = "100-199" : f.boxLOINC1.Text = "2093-3"
                   ' Leaving a value box works out the flag: 250 against 100-199 is above the
                   ' upper bound, so row 1 gets HIGH.
                   Ui.Fire(f.boxValue1, "Leave")
                   f.boxItem2.Text = "HDL" : f.boxValue2.Text = "45" : f.boxRange2.Text = ">39"
                   ' Leaving the range box does the same: 45 against >39 gives NORMAL.
                   Ui.Fire(f.boxRange2, "Leave")
                   Assert.Equal({"HIGH", "NORMAL"}, {f.cbxAbn1.Text, f.cbxAbn2.Text})
                   ' Note boxes count from 0 while item boxes count from 1, so ckbxNote1 belongs
                   ' to row 2, HDL, as the note window's label shows.
                   Ui.Fire(f.ckbxNote1, "Click")
                   Assert.Equal("Note for row 2: HDL", Ui.Forms.frmNote.lblItem.Text)
                   Ui.Forms.frmNote.boxNote.Text = "fasting"
                   Ui.Forms.frmNote.btnSave.PerformClick()
                   Assert.True(f.ckbxNote1.Checked)
                   f.boxComment.Text = "seen"
                   f.btnSave.PerformClick()
                   f.btnEraseForm.PerformClick()
                   ' A lab with an item but no value is still listed for export when the screen is
                   ' reopened, but it yields no OBR; the eight expected lines leave it out.
                   f.boxCustomLabName.Text = "Empty" : f.boxItem1.Text = "Nothing"
                   f.btnSave.PerformClick()
                   f.btnEraseForm.PerformClick()
                   f.boxCustomLabName.Text = "Hgb" : f.boxItem1.Text = "Hemoglobin" : f.boxValue1.Text = "13.5"
                   f.ckbxExportMultiple.Checked = False
                   f.btnSave.PerformClick()
                   Assert.True(main.ckbx29.Checked)
                   ' Reopened, it lists the three and shows the last one saved.
                   Ui.Fire(main.ckbx29, "Click")
                   f = Ui.Forms.frmCustom
                   ' Reopening lists the three labs in the order they were saved and loads the
                   ' last one into the form.
                   Assert.Equal({"Lipid", "Empty", "Hgb"}, f.lbxExportedLabs.Items.Cast(Of String)())
                   Assert.Equal({"Hgb", "13.5"}, {f.boxCustomLabName.Text, f.boxValue1.Text})
                   f.btnCancel.PerformClick()
                   Assert.True(main.ckbx29.Checked)

                   ' Header segments before the first OBR are dropped. Eight lines remain: Lipid's
                   ' OBR, its two results, one note, the comment and the lot line, then Hgb's OBR
                   ' and its single result.
                   Dim hl7 = Lab.Export().SkipWhile(Function(l) Not l.StartsWith("OBR|")).ToArray()
                   Assert.Equal(8, hl7.Length)
                   Assert.StartsWith("OBR|1|", hl7(0))
                   Assert.Contains("|LP1^Lipid|", hl7(0))
                   Assert.Contains("|Serum|", hl7(0))
                   ' A row with a LOINC code uses it as the result ID, and HIGH is written as the
                   ' flag H.
                   Assert.StartsWith("OBX|1|ST|2093-3^Cholesterol||250|mg/dL|100-199|H|||F|||", hl7(1))
                   ' HDL has no LOINC code, so its ID comes from the program's own numbering,
                   ' which Comment and Lot/Exp. Date then continue; the empty units box leaves an
                   ' empty field.
                   Assert.StartsWith("OBX|2|ST|3001102^HDL||45||>39|N|||F|||", hl7(2))
                   ' The note is placed straight after the result of its row, as NTE 1.
                   Assert.Equal("NTE|1||fasting", hl7(3))
                   Assert.StartsWith("OBX|3|TX|3001103^Comment||seen|", hl7(4))
                   ' Lot and expiry are joined into one text result.
                   Assert.StartsWith("OBX|4|TX|3001104^Lot/Exp. Date||Lot: L7 - Exp. Date: 12/2027|", hl7(5))
                   Assert.StartsWith("OBR|2|", hl7(6))
                   ' No code was typed for Hgb, so its OBR carries one from the program, where
                   ' Lipid carried the typed LP1.
                   Assert.Contains("|99902^Hgb|", hl7(6))
                   ' Only the value is filled: units, range and flag are empty, and no comment or
                   ' lot line follows.
                   Assert.StartsWith("OBX|1|ST|3002301^Hemoglobin||13.5||||||F|||", hl7(7))
               End Sub)
    End Sub

    <Fact>
    Public Sub A_bad_LOINC_code_is_refused_on_leaving_its_box()
        Ui.Run(Sub()
                   Dim f = Open()
                   ' The first two codes fail the check and are cleared when their box loses
                   ' focus, each with a message; the third is kept. Rows reach up to 30, as
                   ' boxLOINC30 shows.
                   f.boxLOINC5.Text = "2093-4"
                   Ui.Fire(f.boxLOINC5, "Leave")
                   f.boxLOINC30.Text = "2093-4"
                   Ui.Fire(f.boxLOINC30, "Leave")
                   f.boxLOINC6.Text = "2093-3"
                   Ui.Fire(f.boxLOINC6, "Leave")
                   Assert.Equal({"", "", "2093-3"}, {f.boxLOINC5.Text, f.boxLOINC30.Text, f.boxLOINC6.Text})
                   ' Each entry in Ui.Seen is a message's title and text joined by a bar, which is
                   ' why only the start is compared.
                   Assert.Equal(2, Ui.Seen.Count)
                   Assert.StartsWith("Invalid LOINC Code|", Ui.Seen(0))
               End Sub)
    End Sub

    <Fact>
    Public Sub The_flag_follows_each_kind_of_range()
        Ui.Run(Sub()
                   Dim f = Open()
                   ' Each pair is value, then range. 200 against <200 is HIGH, so the bound itself
                   ' lies outside the range. 39.9 against >=40 is LOW. Text ranges are compared
                   ' without regard to case, so positive gives ABNORMAL and negative gives NORMAL.
                   ' A value that is not a number, or no value at all, leaves the flag empty.
                   Dim rows = {({"200", "<200"}), ({"39.9", ">=40"}), ({"positive", "NEGATIVE"}), ({"negative", "NEGATIVE"}), ({"n/a", "70-110"}), ({"", "70-110"})}
                   Dim values = {f.boxValue1, f.boxValue2, f.boxValue3, f.boxValue4, f.boxValue5, f.boxValue6}
                   Dim ranges = {f.boxRange1, f.boxRange2, f.boxRange3, f.boxRange4, f.boxRange5, f.boxRange6}
                   For i = 0 To 5
                       values(i).Text = rows(i)(0)
                       ranges(i).Text = rows(i)(1)
                       Ui.Fire(values(i), "Leave")
                   Next
                   Assert.Equal({"HIGH", "LOW", "ABNORMAL", "NORMAL", "", ""},
                                {f.cbxAbn1.Text, f.cbxAbn2.Text, f.cbxAbn3.Text, f.cbxAbn4.Text, f.cbxAbn5.Text, f.cbxAbn6.Text})
               End Sub)
    End Sub

    <Fact>
    Public Sub The_lab_name_is_required_and_takes_no_separator()
        Ui.Run(Sub()
                   Dim f = Open()
                   ' The bar is swallowed on key press (Handled is set), since it separates the
                   ' fields of the export lines.
                   Dim key As New KeyPressEventArgs("|"c)
                   Ui.Fire(f.boxCustomLabName, "KeyPress", key)
                   Assert.True(key.Handled)
                   ' Here there is a value but no lab name. Save is refused with a single message,
                   ' nothing is written to TempFiles0 and the screen stays open.
                   f.boxValue1.Text = "5"
                   f.btnSave.PerformClick()
                   Assert.Equal({"No Lab Name|Please enter a lab name"}, Ui.Seen)
                   Assert.Empty(Directory.GetFiles("TempFiles0"))
                   Assert.True(f.Visible)
               End Sub)
    End Sub

End Class
