Imports System
Imports System.IO
Imports System.IO.Ports
Imports System.Security.Cryptography
Imports System.Net.Mail
Imports System.ComponentModel


Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    Public Enum MsgType
        MsgByte = 0
        MsgString = 1
    End Enum

    Private Sub btnResetPassword_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnResetPassword.Click
        If dgvUsers.SelectedRows.Count = 0 Then Return
        Dim frmResetPW As New frmResetPassword()
        frmResetPW.ShowDialog()

        If frmResetPW.DialogResult = DialogResult.OK Then
            Dim newpass As String = frmResetPW.txbNewPass.Text
            Dim currentRow As Integer = dgvUsers.SelectedRows(0).Index

            MsgBox(oWS.ModifyUser( _
                des.Encrypt(UserName), _
                Password, _
                des.Encrypt("EditUser"), _
                des.Encrypt(dgvUsers.Item(0, currentRow).Value), _
                des.Encrypt(newpass), _
                des.Encrypt(dgvUsers.Item(2, currentRow).Value), _
                des.Encrypt(dgvUsers.Item(3, currentRow).Value), _
                des.Encrypt(dgvUsers.Item(4, currentRow).Value) _
            ), MsgBoxStyle.Information, "User Password")

        End If

        tsbRefresh.PerformClick()

    End Sub

    Private Sub btnEditUser_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEditUser.Click
        Try
            Dim frmEditUser As New frmEditUser()
            Dim currentRow As Integer = dgvUsers.SelectedRows(0).Index

            If frmEditUser.cbxAdminLevel.SelectedItem Is Nothing Then
                frmEditUser.cbxAdminLevel.SelectedIndex = 1
            End If

            frmEditUser.txbUsername.Text = dgvUsers.Item(0, currentRow).Value

            frmEditUser.cbxAdminLevel.SelectedItem = dgvUsers.Item(2, currentRow).Value


            frmEditUser.dtpAdminFrom.Value = CDate(dgvUsers.Item(3, currentRow).Value)
            frmEditUser.dtpAdminTo.Value = CDate(dgvUsers.Item(4, currentRow).Value)

            frmEditUser.ShowDialog()

            If frmEditUser.DialogResult = DialogResult.OK Then
                MsgBox(oWS.ModifyUser( _
                    des.Encrypt(UserName), _
                    Password, _
                    des.Encrypt("EditUser"), _
                    des.Encrypt(frmEditUser.txbUsername.Text), _
                    des.Encrypt("$//NONE\\$"), _
                    des.Encrypt(frmEditUser.cbxAdminLevel.SelectedItem), _
                    des.Encrypt(frmEditUser.dtpAdminFrom.Value), _
                    des.Encrypt(frmEditUser.dtpAdminTo.Value) _
                 ), MsgBoxStyle.Information, "Edit User")
            End If

        Catch eX As Exception
            MsgBox(eX.Message, MsgBoxStyle.Critical, "Edit User")
        End Try

        Me.tsbRefresh.PerformClick()

    End Sub

    Private Sub btnDeleteUser_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDeleteUser.Click
        If dgvUsers.SelectedRows.Count = 0 Then Return
        Dim currentRow As Integer = dgvUsers.SelectedRows(0).Index

        If MsgBox("Are you sure you want to delete user '" & dgvUsers.Item(0, currentRow).Value & "'?", MsgBoxStyle.YesNo, "Delete User") = MsgBoxResult.Yes Then

            MsgBox(oWS.ModifyUser(
                des.Encrypt(UserName),
                Password,
                des.Encrypt("DeleteUser"),
                des.Encrypt(dgvUsers.Item(0, currentRow).Value),
                des.Encrypt("$//NONE\\$"),
                des.Encrypt(dgvUsers.Item(2, currentRow).Value),
                des.Encrypt(dgvUsers.Item(3, currentRow).Value),
                des.Encrypt(dgvUsers.Item(4, currentRow).Value)
            ), MsgBoxStyle.Information, "Delete User")

        End If

        Me.tsbRefresh.PerformClick()


    End Sub

    Private Sub btnStartTSServer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnStartTSServer.Click
        Dim stringResult As String = oWS.StartTSServer(des.Encrypt(UserName), Password)
        If stringResult <> "Success" Then
            MsgBox("Error During Startup" & vbCrLf & stringResult)
        End If
    End Sub

    Private Sub btnStopTSServer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnStopTSServer.Click
        oWS.StopTSServer(des.Encrypt(UserName), Password)
    End Sub

    Private Sub bwpUploadFile_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles bwpUploadFile.DoWork
        doFileUploadViaWebService(New IO.FileInfo(e.Argument))
    End Sub

    Private Sub bwpUploadFile_ProgressChanged(ByVal sender As Object, ByVal e As System.ComponentModel.ProgressChangedEventArgs) Handles bwpUploadFile.ProgressChanged
        If e.ProgressPercentage = 100 Then ' Upload complete
            Me.frmUpload.Close()
            If e.UserState <> "Complete" Then
                MsgBox(e.UserState.ToString(), MsgBoxStyle.Critical, "Error")
            End If
        End If
    End Sub

    Private Sub bwpUploadFile_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles bwpUploadFile.RunWorkerCompleted
        Me.frmUpload.Close()
        Dim Missions() As String = oWS.ShowMissions( _
            des.Encrypt(UserName), _
            Password _
        )
        Dim msn As String = Nothing

        ListMissionsBox.Items.Clear()

        For Each msn In Missions
            If (IO.Path.GetExtension(msn).ToUpper = ".PBO") Then
                ListMissionsBox.Items.Add(IO.Path.GetFileNameWithoutExtension(msn))
            End If
        Next

    End Sub

    Private Sub btnRefreshLogs_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRefreshLogs.Click
        Try
            rtbLogData.Text = oWS.GetLogs(cbxLogFiles.SelectedItem)

        Catch ex As Exception

            rtbLogData.Text = ex.ToString

        End Try
    End Sub


End Class
