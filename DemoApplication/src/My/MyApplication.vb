' Handles application-wide unhandled exceptions so the program keeps running.
Namespace My

    Partial Friend Class MyApplication

        Private Sub MyApplication_UnhandledException(ByVal sender As Object, ByVal e As Microsoft.VisualBasic.ApplicationServices.UnhandledExceptionEventArgs) Handles Me.UnhandledException
            ' Setting False cancels the default exit after the error.
            e.ExitApplication = False
        End Sub

    End Class

End Namespace
