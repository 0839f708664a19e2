''' <summary>
''' Asks for a user's new password; OK hands it back in txbNewPass.
''' </summary>
Public Class frmResetPassword

End Class
