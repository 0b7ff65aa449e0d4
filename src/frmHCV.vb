' Hepatitis C result screen: PositiveNegativeScreen with its values.
Public Class frmHCV
    Inherits PositiveNegativeScreen

    Public Sub New()
        MyBase.New(13, "HCV", "HCV ANTIBODY", "86803", "Hepatitis C Test", "HCV", "OraQuick® HCV")
    End Sub
End Class
