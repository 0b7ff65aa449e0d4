Option Strict Off
Imports Microsoft.Win32
Imports System.Data.SqlClient
Imports System.Math
Imports System.String
Imports System.ComponentModel

Partial Public Class frmLabImporter
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer

    ''' <summary>
    ''' Show is modeless, so the main window stays usable while an entry form is open, and several
    ''' test forms can be open at the same time.
    ''' </summary>
    Private Sub ckbx0_click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        ' This uses the form's default instance, so repeated clicks reuse one window instead of
        ' opening copies. Once that window is closed, the next click gets a new instance in its
        ' initial state.
        frmDrugScreen1.Show()

    End Sub

    Private Sub ckbx1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        frmDrugScreen3.Show()

    End Sub

    Private Sub ckbx2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        frmDrugScreen2.Show()

    End Sub

    Private Sub ckbx3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        frmUrinalysis1.Show()

    End Sub

    Private Sub ckbx4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub ckbx5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        frmInfluenza.Show()

    End Sub

    Private Sub ckbx6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        frmProtime1.Show()

    End Sub

    Private Sub ckbx7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        frmFSBG.Show()

    End Sub

    Private Sub ckbx8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        frmHPylori1.Show()

    End Sub

    Private Sub ckbx9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        frmHPylori2.Show()

    End Sub

    Private Sub ckbx10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        frmStrepA.Show()

    End Sub

    Private Sub ckbx11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        frmMono.Show()

    End Sub

    Private Sub ckbx12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        frmRSV.Show()

    End Sub

    Private Sub ckbx13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        frmHCV.Show()

    End Sub


    Private Sub ckbx15_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        frmPregnancy.Show()

    End Sub

    Private Sub ckbx16_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        frmA1C.Show()

    End Sub

    Private Sub ckbx17_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        frmBNP.Show()

    End Sub

    Private Sub ckbx14_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        frmHIV.Show()

    End Sub

    Private Sub ckbx20_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        frmCholestechLipidGlu.Show()

    End Sub

    Private Sub ckbx21_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        frmALTAST.Show()

    End Sub

    Private Sub ckbx23_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        frmFecalBlood.Show()

    End Sub

    Private Sub ckbx24_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        frmiFOB.Show()

    End Sub

    Private Sub ckbx25_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        frmFreeTextReport.Show()

    End Sub

    Private Sub ckbx28_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        frmDermatopathology.Show()

    End Sub

    Private Sub ckbx29_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        frmCustom.Show()

    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' components stays Nothing when the designer adds no components that need disposal, so
            ' this check avoids a NullReferenceException.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' This runs in Finally so the base form still releases its resources even if disposing
            ' a component throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
