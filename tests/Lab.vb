' The main window as a test meets it: opened behind the licence check, a patient looked up, an export.
Module Lab

    ''' <summary>The result folder that MainWindow writes into the settings.</summary>
    Public Results As String
    ''' <summary>The stubs folder of this checkout (the tests run from tests/bin/Debug/net48).</summary>
    Public ReadOnly Stubs As String = Path.GetFullPath(Path.Combine(Path.GetDirectoryName(GetType(Lab).Assembly.Location), "..", "..", "..", "..", "stubs"))

    ''' <summary>
    ''' Opens the main window in a new folder, as the licence check does once it has passed. With
    ''' settings, SettingsPro.sli names a result folder and shows every lab; without, it is a
    ''' first run.
    ''' </summary>
    Public Function MainWindow(Optional ByVal settings As Boolean = True) As frmLabImporter
        Dim dir = Ui.NewFolder()
        frmLabImporter.Settings = New String(10, 30) {}
        frmLabImporter.LotExp = New String(29, 6) {}
        If settings Then
            Results = Path.Combine(dir, "results") & "/"
            Directory.CreateDirectory(Results)
            File.WriteAllLines("SettingsPro.sli", {Results, "Test Lab", "1 Main St", "555-0100", "TECH A|TECH B||||",
                "29" & String.Concat(Enumerable.Repeat("|0", 30)), "|", "U",
                "8|0|0|0||" & Now.ToString("MM-dd-yyyy") & "||True|1|", "|"})
        End If
        Ui.Forms.frmLabImporter.Show()
        Ui.Pump()
        Return Ui.Forms.frmLabImporter
    End Function

    ''' <summary>
    ''' The test assembly run as a program (by Exit_saves_the_settings_and_removes_the_temp_folder):
    ''' opens the main window, prints its folder, changes a setting and clicks Exit, which ends
    ''' the process. With an argument (by Check_for_Update_asks_the_update_server_and_About): Check
    ''' for Update, prints the update window's text, then Quit and Download, which ends the process;
    ''' the messages it showed are printed then.
    ''' </summary>
    Sub Main(ByVal args() As String)
        If args.Length > 0 Then
            AddHandler AppDomain.CurrentDomain.ProcessExit, Sub() Console.WriteLine(String.Join(vbLf, Ui.Seen))
            Ui.Run(Sub()
                       MainWindow().CheckForUpdateToolStripMenuItem.PerformClick()
                       Console.WriteLine(Ui.Forms.frmUpdate.lblText.Text)
                       Ui.Forms.frmUpdate.btnDownload.PerformClick()
                   End Sub)
            Return
        End If
        Dim window = MainWindow()
        Console.WriteLine(Environment.CurrentDirectory)
        Console.Out.Flush()
        frmLabImporter.Settings(3, 0) = "555-0199"
        window.ExitToolStripMenuItem.PerformClick()
    End Sub

    ''' <summary>Closes every window and opens the main window again in the same folder.</summary>
    Public Function Restart() As frmLabImporter
        For Each f As Form In Application.OpenForms.Cast(Of Form)().ToList()
            f.Dispose()
        Next
        frmLabImporter.Settings = New String(10, 30) {}
        Ui.Forms.frmLabImporter.Show()
        Ui.Pump()
        Return Ui.Forms.frmLabImporter
    End Function

    ''' <summary>Runs the action on a machine whose culture writes the day before the month (en-GB).</summary>
    Public Sub DayFirst(ByVal action As Action)
        Dim was = Threading.Thread.CurrentThread.CurrentCulture
        Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("en-GB")
        Try
            action()
        Finally
            Threading.Thread.CurrentThread.CurrentCulture = was
        End Try
    End Sub

    ''' <summary>Looks up a patient of Patients.txt by ID on the main window.</summary>
    Public Sub Patient(ByVal id As String)
        Ui.Forms.frmLabImporter.boxPatientID.Text = id
        Ui.Forms.frmLabImporter.btnLookupID.PerformClick()
    End Sub

    ''' <summary>Types a patient and a provider into the main window's manual entry.</summary>
    Public Sub Manual(ByVal id As String, ByVal last As String)
        Dim main = Ui.Forms.frmLabImporter
        main.rbtnManual.Checked = True
        main.boxPatientID.Text = id
        main.boxFName.Text = "ANN"
        main.boxLName.Text = last
        main.boxProviderLast.Text = "DOE"
        main.boxProviderFirst.Text = "JO"
        main.boxUPIN.Text = "U999"
    End Sub

    ''' <summary>Clicks Export on the main window; returns the lines of the HL7 file it wrote, or Nothing.</summary>
    Public Function Export() As String()
        Dim before = Directory.GetFiles(Results)
        Ui.Forms.frmLabImporter.btnExport.PerformClick()
        Dim made = Directory.GetFiles(Results).Except(before).ToList()
        If made.Count = 0 Then Return Nothing
        Return File.ReadAllLines(made.Single())
    End Function

    ''' <summary>Exports and returns the lines from the OBR of the given test name up to the next OBR.</summary>
    Public Function Group(ByVal name As String) As String()
        Dim hl7 = Export()
        Dim start = Array.FindIndex(hl7, Function(l) l.StartsWith("OBR|") And l.Contains("^" & name & "|"))
        Return hl7.Skip(start).TakeWhile(Function(l, i) i = 0 Or Not l.StartsWith("OBR|")).ToArray()
    End Function

End Module
