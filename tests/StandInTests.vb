''' <summary>
''' The program's jobs that reach the stand-ins of stubs/: the web (IP check, DynDns, new version),
''' the FTP server, the mail server, the sound card and the restart.
''' </summary>
Public Class StandInTests

    Private Shared ReadOnly standins As String = Environment.GetEnvironmentVariable("HISTOGRAM_STANDINS")
    Private Const registry_home As String = "HKEY_CURRENT_USER\Software\VB and VBA Program Settings\Histogram"

    Private Shared Function Received(ByVal name As String) As String
        Dim found() As String = Directory.GetFiles(Path.Combine(standins, "ftp"), name, SearchOption.AllDirectories)
        Return If(found.Length = 0, Nothing, found(0))
    End Function

    Private Shared Sub Wait_for(ByVal ready As Func(Of Boolean))
        For count As Integer = 1 To 100
            If ready() Then Return
            Threading.Thread.Sleep(100)
            Application.DoEvents()
        Next
    End Sub

    <Fact>
    Public Sub An_IP_check_writes_the_IP_logs_it_and_sends_it_then_finds_no_change()
        Run(Sub()
                Dim folder As String = New_folder()
                Dim form As Histogram = Start()
                form.IP_log.Checked = True
                form.IP_ftp.Checked = True
                Click(form, form.Check_IP)
                Assert.StartsWith("127.0.0.1", File.ReadAllText("ip_now.txt"))
                Assert.StartsWith("127.0.0.1", File.ReadAllText("ip_histo.log"))
                Assert.Equal(File.ReadAllText("ip_now.txt"), File.ReadAllText(Received("ip_now.txt")))
                Assert.Equal("127", form.IP_range4.Text)
                Click(form, form.Check_IP)
                Assert.StartsWith("IP check at ", form.Txt_ip_status.Text)
                Assert.EndsWith("no change IP = 127.0.0.1      ", form.Txt_ip_status.Text)
                form.Close()
            End Sub)
    End Sub

    <Fact>
    Public Sub A_DynDns_update_stores_the_IP_and_a_second_within_the_hour_is_held()
        Run(Sub()
                Dim folder As String = New_folder()
                Dim form As Histogram = Start()
                Registry.SetValue(registry_home, "DnsCurrentIP", "0.0.0.0")
                Registry.SetValue(registry_home, "DnsDateUpdate", Now.AddHours(-2).ToString())
                form.IP_Update_DynDns.Checked = True
                Click(form, form.Check_IP)
                Assert.StartsWith("GOOD: Update of the DynDns server OK with IP=127.0.0.1", form.Txt_ip_status.Text)
                Assert.Equal("127.0.0.1", Registry.GetValue(registry_home, "DnsCurrentIP", ""))
                Assert.True(Now - CDate(Registry.GetValue(registry_home, "DnsDateUpdate", "")) < TimeSpan.FromMinutes(5))
                Registry.SetValue(registry_home, "DnsCurrentIP", "0.0.0.0")
                Click(form, form.Check_IP)
                Assert.StartsWith("ERROR: IP updated to dynDns lesser than one hour ago", form.Txt_ip_status.Text)
                Assert.Equal("0.0.0.0", Registry.GetValue(registry_home, "DnsCurrentIP", ""))
                form.Close()
            End Sub)
    End Sub

    <Fact>
    Public Sub A_wrong_DynDns_password_is_told_and_logged_and_leaves_the_registry_alone()
        Run(Sub()
                Dim folder As String = New_folder()
                Dim form As Histogram = Start()
                Registry.SetValue(registry_home, "DnsCurrentIP", "0.0.0.0")
                Registry.SetValue(registry_home, "DnsPassword", "wrong")
                Registry.SetValue(registry_home, "DnsLog", "On")
                Dim last_update As String = Now.AddHours(-2).ToString()
                Registry.SetValue(registry_home, "DnsDateUpdate", last_update)
                form.IP_Update_DynDns.Checked = True
                Click(form, form.Check_IP)
                Assert.Equal("0.0.0.0", Registry.GetValue(registry_home, "DnsCurrentIP", ""))
                Assert.Equal(last_update, Registry.GetValue(registry_home, "DnsDateUpdate", ""))
                Assert.StartsWith("WARNING: The user name or password is wrong", form.Txt_ip_status.Text)
                Assert.StartsWith("WARNING: The user name or password is wrong", File.ReadAllText("ip_DynDns.log"))
                form.Close()
            End Sub)
    End Sub

    <Fact>
    Public Sub The_mail_on_an_IP_change_arrives()
        Run(Sub()
                Dim folder As String = New_folder()
                Dim smtp() As String = Environment.GetEnvironmentVariable("HISTOGRAM_SMTP").Split(":"c)
                Dim recipient As String = "watch-" & Guid.NewGuid().ToString("N") & "@example.org"
                File.WriteAllLines("histogram_mail.txt", {smtp(0), smtp(1), "histogram@example.org", recipient})
                Dim form As Histogram = Start()
                form.IP_Mail.Checked = True
                Click(form, form.Check_IP)
                Dim mail_log As String = Path.Combine(standins, "mail.log")
                Wait_for(Function() File.ReadAllText(mail_log).Contains(recipient))
                Dim log As String = File.ReadAllText(mail_log)
                Assert.Contains(recipient, log)
                Assert.Contains("is now 127.0.0.1", log.Substring(log.IndexOf(recipient)))
                form.Close()
            End Sub)
    End Sub

    <Fact>
    Public Sub FTP_now_and_a_month_button_put_the_files_on_the_FTP_server()
        Run(Sub()
                Dim folder As String = New_folder()
                Dim form As Histogram = Start()
                Dim name As String = "picture8.png"
                Call New Bitmap(30, 30).Save(name, Imaging.ImageFormat.Png)
                Click(form, form.Bt_FTP_Now)
                Assert.Equal(File.ReadAllBytes(name), File.ReadAllBytes(Received(name)))
                form.Save_Archive_year.Checked = False
                Click(form, form.Archive_Generate_FTP_File_Histo)
                Dim archive As String = "0305_his.png"
                Call New Bitmap(40, 40).Save(archive, Imaging.ImageFormat.Png)
                Click(form, form.BT_ftp_mars)
                Assert.Equal(File.ReadAllBytes(archive), File.ReadAllBytes(Received(archive)))
                form.Close()
            End Sub)
    End Sub

    <Fact>
    Public Sub Archive_FTP_now_with_the_year_option_sends_the_archive_picture()
        Run(Sub()
                Dim folder As String = New_folder()
                Dim form As Histogram = Start()
                form.Save_Archive_year.Checked = True
                ' On the 1st "Now" runs the month's script with today's picture; otherwise it sends yesterday's.
                Click(form, form.Archive_Generate_FTP_File_Histo)
                Dim archive As String = If(Today.Day = 1, Today, Today.AddDays(-1)).ToString("yyyyMMdd") & "_his.png"
                Call New Bitmap(40, 40).Save(archive, Imaging.ImageFormat.Png)
                Click(form, form.Bt_FTP_Archive_now)
                Assert.Equal(File.ReadAllBytes(archive), File.ReadAllBytes(Received(archive)))
                form.Close()
            End Sub)
    End Sub

    <Fact>
    Public Sub An_alarm_with_its_wav_present_plays_it()
        Run(Sub()
                Dim folder As String = New_folder()
                Write_wav("AL1_10min.wav")
                Write_LR(folder, New Date(2026, 12, 10), "10:00:00,-50")
                Dim form As Histogram = Start()
                form.Alarm_10min0.Checked = True
                form.Timer1.Interval = 100000000 ' the schedule is on, but its minute work stays out of the test
                Click(form, form.Bt_schedul_active)
                Load_LR(form, New Date(2026, 12, 10))
                Assert.True(form.Timer_AL_10min.Enabled)
                ' The sound card's stand-in opens played.raw when the sound starts.
                Wait_for(Function() File.Exists("played.raw"))
                Assert.True(File.Exists("played.raw"))
                form.Close()
            End Sub)
    End Sub

    <Fact>
    Public Sub The_reboot_alarm_records_a_restart()
        Run(Sub()
                Dim folder As String = New_folder()
                Write_LR(folder, New Date(2026, 12, 10), "10:00:00,-50")
                Dim form As Histogram = Start()
                form.Alarm_10min0_reboot.Checked = True
                form.Timer1.Interval = 100000000 ' the schedule is on, but its minute work stays out of the test
                Click(form, form.Bt_schedul_active)
                Load_LR(form, New Date(2026, 12, 10))
                Wait_for(Function() File.Exists("shutdown.log"))
                Assert.StartsWith("restart asked: -r -t 0", File.ReadAllText("shutdown.log"))
                form.Close()
            End Sub)
    End Sub

    <Fact>
    Public Sub A_newer_version_opens_New_version_form()
        Run(Sub()
                Dim folder As String = New_folder()
                Dim page As String = Path.Combine(standins, "web", "HPversion.htm")
                Dim published As String = File.ReadAllText(page)
                File.WriteAllText(page, "<body>Current HP version: 99.01.02</body>")
                Try
                    Dim form As Histogram = Start()
                    Dim shown As New_version_form = Application.OpenForms.OfType(Of New_version_form)().FirstOrDefault()
                    Assert.NotNull(shown)
                    Assert.Equal("99.01.02", shown.LAB_2.Text)
                    shown.Close()
                    form.Close()
                Finally
                    File.WriteAllText(page, published)
                End Try
            End Sub)
    End Sub

    <Fact>
    Public Sub Todays_picture_carries_the_IP_in_its_bottom_row()
        Run(Sub()
                Dim folder As String = New_folder()
                Write_LR(folder, Today, "00:01:00,-50")
                Dim form As Histogram = Start()
                form.IP_checkHours.Checked = True
                form.IP_histogram.Checked = True
                form.Timer1.Interval = 100000000 ' the schedule is on, but its minute work stays out of the test
                Click(form, form.Bt_schedul_active)
                Load_LR(form, Today)
                Click(form, form.save_picture)
                Dim octets As New List(Of Integer)
                Using picture As New Bitmap("picture8.png")
                    For k As Integer = 0 To 3
                        Dim pixel As Color = picture.GetPixel(553 + k, 556)
                        Assert.Equal(&HA5, CInt(pixel.G))
                        octets.Add(pixel.R Xor &H5A)
                    Next
                End Using
                Assert.Equal({127, 0, 0, 1}, octets.ToArray())
                form.Close()
            End Sub)
    End Sub

    <Fact>
    Public Sub Update_DynDns_opens_the_DynDns_window()
        Run(Sub()
                Dim folder As String = New_folder()
                Dim form As Histogram = Start()
                form.TabControl1.SelectedTab = form.TabPage5
                Click_on(form.TabPage5.Controls("Lab_Update_DynDns"))
                Dim shown As DynDns_Setup = Application.OpenForms.OfType(Of DynDns_Setup)().FirstOrDefault()
                Assert.NotNull(shown)
                Assert.Equal("Account", shown.TX_Account.Text)
                shown.Close()
                form.Close()
            End Sub)
    End Sub

    ''' <summary>
    ''' One second of silence, 8 kHz, 8 bits, mono.
    ''' </summary>
    Private Shared Sub Write_wav(ByVal name As String)
        Using writer As New BinaryWriter(File.Create(name))
            writer.Write(Text.Encoding.ASCII.GetBytes("RIFF"))
            writer.Write(36 + 8000)
            writer.Write(Text.Encoding.ASCII.GetBytes("WAVEfmt "))
            writer.Write(16)
            writer.Write(CShort(1))
            writer.Write(CShort(1))
            writer.Write(8000)
            writer.Write(8000)
            writer.Write(CShort(1))
            writer.Write(CShort(8))
            writer.Write(Text.Encoding.ASCII.GetBytes("data"))
            writer.Write(8000)
            writer.Write(Enumerable.Repeat(CByte(128), 8000).ToArray())
        End Using
    End Sub

End Class
