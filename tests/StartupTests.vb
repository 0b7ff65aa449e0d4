''' <summary>
''' Covers the first run with no token file. In an empty folder frmStartup hides itself and shows
''' frmRequestToken, which checks its fields through message boxes before reporting the request
''' unsuccessful. Its purchase button opens an information window that its own button closes. Each
''' test starts with Ui.NewFolder, which disposes open windows, clears the seen message list and
''' moves into an empty temp folder, so Seen indexes count from 0.
''' </summary>
Public Class StartupTests

    <Fact>
    Public Sub Start_without_token_asks_for_one()
        Ui.Run(Sub()
                   Ui.NewFolder()
                   Ui.Forms.frmStartup.Show()
                   Ui.Pump()
                   Assert.True(Ui.Forms.frmRequestToken.Visible)
                   Assert.Equal("Token.bin File Not Found", Ui.Forms.frmRequestToken.Text)
                   Assert.False(Ui.Forms.frmStartup.Visible)
               End Sub)
    End Sub

    <Fact>
    Public Sub Token_request_checks_fields_then_reports_the_failed_mail()
        Ui.Run(Sub()
                   Ui.NewFolder()
                   Dim f = Ui.Forms.frmRequestToken
                   f.Show()
                   f.boxName.Text = "Ann Lee"
                   ' The three clicks raise three messages, read in order from Ui.Seen: missing
                   ' fields, an address with no "@", then the unsuccessful request.
                   f.btnRequestToken.PerformClick()
                   f.boxClinic.Text = "Main Clinic"
                   f.boxEMail.Text = "ann.example.org"
                   f.btnRequestToken.PerformClick()
                   f.boxEMail.Text = "ann@example.org"
                   f.btnRequestToken.PerformClick()
                   Assert.Equal("Missing Information", Ui.Seen(0).Split("|"c)(0))
                   Assert.EndsWith("|Please enter a valid e-mail address", Ui.Seen(1))
                   Assert.StartsWith("Token Request Unsuccessful|Your request was not processed.", Ui.Seen(2))
                   Assert.Equal("ann@example.org", f.boxEMail.Text)
               End Sub)
    End Sub

    <Fact>
    Public Sub Purchase_information_opens_and_closes()
        Ui.Run(Sub()
                   Ui.NewFolder()
                   Ui.Forms.frmRequestToken.Show()
                   Ui.Forms.frmRequestToken.btnPurchase.PerformClick()
                   Dim p = Ui.Forms.frmPurchaseToken
                   Assert.True(p.Visible)
                   Assert.StartsWith("Purchasing Lab Importer Pro", p.lblText.Text)
                   p.btnClose.PerformClick()
                   Assert.False(Application.OpenForms.Cast(Of Form).Contains(p))
               End Sub)
    End Sub

End Class
