''' <summary>
''' The device client's main form: it keeps the server list (FileLocation, dtServerList) and opens
''' the server editor, the part's one screen, when it loads.
''' </summary>
Public Class frmMain
    Inherits System.Windows.Forms.Form

    Public FileLocation As String = Application.LocalUserAppDataPath & "\servers.xml"
    Public dtServerList As New DataSet

    Private Sub frmMain_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = "ZalroVel"
        Dim frmEditServ As New frmEditServers
        frmEditServ.ShowDialog()
    End Sub
End Class
