' Draws a stepped force-versus-time profile for a move cycle with GDI+, either onto PictureBox2's
' image or onto a Bitmap the caller passes in. The profile is a chain of blue horizontal runs
' joined by vertical steps. It shows peak force during acceleration, then friction plus gravity
' plus opposing force at constant velocity, then f3 until travel ends, then gravity plus opposing
' force through dwell. Violet level lines, green time ticks and red numeric labels are added.
' Draw_ForceLayout supplies the axis line and titles, and every Draw_ForcePic overload maps forces
' and times to pixels between the shared start_boundary and end_boundary points. The StartTime
' overload centres zero force vertically and places times through secpx so moves can sit side by
' side; the other two scale from min(f3, 0) up to the peak across the whole width.
Partial Public Class MotorSizer_Dialog
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Draws one move, with x positions coming from secpx for times offset by StartTime. The y
    ''' scale puts zero force midway down the plot, with +MaxForce at the top edge and -MaxForce at
    ''' the bottom edge. Mass and Acceleration are not read. With toBitmap set, drawing goes into
    ''' allForcePlot, which must then hold an image because Graphics.FromImage rejects Nothing.
    ''' </summary>
    Private Sub Draw_ForcePic(ByVal Mass As Double, ByVal Acceleration As Double, ByVal Friction As Double, ByVal Opposing As Double, ByVal AccTime As Double, ByVal MaxVeloTime As Double, ByVal TravelTime As Double, ByVal TotalTime As Double, ByVal PeakForce As Double, ByVal f3 As Double, ByVal GravForce As Double, ByVal StartTime As Double, ByVal DwellTime As Double, ByVal MaxForce As Double, ByVal PrevForce As Double, Optional ByRef allForcePlot As Bitmap = Nothing, Optional ByVal toBitmap As Boolean = False)
        Dim g_force As Graphics
        If toBitmap Then
            g_force = Graphics.FromImage(allForcePlot)
            ' Only the bitmap path lays out axes and titles here; the PictureBox2 path adds no
            ' layout and draws over whatever the image already holds.
            Draw_ForceLayout(allForcePlot)
        Else
            g_force = Graphics.FromImage(PictureBox2.Image)
        End If
        Dim Vfont As New Font("Verdana", 6, FontStyle.Bold)
        Dim fontBrush As New SolidBrush(Color.Red)
        Dim g_pen_black As New Pen(Color.Black, 1)
        Dim g_pen_blue As New Pen(Color.Blue, 4)
        Dim g_pen_green As New Pen(Color.Green, 1)
        Dim g_pen_v As New Pen(Color.Violet, 1)
        Dim peak_f As Double = PeakForce
        ' Constant-velocity force level: friction plus gravity plus opposing force. For example,
        ' 12 + 30 + 8 gives 50.
        Dim idle_f As Double = Friction + GravForce + Opposing
        ' Zero reference: it gets its own 0.00 label, and the idle and f3 labels are tested
        ' against it for overlap.
        Dim s_f As Double = 0
        Dim max_f_graph As Double = peak_f
        Dim min_f_graph As Double = f3

        If (min_f_graph > s_f) Then
            min_f_graph = s_f
        End If
        Dim diff_f_graphh As Double
        ' The full plot height spans -MaxForce to +MaxForce, so any force with a magnitude above
        ' MaxForce lands outside the plot area.
        diff_f_graphh = MaxForce * 2

        ' Drawing needs a cycle longer than 0.00001 and a positive MaxForce; otherwise
        ' Draw_ForceDefault is drawn instead, so the divisions by TotalTime and diff_f_graphh
        ' below never see a zero divisor.
        If TotalTime > 0.00001 And diff_f_graphh > 0.0001 Then
            Dim start_x As Integer
            Dim end_x As Integer
            Dim start_y As Integer
            Dim end_y As Integer
            Dim temp_x As Double
            ' Y mapping is the plot midpoint minus height × force / (2 × MaxForce), rounded to
            ' whole pixels on assignment. With start_boundary.Y 300, end_boundary.Y 20, MaxForce
            ' 50 and force 25, this gives 300 − 140 − 280 × 25 / 100 = 90.
            start_y = start_boundary.Y - (start_boundary.Y - end_boundary.Y) / 2 - (start_boundary.Y - end_boundary.Y) * (peak_f) / diff_f_graphh
            ' PrevForce is the level the previous segment ended on. Because both ends share the x
            ' for StartTime, the first blue line is a vertical step from PrevForce up or down to
            ' this move's peak.
            end_y = start_boundary.Y - (start_boundary.Y - end_boundary.Y) / 2 - (start_boundary.Y - end_boundary.Y) * (PrevForce) / diff_f_graphh
            end_x = secpx(StartTime, TotalTime)
            start_x = end_x

            g_force.DrawLine(g_pen_blue, start_x, start_y, end_x, end_y) 'Trapezoid 1
            ' Each level gets a thin violet line across the whole plot, starting 10 px left of the
            ' axis. Each phase end gets a green tick from 10 px below the bottom edge up to the
            ' top edge.
            g_force.DrawLine(g_pen_v, start_boundary.X - 10, start_y, end_boundary.X, start_y)
            g_force.DrawLine(g_pen_green, end_x, start_boundary.Y + 10, end_x, end_boundary.Y) 'tick for x
            start_x = secpx(StartTime, TotalTime)

            start_y = start_boundary.Y - (start_boundary.Y - end_boundary.Y) / 2 - (start_boundary.Y - end_boundary.Y) * (peak_f) / diff_f_graphh

            ' Acceleration phase: the peak force is held from StartTime until StartTime + AccTime.
            end_x = secpx(StartTime + AccTime, TotalTime)
            end_y = start_y
            g_force.DrawLine(g_pen_blue, start_x, start_y, end_x, end_y) 'Trapezoid 1
            g_force.DrawLine(g_pen_v, start_boundary.X - 10, start_y, end_boundary.X, start_y)
            g_force.DrawLine(g_pen_green, end_x, start_boundary.Y + 10, end_x, end_boundary.Y) 'tick for x

            start_x = end_x
            start_y = start_y
            end_x = end_x
            ' Both ends share the x at the end of acceleration, so this draws a vertical drop from
            ' the peak to idle_f.
            end_y = start_boundary.Y - (start_boundary.Y - end_boundary.Y) / 2 - (start_boundary.Y - end_boundary.Y) * (idle_f) / diff_f_graphh

            g_force.DrawLine(g_pen_blue, start_x, start_y, end_x, end_y) 'pk-idle


            start_x = start_x
            start_y = end_y

            ' Constant-velocity phase: idle_f is held until StartTime + AccTime + MaxVeloTime.
            end_x = secpx(StartTime + AccTime + MaxVeloTime, TotalTime)
            end_y = start_y
            g_force.DrawLine(g_pen_blue, start_x, start_y, end_x, end_y) 'Trapezoid 1
            g_force.DrawLine(g_pen_v, start_boundary.X - 10, start_y, end_boundary.X, start_y)
            g_force.DrawLine(g_pen_green, end_x, start_boundary.Y + 10, end_x, end_boundary.Y) 'tick for x

            start_x = end_x
            start_y = end_y
            end_x = start_x
            ' f3 may be negative; on this centred scale a negative value lands below the midpoint.
            end_y = start_boundary.Y - (start_boundary.Y - end_boundary.Y) / 2 - (start_boundary.Y - end_boundary.Y) * (f3) / diff_f_graphh

            g_force.DrawLine(g_pen_blue, start_x, start_y, end_x, end_y) 'idle-dwell-reset

            start_x = end_x
            start_y = end_y
            ' f3 is held until StartTime + TravelTime, so its run lasts TravelTime − AccTime −
            ' MaxVeloTime.
            end_x = secpx(StartTime + TravelTime, TotalTime)
            end_y = start_y

            g_force.DrawLine(g_pen_blue, start_x, start_y, end_x, end_y) 'Trapezoid 1
            g_force.DrawLine(g_pen_v, start_boundary.X - 10, start_y, end_boundary.X, start_y)
            g_force.DrawLine(g_pen_green, end_x, start_boundary.Y + 10, end_x, end_boundary.Y) 'tick for x


            start_x = end_x
            start_y = end_y
            end_x = start_x
            ' The dwell level is gravity plus opposing force only; friction is not part of it.
            end_y = start_boundary.Y - (start_boundary.Y - end_boundary.Y) / 2 - (start_boundary.Y - end_boundary.Y) * (GravForce + Opposing) / diff_f_graphh

            g_force.DrawLine(g_pen_blue, start_x, start_y, end_x, end_y) 'f3-grav/drag

            start_x = end_x
            start_y = end_y
            ' Dwell ends at StartTime + TravelTime + DwellTime, which is the right end of this
            ' move.
            end_x = secpx(StartTime + TravelTime + DwellTime, TotalTime)
            end_y = start_y


            g_force.DrawLine(g_pen_blue, start_x, start_y, end_x, end_y) 'Trapezoid 1
            ' A thin black line at the final level runs from the y axis to 80 px past the right
            ' boundary.
            g_force.DrawLine(g_pen_black, start_boundary.X, start_y, end_boundary.X + 80, end_y)

            g_force.DrawLine(g_pen_v, start_boundary.X - 10, start_y, end_boundary.X, start_y)
            g_force.DrawLine(g_pen_green, end_x, start_boundary.Y + 10, end_x, end_boundary.Y) 'tick for x

            '################################################################################################################
            start_x = start_boundary.X - 20
            ' Force labels start 20 px left of the axis and move 5 px further left for each
            ' integer digit. The loop divides by 10 while the magnitude is at least 1: for 1234.5
            ' it runs four times, giving X − 40, while a value below 1 stays at X − 20.
            Dim variable As Double = peak_f

            Do While Math.Abs(variable) >= 1
                start_x = start_x - 5
                variable = variable / 10
            Loop
            ' The label uses the same y mapping, lifted 5 px so the text sits over its level line.
            start_y = start_boundary.Y - (start_boundary.Y - end_boundary.Y) / 2 - (start_boundary.Y - end_boundary.Y) * (peak_f) / diff_f_graphh - 5
            g_force.DrawString(peak_f.ToString("0.00"), Vfont, fontBrush, start_x, start_y)
            'Draw Grav Forces
            start_x = start_boundary.X - 20
            variable = GravForce + Opposing

            Do While Math.Abs(variable) >= 1
                start_x = start_x - 5
                variable = variable / 10
            Loop

            ' The dwell-level label is drawn only when gravity plus opposing force is positive; a
            ' zero or negative sum gets no label.
            If ((GravForce + Opposing) > 0) Then
                start_y = start_boundary.Y - (start_boundary.Y - end_boundary.Y) / 2 - (start_boundary.Y - end_boundary.Y) * (GravForce + Opposing) / diff_f_graphh - 5
                g_force.DrawString((GravForce + Opposing).ToString("0.00"), Vfont, fontBrush, start_x, start_y)
            End If
            '################################################################################################################
            start_x = start_boundary.X - 20
            variable = idle_f

            Do While Math.Abs(variable) >= 1
                start_x = start_x - 5
                variable = variable / 10
            Loop
            ' The idle label is skipped when idle_f lies within 1% of the plotted span from zero,
            ' where it would overprint the 0.00 label. For example, with a span of 100 and idle_f
            ' of 0.5, the ratio is 0.005, so no label is drawn.
            If Math.Abs((idle_f - s_f) / diff_f_graphh) > 0.01 Then
                start_y = start_boundary.Y - (start_boundary.Y - end_boundary.Y) / 2 - (start_boundary.Y - end_boundary.Y) * (idle_f) / diff_f_graphh - 5
                g_force.DrawString(idle_f.ToString("0.00"), Vfont, fontBrush, start_x, start_y)
            End If
            '################################################################################################################
            start_x = start_boundary.X - 25
            variable = s_f
            ' The zero label always goes at X − 25 with no digit shift, since 0 has no integer
            ' digits.
            start_y = start_boundary.Y - (start_boundary.Y - end_boundary.Y) / 2 - (start_boundary.Y - end_boundary.Y) * (s_f) / diff_f_graphh - 5
            g_force.DrawString(s_f.ToString("0.00"), Vfont, fontBrush, start_x, start_y)

            ' start_x is already X − 25 from the zero label on both paths. The f3 label then
            ' shifts 5 px per integer digit, like the other labels.
            If f3 < 0 Then
                start_x = start_boundary.X - 25
            End If
            variable = f3

            Do While Math.Abs(variable) >= 1
                start_x = start_x - 5
                variable = variable / 10
            Loop
            ' f3 is labelled only when it is more than 1% of the span away from both idle_f and
            ' zero, so it cannot overprint either of those labels.
            If Math.Abs((f3 - idle_f) / diff_f_graphh) > 0.01 And Math.Abs((f3 - s_f) / diff_f_graphh) > 0.01 Then

                start_y = start_boundary.Y - (start_boundary.Y - end_boundary.Y) / 2 - (start_boundary.Y - end_boundary.Y) * (f3) / diff_f_graphh - 5
                g_force.DrawString(f3.ToString("0.00"), Vfont, fontBrush, start_x, start_y)
            End If


            '################################################################################################################
            If AccTime / TotalTime > 0.0001 Then
                ' Time labels sit 12 px below the bottom edge and 5 px left of their tick. Each
                ' one is drawn only when its phase lasts more than 0.01% of TotalTime, so a
                ' zero-length phase does not stack a second label on the same tick.
                start_y = start_boundary.Y + 12
                start_x = secpx(StartTime + AccTime, TotalTime) - 5
                ' These labels show absolute time, meaning StartTime plus the phase end, with
                ' three decimals.
                g_force.DrawString((StartTime + AccTime).ToString("0.000"), Vfont, fontBrush, start_x, start_y)
            End If
            If MaxVeloTime / TotalTime > 0.0001 Then

                start_y = start_boundary.Y + 12
                start_x = secpx(StartTime + AccTime + MaxVeloTime, TotalTime) - 5
                ' temp_x keeps the constant-velocity label's x for the crowding tests below. When
                ' that label is skipped, temp_x stays 0.
                temp_x = start_x
                g_force.DrawString((StartTime + AccTime + MaxVeloTime).ToString("0.000"), Vfont, fontBrush, start_x, start_y)
            End If
            ' A travel-end label appears only when more than 0.01% of TotalTime remains after
            ' TravelTime.
            If (TotalTime - TravelTime) / TotalTime > 0.0001 Then

                start_y = start_boundary.Y + 12
                start_x = secpx(StartTime + TravelTime, TotalTime) - 5

                ' A label closer than 25 px to the constant-velocity label is lifted 8 px. For
                ' example, labels at x 200 and 215 are 15 px apart, so the travel label moves up.
                If (start_x - temp_x < 25) Then
                    start_y = start_y - 8
                End If
                g_force.DrawString((StartTime + TravelTime).ToString("0.000"), Vfont, fontBrush, start_x, start_y)
            End If
            start_y = start_boundary.Y + 12
            ' The end-of-dwell label is always drawn.
            start_x = secpx(StartTime + TravelTime + DwellTime, TotalTime) - 5

            ' With no dwell, the travel-end label is skipped and the cycle-end label takes its
            ' place, so it gets the same 8 px lift when crowded.
            If (TotalTime - TravelTime) / TotalTime < 0.0001 And start_x - temp_x < 25 Then
                start_y = start_y - 8
            End If
            g_force.DrawString((StartTime + TravelTime + DwellTime).ToString("0.000"), Vfont, fontBrush, start_x, start_y)

        Else
            ' For degenerate input, nothing is plotted from the arguments and Draw_ForceDefault
            ' takes over.
            Draw_ForceDefault()
        End If


        ' Both branches reach this point, so the font, brush, pens and Graphics created at the top
        ' are released whether or not the profile was drawn.
        Vfont.Dispose()
        fontBrush.Dispose()

        g_pen_black.Dispose()
        g_pen_blue.Dispose()
        g_pen_green.Dispose()
        g_pen_v.Dispose()
        g_force.Dispose()

        ' Refresh repaints the form and its children, so PictureBox2 shows what was drawn into its
        ' image.
        Me.Refresh()
    End Sub
    ''' <summary>
    ''' Whole-cycle version drawn on PictureBox2's image. It starts at time 0 and fills the full
    ''' width using x = start_boundary.X + width × t / TotalTime. The y scale runs from min(f3, 0)
    ''' at the bottom edge to PeakForce at the top. Mass and Acceleration are not read.
    ''' </summary>
    Private Sub Draw_ForcePic(ByVal Mass As Double, ByVal Acceleration As Double, ByVal Friction As Double, ByVal Opposing As Double, ByVal AccTime As Double, ByVal MaxVeloTime As Double, ByVal TravelTime As Double, ByVal TotalTime As Double, ByVal PeakForce As Double, ByVal f3 As Double, ByVal GravForce As Double)
        Dim g_force As Graphics
        g_force = Graphics.FromImage(PictureBox2.Image)
        Dim Vfont As New Font("Verdana", 6, FontStyle.Bold)
        Dim fontBrush As New SolidBrush(Color.Red)
        Dim g_pen_black As New Pen(Color.Black, 1)
        Dim g_pen_blue As New Pen(Color.Blue, 4)
        Dim g_pen_green As New Pen(Color.Green, 1)
        Dim g_pen_v As New Pen(Color.Violet, 1)
        Dim peak_f As Double = PeakForce
        Dim idle_f As Double = Friction + GravForce + Opposing
        Dim s_f As Double = 0
        ' Lays the axes and titles onto PictureBox2's image before the profile is drawn over them.
        Draw_ForceLayout()
        Dim max_f_graph As Double = peak_f
        Dim min_f_graph As Double = f3

        ' min_f_graph becomes the lower of f3 and zero, so the zero line never falls below the
        ' bottom edge and a negative f3 stretches the scale downward.
        If (min_f_graph > s_f) Then
            min_f_graph = s_f
        End If
        ' For example, a peak of 100 and f3 of −20 give min −20 and a span of 120. Zero then sits
        ' 20/120, one sixth of the height, above the bottom edge.
        Dim diff_f_graph As Double = max_f_graph - min_f_graph
        ' Drawing needs a positive duration and a peak above min_f_graph; otherwise
        ' Draw_ForceDefault is drawn, and the divisions below never see a zero divisor.
        If TotalTime > 0.00001 And diff_f_graph > 0.0001 Then
            Dim start_x As Integer
            Dim end_x As Integer
            Dim start_y As Integer
            Dim end_y As Integer
            Dim temp_x As Double

            start_x = start_boundary.X
            ' Y mapping is start_boundary.Y − height × (force − min) / span, so min_f_graph lands
            ' on the bottom edge and the peak on the top edge.
            start_y = start_boundary.Y - (start_boundary.Y - end_boundary.Y) * (peak_f - min_f_graph) / diff_f_graph
            ' The first run starts at the left boundary with no vertical entry step, unlike the
            ' StartTime overload.
            end_x = start_boundary.X + (end_boundary.X - start_boundary.X) * AccTime / TotalTime
            end_y = start_y

            g_force.DrawLine(g_pen_blue, start_x, start_y, end_x, end_y) 'Trapezoid 1
            g_force.DrawLine(g_pen_v, start_boundary.X - 10, start_y, end_boundary.X, start_y)
            g_force.DrawLine(g_pen_green, end_x, start_boundary.Y + 10, end_x, end_boundary.Y) 'tick for x

            start_x = end_x
            start_y = start_y
            end_x = end_x
            ' The x is unchanged, so this is a vertical drop from the peak to idle_f at the end of
            ' acceleration.
            end_y = start_boundary.Y - (start_boundary.Y - end_boundary.Y) * (idle_f - min_f_graph) / diff_f_graph

            g_force.DrawLine(g_pen_blue, start_x, start_y, end_x, end_y) 'pk-idle

            start_x = start_x
            start_y = end_y
            end_x = start_boundary.X + (end_boundary.X - start_boundary.X) * (AccTime + MaxVeloTime) / TotalTime
            end_y = start_y
            g_force.DrawLine(g_pen_blue, start_x, start_y, end_x, end_y) 'Trapezoid 1
            g_force.DrawLine(g_pen_v, start_boundary.X - 10, start_y, end_boundary.X, start_y)
            g_force.DrawLine(g_pen_green, end_x, start_boundary.Y + 10, end_x, end_boundary.Y) 'tick for x

            start_x = end_x
            start_y = end_y
            end_x = start_x
            ' Drop to f3 at the end of constant velocity; f3 is then held until TravelTime.
            end_y = start_boundary.Y - (start_boundary.Y - end_boundary.Y) * (f3 - min_f_graph) / diff_f_graph

            g_force.DrawLine(g_pen_blue, start_x, start_y, end_x, end_y) 'idle-dwell-reset

            start_x = end_x
            start_y = end_y
            end_x = start_boundary.X + (end_boundary.X - start_boundary.X) * TravelTime / TotalTime
            end_y = start_y

            g_force.DrawLine(g_pen_blue, start_x, start_y, end_x, end_y) 'Trapezoid 1
            g_force.DrawLine(g_pen_v, start_boundary.X - 10, start_y, end_boundary.X, start_y)
            g_force.DrawLine(g_pen_green, end_x, start_boundary.Y + 10, end_x, end_boundary.Y) 'tick for x

            start_x = end_x
            start_y = end_y
            end_x = start_x
            ' The dwell level is gravity plus opposing force, without friction.
            end_y = start_boundary.Y - (start_boundary.Y - end_boundary.Y) * (GravForce + Opposing - min_f_graph) / diff_f_graph

            g_force.DrawLine(g_pen_blue, start_x, start_y, end_x, end_y) 'f3-grav/drag

            start_x = end_x
            start_y = end_y
            ' The last run always ends at the right boundary, so any time after TravelTime is
            ' drawn at the dwell level.
            end_x = start_boundary.X + (end_boundary.X - start_boundary.X)
            end_y = start_y


            g_force.DrawLine(g_pen_blue, start_x, start_y, end_x, end_y) 'Trapezoid 1
            g_force.DrawLine(g_pen_black, start_boundary.X, start_y, end_boundary.X + 80, end_y)

            g_force.DrawLine(g_pen_v, start_boundary.X - 10, start_y, end_boundary.X, start_y)
            g_force.DrawLine(g_pen_green, end_x, start_boundary.Y + 10, end_x, end_boundary.Y) 'tick for x

            '################################################################################################################
            start_x = start_boundary.X - 20
            ' Force labels use the same digit shift as in the StartTime overload: 5 px further
            ' left per integer digit, starting from X − 20.
            Dim variable As Double = peak_f

            Do While Math.Abs(variable) >= 1
                start_x = start_x - 5
                variable = variable / 10
            Loop
            start_y = start_boundary.Y - (start_boundary.Y - end_boundary.Y) * (peak_f - min_f_graph) / diff_f_graph - 5
            g_force.DrawString(peak_f.ToString("0.00"), Vfont, fontBrush, start_x, start_y)
            'Draw Grav Forces
            start_x = start_boundary.X - 20
            variable = GravForce + Opposing

            Do While Math.Abs(variable) >= 1
                start_x = start_x - 5
                variable = variable / 10
            Loop

            If ((GravForce + Opposing) > 0) Then
                start_y = start_boundary.Y - (start_boundary.Y - end_boundary.Y) * (GravForce + Opposing - min_f_graph) / diff_f_graph - 5
                g_force.DrawString((GravForce + Opposing).ToString("0.00"), Vfont, fontBrush, start_x, start_y)
            End If
            '################################################################################################################
            start_x = start_boundary.X - 20
            variable = idle_f

            Do While Math.Abs(variable) >= 1
                start_x = start_x - 5
                variable = variable / 10
            Loop
            ' The idle label is skipped within 1% of the span from zero; with a span of 120, that
            ' means |idle_f| up to 1.2.
            If Math.Abs((idle_f - s_f) / diff_f_graph) > 0.01 Then
                start_y = start_boundary.Y - (start_boundary.Y - end_boundary.Y) * (idle_f - min_f_graph) / diff_f_graph - 5
                g_force.DrawString(idle_f.ToString("0.00"), Vfont, fontBrush, start_x, start_y)
            End If
            '################################################################################################################
            start_x = start_boundary.X - 25
            variable = s_f
            ' The zero label sits on the zero line, which is above the bottom edge whenever f3 is
            ' negative.
            start_y = start_boundary.Y - (start_boundary.Y - end_boundary.Y) * (s_f - min_f_graph) / diff_f_graph - 5
            g_force.DrawString(s_f.ToString("0.00"), Vfont, fontBrush, start_x, start_y)

            If f3 < 0 Then
                start_x = start_boundary.X - 25
            End If
            variable = f3

            Do While Math.Abs(variable) >= 1
                start_x = start_x - 5
                variable = variable / 10
            Loop
            ' f3 is labelled only when it is more than 1% of the span away from both idle_f and
            ' zero.
            If Math.Abs((f3 - idle_f) / diff_f_graph) > 0.01 And Math.Abs((f3 - s_f) / diff_f_graph) > 0.01 Then

                start_y = start_boundary.Y - (start_boundary.Y - end_boundary.Y) * (f3 - min_f_graph) / diff_f_graph - 5
                g_force.DrawString(f3.ToString("0.00"), Vfont, fontBrush, start_x, start_y)
            End If


            '################################################################################################################
            If AccTime / TotalTime > 0.0001 Then
                start_y = start_boundary.Y + 12
                start_x = start_boundary.X + (end_boundary.X - start_boundary.X) * AccTime / TotalTime - 5
                ' Time labels here are measured from the cycle start, for example AccTime itself
                ' rather than a sum with StartTime.
                g_force.DrawString(AccTime.ToString("0.000"), Vfont, fontBrush, start_x, start_y)
            End If
            If MaxVeloTime / TotalTime > 0.0001 Then

                start_y = start_boundary.Y + 12
                start_x = start_boundary.X + (end_boundary.X - start_boundary.X) * (AccTime + MaxVeloTime) / TotalTime - 5
                ' temp_x keeps the constant-velocity label's x for the crowding tests; it stays 0
                ' when that label is skipped.
                temp_x = start_x
                g_force.DrawString((AccTime + MaxVeloTime).ToString("0.000"), Vfont, fontBrush, start_x, start_y)
            End If
            If (TotalTime - TravelTime) / TotalTime > 0.0001 Then

                start_y = start_boundary.Y + 12
                start_x = start_boundary.X + (end_boundary.X - start_boundary.X) * (TravelTime) / TotalTime - 5

                ' The same 25 px crowding test applies: the travel label is lifted 8 px when it is
                ' too close to the constant-velocity label.
                If (start_x - temp_x < 25) Then
                    start_y = start_y - 8
                End If
                g_force.DrawString(TravelTime.ToString("0.000"), Vfont, fontBrush, start_x, start_y)
            End If
            start_y = start_boundary.Y + 12
            ' The TotalTime label always sits at the right boundary, minus the usual 5 px.
            start_x = start_boundary.X + (end_boundary.X - start_boundary.X) - 5

            ' When no time remains after travel, the TotalTime label takes the travel label's
            ' place and gets the same 8 px lift when crowded.
            If (TotalTime - TravelTime) / TotalTime < 0.0001 And start_x - temp_x < 25 Then
                start_y = start_y - 8
            End If
            g_force.DrawString(TotalTime.ToString("0.000"), Vfont, fontBrush, start_x, start_y)

        Else
            Draw_ForceDefault()
        End If


        Vfont.Dispose()
        fontBrush.Dispose()

        g_pen_black.Dispose()
        g_pen_blue.Dispose()
        g_pen_green.Dispose()
        g_pen_v.Dispose()
        g_force.Dispose()

        Me.Refresh()
    End Sub
    ''' <summary>
    ''' Whole-cycle drawing into the caller's ForcePlot, with the same scaling and labels as the
    ''' PictureBox2 version. It does not call Refresh at the end. With degenerate input it has no
    ''' Draw_ForceDefault fallback, so ForcePlot keeps only its layout.
    ''' </summary>
    Private Sub Draw_ForcePic(ByVal Mass As Double, ByVal Acceleration As Double, ByVal Friction As Double, ByVal Opposing As Double, ByVal AccTime As Double, ByVal MaxVeloTime As Double, ByVal TravelTime As Double, ByVal TotalTime As Double, ByVal PeakForce As Double, ByVal f3 As Double, ByVal GravForce As Double, ByRef ForcePlot As Bitmap)
        Dim g_force As Graphics
        g_force = Graphics.FromImage(ForcePlot)
        Dim Vfont As New Font("Verdana", 6, FontStyle.Bold)
        Dim fontBrush As New SolidBrush(Color.Red)
        Dim g_pen_black As New Pen(Color.Black, 1)
        Dim g_pen_blue As New Pen(Color.Blue, 4)
        Dim g_pen_green As New Pen(Color.Green, 1)
        Dim g_pen_v As New Pen(Color.Violet, 1)

        ' Axes and titles go onto ForcePlot before the profile.
        Draw_ForceLayout(ForcePlot)
        Dim peak_f As Double = PeakForce
        Dim idle_f As Double = Friction + GravForce + Opposing
        Dim s_f As Double = 0
        ' This parameterless call also lays out PictureBox2's image and refreshes the form,
        ' separately from ForcePlot.
        Draw_ForceLayout()
        Dim max_f_graph As Double = peak_f
        Dim min_f_graph As Double = f3

        If (min_f_graph > s_f) Then
            min_f_graph = s_f
        End If
        Dim diff_f_graph As Double = max_f_graph - min_f_graph
        ' Same precondition as the other overloads: a duration above 0.00001 and a peak above
        ' min(f3, 0).
        If TotalTime > 0.00001 And diff_f_graph > 0.0001 Then
            Dim start_x As Integer
            Dim end_x As Integer
            Dim start_y As Integer
            Dim end_y As Integer
            Dim temp_x As Double

            start_x = start_boundary.X
            ' min_f_graph maps to the bottom edge and the peak to the top edge, rounded to whole
            ' pixels.
            start_y = start_boundary.Y - (start_boundary.Y - end_boundary.Y) * (peak_f - min_f_graph) / diff_f_graph
            end_x = start_boundary.X + (end_boundary.X - start_boundary.X) * AccTime / TotalTime
            end_y = start_y

            g_force.DrawLine(g_pen_blue, start_x, start_y, end_x, end_y) 'Trapezoid 1
            g_force.DrawLine(g_pen_v, start_boundary.X - 10, start_y, end_boundary.X, start_y)
            g_force.DrawLine(g_pen_green, end_x, start_boundary.Y + 10, end_x, end_boundary.Y) 'tick for x

            start_x = end_x
            start_y = start_y
            end_x = end_x
            end_y = start_boundary.Y - (start_boundary.Y - end_boundary.Y) * (idle_f - min_f_graph) / diff_f_graph

            g_force.DrawLine(g_pen_blue, start_x, start_y, end_x, end_y) 'pk-idle

            start_x = start_x
            start_y = end_y
            end_x = start_boundary.X + (end_boundary.X - start_boundary.X) * (AccTime + MaxVeloTime) / TotalTime
            end_y = start_y
            g_force.DrawLine(g_pen_blue, start_x, start_y, end_x, end_y) 'Trapezoid 1
            g_force.DrawLine(g_pen_v, start_boundary.X - 10, start_y, end_boundary.X, start_y)
            g_force.DrawLine(g_pen_green, end_x, start_boundary.Y + 10, end_x, end_boundary.Y) 'tick for x

            start_x = end_x
            start_y = end_y
            end_x = start_x
            end_y = start_boundary.Y - (start_boundary.Y - end_boundary.Y) * (f3 - min_f_graph) / diff_f_graph

            g_force.DrawLine(g_pen_blue, start_x, start_y, end_x, end_y) 'idle-dwell-reset

            start_x = end_x
            start_y = end_y
            end_x = start_boundary.X + (end_boundary.X - start_boundary.X) * TravelTime / TotalTime
            end_y = start_y

            g_force.DrawLine(g_pen_blue, start_x, start_y, end_x, end_y) 'Trapezoid 1
            g_force.DrawLine(g_pen_v, start_boundary.X - 10, start_y, end_boundary.X, start_y)
            g_force.DrawLine(g_pen_green, end_x, start_boundary.Y + 10, end_x, end_boundary.Y) 'tick for x

            start_x = end_x
            start_y = end_y
            end_x = start_x
            end_y = start_boundary.Y - (start_boundary.Y - end_boundary.Y) * (GravForce + Opposing - min_f_graph) / diff_f_graph

            g_force.DrawLine(g_pen_blue, start_x, start_y, end_x, end_y) 'f3-grav/drag

            start_x = end_x
            start_y = end_y
            ' The dwell level is held to the right boundary, covering all time after TravelTime.
            end_x = start_boundary.X + (end_boundary.X - start_boundary.X)
            end_y = start_y


            g_force.DrawLine(g_pen_blue, start_x, start_y, end_x, end_y) 'Trapezoid 1
            g_force.DrawLine(g_pen_black, start_boundary.X, start_y, end_boundary.X + 80, end_y)

            g_force.DrawLine(g_pen_v, start_boundary.X - 10, start_y, end_boundary.X, start_y)
            g_force.DrawLine(g_pen_green, end_x, start_boundary.Y + 10, end_x, end_boundary.Y) 'tick for x

            '################################################################################################################
            start_x = start_boundary.X - 20
            Dim variable As Double = peak_f

            Do While Math.Abs(variable) >= 1
                start_x = start_x - 5
                variable = variable / 10
            Loop
            start_y = start_boundary.Y - (start_boundary.Y - end_boundary.Y) * (peak_f - min_f_graph) / diff_f_graph - 5
            g_force.DrawString(peak_f.ToString("0.00"), Vfont, fontBrush, start_x, start_y)
            'Draw Grav Forces
            start_x = start_boundary.X - 20
            variable = GravForce + Opposing

            Do While Math.Abs(variable) >= 1
                start_x = start_x - 5
                variable = variable / 10
            Loop

            If ((GravForce + Opposing) > 0) Then
                start_y = start_boundary.Y - (start_boundary.Y - end_boundary.Y) * (GravForce + Opposing - min_f_graph) / diff_f_graph - 5
                g_force.DrawString((GravForce + Opposing).ToString("0.00"), Vfont, fontBrush, start_x, start_y)
            End If
            '################################################################################################################
            start_x = start_boundary.X - 20
            variable = idle_f

            Do While Math.Abs(variable) >= 1
                start_x = start_x - 5
                variable = variable / 10
            Loop
            If Math.Abs((idle_f - s_f) / diff_f_graph) > 0.01 Then
                start_y = start_boundary.Y - (start_boundary.Y - end_boundary.Y) * (idle_f - min_f_graph) / diff_f_graph - 5
                g_force.DrawString(idle_f.ToString("0.00"), Vfont, fontBrush, start_x, start_y)
            End If
            '################################################################################################################
            start_x = start_boundary.X - 25
            variable = s_f
            start_y = start_boundary.Y - (start_boundary.Y - end_boundary.Y) * (s_f - min_f_graph) / diff_f_graph - 5
            g_force.DrawString(s_f.ToString("0.00"), Vfont, fontBrush, start_x, start_y)

            If f3 < 0 Then
                start_x = start_boundary.X - 25
            End If
            variable = f3

            Do While Math.Abs(variable) >= 1
                start_x = start_x - 5
                variable = variable / 10
            Loop
            If Math.Abs((f3 - idle_f) / diff_f_graph) > 0.01 And Math.Abs((f3 - s_f) / diff_f_graph) > 0.01 Then

                start_y = start_boundary.Y - (start_boundary.Y - end_boundary.Y) * (f3 - min_f_graph) / diff_f_graph - 5
                g_force.DrawString(f3.ToString("0.00"), Vfont, fontBrush, start_x, start_y)
            End If


            '################################################################################################################
            If AccTime / TotalTime > 0.0001 Then
                start_y = start_boundary.Y + 12
                start_x = start_boundary.X + (end_boundary.X - start_boundary.X) * AccTime / TotalTime - 5
                ' Labels are times from the cycle start, printed with three decimals.
                g_force.DrawString(AccTime.ToString("0.000"), Vfont, fontBrush, start_x, start_y)
            End If
            If MaxVeloTime / TotalTime > 0.0001 Then

                start_y = start_boundary.Y + 12
                start_x = start_boundary.X + (end_boundary.X - start_boundary.X) * (AccTime + MaxVeloTime) / TotalTime - 5
                temp_x = start_x
                g_force.DrawString((AccTime + MaxVeloTime).ToString("0.000"), Vfont, fontBrush, start_x, start_y)
            End If
            If (TotalTime - TravelTime) / TotalTime > 0.0001 Then

                start_y = start_boundary.Y + 12
                start_x = start_boundary.X + (end_boundary.X - start_boundary.X) * (TravelTime) / TotalTime - 5

                If (start_x - temp_x < 25) Then
                    start_y = start_y - 8
                End If
                g_force.DrawString(TravelTime.ToString("0.000"), Vfont, fontBrush, start_x, start_y)
            End If
            start_y = start_boundary.Y + 12
            start_x = start_boundary.X + (end_boundary.X - start_boundary.X) - 5

            ' When nothing remains after travel, the TotalTime label gets the 8 px lift if it is
            ' within 25 px of the constant-velocity label.
            If (TotalTime - TravelTime) / TotalTime < 0.0001 And start_x - temp_x < 25 Then
                start_y = start_y - 8
            End If
            g_force.DrawString(TotalTime.ToString("0.000"), Vfont, fontBrush, start_x, start_y)

        End If


        Vfont.Dispose()
        fontBrush.Dispose()

        g_pen_black.Dispose()
        g_pen_blue.Dispose()
        g_pen_green.Dispose()
        g_pen_v.Dispose()
        g_force.Dispose()
    End Sub
    ''' <summary>
    ''' Draws the vertical axis line and both axis titles, onto g_bitmap when one is given and onto
    ''' PictureBox2's image otherwise. Placement comes from the same start_boundary and end_boundary
    ''' points the profile methods use.
    ''' </summary>
    Private Sub Draw_ForceLayout(Optional ByRef g_bitmap As Bitmap = Nothing)
        Dim g_force As Graphics
        ' A second Graphics object carries the rotation, so g_force stays untransformed for the
        ' axis line and the Time(s) title.
        Dim g_rotation As Graphics
        If g_bitmap Is Nothing Then
            g_force = Graphics.FromImage(PictureBox2.Image)
            g_rotation = Graphics.FromImage(PictureBox2.Image)
        Else
            g_force = Graphics.FromImage(g_bitmap)
            g_rotation = Graphics.FromImage(g_bitmap)
        End If
        Dim Vfont_Big As New Font("Verdana", 10, FontStyle.Bold)
        Dim g_pen_blue As New Pen(Color.Blue, 4)
        Dim g_pen_green As New Pen(Color.Green, 1)
        Dim Vfont As New Font("Verdana", 5, FontStyle.Bold)
        Dim fontBrush As New SolidBrush(Color.Red)
        Dim g_pen_black As New Pen(Color.Black, 1)

        Dim rotatePoint As Point
        Dim start_y As Integer
        Dim graphString As StringFormat
        Dim axisMatrix As Drawing2D.Matrix
        graphString = New StringFormat()
        ' The y-title pivot is 70 px left of the axis, at half of start_boundary.Y.
        rotatePoint = New Point(start_boundary.X - 70, start_boundary.Y / 2)
        axisMatrix = g_rotation.Transform
        graphString.Alignment = StringAlignment.Center
        graphString.LineAlignment = StringAlignment.Center
        ' DirectionVertical sets the text running top to bottom. The 180° turn about the pivot
        ' then flips it to read bottom to top, centred on the pivot.
        graphString.FormatFlags = StringFormatFlags.DirectionVertical
        axisMatrix.RotateAt(180, rotatePoint)
        g_rotation.Transform = axisMatrix

        ' The title unit follows the motor type: Torque(Nm) when the combo text is DDR, Force(N)
        ' for any other text.
        If Motor_Type_ComboBox.Text = "DDR" Then
            g_rotation.DrawString("Torque(Nm)", Vfont_Big, fontBrush, rotatePoint, graphString)
        Else
            g_rotation.DrawString("Force(N)", Vfont_Big, fontBrush, rotatePoint, graphString)
        End If

        start_y = start_boundary.Y / 2

        ' Only the vertical axis is drawn here, at the left boundary, from the bottom edge up to
        ' end_boundary.Y.
        g_force.DrawLine(g_pen_black, start_boundary.X, start_boundary.Y, start_boundary.X, end_boundary.Y)
        ' The Time(s) title starts at half of end_boundary.X and 30 px below the bottom edge,
        ' below the time labels the profile places at +12.
        g_force.DrawString("Time(s)", Vfont_Big, fontBrush, end_boundary.X / 2, start_boundary.Y + 30)

        Vfont.Dispose()
        fontBrush.Dispose()
        g_pen_black.Dispose()
        g_pen_blue.Dispose()
        g_pen_green.Dispose()
        Vfont_Big.Dispose()
        If g_bitmap Is Nothing Then
            g_force.Dispose()
        End If
        graphString.Dispose()
        ' Refresh repaints the form even when the drawing went to g_bitmap.
        Me.Refresh()
    End Sub
End Class
