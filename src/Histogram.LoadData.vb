Partial Public Class Histogram
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' First and last day of an automatic generation, set by Bt_Low and Bt_High; an unset Date
    ''' holds DateTime.MinValue.
    ''' </summary>
    Dim generate_low, generate_high As Date

    Private Sub bt_Load_Histo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_Load_Histo.Click
        bt_Load_Histo_action()
    End Sub

    ''' <summary>
    ''' Loads calendrier's .his file, the layout bt_save_data_action writes.
    ''' </summary>
    Sub bt_Load_Histo_action()
        reset_all()
        load_histo_file(path_histo & "\" & calendrier.ToString("yyyyMMdd") & "N.his", True)
        data_loaded(calendrier.ToString("yyyyMMdd") & "N.his")
    End Sub

    ''' <summary>
    ''' Reads a .his file line by line: the signal times, the 120 days of history, yesterday's last
    ''' three hours and, with day_slots, the day's 144 slots. The values stand after the fixed
    ''' labels: from column 22 for the history counts, 23 for the history entries, 27 for the
    ''' signal times, 32 for yesterday and 29 for the slots.
    ''' </summary>
    Sub load_histo_file(ByVal file As String, ByVal day_slots As Boolean)
        Dim line As String = ""
        Dim cnt As Integer
        FileOpen(1, file, OpenMode.Input)
        For cnt = 1 To 31
            Input(1, line)
        Next
        Input(1, line)
        If day_slots Then db_max_precis.Text = Mid(line, 27)
        Input(1, line)
        If day_slots Then db_min_precis.Text = Mid(line, 27)
        For cnt = 1 To 4
            Input(1, line)
        Next
        For cnt = 1 To 120
            Input(1, line)
            nb_hit_strike_120day(cnt) = Val(Mid(line, 22))
            Input(1, line)
            nb_hit_10min_120day(cnt) = Mid(line, 23)
            Input(1, line)
            nb_hit_dbmax_120day(cnt) = Mid(line, 23)
            Input(1, line)
            nb_hit_dbmin_120day(cnt) = Mid(line, 23)
        Next
        For cnt = 0 To 17
            Input(1, line)
            nb_strike_yesterday(cnt) = Val(Mid(line, 32))
        Next
        If day_slots Then
            For cnt = 0 To 143
                Input(1, line)
                suite(cnt) = Val(Mid(line, 29))
                Input(1, line)
                suite_db_max(cnt) = Val(Mid(line, 29))
                Input(1, line)
                suite_db_min(cnt) = Val(Mid(line, 29))
                Input(1, line)
                suite_db_av(cnt) = Val(Mid(line, 29))
            Next
        End If
        FileClose(1)
    End Sub

    Private Sub bt_Load_Data_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_Load_Data.Click
        bt_Load_Data_action()
    End Sub

    ''' <summary>
    ''' Loads LR's day file, one strike a line as "HH:mm:ss,dB". The 120-day history and yesterday's
    ''' last three hours come from the day's .his when there is one, otherwise yesterday's three
    ''' hours come from yesterday's LR file.
    ''' </summary>
    Sub bt_Load_Data_action()
        Dim cnt, index, strikes As Integer
        Dim strongest, weakest As Double
        reset_all()
        If flag_file_histo.Checked Then
            load_histo_file(path_histo & "\" & calendrier.ToString("yyyyMMdd") & "N.his", False)
        ElseIf flag_file_LR_yesterday.Checked Then
            Dim time_text As String = ""
            Dim db As Double
            FileOpen(1, path_data & "\" & calendrier.AddDays(-1).ToString("yyyyMMdd") & ".csv", OpenMode.Input)
            While Not EOF(1)
                Input(1, time_text)
                Input(1, db)
                ' Slot 126 is 21H00, the first of the last 18 ten-minute slots.
                index = Val(Mid(time_text, 1, 2)) * 6 + Val(Mid(time_text, 4, 1)) - 126
                If index >= 0 Then nb_strike_yesterday(index) = nb_strike_yesterday(index) + 1
            End While
            FileClose(1)
        End If

        FileOpen(1, path_data & "\" & calendrier.ToString("yyyyMMdd") & ".csv", OpenMode.Input)
        While Not EOF(1)
            Dim time_text As String = ""
            Dim db As Double
            Input(1, time_text)
            Input(1, db)
            ' Hour x 10 + tens of minutes: 14:37 is entry 143.
            index = Val(Mid(time_text, 1, 2)) * 10 + Val(Mid(time_text, 4, 1))
            If histo(index) = 0 Or db > histo_db_max(index) Then histo_db_max(index) = db
            If histo(index) = 0 Or db < histo_db_min(index) Then histo_db_min(index) = db
            histo(index) = histo(index) + 1
            histo_db_av(index) = histo_db_av(index) + db
            ' The first strike of the day, then a strictly stronger or weaker one, takes the time.
            If strikes = 0 Or db > strongest Then
                strongest = db
                db_max_precis.Text = Mid(time_text, 1, 8)
            End If
            If strikes = 0 Or db < weakest Then
                weakest = db
                db_min_precis.Text = Mid(time_text, 1, 8)
            End If
            strikes = strikes + 1
        End While
        FileClose(1)

        For cnt = 0 To 143
            index = (cnt \ 6) * 10 + (cnt Mod 6)
            If histo(index) > 0 Then
                suite(cnt) = histo(index)
                suite_db_max(cnt) = histo_db_max(index)
                suite_db_min(cnt) = histo_db_min(index)
                suite_db_av(cnt) = Math.Round(histo_db_av(index) / histo(index), 1)
            End If
        Next
        data_loaded(calendrier.ToString("yyyyMMdd") & ".csv")
    End Sub

    ''' <summary>
    ''' What both loads end with: the data is marked present, the save, refresh and browsing
    ''' controls are enabled, the title names the file and the day is drawn.
    ''' </summary>
    Sub data_loaded(ByVal file As String)
        Data_ok.Checked = True
        bt_refresh.Enabled = True
        save_picture.Enabled = True
        bt_save_data.Enabled = True
        UpDown_120days.Enabled = True
        UpDown_3H_yesterday.Enabled = True
        bt_display_type.Enabled = True
        Me.Text = "Histogram for LR - " & file
        refresh_all()
    End Sub

    Private Sub View_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AM_PM.CheckedChanged, str_db.CheckedChanged, db_average.Click, db_max.Click, db_min.Click
        refresh_result()
    End Sub

    Private Sub UpDown_3H_yesterday_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UpDown_3H_yesterday.ValueChanged
        If nb_strike_yesterday Is Nothing Then Exit Sub
        Value_3H_yesterday.Text = nb_strike_yesterday(UpDown_3H_yesterday.Value)
        Date_3H_yesterday.Text = heure(UpDown_3H_yesterday.Value + 126)
    End Sub

    ''' <summary>
    ''' Steps the 120-day kind 1, 2, 3, 4, 1 with the caption and label of each kind.
    ''' </summary>
    Private Sub bt_display_type_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_display_type.Click
        Display_120day = Display_120day Mod 4 + 1
        Box_120_Days.Text = Choose(Display_120day, "Strike Nb for 120 Days", "Strikes in 10 min for 120 Days", "Max signal dB for 120 Days", "Min signal dB for 120 Days")
        Label_120Nb.Text = Choose(Display_120day, "Max ->", "Max ->", "Max ->", "Min ->")
        update_display_120day()
    End Sub

    Private Sub Bt_Low_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Bt_Low.Click
        generate_low = calendrier
        Bt_Go.Enabled = generate_high <> Date.MinValue And generate_low <= generate_high
    End Sub

    Private Sub Bt_High_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Bt_High.Click
        generate_high = calendrier
        Bt_Go.Enabled = generate_low <> Date.MinValue And generate_low <= generate_high
    End Sub

    ''' <summary>
    ''' For each day from the first to the last, does what a user would do: picks the day, loads
    ''' LR's file (or the .his file where LR has none), refreshes, saves the data and the picture.
    ''' </summary>
    Private Sub Bt_Go_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Bt_Go.Click
        Dim day As Date = generate_low
        Do While day <= generate_high
            Date_selection.Value = day
            If flag_File_LR.Checked Then
                bt_Load_Data_action()
            ElseIf flag_file_histo.Checked Then
                bt_Load_Histo_action()
            End If
            ' The load has refreshed the day already.
            If Data_ok.Checked Then
                bt_save_data_action()
                save_picture_action()
            End If
            Application.DoEvents()
            day = day.AddDays(1)
        Loop
        Bt_Go.Enabled = True
    End Sub

End Class
