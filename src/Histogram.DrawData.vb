' Draws the whole histogram picture for the selected day onto the bitmap picture8 in one pass. It
' draws a 144-column chart for the day, with optional dB trace lines, then a sunrise-to-sunset
' bar, a 121-day strip of daily bars under alternating month bands, two horizontal percentage
' bars, and text panels of maxima, times and counts. All drawing goes through one Graphics object,
' so later steps paint over earlier ones and the order of the steps decides what stays visible.
' Several branches depend on whether calendrier falls on the same calendar day as maintenant.
' Chart scales are rounded up to a multiple of four so each of the four axis labels is an exact
' quarter. The routine ends by optionally calling IP_crypte_picture and then releasing the
' Graphics.
Partial Public Class Histogram
    Inherits System.Windows.Forms.Form

    Public Sub draw_data()

        ' Every shape and string below is painted into picture8 through this object, which is
        ' disposed as the last step.
        Dim draw_picture8 As Graphics = Graphics.FromImage(picture8)
        Dim pc_draw_small_frame_2, pc_draw_small_frame_3 As SolidBrush
        Dim frame_marker, month_line As Pen

        Dim pc_que As SolidBrush
        Dim i, j As Integer
        Dim temp_maxima, v_courbe, temp_val, temp_30_step, temp_minimum As Double
        Dim temp As Object
        Dim pc_draw_graph_100 As Color


        Dim pc_draw_graph As New Pen(pc_draw_graph_100, 1)
        ' Opaque dark fill drawn behind most numeric labels so that white text stays readable over
        ' bars and grid lines.
        Dim pc_draw_rectangle As New SolidBrush(Color.FromArgb(255, 0, 0, 132))
        Dim texte As String
        Dim texte_height, texte_width As Single
        Dim x_texte, y_texte As Object
        ' Grid pen with alpha 32, so grid lines show faintly and do not hide the bars under them.
        Dim dash_color As New Pen(Color.FromArgb(32, 32, 32, 32), 1)
        Dim transp_power As SolidBrush
        Dim x, y, i_mois, delta_mois, base_2 As Integer
        Dim pc_blanc As SolidBrush = New SolidBrush(Color.FromArgb(255, 255, 255, 255))
        Dim pc_draw_small_font, pc_draw_big_font, pc_draw_label_font As Font
        Dim x_position, y_position As Integer
        Dim pc_draw_graph_air As SolidBrush = New SolidBrush(Color.FromArgb(255, 255, 255, 0))
        Dim date_value As DateTime

        pc_que = New SolidBrush(Color.FromArgb(255, 0, 64, 0))
        pc_draw_small_font = New Font("MS reference sans serif", 7)
        texte = ""
        texte_height = draw_picture8.MeasureString(texte, pc_draw_small_font).Height
        texte_width = draw_picture8.MeasureString(texte, pc_draw_small_font).Width

        transp_power = New SolidBrush(Color.FromArgb(255, 16, 16, 16))

        ' Val reads the leading number of the text, so empty or non-numeric text gives 0 and sends
        ' the routine into the "no data" branch.
        temp_maxima = Val(v_maxima.Text)
        If temp_maxima <> 0 Then

            ' Rounds the scale top up to the next multiple of 4. For example, 37 gives Int(9.25) =
            ' 9, then (9 + 1) * 4 = 40, while 36 stays 36.
            If (temp_maxima / 4 = Int(temp_maxima / 4)) Then
                v_courbe = Int(temp_maxima / 4) * 4
            Else
                v_courbe = (Int(temp_maxima / 4) + 1) * 4
            End If

            ' The three lower axis labels are exact quarters of the scale: a scale of 40 gives 30,
            ' 20 and 10.
            temp_val = v_courbe / 4 * 3
            temp_30_step = v_courbe / 4 * 2
            temp_minimum = v_courbe / 4

            ' Draws one 3-pixel-wide column per sample, with samples 0 to 143 from x = 62 to x =
            ' 493, each column growing up from the baseline y = 519.
            For i = 0 To 143
                ' Without the gradient option, the colour comes from palette row 0 by sample
                ' index. With it, the colour comes from row 1 by value, where a value equal to
                ' v_courbe maps to column 99.
                If Today_gradiant.Checked = False Then
                    pc_draw_graph_100 = custom_palet.GetPixel(i, 0)
                    pc_draw_graph = New Pen(pc_draw_graph_100, 1)
                Else
                    pc_draw_graph_100 = custom_palet.GetPixel(Int(suite(i) * (99 / v_courbe)), 1)
                    pc_draw_graph = New Pen(pc_draw_graph_100, 1)
                End If
                x_position = 62 + (i * 3)
                ' Scales the value to at most 199 pixels. With v_courbe = 40, a value of 20 gives
                ' 519 - 99 = 420, and a value of 40 reaches y = 320.
                y_position = 519 - Int(suite(i) * (199 / v_courbe))
                draw_picture8.DrawLine(pc_draw_graph, x_position, y_position, x_position, 519)
                draw_picture8.DrawLine(pc_draw_graph, x_position + 1, y_position, x_position + 1, 519)
                draw_picture8.DrawLine(pc_draw_graph, x_position + 2, y_position, x_position + 2, 519)
            Next

            ' The four labels sit at 50-pixel steps, one quarter of the 200-pixel chart height.
            ' Each one is drawn at x = 500 over a filled box sized to the measured text.
            texte = v_courbe

            texte_height = draw_picture8.MeasureString(texte, pc_draw_small_font).Height
            texte_width = draw_picture8.MeasureString(texte, pc_draw_small_font).Width
            draw_picture8.FillRectangle(pc_draw_rectangle, 501, 315, texte_width + 2, 11)
            draw_picture8.DrawString(texte, pc_draw_small_font, pc_blanc, 500, 314)
            texte = temp_val
            texte_height = draw_picture8.MeasureString(texte, pc_draw_small_font).Height
            texte_width = draw_picture8.MeasureString(texte, pc_draw_small_font).Width
            draw_picture8.FillRectangle(pc_draw_rectangle, 501, 365, texte_width + 2, 11)
            draw_picture8.DrawString(texte, pc_draw_small_font, pc_blanc, 500, 364)
            texte = temp_30_step
            texte_height = draw_picture8.MeasureString(texte, pc_draw_small_font).Height
            texte_width = draw_picture8.MeasureString(texte, pc_draw_small_font).Width
            draw_picture8.FillRectangle(pc_draw_rectangle, 501, 415, texte_width + 2, 11)
            draw_picture8.DrawString(texte, pc_draw_small_font, pc_blanc, 500, 414)

            texte = temp_minimum

            texte_height = draw_picture8.MeasureString(texte, pc_draw_small_font).Height
            texte_width = draw_picture8.MeasureString(texte, pc_draw_small_font).Width
            draw_picture8.FillRectangle(pc_draw_rectangle, 501, 465, texte_width + 2, 11)
            draw_picture8.DrawString(texte, pc_draw_small_font, pc_blanc, 500, 464)


            ' Horizontal grid lines every 25 pixels from y = 320 to y = 495, across the chart from
            ' x = 57 to x = 498.
            For j = 320 To 500 Step 25
                draw_picture8.DrawLine(dash_color, 57, j, 498, j)
            Next
            ' Vertical grid lines every 18 pixels, which is 6 columns of 3 pixels. The lines at 62
            ' through 494 split the 144 columns into 24 equal groups.
            For j = 62 To 494 Step 18
                draw_picture8.DrawLine(dash_color, j, 321, j, 519)
            Next

            ' Optional dB maximum trace, drawn as a 3-pixel horizontal dash per sample in palette
            ' row 5 column 0, with its legend at the left margin.
            If draw_db_max.Checked Then

                pc_draw_graph_100 = custom_palet.GetPixel(0, 5)
                pc_draw_graph = New Pen(pc_draw_graph_100, 1)
                transp_power = New SolidBrush(pc_draw_graph_100)
                draw_picture8.DrawString("Max", pc_draw_small_font, transp_power, 5, 327)
                For i = 0 To 143
                    ' Doubles and negates the value, caps it at 200 pixels, then offsets it from
                    ' the chart top. For example, -40 gives 80, so y = 400, and -120 is capped at
                    ' y = 520. Only the upper bound is capped.
                    y_position = -Int(suite_db_max(i) * 2)
                    If y_position > 200 Then
                        y_position = 200
                    End If
                    y_position = y_position + 320
                    x_position = 62 + (i * 3)
                    ' A dash is drawn only for samples whose count in suite is positive, so
                    ' intervals with no count leave gaps in the trace.
                    If suite(i) > 0 Then draw_picture8.DrawLine(pc_draw_graph, x_position, y_position, x_position + 2, y_position)
                Next
            End If

            ' Minimum trace in palette row 5 column 1. Unlike the other two traces, its value is
            ' not doubled, so -40 lands at y = 360.
            If draw_db_min.Checked Then
                pc_draw_graph_100 = custom_palet.GetPixel(1, 5)
                pc_draw_graph = New Pen(pc_draw_graph_100, 1)
                transp_power = New SolidBrush(pc_draw_graph_100)
                draw_picture8.DrawString("Min. x2", pc_draw_small_font, transp_power, 5, 347)
                For i = 0 To 143
                    y_position = -Int(suite_db_min(i))
                    If y_position > 200 Then
                        y_position = 200
                    End If
                    y_position = y_position + 320
                    x_position = 62 + (i * 3)
                    If suite(i) > 0 Then draw_picture8.DrawLine(pc_draw_graph, x_position, y_position, x_position + 2, y_position)
                Next
            End If

            ' Average trace in palette row 5 column 2, mapped the same way as the maximum, with a
            ' value times 2 below the chart top.
            If draw_db_av.Checked Then
                pc_draw_graph_100 = custom_palet.GetPixel(2, 5)
                pc_draw_graph = New Pen(pc_draw_graph_100, 1)
                transp_power = New SolidBrush(pc_draw_graph_100)
                draw_picture8.DrawString("Av.", pc_draw_small_font, transp_power, 5, 337)
                For i = 0 To 143
                    y_position = -Int(suite_db_av(i) * 2)
                    If y_position > 200 Then
                        y_position = 200
                    End If
                    y_position = y_position + 320
                    x_position = 62 + (i * 3)
                    If suite(i) > 0 Then draw_picture8.DrawLine(pc_draw_graph, x_position, y_position, x_position + 2, y_position)
                Next
            End If

            ' Comparing the "dd/MM/yyyy" text compares only the calendar day and ignores the time
            ' of day, so this panel appears only when the selected date is today.
            If (calendrier.ToString("dd/MM/yyyy") = maintenant.ToString("dd/MM/yyyy")) Then
                texte = "Max. Str."
                texte_height = draw_picture8.MeasureString(texte, pc_draw_small_font).Height
                texte_width = draw_picture8.MeasureString(texte, pc_draw_small_font).Width
                draw_picture8.FillRectangle(pc_que, 6, 431, texte_width - 1, 9)
                draw_picture8.DrawString(texte, pc_draw_small_font, pc_draw_graph_air, 5, 429)

                ' Each block fills a box slightly wider than the measured text and then draws the
                ' text 1 pixel up and left of the box corner.
                texte = db_max_precis.Text
                texte_height = draw_picture8.MeasureString(texte, pc_draw_small_font).Height
                texte_width = draw_picture8.MeasureString(texte, pc_draw_small_font).Width
                draw_picture8.FillRectangle(pc_draw_rectangle, 6, 441, texte_width + 1, 9)
                draw_picture8.DrawString(texte, pc_draw_small_font, pc_blanc, 5, 439)


                texte = Str(v_dbMaxH.Text) & " dB"
                texte_height = draw_picture8.MeasureString(texte, pc_draw_small_font).Height
                texte_width = draw_picture8.MeasureString(texte, pc_draw_small_font).Width

                draw_picture8.FillRectangle(pc_draw_rectangle, 6, 451, texte_width + 1, 9)
                draw_picture8.DrawString(texte, pc_draw_small_font, pc_blanc, 5, 449)

                texte = "Min. Str."
                texte_height = draw_picture8.MeasureString(texte, pc_draw_small_font).Height
                texte_width = draw_picture8.MeasureString(texte, pc_draw_small_font).Width
                draw_picture8.FillRectangle(pc_que, 6, 481, texte_width - 1, 9)
                draw_picture8.DrawString(texte, pc_draw_small_font, pc_draw_graph_air, 5, 479)

                texte = db_min_precis.Text
                texte_height = draw_picture8.MeasureString(texte, pc_draw_small_font).Height
                texte_width = draw_picture8.MeasureString(texte, pc_draw_small_font).Width
                draw_picture8.FillRectangle(pc_draw_rectangle, 6, 491, texte_width + 1, 9)
                draw_picture8.DrawString(texte, pc_draw_small_font, pc_blanc, 5, 489)


                texte = Str(v_dbMinL.Text) & " dB"

                texte_height = draw_picture8.MeasureString(texte, pc_draw_small_font).Height
                texte_width = draw_picture8.MeasureString(texte, pc_draw_small_font).Width
                draw_picture8.FillRectangle(pc_draw_rectangle, 6, 501, texte_width + 1, 9)
                draw_picture8.DrawString(texte, pc_draw_small_font, pc_blanc, 5, 499)
            End If


        Else

            ' When the scale value is 0, no day chart, grid or overlays are drawn; two lines of
            ' large grey text take their place.
            transp_power = New SolidBrush(Color.FromArgb(255, 100, 100, 100))
            pc_draw_big_font = New Font("MS reference sans serif", 32)


            texte = "SORRY NO DATA"
            x_position = 89
            y_position = 352
            draw_picture8.DrawString(texte, pc_draw_big_font, transp_power, x_position, y_position)
            texte = "AVAILABLE"
            x_position = 152
            y_position = 402
            draw_picture8.DrawString(texte, pc_draw_big_font, transp_power, x_position, y_position)

        End If


        '*********************** sunrise sunset

        sunrise()

        ' Reads H_sunrise and H_sunset after sunrise() has run. The line uses 18 pixels per hour
        ' from x = 63, matching the grid's 18-pixel spacing, so 6.5 hours gives Int(117) + 63 =
        ' 180.
        pc_draw_graph_100 = custom_palet.GetPixel(3, 5)
        pc_draw_graph = New Pen(pc_draw_graph_100, 1)
        x = (Int(H_sunrise * 18) + 63)
        y = (Int(H_sunset * 18) + 63)

        draw_picture8.DrawLine(pc_draw_graph, x, 527, y, 527)

        texte = " Sunrise at "

        ' Minutes come from the fractional part of the hour value: 6.75 gives Int(0.75 * 60) = 45.
        temp = Int((H_sunrise - Int(H_sunrise)) * 60)
        ' Str puts a leading space before non-negative numbers, so a one-digit hour gives a string
        ' of length 2. For example, " 6" becomes "06", while " 14" has length 3 and Mid takes
        ' "14".
        If Len(Str(Int(H_sunrise))) = 2 Then
            texte = texte & "0" & Mid(Str(Int(H_sunrise)), 2, 1) & ":"
        Else
            texte = texte & Mid(Str(Int(H_sunrise)), 2, 2) & ":"
        End If
        ' The same zero-padding applies to the minutes, so 5 minutes becomes "05" and 45 stays
        ' "45".
        If Len(Str(Int(temp))) = 2 Then
            texte = texte & "0" & Mid(Str(Int(temp)), 2, 1)
        Else
            texte = texte & Mid(Str(Int(temp)), 2, 2)
        End If

        texte = texte & "  -  Sunset at "

        temp = Int((H_sunset - Int(H_sunset)) * 60)
        If Len(Str(Int(H_sunset))) = 2 Then
            texte = texte & "0" & Mid(Str(Int(H_sunset)), 2, 1) & ":"
        Else
            texte = texte & Mid(Str(Int(H_sunset)), 2, 2) & ":"
        End If
        If Len(Str(Int(temp))) = 2 Then
            texte = texte & "0" & Mid(Str(Int(temp)), 2, 1)
        Else
            texte = texte & Mid(Str(Int(temp)), 2, 2)
        End If
        texte = texte & " "

        texte_height = draw_picture8.MeasureString(texte, pc_draw_small_font).Height
        texte_width = draw_picture8.MeasureString(texte, pc_draw_small_font).Width
        ' Centres the text on x = 278.5, the midpoint of the day chart's 62 to 495 span.
        x_texte = Int(278.5 - (texte_width / 2))
        y_texte = 541
        transp_power = New SolidBrush(pc_draw_graph_100)
        ' The text box uses the same palette colour as the sunrise line and holds black text.
        draw_picture8.FillRectangle(transp_power, x_texte, y_texte + 2, texte_width + 7, texte_height - 2)
        draw_picture8.DrawString(texte, pc_draw_small_font, Brushes.Black, x_texte, y_texte + 1)

        pc_draw_small_frame_2 = New SolidBrush(Color.FromArgb(255, 64, 64, 64))
        pc_draw_small_frame_3 = New SolidBrush(Color.FromArgb(255, 32, 32, 32))
        frame_marker = New Pen(Color.FromArgb(255, 255, 255, 255), 1)

        ' x is the current day's left edge. y holds the x where the current month began, so x - y
        ' is the width of that month's band.
        x = 10
        y = x
        month_line = New Pen(Color.FromArgb(255, 32, 32, 32), 1)

        ' i_mois starts as the month of the day 120 days back, which is the first day drawn.
        i_mois = Val(calendrier.AddDays(-120).ToString("MM"))
        delta_mois = i_mois

        ' Walks 121 days from 120 days back up to the selected day, 4 pixels per day, covering x =
        ' 10 to x = 493.
        For j = 120 To 0 Step -1

            delta_mois = Val(calendrier.AddDays(-j).ToString("MM"))
            ' Even-numbered months get the darker band and odd months the lighter one, so
            ' neighbouring months always differ.
            If delta_mois / 2 = Int(delta_mois / 2) Then
                draw_picture8.FillRectangle(pc_draw_small_frame_3, x, 251, 4, 11)
            Else
                draw_picture8.FillRectangle(pc_draw_small_frame_2, x, 251, 4, 11)
            End If
            ' At a month change, the code draws a white tick and a dark vertical line up through
            ' the chart area. It labels the month that just ended, then starts tracking the new
            ' one.
            If i_mois <> delta_mois Then
                draw_picture8.DrawLine(frame_marker, x, 245, x, 250)
                draw_picture8.DrawLine(month_line, x, 146, x, 244)
                texte = i_mois
                texte_width = draw_picture8.MeasureString(texte, pc_draw_small_font).Width

                ' The month number is drawn centred in its band only when the band is more than 5
                ' pixels wider than the text, so short partial months stay unlabelled.
                If (texte_width + 5) < x - y Then draw_picture8.DrawString(texte, pc_draw_small_font, pc_blanc, ((x - y) / 2) + y - (texte_width / 2), 250)
                i_mois = delta_mois
                y = x
            End If

            x = x + 4
        Next

        ' The final month never triggers a change inside the loop, so it is labelled here between
        ' its start y and the end x = 494.
        texte = delta_mois
        texte_width = draw_picture8.MeasureString(texte, pc_draw_small_font).Width
        If (texte_width + 5) < x - y Then draw_picture8.DrawString(texte, pc_draw_small_font, pc_blanc, ((x - y) / 2) + y - (texte_width / 2), 250)


        ' The entries of maximum_120days_value_display are read as fixed-position text. Day, month
        ' and year sit at characters 1-2, 4-5 and 7-10, hour and minute at 12-13 and 15-16, and
        ' the value from character 18 onward.
        temp_maxima = Val(Mid(maximum_120days_value_display(1), 18))
        If temp_maxima <> 0 Then

            ' Same rounding up to a multiple of 4 as the day chart, applied here to the 120-day
            ' maximum.
            If (temp_maxima / 4 = Int(temp_maxima / 4)) Then
                v_courbe = Int(temp_maxima / 4) * 4
            Else
                v_courbe = (Int(temp_maxima / 4) + 1) * 4
            End If

            temp_val = v_courbe / 4 * 3
            temp_30_step = v_courbe / 4 * 2
            temp_minimum = v_courbe / 4

            ' Bar i comes from nb_hit_strike_120day(i + 1), so the array is read from index 1 to
            ' 120. A bar at x = 486 - 4i lines up with the month strip's day i + 1 before
            ' calendrier.
            For i = 0 To 120

                ' Colour comes either from palette row 2 by position or from row 1 by value,
                ' scaled so a value equal to v_courbe maps to column 99.
                If Days60_gradiant.Checked = False Then
                    pc_draw_graph_100 = custom_palet.GetPixel(i, 2)
                    pc_draw_graph = New Pen(pc_draw_graph_100, 1)
                Else
                    pc_draw_graph_100 = custom_palet.GetPixel(Int(nb_hit_strike_120day(i + 1) * (99 / v_courbe)), 1)
                    pc_draw_graph = New Pen(pc_draw_graph_100, 1)
                End If

                x_position = 486 - (i * 4)


                ' The extra pass i = 120 draws the selected day itself at x = 490, the strip's
                ' last day. It uses v_today instead of the array and always takes its colour from
                ' row 2.
                If i = 120 Then

                    pc_draw_graph_100 = custom_palet.GetPixel(i, 2)
                    pc_draw_graph = New Pen(pc_draw_graph_100, 1)
                    ' Bars rise up to 99 pixels above the baseline y = 244. With v_courbe = 40, a
                    ' value of 40 reaches y = 145.
                    y_position = 244 - Int(Val(v_today.Text) * (99 / v_courbe))
                    x_position = 490
                Else
                    y_position = 244 - Int(nb_hit_strike_120day(i + 1) * (99 / v_courbe))
                End If


                ' Four adjacent 1-pixel lines give each day a 4-pixel-wide bar that fills its day
                ' slot in the month strip.
                draw_picture8.DrawLine(pc_draw_graph, x_position, y_position, x_position, 244)
                draw_picture8.DrawLine(pc_draw_graph, x_position + 1, y_position, x_position + 1, 244)
                draw_picture8.DrawLine(pc_draw_graph, x_position + 2, y_position, x_position + 2, 244)
                draw_picture8.DrawLine(pc_draw_graph, x_position + 3, y_position, x_position + 3, 244)


            Next
        End If


        ' A second pass over the same 121 days redraws the month boundary lines with the faint
        ' grid pen. It runs after the bars so the lines show on top of them.
        x = 10
        y = x


        i_mois = Val(calendrier.AddDays(-120).ToString("MM"))
        delta_mois = i_mois


        For j = 120 To 0 Step -1

            delta_mois = Val(calendrier.AddDays(-j).ToString("MM"))

            If i_mois <> delta_mois Then

                draw_picture8.DrawLine(dash_color, x, 145, x, 244)

                texte = i_mois
                texte_width = draw_picture8.MeasureString(texte, pc_draw_small_font).Width
                i_mois = delta_mois
                y = x
            End If

            x = x + 4
        Next


        ' Horizontal grid lines at y = 145, 170, 195 and 220, one for each quarter of the 120-day
        ' scale.
        For j = 145 To 230 Step 25
            draw_picture8.DrawLine(dash_color, 10, j, 493, j)
        Next

        ' temp_maxima now holds the 120-day maximum read from the first display entry, not the
        ' value used by the day chart.
        If (temp_maxima <> 0) Then
            texte = v_courbe
            texte_height = draw_picture8.MeasureString(texte, pc_draw_small_font).Height
            texte_width = draw_picture8.MeasureString(texte, pc_draw_small_font).Width
            draw_picture8.FillRectangle(pc_draw_rectangle, 501, 140, texte_width + 2, 11)
            draw_picture8.DrawString(texte, pc_draw_small_font, pc_blanc, 500, 139)
            texte = temp_val
            texte_height = draw_picture8.MeasureString(texte, pc_draw_small_font).Height
            texte_width = draw_picture8.MeasureString(texte, pc_draw_small_font).Width
            draw_picture8.FillRectangle(pc_draw_rectangle, 501, 165, texte_width + 2, 11)
            draw_picture8.DrawString(texte, pc_draw_small_font, pc_blanc, 500, 164)
            texte = temp_30_step
            texte_height = draw_picture8.MeasureString(texte, pc_draw_small_font).Height
            texte_width = draw_picture8.MeasureString(texte, pc_draw_small_font).Width
            draw_picture8.FillRectangle(pc_draw_rectangle, 501, 190, texte_width + 2, 11)
            draw_picture8.DrawString(texte, pc_draw_small_font, pc_blanc, 500, 189)

            texte = temp_minimum
            texte_height = draw_picture8.MeasureString(texte, pc_draw_small_font).Height
            texte_width = draw_picture8.MeasureString(texte, pc_draw_small_font).Width
            draw_picture8.FillRectangle(pc_draw_rectangle, 501, 215, texte_width + 2, 11)
            draw_picture8.DrawString(texte, pc_draw_small_font, pc_blanc, 500, 214)
        End If

        ' On a past date, the top bar compares the day's total with the 120-day maximum. On today,
        ' it compares the latest value with the value of the second display entry.
        If (calendrier.ToString("dd/MM/yyyy") <> maintenant.ToString("dd/MM/yyyy")) Then
            v_courbe = Val(Mid(maximum_120days_value_display(1), 18))

            temp_val = Val(v_today.Text)
            ' Raising the scale to the day's value keeps the bar within its 432-pixel track, which
            ' ends at x = 493.
            If temp_val > v_courbe Then v_courbe = temp_val
            If temp_val > 0 Then

                ' The bar is Int(ratio * 431) + 1 columns wide, starting at x = 62. For example,
                ' 50 of 200 gives Int(107.75) = 107, so columns 0 to 107 are drawn.
                For x_position = 0 To Int(((temp_val / v_courbe) * 431))
                    ' Assigning the result to the Integer i rounds the position to a palette
                    ' column from 0 to 49, so the bar runs through palette row 3 from left to
                    ' right.
                    i = (x_position / 431) * 49
                    pc_draw_graph_100 = custom_palet.GetPixel(i, 3)
                    pc_draw_graph = New Pen(pc_draw_graph_100, 1)

                    draw_picture8.DrawLine(pc_draw_graph, x_position + 62, 274, x_position + 62, 284)
                Next

                ' The percentage is truncated to two decimals: 1 of 3 gives Int(3333.33) / 100 =
                ' 33.33.
                texte = Str(Int((temp_val / v_courbe) * 10000) / 100) & " %"
                texte_height = draw_picture8.MeasureString(texte, pc_draw_small_font).Height
                texte_width = draw_picture8.MeasureString(texte, pc_draw_small_font).Width
                draw_picture8.FillRectangle(pc_draw_rectangle, 501, 274, texte_width - 2, 11)
                draw_picture8.DrawString(texte, pc_draw_small_font, pc_blanc, 497, 273)
            End If

            ' The lower bar is a fixed 0 to 100 scale in palette row 4. Values above 100 are
            ' capped at a full bar, while the label keeps the raw text.
            v_courbe = 100
            temp_val = Val(Danger_value.Text)
            If temp_val > v_courbe Then temp_val = v_courbe
            If temp_val > 0 Then
                For x_position = 0 To Int(((temp_val / v_courbe) * 431))
                    i = (x_position / 431) * 49
                    pc_draw_graph_100 = custom_palet.GetPixel(i, 4)
                    pc_draw_graph = New Pen(pc_draw_graph_100, 1)
                    draw_picture8.DrawLine(pc_draw_graph, x_position + 62, 286, x_position + 62, 296)
                Next

                texte = Str(Danger_value.Text) & " %"
                texte_height = draw_picture8.MeasureString(texte, pc_draw_small_font).Height
                texte_width = draw_picture8.MeasureString(texte, pc_draw_small_font).Width
                draw_picture8.FillRectangle(pc_draw_rectangle, 501, 286, texte_width - 2, 11)
                draw_picture8.DrawString(texte, pc_draw_small_font, pc_blanc, 497, 285)
            End If

        Else

            ' For today, the scale is the value of the second display entry, raised to TB_10m when
            ' TB_10m is larger.
            v_courbe = Val(Mid(maximum_120days_value_display(2), 18))

            temp_val = Val(TB_10m.Text)
            If temp_val > v_courbe Then v_courbe = temp_val
            If temp_val > 0 Then
                For x_position = 0 To Int(((temp_val / v_courbe) * 431))
                    i = (x_position / 431) * 49
                    pc_draw_graph_100 = custom_palet.GetPixel(i, 3)
                    pc_draw_graph = New Pen(pc_draw_graph_100, 1)
                    draw_picture8.DrawLine(pc_draw_graph, x_position + 62, 274, x_position + 62, 284)
                Next
            End If

            ' The scale can be 0 only when both values are 0, since any positive TB_10m raises it.
            ' This branch writes " 0 %" instead of dividing by zero.
            If v_courbe = 0 Then
                texte = " 0 %"
            Else
                texte = Str(Int((temp_val / v_courbe) * 10000) / 100) & " %"
            End If

            texte_height = draw_picture8.MeasureString(texte, pc_draw_small_font).Height
            texte_width = draw_picture8.MeasureString(texte, pc_draw_small_font).Width
            draw_picture8.FillRectangle(pc_draw_rectangle, 501, 274, texte_width - 2, 11)
            draw_picture8.DrawString(texte, pc_draw_small_font, pc_blanc, 497, 273)


            v_courbe = 100
            temp_val = Val(Danger_value.Text)
            If temp_val > v_courbe Then temp_val = v_courbe
            If temp_val > 0 Then
                For x_position = 0 To Int(((temp_val / v_courbe) * 431))
                    i = (x_position / 431) * 49
                    pc_draw_graph_100 = custom_palet.GetPixel(i, 4)
                    pc_draw_graph = New Pen(pc_draw_graph_100, 1)
                    draw_picture8.DrawLine(pc_draw_graph, x_position + 62, 286, x_position + 62, 296)
                Next
            End If


            texte = Str(Danger_value.Text) & " %"
            texte_height = draw_picture8.MeasureString(texte, pc_draw_small_font).Height
            texte_width = draw_picture8.MeasureString(texte, pc_draw_small_font).Width
            ' A negative value widens the text with a minus sign, so its label and box move 5
            ' pixels further left.
            If Val(Danger_value.Text) < 0 Then
                draw_picture8.FillRectangle(pc_draw_rectangle, 496, 286, texte_width + 1, 11)
                draw_picture8.DrawString(texte, pc_draw_small_font, pc_blanc, 495, 285)
            Else
                draw_picture8.FillRectangle(pc_draw_rectangle, 501, 286, texte_width - 2, 11)
                draw_picture8.DrawString(texte, pc_draw_small_font, pc_blanc, 497, 285)
            End If
        End If

        pc_draw_label_font = New Font("MS reference sans serif", 8)
        ' base_2 is the x centre for the next column of text panels: 86 and 227 here, then 330,
        ' 355 and 475 below.
        base_2 = 86

        ' These panels are drawn only when the 120-day maximum is non-zero.
        If temp_maxima <> 0 Then
            ' The first entry supplies only a date and a value. The second, third and fourth
            ' entries also parse hour and minute, and are shown as date and "HH:mm".
            date_value = New Date(Mid(maximum_120days_value_display(1), 7, 4), Mid(maximum_120days_value_display(1), 4, 2), Mid(maximum_120days_value_display(1), 1, 2))
            texte = date_value.ToString(CultureDate) & " - " & Mid(maximum_120days_value_display(1), 18)
            texte_height = draw_picture8.MeasureString(texte, pc_draw_label_font).Height
            texte_width = draw_picture8.MeasureString(texte, pc_draw_label_font).Width
            x_texte = base_2 - (texte_width / 2)
            y_texte = 63
            draw_picture8.FillRectangle(pc_draw_rectangle, x_texte, y_texte + 2, texte_width + 1, texte_height - 3)
            draw_picture8.DrawString(texte, pc_draw_label_font, pc_blanc, x_texte, y_texte)


            date_value = New Date(Mid(maximum_120days_value_display(2), 7, 4), Mid(maximum_120days_value_display(2), 4, 2), Mid(maximum_120days_value_display(2), 1, 2), Mid(maximum_120days_value_display(2), 12, 2), Mid(maximum_120days_value_display(2), 15, 2), 0)
            texte = date_value.ToString(CultureDate) & " - " & date_value.ToString("HH:mm")
            texte_height = draw_picture8.MeasureString(texte, pc_draw_label_font).Height
            texte_width = draw_picture8.MeasureString(texte, pc_draw_label_font).Width
            x_texte = base_2 - (texte_width / 2)
            y_texte = 95
            draw_picture8.FillRectangle(pc_draw_rectangle, x_texte, y_texte + 2, texte_width, texte_height - 3)
            draw_picture8.DrawString(texte, pc_draw_label_font, pc_blanc, x_texte, y_texte)

            ' Str is applied to the value text, unlike the dB labels below, which append " dB" to
            ' the raw text.
            texte = Str(Mid(maximum_120days_value_display(2), 18))
            texte_height = draw_picture8.MeasureString(texte, pc_draw_label_font).Height
            texte_width = draw_picture8.MeasureString(texte, pc_draw_label_font).Width
            x_texte = base_2 - (texte_width / 2)
            y_texte = 109
            draw_picture8.FillRectangle(pc_draw_rectangle, x_texte, y_texte + 2, texte_width, texte_height - 3)
            draw_picture8.DrawString(texte, pc_draw_label_font, pc_blanc, x_texte, y_texte)

            base_2 = 227

            date_value = New Date(Mid(maximum_120days_value_display(3), 7, 4), Mid(maximum_120days_value_display(3), 4, 2), Mid(maximum_120days_value_display(3), 1, 2), Mid(maximum_120days_value_display(3), 12, 2), Mid(maximum_120days_value_display(3), 15, 2), 0)
            texte = date_value.ToString(CultureDate) & " - " & date_value.ToString("HH:mm")
            texte_height = draw_picture8.MeasureString(texte, pc_draw_label_font).Height
            texte_width = draw_picture8.MeasureString(texte, pc_draw_label_font).Width
            x_texte = base_2 - (texte_width / 2)
            y_texte = 58
            draw_picture8.FillRectangle(pc_draw_rectangle, x_texte, y_texte + 2, texte_width, texte_height - 3)
            draw_picture8.DrawString(texte, pc_draw_label_font, pc_blanc, x_texte, y_texte)
            texte = Mid(maximum_120days_value_display(3), 18) & " dB"
            texte_height = draw_picture8.MeasureString(texte, pc_draw_label_font).Height
            texte_width = draw_picture8.MeasureString(texte, pc_draw_label_font).Width
            x_texte = base_2 - (texte_width / 2)
            y_texte = 71
            draw_picture8.FillRectangle(pc_draw_rectangle, x_texte, y_texte + 2, texte_width, texte_height - 3)
            draw_picture8.DrawString(texte, pc_draw_label_font, pc_blanc, x_texte, y_texte)


            date_value = New Date(Mid(maximum_120days_value_display(4), 7, 4), Mid(maximum_120days_value_display(4), 4, 2), Mid(maximum_120days_value_display(4), 1, 2), Mid(maximum_120days_value_display(4), 12, 2), Mid(maximum_120days_value_display(4), 15, 2), 0)
            texte = date_value.ToString(CultureDate) & " - " & date_value.ToString("HH:mm")
            texte_height = draw_picture8.MeasureString(texte, pc_draw_label_font).Height
            texte_width = draw_picture8.MeasureString(texte, pc_draw_label_font).Width
            x_texte = base_2 - (texte_width / 2)
            y_texte = 97
            draw_picture8.FillRectangle(pc_draw_rectangle, x_texte, y_texte + 2, texte_width, texte_height - 3)
            draw_picture8.DrawString(texte, pc_draw_label_font, pc_blanc, x_texte, y_texte)
            texte = Mid(maximum_120days_value_display(4), 18) & " dB"
            texte_height = draw_picture8.MeasureString(texte, pc_draw_label_font).Height
            texte_width = draw_picture8.MeasureString(texte, pc_draw_label_font).Width
            x_texte = base_2 - (texte_width / 2)
            y_texte = 110
            draw_picture8.FillRectangle(pc_draw_rectangle, x_texte, y_texte + 2, texte_width, texte_height - 3)
            draw_picture8.DrawString(texte, pc_draw_label_font, pc_blanc, x_texte, y_texte)
        End If

        ' For today, the latest interval values and v_today are drawn left-aligned from x = 364
        ' and x = 344.
        If (calendrier.ToString("dd/MM/yyyy") = maintenant.ToString("dd/MM/yyyy")) Then

            base_2 = 330

            texte = TB_10m.Text ' NOW
            texte_height = draw_picture8.MeasureString(texte, pc_draw_label_font).Height
            texte_width = draw_picture8.MeasureString(texte, pc_draw_label_font).Width
            x_texte = base_2 + 34
            y_texte = 62
            draw_picture8.FillRectangle(pc_draw_rectangle, x_texte, y_texte + 2, texte_width, texte_height - 3)
            draw_picture8.DrawString(texte, pc_draw_label_font, pc_blanc, x_texte, y_texte)

            texte = TB_20m.Text ' NOW
            texte_height = draw_picture8.MeasureString(texte, pc_draw_label_font).Height
            texte_width = draw_picture8.MeasureString(texte, pc_draw_label_font).Width
            x_texte = base_2 + 34
            y_texte = 76
            draw_picture8.FillRectangle(pc_draw_rectangle, x_texte, y_texte + 2, texte_width, texte_height - 3)
            draw_picture8.DrawString(texte, pc_draw_label_font, pc_blanc, x_texte, y_texte)

            texte = TB_30m.Text ' NOW
            texte_height = draw_picture8.MeasureString(texte, pc_draw_label_font).Height
            texte_width = draw_picture8.MeasureString(texte, pc_draw_label_font).Width
            x_texte = base_2 + 34
            y_texte = 90
            draw_picture8.FillRectangle(pc_draw_rectangle, x_texte, y_texte + 2, texte_width, texte_height - 3)
            draw_picture8.DrawString(texte, pc_draw_label_font, pc_blanc, x_texte, y_texte)


            texte = v_today.Text
            texte_height = draw_picture8.MeasureString(texte, pc_draw_label_font).Height
            texte_width = draw_picture8.MeasureString(texte, pc_draw_label_font).Width
            x_texte = base_2 + 14
            y_texte = 106
            draw_picture8.FillRectangle(pc_draw_rectangle, x_texte, y_texte + 2, texte_width, texte_height - 3)
            draw_picture8.DrawString(texte, pc_draw_label_font, pc_blanc, x_texte, y_texte)

        Else
            ' On a past date, this panel shows the times and dB values of the maximum and minimum.
            ' It is skipped when the day's total is 0.
            If Val(v_today.Text) <> 0 Then
                base_2 = 355
                texte = "at " & db_max_precis.Text & " "
                texte_height = draw_picture8.MeasureString(texte, pc_draw_label_font).Height
                texte_width = draw_picture8.MeasureString(texte, pc_draw_label_font).Width
                x_texte = base_2 - (texte_width / 2)
                y_texte = 58
                draw_picture8.FillRectangle(pc_draw_rectangle, x_texte, y_texte + 2, texte_width, texte_height - 3)
                draw_picture8.DrawString(texte, pc_draw_label_font, pc_blanc, x_texte, y_texte)
                texte = Str(v_dbMaxH.Text) & " dB "
                texte_height = draw_picture8.MeasureString(texte, pc_draw_label_font).Height
                texte_width = draw_picture8.MeasureString(texte, pc_draw_label_font).Width
                x_texte = base_2 - (texte_width / 2)
                y_texte = 71
                draw_picture8.FillRectangle(pc_draw_rectangle, x_texte, y_texte + 2, texte_width, texte_height - 3)
                draw_picture8.DrawString(texte, pc_draw_label_font, pc_blanc, x_texte, y_texte)
                texte = "at " & db_min_precis.Text
                texte_height = draw_picture8.MeasureString(texte, pc_draw_label_font).Height
                texte_width = draw_picture8.MeasureString(texte, pc_draw_label_font).Width
                x_texte = base_2 - (texte_width / 2)
                y_texte = 97
                draw_picture8.FillRectangle(pc_draw_rectangle, x_texte, y_texte + 2, texte_width, texte_height - 3)
                draw_picture8.DrawString(texte, pc_draw_label_font, pc_blanc, x_texte, y_texte)
                texte = Str(v_dbMinL.Text) & " dB "
                texte_height = draw_picture8.MeasureString(texte, pc_draw_label_font).Height
                texte_width = draw_picture8.MeasureString(texte, pc_draw_label_font).Width
                x_texte = base_2 - (texte_width / 2)
                y_texte = 110
                draw_picture8.FillRectangle(pc_draw_rectangle, x_texte, y_texte + 2, texte_width, texte_height - 3)
                draw_picture8.DrawString(texte, pc_draw_label_font, pc_blanc, x_texte, y_texte)
            End If
        End If

        If calendrier.ToString("dd/MM/yyyy") = maintenant.ToString("dd/MM/yyyy") Then

            base_2 = 475

            ' The sum of the six interval fields is drawn left-aligned at x = 497.
            texte = Val(TB_10m.Text) + Val(TB_20m.Text) + Val(TB_30m.Text) + Val(TB_40m.Text) + Val(TB_50m.Text) + Val(TB_60m.Text)
            texte_height = draw_picture8.MeasureString(texte, pc_draw_label_font).Height
            texte_width = draw_picture8.MeasureString(texte, pc_draw_label_font).Width
            x_texte = base_2 + 22
            y_texte = 62
            draw_picture8.FillRectangle(pc_draw_rectangle, x_texte, y_texte + 2, texte_width, texte_height - 3)
            draw_picture8.DrawString(texte, pc_draw_label_font, pc_blanc, x_texte, y_texte)

            ' The sum is divided by 60 and truncated to one decimal. For example, 130 gives 2.166,
            ' then Int(21.66) = 21, so 2.1.
            texte = Str(Int(((Val(TB_10m.Text) + Val(TB_20m.Text) + Val(TB_30m.Text) + Val(TB_40m.Text) + Val(TB_50m.Text) + Val(TB_60m.Text)) / 60) * 10) / 10)
            texte_height = draw_picture8.MeasureString(texte, pc_draw_label_font).Height
            texte_width = draw_picture8.MeasureString(texte, pc_draw_label_font).Width
            x_texte = base_2 + 22
            y_texte = 76
            draw_picture8.FillRectangle(pc_draw_rectangle, x_texte, y_texte + 2, texte_width - 4, texte_height - 3)
            ' The string from Str starts with a space for non-negative values. The text is drawn 4
            ' pixels left and the box narrowed by 4 pixels.
            draw_picture8.DrawString(texte, pc_draw_label_font, pc_blanc, x_texte - 4, y_texte)


            ' v_today divided by 1440 and truncated to one decimal, the same way: 2880 gives 2.
            texte = Str(Int((v_today.Text / 1440) * 10) / 10)
            texte_height = draw_picture8.MeasureString(texte, pc_draw_label_font).Height
            texte_width = draw_picture8.MeasureString(texte, pc_draw_label_font).Width
            x_texte = base_2 + 22
            y_texte = 90
            draw_picture8.FillRectangle(pc_draw_rectangle, x_texte, y_texte + 2, texte_width - 4, texte_height - 3)
            draw_picture8.DrawString(texte, pc_draw_label_font, pc_blanc, x_texte - 4, y_texte)

            ' The first element of the 120-day array is shown on both branches, at y = 106 for
            ' today and y = 110 otherwise.
            texte = nb_hit_strike_120day(1)
            texte_height = draw_picture8.MeasureString(texte, pc_draw_label_font).Height
            texte_width = draw_picture8.MeasureString(texte, pc_draw_label_font).Width
            x_texte = base_2 - 2
            y_texte = 106
            draw_picture8.FillRectangle(pc_draw_rectangle, x_texte, y_texte + 2, texte_width, texte_height - 3)
            draw_picture8.DrawString(texte, pc_draw_label_font, pc_blanc, x_texte, y_texte)
        Else
            base_2 = 475
            If Val(v_today.Text) <> 0 Then


                ' On past dates, v_today is shown divided by 24 and by 1440, each truncated to one
                ' decimal, followed by the raw total.
                texte = Str(Int((v_today.Text / 24) * 10) / 10)
                texte_height = draw_picture8.MeasureString(texte, pc_draw_label_font).Height
                texte_width = draw_picture8.MeasureString(texte, pc_draw_label_font).Width
                x_texte = base_2 + 22
                y_texte = 58
                draw_picture8.FillRectangle(pc_draw_rectangle, x_texte, y_texte + 2, texte_width - 4, texte_height - 3)
                draw_picture8.DrawString(texte, pc_draw_label_font, pc_blanc, x_texte - 4, y_texte)

                texte = Str(Int((v_today.Text / 1440) * 10) / 10)
                texte_height = draw_picture8.MeasureString(texte, pc_draw_label_font).Height
                texte_width = draw_picture8.MeasureString(texte, pc_draw_label_font).Width
                x_texte = base_2 + 22
                y_texte = 71
                draw_picture8.FillRectangle(pc_draw_rectangle, x_texte, y_texte + 2, texte_width - 4, texte_height - 3)
                draw_picture8.DrawString(texte, pc_draw_label_font, pc_blanc, x_texte - 4, y_texte)

                texte = v_today.Text
                texte_height = draw_picture8.MeasureString(texte, pc_draw_label_font).Height
                texte_width = draw_picture8.MeasureString(texte, pc_draw_label_font).Width
                x_texte = base_2 - 2
                y_texte = 97
                draw_picture8.FillRectangle(pc_draw_rectangle, x_texte, y_texte + 2, texte_width, texte_height - 3)
                draw_picture8.DrawString(texte, pc_draw_label_font, pc_blanc, x_texte, y_texte)
            End If

            texte = nb_hit_strike_120day(1)
            texte_height = draw_picture8.MeasureString(texte, pc_draw_label_font).Height
            texte_width = draw_picture8.MeasureString(texte, pc_draw_label_font).Width
            x_texte = base_2 - 2
            y_texte = 110
            draw_picture8.FillRectangle(pc_draw_rectangle, x_texte, y_texte + 2, texte_width, texte_height - 3)
            draw_picture8.DrawString(texte, pc_draw_label_font, pc_blanc, x_texte, y_texte)

        End If
        ' IP_crypte_picture runs only when Timer1 is enabled, the date is today and both IP
        ' options are checked. Since it is called before the Graphics is disposed, the picture is
        ' complete by then.
        If (Timer1.Enabled And calendrier.ToString("dd/MM/yyyy") = maintenant.ToString("dd/MM/yyyy")) AndAlso (IP_checkHours.Checked And IP_histogram.Checked) Then IP_crypte_picture()
        ' Releases the Graphics created at the start. The picture8 bitmap keeps everything drawn
        ' into it.
        draw_picture8.Dispose()


    End Sub


End Class
