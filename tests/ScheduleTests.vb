''' <summary>
''' The schedule of the Task tab: start and stop, the interval, the work of each minute and the
''' spectrum archive.
''' </summary>
Public Class ScheduleTests

    Private Shared ReadOnly yesterday As Date = Today.AddDays(-1)

    <Fact>
    Public Sub The_button_and_the_picture_start_and_stop_the_schedule()
        Run(Sub()
                Dim folder As String = New_folder()
                Dim form As Histogram = Start()
                Click(form, form.Bt_schedul_active)
                Assert.True(form.Timer1.Enabled)
                Assert.Equal("Schedul STOP", form.Bt_schedul_active.Text)
                Click_on(form.Picture)
                Assert.False(form.Timer1.Enabled)
                Assert.Equal("Schedul START", form.Bt_schedul_active.Text)
                form.Close()
            End Sub)
    End Sub

    <Fact>
    Public Sub The_schedule_starts_with_the_program_when_asked()
        Run(Sub()
                Dim folder As String = New_folder()
                SaveSetting("Histogram", "Task", "Shedul_ON_startup", "True")
                Dim form As Histogram = Start()
                Assert.True(form.Timer1.Enabled)
                form.Close()
            End Sub)
    End Sub

    <Fact>
    Public Sub The_interval_steps_10_20_30_60()
        Run(Sub()
                Dim folder As String = New_folder()
                Dim form As Histogram = Start()
                For Each minutes As String In {"20", "30", "60", "10"}
                    Click(form, form.Bt_schedul_interval)
                    Assert.Equal("Interval = " & minutes, form.Bt_schedul_interval.Text)
                Next
                Assert.True(form.bt_save_setup2.Enabled)
                form.Close()
            End Sub)
    End Sub

    <Fact>
    Public Sub Each_minute_runs_exactly_its_tasks()
        Run(Sub()
                Dim folder As String = New_folder()
                Write_LR(folder, Today, "00:01:00,-50")
                Call New Bitmap(20, 20).Save("picture5yesterday.bmp", Imaging.ImageFormat.Bmp)
                Dim form As Histogram = Start()
                form.Spectrum_sun.Checked = True
                form.Spectrum_Archive.Checked = True
                form.Save_Archive_year.Checked = False
                Dim spectrum_archive As String = yesterday.ToString("MMdd") & "_spe.png"
                Minute(form, 23, 55)
                Assert.True(File.Exists("picture5m.bmp"))
                Assert.False(File.Exists(spectrum_archive))
                Assert.False(File.Exists("picture8.png"))
                Minute(form, 0, 5)
                Assert.True(File.Exists(spectrum_archive))
                Assert.False(File.Exists("picture8.png"))
                Minute(form, 10, 20)
                Assert.True(File.Exists("picture8.png"))
                Assert.True(File.Exists(Today.ToString("yyyyMMdd") & "N.his"))
                Assert.True(form.Data_ok.Checked)
                form.Close()
            End Sub)
    End Sub

    <Fact>
    Public Sub A_minute_with_no_task_or_a_task_switched_off_does_nothing()
        Run(Sub()
                Dim folder As String = New_folder()
                Write_LR(folder, Today, "00:01:00,-50")
                Dim form As Histogram = Start()
                form.IP_log.Checked = True
                Minute(form, 10, 3)
                Minute(form, 23, 55)
                Assert.False(File.Exists("picture8.png"))
                Assert.False(File.Exists("picture5m.bmp"))
                Assert.False(File.Exists("ip_histo.log"))
                form.IP_checkHours.Checked = True
                Minute(form, 10, 20)
                Assert.False(File.Exists("ip_histo.log"))
                Minute(form, 10, 30)
                Assert.True(File.Exists("ip_histo.log"))
                form.Close()
            End Sub)
    End Sub

    <Fact>
    Public Sub A_load_of_today_after_the_start_shows_the_last_two_hours_and_no_false_alarm()
        Run(Sub()
                Dim folder As String = New_folder()
                ' Slot s, up to the one now running, holds s Mod 5 + 1 strikes.
                Dim strikes As New List(Of String)
                For slot As Integer = 0 To Now.Hour * 6 + Now.Minute \ 10
                    For k As Integer = 0 To slot Mod 5
                        strikes.Add(Format(slot \ 6, "00") & ":" & (slot Mod 6) & k & ":00,-50")
                    Next
                Next
                Write_LR(folder, Today, strikes.ToArray())
                Dim form As Histogram = Start()
                form.Alarm_10min0.Checked = True
                form.Alarm_10min0_File.Checked = True
                form.Timer1.Interval = 100000000 ' the schedule is on, but its minute work stays out of the test
                Click(form, form.Bt_schedul_active)
                Dim last As Integer
                Do
                    last = Now.Hour * 6 + Now.Minute \ 10 - 1
                    Load_LR(form, Today)
                Loop Until last = Now.Hour * 6 + Now.Minute \ 10 - 1
                Dim boxes() As TextBox = {form.TB_10m, form.TB_20m, form.TB_30m, form.TB_40m, form.TB_50m, form.TB_60m, form.TB_70m, form.TB_80m, form.TB_90m, form.TB_100m, form.TB_110m, form.TB_120m}
                For k As Integer = 0 To 11
                    Assert.Equal(If(last - k >= 0, (last - k) Mod 5 + 1, 0).ToString, boxes(k).Text)
                Next
                ' From 00:00 to 00:09 the last ten minutes are yesterday's, and there were none.
                Assert.Equal(last < 0, File.Exists("AL1_10min.txt"))
                form.Close()
            End Sub)
    End Sub

    <Fact>
    Public Sub The_2355_work_after_a_fresh_start_draws_tomorrows_grid()
        Run(Sub()
                Dim folder As String = New_folder()
                Dim form As Histogram = Start()
                form.Spectrum_sun.Checked = True
                Minute(form, 23, 55)
                GetType(Histogram).GetField("calendrier", BindingFlags.NonPublic Or BindingFlags.Instance).SetValue(form, Today.AddDays(1))
                form.sunrise()
                Dim columns As New List(Of Integer)
                For Each name As String In {"H_sunrise", "H_sunset"}
                    columns.Add(Int(GetType(Histogram).GetField(name, BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(form) * 23.2083333333333333))
                Next
                ' The daylight bar runs along row 542 in the palette's colour from sunrise to sunset.
                Dim bar As Color = New Bitmap(GetType(Histogram).Assembly.GetManifestResourceStream("custom_palet.png")).GetPixel(4, 5)
                Dim drawn As New List(Of Integer)
                Using grid As New Bitmap("picture5m.bmp")
                    For x As Integer = 0 To 556
                        If grid.GetPixel(x, 542).ToArgb = bar.ToArgb Then drawn.Add(x)
                    Next
                End Using
                Assert.Equal(columns, {drawn.First, drawn.Last})
                form.Close()
            End Sub)
    End Sub

    <Fact>
    Public Sub The_spectrum_archive_takes_yesterdays_name_with_or_without_the_year()
        Run(Sub()
                Dim folder As String = New_folder()
                Call New Bitmap(20, 20).Save("picture5yesterday.bmp", Imaging.ImageFormat.Bmp)
                Dim form As Histogram = Start()
                form.Save_Archive_year.Checked = False
                Click(form, form.Bt_Spectrum_Test_old)
                Assert.True(File.Exists(yesterday.ToString("MMdd") & "_spe.png"))
                form.Save_Archive_year.Checked = True
                Click(form, form.Bt_Spectrum_Test_old)
                Assert.True(File.Exists(yesterday.ToString("yyyyMMdd") & "_spe.png"))
                form.Close()
            End Sub)
    End Sub

End Class
