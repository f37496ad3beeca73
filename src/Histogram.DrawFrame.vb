' Paints the fixed frame of a strike histogram onto the 557-pixel-square bitmap picture8, then
' hands it to the Picture control. It works top to bottom: a header with title, version, machine
' name and a date stamp, then a statistics panel, a 120-day strip, a two-row activity and danger
' band, and a 24-column plot with a dB scale. Only labels, grid lines, ticks and backgrounds are
' drawn here; the "=" labels get no numbers. The right-hand panel labels depend on whether
' calendrier falls on the same day as maintenant, which is captured once at the start.
Partial Public Class Histogram
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Draws everything in one pass on a Graphics taken from picture8. Later fills cover earlier
    ''' ones where they overlap, so the black clear must come first and each label background must
    ''' come before its text.
    ''' </summary>
    Sub draw_frame()
        ' Taking the time once means the header date check and both panel checks below compare
        ' calendrier against the same instant, so they cannot disagree if the clock passes
        ' midnight during the draw.
        maintenant = Now
        ' Pending window messages are processed here, before any drawing starts, so handlers they
        ' trigger run before the bitmap is cleared.
        Application.DoEvents()
        Dim g As Graphics = Graphics.FromImage(picture8)
        Dim solidbrush_back As New SolidBrush(Color.FromArgb(255, 0, 0, 0))
        Dim solidbrush_red As New SolidBrush(Color.FromArgb(255, 132, 0, 0))
        Dim solidbrush_green As New SolidBrush(Color.FromArgb(255, 0, 64, 0))
        Dim solidbrush_blue As New SolidBrush(Color.FromArgb(255, 0, 0, 132))
        Dim solidbrush_yellow As New SolidBrush(Color.FromArgb(255, 255, 255, 0))
        Dim solidbrush_white As New SolidBrush(Color.FromArgb(255, 255, 255, 255))
        Dim solidbrush_grey64 As New SolidBrush(Color.FromArgb(255, 64, 64, 64))
        Dim solidbrush_grey32 As New SolidBrush(Color.FromArgb(255, 32, 32, 32))
        Dim solidbrush_grey16 As New SolidBrush(Color.FromArgb(255, 16, 16, 16))
        Dim pen_red As New Pen(Color.FromArgb(255, 255, 0, 0), 1)
        Dim pen_green As New Pen(Color.FromArgb(255, 0, 255, 0), 1)
        Dim pen_blue As New Pen(Color.FromArgb(255, 0, 0, 255), 1)
        Dim pen_white As New Pen(Color.FromArgb(255, 255, 255, 255), 1)
        Dim pen_grey64 As New Pen(Color.FromArgb(255, 64, 64, 64), 1)
        Dim pen_grey32 As New Pen(Color.FromArgb(255, 32, 32, 32), 1)
        Dim font1, font2, font3, font4 As Font
        Dim text As String
        Dim text_height As Single
        Dim text_width As Single
        Dim tx, ty As Object
        Dim i As Integer
        ' Clears the whole 557 by 557 area to black, which erases the previous frame. Every
        ' coordinate below assumes this square size.
        g.FillRectangle(solidbrush_back, 0, 0, 557, 557)
        'this chunk below is for the title display
        text = "STRIKE HISTOGRAM"
        font1 = New Font("MS reference sans serif", 14)
        text_height = g.MeasureString(text, font1).Height
        text_width = g.MeasureString(text, font1).Width
        ' Centres the title on the 557-pixel width. For example, a measured width of 200 gives
        ' Int(278.5 - 100) = 178.
        tx = Int(557 / 2 - text_width / 2)
        ty = 3
        ' The green block starts 2 pixels below the text origin and is 3 pixels shorter than the
        ' measured height, so it sits behind the glyphs rather than the font's padding.
        g.FillRectangle(solidbrush_green, tx, ty + 2, text_width - 3, text_height - 3)
        g.DrawString(text, font1, solidbrush_yellow, tx, ty)
        text = version & " " & machine_name
        font4 = New Font("MS reference sans serif", 8)
        ' The version width is kept in text_width so the smaller machine name starts just after the
        ' version text.
        text_width = g.MeasureString(version, font4).Width
        tx = 0
        ty = 12
        g.DrawString(version, font4, solidbrush_white, tx, ty)
        font4 = New Font("MS reference sans serif", 7)
        ' The machine name is one point smaller and sits 2 pixels lower. It starts 2 pixels before
        ' the measured end of the version text, so the two read as one line.
        g.DrawString(machine_name, font4, solidbrush_white, text_width - 2, ty + 2)
        ' Dates are compared as dd/MM/yyyy strings, so only the calendar day matters and the time
        ' of day is ignored. For a past day the stamp shows just that date in CultureDate format;
        ' for today it shows the current time with hours and minutes appended.
        If calendrier.ToString("dd/MM/yyyy") <> maintenant.ToString("dd/MM/yyyy") Then
            text = calendrier.ToString(CultureDate)
        Else
            text = maintenant.ToString(CultureDate & " HH:mm")
        End If
        font4 = New Font("MS reference sans serif", 8)
        text_height = g.MeasureString(text, font4).Height
        text_width = g.MeasureString(text, font4).Width
        tx = 0
        ty = 0
        ' A red box sized from the measured stamp text sits at the top-left corner, overlapping
        ' the version line drawn just below it at y 12.
        g.FillRectangle(solidbrush_red, tx + 1, ty + 2, text_width - 2, text_height - 3)
        g.DrawString(text, font4, solidbrush_white, tx, ty)
        ' The plot area is 432 by 200 pixels, from x 62 to 494 and y 320 to 520. Minor ticks every
        ' 3 pixels run from 62 to 491; 494 is past the loop bound of 493.
        g.FillRectangle(solidbrush_grey16, 62, 320, 432, 200)
        For i = 62 To 493 Step 3
            g.DrawLine(pen_white, i, 520, i, 522)
        Next i
        ' Major ticks and faint vertical grid lines are 18 pixels apart: 62, 80, ... 476, which is
        ' 24 positions, one for each label 0 to 23 below. That gives six minor ticks per labelled
        ' step.
        For i = 62 To 493 Step 18
            g.DrawLine(pen_white, i, 520, i, 526)
            g.DrawLine(pen_grey32, i, 321, i, 519)
        Next i
        font3 = New Font("MS reference sans serif", 7)
        g.FillRectangle(solidbrush_red, 57, 528, 442, 11)
        ' Each label is placed at x = 57 + 18 * n. From 10 onward the labels are moved 4 pixels
        ' left (10 at 233 instead of 237) so the wider two-digit text stays centred on its tick.
        g.DrawString("0", font3, solidbrush_white, 57, 527)
        g.DrawString("1", font3, solidbrush_white, 75, 527)
        g.DrawString("2", font3, solidbrush_white, 93, 527)
        g.DrawString("3", font3, solidbrush_white, 111, 527)
        g.DrawString("4", font3, solidbrush_white, 129, 527)
        g.DrawString("5", font3, solidbrush_white, 147, 527)
        g.DrawString("6", font3, solidbrush_white, 165, 527)
        g.DrawString("7", font3, solidbrush_white, 183, 527)
        g.DrawString("8", font3, solidbrush_white, 201, 527)
        g.DrawString("9", font3, solidbrush_white, 219, 527)
        g.DrawString("10", font3, solidbrush_white, 233, 527)
        g.DrawString("11", font3, solidbrush_white, 251, 527)
        g.DrawString("12", font3, solidbrush_white, 269, 527)
        g.DrawString("13", font3, solidbrush_white, 287, 527)
        g.DrawString("14", font3, solidbrush_white, 305, 527)
        g.DrawString("15", font3, solidbrush_white, 323, 527)
        g.DrawString("16", font3, solidbrush_white, 341, 527)
        g.DrawString("17", font3, solidbrush_white, 359, 527)
        g.DrawString("18", font3, solidbrush_white, 377, 527)
        g.DrawString("19", font3, solidbrush_white, 395, 527)
        g.DrawString("20", font3, solidbrush_white, 413, 527)
        g.DrawString("21", font3, solidbrush_white, 431, 527)
        g.DrawString("22", font3, solidbrush_white, 449, 527)
        g.DrawString("23", font3, solidbrush_white, 467, 527)
        ' Horizontal grid lines run every 25 pixels: 320, 345, ... 495. The bottom edge at 520 is
        ' not repeated, because 520 exceeds the loop bound of 500.
        For i = 320 To 500 Step 25
            g.DrawLine(pen_grey32, 57, i, 498, i)
        Next i
        ' Vertical borders at 61 and 494 start at 317, 3 pixels above the plot fill, and frame the
        ' grid on both sides.
        g.DrawLine(pen_grey64, 61, 317, 61, 519)
        g.DrawLine(pen_grey64, 494, 317, 494, 519)
        'this chunk below is for the score scale display
        g.FillRectangle(solidbrush_red, 44, 315, 11, 11)
        g.DrawString("0", font3, solidbrush_white, 44, 314)
        g.FillRectangle(solidbrush_red, 32, 365, 23, 11)
        g.DrawString("-25", font3, solidbrush_white, 32, 364)
        g.FillRectangle(solidbrush_red, 32, 415, 23, 11)
        g.DrawString("-50", font3, solidbrush_white, 32, 414)
        g.FillRectangle(solidbrush_red, 31, 465, 24, 11)
        g.DrawString("-75", font3, solidbrush_white, 32, 464)
        g.FillRectangle(solidbrush_red, 25, 515, 30, 11)
        g.DrawString("-100", font3, solidbrush_white, 25, 514)
        g.FillRectangle(solidbrush_green, 20, 528, 35, 11)
        g.DrawString("Signal", font3, solidbrush_white, 20, 527)
        g.FillRectangle(solidbrush_green, 20, 540, 35, 11)
        g.DrawString("in dB", font3, solidbrush_white, 23, 539)
        ' The same plot is also labelled "Strike quantity" on its right side, so it carries a
        ' scale on each side.
        g.FillRectangle(solidbrush_green, 501, 528, 45, 11)
        g.DrawString("Strike", font3, solidbrush_white, 507, 527)
        g.FillRectangle(solidbrush_green, 501, 540, 45, 11)
        g.DrawString("quantity", font3, solidbrush_white, 501, 539)
        text = "TODAY"
        font2 = New Font("MS reference sans serif", 8)
        text_height = g.MeasureString("TODAY", font2).Height
        text_width = g.MeasureString("TODAY", font2).Width
        ' "TODAY" is centred the same way as the title, at y 303. That places it between the band
        ' ending at 297 and the plot starting at 320.
        tx = Int(557 / 2 - text_width / 2)
        ty = 303
        g.FillRectangle(solidbrush_green, tx, ty + 2, text_width + 2, text_height - 3)
        g.DrawString("TODAY", font2, solidbrush_yellow, tx, ty)
        ' The band is 24 pixels tall and outlined as two 12-pixel rows. The top row is labelled
        ' ACTIVITY and the bottom row DANGER. LOW and HIGH mark its left and right ends.
        g.FillRectangle(solidbrush_grey16, 61, 273, 433, 24)
        g.DrawRectangle(pen_grey64, 61, 273, 433, 12)
        g.DrawRectangle(pen_grey64, 61, 285, 433, 12)
        g.FillRectangle(solidbrush_green, 6, 274, 53, 11)
        g.DrawString("ACTIVITY", font3, solidbrush_yellow, 6, 273)
        g.FillRectangle(solidbrush_green, 11, 286, 48, 11)
        g.DrawString("DANGER", font3, solidbrush_yellow, 11, 285)
        g.FillRectangle(solidbrush_green, 61, 299, 30, 11)
        g.DrawString("LOW", font3, solidbrush_white, 62, 298)
        g.FillRectangle(solidbrush_green, 460, 299, 35, 11)
        g.DrawString("HIGH", font3, solidbrush_white, 461, 298)
        text = "THE LAST 120 DAYS"
        text_height = g.MeasureString(text, font2).Height
        text_width = g.MeasureString(text, font2).Width
        tx = Int(557 / 2 - text_width / 2)
        ty = 128
        g.FillRectangle(solidbrush_green, tx, ty + 2, text_width + 2, text_height - 3)
        g.DrawString(text, font2, solidbrush_yellow, tx, ty)
        ' The strip is 484 by 100 pixels, from x 10 to 494 and y 145 to 245. Ticks every 4 pixels
        ' from 10 to 490 give 121 ticks with 120 four-pixel gaps across 480 pixels.
        g.FillRectangle(solidbrush_grey16, 10, 145, 484, 100)
        For i = 10 To 490 Step 4
            g.DrawLine(pen_white, i, 245, i, 248)
        Next i
        ' An empty red bar is drawn under the strip, 6 pixels below the tick marks.
        g.FillRectangle(solidbrush_red, 10, 251, 484, 11)
        ' Grid lines fall at 145, 170, 195 and 220. The loop bound of 230 stops before 245, the
        ' strip's bottom edge.
        For i = 145 To 230 Step 25
            g.DrawLine(pen_grey32, 10, i, 498, i)
        Next i
        g.DrawLine(pen_grey64, 9, 142, 9, 244)
        g.DrawLine(pen_grey64, 494, 142, 494, 244)
        'the chunk below is for the strike quantity scale
        g.FillRectangle(solidbrush_green, 501, 239, 45, 11)
        g.DrawString("Strike", font3, solidbrush_white, 507, 238)
        g.FillRectangle(solidbrush_green, 501, 251, 45, 11)
        g.DrawString("quantity", font3, solidbrush_white, 501, 250)
        'this chunk is for MAX, MIN tables, yesterday column
        g.FillRectangle(solidbrush_grey16, 10, 35, 537, 90)
        g.DrawLine(pen_grey64, 9, 34, 9, 125)
        g.DrawLine(pen_grey64, 547, 34, 547, 125)
        g.DrawLine(pen_grey64, 9, 34, 547, 34)
        g.DrawLine(pen_grey64, 9, 125, 547, 125)
        ' i is reused as an x coordinate from here on: first a divider position, then the centre
        ' of each heading or label.
        i = 164 - 1
        g.DrawLine(pen_grey64, i, 35, i, 124)
        i = 149
        text = "SCORE RECORDED IN 120 DAYS"
        text_height = g.MeasureString(text, font2).Height
        text_width = g.MeasureString(text, font2).Width
        ' Centres text on x 149, the middle of the two left columns. No Int is applied here, so tx
        ' may be fractional.
        tx = i - text_width / 2
        ty = 30
        ' Heading backgrounds get 3 pixels of padding on the left and 5 on the right, and the same
        ' vertical trim as the title.
        g.FillRectangle(solidbrush_grey64, tx - 3, ty + 2, text_width + 8, text_height - 3)
        g.DrawString(text, font2, solidbrush_yellow, tx, ty)
        ' Both left-column labels are centred on x 86, with the larger value label above and the
        ' smaller below. The second column repeats this around x 227.
        i = 86
        text = "Max. strikes in one day"
        text_height = g.MeasureString(text, font2).Height
        text_width = g.MeasureString(text, font2).Width
        tx = i - text_width / 2
        ty = 49
        g.DrawString(text, font2, solidbrush_white, tx, ty)
        text = "Max. strikes in 10 min."
        text_height = g.MeasureString(text, font2).Height
        text_width = g.MeasureString(text, font2).Width
        tx = i - text_width / 2
        ty = 81
        g.DrawString(text, font2, solidbrush_white, tx, ty)
        i = 227
        text = "Max. signal strength"
        text_height = g.MeasureString(text, font2).Height
        text_width = g.MeasureString(text, font2).Width
        tx = i - text_width / 2
        ty = 45
        g.DrawString(text, font2, solidbrush_white, tx, ty)
        text = "Min. signal strength"
        text_height = g.MeasureString(text, font2).Height
        text_width = g.MeasureString(text, font2).Width
        tx = i - text_width / 2
        ty = 84
        g.DrawString(text, font2, solidbrush_white, tx, ty)
        'this chunk is for TODAY'S OBSERVATION
        g.DrawLine(pen_grey64, 291, 35, 291, 124)
        i = 420
        g.DrawLine(pen_grey64, i + 2, 35, i + 2, 124)
        text = "TODAY'S OBSERVATION"
        text_height = g.MeasureString(text, font2).Height
        text_width = g.MeasureString(text, font2).Width
        tx = i - text_width / 2
        ty = 30
        g.FillRectangle(solidbrush_grey64, tx - 3, ty + 2, text_width + 8, text_height - 3)
        g.DrawString(text, font2, solidbrush_yellow, tx, ty)
        ' For the current day the third column shows strike-count rows for the last 10, 20 and 30
        ' minutes plus a total. For any other day it shows maximum and minimum signal labels
        ' instead. Each label is placed at a fixed pixel offset from x 330, not from its measured
        ' width.
        If calendrier.ToString("dd/MM/yyyy") = maintenant.ToString("dd/MM/yyyy") Then
            i = 330
            text = "Strike quantity"
            text_height = g.MeasureString(text, font2).Height
            text_width = g.MeasureString(text, font2).Width
            tx = i - 17
            ty = 46
            g.DrawString(text, font2, solidbrush_white, tx, ty)
            text = "-10 min. ="
            text_height = g.MeasureString(text, font2).Height
            text_width = g.MeasureString(text, font2).Width
            tx = i - 34
            ty = 62
            g.DrawString(text, font2, solidbrush_white, tx, ty)
            text = "-20 min. ="
            text_height = g.MeasureString(text, font2).Height
            text_width = g.MeasureString(text, font2).Width
            tx = i - 34
            ty = 76
            g.DrawString(text, font2, solidbrush_white, tx, ty)
            text = "-30 min. ="
            text_height = g.MeasureString(text, font2).Height
            text_width = g.MeasureString(text, font2).Width
            tx = i - 34
            ty = 90
            g.DrawString(text, font2, solidbrush_white, tx, ty)
            text = "Total = "
            text_height = g.MeasureString(text, font2).Height
            text_width = g.MeasureString(text, font2).Width
            tx = i - 34
            ty = 106
            g.DrawString(text, font2, solidbrush_white, tx, ty)
        Else
            i = 330
            text = "Max. signal strength"
            text_height = g.MeasureString(text, font2).Height
            text_width = g.MeasureString(text, font2).Width
            tx = i - 34
            ty = 45
            g.DrawString(text, font2, solidbrush_white, tx, ty)

            text = "Min. signal strength"
            text_height = g.MeasureString(text, font2).Height
            text_width = g.MeasureString(text, font2).Width
            tx = i - 32
            ty = 84
            g.DrawString(text, font2, solidbrush_white, tx, ty)
        End If
        ' The fourth column follows the same day test with labels offset from x 475. Today's
        ' layout has four rows ending with Day-1 at y 106. The other layout packs six rows at 12
        ' to 13 pixel spacing to fit Total and Day-1.
        If calendrier.ToString("dd/MM/yyyy") = maintenant.ToString("dd/MM/yyyy") Then
            i = 475
            text = "Average"
            text_height = g.MeasureString(text, font2).Height
            text_width = g.MeasureString(text, font2).Width
            tx = i - 17
            ty = 45
            g.DrawString(text, font2, solidbrush_white, tx, ty)
            text = "St/1H ="
            text_height = g.MeasureString(text, font2).Height
            text_width = g.MeasureString(text, font2).Width
            tx = i - 29
            ty = 62
            g.DrawString(text, font2, solidbrush_white, tx, ty)
            text = "St/m/1H ="
            text_height = g.MeasureString(text, font2).Height
            text_width = g.MeasureString(text, font2).Width
            tx = i - 45
            ty = 76
            g.DrawString(text, font2, solidbrush_white, tx, ty)
            text = "St/m/day ="
            text_height = g.MeasureString(text, font2).Height
            text_width = g.MeasureString(text, font2).Width
            tx = i - 51
            ty = 90
            g.DrawString(text, font2, solidbrush_white, tx, ty)
            text = "Day-1"
            text_height = g.MeasureString(text, font2).Height
            text_width = g.MeasureString(text, font2).Width
            tx = i - 51
            ty = 106
            g.DrawString(text, font2, solidbrush_white, tx, ty)
            text = "="
            text_height = g.MeasureString(text, font2).Height
            text_width = g.MeasureString(text, font2).Width
            tx = i - 15
            ty = 106
            g.DrawString(text, font2, solidbrush_white, tx, ty)
        Else
            i = 475
            text = "Average"
            text_height = g.MeasureString(text, font2).Height
            text_width = g.MeasureString(text, font2).Width
            tx = i - 13
            ty = 46
            g.DrawString(text, font2, solidbrush_white, tx, ty)
            text = "St/H ="
            text_height = g.MeasureString(text, font2).Height
            text_width = g.MeasureString(text, font2).Width
            tx = i - 22
            ty = 58
            g.DrawString(text, font2, solidbrush_white, tx, ty)
            text = "St/m ="
            text_height = g.MeasureString(text, font2).Height
            text_width = g.MeasureString(text, font2).Width
            tx = i - 25
            ty = 71
            g.DrawString(text, font2, solidbrush_white, tx, ty)
            text = "Strike quantity"
            text_height = g.MeasureString(text, font2).Height
            text_width = g.MeasureString(text, font2).Width
            tx = i - 31
            ty = 84
            g.DrawString(text, font2, solidbrush_white, tx, ty)
            text = "Total"
            text_height = g.MeasureString(text, font2).Height
            text_width = g.MeasureString(text, font2).Width
            tx = i - 51
            ty = 97
            g.DrawString(text, font2, solidbrush_white, tx, ty)
            text = "="
            text_height = g.MeasureString(text, font2).Height
            text_width = g.MeasureString(text, font2).Width
            tx = i - 15
            ty = 97
            g.DrawString(text, font2, solidbrush_white, tx, ty)
            text = "Day-1"
            text_height = g.MeasureString(text, font2).Height
            text_width = g.MeasureString(text, font2).Width
            tx = i - 51
            ty = 110
            g.DrawString(text, font2, solidbrush_white, tx, ty)
            text = "="
            text_height = g.MeasureString(text, font2).Height
            text_width = g.MeasureString(text, font2).Width
            tx = i - 15
            ty = 110
            g.DrawString(text, font2, solidbrush_white, tx, ty)
        End If
        ' Assigning picture8 only after every drawing step means the control receives the
        ' completed frame.
        Picture.Image = picture8

    End Sub
End Class
