''' <summary>
''' Collects a name, clinic and e-mail address and e-mails a trial token request over SMTP with SSL.
''' Empty boxes are yellow and turn white once filled as focus leaves them. The send handler
''' rechecks every box before building the message.
''' </summary>
Public Class frmRequestToken

    Private Sub frmRequestToken_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' All three boxes start empty, so they start yellow; the Leave handlers recolour them from
        ' then on.
        boxName.BackColor = Color.Yellow
        boxClinic.BackColor = Color.Yellow
        boxEMail.BackColor = Color.Yellow
    End Sub

    Private Sub btnRequestToken_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRequestToken.Click
        '
        ' Verify that all fields are filled in and a valid e-mail address is entered
        '
        If boxName.Text = "" Or boxClinic.Text = "" Or boxEMail.Text = "" Then
            MsgBox("Please verify that all information is filled in and correct.", , "Missing Information")
            boxName.Select()
            Exit Sub
        End If

        ' Only checks that an @ and a dot appear somewhere (InStr returns 0 when absent), so
        ' "a.b@c" passes.
        If InStr(1, boxEMail.Text, "@") = 0 Or InStr(1, boxEMail.Text, ".") = 0 Then
            MsgBox("Please enter a valid e-mail address")
            boxEMail.Select()
            Exit Sub
        End If
        ' The user's address is the sender, and the body repeats it along with the name and
        ' clinic.
        Dim MsgMail As New Net.Mail.MailMessage(boxEMail.Text, _
         "TokenRequest@vendor.example", "Lab Importer Pro Token Request", _
          boxName.Text + " at " + boxClinic.Text + " requests a 14 day trial token.  e-Mail to " + boxEMail.Text)
        Dim SmtpMail As New Net.Mail.SmtpClient("smtp.vendor.example")
        SmtpMail.Port = 587
        SmtpMail.Credentials = New System.Net.NetworkCredential("TokenRequest@vendor.example", "YOUR_SMTP_PASSWORD")
        SmtpMail.EnableSsl = True
        Try
            SmtpMail.Send(MsgMail)
            ' After the thank-you box, End terminates the whole application rather than just this
            ' form.
            MsgBox("Thank you for your request.  You will receive your token by e-mail within 24 hours.", , "Token Request Successful")
            End
        Catch Msg As Exception
            ' Any exception from Send lands here; the form stays open with the error text so the
            ' user can retry.
            MsgBox("Your request was not processed.  Make sure you are connected to the internet and try again." + vbCrLf + vbCrLf + _
                   "You may send an email to tokens@vendor.example with Token Request in the subject line.  Include your name, clinic name and e-mail address" + vbCrLf + vbCrLf + _
                   "Error:  " + Msg.Message, , "Token Request Unsuccessful")
        End Try
    End Sub

    Private Sub boxName_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles boxName.Leave
        If boxName.Text = "" Then
            boxName.BackColor = Color.Yellow
        Else
            boxName.BackColor = Color.White
        End If
    End Sub

    Private Sub boxClinic_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles boxClinic.Leave
        If boxClinic.Text = "" Then
            boxClinic.BackColor = Color.Yellow
        Else
            boxClinic.BackColor = Color.White
        End If
    End Sub

    Private Sub boxEMail_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles boxEMail.Leave
        If boxEMail.Text = "" Then
            boxEMail.BackColor = Color.Yellow
        Else
            boxEMail.BackColor = Color.White
        End If
    End Sub

    Private Sub btnPurchase_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPurchase.Click
        ' Opens the purchase form through its default instance and leaves this form open.
        frmPurchaseToken.Show()
    End Sub

    ''' <summary>
    ''' End quits the whole program, not only this form.
    ''' </summary>
    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        End
    End Sub
End Class
