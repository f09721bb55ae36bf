Namespace My
    ' The WindowsForms application: Principal is its main window, and the start prepares the
    ' forms' working folder from the command line before it opens.
    Partial Friend Class MyApplication
        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.SysConfigurator.Principal
        End Sub

        Private Sub MyApplication_Startup(ByVal sender As Object, ByVal e As ApplicationServices.StartupEventArgs) Handles Me.Startup
            Global.SysConfigurator.Principal.Preparar(e.CommandLine)
        End Sub
    End Class
End Namespace
