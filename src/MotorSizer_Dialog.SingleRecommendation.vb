Option Explicit On
Imports System
Imports ZedGraph
Imports System.Math
Imports iTextSharp.text
Imports iTextSharp.text.pdf
Partial Public Class MotorSizer_Dialog
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Builds the recommendation list for the family chosen in Motor_Type_ComboBox. Each record in
    ''' the catalogue file is a name, a peak force and a continuous force (VOICE adds a stroke). A
    ''' motor is listed when both forces reach the required forces times Safety_Factor_var, and the
    ''' optional window and name filters also pass. Any exception ends the method at the point of
    ''' failure and its message is shown, and the list keeps whatever had been added by then.
    ''' </summary>
    Private Sub Recommend_Motor_L()             ''推荐电机
        ' Every step, from reading the catalogue to adding list items, runs inside this one Try. A
        ' failure on any record therefore also stops the scan of all later records. There is no
        ' per-record recovery, so one malformed record in the catalogue hides every motor that
        ' follows it in the file, while motors before it stay listed.
        Try
            Dim k As Integer
            Dim Old_input_Pk, Old_input As String
            Dim ident As Integer
            Dim Reco As String
            Dim index() As Integer
            Dim tmp2, tmp5 As Integer, track As Integer
            ' M_Peak and Load_continuous hold the catalogue fields as text and are converted again
            ' at each comparison. Force_Peak and M_Peak_Load, set below, hold the required forces
            ' already multiplied by the safety factor. Despite its name, M_Peak_Load is the
            ' required continuous force, not a peak value.
            Dim M_Peak As String, Force_Peak As Double, Margin As Double
            Dim Percent As Double

            Dim Temperature_Peak As Double
            Dim Peak_Temperature As Double
            Dim Recom_No As Integer
            Dim PC As String
            Dim M_Peak_Load As Double
            Dim Load_continuous As String
            Dim tmp1 As String
            Dim lineArr As String() '文本读取并分行
            Dim Recommend_ As String

            Recommend_ = ""

            Reco = ""
            k = 0
            Old_input = ""
            ' Each family reads its own file under Forcelist, relative to CurrentDirectory. The
            ' ComboBox text must match these names exactly, including case.
            If Motor_Type_ComboBox.Text = "DDR" Then
                ' Only the file name differs between these branches. The same family text later
                ' chooses which parsing loop runs, so the two If chains must name the same
                ' families. A family given a path here but no loop below would clear the list and
                ' add nothing.
                Old_input = CurrentDirectory + "\Forcelist\MotorForceList_DDR.txt"
            ElseIf Motor_Type_ComboBox.Text = "ALL" Then
                Old_input = CurrentDirectory + "\Forcelist\MotorForceList_ALL.txt"
            ElseIf Motor_Type_ComboBox.Text = "IRON" Then
                Old_input = CurrentDirectory + "\Forcelist\MotorForceList_IRON.txt"
            ElseIf Motor_Type_ComboBox.Text = "AUM" Then
                Old_input = CurrentDirectory + "\Forcelist\MotorForceList_AUM.txt"
            ElseIf Motor_Type_ComboBox.Text = "AHM" Then
                Old_input = CurrentDirectory + "\Forcelist\MotorForceList_AHM.txt"
            ElseIf Motor_Type_ComboBox.Text = "AWM" Then
                Old_input = CurrentDirectory + "\Forcelist\MotorForceList_AWM.txt"
            ElseIf Motor_Type_ComboBox.Text = "IRONLESS" Then
                Old_input = CurrentDirectory + "\Forcelist\MotorForceList_IRONLESS.txt"
            ElseIf Motor_Type_ComboBox.Text = "ACM" Then
                Old_input = CurrentDirectory + "\Forcelist\MotorForceList_ACM.txt"
            ElseIf Motor_Type_ComboBox.Text = "VOICE" Then
                Old_input = CurrentDirectory + "\Forcelist\MotorForceList_VOICE.txt"
            ElseIf Motor_Type_ComboBox.Text = "AJM" Then
                Old_input = CurrentDirectory + "\Forcelist\MotorForceList_AJM.txt"
            ElseIf Motor_Type_ComboBox.Text = "AKM" Then
                Old_input = CurrentDirectory + "\Forcelist\MotorForceList_AKM.txt"
            ElseIf Motor_Type_ComboBox.Text = "AQM" Then
                Old_input = CurrentDirectory + "\Forcelist\MotorForceList_AQM.txt"
            Else
                ' An unknown family leaves the path empty, so the read below throws and nothing is
                ' listed.
                Old_input = ""
            End If

            ' The file and both force boxes are read before the list is cleared. A missing file,
            ' an unknown family (empty path) or non-numeric force text therefore throws first, and
            ' the previous list stays on screen.
            Old_input_Pk = My.Computer.FileSystem.ReadAllText(Old_input)
            ' The box text is converted implicitly with the current culture, so the decimal
            ' separator must match the machine locale. The same applies to the numbers in the
            ' catalogue file.
            M_Peak_Load = CalRMSForce_TextBox.Text * Safety_Factor_var '安全系数连续力
            ' With a safety factor of 1 the required forces equal the box values. With 0, both
            ' thresholds become 0, so every record with non-negative forces passes the minimum
            ' tests. With the window on, a positive force divided by 0 gives Infinity, which is
            ' never below the limit, and 0/0 gives NaN, which fails every comparison, so nothing
            ' is listed.
            Force_Peak = CalPeakForce_TextBox.Text * Safety_Factor_var '安全系数峰值力

            ' Only vbNewLine (CR LF) is turned into a space. A file with bare LF line ends keeps
            ' the LF inside a token, and the number conversion then throws.
            Old_input_Pk = Replace(Old_input_Pk, vbNewLine, " ")  '换行符
            ' The split is on a single space, so two spaces in a row produce an empty token. That
            ' token shifts the record layout, and a later conversion then throws.
            lineArr = Old_input_Pk.Split(New Char() {" "c})   '分割成单词
            ReDim index(50)

            ' tmp2 always points at the name token of the current record. After line ends become
            ' spaces, the whole file is one flat token sequence read in fixed-size groups, so line
            ' breaks carry no meaning. Two records written on one line, or one record spread over
            ' two lines, parse the same way.
            tmp2 = 0
            track = 0
            ' The list is cleared only after all inputs were read successfully; see the note above
            ' the file read.
            ListBox_Recommend.Items.Clear()

            ' ALL has no cooling or series filter: only the force checks and the optional window
            ' apply.
            If Motor_Type_ComboBox.Text = "ALL" Then
                ' The bound Length - 1 skips the single empty token left by a trailing line end.
                ' For example, 3 records and a final newline give 10 tokens, and the loop runs for
                ' 0, 3 and 6, then stops at 9. An incomplete last record makes the index go past
                ' the array and throws.
                While tmp2 < (lineArr.Length - 1)

                    ' The name is the whole first token, so a catalogue name cannot contain a
                    ' space. If it did, the split would cut it in two, the second half would be
                    ' read as the peak force and its conversion would throw.
                    tmp1 = lineArr(tmp2)
                    ' The second token is compared with the factored peak requirement and the
                    ' third with the factored continuous requirement. The file must keep this
                    ' column order, because nothing here checks which column is which; swapped
                    ' columns would still convert and be compared against the wrong requirement.
                    M_Peak = lineArr(tmp2 + 1)  '峰值力
                    Load_continuous = lineArr(tmp2 + 2)  '连续力

                    ' VB's And does not short-circuit, so every comparison in the test below runs
                    ' for every record. Both forces are converted, and the window ratio is divided
                    ' out, even when the first comparison already fails. A non-numeric field
                    ' therefore throws whatever the outcome of the other tests.
                    If CheckBox16.Checked = True Then
                        ' The window test uses the forces already multiplied by the safety factor
                        ' and is strict. For example, RMS 100, peak 300, factor 1.2 and TrackBar
                        ' 20 give required 120 and 360. A motor with 150 continuous and 400 peak
                        ' has ratios 1.25 and 1.11, and the smaller one, 1.11, is below 1.2, so it
                        ' is kept. A 200/500 motor gives 1.39 and is dropped. With TrackBar at 0
                        ' nothing can pass, because both ratios are already at least 1.
                        If (CType(M_Peak, Double) >= Force_Peak) And (CType(Load_continuous, Double) >= M_Peak_Load) And (Math.Min(CType(Load_continuous, Double) / M_Peak_Load, CType(M_Peak, Double) / Force_Peak) < 1 + TrackBar_Window.Value / 100) Then
                            ' The margin shown is measured against the raw required forces, not
                            ' the factored ones. The 150/400 motor above gives min(150/100,
                            ' 400/300) - 1 = 0.333, shown as 33%. For positive inputs, a listed
                            ' motor therefore always shows at least (factor - 1) * 100, for
                            ' example 20% for a factor of 1.2.
                            Percent = (Math.Min(CType(Load_continuous, Double) / Convert.ToDouble(CalRMSForce_TextBox.Text), CType(M_Peak, Double) / Convert.ToDouble(CalPeakForce_TextBox.Text)) - 1) * 100
                            ' Convert.ToInt32 rounds half to even, so 32.5 is shown as 32 and 33.5
                            ' as 34.
                            ListBox_Recommend.Items.Add(tmp1 + " (Safety: " & Convert.ToString(Convert.ToInt32(Percent)) & "%)")
                        End If
                    Else
                        ' Without the window, only the two minimum-force tests apply. The margin
                        ' shown is computed the same way as with the window.
                        If (CType(M_Peak, Double) >= Force_Peak) And (CType(Load_continuous, Double) >= M_Peak_Load) Then
                            Percent = (Math.Min(CType(Load_continuous, Double) / Convert.ToDouble(CalRMSForce_TextBox.Text), CType(M_Peak, Double) / Convert.ToDouble(CalPeakForce_TextBox.Text)) - 1) * 100
                            ' Each entry is the name token unchanged, followed by " (Safety: ",
                            ' the rounded margin and "%)". For example, motor XYZ1234 with a 33.3%
                            ' margin is shown as XYZ1234 (Safety: 33%).
                            ListBox_Recommend.Items.Add(tmp1 + " (Safety: " & Convert.ToString(Convert.ToInt32(Percent)) & "%)")
                        End If
                    End If
                    ' Moves to the next three-token record.
                    tmp2 = tmp2 + 3
                End While
            ElseIf Motor_Type_ComboBox.Text = "AUM" Then
                ' In AUM, IRONLESS, AHM and AWM the cooling type is read from the 6th character of
                ' the name.
                While tmp2 < (lineArr.Length - 1)

                    ' The AUM catalogue uses the same three-token records as ALL. Its names also
                    ' carry the cooling marker that the checkboxes below read, so the list text
                    ' and the cooling test both depend on the exact spelling of the name in the
                    ' file.
                    tmp1 = lineArr(tmp2)
                    M_Peak = lineArr(tmp2 + 1)  '峰值力
                    Load_continuous = lineArr(tmp2 + 2)  '连续力

                    ' The cooling filters only decide which passing motors are shown, and they run
                    ' after the force and window tests. Percent is therefore computed for every
                    ' motor that meets the forces, even one that no checked cooling box lets
                    ' through.
                    If CheckBox16.Checked = True Then
                        If (CType(M_Peak, Double) >= Force_Peak) And (CType(Load_continuous, Double) >= M_Peak_Load) And (Math.Min(CType(Load_continuous, Double) / M_Peak_Load, CType(M_Peak, Double) / Force_Peak) < 1 + TrackBar_Window.Value / 100) Then
                            Percent = (Math.Min(CType(Load_continuous, Double) / Convert.ToDouble(CalRMSForce_TextBox.Text), CType(M_Peak, Double) / Convert.ToDouble(CalPeakForce_TextBox.Text)) - 1) * 100
                            ' The three cooling boxes are tested independently and can be
                            ' combined. Position 6 holds one character, so a name matches at most
                            ' one of the common, water and air tests, and every name matches
                            ' exactly one. Ticking all three boxes lists each passing motor once,
                            ' the same result as ticking none.
                            If cbConmomCool.Checked = True Then
                                ' InStr positions start at 1, and InStr returns the first match
                                ' only. A name is treated as water-cooled when its first W is the
                                ' 6th character. It is treated as air-cooled when the first A
                                ' found from position 2 onward is the 6th character; starting at 2
                                ' keeps a leading A from being the match. A W or A appearing
                                ' earlier in the name makes these tests fail.
                                If InStr(tmp1, "W") = 6 Or InStr(2, tmp1, "A") = 6 Then
                                Else
                                    ' For example, XYZ12W3 has its first W at 6 and belongs to the
                                    ' water box. XYZ12A3 has A at 6 in a search starting from
                                    ' position 2 and belongs to the air box. XYZ1234 fits neither
                                    ' pattern, so it is the kind of name added here.
                                    ListBox_Recommend.Items.Add(tmp1 + " (Safety: " & Convert.ToString(Convert.ToInt32(Percent)) & "%)")
                                End If
                            End If

                            If cbWaterCool.Checked = True Then
                                ' InStr returns 0 when the letter is absent, so a name without any
                                ' W never counts as water-cooled. XWZ12W3 also fails this test,
                                ' because InStr reports its first W, at position 2, and not the
                                ' one at 6.
                                If InStr(tmp1, "W") = 6 Then
                                    ListBox_Recommend.Items.Add(tmp1 + " (Safety: " & Convert.ToString(Convert.ToInt32(Percent)) & "%)")
                                End If
                            End If

                            If cbAirCool.Checked = True Then
                                ' Starting the search at 2 skips only the first character. A name
                                ' such as AXYZ1A2 still counts as air-cooled: the search begins at
                                ' X and the next A is found at position 6.
                                If InStr(2, tmp1, "A") = 6 Then
                                    ListBox_Recommend.Items.Add(tmp1 + " (Safety: " & Convert.ToString(Convert.ToInt32(Percent)) & "%)")
                                End If
                            End If

                            ' With no cooling box checked, every motor that passed the force
                            ' checks is listed.
                            If cbConmomCool.Checked = False And cbWaterCool.Checked = False And cbAirCool.Checked = False Then
                                ListBox_Recommend.Items.Add(tmp1 + " (Safety: " & Convert.ToString(Convert.ToInt32(Percent)) & "%)")
                            End If
                        End If
                    Else
                        ' Without the window, the cooling selection is the same as above and only
                        ' the upper margin limit is dropped. An oversized motor, for example one
                        ' with twice both required forces, appears here but would be filtered out
                        ' with the window on at any TrackBar value below 100.
                        If (CType(M_Peak, Double) >= Force_Peak) And (CType(Load_continuous, Double) >= M_Peak_Load) Then
                            Percent = (Math.Min(CType(Load_continuous, Double) / Convert.ToDouble(CalRMSForce_TextBox.Text), CType(M_Peak, Double) / Convert.ToDouble(CalPeakForce_TextBox.Text)) - 1) * 100
                            If cbConmomCool.Checked = True Then
                                If InStr(tmp1, "W") = 6 Or InStr(2, tmp1, "A") = 6 Then
                                Else
                                    ListBox_Recommend.Items.Add(tmp1 + " (Safety: " & Convert.ToString(Convert.ToInt32(Percent)) & "%)")
                                End If
                            End If

                            If cbWaterCool.Checked = True Then
                                If InStr(tmp1, "W") = 6 Then
                                    ListBox_Recommend.Items.Add(tmp1 + " (Safety: " & Convert.ToString(Convert.ToInt32(Percent)) & "%)")
                                End If
                            End If

                            If cbAirCool.Checked = True Then
                                If InStr(2, tmp1, "A") = 6 Then
                                    ListBox_Recommend.Items.Add(tmp1 + " (Safety: " & Convert.ToString(Convert.ToInt32(Percent)) & "%)")
                                End If
                            End If

                            If cbConmomCool.Checked = False And cbWaterCool.Checked = False And cbAirCool.Checked = False Then
                                ListBox_Recommend.Items.Add(tmp1 + " (Safety: " & Convert.ToString(Convert.ToInt32(Percent)) & "%)")
                            End If
                        End If
                    End If
                    tmp2 = tmp2 + 3
                End While
            ElseIf Motor_Type_ComboBox.Text = "IRONLESS" Then
                ' Same force, window and cooling rules as AUM.
                While tmp2 < (lineArr.Length - 1)

                    ' The cooling boxes only select IRONLESS motors if their names put W or A at
                    ' the 6th character as the tests expect. Names that follow neither pattern all
                    ' land in the common group.
                    tmp1 = lineArr(tmp2)
                    M_Peak = lineArr(tmp2 + 1)  '峰值力
                    Load_continuous = lineArr(tmp2 + 2)  '连续力

                    ' VB's / operator divides in floating point, so TrackBar value 25 raises the
                    ' window limit to 1.25, not 1. With factored requirements 120 and 360 and the
                    ' TrackBar at 50, a 170/520 motor has ratios 1.42 and 1.44, and the smaller
                    ' one, 1.42, is below 1.5, so it is kept.
                    If CheckBox16.Checked = True Then
                        If (CType(M_Peak, Double) >= Force_Peak) And (CType(Load_continuous, Double) >= M_Peak_Load) And (Math.Min(CType(Load_continuous, Double) / M_Peak_Load, CType(M_Peak, Double) / Force_Peak) < 1 + TrackBar_Window.Value / 100) Then
                            Percent = (Math.Min(CType(Load_continuous, Double) / Convert.ToDouble(CalRMSForce_TextBox.Text), CType(M_Peak, Double) / Convert.ToDouble(CalPeakForce_TextBox.Text)) - 1) * 100
                            If cbConmomCool.Checked = True Then
                                If InStr(tmp1, "W") = 6 Or InStr(2, tmp1, "A") = 6 Then
                                Else
                                    ListBox_Recommend.Items.Add(tmp1 + " (Safety: " & Convert.ToString(Convert.ToInt32(Percent)) & "%)")
                                End If
                            End If

                            If cbWaterCool.Checked = True Then
                                If InStr(tmp1, "W") = 6 Then
                                    ListBox_Recommend.Items.Add(tmp1 + " (Safety: " & Convert.ToString(Convert.ToInt32(Percent)) & "%)")
                                End If
                            End If

                            If cbAirCool.Checked = True Then
                                If InStr(2, tmp1, "A") = 6 Then
                                    ListBox_Recommend.Items.Add(tmp1 + " (Safety: " & Convert.ToString(Convert.ToInt32(Percent)) & "%)")
                                End If
                            End If

                            If cbConmomCool.Checked = False And cbWaterCool.Checked = False And cbAirCool.Checked = False Then
                                ListBox_Recommend.Items.Add(tmp1 + " (Safety: " & Convert.ToString(Convert.ToInt32(Percent)) & "%)")
                            End If
                        End If
                    Else
                        ' The test below has no upper limit, so any motor meeting both factored
                        ' minimums reaches the cooling selection. The minimum tests use >=, so a
                        ' motor exactly at the factored requirement still passes.
                        If (CType(M_Peak, Double) >= Force_Peak) And (CType(Load_continuous, Double) >= M_Peak_Load) Then
                            Percent = (Math.Min(CType(Load_continuous, Double) / Convert.ToDouble(CalRMSForce_TextBox.Text), CType(M_Peak, Double) / Convert.ToDouble(CalPeakForce_TextBox.Text)) - 1) * 100
                            If cbConmomCool.Checked = True Then
                                If InStr(tmp1, "W") = 6 Or InStr(2, tmp1, "A") = 6 Then
                                Else
                                    ListBox_Recommend.Items.Add(tmp1 + " (Safety: " & Convert.ToString(Convert.ToInt32(Percent)) & "%)")
                                End If
                            End If

                            If cbWaterCool.Checked = True Then
                                If InStr(tmp1, "W") = 6 Then
                                    ListBox_Recommend.Items.Add(tmp1 + " (Safety: " & Convert.ToString(Convert.ToInt32(Percent)) & "%)")
                                End If
                            End If

                            If cbAirCool.Checked = True Then
                                If InStr(2, tmp1, "A") = 6 Then
                                    ListBox_Recommend.Items.Add(tmp1 + " (Safety: " & Convert.ToString(Convert.ToInt32(Percent)) & "%)")
                                End If
                            End If

                            If cbConmomCool.Checked = False And cbWaterCool.Checked = False And cbAirCool.Checked = False Then
                                ListBox_Recommend.Items.Add(tmp1 + " (Safety: " & Convert.ToString(Convert.ToInt32(Percent)) & "%)")
                            End If
                        End If
                    End If
                    tmp2 = tmp2 + 3
                End While
            ElseIf Motor_Type_ComboBox.Text = "AHM" Then
                ' Same force, window and cooling rules as AUM.
                While tmp2 < (lineArr.Length - 1)

                    ' The list shows names exactly as spelled in the AHM file, and the cooling
                    ' tests below read the same token, so renaming a motor in the file can move it
                    ' between cooling groups.
                    tmp1 = lineArr(tmp2)
                    M_Peak = lineArr(tmp2 + 1)  '峰值力
                    Load_continuous = lineArr(tmp2 + 2)  '连续力

                    ' The smaller of the two ratios decides the window, so a motor is kept when
                    ' either force is close to its requirement, even if the other is far above it.
                    ' For example, with requirements 120 and 360, a 125/1000 motor has ratios 1.04
                    ' and 2.78 and passes a 10% window.
                    If CheckBox16.Checked = True Then
                        If (CType(M_Peak, Double) >= Force_Peak) And (CType(Load_continuous, Double) >= M_Peak_Load) And (Math.Min(CType(Load_continuous, Double) / M_Peak_Load, CType(M_Peak, Double) / Force_Peak) < 1 + TrackBar_Window.Value / 100) Then
                            Percent = (Math.Min(CType(Load_continuous, Double) / Convert.ToDouble(CalRMSForce_TextBox.Text), CType(M_Peak, Double) / Convert.ToDouble(CalPeakForce_TextBox.Text)) - 1) * 100
                            If cbConmomCool.Checked = True Then
                                If InStr(tmp1, "W") = 6 Or InStr(2, tmp1, "A") = 6 Then
                                Else
                                    ListBox_Recommend.Items.Add(tmp1 + " (Safety: " & Convert.ToString(Convert.ToInt32(Percent)) & "%)")
                                End If
                            End If

                            If cbWaterCool.Checked = True Then
                                If InStr(tmp1, "W") = 6 Then
                                    ListBox_Recommend.Items.Add(tmp1 + " (Safety: " & Convert.ToString(Convert.ToInt32(Percent)) & "%)")
                                End If
                            End If

                            If cbAirCool.Checked = True Then
                                If InStr(2, tmp1, "A") = 6 Then
                                    ListBox_Recommend.Items.Add(tmp1 + " (Safety: " & Convert.ToString(Convert.ToInt32(Percent)) & "%)")
                                End If
                            End If

                            If cbConmomCool.Checked = False And cbWaterCool.Checked = False And cbAirCool.Checked = False Then
                                ListBox_Recommend.Items.Add(tmp1 + " (Safety: " & Convert.ToString(Convert.ToInt32(Percent)) & "%)")
                            End If
                        End If
                    Else
                        If (CType(M_Peak, Double) >= Force_Peak) And (CType(Load_continuous, Double) >= M_Peak_Load) Then
                            Percent = (Math.Min(CType(Load_continuous, Double) / Convert.ToDouble(CalRMSForce_TextBox.Text), CType(M_Peak, Double) / Convert.ToDouble(CalPeakForce_TextBox.Text)) - 1) * 100
                            If cbConmomCool.Checked = True Then
                                If InStr(tmp1, "W") = 6 Or InStr(2, tmp1, "A") = 6 Then
                                Else
                                    ListBox_Recommend.Items.Add(tmp1 + " (Safety: " & Convert.ToString(Convert.ToInt32(Percent)) & "%)")
                                End If
                            End If

                            If cbWaterCool.Checked = True Then
                                If InStr(tmp1, "W") = 6 Then
                                    ListBox_Recommend.Items.Add(tmp1 + " (Safety: " & Convert.ToString(Convert.ToInt32(Percent)) & "%)")
                                End If
                            End If

                            If cbAirCool.Checked = True Then
                                If InStr(2, tmp1, "A") = 6 Then
                                    ListBox_Recommend.Items.Add(tmp1 + " (Safety: " & Convert.ToString(Convert.ToInt32(Percent)) & "%)")
                                End If
                            End If

                            If cbConmomCool.Checked = False And cbWaterCool.Checked = False And cbAirCool.Checked = False Then
                                ListBox_Recommend.Items.Add(tmp1 + " (Safety: " & Convert.ToString(Convert.ToInt32(Percent)) & "%)")
                            End If
                        End If
                    End If
                    tmp2 = tmp2 + 3
                End While
            ElseIf Motor_Type_ComboBox.Text = "AWM" Then
                ' Same force, window and cooling rules as AUM.
                While tmp2 < (lineArr.Length - 1)

                    ' The AWM file is parsed the same way as the other three-field families, and
                    ' the same force tests apply to every record before its name is checked.
                    tmp1 = lineArr(tmp2)
                    M_Peak = lineArr(tmp2 + 1)  '峰值力
                    Load_continuous = lineArr(tmp2 + 2)  '连续力

                    If CheckBox16.Checked = True Then
                        If (CType(M_Peak, Double) >= Force_Peak) And (CType(Load_continuous, Double) >= M_Peak_Load) And (Math.Min(CType(Load_continuous, Double) / M_Peak_Load, CType(M_Peak, Double) / Force_Peak) < 1 + TrackBar_Window.Value / 100) Then
                            Percent = (Math.Min(CType(Load_continuous, Double) / Convert.ToDouble(CalRMSForce_TextBox.Text), CType(M_Peak, Double) / Convert.ToDouble(CalPeakForce_TextBox.Text)) - 1) * 100
                            ' The common box selects by exclusion: it lists the names that fit
                            ' neither the water nor the air pattern. It cannot pick out a name
                            ' directly, so a misspelled water or air name ends up listed under
                            ' common cooling.
                            If cbConmomCool.Checked = True Then
                                If InStr(tmp1, "W") = 6 Or InStr(2, tmp1, "A") = 6 Then
                                Else
                                    ListBox_Recommend.Items.Add(tmp1 + " (Safety: " & Convert.ToString(Convert.ToInt32(Percent)) & "%)")
                                End If
                            End If

                            If cbWaterCool.Checked = True Then
                                If InStr(tmp1, "W") = 6 Then
                                    ListBox_Recommend.Items.Add(tmp1 + " (Safety: " & Convert.ToString(Convert.ToInt32(Percent)) & "%)")
                                End If
                            End If

                            If cbAirCool.Checked = True Then
                                If InStr(2, tmp1, "A") = 6 Then
                                    ListBox_Recommend.Items.Add(tmp1 + " (Safety: " & Convert.ToString(Convert.ToInt32(Percent)) & "%)")
                                End If
                            End If

                            ' This fallback tests exactly the three boxes used above, so it
                            ' applies only when all of them are clear. With one or more boxes
                            ' checked, a passing motor appears only through the box whose pattern
                            ' it matches.
                            If cbConmomCool.Checked = False And cbWaterCool.Checked = False And cbAirCool.Checked = False Then
                                ListBox_Recommend.Items.Add(tmp1 + " (Safety: " & Convert.ToString(Convert.ToInt32(Percent)) & "%)")
                            End If
                        End If
                    Else
                        If (CType(M_Peak, Double) >= Force_Peak) And (CType(Load_continuous, Double) >= M_Peak_Load) Then
                            Percent = (Math.Min(CType(Load_continuous, Double) / Convert.ToDouble(CalRMSForce_TextBox.Text), CType(M_Peak, Double) / Convert.ToDouble(CalPeakForce_TextBox.Text)) - 1) * 100
                            If cbConmomCool.Checked = True Then
                                If InStr(tmp1, "W") = 6 Or InStr(2, tmp1, "A") = 6 Then
                                Else
                                    ListBox_Recommend.Items.Add(tmp1 + " (Safety: " & Convert.ToString(Convert.ToInt32(Percent)) & "%)")
                                End If
                            End If

                            If cbWaterCool.Checked = True Then
                                If InStr(tmp1, "W") = 6 Then
                                    ListBox_Recommend.Items.Add(tmp1 + " (Safety: " & Convert.ToString(Convert.ToInt32(Percent)) & "%)")
                                End If
                            End If

                            If cbAirCool.Checked = True Then
                                If InStr(2, tmp1, "A") = 6 Then
                                    ListBox_Recommend.Items.Add(tmp1 + " (Safety: " & Convert.ToString(Convert.ToInt32(Percent)) & "%)")
                                End If
                            End If

                            If cbConmomCool.Checked = False And cbWaterCool.Checked = False And cbAirCool.Checked = False Then
                                ListBox_Recommend.Items.Add(tmp1 + " (Safety: " & Convert.ToString(Convert.ToInt32(Percent)) & "%)")
                            End If
                        End If
                    End If
                    tmp2 = tmp2 + 3
                End While
            ElseIf Motor_Type_ComboBox.Text = "IRON" Then
                ' In IRON, ACM, AJM, AKM and AQM a water-cooled name has W at the 6th or 8th
                ' character, and there is no air filter.
                While tmp2 < (lineArr.Length - 1)

                    ' The IRON-family names are read from the same name token. Here the cooling
                    ' marker may sit at either of two positions, so the names in these files can
                    ' differ in length before the marker.
                    tmp1 = lineArr(tmp2)
                    M_Peak = lineArr(tmp2 + 1)  '峰值力
                    Load_continuous = lineArr(tmp2 + 2)  '连续力

                    ' As in the other families, the window and cooling selection are applied in
                    ' this order: the force and window tests first, then the cooling boxes. A
                    ' motor outside the window is never seen by the cooling tests.
                    If CheckBox16.Checked = True Then
                        If (CType(M_Peak, Double) >= Force_Peak) And (CType(Load_continuous, Double) >= M_Peak_Load) And (Math.Min(CType(Load_continuous, Double) / M_Peak_Load, CType(M_Peak, Double) / Force_Peak) < 1 + TrackBar_Window.Value / 100) Then
                            Percent = (Math.Min(CType(Load_continuous, Double) / Convert.ToDouble(CalRMSForce_TextBox.Text), CType(M_Peak, Double) / Convert.ToDouble(CalPeakForce_TextBox.Text)) - 1) * 100
                            If cbConmomCool.Checked = True Then
                                ' For IRON, a name counts as water-cooled when its first W is the
                                ' 6th or 8th character. There is no air option for this family.
                                If InStr(tmp1, "W") = 6 Or InStr(tmp1, "W") = 8 Then
                                Else
                                    ' For example, XYZ12W3 (W at 6) and XYZ1234W (W at 8) are
                                    ' water-cooled and are not added here, while XYZ1234 is added.
                                    ListBox_Recommend.Items.Add(tmp1 + " (Safety: " & Convert.ToString(Convert.ToInt32(Percent)) & "%)")
                                End If
                            End If

                            If cbWaterCool.Checked = True Then
                                ' Both InStr calls find the same first W, so a name with W at both
                                ' 6 and 8 matches through position 6. XYZ123WW has its first W at
                                ' 7, so it is not water-cooled even though another W sits at 8.
                                If InStr(tmp1, "W") = 6 Or InStr(tmp1, "W") = 8 Then
                                    ListBox_Recommend.Items.Add(tmp1 + " (Safety: " & Convert.ToString(Convert.ToInt32(Percent)) & "%)")
                                End If
                            End If

                            ' With neither box checked, every motor that passed the force checks
                            ' is listed.
                            If cbConmomCool.Checked = False And cbWaterCool.Checked = False Then
                                ListBox_Recommend.Items.Add(tmp1 + " (Safety: " & Convert.ToString(Convert.ToInt32(Percent)) & "%)")
                            End If
                        End If
                    Else
                        ' The cooling selection below is the same as in the window branch above. A
                        ' change to these rules has to be made in both branches, or the two modes
                        ' will list different motors.
                        If (CType(M_Peak, Double) >= Force_Peak) And (CType(Load_continuous, Double) >= M_Peak_Load) Then
                            Percent = (Math.Min(CType(Load_continuous, Double) / Convert.ToDouble(CalRMSForce_TextBox.Text), CType(M_Peak, Double) / Convert.ToDouble(CalPeakForce_TextBox.Text)) - 1) * 100
                            If cbConmomCool.Checked = True Then
                                If InStr(tmp1, "W") = 6 Or InStr(tmp1, "W") = 8 Then
                                Else
                                    ListBox_Recommend.Items.Add(tmp1 + " (Safety: " & Convert.ToString(Convert.ToInt32(Percent)) & "%)")
                                End If
                            End If

                            If cbWaterCool.Checked = True Then
                                If InStr(tmp1, "W") = 6 Or InStr(tmp1, "W") = 8 Then
                                    ListBox_Recommend.Items.Add(tmp1 + " (Safety: " & Convert.ToString(Convert.ToInt32(Percent)) & "%)")
                                End If
                            End If

                            If cbConmomCool.Checked = False And cbWaterCool.Checked = False Then
                                ListBox_Recommend.Items.Add(tmp1 + " (Safety: " & Convert.ToString(Convert.ToInt32(Percent)) & "%)")
                            End If
                        End If
                    End If
                    tmp2 = tmp2 + 3
                End While
            ElseIf Motor_Type_ComboBox.Text = "ACM" Then
                ' Same rules as IRON.
                While tmp2 < (lineArr.Length - 1)

                    ' The ACM catalogue uses the same three-token layout, with the name first and
                    ' the peak force before the continuous force.
                    tmp1 = lineArr(tmp2)
                    M_Peak = lineArr(tmp2 + 1)  '峰值力
                    Load_continuous = lineArr(tmp2 + 2)  '连续力

                    If CheckBox16.Checked = True Then
                        If (CType(M_Peak, Double) >= Force_Peak) And (CType(Load_continuous, Double) >= M_Peak_Load) And (Math.Min(CType(Load_continuous, Double) / M_Peak_Load, CType(M_Peak, Double) / Force_Peak) < 1 + TrackBar_Window.Value / 100) Then
                            Percent = (Math.Min(CType(Load_continuous, Double) / Convert.ToDouble(CalRMSForce_TextBox.Text), CType(M_Peak, Double) / Convert.ToDouble(CalPeakForce_TextBox.Text)) - 1) * 100
                            If cbConmomCool.Checked = True Then
                                If InStr(tmp1, "W") = 6 Or InStr(tmp1, "W") = 8 Then
                                Else
                                    ListBox_Recommend.Items.Add(tmp1 + " (Safety: " & Convert.ToString(Convert.ToInt32(Percent)) & "%)")
                                End If
                            End If

                            If cbWaterCool.Checked = True Then
                                If InStr(tmp1, "W") = 6 Or InStr(tmp1, "W") = 8 Then
                                    ListBox_Recommend.Items.Add(tmp1 + " (Safety: " & Convert.ToString(Convert.ToInt32(Percent)) & "%)")
                                End If
                            End If

                            ' cbAirCool is not read for this family. If only the air box is
                            ' checked, both boxes tested here are clear and every passing motor is
                            ' listed.
                            If cbConmomCool.Checked = False And cbWaterCool.Checked = False Then
                                ListBox_Recommend.Items.Add(tmp1 + " (Safety: " & Convert.ToString(Convert.ToInt32(Percent)) & "%)")
                            End If
                        End If
                    Else
                        If (CType(M_Peak, Double) >= Force_Peak) And (CType(Load_continuous, Double) >= M_Peak_Load) Then
                            Percent = (Math.Min(CType(Load_continuous, Double) / Convert.ToDouble(CalRMSForce_TextBox.Text), CType(M_Peak, Double) / Convert.ToDouble(CalPeakForce_TextBox.Text)) - 1) * 100
                            If cbConmomCool.Checked = True Then
                                If InStr(tmp1, "W") = 6 Or InStr(tmp1, "W") = 8 Then
                                Else
                                    ListBox_Recommend.Items.Add(tmp1 + " (Safety: " & Convert.ToString(Convert.ToInt32(Percent)) & "%)")
                                End If
                            End If

                            If cbWaterCool.Checked = True Then
                                If InStr(tmp1, "W") = 6 Or InStr(tmp1, "W") = 8 Then
                                    ListBox_Recommend.Items.Add(tmp1 + " (Safety: " & Convert.ToString(Convert.ToInt32(Percent)) & "%)")
                                End If
                            End If

                            If cbConmomCool.Checked = False And cbWaterCool.Checked = False Then
                                ListBox_Recommend.Items.Add(tmp1 + " (Safety: " & Convert.ToString(Convert.ToInt32(Percent)) & "%)")
                            End If
                        End If
                    End If
                    tmp2 = tmp2 + 3
                End While
            ElseIf Motor_Type_ComboBox.Text = "AJM" Then
                ' Same rules as IRON.
                While tmp2 < (lineArr.Length - 1)

                    ' Each AJM record's two force tokens are converted again in every comparison
                    ' and in the margin, so a token that fails to convert throws at its first use,
                    ' before any item is added for that record.
                    tmp1 = lineArr(tmp2)
                    M_Peak = lineArr(tmp2 + 1)  '峰值力
                    Load_continuous = lineArr(tmp2 + 2)  '连续力

                    If CheckBox16.Checked = True Then
                        If (CType(M_Peak, Double) >= Force_Peak) And (CType(Load_continuous, Double) >= M_Peak_Load) And (Math.Min(CType(Load_continuous, Double) / M_Peak_Load, CType(M_Peak, Double) / Force_Peak) < 1 + TrackBar_Window.Value / 100) Then
                            ' A motor exactly at the factored requirement shows (factor - 1) *
                            ' 100. For example, with factor 1.5, required forces 100 and 300 and a
                            ' 150/450 motor, both ratios are 1.5 and the entry shows 50%.
                            Percent = (Math.Min(CType(Load_continuous, Double) / Convert.ToDouble(CalRMSForce_TextBox.Text), CType(M_Peak, Double) / Convert.ToDouble(CalPeakForce_TextBox.Text)) - 1) * 100
                            If cbConmomCool.Checked = True Then
                                If InStr(tmp1, "W") = 6 Or InStr(tmp1, "W") = 8 Then
                                Else
                                    ListBox_Recommend.Items.Add(tmp1 + " (Safety: " & Convert.ToString(Convert.ToInt32(Percent)) & "%)")
                                End If
                            End If

                            If cbWaterCool.Checked = True Then
                                If InStr(tmp1, "W") = 6 Or InStr(tmp1, "W") = 8 Then
                                    ListBox_Recommend.Items.Add(tmp1 + " (Safety: " & Convert.ToString(Convert.ToInt32(Percent)) & "%)")
                                End If
                            End If

                            If cbConmomCool.Checked = False And cbWaterCool.Checked = False Then
                                ListBox_Recommend.Items.Add(tmp1 + " (Safety: " & Convert.ToString(Convert.ToInt32(Percent)) & "%)")
                            End If
                        End If
                    Else
                        If (CType(M_Peak, Double) >= Force_Peak) And (CType(Load_continuous, Double) >= M_Peak_Load) Then
                            Percent = (Math.Min(CType(Load_continuous, Double) / Convert.ToDouble(CalRMSForce_TextBox.Text), CType(M_Peak, Double) / Convert.ToDouble(CalPeakForce_TextBox.Text)) - 1) * 100
                            If cbConmomCool.Checked = True Then
                                If InStr(tmp1, "W") = 6 Or InStr(tmp1, "W") = 8 Then
                                Else
                                    ListBox_Recommend.Items.Add(tmp1 + " (Safety: " & Convert.ToString(Convert.ToInt32(Percent)) & "%)")
                                End If
                            End If

                            If cbWaterCool.Checked = True Then
                                If InStr(tmp1, "W") = 6 Or InStr(tmp1, "W") = 8 Then
                                    ListBox_Recommend.Items.Add(tmp1 + " (Safety: " & Convert.ToString(Convert.ToInt32(Percent)) & "%)")
                                End If
                            End If

                            If cbConmomCool.Checked = False And cbWaterCool.Checked = False Then
                                ListBox_Recommend.Items.Add(tmp1 + " (Safety: " & Convert.ToString(Convert.ToInt32(Percent)) & "%)")
                            End If
                        End If
                    End If
                    tmp2 = tmp2 + 3
                End While
            ElseIf Motor_Type_ComboBox.Text = "AKM" Then
                ' Same rules as IRON.
                While tmp2 < (lineArr.Length - 1)

                    ' The window ratio uses the factored requirements and the displayed margin
                    ' uses the raw ones, so the two differ by exactly the safety factor: margin =
                    ' (window ratio * factor - 1) * 100. A window ratio of 1.11 with factor 1.2
                    ' shows 33%.
                    tmp1 = lineArr(tmp2)
                    M_Peak = lineArr(tmp2 + 1)   '峰值力
                    Load_continuous = lineArr(tmp2 + 2)  '连续力

                    If CheckBox16.Checked = True Then
                        If (CType(M_Peak, Double) >= Force_Peak) And (CType(Load_continuous, Double) >= M_Peak_Load) And (Math.Min(CType(Load_continuous, Double) / M_Peak_Load, CType(M_Peak, Double) / Force_Peak) < 1 + TrackBar_Window.Value / 100) Then
                            Percent = (Math.Min(CType(Load_continuous, Double) / Convert.ToDouble(CalRMSForce_TextBox.Text), CType(M_Peak, Double) / Convert.ToDouble(CalPeakForce_TextBox.Text)) - 1) * 100
                            If cbConmomCool.Checked = True Then
                                If InStr(tmp1, "W") = 6 Or InStr(tmp1, "W") = 8 Then
                                Else
                                    ListBox_Recommend.Items.Add(tmp1 + " (Safety: " & Convert.ToString(Convert.ToInt32(Percent)) & "%)")
                                End If
                            End If

                            If cbWaterCool.Checked = True Then
                                If InStr(tmp1, "W") = 6 Or InStr(tmp1, "W") = 8 Then
                                    ListBox_Recommend.Items.Add(tmp1 + " (Safety: " & Convert.ToString(Convert.ToInt32(Percent)) & "%)")
                                End If
                            End If

                            If cbConmomCool.Checked = False And cbWaterCool.Checked = False Then
                                ListBox_Recommend.Items.Add(tmp1 + " (Safety: " & Convert.ToString(Convert.ToInt32(Percent)) & "%)")
                            End If
                        End If
                    Else
                        If (CType(M_Peak, Double) >= Force_Peak) And (CType(Load_continuous, Double) >= M_Peak_Load) Then
                            Percent = (Math.Min(CType(Load_continuous, Double) / Convert.ToDouble(CalRMSForce_TextBox.Text), CType(M_Peak, Double) / Convert.ToDouble(CalPeakForce_TextBox.Text)) - 1) * 100
                            If cbConmomCool.Checked = True Then
                                If InStr(tmp1, "W") = 6 Or InStr(tmp1, "W") = 8 Then
                                Else
                                    ListBox_Recommend.Items.Add(tmp1 + " (Safety: " & Convert.ToString(Convert.ToInt32(Percent)) & "%)")
                                End If
                            End If

                            If cbWaterCool.Checked = True Then
                                If InStr(tmp1, "W") = 6 Or InStr(tmp1, "W") = 8 Then
                                    ListBox_Recommend.Items.Add(tmp1 + " (Safety: " & Convert.ToString(Convert.ToInt32(Percent)) & "%)")
                                End If
                            End If

                            If cbConmomCool.Checked = False And cbWaterCool.Checked = False Then
                                ListBox_Recommend.Items.Add(tmp1 + " (Safety: " & Convert.ToString(Convert.ToInt32(Percent)) & "%)")
                            End If
                        End If
                    End If
                    tmp2 = tmp2 + 3
                End While
            ElseIf Motor_Type_ComboBox.Text = "AQM" Then
                ' Same rules as IRON.
                While tmp2 < (lineArr.Length - 1)

                    ' The AQM records are parsed with the same three-token step, and this family's
                    ' file must not contain the extra stroke field used by VOICE.
                    tmp1 = lineArr(tmp2)
                    M_Peak = lineArr(tmp2 + 1)  '峰值力
                    Load_continuous = lineArr(tmp2 + 2)  '连续力

                    If CheckBox16.Checked = True Then
                        ' The TrackBar value is read once per record, and the limit is 1 plus
                        ' value / 100. Every listed motor therefore has a smaller factored ratio
                        ' strictly below that limit, and its shown margin is below (limit * factor
                        ' - 1) * 100.
                        If (CType(M_Peak, Double) >= Force_Peak) And (CType(Load_continuous, Double) >= M_Peak_Load) And (Math.Min(CType(Load_continuous, Double) / M_Peak_Load, CType(M_Peak, Double) / Force_Peak) < 1 + TrackBar_Window.Value / 100) Then
                            Percent = (Math.Min(CType(Load_continuous, Double) / Convert.ToDouble(CalRMSForce_TextBox.Text), CType(M_Peak, Double) / Convert.ToDouble(CalPeakForce_TextBox.Text)) - 1) * 100
                            If cbConmomCool.Checked = True Then
                                If InStr(tmp1, "W") = 6 Or InStr(tmp1, "W") = 8 Then
                                Else
                                    ListBox_Recommend.Items.Add(tmp1 + " (Safety: " & Convert.ToString(Convert.ToInt32(Percent)) & "%)")
                                End If
                            End If

                            If cbWaterCool.Checked = True Then
                                If InStr(tmp1, "W") = 6 Or InStr(tmp1, "W") = 8 Then
                                    ListBox_Recommend.Items.Add(tmp1 + " (Safety: " & Convert.ToString(Convert.ToInt32(Percent)) & "%)")
                                End If
                            End If

                            If cbConmomCool.Checked = False And cbWaterCool.Checked = False Then
                                ListBox_Recommend.Items.Add(tmp1 + " (Safety: " & Convert.ToString(Convert.ToInt32(Percent)) & "%)")
                            End If
                        End If
                    Else
                        If (CType(M_Peak, Double) >= Force_Peak) And (CType(Load_continuous, Double) >= M_Peak_Load) Then
                            Percent = (Math.Min(CType(Load_continuous, Double) / Convert.ToDouble(CalRMSForce_TextBox.Text), CType(M_Peak, Double) / Convert.ToDouble(CalPeakForce_TextBox.Text)) - 1) * 100
                            If cbConmomCool.Checked = True Then
                                If InStr(tmp1, "W") = 6 Or InStr(tmp1, "W") = 8 Then
                                Else
                                    ListBox_Recommend.Items.Add(tmp1 + " (Safety: " & Convert.ToString(Convert.ToInt32(Percent)) & "%)")
                                End If
                            End If

                            If cbWaterCool.Checked = True Then
                                If InStr(tmp1, "W") = 6 Or InStr(tmp1, "W") = 8 Then
                                    ListBox_Recommend.Items.Add(tmp1 + " (Safety: " & Convert.ToString(Convert.ToInt32(Percent)) & "%)")
                                End If
                            End If

                            If cbConmomCool.Checked = False And cbWaterCool.Checked = False Then
                                ListBox_Recommend.Items.Add(tmp1 + " (Safety: " & Convert.ToString(Convert.ToInt32(Percent)) & "%)")
                            End If
                        End If
                    End If
                    tmp2 = tmp2 + 3
                End While
            ElseIf Motor_Type_ComboBox.Text = "VOICE" Then
                ' With four tokens per record, two VOICE records and a trailing line end give 9
                ' tokens. The loop runs at 0 and 4 and stops at 8, so the trailing empty token is
                ' never read as a name.
                While tmp2 < (lineArr.Length - 1)

                    tmp1 = lineArr(tmp2)
                    M_Peak = lineArr(tmp2 + 1)  '峰值力
                    Load_continuous = lineArr(tmp2 + 2)  '连续力
                    ' VOICE records have a fourth field, the stroke in millimetres.
                    PC = lineArr(tmp2 + 3)  '单位mm

                    If CheckBox16.Checked = True Then
                        ' The stroke is converted to metres before comparing, so Distance_TextBox
                        ' is read as metres. For example, a 25 mm stroke (0.025) passes when the
                        ' distance is at most 0.025.
                        If (CType(M_Peak, Double) >= Force_Peak) And (CType(Load_continuous, Double) >= M_Peak_Load) And (CType(PC, Double) * 0.001 >= CType(Distance_TextBox.Text, Double)) And (Math.Min(CType(Load_continuous, Double) / M_Peak_Load, CType(M_Peak, Double) / Force_Peak) < 1 + TrackBar_Window.Value / 100) Then
                            Percent = (Math.Min(CType(Load_continuous, Double) / Convert.ToDouble(CalRMSForce_TextBox.Text), CType(M_Peak, Double) / Convert.ToDouble(CalPeakForce_TextBox.Text)) - 1) * 100
                            ' The ARC, square and circle boxes each add names with their own
                            ' prefix. The prefixes are distinct, so no motor is added twice. With
                            ' none checked, all passing motors are listed.
                            If cbARCVoice.Checked = True Then
                                ' StartsWith is case-sensitive, so the names in the file must use
                                ' these prefixes in capitals. A name starting with none of the
                                ' three prefixes appears only when all three shape boxes are
                                ' clear.
                                If tmp1.StartsWith("AVR") = True Then
                                    ListBox_Recommend.Items.Add(tmp1 + " (Safety: " & Convert.ToString(Convert.ToInt32(Percent)) & "%)")
                                End If
                            End If

                            If cbSquareVoice.Checked = True Then
                                If tmp1.StartsWith("AVA") = True Then
                                    ListBox_Recommend.Items.Add(tmp1 + " (Safety: " & Convert.ToString(Convert.ToInt32(Percent)) & "%)")
                                End If
                            End If

                            If cbCircleVoice.Checked = True Then
                                If tmp1.StartsWith("AVM") = True Then
                                    ListBox_Recommend.Items.Add(tmp1 + " (Safety: " & Convert.ToString(Convert.ToInt32(Percent)) & "%)")
                                End If
                            End If

                            If cbARCVoice.Checked = False And cbSquareVoice.Checked = False And cbCircleVoice.Checked = False Then
                                ListBox_Recommend.Items.Add(tmp1 + " (Safety: " & Convert.ToString(Convert.ToInt32(Percent)) & "%)")
                            End If
                        End If
                    Else
                        ' Without the window, the stroke test still applies, so a motor whose
                        ' stroke is too short is dropped in both modes. Distance_TextBox is
                        ' converted with CType and the current culture for every record, and empty
                        ' text throws InvalidCastException.
                        If (CType(M_Peak, Double) >= Force_Peak) And (CType(Load_continuous, Double) >= M_Peak_Load) And (CType(PC, Double) * 0.001 >= CType(Distance_TextBox.Text, Double)) Then
                            Percent = (Math.Min(CType(Load_continuous, Double) / Convert.ToDouble(CalRMSForce_TextBox.Text), CType(M_Peak, Double) / Convert.ToDouble(CalPeakForce_TextBox.Text)) - 1) * 100
                            If cbARCVoice.Checked = True Then
                                If tmp1.StartsWith("AVR") = True Then
                                    ListBox_Recommend.Items.Add(tmp1 + " (Safety: " & Convert.ToString(Convert.ToInt32(Percent)) & "%)")
                                End If
                            End If

                            If cbSquareVoice.Checked = True Then
                                If tmp1.StartsWith("AVA") = True Then
                                    ListBox_Recommend.Items.Add(tmp1 + " (Safety: " & Convert.ToString(Convert.ToInt32(Percent)) & "%)")
                                End If
                            End If

                            If cbCircleVoice.Checked = True Then
                                If tmp1.StartsWith("AVM") = True Then
                                    ListBox_Recommend.Items.Add(tmp1 + " (Safety: " & Convert.ToString(Convert.ToInt32(Percent)) & "%)")
                                End If
                            End If

                            If cbARCVoice.Checked = False And cbSquareVoice.Checked = False And cbCircleVoice.Checked = False Then
                                ListBox_Recommend.Items.Add(tmp1 + " (Safety: " & Convert.ToString(Convert.ToInt32(Percent)) & "%)")
                            End If
                        End If
                    End If
                    ' VOICE records are four tokens long, so the step here is 4. Every other
                    ' family steps by 3, and a file with the wrong field count puts every later
                    ' record out of step.
                    tmp2 = tmp2 + 4
                End While
            ElseIf Motor_Type_ComboBox.Text = "DDR" Then
                While tmp2 < (lineArr.Length - 1)

                    ' DDR records use the three-token layout. The series checks below look only at
                    ' the leading letters of the name token.
                    tmp1 = lineArr(tmp2)
                    M_Peak = lineArr(tmp2 + 1)  '峰值力
                    Load_continuous = lineArr(tmp2 + 2)  '连续力

                    If CheckBox16.Checked = True Then
                        If (CType(M_Peak, Double) >= Force_Peak) And (CType(Load_continuous, Double) >= M_Peak_Load) And (Math.Min(CType(Load_continuous, Double) / M_Peak_Load, CType(M_Peak, Double) / Force_Peak) < 1 + TrackBar_Window.Value / 100) Then
                            Percent = (Math.Min(CType(Load_continuous, Double) / Convert.ToDouble(CalRMSForce_TextBox.Text), CType(M_Peak, Double) / Convert.ToDouble(CalPeakForce_TextBox.Text)) - 1) * 100
                            ' ACR takes priority: when it is checked, only names starting with ACR
                            ' are listed, and the DDR, ADR, ACD, AXD and ACW boxes are not looked
                            ' at.
                            If cbACR.Checked = True Then
                                If tmp1.StartsWith("ACR") = True Then
                                    ListBox_Recommend.Items.Add(tmp1 + " (Safety: " & Convert.ToString(Convert.ToInt32(Percent)) & "%)")
                                End If
                            ElseIf cbDDR.Checked = True Then
                                ' With DDR checked, names starting with ACR are dropped first.
                                ' After that, only the first checked box in the order ADR, ACD,
                                ' AXD, ACW is applied, so checking several of them does not widen
                                ' the list.
                                If tmp1.StartsWith("ACR") = True Then
                                ElseIf cbADR.Checked = True Then
                                    ' For example, with DDR and ADR both checked, ADR1 is listed
                                    ' and ACD1 is not. Checking ACD as well changes nothing,
                                    ' because ADR is tested first.
                                    If tmp1.StartsWith("ADR") = True Then
                                        ListBox_Recommend.Items.Add(tmp1 + " (Safety: " & Convert.ToString(Convert.ToInt32(Percent)) & "%)")
                                    End If
                                ElseIf cbACD.Checked = True Then
                                    If tmp1.StartsWith("ACD") = True Then
                                        ListBox_Recommend.Items.Add(tmp1 + " (Safety: " & Convert.ToString(Convert.ToInt32(Percent)) & "%)")
                                    End If
                                ElseIf cbAXD.Checked = True Then
                                    If tmp1.StartsWith("AXD") = True Then
                                        ListBox_Recommend.Items.Add(tmp1 + " (Safety: " & Convert.ToString(Convert.ToInt32(Percent)) & "%)")
                                    End If
                                ElseIf cbACW.Checked = True Then
                                    If tmp1.StartsWith("ACW") = True Then
                                        ListBox_Recommend.Items.Add(tmp1 + " (Safety: " & Convert.ToString(Convert.ToInt32(Percent)) & "%)")
                                    End If
                                ElseIf cbADR.Checked = False Or cbACD.Checked = False Or cbAXD.Checked = False Or cbACW.Checked = False Then
                                    ' This branch is reached only when all four series boxes are
                                    ' clear, so its test is always true and every name that does
                                    ' not start with ACR is listed.
                                    ListBox_Recommend.Items.Add(tmp1 + " (Safety: " & Convert.ToString(Convert.ToInt32(Percent)) & "%)")
                                End If
                            Else
                                ' Neither ACR nor DDR is checked, so the series boxes nested under
                                ' DDR have no effect and every motor that passed the force checks
                                ' is listed.
                                ListBox_Recommend.Items.Add(tmp1 + " (Safety: " & Convert.ToString(Convert.ToInt32(Percent)) & "%)")
                            End If

                        End If
                    Else
                        ' Without the window, the same ACR and DDR selection is applied. Both
                        ' branches must be kept in step whenever a series rule changes.
                        If (CType(M_Peak, Double) >= Force_Peak) And (CType(Load_continuous, Double) >= M_Peak_Load) Then
                            Percent = (Math.Min(CType(Load_continuous, Double) / Convert.ToDouble(CalRMSForce_TextBox.Text), CType(M_Peak, Double) / Convert.ToDouble(CalPeakForce_TextBox.Text)) - 1) * 100
                            If cbACR.Checked = True Then
                                If tmp1.StartsWith("ACR") = True Then
                                    ListBox_Recommend.Items.Add(tmp1 + " (Safety: " & Convert.ToString(Convert.ToInt32(Percent)) & "%)")
                                End If
                            ElseIf cbDDR.Checked = True Then
                                If tmp1.StartsWith("ACR") = True Then
                                ElseIf cbADR.Checked = True Then
                                    If tmp1.StartsWith("ADR") = True Then
                                        ListBox_Recommend.Items.Add(tmp1 + " (Safety: " & Convert.ToString(Convert.ToInt32(Percent)) & "%)")
                                    End If
                                ElseIf cbACD.Checked = True Then
                                    If tmp1.StartsWith("ACD") = True Then
                                        ListBox_Recommend.Items.Add(tmp1 + " (Safety: " & Convert.ToString(Convert.ToInt32(Percent)) & "%)")
                                    End If
                                ElseIf cbAXD.Checked = True Then
                                    If tmp1.StartsWith("AXD") = True Then
                                        ListBox_Recommend.Items.Add(tmp1 + " (Safety: " & Convert.ToString(Convert.ToInt32(Percent)) & "%)")
                                    End If
                                ElseIf cbACW.Checked = True Then
                                    If tmp1.StartsWith("ACW") = True Then
                                        ListBox_Recommend.Items.Add(tmp1 + " (Safety: " & Convert.ToString(Convert.ToInt32(Percent)) & "%)")
                                    End If
                                ElseIf cbADR.Checked = False Or cbACD.Checked = False Or cbAXD.Checked = False Or cbACW.Checked = False Then
                                    ListBox_Recommend.Items.Add(tmp1 + " (Safety: " & Convert.ToString(Convert.ToInt32(Percent)) & "%)")
                                End If
                            Else
                                ListBox_Recommend.Items.Add(tmp1 + " (Safety: " & Convert.ToString(Convert.ToInt32(Percent)) & "%)")
                            End If

                        End If
                    End If
                    ' DDR records are three tokens long, so the step is 3, like every family
                    ' except VOICE.
                    tmp2 = tmp2 + 3
                End While

            End If

            If k = 0 Then
                Recommend_ = "请联系Melletra SYSTEMS!"
            Else
                Recommend_ = ""
            End If

        Catch ex As Exception
            ' Typical messages come from FileNotFoundException for a missing catalogue,
            ' ArgumentException for the empty path of an unknown family, InvalidCastException for
            ' non-numeric text, IndexOutOfRangeException for a short last record, and
            ' OverflowException for an infinite or NaN margin.
            MessageBox.Show(ex.Message)
        End Try
    End Sub

End Class
