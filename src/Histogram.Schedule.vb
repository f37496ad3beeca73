Partial Public Class Histogram
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The minute of the day whose work Timer1 has done, so that the work runs once a minute.
    ''' </summary>
    Dim schedule_done As Integer = -1

    ''' <summary>
    ''' Starts or stops the schedule; the button tells what a click will do.
    ''' </summary>
    Private Sub Bt_schedul_active_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Bt_schedul_active.Click, Picture.Click
        schedule_on(Not Timer1.Enabled)
    End Sub

    Sub schedule_on(ByVal active As Boolean)
        Timer1.Enabled = active
        If active Then
            Bt_schedul_active.Text = "Schedul STOP"
        Else
            Bt_schedul_active.Text = "Schedul START"
        End If
    End Sub

    ''' <summary>
    ''' Steps the interval 10, 20, 30, 60 minutes.
    ''' </summary>
    Private Sub Bt_schedul_interval_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Bt_schedul_interval.Click
        Select Case Val(Mid(Bt_schedul_interval.Text, 12))
            Case 10
                Bt_schedul_interval.Text = "Interval = 20"
            Case 20
                Bt_schedul_interval.Text = "Interval = 30"
            Case 30
                Bt_schedul_interval.Text = "Interval = 60"
            Case Else
                Bt_schedul_interval.Text = "Interval = 10"
        End Select
        save_setup_enable()
    End Sub

    ''' <summary>
    ''' Each second: takes the present time, and its hour and minute, from the clock and does the minute's work once.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        maintenant = Now
        hh = maintenant.Hour
        mm = maintenant.Minute
        If hh * 60 + mm <> schedule_done Then
            schedule_done = hh * 60 + mm
            schedule_work()
        End If
    End Sub

    ''' <summary>
    ''' The work of the minute hh:mm: today's picture and data each interval (and its FTP with
    ''' Schedul_ftp), the next day's spectrum at 23H55, the spectrum archive at 00H05, the archive
    ''' FTP at 00H07 and, with IP_checkHours, the IP check every 30 minutes.
    ''' </summary>
    Sub schedule_work()
        If mm Mod Val(Mid(Bt_schedul_interval.Text, 12)) = 0 Then
            ' Picking today again raises no event, and LR's file may have come since the last look.
            If Date_selection.Value = Today Then check_file_exist() Else Date_selection.Value = Today
            If flag_File_LR.Checked Then
                bt_Load_Data_action()
                save_picture_action()
                bt_save_data_action()
                If Schedul_ftp.Checked Then ftp_now()
            End If
        End If
        If hh = 23 And mm = 55 And Spectrum_sun.Checked Then draw_new_spectrum()
        If hh = 0 And mm = 5 And Spectrum_Archive.Checked Then spectrum_archive_save()
        If hh = 0 And mm = 7 And Archive_FTP_onoff.Checked Then
            archive_ftp_lastmonth()
            archive_ftp_thismonth()
        End If
        If IP_checkHours.Checked And (Format(mm, "00") = IP_Check_min30 Or Format(mm, "00") = IP_Check_min60) Then check_ip_action()
    End Sub

    Private Sub Bt_FTP_Now_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Bt_FTP_Now.Click
        ftp_now()
    End Sub

    ''' <summary>
    ''' Sends picture8.png with the script push_his.txt.
    ''' </summary>
    Sub ftp_now()
        Shell("ftp.exe -s:push_his.txt", AppWinStyle.NormalFocus, True, 10000)
    End Sub

    Private Sub Bt_Spectrum_Test_sun_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Bt_Spectrum_Test_sun.Click
        draw_new_spectrum()
    End Sub

    Private Sub Bt_Spectrum_Test_old_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Bt_Spectrum_Test_old.Click
        spectrum_archive_save()
    End Sub

    ''' <summary>
    ''' Saves LR's picture5yesterday.bmp from the working folder into the archive as yesterday's
    ''' MMdd_spe.png, or yyyyMMdd_spe.png with Save_Archive_year.
    ''' </summary>
    Sub spectrum_archive_save()
        Dim name As String = Now.AddDays(-1).ToString("MMdd")
        If Save_Archive_year.Checked Then name = Now.AddDays(-1).ToString("yyyyMMdd")
        If Not My.Computer.FileSystem.FileExists("picture5yesterday.bmp") Then Exit Sub
        Dim spectrum As New Bitmap("picture5yesterday.bmp")
        spectrum.Save(path_archive & IO.Path.DirectorySeparatorChar & name & "_spe.png", Imaging.ImageFormat.Png)
        spectrum.Dispose()
    End Sub

End Class
