' hCG pregnancy result screen: SpecimenScreen with its values.
Public Class frmPregnancy
    Inherits SpecimenScreen

    Public Sub New()
        MyBase.New(15, "Pregnancy", "hCG", "hCG Pregnancy", "81025", New String() {"Urine", "Serum"}, "hCG Pregnancy")
    End Sub
End Class
