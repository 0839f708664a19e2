' Declares the main form's controls and the state its handlers share: a Triple DES helper built
' from Base64 key and IV settings, the web service client, user name, password and level fields,
' per-user XML paths for server settings and the server list, and a UDP client with a receive
' thread. Field initializers run in textual order, after the base constructor and before New calls
' InitializeComponent, so every field here exists before any control is built. Dispose releases
' the designer's components before the base form.
Imports ZalroVel_Manager.com.galmerel.zalrovel.ZalrovelWebService
Imports System.Net
Imports System.Net.Sockets
Imports System.Threading
Imports System.Text
Imports System.Security.Cryptography

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Form1 'Main Form
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets Handles clauses bind these controls' events. Assigning a new instance to one
    ''' of these fields moves its handlers to that instance.
    ''' </summary>
    Friend WithEvents MissionNameDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Param1DataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Param2DataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DifficultyDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents MissionsBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents Missions As ZalroVel_Manager.Missions
    Friend WithEvents tabTodo As System.Windows.Forms.TabPage
    Friend WithEvents lblTodo As System.Windows.Forms.Label
    Friend WithEvents btnServerQuery As System.Windows.Forms.Button
    Friend WithEvents pnlServer As System.Windows.Forms.Panel
    Friend WithEvents pnlMissions As System.Windows.Forms.Panel
    Friend WithEvents pnlConfig As System.Windows.Forms.Panel
    Friend WithEvents pnlBanList As System.Windows.Forms.Panel
    Friend WithEvents tabSecurity As System.Windows.Forms.TabPage
    Friend WithEvents pnlSecurity As System.Windows.Forms.Panel
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents tmrSlowMaintenance As System.Windows.Forms.Timer
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents txbUserPassword As System.Windows.Forms.TextBox
    Friend WithEvents txbUsername As System.Windows.Forms.TextBox
    Friend WithEvents dgvUsers As System.Windows.Forms.DataGridView
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents dtpAdminTo As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtpAdminFrom As System.Windows.Forms.DateTimePicker
    Friend WithEvents btnAddUser As System.Windows.Forms.Button
    Friend WithEvents cbxAdminLevel As System.Windows.Forms.ComboBox
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents cmsUsers As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents tsbRefresh As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents btnDeleteUser As System.Windows.Forms.Button
    Friend WithEvents btnEditUser As System.Windows.Forms.Button
    Friend WithEvents btnResetPassword As System.Windows.Forms.Button
    Friend WithEvents txbTSStatus As System.Windows.Forms.TextBox
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents btnStartTSServer As System.Windows.Forms.Button
    Friend WithEvents btnStopTSServer As System.Windows.Forms.Button
    Friend WithEvents bwpTSServerStatus As System.ComponentModel.BackgroundWorker
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents bwpUploadFile As System.ComponentModel.BackgroundWorker
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents txbQryLog As System.Windows.Forms.TextBox
    Friend WithEvents txbQryPort As System.Windows.Forms.TextBox
    Friend WithEvents txbQryIP As System.Windows.Forms.TextBox
    Friend WithEvents tabLogs As System.Windows.Forms.TabPage
    Friend WithEvents cbxLogFiles As System.Windows.Forms.ComboBox
    Friend WithEvents btnRefreshLogs As System.Windows.Forms.Button
    Friend WithEvents rtbLogData As System.Windows.Forms.RichTextBox

    ''' <summary>
    ''' The Triple DES key and IV from the settings (Base64): the pair in the web service's
    ''' Web.config, or it can read no name or password that the Manager sends.
    ''' </summary>
    Private ReadOnly key() As Byte = Convert.FromBase64String(My.Settings.EncryptionKey)
    Private ReadOnly iv() As Byte = Convert.FromBase64String(My.Settings.EncryptionIV)
    ''' <summary>
    ''' This must stay below key and iv, because VB runs field initializers in textual order; placed
    ''' above them it would receive Nothing. A malformed Base64 setting makes FromBase64String throw
    ''' FormatException while the form is being constructed.
    ''' </summary>
    Dim des As New TripleDES(key, iv)
    Public UserLevel As Integer
    Public UserName As String
    Public Password As String
    Public ZalrovelVersion As String = "ZALROVEL"
    Private Version As String = "1.3.6.0"
    Public oWS As New com.galmerel.zalrovel.ZalrovelWebService()
    Public Server As Integer = 1
    ''' <summary>
    ''' LocalUserAppDataPath is per user and includes the product version, so a file saved under one
    ''' assembly version is not found by another.
    ''' </summary>
    Private SettingsFile As String = Application.LocalUserAppDataPath & "\ServerSettings.xml"
    Public dtServerList As New DataSet
    Public ds As New DataSet
    Public FileLocation As String = Application.LocalUserAppDataPath & "\servers.xml"
    Public boolConnected As Boolean = False

    Private strike As Integer = 0
    Private dtMissionsList As New DataTable

    Private frmUpload As New frmUploading

    Public receivingUdpClient As UdpClient
    ''' <summary>
    ''' IPAddress.Any with port 0 names no particular address or port, so this endpoint acts as a
    ''' wildcard.
    ''' </summary>
    Public RemoteIpEndPoint As New IPEndPoint(IPAddress.Any, 0)
    Public ThreadReceive As Thread
    Private SocketNO As Integer

    ''' <summary>
    ''' The implicit base constructor call and the field initializers above run before
    ''' InitializeComponent, so des, oWS and frmUpload already exist when the controls are created.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Finally makes sure the base form is disposed even if disposing the components throws.
        ' The Nothing check guards the case where no component container was created.
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub
End Class
