''' <summary>
''' Edits one user's admin level and dates; OK hands them back to Form1.
''' </summary>
Public Class frmEditUser

End Class
