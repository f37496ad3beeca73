Imports Microsoft.Win32

Partial Public Class Histogram
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Saves first, then lets the threshold box be edited only while its checkbox is ticked.
    ''' </summary>
    Private Sub danger1_enable_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles danger1_enable.CheckedChanged
        save_setup_enable()
        If danger1_enable.Checked = True Then
            danger1_value.Enabled = True
        End If
        If danger1_enable.Checked = False Then
            danger1_value.Enabled = False
        End If
    End Sub
    Private Sub danger2_enable_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles danger2_enable.CheckedChanged
        save_setup_enable()
        If danger2_enable.Checked = True Then
            danger2_value.Enabled = True
        End If
        If danger2_enable.Checked = False Then
            danger2_value.Enabled = False
        End If
    End Sub
    Private Sub danger3_enable_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles danger3_enable.CheckedChanged
        save_setup_enable()
        If danger3_enable.Checked = True Then
            danger3_value.Enabled = True
        End If
        If danger3_enable.Checked = False Then
            danger3_value.Enabled = False
        End If
    End Sub
    Private Sub danger4_enable_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles danger4_enable.CheckedChanged
        save_setup_enable()
        If danger4_enable.Checked = True Then
            danger4_value.Enabled = True
        End If
        If danger4_enable.Checked = False Then
            danger4_value.Enabled = False
        End If
    End Sub
    Private Sub Alarm1_enable_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Alarm1_enable.CheckedChanged
        save_setup_enable()
        If Alarm1_enable.Checked = True Then
            Alarm1_value.Enabled = True
        End If
        If Alarm1_enable.Checked = False Then
            Alarm1_value.Enabled = False
        End If
    End Sub
    Private Sub Alarm2_enable_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Alarm2_enable.CheckedChanged
        save_setup_enable()
        If Alarm2_enable.Checked = True Then
            Alarm2_value.Enabled = True
        End If
        If Alarm2_enable.Checked = False Then
            Alarm2_value.Enabled = False
        End If
    End Sub
    Private Sub Alarm3_enable_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Alarm3_enable.CheckedChanged
        save_setup_enable()
        If Alarm3_enable.Checked = True Then
            Alarm3_value.Enabled = True
        End If
        If Alarm3_enable.Checked = False Then
            Alarm3_value.Enabled = False
        End If
    End Sub
    Private Sub Alarm4_enable_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Alarm4_enable.CheckedChanged
        save_setup_enable()
        If Alarm4_enable.Checked = True Then
            Alarm4_value.Enabled = True
        End If
        If Alarm4_enable.Checked = False Then
            Alarm4_value.Enabled = False
        End If
    End Sub
    Private Sub danger1_value_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles danger1_value.ValueChanged
        ' The danger thresholds keep a strictly ascending order with a gap of at least 1. All
        ' clamping and saving is skipped while alarme_value_controle is False.
        If alarme_value_controle = True Then
            If danger1_value.Value >= danger2_value.Value Then
                danger1_value.Value = danger2_value.Value - 1
            End If
            save_setup_enable()
        End If
    End Sub
    Private Sub danger2_value_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles danger2_value.ValueChanged
        If alarme_value_controle = True Then
            If danger2_value.Value >= danger3_value.Value Then
                danger2_value.Value = danger3_value.Value - 1
            End If
            If danger2_value.Value <= danger1_value.Value Then
                danger2_value.Value = danger1_value.Value + 1
            End If
            save_setup_enable()
        End If
    End Sub
    Private Sub danger3_value_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles danger3_value.ValueChanged
        If alarme_value_controle = True Then
            If danger3_value.Value >= danger4_value.Value Then
                danger3_value.Value = danger4_value.Value - 1
            End If
            If danger3_value.Value <= danger2_value.Value Then
                danger3_value.Value = danger2_value.Value + 1
            End If
            save_setup_enable()
        End If
    End Sub
    Private Sub danger4_value_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles danger4_value.ValueChanged
        If alarme_value_controle = True Then
            If danger4_value.Value <= danger3_value.Value Then
                danger4_value.Value = danger3_value.Value + 1
            End If
            save_setup_enable()
        End If
    End Sub
    Private Sub Alarm1_value_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Alarm1_value.ValueChanged
        If alarme_value_controle = True Then
            If Alarm1_value.Value >= Alarm2_value.Value Then
                ' Keeps Alarm1 below Alarm2 with a 50-unit gap. Example: with Alarm2 at 300,
                ' setting Alarm1 to 320 gives 250. Writing Value raises ValueChanged again, and
                ' the second pass finds the order kept and stops. The result must stay within the
                ' control's Minimum, or the NumericUpDown setter throws.
                Alarm1_value.Value = Alarm2_value.Value - 50
            End If
            save_setup_enable()
        End If
    End Sub
    Private Sub Alarm2_value_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Alarm2_value.ValueChanged
        If alarme_value_controle = True Then
            If Alarm2_value.Value >= Alarm3_value.Value Then
                Alarm2_value.Value = Alarm3_value.Value - 50
            End If
            ' The lower bound is checked last. When Alarm1 and Alarm3 are too close for both gaps,
            ' Alarm2 ends 50 above Alarm1.
            If Alarm2_value.Value <= Alarm1_value.Value Then
                Alarm2_value.Value = Alarm1_value.Value + 50
            End If
            save_setup_enable()
        End If
    End Sub
    Private Sub Alarm3_value_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Alarm3_value.ValueChanged
        If alarme_value_controle = True Then
            If Alarm3_value.Value >= Alarm4_value.Value Then
                Alarm3_value.Value = Alarm4_value.Value - 50
            End If
            If Alarm3_value.Value <= Alarm2_value.Value Then
                Alarm3_value.Value = Alarm2_value.Value + 50
            End If
            save_setup_enable()
        End If
    End Sub
    Private Sub Alarm4_value_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Alarm4_value.ValueChanged
        If alarme_value_controle = True Then
            If Alarm4_value.Value <= Alarm3_value.Value Then
                Alarm4_value.Value = Alarm3_value.Value + 50
            End If
            save_setup_enable()
        End If
    End Sub

    ''' <summary>
    ''' Compares the published version with this program's version and opens New_version_form only
    ''' when the published one is newer. A reply without the expected prefix changes nothing.
    ''' </summary>
    Public Sub check_new_version()

        Dim hInternet, hSession, lReturn, longrc As Integer
        Dim buffer As String
        Dim new_version As String
        Dim int_new_version, int_version As Integer

        buffer = Space(5000)
        hSession = InternetOpen(scUserAgent, INTERNET_OPEN_TYPE_DIRECT, vbNullString, vbNullString, 0&)
        hInternet = InternetOpenUrl(hSession, "http://updates.example/Detecteur3/Antenna/HPversion.htm", vbNullString, 0, INTERNET_FLAG_RELOAD, 0)
        lReturn = InternetReadFile(hInternet, buffer, 5000, longrc)
        lReturn = InternetCloseHandle(hInternet)
        lReturn = InternetCloseHandle(hSession)
        ' The page must start with this exact prefix, case ignored, and the version is the 8
        ' characters after it. Only the first 5000 bytes from a single read are examined.
        If Mid(buffer, 1, 26).ToUpper = "<body>Current HP version: ".ToUpper Then
            new_version = Mid(buffer, 27, 8)
            ' Version text is read as three two-digit fields at positions 1, 4 and 7, and the
            ' separator characters are ignored. Example: "03.12.07" gives 31207, so a later
            ' version compares higher as an integer.
            int_new_version = Val(Mid(new_version, 1, 2)) * 10000 + Val(Mid(new_version, 4, 2)) * 100 + Val(Mid(new_version, 7, 2))
            int_version = Val(Mid(version, 1, 2)) * 10000 + Val(Mid(version, 4, 2)) * 100 + Val(Mid(version, 7, 2))
            Me.Show()
            Me.Update()
            If int_new_version > int_version Then
                New_version_form.LAB_2.Text = new_version
                New_version_form.Show()
            End If
        Else
            new_version = "* nothing *"
        End If

    End Sub

    Private Sub Check_IP_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Check_IP.Click
        check_ip_action()
    End Sub

    Public Sub check_ip_action()

        Dim ipactual, ipold As String
        Dim exist As Boolean

        Txt_ip_status.Text = "IP check in progress"
        Txt_ip_status.Refresh()

        ipactual = ""
        ipold = ""
        IP_ask(ipactual)
        ' ip_now.txt is missing on the first run. ipold then stays "", and the first good IP
        ' counts as a change.
        exist = My.Computer.FileSystem.FileExists("ip_now.txt")
        If exist Then
            FileOpen(1, "ip_now.txt", OpenMode.Input)
            Input(1, ipold)
            FileClose(1)
            ' The file line is the 15-character padded IP followed by " at " and a date. Keeping
            ' 15 characters makes it comparable with the padded value that IP_ask returns.
            ipold = Mid(ipold, 1, 15)
        End If
        ' A failed lookup yields "*no connection*", which is never written to ip_now.txt. It
        ' therefore always takes this branch and is logged when IP_log is ticked, while the file
        ' keeps the last good IP for the next comparison.
        If ipold <> ipactual Then
            If IP_log.Checked = True Then
                FileOpen(1, "ip_histo.log", OpenMode.Append)
                PrintLine(1, ipactual & " at " & Now.ToString("dd/MM/yyyy HH:mm"))
                FileClose(1)
            End If
            ' Only a resolved IP is written to ip_now.txt and passed on to upload and mail.
            If ipactual <> "*no connection*" Then
                FileOpen(1, "ip_now.txt", OpenMode.Output)
                PrintLine(1, ipactual & " at " & Now.ToString("dd/MM/yyyy HH:mm"))
                FileClose(1)
                If IP_ftp.Checked = True Then
                    IP_ftp_action()
                End If
                ' No mail is sent for an address beginning with "255.255".
                If IP_Mail.Checked = True And Mid(ipactual, 1, 7) <> "255.255" Then
                    IP_Mail_send(ipactual)
                End If
                Txt_ip_status.Text = "IP change at " & Now.ToString("HH:mm:ss") & ", new IP is now = " & ipactual
                Txt_ip_status.Refresh()
            Else
                Txt_ip_status.Text = "No internet connection at " & Now.ToString("HH:mm:ss") & ", cannot resolve IP !!!"
                Txt_ip_status.Refresh()
            End If
        Else
            Txt_ip_status.Text = "IP check at " & Now.ToString("HH:mm:ss") & ", no change IP = " & ipactual
            Txt_ip_status.Refresh()
        End If

        ' Runs on every check, whether the IP changed or not. Update_DynDns_Kernal decides itself
        ' whether a request is due.
        If IP_Update_DynDns.Checked = True And ipactual <> "*no connection*" Then
            Update_DynDns_Kernal()
        End If

    End Sub

#Region "Win_API Internet   WININET.dll "
    '-------------------------------------------------------
    '-------------------------------------------------------
    '-------------------------------------------------------  IP_ask
    Public Sub IP_ask(ByRef ipactual As String)
        Dim hInternet, hSession, lReturn, longrc, lPos, lPos2 As Integer
        Dim buffer As String
        Dim i, j As Integer

        buffer = Space(5000)
        hSession = InternetOpen(scUserAgent, INTERNET_OPEN_TYPE_DIRECT, vbNullString, vbNullString, 0&)
        hInternet = InternetOpenUrl(hSession, sURL, vbNullString, 0, INTERNET_FLAG_RELOAD, 0)
        lReturn = InternetReadFile(hInternet, buffer, 5000, longrc)
        lReturn = InternetCloseHandle(hInternet)
        lReturn = InternetCloseHandle(hSession)
        ipactual = "*no connection*"
        ' Any reply without this exact prefix leaves the result as "*no connection*".
        lPos = InStr(1, buffer, "<html><head><title>Current IP Check</title></head><body>Current IP Address:", vbTextCompare)
        If lPos <> 0 Then
            lPos2 = InStr(lPos, buffer, "</body></html>", vbTextCompare)
            lPos = lPos + Len("<html><head><title>Current IP Check</title></head><body>Current IP Address:")
            lPos2 = lPos2 - lPos
            ipactual = Mid(buffer, lPos, lPos2)
            ' Drops the single character that follows the colon of the prefix.
            ipactual = Mid(ipactual, 2)
            ipactual = ipactual + "                 "
            ' Padding and then cutting to 15 characters gives a fixed width, the length of the
            ' longest dotted quad. The comparison with ip_now.txt relies on that width.
            ipactual = Mid(ipactual, 1, 15)
            IP_range4.Text = ""
            IP_range3.Text = ""
            IP_range2.Text = ""
            IP_range1.Text = ""
            For i = 1 To 15
                If Mid(ipactual, i, 1) = "." Then
                    j = j + 1
                Else
                    If j = 0 And Mid(ipactual, i, 1) <> " " Then
                        IP_range4.Text = IP_range4.Text & Mid(ipactual, i, 1)
                    End If
                    If j = 1 And Mid(ipactual, i, 1) <> " " Then
                        IP_range3.Text = IP_range3.Text & Mid(ipactual, i, 1)
                    End If
                    If j = 2 And Mid(ipactual, i, 1) <> " " Then
                        IP_range2.Text = IP_range2.Text & Mid(ipactual, i, 1)
                    End If
                    If j = 3 And Mid(ipactual, i, 1) <> " " Then
                        IP_range1.Text = IP_range1.Text & Mid(ipactual, i, 1)
                    End If
                End If
            Next
        Else
            ' These values mark a failed lookup in the boxes, while ipactual holds "*no
            ' connection*".
            IP_range4.Text = "255"
            IP_range3.Text = "255"
            IP_range2.Text = "255"
            IP_range1.Text = "255"
        End If
    End Sub

    Private Sub Update_DynDns_Kernal()
        '-------------------------------------------------------
        '-------------------------------------------------------
        '-------------------------------------------------------  Update_DynDns_Kernal
        Dim hInternet, hSession, lReturn, longrc As Integer
        Dim buffer, currentIP, DnsAccount, DnsPassword, DnsHostName, DnsCurrentIP, DnsWildcard, DnsLog, url_call As String
        Dim date_update, date_now, date_next_update, date_must_update As Date
        Dim reg As RegistryKey
        Dim get_ddns, time_lock As Integer

        buffer = Space(5000)
        url_call = ""
        ' CreateSubKey makes sure the key exists and gives the writable handle used by SetValue
        ' below. Missing values read back as "".
        reg = Registry.CurrentUser.CreateSubKey("Software\VB and VBA Program Settings\Histogram")
        DnsAccount = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\VB and VBA Program Settings\Histogram", "DnsAccount", "")
        DnsPassword = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\VB and VBA Program Settings\Histogram", "DnsPassword", "")
        DnsHostName = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\VB and VBA Program Settings\Histogram", "DnsHostName", "")
        DnsCurrentIP = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\VB and VBA Program Settings\Histogram", "DnsCurrentIP", "")
        date_update = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\VB and VBA Program Settings\Histogram", "DnsDateUpdate", "")
        DnsWildcard = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\VB and VBA Program Settings\Histogram", "DnsWildcard", "")
        DnsLog = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\VB and VBA Program Settings\Histogram", "DnsLog", "")
        ' The two dates drive the update rule: the same IP is refreshed only 29 days after the
        ' last successful update, and a new IP is sent only once an hour has passed since that
        ' update. Example: last success at 10:00 and the IP changes at 10:20, so the update is
        ' held until after 11:00.
        date_next_update = date_update.AddDays(29)
        date_must_update = date_update.AddHours(1)
        date_now = Now()
        get_ddns = 0
        time_lock = 0
        ' The IP sent is rebuilt from the four boxes that IP_ask fills, so IP_ask must have run
        ' first.
        currentIP = IP_range4.Text & "." & IP_range3.Text & "." & IP_range2.Text & "." & IP_range1.Text
        DnsCurrentIP = DnsCurrentIP.Trim(" "c)
        DnsAccount = DnsAccount.Trim(" "c)
        DnsPassword = DnsPassword.Trim(" "c)
        DnsHostName = DnsHostName.Trim(" "c)
        DnsWildcard = DnsWildcard.Trim(" "c)
        DnsLog = DnsLog.Trim(" "c)
        currentIP = currentIP.Trim(" "c)

        url_call = "https://" & DnsAccount & ":" & DnsPassword & "@members.dyndns.org/nic/update?system=dyndns" & "&hostname=" & DnsHostName & "&myip=" & currentIP & "&wildcard=" & DnsWildcard
        '    *****************************
        '    * If IP actual = current_ip_ddns then
        '    If Date.Now > Date.AddDays(29), we update
        '
        '    * If IP actual <> current_ip_ddns then
        '    If Date.Now > Date.AddHours(1), we update
        If currentIP <> DnsCurrentIP Then
            If date_now > date_must_update Then
                get_ddns = 1
            Else
                time_lock = 1
                Txt_ip_status.Text = "ERROR: IP updated to dynDns lesser than one hour ago, server DynDns will be ready at " & date_must_update.ToString("HH:mm:ss")
                Txt_ip_status.Refresh()
            End If
        Else
            If date_now > date_next_update Then
                get_ddns = 2
            End If
        End If

        If get_ddns <> 0 Then
            hSession = InternetOpen(scUserAgent, INTERNET_OPEN_TYPE_DIRECT, vbNullString, vbNullString, 0)
            hInternet = InternetOpenUrl(hSession, url_call, vbNullString, 0, INTERNET_FLAG_RELOAD, 0)
            lReturn = InternetReadFile(hInternet, buffer, 5000, longrc)
            lReturn = InternetCloseHandle(hInternet)
            lReturn = InternetCloseHandle(hSession)


            ' Replies are matched by their leading word. Only "good" and "nochg" store the IP and
            ' date, so only they restart both timers. Any other reply leaves the registry
            ' unchanged, and a later check tries again.
            If Mid(buffer, 1, 4) = "good" Then
                reg.SetValue("DnsCurrentIP", currentIP)
                reg.SetValue("DnsDateUpdate", date_now)
                If get_ddns = 1 Then
                    Txt_ip_status.Text = "GOOD: Update of the DynDns server OK with IP=" & currentIP & " at " & date_now.ToString("HH:mm:ss")
                    Txt_ip_status.Refresh()
                Else
                    Txt_ip_status.Text = "GOOD: Refresh of the DynDns server OK with IP=" & currentIP & "at " & date_now.ToString("HH:mm:ss")
                    Txt_ip_status.Refresh()
                End If
            End If
            If Mid(buffer, 1, 5) = "nochg" Then
                reg.SetValue("DnsCurrentIP", currentIP)
                reg.SetValue("DnsDateUpdate", date_now)
                Txt_ip_status.Text = "WARNING: The update changed no settings, and is considered as abusive from IP=" & currentIP & " at " & date_now.ToString("HH:mm:ss")
                Txt_ip_status.Refresh()
            End If
            If Mid(buffer, 1, 7) = "badauth" Then
                Txt_ip_status.Text = "WARNING: The user name or password is wrong at " & date_now.ToString("HH:mm:ss")
                Txt_ip_status.Refresh()
            End If
            If Mid(buffer, 1, 7) = "notfqdn" Then
                Txt_ip_status.Text = "WARNING: The specified hostname is not a fully-qualified domain name at " & date_now.ToString("HH:mm:ss")
                Txt_ip_status.Refresh()
            End If
            If Mid(buffer, 1, 6) = "nohost" Then
                Txt_ip_status.Text = "WARNING: The specified hostname does not exist in this user account at " & date_now.ToString("HH:mm:ss")
                Txt_ip_status.Refresh()
            End If
            If Mid(buffer, 1, 5) = "abuse" Then
                Txt_ip_status.Text = "WARNING: The specified hostname is blocked for update abuse at " & date_now.ToString("HH:mm:ss")
                Txt_ip_status.Refresh()
            End If
            If Mid(buffer, 1, 6) = "dnserr" Then
                Txt_ip_status.Text = "WARNING: DNS error encountered at " & date_now.ToString("HH:mm:ss")
                Txt_ip_status.Refresh()
            End If
            If Mid(buffer, 1, 3) = "911" Then
                Txt_ip_status.Text = "WARNING: There is a problem or scheduled maintenance on DynDns side at " & date_now.ToString("HH:mm:ss")
                Txt_ip_status.Refresh()
            End If
        End If
        ' A log line is written only when a request was sent or held back by the one-hour lock,
        ' and only if DnsLog reads exactly "On" after trimming.
        If DnsLog = "On" And (get_ddns <> 0 Or time_lock <> 0) Then
            FileOpen(1, "ip_DynDns.log", OpenMode.Append)
            PrintLine(1, Txt_ip_status.Text & " " & date_now.ToString("dd/MM/yyyy"))
            FileClose(1)
        End If

    End Sub

#End Region

End Class
