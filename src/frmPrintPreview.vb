''' <summary>
''' Result screens fill boxPrintPreview, call Show, then clear and close the form, so the
''' printing happens in Load.
''' </summary>
Public Class frmPrintPreview

    ''' <summary>Text still to print; PrintPage takes what fits on a page off its front.</summary>
    Dim PrintText As String

    Private Sub frmPrintPreview_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Settings(8, 6) names the printer; empty means the system default. Under Mono an unknown
        ' name throws here and leaves the settings invalid.
        Try
            If frmLabImporter.Settings(8, 6) <> "" Then
                PrintDocument1.PrinterSettings.PrinterName = frmLabImporter.Settings(8, 6)
            End If
        Catch ex As Exception
        End Try
        If PrintDocument1.PrinterSettings.IsValid = False Then
            MsgBox("No printer was found. Please install a printer or choose one in Setup - Settings.", vbOKOnly, "Printer Not Found")
            Exit Sub
        End If
        PrintDocument1.PrinterSettings.Copies = CShort(frmLabImporter.Settings(8, 8))

        PrintText = boxPrintPreview.Text
        ' Print Labels unchecked: 4 blank lines above and below the result.
        If frmLabImporter.Settings(8, 7) = "False" Then
            PrintText = vbCrLf & vbCrLf & vbCrLf & vbCrLf & PrintText & vbCrLf & vbCrLf & vbCrLf & vbCrLf
        End If

        Try
            PrintDocument1.Print()
        Catch ex As Exception
            MsgBox(ex.Message, vbOKOnly, "Printer Error")
        End Try
    End Sub

    Private Sub PrintDocument1_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage
        Dim Area As RectangleF = e.MarginBounds
        Dim CharsFitted, LinesFilled As Integer
        e.Graphics.MeasureString(PrintText, boxPrintPreview.Font, Area.Size, StringFormat.GenericTypographic, CharsFitted, LinesFilled)
        e.Graphics.DrawString(PrintText, boxPrintPreview.Font, Brushes.Black, Area, StringFormat.GenericTypographic)
        PrintText = PrintText.Substring(CharsFitted)
        e.HasMorePages = (PrintText.Length > 0)
    End Sub
End Class
