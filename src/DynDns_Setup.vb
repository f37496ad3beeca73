' Edits the dynamic DNS settings (account, password, host name, log and wildcard flags) kept as
' strings under the current user's Histogram registry key, and shows the stored last IP and update
' date with a next update due 29 days later. default_value fills the form from the registry, the
' change handlers enable Save, and the Save handler writes the values back. A timer closes the
' form when it runs out, and every refresh, edit or save restarts it, so the form stays open only
' while it is in use.
Imports Microsoft.Win32

Public Class DynDns_Setup
    Sub New()
        ' Chiamata richiesta dalla finestra di progettazione.
        InitializeComponent()
        default_value()
    End Sub
    Sub default_value()
        Me.TX_Account.Text = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\VB and VBA Program Settings\Histogram", "DnsAccount", "")
        Me.TX_Password.Text = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\VB and VBA Program Settings\Histogram", "DnsPassword", "")
        Me.TX_HostName.Text = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\VB and VBA Program Settings\Histogram", "DnsHostName", "")
        Me.Lab_Last_IP_Update.Text = "Last IP Update = " & My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\VB and VBA Program Settings\Histogram", "DnsCurrentIP", "")
        Me.Lab_LastUpdate.Text = "Last Update = " & My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\VB and VBA Program Settings\Histogram", "DnsDateUpdate", "")
        Dim LastUpdateDate As DateTime
        ' "Last Update = " is 14 characters, so Mid from position 15 gives back the raw registry
        ' value, which must parse as a date for CDate.
        LastUpdateDate = CDate(Mid(Me.Lab_LastUpdate.Text, 15))
        Dim NextUpdateDate As DateTime
        ' A last update on the 1st of a 31-day month gives a next update on the 30th.
        NextUpdateDate = LastUpdateDate.AddDays(29)
        Me.Lab_NextUpdate.Text = "Next Update = " & NextUpdateDate
        Me.Ch_Log.Text = "Log active = " & My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\VB and VBA Program Settings\Histogram", "DnsLog", "")
        ' GetValue returns an Object and is compared to "Off" as text, so any other value, a
        ' missing one included, leaves the box checked.
        If My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\VB and VBA Program Settings\Histogram", "DnsLog", "") = "Off" Then
            Me.Ch_Log.Checked = False
        Else
            Me.Ch_Log.Checked = True
        End If
        Me.Ch_wilcard.Text = "Wildcard = " & My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\VB and VBA Program Settings\Histogram", "DnsWildcard", "")
        If My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\VB and VBA Program Settings\Histogram", "DnsWildcard", "") = "Off" Then
            Me.Ch_wilcard.Checked = False
        Else
            Me.Ch_wilcard.Checked = True
        End If
        ' Filling the text boxes and the check boxes raises their change events, which enable
        ' Save, so it is turned off again here.
        Me.BT_Save.Enabled = False
    End Sub

    ''' <summary>
    ''' The timer is restarted before the form is reloaded from the registry, which throws away any
    ''' unsaved edits.
    ''' </summary>
    Private Sub BT_Refresh_Click(sender As System.Object, e As System.EventArgs) Handles BT_Refresh.Click
        timer_restart()
        default_value()
    End Sub

    Private Sub BT_UP_DynDns_Exit_Click(sender As System.Object, e As System.EventArgs) Handles BT_UP_DynDns_Exit.Click
        ' The close timer is stopped here as well as in its Tick handler, so both ways out of the
        ' form leave it disabled.
        Timer_Close_SynDns_setup.Enabled = False
        Me.Close()
    End Sub


    Private Sub Timer_Close_SynDns_setup_Tick(sender As System.Object, e As System.EventArgs) Handles Timer_Close_SynDns_setup.Tick
        ' Disabling the timer on its first tick makes the tick close the form only once.
        Timer_Close_SynDns_setup.Enabled = False
        Me.Close()
    End Sub


    Private Sub TX_Account_TextChanged(sender As System.Object, e As System.EventArgs) Handles TX_Account.TextChanged
        timer_restart()
        BT_Save.Enabled = True
    End Sub

    Private Sub TX_Password_TextChanged(sender As System.Object, e As System.EventArgs) Handles TX_Password.TextChanged
        timer_restart()
        BT_Save.Enabled = True
    End Sub
    Private Sub TX_HostName_TextChanged(sender As System.Object, e As System.EventArgs) Handles TX_HostName.TextChanged
        timer_restart()
        BT_Save.Enabled = True
    End Sub

    ''' <summary>
    ''' The label is rebuilt from the Checked state, so it shows On or Off even when the stored
    ''' value was something else.
    ''' </summary>
    Private Sub Ch_wilcard_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles Ch_wilcard.CheckedChanged
        If Me.Ch_wilcard.Checked = True Then
            Me.Ch_wilcard.Text = "Wildcard = On"
        Else
            Me.Ch_wilcard.Text = "Wildcard = Off"
        End If
        timer_restart()
        BT_Save.Enabled = True
    End Sub

    Private Sub Ch_Log_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles Ch_Log.CheckedChanged
        If Me.Ch_Log.Checked = True Then
            Me.Ch_Log.Text = "Log active = On"
        Else
            Me.Ch_Log.Text = "Log active = Off"
        End If
        timer_restart()
        BT_Save.Enabled = True
    End Sub

    Private Sub BT_Account_Save_Click(sender As System.Object, e As System.EventArgs) Handles BT_Save.Click
        Dim Keysoftware As RegistryKey
        ' CreateSubKey opens the key if it exists and creates it otherwise, under the same path
        ' default_value reads from.
        Keysoftware = Registry.CurrentUser.CreateSubKey("Software\VB and VBA Program Settings\Histogram")
        Keysoftware.SetValue("DnsAccount", Me.TX_Account.Text)
        Keysoftware.SetValue("DnsPassword", TX_Password.Text)
        Keysoftware.SetValue("DnsHostName", TX_HostName.Text)
        BT_Save.Enabled = False
        ' Each flag is stored as the exact text "On" or "Off", matching the "Off" test in
        ' default_value.
        If Me.Ch_Log.Checked = False Then
            Keysoftware.SetValue("DnsLog", "Off")
        Else
            Keysoftware.SetValue("DnsLog", "On")
        End If
        If Me.Ch_wilcard.Checked = False Then
            Keysoftware.SetValue("DnsWildcard", "Off")
        Else
            Keysoftware.SetValue("DnsWildcard", "On")
        End If
        Keysoftware.Close()
        timer_restart()
    End Sub

    ''' <summary>
    ''' Stop followed by Start resets the countdown, so the form closes only after a full interval
    ''' with no activity.
    ''' </summary>
    Sub Timer_restart()
        Timer_Close_SynDns_setup.Stop()
        Timer_Close_SynDns_setup.Start()
    End Sub
End Class
