' Cassette Drug Screen (frmDrugScreen1 with frmCustomCassette), Drug Screen (Custom) (frmDrugScreen2)
' and the LOINC helpers.
Public Class DrugScreenTests

    ' The OBX lines of the HL7 file, up to the flag (OBX-8).
    Private Shared Function Obx(ByVal hl7 As String()) As String()
        ' Cutting each line at nine fields keeps OBX-1 to OBX-8, so expected strings can stop at
        ' the flag and ignore the later fields.
        Return hl7.Where(Function(l) l.StartsWith("OBX|")).Select(Function(l) String.Join("|", l.Split("|"c).Take(9))).ToArray()
    End Function

    <Fact>
    Public Sub Cassette_results_are_saved_reopened_and_exported()
        Ui.Run(Sub()
                   Dim main = Lab.MainWindow()
                   Lab.Patient("0001")
                   ' ckbx0 opens the cassette screen, whose standard first row is AMP.
                   Ui.Fire(main.ckbx0, "Click")
                   Dim f = Ui.Forms.frmDrugScreen1
                   Assert.False(main.Enabled)
                   Assert.Equal("AMP", f.lblDrug0.Text)
                   f.cbxDrug0.SelectedIndex = 0
                   ' As on the cup, index 0 is POSITIVE and index 2 is NOT USED; the rest stay
                   ' NEGATIVE.
                   f.cbxDrug1.SelectedIndex = 2
                   f.boxComment.Text = "seen"
                   f.btnSave.PerformClick()
                   Assert.True(main.ckbx0.Checked)
                   Assert.True(main.Enabled)

                   Ui.Fire(main.ckbx0, "Click")
                   f = Ui.Forms.frmDrugScreen1
                   Assert.Equal({"POSITIVE", "NOT USED", "NEGATIVE"}, {f.cbxDrug0.Text, f.cbxDrug1.Text, f.cbxDrug2.Text})
                   Assert.Equal("seen", f.boxComment.Text)
                   f.btnCancel.PerformClick()
                   Assert.True(main.ckbx0.Checked)

                   Dim hl7 = Lab.Export()
                   Assert.Contains(hl7, Function(l) l.StartsWith("OBR|1|") AndAlso l.Contains("|80305^Cassette Drug Screen|"))
                   Dim results = Obx(hl7)
                   Assert.Equal("OBX|1|ST|00101^Amphetamine||POSITIVE||Negative|A", results(0))
                   ' Row 2 is not used and is left out, so Benzodiazepines closes up to set 2 and
                   ' ID 00102.
                   Assert.Equal("OBX|2|ST|00102^Benzodiazepines||NEGATIVE||Negative|N", results(1))
                   Assert.DoesNotContain(results, Function(l) l.Contains("Barbiturates"))
                   ' The comment is the twelfth result, with empty units, range and flag.
                   Assert.Equal("OBX|12|TX|00112^Comment||seen|||", results(11))
               End Sub)
    End Sub

    <Fact>
    Public Sub Custom_cassette_fills_LOINC_refuses_a_bad_one_and_switches_the_screen()
        Ui.Run(Sub()
                   Dim main = Lab.MainWindow()
                   Lab.Patient("0001")
                   Ui.Fire(main.ckbx0, "Click")
                   Dim f = Ui.Forms.frmDrugScreen1
                   Dim filled As String() = Nothing
                   ' The setup is filled after the modal check has returned, so that the message
                   ' box it raises can be answered.
                   Ui.OnModal = Sub(m)
                                    ' The handler removes itself first, so the message box raised
                                    ' later by the bad code is not taken for the setup.
                                    Ui.OnModal = Nothing
                                    m.BeginInvoke(New MethodInvoker(
                                        Sub()
                                            Dim c = DirectCast(m, frmCustomCassette)
                                            c.boxDrug0.Text = "coc"
                                            ' Lower-case coc is still recognised: leaving the box
                                            ' fills in code 14314-9 and the long name Cocaine.
                                            Ui.Fire(c.boxDrug0, "Leave")
                                            c.boxDrug1.Text = "xyz"
                                            ' xyz is unknown, so nothing is filled in for it.
                                            Ui.Fire(c.boxDrug1, "Leave")
                                            c.boxLOINC1.Text = "12345-6"
                                            Ui.Fire(c.boxLOINC1, "Leave")
                                            ' This is read inside the posted call, before Save
                                            ' closes the setup; 12345-6 has already been cleared
                                            ' by the check.
                                            filled = {c.boxLOINC0.Text, c.boxLong0.Text, c.boxLOINC1.Text}
                                            c.btnSave.PerformClick()
                                        End Sub))
                                End Sub
                   ' The custom setup is modal, so this returns only after the posted code has
                   ' clicked Save.
                   f.btnCustomSetup.PerformClick()
                   Assert.Equal({"14314-9", "Cocaine", ""}, filled)
                   Assert.Contains(Ui.Seen, Function(s) s.StartsWith("Invalid LOINC Code|12345-6"))
                   Assert.True(f.rbtnCustom.Checked)
                   ' The labels show the names as typed, not the long names; the third row is
                   ' empty and its result box is disabled.
                   Assert.Equal({"coc", "xyz", ""}, {f.lblDrug0.Text, f.lblDrug1.Text, f.lblDrug2.Text})
                   Assert.False(f.cbxDrug2.Enabled)
                   f.cbxDrug0.SelectedIndex = 0
                   f.btnSave.PerformClick()

                   Ui.Fire(main.ckbx0, "Click")
                   Assert.True(Ui.Forms.frmDrugScreen1.rbtnCustom.Checked)
                   ' Back on the standard cassette, the rows the custom one lacked are NEGATIVE again.
                   Ui.Forms.frmDrugScreen1.rbtnStandard.Checked = True
                   Assert.Equal("NEGATIVE", Ui.Forms.frmDrugScreen1.cbxDrug2.Text)
                   Ui.Forms.frmDrugScreen1.btnCancel.PerformClick()
                   Dim results = Obx(Lab.Export())
                   ' There are only two results. Cocaine uses its code as the ID with the long
                   ' name, while xyz keeps the numbered ID and its typed name.
                   Assert.Equal({"OBX|1|ST|14314-9^Cocaine||POSITIVE||Negative|A", "OBX|2|ST|00102^xyz||NEGATIVE||Negative|N"}, results)
               End Sub)
    End Sub

    <Fact>
    Public Sub Custom_drug_screen_results_are_saved_reopened_and_exported()
        Ui.Run(Sub()
                   Dim main = Lab.MainWindow()
                   Lab.Patient("0002")
                   ' Cancel without a saved file leaves the test unticked.
                   Ui.Fire(main.ckbx2, "Click")
                   Ui.Forms.frmDrugScreen2.btnCancel.PerformClick()
                   Assert.False(main.ckbx2.Checked)

                   Ui.Fire(main.ckbx2, "Click")
                   Dim f = Ui.Forms.frmDrugScreen2
                   f.boxDrug0.Text = "ETG"
                   f.cbxDrug0.SelectedIndex = 0
                   f.boxDrug1.Text = "FEN"
                   ' On this screen index 1 is NEGATIVE. KET is left unset and comes back NOT
                   ' USED, so it is not exported.
                   f.cbxDrug1.SelectedIndex = 1
                   f.boxDrug2.Text = "KET"
                   f.btnSave.PerformClick()
                   Assert.True(main.ckbx2.Checked)

                   Ui.Fire(main.ckbx2, "Click")
                   f = Ui.Forms.frmDrugScreen2
                   Assert.Equal({"ETG", "FEN", "KET"}, {f.boxDrug0.Text, f.boxDrug1.Text, f.boxDrug2.Text})
                   Assert.Equal({"POSITIVE", "NEGATIVE", "NOT USED"}, {f.cbxDrug0.Text, f.cbxDrug1.Text, f.cbxDrug2.Text})
                   f.btnCancel.PerformClick()
                   Assert.True(main.ckbx2.Checked)

                   Dim hl7 = Lab.Export()
                   Assert.Contains(hl7, Function(l) l.StartsWith("OBR|1|") AndAlso l.Contains("|80305^Custom Drug Screen|"))
                   Assert.Equal({"OBX|1|ST|02101^ETG||POSITIVE||Negative|A", "OBX|2|ST|02102^FEN||NEGATIVE||Negative|N"}, Obx(hl7))
               End Sub)
    End Sub

    <Fact>
    Public Sub LOINC_check_digit_and_abbreviation_table()
        Ui.Run(Sub()
                   Ui.NewFolder()
                   ' A valid code comes back unchanged, and an empty one comes back empty with no
                   ' message.
                   Assert.Equal("19261-7", LOINC.CheckLOINC("19261-7"))
                   Assert.Equal("", LOINC.CheckLOINC(""))
                   Assert.Empty(Ui.Seen)
                   ' A wrong check digit and a code with no digit part both come back empty, each
                   ' raising one message.
                   Assert.Equal("", LOINC.CheckLOINC("19261-8"))
                   Assert.Equal("", LOINC.CheckLOINC("19261"))
                   Assert.Equal(2, Ui.Seen.Count)
                   ' A known drug without a certain code gets its long name only.
                   Assert.Equal({"", "Barbiturates"}, {LOINC.AutoLOINC("BAR"), LOINC.AutoLongDrugName("BAR")})
                   ' THC gets its code, while an unknown abbreviation gets neither a code nor a
                   ' name.
                   Assert.Equal("18282-4", LOINC.AutoLOINC("THC"))
                   Assert.Equal({"", ""}, {LOINC.AutoLOINC("XYZ"), LOINC.AutoLongDrugName("XYZ")})
               End Sub)
    End Sub

End Class
