Namespace My

    ' The Visual Basic application framework (MyType WindowsForms) starts the program on frmStartup.
    Partial Friend Class MyApplication

        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.LabImporterPro.frmStartup
        End Sub

    End Class

End Namespace
