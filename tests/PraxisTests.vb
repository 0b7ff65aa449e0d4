' Update Patients.txt from the practice database: the local PostgreSQL of stubs/praxis-db.sh
' (DSN PRX3) reached through the ADODB stand-in, up and then stopped.
Public Class PraxisTests

    ''' <summary>
    ''' Runs the system service command for postgresql and waits, so the database has fully stopped
    ''' or started before the next step.
    ''' </summary>
    Private Sub Postgres(ByVal action As String)
        Process.Start("service", "postgresql " & action).WaitForExit()
    End Sub

    <Fact>
    Public Sub Update_rewrites_Patients_txt_and_a_patient_is_then_found()
        Ui.Run(Sub()
                   Dim main = Lab.MainWindow()
                   ' The update replaces Patients.txt with the database rows. That gives three
                   ' lines here, the second for patient 1002, ending with the provider ID, last
                   ' name and first name.
                   main.UpdatePatientstxtFromPraxisToolStripMenuItem.PerformClick()
                   Assert.Contains("Update Patients.txt|Patients.txt successfully updated", Ui.Seen)
                   Dim lines = File.ReadAllLines("Patients.txt")
                   Assert.Equal(3, lines.Length)
                   Assert.StartsWith("1002|ROBERT|JONES|MALE|", lines(1))
                   Assert.EndsWith("|1234567893|KILDARE|JAMES|", lines(1))
                   Lab.Patient("1002")
                   Assert.Equal("ROBERT", main.boxFName.Text)
                   ' The birth date reaches the picker as MM/dd/yyyy.
                   Assert.Equal("11/02/1955", main.boxDOB.Text)
                   Assert.Equal("KILDARE", main.boxProviderLast.Text)
               End Sub)
    End Sub

    <Fact>
    Public Sub With_the_database_stopped_the_error_shows_and_Patients_txt_stays()
        Ui.Run(Sub()
                   Lab.MainWindow()
                   Dim before = File.ReadAllText("Patients.txt")
                   ' The database is restarted in Finally, so later tests find it running even if
                   ' the click throws.
                   Postgres("stop")
                   Try
                       Ui.Forms.frmLabImporter.UpdatePatientstxtFromPraxisToolStripMenuItem.PerformClick()
                   Finally
                       Postgres("start")
                   End Try
                   Assert.Contains(Ui.Seen, Function(m) m.StartsWith("Praxis Error|Oops...Something went wrong!"))
                   ' A failed update shows the error and leaves the file exactly as it was.
                   Assert.Equal(before, File.ReadAllText("Patients.txt"))
               End Sub)
    End Sub

End Class
