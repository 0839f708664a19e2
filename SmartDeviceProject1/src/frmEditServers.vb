' Lets the user edit a list of server names and web service locations in a grid, kept as an XML
' file at the path taken from frmMain. Load reads that file, or builds an empty Servers table, and
' binds the first table to the grid. Closing decides whether to keep the edits from the
' DialogResult: OK saves, Abort discards, and any other result asks the user. Saving writes the
' XML and hands the edited DataSet back to frmMain.dtServerList.
Imports System.IO
Public Class frmEditServers

    Dim dtServerList As New DataSet
    ''' <summary>
    ''' The path is copied from frmMain when the form is created, so a later change there is not
    ''' seen by this form.
    ''' </summary>
    Dim FileLocation As String = frmMain.FileLocation

    Private Sub frmEditServers_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        If Me.DialogResult = Windows.Forms.DialogResult.OK Then
            dtServerList.WriteXml(FileLocation)
            frmMain.dtServerList = dtServerList
        ElseIf Me.DialogResult = Windows.Forms.DialogResult.Abort Then
            'do nothing
        Else
            ' A close with a result other than OK or Abort asks the user before anything is
            ' written.
            If MsgBox("Do you wish to save any changes?", MsgBoxStyle.YesNo, "Save Changes") = MsgBoxResult.Yes Then
                dtServerList.WriteXml(FileLocation)
                frmMain.dtServerList = dtServerList
                ' Setting OK here lets the caller see that the list was saved.
                Me.DialogResult = Windows.Forms.DialogResult.OK
            Else
                Me.DialogResult = Windows.Forms.DialogResult.Cancel
            End If
        End If
    End Sub

    Private Sub frmEditServers_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' A read or bind failure is shown and the editor closes without saving, so the file is kept.
        Try
            If IO.File.Exists(FileLocation) Then
                dtServerList.ReadXml(FileLocation)
                ' The grid binds to Tables(0), so a file with no tables, or with an empty one, gets
                ' a new Servers table first.
                If dtServerList.Tables.Count = 0 Then
                    MakeTable()
                ElseIf dtServerList.Tables(0).Rows.Count = 0 Then
                    dtServerList.Tables.Clear()
                    MakeTable()
                End If
            Else
                MakeTable()
            End If
            DataGrid2.DataSource = dtServerList.Tables(0)
            DataGrid2.Refresh()
        Catch ex As Exception
            MsgBox(FileLocation & vbCrLf & ex.Message, MsgBoxStyle.Critical, "Edit Servers")
            Me.DialogResult = Windows.Forms.DialogResult.Abort
        End Try
    End Sub

    Private Sub MakeTable()
        ' These column names become the elements written to a new XML file.
        Dim tmpDt As New DataTable("Servers")
        With tmpDt
            .Columns.Add("Server Name", System.Type.GetType("System.String"))
            .Columns.Add("Web Service Location", System.Type.GetType("System.String"))
        End With
        dtServerList.Tables.Add(tmpDt)
    End Sub
    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        ' OK must be set before Close so that Closing takes the save branch without prompting.
        Me.DialogResult = Windows.Forms.DialogResult.OK

        Me.Close()
    End Sub


    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        ' Abort rather than Cancel makes Closing discard the edits without the save prompt.
        Me.DialogResult = Windows.Forms.DialogResult.Abort
    End Sub
End Class
