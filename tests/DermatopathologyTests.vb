' Dermatopathology: an entry saved (one section through frmLargeEdit), reopened and exported;
' a missing required field; a section emptied later.
Public Class DermatopathologyTests

    <Fact>
    Public Sub Specimen_is_kept_and_exported_in_the_export_order()
        Ui.Run(Sub()
                   Dim main = Lab.MainWindow()
                   Lab.Patient("0001")
                   ' An order ID typed before opening is offered as the prefix of the lab code,
                   ' which the test then completes to ORD55-7.
                   main.boxOrderID.Text = "ORD55"
                   Ui.Fire(main.ckbx28, "Click")
                   Dim f = Ui.Forms.frmDermatopathology
                   ' The main window stays disabled while the entry screen is open.
                   Assert.False(main.Enabled)
                   Assert.Equal("ORD55-", f.boxLabCode.Text)
                   f.boxLabCode.Text = "ORD55-7"
                   f.boxSpecimenNumber.Text = "S26-1234"
                   f.boxSite.Text = "Left forearm"
                   f.boxICD9.Text = "216.5"
                   ' The measurement is written into the Gross Description sentence, and the
                   ' shrinkage note follows it, as the expected lines show.
                   f.boxMeasurement.Text = "6"
                   ' Multi-line fields are exported as one result per line; lines after the first
                   ' keep the section's code but take - as their name.
                   f.boxClinical.Text = "Pigmented lesion" & vbLf & "Rule out melanoma"
                   f.boxMicroDescription.Text = "Nests of melanocytes" & vbLf & "No atypia"
                   ' Double-click opens the large editor for this box; Section 1 is the value it
                   ' reports for Diagnosis, and Close copies the edited text back.
                   Ui.Fire(f.boxDiagnosis, "DoubleClick")
                   Assert.Equal(1, Ui.Forms.frmLargeEdit.Section)
                   Ui.Forms.frmLargeEdit.BoxEdit.Text = "Compound nevus" & vbLf & "Benign"
                   Ui.Forms.frmLargeEdit.btnClose.PerformClick()
                   f.btnSave.PerformClick()
                   Assert.True(main.ckbx28.Checked)
                   ' No comment was typed, so no Comment.txt is left in the temp folder.
                   Assert.False(File.Exists("TempFiles0/Comment.txt"))

                   Ui.Fire(main.ckbx28, "Click")
                   f = Ui.Forms.frmDermatopathology
                   Assert.Equal("Left forearm", f.boxSite.Text)
                   ' Reopening keeps the typed code rather than rebuilding it from the order ID.
                   Assert.Equal("ORD55-7", f.boxLabCode.Text)
                   Assert.Equal("Compound nevus" & vbLf & "Benign", f.boxDiagnosis.Text)
                   f.btnCancel.PerformClick()
                   Assert.True(main.ckbx28.Checked)

                   Dim hl7 = Lab.Export()
                   Dim obr = Array.FindIndex(hl7, Function(l) l.StartsWith("OBR|"))
                   Assert.Contains("|ORD55-7^Dermatopathology|", hl7(obr))
                   Assert.Contains("|Left forearm|", hl7(obr))
                   ' Each line is cut to its first six fields so that only ID, name and value are
                   ' compared; the NTE has fewer fields and stays whole.
                   Dim rest = hl7.Skip(obr + 1).Select(Function(l) String.Join("|", l.Split("|"c).Take(6))).ToArray()
                   ' The export order differs from the screen: ICD 9 sits between clinical
                   ' information and diagnosis. The NTE takes no set number, so Micro Description
                   ' continues at 9.
                   Assert.Equal({"OBX|1|ST|65754-4^Specimin Number||S26-1234",
                                 "OBX|2|TX|22633-2^Site||Left forearm",
                                 "OBX|3|TX|22636-5^Clinical Information||Pigmented lesion",
                                 "OBX|4|TX|22636-5^-||Rule out melanoma",
                                 "OBX|5|TX|2805^ICD 9 Code||216.5",
                                 "OBX|6|TX|22637-3^Diagnosis||Compound nevus",
                                 "OBX|7|TX|22637-3^-||Benign",
                                 "OBX|8|TX|2808^Gross Description||Skin received in formalin measuring 6 mm",
                                 "NTE|||Due to loss of elastic tension and to formalin shrinkage, measurements may be less than those taken before the surgical procedure",
                                 "OBX|9|TX|22635-7^Micro Description||Nests of melanocytes",
                                 "OBX|10|TX|22635-7^-||No atypia"}, rest)
               End Sub)
    End Sub

    <Fact>
    Public Sub Entry_without_site_is_refused_and_Cancel_leaves_the_test_unchecked()
        Ui.Run(Sub()
                   Dim main = Lab.MainWindow()
                   Ui.Fire(main.ckbx28, "Click")
                   Dim f = Ui.Forms.frmDermatopathology
                   ' With no patient loaded, the site box is shown yellow as required.
                   Assert.Equal(Drawing.Color.Yellow, f.boxSite.BackColor)
                   f.boxSpecimenNumber.Text = "S1"
                   ' Save without a site is refused and no .tmp file is written, so Cancel then
                   ' leaves the box unticked.
                   f.btnSave.PerformClick()
                   Assert.Contains("No Site|Please enter the site", Ui.Seen)
                   Assert.False(File.Exists("TempFiles0/Dermatopathology.tmp"))
                   f.btnCancel.PerformClick()
                   Assert.False(main.ckbx28.Checked)
                   Assert.True(main.Enabled)
               End Sub)
    End Sub

    <Fact>
    Public Sub Section_emptied_on_a_later_save_is_no_longer_exported()
        Ui.Run(Sub()
                   Dim main = Lab.MainWindow()
                   Lab.Patient("0001")
                   Ui.Fire(main.ckbx28, "Click")
                   Dim f = Ui.Forms.frmDermatopathology
                   f.boxSpecimenNumber.Text = "S1"
                   f.boxSite.Text = "Back"
                   f.boxComment.Text = "old note"
                   f.btnSave.PerformClick()
                   Ui.Fire(main.ckbx28, "Click")
                   ' The second save empties the comment, and the export must not fall back on the
                   ' comment from the first save.
                   Ui.Forms.frmDermatopathology.boxComment.Text = ""
                   Ui.Forms.frmDermatopathology.btnSave.PerformClick()
                   Dim hl7 = Lab.Export()
                   Assert.DoesNotContain(hl7, Function(l) l.Contains("old note"))
                   ' With no order ID or code typed, the single OBR carries 88305 as its code.
                   Assert.Contains("|88305^Dermatopathology|", hl7.Single(Function(l) l.StartsWith("OBR|")))
               End Sub)
    End Sub

End Class
