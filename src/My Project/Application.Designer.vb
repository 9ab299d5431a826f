'------------------------------------------------------------------------------
' The start: Form1 is the main form, the program ends when it closes, and My.Settings is saved
' on exit.
'------------------------------------------------------------------------------
Namespace My

    Partial Friend Class MyApplication

        Public Sub New()
            MyBase.New(Global.Microsoft.VisualBasic.ApplicationServices.AuthenticationMode.Windows)
            Me.IsSingleInstance = False
            Me.EnableVisualStyles = True
            Me.SaveMySettingsOnExit = True
            Me.ShutDownStyle = Global.Microsoft.VisualBasic.ApplicationServices.ShutdownMode.AfterMainFormCloses
        End Sub

        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.クリップ文字変更.Form1
        End Sub
    End Class
End Namespace
