<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DynDns_Setup
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DynDns_Setup))
        Me.BT_UP_DynDns_Exit = New System.Windows.Forms.Button()
        Me.TX_Account = New System.Windows.Forms.TextBox()
        Me.BT_Save = New System.Windows.Forms.Button()
        Me.Lab_account = New System.Windows.Forms.Label()
        Me.BT_Refresh = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TX_Password = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.TX_HostName = New System.Windows.Forms.TextBox()
        Me.Ch_wilcard = New System.Windows.Forms.CheckBox()
        Me.Lab_Last_IP_Update = New System.Windows.Forms.Label()
        Me.Lab_LastUpdate = New System.Windows.Forms.Label()
        Me.Ch_Log = New System.Windows.Forms.CheckBox()
        Me.Lab_NextUpdate = New System.Windows.Forms.Label()
        Me.Timer_Close_SynDns_setup = New System.Windows.Forms.Timer(Me.components)
        Me.SuspendLayout()
        '
        'BT_UP_DynDns_Exit
        '
        Me.BT_UP_DynDns_Exit.Location = New System.Drawing.Point(168, 214)
        Me.BT_UP_DynDns_Exit.Name = "BT_UP_DynDns_Exit"
        Me.BT_UP_DynDns_Exit.Size = New System.Drawing.Size(75, 23)
        Me.BT_UP_DynDns_Exit.TabIndex = 0
        Me.BT_UP_DynDns_Exit.Text = "Exit"
        Me.BT_UP_DynDns_Exit.UseVisualStyleBackColor = True
        '
        'TX_Account
        '
        Me.TX_Account.Location = New System.Drawing.Point(12, 25)
        Me.TX_Account.Name = "TX_Account"
        Me.TX_Account.Size = New System.Drawing.Size(231, 20)
        Me.TX_Account.TabIndex = 1
        '
        'BT_Save
        '
        Me.BT_Save.Enabled = False
        Me.BT_Save.Location = New System.Drawing.Point(93, 214)
        Me.BT_Save.Name = "BT_Save"
        Me.BT_Save.Size = New System.Drawing.Size(69, 23)
        Me.BT_Save.TabIndex = 2
        Me.BT_Save.Text = "Save"
        Me.BT_Save.UseVisualStyleBackColor = True
        '
        'Lab_account
        '
        Me.Lab_account.AutoSize = True
        Me.Lab_account.Location = New System.Drawing.Point(12, 9)
        Me.Lab_account.Name = "Lab_account"
        Me.Lab_account.Size = New System.Drawing.Size(47, 13)
        Me.Lab_account.TabIndex = 3
        Me.Lab_account.Text = "Account"
        '
        'BT_Refresh
        '
        Me.BT_Refresh.Location = New System.Drawing.Point(12, 214)
        Me.BT_Refresh.Name = "BT_Refresh"
        Me.BT_Refresh.Size = New System.Drawing.Size(75, 23)
        Me.BT_Refresh.TabIndex = 4
        Me.BT_Refresh.Text = "Refresh Value"
        Me.BT_Refresh.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 48)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(53, 13)
        Me.Label1.TabIndex = 7
        Me.Label1.Text = "Password"
        '
        'TX_Password
        '
        Me.TX_Password.Location = New System.Drawing.Point(12, 64)
        Me.TX_Password.Name = "TX_Password"
        Me.TX_Password.Size = New System.Drawing.Size(231, 20)
        Me.TX_Password.TabIndex = 5
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(12, 86)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(60, 13)
        Me.Label2.TabIndex = 10
        Me.Label2.Text = "Host Name"
        '
        'TX_HostName
        '
        Me.TX_HostName.Location = New System.Drawing.Point(12, 102)
        Me.TX_HostName.Name = "TX_HostName"
        Me.TX_HostName.Size = New System.Drawing.Size(231, 20)
        Me.TX_HostName.TabIndex = 8
        '
        'Ch_wilcard
        '
        Me.Ch_wilcard.AutoSize = True
        Me.Ch_wilcard.Location = New System.Drawing.Point(12, 128)
        Me.Ch_wilcard.Name = "Ch_wilcard"
        Me.Ch_wilcard.Size = New System.Drawing.Size(80, 17)
        Me.Ch_wilcard.TabIndex = 11
        Me.Ch_wilcard.Text = "Wildcard = "
        Me.Ch_wilcard.UseVisualStyleBackColor = True
        '
        'Lab_Last_IP_Update
        '
        Me.Lab_Last_IP_Update.AutoSize = True
        Me.Lab_Last_IP_Update.Location = New System.Drawing.Point(9, 165)
        Me.Lab_Last_IP_Update.Name = "Lab_Last_IP_Update"
        Me.Lab_Last_IP_Update.Size = New System.Drawing.Size(87, 13)
        Me.Lab_Last_IP_Update.TabIndex = 12
        Me.Lab_Last_IP_Update.Text = "Last IP Update ="
        '
        'Lab_LastUpdate
        '
        Me.Lab_LastUpdate.AutoSize = True
        Me.Lab_LastUpdate.Location = New System.Drawing.Point(9, 180)
        Me.Lab_LastUpdate.Name = "Lab_LastUpdate"
        Me.Lab_LastUpdate.Size = New System.Drawing.Size(74, 13)
        Me.Lab_LastUpdate.TabIndex = 13
        Me.Lab_LastUpdate.Text = "Last Update ="
        '
        'Ch_Log
        '
        Me.Ch_Log.AutoSize = True
        Me.Ch_Log.Location = New System.Drawing.Point(12, 145)
        Me.Ch_Log.Name = "Ch_Log"
        Me.Ch_Log.Size = New System.Drawing.Size(88, 17)
        Me.Ch_Log.TabIndex = 14
        Me.Ch_Log.Text = "Log active = "
        Me.Ch_Log.UseVisualStyleBackColor = True
        '
        'Lab_NextUpdate
        '
        Me.Lab_NextUpdate.AutoSize = True
        Me.Lab_NextUpdate.Location = New System.Drawing.Point(9, 195)
        Me.Lab_NextUpdate.Name = "Lab_NextUpdate"
        Me.Lab_NextUpdate.Size = New System.Drawing.Size(76, 13)
        Me.Lab_NextUpdate.TabIndex = 15
        Me.Lab_NextUpdate.Text = "Next Update ="
        '
        'Timer_Close_SynDns_setup
        '
        Me.Timer_Close_SynDns_setup.Interval = 120000
        '
        'DynDns_Setup
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.ClientSize = New System.Drawing.Size(256, 245)
        Me.ControlBox = False
        Me.Controls.Add(Me.Lab_NextUpdate)
        Me.Controls.Add(Me.Ch_Log)
        Me.Controls.Add(Me.Lab_LastUpdate)
        Me.Controls.Add(Me.Lab_Last_IP_Update)
        Me.Controls.Add(Me.Ch_wilcard)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.TX_HostName)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.TX_Password)
        Me.Controls.Add(Me.BT_Refresh)
        Me.Controls.Add(Me.Lab_account)
        Me.Controls.Add(Me.BT_Save)
        Me.Controls.Add(Me.TX_Account)
        Me.Controls.Add(Me.BT_UP_DynDns_Exit)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "DynDns_Setup"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "DynDns Setup Window"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents BT_UP_DynDns_Exit As System.Windows.Forms.Button
    Friend WithEvents TX_Account As System.Windows.Forms.TextBox
    Friend WithEvents BT_Save As System.Windows.Forms.Button
    Friend WithEvents Lab_account As System.Windows.Forms.Label
    Friend WithEvents BT_Refresh As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents TX_Password As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents TX_HostName As System.Windows.Forms.TextBox
    Friend WithEvents Ch_wilcard As System.Windows.Forms.CheckBox
    Friend WithEvents Lab_Last_IP_Update As System.Windows.Forms.Label
    Friend WithEvents Lab_LastUpdate As System.Windows.Forms.Label
    Friend WithEvents Ch_Log As System.Windows.Forms.CheckBox
    Friend WithEvents Lab_NextUpdate As System.Windows.Forms.Label
    Friend WithEvents Timer_Close_SynDns_setup As System.Windows.Forms.Timer
End Class
