' Turns the lab results entered on this form into one HL7 version 2.3 ORU result file when Export
' is clicked. The click handler first settles the patient lookup flags and builds the patient,
' provider and date fields from the form. It refuses to continue when the destination folder is
' missing, patient data is incomplete or duplicated, or no lab is checked. It then writes the MSH,
' PID and ORC headers and, for each checked test, reads the pipe-delimited temp file that test's
' entry screen left in the TempFiles folder for this Instance, emitting an OBR group with its OBX
' and NTE lines. Afterwards the patient may be appended to Patients.txt, and the user either
' starts over or the settings are saved, the temp folder deleted and the program ended.
Imports System.IO
Imports Microsoft.VisualBasic.FileIO

Partial Public Class frmLabImporter
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Validates the form, writes one HL7 ORU file, then optionally appends the patient to
    ''' Patients.txt. The HL7 file holds MSH, PID and ORC segments, followed by an OBR group for each checked
    ''' test whose temp file exists. The temp files are read by fixed row position, so each block
    ''' below depends on the exact row layout its entry screen wrote.
    ''' </summary>
    Private Sub btnExport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExport.Click
        ' The lookup flags are only touched for a manual entry whose four Validation entries are
        ' all True. In any other case AllSet and Duplicate keep whatever values they already held,
        ' and the AllSet and Duplicate branches below read those values as they stand.
        If rbtnManual.Checked = True And Validation(0) = True And Validation(1) = True And Validation(2) = True And Validation(3) = True Then
            If ckbxMultiFunction.Checked = True Then
                ' With the add-patient box checked, CheckDuplicateID runs before any branch below
                ' reads Duplicate and AllSet, so the duplicate question is settled before anything
                ' is written.
                CheckDuplicateID()
            Else
                ' Without the add-patient box no row will be appended to Patients.txt, so there is
                ' nothing to clash with. The duplicate flag is cleared and the entry is marked
                ' complete directly.
                Duplicate = False
                AllSet = True
            End If
        End If
        ' These conversions run before any of the messages below. A DOB that CDate cannot parse
        ' raises InvalidCastException before the user sees a validation message.
        PID = boxPatientID.Text
        ' The caret is the HL7 component separator declared in MSH-2, so the name goes out as
        ' Last^First. The same string is also part of the output file name built further down.
        PName = boxLName.Text & "^" & boxFName.Text
        ' CDate follows the current culture, so text such as 03/04 can parse to different days on
        ' machines with different regional settings.
        Dim ConvertedDate As Date = CDate(boxDOB.Text)
        ' The result is eight digits with leading zeros, year then month then day, the HL7 date
        ' form; month 3 and day 5 end the string in 0305.
        PDOB = ConvertedDate.ToString("yyyyMMdd")
        ' Only the first character is sent, so Male becomes M, Female F and an unknown (empty) gender
        ' nothing.
        PGender = Strings.Left(boxGender.Text, 1)
        ' UPIN^last name is the provider value used in ORC-12 and in every OBR. There, seven more
        ' carets and Settings(7,0) are appended, which puts that setting in the ninth component.
        Provider = boxUPIN.Text & "^" & boxProviderLast.Text
        ' The destination is checked first, so a missing folder is reported even when patient data
        ' is also incomplete. Settings(0,0) is later concatenated straight onto the file name, so
        ' it has to end with a path separator for the file to land inside the folder.
        If Settings(0, 0) = "" Or Not Directory.Exists(Settings(0, 0)) Then
            MsgBox("Please select a valid destination for the HL7 files", MsgBoxStyle.OkOnly, "Location Not Properly Set")
            ' Show opens the settings form without blocking and the handler then ends, so Export
            ' has to be clicked again after a folder is chosen.
            frmSettings.Show()
        ElseIf AllSet = False Then
            MsgBox("Please check patient and provider information", MsgBoxStyle.OkOnly, "Missing or Incorrect Information")
        ElseIf Duplicate = True Then
            ' Nothing has been written at this point, so refusing here leaves neither an HL7 file
            ' nor a new Patients.txt row.
            MsgBox("This Patient ID exists in the Patients.txt file." & vbCrLf & vbCrLf & "Use the Patients.txt method to lookup this Patient ID or" & vbCrLf & "uncheck Add This Patient to the Patients.txt file box", MsgBoxStyle.OkOnly, "Duplicate Patient ID")
        ElseIf boxPatientID.Text = "" Or boxFName.Text = "FIRST NAME" Then
            ' A first-name box still holding its FIRST NAME placeholder is treated the same as an
            ' empty ID: the patient fields have not been filled by a lookup.
            MsgBox("Please enter a patient ID and click Lookup ID", MsgBoxStyle.OkOnly, "No ID Selected")
            ' Focus goes back to the ID box so the user can type an ID and look it up before
            ' trying again.
            boxPatientID.Select()
        ElseIf ckbx0.Checked = False And ckbx1.Checked = False And ckbx2.Checked = False And ckbx3.Checked = False And ckbx5.Checked = False And ckbx6.Checked = False And ckbx7.Checked = False And ckbx8.Checked = False And ckbx9.Checked = False And ckbx10.Checked = False And ckbx11.Checked = False And ckbx12.Checked = False And ckbx13.Checked = False And ckbx14.Checked = False And ckbx15.Checked = False And ckbx16.Checked = False And ckbx17.Checked = False And ckbx19.Checked = False And ckbx20.Checked = False And ckbx21.Checked = False And ckbx23.Checked = False And ckbx24.Checked = False And ckbx25.Checked = False And ckbx28.Checked = False And ckbx29.Checked = False Then
            MsgBox("Please select at least 1 lab to export", MsgBoxStyle.OkOnly, "No Labs Checked")
        Else
            'These declarations are next here due to possible time changes
            ' 14-digit HL7 timestamp in 24-hour time, so 2:05:09 PM ends in 140509.
            Requested = dtpRequested.Value.ToString("yyyyMMddHHmmss")
            Received = dtpReceived.Value.ToString("yyyyMMddHHmmss")
            ' Resulted is also MSH-7, OBR-22 and the last part of the file name, so two exports
            ' for the same patient with the same result time go to the same file name.
            Resulted = dtpResulted.Value.ToString("yyyyMMddHHmmss")
            ' Settings(8,2) = 0 keeps the separate observation pickers. Any other value collapses
            ' the observation window to the requested time, so OBR-7, OBR-8 and the OBX
            ' observation times then all carry the requested timestamp.
            If Settings(8, 2) = 0 Then
                ObservationStart = dtpObservationStart.Value.ToString("yyyyMMddHHmmss")
                ObservationEnd = dtpObservationEnd.Value.ToString("yyyyMMddHHmmss")
            Else
                ObservationStart = dtpRequested.Value.ToString("yyyyMMddHHmmss")
                ObservationEnd = dtpRequested.Value.ToString("yyyyMMddHHmmss")
            End If
            Dim MessageControlID As String
            ' Taken from the clock to the second, this value becomes the MSH-10 message control
            ' ID, ORC-9 and the fallback order ID. Two exports started within the same second
            ' share it.
            MessageControlID = Now.ToString("yyyyMMddHHmmss")
            ' False overwrites any existing file with the same name. The name is the destination
            ' folder, then Last^First, the patient ID and the 14-digit result time separated by
            ' carets, then .HL7. A character that Windows rejects in file names makes this
            ' constructor throw before anything is written.
            Dim sw As New System.IO.StreamWriter(Settings(0, 0) & PName & "^" & PID & "^" & Resulted & ".HL7", False)
            ' MSH by position: encoding characters, sending application, an empty field, receiving
            ' application, an empty field, message time (the result time, not the clock), message
            ' type ORU, control ID, processing ID P and version 2.3. Every later segment relies on
            ' the | and ^ separators declared here.
            sw.WriteLine("MSH|^~\&|LabImporterPro||EMR||" & Resulted & "||ORU|" & MessageControlID & "|P|2.3")
            ' The patient ID fills PID-2, PID-3 and PID-18. The name goes to PID-5, the DOB to
            ' PID-7 and the one-letter gender to PID-8. Empty fields are kept as bare pipes so
            ' each value stays at its position.
            sw.WriteLine("PID|1|" & PID & "|" & PID & "||" & PName & "||" & PDOB & "|" & PGender & "||||||||||" & PID)
            Dim ORCID As String
            ' An order ID typed on the form becomes both the placer and the filler number. Without
            ' one, the message control ID is used instead, so the order number is still unique to
            ' the second.
            If boxOrderID.Text <> "" Then
                ORCID = boxOrderID.Text & "^In House"
            Else
                ORCID = MessageControlID & "^In House"
            End If
            ' ORC carries order control RE and status CM, with the control ID as ORC-9. The
            ' technician is both entered-by and verified-by, and the ordering provider has
            ' Settings(7,0) in its ninth component. The same ORCID is repeated in every OBR below.
            sw.WriteLine("ORC|RE|" & ORCID & "|" & ORCID & "||CM||||" & MessageControlID & "|" & cbxTechnician.Text & "|" & cbxTechnician.Text & "|" & Provider & "^^^^^^^" & Settings(7, 0))
            ' LabNumber is the OBR set ID. It only advances inside a block that runs, so the OBR
            ' segments are numbered 1, 2, 3 with no gaps, whichever tests are checked.
            Dim LabNumber As Integer = 0
            ' Read only by the custom-lab loop at the end, which resets it for each custom lab.
            Dim HasResults As Boolean

            'Drug Screen 1 
            If ckbx0.Checked = True And System.IO.File.Exists("TempFiles" & Instance & "/DrugScreen1.tmp") = True Then

                ' Drug Screen 1 file layout by position: a first row that is skipped, a row with
                ' lot in field 0, expiry in field 1 and the OBR test code in field 3, twelve
                ' result rows, then a comment row. The file needs at least 15 rows; past the end
                ' ReadFields returns Nothing and indexing it throws while the HL7 writer is still
                ' open.
                LabNumber = LabNumber + 1
                ' Declared without a type, so every cell is an Object. Rows 0-11 hold the results,
                ' row 12 the comment and row 13 lot, expiry and test code.
                Dim EXPResults(13, 3)
                '0 - Compound
                '1 - Pos/Neg Result
                '2 - HL7 Abn/Norm coding
                '3 - Specific Result ID

                Dim MiniCount As Integer
                Dim ManagementID As String
                ' Each block opens its own parser on a relative path, so the temp folder is
                ' resolved against the working directory, the same directory Patients.txt is
                ' written to.
                Using MyReader As New Microsoft.VisualBasic.FileIO.TextFieldParser("TempFiles" & Instance & "/DrugScreen1.tmp")
                    MyReader.TextFieldType = FileIO.FieldType.Delimited
                    MyReader.SetDelimiters("|")
                    Dim currentRow As String()

                    ' The first row is read and discarded; the lot row is the second row of the
                    ' file.
                    currentRow = MyReader.ReadFields()
                    currentRow = MyReader.ReadFields()
                    ' Lot and expiry feed the last Lot/Exp OBX, and field 3 becomes the code half
                    ' of OBR-4.
                    EXPResults(13, 0) = currentRow(0)
                    EXPResults(13, 1) = currentRow(1)
                    EXPResults(13, 2) = currentRow(3)

                    For Row = 0 To 11

                        currentRow = MyReader.ReadFields()

                        '0 - Drug
                        '1 - Positive/Negative
                        '2 - Screen Number Coding
                        '3 - Specific Result ID
                        EXPResults(Row, 0) = currentRow(0)
                        ' Field 2 is compared as a number, so it must hold numeric text. 0 gives
                        ' POSITIVE flagged A, 1 gives NEGATIVE flagged N, and any other number
                        ' marks the row U with no result text.
                        If currentRow(2) = 0 Then
                            EXPResults(Row, 1) = "POSITIVE"
                            EXPResults(Row, 2) = "A"
                        ElseIf currentRow(2) = 1 Then
                            EXPResults(Row, 1) = "NEGATIVE"
                            EXPResults(Row, 2) = "N"
                        Else
                            ' U rows are later left out of the message entirely rather than sent
                            ' with an empty value.
                            EXPResults(Row, 2) = "U"
                        End If
                        ' Field 3 is a result ID typed by the tech; when it is blank, the OBX loop
                        ' builds one from the OBR and OBX numbers instead.
                        EXPResults(Row, 3) = currentRow(3)
                    Next
                    ' The row after the twelve results is the comment: its title in field 0 and
                    ' its text in field 1.
                    currentRow = MyReader.ReadFields()
                    EXPResults(12, 0) = currentRow(0)
                    EXPResults(12, 1) = currentRow(1)
                    MyReader.Close()
                    currentRow = Nothing
                End Using
                ' The OBR layout is positional and shared by every block: set ID, placer and
                ' filler order, code^test name in OBR-4, requested time, observation start and
                ' end, received time in OBR-14, specimen source in OBR-15, ordering provider, then
                ' Settings(3,0), Settings(1,0) and Settings(2,0), the result time in OBR-22,
                ' status F in OBR-25, the technician in OBR-34 and the requested time again in
                ' OBR-36. Adding or dropping one pipe shifts every later field.
                sw.WriteLine("OBR|" & LabNumber & "|" & ORCID & "|" & ORCID & "|" & EXPResults(13, 2) & "^Cassette Drug Screen||" & Requested & "|" & ObservationStart & "|" & ObservationEnd & "||||||" & Received & "|Urine|" & Provider & "^^^^^^^" & Settings(7, 0) & "|" & Settings(3, 0) & "|||" & Settings(1, 0) & "|" & Settings(2, 0) & "|" & Resulted & "|||F|||||||||" & cbxTechnician.Text & "||" & Requested)

                ' Count is not declared here and is reused by every block, so each block resets it
                ' before use. Count walks the twelve result rows while MiniCount numbers only the
                ' OBX lines actually written, so skipped U rows leave no gap in the set IDs.
                Count = 0
                MiniCount = 1
                While Count < 12
                    If EXPResults(Count, 3) <> "" Then
                        ' The generated ID is 00, the OBR number and the OBX number as two digits.
                        ' In the first OBR, the third written result gets 00103. Because the same
                        ' MiniCount is used, a generated ID always matches its OBX set ID.
                        ManagementID = EXPResults(Count, 3)
                    Else : ManagementID = "00" & LabNumber & MiniCount.ToString("D2")
                    End If 'Manual Tech Entered Result ID or Auto Generated

                    If EXPResults(Count, 2) <> "U" Then 'Don't report Undetermined results
                        ' OBX-7 holds a fixed Negative reference range and OBX-8 holds the A or N
                        ' flag. Every result is final (F) and stamped with the observation start
                        ' time in OBX-14.
                        sw.WriteLine("OBX|" & MiniCount & "|ST|" & ManagementID & "^" & EXPResults(Count, 0) & "||" & EXPResults(Count, 1) & "||Negative|" & EXPResults(Count, 2) & "|||F|||" & ObservationStart)
                        MiniCount = MiniCount + 1
                    End If
                    Count = Count + 1
                End While
                ' The comment OBX is written only when it has text, and it takes the next set ID;
                ' after ten written results it is 11. Its generated ID follows the same 00
                ' pattern.
                If EXPResults(12, 1) <> "" Then
                    sw.WriteLine("OBX|" & MiniCount & "|TX|00" & LabNumber & MiniCount.ToString("D2") & "^" & EXPResults(12, 0) & "||" & EXPResults(12, 1) & "||||||F|||" & ObservationStart)
                    MiniCount = MiniCount + 1
                End If
                ' Lot and expiry go out only when both are filled; a lot without an expiry is
                ' dropped.
                If EXPResults(13, 0) <> "" And EXPResults(13, 1) <> "" Then
                    sw.WriteLine("OBX|" & MiniCount & "|TX|00" & LabNumber & MiniCount.ToString("D2") & "^Lot/Exp. Date||Lot: " & EXPResults(13, 0) & " - Exp. Date: " & EXPResults(13, 1) & "||||||F|||" & ObservationStart)
                End If
                ' The array is released here; the next block declares its own.
                EXPResults = Nothing
            End If

            'Drug Screen 3 
            If ckbx1.Checked = True And System.IO.File.Exists("TempFiles" & Instance & "/DrugScreen3.tmp") = True Then

                ' Drug Screen 3 file layout: a skipped first row, a lot/expiry/code row, one
                ' overall pass/fail row, 18 positive/negative rows, 5 low/high rows and a comment
                ' row, 27 rows in all. They fill array rows 25, 24, 0-17, 18-22 and 23, in that
                ' order.
                LabNumber = LabNumber + 1
                ' Rows 0-17 hold the positive/negative results, 18-22 the low/high results, 23 the
                ' comment, 24 the overall pass/fail result, and 25 lot, expiry and (in column 3)
                ' the test code.
                Dim EXPResults(25, 4)
                '0 - Compound
                '1 - HL7 Pos/Neg Coding
                '2 - HL7 Abn/Norm Coding or Pass/Fail

                Dim MiniCount As Integer
                Dim ResultText As String
                Dim ManagementID As String
                Using MyReader As New Microsoft.VisualBasic.FileIO.TextFieldParser("TempFiles" & Instance & "/DrugScreen3.tmp")
                    MyReader.TextFieldType = FileIO.FieldType.Delimited
                    MyReader.SetDelimiters("|")
                    Dim currentRow As String()

                    currentRow = MyReader.ReadFields()
                    currentRow = MyReader.ReadFields()
                    EXPResults(25, 0) = currentRow(0)
                    EXPResults(25, 1) = currentRow(1)
                    ' Here the test code goes to column 3, whereas Drug Screen 1 stores it in
                    ' column 2, because column 2 of this row is not used.
                    EXPResults(25, 3) = currentRow(3)

                    'Pass/Fail Result
                    '0 - Drug
                    '1 - Pass/Fail
                    '2 - Specific Result ID
                    currentRow = MyReader.ReadFields()
                    EXPResults(24, 0) = currentRow(0)
                    ' The code is compared as a number. 0 to 5 map to NORMAL, ABNORMAL, LOW, HIGH,
                    ' PASS and FAIL, with HL7 flags N, A, L, H, N and A, so PASS shares N with
                    ' NORMAL and FAIL shares A with ABNORMAL. Any other number gives U.
                    If currentRow(1) = 0 Then
                        EXPResults(24, 1) = "NORMAL"
                        EXPResults(24, 2) = "N"
                    ElseIf currentRow(1) = 1 Then
                        EXPResults(24, 1) = "ABNORMAL"
                        EXPResults(24, 2) = "A"
                    ElseIf currentRow(1) = 2 Then
                        EXPResults(24, 1) = "LOW"
                        EXPResults(24, 2) = "L"
                    ElseIf currentRow(1) = 3 Then
                        EXPResults(24, 1) = "HIGH"
                        EXPResults(24, 2) = "H"
                    ElseIf currentRow(1) = 4 Then
                        EXPResults(24, 1) = "PASS"
                        EXPResults(24, 2) = "N"
                    ElseIf currentRow(1) = 5 Then
                        EXPResults(24, 1) = "FAIL"
                        EXPResults(24, 2) = "A"
                    Else : EXPResults(24, 2) = "U"
                    End If

                    ' Row runs on from 18 into the low/high loop below without being reset.
                    ' The two loops together fill rows 0-22.
                    Dim Row As Integer = 0

                    'Pos/Neg Results
                    '0 - Drug
                    '1 - Positive/Negative
                    '2 - Screen Number Coding
                    '3 - Specific Result ID
                    While Row < 18
                        currentRow = MyReader.ReadFields()
                        ' Positive/negative rows keep their result ID in field 3 and their code in
                        ' field 2, the same layout as Drug Screen 1.
                        EXPResults(Row, 0) = currentRow(0)
                        EXPResults(Row, 3) = currentRow(3)
                        If currentRow(2) = 0 Then
                            EXPResults(Row, 1) = "POSITIVE"
                            EXPResults(Row, 2) = "A"
                        ElseIf currentRow(2) = 1 Then
                            EXPResults(Row, 1) = "NEGATIVE"
                            EXPResults(Row, 2) = "N"
                        Else : EXPResults(Row, 2) = "U"
                        End If
                        Row = Row + 1
                    End While

                    'Low/High Results
                    '0 - Drug
                    '1 - Low/High
                    '2 - Specific Result ID
                    While Row < 23
                        currentRow = MyReader.ReadFields()
                        EXPResults(Row, 0) = currentRow(0)
                        ' In the low/high rows the code is in field 1, so the result ID sits one
                        ' field earlier, in field 2.
                        EXPResults(Row, 3) = currentRow(2)
                        ' Same six-way numeric code as the overall pass/fail row above.
                        If currentRow(1) = 0 Then
                            EXPResults(Row, 1) = "NORMAL"
                            EXPResults(Row, 2) = "N"
                        ElseIf currentRow(1) = 1 Then
                            EXPResults(Row, 1) = "ABNORMAL"
                            EXPResults(Row, 2) = "A"
                        ElseIf currentRow(1) = 2 Then
                            EXPResults(Row, 1) = "LOW"
                            EXPResults(Row, 2) = "L"
                        ElseIf currentRow(1) = 3 Then
                            EXPResults(Row, 1) = "HIGH"
                            EXPResults(Row, 2) = "H"
                        ElseIf currentRow(1) = 4 Then
                            EXPResults(Row, 1) = "PASS"
                            EXPResults(Row, 2) = "N"
                        ElseIf currentRow(1) = 5 Then
                            EXPResults(Row, 1) = "FAIL"
                            EXPResults(Row, 2) = "A"
                        Else : EXPResults(Row, 2) = "U"
                        End If
                        Row = Row + 1
                    End While

                    ' The comment row comes after the 23 result rows. It is stored at row 23,
                    ' which the result loop below stops just short of, so it is never written as a
                    ' result.
                    currentRow = MyReader.ReadFields()
                    EXPResults(23, 0) = currentRow(0)
                    EXPResults(23, 1) = currentRow(1)
                    MyReader.Close()
                    currentRow = Nothing
                End Using
                sw.WriteLine("OBR|" & LabNumber & "|" & ORCID & "|" & ORCID & "|" & EXPResults(25, 3) & "^iCup Drug Screen||" & Requested & "|" & ObservationStart & "|" & ObservationEnd & "||||||" & Received & "|Urine|" & Provider & "^^^^^^^" & Settings(7, 0) & "|" & Settings(3, 0) & "|||" & Settings(1, 0) & "|" & Settings(2, 0) & "|" & Resulted & "|||F|||||||||" & cbxTechnician.Text & "||" & Requested)

                ' The overall pass/fail OBX, when determined, is always the first OBX of this OBR.
                ' Its ID is therefore 01, the OBR number and 01; as the second OBR, it gets 01201.
                MiniCount = 1

                'Pass/Fail Results
                If EXPResults(24, 2) <> "U" Then 'Don't Report Undetermined Results
                    sw.WriteLine("OBX|" & MiniCount & "|ST|01" & LabNumber & MiniCount.ToString("D2") & "^" & EXPResults(24, 0) & "||" & EXPResults(24, 1) & "||Pass/Normal|" & EXPResults(24, 2) & "|||F|||" & ObservationStart)
                    MiniCount = MiniCount + 1
                End If

                Count = 0
                While Count < 23
                    If EXPResults(Count, 2) <> "U" Then 'Don't report Undetermined results
                        ' Position decides the reference range text: rows 0-17 show Negative, and
                        ' rows 18-22 show Pass/Normal.
                        If Count < 18 Then
                            ResultText = "Negative"
                        Else : ResultText = "Pass/Normal"
                        End If
                        If EXPResults(Count, 3) <> "" Then
                            ' Generated IDs here start with 01, which keeps them apart from the 00
                            ' IDs of Drug Screen 1 in the same message.
                            ManagementID = EXPResults(Count, 3)
                        Else : ManagementID = "01" & LabNumber & MiniCount.ToString("D2")
                        End If 'Manual Tech Entered Result ID or Auto Generated
                        sw.WriteLine("OBX|" & MiniCount & "|ST|" & ManagementID & "^" & EXPResults(Count, 0) & "||" & EXPResults(Count, 1) & "||" & ResultText & "|" & EXPResults(Count, 2) & "|||F|||" & ObservationStart)
                        MiniCount = MiniCount + 1
                    End If

                    Count = Count + 1

                End While

                If EXPResults(23, 1) <> "" Then
                    ' The comment and lot lines follow the result lines with the next set IDs and
                    ' the same 01 pattern.
                    sw.WriteLine("OBX|" & MiniCount & "|TX|01" & LabNumber & MiniCount.ToString("D2") & "^" & EXPResults(23, 0) & "||" & EXPResults(23, 1) & "||||||F|||" & ObservationStart)
                    MiniCount = MiniCount + 1
                End If
                If EXPResults(25, 0) <> "" And EXPResults(25, 1) <> "" Then
                    sw.WriteLine("OBX|" & MiniCount & "|TX|01" & LabNumber & MiniCount.ToString("D2") & "^Lot/Exp. Date||Lot: " & EXPResults(25, 0) & " - Exp. Date: " & EXPResults(25, 1) & "||||||F|||" & ObservationStart)
                End If

                EXPResults = Nothing

            End If


            'Drug Screen 2 
            If ckbx2.Checked = True And System.IO.File.Exists("TempFiles" & Instance & "/DrugScreen2.tmp") = True Then

                ' Drug Screen 2 file layout: no skipped row. The first row holds lot, expiry and
                ' the test code in field 3, followed by 16 result rows and a comment row, 18 rows
                ' in all.
                LabNumber = LabNumber + 1
                Dim EXPResults(17, 3)
                '0 - Compound
                '1 - Pos/Neg Result

                Dim ManagementID As String
                Dim MiniCount As Integer
                Using MyReader As New Microsoft.VisualBasic.FileIO.TextFieldParser("TempFiles" & Instance & "/DrugScreen2.tmp")
                    MyReader.TextFieldType = FileIO.FieldType.Delimited
                    MyReader.SetDelimiters("|")
                    Dim currentRow As String()

                    currentRow = MyReader.ReadFields()
                    EXPResults(17, 0) = currentRow(0)
                    EXPResults(17, 1) = currentRow(1)
                    EXPResults(17, 2) = currentRow(3)

                    For Row = 0 To 15

                        currentRow = MyReader.ReadFields()

                        '0 - Drug
                        '1 - Positive/Negative
                        EXPResults(Row, 0) = currentRow(0)
                        EXPResults(Row, 1) = currentRow(1)
                        ' Unlike the other drug screens, field 2 is copied as it stands rather
                        ' than decoded, so the file must already hold the HL7 flag. A literal U in
                        ' it leaves the row out below.
                        EXPResults(Row, 2) = currentRow(2)
                    Next
                    currentRow = MyReader.ReadFields()
                    EXPResults(16, 0) = currentRow(0)
                    EXPResults(16, 1) = currentRow(1)
                    MyReader.Close()
                    currentRow = Nothing
                End Using
                sw.WriteLine("OBR|" & LabNumber & "|" & ORCID & "|" & ORCID & "|" & EXPResults(17, 2) & "^Custom Drug Screen||" & Requested & "|" & ObservationStart & "|" & ObservationEnd & "||||||" & Received & "|Urine|" & Provider & "^^^^^^^" & Settings(7, 0) & "|" & Settings(3, 0) & "|||" & Settings(1, 0) & "|" & Settings(2, 0) & "|" & Resulted & "|||F|||||||||" & cbxTechnician.Text & "||" & Requested)

                Count = 0
                MiniCount = 1
                While Count < 16
                    ' Both the U test and OBX-8 read column 2 directly, and OBX-5 carries column 1
                    ' exactly as the file held it.
                    If EXPResults(Count, 2) <> "U" Then 'Don't report Undetermined results
                        If EXPResults(Count, 3) <> "" Then
                            ' Generated IDs take the 02 prefix; the fifth written result in the
                            ' third OBR gets 02305.
                            ManagementID = EXPResults(Count, 3)
                        Else : ManagementID = "02" & LabNumber & MiniCount.ToString("D2")
                        End If
                        'Manual Tech Entered Result ID or Auto Generated
                        sw.WriteLine("OBX|" & MiniCount & "|ST|" & ManagementID & "^" & EXPResults(Count, 0) & "||" & EXPResults(Count, 1) & "||Negative|" & EXPResults(Count, 2) & "|||F|||" & ObservationStart)
                        MiniCount = MiniCount + 1
                    End If
                    Count = Count + 1
                End While
                If EXPResults(16, 1) <> "" Then
                    sw.WriteLine("OBX|" & MiniCount & "|TX|02" & LabNumber & MiniCount.ToString("D2") & "^" & EXPResults(16, 0) & "||" & EXPResults(16, 1) & "||||||F|||" & ObservationStart)
                    MiniCount = MiniCount + 1
                End If
                If EXPResults(17, 0) <> "" And EXPResults(17, 1) <> "" Then
                    sw.WriteLine("OBX|" & MiniCount & "|TX|02" & LabNumber & MiniCount.ToString("D2") & "^Lot/Exp. Date||Lot: " & EXPResults(17, 0) & " - Exp. Date: " & EXPResults(17, 1) & "||||||F|||" & ObservationStart)
                End If
                EXPResults = Nothing
            End If

            'Urinalysis 1 
            If ckbx3.Checked = True And System.IO.File.Exists("TempFiles" & Instance & "/Urinalysis1.tmp") = True Then

                ' Urinalysis file layout: a lot/expiry/code row, 13 result rows stored at 0-12,
                ' then a comment row stored at 13. Row 14 holds lot, expiry and the test code.
                LabNumber = LabNumber + 1
                Dim EXPResults(14, 2)

                Using MyReader As New Microsoft.VisualBasic.FileIO.TextFieldParser("TempFiles" & Instance & "/Urinalysis1.tmp")
                    MyReader.TextFieldType = FileIO.FieldType.Delimited
                    MyReader.SetDelimiters("|")

                    Dim currentRow As String()

                    currentRow = MyReader.ReadFields()
                    EXPResults(14, 0) = currentRow(0)
                    EXPResults(14, 1) = currentRow(1)
                    EXPResults(14, 2) = currentRow(3)
                    For n = 0 To 12

                        currentRow = MyReader.ReadFields()
                        EXPResults(n, 0) = currentRow(0)
                        EXPResults(n, 1) = currentRow(1)
                        EXPResults(n, 2) = currentRow(2)

                    Next
                    currentRow = MyReader.ReadFields()
                    EXPResults(13, 0) = currentRow(0)
                    EXPResults(13, 1) = currentRow(1)
                    MyReader.Close()
                    currentRow = Nothing
                End Using
                sw.WriteLine("OBR|" & LabNumber & "|" & ORCID & "|" & ORCID & "|" & EXPResults(14, 2) & "^Urinalysis||" & Requested & "|" & ObservationStart & "|" & ObservationEnd & "||||||" & Received & "|Urine|" & Provider & "^^^^^^^" & Settings(7, 0) & "|" & Settings(3, 0) & "|||" & Settings(1, 0) & "|" & Settings(2, 0) & "|" & Resulted & "|||F|||||||||" & cbxTechnician.Text & "||" & Requested)
                ' The twelve urinalysis OBX lines are fixed. Each has its own code, its own
                ' reference range in OBX-7 and the flag from column 2, and they are written
                ' whether or not a value was entered.
                sw.WriteLine("OBX|1|ST|5778-6^" & EXPResults(0, 0) & "||" & EXPResults(0, 1) & "||Yellow|" & EXPResults(0, 2) & "|||F|||" & ObservationStart)
                sw.WriteLine("OBX|2|ST|32167-9^" & EXPResults(1, 0) & "||" & EXPResults(1, 1) & "||Clear|" & EXPResults(1, 2) & "|||F|||" & ObservationStart)
                ' Array row 2 gets no OBX of its own; its value is written later, as the start of
                ' OBX 6.
                sw.WriteLine("OBX|3|ST|25428-4^" & EXPResults(3, 0) & "||" & EXPResults(3, 1) & "||Negative|" & EXPResults(3, 2) & "|||F|||" & ObservationStart)
                sw.WriteLine("OBX|4|ST|5770-3^" & EXPResults(4, 0) & "||" & EXPResults(4, 1) & "||Negative|" & EXPResults(4, 2) & "|||F|||" & ObservationStart)
                sw.WriteLine("OBX|5|ST|2514-8^" & EXPResults(5, 0) & "||" & EXPResults(5, 1) & "||Negative|" & EXPResults(5, 2) & "|||F|||" & ObservationStart)
                ' OBX-5 here is row 2's value followed directly by row 6's value with no
                ' separator, so both appear in the single specific gravity result.
                sw.WriteLine("OBX|6|ST|5811-5^" & EXPResults(6, 0) & "||" & EXPResults(2, 1) & EXPResults(6, 1) & "||1.001-1.035|" & EXPResults(6, 2) & "|||F|||" & ObservationStart)
                sw.WriteLine("OBX|7|ST|5794-3^" & EXPResults(7, 0) & "||" & EXPResults(7, 1) & "||Negative|" & EXPResults(7, 2) & "|||F|||" & ObservationStart)
                sw.WriteLine("OBX|8|ST|5803-2^" & EXPResults(8, 0) & "||" & EXPResults(8, 1) & "||4.6-8.0|" & EXPResults(8, 2) & "|||F|||" & ObservationStart)
                sw.WriteLine("OBX|9|ST|20454-5^" & EXPResults(9, 0) & "||" & EXPResults(9, 1) & "||Negative|" & EXPResults(9, 2) & "|||F|||" & ObservationStart)
                sw.WriteLine("OBX|10|ST|19161-9^" & EXPResults(10, 0) & "||" & EXPResults(10, 1) & "|E.U./dL|<=1|" & EXPResults(10, 2) & "|||F|||" & ObservationStart)
                sw.WriteLine("OBX|11|ST|5802-4^" & EXPResults(11, 0) & "||" & EXPResults(11, 1) & "||Negative|" & EXPResults(11, 2) & "|||F|||" & ObservationStart)
                sw.WriteLine("OBX|12|ST|5799-2^" & EXPResults(12, 0) & "||" & EXPResults(12, 1) & "||Negative|" & EXPResults(12, 2) & "|||F|||" & ObservationStart)
                ' Set IDs for the optional lines continue from 13. The comment and lot lines use
                ' the fixed IDs 0313 and 0314 rather than IDs built from the set ID.
                Count = 13
                If EXPResults(13, 1) <> "" Then
                    sw.WriteLine("OBX|" & Count & "|TX|0313^" & EXPResults(13, 0) & "||" & EXPResults(13, 1) & "||||||F|||" & ObservationStart)
                    Count = Count + 1
                End If
                If EXPResults(14, 0) <> "" And EXPResults(14, 1) <> "" Then
                    sw.WriteLine("OBX|" & Count & "|TX|0314^Lot/Exp. Date||Lot: " & EXPResults(14, 0) & " - Exp. Date: " & EXPResults(14, 1) & "||||||F|||" & ObservationStart)
                End If
                EXPResults = Nothing
            End If

            'Influenza 
            If ckbx5.Checked = True And System.IO.File.Exists("TempFiles" & Instance & "/Influenza.tmp") = True Then

                ' Influenza file layout: a lot/expiry/code row, two result rows, then a comment
                ' row.
                LabNumber = LabNumber + 1
                Dim EXPResults(3, 2)

                Using MyReader As New Microsoft.VisualBasic.FileIO.TextFieldParser("TempFiles" & Instance & "/Influenza.tmp")
                    MyReader.TextFieldType = FileIO.FieldType.Delimited
                    MyReader.SetDelimiters("|")
                    Dim currentRow As String()

                    currentRow = MyReader.ReadFields()
                    EXPResults(3, 0) = currentRow(0)
                    EXPResults(3, 1) = currentRow(1)
                    EXPResults(3, 2) = currentRow(3)
                    For n = 0 To 1
                        currentRow = MyReader.ReadFields()
                        EXPResults(n, 0) = currentRow(0)
                        EXPResults(n, 1) = currentRow(1)
                        EXPResults(n, 2) = currentRow(2)
                    Next
                    currentRow = MyReader.ReadFields()
                    EXPResults(2, 0) = currentRow(0)
                    EXPResults(2, 1) = currentRow(1)
                    MyReader.Close()
                    currentRow = Nothing
                End Using
                sw.WriteLine("OBR|" & LabNumber & "|" & ORCID & "|" & ORCID & "|" & EXPResults(3, 2) & "^Influenza A/B||" & Requested & "|" & ObservationStart & "|" & ObservationEnd & "||||||" & Received & "|Nasal Swab|" & Provider & "^^^^^^^" & Settings(7, 0) & "|" & Settings(3, 0) & "|||" & Settings(1, 0) & "|" & Settings(2, 0) & "|" & Resulted & "|||F|||||||||" & cbxTechnician.Text & "||" & Requested)
                ' OBX-7 is left empty; OBX-8 carries column 2 exactly as the entry screen wrote
                ' it.
                sw.WriteLine("OBX|1|ST|46082-4^" & EXPResults(0, 0) & "||" & EXPResults(0, 1) & "|||" & EXPResults(0, 2) & "|||F|||" & ObservationStart)
                sw.WriteLine("OBX|2|ST|46083-2^" & EXPResults(1, 0) & "||" & EXPResults(1, 1) & "|||" & EXPResults(1, 2) & "|||F|||" & ObservationStart)
                ' The optional lines continue from set ID 3 with the fixed IDs 0403 and 0404.
                Count = 3
                If EXPResults(2, 1) <> "" Then
                    sw.WriteLine("OBX|" & Count & "|TX|0403^" & EXPResults(2, 0) & "||" & EXPResults(2, 1) & "||||||F|||" & ObservationStart)
                    Count = Count + 1
                End If
                If EXPResults(3, 0) <> "" And EXPResults(3, 1) <> "" Then
                    sw.WriteLine("OBX|" & Count & "|TX|0404^Lot/Exp. Date||Lot: " & EXPResults(3, 0) & " - Exp. Date: " & EXPResults(3, 1) & "||||||F|||" & ObservationStart)
                End If
                EXPResults = Nothing
            End If

            'ProTime 
            If ckbx6.Checked = True And System.IO.File.Exists("TempFiles" & Instance & "/Protime1.tmp") = True Then

                ' Protime file layout: a lot/expiry/code row, three numeric result rows, then a
                ' comment row. Only the first two results are always written.
                LabNumber = LabNumber + 1
                Dim EXPResults(4, 2)

                Using MyReader As New Microsoft.VisualBasic.FileIO.TextFieldParser("TempFiles" & Instance & "/Protime1.tmp")
                    MyReader.TextFieldType = FileIO.FieldType.Delimited
                    MyReader.SetDelimiters("|")
                    Dim currentRow As String()

                    currentRow = MyReader.ReadFields()
                    EXPResults(4, 0) = currentRow(0)
                    EXPResults(4, 1) = currentRow(1)
                    EXPResults(4, 2) = currentRow(3)
                    For n = 0 To 2
                        currentRow = MyReader.ReadFields()
                        EXPResults(n, 0) = currentRow(0)
                        EXPResults(n, 1) = currentRow(1)
                        EXPResults(n, 2) = currentRow(2)
                    Next
                    currentRow = MyReader.ReadFields()
                    EXPResults(3, 0) = currentRow(0)
                    EXPResults(3, 1) = currentRow(1)
                    MyReader.Close()
                    currentRow = Nothing
                End Using
                sw.WriteLine("OBR|" & LabNumber & "|" & ORCID & "|" & ORCID & "|" & EXPResults(4, 2) & "^Prothrombin Time||" & Requested & "|" & ObservationStart & "|" & ObservationEnd & "||||||" & Received & "|Fingerstick|" & Provider & "^^^^^^^" & Settings(7, 0) & "|" & Settings(3, 0) & "|||" & Settings(1, 0) & "|" & Settings(2, 0) & "|" & Resulted & "|||F|||||||||" & cbxTechnician.Text & "||" & Requested)
                ' NM values are written as the text the file held; nothing here checks that they
                ' are numeric.
                sw.WriteLine("OBX|1|NM|5902-2^" & EXPResults(0, 0) & "||" & EXPResults(0, 1) & "|||" & EXPResults(0, 2) & "|||F|||" & ObservationStart)
                sw.WriteLine("OBX|2|NM|34714-6^" & EXPResults(1, 0) & "||" & EXPResults(1, 1) & "|||" & EXPResults(1, 2) & "|||F|||" & ObservationStart)
                Count = 3
                ' The third result is written only when it has a value, and without a flag. Count
                ' then places the comment and lot lines after it, giving set IDs 3 and 4 without
                ' it and 4 and 5 with it.
                If EXPResults(2, 1) <> "" Then
                    sw.WriteLine("OBX|" & Count & "|NM|0603^" & EXPResults(2, 0) & "||" & EXPResults(2, 1) & "||||||F|||" & ObservationStart)
                    Count = Count + 1
                End If
                If EXPResults(3, 1) <> "" Then
                    sw.WriteLine("OBX|" & Count & "|TX|0604^" & EXPResults(3, 0) & "||" & EXPResults(3, 1) & "||||||F|||" & ObservationStart)
                    Count = Count + 1
                End If
                If EXPResults(4, 0) <> "" And EXPResults(4, 1) <> "" Then
                    sw.WriteLine("OBX|" & Count & "|TX|0605^Lot/Exp. Date||Lot: " & EXPResults(4, 0) & " - Exp. Date: " & EXPResults(4, 1) & "||||||F|||" & ObservationStart)
                End If
                EXPResults = Nothing
            End If

            'Fasting Blood Glucose 
            If ckbx7.Checked = True And System.IO.File.Exists("TempFiles" & Instance & "/FSBG.tmp") = True Then

                ' Fasting glucose file layout: a lot/expiry/code row, one five-field result row
                ' (name, value, fasting code, range, flag), then a comment row.
                LabNumber = LabNumber + 1
                Dim EXPResults(2, 4)

                Using MyReader As New Microsoft.VisualBasic.FileIO.TextFieldParser("TempFiles" & Instance & "/FSBG.tmp")
                    MyReader.TextFieldType = FileIO.FieldType.Delimited
                    MyReader.SetDelimiters("|")
                    Dim currentRow As String()

                    currentRow = MyReader.ReadFields()
                    EXPResults(2, 0) = currentRow(0)
                    EXPResults(2, 1) = currentRow(1)
                    EXPResults(2, 2) = currentRow(3)

                    currentRow = MyReader.ReadFields()
                    EXPResults(0, 0) = currentRow(0)
                    EXPResults(0, 1) = currentRow(1)
                    EXPResults(0, 2) = currentRow(2)
                    EXPResults(0, 3) = currentRow(3)
                    EXPResults(0, 4) = currentRow(4)

                    currentRow = MyReader.ReadFields()
                    EXPResults(1, 0) = currentRow(0)
                    EXPResults(1, 1) = currentRow(1)

                    MyReader.Close()
                    currentRow = Nothing
                End Using
                ' OBR-4 takes its test name from the result row's name rather than a fixed label.
                sw.WriteLine("OBR|" & LabNumber & "|" & ORCID & "|" & ORCID & "|" & EXPResults(2, 2) & "^" & EXPResults(0, 0) & "||" & Requested & "|" & ObservationStart & "|" & ObservationEnd & "||||||" & Received & "|Whole Blood|" & Provider & "^^^^^^^" & Settings(7, 0) & "|" & Settings(3, 0) & "|||" & Settings(1, 0) & "|" & Settings(2, 0) & "|" & Resulted & "|||F|||||||||" & cbxTechnician.Text & "||" & Requested)
                ' Units are fixed at mg/dL; the reference range and flag come from fields 3 and 4
                ' of the result row.
                sw.WriteLine("OBX|1|NM|2339-0^" & EXPResults(0, 0) & "||" & EXPResults(0, 1) & "|mg/dL|" & EXPResults(0, 3) & "|" & EXPResults(0, 4) & "|||F|||" & ObservationStart)
                ' The fasting field is compared as a number: 0 writes Yes, any other number writes
                ' No, and non-numeric text throws.
                If EXPResults(0, 2) = 0 Then
                    sw.WriteLine("OBX|2|ST|0701^Fasting||Yes||||||F|||" & ObservationStart)
                Else
                    sw.WriteLine("OBX|2|ST|0701^Fasting||No||||||F|||" & ObservationStart)
                End If
                Count = 3
                If EXPResults(1, 1) <> "" Then
                    sw.WriteLine("OBX|" & Count & "|TX|0702^" & EXPResults(1, 0) & "||" & EXPResults(1, 1) & "||||||F|||" & ObservationStart)
                    Count = Count + 1
                End If
                If EXPResults(2, 0) <> "" And EXPResults(2, 1) <> "" Then
                    sw.WriteLine("OBX|" & Count & "|TX|0703^Lot/Exp. Date||Lot: " & EXPResults(2, 0) & " - Exp. Date: " & EXPResults(2, 1) & "||||||F|||" & ObservationStart)
                End If
                EXPResults = Nothing
            End If

            'H. Pylori Breath Test 
            If ckbx8.Checked = True And System.IO.File.Exists("TempFiles" & Instance & "/HPylori1.tmp") = True Then

                ' H. pylori breath file layout: a lot/expiry/code row, three result rows and a
                ' comment row. Only the first result's flag is written.
                LabNumber = LabNumber + 1
                Dim EXPResults(4, 2)

                Using MyReader As New Microsoft.VisualBasic.FileIO.TextFieldParser("TempFiles" & Instance & "/HPylori1.tmp")
                    MyReader.TextFieldType = FileIO.FieldType.Delimited
                    MyReader.SetDelimiters("|")
                    Dim currentRow As String()

                    currentRow = MyReader.ReadFields()
                    EXPResults(4, 0) = currentRow(0)
                    EXPResults(4, 1) = currentRow(1)
                    EXPResults(4, 2) = currentRow(3)
                    For n = 0 To 2
                        currentRow = MyReader.ReadFields()
                        EXPResults(n, 0) = currentRow(0)
                        EXPResults(n, 1) = currentRow(1)
                        EXPResults(n, 2) = currentRow(2)
                    Next
                    currentRow = MyReader.ReadFields()
                    EXPResults(3, 0) = currentRow(0)
                    EXPResults(3, 1) = currentRow(1)
                    MyReader.Close()
                    currentRow = Nothing
                End Using
                sw.WriteLine("OBR|" & LabNumber & "|" & ORCID & "|" & ORCID & "|" & EXPResults(4, 2) & "^H. pylori Breath Test||" & Requested & "|" & ObservationStart & "|" & ObservationEnd & "||||||" & Received & "|Breath|" & Provider & "^^^^^^^" & Settings(7, 0) & "|" & Settings(3, 0) & "|||" & Settings(1, 0) & "|" & Settings(2, 0) & "|" & Resulted & "|||F|||||||||" & cbxTechnician.Text & "||" & Requested)
                sw.WriteLine("OBX|1|NM|29891-9^" & EXPResults(0, 0) & "||" & EXPResults(0, 1) & "|||" & EXPResults(0, 2) & "|||F|||" & ObservationStart)
                ' The NTE follows the first OBX and gives the interpretation bands for its value.
                sw.WriteLine("NTE|1||Positive > 200, Negative <60, Indeterminate 60-200")
                ' The second and third results are always written, with no flag and fixed IDs 0802
                ' and 0803.
                sw.WriteLine("OBX|2|NM|0802^" & EXPResults(1, 0) & "||" & EXPResults(1, 1) & "||||||F|||" & ObservationStart)
                sw.WriteLine("OBX|3|NM|0803^" & EXPResults(2, 0) & "||" & EXPResults(2, 1) & "||||||F|||" & ObservationStart)
                Count = 4
                If EXPResults(3, 1) <> "" Then
                    sw.WriteLine("OBX|" & Count & "|TX|0804^" & EXPResults(3, 0) & "||" & EXPResults(3, 1) & "||||||F|||" & ObservationStart)
                    Count = Count + 1
                End If
                If EXPResults(4, 0) <> "" And EXPResults(4, 1) <> "" Then
                    sw.WriteLine("OBX|" & Count & "|TX|0805^Lot/Exp. Date||Lot: " & EXPResults(4, 0) & " - Exp. Date: " & EXPResults(4, 1) & "||||||F|||" & ObservationStart)
                End If
                EXPResults = Nothing
            End If

            'H. Pylori Stool 
            If ckbx9.Checked = True And System.IO.File.Exists("TempFiles" & Instance & "/HPylori2.tmp") = True Then

                ' This block shares its layout with Strep A, Mono, HCV, HIV, A1C and iFOB: a
                ' lot/expiry/code row, one result row with name, value and flag, then a comment
                ' row. The comment and lot lines use fixed IDs with the block's own prefix.
                LabNumber = LabNumber + 1
                Dim EXPResults(2, 2)

                Using MyReader As New Microsoft.VisualBasic.FileIO.TextFieldParser("TempFiles" & Instance & "/HPylori2.tmp")
                    MyReader.TextFieldType = FileIO.FieldType.Delimited
                    MyReader.SetDelimiters("|")
                    Dim currentRow As String()

                    currentRow = MyReader.ReadFields()
                    EXPResults(2, 0) = currentRow(0)
                    EXPResults(2, 1) = currentRow(1)
                    EXPResults(2, 2) = currentRow(3)
                    currentRow = MyReader.ReadFields()
                    EXPResults(0, 0) = currentRow(0)
                    EXPResults(0, 1) = currentRow(1)
                    EXPResults(0, 2) = currentRow(2)
                    currentRow = MyReader.ReadFields()
                    EXPResults(1, 0) = currentRow(0)
                    EXPResults(1, 1) = currentRow(1)
                    MyReader.Close()
                    currentRow = Nothing
                End Using
                sw.WriteLine("OBR|" & LabNumber & "|" & ORCID & "|" & ORCID & "|" & EXPResults(2, 2) & "^H. pylori||" & Requested & "|" & ObservationStart & "|" & ObservationEnd & "||||||" & Received & "|Whole Blood|" & Provider & "^^^^^^^" & Settings(7, 0) & "|" & Settings(3, 0) & "|||" & Settings(1, 0) & "|" & Settings(2, 0) & "|" & Resulted & "|||F|||||||||" & cbxTechnician.Text & "||" & Requested)
                ' The single result is always OBX 1, so the optional lines start at set ID 2.
                sw.WriteLine("OBX|1|ST|22310-7^" & EXPResults(0, 0) & "||" & EXPResults(0, 1) & "|||" & EXPResults(0, 2) & "|||F|||" & ObservationStart)
                Count = 2
                If EXPResults(1, 1) <> "" Then
                    sw.WriteLine("OBX|" & Count & "|TX|0902^" & EXPResults(1, 0) & "||" & EXPResults(1, 1) & "||||||F|||" & ObservationStart)
                    Count = Count + 1
                End If
                If EXPResults(2, 0) <> "" And EXPResults(2, 1) <> "" Then
                    sw.WriteLine("OBX|" & Count & "|TX|0903^Lot/Exp. Date||Lot: " & EXPResults(2, 0) & " - Exp. Date: " & EXPResults(2, 1) & "||||||F|||" & ObservationStart)
                End If
                EXPResults = Nothing
            End If

            'Strep A 
            If ckbx10.Checked = True And System.IO.File.Exists("TempFiles" & Instance & "/StrepA.tmp") = True Then

                LabNumber = LabNumber + 1
                Dim EXPResults(2, 2)

                Using MyReader As New Microsoft.VisualBasic.FileIO.TextFieldParser("TempFiles" & Instance & "/StrepA.tmp")
                    MyReader.TextFieldType = FileIO.FieldType.Delimited
                    MyReader.SetDelimiters("|")
                    Dim currentRow As String()

                    currentRow = MyReader.ReadFields()
                    EXPResults(2, 0) = currentRow(0)
                    EXPResults(2, 1) = currentRow(1)
                    ' Strep A takes its OBR code from field 2 of the first row, whereas the other
                    ' blocks with this layout use field 3.
                    EXPResults(2, 2) = currentRow(2)
                    currentRow = MyReader.ReadFields()
                    EXPResults(0, 0) = currentRow(0)
                    EXPResults(0, 1) = currentRow(1)
                    EXPResults(0, 2) = currentRow(2)
                    currentRow = MyReader.ReadFields()
                    EXPResults(1, 0) = currentRow(0)
                    EXPResults(1, 1) = currentRow(1)
                    MyReader.Close()
                    currentRow = Nothing
                End Using
                sw.WriteLine("OBR|" & LabNumber & "|" & ORCID & "|" & ORCID & "|" & EXPResults(2, 2) & "^Strep A||" & Requested & "|" & ObservationStart & "|" & ObservationEnd & "||||||" & Received & "|Throat Swab|" & Provider & "^^^^^^^" & Settings(7, 0) & "|" & Settings(3, 0) & "|||" & Settings(1, 0) & "|" & Settings(2, 0) & "|" & Resulted & "|||F|||||||||" & cbxTechnician.Text & "||" & Requested)
                sw.WriteLine("OBX|1|ST|18481-2^" & EXPResults(0, 0) & "||" & EXPResults(0, 1) & "|||" & EXPResults(0, 2) & "|||F|||" & ObservationStart)
                Count = 2
                If EXPResults(1, 1) <> "" Then
                    sw.WriteLine("OBX|" & Count & "|TX|1002^" & EXPResults(1, 0) & "||" & EXPResults(1, 1) & "||||||F|||" & ObservationStart)
                    Count = Count + 1
                End If
                If EXPResults(2, 0) <> "" And EXPResults(2, 1) <> "" Then
                    sw.WriteLine("OBX|" & Count & "|TX|1003^Lot/Exp. Date||Lot: " & EXPResults(2, 0) & " - Exp. Date: " & EXPResults(2, 1) & "||||||F|||" & ObservationStart)
                End If
                EXPResults = Nothing
            End If

            'Mono 
            If ckbx11.Checked = True And System.IO.File.Exists("TempFiles" & Instance & "/Mono.tmp") = True Then

                LabNumber = LabNumber + 1
                Dim EXPResults(2, 2)

                Using MyReader As New Microsoft.VisualBasic.FileIO.TextFieldParser("TempFiles" & Instance & "/Mono.tmp")
                    MyReader.TextFieldType = FileIO.FieldType.Delimited
                    MyReader.SetDelimiters("|")
                    Dim currentRow As String()

                    currentRow = MyReader.ReadFields()
                    EXPResults(2, 0) = currentRow(0)
                    EXPResults(2, 1) = currentRow(1)
                    EXPResults(2, 2) = currentRow(3)
                    currentRow = MyReader.ReadFields()
                    EXPResults(0, 0) = currentRow(0)
                    EXPResults(0, 1) = currentRow(1)
                    EXPResults(0, 2) = currentRow(2)
                    currentRow = MyReader.ReadFields()
                    EXPResults(1, 0) = currentRow(0)
                    EXPResults(1, 1) = currentRow(1)
                    MyReader.Close()
                    currentRow = Nothing
                End Using
                sw.WriteLine("OBR|" & LabNumber & "|" & ORCID & "|" & ORCID & "|" & EXPResults(2, 2) & "^Mononucleosis||" & Requested & "|" & ObservationStart & "|" & ObservationEnd & "||||||" & Received & "|Whole Blood|" & Provider & "^^^^^^^" & Settings(7, 0) & "|" & Settings(3, 0) & "|||" & Settings(1, 0) & "|" & Settings(2, 0) & "|" & Resulted & "|||F|||||||||" & cbxTechnician.Text & "||" & Requested)
                sw.WriteLine("OBX|1|ST|69420-8^" & EXPResults(0, 0) & "||" & EXPResults(0, 1) & "|||" & EXPResults(0, 2) & "|||F|||" & ObservationStart)
                Count = 2
                If EXPResults(1, 1) <> "" Then
                    sw.WriteLine("OBX|" & Count & "|TX|1102^" & EXPResults(1, 0) & "||" & EXPResults(1, 1) & "||||||F|||" & ObservationStart)
                    Count = Count + 1
                End If
                If EXPResults(2, 0) <> "" And EXPResults(2, 1) <> "" Then
                    sw.WriteLine("OBX|" & Count & "|TX|1103^Lot/Exp. Date||Lot: " & EXPResults(2, 0) & " - Exp. Date: " & EXPResults(2, 1) & "||||||F|||" & ObservationStart)
                End If
                EXPResults = Nothing
            End If

            'RSV 
            If ckbx12.Checked = True And System.IO.File.Exists("TempFiles" & Instance & "/RSV.tmp") = True Then

                ' RSV file layout: a first row with only lot and expiry, the result row, the
                ' comment row, and a last row with code, test name, a third field and the specimen
                ' source. The third field is stored but not written.
                LabNumber = LabNumber + 1
                Dim EXPResults(3, 3)

                Using MyReader As New Microsoft.VisualBasic.FileIO.TextFieldParser("TempFiles" & Instance & "/RSV.tmp")
                    MyReader.TextFieldType = FileIO.FieldType.Delimited
                    MyReader.SetDelimiters("|")
                    Dim currentRow As String()

                    currentRow = MyReader.ReadFields()
                    EXPResults(2, 0) = currentRow(0)
                    EXPResults(2, 1) = currentRow(1)
                    currentRow = MyReader.ReadFields()
                    EXPResults(0, 0) = currentRow(0)
                    EXPResults(0, 1) = currentRow(1)
                    EXPResults(0, 2) = currentRow(2)
                    currentRow = MyReader.ReadFields()
                    EXPResults(1, 0) = currentRow(0)
                    EXPResults(1, 1) = currentRow(1)
                    currentRow = MyReader.ReadFields()
                    EXPResults(3, 0) = currentRow(0)
                    EXPResults(3, 1) = currentRow(1)
                    EXPResults(3, 2) = currentRow(2)
                    EXPResults(3, 3) = currentRow(3)
                    MyReader.Close()
                    currentRow = Nothing
                End Using
                ' OBR-4 and the specimen source in OBR-15 both come from the file's last row
                ' rather than being fixed text.
                sw.WriteLine("OBR|" & LabNumber & "|" & ORCID & "|" & ORCID & "|" & EXPResults(3, 0) & "^" & EXPResults(3, 1) & "||" & Requested & "|" & ObservationStart & "|" & ObservationEnd & "||||||" & Received & "|" & EXPResults(3, 3) & "|" & Provider & "^^^^^^^" & Settings(7, 0) & "|" & Settings(3, 0) & "|||" & Settings(1, 0) & "|" & Settings(2, 0) & "|" & Resulted & "|||F|||||||||" & cbxTechnician.Text & "||" & Requested)
                sw.WriteLine("OBX|1|ST|5876-8^" & EXPResults(0, 0) & "||" & EXPResults(0, 1) & "|||" & EXPResults(0, 2) & "|||F|||" & ObservationStart)
                Count = 2
                If EXPResults(1, 1) <> "" Then
                    sw.WriteLine("OBX|" & Count & "|TX|1202^" & EXPResults(1, 0) & "||" & EXPResults(1, 1) & "||||||F|||" & ObservationStart)
                    Count = Count + 1
                End If
                If EXPResults(2, 0) <> "" And EXPResults(2, 1) <> "" Then
                    sw.WriteLine("OBX|" & Count & "|TX|1203^Lot/Exp. Date||Lot: " & EXPResults(2, 0) & " - Exp. Date: " & EXPResults(2, 1) & "||||||F|||" & ObservationStart)
                End If
                EXPResults = Nothing
            End If

            'HCV 
            If ckbx13.Checked = True And System.IO.File.Exists("TempFiles" & Instance & "/HCV.tmp") = True Then

                LabNumber = LabNumber + 1
                Dim EXPResults(2, 2)

                Using MyReader As New Microsoft.VisualBasic.FileIO.TextFieldParser("TempFiles" & Instance & "/HCV.tmp")
                    MyReader.TextFieldType = FileIO.FieldType.Delimited
                    MyReader.SetDelimiters("|")
                    Dim currentRow As String()

                    currentRow = MyReader.ReadFields()
                    EXPResults(2, 0) = currentRow(0)
                    EXPResults(2, 1) = currentRow(1)
                    EXPResults(2, 2) = currentRow(3)
                    currentRow = MyReader.ReadFields()
                    EXPResults(0, 0) = currentRow(0)
                    EXPResults(0, 1) = currentRow(1)
                    EXPResults(0, 2) = currentRow(2)
                    currentRow = MyReader.ReadFields()
                    EXPResults(1, 0) = currentRow(0)
                    EXPResults(1, 1) = currentRow(1)
                    MyReader.Close()
                    currentRow = Nothing
                End Using
                sw.WriteLine("OBR|" & LabNumber & "|" & ORCID & "|" & ORCID & "|" & EXPResults(2, 2) & "^Hepatitis C||" & Requested & "|" & ObservationStart & "|" & ObservationEnd & "||||||" & Received & "|Whole Blood|" & Provider & "^^^^^^^" & Settings(7, 0) & "|" & Settings(3, 0) & "|||" & Settings(1, 0) & "|" & Settings(2, 0) & "|" & Resulted & "|||F|||||||||" & cbxTechnician.Text & "||" & Requested)
                sw.WriteLine("OBX|1|ST|13955-0^" & EXPResults(0, 0) & "||" & EXPResults(0, 1) & "|||" & EXPResults(0, 2) & "|||F|||" & ObservationStart)
                Count = 2
                If EXPResults(1, 1) <> "" Then
                    sw.WriteLine("OBX|" & Count & "|TX|1302^" & EXPResults(1, 0) & "||" & EXPResults(1, 1) & "||||||F|||" & ObservationStart)
                    Count = Count + 1
                End If
                If EXPResults(2, 0) <> "" And EXPResults(2, 1) <> "" Then
                    sw.WriteLine("OBX|" & Count & "|TX|1303^Lot/Exp. Date||Lot: " & EXPResults(2, 0) & " - Exp. Date: " & EXPResults(2, 1) & "||||||F|||" & ObservationStart)
                End If
                EXPResults = Nothing
            End If

            'HIV 
            If ckbx14.Checked = True And System.IO.File.Exists("TempFiles" & Instance & "/HIV.tmp") = True Then

                LabNumber = LabNumber + 1
                Dim EXPResults(2, 2)

                Using MyReader As New Microsoft.VisualBasic.FileIO.TextFieldParser("TempFiles" & Instance & "/HIV.tmp")
                    MyReader.TextFieldType = FileIO.FieldType.Delimited
                    MyReader.SetDelimiters("|")
                    Dim currentRow As String()

                    currentRow = MyReader.ReadFields()
                    EXPResults(2, 0) = currentRow(0)
                    EXPResults(2, 1) = currentRow(1)
                    EXPResults(2, 2) = currentRow(3)
                    currentRow = MyReader.ReadFields()
                    EXPResults(0, 0) = currentRow(0)
                    EXPResults(0, 1) = currentRow(1)
                    EXPResults(0, 2) = currentRow(2)
                    currentRow = MyReader.ReadFields()
                    EXPResults(1, 0) = currentRow(0)
                    EXPResults(1, 1) = currentRow(1)
                    MyReader.Close()
                    currentRow = Nothing
                End Using
                sw.WriteLine("OBR|" & LabNumber & "|" & ORCID & "|" & ORCID & "|" & EXPResults(2, 2) & "^HIV 1/2||" & Requested & "|" & ObservationStart & "|" & ObservationEnd & "||||||" & Received & "|Whole Blood|" & Provider & "^^^^^^^" & Settings(7, 0) & "|" & Settings(3, 0) & "|||" & Settings(1, 0) & "|" & Settings(2, 0) & "|" & Resulted & "|||F|||||||||" & cbxTechnician.Text & "||" & Requested)
                sw.WriteLine("OBX|1|ST|49580-4^" & EXPResults(0, 0) & "||" & EXPResults(0, 1) & "|||" & EXPResults(0, 2) & "|||F|||" & ObservationStart)
                Count = 2
                If EXPResults(1, 1) <> "" Then
                    sw.WriteLine("OBX|" & Count & "|TX|1402^" & EXPResults(1, 0) & "||" & EXPResults(1, 1) & "||||||F|||" & ObservationStart)
                    Count = Count + 1
                End If
                If EXPResults(2, 0) <> "" And EXPResults(2, 1) <> "" Then
                    sw.WriteLine("OBX|" & Count & "|TX|1403^Lot/Exp. Date||Lot: " & EXPResults(2, 0) & " - Exp. Date: " & EXPResults(2, 1) & "||||||F|||" & ObservationStart)
                End If
                EXPResults = Nothing
            End If

            'Pregnancy 
            If ckbx15.Checked = True And System.IO.File.Exists("TempFiles" & Instance & "/Pregnancy.tmp") = True Then

                ' Pregnancy uses the same four-row layout as RSV, with the code, name and specimen
                ' source in the last row.
                LabNumber = LabNumber + 1
                Dim EXPResults(3, 3)

                Using MyReader As New Microsoft.VisualBasic.FileIO.TextFieldParser("TempFiles" & Instance & "/Pregnancy.tmp")
                    MyReader.TextFieldType = FileIO.FieldType.Delimited
                    MyReader.SetDelimiters("|")
                    Dim currentRow As String()

                    currentRow = MyReader.ReadFields()
                    EXPResults(2, 0) = currentRow(0)
                    EXPResults(2, 1) = currentRow(1)
                    currentRow = MyReader.ReadFields()
                    EXPResults(0, 0) = currentRow(0)
                    EXPResults(0, 1) = currentRow(1)
                    EXPResults(0, 2) = currentRow(2)
                    currentRow = MyReader.ReadFields()
                    EXPResults(1, 0) = currentRow(0)
                    EXPResults(1, 1) = currentRow(1)
                    currentRow = MyReader.ReadFields()
                    EXPResults(3, 0) = currentRow(0)
                    EXPResults(3, 1) = currentRow(1)
                    EXPResults(3, 2) = currentRow(2)
                    EXPResults(3, 3) = currentRow(3)
                    MyReader.Close()
                    currentRow = Nothing
                End Using
                sw.WriteLine("OBR|" & LabNumber & "|" & ORCID & "|" & ORCID & "|" & EXPResults(3, 0) & "^" & EXPResults(3, 1) & "||" & Requested & "|" & ObservationStart & "|" & ObservationEnd & "||||||" & Received & "|" & EXPResults(3, 3) & "|" & Provider & "^^^^^^^" & Settings(7, 0) & "|" & Settings(3, 0) & "|||" & Settings(1, 0) & "|" & Settings(2, 0) & "|" & Resulted & "|||F|||||||||" & cbxTechnician.Text & "||" & Requested)
                sw.WriteLine("OBX|1|ST|2118-8^" & EXPResults(0, 0) & "||" & EXPResults(0, 1) & "|||" & EXPResults(0, 2) & "|||F|||" & ObservationStart)
                Count = 2
                If EXPResults(1, 1) <> "" Then
                    sw.WriteLine("OBX|" & Count & "|TX|1502^" & EXPResults(1, 0) & "||" & EXPResults(1, 1) & "||||||F|||" & ObservationStart)
                    Count = Count + 1
                End If
                If EXPResults(2, 0) <> "" And EXPResults(2, 1) <> "" Then
                    sw.WriteLine("OBX|" & Count & "|TX|1503^Lot/Exp. Date||Lot: " & EXPResults(2, 0) & " - Exp. Date: " & EXPResults(2, 1) & "||||||F|||" & ObservationStart)
                End If
                EXPResults = Nothing
            End If

            'A1C 
            If ckbx16.Checked = True And System.IO.File.Exists("TempFiles" & Instance & "/A1C.tmp") = True Then

                ' A1C follows the three-row layout. The OBR takes the result row's name, and its
                ' OBX has % units and a fixed 4.0-5.6 range.
                LabNumber = LabNumber + 1
                Dim EXPResults(2, 2)

                Using MyReader As New Microsoft.VisualBasic.FileIO.TextFieldParser("TempFiles" & Instance & "/A1C.tmp")
                    MyReader.TextFieldType = FileIO.FieldType.Delimited
                    MyReader.SetDelimiters("|")
                    Dim currentRow As String()

                    currentRow = MyReader.ReadFields()
                    EXPResults(2, 0) = currentRow(0)
                    EXPResults(2, 1) = currentRow(1)
                    EXPResults(2, 2) = currentRow(3)
                    currentRow = MyReader.ReadFields()
                    EXPResults(0, 0) = currentRow(0)
                    EXPResults(0, 1) = currentRow(1)
                    EXPResults(0, 2) = currentRow(2)
                    currentRow = MyReader.ReadFields()
                    EXPResults(1, 0) = currentRow(0)
                    EXPResults(1, 1) = currentRow(1)
                    MyReader.Close()
                    currentRow = Nothing
                End Using
                sw.WriteLine("OBR|" & LabNumber & "|" & ORCID & "|" & ORCID & "|" & EXPResults(2, 2) & "^" & EXPResults(0, 0) & "||" & Requested & "|" & ObservationStart & "|" & ObservationEnd & "||||||" & Received & "|Whole Blood|" & Provider & "^^^^^^^" & Settings(7, 0) & "|" & Settings(3, 0) & "|||" & Settings(1, 0) & "|" & Settings(2, 0) & "|" & Resulted & "|||F|||||||||" & cbxTechnician.Text & "||" & Requested)
                sw.WriteLine("OBX|1|NM|4548-4^" & EXPResults(0, 0) & "||" & EXPResults(0, 1) & "|%|4.0-5.6|" & EXPResults(0, 2) & "|||F|||" & ObservationStart)
                Count = 2
                If EXPResults(1, 1) <> "" Then
                    sw.WriteLine("OBX|" & Count & "|TX|1601^" & EXPResults(1, 0) & "||" & EXPResults(1, 1) & "||||||F|||" & ObservationStart)
                    Count = Count + 1
                End If
                If EXPResults(2, 0) <> "" And EXPResults(2, 1) <> "" Then
                    sw.WriteLine("OBX|" & Count & "|TX|1603^Lot/Exp. Date||Lot: " & EXPResults(2, 0) & " - Exp. Date: " & EXPResults(2, 1) & "||||||F|||" & ObservationStart)
                End If
                EXPResults = Nothing
            End If

            'BNP 
            If ckbx17.Checked = True And System.IO.File.Exists("TempFiles" & Instance & "/BNP.tmp") = True Then

                ' BNP file layout: a lot/expiry/code row, a row whose field 1 is written in front
                ' of the value, the result row, then a comment row.
                LabNumber = LabNumber + 1
                Dim EXPResults(3, 2)

                Using MyReader As New Microsoft.VisualBasic.FileIO.TextFieldParser("TempFiles" & Instance & "/BNP.tmp")
                    MyReader.TextFieldType = FileIO.FieldType.Delimited
                    MyReader.SetDelimiters("|")
                    Dim currentRow As String()

                    currentRow = MyReader.ReadFields()
                    EXPResults(2, 0) = currentRow(0)
                    EXPResults(2, 1) = currentRow(1)
                    EXPResults(2, 2) = currentRow(3)
                    currentRow = MyReader.ReadFields()
                    EXPResults(3, 1) = currentRow(1)
                    currentRow = MyReader.ReadFields()
                    EXPResults(0, 0) = currentRow(0)
                    EXPResults(0, 1) = currentRow(1)
                    EXPResults(0, 2) = currentRow(2)
                    currentRow = MyReader.ReadFields()
                    EXPResults(1, 0) = currentRow(0)
                    EXPResults(1, 1) = currentRow(1)
                    MyReader.Close()
                    currentRow = Nothing
                End Using
                sw.WriteLine("OBR|" & LabNumber & "|" & ORCID & "|" & ORCID & "|" & EXPResults(2, 2) & "^B-type Natriuretic Peptide||" & Requested & "|" & ObservationStart & "|" & ObservationEnd & "||||||" & Received & "|Whole Blood|" & Provider & "^^^^^^^" & Settings(7, 0) & "|" & Settings(3, 0) & "|||" & Settings(1, 0) & "|" & Settings(2, 0) & "|" & Resulted & "|||F|||||||||" & cbxTechnician.Text & "||" & Requested)
                ' OBX-5 is the second row's text directly followed by the value, while the pg/mL
                ' units and the >100 range are fixed.
                sw.WriteLine("OBX|1|NM|42637-9^" & EXPResults(0, 0) & "||" & EXPResults(3, 1) & EXPResults(0, 1) & "|pg/mL|>100|" & EXPResults(0, 2) & "|||F|||" & ObservationStart)
                Count = 2
                If EXPResults(1, 1) <> "" Then
                    sw.WriteLine("OBX|" & Count & "|TX|1702^" & EXPResults(1, 0) & "||" & EXPResults(1, 1) & "||||||F|||" & ObservationStart)
                    Count = Count + 1
                End If
                If EXPResults(2, 0) <> "" And EXPResults(2, 1) <> "" Then
                    sw.WriteLine("OBX|" & Count & "|TX|1703^Lot/Exp. Date||Lot: " & EXPResults(2, 0) & " - Exp. Date: " & EXPResults(2, 1) & "||||||F|||" & ObservationStart)
                End If
                EXPResults = Nothing
            End If

            'Lipid 1
            If ckbx20.Checked = True And System.IO.File.Exists("TempFiles" & Instance & "/Lipid1.tmp") = True Then

                ' Lipid file layout: a first row with only lot and expiry, seven result rows with
                ' name, value, flag and result ID in fields 0-3, a comment row, then a last row
                ' with code and test name. That last row is stored at 9 and feeds OBR-4.
                LabNumber = LabNumber + 1
                Dim EXPResults(9, 3)

                Dim MiniCount As Integer
                Using MyReader As New Microsoft.VisualBasic.FileIO.TextFieldParser("TempFiles" & Instance & "/Lipid1.tmp")
                    MyReader.TextFieldType = FileIO.FieldType.Delimited
                    MyReader.SetDelimiters("|")
                    Dim currentRow As String()

                    currentRow = MyReader.ReadFields()
                    EXPResults(8, 0) = currentRow(0)
                    EXPResults(8, 1) = currentRow(1)

                    For n = 0 To 6
                        currentRow = MyReader.ReadFields()
                        EXPResults(n, 0) = currentRow(0)
                        EXPResults(n, 1) = currentRow(1)
                        EXPResults(n, 2) = currentRow(2)
                        EXPResults(n, 3) = currentRow(3)
                    Next

                    currentRow = MyReader.ReadFields()
                    EXPResults(7, 0) = currentRow(0)
                    EXPResults(7, 1) = currentRow(1)

                    currentRow = MyReader.ReadFields()
                    EXPResults(9, 0) = currentRow(0)
                    EXPResults(9, 1) = currentRow(1)

                    MyReader.Close()
                    currentRow = Nothing
                End Using
                sw.WriteLine("OBR|" & LabNumber & "|" & ORCID & "|" & ORCID & "|" & EXPResults(9, 0) & "^" & EXPResults(9, 1) & "||" & Requested & "|" & ObservationStart & "|" & ObservationEnd & "||||||" & Received & "|Whole Blood|" & Provider & "^^^^^^^" & Settings(7, 0) & "|" & Settings(3, 0) & "|||" & Settings(1, 0) & "|" & Settings(2, 0) & "|" & Resulted & "|||F|||||||||" & cbxTechnician.Text & "||" & Requested)
                Count = 0
                MiniCount = 1
                While Count < 7
                    ' A lipid result is written only when its value is filled. OBX-3 uses the
                    ' file's result ID with no generated fallback, and OBX-8 is the flag field as
                    ' written.
                    If EXPResults(Count, 1) <> "" Then
                        sw.WriteLine("OBX|" & MiniCount & "|ST|" & EXPResults(Count, 3) & "^" & EXPResults(Count, 0) & "||" & EXPResults(Count, 1) & "|||" & EXPResults(Count, 2) & "|||F|||" & ObservationStart)
                        MiniCount = MiniCount + 1
                    End If
                    Count = Count + 1
                End While
                If EXPResults(7, 1) <> "" Then
                    ' Comment and lot IDs are 20 plus the set ID as two digits, leaving out the
                    ' OBR number; set ID 6 gives 2006.
                    sw.WriteLine("OBX|" & MiniCount & "|TX|20" & MiniCount.ToString("D2") & "^" & EXPResults(7, 0) & "||" & EXPResults(7, 1) & "||||||F|||" & ObservationStart)
                    MiniCount = MiniCount + 1
                End If
                If EXPResults(8, 0) <> "" And EXPResults(8, 1) <> "" Then
                    sw.WriteLine("OBX|" & MiniCount & "|TX|20" & MiniCount.ToString("D2") & "^Lot/Exp. Date||Lot: " & EXPResults(8, 0) & " - Exp. Date: " & EXPResults(8, 1) & "||||||F|||" & ObservationStart)
                End If
                EXPResults = Nothing
            End If


            'ALT/AST 
            If ckbx21.Checked = True And System.IO.File.Exists("TempFiles" & Instance & "/ALTAST.tmp") = True Then

                ' ALT/AST file layout: a lot/expiry/code row with the code in field 2, two result
                ' rows, then a comment row.
                LabNumber = LabNumber + 1
                Dim EXPResults(4, 2)

                Using MyReader As New Microsoft.VisualBasic.FileIO.TextFieldParser("TempFiles" & Instance & "/ALTAST.tmp")
                    MyReader.TextFieldType = FileIO.FieldType.Delimited
                    MyReader.SetDelimiters("|")
                    Dim currentRow As String()

                    currentRow = MyReader.ReadFields()
                    EXPResults(3, 0) = currentRow(0)
                    EXPResults(3, 1) = currentRow(1)
                    EXPResults(3, 2) = currentRow(2)
                    For n = 0 To 1
                        currentRow = MyReader.ReadFields()
                        EXPResults(n, 0) = currentRow(0)
                        EXPResults(n, 1) = currentRow(1)
                        EXPResults(n, 2) = currentRow(2)
                    Next
                    currentRow = MyReader.ReadFields()
                    EXPResults(2, 0) = currentRow(0)
                    EXPResults(2, 1) = currentRow(1)
                    MyReader.Close()
                    currentRow = Nothing
                End Using
                sw.WriteLine("OBR|" & LabNumber & "|" & ORCID & "|" & ORCID & "|" & EXPResults(3, 2) & "^ALT/AST||" & Requested & "|" & ObservationStart & "|" & ObservationEnd & "||||||" & Received & "|Whole Blood|" & Provider & "^^^^^^^" & Settings(7, 0) & "|" & Settings(3, 0) & "|||" & Settings(1, 0) & "|" & Settings(2, 0) & "|" & Resulted & "|||F|||||||||" & cbxTechnician.Text & "||" & Requested)
                sw.WriteLine("OBX|1|NM|1742-6^" & EXPResults(0, 0) & "||" & EXPResults(0, 1) & "|||" & EXPResults(0, 2) & "|||F|||" & ObservationStart)
                sw.WriteLine("OBX|2|NM|1920-8^" & EXPResults(1, 0) & "||" & EXPResults(1, 1) & "|||" & EXPResults(1, 2) & "|||F|||" & ObservationStart)
                Count = 3
                If EXPResults(2, 1) <> "" Then
                    sw.WriteLine("OBX|" & Count & "|TX|2103^" & EXPResults(2, 0) & "||" & EXPResults(2, 1) & "||||||F|||" & ObservationStart)
                    Count = Count + 1
                End If
                If EXPResults(3, 0) <> "" And EXPResults(3, 1) <> "" Then
                    sw.WriteLine("OBX|" & Count & "|TX|2104^Lot/Exp. Date||Lot: " & EXPResults(3, 0) & " - Exp. Date: " & EXPResults(3, 1) & "||||||F|||" & ObservationStart)
                End If
                EXPResults = Nothing
            End If


            'Fecal Occult Blood Test 
            If ckbx23.Checked = True And System.IO.File.Exists("TempFiles" & Instance & "/FecalBlood.tmp") = True Then

                ' Fecal occult blood file layout: a lot/expiry/code row, three result rows of
                ' name, value, flag and result ID, then a comment row.
                LabNumber = LabNumber + 1
                Dim EXPResults(4, 3)

                Dim MiniCount As Integer
                Using MyReader As New Microsoft.VisualBasic.FileIO.TextFieldParser("TempFiles" & Instance & "/FecalBlood.tmp")
                    MyReader.TextFieldType = FileIO.FieldType.Delimited
                    MyReader.SetDelimiters("|")
                    Dim currentRow As String()

                    currentRow = MyReader.ReadFields()
                    EXPResults(4, 0) = currentRow(0)
                    EXPResults(4, 1) = currentRow(1)
                    EXPResults(4, 2) = currentRow(3)
                    For n = 0 To 2
                        currentRow = MyReader.ReadFields()
                        EXPResults(n, 0) = currentRow(0)
                        EXPResults(n, 1) = currentRow(1)
                        EXPResults(n, 2) = currentRow(2)
                        EXPResults(n, 3) = currentRow(3)
                    Next
                    currentRow = MyReader.ReadFields()
                    EXPResults(3, 0) = currentRow(0)
                    EXPResults(3, 1) = currentRow(1)
                    MyReader.Close()
                    currentRow = Nothing
                End Using
                sw.WriteLine("OBR|" & LabNumber & "|" & ORCID & "|" & ORCID & "|" & EXPResults(4, 2) & "^Fecal Occult Blood||" & Requested & "|" & ObservationStart & "|" & ObservationEnd & "||||||" & Received & "|Stool|" & Provider & "^^^^^^^" & Settings(7, 0) & "|" & Settings(3, 0) & "|||" & Settings(1, 0) & "|" & Settings(2, 0) & "|" & Resulted & "|||F|||||||||" & cbxTechnician.Text & "||" & Requested)
                Count = 0
                MiniCount = 1
                While Count < 3
                    ' A row whose flag reads U is left out. OBX-3 always takes the ID from the
                    ' file's field 3.
                    If EXPResults(Count, 2) <> "U" Then
                        sw.WriteLine("OBX|" & MiniCount & "|ST|" & EXPResults(Count, 3) & "^" & EXPResults(Count, 0) & "||" & EXPResults(Count, 1) & "|||" & EXPResults(Count, 2) & "|||F|||" & ObservationStart)
                        MiniCount = MiniCount + 1
                    End If
                    Count = Count + 1
                End While
                If EXPResults(3, 1) <> "" Then
                    ' Comment and lot IDs are 23 plus the set ID as two digits; set ID 4 gives
                    ' 2304.
                    sw.WriteLine("OBX|" & MiniCount & "|TX|23" & MiniCount.ToString("D2") & "^" & EXPResults(3, 0) & "||" & EXPResults(3, 1) & "||||||F|||" & ObservationStart)
                    MiniCount = MiniCount + 1
                End If
                If EXPResults(4, 0) <> "" And EXPResults(4, 1) <> "" Then
                    sw.WriteLine("OBX|" & MiniCount & "|TX|23" & MiniCount.ToString("D2") & "^Lot/Exp. Date||Lot: " & EXPResults(4, 0) & " - Exp. Date: " & EXPResults(4, 1) & "||||||F|||" & ObservationStart)
                End If
                EXPResults = Nothing
            End If


            'iFOB 
            If ckbx24.Checked = True And System.IO.File.Exists("TempFiles" & Instance & "/iFOB.tmp") = True Then

                LabNumber = LabNumber + 1
                Dim EXPResults(2, 2)

                Using MyReader As New Microsoft.VisualBasic.FileIO.TextFieldParser("TempFiles" & Instance & "/iFOB.tmp")
                    MyReader.TextFieldType = FileIO.FieldType.Delimited
                    MyReader.SetDelimiters("|")
                    Dim currentRow As String()

                    currentRow = MyReader.ReadFields()
                    EXPResults(2, 0) = currentRow(0)
                    EXPResults(2, 1) = currentRow(1)
                    EXPResults(2, 2) = currentRow(3)
                    currentRow = MyReader.ReadFields()
                    EXPResults(0, 0) = currentRow(0)
                    EXPResults(0, 1) = currentRow(1)
                    EXPResults(0, 2) = currentRow(2)
                    currentRow = MyReader.ReadFields()
                    EXPResults(1, 0) = currentRow(0)
                    EXPResults(1, 1) = currentRow(1)
                    MyReader.Close()
                    currentRow = Nothing
                End Using
                sw.WriteLine("OBR|" & LabNumber & "|" & ORCID & "|" & ORCID & "|" & EXPResults(2, 2) & "^iFOB||" & Requested & "|" & ObservationStart & "|" & ObservationEnd & "||||||" & Received & "|Stool|" & Provider & "^^^^^^^" & Settings(7, 0) & "|" & Settings(3, 0) & "|||" & Settings(1, 0) & "|" & Settings(2, 0) & "|" & Resulted & "|||F|||||||||" & cbxTechnician.Text & "||" & Requested)
                sw.WriteLine("OBX|1|ST|29771-3^" & EXPResults(0, 0) & "||" & EXPResults(0, 1) & "|||" & EXPResults(0, 2) & "|||F|||" & ObservationStart)
                Count = 2
                If EXPResults(1, 1) <> "" Then
                    sw.WriteLine("OBX|" & Count & "|TX|2402^" & EXPResults(1, 0) & "||" & EXPResults(1, 1) & "||||||F|||" & ObservationStart)
                    Count = Count + 1
                End If
                If EXPResults(2, 0) <> "" And EXPResults(2, 1) <> "" Then
                    sw.WriteLine("OBX|" & Count & "|TX|2403^Lot/Exp. Date||Lot: " & EXPResults(2, 0) & " - Exp. Date: " & EXPResults(2, 1) & "||||||F|||" & ObservationStart)
                End If
                EXPResults = Nothing
            End If

            'Free Text Report
            If ckbx25.Checked = True And System.IO.File.Exists("TempFiles" & Instance & "/FreeTextReport.tmp") = True Then

                ' Only the first row of the .tmp file is read: the report title in field 0 and the
                ' code in field 2. The report body comes from a separate plain-text file.
                LabNumber = LabNumber + 1
                ' Declared as String with two elements, title and code, unlike the Object tables
                ' of the other blocks.
                Dim EXPResults(1) As String

                Dim MiniCount As Integer

                Using MyReader As New Microsoft.VisualBasic.FileIO.TextFieldParser("TempFiles" & Instance & "/FreeTextReport.tmp")
                    MyReader.TextFieldType = FileIO.FieldType.Delimited
                    MyReader.SetDelimiters("|")
                    Dim currentRow As String()

                    currentRow = MyReader.ReadFields()
                    EXPResults(0) = currentRow(0)
                    EXPResults(1) = currentRow(2)
                    MyReader.Close()
                    currentRow = Nothing
                End Using
                ' OBR-15 is left empty, since the report names no specimen source.
                sw.WriteLine("OBR|" & LabNumber & "|" & ORCID & "|" & ORCID & "|" & EXPResults(1) & "^" & EXPResults(0) & "||" & Requested & "|" & ObservationStart & "|" & ObservationEnd & "||||||" & Received & "||" & Provider & "^^^^^^^" & Settings(7, 0) & "|" & Settings(3, 0) & "|||" & Settings(1, 0) & "|" & Settings(2, 0) & "|" & Resulted & "|||F|||||||||" & cbxTechnician.Text & "||" & Requested)
                ' The free-text and dermatopathology OBX lines carry the observation end time,
                ' whereas the other tests use the start time.
                sw.WriteLine("OBX|1|ST|2501^Report Title||" & EXPResults(0) & "||||||F|||" & ObservationEnd)
                MiniCount = 2
                ' Each line of the text file becomes its own TX OBX, numbered from 2 with ID 25
                ' plus the set ID; the second line gets 2503. If the text file is absent or empty,
                ' only the title OBX is written.
                If System.IO.File.Exists("TempFiles" & Instance & "/FreeTextReport.txt") = True Then
                    Dim LineReader As System.IO.StreamReader = My.Computer.FileSystem.OpenTextFileReader("TempFiles" & Instance & "/FreeTextReport.txt")
                    Dim line As String
                    Do While LineReader.EndOfStream = False
                        ' An empty line still produces an OBX, with an empty value.
                        line = LineReader.ReadLine
                        sw.WriteLine("OBX|" & MiniCount & "|TX|25" & MiniCount.ToString("D2") & "^-||" & line & "||||||F|||" & ObservationEnd)
                        MiniCount = MiniCount + 1
                    Loop
                    LineReader.Close()
                End If

            End If

            'Dermatopathology 
            If ckbx28.Checked = True And System.IO.File.Exists("TempFiles" & Instance & "/Dermatopathology.tmp") = True Then

                ' Only one row is read: specimen number, site, ICD 9 code and measurement in
                ' fields 0-3, and the OBR code in field 5; field 4 is not read. The narrative
                ' sections come from separate optional text files.
                LabNumber = LabNumber + 1
                Dim EXPResults(4)
                '0 - Specimin Number
                '1 - Site
                '2 - ICD 9
                '3 - Measurement

                Dim MiniCount As Integer

                Using MyReader As New Microsoft.VisualBasic.FileIO.TextFieldParser("TempFiles" & Instance & "/Dermatopathology.tmp")
                    MyReader.TextFieldType = FileIO.FieldType.Delimited
                    MyReader.SetDelimiters("|")
                    Dim currentRow As String()

                    currentRow = MyReader.ReadFields()
                    EXPResults(0) = currentRow(0)
                    EXPResults(1) = currentRow(1)
                    EXPResults(2) = currentRow(2)
                    EXPResults(3) = currentRow(3)
                    EXPResults(4) = currentRow(5)
                    MyReader.Close()
                    currentRow = Nothing
                End Using

                ' The site doubles as the specimen source in OBR-15.
                sw.WriteLine("OBR|" & LabNumber & "|" & ORCID & "|" & ORCID & "|" & EXPResults(4) & "^Dermatopathology||" & Requested & "|" & ObservationStart & "|" & ObservationEnd & "||||||" & Received & "|" & EXPResults(1) & "|" & Provider & "^^^^^^^" & Settings(7, 0) & "|" & Settings(3, 0) & "|||" & Settings(1, 0) & "|" & Settings(2, 0) & "|" & Resulted & "|||F|||||||||" & cbxTechnician.Text & "||" & Requested)
                sw.WriteLine("OBX|1|ST|65754-4^Specimin Number||" & EXPResults(0) & "||||||F|||" & ObservationEnd)
                sw.WriteLine("OBX|2|TX|22633-2^Site||" & EXPResults(1) & "||||||F|||" & ObservationEnd)
                ' From set ID 3 onward, the OBX numbers depend on which optional sections exist
                ' and how many lines each one has. The order is fixed: clinical information, ICD
                ' 9, diagnosis, gross measurement, gross description, micro description, then
                ' comment.
                MiniCount = 3
                If System.IO.File.Exists("TempFiles" & Instance & "/Clinical.txt") = True Then
                    Dim LineReader As System.IO.StreamReader = My.Computer.FileSystem.OpenTextFileReader("TempFiles" & Instance & "/Clinical.txt")
                    Dim line As String
                    Dim FieldTitle As String = "Clinical Information"
                    Do While LineReader.EndOfStream = False
                        line = LineReader.ReadLine
                        sw.WriteLine("OBX|" & MiniCount & "|TX|22636-5^" & FieldTitle & "||" & line & "||||||F|||" & ObservationEnd)
                        ' Only the first line of a section carries its title in OBX-3; later lines
                        ' show a dash, which marks where each new section starts.
                        FieldTitle = "-"
                        MiniCount = MiniCount + 1
                    Loop
                    LineReader.Close()
                End If
                If EXPResults(2) <> "" Then
                    ' The ICD 9 and measurement IDs are 28 plus the current set ID, so they shift
                    ' with the lines before them. Three clinical lines take set IDs 3-5, so this
                    ' line becomes set ID 6 with ID 2806.
                    sw.WriteLine("OBX|" & MiniCount & "|TX|28" & MiniCount.ToString("D2") & "^ICD 9 Code||" & EXPResults(2) & "||||||F|||" & ObservationEnd)
                    MiniCount = MiniCount + 1
                End If
                If System.IO.File.Exists("TempFiles" & Instance & "/Diagnosis.txt") = True Then
                    Dim LineReader As System.IO.StreamReader = My.Computer.FileSystem.OpenTextFileReader("TempFiles" & Instance & "/Diagnosis.txt")
                    Dim line As String
                    Dim FieldTitle As String = "Diagnosis"
                    Do While LineReader.EndOfStream = False
                        line = LineReader.ReadLine
                        sw.WriteLine("OBX|" & MiniCount & "|TX|22637-3^" & FieldTitle & "||" & line & "||||||F|||" & ObservationEnd)
                        FieldTitle = "-"
                        MiniCount = MiniCount + 1
                    Loop
                    LineReader.Close()
                End If
                If EXPResults(3) <> "" Then
                    ' The measurement is wrapped in fixed wording and followed by an NTE note
                    ' attached to this OBX.
                    sw.WriteLine("OBX|" & MiniCount & "|TX|28" & MiniCount.ToString("D2") & "^Gross Description||Skin received in formalin measuring " & EXPResults(3) & " mm||||||F|||" & ObservationEnd)
                    sw.WriteLine("NTE|||Due to loss of elastic tension and to formalin shrinkage, measurements may be less than those taken before the surgical procedure")
                    MiniCount = MiniCount + 1
                End If
                If System.IO.File.Exists("TempFiles" & Instance & "/GrossDescription.txt") = True Then
                    Dim LineReader As System.IO.StreamReader = My.Computer.FileSystem.OpenTextFileReader("TempFiles" & Instance & "/GrossDescription.txt")
                    Dim line As String
                    Dim FieldTitle As String = "Gross Description"
                    Do While LineReader.EndOfStream = False
                        line = LineReader.ReadLine
                        sw.WriteLine("OBX|" & MiniCount & "|TX|22634-0^" & FieldTitle & "||" & line & "||||||F|||" & ObservationEnd)
                        FieldTitle = "-"
                        MiniCount = MiniCount + 1
                    Loop
                    LineReader.Close()
                End If
                If System.IO.File.Exists("TempFiles" & Instance & "/MicroDescription.txt") = True Then
                    Dim LineReader As System.IO.StreamReader = My.Computer.FileSystem.OpenTextFileReader("TempFiles" & Instance & "/MicroDescription.txt")
                    Dim line As String
                    Dim FieldTitle As String = "Micro Description"
                    Do While LineReader.EndOfStream = False
                        line = LineReader.ReadLine
                        sw.WriteLine("OBX|" & MiniCount & "|TX|22635-7^" & FieldTitle & "||" & line & "||||||F|||" & ObservationEnd)
                        FieldTitle = "-"
                        MiniCount = MiniCount + 1
                    Loop
                    LineReader.Close()
                End If
                If System.IO.File.Exists("TempFiles" & Instance & "/Comment.txt") = True Then
                    Dim LineReader As System.IO.StreamReader = My.Computer.FileSystem.OpenTextFileReader("TempFiles" & Instance & "/Comment.txt")
                    Dim line As String
                    Dim FieldTitle As String = "Comment"
                    Do While LineReader.EndOfStream = False
                        line = LineReader.ReadLine
                        sw.WriteLine("OBX|" & MiniCount & "|TX|22638-1^" & FieldTitle & "||" & line & "||||||F|||" & ObservationEnd)
                        FieldTitle = "-"
                        MiniCount = MiniCount + 1
                    Loop
                    LineReader.Close()
                End If
                EXPResults = Nothing

            End If

            'Custom Labs 
            If ckbx29.Checked = True And Settings(6, 0) > 0 Then

                Dim I As Integer = 1
                While Settings(6, 0) >= I

                    ' HasResults is reset per lab. A lab with no value in any result row writes no
                    ' OBR or OBX and gives its OBR number back.
                    HasResults = False
                    ' LabNumber is raised before reading, so the default code and the generated
                    ' IDs use the number this OBR will get. It is lowered again if nothing is
                    ' written.
                    LabNumber = LabNumber + 1
                    Count = 1
                    Dim ManagementID As String
                    ' Row 0 is the header (name, code, lot, expiry, specimen source), rows 1-30
                    ' hold the results in seven columns each, and row 31 holds the comment. Only
                    ' columns 0-6 are filled.
                    Dim EXPResults(31, 29)

                    Using MyReader As New Microsoft.VisualBasic.FileIO.TextFieldParser("TempFiles" & Instance & "/" & Settings(6, I))
                        MyReader.TextFieldType = FileIO.FieldType.Delimited
                        MyReader.SetDelimiters("|")
                        Dim currentRow As String()

                        currentRow = MyReader.ReadFields()
                        EXPResults(0, 0) = currentRow(0)
                        EXPResults(0, 1) = currentRow(1)
                        If currentRow(1) = "" Then
                            ' A blank code defaults to 99900 plus the OBR number; the fourth OBR
                            ' gets 99904.
                            EXPResults(0, 1) = 99900 + LabNumber
                        End If
                        EXPResults(0, 2) = currentRow(2)
                        EXPResults(0, 3) = currentRow(3)
                        ' Field 4 of the header row is not read; the specimen source is field 5.
                        EXPResults(0, 4) = currentRow(5)

                        ' Thirty result rows follow the header, each with name, value, units,
                        ' range, flag word, note and result ID. With the comment row, the file
                        ' needs 32 rows.
                        While Count < 31
                            currentRow = MyReader.ReadFields()
                            EXPResults(Count, 0) = currentRow(0)
                            EXPResults(Count, 1) = currentRow(1)
                            ' Only the value column decides whether the lab has results; a note,
                            ' comment or lot on its own does not.
                            If EXPResults(Count, 1) <> "" Then
                                HasResults = True
                            End If
                            EXPResults(Count, 2) = currentRow(2)
                            EXPResults(Count, 3) = currentRow(3)
                            ' The flag words map to HL7 codes N, A, H, L, AA, HH and LL. A word
                            ' not listed matches no case, so the column stays unset and OBX-8
                            ' comes out empty.
                            Select Case currentRow(4)
                                Case "NORMAL"
                                    EXPResults(Count, 4) = "N"
                                Case "ABNORMAL"
                                    EXPResults(Count, 4) = "A"
                                Case "HIGH"
                                    EXPResults(Count, 4) = "H"
                                Case "LOW"
                                    EXPResults(Count, 4) = "L"
                                Case "VERY ABNORMAL"
                                    EXPResults(Count, 4) = "AA"
                                Case "VERY HIGH"
                                    EXPResults(Count, 4) = "HH"
                                Case "VERY LOW"
                                    EXPResults(Count, 4) = "LL"
                                Case ""
                                    EXPResults(Count, 4) = ""
                            End Select
                            EXPResults(Count, 5) = currentRow(5)
                            EXPResults(Count, 6) = currentRow(6)

                            Count = Count + 1
                        End While

                        currentRow = MyReader.ReadFields()
                        EXPResults(31, 0) = currentRow(0)
                        EXPResults(31, 1) = currentRow(1)

                        currentRow = Nothing
                    End Using

                    If HasResults = True Then

                        ' OBR-4 uses the header's code and name, and OBR-15 uses the header's
                        ' specimen source.
                        sw.WriteLine("OBR|" & LabNumber & "|" & ORCID & "|" & ORCID & "|" & EXPResults(0, 1) & "^" & EXPResults(0, 0) & "||" & Requested & "|" & ObservationStart & "|" & ObservationEnd & "||||||" & Received & "|" & EXPResults(0, 4) & "|" & Provider & "^^^^^^^" & Settings(7, 0) & "|" & Settings(3, 0) & "|||" & Settings(1, 0) & "|" & Settings(2, 0) & "|" & Resulted & "|||F|||||||||" & cbxTechnician.Text & "||" & Requested)
                        Count = 1
                        ' SecondaryCount numbers only the OBX lines written and restarts at 1 for
                        ' each custom lab.
                        Dim SecondaryCount As Integer = 1

                        While Count < 31
                            If EXPResults(Count, 1) <> "" Then
                                If EXPResults(Count, 6) <> "" Then
                                    ManagementID = EXPResults(Count, 6)
                                Else
                                    ' + binds tighter than &, so the ID is 3000 plus the OBR
                                    ' number, then the lab index, then the set ID as two digits.
                                    ' OBR 4, custom lab 2 and set ID 5 give 3004205.
                                    ManagementID = 3000 + LabNumber & I & SecondaryCount.ToString("D2")
                                End If
                                sw.WriteLine("OBX|" & SecondaryCount & "|ST|" & ManagementID & "^" & EXPResults(Count, 0) & "||" & EXPResults(Count, 1) & "|" & EXPResults(Count, 2) & "|" & EXPResults(Count, 3) & "|" & EXPResults(Count, 4) & "|||F|||" & ObservationStart)
                                SecondaryCount = SecondaryCount + 1
                            End If
                            If EXPResults(Count, 5) <> "" Then
                                ' The note is written whenever its column is filled, even when the
                                ' row had no value and no OBX; it then follows whatever segment
                                ' came before it.
                                sw.WriteLine("NTE|1||" & EXPResults(Count, 5))
                            End If
                            Count = Count + 1
                        End While

                        If EXPResults(31, 1) <> "" Then
                            ' The comment and lot lines use the same generated ID pattern,
                            ' continuing the set IDs after the results.
                            sw.WriteLine("OBX|" & SecondaryCount & "|TX|" & 3000 + LabNumber & I & SecondaryCount.ToString("D2") & "^" & EXPResults(31, 0) & "||" & EXPResults(31, 1) & "||||||F|||" & ObservationStart)
                            SecondaryCount = SecondaryCount + 1
                        End If
                        If EXPResults(0, 2) <> "" And EXPResults(0, 3) <> "" Then
                            sw.WriteLine("OBX|" & SecondaryCount & "|TX|" & 3000 + LabNumber & I & SecondaryCount.ToString("D2") & "^Lot/Exp. Date||Lot: " & EXPResults(0, 2) & " - Exp. Date: " & EXPResults(0, 3) & "||||||F|||" & ObservationStart)
                        End If
                        EXPResults = Nothing
                    Else
                        ' Giving the number back keeps the next OBR's set ID contiguous.
                        LabNumber = LabNumber - 1
                    End If
                    I = I + 1
                End While

            End If

            ' Closing flushes the HL7 file; every block above writes through this one writer. An
            ' exception in any block before this point leaves the file open and only partly
            ' written.
            sw.Close()
            ' The patient row is added only for a manual entry that passed the checks, and only
            ' when the add-patient box is checked.
            If rbtnManual.Checked = True And AllSet = True And ckbxMultiFunction.Checked = True Then
                ' The patient row is appended only here, once the export goes ahead, so a refused
                ' export adds nothing. The path is relative to the working directory.
                sw = New IO.StreamWriter("Patients.txt", True)
                ' The row holds ID, first name, last name, gender, DOB, UPIN and provider last and
                ' first names, with a trailing pipe. The DOB keeps its typed form, not the HL7
                ' form.
                sw.WriteLine(boxPatientID.Text & "|" & boxFName.Text & "|" & boxLName.Text & "|" & boxGender.Text & "|" & boxDOB.Text & "|" & boxUPIN.Text & "|" & boxProviderLast.Text & "|" & boxProviderFirst.Text & "|")
                sw.Close()
            End If
            ' Yes resets the form for another result through StartOver and returns, leaving the
            ' temp folder and the in-memory settings in place.
            If MsgBox("Results Exported.  Enter another lab result?", MsgBoxStyle.YesNo, "Finished?") = MsgBoxResult.Yes Then
                StartOver()
                Exit Sub
            Else
                ' The settings are saved before the shared arrays are cleared.
                frmSettings.SaveSettings()
                LotExp = Nothing
                Settings = Nothing
                Validation = Nothing
                ' The recursive delete removes this instance's temp folder with every temp file in
                ' it, so no results carry over to a later run. End then stops the application at
                ' once.
                Directory.Delete("TempFiles" & Instance, True)
                End
            End If
        End If
    End Sub

End Class
