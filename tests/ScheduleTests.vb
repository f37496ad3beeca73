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
