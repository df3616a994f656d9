' Builds the motion profile charts, sizes the load's peak and RMS forces, and lists and evaluates
' candidate motors for a form that already holds the load parameters in m_loadParam.
' DrawForceCurve calls calJerkAndForce first, which writes loadJerk, loadFpeak and loadFrms and
' then fills the motor grid through Recommend_Motor. Choosing a grid row loads that motor's data
' file through FileRead into the form's text boxes, and Cal_Motor_Appl then derives current, coil
' temperature and bus voltage from those boxes and the load forces. The report button builds a PDF
' file name and passes it to genAdvReport.
Imports ZedGraph

Partial Public Class FrmSCurve
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Samples a velocity-time S-curve from loadVelocity, loadAccTime, loadTravelTime and
    ''' loadDwellTime into ZedGraphControl_Vel; selector index 0 draws accelerate, cruise and
    ''' decelerate, and any other index draws accelerate straight into decelerate.
    ''' </summary>
    Private Sub DrawVelocityCurve()

        Dim list As New ZedGraph.PointPairList()
        ' The pane is emptied first so each redraw shows a single curve.
        ZedGraphControl_Vel.GraphPane.CurveList.Clear()

        ' Velocity
        Dim dVelJerk As Double
        Dim ii As Integer
        If cbVelocityTriangularProfile.SelectedIndex = 0 Then
            Dim pntDataPPentic(350) As PointF
            ' The coefficient makes v = J·t² reach half of loadVelocity at loadAccTime/2; for
            ' example V = 1 and Ta = 0.2 give J = 50, and at t = 0.1 the speed is 50·0.01 = 0.5.
            dVelJerk = 2 * m_loadParam.loadVelocity / (m_loadParam.loadAccTime * m_loadParam.loadAccTime)

            ' Every slot is zeroed and also added to the list, so the plotted list begins with 351
            ' points at the origin before the profile points.
            For ii = 0 To 350
                pntDataPPentic(ii).X = 0
                pntDataPPentic(ii).Y = 0
                list.Add(pntDataPPentic(ii).X, pntDataPPentic(ii).Y)
            Next

            ' Steps of loadAccTime/100 mean indexes 0 to 50 cover the first half of the ramp, from
            ' 0 up to loadAccTime/2.
            For ii = 0 To 50
                pntDataPPentic(ii).X = ii * (m_loadParam.loadAccTime / 100)
                pntDataPPentic(ii).Y = dVelJerk * pntDataPPentic(ii).X * pntDataPPentic(ii).X
                list.Add(pntDataPPentic(ii).X, pntDataPPentic(ii).Y)
            Next

            ' The second half mirrors the first, v = V − J·(Ta − t)², so the speed reaches exactly
            ' loadVelocity at t = loadAccTime with zero slope.
            For ii = 51 To 100
                pntDataPPentic(ii).X = ii * (m_loadParam.loadAccTime / 100)
                pntDataPPentic(ii).Y = m_loadParam.loadVelocity - dVelJerk * (m_loadParam.loadAccTime - pntDataPPentic(ii).X) * (m_loadParam.loadAccTime - pntDataPPentic(ii).X)
                list.Add(pntDataPPentic(ii).X, pntDataPPentic(ii).Y)
            Next

            ' Cruise is split into 100 steps spanning from loadAccTime to loadTravelTime −
            ' loadAccTime at constant speed; loadTravelTime below 2·loadAccTime gives negative
            ' steps.
            For ii = 101 To 200
                pntDataPPentic(ii).X = m_loadParam.loadAccTime + (ii - 100) * ((m_loadParam.loadTravelTime - 2 * m_loadParam.loadAccTime) / 100)
                pntDataPPentic(ii).Y = m_loadParam.loadVelocity
                list.Add(pntDataPPentic(ii).X, pntDataPPentic(ii).Y)
            Next

            ' The deceleration's first half is written through the mirrored time (300 −
            ' ii)·Ta/100; at ii = 201 the speed is just under V, and at ii = 250 it is V − J·Ta²/4
            ' = V/2.
            For ii = 201 To 250
                pntDataPPentic(ii).X = m_loadParam.loadTravelTime - m_loadParam.loadAccTime + (ii - 200) * (m_loadParam.loadAccTime / 100)
                pntDataPPentic(ii).Y = m_loadParam.loadVelocity - dVelJerk * (m_loadParam.loadAccTime - (300 - ii) * (m_loadParam.loadAccTime / 100)) * (m_loadParam.loadAccTime - (300 - ii) * (m_loadParam.loadAccTime / 100))
                list.Add(pntDataPPentic(ii).X, pntDataPPentic(ii).Y)
            Next

            ' The falling tail ends at ii = 300 with zero speed at t = loadTravelTime.
            For ii = 251 To 300
                pntDataPPentic(ii).X = m_loadParam.loadTravelTime - m_loadParam.loadAccTime + (ii - 200) * (m_loadParam.loadAccTime / 100)
                pntDataPPentic(ii).Y = dVelJerk * ((300 - ii) * (m_loadParam.loadAccTime / 100)) * ((300 - ii) * (m_loadParam.loadAccTime / 100))
                list.Add(pntDataPPentic(ii).X, pntDataPPentic(ii).Y)
            Next

            ' Fifty equal steps of loadDwellTime/50 hold zero speed after the move.
            For ii = 301 To 350
                pntDataPPentic(ii).X = m_loadParam.loadTravelTime + (ii - 300) * m_loadParam.loadDwellTime / 50
                pntDataPPentic(ii).Y = 0
                list.Add(pntDataPPentic(ii).X, pntDataPPentic(ii).Y)
            Next

            ' Axis titles are written only when the X title is not already "Time(s)".
            If ZedGraphControl_Vel.GraphPane.XAxis.Title.Text = "Time(s)" Then
            Else
                ZedGraphControl_Vel.GraphPane.XAxis.Title.Text = "Time(s)"
                ZedGraphControl_Vel.GraphPane.YAxis.Title.Text = "Velocity(m/s)"
            End If

            Dim myCurveE As LineItem = ZedGraphControl_Vel.GraphPane.AddCurve("Velocity S-Curve", list, Color.Blue, ZedGraph.SymbolType.XCross)
            ZedGraphControl_Vel.AxisChange()
        Else
            ' The triangular branch uses the same jerk but has no cruise, so the time runs on as
            ' ii·loadAccTime/100 up to 2·loadAccTime at ii = 200.
            Dim pntDataPPentic(250) As PointF

            dVelJerk = 2 * m_loadParam.loadVelocity / (m_loadParam.loadAccTime * m_loadParam.loadAccTime)

            For ii = 0 To 250
                pntDataPPentic(ii).X = 0
                pntDataPPentic(ii).Y = 0
                list.Add(pntDataPPentic(ii).X, pntDataPPentic(ii).Y)
            Next

            For ii = 0 To 50
                pntDataPPentic(ii).X = ii * (m_loadParam.loadAccTime / 100)
                pntDataPPentic(ii).Y = dVelJerk * pntDataPPentic(ii).X * pntDataPPentic(ii).X
                list.Add(pntDataPPentic(ii).X, pntDataPPentic(ii).Y)
            Next

            For ii = 51 To 100
                pntDataPPentic(ii).X = ii * (m_loadParam.loadAccTime / 100)
                pntDataPPentic(ii).Y = m_loadParam.loadVelocity - dVelJerk * (m_loadParam.loadAccTime - pntDataPPentic(ii).X) * (m_loadParam.loadAccTime - pntDataPPentic(ii).X)
                list.Add(pntDataPPentic(ii).X, pntDataPPentic(ii).Y)
            Next

            ' At ii = 101 the mirrored time is 0.99·Ta, so the speed is just under V; at ii = 150
            ' it is V/2.
            For ii = 101 To 150
                pntDataPPentic(ii).X = (ii) * (m_loadParam.loadAccTime / 100)
                pntDataPPentic(ii).Y = m_loadParam.loadVelocity - dVelJerk * (m_loadParam.loadAccTime - (200 - ii) * (m_loadParam.loadAccTime / 100)) * (m_loadParam.loadAccTime - (200 - ii) * (m_loadParam.loadAccTime / 100))
                list.Add(pntDataPPentic(ii).X, pntDataPPentic(ii).Y)
            Next

            For ii = 151 To 200
                pntDataPPentic(ii).X = (ii) * (m_loadParam.loadAccTime / 100)
                pntDataPPentic(ii).Y = dVelJerk * ((200 - ii) * (m_loadParam.loadAccTime / 100)) * ((200 - ii) * (m_loadParam.loadAccTime / 100))
                list.Add(pntDataPPentic(ii).X, pntDataPPentic(ii).Y)
            Next

            ' This loop starts at 200, so slot 200 is overwritten with time loadTravelTime and
            ' zero speed, and the list gets points for both values of that slot.
            For ii = 200 To 250
                pntDataPPentic(ii).X = m_loadParam.loadTravelTime + (ii - 200) * m_loadParam.loadDwellTime / 50
                pntDataPPentic(ii).Y = 0
                list.Add(pntDataPPentic(ii).X, pntDataPPentic(ii).Y)
            Next

            If ZedGraphControl_Vel.GraphPane.XAxis.Title.Text = "Time(s)" Then
            Else
                ZedGraphControl_Vel.GraphPane.XAxis.Title.Text = "Time(s)"
                ZedGraphControl_Vel.GraphPane.YAxis.Title.Text = "Velocity(m/s)"
            End If

            Dim myCurveE As LineItem = ZedGraphControl_Vel.GraphPane.AddCurve("Velocity S-Curve", list, Color.Blue, ZedGraph.SymbolType.XCross)
            ZedGraphControl_Vel.AxisChange()
        End If

    End Sub
    ''' <summary>
    ''' Draws force against time on the same time grid as DrawVelocityCurve: mass times an
    ''' acceleration that ramps linearly up and down in each accelerate and decelerate phase, zero
    ''' at cruise and dwell.
    ''' </summary>
    Private Sub DrawForceCurve()

        ' This must run first because it writes loadJerk, which every force point uses; it also
        ' recomputes peak and RMS force and refills the motor grid.
        Call calJerkAndForce()

        Dim list As New ZedGraph.PointPairList()
        ZedGraphControl_Force.GraphPane.CurveList.Clear()
        Dim ii As Integer
        If cbVelocityTriangularProfile.SelectedIndex = 0 Then
            Dim pntDataPPentic(350) As PointF


            For ii = 0 To 350
                pntDataPPentic(ii).X = 0
                pntDataPPentic(ii).Y = 0
                list.Add(pntDataPPentic(ii).X, pntDataPPentic(ii).Y)
            Next

            ' With loadJerk = 4V/Ta², the force m·J·t peaks at loadAccTime/2; for example m = 10,
            ' V = 1 and Ta = 0.2 give J = 100 and F = 10·100·0.1 = 100 N.
            For ii = 0 To 50
                pntDataPPentic(ii).X = ii * (m_loadParam.loadAccTime / 100)
                pntDataPPentic(ii).Y = m_loadParam.loadMass * m_loadParam.loadJerk * pntDataPPentic(ii).X
                list.Add(pntDataPPentic(ii).X, pntDataPPentic(ii).Y)
            Next

            ' (100 − ii)·Ta/100 runs the force back down to zero at ii = 100, the end of
            ' acceleration.
            For ii = 51 To 100

                pntDataPPentic(ii).X = ii * (m_loadParam.loadAccTime / 100)
                pntDataPPentic(ii).Y = m_loadParam.loadMass * m_loadParam.loadJerk * (100 - ii) * (m_loadParam.loadAccTime / 100)

                list.Add(pntDataPPentic(ii).X, pntDataPPentic(ii).Y)
            Next

            ' Cruise has no acceleration, so its force is zero across the same time span the
            ' velocity curve uses.
            For ii = 101 To 200
                pntDataPPentic(ii).X = m_loadParam.loadAccTime + (ii - 100) * ((m_loadParam.loadTravelTime - 2 * m_loadParam.loadAccTime) / 100)
                pntDataPPentic(ii).Y = 0
                list.Add(pntDataPPentic(ii).X, pntDataPPentic(ii).Y)
            Next

            ' Deceleration force is negative and grows in magnitude to −m·J·Ta/2 at ii = 250.
            For ii = 201 To 250
                pntDataPPentic(ii).X = m_loadParam.loadTravelTime - m_loadParam.loadAccTime + (ii - 200) * (m_loadParam.loadAccTime / 100)
                pntDataPPentic(ii).Y = -m_loadParam.loadMass * m_loadParam.loadJerk * (ii - 200) * (m_loadParam.loadAccTime / 100)
                list.Add(pntDataPPentic(ii).X, pntDataPPentic(ii).Y)
            Next

            ' The negative force returns to zero at ii = 300, where the move ends at
            ' loadTravelTime.
            For ii = 251 To 300
                pntDataPPentic(ii).X = m_loadParam.loadTravelTime - m_loadParam.loadAccTime + (ii - 200) * (m_loadParam.loadAccTime / 100)
                pntDataPPentic(ii).Y = -m_loadParam.loadMass * m_loadParam.loadJerk * (300 - ii) * (m_loadParam.loadAccTime / 100)
                list.Add(pntDataPPentic(ii).X, pntDataPPentic(ii).Y)
            Next

            For ii = 301 To 350
                pntDataPPentic(ii).X = m_loadParam.loadTravelTime + (ii - 300) * m_loadParam.loadDwellTime / 50
                pntDataPPentic(ii).Y = 0
                list.Add(pntDataPPentic(ii).X, pntDataPPentic(ii).Y)
            Next

            ZedGraphControl_Force.GraphPane.XAxis.Title.Text = "Time(s)"
            ZedGraphControl_Force.GraphPane.YAxis.Title.Text = "Force(N)"

            Dim myCurveE As LineItem = ZedGraphControl_Force.GraphPane.AddCurve("Force S-Curve", list, Color.Blue, ZedGraph.SymbolType.Square)
            ZedGraphControl_Force.AxisChange()
        Else
            Dim pntDataPPentic(250) As PointF
            For ii = 0 To 250
                pntDataPPentic(ii).X = 0
                pntDataPPentic(ii).Y = 0
                list.Add(pntDataPPentic(ii).X, pntDataPPentic(ii).Y)
            Next

            For ii = 0 To 50
                pntDataPPentic(ii).X = ii * (m_loadParam.loadAccTime / 100)
                pntDataPPentic(ii).Y = m_loadParam.loadMass * m_loadParam.loadJerk * pntDataPPentic(ii).X
                list.Add(pntDataPPentic(ii).X, pntDataPPentic(ii).Y)
            Next

            For ii = 51 To 100

                pntDataPPentic(ii).X = ii * (m_loadParam.loadAccTime / 100)
                pntDataPPentic(ii).Y = m_loadParam.loadMass * m_loadParam.loadJerk * (100 - ii) * (m_loadParam.loadAccTime / 100)

                list.Add(pntDataPPentic(ii).X, pntDataPPentic(ii).Y)
            Next

            ' In the triangular profile the negative lobe follows directly after acceleration,
            ' from loadAccTime to 1.5·loadAccTime.
            For ii = 101 To 150
                pntDataPPentic(ii).X = ii * (m_loadParam.loadAccTime / 100)
                pntDataPPentic(ii).Y = -m_loadParam.loadMass * m_loadParam.loadJerk * (ii - 100) * (m_loadParam.loadAccTime / 100)
                list.Add(pntDataPPentic(ii).X, pntDataPPentic(ii).Y)
            Next

            For ii = 151 To 200
                pntDataPPentic(ii).X = ii * (m_loadParam.loadAccTime / 100)
                pntDataPPentic(ii).Y = -m_loadParam.loadMass * m_loadParam.loadJerk * (200 - ii) * (m_loadParam.loadAccTime / 100)
                list.Add(pntDataPPentic(ii).X, pntDataPPentic(ii).Y)
            Next

            ' As in the velocity curve, slot 200 is rewritten here to start the zero-force dwell
            ' at loadTravelTime.
            For ii = 200 To 250
                pntDataPPentic(ii).X = m_loadParam.loadTravelTime + (ii - 200) * m_loadParam.loadDwellTime / 50
                pntDataPPentic(ii).Y = 0
                list.Add(pntDataPPentic(ii).X, pntDataPPentic(ii).Y)
            Next

            ZedGraphControl_Force.GraphPane.XAxis.Title.Text = "Time(s)"
            ZedGraphControl_Force.GraphPane.YAxis.Title.Text = "Force(N)"

            Dim myCurveE As LineItem = ZedGraphControl_Force.GraphPane.AddCurve("Force S-Curve", list, Color.Blue, ZedGraph.SymbolType.Square)
            ZedGraphControl_Force.AxisChange()

        End If

    End Sub

    ''' <summary>
    ''' Returns the real roots of a·x² + b·x + c through x1 and x2; for example a = 1, b = −3, c = 2
    ''' gives delta = 1, x1 = 2 and x2 = 1.
    ''' </summary>
    Private Sub Quadratic_Solver(ByVal a As Double, ByVal b As Double, ByVal c As Double, ByRef x1 As Double, ByRef x2 As Double)
        Dim delta As Double

        delta = b * b - 4 * a * c
        ' A discriminant within 0.001 of zero is treated as a double root, so both outputs get
        ' −b/(2a).
        If System.Math.Abs(delta) < 0.001 Then
            x2 = (-b) / (2 * a)
            x1 = x2
        ElseIf delta > 0 Then
            x1 = (-b + System.Math.Sqrt(delta)) / (2 * a)
            x2 = (-b - System.Math.Sqrt(delta)) / (2 * a)
        Else
            ' A negative discriminant has no real roots and both outputs are set to 0, so callers
            ' cannot tell this apart from a true root at 0; a = 0 divides by zero in Double
            ' arithmetic, giving Infinity or NaN instead of an exception.
            x1 = 0
            x2 = 0
        End If
    End Sub
    ''' <summary>
    ''' Sets loadJerk, derives the acceleration and deceleration forces, shows peak and RMS force,
    ''' and triggers the motor list only when the RMS force is nonzero.
    ''' </summary>
    Private Sub calJerkAndForce()

        ' 4V/Ta² is the slope of acceleration that matches the velocity curve's v = (2V/Ta²)·t²,
        ' whose derivative is (4V/Ta²)·t.
        m_loadParam.loadJerk = 4 * m_loadParam.loadVelocity / (m_loadParam.loadAccTime * m_loadParam.loadAccTime)

        Dim X1 As Double, X2 As Double, XmaxInv As Double, XminInv As Double 'SolverParameter

        X1 = m_loadParam.loadVelocity / m_loadParam.loadAccTime + m_loadParam.loadAccTime / m_loadParam.loadJerk
        XmaxInv = m_loadParam.loadDistance - (m_loadParam.loadVelocity * m_loadParam.loadVelocity / (2 * m_loadParam.loadAcc) + m_loadParam.loadVelocity * m_loadParam.loadVelocity / (2 * m_loadParam.loadDec)) - (m_loadParam.loadVelocity * m_loadParam.loadAcc + m_loadParam.loadVelocity * m_loadParam.loadDec) / (2 * m_loadParam.loadJerk)
        XminInv = m_loadParam.loadVelocity / m_loadParam.loadDec + m_loadParam.loadDec / m_loadParam.loadJerk

        X2 = m_loadParam.loadDwellTime
        Dim fa As Double, fb As Double, fc As Double, fd As Double

        ' V/A + A/J is the time to reach speed V with peak acceleration A and jerk J, so fa is
        ' mass times the average acceleration over that phase.
        fa = (m_loadParam.loadMass * m_loadParam.loadVelocity) / (m_loadParam.loadVelocity / m_loadParam.loadAcc + m_loadParam.loadAcc / m_loadParam.loadJerk)

        fb = 0 'Cruising region Force

        ' fc is the same average force built with loadDec in place of loadAcc.
        fc = (m_loadParam.loadMass * m_loadParam.loadVelocity) / (m_loadParam.loadVelocity / m_loadParam.loadDec + m_loadParam.loadDec / m_loadParam.loadJerk)

        fd = 0

        ' Peak force takes the larger magnitude of the two phases, whatever their signs.
        m_loadParam.loadFpeak = System.Math.Max(System.Math.Abs(fa), System.Math.Abs(fc))
        ' RMS force weights each squared force by its phase time over the whole cycle including
        ' dwell; for example fa = fc = 100, Ta = Td = 0.2, travel 1 and dwell 0.6 give √(4000/1.6)
        ' = 50.
        m_loadParam.loadFrms = System.Math.Sqrt((fa * fa * m_loadParam.loadAccTime + fc * fc * m_loadParam.loadDecTime) / (m_loadParam.loadTravelTime + m_loadParam.loadDwellTime))
        txtPeakForce.Text = m_loadParam.loadFpeak.ToString("0.000")
        txtRMSForce.Text = m_loadParam.loadFrms.ToString("0.000")

        ' A zero RMS force would divide by zero in the safety margin of Recommend_Motor, so the
        ' grid is only refilled when it is nonzero.
        If m_loadParam.loadFrms <> 0 Then
            Call Recommend_Motor()
        End If
    End Sub

    ''' <summary>
    ''' Lists every motor in the force list file whose peak and continuous ratings both cover
    ''' loadFpeak and loadFrms, each with a safety percentage.
    ''' </summary>
    Private Sub Recommend_Motor()

        Try
            Dim RecommandMSG As String = ""
            Dim ShortageMSG As String = ""
            Dim jj As Integer
            jj = 0
            Dim p_MotorList As String = ""
            ' The list is read from the Forcelist folder under the application's startup path, not
            ' the current directory.
            p_MotorList = Application.StartupPath & "\Forcelist\MotorForceList_ALL.txt"
            Dim strMotorListAll As String = My.Computer.FileSystem.ReadAllText(p_MotorList)
            Dim dbRMSPower As Double = m_loadParam.loadFrms
            Dim dbPeakPower As Double = m_loadParam.loadFpeak
            ' CRLF is turned into a space so the file becomes one stream of name, peak force,
            ' continuous force triples; any other spacing makes empty tokens that shift the
            ' triples or fail CDbl.
            strMotorListAll = Replace(strMotorListAll, vbCrLf, " ")
            Dim strMotorEntry() As String = strMotorListAll.Split(" "c)
            Dim iPM(50) As Integer
            Dim i As Integer
            Dim sTemp3 As String, sTemp1 As String, sTemp2 As String
            Dim iEnableNumber As Integer
            Dim dSafetyMargin As Double
            i = 0
            iEnableNumber = 0
            dgvMotorList.Columns.Item(0).Width = 60
            dgvMotorList.Columns.Item(1).Width = 80
            dgvMotorList.Columns.Item(2).Width = 200
            dgvMotorList.Columns.Item(3).Width = 200
            ' Rows are cleared before scanning, so the grid only ever shows matches for the
            ' current forces.
            dgvMotorList.Rows.Clear()
            ' An unparsable number or a short final triple throws, and the Catch reports it and ends
            ' the listing with the rows already added kept.
            While i < strMotorEntry.Length - 1
                sTemp1 = strMotorEntry(i)
                sTemp2 = strMotorEntry(i + 1)
                sTemp3 = strMotorEntry(i + 2)

                ' Token 2 of each triple is compared with peak force and token 3 with RMS force;
                ' both must be at least equal for the motor to be listed.
                If CDbl(sTemp2) >= dbPeakPower And CDbl(sTemp3) >= dbRMSPower Then
                    ' The margin is the smaller headroom ratio minus one, in percent; for example
                    ' Frms 50 and Fpeak 100 with ratings 80 and 150 give min(1.6, 1.5) − 1 = 50 %.
                    dSafetyMargin = (Math.Min(CDbl(sTemp3) / m_loadParam.loadFrms, CDbl(sTemp2) / m_loadParam.loadFpeak) - 1) * 100
                    ' Convert.ToInt32 rounds the margin to the nearest integer, with halves going
                    ' to the even value.
                    dgvMotorList.Rows.Add("OK", "Melletra ", sTemp1, " (Safety: " & Convert.ToString(Convert.ToInt32(dSafetyMargin)) & "%)")
                End If

                i = i + 3
            End While
            If jj = 0 Then
                RecommandMSG = "请联系Melletra SYSTEMS!"
            Else
                RecommandMSG = ""
            End If


        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Loads the chosen grid row's motor file, fills the motor data boxes, clears the previous
    ''' results, picks a number from the name prefix and recomputes the application results.
    ''' </summary>
    Private Sub dgvMotorList_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dgvMotorList.SelectionChanged
        Dim sMotorCode() As String
        Dim j As Integer, sPath As String
        Dim dbT1 As Double
        ReDim sMotorCode(100)
        j = 0
        Dim i As Integer = 0
        Dim sTemp As String, CircuitStatus As Boolean
        CircuitStatus = False

        Dim iMotortyre As Integer
        Dim strMotorType As String
        ' The empty new row, or a row whose values are not stored yet, names no motor.
        If dgvMotorList.CurrentRow Is Nothing OrElse CStr(dgvMotorList.CurrentRow.Cells.Item(2).Value) = "" Then Exit Sub
        Dim strMotorName As String = dgvMotorList.CurrentRow.Cells.Item(2).Value
        Me.lblSelectedMotor.Text = strMotorName
        sTemp = strMotorName
        ' The motor file is looked up under the Motors folder of the current directory, named
        ' exactly as grid column 2 reads.
        sPath = CurrentDirectory & "\Motors\" & sTemp & ".txt"
        If My.Computer.FileSystem.FileExists(sPath) Then
            ' FileRead replaces the 101-slot array with one entry per CR-separated line and counts
            ' the lines that hold a value.
            Call FileRead(sPath, sMotorCode, j)
            If j > 16 Then
                Me.PeakForce.Text = sMotorCode(1)
                Me.ContinuousForce.Text = sMotorCode(2)
                Me.PeakPower.Text = sMotorCode(3)
                Me.ContinuousPower.Text = sMotorCode(4)
                Me.PeakCurrent.Text = sMotorCode(5)
                Me.ContinuousCurrent.Text = sMotorCode(6)
                Me.ForceConstant.Text = sMotorCode(7)
                Me.BackEMFConstant.Text = sMotorCode(8)
                Me.PhaseResistance.Text = sMotorCode(9)
                Me.PhaseInductance.Text = sMotorCode(10)
                Me.MotorConstant.Text = sMotorCode(11)
                Me.CoilWeightB.Text = sMotorCode(12)
                Me.CoilLengthB.Text = sMotorCode(13)
                Me.CoilWeightA.Text = sMotorCode(14)
                Me.CoilLengthA.Text = sMotorCode(15)
                dbT1 = Me.ContinuousPower.Text
                Me.ThermalResist_TextBox.Text = sMotorCode(16)
                ' Thermal conductance is the reciprocal of the thermal resistance; for example 0.5
                ' shows as 2.00.
                Me.ThermalCond_TextBox.Text = (1 / CDbl(sMotorCode(16))).ToString("0.00")


                CoilTemp_TextBox.Text = ""
                Ic_TextBox.Text = ""
                Ip_TextBox.Text = ""
                VBus_TextBox.Text = ""
                txtSaftyMargin.Text = ""

                ' The value chosen here from the name prefix is passed to Cal_Motor_Appl, which
                ' divides by it in the inductive voltage term; 0 is kept when no prefix matches.
                iMotortyre = 0
                strMotorType = strMotorName
                If strMotorType.StartsWith("AUM1") Then
                    iMotortyre = 21
                ElseIf strMotorType.StartsWith("AUM2") Then
                    iMotortyre = 30
                ElseIf strMotorType.StartsWith("AUM3") Or strMotorType.StartsWith("AUM4") Then
                    iMotortyre = 60
                ElseIf strMotorType.StartsWith("AUM5") Then
                    iMotortyre = 84
                ElseIf strMotorType.StartsWith("ACM1") Then
                    iMotortyre = 20
                ElseIf strMotorType.StartsWith("ACM2") Or strMotorType.StartsWith("ACM3") Or strMotorType.StartsWith("ACM4") Or strMotorType.StartsWith("ACM5") Or strMotorType.StartsWith("ACM6") Then
                    iMotortyre = 42
                ElseIf strMotorType.StartsWith("AHM") Then
                    iMotortyre = 30
                ElseIf strMotorType.StartsWith("AWM1") Then
                    iMotortyre = 21
                ElseIf strMotorType.StartsWith("AWM2") Or strMotorType.StartsWith("AWM3") Or strMotorType.StartsWith("AWM4") Then
                    iMotortyre = 30
                ElseIf strMotorType.StartsWith("AWM5") Then
                    iMotortyre = 84
                End If

                ' This second chain runs after the first and overrides it only for the prefixes it
                ' names.
                If strMotorType.StartsWith("ADR110") Or strMotorType.StartsWith("ADR135") Or strMotorType.StartsWith("ADR175") Then
                    iMotortyre = 16
                ElseIf strMotorType.StartsWith("ADR220") Then
                    iMotortyre = 24
                ElseIf strMotorType.StartsWith("ADR360") Then
                    iMotortyre = 32
                ElseIf strMotorType.StartsWith("ACD62") Then
                    iMotortyre = 32
                ElseIf strMotorType.StartsWith("ACD62") Then
                    iMotortyre = 8
                ElseIf strMotorType.StartsWith("ACD120") Then
                    iMotortyre = 12
                ElseIf strMotorType.StartsWith("ACW") Or strMotorType.StartsWith("ATR") Then
                    iMotortyre = 16
                ElseIf strMotorType.StartsWith("AXD") Then
                    iMotortyre = 0
                End If

                ' True and the chosen number go to Cal_Motor_Appl, which reads the text boxes just
                ' filled above.
                Call Cal_Motor_Appl(True, iMotortyre)

            Else
                MsgBox("The Library Selected does not have enough data!!!")
            End If
        Else
            MsgBox("ERROR ComboboxFILENAME!!!")
        End If
    End Sub

    ''' <summary>
    ''' Splits a key=value text file into DataStr by carriage return and, for each line longer than
    ''' 3 characters, keeps only the trimmed text after the first '='; DataLength counts those
    ''' lines.
    ''' </summary>
    Private Sub FileRead(ByVal FileName As String, ByRef DataStr() As String, ByRef DataLength As Integer)
        Dim jj As Integer

        Dim strTemp As String
        DataLength = 0

        strTemp = My.Computer.FileSystem.ReadAllText(FileName)

        ' Splitting on CR alone leaves each following LF at the start of the next line, so it
        ' falls into the key part and is dropped with it.
        DataStr = strTemp.Split(ControlChars.Cr)

        For jj = 0 To DataStr.Length - 1
            ' Lines of 3 characters or fewer keep their raw text and are not counted; a longer
            ' line without '=' throws because the split has no second part.
            If DataStr(jj).Length > 3 Then
                DataLength = DataLength + 1
                DataStr(jj) = DataStr(jj).Split("="c)(1)
                DataStr(jj) = DataStr(jj).Trim(" "c)
            End If
        Next

    End Sub

    ''' <summary>
    ''' Needs a selected motor name longer than one character; it reads the motor's ratings from the
    ''' text boxes and writes safety margin, continuous and peak current, coil temperature and peak
    ''' bus voltage.
    ''' </summary>
    Private Sub Cal_Motor_Appl(ByVal isDropBox As Boolean, ByVal eletricCyc As Integer)
        Dim MotorName As String
        Dim Pc As Double, It As Double, Ic As Double, rr As Double, Ke As Double, phaseR As Double, R0 As Double
        Dim Tr As Double, TemCoe As Double
        Dim Kt As Double, CopperLoss As Double
        Dim Tw As Double, Vbus As Double, Vbusp As Double, Fbackemf As Double, Fres As Double, Frms As Double, Fvel As Double
        Dim K2 As Double, K3 As Double, Lh As Double
        Dim dbT1 As Double
        Dim iSafetyMargin As Integer

        If lblSelectedMotor.Text.Length > 1 Then
            MotorName = lblSelectedMotor.Text
            Pc = Me.ContinuousPower.Text
            R0 = Me.PhaseResistance.Text
            Frms = m_loadParam.loadFrms
            Kt = Me.ForceConstant.Text
            Tr = CDbl("25")

            If m_loadParam.loadFrms <> 0 Then
                ' Same headroom rule as Recommend_Motor; CInt also rounds halves to even.
                iSafetyMargin = CInt((Math.Min(System.Convert.ToDouble(Me.ContinuousForce.Text) _
                                                / System.Convert.ToDouble(m_loadParam.loadFrms) _
                                                , System.Convert.ToDouble(Me.PeakForce.Text) _
                                                / System.Convert.ToDouble(m_loadParam.loadFpeak)) - 1) * 100)
                Me.txtSaftyMargin.Text = System.Convert.ToString(iSafetyMargin)
            End If
            dbT1 = Pc / 100
            CoilTemp_TextBox.Text = ""
            Ic_TextBox.Text = ""
            Ip_TextBox.Text = ""
            VBus_TextBox.Text = ""
            ' Required currents are force divided by the force constant; the continuous one is
            ' later parsed back from its two-decimal text.
            Ic_TextBox.Text = (m_loadParam.loadFrms / CDbl(ForceConstant.Text)).ToString("0.00")
            Ip_TextBox.Text = (m_loadParam.loadFpeak / CDbl(ForceConstant.Text)).ToString("0.00")

            It = CDbl(Ic_TextBox.Text)
            Ic = CDbl(ContinuousCurrent.Text)
            ' rr is the squared ratio of required to rated continuous current, so losses scale
            ' with current squared.
            rr = It * It / (Ic * Ic)
            ' The coil rises 75 degrees above 25 at rated current; for example It = 2 and Ic = 4
            ' give rr = 0.25 and 43.75.
            TemCoe = 75 * rr + Tr
            CoilTemp_TextBox.Text = TemCoe.ToString("0.00")


            Ke = CDbl(BackEMFConstant.Text)
            Fres = m_loadParam.loadVelocity
            Fbackemf = m_loadParam.loadFpeak / CDbl(ForceConstant.Text)
            Lh = PhaseInductance.Text
            Fvel = eletricCyc
            R0 = PhaseResistance.Text
            ' TemCoe is reused here as the 25-degree reference temperature, after its
            ' coil-temperature value has been shown.
            TemCoe = CDbl(25)
            Tw = CDbl(100)
            ' Scales the phase resistance from 25 to 100 degrees with copper's 234.5 constant, a
            ' factor of 334.5/259.5, about 1.289.
            phaseR = R0 * (234.5 + Tw) / (234.5 + TemCoe)
            ' Fres holds the load velocity and Fbackemf the peak current, so K2 is the back-EMF
            ' term plus the resistive drop.
            K2 = Ke * Fres / (Math.Sqrt(6)) + Fbackemf * phaseR / 2
            ' Fvel holds the prefix number from the selection handler; K3 is the inductive drop,
            ' and a zero there gives an infinite result.
            K3 = Math.PI * Fbackemf * Lh * Fres / Fvel
            CopperLoss = K2 * K2 + K3 * K3
            ' For example Ke = 10, V = 1, Ip = 5, phaseR = 2, L = 0.01 and Fvel = 30 give K2 ≈
            ' 9.08 and K3 ≈ 0.005, so Vbus ≈ 15.73 and the shown peak ≈ 22.25.
            Vbus = Math.Sqrt(3) * Math.Sqrt(CopperLoss)
            Vbusp = Math.Sqrt(2) * Vbus
            VBus_TextBox.Text = Vbusp.ToString("0.00")
        End If
    End Sub

    Private Sub GrenReport()

    End Sub

    ''' <summary>
    ''' Handles both the toolbar and report buttons: it needs the four customer fields filled,
    ''' proposes a PDF name and writes the report only when the dialog returns OK.
    ''' </summary>
    Private Sub ToolStripButton8_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolStripButton8.Click, btnReport.Click

        ' Or evaluates every field, and any empty one stops the report before the dialog opens.
        If CompanyName_TextBox.Text = "" Or CompanyCountry_ComboBox.Text = "" Or CustName_TextBox.Text = "" Or CustTitle_TextBox.Text = "" Then
            MessageBox.Show("Please Entry Custom Informatins !")
            Exit Sub
        End If


        Dim currenttime As Date
        Dim timestring As String
        currenttime = Date.Today
        timestring = currenttime.ToString("yyyy-MM-dd")

        ' The default name is company, selected motor and today's date joined by underscores; for
        ' company A and motor M1 it becomes A_M1_ followed by the date and .pdf.
        Me.SaveFileDialog1.FileName = Me.CompanyName_TextBox.Text & "_" & lblSelectedMotor.Text() & "_" & timestring & ".pdf"
        Me.SaveFileDialog1.Filter = "PDF Document (*.pdf)|*.pdf|All files (*.*)|*.*"
        Me.SaveFileDialog1.FilterIndex = 1

        ' genAdvReport receives the path the user confirmed, which may differ from the proposed
        ' name.
        If Me.SaveFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            genAdvReport(Me.SaveFileDialog1.FileName)
        End If

    End Sub
End Class
