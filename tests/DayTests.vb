''' <summary>
''' A day's data: LR's file and the .his file, the views of the slot grid, the 120-day browsing and
''' the generation of a range of days.
''' </summary>
Public Class DayTests

    Private Shared ReadOnly day As New Date(2026, 12, 10)

    ''' <summary>
    ''' Two strikes in the 14H30 slot, one at the end of 14H50, one at 15H00, one at 23H50.
    ''' </summary>
    Private Shared ReadOnly strikes() As String = {"14:37:05,-45", "14:38:10,-30", "14:59:59,-60", "15:00:00,-20", "23:55:00,-70"}

    <Fact>
    Public Sub LR_file_gives_counts_signals_and_precise_times()
        Run(Sub()
                Dim folder As String = New_folder()
                Write_LR(folder, day, strikes)
                Dim form As Histogram = Start()
                Load_LR(form, day)
                Assert.True(form.Data_ok.Checked)
                Assert.Equal("Histogram for LR - 20261210.csv", form.Text)
                Assert.Equal("5", form.v_today.Text)
                Assert.Equal("2", form.v_maxima.Text)
                Assert.Equal("Max 14H30", form.Label_maxima.Text)
                Assert.Equal("1", form.v_minima.Text)
                Assert.Equal("Min  14H50", form.Label_minima.Text)
                Assert.Equal("-20", form.v_dbMaxH.Text)
                Assert.Equal("-70", form.v_dbMinL.Text)
                Assert.Equal("15:00:00", form.db_max_precis.Text)
                Assert.Equal("23:55:00", form.db_min_precis.Text)
                Assert.True(form.bt_save_data.Enabled)
                form.Close()
            End Sub)
    End Sub

    <Fact>
    Public Sub Slots_split_at_the_hour()
        Run(Sub()
                Dim folder As String = New_folder()
                Write_LR(folder, day, strikes)
                Dim form As Histogram = Start()
                Load_LR(form, day)
                form.AM_PM.Checked = True
                ' Row 14H: 14H30 holds two strikes, 14H50 the one at 14:59:59; row 15H starts at 15:00:00.
                Assert.Equal("2", form.V0230.Text)
                Assert.Equal("1", form.V0250.Text)
                Assert.Equal("1", form.V0300.Text)
                Assert.Equal("1", form.V1150.Text)
                Assert.Equal("0", form.V0240.Text)
                form.Close()
            End Sub)
    End Sub

    <Fact>
    Public Sub View_switches_show_the_chosen_values()
        Run(Sub()
                Dim folder As String = New_folder()
                Write_LR(folder, day, strikes)
                Dim form As Histogram = Start()
                Load_LR(form, day)
                Assert.Equal("00H", form.LabelC0.Text)
                form.AM_PM.Checked = True
                Assert.Equal("12H", form.LabelC0.Text)
                form.str_db.Checked = True
                Assert.Equal("-45", form.V0230.Text)
                Click_on(form.db_max)
                Assert.Equal("-30", form.V0230.Text)
                Click_on(form.db_average)
                Assert.Equal("-37.5", form.V0230.Text)
                Assert.False(form.V0230.Enabled)
                form.Close()
            End Sub)
    End Sub

    <Fact>
    Public Sub Saved_his_file_loads_back_into_the_same_slots_and_history()
        Run(Sub()
                Dim folder As String = New_folder()
                Write_LR(folder, day, strikes)
                Dim form As Histogram = Start()
                Load_LR(form, day)
                Click(form, form.bt_save_data)
                form.Close()
                form = Start()
                form.Date_selection.Value = day
                Click(form, form.bt_Load_Histo)
                Assert.Equal("Histogram for LR - 20261210N.his", form.Text)
                Assert.Equal("5", form.v_today.Text)
                Assert.Equal("15:00:00", form.db_max_precis.Text)
                form.AM_PM.Checked = True
                Assert.Equal("2", form.V0230.Text)
                form.Date_selection.Value = day.AddDays(1)
                Assert.True(form.flag_file_histo.Checked)
                Click(form, form.bt_Load_Histo)
                Assert.Equal("0", form.v_today.Text)
                form.UpDown_120days.Value = -1
                Assert.Equal("10/12/2026", form.TextBox_120days_date.Text)
                Assert.Equal("5", form.TextBox_120days_value.Text)
                ' The last three hours of the saved day are the new day's yesterday: 23H50 is entry 17.
                form.UpDown_3H_yesterday.Value = 17
                Assert.Equal("23H50", form.Date_3H_yesterday.Text)
                Assert.Equal("1", form.Value_3H_yesterday.Text)
                form.Close()
            End Sub)
    End Sub

    <Fact>
    Public Sub The_120_day_browsing_shows_the_chosen_kind()
        Run(Sub()
                Dim folder As String = New_folder()
                Write_LR(folder, day, strikes)
                Write_LR(folder, day.AddDays(1), "08:00:00,-50")
                Dim form As Histogram = Start()
                Load_LR(form, day)
                Click(form, form.bt_save_data)
                Load_LR(form, day.AddDays(1))
                form.UpDown_120days.Value = -1
                Assert.Equal("5", form.TextBox_120days_value.Text)
                Assert.Equal("5", form.TextBox_120days_value_max.Text)
                Click(form, form.bt_display_type)
                Assert.Equal("14H30", form.TextBox_120days_time.Text)
                Assert.Equal("2", form.TextBox_120days_value.Text)
                Click(form, form.bt_display_type)
                Assert.Equal("15H00", form.TextBox_120days_time.Text)
                Assert.Equal("-20", form.TextBox_120days_value.Text)
                Click(form, form.bt_display_type)
                Assert.Equal("Min ->", form.Label_120Nb.Text)
                Assert.Equal("23H50", form.TextBox_120days_time.Text)
                Assert.Equal("-70", form.TextBox_120days_value.Text)
                Assert.Equal("10/12/2026", form.TextBox_120days_date_max.Text)
                Click(form, form.bt_display_type)
                Assert.Equal("Strike Nb for 120 Days", form.Box_120_Days.Text)
                form.Close()
            End Sub)
    End Sub

    <Fact>
    Public Sub Yesterday_comes_from_yesterdays_LR_file_when_there_is_no_his()
        Run(Sub()
                Dim folder As String = New_folder()
                Write_LR(folder, day.AddDays(-1), "20:59:59,-50", "21:00:00,-50", "23:59:00,-40", "23:58:00,-40")
                Write_LR(folder, day, "10:00:00,-50")
                Dim form As Histogram = Start()
                Load_LR(form, day)
                form.UpDown_3H_yesterday.Value = 17
                Assert.Equal("2", form.Value_3H_yesterday.Text)
                form.UpDown_3H_yesterday.Value = 0
                Assert.Equal("21H00", form.Date_3H_yesterday.Text)
                Assert.Equal("1", form.Value_3H_yesterday.Text)
                form.Close()
            End Sub)
    End Sub

    <Fact>
    Public Sub A_day_with_no_LR_file_for_yesterday_and_no_strike_loads_empty()
        Run(Sub()
                Dim folder As String = New_folder()
                Write_LR(folder, day)
                Dim form As Histogram = Start()
                Load_LR(form, day)
                Assert.True(form.Data_ok.Checked)
                Assert.Equal("0", form.v_today.Text)
                Assert.Equal("xx:xx:xx", form.db_max_precis.Text)
                form.UpDown_3H_yesterday.Value = 17
                Assert.Equal("0", form.Value_3H_yesterday.Text)
                form.Close()
            End Sub)
    End Sub

    <Fact>
    Public Sub GO_over_three_days_writes_each_day_and_carries_the_history()
        Run(Sub()
                Dim folder As String = New_folder()
                Write_LR(folder, day, strikes)
                Write_LR(folder, day.AddDays(1), "08:00:00,-50", "08:01:00,-50")
                Dim form As Histogram = Start()
                form.Date_selection.Value = day
                Click(form, form.Bt_Low)
                Assert.False(form.Bt_Go.Enabled)
                form.Date_selection.Value = day.AddDays(2)
                Click(form, form.Bt_High)
                Click(form, form.Bt_Go)
                For offset As Integer = 0 To 3
                    Assert.True(File.Exists(day.AddDays(offset).ToString("yyyyMMdd") & "N.his"))
                Next
                Assert.True(File.Exists("picture8.png"))
                form.Date_selection.Value = day.AddDays(3)
                Click(form, form.bt_Load_Histo)
                form.UpDown_120days.Value = -3
                Assert.Equal("5", form.TextBox_120days_value.Text)
                form.UpDown_120days.Value = -2
                Assert.Equal("2", form.TextBox_120days_value.Text)
                form.UpDown_120days.Value = -1
                Assert.Equal("0", form.TextBox_120days_value.Text)
                form.Close()
            End Sub)
    End Sub

End Class
