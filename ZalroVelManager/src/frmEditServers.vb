Imports System.Data
Imports System.IO

Public Class frmEditServers

    Dim dtServerList As New Data.DataSet
    Dim FileLocation As String = Form1.FileLocation

    Private Sub frmEditServers_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If Me.DialogResult = Windows.Forms.DialogResult.OK Then
            dtServerList.WriteXml(FileLocation)
            Form1.dtServerList = dtServerList
        ElseIf Me.DialogResult = Windows.Forms.DialogResult.Abort Then

        Else
            If MsgBox("Do you wish to save any changes?", MsgBoxStyle.YesNo, "Save Changes") = MsgBoxResult.Yes Then
                dtServerList.WriteXml(FileLocation)
                Form1.dtServerList = dtServerList
                Me.DialogResult = Windows.Forms.DialogResult.OK
            Else
                Me.DialogResult = Windows.Forms.DialogResult.Cancel
            End If
        End If
    End Sub

    Private Sub frmEditServers_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            If File.Exists(FileLocation) Then
                dtServerList.ReadXml(FileLocation)

                If dtServerList.Tables.Count = 0 Then
                    MakeTable()
                ElseIf dtServerList.Tables(0).Rows.Count = 0 Then
                    dtServerList.Tables.Clear()
                    MakeTable()
                End If
            Else
                MakeTable()
            End If
            DataGridView1.DataSource = dtServerList.Tables(0)

            DataGridView1.Refresh()
        Catch ex As Exception
            ' The list could not be read: say so and close without saving, so the file is kept.
            MsgBox(FileLocation & vbCrLf & ex.Message, MsgBoxStyle.Critical, "Edit Servers")
            Me.DialogResult = Windows.Forms.DialogResult.Abort
        End Try

    End Sub

    Private Sub MakeTable()
        Dim DT As New Data.DataTable("Servers")

        DT.Columns.Add("Server Name", Type.GetType("System.String"))
        DT.Columns.Add("Web Service Location", Type.GetType("System.String"))
        dtServerList.Tables.Add(DT)
    End Sub

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.DialogResult = Windows.Forms.DialogResult.Abort
    End Sub
End Class
