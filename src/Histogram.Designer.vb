Imports System.Threading
Imports System.Drawing.Drawing2D
Imports System.Math
Imports System.IO

Partial Public Class Histogram
    Inherits System.Windows.Forms.Form
#Region "Windows Form Designer generated code "

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim GB_Spectrum As System.Windows.Forms.GroupBox
        Dim GroupBox2 As System.Windows.Forms.GroupBox
        Dim GroupBox3 As System.Windows.Forms.GroupBox
        Dim Lab_Update_DynDns As System.Windows.Forms.Label
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Histogram))
        Me.Bt_Spectrum_Test_old = New System.Windows.Forms.Button
        Me.Bt_Spectrum_Test_sun = New System.Windows.Forms.Button
        Me.Spectrum_Archive = New System.Windows.Forms.CheckBox
        Me.Spectrum_sun = New System.Windows.Forms.CheckBox
        Me.Alarm4_value = New System.Windows.Forms.NumericUpDown
        Me.Alarm3_value = New System.Windows.Forms.NumericUpDown
        Me.Alarm2_value = New System.Windows.Forms.NumericUpDown
        Me.Alarm1_value = New System.Windows.Forms.NumericUpDown
        Me.Alarm2_enable = New System.Windows.Forms.CheckBox
        Me.Alarm4_enable = New System.Windows.Forms.CheckBox
        Me.Alarm3_enable = New System.Windows.Forms.CheckBox
        Me.Alarm1_enable = New System.Windows.Forms.CheckBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.danger4_value = New System.Windows.Forms.NumericUpDown
        Me.danger3_value = New System.Windows.Forms.NumericUpDown
        Me.danger2_value = New System.Windows.Forms.NumericUpDown
        Me.danger1_value = New System.Windows.Forms.NumericUpDown
        Me.danger2_enable = New System.Windows.Forms.CheckBox
        Me.danger4_enable = New System.Windows.Forms.CheckBox
        Me.danger3_enable = New System.Windows.Forms.CheckBox
        Me.danger1_enable = New System.Windows.Forms.CheckBox
        Me.Picture = New System.Windows.Forms.PictureBox
        Me.LabelC0 = New System.Windows.Forms.Label
        Me.LabelL00 = New System.Windows.Forms.Label
        Me.LabelL10 = New System.Windows.Forms.Label
        Me.LabelL20 = New System.Windows.Forms.Label
        Me.LabelL30 = New System.Windows.Forms.Label
        Me.LabelL40 = New System.Windows.Forms.Label
        Me.V0000 = New System.Windows.Forms.TextBox
        Me.LabelL50 = New System.Windows.Forms.Label
        Me.V0010 = New System.Windows.Forms.TextBox
        Me.V0020 = New System.Windows.Forms.TextBox
        Me.V0030 = New System.Windows.Forms.TextBox
        Me.V0040 = New System.Windows.Forms.TextBox
        Me.V0050 = New System.Windows.Forms.TextBox
        Me.V0150 = New System.Windows.Forms.TextBox
        Me.V0140 = New System.Windows.Forms.TextBox
        Me.V0130 = New System.Windows.Forms.TextBox
        Me.V0120 = New System.Windows.Forms.TextBox
        Me.V0110 = New System.Windows.Forms.TextBox
        Me.V0100 = New System.Windows.Forms.TextBox
        Me.LabelC1 = New System.Windows.Forms.Label
        Me.V0250 = New System.Windows.Forms.TextBox
        Me.V0240 = New System.Windows.Forms.TextBox
        Me.V0230 = New System.Windows.Forms.TextBox
        Me.V0220 = New System.Windows.Forms.TextBox
        Me.V0210 = New System.Windows.Forms.TextBox
        Me.V0200 = New System.Windows.Forms.TextBox
        Me.LabelC2 = New System.Windows.Forms.Label
        Me.V0350 = New System.Windows.Forms.TextBox
        Me.V0340 = New System.Windows.Forms.TextBox
        Me.V0330 = New System.Windows.Forms.TextBox
        Me.V0320 = New System.Windows.Forms.TextBox
        Me.V0310 = New System.Windows.Forms.TextBox
        Me.V0300 = New System.Windows.Forms.TextBox
        Me.LabelC3 = New System.Windows.Forms.Label
        Me.V0450 = New System.Windows.Forms.TextBox
        Me.V0440 = New System.Windows.Forms.TextBox
        Me.V0430 = New System.Windows.Forms.TextBox
        Me.V0420 = New System.Windows.Forms.TextBox
        Me.V0410 = New System.Windows.Forms.TextBox
        Me.V0400 = New System.Windows.Forms.TextBox
        Me.LabelC4 = New System.Windows.Forms.Label
        Me.V0550 = New System.Windows.Forms.TextBox
        Me.V0540 = New System.Windows.Forms.TextBox
        Me.V0530 = New System.Windows.Forms.TextBox
        Me.V0520 = New System.Windows.Forms.TextBox
        Me.V0510 = New System.Windows.Forms.TextBox
        Me.V0500 = New System.Windows.Forms.TextBox
        Me.LabelC5 = New System.Windows.Forms.Label
        Me.V0650 = New System.Windows.Forms.TextBox
        Me.V0640 = New System.Windows.Forms.TextBox
        Me.V0630 = New System.Windows.Forms.TextBox
        Me.V0620 = New System.Windows.Forms.TextBox
        Me.V0610 = New System.Windows.Forms.TextBox
        Me.V0600 = New System.Windows.Forms.TextBox
        Me.LabelC6 = New System.Windows.Forms.Label
        Me.V0750 = New System.Windows.Forms.TextBox
        Me.V0740 = New System.Windows.Forms.TextBox
        Me.V0730 = New System.Windows.Forms.TextBox
        Me.V0720 = New System.Windows.Forms.TextBox
        Me.V0710 = New System.Windows.Forms.TextBox
        Me.V0700 = New System.Windows.Forms.TextBox
        Me.LabelC7 = New System.Windows.Forms.Label
        Me.V0850 = New System.Windows.Forms.TextBox
        Me.V0840 = New System.Windows.Forms.TextBox
        Me.V0830 = New System.Windows.Forms.TextBox
        Me.V0820 = New System.Windows.Forms.TextBox
        Me.V0810 = New System.Windows.Forms.TextBox
        Me.V0800 = New System.Windows.Forms.TextBox
        Me.LabelC8 = New System.Windows.Forms.Label
        Me.V0950 = New System.Windows.Forms.TextBox
        Me.V0940 = New System.Windows.Forms.TextBox
        Me.V0930 = New System.Windows.Forms.TextBox
        Me.V0920 = New System.Windows.Forms.TextBox
        Me.V0910 = New System.Windows.Forms.TextBox
        Me.V0900 = New System.Windows.Forms.TextBox
        Me.LabelC9 = New System.Windows.Forms.Label
        Me.V1050 = New System.Windows.Forms.TextBox
        Me.V1040 = New System.Windows.Forms.TextBox
        Me.V1030 = New System.Windows.Forms.TextBox
        Me.V1020 = New System.Windows.Forms.TextBox
        Me.V1010 = New System.Windows.Forms.TextBox
        Me.V1000 = New System.Windows.Forms.TextBox
        Me.LabelC10 = New System.Windows.Forms.Label
        Me.V1150 = New System.Windows.Forms.TextBox
        Me.V1140 = New System.Windows.Forms.TextBox
        Me.V1130 = New System.Windows.Forms.TextBox
        Me.V1120 = New System.Windows.Forms.TextBox
        Me.V1110 = New System.Windows.Forms.TextBox
        Me.V1100 = New System.Windows.Forms.TextBox
        Me.LabelC11 = New System.Windows.Forms.Label
        Me.AM_PM = New System.Windows.Forms.CheckBox
        Me.str_db = New System.Windows.Forms.CheckBox
        Me.db_min = New System.Windows.Forms.CheckBox
        Me.Date_selection = New System.Windows.Forms.DateTimePicker
        Me.bt_Load_Data = New System.Windows.Forms.Button
        Me.bt_Load_Histo = New System.Windows.Forms.Button
        Me.bt_refresh = New System.Windows.Forms.Button
        Me.bt_save_data = New System.Windows.Forms.Button
        Me.bt_reset = New System.Windows.Forms.Button
        Me.File_name = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.bt_exit = New System.Windows.Forms.Button
        Me.flag_File_LR = New System.Windows.Forms.CheckBox
        Me.flag_file_histo = New System.Windows.Forms.CheckBox
        Me.v_today = New System.Windows.Forms.TextBox
        Me.label_today = New System.Windows.Forms.Label
        Me.Label_minima = New System.Windows.Forms.Label
        Me.v_minima = New System.Windows.Forms.TextBox
        Me.v_maxima = New System.Windows.Forms.TextBox
        Me.Label_maxima = New System.Windows.Forms.Label
        Me.v_dbMaxH = New System.Windows.Forms.TextBox
        Me.v_dbMaxL = New System.Windows.Forms.TextBox
        Me.Label_dbMaxH = New System.Windows.Forms.Label
        Me.Label_dbMaxL = New System.Windows.Forms.Label
        Me.db_max = New System.Windows.Forms.CheckBox
        Me.db_average = New System.Windows.Forms.CheckBox
        Me.v_dbMinL = New System.Windows.Forms.TextBox
        Me.v_dbMinH = New System.Windows.Forms.TextBox
        Me.Label_dbMinH = New System.Windows.Forms.Label
        Me.Label_dbMinL = New System.Windows.Forms.Label
        Me.save_picture = New System.Windows.Forms.Button
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.Bt_Low = New System.Windows.Forms.Button
        Me.Bt_High = New System.Windows.Forms.Button
        Me.Bt_Go = New System.Windows.Forms.Button
        Me.HScrollBar1 = New System.Windows.Forms.HScrollBar
        Me.flag_file_histo_yesterday = New System.Windows.Forms.CheckBox
        Me.flag_file_LR_yesterday = New System.Windows.Forms.CheckBox
        Me.Data_ok = New System.Windows.Forms.RadioButton
        Me.TabPage3 = New System.Windows.Forms.TabPage
        Me.Group_your_path = New System.Windows.Forms.GroupBox
        Me.bt_path_archive = New System.Windows.Forms.Button
        Me.bt_path_histo = New System.Windows.Forms.Button
        Me.bt_path_data = New System.Windows.Forms.Button
        Me.draw_db_min = New System.Windows.Forms.CheckBox
        Me.draw_db_av = New System.Windows.Forms.CheckBox
        Me.bt_save_setup1 = New System.Windows.Forms.Button
        Me.draw_db_max = New System.Windows.Forms.CheckBox
        Me.Days60_gradiant = New System.Windows.Forms.CheckBox
        Me.Today_gradiant = New System.Windows.Forms.CheckBox
        Me.Group_your_location = New System.Windows.Forms.GroupBox
        Me.Day_Light = New System.Windows.Forms.CheckBox
        Me.Offset_UT = New System.Windows.Forms.TextBox
        Me.Location_longitude = New System.Windows.Forms.TextBox
        Me.Location_latitude = New System.Windows.Forms.TextBox
        Me.Longitude_EW = New System.Windows.Forms.Label
        Me.Latitude_NS = New System.Windows.Forms.Label
        Me.Save_Archive = New System.Windows.Forms.CheckBox
        Me.Generate_120days = New System.Windows.Forms.CheckBox
        Me.Save_Archive_year = New System.Windows.Forms.CheckBox
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.GB_Archive_FTP = New System.Windows.Forms.GroupBox
        Me.Archive_ftp_file_with_spectrogram = New System.Windows.Forms.CheckBox
        Me.BT_ftp_decembre = New System.Windows.Forms.Button
        Me.BT_ftp_novembre = New System.Windows.Forms.Button
        Me.BT_ftp_mai = New System.Windows.Forms.Button
        Me.BT_ftp_juin = New System.Windows.Forms.Button
        Me.BT_ftp_aout = New System.Windows.Forms.Button
        Me.BT_ftp_juillet = New System.Windows.Forms.Button
        Me.BT_ftp_septembre = New System.Windows.Forms.Button
        Me.BT_ftp_octobre = New System.Windows.Forms.Button
        Me.BT_ftp_avril = New System.Windows.Forms.Button
        Me.BT_ftp_mars = New System.Windows.Forms.Button
        Me.BT_ftp_fevrier = New System.Windows.Forms.Button
        Me.BT_ftp_janvier = New System.Windows.Forms.Button
        Me.Bt_FTP_Archive_now = New System.Windows.Forms.Button
        Me.Archive_Generate_FTP_File_Histo = New System.Windows.Forms.Button
        Me.Archive_Generate_blank = New System.Windows.Forms.CheckBox
        Me.Archive_FTP_onoff = New System.Windows.Forms.CheckBox
        Me.GB_Histogram = New System.Windows.Forms.GroupBox
        Me.Bt_schedul_interval = New System.Windows.Forms.Button
        Me.Shedul_ON_startup = New System.Windows.Forms.CheckBox
        Me.Bt_FTP_Now = New System.Windows.Forms.Button
        Me.Schedul_ftp = New System.Windows.Forms.CheckBox
        Me.bt_save_setup2 = New System.Windows.Forms.Button
        Me.Bt_schedul_active = New System.Windows.Forms.Button
        Me.TabPage4 = New System.Windows.Forms.TabPage
        Me.Alarm_test = New System.Windows.Forms.Button
        Me.Alarm_batch = New System.Windows.Forms.CheckBox
        Me.bt_save_setup3 = New System.Windows.Forms.Button
        Me.Alarm_10min0 = New System.Windows.Forms.CheckBox
        Me.Alarm_10min0_reboot = New System.Windows.Forms.CheckBox
        Me.Alarm_10min0_File = New System.Windows.Forms.CheckBox
        Me.Keyboard_Bl = New System.Windows.Forms.CheckBox
        Me.TabPage5 = New System.Windows.Forms.TabPage
        Me.IP_Update_DynDns = New System.Windows.Forms.CheckBox
        Me.IP_Mail = New System.Windows.Forms.CheckBox
        Me.bt_IP_retrive = New System.Windows.Forms.Button
        Me.FTP_IP_now = New System.Windows.Forms.Button
        Me.IP_histogram = New System.Windows.Forms.CheckBox
        Me.IP_ftp = New System.Windows.Forms.CheckBox
        Me.IP_range1 = New System.Windows.Forms.TextBox
        Me.IP_log = New System.Windows.Forms.CheckBox
        Me.IP_range2 = New System.Windows.Forms.TextBox
        Me.IP_checkHours = New System.Windows.Forms.CheckBox
        Me.IP_range3 = New System.Windows.Forms.TextBox
        Me.Check_IP = New System.Windows.Forms.Button
        Me.IP_range4 = New System.Windows.Forms.TextBox
        Me.bt_save_setup4 = New System.Windows.Forms.Button
        Me.Path_selection = New System.Windows.Forms.FolderBrowserDialog
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.UpDown_120days = New System.Windows.Forms.NumericUpDown
        Me.TextBox_120days_value = New System.Windows.Forms.TextBox
        Me.Box_120_Days = New System.Windows.Forms.GroupBox
        Me.bt_display_type = New System.Windows.Forms.Button
        Me.TextBox_120days_time_max = New System.Windows.Forms.TextBox
        Me.TextBox_120days_time = New System.Windows.Forms.TextBox
        Me.TextBox_120days_date = New System.Windows.Forms.TextBox
        Me.TextBox_120days_date_max = New System.Windows.Forms.TextBox
        Me.TextBox_120days_value_max = New System.Windows.Forms.TextBox
        Me.Label_120Nb = New System.Windows.Forms.Label
        Me.Box_3H_yesterday = New System.Windows.Forms.GroupBox
        Me.Date_3H_yesterday = New System.Windows.Forms.TextBox
        Me.UpDown_3H_yesterday = New System.Windows.Forms.NumericUpDown
        Me.Value_3H_yesterday = New System.Windows.Forms.TextBox
        Me.Box_hit_scores = New System.Windows.Forms.GroupBox
        Me.Hit_10min_time = New System.Windows.Forms.TextBox
        Me.Hit_dbmin_value = New System.Windows.Forms.TextBox
        Me.Hit_dbmin_time = New System.Windows.Forms.TextBox
        Me.Hit_dbmax_time = New System.Windows.Forms.TextBox
        Me.Hit_dbmax_date = New System.Windows.Forms.TextBox
        Me.Hit_10min_date = New System.Windows.Forms.TextBox
        Me.Hit_dbmax_value = New System.Windows.Forms.TextBox
        Me.Hit_dbmin_date = New System.Windows.Forms.TextBox
        Me.Hit_10min_value = New System.Windows.Forms.TextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Hit_1day_date = New System.Windows.Forms.TextBox
        Me.Hit_1day_value = New System.Windows.Forms.TextBox
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.TB_10m = New System.Windows.Forms.TextBox
        Me.TB_20m = New System.Windows.Forms.TextBox
        Me.TB_30m = New System.Windows.Forms.TextBox
        Me.TB_40m = New System.Windows.Forms.TextBox
        Me.TB_50m = New System.Windows.Forms.TextBox
        Me.TB_60m = New System.Windows.Forms.TextBox
        Me.Label_10 = New System.Windows.Forms.Label
        Me.Label_20 = New System.Windows.Forms.Label
        Me.Label_30 = New System.Windows.Forms.Label
        Me.Label_40 = New System.Windows.Forms.Label
        Me.Label_50 = New System.Windows.Forms.Label
        Me.Label_60 = New System.Windows.Forms.Label
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Button1 = New System.Windows.Forms.Button
        Me.CheckBox1 = New System.Windows.Forms.CheckBox
        Me.Button2 = New System.Windows.Forms.Button
        Me.CheckBox2 = New System.Windows.Forms.CheckBox
        Me.Button3 = New System.Windows.Forms.Button
        Me.Button4 = New System.Windows.Forms.Button
        Me.Timer_AL_10min = New System.Windows.Forms.Timer(Me.components)
        Me.OpenFileDialog = New System.Windows.Forms.OpenFileDialog
        Me.Danger_value = New System.Windows.Forms.TextBox
        Me.Label_danger = New System.Windows.Forms.Label
        Me.db_max_precis = New System.Windows.Forms.TextBox
        Me.db_min_precis = New System.Windows.Forms.TextBox
        Me.Timer_AL_quantity = New System.Windows.Forms.Timer(Me.components)
        Me.Timer_AL_danger = New System.Windows.Forms.Timer(Me.components)
        Me.TB_120m = New System.Windows.Forms.TextBox
        Me.TB_70m = New System.Windows.Forms.TextBox
        Me.TB_110m = New System.Windows.Forms.TextBox
        Me.TB_100m = New System.Windows.Forms.TextBox
        Me.TB_90m = New System.Windows.Forms.TextBox
        Me.TB_80m = New System.Windows.Forms.TextBox
        Me.Label_70 = New System.Windows.Forms.Label
        Me.Label_80 = New System.Windows.Forms.Label
        Me.Label_90 = New System.Windows.Forms.Label
        Me.Label_100 = New System.Windows.Forms.Label
        Me.Label_110 = New System.Windows.Forms.Label
        Me.Label_120 = New System.Windows.Forms.Label
        Me.txt_version1 = New System.Windows.Forms.Label
        Me.txt_version2 = New System.Windows.Forms.Label
        Me.Txt_ip_status = New System.Windows.Forms.Label
        GB_Spectrum = New System.Windows.Forms.GroupBox
        GroupBox2 = New System.Windows.Forms.GroupBox
        GroupBox3 = New System.Windows.Forms.GroupBox
        Lab_Update_DynDns = New System.Windows.Forms.Label
        GB_Spectrum.SuspendLayout()
        GroupBox2.SuspendLayout()
        CType(Me.Alarm4_value, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Alarm3_value, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Alarm2_value, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Alarm1_value, System.ComponentModel.ISupportInitialize).BeginInit()
        GroupBox3.SuspendLayout()
        CType(Me.danger4_value, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.danger3_value, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.danger2_value, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.danger1_value, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Picture, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.Group_your_path.SuspendLayout()
        Me.Group_your_location.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.GB_Archive_FTP.SuspendLayout()
        Me.GB_Histogram.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        Me.TabPage5.SuspendLayout()
        CType(Me.UpDown_120days, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Box_120_Days.SuspendLayout()
        Me.Box_3H_yesterday.SuspendLayout()
        CType(Me.UpDown_3H_yesterday, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Box_hit_scores.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'GB_Spectrum
        '
        GB_Spectrum.BackColor = System.Drawing.Color.Silver
        GB_Spectrum.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        GB_Spectrum.Controls.Add(Me.Bt_Spectrum_Test_old)
        GB_Spectrum.Controls.Add(Me.Bt_Spectrum_Test_sun)
        GB_Spectrum.Controls.Add(Me.Spectrum_Archive)
        GB_Spectrum.Controls.Add(Me.Spectrum_sun)
        GB_Spectrum.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        GB_Spectrum.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        GB_Spectrum.Location = New System.Drawing.Point(2, 65)
        GB_Spectrum.Name = "GB_Spectrum"
        GB_Spectrum.Size = New System.Drawing.Size(201, 35)
        GB_Spectrum.TabIndex = 155
        GB_Spectrum.TabStop = False
        GB_Spectrum.Text = "Spectrum"
        '
        'Bt_Spectrum_Test_old
        '
        Me.Bt_Spectrum_Test_old.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Bt_Spectrum_Test_old.Location = New System.Drawing.Point(179, 12)
        Me.Bt_Spectrum_Test_old.Name = "Bt_Spectrum_Test_old"
        Me.Bt_Spectrum_Test_old.Size = New System.Drawing.Size(22, 20)
        Me.Bt_Spectrum_Test_old.TabIndex = 159
        Me.Bt_Spectrum_Test_old.Text = "T"
        Me.Bt_Spectrum_Test_old.UseVisualStyleBackColor = True
        '
        'Bt_Spectrum_Test_sun
        '
        Me.Bt_Spectrum_Test_sun.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Bt_Spectrum_Test_sun.Location = New System.Drawing.Point(76, 12)
        Me.Bt_Spectrum_Test_sun.Name = "Bt_Spectrum_Test_sun"
        Me.Bt_Spectrum_Test_sun.Size = New System.Drawing.Size(22, 20)
        Me.Bt_Spectrum_Test_sun.TabIndex = 157
        Me.Bt_Spectrum_Test_sun.Text = "T"
        Me.Bt_Spectrum_Test_sun.UseVisualStyleBackColor = True
        '
        'Spectrum_Archive
        '
        Me.Spectrum_Archive.AutoSize = True
        Me.Spectrum_Archive.Location = New System.Drawing.Point(113, 14)
        Me.Spectrum_Archive.Name = "Spectrum_Archive"
        Me.Spectrum_Archive.Size = New System.Drawing.Size(68, 17)
        Me.Spectrum_Archive.TabIndex = 158
        Me.Spectrum_Archive.Text = "Save old"
        Me.Spectrum_Archive.UseVisualStyleBackColor = True
        '
        'Spectrum_sun
        '
        Me.Spectrum_sun.AutoSize = True
        Me.Spectrum_sun.Location = New System.Drawing.Point(0, 14)
        Me.Spectrum_sun.Name = "Spectrum_sun"
        Me.Spectrum_sun.Size = New System.Drawing.Size(81, 17)
        Me.Spectrum_sun.TabIndex = 157
        Me.Spectrum_sun.Text = "Sun activity"
        Me.Spectrum_sun.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        GroupBox2.BackColor = System.Drawing.Color.Silver
        GroupBox2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        GroupBox2.Controls.Add(Me.Alarm4_value)
        GroupBox2.Controls.Add(Me.Alarm3_value)
        GroupBox2.Controls.Add(Me.Alarm2_value)
        GroupBox2.Controls.Add(Me.Alarm1_value)
        GroupBox2.Controls.Add(Me.Alarm2_enable)
        GroupBox2.Controls.Add(Me.Alarm4_enable)
        GroupBox2.Controls.Add(Me.Alarm3_enable)
        GroupBox2.Controls.Add(Me.Alarm1_enable)
        GroupBox2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        GroupBox2.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        GroupBox2.Location = New System.Drawing.Point(2, 32)
        GroupBox2.Name = "GroupBox2"
        GroupBox2.Size = New System.Drawing.Size(201, 56)
        GroupBox2.TabIndex = 160
        GroupBox2.TabStop = False
        GroupBox2.Text = "Spectrum strike quantity"
        '
        'Alarm4_value
        '
        Me.Alarm4_value.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.Alarm4_value.Enabled = False
        Me.Alarm4_value.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Alarm4_value.Increment = New Decimal(New Integer() {50, 0, 0, 0})
        Me.Alarm4_value.Location = New System.Drawing.Point(143, 34)
        Me.Alarm4_value.Maximum = New Decimal(New Integer() {25000, 0, 0, 0})
        Me.Alarm4_value.Minimum = New Decimal(New Integer() {50, 0, 0, 0})
        Me.Alarm4_value.Name = "Alarm4_value"
        Me.Alarm4_value.ReadOnly = True
        Me.Alarm4_value.Size = New System.Drawing.Size(54, 20)
        Me.Alarm4_value.TabIndex = 151
        Me.Alarm4_value.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Alarm4_value.Value = New Decimal(New Integer() {3500, 0, 0, 0})
        '
        'Alarm3_value
        '
        Me.Alarm3_value.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.Alarm3_value.Enabled = False
        Me.Alarm3_value.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Alarm3_value.Increment = New Decimal(New Integer() {50, 0, 0, 0})
        Me.Alarm3_value.Location = New System.Drawing.Point(37, 34)
        Me.Alarm3_value.Maximum = New Decimal(New Integer() {25000, 0, 0, 0})
        Me.Alarm3_value.Minimum = New Decimal(New Integer() {50, 0, 0, 0})
        Me.Alarm3_value.Name = "Alarm3_value"
        Me.Alarm3_value.ReadOnly = True
        Me.Alarm3_value.Size = New System.Drawing.Size(54, 20)
        Me.Alarm3_value.TabIndex = 150
        Me.Alarm3_value.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Alarm3_value.Value = New Decimal(New Integer() {1500, 0, 0, 0})
        '
        'Alarm2_value
        '
        Me.Alarm2_value.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.Alarm2_value.Enabled = False
        Me.Alarm2_value.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Alarm2_value.Increment = New Decimal(New Integer() {50, 0, 0, 0})
        Me.Alarm2_value.Location = New System.Drawing.Point(143, 14)
        Me.Alarm2_value.Maximum = New Decimal(New Integer() {25000, 0, 0, 0})
        Me.Alarm2_value.Minimum = New Decimal(New Integer() {50, 0, 0, 0})
        Me.Alarm2_value.Name = "Alarm2_value"
        Me.Alarm2_value.ReadOnly = True
        Me.Alarm2_value.Size = New System.Drawing.Size(54, 20)
        Me.Alarm2_value.TabIndex = 149
        Me.Alarm2_value.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Alarm2_value.Value = New Decimal(New Integer() {1000, 0, 0, 0})
        '
        'Alarm1_value
        '
        Me.Alarm1_value.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.Alarm1_value.Enabled = False
        Me.Alarm1_value.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Alarm1_value.Increment = New Decimal(New Integer() {50, 0, 0, 0})
        Me.Alarm1_value.Location = New System.Drawing.Point(37, 14)
        Me.Alarm1_value.Maximum = New Decimal(New Integer() {25000, 0, 0, 0})
        Me.Alarm1_value.Minimum = New Decimal(New Integer() {50, 0, 0, 0})
        Me.Alarm1_value.Name = "Alarm1_value"
        Me.Alarm1_value.ReadOnly = True
        Me.Alarm1_value.Size = New System.Drawing.Size(54, 20)
        Me.Alarm1_value.TabIndex = 148
        Me.Alarm1_value.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Alarm1_value.Value = New Decimal(New Integer() {500, 0, 0, 0})
        '
        'Alarm2_enable
        '
        Me.Alarm2_enable.AutoSize = True
        Me.Alarm2_enable.Location = New System.Drawing.Point(107, 15)
        Me.Alarm2_enable.Name = "Alarm2_enable"
        Me.Alarm2_enable.Size = New System.Drawing.Size(41, 17)
        Me.Alarm2_enable.TabIndex = 3
        Me.Alarm2_enable.Text = "2 >"
        Me.Alarm2_enable.UseVisualStyleBackColor = True
        '
        'Alarm4_enable
        '
        Me.Alarm4_enable.AutoSize = True
        Me.Alarm4_enable.Location = New System.Drawing.Point(107, 35)
        Me.Alarm4_enable.Name = "Alarm4_enable"
        Me.Alarm4_enable.Size = New System.Drawing.Size(41, 17)
        Me.Alarm4_enable.TabIndex = 2
        Me.Alarm4_enable.Text = "4 >"
        Me.Alarm4_enable.UseVisualStyleBackColor = True
        '
        'Alarm3_enable
        '
        Me.Alarm3_enable.AutoSize = True
        Me.Alarm3_enable.Location = New System.Drawing.Point(0, 35)
        Me.Alarm3_enable.Name = "Alarm3_enable"
        Me.Alarm3_enable.Size = New System.Drawing.Size(41, 17)
        Me.Alarm3_enable.TabIndex = 1
        Me.Alarm3_enable.Text = "3 >"
        Me.Alarm3_enable.UseVisualStyleBackColor = True
        '
        'Alarm1_enable
        '
        Me.Alarm1_enable.AutoSize = True
        Me.Alarm1_enable.Location = New System.Drawing.Point(0, 15)
        Me.Alarm1_enable.Name = "Alarm1_enable"
        Me.Alarm1_enable.Size = New System.Drawing.Size(41, 17)
        Me.Alarm1_enable.TabIndex = 0
        Me.Alarm1_enable.Text = "1 >"
        Me.Alarm1_enable.UseVisualStyleBackColor = True
        '
        'GroupBox3
        '
        GroupBox3.BackColor = System.Drawing.Color.Silver
        GroupBox3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        GroupBox3.Controls.Add(Me.Label9)
        GroupBox3.Controls.Add(Me.Label8)
        GroupBox3.Controls.Add(Me.Label7)
        GroupBox3.Controls.Add(Me.Label2)
        GroupBox3.Controls.Add(Me.danger4_value)
        GroupBox3.Controls.Add(Me.danger3_value)
        GroupBox3.Controls.Add(Me.danger2_value)
        GroupBox3.Controls.Add(Me.danger1_value)
        GroupBox3.Controls.Add(Me.danger2_enable)
        GroupBox3.Controls.Add(Me.danger4_enable)
        GroupBox3.Controls.Add(Me.danger3_enable)
        GroupBox3.Controls.Add(Me.danger1_enable)
        GroupBox3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        GroupBox3.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        GroupBox3.Location = New System.Drawing.Point(2, 90)
        GroupBox3.Name = "GroupBox3"
        GroupBox3.Size = New System.Drawing.Size(201, 56)
        GroupBox3.TabIndex = 161
        GroupBox3.TabStop = False
        GroupBox3.Text = "Danger activity"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(182, 38)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(15, 13)
        Me.Label9.TabIndex = 160
        Me.Label9.Text = "%"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(182, 17)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(15, 13)
        Me.Label8.TabIndex = 159
        Me.Label8.Text = "%"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(79, 38)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(15, 13)
        Me.Label7.TabIndex = 158
        Me.Label7.Text = "%"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(79, 17)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(15, 13)
        Me.Label2.TabIndex = 157
        Me.Label2.Text = "%"
        '
        'danger4_value
        '
        Me.danger4_value.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.danger4_value.Enabled = False
        Me.danger4_value.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.danger4_value.Location = New System.Drawing.Point(143, 34)
        Me.danger4_value.Maximum = New Decimal(New Integer() {250, 0, 0, 0})
        Me.danger4_value.Name = "danger4_value"
        Me.danger4_value.ReadOnly = True
        Me.danger4_value.Size = New System.Drawing.Size(38, 20)
        Me.danger4_value.TabIndex = 151
        Me.danger4_value.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.danger4_value.Value = New Decimal(New Integer() {100, 0, 0, 0})
        '
        'danger3_value
        '
        Me.danger3_value.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.danger3_value.Enabled = False
        Me.danger3_value.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.danger3_value.Location = New System.Drawing.Point(37, 34)
        Me.danger3_value.Maximum = New Decimal(New Integer() {250, 0, 0, 0})
        Me.danger3_value.Name = "danger3_value"
        Me.danger3_value.ReadOnly = True
        Me.danger3_value.Size = New System.Drawing.Size(41, 20)
        Me.danger3_value.TabIndex = 150
        Me.danger3_value.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.danger3_value.Value = New Decimal(New Integer() {75, 0, 0, 0})
        '
        'danger2_value
        '
        Me.danger2_value.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.danger2_value.Enabled = False
        Me.danger2_value.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.danger2_value.Location = New System.Drawing.Point(143, 14)
        Me.danger2_value.Maximum = New Decimal(New Integer() {250, 0, 0, 0})
        Me.danger2_value.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.danger2_value.Name = "danger2_value"
        Me.danger2_value.ReadOnly = True
        Me.danger2_value.Size = New System.Drawing.Size(38, 20)
        Me.danger2_value.TabIndex = 149
        Me.danger2_value.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.danger2_value.Value = New Decimal(New Integer() {50, 0, 0, 0})
        '
        'danger1_value
        '
        Me.danger1_value.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.danger1_value.Enabled = False
        Me.danger1_value.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.danger1_value.Location = New System.Drawing.Point(37, 14)
        Me.danger1_value.Maximum = New Decimal(New Integer() {250, 0, 0, 0})
        Me.danger1_value.Name = "danger1_value"
        Me.danger1_value.ReadOnly = True
        Me.danger1_value.Size = New System.Drawing.Size(41, 20)
        Me.danger1_value.TabIndex = 148
        Me.danger1_value.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.danger1_value.Value = New Decimal(New Integer() {20, 0, 0, 0})
        '
        'danger2_enable
        '
        Me.danger2_enable.AutoSize = True
        Me.danger2_enable.Location = New System.Drawing.Point(107, 15)
        Me.danger2_enable.Name = "danger2_enable"
        Me.danger2_enable.Size = New System.Drawing.Size(41, 17)
        Me.danger2_enable.TabIndex = 3
        Me.danger2_enable.Text = "2 >"
        Me.danger2_enable.UseVisualStyleBackColor = True
        '
        'danger4_enable
        '
        Me.danger4_enable.AutoSize = True
        Me.danger4_enable.Location = New System.Drawing.Point(107, 35)
        Me.danger4_enable.Name = "danger4_enable"
        Me.danger4_enable.Size = New System.Drawing.Size(41, 17)
        Me.danger4_enable.TabIndex = 2
        Me.danger4_enable.Text = "4 >"
        Me.danger4_enable.UseVisualStyleBackColor = True
        '
        'danger3_enable
        '
        Me.danger3_enable.AutoSize = True
        Me.danger3_enable.Location = New System.Drawing.Point(0, 35)
        Me.danger3_enable.Name = "danger3_enable"
        Me.danger3_enable.Size = New System.Drawing.Size(41, 17)
        Me.danger3_enable.TabIndex = 1
        Me.danger3_enable.Text = "3 >"
        Me.danger3_enable.UseVisualStyleBackColor = True
        '
        'danger1_enable
        '
        Me.danger1_enable.AutoSize = True
        Me.danger1_enable.Location = New System.Drawing.Point(0, 15)
        Me.danger1_enable.Name = "danger1_enable"
        Me.danger1_enable.Size = New System.Drawing.Size(41, 17)
        Me.danger1_enable.TabIndex = 0
        Me.danger1_enable.Text = "1 >"
        Me.danger1_enable.UseVisualStyleBackColor = True
        '
        'Lab_Update_DynDns
        '
        Lab_Update_DynDns.AutoSize = True
        Lab_Update_DynDns.Location = New System.Drawing.Point(18, 99)
        Lab_Update_DynDns.Name = "Lab_Update_DynDns"
        Lab_Update_DynDns.Size = New System.Drawing.Size(83, 13)
        Lab_Update_DynDns.TabIndex = 172
        Lab_Update_DynDns.Text = "Update DynDns"
        AddHandler Lab_Update_DynDns.Click, AddressOf Me.Lab_Update_DynDns_Click
        '
        'Picture
        '
        Me.Picture.BackColor = System.Drawing.Color.Black
        Me.Picture.Location = New System.Drawing.Point(0, 0)
        Me.Picture.Name = "Picture"
        Me.Picture.Size = New System.Drawing.Size(557, 570)
        Me.Picture.TabIndex = 0
        Me.Picture.TabStop = False
        '
        'LabelC0
        '
        Me.LabelC0.AutoSize = True
        Me.LabelC0.Location = New System.Drawing.Point(44, 560)
        Me.LabelC0.Name = "LabelC0"
        Me.LabelC0.Size = New System.Drawing.Size(27, 13)
        Me.LabelC0.TabIndex = 1
        Me.LabelC0.Text = "00H"
        '
        'LabelL00
        '
        Me.LabelL00.AutoSize = True
        Me.LabelL00.Location = New System.Drawing.Point(1, 579)
        Me.LabelL00.Name = "LabelL00"
        Me.LabelL00.Size = New System.Drawing.Size(34, 13)
        Me.LabelL00.TabIndex = 2
        Me.LabelL00.Text = "00-09"
        '
        'LabelL10
        '
        Me.LabelL10.AutoSize = True
        Me.LabelL10.Location = New System.Drawing.Point(1, 598)
        Me.LabelL10.Name = "LabelL10"
        Me.LabelL10.Size = New System.Drawing.Size(34, 13)
        Me.LabelL10.TabIndex = 3
        Me.LabelL10.Text = "10-19"
        '
        'LabelL20
        '
        Me.LabelL20.AutoSize = True
        Me.LabelL20.Location = New System.Drawing.Point(1, 617)
        Me.LabelL20.Name = "LabelL20"
        Me.LabelL20.Size = New System.Drawing.Size(34, 13)
        Me.LabelL20.TabIndex = 4
        Me.LabelL20.Text = "20-29"
        '
        'LabelL30
        '
        Me.LabelL30.AutoSize = True
        Me.LabelL30.Location = New System.Drawing.Point(1, 636)
        Me.LabelL30.Name = "LabelL30"
        Me.LabelL30.Size = New System.Drawing.Size(34, 13)
        Me.LabelL30.TabIndex = 5
        Me.LabelL30.Text = "30-39"
        '
        'LabelL40
        '
        Me.LabelL40.AutoSize = True
        Me.LabelL40.Location = New System.Drawing.Point(1, 655)
        Me.LabelL40.Name = "LabelL40"
        Me.LabelL40.Size = New System.Drawing.Size(34, 13)
        Me.LabelL40.TabIndex = 6
        Me.LabelL40.Text = "40-49"
        '
        'V0000
        '
        Me.V0000.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.V0000.Location = New System.Drawing.Point(35, 576)
        Me.V0000.Name = "V0000"
        Me.V0000.Size = New System.Drawing.Size(40, 18)
        Me.V0000.TabIndex = 7
        Me.V0000.Text = "000000"
        '
        'LabelL50
        '
        Me.LabelL50.AutoSize = True
        Me.LabelL50.Location = New System.Drawing.Point(1, 674)
        Me.LabelL50.Name = "LabelL50"
        Me.LabelL50.Size = New System.Drawing.Size(34, 13)
        Me.LabelL50.TabIndex = 8
        Me.LabelL50.Text = "50-59"
        '
        'V0010
        '
        Me.V0010.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.V0010.Location = New System.Drawing.Point(35, 595)
        Me.V0010.Name = "V0010"
        Me.V0010.Size = New System.Drawing.Size(40, 18)
        Me.V0010.TabIndex = 9
        Me.V0010.Text = "000000"
        '
        'V0020
        '
        Me.V0020.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.V0020.Location = New System.Drawing.Point(35, 614)
        Me.V0020.Name = "V0020"
        Me.V0020.Size = New System.Drawing.Size(40, 18)
        Me.V0020.TabIndex = 10
        Me.V0020.Text = "000000"
        '
        'V0030
        '
        Me.V0030.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.V0030.Location = New System.Drawing.Point(35, 633)
        Me.V0030.Name = "V0030"
        Me.V0030.Size = New System.Drawing.Size(40, 18)
        Me.V0030.TabIndex = 11
        Me.V0030.Text = "000000"
        '
        'V0040
        '
        Me.V0040.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.V0040.Location = New System.Drawing.Point(35, 652)
        Me.V0040.Name = "V0040"
        Me.V0040.Size = New System.Drawing.Size(40, 18)
        Me.V0040.TabIndex = 12
        Me.V0040.Text = "000000"
        '
        'V0050
        '
        Me.V0050.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.V0050.Location = New System.Drawing.Point(35, 671)
        Me.V0050.Name = "V0050"
        Me.V0050.Size = New System.Drawing.Size(40, 18)
        Me.V0050.TabIndex = 13
        Me.V0050.Text = "000000"
        '
        'V0150
        '
        Me.V0150.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.V0150.Location = New System.Drawing.Point(78, 671)
        Me.V0150.Name = "V0150"
        Me.V0150.Size = New System.Drawing.Size(40, 18)
        Me.V0150.TabIndex = 20
        Me.V0150.Text = "000000"
        '
        'V0140
        '
        Me.V0140.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.V0140.Location = New System.Drawing.Point(78, 652)
        Me.V0140.Name = "V0140"
        Me.V0140.Size = New System.Drawing.Size(40, 18)
        Me.V0140.TabIndex = 19
        Me.V0140.Text = "000000"
        '
        'V0130
        '
        Me.V0130.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.V0130.Location = New System.Drawing.Point(78, 633)
        Me.V0130.Name = "V0130"
        Me.V0130.Size = New System.Drawing.Size(40, 18)
        Me.V0130.TabIndex = 18
        Me.V0130.Text = "000000"
        '
        'V0120
        '
        Me.V0120.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.V0120.Location = New System.Drawing.Point(78, 614)
        Me.V0120.Name = "V0120"
        Me.V0120.Size = New System.Drawing.Size(40, 18)
        Me.V0120.TabIndex = 17
        Me.V0120.Text = "000000"
        '
        'V0110
        '
        Me.V0110.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.V0110.Location = New System.Drawing.Point(78, 595)
        Me.V0110.Name = "V0110"
        Me.V0110.Size = New System.Drawing.Size(40, 18)
        Me.V0110.TabIndex = 16
        Me.V0110.Text = "000000"
        '
        'V0100
        '
        Me.V0100.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.V0100.Location = New System.Drawing.Point(78, 576)
        Me.V0100.Name = "V0100"
        Me.V0100.Size = New System.Drawing.Size(40, 18)
        Me.V0100.TabIndex = 15
        Me.V0100.Text = "000000"
        '
        'LabelC1
        '
        Me.LabelC1.AutoSize = True
        Me.LabelC1.Location = New System.Drawing.Point(86, 560)
        Me.LabelC1.Name = "LabelC1"
        Me.LabelC1.Size = New System.Drawing.Size(27, 13)
        Me.LabelC1.TabIndex = 14
        Me.LabelC1.Text = "01H"
        '
        'V0250
        '
        Me.V0250.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.V0250.Location = New System.Drawing.Point(121, 671)
        Me.V0250.Name = "V0250"
        Me.V0250.Size = New System.Drawing.Size(40, 18)
        Me.V0250.TabIndex = 27
        Me.V0250.Text = "000000"
        '
        'V0240
        '
        Me.V0240.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.V0240.Location = New System.Drawing.Point(121, 652)
        Me.V0240.Name = "V0240"
        Me.V0240.Size = New System.Drawing.Size(40, 18)
        Me.V0240.TabIndex = 26
        Me.V0240.Text = "000000"
        '
        'V0230
        '
        Me.V0230.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.V0230.Location = New System.Drawing.Point(121, 633)
        Me.V0230.Name = "V0230"
        Me.V0230.Size = New System.Drawing.Size(40, 18)
        Me.V0230.TabIndex = 25
        Me.V0230.Text = "000000"
        '
        'V0220
        '
        Me.V0220.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.V0220.Location = New System.Drawing.Point(121, 614)
        Me.V0220.Name = "V0220"
        Me.V0220.Size = New System.Drawing.Size(40, 18)
        Me.V0220.TabIndex = 24
        Me.V0220.Text = "000000"
        '
        'V0210
        '
        Me.V0210.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.V0210.Location = New System.Drawing.Point(121, 595)
        Me.V0210.Name = "V0210"
        Me.V0210.Size = New System.Drawing.Size(40, 18)
        Me.V0210.TabIndex = 23
        Me.V0210.Text = "000000"
        '
        'V0200
        '
        Me.V0200.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.V0200.Location = New System.Drawing.Point(121, 576)
        Me.V0200.Name = "V0200"
        Me.V0200.Size = New System.Drawing.Size(40, 18)
        Me.V0200.TabIndex = 22
        Me.V0200.Text = "000000"
        '
        'LabelC2
        '
        Me.LabelC2.AutoSize = True
        Me.LabelC2.Location = New System.Drawing.Point(128, 560)
        Me.LabelC2.Name = "LabelC2"
        Me.LabelC2.Size = New System.Drawing.Size(27, 13)
        Me.LabelC2.TabIndex = 21
        Me.LabelC2.Text = "02H"
        '
        'V0350
        '
        Me.V0350.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.V0350.Location = New System.Drawing.Point(164, 671)
        Me.V0350.Name = "V0350"
        Me.V0350.Size = New System.Drawing.Size(40, 18)
        Me.V0350.TabIndex = 34
        Me.V0350.Text = "000000"
        '
        'V0340
        '
        Me.V0340.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.V0340.Location = New System.Drawing.Point(164, 652)
        Me.V0340.Name = "V0340"
        Me.V0340.Size = New System.Drawing.Size(40, 18)
        Me.V0340.TabIndex = 33
        Me.V0340.Text = "000000"
        '
        'V0330
        '
        Me.V0330.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.V0330.Location = New System.Drawing.Point(164, 633)
        Me.V0330.Name = "V0330"
        Me.V0330.Size = New System.Drawing.Size(40, 18)
        Me.V0330.TabIndex = 32
        Me.V0330.Text = "000000"
        '
        'V0320
        '
        Me.V0320.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.V0320.Location = New System.Drawing.Point(164, 614)
        Me.V0320.Name = "V0320"
        Me.V0320.Size = New System.Drawing.Size(40, 18)
        Me.V0320.TabIndex = 31
        Me.V0320.Text = "000000"
        '
        'V0310
        '
        Me.V0310.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.V0310.Location = New System.Drawing.Point(164, 595)
        Me.V0310.Name = "V0310"
        Me.V0310.Size = New System.Drawing.Size(40, 18)
        Me.V0310.TabIndex = 30
        Me.V0310.Text = "000000"
        '
        'V0300
        '
        Me.V0300.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.V0300.Location = New System.Drawing.Point(164, 576)
        Me.V0300.Name = "V0300"
        Me.V0300.Size = New System.Drawing.Size(40, 18)
        Me.V0300.TabIndex = 29
        Me.V0300.Text = "000000"
        '
        'LabelC3
        '
        Me.LabelC3.AutoSize = True
        Me.LabelC3.Location = New System.Drawing.Point(172, 560)
        Me.LabelC3.Name = "LabelC3"
        Me.LabelC3.Size = New System.Drawing.Size(27, 13)
        Me.LabelC3.TabIndex = 28
        Me.LabelC3.Text = "03H"
        '
        'V0450
        '
        Me.V0450.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.V0450.Location = New System.Drawing.Point(207, 671)
        Me.V0450.Name = "V0450"
        Me.V0450.Size = New System.Drawing.Size(40, 18)
        Me.V0450.TabIndex = 41
        Me.V0450.Text = "000000"
        '
        'V0440
        '
        Me.V0440.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.V0440.Location = New System.Drawing.Point(207, 652)
        Me.V0440.Name = "V0440"
        Me.V0440.Size = New System.Drawing.Size(40, 18)
        Me.V0440.TabIndex = 40
        Me.V0440.Text = "000000"
        '
        'V0430
        '
        Me.V0430.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.V0430.Location = New System.Drawing.Point(207, 633)
        Me.V0430.Name = "V0430"
        Me.V0430.Size = New System.Drawing.Size(40, 18)
        Me.V0430.TabIndex = 39
        Me.V0430.Text = "000000"
        '
        'V0420
        '
        Me.V0420.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.V0420.Location = New System.Drawing.Point(207, 614)
        Me.V0420.Name = "V0420"
        Me.V0420.Size = New System.Drawing.Size(40, 18)
        Me.V0420.TabIndex = 38
        Me.V0420.Text = "000000"
        '
        'V0410
        '
        Me.V0410.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.V0410.Location = New System.Drawing.Point(207, 595)
        Me.V0410.Name = "V0410"
        Me.V0410.Size = New System.Drawing.Size(40, 18)
        Me.V0410.TabIndex = 37
        Me.V0410.Text = "000000"
        '
        'V0400
        '
        Me.V0400.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.V0400.Location = New System.Drawing.Point(207, 576)
        Me.V0400.Name = "V0400"
        Me.V0400.Size = New System.Drawing.Size(40, 18)
        Me.V0400.TabIndex = 36
        Me.V0400.Text = "000000"
        '
        'LabelC4
        '
        Me.LabelC4.AutoSize = True
        Me.LabelC4.Location = New System.Drawing.Point(214, 560)
        Me.LabelC4.Name = "LabelC4"
        Me.LabelC4.Size = New System.Drawing.Size(27, 13)
        Me.LabelC4.TabIndex = 35
        Me.LabelC4.Text = "04H"
        '
        'V0550
        '
        Me.V0550.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.V0550.Location = New System.Drawing.Point(250, 671)
        Me.V0550.Name = "V0550"
        Me.V0550.Size = New System.Drawing.Size(40, 18)
        Me.V0550.TabIndex = 48
        Me.V0550.Text = "000000"
        '
        'V0540
        '
        Me.V0540.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.V0540.Location = New System.Drawing.Point(250, 652)
        Me.V0540.Name = "V0540"
        Me.V0540.Size = New System.Drawing.Size(40, 18)
        Me.V0540.TabIndex = 47
        Me.V0540.Text = "000000"
        '
        'V0530
        '
        Me.V0530.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.V0530.Location = New System.Drawing.Point(250, 633)
        Me.V0530.Name = "V0530"
        Me.V0530.Size = New System.Drawing.Size(40, 18)
        Me.V0530.TabIndex = 46
        Me.V0530.Text = "000000"
        '
        'V0520
        '
        Me.V0520.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.V0520.Location = New System.Drawing.Point(250, 614)
        Me.V0520.Name = "V0520"
        Me.V0520.Size = New System.Drawing.Size(40, 18)
        Me.V0520.TabIndex = 45
        Me.V0520.Text = "000000"
        '
        'V0510
        '
        Me.V0510.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.V0510.Location = New System.Drawing.Point(250, 595)
        Me.V0510.Name = "V0510"
        Me.V0510.Size = New System.Drawing.Size(40, 18)
        Me.V0510.TabIndex = 44
        Me.V0510.Text = "000000"
        '
        'V0500
        '
        Me.V0500.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.V0500.Location = New System.Drawing.Point(250, 576)
        Me.V0500.Name = "V0500"
        Me.V0500.Size = New System.Drawing.Size(40, 18)
        Me.V0500.TabIndex = 43
        Me.V0500.Text = "000000"
        '
        'LabelC5
        '
        Me.LabelC5.AutoSize = True
        Me.LabelC5.Location = New System.Drawing.Point(256, 560)
        Me.LabelC5.Name = "LabelC5"
        Me.LabelC5.Size = New System.Drawing.Size(27, 13)
        Me.LabelC5.TabIndex = 42
        Me.LabelC5.Text = "05H"
        '
        'V0650
        '
        Me.V0650.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.V0650.Location = New System.Drawing.Point(293, 671)
        Me.V0650.Name = "V0650"
        Me.V0650.Size = New System.Drawing.Size(40, 18)
        Me.V0650.TabIndex = 55
        Me.V0650.Text = "000000"
        '
        'V0640
        '
        Me.V0640.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.V0640.Location = New System.Drawing.Point(293, 652)
        Me.V0640.Name = "V0640"
        Me.V0640.Size = New System.Drawing.Size(40, 18)
        Me.V0640.TabIndex = 54
        Me.V0640.Text = "000000"
        '
        'V0630
        '
        Me.V0630.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.V0630.Location = New System.Drawing.Point(293, 633)
        Me.V0630.Name = "V0630"
        Me.V0630.Size = New System.Drawing.Size(40, 18)
        Me.V0630.TabIndex = 53
        Me.V0630.Text = "000000"
        '
        'V0620
        '
        Me.V0620.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.V0620.Location = New System.Drawing.Point(293, 614)
        Me.V0620.Name = "V0620"
        Me.V0620.Size = New System.Drawing.Size(40, 18)
        Me.V0620.TabIndex = 52
        Me.V0620.Text = "000000"
        '
        'V0610
        '
        Me.V0610.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.V0610.Location = New System.Drawing.Point(293, 595)
        Me.V0610.Name = "V0610"
        Me.V0610.Size = New System.Drawing.Size(40, 18)
        Me.V0610.TabIndex = 51
        Me.V0610.Text = "000000"
        '
        'V0600
        '
        Me.V0600.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.V0600.Location = New System.Drawing.Point(293, 576)
        Me.V0600.Name = "V0600"
        Me.V0600.Size = New System.Drawing.Size(40, 18)
        Me.V0600.TabIndex = 50
        Me.V0600.Text = "000000"
        '
        'LabelC6
        '
        Me.LabelC6.AutoSize = True
        Me.LabelC6.Location = New System.Drawing.Point(298, 560)
        Me.LabelC6.Name = "LabelC6"
        Me.LabelC6.Size = New System.Drawing.Size(27, 13)
        Me.LabelC6.TabIndex = 49
        Me.LabelC6.Text = "06H"
        '
        'V0750
        '
        Me.V0750.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.V0750.Location = New System.Drawing.Point(336, 671)
        Me.V0750.Name = "V0750"
        Me.V0750.Size = New System.Drawing.Size(40, 18)
        Me.V0750.TabIndex = 62
        Me.V0750.Text = "000000"
        '
        'V0740
        '
        Me.V0740.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.V0740.Location = New System.Drawing.Point(336, 652)
        Me.V0740.Name = "V0740"
        Me.V0740.Size = New System.Drawing.Size(40, 18)
        Me.V0740.TabIndex = 61
        Me.V0740.Text = "000000"
        '
        'V0730
        '
        Me.V0730.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.V0730.Location = New System.Drawing.Point(336, 633)
        Me.V0730.Name = "V0730"
        Me.V0730.Size = New System.Drawing.Size(40, 18)
        Me.V0730.TabIndex = 60
        Me.V0730.Text = "000000"
        '
        'V0720
        '
        Me.V0720.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.V0720.Location = New System.Drawing.Point(336, 614)
        Me.V0720.Name = "V0720"
        Me.V0720.Size = New System.Drawing.Size(40, 18)
        Me.V0720.TabIndex = 59
        Me.V0720.Text = "000000"
        '
        'V0710
        '
        Me.V0710.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.V0710.Location = New System.Drawing.Point(336, 595)
        Me.V0710.Name = "V0710"
        Me.V0710.Size = New System.Drawing.Size(40, 18)
        Me.V0710.TabIndex = 58
        Me.V0710.Text = "000000"
        '
        'V0700
        '
        Me.V0700.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.V0700.Location = New System.Drawing.Point(336, 576)
        Me.V0700.Name = "V0700"
        Me.V0700.Size = New System.Drawing.Size(40, 18)
        Me.V0700.TabIndex = 57
        Me.V0700.Text = "000000"
        '
        'LabelC7
        '
        Me.LabelC7.AutoSize = True
        Me.LabelC7.Location = New System.Drawing.Point(342, 560)
        Me.LabelC7.Name = "LabelC7"
        Me.LabelC7.Size = New System.Drawing.Size(27, 13)
        Me.LabelC7.TabIndex = 56
        Me.LabelC7.Text = "07H"
        '
        'V0850
        '
        Me.V0850.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.V0850.Location = New System.Drawing.Point(379, 671)
        Me.V0850.Name = "V0850"
        Me.V0850.Size = New System.Drawing.Size(40, 18)
        Me.V0850.TabIndex = 69
        Me.V0850.Text = "000000"
        '
        'V0840
        '
        Me.V0840.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.V0840.Location = New System.Drawing.Point(379, 652)
        Me.V0840.Name = "V0840"
        Me.V0840.Size = New System.Drawing.Size(40, 18)
        Me.V0840.TabIndex = 68
        Me.V0840.Text = "000000"
        '
        'V0830
        '
        Me.V0830.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.V0830.Location = New System.Drawing.Point(379, 633)
        Me.V0830.Name = "V0830"
        Me.V0830.Size = New System.Drawing.Size(40, 18)
        Me.V0830.TabIndex = 67
        Me.V0830.Text = "000000"
        '
        'V0820
        '
        Me.V0820.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.V0820.Location = New System.Drawing.Point(379, 614)
        Me.V0820.Name = "V0820"
        Me.V0820.Size = New System.Drawing.Size(40, 18)
        Me.V0820.TabIndex = 66
        Me.V0820.Text = "000000"
        '
        'V0810
        '
        Me.V0810.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.V0810.Location = New System.Drawing.Point(379, 595)
        Me.V0810.Name = "V0810"
        Me.V0810.Size = New System.Drawing.Size(40, 18)
        Me.V0810.TabIndex = 65
        Me.V0810.Text = "000000"
        '
        'V0800
        '
        Me.V0800.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.V0800.Location = New System.Drawing.Point(379, 576)
        Me.V0800.Name = "V0800"
        Me.V0800.Size = New System.Drawing.Size(40, 18)
        Me.V0800.TabIndex = 64
        Me.V0800.Text = "000000"
        '
        'LabelC8
        '
        Me.LabelC8.AutoSize = True
        Me.LabelC8.Location = New System.Drawing.Point(384, 560)
        Me.LabelC8.Name = "LabelC8"
        Me.LabelC8.Size = New System.Drawing.Size(27, 13)
        Me.LabelC8.TabIndex = 63
        Me.LabelC8.Text = "08H"
        '
        'V0950
        '
        Me.V0950.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.V0950.Location = New System.Drawing.Point(422, 671)
        Me.V0950.Name = "V0950"
        Me.V0950.Size = New System.Drawing.Size(40, 18)
        Me.V0950.TabIndex = 76
        Me.V0950.Text = "000000"
        '
        'V0940
        '
        Me.V0940.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.V0940.Location = New System.Drawing.Point(422, 652)
        Me.V0940.Name = "V0940"
        Me.V0940.Size = New System.Drawing.Size(40, 18)
        Me.V0940.TabIndex = 75
        Me.V0940.Text = "000000"
        '
        'V0930
        '
        Me.V0930.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.V0930.Location = New System.Drawing.Point(422, 633)
        Me.V0930.Name = "V0930"
        Me.V0930.Size = New System.Drawing.Size(40, 18)
        Me.V0930.TabIndex = 74
        Me.V0930.Text = "000000"
        '
        'V0920
        '
        Me.V0920.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.V0920.Location = New System.Drawing.Point(422, 614)
        Me.V0920.Name = "V0920"
        Me.V0920.Size = New System.Drawing.Size(40, 18)
        Me.V0920.TabIndex = 73
        Me.V0920.Text = "000000"
        '
        'V0910
        '
        Me.V0910.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.V0910.Location = New System.Drawing.Point(422, 595)
        Me.V0910.Name = "V0910"
        Me.V0910.Size = New System.Drawing.Size(40, 18)
        Me.V0910.TabIndex = 72
        Me.V0910.Text = "000000"
        '
        'V0900
        '
        Me.V0900.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.V0900.Location = New System.Drawing.Point(422, 576)
        Me.V0900.Name = "V0900"
        Me.V0900.Size = New System.Drawing.Size(40, 18)
        Me.V0900.TabIndex = 71
        Me.V0900.Text = "000000"
        '
        'LabelC9
        '
        Me.LabelC9.AutoSize = True
        Me.LabelC9.Location = New System.Drawing.Point(428, 560)
        Me.LabelC9.Name = "LabelC9"
        Me.LabelC9.Size = New System.Drawing.Size(27, 13)
        Me.LabelC9.TabIndex = 70
        Me.LabelC9.Text = "09H"
        '
        'V1050
        '
        Me.V1050.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.V1050.Location = New System.Drawing.Point(465, 671)
        Me.V1050.Name = "V1050"
        Me.V1050.Size = New System.Drawing.Size(40, 18)
        Me.V1050.TabIndex = 83
        Me.V1050.Text = "000000"
        '
        'V1040
        '
        Me.V1040.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.V1040.Location = New System.Drawing.Point(465, 652)
        Me.V1040.Name = "V1040"
        Me.V1040.Size = New System.Drawing.Size(40, 18)
        Me.V1040.TabIndex = 82
        Me.V1040.Text = "000000"
        '
        'V1030
        '
        Me.V1030.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.V1030.Location = New System.Drawing.Point(465, 633)
        Me.V1030.Name = "V1030"
        Me.V1030.Size = New System.Drawing.Size(40, 18)
        Me.V1030.TabIndex = 81
        Me.V1030.Text = "000000"
        '
        'V1020
        '
        Me.V1020.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.V1020.Location = New System.Drawing.Point(465, 614)
        Me.V1020.Name = "V1020"
        Me.V1020.Size = New System.Drawing.Size(40, 18)
        Me.V1020.TabIndex = 80
        Me.V1020.Text = "000000"
        '
        'V1010
        '
        Me.V1010.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.V1010.Location = New System.Drawing.Point(465, 595)
        Me.V1010.Name = "V1010"
        Me.V1010.Size = New System.Drawing.Size(40, 18)
        Me.V1010.TabIndex = 79
        Me.V1010.Text = "000000"
        '
        'V1000
        '
        Me.V1000.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.V1000.Location = New System.Drawing.Point(465, 576)
        Me.V1000.Name = "V1000"
        Me.V1000.Size = New System.Drawing.Size(40, 18)
        Me.V1000.TabIndex = 78
        Me.V1000.Text = "000000"
        '
        'LabelC10
        '
        Me.LabelC10.AutoSize = True
        Me.LabelC10.Location = New System.Drawing.Point(471, 560)
        Me.LabelC10.Name = "LabelC10"
        Me.LabelC10.Size = New System.Drawing.Size(27, 13)
        Me.LabelC10.TabIndex = 77
        Me.LabelC10.Text = "10H"
        '
        'V1150
        '
        Me.V1150.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.V1150.Location = New System.Drawing.Point(508, 671)
        Me.V1150.Name = "V1150"
        Me.V1150.Size = New System.Drawing.Size(40, 18)
        Me.V1150.TabIndex = 90
        Me.V1150.Text = "000000"
        '
        'V1140
        '
        Me.V1140.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.V1140.Location = New System.Drawing.Point(508, 652)
        Me.V1140.Name = "V1140"
        Me.V1140.Size = New System.Drawing.Size(40, 18)
        Me.V1140.TabIndex = 89
        Me.V1140.Text = "000000"
        '
        'V1130
        '
        Me.V1130.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.V1130.Location = New System.Drawing.Point(508, 633)
        Me.V1130.Name = "V1130"
        Me.V1130.Size = New System.Drawing.Size(40, 18)
        Me.V1130.TabIndex = 88
        Me.V1130.Text = "000000"
        '
        'V1120
        '
        Me.V1120.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.V1120.Location = New System.Drawing.Point(508, 614)
        Me.V1120.Name = "V1120"
        Me.V1120.Size = New System.Drawing.Size(40, 18)
        Me.V1120.TabIndex = 87
        Me.V1120.Text = "000000"
        '
        'V1110
        '
        Me.V1110.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.V1110.Location = New System.Drawing.Point(508, 595)
        Me.V1110.Name = "V1110"
        Me.V1110.Size = New System.Drawing.Size(40, 18)
        Me.V1110.TabIndex = 86
        Me.V1110.Text = "000000"
        '
        'V1100
        '
        Me.V1100.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.V1100.Location = New System.Drawing.Point(508, 576)
        Me.V1100.Name = "V1100"
        Me.V1100.Size = New System.Drawing.Size(40, 18)
        Me.V1100.TabIndex = 85
        Me.V1100.Text = "000000"
        '
        'LabelC11
        '
        Me.LabelC11.AutoSize = True
        Me.LabelC11.Location = New System.Drawing.Point(514, 560)
        Me.LabelC11.Name = "LabelC11"
        Me.LabelC11.Size = New System.Drawing.Size(27, 13)
        Me.LabelC11.TabIndex = 84
        Me.LabelC11.Text = "11H"
        '
        'AM_PM
        '
        Me.AM_PM.AutoSize = True
        Me.AM_PM.Location = New System.Drawing.Point(554, 577)
        Me.AM_PM.Name = "AM_PM"
        Me.AM_PM.Size = New System.Drawing.Size(69, 17)
        Me.AM_PM.TabIndex = 98
        Me.AM_PM.Text = "AM / PM"
        Me.AM_PM.UseVisualStyleBackColor = True
        '
        'str_db
        '
        Me.str_db.AutoSize = True
        Me.str_db.Location = New System.Drawing.Point(554, 596)
        Me.str_db.Name = "str_db"
        Me.str_db.Size = New System.Drawing.Size(121, 17)
        Me.str_db.TabIndex = 99
        Me.str_db.Text = "Nb strike / db signal" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.str_db.UseVisualStyleBackColor = True
        '
        'db_min
        '
        Me.db_min.AutoSize = True
        Me.db_min.Location = New System.Drawing.Point(554, 634)
        Me.db_min.Name = "db_min"
        Me.db_min.Size = New System.Drawing.Size(59, 17)
        Me.db_min.TabIndex = 101
        Me.db_min.Text = "dB Min"
        Me.db_min.UseVisualStyleBackColor = True
        '
        'Date_selection
        '
        Me.Date_selection.Location = New System.Drawing.Point(3, 3)
        Me.Date_selection.MaxDate = New Date(2030, 12, 31, 0, 0, 0, 0)
        Me.Date_selection.MinDate = New Date(2006, 3, 1, 0, 0, 0, 0)
        Me.Date_selection.Name = "Date_selection"
        Me.Date_selection.Size = New System.Drawing.Size(200, 20)
        Me.Date_selection.TabIndex = 102
        Me.Date_selection.TabStop = False
        Me.Date_selection.Value = New Date(2010, 12, 31, 0, 0, 0, 0)
        '
        'bt_Load_Data
        '
        Me.bt_Load_Data.Enabled = False
        Me.bt_Load_Data.Location = New System.Drawing.Point(3, 61)
        Me.bt_Load_Data.Name = "bt_Load_Data"
        Me.bt_Load_Data.Size = New System.Drawing.Size(130, 24)
        Me.bt_Load_Data.TabIndex = 103
        Me.bt_Load_Data.Text = "Load Data From LR"
        Me.bt_Load_Data.UseVisualStyleBackColor = True
        '
        'bt_Load_Histo
        '
        Me.bt_Load_Histo.Enabled = False
        Me.bt_Load_Histo.Location = New System.Drawing.Point(3, 90)
        Me.bt_Load_Histo.Name = "bt_Load_Histo"
        Me.bt_Load_Histo.Size = New System.Drawing.Size(130, 24)
        Me.bt_Load_Histo.TabIndex = 104
        Me.bt_Load_Histo.Text = "Load Data From Histo $.dat"
        Me.bt_Load_Histo.UseVisualStyleBackColor = True
        '
        'bt_refresh
        '
        Me.bt_refresh.Enabled = False
        Me.bt_refresh.Location = New System.Drawing.Point(3, 121)
        Me.bt_refresh.Name = "bt_refresh"
        Me.bt_refresh.Size = New System.Drawing.Size(53, 24)
        Me.bt_refresh.TabIndex = 105
        Me.bt_refresh.Text = "Refresh"
        Me.bt_refresh.UseVisualStyleBackColor = True
        '
        'bt_save_data
        '
        Me.bt_save_data.Enabled = False
        Me.bt_save_data.Location = New System.Drawing.Point(134, 121)
        Me.bt_save_data.Name = "bt_save_data"
        Me.bt_save_data.Size = New System.Drawing.Size(70, 24)
        Me.bt_save_data.TabIndex = 106
        Me.bt_save_data.Text = "Save Data"
        Me.bt_save_data.UseVisualStyleBackColor = True
        '
        'bt_reset
        '
        Me.bt_reset.Location = New System.Drawing.Point(3, 151)
        Me.bt_reset.Name = "bt_reset"
        Me.bt_reset.Size = New System.Drawing.Size(97, 24)
        Me.bt_reset.TabIndex = 107
        Me.bt_reset.Text = "Reset"
        Me.bt_reset.UseVisualStyleBackColor = True
        '
        'File_name
        '
        Me.File_name.BackColor = System.Drawing.SystemColors.Control
        Me.File_name.Cursor = System.Windows.Forms.Cursors.Default
        Me.File_name.ForeColor = System.Drawing.SystemColors.WindowText
        Me.File_name.Location = New System.Drawing.Point(3, 39)
        Me.File_name.Name = "File_name"
        Me.File_name.ReadOnly = True
        Me.File_name.Size = New System.Drawing.Size(200, 20)
        Me.File_name.TabIndex = 110
        Me.File_name.TabStop = False
        Me.File_name.Text = "File_Name"
        Me.File_name.WordWrap = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(3, 26)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(54, 13)
        Me.Label1.TabIndex = 111
        Me.Label1.Text = "File Name"
        '
        'bt_exit
        '
        Me.bt_exit.Location = New System.Drawing.Point(704, 671)
        Me.bt_exit.Name = "bt_exit"
        Me.bt_exit.Size = New System.Drawing.Size(61, 21)
        Me.bt_exit.TabIndex = 103
        Me.bt_exit.Text = "Exit"
        Me.bt_exit.UseVisualStyleBackColor = True
        '
        'flag_File_LR
        '
        Me.flag_File_LR.AutoCheck = False
        Me.flag_File_LR.AutoSize = True
        Me.flag_File_LR.Location = New System.Drawing.Point(136, 59)
        Me.flag_File_LR.Name = "flag_File_LR"
        Me.flag_File_LR.Size = New System.Drawing.Size(67, 17)
        Me.flag_File_LR.TabIndex = 113
        Me.flag_File_LR.TabStop = False
        Me.flag_File_LR.Text = "File Exist"
        Me.flag_File_LR.UseVisualStyleBackColor = True
        '
        'flag_file_histo
        '
        Me.flag_file_histo.AutoCheck = False
        Me.flag_file_histo.AutoSize = True
        Me.flag_file_histo.Location = New System.Drawing.Point(136, 88)
        Me.flag_file_histo.Name = "flag_file_histo"
        Me.flag_file_histo.Size = New System.Drawing.Size(67, 17)
        Me.flag_file_histo.TabIndex = 114
        Me.flag_file_histo.TabStop = False
        Me.flag_file_histo.Text = "File Exist"
        Me.flag_file_histo.UseVisualStyleBackColor = True
        '
        'v_today
        '
        Me.v_today.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.v_today.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.v_today.Location = New System.Drawing.Point(561, 439)
        Me.v_today.Name = "v_today"
        Me.v_today.ReadOnly = True
        Me.v_today.Size = New System.Drawing.Size(43, 18)
        Me.v_today.TabIndex = 116
        Me.v_today.TabStop = False
        Me.v_today.Text = "00000000"
        Me.v_today.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'label_today
        '
        Me.label_today.AutoSize = True
        Me.label_today.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.label_today.Location = New System.Drawing.Point(601, 442)
        Me.label_today.Name = "label_today"
        Me.label_today.Size = New System.Drawing.Size(35, 13)
        Me.label_today.TabIndex = 117
        Me.label_today.Text = "Today"
        Me.label_today.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label_minima
        '
        Me.Label_minima.AutoSize = True
        Me.Label_minima.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_minima.Location = New System.Drawing.Point(601, 474)
        Me.Label_minima.Name = "Label_minima"
        Me.Label_minima.Size = New System.Drawing.Size(54, 13)
        Me.Label_minima.TabIndex = 118
        Me.Label_minima.Text = "Min xxHxx"
        '
        'v_minima
        '
        Me.v_minima.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.v_minima.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.v_minima.Location = New System.Drawing.Point(561, 471)
        Me.v_minima.Name = "v_minima"
        Me.v_minima.ReadOnly = True
        Me.v_minima.Size = New System.Drawing.Size(43, 18)
        Me.v_minima.TabIndex = 119
        Me.v_minima.TabStop = False
        Me.v_minima.Text = "00000000"
        Me.v_minima.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'v_maxima
        '
        Me.v_maxima.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.v_maxima.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.v_maxima.Location = New System.Drawing.Point(561, 456)
        Me.v_maxima.Name = "v_maxima"
        Me.v_maxima.ReadOnly = True
        Me.v_maxima.Size = New System.Drawing.Size(43, 18)
        Me.v_maxima.TabIndex = 120
        Me.v_maxima.TabStop = False
        Me.v_maxima.Text = "00000000"
        Me.v_maxima.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label_maxima
        '
        Me.Label_maxima.AutoSize = True
        Me.Label_maxima.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_maxima.Location = New System.Drawing.Point(601, 459)
        Me.Label_maxima.Name = "Label_maxima"
        Me.Label_maxima.Size = New System.Drawing.Size(57, 13)
        Me.Label_maxima.TabIndex = 121
        Me.Label_maxima.Text = "Max xxHxx"
        Me.Label_maxima.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'v_dbMaxH
        '
        Me.v_dbMaxH.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.v_dbMaxH.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.v_dbMaxH.Location = New System.Drawing.Point(561, 488)
        Me.v_dbMaxH.Name = "v_dbMaxH"
        Me.v_dbMaxH.ReadOnly = True
        Me.v_dbMaxH.Size = New System.Drawing.Size(43, 18)
        Me.v_dbMaxH.TabIndex = 122
        Me.v_dbMaxH.TabStop = False
        Me.v_dbMaxH.Text = "00000000"
        Me.v_dbMaxH.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'v_dbMaxL
        '
        Me.v_dbMaxL.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.v_dbMaxL.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.v_dbMaxL.Location = New System.Drawing.Point(561, 505)
        Me.v_dbMaxL.Name = "v_dbMaxL"
        Me.v_dbMaxL.ReadOnly = True
        Me.v_dbMaxL.Size = New System.Drawing.Size(43, 18)
        Me.v_dbMaxL.TabIndex = 123
        Me.v_dbMaxL.TabStop = False
        Me.v_dbMaxL.Text = "00000000"
        Me.v_dbMaxL.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label_dbMaxH
        '
        Me.Label_dbMaxH.AutoSize = True
        Me.Label_dbMaxH.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_dbMaxH.Location = New System.Drawing.Point(601, 491)
        Me.Label_dbMaxH.Name = "Label_dbMaxH"
        Me.Label_dbMaxH.Size = New System.Drawing.Size(84, 12)
        Me.Label_dbMaxH.TabIndex = 124
        Me.Label_dbMaxH.Text = "Max dB H xx:xx:xx"
        '
        'Label_dbMaxL
        '
        Me.Label_dbMaxL.AutoSize = True
        Me.Label_dbMaxL.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_dbMaxL.Location = New System.Drawing.Point(601, 506)
        Me.Label_dbMaxL.Name = "Label_dbMaxL"
        Me.Label_dbMaxL.Size = New System.Drawing.Size(73, 12)
        Me.Label_dbMaxL.TabIndex = 125
        Me.Label_dbMaxL.Text = "Max dB L xxHxx"
        '
        'db_max
        '
        Me.db_max.AutoSize = True
        Me.db_max.Location = New System.Drawing.Point(554, 615)
        Me.db_max.Name = "db_max"
        Me.db_max.Size = New System.Drawing.Size(62, 17)
        Me.db_max.TabIndex = 100
        Me.db_max.Text = "dB Max"
        Me.db_max.UseVisualStyleBackColor = True
        '
        'db_average
        '
        Me.db_average.AutoSize = True
        Me.db_average.Location = New System.Drawing.Point(554, 653)
        Me.db_average.Name = "db_average"
        Me.db_average.Size = New System.Drawing.Size(82, 17)
        Me.db_average.TabIndex = 102
        Me.db_average.Text = "dB Average"
        Me.db_average.UseVisualStyleBackColor = True
        '
        'v_dbMinL
        '
        Me.v_dbMinL.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.v_dbMinL.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.v_dbMinL.Location = New System.Drawing.Point(561, 539)
        Me.v_dbMinL.Name = "v_dbMinL"
        Me.v_dbMinL.ReadOnly = True
        Me.v_dbMinL.Size = New System.Drawing.Size(43, 18)
        Me.v_dbMinL.TabIndex = 129
        Me.v_dbMinL.TabStop = False
        Me.v_dbMinL.Text = "00000000"
        Me.v_dbMinL.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'v_dbMinH
        '
        Me.v_dbMinH.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.v_dbMinH.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.v_dbMinH.Location = New System.Drawing.Point(561, 522)
        Me.v_dbMinH.Name = "v_dbMinH"
        Me.v_dbMinH.ReadOnly = True
        Me.v_dbMinH.Size = New System.Drawing.Size(43, 18)
        Me.v_dbMinH.TabIndex = 128
        Me.v_dbMinH.TabStop = False
        Me.v_dbMinH.Text = "00000000"
        Me.v_dbMinH.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label_dbMinH
        '
        Me.Label_dbMinH.AutoSize = True
        Me.Label_dbMinH.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_dbMinH.Location = New System.Drawing.Point(601, 525)
        Me.Label_dbMinH.Name = "Label_dbMinH"
        Me.Label_dbMinH.Size = New System.Drawing.Size(72, 12)
        Me.Label_dbMinH.TabIndex = 130
        Me.Label_dbMinH.Text = "Min dB H xxHxx"
        '
        'Label_dbMinL
        '
        Me.Label_dbMinL.AutoSize = True
        Me.Label_dbMinL.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_dbMinL.Location = New System.Drawing.Point(601, 542)
        Me.Label_dbMinL.Name = "Label_dbMinL"
        Me.Label_dbMinL.Size = New System.Drawing.Size(79, 12)
        Me.Label_dbMinL.TabIndex = 131
        Me.Label_dbMinL.Text = "Min dB L xx:xx:xx"
        '
        'save_picture
        '
        Me.save_picture.Enabled = False
        Me.save_picture.Location = New System.Drawing.Point(56, 121)
        Me.save_picture.Name = "save_picture"
        Me.save_picture.Size = New System.Drawing.Size(78, 24)
        Me.save_picture.TabIndex = 133
        Me.save_picture.Text = "Save Picture"
        Me.save_picture.UseVisualStyleBackColor = True
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage4)
        Me.TabControl1.Controls.Add(Me.TabPage5)
        Me.TabControl1.Location = New System.Drawing.Point(557, 0)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(214, 206)
        Me.TabControl1.TabIndex = 135
        '
        'TabPage1
        '
        Me.TabPage1.BackColor = System.Drawing.Color.DarkGray
        Me.TabPage1.Controls.Add(Me.Bt_Low)
        Me.TabPage1.Controls.Add(Me.Bt_High)
        Me.TabPage1.Controls.Add(Me.Bt_Go)
        Me.TabPage1.Controls.Add(Me.HScrollBar1)
        Me.TabPage1.Controls.Add(Me.flag_file_histo_yesterday)
        Me.TabPage1.Controls.Add(Me.flag_file_LR_yesterday)
        Me.TabPage1.Controls.Add(Me.flag_file_histo)
        Me.TabPage1.Controls.Add(Me.Date_selection)
        Me.TabPage1.Controls.Add(Me.bt_Load_Data)
        Me.TabPage1.Controls.Add(Me.bt_Load_Histo)
        Me.TabPage1.Controls.Add(Me.save_picture)
        Me.TabPage1.Controls.Add(Me.bt_refresh)
        Me.TabPage1.Controls.Add(Me.bt_save_data)
        Me.TabPage1.Controls.Add(Me.bt_reset)
        Me.TabPage1.Controls.Add(Me.File_name)
        Me.TabPage1.Controls.Add(Me.Label1)
        Me.TabPage1.Controls.Add(Me.flag_File_LR)
        Me.TabPage1.Controls.Add(Me.Data_ok)
        Me.TabPage1.ForeColor = System.Drawing.Color.Black
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(206, 180)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Main"
        '
        'Bt_Low
        '
        Me.Bt_Low.Location = New System.Drawing.Point(106, 151)
        Me.Bt_Low.Name = "Bt_Low"
        Me.Bt_Low.Size = New System.Drawing.Size(28, 23)
        Me.Bt_Low.TabIndex = 147
        Me.Bt_Low.Text = "L"
        Me.Bt_Low.UseVisualStyleBackColor = True
        '
        'Bt_High
        '
        Me.Bt_High.Location = New System.Drawing.Point(136, 151)
        Me.Bt_High.Name = "Bt_High"
        Me.Bt_High.Size = New System.Drawing.Size(28, 23)
        Me.Bt_High.TabIndex = 145
        Me.Bt_High.Text = "H"
        Me.Bt_High.UseVisualStyleBackColor = True
        '
        'Bt_Go
        '
        Me.Bt_Go.Location = New System.Drawing.Point(165, 151)
        Me.Bt_Go.Name = "Bt_Go"
        Me.Bt_Go.Size = New System.Drawing.Size(39, 23)
        Me.Bt_Go.TabIndex = 146
        Me.Bt_Go.Text = "GO"
        Me.Bt_Go.UseVisualStyleBackColor = True
        '
        'HScrollBar1
        '
        Me.HScrollBar1.LargeChange = 1
        Me.HScrollBar1.Location = New System.Drawing.Point(100, 24)
        Me.HScrollBar1.Maximum = 2
        Me.HScrollBar1.Name = "HScrollBar1"
        Me.HScrollBar1.Size = New System.Drawing.Size(28, 14)
        Me.HScrollBar1.TabIndex = 138
        Me.HScrollBar1.TabStop = True
        Me.HScrollBar1.Value = 1
        '
        'flag_file_histo_yesterday
        '
        Me.flag_file_histo_yesterday.AutoCheck = False
        Me.flag_file_histo_yesterday.AutoSize = True
        Me.flag_file_histo_yesterday.Location = New System.Drawing.Point(136, 101)
        Me.flag_file_histo_yesterday.Name = "flag_file_histo_yesterday"
        Me.flag_file_histo_yesterday.Size = New System.Drawing.Size(73, 17)
        Me.flag_file_histo_yesterday.TabIndex = 137
        Me.flag_file_histo_yesterday.TabStop = False
        Me.flag_file_histo_yesterday.Text = "Yesterday"
        Me.flag_file_histo_yesterday.UseVisualStyleBackColor = True
        '
        'flag_file_LR_yesterday
        '
        Me.flag_file_LR_yesterday.AutoCheck = False
        Me.flag_file_LR_yesterday.AutoSize = True
        Me.flag_file_LR_yesterday.Location = New System.Drawing.Point(136, 72)
        Me.flag_file_LR_yesterday.Name = "flag_file_LR_yesterday"
        Me.flag_file_LR_yesterday.Size = New System.Drawing.Size(73, 17)
        Me.flag_file_LR_yesterday.TabIndex = 138
        Me.flag_file_LR_yesterday.TabStop = False
        Me.flag_file_LR_yesterday.Text = "Yesterday"
        Me.flag_file_LR_yesterday.UseVisualStyleBackColor = True
        '
        'Data_ok
        '
        Me.Data_ok.AutoCheck = False
        Me.Data_ok.AutoSize = True
        Me.Data_ok.BackColor = System.Drawing.Color.DarkGray
        Me.Data_ok.Location = New System.Drawing.Point(136, 22)
        Me.Data_ok.Name = "Data_ok"
        Me.Data_ok.Size = New System.Drawing.Size(66, 17)
        Me.Data_ok.TabIndex = 136
        Me.Data_ok.Text = "Data OK"
        Me.Data_ok.UseVisualStyleBackColor = False
        '
        'TabPage3
        '
        Me.TabPage3.BackColor = System.Drawing.Color.DarkGray
        Me.TabPage3.Controls.Add(Me.Group_your_path)
        Me.TabPage3.Controls.Add(Me.draw_db_min)
        Me.TabPage3.Controls.Add(Me.draw_db_av)
        Me.TabPage3.Controls.Add(Me.bt_save_setup1)
        Me.TabPage3.Controls.Add(Me.draw_db_max)
        Me.TabPage3.Controls.Add(Me.Days60_gradiant)
        Me.TabPage3.Controls.Add(Me.Today_gradiant)
        Me.TabPage3.Controls.Add(Me.Group_your_location)
        Me.TabPage3.Controls.Add(Me.Save_Archive)
        Me.TabPage3.Controls.Add(Me.Generate_120days)
        Me.TabPage3.Controls.Add(Me.Save_Archive_year)
        Me.TabPage3.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Size = New System.Drawing.Size(206, 180)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "Setup"
        '
        'Group_your_path
        '
        Me.Group_your_path.BackColor = System.Drawing.Color.Silver
        Me.Group_your_path.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Group_your_path.Controls.Add(Me.bt_path_archive)
        Me.Group_your_path.Controls.Add(Me.bt_path_histo)
        Me.Group_your_path.Controls.Add(Me.bt_path_data)
        Me.Group_your_path.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Group_your_path.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Group_your_path.Location = New System.Drawing.Point(2, 44)
        Me.Group_your_path.Name = "Group_your_path"
        Me.Group_your_path.Size = New System.Drawing.Size(201, 35)
        Me.Group_your_path.TabIndex = 139
        Me.Group_your_path.TabStop = False
        Me.Group_your_path.Text = "Path Settings"
        '
        'bt_path_archive
        '
        Me.bt_path_archive.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt_path_archive.Location = New System.Drawing.Point(137, 12)
        Me.bt_path_archive.Name = "bt_path_archive"
        Me.bt_path_archive.Size = New System.Drawing.Size(58, 19)
        Me.bt_path_archive.TabIndex = 140
        Me.bt_path_archive.Text = "Archive"
        Me.bt_path_archive.UseVisualStyleBackColor = True
        '
        'bt_path_histo
        '
        Me.bt_path_histo.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt_path_histo.Location = New System.Drawing.Point(70, 12)
        Me.bt_path_histo.Name = "bt_path_histo"
        Me.bt_path_histo.Size = New System.Drawing.Size(58, 19)
        Me.bt_path_histo.TabIndex = 139
        Me.bt_path_histo.Text = "Histo"
        Me.bt_path_histo.UseVisualStyleBackColor = True
        '
        'bt_path_data
        '
        Me.bt_path_data.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt_path_data.Location = New System.Drawing.Point(3, 12)
        Me.bt_path_data.Name = "bt_path_data"
        Me.bt_path_data.Size = New System.Drawing.Size(58, 19)
        Me.bt_path_data.TabIndex = 138
        Me.bt_path_data.Text = "DATA LR"
        Me.bt_path_data.UseVisualStyleBackColor = True
        '
        'draw_db_min
        '
        Me.draw_db_min.AutoSize = True
        Me.draw_db_min.Location = New System.Drawing.Point(3, 163)
        Me.draw_db_min.Name = "draw_db_min"
        Me.draw_db_min.Size = New System.Drawing.Size(85, 17)
        Me.draw_db_min.TabIndex = 137
        Me.draw_db_min.Text = "Draw db min"
        Me.draw_db_min.UseVisualStyleBackColor = True
        '
        'draw_db_av
        '
        Me.draw_db_av.AutoSize = True
        Me.draw_db_av.Location = New System.Drawing.Point(3, 149)
        Me.draw_db_av.Name = "draw_db_av"
        Me.draw_db_av.Size = New System.Drawing.Size(81, 17)
        Me.draw_db_av.TabIndex = 136
        Me.draw_db_av.Text = "Draw db av"
        Me.draw_db_av.UseVisualStyleBackColor = True
        '
        'bt_save_setup1
        '
        Me.bt_save_setup1.Enabled = False
        Me.bt_save_setup1.Location = New System.Drawing.Point(122, 155)
        Me.bt_save_setup1.Name = "bt_save_setup1"
        Me.bt_save_setup1.Size = New System.Drawing.Size(81, 22)
        Me.bt_save_setup1.TabIndex = 134
        Me.bt_save_setup1.Text = "Save Settings"
        Me.bt_save_setup1.UseVisualStyleBackColor = True
        '
        'draw_db_max
        '
        Me.draw_db_max.AutoSize = True
        Me.draw_db_max.Location = New System.Drawing.Point(3, 135)
        Me.draw_db_max.Name = "draw_db_max"
        Me.draw_db_max.Size = New System.Drawing.Size(88, 17)
        Me.draw_db_max.TabIndex = 3
        Me.draw_db_max.Text = "Draw db max"
        Me.draw_db_max.UseVisualStyleBackColor = True
        '
        'Days60_gradiant
        '
        Me.Days60_gradiant.AutoSize = True
        Me.Days60_gradiant.Location = New System.Drawing.Point(3, 121)
        Me.Days60_gradiant.Name = "Days60_gradiant"
        Me.Days60_gradiant.Size = New System.Drawing.Size(155, 17)
        Me.Days60_gradiant.TabIndex = 2
        Me.Days60_gradiant.Text = "120 Days: Gradiant / Value"
        Me.Days60_gradiant.UseVisualStyleBackColor = True
        '
        'Today_gradiant
        '
        Me.Today_gradiant.AutoSize = True
        Me.Today_gradiant.Location = New System.Drawing.Point(3, 107)
        Me.Today_gradiant.Name = "Today_gradiant"
        Me.Today_gradiant.Size = New System.Drawing.Size(140, 17)
        Me.Today_gradiant.TabIndex = 1
        Me.Today_gradiant.Text = "Today: Gradiant / Value"
        Me.Today_gradiant.UseVisualStyleBackColor = True
        '
        'Group_your_location
        '
        Me.Group_your_location.BackColor = System.Drawing.Color.Silver
        Me.Group_your_location.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Group_your_location.Controls.Add(Me.Day_Light)
        Me.Group_your_location.Controls.Add(Me.Offset_UT)
        Me.Group_your_location.Controls.Add(Me.Location_longitude)
        Me.Group_your_location.Controls.Add(Me.Location_latitude)
        Me.Group_your_location.Controls.Add(Me.Longitude_EW)
        Me.Group_your_location.Controls.Add(Me.Latitude_NS)
        Me.Group_your_location.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Group_your_location.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Group_your_location.Location = New System.Drawing.Point(2, 3)
        Me.Group_your_location.Name = "Group_your_location"
        Me.Group_your_location.Size = New System.Drawing.Size(201, 38)
        Me.Group_your_location.TabIndex = 0
        Me.Group_your_location.TabStop = False
        Me.Group_your_location.Text = "Your Location"
        '
        'Day_Light
        '
        Me.Day_Light.AutoSize = True
        Me.Day_Light.Location = New System.Drawing.Point(186, 18)
        Me.Day_Light.Name = "Day_Light"
        Me.Day_Light.Size = New System.Drawing.Size(15, 14)
        Me.Day_Light.TabIndex = 138
        Me.Day_Light.UseVisualStyleBackColor = True
        '
        'Offset_UT
        '
        Me.Offset_UT.Location = New System.Drawing.Point(159, 15)
        Me.Offset_UT.Name = "Offset_UT"
        Me.Offset_UT.Size = New System.Drawing.Size(23, 20)
        Me.Offset_UT.TabIndex = 4
        Me.Offset_UT.Text = "-88"
        Me.Offset_UT.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Location_longitude
        '
        Me.Location_longitude.BackColor = System.Drawing.SystemColors.Window
        Me.Location_longitude.Location = New System.Drawing.Point(74, 15)
        Me.Location_longitude.Name = "Location_longitude"
        Me.Location_longitude.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Location_longitude.Size = New System.Drawing.Size(67, 20)
        Me.Location_longitude.TabIndex = 1
        Me.Location_longitude.Text = "-888.888888"
        '
        'Location_latitude
        '
        Me.Location_latitude.Location = New System.Drawing.Point(1, 15)
        Me.Location_latitude.Name = "Location_latitude"
        Me.Location_latitude.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Location_latitude.Size = New System.Drawing.Size(60, 20)
        Me.Location_latitude.TabIndex = 0
        Me.Location_latitude.Text = "-88.888888"
        '
        'Longitude_EW
        '
        Me.Longitude_EW.AutoSize = True
        Me.Longitude_EW.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Longitude_EW.Location = New System.Drawing.Point(138, 18)
        Me.Longitude_EW.Name = "Longitude_EW"
        Me.Longitude_EW.Size = New System.Drawing.Size(15, 13)
        Me.Longitude_EW.TabIndex = 3
        Me.Longitude_EW.Text = "E"
        '
        'Latitude_NS
        '
        Me.Latitude_NS.AutoSize = True
        Me.Latitude_NS.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Latitude_NS.Location = New System.Drawing.Point(58, 18)
        Me.Latitude_NS.Name = "Latitude_NS"
        Me.Latitude_NS.Size = New System.Drawing.Size(16, 13)
        Me.Latitude_NS.TabIndex = 2
        Me.Latitude_NS.Text = "N"
        '
        'Save_Archive
        '
        Me.Save_Archive.AutoSize = True
        Me.Save_Archive.Location = New System.Drawing.Point(3, 93)
        Me.Save_Archive.Name = "Save_Archive"
        Me.Save_Archive.Size = New System.Drawing.Size(124, 17)
        Me.Save_Archive.TabIndex = 140
        Me.Save_Archive.Text = "Save picture archive"
        Me.Save_Archive.UseVisualStyleBackColor = True
        '
        'Generate_120days
        '
        Me.Generate_120days.AutoSize = True
        Me.Generate_120days.Location = New System.Drawing.Point(3, 79)
        Me.Generate_120days.Name = "Generate_120days"
        Me.Generate_120days.Size = New System.Drawing.Size(116, 17)
        Me.Generate_120days.TabIndex = 141
        Me.Generate_120days.Text = "Generate 120 days"
        Me.Generate_120days.UseVisualStyleBackColor = True
        '
        'Save_Archive_year
        '
        Me.Save_Archive_year.AutoSize = True
        Me.Save_Archive_year.Location = New System.Drawing.Point(130, 93)
        Me.Save_Archive_year.Name = "Save_Archive_year"
        Me.Save_Archive_year.Size = New System.Drawing.Size(73, 17)
        Me.Save_Archive_year.TabIndex = 144
        Me.Save_Archive_year.Text = "With Year"
        Me.Save_Archive_year.UseVisualStyleBackColor = True
        '
        'TabPage2
        '
        Me.TabPage2.BackColor = System.Drawing.Color.DarkGray
        Me.TabPage2.Controls.Add(Me.GB_Archive_FTP)
        Me.TabPage2.Controls.Add(GB_Spectrum)
        Me.TabPage2.Controls.Add(Me.GB_Histogram)
        Me.TabPage2.Controls.Add(Me.bt_save_setup2)
        Me.TabPage2.Controls.Add(Me.Bt_schedul_active)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(206, 180)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Task"
        '
        'GB_Archive_FTP
        '
        Me.GB_Archive_FTP.BackColor = System.Drawing.Color.Silver
        Me.GB_Archive_FTP.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.GB_Archive_FTP.Controls.Add(Me.Archive_ftp_file_with_spectrogram)
        Me.GB_Archive_FTP.Controls.Add(Me.BT_ftp_decembre)
        Me.GB_Archive_FTP.Controls.Add(Me.BT_ftp_novembre)
        Me.GB_Archive_FTP.Controls.Add(Me.BT_ftp_mai)
        Me.GB_Archive_FTP.Controls.Add(Me.BT_ftp_juin)
        Me.GB_Archive_FTP.Controls.Add(Me.BT_ftp_aout)
        Me.GB_Archive_FTP.Controls.Add(Me.BT_ftp_juillet)
        Me.GB_Archive_FTP.Controls.Add(Me.BT_ftp_septembre)
        Me.GB_Archive_FTP.Controls.Add(Me.BT_ftp_octobre)
        Me.GB_Archive_FTP.Controls.Add(Me.BT_ftp_avril)
        Me.GB_Archive_FTP.Controls.Add(Me.BT_ftp_mars)
        Me.GB_Archive_FTP.Controls.Add(Me.BT_ftp_fevrier)
        Me.GB_Archive_FTP.Controls.Add(Me.BT_ftp_janvier)
        Me.GB_Archive_FTP.Controls.Add(Me.Bt_FTP_Archive_now)
        Me.GB_Archive_FTP.Controls.Add(Me.Archive_Generate_FTP_File_Histo)
        Me.GB_Archive_FTP.Controls.Add(Me.Archive_Generate_blank)
        Me.GB_Archive_FTP.Controls.Add(Me.Archive_FTP_onoff)
        Me.GB_Archive_FTP.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.GB_Archive_FTP.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.GB_Archive_FTP.Location = New System.Drawing.Point(2, 103)
        Me.GB_Archive_FTP.Name = "GB_Archive_FTP"
        Me.GB_Archive_FTP.Size = New System.Drawing.Size(201, 50)
        Me.GB_Archive_FTP.TabIndex = 156
        Me.GB_Archive_FTP.TabStop = False
        Me.GB_Archive_FTP.Text = "Archive FTP"
        '
        'Archive_ftp_file_with_spectrogram
        '
        Me.Archive_ftp_file_with_spectrogram.AutoSize = True
        Me.Archive_ftp_file_with_spectrogram.Location = New System.Drawing.Point(0, 29)
        Me.Archive_ftp_file_with_spectrogram.Name = "Archive_ftp_file_with_spectrogram"
        Me.Archive_ftp_file_with_spectrogram.Size = New System.Drawing.Size(111, 17)
        Me.Archive_ftp_file_with_spectrogram.TabIndex = 158
        Me.Archive_ftp_file_with_spectrogram.Text = "With Spectrogram"
        Me.Archive_ftp_file_with_spectrogram.UseVisualStyleBackColor = True
        '
        'BT_ftp_decembre
        '
        Me.BT_ftp_decembre.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.BT_ftp_decembre.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BT_ftp_decembre.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BT_ftp_decembre.Location = New System.Drawing.Point(189, 1)
        Me.BT_ftp_decembre.Name = "BT_ftp_decembre"
        Me.BT_ftp_decembre.Size = New System.Drawing.Size(7, 7)
        Me.BT_ftp_decembre.TabIndex = 170
        Me.BT_ftp_decembre.UseVisualStyleBackColor = False
        '
        'BT_ftp_novembre
        '
        Me.BT_ftp_novembre.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.BT_ftp_novembre.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BT_ftp_novembre.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BT_ftp_novembre.Location = New System.Drawing.Point(180, 1)
        Me.BT_ftp_novembre.Name = "BT_ftp_novembre"
        Me.BT_ftp_novembre.Size = New System.Drawing.Size(7, 7)
        Me.BT_ftp_novembre.TabIndex = 169
        Me.BT_ftp_novembre.UseVisualStyleBackColor = False
        '
        'BT_ftp_mai
        '
        Me.BT_ftp_mai.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.BT_ftp_mai.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BT_ftp_mai.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BT_ftp_mai.Location = New System.Drawing.Point(126, 1)
        Me.BT_ftp_mai.Name = "BT_ftp_mai"
        Me.BT_ftp_mai.Size = New System.Drawing.Size(7, 7)
        Me.BT_ftp_mai.TabIndex = 168
        Me.BT_ftp_mai.UseVisualStyleBackColor = False
        '
        'BT_ftp_juin
        '
        Me.BT_ftp_juin.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.BT_ftp_juin.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BT_ftp_juin.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BT_ftp_juin.Location = New System.Drawing.Point(135, 1)
        Me.BT_ftp_juin.Name = "BT_ftp_juin"
        Me.BT_ftp_juin.Size = New System.Drawing.Size(7, 7)
        Me.BT_ftp_juin.TabIndex = 167
        Me.BT_ftp_juin.UseVisualStyleBackColor = False
        '
        'BT_ftp_aout
        '
        Me.BT_ftp_aout.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.BT_ftp_aout.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BT_ftp_aout.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BT_ftp_aout.Location = New System.Drawing.Point(153, 1)
        Me.BT_ftp_aout.Name = "BT_ftp_aout"
        Me.BT_ftp_aout.Size = New System.Drawing.Size(7, 7)
        Me.BT_ftp_aout.TabIndex = 166
        Me.BT_ftp_aout.UseVisualStyleBackColor = False
        '
        'BT_ftp_juillet
        '
        Me.BT_ftp_juillet.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.BT_ftp_juillet.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BT_ftp_juillet.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BT_ftp_juillet.Location = New System.Drawing.Point(144, 1)
        Me.BT_ftp_juillet.Name = "BT_ftp_juillet"
        Me.BT_ftp_juillet.Size = New System.Drawing.Size(7, 7)
        Me.BT_ftp_juillet.TabIndex = 165
        Me.BT_ftp_juillet.UseVisualStyleBackColor = False
        '
        'BT_ftp_septembre
        '
        Me.BT_ftp_septembre.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.BT_ftp_septembre.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BT_ftp_septembre.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BT_ftp_septembre.Location = New System.Drawing.Point(162, 1)
        Me.BT_ftp_septembre.Name = "BT_ftp_septembre"
        Me.BT_ftp_septembre.Size = New System.Drawing.Size(7, 7)
        Me.BT_ftp_septembre.TabIndex = 164
        Me.BT_ftp_septembre.UseVisualStyleBackColor = False
        '
        'BT_ftp_octobre
        '
        Me.BT_ftp_octobre.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.BT_ftp_octobre.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BT_ftp_octobre.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BT_ftp_octobre.Location = New System.Drawing.Point(171, 1)
        Me.BT_ftp_octobre.Name = "BT_ftp_octobre"
        Me.BT_ftp_octobre.Size = New System.Drawing.Size(7, 7)
        Me.BT_ftp_octobre.TabIndex = 163
        Me.BT_ftp_octobre.UseVisualStyleBackColor = False
        '
        'BT_ftp_avril
        '
        Me.BT_ftp_avril.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.BT_ftp_avril.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BT_ftp_avril.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BT_ftp_avril.Location = New System.Drawing.Point(117, 1)
        Me.BT_ftp_avril.Name = "BT_ftp_avril"
        Me.BT_ftp_avril.Size = New System.Drawing.Size(7, 7)
        Me.BT_ftp_avril.TabIndex = 162
        Me.BT_ftp_avril.UseVisualStyleBackColor = False
        '
        'BT_ftp_mars
        '
        Me.BT_ftp_mars.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.BT_ftp_mars.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BT_ftp_mars.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BT_ftp_mars.Location = New System.Drawing.Point(108, 1)
        Me.BT_ftp_mars.Name = "BT_ftp_mars"
        Me.BT_ftp_mars.Size = New System.Drawing.Size(7, 7)
        Me.BT_ftp_mars.TabIndex = 161
        Me.BT_ftp_mars.UseVisualStyleBackColor = False
        '
        'BT_ftp_fevrier
        '
        Me.BT_ftp_fevrier.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.BT_ftp_fevrier.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BT_ftp_fevrier.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BT_ftp_fevrier.Location = New System.Drawing.Point(99, 1)
        Me.BT_ftp_fevrier.Name = "BT_ftp_fevrier"
        Me.BT_ftp_fevrier.Size = New System.Drawing.Size(7, 7)
        Me.BT_ftp_fevrier.TabIndex = 160
        Me.BT_ftp_fevrier.UseVisualStyleBackColor = False
        '
        'BT_ftp_janvier
        '
        Me.BT_ftp_janvier.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.BT_ftp_janvier.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BT_ftp_janvier.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BT_ftp_janvier.Location = New System.Drawing.Point(90, 1)
        Me.BT_ftp_janvier.Name = "BT_ftp_janvier"
        Me.BT_ftp_janvier.Size = New System.Drawing.Size(7, 7)
        Me.BT_ftp_janvier.TabIndex = 158
        Me.BT_ftp_janvier.UseVisualStyleBackColor = False
        '
        'Bt_FTP_Archive_now
        '
        Me.Bt_FTP_Archive_now.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Bt_FTP_Archive_now.Location = New System.Drawing.Point(88, 8)
        Me.Bt_FTP_Archive_now.Name = "Bt_FTP_Archive_now"
        Me.Bt_FTP_Archive_now.Size = New System.Drawing.Size(33, 20)
        Me.Bt_FTP_Archive_now.TabIndex = 158
        Me.Bt_FTP_Archive_now.Text = "Now"
        Me.Bt_FTP_Archive_now.UseVisualStyleBackColor = True
        '
        'Archive_Generate_FTP_File_Histo
        '
        Me.Archive_Generate_FTP_File_Histo.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Archive_Generate_FTP_File_Histo.Location = New System.Drawing.Point(124, 8)
        Me.Archive_Generate_FTP_File_Histo.Name = "Archive_Generate_FTP_File_Histo"
        Me.Archive_Generate_FTP_File_Histo.Size = New System.Drawing.Size(77, 20)
        Me.Archive_Generate_FTP_File_Histo.TabIndex = 157
        Me.Archive_Generate_FTP_File_Histo.Text = "Gen. FTP File"
        Me.Archive_Generate_FTP_File_Histo.UseVisualStyleBackColor = True
        '
        'Archive_Generate_blank
        '
        Me.Archive_Generate_blank.AutoSize = True
        Me.Archive_Generate_blank.Location = New System.Drawing.Point(116, 29)
        Me.Archive_Generate_blank.Name = "Archive_Generate_blank"
        Me.Archive_Generate_blank.Size = New System.Drawing.Size(85, 17)
        Me.Archive_Generate_blank.TabIndex = 158
        Me.Archive_Generate_blank.Text = "Gen. Blk Pic"
        Me.Archive_Generate_blank.UseVisualStyleBackColor = True
        '
        'Archive_FTP_onoff
        '
        Me.Archive_FTP_onoff.AutoSize = True
        Me.Archive_FTP_onoff.Location = New System.Drawing.Point(0, 14)
        Me.Archive_FTP_onoff.Name = "Archive_FTP_onoff"
        Me.Archive_FTP_onoff.Size = New System.Drawing.Size(82, 17)
        Me.Archive_FTP_onoff.TabIndex = 157
        Me.Archive_FTP_onoff.Text = "FTP On/Off"
        Me.Archive_FTP_onoff.UseVisualStyleBackColor = True
        '
        'GB_Histogram
        '
        Me.GB_Histogram.BackColor = System.Drawing.Color.Silver
        Me.GB_Histogram.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.GB_Histogram.Controls.Add(Me.Bt_schedul_interval)
        Me.GB_Histogram.Controls.Add(Me.Shedul_ON_startup)
        Me.GB_Histogram.Controls.Add(Me.Bt_FTP_Now)
        Me.GB_Histogram.Controls.Add(Me.Schedul_ftp)
        Me.GB_Histogram.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.GB_Histogram.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.GB_Histogram.Location = New System.Drawing.Point(2, 3)
        Me.GB_Histogram.Name = "GB_Histogram"
        Me.GB_Histogram.Size = New System.Drawing.Size(201, 58)
        Me.GB_Histogram.TabIndex = 1
        Me.GB_Histogram.TabStop = False
        Me.GB_Histogram.Text = "Histogram"
        '
        'Bt_schedul_interval
        '
        Me.Bt_schedul_interval.Location = New System.Drawing.Point(127, 10)
        Me.Bt_schedul_interval.Name = "Bt_schedul_interval"
        Me.Bt_schedul_interval.Size = New System.Drawing.Size(74, 23)
        Me.Bt_schedul_interval.TabIndex = 152
        Me.Bt_schedul_interval.Text = "Interval = 10"
        Me.Bt_schedul_interval.UseVisualStyleBackColor = True
        '
        'Shedul_ON_startup
        '
        Me.Shedul_ON_startup.AutoSize = True
        Me.Shedul_ON_startup.Location = New System.Drawing.Point(0, 14)
        Me.Shedul_ON_startup.Name = "Shedul_ON_startup"
        Me.Shedul_ON_startup.Size = New System.Drawing.Size(131, 17)
        Me.Shedul_ON_startup.TabIndex = 157
        Me.Shedul_ON_startup.Text = "Schedul ON at startup"
        Me.Shedul_ON_startup.UseVisualStyleBackColor = True
        '
        'Bt_FTP_Now
        '
        Me.Bt_FTP_Now.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Bt_FTP_Now.Location = New System.Drawing.Point(127, 34)
        Me.Bt_FTP_Now.Name = "Bt_FTP_Now"
        Me.Bt_FTP_Now.Size = New System.Drawing.Size(74, 22)
        Me.Bt_FTP_Now.TabIndex = 157
        Me.Bt_FTP_Now.Text = "FTP now"
        Me.Bt_FTP_Now.UseVisualStyleBackColor = True
        '
        'Schedul_ftp
        '
        Me.Schedul_ftp.AutoSize = True
        Me.Schedul_ftp.Location = New System.Drawing.Point(0, 37)
        Me.Schedul_ftp.Name = "Schedul_ftp"
        Me.Schedul_ftp.Size = New System.Drawing.Size(82, 17)
        Me.Schedul_ftp.TabIndex = 158
        Me.Schedul_ftp.Text = "FTP On/Off"
        Me.Schedul_ftp.UseVisualStyleBackColor = True
        '
        'bt_save_setup2
        '
        Me.bt_save_setup2.Enabled = False
        Me.bt_save_setup2.Location = New System.Drawing.Point(122, 155)
        Me.bt_save_setup2.Name = "bt_save_setup2"
        Me.bt_save_setup2.Size = New System.Drawing.Size(81, 22)
        Me.bt_save_setup2.TabIndex = 154
        Me.bt_save_setup2.Text = "Save Settings"
        Me.bt_save_setup2.UseVisualStyleBackColor = True
        '
        'Bt_schedul_active
        '
        Me.Bt_schedul_active.Location = New System.Drawing.Point(2, 155)
        Me.Bt_schedul_active.Name = "Bt_schedul_active"
        Me.Bt_schedul_active.Size = New System.Drawing.Size(107, 22)
        Me.Bt_schedul_active.TabIndex = 153
        Me.Bt_schedul_active.Text = "Schedul START"
        Me.Bt_schedul_active.UseVisualStyleBackColor = True
        '
        'TabPage4
        '
        Me.TabPage4.BackColor = System.Drawing.Color.DarkGray
        Me.TabPage4.Controls.Add(Me.Alarm_test)
        Me.TabPage4.Controls.Add(Me.Alarm_batch)
        Me.TabPage4.Controls.Add(GroupBox3)
        Me.TabPage4.Controls.Add(GroupBox2)
        Me.TabPage4.Controls.Add(Me.bt_save_setup3)
        Me.TabPage4.Controls.Add(Me.Alarm_10min0)
        Me.TabPage4.Controls.Add(Me.Alarm_10min0_reboot)
        Me.TabPage4.Controls.Add(Me.Alarm_10min0_File)
        Me.TabPage4.Controls.Add(Me.Keyboard_Bl)
        Me.TabPage4.Location = New System.Drawing.Point(4, 22)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Size = New System.Drawing.Size(206, 180)
        Me.TabPage4.TabIndex = 3
        Me.TabPage4.Text = "Alarm"
        '
        'Alarm_test
        '
        Me.Alarm_test.Location = New System.Drawing.Point(83, 155)
        Me.Alarm_test.Name = "Alarm_test"
        Me.Alarm_test.Size = New System.Drawing.Size(36, 22)
        Me.Alarm_test.TabIndex = 163
        Me.Alarm_test.Text = "Test"
        Me.Alarm_test.UseVisualStyleBackColor = True
        '
        'Alarm_batch
        '
        Me.Alarm_batch.AutoSize = True
        Me.Alarm_batch.Location = New System.Drawing.Point(2, 147)
        Me.Alarm_batch.Name = "Alarm_batch"
        Me.Alarm_batch.Size = New System.Drawing.Size(83, 17)
        Me.Alarm_batch.TabIndex = 162
        Me.Alarm_batch.Text = "Batch Alarm"
        Me.Alarm_batch.UseVisualStyleBackColor = True
        '
        'bt_save_setup3
        '
        Me.bt_save_setup3.Enabled = False
        Me.bt_save_setup3.Location = New System.Drawing.Point(122, 155)
        Me.bt_save_setup3.Name = "bt_save_setup3"
        Me.bt_save_setup3.Size = New System.Drawing.Size(81, 22)
        Me.bt_save_setup3.TabIndex = 158
        Me.bt_save_setup3.Text = "Save Settings"
        Me.bt_save_setup3.UseVisualStyleBackColor = True
        '
        'Alarm_10min0
        '
        Me.Alarm_10min0.AutoSize = True
        Me.Alarm_10min0.Location = New System.Drawing.Point(3, 3)
        Me.Alarm_10min0.Name = "Alarm_10min0"
        Me.Alarm_10min0.Size = New System.Drawing.Size(101, 17)
        Me.Alarm_10min0.TabIndex = 157
        Me.Alarm_10min0.Text = "Last 10 min. = 0"
        Me.Alarm_10min0.UseVisualStyleBackColor = True
        '
        'Alarm_10min0_reboot
        '
        Me.Alarm_10min0_reboot.AutoSize = True
        Me.Alarm_10min0_reboot.Location = New System.Drawing.Point(109, 16)
        Me.Alarm_10min0_reboot.Name = "Alarm_10min0_reboot"
        Me.Alarm_10min0_reboot.Size = New System.Drawing.Size(78, 17)
        Me.Alarm_10min0_reboot.TabIndex = 161
        Me.Alarm_10min0_reboot.Text = "Reboot PC"
        Me.Alarm_10min0_reboot.UseVisualStyleBackColor = True
        '
        'Alarm_10min0_File
        '
        Me.Alarm_10min0_File.AutoSize = True
        Me.Alarm_10min0_File.Location = New System.Drawing.Point(109, 3)
        Me.Alarm_10min0_File.Name = "Alarm_10min0_File"
        Me.Alarm_10min0_File.Size = New System.Drawing.Size(90, 17)
        Me.Alarm_10min0_File.TabIndex = 159
        Me.Alarm_10min0_File.Text = "File generator"
        Me.Alarm_10min0_File.UseVisualStyleBackColor = True
        '
        'Keyboard_Bl
        '
        Me.Keyboard_Bl.AutoSize = True
        Me.Keyboard_Bl.Location = New System.Drawing.Point(2, 163)
        Me.Keyboard_Bl.Name = "Keyboard_Bl"
        Me.Keyboard_Bl.Size = New System.Drawing.Size(83, 17)
        Me.Keyboard_Bl.TabIndex = 164
        Me.Keyboard_Bl.Text = "Keyboard Bl"
        Me.Keyboard_Bl.UseVisualStyleBackColor = True
        '
        'TabPage5
        '
        Me.TabPage5.BackColor = System.Drawing.Color.DarkGray
        Me.TabPage5.Controls.Add(Lab_Update_DynDns)
        Me.TabPage5.Controls.Add(Me.IP_Update_DynDns)
        Me.TabPage5.Controls.Add(Me.IP_Mail)
        Me.TabPage5.Controls.Add(Me.bt_IP_retrive)
        Me.TabPage5.Controls.Add(Me.FTP_IP_now)
        Me.TabPage5.Controls.Add(Me.IP_histogram)
        Me.TabPage5.Controls.Add(Me.IP_ftp)
        Me.TabPage5.Controls.Add(Me.IP_range1)
        Me.TabPage5.Controls.Add(Me.IP_log)
        Me.TabPage5.Controls.Add(Me.IP_range2)
        Me.TabPage5.Controls.Add(Me.IP_checkHours)
        Me.TabPage5.Controls.Add(Me.IP_range3)
        Me.TabPage5.Controls.Add(Me.Check_IP)
        Me.TabPage5.Controls.Add(Me.IP_range4)
        Me.TabPage5.Controls.Add(Me.bt_save_setup4)
        Me.TabPage5.Location = New System.Drawing.Point(4, 22)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Size = New System.Drawing.Size(206, 180)
        Me.TabPage5.TabIndex = 4
        Me.TabPage5.Text = "IP"
        '
        'IP_Update_DynDns
        '
        Me.IP_Update_DynDns.AutoSize = True
        Me.IP_Update_DynDns.Location = New System.Drawing.Point(2, 99)
        Me.IP_Update_DynDns.Name = "IP_Update_DynDns"
        Me.IP_Update_DynDns.Size = New System.Drawing.Size(15, 14)
        Me.IP_Update_DynDns.TabIndex = 171
        Me.IP_Update_DynDns.UseVisualStyleBackColor = True
        '
        'IP_Mail
        '
        Me.IP_Mail.AutoSize = True
        Me.IP_Mail.Location = New System.Drawing.Point(2, 84)
        Me.IP_Mail.Name = "IP_Mail"
        Me.IP_Mail.Size = New System.Drawing.Size(159, 17)
        Me.IP_Mail.TabIndex = 166
        Me.IP_Mail.Text = "Mail Active when IP change"
        Me.IP_Mail.UseVisualStyleBackColor = True
        '
        'bt_IP_retrive
        '
        Me.bt_IP_retrive.Location = New System.Drawing.Point(2, 154)
        Me.bt_IP_retrive.Name = "bt_IP_retrive"
        Me.bt_IP_retrive.Size = New System.Drawing.Size(117, 23)
        Me.bt_IP_retrive.TabIndex = 165
        Me.bt_IP_retrive.Text = "Resolve IP"
        Me.bt_IP_retrive.UseVisualStyleBackColor = True
        '
        'FTP_IP_now
        '
        Me.FTP_IP_now.Location = New System.Drawing.Point(128, 44)
        Me.FTP_IP_now.Name = "FTP_IP_now"
        Me.FTP_IP_now.Size = New System.Drawing.Size(75, 23)
        Me.FTP_IP_now.TabIndex = 157
        Me.FTP_IP_now.Text = "FTP IP now"
        Me.FTP_IP_now.UseVisualStyleBackColor = True
        '
        'IP_histogram
        '
        Me.IP_histogram.AutoSize = True
        Me.IP_histogram.Location = New System.Drawing.Point(2, 70)
        Me.IP_histogram.Name = "IP_histogram"
        Me.IP_histogram.Size = New System.Drawing.Size(159, 17)
        Me.IP_histogram.TabIndex = 164
        Me.IP_histogram.Text = "IP into the Histogram picture"
        Me.IP_histogram.UseVisualStyleBackColor = True
        '
        'IP_ftp
        '
        Me.IP_ftp.AutoSize = True
        Me.IP_ftp.Location = New System.Drawing.Point(2, 56)
        Me.IP_ftp.Name = "IP_ftp"
        Me.IP_ftp.Size = New System.Drawing.Size(87, 17)
        Me.IP_ftp.TabIndex = 159
        Me.IP_ftp.Text = "Enable IP ftp"
        Me.IP_ftp.UseVisualStyleBackColor = True
        '
        'IP_range1
        '
        Me.IP_range1.Enabled = False
        Me.IP_range1.Location = New System.Drawing.Point(174, 5)
        Me.IP_range1.Name = "IP_range1"
        Me.IP_range1.Size = New System.Drawing.Size(25, 20)
        Me.IP_range1.TabIndex = 163
        Me.IP_range1.Text = "255"
        Me.IP_range1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'IP_log
        '
        Me.IP_log.AutoSize = True
        Me.IP_log.Location = New System.Drawing.Point(2, 42)
        Me.IP_log.Name = "IP_log"
        Me.IP_log.Size = New System.Drawing.Size(89, 17)
        Me.IP_log.TabIndex = 158
        Me.IP_log.Text = "Enable IP log"
        Me.IP_log.UseVisualStyleBackColor = True
        '
        'IP_range2
        '
        Me.IP_range2.Enabled = False
        Me.IP_range2.Location = New System.Drawing.Point(144, 5)
        Me.IP_range2.Name = "IP_range2"
        Me.IP_range2.Size = New System.Drawing.Size(25, 20)
        Me.IP_range2.TabIndex = 162
        Me.IP_range2.Text = "255"
        Me.IP_range2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'IP_checkHours
        '
        Me.IP_checkHours.AutoSize = True
        Me.IP_checkHours.Location = New System.Drawing.Point(2, 27)
        Me.IP_checkHours.Name = "IP_checkHours"
        Me.IP_checkHours.Size = New System.Drawing.Size(171, 17)
        Me.IP_checkHours.TabIndex = 157
        Me.IP_checkHours.Text = "Enable IP check every 30 min."
        Me.IP_checkHours.UseVisualStyleBackColor = True
        '
        'IP_range3
        '
        Me.IP_range3.Enabled = False
        Me.IP_range3.Location = New System.Drawing.Point(114, 5)
        Me.IP_range3.Name = "IP_range3"
        Me.IP_range3.Size = New System.Drawing.Size(25, 20)
        Me.IP_range3.TabIndex = 161
        Me.IP_range3.Text = "255"
        Me.IP_range3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Check_IP
        '
        Me.Check_IP.Location = New System.Drawing.Point(2, 3)
        Me.Check_IP.Name = "Check_IP"
        Me.Check_IP.Size = New System.Drawing.Size(68, 23)
        Me.Check_IP.TabIndex = 157
        Me.Check_IP.Text = "IP Check"
        Me.Check_IP.UseVisualStyleBackColor = True
        '
        'IP_range4
        '
        Me.IP_range4.Enabled = False
        Me.IP_range4.Location = New System.Drawing.Point(84, 5)
        Me.IP_range4.Name = "IP_range4"
        Me.IP_range4.Size = New System.Drawing.Size(25, 20)
        Me.IP_range4.TabIndex = 158
        Me.IP_range4.Text = "255"
        Me.IP_range4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'bt_save_setup4
        '
        Me.bt_save_setup4.Enabled = False
        Me.bt_save_setup4.Location = New System.Drawing.Point(122, 155)
        Me.bt_save_setup4.Name = "bt_save_setup4"
        Me.bt_save_setup4.Size = New System.Drawing.Size(81, 22)
        Me.bt_save_setup4.TabIndex = 160
        Me.bt_save_setup4.Text = "Save Settings"
        Me.bt_save_setup4.UseVisualStyleBackColor = True
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(61, 4)
        '
        'UpDown_120days
        '
        Me.UpDown_120days.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.UpDown_120days.Enabled = False
        Me.UpDown_120days.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UpDown_120days.Location = New System.Drawing.Point(6, 14)
        Me.UpDown_120days.Maximum = New Decimal(New Integer() {1, 0, 0, INTERNET_FLAG_RELOAD})
        Me.UpDown_120days.Minimum = New Decimal(New Integer() {120, 0, 0, INTERNET_FLAG_RELOAD})
        Me.UpDown_120days.Name = "UpDown_120days"
        Me.UpDown_120days.ReadOnly = True
        Me.UpDown_120days.Size = New System.Drawing.Size(45, 20)
        Me.UpDown_120days.TabIndex = 139
        Me.UpDown_120days.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.UpDown_120days.Value = New Decimal(New Integer() {1, 0, 0, INTERNET_FLAG_RELOAD})
        '
        'TextBox_120days_value
        '
        Me.TextBox_120days_value.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.TextBox_120days_value.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox_120days_value.ForeColor = System.Drawing.Color.Black
        Me.TextBox_120days_value.Location = New System.Drawing.Point(54, 14)
        Me.TextBox_120days_value.Name = "TextBox_120days_value"
        Me.TextBox_120days_value.ReadOnly = True
        Me.TextBox_120days_value.Size = New System.Drawing.Size(46, 18)
        Me.TextBox_120days_value.TabIndex = 140
        Me.TextBox_120days_value.TabStop = False
        Me.TextBox_120days_value.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Box_120_Days
        '
        Me.Box_120_Days.Controls.Add(Me.bt_display_type)
        Me.Box_120_Days.Controls.Add(Me.TextBox_120days_time_max)
        Me.Box_120_Days.Controls.Add(Me.TextBox_120days_time)
        Me.Box_120_Days.Controls.Add(Me.TextBox_120days_date)
        Me.Box_120_Days.Controls.Add(Me.TextBox_120days_date_max)
        Me.Box_120_Days.Controls.Add(Me.TextBox_120days_value_max)
        Me.Box_120_Days.Controls.Add(Me.UpDown_120days)
        Me.Box_120_Days.Controls.Add(Me.TextBox_120days_value)
        Me.Box_120_Days.Controls.Add(Me.Label_120Nb)
        Me.Box_120_Days.ForeColor = System.Drawing.Color.Black
        Me.Box_120_Days.Location = New System.Drawing.Point(561, 208)
        Me.Box_120_Days.Name = "Box_120_Days"
        Me.Box_120_Days.Size = New System.Drawing.Size(204, 54)
        Me.Box_120_Days.TabIndex = 141
        Me.Box_120_Days.TabStop = False
        Me.Box_120_Days.Text = "Strike Nb for 120 Days"
        '
        'bt_display_type
        '
        Me.bt_display_type.Location = New System.Drawing.Point(5, 35)
        Me.bt_display_type.Name = "bt_display_type"
        Me.bt_display_type.Size = New System.Drawing.Size(14, 14)
        Me.bt_display_type.TabIndex = 147
        Me.bt_display_type.UseVisualStyleBackColor = True
        '
        'TextBox_120days_time_max
        '
        Me.TextBox_120days_time_max.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.TextBox_120days_time_max.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox_120days_time_max.Location = New System.Drawing.Point(164, 33)
        Me.TextBox_120days_time_max.Name = "TextBox_120days_time_max"
        Me.TextBox_120days_time_max.ReadOnly = True
        Me.TextBox_120days_time_max.Size = New System.Drawing.Size(34, 18)
        Me.TextBox_120days_time_max.TabIndex = 146
        Me.TextBox_120days_time_max.TabStop = False
        Me.TextBox_120days_time_max.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox_120days_time
        '
        Me.TextBox_120days_time.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.TextBox_120days_time.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox_120days_time.Location = New System.Drawing.Point(164, 14)
        Me.TextBox_120days_time.Name = "TextBox_120days_time"
        Me.TextBox_120days_time.ReadOnly = True
        Me.TextBox_120days_time.Size = New System.Drawing.Size(34, 18)
        Me.TextBox_120days_time.TabIndex = 145
        Me.TextBox_120days_time.TabStop = False
        Me.TextBox_120days_time.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox_120days_date
        '
        Me.TextBox_120days_date.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.TextBox_120days_date.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox_120days_date.Location = New System.Drawing.Point(106, 14)
        Me.TextBox_120days_date.Name = "TextBox_120days_date"
        Me.TextBox_120days_date.ReadOnly = True
        Me.TextBox_120days_date.Size = New System.Drawing.Size(53, 18)
        Me.TextBox_120days_date.TabIndex = 143
        Me.TextBox_120days_date.TabStop = False
        Me.TextBox_120days_date.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox_120days_date_max
        '
        Me.TextBox_120days_date_max.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.TextBox_120days_date_max.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox_120days_date_max.Location = New System.Drawing.Point(106, 33)
        Me.TextBox_120days_date_max.Name = "TextBox_120days_date_max"
        Me.TextBox_120days_date_max.ReadOnly = True
        Me.TextBox_120days_date_max.Size = New System.Drawing.Size(53, 18)
        Me.TextBox_120days_date_max.TabIndex = 142
        Me.TextBox_120days_date_max.TabStop = False
        Me.TextBox_120days_date_max.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox_120days_value_max
        '
        Me.TextBox_120days_value_max.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.TextBox_120days_value_max.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox_120days_value_max.Location = New System.Drawing.Point(54, 33)
        Me.TextBox_120days_value_max.Name = "TextBox_120days_value_max"
        Me.TextBox_120days_value_max.ReadOnly = True
        Me.TextBox_120days_value_max.Size = New System.Drawing.Size(46, 18)
        Me.TextBox_120days_value_max.TabIndex = 141
        Me.TextBox_120days_value_max.TabStop = False
        Me.TextBox_120days_value_max.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label_120Nb
        '
        Me.Label_120Nb.AutoSize = True
        Me.Label_120Nb.Location = New System.Drawing.Point(17, 35)
        Me.Label_120Nb.Name = "Label_120Nb"
        Me.Label_120Nb.Size = New System.Drawing.Size(39, 13)
        Me.Label_120Nb.TabIndex = 144
        Me.Label_120Nb.Text = "Max ->"
        '
        'Box_3H_yesterday
        '
        Me.Box_3H_yesterday.Controls.Add(Me.Date_3H_yesterday)
        Me.Box_3H_yesterday.Controls.Add(Me.UpDown_3H_yesterday)
        Me.Box_3H_yesterday.Controls.Add(Me.Value_3H_yesterday)
        Me.Box_3H_yesterday.ForeColor = System.Drawing.Color.Black
        Me.Box_3H_yesterday.Location = New System.Drawing.Point(561, 265)
        Me.Box_3H_yesterday.Name = "Box_3H_yesterday"
        Me.Box_3H_yesterday.Size = New System.Drawing.Size(204, 40)
        Me.Box_3H_yesterday.TabIndex = 142
        Me.Box_3H_yesterday.TabStop = False
        Me.Box_3H_yesterday.Text = "Last 3 hours Yesterday"
        '
        'Date_3H_yesterday
        '
        Me.Date_3H_yesterday.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.Date_3H_yesterday.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Date_3H_yesterday.Location = New System.Drawing.Point(106, 15)
        Me.Date_3H_yesterday.Name = "Date_3H_yesterday"
        Me.Date_3H_yesterday.ReadOnly = True
        Me.Date_3H_yesterday.Size = New System.Drawing.Size(34, 18)
        Me.Date_3H_yesterday.TabIndex = 143
        Me.Date_3H_yesterday.TabStop = False
        Me.Date_3H_yesterday.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'UpDown_3H_yesterday
        '
        Me.UpDown_3H_yesterday.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.UpDown_3H_yesterday.Enabled = False
        Me.UpDown_3H_yesterday.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UpDown_3H_yesterday.Location = New System.Drawing.Point(8, 13)
        Me.UpDown_3H_yesterday.Maximum = New Decimal(New Integer() {17, 0, 0, 0})
        Me.UpDown_3H_yesterday.Name = "UpDown_3H_yesterday"
        Me.UpDown_3H_yesterday.ReadOnly = True
        Me.UpDown_3H_yesterday.Size = New System.Drawing.Size(40, 20)
        Me.UpDown_3H_yesterday.TabIndex = 139
        Me.UpDown_3H_yesterday.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Value_3H_yesterday
        '
        Me.Value_3H_yesterday.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.Value_3H_yesterday.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_3H_yesterday.Location = New System.Drawing.Point(54, 15)
        Me.Value_3H_yesterday.Name = "Value_3H_yesterday"
        Me.Value_3H_yesterday.ReadOnly = True
        Me.Value_3H_yesterday.Size = New System.Drawing.Size(46, 18)
        Me.Value_3H_yesterday.TabIndex = 140
        Me.Value_3H_yesterday.TabStop = False
        Me.Value_3H_yesterday.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Box_hit_scores
        '
        Me.Box_hit_scores.Controls.Add(Me.Hit_10min_time)
        Me.Box_hit_scores.Controls.Add(Me.Hit_dbmin_value)
        Me.Box_hit_scores.Controls.Add(Me.Hit_dbmin_time)
        Me.Box_hit_scores.Controls.Add(Me.Hit_dbmax_time)
        Me.Box_hit_scores.Controls.Add(Me.Hit_dbmax_date)
        Me.Box_hit_scores.Controls.Add(Me.Hit_10min_date)
        Me.Box_hit_scores.Controls.Add(Me.Hit_dbmax_value)
        Me.Box_hit_scores.Controls.Add(Me.Hit_dbmin_date)
        Me.Box_hit_scores.Controls.Add(Me.Hit_10min_value)
        Me.Box_hit_scores.Controls.Add(Me.Label6)
        Me.Box_hit_scores.Controls.Add(Me.Label5)
        Me.Box_hit_scores.Controls.Add(Me.Label4)
        Me.Box_hit_scores.Controls.Add(Me.Label3)
        Me.Box_hit_scores.Controls.Add(Me.Hit_1day_date)
        Me.Box_hit_scores.Controls.Add(Me.Hit_1day_value)
        Me.Box_hit_scores.ForeColor = System.Drawing.Color.Black
        Me.Box_hit_scores.Location = New System.Drawing.Point(561, 308)
        Me.Box_hit_scores.Name = "Box_hit_scores"
        Me.Box_hit_scores.Size = New System.Drawing.Size(204, 123)
        Me.Box_hit_scores.TabIndex = 143
        Me.Box_hit_scores.TabStop = False
        Me.Box_hit_scores.Text = "Hit Scores"
        '
        'Hit_10min_time
        '
        Me.Hit_10min_time.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Hit_10min_time.Location = New System.Drawing.Point(65, 55)
        Me.Hit_10min_time.Name = "Hit_10min_time"
        Me.Hit_10min_time.ReadOnly = True
        Me.Hit_10min_time.Size = New System.Drawing.Size(34, 18)
        Me.Hit_10min_time.TabIndex = 158
        Me.Hit_10min_time.TabStop = False
        Me.Hit_10min_time.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Hit_dbmin_value
        '
        Me.Hit_dbmin_value.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Hit_dbmin_value.Location = New System.Drawing.Point(155, 101)
        Me.Hit_dbmin_value.Name = "Hit_dbmin_value"
        Me.Hit_dbmin_value.ReadOnly = True
        Me.Hit_dbmin_value.Size = New System.Drawing.Size(43, 18)
        Me.Hit_dbmin_value.TabIndex = 157
        Me.Hit_dbmin_value.TabStop = False
        '
        'Hit_dbmin_time
        '
        Me.Hit_dbmin_time.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Hit_dbmin_time.Location = New System.Drawing.Point(106, 101)
        Me.Hit_dbmin_time.Name = "Hit_dbmin_time"
        Me.Hit_dbmin_time.ReadOnly = True
        Me.Hit_dbmin_time.Size = New System.Drawing.Size(43, 18)
        Me.Hit_dbmin_time.TabIndex = 156
        Me.Hit_dbmin_time.TabStop = False
        Me.Hit_dbmin_time.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Hit_dbmax_time
        '
        Me.Hit_dbmax_time.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Hit_dbmax_time.Location = New System.Drawing.Point(106, 77)
        Me.Hit_dbmax_time.Name = "Hit_dbmax_time"
        Me.Hit_dbmax_time.ReadOnly = True
        Me.Hit_dbmax_time.Size = New System.Drawing.Size(43, 18)
        Me.Hit_dbmax_time.TabIndex = 155
        Me.Hit_dbmax_time.TabStop = False
        Me.Hit_dbmax_time.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Hit_dbmax_date
        '
        Me.Hit_dbmax_date.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Hit_dbmax_date.Location = New System.Drawing.Point(54, 77)
        Me.Hit_dbmax_date.Name = "Hit_dbmax_date"
        Me.Hit_dbmax_date.ReadOnly = True
        Me.Hit_dbmax_date.Size = New System.Drawing.Size(46, 18)
        Me.Hit_dbmax_date.TabIndex = 154
        Me.Hit_dbmax_date.TabStop = False
        Me.Hit_dbmax_date.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Hit_10min_date
        '
        Me.Hit_10min_date.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Hit_10min_date.Location = New System.Drawing.Point(54, 38)
        Me.Hit_10min_date.Name = "Hit_10min_date"
        Me.Hit_10min_date.ReadOnly = True
        Me.Hit_10min_date.Size = New System.Drawing.Size(55, 18)
        Me.Hit_10min_date.TabIndex = 152
        Me.Hit_10min_date.TabStop = False
        Me.Hit_10min_date.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Hit_dbmax_value
        '
        Me.Hit_dbmax_value.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Hit_dbmax_value.Location = New System.Drawing.Point(155, 77)
        Me.Hit_dbmax_value.Name = "Hit_dbmax_value"
        Me.Hit_dbmax_value.ReadOnly = True
        Me.Hit_dbmax_value.Size = New System.Drawing.Size(43, 18)
        Me.Hit_dbmax_value.TabIndex = 151
        Me.Hit_dbmax_value.TabStop = False
        '
        'Hit_dbmin_date
        '
        Me.Hit_dbmin_date.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Hit_dbmin_date.Location = New System.Drawing.Point(54, 101)
        Me.Hit_dbmin_date.Name = "Hit_dbmin_date"
        Me.Hit_dbmin_date.ReadOnly = True
        Me.Hit_dbmin_date.Size = New System.Drawing.Size(46, 18)
        Me.Hit_dbmin_date.TabIndex = 150
        Me.Hit_dbmin_date.TabStop = False
        Me.Hit_dbmin_date.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Hit_10min_value
        '
        Me.Hit_10min_value.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Hit_10min_value.Location = New System.Drawing.Point(115, 46)
        Me.Hit_10min_value.Name = "Hit_10min_value"
        Me.Hit_10min_value.ReadOnly = True
        Me.Hit_10min_value.Size = New System.Drawing.Size(83, 18)
        Me.Hit_10min_value.TabIndex = 149
        Me.Hit_10min_value.TabStop = False
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(5, 103)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(51, 13)
        Me.Label6.TabIndex = 148
        Me.Label6.Text = "Min db ->"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(2, 78)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(54, 13)
        Me.Label5.TabIndex = 147
        Me.Label5.Text = "Max db ->"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(6, 48)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(50, 13)
        Me.Label4.TabIndex = 146
        Me.Label4.Text = "10 min ->"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(9, 15)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(45, 13)
        Me.Label3.TabIndex = 145
        Me.Label3.Text = "1 day ->"
        '
        'Hit_1day_date
        '
        Me.Hit_1day_date.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Hit_1day_date.Location = New System.Drawing.Point(54, 15)
        Me.Hit_1day_date.Name = "Hit_1day_date"
        Me.Hit_1day_date.ReadOnly = True
        Me.Hit_1day_date.Size = New System.Drawing.Size(55, 18)
        Me.Hit_1day_date.TabIndex = 143
        Me.Hit_1day_date.TabStop = False
        Me.Hit_1day_date.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Hit_1day_value
        '
        Me.Hit_1day_value.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Hit_1day_value.Location = New System.Drawing.Point(115, 15)
        Me.Hit_1day_value.Name = "Hit_1day_value"
        Me.Hit_1day_value.ReadOnly = True
        Me.Hit_1day_value.Size = New System.Drawing.Size(83, 18)
        Me.Hit_1day_value.TabIndex = 140
        Me.Hit_1day_value.TabStop = False
        '
        'Timer1
        '
        Me.Timer1.Interval = 1000
        '
        'TB_10m
        '
        Me.TB_10m.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.TB_10m.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TB_10m.Location = New System.Drawing.Point(687, 439)
        Me.TB_10m.Name = "TB_10m"
        Me.TB_10m.ReadOnly = True
        Me.TB_10m.Size = New System.Drawing.Size(43, 18)
        Me.TB_10m.TabIndex = 144
        Me.TB_10m.TabStop = False
        Me.TB_10m.Text = "00000000"
        Me.TB_10m.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TB_20m
        '
        Me.TB_20m.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.TB_20m.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TB_20m.Location = New System.Drawing.Point(687, 456)
        Me.TB_20m.Name = "TB_20m"
        Me.TB_20m.ReadOnly = True
        Me.TB_20m.Size = New System.Drawing.Size(43, 18)
        Me.TB_20m.TabIndex = 145
        Me.TB_20m.TabStop = False
        Me.TB_20m.Text = "00000000"
        Me.TB_20m.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TB_30m
        '
        Me.TB_30m.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.TB_30m.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TB_30m.Location = New System.Drawing.Point(687, 473)
        Me.TB_30m.Name = "TB_30m"
        Me.TB_30m.ReadOnly = True
        Me.TB_30m.Size = New System.Drawing.Size(43, 18)
        Me.TB_30m.TabIndex = 146
        Me.TB_30m.TabStop = False
        Me.TB_30m.Text = "00000000"
        Me.TB_30m.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TB_40m
        '
        Me.TB_40m.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.TB_40m.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TB_40m.Location = New System.Drawing.Point(687, 490)
        Me.TB_40m.Name = "TB_40m"
        Me.TB_40m.ReadOnly = True
        Me.TB_40m.Size = New System.Drawing.Size(43, 18)
        Me.TB_40m.TabIndex = 147
        Me.TB_40m.TabStop = False
        Me.TB_40m.Text = "00000000"
        Me.TB_40m.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TB_50m
        '
        Me.TB_50m.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.TB_50m.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TB_50m.Location = New System.Drawing.Point(687, 507)
        Me.TB_50m.Name = "TB_50m"
        Me.TB_50m.ReadOnly = True
        Me.TB_50m.Size = New System.Drawing.Size(43, 18)
        Me.TB_50m.TabIndex = 148
        Me.TB_50m.TabStop = False
        Me.TB_50m.Text = "00000000"
        Me.TB_50m.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TB_60m
        '
        Me.TB_60m.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.TB_60m.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TB_60m.Location = New System.Drawing.Point(687, 523)
        Me.TB_60m.Name = "TB_60m"
        Me.TB_60m.ReadOnly = True
        Me.TB_60m.Size = New System.Drawing.Size(43, 18)
        Me.TB_60m.TabIndex = 149
        Me.TB_60m.TabStop = False
        Me.TB_60m.Text = "00000000"
        Me.TB_60m.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label_10
        '
        Me.Label_10.AutoSize = True
        Me.Label_10.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_10.Location = New System.Drawing.Point(729, 442)
        Me.Label_10.Name = "Label_10"
        Me.Label_10.Size = New System.Drawing.Size(36, 13)
        Me.Label_10.TabIndex = 151
        Me.Label_10.Text = "-10 m."
        Me.Label_10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label_20
        '
        Me.Label_20.AutoSize = True
        Me.Label_20.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_20.Location = New System.Drawing.Point(729, 459)
        Me.Label_20.Name = "Label_20"
        Me.Label_20.Size = New System.Drawing.Size(36, 13)
        Me.Label_20.TabIndex = 152
        Me.Label_20.Text = "-20 m."
        Me.Label_20.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label_30
        '
        Me.Label_30.AutoSize = True
        Me.Label_30.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_30.Location = New System.Drawing.Point(729, 476)
        Me.Label_30.Name = "Label_30"
        Me.Label_30.Size = New System.Drawing.Size(36, 13)
        Me.Label_30.TabIndex = 153
        Me.Label_30.Text = "-30 m."
        Me.Label_30.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label_40
        '
        Me.Label_40.AutoSize = True
        Me.Label_40.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_40.Location = New System.Drawing.Point(729, 493)
        Me.Label_40.Name = "Label_40"
        Me.Label_40.Size = New System.Drawing.Size(36, 13)
        Me.Label_40.TabIndex = 154
        Me.Label_40.Text = "-40 m."
        Me.Label_40.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label_50
        '
        Me.Label_50.AutoSize = True
        Me.Label_50.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_50.Location = New System.Drawing.Point(729, 510)
        Me.Label_50.Name = "Label_50"
        Me.Label_50.Size = New System.Drawing.Size(36, 13)
        Me.Label_50.TabIndex = 155
        Me.Label_50.Text = "-50 m."
        Me.Label_50.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label_60
        '
        Me.Label_60.AutoSize = True
        Me.Label_60.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_60.Location = New System.Drawing.Point(729, 527)
        Me.Label_60.Name = "Label_60"
        Me.Label_60.Size = New System.Drawing.Size(36, 13)
        Me.Label_60.TabIndex = 156
        Me.Label_60.Text = "-60 m."
        Me.Label_60.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.Silver
        Me.GroupBox1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.GroupBox1.Controls.Add(Me.Button1)
        Me.GroupBox1.Controls.Add(Me.CheckBox1)
        Me.GroupBox1.Controls.Add(Me.Button2)
        Me.GroupBox1.Controls.Add(Me.CheckBox2)
        Me.GroupBox1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.GroupBox1.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.GroupBox1.Location = New System.Drawing.Point(2, 3)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(201, 62)
        Me.GroupBox1.TabIndex = 1
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Histogram Schedul"
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(127, 10)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(74, 23)
        Me.Button1.TabIndex = 152
        Me.Button1.Text = "Interval = 10"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'CheckBox1
        '
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.Location = New System.Drawing.Point(0, 14)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(131, 17)
        Me.CheckBox1.TabIndex = 157
        Me.CheckBox1.Text = "Schedul ON at startup"
        Me.CheckBox1.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button2.Location = New System.Drawing.Point(127, 34)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(74, 22)
        Me.Button2.TabIndex = 157
        Me.Button2.Text = "FTP now"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'CheckBox2
        '
        Me.CheckBox2.AutoSize = True
        Me.CheckBox2.Location = New System.Drawing.Point(0, 37)
        Me.CheckBox2.Name = "CheckBox2"
        Me.CheckBox2.Size = New System.Drawing.Size(132, 17)
        Me.CheckBox2.TabIndex = 158
        Me.CheckBox2.Text = "Schedul FTP ON/OFF"
        Me.CheckBox2.UseVisualStyleBackColor = True
        '
        'Button3
        '
        Me.Button3.Enabled = False
        Me.Button3.Location = New System.Drawing.Point(122, 155)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(81, 22)
        Me.Button3.TabIndex = 154
        Me.Button3.Text = "Save Settings"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'Button4
        '
        Me.Button4.Location = New System.Drawing.Point(2, 155)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(107, 22)
        Me.Button4.TabIndex = 153
        Me.Button4.Text = "Schedul START"
        Me.Button4.UseVisualStyleBackColor = True
        '
        'Timer_AL_10min
        '
        Me.Timer_AL_10min.Interval = 250
        '
        'OpenFileDialog
        '
        Me.OpenFileDialog.CheckFileExists = False
        '
        'Danger_value
        '
        Me.Danger_value.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.Danger_value.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Danger_value.Location = New System.Drawing.Point(687, 647)
        Me.Danger_value.Name = "Danger_value"
        Me.Danger_value.ReadOnly = True
        Me.Danger_value.Size = New System.Drawing.Size(35, 18)
        Me.Danger_value.TabIndex = 157
        Me.Danger_value.TabStop = False
        Me.Danger_value.Text = "0"
        Me.Danger_value.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label_danger
        '
        Me.Label_danger.AutoSize = True
        Me.Label_danger.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_danger.Location = New System.Drawing.Point(720, 650)
        Me.Label_danger.Name = "Label_danger"
        Me.Label_danger.Size = New System.Drawing.Size(51, 13)
        Me.Label_danger.TabIndex = 158
        Me.Label_danger.Text = "%Danger"
        Me.Label_danger.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'db_max_precis
        '
        Me.db_max_precis.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.db_max_precis.Location = New System.Drawing.Point(620, 615)
        Me.db_max_precis.Name = "db_max_precis"
        Me.db_max_precis.ReadOnly = True
        Me.db_max_precis.Size = New System.Drawing.Size(50, 18)
        Me.db_max_precis.TabIndex = 159
        Me.db_max_precis.TabStop = False
        Me.db_max_precis.Text = "xx:xx:xx"
        Me.db_max_precis.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'db_min_precis
        '
        Me.db_min_precis.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.db_min_precis.Location = New System.Drawing.Point(620, 634)
        Me.db_min_precis.Name = "db_min_precis"
        Me.db_min_precis.ReadOnly = True
        Me.db_min_precis.Size = New System.Drawing.Size(50, 18)
        Me.db_min_precis.TabIndex = 160
        Me.db_min_precis.TabStop = False
        Me.db_min_precis.Text = "xx:xx:xx"
        Me.db_min_precis.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Timer_AL_quantity
        '
        Me.Timer_AL_quantity.Interval = 250
        '
        'Timer_AL_danger
        '
        Me.Timer_AL_danger.Interval = 250
        '
        'TB_120m
        '
        Me.TB_120m.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.TB_120m.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TB_120m.Location = New System.Drawing.Point(687, 625)
        Me.TB_120m.Name = "TB_120m"
        Me.TB_120m.ReadOnly = True
        Me.TB_120m.Size = New System.Drawing.Size(43, 18)
        Me.TB_120m.TabIndex = 166
        Me.TB_120m.TabStop = False
        Me.TB_120m.Text = "00000000"
        Me.TB_120m.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TB_70m
        '
        Me.TB_70m.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.TB_70m.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TB_70m.Location = New System.Drawing.Point(687, 540)
        Me.TB_70m.Name = "TB_70m"
        Me.TB_70m.ReadOnly = True
        Me.TB_70m.Size = New System.Drawing.Size(43, 18)
        Me.TB_70m.TabIndex = 161
        Me.TB_70m.TabStop = False
        Me.TB_70m.Text = "00000000"
        Me.TB_70m.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TB_110m
        '
        Me.TB_110m.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.TB_110m.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TB_110m.Location = New System.Drawing.Point(687, 608)
        Me.TB_110m.Name = "TB_110m"
        Me.TB_110m.ReadOnly = True
        Me.TB_110m.Size = New System.Drawing.Size(43, 18)
        Me.TB_110m.TabIndex = 165
        Me.TB_110m.TabStop = False
        Me.TB_110m.Text = "00000000"
        Me.TB_110m.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TB_100m
        '
        Me.TB_100m.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.TB_100m.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TB_100m.Location = New System.Drawing.Point(687, 591)
        Me.TB_100m.Name = "TB_100m"
        Me.TB_100m.ReadOnly = True
        Me.TB_100m.Size = New System.Drawing.Size(43, 18)
        Me.TB_100m.TabIndex = 164
        Me.TB_100m.TabStop = False
        Me.TB_100m.Text = "00000000"
        Me.TB_100m.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TB_90m
        '
        Me.TB_90m.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.TB_90m.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TB_90m.Location = New System.Drawing.Point(687, 574)
        Me.TB_90m.Name = "TB_90m"
        Me.TB_90m.ReadOnly = True
        Me.TB_90m.Size = New System.Drawing.Size(43, 18)
        Me.TB_90m.TabIndex = 163
        Me.TB_90m.TabStop = False
        Me.TB_90m.Text = "00000000"
        Me.TB_90m.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TB_80m
        '
        Me.TB_80m.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.TB_80m.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TB_80m.Location = New System.Drawing.Point(687, 557)
        Me.TB_80m.Name = "TB_80m"
        Me.TB_80m.ReadOnly = True
        Me.TB_80m.Size = New System.Drawing.Size(43, 18)
        Me.TB_80m.TabIndex = 162
        Me.TB_80m.TabStop = False
        Me.TB_80m.Text = "00000000"
        Me.TB_80m.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label_70
        '
        Me.Label_70.AutoSize = True
        Me.Label_70.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_70.Location = New System.Drawing.Point(729, 543)
        Me.Label_70.Name = "Label_70"
        Me.Label_70.Size = New System.Drawing.Size(36, 13)
        Me.Label_70.TabIndex = 167
        Me.Label_70.Text = "-70 m."
        Me.Label_70.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label_80
        '
        Me.Label_80.AutoSize = True
        Me.Label_80.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_80.Location = New System.Drawing.Point(729, 560)
        Me.Label_80.Name = "Label_80"
        Me.Label_80.Size = New System.Drawing.Size(36, 13)
        Me.Label_80.TabIndex = 168
        Me.Label_80.Text = "-80 m."
        Me.Label_80.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label_90
        '
        Me.Label_90.AutoSize = True
        Me.Label_90.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_90.Location = New System.Drawing.Point(729, 577)
        Me.Label_90.Name = "Label_90"
        Me.Label_90.Size = New System.Drawing.Size(36, 13)
        Me.Label_90.TabIndex = 169
        Me.Label_90.Text = "-90 m."
        Me.Label_90.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label_100
        '
        Me.Label_100.AutoSize = True
        Me.Label_100.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_100.Location = New System.Drawing.Point(729, 594)
        Me.Label_100.Name = "Label_100"
        Me.Label_100.Size = New System.Drawing.Size(42, 13)
        Me.Label_100.TabIndex = 170
        Me.Label_100.Text = "-100 m."
        Me.Label_100.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label_110
        '
        Me.Label_110.AutoSize = True
        Me.Label_110.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_110.Location = New System.Drawing.Point(729, 611)
        Me.Label_110.Name = "Label_110"
        Me.Label_110.Size = New System.Drawing.Size(42, 13)
        Me.Label_110.TabIndex = 171
        Me.Label_110.Text = "-110 m."
        Me.Label_110.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label_120
        '
        Me.Label_120.AutoSize = True
        Me.Label_120.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_120.Location = New System.Drawing.Point(729, 628)
        Me.Label_120.Name = "Label_120"
        Me.Label_120.Size = New System.Drawing.Size(42, 13)
        Me.Label_120.TabIndex = 172
        Me.Label_120.Text = "-120 m."
        Me.Label_120.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txt_version1
        '
        Me.txt_version1.AutoSize = True
        Me.txt_version1.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_version1.Location = New System.Drawing.Point(551, 669)
        Me.txt_version1.Name = "txt_version1"
        Me.txt_version1.Size = New System.Drawing.Size(147, 13)
        Me.txt_version1.TabIndex = 173
        Me.txt_version1.Text = "Edited By Alex Sample"
        '
        'txt_version2
        '
        Me.txt_version2.AutoSize = True
        Me.txt_version2.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_version2.Location = New System.Drawing.Point(551, 680)
        Me.txt_version2.Name = "txt_version2"
        Me.txt_version2.Size = New System.Drawing.Size(51, 13)
        Me.txt_version2.TabIndex = 174
        Me.txt_version2.Text = "Version ="
        '
        'Txt_ip_status
        '
        Me.Txt_ip_status.AutoSize = True
        Me.Txt_ip_status.BackColor = System.Drawing.Color.Black
        Me.Txt_ip_status.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_ip_status.ForeColor = System.Drawing.Color.RoyalBlue
        Me.Txt_ip_status.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.Txt_ip_status.Location = New System.Drawing.Point(0, 556)
        Me.Txt_ip_status.MaximumSize = New System.Drawing.Size(520, 13)
        Me.Txt_ip_status.Name = "Txt_ip_status"
        Me.Txt_ip_status.Size = New System.Drawing.Size(30, 13)
        Me.Txt_ip_status.TabIndex = 178
        Me.Txt_ip_status.Text = "Text"
        Me.Txt_ip_status.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Histogram
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(769, 695)
        Me.Controls.Add(Me.Txt_ip_status)
        Me.Controls.Add(Me.Picture)
        Me.Controls.Add(Me.txt_version1)
        Me.Controls.Add(Me.TB_120m)
        Me.Controls.Add(Me.TB_70m)
        Me.Controls.Add(Me.TB_110m)
        Me.Controls.Add(Me.TB_100m)
        Me.Controls.Add(Me.TB_90m)
        Me.Controls.Add(Me.TB_80m)
        Me.Controls.Add(Me.Label_70)
        Me.Controls.Add(Me.Label_80)
        Me.Controls.Add(Me.Label_90)
        Me.Controls.Add(Me.Label_100)
        Me.Controls.Add(Me.Label_110)
        Me.Controls.Add(Me.Label_120)
        Me.Controls.Add(Me.db_min_precis)
        Me.Controls.Add(Me.Danger_value)
        Me.Controls.Add(Me.db_max_precis)
        Me.Controls.Add(Me.TB_60m)
        Me.Controls.Add(Me.Label_danger)
        Me.Controls.Add(Me.TB_10m)
        Me.Controls.Add(Me.TB_50m)
        Me.Controls.Add(Me.TB_40m)
        Me.Controls.Add(Me.TB_30m)
        Me.Controls.Add(Me.TB_20m)
        Me.Controls.Add(Me.Box_hit_scores)
        Me.Controls.Add(Me.bt_exit)
        Me.Controls.Add(Me.Box_3H_yesterday)
        Me.Controls.Add(Me.Box_120_Days)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.v_dbMinL)
        Me.Controls.Add(Me.db_average)
        Me.Controls.Add(Me.v_dbMinH)
        Me.Controls.Add(Me.v_dbMaxH)
        Me.Controls.Add(Me.db_max)
        Me.Controls.Add(Me.v_dbMaxL)
        Me.Controls.Add(Me.v_maxima)
        Me.Controls.Add(Me.v_minima)
        Me.Controls.Add(Me.db_min)
        Me.Controls.Add(Me.Label_minima)
        Me.Controls.Add(Me.v_today)
        Me.Controls.Add(Me.AM_PM)
        Me.Controls.Add(Me.V0950)
        Me.Controls.Add(Me.str_db)
        Me.Controls.Add(Me.V1100)
        Me.Controls.Add(Me.V1110)
        Me.Controls.Add(Me.V1150)
        Me.Controls.Add(Me.V0940)
        Me.Controls.Add(Me.V1140)
        Me.Controls.Add(Me.V1130)
        Me.Controls.Add(Me.V1120)
        Me.Controls.Add(Me.V1050)
        Me.Controls.Add(Me.V1040)
        Me.Controls.Add(Me.LabelC11)
        Me.Controls.Add(Me.LabelC10)
        Me.Controls.Add(Me.V1030)
        Me.Controls.Add(Me.V1020)
        Me.Controls.Add(Me.V1000)
        Me.Controls.Add(Me.V1010)
        Me.Controls.Add(Me.V0930)
        Me.Controls.Add(Me.V0920)
        Me.Controls.Add(Me.LabelC9)
        Me.Controls.Add(Me.V0900)
        Me.Controls.Add(Me.V0910)
        Me.Controls.Add(Me.V0850)
        Me.Controls.Add(Me.V0840)
        Me.Controls.Add(Me.V0830)
        Me.Controls.Add(Me.LabelC8)
        Me.Controls.Add(Me.V0820)
        Me.Controls.Add(Me.V0800)
        Me.Controls.Add(Me.V0810)
        Me.Controls.Add(Me.V0750)
        Me.Controls.Add(Me.LabelC7)
        Me.Controls.Add(Me.V0740)
        Me.Controls.Add(Me.V0730)
        Me.Controls.Add(Me.V0720)
        Me.Controls.Add(Me.V0700)
        Me.Controls.Add(Me.V0710)
        Me.Controls.Add(Me.V0650)
        Me.Controls.Add(Me.LabelC6)
        Me.Controls.Add(Me.V0640)
        Me.Controls.Add(Me.V0630)
        Me.Controls.Add(Me.V0620)
        Me.Controls.Add(Me.V0600)
        Me.Controls.Add(Me.V0610)
        Me.Controls.Add(Me.V0550)
        Me.Controls.Add(Me.LabelC5)
        Me.Controls.Add(Me.V0540)
        Me.Controls.Add(Me.V0530)
        Me.Controls.Add(Me.V0520)
        Me.Controls.Add(Me.V0500)
        Me.Controls.Add(Me.V0510)
        Me.Controls.Add(Me.V0410)
        Me.Controls.Add(Me.V0450)
        Me.Controls.Add(Me.V0440)
        Me.Controls.Add(Me.V0430)
        Me.Controls.Add(Me.V0420)
        Me.Controls.Add(Me.V0400)
        Me.Controls.Add(Me.V0310)
        Me.Controls.Add(Me.LabelC4)
        Me.Controls.Add(Me.V0350)
        Me.Controls.Add(Me.V0340)
        Me.Controls.Add(Me.V0330)
        Me.Controls.Add(Me.V0320)
        Me.Controls.Add(Me.V0300)
        Me.Controls.Add(Me.LabelC3)
        Me.Controls.Add(Me.V0210)
        Me.Controls.Add(Me.V0250)
        Me.Controls.Add(Me.V0240)
        Me.Controls.Add(Me.V0230)
        Me.Controls.Add(Me.V0220)
        Me.Controls.Add(Me.V0200)
        Me.Controls.Add(Me.V0110)
        Me.Controls.Add(Me.LabelC2)
        Me.Controls.Add(Me.V0150)
        Me.Controls.Add(Me.V0140)
        Me.Controls.Add(Me.V0130)
        Me.Controls.Add(Me.V0120)
        Me.Controls.Add(Me.V0100)
        Me.Controls.Add(Me.LabelC1)
        Me.Controls.Add(Me.V0010)
        Me.Controls.Add(Me.V0050)
        Me.Controls.Add(Me.V0040)
        Me.Controls.Add(Me.V0030)
        Me.Controls.Add(Me.V0020)
        Me.Controls.Add(Me.LabelL50)
        Me.Controls.Add(Me.LabelL40)
        Me.Controls.Add(Me.V0000)
        Me.Controls.Add(Me.LabelL30)
        Me.Controls.Add(Me.LabelL20)
        Me.Controls.Add(Me.LabelL10)
        Me.Controls.Add(Me.LabelL00)
        Me.Controls.Add(Me.LabelC0)
        Me.Controls.Add(Me.Label_dbMinL)
        Me.Controls.Add(Me.label_today)
        Me.Controls.Add(Me.Label_maxima)
        Me.Controls.Add(Me.Label_dbMaxH)
        Me.Controls.Add(Me.Label_dbMaxL)
        Me.Controls.Add(Me.Label_dbMinH)
        Me.Controls.Add(Me.Label_10)
        Me.Controls.Add(Me.Label_20)
        Me.Controls.Add(Me.Label_30)
        Me.Controls.Add(Me.Label_40)
        Me.Controls.Add(Me.Label_50)
        Me.Controls.Add(Me.Label_60)
        Me.Controls.Add(Me.txt_version2)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(124, 5)
        Me.Name = "Histogram"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Histogram for LR"
        GB_Spectrum.ResumeLayout(False)
        GB_Spectrum.PerformLayout()
        GroupBox2.ResumeLayout(False)
        GroupBox2.PerformLayout()
        CType(Me.Alarm4_value, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Alarm3_value, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Alarm2_value, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Alarm1_value, System.ComponentModel.ISupportInitialize).EndInit()
        GroupBox3.ResumeLayout(False)
        GroupBox3.PerformLayout()
        CType(Me.danger4_value, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.danger3_value, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.danger2_value, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.danger1_value, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Picture, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage3.PerformLayout()
        Me.Group_your_path.ResumeLayout(False)
        Me.Group_your_location.ResumeLayout(False)
        Me.Group_your_location.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.GB_Archive_FTP.ResumeLayout(False)
        Me.GB_Archive_FTP.PerformLayout()
        Me.GB_Histogram.ResumeLayout(False)
        Me.GB_Histogram.PerformLayout()
        Me.TabPage4.ResumeLayout(False)
        Me.TabPage4.PerformLayout()
        Me.TabPage5.ResumeLayout(False)
        Me.TabPage5.PerformLayout()
        CType(Me.UpDown_120days, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Box_120_Days.ResumeLayout(False)
        Me.Box_120_Days.PerformLayout()
        Me.Box_3H_yesterday.ResumeLayout(False)
        Me.Box_3H_yesterday.PerformLayout()
        CType(Me.UpDown_3H_yesterday, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Box_hit_scores.ResumeLayout(False)
        Me.Box_hit_scores.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
#End Region

End Class
