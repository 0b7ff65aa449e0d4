''' <summary>
''' The three lots of one test. frmLotExp fills the boxes, Text and LotExpNumber (the LotExp row)
''' before Show.
''' </summary>
Public Class frmLotExpEntry

    Public LotExpNumber As Integer

    ''' <summary>
    ''' Puts the three pairs into LotExp and the first pair into frmLotExp's boxes for the row;
    ''' frmLotExp's Save writes them to LotExpPro.sli.
    ''' </summary>
    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        frmLabImporter.LotExp(LotExpNumber, 0) = boxLot1.Text
        frmLabImporter.LotExp(LotExpNumber, 1) = boxExp1.Text
        frmLabImporter.LotExp(LotExpNumber, 2) = boxLot2.Text
        frmLabImporter.LotExp(LotExpNumber, 3) = boxExp2.Text
        frmLabImporter.LotExp(LotExpNumber, 4) = boxLot3.Text
        frmLabImporter.LotExp(LotExpNumber, 5) = boxExp3.Text

        frmLotExp.Controls.Find("boxLot" & LotExpNumber, True)(0).Text = boxLot1.Text
        frmLotExp.Controls.Find("boxExp" & LotExpNumber, True)(0).Text = boxExp1.Text

        Me.Close()
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub
End Class
