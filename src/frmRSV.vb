' RSV result screen: SpecimenScreen with its values.
Public Class frmRSV
    Inherits SpecimenScreen

    Public Sub New()
        MyBase.New(12, "RSV", "RSV", "RSV", "87807", New String() {"Nasopharyngeal Swab", "Nasopharyngeal Aspirate", "Nasal Wash"}, "Clearview® RSV")
    End Sub
End Class
