''' <summary>
''' Drives the main lab-entry window end to end through the Lab and Ui helpers. Each test builds the
''' window inside Ui.Run, fills fields or fires control events, and then checks control values, the
''' messages collected in Ui.Seen, the files in the working folder and the HL7 lines that Lab.Export
''' returns. The files it checks are Patients.txt, the .sli lot and settings files and the
''' TempFiles0 folder. A result screen is filled either by clicking its check box and saving the
''' form, or by writing its .tmp file into TempFiles0 before ticking the box. Two tests instead run
''' the built program as a separate mono process, one of them against the update server that Updates
''' starts.
''' </summary>
Public Class MainWindowTests

    <Fact>
    Public Sub First_run_creates_the_files_and_asks_which_labs_to_show()
        Ui.Run(Sub()
                   Dim main = Lab.MainWindow(settings:=False)
                   For Each name In {"Patients.txt", "LotExpPro.sli", "SettingsPro.sli"}
                       Assert.True(File.Exists(name), name)
                   Next
                   Assert.True(Directory.Exists("TempFiles0"))
                   ' Before any lab is chosen in the clean-up form, the Influenza box ckbx5 stays
                   ' hidden.
                   Assert.False(main.ckbx5.Visible)
                   ' Ticking Influenza A/B in frmCleanUp, saving and restarting is what makes
                   ' ckbx5 visible in the new window.
                   Dim c = Ui.Forms.frmCleanUp
                   c.clbLabs.SetItemChecked(c.clbLabs.Items.IndexOf("Influenza A/B"), True)
                   c.btnSave.PerformClick()
                   main = Lab.Restart()
                   Assert.True(main.ckbx5.Visible)
                   ' Switching to manual entry leaves the provider ID box holding its UPIN
                   ' placeholder text.
                   main.rbtnManual.Checked = True
                   Assert.Equal("UPIN", main.boxUPIN.Text)
               End Sub)
    End Sub

    <Fact>
    Public Sub Lookup_by_ID_fills_the_patient_or_says_why_not()
        Ui.Run(Sub()
                   Dim main = Lab.MainWindow()
                   main.boxPatientID.Text = "0002"
                   ' ChrW(13) is Enter, so the lookup runs as if Enter were typed in the ID box.
                   ' The birth date is compared as MM/dd/yyyy.
                   Ui.Fire(main.boxPatientID, "KeyPress", New KeyPressEventArgs(ChrW(13)))
                   Assert.Equal({"MARY", "IMAGINARY", "FEMALE", "10/31/1975", "U123456"},
                                {main.boxFName.Text, main.boxLName.Text, main.boxGender.Text, main.boxDOB.Value.ToString("MM/dd/yyyy"), main.boxUPIN.Text})
                   ' An unknown ID and an empty ID each give one message. Ui.Seen keeps messages
                   ' as title|text, so splitting at the first bar leaves the titles in the order
                   ' they were shown.
                   Lab.Patient("0099")
                   Lab.Patient("")
                   Assert.Equal({"Patient Not Found", "No ID Selected"}, Ui.Seen.Select(Function(s) s.Split("|"c)(0)).ToArray())
                   ' After a failed lookup the first-name box is back at its placeholder.
                   Assert.Equal("FIRST NAME", main.boxFName.Text)
                   ' A row as manual entry writes it on a machine that puts the day first.
                   File.AppendAllText("Patients.txt", "0004|EVE|DAY|FEMALE|31/10/1975|U1|DOE|JO|" & vbCrLf)
                   ' The appended row stores day 31 before month 10. Reading it under DayFirst
                   ' must still give the 31st of October, not a swapped or failed date.
                   Lab.DayFirst(Sub() Lab.Patient("0004"))
                   Assert.Equal(#10/31/1975#, main.boxDOB.Value)
               End Sub)
    End Sub

    <Fact>
    Public Sub Search_by_last_name_picks_the_patient()
        Ui.Run(Sub()
                   Dim main = Lab.MainWindow()
                   Ui.Fire(main.pbxSearch, "Click")
                   Dim search = Ui.Forms.frmLookupPatient
                   ' The partial, lower-case text imag matches two last names, and picking the
                   ' second row selects patient 0002.
                   search.boxLastName.Text = "imag"
                   Assert.Equal(2, search.lbxPatients.Items.Count)
                   search.lbxPatients.SelectedIndex = 1
                   search.btnSelect.PerformClick()
                   Assert.Equal("0002", main.boxPatientID.Text)
                   Assert.Equal("MARY", main.boxFName.Text)
               End Sub)
    End Sub

    <Fact>
    Public Sub Manual_entry_is_checked_a_duplicate_refused_and_the_patient_added_once_when_written()
        Ui.Run(Sub()
                   Dim main = Lab.MainWindow()
                   main.rbtnManual.Checked = True
                   ' Manual mode marks empty required fields yellow; they turn white once
                   ' Lab.Manual fills them.
                   Assert.Equal(Drawing.Color.Yellow, main.boxFName.BackColor)
                   Lab.Manual("0001", "LEE")
                   Assert.Equal(Drawing.Color.White, main.boxFName.BackColor)
                   ' A hand-written Influenza.tmp takes the place of saving the Influenza screen.
                   ' It holds a header row ending in code 87804, one name|result|flag row per
                   ' virus and a Comment row.
                   File.WriteAllText("TempFiles0/Influenza.tmp", "|||87804" & vbLf & "INFLUENZA A|POSITIVE|A" & vbLf & "INFLUENZA B|NEGATIVE|N" & vbLf & "Comment|")
                   main.ckbx5.Checked = True
                   ' ID 0001 is already in Patients.txt, so Export returns Nothing and reports a
                   ' duplicate.
                   Assert.Null(Lab.Export())
                   Assert.StartsWith("Duplicate Patient ID|", Ui.Seen.Last())
                   ' With a new ID but no lab ticked, Export stops at No Labs Checked and
                   ' Patients.txt keeps its two rows, so a manual patient is not written before a
                   ' successful export.
                   main.boxPatientID.Text = "0107"
                   main.ckbx5.Checked = False
                   Lab.Export()
                   Assert.StartsWith("No Labs Checked|", Ui.Seen.Last())
                   Assert.Equal(2, File.ReadAllLines("Patients.txt").Length)
                   main.ckbx5.Checked = True
                   ' The export puts the manual patient in PID as LEE^ANN and the provider in the
                   ' next line, and appends the patient to Patients.txt exactly once.
                   Dim hl7 = Lab.Export()
                   Assert.StartsWith("PID|1|0107|0107||LEE^ANN|", hl7(1))
                   Assert.Contains("|U999^DOE^^^^^^^U", hl7(2))
                   Assert.Single(File.ReadAllLines("Patients.txt"), Function(l) l.StartsWith("0107|ANN|LEE|"))
               End Sub)
    End Sub

    <Fact>
    Public Sub Manual_entry_missing_a_field_is_told_so_not_taken_for_a_duplicate()
        Ui.Run(Sub()
                   Dim main = Lab.MainWindow()
                   ' With the last name empty the box stays yellow, and Ui.Seen.Single proves the
                   ' missing-information message is the only one shown.
                   Lab.Manual("0107", "")
                   Assert.Equal(Drawing.Color.Yellow, main.boxLName.BackColor)
                   Lab.Export()
                   Assert.Equal("Missing or Incorrect Information|Please check patient and provider information", Ui.Seen.Single())
               End Sub)
    End Sub

    <Fact>
    Public Sub Another_provider_takes_the_results()
        Ui.Run(Sub()
                   Dim main = Lab.MainWindow()
                   ' The appended provider shows up in frmChangePhysician as LAST, FIRST, ID.
                   ' Selecting it copies the three parts into the provider boxes and leaves
                   ' ckbxMultiFunction checked.
                   File.AppendAllText("Patients.txt", "0003|AL|BOND|MALE|02/02/1960|N555|WELBY|MARCUS|" & vbCrLf)
                   Lab.Patient("0001")
                   Ui.Fire(main.ckbxMultiFunction, "Click")
                   Dim change = Ui.Forms.frmChangePhysician
                   change.boxPhysicianList.SelectedItem = "WELBY, MARCUS, N555"
                   change.btnSelect.PerformClick()
                   Assert.Equal({"WELBY", "MARCUS", "N555"}, {main.boxProviderLast.Text, main.boxProviderFirst.Text, main.boxUPIN.Text})
                   Assert.True(main.ckbxMultiFunction.Checked)
               End Sub)
    End Sub

    <Fact>
    Public Sub Yesterday_and_Copy_Times_set_the_pickers_and_Start_Over_resets_them()
        Ui.Run(Sub()
                   Dim main = Lab.MainWindow()
                   ' Yesterday sets the result picker to midnight of the day before.
                   main.btnYesterday.PerformClick()
                   Assert.Equal(Today.AddDays(-1), main.dtpResulted.Value)
                   main.dtpRequested.Value = #3/4/2024 10:20:30 AM#
                   ' Copy Times copies the requested time, seconds included, into both the
                   ' observation-end and received pickers.
                   main.btnCopyTimes.PerformClick()
                   Assert.Equal(#3/4/2024 10:20:30 AM#, main.dtpObservationEnd.Value)
                   Assert.Equal(#3/4/2024 10:20:30 AM#, main.dtpReceived.Value)
                   main.ckbx5.Checked = True
                   ' Start Over unticks the labs and puts the received picker back on today's
                   ' date.
                   main.StartOverToolStripMenuItem.PerformClick()
                   Assert.False(main.ckbx5.Checked)
                   Assert.Equal(Today, main.dtpReceived.Value.Date)
               End Sub)
    End Sub

    <Fact>
    Public Sub Export_writes_one_HL7_file_then_starts_over()
        Ui.Run(Sub()
                   Dim main = Lab.MainWindow()
                   Lab.Patient("0001")
                   ' Clicking a lab box opens its result screen and disables the main window until
                   ' that screen is saved.
                   Ui.Fire(main.ckbx5, "Click")
                   Assert.False(main.Enabled)
                   Ui.Forms.frmInfluenza.cbxA.SelectedIndex = 0
                   Ui.Forms.frmInfluenza.btnSave.PerformClick()
                   Ui.Fire(main.ckbx6, "Click")
                   Ui.Forms.frmProtime1.boxPT.Text = "12.5"
                   Ui.Forms.frmProtime1.boxINR.Text = "1.1"
                   Ui.Forms.frmProtime1.btnSave.PerformClick()
                   main.dtpResulted.Value = #3/14/2024 10:20:30 AM#
                   Dim hl7 As String() = Nothing
                   ' Under DayFirst the MSH time is still written as yyyyMMddHHmmss from the
                   ' result picker. Influenza gives an OBR with its A and B OBX rows, followed by
                   ' the Protime OBR numbered 2.
                   Lab.DayFirst(Sub() hl7 = Lab.Export())
                   Assert.Equal("MSH|PID|ORC|OBR|OBX|OBX|OBR", String.Join("|", hl7.Select(Function(l) l.Substring(0, 3)).Take(7)))
                   Assert.StartsWith("MSH|^~\&|LabImporterPro||EMR||20240314102030||ORU|", hl7(0))
                   Assert.StartsWith("PID|1|0001|0001||IMAGINARY^JOHN||19350101|M", hl7(1))
                   Assert.Contains("|POSITIVE|", hl7(4))
                   Assert.StartsWith("OBR|2|", hl7.First(Function(l) l.Contains("Prothrombin") AndAlso l.StartsWith("OBR")))
                   ' One file named last^first^ID^….HL7 lands in the results folder, and then the
                   ' screen resets: ckbx5 clears and TempFiles0 is emptied.
                   Assert.Equal(1, Directory.GetFiles(Lab.Results, "IMAGINARY^JOHN^0001^*.HL7").Length)
                   Assert.False(main.ckbx5.Checked)
                   Assert.Empty(Directory.GetFiles("TempFiles0"))
               End Sub)
    End Sub

    <Fact>
    Public Sub Export_refuses_with_the_first_thing_missing()
        Ui.Run(Sub()
                   Dim main = Lab.MainWindow()
                   ' Export checks in a fixed order and stops at the first failure, so each step
                   ' clears one cause. The steps are an empty results-folder setting (which also
                   ' opens frmSettings, closed here), no patient, a blank ID and no lab. The last
                   ' step adds a hand-written RSV result, which lets the export through to
                   ' Finished?.
                   frmLabImporter.Settings(0, 0) = ""
                   Lab.Export()
                   Ui.Forms.frmSettings.Close()
                   frmLabImporter.Settings(0, 0) = Lab.Results
                   Lab.Export()
                   Lab.Patient("0001")
                   main.boxPatientID.Text = ""
                   Lab.Export()
                   main.boxPatientID.Text = "0001"
                   Lab.Export()
                   File.WriteAllText("TempFiles0/RSV.tmp", "|" & vbLf & "RSV|POSITIVE|A" & vbLf & "Comment|" & vbLf & "87807|RSV||Nasal Wash")
                   main.ckbx12.Checked = True
                   ' With a single lab, the OBR follows MSH, PID and ORC at index 3 and is
                   ' numbered 1.
                   Assert.StartsWith("OBR|1|", Lab.Export()(3))
                   Assert.Equal({"Location Not Properly Set", "Missing or Incorrect Information", "No ID Selected", "No Labs Checked", "Finished?"},
                                Ui.Seen.Select(Function(s) s.Split("|"c)(0)).ToArray())
               End Sub)
    End Sub

    <Fact>
    Public Sub Exit_saves_the_settings_and_removes_the_temp_folder()
        ' Runs the built program under mono as its own process. Its first output line is taken as
        ' its working folder, and it must exit within 60 seconds.
        Dim run As New ProcessStartInfo("mono", """" & GetType(Lab).Assembly.Location & """") With {.UseShellExecute = False, .RedirectStandardOutput = True}
        Dim child = Process.Start(run)
        Dim dir = child.StandardOutput.ReadLine()
        Assert.True(child.WaitForExit(60000))
        ' The fourth saved settings line must hold the expected value and the temp folder must be
        ' gone, showing that exit both saves and cleans up.
        Assert.Equal("555-0199", File.ReadAllLines(Path.Combine(dir, "SettingsPro.sli"))(3))
        Assert.False(Directory.Exists(Path.Combine(dir, "TempFiles0")))
    End Sub

    <Fact>
    Public Sub Order_file_fills_the_patient_and_the_ordered_labs()
        Ui.Run(Sub()
                   Dim main = Lab.MainWindow()
                   ' Listing ordered labs before any order is loaded gives the no-labs message for
                   ' the placeholder names, which becomes the first entry of Ui.Seen.
                   main.ListOrderedLabsToolStripMenuItem.PerformClick()
                   ' In the order file, PID gives the ID, name, birth date and sex F. The first
                   ' ORC carries the provider ID and name, the second ORC the order ID, and the
                   ' two OBR lines the ordered codes.
                   File.WriteAllLines("order.hl7", {"MSH|^~\&|EMR||LAB||20240304102030||ORM|1|P|2.3",
                       "PID|1|0042||0042|SMITH^JANE||19800115|F", "ORC|NW||||||NP1234567890^HOUSE^GREG",
                       "ORC|NW||20240304-0042", "OBR|1|||87804^Influenza", "OBR|2|||85610^Protime"})
                   ' bad.hl7 holds only a broken MSH line, so loading it gives Invalid File and
                   ' keeps the fields read from order.hl7.
                   File.WriteAllText("bad.hl7", "MSH|x" & vbCrLf)
                   For Each name In {"order.hl7", "bad.hl7"}
                       ' Ui.ChooseFile answers the modal open-file dialog with the given full
                       ' path.
                       Ui.OnModal = Ui.ChooseFile(main.OpenFileDialog1, Path.GetFullPath(name))
                       main.LoadLabCodesFromFileToolStripMenuItem.PerformClick()
                   Next
                   Assert.Equal({"0042", "JANE", "SMITH", "FEMALE", "HOUSE", "NP1234567890", "20240304-0042"},
                                {main.boxPatientID.Text, main.boxFName.Text, main.boxLName.Text, main.boxGender.Text, main.boxProviderLast.Text, main.boxUPIN.Text, main.boxOrderID.Text})
                   ' The second ordered lab is stored in Settings(10, 1) as code^name.
                   Assert.Equal("85610^Protime", frmLabImporter.Settings(10, 1))
                   ' After loading, the list message joins the ordered test names with a comma and
                   ' ends with a full stop.
                   Assert.Equal({"Ordered Labs|There are not any labs ordered for FIRST NAME LAST NAME.",
                                 "Ordered Labs|The following labs have been ordered for JANE SMITH:" & vbCrLf & vbCrLf & "Influenza, Protime."},
                                Ui.Seen.Take(2).ToArray())
                   Assert.StartsWith("Invalid File|", Ui.Seen(2))
                   ' Again on a day-first machine, for a patient of unknown sex, then exported.
                   main.boxDOB.Value = #1/1/1950#
                   ' Changing the sex field to U and reloading under DayFirst checks two things.
                   ' The yyyyMMdd birth date must replace the value set just before, and an
                   ' unknown sex must leave PID's sex field empty on export.
                   File.WriteAllText("order.hl7", File.ReadAllText("order.hl7").Replace("|19800115|F", "|19800115|U"))
                   Ui.OnModal = Ui.ChooseFile(main.OpenFileDialog1, Path.GetFullPath("order.hl7"))
                   Lab.DayFirst(Sub() main.LoadLabCodesFromFileToolStripMenuItem.PerformClick())
                   Assert.Equal(#1/15/1980#, main.boxDOB.Value)
                   File.WriteAllText("TempFiles0/Influenza.tmp", "|||87804" & vbLf & "INFLUENZA A|POSITIVE|A" & vbLf & "INFLUENZA B|NEGATIVE|N" & vbLf & "Comment|")
                   main.ckbx5.Checked = True
                   Assert.StartsWith("PID|1|0042|0042||SMITH^JANE||19800115||", Lab.Export()(1))
               End Sub)
    End Sub

    ''' <summary>Starts the update server stand-in, stubs/updates.sh, or stops it with "stop".</summary>
    Private Sub Updates(Optional ByVal action As String = "")
        ' Waits for the script to return, so the server is up or down before the next step.
        Process.Start("bash", Path.Combine(Lab.Stubs, "updates.sh") & " " & action).WaitForExit()
    End Sub

    <Fact>
    Public Sub Check_for_Update_asks_the_update_server_and_About()
        ' newer keeps the served version file's contents so the Finally block can put them back.
        Dim served = Path.Combine(Lab.Stubs, "updates", "LabImporterPro", "Program.version")
        Dim newer = File.ReadAllText(served)
        Updates()
        Try
            ' The update argument makes the child run the update check. Its output must first
            ' report a newer version and then report that the updater is missing.
            Dim run As New ProcessStartInfo("mono", """" & GetType(Lab).Assembly.Location & """ update") With {.UseShellExecute = False, .RedirectStandardOutput = True}
            Dim child = Process.Start(run)
            Assert.True(child.WaitForExit(60000))
            Dim output = child.StandardOutput.ReadToEnd()
            Assert.StartsWith("There is a new version available." & vbLf, output)
            Assert.Contains("Updater Missing|The Lab Importer Pro updater is missing.", output)
            ' Serving the same build string that About reports makes the check answer that this is
            ' the latest version.
            File.WriteAllText(served, "05-06-2016")
            Ui.Run(Sub()
                       Dim main = Lab.MainWindow()
                       main.CheckForUpdateToolStripMenuItem.PerformClick()
                       Assert.Equal("You have the most recent version.", Ui.Forms.frmUpdate.lblText.Text)
                       main.AboutToolStripMenuItem.PerformClick()
                       Assert.StartsWith("About Lab Importer Pro|Lab Importer Pro - Build: 05-06-2016", Ui.Seen.Last())
                       ' A start 30 days after the last check asks the server again, on a day-first machine too.
                       File.WriteAllText(served, newer)
                       Dim lines = File.ReadAllLines("SettingsPro.sli")
                       ' Row 8 of the settings gets an old last-check date written month-first.
                       ' Restarting under DayFirst must still read that date and ask the server
                       ' again.
                       lines(8) = "8|0|0|0||01-13-2016||True|1|"
                       File.WriteAllLines("SettingsPro.sli", lines)
                       Lab.DayFirst(Sub() Lab.Restart())
                       Assert.Equal("There is a new version available.", Ui.Forms.frmUpdate.lblText.Text)
                   End Sub)
        Finally
            ' Restoring the served file and stopping the server happen even when an assertion
            ' fails.
            File.WriteAllText(served, newer)
            Updates("stop")
        End Try
    End Sub

    <Fact>
    Public Sub Lot_and_settings_are_saved_and_read_back()
        Ui.Run(Sub()
                   Dim main = Lab.MainWindow()
                   main.LotAndExpDateToolStripMenuItem.PerformClick()
                   Ui.Forms.frmLotExp.boxLot5.Text = "FLU42"
                   Ui.Forms.frmLotExp.boxExp5.Text = "12/2027"
                   Ui.Forms.frmLotExp.btnSave.PerformClick()
                   Assert.StartsWith("FLU42|12/2027|", File.ReadAllLines("LotExpPro.sli")(5))
                   main.SettingsToolStripMenuItem.PerformClick()
                   Ui.Forms.frmSettings.cbxProviderIDType.SelectedIndex = 1
                   Ui.Forms.frmSettings.cbxObservation.SelectedIndex = 1
                   Ui.Forms.frmSettings.cbxPrintLabels.Checked = False
                   ' Cancel discards all three changes, so the settings array still holds U, 0 and
                   ' True.
                   Ui.Forms.frmSettings.btnCancel.PerformClick()
                   Assert.Equal({"U", "0", "True"}, {frmLabImporter.Settings(7, 0), frmLabImporter.Settings(8, 2), frmLabImporter.Settings(8, 7)})
                   main.SettingsToolStripMenuItem.PerformClick()
                   Dim settings = Ui.Forms.frmSettings
                   Assert.Equal("TECH B", settings.boxTech2.Text)
                   settings.boxLabName.Text = "North Lab"
                   settings.btnSelectPrinter.PerformClick()
                   ' The printer list shows every installed printer, and double-clicking an entry
                   ' picks it.
                   Assert.Equal(Drawing.Printing.PrinterSettings.InstalledPrinters.Count, Ui.Forms.frmChoosePrinter.boxInstalledPrinters.Items.Count)
                   Ui.Fire(Ui.Forms.frmChoosePrinter.boxInstalledPrinters, "DoubleClick")
                   settings.btnSave.PerformClick()
                   Assert.Equal("North Lab", File.ReadAllLines("SettingsPro.sli")(1))
                   Assert.True(main.Visible)
               End Sub)
    End Sub

    <Fact>
    Public Sub Trial_time_counts_down_continues_to_the_main_window_and_expires()
        Ui.Run(Sub()
                   ' Starts from an empty folder so frmStartup can be set up directly.
                   Ui.NewFolder()
                   Dim start = Ui.Forms.frmStartup
                   start.Version = "Trial"
                   start.Purchase = Today.AddDays(-3)
                   Ui.Forms.frmTrialTime.Show()
                   ' A purchase 3 days back leaves 11 days, so the countdown runs from 14. At 15
                   ' days back, Continue is disabled.
                   Assert.Equal("You have 11 days left in your trial.", Ui.Forms.frmTrialTime.lblText.Text)
                   ' Continue needs a settings array, so an empty one sized 11 by 31 is set first.
                   frmLabImporter.Settings = New String(10, 30) {}
                   Ui.Forms.frmTrialTime.btnContinue.PerformClick()
                   Assert.True(Ui.Forms.frmLabImporter.Visible)
                   start.Purchase = Today.AddDays(-15)
                   Ui.Forms.frmTrialTime.Show()
                   Assert.False(Ui.Forms.frmTrialTime.btnContinue.Enabled)
               End Sub)
    End Sub

End Class
