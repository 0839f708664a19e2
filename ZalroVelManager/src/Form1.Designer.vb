Partial Class Form1
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.tabServer = New System.Windows.Forms.TabPage
        Me.pnlServer = New System.Windows.Forms.Panel
        Me.txbQryPort = New System.Windows.Forms.TextBox
        Me.txbQryIP = New System.Windows.Forms.TextBox
        Me.txbQryLog = New System.Windows.Forms.TextBox
        Me.txbTSStatus = New System.Windows.Forms.TextBox
        Me.Label24 = New System.Windows.Forms.Label
        Me.btnStartTSServer = New System.Windows.Forms.Button
        Me.btnStopTSServer = New System.Windows.Forms.Button
        Me.txbStatus = New System.Windows.Forms.TextBox
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.btnServerQuery = New System.Windows.Forms.Button
        Me.Label1 = New System.Windows.Forms.Label
        Me.btnStartServer = New System.Windows.Forms.Button
        Me.btnStopServer = New System.Windows.Forms.Button
        Me.tabMissions = New System.Windows.Forms.TabPage
        Me.pnlMissions = New System.Windows.Forms.Panel
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.txbNewMission = New System.Windows.Forms.TextBox
        Me.ListMissionsBox = New System.Windows.Forms.ListBox
        Me.cmsMissions = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.RefreshToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.DeleteToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.btnNewMissionBrowse = New System.Windows.Forms.Button
        Me.btnNewMissionUpload = New System.Windows.Forms.Button
        Me.Label29 = New System.Windows.Forms.Label
        Me.tabConfig = New System.Windows.Forms.TabPage
        Me.pnlConfig = New System.Windows.Forms.Panel
        Me.txbServerName = New System.Windows.Forms.TextBox
        Me.txbPort = New System.Windows.Forms.TextBox
        Me.btnSettingsSet = New System.Windows.Forms.Button
        Me.Label17 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.txbPassword = New System.Windows.Forms.TextBox
        Me.txbMods = New System.Windows.Forms.TextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.txbAdminPassword = New System.Windows.Forms.TextBox
        Me.cbxMaxPlayers = New System.Windows.Forms.ComboBox
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.btnAddMission = New System.Windows.Forms.Button
        Me.dgMissions = New System.Windows.Forms.DataGridView
        Me.MissionNameDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Param1DataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Param2DataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DifficultyDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.MissionsBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.Missions = New ZalroVel_Manager.Missions
        Me.lblRefreshMissions = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.cbxParam2 = New System.Windows.Forms.ComboBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.cbxParam1 = New System.Windows.Forms.ComboBox
        Me.cbxMission = New System.Windows.Forms.ComboBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.cbxMode = New System.Windows.Forms.ComboBox
        Me.cbxPersistent = New System.Windows.Forms.CheckBox
        Me.btnGetConfig = New System.Windows.Forms.Button
        Me.txbMOTD = New System.Windows.Forms.TextBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label28 = New System.Windows.Forms.Label
        Me.tabBanList = New System.Windows.Forms.TabPage
        Me.pnlBanList = New System.Windows.Forms.Panel
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.txbBanUser = New System.Windows.Forms.TextBox
        Me.Label15 = New System.Windows.Forms.Label
        Me.btnBanUser = New System.Windows.Forms.Button
        Me.lbxBan = New System.Windows.Forms.ListBox
        Me.cmsBan = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.RefreshListToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.UnbanUserToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label27 = New System.Windows.Forms.Label
        Me.tabSecurity = New System.Windows.Forms.TabPage
        Me.pnlSecurity = New System.Windows.Forms.Panel
        Me.Label26 = New System.Windows.Forms.Label
        Me.Label25 = New System.Windows.Forms.Label
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.btnResetPassword = New System.Windows.Forms.Button
        Me.btnDeleteUser = New System.Windows.Forms.Button
        Me.btnEditUser = New System.Windows.Forms.Button
        Me.Label23 = New System.Windows.Forms.Label
        Me.Label22 = New System.Windows.Forms.Label
        Me.Label21 = New System.Windows.Forms.Label
        Me.Label20 = New System.Windows.Forms.Label
        Me.Label19 = New System.Windows.Forms.Label
        Me.dtpAdminTo = New System.Windows.Forms.DateTimePicker
        Me.dtpAdminFrom = New System.Windows.Forms.DateTimePicker
        Me.btnAddUser = New System.Windows.Forms.Button
        Me.cbxAdminLevel = New System.Windows.Forms.ComboBox
        Me.txbUserPassword = New System.Windows.Forms.TextBox
        Me.txbUsername = New System.Windows.Forms.TextBox
        Me.dgvUsers = New System.Windows.Forms.DataGridView
        Me.cmsUsers = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.tsbRefresh = New System.Windows.Forms.ToolStripMenuItem
        Me.Label18 = New System.Windows.Forms.Label
        Me.tabTodo = New System.Windows.Forms.TabPage
        Me.lblTodo = New System.Windows.Forms.Label
        Me.tmrMaintenance = New System.Windows.Forms.Timer(Me.components)
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog
        Me.tmrServerStatus = New System.Windows.Forms.Timer(Me.components)
        Me.bwpServerStatus = New System.ComponentModel.BackgroundWorker
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Label16 = New System.Windows.Forms.Label
        Me.cbxServers = New System.Windows.Forms.ComboBox
        Me.tmrSlowMaintenance = New System.Windows.Forms.Timer(Me.components)
        Me.btnEditServers = New System.Windows.Forms.Button
        Me.btnConnect = New System.Windows.Forms.Button
        Me.bwpTSServerStatus = New System.ComponentModel.BackgroundWorker
        Me.bwpUploadFile = New System.ComponentModel.BackgroundWorker
        Me.tabLogs = New System.Windows.Forms.TabPage
        Me.cbxLogFiles = New System.Windows.Forms.ComboBox
        Me.btnRefreshLogs = New System.Windows.Forms.Button
        Me.rtbLogData = New System.Windows.Forms.RichTextBox
        Me.TabControl1.SuspendLayout()
        Me.tabServer.SuspendLayout()
        Me.pnlServer.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabMissions.SuspendLayout()
        Me.pnlMissions.SuspendLayout()
        Me.cmsMissions.SuspendLayout()
        Me.tabConfig.SuspendLayout()
        Me.pnlConfig.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.dgMissions, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MissionsBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Missions, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabBanList.SuspendLayout()
        Me.pnlBanList.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.cmsBan.SuspendLayout()
        Me.tabSecurity.SuspendLayout()
        Me.pnlSecurity.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        CType(Me.dgvUsers, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.cmsUsers.SuspendLayout()
        Me.tabTodo.SuspendLayout()
        Me.tabLogs.SuspendLayout()
        Me.SuspendLayout()
        '
        'TabControl1
        '
        Me.TabControl1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.TabControl1.Controls.Add(Me.tabServer)
        Me.TabControl1.Controls.Add(Me.tabMissions)
        Me.TabControl1.Controls.Add(Me.tabConfig)
        Me.TabControl1.Controls.Add(Me.tabBanList)
        Me.TabControl1.Controls.Add(Me.tabSecurity)
        Me.TabControl1.Controls.Add(Me.tabLogs)
        Me.TabControl1.Controls.Add(Me.tabTodo)
        Me.TabControl1.Enabled = False
        Me.TabControl1.Location = New System.Drawing.Point(12, 33)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(543, 543)
        Me.TabControl1.TabIndex = 0
        '
        'tabServer
        '
        Me.tabServer.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.tabServer.Controls.Add(Me.pnlServer)
        Me.tabServer.Location = New System.Drawing.Point(4, 22)
        Me.tabServer.Name = "tabServer"
        Me.tabServer.Padding = New System.Windows.Forms.Padding(3)
        Me.tabServer.Size = New System.Drawing.Size(535, 517)
        Me.tabServer.TabIndex = 0
        Me.tabServer.Text = "Server"
        Me.tabServer.UseVisualStyleBackColor = True
        '
        'pnlServer
        '
        Me.pnlServer.Controls.Add(Me.txbQryPort)
        Me.pnlServer.Controls.Add(Me.txbQryIP)
        Me.pnlServer.Controls.Add(Me.txbQryLog)
        Me.pnlServer.Controls.Add(Me.txbTSStatus)
        Me.pnlServer.Controls.Add(Me.Label24)
        Me.pnlServer.Controls.Add(Me.btnStartTSServer)
        Me.pnlServer.Controls.Add(Me.btnStopTSServer)
        Me.pnlServer.Controls.Add(Me.txbStatus)
        Me.pnlServer.Controls.Add(Me.PictureBox1)
        Me.pnlServer.Controls.Add(Me.btnServerQuery)
        Me.pnlServer.Controls.Add(Me.Label1)
        Me.pnlServer.Controls.Add(Me.btnStartServer)
        Me.pnlServer.Controls.Add(Me.btnStopServer)
        Me.pnlServer.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlServer.Location = New System.Drawing.Point(3, 3)
        Me.pnlServer.Name = "pnlServer"
        Me.pnlServer.Size = New System.Drawing.Size(529, 511)
        Me.pnlServer.TabIndex = 14
        '
        'txbQryPort
        '
        Me.txbQryPort.Location = New System.Drawing.Point(407, 22)
        Me.txbQryPort.Name = "txbQryPort"
        Me.txbQryPort.Size = New System.Drawing.Size(100, 20)
        Me.txbQryPort.TabIndex = 20
        Me.txbQryPort.Visible = False
        '
        'txbQryIP
        '
        Me.txbQryIP.Location = New System.Drawing.Point(262, 23)
        Me.txbQryIP.Name = "txbQryIP"
        Me.txbQryIP.Size = New System.Drawing.Size(139, 20)
        Me.txbQryIP.TabIndex = 19
        Me.txbQryIP.Visible = False
        '
        'txbQryLog
        '
        Me.txbQryLog.Location = New System.Drawing.Point(262, 84)
        Me.txbQryLog.Multiline = True
        Me.txbQryLog.Name = "txbQryLog"
        Me.txbQryLog.Size = New System.Drawing.Size(245, 208)
        Me.txbQryLog.TabIndex = 18
        Me.txbQryLog.Visible = False
        '
        'txbTSStatus
        '
        Me.txbTSStatus.BackColor = System.Drawing.Color.Gray
        Me.txbTSStatus.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txbTSStatus.Location = New System.Drawing.Point(91, 116)
        Me.txbTSStatus.Name = "txbTSStatus"
        Me.txbTSStatus.ReadOnly = True
        Me.txbTSStatus.Size = New System.Drawing.Size(152, 20)
        Me.txbTSStatus.TabIndex = 14
        Me.txbTSStatus.TabStop = False
        Me.txbTSStatus.Text = "REFRESHING"
        Me.txbTSStatus.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(14, 116)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(63, 13)
        Me.Label24.TabIndex = 15
        Me.Label24.Text = "Teamspeak"
        '
        'btnStartTSServer
        '
        Me.btnStartTSServer.Enabled = False
        Me.btnStartTSServer.Image = CType(resources.GetObject("btnStartTSServer.Image"), System.Drawing.Image)
        Me.btnStartTSServer.Location = New System.Drawing.Point(91, 152)
        Me.btnStartTSServer.Name = "btnStartTSServer"
        Me.btnStartTSServer.Size = New System.Drawing.Size(55, 23)
        Me.btnStartTSServer.TabIndex = 16
        Me.btnStartTSServer.Text = "&Start"
        Me.btnStartTSServer.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnStartTSServer.UseVisualStyleBackColor = True
        '
        'btnStopTSServer
        '
        Me.btnStopTSServer.Enabled = False
        Me.btnStopTSServer.Image = CType(resources.GetObject("btnStopTSServer.Image"), System.Drawing.Image)
        Me.btnStopTSServer.Location = New System.Drawing.Point(152, 152)
        Me.btnStopTSServer.Name = "btnStopTSServer"
        Me.btnStopTSServer.Size = New System.Drawing.Size(55, 23)
        Me.btnStopTSServer.TabIndex = 17
        Me.btnStopTSServer.Text = "S&top"
        Me.btnStopTSServer.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnStopTSServer.UseVisualStyleBackColor = True
        '
        'txbStatus
        '
        Me.txbStatus.BackColor = System.Drawing.Color.Gray
        Me.txbStatus.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txbStatus.Location = New System.Drawing.Point(91, 23)
        Me.txbStatus.Name = "txbStatus"
        Me.txbStatus.ReadOnly = True
        Me.txbStatus.Size = New System.Drawing.Size(152, 20)
        Me.txbStatus.TabIndex = 7
        Me.txbStatus.TabStop = False
        Me.txbStatus.Text = "REFRESHING"
        Me.txbStatus.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'PictureBox1
        '
        Me.PictureBox1.Anchor = System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left
        Me.PictureBox1.Image = My.Resources.Resources.news_pic_update114
        Me.PictureBox1.Location = New System.Drawing.Point(-10, 316)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(538, 209)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox1.TabIndex = 8
        Me.PictureBox1.TabStop = False
        '
        'btnServerQuery
        '
        Me.btnServerQuery.Location = New System.Drawing.Point(262, 55)
        Me.btnServerQuery.Name = "btnServerQuery"
        Me.btnServerQuery.Size = New System.Drawing.Size(111, 23)
        Me.btnServerQuery.TabIndex = 13
        Me.btnServerQuery.Text = "Server Info"
        Me.btnServerQuery.UseVisualStyleBackColor = True
        Me.btnServerQuery.Visible = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(14, 23)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(71, 13)
        Me.Label1.TabIndex = 9
        Me.Label1.Text = "Server Status"
        '
        'btnStartServer
        '
        Me.btnStartServer.Enabled = False
        Me.btnStartServer.Image = CType(resources.GetObject("btnStartServer.Image"), System.Drawing.Image)
        Me.btnStartServer.Location = New System.Drawing.Point(91, 59)
        Me.btnStartServer.Name = "btnStartServer"
        Me.btnStartServer.Size = New System.Drawing.Size(55, 23)
        Me.btnStartServer.TabIndex = 11
        Me.btnStartServer.Text = "&Start"
        Me.btnStartServer.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnStartServer.UseVisualStyleBackColor = True
        '
        'btnStopServer
        '
        Me.btnStopServer.Enabled = False
        Me.btnStopServer.Image = CType(resources.GetObject("btnStopServer.Image"), System.Drawing.Image)
        Me.btnStopServer.Location = New System.Drawing.Point(152, 59)
        Me.btnStopServer.Name = "btnStopServer"
        Me.btnStopServer.Size = New System.Drawing.Size(55, 23)
        Me.btnStopServer.TabIndex = 12
        Me.btnStopServer.Text = "S&top"
        Me.btnStopServer.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnStopServer.UseVisualStyleBackColor = True
        '
        'tabMissions
        '
        Me.tabMissions.Controls.Add(Me.pnlMissions)
        Me.tabMissions.Controls.Add(Me.Label29)
        Me.tabMissions.Location = New System.Drawing.Point(4, 22)
        Me.tabMissions.Name = "tabMissions"
        Me.tabMissions.Padding = New System.Windows.Forms.Padding(3)
        Me.tabMissions.Size = New System.Drawing.Size(535, 517)
        Me.tabMissions.TabIndex = 1
        Me.tabMissions.Text = "Missions"
        Me.tabMissions.UseVisualStyleBackColor = True
        '
        'pnlMissions
        '
        Me.pnlMissions.Controls.Add(Me.Label2)
        Me.pnlMissions.Controls.Add(Me.Label12)
        Me.pnlMissions.Controls.Add(Me.txbNewMission)
        Me.pnlMissions.Controls.Add(Me.ListMissionsBox)
        Me.pnlMissions.Controls.Add(Me.btnNewMissionBrowse)
        Me.pnlMissions.Controls.Add(Me.btnNewMissionUpload)
        Me.pnlMissions.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlMissions.Location = New System.Drawing.Point(3, 3)
        Me.pnlMissions.Name = "pnlMissions"
        Me.pnlMissions.Size = New System.Drawing.Size(529, 511)
        Me.pnlMissions.TabIndex = 6
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(20, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(79, 13)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "Upload Mission"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(9, 42)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(178, 13)
        Me.Label12.TabIndex = 5
        Me.Label12.Text = "List Missions - Right Click to Refresh"
        '
        'txbNewMission
        '
        Me.txbNewMission.Location = New System.Drawing.Point(23, 16)
        Me.txbNewMission.Name = "txbNewMission"
        Me.txbNewMission.Size = New System.Drawing.Size(314, 20)
        Me.txbNewMission.TabIndex = 0
        '
        'ListMissionsBox
        '
        Me.ListMissionsBox.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ListMissionsBox.ContextMenuStrip = Me.cmsMissions
        Me.ListMissionsBox.FormattingEnabled = True
        Me.ListMissionsBox.Location = New System.Drawing.Point(7, 59)
        Me.ListMissionsBox.Name = "ListMissionsBox"
        Me.ListMissionsBox.Size = New System.Drawing.Size(505, 433)
        Me.ListMissionsBox.TabIndex = 4
        Me.ToolTip1.SetToolTip(Me.ListMissionsBox, "Right Click to see menus")
        '
        'cmsMissions
        '
        Me.cmsMissions.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.RefreshToolStripMenuItem, Me.DeleteToolStripMenuItem})
        Me.cmsMissions.Name = "cmsMissions"
        Me.cmsMissions.Size = New System.Drawing.Size(129, 48)
        '
        'RefreshToolStripMenuItem
        '
        Me.RefreshToolStripMenuItem.Image = CType(resources.GetObject("RefreshToolStripMenuItem.Image"), System.Drawing.Image)
        Me.RefreshToolStripMenuItem.Name = "RefreshToolStripMenuItem"
        Me.RefreshToolStripMenuItem.Size = New System.Drawing.Size(128, 22)
        Me.RefreshToolStripMenuItem.Text = "Refresh"
        '
        'DeleteToolStripMenuItem
        '
        Me.DeleteToolStripMenuItem.Image = CType(resources.GetObject("DeleteToolStripMenuItem.Image"), System.Drawing.Image)
        Me.DeleteToolStripMenuItem.Name = "DeleteToolStripMenuItem"
        Me.DeleteToolStripMenuItem.Size = New System.Drawing.Size(128, 22)
        Me.DeleteToolStripMenuItem.Text = "Delete File"
        '
        'btnNewMissionBrowse
        '
        Me.btnNewMissionBrowse.Location = New System.Drawing.Point(343, 14)
        Me.btnNewMissionBrowse.Name = "btnNewMissionBrowse"
        Me.btnNewMissionBrowse.Size = New System.Drawing.Size(75, 23)
        Me.btnNewMissionBrowse.TabIndex = 1
        Me.btnNewMissionBrowse.Text = "&Browse..."
        Me.btnNewMissionBrowse.UseVisualStyleBackColor = True
        '
        'btnNewMissionUpload
        '
        Me.btnNewMissionUpload.Location = New System.Drawing.Point(424, 14)
        Me.btnNewMissionUpload.Name = "btnNewMissionUpload"
        Me.btnNewMissionUpload.Size = New System.Drawing.Size(75, 23)
        Me.btnNewMissionUpload.TabIndex = 2
        Me.btnNewMissionUpload.Text = "&Upload"
        Me.btnNewMissionUpload.UseVisualStyleBackColor = True
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Location = New System.Drawing.Point(3, 0)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(224, 13)
        Me.Label29.TabIndex = 7
        Me.Label29.Text = "You are not authorized to view this information"
        '
        'tabConfig
        '
        Me.tabConfig.Controls.Add(Me.pnlConfig)
        Me.tabConfig.Controls.Add(Me.Label28)
        Me.tabConfig.Location = New System.Drawing.Point(4, 22)
        Me.tabConfig.Name = "tabConfig"
        Me.tabConfig.Size = New System.Drawing.Size(527, 507)
        Me.tabConfig.TabIndex = 2
        Me.tabConfig.Text = "Config"
        Me.tabConfig.UseVisualStyleBackColor = True
        '
        'pnlConfig
        '
        Me.pnlConfig.Controls.Add(Me.txbServerName)
        Me.pnlConfig.Controls.Add(Me.txbPort)
        Me.pnlConfig.Controls.Add(Me.btnSettingsSet)
        Me.pnlConfig.Controls.Add(Me.Label17)
        Me.pnlConfig.Controls.Add(Me.Label3)
        Me.pnlConfig.Controls.Add(Me.Label13)
        Me.pnlConfig.Controls.Add(Me.txbPassword)
        Me.pnlConfig.Controls.Add(Me.txbMods)
        Me.pnlConfig.Controls.Add(Me.Label4)
        Me.pnlConfig.Controls.Add(Me.Label11)
        Me.pnlConfig.Controls.Add(Me.txbAdminPassword)
        Me.pnlConfig.Controls.Add(Me.cbxMaxPlayers)
        Me.pnlConfig.Controls.Add(Me.GroupBox1)
        Me.pnlConfig.Controls.Add(Me.cbxPersistent)
        Me.pnlConfig.Controls.Add(Me.btnGetConfig)
        Me.pnlConfig.Controls.Add(Me.txbMOTD)
        Me.pnlConfig.Controls.Add(Me.Label10)
        Me.pnlConfig.Controls.Add(Me.Label9)
        Me.pnlConfig.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlConfig.Location = New System.Drawing.Point(0, 0)
        Me.pnlConfig.Name = "pnlConfig"
        Me.pnlConfig.Size = New System.Drawing.Size(527, 507)
        Me.pnlConfig.TabIndex = 21
        '
        'txbServerName
        '
        Me.txbServerName.Location = New System.Drawing.Point(13, 23)
        Me.txbServerName.Name = "txbServerName"
        Me.txbServerName.Size = New System.Drawing.Size(318, 20)
        Me.txbServerName.TabIndex = 13
        '
        'txbPort
        '
        Me.txbPort.Location = New System.Drawing.Point(354, 139)
        Me.txbPort.Name = "txbPort"
        Me.txbPort.Size = New System.Drawing.Size(138, 20)
        Me.txbPort.TabIndex = 20
        '
        'btnSettingsSet
        '
        Me.btnSettingsSet.Location = New System.Drawing.Point(412, 36)
        Me.btnSettingsSet.Name = "btnSettingsSet"
        Me.btnSettingsSet.Size = New System.Drawing.Size(93, 23)
        Me.btnSettingsSet.TabIndex = 0
        Me.btnSettingsSet.Text = "Set Config"
        Me.btnSettingsSet.UseVisualStyleBackColor = True
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(351, 123)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(26, 13)
        Me.Label17.TabIndex = 19
        Me.Label17.Text = "Port"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(10, 46)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(53, 13)
        Me.Label3.TabIndex = 1
        Me.Label3.Text = "Password"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(10, 123)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(33, 13)
        Me.Label13.TabIndex = 18
        Me.Label13.Text = "Mods"
        '
        'txbPassword
        '
        Me.txbPassword.Location = New System.Drawing.Point(13, 62)
        Me.txbPassword.Name = "txbPassword"
        Me.txbPassword.Size = New System.Drawing.Size(138, 20)
        Me.txbPassword.TabIndex = 2
        '
        'txbMods
        '
        Me.txbMods.Location = New System.Drawing.Point(13, 139)
        Me.txbMods.Name = "txbMods"
        Me.txbMods.Size = New System.Drawing.Size(318, 20)
        Me.txbMods.TabIndex = 17
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(10, 84)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(85, 13)
        Me.Label4.TabIndex = 3
        Me.Label4.Text = "Admin Password"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(207, 85)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(64, 13)
        Me.Label11.TabIndex = 16
        Me.Label11.Text = "Max Players"
        '
        'txbAdminPassword
        '
        Me.txbAdminPassword.Location = New System.Drawing.Point(13, 100)
        Me.txbAdminPassword.Name = "txbAdminPassword"
        Me.txbAdminPassword.Size = New System.Drawing.Size(138, 20)
        Me.txbAdminPassword.TabIndex = 4
        '
        'cbxMaxPlayers
        '
        Me.cbxMaxPlayers.FormattingEnabled = True
        Me.cbxMaxPlayers.Location = New System.Drawing.Point(210, 100)
        Me.cbxMaxPlayers.Name = "cbxMaxPlayers"
        Me.cbxMaxPlayers.Size = New System.Drawing.Size(121, 21)
        Me.cbxMaxPlayers.TabIndex = 15
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.btnAddMission)
        Me.GroupBox1.Controls.Add(Me.dgMissions)
        Me.GroupBox1.Controls.Add(Me.lblRefreshMissions)
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Controls.Add(Me.cbxParam2)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.cbxParam1)
        Me.GroupBox1.Controls.Add(Me.cbxMission)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.cbxMode)
        Me.GroupBox1.Location = New System.Drawing.Point(13, 165)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(488, 227)
        Me.GroupBox1.TabIndex = 8
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Mission"
        '
        'btnAddMission
        '
        Me.btnAddMission.Location = New System.Drawing.Point(310, 57)
        Me.btnAddMission.Name = "btnAddMission"
        Me.btnAddMission.Size = New System.Drawing.Size(75, 23)
        Me.btnAddMission.TabIndex = 22
        Me.btnAddMission.Text = "Add Mission"
        Me.btnAddMission.UseVisualStyleBackColor = True
        '
        'dgMissions
        '
        Me.dgMissions.AllowUserToAddRows = False
        Me.dgMissions.AllowUserToOrderColumns = True
        Me.dgMissions.AutoGenerateColumns = False
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgMissions.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.dgMissions.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgMissions.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.MissionNameDataGridViewTextBoxColumn, Me.Param1DataGridViewTextBoxColumn, Me.Param2DataGridViewTextBoxColumn, Me.DifficultyDataGridViewTextBoxColumn})
        Me.dgMissions.DataSource = Me.MissionsBindingSource
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgMissions.DefaultCellStyle = DataGridViewCellStyle2
        Me.dgMissions.Location = New System.Drawing.Point(6, 86)
        Me.dgMissions.MultiSelect = False
        Me.dgMissions.Name = "dgMissions"
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgMissions.RowHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.dgMissions.RowHeadersVisible = False
        Me.dgMissions.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.dgMissions.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgMissions.Size = New System.Drawing.Size(476, 135)
        Me.dgMissions.TabIndex = 21
        '
        'MissionNameDataGridViewTextBoxColumn
        '
        Me.MissionNameDataGridViewTextBoxColumn.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.MissionNameDataGridViewTextBoxColumn.DataPropertyName = "Mission Name"
        Me.MissionNameDataGridViewTextBoxColumn.HeaderText = "Mission Name"
        Me.MissionNameDataGridViewTextBoxColumn.Name = "MissionNameDataGridViewTextBoxColumn"
        '
        'Param1DataGridViewTextBoxColumn
        '
        Me.Param1DataGridViewTextBoxColumn.DataPropertyName = "Param 1"
        Me.Param1DataGridViewTextBoxColumn.HeaderText = "Param 1"
        Me.Param1DataGridViewTextBoxColumn.Name = "Param1DataGridViewTextBoxColumn"
        '
        'Param2DataGridViewTextBoxColumn
        '
        Me.Param2DataGridViewTextBoxColumn.DataPropertyName = "Param 2"
        Me.Param2DataGridViewTextBoxColumn.HeaderText = "Param 2"
        Me.Param2DataGridViewTextBoxColumn.Name = "Param2DataGridViewTextBoxColumn"
        '
        'DifficultyDataGridViewTextBoxColumn
        '
        Me.DifficultyDataGridViewTextBoxColumn.DataPropertyName = "Difficulty"
        Me.DifficultyDataGridViewTextBoxColumn.HeaderText = "Difficulty"
        Me.DifficultyDataGridViewTextBoxColumn.Name = "DifficultyDataGridViewTextBoxColumn"
        '
        'MissionsBindingSource
        '
        Me.MissionsBindingSource.DataMember = "Missions"
        Me.MissionsBindingSource.DataSource = Me.Missions
        '
        'Missions
        '
        Me.Missions.DataSetName = "Missions"
        Me.Missions.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'lblRefreshMissions
        '
        Me.lblRefreshMissions.BackColor = System.Drawing.Color.Gainsboro
        Me.lblRefreshMissions.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblRefreshMissions.Image = CType(resources.GetObject("lblRefreshMissions.Image"), System.Drawing.Image)
        Me.lblRefreshMissions.Location = New System.Drawing.Point(322, 19)
        Me.lblRefreshMissions.Name = "lblRefreshMissions"
        Me.lblRefreshMissions.Size = New System.Drawing.Size(21, 21)
        Me.lblRefreshMissions.TabIndex = 13
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(94, 43)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(64, 13)
        Me.Label7.TabIndex = 11
        Me.Label7.Text = "Parameter 2"
        '
        'cbxParam2
        '
        Me.cbxParam2.FormattingEnabled = True
        Me.cbxParam2.Location = New System.Drawing.Point(97, 59)
        Me.cbxParam2.Name = "cbxParam2"
        Me.cbxParam2.Size = New System.Drawing.Size(61, 21)
        Me.cbxParam2.TabIndex = 10
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(12, 43)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(64, 13)
        Me.Label6.TabIndex = 9
        Me.Label6.Text = "Parameter 1"
        '
        'cbxParam1
        '
        Me.cbxParam1.FormattingEnabled = True
        Me.cbxParam1.Location = New System.Drawing.Point(15, 59)
        Me.cbxParam1.Name = "cbxParam1"
        Me.cbxParam1.Size = New System.Drawing.Size(61, 21)
        Me.cbxParam1.TabIndex = 8
        '
        'cbxMission
        '
        Me.cbxMission.FormattingEnabled = True
        Me.cbxMission.Location = New System.Drawing.Point(15, 19)
        Me.cbxMission.Name = "cbxMission"
        Me.cbxMission.Size = New System.Drawing.Size(303, 21)
        Me.cbxMission.TabIndex = 7
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(180, 43)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(47, 13)
        Me.Label5.TabIndex = 6
        Me.Label5.Text = "Difficulty"
        '
        'cbxMode
        '
        Me.cbxMode.FormattingEnabled = True
        Me.cbxMode.Items.AddRange(New Object() {"Cadet", "Veteran"})
        Me.cbxMode.Location = New System.Drawing.Point(183, 58)
        Me.cbxMode.Name = "cbxMode"
        Me.cbxMode.Size = New System.Drawing.Size(121, 21)
        Me.cbxMode.TabIndex = 5
        '
        'cbxPersistent
        '
        Me.cbxPersistent.AutoSize = True
        Me.cbxPersistent.Location = New System.Drawing.Point(360, 100)
        Me.cbxPersistent.Name = "cbxPersistent"
        Me.cbxPersistent.Size = New System.Drawing.Size(72, 17)
        Me.cbxPersistent.TabIndex = 14
        Me.cbxPersistent.Text = "Persistent"
        Me.cbxPersistent.UseVisualStyleBackColor = True
        '
        'btnGetConfig
        '
        Me.btnGetConfig.Location = New System.Drawing.Point(412, 7)
        Me.btnGetConfig.Name = "btnGetConfig"
        Me.btnGetConfig.Size = New System.Drawing.Size(93, 23)
        Me.btnGetConfig.TabIndex = 9
        Me.btnGetConfig.Text = "Get Config"
        Me.btnGetConfig.UseVisualStyleBackColor = True
        '
        'txbMOTD
        '
        Me.txbMOTD.Location = New System.Drawing.Point(13, 412)
        Me.txbMOTD.Multiline = True
        Me.txbMOTD.Name = "txbMOTD"
        Me.txbMOTD.Size = New System.Drawing.Size(488, 81)
        Me.txbMOTD.TabIndex = 10
        Me.txbMOTD.WordWrap = False
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(10, 7)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(69, 13)
        Me.Label10.TabIndex = 12
        Me.Label10.Text = "Server Name"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(11, 395)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(102, 13)
        Me.Label9.TabIndex = 11
        Me.Label9.Text = "Message of the Day"
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Location = New System.Drawing.Point(3, 0)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(224, 13)
        Me.Label28.TabIndex = 22
        Me.Label28.Text = "You are not authorized to view this information"
        '
        'tabBanList
        '
        Me.tabBanList.Controls.Add(Me.pnlBanList)
        Me.tabBanList.Controls.Add(Me.Label27)
        Me.tabBanList.Location = New System.Drawing.Point(4, 22)
        Me.tabBanList.Name = "tabBanList"
        Me.tabBanList.Size = New System.Drawing.Size(527, 507)
        Me.tabBanList.TabIndex = 3
        Me.tabBanList.Text = "Ban List"
        Me.tabBanList.UseVisualStyleBackColor = True
        '
        'pnlBanList
        '
        Me.pnlBanList.Controls.Add(Me.GroupBox2)
        Me.pnlBanList.Controls.Add(Me.lbxBan)
        Me.pnlBanList.Controls.Add(Me.Label14)
        Me.pnlBanList.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlBanList.Location = New System.Drawing.Point(0, 0)
        Me.pnlBanList.Name = "pnlBanList"
        Me.pnlBanList.Size = New System.Drawing.Size(527, 507)
        Me.pnlBanList.TabIndex = 7
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.txbBanUser)
        Me.GroupBox2.Controls.Add(Me.Label15)
        Me.GroupBox2.Controls.Add(Me.btnBanUser)
        Me.GroupBox2.Location = New System.Drawing.Point(15, 3)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(439, 87)
        Me.GroupBox2.TabIndex = 6
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Add User to Ban List"
        '
        'txbBanUser
        '
        Me.txbBanUser.Location = New System.Drawing.Point(6, 19)
        Me.txbBanUser.MaxLength = 10
        Me.txbBanUser.Name = "txbBanUser"
        Me.txbBanUser.Size = New System.Drawing.Size(323, 20)
        Me.txbBanUser.TabIndex = 1
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.ForeColor = System.Drawing.SystemColors.GrayText
        Me.Label15.Location = New System.Drawing.Point(38, 46)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(382, 13)
        Me.Label15.TabIndex = 5
        Me.Label15.Text = "Type the users 8 digit ID into the box and click Ban Them to add them to the list"
        '
        'btnBanUser
        '
        Me.btnBanUser.Image = My.Resources.Resources.user_add
        Me.btnBanUser.Location = New System.Drawing.Point(335, 13)
        Me.btnBanUser.Name = "btnBanUser"
        Me.btnBanUser.Size = New System.Drawing.Size(85, 30)
        Me.btnBanUser.TabIndex = 2
        Me.btnBanUser.Text = "Ban Them"
        Me.btnBanUser.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnBanUser.UseVisualStyleBackColor = True
        '
        'lbxBan
        '
        Me.lbxBan.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lbxBan.ContextMenuStrip = Me.cmsBan
        Me.lbxBan.FormattingEnabled = True
        Me.lbxBan.Location = New System.Drawing.Point(9, 115)
        Me.lbxBan.Name = "lbxBan"
        Me.lbxBan.Size = New System.Drawing.Size(511, 381)
        Me.lbxBan.TabIndex = 0
        '
        'cmsBan
        '
        Me.cmsBan.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.RefreshListToolStripMenuItem, Me.UnbanUserToolStripMenuItem})
        Me.cmsBan.Name = "cmsBan"
        Me.cmsBan.Size = New System.Drawing.Size(136, 48)
        '
        'RefreshListToolStripMenuItem
        '
        Me.RefreshListToolStripMenuItem.Image = CType(resources.GetObject("RefreshListToolStripMenuItem.Image"), System.Drawing.Image)
        Me.RefreshListToolStripMenuItem.Name = "RefreshListToolStripMenuItem"
        Me.RefreshListToolStripMenuItem.Size = New System.Drawing.Size(135, 22)
        Me.RefreshListToolStripMenuItem.Text = "Refresh List"
        '
        'UnbanUserToolStripMenuItem
        '
        Me.UnbanUserToolStripMenuItem.Image = My.Resources.Resources.user_delete
        Me.UnbanUserToolStripMenuItem.Name = "UnbanUserToolStripMenuItem"
        Me.UnbanUserToolStripMenuItem.Size = New System.Drawing.Size(135, 22)
        Me.UnbanUserToolStripMenuItem.Text = "Unban User"
        '
        'Label14
        '
        Me.Label14.Image = My.Resources.Resources.user_edit
        Me.Label14.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label14.Location = New System.Drawing.Point(9, 89)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(194, 23)
        Me.Label14.TabIndex = 4
        Me.Label14.Text = "Edit Ban List (right click to refresh)"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(3, 0)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(224, 13)
        Me.Label27.TabIndex = 8
        Me.Label27.Text = "You are not authorized to view this information"
        '
        'tabSecurity
        '
        Me.tabSecurity.Controls.Add(Me.pnlSecurity)
        Me.tabSecurity.Controls.Add(Me.Label18)
        Me.tabSecurity.Location = New System.Drawing.Point(4, 22)
        Me.tabSecurity.Name = "tabSecurity"
        Me.tabSecurity.Size = New System.Drawing.Size(527, 507)
        Me.tabSecurity.TabIndex = 5
        Me.tabSecurity.Text = "Security"
        Me.tabSecurity.UseVisualStyleBackColor = True
        '
        'pnlSecurity
        '
        Me.pnlSecurity.Controls.Add(Me.Label26)
        Me.pnlSecurity.Controls.Add(Me.Label25)
        Me.pnlSecurity.Controls.Add(Me.GroupBox3)
        Me.pnlSecurity.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlSecurity.Location = New System.Drawing.Point(0, 0)
        Me.pnlSecurity.Name = "pnlSecurity"
        Me.pnlSecurity.Size = New System.Drawing.Size(527, 507)
        Me.pnlSecurity.TabIndex = 0
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(15, 336)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(227, 65)
        Me.Label26.TabIndex = 2
        Me.Label26.Text = "0. Viewer - View Only" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "1. Helper - Server" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "2. Banner - Server, Ban Lis" & _
            "t" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "3. Manager - Server, Missions, Config, Ba" & _
            "n List" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "4. Administrator - All Access"
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.Location = New System.Drawing.Point(9, 319)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(94, 13)
        Me.Label25.TabIndex = 1
        Me.Label25.Text = "Security Levels" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.btnResetPassword)
        Me.GroupBox3.Controls.Add(Me.btnDeleteUser)
        Me.GroupBox3.Controls.Add(Me.btnEditUser)
        Me.GroupBox3.Controls.Add(Me.Label23)
        Me.GroupBox3.Controls.Add(Me.Label22)
        Me.GroupBox3.Controls.Add(Me.Label21)
        Me.GroupBox3.Controls.Add(Me.Label20)
        Me.GroupBox3.Controls.Add(Me.Label19)
        Me.GroupBox3.Controls.Add(Me.dtpAdminTo)
        Me.GroupBox3.Controls.Add(Me.dtpAdminFrom)
        Me.GroupBox3.Controls.Add(Me.btnAddUser)
        Me.GroupBox3.Controls.Add(Me.cbxAdminLevel)
        Me.GroupBox3.Controls.Add(Me.txbUserPassword)
        Me.GroupBox3.Controls.Add(Me.txbUsername)
        Me.GroupBox3.Controls.Add(Me.dgvUsers)
        Me.GroupBox3.Location = New System.Drawing.Point(7, 3)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(520, 298)
        Me.GroupBox3.TabIndex = 0
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "User Management"
        '
        'btnResetPassword
        '
        Me.btnResetPassword.Image = My.Resources.Resources.textfield_key
        Me.btnResetPassword.Location = New System.Drawing.Point(213, 269)
        Me.btnResetPassword.Name = "btnResetPassword"
        Me.btnResetPassword.Size = New System.Drawing.Size(133, 23)
        Me.btnResetPassword.TabIndex = 14
        Me.btnResetPassword.Text = "Reset Password"
        Me.btnResetPassword.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnResetPassword.UseVisualStyleBackColor = True
        '
        'btnDeleteUser
        '
        Me.btnDeleteUser.Image = My.Resources.Resources.user_delete
        Me.btnDeleteUser.Location = New System.Drawing.Point(105, 269)
        Me.btnDeleteUser.Name = "btnDeleteUser"
        Me.btnDeleteUser.Size = New System.Drawing.Size(102, 23)
        Me.btnDeleteUser.TabIndex = 13
        Me.btnDeleteUser.Text = "Delete User"
        Me.btnDeleteUser.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnDeleteUser.UseVisualStyleBackColor = True
        '
        'btnEditUser
        '
        Me.btnEditUser.Image = My.Resources.Resources.user_edit
        Me.btnEditUser.Location = New System.Drawing.Point(12, 269)
        Me.btnEditUser.Name = "btnEditUser"
        Me.btnEditUser.Size = New System.Drawing.Size(87, 23)
        Me.btnEditUser.TabIndex = 12
        Me.btnEditUser.Text = "Edit User"
        Me.btnEditUser.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnEditUser.UseVisualStyleBackColor = True
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(302, 15)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(65, 13)
        Me.Label23.TabIndex = 11
        Me.Label23.Text = "Admin Level"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(154, 15)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(53, 13)
        Me.Label22.TabIndex = 10
        Me.Label22.Text = "Password"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(6, 15)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(55, 13)
        Me.Label21.TabIndex = 9
        Me.Label21.Text = "Username"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(278, 60)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(20, 13)
        Me.Label20.TabIndex = 8
        Me.Label20.Text = "To"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(9, 60)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(30, 13)
        Me.Label19.TabIndex = 7
        Me.Label19.Text = "From"
        '
        'dtpAdminTo
        '
        Me.dtpAdminTo.Location = New System.Drawing.Point(302, 57)
        Me.dtpAdminTo.Name = "dtpAdminTo"
        Me.dtpAdminTo.Size = New System.Drawing.Size(200, 20)
        Me.dtpAdminTo.TabIndex = 6
        Me.dtpAdminTo.Value = New Date(2099, 12, 31, 7, 15, 0, 0)
        '
        'dtpAdminFrom
        '
        Me.dtpAdminFrom.Location = New System.Drawing.Point(45, 57)
        Me.dtpAdminFrom.Name = "dtpAdminFrom"
        Me.dtpAdminFrom.Size = New System.Drawing.Size(200, 20)
        Me.dtpAdminFrom.TabIndex = 5
        Me.dtpAdminFrom.Value = New Date(2008, 1, 1, 7, 15, 0, 0)
        '
        'btnAddUser
        '
        Me.btnAddUser.Image = My.Resources.Resources.user_add
        Me.btnAddUser.Location = New System.Drawing.Point(429, 29)
        Me.btnAddUser.Name = "btnAddUser"
        Me.btnAddUser.Size = New System.Drawing.Size(75, 23)
        Me.btnAddUser.TabIndex = 4
        Me.btnAddUser.Text = "Add User"
        Me.btnAddUser.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnAddUser.UseVisualStyleBackColor = True
        '
        'cbxAdminLevel
        '
        Me.cbxAdminLevel.FormattingEnabled = True
        Me.cbxAdminLevel.Items.AddRange(New Object() {"Level 0 - View Only", "Level 1 - Helper", "Level 2 - Banner", "Level 3 - Manager", "Level 4 - Administrator"})
        Me.cbxAdminLevel.Location = New System.Drawing.Point(302, 30)
        Me.cbxAdminLevel.Name = "cbxAdminLevel"
        Me.cbxAdminLevel.Size = New System.Drawing.Size(121, 21)
        Me.cbxAdminLevel.TabIndex = 3
        '
        'txbUserPassword
        '
        Me.txbUserPassword.Location = New System.Drawing.Point(154, 31)
        Me.txbUserPassword.Name = "txbUserPassword"
        Me.txbUserPassword.Size = New System.Drawing.Size(142, 20)
        Me.txbUserPassword.TabIndex = 2
        '
        'txbUsername
        '
        Me.txbUsername.Location = New System.Drawing.Point(6, 31)
        Me.txbUsername.Name = "txbUsername"
        Me.txbUsername.Size = New System.Drawing.Size(142, 20)
        Me.txbUsername.TabIndex = 1
        '
        'dgvUsers
        '
        Me.dgvUsers.AllowUserToAddRows = False
        Me.dgvUsers.AllowUserToDeleteRows = False
        Me.dgvUsers.AllowUserToResizeRows = False
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle4.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvUsers.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle4
        Me.dgvUsers.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvUsers.ContextMenuStrip = Me.cmsUsers
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle5.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle5.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvUsers.DefaultCellStyle = DataGridViewCellStyle5
        Me.dgvUsers.Location = New System.Drawing.Point(6, 83)
        Me.dgvUsers.MultiSelect = False
        Me.dgvUsers.Name = "dgvUsers"
        Me.dgvUsers.ReadOnly = True
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle6.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle6.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle6.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle6.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle6.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvUsers.RowHeadersDefaultCellStyle = DataGridViewCellStyle6
        Me.dgvUsers.RowHeadersVisible = False
        Me.dgvUsers.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.dgvUsers.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvUsers.Size = New System.Drawing.Size(508, 184)
        Me.dgvUsers.TabIndex = 0
        Me.ToolTip1.SetToolTip(Me.dgvUsers, "Right click to see more options")
        '
        'cmsUsers
        '
        Me.cmsUsers.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsbRefresh})
        Me.cmsUsers.Name = "cmsUsers"
        Me.cmsUsers.Size = New System.Drawing.Size(114, 26)
        '
        'tsbRefresh
        '
        Me.tsbRefresh.Name = "tsbRefresh"
        Me.tsbRefresh.Size = New System.Drawing.Size(113, 22)
        Me.tsbRefresh.Text = "Refresh"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(3, 0)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(224, 13)
        Me.Label18.TabIndex = 1
        Me.Label18.Text = "You are not authorized to view this information"
        '
        'tabTodo
        '
        Me.tabTodo.Controls.Add(Me.lblTodo)
        Me.tabTodo.Location = New System.Drawing.Point(4, 22)
        Me.tabTodo.Name = "tabTodo"
        Me.tabTodo.Padding = New System.Windows.Forms.Padding(3)
        Me.tabTodo.Size = New System.Drawing.Size(527, 507)
        Me.tabTodo.TabIndex = 4
        Me.tabTodo.Text = "Todo List"
        Me.tabTodo.UseVisualStyleBackColor = True
        '
        'lblTodo
        '
        Me.lblTodo.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.lblTodo.Location = New System.Drawing.Point(7, 7)
        Me.lblTodo.Name = "lblTodo"
        Me.lblTodo.Size = New System.Drawing.Size(514, 497)
        Me.lblTodo.TabIndex = 0
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.Filter = "PBO Missions|*.pbo|All Files|*.*"
        Me.OpenFileDialog1.Title = "Select New Mission"
        '
        'tmrServerStatus
        '
        Me.tmrServerStatus.Interval = 2000
        '
        'bwpServerStatus
        '
        Me.bwpServerStatus.WorkerReportsProgress = True
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(8, 10)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(71, 13)
        Me.Label16.TabIndex = 2
        Me.Label16.Text = "Select Server"
        '
        'cbxServers
        '
        Me.cbxServers.FormattingEnabled = True
        Me.cbxServers.Location = New System.Drawing.Point(83, 6)
        Me.cbxServers.Name = "cbxServers"
        Me.cbxServers.Size = New System.Drawing.Size(201, 21)
        Me.cbxServers.TabIndex = 3
        '
        'tmrSlowMaintenance
        '
        Me.tmrSlowMaintenance.Interval = 60000
        '
        'btnEditServers
        '
        Me.btnEditServers.Image = My.Resources.Resources.server_edit
        Me.btnEditServers.Location = New System.Drawing.Point(371, 5)
        Me.btnEditServers.Name = "btnEditServers"
        Me.btnEditServers.Size = New System.Drawing.Size(99, 23)
        Me.btnEditServers.TabIndex = 5
        Me.btnEditServers.Text = "Edit Servers"
        Me.btnEditServers.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnEditServers.UseVisualStyleBackColor = True
        '
        'btnConnect
        '
        Me.btnConnect.Image = My.Resources.Resources.server_connect
        Me.btnConnect.Location = New System.Drawing.Point(290, 5)
        Me.btnConnect.Name = "btnConnect"
        Me.btnConnect.Size = New System.Drawing.Size(75, 23)
        Me.btnConnect.TabIndex = 4
        Me.btnConnect.Text = "Connect"
        Me.btnConnect.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnConnect.UseVisualStyleBackColor = True
        '
        'bwpTSServerStatus
        '
        Me.bwpTSServerStatus.WorkerReportsProgress = True
        '
        'bwpUploadFile
        '
        Me.bwpUploadFile.WorkerReportsProgress = True
        '
        'tabLogs
        '
        Me.tabLogs.Controls.Add(Me.cbxLogFiles)
        Me.tabLogs.Controls.Add(Me.btnRefreshLogs)
        Me.tabLogs.Controls.Add(Me.rtbLogData)
        Me.tabLogs.Location = New System.Drawing.Point(4, 22)
        Me.tabLogs.Name = "tabLogs"
        Me.tabLogs.Size = New System.Drawing.Size(535, 517)
        Me.tabLogs.TabIndex = 6
        Me.tabLogs.Text = "Logs"
        Me.tabLogs.UseVisualStyleBackColor = True
        '
        'cbxLogFiles
        '
        Me.cbxLogFiles.FormattingEnabled = True
        Me.cbxLogFiles.Items.AddRange(New Object() {"logfile.txt", "error.txt", "zalrovel_server.rpt", "ManagerLog.txt"})
        Me.cbxLogFiles.Location = New System.Drawing.Point(7, 6)
        Me.cbxLogFiles.Name = "cbxLogFiles"
        Me.cbxLogFiles.Size = New System.Drawing.Size(203, 21)
        Me.cbxLogFiles.TabIndex = 5
        '
        'btnRefreshLogs
        '
        Me.btnRefreshLogs.Location = New System.Drawing.Point(216, 4)
        Me.btnRefreshLogs.Name = "btnRefreshLogs"
        Me.btnRefreshLogs.Size = New System.Drawing.Size(75, 23)
        Me.btnRefreshLogs.TabIndex = 4
        Me.btnRefreshLogs.Text = "Refresh"
        Me.btnRefreshLogs.UseVisualStyleBackColor = True
        '
        'rtbLogData
        '
        Me.rtbLogData.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.rtbLogData.Location = New System.Drawing.Point(6, 32)
        Me.rtbLogData.Name = "rtbLogData"
        Me.rtbLogData.Size = New System.Drawing.Size(522, 481)
        Me.rtbLogData.TabIndex = 3
        Me.rtbLogData.Text = ""
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(559, 595)
        Me.Controls.Add(Me.btnEditServers)
        Me.Controls.Add(Me.btnConnect)
        Me.Controls.Add(Me.cbxServers)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.TabControl1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(565, 621)
        Me.Name = "Form1"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Northwind Squad Armed Assault Server Manager"
        Me.TabControl1.ResumeLayout(False)
        Me.tabServer.ResumeLayout(False)
        Me.pnlServer.ResumeLayout(False)
        Me.pnlServer.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabMissions.ResumeLayout(False)
        Me.tabMissions.PerformLayout()
        Me.pnlMissions.ResumeLayout(False)
        Me.pnlMissions.PerformLayout()
        Me.cmsMissions.ResumeLayout(False)
        Me.tabConfig.ResumeLayout(False)
        Me.tabConfig.PerformLayout()
        Me.pnlConfig.ResumeLayout(False)
        Me.pnlConfig.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.dgMissions, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MissionsBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Missions, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabBanList.ResumeLayout(False)
        Me.tabBanList.PerformLayout()
        Me.pnlBanList.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.cmsBan.ResumeLayout(False)
        Me.tabSecurity.ResumeLayout(False)
        Me.tabSecurity.PerformLayout()
        Me.pnlSecurity.ResumeLayout(False)
        Me.pnlSecurity.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        CType(Me.dgvUsers, System.ComponentModel.ISupportInitialize).EndInit()
        Me.cmsUsers.ResumeLayout(False)
        Me.tabTodo.ResumeLayout(False)
        Me.tabLogs.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
