' Switches the lab importer's patient section between manual entry and lookup from the
' pipe-delimited Patients.txt file, and fills the date pickers. Manual and PatientsTxt set each
' mode's field states and the Duplicate flag. StartOver empties the temp folder, checkboxes and
' stored Settings, then calls whichever mode matches the selected radio button. LookupID loads a
' row by patient ID and records in Settings(7, 0) whether the provider number is a UPIN or an NPI,
' which Manual reads to label the number box. CheckDuplicateID rescans the same file to set
' Duplicate and AllSet for a typed ID.
Option Explicit On
Imports System.IO

Partial Public Class frmLabImporter
    Inherits System.Windows.Forms.Form


    Private Sub btnYesterday_Click(sender As Object, e As EventArgs) Handles btnYesterday.Click
        ' DateTime.Today has a midnight time, so every picker gets yesterday at 00:00.
        Dim day As Date = DateTime.Today
        day = day.AddDays(-1)

        dtpRequested.Value = day
        dtpObservationStart.Value = day
        dtpObservationEnd.Value = day
        dtpReceived.Value = day
        dtpResulted.Value = day

    End Sub

    Private Sub btnCopyTimes_Click(sender As Object, e As EventArgs) Handles btnCopyTimes.Click
        ' Copies the requested picker's full date and time, not just its date, into the other four
        ' pickers.
        Dim time As Date = dtpRequested.Value

        dtpObservationStart.Value = time
        dtpObservationEnd.Value = time
        dtpReceived.Value = time
        dtpResulted.Value = time
    End Sub

    ''' <summary>
    ''' Puts the form in manual-entry mode: the patient and provider fields open with placeholder
    ''' text and yellow highlighting, and the validation state is cleared so the new entry has to be
    ''' checked again.
    ''' </summary>
    Sub Manual()

        'Disable search button
        btnLookupID.Enabled = False
        pbxSearch.Visible = False
        ckbxMultiFunction.Text = "Add This Patient to the Patients.txt file"
        ckbxMultiFunction.Checked = True

        'Enable fields needed for adding patient to Patients.txt file
        boxFName.Enabled = True
        boxFName.Text = "FIRST NAME"
        boxFName.BackColor = Color.Yellow

        boxLName.Enabled = True
        boxLName.Text = "LAST NAME"
        boxLName.BackColor = Color.Yellow

        boxDOB.Enabled = True
        boxDOB.Value = "01/01/1950"
        boxDOB.BackColor = Color.Yellow

        boxGender.Enabled = True
        boxGender.SelectedIndex = 0

        boxProviderLast.Enabled = True
        boxProviderLast.Text = "PROV. LAST NAME"
        boxProviderLast.BackColor = Color.Yellow

        boxProviderFirst.Enabled = True
        boxProviderFirst.Text = "PROV. FIRST NAME"
        boxProviderFirst.BackColor = Color.Yellow

        boxUPIN.Enabled = True
        ' Settings(7, 0) holds "U" or "N" as set by LookupID; an unset value falls back to the
        ' UPIN label.
        If Settings(7, 0) = "U" Or Settings(7, 0) = "" Then
            boxUPIN.Text = "UPIN"
        Else
            boxUPIN.Text = "NPI"
        End If

        boxUPIN.BackColor = Color.Yellow

        boxPatientID.Text = ""
        boxPatientID.BackColor = Color.Yellow
        boxPatientID.Select()

        'Reset boolean states
        AllSet = False

        ' Clears all four Validation flags, indexes 0 to 3.
        For Count = 0 To 3
            Validation(Count) = False
        Next

        ' In manual mode Duplicate starts True and stays so until CheckDuplicateID finds the ID
        ' absent from Patients.txt.
        Duplicate = True

    End Sub

    ''' <summary>
    ''' Puts the form in lookup mode: the patient fields are locked and reset to placeholders
    ''' because LookupID fills them, and only the ID box stays highlighted.
    ''' </summary>
    Sub PatientsTxt()

        'Enable search button
        btnLookupID.Enabled = True
        pbxSearch.Visible = True
        ckbxMultiFunction.Text = "Assign Results to a Different Provider"
        ckbxMultiFunction.Checked = False

        'Disable fields that are filled from the Patients.txt file
        boxFName.Enabled = False
        boxFName.Text = "FIRST NAME"
        boxFName.BackColor = Color.White

        boxLName.Enabled = False
        boxLName.Text = "LAST NAME"
        boxLName.BackColor = Color.White

        boxDOB.Enabled = False
        boxDOB.Value = "01/01/1950"
        boxDOB.BackColor = Color.White

        boxGender.Enabled = False
        boxGender.SelectedIndex = 0

        boxProviderLast.Enabled = False
        boxProviderLast.Text = "PROV. LAST NAME"
        boxProviderLast.BackColor = Color.White

        boxProviderFirst.Enabled = False
        boxProviderFirst.Text = "PROV. FIRST NAME"
        boxProviderFirst.BackColor = Color.White

        boxUPIN.Enabled = False
        boxUPIN.Text = "UPIN/NPI"
        boxUPIN.BackColor = Color.White

        boxPatientID.Text = ""
        boxPatientID.BackColor = Color.Yellow
        boxPatientID.Select()

        Duplicate = False

    End Sub

    Sub StartOver()

        'Delete temporary files for this form instance
        Directory.Delete("TempFiles" & Instance, True)

        Directory.CreateDirectory("TempFiles" & Instance)

        'Reset checkbox settings
        Dim checkboxsettings() As CheckBox = {ckbx0, ckbx1, ckbx2, ckbx3, ckbx4, ckbx5, ckbx6, ckbx7, ckbx8, ckbx9, ckbx10,
               ckbx11, ckbx12, ckbx13, ckbx14, ckbx15, ckbx16, ckbx17, ckbx18, ckbx19, ckbx20, ckbx21, ckbx22, ckbx23, ckbx24, ckbx25,
               ckbx26, ckbx27, ckbx28, ckbx29}

        For Count = 0 To 29
            checkboxsettings(Count).Checked = False
        Next

        checkboxsettings = Nothing

        ResetDatesTimes()

        ' If neither radio button is checked, the patient fields keep their current state.
        If rbtnManual.Checked = True Then
            Manual()
        ElseIf rbtnPatients.Checked = True Then
            PatientsTxt()
        End If

        For Count = 0 To 3
            Validation(Count) = False
        Next

        Duplicate = False

        'Reset stored info about parameters and vials in storage array
        'Reset collection date note
        Settings(6, 0) = 0

        For Count = 0 To 29
            Settings(10, Count) = ""
        Next

        'Reset Order ID
        boxOrderID.Text = ""

    End Sub

    Private Sub btnLookupID_Click(sender As Object, e As EventArgs) Handles btnLookupID.Click
        LookupID()
    End Sub

    Private Sub pbxSearch_Click(sender As Object, e As EventArgs) Handles pbxSearch.Click
        My.Forms.frmLookupPatient.Show()
    End Sub

    ''' <summary>
    ''' Reads every row of Patients.txt and compares field 0 with the typed ID; any match sets
    ''' Duplicate, and AllSet is set either way once the scan finishes.
    ''' </summary>
    Sub CheckDuplicateID()

        Using Parser As New Microsoft.VisualBasic.FileIO.
           TextFieldParser("Patients.txt")

            Parser.TextFieldType = FileIO.FieldType.Delimited
            Parser.SetDelimiters("|")

            Dim currentRow As String()
            Dim exists As Boolean = False

            'Loop through Patients.txt until reaching end of file
            While Not Parser.EndOfData
                currentRow = Parser.ReadFields
                If currentRow(0) = boxPatientID.Text Then
                    exists = True
                End If

            End While

            currentRow = Nothing

            If exists Then

                ' The entry is complete (this runs only then), so the export reports the duplicate.
                Duplicate = True
                AllSet = True

                boxPatientID.Select()

            Else
                Duplicate = False
                AllSet = True

            End If

        End Using

    End Sub

    ''' <summary>
    ''' Fills the patient fields from the Patients.txt row whose field 0 equals the typed ID, using
    ''' column 1 first name, 2 last name, 3 gender, 4 birth date, 5 provider number, 6 and 7
    ''' provider last and first name. The scan does not stop at a match, so if an ID repeats, the
    ''' last matching row's values remain.
    ''' </summary>
    Sub LookupID()
        ckbxMultiFunction.Checked = False
        ' Marks the provider as unchanged, since the fields are being reloaded from the file.
        Settings(7, 1) = "Not Changed"

        Using Parser As New Microsoft.VisualBasic.FileIO.
           TextFieldParser("Patients.txt")

            Parser.TextFieldType = FileIO.FieldType.Delimited
            Parser.SetDelimiters("|")

            Dim currentRow As String()
            Dim exists As Boolean = False

            'Loop through Patients.txt until reaching end of file
            While Not Parser.EndOfData
                currentRow = Parser.ReadFields
                If currentRow(0) = boxPatientID.Text Then
                    exists = True
                    AllSet = True

                    boxFName.Text = currentRow(1)
                    boxLName.Text = currentRow(2)
                    ' CDate parses the file's date with the current culture, the one the program
                    ' writes it in.
                    Dim dob As Date = CDate(currentRow(4))
                    boxDOB.Value = dob
                    boxGender.Text = currentRow(3)
                    boxProviderLast.Text = currentRow(6)
                    boxProviderFirst.Text = currentRow(7)

                    boxUPIN.Text = currentRow(5)
                    ' A 10-character number is taken as an NPI ("N") and any other length as a
                    ' UPIN ("U"); for example "1234567890" gives "N".
                    If Len(currentRow(5)) = 10 Then
                        Settings(7, 0) = "N"
                    Else
                        Settings(7, 0) = "U"
                    End If

                    btnLookupID.Select() 'Take cursor off fields
                End If

            End While

            currentRow = Nothing

            ' The empty-ID check runs after the scan, so the file is still read when no ID was
            ' typed.
            If boxPatientID.Text = "" Then
                MsgBox("Please enter a patient ID and then click Lookup ID", vbOKOnly, "No ID Selected")
                boxPatientID.Select()
            Else
                ' When no row matched, PatientsTxt puts the fields back to placeholders before the
                ' ID box is focused for another try.
                If boxFName.Text = "First Name" Or exists = False Then
                    MsgBox("Patient ID not found in patient list." & vbCrLf & vbCrLf & "Check ID, update Patients.txt file, or select Manual Entry",
                           vbOKOnly, "Patient Not Found")

                    'Reset patient lookup fields
                    PatientsTxt()

                    boxPatientID.Select()
                End If

            End If

        End Using

    End Sub

End Class
