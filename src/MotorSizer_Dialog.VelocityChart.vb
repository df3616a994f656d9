' Draws velocity-versus-time profiles of a move with GDI+. The shapes are a trapezoid, an S-curve
' variant with a smoothed acceleration ramp, and a segment form that places one move at an offset
' within a longer timeline. Times become pixel columns in proportion between start_boundary.X and
' end_boundary.X, so both boundary fields must be set before any drawing call. Most routines first
' have Draw_Layout paint the axes and unit title onto the same image. The segment form skips that
' when it draws to the picture box, adding onto what the image already shows.
Imports System.Math
Imports System.Drawing
Imports System.Drawing.Drawing2D
Partial Public Class MotorSizer_Dialog
    Inherits System.Windows.Forms.Form

    ' The bottom left corner of the plotting region: the origin, with the zero line at its Y.
    Private start_boundary As Point

    ' The top right corner of the plotting region.
    Private end_boundary As Point

    ' The charts are drawn into the picture boxes' images and shown by Refresh. Under Mono,
    ' Refresh repaints only the form's direct children, and the charts sit deeper, in GroupBox1.
    Public Overrides Sub Refresh()
        MyBase.Refresh()
        GroupBox1.Refresh()
    End Sub

    ' Draw the velocity profile of a move.
    Private Sub DrawPic(ByVal Velocity As Double, ByVal AccTime As Double, ByVal MaxVeloTime As Double, ByVal TravelTime As Double, ByVal DwellTime As Double)
        ' Get a Graphics object to draw upon.
        Dim pic_gr As Graphics = Graphics.FromImage(PictureBox1.Image)
        ' Create the drawing tools.
        Dim str_font As New Font("Verdana", 6, FontStyle.Bold)
        Dim thin_pen As New Pen(Color.Black, 1)
        Dim thick_pen As New Pen(Color.Blue, 4)
        Dim vertical_pen As New Pen(Color.Green, 1)
        Dim horizontal_pen As New Pen(Color.Violet, 1)
        Dim horizontal_brush As New SolidBrush(Color.Red)

        ' Draw_Layout paints the axes and unit title onto the same image before the profile goes
        ' on top; it does not clear the image.
        Draw_Layout()

        Dim x, y As Integer
        Dim new_x, new_y As Integer
        Dim label_x As Double
        Dim TotalTravelTime As Double
        ' The time axis spans travel plus dwell, so each breakpoint is placed at its fraction of
        ' this sum.
        TotalTravelTime = TravelTime + DwellTime
        ' A zero or near-zero total would make the pixel mapping divide by almost nothing, so that
        ' case falls to the flat line in the Else branch.
        If TotalTravelTime > 1.0E-8 Then
            x = start_boundary.X
            y = start_boundary.Y

            ' Acceleration end: with X values 50 and 450, AccTime 0.2 and a total of 1.0, this
            ' gives 50 + 400 * 0.2 = 130, and the Double result is rounded into the Integer pixel.
            new_x = start_boundary.X + (end_boundary.X - start_boundary.X) * AccTime / TotalTravelTime
            ' The peak always sits at the fixed pixel row 4 * end_boundary.Y, whatever Velocity
            ' is; only the label at the left carries the value.
            new_y = 4 * end_boundary.Y

            pic_gr.DrawLine(thick_pen, x, y, new_x, new_y)
            ' Green markers run from 10 px below the zero line up to end_boundary.Y at each
            ' breakpoint, and the violet line below marks the peak height across the plot.
            pic_gr.DrawLine(vertical_pen, new_x, start_boundary.Y + 10, new_x, end_boundary.Y)
            pic_gr.DrawLine(horizontal_pen, start_boundary.X - 10, new_y, end_boundary.X, new_y)


            ' The velocity label moves 5 px further left per digit of its integer part. For 123.4
            ' the loop runs three times (123.4, 12.34, 1.234), giving X - 35, and the text is
            ' drawn at X - 40. Values under 1 skip the loop.
            x = start_boundary.X - 20
            Dim temp As Double = Velocity
            Do While Math.Abs(temp) >= 1
                x -= 5
                temp = temp / 10
            Loop

            pic_gr.DrawString(Velocity.ToString("0.000"), str_font, horizontal_brush, x - 5, new_y - 10)

            x = start_boundary.X + (end_boundary.X - start_boundary.X) * AccTime / TotalTravelTime
            y = 4 * end_boundary.Y

            ' Deceleration is taken to last as long as acceleration, so the flat part ends at
            ' TravelTime - AccTime; MaxVeloTime places a label only, not a line.
            new_x = start_boundary.X + (end_boundary.X - start_boundary.X) * (TravelTime - AccTime) / TotalTravelTime
            new_y = 4 * end_boundary.Y
            pic_gr.DrawLine(thick_pen, x, y, new_x, new_y)
            pic_gr.DrawLine(vertical_pen, new_x, start_boundary.Y + 10, new_x, end_boundary.Y)

            x = start_boundary.X + (end_boundary.X - start_boundary.X) * (TravelTime - AccTime) / TotalTravelTime
            y = 4 * end_boundary.Y

            ' The ramp down reaches the zero line at TravelTime; the width left up to
            ' end_boundary.X is the dwell.
            new_x = start_boundary.X + (end_boundary.X - start_boundary.X) * TravelTime / TotalTravelTime
            new_y = start_boundary.Y
            pic_gr.DrawLine(thick_pen, x, y, new_x, new_y)
            pic_gr.DrawLine(vertical_pen, new_x, start_boundary.Y + 10, new_x, end_boundary.Y)


            x = start_boundary.X + (end_boundary.X - start_boundary.X) * TravelTime / TotalTravelTime
            y = start_boundary.Y

            new_x = start_boundary.X + (end_boundary.X - start_boundary.X)
            new_y = start_boundary.Y
            pic_gr.DrawLine(thick_pen, x, y, new_x, new_y)
            pic_gr.DrawLine(vertical_pen, new_x, start_boundary.Y + 10, new_x, end_boundary.Y)

            ' Each breakpoint label is drawn only when its time exceeds 0.01% of the total, so
            ' zero-length phases put no label on the origin or a neighbour. Labels start 7 px left
            ' of their marker and 12 px below the zero line.
            If (AccTime / TotalTravelTime > 0.0001) Then
                y = start_boundary.Y + 12
                x = start_boundary.X + (end_boundary.X - start_boundary.X) * AccTime / TotalTravelTime - 7
                pic_gr.DrawString(AccTime.ToString("0.000"), str_font, horizontal_brush, x, y)
            End If

            If (MaxVeloTime / TotalTravelTime > 0.0001) Then
                y = start_boundary.Y + 12
                x = start_boundary.X + (end_boundary.X - start_boundary.X) * (AccTime + MaxVeloTime) / TotalTravelTime - 7
                ' Kept so the later labels can test for overlap with this one; it stays 0 when
                ' this label is skipped.
                label_x = x
                pic_gr.DrawString((AccTime + MaxVeloTime).ToString("0.000"), str_font, horizontal_brush, x, y)
            End If

            ' The travel-end label appears only when there is dwell; without dwell it would land
            ' where the total label goes.
            If ((TotalTravelTime - TravelTime) / TotalTravelTime > 0.0001) Then
                y = start_boundary.Y + 12
                x = start_boundary.X + (end_boundary.X - start_boundary.X) * TravelTime / TotalTravelTime - 7
                ' A label closer than 25 px to the deceleration-start label is lifted 8 px so the
                ' two do not overlap.
                If (x - label_x < 25) Then
                    y -= 8
                End If
                pic_gr.DrawString(TravelTime.ToString("0.000"), str_font, horizontal_brush, x, y)
            End If

            y = start_boundary.Y + 12
            x = start_boundary.X + (end_boundary.X - start_boundary.X) - 7
            ' The total label is lifted for the same reason, but only when there is no dwell,
            ' since then it directly follows the deceleration-start label.
            If ((TotalTravelTime - TravelTime) / TotalTravelTime < 0.0001 And x - label_x < 25) Then
                y -= 8
            End If
            pic_gr.DrawString(TotalTravelTime.ToString("0.000"), str_font, horizontal_brush, x, y)


        Else
            ' With no measurable time, only a flat zero line is drawn, as long as the time axis
            ' from Draw_Layout.
            pic_gr.DrawLine(thick_pen, start_boundary.X, start_boundary.Y, end_boundary.X + 80, start_boundary.Y)
        End If

        ' Release graphics resources.
        pic_gr.Dispose()
        str_font.Dispose()
        horizontal_pen.Dispose()
        horizontal_brush.Dispose()
        thin_pen.Dispose()
        thick_pen.Dispose()
        vertical_pen.Dispose()

    End Sub

    ''' <summary>
    ''' Same layout, labels and straight deceleration and dwell as the trapezoid DrawPic, but the
    ''' acceleration ramp is a smooth curve through 21 computed points.
    ''' </summary>
    Private Sub DrawPic_S_Curve(ByVal Velocity As Double, ByVal AccTime As Double, ByVal MaxVeloTime As Double, ByVal TravelTime As Double, ByVal DwellTime As Double)
        ' Get a Graphics object to draw upon.
        Dim pic_gr As Graphics = Graphics.FromImage(PictureBox1.Image)
        ' Create the drawing tools.
        Dim str_font As New Font("Verdana", 6, FontStyle.Bold)
        Dim thin_pen As New Pen(Color.Black, 1)
        Dim thick_pen As New Pen(Color.Blue, 4)
        Dim vertical_pen As New Pen(Color.Green, 1)
        Dim horizontal_pen As New Pen(Color.Violet, 1)
        Dim horizontal_brush As New SolidBrush(Color.Red)

        Draw_Layout()

        Dim x, y As Integer
        Dim new_x, new_y As Integer
        Dim temp As Double
        Dim label_x As Double
        Dim i As Integer
        Dim S As Point()
        Dim TotalTravelTime As Double

        TotalTravelTime = TravelTime + DwellTime

        If TotalTravelTime > 1.0E-8 Then
            x = start_boundary.X
            y = start_boundary.Y

            new_x = start_boundary.X + (end_boundary.X - start_boundary.X) * AccTime / TotalTravelTime
            new_y = 4 * end_boundary.Y
            ' Velocity is reached in AccTime with two equal parabolic halves, drawn in pixels:
            ' the curve is halfway up at the middle of the ramp.
            ReDim S(20)
            ' ReDim S(20) gives indices 0 to 20, steps of one twentieth of the ramp width. In VB,
            ' / between Integers is floating-point division, so i / 20 yields fractions such as
            ' 0.25 rather than 0.
            i = 0
            Do While i <= 9
                S(i).X = x + (new_x - x) * i / 20
                ' The first half rises with the square of progress: with the zero line at 200 and
                ' the peak row at 80, i = 5 gives 200 - 120 * 2 * 0.0625 = 185.
                S(i).Y = y + (new_y - y) * 2 * (i / 20) * (i / 20)
                i += 1
            Loop
            Do While i <= 20
                S(i).X = x + (new_x - x) * i / 20
                ' The second half mirrors it from the peak: i = 15 gives 80 + 120 * 0.125 = 95,
                ' and i = 20 lands exactly on the peak row.
                S(i).Y = new_y - (new_y - y) * 2 * ((20 - i) / 20) * ((20 - i) / 20)
                i += 1
            Loop

            ' DrawCurve passes a smooth spline through the points, so the rounding of each point
            ' to whole pixels does not show as steps.
            pic_gr.DrawCurve(thick_pen, S)
            pic_gr.DrawLine(vertical_pen, new_x, start_boundary.Y + 10, new_x, end_boundary.Y)
            pic_gr.DrawLine(horizontal_pen, start_boundary.X - 10, new_y, end_boundary.X, new_y)

            ' Same digit-based left shift of the velocity label as in the trapezoid chart.
            x = start_boundary.X - 20
            temp = Velocity
            Do While Math.Abs(temp) >= 1
                x -= 5
                temp = temp / 10
            Loop

            pic_gr.DrawString(Velocity.ToString("0.000"), str_font, horizontal_brush, x - 5, new_y - 10)

            x = start_boundary.X + (end_boundary.X - start_boundary.X) * AccTime / TotalTravelTime
            y = 4 * end_boundary.Y

            ' From here the profile matches the trapezoid: a flat top, a straight ramp down from
            ' TravelTime - AccTime, and the dwell to the right edge.
            new_x = start_boundary.X + (end_boundary.X - start_boundary.X) * (TravelTime - AccTime) / TotalTravelTime
            new_y = 4 * end_boundary.Y
            pic_gr.DrawLine(thick_pen, x, y, new_x, new_y)
            pic_gr.DrawLine(vertical_pen, new_x, start_boundary.Y + 10, new_x, end_boundary.Y)

            x = start_boundary.X + (end_boundary.X - start_boundary.X) * (TravelTime - AccTime) / TotalTravelTime
            y = 4 * end_boundary.Y

            new_x = start_boundary.X + (end_boundary.X - start_boundary.X) * TravelTime / TotalTravelTime
            new_y = start_boundary.Y
            pic_gr.DrawLine(thick_pen, x, y, new_x, new_y)
            pic_gr.DrawLine(vertical_pen, new_x, start_boundary.Y + 10, new_x, end_boundary.Y)

            x = start_boundary.X + (end_boundary.X - start_boundary.X) * TravelTime / TotalTravelTime
            y = start_boundary.Y

            new_x = start_boundary.X + (end_boundary.X - start_boundary.X)
            new_y = start_boundary.Y
            pic_gr.DrawLine(thick_pen, x, y, new_x, new_y)
            pic_gr.DrawLine(vertical_pen, new_x, start_boundary.Y + 10, new_x, end_boundary.Y)

            ' Breakpoint labels follow the same 0.01% threshold and the same 25 px overlap rule as
            ' the trapezoid.
            If (AccTime / TotalTravelTime > 0.0001) Then
                y = start_boundary.Y + 12
                x = start_boundary.X + (end_boundary.X - start_boundary.X) * AccTime / TotalTravelTime - 7
                pic_gr.DrawString(AccTime.ToString("0.000"), str_font, horizontal_brush, x, y)
            End If

            If (MaxVeloTime / TotalTravelTime > 0.0001) Then
                y = start_boundary.Y + 12
                x = start_boundary.X + (end_boundary.X - start_boundary.X) * (AccTime + MaxVeloTime) / TotalTravelTime - 7
                label_x = x
                pic_gr.DrawString((AccTime + MaxVeloTime).ToString("0.000"), str_font, horizontal_brush, x, y)
            End If

            If ((TotalTravelTime - TravelTime) / TotalTravelTime > 0.0001) Then
                y = start_boundary.Y + 12
                x = start_boundary.X + (end_boundary.X - start_boundary.X) * TravelTime / TotalTravelTime - 7
                If (x - label_x < 25) Then
                    y -= 8
                End If
                pic_gr.DrawString(TravelTime.ToString("0.000"), str_font, horizontal_brush, x, y)
            End If

            y = start_boundary.Y + 12
            x = start_boundary.X + (end_boundary.X - start_boundary.X) - 7
            If ((TotalTravelTime - TravelTime) / TotalTravelTime < 0.0001 And x - label_x < 25) Then
                y -= 8
            End If
            pic_gr.DrawString(TotalTravelTime.ToString("0.000"), str_font, horizontal_brush, x, y)


        Else
            ' Zero total time: only the flat zero line.
            pic_gr.DrawLine(thick_pen, start_boundary.X, start_boundary.Y, end_boundary.X + 80, start_boundary.Y)
        End If

        ' Release graphics resources.
        pic_gr.Dispose()
        str_font.Dispose()
        horizontal_pen.Dispose()
        horizontal_brush.Dispose()
        thin_pen.Dispose()
        thick_pen.Dispose()
        vertical_pen.Dispose()

    End Sub


    ''' <summary>
    ''' Trapezoid chart for a bitmap the caller passes instead of the picture box, with the same
    ''' geometry and labels. The bitmap is only drawn on, so passing it ByRef leaves the caller's
    ''' reference unchanged.
    ''' </summary>
    Private Sub DrawPic(ByVal Velocity As Double, ByVal AccTime As Double, ByVal MaxVeloTime As Double, ByVal TravelTime As Double, ByVal DwellTime As Double, ByRef VelocityPlot As Bitmap)
        ' Get a Graphics object to draw upon.
        Dim pic_gr As Graphics = Graphics.FromImage(VelocityPlot)
        ' Create the drawing tools.
        Dim str_font As New Font("Verdana", 6, FontStyle.Bold)
        Dim thin_pen As New Pen(Color.Black, 1)
        Dim thick_pen As New Pen(Color.Blue, 4)
        Dim vertical_pen As New Pen(Color.Green, 1)
        Dim horizontal_pen As New Pen(Color.Violet, 1)
        Dim horizontal_brush As New SolidBrush(Color.Red)

        ' The layout also goes onto VelocityPlot, so the chart is complete without PictureBox1,
        ' though Draw_Layout still calls Refresh.
        Draw_Layout(VelocityPlot)

        Dim x, y As Integer
        Dim new_x, new_y As Integer
        Dim temp As Double
        Dim label_x As Double
        Dim TotalTravelTime As Double

        TotalTravelTime = TravelTime + DwellTime
        If TotalTravelTime > 1.0E-8 Then
            x = start_boundary.X
            y = start_boundary.Y

            new_x = start_boundary.X + (end_boundary.X - start_boundary.X) * AccTime / TotalTravelTime
            ' The same fixed peak row as in the picture box version.
            new_y = 4 * end_boundary.Y

            pic_gr.DrawLine(thick_pen, x, y, new_x, new_y)
            pic_gr.DrawLine(vertical_pen, new_x, start_boundary.Y + 10, new_x, end_boundary.Y)
            pic_gr.DrawLine(horizontal_pen, start_boundary.X - 10, new_y, end_boundary.X, new_y)


            x = start_boundary.X - 20
            temp = Velocity
            Do While Math.Abs(temp) >= 1
                x -= 5
                temp = temp / 10
            Loop

            pic_gr.DrawString(Velocity.ToString("0.000"), str_font, horizontal_brush, x - 5, new_y - 10)

            x = start_boundary.X + (end_boundary.X - start_boundary.X) * AccTime / TotalTravelTime
            y = 4 * end_boundary.Y

            ' The flat part again ends at TravelTime - AccTime, a deceleration as long as the
            ' acceleration.
            new_x = start_boundary.X + (end_boundary.X - start_boundary.X) * (TravelTime - AccTime) / TotalTravelTime
            new_y = 4 * end_boundary.Y
            pic_gr.DrawLine(thick_pen, x, y, new_x, new_y)
            pic_gr.DrawLine(vertical_pen, new_x, start_boundary.Y + 10, new_x, end_boundary.Y)

            x = start_boundary.X + (end_boundary.X - start_boundary.X) * (TravelTime - AccTime) / TotalTravelTime
            y = 4 * end_boundary.Y

            new_x = start_boundary.X + (end_boundary.X - start_boundary.X) * TravelTime / TotalTravelTime
            new_y = start_boundary.Y
            pic_gr.DrawLine(thick_pen, x, y, new_x, new_y)
            pic_gr.DrawLine(vertical_pen, new_x, start_boundary.Y + 10, new_x, end_boundary.Y)


            x = start_boundary.X + (end_boundary.X - start_boundary.X) * TravelTime / TotalTravelTime
            y = start_boundary.Y

            new_x = start_boundary.X + (end_boundary.X - start_boundary.X)
            new_y = start_boundary.Y
            pic_gr.DrawLine(thick_pen, x, y, new_x, new_y)
            pic_gr.DrawLine(vertical_pen, new_x, start_boundary.Y + 10, new_x, end_boundary.Y)

            ' Labels follow the 0.01% threshold and 25 px overlap rules of the picture box
            ' version.
            If (AccTime / TotalTravelTime > 0.0001) Then
                y = start_boundary.Y + 12
                x = start_boundary.X + (end_boundary.X - start_boundary.X) * AccTime / TotalTravelTime - 7
                pic_gr.DrawString(AccTime.ToString("0.000"), str_font, horizontal_brush, x, y)
            End If

            If (MaxVeloTime / TotalTravelTime > 0.0001) Then
                y = start_boundary.Y + 12
                x = start_boundary.X + (end_boundary.X - start_boundary.X) * (AccTime + MaxVeloTime) / TotalTravelTime - 7
                label_x = x
                pic_gr.DrawString((AccTime + MaxVeloTime).ToString("0.000"), str_font, horizontal_brush, x, y)
            End If

            If ((TotalTravelTime - TravelTime) / TotalTravelTime > 0.0001) Then
                y = start_boundary.Y + 12
                x = start_boundary.X + (end_boundary.X - start_boundary.X) * TravelTime / TotalTravelTime - 7
                If (x - label_x < 25) Then
                    y -= 8
                End If
                pic_gr.DrawString(TravelTime.ToString("0.000"), str_font, horizontal_brush, x, y)
            End If

            y = start_boundary.Y + 12
            x = start_boundary.X + (end_boundary.X - start_boundary.X) - 7
            If ((TotalTravelTime - TravelTime) / TotalTravelTime < 0.0001 And x - label_x < 25) Then
                y -= 8
            End If
            pic_gr.DrawString(TotalTravelTime.ToString("0.000"), str_font, horizontal_brush, x, y)


        Else
            ' No measurable time: flat zero line only.
            pic_gr.DrawLine(thick_pen, start_boundary.X, start_boundary.Y, end_boundary.X + 80, start_boundary.Y)
        End If

        ' Release graphics resources.
        pic_gr.Dispose()
        str_font.Dispose()
        horizontal_pen.Dispose()
        horizontal_brush.Dispose()
        thin_pen.Dispose()
        thick_pen.Dispose()
        vertical_pen.Dispose()

    End Sub

    ''' <summary>
    ''' Maps a time in seconds to a pixel column across the plotting width: with X values 50 and
    ''' 450, time 1.5 of 3.0 gives 250. Convert.ToInt32 rounds to nearest, halves to even. A
    ''' TotalTime of zero gives a non-finite value that Convert.ToInt32 rejects, so the caller
    ''' checks TotalTime first.
    ''' </summary>
    Private Function secpx(ByVal time As Double, ByVal TotalTime As Double) As Integer
        Return Convert.ToInt32(start_boundary.X + (end_boundary.X - start_boundary.X) * time / TotalTime)
    End Function

    ''' <summary>
    ''' Draws one move as a segment of a longer timeline. Times are offset by StartTime and scaled
    ''' to TotalTime. The plateau height is Velocity as a share of MultMaxVel, so calls with
    ''' increasing StartTime can build up one chart.
    ''' </summary>
    Private Sub DrawPic(ByVal Velocity As Double, ByVal AccTime As Double, ByVal MaxVeloTime As Double, ByVal TravelTime As Double, ByVal DwellTime As Double, ByVal TotalTime As Double, ByVal StartTime As Double, ByVal MultMaxVel As Double, Optional ByRef AllVelocityPlot As Bitmap = Nothing, Optional ByVal toBitmap As Boolean = False)
        Dim pic_gr As Graphics
        ' Create the drawing tools.
        Dim str_font As New Font("Verdana", 6, FontStyle.Bold)
        Dim thin_pen As New Pen(Color.Black, 1)
        Dim thick_pen As New Pen(Color.Blue, 4)
        Dim vertical_pen As New Pen(Color.Green, 1)
        Dim horizontal_pen As New Pen(Color.Violet, 1)
        Dim horizontal_brush As New SolidBrush(Color.Red)

        ' Only the bitmap path draws the layout; on the picture box the segment goes onto whatever
        ' the image already holds, so the layout has to be there before the first segment.
        If (toBitmap) Then
            pic_gr = Graphics.FromImage(AllVelocityPlot)
            Draw_Layout(AllVelocityPlot)
        Else
            ' Get a Graphics object to draw upon.
            pic_gr = Graphics.FromImage(PictureBox1.Image)
        End If

        Dim x, y As Integer
        Dim new_x, new_y As Integer
        Dim temp As Double
        Dim label_x As Double

        If TotalTime > 1.0E-8 Then
            ' The ramp starts at StartTime's column instead of the origin.
            x = secpx(StartTime, TotalTime)
            y = start_boundary.Y
            new_x = secpx(AccTime + StartTime, TotalTime)
            ' Peak height scales with Velocity / MultMaxVel between the zero line and 4 *
            ' end_boundary.Y. With Y values 200 and 20 and half of MultMaxVel, y = 200 + 0.5 * (80
            ' - 200) = 140. When every velocity rounds to zero (a very slow move), the zero line is
            ' drawn.
            If MultMaxVel = 0 Then MultMaxVel = 1
            new_y = Convert.ToInt32(start_boundary.Y + (Velocity / MultMaxVel * (4 * end_boundary.Y - start_boundary.Y)))

            pic_gr.DrawLine(thick_pen, x, y, new_x, new_y)
            pic_gr.DrawLine(vertical_pen, new_x, start_boundary.Y + 10, new_x, end_boundary.Y)
            pic_gr.DrawLine(horizontal_pen, start_boundary.X - 10, new_y, end_boundary.X, new_y)


            x = start_boundary.X - 20
            temp = Velocity
            Do While Math.Abs(temp) >= 1
                x -= 5
                temp = temp / 10
            Loop

            ' Here the label sits 15 px above the plateau, 5 px higher than in the single-move
            ' charts.
            pic_gr.DrawString(Velocity.ToString("0.000"), str_font, horizontal_brush, x - 5, new_y - 15)

            x = secpx(AccTime + StartTime, TotalTime)
            ' The plateau row is recomputed from the same formula as the ramp end, so both ends of
            ' the flat line match.
            y = Convert.ToInt32(start_boundary.Y + (Velocity / MultMaxVel * (4 * end_boundary.Y - start_boundary.Y)))

            ' Deceleration again lasts as long as acceleration, measured back from the end of
            ' travel.
            new_x = secpx(TravelTime - AccTime + StartTime, TotalTime)
            new_y = Convert.ToInt32(start_boundary.Y + (Velocity / MultMaxVel * (4 * end_boundary.Y - start_boundary.Y)))
            pic_gr.DrawLine(thick_pen, x, y, new_x, new_y)
            pic_gr.DrawLine(vertical_pen, new_x, start_boundary.Y + 10, new_x, end_boundary.Y)

            x = secpx(TravelTime - AccTime + StartTime, TotalTime)
            y = Convert.ToInt32(start_boundary.Y + (Velocity / MultMaxVel * (4 * end_boundary.Y - start_boundary.Y)))

            new_x = secpx(TravelTime + StartTime, TotalTime)
            new_y = start_boundary.Y
            pic_gr.DrawLine(thick_pen, x, y, new_x, new_y)
            pic_gr.DrawLine(vertical_pen, new_x, start_boundary.Y + 10, new_x, end_boundary.Y)

            x = secpx(TravelTime + StartTime, TotalTime)
            y = start_boundary.Y

            ' The dwell runs to StartTime + TravelTime + DwellTime, which need not reach the right
            ' edge when later segments follow.
            new_x = secpx(TravelTime + StartTime + DwellTime, TotalTime)
            new_y = start_boundary.Y
            pic_gr.DrawLine(thick_pen, x, y, new_x, new_y)
            pic_gr.DrawLine(vertical_pen, new_x, start_boundary.Y + 10, new_x, end_boundary.Y)

            ' Labels show absolute times on the shared timeline, with StartTime added, at the
            ' columns secpx would give minus 7.
            If (AccTime / TotalTime > 0.0001) Then
                y = start_boundary.Y + 12
                x = start_boundary.X + (end_boundary.X - start_boundary.X) * (AccTime + StartTime) / TotalTime - 7
                pic_gr.DrawString((AccTime + StartTime).ToString("0.000"), str_font, horizontal_brush, x, y)
            End If

            If (MaxVeloTime / TotalTime > 0.0001) Then
                y = start_boundary.Y + 12
                x = start_boundary.X + (end_boundary.X - start_boundary.X) * (AccTime + MaxVeloTime + StartTime) / TotalTime - 7
                label_x = x
                pic_gr.DrawString((AccTime + MaxVeloTime + StartTime).ToString("0.000"), str_font, horizontal_brush, x, y)
            End If

            ' The test compares TravelTime with the whole timeline, so it holds whenever the plot
            ' spans more than this one move.
            If ((TotalTime - TravelTime) / TotalTime > 0.0001) Then
                y = start_boundary.Y + 12
                x = start_boundary.X + (end_boundary.X - start_boundary.X) * (TravelTime + StartTime) / TotalTime - 7
                If (x - label_x < 25) Then
                    y -= 8
                End If
                pic_gr.DrawString((TravelTime + StartTime).ToString("0.000"), str_font, horizontal_brush, x, y)
            End If

            y = start_boundary.Y + 12
            ' Only the position of the total label is set here; it is drawn after the branch.
            x = start_boundary.X + (end_boundary.X - start_boundary.X) - 7
            If ((TotalTime - TravelTime) / TotalTime < 0.0001 And x - label_x < 25) Then
                y -= 8
            End If

        Else
            pic_gr.DrawLine(thick_pen, start_boundary.X, start_boundary.Y, end_boundary.X + 80, start_boundary.Y)
        End If

        ' The total is labeled only when this segment ends exactly at TotalTime, that is, when it
        ' is the last one on the timeline.
        If (TravelTime + StartTime + DwellTime = TotalTime) Then
            pic_gr.DrawString(TotalTime.ToString("0.000"), str_font, horizontal_brush, x, y)
        End If

        ' Release graphics resources.
        pic_gr.Dispose()
        str_font.Dispose()
        horizontal_pen.Dispose()
        horizontal_brush.Dispose()
        thin_pen.Dispose()
        thick_pen.Dispose()
        vertical_pen.Dispose()

    End Sub

    ' Show the plotting region.
    Private Sub Draw_Layout(Optional ByRef g_bitmap As Bitmap = Nothing)


        ' Two Graphics on the same image: pic_gr_1 carries a rotation for the vertical axis title,
        ' and pic_gr stays unrotated for the axes and the horizontal text.
        Dim pic_gr, pic_gr_1 As Graphics

        If (g_bitmap Is Nothing) Then
            pic_gr = Graphics.FromImage(PictureBox1.Image)
            pic_gr_1 = Graphics.FromImage(PictureBox1.Image)
        Else
            pic_gr = Graphics.FromImage(g_bitmap)
            pic_gr_1 = Graphics.FromImage(g_bitmap)
        End If
        Dim graph_font As New Font("Verdana", 10, FontStyle.Bold)
        Dim thin_pen As New Pen(Color.Black, 1)
        Dim horizontal_brush As New SolidBrush(Color.Red)
        Dim font_x As New Font("Verdana", 6, FontStyle.Bold)
        Dim black_brush As New SolidBrush(Color.Black)
        Dim Point1 As Point
        Dim format As New StringFormat
        format.Alignment = StringAlignment.Center
        format.LineAlignment = StringAlignment.Center

        ' Vertical text runs top to bottom; the 180-degree turn around Point1 below makes it read
        ' bottom to top. It is centred on Point1, 70 px left of the axis at half the zero line's
        ' height.
        format.FormatFlags = StringFormatFlags.DirectionVertical
        Point1 = New Point(start_boundary.X - 70, (start_boundary.Y / 2))
        Dim mx As System.Drawing.Drawing2D.Matrix
        mx = pic_gr_1.Transform
        mx.RotateAt(180, Point1)
        pic_gr_1.Transform = mx
        ' The unit follows the motor type chosen in the dialog: rad/s for DDR, m/s for anything
        ' else.
        If (Motor_Type_ComboBox.Text = "DDR") Then
            pic_gr_1.DrawString("Velocity(rad/s)", graph_font, horizontal_brush, Point1, format)
        Else
            pic_gr_1.DrawString("Velocity(m/s)", graph_font, horizontal_brush, Point1, format)
        End If
        ' The Y axis runs from the origin up to end_boundary.Y. The X axis runs 80 px past
        ' end_boundary.X, the same length the zero-time flat lines in the drawing routines use.
        pic_gr.DrawLine(thin_pen, start_boundary.X, start_boundary.Y, start_boundary.X, end_boundary.Y)

        pic_gr.DrawLine(thin_pen, start_boundary.X, start_boundary.Y, end_boundary.X + 80, start_boundary.Y)
        ' Mark the axes.
        pic_gr.DrawString("0", font_x, horizontal_brush, start_boundary.X - 10, start_boundary.Y + 5)
        ' The time title starts at half of end_boundary.X, measured from the image's left edge,
        ' not from the origin.
        pic_gr.DrawString("Time(s)", graph_font, horizontal_brush, end_boundary.X / 2, start_boundary.Y + 30)

        pic_gr.Dispose()
        pic_gr_1.Dispose()

        font_x.Dispose()
        black_brush.Dispose()
        horizontal_brush.Dispose()
        thin_pen.Dispose()
        graph_font.Dispose()
        format.Dispose()
        ' Refresh shows the new layout, and the override also repaints GroupBox1, where the chart
        ' boxes sit.
        Refresh()
    End Sub


End Class
