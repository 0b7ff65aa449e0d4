' Mono, RSV, HCV, HIV and iFOB: a positive result saved, the screen reopened, the export.
Public Class ResultScreens2Tests

    <Fact>
    Public Sub Mono_positive_is_kept_and_exported_with_the_default_code()
        ' Every body runs through Ui.Run on the one UI thread, where a timer answers each message
        ' box with OK, so a prompt cannot stall the test.
        Ui.Run(Sub()
                   Dim main = Lab.MainWindow()
                   Lab.Patient("0001")
                   ' Ui.Fire calls the checkbox's protected OnClick and then pumps messages three
                   ' times, so the Mono screen is already open when the next line reads it.
                   Ui.Fire(main.ckbx11, "Click")
                   Dim f = Ui.Forms.frmMono
                   ' While a result screen is open, the main window is expected to be disabled.
                   Assert.False(main.Enabled)
                   f.boxLot.Text = "L1"
                   f.boxExp.Text = "12/2027"
                   ' Index 0 of the result list is expected to read POSITIVE, as the reopened
                   ' screen confirms below.
                   f.cbxResult.SelectedIndex = 0
                   f.boxComment.Text = "seen by RN"
                   f.btnSave.PerformClick()
                   ' A successful save ticks the test's checkbox on the main window.
                   Assert.True(main.ckbx11.Checked)
                   ' A second click on the ticked box reopens the screen with the saved values.
                   ' The checks read Ui.Forms afresh rather than f, so they see whichever default
                   ' instance is open now.
                   Ui.Fire(main.ckbx11, "Click")
                   Assert.Equal("POSITIVE", Ui.Forms.frmMono.cbxResult.Text)
                   Assert.Equal("L1", Ui.Forms.frmMono.boxLot.Text)
                   Ui.Forms.frmMono.btnCancel.PerformClick()
                   ' Cancelling the reopened screen keeps the earlier save, so the box stays
                   ' ticked.
                   Assert.True(main.ckbx11.Checked)
                   ' The test reads Lab.Group's result as the lines of one group. Element 0 is the
                   ' OBR, then one OBX per entry in order, so result, comment and lot/expiry
                   ' become OBX 1, 2 and 3.
                   Dim obr = Lab.Group("Mononucleosis")
                   Assert.StartsWith("OBR|1|", obr(0))
                   Assert.Contains("|86308^Mononucleosis|", obr(0))
                   Assert.StartsWith("OBX|1|ST|69420-8^MONO||POSITIVE|||A|", obr(1))
                   Assert.StartsWith("OBX|2|TX|1102^Comment||seen by RN|", obr(2))
                   ' The lot and expiry boxes are joined into one text, for example "Lot: L1 -
                   ' Exp. Date: 12/2027".
                   Assert.StartsWith("OBX|3|TX|1103^Lot/Exp. Date||Lot: L1 - Exp. Date: 12/2027|", obr(3))
               End Sub)
    End Sub

    <Fact>
    Public Sub RSV_puts_its_code_and_specimen_in_the_OBR()
        Ui.Run(Sub()
                   Dim main = Lab.MainWindow()
                   Lab.Patient("0001")
                   Ui.Fire(main.ckbx12, "Click")
                   Dim f = Ui.Forms.frmRSV
                   f.boxLabCode.Text = "RSV77"
                   f.cbxResult.SelectedIndex = 0
                   ' Specimen index 2 is expected to read Nasal Wash and to appear as a field of
                   ' the OBR rather than as an OBX.
                   f.cbxSpecimen.SelectedIndex = 2
                   f.btnSave.PerformClick()
                   Ui.Fire(main.ckbx12, "Click")
                   Assert.Equal("POSITIVE", Ui.Forms.frmRSV.cbxResult.Text)
                   Assert.Equal("Nasal Wash", Ui.Forms.frmRSV.cbxSpecimen.Text)
                   Assert.Equal("RSV77", Ui.Forms.frmRSV.boxLabCode.Text)
                   Ui.Forms.frmRSV.btnCancel.PerformClick()
                   Dim obr = Lab.Group("RSV")
                   ' The lab code typed on the screen stands before "^" in the OBR's test field.
                   Assert.Contains("|RSV77^RSV|", obr(0))
                   Assert.Contains("|Nasal Wash|", obr(0))
                   Assert.StartsWith("OBX|1|ST|5876-8^RSV||POSITIVE|||A|", obr(1))
                   ' With no comment or lot typed, the group holds just the OBR and the one result
                   ' OBX.
                   Assert.Equal(2, obr.Length)
               End Sub)
    End Sub

    <Fact>
    Public Sub HCV_takes_the_code_of_the_ordered_lab_picked()
        Ui.Run(Sub()
                   Dim main = Lab.MainWindow()
                   Lab.Patient("0001")
                   ' Writes one ordered-lab entry as "code^name". Picking index 0 in the lab list
                   ' is expected to put LC9 in the code box and County Lab in the name.
                   frmLabImporter.Settings(10, 0) = "LC9^County Lab"
                   Ui.Fire(main.ckbx13, "Click")
                   Dim f = Ui.Forms.frmHCV
                   f.boxLabName.SelectedIndex = 0
                   Assert.Equal("LC9", f.boxLabCode.Text)
                   f.cbxResult.SelectedIndex = 0
                   f.btnSave.PerformClick()
                   Ui.Fire(main.ckbx13, "Click")
                   Assert.Equal("POSITIVE", Ui.Forms.frmHCV.cbxResult.Text)
                   Assert.Equal("County Lab", Ui.Forms.frmHCV.boxLabName.Text)
                   Ui.Forms.frmHCV.btnCancel.PerformClick()
                   Dim obr = Lab.Group("Hepatitis C")
                   Assert.Contains("|LC9^Hepatitis C|", obr(0))
                   Assert.StartsWith("OBX|1|ST|13955-0^HCV ANTIBODY||POSITIVE|||A|", obr(1))
               End Sub)
    End Sub

    <Fact>
    Public Sub HIV_starts_the_code_with_the_order_ID()
        Ui.Run(Sub()
                   Dim main = Lab.MainWindow()
                   Lab.Patient("0001")
                   ' The order ID typed on the main window seeds the HIV code box as "ORD5-". The
                   ' test appends "7", so the exported code is "ORD5-7".
                   main.boxOrderID.Text = "ORD5"
                   Ui.Fire(main.ckbx14, "Click")
                   Dim f = Ui.Forms.frmHIV
                   Assert.Equal("ORD5-", f.boxLabCode.Text)
                   f.boxLabCode.Text &= "7"
                   f.cbxResult.SelectedIndex = 0
                   f.btnSave.PerformClick()
                   Ui.Fire(main.ckbx14, "Click")
                   Assert.Equal("POSITIVE", Ui.Forms.frmHIV.cbxResult.Text)
                   Assert.Equal("ORD5-7", Ui.Forms.frmHIV.boxLabCode.Text)
                   Ui.Forms.frmHIV.btnCancel.PerformClick()
                   Dim obr = Lab.Group("HIV 1/2")
                   Assert.Contains("|ORD5-7^HIV 1/2|", obr(0))
                   Assert.StartsWith("OBX|1|ST|49580-4^HIV 1/2 ANTIBODY||POSITIVE|||A|", obr(1))
               End Sub)
    End Sub

    <Fact>
    Public Sub IFOB_cancelled_unsaved_stays_unticked_then_saved_positive_is_exported()
        Ui.Run(Sub()
                   Dim main = Lab.MainWindow()
                   Lab.Patient("0001")
                   Ui.Fire(main.ckbx24, "Click")
                   ' Cancelling before any save must leave the box unticked and re-enable the main
                   ' window. In the Mono case, by contrast, a saved result keeps the tick after
                   ' cancel.
                   Ui.Forms.frmiFOB.btnCancel.PerformClick()
                   Assert.False(main.ckbx24.Checked)
                   Assert.True(main.Enabled)
                   Ui.Fire(main.ckbx24, "Click")
                   Dim f = Ui.Forms.frmiFOB
                   f.cbxResult.SelectedIndex = 0
                   f.btnSave.PerformClick()
                   Ui.Fire(main.ckbx24, "Click")
                   Assert.Equal("POSITIVE", Ui.Forms.frmiFOB.cbxResult.Text)
                   Ui.Forms.frmiFOB.btnCancel.PerformClick()
                   Dim obr = Lab.Group("iFOB")
                   Assert.Contains("|82274^iFOB|", obr(0))
                   ' The test picks no specimen for iFOB, yet Stool is expected in the OBR.
                   Assert.Contains("|Stool|", obr(0))
                   Assert.StartsWith("OBX|1|ST|29771-3^iFOB||POSITIVE|||A|", obr(1))
               End Sub)
    End Sub

End Class
