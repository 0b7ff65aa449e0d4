''' <summary>
''' Double-clicking a printer in the list copies its name into frmSettings.boxDefaultPrinter and
''' closes this form; frmSettings is shown even when nothing is selected.
''' </summary>
Public Class frmChoosePrinter

    Private Sub boxInstalledPrinters_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles boxInstalledPrinters.DoubleClick
        If boxInstalledPrinters.SelectedIndex > -1 Then

            frmSettings.boxDefaultPrinter.Text = boxInstalledPrinters.SelectedItem.ToString()
            Me.Close()
        End If
        frmSettings.Show()

    End Sub
End Class
