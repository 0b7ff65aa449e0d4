' Urinalysis, Fecal Occult Blood and Free Text Report: the screens the program had, now reached
' from the main window and exported.
Public Class ExistingScreensTests

    <Fact>
    Public Sub Urinalysis_fecal_blood_and_a_free_text_report_are_exported()
        Ui.Run(Sub()
                   Dim main = Lab.MainWindow()
                   Lab.Patient("0001")
                   Ui.Fire(main.ckbx3, "Click")
                   Dim ua = Ui.Forms.frmUrinalysis1
                   ' Index 1 of the qualifier list turns 1.020 into <=1.020, which is exported
                   ' with the flag L against 1.001-1.035.
                   ua.boxSG.Text = "1.020"
                   ua.cbxSG.SelectedIndex = 1
                   ua.boxpH.Text = "6.0"
                   ' URO is still empty, so Save is refused with one message; the title is removed
                   ' so that only the text is compared.
                   ua.btnSave.PerformClick()
                   Assert.Equal("|Please enter all values.", Ui.Seen.Single().Replace("LabImporterPro", ""))
                   ua.boxURO.Text = "0.2"
                   ' With URO filled in, the second Save goes through.
                   ua.btnSave.PerformClick()

                   Ui.Fire(main.ckbx23, "Click")
                   Ui.Forms.frmFecalBlood.cbx1.SelectedIndex = 0
                   Ui.Forms.frmFecalBlood.cbx3.SelectedIndex = 2
                   ' The export is later expected to hold exactly two Card results.
                   Ui.Forms.frmFecalBlood.btnSave.PerformClick()

                   Ui.Fire(main.ckbx25, "Click")
                   Dim report = Ui.Forms.frmFreeTextReport
                   ' The title becomes the name in the report's OBR, as Report^Spirometry.
                   report.boxTitle.Text = "Spirometry"
                   Ui.Fire(report.boxFreeText, "DoubleClick")
                   Ui.Forms.frmLargeEdit.BoxEdit.Text = "FEV1 85%" & vbLf & "Normal study"
                   Ui.Forms.frmLargeEdit.btnClose.PerformClick()
                   report.btnSave.PerformClick()

                   Dim hl7 = Lab.Export()
                   ' Field 4 of each OBR is code^name, and the three screens must appear in this
                   ' order.
                   Dim obr = hl7.Where(Function(l) l.StartsWith("OBR|")).Select(Function(l) l.Split("|"c)(4)).ToArray()
                   Assert.Equal({"81003^Urinalysis", "8227X^Fecal Occult Blood", "Report^Spirometry"}, obr)
                   ' Glucose was never set and is exported at its default, NEGATIVE.
                   Assert.Contains(hl7, Function(l) l.Contains("^GLUCOSE||NEGATIVE"))
                   Assert.Contains(hl7, Function(l) l.Contains("^SPECIFIC GRAVITY||<=1.020||1.001-1.035|L|"))
                   Assert.Contains(hl7, Function(l) l.Contains("FEV1 85%"))
                   Assert.Equal(2, hl7.Count(Function(l) l.StartsWith("OBX|") AndAlso l.Contains("Card")))
               End Sub)
    End Sub

    <Fact>
    Public Sub Protime_refuses_a_number_with_two_points_and_keeps_a_comment_of_several_lines()
        Ui.Run(Sub()
                   Dim main = Lab.MainWindow()
                   Lab.Patient("0001")
                   Ui.Fire(main.ckbx6, "Click")
                   Dim pt = Ui.Forms.frmProtime1
                   ' A number with two points counts as missing: Save shows the all-values message
                   ' and writes no .tmp file.
                   pt.boxPT.Text = "12.5.1"
                   pt.boxINR.Text = "1.1"
                   pt.btnSave.PerformClick()
                   Assert.Equal("|Please enter all values.", Ui.Seen.Last().Replace("LabImporterPro", ""))
                   Assert.False(File.Exists("TempFiles0/Protime1.tmp"))
                   pt.boxPT.Text = "12.5"
                   ' The line break in the comment is stored as a space, both on the reopened
                   ' screen and in the export.
                   pt.boxComment.Text = "On warfarin" & vbLf & "recheck in 2 weeks"
                   pt.btnSave.PerformClick()
                   Ui.Fire(main.ckbx6, "Click")
                   Assert.Equal("On warfarin recheck in 2 weeks", Ui.Forms.frmProtime1.boxComment.Text)
                   Ui.Forms.frmProtime1.btnCancel.PerformClick()
                   Assert.Contains(Lab.Group("Prothrombin Time"), Function(l) l.Contains("||On warfarin recheck in 2 weeks||"))
               End Sub)
    End Sub

    <Fact>
    Public Sub A_lab_listed_after_an_empty_slot_gives_its_own_code()
        Ui.Run(Sub()
                   Dim main = Lab.MainWindow()
                   ' Slot 0 of the ordered labs is left empty, and slot 1 holds code^name.
                   frmLabImporter.Settings(10, 1) = "LAB2^Second Lab"
                   main.ListOrderedLabsToolStripMenuItem.PerformClick()
                   ' The list shows the empty slot as a blank line before Second Lab.
                   Assert.EndsWith(vbCrLf & vbCrLf & "Second Lab.", Ui.Seen.Single())
                   Ui.Fire(main.ckbx3, "Click")
                   ' Each screen's lab list skips the empty slot, so index 0 is Second Lab and its
                   ' code LAB2 is filled in.
                   Ui.Forms.frmUrinalysis1.boxLabName.SelectedIndex = 0
                   Assert.Equal("LAB2", Ui.Forms.frmUrinalysis1.boxLabCode.Text)
                   Ui.Forms.frmUrinalysis1.btnCancel.PerformClick()
                   Ui.Fire(main.ckbx5, "Click")
                   Ui.Forms.frmInfluenza.boxLabName.SelectedIndex = 0
                   Assert.Equal("LAB2", Ui.Forms.frmInfluenza.boxLabCode.Text)
                   Ui.Forms.frmInfluenza.btnCancel.PerformClick()
                   Ui.Fire(main.ckbx25, "Click")
                   Ui.Forms.frmFreeTextReport.boxLabName.SelectedIndex = 0
                   Assert.Equal("LAB2", Ui.Forms.frmFreeTextReport.boxLabCode.Text)
               End Sub)
    End Sub

End Class
