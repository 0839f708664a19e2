''' <summary>
''' The news dialog that Form1 shows at start with the text of ReadMe.txt.
''' </summary>
Public Class frmUpdates

End Class
