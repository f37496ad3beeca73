' Startup helpers for the Histogram form. They create default FTP command scripts when they are
' missing, split the last saved IP address into four octet text boxes, and read or append the
' record "hit" lines in histogram.hit. They also seed default values under a per-user registry key
' and attach tooltips to the form's controls at load time. load_histogram_hit and
' save_histogram_hit share the hit_* strings and the hit_update bit mask. Registry_checkout reads
' the octet boxes that last_ip_exist fills, so last_ip_exist must run first for that branch. All
' files use relative paths, so they resolve against the process's current directory.
Imports Microsoft.Win32
Imports System.Drawing.Graphics
Imports System.Security.Cryptography
Imports System.Drawing.Bitmap
Imports System.Drawing.Imaging

Partial Public Class Histogram
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Writes each of the three FTP script files only when it is absent, so a file the user has
    ''' already edited is never overwritten. The host, account, password and folder lines are
    ''' placeholders that the user is expected to replace.
    ''' </summary>
    Sub push_his_txt_exist()
        Dim exist As Boolean = My.Computer.FileSystem.FileExists("push_his.txt")
        If Not exist Then

            ' File number 1 is reused by every block in this class. Each block must call FileClose
            ' before the next FileOpen, because opening a number that is still open raises an
            ' error. OpenMode.Output creates the file.
            FileOpen(1, "push_his.txt", OpenMode.Output)
            PrintLine(1, "Open ftp.server.com")
            PrintLine(1, "Account")
            PrintLine(1, "Password")
            PrintLine(1, "cd /eventualy_other_folder")
            PrintLine(1, "binary")
            PrintLine(1, "send picture8.png")
            PrintLine(1, "bye")
            PrintLine(1, "quit")
            FileClose(1)

        End If


        ' The same flag variable is reused for each file check, and the result is recomputed
        ' before each block.
        exist = My.Computer.FileSystem.FileExists("push_Head.txt")
        If Not exist Then

            FileOpen(1, "push_Head.txt", OpenMode.Output)
            PrintLine(1, "Open ftp.server.com")
            PrintLine(1, "Account")
            PrintLine(1, "Password")
            PrintLine(1, "cd /eventualy_other_folder")
            PrintLine(1, "binary")
            PrintLine(1, "send Archive File")
            PrintLine(1, "bye")
            PrintLine(1, "quit")
            PrintLine(1, " ")
            PrintLine(1, "This file is used to generate the 12 FTP file used for the Archive FTP")
            PrintLine(1, "Edite only the lines 1 to 4")
            FileClose(1)

        End If

        exist = My.Computer.FileSystem.FileExists("push_ip.txt")
        If Not exist Then

            FileOpen(1, "push_ip.txt", OpenMode.Output)
            PrintLine(1, "Open ftp.server.com")
            PrintLine(1, "Account")
            PrintLine(1, "Password")
            PrintLine(1, "cd /eventualy_other_folder")
            PrintLine(1, "binary")
            PrintLine(1, "send ip_now.txt")
            PrintLine(1, "bye")
            PrintLine(1, "quit")
            FileClose(1)

        End If

    End Sub

    ''' <summary>
    ''' Rebuilds the four octet boxes from the first field of ip_now.txt. IP_range4 receives the
    ''' first octet and IP_range1 the last. If the file is absent, the boxes keep whatever they
    ''' already hold.
    ''' </summary>
    Sub last_ip_exist()

        Dim exist As Boolean
        exist = My.Computer.FileSystem.FileExists("ip_now.txt")


        If exist Then

            Dim last_ip As String = ""
            FileOpen(1, "ip_now.txt", OpenMode.Input)
            ' Input reads only up to the first comma or line end, so anything after that in the
            ' file is ignored.
            Input(1, last_ip)
            FileClose(1)

            ' Fifteen characters is the length of the longest dotted quad, 255.255.255.255.
            ' Anything beyond that is cut off before parsing.
            If Len(last_ip) > 15 Then
                last_ip = Mid(last_ip, 1, 15)
            End If


            ' The boxes are cleared first because the loop below builds each octet by appending
            ' characters.
            IP_range4.Text = ""
            IP_range3.Text = ""
            IP_range2.Text = ""
            IP_range1.Text = ""
            ' dot_count selects which box the current character goes to. A fourth dot pushes it to
            ' 4, and no branch matches that value, so any trailing characters are dropped.
            Dim dot_count As Integer = 0

            Dim i As Integer
            For i = 1 To 15

                If Mid(last_ip, i, 1) = "." Then
                    dot_count = dot_count + 1
                    ' Dots only advance the counter and are never copied into a box.
                    GoTo skip

                End If

                ' Spaces are skipped, so space-padded text still gives clean octets.
                If dot_count = 0 And Mid(last_ip, i, 1) <> " " Then

                    IP_range4.Text = IP_range4.Text & Mid(last_ip, i, 1)

                End If


                If dot_count = 1 And Mid(last_ip, i, 1) <> " " Then

                    IP_range3.Text = IP_range3.Text & Mid(last_ip, i, 1)

                End If



                If dot_count = 2 And Mid(last_ip, i, 1) <> " " Then

                    IP_range2.Text = IP_range2.Text & Mid(last_ip, i, 1)

                End If


                If dot_count = 3 And Mid(last_ip, i, 1) <> " " Then

                    IP_range1.Text = IP_range1.Text & Mid(last_ip, i, 1)

                End If

skip:

            Next

        End If

    End Sub

    ''' <summary>
    ''' Scans the whole of histogram.hit and keeps the text after each known 25-character label.
    ''' Because save_histogram_hit appends, a label can appear many times, and the last occurrence
    ''' wins.
    ''' </summary>
    Sub load_histogram_hit()
        Dim entre As String = ""
        Dim exist As Boolean
        exist = My.Computer.FileSystem.FileExists("histogram.hit")

        If exist Then
            ' The fields are cleared first, so a label that never appears in the file leaves its
            ' field as an empty string rather than a stale value.
            hit_10min = ""
            hit_1_day = ""
            hit_dbmax = ""
            hit_dbmin = ""


            FileOpen(1, "histogram.hit", OpenMode.Input)
            While Not EOF(1)
                ' Input splits on commas as well as line ends, so a stored value that contains a
                ' comma arrives as separate reads. Only the piece carrying the label is matched.
                Input(1, entre)
                ' Each label is exactly 25 characters including the trailing "= ", so Mid(entre,
                ' 26) returns everything after it.
                If Mid(entre, 1, 25) = "Hit strikes in one day = " Then

                    hit_1_day = Mid(entre, 26)


                End If
                If Mid(entre, 1, 25) = "Hit strikes 10 minutes = " Then

                    hit_10min = Mid(entre, 26)

                End If

                If Mid(entre, 1, 25) = "Hit of max signal str. = " Then

                    hit_dbmax = Mid(entre, 26)


                End If
                If Mid(entre, 1, 25) = "Hit of min signal str. = " Then

                    hit_dbmin = Mid(entre, 26)

                End If

            End While
            FileClose(1)
        Else
            ' When the file does not exist, these built-in defaults are used instead. Each one is
            ' laid out in the same text form that the labelled lines store.
            hit_1_day = "01/01/2006 0"
            hit_10min = "01/01/2006 00H00  0"
            hit_dbmax = "01/01/2006 xx:xx:xx -200"
            hit_dbmin = "01/01/2006 xx:xx:xx -1"
        End If

    End Sub

    ''' <summary>
    ''' Appends one labelled line for each bit set in hit_update. The bits are 1 for the day count,
    ''' 2 for the 10-minute count, 4 for max signal and 8 for min signal. For example, hit_update =
    ''' 5 writes the day line and the max-signal line. When hit_update is 0, the file is not touched
    ''' at all.
    ''' </summary>
    Sub save_histogram_hit()
        If hit_update <> 0 Then

            ' Append mode keeps earlier records in the file. load_histogram_hit relies on this by
            ' taking the last line for each label.
            FileOpen(1, "histogram.hit", OpenMode.Append)

            If (hit_update And 1) = 1 Then
                PrintLine(1, "Hit strikes in one day = " + hit_1_day)
            End If
            If (hit_update And 2) = 2 Then
                PrintLine(1, "Hit strikes 10 minutes = " + hit_10min)
            End If
            If (hit_update And 4) = 4 Then
                PrintLine(1, "Hit of max signal str. = " + hit_dbmax)
            End If
            If (hit_update And 8) = 8 Then
                PrintLine(1, "Hit of min signal str. = " + hit_dbmin)
            End If

            ' Resetting the mask means a second call writes nothing until some bit is set again.
            hit_update = 0

            FileClose(1)

        End If
    End Sub

    ''' <summary>
    ''' Ensures the Histogram key under HKEY_CURRENT_USER exists and fills in any Dns* values that
    ''' are missing. It treats an empty or missing DnsCurrentIP as a first run. SunHisto is checked
    ''' separately, so it is also added to keys that already hold the Dns values.
    ''' </summary>
    Sub Registry_checkout()

        Dim myKey As RegistryKey
        Dim myget As String = ""
        ' CreateSubKey opens the key for writing, or creates it if it is absent. The returned
        ' handle is used for every SetValue call below and is released by Close at the end.
        myKey = Registry.CurrentUser.CreateSubKey("Software\VB and VBA Program Settings\Histogram")


        ''  @"
        '' Windows Registry Editor Version 5.00
        ''[HKEY_CURRENT_USER\Software\VB and VBA Program Settings\Histogram]
        ''"DnsCurrentIP"="0.0.0.0"
        ''"DnsWildcard"="Off"
        ''"DnsAccount"="Account"
        ''"DnsPassword"="Password"
        ''"DnsHostName"="webSite.dyndns.org"
        ''"DnsDateUpdate"="16/08/2014 00:00:00"
        ''"DnsLog"="Off"
        ''@"


        myget = My.Computer.Registry.GetValue _
        ("HKEY_CURRENT_USER\Software\VB and VBA Program Settings\Histogram", "DnsCurrentIP", "")
        ' GetValue returns the supplied default "" when a value is missing. A missing key would
        ' give Nothing, which VB also treats as equal to "". Either way, the first-run block runs.
        If myget = "" Then
            '' If no registry folder, Start to write initial data
            myget = My.Computer.Registry.GetValue _
            ("HKEY_CURRENT_USER\Software\VB and VBA Program Settings\Histogram", "DnsAccount", "")
            ' Each Dns value is written only when it is empty, so a value that already exists
            ' keeps its setting even while the first-run block runs.
            If myget = "" Then
                myKey.SetValue("DnsAccount", "Account")
            End If

            myget = My.Computer.Registry.GetValue _
            ("HKEY_CURRENT_USER\Software\VB and VBA Program Settings\Histogram", "DnsPassword", "")
            If myget = "" Then
                myKey.SetValue("DnsPassword", "Password")
            End If

            myget = My.Computer.Registry.GetValue _
            ("HKEY_CURRENT_USER\Software\VB and VBA Program Settings\Histogram", "DnsHostName", "")
            If myget = "" Then
                myKey.SetValue("DnsHostName", "WebSite.dyndns.org")
            End If

            myget = My.Computer.Registry.GetValue _
            ("HKEY_CURRENT_USER\Software\VB and VBA Program Settings\Histogram", "DnsDateUpdate", "")
            If myget = "" Then
                ' SetValue with a Date stores its string form, which follows the current culture's
                ' date format.
                myKey.SetValue("DnsDateUpdate", Now)
            End If

            myget = My.Computer.Registry.GetValue _
            ("HKEY_CURRENT_USER\Software\VB and VBA Program Settings\Histogram", "DnsWildcard", "")
            If myget = "" Then
                myKey.SetValue("DnsWildcard", "Off")
            End If

            myget = My.Computer.Registry.GetValue _
            ("HKEY_CURRENT_USER\Software\VB and VBA Program Settings\Histogram", "DnsLog", "")
            If myget = "" Then
                myKey.SetValue("DnsLog", "Off")
            End If

            Dim current_ip As String = ""
            ' With hourly checking on, the IP comes from the octet boxes that last_ip_exist
            ' filled. IP_ask is called only when those boxes read 255.255.255.255. With hourly
            ' checking off, IP_ask is always called, starting from an empty string.
            If IP_checkHours.Checked Then
                current_ip = IP_range4.Text & "." & IP_range3.Text & "." & IP_range2.Text & "." & IP_range1.Text
                If current_ip = "255.255.255.255" Then
                    IP_ask(current_ip)
                End If
            Else
                IP_ask(current_ip)
            End If
            ' The text "*no connection*" is stored as 255.255.255.255. That is the same value the
            ' checked branch above treats as needing a new IP_ask.
            If current_ip = "*no connection*" Then current_ip = "255.255.255.255"
            myKey.SetValue("DnsCurrentIP", current_ip)
        End If

        ' This check runs outside the first-run block, so SunHisto gets its default even when
        ' DnsCurrentIP was already set.
        myget = My.Computer.Registry.GetValue _
        ("HKEY_CURRENT_USER\Software\VB and VBA Program Settings\Histogram", "SunHisto", "")
        If myget = "" Then
            '' If no registry folder, Start to write initial data
            myKey.SetValue("SunHisto", "Type2")
        End If
        myKey.Close()

    End Sub

#Region "Boutonts"

    ''' <summary>
    ''' Runs on the form's Load event and attaches hover help to the controls. One ToolTip instance
    ''' serves every control, so the delay settings below apply to all of them.
    ''' </summary>
    Private Sub Tooltips_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim toolTip1 As New ToolTip()

        '' Create the ToolTip and associate with the Form container.


        toolTip1.AutoPopDelay = 8000
        ' The delays are in milliseconds. The tip appears 250 ms after the pointer settles, stays
        ' for 8 seconds, and takes 500 ms to reappear when the pointer moves to another control.
        toolTip1.InitialDelay = 250
        toolTip1.ReshowDelay = 500
        ' ShowAlways lets the tips show even when the form is not the active window.
        toolTip1.ShowAlways = True

        '' Set up the ToolTip text for object1.
        toolTip1.SetToolTip(Picture, "Click on the picture to active and desactive the scheduler")
        toolTip1.SetToolTip(Day_Light, "If you are located in daylight country, check this option")
        toolTip1.SetToolTip(Offset_UT, "Set the UT offset time in your country")
        toolTip1.SetToolTip(Location_longitude, "Your longitude in ddd.dddddd format. Negative for W")
        toolTip1.SetToolTip(Location_latitude, "Your latitude in dd.dddddd format. Negative for S")
        toolTip1.SetToolTip(Today_gradiant, "Not checked, the histogram draw a gradiant color, checked, low & high value show other color")
        toolTip1.SetToolTip(Days60_gradiant, "Not checked, the 120 days show a gradiant color, checked, Low & high value show different color")
        toolTip1.SetToolTip(draw_db_max, "Draw or not the maximum signal strength")
        toolTip1.SetToolTip(draw_db_av, "Draw or not the average signal strength")
        toolTip1.SetToolTip(draw_db_min, "Draw or not the minimum signal strength")
        toolTip1.SetToolTip(Save_Archive, "If enable, the picture will also being savet in the archive folder with date of name")
        toolTip1.SetToolTip(Save_Archive_year, "If enable, the picture archive will include the year as follows YYYYMMDD")
        toolTip1.SetToolTip(Generate_120days, "If enable, the program will update the 120 next days. Easy for editing, but slower")

        ' These three tips describe the folder buttons for histogram output, LR data input and
        ' archive pictures.
        toolTip1.SetToolTip(bt_path_histo, "Set the path where the new histogram files will be saved")
        toolTip1.SetToolTip(bt_path_data, "Set the path of the folder where LR created the date.cvs files")
        toolTip1.SetToolTip(bt_path_archive, "Set the path where all archived pictures will be saved")

        ' The Bt_Low and Bt_High buttons set the date range that Bt_Go then processes.
        toolTip1.SetToolTip(Bt_Low, "Set the start date for an automatic histogram generation")
        toolTip1.SetToolTip(Bt_High, "Set the end date for an automatic histogram generation")
        toolTip1.SetToolTip(Bt_Go, "When Start & end dates are selected, click here to begin the automatic generation")

        toolTip1.SetToolTip(bt_reset, "Reset all data, like a start program")
        toolTip1.SetToolTip(bt_save_data, "Save the editing/new archive")
        toolTip1.SetToolTip(save_picture, "Save the picture8.png & eventually the archived pictures")
        toolTip1.SetToolTip(bt_refresh, "Refresh the picture")
        toolTip1.SetToolTip(bt_Load_Histo, "Load the created histogram")
        toolTip1.SetToolTip(bt_Load_Data, "Load the original histogram file created by LR")
        toolTip1.SetToolTip(HScrollBar1, "Easy selection Date")

        ' The flag controls are status indicators, and their tips state what each lit flag means.
        toolTip1.SetToolTip(Data_ok, "On when data is present")
        toolTip1.SetToolTip(flag_File_LR, "The file created by LR is present")
        toolTip1.SetToolTip(flag_file_LR_yesterday, "The file created by LR is present for yesterday")
        toolTip1.SetToolTip(flag_file_histo, "The file created by this program is present")
        toolTip1.SetToolTip(flag_file_histo_yesterday, "The file created by this program is present for yesterday")
        toolTip1.SetToolTip(Date_selection, "Select here the date")
        toolTip1.SetToolTip(bt_display_type, "Select the maximum hit value for a period of 120 days")

        ' These tips cover the scheduler, whose FTP upload uses the push_his.txt script created in
        ' push_his_txt_exist.
        toolTip1.SetToolTip(Bt_schedul_interval, "Select the interval FTP process schedule 10-20-30-60 minutes")
        toolTip1.SetToolTip(Shedul_ON_startup, "If checked, le schedule process is active when the program starts")
        toolTip1.SetToolTip(Bt_schedul_active, "Start the schedule process")
        toolTip1.SetToolTip(Bt_FTP_Now, "Send immediately the picture8.png on the WEB. See the file 'push_his.txt'")
        toolTip1.SetToolTip(Schedul_ftp, "If checked, the picture8.png will be send to the web. See the file 'push_his.txt'")

        toolTip1.SetToolTip(Spectrum_sun, "Draw the sunrise and sunset to the picture5m.bmp for the next day")
        toolTip1.SetToolTip(Spectrum_Archive, "Save the 'picture5yesterday.bmp' to the archive folder to '[yyyy]mmdd_spe.png'")
        toolTip1.SetToolTip(Bt_Spectrum_Test_sun, "Do a test, create the file. Normally this action will be activated at 23H55 all days")
        toolTip1.SetToolTip(Bt_Spectrum_Test_old, "Do a test, save the file directly. Normally this action will be activated at 00H05 all days")

        ' Archive_Generate_blank is given a tooltip twice in this group. SetToolTip replaces the
        ' earlier text, so the second string is the one shown.
        toolTip1.SetToolTip(Archive_FTP_onoff, "If checked, at 00H07 all days, the archive pictures will be send to the net")
        toolTip1.SetToolTip(Archive_Generate_blank, "If checked, at the beginning of a new mounth, new blank pictures will be created")
        toolTip1.SetToolTip(Bt_FTP_Archive_now, "Send directly the archive like at 00H07")
        toolTip1.SetToolTip(Archive_Generate_FTP_File_Histo, "Generate the 12 files used for the FTP procedure. Edit the 'head_m.txt' first")
        toolTip1.SetToolTip(Archive_Generate_blank, "If checked, before the FTP procedure at a new day of a month, new pictures of the month will be created")
        toolTip1.SetToolTip(Archive_ftp_file_with_spectrogram, "If checked, the archive FTP file includes the archives of the spectrum")

        ' There is one tip per month button. Each button sends that month's archived pictures.
        toolTip1.SetToolTip(BT_ftp_janvier, "Send to the web all archived pictures for January")
        toolTip1.SetToolTip(BT_ftp_fevrier, "Send to the web all archived pictures for February")
        toolTip1.SetToolTip(BT_ftp_mars, "Send to the web all archived pictures for March")
        toolTip1.SetToolTip(BT_ftp_avril, "Send to the web all archived pictures for April")
        toolTip1.SetToolTip(BT_ftp_mai, "Send to the web all archived pictures for May")
        toolTip1.SetToolTip(BT_ftp_juin, "Send to the web all archived pictures for June")
        toolTip1.SetToolTip(BT_ftp_juillet, "Send to the web all archived pictures for July")
        toolTip1.SetToolTip(BT_ftp_aout, "Send to the web all archived pictures for August")
        toolTip1.SetToolTip(BT_ftp_septembre, "Send to the web all archived pictures for September")
        toolTip1.SetToolTip(BT_ftp_octobre, "Send to the web all archived pictures for October")
        toolTip1.SetToolTip(BT_ftp_novembre, "Send to the web all archived pictures for November")
        toolTip1.SetToolTip(BT_ftp_decembre, "Send to the web all archived pictures for December")


        ' The alarm tips name the WAV, text and batch files tied to each alarm. The file names are
        ' given in the tip strings themselves.
        toolTip1.SetToolTip(Alarm_10min0, "If no strikes are detected the last 10 minutes, the WAV file 'AL1_10min.wav' will be played")
        toolTip1.SetToolTip(Alarm_10min0_File, "If no strikes are detected in the last 10 minutes, a file named 'AL1_10min.txt' is generated")
        toolTip1.SetToolTip(Alarm_10min0_reboot, "If checked and 0 strikes are detected the last 10 minutes, the PC will be rebooted")
        toolTip1.SetToolTip(Alarm1_enable, "If enable, when the detected strike quantity is higher the value, the WAV file 'AL1_quantity' will be played")
        toolTip1.SetToolTip(Alarm2_enable, "If enable, when the detected strike quantity is higher the value, the WAV file 'AL2_quantity' will be played")
        toolTip1.SetToolTip(Alarm3_enable, "If enable, when detected strike quantity is higher the value, the WAV file 'AL3_quantity' will be played")
        toolTip1.SetToolTip(Alarm4_enable, "If enable, when detected strike quantity is higher the value, the WAV file 'AL4_quantity' will be played")

        toolTip1.SetToolTip(Alarm1_value, "Set the trigger value to play the file 'AL1_quantity'")
        toolTip1.SetToolTip(Alarm2_value, "Set the trigger value to play the file 'AL2_quantity'")
        toolTip1.SetToolTip(Alarm3_value, "Set the trigger value to play the file 'AL3_quantity'")
        toolTip1.SetToolTip(Alarm4_value, "Set the trigger value to play the file 'AL4_quantity'")

        toolTip1.SetToolTip(danger1_enable, "If enable, when the danger is higher than the value, the WAV file 'AL1_danger' will be played")
        toolTip1.SetToolTip(danger2_enable, "If enable, when the danger is higher than the value, the WAV file 'AL2_danger' will be played")
        toolTip1.SetToolTip(danger3_enable, "If enable, when the danger is higher than the value, the WAV file 'AL3_danger' will be played")
        toolTip1.SetToolTip(danger4_enable, "If enable, when the danger is higher than the value, the WAV file 'AL4_danger' will be played")

        toolTip1.SetToolTip(danger1_value, "Set the trigger % to play the file 'AL1_danger'")
        toolTip1.SetToolTip(danger2_value, "Set the trigger % to play the file 'AL2_danger'")
        toolTip1.SetToolTip(danger3_value, "Set the trigger % to play the file 'AL3_danger'")
        toolTip1.SetToolTip(danger4_value, "Set the trigger % to play the file 'AL4_danger'")

        ' These tips cover the IP features: manual check, 30-minute checking, logging, FTP upload
        ' of ip_now.txt, mail on change and the DynDns update.
        toolTip1.SetToolTip(Check_IP, "Retrive your IP now")
        toolTip1.SetToolTip(IP_checkHours, "If enable, the IP will be checked every 30 min.")
        toolTip1.SetToolTip(IP_log, "If enable, the historic IP will be actived")
        toolTip1.SetToolTip(IP_ftp, "If enable, the file 'ip_now.txt' will be transfered on the web, edit the file 'ip_push.txt' first")
        toolTip1.SetToolTip(IP_histogram, "If enable, the IP will be crypt and present on the picture8 for the current day")
        toolTip1.SetToolTip(FTP_IP_now, "Push immediately the file 'ip_now.txt' to the web, edit first the file 'ip.push.txt'")
        toolTip1.SetToolTip(bt_IP_retrive, "When you have downloaded a histogram form another station, you can retrieve his IP address")
        toolTip1.SetToolTip(Alarm_batch, "If checked and if an alarm is active, one of the nine batch file is called. File name of this batch are 'AL1_10min.bat','AL%_danger.bat','AL%_quantity.bat'")
        toolTip1.SetToolTip(Alarm_test, "Test the batch file named 'AL1_10min.bat'")
        toolTip1.SetToolTip(IP_Mail, "If checked, when the IP change, a mail is send by using the file 'histogram_mail.txt'")
        toolTip1.SetToolTip(Keyboard_Bl, "If checked, when an alarm is active, the keyboard LED will blink and desactivate the screen saver")
        toolTip1.SetToolTip(IP_Update_DynDns, "When checked, The DynDns server will be updated if the IP change, or make a refresh if necessary.")

    End Sub


#End Region


End Class
