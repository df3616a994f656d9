Imports ZedGraph
Imports System.Math
Imports System.Text.RegularExpressions
Imports System.Drawing.Printing

Partial Public Class MotorSizer_Dialog
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Fills ListBox_RecommendAll with the models of the family chosen in MotorTypeAll_ComboBox
    ''' whose peak and continuous ratings reach Peak and RMS times the safety factor, each tagged
    ''' with its margin. The whole body sits in a Try whose Catch shows the exception message, so
    ''' a missing file, a malformed record or an overflow ends the run with that message.
    ''' </summary>
    Private Sub Recommend_Motor_L(ByVal Peak As Double, ByVal RMS As Double, ByVal MaxVelAll As Double, ByVal IpmaxVel As Double)
        ' Every exception raised anywhere in the body, from the file read to a bad number in one
        ' record, is handled by the one Catch at the end, which shows a message and returns. The
        ' method itself never throws, so a caller sees a normal return whether the scan finished
        ' or stopped partway, and can only tell the two apart by what the list holds.
        Try

            ' FS is the single multiplier applied to both Peak and RMS in every force and window
            ' test below. The percentage chain that follows gives it a value on every path that
            ' can run, so it is always set before the scan reads it.
            Dim FS As Double, FC1 As Integer


            ' idict receives the full path of the chosen list file and tempstr the whole text of
            ' that file. Both are locals, so every call reads the file from disk again and sees
            ' any edit made to it since the last run.
            Dim idict, tempstr, Capacity As String, TemS As String, TC As Integer

            TemS = ""
            Capacity = ""

            FC1 = 0         'Avoid Exception. 04/11


            ' The percentage text becomes the factor 1 + p/100, which scales both requirements; a
            ' Peak of 200 at 20% needs a peak rating of at least 240. Any text not listed,
            ' including an empty box, gives 1.5.
            If SFactorAll_ComboBox.Text = "5%" Then
                ' Each listed percentage p maps to 1 + p/100, so 5% gives 1.05 and a continuous
                ' requirement of 40 needs a rating of at least 42. The match is on the exact text,
                ' so a value typed as "5 %" or with a leading space falls through to the default
                ' of 1.5.
                FS = 1.05
            ElseIf SFactorAll_ComboBox.Text = "10%" Then
                FS = 1.1
            ElseIf SFactorAll_ComboBox.Text = "20%" Then
                FS = 1.2
            ElseIf SFactorAll_ComboBox.Text = "30%" Then
                ' 30% gives 1.3. A Peak of 150 must then be met by a peak rating of at least 195,
                ' and an RMS of 60 by a continuous rating of at least 78.
                FS = 1.3
            ElseIf SFactorAll_ComboBox.Text = "40%" Then
                FS = 1.4
            ElseIf SFactorAll_ComboBox.Text = "40%" Then
                Safety_Factor_var = 1.4
            ElseIf SFactorAll_ComboBox.Text = "50%" Then
                ' From 50% upward the factor is also written to Safety_Factor_var, a member
                ' outside this method. For 5% through 40% and for any unlisted text that member
                ' keeps whatever value it held before, while FS, the value this scan uses, is set
                ' on each path.
                Safety_Factor_var = 1.5
                FS = 1.5
            ElseIf SFactorAll_ComboBox.Text = "60%" Then
                Safety_Factor_var = 1.6
                FS = 1.6
            ElseIf SFactorAll_ComboBox.Text = "70%" Then
                Safety_Factor_var = 1.7
                FS = 1.7
            ElseIf SFactorAll_ComboBox.Text = "80%" Then
                Safety_Factor_var = 1.8
                FS = 1.8
            ElseIf SFactorAll_ComboBox.Text = "90%" Then
                Safety_Factor_var = 1.9
                FS = 1.9
            ElseIf SFactorAll_ComboBox.Text = "100%" Then
                Safety_Factor_var = 2
                ' 100% is the largest factor offered and doubles both requirements. A Peak of 150
                ' then needs a peak rating of at least 300, which leaves fewer models than any
                ' smaller factor.
                FS = 2
            Else
                FS = 1.5
            End If

            ' The family text must match one of these names exactly, including case. Any other
            ' text leaves idict empty, and the read below throws. The lists are looked up in
            ' Forcelist under CurrentDirectory.
            idict = ""
            ' The same combo text is tested again after the read to choose the matching scan, so
            ' the file and the record layout used to parse it both follow from one value. A family
            ' that has a branch here but none in the scan chain below gets its file read and the
            ' list cleared, and nothing is listed.
            If MotorTypeAll_ComboBox.Text = "DDR" Then
                idict = CurrentDirectory & "\Forcelist\MotorForceList_DDR.txt"
            ElseIf MotorTypeAll_ComboBox.Text = "ALL" Then
                ' The ALL list is scanned with no type filter, only the force tests and the
                ' optional window, so every model in that file that meets the ratings can appear.
                idict = CurrentDirectory & "\Forcelist\MotorForceList_ALL.txt"
            ElseIf MotorTypeAll_ComboBox.Text = "AUM" Then
                idict = CurrentDirectory & "\Forcelist\MotorForceList_AUM.txt"
            ElseIf MotorTypeAll_ComboBox.Text = "AHM" Then
                idict = CurrentDirectory & "\Forcelist\MotorForceList_AHM.txt"
            ElseIf MotorTypeAll_ComboBox.Text = "AWM" Then
                idict = CurrentDirectory & "\Forcelist\MotorForceList_AWM.txt"
            ElseIf MotorTypeAll_ComboBox.Text = "ACM" Then
                idict = CurrentDirectory & "\Forcelist\MotorForceList_ACM.txt"
            ElseIf MotorTypeAll_ComboBox.Text = "AJM" Then
                idict = CurrentDirectory & "\Forcelist\MotorForceList_AJM.txt"
            ElseIf MotorTypeAll_ComboBox.Text = "AKM" Then
                idict = CurrentDirectory & "\Forcelist\MotorForceList_AKM.txt"
            ElseIf MotorTypeAll_ComboBox.Text = "AQM" Then
                idict = CurrentDirectory & "\Forcelist\MotorForceList_AQM.txt"
            ElseIf MotorTypeAll_ComboBox.Text = "IRON" Then
                idict = CurrentDirectory & "\Forcelist\MotorForceList_IRON.txt"
            ElseIf MotorTypeAll_ComboBox.Text = "IRONLESS" Then
                idict = CurrentDirectory & "\Forcelist\MotorForceList_IRONLESS.txt"
            ElseIf MotorTypeAll_ComboBox.Text = "VOICE" Then
                ' VOICE is the only family whose file is parsed as four-token records. A VOICE
                ' file written with three fields per record would misalign every record after the
                ' first and feed rating values into the distance test.
                idict = CurrentDirectory & "\Forcelist\MotorForceList_VOICE.txt"
            End If

            ' The whole list is loaded into one string in a single call. When idict is still empty
            ' or names a file that does not exist, this call throws and control goes straight to
            ' the Catch, before any parsing.
            tempstr = My.Computer.FileSystem.ReadAllText(idict)
            ' Line breaks become spaces and the text is cut at every single space, so the file is
            ' one flat token stream. Records are found by position only: model, peak rating,
            ' continuous rating, and for VOICE a fourth field. Two adjacent spaces add an empty
            ' token, and a bare LF joins two tokens into one; either shifts every later record.
            tempstr = Replace(tempstr, vbCrLf, " ")
            ' Only the space character separates tokens, and empty entries are not removed. A tab
            ' stays inside its token, so in a tab-separated file each whole line becomes a single
            ' token, and the first numeric comparison on such a token throws.
            Dim tempArray As String() = tempstr.Split(New Char() {" "c})
            Dim i As Integer, j As Integer, MyList(80) As Integer, Model, Model_Char, Force, Force_Char, Current_Char, Dimension, Capture, title_string As String, Margin As Double, StrLenght As Integer

            ' i always indexes the first token of the current record. It starts at 0, so the file
            ' must begin directly with a model name; a header line or a leading space shifts every
            ' record. Each family's loop advances i by exactly that family's record width.
            i = 0
            j = 0
            ' The list is cleared only after the file has been read. An unknown family or a
            ' missing file therefore leaves the previous recommendations on screen. A bad record
            ' later in the file leaves only the rows added before it.
            ListBox_RecommendAll.Items.Clear()

            ' Each family has its own copy of the scan. The force and window tests are the same in
            ' all of them; the copies differ only in record width and in the type filter applied
            ' after a model passes.
            If MotorTypeAll_ComboBox.Text = "ALL" Then
                ' The scan stops once fewer than two tokens remain, so the empty token left by a
                ' trailing line break never starts a record. Example: two records and a final CRLF
                ' give 7 tokens; i takes 0 and 3, then 6 ends the loop. With a token count two
                ' above a whole number of records, index i + 2 falls outside the array, and the
                ' exception ends the scan.
                Do Until i >= tempArray.Length - 1
                    ' The model token is shown in the list exactly as written in the file. It is
                    ' never converted to a number, so it may hold letters, digits and punctuation,
                    ' anything but a space.
                    Model = tempArray(i)
                    ' The second token is the peak rating, held against Peak, and the third is the
                    ' continuous rating, held against RMS. Both are strings. The comparisons and
                    ' divisions convert them to Double using the current culture's number format,
                    ' so the file's decimal separator must match that format.
                    Model_Char = tempArray(i + 1)
                    Force_Char = tempArray(i + 2)
                    Force = If(tempArray.Length > 3, tempArray(3), "")
                    Current_Char = tempArray(0)

                    If i + 3 < tempArray.Length AndAlso Force > tempArray(i + 3) Then
                        Force = tempArray(i + 3)
                        Current_Char = tempArray(i)
                    End If

                    ' CheckBox17 picks one of two copies of the test: checked adds the upper
                    ' window on top of the two minimum ratings, and unchecked keeps only the
                    ' minimums. A window of 0 lists nothing, because a model that passes both
                    ' minimums has both factored ratios at 1 or more, and 1 is not below 1 +
                    ' 0/100.
                    If CheckBox17.Checked = True Then
                        ' With CheckBox17 checked, a model that passes both force tests is still
                        ' dropped when its smaller ratio against the factored requirement reaches
                        ' 1 + window/100, so only motors just above the need are listed. Example:
                        ' FS 1.2, window 30, Peak 100, RMS 40. A model rated 200 peak and 70
                        ' continuous has ratios 1.67 and 1.46; the smaller is not below 1.3, so
                        ' the model is skipped. And does not short-circuit, so all tests run, and
                        ' a non-numeric field throws even when the first test already fails.
                        If Model_Char >= (Peak * FS) And Force_Char >= (RMS * FS) And Min(Force_Char / (RMS * FS), Model_Char / (Peak * FS)) < (1 + WindowAll_ComboBox.Value / 100) Then
                            ' The listed margin uses the raw requirement, not the factored one, so
                            ' it includes the safety factor. Example: Peak 100, RMS 40, and a
                            ' model rated 180 peak and 50 continuous give ratios 1.8 and 1.25, so
                            ' the row shows 25%. With the window on, a row can show a margin above
                            ' the window value: a factored ratio of 1.25 at FS 1.2 is shown as
                            ' 50%. Convert.ToInt32 rounds halves to the even integer, so 12.5 is
                            ' shown as 12. A zero Peak or RMS makes that ratio infinite, and Min
                            ' then takes the other ratio. A NaN ratio comes from a zero rating
                            ' over a zero requirement; it, or two infinite ratios, makes
                            ' Convert.ToInt32 throw, and the scan stops with the rows added so
                            ' far.
                            Margin = (Min(Force_Char / RMS, Model_Char / Peak) - 1) * 100
                            ' Each row is the model name followed by its rounded margin, so a
                            ' model X with margin 24.6 appears as "X (Safety: 25%)". With positive
                            ' Peak and RMS a listed margin is never below (FS - 1) × 100, since
                            ' both ratings already reach the factored need; at FS 1.2 the smallest
                            ' possible entry is 20%.
                            ListBox_RecommendAll.Items.Add(Model + " (Safety: " + Convert.ToString(Convert.ToInt32(Margin)) + "%)")
                        End If
                    Else
                        ' Without the window, every model that meets both factored ratings is
                        ' listed, however oversized.
                        If Model_Char >= (Peak * FS) And Force_Char >= (RMS * FS) Then
                            ' The margin formula matches the windowed branch, so a model listed in
                            ' both modes shows the same percentage. Only which models qualify
                            ' changes with CheckBox17.
                            Margin = (Min(Force_Char / RMS, Model_Char / Peak) - 1) * 100
                            ListBox_RecommendAll.Items.Add(Model + " (Safety: " + Convert.ToString(Convert.ToInt32(Margin)) + "%)")
                        End If
                    End If
                    ' Stepping by 3 keeps i on a record start only while every record has exactly
                    ' three tokens. One extra or missing token anywhere makes each following model
                    ' name be read from a rating field.
                    i = i + 3
                Loop
            ElseIf MotorTypeAll_ComboBox.Text = "IRONLESS" Then
                ' This loop has the same stop rule, record width and force tests as the ALL scan.
                ' What it adds is a cooling filter, driven by three checkboxes and applied after a
                ' model has passed.
                Do Until i >= tempArray.Length - 1
                    Model = tempArray(i)
                    Model_Char = tempArray(i + 1)
                    Force_Char = tempArray(i + 2)

                    If CheckBox17.Checked = True Then
                        If Model_Char >= (Peak * FS) And Force_Char >= (RMS * FS) And Min(Force_Char / (RMS * FS), Model_Char / (Peak * FS)) < (1 + WindowAll_ComboBox.Value / 100) Then
                            ' The margin is computed before the cooling filter, but
                            ' Convert.ToInt32 runs only inside an Add that actually executes. A
                            ' model the filter drops can therefore never end the scan through an
                            ' unconvertible margin.
                            Margin = (Min(Force_Char / RMS, Model_Char / Peak) - 1) * 100
                            ' InStr is 1-based and finds the first match. Water means the first W
                            ' is the 6th character. Air means the first A found from the 2nd
                            ' character on is the 6th, so a leading A is not counted. Common means
                            ' neither. All three test the same position, so the groups never
                            ' overlap: each checked box adds its own group once, and with no box
                            ' checked every passing model is listed.
                            If cbConmomCool_all.Checked Then
                                ' The empty Then branch is the exclusion: a water or air model
                                ' adds nothing here. Example: a name whose first W is the 3rd
                                ' character and that has another W as the 6th gives InStr 3, so it
                                ' is not water; unless its first A from the 2nd character on is
                                ' the 6th, it counts as common.
                                If InStr(Model, "W") = 6 Or InStr(2, Model, "A") = 6 Then
                                Else
                                    ListBox_RecommendAll.Items.Add(Model + " (Safety: " + Convert.ToString(Convert.ToInt32(Margin)) + "%)")
                                End If
                            End If
                            If cbWaterCool_all.Checked Then
                                ' Checking common and water together lists every passing model
                                ' except the air ones, each once. Common takes those that are
                                ' neither water nor air, and water takes the water ones.
                                If InStr(Model, "W") = 6 Then

                                    ListBox_RecommendAll.Items.Add(Model + " (Safety: " + Convert.ToString(Convert.ToInt32(Margin)) + "%)")
                                End If
                            End If

                            If cbAirCool_all.Checked Then
                                If InStr(2, Model, "A") = 6 Then

                                    ListBox_RecommendAll.Items.Add(Model + " (Safety: " + Convert.ToString(Convert.ToInt32(Margin)) + "%)")
                                End If
                            End If
                            ' This fallback needs all three boxes unchecked. Once any box is
                            ' checked, a passing model outside the chosen groups is dropped
                            ' without notice, so checking only air hides every common and water
                            ' model.
                            If cbConmomCool_all.Checked = False And cbWaterCool_all.Checked = False And cbAirCool_all.Checked = False Then

                                ListBox_RecommendAll.Items.Add(Model + " (Safety: " + Convert.ToString(Convert.ToInt32(Margin)) + "%)")
                            End If
                        End If
                    Else
                        ' This copy repeats the windowed branch's cooling filter unchanged; only
                        ' the window test is absent. A change to the filter has to be made in both
                        ' branches for the two modes to list the same groups.
                        If Model_Char >= (Peak * FS) And Force_Char >= (RMS * FS) Then
                            Margin = (Min(Force_Char / RMS, Model_Char / Peak) - 1) * 100
                            If cbConmomCool_all.Checked Then
                                If InStr(Model, "W") = 6 Or InStr(2, Model, "A") = 6 Then
                                Else
                                    ListBox_RecommendAll.Items.Add(Model + " (Safety: " + Convert.ToString(Convert.ToInt32(Margin)) + "%)")
                                End If
                            End If
                            If cbWaterCool_all.Checked Then
                                If InStr(Model, "W") = 6 Then

                                    ListBox_RecommendAll.Items.Add(Model + " (Safety: " + Convert.ToString(Convert.ToInt32(Margin)) + "%)")
                                End If
                            End If

                            If cbAirCool_all.Checked Then
                                If InStr(2, Model, "A") = 6 Then

                                    ListBox_RecommendAll.Items.Add(Model + " (Safety: " + Convert.ToString(Convert.ToInt32(Margin)) + "%)")
                                End If
                            End If
                            If cbConmomCool_all.Checked = False And cbWaterCool_all.Checked = False And cbAirCool_all.Checked = False Then

                                ListBox_RecommendAll.Items.Add(Model + " (Safety: " + Convert.ToString(Convert.ToInt32(Margin)) + "%)")
                            End If
                        End If
                    End If
                    i = i + 3
                Loop
            ElseIf MotorTypeAll_ComboBox.Text = "AUM" Then
                ' AUM uses the same three-token records and the same position-6 water and air
                ' rules as IRONLESS, so a model's group is decided identically in both families.
                Do Until i >= tempArray.Length - 1
                    Model = tempArray(i)
                    Model_Char = tempArray(i + 1)
                    Force_Char = tempArray(i + 2)

                    If CheckBox17.Checked = True Then
                        If Model_Char >= (Peak * FS) And Force_Char >= (RMS * FS) And Min(Force_Char / (RMS * FS), Model_Char / (Peak * FS)) < (1 + WindowAll_ComboBox.Value / 100) Then
                            Margin = (Min(Force_Char / RMS, Model_Char / Peak) - 1) * 100
                            If cbConmomCool_all.Checked Then
                                If InStr(Model, "W") = 6 Or InStr(2, Model, "A") = 6 Then
                                Else
                                    ListBox_RecommendAll.Items.Add(Model + " (Safety: " + Convert.ToString(Convert.ToInt32(Margin)) + "%)")
                                End If
                            End If
                            If cbWaterCool_all.Checked Then
                                If InStr(Model, "W") = 6 Then

                                    ListBox_RecommendAll.Items.Add(Model + " (Safety: " + Convert.ToString(Convert.ToInt32(Margin)) + "%)")
                                End If
                            End If

                            If cbAirCool_all.Checked Then
                                If InStr(2, Model, "A") = 6 Then

                                    ListBox_RecommendAll.Items.Add(Model + " (Safety: " + Convert.ToString(Convert.ToInt32(Margin)) + "%)")
                                End If
                            End If
                            If cbConmomCool_all.Checked = False And cbWaterCool_all.Checked = False And cbAirCool_all.Checked = False Then

                                ListBox_RecommendAll.Items.Add(Model + " (Safety: " + Convert.ToString(Convert.ToInt32(Margin)) + "%)")
                            End If
                        End If
                    Else
                        If Model_Char >= (Peak * FS) And Force_Char >= (RMS * FS) Then
                            Margin = (Min(Force_Char / RMS, Model_Char / Peak) - 1) * 100
                            If cbConmomCool_all.Checked Then
                                If InStr(Model, "W") = 6 Or InStr(2, Model, "A") = 6 Then
                                Else
                                    ListBox_RecommendAll.Items.Add(Model + " (Safety: " + Convert.ToString(Convert.ToInt32(Margin)) + "%)")
                                End If
                            End If
                            If cbWaterCool_all.Checked Then
                                If InStr(Model, "W") = 6 Then

                                    ListBox_RecommendAll.Items.Add(Model + " (Safety: " + Convert.ToString(Convert.ToInt32(Margin)) + "%)")
                                End If
                            End If

                            If cbAirCool_all.Checked Then
                                If InStr(2, Model, "A") = 6 Then

                                    ListBox_RecommendAll.Items.Add(Model + " (Safety: " + Convert.ToString(Convert.ToInt32(Margin)) + "%)")
                                End If
                            End If
                            If cbConmomCool_all.Checked = False And cbWaterCool_all.Checked = False And cbAirCool_all.Checked = False Then

                                ListBox_RecommendAll.Items.Add(Model + " (Safety: " + Convert.ToString(Convert.ToInt32(Margin)) + "%)")
                            End If
                        End If
                    End If
                    i = i + 3
                Loop
            ElseIf MotorTypeAll_ComboBox.Text = "AHM" Then
                ' AHM is scanned with the IRONLESS rules as well: three tokens per record, water
                ' when the first W is the 6th character, and air when the first A from the 2nd
                ' character on is the 6th.
                Do Until i >= tempArray.Length - 1
                    Model = tempArray(i)
                    Model_Char = tempArray(i + 1)
                    Force_Char = tempArray(i + 2)

                    If CheckBox17.Checked = True Then
                        If Model_Char >= (Peak * FS) And Force_Char >= (RMS * FS) And Min(Force_Char / (RMS * FS), Model_Char / (Peak * FS)) < (1 + WindowAll_ComboBox.Value / 100) Then
                            Margin = (Min(Force_Char / RMS, Model_Char / Peak) - 1) * 100
                            If cbConmomCool_all.Checked Then
                                If InStr(Model, "W") = 6 Or InStr(2, Model, "A") = 6 Then
                                Else
                                    ListBox_RecommendAll.Items.Add(Model + " (Safety: " + Convert.ToString(Convert.ToInt32(Margin)) + "%)")
                                End If
                            End If
                            If cbWaterCool_all.Checked Then
                                If InStr(Model, "W") = 6 Then

                                    ListBox_RecommendAll.Items.Add(Model + " (Safety: " + Convert.ToString(Convert.ToInt32(Margin)) + "%)")
                                End If
                            End If

                            If cbAirCool_all.Checked Then
                                If InStr(2, Model, "A") = 6 Then

                                    ListBox_RecommendAll.Items.Add(Model + " (Safety: " + Convert.ToString(Convert.ToInt32(Margin)) + "%)")
                                End If
                            End If
                            If cbConmomCool_all.Checked = False And cbWaterCool_all.Checked = False And cbAirCool_all.Checked = False Then

                                ListBox_RecommendAll.Items.Add(Model + " (Safety: " + Convert.ToString(Convert.ToInt32(Margin)) + "%)")
                            End If
                        End If
                    Else
                        If Model_Char >= (Peak * FS) And Force_Char >= (RMS * FS) Then
                            Margin = (Min(Force_Char / RMS, Model_Char / Peak) - 1) * 100
                            If cbConmomCool_all.Checked Then
                                If InStr(Model, "W") = 6 Or InStr(2, Model, "A") = 6 Then
                                Else
                                    ListBox_RecommendAll.Items.Add(Model + " (Safety: " + Convert.ToString(Convert.ToInt32(Margin)) + "%)")
                                End If
                            End If
                            If cbWaterCool_all.Checked Then
                                If InStr(Model, "W") = 6 Then

                                    ListBox_RecommendAll.Items.Add(Model + " (Safety: " + Convert.ToString(Convert.ToInt32(Margin)) + "%)")
                                End If
                            End If

                            If cbAirCool_all.Checked Then
                                If InStr(2, Model, "A") = 6 Then

                                    ListBox_RecommendAll.Items.Add(Model + " (Safety: " + Convert.ToString(Convert.ToInt32(Margin)) + "%)")
                                End If
                            End If
                            If cbConmomCool_all.Checked = False And cbWaterCool_all.Checked = False And cbAirCool_all.Checked = False Then

                                ListBox_RecommendAll.Items.Add(Model + " (Safety: " + Convert.ToString(Convert.ToInt32(Margin)) + "%)")
                            End If
                        End If
                    End If
                    i = i + 3
                Loop
            ElseIf MotorTypeAll_ComboBox.Text = "AWM" Then
                ' AWM follows the same scheme. Because the cooling groups are judged by character
                ' position, a name shorter than 6 characters is never water or air and lands in
                ' the common group.
                Do Until i >= tempArray.Length - 1
                    Model = tempArray(i)
                    Model_Char = tempArray(i + 1)
                    Force_Char = tempArray(i + 2)

                    If CheckBox17.Checked = True Then
                        If Model_Char >= (Peak * FS) And Force_Char >= (RMS * FS) And Min(Force_Char / (RMS * FS), Model_Char / (Peak * FS)) < (1 + WindowAll_ComboBox.Value / 100) Then
                            Margin = (Min(Force_Char / RMS, Model_Char / Peak) - 1) * 100
                            If cbConmomCool_all.Checked Then
                                If InStr(Model, "W") = 6 Or InStr(2, Model, "A") = 6 Then
                                Else
                                    ListBox_RecommendAll.Items.Add(Model + " (Safety: " + Convert.ToString(Convert.ToInt32(Margin)) + "%)")
                                End If
                            End If
                            If cbWaterCool_all.Checked Then
                                If InStr(Model, "W") = 6 Then

                                    ListBox_RecommendAll.Items.Add(Model + " (Safety: " + Convert.ToString(Convert.ToInt32(Margin)) + "%)")
                                End If
                            End If

                            If cbAirCool_all.Checked Then
                                If InStr(2, Model, "A") = 6 Then

                                    ListBox_RecommendAll.Items.Add(Model + " (Safety: " + Convert.ToString(Convert.ToInt32(Margin)) + "%)")
                                End If
                            End If
                            If cbConmomCool_all.Checked = False And cbWaterCool_all.Checked = False And cbAirCool_all.Checked = False Then

                                ListBox_RecommendAll.Items.Add(Model + " (Safety: " + Convert.ToString(Convert.ToInt32(Margin)) + "%)")
                            End If
                        End If
                    Else
                        If Model_Char >= (Peak * FS) And Force_Char >= (RMS * FS) Then
                            Margin = (Min(Force_Char / RMS, Model_Char / Peak) - 1) * 100
                            If cbConmomCool_all.Checked Then
                                If InStr(Model, "W") = 6 Or InStr(2, Model, "A") = 6 Then
                                Else
                                    ListBox_RecommendAll.Items.Add(Model + " (Safety: " + Convert.ToString(Convert.ToInt32(Margin)) + "%)")
                                End If
                            End If
                            If cbWaterCool_all.Checked Then
                                If InStr(Model, "W") = 6 Then

                                    ListBox_RecommendAll.Items.Add(Model + " (Safety: " + Convert.ToString(Convert.ToInt32(Margin)) + "%)")
                                End If
                            End If

                            If cbAirCool_all.Checked Then
                                If InStr(2, Model, "A") = 6 Then

                                    ListBox_RecommendAll.Items.Add(Model + " (Safety: " + Convert.ToString(Convert.ToInt32(Margin)) + "%)")
                                End If
                            End If
                            If cbConmomCool_all.Checked = False And cbWaterCool_all.Checked = False And cbAirCool_all.Checked = False Then

                                ListBox_RecommendAll.Items.Add(Model + " (Safety: " + Convert.ToString(Convert.ToInt32(Margin)) + "%)")
                            End If
                        End If
                    End If
                    i = i + 3
                Loop
            ElseIf MotorTypeAll_ComboBox.Text = "ACM" Then
                ' The ACM, IRON, AJM, AKM and AQM copies are identical apart from the family name
                ' that selects them. They differ from the IRONLESS copy only in the cooling rule:
                ' water is tested at two positions, and no air group exists.
                Do Until i >= tempArray.Length - 1
                    Model = tempArray(i)
                    Model_Char = tempArray(i + 1)
                    Force_Char = tempArray(i + 2)

                    If CheckBox17.Checked = True Then
                        If Model_Char >= (Peak * FS) And Force_Char >= (RMS * FS) And Min(Force_Char / (RMS * FS), Model_Char / (Peak * FS)) < (1 + WindowAll_ComboBox.Value / 100) Then
                            Margin = (Min(Force_Char / RMS, Model_Char / Peak) - 1) * 100
                            If cbConmomCool_all.Checked Then
                                ' In these families, water means the first W is the 6th or 8th
                                ' character, and common means neither. cbAirCool_all is not read
                                ' here, so checking only that box lists every passing model.
                                If InStr(Model, "W") = 6 Or InStr(Model, "W") = 8 Then
                                Else
                                    ListBox_RecommendAll.Items.Add(Model + " (Safety: " + Convert.ToString(Convert.ToInt32(Margin)) + "%)")
                                End If
                            End If
                            If cbWaterCool_all.Checked Then
                                ' Example: a first W at the 8th character means water. A name
                                ' whose first W is the 7th is common even if another W is the 8th,
                                ' because InStr reports only the first match.
                                If InStr(Model, "W") = 6 Or InStr(Model, "W") = 8 Then

                                    ListBox_RecommendAll.Items.Add(Model + " (Safety: " + Convert.ToString(Convert.ToInt32(Margin)) + "%)")
                                End If
                            End If

                            ' This fallback ignores cbAirCool_all, so checking air along with
                            ' common or water gives the same list as those boxes alone.
                            If cbConmomCool_all.Checked = False And cbWaterCool_all.Checked = False Then

                                ListBox_RecommendAll.Items.Add(Model + " (Safety: " + Convert.ToString(Convert.ToInt32(Margin)) + "%)")
                            End If
                        End If
                    Else
                        ' Without the window, every model that meets both factored ratings goes
                        ' through the same water and common split as the windowed branch above.
                        If Model_Char >= (Peak * FS) And Force_Char >= (RMS * FS) Then
                            Margin = (Min(Force_Char / RMS, Model_Char / Peak) - 1) * 100
                            If cbConmomCool_all.Checked Then
                                If InStr(Model, "W") = 6 Or InStr(Model, "W") = 8 Then
                                Else
                                    ListBox_RecommendAll.Items.Add(Model + " (Safety: " + Convert.ToString(Convert.ToInt32(Margin)) + "%)")
                                End If
                            End If
                            If cbWaterCool_all.Checked Then
                                If InStr(Model, "W") = 6 Or InStr(Model, "W") = 8 Then

                                    ListBox_RecommendAll.Items.Add(Model + " (Safety: " + Convert.ToString(Convert.ToInt32(Margin)) + "%)")
                                End If
                            End If

                            If cbConmomCool_all.Checked = False And cbWaterCool_all.Checked = False Then

                                ListBox_RecommendAll.Items.Add(Model + " (Safety: " + Convert.ToString(Convert.ToInt32(Margin)) + "%)")
                            End If
                        End If
                    End If
                    i = i + 3
                Loop
            ElseIf MotorTypeAll_ComboBox.Text = "IRON" Then
                ' IRON uses the same two-position water rule as ACM. With both common and water
                ' checked, every passing model is listed exactly once, since the two groups split
                ' the models between them.
                Do Until i >= tempArray.Length - 1
                    Model = tempArray(i)
                    Model_Char = tempArray(i + 1)
                    Force_Char = tempArray(i + 2)

                    If CheckBox17.Checked = True Then
                        If Model_Char >= (Peak * FS) And Force_Char >= (RMS * FS) And Min(Force_Char / (RMS * FS), Model_Char / (Peak * FS)) < (1 + WindowAll_ComboBox.Value / 100) Then
                            Margin = (Min(Force_Char / RMS, Model_Char / Peak) - 1) * 100
                            If cbConmomCool_all.Checked Then
                                If InStr(Model, "W") = 6 Or InStr(Model, "W") = 8 Then
                                Else
                                    ListBox_RecommendAll.Items.Add(Model + " (Safety: " + Convert.ToString(Convert.ToInt32(Margin)) + "%)")
                                End If
                            End If
                            If cbWaterCool_all.Checked Then
                                If InStr(Model, "W") = 6 Or InStr(Model, "W") = 8 Then

                                    ListBox_RecommendAll.Items.Add(Model + " (Safety: " + Convert.ToString(Convert.ToInt32(Margin)) + "%)")
                                End If
                            End If

                            If cbConmomCool_all.Checked = False And cbWaterCool_all.Checked = False Then

                                ListBox_RecommendAll.Items.Add(Model + " (Safety: " + Convert.ToString(Convert.ToInt32(Margin)) + "%)")
                            End If
                        End If
                    Else
                        If Model_Char >= (Peak * FS) And Force_Char >= (RMS * FS) Then
                            Margin = (Min(Force_Char / RMS, Model_Char / Peak) - 1) * 100
                            If cbConmomCool_all.Checked Then
                                If InStr(Model, "W") = 6 Or InStr(Model, "W") = 8 Then
                                Else
                                    ListBox_RecommendAll.Items.Add(Model + " (Safety: " + Convert.ToString(Convert.ToInt32(Margin)) + "%)")
                                End If
                            End If
                            If cbWaterCool_all.Checked Then
                                If InStr(Model, "W") = 6 Or InStr(Model, "W") = 8 Then

                                    ListBox_RecommendAll.Items.Add(Model + " (Safety: " + Convert.ToString(Convert.ToInt32(Margin)) + "%)")
                                End If
                            End If

                            If cbConmomCool_all.Checked = False And cbWaterCool_all.Checked = False Then

                                ListBox_RecommendAll.Items.Add(Model + " (Safety: " + Convert.ToString(Convert.ToInt32(Margin)) + "%)")
                            End If
                        End If
                    End If
                    i = i + 3
                Loop
            ElseIf MotorTypeAll_ComboBox.Text = "AJM" Then
                ' AJM is scanned exactly like ACM and IRON, with three tokens per record and a
                ' first W at the 6th or 8th character marking water.
                Do Until i >= tempArray.Length - 1
                    Model = tempArray(i)
                    Model_Char = tempArray(i + 1)
                    Force_Char = tempArray(i + 2)

                    If CheckBox17.Checked = True Then
                        If Model_Char >= (Peak * FS) And Force_Char >= (RMS * FS) And Min(Force_Char / (RMS * FS), Model_Char / (Peak * FS)) < (1 + WindowAll_ComboBox.Value / 100) Then
                            Margin = (Min(Force_Char / RMS, Model_Char / Peak) - 1) * 100
                            If cbConmomCool_all.Checked Then
                                If InStr(Model, "W") = 6 Or InStr(Model, "W") = 8 Then
                                Else
                                    ListBox_RecommendAll.Items.Add(Model + " (Safety: " + Convert.ToString(Convert.ToInt32(Margin)) + "%)")
                                End If
                            End If
                            If cbWaterCool_all.Checked Then
                                If InStr(Model, "W") = 6 Or InStr(Model, "W") = 8 Then

                                    ListBox_RecommendAll.Items.Add(Model + " (Safety: " + Convert.ToString(Convert.ToInt32(Margin)) + "%)")
                                End If
                            End If

                            If cbConmomCool_all.Checked = False And cbWaterCool_all.Checked = False Then

                                ListBox_RecommendAll.Items.Add(Model + " (Safety: " + Convert.ToString(Convert.ToInt32(Margin)) + "%)")
                            End If
                        End If
                    Else
                        If Model_Char >= (Peak * FS) And Force_Char >= (RMS * FS) Then
                            Margin = (Min(Force_Char / RMS, Model_Char / Peak) - 1) * 100
                            If cbConmomCool_all.Checked Then
                                If InStr(Model, "W") = 6 Or InStr(Model, "W") = 8 Then
                                Else
                                    ListBox_RecommendAll.Items.Add(Model + " (Safety: " + Convert.ToString(Convert.ToInt32(Margin)) + "%)")
                                End If
                            End If
                            If cbWaterCool_all.Checked Then
                                If InStr(Model, "W") = 6 Or InStr(Model, "W") = 8 Then

                                    ListBox_RecommendAll.Items.Add(Model + " (Safety: " + Convert.ToString(Convert.ToInt32(Margin)) + "%)")
                                End If
                            End If

                            If cbConmomCool_all.Checked = False And cbWaterCool_all.Checked = False Then

                                ListBox_RecommendAll.Items.Add(Model + " (Safety: " + Convert.ToString(Convert.ToInt32(Margin)) + "%)")
                            End If
                        End If
                    End If
                    i = i + 3
                Loop
            ElseIf MotorTypeAll_ComboBox.Text = "AKM" Then
                ' AKM repeats the ACM scan. Here too a name shorter than 6 characters can never be
                ' water, so it is listed under common or under the no-box fallback.
                Do Until i >= tempArray.Length - 1
                    Model = tempArray(i)
                    Model_Char = tempArray(i + 1)
                    Force_Char = tempArray(i + 2)


                    If CheckBox17.Checked = True Then
                        If Model_Char >= (Peak * FS) And Force_Char >= (RMS * FS) And Min(Force_Char / (RMS * FS), Model_Char / (Peak * FS)) < (1 + WindowAll_ComboBox.Value / 100) Then
                            Margin = (Min(Force_Char / RMS, Model_Char / Peak) - 1) * 100
                            If cbConmomCool_all.Checked Then
                                If InStr(Model, "W") = 6 Or InStr(Model, "W") = 8 Then
                                Else
                                    ListBox_RecommendAll.Items.Add(Model + " (Safety: " + Convert.ToString(Convert.ToInt32(Margin)) + "%)")
                                End If
                            End If
                            If cbWaterCool_all.Checked Then
                                If InStr(Model, "W") = 6 Or InStr(Model, "W") = 8 Then

                                    ListBox_RecommendAll.Items.Add(Model + " (Safety: " + Convert.ToString(Convert.ToInt32(Margin)) + "%)")
                                End If
                            End If

                            If cbConmomCool_all.Checked = False And cbWaterCool_all.Checked = False Then

                                ListBox_RecommendAll.Items.Add(Model + " (Safety: " + Convert.ToString(Convert.ToInt32(Margin)) + "%)")
                            End If
                        End If
                    Else

                        If Model_Char >= (Peak * FS) And Force_Char >= (RMS * FS) Then
                            Margin = (Min(Force_Char / RMS, Model_Char / Peak) - 1) * 100
                            If cbConmomCool_all.Checked Then
                                If InStr(Model, "W") = 6 Or InStr(Model, "W") = 8 Then
                                Else
                                    ListBox_RecommendAll.Items.Add(Model + " (Safety: " + Convert.ToString(Convert.ToInt32(Margin)) + "%)")
                                End If
                            End If
                            If cbWaterCool_all.Checked Then
                                If InStr(Model, "W") = 6 Or InStr(Model, "W") = 8 Then

                                    ListBox_RecommendAll.Items.Add(Model + " (Safety: " + Convert.ToString(Convert.ToInt32(Margin)) + "%)")
                                End If
                            End If

                            If cbConmomCool_all.Checked = False And cbWaterCool_all.Checked = False Then

                                ListBox_RecommendAll.Items.Add(Model + " (Safety: " + Convert.ToString(Convert.ToInt32(Margin)) + "%)")
                            End If
                        End If
                    End If
                    i = i + 3
                Loop
            ElseIf MotorTypeAll_ComboBox.Text = "AQM" Then
                ' AQM is the last family with the two-position water rule. The next copy, VOICE,
                ' switches to four-token records and to filters by name prefix.
                Do Until i >= tempArray.Length - 1
                    Model = tempArray(i)
                    Model_Char = tempArray(i + 1)
                    Force_Char = tempArray(i + 2)

                    If CheckBox17.Checked = True Then
                        If Model_Char >= (Peak * FS) And Force_Char >= (RMS * FS) And Min(Force_Char / (RMS * FS), Model_Char / (Peak * FS)) < (1 + WindowAll_ComboBox.Value / 100) Then
                            Margin = (Min(Force_Char / RMS, Model_Char / Peak) - 1) * 100
                            If cbConmomCool_all.Checked Then
                                If InStr(Model, "W") = 6 Or InStr(Model, "W") = 8 Then
                                Else
                                    ListBox_RecommendAll.Items.Add(Model + " (Safety: " + Convert.ToString(Convert.ToInt32(Margin)) + "%)")
                                End If
                            End If
                            If cbWaterCool_all.Checked Then
                                If InStr(Model, "W") = 6 Or InStr(Model, "W") = 8 Then

                                    ListBox_RecommendAll.Items.Add(Model + " (Safety: " + Convert.ToString(Convert.ToInt32(Margin)) + "%)")
                                End If
                            End If

                            If cbConmomCool_all.Checked = False And cbWaterCool_all.Checked = False Then

                                ListBox_RecommendAll.Items.Add(Model + " (Safety: " + Convert.ToString(Convert.ToInt32(Margin)) + "%)")
                            End If
                        End If
                    Else
                        If Model_Char >= (Peak * FS) And Force_Char >= (RMS * FS) Then
                            Margin = (Min(Force_Char / RMS, Model_Char / Peak) - 1) * 100
                            If cbConmomCool_all.Checked Then
                                If InStr(Model, "W") = 6 Or InStr(Model, "W") = 8 Then
                                Else
                                    ListBox_RecommendAll.Items.Add(Model + " (Safety: " + Convert.ToString(Convert.ToInt32(Margin)) + "%)")
                                End If
                            End If
                            If cbWaterCool_all.Checked Then
                                If InStr(Model, "W") = 6 Or InStr(Model, "W") = 8 Then

                                    ListBox_RecommendAll.Items.Add(Model + " (Safety: " + Convert.ToString(Convert.ToInt32(Margin)) + "%)")
                                End If
                            End If

                            If cbConmomCool_all.Checked = False And cbWaterCool_all.Checked = False Then

                                ListBox_RecommendAll.Items.Add(Model + " (Safety: " + Convert.ToString(Convert.ToInt32(Margin)) + "%)")
                            End If
                        End If
                    End If
                    i = i + 3
                Loop
            ElseIf MotorTypeAll_ComboBox.Text = "VOICE" Then
                ' With n four-token records and a final line break the array holds 4n + 1 tokens,
                ' and i stops at 4n, the trailing empty token. Two or three leftover tokens, as
                ' from a cut-off last record, send the read at i + 2 or i + 3 past the end, and
                ' the exception ends the scan.
                Do Until i >= tempArray.Length - 1
                    Model = tempArray(i)
                    Model_Char = tempArray(i + 1)
                    Force_Char = tempArray(i + 2)
                    ' Dimension stays a string until the multiplication converts it, so a
                    ' non-numeric fourth field throws only in the distance test. That test runs
                    ' for every record in both modes.
                    Dimension = tempArray(i + 3)


                    If CheckBox17.Checked = True Then
                        ' VOICE records carry a fourth field, scaled by 0.001 before it is
                        ' compared with the distance box, so a field of 25 meets any distance of
                        ' 0.025 or less. An empty or non-numeric distance throws. Since the list
                        ' is already cleared, it then ends empty or holds only the rows found so
                        ' far.
                        If Model_Char >= (Peak * FS) And Force_Char >= (RMS * FS) And (Dimension * 0.001) >= Distance_TextBox.Text And Min(Force_Char / (RMS * FS), Model_Char / (Peak * FS)) < (1 + WindowAll_ComboBox.Value / 100) Then
                            ' The margin uses only the two force ratios. The distance field limits
                            ' which models qualify but never enters the percentage shown.
                            Margin = (Min(Force_Char / RMS, Model_Char / Peak) - 1) * 100
                            ' The shape boxes select by name prefix. The three prefixes differ, so
                            ' checking several lists their union without repeats, and with none
                            ' checked every passing model is kept.
                            If cbARCVoice_all.Checked Then
                                ' StartsWith with one string argument compares case-sensitively
                                ' under the current culture. A model written with a lowercase
                                ' prefix therefore matches no shape box and is listed only when
                                ' all three are unchecked.
                                If Model.StartsWith("AVR") Then
                                    ListBox_RecommendAll.Items.Add(Model + " (Safety: " + Convert.ToString(Convert.ToInt32(Margin)) + "%)")
                                End If
                            End If

                            If cbSquareVoice_all.Checked Then
                                If Model.StartsWith("AVA") Then
                                    ListBox_RecommendAll.Items.Add(Model + " (Safety: " + Convert.ToString(Convert.ToInt32(Margin)) + "%)")
                                End If
                            End If
                            If cbCircleVoice_all.Checked Then
                                ' The circle box matches the AVM prefix. A model starting with
                                ' none of the three fixed prefixes is listed only through the
                                ' fallback below.
                                If Model.StartsWith("AVM") Then
                                    ListBox_RecommendAll.Items.Add(Model + " (Safety: " + Convert.ToString(Convert.ToInt32(Margin)) + "%)")
                                End If
                            End If

                            If cbARCVoice_all.Checked = False And cbSquareVoice_all.Checked = False And cbCircleVoice_all.Checked = False Then
                                ListBox_RecommendAll.Items.Add(Model + " (Safety: " + Convert.ToString(Convert.ToInt32(Margin)) + "%)")
                            End If
                        End If
                    Else
                        ' Without the window the distance test still applies. A VOICE model whose
                        ' scaled fourth field is below the entered distance is never listed in
                        ' either mode.
                        If Model_Char >= (Peak * FS) And Force_Char >= (RMS * FS) And (Dimension * 0.001) >= Distance_TextBox.Text Then
                            Margin = (Min(Force_Char / RMS, Model_Char / Peak) - 1) * 100
                            If cbARCVoice_all.Checked Then
                                If Model.StartsWith("AVR") Then
                                    ListBox_RecommendAll.Items.Add(Model + " (Safety: " + Convert.ToString(Convert.ToInt32(Margin)) + "%)")
                                End If
                            End If

                            If cbSquareVoice_all.Checked Then
                                If Model.StartsWith("AVA") Then
                                    ListBox_RecommendAll.Items.Add(Model + " (Safety: " + Convert.ToString(Convert.ToInt32(Margin)) + "%)")
                                End If
                            End If
                            If cbCircleVoice_all.Checked Then
                                If Model.StartsWith("AVM") Then
                                    ListBox_RecommendAll.Items.Add(Model + " (Safety: " + Convert.ToString(Convert.ToInt32(Margin)) + "%)")
                                End If
                            End If

                            If cbARCVoice_all.Checked = False And cbSquareVoice_all.Checked = False And cbCircleVoice_all.Checked = False Then
                                ListBox_RecommendAll.Items.Add(Model + " (Safety: " + Convert.ToString(Convert.ToInt32(Margin)) + "%)")
                            End If
                        End If
                    End If
                    ' The step must equal the record width, which is 4 here and 3 in every other
                    ' family; otherwise each later field is read from the wrong record.
                    i = i + 4
                Loop
            ElseIf MotorTypeAll_ComboBox.Text = "DDR" Then
                ' The DDR scan shares the stop rule, record width and force tests of the ALL scan.
                ' Only the prefix filter applied after a model passes is its own.
                Do Until i >= tempArray.Length - 1
                    Model = tempArray(i)
                    Model_Char = tempArray(i + 1)
                    Force_Char = tempArray(i + 2)

                    If CheckBox17.Checked = True Then
                        If Model_Char >= (Peak * FS) And Force_Char >= (RMS * FS) And Min(Force_Char / (RMS * FS), Model_Char / (Peak * FS)) < (1 + WindowAll_ComboBox.Value / 100) Then
                            ' The DDR margin follows the ALL scan's formula exactly. The window,
                            ' when checked, bounds the factored ratio just as it does there.
                            Margin = (Min(Force_Char / RMS, Model_Char / Peak) - 1) * 100
                            ' Here the type boxes form an ElseIf chain instead of independent
                            ' tests. Only the first checked of cbACR_all and cbDDR_all applies,
                            ' and with neither checked every passing model is listed.
                            If cbACR_all.Checked Then
                                ' Example: with cbACR_all and cbDDR_all both checked, only models
                                ' starting with ACR are listed. The first branch wins, and the DDR
                                ' sub-filter is never read.
                                If Model.StartsWith("ACR") Then
                                    ListBox_RecommendAll.Items.Add(Model + " (Safety: " + Convert.ToString(Convert.ToInt32(Margin)) + "%)")
                                End If
                            ElseIf cbDDR_all.Checked Then
                                ' Under cbDDR_all, ACR models are never listed. The rest are
                                ' filtered by the first checked of cbADR_all, cbACD_all, cbAXD_all
                                ' and cbACW_all.
                                If Model.StartsWith("ACR") Then
                                ElseIf cbADR_all.Checked Then
                                    ' Example: with cbDDR_all, cbADR_all and cbACD_all all
                                    ' checked, only ADR models appear, because cbACD_all is tested
                                    ' only when cbADR_all is unchecked.
                                    If Model.StartsWith("ADR") Then
                                        ListBox_RecommendAll.Items.Add(Model + " (Safety: " + Convert.ToString(Convert.ToInt32(Margin)) + "%)")
                                    End If
                                ElseIf cbACD_all.Checked Then
                                    If Model.StartsWith("ACD") Then
                                        ListBox_RecommendAll.Items.Add(Model + " (Safety: " + Convert.ToString(Convert.ToInt32(Margin)) + "%)")
                                    End If
                                ElseIf cbAXD_all.Checked Then
                                    If Model.StartsWith("AXD") Then
                                        ListBox_RecommendAll.Items.Add(Model + " (Safety: " + Convert.ToString(Convert.ToInt32(Margin)) + "%)")
                                    End If
                                ElseIf cbACW_all.Checked Then
                                    If Model.StartsWith("ACW") Then
                                        ListBox_RecommendAll.Items.Add(Model + " (Safety: " + Convert.ToString(Convert.ToInt32(Margin)) + "%)")
                                    End If
                                ElseIf cbADR_all.Checked = False Or cbACD.Checked = False Or cbAXD.Checked = False Or cbACW.Checked = False Then
                                    ListBox_RecommendAll.Items.Add(Model + " (Safety: " + Convert.ToString(Convert.ToInt32(Margin)) + "%)")
                                End If
                            Else
                                ListBox_RecommendAll.Items.Add(Model + " (Safety: " + Convert.ToString(Convert.ToInt32(Margin)) + "%)")
                            End If
                        End If
                    Else
                        ' The no-window copy keeps the same priority chain. For a given set of
                        ' boxes both modes apply the same prefix rule and differ only in the
                        ' window test.
                        If Model_Char >= (Peak * FS) And Force_Char >= (RMS * FS) Then
                            Margin = (Min(Force_Char / RMS, Model_Char / Peak) - 1) * 100
                            If cbACR_all.Checked Then
                                If Model.StartsWith("ACR") Then
                                    ListBox_RecommendAll.Items.Add(Model + " (Safety: " + Convert.ToString(Convert.ToInt32(Margin)) + "%)")
                                End If
                            ElseIf cbDDR_all.Checked Then
                                If Model.StartsWith("ACR") Then
                                ElseIf cbADR_all.Checked Then
                                    If Model.StartsWith("ADR") Then
                                        ListBox_RecommendAll.Items.Add(Model + " (Safety: " + Convert.ToString(Convert.ToInt32(Margin)) + "%)")
                                    End If
                                ElseIf cbACD_all.Checked Then
                                    If Model.StartsWith("ACD") Then
                                        ListBox_RecommendAll.Items.Add(Model + " (Safety: " + Convert.ToString(Convert.ToInt32(Margin)) + "%)")
                                    End If
                                ElseIf cbAXD_all.Checked Then
                                    If Model.StartsWith("AXD") Then
                                        ListBox_RecommendAll.Items.Add(Model + " (Safety: " + Convert.ToString(Convert.ToInt32(Margin)) + "%)")
                                    End If
                                ElseIf cbACW_all.Checked Then
                                    If Model.StartsWith("ACW") Then
                                        ListBox_RecommendAll.Items.Add(Model + " (Safety: " + Convert.ToString(Convert.ToInt32(Margin)) + "%)")
                                    End If
                                ElseIf cbADR_all.Checked = False Or cbACD.Checked = False Or cbAXD.Checked = False Or cbACW.Checked = False Then
                                    ListBox_RecommendAll.Items.Add(Model + " (Safety: " + Convert.ToString(Convert.ToInt32(Margin)) + "%)")
                                End If
                            Else
                                ListBox_RecommendAll.Items.Add(Model + " (Safety: " + Convert.ToString(Convert.ToInt32(Margin)) + "%)")
                            End If
                        End If
                    End If
                    ' DDR records are three tokens wide, like every family except VOICE.
                    i = i + 3
                Loop
            End If


            If FC1 = 0 Then
                TemS = "Please Contact Melletra SYSTEMS!"
            Else
                TemS = ""
            End If

        Catch ex As Exception
            ' Only the exception's message text is shown, with no type or location. The rows added
            ' before the failure stay in the list, so the user sees a partial result beside the
            ' message.
            MessageBox.Show(ex.Message)
        End Try
    End Sub

End Class
