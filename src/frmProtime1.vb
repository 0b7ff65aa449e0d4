Public Class frmProtime1

    ''' <summary>
    ''' Result(0) holds the PT flag and Result(1) the INR flag, each "L", "H" or "N". Save writes
    ''' them as the third field of their lines.
    ''' </summary>
    Dim Result(2) As String

    Private Sub frmProtime1_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'This makes sure that the values in the asc file are placed in the form
        frmLabImporter.Enabled = False
        ' The file holds five lines: lot|exp|lab name|lab code, then PT, INR and % Q as
        ' label|value|flag, then Comment|text.
        If System.IO.File.Exists("TempFiles" & frmLabImporter.Instance & "/Protime1.tmp") Then
            Dim CurrentValue As String()
            Using tfp As New FileIO.TextFieldParser("TempFiles" & frmLabImporter.Instance & "/Protime1.tmp")
                tfp.SetDelimiters("|")
                CurrentValue = tfp.ReadFields()

                ' Row 6 of LotExp holds three lots at columns 0, 2 and 4, each followed by its
                ' expiry in the next column.
                boxLot.Items.AddRange(New Object() {frmLabImporter.LotExp(6, 0), frmLabImporter.LotExp(6, 2), frmLabImporter.LotExp(6, 4)})

                boxLot.Text = CurrentValue(0)
                ' This must come after boxLot.Text, because a lot that matches a list item selects
                ' it, and its handler overwrites boxExp with the Settings expiry.
                boxExp.Text = CurrentValue(1)

                'There may be a problem if the value within the ASC file is no longer in the settings file
                'Starting in Options form, the index for the Settings file and the ASC file are always the same
                'Therefore, SelectedIndex will be the same both in the ASC file and the Settings file
                boxLabName.Text = CurrentValue(2)
                ' Lab names are added only further down, so the text above selects no item, and
                ' the saved lab code is not replaced by a Settings lookup.
                boxLabCode.Text = CurrentValue(3)

                CurrentValue = tfp.ReadFields()
                ' Setting the text fires TextChanged, which recomputes Result(0) and the colours.
                ' The saved flag in field 2 is not read back.
                boxPT.Text = CurrentValue(1)

                CurrentValue = tfp.ReadFields()
                boxINR.Text = CurrentValue(1)

                CurrentValue = tfp.ReadFields()
                boxQ.Text = CurrentValue(1)

                CurrentValue = tfp.ReadFields()
                boxComment.Text = CurrentValue(1)

                tfp.Close()
            End Using
            CurrentValue = Nothing
        Else
            ' A new entry starts with the first lot and its expiry from column 1.
            boxLot.Items.AddRange(New Object() {frmLabImporter.LotExp(6, 0), frmLabImporter.LotExp(6, 2), frmLabImporter.LotExp(6, 4)})

            boxLot.Text = frmLabImporter.LotExp(6, 0)
            boxExp.Text = frmLabImporter.LotExp(6, 1)

            ' Yellow marks PT and INR as required and still empty.
            boxPT.BackColor = Color.Yellow
            boxINR.BackColor = Color.Yellow
        End If

        'Fill Lab Name dropdown list with values in Settings file
        Dim fieldsLN() As String
        For i As Integer = 0 To 31 - 1
            ' Each entry is "code^name"; empty entries are left out of the list, and
            ' SelectedIndexChanged finds the entry of a list position with OrderedLab.
            If frmLabImporter.Settings(10, i) <> "" Then
                fieldsLN = Split(frmLabImporter.Settings(10, i), "^")
                boxLabName.Items.Add(fieldsLN(1))
            End If
        Next
        fieldsLN = Nothing

        'Add additional option for Lab
        boxLabName.Items.Add("")

        ' Makes no index selected so that user can see all options
        boxLabName.SelectedIndex = -1

        'Assigns Order ID from main form to Order ID box in lab importer form
        'This is set up after index has changed so to not override Lab Code assigned after selected index
        If ((boxLabCode.Text = "") Or (boxLabCode.Text = "85610")) And frmLabImporter.boxOrderID.Text <> "" Then
            ' "85610" is the code Save writes when the box is blank, so it counts as unset here.
            ' The caret goes to the end so the user can type after the "-".
            boxLabCode.Text = frmLabImporter.boxOrderID.Text & "-"
            boxLabCode.Select()
            boxLabCode.SelectionStart = boxLabCode.Text.Length
        Else
            'Putting cursor in the PT box first
            boxPT.Select()
        End If
    End Sub

    Private Sub boxLabName_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles boxLabName.SelectedIndexChanged
        'This chunk of code is so selecting the lablab_name value will automatically display that lablab's lab code from the Settings file
        Dim fields() As String
        fields = Split(frmLabImporter.OrderedLab(boxLabName.SelectedIndex), "^")
        ' Field 0 is the lab code. Choosing a lab replaces any code already typed.
        boxLabCode.Text = fields(0)
        fields = Nothing
    End Sub

    Private Sub boxLot_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles boxLot.SelectedIndexChanged
        ' Index n maps to expiry column 2n+1, e.g. index 1 gives column 3. Typed lot text not in
        ' the list leaves the expiry unchanged.
        If boxLot.SelectedIndex = 0 Then
            boxExp.Text = frmLabImporter.LotExp(6, 1)
        ElseIf boxLot.SelectedIndex = 1 Then
            boxExp.Text = frmLabImporter.LotExp(6, 3)
        ElseIf boxLot.SelectedIndex = 2 Then
            boxExp.Text = frmLabImporter.LotExp(6, 5)
        End If
    End Sub

    ''' <summary>
    ''' Only digits, control keys such as Backspace, and "." get through. TextChanged catches a
    ''' second ".".
    ''' </summary>
    Private Sub boxPT_keypress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles boxPT.KeyPress
        'The Handled property will prevent most handlers in the control's keypress handler chain from examining the character.
        If Char.IsDigit(e.KeyChar) = False And Char.IsControl(e.KeyChar) = False And e.KeyChar <> "." Then e.Handled = True
    End Sub

    Private Sub boxPT_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles boxPT.TextChanged
        ' Split(".").Length - 1 counts dots, e.g. "1.2.3" gives 3 parts, so 2 dots.
        If boxPT.Text = "" Or (boxPT.Text.Split(".").Length - 1 > 1) Then
            lblPT.ForeColor = Color.Black
            boxPT.BackColor = Color.Yellow
        End If
        If boxPT.Text.Split(".").Length - 1 > 1 Then
            MsgBox("Please enter a valid number", MsgBoxStyle.OkOnly, "Data Not Valid")
        ElseIf boxPT.Text <> "" And boxPT.Text <> "." And boxPT.Text.Split(".").Length - 1 < 2 Then
            ' The normal range is 10.4 to 15.7 inclusive: 10.3 gives "L", 15.7 gives "N", 15.8
            ' gives "H".
            If Convert.ToDouble(boxPT.Text) < 10.4 Then
                lblPT.ForeColor = Color.Red
                boxPT.BackColor = Color.White
                Result(0) = "L"
            ElseIf Convert.ToDouble(boxPT.Text) > 15.7 Then
                lblPT.ForeColor = Color.Red
                boxPT.BackColor = Color.White
                Result(0) = "H"
            Else
                lblPT.ForeColor = Color.Black
                boxPT.BackColor = Color.White
                Result(0) = "N"
            End If
        End If
    End Sub

    Private Sub boxINR_keypress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles boxINR.KeyPress
        'The Handled property will prevent most handlers in the control's keypress handler chain from examining the character.
        If Char.IsDigit(e.KeyChar) = False And Char.IsControl(e.KeyChar) = False And e.KeyChar <> "." Then e.Handled = True
    End Sub

    Private Sub boxINR_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles boxINR.TextChanged
        If boxINR.Text = "" Or (boxINR.Text.Split(".").Length - 1 > 1) Then
            lblINR.ForeColor = Color.Black
            boxINR.BackColor = Color.Yellow
        End If
        If boxINR.Text.Split(".").Length - 1 > 1 Then
            MsgBox("Please enter a valid number", MsgBoxStyle.OkOnly, "Data Not Valid")
        ElseIf boxINR.Text <> "" And boxINR.Text <> "." And boxINR.Text.Split(".").Length - 1 < 2 Then
            ' The normal range is 0.8 to 1.2 inclusive: 0.79 gives "L", 1.21 gives "H".
            If Convert.ToDouble(boxINR.Text) < 0.8 Then
                lblINR.ForeColor = Color.Red
                boxINR.BackColor = Color.White
                Result(1) = "L"
            ElseIf Convert.ToDouble(boxINR.Text) > 1.2 Then
                lblINR.ForeColor = Color.Red
                boxINR.BackColor = Color.White
                Result(1) = "H"
            Else
                lblINR.ForeColor = Color.Black
                boxINR.BackColor = Color.White
                Result(1) = "N"
            End If
        End If
    End Sub

    ''' <summary>
    ''' % Q has no TextChanged handler, so it is never flagged and is saved with an empty flag.
    ''' </summary>
    Private Sub boxQ_keypress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles boxQ.KeyPress
        'The Handled property will prevent most handlers in the control's keypress handler chain from examining the character.
        If Char.IsDigit(e.KeyChar) = False And Char.IsControl(e.KeyChar) = False And e.KeyChar <> "." Then e.Handled = True
    End Sub

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        'Deletes file every time save is pressed so that file is always the current result
        If System.IO.File.Exists("TempFiles" & frmLabImporter.Instance & "/Protime1.tmp") Then System.IO.File.Delete("TempFiles" & frmLabImporter.Instance & "/Protime1.tmp")
        'This saves the values into a new asc file
        'But if PT and INR are left blank, then no asc file is created, and therefore a checkmark cannot be made
        If boxPT.Text = "" Or boxINR.Text = "" Or boxPT.Text.Split(".").Length - 1 > 1 Or boxINR.Text.Split(".").Length - 1 > 1 Then
            ' The file was already deleted above, so a Cancel after this message unchecks ckbx6.
            MsgBox("Please enter all values.")
        Else
            If boxLabCode.Text = "" Then
                boxLabCode.Text = "85610"
            End If
            Dim objWriter As New System.IO.StreamWriter("TempFiles" & frmLabImporter.Instance & "/Protime1.tmp")
            ' The field order must match what Load reads back.
            objWriter.WriteLine(boxLot.Text & "|" & boxExp.Text & "|" & boxLabName.Text & "|" & boxLabCode.Text)
            objWriter.WriteLine("PT (seconds)|" & boxPT.Text & "|" & Result(0))
            objWriter.WriteLine("INR|" & boxINR.Text & "|" & Result(1))
            objWriter.WriteLine("% Q|" & boxQ.Text & "|")
            objWriter.WriteLine("Comment|" & frmLabImporter.OneLine(boxComment.Text))
            objWriter.Close()
            Result = Nothing
            ' Re-enables the main form that Load disabled.
            frmLabImporter.ckbx6.Checked = True
            frmLabImporter.Enabled = True
            Me.Close()
        End If
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        ' The checkbox simply mirrors whether a saved result file exists.
        If System.IO.File.Exists("TempFiles" & frmLabImporter.Instance & "/Protime1.tmp") = False Then
            frmLabImporter.ckbx6.Checked = False
        Else
            frmLabImporter.ckbx6.Checked = True
        End If
        Result = Nothing
        frmLabImporter.Enabled = True
        Me.Close()
    End Sub

    Private Sub AboutToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AboutToolStripMenuItem.Click
        If System.IO.File.Exists("Protime1.pdf") = False Then
            MsgBox("Please download the product inserts from www.vendor.example/LabImporterPro", MsgBoxStyle.OkOnly, "File Not Found - Protime1.pdf")
            Exit Sub
        End If
        ' The PDF opens in whatever application Windows associates with it. The path is relative
        ' to the working directory.
        System.Diagnostics.Process.Start("Protime1.pdf")
    End Sub

    Private Sub btnPrintResult_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrintResult.Click
        'This prints the results in the form and sends it to your default printer
        frmPrintPreview.boxPrintPreview.Clear()

        'Adds text into the RichTextBox in frmPrintPreview
        frmPrintPreview.boxPrintPreview.Text = "Prothrombin Time" & vbNewLine & vbNewLine
        frmPrintPreview.boxPrintPreview.Text = frmPrintPreview.boxPrintPreview.Text & "ID:" & frmLabImporter.boxPatientID.Text & " - " & frmLabImporter.boxFName.Text & " " & frmLabImporter.boxLName.Text & vbNewLine & vbNewLine
        frmPrintPreview.boxPrintPreview.Text = frmPrintPreview.boxPrintPreview.Text & lblPT.Text & ": " & boxPT.Text & vbNewLine
        frmPrintPreview.boxPrintPreview.Text = frmPrintPreview.boxPrintPreview.Text & lblINR.Text & ": " & boxINR.Text & vbNewLine
        ' The newline goes before the accumulated text, so the printout begins with a blank line.
        frmPrintPreview.boxPrintPreview.Text = vbNewLine & frmPrintPreview.boxPrintPreview.Text & lblLot.Text & " " & boxLot.Text & vbNewLine
        frmPrintPreview.boxPrintPreview.Text = frmPrintPreview.boxPrintPreview.Text & lblExp.Text & " " & boxExp.Text

        frmPrintPreview.Show()

        'Clears PrintPreview control and closes Print Preview form so that when form is re-opened, old contents do not repeat
        frmPrintPreview.boxPrintPreview.Clear()
        ' The text is cleared as soon as Show returns, so anything that uses it must run before
        ' then.
        frmPrintPreview.Close()
    End Sub

End Class
