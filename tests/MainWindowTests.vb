Public Class MainWindowTests

    <Fact>
    Public Sub First_run_creates_the_files_and_asks_which_labs_to_show()
        Ui.Run(Sub()
                   Dim main = Lab.Main(settings:=False)
                   For Each name In {"Patients.txt", "LotExpPro.sli", "SettingsPro.sli"}
                       Assert.True(File.Exists(name), name)
                   Next
                   Assert.True(Directory.Exists("TempFiles0"))
                   Assert.Equal(29, File.ReadAllLines("LotExpPro.sli").Length)
                   Assert.True(Ui.Forms.frmCleanUp.Visible)
                   Assert.False(main.ckbx5.Visible)
               End Sub)
    End Sub

    <Fact>
    Public Sub Export_writes_one_HL7_file_with_each_saved_screen()
        Ui.Run(Sub()
                   Dim main = Lab.Main()
                   Lab.Patient("0001")
                   Ui.Fire(main.ckbx5, "Click")
                   Dim flu = Ui.Forms.frmInfluenza
                   Assert.False(main.Enabled)
                   flu.cbxA.SelectedIndex = 0
                   flu.btnSave.PerformClick()
                   Assert.True(main.ckbx5.Checked)
                   Dim hl7 = Lab.Export()
                   Assert.Equal({"MSH", "PID", "ORC", "OBR", "OBX", "OBX"}, hl7.Select(Function(l) l.Substring(0, 3)).ToArray())
                   Assert.StartsWith("PID|1|0001|0001||IMAGINARY^JOHN||19350101|M", hl7(1))
                   Assert.Contains("|POSITIVE|", hl7(4))
               End Sub)
    End Sub

End Class
