Partial Public Class MotorSizer_Dialog
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Builds the text report for every saved profile and returns its parts through the ByRef
    ''' arguments. Report and overallSpecs are appended to and never cleared, so any text the caller
    ''' passes in stays at the front. OtherDescriptions is overwritten and SingleSpecs is
    ''' reallocated. head returns the profiles in the form calcAll and calcSingle take.
    ''' </summary>
    Private Sub genSimpleReport(Optional ByRef Report As String = "", Optional ByRef overallSpecs As String = "", Optional ByRef OtherDescriptions As String = "", Optional ByRef SingleSpecs As String() = Nothing, Optional ByRef head As System.Collections.ArrayList() = Nothing)
        ' These outputs start as empty strings and are filled by reference by calcAll and
        ' calcSingle. The same variables are reused for every profile.
        Dim ctime As String = ""
        ' cdist gets a different label depending on the branch. It is Continuous Force in most
        ' Report sections, RMS Force in the English-label SingleSpecs, and RMS Torque in both DDR
        ' sections of the second outer branch. Each branch spells out its own text, so renaming a
        ' label means editing every copy.
        Dim cdist As String = ""
        ' maxvel is one of calcSingle's reference outputs. The Max Velocity lines in every
        ' per-profile section take their value from temp3.
        Dim maxvel As String = ""
        ' PayloadSingleMotor is printed below as the overall peak force or torque, and
        ' Ctorquesingle as the continuous one.
        Dim PayloadSingleMotor As String = ""

        ' powerSupplysingle, inclinesingle and OpposingSingle are reference outputs of calcSingle,
        ' refilled in the same call as temp1 to temp10. Nothing in this method resets them between
        ' profiles, so each profile's lines print whatever calcSingle left in them on that
        ' iteration.
        Dim powerSupplysingle As String = ""
        Dim inclinesingle As String = ""
        Dim Ctorquesingle As String = ""
        ' vSingle is filled by calcAll alongside velsingle. The overall Max Velocity lines in
        ' every branch print velsingle.
        Dim vSingle As String = ""
        Dim OpposingSingle As String = ""

        ' calcSingle fills temp1 to temp10 by position. As printed below, temp1 is moving time,
        ' temp2 distance, temp3 maximum velocity, temp4 acceleration, temp8 dwell time, temp9
        ' payload and temp10 friction. temp1 and temp8 are also summed with CDbl, so they must
        ' parse as numbers in the current culture. An empty string makes CDbl throw
        ' InvalidCastException.
        Dim temp1 As String = ""
        Dim temp2 As String = ""
        Dim temp3 As String = ""
        Dim temp4 As String = ""
        Dim temp5 As String = ""
        Dim temp6 As String = ""
        Dim temp7 As String = ""
        Dim temp8 As String = ""
        Dim temp9 As String = ""
        Dim temp10 As String = ""
        ' accsingle, velsingle, disSingle, tTimeSingle and dwelltimeSingle are written only by the
        ' single calcAll call. The overall section is therefore computed once from all profiles,
        ' while the per-profile figures are recomputed inside each loop.
        Dim accsingle As String = ""
        Dim velsingle As String = ""
        Dim disSingle As String = ""
        Dim dwelltimeSingle As String = ""
        Dim tTimeSingle As String = ""
        ' VB array bounds are upper bounds, so this holds saveInfoLength + 1 lists, one per saved
        ' profile. saveInfoLength is therefore the last index, not a count. A value of -1 gives an
        ' empty array, and every loop below then runs zero times.
        head = New System.Collections.ArrayList(saveInfoLength) {}


        'single delim()
        For i = 0 To saveInfoLength
            ' The loop reads saveInfoArr.Item(0) through Item(saveInfoLength), so saveInfoLength
            ' must not exceed saveInfoArr.Count - 1. The array is declared inside the loop, so
            ' each profile starts from its own split result.
            Dim singleDelim() As String = Nothing
            ' Each saved entry is one profile stored as semicolon-separated fields. It needs at
            ' least 21 fields, because index 20 is read; with fewer, the indexing throws
            ' IndexOutOfRangeException.
            singleDelim = saveInfoArr.Item(i).Split(";"c)
            ' Each profile gets a fresh ArrayList. ArrayList holds Object, so the Int16 and
            ' Boolean values added below are stored boxed, and code reading head(i) gets them back
            ' as Object and must convert them.
            head(i) = New System.Collections.ArrayList()
            ' The order of these Add calls fixes the positions that calcAll and calcSingle read
            ' from head(i). Inserting or removing an Add shifts every later position.
            head(i).Add(singleDelim(0))
            ' String.Split keeps empty fields, so two adjacent semicolons still occupy an index
            ' and later fields keep their positions. An empty field passes through at a text
            ' position but fails in the numeric and Boolean conversions.
            head(i).Add(singleDelim(1))
            head(i).Add(singleDelim(2))
            head(i).Add(singleDelim(3))
            head(i).Add(singleDelim(4))
            head(i).Add(singleDelim(5))
            head(i).Add(singleDelim(6))
            ' Positions 0 to 7 receive fields 0 to 7 as raw text, with no trimming or parsing. Any
            ' numeric meaning they have is decided by whoever reads head(i).
            head(i).Add(singleDelim(7))
            ' Convert.ToInt16 throws FormatException on empty or non-numeric text and
            ' OverflowException outside -32768 to 32767. Either one aborts the whole report.
            head(i).Add(Convert.ToInt16(singleDelim(8)))
            ' Up to position 18, each head position equals its field index, so a saved field can
            ' be traced straight to its head position. Only the last Add breaks that pattern.
            head(i).Add(Convert.ToInt16(singleDelim(9)))
            ' Convert.ToBoolean accepts only "True" or "False", ignoring case; any other text
            ' throws FormatException.
            head(i).Add(Convert.ToBoolean(singleDelim(10)))
            head(i).Add(Convert.ToBoolean(singleDelim(11)))
            ' Fields 12 and 13 are parsed like fields 8 and 9. Convert.ToInt16 on a string accepts
            ' only whole numbers, so saved text such as "2.5" throws FormatException rather than
            ' being rounded.
            head(i).Add(Convert.ToInt16(singleDelim(12)))
            head(i).Add(Convert.ToInt16(singleDelim(13)))
            ' Fields 14 and 15 stay strings and sit at positions 14 and 15, between the two groups
            ' of parsed values.
            head(i).Add(singleDelim(14))
            head(i).Add(singleDelim(15))
            ' Fields 16 to 18 are three more Boolean flags at positions 16 to 18, parsed under the
            ' same rule as fields 10 and 11.
            head(i).Add(Convert.ToBoolean(singleDelim(16)))
            head(i).Add(Convert.ToBoolean(singleDelim(17)))
            head(i).Add(Convert.ToBoolean(singleDelim(18)))
            ' Field 19 is not copied, so head(i) holds 20 entries and position 19 carries field
            ' 20.
            head(i).Add(singleDelim(20))

        Next

        ' calcAll works over all profiles at once and fills the overall values by reference.
        ' tTimeSingle and dwelltimeSingle are later parsed with CDbl under the current culture, so
        ' they must come back as numbers in that culture's format.
        calcAll(head, PayloadSingleMotor, Ctorquesingle, tTimeSingle, dwelltimeSingle, disSingle, velsingle, vSingle, accsingle)

        'English Version
        If LanguageToolStripBtn.Text = "English Version" Then

            ' In this branch Report uses English labels, while overallSpecs and SingleSpecs use
            ' Chinese labels. Every linear type shares one layout in newtons, metres and seconds.
            If MotorTypeAll_ComboBox.Text <> "VOICE" And MotorTypeAll_ComboBox.Text <> "DDR" Then
                ' The three tests cover every combo text. Exactly "VOICE" or "DDR" selects its own
                ' layout, and anything else, including an empty box, takes this one. Because one
                ' inner branch always runs under either outer branch, OtherDescriptions is always
                ' set and SingleSpecs is always reallocated.
                Report += " Overall Profile" + System.Environment.NewLine + "==============" + System.Environment.NewLine + System.Environment.NewLine
                ' The overall values are concatenated exactly as calcAll returned them, so calcAll
                ' decides how many decimals they show. Only the derived moving time in this block
                ' is reformatted with "0.00".
                Report += " peak force = " + PayloadSingleMotor + " N" + System.Environment.NewLine
                Report += " continuous force = " + Ctorquesingle + " N" + System.Environment.NewLine
                Report += " Max acceleration = " + accsingle + " m/s^2" + System.Environment.NewLine
                Report += " Max velocity = " + velsingle + " m/s" + System.Environment.NewLine
                Report += " total distance = " + disSingle + " m" + System.Environment.NewLine
                Report += " total time = " + tTimeSingle + " s" + System.Environment.NewLine
                ' Moving time is derived as total time minus dwell time, rounded to two decimals.
                ' For example, 3.5 s total and 1.25 s dwell give "2.25".
                Report += " total moving time = " + (CDbl(tTimeSingle) - CDbl(dwelltimeSingle)).ToString("0.00") + " s" + System.Environment.NewLine
                Report += " total dwell time = " + dwelltimeSingle + " s" + System.Environment.NewLine
                ' The closing rule plus two line breaks leaves one blank line before the
                ' description block that follows.
                Report += "==================================================" + System.Environment.NewLine + System.Environment.NewLine
                ' overallSpecs gets the same figures as Report, without the header, the separator
                ' lines or the description.
                overallSpecs += " 峰值推力 = " + PayloadSingleMotor + " N" + System.Environment.NewLine
                ' overallSpecs never gets a header or a rule line. Its text is just name = value
                ' lines, each ending with a line break.
                overallSpecs += " 持续推力 = " + Ctorquesingle + " N" + System.Environment.NewLine
                overallSpecs += " 最大加速度 = " + accsingle + " m/s^2" + System.Environment.NewLine
                overallSpecs += " 最大速度 = " + velsingle + " m/s" + System.Environment.NewLine
                overallSpecs += " 总距离 = " + disSingle + " m" + System.Environment.NewLine
                overallSpecs += " 总时间 = " + tTimeSingle + " s" + System.Environment.NewLine
                ' The same expression as in the Report line is evaluated again, so both strings
                ' show the same moving time. If dwell exceeds total the result is negative: for
                ' example, 1.0 s total and 1.5 s dwell give "-0.50".
                overallSpecs += " 总运动时间 = " + (CDbl(tTimeSingle) - CDbl(dwelltimeSingle)).ToString("0.00") + " s" + System.Environment.NewLine
                overallSpecs += " 总停留时间 = " + dwelltimeSingle + " s" + System.Environment.NewLine

                ' The description text is inserted verbatim, including any line breaks the user
                ' typed.
                Report += "Other Description :" + System.Environment.NewLine + "==============" + System.Environment.NewLine + DescApplication_TextBox.Text + System.Environment.NewLine + System.Environment.NewLine
                ' The description block closes with the same rule line as the other blocks, so the
                ' per-profile sections that follow start after one blank line.
                Report += "==================================================" + System.Environment.NewLine + System.Environment.NewLine

                ' This is assigned rather than appended, unlike Report and overallSpecs.
                OtherDescriptions = DescApplication_TextBox.Text

                ' ReDim without Preserve drops any previous contents and sizes the array to
                ' saveInfoArr.Count + 1 slots. The loop writes only indexes 0 to saveInfoLength,
                ' so any slot above that stays Nothing.
                ReDim SingleSpecs(saveInfoArr.Count)
                ' The loop uses saveInfoLength again, so it visits exactly the lists built at the
                ' top, and head(i) is never Nothing when calcSingle receives it.
                For i = 0 To saveInfoLength
                    ' calcSingle refills the shared temp and output variables for profile i. Every
                    ' value for this profile must be read before the next iteration calls it
                    ' again.
                    calcSingle(head(i), temp1, temp2, temp3, temp4, temp5, temp6, temp7, temp8, temp9, temp10, ctime, cdist, maxvel, powerSupplysingle, inclinesingle, OpposingSingle)
                    ' Profiles are numbered from 1 in the text, although head is indexed from 0.
                    Report += " Profile = " + (i + 1).ToString & System.Environment.NewLine + "==============" + System.Environment.NewLine + System.Environment.NewLine

                    ' ctime is printed as the profile's peak force and cdist as its continuous
                    ' force.
                    Report += " Peak Force = " + ctime + " N" + System.Environment.NewLine
                    Report += " Continuous Force = " + cdist + " N" + System.Environment.NewLine
                    Report += " Payload = " + temp9 + " kg" + System.Environment.NewLine
                    Report += " Acceleration = " + temp4 + " m/s^2" + System.Environment.NewLine
                    Report += " Max Velocity = " + temp3 + " m/s" + System.Environment.NewLine
                    Report += " Total Distance = " + temp2 + " m" + System.Environment.NewLine
                    ' Total time is moving time plus dwell time, rounded to two decimals. For
                    ' example, 2.25 s moving and 1.25 s dwell give "3.50".
                    Report += " Total Time = " + (CDbl(temp1) + CDbl(temp8)).ToString("0.00") + " s" + System.Environment.NewLine
                    ' Moving time is printed as calcSingle returned it, while Total Time above is
                    ' reformatted, so the decimals can differ. For example, temp1 "2.5" and temp8
                    ' "1" print as 2.5 and 1 here but as "3.50" for the total.
                    Report += " Travel/Moving Time = " + temp1 + " s" + System.Environment.NewLine
                    Report += " Dwell Time = " + temp8 + " s" + System.Environment.NewLine
                    Report += " Inclination = " + inclinesingle + " degrees" + System.Environment.NewLine
                    ' temp10 is printed as friction force in newtons here. The DDR layouts print
                    ' the same value with Nm.
                    Report += " Friction Force = " + temp10 + " N" + System.Environment.NewLine
                    Report += " Opposing Force = " + OpposingSingle + " N" + System.Environment.NewLine
                    ' Each profile block ends with the rule and a blank line, so consecutive
                    ' profiles are separated the same way as the overall block.
                    Report += "==================================================" + System.Environment.NewLine + System.Environment.NewLine

                    ' Each slot starts as Nothing. VB string concatenation treats Nothing as an
                    ' empty string, so the first += needs no initialisation.
                    SingleSpecs(i) += " 峰值推力 = " + ctime + " N" + System.Environment.NewLine
                    SingleSpecs(i) += " 持续推力 = " + cdist + " N" + System.Environment.NewLine
                    SingleSpecs(i) += " 负载 = " + temp9 + " kg" + System.Environment.NewLine
                    SingleSpecs(i) += " 加速度 = " + temp4 + " m/s^2" + System.Environment.NewLine
                    SingleSpecs(i) += " 最大速度 = " + temp3 + " m/s" + System.Environment.NewLine
                    SingleSpecs(i) += " 总距离 = " + temp2 + " m" + System.Environment.NewLine
                    ' The sum is computed again from the same strings. Report's identical CDbl
                    ' calls run earlier in the iteration, so text that fails to parse throws
                    ' before SingleSpecs(i) receives its first line.
                    SingleSpecs(i) += " 总时间 = " + (CDbl(temp1) + CDbl(temp8)).ToString("0.00") + " s" + System.Environment.NewLine
                    SingleSpecs(i) += " 总运动时间 = " + temp1 + " s" + System.Environment.NewLine
                    SingleSpecs(i) += " 总停留时间 = " + temp8 + " s" + System.Environment.NewLine
                    SingleSpecs(i) += " 倾斜 = " + inclinesingle + " 度" + System.Environment.NewLine
                    SingleSpecs(i) += " 摩擦力 = " + temp10 + " N" + System.Environment.NewLine
                    ' Each profile's SingleSpecs entry ends with a line break and carries no rule
                    ' or profile number, so the slot index is its only link back to the profile.
                    SingleSpecs(i) += " 反作用力 = " + OpposingSingle + " N" + System.Environment.NewLine


                Next

            ElseIf MotorTypeAll_ComboBox.Text = "VOICE" Then
                ' The VOICE overall block writes its labels in title case and calls moving time
                ' "Total Travel/Moving Time". The linear block uses lowercase labels and "total
                ' moving time".
                Report += " Overall Profile" + System.Environment.NewLine + "==============" + System.Environment.NewLine + System.Environment.NewLine
                Report += " Peak Force = " + PayloadSingleMotor + " N" + System.Environment.NewLine
                Report += " Continuous Force = " + Ctorquesingle + " N" + System.Environment.NewLine
                Report += " Max Acceleration = " + accsingle + " m/s^2" + System.Environment.NewLine
                Report += " Max Velocity = " + velsingle + " m/s" + System.Environment.NewLine
                Report += " Total Distance = " + disSingle + " m" + System.Environment.NewLine
                Report += " Total Time = " + tTimeSingle + " s" + System.Environment.NewLine
                ' Moving time is again total minus dwell: 4.00 s total with 1.50 s dwell gives
                ' "2.50".
                Report += " Total Travel/Moving Time = " + (CDbl(tTimeSingle) - CDbl(dwelltimeSingle)).ToString("0.00") + " s" + System.Environment.NewLine
                ' Dwell time is printed raw while moving time above is reformatted. A dwell of
                ' "1.5" therefore appears as 1.5 beside a moving time such as "2.50".
                Report += " Total Dwell Time = " + dwelltimeSingle + " s" + System.Environment.NewLine
                ' Stroke is taken straight from the text box, in millimetres, and appears only for
                ' "VOICE" motors.
                Report += " Stroke = " + StrokeAll_TextBox.Text + " mm" + System.Environment.NewLine

                ' Stroke sits inside the overall block, before its closing rule, and is not
                ' repeated in any profile block.
                Report += "==================================================" + System.Environment.NewLine + System.Environment.NewLine

                ' This branch uses the same layout as the linear one, with Stroke added to both
                ' Report and overallSpecs.
                overallSpecs += " 峰值推力 = " + PayloadSingleMotor + " N" + System.Environment.NewLine
                overallSpecs += " 持续推力 = " + Ctorquesingle + " N" + System.Environment.NewLine
                overallSpecs += " 最大加速度 = " + accsingle + " m/s^2" + System.Environment.NewLine
                overallSpecs += " 最大速度 = " + velsingle + " m/s" + System.Environment.NewLine
                overallSpecs += " 总距离 = " + disSingle + " m" + System.Environment.NewLine
                overallSpecs += " 总时间 = " + tTimeSingle + " s" + System.Environment.NewLine
                overallSpecs += " 总运动时间 = " + (CDbl(tTimeSingle) - CDbl(dwelltimeSingle)).ToString("0.00") + " s" + System.Environment.NewLine
                overallSpecs += " 总停留时间 = " + dwelltimeSingle + " s" + System.Environment.NewLine
                overallSpecs += " 行程 = " + StrokeAll_TextBox.Text + " mm" + System.Environment.NewLine

                ' As in the linear branch, the description text follows the overall block and
                ' precedes the per-profile blocks.
                Report += "Other Description :" + System.Environment.NewLine + "==============" + System.Environment.NewLine + DescApplication_TextBox.Text + System.Environment.NewLine + System.Environment.NewLine
                Report += "==================================================" + System.Environment.NewLine + System.Environment.NewLine

                ' OtherDescriptions is set to the same box text in every branch, so it never
                ' depends on the motor type or the language button.
                OtherDescriptions = DescApplication_TextBox.Text

                ' For example, with saveInfoArr.Count 3 and saveInfoLength 2, this creates slots 0
                ' to 3. The loop fills slots 0 to 2, and slot 3 stays Nothing.
                ReDim SingleSpecs(saveInfoArr.Count)
                For i = 0 To saveInfoLength
                    calcSingle(head(i), temp1, temp2, temp3, temp4, temp5, temp6, temp7, temp8, temp9, temp10, ctime, cdist, maxvel, powerSupplysingle, inclinesingle, OpposingSingle)
                    Report += " Profile = " + (i + 1).ToString & System.Environment.NewLine + "==============" + System.Environment.NewLine + System.Environment.NewLine

                    ' The VOICE per-profile lines match the linear branch line for line, in the
                    ' same newton and metre units.
                    Report += " Peak Force = " + ctime + " N" + System.Environment.NewLine
                    Report += " Continuous Force = " + cdist + " N" + System.Environment.NewLine
                    Report += " Payload = " + temp9 + " kg" + System.Environment.NewLine
                    Report += " Acceleration = " + temp4 + " m/s^2" + System.Environment.NewLine
                    Report += " Max Velocity = " + temp3 + " m/s" + System.Environment.NewLine
                    Report += " Total Distance = " + temp2 + " m" + System.Environment.NewLine
                    Report += " Total Time = " + (CDbl(temp1) + CDbl(temp8)).ToString("0.00") + " s" + System.Environment.NewLine
                    Report += " Travel/Moving Time = " + temp1 + " s" + System.Environment.NewLine
                    Report += " Dwell Time = " + temp8 + " s" + System.Environment.NewLine
                    Report += " Inclination = " + inclinesingle + " degrees" + System.Environment.NewLine
                    Report += " Friction Force = " + temp10 + " N" + System.Environment.NewLine
                    Report += " Opposing Force = " + OpposingSingle + " N" + System.Environment.NewLine
                    Report += "==================================================" + System.Environment.NewLine + System.Environment.NewLine

                    ' SingleSpecs for VOICE profiles uses the same Chinese labels and order as the
                    ' linear branch. Only overallSpecs gains the stroke line.
                    SingleSpecs(i) += " 峰值推力 = " + ctime + " N" + System.Environment.NewLine
                    SingleSpecs(i) += " 持续推力 = " + cdist + " N" + System.Environment.NewLine
                    SingleSpecs(i) += " 负载 = " + temp9 + " kg" + System.Environment.NewLine
                    SingleSpecs(i) += " 加速度 = " + temp4 + " m/s^2" + System.Environment.NewLine
                    SingleSpecs(i) += " 最大速度 = " + temp3 + " m/s" + System.Environment.NewLine
                    SingleSpecs(i) += " 总距离 = " + temp2 + " m" + System.Environment.NewLine
                    SingleSpecs(i) += " 总时间 = " + (CDbl(temp1) + CDbl(temp8)).ToString("0.00") + " s" + System.Environment.NewLine
                    SingleSpecs(i) += " 总运动时间 = " + temp1 + " s" + System.Environment.NewLine
                    SingleSpecs(i) += " 总停留时间 = " + temp8 + " s" + System.Environment.NewLine
                    SingleSpecs(i) += " 倾斜 = " + inclinesingle + " 度" + System.Environment.NewLine
                    SingleSpecs(i) += " 摩擦力 = " + temp10 + " N" + System.Environment.NewLine
                    SingleSpecs(i) += " 反作用力 = " + OpposingSingle + " N" + System.Environment.NewLine
                Next

            ElseIf MotorTypeAll_ComboBox.Text = "DDR" Then
                ' For "DDR" the same values are reported in rotary units: torque in Nm, speed in
                ' rad/s, angle in rad, and payload as inertia in kgm^2.
                Report += " Overall Profile" + System.Environment.NewLine + "==============" + System.Environment.NewLine + System.Environment.NewLine
                ' The DDR overall block writes its first label in lowercase, "peak torque", while
                ' its other labels are in title case.
                Report += " peak torque = " + PayloadSingleMotor + " Nm" + System.Environment.NewLine
                Report += " Continuous Torque = " + Ctorquesingle + " Nm" + System.Environment.NewLine
                Report += " Max Acceleration = " + accsingle + " rad/s^2" + System.Environment.NewLine
                Report += " Max Velocity = " + velsingle + " rad/s" + System.Environment.NewLine
                Report += " Total Distance = " + disSingle + " rad" + System.Environment.NewLine
                Report += " Total Time = " + tTimeSingle + " s" + System.Environment.NewLine
                ' Moving time uses the same subtraction as the linear branches, because the times
                ' stay in seconds in the rotary layout.
                Report += " Total Travel/Moving Time = " + (CDbl(tTimeSingle) - CDbl(dwelltimeSingle)).ToString("0.00") + " s" + System.Environment.NewLine
                Report += " Total Dwell Time = " + dwelltimeSingle + " s" + System.Environment.NewLine

                Report += "==================================================" + System.Environment.NewLine + System.Environment.NewLine

                ' The overall DDR values reach overallSpecs in the same rotary units as Report:
                ' Nm, rad/s^2, rad/s and rad.
                overallSpecs += " 峰值力矩 = " + PayloadSingleMotor + " Nm" + System.Environment.NewLine
                overallSpecs += " 连续力矩 = " + Ctorquesingle + " Nm" + System.Environment.NewLine
                overallSpecs += " 最大加速度 = " + accsingle + " rad/s^2" + System.Environment.NewLine
                overallSpecs += " 最大速度 = " + velsingle + " rad/s" + System.Environment.NewLine
                overallSpecs += " 总距离 = " + disSingle + " rad" + System.Environment.NewLine
                overallSpecs += " 总时间 = " + tTimeSingle + " s" + System.Environment.NewLine
                overallSpecs += " 总运动时间 = " + (CDbl(tTimeSingle) - CDbl(dwelltimeSingle)).ToString("0.00") + " s" + System.Environment.NewLine
                overallSpecs += " 总停留时间 = " + dwelltimeSingle + " s" + System.Environment.NewLine
                Report += "Other Description :" + System.Environment.NewLine + "==============" + System.Environment.NewLine + DescApplication_TextBox.Text + System.Environment.NewLine + System.Environment.NewLine
                Report += "==================================================" + System.Environment.NewLine + System.Environment.NewLine

                OtherDescriptions = DescApplication_TextBox.Text

                ReDim SingleSpecs(saveInfoArr.Count)
                For i = 0 To saveInfoLength
                    calcSingle(head(i), temp1, temp2, temp3, temp4, temp5, temp6, temp7, temp8, temp9, temp10, ctime, cdist, maxvel, powerSupplysingle, inclinesingle, OpposingSingle)
                    Report += " Profile = " + (i + 1).ToString & System.Environment.NewLine + "==============" + System.Environment.NewLine + System.Environment.NewLine
                    ' In this branch the per-profile Report keeps the "Force" labels but uses Nm
                    ' units. The Else branch labels the same lines "Torque".
                    Report += " Peak Force = " + ctime + " Nm" + System.Environment.NewLine
                    Report += " Continuous Force = " + cdist + " Nm" + System.Environment.NewLine
                    Report += " Payload = " + temp9 + " kgm^2" + System.Environment.NewLine
                    Report += " Acceleration = " + temp4 + " rad/s^2" + System.Environment.NewLine
                    Report += " Max Velocity = " + temp3 + " rad/s" + System.Environment.NewLine
                    Report += " Total Distance = " + temp2 + " rad" + System.Environment.NewLine
                    ' Total Time for a DDR profile is computed the same way as for the linear
                    ' ones, as temp1 plus temp8, because times stay in seconds.
                    Report += " Total Time = " + (CDbl(temp1) + CDbl(temp8)).ToString("0.00") + " s" + System.Environment.NewLine
                    Report += " Travel/Moving Time = " + temp1 + " s" + System.Environment.NewLine
                    Report += " Dwell Time = " + temp8 + " s" + System.Environment.NewLine
                    ' Inclination still appears in the DDR Report, in degrees.
                    Report += " Inclination = " + inclinesingle + " degrees" + System.Environment.NewLine
                    ' The friction and opposing force lines keep the word Force but carry Nm,
                    ' matching the rotary units of the rest of this block.
                    Report += " Friction Force = " + temp10 + " Nm" + System.Environment.NewLine
                    Report += " Opposing Force = " + OpposingSingle + " Nm" + System.Environment.NewLine
                    Report += "==================================================" + System.Environment.NewLine + System.Environment.NewLine

                    ' These per-profile labels, 峰值扭力 and 持续扭力, differ from the labels overallSpecs
                    ' used for the overall values in this branch, 峰值力矩 and 连续力矩.
                    SingleSpecs(i) += " 峰值扭力 = " + ctime + " Nm" + System.Environment.NewLine
                    SingleSpecs(i) += " 持续扭力 = " + cdist + " Nm" + System.Environment.NewLine
                    SingleSpecs(i) += " 负载 = " + temp9 + " kgm^2" + System.Environment.NewLine
                    SingleSpecs(i) += " 加速度 = " + temp4 + " rad/s^2" + System.Environment.NewLine
                    SingleSpecs(i) += " 最大速度 = " + temp3 + " rad/s" + System.Environment.NewLine
                    SingleSpecs(i) += " 总距离 = " + temp2 + " rad" + System.Environment.NewLine
                    SingleSpecs(i) += " 总时间 = " + (CDbl(temp1) + CDbl(temp8)).ToString("0.00") + " s" + System.Environment.NewLine
                    SingleSpecs(i) += " 总运动时间 = " + temp1 + " s" + System.Environment.NewLine
                    SingleSpecs(i) += " 总停留时间 = " + temp8 + " s" + System.Environment.NewLine
                    ' Only a space is appended, with no line break. As a result, DDR profiles list
                    ' no inclination in SingleSpecs, and the friction line starts with two spaces.
                    SingleSpecs(i) += " "
                    SingleSpecs(i) += " 摩擦力 = " + temp10 + " Nm" + System.Environment.NewLine
                    ' The opposing force line is the last line of each DDR profile's entry and,
                    ' like the others, ends with a line break.
                    SingleSpecs(i) += " 反作用力 = " + OpposingSingle + " Nm" + System.Environment.NewLine
                Next

            End If
        Else 'Chinese version
            ' This branch runs when the toolbar button shows any text other than "English
            ' Version". Report text is the same as in the branch above, but overallSpecs and
            ' SingleSpecs use English labels here.
            If MotorTypeAll_ComboBox.Text <> "VOICE" And MotorTypeAll_ComboBox.Text <> "DDR" Then
                ' This block's Report text is identical, character for character, to the
                ' English-version linear block. Keeping the two outputs alike means editing both
                ' copies.
                Report += " Overall Profile" + System.Environment.NewLine + "==============" + System.Environment.NewLine + System.Environment.NewLine
                Report += " peak force = " + PayloadSingleMotor + " N" + System.Environment.NewLine
                Report += " continuous force = " + Ctorquesingle + " N" + System.Environment.NewLine
                Report += " Max acceleration = " + accsingle + " m/s^2" + System.Environment.NewLine
                Report += " Max velocity = " + velsingle + " m/s" + System.Environment.NewLine
                Report += " total distance = " + disSingle + " m" + System.Environment.NewLine
                Report += " total time = " + tTimeSingle + " s" + System.Environment.NewLine
                Report += " total moving time = " + (CDbl(tTimeSingle) - CDbl(dwelltimeSingle)).ToString("0.00") + " s" + System.Environment.NewLine
                Report += " total dwell time = " + dwelltimeSingle + " s" + System.Environment.NewLine
                Report += "==================================================" + System.Environment.NewLine + System.Environment.NewLine
                ' overallSpecs switches to English labels here and shortens some of them, such as
                ' "Max Acc".
                overallSpecs += " Peak Force = " + PayloadSingleMotor + " N" + System.Environment.NewLine
                ' "RMS Force" here labels the same Ctorquesingle value that Report shows as
                ' continuous force.
                overallSpecs += " RMS Force = " + Ctorquesingle + " N" + System.Environment.NewLine
                overallSpecs += " Max Acc = " + accsingle + " m/s^2" + System.Environment.NewLine
                overallSpecs += " Max Velocity = " + velsingle + " m/s" + System.Environment.NewLine
                overallSpecs += " Total Distance = " + disSingle + " m" + System.Environment.NewLine
                overallSpecs += " Total Time = " + tTimeSingle + " s" + System.Environment.NewLine
                overallSpecs += " Total Moving Time = " + (CDbl(tTimeSingle) - CDbl(dwelltimeSingle)).ToString("0.00") + " s" + System.Environment.NewLine
                overallSpecs += " Total Dwell Time = " + dwelltimeSingle + " s" + System.Environment.NewLine
                Report += "Other Description :" + System.Environment.NewLine + "==============" + System.Environment.NewLine + DescApplication_TextBox.Text + System.Environment.NewLine + System.Environment.NewLine
                Report += "==================================================" + System.Environment.NewLine + System.Environment.NewLine

                ' This branch sets OtherDescriptions from the box exactly as the other branch
                ' does, overwriting whatever the caller passed in.
                OtherDescriptions = DescApplication_TextBox.Text

                ReDim SingleSpecs(saveInfoArr.Count)
                For i = 0 To saveInfoLength
                    calcSingle(head(i), temp1, temp2, temp3, temp4, temp5, temp6, temp7, temp8, temp9, temp10, ctime, cdist, maxvel, powerSupplysingle, inclinesingle, OpposingSingle)
                    Report += " Profile = " + (i + 1).ToString & System.Environment.NewLine + "==============" + System.Environment.NewLine + System.Environment.NewLine

                    ' The per-profile Report lines repeat the English-version linear block
                    ' unchanged.
                    Report += " Peak Force = " + ctime + " N" + System.Environment.NewLine
                    Report += " Continuous Force = " + cdist + " N" + System.Environment.NewLine
                    Report += " Payload = " + temp9 + " kg" + System.Environment.NewLine
                    Report += " Acceleration = " + temp4 + " m/s^2" + System.Environment.NewLine
                    Report += " Max Velocity = " + temp3 + " m/s" + System.Environment.NewLine
                    Report += " Total Distance = " + temp2 + " m" + System.Environment.NewLine
                    Report += " Total Time = " + (CDbl(temp1) + CDbl(temp8)).ToString("0.00") + " s" + System.Environment.NewLine
                    Report += " Travel/Moving Time = " + temp1 + " s" + System.Environment.NewLine
                    Report += " Dwell Time = " + temp8 + " s" + System.Environment.NewLine
                    Report += " Inclination = " + inclinesingle + " degrees" + System.Environment.NewLine
                    Report += " Friction Force = " + temp10 + " N" + System.Environment.NewLine
                    Report += " Opposing Force = " + OpposingSingle + " N" + System.Environment.NewLine
                    Report += "==================================================" + System.Environment.NewLine + System.Environment.NewLine

                    ' SingleSpecs gets English labels in this branch, and several differ from
                    ' Report's: Workload for the value Report calls Payload, and Acc for
                    ' Acceleration.
                    SingleSpecs(i) += " Peak Force = " + ctime + " N" + System.Environment.NewLine
                    SingleSpecs(i) += " RMS Force = " + cdist + " N" + System.Environment.NewLine
                    SingleSpecs(i) += " Workload = " + temp9 + " kg" + System.Environment.NewLine
                    SingleSpecs(i) += " Acc = " + temp4 + " m/s^2" + System.Environment.NewLine
                    SingleSpecs(i) += " Max velocity = " + temp3 + " m/s" + System.Environment.NewLine
                    SingleSpecs(i) += " Total Distance = " + temp2 + " m" + System.Environment.NewLine
                    SingleSpecs(i) += " Total Time = " + (CDbl(temp1) + CDbl(temp8)).ToString("0.00") + " s" + System.Environment.NewLine
                    SingleSpecs(i) += " Total Moving Time = " + temp1 + " s" + System.Environment.NewLine
                    SingleSpecs(i) += " Total Dwell Time = " + temp8 + " s" + System.Environment.NewLine
                    ' Here the inclination value is followed by a degree sign, while the VOICE
                    ' branch below writes 度 after the same value.
                    SingleSpecs(i) += " Incination = " + inclinesingle + " °" + System.Environment.NewLine
                    SingleSpecs(i) += " Friction Force = " + temp10 + " N" + System.Environment.NewLine
                    ' "Inactive Force" labels the same OpposingSingle value that Report calls
                    ' "Opposing Force".
                    SingleSpecs(i) += " Inactive Force = " + OpposingSingle + " N" + System.Environment.NewLine


                Next

            ElseIf MotorTypeAll_ComboBox.Text = "VOICE" Then
                ' The VOICE overall block here produces the same Report text as the
                ' English-version VOICE branch, stroke line included.
                Report += " Overall Profile" + System.Environment.NewLine + "==============" + System.Environment.NewLine + System.Environment.NewLine
                Report += " Peak Force = " + PayloadSingleMotor + " N" + System.Environment.NewLine
                Report += " Continuous Force = " + Ctorquesingle + " N" + System.Environment.NewLine
                Report += " Max Acceleration = " + accsingle + " m/s^2" + System.Environment.NewLine
                Report += " Max Velocity = " + velsingle + " m/s" + System.Environment.NewLine
                Report += " Total Distance = " + disSingle + " m" + System.Environment.NewLine
                Report += " Total Time = " + tTimeSingle + " s" + System.Environment.NewLine
                Report += " Total Travel/Moving Time = " + (CDbl(tTimeSingle) - CDbl(dwelltimeSingle)).ToString("0.00") + " s" + System.Environment.NewLine
                Report += " Total Dwell Time = " + dwelltimeSingle + " s" + System.Environment.NewLine
                Report += " Stroke = " + StrokeAll_TextBox.Text + " mm" + System.Environment.NewLine

                Report += "==================================================" + System.Environment.NewLine + System.Environment.NewLine

                ' overallSpecs uses the same English labels as the linear block of this branch,
                ' plus the stroke line.
                overallSpecs += " Peak Force = " + PayloadSingleMotor + " N" + System.Environment.NewLine
                overallSpecs += " RMS Force = " + Ctorquesingle + " N" + System.Environment.NewLine
                overallSpecs += " Max Acc = " + accsingle + " m/s^2" + System.Environment.NewLine
                overallSpecs += " Max Velocity = " + velsingle + " m/s" + System.Environment.NewLine
                overallSpecs += " Total Distance = " + disSingle + " m" + System.Environment.NewLine
                overallSpecs += " Total Time = " + tTimeSingle + " s" + System.Environment.NewLine
                overallSpecs += " Total Moving Time = " + (CDbl(tTimeSingle) - CDbl(dwelltimeSingle)).ToString("0.00") + " s" + System.Environment.NewLine
                overallSpecs += " Total Dwell Time = " + dwelltimeSingle + " s" + System.Environment.NewLine
                ' Stroke comes from the text box unchanged, so whatever the user typed, including
                ' an empty box, appears before " mm".
                overallSpecs += " Stroke = " + StrokeAll_TextBox.Text + " mm" + System.Environment.NewLine
                Report += "Other Description :" + System.Environment.NewLine + "==============" + System.Environment.NewLine + DescApplication_TextBox.Text + System.Environment.NewLine + System.Environment.NewLine
                Report += "==================================================" + System.Environment.NewLine + System.Environment.NewLine

                OtherDescriptions = DescApplication_TextBox.Text

                ReDim SingleSpecs(saveInfoArr.Count)
                For i = 0 To saveInfoLength
                    calcSingle(head(i), temp1, temp2, temp3, temp4, temp5, temp6, temp7, temp8, temp9, temp10, ctime, cdist, maxvel, powerSupplysingle, inclinesingle, OpposingSingle)
                    Report += " Profile = " + (i + 1).ToString & System.Environment.NewLine + "==============" + System.Environment.NewLine + System.Environment.NewLine

                    ' The Report lines for VOICE profiles repeat the linear layout unchanged.
                    Report += " Peak Force = " + ctime + " N" + System.Environment.NewLine
                    Report += " Continuous Force = " + cdist + " N" + System.Environment.NewLine
                    Report += " Payload = " + temp9 + " kg" + System.Environment.NewLine
                    Report += " Acceleration = " + temp4 + " m/s^2" + System.Environment.NewLine
                    Report += " Max Velocity = " + temp3 + " m/s" + System.Environment.NewLine
                    Report += " Total Distance = " + temp2 + " m" + System.Environment.NewLine
                    Report += " Total Time = " + (CDbl(temp1) + CDbl(temp8)).ToString("0.00") + " s" + System.Environment.NewLine
                    Report += " Travel/Moving Time = " + temp1 + " s" + System.Environment.NewLine
                    Report += " Dwell Time = " + temp8 + " s" + System.Environment.NewLine
                    Report += " Inclination = " + inclinesingle + " degrees" + System.Environment.NewLine
                    Report += " Friction Force = " + temp10 + " N" + System.Environment.NewLine
                    Report += " Opposing Force = " + OpposingSingle + " N" + System.Environment.NewLine
                    Report += "==================================================" + System.Environment.NewLine + System.Environment.NewLine

                    ' The SingleSpecs labels for VOICE profiles follow the linear block of this
                    ' branch.
                    SingleSpecs(i) += " Peak Force = " + ctime + " N" + System.Environment.NewLine
                    SingleSpecs(i) += " RMS Force = " + cdist + " N" + System.Environment.NewLine
                    SingleSpecs(i) += " Workload = " + temp9 + " kg" + System.Environment.NewLine
                    SingleSpecs(i) += " Acc = " + temp4 + " m/s^2" + System.Environment.NewLine
                    SingleSpecs(i) += " Max Velocity = " + temp3 + " m/s" + System.Environment.NewLine
                    SingleSpecs(i) += " Total Distance = " + temp2 + " m" + System.Environment.NewLine
                    SingleSpecs(i) += " Total Time = " + (CDbl(temp1) + CDbl(temp8)).ToString("0.00") + " s" + System.Environment.NewLine
                    SingleSpecs(i) += " Total Moving Time = " + temp1 + " s" + System.Environment.NewLine
                    SingleSpecs(i) += " Total Dwell Time  = " + temp8 + " s" + System.Environment.NewLine
                    SingleSpecs(i) += " Incination = " + inclinesingle + " 度" + System.Environment.NewLine
                    SingleSpecs(i) += " Friction Force = " + temp10 + " N" + System.Environment.NewLine
                    SingleSpecs(i) += " Inactive Force = " + OpposingSingle + " N" + System.Environment.NewLine
                Next

            ElseIf MotorTypeAll_ComboBox.Text = "DDR" Then
                ' The DDR overall Report matches the English-version DDR block line for line.
                Report += " Overall Profile" + System.Environment.NewLine + "==============" + System.Environment.NewLine + System.Environment.NewLine
                Report += " peak torque = " + PayloadSingleMotor + " Nm" + System.Environment.NewLine
                Report += " Continuous Torque = " + Ctorquesingle + " Nm" + System.Environment.NewLine
                Report += " Max Acceleration = " + accsingle + " rad/s^2" + System.Environment.NewLine
                Report += " Max Velocity = " + velsingle + " rad/s" + System.Environment.NewLine
                Report += " Total Distance = " + disSingle + " rad" + System.Environment.NewLine
                Report += " Total Time = " + tTimeSingle + " s" + System.Environment.NewLine
                Report += " Total Travel/Moving Time = " + (CDbl(tTimeSingle) - CDbl(dwelltimeSingle)).ToString("0.00") + " s" + System.Environment.NewLine
                Report += " Total Dwell Time = " + dwelltimeSingle + " s" + System.Environment.NewLine

                Report += "==================================================" + System.Environment.NewLine + System.Environment.NewLine
                ' Peak Torque and RMS Torque label the same calcAll values that Report calls peak
                ' torque and Continuous Torque.
                overallSpecs += " Peak Torque = " + PayloadSingleMotor + " Nm" + System.Environment.NewLine
                overallSpecs += " RMS Torque = " + Ctorquesingle + " Nm" + System.Environment.NewLine
                overallSpecs += " Max Acc = " + accsingle + " rad/s^2" + System.Environment.NewLine
                overallSpecs += " Max Velocity = " + velsingle + " rad/s" + System.Environment.NewLine
                overallSpecs += " Total Distance = " + disSingle + " rad" + System.Environment.NewLine
                overallSpecs += " Total Time = " + tTimeSingle + " s" + System.Environment.NewLine
                ' This label reads "Total Travel/Moving Time", where the linear and VOICE
                ' overallSpecs of this branch say "Total Moving Time".
                overallSpecs += " Total Travel/Moving Time = " + (CDbl(tTimeSingle) - CDbl(dwelltimeSingle)).ToString("0.00") + " s" + System.Environment.NewLine
                overallSpecs += " Total Dwell Time = " + dwelltimeSingle + " s" + System.Environment.NewLine
                Report += "Other Description :" + System.Environment.NewLine + "==============" + System.Environment.NewLine + DescApplication_TextBox.Text + System.Environment.NewLine + System.Environment.NewLine
                Report += "==================================================" + System.Environment.NewLine + System.Environment.NewLine

                OtherDescriptions = DescApplication_TextBox.Text

                ReDim SingleSpecs(saveInfoArr.Count)
                For i = 0 To saveInfoLength
                    calcSingle(head(i), temp1, temp2, temp3, temp4, temp5, temp6, temp7, temp8, temp9, temp10, ctime, cdist, maxvel, powerSupplysingle, inclinesingle, OpposingSingle)
                    Report += " Profile = " + (i + 1).ToString & System.Environment.NewLine + "==============" + System.Environment.NewLine + System.Environment.NewLine
                    Report += " Peak Torque = " + ctime + " Nm" + System.Environment.NewLine
                    ' cdist is labelled RMS Torque in this per-profile Report. The English-version
                    ' DDR block labels the same value Continuous Force.
                    Report += " RMS Torque = " + cdist + " Nm" + System.Environment.NewLine
                    Report += " Payload = " + temp9 + " kgm^2" + System.Environment.NewLine
                    Report += " Acceleration = " + temp4 + " rad/s^2" + System.Environment.NewLine
                    Report += " Max Velocity = " + temp3 + " rad/s" + System.Environment.NewLine
                    Report += " Total Distance = " + temp2 + " rad" + System.Environment.NewLine
                    Report += " Total Time = " + (CDbl(temp1) + CDbl(temp8)).ToString("0.00") + " s" + System.Environment.NewLine
                    Report += " Travel/Moving Time = " + temp1 + " s" + System.Environment.NewLine
                    Report += " Dwell Time = " + temp8 + " s" + System.Environment.NewLine
                    Report += " Inclination = " + inclinesingle + " degrees" + System.Environment.NewLine
                    ' The friction and opposing forces keep the word Force with Nm, as in the
                    ' other DDR block.
                    Report += " Friction Force = " + temp10 + " Nm" + System.Environment.NewLine
                    Report += " Opposing Force = " + OpposingSingle + " Nm" + System.Environment.NewLine
                    Report += "==================================================" + System.Environment.NewLine + System.Environment.NewLine

                    ' In this branch the DDR SingleSpecs labels repeat the Report labels above,
                    ' such as Payload and Acceleration. The linear and VOICE blocks of this branch
                    ' shorten them to Workload and Acc.
                    SingleSpecs(i) += " Peak Torque = " + ctime + " Nm" + System.Environment.NewLine
                    SingleSpecs(i) += " RMS Torque  = " + cdist + " Nm" + System.Environment.NewLine
                    SingleSpecs(i) += " Payload = " + temp9 + " kgm^2" + System.Environment.NewLine
                    SingleSpecs(i) += " Acceleration = " + temp4 + " rad/s^2" + System.Environment.NewLine
                    SingleSpecs(i) += " Max Velocity = " + temp3 + " rad/s" + System.Environment.NewLine
                    SingleSpecs(i) += " Total Distance = " + temp2 + " rad" + System.Environment.NewLine
                    SingleSpecs(i) += " Total Time = " + (CDbl(temp1) + CDbl(temp8)).ToString("0.00") + " s" + System.Environment.NewLine
                    SingleSpecs(i) += " Travel/Moving Time = " + temp1 + " s" + System.Environment.NewLine
                    SingleSpecs(i) += " Dwell Time = " + temp8 + " s" + System.Environment.NewLine
                    ' As in the English-report DDR branch, only a space is appended, so no
                    ' inclination line is written and the friction line starts with two spaces.
                    SingleSpecs(i) += " "
                    SingleSpecs(i) += " Friction Force = " + temp10 + " Nm" + System.Environment.NewLine
                    ' After this loop the method returns, and Report, overallSpecs,
                    ' OtherDescriptions, SingleSpecs and head reach the caller only through their
                    ' ByRef arguments. An argument the caller omits is bound to a temporary
                    ' holding its default, so that part of the output is discarded.
                    SingleSpecs(i) += " Opposing Force = " + OpposingSingle + " Nm" + System.Environment.NewLine
                Next
            End If
        End If

    End Sub

End Class
