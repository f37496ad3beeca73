' Draws a blank 24-hour spectrum grid that marks the next day's daylight, builds and runs Windows
' ftp command scripts that upload the daily archive images, and blinks keyboard LEDs for alarms.
' Every script starts with the four lines read from push_Head.txt, then binary, one send line per
' image, then end and quit. ftp_file_build writes the twelve scripts push_m1.txt to push_m12.txt,
' and archive_ftp_lastmonth, archive_ftp_thismonth and ftp_un_mois later run them through Shell,
' so those scripts must already exist. Image names are MMDD, or yyyyMMDD when Save_Archive_year is
' checked, followed by _his.png, plus _spe.png when Archive_ftp_file_with_spectrogram is checked.
' Scripts and picture5m.bmp use relative names, so they are read and written in the current
' working directory.
Partial Public Class Histogram
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Redraws the 556-pixel square as an empty hour grid for the next day, with that day's sunrise
    ''' and sunset marked. It saves the grid as picture5m.bmp and then draws a notice over it.
    ''' </summary>
    Sub draw_new_spectrum()

        '**********more easy reading when the main programm is displayed*****
        Dim dummy_calendrier As Date = calendrier
        '*************
        Dim small_font As New Font("MS reference sans serif", 8)
        Dim canvas As New SolidBrush(Color.FromArgb(255, 0, 0, 0))
        ' sun_line_color is still the default Color here. stylo is replaced before anything is
        ' drawn with it, and sun_line_color is only set from custom_palet below.
        Dim sun_line_color As Color
        Dim stylo As New Pen(sun_line_color, 1)
        Dim Registry_String As String = ""
        ' Only "Type2" selects the shaded daylight band. Any other value, or a missing key, gives
        ' the plain sunrise and sunset lines below instead.
        Registry_String = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\" & _
               "VB and VBA Program Settings\Histogram", "SunHisto", "")

        g.FillRectangle(canvas, 0, 0, 556, 556)

        ' The sunrise and sunset values used below are computed while calendrier holds the day
        ' after maintenant. dummy_calendrier puts it back at the end of the method, so callers see
        ' calendrier unchanged.
        calendrier = maintenant.AddDays(+1)
        Call sunrise()
        ' 557/24 is 23.2083..., so an hour value maps to a pixel column of the hour grid. For
        ' example, 6.5 gives Int(150.85) = 150 and 18.25 gives Int(423.55) = 423.
        Dim sunrise_draw As Integer = Int(H_sunrise * 23.2083333333333333)
        Dim sunset_draw As Integer = Int(H_sunset * 23.2083333333333333)
        ' The band fills columns sunrise_draw to sunset_draw - 1. Three one-pixel lines on each
        ' side step the grey down (8 inside, then 6, 4, 2 outward) to soften the edge. The
        ' right-hand lines start at sunset_draw because the fill stops one column short of it.
        If Registry_String = "Type2" Then 'grey pen
            Dim grey_pen As New SolidBrush(Color.FromArgb(255, 8, 8, 8))
            g.FillRectangle(grey_pen, sunrise_draw, 0, sunset_draw - sunrise_draw, 556)
            stylo = New Pen(Color.FromArgb(255, 6, 6, 6), 1)
            g.DrawLine(stylo, sunrise_draw - 1, 0, sunrise_draw - 1, 556)
            g.DrawLine(stylo, sunset_draw + 0, 0, sunset_draw + 0, 556)
            stylo = New Pen(Color.FromArgb(255, 4, 4, 4), 1)
            g.DrawLine(stylo, sunrise_draw - 2, 0, sunrise_draw - 2, 556)
            g.DrawLine(stylo, sunset_draw + 1, 0, sunset_draw + 1, 556)
            stylo = New Pen(Color.FromArgb(255, 2, 2, 2), 1)
            g.DrawLine(stylo, sunrise_draw - 3, 0, sunrise_draw - 3, 556)
            g.DrawLine(stylo, sunset_draw + 2, 0, sunset_draw + 2, 556)
        End If
        '********or*********
        stylo = New Pen(Color.FromArgb(255, 32, 32, 32), 1)
        '********lightness  for	 reading**************
        g.DrawLine(stylo, 23, 0, 23, 556)
        ' The hour lines here sit at 557/24 × k rounded to the nearest pixel, for k = 1 to 23. For
        ' example, 23.2 gives 23, 69.6 gives 70 and 533.8 gives 534.
        g.DrawLine(stylo, 46, 0, 46, 556)
        g.DrawLine(stylo, 70, 0, 70, 556)
        g.DrawLine(stylo, 93, 0, 93, 556)
        g.DrawLine(stylo, 116, 0, 116, 556)
        g.DrawLine(stylo, 139, 0, 139, 556)
        g.DrawLine(stylo, 162, 0, 162, 556)
        g.DrawLine(stylo, 186, 0, 186, 556)
        g.DrawLine(stylo, 209, 0, 209, 556)
        g.DrawLine(stylo, 232, 0, 232, 556)
        g.DrawLine(stylo, 255, 0, 255, 556)
        g.DrawLine(stylo, 279, 0, 279, 556)
        g.DrawLine(stylo, 302, 0, 302, 556)
        g.DrawLine(stylo, 325, 0, 325, 556)
        g.DrawLine(stylo, 348, 0, 348, 556)
        g.DrawLine(stylo, 371, 0, 371, 556)
        g.DrawLine(stylo, 395, 0, 395, 556)
        g.DrawLine(stylo, 418, 0, 418, 556)
        g.DrawLine(stylo, 441, 0, 441, 556)
        g.DrawLine(stylo, 464, 0, 464, 556)
        g.DrawLine(stylo, 487, 0, 487, 556)
        g.DrawLine(stylo, 511, 0, 511, 556)
        g.DrawLine(stylo, 534, 0, 534, 556)
        ' This horizontal line at y = 278 halves the 556-pixel height.
        g.DrawLine(stylo, 0, 278, 556, 278)
        '**************vertical lines*********
        Dim vertical_line As Integer
        ' Two-pixel dashes every 6 pixels mark the quarter heights 139 and 418. The loop draws at
        ' x = 0, 6, ... 552 and exits once x reaches 558.
        vertical_line = 0
        Do
            g.DrawLine(stylo, vertical_line, 139, vertical_line + 2, 139)
            g.DrawLine(stylo, vertical_line, 418, vertical_line + 2, 418)
            vertical_line = vertical_line + 6
        Loop Until vertical_line > 556
        ' A sparser dot grid: at every 12th column from x = 6 to 546, a two-pixel dash is drawn at
        ' each height Int(557/18 × n) for n = 1 to 17, which gives 30, 61, 92 and so on.
        vertical_line = 6
        Do
            Dim yo As Integer
            Dim hoz_line As Integer
            hoz_line = 1
            Do
                yo = Int(557 / 18 * hoz_line)
                g.DrawLine(stylo, vertical_line, yo, vertical_line + 2, yo)
                hoz_line = hoz_line + 1
            Loop Until hoz_line > 17
            vertical_line = vertical_line + 12
        Loop Until vertical_line > 556
        Dim height_value As Integer
        ' Hour labels sit 14 pixels above the bottom, at y = 542. The plain sunrise and sunset
        ' lines end at this height, and the daylight bar is drawn along it.
        height_value = 556 - 14
        Dim color_pen_B As New SolidBrush(Color.FromArgb(255, 66, 66, 66))
        ' Each label starts a few pixels right of its hour line. Two-digit labels start closer to
        ' their line: "1" is 7 pixels past 23, while "10" is 3 pixels past 232.
        g.DrawString("0", small_font, color_pen_B, 6, height_value)
        g.DrawString("1", small_font, color_pen_B, 30, height_value)
        g.DrawString("2", small_font, color_pen_B, 53, height_value)
        g.DrawString("3", small_font, color_pen_B, 76, height_value)
        g.DrawString("4", small_font, color_pen_B, 100, height_value)
        g.DrawString("5", small_font, color_pen_B, 122, height_value)
        g.DrawString("6", small_font, color_pen_B, 145, height_value)
        g.DrawString("7", small_font, color_pen_B, 169, height_value)
        g.DrawString("8", small_font, color_pen_B, 192, height_value)
        g.DrawString("9", small_font, color_pen_B, 215, height_value)
        g.DrawString("10", small_font, color_pen_B, 235, height_value)
        g.DrawString("11", small_font, color_pen_B, 258, height_value)
        g.DrawString("12", small_font, color_pen_B, 282, height_value)
        g.DrawString("13", small_font, color_pen_B, 305, height_value)
        g.DrawString("14", small_font, color_pen_B, 328, height_value)
        g.DrawString("15", small_font, color_pen_B, 351, height_value)
        g.DrawString("16", small_font, color_pen_B, 374, height_value)
        g.DrawString("17", small_font, color_pen_B, 398, height_value)
        g.DrawString("18", small_font, color_pen_B, 421, height_value)
        g.DrawString("19", small_font, color_pen_B, 444, height_value)
        g.DrawString("20", small_font, color_pen_B, 467, height_value)
        g.DrawString("21", small_font, color_pen_B, 491, height_value)
        g.DrawString("22", small_font, color_pen_B, 514, height_value)
        g.DrawString("23", small_font, color_pen_B, 537, height_value)
        ' The sun line colour is pixel (4, 5) of custom_palet, so changing that pixel recolours
        ' the sunrise and sunset lines and the daylight bar.
        sun_line_color = custom_palet.GetPixel(4, 5)
        stylo = New Pen(sun_line_color, 1)
        ' In Type2 mode the shaded band already marks sunrise and sunset, so the vertical lines
        ' are drawn only otherwise. The bar along y = 542 is drawn in both modes.
        If Registry_String <> "Type2" Then
            g.DrawLine(stylo, sunrise_draw, 0, sunrise_draw, height_value)
            g.DrawLine(stylo, sunset_draw, 0, sunset_draw, height_value)
        End If
        sunrise_draw = Int(H_sunrise * 23.2083333333333333)
        sunset_draw = Int(H_sunset * 23.2083333333333333)
        g.DrawLine(stylo, sunrise_draw, height_value, sunset_draw, height_value)
        Picture.Image = picture8
        ' The file is saved before the message below is drawn, so picture5m.bmp holds only the
        ' empty grid. The relative name puts it in the current working directory.
        picture8.Save("picture5m.bmp", Imaging.ImageFormat.Bmp)

        ' The 24-point font is used only for this notice, which is drawn over the finished grid.
        small_font = New Font("MS reference sans serif", 24)
        g.DrawString("New Spectrum is prepared", small_font, color_pen_B, 59, 245)
        Picture.Image = picture8
        '**************re-modify**********
        calendrier = dummy_calendrier
    End Sub

    Private Sub Archive_Generate_FTP_File_Histo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Archive_Generate_FTP_File_Histo.Click
        ftp_file_build()
    End Sub

    ''' <summary>
    ''' Writes twelve ftp scripts, one per month, each sending that month's daily images from the
    ''' short (8.3) form of path_archive, then paints a confirmation. Every month lists days 01 to
    ''' 31, so names such as 0231 appear even for months without that day. Year_of_file is the year
    ''' when the scripts are built, so with Save_Archive_year checked the scripts name only that
    ''' year's files.
    ''' </summary>
    Sub ftp_file_build()
        Dim short_path As String = path_archive
        short_path = short_path & "\AAA.AAA"
        Dim script_prefix, day_text, struct_month, date_archive As String
        Dim compt, compt_day As Integer
        ' A throwaway file AAA.AAA is created so that GetShortPathName has an existing file to
        ' resolve. Kill deletes it again below.
        FileOpen(1, path_archive + "\AAA.AAA", OpenMode.Output)
        PrintLine(1, "test path")
        FileClose(1)
        If System.IO.File.Exists(short_path) Then
            Dim sb As New System.Text.StringBuilder(short_path.Length)
            Dim ReturnCode As Integer = GetShortPathName(short_path, sb, sb.Capacity)
            If ReturnCode >= sb.Capacity Then
                ' This happens if the longFilename has higher code points than sb.Capacity.
                ' Increase the Capacity to ReturnCode + 1 so the next call to
                ' GetShortPathName() has the biggest chance to succeed ...provided
                ' the additional code points do not cause additional allocation.
                sb.Capacity = ReturnCode + 1
                ReturnCode = GetShortPathName(short_path, sb, sb.Capacity)
            End If
            If ReturnCode = 0 Then
                Throw New System.Exception("Error Calling GetShortPathName")
            End If
            '***********supress the file archive it makes a bug***************
            short_path = Mid(sb.ToString, 1, Len(sb.ToString) - 8)

        End If

        Kill(path_archive + "\AAA.AAA")

        Dim ligne1, ligne2, ligne3, ligne4 As String
        ligne1 = "" : ligne2 = "" : ligne3 = "" : ligne4 = ""
        '-----------write the first line with the date-----------
        FileOpen(1, "push_Head.txt", OpenMode.Input)
        Try
            Input(1, ligne1)
            Input(1, ligne2)
            Input(1, ligne3)
            Input(1, ligne4)
        Finally
            FileClose(1)
        End Try

        script_prefix = "push_m" : day_text = ""
        Dim Year_of_file As String = ""
        Year_of_file = Now.ToString("yyyy")
        For compt = 1 To 12
            ' The month number is joined without padding, so March gives push_m3.txt. The routines
            ' that run the scripts build the same unpadded names.
            FileOpen(1, script_prefix & compt & ".txt", OpenMode.Output)
            PrintLine(1, ligne1)
            PrintLine(1, ligne2)
            PrintLine(1, ligne3)
            PrintLine(1, ligne4)
            PrintLine(1, "binary")
            ' Mid on an Integer turns it into text, and values below 10 get a leading zero. Month
            ' 3 and day 7 therefore give 0307, or the current year followed by 0307 when
            ' Save_Archive_year is checked.
            struct_month = Mid(compt, 1)
            If compt < 10 Then
                struct_month = "0" & Mid(compt, 1)
            End If
            For compt_day = 1 To 31
                day_text = Mid(compt_day, 1)
                If compt_day < 10 Then
                    day_text = "0" & Mid(compt_day, 1)
                End If
                date_archive = struct_month & day_text
                If Save_Archive_year.Checked = True Then
                    date_archive = Year_of_file & date_archive
                End If
                ' Each send line joins the short archive path, a backslash and the file name, for
                ' example send <short path>\0307_his.png.
                PrintLine(1, "send " + short_path + "\" & date_archive & "_his.png")
                If Archive_ftp_file_with_spectrogram.Checked = True Then
                    PrintLine(1, "send " + short_path + "\" & date_archive & "_spe.png")
                End If
            Next
            PrintLine(1, "end")
            ' quit makes ftp exit, which lets the waiting Shell calls in the run routines return
            ' before their 10-second limit.
            PrintLine(1, "quit")
            FileClose(1)
        Next

        g.FillRectangle(Brushes.Black, 0, 0, 556, 556)
        Dim font_draw As Font = New Font("MS reference sans serif", 24)
        Dim color_pen As New SolidBrush(Color.FromArgb(255, 66, 66, 66))
        g.DrawString("The 12 files for FTP", font_draw, color_pen, 120, 225)
        g.DrawString("are generated", font_draw, color_pen, 160, 300)
        Picture.Image = picture8
    End Sub

    ''' <summary>
    ''' These option handlers, and the Keyboard_Bl click below, only call save_setup_enable, so
    ''' every change to an archive or alarm option goes through that one routine.
    ''' </summary>
    Private Sub Archive_FTP_onoff_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Archive_FTP_onoff.CheckedChanged
        save_setup_enable()
    End Sub

    Private Sub Archive_Generate_blank_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Archive_Generate_blank.CheckedChanged
        save_setup_enable()
    End Sub

    Private Sub Archive_ftp_file_with_spectrogram_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Archive_ftp_file_with_spectrogram.CheckedChanged
        save_setup_enable()
    End Sub

    Private Sub Alarm_10min0_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Alarm_10min0.CheckedChanged
        save_setup_enable()
    End Sub

    Private Sub Alarm_10min0_File_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Alarm_10min0_File.CheckedChanged
        save_setup_enable()
    End Sub

    Private Sub Alarm_batch_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Alarm_batch.CheckedChanged
        save_setup_enable()
    End Sub

    Private Sub Alarm_10min0_reboot_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Alarm_10min0_reboot.CheckedChanged
        save_setup_enable()
    End Sub

    Private Sub Keyboard_Bl_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Keyboard_Bl.Click
        save_setup_enable()
    End Sub

    ''' <summary>
    ''' Runs the daily upload on demand. On the first of a month this also creates the blank images
    ''' when Archive_Generate_blank is checked.
    ''' </summary>
    Private Sub Bt_FTP_Archive_now_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Bt_FTP_Archive_now.Click
        archive_ftp_thismonth()
    End Sub

    ''' <summary>
    ''' Acts only on the first day of a month, running the previous month's script. On 1 January,
    ''' AddMonths(-1) gives December, so push_m12.txt runs. Val drops the leading zero of MM, which
    ''' matches the unpadded script names. Shell waits up to 10 seconds for ftp before the message
    ''' is drawn. On any other day nothing runs and nothing is drawn.
    ''' </summary>
    Sub archive_ftp_lastmonth()
        Dim canvas As New SolidBrush(Color.FromArgb(255, 0, 0, 0))
        Dim font_draw As Font 'declaration
        font_draw = New Font("MS reference sans serif", 24)
        Dim color_pen_B As New SolidBrush(Color.FromArgb(255, 66, 66, 66))
        Dim today As DateTime = Now
        Dim date_day As Integer = today.ToString("dd")
        Dim date_month As String = ""
        If Val(date_day) = 1 Then 'if the days is 1 then ftp the month before
            today = Now
            date_month = Val(today.AddMonths(-1).ToString("MM"))
            Shell("ftp.exe -s:push_m" + date_month & ".txt", AppWinStyle.NormalFocus, True, 10000)
            g.FillRectangle(canvas, 0, 0, 556, 556)
            g.DrawString("Archive FTP transfer", font_draw, color_pen_B, 120, 150)
            g.DrawString("for the last month", font_draw, color_pen_B, 135, 225)
            g.DrawString("is terminate.", font_draw, color_pen_B, 180, 300)
            Picture.Image = picture8
        End If
    End Sub

    ''' <summary>
    ''' On the first of a month it can fill the new month with placeholder images, then it runs that
    ''' month's whole script. On other days it writes push_eco.txt for yesterday's images alone and
    ''' runs that instead. Both paths then paint a status message.
    ''' </summary>
    Sub archive_ftp_thismonth()
        Dim month_yesterday As String
        Dim day_yesterday As String
        ' The MM and dd text converts to Integer here, so "03" becomes 3. struct_month then names
        ' the unpadded script, while struct_month_string keeps the two-digit form used in image
        ' names.
        Dim struct_month As Integer = Now.ToString("MM")
        Dim compt_day As Integer = Now.ToString("dd")

        Dim canvas As New SolidBrush(Color.FromArgb(255, 0, 0, 0))
        Dim font_draw As Font = New Font("MS reference sans serif", 24)
        Dim color_pen_B As New SolidBrush(Color.FromArgb(255, 66, 66, 66))
        Dim day_text As String = ""
        Dim Year_of_file As String = ""
        Year_of_file = Now.ToString("yyyy")
        Dim struct_month_string, date_archive As String
        struct_month_string = Now.ToString("MM") : If struct_month < 10 Then : struct_month_string = "0" & Mid(struct_month, 1) : End If
        date_archive = ""
        ' The SORRY NO DATA picture is saved under every day name 01 to 31 of the current month
        ' that has no file yet, so each send line of this month's script finds a file. Existing
        ' images are never overwritten.
        If Val(compt_day) = 1 And Archive_Generate_blank.Checked = True Then
            g.FillRectangle(canvas, 0, 0, 556, 556)
            g.DrawString("SORRY NO DATA", font_draw, color_pen_B, 135, 225)
            g.DrawString("AVAILABLE", font_draw, color_pen_B, 185, 300)
            Picture.Image = picture8
            For compt_day = 1 To 31
                day_text = Mid(compt_day, 1)
                If compt_day < 10 Then
                    day_text = "0" & Mid(compt_day, 1)
                End If
                date_archive = struct_month_string & day_text
                If Save_Archive_year.Checked = True Then
                    date_archive = Year_of_file & date_archive
                End If
                If Not My.Computer.FileSystem.FileExists(path_archive & "\" & date_archive & "_his.png") Then
                    picture8.Save(path_archive & IO.Path.DirectorySeparatorChar & date_archive & "_his.png", Imaging.ImageFormat.Png)
                End If
                If Archive_ftp_file_with_spectrogram.Checked = True Then
                    If Not My.Computer.FileSystem.FileExists(path_archive & "\" & date_archive & "_spe.png") Then
                        picture8.Save(path_archive & IO.Path.DirectorySeparatorChar & date_archive & "_spe.png", Imaging.ImageFormat.Png)
                    End If
                End If
            Next
        End If

        ' The For loop above leaves compt_day at 32, so it is read again from the clock before the
        ' day-1 test.
        compt_day = Now.ToString("dd")
        If Val(compt_day) = 1 Then
            ' On the first, the whole current-month script runs and sends this month's names,
            ' including any placeholders just saved.
            Shell("ftp -s:push_m" & struct_month & ".txt", AppWinStyle.NormalFocus, True, 10000)
        Else
            ' Yesterday's date is used so that the day just finished is uploaded. Val strips the
            ' zeros and the If blocks put them back, so on 10 March month 3 and day 9 become 03
            ' and 09, giving 0309. The year also comes from yesterday.
            month_yesterday = Val(DateAdd("d", -1, Now).ToString("MM"))
            day_yesterday = Val(DateAdd("d", -1, Now).ToString("dd"))
            Dim Year_of_file_d_1 As String = Val(DateAdd("d", -1, Now).ToString("yyyy"))
            If day_yesterday < 10 Then
                day_yesterday = "0" & Mid(day_yesterday, 1)
            End If
            If month_yesterday < 10 Then
                month_yesterday = "0" & Mid(month_yesterday, 1)
            End If
            date_archive = month_yesterday & day_yesterday
            If Save_Archive_year.Checked = True Then
                date_archive = Year_of_file_d_1 & date_archive
            End If
            Dim filelist As String = path_archive & "\" & date_archive & "_his.png"
            ' When yesterday's histogram image does not exist, nothing is uploaded, but the
            ' completion message below is still drawn.
            If IO.File.Exists(filelist) Then
                Dim sb As New System.Text.StringBuilder(filelist.Length)
                Dim ReturnCode As Integer = GetShortPathName(filelist, sb, sb.Capacity)
                If ReturnCode >= sb.Capacity Then
                    ' This happens if the longFilename has higher code points than sb.Capacity.
                    ' Increase the Capacity to ReturnCode + 1 so the next call to
                    ' GetShortPathName() has the biggest chance to succeed ...provided
                    ' the additional code points do not cause additional allocation.
                    sb.Capacity = ReturnCode + 1
                    ReturnCode = GetShortPathName(filelist, sb, sb.Capacity)
                End If
                filelist = sb.ToString
                If ReturnCode = 0 Then
                    Throw New System.Exception("Error Calling GetShortPathName")
                End If
                ' The cut equals the long file-name length: 12 characters for MMDD_his.png and 16
                ' with the year prefix. What remains is joined directly to date_archive in the
                ' send lines, so it has to keep its trailing backslash.
                If Save_Archive_year.Checked = False Then
                    filelist = Mid(sb.ToString, 1, Len(sb.ToString) - 12)
                Else
                    filelist = Mid(sb.ToString, 1, Len(sb.ToString) - 16)
                End If
                Dim ligne1, ligne2, ligne3, ligne4 As String
                ligne1 = "" : ligne2 = "" : ligne3 = "" : ligne4 = ""
                '-----------write the first line with the date-----------
                FileOpen(1, "push_Head.txt", OpenMode.Input)
                Try
                    Input(1, ligne1)
                    Input(1, ligne2)
                    Input(1, ligne3)
                    Input(1, ligne4)
                Finally
                    FileClose(1)
                End Try
                ' push_eco.txt is rewritten on each run. It has the same header, binary, end and
                ' quit lines as the monthly scripts, but only yesterday's one or two send lines.
                FileOpen(1, "push_eco.txt", OpenMode.Output)
                PrintLine(1, ligne1)
                PrintLine(1, ligne2)
                PrintLine(1, ligne3)
                PrintLine(1, ligne4)
                PrintLine(1, "binary")
                PrintLine(1, "send " + filelist & date_archive & "_his.png")
                If Archive_ftp_file_with_spectrogram.Checked = True Then
                    PrintLine(1, "send " + filelist & date_archive & "_spe.png")
                End If
                PrintLine(1, "end")
                PrintLine(1, "quit")
                FileClose(1)
                Shell("ftp -s:push_eco.txt", AppWinStyle.NormalFocus, True, 10000)
            End If
        End If

        g.FillRectangle(canvas, 0, 0, 556, 556)
        ' This uses the same condition as the placeholder step, so the longer message appears
        ' exactly when that step ran.
        If Val(compt_day) = 1 And Archive_Generate_blank.Checked = True Then
            g.DrawString("Blank pictures for this new", font_draw, color_pen_B, 65, 100)
            g.DrawString("month are created.", font_draw, color_pen_B, 140, 175)
            g.DrawString("Archive FTP transfer", font_draw, color_pen_B, 130, 275)
            g.DrawString("terminate.", font_draw, color_pen_B, 215, 350)
        Else
            g.DrawString("Archive FTP transfer", font_draw, color_pen_B, 130, 225)
            g.DrawString("terminate.", font_draw, color_pen_B, 210, 300)
        End If
        Picture.Image = picture8
    End Sub

    ''' <summary>
    ''' Runs the month script chosen by ftp_build (1 to 12, set by the month buttons) and waits up
    ''' to 10 seconds. It then shows which month finished.
    ''' </summary>
    Sub ftp_un_mois()
        Shell("ftp.exe -s:push_m" & ftp_build & ".txt", AppWinStyle.NormalFocus, True, 10000)
        Dim canvas As New SolidBrush(Color.FromArgb(255, 0, 0, 0))
        g.FillRectangle(canvas, 0, 0, 556, 556)
        Dim font_draw As Font = New Font("MS reference sans serif", 24)
        Dim color_pen_B As New SolidBrush(Color.FromArgb(255, 66, 66, 66))
        g.DrawString("Archive FTP procedure", font_draw, color_pen_B, 100, 225)
        Dim month_name As String = "Terminate for "
        If ftp_build = 1 Then : month_name = month_name & "january" : End If
        If ftp_build = 2 Then : month_name = month_name & "february" : End If
        If ftp_build = 3 Then : month_name = month_name & "march" : End If
        If ftp_build = 4 Then : month_name = month_name & "april" : End If
        If ftp_build = 5 Then : month_name = month_name & "may" : End If
        If ftp_build = 6 Then : month_name = month_name & "june" : End If
        If ftp_build = 7 Then : month_name = month_name & "july" : End If
        If ftp_build = 8 Then : month_name = month_name & "august" : End If
        If ftp_build = 9 Then : month_name = month_name & "september" : End If
        If ftp_build = 10 Then : month_name = month_name & "october" : End If
        If ftp_build = 11 Then : month_name = month_name & "november" : End If
        If ftp_build = 12 Then : month_name = month_name & "december" : End If
        Dim yo As Integer = g.MeasureString(month_name, font_draw).Height
        Dim x As Integer = g.MeasureString(month_name, font_draw).Width
        ' Centres the text horizontally. For a 300-pixel width, x_center is Int(278.5 - 150) =
        ' 128, and the text is drawn at 143 after the 15-pixel shift. y is fixed at Int(0.545454 ×
        ' 556) = 303.
        Dim x_center As Integer = Int(0.5 * 557 - x / 2)
        Dim y_center As Integer = Int(0.545454 * 556)
        g.DrawString(month_name, font_draw, color_pen_B, x_center + 15, y_center)
        Picture.Image = picture8
    End Sub

    ''' <summary>
    ''' Each month button stores its month number in ftp_build before calling ftp_un_mois, which
    ''' reads it for both the script name and the label.
    ''' </summary>
    Private Sub BT_ftp_janvier_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BT_ftp_janvier.Click
        ftp_build = 1
        ftp_un_mois()
    End Sub

    Private Sub BT_ftp_fevrier_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BT_ftp_fevrier.Click
        ftp_build = 2
        ftp_un_mois()
    End Sub

    Private Sub BT_ftp_mars_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BT_ftp_mars.Click
        ftp_build = 3
        ftp_un_mois()
    End Sub

    Private Sub BT_ftp_avril_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BT_ftp_avril.Click
        ftp_build = 4
        ftp_un_mois()
    End Sub

    Private Sub BT_ftp_mai_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BT_ftp_mai.Click
        ftp_build = 5
        ftp_un_mois()
    End Sub

    Private Sub BT_ftp_juin_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BT_ftp_juin.Click
        ftp_build = 6
        ftp_un_mois()
    End Sub

    Private Sub BT_ftp_juillet_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BT_ftp_juillet.Click
        ftp_build = 7
        ftp_un_mois()
    End Sub

    Private Sub BT_ftp_aout_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BT_ftp_aout.Click
        ftp_build = 8
        ftp_un_mois()
    End Sub

    Private Sub BT_ftp_septembre_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BT_ftp_septembre.Click
        ftp_build = 9
        ftp_un_mois()
    End Sub

    Private Sub BT_ftp_octobre_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BT_ftp_octobre.Click
        ftp_build = 10
        ftp_un_mois()
    End Sub

    Private Sub BT_ftp_novembre_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BT_ftp_novembre.Click
        ftp_build = 11
        ftp_un_mois()
    End Sub

    Private Sub BT_ftp_decembre_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BT_ftp_decembre.Click
        ftp_build = 12
        ftp_un_mois()
    End Sub

    ''' <summary>
    ''' A key-down followed by a key-up toggles Scroll Lock, so each tick flips its LED and
    ''' successive ticks make it blink while Keyboard_Bl is checked.
    ''' </summary>
    Private Sub Timer_AL_10min_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer_AL_10min.Tick
        If Keyboard_Bl.Checked = True Then
            keybd_event(Keys.Scroll, 0, KEYEVENTF_EXTENDEDKEY, 0)
            keybd_event(Keys.Scroll, 0, KEYEVENTF_EXTENDEDKEY Or KEYEVENTF_KEYUP, 0)
        End If
    End Sub

    ''' <summary>
    ''' Same blink scheme on Caps Lock. Each toggle also changes the case of anything typed while it
    ''' is on.
    ''' </summary>
    Private Sub Timer_AL_quantity_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer_AL_quantity.Tick
        If Keyboard_Bl.Checked = True Then
            keybd_event(Keys.CapsLock, 0, KEYEVENTF_EXTENDEDKEY, 0)
            keybd_event(Keys.CapsLock, 0, KEYEVENTF_EXTENDEDKEY Or KEYEVENTF_KEYUP, 0)
        End If
    End Sub

    ''' <summary>
    ''' Toggles Caps Lock and Scroll Lock together on each tick, so both LEDs blink in step.
    ''' </summary>
    Private Sub Timer_AL_danger_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer_AL_danger.Tick
        If Keyboard_Bl.Checked = True Then
            keybd_event(Keys.CapsLock, 0, KEYEVENTF_EXTENDEDKEY, 0)
            keybd_event(Keys.CapsLock, 0, KEYEVENTF_EXTENDEDKEY Or KEYEVENTF_KEYUP, 0)
            keybd_event(Keys.Scroll, 0, KEYEVENTF_EXTENDEDKEY, 0)
            keybd_event(Keys.Scroll, 0, KEYEVENTF_EXTENDEDKEY Or KEYEVENTF_KEYUP, 0)
        End If
    End Sub

    ''' <summary>
    ''' The low bit of GetKeyState is set when that key's toggle is on. Only keys that are on get a
    ''' press, so all three LEDs end off and keys already off are left alone. Nothing happens unless
    ''' Keyboard_Bl is checked.
    ''' </summary>
    Sub led_keyboard_off()
        If Keyboard_Bl.Checked Then
            If (GetKeyState(Keys.Scroll) And 1) Then
                keybd_event(Keys.Scroll, 0, KEYEVENTF_EXTENDEDKEY, 0)
                keybd_event(Keys.Scroll, 0, KEYEVENTF_EXTENDEDKEY Or KEYEVENTF_KEYUP, 0)
            End If
            If (GetKeyState(Keys.NumLock) And 1) Then
                keybd_event(Keys.NumLock, 0, KEYEVENTF_EXTENDEDKEY, 0)
                keybd_event(Keys.NumLock, 0, KEYEVENTF_EXTENDEDKEY Or KEYEVENTF_KEYUP, 0)
            End If
            If (GetKeyState(Keys.CapsLock) And 1) Then
                keybd_event(Keys.CapsLock, 0, KEYEVENTF_EXTENDEDKEY, 0)
                keybd_event(Keys.CapsLock, 0, KEYEVENTF_EXTENDEDKEY Or KEYEVENTF_KEYUP, 0)
            End If
        End If
    End Sub
End Class
