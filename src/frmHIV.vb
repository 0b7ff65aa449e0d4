' HIV 1/2 result screen: PositiveNegativeScreen with its values.
Public Class frmHIV
    Inherits PositiveNegativeScreen

    Public Sub New()
        MyBase.New(14, "HIV", "HIV 1/2 ANTIBODY", "86703", "HIV 1/2 Test", "HIV 1/2", "HIV 1/2")
    End Sub
End Class
