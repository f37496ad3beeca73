Partial Public Class Histogram
    Inherits System.Windows.Forms.Form

    'Common

    'Local variables

    Private Sub save_picture_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles save_picture.Click

        save_picture_action()

    End Sub

    Public Sub save_picture_action()

        If Save_Archive.Checked Then
            If Save_Archive_year.Checked = True Then
                ' Mid is 1-based; names shorter than 8 characters give fewer characters without
                ' error.
                picture8.Save(path_archive & IO.Path.DirectorySeparatorChar & Mid(File_name.Text, 1, 8) & "_his.png", System.Drawing.Imaging.ImageFormat.Png)
            Else
                picture8.Save(path_archive & IO.Path.DirectorySeparatorChar & Mid(File_name.Text, 5, 4) & "_his.png", System.Drawing.Imaging.ImageFormat.Png)
            End If
        End If
        'Save picture for screen saver
        picture8.Save("picture8.png", System.Drawing.Imaging.ImageFormat.Png)

        save_picture.Enabled = False

    End Sub

    ''' <summary>
    ''' Sets H_sunrise and H_sunset as decimal local hours for calendrier; 6.5 means 06:30.
    ''' </summary>
    Public Sub sunrise()

        'Degres : conversion to radians, Heures : radians per hour
        Const Degres As Double = 0.01745329254216111
        Const Heures As Double = 0.26179938813241665

        Dim hour_angle As Double
        Dim as_el As Double
        Dim start_dst As New DateTime
        Dim end_dst As New DateTime
        Dim dst_offset As Double

        'Avoid warning
        dst_offset = 0

        Dim strstr As String = ""
        Dim date1 As DateTime
        Dim time1 As Double

        'Dst start and end
        start_dst = New DateTime(CInt(calendrier.ToString("yyyy")), 3, 31)
        end_dst = New DateTime(CInt(calendrier.ToString("yyyy")), 10, 31)

        'Sunday last of the month
        For time1 = 0 To 6
            ' Stepping back 0 to 6 days from the 31st finds the last Sunday once; after
            ' reassignment no later offset within 6 days is a Sunday.
            If start_dst.AddDays(-time1).DayOfWeek = DayOfWeek.Sunday Then
                start_dst = start_dst.AddDays(-time1)
            End If
            If end_dst.AddDays(-time1).DayOfWeek = DayOfWeek.Sunday Then
                end_dst = end_dst.AddDays(-time1)
            End If
        Next

        ' With no year given, CDate takes 1 January of the current year. The three day counts are
        ' only compared with each other, so a calendrier in another year still compares right.
        date1 = CDate("01/01")
        Dim start_dst1 As Long = DateDiff("d", date1, start_dst)
        Dim end_dst1 As Long = DateDiff("d", date1, end_dst)

        Dim today1 As Long = DateDiff("d", date1, calendrier)

        ' Summer time runs from the start Sunday inclusive to the end Sunday exclusive, switching
        ' on whole days.
        If today1 >= start_dst1 Then
            dst_offset = 1
        End If
        If today1 >= end_dst1 Then
            dst_offset = 0
        End If

        'Sun set and sun rise
        'Sun altitude at sunrise
        Dim h As Double = -0.61
        ' Conversion en radiant
        h = h * Degres

        Dim phi As Double
        Dim lambda As Double
        Dim delta As Double
        Dim DE As Double

        Dim UT As Double
        Dim nu As Double
        Dim mois As Double
        Dim jour As Double
        Dim an As Double
        Dim minute1 As Double
        Dim lambda_sun As Double
        Dim ascension As Double
        Dim T As Double
        Dim G As Double
        Dim L As Double
        Dim alpha As Double
        Dim beta As Double
        Dim is_cond As Double


        UT = Val(Offset_UT.Text)

        'Heure d'été : dst_offset (1 en heure d'été, 0 en heure d'hiver)
        If Day_Light.Checked Then
            UT = UT + dst_offset
        End If

        lambda = -Val(Location_longitude.Text)
        phi = Val(Location_latitude.Text)

        lambda = lambda * Degres
        phi = phi * Degres


        'Calculs intermediaires

        jour = Val(calendrier.ToString("dd"))
        mois = Val(calendrier.ToString("MM"))

        'Pour se ramener aux bons mois de calcul
        If mois < 3 Then
            ' January and February count as months 13 and 14 so the day formula starts in March.
            mois = mois + 12
        End If

        ' Heures is 15 degrees in radians, so this is 12 h plus longitude in hours westward;
        ' longitude 15 east gives nu = 11.
        nu = 12 + lambda / Heures

        ' Day count from about 1 March: for 1 March with nu = 12, Int(122.44) + 1 + 0.5 - 123 =
        ' 0.5.
        delta = Int(30.61 * (mois + 1)) + jour + nu / 24 - 123

        G = 0.0172020172024238 * (delta - 308.67)
        L = 0.0172020172024238 * (delta - 21.55)
        lambda_sun = L + 0.0334 * Math.Sin(G) + 0.00034861249999999994 * Math.Sin(2 * G)

        'a..c matrice de calcul
        Dim a_matrice As Double = Math.Cos(lambda_sun)
        Dim b_matrice As Double = Math.Cos(0.4091) * Math.Sin(lambda_sun)
        Dim c_matrice As Double = Math.Sin(0.4091) * Math.Sin(lambda_sun)

        'Conversion Alpha delta
        T = L

        alpha = Math.Cos(T) * a_matrice + Math.Sin(T) * b_matrice
        beta = -Math.Sin(T) * a_matrice + Math.Cos(T) * b_matrice

        a_matrice = alpha
        b_matrice = beta

        'Passage du coordonnees equatoriales en coordonnées horizontales
        'ascension moyenne
        ascension = Math.Atan(b_matrice / a_matrice)
        'declinaison
        DE = Math.Atan(c_matrice / Math.Sqrt(1 - c_matrice * c_matrice))

        'Midi solaire
        time1 = nu + UT + ascension / Heures
        an = Int(time1)
        time1 = 60 * (time1 - an)
        minute1 = Int(time1)
        time1 = 60 * (time1 - minute1)

        as_el = (Math.Sin(h) - Math.Sin(phi) * Math.Sin(DE)) / Math.Cos(phi) / Math.Cos(DE)
        is_cond = 2

        ' Outside -1..1 the square root below is NaN, so both times become NaN; is_cond is then 0
        ' above 1, 1 below -1, else 2.
        If as_el > 1 Then
            is_cond = 0
        End If
        If as_el < -1 Then
            is_cond = 1
        End If

        ' Avoids dividing by zero; a zero cosine means a quarter turn.
        If as_el = 0 Then
            hour_angle = 1.5707963287945
        Else
            hour_angle = Math.Atan(Math.Sqrt(1 - as_el * as_el) / as_el)
        End If

        ' Atan only returns -π/2..π/2, so adding π turns it into the arccosine for negative
        ' values: -0.5 gives -π/3 + π = 2π/3.
        If as_el < 0 Then
            hour_angle = hour_angle + 3.141592657589
        End If


        'Lever du soleil
        time1 = nu + UT + (ascension - hour_angle) / Heures
        If time1 < 0 Then
            time1 = time1 + 24
        End If
        H_sunrise = time1

        an = Int(time1)
        time1 = 60 * (time1 - an)

        'Coucher du soleil
        time1 = nu + UT + (ascension + hour_angle) / Heures
        If time1 > 24 Then
            time1 = time1 - 24
        End If
        H_sunset = time1

        an = Int(time1)
        time1 = 60 * (time1 - an)
        strstr = Str(H_sunrise) & Str(H_sunset) & Str(is_cond) & Str(time1)

    End Sub

    Private Sub bt_save_data_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_save_data.Click

        bt_save_data_action()

    End Sub
End Class
