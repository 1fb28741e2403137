Namespace My
    Partial Friend Class MyApplication
        ' Mono's application framework never raises Shutdown, where the settings are saved on exit.
        ' Install: see MonoWinForms.
        Protected Overrides Sub OnRun()
            Install()
            MyBase.OnRun()
            If SaveMySettingsOnExit Then My.Settings.Save()
        End Sub
    End Class
End Namespace
