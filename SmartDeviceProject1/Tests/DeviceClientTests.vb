Imports System.IO

''' <summary>
''' The device client started as the program starts: frmMain opens the server editor when it loads.
''' </summary>
<Collection("Device client")>
Public Class DeviceClientTests
    ''' <summary>
    ''' Kept across calls once the first call sets it, so later calls open a new editor from the
    ''' same running main form instead of starting the program again.
    ''' </summary>
    Private Shared main As frmMain
    Private Shared ReadOnly FileLocation As String = Application.LocalUserAppDataPath & "\servers.xml"

    ''' <summary>
    ''' On the first call, the saved list is deleted and the program is started, and its main form's
    ''' Load shows the editor. On later calls, a new editor's ShowDialog is posted to the main
    ''' form's thread, because ShowDialog blocks and OnUi would wait on it. Either way the editor is
    ''' returned only once its grid has a table bound.
    ''' </summary>
    Private Shared Function StartedEditor() As frmEditServers
        If main Is Nothing Then
            ' With no file, the first editor's Load builds an empty Servers table, which the first
            ' assertions rely on.
            File.Delete(FileLocation)
            Dim driver As New UiDriver(GetType(frmMain).Assembly)
            main = UiDriver.WaitForm(Of frmMain)()
        Else
            UiDriver.Post(main, Sub() Call New frmEditServers().ShowDialog())
        End If
        Dim editor As frmEditServers = UiDriver.WaitForm(Of frmEditServers)()
        ' The form can be found before the grid has a table bound, so the test waits for the
        ' DataSource that Load sets.
        UiDriver.WaitUntil(Function() Servers(editor) IsNot Nothing, "the editor to load")
        Return editor
    End Function

    Private Shared Function Servers(ByVal editor As frmEditServers) As DataTable
        Return UiDriver.OnUi(editor, Function() CType(editor.DataGrid2.DataSource, DataTable))
    End Function

    Private Shared Sub AddServer(ByVal editor As frmEditServers, ByVal name As String)
        ' The row goes into the bound table on the UI thread, so Closing's WriteXml later writes
        ' it; the second value fills the service location column.
        UiDriver.OnUi(editor, Sub() Servers(editor).Rows.Add(name, "http://127.0.0.1:8085/armawebservice/service1.asmx"))
    End Sub

    ''' <summary>
    ''' Reads the file from disk, first table and "Server Name" column, so the assertions check what
    ''' was written, not what the form holds.
    ''' </summary>
    Private Shared Function SavedNames() As String()
        Dim saved As New DataSet
        saved.ReadXml(FileLocation)
        Return saved.Tables(0).Rows.Cast(Of DataRow)().Select(Function(r) CStr(r("Server Name"))).ToArray()
    End Function

    <Fact>
    Public Sub TheEditorListsTheSavedServersSaveWritesThemAndCancelOrNoKeepsTheFile()
        ' The first time there is no list: an empty Servers table.
        Dim editor As frmEditServers = StartedEditor()
        Assert.Equal("Servers", Servers(editor).TableName)
        Assert.Equal(0, Servers(editor).Rows.Count)
        AddServer(editor, "Alpha")
        UiDriver.OnUi(editor, Sub() editor.btnSave.PerformClick())
        UiDriver.WaitUntil(Function() Not editor.Visible, "the editor to close")
        Assert.Equal({"Alpha"}, SavedNames())
        Assert.Equal("Alpha", main.dtServerList.Tables(0).Rows(0)("Server Name"))

        ' Cancel leaves the file as it was.
        editor = StartedEditor()
        Assert.Equal("Alpha", Servers(editor).Rows(0)("Server Name"))
        AddServer(editor, "Beta")
        UiDriver.OnUi(editor, Sub() editor.btnCancel.PerformClick())
        UiDriver.WaitUntil(Function() Not editor.Visible, "the editor to close")
        Assert.Equal({"Alpha"}, SavedNames())

        ' Closing without either asks; No keeps the file, Yes saves.
        For Each answer As String In {"No", "Yes"}
            editor = StartedEditor()
            AddServer(editor, "Gamma")
            UiDriver.Post(editor, Sub() editor.Close())
            ' With No, Closing sets Cancel and writes nothing. With Yes, it writes the list it
            ' loaded, Alpha, plus the new Gamma.
            Assert.Equal("Do you wish to save any changes?", UiDriver.AnswerMessageBox(answer))
            UiDriver.WaitUntil(Function() Not editor.Visible, "the editor to close")
        Next
        Assert.Equal({"Alpha", "Gamma"}, SavedNames())

        ' A list saved with its schema and no servers still opens for a server to be entered.
        Dim empty As New DataSet
        ' Written with its schema so ReadXml yields a Servers table with zero rows; Load then
        ' replaces it with a new table, so the save writes only Delta.
        empty.Tables.Add("Servers").Columns.AddRange({New DataColumn("Server Name"), New DataColumn("Web Service Location")})
        empty.WriteXml(FileLocation, XmlWriteMode.WriteSchema)
        editor = StartedEditor()
        AddServer(editor, "Delta")
        UiDriver.OnUi(editor, Sub() editor.btnSave.PerformClick())
        UiDriver.WaitUntil(Function() Not editor.Visible, "the editor to close")
        Assert.Equal({"Delta"}, SavedNames())
    End Sub
End Class
