' Mononucleosis result screen: PositiveNegativeScreen with its values.
Public Class frmMono
    Inherits PositiveNegativeScreen

    Public Sub New()
        MyBase.New(11, "Mono", "MONO", "86308", "Mononucleosis Test", "Mono", "Mono")
    End Sub
End Class
