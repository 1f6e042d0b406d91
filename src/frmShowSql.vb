''' <summary>
''' Puts the text from the shared gs_Para into a text box and resizes that box with the form.
''' </summary>
Public Class frmShowSql

    Private Sub frmShowSql_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load

        TextBox1.Text = gs_Para

    End Sub

    Private Sub frmShowSql_Resize(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Resize
        Try
            TextBox1.SetBounds(0, 0, Me.Width - 10, Me.Height - 40)
        Catch ex As Exception

        End Try
    End Sub
End Class
