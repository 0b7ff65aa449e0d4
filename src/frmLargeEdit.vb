''' <summary>
''' Gives one report section a larger editing box and, on close, copies the edited text back to the
''' field chosen by Section, so Section must be set before closing.
''' </summary>
Public Class frmLargeEdit

    ''' <summary>
    ''' Values 0 to 4 pick dermatopathology fields and 5 picks the free-text report; any other value
    ''' copies nothing back.
    ''' </summary>
    Public Section As Integer

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Select Case Section
            Case 0
                frmDermatopathology.boxClinical.Text = BoxEdit.Text
            Case 1
                frmDermatopathology.boxDiagnosis.Text = BoxEdit.Text
            Case 2
                frmDermatopathology.boxGrossDescription.Text = BoxEdit.Text
            Case 3
                frmDermatopathology.boxMicroDescription.Text = BoxEdit.Text
            Case 4
                frmDermatopathology.boxComment.Text = BoxEdit.Text
            Case 5
                frmFreeTextReport.boxFreeText.Text = BoxEdit.Text
        End Select

        ' The form closes even when nothing was copied.
        Me.Close()
    End Sub

    Private Sub frmLargeEdit_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub
End Class
