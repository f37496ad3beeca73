' Saves the day's strike histogram as a text .his file, then carries its per-day history forward
' into the files of the following days. bt_save_data_action first writes the current file from the
' form's labels and arrays. It then creates a placeholder file for each following day that has
' none: one day, or 120 when Generate_120days is checked. Finally it rewrites those files in
' ascending date order, shifting each day's history back by one day. Every file keeps one fixed
' line layout, and the rewrite reads its values by position within that layout.
Imports System.IO.File
Imports System.Drawing.Imaging


Partial Public Class Histogram
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' File channel 1 is used for output and channels 2 and 3 for input. Each channel is closed
    ''' before its number is opened again, because FileOpen fails on a channel that is still open.
    ''' </summary>
    Public Sub bt_save_data_action()
        Dim sortie1 As String
        Dim sortie1_his_120day As String
        Dim sortie2_his_120day As String
        Dim cnt, cnt_cnt_day, cnt_pointer As Integer

        ' The output name is File_name.Text from its 19th character onward.
        FileOpen(1, path_histo + "\" + Mid(File_name.Text, 19), OpenMode.Output)
        PrintLine(1, "version = " + version)
        PrintLine(1, "Histogram data for the " + calendrier.ToString("dd/MM/yyyy"))
        PrintLine(1, "Histogram generate at " + Now.ToString("H:mm:ss dd/MM/yyyy"))
        ' These 28 filler lines keep the fixed layout. The rewrite below counts lines, so 3 header
        ' lines plus 28 reserved plus 2 strength lines puts "NB Strike day 0" at entry 34.
        For cnt = 1 To 28 Step 1
            PrintLine(1, "Line Reserved " + Str(cnt))
        Next
        PrintLine(1, "Higher signal strenght at " + db_max_precis.Text)
        PrintLine(1, "Lower  signal strenght at " + db_min_precis.Text)
        ' The padding before the day number shrinks as the number grows: four spaces before "0",
        ' three before "-1", two before "-10", one before "-100". With that padding, the text
        ' after "=" always starts at column 22. For example, "NB Strike day" (13 chars) + 3 spaces
        ' + "-1" + " = " ends at column 21.
        PrintLine(1, "NB Strike day    0 = " + Str(v_today.Text))
        PrintLine(1, "Max 10min day    0 =  " + Mid(Label_maxima.Text, 5) + " " + Str(v_maxima.Text))
        PrintLine(1, "Max str.  day    0 =  " + Mid(Label_dbMaxH.Text, 10) + " " + Str(v_dbMaxH.Text))
        PrintLine(1, "Min str.  day    0 =  " + Mid(Label_dbMinL.Text, 10) + " " + Str(v_dbMinL.Text))

        ' Days -1 to -120 each get 4 lines, 480 in all. They are split into three loops only so
        ' that the padding keeps column 22 aligned.
        For cnt = 1 To 9 Step 1
            PrintLine(1, "NB Strike day   " & (-cnt) & " = " + Str(nb_hit_strike_120day(cnt)))
            PrintLine(1, "Max 10min day   " & (-cnt) & " =  " + nb_hit_10min_120day(cnt))
            PrintLine(1, "Max str.  day   " & (-cnt) & " =  " + nb_hit_dbmax_120day(cnt))
            PrintLine(1, "Min str.  day   " & (-cnt) & " =  " + nb_hit_dbmin_120day(cnt))
        Next

        For cnt = 10 To 99 Step 1
            PrintLine(1, "NB Strike day  " & (-cnt) & " = " + Str(nb_hit_strike_120day(cnt)))
            PrintLine(1, "Max 10min day  " & (-cnt) & " =  " + nb_hit_10min_120day(cnt))
            PrintLine(1, "Max str.  day  " & (-cnt) & " =  " + nb_hit_dbmax_120day(cnt))
            PrintLine(1, "Min str.  day  " & (-cnt) & " =  " + nb_hit_dbmin_120day(cnt))
        Next

        For cnt = 100 To 120 Step 1
            PrintLine(1, "NB Strike day " & (-cnt) & " = " + Str(nb_hit_strike_120day(cnt)))
            PrintLine(1, "Max 10min day " & (-cnt) & " =  " + nb_hit_10min_120day(cnt))
            PrintLine(1, "Max str.  day " & (-cnt) & " =  " + nb_hit_dbmax_120day(cnt))
            PrintLine(1, "Min str.  day " & (-cnt) & " =  " + nb_hit_dbmin_120day(cnt))
        Next

        ' Entries 126 to 143 of heure label the 18 lines of the "yesterday" block.
        For cnt = 0 To 17 Step 1
            PrintLine(1, "NB Strike yesterday at " + heure(126 + cnt) + " = " + Str(nb_strike_yesterday(cnt)))
        Next

        ' 144 slots for today, with 4 lines per slot: count, maximum, minimum and average
        ' strength.
        For cnt = 0 To 143 Step 1
            PrintLine(1, "NB Strikes today at " + heure(cnt) + " = " + Str(suite(cnt)))
            PrintLine(1, "db Maximum today at " + heure(cnt) + " = " + Str(suite_db_max(cnt)))
            PrintLine(1, "db Minimum today at " + heure(cnt) + " = " + Str(suite_db_min(cnt)))
            PrintLine(1, "db Average today at " + heure(cnt) + " = " + Str(suite_db_av(cnt)))
        Next
        FileClose(1)

        ' cnt_pointer is the number of following days whose files are created and shifted.
        cnt_pointer = 1
        If Generate_120days.Checked Then
            cnt_pointer = 120
        End If

        sortie2_his_120day = ""
        ' This loop must finish before the rewrite loop. The rewrite opens both day k's file and
        ' day k-1's file, so both must already exist.
        For cnt_cnt_day = 1 To cnt_pointer Step 1
            sortie2_his_120day = calendrier.AddDays(cnt_cnt_day).ToString("yyyyMMdd")
            ' An existing file is left untouched here. Only missing days get a template with the
            ' same line count, so later positional reads stay in step.
            If Not My.Computer.FileSystem.FileExists(path_histo + "\" + sortie2_his_120day + "N.his") Then
                FileOpen(1, path_histo + "\" + sortie2_his_120day + "N.his", OpenMode.Output)
                PrintLine(1, "version = " + version)
                PrintLine(1, "Histogram data for the " + calendrier.AddDays(cnt_cnt_day).ToString("dd/MM/yyyy"))
                PrintLine(1, "Histogram generate at " + Now.ToString("H:mm:ss dd/MM/yyyy"))
                For cnt = 1 To 28 Step 1
                    PrintLine(1, "Line Reserved " & cnt)
                Next
                PrintLine(1, "Higher signal strenght at xx:xx:xx")
                PrintLine(1, "Lower  signal strenght at xx:xx:xx")
                PrintLine(1, "NB Strike day    0 =  0")
                PrintLine(1, "Max 10min day    0 =  00H00  0")
                ' Placeholder strengths are written as -200 for the maximum and -1 for the
                ' minimum, each with time 00H00.
                PrintLine(1, "Max str.  day    0 =  00H00 -200")
                PrintLine(1, "Min str.  day    0 =  00H00 -1")

                For cnt = 1 To 9 Step 1
                    PrintLine(1, "NB Strike day   " & (-cnt) & " =  0")
                    PrintLine(1, "Max 10min day   " & (-cnt) & " =  00H00  0")
                    PrintLine(1, "Max str.  day   " & (-cnt) & " =  00H00 -200")
                    PrintLine(1, "Min str.  day   " & (-cnt) & " =  00H00 -1")
                Next

                For cnt = 10 To 99 Step 1
                    PrintLine(1, "NB Strike day  " & (-cnt) & " =  0")
                    PrintLine(1, "Max 10min day  " & (-cnt) & " =  00H00  0")
                    PrintLine(1, "Max str.  day  " & (-cnt) & " =  00H00 -200")
                    PrintLine(1, "Min str.  day  " & (-cnt) & " =  00H00 -1")
                Next

                For cnt = 100 To 120 Step 1
                    PrintLine(1, "NB Strike day " & (-cnt) & " =  0")
                    PrintLine(1, "Max 10min day " & (-cnt) & " =  00H00  0")
                    PrintLine(1, "Max str.  day " & (-cnt) & " =  00H00 -200")
                    PrintLine(1, "Min str.  day " & (-cnt) & " =  00H00 -1")
                Next

                For cnt = 0 To 17 Step 1
                    PrintLine(1, "NB Strike yesterday at " + heure(126 + cnt) + " = 0")
                Next

                For cnt = 0 To 143 Step 1
                    PrintLine(1, "NB Strikes today at " + heure(cnt) + " = 0")
                    PrintLine(1, "db Maximum today at " + heure(cnt) + " = 0")
                    PrintLine(1, "db Minimum today at " + heure(cnt) + " = 0")
                    PrintLine(1, "db Average today at " + heure(cnt) + " = 0")
                Next

                FileClose(1)
            End If
        Next

        sortie1_his_120day = ""
        sortie1 = ""

        ' Days are processed in ascending order. For k of 2 or more, the "previous" file is the
        ' one rewritten in the iteration before, so each shift builds on the last. With 120 days,
        ' day +2 receives today's day 0 as its day -2.
        For cnt_cnt_day = 1 To cnt_pointer Step 1
            sortie2_his_120day = calendrier.AddDays(cnt_cnt_day).ToString("yyyyMMdd")

            ' The previous day's file has the same name pattern. For k = 1 it is calendrier's own
            ' date.
            sortie1_his_120day = calendrier.AddDays(cnt_cnt_day - 1).ToString("yyyyMMdd")

            ' Output goes to a "tempory" file first, because the original is still being read on
            ' channel 3.
            FileOpen(1, path_histo + "\tempory" + sortie2_his_120day + "N.his", OpenMode.Output)
            FileOpen(3, path_histo + "\" + sortie2_his_120day + "N.his", OpenMode.Input)
            ' The version and date lines are copied unchanged. The third line is read only to skip
            ' it, and a fresh generation time is written in its place.
            Input(3, sortie1)
            PrintLine(1, sortie1)
            Input(3, sortie1)
            PrintLine(1, sortie1)
            Input(3, sortie1)
            PrintLine(1, "Histogram generate at " + Now.ToString("H:mm:ss dd/MM/yyyy"))
            For cnt = 1 To 28 Step 1
                Input(3, sortie1)
                PrintLine(1, sortie1)
            Next

            ' Six lines are copied as they stand: the higher and lower strength lines and the four
            ' day-0 lines. After them, channel 3 sits at the day -1 lines.
            Input(3, sortie1)
            PrintLine(1, sortie1)
            Input(3, sortie1)
            PrintLine(1, sortie1)
            Input(3, sortie1)
            PrintLine(1, sortie1)
            Input(3, sortie1)
            PrintLine(1, sortie1)
            Input(3, sortie1)
            PrintLine(1, sortie1)
            Input(3, sortie1)
            PrintLine(1, sortie1)

            FileOpen(2, path_histo + "\" + sortie1_his_120day + "N.his", OpenMode.Input)

            ' Skipping 33 entries (3 header + 28 reserved + 2 strength) leaves channel 2 at the
            ' previous file's day-0 lines.
            For cnt = 1 To 33 Step 1
                Input(2, sortie1)
            Next

            ' Each step reads one line of day -(cnt-1) from the previous file, writes it as day
            ' -cnt, and discards the matching old line from channel 3. For example, the previous
            ' file's "NB Strike day 0 = 5" becomes "NB Strike day -1 = " followed by the value
            ' taken from column 22. The previous file's day -120 is never read.
            For cnt = 1 To 9 Step 1
                Input(2, sortie1)
                PrintLine(1, "NB Strike day   " & (-cnt) & " = " + Str(Mid(sortie1, 22)))
                Input(3, sortie1)
                Input(2, sortie1)
                PrintLine(1, "Max 10min day   " & (-cnt) & " = " + Mid(sortie1, 22))
                Input(3, sortie1)
                Input(2, sortie1)
                PrintLine(1, "Max str.  day   " & (-cnt) & " = " + Mid(sortie1, 22))
                Input(3, sortie1)
                Input(2, sortie1)
                PrintLine(1, "Min str.  day   " & (-cnt) & " = " + Mid(sortie1, 22))
                Input(3, sortie1)
            Next

            For cnt = 10 To 99 Step 1
                Input(2, sortie1)
                PrintLine(1, "NB Strike day  " & (-cnt) & " = " + Str(Mid(sortie1, 22)))
                Input(3, sortie1)
                Input(2, sortie1)
                PrintLine(1, "Max 10min day  " & (-cnt) & " = " + Mid(sortie1, 22))
                Input(3, sortie1)
                Input(2, sortie1)
                PrintLine(1, "Max str.  day  " & (-cnt) & " = " + Mid(sortie1, 22))
                Input(3, sortie1)
                Input(2, sortie1)
                PrintLine(1, "Min str.  day  " & (-cnt) & " = " + Mid(sortie1, 22))
                Input(3, sortie1)
            Next

            For cnt = 100 To 120 Step 1
                Input(2, sortie1)
                PrintLine(1, "NB Strike day " & (-cnt) & " = " + Str(Mid(sortie1, 22)))
                Input(3, sortie1)
                Input(2, sortie1)
                PrintLine(1, "Max 10min day " & (-cnt) & " = " + Mid(sortie1, 22))
                Input(3, sortie1)
                Input(2, sortie1)
                PrintLine(1, "Max str.  day " & (-cnt) & " = " + Mid(sortie1, 22))
                Input(3, sortie1)
                Input(2, sortie1)
                PrintLine(1, "Min str.  day " & (-cnt) & " = " + Mid(sortie1, 22))
                Input(3, sortie1)
            Next

            ' By this point channel 3 has also passed its own 480 history lines and sits at the
            ' yesterday block.
            FileClose(2)

            For cnt = 0 To 17 Step 1
                Input(3, sortie1)
                ' Only the file for the day right after calendrier has its yesterday block
                ' replaced, using suite entries 126 to 143 from the current strike counts. Files
                ' further ahead keep the yesterday lines they already had.
                If cnt_cnt_day = 1 Then
                    PrintLine(1, "NB Strike yesterday at " + heure(126 + cnt) + " = " + Str(suite(126 + cnt)))
                Else
                    PrintLine(1, sortie1)
                End If
            Next

            ' The 144 today slots are copied unchanged, so the file is complete before the rename.
            For cnt = 0 To 143 Step 1
                Input(3, sortie1)
                PrintLine(1, sortie1)
                Input(3, sortie1)
                PrintLine(1, sortie1)
                Input(3, sortie1)
                PrintLine(1, sortie1)
                Input(3, sortie1)
                PrintLine(1, sortie1)
            Next
            FileClose(1)
            FileClose(3)

            ' The original is deleted before the rename because the temporary file takes over its
            ' exact name.
            Kill(path_histo + "\" + sortie2_his_120day + "N.his")
            Rename(path_histo + "\tempory" + sortie2_his_120day + "N.his", path_histo + "\" + sortie2_his_120day + "N.his")

        Next

        ' The archive image name is characters 1 to 8 of File_name.Text when Save_Archive_year is
        ' checked, and characters 5 to 8 otherwise, followed by "_his.png".
        If Save_Archive.Checked Then
            If Save_Archive_year.Checked Then
                picture8.Save(path_archive + IO.Path.DirectorySeparatorChar + Mid(File_name.Text, 1, 8) + "_his.png", ImageFormat.Png)
            Else
                picture8.Save(path_archive + IO.Path.DirectorySeparatorChar + Mid(File_name.Text, 5, 4) + "_his.png", ImageFormat.Png)
            End If
        End If

        ' The button is disabled only after every file write, the archive image and
        ' save_histogram_hit have all run.
        save_histogram_hit()
        bt_save_data.Enabled = False
    End Sub

    ''' <summary>
    ''' Any change to the spin control redraws the 120-day view through update_display_120day.
    ''' </summary>
    Private Sub UpDown_120days_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UpDown_120days.ValueChanged
        update_display_120day()
    End Sub


End Class
