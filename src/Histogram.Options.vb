' Event handlers for the Histogram form's option controls: they re-check data files when the date
' changes, and they redraw and enable saving when a setting changes. A date change calls
' check_file_exist only when the picker's value differs from calendrier. Most setting handlers
' call save_setup_enable and then refresh_all, which redraws only while Data_ok is checked. The
' folder buttons call save_setup_enable only when the chosen path actually changed. The scroll bar
' works as a one-day stepper around the middle value 1, and every date it sets goes through the
' picker's change handler.
Partial Public Class Histogram
    Inherits System.Windows.Forms.Form

#Region "Data refresh"
    ''' <summary>
    ''' Hovering over the picker repeats the same comparison, so a date that differs from calendrier
    ''' is checked here even if no change event triggered the check.
    ''' </summary>
    Private Sub Date_selection_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Date_selection.MouseEnter
        'date change
        If calendrier <> Date_selection.Value Then

            check_file_exist()

        End If
    End Sub
    Private Sub Date_selection_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Date_selection.TextChanged, Date_selection.ValueChanged
        'date change
        If calendrier <> Date_selection.Value Then

            check_file_exist()

        End If
    End Sub

#End Region

#Region "Refresh graph"
    ''' <summary>
    ''' Nothing is redrawn until Data_ok is checked. maintenant is set to Now first, and then
    ''' refresh_result, draw_frame and draw_data run in that order.
    ''' </summary>
    Sub refresh_all()
        If (Data_ok.Checked) Then
            maintenant = Now
            refresh_result()
            draw_frame()
            draw_data()
        End If
    End Sub
    Private Sub bt_refresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_refresh.Click
        refresh_all()
    End Sub
#End Region

#Region "Location setup"
    Private Sub Location_latitude_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Location_latitude.TextChanged
        ' Int rounds toward negative infinity, so "89.9" gives 89 (white) but "-89.5" gives -90
        ' (red). Non-numeric text gives Val 0 and stays white. The red colour is only a warning:
        ' the value is still used by refresh_all below.
        If (Int(Val(Location_latitude.Text)) <= -90 Or Int(Val(Location_latitude.Text)) >= 90) Then Location_latitude.BackColor = Color.Red Else Location_latitude.BackColor = Color.White
        ' Only the sign matters here, so zero or unreadable text shows "N".
        If (Val(Location_latitude.Text) < 0) Then Latitude_NS.Text = "S" Else Latitude_NS.Text = "N"
        bt_save_setup1.Enabled = True
        bt_save_setup2.Enabled = True
        bt_save_setup3.Enabled = True
        refresh_all()
    End Sub
    Private Sub Location_longitude_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Location_longitude.TextChanged
        ' Same floor rule as latitude: "179.9" gives 179 (white) and "-179.2" gives -180 (red).
        If (Int(Val(Location_longitude.Text)) <= -180 Or Int(Val(Location_longitude.Text)) >= 180) Then Location_longitude.BackColor = Color.Red Else Location_longitude.BackColor = Color.White
        If (Val(Location_longitude.Text) < 0) Then Longitude_EW.Text = "W" Else Longitude_EW.Text = "E"
        bt_save_setup1.Enabled = True
        bt_save_setup2.Enabled = True
        bt_save_setup3.Enabled = True
        refresh_all()
    End Sub
    Private Sub Offset_UT_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Offset_UT.TextChanged
        ' Unlike the latitude and longitude checks, the limits are inclusive, so -12 and 12 stay
        ' white. Int("-12.5") gives -13 and is flagged red.
        If (Int(Val(Offset_UT.Text)) < -12 Or Int(Val(Offset_UT.Text)) > 12) Then Offset_UT.BackColor = Color.Red Else Offset_UT.BackColor = Color.White
        save_setup_enable()
        refresh_all()
    End Sub
    Private Sub Day_Light_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Day_Light.CheckedChanged
        save_setup_enable()
        refresh_all()
    End Sub

#End Region

#Region "Set gradiants"
    Private Sub Today_gradiant_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Today_gradiant.Click
        save_setup_enable()
        refresh_all()
    End Sub
    Private Sub Days60_gradiant_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Days60_gradiant.Click
        save_setup_enable()
        refresh_all()
    End Sub
#End Region

#Region "choix du moyennage"
    Private Sub draw_db_max_Click(sender As Object, e As EventArgs) Handles draw_db_max.Click
        save_setup_enable()
        refresh_all()
    End Sub

    Private Sub draw_db_av_Click(sender As Object, e As EventArgs) Handles draw_db_av.Click
        save_setup_enable()
        refresh_all()
    End Sub

    Private Sub draw_db_min_Click(sender As Object, e As EventArgs) Handles draw_db_min.Click
        save_setup_enable()
        refresh_all()
    End Sub

#End Region

    Private Sub Save_Archive_Click(sender As Object, e As EventArgs) Handles Save_Archive.Click
        save_setup_enable()
        refresh_all()
    End Sub

    Private Sub Generate_120days_Click(sender As Object, e As EventArgs) Handles Generate_120days.Click
        save_setup_enable()
        refresh_all()
    End Sub

    Private Sub Save_Archive_year_CheckedChanged(sender As Object, e As EventArgs) Handles Save_Archive_year.CheckedChanged
        save_setup_enable()
        refresh_all()
    End Sub

    ''' <summary>
    ''' The dialog result is not checked. Because SelectedPath is preset to the current path,
    ''' leaving the selection unchanged keeps path_data as it was and skips save_setup_enable.
    ''' </summary>
    Private Sub bt_path_data_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles bt_path_data.Click
        Dim temp_path As String
        temp_path = path_data
        Path_selection.SelectedPath = path_data
        Path_selection.ShowDialog()
        path_data = Path_selection.SelectedPath
        If temp_path <> path_data Then
            save_setup_enable()
        End If
    End Sub

    Private Sub bt_path_histo_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles bt_path_histo.Click
        Dim temp_path As String
        temp_path = path_histo
        Path_selection.SelectedPath = path_histo
        Path_selection.ShowDialog()
        path_histo = Path_selection.SelectedPath
        If temp_path <> path_histo Then
            save_setup_enable()
        End If
    End Sub

    Private Sub bt_path_archive_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles bt_path_archive.Click
        Dim temp_path As String
        temp_path = path_archive
        Path_selection.SelectedPath = path_archive
        Path_selection.ShowDialog()
        path_archive = Path_selection.SelectedPath
        If temp_path <> path_archive Then
            save_setup_enable()
        End If
    End Sub

#Region "HScrollBar"

    ''' <summary>
    ''' Setting Date_selection.Value raises its ValueChanged event, which leads to check_file_exist.
    ''' Resetting the bar to 1 fires this handler again, but neither branch matches 1.
    ''' </summary>
    Private Sub HScrollBar1_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HScrollBar1.ValueChanged
        If (HScrollBar1.Value = 0) Then
            ' After Else, the colon makes the reset part of the Else clause. When the date is
            ' clamped to MinDate, the bar stays at 0.
            If (Date_selection.Value.AddDays(-1) < Date_selection.MinDate) Then Date_selection.Value = Date_selection.MinDate Else Date_selection.Value = Date_selection.Value.AddDays(-1) : HScrollBar1.Value = 1
        End If
        If (HScrollBar1.Value = 2) Then
            ' For example, with MaxDate equal to the current date, value 2 sets the date to
            ' MaxDate and leaves the bar at 2. Otherwise the date moves one day ahead and the bar
            ' returns to 1.
            If (Date_selection.Value.AddDays(+1) > Date_selection.MaxDate) Then Date_selection.Value = Date_selection.MaxDate Else Date_selection.Value = Date_selection.Value.AddDays(+1) : HScrollBar1.Value = 1
        End If
    End Sub
#End Region


End Class
