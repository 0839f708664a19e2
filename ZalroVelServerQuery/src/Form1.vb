Public Class Form1
    Public intCurrentPort As Integer
    Public receivingUdpClient As System.Net.Sockets.UdpClient
    ''' <summary>
    ''' Receive overwrites this endpoint with the sender's address and port, so the starting values
    ''' only give it a type to fill.
    ''' </summary>
    Public RemoteIpEndPoint As New System.Net.IPEndPoint(Net.IPAddress.Any, 0)
    ''' <summary>
    ''' Determines type of message to send to log
    ''' </summary>
    ''' <remarks></remarks>
    Enum MsgType
        MsgByte = 0
        MsgString = 1
    End Enum

    ''' <summary>
    ''' Thread for Receiving UDP
    ''' </summary>
    ''' <remarks></remarks>
    Public ThreadReceive As System.Threading.Thread

    Private Sub Form1_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load
        txbQryIP.Text = My.Settings.IP
        txbQryPort.Text = My.Settings.Port
    End Sub
    ''' <summary>
    ''' ADDS MESSAGE TO QUERY LOG
    ''' </summary>
    ''' <param name="NewMessage">Message/Bytes to add to the log</param>
    ''' <param name="MsgType">MsgByte if it is in bytes, MSGString if messages, default=MsgString</param>
    ''' <remarks></remarks>
    Private Sub UpdateQueryLog(ByVal NewMessage As Object, _
                      Optional ByVal MsgType As MsgType = MsgType.MsgString)

        Dim ReadBytes() As Byte
        Select Case MsgType
            Case MsgType.MsgByte

                ReadBytes = NewMessage
                Dim buff1 As String = "" 'Used for line
                Dim buff2 As String = "" 'Used for total lines
                Dim i, j As Short 'Counters
                Dim k As Integer
                Dim TotalLines As String = ""

                For k = 0 To ReadBytes.Length - 1

                    If ReadBytes(k) = -1 Then
                        Console.Write("1 ")
                        buff2 = buff1
                        ' Each new mark is put in front of the earlier ones, so a group of 8 reads
                        ' with its last byte first.
                        buff1 = " 1" & buff2
                    Else
                        Console.Write("0 ")
                        buff2 = buff1
                        buff1 = " 0" & buff2
                    End If
                    i += 1

                    ' A group closes after every 8 bytes and j numbers the groups, so 16 bytes
                    ' give groups 1 and 2.
                    If i = 8 And k <= ReadBytes.Length - 1 Then
                        j += 1
                        i = 0
                        TotalLines += buff1
                        buff1 = "" 'Reset to empty
                        buff2 = "" 'Reset
                        TotalLines += vbNewLine

                        ' A group number is written only when more bytes follow, so none is left
                        ' hanging after the last group.
                        If k <> ReadBytes.Length - 1 Then
                            TotalLines = TotalLines & j.ToString & ") "
                            ' Each entry goes above the existing text, so the newest entry is
                            ' always on top.
                            txbQryLog.Text = FormatDateTime(Now(), DateFormat.ShortTime) & " - " & TotalLines & vbNewLine & txbQryLog.Text
                        End If

                    End If
                Next
        End Select

        'Add it to the event log
        txbQryLog.Text = FormatDateTime(Now(), DateFormat.ShortTime) & " - " & NewMessage & vbNewLine & txbQryLog.Text
    End Sub
    Dim SocketNO As Integer
    ''' <summary>
    ''' Button to send Server Query
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btnServerQuery_Click(sender As System.Object, e As System.EventArgs) Handles btnServerQuery.Click
        Try
            ' The query goes out from the listener's socket, so the server's reply, which goes back
            ' to the port it came from, reaches the listener.
            Dim ip As System.Net.IPAddress = System.Net.IPAddress.Parse(txbQryIP.Text)
            ' A bad address or non-numeric port throws here and is written to the log by the Catch.
            Dim port As Integer = CInt(txbQryPort.Text)
            Dim sendBytes As Byte() = System.Text.Encoding.ASCII.GetBytes(";þý.CORYÿÿ.")

            Dim bytesSent As Integer = receivingUdpClient.Send(sendBytes, sendBytes.Length, New System.Net.IPEndPoint(ip, port))

            ' Settings are stored once the query is sent, so an entry that fails is not kept for the
            ' listener and saved on exit.
            My.Settings.IP = txbQryIP.Text
            My.Settings.Port = txbQryPort.Text

            UpdateQueryLog("No of bytes send " & bytesSent)
        Catch ex As Exception
            UpdateQueryLog(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' BackgroundWorker to Receive Bytes
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub bwpReceiveUDP_DoWork(ByVal sender As System.Object, _
                                            ByVal e As System.ComponentModel.DoWorkEventArgs) Handles bwpReceiveUDP.DoWork

        bwpReceiveUDP.ReportProgress(0, "Waiting for reply")
        SocketNO = intCurrentPort
        receivingUdpClient = New System.Net.Sockets.UdpClient(SocketNO)
        'Wait for a connection
        Dim receiveBytes As [Byte]() = receivingUdpClient.Receive(RemoteIpEndPoint)

        Dim returnData As String
        ' Read as ASCII, one byte per character, as the query and the reset are sent.
        returnData = System.Text.Encoding.ASCII.GetString(receiveBytes)
        ' The text is passed to the UI thread through ProgressChanged, which writes the log.
        bwpReceiveUDP.ReportProgress(0, returnData)

        ' The port is freed here so the next run can bind it again.
        receivingUdpClient.Close()
    End Sub

    ''' <summary>
    ''' Progress Changed pass data back to UI
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub bwpReceiveUDP_ProgressChanged(ByVal sender As System.Object, _
                                              ByVal e As System.ComponentModel.ProgressChangedEventArgs) Handles bwpReceiveUDP.ProgressChanged
        UpdateQueryLog(e.UserState)
    End Sub

    ''' <summary>
    ''' Tick for the BGWorker
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub tmrBWP_Tick(ByVal sender As System.Object, _
                                   ByVal e As System.EventArgs) Handles tmrBWP.Tick
        ' Red means the listener is waiting; when idle it is shown green and started again.
        If bwpReceiveUDP.IsBusy Then
            lblStatus.BackColor = Color.Red
        Else
            lblStatus.BackColor = Color.Green
            If bwpReceiveUDP.IsBusy Then
            Else
                intCurrentPort = CInt(My.Settings.Port)
                bwpReceiveUDP.RunWorkerAsync()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Stop the current network listener and reset it again
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btnReset_Click(sender As System.Object, e As System.EventArgs) Handles btnReset.Click
        Try
            ' Only a number is kept: the timer reads the port back as one.
            My.Settings.Port = CInt(txbQryPort.Text)

            Dim udpClient As New System.Net.Sockets.UdpClient
            ' A datagram sent to the local listener ends its blocking Receive, so the worker finishes
            ' and the timer starts a new one.
            Dim ip As System.Net.IPAddress = System.Net.IPAddress.Parse("127.0.0.1")
            Dim port As Integer = intCurrentPort

            'Connect to the host
            Try
                udpClient.Connect(ip, port)
            Catch ex As Exception
                udpClient.Close()
                udpClient = New System.Net.Sockets.UdpClient
                udpClient.Connect(ip, port)
            End Try

            Dim sendBytes As Byte() = System.Text.Encoding.ASCII.GetBytes("RESET UDP")
            Dim bytesSent As Integer = udpClient.Send(sendBytes, sendBytes.Length)
            udpClient.Close()

            UpdateQueryLog("No of bytes send " & bytesSent)
        Catch ex As Exception
            UpdateQueryLog(ex.Message)
        End Try

    End Sub
End Class
