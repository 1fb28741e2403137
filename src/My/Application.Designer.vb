Option Strict On
Option Explicit On

Namespace My

    Partial Friend Class MyApplication

        <Global.System.Diagnostics.DebuggerStepThroughAttribute()> _
        Public Sub New()
            MyBase.New(Global.Microsoft.VisualBasic.ApplicationServices.AuthenticationMode.Windows)
            Me.IsSingleInstance = False
            Me.EnableVisualStyles = True
            Me.SaveMySettingsOnExit = True
        End Sub

        ' Until activation has succeeded, the activation screen is all the program shows.
        <Global.System.Diagnostics.DebuggerStepThroughAttribute()> _
        Protected Overrides Sub OnCreateMainForm()
            If My.Settings.checkTrangthai Then
                Me.MainForm = Global.RenraVo.frmLogin
            Else
                Me.MainForm = Global.RenraVo.cofigHosting
            End If
        End Sub
    End Class
End Namespace
