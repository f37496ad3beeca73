''' <summary>
''' The start, the day picker, the settings, the alarm thresholds, the records, the FTP scripts, the
''' keyboard alarm and the IP check without a web server.
''' </summary>
Public Class StartTests

    Private Declare Function GetKeyState Lib "user32.dll" (ByVal iVirtualKey As Integer) As Short

    Private Shared ReadOnly day As New Date(2026, 12, 10)

    <Fact>
    Public Sub Start_shows_the_window_with_its_settings()
        Run(Sub()
                Dim folder As String = New_folder()
                SaveSetting("Histogram", "Setup", "Location_latitude", "45.5")
                Dim form As Histogram = Start()
                Assert.True(form.Visible)
                Assert.Equal("45.5", form.Location_latitude.Text)
                Assert.Equal(Today.ToString("yyyyMMdd") & ".csv ---> " & Today.ToString("yyyyMMdd") & "N.his", form.File_name.Text)
                Assert.Matches("^Version \d\d\.\d\d\.\d\d$", form.txt_version2.Text)
                Assert.True(File.Exists("push_his.txt"))
                Assert.False(form.bt_save_setup1.Enabled)
                form.Close()
            End Sub)
    End Sub

    <Fact>
    Public Sub First_start_has_a_real_place_and_existing_folders()
        Run(Sub()
                Dim folder As String = New_folder()
                Dim form As Histogram = Start()
                Assert.Equal("46.204391", form.Location_latitude.Text)
                Assert.Equal(Color.White, form.Location_longitude.BackColor)
                Assert.Equal(Color.White, form.Offset_UT.BackColor)
                form.Close()
            End Sub)
    End Sub

    <Fact>
    Public Sub Picking_a_day_sets_the_flags_and_the_file_name()
        Run(Sub()
                Dim folder As String = New_folder()
                Write_LR(folder, day.AddDays(-1), "10:00:00,-50")
                File.WriteAllText(Path.Combine(folder, day.ToString("yyyyMMdd") & "N.his"), "")
                Dim form As Histogram = Start()
                form.Date_selection.Value = day
                Assert.False(form.flag_File_LR.Checked)
                Assert.True(form.flag_file_LR_yesterday.Checked)
                Assert.True(form.flag_file_histo.Checked)
                Assert.False(form.flag_file_histo_yesterday.Checked)
                Assert.False(form.bt_Load_Data.Enabled)
                Assert.True(form.bt_Load_Histo.Enabled)
                Assert.True(form.Bt_Low.Enabled)
                Assert.Equal("20261210", Mid(form.File_name.Text, 1, 8))
                Assert.Equal("20261210N.his", Mid(form.File_name.Text, 19))
                form.Close()
            End Sub)
    End Sub

    <Fact>
    Public Sub Settings_come_back_after_a_save_and_a_new_start()
        Run(Sub()
                Dim folder As String = New_folder()
                Dim form As Histogram = Start()
                form.Location_latitude.Text = "12.5"
                form.IP_log.Checked = True
                form.Alarm1_value.Value = 700
                Assert.True(form.bt_save_setup2.Enabled)
                Click(form, form.bt_save_setup2)
                Assert.False(form.bt_save_setup4.Enabled)
                form.Close()
                form = Start()
                Assert.Equal("12.5", form.Location_latitude.Text)
                Assert.True(form.IP_log.Checked)
                Assert.Equal(700D, form.Alarm1_value.Value)
                Assert.False(form.bt_save_setup1.Enabled)
                form.Close()
            End Sub)
    End Sub

    <Fact>
    Public Sub Alarm_and_danger_values_keep_their_order()
        Run(Sub()
                Dim folder As String = New_folder()
                Dim form As Histogram = Start()
                form.Alarm4_value.Value = 1000
                Assert.Equal(form.Alarm3_value.Value + 50, form.Alarm4_value.Value)
                Assert.True(form.bt_save_setup3.Enabled)
                form.danger1_value.Value = 60
                Assert.Equal(form.danger2_value.Value - 1, form.danger1_value.Value)
                form.danger4_value.Value = 70
                Assert.Equal(form.danger3_value.Value + 1, form.danger4_value.Value)
                form.Alarm2_value.Value = 2000
                Assert.Equal(form.Alarm3_value.Value - 50, form.Alarm2_value.Value)
                form.Close()
            End Sub)
    End Sub

    <Fact>
    Public Sub Hit_records_are_saved_and_read_back()
        Run(Sub()
                Dim folder As String = New_folder()
                Write_LR(folder, day, "10:00:00,-50", "10:01:00,-40", "10:02:00,-30")
                Write_LR(folder, day.AddDays(2), "11:00:00,-60")
                Dim form As Histogram = Start()
                Load_LR(form, day)
                Click(form, form.bt_save_data)
                form.Close()
                form = Start()
                Load_LR(form, day.AddDays(2))
                Assert.Equal("10/12/2026", form.Hit_1day_date.Text)
                Assert.Equal("3", form.Hit_1day_value.Text)
                Assert.Equal("3", form.Hit_10min_value.Text)
                form.Close()
            End Sub)
    End Sub

    <Fact>
    Public Sub The_archive_pictures_land_in_the_archive_folder()
        Run(Sub()
                Dim folder As String = New_folder()
                Write_LR(folder, day, "10:00:00,-50")
                Dim form As Histogram = Start()
                form.Save_Archive.Checked = True
                form.Save_Archive_year.Checked = False
                Load_LR(form, day)
                Click(form, form.save_picture)
                Assert.True(File.Exists(Path.Combine(folder, "1210_his.png")))
                form.Save_Archive_year.Checked = True
                Click(form, form.bt_save_data)
                Assert.True(File.Exists(Path.Combine(folder, "20261210_his.png")))
                form.Close()
            End Sub)
    End Sub

    <Fact>
    Public Sub Gen_FTP_File_writes_the_twelve_scripts_with_the_archive_folder()
        Run(Sub()
                Dim folder As String = New_folder()
                Dim form As Histogram = Start()
                form.Save_Archive_year.Checked = False
                Click(form, form.Archive_Generate_FTP_File_Histo)
                For month As Integer = 1 To 12
                    Assert.True(File.Exists("push_m" & month & ".txt"))
                Next
                Dim lines() As String = File.ReadAllLines("push_m3.txt")
                Assert.Equal("Open ftp.server.com", lines(0))
                Assert.Contains("send " & folder & "\0305_his.png", lines)
                Assert.False(File.Exists(Path.Combine(folder, "AAA.AAA")))
                form.Close()
            End Sub)
    End Sub

    <Fact>
    Public Sub A_keyboard_alarm_tick_flips_the_lock_key()
        Run(Sub()
                Dim folder As String = New_folder()
                Dim form As Histogram = Start()
                form.Keyboard_Bl.Checked = True
                Dim before As Long = GetKeyState(Keys.CapsLock) And 1
                Tick(form.Timer_AL_quantity)
                Assert.Equal(before Xor 1, GetKeyState(Keys.CapsLock) And 1)
                form.Close()
            End Sub)
    End Sub

    <Fact>
    Public Sub Without_a_web_setting_an_IP_check_ends_in_no_connection()
        Run(Sub()
                Dim folder As String = New_folder()
                Dim web As String = Environment.GetEnvironmentVariable("HISTOGRAM_WEB")
                Environment.SetEnvironmentVariable("HISTOGRAM_WEB", Nothing)
                Try
                    Dim form As Histogram = Start()
                    form.IP_log.Checked = True
                    Click(form, form.Check_IP)
                    Assert.StartsWith("No internet connection", form.Txt_ip_status.Text)
                    Assert.StartsWith("*no connection*", File.ReadAllText("ip_histo.log"))
                    Assert.False(File.Exists("ip_now.txt"))
                    form.Close()
                Finally
                    Environment.SetEnvironmentVariable("HISTOGRAM_WEB", web)
                End Try
            End Sub)
    End Sub

End Class
