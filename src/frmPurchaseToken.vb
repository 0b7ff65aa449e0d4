''' <summary>
''' Shows purchase information for a token: the link opens the agreement document with the system's
''' default handler, and the close button closes only this form.
''' </summary>
Public Class frmPurchaseToken

    Private Sub LinkLabel1_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        Process.Start("http://www.vendor.example/LabImporterPro/Agreement.pdf")
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    Private Sub lblText_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblText.Click

    End Sub
End Class
