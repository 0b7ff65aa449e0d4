' Opens a separate result-entry form for each test checkbox the user clicks, and releases the
' form's designer components when the form is disposed. Each handler refers to its form by class
' name, so Visual Basic's default instance of that form is shown. Show is modeless, so the
' importer stays usable and several result forms can be open at once. Option Strict Off allows
' late binding and implicit narrowing conversions throughout the class.
Option Strict Off
Imports Microsoft.Win32
Imports System.Data.SqlClient
Imports System.Math
Imports System.String
Imports System.ComponentModel

Partial Public Class frmLabImporter
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer

    Private Sub ckbx0_click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ckbx0.Click

        ' The handler is wired to Click rather than CheckedChanged, so the form opens on every
        ' click, whether that click checks or unchecks the box.
        frmDrugScreen1.Show()

    End Sub

    Private Sub ckbx1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ckbx1.Click

        ' Calling Show on a default instance that is already open only makes it visible again and
        ' does not create a second copy. If that form has been closed, its default instance is
        ' recreated on next access, so it starts again from its designer state.
        frmDrugScreen3.Show()

    End Sub

    Private Sub ckbx2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ckbx2.Click

        frmDrugScreen2.Show()

    End Sub

    Private Sub ckbx3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ckbx3.Click

        frmUrinalysis1.Show()

    End Sub

    Private Sub ckbx4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ckbx4.Click

    End Sub

    Private Sub ckbx5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ckbx5.Click

        frmInfluenza.Show()

    End Sub

    Private Sub ckbx6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ckbx6.Click

        frmProtime1.Show()

    End Sub

    Private Sub ckbx7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ckbx7.Click

        frmFSBG.Show()

    End Sub

    Private Sub ckbx8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ckbx8.Click

        frmHPylori1.Show()

    End Sub

    Private Sub ckbx9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ckbx9.Click

        frmHPylori2.Show()

    End Sub

    Private Sub ckbx10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ckbx10.Click

        frmStrepA.Show()

    End Sub

    Private Sub ckbx11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ckbx11.Click

        frmMono.Show()

    End Sub

    Private Sub ckbx12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ckbx12.Click

        frmRSV.Show()

    End Sub

    Private Sub ckbx13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ckbx13.Click

        frmHCV.Show()

    End Sub


    Private Sub ckbx15_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ckbx15.Click

        frmPregnancy.Show()

    End Sub

    Private Sub ckbx16_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ckbx16.Click

        frmA1C.Show()

    End Sub

    Private Sub ckbx17_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ckbx17.Click

        frmBNP.Show()

    End Sub

    Private Sub ckbx14_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ckbx14.Click

        frmHIV.Show()

    End Sub

    Private Sub ckbx20_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ckbx20.Click

        frmCholestechLipidGlu.Show()

    End Sub

    Private Sub ckbx21_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ckbx21.Click

        frmALTAST.Show()

    End Sub

    Private Sub ckbx23_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ckbx23.Click

        frmFecalBlood.Show()

    End Sub

    Private Sub ckbx24_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ckbx24.Click

        frmiFOB.Show()

    End Sub

    Private Sub ckbx25_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ckbx25.Click

        frmFreeTextReport.Show()

    End Sub

    Private Sub ckbx28_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ckbx28.Click

        frmDermatopathology.Show()

    End Sub

    Private Sub ckbx29_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ckbx29.Click

        frmCustom.Show()

    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block makes sure the base form's own disposal runs even if disposing the
        ' component container throws.
        Try
            ' Components are released only on an explicit Dispose call, where disposing is True,
            ' and not during finalization; the Nothing check covers a container that was never
            ' created.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Passing disposing through lets the base Form release its window handle and child
            ' controls in the same mode.
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
