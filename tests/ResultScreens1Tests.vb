' FSBG, H. pylori breath and blood tests, Strep A: an abnormal result saved, the screen reopened, the export.
Public Class ResultScreens1Tests

    <Fact>
    Public Sub FSBG_high_non_fasting_glucose_is_kept_and_exported_against_its_range()
        Ui.Run(Sub()
                   Dim main = Lab.MainWindow()
                   Lab.Patient("0001")
                   ' Clicking the box opens frmFSBG and disables the main window until the form is
                   ' saved or cancelled.
                   Ui.Fire(main.ckbx7, "Click")
                   Dim f = Ui.Forms.frmFSBG
                   Assert.False(main.Enabled)
                   ' Index 1 of the fasting list is NO, as the reopened form shows.
                   f.cbxFasting.SelectedIndex = 1
                   f.boxGlucose.Text = "155"
                   f.boxComment.Text = "after lunch"
                   f.btnSave.PerformClick()
                   Assert.True(main.ckbx7.Checked)
                   ' Reopening a saved lab shows the saved values again, and cancelling at that
                   ' point keeps the box checked.
                   Ui.Fire(main.ckbx7, "Click")
                   Assert.Equal("155", Ui.Forms.frmFSBG.boxGlucose.Text)
                   Assert.Equal("NO", Ui.Forms.frmFSBG.cbxFasting.Text)
                   ' The non-fasting range is 70-139, so 155 is above 139 and is flagged H in the
                   ' glucose OBX.
                   Assert.Equal("70-139", Ui.Forms.frmFSBG.lblRange.Text)
                   Ui.Forms.frmFSBG.btnCancel.PerformClick()
                   Assert.True(main.ckbx7.Checked)
                   ' Lab.Group returns the OBR line for the named test followed by its own lines.
                   ' Here glucose, fasting and the comment are OBX 1 to 3.
                   Dim obr = Lab.Group("Glucose")
                   Assert.Contains("|82962^Glucose|", obr(0))
                   Assert.Contains("|Whole Blood|", obr(0))
                   Assert.StartsWith("OBX|1|NM|2339-0^Glucose||155|mg/dL|70-139|H|", obr(1))
                   Assert.Contains("|0701^Fasting||No|", obr(2))
                   Assert.StartsWith("OBX|3|TX|0702^Comment||after lunch|", obr(3))
               End Sub)
    End Sub

    <Fact>
    Public Sub FSBG_refuses_a_glucose_that_is_not_a_number()
        Ui.Run(Sub()
                   Dim main = Lab.MainWindow()
                   Ui.Fire(main.ckbx7, "Click")
                   Dim f = Ui.Forms.frmFSBG
                   ' A letter typed into the glucose box is marked handled, so it never reaches
                   ' the text.
                   Dim key As New KeyPressEventArgs("x"c)
                   Ui.Fire(f.boxGlucose, "KeyPress", key)
                   Assert.True(key.Handled)
                   ' Setting the text directly skips the key filter, so Save's own check must
                   ' refuse 1.2.3.
                   f.boxGlucose.Text = "1.2.3"
                   f.btnSave.PerformClick()
                   Ui.Pump()
                   Assert.Contains("Data Not Valid|Please enter a valid number", Ui.Seen)
                   Assert.True(f.Visible)
                   ' A refused save leaves the form open and writes no FSBG.tmp. Cancelling then
                   ' unchecks the box and re-enables the main window.
                   Assert.False(File.Exists("TempFiles0/FSBG.tmp"))
                   f.btnCancel.PerformClick()
                   Assert.False(main.ckbx7.Checked)
                   Assert.True(main.Enabled)
               End Sub)
    End Sub

    <Fact>
    Public Sub HPylori1_high_breath_result_is_kept_and_exported_with_its_two_readings()
        Ui.Run(Sub()
                   Dim main = Lab.MainWindow()
                   Lab.Patient("0001")
                   Ui.Fire(main.ckbx8, "Click")
                   Dim f = Ui.Forms.frmHPylori1
                   ' The result 250 is flagged H. An NTE follows the first OBX, then the sample
                   ' and background counts come as OBX 2 and 3, five lines in all.
                   f.boxResult.Text = "250"
                   f.boxReading1.Text = "1500"
                   f.boxReading2.Text = "30"
                   f.btnSave.PerformClick()
                   Assert.True(main.ckbx8.Checked)
                   Ui.Fire(main.ckbx8, "Click")
                   Assert.Equal("250", Ui.Forms.frmHPylori1.boxResult.Text)
                   Assert.Equal("30", Ui.Forms.frmHPylori1.boxReading2.Text)
                   Ui.Forms.frmHPylori1.btnCancel.PerformClick()
                   Dim obr = Lab.Group("H. pylori Breath Test")
                   Assert.Contains("|83013^H. pylori Breath Test|", obr(0))
                   Assert.StartsWith("OBX|1|NM|29891-9^H. pylori (DPM)||250|||H|", obr(1))
                   Assert.StartsWith("NTE|1|", obr(2))
                   Assert.StartsWith("OBX|2|NM|0802^Sample (CPM)||1500|", obr(3))
                   Assert.StartsWith("OBX|3|NM|0803^Background (CPM)||30|", obr(4))
                   Assert.Equal(5, obr.Length)
               End Sub)
    End Sub

    <Fact>
    Public Sub HPylori2_positive_is_kept_with_the_second_lot_and_its_expiry()
        Ui.Run(Sub()
                   Dim main = Lab.MainWindow()
                   Lab.Patient("0001")
                   ' Filling the second lot slot before the screen opens gives the lot list a
                   ' second entry. Picking that entry fills boxExp with its expiry.
                   frmLabImporter.LotExp(9, 2) = "HP2B"
                   frmLabImporter.LotExp(9, 3) = "03/2028"
                   Ui.Fire(main.ckbx9, "Click")
                   Dim f = Ui.Forms.frmHPylori2
                   f.boxLot.SelectedIndex = 1
                   Assert.Equal("03/2028", f.boxExp.Text)
                   f.cbxResult.SelectedIndex = 0
                   f.btnSave.PerformClick()
                   Assert.True(main.ckbx9.Checked)
                   Ui.Fire(main.ckbx9, "Click")
                   Assert.Equal("POSITIVE", Ui.Forms.frmHPylori2.cbxResult.Text)
                   Assert.Equal("HP2B", Ui.Forms.frmHPylori2.boxLot.Text)
                   Ui.Forms.frmHPylori2.btnCancel.PerformClick()
                   Dim obr = Lab.Group("H. pylori")
                   Assert.Contains("|86318^H. pylori|", obr(0))
                   Assert.StartsWith("OBX|1|ST|22310-7^H. pylori||POSITIVE|||A|", obr(1))
                   ' The chosen lot and expiry are exported together as one text OBX.
                   Assert.StartsWith("OBX|2|TX|0903^Lot/Exp. Date||Lot: HP2B - Exp. Date: 03/2028|", obr(2))
               End Sub)
    End Sub

    <Fact>
    Public Sub StrepA_keeps_the_code_of_the_ordered_lab_in_its_short_lot_line()
        Ui.Run(Sub()
                   Dim main = Lab.MainWindow()
                   Lab.Patient("0001")
                   ' The ordered lab is stored as code^name. Picking its name fills in the code
                   ' SA1, which the Strep A OBR then carries.
                   frmLabImporter.Settings(10, 0) = "SA1^City Lab"
                   Ui.Fire(main.ckbx10, "Click")
                   Dim f = Ui.Forms.frmStrepA
                   f.boxLabName.SelectedIndex = 0
                   Assert.Equal("SA1", f.boxLabCode.Text)
                   f.cbxResult.SelectedIndex = 0
                   f.btnSave.PerformClick()
                   Assert.True(main.ckbx10.Checked)
                   Ui.Fire(main.ckbx10, "Click")
                   Assert.Equal("POSITIVE", Ui.Forms.frmStrepA.cbxResult.Text)
                   Assert.Equal("SA1", Ui.Forms.frmStrepA.boxLabCode.Text)
                   Ui.Forms.frmStrepA.btnCancel.PerformClick()
                   Dim obr = Lab.Group("Strep A")
                   Assert.Contains("|SA1^Strep A|", obr(0))
                   ' Strep A exports its sample as Throat Swab, and a positive result gets the
                   ' flag A.
                   Assert.Contains("|Throat Swab|", obr(0))
                   Assert.StartsWith("OBX|1|ST|18481-2^Strep A||POSITIVE|||A|", obr(1))
               End Sub)
    End Sub

End Class
