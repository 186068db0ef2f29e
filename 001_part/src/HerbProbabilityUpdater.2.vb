' Turns the inspection (望诊) and inquiry (问诊) choices on Form1 into weighted scores, and also
' builds a combined syndrome note. Each combo box is read in a fixed order of labelled blocks, and
' a GoTo skips a block when its box is empty. An exact text match adds 3, 6, 9 or 12 to
' class-level score fields shared with the rest of the partial class. The method only ever adds to
' those fields, so their values before the call carry over. An OleDb connection from strCon_sjk
' stays open around the inquiry blocks, and the method ends by clearing TextBox_zysz and copying
' each selection into local strings.
Partial Public Class HerbProbabilityUpdater
    ''' <summary>
    ''' Reads Form1's default-instance controls directly, so it must run on the UI thread after the
    ''' user has made selections. Each call adds on top of the existing scores: running it twice
    ''' with "有神" chosen raises RealPatternFlag by 18.
    ''' </summary>
    Public Sub cl_zysz_wenzwangz()
        ' DoEvents handles pending window messages so the new status text can repaint before the
        ' long run of comparisons blocks the UI thread.
        Form1.ToolStripTextBox1.Text = "望诊问诊..."
        Application.DoEvents()

        Dim cmd1 As System.Data.OleDb.OleDbCommand

        ' These locals exist only for this call and are filled near the end, after all scoring is
        ' done.
        Dim olestr_zysz_wz55_xuny As String
        Dim olestr_zysz_wz54_xuny As String
        Dim olestr_zysz_wz53_xuny As String
        Dim olestr_zysz_wz51_xuny As String
        Dim olestr_zysz_wz49_xuny As String
        Dim olestr_zysz_wz47_xuny As String
        Dim olestr_zysz_wz46_xuny As String
        Dim olestr_zysz_wz45_xuny As String
        Dim olestr_zysz_wz44_xuny As String
        Dim olestr_zysz_wz43_xuny As String
        Dim olestr_zysz_wz42_xuny As String
        Dim olestr_zysz_wz41_xuny As String
        Dim olestr_zysz_wz40_xuny As String
        Dim olestr_zysz_wz39_xuny As String
        Dim olestr_zysz_wz38_xuny As String
        Dim olestr_zysz_wz37_xuny As String
        Dim olestr_zysz_wz36_xuny As String
        Dim olestr_zysz_wz35_xuny As String
        Dim olestr_zysz_wz34_xuny As String
        Dim olestr_zysz_wz31_xuny As String
        Dim olestr_zysz_wz28_xuny As String
        Dim olestr_zysz_wz27_xuny As String
        Dim olestr_zysz_wz21_xuny As String
        Dim olestr_zysz_wz20_xuny As String
        Dim olestr_zysz_wz19_xuny As String
        Dim olestr_zysz_wz16_xuny As String
        Dim olestr_zysz_wz12_xuny As String
        Dim cmd As System.Data.OleDb.OleDbCommand
        Dim cn1 As OleDb.OleDbConnection
        ' Puts the ComboBox_zztd text in parentheses after the ComboBox_hzzyzz text only when it
        ' is non-empty. For example, "A" and "B" give "A(B)", while "A" and "" give just "A".
        If Form1.ComboBox_zztd.Text <> "" Then
            ClinicalSyndromeNote = Form1.ComboBox_hzzyzz.Text & "(" & Form1.ComboBox_zztd.Text & ")"
        Else
            ClinicalSyndromeNote = Form1.ComboBox_hzzyzz.Text
        End If

        TrimWorkingSet(System.Diagnostics.Process.GetCurrentProcess)
        TrimWorkingSet(System.Diagnostics.Process.GetCurrentProcess)
        '----------------------望
        If Form1.ComboBox32.Text = "" Then GoTo Label_zysz_wenzhs_wangz46
        ' Only "有神" counts toward RealPatternFlag. The three other choices add equal amounts to
        ' DeficiencyPatternFlag and QiTypeFlag: 9 each, or 12 each for "假神".
        If Form1.ComboBox32.Text = "有神" Then RealPatternFlag = RealPatternFlag + 9
        If Form1.ComboBox32.Text = "神气不足" Then DeficiencyPatternFlag = DeficiencyPatternFlag + 9 : QiTypeFlag = QiTypeFlag + 9
        If Form1.ComboBox32.Text = "无神" Then DeficiencyPatternFlag = DeficiencyPatternFlag + 9 : QiTypeFlag = QiTypeFlag + 9
        If Form1.ComboBox32.Text = "假神" Then DeficiencyPatternFlag = DeficiencyPatternFlag + 12 : QiTypeFlag = QiTypeFlag + 12


Label_zysz_wenzhs_wangz46:
        If Form1.ComboBox27.Text = "" Then GoTo Label_zysz_wenzhs_wangz45
        ' Complexion. Each branch spreads one selection over several fields with different
        ' weights. "面色淡白" adds 3 to LiverFlag but 6 each to BloodTypeFlag and
        ' DeficiencyPatternFlag.
        If Form1.ComboBox27.Text = "面色淡白" Then LiverFlag = LiverFlag + 3 : BloodTypeFlag = BloodTypeFlag + 6 : DeficiencyPatternFlag = DeficiencyPatternFlag + 6
        If Form1.ComboBox27.Text = "面色晄白" Then xui_yang123 = xui_yang123 + 12
        If Form1.ComboBox27.Text = "面色苍白" Then xui_yang123 = xui_yang123 + 12 : ColdPatternFlag = ColdPatternFlag + 12
        If Form1.ComboBox27.Text = "面色萎黄" Then QiTypeFlag = QiTypeFlag + 9 : DeficiencyPatternFlag = DeficiencyPatternFlag + 9 : StomachFlag = StomachFlag + 6 : SpleenFlag = SpleenFlag + 6
        If Form1.ComboBox27.Text = "面色黄胖" Then SpleenFlag = SpleenFlag + 6 : DeficiencyPatternFlag = DeficiencyPatternFlag + 6 : DampExteriorFlag = DampExteriorFlag + 6
        If Form1.ComboBox27.Text = "黄疸" Then DampExteriorFlag = DampExteriorFlag + 9 : StomachFlag = StomachFlag + 9 : SpleenFlag = SpleenFlag + 9 : HeatFlag = HeatFlag + 9
        If Form1.ComboBox27.Text = "满面通红" Then RealPatternFlag = RealPatternFlag + 9 : HeatFlag = HeatFlag + 9
        If Form1.ComboBox27.Text = "午后两颧潮红" Then xui_ying123 = xui_ying123 + 9 : DeficiencyPatternFlag = DeficiencyPatternFlag + 9 : HeatPatternFlag = HeatPatternFlag + 9
        If Form1.ComboBox27.Text = "面红如妆" Then xui_ying123 = xui_ying123 + 9 : DeficiencyPatternFlag = DeficiencyPatternFlag + 9 : HeatPatternFlag = HeatPatternFlag + 9
        If Form1.ComboBox27.Text = "面色青" Then ColdExteriorFlag = ColdExteriorFlag + 9 : LiverFlag = LiverFlag + 9 : QiDeficiencyFlag = QiDeficiencyFlag + 9 : BloodStasisFlag = BloodStasisFlag + 6
        ' BloodStasisFlag appears twice in this statement, so this choice adds 9 + 6 = 15 to it.
        ' Each of the other three fields gets 9.
        If Form1.ComboBox27.Text = "面，口唇青紫" Then BloodStasisFlag = BloodStasisFlag + 9 : ColdExteriorFlag = ColdExteriorFlag + 9 : LiverFlag = LiverFlag + 9 : QiDeficiencyFlag = QiDeficiencyFlag + 9 : BloodStasisFlag = BloodStasisFlag + 6
        If Form1.ComboBox27.Text = "面色青黄" Then LiverFlag = LiverFlag + 9 : QiDeficiencyFlag = QiDeficiencyFlag + 9 : BloodStasisFlag = BloodStasisFlag + 6 : SpleenFlag = SpleenFlag + 9 : DeficiencyPatternFlag = DeficiencyPatternFlag + 3
        If Form1.ComboBox27.Text = "面黑暗淡" Then bw_sheng123 = bw_sheng123 + 6 : DeficiencyPatternFlag = DeficiencyPatternFlag + 6 : by_suiyin123 = by_suiyin123 + 6


Label_zysz_wenzhs_wangz45:
        If Form1.ComboBox26.Text = "" Then GoTo Label_zysz_wenzhs_wangz44
        ' Body build. "体弱" adds a small 3 to each of six fields, 18 points in total, while the
        ' other two choices use 6 or 9 per field.
        If Form1.ComboBox26.Text = "体弱" Then QiTypeFlag = QiTypeFlag + 3 : DeficiencyPatternFlag = DeficiencyPatternFlag + 3 : StomachFlag = StomachFlag + 3 : SpleenFlag = SpleenFlag + 3 : BloodTypeFlag = BloodTypeFlag + 3 : LiverFlag = LiverFlag + 3
        If Form1.ComboBox26.Text = "形体肥胖" Then DampExteriorFlag = DampExteriorFlag + 9 : by_tang123 = by_tang123 + 9 : xui_yang123 = xui_yang123 + 9
        If Form1.ComboBox26.Text = "形体消瘦" Then LiverFlag = LiverFlag + 6 : bw_sheng123 = bw_sheng123 + 6 : xui_ying123 = xui_ying123 + 6 : SpleenFlag = SpleenFlag + 6 : BloodTypeFlag = BloodTypeFlag + 6


Label_zysz_wenzhs_wangz44:
        If Form1.ComboBox49.Text = "" Then GoTo Label_zysz_wenzhs_wangz43
        ' The three head-shape choices share one branch through Or, so any one of them adds the
        ' same 6 to each of five fields.
        If Form1.ComboBox49.Text = "头形增大" Or Form1.ComboBox49.Text = "头形狭小" Or Form1.ComboBox49.Text = "头呈方形" Then bw_sheng123 = bw_sheng123 + 6 : DeficiencyPatternFlag = DeficiencyPatternFlag + 6 : JinTypeFlag = JinTypeFlag + 6 : xui_yang123 = xui_yang123 + 6 : by_suiyin123 = by_suiyin123 + 6
        If Form1.ComboBox49.Text = "囟门凸起" Then RealPatternFlag = RealPatternFlag + 6 : bw_sheng123 = bw_sheng123 + 6
        If Form1.ComboBox49.Text = "囟门凹陷" Then DeficiencyPatternFlag = DeficiencyPatternFlag + 6 : bw_sheng123 = bw_sheng123 + 6
        If Form1.ComboBox49.Text = "囟门闭迟" Then bw_sheng123 = bw_sheng123 + 6 : xui_yang123 = xui_yang123 + 6 : DeficiencyPatternFlag = DeficiencyPatternFlag + 6 : SpleenFlag = SpleenFlag + 6
        ' "头摇" is the only head choice here that touches by_fong123, and it gives it 9 while every
        ' other field in the statement gets 6.
        If Form1.ComboBox49.Text = "头摇" Then LiverFlag = LiverFlag + 6 : HeatPatternFlag = HeatPatternFlag + 6 : DeficiencyPatternFlag = DeficiencyPatternFlag + 6 : xui_ying123 = xui_ying123 + 6 : bw_sheng123 = bw_sheng123 + 6 : BloodTypeFlag = BloodTypeFlag + 6 : by_fong123 = by_fong123 + 9

Label_zysz_wenzhs_wangz43:
        '-------------------------------------问诊
        '--------寒热汗

        cn1 = New OleDb.OleDbConnection(strCon_sjk)
        cmd1 = New OleDb.OleDbCommand
        cn1.Open()

        ' cmd is bound to the open connection, while cmd1 is created without one. Both are
        ' disposed in the cleanup block.
        cmd = New System.Data.OleDb.OleDbCommand
        cmd.Connection = cn1

        If Form1.ComboBox50.Text = " " Then GoTo Label_zysz_wz37_xuny

        ' Chills and fever. "恶寒重发热轻" adds 12 to ColdExteriorFlag and 6 to by_fong123. The mirror
        ' choice "发热重恶寒轻" keeps the 6 for by_fong123 but moves the 12 to HeatFlag.
        If Form1.ComboBox50.Text = "恶寒重发热轻" Then ColdExteriorFlag = ColdExteriorFlag + 12 : by_fong123 = by_fong123 + 6
        If Form1.ComboBox50.Text = "发热重恶寒轻" Then by_fong123 = by_fong123 + 6 : HeatFlag = HeatFlag + 12
        If Form1.ComboBox50.Text = "发热轻恶风" Then by_fong123 = by_fong123 + 6
        If Form1.ComboBox50.Text = "恶寒" Then ColdExteriorFlag = ColdExteriorFlag + 12 : xui_ying123 = xui_ying123 + 6
        If Form1.ComboBox50.Text = "畏寒肢冷" Then ColdExteriorFlag = ColdExteriorFlag + 12 : xui_ying123 = xui_ying123 + 12
        If Form1.ComboBox50.Text = "壮热" Then RealPatternFlag = RealPatternFlag + 6 : HeatFlag = HeatFlag + 12
        If Form1.ComboBox50.Text = "日晡潮热" Then HeatFlag = HeatFlag + 12 : StomachFlag = StomachFlag + 6
        If Form1.ComboBox50.Text = "夜间潮热" Then HeatFlag = HeatFlag + 12 : DeficiencyPatternFlag = DeficiencyPatternFlag + 6
        If Form1.ComboBox50.Text = "长期低热" Then QiTypeFlag = QiTypeFlag + 6 : HeatPatternFlag = HeatPatternFlag + 6 : QiDeficiencyFlag = QiDeficiencyFlag + 6
        ' Both "寒热往来" variants produce identical scores: 6 to bw_dang123 and 12 to OrganBbblFlag.
        If Form1.ComboBox50.Text = "寒热往来，发无定时" Then bw_dang123 = bw_dang123 + 6 : OrganBbblFlag = OrganBbblFlag + 12
        If Form1.ComboBox50.Text = "寒热往来，发有定时" Then bw_dang123 = bw_dang123 + 6 : OrganBbblFlag = OrganBbblFlag + 12

Label_zysz_wz37_xuny:
        ' Sweating. Most weights in this block are 12, so one sweat choice usually outweighs a
        ' single inspection finding.
        If Form1.ComboBox51.Text = "" Then GoTo Label_zysz_wz36_xuny
        ' Combined with "神气不足" from the spirit block, "自汗" brings QiTypeFlag to 9 + 12 = 21 above
        ' its starting value.
        If Form1.ComboBox51.Text = "自汗" Then QiTypeFlag = QiTypeFlag + 12 : xui_yang123 = xui_yang123 + 12
        If Form1.ComboBox51.Text = "盗汗" Then QiTypeFlag = QiTypeFlag + 12 : xui_ying123 = xui_ying123 + 12 : HeatFlag = HeatFlag + 12
        If Form1.ComboBox51.Text = "汗出如油，汗热粘手" Then xui_ying123 = xui_ying123 + 12 : DeficiencyPatternFlag = DeficiencyPatternFlag + 6
        If Form1.ComboBox51.Text = "大汗淋漓，汗稀而凉" Then xui_yang123 = xui_yang123 + 12 : DeficiencyPatternFlag = DeficiencyPatternFlag + 12 : bw_xing123 = bw_xing123 + 12 : bw_sheng123 = bw_sheng123 + 12
        If Form1.ComboBox51.Text = "头汗" Then DampExteriorFlag = DampExteriorFlag + 12 : xui_yang123 = xui_yang123 + 12 : QiTypeFlag = QiTypeFlag + 12 : HeatPatternFlag = HeatPatternFlag + 12
        If Form1.ComboBox51.Text = "半身汗出" Then DampExteriorFlag = DampExteriorFlag + 12 : by_tang123 = by_tang123 + 12 : by_fong123 = by_fong123 + 12
        If Form1.ComboBox51.Text = "手足心汗" Then HeatPatternFlag = HeatPatternFlag + 6 : QiDeficiencyFlag = QiDeficiencyFlag + 12 : DampExteriorFlag = DampExteriorFlag + 12
        If Form1.ComboBox51.Text = "心胸汗出" Then HeatFlag = HeatFlag + 12 : xui_ying123 = xui_ying123 + 12 : QiTypeFlag = QiTypeFlag + 12 : bw_xing123 = bw_xing123 + 12 : SpleenFlag = SpleenFlag + 12
        If Form1.ComboBox51.Text = "冷汗" Then xui_yang123 = xui_yang123 + 12 : QiTypeFlag = QiTypeFlag + 12
        If Form1.ComboBox51.Text = "黄汗" Then HeatPatternFlag = HeatPatternFlag + 6 : DampExteriorFlag = DampExteriorFlag + 12

Label_zysz_wz36_xuny:
        If Form1.ComboBox56.Text = "" Then GoTo Label_zysz_wenzwangz_xuny1
        ' "失眠" touches thirteen fields, seven at 6 and six at 12, which adds 114 points in total.
        ' It is the widest single contribution in this block.
        If Form1.ComboBox56.Text = "失眠" Then bw_xing123 = bw_xing123 + 6 : bw_sheng123 = bw_sheng123 + 6 : SpleenFlag = SpleenFlag + 6 : bw_dang123 = bw_dang123 + 6 : LiverFlag = LiverFlag + 6 : QiDeficiencyFlag = QiDeficiencyFlag + 12 : HeatFlag = HeatFlag + 12 : by_tang123 = by_tang123 + 12 : FireFlag = FireFlag + 12 : xui_ying123 = xui_ying123 + 12 : QiTypeFlag = QiTypeFlag + 12 : DeficiencyPatternFlag = DeficiencyPatternFlag + 6 : HeatPatternFlag = HeatPatternFlag + 6
        If Form1.ComboBox56.Text = "嗜睡" Then QiTypeFlag = QiTypeFlag + 12 : BloodTypeFlag = BloodTypeFlag + 12 : SpleenFlag = SpleenFlag + 6 : bw_sheng123 = bw_sheng123 + 6 : DeficiencyPatternFlag = DeficiencyPatternFlag + 6 : DampExteriorFlag = DampExteriorFlag + 12 : by_tang123 = by_tang123 + 12 : BloodStasisFlag = BloodStasisFlag + 12 : xui_yang123 = xui_yang123 + 12

Label_zysz_wenzwangz_xuny1:
        If Form1.ComboBox57.Text = "" Then GoTo Label_zysz_wenzwangz_xuny2
        ' Thirst, appetite and taste all share one combo box, so only one of these findings can be
        ' scored per call.
        If Form1.ComboBox57.Text = "渴不欲饮" Then ColdPatternFlag = ColdPatternFlag + 6 : DampExteriorFlag = DampExteriorFlag + 12 : by_suiyin123 = by_suiyin123 + 12
        If Form1.ComboBox57.Text = "口渴欲饮" Then DrynessFlag = DrynessFlag + 12 : HeatFlag = HeatFlag + 12 : xui_jing123 = xui_jing123 + 12
        If Form1.ComboBox57.Text = "渴喜热饮" Then by_tang123 = by_tang123 + 12 : DampExteriorFlag = DampExteriorFlag + 12 : ColdPatternFlag = ColdPatternFlag + 6 : bw_sheng123 = bw_sheng123 + 6 : DeficiencyPatternFlag = DeficiencyPatternFlag + 6 : xui_yang123 = xui_yang123 + 6
        If Form1.ComboBox57.Text = "渴喜冷饮" Then HeatPatternFlag = HeatPatternFlag + 6
        If Form1.ComboBox57.Text = "口干，但欲漱口不欲咽" Then BloodStasisFlag = BloodStasisFlag + 12
        ' StomachFlag is added twice in this statement, so "食欲不振" gives it 12 rather than 6.
        If Form1.ComboBox57.Text = "食欲不振" Then QiDeficiencyFlag = QiDeficiencyFlag + 12 : StomachFlag = StomachFlag + 6 : LiverFlag = LiverFlag + 6 : DampExteriorFlag = DampExteriorFlag + 12 : HeatFlag = HeatFlag + 12 : StomachFlag = StomachFlag + 6 : QiTypeFlag = QiTypeFlag + 12 : DeficiencyPatternFlag = DeficiencyPatternFlag + 6 : xui_ying123 = xui_ying123 + 12 : ColdPatternFlag = ColdPatternFlag + 6 : bw_sheng123 = bw_sheng123 + 6 : by_sizhi123 = by_sizhi123 + 12 : SpleenFlag = SpleenFlag + 6
        If Form1.ComboBox57.Text = "厌食" Then DampExteriorFlag = DampExteriorFlag + 12 : HeatFlag = HeatFlag + 12 : StomachFlag = StomachFlag + 6 : LiverFlag = LiverFlag + 6 : bw_dang123 = bw_dang123 + 6
        If Form1.ComboBox57.Text = "消谷善饥" Then FireFlag = FireFlag + 12 : StomachFlag = StomachFlag + 6
        If Form1.ComboBox57.Text = "饥不欲食" Then xui_ying123 = xui_ying123 + 12 : DeficiencyPatternFlag = DeficiencyPatternFlag + 6 : StomachFlag = StomachFlag + 6
        If Form1.ComboBox57.Text = "口淡" Then QiTypeFlag = QiTypeFlag + 12 : DeficiencyPatternFlag = DeficiencyPatternFlag + 6 : StomachFlag = StomachFlag + 6 : QiDeficiencyFlag = QiDeficiencyFlag + 12 : DampExteriorFlag = DampExteriorFlag + 12 : SpleenFlag = SpleenFlag + 6
        If Form1.ComboBox57.Text = "口苦" Then DampExteriorFlag = DampExteriorFlag + 12 : HeatPatternFlag = HeatPatternFlag + 6 : LiverFlag = LiverFlag + 6 : bw_dang123 = bw_dang123 + 6
        If Form1.ComboBox57.Text = "口酸" Then DampExteriorFlag = DampExteriorFlag + 12 : LiverFlag = LiverFlag + 6 : StomachFlag = StomachFlag + 6 : QiDeficiencyFlag = QiDeficiencyFlag + 12 : by_sizhi123 = by_sizhi123 + 12 : SpleenFlag = SpleenFlag + 6
        If Form1.ComboBox57.Text = "口涩" Then HeatPatternFlag = HeatPatternFlag + 6
        If Form1.ComboBox57.Text = "口咸" Then bw_sheng123 = bw_sheng123 + 6 : DeficiencyPatternFlag = DeficiencyPatternFlag + 6 : by_suiyin123 = by_suiyin123 + 12 : ColdPatternFlag = ColdPatternFlag + 6
        If Form1.ComboBox57.Text = "口粘腻" Then DampExteriorFlag = DampExteriorFlag + 12 : HeatPatternFlag = HeatPatternFlag + 6 : LiverFlag = LiverFlag + 6 : StomachFlag = StomachFlag + 6
        If Form1.ComboBox57.Text = "口腔疼痛" Then xui_ying123 = xui_ying123 + 12 : DeficiencyPatternFlag = DeficiencyPatternFlag + 6 : HeatPatternFlag = HeatPatternFlag + 6 : StomachFlag = StomachFlag + 6 : SpleenFlag = SpleenFlag + 6


Label_zysz_wenzwangz_xuny2:
        '------------------------------------------------二便
        If Form1.ComboBox63.Text = "" Then GoTo Label_zysz_wz35_xuny
        If Form1.ComboBox63.Text = "便秘" Then HeatFlag = HeatFlag + 12 : StomachFlag = StomachFlag + 6 : bw_dacang123 = bw_dacang123 + 6 : QiDeficiencyFlag = QiDeficiencyFlag + 12 : SpleenFlag = SpleenFlag + 6 : QiTypeFlag = QiTypeFlag + 12 : LungFlag = LungFlag + 6 : xui_yang123 = xui_yang123 + 12 : DeficiencyPatternFlag = DeficiencyPatternFlag + 6 : bw_sheng123 = bw_sheng123 + 6 : xui_ying123 = xui_ying123 + 12

        If Form1.ComboBox63.Text = "泄泻" Then DampExteriorFlag = DampExteriorFlag + 12 : HeatFlag = HeatFlag + 12 : StomachFlag = StomachFlag + 6 : SpleenFlag = SpleenFlag + 6 : ColdPatternFlag = ColdPatternFlag + 6 : by_sizhi123 = by_sizhi123 + 12 : QiDeficiencyFlag = QiDeficiencyFlag + 12 : LiverFlag = LiverFlag + 6 : bw_dacang123 = bw_dacang123 + 6 : RealPatternFlag = RealPatternFlag + 6 : QiTypeFlag = QiTypeFlag + 12 : bw_sheng123 = bw_sheng123 + 6 : xui_yang123 = xui_yang123 + 12
        If Form1.ComboBox63.Text = "完谷不化" Then QiTypeFlag = QiTypeFlag + 12 : SpleenFlag = SpleenFlag + 6 : ColdPatternFlag = ColdPatternFlag + 6 : bw_sheng123 = bw_sheng123 + 6 : xui_yang123 = xui_yang123 + 12

        If Form1.ComboBox63.Text = "大便时干时稀" Then QiDeficiencyFlag = QiDeficiencyFlag + 12 : StomachFlag = StomachFlag + 6 : LiverFlag = LiverFlag + 6
        If Form1.ComboBox63.Text = "大便先干后稀" Then QiTypeFlag = QiTypeFlag + 12 : DeficiencyPatternFlag = DeficiencyPatternFlag + 6 : StomachFlag = StomachFlag + 6 : QiDeficiencyFlag = QiDeficiencyFlag + 12 : SpleenFlag = SpleenFlag + 6

        ' "肛门灼热", "里急后重" and "排便不爽" add identical scores: 12 to DampExteriorFlag, 12 to HeatFlag
        ' and 6 to bw_dacang123.
        If Form1.ComboBox63.Text = "肛门灼热" Then DampExteriorFlag = DampExteriorFlag + 12 : HeatFlag = HeatFlag + 12 : bw_dacang123 = bw_dacang123 + 6
        If Form1.ComboBox63.Text = "里急后重" Then DampExteriorFlag = DampExteriorFlag + 12 : HeatFlag = HeatFlag + 12 : bw_dacang123 = bw_dacang123 + 6
        If Form1.ComboBox63.Text = "排便不爽" Then DampExteriorFlag = DampExteriorFlag + 12 : HeatFlag = HeatFlag + 12 : bw_dacang123 = bw_dacang123 + 6
        ' "大便失禁" adds the same damp-heat weights as the three choices above, plus deficiency and
        ' spleen-stomach weights. In total it touches eleven fields.
        If Form1.ComboBox63.Text = "大便失禁" Then DampExteriorFlag = DampExteriorFlag + 12 : HeatFlag = HeatFlag + 12 : bw_dacang123 = bw_dacang123 + 6 : xui_yang123 = xui_yang123 + 12 : DeficiencyPatternFlag = DeficiencyPatternFlag + 6 : bw_sheng123 = bw_sheng123 + 6 : SpleenFlag = SpleenFlag + 6 : QiTypeFlag = QiTypeFlag + 12 : StomachFlag = StomachFlag + 6 : QiDeficiencyFlag = QiDeficiencyFlag + 12
        If Form1.ComboBox63.Text = "肛门气坠" Then QiTypeFlag = QiTypeFlag + 6 : DeficiencyPatternFlag = DeficiencyPatternFlag + 6 : StomachFlag = StomachFlag + 6 : SpleenFlag = SpleenFlag + 6 : QiDeficiencyFlag = QiDeficiencyFlag + 12

Label_zysz_wz35_xuny:
        If Form1.ComboBox64.Text = "" Then GoTo Label_zysz_wz34_xuny
        ' Urination. Most branches add 6 to both bw_pangguang123 and bw_sheng123. "小便涩痛" instead
        ' adds 6 to bw_xing123 and leaves bw_sheng123 alone.
        If Form1.ComboBox64.Text = "小便量多" Then DeficiencyPatternFlag = DeficiencyPatternFlag + 6 : ColdPatternFlag = ColdPatternFlag + 6 : bw_pangguang123 = bw_pangguang123 + 6 : bw_sheng123 = bw_sheng123 + 6
        If Form1.ComboBox64.Text = "小便量少" Then DampExteriorFlag = DampExteriorFlag + 12 : HeatFlag = HeatFlag + 12 : StomachFlag = StomachFlag + 6 : SpleenFlag = SpleenFlag + 6 : bw_pangguang123 = bw_pangguang123 + 6 : bw_sheng123 = bw_sheng123 + 6 : xui_yang123 = xui_yang123 + 12

        If Form1.ComboBox64.Text = "小便频数" Then DampExteriorFlag = DampExteriorFlag + 12 : HeatFlag = HeatFlag + 12 : bw_pangguang123 = bw_pangguang123 + 6 : bw_sheng123 = bw_sheng123 + 6 : xui_yang123 = xui_yang123 + 12
        If Form1.ComboBox64.Text = "小便不通" Then DampExteriorFlag = DampExteriorFlag + 12 : HeatFlag = HeatFlag + 12 : bw_pangguang123 = bw_pangguang123 + 6 : bw_sheng123 = bw_sheng123 + 6 : xui_yang123 = xui_yang123 + 12 : xui_ying123 = xui_ying123 + 12 : LiverFlag = LiverFlag + 6 : QiDeficiencyFlag = QiDeficiencyFlag + 12 : BloodStasisFlag = BloodStasisFlag + 12
        If Form1.ComboBox64.Text = "小便涩痛" Then DampExteriorFlag = DampExteriorFlag + 12 : HeatFlag = HeatFlag + 12 : bw_pangguang123 = bw_pangguang123 + 6 : FireFlag = FireFlag + 12 : bw_xing123 = bw_xing123 + 6
        ' "小便余沥不尽", "小便失禁" and "遗尿" give identical scores: 6 to bw_sheng123 and 12 to xui_yang123.
        If Form1.ComboBox64.Text = "小便余沥不尽" Then bw_sheng123 = bw_sheng123 + 6 : xui_yang123 = xui_yang123 + 12
        If Form1.ComboBox64.Text = "小便失禁" Then bw_sheng123 = bw_sheng123 + 6 : xui_yang123 = xui_yang123 + 12
        If Form1.ComboBox64.Text = "遗尿" Then bw_sheng123 = bw_sheng123 + 6 : xui_yang123 = xui_yang123 + 12

Label_zysz_wz34_xuny:
        If Form1.ComboBox59.Text = "" Then GoTo Label_zysz_wz33_xuny
        ' Menstrual timing and volume. No check of the patient's sex is made here, so any
        ' non-empty selection is scored.
        If Form1.ComboBox59.Text = "月经先期" Then QiTypeFlag = QiTypeFlag + 12 : SpleenFlag = SpleenFlag + 6 : StomachFlag = StomachFlag + 6 : QiDeficiencyFlag = QiDeficiencyFlag + 12 : DeficiencyPatternFlag = DeficiencyPatternFlag + 6 : HeatPatternFlag = HeatPatternFlag + 6 : LiverFlag = LiverFlag + 6 : xui_ying123 = xui_ying123 + 6
        If Form1.ComboBox59.Text = "月经后期" Then QiTypeFlag = QiTypeFlag + 12 : SpleenFlag = SpleenFlag + 6 : StomachFlag = StomachFlag + 6 : QiDeficiencyFlag = QiDeficiencyFlag + 12 : LiverFlag = LiverFlag + 6 : BloodTypeFlag = BloodTypeFlag + 12 : bw_sheng123 = bw_sheng123 + 6 : xui_ying123 = xui_ying123 + 12 : xui_yang123 = xui_yang123 + 12 : BloodStasisFlag = BloodStasisFlag + 12
        If Form1.ComboBox59.Text = "月经先后不定期" Then QiTypeFlag = QiTypeFlag + 12 : SpleenFlag = SpleenFlag + 6 : StomachFlag = StomachFlag + 6 : QiDeficiencyFlag = QiDeficiencyFlag + 12 : LiverFlag = LiverFlag + 6 : BloodTypeFlag = BloodTypeFlag + 12 : bw_sheng123 = bw_sheng123 + 6 : xui_yang123 = xui_yang123 + 12 : BloodStasisFlag = BloodStasisFlag + 12
        If Form1.ComboBox59.Text = "月经量多" Then LiverFlag = LiverFlag + 6 : QiDeficiencyFlag = QiDeficiencyFlag + 12 : QiTypeFlag = QiTypeFlag + 12 : SpleenFlag = SpleenFlag + 6 : StomachFlag = StomachFlag + 6 : BloodStasisFlag = BloodStasisFlag + 12
        ' "月经量少" is the broadest choice in this block. It touches twelve fields, including
        ' ColdExteriorFlag, DampExteriorFlag and by_tang123.
        If Form1.ComboBox59.Text = "月经量少" Then QiTypeFlag = QiTypeFlag + 12 : SpleenFlag = SpleenFlag + 6 : StomachFlag = StomachFlag + 6 : QiDeficiencyFlag = QiDeficiencyFlag + 12 : LiverFlag = LiverFlag + 6 : BloodTypeFlag = BloodTypeFlag + 12 : bw_sheng123 = bw_sheng123 + 6 : xui_yang123 = xui_yang123 + 12 : ColdExteriorFlag = ColdExteriorFlag + 12 : DampExteriorFlag = DampExteriorFlag + 12 : by_tang123 = by_tang123 + 12 : BloodStasisFlag = BloodStasisFlag + 12
        If Form1.ComboBox59.Text = "月经期延长" Then QiTypeFlag = QiTypeFlag + 12 : SpleenFlag = SpleenFlag + 6 : StomachFlag = StomachFlag + 6 : QiDeficiencyFlag = QiDeficiencyFlag + 12 : LiverFlag = LiverFlag + 6 : BloodTypeFlag = BloodTypeFlag + 12 : BloodStasisFlag = BloodStasisFlag + 12 : xui_yang123 = xui_yang123 + 12 : bw_sheng123 = bw_sheng123 + 6
        If Form1.ComboBox59.Text = "闭经" Then QiTypeFlag = QiTypeFlag + 12 : SpleenFlag = SpleenFlag + 6 : StomachFlag = StomachFlag + 6 : QiDeficiencyFlag = QiDeficiencyFlag + 12 : LiverFlag = LiverFlag + 6 : BloodTypeFlag = BloodTypeFlag + 12 : xui_yang123 = xui_yang123 + 12 : bw_sheng123 = bw_sheng123 + 6 : BloodStasisFlag = BloodStasisFlag + 12 : DampExteriorFlag = DampExteriorFlag + 12 : by_tang123 = by_tang123 + 12
        If Form1.ComboBox59.Text = "痛经" Then QiTypeFlag = QiTypeFlag + 12 : SpleenFlag = SpleenFlag + 6 : StomachFlag = StomachFlag + 6 : QiDeficiencyFlag = QiDeficiencyFlag + 12 : LiverFlag = LiverFlag + 6 : BloodTypeFlag = BloodTypeFlag + 12 : xui_yang123 = xui_yang123 + 12 : bw_sheng123 = bw_sheng123 + 6 : BloodStasisFlag = BloodStasisFlag + 12 : DampExteriorFlag = DampExteriorFlag + 12 : by_tang123 = by_tang123 + 12 : ColdExteriorFlag = ColdExteriorFlag + 12

Label_zysz_wz33_xuny:
        If Form1.ComboBox73.Text = "" Then GoTo Label_zysz_wz32_xuny
        ' Menstrual colour and texture are scored separately from timing, so one timing choice and
        ' one colour choice can both add to the same field. For example, "月经后期" and "经色紫暗，夹有血块"
        ' together add 24 to BloodStasisFlag.
        If Form1.ComboBox73.Text = "经色紫暗，夹有血块" Then QiDeficiencyFlag = QiDeficiencyFlag + 12 : LiverFlag = LiverFlag + 6 : BloodStasisFlag = BloodStasisFlag + 12
        If Form1.ComboBox73.Text = "经色淡红，质稀" Then SpleenFlag = SpleenFlag + 6 : StomachFlag = StomachFlag + 6 : LiverFlag = LiverFlag + 6 : DeficiencyPatternFlag = DeficiencyPatternFlag + 6 : QiTypeFlag = QiTypeFlag + 12 : BloodTypeFlag = BloodTypeFlag + 12 : QiDeficiencyFlag = QiDeficiencyFlag + 12
        ' DeficiencyPatternFlag is added twice in this statement, so "经色深红，质稠" gives it 12.
        If Form1.ComboBox73.Text = "经色深红，质稠" Then LiverFlag = LiverFlag + 6 : DeficiencyPatternFlag = DeficiencyPatternFlag + 6 : SpleenFlag = SpleenFlag + 6 : StomachFlag = StomachFlag + 6 : DeficiencyPatternFlag = DeficiencyPatternFlag + 6 : HeatPatternFlag = HeatPatternFlag + 6 : QiTypeFlag = QiTypeFlag + 12
Label_zysz_wz32_xuny:
        '-------------------------------------------------带下
        If Form1.ComboBox74.Text = "" Then GoTo Label_zysz_wz30_xuny1
        ' "带下色白量多" is the only discharge choice that adds to xui_yang123 and bw_sheng123. The
        ' yellow and red-white choices add to HeatFlag instead.
        If Form1.ComboBox74.Text = "带下色白量多" Then SpleenFlag = SpleenFlag + 6 : bw_sheng123 = bw_sheng123 + 6 : xui_yang123 = xui_yang123 + 12 : DampExteriorFlag = DampExteriorFlag + 12
        If Form1.ComboBox74.Text = "带下色黄,质粘臭秽" Then SpleenFlag = SpleenFlag + 6 : StomachFlag = StomachFlag + 6 : LiverFlag = LiverFlag + 6 : bw_dang123 = bw_dang123 + 6 : DampExteriorFlag = DampExteriorFlag + 12 : HeatFlag = HeatFlag + 12
        If Form1.ComboBox74.Text = "赤白带" Then LiverFlag = LiverFlag + 6 : bw_dang123 = bw_dang123 + 6 : DampExteriorFlag = DampExteriorFlag + 12 : HeatFlag = HeatFlag + 12 : QiDeficiencyFlag = QiDeficiencyFlag + 12
Label_zysz_wz30_xuny1:
        ' Cleanup is reached on every path through the scoring blocks, whether by falling through
        ' or by the jump above. It releases the command objects and the connection.
        cmd.Dispose()
        cn1.Dispose()
        cn1.Close()
        cmd1.Dispose()

        TrimWorkingSet(System.Diagnostics.Process.GetCurrentProcess)
        TrimWorkingSet(System.Diagnostics.Process.GetCurrentProcess)
        ' TextBox_zysz is emptied after scoring. Nothing below writes to it again within this
        ' method.
        Form1.TextBox_zysz.Text = ""
        olestr_zysz_wz54_xuny = ""
        olestr_zysz_wz55_xuny = ""
        olestr_zysz_wz53_xuny = ""
        olestr_zysz_wz31_xuny = ""
        olestr_zysz_wz41_xuny = ""
        olestr_zysz_wz51_xuny = ""
        olestr_zysz_wz49_xuny = ""
        olestr_zysz_wz47_xuny = ""
        ' Each of these strings becomes the selected text plus a trailing comma, or stays "" when
        ' its box is empty. For example, "有神" gives "有神,".
        If Form1.ComboBox32.Text <> "" Then olestr_zysz_wz31_xuny = Form1.ComboBox32.Text & ","

        If Form1.ComboBox27.Text <> "" Then olestr_zysz_wz41_xuny = Form1.ComboBox27.Text & ","
        If Form1.ComboBox26.Text <> "" Then olestr_zysz_wz51_xuny = Form1.ComboBox26.Text & ","
        If Form1.ComboBox49.Text <> "" Then olestr_zysz_wz49_xuny = Form1.ComboBox49.Text & ","
        ' Locals are reset to "" just before the test that may fill them, so each one ends the
        ' method either empty or with a single comma-terminated value.
        olestr_zysz_wz42_xuny = ""
        If Form1.ComboBox63.Text <> "" Then olestr_zysz_wz42_xuny = Form1.ComboBox63.Text & ","
        olestr_zysz_wz45_xuny = ""
        If Form1.ComboBox64.Text <> "" Then olestr_zysz_wz45_xuny = Form1.ComboBox64.Text & ","
        olestr_zysz_wz16_xuny = ""
        If Form1.ComboBox50.Text <> "" Then olestr_zysz_wz16_xuny = Form1.ComboBox50.Text & ","
        olestr_zysz_wz12_xuny = ""
        If Form1.ComboBox51.Text <> "" Then olestr_zysz_wz12_xuny = Form1.ComboBox51.Text & ","
        olestr_zysz_wz44_xuny = ""
        olestr_zysz_wz43_xuny = ""
        If Form1.ComboBox56.Text <> "" Then olestr_zysz_wz43_xuny = Form1.ComboBox56.Text & ","
        olestr_zysz_wz46_xuny = ""
        If Form1.ComboBox57.Text <> "" Then olestr_zysz_wz46_xuny = Form1.ComboBox57.Text & ","
        olestr_zysz_wz27_xuny = ""
        ' The bowel and urine texts are joined whenever either one is set, so an empty side leaves
        ' a bare comma. With ComboBox63 empty and ComboBox64 set to "遗尿", the result is ",遗尿,".
        If Form1.ComboBox63.Text <> "" Or Form1.ComboBox64.Text <> "" Then olestr_zysz_wz27_xuny = Form1.ComboBox63.Text & "," & Form1.ComboBox64.Text & ","
        olestr_zysz_wz21_xuny = ""
        If Form1.ComboBox59.Text <> "" Then olestr_zysz_wz21_xuny = Form1.ComboBox59.Text & ","
        olestr_zysz_wz20_xuny = ""
        If Form1.ComboBox73.Text <> "" Then olestr_zysz_wz20_xuny = Form1.ComboBox73.Text & ","
        olestr_zysz_wz19_xuny = ""
        If Form1.ComboBox74.Text <> "" Then olestr_zysz_wz19_xuny = Form1.ComboBox74.Text & ","

        ' These remaining locals are only ever set to "" and never given a selection.
        olestr_zysz_wz28_xuny = ""
        olestr_zysz_wz34_xuny = ""
        olestr_zysz_wz37_xuny = ""
        olestr_zysz_wz35_xuny = ""
        olestr_zysz_wz36_xuny = ""
        olestr_zysz_wz38_xuny = ""
        olestr_zysz_wz39_xuny = ""
        olestr_zysz_wz40_xuny = ""
        TrimWorkingSet(System.Diagnostics.Process.GetCurrentProcess)
        TrimWorkingSet(System.Diagnostics.Process.GetCurrentProcess)
    End Sub


End Class
