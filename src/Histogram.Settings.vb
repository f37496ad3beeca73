Partial Public Class Histogram
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The start: sizes the arrays as reset_all walks them, prepares the picture and the palette,
    ''' reads the settings back, then restores the IP, the registry, the FTP scripts, the records
    ''' and the picked day. The ValueChanged clamps of the alarm values stay off until the settings
    ''' are in.
    ''' </summary>
    Private Sub Histogram_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim i As Integer
        maintenant = Now
        ReDim histo(235), histo_db_av(235), histo_db_max(235), histo_db_min(235)
        ReDim suite(143), suite_db_av(143), suite_db_max(143), suite_db_min(143)
        ReDim nb_hit_strike_120day(121), nb_hit_10min_120day(121), nb_hit_dbmax_120day(121), nb_hit_dbmin_120day(121)
        ReDim nb_strike_yesterday(18)
        ReDim maximum_120days_value_display(4)
        ReDim heure(143)
        ' Slot i starts at hour i \ 6 and minute 10 * (i Mod 6): slot 87 is "14H30".
        For i = 0 To 143
            heure(i) = Format(i \ 6, "00") & "H" & Format((i Mod 6) * 10, "00")
        Next

        picture8 = New Bitmap(557, 557)
        Picture.Image = picture8
        g = Graphics.FromImage(picture8)
        custom_palet = New Bitmap(GetType(Histogram).Assembly.GetManifestResourceStream("custom_palet.png"))

        version = Format(My.Application.Info.Version.Major, "00") & "." & Format(My.Application.Info.Version.Minor, "00") & "." & Format(My.Application.Info.Version.Build, "00")
        txt_version2.Text = "Version " & version
        machine_name = My.Computer.Name
        MyCulture = Globalization.CultureInfo.CurrentCulture
        CultureDate = MyCulture.DateTimeFormat.ShortDatePattern

        alarme_value_controle = False
        load_setup()

        last_ip_exist()
        Registry_checkout()
        push_his_txt_exist()
        load_histogram_hit()
        ' Picking today runs check_file_exist.
        Date_selection.Value = Today
        check_new_version()
        alarme_value_controle = True
        ' The IP is checked at these minutes of each hour when IP_checkHours is on.
        IP_Check_min30 = "30"
        IP_Check_min60 = "00"
        If Shedul_ON_startup.Checked Then schedule_on(True)
    End Sub

    ''' <summary>
    ''' Any change of a setting makes the four Save Settings buttons available.
    ''' </summary>
    Sub save_setup_enable()
        save_setup_buttons(True)
    End Sub

    Sub save_setup_buttons(ByVal enabled As Boolean)
        bt_save_setup1.Enabled = enabled
        bt_save_setup2.Enabled = enabled
        bt_save_setup3.Enabled = enabled
        bt_save_setup4.Enabled = enabled
    End Sub

    Private Sub Task_setting_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Schedul_ftp.CheckedChanged, Shedul_ON_startup.CheckedChanged, Spectrum_Archive.CheckedChanged, Spectrum_sun.CheckedChanged
        save_setup_enable()
    End Sub

    ''' <summary>
    ''' The check boxes and values kept as settings, each stored under its own name in the section
    ''' named after its tab.
    ''' </summary>
    Function setup_boxes() As CheckBox()
        Return New CheckBox() {Day_Light, Today_gradiant, Days60_gradiant, draw_db_max, draw_db_av, draw_db_min, Save_Archive, Save_Archive_year, Generate_120days, _
            Schedul_ftp, Shedul_ON_startup, Spectrum_Archive, Spectrum_sun, Archive_FTP_onoff, Archive_Generate_blank, Archive_ftp_file_with_spectrogram, _
            Alarm_10min0, Alarm_10min0_File, Alarm_10min0_reboot, Alarm_batch, Keyboard_Bl, Alarm1_enable, Alarm2_enable, Alarm3_enable, Alarm4_enable, _
            danger1_enable, danger2_enable, danger3_enable, danger4_enable, _
            IP_checkHours, IP_log, IP_ftp, IP_histogram, IP_Mail, IP_Update_DynDns}
    End Function

    Function setup_values() As NumericUpDown()
        Return New NumericUpDown() {Alarm1_value, Alarm2_value, Alarm3_value, Alarm4_value, danger1_value, danger2_value, danger3_value, danger4_value}
    End Function

    Function setup_texts() As Control()
        Return New Control() {Location_latitude, Location_longitude, Offset_UT, Bt_schedul_interval}
    End Function

    ''' <summary>
    ''' The tab that holds a control names its section: Setup, Task, Alarm or IP.
    ''' </summary>
    Function setup_section(ByVal item As Control) As String
        Do Until TypeOf item Is TabPage
            item = item.Parent
        Loop
        Return item.Text
    End Function

    Private Sub bt_save_setup_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_save_setup1.Click, bt_save_setup2.Click, bt_save_setup3.Click, bt_save_setup4.Click
        For Each box As CheckBox In setup_boxes()
            SaveSetting("Histogram", setup_section(box), box.Name, box.Checked.ToString)
        Next
        For Each value As NumericUpDown In setup_values()
            SaveSetting("Histogram", setup_section(value), value.Name, value.Value.ToString)
        Next
        For Each item As Control In setup_texts()
            SaveSetting("Histogram", setup_section(item), item.Name, item.Text)
        Next
        SaveSetting("Histogram", "Setup", "path_data", path_data)
        SaveSetting("Histogram", "Setup", "path_histo", path_histo)
        SaveSetting("Histogram", "Setup", "path_archive", path_archive)
        save_setup_buttons(False)
    End Sub

    ''' <summary>
    ''' Reads the settings back. A first start gets a real location (Geneva) and the working folder
    ''' for the three paths; the other settings keep the window's own values.
    ''' </summary>
    Sub load_setup()
        For Each box As CheckBox In setup_boxes()
            box.Checked = CBool(GetSetting("Histogram", setup_section(box), box.Name, box.Checked.ToString))
        Next
        For Each value As NumericUpDown In setup_values()
            value.Value = CDec(Val(GetSetting("Histogram", setup_section(value), value.Name, value.Value.ToString)))
        Next
        Location_latitude.Text = "46.204391"
        Location_longitude.Text = "6.143158"
        Offset_UT.Text = "1"
        For Each item As Control In setup_texts()
            item.Text = GetSetting("Histogram", setup_section(item), item.Name, item.Text)
        Next
        path_data = GetSetting("Histogram", "Setup", "path_data", CurDir())
        path_histo = GetSetting("Histogram", "Setup", "path_histo", CurDir())
        path_archive = GetSetting("Histogram", "Setup", "path_archive", CurDir())
        save_setup_buttons(False)
    End Sub

    ''' <summary>
    ''' Takes the picked day, clears the previous day's data and looks for the day's files and the
    ''' day before's: LR's yyyyMMdd.csv in path_data and this program's yyyyMMddN.his in path_histo.
    ''' File_name holds the day in its first 8 characters and the .his name from character 19.
    ''' </summary>
    Sub check_file_exist()
        ' The designer's date comes before the start has sized the arrays.
        If suite Is Nothing Then Exit Sub
        calendrier = Date_selection.Value
        bt_reset_action()
        Dim day_name As String = calendrier.ToString("yyyyMMdd")
        Dim yesterday_name As String = calendrier.AddDays(-1).ToString("yyyyMMdd")
        flag_File_LR.Checked = My.Computer.FileSystem.FileExists(path_data & "\" & day_name & ".csv")
        flag_file_LR_yesterday.Checked = My.Computer.FileSystem.FileExists(path_data & "\" & yesterday_name & ".csv")
        flag_file_histo.Checked = My.Computer.FileSystem.FileExists(path_histo & "\" & day_name & "N.his")
        flag_file_histo_yesterday.Checked = My.Computer.FileSystem.FileExists(path_histo & "\" & yesterday_name & "N.his")
        bt_Load_Data.Enabled = flag_File_LR.Checked
        bt_Load_Histo.Enabled = flag_file_histo.Checked
        Bt_Low.Enabled = True
        Bt_High.Enabled = True
        File_name.Text = day_name & ".csv ---> " & day_name & "N.his"
    End Sub

    ''' <summary>
    ''' Shows the day -UpDown_120days.Value days before calendrier for the kind Display_120day
    ''' selects (1 strikes, 2 busiest ten minutes, 3 strongest signal, 4 weakest signal), and that
    ''' kind's record in the max boxes.
    ''' </summary>
    Sub update_display_120day()
        ' The designer's value comes before the start has sized the arrays.
        If nb_hit_strike_120day Is Nothing Then Exit Sub
        Dim a As Integer = -UpDown_120days.Value
        Dim entry As String
        TextBox_120days_date.Text = calendrier.AddDays(-a).ToString("dd/MM/yyyy")
        If Display_120day = 1 Then
            TextBox_120days_time.Text = ""
            TextBox_120days_value.Text = nb_hit_strike_120day(a)
        Else
            ' These entries read "00H00 value": the time at columns 1 to 5, the value from 7.
            entry = Choose(Display_120day - 1, nb_hit_10min_120day(a), nb_hit_dbmax_120day(a), nb_hit_dbmin_120day(a))
            TextBox_120days_time.Text = Mid(entry, 1, 5)
            TextBox_120days_value.Text = Trim(Mid(entry, 7))
        End If
        TextBox_120days_date_max.Text = Mid(maximum_120days_value_display(Display_120day), 1, 10)
        TextBox_120days_time_max.Text = Mid(maximum_120days_value_display(Display_120day), 12, 5)
        TextBox_120days_value_max.Text = Mid(maximum_120days_value_display(Display_120day), 18)
    End Sub

    Private Sub Lab_Update_DynDns_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        DynDns_Setup.Show()
    End Sub

    ''' <summary>
    ''' Sends ip_now.txt with the script push_ip.txt.
    ''' </summary>
    Sub IP_ftp_action()
        Shell("ftp.exe -s:push_ip.txt", AppWinStyle.NormalFocus, True, 10000)
    End Sub

    ''' <summary>
    ''' Mails the new IP with the lines of histogram_mail.txt: SMTP server, port, sender and
    ''' recipient. Nothing is sent when the file is missing.
    ''' </summary>
    Sub IP_Mail_send(ByVal ip As String)
        Dim server, port, mail_from, mail_to As String
        server = "" : port = "" : mail_from = "" : mail_to = ""
        If Not My.Computer.FileSystem.FileExists("histogram_mail.txt") Then Exit Sub
        FileOpen(1, "histogram_mail.txt", OpenMode.Input)
        Input(1, server)
        Input(1, port)
        Input(1, mail_from)
        Input(1, mail_to)
        FileClose(1)
        Try
            Dim smtp As New System.Net.Mail.SmtpClient(server, Val(port))
            smtp.Send(mail_from, mail_to, "Histogram: new IP " & Trim(ip), "The IP of " & machine_name & " is now " & Trim(ip) & " since " & Now.ToString("dd/MM/yyyy HH:mm"))
        Catch ex As Exception
            Txt_ip_status.Text = "Mail not sent: " & ex.Message
        End Try
    End Sub

    ''' <summary>
    ''' Asks Windows to restart at once.
    ''' </summary>
    Sub reboot_pc()
        Shell("shutdown.exe -r -t 0", AppWinStyle.Hide)
    End Sub

    ''' <summary>
    ''' Writes the IP into the four last pixels of the bottom row, which the drawing leaves black:
    ''' pixel k holds octet k (IP_range4 first) as red = octet Xor &amp;H5A, green = &amp;HA5 and blue
    ''' = 255 - octet, so red Xor &amp;H5A gives the octet back.
    ''' </summary>
    Sub IP_crypte_picture()
        Dim octets() As String = {IP_range4.Text, IP_range3.Text, IP_range2.Text, IP_range1.Text}
        Dim k, octet As Integer
        For k = 0 To 3
            octet = Val(octets(k)) And 255
            picture8.SetPixel(553 + k, 556, Color.FromArgb(255, octet Xor &H5A, &HA5, 255 - octet))
        Next
    End Sub

End Class
