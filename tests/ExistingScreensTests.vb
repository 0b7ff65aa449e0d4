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
                   ua.boxSG.Text = "1.020"
                   ua.boxpH.Text = "6.0"
                   ua.btnSave.PerformClick()
                   Assert.Equal("|Please enter all values.", Ui.Seen.Single().Replace("LabImporterPro", ""))
                   ua.boxURO.Text = "0.2"
                   ua.btnSave.PerformClick()

                   Ui.Fire(main.ckbx23, "Click")
                   Ui.Forms.frmFecalBlood.cbx1.SelectedIndex = 0
                   Ui.Forms.frmFecalBlood.cbx3.SelectedIndex = 2
                   Ui.Forms.frmFecalBlood.btnSave.PerformClick()

                   Ui.Fire(main.ckbx25, "Click")
                   Dim report = Ui.Forms.frmFreeTextReport
                   report.boxTitle.Text = "Spirometry"
                   Ui.Fire(report.boxFreeText, "DoubleClick")
                   Ui.Forms.frmLargeEdit.BoxEdit.Text = "FEV1 85%" & vbLf & "Normal study"
                   Ui.Forms.frmLargeEdit.btnClose.PerformClick()
                   report.btnSave.PerformClick()

                   Dim hl7 = Lab.Export()
                   Dim obr = hl7.Where(Function(l) l.StartsWith("OBR|")).Select(Function(l) l.Split("|"c)(4)).ToArray()
                   Assert.Equal({"81003^Urinalysis", "8227X^Fecal Occult Blood", "Report^Spirometry"}, obr)
                   Assert.Contains(hl7, Function(l) l.Contains("^GLUCOSE||NEGATIVE"))
                   Assert.Contains(hl7, Function(l) l.Contains("FEV1 85%"))
                   Assert.Equal(2, hl7.Count(Function(l) l.StartsWith("OBX|") AndAlso l.Contains("Card")))
               End Sub)
    End Sub

End Class
