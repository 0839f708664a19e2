''' <summary>
''' Shown while a mission uploads. Form1 keeps one instance for its life, so closing only hides it
''' and the next upload shows it again.
''' </summary>
Public Class frmUploading

    Private Sub frmUploading_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If e.CloseReason = CloseReason.UserClosing OrElse e.CloseReason = CloseReason.None Then
            e.Cancel = True
            Me.Hide()
        End If
    End Sub
End Class
