''' <summary>
''' Server Query started as the program starts, with its listener on the port in the settings.
''' </summary>
Public Class ServerQueryFixture
    Public ReadOnly Form As Form1

    Public Sub New()
        Dim driver As New UiDriver(GetType(Form1).Assembly)
        Form = UiDriver.WaitForm(Of Form1)()
    End Sub
End Class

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

    Private Function Log() As String
        Return UiDriver.OnUi(form, Function() form.txbQryLog.Text)
    End Function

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
        Assert.Contains("No of bytes send 11", Log())
        Assert.Equal("127.0.0.1", ZalroVel_Server_Query.My.MySettings.Default.IP)
        Assert.Equal(port, ZalroVel_Server_Query.My.MySettings.Default.Port)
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

        Dim added As String = Log().Substring(0, Log().Length - before.Length)
        Assert.NotEqual("", added)
        Assert.DoesNotContain("No of bytes send", added)
    End Sub

    <Fact>
    Public Sub ResetSendsResetUdpToTheListenerWhichListensAgain()
        WaitForListener()
        UiDriver.OnUi(form, Sub() form.btnReset.PerformClick())

        UiDriver.WaitUntil(Function() Log().Contains("RESET UDP"), "RESET UDP in the log")
        Assert.Contains("No of bytes send 9", Log())
        WaitForListener()
    End Sub
End Class
