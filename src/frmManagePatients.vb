''' <summary>
''' Edits and deletes rows of Patients.txt: ID|first|last|gender|date of birth|UPIN|provider
''' last|provider first|, the layout the main window reads and appends.
''' </summary>
Public Class frmManagePatients

    ''' <summary>
    ''' Each line of Patients.txt becomes one grid row, in file order.
    ''' </summary>
    Private Sub frmManagePatients_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Using MyReader As New Microsoft.VisualBasic.FileIO.TextFieldParser("Patients.txt")
            MyReader.SetDelimiters("|")
            Dim currentRow As String()
            While Not MyReader.EndOfData
                currentRow = MyReader.ReadFields
                ' Every row is made exactly eight cells (0 to 7). Lines ending in "|" parse with
                ' an empty ninth field, which this drops, and short lines get Nothing cells.
                ReDim Preserve currentRow(7)
                dgvPatients.Rows.Add(currentRow)
            End While
        End Using
    End Sub

    Private Sub btnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelete.Click
        If dgvPatients.CurrentRow IsNot Nothing Then
            dgvPatients.Rows.Remove(dgvPatients.CurrentRow)
        End If
    End Sub

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        ' EndEdit commits a cell still being edited, so its text is in Value before the rows are
        ' written out.
        dgvPatients.EndEdit()
        ' False overwrites the file, so the grid as it stands replaces the whole list and deleted
        ' rows leave the disk only here.
        Dim File1 As New System.IO.StreamWriter("Patients.txt", False)
        For Each Row As DataGridViewRow In dgvPatients.Rows
            For i As Integer = 0 To 7
                ' Each cell is followed by "|", giving back the trailing delimiter that Load drops
                ' again.
                File1.Write(Row.Cells(i).Value & "|")
            Next
            File1.WriteLine()
        Next
        File1.Close()
        Me.Close()
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub
End Class
