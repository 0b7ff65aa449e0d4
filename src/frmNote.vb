''' <summary>
''' Edits the note of row frmCustom.NoteNumber (Note index 0 is row 1). The export writes it as one
''' NTE line, so line breaks are saved as spaces.
''' </summary>
Public Class frmNote

    Private Sub frmNote_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' frmCustom stays disabled while the note is open, so the row cannot change under it.
        frmCustom.Enabled = False
        lblItem.Text = "Note for row " & frmCustom.NoteNumber + 1 & ": " & frmCustom.ItemBox(frmCustom.NoteNumber).Text
        boxNote.Text = frmCustom.Note(frmCustom.NoteNumber)
    End Sub

    Private Sub btnSave_Click(sender As Object, e As EventArgs) Handles btnSave.Click
        frmCustom.Note(frmCustom.NoteNumber) = frmLabImporter.OneLine(boxNote.Text)
        ' The row's note box shows whether it has a note.
        frmCustom.NoteBox(frmCustom.NoteNumber).Checked = frmCustom.Note(frmCustom.NoteNumber) <> ""
        frmCustom.Enabled = True
        Me.Close()
    End Sub

    Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click
        frmCustom.Enabled = True
        Me.Close()
    End Sub
End Class
