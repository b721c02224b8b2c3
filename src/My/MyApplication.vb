' When a second launch is redirected to the running instance, its window is brought to the front.
Namespace My

    Partial Friend Class MyApplication

        Private Sub MyApplication_StartupNextInstance(ByVal sender As Object, ByVal e As Microsoft.VisualBasic.ApplicationServices.StartupNextInstanceEventArgs) Handles Me.StartupNextInstance
            ' The default is False, which would leave the existing window where it was.
            e.BringToForeground = True
        End Sub

    End Class

End Namespace
