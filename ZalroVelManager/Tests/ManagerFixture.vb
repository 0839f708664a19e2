Imports System.IO

''' <summary>
''' The Manager started as the program starts, on its first start (no server list), against the
''' web service hosted on this machine (.ci/run and the service's start script start it) with
''' fresh data.
''' </summary>
Public Class ManagerFixture
    Public Const ServiceUrl As String = "http://127.0.0.1:8085/armawebservice/service1.asmx"
    ''' <summary>The service's data folder, as Web.config names it.</summary>
    Public Const ServerFolder As String = "/var/tmp/zalrovel/server"
    Public Const Administrator As String = "admin"
    Public Const AdministratorPassword As String = "admin password"

    Public ReadOnly Form As Form1
    Public ReadOnly NewsText As String

    Public Sub New()
        For Each name As String In {"zalrovel_server", "ts3server_win32"}
            For Each running As Process In Process.GetProcessesByName(name)
                running.Kill()
            Next
        Next
        For Each name As String In {"Users.xml", "ServerSettings2.xml", "ban.txt", "server.cfg", "zalrovel_server.rpt", "ManagerLog.txt"}
            File.Delete(Path.Combine(ServerFolder, name))
        Next
        For Each mission As String In Directory.GetFiles(Path.Combine(ServerFolder, "MPMissions"))
            File.Delete(mission)
        Next
        File.Delete(Application.LocalUserAppDataPath & "\servers.xml")

        Dim driver As New UiDriver(GetType(Form1).Assembly)
        Dim news As frmUpdates = UiDriver.WaitForm(Of frmUpdates)()
        NewsText = UiDriver.OnUi(news, Function() news.RichTextBox1.Text)
        UiDriver.OnUi(news, Sub() news.btnClose.PerformClick())

        Dim editor As frmEditServers = UiDriver.WaitForm(Of frmEditServers)()
        UiDriver.WaitUntil(Function() UiDriver.OnUi(editor, Function() editor.DataGridView1.DataSource IsNot Nothing), "the editor to load")
        UiDriver.OnUi(editor, Sub()
                                  CType(editor.DataGridView1.DataSource, DataTable).Rows.Add("This machine", ServiceUrl)
                                  editor.btnSave.PerformClick()
                              End Sub)
        Form = UiDriver.WaitForm(Of Form1)()
    End Sub
End Class

<CollectionDefinition("Manager")>
Public Class ManagerCollection
    Implements ICollectionFixture(Of ManagerFixture)
End Class
