' Shows the main form's shared Settings array on a settings screen, lets the user edit it and
' writes it to a settings file. Load fills the controls. The provider-ID, observation and
' label-printing controls write into Settings as soon as they change, while the text boxes and
' copies count are copied in only by Save. Save then calls SaveSettings, refreshes and shows the
' main form, and closes. Cancel restores the three immediately written values from the snapshot
' Load took. Printer selection hides this form and opens a separate printer list.
Imports System.Drawing.Printing

Public Class frmSettings

    ''' <summary>Settings(7, 0), (8, 2) and (8, 7) as Load found them, which Cancel puts back.</summary>
    Dim Loaded(2) As String

    Private Sub frmSettings_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The snapshot must be taken before the combo boxes and check box are set below, because
        ' setting them raises handlers that overwrite these same entries.
        Loaded = {frmLabImporter.Settings(7, 0), frmLabImporter.Settings(8, 2), frmLabImporter.Settings(8, 7)}

        'Set up all boxes
        Dim TechBoxArray As TextBox() = {boxTech1, boxTech2, boxTech3, boxTech4, boxTech5, boxTech6}
        boxHL7ResultLocation.Text = frmLabImporter.Settings(0, 0)
        boxLabName.Text = frmLabImporter.Settings(1, 0)
        boxLabAddress.Text = frmLabImporter.Settings(2, 0)
        boxLabPhone.Text = frmLabImporter.Settings(3, 0)

        'Loop through and display all tech names
        For gintCounter As Integer = 0 To 5
            TechBoxArray(gintCounter).Text = frmLabImporter.Settings(4, gintCounter)
        Next

        ' An empty value or "U" selects the first item and any other value selects the second; the
        ' change handler then writes "U" or "N" back, so an empty value becomes "U" when the index
        ' changes.
        If frmLabImporter.Settings(7, 0) = "" Or frmLabImporter.Settings(7, 0) = "U" Then
            cbxProviderIDType.SelectedIndex = 0
        Else
            cbxProviderIDType.SelectedIndex = 1
        End If

        ' Settings(8, 2) holds the list index as text, so "1" selects the second item; a
        ' non-numeric value makes CInt throw.
        cbxObservation.SelectedIndex = CInt(frmLabImporter.Settings(8, 2))

        'load request folder location
        boxHL7RequestLocation.Text = frmLabImporter.Settings(8, 4)

        boxDefaultPrinter.Text = frmLabImporter.Settings(8, 6)
        ' The stored text is "True" or "False" as written by cbxPrintLabels_CheckedChanged, which
        ' CBool reads back.
        cbxPrintLabels.Checked = CBool(frmLabImporter.Settings(8, 7))
        ' The copies count is kept as text and converted with CDec, since the NumericUpDown value
        ' is a Decimal.
        boxCopies.Value = CDec(frmLabImporter.Settings(8, 8))

    End Sub

    Private Sub btnChangeResultLocation_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnChangeResultLocation.Click
        'Shows folderbrowserdialog1 for user to choose location files will be saved
        If FolderBrowserDialog1.ShowDialog() = DialogResult.OK Then
            ' A trailing backslash is appended so the stored path ends in a separator, for example
            ' C:\Results becomes C:\Results\.
            boxHL7ResultLocation.Text = FolderBrowserDialog1.SelectedPath & "\"
        End If
    End Sub

    Private Sub btnChangeRequestLocation_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnChangeRequestLocation.Click
        'Shows folderbrowserdialog1 for user to choose location files will be saved
        If FolderBrowserDialog1.ShowDialog() = DialogResult.OK Then
            boxHL7RequestLocation.Text = FolderBrowserDialog1.SelectedPath & "\"
        End If
    End Sub

    ''' <summary>
    ''' This writes to the shared Settings at once; Cancel puts back the value Load found.
    ''' </summary>
    Private Sub cbxProviderIDType_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbxProviderIDType.SelectedIndexChanged
        ' Index 0 maps to "U" and index 1 to "N", the same pair that the If test in Load reads
        ' back.
        If cbxProviderIDType.SelectedIndex = 0 Then
            frmLabImporter.Settings(7, 0) = "U"
        Else
            frmLabImporter.Settings(7, 0) = "N"
        End If
    End Sub

    Private Sub cbxObservation_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbxObservation.SelectedIndexChanged
        ' The index is stored as text, so 2 becomes "2", matching the CInt in Load.
        frmLabImporter.Settings(8, 2) = CStr(cbxObservation.SelectedIndex)
    End Sub

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        'Save all settings
        frmLabImporter.Settings(0, 0) = boxHL7ResultLocation.Text
        frmLabImporter.Settings(1, 0) = boxLabName.Text
        frmLabImporter.Settings(2, 0) = boxLabAddress.Text
        frmLabImporter.Settings(3, 0) = boxLabPhone.Text

        Dim TechBoxArray As TextBox() = {boxTech1, boxTech2, boxTech3, boxTech4, boxTech5, boxTech6}
        ' Indexes 0 to 5 pair boxTech1 through boxTech6 with Settings(4, 0) through (4, 5), the
        ' same order SaveSettings joins them in.
        For gintCounter As Integer = 0 To 5
            frmLabImporter.Settings(4, gintCounter) = TechBoxArray(gintCounter).Text
        Next
        TechBoxArray = Nothing

        frmLabImporter.Settings(8, 4) = boxHL7RequestLocation.Text

        ' Provider-ID type, observation index and label printing are not copied here because their
        ' change handlers already wrote them.
        frmLabImporter.Settings(8, 6) = boxDefaultPrinter.Text
        ' The Decimal is stored as text, so a value of 2 becomes "2" for CDec in Load.
        frmLabImporter.Settings(8, 8) = CStr(boxCopies.Value)
        ' SaveSettings writes the whole array, so it runs only after every entry from this form is
        ' in place.
        SaveSettings()

        'Returns to main screen
        frmLabImporter.UpdateMain()
        frmLabImporter.Show()
        Me.Close()
    End Sub

    'Saves settings to hard drive
    Sub SaveSettings()
        ' False opens the file for overwrite, so each save replaces the whole file, and the
        ' relative name resolves against the current directory. Line order is fixed: result path,
        ' lab name, address, phone, six tech names, the "29|" line with thirty values, a "|" line,
        ' the provider-ID type, the "8|" line with eight values, and a final "|".
        Dim outFile As IO.StreamWriter = New IO.StreamWriter("SettingsPro.sli", False)
        Dim intCounter As Integer

        ' Save Result Path, Lab Name, Lab Address and Lab Phone
        For intCounter = 0 To 3
            ' An empty value is written as "|" so it does not leave a blank line, as with the
            ' provider-ID line below.
            If frmLabImporter.Settings(intCounter, 0) = "" Then
                outFile.WriteLine("|")
            Else
                outFile.WriteLine(frmLabImporter.Settings(intCounter, 0))
            End If
        Next

        'Save Technicians
        outFile.WriteLine(frmLabImporter.Settings(4, 0) & "|" & frmLabImporter.Settings(4, 1) & "|" & _
        frmLabImporter.Settings(4, 2) & "|" & frmLabImporter.Settings(4, 3) & "|" & frmLabImporter.Settings(4, 4) _
         & "|" & frmLabImporter.Settings(4, 5))

        'Save Cholesterolx Data
        outFile.WriteLine("29|" & frmLabImporter.Settings(5, 0) & "|" & frmLabImporter.Settings(5, 1) & "|" & _
        frmLabImporter.Settings(5, 2) & "|" & _
         frmLabImporter.Settings(5, 3) & "|" & frmLabImporter.Settings(5, 4) & "|" & frmLabImporter.Settings(5, 5) & "|" & _
         frmLabImporter.Settings(5, 6) & "|" & frmLabImporter.Settings(5, 7) & "|" & frmLabImporter.Settings(5, 8) & "|" & _
         frmLabImporter.Settings(5, 9) & "|" & frmLabImporter.Settings(5, 10) & "|" & frmLabImporter.Settings(5, 11) & "|" & _
         frmLabImporter.Settings(5, 12) & "|" & frmLabImporter.Settings(5, 13) & "|" & frmLabImporter.Settings(5, 14) & "|" & _
         frmLabImporter.Settings(5, 15) & "|" & frmLabImporter.Settings(5, 16) & "|" & frmLabImporter.Settings(5, 17) & "|" & _
         frmLabImporter.Settings(5, 18) & "|" & frmLabImporter.Settings(5, 19) & "|" & frmLabImporter.Settings(5, 20) & "|" & _
         frmLabImporter.Settings(5, 21) & "|" & frmLabImporter.Settings(5, 22) & "|" & frmLabImporter.Settings(5, 23) & "|" & _
         frmLabImporter.Settings(5, 24) & "|" & frmLabImporter.Settings(5, 25) & "|" & frmLabImporter.Settings(5, 26) & "|" & _
         frmLabImporter.Settings(5, 27) & "|" & frmLabImporter.Settings(5, 28) & "|" & frmLabImporter.Settings(5, 29))

        'Save blank line instead of deleting line
        outFile.WriteLine("|")
        ' This value is written on its own line with no leading marker; the trailing "|" keeps an
        ' empty value from leaving a blank line, which the reader would skip.
        outFile.WriteLine(frmLabImporter.Settings(7, 0) & "|")

        'Save HL7 Request File location
        outFile.WriteLine("8|" & frmLabImporter.Settings(8, 1) & "|" & frmLabImporter.Settings(8, 2) & "|" & _
        frmLabImporter.Settings(8, 3) & "|" & frmLabImporter.Settings(8, 4) & "|" & frmLabImporter.Settings(8, 5) & "|" _
         & frmLabImporter.Settings(8, 6) & "|" & _
         frmLabImporter.Settings(8, 7) & "|" & frmLabImporter.Settings(8, 8) & "|")

        outFile.WriteLine("|")
        outFile.Close()
    End Sub

    'Hides screen on button press
    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        ' Only these three entries need restoring, since the text boxes and copies count reach
        ' Settings only through Save.
        frmLabImporter.Settings(7, 0) = Loaded(0)
        frmLabImporter.Settings(8, 2) = Loaded(1)
        frmLabImporter.Settings(8, 7) = Loaded(2)
        frmLabImporter.Show()
        Close()
    End Sub

    Private Sub btnSelectPrinter_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSelectPrinter.Click
        'Lists all printers
        frmChoosePrinter.boxInstalledPrinters.Items.Clear()
        ' The list is cleared first so that opening the printer form again does not duplicate
        ' printer names.
        For Each Print As String In PrinterSettings.InstalledPrinters
            frmChoosePrinter.boxInstalledPrinters.Items.Add(Print)
        Next

        ' The form is hidden rather than closed, so it and its unsaved edits remain when the
        ' printer form is done.
        Me.Hide()
        frmChoosePrinter.Show()
    End Sub

    Private Sub cbxPrintLabels_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbxPrintLabels.CheckedChanged
        If cbxPrintLabels.Checked = True Then
            ' The value is stored as the text "True" or "False" so that CBool in Load can turn it
            ' back into the check state.
            frmLabImporter.Settings(8, 7) = "True"
        Else
            frmLabImporter.Settings(8, 7) = "False"
        End If
    End Sub
End Class
