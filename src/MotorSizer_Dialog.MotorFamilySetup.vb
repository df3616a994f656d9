Imports System.Math
Imports ZedGraph
Imports System.Drawing.Imaging

Partial Public Class MotorSizer_Dialog
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Rebuilds the form for the family in Motor_Type_ComboBox. It clears the inputs, switches
    ''' captions and units between linear (m, N, kg) and rotary (rad, Nm, kgm^2) quantities, reloads
    ''' ComboBox1 from that family's list file and resets both safety factor boxes to 20%. Text that
    ''' matches no branch changes no captions and clears no inputs, but still loads
    ''' Combolist_ALL.txt and sets the safety factors.
    ''' </summary>
    Private Sub ComboBox_initialization()

        ' Cleared first so that a family change replaces the model list instead of appending to
        ' it. If the list file is missing, the box stays empty.
        ComboBox1.Items.Clear()

        ' ComboFilePath stays unassigned through the whole branch chain. It is built once, after
        ' the chain, from whichever ComboFileName the matching branch left, so adding a family
        ' only needs a branch that sets ComboFileName.
        Dim ComboFilePath As String
        ' Used by the ALL branch and also by any Motor_Type_ComboBox text that no branch below
        ' matches.
        Dim ComboFileName As String = "Combolist_ALL.txt"

        ' Each branch compares the text with plain string equality against fixed codes, and ElseIf
        ' stops at the first match. Each code appears in exactly one condition, so the order of
        ' the branches does not change which one runs.
        If Motor_Type_ComboBox.Text = "ALL" Then


            ' Each of the five family branches calls Clear_Text_Box once. Here it runs before
            ' Label13 is captioned, while the IRONLESS, IRON and VOICE branches caption Label13
            ' first and call it afterwards.
            Clear_Text_Box()
            ' The button shows the language it switches to, so "English Version" means the UI is
            ' currently Chinese and the Chinese captions are chosen. The same test decides every
            ' caption in this method.
            If LanguageToolStripBtn.Text = "English Version" Then
                ' The English caption here ends in the same full-width colon as the Chinese one,
                ' while most English captions set below have no colon.
                Label13.Text = "运动距离："
            Else
                Label13.Text = "Travel Distance："
            End If
            ' ComboFileName already holds this value from its declaration. Removing either
            ' assignment would leave the loaded list unchanged for ALL.
            ComboFileName = "Combolist_ALL.txt"

            ' The A coil fields are hidden and also disabled. Only the VOICE branch shows and
            ' re-enables them.
            CoilWeightA_Label.Visible = False
            CoilLengthA_Label.Visible = False
            CoilWeightAUnit_Label.Visible = False
            CoilLengthAUnit_Label.Visible = False
            CoilWeightA.Visible = False
            CoilWeightA.Enabled = False
            CoilLengthA.Visible = False
            CoilLengthA.Enabled = False
            ' These B-side controls are shown explicitly because the DDR branch hides CoilLengthB,
            ' its caption and Label70. Without these lines, a switch from DDR back to ALL would
            ' leave the coil length field off screen.
            CoilWeightB_Label.Visible = True
            CoilLengthB_Label.Visible = True
            CoilLengthB.Visible = True
            CoilWeightBUnit_Label.Visible = True
            Label70.Visible = True
            CoilLengthB.Visible = True
            If LanguageToolStripBtn.Text = "English Version" Then
                CoilWeightB_Label.Text = "线圈重量:"
            Else
                CoilWeightB_Label.Text = "Coil Weight"
            End If
            If LanguageToolStripBtn.Text = "English Version" Then
                CoilLengthB_Label.Text = "线圈长度:"
            Else
                CoilLengthB_Label.Text = "Coil Length"
            End If
            ' The unit is reset to kg because VOICE changes it to mm and DDR to kgm^2. A label
            ' that no branch resets keeps whatever text the previous family gave it.
            CoilWeightBUnit_Label.Text = "kg"
            ' The stroke controls are hidden again so that a switch from VOICE, the one branch
            ' that shows them, does not leave them on screen for a family that has no stroke.
            Stroke_Label.Visible = False
            Stroke_TextBox.Visible = False
            CalStroke_TextBox.Visible = False
            StrokeUnit_Label.Visible = False
            CoilWeightB.Visible = True

            ' The *All controls repeat the settings made for their plain counterparts above. Keep
            ' both sets in step when either one changes.
            CoilWeightAAll_Label.Visible = False
            CoilLengthAAll_Label.Visible = False
            CoilWeightAUnitAll_Label.Visible = False
            CoilLengthAUnitAll_Label.Visible = False
            CoilWeightAAll.Visible = False
            CoilWeightAAll.Enabled = False
            CoilLengthAAll.Visible = False
            CoilLengthAAll.Enabled = False
            If LanguageToolStripBtn.Text = "English Version" Then
                CoilWeightBAll_Label.Text = "线圈重量："
            Else
                CoilWeightBAll_Label.Text = "Coil Weight"
            End If
            If LanguageToolStripBtn.Text = "English Version" Then
                CoilLengthBAll_Label.Text = "线圈长度："
            Else
                CoilLengthBAll_Label.Text = "Coil Length"
            End If
            ' This resets the *All weight unit from mm or kgm^2, in the same way as the plain unit
            ' label above.
            CoilWeightBUnitAll_Label.Text = "kg"
            ' This group sets three stroke controls, where the plain group above sets four. No
            ' *All counterpart of CalStroke_TextBox is touched anywhere in this method.
            StrokeAll_Label.Visible = False
            StrokeAll_TextBox.Visible = False
            StrokeUnitAll_Label.Visible = False
            ' Label109, Label30 and Label18 are set again further down in this branch. Those later
            ' captions, such as "Moving Mass" instead of "Mass Inertia", are the ones left on
            ' screen.
            If LanguageToolStripBtn.Text = "English Version" Then
                Label45.Text = "持续推力："
                Label46.Text = "峰值推力："
                Label47.Text = "电机常数："
                Label48.Text = "推力常数："
                Label49.Text = "反电动势常数："
                Label109.Text = "反 作 用力："
                Label30.Text = "摩擦力："
                Label18.Text = "负载惯性矩："
            Else
                Label45.Text = "RMS Force"
                Label46.Text = "Peak Force"
                Label47.Text = "Motor Constant"
                Label48.Text = "Force Constant"
                Label49.Text = "Back EMF Constant"
                Label109.Text = "Reactive Force"
                Label30.Text = "Friction Force"
                Label18.Text = "Mass Inertia"
            End If
            ' The first of two identical caption blocks for Label89, Label90 and Label136 to
            ' Label140 in this branch. Both blocks write the same text, so a caption edit must go
            ' into both copies or the second one overwrites the first.
            If LanguageToolStripBtn.Text = "English Version" Then
                Label89.Text = "持续推力："
                Label90.Text = "峰值推力："
                Label140.Text = "持续推力："
                Label139.Text = "峰值推力："
                Label138.Text = "电机常数："
                Label137.Text = "推力常数："
                Label136.Text = "反电动势常数："
            Else
                Label89.Text = "RMS Force"
                Label90.Text = "Peak Force"
                Label140.Text = "RMS Force"
                Label139.Text = "Peak Force"
                Label138.Text = "Motor Constant"
                Label137.Text = "Force Constant"
                Label136.Text = "Back EMF Constant"
            End If
            ' Linear units. The DDR branch replaces each of these labels with a rotary unit, so a
            ' label added here needs a rotary value there too.
            Label17.Text = "kg"
            ' Label6 shows acceleration as m/s/s while Label210 shows it as m/s^2. The DDR branch
            ' keeps the same split with rad/s/s and rad/s^2.
            Label6.Text = "m/s/s"
            Label5.Text = "m"
            Label3.Text = "m/s"
            Label28.Text = "N"
            Label110.Text = "N"

            Label199.Text = "N"
            Label200.Text = "N"
            Label25.Text = "N"
            Label59.Text = "N"
            ' Label60 and Label128 get force per square root of watt, Label61 force per RMS amp
            ' and Label62 volts per metre per second. DDR swaps each of these for the matching Nm
            ' or rad/s form.
            Label60.Text = "N/ SqRt(W)"
            Label61.Text = "N/Arms"
            Label62.Text = "V/(m/s)"
            Label178.Text = "N"
            Label179.Text = "N"
            Label180.Text = "m"
            Label182.Text = "m/s"
            Label210.Text = "m/s^2"
            Label185.Text = "N"
            Label111.Text = "N"
            Label129.Text = "N"
            Label128.Text = "N/ SqRt(W)"
            ' Here "N/A" is a unit, newtons per amp, not an absent value. The DDR branch sets the
            ' same label to Nm/A.
            Label127.Text = "N/A"
            Label126.Text = "V/(m/s)"
            If LanguageToolStripBtn.Text = "English Version" Then
                Label109.Text = "反 作 用力："
                Label30.Text = "阻    力："
                Label18.Text = "移动质量："
                Label88.Text = "持续推力："
                Label87.Text = "峰值推力："
            Else
                Label109.Text = "Reactive Force"
                Label30.Text = "Friction Force"
                Label18.Text = "Moving Mass"
                Label88.Text = "RMS Force"
                Label87.Text = "Peak Force"
            End If
            ' This repeats the block above with the same captions, so after this branch runs these
            ' seven labels show the same text whichever copy is edited last. Keep the two copies
            ' identical.
            If LanguageToolStripBtn.Text = "English Version" Then
                Label89.Text = "持续推力："
                Label90.Text = "峰值推力："
                Label140.Text = "持续推力："
                Label139.Text = "峰值推力："
                Label138.Text = "电机常数："
                Label137.Text = "推力常数："
                Label136.Text = "反电动势常数："
            Else
                Label89.Text = "RMS Force"
                Label90.Text = "Peak Force"
                Label140.Text = "RMS Force"
                Label139.Text = "Peak Force"
                Label138.Text = "Motor Constant"
                Label137.Text = "Force Constant"
                Label136.Text = "Back EMF Constant"
            End If
            ' CoilLengthBAll, its caption and Label114 are hidden only by the DDR branch. Showing
            ' them here restores the coil length row after a switch from DDR to ALL.
            CoilLengthBAll_Label.Visible = True
            CoilLengthBAll.Visible = True
            Label114.Visible = True

        ElseIf Motor_Type_ComboBox.Text = "AUM" Or Motor_Type_ComboBox.Text = "AHM" Or Motor_Type_ComboBox.Text = "AWM" Or Motor_Type_ComboBox.Text = "IRONLESS" Then

            ' In this branch Label13 is captioned before Clear_Text_Box runs, the reverse of the
            ' ALL branch's order.
            If LanguageToolStripBtn.Text = "English Version" Then
                Label13.Text = "运动距离："
            Else
                Label13.Text = "Travel Distance："
            End If
            Clear_Text_Box()
            ' AUM, AHM, AWM and IRONLESS all load this one list. Each code must match the
            ' Motor_Type_ComboBox text exactly to reach this branch, or the ALL list is loaded
            ' instead.
            ComboFileName = "Combolist_IRONLESS.txt"
            ' Label45 to Label49 are captioned once here. Label109, Label30 and Label18 get only
            ' the "Moving Mass" set of captions further down, never the "Mass Inertia" set that
            ' the ALL branch writes first.
            If LanguageToolStripBtn.Text = "English Version" Then
                Label45.Text = "持续推力："
                Label46.Text = "峰值推力："
                Label47.Text = "电机常数："
                Label48.Text = "推力常数："
                Label49.Text = "反电动势常数："
            Else
                Label45.Text = "RMS Force"
                Label46.Text = "Peak Force"
                Label47.Text = "Motor Constant"
                Label48.Text = "Force Constant"
                Label49.Text = "Back EMF Constant"
            End If
            ' The visibility and enabled settings from here through the stroke group match what
            ' the ALL branch sets for the same controls. A change to one family's layout usually
            ' has to be copied into each linear branch.
            CoilWeightA_Label.Visible = False
            CoilLengthA_Label.Visible = False
            CoilWeightAUnit_Label.Visible = False
            CoilLengthAUnit_Label.Visible = False
            CoilWeightA.Visible = False
            CoilWeightA.Enabled = False
            CoilLengthA.Visible = False
            CoilLengthA.Enabled = False
            CoilWeightB_Label.Visible = True
            CoilLengthB_Label.Visible = True
            CoilLengthB.Visible = True
            CoilWeightBUnit_Label.Visible = True
            Label70.Visible = True
            CoilLengthB.Visible = True
            If LanguageToolStripBtn.Text = "English Version" Then
                CoilWeightB_Label.Text = "线圈重量："
            Else
                CoilWeightB_Label.Text = "Coil Weight"
            End If
            If LanguageToolStripBtn.Text = "English Version" Then
                CoilLengthB_Label.Text = "线圈长度："
            Else
                CoilLengthB_Label.Text = "Coil Length"
            End If
            ' The kg reset undoes the mm set by VOICE and the kgm^2 set by DDR, just as in the ALL
            ' branch.
            CoilWeightBUnit_Label.Text = "kg"

            Stroke_Label.Visible = False
            Stroke_TextBox.Visible = False
            CalStroke_TextBox.Visible = False
            StrokeUnit_Label.Visible = False
            CoilWeightB.Visible = True

            CoilWeightAAll_Label.Visible = False
            CoilLengthAAll_Label.Visible = False
            CoilWeightAUnitAll_Label.Visible = False
            CoilLengthAUnitAll_Label.Visible = False
            CoilWeightAAll.Visible = False
            CoilWeightAAll.Enabled = False
            CoilLengthAAll.Visible = False
            CoilLengthAAll.Enabled = False
            If LanguageToolStripBtn.Text = "English Version" Then
                CoilWeightBAll_Label.Text = "线圈重量："
            Else
                CoilWeightBAll_Label.Text = "Coil Weight"
            End If
            If LanguageToolStripBtn.Text = "English Version" Then
                CoilLengthBAll_Label.Text = "线圈长度："
            Else
                CoilLengthBAll_Label.Text = "Coil Length"
            End If
            CoilWeightBUnitAll_Label.Text = "kg"
            StrokeAll_Label.Visible = False
            StrokeAll_TextBox.Visible = False
            StrokeUnitAll_Label.Visible = False

            ' These are the same linear units as in the ALL branch. Changing a unit means editing
            ' all four linear branches and giving DDR its rotary counterpart.
            Label17.Text = "kg"
            Label6.Text = "m/s/s"
            Label5.Text = "m"
            Label3.Text = "m/s"
            Label28.Text = "N"
            Label110.Text = "N"

            Label199.Text = "N"
            Label200.Text = "N"
            Label25.Text = "N"
            Label59.Text = "N"
            Label60.Text = "N/ SqRt(W)"
            Label61.Text = "N/Arms"
            Label62.Text = "V/(m/s)"
            Label178.Text = "N"
            Label179.Text = "N"
            Label180.Text = "m"
            Label182.Text = "m/s"
            Label210.Text = "m/s^2"
            Label185.Text = "N"
            Label111.Text = "N"
            Label129.Text = "N"
            Label128.Text = "N/ SqRt(W)"
            Label127.Text = "N/A"
            Label126.Text = "V/(m/s)"
            If LanguageToolStripBtn.Text = "English Version" Then
                Label109.Text = "反 作 用力："
                Label30.Text = "阻    力："
                Label18.Text = "移动质量："
                Label88.Text = "持续推力："
                Label87.Text = "峰值推力："
            Else
                Label109.Text = "Reactive Force"
                Label30.Text = "Friction Force"
                Label18.Text = "Moving Mass"
                Label88.Text = "RMS Force"
                Label87.Text = "Peak Force"
            End If
            If LanguageToolStripBtn.Text = "English Version" Then
                Label89.Text = "持续推力："
                Label90.Text = "峰值推力："
                Label140.Text = "持续推力："
                Label139.Text = "峰值推力："
                Label138.Text = "电机常数："
                Label137.Text = "推力常数："
                Label136.Text = "反电动势常数："
            Else
                Label89.Text = "RMS Force"
                Label90.Text = "Peak Force"
                Label140.Text = "RMS Force"
                Label139.Text = "Peak Force"
                Label138.Text = "Motor Constant"
                Label137.Text = "Force Constant"
                Label136.Text = "Back EMF Constant"
            End If
            ' This row is hidden only by DDR, so each linear branch shows it again. Leaving these
            ' lines out would keep the coil length row hidden after a switch from DDR.
            CoilLengthBAll_Label.Visible = True
            CoilLengthBAll.Visible = True
            Label114.Visible = True

        ElseIf Motor_Type_ComboBox.Text = "ACM" Or Motor_Type_ComboBox.Text = "AKM" Or Motor_Type_ComboBox.Text = "AJM" Or Motor_Type_ComboBox.Text = "AQM" Or Motor_Type_ComboBox.Text = "IRON" Then

            ' Apart from the list file name, this branch sets the same controls to the same values
            ' as the IRONLESS branch above. The two groups of families look identical on screen,
            ' and only ComboBox1's contents differ.
            If LanguageToolStripBtn.Text = "English Version" Then
                Label13.Text = "运动距离："
            Else
                Label13.Text = "Travel Distance："
            End If
            ' Clear_Text_Box runs after Label13 is captioned, the same order as in the IRONLESS
            ' and VOICE branches.
            Clear_Text_Box()
            ' ACM, AKM, AJM, AQM and IRON all share this one list file.
            ComboFileName = "Combolist_IRON.txt"
            If LanguageToolStripBtn.Text = "English Version" Then
                Label45.Text = "持续推力："
                Label46.Text = "峰值推力："
                Label47.Text = "电机常数："
                Label48.Text = "推力常数："
                Label49.Text = "反电动势常数："
            Else
                Label45.Text = "RMS Force"
                Label46.Text = "Peak Force"
                Label47.Text = "Motor Constant"
                Label48.Text = "Force Constant"
                Label49.Text = "Back EMF Constant"
            End If

            ' The coil A fields are hidden and disabled as in every branch except VOICE, which
            ' undoes this after a switch.
            CoilWeightA_Label.Visible = False
            CoilLengthA_Label.Visible = False
            CoilWeightAUnit_Label.Visible = False
            CoilLengthAUnit_Label.Visible = False
            CoilWeightA.Visible = False
            CoilWeightA.Enabled = False
            CoilLengthA.Visible = False
            CoilLengthA.Enabled = False
            CoilWeightB_Label.Visible = True
            CoilLengthB_Label.Visible = True
            CoilLengthB.Visible = True
            CoilWeightBUnit_Label.Visible = True
            Label70.Visible = True
            CoilLengthB.Visible = True
            If LanguageToolStripBtn.Text = "English Version" Then
                CoilWeightB_Label.Text = "线圈重量："
            Else
                CoilWeightB_Label.Text = "Coil Weight"
            End If
            If LanguageToolStripBtn.Text = "English Version" Then
                CoilLengthB_Label.Text = "线圈长度："
            Else
                CoilLengthB_Label.Text = "Coil Length"
            End If
            CoilWeightBUnit_Label.Text = "kg"

            Stroke_Label.Visible = False
            Stroke_TextBox.Visible = False
            CalStroke_TextBox.Visible = False
            StrokeUnit_Label.Visible = False
            CoilWeightB.Visible = True

            CoilWeightAAll_Label.Visible = False
            CoilLengthAAll_Label.Visible = False
            CoilWeightAUnitAll_Label.Visible = False
            CoilLengthAUnitAll_Label.Visible = False
            CoilWeightAAll.Visible = False
            CoilWeightAAll.Enabled = False
            CoilLengthAAll.Visible = False
            CoilLengthAAll.Enabled = False
            If LanguageToolStripBtn.Text = "English Version" Then
                CoilWeightBAll_Label.Text = "线圈重量："
            Else
                CoilWeightBAll_Label.Text = "Coil Weight"
            End If
            If LanguageToolStripBtn.Text = "English Version" Then
                CoilLengthBAll_Label.Text = "线圈长度："
            Else
                CoilLengthBAll_Label.Text = "Coil Length"
            End If
            CoilWeightBUnitAll_Label.Text = "kg"
            StrokeAll_Label.Visible = False
            StrokeAll_TextBox.Visible = False
            StrokeUnitAll_Label.Visible = False

            ' These linear units repeat those of the ALL and IRONLESS branches value for value.
            Label17.Text = "kg"
            Label6.Text = "m/s/s"
            Label5.Text = "m"
            Label3.Text = "m/s"
            Label28.Text = "N"
            Label110.Text = "N"

            Label199.Text = "N"
            Label200.Text = "N"
            Label25.Text = "N"
            Label59.Text = "N"
            Label60.Text = "N/ SqRt(W)"
            Label61.Text = "N/Arms"
            Label62.Text = "V/(m/s)"
            Label178.Text = "N"
            Label179.Text = "N"
            Label180.Text = "m"
            Label182.Text = "m/s"
            Label210.Text = "m/s^2"
            Label185.Text = "N"
            Label111.Text = "N"
            Label129.Text = "N"
            Label128.Text = "N/ SqRt(W)"
            Label127.Text = "N/A"
            Label126.Text = "V/(m/s)"
            If LanguageToolStripBtn.Text = "English Version" Then
                Label109.Text = "反 作 用力："
                Label30.Text = "阻    力："
                Label18.Text = "移动质量："
                Label88.Text = "持续推力："
                Label87.Text = "峰值推力："
            Else
                Label109.Text = "Reactive Force"
                Label30.Text = "Friction Force"
                Label18.Text = "Moving Mass"
                Label88.Text = "RMS Force"
                Label87.Text = "Peak Force"
            End If
            If LanguageToolStripBtn.Text = "English Version" Then
                Label89.Text = "持续推力："
                Label90.Text = "峰值推力："
                Label140.Text = "持续推力："
                Label139.Text = "峰值推力："
                Label138.Text = "电机常数："
                Label137.Text = "推力常数："
                Label136.Text = "反电动势常数："
            Else
                Label89.Text = "RMS Force"
                Label90.Text = "Peak Force"
                Label140.Text = "RMS Force"
                Label139.Text = "Peak Force"
                Label138.Text = "Motor Constant"
                Label137.Text = "Force Constant"
                Label136.Text = "Back EMF Constant"
            End If
            ' These restore the coil length row that DDR hides, as in the other linear branches.
            CoilLengthBAll_Label.Visible = True
            CoilLengthBAll.Visible = True
            Label114.Visible = True

        ElseIf Motor_Type_ComboBox.Text = "VOICE" Then

            ' VOICE keeps the linear units and captions of the other linear families. It differs
            ' in showing the coil A fields and the stroke fields, and in repurposing the B fields.
            If LanguageToolStripBtn.Text = "English Version" Then
                Label13.Text = "运动距离："
            Else
                Label13.Text = "Travel Distance："
            End If
            Clear_Text_Box()
            ComboFileName = "Combolist_VOICE.txt"
            If LanguageToolStripBtn.Text = "English Version" Then
                Label45.Text = "持续推力："
                Label46.Text = "峰值推力："
                Label47.Text = "电机常数："
                Label48.Text = "推力常数："
                Label49.Text = "反电动势常数："
            Else
                Label45.Text = "RMS Force"
                Label46.Text = "Peak Force"
                Label47.Text = "Motor Constant"
                Label48.Text = "Force Constant"
                Label49.Text = "Back EMF Constant"
            End If
            ' VOICE is the only family that uses the A coil fields. CoilWeightA takes the coil
            ' weight and CoilLengthA the travel distance, and both are re-enabled after the other
            ' branches disabled them.
            If LanguageToolStripBtn.Text = "English Version" Then
                CoilWeightA_Label.Text = "线圈质量："
            Else
                CoilWeightA_Label.Text = "Coil Weight"
            End If
            ' The caption text is set before the label is made visible. Either order gives the
            ' same result, because both happen before the form repaints.
            CoilWeightA_Label.Visible = True
            CoilWeightA.Visible = True
            CoilWeightAUnit_Label.Visible = True
            CoilWeightA.Enabled = True
            If LanguageToolStripBtn.Text = "English Version" Then
                CoilLengthA_Label.Text = "行程："
            Else
                CoilLengthA_Label.Text = "Travel Distance"
            End If
            ' The unit labels of both A fields are shown together with their captions and boxes,
            ' so the whole row appears at once.
            CoilLengthAUnit_Label.Visible = True
            CoilLengthA_Label.Visible = True
            CoilLengthA.Visible = True
            CoilLengthA.Enabled = True
            CoilLengthB.Visible = True
            CoilWeightBUnit_Label.Visible = True
            ' Label70 is shown again here because DDR hides it. VOICE keeps it visible alongside
            ' CoilLengthB, as the other linear branches do.
            Label70.Visible = True
            CoilLengthB.Visible = True
            ' Here the B fields are repurposed: CoilLengthB holds the mid-travel dimension and
            ' CoilWeightB the voice size, with its unit changed from kg to mm.
            If LanguageToolStripBtn.Text = "English Version" Then
                CoilLengthB_Label.Text = "中行程尺寸："
            Else
                CoilLengthB_Label.Text = "Mid Travel Distance"
            End If
            If LanguageToolStripBtn.Text = "English Version" Then
                CoilWeightB_Label.Text = "音圈尺寸："
            Else
                CoilWeightB_Label.Text = "Voice Size"
            End If
            ' CoilWeightB_Label is shown explicitly because the caption change above does not
            ' affect visibility, and DDR leaves this label visible while hiding the length
            ' caption.
            CoilWeightB_Label.Visible = True
            CoilWeightBUnit_Label.Text = "mm"
            CoilLengthB_Label.Visible = True
            ' The stroke fields are visible only for VOICE. Every other branch hides them.
            Stroke_Label.Visible = True
            Stroke_TextBox.Visible = True
            CalStroke_TextBox.Visible = True
            StrokeUnit_Label.Visible = True
            CoilWeightB.Visible = True

            ' The *All block below repeats, for the *All controls, every caption, visibility and
            ' enabled setting made just above. Keep the two halves in step.
            If LanguageToolStripBtn.Text = "English Version" Then
                CoilWeightAAll_Label.Text = "线圈质量："
            Else
                CoilWeightAAll_Label.Text = "Coil Weight"
            End If
            CoilWeightAAll_Label.Visible = True
            CoilWeightAAll.Visible = True
            CoilWeightAUnitAll_Label.Visible = True
            CoilWeightAAll.Enabled = True
            If LanguageToolStripBtn.Text = "English Version" Then
                CoilLengthAAll_Label.Text = "行程："
            Else
                CoilLengthAAll_Label.Text = "Travel Distance"
            End If
            CoilLengthAUnitAll_Label.Visible = True
            CoilLengthAAll_Label.Visible = True
            CoilLengthAAll.Visible = True
            CoilLengthAAll.Enabled = True
            If LanguageToolStripBtn.Text = "English Version" Then
                CoilLengthBAll_Label.Text = "中行程尺寸："
            Else
                CoilLengthBAll_Label.Text = "Mid Travel Distance"
            End If
            If LanguageToolStripBtn.Text = "English Version" Then
                CoilWeightBAll_Label.Text = "音圈尺寸："
            Else
                CoilWeightBAll_Label.Text = "Voice Size"
            End If
            CoilWeightBAll_Label.Visible = True
            ' The *All weight unit also becomes mm here, matching the plain unit label.
            CoilWeightBUnitAll_Label.Text = "mm"
            CoilLengthBAll_Label.Visible = True
            ' Only three *All stroke controls are shown, matching the three that the other
            ' branches hide.
            StrokeAll_Label.Visible = True
            StrokeAll_TextBox.Visible = True
            StrokeUnitAll_Label.Visible = True
            ' VOICE uses the same linear units as the other linear branches, including kg for
            ' Label17. Only the coil B unit labels read mm.
            Label17.Text = "kg"
            Label6.Text = "m/s/s"
            Label5.Text = "m"
            Label3.Text = "m/s"
            Label28.Text = "N"
            Label110.Text = "N"

            Label199.Text = "N"
            Label200.Text = "N"
            Label25.Text = "N"
            Label59.Text = "N"
            Label60.Text = "N/ SqRt(W)"
            Label61.Text = "N/Arms"
            Label62.Text = "V/(m/s)"
            Label178.Text = "N"
            Label179.Text = "N"
            Label180.Text = "m"
            Label182.Text = "m/s"
            Label210.Text = "m/s^2"
            Label185.Text = "N"
            Label111.Text = "N"
            Label129.Text = "N"
            Label128.Text = "N/ SqRt(W)"
            Label127.Text = "N/A"
            Label126.Text = "V/(m/s)"
            If LanguageToolStripBtn.Text = "English Version" Then
                Label109.Text = "反 作 用力："
                Label30.Text = "阻    力："
                Label18.Text = "移动质量："
                Label88.Text = "持续推力："
                Label87.Text = "峰值推力："
            Else
                Label109.Text = "Reactive Force"
                Label30.Text = "Friction Force"
                Label18.Text = "Moving Mass"
                Label88.Text = "RMS Force"
                Label87.Text = "Peak Force"
            End If
            If LanguageToolStripBtn.Text = "English Version" Then
                Label89.Text = "持续推力："
                Label90.Text = "峰值推力："
                Label140.Text = "持续推力："
                Label139.Text = "峰值推力："
                Label138.Text = "电机常数："
                Label137.Text = "推力常数："
                Label136.Text = "反电动势常数："
            Else
                Label89.Text = "RMS Force"
                Label90.Text = "Peak Force"
                Label140.Text = "RMS Force"
                Label139.Text = "Peak Force"
                Label138.Text = "Motor Constant"
                Label137.Text = "Force Constant"
                Label136.Text = "Back EMF Constant"
            End If
            ' This row is shown as in every linear branch, undoing the hiding done by DDR.
            CoilLengthBAll_Label.Visible = True
            CoilLengthBAll.Visible = True
            Label114.Visible = True

        ElseIf Motor_Type_ComboBox.Text = "DDR" Then

            ' DDR is the only rotary family. It has no coil length, so CoilLengthB, its caption
            ' and Label70 are hidden, and CoilWeightB is relabelled as rotary inertia in kgm^2.
            Clear_Text_Box()
            ' The DDR list is the only one whose entries lead the datasheet loader to convert the
            ' back-EMF value with the 30/PI factor, because that loader keys on the same "DDR"
            ' text.
            ComboFileName = "Combolist_DDR.txt"
            ' The coil A fields are hidden and disabled here just as in the non-VOICE linear
            ' branches, undoing VOICE's enabling after a switch.
            CoilWeightA_Label.Visible = False
            CoilLengthA_Label.Visible = False
            CoilWeightAUnit_Label.Visible = False
            CoilLengthAUnit_Label.Visible = False
            CoilWeightA.Visible = False
            CoilWeightA.Enabled = False
            CoilLengthA.Visible = False
            CoilLengthA.Enabled = False
            CoilWeightB.Visible = True
            ' CoilLengthB_Label gets a new caption although it is hidden a few lines below. The
            ' caption only matters if another part of the form shows the label again.
            If LanguageToolStripBtn.Text = "English Version" Then
                CoilWeightB_Label.Text = "转动惯量："
            Else
                CoilWeightB_Label.Text = "Rotary Inertia"
            End If
            If LanguageToolStripBtn.Text = "English Version" Then
                CoilLengthB_Label.Text = "电机尺寸："
            Else
                CoilLengthB_Label.Text = "Motor Size"
            End If
            ' CoilLengthB_Label is hidden here and again further down. The later assignment has
            ' the same value, so the final state is hidden.
            CoilLengthB_Label.Visible = False
            ' The unit becomes kgm^2, replacing kg from the linear branches or mm from VOICE.
            CoilWeightBUnit_Label.Text = "kgm^2"

            Stroke_Label.Visible = False
            Stroke_TextBox.Visible = False
            CalStroke_TextBox.Visible = False
            StrokeUnit_Label.Visible = False

            CoilWeightAAll_Label.Visible = False
            CoilLengthAAll_Label.Visible = False
            CoilWeightAUnitAll_Label.Visible = False
            CoilLengthAUnitAll_Label.Visible = False
            CoilWeightAAll.Visible = False
            CoilWeightAAll.Enabled = False
            CoilLengthAAll.Visible = False
            CoilLengthAAll.Enabled = False
            CoilWeightB_Label.Visible = True
            ' The coil length caption and box are hidden together so that no empty field is left
            ' in DDR's layout.
            CoilLengthB_Label.Visible = False
            CoilLengthB.Visible = False
            CoilWeightBUnit_Label.Visible = True
            ' Label70 is shown by every linear branch together with CoilLengthB and is hidden only
            ' here.
            Label70.Visible = False
            If LanguageToolStripBtn.Text = "English Version" Then
                CoilWeightBAll_Label.Text = "转动惯量："
            Else
                CoilWeightBAll_Label.Text = "Rotary Inertia"
            End If
            If LanguageToolStripBtn.Text = "English Version" Then
                CoilLengthBAll_Label.Text = "电机尺寸："
            Else
                CoilLengthBAll_Label.Text = "Motor Size"
            End If
            ' The *All coil length caption is hidden here and again at the end of this branch
            ' together with CoilLengthBAll.
            CoilLengthBAll_Label.Visible = False
            CoilWeightBUnitAll_Label.Text = "kgm^2"
            StrokeAll_Label.Visible = False
            StrokeAll_TextBox.Visible = False
            StrokeUnitAll_Label.Visible = False
            ' Label13 is set after the unit block in the other branches' order. Here it changes
            ' from travel distance to angle of rotation.
            If LanguageToolStripBtn.Text = "English Version" Then
                Label13.Text = "旋转角度："
            Else
                Label13.Text = "Angle of Rotation"
            End If
            ' Rotary units, replacing label for label the linear units set by every other branch.
            Label17.Text = "kgm^2"
            Label6.Text = "rad/s/s"
            ' Label5 shows degrees while Label180 shows rad, so in this family these two angle
            ' fields use different units.
            Label5.Text = "°"
            Label3.Text = "rad/s"
            Label28.Text = "Nm"
            Label110.Text = "Nm"

            Label199.Text = "Nm"
            Label200.Text = "Nm"
            Label25.Text = "Nm"
            Label59.Text = "Nm"
            Label60.Text = "Nm/ SqRt(W)"
            Label61.Text = "Nm/Arms"
            ' Back EMF is given per rad/s in Label62 and Label126, the rotary form of V/(m/s).
            Label62.Text = "V/(rad/s)"
            Label178.Text = "Nm"
            Label179.Text = "Nm"
            Label180.Text = "rad"
            Label182.Text = "rad/s"
            Label210.Text = "rad/s^2"
            Label185.Text = "Nm"
            Label111.Text = "Nm"
            Label129.Text = "Nm"
            Label128.Text = "Nm/ SqRt(W)"
            ' Label127 becomes Nm/A while Label61 is Nm/Arms, the same split that the linear
            ' branches use between N/A and N/Arms.
            Label127.Text = "Nm/A"
            Label126.Text = "V/(rad/s)"
            ' DDR captions Label45 to Label49, Label109, Label30, Label18, Label88 and Label87 in
            ' a single block, so no earlier caption is overwritten within this branch, unlike the
            ' ALL branch.
            If LanguageToolStripBtn.Text = "English Version" Then
                Label45.Text = "连续力矩："
                Label46.Text = "峰值力矩："
                Label47.Text = "电机常数："
                Label48.Text = "扭力常数："
                Label49.Text = "反电动势常数："
                Label109.Text = "反作用扭力："
                Label30.Text = "摩擦力矩："
                Label18.Text = "负载惯量："
                Label88.Text = "连续力矩："
                Label87.Text = "峰值力矩："
            Else
                Label45.Text = "RMS Torque"
                Label46.Text = "Peak Torque"
                Label47.Text = "Motor Constant"
                Label48.Text = "Torque Constant"
                Label49.Text = "Back EMF Constant"
                Label109.Text = "Reactive Torque："
                Label30.Text = "Friction Torque"
                Label18.Text = "Mass Inertia"
                Label88.Text = "RMS Torque"
                Label87.Text = "Peack Torque"
            End If
            If LanguageToolStripBtn.Text = "English Version" Then
                Label89.Text = "连续力矩："
                Label90.Text = "峰值力矩："
                Label140.Text = "连续力矩："
                Label139.Text = "峰值力矩："
                Label138.Text = "电机常数："
                Label137.Text = "扭力常数："
                Label136.Text = "反电动势常数："
            Else
                Label89.Text = "RMS Torque"
                Label90.Text = "Peack Torque"
                Label140.Text = "RMS Torque"
                Label139.Text = "Peack Torque"
                Label138.Text = "Motor Constant"
                Label137.Text = "Torque Constant"
                Label136.Text = "Back EMF Constant"
            End If
            ' CoilLengthBAll and its caption are hidden, and every linear branch shows them again.
            CoilLengthBAll_Label.Visible = False
            CoilLengthBAll.Visible = False
            ' Hidden here and shown again by every linear branch.
            Label114.Visible = False


        End If

        ' The path is built from CurrentDirectory at call time. For example, with CurrentDirectory
        ' C:\Sizer, DDR reads C:\Sizer\Combolist\Combolist_DDR.txt.
        ComboFilePath = CurrentDirectory & "\Combolist\" & ComboFileName

        ' When the file exists, ComboBox1 ends up holding exactly the pieces produced by the split
        ' below, because it was cleared at the start and nothing else adds to it here.
        If My.Computer.FileSystem.FileExists(ComboFilePath) Then

            Dim ComboboxListString As String
            Dim ComboboxListArray As String()

            ' ReadAllText returns the whole file, including any final line break. That final break
            ' is what produces the empty last item described below.
            ComboboxListString = My.Computer.FileSystem.ReadAllText(ComboFilePath)

            ' Each CRLF becomes a "*" separator, so entries must be separated by CRLF and must not
            ' contain "*". A file ending in CRLF yields an empty last item: "A1" CRLF "B2" CRLF
            ' becomes "A1*B2*" and splits into "A1", "B2" and "". Lines ended by LF alone are not
            ' split, and an empty file still gives one empty item.
            ComboboxListString = Replace(ComboboxListString, vbCrLf, "*")

            ' Splitting on a Char keeps empty pieces. "A1**B2", from a blank line in the file,
            ' gives "A1", "" and "B2", so a blank line appears as a blank choice.
            ComboboxListArray = ComboboxListString.Split("*"c)

            ' Every piece is added as is, including empty ones, in file order.
            For i As Integer = 0 To ComboboxListArray.Length - 1 Step 1
                ' An empty item is still selectable. Choosing it makes the datasheet loader build
                ' CurrentDirectory\Motors\.txt as the file name, and that file is read only if it
                ' exists.
                ComboBox1.Items.Add(ComboboxListArray(i))
            Next

        Else

            ' "Chinese Version" on the button means the UI is in English, so the English message
            ' is shown. In Chinese mode the missing path itself is shown instead. Either way
            ' nothing is added, so ComboBox1 stays empty.
            If LanguageToolStripBtn.Text = "Chinese Version" Then

                ' The English message leaves out the path. Only the Chinese-mode branch below
                ' shows which file was looked for.
                MsgBox("Unable to find Linear Motor Library list")

            Else

                ' This shows the full path that was tried, for example
                ' C:\Sizer\Combolist\Combolist_VOICE.txt when CurrentDirectory is C:\Sizer and the
                ' family is VOICE.
                MsgBox(ComboFilePath)

            End If

        End If

        ' Runs whether or not the list loaded. Both safety factor boxes are reset to 20% on every
        ' family change, overwriting any value the user chose.
        SFactor_ComboBox.Text = "20%"
        ' "20%" matches an explicit case in the datasheet loader, so the next model selection sets
        ' Safety_Factor_var to 1.2 unless the user changes the box first.
        SFactorAll_ComboBox.Text = "20%"
    End Sub

End Class
