' iCup Drug Screen (frmDrugScreen3) and its custom cup (frmCustomiCup): results saved, the screen
' reopened, the export.
Public Class DrugScreen3Tests

    <Fact>
    Public Sub Standard_cup_positive_negative_and_not_used_are_kept_and_exported()
        Ui.Run(Sub()
                   Dim main = Lab.MainWindow()
                   ' Row 1 of the lot table holds the cup's lots as lot/expiry column pairs.
                   ' Columns 2 and 3 are the second pair, which the screen lists at index 1, the
                   ' index picked further down.
                   frmLabImporter.LotExp(1, 2) = "CUP2"
                   frmLabImporter.LotExp(1, 3) = "06/30/2027"
                   Lab.Patient("0001")
                   Ui.Fire(main.ckbx1, "Click")
                   Dim f = Ui.Forms.frmDrugScreen3
                   Assert.False(main.Enabled)
                   ' Index 0 is POSITIVE and index 2 is NOT USED; rows left untouched stay
                   ' NEGATIVE, as the reopened screen shows.
                   f.cbxDrug0.SelectedIndex = 0
                   f.cbxDrug1.SelectedIndex = 2
                   ' Index 5 of the validity list gives FAIL, and index 2 of an adulterant row
                   ' gives LOW.
                   f.cbxPassFail.SelectedIndex = 5
                   f.cbxA0.SelectedIndex = 2
                   f.cbxA1.SelectedIndex = 6
                   f.boxLot.SelectedIndex = 1
                   f.boxComment.Text = "warm"
                   f.btnSave.PerformClick()
                   Assert.True(main.ckbx1.Checked)
                   Assert.True(main.Enabled)

                   Ui.Fire(main.ckbx1, "Click")
                   f = Ui.Forms.frmDrugScreen3
                   Assert.Equal("POSITIVE", f.cbxDrug0.Text)
                   Assert.Equal("NOT USED", f.cbxDrug1.Text)
                   Assert.Equal("NEGATIVE", f.cbxDrug2.Text)
                   Assert.Equal("FAIL", f.cbxPassFail.Text)
                   Assert.Equal("LOW", f.cbxA0.Text)
                   ' The expiry date follows the chosen lot.
                   Assert.Equal("06/30/2027", f.boxExp.Text)
                   f.btnCancel.PerformClick()
                   Assert.True(main.ckbx1.Checked)

                   Dim obr = Lab.Group("iCup Drug Screen")
                   Assert.Contains("|80305^iCup Drug Screen|", obr(0))
                   ' FAIL and POSITIVE are flagged A, while LOW is flagged L against the
                   ' Pass/Normal range.
                   Assert.StartsWith("OBX|1|ST|01101^Specimen Validity||FAIL||Pass/Normal|A|", obr(1))
                   Assert.StartsWith("OBX|2|ST|01102^Amphetamine||POSITIVE||Negative|A|", obr(2))
                   ' The NOT USED row is dropped and the numbering closes up: Buprenorphine takes
                   ' set 3 and ID 01103. The last two digits of the ID follow the set number, as
                   ' 01119 and 01123 do further on.
                   Assert.StartsWith("OBX|3|ST|01103^Buprenorphine||NEGATIVE||Negative|N|", obr(3))
                   Assert.DoesNotContain(obr, Function(l) l.Contains("Barbiturates") Or l.Contains("Nitrite"))
                   Assert.StartsWith("OBX|19|ST|01119^Creatinine||LOW||Pass/Normal|L|", obr(19))
                   Assert.StartsWith("OBX|23|TX|01123^Comment||warm|", obr(23))
                   Assert.StartsWith("OBX|24|TX|01124^Lot/Exp. Date||Lot: CUP2 - Exp. Date: 06/30/2027|", obr(24))
               End Sub)
    End Sub

    <Fact>
    Public Sub Custom_cup_typed_with_LOINC_switches_the_screen_and_its_result_IDs()
        Ui.Run(Sub()
                   Dim main = Lab.MainWindow()
                   Lab.Patient("0001")
                   Ui.Fire(main.ckbx1, "Click")
                   Dim f = Ui.Forms.frmDrugScreen3
                   ' The setup is modal: it is filled once it is open, after the watcher's tick.
                   Dim started = False
                   Ui.OnModal = Sub(m)
                                    ' Only the first frmCustomiCup is filled; any other modal
                                    ' window, such as the invalid-code message, passes through
                                    ' untouched.
                                    If started Or Not TypeOf m Is frmCustomiCup Then Return
                                    started = True
                                    ' BeginInvoke queues the fill on the setup's own message loop,
                                    ' so it runs while the dialog is showing rather than before
                                    ' ShowDialog starts.
                                    m.BeginInvoke(New MethodInvoker(Sub()
                                                      Dim c As frmCustomiCup = m
                                                      c.boxDrug0.Text = "AMP"
                                                      ' Leaving the name box with a known abbreviation
                                                      ' fills in its LOINC code and long name, so AMP is
                                                      ' exported as 19261-7^Amphetamine.
                                                      Ui.Fire(c.boxDrug0, "Leave")
                                                      c.boxDrug1.Text = "ZZZ"
                                                      c.boxLOINC1.Text = "19261-8"
                                                      ' 19261-8 fails the check digit, so it is cleared
                                                      ' with a message and ZZZ is stored with no code, as
                                                      ' the second line of the CustomiCup file shows.
                                                      Ui.Fire(c.boxLOINC1, "Leave")
                                                      c.boxA0.Text = "Nitrite"
                                                      c.btnSave.PerformClick()
                                                  End Sub))
                                End Sub
                   ' No custom cup yet: choosing Custom opens its setup, whose Save switches the screen.
                   f.rbtnCustom.Checked = True
                   Assert.Contains(Ui.Seen, Function(s) s.StartsWith("Invalid LOINC Code|19261-8"))
                   Assert.Equal("|ZZZ||", File.ReadAllLines("CustomiCup")(1))
                   Assert.True(f.rbtnCustom.Checked)
                   Assert.Equal("AMP", f.lblDrug0.Text)
                   Assert.Equal("Nitrite", f.lblA0.Text)
                   ' Rows that the custom cup does not define are disabled.
                   Assert.False(f.cbxDrug2.Enabled)
                   f.cbxDrug0.SelectedIndex = 0
                   f.btnSave.PerformClick()

                   Ui.Fire(main.ckbx1, "Click")
                   f = Ui.Forms.frmDrugScreen3
                   Assert.True(f.rbtnCustom.Checked)
                   Assert.Equal("ZZZ", f.lblDrug1.Text)
                   Assert.Equal("POSITIVE", f.cbxDrug0.Text)
                   ' Going back to Standard refills the rows the custom cup lacked with their
                   ' defaults.
                   f.rbtnStandard.Checked = True
                   Assert.Equal({"NEGATIVE", "NORMAL"}, {f.cbxDrug2.Text, f.cbxA1.Text})
                   ' Cancel keeps the result that was saved with the custom cup.
                   f.btnCancel.PerformClick()

                   Dim obr = Lab.Group("iCup Drug Screen")
                   ' Five lines: the OBR, specimen validity at its default PASS, and the three
                   ' custom rows. A row with a code uses the code as its ID; an unknown name like
                   ' ZZZ keeps the numbered ID.
                   Assert.Equal(5, obr.Length)
                   Assert.StartsWith("OBX|1|ST|01101^Specimen Validity||PASS||Pass/Normal|N|", obr(1))
                   Assert.StartsWith("OBX|2|ST|19261-7^Amphetamine||POSITIVE||Negative|A|", obr(2))
                   Assert.StartsWith("OBX|3|ST|01103^ZZZ||NEGATIVE||Negative|N|", obr(3))
                   Assert.StartsWith("OBX|4|ST|01104^Nitrite||NORMAL||Pass/Normal|N|", obr(4))
               End Sub)
    End Sub

End Class
