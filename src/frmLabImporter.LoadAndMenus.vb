Partial Public Class frmLabImporter
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Startup sequence. It makes sure the updater, Patients.txt, LotExpPro.sli and SettingsPro.sli
    ''' exist, creating blank ones when they are missing. It loads the two .sli files into the
    ''' shared LotExp and Settings arrays and runs the update check at most once every 30 days. It
    ''' then builds the temp folder and the screen. UpdateMain must come after the settings read,
    ''' because it draws technicians, checkbox visibility and the observation pickers from Settings.
    ''' </summary>
    Private Sub frmLabImporter_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' VersionDate is compared by exact string equality with the text of Program.version, and
        ' is written into that file when the download fails, so both must use the same form.
        VersionDate = "05-06-2016"

        Try
            ' The updater is fetched only when it is absent. After the target come an empty user
            ' name and password, a progress dialog, a 500 ms connection timeout and overwrite. It
            ' downloads to a .temp name and is renamed afterwards, so the .exe name only appears
            ' once the download has returned. Any failure is swallowed and startup goes on without
            ' it.
            If Not System.IO.File.Exists("UpdateLabImporterPro.exe") Then
                My.Computer.Network.DownloadFile( _
                 "https://www.updates.example/LabImporterPro/UpdateLabImporterPro.exe", _
                 "UpdateLabImporterPro.temp", "", "", True, 500, True)
                If System.IO.File.Exists("UpdateLabImporterPro.exe") Then
                    My.Computer.FileSystem.DeleteFile("UpdateLabImporterPro.exe")
                End If
                My.Computer.FileSystem.RenameFile("UpdateLabImporterPro.temp", "UpdateLabImporterPro.exe")
            End If
        Catch ex As Exception
        End Try

        ' try to check for new program version
        DownloadProgramVersion()

        'check for Patients.txt
        If Not System.IO.File.Exists("Patients.txt") Then
            ' Seed file with two sample patients in the pipe layout the database import also
            ' writes: ID, first name, last name, gender, DOB as MM/dd/yyyy, UPIN, provider last
            ' name, provider first name, then a trailing pipe.
            Dim wPatients As New System.IO.StreamWriter("Patients.txt", False)
            wPatients.WriteLine("0001|JOHN|IMAGINARY|MALE|01/01/1935|U123456|LastName|FirstName|")
            wPatients.WriteLine("0002|MARY|IMAGINARY|FEMALE|10/31/1975|U123456|LastName|FirstName|")
            wPatients.Close()

        End If

        'set patients.txt button to default
        rbtnPatients.Checked = True
        ' Setting Checked raises CheckedChanged only when the value actually changes; this
        ' explicit call covers the case where the button was already checked.
        PatientsTxt()

        'check for LotExpPro.sli
        If Not System.IO.File.Exists("LotExpPro.sli") Then
            ' Blank file of 29 rows, each "|||||", which is six empty fields, matching the six
            ' columns each LotExp row receives.
            Dim wLotExp As New System.IO.StreamWriter("LotExpPro.sli", False)

            'write Lot Exp Titles
            Dim lotRow As Integer
            lotRow = 0
            While lotRow < 29
                wLotExp.WriteLine("|||||")
                lotRow = lotRow + 1
            End While
            wLotExp.Close()

        End If

        'read  LotExpPro.sli
        Dim itms2() As String
        Using tfp2 As New Microsoft.VisualBasic.FileIO.TextFieldParser("LotExpPro.sli")
            tfp2.TextFieldType = Microsoft.VisualBasic.FileIO.FieldType.Delimited
            tfp2.SetDelimiters("|")
            Dim lotRow As Integer
            lotRow = 0

            ' One LotExp row is filled per file line, in file order; the row count follows the
            ' file, not the 29 rows written above.
            While Not tfp2.EndOfData
                ' ReadFields splits on "|" and keeps the empty field after the last pipe, so
                ' "|||||" yields six fields and "a|b" yields two.
                itms2 = tfp2.ReadFields()
                LotExp(lotRow, 0) = itms2(0)
                LotExp(lotRow, 1) = itms2(1)

                'for versions before 4.3.5.2
                If UBound(itms2) = 1 Then
                    ' A line with only two fields (UBound 1) is the older layout; columns 2 to 5
                    ' get empty strings so later code sees six columns either way.
                    LotExp(lotRow, 2) = ""
                    LotExp(lotRow, 3) = ""
                    LotExp(lotRow, 4) = ""
                    LotExp(lotRow, 5) = ""
                    'end for verions before 4.3.5.2
                Else
                    LotExp(lotRow, 2) = itms2(2)
                    LotExp(lotRow, 3) = itms2(3)
                    LotExp(lotRow, 4) = itms2(4)
                    LotExp(lotRow, 5) = itms2(5)
                    'end for versions after 4.3.5.2
                End If

                lotRow = lotRow + 1
            End While
            itms2 = Nothing
            tfp2.Close()

        End Using

        ' Check for Settings.sli
        If Not System.IO.File.Exists("SettingsPro.sli") Then
            ' Eleven blank rows of seven empty fields. The reader below takes each setting by line
            ' position, so a missing or moved line shifts every later setting.
            Dim wSettings As New System.IO.StreamWriter("SettingsPro.sli", False)
            'write 11 lines: 1 per setting
            Count = 0
            While Count < 11
                wSettings.WriteLine("||||||")
                Count = Count + 1
            End While
            wSettings.Close()

        End If

        'read Settings.sli
        Dim itms1() As String
        Using tfp1 As New Microsoft.VisualBasic.FileIO.TextFieldParser("SettingsPro.sli")
            tfp1.TextFieldType = Microsoft.VisualBasic.FileIO.FieldType.Delimited
            tfp1.SetDelimiters("|")

            'file path
            itms1 = tfp1.ReadFields()
            ' Only the first field of each of the first four lines is kept.
            Settings(0, 0) = itms1(0)

            'printer name
            itms1 = tfp1.ReadFields()
            Settings(1, 0) = itms1(0)

            'server path
            itms1 = tfp1.ReadFields()
            Settings(2, 0) = itms1(0)

            'provider
            itms1 = tfp1.ReadFields()
            Settings(3, 0) = itms1(0)

            'technician
            itms1 = tfp1.ReadFields()
            ' Six technician names from fields 0 to 5; the blank default row has seven fields, so
            ' this stays within it.
            Count = 0
            While Count < 6
                Settings(4, Count) = itms1(Count)
                Count = Count + 1
            End While

            'checkbox visibility
            itms1 = tfp1.ReadFields()
            ' A first field of "29" marks a saved list of checkbox flags in fields 1 to 30, one
            ' per checkbox 0 to 29. Anything else, including the empty default file, sets every
            ' flag to 1. UpdateMain treats 1 as hidden, and with every box hidden it opens
            ' frmCleanUp.
            If itms1(0) = "29" Then
                Count = 0
                While Count < 30
                    Settings(5, Count) = itms1(Count + 1)
                    Count = Count + 1
                End While

            Else

                Count = 0
                While Count < 30
                    Settings(5, Count) = 1
                    Count = Count + 1
                End While

            End If

            ' gender / medicare / state dropdown
            itms1 = tfp1.ReadFields()

            ' patient dropdown
            itms1 = tfp1.ReadFields()

            ' The gender/medicare/state line was read just above only to step past it. This line's
            ' first field is the patient dropdown value that boxUPIN_Leave reads: "U" or empty
            ' gives the UPIN placeholder.
            Settings(7, 0) = itms1(0)

            'multi function items
            itms1 = tfp1.ReadFields()
            Dim ubMultifunction As Integer
            ' The first field says how many of the following fields map onto Settings(8, 1),
            ' Settings(8, 2) and onward. Empty means none, leaving only the defaults below; a
            ' non-numeric value throws in CInt.
            If itms1(0) = "" Then
                ubMultifunction = 0
            Else
                ubMultifunction = CInt(itms1(0))
            End If

            'Start Observation
            Settings(8, 1) = CStr(0)

            'End Observation
            Settings(8, 2) = CStr(1)

            'Not Resulted
            Settings(8, 3) = CStr(0)

            'Observation Date
            Settings(8, 5) = Now.ToString("MM-dd-yyyy")

            'clear order validation
            Settings(8, 6) = Nothing

            'disable clear loinc button
            Settings(8, 7) = CStr(True)

            'Clinic name
            Settings(8, 8) = CStr(1)

            ' Saved values overwrite the defaults by position. A count of 3 replaces Settings(8,
            ' 1) to Settings(8, 3) from fields 1 to 3 and keeps today's date in Settings(8, 5). A
            ' count of 5 or more also restores the saved last-check date. Settings(8, 4), the HL7
            ' open-dialog folder, is filled only by this loop.
            Count = 1
            While Count <= ubMultifunction
                Settings(8, Count) = itms1(Count)
                Count = Count + 1
            End While
            tfp1.Close()
        End Using

        'check for program update
        Dim myDate As Date
        ' Settings(8, 5) holds the last update-check date as MM-dd-yyyy, parsed with the invariant
        ' culture so the machine's regional date format does not matter.
        myDate = Date.ParseExact(Settings(8, 5), "MM-dd-yyyy", Globalization.CultureInfo.InvariantCulture)

        ' A saved date 30 days back gives DateDiff 30 and triggers the check; 29 days does not.
        ' When the versions match, the date is reset to today, so the next check is 30 days away.
        ' When they differ, the date stays old and the check repeats at every start.
        If DateDiff(DateInterval.Day, myDate, Now()) >= 30 Then

            'show checking for update
            Me.Text = "                                             Please Wait" & _
                        "                " & "Checking for Update"

            ' try to check for new program version
            DownloadProgramVersion()

            Dim progVers As String
            ' DownloadProgramVersion leaves either the downloaded text or VersionDate in this
            ' file, so a failed download reads as no new version. Any difference at all, even
            ' trailing whitespace, counts as a new version.
            progVers = My.Computer.FileSystem.ReadAllText("Program.version")

            'if new version
            If progVers <> VersionDate Then
                frmUpdate.Show()
            Else
                Settings(8, 5) = Now.ToString("MM-dd-yyyy")
            End If

        End If

        'main form title
        Me.Text = "Lab Importer Professional - Build: " & VersionDate & " - " & ChrW(169) & "2012-2016"

        'create temp folder for this instance of Lab Importer Pro
        System.IO.Directory.CreateDirectory("TempFiles" & Instance)

        ' Each assignment that changes a picker's value raises its ValueChanged handler, which
        ' switches that picker to the custom date-time format.
        ResetDatesTimes()

        ' Runs last because it reads the technician, checkbox and observation entries of Settings
        ' loaded above.
        UpdateMain()

    End Sub

    ''' <summary>
    ''' Pickers start in their designer format; the first value change switches them to
    ''' month/day/year plus 24-hour time with seconds, with the same two-space pattern the HL7
    ''' loader writes into Text.
    ''' </summary>
    Private Sub dtpRequested_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dtpRequested.ValueChanged
        dtpRequested.Format = DateTimePickerFormat.Custom
        dtpRequested.CustomFormat = "MM/dd/yyyy  HH:mm:ss"
    End Sub

    Private Sub dtpObservationStart_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dtpObservationStart.ValueChanged
        dtpObservationStart.Format = DateTimePickerFormat.Custom
        dtpObservationStart.CustomFormat = "MM/dd/yyyy  HH:mm:ss"
    End Sub

    Private Sub dtpObservationEnd_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dtpObservationEnd.ValueChanged
        dtpObservationEnd.Format = DateTimePickerFormat.Custom
        dtpObservationEnd.CustomFormat = "MM/dd/yyyy  HH:mm:ss"
    End Sub

    Private Sub dtpReceived_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dtpReceived.ValueChanged
        dtpReceived.Format = DateTimePickerFormat.Custom
        dtpReceived.CustomFormat = "MM/dd/yyyy  HH:mm:ss"
    End Sub

    Private Sub dtpResulted_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dtpResulted.ValueChanged
        dtpResulted.Format = DateTimePickerFormat.Custom
        dtpResulted.CustomFormat = "MM/dd/yyyy  HH:mm:ss"
    End Sub

    Private Sub LotAndExpDateToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LotAndExpDateToolStripMenuItem.Click
        frmLotExp.Show()
    End Sub

    Private Sub SettingsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SettingsToolStripMenuItem.Click
        Me.Hide()
        frmSettings.Show()
    End Sub

    Private Sub CleanUpToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CleanUpToolStripMenuItem.Click
        frmCleanUp.Show()
    End Sub

    Private Sub ManagePatientstxtToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ManagePatientstxtToolStripMenuItem.Click
        frmManagePatients.Show()
    End Sub

    ''' <summary>
    ''' Fills the form from an HL7 order file. It expects an MSH line, a PID line, a provider line
    ''' and an order-ID line in that order, then collects the test of every OBR line into
    ''' Settings(10, ...). Any parse error, such as a short field or a missing "^", lands in the
    ''' Catch, which shows the message and leaves AllSet unchanged. Fields filled before the error
    ''' stay filled.
    ''' </summary>
    Private Sub LoadLabCodesFromFileToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LoadLabCodesFromFileToolStripMenuItem.Click

        OpenFileDialog1.Filter = "HL7 Files (*.hl7)|*.hl7"
        OpenFileDialog1.FileName = ""
        ' Settings(8, 4) comes from the multi-function line of SettingsPro.sli.
        OpenFileDialog1.InitialDirectory = Settings(8, 4)

        If OpenFileDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
            Dim filepathname As String = OpenFileDialog1.FileName
            Dim stritms() As String
            Dim dateArray(5) As String
            Using tfp As New Microsoft.VisualBasic.FileIO.TextFieldParser(filepathname)
                Try

                    tfp.TextFieldType = Microsoft.VisualBasic.FileIO.FieldType.Delimited
                    tfp.SetDelimiters("|")

                    'read MSH line for date parsing 
                    stritms = tfp.ReadFields()

                    'get date in yyyymmddhhmmss format
                    dateArray(0) = stritms(6).Substring(0, 4)
                    ' After splitting on "|", index 0 of an MSH line is the segment name and index
                    ' 1 the encoding characters, so index 6 is the message date/time, read as
                    ' yyyyMMddHHmmss. A value shorter than 14 characters throws in Substring.
                    dateArray(1) = stritms(6).Substring(4, 2)
                    dateArray(2) = stritms(6).Substring(6, 2)

                    dateArray(3) = stritms(6).Substring(8, 2)
                    dateArray(4) = stritms(6).Substring(10, 2)
                    dateArray(5) = stritms(6).Substring(12, 2)

                    'format date 
                    dtpRequested.Text = dateArray(1) _
                        & "/" & dateArray(2) _
                        & "/" & dateArray(0) _
                        & "  " & dateArray(3) _
                        & ":" & dateArray(4) _
                        & ":" & dateArray(5)
                    ' The parts are reassembled as MM/dd/yyyy  HH:mm:ss, and Received gets the
                    ' same time as Requested.
                    dtpReceived.Text = dateArray(1) _
                        & "/" & dateArray(2) _
                        & "/" & dateArray(0) _
                        & "  " & dateArray(3) _
                        & ":" & dateArray(4) _
                        & ":" & dateArray(5)

                    'read PID for patient info
                    stritms = tfp.ReadFields()

                    'set order ID
                    boxPatientID.Text = stritms(2)

                    'split Last and First Name
                    Dim strNames(1) As String
                    ' On the PID line, index 2 is the patient ID, index 5 the name as last^first,
                    ' index 7 the birth date as yyyyMMdd and index 8 the sex. Split replaces the
                    ' two-slot array, so a name without "^" gives one element and reading index 1
                    ' throws.
                    strNames = Split(stritms(5), "^")

                    boxFName.Text = strNames(1)
                    boxLName.Text = strNames(0)
                    Dim strDOB(2) As String

                    'get date of birth in yyyymmdd format
                    strDOB(0) = stritms(7).Substring(0, 4)
                    strDOB(1) = stritms(7).Substring(4, 2)
                    strDOB(2) = stritms(7).Substring(6, 2)

                    ' The three strings are turned into Integers by Visual Basic's implicit
                    ' conversion; an impossible date such as month 13 throws.
                    boxDOB.Value = New Date(strDOB(0), strDOB(1), strDOB(2))
                    ' FindString returns the first item that begins with the given text, ignoring
                    ' case; an unmatched code gives -1, which clears the selection.
                    boxGender.SelectedIndex = boxGender.FindString(stritms(8))

                    'read ORC line for physician info in format: XX^last^first^^Title^^Suffix^Namespace^^UDN where XX is UPIN or NP (NPI) followed by number.
                    stritms = tfp.ReadFields()

                    'split UPIN, Last and First Name
                    Dim strPhysician() As String

                    'strPhysician(0) = ID; strPhysician(1) = Last Name; strPhysician(2) = First Name
                    ReDim strPhysician(2)
                    ' Index 7 of the third line holds ID^last^first. Split's own array replaces
                    ' the ReDim one, so fewer than three parts throws on index 2.
                    strPhysician = Split(stritms(7), "^")
                    boxProviderFirst.Text = strPhysician(2)
                    boxProviderLast.Text = strPhysician(1)
                    boxUPIN.Text = strPhysician(0)
                    strPhysician = Nothing

                    'read ORC for order ID: YYYYMMDD-XXXX
                    stritms = tfp.ReadFields
                    ' Index 3 of the fourth line becomes the order ID.
                    boxOrderID.Text = stritms(3)

                    'clear the orders 
                    Count = 0

                    ' All 30 order slots are emptied first so labs from an earlier file do not
                    ' linger.
                    While Count < 30
                        Settings(10, Count) = ""
                        Count = Count + 1
                    End While

                    Count = 0
                    'start with first OBR in list
                    While Not tfp.EndOfData

                        'get ORC fields
                        stritms = tfp.ReadFields()

                        'if OBR then read
                        If stritms(0) = "OBR" Then
                            ' Index 4 of each OBR line is kept whole as code^name for
                            ' ListOrderedLabs and OrderedLab; lines of any other type are skipped.
                            Settings(10, Count) = stritms(4)
                            Count = Count + 1
                        End If

                    End While

                    'assign AllSet = true
                    AllSet = True

                    'Call ListOrderedLabs to display orders
                    ListOrderedLabs()

                Catch ex As Exception

                    MsgBox(ex.Message, , "Invalid File")

                End Try

            End Using
        End If

    End Sub

    Private Sub ListOrderedLabsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListOrderedLabsToolStripMenuItem.Click

        ListOrderedLabs()

    End Sub

    ''' <summary>
    ''' Refreshes Program.version through a .temp download and rename, like the updater fetch. On
    ''' any failure Program.version is rewritten with VersionDate, so the startup comparison then
    ''' sees no update instead of a stale or missing file.
    ''' </summary>
    Public Sub DownloadProgramVersion()
        Try
            My.Computer.Network.DownloadFile( _
             "https://www.updates.example/LabImporterPro/Program.version", _
             "Program.version.temp", "", "", True, 500, True)

            If System.IO.File.Exists("Program.version") Then
                My.Computer.FileSystem.DeleteFile("Program.version")
            End If

            My.Computer.FileSystem.RenameFile("Program.version.temp", "Program.version")

        Catch ex As Exception
            My.Computer.FileSystem.WriteAllText("Program.version", VersionDate, False)
        End Try

    End Sub

    ''' <summary>
    ''' Builds a comma-separated list from the second "^" part of each non-empty order slot. For
    ''' example, slots "1^CBC", "" and "2^BMP" give "CBC, BMP, ", and the trim below turns that into
    ''' "CBC, BMP.".
    ''' </summary>
    Public Sub ListOrderedLabs()
        Dim OrderArray(1) As String
        Dim OrderString As String
        OrderString = ""
        Count = 0
        While Count < 30
            If Settings(10, Count) <> "" Then
                OrderArray = Split(Settings(10, Count), "^")
                OrderString = OrderString & OrderArray(1) & ", "
            End If
            Count = Count + 1
        End While
        OrderArray = Nothing

        'display ordered labs
        If OrderString <> "" Then

            'trim extra comma and space 
            OrderString = OrderString.Substring(0, Len(OrderString) - 2) & "."
            MsgBox("The following labs have been ordered for " & boxFName.Text & " " & boxLName.Text & ":" _
            & vbCrLf & vbCrLf & OrderString, , "Ordered Labs")

        Else
            MsgBox("There are not any labs ordered for " & boxFName.Text & " " & boxLName.Text & ".", , "Ordered Labs")

        End If

    End Sub

    ''' <summary>
    ''' The ordered lab ("code^name") at a position of a result screen's lab name list, which leaves
    ''' out the empty Settings(10, i) slots; "" for the blank item at its end or no selection.
    ''' </summary>
    Public Shared Function OrderedLab(ByVal ListIndex As Integer) As String
        ' Counts ListIndex down over the non-empty slots only. For example, with slots "", "A^X"
        ' and "B^Y" and a ListIndex of 1, slot 1 brings it to 0 and slot 2 returns "B^Y". A
        ' ListIndex of -1 never reaches 0, so it falls through to "".
        For i As Integer = 0 To 30
            If Settings(10, i) <> "" Then
                If ListIndex = 0 Then Return Settings(10, i)
                ListIndex = ListIndex - 1
            End If
        Next
        Return ""
    End Function

    ''' <summary>A comment or note as the one row of a tmp file it is saved in: each line break becomes a space.</summary>
    Public Shared Function OneLine(ByVal Text As String) As String
        ' CR is removed before LF becomes a space, so a CRLF pair yields one space: "a" & vbCrLf &
        ' "b" gives "a b". A lone CR joins its neighbours with no space.
        Return Replace(Replace(Text, vbCr, ""), vbLf, " ")
    End Function

    Private Sub UpdateLabCodesFromPreviousResultToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UpdateLabCodesFromPreviousResultToolStripMenuItem.Click
        frmUpdateCodes.Show()
    End Sub

    Private Sub AboutToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AboutToolStripMenuItem.Click
        MsgBox("Lab Importer Pro" & " - Build: " & VersionDate & vbCrLf & vbCrLf & ChrW(169) & "2012-2015 by Sample Developer" & vbCrLf _
        & vbCrLf & "Registered to:  " & frmStartup.Clinic & vbCrLf & "License:  " & frmStartup.Version & vbCrLf & "Activation:  " & _
        frmStartup.Purchase & vbCrLf & vbCrLf & "Send module requests to:  requests@mail.example" & vbCrLf _
        & "Video tutorials at: www.tutorials.example", , "About Lab Importer Pro")
    End Sub

    ''' <summary>
    ''' Same download as DownloadProgramVersion, but a failure leaves any existing Program.version
    ''' untouched, and frmUpdate opens whether or not the download worked.
    ''' </summary>
    Private Sub CheckForUpdateToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckForUpdateToolStripMenuItem.Click
        Try
            My.Computer.Network.DownloadFile( _
         "https://www.updates.example/LabImporterPro/Program.version", _
         "Program.version.temp", "", "", True, 500, True)

            If System.IO.File.Exists("Program.version") Then
                My.Computer.FileSystem.DeleteFile("Program.version")
            End If

            My.Computer.FileSystem.RenameFile("Program.version.temp", "Program.version")
        Catch ex As Exception

        End Try

        frmUpdate.Show()

    End Sub

    Private Sub StartOverToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles StartOverToolStripMenuItem.Click

        StartOver()

    End Sub

    ''' <summary>
    ''' Saves settings while Settings and LotExp still hold their values, then clears the shared
    ''' arrays and deletes this instance's temp folder with all its contents. End then stops the
    ''' process at once.
    ''' </summary>
    Private Sub ExitToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitToolStripMenuItem.Click

        'set settings
        frmSettings.SaveSettings()

        'set arrays to nothing
        LotExp = Nothing
        Settings = Nothing
        Validation = Nothing

        'remove temp files folder
        System.IO.Directory.Delete("TempFiles" & Instance, True)

        End

    End Sub

    ''' <summary>
    ''' Same teardown as the Exit menu item, run when the main form is closing.
    ''' </summary>
    Private Sub frmLabImporter_Close(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.FormClosing

        'set settings
        frmSettings.SaveSettings()

        'set arrays to nothing
        LotExp = Nothing
        Settings = Nothing
        Validation = Nothing

        'remove temp files folder
        System.IO.Directory.Delete("TempFiles" & Instance, True)

        End

    End Sub

    ''' <summary>
    ''' CheckedChanged fires both for the button gaining its check and for the one losing it, so
    ''' switching modes runs the handler of each radio button.
    ''' </summary>
    Private Sub rbtnPatients_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbtnPatients.CheckedChanged
        PatientsTxt()
    End Sub

    Private Sub rbtnManual_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbtnManual.CheckedChanged
        Manual()
    End Sub

    ''' <summary>
    ''' Rebuilds Patients.txt from the practice database. It joins each patient with its primary
    ''' provider and writes one row per record, in the same eight-field pipe layout as the seed
    ''' rows. DOB is written with the value's default string conversion, which follows the machine's
    ''' culture. The file is truncated when the writer opens, before the first row is read. On
    ''' success the list is reloaded and patient mode is enabled and selected; on any error a
    ''' message points to manual entry.
    ''' </summary>
    Private Sub UpdatePatientstxtFromPraxisToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UpdatePatientstxtFromPraxisToolStripMenuItem.Click

        'open database 
        Dim cn As New ADODB.Connection
        Dim rs As New ADODB.Recordset
        Dim strConnectString As String

        'TNS reference
        strConnectString = "Provider=OraOLEDB.Oracle;Data Source=PRX3;Password=YOUR_PASSWORD;User ID=QUERY"

        Try
            'open db
            cn.Open(strConnectString)

            rs = cn.Execute("Select PRAXIS3.PATIENT.REGNO, PRAXIS3.PATIENT.FIRSTNAME, PRAXIS3.PATIENT.LASTNAME, PRAXIS3.PATIENT.GENDER, " _
                            & "PRAXIS3.PATIENT.DOB, PRAXIS3.PROVIDER.UPIN, PRAXIS3.PROVIDER.LASTNAME As PRVLSTNME, " _
                            & "PRAXIS3.PROVIDER.FIRSTNAME As PRVFSTNME From PRAXIS3.PATIENT Inner Join PRAXIS3.PROVIDER " _
                            & "On PRAXIS3.PATIENT.PRIMARYPROVIDERID = PROVIDER.ID")


            'create new file
            Dim wPatient As New System.IO.StreamWriter("Patients.txt", False)

            'add all patients
            While rs.EOF = False

                'request information from Praxis
                wPatient.WriteLine(rs.Fields("REGNO").Value & "|" & rs.Fields("FIRSTNAME").Value & "|" & rs.Fields("LASTNAME").Value _
                & "|" & rs.Fields("GENDER").Value & "|" & rs.Fields("DOB").Value & "|" & rs.Fields("UPIN").Value _
                & "|" & rs.Fields("PRVLSTNME").Value & "|" & rs.Fields("PRVFSTNME").Value & "|")
                rs.MoveNext()
            End While

            rs.Close()
            cn.Close()

            wPatient.Close()

            MsgBox("Patients.txt successfully updated", , "Update Patients.txt")

            PatientsTxt()

            'enable radiobutton patients
            rbtnPatients.Enabled = True
            ' If rbtnPatients was not already checked, this raises CheckedChanged and calls
            ' PatientsTxt a second time.
            rbtnPatients.Checked = True

        Catch ex As Exception

            'in case of error, dislay error message 
            MsgBox("Oops...Something went wrong!" & vbCrLf & vbCrLf & ex.Message & vbCrLf & vbCrLf & "Use Manual Entry to add patients.", , "Praxis Error")

            Exit Sub
        End Try
    End Sub

    ''' <summary>
    ''' Chr(13) is the Enter key, so pressing Enter in the ID box runs LookupID.
    ''' </summary>
    Private Sub boxPatientID_keypress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles boxPatientID.KeyPress
        'if enter
        If e.KeyChar = Chr(13) Then
            LookupID()
        End If
    End Sub

    Private Sub boxPatientID_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles boxPatientID.TextChanged

        ' An empty ID box is marked yellow; Validation is not touched here.
        If boxPatientID.Text = "" Then
            boxPatientID.BackColor = Color.Yellow
        Else
            boxPatientID.BackColor = Color.White
        End If

    End Sub

    Private Sub boxFName_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles boxFName.TextChanged

        'set to uppercase
        boxFName.CharacterCasing = CharacterCasing.Upper

        ' Only manual mode checks the field, and the "FIRST NAME" placeholder inserted by the
        ' Leave handler counts as empty. In patient-list mode Validation(0) is always True.
        If rbtnManual.Checked = True And (boxFName.Text = "" Or boxFName.Text = "FIRST NAME") Then
            boxFName.BackColor = Color.Yellow
            Validation(0) = False
        Else
            boxFName.BackColor = Color.White
            Validation(0) = True
        End If

    End Sub

    Private Sub boxFName_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles boxFName.Leave
        If boxFName.Text = "" Then
            ' Assigning the placeholder raises TextChanged, which then marks the field invalid in
            ' manual mode.
            boxFName.Text = "FIRST NAME"
            boxFName.BackColor = Color.Yellow
        End If
    End Sub


    Private Sub boxLName_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles boxLName.TextChanged

        'set to uppercase
        boxLName.CharacterCasing = CharacterCasing.Upper

        ' Same rule as the first name, applied to Validation(1) with the "LAST NAME" placeholder.
        If rbtnManual.Checked = True And (boxLName.Text = "" Or boxLName.Text = "LAST NAME") Then
            boxLName.BackColor = Color.Yellow
            Validation(1) = False
        Else
            boxLName.BackColor = Color.White
            Validation(1) = True
        End If

    End Sub

    Private Sub boxLName_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles boxLName.Leave
        If boxLName.Text = "" Then
            boxLName.Text = "LAST NAME"
            boxLName.BackColor = Color.Yellow
        End If
    End Sub

    Private Sub boxProviderLast_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles boxProviderLast.TextChanged

        'set to uppercase
        boxProviderLast.CharacterCasing = CharacterCasing.Upper

        ' Validation(2) is shared by both provider name boxes and is True only when both hold real
        ' text. For example, last "SMITH" with first still "PROV. FIRST NAME" sets it False even
        ' though this box turns white. In patient-list mode the flag still depends on the other
        ' box.
        If rbtnManual.Checked = True And (boxProviderLast.Text = "" Or boxProviderLast.Text = "PROV. LAST NAME") Then
            boxProviderLast.BackColor = Color.Yellow
            Validation(2) = False
        Else
            boxProviderLast.BackColor = Color.White
            Validation(2) = Not (boxProviderFirst.Text = "" Or boxProviderFirst.Text = "PROV. FIRST NAME")
        End If

    End Sub

    Private Sub boxProviderLast_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles boxProviderLast.Leave

        If boxProviderLast.Text = "" Then
            boxProviderLast.Text = "PROV. LAST NAME"
            boxProviderLast.BackColor = Color.Yellow
        End If

    End Sub

    Private Sub boxProviderLast_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles boxProviderLast.DoubleClick
        frmChangePhysician.Show()

    End Sub

    Private Sub boxProviderFirst_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles boxProviderFirst.TextChanged

        'set to uppercase
        boxProviderFirst.CharacterCasing = CharacterCasing.Upper

        If rbtnManual.Checked = True And (boxProviderFirst.Text = "" Or boxProviderFirst.Text = "PROV. FIRST NAME") Then
            boxProviderFirst.BackColor = Color.Yellow
            Validation(2) = False
        Else
            boxProviderFirst.BackColor = Color.White
            ' Mirror of the last-name handler, so whichever box changes last recomputes the shared
            ' flag from both.
            Validation(2) = Not (boxProviderLast.Text = "" Or boxProviderLast.Text = "PROV. LAST NAME")
        End If

    End Sub

    Private Sub boxProviderFirst_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles boxProviderFirst.Leave

        If boxProviderFirst.Text = "" Then
            boxProviderFirst.Text = "PROV. FIRST NAME"
            boxProviderFirst.BackColor = Color.Yellow
        End If

    End Sub

    Private Sub boxUPIN_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles boxUPIN.TextChanged

        'set to uppercase
        boxUPIN.CharacterCasing = CharacterCasing.Upper

        ' Validation(3) follows the same rule, with "UPIN/NPI" treated as empty.
        If rbtnManual.Checked = True And (boxUPIN.Text = "" Or boxUPIN.Text = "UPIN/NPI") Then
            boxUPIN.BackColor = Color.Yellow
            Validation(3) = False
        Else
            boxUPIN.BackColor = Color.White
            Validation(3) = True
        End If

    End Sub

    Private Sub boxUPIN_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles boxUPIN.Leave

        If boxUPIN.Text = "" Then
            ' The placeholder follows the patient dropdown setting: "U" or empty gives "UPIN", and
            ' any other value gives "NPI".
            If Settings(7, 0) = "U" Or Settings(7, 0) = "" Then
                boxUPIN.Text = "UPIN"
            Else
                boxUPIN.Text = "NPI"
            End If

            boxUPIN.BackColor = Color.Yellow
        End If

    End Sub

    Private Sub ckbxMultiFunction_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ckbxMultiFunction.Click

        ' Only patient-list mode checks this. Without an ID and a looked-up first name the tick is
        ' undone; otherwise frmChangePhysician opens. In manual mode the click only toggles the
        ' box.
        If rbtnPatients.Checked = True Then

            If boxPatientID.Text = "" Or boxFName.Text = "" Or boxFName.Text = "FIRST NAME" Then
                MsgBox("Please enter a patient ID and then click Lookup ID", , "No ID Selected")
                ckbxMultiFunction.Checked = False
            Else
                frmChangePhysician.Show()
            End If

        End If

    End Sub

    Public Sub UpdateMain()
        ' A Settings(8, 2) of 0 shows the observation start and end pickers; the default of "1"
        ' hides them. The string is compared numerically through Visual Basic's conversion.
        If Settings(8, 2) = 0 Then
            dtpObservationStart.Visible = True
            dtpObservationEnd.Visible = True
            lblObservationStart.Visible = True
            lblObservationEnd.Visible = True
        Else
            dtpObservationStart.Visible = False
            dtpObservationEnd.Visible = False
            lblObservationStart.Visible = False
            lblObservationEnd.Visible = False
        End If

        'change technician array
        cbxTechnician.Items.Clear()
        ' The six technician names become the combo items, and index 0 is selected even when that
        ' name is empty.
        Dim Tech(5) As String
        Count = 0
        While Count < 6
            Tech(Count) = Settings(4, Count)
            Count = Count + 1
        End While
        cbxTechnician.Items.AddRange(Tech)
        Tech = Nothing
        cbxTechnician.SelectedIndex = 0

        'ckbx array
        Dim ckbx() As CheckBox = {ckbx0, ckbx1, ckbx2, ckbx3, ckbx4, ckbx5, ckbx6, ckbx7, ckbx8, ckbx9, ckbx10, ckbx11, ckbx12, ckbx13, ckbx14, ckbx15, ckbx16, ckbx17, ckbx18, ckbx19, ckbx20, ckbx21, ckbx22, ckbx23, ckbx24, ckbx25, ckbx26, ckbx27, ckbx28, ckbx29}
        'change visibility of checkboxes
        Dim LabsSelected As Boolean

        LabsSelected = False
        Count = 0
        While Count < 30
            ' A flag of 0 shows the matching checkbox ckbx0 to ckbx29, and any other value hides
            ' it. LabsSelected records whether at least one is shown.
            If Settings(5, Count) = 0 Then
                ckbx(Count).Visible = True
                LabsSelected = True
            Else
                ckbx(Count).Visible = False
            End If
            Count = Count + 1
        End While

        ckbx = Nothing

        ' In manual mode Manual is run again so that mode is reapplied after the changes above.
        If rbtnManual.Checked = True Then
            Manual()
        End If

        'ask to update if no labs selected
        If LabsSelected = False Then
            ' With every checkbox hidden, frmCleanUp is opened.
            frmCleanUp.Show()
        End If

    End Sub

    ''' <summary>
    ''' Called at startup; each assignment that changes a picker's value raises its ValueChanged
    ''' handler.
    ''' </summary>
    Public Sub ResetDatesTimes()
        'reset dates to most current date and times
        dtpRequested.Value = Now()
        dtpObservationStart.Value = Now()
        dtpObservationEnd.Value = Now()
        dtpReceived.Value = Now()
        dtpResulted.Value = Now()
    End Sub

End Class
