''' <summary>
''' Builds a physician picker from the pipe-delimited Patients.txt and passes the chosen physician
''' back to frmLabImporter. Loading collects each distinct provider UPIN with its name and lists
''' entries as "Last, First, UPIN". Choosing an entry by button or double-click splits that text
''' back into its three parts, fills frmLabImporter's provider boxes, checks ckbxMultiFunction and
''' stores "Changed" in Settings(7, 1). Cancel sets the checkbox from that stored value.
''' </summary>
Public Class frmChangePhysician

    Private Sub frmChangePhysician_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim physicianUPIN(199) As String
        Dim physicianList(199, 1) As String
        Dim physicianID(199) As String

        Dim physicianIndex As Integer = 0
        Dim physicianCount As Integer = 0
        Dim patientLast, patientFirst, patientUPIN As String

        ' Every record needs at least eight fields, because the UPIN is read from index 5, the
        ' last name from 6 and the first name from 7.
        Using patientFile As Microsoft.VisualBasic.FileIO.TextFieldParser = New Microsoft.VisualBasic.FileIO.TextFieldParser("Patients.txt")
            patientFile.TextFieldType = FileIO.FieldType.Delimited
            patientFile.SetDelimiters("|")

            Dim patientString() As String

            While patientFile.EndOfData = False
                patientString = patientFile.ReadFields
                patientLast = patientString(6)
                patientFirst = patientString(7)
                patientUPIN = patientString(5)

                ' Only the first record for each UPIN is kept, so its name is the one shown, and
                ' the placeholder UPIN is skipped. The arrays hold 200 entries, so a 201st
                ' distinct UPIN would index past their end and throw.
                If physicianUPIN.Contains(patientUPIN) = False And patientUPIN <> "PRAXIS3.PROVIDER.UPIN" Then
                    physicianUPIN(physicianIndex) = patientUPIN
                    physicianList(physicianIndex, 0) = patientFirst
                    physicianList(physicianIndex, 1) = patientLast
                    physicianID(physicianIndex) = patientUPIN
                    physicianIndex += 1
                    physicianCount += 1
                End If
            End While
            patientString = Nothing
            physicianUPIN = Nothing
        End Using

        physicianIndex = 0

        While physicianIndex < physicianCount
            ' For a record with UPIN X1, last name Smith and first name Ann, the entry is "Smith,
            ' Ann, X1".
            boxPhysicianList.Items.Add(physicianList(physicianIndex, 1) & ", " & physicianList(physicianIndex, 0) & ", " & physicianID(physicianIndex))
            physicianIndex += 1
        End While
        physicianList = Nothing
        physicianID = Nothing
    End Sub



    'clicks the select button, calls the SelectPhysician sub.
    Private Sub btnSelect_Click(sender As Object, e As EventArgs) Handles btnSelect.Click
        SelectPhysician()
    End Sub
    'double-clicks the Physician Listbox, calls the SelectPhysician sub.
    Private Sub boxPhysicianList_DoubleClick(sender As Object, e As EventArgs) Handles boxPhysicianList.DoubleClick
        SelectPhysician()
    End Sub
    'clicks the cancel button, restores ckbxMultiFunction from the settings and closes the window.
    Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click
        ' Settings(7, 1) holds "Changed" only after an earlier selection, so cancelling then keeps
        ' the checkbox checked.
        If frmLabImporter.Settings(7, 1) = "Changed" Then
            frmLabImporter.ckbxMultiFunction.Checked = True
        Else
            frmLabImporter.ckbxMultiFunction.Checked = False
        End If
        Me.Close()
    End Sub
    'selects the physician and fills the text boxes, sets the ckbxMultiFunction to True, closes the window.
    Public Sub SelectPhysician()
        Dim physStr() As Object
        If boxPhysicianList.SelectedIndex = -1 Then
            MsgBox("Please select a physician name.", MsgBoxStyle.OkOnly, "No Physician Selected")
            Return
        End If
        ' Splitting on the ", " added during loading returns last name, first name and UPIN at
        ' indexes 0 to 2.
        physStr = Split(boxPhysicianList.SelectedItem, ", ")
        frmLabImporter.boxProviderLast.Text = physStr(0)
        frmLabImporter.boxProviderFirst.Text = physStr(1)
        frmLabImporter.boxUPIN.Text = physStr(2)
        physStr = Nothing
        frmLabImporter.ckbxMultiFunction.Checked = True
        frmLabImporter.Settings(7, 1) = "Changed"
        Me.Close()
    End Sub
End Class
