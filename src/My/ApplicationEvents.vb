Namespace My
    Partial Friend Class MyApplication
        ' Mono's application framework never raises Shutdown, where the settings are saved on exit.
        ' FitGridRows: see MonoWinForms.
        Protected Overrides Sub OnRun()
            AddHandler Global.System.Windows.Forms.Application.Idle, AddressOf FitGridRows
            MyBase.OnRun()
            If SaveMySettingsOnExit Then My.Settings.Save()
        End Sub
    End Class
End Namespace
