Imports System.IO
Imports System.Threading
Imports System.Web.Services
Imports System.Xml
Imports System.Net.Mail
Imports Microsoft.VisualBasic.FileIO
Imports System.Security.Cryptography

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        PictureBox1.Image = Nothing
        Dim frmNews As New frmUpdates
        frmNews.RichTextBox1.Text = My.Computer.FileSystem.ReadAllText("ReadMe.txt")
        frmNews.ShowDialog()


        GetServers()
        lblTodo.Text = My.Computer.FileSystem.ReadAllText("Todo.txt")


        ' The order the columns are added sets their order in the table.
        dtMissionsList.TableName = "Missions"
        Dim MissionName As New DataColumn
        MissionName.ColumnName = "Mission Name"
        dtMissionsList.Columns.Add(MissionName)

        Dim Param1 As New DataColumn
        Param1.ColumnName = "Param 1"
        dtMissionsList.Columns.Add(Param1)

        Dim Param2 As New DataColumn
        Param2.ColumnName = "Param 2"
        dtMissionsList.Columns.Add(Param2)

        Dim Difficulty As New DataColumn
        Difficulty.ColumnName = "Difficulty"
        dtMissionsList.Columns.Add(Difficulty)
        dgMissions.DataSource = dtMissionsList

        ' Gives 26 choices, 0 through 25, for each mission parameter.
        For i As Integer = 0 To 25
            cbxParam1.Items.Add(i)
            cbxParam2.Items.Add(i)
        Next

        ' Gives 33 choices, 0 through 32.
        For i As Integer = 0 To 32
            cbxMaxPlayers.Items.Add(i)
        Next
    End Sub

    ''' <summary>
    ''' Reads the server list file and binds it to cbxServers. Whenever the file is missing or holds
    ''' no server rows, the server editor opens: this method calls itself again after a save, and
    ''' the Manager closes when the editor is cancelled.
    ''' </summary>
    Private Sub GetServers()
        Dim Fail As Boolean = False
        If File.Exists(FileLocation) Then
            Try
                ' ReadXml merges into whatever the DataSet already holds, so the rows from an
                ' earlier read are cleared first to keep them from being listed twice.
                dtServerList.Clear()
                dtServerList.ReadXml(FileLocation)
                'This is throwing a error if there is no data in the dt after reading the xml
                If dtServerList.Tables.Count > 0 Then
                    If dtServerList.Tables(0).Rows.Count > 0 Then
                        ' Binding an empty table first detaches the previous source, so the list
                        ' is rebuilt from the reloaded table.
                        cbxServers.DataSource = New DataTable
                        cbxServers.Refresh()
                        cbxServers.DataSource = dtServerList.Tables(0)
                        If dtServerList.Tables(0).Rows.Count = 0 Then
                        Else
                            cbxServers.DisplayMember = "Server Name"
                            ' SelectedValue then yields the web service location of the chosen
                            ' server, not its name.
                            cbxServers.ValueMember = "Web Service Location"
                            cbxServers.Refresh()
                        End If
                    Else
                        Fail = True
                    End If
                Else
                    Fail = True
                End If
            Catch ex As Exception
                MsgBox(FileLocation & vbCrLf & ex.Message, MsgBoxStyle.Critical, "Servers")
            End Try
            ' An exception while reading leaves Fail False, so a file that cannot be parsed does
            ' not open the editor.
            If Fail = True Then
                Dim frmEditServ As New frmEditServers
                frmEditServ.ShowDialog()
                If frmEditServ.DialogResult <> Windows.Forms.DialogResult.OK Then
                    dtServerList.ReadXml(FileLocation)
                    If dtServerList.Tables.Count = 0 OrElse dtServerList.Tables(0).Rows.Count = 0 Then
                        'There are no servers
                    End If

                    Me.Close()
                Else
                    ' Runs after the editor saved to rebind. It prompts again while the file still
                    ' has no rows.
                    GetServers()
                End If
            End If
        Else
            Dim frmEditServ As New frmEditServers
            frmEditServ.ShowDialog()

            If frmEditServ.DialogResult <> Windows.Forms.DialogResult.OK Then
                Me.Close()
            Else
                ' After a save; a file that is still missing opens the editor again.
                GetServers()
            End If
        End If

    End Sub

    Private Function ServerConnect() As Boolean
        Try

            ' The versions must match as exact strings. Any difference, even in spacing, refuses
            ' the connection.
            Dim oMsg As String = oWS.VersionVerify()
            If oMsg <> Version Then
                MsgBox("Server Version: " & oMsg & vbCrLf & "Client Version: " & Version & vbCrLf & vbCrLf & "Version do not match. Cannot connect", MsgBoxStyle.Critical, "Version Mismatch")
                Return False
            End If
            Return True
        Catch ex As Exception
            MsgBox(ex.ToString, MsgBoxStyle.Critical, ex.Message)
            Return False
        End Try

    End Function

End Class
