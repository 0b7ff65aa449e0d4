' Lets the user find a patient by typing the start of a last name, then passes the chosen
' patient's ID to frmLabImporter. Each edit reruns Search, which rereads Patients.txt and lists
' matching rows. SelectPatient recovers the ID by splitting the list text on " | ", so both
' methods must keep that layout.
Imports Microsoft.VisualBasic.FileIO

Public Class frmLookupPatient

    Private Sub frmLookupPatient_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        boxLastName.Select()
    End Sub

    Public Sub Search()
        lbxPatients.Items.Clear()
        Using MyReader As New Microsoft.VisualBasic.FileIO.TextFieldParser("Patients.txt")
            MyReader.TextFieldType = Microsoft.VisualBasic.FileIO.FieldType.Delimited
            MyReader.SetDelimiters("|")
            Dim currentRow As String()
            'Loop through all fields in the file.
            Do While Not MyReader.EndOfData
                currentRow = MyReader.ReadFields()
                ' Skips last names shorter than the typed text, so Substring cannot run past the
                ' end; "Li" is skipped when "Lee" is typed.
                If Len(currentRow(2)) >= Len(boxLastName.Text) Then
                    ' Compares the prefix case-insensitively, so "smi" matches "Smith".
                    If UCase(currentRow(2).Substring(0, Len(boxLastName.Text))) = UCase(boxLastName.Text) Then
                        lbxPatients.Items.Add(currentRow(2) & ", " & currentRow(1) & " | " & currentRow(4) & " | " & currentRow(0))
                    End If
                End If
            Loop
            currentRow = Nothing
        End Using
    End Sub

    Private Sub boxLastName_TextChanged(sender As Object, e As EventArgs) Handles boxLastName.TextChanged
        Search()
        ' An empty box is a zero-length prefix that matches every row, so the list is cleared
        ' after Search.
        If boxLastName.Text = "" Then
            lbxPatients.Items.Clear()
        End If

    End Sub

    Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub

    Private Sub lbxPatients_DoubleClick(sender As Object, e As EventArgs) Handles lbxPatients.DoubleClick
        SelectPatient()
    End Sub

    Private Sub lbxPatients_keypress(sender As Object, e As KeyPressEventArgs) Handles lbxPatients.KeyPress

        ' Chr(13) is the Enter key.
        If e.KeyChar = Chr(13) Then
            SelectPatient()
        End If

    End Sub

    Private Sub btnSelect_Click(sender As Object, e As EventArgs) Handles btnSelect.Click
        SelectPatient()
    End Sub

    Public Sub SelectPatient()
        If lbxPatients.SelectedIndex <> -1 Then
            ' For "Doe, Jane | x | 42", piece 2 is "42", which came from field 0.
            Dim itemParts As String() = Split(CStr(lbxPatients.SelectedItem), " | ")
            frmLabImporter.boxPatientID.Text = itemParts(2)
            itemParts = Nothing
            frmLabImporter.LookupID()
            Me.Close()
        End If
    End Sub
End Class
