''' <summary>
''' Checks for a newer program version by comparing the text of the Program.version file in the
''' working directory with frmLabImporter.VersionDate. The title shows the last update date kept in
''' Settings(8, 5). Download stamps today's date into that setting and saves it, clears the shared
''' LotExp, Settings and Validation arrays, and deletes this instance's temp folder. It then starts
''' the external updater and ends the whole process.
''' </summary>
Public Class frmUpdate

    Private Sub frmUpdate_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = "Last Update: " & frmLabImporter.Settings(8, 5)
        Dim UpdateFile As String = My.Computer.FileSystem.ReadAllText("Program.version")
        ' This is an exact string comparison, so any extra character in the file, such as a
        ' trailing newline, counts as a new version.
        If UpdateFile <> frmLabImporter.VersionDate Then
            lblText.Text = "There is a new version available."
            btnDownload.Visible = True
        Else
            lblText.Text = "You have the most recent version."
            btnDownload.Visible = False
        End If
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    Private Sub btnDownload_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDownload.Click
        ' The date is written and saved before the Settings array is cleared below.
        frmLabImporter.Settings(8, 5) = Now.ToString("MM-dd-yyyy")
        frmSettings.SaveSettings()
        frmLabImporter.LotExp = Nothing
        frmLabImporter.Settings = Nothing
        frmLabImporter.Validation = Nothing
        ' The delete is recursive, so the TempFiles folder for this Instance goes with all its
        ' contents.
        System.IO.Directory.Delete("TempFiles" & frmLabImporter.Instance, True)
        Try
            System.Diagnostics.Process.Start("UpdateLabImporterPro.exe")
        Catch ex As Exception
            ' If the updater can't be started, this message is shown and the program still ends on
            ' the next line.
            MsgBox("The Lab Importer Pro updater is missing.  Please exit the program, connect to the internet and run again.", , "Updater Missing")
        End Try
        End
    End Sub

    Private Sub lblChangeLog_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lblChangeLog.LinkClicked
        ' Opens the change log with the system's default handler for the address.
        System.Diagnostics.Process.Start("http://www.vendor-software.example/LabImporterPro/ChangeLog.txt")
    End Sub
End Class
