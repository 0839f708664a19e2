<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.txbQryPort = New System.Windows.Forms.TextBox()
        Me.txbQryIP = New System.Windows.Forms.TextBox()
        Me.txbQryLog = New System.Windows.Forms.TextBox()
        Me.btnServerQuery = New System.Windows.Forms.Button()
        Me.bwpReceiveUDP = New System.ComponentModel.BackgroundWorker()
        Me.lblStatus = New System.Windows.Forms.Label()
        Me.tmrBWP = New System.Windows.Forms.Timer(Me.components)
        Me.btnReset = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'txbQryPort
        '
        Me.txbQryPort.Location = New System.Drawing.Point(165, 15)
        Me.txbQryPort.Name = "txbQryPort"
        Me.txbQryPort.Size = New System.Drawing.Size(100, 20)
        Me.txbQryPort.TabIndex = 24
        '
        'txbQryIP
        '
        Me.txbQryIP.Location = New System.Drawing.Point(20, 16)
        Me.txbQryIP.Name = "txbQryIP"
        Me.txbQryIP.Size = New System.Drawing.Size(139, 20)
        Me.txbQryIP.TabIndex = 23
        '
        'txbQryLog
        '
        Me.txbQryLog.Location = New System.Drawing.Point(20, 77)
        Me.txbQryLog.Multiline = True
        Me.txbQryLog.Name = "txbQryLog"
        Me.txbQryLog.Size = New System.Drawing.Size(245, 208)
        Me.txbQryLog.TabIndex = 22
        '
        'btnServerQuery
        '
        Me.btnServerQuery.Location = New System.Drawing.Point(20, 48)
        Me.btnServerQuery.Name = "btnServerQuery"
        Me.btnServerQuery.Size = New System.Drawing.Size(111, 23)
        Me.btnServerQuery.TabIndex = 21
        Me.btnServerQuery.Text = "Server Info"
        Me.btnServerQuery.UseVisualStyleBackColor = True
        '
        'bwpReceiveUDP
        '
        Me.bwpReceiveUDP.WorkerReportsProgress = True
        '
        'lblStatus
        '
        Me.lblStatus.AutoSize = True
        Me.lblStatus.Location = New System.Drawing.Point(215, 53)
        Me.lblStatus.Name = "lblStatus"
        Me.lblStatus.Size = New System.Drawing.Size(50, 13)
        Me.lblStatus.TabIndex = 25
        Me.lblStatus.Text = "STATUS"
        '
        'tmrBWP
        '
        Me.tmrBWP.Enabled = True
        '
        'btnReset
        '
        Me.btnReset.Location = New System.Drawing.Point(134, 48)
        Me.btnReset.Name = "btnReset"
        Me.btnReset.Size = New System.Drawing.Size(49, 23)
        Me.btnReset.TabIndex = 26
        Me.btnReset.Text = "Reset"
        Me.btnReset.UseVisualStyleBackColor = True
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(287, 303)
        Me.Controls.Add(Me.btnReset)
        Me.Controls.Add(Me.lblStatus)
        Me.Controls.Add(Me.txbQryPort)
        Me.Controls.Add(Me.txbQryIP)
        Me.Controls.Add(Me.txbQryLog)
        Me.Controls.Add(Me.btnServerQuery)
        Me.Name = "Form1"
        Me.Text = "Form1"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents txbQryPort As System.Windows.Forms.TextBox
    Friend WithEvents txbQryIP As System.Windows.Forms.TextBox
    Friend WithEvents txbQryLog As System.Windows.Forms.TextBox
    Friend WithEvents btnServerQuery As System.Windows.Forms.Button
    Friend WithEvents bwpReceiveUDP As System.ComponentModel.BackgroundWorker
    Friend WithEvents lblStatus As System.Windows.Forms.Label
    Friend WithEvents tmrBWP As System.Windows.Forms.Timer
    Friend WithEvents btnReset As System.Windows.Forms.Button

End Class
