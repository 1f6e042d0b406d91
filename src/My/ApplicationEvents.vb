Namespace My

    Partial Friend Class MyApplication

        ''' <summary>An error no window catches, such as one in a dialog's Load, ends in the program's own error dialog.</summary>
        Private Sub MyApplication_UnhandledException(ByVal sender As Object, ByVal e As Global.Microsoft.VisualBasic.ApplicationServices.UnhandledExceptionEventArgs) Handles Me.UnhandledException
            RaiseError(e.Exception)
            e.ExitApplication = False
        End Sub

    End Class

End Namespace
