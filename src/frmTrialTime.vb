''' <summary>
''' Gates entry to the main frmLabImporter window on the trial's age. On load, for the "Trial"
''' version, it counts whole days since frmStartup.Purchase and either disables Continue after 14
''' days or shows the days remaining. Continue opens frmLabImporter and closes this form, Purchase
''' opens frmPurchaseToken, and Exit ends the process.
''' </summary>
Public Class frmTrialTime

    Private Sub frmTrialTime_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' When Version is not "Trial", neither branch runs, so the label and button keep their
        ' designer values.
        If frmStartup.Version = "Trial" And DateDiff(DateInterval.Day, frmStartup.Purchase, Now) > 14 Then
            lblText.Text = "The trial has expired.  If you found this program useful, please consider purchase."
            btnContinue.Enabled = False
        ElseIf frmStartup.Version = "Trial" And DateDiff(DateInterval.Day, frmStartup.Purchase, Now) <= 14 Then
            ' Days left is 14 minus days elapsed: purchased 10 days ago gives (10 - 14) * -1 = 4,
            ' and day 14 shows 0.
            lblText.Text = "You have " & (DateDiff(DateInterval.Day, frmStartup.Purchase, Now) - 14) * -1 & " days left in your trial."
            btnContinue.Enabled = True
        End If
    End Sub

    Private Sub btnPurchase_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPurchase.Click
        frmPurchaseToken.Show()
    End Sub

    Private Sub btnContinue_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnContinue.Click
        frmLabImporter.Show()
        Me.Close()
    End Sub

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        End
    End Sub
End Class
