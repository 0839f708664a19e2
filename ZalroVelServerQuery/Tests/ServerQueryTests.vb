''' <summary>
''' Server Query started as the program starts, with its listener on the port in the settings.
''' </summary>
Public Class ServerQueryFixture
    ''' <summary>
    ''' The one Form1 that every test in the collection drives, taken from the fixture.
    ''' </summary>
    Public ReadOnly Form As Form1

    Public Sub New()
        ' The driver is given Form1's assembly, then the fixture waits for the Form1 window to
        ' hand to the tests.
        Dim driver As New UiDriver(GetType(Form1).Assembly)
        Form = UiDriver.WaitForm(Of Form1)()
    End Sub
End Class

''' <summary>
''' xUnit makes one ServerQueryFixture for every class in this collection and runs those tests one
''' after another, so they all share the running form and its listener.
''' </summary>
<CollectionDefinition("Server Query")>
Public Class ServerQueryCollection
    Implements ICollectionFixture(Of ServerQueryFixture)
End Class

<Collection("Server Query")>
Public Class ServerQueryTests
    Private ReadOnly form As Form1

    Public Sub New(ByVal fixture As ServerQueryFixture)
        form = fixture.Form
    End Sub

    ''' <summary>
    ''' Read on the UI thread; UpdateQueryLog puts each entry above the older ones, so the newest
    ''' text comes first.
    ''' </summary>
    Private Function Log() As String
        Return UiDriver.OnUi(form, Function() form.txbQryLog.Text)
    End Function

    ''' <summary>
    ''' The listener counts as ready only when the worker is busy and the timer has painted the
    ''' status red; each test ends here so the next one starts with a live listener.
    ''' </summary>
    Private Sub WaitForListener()
        UiDriver.WaitUntil(Function() UiDriver.OnUi(form, Function() form.bwpReceiveUDP.IsBusy AndAlso form.lblStatus.BackColor = Color.Red), "the listener")
    End Sub

    <Fact>
    Public Sub ServerInfoSendsTheQueryRemembersTheAddressAndTheListenerLogsIt()
        WaitForListener()
        Dim port As String = UiDriver.OnUi(form, Function() form.txbQryPort.Text)
        UiDriver.OnUi(form, Sub()
                                form.txbQryIP.Text = "127.0.0.1"
                                form.btnServerQuery.PerformClick()
                            End Sub)

        UiDriver.WaitUntil(Function() Log().Contains(".CORY"), "the query in the log")
        ' ";þý.CORYÿÿ." is 11 characters, and ASCII encodes each one as one byte, so 11 bytes go
        ' out.
        Assert.Contains("No of bytes send 11", Log())
        Assert.Equal("127.0.0.1", ZalroVel_Server_Query.My.MySettings.Default.IP)
        Assert.Equal(port, ZalroVel_Server_Query.My.MySettings.Default.Port)
        WaitForListener()
    End Sub

    <Fact>
    Public Sub ServerInfoLogsTheReplyOfTheServer()
        WaitForListener()
        Using server As New System.Net.Sockets.UdpClient(New System.Net.IPEndPoint(System.Net.IPAddress.Loopback, 0))
            ' Ten seconds, so a query that never arrives fails the test instead of blocking it.
            server.Client.ReceiveTimeout = 10000
            UiDriver.OnUi(form, Sub()
                                    form.txbQryIP.Text = "127.0.0.1"
                                    form.txbQryPort.Text = CStr(CType(server.Client.LocalEndPoint, System.Net.IPEndPoint).Port)
                                    form.btnServerQuery.PerformClick()
                                End Sub)
            ' The server answers where the query came from.
            Dim client As New System.Net.IPEndPoint(System.Net.IPAddress.Any, 0)
            ' Receive fills client with the listener's address and port, where the reply must go.
            server.Receive(client)
            Dim reply As Byte() = System.Text.Encoding.ASCII.GetBytes("reply of the server")
            server.Send(reply, reply.Length, client)
        End Using
        UiDriver.WaitUntil(Function() Log().Contains("reply of the server"), "the reply in the log")
        WaitForListener()
    End Sub

    <Fact>
    Public Sub ServerInfoWritesAnAddressThatIsNoneAsAnError()
        Dim before As String = Log()
        UiDriver.OnUi(form, Sub()
                                form.txbQryIP.Text = "not an address"
                                form.btnServerQuery.PerformClick()
                                form.txbQryIP.Text = "127.0.0.1"
                            End Sub)

        ' Entries are prepended, so the new text is a prefix: a log of 100 characters that grows
        ' to 140 gives the first 40.
        Dim added As String = Log().Substring(0, Log().Length - before.Length)
        Assert.NotEqual("", added)
        Assert.DoesNotContain("No of bytes send", added)
    End Sub

    <Fact>
    Public Sub APortThatIsNoNumberIsNotKeptAndResetLogsAPortOutOfRange()
        WaitForListener()
        Dim port As String = UiDriver.OnUi(form, Function() form.txbQryPort.Text)
        UiDriver.OnUi(form, Sub()
                                form.txbQryIP.Text = "127.0.0.1"
                                form.txbQryPort.Text = "not a port"
                                ' CInt throws in both clicks before the setting is written, so the
                                ' saved port stays as it was.
                                form.btnServerQuery.PerformClick()
                                form.btnReset.PerformClick()
                                form.txbQryPort.Text = port
                            End Sub)
        Assert.Equal(port, ZalroVel_Server_Query.My.MySettings.Default.Port)

        ' The listener can't take a port out of range, and a reset can't reach it.
        UiDriver.OnUi(form, Sub()
                                form.txbQryPort.Text = "70000"
                                ' CInt accepts 70000 and stores it, and the datagram to the old
                                ' port ends the worker; the timer then reads 70000 into
                                ' intCurrentPort.
                                form.btnReset.PerformClick()
                            End Sub)
        UiDriver.WaitUntil(Function() UiDriver.OnUi(form, Function() form.intCurrentPort) = 70000, "the listener's port")
        Dim before As String = Log()
        ' Connect rejects port 70000 both times, and the outer Catch logs that error, so nothing
        ' is sent.
        UiDriver.OnUi(form, Sub() form.btnReset.PerformClick())
        Dim added As String = Log().Substring(0, Log().Length - before.Length)
        Assert.Contains("port", added)
        Assert.DoesNotContain("No of bytes send", added)

        UiDriver.OnUi(form, Sub()
                                form.txbQryPort.Text = port
                                ' The valid port is saved before this reset fails, so the timer's
                                ' next start binds it again.
                                form.btnReset.PerformClick()
                            End Sub)
        WaitForListener()
    End Sub

    <Fact>
    Public Sub ResetSendsResetUdpToTheListenerWhichListensAgain()
        WaitForListener()
        UiDriver.OnUi(form, Sub() form.btnReset.PerformClick())

        UiDriver.WaitUntil(Function() Log().Contains("RESET UDP"), "RESET UDP in the log")
        ' "RESET UDP" is 9 ASCII bytes.
        Assert.Contains("No of bytes send 9", Log())
        WaitForListener()
    End Sub
End Class
