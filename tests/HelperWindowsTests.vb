' Printing (CUPS with its cups-pdf printer, set up by stubs/printer.sh), the three lots of a row, Clean Up,
' Manage Patients.txt and Update Lab Codes in Previous Result.
Public Class HelperWindowsTests

    ''' <summary>Runs the action, then waits for the PDF that cups-pdf writes ($HOME/PDF) and returns its text.</summary>
    Private Function Printed(ByVal print As Action) As String
        ' cups-pdf writes into $HOME/PDF. The folder is created so that the listings below cannot
        ' fail, and the files already there are noted so the new one can be told apart.
        Dim folder = Path.Combine(Environment.GetEnvironmentVariable("HOME"), "PDF")
        Directory.CreateDirectory(folder)
        Dim before = Directory.GetFiles(folder)
        print()
        ' Up to 60 polls are made half a second apart, thirty seconds in all, and the first new
        ' file is taken.
        For i = 1 To 60
            Threading.Thread.Sleep(500)
            Dim made = Directory.GetFiles(folder).Except(before).FirstOrDefault()
            If made IsNot Nothing Then
                ' A further half second lets the writer finish. If pdftotext still gets no text,
                ' the file is taken as incomplete and polling goes on.
                Threading.Thread.Sleep(500)
                ' -layout keeps the page layout, and - sends the text to standard output. The
                ' output is read whole before waiting for exit, so a full pipe cannot stall the
                ' child process.
                Dim p = Process.Start(New ProcessStartInfo("pdftotext", "-layout """ & made & """ -") With {.UseShellExecute = False, .RedirectStandardOutput = True})
                Dim text = p.StandardOutput.ReadToEnd()
                p.WaitForExit()
                ' Ligatures (the fl of Influenza) back to plain letters.
                If text <> "" Then Return text.Normalize(System.Text.NormalizationForm.FormKC)
            End If
        Next
        ' No readable PDF after thirty seconds fails the test.
        Throw New TimeoutException("no PDF in " & folder)
    End Function

    <Fact>
    Public Sub Print_Result_on_Influenza_comes_out_as_a_PDF_and_About_asks_for_the_insert()
        Ui.Run(Sub()
                   Dim main = Lab.MainWindow()
                   Lab.Patient("0001")
                   Ui.Fire(main.ckbx5, "Click")
                   Dim f = Ui.Forms.frmInfluenza
                   f.cbxA.SelectedIndex = 0
                   ' The print goes through without any message, and the screen stays open.
                   Dim text = Printed(Sub() f.btnPrintResult.PerformClick())
                   Assert.Contains("ID:0001 - JOHN IMAGINARY", text)
                   Assert.Contains("Influenza A: POSITIVE", text)
                   Assert.Contains("Influenza B: NEGATIVE", text)
                   Assert.Empty(Ui.Seen)
                   Assert.True(f.Visible)
                   ' About looks for Influenza.pdf and, finding none, reports File Not Found.
                   f.AboutToolStripMenuItem.PerformClick()
                   Assert.Equal("File Not Found - Influenza.pdf", Ui.Seen.Single().Split("|"c)(0))
               End Sub)
    End Sub

    <Fact>
    Public Sub An_unknown_printer_is_reported_and_the_screen_goes_on()
        Ui.Run(Sub()
                   Dim main = Lab.MainWindow()
                   ' Settings(8, 6) holds the printer name. An unknown one is reported, and
                   ' nothing stops the screen.
                   frmLabImporter.Settings(8, 6) = "NoSuchPrinter"
                   Ui.Fire(main.ckbx5, "Click")
                   Ui.Forms.frmInfluenza.btnPrintResult.PerformClick()
                   ' Pump lets the queued message box appear before Seen is checked.
                   Ui.Pump()
                   Assert.Equal("Printer Not Found", Ui.Seen.Single().Split("|"c)(0))
                   Assert.True(Ui.Forms.frmInfluenza.Visible)
                   ' Save still works after the failed print and ticks the box.
                   Ui.Forms.frmInfluenza.btnSave.PerformClick()
                   Assert.True(main.ckbx5.Checked)
               End Sub)
    End Sub

    <Fact>
    Public Sub Three_lots_entered_for_a_row_are_saved_and_offered_by_its_screen()
        Ui.Run(Sub()
                   Dim main = Lab.MainWindow()
                   main.LotAndExpDateToolStripMenuItem.PerformClick()
                   Dim lots = Ui.Forms.frmLotExp
                   ' Double-clicking a row opens the three-lot entry for it; row 5 is Influenza
                   ' A/B, which is the entry's title.
                   Ui.Fire(lots.boxLot5, "DoubleClick")
                   Dim entry = Ui.Forms.frmLotExpEntry
                   Assert.Equal("Influenza A/B", entry.Text)
                   entry.boxLot1.Text = "FLU111" : entry.boxExp1.Text = "01/31/2027"
                   entry.boxLot2.Text = "FLU222" : entry.boxExp2.Text = "02/28/2027"
                   entry.boxLot3.Text = "FLU333" : entry.boxExp3.Text = "03/31/2027"
                   entry.btnSave.PerformClick()
                   ' Only the first lot shows in the row's box.
                   Assert.Equal("FLU111", lots.boxLot5.Text)
                   lots.btnSave.PerformClick()
                   ' The row's line in LotExpPro.sli (index 5, counting from 0) holds three
                   ' lot|expiry pairs.
                   Assert.Equal("FLU111|01/31/2027|FLU222|02/28/2027|FLU333|03/31/2027", File.ReadAllLines("LotExpPro.sli")(5))
                   Ui.Fire(main.ckbx5, "Click")
                   Dim f = Ui.Forms.frmInfluenza
                   ' The screen offers all three lots, and choosing the third brings its own
                   ' expiry.
                   Assert.Equal({"FLU111", "FLU222", "FLU333"}, f.boxLot.Items.Cast(Of String)().ToArray())
                   f.boxLot.SelectedIndex = 2
                   Assert.Equal("03/31/2027", f.boxExp.Text)
                   f.btnCancel.PerformClick()
               End Sub)
    End Sub

    <Fact>
    Public Sub Clean_Up_hides_and_shows_labs_and_the_choice_survives_a_restart()
        Ui.Run(Sub()
                   Dim main = Lab.MainWindow()
                   main.CleanUpToolStripMenuItem.PerformClick()
                   Dim c = Ui.Forms.frmCleanUp
                   ' The index is reused in the later passes, so the list order must be the same
                   ' after a restart.
                   Dim flu = c.clbLabs.Items.IndexOf("Influenza A/B")
                   Assert.True(c.clbLabs.GetItemChecked(flu))
                   c.clbLabs.SetItemChecked(flu, False)
                   c.btnSave.PerformClick()
                   ' Unticking hides only that lab's box on the main window.
                   Assert.False(main.ckbx5.Visible)
                   Assert.True(main.ckbx6.Visible)

                   ' After a restart the lab is still hidden, so the choice was stored and not
                   ' just held in memory.
                   main = Lab.Restart()
                   Assert.False(main.ckbx5.Visible)
                   Assert.True(main.ckbx6.Visible)

                   main.CleanUpToolStripMenuItem.PerformClick()
                   c = Ui.Forms.frmCleanUp
                   Assert.False(c.clbLabs.GetItemChecked(flu))
                   c.clbLabs.SetItemChecked(flu, True)
                   c.btnSave.PerformClick()
                   Assert.True(main.ckbx5.Visible)

                   ' With no lab left, the main window asks again.
                   main.CleanUpToolStripMenuItem.PerformClick()
                   c = Ui.Forms.frmCleanUp
                   For i = 0 To c.clbLabs.Items.Count - 1
                       c.clbLabs.SetItemChecked(i, False)
                   Next
                   ' Saving with every lab unticked is not accepted: a new Clean Up window is
                   ' opened in place of the closed one.
                   c.btnSave.PerformClick()
                   Assert.True(Ui.Forms.frmCleanUp.Visible)
                   Assert.NotSame(c, Ui.Forms.frmCleanUp)
               End Sub)
    End Sub

    <Fact>
    Public Sub A_patient_edited_and_one_deleted_in_Patients_txt_are_then_looked_up()
        Ui.Run(Sub()
                   Dim main = Lab.MainWindow()
                   main.ManagePatientstxtToolStripMenuItem.PerformClick()
                   Dim f = Ui.Forms.frmManagePatients
                   ' Two patients are listed. The second gets a new last name, and the first is
                   ' deleted through the current cell.
                   Assert.Equal(2, f.dgvPatients.Rows.Count)
                   f.dgvPatients.Rows(1).Cells(2).Value = "SMITH"
                   f.dgvPatients.CurrentCell = f.dgvPatients.Rows(0).Cells(0)
                   f.btnDelete.PerformClick()
                   f.btnSave.PerformClick()
                   ' Patients.txt is rewritten with the remaining patient, its fields joined by
                   ' bars.
                   Assert.Equal({"0002|MARY|SMITH|FEMALE|10/31/1975|U123456|LastName|FirstName|"}, File.ReadAllLines("Patients.txt"))
                   Lab.Patient("0002")
                   Assert.Equal("SMITH", main.boxLName.Text)
                   Lab.Patient("0001")
                   ' The deleted patient is now reported as not found.
                   Assert.Equal("Patient Not Found", Ui.Seen.Single().Split("|"c)(0))
               End Sub)
    End Sub

    <Fact>
    Public Sub Update_Lab_Codes_puts_an_ordered_code_into_a_previous_result()
        Ui.Run(Sub()
                   Dim main = Lab.MainWindow()
                   Lab.Patient("0001")
                   Ui.Fire(main.ckbx5, "Click")
                   Ui.Forms.frmInfluenza.btnSave.PerformClick()
                   Dim before = Lab.Export()
                   ' The Influenza save made one result file in Lab.Results, and that is the file
                   ' to rewrite.
                   Dim result = Directory.GetFiles(Lab.Results).Single()
                   ' As Load Lab Codes from File leaves them: code^name of each ordered lab.
                   frmLabImporter.Settings(10, 0) = "INF123^Flu A+B Order"
                   frmLabImporter.Settings(10, 1) = "FOB77^Occult Blood Order"

                   main.UpdateLabCodesFromPreviousResultToolStripMenuItem.PerformClick()
                   Dim f = Ui.Forms.frmUpdateCodes
                   ' ChooseFile answers the open dialog with that file when the dialog shows.
                   Ui.OnModal = Ui.ChooseFile(f.OpenFileDialog1, result)
                   f.btnOpenFile.PerformClick()
                   ' The tests list shows code^name for each OBR in the file, while the ordered
                   ' labs list shows only the names from Settings row 10.
                   Assert.Equal({"87804^Influenza A/B"}, f.lbxTests.Items.Cast(Of String)().ToArray())
                   Assert.Equal({"Flu A+B Order", "Occult Blood Order"}, f.cbxOrderedLabs.Items.Cast(Of String)().ToArray())
                   f.cbxOrderedLabs.SelectedIndex = 0
                   ' Save puts the chosen lab's code, INF123, in place of 87804 and keeps the
                   ' name; every other line of the file stays the same.
                   f.btnSave.PerformClick()
                   Dim after = File.ReadAllLines(result)
                   Dim obr = Array.FindIndex(before, Function(l) l.StartsWith("OBR|"))
                   Assert.Equal(before(obr).Replace("|87804^Influenza A/B|", "|INF123^Influenza A/B|"), after(obr))
                   Assert.Equal(before.Where(Function(l, i) i <> obr), after.Where(Function(l, i) i <> obr))

                   ' The first three lines of the export hold no OBR, so this file has no lab to
                   ' offer.
                   File.WriteAllLines("noobr.hl7", before.Take(3))
                   main.UpdateLabCodesFromPreviousResultToolStripMenuItem.PerformClick()
                   Ui.OnModal = Ui.ChooseFile(Ui.Forms.frmUpdateCodes.OpenFileDialog1, Path.GetFullPath("noobr.hl7"))
                   Ui.Forms.frmUpdateCodes.btnOpenFile.PerformClick()
                   ' Pump lets the No Labs Found message be raised before it is checked, and the
                   ' tests list stays empty.
                   Ui.Pump()
                   Assert.StartsWith("No Labs Found|There are not any labs (OBR segments) in ", Ui.Seen.Last())
                   Assert.Empty(Ui.Forms.frmUpdateCodes.lbxTests.Items)
               End Sub)
    End Sub

End Class
