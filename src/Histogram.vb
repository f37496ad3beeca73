' Declares the controls, form-level state and native Win32 entry points of the Histogram form. The
' controls are a grid of text boxes under column and row labels, threshold inputs paired with
' enable check boxes, two WinForms timers, and option check boxes and buttons. Unsized Double and
' String arrays and scalar fields hold state that stays Nothing or zero until assigned. The
' WinINet calls must run in order: InternetOpen for a session, InternetOpenUrl on that session,
' InternetReadFile until it reports zero bytes, then InternetCloseHandle on the URL handle and
' then on the session.
Imports System.Drawing.Imaging
Imports System.Math
Imports System.Threading
Imports System.Net.Sockets
Imports System.Text
Imports System.Net.Dns
Imports System.Threading.Thread
Imports System.ComponentModel
Imports System.Runtime.InteropServices
Imports System.Drawing.Drawing2D
Imports System.DateTime
Imports Microsoft.Win32

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Histogram
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents Picture As System.Windows.Forms.PictureBox
    Friend WithEvents LabelC0 As System.Windows.Forms.Label
    Friend WithEvents LabelL00 As System.Windows.Forms.Label
    Friend WithEvents LabelL10 As System.Windows.Forms.Label
    Friend WithEvents LabelL20 As System.Windows.Forms.Label
    Friend WithEvents LabelL30 As System.Windows.Forms.Label
    Friend WithEvents LabelL40 As System.Windows.Forms.Label
    Friend WithEvents LabelL50 As System.Windows.Forms.Label
    ''' <summary>
    ''' Text boxes are named V plus a two-digit group and a two-digit row. Group 00 declares only
    ''' rows 30 to 50, while groups 01 to 10 each declare rows 00 to 50, which matches the six
    ''' LabelL row labels.
    ''' </summary>
    Friend WithEvents V0030 As System.Windows.Forms.TextBox
    Friend WithEvents V0040 As System.Windows.Forms.TextBox
    Friend WithEvents V0050 As System.Windows.Forms.TextBox
    Friend WithEvents V0150 As System.Windows.Forms.TextBox
    Friend WithEvents V0140 As System.Windows.Forms.TextBox
    Friend WithEvents V0130 As System.Windows.Forms.TextBox
    Friend WithEvents V0120 As System.Windows.Forms.TextBox
    Friend WithEvents V0110 As System.Windows.Forms.TextBox
    Friend WithEvents V0100 As System.Windows.Forms.TextBox
    Friend WithEvents LabelC1 As System.Windows.Forms.Label
    Friend WithEvents V0250 As System.Windows.Forms.TextBox
    Friend WithEvents V0240 As System.Windows.Forms.TextBox
    Friend WithEvents V0230 As System.Windows.Forms.TextBox
    Friend WithEvents V0220 As System.Windows.Forms.TextBox
    Friend WithEvents V0210 As System.Windows.Forms.TextBox
    Friend WithEvents V0200 As System.Windows.Forms.TextBox
    Friend WithEvents LabelC2 As System.Windows.Forms.Label
    Friend WithEvents V0350 As System.Windows.Forms.TextBox
    Friend WithEvents V0340 As System.Windows.Forms.TextBox
    Friend WithEvents V0330 As System.Windows.Forms.TextBox
    Friend WithEvents V0320 As System.Windows.Forms.TextBox
    Friend WithEvents V0310 As System.Windows.Forms.TextBox
    Friend WithEvents V0300 As System.Windows.Forms.TextBox
    Friend WithEvents LabelC3 As System.Windows.Forms.Label
    Friend WithEvents V0450 As System.Windows.Forms.TextBox
    Friend WithEvents V0440 As System.Windows.Forms.TextBox
    Friend WithEvents V0430 As System.Windows.Forms.TextBox
    Friend WithEvents V0420 As System.Windows.Forms.TextBox
    Friend WithEvents V0410 As System.Windows.Forms.TextBox
    Friend WithEvents V0400 As System.Windows.Forms.TextBox
    Friend WithEvents LabelC4 As System.Windows.Forms.Label
    Friend WithEvents V0550 As System.Windows.Forms.TextBox
    Friend WithEvents V0540 As System.Windows.Forms.TextBox
    Friend WithEvents V0530 As System.Windows.Forms.TextBox
    Friend WithEvents V0520 As System.Windows.Forms.TextBox
    Friend WithEvents V0510 As System.Windows.Forms.TextBox
    Friend WithEvents V0500 As System.Windows.Forms.TextBox
    Friend WithEvents LabelC5 As System.Windows.Forms.Label
    Friend WithEvents V0650 As System.Windows.Forms.TextBox
    Friend WithEvents V0640 As System.Windows.Forms.TextBox
    Friend WithEvents V0630 As System.Windows.Forms.TextBox
    Friend WithEvents V0620 As System.Windows.Forms.TextBox
    Friend WithEvents V0610 As System.Windows.Forms.TextBox
    Friend WithEvents V0600 As System.Windows.Forms.TextBox
    Friend WithEvents LabelC6 As System.Windows.Forms.Label
    Friend WithEvents V0750 As System.Windows.Forms.TextBox
    Friend WithEvents V0740 As System.Windows.Forms.TextBox
    Friend WithEvents V0730 As System.Windows.Forms.TextBox
    Friend WithEvents V0720 As System.Windows.Forms.TextBox
    Friend WithEvents V0710 As System.Windows.Forms.TextBox
    Friend WithEvents V0700 As System.Windows.Forms.TextBox
    Friend WithEvents LabelC7 As System.Windows.Forms.Label
    Friend WithEvents V0850 As System.Windows.Forms.TextBox
    Friend WithEvents V0840 As System.Windows.Forms.TextBox
    Friend WithEvents V0830 As System.Windows.Forms.TextBox
    Friend WithEvents V0820 As System.Windows.Forms.TextBox
    Friend WithEvents V0810 As System.Windows.Forms.TextBox
    Friend WithEvents V0800 As System.Windows.Forms.TextBox
    Friend WithEvents LabelC8 As System.Windows.Forms.Label
    Friend WithEvents V0950 As System.Windows.Forms.TextBox
    Friend WithEvents V0940 As System.Windows.Forms.TextBox
    Friend WithEvents V0930 As System.Windows.Forms.TextBox
    Friend WithEvents V0920 As System.Windows.Forms.TextBox
    Friend WithEvents V0910 As System.Windows.Forms.TextBox
    Friend WithEvents V0900 As System.Windows.Forms.TextBox
    Friend WithEvents LabelC9 As System.Windows.Forms.Label
    Friend WithEvents V1050 As System.Windows.Forms.TextBox
    Friend WithEvents V1040 As System.Windows.Forms.TextBox
    Friend WithEvents V1030 As System.Windows.Forms.TextBox
    Friend WithEvents V1020 As System.Windows.Forms.TextBox
    Friend WithEvents V1010 As System.Windows.Forms.TextBox
    Friend WithEvents V1000 As System.Windows.Forms.TextBox
    ''' <summary>
    ''' A NumericUpDown Value is a Decimal, so it needs a conversion before it is compared with the
    ''' Double arrays below.
    ''' </summary>
    Friend WithEvents Alarm2_value As System.Windows.Forms.NumericUpDown
    Friend WithEvents IP_ftp As System.Windows.Forms.CheckBox
    Friend WithEvents IP_log As System.Windows.Forms.CheckBox
    Friend WithEvents IP_checkHours As System.Windows.Forms.CheckBox
    Friend WithEvents IP_histogram As System.Windows.Forms.CheckBox
    Friend WithEvents FTP_IP_now As System.Windows.Forms.Button
    Friend WithEvents bt_IP_retrive As System.Windows.Forms.Button
    Friend WithEvents OpenFileDialog As System.Windows.Forms.OpenFileDialog
    ''' <summary>
    ''' Four NumericUpDown thresholds, each paired by number with a danger*_enable check box
    ''' declared just after.
    ''' </summary>
    Friend WithEvents danger4_value As System.Windows.Forms.NumericUpDown
    Friend WithEvents danger3_value As System.Windows.Forms.NumericUpDown
    Friend WithEvents danger2_value As System.Windows.Forms.NumericUpDown
    Friend WithEvents danger1_value As System.Windows.Forms.NumericUpDown
    Friend WithEvents danger2_enable As System.Windows.Forms.CheckBox
    Friend WithEvents danger4_enable As System.Windows.Forms.CheckBox
    Friend WithEvents danger3_enable As System.Windows.Forms.CheckBox
    Friend WithEvents danger1_enable As System.Windows.Forms.CheckBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Danger_value As System.Windows.Forms.TextBox
    Friend WithEvents Label_danger As System.Windows.Forms.Label
    Friend WithEvents db_max_precis As System.Windows.Forms.TextBox
    Friend WithEvents db_min_precis As System.Windows.Forms.TextBox
    Friend WithEvents Alarm_10min0_reboot As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' Both are System.Windows.Forms timers, so their Tick handlers run on the UI thread and may
    ''' touch these controls directly, but a long handler stalls the form.
    ''' </summary>
    Friend WithEvents Timer_AL_quantity As System.Windows.Forms.Timer
    Friend WithEvents Timer_AL_danger As System.Windows.Forms.Timer
    ''' <summary>
    ''' Six text boxes, each paired by its number with one of the six Label_ controls that follow.
    ''' </summary>
    Friend WithEvents TB_120m As System.Windows.Forms.TextBox
    Friend WithEvents TB_70m As System.Windows.Forms.TextBox
    Friend WithEvents TB_110m As System.Windows.Forms.TextBox
    Friend WithEvents TB_100m As System.Windows.Forms.TextBox
    Friend WithEvents TB_90m As System.Windows.Forms.TextBox
    Friend WithEvents TB_80m As System.Windows.Forms.TextBox
    Friend WithEvents Label_70 As System.Windows.Forms.Label
    Friend WithEvents Label_80 As System.Windows.Forms.Label
    Friend WithEvents Label_90 As System.Windows.Forms.Label
    Friend WithEvents Label_100 As System.Windows.Forms.Label
    Friend WithEvents Label_110 As System.Windows.Forms.Label
    Friend WithEvents Label_120 As System.Windows.Forms.Label
    Friend WithEvents Alarm_batch As System.Windows.Forms.CheckBox
    Friend WithEvents Alarm_test As System.Windows.Forms.Button
    Friend WithEvents IP_Mail As System.Windows.Forms.CheckBox
    Friend WithEvents Keyboard_Bl As System.Windows.Forms.CheckBox
    Friend WithEvents txt_version1 As System.Windows.Forms.Label
    Friend WithEvents txt_version2 As System.Windows.Forms.Label
    Friend WithEvents IP_Update_DynDns As System.Windows.Forms.CheckBox
    Friend WithEvents Txt_ip_status As System.Windows.Forms.Label

    ''' <summary>
    ''' These arrays are declared without bounds, so they are Nothing until a ReDim or an
    ''' assignment. Any index into them before that throws a NullReferenceException.
    ''' </summary>
    Dim histo(), histo_db_av(), histo_db_max(), histo_db_min() As Double
    Dim suite_db_av(), suite_db_max(), suite_db_min(), suite() As Double
    Dim heure() As String
    Dim hit_10min, hit_1_day, hit_dbmax, hit_dbmin As String
    Dim hit_update As Integer
    ''' <summary>
    ''' Each counter array is unsized, and parallel arrays must be given matching bounds before they
    ''' are indexed together.
    ''' </summary>
    Dim nb_hit_strike_120day() As Double
    Dim nb_hit_10min_120day(), nb_hit_dbmax_120day(), nb_hit_dbmin_120day() As String
    Dim nb_strike_yesterday() As Double
    Dim maximum_120days_value_display() As String
    Dim version, path_data, path_histo, path_archive, machine_name As String
    Dim alarme_value_controle As Boolean
    Dim calendrier As Date
    Dim maintenant As Date
    Dim IP_Check_min30 As String
    Dim IP_Check_min60 As String
    Dim hh As Integer
    Dim mm As Integer
    Dim Display_120day As Integer
    Dim ftp_build As Integer

    ''' <summary>
    ''' Returns the pixel colour as a COLORREF in 0x00BBGGRR order, so pure red comes back as 255
    ''' (&amp;HFF). A point outside the clip region returns CLR_INVALID, which is -1 in this
    ''' Integer. The hdc must be a live device context, such as one from Graphics.GetHdc, and must
    ''' be released afterwards.
    ''' </summary>
    Declare Function GetPixel Lib "gdi32" (ByVal hdc As IntPtr, ByVal x As Integer, ByVal y As Integer) As Integer
    ''' <summary>
    ''' cchBuffer is counted in UTF-16 characters and must not exceed the StringBuilder's capacity.
    ''' The result is the length copied, without the terminator. If the buffer is too small, it is
    ''' the size needed including the terminator, and 0 means failure.
    ''' </summary>
    Declare Unicode Function GetShortPathName Lib "kernel32.dll" Alias "GetShortPathNameW" (ByVal lpszLongPath As String, ByVal lpszShortPath As System.Text.StringBuilder, ByVal cchBuffer As Int32) As Int32
    Dim H_sunset As Double
    Dim H_sunrise As Double

    Dim picture8 As Bitmap
    Dim picture5 As Bitmap
    Dim picture9 As Bitmap


    Dim g As Graphics

    Dim custom_palet As Bitmap

    ''' <summary>
    ''' Declared As Object, so any member access on MyCulture is late-bound and needs Option Strict
    ''' Off.
    ''' </summary>
    Dim MyCulture As Object, CultureDate As String

    ''' <summary>
    ''' Standard virtual-key codes: Num Lock 144, Scroll Lock 145, Caps Lock 20 and Print Screen 44.
    ''' KEYEVENTF_EXTENDEDKEY and KEYEVENTF_KEYUP are bit flags, so combining them gives 3.
    ''' </summary>
    Const VK_NUMLOCK As Short = &H90S
    Const VK_SCROLL As Short = &H91S
    Const VK_CAPITAL As Short = &H14S
    Const KEYEVENTF_EXTENDEDKEY As Short = &H1S
    Const KEYEVENTF_KEYUP As Short = &H2S
    Const VK_SNAPSHOT As Short = 44
    ''' <summary>
    ''' Synthesizes one key event. A full press needs two calls, first without KEYEVENTF_KEYUP and
    ''' then with it, or the key stays logically down.
    ''' </summary>
    Private Declare Sub keybd_event Lib "user32.dll" ( _
       ByVal bVk As Byte, _
       ByVal bScan As Byte, _
       ByVal dwFlags As Integer, _
       ByVal dwExtraInfo As Integer)

    ''' <summary>
    ''' The low bit of the result is the toggle state, so GetKeyState(VK_NUMLOCK) And 1 equals 1
    ''' when Num Lock is on. The high bit marks a key held down, which makes the Short negative.
    ''' </summary>
    Private Declare Function GetKeyState Lib "user32.dll" _
             (ByVal iVirtualKey As Integer) As Short

    ''' <summary>
    ''' Suited to InternetOpen's sAgent parameter, which WinINet sends as the User-Agent header.
    ''' </summary>
    Const scUserAgent As String = "API-Guide test program"

    ''' <summary>
    ''' Access types for InternetOpen. With 1 the session connects directly, and with 3 it uses
    ''' sProxyName as the proxy.
    ''' </summary>
    Private Const INTERNET_OPEN_TYPE_DIRECT As Short = 1
    Private Const INTERNET_OPEN_TYPE_PROXY As Short = 3

    ' by default IE caches web pages.  Force a re-load from the web.
    Private Const INTERNET_FLAG_RELOAD As Integer = &H80000000


    ''' <summary>
    ''' Returns a session handle, or 0 on failure. Every nonzero handle must later go to
    ''' InternetCloseHandle exactly once. The Declare has no Unicode or Auto, so Strings are passed
    ''' as ANSI text, matching the A entry point. The text passed in is marked LPStr: a VB Declare
    ''' otherwise passes a ByVal String by reference so that the DLL may write into it, and Mono
    ''' cannot pass vbNullString that way.
    ''' </summary>
    Private Declare Function InternetOpen Lib "wininet" Alias "InternetOpenA" ( _
       <MarshalAs(UnmanagedType.LPStr)> ByVal sAgent As String, _
       ByVal lAccessType As Integer, _
       <MarshalAs(UnmanagedType.LPStr)> ByVal sProxyName As String, <MarshalAs(UnmanagedType.LPStr)> ByVal sProxyBypass As String, _
       ByVal lFlags As Integer) As Integer
    ''' <summary>
    ''' Closes one WinINet handle and returns nonzero on success. Close the URL handle first and the
    ''' session handle last, once each.
    ''' </summary>
    Private Declare Function InternetCloseHandle Lib "wininet" (ByVal hInet As Integer) As Short
    ''' <summary>
    ''' Because sBuffer is a ByVal String without MarshalAs, the DLL writes into it. The string must
    ''' therefore be pre-sized, for example with Space(n), and lNumBytesToRead must be no larger
    ''' than n. A nonzero return with lNumberOfBytesRead = 0 marks the end of the data, so reads
    ''' should loop until then.
    ''' </summary>
    Private Declare Function InternetReadFile Lib "wininet" (ByVal hFile As Integer, ByVal sBuffer As String, ByVal lNumBytesToRead As Integer, ByRef lNumberOfBytesRead As Integer) As Short
    ''' <summary>
    ''' Returns a URL handle, or 0 on failure. lpszHeaders may be Nothing with dwHeadersLength 0.
    ''' Passing INTERNET_FLAG_RELOAD in dwFlags skips the cache.
    ''' </summary>
    Private Declare Function InternetOpenUrl Lib "wininet" Alias "InternetOpenUrlA" ( _
       ByVal hInternetSession As Integer, _
       <MarshalAs(UnmanagedType.LPStr)> ByVal lpszUrl As String, <MarshalAs(UnmanagedType.LPStr)> ByVal lpszHeaders As String, _
       ByVal dwHeadersLength As Integer, ByVal dwFlags As Integer, _
       ByVal dwContext As Integer) As Integer

    ''' <summary>
    ''' A plain HTTP address of the form InternetOpenUrl accepts directly. Because it is a Const,
    ''' changing it means rebuilding.
    ''' </summary>
    Const sURL As String = "http://checkip.dyndns.org/"


End Class
