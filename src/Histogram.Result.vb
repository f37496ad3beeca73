' Refreshes the daily results form: it fills a 12-by-6 grid of ten-minute slots from one of four
' 144-slot arrays, then scans the day for its total, extremes and their times. When Data_ok is
' checked it compares those results with the 120-day history and the stored records, and sets
' hit_update bits for any record it replaces. It then fills the last-two-hours boxes and derives
' Danger_value from them and the 120-day 10-minute peak. Last, it raises sound, batch, file,
' reboot and timer alarms. Each stage reads text or fields that the stage before it wrote, so the
' stages must keep their order.
Imports System.IO
Imports System.Runtime.InteropServices
Imports System.Threading
Imports System.Drawing.Printing

Partial Public Class Histogram
    Inherits System.Windows.Forms.Form

#Region "refresh_result"

    '***************************************************
    '* Procedure       : refresh_result
    '* Description     : display thunder daily result
    '***************************************************
    Sub refresh_result()
        ' Reused for several kinds of index: a grid slot from 0 to 143, days back from 1 to 120 in
        ' the history scans, and the day offset taken from UpDown_120days.
        Dim a As Integer           'Index into arrays
        ' Alarm category chosen below: 0 none, 1 ten minutes without strikes, 2 danger threshold,
        ' 3 quantity threshold. It decides which alarm timer stays running at the end.
        Dim b As Integer           'Alarm
        ' temp and temp2 are scratch values. They hold the best value so far in each 120-day scan,
        ' and later the two-hour average and the percent change in the danger computation.
        Dim temp As Double
        Dim temp2 As Double

        ' The 72 grid cells can be edited only in count mode. In any dB mode they are disabled but
        ' still receive text below, so they show dB values read-only.
        If str_db.Checked = False Then  ' display db
            ' Cell names read as V, then hour, then minute: V0150 is row 01, the 50-minute column,
            ' and shows one ten-minute slot.
            V0000.Enabled = True
            V0010.Enabled = True
            V0020.Enabled = True
            V0030.Enabled = True
            V0040.Enabled = True
            V0050.Enabled = True
            V0100.Enabled = True
            V0110.Enabled = True
            V0120.Enabled = True
            V0130.Enabled = True
            V0140.Enabled = True
            V0150.Enabled = True
            V0200.Enabled = True
            V0210.Enabled = True
            V0220.Enabled = True
            V0230.Enabled = True
            V0240.Enabled = True
            V0250.Enabled = True
            V0300.Enabled = True
            V0310.Enabled = True
            V0320.Enabled = True
            V0330.Enabled = True
            V0340.Enabled = True
            V0350.Enabled = True
            V0400.Enabled = True
            V0410.Enabled = True
            V0420.Enabled = True
            V0430.Enabled = True
            V0440.Enabled = True
            V0450.Enabled = True
            V0500.Enabled = True
            V0510.Enabled = True
            V0520.Enabled = True
            V0530.Enabled = True
            V0540.Enabled = True
            V0550.Enabled = True
            V0600.Enabled = True
            V0610.Enabled = True
            V0620.Enabled = True
            V0630.Enabled = True
            V0640.Enabled = True
            V0650.Enabled = True
            V0700.Enabled = True
            V0710.Enabled = True
            V0720.Enabled = True
            V0730.Enabled = True
            V0740.Enabled = True
            V0750.Enabled = True
            V0800.Enabled = True
            V0810.Enabled = True
            V0820.Enabled = True
            V0830.Enabled = True
            V0840.Enabled = True
            V0850.Enabled = True
            V0900.Enabled = True
            V0910.Enabled = True
            V0920.Enabled = True
            V0930.Enabled = True
            V0940.Enabled = True
            V0950.Enabled = True
            V1000.Enabled = True
            V1010.Enabled = True
            V1020.Enabled = True
            V1030.Enabled = True
            V1040.Enabled = True
            V1050.Enabled = True
            V1100.Enabled = True
            V1110.Enabled = True
            V1120.Enabled = True
            V1130.Enabled = True
            V1140.Enabled = True
            V1150.Enabled = True
        Else
            ' dB mode disables the same 72 cells.
            V0000.Enabled = False
            V0010.Enabled = False
            V0020.Enabled = False
            V0030.Enabled = False
            V0040.Enabled = False
            V0050.Enabled = False
            V0100.Enabled = False
            V0110.Enabled = False
            V0120.Enabled = False
            V0130.Enabled = False
            V0140.Enabled = False
            V0150.Enabled = False
            V0200.Enabled = False
            V0210.Enabled = False
            V0220.Enabled = False
            V0230.Enabled = False
            V0240.Enabled = False
            V0250.Enabled = False
            V0300.Enabled = False
            V0310.Enabled = False
            V0320.Enabled = False
            V0330.Enabled = False
            V0340.Enabled = False
            V0350.Enabled = False
            V0400.Enabled = False
            V0410.Enabled = False
            V0420.Enabled = False
            V0430.Enabled = False
            V0440.Enabled = False
            V0450.Enabled = False
            V0500.Enabled = False
            V0510.Enabled = False
            V0520.Enabled = False
            V0530.Enabled = False
            V0540.Enabled = False
            V0550.Enabled = False
            V0600.Enabled = False
            V0610.Enabled = False
            V0620.Enabled = False
            V0630.Enabled = False
            V0640.Enabled = False
            V0650.Enabled = False
            V0700.Enabled = False
            V0710.Enabled = False
            V0720.Enabled = False
            V0730.Enabled = False
            V0740.Enabled = False
            V0750.Enabled = False
            V0800.Enabled = False
            V0810.Enabled = False
            V0820.Enabled = False
            V0830.Enabled = False
            V0840.Enabled = False
            V0850.Enabled = False
            V0900.Enabled = False
            V0910.Enabled = False
            V0920.Enabled = False
            V0930.Enabled = False
            V0940.Enabled = False
            V0950.Enabled = False
            V1000.Enabled = False
            V1010.Enabled = False
            V1020.Enabled = False
            V1030.Enabled = False
            V1040.Enabled = False
            V1050.Enabled = False
            V1100.Enabled = False
            V1110.Enabled = False
            V1120.Enabled = False
            V1130.Enabled = False
            V1140.Enabled = False
            V1150.Enabled = False
        End If

        ' Unchecked shows the first half of the 144-slot day, slots 0 to 71. Checked shows slots
        ' 72 to 143, with the row labels moved forward twelve hours.
        If AM_PM.Checked = False Then   '12H
            ' Row headings follow the same hour order as the cell rows below them.
            LabelC0.Text = "00H"
            LabelC1.Text = "01H"
            LabelC2.Text = "02H"
            LabelC3.Text = "03H"
            LabelC4.Text = "04H"
            LabelC5.Text = "05H"
            LabelC6.Text = "06H"
            LabelC7.Text = "07H"
            LabelC8.Text = "08H"
            LabelC9.Text = "09H"
            LabelC10.Text = "10H"
            LabelC11.Text = "11H"

            ' Array choice: suite in count mode. Otherwise the dB array is picked by db_average,
            ' then db_max, with suite_db_min as the fallback whenever neither of those is checked.
            If str_db.Checked = False Then ' voltage or distance
                ' Each row takes six consecutive slots, so hour h starts at slot 6*h. For example,
                ' V0320 gets suite(3*6 + 2) = suite(20), and V1150 gets slot 71.
                a = 0
                V0000.Text = suite(a + 0)
                V0010.Text = suite(a + 1)
                V0020.Text = suite(a + 2)
                V0030.Text = suite(a + 3)
                V0040.Text = suite(a + 4)
                V0050.Text = suite(a + 5)
                ' Advancing by six after every row keeps the column offsets 0 to 5 the same for
                ' every hour.
                a = a + 6
                V0100.Text = suite(a + 0)
                V0110.Text = suite(a + 1)
                V0120.Text = suite(a + 2)
                V0130.Text = suite(a + 3)
                V0140.Text = suite(a + 4)
                V0150.Text = suite(a + 5)
                a = a + 6
                V0200.Text = suite(a + 0)
                V0210.Text = suite(a + 1)
                V0220.Text = suite(a + 2)
                V0230.Text = suite(a + 3)
                V0240.Text = suite(a + 4)
                V0250.Text = suite(a + 5)
                a = a + 6
                V0300.Text = suite(a + 0)
                V0310.Text = suite(a + 1)
                V0320.Text = suite(a + 2)
                V0330.Text = suite(a + 3)
                V0340.Text = suite(a + 4)
                V0350.Text = suite(a + 5)
                a = a + 6
                V0400.Text = suite(a + 0)
                V0410.Text = suite(a + 1)
                V0420.Text = suite(a + 2)
                V0430.Text = suite(a + 3)
                V0440.Text = suite(a + 4)
                V0450.Text = suite(a + 5)
                a = a + 6
                V0500.Text = suite(a + 0)
                V0510.Text = suite(a + 1)
                V0520.Text = suite(a + 2)
                V0530.Text = suite(a + 3)
                V0540.Text = suite(a + 4)
                V0550.Text = suite(a + 5)
                a = a + 6
                V0600.Text = suite(a + 0)
                V0610.Text = suite(a + 1)
                V0620.Text = suite(a + 2)
                V0630.Text = suite(a + 3)
                V0640.Text = suite(a + 4)
                V0650.Text = suite(a + 5)
                a = a + 6
                V0700.Text = suite(a + 0)
                V0710.Text = suite(a + 1)
                V0720.Text = suite(a + 2)
                V0730.Text = suite(a + 3)
                V0740.Text = suite(a + 4)
                V0750.Text = suite(a + 5)
                a = a + 6
                V0800.Text = suite(a + 0)
                V0810.Text = suite(a + 1)
                V0820.Text = suite(a + 2)
                V0830.Text = suite(a + 3)
                V0840.Text = suite(a + 4)
                V0850.Text = suite(a + 5)
                a = a + 6
                V0900.Text = suite(a + 0)
                V0910.Text = suite(a + 1)
                V0920.Text = suite(a + 2)
                V0930.Text = suite(a + 3)
                V0940.Text = suite(a + 4)
                V0950.Text = suite(a + 5)
                a = a + 6
                V1000.Text = suite(a + 0)
                V1010.Text = suite(a + 1)
                V1020.Text = suite(a + 2)
                V1030.Text = suite(a + 3)
                V1040.Text = suite(a + 4)
                V1050.Text = suite(a + 5)
                a = a + 6
                V1100.Text = suite(a + 0)
                V1110.Text = suite(a + 1)
                V1120.Text = suite(a + 2)
                V1130.Text = suite(a + 3)
                V1140.Text = suite(a + 4)
                V1150.Text = suite(a + 5)
            ElseIf db_average.Checked = True Then
                a = 0
                V0000.Text = suite_db_av(a + 0)
                V0010.Text = suite_db_av(a + 1)
                V0020.Text = suite_db_av(a + 2)
                V0030.Text = suite_db_av(a + 3)
                V0040.Text = suite_db_av(a + 4)
                V0050.Text = suite_db_av(a + 5)
                a = a + 6
                V0100.Text = suite_db_av(a + 0)
                V0110.Text = suite_db_av(a + 1)
                V0120.Text = suite_db_av(a + 2)
                V0130.Text = suite_db_av(a + 3)
                V0140.Text = suite_db_av(a + 4)
                V0150.Text = suite_db_av(a + 5)
                a = a + 6
                V0200.Text = suite_db_av(a + 0)
                V0210.Text = suite_db_av(a + 1)
                V0220.Text = suite_db_av(a + 2)
                V0230.Text = suite_db_av(a + 3)
                V0240.Text = suite_db_av(a + 4)
                V0250.Text = suite_db_av(a + 5)
                a = a + 6
                V0300.Text = suite_db_av(a + 0)
                V0310.Text = suite_db_av(a + 1)
                V0320.Text = suite_db_av(a + 2)
                V0330.Text = suite_db_av(a + 3)
                V0340.Text = suite_db_av(a + 4)
                V0350.Text = suite_db_av(a + 5)
                a = a + 6
                V0400.Text = suite_db_av(a + 0)
                V0410.Text = suite_db_av(a + 1)
                V0420.Text = suite_db_av(a + 2)
                V0430.Text = suite_db_av(a + 3)
                V0440.Text = suite_db_av(a + 4)
                V0450.Text = suite_db_av(a + 5)
                a = a + 6
                V0500.Text = suite_db_av(a + 0)
                V0510.Text = suite_db_av(a + 1)
                V0520.Text = suite_db_av(a + 2)
                V0530.Text = suite_db_av(a + 3)
                V0540.Text = suite_db_av(a + 4)
                V0550.Text = suite_db_av(a + 5)
                a = a + 6
                V0600.Text = suite_db_av(a + 0)
                V0610.Text = suite_db_av(a + 1)
                V0620.Text = suite_db_av(a + 2)
                V0630.Text = suite_db_av(a + 3)
                V0640.Text = suite_db_av(a + 4)
                V0650.Text = suite_db_av(a + 5)
                a = a + 6
                V0700.Text = suite_db_av(a + 0)
                V0710.Text = suite_db_av(a + 1)
                V0720.Text = suite_db_av(a + 2)
                V0730.Text = suite_db_av(a + 3)
                V0740.Text = suite_db_av(a + 4)
                V0750.Text = suite_db_av(a + 5)
                a = a + 6
                V0800.Text = suite_db_av(a + 0)
                V0810.Text = suite_db_av(a + 1)
                V0820.Text = suite_db_av(a + 2)
                V0830.Text = suite_db_av(a + 3)
                V0840.Text = suite_db_av(a + 4)
                V0850.Text = suite_db_av(a + 5)
                a = a + 6
                V0900.Text = suite_db_av(a + 0)
                V0910.Text = suite_db_av(a + 1)
                V0920.Text = suite_db_av(a + 2)
                V0930.Text = suite_db_av(a + 3)
                V0940.Text = suite_db_av(a + 4)
                V0950.Text = suite_db_av(a + 5)
                a = a + 6
                V1000.Text = suite_db_av(a + 0)
                V1010.Text = suite_db_av(a + 1)
                V1020.Text = suite_db_av(a + 2)
                V1030.Text = suite_db_av(a + 3)
                V1040.Text = suite_db_av(a + 4)
                V1050.Text = suite_db_av(a + 5)
                a = a + 6
                V1100.Text = suite_db_av(a + 0)
                V1110.Text = suite_db_av(a + 1)
                V1120.Text = suite_db_av(a + 2)
                V1130.Text = suite_db_av(a + 3)
                V1140.Text = suite_db_av(a + 4)
                V1150.Text = suite_db_av(a + 5)
            ElseIf db_max.Checked = True Then
                a = 0
                V0000.Text = suite_db_max(a + 0)
                V0010.Text = suite_db_max(a + 1)
                V0020.Text = suite_db_max(a + 2)
                V0030.Text = suite_db_max(a + 3)
                V0040.Text = suite_db_max(a + 4)
                V0050.Text = suite_db_max(a + 5)
                a = a + 6
                V0100.Text = suite_db_max(a + 0)
                V0110.Text = suite_db_max(a + 1)
                V0120.Text = suite_db_max(a + 2)
                V0130.Text = suite_db_max(a + 3)
                V0140.Text = suite_db_max(a + 4)
                V0150.Text = suite_db_max(a + 5)
                a = a + 6
                V0200.Text = suite_db_max(a + 0)
                V0210.Text = suite_db_max(a + 1)
                V0220.Text = suite_db_max(a + 2)
                V0230.Text = suite_db_max(a + 3)
                V0240.Text = suite_db_max(a + 4)
                V0250.Text = suite_db_max(a + 5)
                a = a + 6
                V0300.Text = suite_db_max(a + 0)
                V0310.Text = suite_db_max(a + 1)
                V0320.Text = suite_db_max(a + 2)
                V0330.Text = suite_db_max(a + 3)
                V0340.Text = suite_db_max(a + 4)
                V0350.Text = suite_db_max(a + 5)
                a = a + 6
                V0400.Text = suite_db_max(a + 0)
                V0410.Text = suite_db_max(a + 1)
                V0420.Text = suite_db_max(a + 2)
                V0430.Text = suite_db_max(a + 3)
                V0440.Text = suite_db_max(a + 4)
                V0450.Text = suite_db_max(a + 5)
                a = a + 6
                V0500.Text = suite_db_max(a + 0)
                V0510.Text = suite_db_max(a + 1)
                V0520.Text = suite_db_max(a + 2)
                V0530.Text = suite_db_max(a + 3)
                V0540.Text = suite_db_max(a + 4)
                V0550.Text = suite_db_max(a + 5)
                a = a + 6
                V0600.Text = suite_db_max(a + 0)
                V0610.Text = suite_db_max(a + 1)
                V0620.Text = suite_db_max(a + 2)
                V0630.Text = suite_db_max(a + 3)
                V0640.Text = suite_db_max(a + 4)
                V0650.Text = suite_db_max(a + 5)
                a = a + 6
                V0700.Text = suite_db_max(a + 0)
                V0710.Text = suite_db_max(a + 1)
                V0720.Text = suite_db_max(a + 2)
                V0730.Text = suite_db_max(a + 3)
                V0740.Text = suite_db_max(a + 4)
                V0750.Text = suite_db_max(a + 5)
                a = a + 6
                V0800.Text = suite_db_max(a + 0)
                V0810.Text = suite_db_max(a + 1)
                V0820.Text = suite_db_max(a + 2)
                V0830.Text = suite_db_max(a + 3)
                V0840.Text = suite_db_max(a + 4)
                V0850.Text = suite_db_max(a + 5)
                a = a + 6
                V0900.Text = suite_db_max(a + 0)
                V0910.Text = suite_db_max(a + 1)
                V0920.Text = suite_db_max(a + 2)
                V0930.Text = suite_db_max(a + 3)
                V0940.Text = suite_db_max(a + 4)
                V0950.Text = suite_db_max(a + 5)
                a = a + 6
                V1000.Text = suite_db_max(a + 0)
                V1010.Text = suite_db_max(a + 1)
                V1020.Text = suite_db_max(a + 2)
                V1030.Text = suite_db_max(a + 3)
                V1040.Text = suite_db_max(a + 4)
                V1050.Text = suite_db_max(a + 5)
                a = a + 6
                V1100.Text = suite_db_max(a + 0)
                V1110.Text = suite_db_max(a + 1)
                V1120.Text = suite_db_max(a + 2)
                V1130.Text = suite_db_max(a + 3)
                V1140.Text = suite_db_max(a + 4)
                V1150.Text = suite_db_max(a + 5)
            Else ' db min
                a = 0
                V0000.Text = suite_db_min(a + 0)
                V0010.Text = suite_db_min(a + 1)
                V0020.Text = suite_db_min(a + 2)
                V0030.Text = suite_db_min(a + 3)
                V0040.Text = suite_db_min(a + 4)
                V0050.Text = suite_db_min(a + 5)
                a = a + 6
                V0100.Text = suite_db_min(a + 0)
                V0110.Text = suite_db_min(a + 1)
                V0120.Text = suite_db_min(a + 2)
                V0130.Text = suite_db_min(a + 3)
                V0140.Text = suite_db_min(a + 4)
                V0150.Text = suite_db_min(a + 5)
                a = a + 6
                V0200.Text = suite_db_min(a + 0)
                V0210.Text = suite_db_min(a + 1)
                V0220.Text = suite_db_min(a + 2)
                V0230.Text = suite_db_min(a + 3)
                V0240.Text = suite_db_min(a + 4)
                V0250.Text = suite_db_min(a + 5)
                a = a + 6
                V0300.Text = suite_db_min(a + 0)
                V0310.Text = suite_db_min(a + 1)
                V0320.Text = suite_db_min(a + 2)
                V0330.Text = suite_db_min(a + 3)
                V0340.Text = suite_db_min(a + 4)
                V0350.Text = suite_db_min(a + 5)
                a = a + 6
                V0400.Text = suite_db_min(a + 0)
                V0410.Text = suite_db_min(a + 1)
                V0420.Text = suite_db_min(a + 2)
                V0430.Text = suite_db_min(a + 3)
                V0440.Text = suite_db_min(a + 4)
                V0450.Text = suite_db_min(a + 5)
                a = a + 6
                V0500.Text = suite_db_min(a + 0)
                V0510.Text = suite_db_min(a + 1)
                V0520.Text = suite_db_min(a + 2)
                V0530.Text = suite_db_min(a + 3)
                V0540.Text = suite_db_min(a + 4)
                V0550.Text = suite_db_min(a + 5)
                a = a + 6
                V0600.Text = suite_db_min(a + 0)
                V0610.Text = suite_db_min(a + 1)
                V0620.Text = suite_db_min(a + 2)
                V0630.Text = suite_db_min(a + 3)
                V0640.Text = suite_db_min(a + 4)
                V0650.Text = suite_db_min(a + 5)
                a = a + 6
                V0700.Text = suite_db_min(a + 0)
                V0710.Text = suite_db_min(a + 1)
                V0720.Text = suite_db_min(a + 2)
                V0730.Text = suite_db_min(a + 3)
                V0740.Text = suite_db_min(a + 4)
                V0750.Text = suite_db_min(a + 5)
                a = a + 6
                V0800.Text = suite_db_min(a + 0)
                V0810.Text = suite_db_min(a + 1)
                V0820.Text = suite_db_min(a + 2)
                V0830.Text = suite_db_min(a + 3)
                V0840.Text = suite_db_min(a + 4)
                V0850.Text = suite_db_min(a + 5)
                a = a + 6
                V0900.Text = suite_db_min(a + 0)
                V0910.Text = suite_db_min(a + 1)
                V0920.Text = suite_db_min(a + 2)
                V0930.Text = suite_db_min(a + 3)
                V0940.Text = suite_db_min(a + 4)
                V0950.Text = suite_db_min(a + 5)
                a = a + 6
                V1000.Text = suite_db_min(a + 0)
                V1010.Text = suite_db_min(a + 1)
                V1020.Text = suite_db_min(a + 2)
                V1030.Text = suite_db_min(a + 3)
                V1040.Text = suite_db_min(a + 4)
                V1050.Text = suite_db_min(a + 5)
                a = a + 6
                V1100.Text = suite_db_min(a + 0)
                V1110.Text = suite_db_min(a + 1)
                V1120.Text = suite_db_min(a + 2)
                V1130.Text = suite_db_min(a + 3)
                V1140.Text = suite_db_min(a + 4)
                V1150.Text = suite_db_min(a + 5)
            End If

        Else ' 24H
            ' The afternoon rows reuse the same 72 cells, so only the headings change here.
            LabelC0.Text = "12H"
            LabelC1.Text = "13H"
            LabelC2.Text = "14H"
            LabelC3.Text = "15H"
            LabelC4.Text = "16H"
            LabelC5.Text = "17H"
            LabelC6.Text = "18H"
            LabelC7.Text = "19H"
            LabelC8.Text = "20H"
            LabelC9.Text = "21H"
            LabelC10.Text = "22H"
            LabelC11.Text = "23H"
            If str_db.Checked = False Then ' voltage or distance
                ' Starting at 72 shifts every cell by twelve hours. V0000 shows slot 72, and V1150
                ' shows slot 72 + 11*6 + 5 = 143, the last slot of the day.
                a = 72
                V0000.Text = suite(a + 0)
                V0010.Text = suite(a + 1)
                V0020.Text = suite(a + 2)
                V0030.Text = suite(a + 3)
                V0040.Text = suite(a + 4)
                V0050.Text = suite(a + 5)
                a = a + 6
                V0100.Text = suite(a + 0)
                V0110.Text = suite(a + 1)
                V0120.Text = suite(a + 2)
                V0130.Text = suite(a + 3)
                V0140.Text = suite(a + 4)
                V0150.Text = suite(a + 5)
                a = a + 6
                V0200.Text = suite(a + 0)
                V0210.Text = suite(a + 1)
                V0220.Text = suite(a + 2)
                V0230.Text = suite(a + 3)
                V0240.Text = suite(a + 4)
                V0250.Text = suite(a + 5)
                a = a + 6
                V0300.Text = suite(a + 0)
                V0310.Text = suite(a + 1)
                V0320.Text = suite(a + 2)
                V0330.Text = suite(a + 3)
                V0340.Text = suite(a + 4)
                V0350.Text = suite(a + 5)
                a = a + 6
                V0400.Text = suite(a + 0)
                V0410.Text = suite(a + 1)
                V0420.Text = suite(a + 2)
                V0430.Text = suite(a + 3)
                V0440.Text = suite(a + 4)
                V0450.Text = suite(a + 5)
                a = a + 6
                V0500.Text = suite(a + 0)
                V0510.Text = suite(a + 1)
                V0520.Text = suite(a + 2)
                V0530.Text = suite(a + 3)
                V0540.Text = suite(a + 4)
                V0550.Text = suite(a + 5)
                a = a + 6
                V0600.Text = suite(a + 0)
                V0610.Text = suite(a + 1)
                V0620.Text = suite(a + 2)
                V0630.Text = suite(a + 3)
                V0640.Text = suite(a + 4)
                V0650.Text = suite(a + 5)
                a = a + 6
                V0700.Text = suite(a + 0)
                V0710.Text = suite(a + 1)
                V0720.Text = suite(a + 2)
                V0730.Text = suite(a + 3)
                V0740.Text = suite(a + 4)
                V0750.Text = suite(a + 5)
                a = a + 6
                V0800.Text = suite(a + 0)
                V0810.Text = suite(a + 1)
                V0820.Text = suite(a + 2)
                V0830.Text = suite(a + 3)
                V0840.Text = suite(a + 4)
                V0850.Text = suite(a + 5)
                a = a + 6
                V0900.Text = suite(a + 0)
                V0910.Text = suite(a + 1)
                V0920.Text = suite(a + 2)
                V0930.Text = suite(a + 3)
                V0940.Text = suite(a + 4)
                V0950.Text = suite(a + 5)
                a = a + 6
                V1000.Text = suite(a + 0)
                V1010.Text = suite(a + 1)
                V1020.Text = suite(a + 2)
                V1030.Text = suite(a + 3)
                V1040.Text = suite(a + 4)
                V1050.Text = suite(a + 5)
                a = a + 6
                V1100.Text = suite(a + 0)
                V1110.Text = suite(a + 1)
                V1120.Text = suite(a + 2)
                V1130.Text = suite(a + 3)
                V1140.Text = suite(a + 4)
                V1150.Text = suite(a + 5)
            ElseIf db_average.Checked = True Then
                ' Same afternoon offset for the average dB array.
                a = 72
                V0000.Text = suite_db_av(a + 0)
                V0010.Text = suite_db_av(a + 1)
                V0020.Text = suite_db_av(a + 2)
                V0030.Text = suite_db_av(a + 3)
                V0040.Text = suite_db_av(a + 4)
                V0050.Text = suite_db_av(a + 5)
                a = a + 6
                V0100.Text = suite_db_av(a + 0)
                V0110.Text = suite_db_av(a + 1)
                V0120.Text = suite_db_av(a + 2)
                V0130.Text = suite_db_av(a + 3)
                V0140.Text = suite_db_av(a + 4)
                V0150.Text = suite_db_av(a + 5)
                a = a + 6
                V0200.Text = suite_db_av(a + 0)
                V0210.Text = suite_db_av(a + 1)
                V0220.Text = suite_db_av(a + 2)
                V0230.Text = suite_db_av(a + 3)
                V0240.Text = suite_db_av(a + 4)
                V0250.Text = suite_db_av(a + 5)
                a = a + 6
                V0300.Text = suite_db_av(a + 0)
                V0310.Text = suite_db_av(a + 1)
                V0320.Text = suite_db_av(a + 2)
                V0330.Text = suite_db_av(a + 3)
                V0340.Text = suite_db_av(a + 4)
                V0350.Text = suite_db_av(a + 5)
                a = a + 6
                V0400.Text = suite_db_av(a + 0)
                V0410.Text = suite_db_av(a + 1)
                V0420.Text = suite_db_av(a + 2)
                V0430.Text = suite_db_av(a + 3)
                V0440.Text = suite_db_av(a + 4)
                V0450.Text = suite_db_av(a + 5)
                a = a + 6
                V0500.Text = suite_db_av(a + 0)
                V0510.Text = suite_db_av(a + 1)
                V0520.Text = suite_db_av(a + 2)
                V0530.Text = suite_db_av(a + 3)
                V0540.Text = suite_db_av(a + 4)
                V0550.Text = suite_db_av(a + 5)
                a = a + 6
                V0600.Text = suite_db_av(a + 0)
                V0610.Text = suite_db_av(a + 1)
                V0620.Text = suite_db_av(a + 2)
                V0630.Text = suite_db_av(a + 3)
                V0640.Text = suite_db_av(a + 4)
                V0650.Text = suite_db_av(a + 5)
                a = a + 6
                V0700.Text = suite_db_av(a + 0)
                V0710.Text = suite_db_av(a + 1)
                V0720.Text = suite_db_av(a + 2)
                V0730.Text = suite_db_av(a + 3)
                V0740.Text = suite_db_av(a + 4)
                V0750.Text = suite_db_av(a + 5)
                a = a + 6
                V0800.Text = suite_db_av(a + 0)
                V0810.Text = suite_db_av(a + 1)
                V0820.Text = suite_db_av(a + 2)
                V0830.Text = suite_db_av(a + 3)
                V0840.Text = suite_db_av(a + 4)
                V0850.Text = suite_db_av(a + 5)
                a = a + 6
                V0900.Text = suite_db_av(a + 0)
                V0910.Text = suite_db_av(a + 1)
                V0920.Text = suite_db_av(a + 2)
                V0930.Text = suite_db_av(a + 3)
                V0940.Text = suite_db_av(a + 4)
                V0950.Text = suite_db_av(a + 5)
                a = a + 6
                V1000.Text = suite_db_av(a + 0)
                V1010.Text = suite_db_av(a + 1)
                V1020.Text = suite_db_av(a + 2)
                V1030.Text = suite_db_av(a + 3)
                V1040.Text = suite_db_av(a + 4)
                V1050.Text = suite_db_av(a + 5)
                a = a + 6
                V1100.Text = suite_db_av(a + 0)
                V1110.Text = suite_db_av(a + 1)
                V1120.Text = suite_db_av(a + 2)
                V1130.Text = suite_db_av(a + 3)
                V1140.Text = suite_db_av(a + 4)
                V1150.Text = suite_db_av(a + 5)
            ElseIf db_max.Checked = True Then
                ' Same afternoon offset for the highest dB array.
                a = 72
                V0000.Text = suite_db_max(a + 0)
                V0010.Text = suite_db_max(a + 1)
                V0020.Text = suite_db_max(a + 2)
                V0030.Text = suite_db_max(a + 3)
                V0040.Text = suite_db_max(a + 4)
                V0050.Text = suite_db_max(a + 5)
                a = a + 6
                V0100.Text = suite_db_max(a + 0)
                V0110.Text = suite_db_max(a + 1)
                V0120.Text = suite_db_max(a + 2)
                V0130.Text = suite_db_max(a + 3)
                V0140.Text = suite_db_max(a + 4)
                V0150.Text = suite_db_max(a + 5)
                a = a + 6
                V0200.Text = suite_db_max(a + 0)
                V0210.Text = suite_db_max(a + 1)
                V0220.Text = suite_db_max(a + 2)
                V0230.Text = suite_db_max(a + 3)
                V0240.Text = suite_db_max(a + 4)
                V0250.Text = suite_db_max(a + 5)
                a = a + 6
                V0300.Text = suite_db_max(a + 0)
                V0310.Text = suite_db_max(a + 1)
                V0320.Text = suite_db_max(a + 2)
                V0330.Text = suite_db_max(a + 3)
                V0340.Text = suite_db_max(a + 4)
                V0350.Text = suite_db_max(a + 5)
                a = a + 6
                V0400.Text = suite_db_max(a + 0)
                V0410.Text = suite_db_max(a + 1)
                V0420.Text = suite_db_max(a + 2)
                V0430.Text = suite_db_max(a + 3)
                V0440.Text = suite_db_max(a + 4)
                V0450.Text = suite_db_max(a + 5)
                a = a + 6
                V0500.Text = suite_db_max(a + 0)
                V0510.Text = suite_db_max(a + 1)
                V0520.Text = suite_db_max(a + 2)
                V0530.Text = suite_db_max(a + 3)
                V0540.Text = suite_db_max(a + 4)
                V0550.Text = suite_db_max(a + 5)
                a = a + 6
                V0600.Text = suite_db_max(a + 0)
                V0610.Text = suite_db_max(a + 1)
                V0620.Text = suite_db_max(a + 2)
                V0630.Text = suite_db_max(a + 3)
                V0640.Text = suite_db_max(a + 4)
                V0650.Text = suite_db_max(a + 5)
                a = a + 6
                V0700.Text = suite_db_max(a + 0)
                V0710.Text = suite_db_max(a + 1)
                V0720.Text = suite_db_max(a + 2)
                V0730.Text = suite_db_max(a + 3)
                V0740.Text = suite_db_max(a + 4)
                V0750.Text = suite_db_max(a + 5)
                a = a + 6
                V0800.Text = suite_db_max(a + 0)
                V0810.Text = suite_db_max(a + 1)
                V0820.Text = suite_db_max(a + 2)
                V0830.Text = suite_db_max(a + 3)
                V0840.Text = suite_db_max(a + 4)
                V0850.Text = suite_db_max(a + 5)
                a = a + 6
                V0900.Text = suite_db_max(a + 0)
                V0910.Text = suite_db_max(a + 1)
                V0920.Text = suite_db_max(a + 2)
                V0930.Text = suite_db_max(a + 3)
                V0940.Text = suite_db_max(a + 4)
                V0950.Text = suite_db_max(a + 5)
                a = a + 6
                V1000.Text = suite_db_max(a + 0)
                V1010.Text = suite_db_max(a + 1)
                V1020.Text = suite_db_max(a + 2)
                V1030.Text = suite_db_max(a + 3)
                V1040.Text = suite_db_max(a + 4)
                V1050.Text = suite_db_max(a + 5)
                a = a + 6
                V1100.Text = suite_db_max(a + 0)
                V1110.Text = suite_db_max(a + 1)
                V1120.Text = suite_db_max(a + 2)
                V1130.Text = suite_db_max(a + 3)
                V1140.Text = suite_db_max(a + 4)
                V1150.Text = suite_db_max(a + 5)
            Else ' db min
                ' Same afternoon offset for the lowest dB array.
                a = 72
                V0000.Text = suite_db_min(a + 0)
                V0010.Text = suite_db_min(a + 1)
                V0020.Text = suite_db_min(a + 2)
                V0030.Text = suite_db_min(a + 3)
                V0040.Text = suite_db_min(a + 4)
                V0050.Text = suite_db_min(a + 5)
                a = a + 6
                V0100.Text = suite_db_min(a + 0)
                V0110.Text = suite_db_min(a + 1)
                V0120.Text = suite_db_min(a + 2)
                V0130.Text = suite_db_min(a + 3)
                V0140.Text = suite_db_min(a + 4)
                V0150.Text = suite_db_min(a + 5)
                a = a + 6
                V0200.Text = suite_db_min(a + 0)
                V0210.Text = suite_db_min(a + 1)
                V0220.Text = suite_db_min(a + 2)
                V0230.Text = suite_db_min(a + 3)
                V0240.Text = suite_db_min(a + 4)
                V0250.Text = suite_db_min(a + 5)
                a = a + 6
                V0300.Text = suite_db_min(a + 0)
                V0310.Text = suite_db_min(a + 1)
                V0320.Text = suite_db_min(a + 2)
                V0330.Text = suite_db_min(a + 3)
                V0340.Text = suite_db_min(a + 4)
                V0350.Text = suite_db_min(a + 5)
                a = a + 6
                V0400.Text = suite_db_min(a + 0)
                V0410.Text = suite_db_min(a + 1)
                V0420.Text = suite_db_min(a + 2)
                V0430.Text = suite_db_min(a + 3)
                V0440.Text = suite_db_min(a + 4)
                V0450.Text = suite_db_min(a + 5)
                a = a + 6
                V0500.Text = suite_db_min(a + 0)
                V0510.Text = suite_db_min(a + 1)
                V0520.Text = suite_db_min(a + 2)
                V0530.Text = suite_db_min(a + 3)
                V0540.Text = suite_db_min(a + 4)
                V0550.Text = suite_db_min(a + 5)
                a = a + 6
                V0600.Text = suite_db_min(a + 0)
                V0610.Text = suite_db_min(a + 1)
                V0620.Text = suite_db_min(a + 2)
                V0630.Text = suite_db_min(a + 3)
                V0640.Text = suite_db_min(a + 4)
                V0650.Text = suite_db_min(a + 5)
                a = a + 6
                V0700.Text = suite_db_min(a + 0)
                V0710.Text = suite_db_min(a + 1)
                V0720.Text = suite_db_min(a + 2)
                V0730.Text = suite_db_min(a + 3)
                V0740.Text = suite_db_min(a + 4)
                V0750.Text = suite_db_min(a + 5)
                a = a + 6
                V0800.Text = suite_db_min(a + 0)
                V0810.Text = suite_db_min(a + 1)
                V0820.Text = suite_db_min(a + 2)
                V0830.Text = suite_db_min(a + 3)
                V0840.Text = suite_db_min(a + 4)
                V0850.Text = suite_db_min(a + 5)
                a = a + 6
                V0900.Text = suite_db_min(a + 0)
                V0910.Text = suite_db_min(a + 1)
                V0920.Text = suite_db_min(a + 2)
                V0930.Text = suite_db_min(a + 3)
                V0940.Text = suite_db_min(a + 4)
                V0950.Text = suite_db_min(a + 5)
                a = a + 6
                V1000.Text = suite_db_min(a + 0)
                V1010.Text = suite_db_min(a + 1)
                V1020.Text = suite_db_min(a + 2)
                V1030.Text = suite_db_min(a + 3)
                V1040.Text = suite_db_min(a + 4)
                V1050.Text = suite_db_min(a + 5)
                a = a + 6
                V1100.Text = suite_db_min(a + 0)
                V1110.Text = suite_db_min(a + 1)
                V1120.Text = suite_db_min(a + 2)
                V1130.Text = suite_db_min(a + 3)
                V1140.Text = suite_db_min(a + 4)
                V1150.Text = suite_db_min(a + 5)
            End If
        End If

        '**************************************************************************
        '* Analyse the current day result
        '**************************************************************************

        Dim Index As Integer       'Localization index

        ' These four dB indexes and the two count indexes start at 0. If no slot qualifies they
        ' stay 0, and the matching label shows the time of slot 0.
        Dim db_max_hight_today_index As Double   'Index of highest db (in hight) value for today
        Dim db_max_low_today_index As Double  'Index of highest db (in low) value for today
        Dim db_min_hight_today_index As Double   'Index of lowest db (in hight) value for today
        Dim db_min_low_today_index As Double  'Index of lowest db (in low) value for today
        ' maxi_index and mini_index are Double but hold whole slot numbers, which are used below
        ' to index heure.
        Dim maxi As Double       'Result by vector
        Dim maxi_index As Double  'Localisation by vector
        Dim mini As Double       'Result by vector
        Dim mini_index As Double  'Localisation by vector
        ' The dB highs look for the largest value and the lows for the smallest, over the slots
        ' that had strikes.
        Dim db_max_hight_today As Double  'Result by vector
        Dim db_max_low_today As Double  'Result by vector
        Dim db_min_hight_today As Double  'Result by vector
        Dim db_min_low_today As Double  'Result by vector
        ' Sum of all 144 slot counts for the day.
        Dim today_value As Double  'Today value

        today_value = 0
        ' maxi starts at 0, so only a positive slot count can set it.
        maxi = 0       'init values
        ' Seeding mini from slot 0 means mini is 0 whenever slot 0 is empty. The mini = 0 test
        ' below treats that as not yet set.
        mini = suite(0)
        ' -200 sits below any dB value the high searches expect, so the first strike slot sets the
        ' highs.
        db_max_hight_today = -200
        ' The low searches start at 0, so a low is recorded only when some strike slot has a
        ' negative dB value. Otherwise the lows stay 0.
        db_max_low_today = 0
        db_min_hight_today = db_max_hight_today '-200
        db_min_low_today = db_max_low_today  '0   

        ' Slot a covers ten minutes, with a = hour*6 + tens of minutes, so 14:30 is slot 87.
        For a = 0 To 143
            ' today value ................................
            today_value = suite(a) + today_value


            '****************************************************
            '* look for the max value for the day and localize it   (use strike and db value)
            '****************************************************
            If suite(a) <> 0 Then 'Strike present

                ' The index test runs before the value update. If the order were swapped, the
                ' second test would compare against the new value and fail, leaving a stale index.
                If maxi < suite(a) Then
                    maxi_index = a
                End If
                ' The test is strictly greater, so on a tie the earliest slot keeps the maximum
                ' and its time.
                If maxi < suite(a) Then
                    maxi = suite(a)
                End If

                ' mini is 0 while no slot with strikes has set it, as when the 00H00 slot is empty.
                If mini > suite(a) Or mini = 0 Then
                    ' Example: suite(0) = 0, suite(5) = 3 and suite(6) = 1 give mini 3 at slot 5
                    ' through the mini = 0 case, then mini 1 at slot 6.
                    mini_index = a
                End If
                If mini > suite(a) Or mini = 0 Then
                    mini = suite(a)
                End If
                '
                'db.. max
                '
                If db_max_hight_today < suite_db_max(a) Then
                    ' Only slots with strikes take part, so the dB values of empty slots never
                    ' affect these extremes.
                    db_max_hight_today_index = a
                End If
                If db_max_hight_today < suite_db_max(a) Then
                    db_max_hight_today = suite_db_max(a)
                End If
                '
                'db max low
                '
                If db_max_low_today > suite_db_max(a) Then
                    ' Same index-before-value order as above, here for the lowest value in
                    ' suite_db_max.
                    db_max_low_today_index = a
                End If
                If db_max_low_today > suite_db_max(a) Then
                    db_max_low_today = suite_db_max(a)
                End If
                '
                'db min
                '
                If db_min_hight_today < suite_db_min(a) Then
                    ' Highest value in suite_db_min over the strike slots.
                    db_min_hight_today_index = a
                End If
                If db_min_hight_today < suite_db_min(a) Then
                    db_min_hight_today = suite_db_min(a)
                End If
                '
                'db min low
                '
                If db_min_low_today > suite_db_min(a) Then
                    ' Lowest value in suite_db_min. This one feeds the minimum dB record below.
                    db_min_low_today_index = a
                End If
                If db_min_low_today > suite_db_min(a) Then
                    db_min_low_today = suite_db_min(a)
                End If
            End If
        Next a


        ' Numbers become text here. The history and record code later reads them back from these
        ' boxes with Val, so they must be set first.
        v_today.Text = today_value  'Number of strike today in ground
        ' Update repaints at once, before any blocking batch, sleep or reboot step further down.
        v_today.Update()
        ' maxi is the largest slot count of the day, or 0 when no slot had strikes.
        v_maxima.Text = maxi  'Maximum strike today in ground (1/10 of minute)
        v_maxima.Update()
        ' mini is the smallest nonzero slot count. It stays equal to suite(0) when no later strike
        ' slot is smaller, which means 0 on a day with no strikes.
        v_minima.Text = mini  'Minimum strike today in ground (1/10 of minute)
        v_minima.Update()
        ' 'Max ' is four characters, so Mid(Label_maxima.Text, 5) later recovers just the heure
        ' text for the records.
        Label_maxima.Text = "Max " + heure(maxi_index)
        Label_maxima.Update()
        ' The two spaces keep this label aligned with Label_maxima. Its text is not parsed later.
        Label_minima.Text = "Min  " + heure(mini_index)
        Label_minima.Update()
        ' A value of -200 here means no strike slot had a higher dB max value.
        v_dbMaxH.Text = db_max_hight_today
        v_dbMaxH.Update()
        v_dbMaxL.Text = db_max_low_today
        v_dbMaxL.Update()
        ' 'Max dB H ' is nine characters, so Mid(..., 10) later yields the heure text.
        Label_dbMaxH.Text = "Max dB H " + heure(db_max_hight_today_index)
        Label_dbMaxH.Update()
        Label_dbMaxL.Text = "Max dB L " + heure(db_max_low_today_index)
        Label_dbMaxL.Update()
        ' This also stays at -200 when no strike slot set it.
        v_dbMinH.Text = db_min_hight_today
        v_dbMinH.Update()
        v_dbMinL.Text = db_min_low_today
        v_dbMinL.Update()
        ' This label is only displayed. The records use Label_dbMinL instead.
        Label_dbMinH.Text = "Min dB H " + heure(db_min_hight_today_index)
        Label_dbMinH.Update()
        ' 'Min dB L ' is also nine characters, and is read back with Mid(..., 10) for the lowest
        ' dB record.
        Label_dbMinL.Text = "Min dB L " + heure(db_min_low_today_index)
        Label_dbMinL.Update()

        '****************************************************************************
        '* load default component 120day stat source
        '****************************************************************************
        If Data_ok.Checked = True Then
            ' Entry 1 holds the best daily strike total of the last 120 days plus today, written
            ' as date, seven spaces, value. It stays empty if every day was 0.
            maximum_120days_value_display(1) = ""
            ' Starting at 0 with a strict test means zero-strike days are never chosen, and ties
            ' keep the most recent day, the one with the smallest a.
            temp = 0
            For a = 1 To 120
                If (temp < nb_hit_strike_120day(a)) Then
                    ' Element a is a days before calendrier. The ten-character date plus seven
                    ' spaces places the value at position 18, the same place as in the other
                    ' entries.
                    maximum_120days_value_display(1) = calendrier.AddDays(-a).ToString("dd/MM/yyyy") & Space(7) & nb_hit_strike_120day(a)
                    temp = nb_hit_strike_120day(a)
                End If
            Next a
            ' Today is tested last and only against the best stored day, so it wins only if it is
            ' strictly higher.
            If (temp < today_value) Then
                maximum_120days_value_display(1) = calendrier.ToString("dd/MM/yyyy") & Space(7) & today_value
            End If
            ' a is the negated spinner value. With -3, a = 3, the date is three days before
            ' calendrier, and the value comes from element 3, matching the scan above.
            a = -UpDown_120days.Value
            TextBox_120days_date.Text = calendrier.AddDays(-a).ToString("dd/MM/yyyy")
            TextBox_120days_time.Text = ""
            ' The value for the chosen day comes straight from the history array.
            TextBox_120days_value.Text = nb_hit_strike_120day(a)
            ' Fixed positions: the date is at 1 to 10 and the value starts at 18. Positions 12 to
            ' 16 are spaces in this entry, so the time box receives blanks.
            TextBox_120days_date_max.Text = Mid(maximum_120days_value_display(1), 1, 10)
            TextBox_120days_time_max.Text = Mid(maximum_120days_value_display(1), 12, 5)
            TextBox_120days_value_max.Text = Mid(maximum_120days_value_display(1), 18)

            '************
            maximum_120days_value_display(2) = ""
            ' Entry 2 keeps the highest ten-minute count of the 120 days or today, with its time.
            ' The danger code below reads its value at position 18.
            temp = 0
            For a = 1 To 120
                ' Each history string is expected as five time characters, a separator, and the
                ' value from position 7. Val reads the leading number and gives 0 when there is
                ' none.
                If (temp < Val(Mid(nb_hit_10min_120day(a), 7))) Then
                    ' Layout built here: date 1 to 10, space, time 12 to 16, space, value from 18.
                    ' This holds only while the time text is five characters.
                    maximum_120days_value_display(2) = calendrier.AddDays(-a).ToString("dd/MM/yyyy") + " " + Mid(nb_hit_10min_120day(a), 1, 5) + " " + Mid(nb_hit_10min_120day(a), 7)
                    ' temp carries the best value so far as a number, while the entry keeps the
                    ' formatted text.
                    temp = Val(Mid(nb_hit_10min_120day(a), 7))
                End If
            Next a
            ' Today's peak and its time are read back from the label text set above, so this must
            ' run after those labels are filled.
            If (temp < Val(v_maxima.Text)) Then
                maximum_120days_value_display(2) = calendrier.ToString("dd/MM/yyyy") + " " + Mid(Label_maxima.Text, 5) + " " + v_maxima.Text
            End If
            '*************
            maximum_120days_value_display(3) = ""
            ' Entry 3 keeps the highest dB max. Seeding with -200 lets negative values qualify,
            ' unlike the 0 seed of the count scans.
            temp = -200
            For a = 1 To 120
                ' Same time-and-value string layout as the 10-minute history.
                If (temp < Val(Mid(nb_hit_dbmax_120day(a), 7))) Then
                    maximum_120days_value_display(3) = calendrier.AddDays(-a).ToString("dd/MM/yyyy") + " " + Mid(nb_hit_dbmax_120day(a), 1, 5) + " " + Mid(nb_hit_dbmax_120day(a), 7)
                    ' Best dB max found so far.
                    temp = Val(Mid(nb_hit_dbmax_120day(a), 7))
                End If
            Next a
            ' Today's candidate is the highest suite_db_max over the strike slots, with its time
            ' taken from Label_dbMaxH.
            If (temp < Val(Str(v_dbMaxH.Text))) Then
                maximum_120days_value_display(3) = calendrier.ToString("dd/MM/yyyy") + " " + Mid(Label_dbMaxH.Text, 10) + " " + Str(v_dbMaxH.Text)
            End If
            '*************
            maximum_120days_value_display(4) = ""
            ' Entry 4 keeps the lowest dB min. With a seed of 0 and a less-than test, only
            ' negative values are ever recorded, and the entry stays empty otherwise.
            temp = 0
            For a = 1 To 120
                If (temp > Val(Mid(nb_hit_dbmin_120day(a), 7))) Then
                    maximum_120days_value_display(4) = calendrier.AddDays(-a).ToString("dd/MM/yyyy") + " " + Mid(nb_hit_dbmin_120day(a), 1, 5) + " " + Mid(nb_hit_dbmin_120day(a), 7)
                    temp = Val(Mid(nb_hit_dbmin_120day(a), 7))
                End If
            Next a
            ' Today competes with its lowest suite_db_min value, timed from Label_dbMinL.
            If (temp > Val(Str(v_dbMinL.Text))) Then
                maximum_120days_value_display(4) = calendrier.ToString("dd/MM/yyyy") + " " + Mid(Label_dbMinL.Text, 10) + " " + Str(v_dbMinL.Text)
            End If

            ' nb_strike_yesterday holds one entry per slot for the final part of the previous day.
            ' The spinner picks which entry is shown.
            Value_3H_yesterday.Text = nb_strike_yesterday(UpDown_3H_yesterday.Value)
            ' Entry k is labelled with heure(k + 126). Since 126 = 21*6, entry 0 takes the time of
            ' slot 126 and entry 17 the time of slot 143, the last slot of the day.
            Date_3H_yesterday.Text = heure(UpDown_3H_yesterday.Value + 126)

            '*******************************************************************************
            '* update 120-day (strike, hit_10min, db max, db min) records if necessary  
            '*******************************************************************************
            '*********** test highest # of strikes in a 10 minutes record ....
            '********* 1 day ***************************
            If Val(v_today.Text) > Val(Mid(hit_1_day, 12)) Then ' update db string info
                ' Daily record layout: date 1 to 10, space, value from 12. An existing record with
                ' no number at position 12 reads as 0, so any positive day replaces it.
                hit_1_day = calendrier.ToString("dd/MM/yyyy") + " " + v_today.Text
                ' Each record that changes sets its own bit: 1 for the day, 2 for ten minutes, 4
                ' for dB max, 8 for dB min. Bits are only added here, never cleared.
                hit_update = hit_update Or &H1
            End If

            ' The record is displayed whether or not it changed.
            Hit_1day_date.Text = Mid(hit_1_day, 1, 10)
            ' Value part, from position 12.
            Hit_1day_value.Text = Mid(hit_1_day, 12)
            '********** 10 min *****************
            If Val(v_maxima.Text) > Val(Mid(hit_10min, 18)) Then ' update db string info
                ' Same layout as entry 2, so the value starts at position 18.
                hit_10min = calendrier.ToString("dd/MM/yyyy") + " " + Mid(Label_maxima.Text, 5) + " " + v_maxima.Text
                hit_update = hit_update Or &H2
            End If

            Hit_10min_date.Text = Mid(hit_10min, 1, 10)
            ' Mid without a length returns everything from position 12, so this box gets the time
            ' and the value after it.
            Hit_10min_time.Text = Mid(hit_10min, 12)
            ' Value part from position 18, the same part compared above.
            Hit_10min_value.Text = Mid(hit_10min, 18)
            '********************** db max *****************
            If Val(Str(v_dbMaxH.Text)) > Val(Mid(hit_dbmax, 21)) Then ' update db string info
                ' Here the time part is the db_max_precis text. The value is read back from
                ' position 21, which lines up when that text is eight characters.
                hit_dbmax = calendrier.ToString("dd/MM/yyyy") + " " + db_max_precis.Text + " " + Str(v_dbMaxH.Text)
                hit_update = hit_update Or &H4
            End If

            Hit_dbmax_date.Text = Mid(hit_dbmax, 1, 10)
            Hit_dbmax_time.Text = Mid(hit_dbmax, 12)
            ' Value part used for the next comparison, at the same position 21.
            Hit_dbmax_value.Text = Mid(hit_dbmax, 21)
            '******************** db -
            If Val(Str(v_dbMinL.Text)) < Val(Mid(hit_dbmin, 21)) Then ' update db string info
                ' The lowest dB record is replaced only by a strictly lower value, with the time
                ' from db_min_precis and the value again read at position 21.
                hit_dbmin = calendrier.ToString("dd/MM/yyyy") + " " + db_min_precis.Text + " " + Str(v_dbMinL.Text)
                hit_update = hit_update Or &H8
            End If

            ' The record is shown even if today did not beat it.
            Hit_dbmin_date.Text = Mid(hit_dbmin, 1, 10)
            ' Time part from position 12 on, value from position 21.
            Hit_dbmin_time.Text = Mid(hit_dbmin, 12)
            Hit_dbmin_value.Text = Mid(hit_dbmin, 21)

        End If ' if new data has been loaded

        '*******************************************************************
        '* Display Danger coeficient 
        '*******************************************************************

        If calendrier.ToString("dd/MM/yyyy") <> maintenant.ToString("dd/MM/yyyy") Then
            ' When viewing a day other than maintenant's, the twelve boxes show that day's last
            ' two hours, from slot 143 (23:50) back to slot 132 (22:00).
            TB_10m.Text = suite(143)
            TB_20m.Text = suite(142)
            TB_30m.Text = suite(141)
            TB_40m.Text = suite(140)
            TB_50m.Text = suite(139)
            TB_60m.Text = suite(138)
            TB_70m.Text = suite(137)
            TB_80m.Text = suite(136)
            TB_90m.Text = suite(135)
            TB_100m.Text = suite(134)
            TB_110m.Text = suite(133)
            TB_120m.Text = suite(132)
            ' For a past day, the danger value is today's peak slot as a percentage of the 120-day
            ' 10-minute peak.
            temp = Val(v_maxima.Text)
            ' Position 18 of entry 2 is the value part of the 120-day peak string.
            temp2 = Val(Mid(maximum_120days_value_display(2), 18))
            ' With no peak on record the division is skipped, and Danger_value keeps its previous
            ' text.
            If (temp2 <> 0) Then
                ' Truncated to two decimals: a peak of 30 against a record of 120 gives Int(0.25 *
                ' 10000) / 100 = 25.
                Danger_value.Text = Int((temp / temp2) * 10000) / 100
            End If
        Else

            Dim hhmmss As String
            '*************************************
            'Load dusplay area for last 2 hours results
            '*************************
            hhmmss = maintenant.ToString("HH:mm:ss")
            ' Index is the last completed slot. At 14:37:05 it is 14*6 + 3 - 1 = 86, the 14:20
            ' slot. Between 00:00 and 00:09 it is -1.
            Index = Val(Mid(hhmmss, 1, 2)) * 6 + Val(Mid(hhmmss, 4, 1)) - 1  'last 120 minutes  index
            '
            '  Last 10 minutes
            '   
            If Index >= 0 Then 'used current day statistic
                ' Box n, from 1 to 12, reads slot Index - (n - 1), stepping back ten minutes each
                ' time.
                TB_10m.Text = suite(Index)
            Else               'and we use yesterday statistic for start up sequence
                ' A negative slot falls back to yesterday's list at 18 + slot. At 00:05, Index is
                ' -1 and this reads entry 17, slot 143 of the previous day.
                TB_10m.Text = nb_strike_yesterday(18 + Index)
            End If
            '
            '  20 minutes
            '   
            If Index - 1 >= 0 Then 'used current day statistic
                ' Same rule one slot further back. When Index - 1 is below 0, yesterday entry 17 +
                ' Index is used.
                TB_20m.Text = suite(Index - 1)
            Else               'and we use yesterday statistic for start up sequence
                TB_20m.Text = nb_strike_yesterday(18 + Index - 1)
            End If
            '
            '  30 minutes
            '   
            If (Index - 2) >= 0 Then 'used current day statistic
                TB_30m.Text = suite(Index - 2)
            Else               'and we use yesterday statistic for start up sequence
                TB_30m.Text = nb_strike_yesterday(18 + Index - 2)
            End If
            '
            '  40 minutes
            '   
            If (Index - 3) >= 0 Then 'used current day statistic
                TB_40m.Text = suite(Index - 3)
            Else               'and we use yesterday statistic for start up sequence
                TB_40m.Text = nb_strike_yesterday(18 + Index - 3)
            End If
            '
            '  50 minutes
            '   
            If (Index - 4) >= 0 Then 'used current day statistic
                TB_50m.Text = suite(Index - 4)
            Else               'and we use yesterday statistic for start up sequence
                TB_50m.Text = nb_strike_yesterday(18 + Index - 4)
            End If
            '
            '  60 minutes
            '   
            If (Index - 5) >= 0 Then 'used current day statistic
                TB_60m.Text = suite(Index - 5)
            Else               'and we use yesterday statistic for start up sequence
                TB_60m.Text = nb_strike_yesterday(18 + Index - 5)
            End If
            '
            '  70 minutes
            '   
            If (Index - 6) >= 0 Then 'used current day statistic
                TB_70m.Text = suite(Index - 6)
            Else               'and we use yesterday statistic for start up sequence
                TB_70m.Text = nb_strike_yesterday(18 + Index - 6)
            End If
            '
            '  80 minutes
            '   
            If (Index - 7) >= 0 Then 'used current day statistic
                TB_80m.Text = suite(Index - 7)
            Else               'and we use yesterday statistic for start up sequence
                TB_80m.Text = nb_strike_yesterday(18 + Index - 7)
            End If
            '
            '  90 minutes
            '   
            If (Index - 8) >= 0 Then 'used current day statistic
                TB_90m.Text = suite(Index - 8)
            Else               'and we use yesterday statistic for start up sequence
                TB_90m.Text = nb_strike_yesterday(18 + Index - 8)
            End If
            '
            '  100 minutes
            '   
            If (Index - 9) >= 0 Then 'used current day statistic
                TB_100m.Text = suite(Index - 9)
            Else               'and we use yesterday statistic for start up sequence
                TB_100m.Text = nb_strike_yesterday(18 + Index - 9)
            End If
            '
            '  110 minutes
            '   
            If (Index - 10) >= 0 Then 'used current day statistic
                TB_110m.Text = suite(Index - 10)
            Else               'and we use yesterday statistic for start up sequence
                TB_110m.Text = nb_strike_yesterday(18 + Index - 10)
            End If
            '
            '  120 minutes
            '   
            If (Index - 11) >= 0 Then 'used current day statistic
                TB_120m.Text = suite(Index - 11)
            Else               'and we use yesterday statistic for start up sequence
                ' The lowest fallback reached is 18 + (-1) - 11 = 6, so yesterday entries 6 to 17
                ' cover the first two hours of a day.
                TB_120m.Text = nb_strike_yesterday(18 + Index - 11)
            End If

            '******************
            '* Danger algorithm
            '*******************
            ' temp=total nb of strike for the last 2 hours /12
            ' temp2= variation in the last 2 hours
            ' Value in the last 10 minutes  * temp 2 / (last 120 days renew for this hit_10min divided by 2) 
            Dim diff_value3 As Double ' difference

            ' Both start at 0, so an empty two hours or a missing peak gives a danger value of 0.
            temp2 = 0
            diff_value3 = 0

            ' Sum of the twelve boxes, read back from their text.
            temp = Val(TB_10m.Text) + Val(TB_20m.Text) + Val(TB_30m.Text) + Val(TB_40m.Text) + Val(TB_50m.Text) + Val(TB_60m.Text)
            temp = temp + Val(TB_70m.Text) + Val(TB_80m.Text) + Val(TB_90m.Text) + Val(TB_100m.Text) + Val(TB_110m.Text) + Val(TB_120m.Text)
            ' Mean count per slot over the last two hours.
            temp = temp / 12 ' last 2 hous # of strike average

            If (temp <> 0) Then
                ' Percent change of the last slot against that mean: 10 strikes over a mean of 5
                ' gives 100 * (2 - 1) = 100.
                temp2 = 100 * ((Val(TB_10m.Text) / temp) - 1)
            End If

            If (Val(Mid(maximum_120days_value_display(2), 18)) <> 0) Then
                ' Scales the change by the last slot over half the 120-day peak. With a peak of
                ' 40, 100 * (10 / 20) = 50.
                diff_value3 = temp2 * (Val(TB_10m.Text) / (Val(Mid(maximum_120days_value_display(2), 18)) / 2))
            End If
            ' Kept to one decimal. Int floors, so a negative 2.35 becomes -2.4, not -2.3.
            Danger_value.Text = Int(diff_value3 * 10) / 10
        End If

        '*******************************************************
        'Issue alert in case of strike detection according to the threshold value set 
        '*******************************************************

        b = 0 ' alarm no activity at all

        ' Alarms run only while Timer1 is enabled and today's total is not 0. Otherwise this whole
        ' block is skipped and the alarm timers keep their state.
        If Timer1.Enabled = True And (Val(v_today.Text) <> 0) Then   'Manda Controles are activate and not a start up sequence
            '***********************
            'Alarm due to 10 minutes no strike
            '*********************
            If (Alarm_10min0.Checked = True And Val(TB_10m.Text) = 0) Then
                ' Each sound, batch or marker file is optional: each step runs only if its file
                ' exists or its box is checked.
                If (My.Computer.FileSystem.FileExists("AL1_10min.wav")) Then
                    ' Background play returns at once, so the code below runs while the sound
                    ' plays.
                    My.Computer.Audio.Play("AL1_10min.wav", AudioPlayMode.Background) ' executing this code while the sound is played
                End If
                ' Batch files run only when Alarm_batch is checked, in addition to the sound.
                If (Alarm_batch.Checked = True) Then
                    If (My.Computer.FileSystem.FileExists("AL1_10min.bat")) Then
                        ' Shell with Wait set to True blocks this method until the batch ends or
                        ' 10000 ms pass.
                        Shell("AL1_10min.bat", AppWinStyle.NormalFocus, True, 10000)
                    End If
                End If
                ' The marker file is written only when it is absent, so it is created once per run
                ' of silent slots and removed below when strikes return.
                If (Alarm_10min0_File.Checked = True And Not My.Computer.FileSystem.FileExists("AL1_10min.txt")) Then
                    FileOpen(1, "AL1_10min.txt", OpenMode.Output)
                    PrintLine(1, "This file is generated because the last 10 minutes no strike is detected")
                    FileClose(1)
                End If
                ' Category 1 blocks danger levels 1 to 3 and every quantity level, since all of
                ' them require b = 0.
                b = 1
            End If
            '***********************
            'Kill file generated if no more question
            '*********************
            If (Alarm_10min0.Checked = True And Val(TB_10m.Text) <> 0) Then
                If (Alarm_10min0_File.Checked = True And My.Computer.FileSystem.FileExists("AL1_10min.txt")) Then
                    ' The file is removed as soon as the last slot has strikes again.
                    Kill("AL1_10min.txt")
                End If
            End If
            '***********************
            'Reboot PC
            '*********************
            If (Alarm_10min0_reboot.Checked = True And Val(TB_10m.Text) = 0) Then
                ' This does not depend on Alarm_10min0; the reboot option alone is enough.
                ' DoEvents lets pending repaints run before the UI thread sleeps for 10 seconds.
                Application.DoEvents()
                Thread.Sleep(10000)

                ' The reboot sound is optional. Without it, the method goes straight on to
                ' reboot_pc.
                If (My.Computer.FileSystem.FileExists("AL1_reboot.wav")) Then
                    My.Computer.Audio.Play("AL1_reboot.wav", AudioPlayMode.Background) ' executing this code while the sound is played()
                    Application.DoEvents()
                    ' A second 10-second pause lets the reboot sound play before reboot_pc is
                    ' called.
                    Thread.Sleep(10000)
                End If
                Application.DoEvents()
                ' Reached whenever the option is on and the last slot is 0, whether or not the
                ' sound file exists.
                reboot_pc()

            End If
            '************************
            'Issue alert if threshold on danger is reached
            '************************
            If calendrier.ToString("dd/MM/yyyy") = maintenant.ToString("dd/MM/yyyy") Then
                '
                'danger level 4
                '
                If ((Val(Danger_value.Text) >= danger4_value.Value) And (danger4_enable.Checked = True)) Then
                    ' Threshold alarms run only when the shown day is today, when Danger_value and
                    ' TB_10m describe the live last slot. Level 4 has no b = 0 test, so it also
                    ' fires after the no-strike alarm and changes b from 1 to 2.
                    If (My.Computer.FileSystem.FileExists("AL4_danger.wav")) Then
                        My.Computer.Audio.Play("AL4_danger.wav", AudioPlayMode.Background) ' executing this code while the sound is played
                    End If
                    If (Alarm_batch.Checked = True) Then
                        If (My.Computer.FileSystem.FileExists("AL4_danger.bat")) Then
                            Shell("AL4_danger.bat", AppWinStyle.NormalFocus, True, 10000)
                        End If
                    End If
                    ' Category 2 stops every lower danger level and every quantity alarm below
                    ' from firing.
                    b = 2
                End If
                '
                'danger level 3
                '
                If ((Val(Danger_value.Text) >= danger3_value.Value) And (danger3_enable.Checked = True) And (b = 0)) Then
                    ' Levels are tested from 4 down, each only while b is 0, so only the highest
                    ' enabled level whose threshold is met fires. With level 3 at 50 and level 2
                    ' at 40, a value of 60 fires only level 3, provided level 4 is disabled or set
                    ' above 60.
                    If (My.Computer.FileSystem.FileExists("AL3_danger.wav")) Then
                        My.Computer.Audio.Play("AL3_danger.wav", AudioPlayMode.Background) ' executing this code while the sound is played
                    End If
                    If (Alarm_batch.Checked = True) Then
                        If (My.Computer.FileSystem.FileExists("AL3_danger.bat")) Then
                            Shell("AL3_danger.bat", AppWinStyle.NormalFocus, True, 10000)
                        End If
                    End If
                    b = 2
                End If
                '
                'danger level 2
                '
                If ((Val(Danger_value.Text) >= danger2_value.Value) And (danger2_enable.Checked = True) And (b = 0)) Then
                    ' Same pattern, using the level 2 threshold and files.
                    If (My.Computer.FileSystem.FileExists("AL2_danger.wav")) Then
                        My.Computer.Audio.Play("AL2_danger.wav", AudioPlayMode.Background) ' executing this code while the sound is played
                    End If
                    If (Alarm_batch.Checked = True) Then
                        If (My.Computer.FileSystem.FileExists("AL2_danger.bat")) Then
                            Shell("AL2_danger.bat", AppWinStyle.NormalFocus, True, 10000)
                        End If
                    End If
                    b = 2
                End If
                '
                'danger level 1
                '
                If ((Val(Danger_value.Text) >= danger1_value.Value) And (danger1_enable.Checked = True) And (b = 0)) Then
                    ' Lowest danger level, reached only if no higher level fired.
                    If (My.Computer.FileSystem.FileExists("AL1_danger.wav")) Then
                        My.Computer.Audio.Play("AL1_danger.wav", AudioPlayMode.Background) ' executing this code while the sound is played
                    End If
                    If (Alarm_batch.Checked = True) Then
                        If (My.Computer.FileSystem.FileExists("AL1_danger.bat")) Then
                            Shell("AL1_danger.bat", AppWinStyle.NormalFocus, True, 10000)
                        End If
                    End If
                    b = 2
                End If
                '
                'quantity level 4
                '
                If ((Val(TB_10m.Text) >= Alarm4_value.Value) And (Alarm4_enable.Checked = True) And (b = 0)) Then
                    ' Quantity alarms compare the raw count of the last slot with their
                    ' thresholds, and run only when no danger alarm fired.
                    If (My.Computer.FileSystem.FileExists("AL4_quantity.wav")) Then
                        My.Computer.Audio.Play("AL4_quantity.wav", AudioPlayMode.Background) ' executing this code while the sound is played
                    End If
                    If (Alarm_batch.Checked = True) Then
                        If (My.Computer.FileSystem.FileExists("AL4_quantity.bat")) Then
                            Shell("AL4_quantity.bat", AppWinStyle.NormalFocus, True, 10000)
                        End If
                    End If
                    ' Category 3 silences quantity levels 1 to 3 below.
                    b = 3
                End If
                '
                'quantity level 3
                '
                If ((Val(TB_10m.Text) >= Alarm3_value.Value) And (Alarm3_enable.Checked = True) And (b = 0)) Then
                    ' Same quantity pattern for level 3, skipped once b is set.
                    If (My.Computer.FileSystem.FileExists("AL3_quantity.wav")) Then
                        My.Computer.Audio.Play("AL3_quantity.wav", AudioPlayMode.Background) ' executing this code while the sound is played
                    End If
                    If (Alarm_batch.Checked = True) Then
                        If (My.Computer.FileSystem.FileExists("AL3_quantity.bat")) Then
                            Shell("AL3_quantity.bat", AppWinStyle.NormalFocus, True, 10000)
                        End If
                    End If
                    b = 3
                End If
                '
                'Quantity level 2
                '
                If ((Val(TB_10m.Text) >= Alarm2_value.Value) And (Alarm2_enable.Checked = True) And (b = 0)) Then
                    ' Same quantity pattern for level 2.
                    If (My.Computer.FileSystem.FileExists("AL2_quantity.wav")) Then
                        My.Computer.Audio.Play("AL2_quantity.wav", AudioPlayMode.Background) ' executing this code while the sound is played
                    End If
                    If (Alarm_batch.Checked = True) Then
                        If (My.Computer.FileSystem.FileExists("AL2_quantity.bat")) Then
                            Shell("AL2_quantity.bat", AppWinStyle.NormalFocus, True, 10000)
                        End If
                    End If
                    b = 3
                End If
                '
                'quantity level 1
                '
                If ((Val(TB_10m.Text) >= Alarm1_value.Value) And (Alarm1_enable.Checked = True) And (b = 0)) Then
                    ' Lowest quantity level, reached only if every higher check left b at 0.
                    If (My.Computer.FileSystem.FileExists("AL1_quantity.wav")) Then
                        My.Computer.Audio.Play("AL1_quantity.wav", AudioPlayMode.Background) ' executing this code while the sound is played
                    End If
                    If (Alarm_batch.Checked = True) Then
                        If (My.Computer.FileSystem.FileExists("AL1_quantity.bat")) Then
                            Shell("AL1_quantity.bat", AppWinStyle.NormalFocus, True, 10000)
                        End If
                    End If
                    b = 3
                End If
            End If
            ' Stops the alarm timers that do not match the category. In cases 1 to 3, the keyboard
            ' LEDs are turned off only if another kind of timer had been running.
            Select Case b 'Stop timers not used
                Case 0
                    ' Nothing was raised: all three timers stop and the LEDs go off every time.
                    Timer_AL_10min.Enabled = False      'No high danger detected
                    Timer_AL_danger.Enabled = False
                    Timer_AL_quantity.Enabled = False
                    led_keyboard_off()
                Case 1
                    ' Category 1: the danger and quantity timers stop, and the 10-minute timer is
                    ' started below.
                    If ((Timer_AL_quantity.Enabled = True) Or (Timer_AL_danger.Enabled = True)) Then
                        Timer_AL_danger.Enabled = False
                        Timer_AL_quantity.Enabled = False
                        led_keyboard_off()
                    End If
                Case 2
                    ' Category 2: the 10-minute and quantity timers stop.
                    If ((Timer_AL_10min.Enabled = True) Or (Timer_AL_quantity.Enabled = True)) Then
                        Timer_AL_10min.Enabled = False
                        Timer_AL_quantity.Enabled = False
                        led_keyboard_off()
                    End If

                ' Category 3: the 10-minute and danger timers stop.
                Case 3
                    If ((Timer_AL_10min.Enabled = True) Or (Timer_AL_danger.Enabled = True)) Then
                        Timer_AL_10min.Enabled = False
                        Timer_AL_danger.Enabled = False
                        led_keyboard_off()
                    End If
            End Select
            '
            'Start the connected timers 
            If b = 1 Then
                ' The matching timer is enabled last, so after this block at most one of the three
                ' alarm timers is on.
                Timer_AL_10min.Enabled = True
            End If
            If b = 2 Then
                Timer_AL_danger.Enabled = True
            End If
            If b = 3 Then
                Timer_AL_quantity.Enabled = True
            End If
        End If
        '****************************************************************************
        'updating interface text value 
        '****************************************************************************

        LabelC0.Update()
        ' Repaints the headings now rather than waiting for the message loop.
        LabelC1.Update()
        LabelC2.Update()
        LabelC3.Update()
        LabelC4.Update()
        LabelC5.Update()
        LabelC6.Update()
        LabelC7.Update()
        LabelC8.Update()
        LabelC9.Update()
        LabelC10.Update()
        LabelC11.Update()

        ' The cells were filled near the start but are only forced to repaint here, after the
        ' alarm stage.
        V0000.Update()
        V0010.Update()
        V0020.Update()
        V0030.Update()
        V0040.Update()
        V0050.Update()
        V0100.Update()
        V0110.Update()
        V0120.Update()
        V0130.Update()
        V0140.Update()
        V0150.Update()
        V0200.Update()
        V0210.Update()
        V0220.Update()
        V0230.Update()
        V0240.Update()
        V0250.Update()
        V0300.Update()
        V0310.Update()
        V0320.Update()
        V0330.Update()
        V0340.Update()
        V0350.Update()
        V0400.Update()
        V0410.Update()
        V0420.Update()
        V0430.Update()
        V0440.Update()
        V0450.Update()
        V0500.Update()
        V0510.Update()
        V0520.Update()
        V0530.Update()
        V0540.Update()
        V0550.Update()
        V0600.Update()
        V0610.Update()
        V0620.Update()
        V0630.Update()
        V0640.Update()
        V0650.Update()
        V0700.Update()
        V0710.Update()
        V0720.Update()
        V0730.Update()
        V0740.Update()
        V0750.Update()
        V0800.Update()
        V0810.Update()
        V0820.Update()
        V0830.Update()
        V0840.Update()
        V0850.Update()
        V0900.Update()
        V0910.Update()
        V0920.Update()
        V0930.Update()
        V0940.Update()
        V0950.Update()
        V1000.Update()
        V1010.Update()
        V1020.Update()
        V1030.Update()
        V1040.Update()
        V1050.Update()
        V1100.Update()
        V1110.Update()
        V1120.Update()
        V1130.Update()
        V1140.Update()
        V1150.Update()


    End Sub
#End Region
End Class
