Imports System.IO
Imports System.Net
Imports System.Net.Sockets

''' <summary>
''' All tests share the one running program that the Manager collection fixture starts, so login
''' state, users and server files carry over between them; tests needing full rights call
''' LogInAsAdministrator instead of relying on run order.
''' </summary>
<Collection("Manager")>
Public Class ManagerTests
    Private ReadOnly fixture As ManagerFixture
    Private ReadOnly form As Form1

    ''' <summary>
    ''' The test framework passes in the collection's single fixture; its form is kept so every
    ''' helper below targets that form's UI thread.
    ''' </summary>
    Public Sub New(ByVal fixture As ManagerFixture)
        Me.fixture = fixture
        form = fixture.Form
    End Sub

    Private Sub OnUi(ByVal action As Action)
        ' Both OnUi wrappers run on the form's thread and wait for the result, so they suit only
        ' actions that open no dialog; those that do go through Post.
        UiDriver.OnUi(form, action)
    End Sub

    Private Function OnUi(Of T)(ByVal read As Func(Of T)) As T
        Return UiDriver.OnUi(form, read)
    End Function

    ''' <summary>Clicks on the UI thread without waiting, for a click that shows a message or a dialog.</summary>
    Private Function Post(ByVal action As Action) As Threading.ManualResetEventSlim
        Return UiDriver.Post(form, action)
    End Function

    ''' <summary>Answers the message box that the posted click shows and waits for the click to end.</summary>
    Private Function Answer(ByVal done As Threading.ManualResetEventSlim, ByVal button As String) As String
        ' The box is answered before waiting on done, since the posted click stays inside the
        ' modal box until a button is pressed.
        Dim message As String = UiDriver.AnswerMessageBox(button)
        UiDriver.Finish(done)
        Return message
    End Function

    ''' <summary>Connect, answering the user name and password boxes; returns the refusal, if any.</summary>
    Private Function Connect(ByVal user As String, ByVal password As String) As String
        ' Posted because the click opens the user name box and then the password box, each found
        ' by its prompt label and answered from the test thread.
        Dim done = Post(Sub() form.btnConnect.PerformClick())
        UiDriver.AnswerInputBox("User Name", user)
        UiDriver.AnswerInputBox("Password", password)
        ' Either the click ends with no message, meaning the login went through and Nothing is
        ' returned, or a message box appears, whose text is returned as the refusal.
        UiDriver.WaitUntil(Function() done.IsSet OrElse UiDriver.MessageBoxShown(), "the login")
        If done.IsSet Then Return Nothing
        Return Answer(done, "OK")
    End Function

    ''' <summary>Selects the tab, as a user does before using its buttons: a hidden button does not click.</summary>
    Private Sub ShowTab(ByVal tab As TabPage)
        OnUi(Sub() form.TabControl1.SelectedTab = tab)
    End Sub

    Private Function AddUser(ByVal user As String, ByVal password As String, ByVal level As Integer) As String
        ' The tab is shown first because a hidden button does not click.
        ShowTab(form.tabSecurity)
        OnUi(Sub()
                 form.txbUsername.Text = user
                 form.txbUserPassword.Text = password
                 ' The level is the combo's index, and the date range makes the account valid from
                 ' yesterday to thirty days ahead; the confirmation text is returned, "User Added"
                 ' on success.
                 form.cbxAdminLevel.SelectedIndex = level
                 form.dtpAdminFrom.Value = Now.AddDays(-1)
                 form.dtpAdminTo.Value = Now.AddDays(30)
             End Sub)
        Return Answer(Post(Sub() form.btnAddUser.PerformClick()), "OK")
    End Function

    Private Sub LogInAsAdministrator()
        ' Skips logging in again when the form already holds level 4 under the administrator's
        ' name.
        If OnUi(Function() form.UserLevel = 4 AndAlso form.UserName = ManagerFixture.Administrator) Then Return
        ' Without Users.xml, the temporary account is accepted and is used once to add the
        ' administrator; the real login must then succeed with no message.
        If Not File.Exists(Path.Combine(ManagerFixture.ServerFolder, "Users.xml")) Then
            Connect("tempadministrator", "password")
            AddUser(ManagerFixture.Administrator, ManagerFixture.AdministratorPassword, 4)
        End If
        Assert.Null(Connect(ManagerFixture.Administrator, ManagerFixture.AdministratorPassword))
    End Sub

    Private Function Shown(ByVal panels As IEnumerable(Of Panel)) As Boolean()
        ' A control on a tab that is not selected reads as hidden: each tab is selected to read its panel.
        Return OnUi(Function() panels.Select(Function(p)
                                                 ' Reading the panels leaves the last panel's tab
                                                 ' selected.
                                                 form.TabControl1.SelectedTab = CType(p.Parent, TabPage)
                                                 Return p.Visible
                                             End Function).ToArray())
    End Function

    Private Function ServerFile(ByVal name As String) As String
        ' Reads straight from the service's data folder on this machine, so assertions check what
        ' the service wrote.
        Return File.ReadAllText(Path.Combine(ManagerFixture.ServerFolder, name))
    End Function

    <Fact>
    Public Sub StartShowsTheNewsThenListsTheSavedServerAndTheTodoList()
        ' The news text was captured by the fixture before it closed that form; the expected texts
        ' come from files beside the test.
        Assert.Equal(File.ReadAllText("ReadMe.txt"), fixture.NewsText)
        ' SelectedValue is the location column and Text the name column, as the fixture saved
        ' them.
        Assert.Equal(ManagerFixture.ServiceUrl, OnUi(Function() form.cbxServers.SelectedValue))
        Assert.Equal("This machine", OnUi(Function() form.cbxServers.Text))
        Assert.Equal(File.ReadAllText("Todo.txt"), OnUi(Function() form.lblTodo.Text))
    End Sub

    <Fact>
    Public Sub CancellingTheEditorWithNoServersClosesTheManagerAndAListThatCantBeReadIsKept()
        Dim list As String = OnUi(Function() form.FileLocation)
        Dim closings As Integer = 0
        ' Each FormClosing is counted and cancelled, so the Manager stays open while the test
        ' drives it to close.
        Dim keepOpen As FormClosingEventHandler = Sub(s, e)
                                                      closings += 1
                                                      e.Cancel = True
                                                  End Sub
        AddHandler form.FormClosing, keepOpen
        Try
            ' A list with no servers, then none at all: after Edit Servers' editor the list opens
            ' another, and cancelling that one closes the Manager.
            For Each saved As String In {"<NewDataSet />", Nothing}
                ' "<NewDataSet />" gives a list with no servers; Nothing deletes the file instead.
                If saved Is Nothing Then File.Delete(list) Else File.WriteAllText(list, saved)
                Dim done = Post(Sub() form.btnEditServers.PerformClick())
                For Each shown As Integer In {1, 2}
                    Dim editor As frmEditServers = UiDriver.WaitForm(Of frmEditServers)()
                    UiDriver.OnUi(editor, Sub() editor.btnCancel.PerformClick())
                    UiDriver.WaitUntil(Function() Not editor.Visible, "the editor to close")
                Next
                UiDriver.Finish(done)
            Next
            ' One closing per loop pass, each raised by cancelling the second editor.
            Assert.Equal(2, closings)
        Finally
            RemoveHandler form.FormClosing, keepOpen
        End Try

        ' Cut-off XML makes the editor's read fail.
        File.WriteAllText(list, "<NewDataSet><Servers>")
        Dim failed = Post(Sub() form.btnEditServers.PerformClick())
        ' The first box shows the file's path; a second box follows and is also dismissed.
        Assert.Contains("servers.xml", UiDriver.AnswerMessageBox("OK"))
        UiDriver.AnswerMessageBox("OK")
        UiDriver.Finish(failed)
        ' The failed read leaves the file exactly as written.
        Assert.Equal("<NewDataSet><Servers>", File.ReadAllText(list))

        ' The list as the start saved it.
        File.Delete(list)
        Dim restored = Post(Sub() form.btnEditServers.PerformClick())
        Dim again As frmEditServers = UiDriver.WaitForm(Of frmEditServers)()
        UiDriver.OnUi(again, Sub()
                                 CType(again.DataGridView1.DataSource, DataTable).Rows.Add("This machine", ManagerFixture.ServiceUrl)
                                 again.btnSave.PerformClick()
                             End Sub)
        UiDriver.Finish(restored)
        Assert.Equal(ManagerFixture.ServiceUrl, OnUi(Function() form.cbxServers.SelectedValue))
    End Sub

    <Fact>
    Public Sub AWrongPasswordIsRefusedTheFirstRunAddsAnAdministratorAndEachLevelSeesItsTabs()
        File.Delete(Path.Combine(ManagerFixture.ServerFolder, "Users.xml"))
        ' Deleting Users.xml leaves only the temporary account, so the wrong password draws a
        ' message, which Connect returns.
        Assert.NotNull(Connect("tempadministrator", "wrong"))
        Assert.Equal(-2, form.UserLevel)

        Assert.Null(Connect("tempadministrator", "password"))
        Assert.Equal(-1, form.UserLevel)
        Dim panels As Panel() = {form.pnlServer, form.pnlBanList, form.pnlMissions, form.pnlConfig, form.pnlSecurity}
        ' The panel order is server, ban list, missions, config, security; the temporary account
        ' gets only server and security, enough to add the first user.
        Assert.Equal({True, False, False, False, True}, Shown(panels))
        Assert.Equal("User Added", AddUser(ManagerFixture.Administrator, ManagerFixture.AdministratorPassword, 4))

        Assert.Null(Connect(ManagerFixture.Administrator, ManagerFixture.AdministratorPassword))
        Assert.Equal(4, form.UserLevel)
        Assert.True(OnUi(Function() form.TabControl1.Enabled))
        Assert.Equal({True, True, True, True, True}, Shown(panels))

        Assert.Equal("User Added", AddUser("banner", "banner password", 2))
        Assert.Null(Connect("banner", "banner password"))
        ' Level 2 sees the server and ban list panels only.
        Assert.Equal({True, True, False, False, False}, Shown(panels))
    End Sub

    Private Sub Upload(ByVal mission As String)
        ShowTab(form.tabMissions)
        OnUi(Sub()
                 form.txbNewMission.Text = mission
                 form.btnNewMissionUpload.PerformClick()
             End Sub)
        ' The upload is done once the background worker is idle and no uploading form is visible;
        ' both are read on the UI thread.
        UiDriver.WaitUntil(Function() Not OnUi(Function() form.bwpUploadFile.IsBusy OrElse UiDriver.OpenForms().OfType(Of frmUploading)().Any(Function(f) f.Visible)), "the upload")
    End Sub

    Private Function ListedMissions() As String()
        Return OnUi(Function() form.ListMissionsBox.Items.Cast(Of String)().ToArray())
    End Function

    <Fact>
    Public Sub TwoMissionsUploadAndOneIsDeleted()
        LogInAsAdministrator()
        ShowTab(form.tabMissions)
        ' Posted because an empty path makes the click show a message naming the mission file.
        Dim done = Post(Sub()
                            form.txbNewMission.Text = ""
                            form.btnNewMissionUpload.PerformClick()
                        End Sub)
        Assert.Contains("mission file", Answer(done, "OK"))

        Dim folder As String = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), "zalrovel_missions")).FullName
        For Each name As String In {"first_mission.Island.pbo", "second_mission.Island.pbo"}
            File.WriteAllText(Path.Combine(folder, name), "mission " & name)
            Upload(Path.Combine(folder, name))
        Next
        ' Listed names drop the .pbo extension and show underscores as spaces, so
        ' first_mission.Island.pbo lists as "first mission.Island"; sorting keeps the assertion
        ' free of list order.
        Assert.Equal({"first mission.Island", "second mission.Island"}, ListedMissions().OrderBy(Function(m) m).ToArray())

        OnUi(Sub()
                 form.ListMissionsBox.SelectedItem = "first mission.Island"
                 form.DeleteToolStripMenuItem.PerformClick()
             End Sub)
        Assert.Equal({"second mission.Island"}, ListedMissions())
    End Sub

    Private Function Status(ByVal box As TextBox) As String
        Return OnUi(Function() box.Text)
    End Function

    Private Sub StartThenStop(ByVal start As Button, ByVal [stop] As Button, ByVal status As TextBox)
        ' Each start and stop button is waited on until enabled, and the status text is checked at
        ' each step; control names label the timeouts.
        UiDriver.WaitUntil(Function() OnUi(Function() start.Enabled), start.Name)
        Assert.Equal("NOT RUNNING", Me.Status(status))
        OnUi(Sub() start.PerformClick())
        UiDriver.WaitUntil(Function() Me.Status(status) = "RUNNING", status.Name & " RUNNING")
        UiDriver.WaitUntil(Function() OnUi(Function() [stop].Enabled AndAlso Not start.Enabled), [stop].Name)
        OnUi(Sub() [stop].PerformClick())
        UiDriver.WaitUntil(Function() Me.Status(status) = "NOT RUNNING", status.Name & " NOT RUNNING")
    End Sub

    <Fact>
    Public Sub TheConfigIsSetAndReadBackThenStartWritesItIntoTheServerConfigAndStopEndsIt()
        LogInAsAdministrator()
        ' Uploaded again because the missions test deletes this mission and tests may run in any
        ' order.
        Upload(Path.Combine(Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), "zalrovel_missions")).FullName, "first_mission.Island.pbo"))
        ShowTab(form.tabConfig)
        OnUi(Sub()
                 ' A Label has no PerformClick, so its protected OnClick is invoked by reflection
                 ' to raise Click as a user's click would.
                 form.lblRefreshMissions.GetType().GetMethod("OnClick", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(form.lblRefreshMissions, {EventArgs.Empty})
                 form.cbxMission.SelectedItem = "first mission.Island"
                 form.cbxParam1.SelectedItem = 3
                 form.cbxParam2.SelectedItem = 4
                 form.cbxMode.SelectedItem = "Veteran"
                 form.btnAddMission.PerformClick()
                 form.txbServerName.Text = "Test Server"
                 form.txbPassword.Text = "join"
                 form.txbAdminPassword.Text = "boss"
                 form.cbxMaxPlayers.SelectedItem = 12
                 form.cbxPersistent.Checked = True
                 form.txbPort.Text = "2302"
                 form.txbMods.Text = ""
                 form.txbMOTD.Text = "Welcome" & vbCrLf & "Have fun"
             End Sub)
        ' Posted because Set confirms with a message box.
        Assert.Equal("Config saved.", Answer(Post(Sub() form.btnSettingsSet.PerformClick()), "OK"))

        OnUi(Sub()
                 form.txbServerName.Text = ""
                 form.txbMOTD.Text = ""
                 ' The boxes are cleared first, so the values checked next must come back through
                 ' Get.
                 form.btnGetConfig.PerformClick()
             End Sub)
        Assert.Equal("Test Server", OnUi(Function() form.txbServerName.Text))
        Assert.Equal("Welcome" & vbCrLf & "Have fun", OnUi(Function() form.txbMOTD.Text))
        Assert.Equal(1, OnUi(Function() form.dgMissions.Rows.Count))
        Assert.Equal("first mission.Island", OnUi(Function() form.dgMissions.Rows(0).Cells(0).Value))

        ShowTab(form.tabServer)
        StartThenStop(form.btnStartServer, form.btnStopServer, form.txbStatus)
        Dim config As String = ServerFile("server.cfg")
        Assert.Contains("hostname = ""Test Server"";", config)
        Assert.Contains("maxPlayers = 12;", config)
        Assert.Contains("persistent = 1;", config)
        Assert.Contains("""Welcome""," & vbCrLf & """Have fun"",", config)
        ' The two combo params become param1 and param2, and the Veteran mode is written as
        ' cadetMode = 0.
        Assert.Contains("template=first mission.Island;" & vbCrLf & "   param1=3;" & vbCrLf & "   param2=4;" & vbCrLf & "   cadetMode = 0;", config)
        ' The server's report file shows it was started with the written config.
        Assert.Contains("-config=server.cfg", ServerFile("zalrovel_server.rpt"))

        ' The second server is started and stopped through its own pair of buttons and status box.
        StartThenStop(form.btnStartTSServer, form.btnStopTSServer, form.txbTSStatus)
    End Sub

    Private Function BanList() As String()
        Return OnUi(Function() form.lbxBan.Items.Cast(Of String)().ToArray())
    End Function

    <Fact>
    Public Sub TwoIdsAreBannedAndOneUnbanned()
        LogInAsAdministrator()
        ShowTab(form.tabBanList)
        For Each id As String In {"11111111", "22222222"}
            OnUi(Sub()
                     form.txbBanUser.Text = id
                     form.btnBanUser.PerformClick()
                 End Sub)
        Next
        Assert.Equal({"11111111", "22222222"}, BanList())

        OnUi(Sub()
                 form.lbxBan.SelectedItem = "11111111"
                 form.UnbanUserToolStripMenuItem.PerformClick()
             End Sub)
        Assert.Equal({"22222222"}, BanList())
        ' After a refresh the list still lacks the unbanned id.
        OnUi(Sub() form.RefreshListToolStripMenuItem.PerformClick())
        Assert.Equal({"22222222"}, BanList())
    End Sub

    Private Function SelectUser(ByVal user As String) As DataGridViewRow
        Return OnUi(Function()
                        ' Cells(0) holds the user name; the selection is cleared first so only the
                        ' match is selected, which the edit, reset and delete buttons act on.
                        Dim row As DataGridViewRow = form.dgvUsers.Rows.Cast(Of DataGridViewRow)().FirstOrDefault(Function(r) CStr(r.Cells(0).Value) = user)
                        form.dgvUsers.ClearSelection()
                        If row IsNot Nothing Then row.Selected = True
                        Return row
                    End Function)
    End Function

    <Fact>
    Public Sub AUserIsAddedEditedGivenANewPasswordAndDeleted()
        LogInAsAdministrator()
        Assert.Equal("User Added", AddUser("helper", "helper password", 1))
        ' Cells(2) holds the level as text.
        Assert.Equal("Level 1 - Helper", SelectUser("helper").Cells(2).Value)

        Dim done = Post(Sub() form.btnEditUser.PerformClick())
        Dim editor As frmEditUser = UiDriver.WaitForm(Of frmEditUser)()
        Assert.Equal("helper", UiDriver.OnUi(editor, Function() editor.txbUsername.Text))
        Assert.Equal("Level 1 - Helper", UiDriver.OnUi(editor, Function() editor.cbxAdminLevel.SelectedItem))
        UiDriver.OnUi(editor, Sub()
                                  editor.cbxAdminLevel.SelectedIndex = 2
                                  editor.btnOK.PerformClick()
                              End Sub)
        ' The text is asserted as the program spells it.
        Assert.Equal("User Modifed", Answer(done, "OK"))
        ' Waits because the grid shows the new level only after it reloads.
        UiDriver.WaitUntil(Function() CStr(SelectUser("helper").Cells(2).Value) = "Level 2 - Banner", "the edited level")

        done = Post(Sub() form.btnResetPassword.PerformClick())
        Dim reset As frmResetPassword = UiDriver.WaitForm(Of frmResetPassword)()
        UiDriver.OnUi(reset, Sub()
                                 reset.txbNewPass.Text = "new password"
                                 reset.btnOK.PerformClick()
                             End Sub)
        Assert.Equal("User Modifed", Answer(done, "OK"))
        ' The old password is refused and the new one accepted; this leaves the form logged in as
        ' the level 2 user, so the administrator logs in again below.
        Assert.NotNull(Connect("helper", "helper password"))
        Assert.Null(Connect("helper", "new password"))
        Assert.Equal(2, form.UserLevel)

        LogInAsAdministrator()
        ShowTab(form.tabSecurity)
        ' The user list is refreshed before selecting, since the login changed since it was last
        ' loaded.
        OnUi(Sub() form.tsbRefresh.PerformClick())
        SelectUser("helper")
        done = Post(Sub() form.btnDeleteUser.PerformClick())
        ' The confirmation box is answered Yes before the result box is answered through done.
        Assert.Equal("Are you sure you want to delete user 'helper'?", UiDriver.AnswerMessageBox("Yes"))
        Assert.Equal("User helper Deleted", Answer(done, "OK"))
        UiDriver.WaitUntil(Function() SelectUser("helper") Is Nothing, "the user to go")
    End Sub

    <Fact>
    Public Sub TheLogsTabReadsTheManagerLog()
        LogInAsAdministrator()
        ShowTab(form.tabLogs)
        OnUi(Sub()
                 form.cbxLogFiles.SelectedItem = "ManagerLog.txt"
                 form.btnRefreshLogs.PerformClick()
             End Sub)
        ' The log holds the successful login made by LogInAsAdministrator above.
        Assert.Contains("Successful User Login Attempt", OnUi(Function() form.rtbLogData.Text))
    End Sub

    <Fact>
    Public Sub ServerInfoSendsTheQueryDatagram()
        LogInAsAdministrator()
        ' Port 0 binds a free loopback port; the ten-second receive timeout makes a missing
        ' datagram throw instead of hanging.
        Using listener As New UdpClient(New IPEndPoint(IPAddress.Loopback, 0))
            listener.Client.ReceiveTimeout = 10000
            ShowTab(form.tabServer)
            OnUi(Sub()
                     ' The button is made visible because a hidden button does not click.
                     form.btnServerQuery.Visible = True
                     form.txbQryIP.Text = "127.0.0.1"
                     form.txbQryPort.Text = CStr(CType(listener.Client.LocalEndPoint, IPEndPoint).Port)
                     form.btnServerQuery.PerformClick()
                 End Sub)
            Dim sender As New IPEndPoint(IPAddress.Any, 0)
            Assert.Equal(11, listener.Receive(sender).Length)
        End Using
        ' The form's query log reports the same byte count the listener received.
        Assert.StartsWith("No of bytes send 11", OnUi(Function() form.txbQryLog.Text))
    End Sub
End Class
