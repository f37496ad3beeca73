' Returns the histogram form to an empty starting state. reset_all zeroes the data arrays and
' counters, sets the display controls to zero or placeholder text, paints the picture black and
' disables the data buttons. bt_reset_action, run by the reset button, first clears the file name,
' the load flags and the hit fields, then calls reset_all. The exit button ends the program.
Imports System.Math
Imports System.IO

Partial Public Class Histogram
    Inherits System.Windows.Forms.Form

    Public Sub reset_all()
        Dim i As Integer
        ' All four suite arrays share one index range, and all four histo arrays share another.
        For i = 0 To 143
            suite(i) = 0.0#
            suite_db_av(i) = 0.0#
            suite_db_max(i) = 0.0#
            suite_db_min(i) = 0.0#
        Next
        For i = 0 To 235
            histo(i) = 0.0#
            histo_db_av(i) = 0.0#
            ' Unlike its sibling arrays, histo_db_max starts at -200 rather than 0.
            histo_db_max(i) = -200.0#
            histo_db_min(i) = 0.0#
        Next

        For i = 0 To 121
            nb_hit_strike_120day(i) = 0
            ' Each seed string is an "00H00" time followed by a value, and the dbmax seed uses the
            ' same -200 as histo_db_max.
            nb_hit_10min_120day(i) = "00H00  0"
            nb_hit_dbmax_120day(i) = "00H00 -200"
            nb_hit_dbmin_120day(i) = "00H00 -1"
        Next

        For i = 0 To 18
            nb_strike_yesterday(i) = 0
        Next

            str_db.Checked = False
            AM_PM.Checked = False
            db_min.Checked = False
            ' Integer 0 assigned to Text becomes the string "0" through implicit conversion.
            v_today.Text = 0
            v_maxima.Text = 0
            v_minima.Text = 0
            v_dbMaxH.Text = 0
            v_dbMaxL.Text = 0
            v_dbMinH.Text = 0
            v_dbMinL.Text = 0
        H_sunset = 0
        H_sunrise = 0
        Label_dbMaxH.Text = "Max dB H xxHxx"
        Label_dbMaxL.Text = "Max dB L xxHxx"
        Label_dbMinH.Text = "Min dB H xxHxx"
        Label_dbMinL.Text = "Min dB L xxHxx"
        db_max_precis.Text = "xx:xx:xx"
        db_min_precis.Text = "xx:xx:xx"
        ' This runs after the arrays and labels are cleared, so it works from zeroed state.
        refresh_result()
        ' Paints the whole 557 by 557 bitmap opaque black, frees the brush and graphics, then puts
        ' the bitmap back into the picture control.
        Dim g As Graphics = Graphics.FromImage(picture8)
        Dim myBrush As New SolidBrush(System.Drawing.Color.FromArgb(255, 0, 0, 0))
        g.FillRectangle(myBrush, 0, 0, 557, 557)
        myBrush.Dispose()
        g.Dispose()
        Picture.Image = picture8

        Data_ok.Checked = False
        bt_save_data.Enabled = False
        save_picture.Enabled = False
        bt_refresh.Enabled = False

        ' NumericUpDown throws ArgumentOutOfRangeException if -1 is below the control's Minimum.
        UpDown_120days.Value = -1
        UpDown_120days.Enabled = False
        TextBox_120days_date.Text = ""
        TextBox_120days_value.Text = ""
        TextBox_120days_date_max.Text = ""
        TextBox_120days_value_max.Text = ""
        UpDown_3H_yesterday.Value = 0
        UpDown_3H_yesterday.Enabled = False
        Date_3H_yesterday.Text = ""
        Value_3H_yesterday.Text = ""
        ' Mode 1 matches the strike-count title set just below.
        Display_120day = 1
        Box_120_Days.Text = "Strike Nb for 120 Days"
        Label_120Nb.Text = "Max ->"
        bt_display_type.Enabled = False
        TextBox_120days_time.Text = ""
        TextBox_120days_time_max.Text = ""

        TB_10m.Text = "0"
        TB_20m.Text = "0"
        TB_30m.Text = "0"
        TB_40m.Text = "0"
        TB_50m.Text = "0"
        TB_60m.Text = "0"
        TB_70m.Text = "0"
        TB_80m.Text = "0"
        TB_90m.Text = "0"
        TB_100m.Text = "0"
        TB_110m.Text = "0"
        TB_120m.Text = "0"

        Danger_value.Text = "0"
        hit_update = 0
    End Sub

    Private Sub bt_reset_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_reset.Click
        bt_reset_action()
    End Sub

    ''' <summary>
    ''' Public, so a reset can run without a click, and reset_all is called last, after the file and
    ''' hit state is cleared.
    ''' </summary>
    Public Sub bt_reset_action()
        File_name.Text = "File Name"
        Data_ok.Checked = False
        bt_save_data.Enabled = False
        save_picture.Enabled = False
        bt_refresh.Enabled = False
        bt_Load_Histo.Enabled = False
        bt_Load_Data.Enabled = False
        flag_File_LR.Checked = False
        flag_file_histo.Checked = False
        flag_file_LR_yesterday.Checked = False
        flag_file_histo_yesterday.Checked = False
        Me.Text = "Histogram for LR"
        Bt_Low.Enabled = False
        Bt_High.Enabled = False
        Bt_Go.Enabled = False
        Hit_dbmin_date.Text = ""
        Hit_dbmin_time.Text = ""
        Hit_dbmin_value.Text = ""
        Hit_dbmax_date.Text = ""
        Hit_dbmax_time.Text = ""
        Hit_dbmax_value.Text = ""

        Hit_10min_date.Text = ""
        Hit_10min_time.Text = ""
        Hit_10min_value.Text = ""
        Hit_1day_date.Text = ""
        Hit_1day_value.Text = ""
        reset_all()

    End Sub

    ''' <summary>
    ''' End stops the process at once, without normal form closing.
    ''' </summary>
    Private Sub bt_exit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_exit.Click
        End
    End Sub


End Class
