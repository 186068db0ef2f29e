Partial Public Class HerbProbabilityUpdater
    ''' <summary>
    ''' Reads the tongue and pulse selections on Form1 and adds fixed weights to the shared pattern,
    ''' cause and organ counters of this class. Each step only adds to the current values, so the
    ''' result depends on what the counters held before the call. This method never clears them
    ''' itself; the one exception is DeficiencyPatternFlag, which a 实 selection in the positional
    ''' strength sections sets to 0. Every selection is compared as an exact string. A combo item
    ''' whose text differs by one character, a space, or a full-width versus ASCII bracket adds
    ''' nothing and raises no error. An empty or unlisted selection likewise adds nothing. The
    ''' sections run in a fixed order, and that order matters only because of the 0 resets.
    ''' </summary>
    Sub cl_zysz_semai()
        ' The status text is set here and cleared at the end, so it is only visible while this
        ' method runs.
        Form1.ToolStripTextBox1.Text = "舌像脉像..."
        ' DoEvents lets the new status text paint before the long synchronous run of checks
        ' starts. It also processes any other queued window messages, so form event handlers can
        ' run at this point, before any counter has been touched by this call.
        Application.DoEvents()
        '*******************脉********************************
        If Form1.ComboBox_MAIL1.Text = "" Then
            '相到
        Else
            ' The tests for one combo are separate Ifs rather than ElseIf, but a combo has a
            ' single Text, so at most one of them matches.
            If Form1.ComboBox_MAIL1.Text = "迟" Then
                ' 迟 here adds to cold counters and nothing else: 1 to ColdExteriorFlag and 3 to
                ' ColdPatternFlag. The positional rate sections further down add more to
                ' ColdPatternFlag: 3 from 迟 with CheckBox11 in ComboBox_MAIL, and 6 from each
                ' checked box for 迟 in ComboBox_ysmail.
                ColdExteriorFlag = ColdExteriorFlag + 1
                ColdPatternFlag = ColdPatternFlag + 3
            End If
            ' 数 spreads its weight over five counters. HeatPatternFlag gets 6 and by_fong123 and
            ' ToxinFlag 3 each, while HeatFlag and FireFlag get only 1 each.
            If Form1.ComboBox_MAIL1.Text = "数" Then
                ' Apart from DeficiencyPatternFlag, no counter is ever set back or lowered later
                ' in this method. The 数 weight added here therefore lasts to the end, whatever the
                ' later sections select.
                HeatPatternFlag = HeatPatternFlag + 6
                HeatFlag = HeatFlag + 1
                FireFlag = FireFlag + 1
                by_fong123 = by_fong123 + 3
                ToxinFlag = ToxinFlag + 3
            End If
        End If
        ' Two combos describe the same pulse quality. The block is entered when either one is
        ' filled in, and an empty one simply fails every test inside.
        If Form1.ComboBox_MAIX12.Text = "" And Form1.ComboBox_MAIX11.Text = "" Then
            '相到
        Else
            ' Each test checks both combos with Or, so the same value chosen in both adds its
            ' weights once, not twice. Two different values fire two blocks. For example, 滑 and 弦
            ' add 6 + 6 = 12 to by_tang123.
            If Form1.ComboBox_MAIX12.Text = "滑" Or Form1.ComboBox_MAIX11.Text = "滑" Then
                ' 滑 gives 6 each to by_tang123 and DampExteriorFlag and 3 to by_sizhi123. The
                ' positional 滑 blocks in ComboBox_MAIX1 and ComboBox_MAIX2 add another 6 to
                ' by_tang123 for each checked box on top of this.
                by_tang123 = by_tang123 + 6
                DampExteriorFlag = DampExteriorFlag + 6
                by_sizhi123 = by_sizhi123 + 3
            End If
            ' 涩 is the only quality in this pair of combos that raises xui_jing123 or JinTypeFlag.
            ' Every positional 涩 block further down repeats these same four counters with the same
            ' 6, 6, 3 and 3 and adds 9 to its organ counter.
            If Form1.ComboBox_MAIX12.Text = "涩" Or Form1.ComboBox_MAIX11.Text = "涩" Then
                xui_jing123 = xui_jing123 + 6
                JinTypeFlag = JinTypeFlag + 6
                BloodStasisFlag = BloodStasisFlag + 3
                QiDeficiencyFlag = QiDeficiencyFlag + 3
            End If
            ' 洪 puts 6 on each of HeatPatternFlag, HeatFlag, FireFlag and ToxinFlag. The
            ' positional 洪 entries in all four positional quality combos use the same four
            ' counters at 6 each, plus 9 for the box's organ counter.
            If Form1.ComboBox_MAIX12.Text = "洪" Or Form1.ComboBox_MAIX11.Text = "洪" Then
                HeatPatternFlag = HeatPatternFlag + 6
                HeatFlag = HeatFlag + 6
                FireFlag = FireFlag + 6
                ToxinFlag = ToxinFlag + 6
            End If
            ' 紧 raises four counters by 6 at once. The positional 紧 blocks keep ColdExteriorFlag,
            ' QiDeficiencyFlag and BloodStasisFlag at 6 and add 3 to by_sizhi123 with some boxes.
            ' None of them adds to by_suiyin123, so that step belongs to this combo pair alone.
            If Form1.ComboBox_MAIX12.Text = "紧" Or Form1.ComboBox_MAIX11.Text = "紧" Then
                ColdExteriorFlag = ColdExteriorFlag + 6
                QiDeficiencyFlag = QiDeficiencyFlag + 6
                BloodStasisFlag = BloodStasisFlag + 6
                by_suiyin123 = by_suiyin123 + 6
            End If
            ' 弦 is the only quality in this pair that raises LiverFlag. Among the positional 弦
            ' blocks, LiverFlag is raised only through the second group's organ box, CheckBox26 or
            ' CheckBox23.
            If Form1.ComboBox_MAIX12.Text = "弦" Or Form1.ComboBox_MAIX11.Text = "弦" Then
                by_tang123 = by_tang123 + 6
                by_fong123 = by_fong123 + 6
                LiverFlag = LiverFlag + 6
            End If
            ' 濡 adds 3 to each of SpleenFlag, DampExteriorFlag, QiTypeFlag and BloodTypeFlag. It
            ' is the only quality in this pair that raises SpleenFlag.
            If Form1.ComboBox_MAIX12.Text = "濡" Or Form1.ComboBox_MAIX11.Text = "濡" Then
                SpleenFlag = SpleenFlag + 3
                DampExteriorFlag = DampExteriorFlag + 3
                QiTypeFlag = QiTypeFlag + 3
                BloodTypeFlag = BloodTypeFlag + 3
            End If
            If Form1.ComboBox_MAIX12.Text = "细" Or Form1.ComboBox_MAIX11.Text = "细" Then
                ' 细 is the heaviest deficiency marker in this group, adding 12 to
                ' DeficiencyPatternFlag. The positional 细 entries further down add 9 or 12 on top
                ' of this for each checked box.
                DeficiencyPatternFlag = DeficiencyPatternFlag + 12
                ' Worked example: 细 here together with 无力 in ComboBox_MAIYLWL1 gives
                ' DeficiencyPatternFlag 12 + 12 = 24 before the tongue sections run. That total
                ' holds only until a later 实 block sets the counter to 0.
                BloodTypeFlag = BloodTypeFlag + 6
                QiTypeFlag = QiTypeFlag + 3
                xui_ying123 = xui_ying123 + 6
            End If
            ' 伏 also appears as a depth value in ComboBox_MAIWEI and ComboBox_zsmaiwei. Those are
            ' separate combos, so the same word scores in each place where it is selected.
            If Form1.ComboBox_MAIX12.Text = "伏" Or Form1.ComboBox_MAIX11.Text = "伏" Then
                by_tang123 = by_tang123 + 3
                ColdExteriorFlag = ColdExteriorFlag + 6
                by_suiyin123 = by_suiyin123 + 6
            End If
            ' 促 touches six counters, more than any other quality in this pair. Each step is
            ' small, with 6 for BloodStasisFlag and 3 for the other five, including HeatFlag.
            If Form1.ComboBox_MAIX12.Text = "促" Or Form1.ComboBox_MAIX11.Text = "促" Then
                by_tang123 = by_tang123 + 3
                BloodStasisFlag = BloodStasisFlag + 6
                by_suiyin123 = by_suiyin123 + 3
                QiDeficiencyFlag = QiDeficiencyFlag + 3
                by_sizhi123 = by_sizhi123 + 3
                HeatFlag = HeatFlag + 3
            End If
            ' 结 adds only 1 to xui_yang123 but 3 to each of its other counters.
            If Form1.ComboBox_MAIX12.Text = "结" Or Form1.ComboBox_MAIX11.Text = "结" Then
                xui_yang123 = xui_yang123 + 1
                ' BloodStasisFlag, QiDeficiencyFlag and ColdExteriorFlag get 3 each here. Every
                ' positional 结 block further down adds 6 to each of these for its checked box.
                BloodStasisFlag = BloodStasisFlag + 3
                QiDeficiencyFlag = QiDeficiencyFlag + 3
                ColdExteriorFlag = ColdExteriorFlag + 3
            End If
            ' 代 adds 1 to each of its five counters, well below the 3 to 6 used by the other
            ' qualities in this group.
            If Form1.ComboBox_MAIX12.Text = "代" Or Form1.ComboBox_MAIX11.Text = "代" Then
                xui_yang123 = xui_yang123 + 1
                xui_ying123 = xui_ying123 + 1
                QiTypeFlag = QiTypeFlag + 1
                BloodTypeFlag = BloodTypeFlag + 1
                ' This is the only step of 1 applied to DeficiencyPatternFlag anywhere in this
                ' method. A 实 block later on discards it together with all the other deficiency
                ' weight.
                DeficiencyPatternFlag = DeficiencyPatternFlag + 1
            End If
        End If
        ' Depth without position. 浮 and 沉 add 1 each here. The positional depth sections further
        ' down add 6 to 12 for the same findings.
        If Form1.ComboBox_MAIWEI1.Text = "" Then
            '相到
        Else
            ' OrganSurfaceFlag is raised in this method only here, by 1, and by 缓 with CheckBox12,
            ' by 3.
            If Form1.ComboBox_MAIWEI1.Text = "浮" Then
                OrganSurfaceFlag = OrganSurfaceFlag + 1
            End If
            ' bw_luiz123 is raised in this method only here, by 1, and by 缓 with CheckBox20 in
            ' ComboBox_ysmail, by 3.
            If Form1.ComboBox_MAIWEI1.Text = "沉" Then
                bw_luiz123 = bw_luiz123 + 1
            End If
        End If
        ' 有力 adds 12 to RealPatternFlag and 无力 adds 12 to DeficiencyPatternFlag, so the two
        ' choices are equal in size and opposite in target.
        If Form1.ComboBox_MAIYLWL1.Text = "" Then
            '相到
        Else
            ' Nothing in this method lowers or resets RealPatternFlag. The 12 added here therefore
            ' stays to the end, unlike the DeficiencyPatternFlag weight from 无力.
            If Form1.ComboBox_MAIYLWL1.Text = "有力" Then
                RealPatternFlag = RealPatternFlag + 12
            End If
            ' The 12 from 无力 is lost if a later 实 block sets DeficiencyPatternFlag to 0. This
            ' happens with 实 in ComboBox_MAIYLWL or in ComboBox_xs, provided one of that section's
            ' boxes is checked.
            If Form1.ComboBox_MAIYLWL1.Text = "无力" Then
                DeficiencyPatternFlag = DeficiencyPatternFlag + 12
            End If
        End If
        '*******************舌************************
        '****************色****************
        If Form1.ComboBox_ses.Text = "" Then
            '相到
        Else
            ' 淡红 is listed but adds no weight, so it scores exactly like an empty tongue colour.
            If Form1.ComboBox_ses.Text = "淡红" Then
            End If
            ' 淡白 is the only colour with its own nested checks on moisture, coating, shape and
            ' movement. Those extra weights apply only when the colour is 淡白. The same moisture
            ' and coating values are scored again in their own sections below, so they count in
            ' both places.
            If Form1.ComboBox_ses.Text = "淡白" Then
                ' The colour alone adds 6 to each of five counters, 30 in total, before any of the
                ' nested moisture, coating, shape and movement checks below add their share.
                DeficiencyPatternFlag = DeficiencyPatternFlag + 6
                QiTypeFlag = QiTypeFlag + 6
                BloodTypeFlag = BloodTypeFlag + 6
                xui_yang123 = xui_yang123 + 6
                ' ColdPatternFlag gets 6 from the pale colour. With 短缩 the nested movement check
                ' adds another 6, so colour and movement together give 12 before the coating
                ' section adds its own.
                ColdPatternFlag = ColdPatternFlag + 6
                ' 有津 and 少津 or 无津 all add 6 to xui_yang123 and SpleenFlag. Only 有津 also adds to
                ' by_suiyin123 and DampExteriorFlag.
                If Form1.ComboBox_SEYJWJ.Text = "有津" Then
                    xui_yang123 = xui_yang123 + 6
                    SpleenFlag = SpleenFlag + 6
                    ' by_suiyin123 gets 6 here only when the tongue is both 淡白 and 有津.
                    ' DampExteriorFlag also gets 6 for 有津 in the shared 红/绛 block, but that block
                    ' cannot run in the same call because the colour is 淡白.
                    by_suiyin123 = by_suiyin123 + 6
                    DampExteriorFlag = DampExteriorFlag + 6
                End If
                ' Either dryness level gets the same extra weight here. The later moisture
                ' sections are what tell 少津 and 无津 apart.
                If Form1.ComboBox_SEYJWJ.Text = "少津" Or Form1.ComboBox_SEYJWJ.Text = "无津" Then
                    xui_yang123 = xui_yang123 + 6
                    SpleenFlag = SpleenFlag + 6
                End If
                ' Worked example: 淡白 with coating 花剥 gives QiTypeFlag 6 from the colour, 6 here
                ' and 9 more in the coating section, 21 in all.
                If Form1.ComboBox_setai.Text = "花剥" Then
                    QiTypeFlag = QiTypeFlag + 6
                    BloodTypeFlag = BloodTypeFlag + 6
                    ' SpleenFlag and StomachFlag gain 6 each here. 花剥 in the coating section adds
                    ' to neither, so these two steps happen only when the colour is 淡白.
                    SpleenFlag = SpleenFlag + 6
                    StomachFlag = StomachFlag + 6
                End If
                ' 瘦薄 is not tested in the general shape section. It only adds weight together with
                ' 淡白 here or with 红 or 绛 in the shared block further on.
                If Form1.ComboBox_SEXING.Text = "瘦薄" Then
                    QiTypeFlag = QiTypeFlag + 6
                    BloodTypeFlag = BloodTypeFlag + 6
                End If
                ' 萎软 and 短缩 appear only inside this 淡白 block. With any other colour they add
                ' nothing.
                If Form1.ComboBox_SEXTAI.Text = "萎软" Then
                    QiTypeFlag = QiTypeFlag + 6
                    BloodTypeFlag = BloodTypeFlag + 6
                    bw_xing123 = bw_xing123 + 6
                    SpleenFlag = SpleenFlag + 6
                End If
                ' 肿胀 has its own extra weights for 淡白 and, with different counters, for 红. The
                ' general shape section does not score it.
                If Form1.ComboBox_SEXING.Text = "肿胀" Then
                    SpleenFlag = SpleenFlag + 6
                    ' by_suiyin123 takes 12 here, twice the size of every other step in the nested
                    ' 淡白 checks.
                    by_suiyin123 = by_suiyin123 + 12
                    bw_sheng123 = bw_sheng123 + 6
                End If
                ' 短缩 is the only nested 淡白 check that leans toward cold and LiverFlag rather than
                ' deficiency counters.
                If Form1.ComboBox_SEXTAI.Text = "短缩" Then
                    by_tang123 = by_tang123 + 6
                    ColdExteriorFlag = ColdExteriorFlag + 6
                    ColdPatternFlag = ColdPatternFlag + 6
                    by_fong123 = by_fong123 + 6
                    LiverFlag = LiverFlag + 6
                End If
            End If
            ' 淡白挟红 is a separate item text, not a mix of 淡白 and 红. None of the nested checks for
            ' either colour apply to it.
            If Form1.ComboBox_ses.Text = "淡白挟红" Then
                xui_ying123 = xui_ying123 + 6
                HeatPatternFlag = HeatPatternFlag + 6
                ' The 6 added to DeficiencyPatternFlag by this colour can be wiped out by a later
                ' 实 block, while the HeatPatternFlag and xui_ying123 steps stay.
                DeficiencyPatternFlag = DeficiencyPatternFlag + 6
            End If
            ' 红 scores in two places: this block for the colour itself and 肿胀, and the shared 红/绛
            ' block further down for moisture, coating and shape.
            If Form1.ComboBox_ses.Text = "红" Then
                HeatPatternFlag = HeatPatternFlag + 6
                HeatFlag = HeatFlag + 6
                ToxinFlag = ToxinFlag + 6
                FireFlag = FireFlag + 6
                ' This 肿胀 check is separate from the one under 淡白 and raises different counters.
                ' ComboBox_ses holds one value, so at most one of the two can fire in a call.
                If Form1.ComboBox_SEXING.Text = "肿胀" Then
                    bw_xing123 = bw_xing123 + 6
                    StomachFlag = StomachFlag + 6
                    QiDeficiencyFlag = QiDeficiencyFlag + 6
                End If
            End If
            ' 绛 has no nested checks of its own. Its moisture, coating and shape extras come from
            ' the shared block below.
            If Form1.ComboBox_ses.Text = "绛" Then
                HeatPatternFlag = HeatPatternFlag + 6
                HeatFlag = HeatFlag + 6
                ToxinFlag = ToxinFlag + 6
                FireFlag = FireFlag + 6
                ' 绛 adds the same four counters as 红 at 6 each. bw_xing123, LiverFlag and
                ' bw_sheng123 then get 6 more from 绛 that 红 does not give.
                bw_xing123 = bw_xing123 + 6
                LiverFlag = LiverFlag + 6
                bw_sheng123 = bw_sheng123 + 6
            End If
            ' This item text uses full-width brackets, while 瘀斑(点) below uses ASCII brackets. Each
            ' must match its combo item exactly. This colour is not part of the shared 红/绛 block.
            If Form1.ComboBox_ses.Text = "红（降）芒刺" Then
                HeatPatternFlag = HeatPatternFlag + 6
                HeatFlag = HeatFlag + 6
                ToxinFlag = ToxinFlag + 6
                FireFlag = FireFlag + 6
                bw_xing123 = bw_xing123 + 6
                ' LungFlag is raised by this colour but by neither 红 nor 绛. Its other five
                ' counters match 绛's except that LungFlag takes the place of LiverFlag and
                ' bw_sheng123.
                LungFlag = LungFlag + 6
            End If
            ' Runs after the single-colour blocks and only adds to them. Worked example: 红 with 少津
            ' gives HeatFlag 6 from the colour block and 6 here, 12 in total, before the coating
            ' section adds its own.
            If Form1.ComboBox_ses.Text = "绛" Or Form1.ComboBox_ses.Text = "红" Then
                ' Worked example: 绛 with 有津 gives HeatFlag 6 from the colour block plus 6 here, 12
                ' in all. It also gives DampExteriorFlag 6, which the colour block itself does not
                ' give.
                If Form1.ComboBox_SEYJWJ.Text = "有津" Then
                    HeatFlag = HeatFlag + 6
                    FireFlag = FireFlag + 6
                    xui_ying123 = xui_ying123 + 6
                    DampExteriorFlag = DampExteriorFlag + 6
                End If
                ' 少津 and 无津 add the same weights in this block. The difference between them comes
                ' from the two moisture sections further down, which give xui_jing123 6 for 少津 and
                ' 12 for 无津 each time.
                If Form1.ComboBox_SEYJWJ.Text = "少津" Or Form1.ComboBox_SEYJWJ.Text = "无津" Then
                    HeatFlag = HeatFlag + 6
                    FireFlag = FireFlag + 6
                    xui_ying123 = xui_ying123 + 6
                    ' Worked example: 红 with 少津 gives xui_jing123 6 here, 6 in the guarded
                    ' moisture section and 6 more in the unguarded one after the coating section,
                    ' 18 in all.
                    xui_jing123 = xui_jing123 + 6
                    bw_xing123 = bw_xing123 + 6
                End If
                ' 无苔 is also scored in the coating section. With 红 or 绛 it adds 6 to xui_ying123
                ' here and 6 there.
                If Form1.ComboBox_setai.Text = "无苔" Then
                    StomachFlag = StomachFlag + 6
                    bw_sheng123 = bw_sheng123 + 6
                    xui_ying123 = xui_ying123 + 6
                End If
                If Form1.ComboBox_SEXING.Text = "瘦薄" Then
                    ' Worked example: 红 with 瘦薄 gives FireFlag 6 from the colour block and 6 here,
                    ' 12 from the tongue colour and shape together.
                    xui_ying123 = xui_ying123 + 6
                    FireFlag = FireFlag + 6
                End If
            End If
            ' 降紫 gives 12 to each of its counters, twice the usual colour weight.
            If Form1.ComboBox_ses.Text = "降紫" Then
                HeatFlag = HeatFlag + 12
                ToxinFlag = ToxinFlag + 12
                FireFlag = FireFlag + 12
                ' Unlike 绛, this colour has no nested checks and does not enter the shared 红/绛
                ' block. Its weight therefore does not depend on the moisture, coating or shape
                ' combos.
                bw_xing123 = bw_xing123 + 12
            End If
            If Form1.ComboBox_ses.Text = "淡白青紫" Then
                ' 淡白青紫 is its own item text. The 淡白 nested checks do not run for it, because the
                ' colour test above compares the whole string.
                ColdExteriorFlag = ColdExteriorFlag + 6
                ColdPatternFlag = ColdPatternFlag + 6
                QiDeficiencyFlag = QiDeficiencyFlag + 6
                BloodStasisFlag = BloodStasisFlag + 6
            End If
            If Form1.ComboBox_ses.Text = "青暗晦" Then
                ' 青暗晦 adds 6 to four counters. Three of them, ColdExteriorFlag, BloodStasisFlag
                ' and ColdPatternFlag, are shared with 淡白青紫. 青暗晦 adds xui_yang123 where 淡白青紫 adds
                ' QiDeficiencyFlag.
                ColdExteriorFlag = ColdExteriorFlag + 6
                BloodStasisFlag = BloodStasisFlag + 6
                xui_yang123 = xui_yang123 + 6
                ColdPatternFlag = ColdPatternFlag + 6
            End If
            If Form1.ComboBox_ses.Text = "瘀斑(点)" Then
                ' This colour adds 6 to BloodStasisFlag and to nothing else.
                BloodStasisFlag = BloodStasisFlag + 6
            End If
        End If
        '*************岔分布************
        If Form1.ComboBox_sesfb.Text = "" Then
            '相到
        Else
            ' Colour distribution. 舌边尖 gives 6 each to LiverFlag, bw_dang123, bw_xing123 and
            ' LungFlag. Unlike 舌尖 alone, it gives nothing to bw_pangguang123.
            If Form1.ComboBox_sesfb.Text = "舌边尖" Then
                LiverFlag = LiverFlag + 6
                bw_xing123 = bw_xing123 + 6
                LungFlag = LungFlag + 6
                bw_dang123 = bw_dang123 + 6
            End If
            If Form1.ComboBox_sesfb.Text = "舌尖" Then
                ' Worked example: 红 with 舌尖 gives LungFlag 6 here, while 红 with no distribution
                ' adds nothing to LungFlag from the tongue.
                bw_xing123 = bw_xing123 + 6
                LungFlag = LungFlag + 6
                bw_pangguang123 = bw_pangguang123 + 6
            End If
            ' 舌边 gives the same LiverFlag and bw_dang123 weight as 舌边尖, without the bw_xing123 and
            ' LungFlag part.
            If Form1.ComboBox_sesfb.Text = "舌边" Then
                LiverFlag = LiverFlag + 6
                bw_dang123 = bw_dang123 + 6
            End If
        End If
        '【形】色
        If Form1.ComboBox_SEXING.Text = "" Then
            '相到
        Else
            ' General tongue shape. 苍老 and 娇嫩 each move 12 into opposite pattern counters:
            ' RealPatternFlag for 苍老 and DeficiencyPatternFlag for 娇嫩.
            If Form1.ComboBox_SEXING.Text = "苍老" Then
                HeatPatternFlag = HeatPatternFlag + 12
                HeatFlag = HeatFlag + 12
                RealPatternFlag = RealPatternFlag + 12
            End If
            ' 娇嫩 is the heaviest shape entry, adding 12 to each of five counters, 60 in all.
            If Form1.ComboBox_SEXING.Text = "娇嫩" Then
                QiTypeFlag = QiTypeFlag + 12
                BloodTypeFlag = BloodTypeFlag + 12
                xui_yang123 = xui_yang123 + 12
                DeficiencyPatternFlag = DeficiencyPatternFlag + 12
                by_suiyin123 = by_suiyin123 + 12
            End If
            ' The compared text ends with a space. The combo item must carry the same trailing
            ' space for this block to fire; otherwise 胖大边有齿痕 adds nothing here.
            If Form1.ComboBox_SEXING.Text = "胖大边有齿痕 " Then
                ' When it fires, this entry raises nine counters, the widest spread of any shape
                ' entry. Each step is 6 except ColdExteriorFlag, which gets 3.
                SpleenFlag = SpleenFlag + 6
                bw_sheng123 = bw_sheng123 + 6
                DeficiencyPatternFlag = DeficiencyPatternFlag + 6
                DampExteriorFlag = DampExteriorFlag + 6
                ColdExteriorFlag = ColdExteriorFlag + 3
                xui_yang123 = xui_yang123 + 6
                QiTypeFlag = QiTypeFlag + 6
                by_tang123 = by_tang123 + 6
                by_suiyin123 = by_suiyin123 + 6
            End If
            ' For 裂纹 the moisture combo decides the extra weight. 有津 adds to QiTypeFlag, 无津 adds
            ' to xui_jing123, and 少津 adds neither here.
            If Form1.ComboBox_SEXING.Text = "裂纹" Then
                xui_ying123 = xui_ying123 + 6
                BloodTypeFlag = BloodTypeFlag + 6
                ' 裂纹 with 有津 adds 6 to QiTypeFlag here. The moisture sections further down add
                ' nothing for 有津.
                If Form1.ComboBox_SEYJWJ.Text = "有津" Then
                    QiTypeFlag = QiTypeFlag + 6
                End If
                ' Worked example: 裂纹 with 无津 and no colour chosen gives xui_jing123 6 here plus 12
                ' and 12 from the two moisture sections, 30 before the coating section adds its
                ' own.
                If Form1.ComboBox_SEYJWJ.Text = "无津" Then
                    xui_jing123 = xui_jing123 + 6
                End If
            End If
            ' 有点刺 gives 12 each to bw_xing123 and ToxinFlag but only 1 to StomachFlag.
            If Form1.ComboBox_SEXING.Text = "有点刺" Then
                HeatFlag = HeatFlag + 6
                LiverFlag = LiverFlag + 6
                LungFlag = LungFlag + 6
                StomachFlag = StomachFlag + 1
                bw_xing123 = bw_xing123 + 12
                ToxinFlag = ToxinFlag + 12
            End If
        End If
        '【态】
        If Form1.ComboBox_SEXTAI.Text = "" Then
            '相到
        Else
            ' Tongue movement. 萎软 and 短缩 are not in this list; they are scored only inside the 淡白
            ' block.
            If Form1.ComboBox_SEXTAI.Text = "强硬" Then
                ' 强硬 adds 6 to each of six counters. These include xui_ying123 and xui_jing123,
                ' which 歪斜 and 颤动 do not touch.
                bw_xing123 = bw_xing123 + 6
                LiverFlag = LiverFlag + 6
                HeatFlag = HeatFlag + 6
                by_fong123 = by_fong123 + 6
                xui_ying123 = xui_ying123 + 6
                xui_jing123 = xui_jing123 + 6
            End If
            ' 歪斜 is the heaviest movement finding, adding 12 to each of four counters.
            If Form1.ComboBox_SEXTAI.Text = "歪斜" Then
                by_tang123 = by_tang123 + 12
                BloodStasisFlag = BloodStasisFlag + 12
                LiverFlag = LiverFlag + 12
                by_fong123 = by_fong123 + 12
            End If
            ' 颤动 gives by_fong123 12 but LiverFlag only 3, unlike 强硬 and 歪斜, which give both
            ' counters the same step.
            If Form1.ComboBox_SEXTAI.Text = "颤动" Then
                LiverFlag = LiverFlag + 3
                by_fong123 = by_fong123 + 12
                BloodTypeFlag = BloodTypeFlag + 6
            End If
        End If
        '【津】
        If Form1.ComboBox_SEYJWJ.Text = "" Then
            '相到
        Else
            ' This is the first of two moisture sections with the same tests. The second runs
            ' after the coating section without the empty-text guard and adds the same amounts
            ' again.
            If Form1.ComboBox_SEYJWJ.Text = "少津" Then
                xui_jing123 = xui_jing123 + 6
            End If
            ' 无津 gives twice the 少津 weight here, 12 against 6.
            If Form1.ComboBox_SEYJWJ.Text = "无津" Then
                xui_jing123 = xui_jing123 + 12
            End If
        End If
        '【苔】
        If Form1.ComboBox_setai.Text = "" Then
            '相到
        Else
            ' Coating. Each coating name is its own item with its own fixed set of weights.
            ' Entries that share a prefix, such as the 薄白 ones, share no code, so changing one
            ' leaves the others as they are.
            If Form1.ComboBox_setai.Text = "薄白润" Then
                ' 薄白润 adds 3 to each of four counters, 12 in all, the lightest of the 薄白 entries.
                QiDeficiencyFlag = QiDeficiencyFlag + 3
                ColdExteriorFlag = ColdExteriorFlag + 3
                by_fong123 = by_fong123 + 3
                DampExteriorFlag = DampExteriorFlag + 3
            End If
            ' 薄白滑腻 touches seven counters. It is the only 薄白 entry that adds ColdPatternFlag,
            ' by_tang123 or by_sizhi123.
            If Form1.ComboBox_setai.Text = "薄白滑腻" Then
                ColdExteriorFlag = ColdExteriorFlag + 6
                by_tang123 = by_tang123 + 6
                DampExteriorFlag = DampExteriorFlag + 6
                QiDeficiencyFlag = QiDeficiencyFlag + 6
                by_fong123 = by_fong123 + 6
                by_sizhi123 = by_sizhi123 + 3
                ColdPatternFlag = ColdPatternFlag + 6
            End If
            ' 薄白欠润 and 薄白干 both add 6 to DrynessFlag, by_fong123, xui_jing123 and LungFlag. 薄白干
            ' adds HeatFlag and xui_ying123 on top.
            If Form1.ComboBox_setai.Text = "薄白欠润" Then
                DrynessFlag = DrynessFlag + 6
                by_fong123 = by_fong123 + 6
                xui_jing123 = xui_jing123 + 6
                LungFlag = LungFlag + 6
            End If
            If Form1.ComboBox_setai.Text = "薄白干" Then
                xui_jing123 = xui_jing123 + 6
                by_fong123 = by_fong123 + 6
                HeatFlag = HeatFlag + 6
                DrynessFlag = DrynessFlag + 6
                LungFlag = LungFlag + 6
                xui_ying123 = xui_ying123 + 6
            End If
            ' 白厚粘腻 and 白厚腻滑 both raise by_tang123, DampExteriorFlag and SpleenFlag, but only 白厚粘腻
            ' adds StomachFlag.
            If Form1.ComboBox_setai.Text = "白厚粘腻" Then
                by_tang123 = by_tang123 + 6
                DampExteriorFlag = DampExteriorFlag + 6
                StomachFlag = StomachFlag + 6
                SpleenFlag = SpleenFlag + 6
            End If
            ' Among the coatings whose text starts with 白, 白腐 is the only one that adds
            ' HeatPatternFlag.
            If Form1.ComboBox_setai.Text = "白腐" Then
                by_tang123 = by_tang123 + 6
                DampExteriorFlag = DampExteriorFlag + 6
                HeatPatternFlag = HeatPatternFlag + 6
            End If
            ' 白腻灰黑 is one of two coatings that raise RealPatternFlag. It adds 12 and 黄厚粘腻 adds 6.
            If Form1.ComboBox_setai.Text = "白腻灰黑" Then
                RealPatternFlag = RealPatternFlag + 12
                ColdExteriorFlag = ColdExteriorFlag + 6
                by_tang123 = by_tang123 + 12
                bw_sheng123 = bw_sheng123 + 12
            End If
            ' by_tang123 and by_suiyin123 get 12 each here, twice the usual coating step.
            If Form1.ComboBox_setai.Text = "白厚腻滑" Then
                DampExteriorFlag = DampExteriorFlag + 6
                ColdExteriorFlag = ColdExteriorFlag + 6
                ColdPatternFlag = ColdPatternFlag + 6
                SpleenFlag = SpleenFlag + 6
                xui_yang123 = xui_yang123 + 6
                by_tang123 = by_tang123 + 12
                by_suiyin123 = by_suiyin123 + 12
            End If
            ' 白厚腻干 and 白厚干燥 share HeatFlag, xui_jing123, StomachFlag and SpleenFlag at 6. 白厚腻干
            ' also adds DampExteriorFlag, by_sizhi123 and QiTypeFlag.
            If Form1.ComboBox_setai.Text = "白厚腻干" Then
                DampExteriorFlag = DampExteriorFlag + 6
                SpleenFlag = SpleenFlag + 6
                StomachFlag = StomachFlag + 6
                HeatFlag = HeatFlag + 6
                xui_jing123 = xui_jing123 + 6
                by_sizhi123 = by_sizhi123 + 6
                QiTypeFlag = QiTypeFlag + 6
            End If
            If Form1.ComboBox_setai.Text = "白厚干燥" Then
                xui_jing123 = xui_jing123 + 6
                HeatFlag = HeatFlag + 6
                StomachFlag = StomachFlag + 6
                SpleenFlag = SpleenFlag + 6
            End If
            ' 白厚糙裂 puts 34 on xui_jing123, the largest single step in this method. Worked example:
            ' with 无津 and no colour chosen, xui_jing123 reaches 34 + 12 + 12 = 58 from the tongue
            ' alone.
            If Form1.ComboBox_setai.Text = "白厚糙裂" Then
                bw_sheng123 = bw_sheng123 + 12
                LiverFlag = LiverFlag + 12
                xui_jing123 = xui_jing123 + 34
                HeatFlag = HeatFlag + 12
                DrynessFlag = DrynessFlag + 12
                xui_ying123 = xui_ying123 + 12
            End If
            ' In this method, SummerHeatFlag is raised only here and by 灰腻, and bw_sanj123 only
            ' here and by the 全舌 distribution.
            If Form1.ComboBox_setai.Text = "白如积粉" Then
                HeatFlag = HeatFlag + 12
                ToxinFlag = ToxinFlag + 12
                SummerHeatFlag = SummerHeatFlag + 12
                bw_sanj123 = bw_sanj123 + 12
            End If
            ' 白霉苔 adds 12 to each of five counters, 60 in all.
            If Form1.ComboBox_setai.Text = "白霉苔" Then
                StomachFlag = StomachFlag + 12
                bw_sheng123 = bw_sheng123 + 12
                ToxinFlag = ToxinFlag + 12
                DampExteriorFlag = DampExteriorFlag + 12
                xui_ying123 = xui_ying123 + 12
            End If
            ' 白如雪花 is the only coating that raises DeficiencyPatternFlag. Its 12 is discarded if a
            ' later 实 block sets that counter to 0.
            If Form1.ComboBox_setai.Text = "白如雪花" Then
                xui_yang123 = xui_yang123 + 12
                ColdPatternFlag = ColdPatternFlag + 6
                DeficiencyPatternFlag = DeficiencyPatternFlag + 12
            End If
            ' 薄黄滑腻 adds 6 to each of five counters. It is the only 薄黄 entry that adds
            ' DampExteriorFlag or by_tang123.
            If Form1.ComboBox_setai.Text = "薄黄滑腻" Then
                HeatPatternFlag = HeatPatternFlag + 6
                HeatFlag = HeatFlag + 6
                DampExteriorFlag = DampExteriorFlag + 6
                by_tang123 = by_tang123 + 6
                by_fong123 = by_fong123 + 6
            End If
            If Form1.ComboBox_setai.Text = "薄淡黄" Then
                by_fong123 = by_fong123 + 6
                HeatFlag = HeatFlag + 6
            End If
            ' Among the coatings whose text contains 黄, 薄黄干 is the only one that raises
            ' DrynessFlag.
            If Form1.ComboBox_setai.Text = "薄黄干" Then
                xui_jing123 = xui_jing123 + 6
                HeatPatternFlag = HeatPatternFlag + 6
                HeatFlag = HeatFlag + 6
                DrynessFlag = DrynessFlag + 6
            End If
            ' 黄厚腻滑 and 黄厚粘腻 share five counters at 6. The only difference is that 黄厚腻滑 adds
            ' by_suiyin123 and 黄厚粘腻 adds RealPatternFlag.
            If Form1.ComboBox_setai.Text = "黄厚腻滑" Then
                by_sizhi123 = by_sizhi123 + 6
                DampExteriorFlag = DampExteriorFlag + 6
                HeatFlag = HeatFlag + 6
                by_tang123 = by_tang123 + 6
                HeatPatternFlag = HeatPatternFlag + 6
                by_suiyin123 = by_suiyin123 + 6
            End If
            If Form1.ComboBox_setai.Text = "黄厚粘腻" Then
                by_sizhi123 = by_sizhi123 + 6
                DampExteriorFlag = DampExteriorFlag + 6
                HeatFlag = HeatFlag + 6
                by_tang123 = by_tang123 + 6
                HeatPatternFlag = HeatPatternFlag + 6
                RealPatternFlag = RealPatternFlag + 6
            End If
            ' 黄厚干燥, 黄厚腻干 and 焦黄 add identical weights. 黄厚糙裂 adds the same plus 6 to xui_ying123.
            If Form1.ComboBox_setai.Text = "黄厚干燥" Then
                HeatFlag = HeatFlag + 6
                HeatPatternFlag = HeatPatternFlag + 6
                xui_jing123 = xui_jing123 + 6
            End If
            If Form1.ComboBox_setai.Text = "黄厚腻干" Then
                HeatFlag = HeatFlag + 6
                HeatPatternFlag = HeatPatternFlag + 6
                xui_jing123 = xui_jing123 + 6
            End If
            If Form1.ComboBox_setai.Text = "黄厚糙裂" Then
                HeatFlag = HeatFlag + 6
                HeatPatternFlag = HeatPatternFlag + 6
                xui_jing123 = xui_jing123 + 6
                xui_ying123 = xui_ying123 + 6
            End If
            If Form1.ComboBox_setai.Text = "焦黄" Then
                HeatFlag = HeatFlag + 6
                HeatPatternFlag = HeatPatternFlag + 6
                xui_jing123 = xui_jing123 + 6
            End If
            ' 焦黑干燥 adds 9 to HeatPatternFlag. That step size is not used for HeatPatternFlag
            ' anywhere else in this method.
            If Form1.ComboBox_setai.Text = "焦黑干燥" Then
                ToxinFlag = ToxinFlag + 12
                bw_sheng123 = bw_sheng123 + 6
                HeatFlag = HeatFlag + 12
                HeatPatternFlag = HeatPatternFlag + 9
                xui_jing123 = xui_jing123 + 12
            End If
            ' The thin, peeled and absent coatings all add to QiTypeFlag (9 or 12) and
            ' xui_ying123. 光剥 also adds StomachFlag.
            If Form1.ComboBox_setai.Text = "少苔" Then
                QiTypeFlag = QiTypeFlag + 9
                xui_ying123 = xui_ying123 + 6
            End If
            ' 花剥 and 类剥 carry identical weights here. 花剥 also adds more inside the 淡白 colour
            ' block.
            If Form1.ComboBox_setai.Text = "花剥" Then
                QiTypeFlag = QiTypeFlag + 9
                xui_ying123 = xui_ying123 + 6
                BloodTypeFlag = BloodTypeFlag + 6
            End If
            If Form1.ComboBox_setai.Text = "类剥" Then
                QiTypeFlag = QiTypeFlag + 9
                xui_ying123 = xui_ying123 + 6
                BloodTypeFlag = BloodTypeFlag + 6
            End If
            ' 光剥 gives xui_ying123 9, against 6 for 少苔, 花剥, 类剥 and 无苔.
            If Form1.ComboBox_setai.Text = "光剥" Then
                QiTypeFlag = QiTypeFlag + 9
                BloodTypeFlag = BloodTypeFlag + 6
                xui_ying123 = xui_ying123 + 9
                StomachFlag = StomachFlag + 6
            End If
            ' 无苔 gives 12 each to QiTypeFlag and BloodTypeFlag, the largest steps among the thin,
            ' peeled and absent coatings.
            If Form1.ComboBox_setai.Text = "无苔" Then
                QiTypeFlag = QiTypeFlag + 12
                BloodTypeFlag = BloodTypeFlag + 12
                xui_ying123 = xui_ying123 + 6
            End If
            ' 黄白夹杂 is the only selection in this method that raises bx_hanrejaza123.
            If Form1.ComboBox_setai.Text = "黄白夹杂" Then
                bx_hanrejaza123 = bx_hanrejaza123 + 3
            End If
            ' 淡黄厚 adds 9 to HeatFlag and to nothing else.
            If Form1.ComboBox_setai.Text = "淡黄厚" Then
                HeatFlag = HeatFlag + 9
            End If
            If Form1.ComboBox_setai.Text = "灰腻" Then
                SummerHeatFlag = SummerHeatFlag + 6
                DampExteriorFlag = DampExteriorFlag + 12
            End If
            ' 灰滑 gives 12 each to ColdExteriorFlag and DampExteriorFlag but only 3 to SpleenFlag.
            If Form1.ComboBox_setai.Text = "灰滑" Then
                SpleenFlag = SpleenFlag + 3
                ColdPatternFlag = ColdPatternFlag + 6
                ColdExteriorFlag = ColdExteriorFlag + 12
                DampExteriorFlag = DampExteriorFlag + 12
            End If
            If Form1.ComboBox_setai.Text = "灰黄" Then
                ' 灰黄 adds 12 to HeatFlag and DampExteriorFlag and to nothing else.
                HeatFlag = HeatFlag + 12
                DampExteriorFlag = DampExteriorFlag + 12
            End If
            ' Among the coatings starting with 灰, only 灰黑薄润 raises StomachFlag, and only it raises
            ' SpleenFlag by 12.
            If Form1.ComboBox_setai.Text = "灰黑薄润" Then
                StomachFlag = StomachFlag + 12
                SpleenFlag = SpleenFlag + 12
                ColdExteriorFlag = ColdExteriorFlag + 12
            End If
            ' 灰黑厚腻 and 灰黑厚滑 both give 12 to by_tang123 and DampExteriorFlag. 灰黑厚腻 then adds
            ' HeatPatternFlag, and 灰黑厚滑 adds ColdExteriorFlag and by_suiyin123.
            If Form1.ComboBox_setai.Text = "灰黑厚腻" Then
                by_tang123 = by_tang123 + 12
                DampExteriorFlag = DampExteriorFlag + 12
                HeatPatternFlag = HeatPatternFlag + 12
            End If
            If Form1.ComboBox_setai.Text = "灰黑厚滑" Then
                by_tang123 = by_tang123 + 12
                DampExteriorFlag = DampExteriorFlag + 12
                ColdExteriorFlag = ColdExteriorFlag + 12
                by_suiyin123 = by_suiyin123 + 12
            End If
            ' 灰黑燥 gives xui_jing123 only 3, less than 黑干燥 or 焦黑干燥.
            If Form1.ComboBox_setai.Text = "灰黑燥" Then
                xui_jing123 = xui_jing123 + 3
                HeatFlag = HeatFlag + 6
                ToxinFlag = ToxinFlag + 6
                FireFlag = FireFlag + 6
            End If
            If Form1.ComboBox_setai.Text = "黑滑腻" Then
                ' 黑滑腻 and 灰黑厚滑 share by_tang123, DampExteriorFlag and ColdExteriorFlag at 12. 黑滑腻
                ' adds xui_yang123 where 灰黑厚滑 adds by_suiyin123.
                by_tang123 = by_tang123 + 12
                DampExteriorFlag = DampExteriorFlag + 12
                ColdExteriorFlag = ColdExteriorFlag + 12
                xui_yang123 = xui_yang123 + 12
            End If
            ' 黑干燥 and 白厚糙裂 each give DrynessFlag 12, the largest DrynessFlag steps in this method.
            If Form1.ComboBox_setai.Text = "黑干燥" Then
                HeatFlag = HeatFlag + 6
                ToxinFlag = ToxinFlag + 12
                bw_sheng123 = bw_sheng123 + 3
                xui_jing123 = xui_jing123 + 6
                xui_ying123 = xui_ying123 + 6
                DrynessFlag = DrynessFlag + 12
            End If
        End If
        '【津】
        If Form1.ComboBox_SEYJWJ.Text = "少津" Then
            ' These two tests repeat the guarded moisture section above with the same amounts and
            ' no empty-text guard. Each moisture choice is therefore scored twice: 少津 adds 6 + 6 =
            ' 12 to xui_jing123 and 无津 adds 12 + 12 = 24.
            xui_jing123 = xui_jing123 + 6
        End If
        If Form1.ComboBox_SEYJWJ.Text = "无津" Then
            xui_jing123 = xui_jing123 + 12
        End If
        '【苔分布】
        If Form1.ComboBox_stfb.Text = "" Then
            '相到
        Else
            ' Coating distribution adds 3 per organ counter, half of what the colour distribution
            ' gives the same counters.
            If Form1.ComboBox_stfb.Text = "舌中" Then
                SpleenFlag = SpleenFlag + 3
                StomachFlag = StomachFlag + 3
            End If
            ' Worked example: 舌边 in the colour distribution and 舌两边 here give LiverFlag 6 + 3 = 9,
            ' and bw_dang123 gets the same 9.
            If Form1.ComboBox_stfb.Text = "舌两边" Then
                LiverFlag = LiverFlag + 3
                bw_dang123 = bw_dang123 + 3
            End If
            ' 舌根 is the only coating distribution that reaches bw_sheng123 and bw_pangguang123.
            If Form1.ComboBox_stfb.Text = "舌根" Then
                bw_sheng123 = bw_sheng123 + 3
                bw_pangguang123 = bw_pangguang123 + 3
            End If
            ' 全舌 touches only bw_sanj123.
            If Form1.ComboBox_stfb.Text = "全舌" Then
                bw_sanj123 = bw_sanj123 + 3
            End If
        End If
        '*******************脉********************************

        If Form1.ComboBox_MAIWEI.Text = "" Then
            '相到
        Else
            ' Positional depth. CheckBox1, CheckBox2 and CheckBox3 send the organ weight to
            ' LungFlag, SpleenFlag and bw_sheng123 respectively. The boxes are not exclusive: each
            ' checked box fires its own block, so 浮 with CheckBox1 and CheckBox2 adds 9 to
            ' LungFlag and 9 to SpleenFlag. With no box checked, a chosen depth adds nothing here.
            If Form1.ComboBox_MAIWEI.Text = "浮" And Form1.CheckBox1.Checked = True Then
                LungFlag = LungFlag + 9
                ' 浮 with CheckBox1 adds by_fong123. With CheckBox2 and CheckBox3 it adds
                ' QiDeficiencyFlag and QiTypeFlag instead.
                by_fong123 = by_fong123 + 6
            End If
            If Form1.ComboBox_MAIWEI.Text = "浮" And Form1.CheckBox2.Checked = True Then
                SpleenFlag = SpleenFlag + 9
                QiDeficiencyFlag = QiDeficiencyFlag + 6
            End If
            If Form1.ComboBox_MAIWEI.Text = "浮" And Form1.CheckBox3.Checked = True Then
                ' bw_sheng123 gains 3 here, not the 9 that the other depth values give that
                ' counter with CheckBox3.
                bw_sheng123 = bw_sheng123 + 3
                QiTypeFlag = QiTypeFlag + 6
            End If

            ' 芤 and 散 add 12 to DeficiencyPatternFlag for every checked box, so all three boxes
            ' give 36. A later 实 in a strength section still sets that back to 0.
            If Form1.ComboBox_MAIWEI.Text = "芤" And Form1.CheckBox1.Checked = True Then
                ' 芤 adds BloodTypeFlag and xui_ying123 with CheckBox1, QiTypeFlag and
                ' BloodTypeFlag with CheckBox2, and QiTypeFlag and xui_yang123 with CheckBox3,
                ' besides 12 to DeficiencyPatternFlag each time.
                LungFlag = LungFlag + 9
                BloodTypeFlag = BloodTypeFlag + 6
                xui_ying123 = xui_ying123 + 6
                DeficiencyPatternFlag = DeficiencyPatternFlag + 12
            End If
            If Form1.ComboBox_MAIWEI.Text = "芤" And Form1.CheckBox2.Checked = True Then
                SpleenFlag = SpleenFlag + 9
                QiTypeFlag = QiTypeFlag + 6
                BloodTypeFlag = BloodTypeFlag + 6
                DeficiencyPatternFlag = DeficiencyPatternFlag + 12
            End If
            If Form1.ComboBox_MAIWEI.Text = "芤" And Form1.CheckBox3.Checked = True Then
                bw_sheng123 = bw_sheng123 + 9
                QiTypeFlag = QiTypeFlag + 6
                xui_yang123 = xui_yang123 + 6
                DeficiencyPatternFlag = DeficiencyPatternFlag + 12
            End If


            ' 散 adds the same QiTypeFlag 6, xui_yang123 6 and DeficiencyPatternFlag 12 with each
            ' box. Only the organ counter differs.
            If Form1.ComboBox_MAIWEI.Text = "散" And Form1.CheckBox1.Checked = True Then
                LungFlag = LungFlag + 9
                QiTypeFlag = QiTypeFlag + 6
                xui_yang123 = xui_yang123 + 6
                DeficiencyPatternFlag = DeficiencyPatternFlag + 12
            End If
            If Form1.ComboBox_MAIWEI.Text = "散" And Form1.CheckBox2.Checked = True Then
                SpleenFlag = SpleenFlag + 9
                QiTypeFlag = QiTypeFlag + 6
                xui_yang123 = xui_yang123 + 6
                DeficiencyPatternFlag = DeficiencyPatternFlag + 12
            End If
            If Form1.ComboBox_MAIWEI.Text = "散" And Form1.CheckBox3.Checked = True Then
                bw_sheng123 = bw_sheng123 + 9
                QiTypeFlag = QiTypeFlag + 6
                xui_yang123 = xui_yang123 + 6
                DeficiencyPatternFlag = DeficiencyPatternFlag + 12
            End If


            ' 沉 here adds 9 to the box's organ counter. This is separate from, and on top of, the
            ' 1 that 沉 in ComboBox_MAIWEI1 gives bw_luiz123, because the two combos are read
            ' independently.
            If Form1.ComboBox_MAIWEI.Text = "沉" And Form1.CheckBox1.Checked = True Then
                LungFlag = LungFlag + 9
                QiTypeFlag = QiTypeFlag + 6
                by_tang123 = by_tang123 + 6
            End If
            If Form1.ComboBox_MAIWEI.Text = "沉" And Form1.CheckBox2.Checked = True Then
                SpleenFlag = SpleenFlag + 9
                QiTypeFlag = QiTypeFlag + 6
                DampExteriorFlag = DampExteriorFlag + 6
            End If
            If Form1.ComboBox_MAIWEI.Text = "沉" And Form1.CheckBox3.Checked = True Then
                bw_sheng123 = bw_sheng123 + 9
                xui_yang123 = xui_yang123 + 6
            End If

            ' 伏 matches 沉 with CheckBox1 and CheckBox3. With CheckBox2, 伏 adds by_sizhi123 instead
            ' of QiTypeFlag and DampExteriorFlag.
            If Form1.ComboBox_MAIWEI.Text = "伏" And Form1.CheckBox1.Checked = True Then
                LungFlag = LungFlag + 9
                QiTypeFlag = QiTypeFlag + 6
                by_tang123 = by_tang123 + 6
            End If
            If Form1.ComboBox_MAIWEI.Text = "伏" And Form1.CheckBox2.Checked = True Then
                SpleenFlag = SpleenFlag + 9
                by_sizhi123 = by_sizhi123 + 6
            End If
            If Form1.ComboBox_MAIWEI.Text = "伏" And Form1.CheckBox3.Checked = True Then
                bw_sheng123 = bw_sheng123 + 9
                xui_yang123 = xui_yang123 + 6
            End If
        End If

        ' Unlike ComboBox_MAIL1, this rate combo scores nothing unless at least one of CheckBox12,
        ' CheckBox11 or CheckBox10 is checked.
        If Form1.ComboBox_MAIL.Text = "" Then
            '相到
        Else
            ' Positional rate. CheckBox12, CheckBox11 and CheckBox10 send the organ weight to
            ' LungFlag, SpleenFlag and bw_sheng123. The box numbering runs the other way from the
            ' depth section.
            If Form1.ComboBox_MAIL.Text = "迟" And Form1.CheckBox12.Checked = True Then
                ' 迟 with CheckBox12 adds 6 each to QiTypeFlag, xui_ying123 and xui_jing123. With
                ' CheckBox10 it adds xui_yang123 instead of these.
                LungFlag = LungFlag + 9
                QiTypeFlag = QiTypeFlag + 6
                xui_ying123 = xui_ying123 + 6
                xui_jing123 = xui_jing123 + 6
            End If
            ' 迟 with CheckBox11 adds 3 each to StomachFlag and ColdPatternFlag, lighter than the
            ' steps of 6 that the other 迟 boxes use.
            If Form1.ComboBox_MAIL.Text = "迟" And Form1.CheckBox11.Checked = True Then
                SpleenFlag = SpleenFlag + 9
                StomachFlag = StomachFlag + 3
                ColdPatternFlag = ColdPatternFlag + 3
            End If
            ' 迟 with CheckBox10 is the only rate entry that also adds to SpleenFlag from the
            ' bw_sheng123 box.
            If Form1.ComboBox_MAIL.Text = "迟" And Form1.CheckBox10.Checked = True Then
                bw_sheng123 = bw_sheng123 + 9
                SpleenFlag = SpleenFlag + 9
                xui_yang123 = xui_yang123 + 6
            End If

            ' ComboBox_MAIL1 tests only 迟 and 数, so this section is the first place where 缓
            ' scores.
            If Form1.ComboBox_MAIL.Text = "缓" And Form1.CheckBox12.Checked = True Then
                LungFlag = LungFlag + 9
                by_fong123 = by_fong123 + 6
                OrganSurfaceFlag = OrganSurfaceFlag + 3
            End If
            ' 缓 with CheckBox11 or CheckBox10 adds 6 to DampExteriorFlag. With CheckBox12 it adds
            ' by_fong123 and OrganSurfaceFlag instead.
            If Form1.ComboBox_MAIL.Text = "缓" And Form1.CheckBox11.Checked = True Then
                SpleenFlag = SpleenFlag + 9
                QiTypeFlag = QiTypeFlag + 6
                DampExteriorFlag = DampExteriorFlag + 6
            End If
            If Form1.ComboBox_MAIL.Text = "缓" And Form1.CheckBox10.Checked = True Then
                bw_sheng123 = bw_sheng123 + 9
                DampExteriorFlag = DampExteriorFlag + 6
                xui_yang123 = xui_yang123 + 6
            End If

            ' 数 adds 6 each to HeatFlag, ToxinFlag, FireFlag and by_fong123 for every checked box.
            ' This is on top of the non-positional 数. Worked example: 数 in both rate combos with
            ' all three boxes checked gives by_fong123 3 + 18 = 21.
            If Form1.ComboBox_MAIL.Text = "数" And Form1.CheckBox12.Checked = True Then
                LungFlag = LungFlag + 9
                HeatFlag = HeatFlag + 6
                ToxinFlag = ToxinFlag + 6
                FireFlag = FireFlag + 6
                by_fong123 = by_fong123 + 6
            End If
            If Form1.ComboBox_MAIL.Text = "数" And Form1.CheckBox11.Checked = True Then
                ' 数 with CheckBox11 is the only 数 entry in this combo that adds StomachFlag, which
                ' it raises by 9.
                SpleenFlag = SpleenFlag + 9
                StomachFlag = StomachFlag + 9
                HeatFlag = HeatFlag + 6
                ToxinFlag = ToxinFlag + 6
                FireFlag = FireFlag + 6
                by_fong123 = by_fong123 + 6
            End If
            If Form1.ComboBox_MAIL.Text = "数" And Form1.CheckBox10.Checked = True Then
                bw_sheng123 = bw_sheng123 + 9
                HeatFlag = HeatFlag + 6
                ToxinFlag = ToxinFlag + 6
                FireFlag = FireFlag + 6
                by_fong123 = by_fong123 + 6
            End If

            ' 疾 with CheckBox12 raises LiverFlag by 9 as well as LungFlag.
            If Form1.ComboBox_MAIL.Text = "疾" And Form1.CheckBox12.Checked = True Then
                LungFlag = LungFlag + 9
                LiverFlag = LiverFlag + 9
                FireFlag = FireFlag + 6
                xui_jing123 = xui_jing123 + 6
            End If
            If Form1.ComboBox_MAIL.Text = "疾" And Form1.CheckBox11.Checked = True Then
                SpleenFlag = SpleenFlag + 9
                StomachFlag = StomachFlag + 9
                xui_ying123 = xui_ying123 + 6
            End If
            ' 疾 adds no HeatFlag with any box, unlike 数. Its heat-side weight goes to FireFlag
            ' with CheckBox12 and CheckBox10.
            If Form1.ComboBox_MAIL.Text = "疾" And Form1.CheckBox10.Checked = True Then
                bw_sheng123 = bw_sheng123 + 9
                xui_ying123 = xui_ying123 + 6
                FireFlag = FireFlag + 6
            End If
        End If

        '切脉
        If Form1.ComboBox_MAIX1.Text = "" Then
            '相到中
        Else
            ' Positional quality. CheckBox6, CheckBox5 and CheckBox4 send the organ weight to
            ' LungFlag, SpleenFlag and bw_sheng123. 滑 with CheckBox4 is the only entry for this
            ' combo that also adds 9 to LiverFlag.
            If Form1.ComboBox_MAIX1.Text = "滑" And Form1.CheckBox6.Checked = True Then
                LungFlag = LungFlag + 9
                ' 滑 adds 6 to by_tang123 with each checked box. All three boxes therefore give 18,
                ' on top of the 6 from the non-positional 滑.
                by_tang123 = by_tang123 + 6
                HeatPatternFlag = HeatPatternFlag + 3
                by_suiyin123 = by_suiyin123 + 3
            End If
            ' 滑 with CheckBox5 is the only 滑 box in this combo that adds by_sizhi123.
            If Form1.ComboBox_MAIX1.Text = "滑" And Form1.CheckBox5.Checked = True Then
                SpleenFlag = SpleenFlag + 9
                HeatPatternFlag = HeatPatternFlag + 3
                by_sizhi123 = by_sizhi123 + 6
                by_tang123 = by_tang123 + 6
                by_suiyin123 = by_suiyin123 + 3
            End If
            If Form1.ComboBox_MAIX1.Text = "滑" And Form1.CheckBox4.Checked = True Then
                bw_sheng123 = bw_sheng123 + 9
                LiverFlag = LiverFlag + 9
                by_tang123 = by_tang123 + 6
                by_suiyin123 = by_suiyin123 + 3
                ' DampExteriorFlag is raised by 滑 in this combo only through this CheckBox4 block.
                DampExteriorFlag = DampExteriorFlag + 6
                HeatPatternFlag = HeatPatternFlag + 3
            End If

            ' The three 涩 blocks differ only in the organ counter. All three give xui_jing123 6,
            ' JinTypeFlag 6, BloodStasisFlag 3 and QiDeficiencyFlag 3.
            If Form1.ComboBox_MAIX1.Text = "涩" And Form1.CheckBox6.Checked = True Then
                LungFlag = LungFlag + 9
                xui_jing123 = xui_jing123 + 6
                JinTypeFlag = JinTypeFlag + 6
                BloodStasisFlag = BloodStasisFlag + 3
                QiDeficiencyFlag = QiDeficiencyFlag + 3
            End If
            If Form1.ComboBox_MAIX1.Text = "涩" And Form1.CheckBox5.Checked = True Then
                SpleenFlag = SpleenFlag + 9
                xui_jing123 = xui_jing123 + 6
                JinTypeFlag = JinTypeFlag + 6
                BloodStasisFlag = BloodStasisFlag + 3
                QiDeficiencyFlag = QiDeficiencyFlag + 3
            End If
            If Form1.ComboBox_MAIX1.Text = "涩" And Form1.CheckBox4.Checked = True Then
                bw_sheng123 = bw_sheng123 + 9
                xui_jing123 = xui_jing123 + 6
                JinTypeFlag = JinTypeFlag + 6
                BloodStasisFlag = BloodStasisFlag + 3
                QiDeficiencyFlag = QiDeficiencyFlag + 3
            End If

            ' 弦 with CheckBox6 adds only by_tang123 besides LungFlag, while CheckBox5 and
            ' CheckBox4 add by_fong123 as well.
            If Form1.ComboBox_MAIX1.Text = "弦" And Form1.CheckBox6.Checked = True Then
                LungFlag = LungFlag + 9
                by_tang123 = by_tang123 + 6
            End If
            If Form1.ComboBox_MAIX1.Text = "弦" And Form1.CheckBox5.Checked = True Then
                SpleenFlag = SpleenFlag + 9
                by_tang123 = by_tang123 + 6
                by_fong123 = by_fong123 + 6
            End If
            If Form1.ComboBox_MAIX1.Text = "弦" And Form1.CheckBox4.Checked = True Then
                bw_sheng123 = bw_sheng123 + 9
                by_tang123 = by_tang123 + 6
                by_fong123 = by_fong123 + 6
            End If

            ' 紧 with CheckBox4 leaves out the by_sizhi123 step of 3 that CheckBox6 and CheckBox5
            ' include.
            If Form1.ComboBox_MAIX1.Text = "紧" And Form1.CheckBox6.Checked = True Then
                LungFlag = LungFlag + 9
                ColdExteriorFlag = ColdExteriorFlag + 6
                QiDeficiencyFlag = QiDeficiencyFlag + 6
                BloodStasisFlag = BloodStasisFlag + 6
                by_sizhi123 = by_sizhi123 + 3
            End If
            If Form1.ComboBox_MAIX1.Text = "紧" And Form1.CheckBox5.Checked = True Then
                SpleenFlag = SpleenFlag + 9
                ColdExteriorFlag = ColdExteriorFlag + 6
                QiDeficiencyFlag = QiDeficiencyFlag + 6
                BloodStasisFlag = BloodStasisFlag + 6
                by_sizhi123 = by_sizhi123 + 3
            End If
            If Form1.ComboBox_MAIX1.Text = "紧" And Form1.CheckBox4.Checked = True Then
                bw_sheng123 = bw_sheng123 + 9
                ColdExteriorFlag = ColdExteriorFlag + 6
                QiDeficiencyFlag = QiDeficiencyFlag + 6
                BloodStasisFlag = BloodStasisFlag + 6
            End If

            ' 革 with CheckBox6 or CheckBox5 adds 6 each to QiTypeFlag and QiDeficiencyFlag.
            If Form1.ComboBox_MAIX1.Text = "革" And Form1.CheckBox6.Checked = True Then
                LungFlag = LungFlag + 9
                QiTypeFlag = QiTypeFlag + 6
                QiDeficiencyFlag = QiDeficiencyFlag + 6
            End If
            If Form1.ComboBox_MAIX1.Text = "革" And Form1.CheckBox5.Checked = True Then
                SpleenFlag = SpleenFlag + 9
                QiTypeFlag = QiTypeFlag + 6
                QiDeficiencyFlag = QiDeficiencyFlag + 6
            End If
            ' 革 with CheckBox4 adds 12 each to xui_yang123 and xui_ying123, different counters
            ' from those raised by the other two boxes.
            If Form1.ComboBox_MAIX1.Text = "革" And Form1.CheckBox4.Checked = True Then
                bw_sheng123 = bw_sheng123 + 9
                xui_yang123 = xui_yang123 + 12
                xui_ying123 = xui_ying123 + 12
            End If

            ' 牢 adds the same ColdExteriorFlag 6 and QiDeficiencyFlag 6 with every box, so the
            ' boxes differ only in the organ counter.
            If Form1.ComboBox_MAIX1.Text = "牢" And Form1.CheckBox6.Checked = True Then
                LungFlag = LungFlag + 9
                ColdExteriorFlag = ColdExteriorFlag + 6
                QiDeficiencyFlag = QiDeficiencyFlag + 6
            End If
            If Form1.ComboBox_MAIX1.Text = "牢" And Form1.CheckBox5.Checked = True Then
                SpleenFlag = SpleenFlag + 9
                ColdExteriorFlag = ColdExteriorFlag + 6
                QiDeficiencyFlag = QiDeficiencyFlag + 6
            End If
            If Form1.ComboBox_MAIX1.Text = "牢" And Form1.CheckBox4.Checked = True Then
                bw_sheng123 = bw_sheng123 + 9
                ColdExteriorFlag = ColdExteriorFlag + 6
                QiDeficiencyFlag = QiDeficiencyFlag + 6
            End If

            ' 濡 adds QiTypeFlag with CheckBox6 and CheckBox5, DampExteriorFlag only with
            ' CheckBox5, and xui_yang123 only with CheckBox4.
            If Form1.ComboBox_MAIX1.Text = "濡" And Form1.CheckBox6.Checked = True Then
                LungFlag = LungFlag + 9
                QiTypeFlag = QiTypeFlag + 6
            End If
            If Form1.ComboBox_MAIX1.Text = "濡" And Form1.CheckBox5.Checked = True Then
                SpleenFlag = SpleenFlag + 9
                QiTypeFlag = QiTypeFlag + 6
                DampExteriorFlag = DampExteriorFlag + 6
            End If
            If Form1.ComboBox_MAIX1.Text = "濡" And Form1.CheckBox4.Checked = True Then
                bw_sheng123 = bw_sheng123 + 9
                xui_yang123 = xui_yang123 + 6
            End If

            ' 结 adds six counters for each checked box. All three boxes add 18 each to
            ' xui_yang123, BloodStasisFlag, xui_ying123, QiDeficiencyFlag and ColdExteriorFlag.
            If Form1.ComboBox_MAIX1.Text = "结" And Form1.CheckBox6.Checked = True Then
                LungFlag = LungFlag + 9
                xui_yang123 = xui_yang123 + 6
                BloodStasisFlag = BloodStasisFlag + 6
                xui_ying123 = xui_ying123 + 6
                QiDeficiencyFlag = QiDeficiencyFlag + 6
                ColdExteriorFlag = ColdExteriorFlag + 6
            End If
            If Form1.ComboBox_MAIX1.Text = "结" And Form1.CheckBox5.Checked = True Then
                SpleenFlag = SpleenFlag + 9
                xui_yang123 = xui_yang123 + 6
                BloodStasisFlag = BloodStasisFlag + 6
                xui_ying123 = xui_ying123 + 6
                QiDeficiencyFlag = QiDeficiencyFlag + 6
                ColdExteriorFlag = ColdExteriorFlag + 6
            End If
            If Form1.ComboBox_MAIX1.Text = "结" And Form1.CheckBox4.Checked = True Then
                bw_sheng123 = bw_sheng123 + 9
                xui_yang123 = xui_yang123 + 6
                BloodStasisFlag = BloodStasisFlag + 6
                xui_ying123 = xui_ying123 + 6
                QiDeficiencyFlag = QiDeficiencyFlag + 6
                ColdExteriorFlag = ColdExteriorFlag + 6
            End If


            ' 代 adds 6 each to xui_yang123, QiTypeFlag, xui_ying123 and BloodTypeFlag for every
            ' checked box, far more than the 1 per counter from the non-positional 代.
            If Form1.ComboBox_MAIX1.Text = "代" And Form1.CheckBox6.Checked = True Then
                LungFlag = LungFlag + 9
                xui_yang123 = xui_yang123 + 6
                QiTypeFlag = QiTypeFlag + 6
                xui_ying123 = xui_ying123 + 6
                BloodTypeFlag = BloodTypeFlag + 6
            End If
            If Form1.ComboBox_MAIX1.Text = "代" And Form1.CheckBox5.Checked = True Then
                SpleenFlag = SpleenFlag + 9
                xui_yang123 = xui_yang123 + 6
                QiTypeFlag = QiTypeFlag + 6
                xui_ying123 = xui_ying123 + 6
                BloodTypeFlag = BloodTypeFlag + 6
            End If
            If Form1.ComboBox_MAIX1.Text = "代" And Form1.CheckBox4.Checked = True Then
                bw_sheng123 = bw_sheng123 + 9
                xui_yang123 = xui_yang123 + 6
                QiTypeFlag = QiTypeFlag + 6
                xui_ying123 = xui_ying123 + 6
                BloodTypeFlag = BloodTypeFlag + 6
            End If
            ' 促 varies by box. CheckBox6 adds by_tang123, CheckBox5 adds by_sizhi123, both add
            ' QiDeficiencyFlag, and CheckBox4 adds 12 to xui_yang123.
            If Form1.ComboBox_MAIX1.Text = "促" And Form1.CheckBox6.Checked = True Then
                LungFlag = LungFlag + 9
                by_tang123 = by_tang123 + 6
                QiDeficiencyFlag = QiDeficiencyFlag + 6
            End If
            If Form1.ComboBox_MAIX1.Text = "促" And Form1.CheckBox5.Checked = True Then
                SpleenFlag = SpleenFlag + 9
                QiDeficiencyFlag = QiDeficiencyFlag + 6
                by_sizhi123 = by_sizhi123 + 6
            End If
            If Form1.ComboBox_MAIX1.Text = "促" And Form1.CheckBox4.Checked = True Then
                bw_sheng123 = bw_sheng123 + 9
                xui_yang123 = xui_yang123 + 12
            End If
            If Form1.ComboBox_MAIX1.Text = "洪" And Form1.CheckBox6.Checked = True Then
                LungFlag = LungFlag + 9
                HeatPatternFlag = HeatPatternFlag + 6
                HeatFlag = HeatFlag + 6
                FireFlag = FireFlag + 6
                ToxinFlag = ToxinFlag + 6
            End If
            If Form1.ComboBox_MAIX1.Text = "洪" And Form1.CheckBox5.Checked = True Then
                SpleenFlag = SpleenFlag + 9
                HeatPatternFlag = HeatPatternFlag + 6
                HeatFlag = HeatFlag + 6
                FireFlag = FireFlag + 6
                ToxinFlag = ToxinFlag + 6
            End If
            If Form1.ComboBox_MAIX1.Text = "洪" And Form1.CheckBox4.Checked = True Then
                bw_sheng123 = bw_sheng123 + 9
                HeatPatternFlag = HeatPatternFlag + 6
                HeatFlag = HeatFlag + 6
                FireFlag = FireFlag + 6
                ToxinFlag = ToxinFlag + 6
            End If
            ' 细 adds the same four non-organ steps with each box here. The 9 given to
            ' DeficiencyPatternFlag each time is lost if a 实 block below sets that counter to 0.
            If Form1.ComboBox_MAIX1.Text = "细" And Form1.CheckBox6.Checked = True Then
                LungFlag = LungFlag + 9
                QiTypeFlag = QiTypeFlag + 6
                xui_ying123 = xui_ying123 + 6
                BloodTypeFlag = BloodTypeFlag + 6
                DeficiencyPatternFlag = DeficiencyPatternFlag + 9
            End If
            If Form1.ComboBox_MAIX1.Text = "细" And Form1.CheckBox5.Checked = True Then
                SpleenFlag = SpleenFlag + 9
                QiTypeFlag = QiTypeFlag + 6
                xui_ying123 = xui_ying123 + 6
                BloodTypeFlag = BloodTypeFlag + 6
                DeficiencyPatternFlag = DeficiencyPatternFlag + 9
            End If
            ' 细 with any box adds 9 to DeficiencyPatternFlag, against 12 from the non-positional
            ' 细.
            If Form1.ComboBox_MAIX1.Text = "细" And Form1.CheckBox4.Checked = True Then
                bw_sheng123 = bw_sheng123 + 9
                DeficiencyPatternFlag = DeficiencyPatternFlag + 9
                QiTypeFlag = QiTypeFlag + 6
                xui_ying123 = xui_ying123 + 6
                BloodTypeFlag = BloodTypeFlag + 6
            End If
        End If

        ' Second positional quality combo, with CheckBox9, CheckBox8 and CheckBox7. Its weights
        ' largely follow ComboBox_MAIX1. Unlike the Or tests on ComboBox_MAIX12 and
        ' ComboBox_MAIX11, the same quality chosen in both combos is scored twice. Worked example:
        ' 滑 in both, with CheckBox6 and CheckBox9 checked, adds 18 to LungFlag and 12 to
        ' by_tang123.
        If Form1.ComboBox_MAIX2.Text = "" Then
            '相到中
        Else
            If Form1.ComboBox_MAIX2.Text = "滑" And Form1.CheckBox9.Checked = True Then
                ' The 滑 weights for CheckBox9, CheckBox8 and CheckBox7 equal those for CheckBox6,
                ' CheckBox5 and CheckBox4 in ComboBox_MAIX1, including LiverFlag and
                ' DampExteriorFlag with the third box.
                LungFlag = LungFlag + 9
                by_tang123 = by_tang123 + 6
                HeatPatternFlag = HeatPatternFlag + 3
                by_suiyin123 = by_suiyin123 + 3
            End If
            If Form1.ComboBox_MAIX2.Text = "滑" And Form1.CheckBox8.Checked = True Then
                SpleenFlag = SpleenFlag + 9
                HeatPatternFlag = HeatPatternFlag + 3
                by_sizhi123 = by_sizhi123 + 6
                by_tang123 = by_tang123 + 6
                by_suiyin123 = by_suiyin123 + 3
            End If
            If Form1.ComboBox_MAIX2.Text = "滑" And Form1.CheckBox7.Checked = True Then
                bw_sheng123 = bw_sheng123 + 9
                LiverFlag = LiverFlag + 9
                by_tang123 = by_tang123 + 6
                by_suiyin123 = by_suiyin123 + 3
                DampExteriorFlag = DampExteriorFlag + 6
                HeatPatternFlag = HeatPatternFlag + 3
            End If

            If Form1.ComboBox_MAIX2.Text = "涩" And Form1.CheckBox9.Checked = True Then
                LungFlag = LungFlag + 9
                xui_jing123 = xui_jing123 + 6
                JinTypeFlag = JinTypeFlag + 6
                BloodStasisFlag = BloodStasisFlag + 3
                QiDeficiencyFlag = QiDeficiencyFlag + 3
            End If
            If Form1.ComboBox_MAIX2.Text = "涩" And Form1.CheckBox8.Checked = True Then
                SpleenFlag = SpleenFlag + 9
                xui_jing123 = xui_jing123 + 6
                JinTypeFlag = JinTypeFlag + 6
                BloodStasisFlag = BloodStasisFlag + 3
                QiDeficiencyFlag = QiDeficiencyFlag + 3
            End If
            If Form1.ComboBox_MAIX2.Text = "涩" And Form1.CheckBox7.Checked = True Then
                bw_sheng123 = bw_sheng123 + 9
                xui_jing123 = xui_jing123 + 6
                JinTypeFlag = JinTypeFlag + 6
                BloodStasisFlag = BloodStasisFlag + 3
                QiDeficiencyFlag = QiDeficiencyFlag + 3
            End If

            ' 弦 here adds by_fong123 with all three boxes, unlike ComboBox_MAIX1, where CheckBox6
            ' leaves it out.
            If Form1.ComboBox_MAIX2.Text = "弦" And Form1.CheckBox9.Checked = True Then
                LungFlag = LungFlag + 9
                by_tang123 = by_tang123 + 6
                by_fong123 = by_fong123 + 6
            End If
            If Form1.ComboBox_MAIX2.Text = "弦" And Form1.CheckBox8.Checked = True Then
                SpleenFlag = SpleenFlag + 9
                by_tang123 = by_tang123 + 6
                by_fong123 = by_fong123 + 6
            End If
            ' 弦 with CheckBox7 gives bw_sheng123 3, not the 9 that CheckBox4 gives for 弦 in
            ' ComboBox_MAIX1.
            If Form1.ComboBox_MAIX2.Text = "弦" And Form1.CheckBox7.Checked = True Then
                bw_sheng123 = bw_sheng123 + 3
                by_tang123 = by_tang123 + 6
                by_fong123 = by_fong123 + 6
            End If

            If Form1.ComboBox_MAIX2.Text = "紧" And Form1.CheckBox9.Checked = True Then
                LungFlag = LungFlag + 9
                ColdExteriorFlag = ColdExteriorFlag + 6
                QiDeficiencyFlag = QiDeficiencyFlag + 6
                BloodStasisFlag = BloodStasisFlag + 6
                by_sizhi123 = by_sizhi123 + 3
            End If
            If Form1.ComboBox_MAIX2.Text = "紧" And Form1.CheckBox8.Checked = True Then
                SpleenFlag = SpleenFlag + 9
                ColdExteriorFlag = ColdExteriorFlag + 6
                QiDeficiencyFlag = QiDeficiencyFlag + 6
                BloodStasisFlag = BloodStasisFlag + 6
                by_sizhi123 = by_sizhi123 + 3
            End If
            If Form1.ComboBox_MAIX2.Text = "紧" And Form1.CheckBox7.Checked = True Then
                bw_sheng123 = bw_sheng123 + 9
                ColdExteriorFlag = ColdExteriorFlag + 6
                QiDeficiencyFlag = QiDeficiencyFlag + 6
                BloodStasisFlag = BloodStasisFlag + 6
            End If

            If Form1.ComboBox_MAIX2.Text = "革" And Form1.CheckBox9.Checked = True Then
                LungFlag = LungFlag + 9
                QiTypeFlag = QiTypeFlag + 6
                QiDeficiencyFlag = QiDeficiencyFlag + 6
            End If
            If Form1.ComboBox_MAIX2.Text = "革" And Form1.CheckBox8.Checked = True Then
                SpleenFlag = SpleenFlag + 9
                QiTypeFlag = QiTypeFlag + 6
                QiDeficiencyFlag = QiDeficiencyFlag + 6
            End If
            ' 革 with CheckBox7 matches CheckBox4 in ComboBox_MAIX1: 9 to bw_sheng123 and 12 each
            ' to xui_yang123 and xui_ying123.
            If Form1.ComboBox_MAIX2.Text = "革" And Form1.CheckBox7.Checked = True Then
                bw_sheng123 = bw_sheng123 + 9
                xui_yang123 = xui_yang123 + 12
                xui_ying123 = xui_ying123 + 12
            End If

            ' 牢 here adds ColdExteriorFlag 6 and QiDeficiencyFlag 6 with each box, as in
            ' ComboBox_MAIX1. 牢 chosen in both combos with matching boxes therefore doubles them.
            If Form1.ComboBox_MAIX2.Text = "牢" And Form1.CheckBox9.Checked = True Then
                LungFlag = LungFlag + 9
                ColdExteriorFlag = ColdExteriorFlag + 6
                QiDeficiencyFlag = QiDeficiencyFlag + 6
            End If
            If Form1.ComboBox_MAIX2.Text = "牢" And Form1.CheckBox8.Checked = True Then
                SpleenFlag = SpleenFlag + 9
                ColdExteriorFlag = ColdExteriorFlag + 6
                QiDeficiencyFlag = QiDeficiencyFlag + 6
            End If
            If Form1.ComboBox_MAIX2.Text = "牢" And Form1.CheckBox7.Checked = True Then
                bw_sheng123 = bw_sheng123 + 9
                ColdExteriorFlag = ColdExteriorFlag + 6
                QiDeficiencyFlag = QiDeficiencyFlag + 6
            End If

            ' 濡 here repeats ComboBox_MAIX1's 濡 weights box for box.
            If Form1.ComboBox_MAIX2.Text = "濡" And Form1.CheckBox9.Checked = True Then
                LungFlag = LungFlag + 9
                QiTypeFlag = QiTypeFlag + 6
            End If
            If Form1.ComboBox_MAIX2.Text = "濡" And Form1.CheckBox8.Checked = True Then
                SpleenFlag = SpleenFlag + 9
                QiTypeFlag = QiTypeFlag + 6
                DampExteriorFlag = DampExteriorFlag + 6
            End If
            If Form1.ComboBox_MAIX2.Text = "濡" And Form1.CheckBox7.Checked = True Then
                bw_sheng123 = bw_sheng123 + 9
                xui_yang123 = xui_yang123 + 6
            End If

            If Form1.ComboBox_MAIX2.Text = "结" And Form1.CheckBox9.Checked = True Then
                LungFlag = LungFlag + 9
                xui_yang123 = xui_yang123 + 6
                BloodStasisFlag = BloodStasisFlag + 6
                xui_ying123 = xui_ying123 + 6
                QiDeficiencyFlag = QiDeficiencyFlag + 6
                ColdExteriorFlag = ColdExteriorFlag + 6
            End If
            If Form1.ComboBox_MAIX2.Text = "结" And Form1.CheckBox8.Checked = True Then
                SpleenFlag = SpleenFlag + 9
                xui_yang123 = xui_yang123 + 6
                BloodStasisFlag = BloodStasisFlag + 6
                xui_ying123 = xui_ying123 + 6
                QiDeficiencyFlag = QiDeficiencyFlag + 6
                ColdExteriorFlag = ColdExteriorFlag + 6
            End If
            If Form1.ComboBox_MAIX2.Text = "结" And Form1.CheckBox7.Checked = True Then
                bw_sheng123 = bw_sheng123 + 9
                xui_yang123 = xui_yang123 + 6
                BloodStasisFlag = BloodStasisFlag + 6
                xui_ying123 = xui_ying123 + 6
                QiDeficiencyFlag = QiDeficiencyFlag + 6
                ColdExteriorFlag = ColdExteriorFlag + 6
            End If
            If Form1.ComboBox_MAIX2.Text = "代" And Form1.CheckBox9.Checked = True Then
                LungFlag = LungFlag + 9
                xui_yang123 = xui_yang123 + 6
                QiTypeFlag = QiTypeFlag + 6
                xui_ying123 = xui_ying123 + 6
                BloodTypeFlag = BloodTypeFlag + 6
            End If
            If Form1.ComboBox_MAIX2.Text = "代" And Form1.CheckBox8.Checked = True Then
                SpleenFlag = SpleenFlag + 9
                xui_yang123 = xui_yang123 + 6
                QiTypeFlag = QiTypeFlag + 6
                xui_ying123 = xui_ying123 + 6
                BloodTypeFlag = BloodTypeFlag + 6
            End If
            If Form1.ComboBox_MAIX2.Text = "代" And Form1.CheckBox7.Checked = True Then
                bw_sheng123 = bw_sheng123 + 9
                xui_yang123 = xui_yang123 + 6
                QiTypeFlag = QiTypeFlag + 6
                xui_ying123 = xui_ying123 + 6
                BloodTypeFlag = BloodTypeFlag + 6
            End If
            If Form1.ComboBox_MAIX2.Text = "促" And Form1.CheckBox9.Checked = True Then
                LungFlag = LungFlag + 9
                by_tang123 = by_tang123 + 6
                QiDeficiencyFlag = QiDeficiencyFlag + 6
            End If
            If Form1.ComboBox_MAIX2.Text = "促" And Form1.CheckBox8.Checked = True Then
                SpleenFlag = SpleenFlag + 9
                QiDeficiencyFlag = QiDeficiencyFlag + 6
                by_sizhi123 = by_sizhi123 + 6
            End If
            ' 促 with CheckBox7 gives bw_sheng123 3, where CheckBox4 gives 9 for 促 in
            ' ComboBox_MAIX1. The xui_yang123 step of 12 is the same.
            If Form1.ComboBox_MAIX2.Text = "促" And Form1.CheckBox7.Checked = True Then
                bw_sheng123 = bw_sheng123 + 3
                xui_yang123 = xui_yang123 + 12
            End If
            If Form1.ComboBox_MAIX2.Text = "洪" And Form1.CheckBox9.Checked = True Then
                LungFlag = LungFlag + 9
                HeatPatternFlag = HeatPatternFlag + 6
                HeatFlag = HeatFlag + 6
                FireFlag = FireFlag + 6
                ToxinFlag = ToxinFlag + 6
            End If
            If Form1.ComboBox_MAIX2.Text = "洪" And Form1.CheckBox8.Checked = True Then
                SpleenFlag = SpleenFlag + 9
                HeatPatternFlag = HeatPatternFlag + 6
                HeatFlag = HeatFlag + 6
                FireFlag = FireFlag + 6
                ToxinFlag = ToxinFlag + 6
            End If
            If Form1.ComboBox_MAIX2.Text = "洪" And Form1.CheckBox7.Checked = True Then
                bw_sheng123 = bw_sheng123 + 9
                HeatPatternFlag = HeatPatternFlag + 6
                HeatFlag = HeatFlag + 6
                FireFlag = FireFlag + 6
                ToxinFlag = ToxinFlag + 6
            End If
            ' Worked example: 细 in ComboBox_MAIX1 and here, with CheckBox6 and CheckBox9 checked,
            ' adds 9 + 9 = 18 to both DeficiencyPatternFlag and LungFlag.
            If Form1.ComboBox_MAIX2.Text = "细" And Form1.CheckBox9.Checked = True Then
                LungFlag = LungFlag + 9
                QiTypeFlag = QiTypeFlag + 6
                xui_ying123 = xui_ying123 + 6
                BloodTypeFlag = BloodTypeFlag + 6
                DeficiencyPatternFlag = DeficiencyPatternFlag + 9
            End If
            If Form1.ComboBox_MAIX2.Text = "细" And Form1.CheckBox8.Checked = True Then
                SpleenFlag = SpleenFlag + 9
                QiTypeFlag = QiTypeFlag + 6
                xui_ying123 = xui_ying123 + 6
                BloodTypeFlag = BloodTypeFlag + 6
                DeficiencyPatternFlag = DeficiencyPatternFlag + 9
            End If
            If Form1.ComboBox_MAIX2.Text = "细" And Form1.CheckBox7.Checked = True Then
                bw_sheng123 = bw_sheng123 + 9
                QiTypeFlag = QiTypeFlag + 6
                xui_ying123 = xui_ying123 + 6
                BloodTypeFlag = BloodTypeFlag + 6
                DeficiencyPatternFlag = DeficiencyPatternFlag + 9
            End If
        End If

        '***************寸尺*******************
        If Form1.ComboBox_MAIYLWL.Text = "虚" And Form1.CheckBox15.Checked = True Then
            ' Positional strength, using CheckBox15, CheckBox14 and CheckBox13 for LungFlag,
            ' SpleenFlag and bw_sheng123. Unlike the other sections there is no empty-text guard,
            ' but an empty combo fails every test anyway.
            LungFlag = LungFlag + 9
            ' Each 虚 box adds 12 to DeficiencyPatternFlag, so all three give 36. 实 is a different
            ' value of the same combo, so no 实 block in this section can fire in the same call; 实
            ' in ComboBox_xs still can.
            QiTypeFlag = QiTypeFlag + 6
            DeficiencyPatternFlag = DeficiencyPatternFlag + 12
        End If
        If Form1.ComboBox_MAIYLWL.Text = "虚" And Form1.CheckBox14.Checked = True Then
            SpleenFlag = SpleenFlag + 9
            QiTypeFlag = QiTypeFlag + 6
            by_sizhi123 = by_sizhi123 + 6
            DeficiencyPatternFlag = DeficiencyPatternFlag + 12
        End If
        ' 虚 with CheckBox13 adds xui_yang123 6 where the other two boxes add QiTypeFlag.
        ' CheckBox14 also adds by_sizhi123.
        If Form1.ComboBox_MAIYLWL.Text = "虚" And Form1.CheckBox13.Checked = True Then
            bw_sheng123 = bw_sheng123 + 9
            xui_yang123 = xui_yang123 + 6
            DeficiencyPatternFlag = DeficiencyPatternFlag + 12
        End If


        ' 弱 with CheckBox15 matches 虚 with CheckBox15 exactly. With CheckBox13, 弱 adds QiTypeFlag
        ' 6 on top of the steps 虚 gives with that box.
        If Form1.ComboBox_MAIYLWL.Text = "弱" And Form1.CheckBox15.Checked = True Then
            LungFlag = LungFlag + 9
            QiTypeFlag = QiTypeFlag + 6
            DeficiencyPatternFlag = DeficiencyPatternFlag + 12
        End If
        If Form1.ComboBox_MAIYLWL.Text = "弱" And Form1.CheckBox14.Checked = True Then
            SpleenFlag = SpleenFlag + 9
            QiTypeFlag = QiTypeFlag + 6
            DampExteriorFlag = DampExteriorFlag
            DeficiencyPatternFlag = DeficiencyPatternFlag + 12
        End If
        If Form1.ComboBox_MAIYLWL.Text = "弱" And Form1.CheckBox13.Checked = True Then
            bw_sheng123 = bw_sheng123 + 9
            xui_yang123 = xui_yang123 + 6
            QiTypeFlag = QiTypeFlag + 6
            DeficiencyPatternFlag = DeficiencyPatternFlag + 12
        End If


        ' With CheckBox14, 微 raises seven counters, the widest spread in this strength section.
        ' With CheckBox15 and CheckBox14 it is also the only strength value here that adds
        ' ColdPatternFlag.
        If Form1.ComboBox_MAIYLWL.Text = "微" And Form1.CheckBox15.Checked = True Then
            LungFlag = LungFlag + 9
            QiTypeFlag = QiTypeFlag + 6
            ColdPatternFlag = ColdPatternFlag + 3
            by_tang123 = by_tang123 + 6
            DeficiencyPatternFlag = DeficiencyPatternFlag + 12
        End If
        If Form1.ComboBox_MAIYLWL.Text = "微" And Form1.CheckBox14.Checked = True Then
            SpleenFlag = SpleenFlag + 9
            StomachFlag = StomachFlag + 3
            QiTypeFlag = QiTypeFlag + 6
            ColdPatternFlag = ColdPatternFlag + 3
            xui_yang123 = xui_yang123 + 6
            by_sizhi123 = by_sizhi123 + 6
            DeficiencyPatternFlag = DeficiencyPatternFlag + 12
        End If
        If Form1.ComboBox_MAIYLWL.Text = "微" And Form1.CheckBox13.Checked = True Then
            bw_sheng123 = bw_sheng123 + 9
            xui_yang123 = xui_yang123 + 6
            QiTypeFlag = QiTypeFlag + 6
            DeficiencyPatternFlag = DeficiencyPatternFlag + 12
        End If

        ' 实 sets DeficiencyPatternFlag to 0 for each checked box. This throws away all deficiency
        ' weight added so far by the tongue and by every pulse section above. Sections further
        ' down still add to it, so where this block sits in the method decides how much deficiency
        ' weight is left at the end. Worked example: 淡白 tongue (6) plus 细 in the non-positional
        ' quality combos (12) gives 18. 实 with CheckBox15 then sets it to 0, and a later 芤 with
        ' CheckBox30 leaves it at 12. RealPatternFlag also gains 6 for each checked box here.
        If Form1.ComboBox_MAIYLWL.Text = "实" And Form1.CheckBox15.Checked = True Then
            LungFlag = LungFlag + 9
            HeatPatternFlag = HeatPatternFlag + 3
            HeatFlag = HeatFlag + 6
            RealPatternFlag = RealPatternFlag + 6
            DeficiencyPatternFlag = 0
        End If
        If Form1.ComboBox_MAIYLWL.Text = "实" And Form1.CheckBox14.Checked = True Then
            ' 实 with CheckBox14 adds 3 to QiDeficiencyFlag. That counter is separate from
            ' DeficiencyPatternFlag and is not touched by the reset.
            SpleenFlag = SpleenFlag + 9
            QiDeficiencyFlag = QiDeficiencyFlag + 3
            DeficiencyPatternFlag = DeficiencyPatternFlag - 12
            RealPatternFlag = RealPatternFlag + 6
            DeficiencyPatternFlag = 0
        End If
        If Form1.ComboBox_MAIYLWL.Text = "实" And Form1.CheckBox13.Checked = True Then
            bw_sheng123 = bw_sheng123 + 9
            LiverFlag = LiverFlag + 3
            xui_ying123 = xui_ying123 + 6
            FireFlag = FireFlag + 6
            RealPatternFlag = RealPatternFlag + 6
            DeficiencyPatternFlag = 0
        End If

        ' This section runs after the 实 reset in ComboBox_MAIYLWL, so the DeficiencyPatternFlag
        ' weight from 芤 and 散 here survives that reset. 实 in ComboBox_xs can still clear it.
        If Form1.ComboBox_zsmaiwei.Text = "" Then
            '相到中
        Else
            ' Second position group. In this and the next four sections, the three boxes send the
            ' organ weight to bw_xing123, LiverFlag and bw_sheng123 instead of LungFlag,
            ' SpleenFlag and bw_sheng123. bw_sheng123 therefore receives weight from both groups.
            ' Here the boxes are CheckBox30, CheckBox29 and CheckBox28.
            If Form1.ComboBox_zsmaiwei.Text = "浮" And Form1.CheckBox30.Checked = True Then
                bw_xing123 = bw_xing123 + 9
                HeatPatternFlag = HeatPatternFlag + 3
            End If
            If Form1.ComboBox_zsmaiwei.Text = "浮" And Form1.CheckBox29.Checked = True Then
                LiverFlag = LiverFlag + 9
                QiDeficiencyFlag = QiDeficiencyFlag + 6
            End If
            ' 浮 with CheckBox28 gives bw_sheng123 9, against 3 for 浮 with CheckBox3 in
            ' ComboBox_MAIWEI.
            If Form1.ComboBox_zsmaiwei.Text = "浮" And Form1.CheckBox28.Checked = True Then
                bw_sheng123 = bw_sheng123 + 9
                QiTypeFlag = QiTypeFlag + 6
            End If


            ' 芤 with CheckBox30 adds HeatPatternFlag 3 and FireFlag 3 besides the deficiency step.
            ' The other two 芤 boxes add neither.
            If Form1.ComboBox_zsmaiwei.Text = "芤" And Form1.CheckBox30.Checked = True Then
                bw_xing123 = bw_xing123 + 9
                HeatPatternFlag = HeatPatternFlag + 3
                FireFlag = FireFlag + 3
                DeficiencyPatternFlag = DeficiencyPatternFlag + 12
            End If
            If Form1.ComboBox_zsmaiwei.Text = "芤" And Form1.CheckBox29.Checked = True Then
                LiverFlag = LiverFlag + 9
                QiDeficiencyFlag = QiDeficiencyFlag + 6
                BloodTypeFlag = BloodTypeFlag + 6
                DeficiencyPatternFlag = DeficiencyPatternFlag + 12
            End If
            If Form1.ComboBox_zsmaiwei.Text = "芤" And Form1.CheckBox28.Checked = True Then
                bw_sheng123 = bw_sheng123 + 9
                QiTypeFlag = QiTypeFlag + 6
                xui_yang123 = xui_yang123 + 6
                BloodTypeFlag = BloodTypeFlag + 6
                DeficiencyPatternFlag = DeficiencyPatternFlag + 12
            End If

            If Form1.ComboBox_zsmaiwei.Text = "散" And Form1.CheckBox30.Checked = True Then
                bw_xing123 = bw_xing123 + 9
                xui_yang123 = xui_yang123 + 6
                DeficiencyPatternFlag = DeficiencyPatternFlag + 12
            End If
            ' DeficiencyPatternFlag gains 3 and then 12 here, 15 in all, against 12 for 散 with the
            ' other two boxes.
            If Form1.ComboBox_zsmaiwei.Text = "散" And Form1.CheckBox29.Checked = True Then
                LiverFlag = LiverFlag + 9
                QiDeficiencyFlag = QiDeficiencyFlag + 6
                by_suiyin123 = by_suiyin123 + 6
                DeficiencyPatternFlag = DeficiencyPatternFlag + 3
                DeficiencyPatternFlag = DeficiencyPatternFlag + 12
            End If
            ' 散 with CheckBox28 adds by_suiyin123 6, as CheckBox29 does, and xui_yang123 6, as
            ' CheckBox30 does.
            If Form1.ComboBox_zsmaiwei.Text = "散" And Form1.CheckBox28.Checked = True Then
                bw_sheng123 = bw_sheng123 + 9
                by_suiyin123 = by_suiyin123 + 6
                xui_yang123 = xui_yang123 + 6
                DeficiencyPatternFlag = DeficiencyPatternFlag + 12
            End If


            ' 沉 here adds xui_yang123 with CheckBox30 and CheckBox28 and QiDeficiencyFlag with
            ' CheckBox29. No 沉 box here adds to DeficiencyPatternFlag.
            If Form1.ComboBox_zsmaiwei.Text = "沉" And Form1.CheckBox30.Checked = True Then
                bw_xing123 = bw_xing123 + 9
                xui_yang123 = xui_yang123 + 6
            End If
            If Form1.ComboBox_zsmaiwei.Text = "沉" And Form1.CheckBox29.Checked = True Then
                LiverFlag = LiverFlag + 9
                QiDeficiencyFlag = QiDeficiencyFlag + 6
            End If
            If Form1.ComboBox_zsmaiwei.Text = "沉" And Form1.CheckBox28.Checked = True Then
                bw_sheng123 = bw_sheng123 + 9
                by_suiyin123 = by_suiyin123 + 6
                xui_yang123 = xui_yang123 + 6
            End If


            ' 伏 adds BloodStasisFlag with CheckBox30 and CheckBox29 and ColdExteriorFlag with
            ' CheckBox29 and CheckBox28.
            If Form1.ComboBox_zsmaiwei.Text = "伏" And Form1.CheckBox30.Checked = True Then
                bw_xing123 = bw_xing123 + 9
                BloodStasisFlag = BloodStasisFlag + 6
            End If
            If Form1.ComboBox_zsmaiwei.Text = "伏" And Form1.CheckBox29.Checked = True Then
                LiverFlag = LiverFlag + 9
                BloodStasisFlag = BloodStasisFlag + 6
                ColdExteriorFlag = ColdExteriorFlag + 6
            End If
            If Form1.ComboBox_zsmaiwei.Text = "伏" And Form1.CheckBox28.Checked = True Then
                bw_sheng123 = bw_sheng123 + 9
                ColdExteriorFlag = ColdExteriorFlag + 6
                xui_yang123 = xui_yang123 + 6
            End If
        End If

        ' ComboBox_ysmail scores the same four rate values as ComboBox_MAIL but is read
        ' independently. A value chosen in both, with boxes checked in both, scores in both.
        If Form1.ComboBox_ysmail.Text = "" Then
            '相到中
        Else
            ' Rate for the second position group, with CheckBox21, CheckBox20 and CheckBox19.
            If Form1.ComboBox_ysmail.Text = "缓" And Form1.CheckBox21.Checked = True Then
                bw_xing123 = bw_xing123 + 9
                BloodTypeFlag = BloodTypeFlag + 6
            End If
            ' 缓 with CheckBox20 adds four counters, including by_fong123 and bw_luiz123, against
            ' two for CheckBox21 and three for CheckBox19.
            If Form1.ComboBox_ysmail.Text = "缓" And Form1.CheckBox20.Checked = True Then
                LiverFlag = LiverFlag + 9
                QiTypeFlag = QiTypeFlag + 6
                by_fong123 = by_fong123 + 6
                bw_luiz123 = bw_luiz123 + 3
            End If
            If Form1.ComboBox_ysmail.Text = "缓" And Form1.CheckBox19.Checked = True Then
                bw_sheng123 = bw_sheng123 + 9
                JinTypeFlag = JinTypeFlag + 6
                xui_ying123 = xui_ying123 + 6
            End If

            ' 迟 adds 6 to ColdPatternFlag with each box here, so all three give 18, against 3 for
            ' 迟 with CheckBox11 in ComboBox_MAIL.
            If Form1.ComboBox_ysmail.Text = "迟" And Form1.CheckBox21.Checked = True Then
                bw_xing123 = bw_xing123 + 9
                BloodTypeFlag = BloodTypeFlag + 6
                ColdPatternFlag = ColdPatternFlag + 6
                QiDeficiencyFlag = QiDeficiencyFlag + 6
            End If
            If Form1.ComboBox_ysmail.Text = "迟" And Form1.CheckBox20.Checked = True Then
                LiverFlag = LiverFlag + 9
                ColdPatternFlag = ColdPatternFlag + 6
                QiTypeFlag = QiTypeFlag + 6
            End If
            ' CheckBox19 gives 3 to bw_pangguang123 for both 迟 and 数. 缓 and 疾 with that box do
            ' not.
            If Form1.ComboBox_ysmail.Text = "迟" And Form1.CheckBox19.Checked = True Then
                bw_sheng123 = bw_sheng123 + 9
                bw_pangguang123 = bw_pangguang123 + 3
                ColdPatternFlag = ColdPatternFlag + 6
                QiTypeFlag = QiTypeFlag + 6
                xui_yang123 = xui_yang123 + 6
            End If

            If Form1.ComboBox_ysmail.Text = "数" And Form1.CheckBox21.Checked = True Then
                bw_xing123 = bw_xing123 + 9
                FireFlag = FireFlag + 6
                by_fong123 = by_fong123 + 6
                ToxinFlag = ToxinFlag + 6
            End If
            ' 数 with CheckBox20 adds 9 to HeatFlag and 3 to bw_dang123, which the other two boxes
            ' do not.
            If Form1.ComboBox_ysmail.Text = "数" And Form1.CheckBox20.Checked = True Then
                LiverFlag = LiverFlag + 9
                bw_dang123 = bw_dang123 + 3
                HeatFlag = HeatFlag + 9
                FireFlag = FireFlag + 6
                by_fong123 = by_fong123 + 6
                ToxinFlag = ToxinFlag + 6
            End If
            ' 数 with CheckBox19 adds HeatPatternFlag 3, while CheckBox20 adds HeatFlag 9 instead
            ' and CheckBox21 adds neither.
            If Form1.ComboBox_ysmail.Text = "数" And Form1.CheckBox19.Checked = True Then
                bw_sheng123 = bw_sheng123 + 9
                bw_pangguang123 = bw_pangguang123 + 3
                HeatPatternFlag = HeatPatternFlag + 3
                FireFlag = FireFlag + 6
                by_fong123 = by_fong123 + 6
                ToxinFlag = ToxinFlag + 6
            End If
            ' 疾 adds FireFlag with CheckBox21 and xui_ying123 with CheckBox20. CheckBox19 adds
            ' JinTypeFlag and xui_ying123.
            If Form1.ComboBox_ysmail.Text = "疾" And Form1.CheckBox21.Checked = True Then
                bw_xing123 = bw_xing123 + 9
                FireFlag = FireFlag + 6
            End If
            If Form1.ComboBox_ysmail.Text = "疾" And Form1.CheckBox20.Checked = True Then
                LiverFlag = LiverFlag + 9
                xui_ying123 = xui_ying123 + 6
            End If
            If Form1.ComboBox_ysmail.Text = "疾" And Form1.CheckBox19.Checked = True Then
                bw_sheng123 = bw_sheng123 + 9
                JinTypeFlag = JinTypeFlag + 6
                xui_ying123 = xui_ying123 + 6
            End If

        End If

        ' When ComboBox_xs is empty none of these blocks fire, so DeficiencyPatternFlag keeps
        ' whatever the earlier sections left, including a 0 from ComboBox_MAIYLWL.
        If Form1.ComboBox_xs.Text = "" Then
            '相到中

        Else
            ' 实 in this section resets DeficiencyPatternFlag to 0 just as 实 does in the earlier
            ' strength section. After this point only 细 in ComboBox_ysmx1 can raise
            ' DeficiencyPatternFlag again. RealPatternFlag gains 12 and then 6, so 18 for each
            ' checked box; with all three boxes checked that is 54. ComboBox_xs holds one value,
            ' so when it is 实 none of the 虚, 微 or 弱 blocks below can fire and undo the reset.
            If Form1.ComboBox_xs.Text = "实" And Form1.CheckBox18.Checked = True Then
                bw_xing123 = bw_xing123 + 9
                RealPatternFlag = RealPatternFlag + 12
                QiDeficiencyFlag = QiDeficiencyFlag + 6
                RealPatternFlag = RealPatternFlag + 6
                DeficiencyPatternFlag = 0
            End If
            If Form1.ComboBox_xs.Text = "实" And Form1.CheckBox17.Checked = True Then
                LiverFlag = LiverFlag + 9
                RealPatternFlag = RealPatternFlag + 12
                FireFlag = FireFlag + 6
                QiDeficiencyFlag = QiDeficiencyFlag + 6
                RealPatternFlag = RealPatternFlag + 6
                DeficiencyPatternFlag = 0
            End If
            If Form1.ComboBox_xs.Text = "实" And Form1.CheckBox16.Checked = True Then
                bw_sheng123 = bw_sheng123 + 9
                ' bw_dacang123 is raised only here in this method.
                bw_dacang123 = bw_dacang123 + 3
                RealPatternFlag = RealPatternFlag + 12
                QiDeficiencyFlag = QiDeficiencyFlag + 6
                RealPatternFlag = RealPatternFlag + 6
                DeficiencyPatternFlag = 0
            End If


            ' 虚 adds 12 to DeficiencyPatternFlag per checked box. These blocks run only when
            ' ComboBox_xs is 虚, so no reset in this section follows them in the same call.
            If Form1.ComboBox_xs.Text = "虚" And Form1.CheckBox18.Checked = True Then
                bw_xing123 = bw_xing123 + 9
                DeficiencyPatternFlag = DeficiencyPatternFlag + 12
                QiTypeFlag = QiTypeFlag + 6
                xui_yang123 = xui_yang123 + 6
            End If
            ' 虚 with CheckBox17 adds BloodTypeFlag 6. CheckBox18 adds QiTypeFlag and xui_yang123,
            ' and CheckBox16 adds xui_yang123 and ColdExteriorFlag.
            If Form1.ComboBox_xs.Text = "虚" And Form1.CheckBox17.Checked = True Then
                LiverFlag = LiverFlag + 9
                DeficiencyPatternFlag = DeficiencyPatternFlag + 12
                BloodTypeFlag = BloodTypeFlag + 6
            End If
            If Form1.ComboBox_xs.Text = "虚" And Form1.CheckBox16.Checked = True Then
                bw_sheng123 = bw_sheng123 + 9
                DeficiencyPatternFlag = DeficiencyPatternFlag + 12
                xui_yang123 = xui_yang123 + 6
                ColdExteriorFlag = ColdExteriorFlag + 6
            End If

            ' 微 adds 18 to QiTypeFlag, BloodTypeFlag or xui_yang123 depending on the box, the
            ' largest step in this section.
            If Form1.ComboBox_xs.Text = "微" And Form1.CheckBox18.Checked = True Then
                bw_xing123 = bw_xing123 + 9
                DeficiencyPatternFlag = DeficiencyPatternFlag + 12
                QiTypeFlag = QiTypeFlag + 18
                BloodTypeFlag = BloodTypeFlag + 18
            End If
            If Form1.ComboBox_xs.Text = "微" And Form1.CheckBox17.Checked = True Then
                LiverFlag = LiverFlag + 9
                DeficiencyPatternFlag = DeficiencyPatternFlag + 12
                BloodTypeFlag = BloodTypeFlag + 18
            End If
            If Form1.ComboBox_xs.Text = "微" And Form1.CheckBox16.Checked = True Then
                bw_sheng123 = bw_sheng123 + 9
                DeficiencyPatternFlag = DeficiencyPatternFlag + 12
                xui_yang123 = xui_yang123 + 18
                ColdExteriorFlag = ColdExteriorFlag + 6
            End If

            ' 弱 with CheckBox18 adds 12 each to QiTypeFlag and BloodTypeFlag, two-thirds of the 18
            ' that 微 gives with the same box.
            If Form1.ComboBox_xs.Text = "弱" And Form1.CheckBox18.Checked = True Then
                bw_xing123 = bw_xing123 + 9
                DeficiencyPatternFlag = DeficiencyPatternFlag + 12
                QiTypeFlag = QiTypeFlag + 12
                BloodTypeFlag = BloodTypeFlag + 12
            End If
            ' 弱 with CheckBox17 is the only strength entry here that adds to xui_jing123.
            If Form1.ComboBox_xs.Text = "弱" And Form1.CheckBox17.Checked = True Then
                LiverFlag = LiverFlag + 9
                DeficiencyPatternFlag = DeficiencyPatternFlag + 12
                BloodTypeFlag = BloodTypeFlag + 12
                xui_jing123 = xui_jing123 + 12
            End If
            ' 弱 with CheckBox16 adds 12 to xui_ying123. With that box, 虚 and 微 add xui_yang123 and
            ' ColdExteriorFlag instead.
            If Form1.ComboBox_xs.Text = "弱" And Form1.CheckBox16.Checked = True Then
                bw_sheng123 = bw_sheng123 + 9
                DeficiencyPatternFlag = DeficiencyPatternFlag + 12
                xui_ying123 = xui_ying123 + 12
            End If
        End If

        If Form1.ComboBox_ysmx.Text = "" Then
            '相到中
        Else
            ' Quality for the second position group, with CheckBox27, CheckBox26 and CheckBox25.
            ' ComboBox_ysmx1 below repeats it with CheckBox24, CheckBox23 and CheckBox22, and a
            ' value chosen in both combos is scored in both.
            If Form1.ComboBox_ysmx.Text = "滑" And Form1.CheckBox27.Checked = True Then
                bw_xing123 = bw_xing123 + 9
                ' 滑 in this combo adds HeatFlag 6 with each box. 滑 in ComboBox_MAIX1 and
                ' ComboBox_MAIX2 adds no HeatFlag.
                HeatFlag = HeatFlag + 6
                by_tang123 = by_tang123 + 6
                HeatPatternFlag = HeatPatternFlag + 3
                by_suiyin123 = by_suiyin123 + 3
            End If
            If Form1.ComboBox_ysmx.Text = "滑" And Form1.CheckBox26.Checked = True Then
                LiverFlag = LiverFlag + 9
                HeatFlag = HeatFlag + 6
                HeatPatternFlag = HeatPatternFlag + 3
                FireFlag = FireFlag + 6
                by_sizhi123 = by_sizhi123 + 6
                by_tang123 = by_tang123 + 6
                by_suiyin123 = by_suiyin123 + 3
            End If
            If Form1.ComboBox_ysmx.Text = "滑" And Form1.CheckBox25.Checked = True Then
                bw_sheng123 = bw_sheng123 + 9
                bw_pangguang123 = bw_pangguang123 + 3
                ' bw_xiaocang123 gets weight only from 滑 with the bw_sheng123 box, here and in
                ' ComboBox_ysmx1.
                bw_xiaocang123 = bw_xiaocang123 + 3
                HeatFlag = HeatFlag + 6
                HeatPatternFlag = HeatPatternFlag + 3
                by_tang123 = by_tang123 + 6
                by_suiyin123 = by_suiyin123 + 3
            End If

            ' 涩 carries the same four non-organ steps, 6, 6, 3 and 3, in all four positional
            ' quality combos. Only the organ counter changes with the box.
            If Form1.ComboBox_ysmx.Text = "涩" And Form1.CheckBox27.Checked = True Then
                bw_xing123 = bw_xing123 + 9
                xui_jing123 = xui_jing123 + 6
                JinTypeFlag = JinTypeFlag + 6
                BloodStasisFlag = BloodStasisFlag + 3
                QiDeficiencyFlag = QiDeficiencyFlag + 3
            End If
            If Form1.ComboBox_ysmx.Text = "涩" And Form1.CheckBox26.Checked = True Then
                LiverFlag = LiverFlag + 9
                xui_jing123 = xui_jing123 + 6
                JinTypeFlag = JinTypeFlag + 6
                BloodStasisFlag = BloodStasisFlag + 3
                QiDeficiencyFlag = QiDeficiencyFlag + 3
            End If
            If Form1.ComboBox_ysmx.Text = "涩" And Form1.CheckBox25.Checked = True Then
                bw_sheng123 = bw_sheng123 + 9
                xui_jing123 = xui_jing123 + 6
                JinTypeFlag = JinTypeFlag + 6
                BloodStasisFlag = BloodStasisFlag + 3
                QiDeficiencyFlag = QiDeficiencyFlag + 3
            End If


            ' 紧 here includes the by_sizhi123 step of 3 with all three boxes, CheckBox25 included.
            If Form1.ComboBox_ysmx.Text = "紧" And Form1.CheckBox27.Checked = True Then
                bw_xing123 = bw_xing123 + 9
                ColdExteriorFlag = ColdExteriorFlag + 6
                QiDeficiencyFlag = QiDeficiencyFlag + 6
                BloodStasisFlag = BloodStasisFlag + 6
                by_sizhi123 = by_sizhi123 + 3
            End If
            If Form1.ComboBox_ysmx.Text = "紧" And Form1.CheckBox26.Checked = True Then
                LiverFlag = LiverFlag + 9
                ColdExteriorFlag = ColdExteriorFlag + 6
                QiDeficiencyFlag = QiDeficiencyFlag + 6
                BloodStasisFlag = BloodStasisFlag + 6
                by_sizhi123 = by_sizhi123 + 3
            End If
            If Form1.ComboBox_ysmx.Text = "紧" And Form1.CheckBox25.Checked = True Then
                bw_sheng123 = bw_sheng123 + 9
                ColdExteriorFlag = ColdExteriorFlag + 6
                QiDeficiencyFlag = QiDeficiencyFlag + 6
                BloodStasisFlag = BloodStasisFlag + 6
                by_sizhi123 = by_sizhi123 + 3
            End If

            If Form1.ComboBox_ysmx.Text = "弦" And Form1.CheckBox27.Checked = True Then
                bw_xing123 = bw_xing123 + 9
                by_tang123 = by_tang123 + 6
                by_fong123 = by_fong123 + 6
            End If
            ' 弦 with CheckBox26 here and with CheckBox23 in ComboBox_ysmx1 adds 9 to bw_dang123.
            ' These are the largest bw_dang123 steps in this method.
            If Form1.ComboBox_ysmx.Text = "弦" And Form1.CheckBox26.Checked = True Then
                LiverFlag = LiverFlag + 9
                bw_dang123 = bw_dang123 + 9
                by_tang123 = by_tang123 + 6
                by_fong123 = by_fong123 + 6
            End If
            If Form1.ComboBox_ysmx.Text = "弦" And Form1.CheckBox25.Checked = True Then
                bw_sheng123 = bw_sheng123 + 9
                bw_pangguang123 = bw_pangguang123 + 3
                by_tang123 = by_tang123 + 6
                by_fong123 = by_fong123 + 6
            End If

            ' 革 in this combo takes a lighter set than in ComboBox_MAIX1. With CheckBox25 it adds
            ' 6 to xui_yang123 and nothing to xui_ying123.
            If Form1.ComboBox_ysmx.Text = "革" And Form1.CheckBox27.Checked = True Then
                bw_xing123 = bw_xing123 + 9
                QiTypeFlag = QiTypeFlag + 6
                BloodTypeFlag = BloodTypeFlag + 6
            End If
            If Form1.ComboBox_ysmx.Text = "革" And Form1.CheckBox26.Checked = True Then
                LiverFlag = LiverFlag + 9
                BloodTypeFlag = BloodTypeFlag + 6
                QiDeficiencyFlag = QiDeficiencyFlag + 6
            End If
            If Form1.ComboBox_ysmx.Text = "革" And Form1.CheckBox25.Checked = True Then
                bw_sheng123 = bw_sheng123 + 9
                xui_yang123 = xui_yang123 + 6
            End If

            ' 牢 with CheckBox27 adds QiTypeFlag and BloodTypeFlag 6 and ColdPatternFlag 3. It does
            ' not add the ColdExteriorFlag and QiDeficiencyFlag steps that 牢 gives in
            ' ComboBox_MAIX1.
            If Form1.ComboBox_ysmx.Text = "牢" And Form1.CheckBox27.Checked = True Then
                bw_xing123 = bw_xing123 + 9
                QiTypeFlag = QiTypeFlag + 6
                BloodTypeFlag = BloodTypeFlag + 6
                ColdPatternFlag = ColdPatternFlag + 3
            End If
            ' 牢 with CheckBox26 is the only entry in this combo that does not give the box's organ
            ' counter 9. LiverFlag gains 3, while ColdPatternFlag gains 9.
            If Form1.ComboBox_ysmx.Text = "牢" And Form1.CheckBox26.Checked = True Then
                ColdPatternFlag = ColdPatternFlag + 9
                LiverFlag = LiverFlag + 3
                by_tang123 = by_tang123 + 6
                DampExteriorFlag = DampExteriorFlag + 6
                QiDeficiencyFlag = QiDeficiencyFlag + 6
            End If
            If Form1.ComboBox_ysmx.Text = "牢" And Form1.CheckBox25.Checked = True Then
                bw_sheng123 = bw_sheng123 + 9
                QiDeficiencyFlag = QiDeficiencyFlag + 3
                ColdPatternFlag = ColdPatternFlag + 3
                by_suiyin123 = by_suiyin123 + 6
            End If

            ' 濡 adds BloodTypeFlag 6 with all three boxes, and QiTypeFlag only with CheckBox27.
            If Form1.ComboBox_ysmx.Text = "濡" And Form1.CheckBox27.Checked = True Then
                bw_xing123 = bw_xing123 + 9
                QiTypeFlag = QiTypeFlag + 6
                BloodTypeFlag = BloodTypeFlag + 6
            End If
            If Form1.ComboBox_ysmx.Text = "濡" And Form1.CheckBox26.Checked = True Then
                LiverFlag = LiverFlag + 9
                BloodTypeFlag = BloodTypeFlag + 6
            End If
            ' 濡 with CheckBox25 adds JinTypeFlag 6, not the xui_yang123 step that 濡 with CheckBox4
            ' gives in ComboBox_MAIX1.
            If Form1.ComboBox_ysmx.Text = "濡" And Form1.CheckBox25.Checked = True Then
                bw_sheng123 = bw_sheng123 + 9
                BloodTypeFlag = BloodTypeFlag + 6
                JinTypeFlag = JinTypeFlag + 6
            End If

            If Form1.ComboBox_ysmx.Text = "洪" And Form1.CheckBox27.Checked = True Then
                bw_xing123 = bw_xing123 + 9
                HeatPatternFlag = HeatPatternFlag + 6
                HeatFlag = HeatFlag + 6
                FireFlag = FireFlag + 6
                ToxinFlag = ToxinFlag + 6
            End If
            If Form1.ComboBox_ysmx.Text = "洪" And Form1.CheckBox26.Checked = True Then
                LiverFlag = LiverFlag + 9
                HeatPatternFlag = HeatPatternFlag + 6
                HeatFlag = HeatFlag + 6
                FireFlag = FireFlag + 6
                ToxinFlag = ToxinFlag + 6
            End If
            If Form1.ComboBox_ysmx.Text = "洪" And Form1.CheckBox25.Checked = True Then
                bw_sheng123 = bw_sheng123 + 9
                HeatPatternFlag = HeatPatternFlag + 6
                HeatFlag = HeatFlag + 6
                FireFlag = FireFlag + 6
                ToxinFlag = ToxinFlag + 6
            End If

            ' 细 adds 6 each to QiTypeFlag and BloodTypeFlag with every box. The three blocks
            ' differ only in the organ counter.
            If Form1.ComboBox_ysmx.Text = "细" And Form1.CheckBox27.Checked = True Then
                bw_xing123 = bw_xing123 + 9
                QiTypeFlag = QiTypeFlag + 6
                BloodTypeFlag = BloodTypeFlag + 6
            End If
            If Form1.ComboBox_ysmx.Text = "细" And Form1.CheckBox26.Checked = True Then
                LiverFlag = LiverFlag + 9
                QiTypeFlag = QiTypeFlag + 6
                BloodTypeFlag = BloodTypeFlag + 6
            End If
            If Form1.ComboBox_ysmx.Text = "细" And Form1.CheckBox25.Checked = True Then
                bw_sheng123 = bw_sheng123 + 9
                QiTypeFlag = QiTypeFlag + 6
                BloodTypeFlag = BloodTypeFlag + 6
            End If

            If Form1.ComboBox_ysmx.Text = "促" And Form1.CheckBox27.Checked = True Then
                bw_xing123 = bw_xing123 + 9
                FireFlag = FireFlag + 6
            End If
            ' 促 adds 6 to FireFlag with every box. Only CheckBox26 also adds DrynessFlag.
            If Form1.ComboBox_ysmx.Text = "促" And Form1.CheckBox26.Checked = True Then
                FireFlag = FireFlag + 6
                LiverFlag = LiverFlag + 9
                DrynessFlag = DrynessFlag + 6
            End If
            ' 促 with CheckBox25 adds xui_ying123 6. CheckBox27 and CheckBox26 do not.
            If Form1.ComboBox_ysmx.Text = "促" And Form1.CheckBox25.Checked = True Then
                bw_sheng123 = bw_sheng123 + 9
                FireFlag = FireFlag + 6
                xui_ying123 = xui_ying123 + 6
            End If
            ' 代 adds the same four steps of 6 with each box here, as it does in ComboBox_MAIX1 and
            ' ComboBox_MAIX2.
            If Form1.ComboBox_ysmx.Text = "代" And Form1.CheckBox27.Checked = True Then
                bw_xing123 = bw_xing123 + 9
                xui_yang123 = xui_yang123 + 6
                QiTypeFlag = QiTypeFlag + 6
                xui_ying123 = xui_ying123 + 6
                BloodTypeFlag = BloodTypeFlag + 6
            End If
            If Form1.ComboBox_ysmx.Text = "代" And Form1.CheckBox26.Checked = True Then
                LiverFlag = LiverFlag + 9
                xui_yang123 = xui_yang123 + 6
                QiTypeFlag = QiTypeFlag + 6
                xui_ying123 = xui_ying123 + 6
                BloodTypeFlag = BloodTypeFlag + 6
            End If
            If Form1.ComboBox_ysmx.Text = "代" And Form1.CheckBox25.Checked = True Then
                bw_sheng123 = bw_sheng123 + 9
                xui_yang123 = xui_yang123 + 6
                QiTypeFlag = QiTypeFlag + 6
                xui_ying123 = xui_ying123 + 6
                BloodTypeFlag = BloodTypeFlag + 6
            End If

            ' 结 adds the same weights with all three boxes apart from the organ counter.
            If Form1.ComboBox_ysmx.Text = "结" And Form1.CheckBox27.Checked = True Then
                bw_xing123 = bw_xing123 + 9
                xui_yang123 = xui_yang123 + 6
                BloodStasisFlag = BloodStasisFlag + 6
                xui_ying123 = xui_ying123 + 6
                QiDeficiencyFlag = QiDeficiencyFlag + 6
                ColdExteriorFlag = ColdExteriorFlag + 6

            End If
            If Form1.ComboBox_ysmx.Text = "结" And Form1.CheckBox26.Checked = True Then
                LiverFlag = LiverFlag + 9
                xui_yang123 = xui_yang123 + 6
                BloodStasisFlag = BloodStasisFlag + 6
                xui_ying123 = xui_ying123 + 6
                QiDeficiencyFlag = QiDeficiencyFlag + 6
                ColdExteriorFlag = ColdExteriorFlag + 6
            End If
            If Form1.ComboBox_ysmx.Text = "结" And Form1.CheckBox25.Checked = True Then
                bw_sheng123 = bw_sheng123 + 9
                xui_yang123 = xui_yang123 + 6
                BloodStasisFlag = BloodStasisFlag + 6
                xui_ying123 = xui_ying123 + 6
                QiDeficiencyFlag = QiDeficiencyFlag + 6
                ColdExteriorFlag = ColdExteriorFlag + 6
            End If
        End If


        ' This is the last scoring section, and no reset follows it. The DeficiencyPatternFlag
        ' steps of its 细 entries are therefore kept in full at the end of the method.
        If Form1.ComboBox_ysmx1.Text = "" Then
            '相到中


        Else
            ' 滑 in this combo keeps HeatFlag and HeatPatternFlag but leaves out the by_tang123 and
            ' by_suiyin123 steps that 滑 in ComboBox_ysmx adds.
            If Form1.ComboBox_ysmx1.Text = "滑" And Form1.CheckBox24.Checked = True Then
                bw_xing123 = bw_xing123 + 9
                HeatFlag = HeatFlag + 6
                HeatPatternFlag = HeatPatternFlag + 3
            End If
            If Form1.ComboBox_ysmx1.Text = "滑" And Form1.CheckBox23.Checked = True Then
                LiverFlag = LiverFlag + 9
                HeatFlag = HeatFlag + 6
                HeatPatternFlag = HeatPatternFlag + 3
                FireFlag = FireFlag + 6
            End If
            ' 滑 with CheckBox22 adds 9 to bw_pangguang123, against 3 for the same choice with
            ' CheckBox25 in ComboBox_ysmx.
            If Form1.ComboBox_ysmx1.Text = "滑" And Form1.CheckBox22.Checked = True Then
                bw_sheng123 = bw_sheng123 + 9
                bw_pangguang123 = bw_pangguang123 + 9
                bw_xiaocang123 = bw_xiaocang123 + 3
                HeatFlag = HeatFlag + 6
                HeatPatternFlag = HeatPatternFlag + 3
            End If

            If Form1.ComboBox_ysmx1.Text = "涩" And Form1.CheckBox24.Checked = True Then
                bw_xing123 = bw_xing123 + 9
                xui_jing123 = xui_jing123 + 6
                JinTypeFlag = JinTypeFlag + 6
                BloodStasisFlag = BloodStasisFlag + 3
                QiDeficiencyFlag = QiDeficiencyFlag + 3
            End If
            If Form1.ComboBox_ysmx1.Text = "涩" And Form1.CheckBox23.Checked = True Then
                LiverFlag = LiverFlag + 9
                xui_jing123 = xui_jing123 + 6
                JinTypeFlag = JinTypeFlag + 6
                BloodStasisFlag = BloodStasisFlag + 3
                QiDeficiencyFlag = QiDeficiencyFlag + 3
            End If
            If Form1.ComboBox_ysmx1.Text = "涩" And Form1.CheckBox22.Checked = True Then
                bw_sheng123 = bw_sheng123 + 9
                xui_jing123 = xui_jing123 + 6
                JinTypeFlag = JinTypeFlag + 6
                BloodStasisFlag = BloodStasisFlag + 3
                QiDeficiencyFlag = QiDeficiencyFlag + 3
            End If

            If Form1.ComboBox_ysmx1.Text = "紧" And Form1.CheckBox24.Checked = True Then
                bw_xing123 = bw_xing123 + 9
                ColdExteriorFlag = ColdExteriorFlag + 6
                QiDeficiencyFlag = QiDeficiencyFlag + 6
                BloodStasisFlag = BloodStasisFlag + 6
                by_sizhi123 = by_sizhi123 + 3
            End If
            If Form1.ComboBox_ysmx1.Text = "紧" And Form1.CheckBox23.Checked = True Then
                LiverFlag = LiverFlag + 9
                ColdExteriorFlag = ColdExteriorFlag + 6
                QiDeficiencyFlag = QiDeficiencyFlag + 6
                BloodStasisFlag = BloodStasisFlag + 6
                by_sizhi123 = by_sizhi123 + 3
            End If
            ' 紧 with CheckBox22 has no by_sizhi123 step, unlike 紧 with CheckBox25 in
            ' ComboBox_ysmx.
            If Form1.ComboBox_ysmx1.Text = "紧" And Form1.CheckBox22.Checked = True Then
                bw_sheng123 = bw_sheng123 + 9
                ColdExteriorFlag = ColdExteriorFlag + 6
                QiDeficiencyFlag = QiDeficiencyFlag + 6
                BloodStasisFlag = BloodStasisFlag + 6
            End If

            If Form1.ComboBox_ysmx1.Text = "弦" And Form1.CheckBox24.Checked = True Then
                bw_xing123 = bw_xing123 + 9
                by_tang123 = by_tang123 + 6
                by_fong123 = by_fong123 + 6
            End If
            If Form1.ComboBox_ysmx1.Text = "弦" And Form1.CheckBox23.Checked = True Then
                LiverFlag = LiverFlag + 9
                bw_dang123 = bw_dang123 + 9
                by_tang123 = by_tang123 + 6
                by_fong123 = by_fong123 + 6
            End If
            ' 弦 with CheckBox22 gives bw_sheng123 3 rather than 9, and adds bw_pangguang123 3 as
            ' in ComboBox_ysmx.
            If Form1.ComboBox_ysmx1.Text = "弦" And Form1.CheckBox22.Checked = True Then
                bw_sheng123 = bw_sheng123 + 3
                bw_pangguang123 = bw_pangguang123 + 3
                by_tang123 = by_tang123 + 6
                by_fong123 = by_fong123 + 6
            End If

            ' 革 repeats ComboBox_ysmx's 革 weights box for box.
            If Form1.ComboBox_ysmx1.Text = "革" And Form1.CheckBox24.Checked = True Then
                bw_xing123 = bw_xing123 + 9
                QiTypeFlag = QiTypeFlag + 6
                BloodTypeFlag = BloodTypeFlag + 6
            End If
            If Form1.ComboBox_ysmx1.Text = "革" And Form1.CheckBox23.Checked = True Then
                LiverFlag = LiverFlag + 9
                BloodTypeFlag = BloodTypeFlag + 6
                QiDeficiencyFlag = QiDeficiencyFlag + 6
            End If
            If Form1.ComboBox_ysmx1.Text = "革" And Form1.CheckBox22.Checked = True Then
                bw_sheng123 = bw_sheng123 + 9
                xui_yang123 = xui_yang123 + 6
            End If


            If Form1.ComboBox_ysmx1.Text = "牢" And Form1.CheckBox24.Checked = True Then
                bw_xing123 = bw_xing123 + 9
                QiTypeFlag = QiTypeFlag + 6
                BloodTypeFlag = BloodTypeFlag + 6
                ColdPatternFlag = ColdPatternFlag + 3
            End If
            ' 牢 with CheckBox23 matches 牢 with CheckBox26 in ComboBox_ysmx, with LiverFlag 3 and
            ' ColdPatternFlag 9.
            If Form1.ComboBox_ysmx1.Text = "牢" And Form1.CheckBox23.Checked = True Then
                ColdPatternFlag = ColdPatternFlag + 9
                LiverFlag = LiverFlag + 3
                by_tang123 = by_tang123 + 6
                DampExteriorFlag = DampExteriorFlag + 6
                QiDeficiencyFlag = QiDeficiencyFlag + 6
            End If
            If Form1.ComboBox_ysmx1.Text = "牢" And Form1.CheckBox22.Checked = True Then
                bw_sheng123 = bw_sheng123 + 9
                QiDeficiencyFlag = QiDeficiencyFlag + 3
                ColdPatternFlag = ColdPatternFlag + 3
                by_suiyin123 = by_suiyin123 + 6
            End If

            ' 濡 repeats ComboBox_ysmx's 濡 weights box for box.
            If Form1.ComboBox_ysmx1.Text = "濡" And Form1.CheckBox24.Checked = True Then
                bw_xing123 = bw_xing123 + 9
                QiTypeFlag = QiTypeFlag + 6
                BloodTypeFlag = BloodTypeFlag + 6
            End If
            If Form1.ComboBox_ysmx1.Text = "濡" And Form1.CheckBox23.Checked = True Then
                LiverFlag = LiverFlag + 9
                BloodTypeFlag = BloodTypeFlag + 6
            End If
            If Form1.ComboBox_ysmx1.Text = "濡" And Form1.CheckBox22.Checked = True Then
                bw_sheng123 = bw_sheng123 + 9
                BloodTypeFlag = BloodTypeFlag + 6
                JinTypeFlag = JinTypeFlag + 6
            End If

            ' Worked example: 洪 in ComboBox_ysmx with CheckBox27 and here with CheckBox24 gives
            ' HeatFlag 6 + 6 = 12, and bw_xing123 9 + 9 = 18.
            If Form1.ComboBox_ysmx1.Text = "洪" And Form1.CheckBox24.Checked = True Then
                bw_xing123 = bw_xing123 + 9
                HeatPatternFlag = HeatPatternFlag + 6
                HeatFlag = HeatFlag + 6
                FireFlag = FireFlag + 6
                ToxinFlag = ToxinFlag + 6
            End If
            If Form1.ComboBox_ysmx1.Text = "洪" And Form1.CheckBox23.Checked = True Then
                LiverFlag = LiverFlag + 9
                HeatPatternFlag = HeatPatternFlag + 6
                HeatFlag = HeatFlag + 6
                FireFlag = FireFlag + 6
                ToxinFlag = ToxinFlag + 6
            End If
            If Form1.ComboBox_ysmx1.Text = "洪" And Form1.CheckBox22.Checked = True Then
                bw_sheng123 = bw_sheng123 + 9
                HeatPatternFlag = HeatPatternFlag + 6
                HeatFlag = HeatFlag + 6
                FireFlag = FireFlag + 6
                ToxinFlag = ToxinFlag + 6
            End If

            ' 细 here adds 12 to DeficiencyPatternFlag, which 细 in ComboBox_ysmx does not. Because
            ' this runs after the 实 reset in ComboBox_xs, this weight is kept.
            If Form1.ComboBox_ysmx1.Text = "细" And Form1.CheckBox24.Checked = True Then
                bw_xing123 = bw_xing123 + 9
                QiTypeFlag = QiTypeFlag + 6
                BloodTypeFlag = BloodTypeFlag + 6
                DeficiencyPatternFlag = DeficiencyPatternFlag + 12
            End If
            ' Worked example: 实 in ComboBox_xs with CheckBox17 sets DeficiencyPatternFlag to 0. 细
            ' here with CheckBox23 and CheckBox22 then leaves it at 24.
            If Form1.ComboBox_ysmx1.Text = "细" And Form1.CheckBox23.Checked = True Then
                DeficiencyPatternFlag = DeficiencyPatternFlag + 12
                LiverFlag = LiverFlag + 9
                QiTypeFlag = QiTypeFlag + 6
                BloodTypeFlag = BloodTypeFlag + 6
            End If
            If Form1.ComboBox_ysmx1.Text = "细" And Form1.CheckBox22.Checked = True Then
                bw_sheng123 = bw_sheng123 + 9
                QiTypeFlag = QiTypeFlag + 6
                BloodTypeFlag = BloodTypeFlag + 6
                DeficiencyPatternFlag = DeficiencyPatternFlag + 12
            End If

            If Form1.ComboBox_ysmx1.Text = "促" And Form1.CheckBox24.Checked = True Then
                bw_xing123 = bw_xing123 + 9
                FireFlag = FireFlag + 6
            End If
            ' 促 repeats ComboBox_ysmx's 促 weights box for box, including DrynessFlag 6 with the
            ' LiverFlag box.
            If Form1.ComboBox_ysmx1.Text = "促" And Form1.CheckBox23.Checked = True Then
                FireFlag = FireFlag + 6
                LiverFlag = LiverFlag + 9
                DrynessFlag = DrynessFlag + 6
            End If
            If Form1.ComboBox_ysmx1.Text = "促" And Form1.CheckBox22.Checked = True Then
                bw_sheng123 = bw_sheng123 + 9
                FireFlag = FireFlag + 6
                xui_ying123 = xui_ying123 + 6
            End If
            If Form1.ComboBox_ysmx1.Text = "代" And Form1.CheckBox24.Checked = True Then
                bw_xing123 = bw_xing123 + 9
                xui_yang123 = xui_yang123 + 6
                QiTypeFlag = QiTypeFlag + 6
                xui_ying123 = xui_ying123 + 6
                BloodTypeFlag = BloodTypeFlag + 6
            End If
            If Form1.ComboBox_ysmx1.Text = "代" And Form1.CheckBox23.Checked = True Then
                LiverFlag = LiverFlag + 9
                xui_yang123 = xui_yang123 + 6
                QiTypeFlag = QiTypeFlag + 6
                xui_ying123 = xui_ying123 + 6
                BloodTypeFlag = BloodTypeFlag + 6
            End If
            If Form1.ComboBox_ysmx1.Text = "代" And Form1.CheckBox22.Checked = True Then
                bw_sheng123 = bw_sheng123 + 9
                xui_yang123 = xui_yang123 + 6
                QiTypeFlag = QiTypeFlag + 6
                xui_ying123 = xui_ying123 + 6
                BloodTypeFlag = BloodTypeFlag + 6
            End If

            ' 结 here adds the same five non-organ steps of 6 as 结 in ComboBox_ysmx. The same value
            ' chosen in both combos with matching boxes doubles them.
            If Form1.ComboBox_ysmx1.Text = "结" And Form1.CheckBox24.Checked = True Then
                bw_xing123 = bw_xing123 + 9
                xui_yang123 = xui_yang123 + 6
                BloodStasisFlag = BloodStasisFlag + 6
                xui_ying123 = xui_ying123 + 6
                QiDeficiencyFlag = QiDeficiencyFlag + 6
                ColdExteriorFlag = ColdExteriorFlag + 6
            End If
            If Form1.ComboBox_ysmx1.Text = "结" And Form1.CheckBox23.Checked = True Then
                LiverFlag = LiverFlag + 9
                xui_yang123 = xui_yang123 + 6
                BloodStasisFlag = BloodStasisFlag + 6
                xui_ying123 = xui_ying123 + 6
                QiDeficiencyFlag = QiDeficiencyFlag + 6
                ColdExteriorFlag = ColdExteriorFlag + 6
            End If
            If Form1.ComboBox_ysmx1.Text = "结" And Form1.CheckBox22.Checked = True Then
                bw_sheng123 = bw_sheng123 + 9
                xui_yang123 = xui_yang123 + 6
                BloodStasisFlag = BloodStasisFlag + 6
                xui_ying123 = xui_ying123 + 6
                QiDeficiencyFlag = QiDeficiencyFlag + 6
                ColdExteriorFlag = ColdExteriorFlag + 6
            End If
        End If

        ' Resets the progress bar and clears the status text set at entry. Setting Value to 0
        ' needs the bar's Minimum to be 0 or less; otherwise ToolStripProgressBar throws
        ' ArgumentOutOfRangeException.
        Form1.ToolStripProgressBar2.Value = 0
        ' The status text is cleared only when control reaches this line. If any step above
        ' throws, the text set at entry stays visible, because no handler wraps this method.
        Form1.ToolStripTextBox1.Text = ""

    End Sub
End Class
