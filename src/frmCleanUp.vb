''' <summary>
''' Chooses the labs the main window shows: Settings(5, i) is 0 when ckbx i is shown, 1 when
''' hidden.
''' </summary>
Public Class frmCleanUp

    ''' <summary>The ckbx number of each list item; unused checkboxes (no caption) are not listed.</summary>
    Dim Labs As New List(Of Integer)

    Private Sub frmCleanUp_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim ckbx() As CheckBox = {frmLabImporter.ckbx0, frmLabImporter.ckbx1, frmLabImporter.ckbx2, frmLabImporter.ckbx3, frmLabImporter.ckbx4, _
                                  frmLabImporter.ckbx5, frmLabImporter.ckbx6, frmLabImporter.ckbx7, frmLabImporter.ckbx8, frmLabImporter.ckbx9, _
                                  frmLabImporter.ckbx10, frmLabImporter.ckbx11, frmLabImporter.ckbx12, frmLabImporter.ckbx13, frmLabImporter.ckbx14, _
                                  frmLabImporter.ckbx15, frmLabImporter.ckbx16, frmLabImporter.ckbx17, frmLabImporter.ckbx18, frmLabImporter.ckbx19, _
                                  frmLabImporter.ckbx20, frmLabImporter.ckbx21, frmLabImporter.ckbx22, frmLabImporter.ckbx23, frmLabImporter.ckbx24, _
                                  frmLabImporter.ckbx25, frmLabImporter.ckbx26, frmLabImporter.ckbx27, frmLabImporter.ckbx28, frmLabImporter.ckbx29}
        For i As Integer = 0 To 29
            If ckbx(i).Text <> "" Then
                Labs.Add(i)
                clbLabs.Items.Add(ckbx(i).Text, frmLabImporter.Settings(5, i) = 0)
            End If
        Next
        ckbx = Nothing
    End Sub

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        For i As Integer = 0 To 29
            frmLabImporter.Settings(5, i) = "1"
        Next
        For Each Item As Integer In clbLabs.CheckedIndices
            frmLabImporter.Settings(5, Labs(Item)) = "0"
        Next
        frmSettings.SaveSettings()

        ' Closed first, so UpdateMain opens a new Clean Up when no lab is checked.
        Me.Close()
        frmLabImporter.UpdateMain()
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub
End Class
