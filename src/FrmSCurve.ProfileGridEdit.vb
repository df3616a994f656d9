' Recomputes a motion profile each time the user edits an input cell of the first velocity grid.
' It then pushes the result to the shared load parameters, to both grids and to the two graphs.
' The handler copies the input column into m_loadParam and classifies which of velocity, travel
' time and distance are nonzero. It then solves the missing quantities, using either a thirds
' split (profile index 0) or a triangular move with no cruise. Incomplete or inconsistent entries
' show a message in prompt and zero the local results. The segment table in the second grid is
' built from m_loadParam after the write-back, not from the locals, so the write-back must come
' first.
Imports ZedGraph

Partial Public Class FrmSCurve
    Inherits System.Windows.Forms.Form

#Region "7. Velocity Profile Data Grid View for changing Value by the user for Velocity Profile"

    ''' <summary>
    ''' This handler serves both grids. Inputs come only from column 1 of the first grid, and
    ''' results go to column 2 of both grids. Setting a cell value below raises CellValueChanged
    ''' again (Mono raises it even for an unchanged value), so only an input cell recalculates.
    ''' </summary>
    Private Sub dgvVelocityProfile1_CellValueChanged(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvVelocityProfile1.CellValueChanged, dgvVelocityProfile2.CellValueChanged
        ' Every Double local here starts at 0. Acceleration is not read from the grid, so it is
        ' still 0 where the cases first test it.
        Dim timeCal, calcTime, cycleTimeCal, distance, velocity, accel_time, decel_time, cruiseTime, enteredDwellTime, accel_distance, dwell_distance, acceleration, deceleration, APPAngle, load_mass As Double
        Dim case1 As New Integer
        ' This holds 1 only when profile index 0 is selected, as set below, and otherwise keeps
        ' its default 0. The cases branch on it to choose between the thirds split and the
        ' triangular move.
        Dim No_of_Variables_entered As Integer
        Dim Solve_Eq_A, Solve_Eq_B, Solve_Eq_C, Solution_X1, Solution_X2, Soln As Double
        If Not (sender Is dgvVelocityProfile1 AndAlso e.ColumnIndex = 1) Then Exit Sub

        ' Index 0 reads six input rows: velocity, travel time, distance, accel time, decel time
        ' and dwell. Any other index reads four rows, with dwell in row 3 and no accel or decel
        ' rows. A cell holding Nothing converts to 0 through CDbl, so a blank cell counts as not
        ' entered.
        If cbVelocityTriangularProfile.SelectedIndex = 0 Then
            No_of_Variables_entered = 1
            ' If the grid has too few rows, nothing is read here. m_loadParam then keeps its
            ' earlier values, and those values drive the case choice below.
            If dgvVelocityProfile1.Rows.Count > 6 Then
                m_loadParam.loadVelocity = CDbl(dgvVelocityProfile1.Rows(0).Cells(1).Value)
                m_loadParam.loadTravelTime = CDbl(dgvVelocityProfile1.Rows(1).Cells(1).Value)
                m_loadParam.loadDistance = CDbl(dgvVelocityProfile1.Rows(2).Cells(1).Value)
                m_loadParam.loadAccTime = CDbl(dgvVelocityProfile1.Rows(3).Cells(1).Value)
                m_loadParam.loadDecTime = CDbl(dgvVelocityProfile1.Rows(4).Cells(1).Value)
                m_loadParam.loadDwellTime = CDbl(dgvVelocityProfile1.Rows(5).Cells(1).Value)
            End If
        Else
            ' The four-row layout of the triangular branch needs more than 4 rows because it reads
            ' rows 0 to 3.
            If dgvVelocityProfile1.Rows.Count > 4 Then
                m_loadParam.loadVelocity = CDbl(dgvVelocityProfile1.Rows(0).Cells(1).Value)
                m_loadParam.loadTravelTime = CDbl(dgvVelocityProfile1.Rows(1).Cells(1).Value)
                m_loadParam.loadDistance = CDbl(dgvVelocityProfile1.Rows(2).Cells(1).Value)
                m_loadParam.loadDwellTime = CDbl(dgvVelocityProfile1.Rows(3).Cells(1).Value)
            End If
        End If


        ' The eight branches encode which values are nonzero as case = v + 2*T + 4*d, where each
        ' term is 1 when that value is nonzero. For example, velocity and distance with no time
        ' gives 1 + 4 = 5. Because all eight combinations are listed, case1 always gets a value.
        ' Negative entries count as nonzero.
        If (m_loadParam.loadVelocity = 0 And m_loadParam.loadDistance = 0 And m_loadParam.loadTravelTime = 0) Then
            case1 = 0 'From the number of avaiable data, process to fill the missing data
        ElseIf (m_loadParam.loadVelocity <> 0 And m_loadParam.loadDistance = 0 And m_loadParam.loadTravelTime = 0) Then
            case1 = 1
        ElseIf (m_loadParam.loadVelocity = 0 And m_loadParam.loadDistance = 0 And m_loadParam.loadTravelTime <> 0) Then
            case1 = 2
        ElseIf (m_loadParam.loadVelocity <> 0 And m_loadParam.loadDistance = 0 And m_loadParam.loadTravelTime <> 0) Then
            case1 = 3
        ElseIf (m_loadParam.loadVelocity = 0 And m_loadParam.loadDistance <> 0 And m_loadParam.loadTravelTime = 0) Then
            case1 = 4
        ElseIf (m_loadParam.loadVelocity <> 0 And m_loadParam.loadDistance <> 0 And m_loadParam.loadTravelTime = 0) Then
            case1 = 5
        ElseIf (m_loadParam.loadVelocity = 0 And m_loadParam.loadDistance <> 0 And m_loadParam.loadTravelTime <> 0) Then
            case1 = 6
        ElseIf (m_loadParam.loadVelocity <> 0 And m_loadParam.loadDistance <> 0 And m_loadParam.loadTravelTime <> 0) Then
            case1 = 7
        End If

        ' The cases work on these local copies. The write-back after the Select copies them all
        ' back to m_loadParam and the grid, including the zeros left by an error reset.
        velocity = m_loadParam.loadVelocity
        distance = m_loadParam.loadDistance
        timeCal = m_loadParam.loadTravelTime 'This is travel time
        accel_time = m_loadParam.loadAccTime
        decel_time = m_loadParam.loadDecTime
        enteredDwellTime = m_loadParam.loadDwellTime
        APPAngle = m_loadParam.loadAPPAngle
        load_mass = m_loadParam.loadMass

        dwell_distance = 0
        ' Cases 0, 1, 2 and 4 have fewer than two of the three main values, and cases 3, 5 and 6
        ' solve the third value from two. Case 7 checks that all three agree. Most error paths
        ' show a message on a light cyan background and zero every result, including the entered
        ' dwell.
        Select Case case1
            Case 1
                ' With only velocity entered, no time scale can be fixed, so the thirds profile
                ' asks for a second value and resets everything.
                If No_of_Variables_entered = 1 Then
                    prompt.Text = "Please Enter Either Travel Time or Travel Distance"
                    prompt.BackColor = Color.FromArgb(192, 255, 255)
                    accel_time = 0
                    decel_time = 0
                    cruiseTime = 0
                    accel_distance = 0
                    acceleration = 0
                    deceleration = 0
                    distance = 0
                    velocity = 0
                    timeCal = 0
                    enteredDwellTime = 0
                ElseIf acceleration <> 0 Then
                    timeCal = 2 * velocity / acceleration
                    accel_time = timeCal / 2
                    decel_time = accel_time
                    cruiseTime = 0
                    distance = 0.5 * velocity * timeCal
                    prompt.Text = ""
                    prompt.BackColor = Color.White
                Else
                    prompt.Text = "Please Enter Either Travel Time or Travel Distance or Acceleration"
                    prompt.BackColor = Color.FromArgb(192, 255, 255)
                    accel_time = 0
                    decel_time = 0
                    cruiseTime = 0
                    accel_distance = 0
                    acceleration = 0
                    deceleration = 0
                    distance = 0
                    velocity = 0
                    timeCal = 0
                    enteredDwellTime = 0
                End If
            ' Case 2 has only the travel time, so neither the speed nor the distance can be fixed
            ' from it alone.
            Case 2
                If No_of_Variables_entered = 1 Then
                    prompt.Text = "Please Enter Either Velocity or Travel Distance"
                    prompt.BackColor = Color.FromArgb(192, 255, 255)
                    accel_time = 0
                    decel_time = 0
                    cruiseTime = 0
                    accel_distance = 0
                    acceleration = 0
                    deceleration = 0
                    distance = 0
                    velocity = 0
                    timeCal = 0
                    enteredDwellTime = 0
                ElseIf acceleration <> 0 Then
                    velocity = acceleration * timeCal / 2
                    accel_time = timeCal / 2
                    decel_time = accel_time
                    cruiseTime = 0
                    distance = 0.5 * velocity * timeCal
                    prompt.Text = ""
                    prompt.BackColor = Color.White
                Else
                    prompt.Text = "Please Enter Either Velocity or Travel Distance or Acceleration"
                    prompt.BackColor = Color.FromArgb(192, 255, 255)
                    accel_time = 0
                    decel_time = 0
                    cruiseTime = 0
                    accel_distance = 0
                    acceleration = 0
                    deceleration = 0
                    distance = 0
                    velocity = 0
                    timeCal = 0
                    enteredDwellTime = 0
                End If
            ' Case 4 has only the distance, which again leaves the time and the speed open.
            Case 4
                If No_of_Variables_entered = 1 Then
                    prompt.Text = "Please Enter Either Velocity or Travel Time"
                    prompt.BackColor = Color.FromArgb(192, 255, 255)
                    accel_time = 0
                    decel_time = 0
                    cruiseTime = 0
                    accel_distance = 0
                    acceleration = 0
                    deceleration = 0
                    distance = 0
                    velocity = 0
                    timeCal = 0
                    enteredDwellTime = 0
                ElseIf acceleration <> 0 Then
                    ' With a triangular move, T = 2v/a gives d = 0.5 * v * T = v²/a, so v =
                    ' sqrt(d*a). For example, d 4 and a 1 give v 2 and T 4.
                    velocity = Math.Sqrt(distance * acceleration)
                    timeCal = 2 * velocity / acceleration
                    accel_time = timeCal / 2
                    decel_time = accel_time
                    cruiseTime = 0
                    prompt.Text = ""
                    prompt.BackColor = Color.White
                Else
                    prompt.Text = "Please Enter Either Velocity or Travel Time or Acceleration"
                    prompt.BackColor = Color.FromArgb(192, 255, 255)
                    accel_time = 0
                    decel_time = 0
                    cruiseTime = 0
                    accel_distance = 0
                    acceleration = 0
                    deceleration = 0
                    distance = 0
                    velocity = 0
                    timeCal = 0
                    enteredDwellTime = 0
                End If
            ' Case 3 has velocity and travel time, and solves the distance and acceleration from
            ' them.
            Case 3
                If acceleration = 0 Then
                    If No_of_Variables_entered = 1 Then
                        ' Index 0 splits the move into equal thirds: cruise T/3 and accel and decel
                        ' time T/3 each. Example: T 3, v 2 gives cruise 1, accel time 1,
                        ' acceleration 2 and distance 0.5 * 2 * (1 + 3) = 4.
                        cruiseTime = timeCal / 3
                    ElseIf No_of_Variables_entered = 0 Then
                        ' Any other index gives a triangular move with no cruise, so accel time is
                        ' T/2 and distance is 0.5 * v * T.
                        cruiseTime = 0
                    End If
                    ' Both splits share these steps. Accel time is nonzero here because case 3
                    ' needs a nonzero T. Triangular example: v 2 and T 4 give accel time 2,
                    ' acceleration 1 and distance 4.
                    accel_time = (timeCal - cruiseTime) / 2
                    decel_time = accel_time
                    acceleration = velocity / accel_time
                    ' The local deceleration is negative. It is not written back, and the stored
                    ' loadDec is later computed as a positive rate from loadVelocity.
                    deceleration = -velocity / decel_time
                    ' This is the trapezoid area. The two ramps cover v*ta together and the cruise
                    ' covers v*tc, and since T = 2*ta + tc, the sum equals 0.5*v*(tc + T).
                    distance = 0.5 * velocity * (cruiseTime + timeCal)
                    prompt.Text = ""
                    prompt.BackColor = Color.White
                Else
                    If No_of_Variables_entered = 1 Then
                        accel_time = velocity / acceleration
                        decel_time = accel_time
                        ' Here the accel time is fixed by v/a, and whatever travel time remains
                        ' becomes cruise. Example: v 2, a 1, T 3 gives accel time 2 and cruise -1,
                        ' so the velocity cannot be reached within T.
                        cruiseTime = timeCal - (accel_time + decel_time)
                        If (cruiseTime < 0) Then
                            prompt.Text = "The entered velocity can't be achieved with entered acceleration."
                            prompt.BackColor = Color.FromArgb(192, 255, 255)
                            accel_time = 0
                            decel_time = 0
                            cruiseTime = 0
                            accel_distance = 0
                            acceleration = 0
                            deceleration = 0
                            distance = 0
                            velocity = 0
                            timeCal = 0
                            enteredDwellTime = 0
                        Else
                            deceleration = -acceleration
                            distance = 0.5 * velocity * (cruiseTime + timeCal)
                        End If
                    Else
                        cruiseTime = 0
                        distance = 0.5 * velocity * timeCal
                        ' A triangular move at velocity v and acceleration a takes 2v/a. The
                        ' entered T must match that within 0.00005, or everything is reset.
                        cycleTimeCal = 2 * velocity / acceleration
                        If Math.Abs(timeCal - cycleTimeCal) > 0.00005 Then
                            prompt.Text = "The entered acceleration is not consistent with entered velocity and entered time." + vbCrLf + "Pleae Enter Either two of the following" + vbCrLf + "1. Velocity" + vbCrLf + "2. Travel Time" + vbCrLf + "3. Travel Distance" + vbCrLf + "4. Acceleration"
                            prompt.BackColor = Color.FromArgb(192, 255, 255)
                            accel_time = 0
                            decel_time = 0
                            cruiseTime = 0
                            accel_distance = 0
                            acceleration = 0
                            deceleration = 0
                            distance = 0
                            velocity = 0
                            timeCal = 0
                            enteredDwellTime = 0
                        Else
                            accel_time = (timeCal - cruiseTime) / 2
                            decel_time = accel_time
                            acceleration = velocity / accel_time
                            deceleration = -velocity / decel_time
                            prompt.Text = ""
                            prompt.BackColor = Color.White
                        End If
                    End If
                End If

            ' Case 5 has velocity and distance, so the travel time is solved first and then split
            ' into ramps and cruise.
            Case 5
                If acceleration = 0 Then
                    If No_of_Variables_entered = 1 Then
                        ' With the thirds split, d = v * 2T/3, so T = 1.5 * d/v. Example: d 4, v 2
                        ' gives T 3 and cruise 1.
                        timeCal = 1.5 * distance / velocity
                        cruiseTime = timeCal / 3
                    Else
                        ' A triangular move covers d = 0.5*v*T, so T = 2d/v. For example, d 4 and
                        ' v 2 give T 4, accel time 2 and acceleration 1.
                        timeCal = 2 * distance / velocity
                        cruiseTime = 0
                    End If
                    accel_time = (timeCal - cruiseTime) / 2
                    decel_time = accel_time
                    ' Velocity is nonzero in case 5 and accel time is a positive share of T, so
                    ' both divisions have nonzero divisors.
                    acceleration = velocity / accel_time
                    deceleration = -velocity / decel_time
                    prompt.Text = ""
                    prompt.BackColor = Color.White
                Else
                    If No_of_Variables_entered = 1 Then
                        accel_time = velocity / acceleration
                        decel_time = accel_time
                        ' From d = v*(T - ta), T = d/v + ta. For example, v 2, a 1 and d 6 give ta
                        ' 2, T 5 and cruise 1. With d 2 instead, T is 3 and cruise is -1, which
                        ' triggers the reset below.
                        timeCal = distance / velocity + accel_time
                        cruiseTime = timeCal - 2 * accel_time

                        If (cruiseTime < 0) Then
                            prompt.Text = "The entered velocity can't be achieved with entered acceleration."
                            prompt.BackColor = Color.FromArgb(192, 255, 255)
                            accel_time = 0
                            decel_time = 0
                            cruiseTime = 0
                            accel_distance = 0
                            acceleration = 0
                            deceleration = 0
                            distance = 0
                            velocity = 0
                            timeCal = 0
                            enteredDwellTime = 0
                        End If
                    Else
                        cruiseTime = 0
                        ' The same triangular relation as above, T = 2d/v, is then checked against
                        ' the time 2v/a that v and a imply.
                        timeCal = 2 * distance / velocity
                        cycleTimeCal = 2 * velocity / acceleration
                        If Math.Abs(timeCal - cycleTimeCal) > 0.00005 Then
                            prompt.Text = "The entered acceleration is not consistent with entered velocity and entered time." + vbCrLf + "Pleae Enter Either two of the following" + vbCrLf + "1. Velocity" + vbCrLf + "2. Travel Time" + vbCrLf + "3. Travel Distance" + vbCrLf + "4. Acceleration"
                            prompt.BackColor = Color.FromArgb(192, 255, 255)
                            accel_time = 0
                            decel_time = 0
                            cruiseTime = 0
                            accel_distance = 0
                            acceleration = 0
                            deceleration = 0
                            distance = 0
                            velocity = 0
                            timeCal = 0
                            enteredDwellTime = 0
                        Else
                            accel_time = (timeCal - cruiseTime) / 2
                            decel_time = accel_time

                            acceleration = velocity / accel_time
                            deceleration = -velocity / decel_time
                            prompt.Text = ""
                            prompt.BackColor = Color.White
                        End If
                    End If
                End If
            ' Case 6 has distance and travel time. Velocity is solved from them once the cruise
            ' share is fixed.
            Case 6
                If acceleration = 0 Then
                    If No_of_Variables_entered = 1 Then
                        cruiseTime = timeCal / 3
                    Else
                        ' For the triangular move, cruise 0 makes velocity 2d/T. For example, d 4
                        ' and T 4 give v 2, accel time 2 and acceleration 1.
                        cruiseTime = 0
                    End If
                    accel_time = (timeCal - cruiseTime) / 2
                    decel_time = accel_time
                    ' This inverts d = 0.5 * v * (cruise + T). Example: d 4, T 3 with thirds gives
                    ' cruise 1 and v = 8/4 = 2.
                    velocity = (2 * distance) / (cruiseTime + timeCal)
                    acceleration = velocity / accel_time
                    deceleration = -velocity / decel_time
                    prompt.Text = ""
                    prompt.BackColor = Color.White
                Else

                    If No_of_Variables_entered = 1 Then
                        ' Substituting ta = v/a into d = v*(T - ta) and multiplying by a gives v²
                        ' - a*T*v + a*d = 0. These are its coefficients for velocity. For example,
                        ' a 1, T 5 and d 6 give v² - 5v + 6 = 0, with roots 2 and 3.
                        Solve_Eq_A = 1
                        Solve_Eq_B = -(timeCal * acceleration)
                        Solve_Eq_C = distance * acceleration
                        Quadratic_Solver(Solve_Eq_A, Solve_Eq_B, Solve_Eq_C, Solution_X1, Solution_X2)

                        ' Each root is a velocity, and dividing by acceleration turns it into an
                        ' accel time, since ta = v/a.
                        Soln = Solution_X1 / acceleration
                        Dim Soln2 As Double = Solution_X2 / acceleration
                        ' A root within 0.00005 of zero is treated as unusable. If both are
                        ' unusable, the prompt reports that no solution exists and the locals are
                        ' left as they are.
                        If Math.Abs(Soln) < 0.00005 And Math.Abs(Soln2) < 0.00005 Then
                            prompt.Text = "Equation Can't be solved"
                            prompt.BackColor = Color.FromArgb(192, 255, 255)
                        ElseIf Math.Abs(Soln) > 0.00005 And Math.Abs(Soln2) < 0.00005 Then
                            velocity = Solution_X1
                            accel_time = Soln
                        ElseIf Math.Abs(Soln) < 0.00005 And Math.Abs(Soln2) > 0.00005 Then
                            velocity = Solution_X2
                            accel_time = Soln2
                        Else
                            ' When both roots are usable, the first root is kept unless its cruise
                            ' T - 2*ta comes out negative. In that case the second root is used.
                            cruiseTime = timeCal - 2 * Soln
                            velocity = Solution_X1
                            accel_time = Soln
                            If (cruiseTime < 0) Then
                                cruiseTime = timeCal - 2 * Soln2
                                velocity = Solution_X2
                                accel_time = Soln2
                            End If
                        End If

                    Else
                        ' For the triangular move, the velocity follows directly from d = 0.5*v*T.
                        velocity = 2 * distance / timeCal

                        Dim cycleTimeCal1 As Integer = CInt(2 * velocity / acceleration)
                        If Math.Abs(timeCal - cycleTimeCal1) > 0.00005 Then
                            prompt.Text = "The entered acceleration is not consistent with entered velocity and entered time." + vbCrLf + "Pleae Enter Either two of the following" + vbCrLf + "1. Velocity" + vbCrLf + "2. Travel Time" + vbCrLf + "3. Travel Distance" + vbCrLf + "4. Acceleration"
                            prompt.BackColor = Color.FromArgb(192, 255, 255)
                            accel_time = 0
                            decel_time = 0
                            cruiseTime = 0
                            accel_distance = 0
                            acceleration = 0
                            deceleration = 0
                            distance = 0
                            velocity = 0
                            timeCal = 0
                            enteredDwellTime = 0
                        End If

                    End If
                End If
            ' Case 0 means none of velocity, distance or travel time is nonzero. Both profile
            ' types reset everything and differ only in the message.
            Case 0
                If No_of_Variables_entered = 1 Then
                    prompt.Text = "Please Enter any two of the following three." + vbCrLf + "1. Velocity" + vbCrLf + "2. Travel Distance" + vbCrLf + "3. Travel Time"
                    prompt.BackColor = Color.FromArgb(192, 255, 255)
                    accel_time = 0
                    decel_time = 0
                    cruiseTime = 0
                    accel_distance = 0
                    acceleration = 0
                    deceleration = 0
                    distance = 0
                    velocity = 0
                    timeCal = 0
                    enteredDwellTime = 0
                Else
                    prompt.Text = "Please enter either Velocity or Travel Distance or Travel Time"
                    prompt.BackColor = Color.FromArgb(192, 255, 255)
                    accel_time = 0
                    decel_time = 0
                    cruiseTime = 0
                    accel_distance = 0
                    acceleration = 0
                    deceleration = 0
                    distance = 0
                    velocity = 0
                    timeCal = 0
                    enteredDwellTime = 0
                End If
            Case 7
                If acceleration = 0 Then 'only velocity, distance and time are available. Hence acceleration need to be calcuated
                    If No_of_Variables_entered = 1 Then
                        ' From d = 0.5 * v * (cruise + T), cruise = 2d/v - T. Example: d 4, v 2, T 3
                        ' gives cruise 1 and accel time 1. A negative result means the distance
                        ' cannot be covered at that velocity within T.
                        cruiseTime = (2 * distance / velocity) - timeCal 'take this step to calculate the t2
                    Else
                        ' The triangular move has no cruise, so the entered distance must equal
                        ' 0.5*v*T for the check below to pass.
                        cruiseTime = 0
                    End If

                    ' A negative cruise means 2d/v < T, so the distance is too short to fill the
                    ' time at that velocity. For example, d 2, v 2 and T 3 give cruise -1 and the
                    ' message at the Else.
                    If cruiseTime >= 0 Then
                        accel_time = (timeCal - cruiseTime) / 2
                        decel_time = accel_time
                        ' accel_distance holds the whole distance rebuilt from v, T and cruise.
                        ' For the thirds split it equals d up to rounding, so the test below
                        ' mostly catches accel time < 0, which happens when d > v*T. For example,
                        ' d 8, v 2 and T 3 give cruise 5 and accel time -1. For the triangular
                        ' move, v 2 and T 4 accept d 4 and reject d 5.
                        accel_distance = 0.5 * velocity * (cruiseTime + timeCal)
                        'Solve for initial acceleration
                        acceleration = velocity / accel_time

                        If (Math.Abs(distance - accel_distance) > 0.00005 Or accel_time < 0) Then
                            prompt.Text = "The entered Travel distance is not consistent with entered velocity and entered time." + vbCrLf + "Pleae Enter Either two of the following" + vbCrLf + "1. Velocity" + vbCrLf + "2. Travel Time" + vbCrLf + "3. Travel Distance"
                            prompt.BackColor = Color.FromArgb(192, 255, 255)
                            accel_time = 0
                            decel_time = 0
                            cruiseTime = 0
                            accel_distance = 0
                            acceleration = 0
                            deceleration = 0
                            distance = 0
                            velocity = 0
                            timeCal = 0
                            enteredDwellTime = 0
                        End If

                    Else
                        prompt.Text = "The entered Travel distance is not consistent with entered velocity and entered Travel time." + vbCrLf + "Pleae Enter Either two of the following" + vbCrLf + "1. Velocity" + vbCrLf + "2. Travel Time" + vbCrLf + "3. Travel Distance"
                        prompt.BackColor = Color.FromArgb(192, 255, 255)
                        accel_time = 0
                        decel_time = 0
                        cruiseTime = 0
                        accel_distance = 0
                        acceleration = 0
                        deceleration = 0
                        distance = 0
                        velocity = 0
                        timeCal = 0
                        enteredDwellTime = 0
                    End If
                Else
                    If No_of_Variables_entered = 1 Then
                        accel_time = velocity / acceleration
                        decel_time = accel_time
                        ' From d = v * (T - ta),
                        ' the travel time that fits is d/v + ta, and this is compared with the
                        ' entered travel time.
                        calcTime = distance / velocity + accel_time
                        ' Cruise is taken from the entered T, not from calcTime, so it is only
                        ' written back when the two times agree within 0.00005.
                        cruiseTime = timeCal - 2 * accel_time

                        If (Math.Abs(calcTime - timeCal) > 0.00005) Then
                            prompt.Text = "The entered distance is not consistent with entered velocity and entered time." + vbCrLf + "Pleae Enter Either two of the following" + vbCrLf + "1. Velocity" + vbCrLf + "2. Travel Time" + vbCrLf + "3. Travel Distance"
                            prompt.BackColor = Color.FromArgb(192, 255, 255)
                            accel_time = 0
                            decel_time = 0
                            cruiseTime = 0
                            accel_distance = 0
                            acceleration = 0
                            deceleration = 0
                            distance = 0
                            velocity = 0
                            timeCal = 0
                            enteredDwellTime = 0
                        Else
                            deceleration = -acceleration
                            distance = 0.5 * velocity * (cruiseTime + timeCal)
                            prompt.Text = ""
                            prompt.BackColor = Color.White
                        End If
                    Else
                        cruiseTime = 0
                        ' Here the time implied by v and a, and the distance implied by v and T,
                        ' must both match the entries within 0.00005.
                        Dim total_distance As Double = (0.5 * velocity * timeCal)
                        cycleTimeCal = 2 * velocity / acceleration
                        If Math.Abs(timeCal - cycleTimeCal) > 0.00005 Or Math.Abs(total_distance - distance) > 0.00005 Then
                            prompt.Text = "The entered acceleration is not consistent with entered velocity and entered time." + vbCrLf + "Pleae Enter Either two of the following" + vbCrLf + "1. Velocity" + vbCrLf + "2. Travel Time" + vbCrLf + "3. Travel Distance" + vbCrLf + "4. Acceleration"
                            prompt.BackColor = Color.FromArgb(192, 255, 255)
                            accel_time = 0
                            decel_time = 0
                            cruiseTime = 0
                            accel_distance = 0
                            acceleration = 0
                            deceleration = 0
                            distance = 0
                            velocity = 0
                            timeCal = 0
                            enteredDwellTime = 0
                        Else
                            accel_time = (timeCal - cruiseTime) / 2
                            decel_time = accel_time
                            acceleration = velocity / accel_time
                            deceleration = -velocity / decel_time
                            prompt.Text = ""
                            prompt.BackColor = Color.White
                        End If
                    End If
                End If
        End Select

        ' Results go to column 2, and column 1 keeps what the user typed. The dwell field always
        ' gets the entered dwell. The computed cruise shows up only as row 9 of the segment table.
        If cbVelocityTriangularProfile.SelectedIndex = 0 Then
            ' Index 0 writes six result rows into column 2. The other layout writes velocity, time
            ' and distance, plus dwell in row 3. The same row-count guards as on input decide
            ' whether anything is written.
            If dgvVelocityProfile1.Rows.Count > 6 Then
                m_loadParam.loadVelocity = velocity
                dgvVelocityProfile1.Rows(0).Cells(2).Value = velocity

                m_loadParam.loadTravelTime = timeCal
                dgvVelocityProfile1.Rows(1).Cells(2).Value = timeCal

                m_loadParam.loadDistance = distance
                dgvVelocityProfile1.Rows(2).Cells(2).Value = distance

                m_loadParam.loadAccTime = accel_time
                dgvVelocityProfile1.Rows(3).Cells(2).Value = accel_time

                m_loadParam.loadDecTime = decel_time
                dgvVelocityProfile1.Rows(4).Cells(2).Value = decel_time

                m_loadParam.loadDwellTime = enteredDwellTime
                dgvVelocityProfile1.Rows(5).Cells(2).Value = enteredDwellTime
            End If
        Else
            If dgvVelocityProfile1.Rows.Count > 4 Then
                m_loadParam.loadVelocity = velocity
                dgvVelocityProfile1.Rows(0).Cells(2).Value = velocity

                m_loadParam.loadTravelTime = timeCal
                ' m_loadParam.loadTravelTime set here feeds the accel and decel times just below
                ' and the cruise time in the segment table.
                dgvVelocityProfile1.Rows(1).Cells(2).Value = timeCal

                m_loadParam.loadDistance = distance
                dgvVelocityProfile1.Rows(2).Cells(2).Value = distance

                ' The triangular branch has no accel or decel time rows, so both are taken as half
                ' the travel time, matching a cruise of 0.
                m_loadParam.loadAccTime = timeCal / 2
                m_loadParam.loadDecTime = timeCal / 2

                m_loadParam.loadDwellTime = enteredDwellTime
                dgvVelocityProfile1.Rows(3).Cells(2).Value = enteredDwellTime
            End If
        End If

        ' The stored rates are positive, found as velocity over ramp time. For example, v 2 and ta
        ' 1 give 2, and a triangular move gives 2v/T. Both come from m_loadParam, so they reflect
        ' the write-back just done.
        m_loadParam.loadAcc = m_loadParam.loadVelocity / m_loadParam.loadAccTime
        m_loadParam.loadDec = m_loadParam.loadVelocity / m_loadParam.loadDecTime

        ' The segment table needs more than 35 rows. It is laid out as three six-row blocks: accel
        ' in rows 0 to 5, cruise in rows 7 to 12 and decel in rows 14 to 19. Column 1 is set to 0
        ' and column 2 holds the segment's values. The last row of each block gets a blank string,
        ' and rows 6 and 13 are not touched.
        If dgvVelocityProfile2.Rows.Count > 35 Then
            dgvVelocityProfile2.Rows(0).Cells(1).Value = 0
            dgvVelocityProfile2.Rows(1).Cells(1).Value = 0
            dgvVelocityProfile2.Rows(2).Cells(1).Value = 0
            dgvVelocityProfile2.Rows(3).Cells(1).Value = 0
            If cbVelocityTriangularProfile.SelectedIndex = 0 Then
                dgvVelocityProfile2.Rows(4).Cells(1).Value = 0
            Else
                dgvVelocityProfile2.Rows(4).Cells(1).Value = 0
            End If
            dgvVelocityProfile2.Rows(5).Cells(1).Value = " "
            dgvVelocityProfile2.Rows(7).Cells(1).Value = 0
            dgvVelocityProfile2.Rows(8).Cells(1).Value = 0
            dgvVelocityProfile2.Rows(9).Cells(1).Value = 0
            dgvVelocityProfile2.Rows(10).Cells(1).Value = 0
            If cbVelocityTriangularProfile.SelectedIndex = 0 Then
                dgvVelocityProfile2.Rows(11).Cells(1).Value = 0
            Else
                dgvVelocityProfile2.Rows(11).Cells(1).Value = 0
            End If
            dgvVelocityProfile2.Rows(12).Cells(1).Value = " "
            dgvVelocityProfile2.Rows(14).Cells(1).Value = 0
            dgvVelocityProfile2.Rows(15).Cells(1).Value = 0
            dgvVelocityProfile2.Rows(16).Cells(1).Value = 0
            dgvVelocityProfile2.Rows(17).Cells(1).Value = 0
            If cbVelocityTriangularProfile.SelectedIndex = 0 Then
                dgvVelocityProfile2.Rows(18).Cells(1).Value = 0
            Else
                dgvVelocityProfile2.Rows(18).Cells(1).Value = 0
            End If
            dgvVelocityProfile2.Rows(19).Cells(1).Value = " "

            ' In the accel block, row 0 holds 0, row 1 the velocity, row 2 the accel time, row 3
            ' the rate and row 4 the distance.
            dgvVelocityProfile2.Rows(0).Cells(2).Value = 0
            dgvVelocityProfile2.Rows(1).Cells(2).Value = m_loadParam.loadVelocity
            dgvVelocityProfile2.Rows(2).Cells(2).Value = m_loadParam.loadAccTime
            dgvVelocityProfile2.Rows(3).Cells(2).Value = m_loadParam.loadAcc
            If cbVelocityTriangularProfile.SelectedIndex = 0 Then
                ' Each ramp covers half its time at full velocity, and the cruise covers its time
                ' at full velocity. Example: d 4, v 2, T 3 gives 1, 2 and 1. A triangular move splits the
                ' distance into halves with no cruise.
                dgvVelocityProfile2.Rows(4).Cells(2).Value = 0.5 * m_loadParam.loadVelocity * m_loadParam.loadAccTime
            Else
                ' For a triangular move with d = 0.5*v*T and ta = T/2, d/2 equals 0.5*v*ta, so
                ' both formulas agree whenever the entries were consistent.
                dgvVelocityProfile2.Rows(4).Cells(2).Value = m_loadParam.loadDistance / 2
            End If

            dgvVelocityProfile2.Rows(5).Cells(2).Value = " "
            dgvVelocityProfile2.Rows(7).Cells(2).Value = 0
            dgvVelocityProfile2.Rows(8).Cells(2).Value = m_loadParam.loadVelocity
            ' Cruise time is rebuilt from the stored values as T - 2*ta. The thirds example T 3,
            ' ta 1 gives 1, and a triangular move gives T - 2*(T/2) = 0.
            dgvVelocityProfile2.Rows(9).Cells(2).Value = (m_loadParam.loadTravelTime - 2 * m_loadParam.loadAccTime)
            dgvVelocityProfile2.Rows(10).Cells(2).Value = 0
            If cbVelocityTriangularProfile.SelectedIndex = 0 Then
                dgvVelocityProfile2.Rows(11).Cells(2).Value = m_loadParam.loadVelocity * (m_loadParam.loadTravelTime - 2 * m_loadParam.loadAccTime)
            Else
                ' The triangular move has no cruise, so its cruise distance is 0.
                dgvVelocityProfile2.Rows(11).Cells(2).Value = 0
            End If
            dgvVelocityProfile2.Rows(12).Cells(2).Value = " "
            dgvVelocityProfile2.Rows(14).Cells(2).Value = 0
            dgvVelocityProfile2.Rows(15).Cells(2).Value = 0
            ' The decel block mirrors the accel block, with the decel time in row 16, the positive
            ' loadDec in row 17 and the ramp distance in row 18.
            dgvVelocityProfile2.Rows(16).Cells(2).Value = m_loadParam.loadDecTime
            dgvVelocityProfile2.Rows(17).Cells(2).Value = m_loadParam.loadDec
            If cbVelocityTriangularProfile.SelectedIndex = 0 Then
                dgvVelocityProfile2.Rows(18).Cells(2).Value = 0.5 * m_loadParam.loadVelocity * m_loadParam.loadDecTime
            Else
                dgvVelocityProfile2.Rows(18).Cells(2).Value = (m_loadParam.loadDistance / 2)
            End If
            dgvVelocityProfile2.Rows(19).Cells(2).Value = " "
        End If

        ' This runs on every input edit that passes the guard, errors included, so the graphs
        ' always follow the latest write-back. The two ZedGraph controls are then refreshed so the
        ' new curves appear.
        DrawVelocityCurve()
        DrawForceCurve()
        ZedGraphControl_Force.Refresh()
        ZedGraphControl_Vel.Refresh()
    End Sub
#End Region

End Class
