<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmEditUser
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

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txbUsername = New System.Windows.Forms.TextBox()
        Me.cbxAdminLevel = New System.Windows.Forms.ComboBox()
        Me.dtpAdminFrom = New System.Windows.Forms.DateTimePicker()
        Me.dtpAdminTo = New System.Windows.Forms.DateTimePicker()
        Me.btnOK = New System.Windows.Forms.Button()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 15)
        Me.Label1.Name = "Label1"
        Me.Label1.Text = "Username"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(12, 42)
        Me.Label2.Name = "Label2"
        Me.Label2.Text = "Admin Level"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(12, 69)
        Me.Label3.Name = "Label3"
        Me.Label3.Text = "From"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(12, 96)
        Me.Label4.Name = "Label4"
        Me.Label4.Text = "To"
        '
        'txbUsername
        '
        Me.txbUsername.Location = New System.Drawing.Point(90, 12)
        Me.txbUsername.Name = "txbUsername"
        Me.txbUsername.Size = New System.Drawing.Size(180, 20)
        Me.txbUsername.TabIndex = 0
        '
        'cbxAdminLevel
        '
        Me.cbxAdminLevel.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbxAdminLevel.Items.AddRange(New Object() {"Level 0 - View Only", "Level 1 - Helper", "Level 2 - Banner", "Level 3 - Manager", "Level 4 - Administrator"})
        Me.cbxAdminLevel.Location = New System.Drawing.Point(90, 39)
        Me.cbxAdminLevel.Name = "cbxAdminLevel"
        Me.cbxAdminLevel.Size = New System.Drawing.Size(180, 21)
        Me.cbxAdminLevel.TabIndex = 1
        '
        'dtpAdminFrom
        '
        Me.dtpAdminFrom.Location = New System.Drawing.Point(90, 66)
        Me.dtpAdminFrom.Name = "dtpAdminFrom"
        Me.dtpAdminFrom.Size = New System.Drawing.Size(180, 20)
        Me.dtpAdminFrom.TabIndex = 2
        '
        'dtpAdminTo
        '
        Me.dtpAdminTo.Location = New System.Drawing.Point(90, 93)
        Me.dtpAdminTo.Name = "dtpAdminTo"
        Me.dtpAdminTo.Size = New System.Drawing.Size(180, 20)
        Me.dtpAdminTo.TabIndex = 3
        '
        'btnOK
        '
        Me.btnOK.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnOK.Location = New System.Drawing.Point(114, 124)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(75, 23)
        Me.btnOK.TabIndex = 4
        Me.btnOK.Text = "OK"
        Me.btnOK.UseVisualStyleBackColor = True
        '
        'btnCancel
        '
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Location = New System.Drawing.Point(195, 124)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 23)
        Me.btnCancel.TabIndex = 5
        Me.btnCancel.Text = "Cancel"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'frmEditUser
        '
        Me.AcceptButton = Me.btnOK
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(284, 159)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.Label1, Me.Label2, Me.Label3, Me.Label4, Me.txbUsername, Me.cbxAdminLevel, Me.dtpAdminFrom, Me.dtpAdminTo, Me.btnOK, Me.btnCancel})
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Name = "frmEditUser"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Edit User"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txbUsername As System.Windows.Forms.TextBox
    Friend WithEvents cbxAdminLevel As System.Windows.Forms.ComboBox
    Friend WithEvents dtpAdminFrom As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtpAdminTo As System.Windows.Forms.DateTimePicker
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
End Class
