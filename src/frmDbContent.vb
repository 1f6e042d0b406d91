' On closing, the form removes the literal string ".Name" from go_Forms and ignores any exception;
' loading does nothing.
Imports System.Windows.Forms


Public Class frmDbContent

    Private Sub frmDbContent_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Any exception from Remove is swallowed, so closing goes ahead even when the removal
        ' fails.
        Try
            go_Forms.Remove(".Name")
        Catch ex As Exception

        End Try
    End Sub


    Private Sub frmDbContent_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load

    End Sub


End Class
