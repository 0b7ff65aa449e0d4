' Lets the user record three fecal occult blood card results, plus lot, expiration, lab name, lab
' code and a comment, and keeps them in a pipe-delimited temp file whose folder name carries
' frmLabImporter.Instance. Load either restores the form from that file or fills defaults from row
' 23 of frmLabImporter.LotExp. The card combo handlers keep the Result array in step with the
' combos. Save writes the file back in the same line order that Load reads it and checks ckbx23 on
' the main form. frmLabImporter stays disabled while this form is open, and only Save or Cancel
' enables it again.
Imports Microsoft.VisualBasic.FileIO.TextFieldParser
Imports System.IO
Imports System.Drawing

Public Class frmFecalBlood
    ''' <summary>
    ''' Holds one code per card, indexed by card: "A" for POSITIVE, "N" for NEGATIVE and "U" for NOT
    ''' USED; the cbx handlers fill it and Save writes it out.
    ''' </summary>
    Dim Result(2) As String

    Private Sub frmFecalBlood_Load(sender As Object, e As EventArgs) Handles Me.Load
        frmLabImporter.Enabled = False

        ' Values are indexes into ComboSource below (0 POSITIVE, 1 NEGATIVE, 2 NOT USED), so a
        ' saved "N" becomes 1.
        Dim ComboResult(2) As Integer
        Dim i As Integer
        If File.Exists("TempFiles" & frmLabImporter.Instance & "/FecalBlood.tmp") Then
            Dim x As String()
            Using MyReader As New Microsoft.VisualBasic.FileIO.TextFieldParser _
            ("TempFiles" & frmLabImporter.Instance & "/FecalBlood.tmp")
                MyReader.SetDelimiters("|")

                'Grab LotExp
                x = MyReader.ReadFields()
                ' Row 23 of LotExp holds lots in columns 0, 2 and 4, with each expiration in the
                ' next column, as boxLot_SelectedIndexChanged expects.
                boxLot.Items.AddRange(New Object() {frmLabImporter.LotExp(23, 0), frmLabImporter.LotExp(23, 2), frmLabImporter.LotExp(23, 4)})
                ' The first line is Lot|Exp|LabName|LabCode, the same order btnSave_Click writes.
                boxLot.Text = x(0)
                boxExp.Text = x(1)
                boxLabName.Text = x(2)
                boxLabCode.Text = x(3)

                'Grab Results
                For i = 0 To 2
                    ' Card lines are "Card n|text|code|identifier", so field 2 is the code; any
                    ' code other than N or A, such as "U", selects NOT USED.
                    x = MyReader.ReadFields()
                    If x(2) = "N" Then
                        ComboResult(i) = 1
                    ElseIf x(2) = "A" Then
                        ComboResult(i) = 0
                    Else
                        ComboResult(i) = 2
                    End If
                Next

                'Grab Comment
                x = MyReader.ReadFields()
                ' The last line is "Comment|text", so the comment is field 1.
                boxComment.Text = x(1)

                MyReader.Close()
            End Using
            x = Nothing
        Else
            boxLot.Items.AddRange(New Object() {frmLabImporter.LotExp(23, 0), frmLabImporter.LotExp(23, 2), frmLabImporter.LotExp(23, 4)})
            boxLot.Text = frmLabImporter.LotExp(23, 0)
            boxExp.Text = frmLabImporter.LotExp(23, 1)

            ' With no saved file, all three cards default to NEGATIVE.
            For i = 0 To 2
                ComboResult(i) = 1
            Next
            For i = 0 To 2
                Result(i) = "N"
            Next
        End If

        Dim ComboSource As String()
        ComboSource = {"POSITIVE", "NEGATIVE", "NOT USED"}
        cbx1.Items.AddRange(ComboSource)
        cbx2.Items.AddRange(ComboSource)
        cbx3.Items.AddRange(ComboSource)
        ' Setting SelectedIndex raises the cbx handlers when the index changes, and they rewrite
        ' Result from the combo text, so Result ends up matching the combos on both load paths.
        cbx1.SelectedIndex = ComboResult(0)
        cbx2.SelectedIndex = ComboResult(1)
        cbx3.SelectedIndex = ComboResult(2)
        ComboResult = Nothing
        ComboSource = Nothing

        'Populate Lab Linkage List
        Dim TempArray As String()
        ' Non-empty Settings row 10 entries are split on "^", and their second part is listed as a
        ' lab name; a blank item is then added last.
        For i = 0 To 30
            If frmLabImporter.Settings(10, i) <> "" Then
                TempArray = Split(frmLabImporter.Settings(10, i), "^")
                boxLabName.Items.Add(TempArray(1))
            End If
        Next
        TempArray = Nothing
        boxLabName.Items.Add("")
        boxLabName.SelectedIndex = -1

        ' When the lab code is empty or the "8227X" placeholder and an order ID exists, the code
        ' is prefilled with that ID plus a dash, for example "1234-", and the caret is placed at
        ' the end for typing.
        If (boxLabCode.Text = "" Or boxLabCode.Text = "8227X") And frmLabImporter.boxOrderID.Text <> "" Then
            boxLabCode.Text = frmLabImporter.boxOrderID.Text & "-"
            boxLabCode.Select()
            boxLabCode.SelectionStart = boxLabCode.Text.Length
        Else
            cbx1.Select()
        End If
    End Sub

    Private Sub boxLabName_SelectedIndexChanged(sender As Object, e As EventArgs) Handles boxLabName.SelectedIndexChanged
        Dim TempArray As String()
        ' Looks up frmLabImporter.OrderedLab at the same position as the chosen name and uses the
        ' part before the first "^" as the lab code.
        TempArray = Split(frmLabImporter.OrderedLab(boxLabName.SelectedIndex), "^")
        boxLabCode.Text = TempArray(0)
        TempArray = Nothing
    End Sub

    Private Sub boxLot_SelectedIndexChanged(sender As Object, e As EventArgs) Handles boxLot.SelectedIndexChanged
        ' Lot index n takes its expiration from LotExp column 2n+1, so index 1 reads column 3.
        If boxLot.SelectedIndex = 0 Then
            boxExp.Text = frmLabImporter.LotExp(23, 1)
        ElseIf boxLot.SelectedIndex = 1 Then
            boxExp.Text = frmLabImporter.LotExp(23, 3)
        ElseIf boxLot.SelectedIndex = 2 Then
            boxExp.Text = frmLabImporter.LotExp(23, 5)
        End If
    End Sub

    Private Sub cbx1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbx1.SelectedIndexChanged
        ' POSITIVE makes the label bold red, NEGATIVE bold black, and any other text, meaning NOT
        ' USED, struck through in grey.
        If cbx1.Text = "POSITIVE" Then
            lbl1.Font = New Font(lbl1.Font, FontStyle.Bold)
            lbl1.ForeColor = Color.Red
            Result(0) = "A"
        ElseIf cbx1.Text = "NEGATIVE" Then
            lbl1.Font = New Font(lbl1.Font, FontStyle.Bold)
            lbl1.ForeColor = Color.Black
            Result(0) = "N"
        Else
            lbl1.Font = New Font(lbl1.Font, FontStyle.Strikeout)
            lbl1.ForeColor = Color.DimGray
            Result(0) = "U"
        End If
    End Sub

    Private Sub cbx2_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbx2.SelectedIndexChanged
        ' Same mapping as card 1, stored in Result(1).
        If cbx2.Text = "POSITIVE" Then
            lbl2.Font = New Font(lbl2.Font, FontStyle.Bold)
            lbl2.ForeColor = Color.Red
            Result(1) = "A"
        ElseIf cbx2.Text = "NEGATIVE" Then
            lbl2.Font = New Font(lbl2.Font, FontStyle.Bold)
            lbl2.ForeColor = Color.Black
            Result(1) = "N"
        Else
            lbl2.Font = New Font(lbl2.Font, FontStyle.Strikeout)
            lbl2.ForeColor = Color.DimGray
            Result(1) = "U"
        End If
    End Sub

    Private Sub cbx3_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbx3.SelectedIndexChanged
        ' Same mapping as card 1, stored in Result(2).
        If cbx3.Text = "POSITIVE" Then
            lbl3.Font = New Font(lbl3.Font, FontStyle.Bold)
            lbl3.ForeColor = Color.Red
            Result(2) = "A"
        ElseIf cbx3.Text = "NEGATIVE" Then
            lbl3.Font = New Font(lbl3.Font, FontStyle.Bold)
            lbl3.ForeColor = Color.Black
            Result(2) = "N"
        Else
            lbl3.Font = New Font(lbl3.Font, FontStyle.Strikeout)
            lbl3.ForeColor = Color.DimGray
            Result(2) = "U"
        End If
    End Sub

    Private Sub btnSave_Click(sender As Object, e As EventArgs) Handles btnSave.Click
        Dim AnyCardUsed As Boolean

        ' At least one card must be used; if not, the message shows and the form stays open with
        ' the main form still disabled.
        If cbx1.Text = "NOT USED" And cbx2.Text = "NOT USED" And cbx3.Text = "NOT USED" Then
            MsgBox("Please select 1 card to export.")
            AnyCardUsed = False
        Else
            AnyCardUsed = True
        End If

        ' The old file is removed only when a save will actually follow.
        If File.Exists("TempFiles" & frmLabImporter.Instance & "/FecalBlood.tmp") And AnyCardUsed = True Then
            File.Delete("TempFiles" & frmLabImporter.Instance & "/FecalBlood.tmp")
        End If

        If AnyCardUsed = True Then
            ' An empty lab code is stored as the "8227X" placeholder, which Load treats like an
            ' empty code.
            If boxLabCode.Text = "" Then boxLabCode.Text = "8227X"
            Dim eWriter As New System.IO.StreamWriter("TempFiles" & frmLabImporter.Instance & "/FecalBlood.tmp")

            eWriter.WriteLine(boxLot.Text & "|" & boxExp.Text & "|" & boxLabName.Text & "|" & boxLabCode.Text)
            ' Field 2 of each card line is the code that Load maps back to a combo index.
            eWriter.WriteLine("Card 1|" & cbx1.Text & "|" & Result(0) & "|14563-1")
            eWriter.WriteLine("Card 2|" & cbx2.Text & "|" & Result(1) & "|14564-9")
            eWriter.WriteLine("Card 3|" & cbx3.Text & "|" & Result(2) & "|14565-6")
            ' The comment goes through frmLabImporter.OneLine and is stored as the single field
            ' after "Comment|".
            eWriter.WriteLine("Comment|" & frmLabImporter.OneLine(boxComment.Text))
            eWriter.Close()
            Result = Nothing
            ' Marks this test as entered on the main form.
            frmLabImporter.ckbx23.Checked = True
            frmLabImporter.Enabled = True
            Me.Close()
        End If
    End Sub

    Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click
        ' Cancel sets the checkbox by whether a saved file exists, so a result saved earlier stays
        ' marked.
        If Not File.Exists("TempFiles" & frmLabImporter.Instance & "/FecalBlood.tmp") Then
            frmLabImporter.ckbx23.Checked = False
        Else
            frmLabImporter.ckbx23.Checked = True
        End If
        Result = Nothing
        frmLabImporter.Enabled = True
        Me.Close()
    End Sub

    Private Sub AboutToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AboutToolStripMenuItem.Click
        ' Looks for the PDF in the working directory and opens it with the system's default
        ' handler.
        If Not File.Exists("FecalBlood.pdf") Then
            MsgBox("Please download the product inserts from www.labsoftware.example/LabImporterPro", , "File Not Found - FecalBlood.pdf")
        Else
            Process.Start("FecalBlood.pdf")
        End If
    End Sub

    Private Sub btnPrintResult_Click(sender As Object, e As EventArgs) Handles btnPrintResult.Click
        ' Builds the preview text in this order: heading, patient ID and name, the three card
        ' results, then lot and expiration.
        With frmPrintPreview.boxPrintPreview
            .Clear()
            .Text = "Fecal Occult Blood Test" & vbNewLine & vbNewLine
            .Text = .Text & "ID:" & frmLabImporter.boxPatientID.Text & " - " & _
                        frmLabImporter.boxFName.Text & " " & frmLabImporter.boxLName.Text & vbNewLine & vbNewLine
            .Text = .Text & "Card 1: " & cbx1.Text & vbNewLine
            .Text = .Text & "Card 2: " & cbx2.Text & vbNewLine
            .Text = .Text & "Card 3: " & cbx3.Text & vbNewLine
            .Text = vbNewLine & .Text & lblLot.Text & " " & boxLot.Text & vbNewLine
            .Text = .Text & lblExp.Text & " " & boxExp.Text
            frmPrintPreview.Show()
            .Clear()
            frmPrintPreview.Close()
        End With
    End Sub
End Class
