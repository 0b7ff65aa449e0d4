' iFOB result screen: PositiveNegativeScreen with its values.
Public Class frmiFOB
    Inherits PositiveNegativeScreen

    Public Sub New()
        MyBase.New(24, "iFOB", "iFOB", "82274", "iFOB Test", "iFOB", "iFOB")
    End Sub
End Class
