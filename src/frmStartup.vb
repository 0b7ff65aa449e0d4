Public Class frmStartup

    ''' <summary>
    ''' Read from Token.bin: the clinic the program is registered to, the licence ("Trial" or the
    ''' paid version) and the day it was activated.
    ''' </summary>
    Public Clinic As String
    Public Version As String
    Public Purchase As Date

    ''' <summary>
    ''' The licence check. Without Token.bin the user can only request a token.
    ''' </summary>
    Private Sub frmStartup_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If Not System.IO.File.Exists("Token.bin") Then
            frmRequestToken.Show()
            Exit Sub
        End If

        Using Token As New System.IO.BinaryReader(System.IO.File.OpenRead("Token.bin"))
            Clinic = Token.ReadString()
            Version = Token.ReadString()
            Purchase = CDate(Token.ReadString())
        End Using

        If Version = "Trial" Then
            frmTrialTime.Show()
        Else
            frmLabImporter.Show()
        End If
    End Sub

    ''' <summary>
    ''' This form stays loaded but hidden, so the others read its fields; every way out ends the
    ''' program with End.
    ''' </summary>
    Private Sub frmStartup_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        Me.Hide()
    End Sub

End Class
