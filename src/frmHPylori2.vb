' Clearview H. pylori result screen: PositiveNegativeScreen with its values.
Public Class frmHPylori2
    Inherits PositiveNegativeScreen

    Public Sub New()
        MyBase.New(9, "HPylori2", "H. pylori", "86318", "Clearview H. pylori Test", "H. pylori", "Clearview H. pylori")
    End Sub
End Class
