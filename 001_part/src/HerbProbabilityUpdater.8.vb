Imports System.Data.OleDb

Partial Public Class HerbProbabilityUpdater
    ''' <summary>
    ''' Adds each positive syndrome flag to probility on matching rows of fangji and zhongyao, shows
    ''' fixed progress steps, then lowers all positive zhongyao scores so the highest becomes 21.
    ''' Scores are added to what is already stored; nothing here resets them first. Every statement
    ''' runs on its own, with no transaction and no Try. If one throws, the updates already executed
    ''' stay in the database, the later ones never run, and the progress display keeps its last
    ''' value.
    ''' </summary>
    Public Sub RecalculateProbabilities()
        ' All updates share this one connection, opened once. Without a transaction, each
        ' statement is committed as soon as it executes.
        Dim myCon_sjk As New OleDbConnection(strCon_sjk)
        Dim myCom_sjk As New OleDbCommand
        Dim myCom_sjk2 As New OleDbCommand
        ' The update command is bound to this one connection here, and every update in both
        ' branches runs through myCom_sjk2, so this binding has to be in place before the first
        ' block runs.
        myCom_sjk2.Connection = myCon_sjk
        ' The connection opens before any progress is shown. If Open throws, no table has changed
        ' and the display still shows whatever it held before this call.
        myCon_sjk.Open()
        '*******************************************************************
        Form1.ToolStripTextBox1.Text = "综合处理:" + Str(0) + "%"
        ' Str(0) gives " 0" with a leading space, so the label reads "综合处理: 0%". Value takes an
        ' Integer, and the string is converted implicitly. A value outside the bar's
        ' Minimum..Maximum raises ArgumentOutOfRangeException, so the fixed steps up to 100 need a
        ' Maximum of at least 100.
        Form1.ToolStripProgressBar2.Value = Str(0)
        '******************************************************************************


        If Form1.ComboBox_hzzyzz.Text = "" Then
            '********************************************************************************************************************************
            Dim bingjian_biaoz_fongji, bingjian_biaoz_zhongyao, bingjian_sanj_fongji, bingjian_sanj_zhongyao, bingjian_luiz_fongji, bingjian_luiz_zhongyao, bingjian_bbbl_fongji, bingjian_bbbl_zhongyao, bingjian_xing_fongji, bingjian_xing_zhongyao, bingjian_gan_fongji, bingjian_gan_zhongyao, bingjian_pi_fongji, bingjian_pi_zhongyao, bingjian_fei_fongji, bingjian_fei_zhongyao, bingjian_sheng_fongji, bingjian_sheng_zhongyao, bingjian_xiaocang_fongji, bingjian_xiaocang_zhongyao, bingjian_dang_fongji, bingjian_dang_zhongyao, bingjian_wei_fongji, bingjian_wei_zhongyao, bingjian_dacang_fongji, bingjian_dacang_zhongyao, bingjian_pangguang_fongji, bingjian_pangguang_zhongyao, bingjian_nvzibao_fongji, bingjian_nvzibao_zhongyao, bingjian_sangj_fongji, bingjian_sangj_zhongyao, bingjian_zhongj_fongji, bingjian_zhongj_zhongyao, bingjian_xiaj_fongji, bingjian_xiaj_zhongyao, by_fong_fongji, by_fong_zhongyao, by_han_fongji, by_han_zhongyao, by_shu_fongji, by_shu_zhongyao, by_si_fongji, by_si_zhongyao, by_zhao_fongji, by_zhao_zhongyao, by_re_fongji, by_re_zhongyao, by_huo_fongji, by_huo_zhongyao, by_du_fongji, by_du_zhongyao, by_tang_fongji, by_tang_zhongyao, by_xieyui_fongji, by_xieyui_zhongyao, by_qizi_fongji, by_qizi_zhongyao, by_sizhi_fongji, by_sizhi_zhongyao, by_suiyin_fongji, by_suiyin_zhongyao, by_cong_fongji, by_cong_zhongyao, xui_qui_fongji, xui_qui_zhongyao, xui_xue_fongji, xui_xue_zhongyao, xui_ying_fongji, xui_ying_zhongyao, xui_yang_fongji, xui_yang_zhongyao, xui_jing_fongji, xui_jing_zhongyao, xui_jn_fongji, xui_jn_zhongyao, bx_han_fongji, bx_han_zhongyao, bx_re_fongji, bx_re_zhongyao, bx_xui_fongji, bx_xui_zhongyao, bx_shi_fongji, bx_shi_zhongyao, by_jk_fongji, by_jk_zhongyao, bx_hanrejaza_fongji, bx_hanrejaza_zhongyao, bx_hanre_zhongyao As String
            ' This branch runs when ComboBox_hzzyzz is empty. Its updates have no condition on the
            ' current score, so rows at zero or below are raised too: a herb at -1 with a flag of
            ' 5 ends at 4. A flag of zero or less skips its block entirely. The Else branch runs
            ' the same statements in the same order with "and probility>0" added, so a change to
            ' one list has to be repeated in the other to keep the two modes alike.
            If OrganSurfaceFlag > 0 Then
                ' Every flag block follows this shape: one update to fangji, one to fangji limited
                ' to jf=123, and one to zhongyao, each matching rows whose flag column equals
                ' SecretTokenA. A jf=123 row also meets the plain fangji condition, so it gets the
                ' flag twice. With OrganSurfaceFlag 3, such a formula gains 6, while other
                ' matching formulas and every matching herb gain 3.
                bingjian_biaoz_fongji = "Update fangji  set" & "   probility = probility +'" & OrganSurfaceFlag & "' where bw_biaoz='" & SecretTokenA & "'        "
                ' One command object is reused for every statement by changing CommandText. Each
                ' ExecuteNonQuery finishes before the next text is set, so only one statement is
                ' pending on the connection at a time.
                myCom_sjk2.CommandText = bingjian_biaoz_fongji
                ' ExecuteNonQuery returns the number of changed rows, and that number is ignored.
                ' When no fangji row has bw_biaoz equal to SecretTokenA, the statement changes
                ' nothing and the block carries on without an error.
                myCom_sjk2.ExecuteNonQuery()

                ' This jf=123 statement repeats the condition of the one above and adds one more
                ' test, so it can only reach rows that line already raised. Without it, jf=123
                ' formulas would gain the flag once, the same as every other matching formula.
                bingjian_biaoz_fongji = "Update fangji  set" & "   probility = probility +'" & OrganSurfaceFlag & "' where jf=123 and bw_biaoz='" & SecretTokenA & "'        "
                myCom_sjk2.CommandText = bingjian_biaoz_fongji
                ' The same string variable is overwritten before each use, so it holds only the
                ' last statement built. Nothing reads it again after CommandText has been set.
                myCom_sjk2.ExecuteNonQuery()

                ' The flag is written between single quotes, so the database receives it as text
                ' and must convert it to a number for the addition. Its digits are whatever VB's &
                ' produces from the flag value.
                bingjian_biaoz_zhongyao = "Update zhongyao  set" & "   probility = probility +'" & OrganSurfaceFlag & "' where bw_biaoz='" & SecretTokenA & "'        "
                ' No block has a jf-limited statement for zhongyao. A herb therefore gains each
                ' flag once, while a jf=123 formula gains it twice.
                myCom_sjk2.CommandText = bingjian_biaoz_zhongyao
                myCom_sjk2.ExecuteNonQuery()
            End If
            ' Same three-statement shape as the block above, on column bw_sanj with bw_sanj123 as
            ' the amount. No progress step separates the two blocks, so the display stays at 0%
            ' until both have run.
            If bw_sanj123 > 0 Then
                ' Worked example: bw_sanj123 is 2 and a formula at 5 has bw_sanj equal to
                ' SecretTokenA. This statement lifts it to 7, and the jf=123 statement below lifts
                ' it to 9 if its jf is 123.
                bingjian_sanj_fongji = "Update fangji  set" & "   probility = probility +'" & bw_sanj123 & "' where bw_sanj='" & SecretTokenA & "'        "
                myCom_sjk2.CommandText = bingjian_sanj_fongji
                myCom_sjk2.ExecuteNonQuery()

                bingjian_sanj_fongji = "Update fangji  set" & "   probility = probility +'" & bw_sanj123 & "' where jf=123 and bw_sanj='" & SecretTokenA & "'        "
                myCom_sjk2.CommandText = bingjian_sanj_fongji
                myCom_sjk2.ExecuteNonQuery()

                ' A herb already raised by the block above gains again here if it also matches
                ' bw_sanj. A herb at 1 with OrganSurfaceFlag 3 and bw_sanj123 2 ends at 6.
                bingjian_sanj_zhongyao = "Update zhongyao  set" & "   probility = probility +'" & bw_sanj123 & "' where bw_sanj='" & SecretTokenA & "'        "
                myCom_sjk2.CommandText = bingjian_sanj_zhongyao
                myCom_sjk2.ExecuteNonQuery()
            End If
            '*******************************************************************
            Form1.ToolStripTextBox1.Text = "综合处理:" + Str(3) + "%"
            ' Progress steps are fixed literals, not counted from completed blocks, so a block
            ' whose flag is zero still moves the bar. Both branches use the same steps.
            Form1.ToolStripProgressBar2.Value = Str(3)
            '******************************************************************************
            If bw_luiz123 > 0 Then
                ' In this block the jf=123 statement runs first and the plain one second, the
                ' reverse of the two blocks above. A jf=123 formula still ends with bw_luiz123
                ' added twice.
                bingjian_luiz_fongji = "Update fangji  set" & "   probility = probility +'" & bw_luiz123 & "' where jf=123 and bw_luiz='" & SecretTokenA & "'        "
                myCom_sjk2.CommandText = bingjian_luiz_fongji
                myCom_sjk2.ExecuteNonQuery()

                ' The plain statement also covers the jf=123 rows raised a moment ago. This second
                ' pass is what doubles their gain.
                bingjian_luiz_fongji = "Update fangji  set" & "   probility = probility +'" & bw_luiz123 & "' where bw_luiz='" & SecretTokenA & "'        "
                myCom_sjk2.CommandText = bingjian_luiz_fongji
                myCom_sjk2.ExecuteNonQuery()

                ' Herbs use the same column and amount as the two fangji statements, so changing
                ' bw_luiz123 moves each matching herb by the same step as a matching formula with
                ' jf other than 123.
                bingjian_luiz_zhongyao = "Update zhongyao  set" & "   probility = probility +'" & bw_luiz123 & "' where bw_luiz='" & SecretTokenA & "'        "
                myCom_sjk2.CommandText = bingjian_luiz_zhongyao
                myCom_sjk2.ExecuteNonQuery()
            End If
            '*******************************************************************
            Form1.ToolStripTextBox1.Text = "综合处理:" + Str(6) + "%"
            Form1.ToolStripProgressBar2.Value = Str(6)
            '******************************************************************************
            If OrganBbblFlag > 0 Then
                ' Worked example: OrganBbblFlag is 4 and a formula at 2 has bw_bbbl equal to
                ' SecretTokenA and jf 123. It reaches 6 here and 10 after the jf=123 statement two
                ' steps down, while a matching formula with any other jf stops at 6.
                bingjian_bbbl_fongji = "Update fangji  set" & "   probility = probility +'" & OrganBbblFlag & "' where bw_bbbl='" & SecretTokenA & "'        "
                myCom_sjk2.CommandText = bingjian_bbbl_fongji
                myCom_sjk2.ExecuteNonQuery()

                ' The order of the three statements in a block does not change the result. They
                ' only add a positive amount, and in the Else branch a positive addition cannot
                ' move a row across the probility>0 condition.
                bingjian_bbbl_zhongyao = "Update zhongyao  set" & "   probility = probility +'" & OrganBbblFlag & "' where bw_bbbl='" & SecretTokenA & "'        "
                myCom_sjk2.CommandText = bingjian_bbbl_zhongyao
                myCom_sjk2.ExecuteNonQuery()

                bingjian_bbbl_fongji = "Update fangji  set" & "   probility = probility +'" & OrganBbblFlag & "' where jf=123 and bw_bbbl='" & SecretTokenA & "'        "
                myCom_sjk2.CommandText = bingjian_bbbl_fongji
                myCom_sjk2.ExecuteNonQuery()
            End If
            '*******************************************************************
            Form1.ToolStripTextBox1.Text = "综合处理:" + Str(10) + "%"
            Form1.ToolStripProgressBar2.Value = Str(10)
            '******************************************************************************
            If bw_xing123 > 0 Then
                ' Only rows whose bw_xing equals SecretTokenA are touched. A row holding any other
                ' value, or Null, in bw_xing fails the = test and is left alone by all three
                ' statements.
                bingjian_xing_fongji = "Update fangji  set" & "   probility = probility +'" & bw_xing123 & "' where jf=123 and bw_xing='" & SecretTokenA & "'        "
                myCom_sjk2.CommandText = bingjian_xing_fongji
                myCom_sjk2.ExecuteNonQuery()

                ' The trailing spaces come after the closing quote, outside the literal. Their
                ' differing counts from one statement to the next have no effect on what is
                ' matched.
                bingjian_xing_fongji = "Update fangji  set" & "   probility = probility +'" & bw_xing123 & "' where bw_xing='" & SecretTokenA & "'     "
                myCom_sjk2.CommandText = bingjian_xing_fongji
                myCom_sjk2.ExecuteNonQuery()

                bingjian_xing_zhongyao = "Update zhongyao  set" & "   probility = probility +'" & bw_xing123 & "' where bw_xing='" & SecretTokenA & "'      "
                myCom_sjk2.CommandText = bingjian_xing_zhongyao
                myCom_sjk2.ExecuteNonQuery()
            End If
            '*******************************************************************
            Form1.ToolStripTextBox1.Text = "综合处理:" + Str(13) + "%"
            Form1.ToolStripProgressBar2.Value = Str(13)
            '******************************************************************************
            If LiverFlag > 0 Then

                ' LiverFlag drives this block. A formula that matches both bw_gan and bw_pi
                ' collects from both blocks: with LiverFlag 2 and SpleenFlag 3, a jf=123 formula
                ' at 0 ends at 10 once both blocks have run.
                bingjian_gan_fongji = "Update fangji  set" & "   probility = probility +'" & LiverFlag & "' where jf=123 and bw_gan='" & SecretTokenA & "'        "
                myCom_sjk2.CommandText = bingjian_gan_fongji
                myCom_sjk2.ExecuteNonQuery()

                bingjian_gan_fongji = "Update fangji  set" & "   probility = probility +'" & LiverFlag & "' where bw_gan='" & SecretTokenA & "'       "
                myCom_sjk2.CommandText = bingjian_gan_fongji
                myCom_sjk2.ExecuteNonQuery()

                ' Herb side of the example above: a herb at 0 matching both bw_gan and bw_pi ends
                ' at 5, because herbs gain each flag only once.
                bingjian_gan_zhongyao = "Update zhongyao  set" & "   probility = probility +'" & LiverFlag & "' where bw_gan='" & SecretTokenA & "'     "
                myCom_sjk2.CommandText = bingjian_gan_zhongyao
                myCom_sjk2.ExecuteNonQuery()
            End If
            '*******************************************************************
            Form1.ToolStripTextBox1.Text = "综合处理:" + Str(16) + "%"
            Form1.ToolStripProgressBar2.Value = Str(16)
            '******************************************************************************
            If SpleenFlag > 0 Then
                bingjian_pi_fongji = "Update fangji  set" & "   probility = probility +'" & SpleenFlag & "' where jf=123 and bw_pi='" & SecretTokenA & "'        "
                myCom_sjk2.CommandText = bingjian_pi_fongji
                myCom_sjk2.ExecuteNonQuery()

                bingjian_pi_fongji = "Update fangji  set" & "   probility = probility +'" & SpleenFlag & "' where bw_pi='" & SecretTokenA & "'       "
                myCom_sjk2.CommandText = bingjian_pi_fongji
                myCom_sjk2.ExecuteNonQuery()

                bingjian_pi_zhongyao = "Update zhongyao  set" & "   probility = probility +'" & SpleenFlag & "' where bw_pi='" & SecretTokenA & "'       "
                myCom_sjk2.CommandText = bingjian_pi_zhongyao
                myCom_sjk2.ExecuteNonQuery()
            End If
            '*******************************************************************
            Form1.ToolStripTextBox1.Text = "综合处理:" + Str(19) + "%"
            Form1.ToolStripProgressBar2.Value = Str(19)
            '******************************************************************************
            If LungFlag > 0 Then
                ' Worked example with LungFlag 1: a jf=123 formula at 3 reaches 4 here and 5 after
                ' the last statement of the block.
                bingjian_fei_fongji = "Update fangji  set" & "   probility = probility +'" & LungFlag & "' where bw_fei='" & SecretTokenA & "'       "
                myCom_sjk2.CommandText = bingjian_fei_fongji
                myCom_sjk2.ExecuteNonQuery()

                ' Here the herb statement sits between the two fangji statements. Each statement
                ' touches a single table, so where the herb step sits changes no score in either
                ' table.
                bingjian_fei_zhongyao = "Update zhongyao  set" & "   probility = probility +'" & LungFlag & "' where bw_fei='" & SecretTokenA & "'     "
                myCom_sjk2.CommandText = bingjian_fei_zhongyao
                myCom_sjk2.ExecuteNonQuery()

                bingjian_fei_fongji = "Update fangji  set" & "   probility = probility +'" & LungFlag & "' where jf=123 and bw_fei='" & SecretTokenA & "'        "
                myCom_sjk2.CommandText = bingjian_fei_fongji
                myCom_sjk2.ExecuteNonQuery()
            End If
            '*******************************************************************
            Form1.ToolStripTextBox1.Text = "综合处理:" + Str(21) + "%"
            ' From here the steps run 21, 22, 23, 25. They are unevenly spaced, so the bar's
            ' movement does not show how many statements have actually run.
            Form1.ToolStripProgressBar2.Value = Str(21)
            '******************************************************************************
            If bw_sheng123 > 0 Then
                ' bw_sheng uses the jf-first order. A formula with jf 123 whose bw_sheng differs
                ' from SecretTokenA gains nothing from either fangji statement, because both
                ' require the column match.
                bingjian_sheng_fongji = "Update fangji  set" & "   probility = probility +'" & bw_sheng123 & "' where jf=123 and bw_sheng='" & SecretTokenA & "'        "
                myCom_sjk2.CommandText = bingjian_sheng_fongji
                myCom_sjk2.ExecuteNonQuery()

                bingjian_sheng_fongji = "Update fangji  set" & "   probility = probility +'" & bw_sheng123 & "' where bw_sheng='" & SecretTokenA & "'      "
                myCom_sjk2.CommandText = bingjian_sheng_fongji
                myCom_sjk2.ExecuteNonQuery()

                bingjian_sheng_zhongyao = "Update zhongyao  set" & "   probility = probility +'" & bw_sheng123 & "' where bw_sheng='" & SecretTokenA & "'     "
                myCom_sjk2.CommandText = bingjian_sheng_zhongyao
                myCom_sjk2.ExecuteNonQuery()
            End If
            '*******************************************************************
            Form1.ToolStripTextBox1.Text = "综合处理:" + Str(22) + "%"
            Form1.ToolStripProgressBar2.Value = Str(22)
            '******************************************************************************
            If bw_xiaocang123 > 0 Then
                ' Worked example with bw_xiaocang123 1: a herb at 20 matching bw_xiaocang reaches
                ' 21. The shift at the end acts only once the top herb is above 21, so this herb
                ' would be left unchanged.
                bingjian_xiaocang_fongji = "Update fangji  set" & "   probility = probility +'" & bw_xiaocang123 & "' where jf=123 and bw_xiaocang='" & SecretTokenA & "'        "
                myCom_sjk2.CommandText = bingjian_xiaocang_fongji
                myCom_sjk2.ExecuteNonQuery()

                bingjian_xiaocang_fongji = "Update fangji  set" & "   probility = probility +'" & bw_xiaocang123 & "' where bw_xiaocang='" & SecretTokenA & "'        "
                myCom_sjk2.CommandText = bingjian_xiaocang_fongji
                myCom_sjk2.ExecuteNonQuery()

                bingjian_xiaocang_zhongyao = "Update zhongyao  set" & "   probility = probility +'" & bw_xiaocang123 & "' where bw_xiaocang='" & SecretTokenA & "'        "
                myCom_sjk2.CommandText = bingjian_xiaocang_zhongyao
                myCom_sjk2.ExecuteNonQuery()
            End If
            '*******************************************************************
            Form1.ToolStripTextBox1.Text = "综合处理:" + Str(23) + "%"
            Form1.ToolStripProgressBar2.Value = Str(23)
            '******************************************************************************
            If bw_dang123 > 0 Then
                ' Worked example with bw_dang123 5: a jf=123 formula at 0 reaches 5 here and 10
                ' after the next statement. A herb at 0 matching bw_dang ends at 5.
                bingjian_dang_fongji = "Update fangji  set" & "   probility = probility +'" & bw_dang123 & "' where jf=123 and bw_dang='" & SecretTokenA & "'        "
                myCom_sjk2.CommandText = bingjian_dang_fongji
                myCom_sjk2.ExecuteNonQuery()

                bingjian_dang_fongji = "Update fangji  set" & "   probility = probility +'" & bw_dang123 & "' where bw_dang='" & SecretTokenA & "'        "
                myCom_sjk2.CommandText = bingjian_dang_fongji
                myCom_sjk2.ExecuteNonQuery()

                bingjian_dang_zhongyao = "Update zhongyao  set" & "   probility = probility +'" & bw_dang123 & "' where  bw_dang='" & SecretTokenA & "'        "
                myCom_sjk2.CommandText = bingjian_dang_zhongyao
                myCom_sjk2.ExecuteNonQuery()
            End If
            '*******************************************************************
            Form1.ToolStripTextBox1.Text = "综合处理:" + Str(25) + "%"
            Form1.ToolStripProgressBar2.Value = Str(25)
            '******************************************************************************
            If StomachFlag > 0 Then
                ' StomachFlag feeds this block. Blocks add up, so a herb matching bw_pi, bw_wei
                ' and bw_dang gains SpleenFlag, StomachFlag and bw_dang123 in one call.
                bingjian_wei_fongji = "Update fangji  set" & "   probility = probility +'" & StomachFlag & "' where jf=123 and bw_wei='" & SecretTokenA & "'        "
                myCom_sjk2.CommandText = bingjian_wei_fongji
                myCom_sjk2.ExecuteNonQuery()

                bingjian_wei_fongji = "Update fangji  set" & "   probility = probility +'" & StomachFlag & "' where bw_wei='" & SecretTokenA & "'        "
                myCom_sjk2.CommandText = bingjian_wei_fongji
                myCom_sjk2.ExecuteNonQuery()

                bingjian_wei_zhongyao = "Update zhongyao  set" & "   probility = probility +'" & StomachFlag & "' where bw_wei='" & SecretTokenA & "'        "
                myCom_sjk2.CommandText = bingjian_wei_zhongyao
                myCom_sjk2.ExecuteNonQuery()
            End If
            '*******************************************************************
            Form1.ToolStripTextBox1.Text = "综合处理:" + Str(27) + "%"
            Form1.ToolStripProgressBar2.Value = Str(27)
            '******************************************************************************
            If bw_dacang123 > 0 Then
                ' No addition reads the result of another block. Among the addition-only blocks
                ' that run before the cold and heat blocks, their order therefore does not change
                ' the totals in this branch.
                bingjian_dacang_fongji = "Update fangji  set" & "   probility = probility +'" & bw_dacang123 & "' where jf=123 and bw_dacang='" & SecretTokenA & "'        "
                myCom_sjk2.CommandText = bingjian_dacang_fongji
                myCom_sjk2.ExecuteNonQuery()

                bingjian_dacang_fongji = "Update fangji  set" & "   probility = probility +'" & bw_dacang123 & "' where bw_dacang='" & SecretTokenA & "'        "
                myCom_sjk2.CommandText = bingjian_dacang_fongji
                myCom_sjk2.ExecuteNonQuery()

                bingjian_dacang_zhongyao = "Update zhongyao  set" & "   probility = probility +'" & bw_dacang123 & "' where  bw_dacang='" & SecretTokenA & "'        "
                myCom_sjk2.CommandText = bingjian_dacang_zhongyao
                myCom_sjk2.ExecuteNonQuery()
            End If
            '*******************************************************************
            Form1.ToolStripTextBox1.Text = "综合处理:" + Str(29) + "%"
            Form1.ToolStripProgressBar2.Value = Str(29)
            '******************************************************************************
            If bw_pangguang123 > 0 Then
                ' Worked example: bw_pangguang123 is 3 and a formula at 7 has jf 123 and a
                ' matching bw_pangguang. It gains the amount twice and goes from 7 to 13.
                bingjian_pangguang_fongji = "Update fangji  set" & "   probility = probility +'" & bw_pangguang123 & "' where jf=123 and bw_pangguang='" & SecretTokenA & "'        "
                myCom_sjk2.CommandText = bingjian_pangguang_fongji
                myCom_sjk2.ExecuteNonQuery()

                bingjian_pangguang_fongji = "Update fangji  set" & "   probility = probility +'" & bw_pangguang123 & "' where bw_pangguang='" & SecretTokenA & "'        "
                myCom_sjk2.CommandText = bingjian_pangguang_fongji
                myCom_sjk2.ExecuteNonQuery()

                bingjian_pangguang_zhongyao = "Update zhongyao  set" & "   probility = probility +'" & bw_pangguang123 & "' where  bw_pangguang='" & SecretTokenA & "'        "
                myCom_sjk2.CommandText = bingjian_pangguang_zhongyao
                myCom_sjk2.ExecuteNonQuery()
            End If
            '*******************************************************************
            Form1.ToolStripTextBox1.Text = "综合处理:" + Str(31) + "%"
            Form1.ToolStripProgressBar2.Value = Str(31)
            '******************************************************************************
            If UterusFlag > 0 Then

                ' UterusFlag is applied to bw_nvzibao rows. As in every block, a matching formula
                ' whose jf is anything other than 123 gains the amount once.
                bingjian_nvzibao_fongji = "Update fangji  set" & "   probility = probility +'" & UterusFlag & "' where jf=123 and bw_nvzibao='" & SecretTokenA & "'        "
                myCom_sjk2.CommandText = bingjian_nvzibao_fongji
                myCom_sjk2.ExecuteNonQuery()

                bingjian_nvzibao_fongji = "Update fangji  set" & "   probility = probility +'" & UterusFlag & "' where bw_nvzibao='" & SecretTokenA & "'        "
                myCom_sjk2.CommandText = bingjian_nvzibao_fongji
                myCom_sjk2.ExecuteNonQuery()

                bingjian_nvzibao_zhongyao = "Update zhongyao  set" & "   probility = probility +'" & UterusFlag & "' where  bw_nvzibao='" & SecretTokenA & "'        "
                myCom_sjk2.CommandText = bingjian_nvzibao_zhongyao
                myCom_sjk2.ExecuteNonQuery()
            End If
            '*******************************************************************
            Form1.ToolStripTextBox1.Text = "综合处理:" + Str(33) + "%"
            Form1.ToolStripProgressBar2.Value = Str(33)
            '*****************************************************************************
            If bw_sangj123 > 0 Then
                ' Worked example with bw_sangj123 1: a jf=123 formula at 0 is at 1 after this line
                ' and 2 after the next. A herb at 0 matching bw_sangj ends at 1.
                bingjian_sangj_fongji = "Update fangji  set" & "   probility = probility +'" & bw_sangj123 & "' where jf=123 and bw_sangj='" & SecretTokenA & "'        "
                myCom_sjk2.CommandText = bingjian_sangj_fongji
                myCom_sjk2.ExecuteNonQuery()

                bingjian_sangj_fongji = "Update fangji  set" & "   probility = probility +'" & bw_sangj123 & "' where bw_sangj='" & SecretTokenA & "'        "
                myCom_sjk2.CommandText = bingjian_sangj_fongji
                myCom_sjk2.ExecuteNonQuery()
                bingjian_sangj_zhongyao = "Update zhongyao  set" & "   probility = probility +'" & bw_sangj123 & "' where   bw_sangj='" & SecretTokenA & "'        "
                myCom_sjk2.CommandText = bingjian_sangj_zhongyao
                myCom_sjk2.ExecuteNonQuery()
            End If
            '*******************************************************************
            Form1.ToolStripTextBox1.Text = "综合处理:" + Str(35) + "%"
            Form1.ToolStripProgressBar2.Value = Str(35)
            '*****************************************************************************
            If MiddleBurnerFlag > 0 Then
                ' MiddleBurnerFlag raises bw_zhongj rows. Across the bw_ blocks, a jf=123 formula
                ' can gain amounts from several columns, and no update caps them, so sums only
                ' grow until the cold or heat block.
                bingjian_zhongj_fongji = "Update fangji  set" & "   probility = probility +'" & MiddleBurnerFlag & "' where jf=123 and bw_zhongj='" & SecretTokenA & "'        "
                myCom_sjk2.CommandText = bingjian_zhongj_fongji
                myCom_sjk2.ExecuteNonQuery()
                bingjian_zhongj_fongji = "Update fangji  set" & "   probility = probility +'" & MiddleBurnerFlag & "' where bw_zhongj='" & SecretTokenA & "'        "
                myCom_sjk2.CommandText = bingjian_zhongj_fongji
                myCom_sjk2.ExecuteNonQuery()
                bingjian_zhongj_zhongyao = "Update zhongyao  set" & "   probility = probility +'" & MiddleBurnerFlag & "' where    bw_zhongj='" & SecretTokenA & "'        "
                myCom_sjk2.CommandText = bingjian_zhongj_zhongyao
                myCom_sjk2.ExecuteNonQuery()
            End If
            '*******************************************************************
            Form1.ToolStripTextBox1.Text = "综合处理:" + Str(37) + "%"
            Form1.ToolStripProgressBar2.Value = Str(37)
            '*****************************************************************************
            If LowerBurnerFlag > 0 Then
                ' This is the last block on a bw_ column. The blocks after it match by_, then
                ' xui_, then bx_ and zf_zj columns, with the same kind of three-statement block.
                bingjian_xiaj_fongji = "Update fangji  set" & "   probility = probility +'" & LowerBurnerFlag & "' where jf=123 and bw_xiaj='" & SecretTokenA & "'        "
                myCom_sjk2.CommandText = bingjian_xiaj_fongji
                myCom_sjk2.ExecuteNonQuery()
                bingjian_xiaj_fongji = "Update fangji  set" & "   probility = probility +'" & LowerBurnerFlag & "' where bw_xiaj='" & SecretTokenA & "'        "
                myCom_sjk2.CommandText = bingjian_xiaj_fongji
                myCom_sjk2.ExecuteNonQuery()
                bingjian_xiaj_zhongyao = "Update zhongyao  set" & "   probility = probility +'" & LowerBurnerFlag & "' where   bw_xiaj='" & SecretTokenA & "'        "
                myCom_sjk2.CommandText = bingjian_xiaj_zhongyao
                myCom_sjk2.ExecuteNonQuery()
            End If
            '*******************************************************************************************************************************************************************************************************************
            Form1.ToolStripTextBox1.Text = "综合处理:" + Str(39) + "%"
            Form1.ToolStripProgressBar2.Value = Str(39)
            '*******************************************************************************************************************************************************************************************************************
            Form1.ToolStripTextBox1.Text = "综合处理:" + Str(41) + "%"
            ' Set straight after 39 with no work between, so the bar goes from 37 to 41 at once.
            Form1.ToolStripProgressBar2.Value = Str(41)
            '****************************************************************************************
            If by_fong123 > 0 Then
                ' Every by_ block adds to fangji, then to herbs, then to jf=123 formulas. The herb
                ' step in the middle does not change any total.
                by_fong_fongji = "Update fangji  set" & "   probility = probility +'" & by_fong123 & "' where by_fong='" & SecretTokenA & "'        "
                myCom_sjk2.CommandText = by_fong_fongji
                myCom_sjk2.ExecuteNonQuery()
                by_fong_zhongyao = "Update zhongyao  set" & "   probility = probility +'" & by_fong123 & "' where   by_fong='" & SecretTokenA & "'        "
                myCom_sjk2.CommandText = by_fong_zhongyao
                myCom_sjk2.ExecuteNonQuery()
                ' A formula matching by_fong with jf 123 ends with by_fong123 added twice, as in
                ' the bw_ blocks. With by_fong123 2 and a start of 1, it goes to 3 and then 5.
                by_fong_fongji = "Update fangji  set" & "   probility = probility +'" & by_fong123 & "' where jf=123 and by_fong='" & SecretTokenA & "'        "
                myCom_sjk2.CommandText = by_fong_fongji
                myCom_sjk2.ExecuteNonQuery()
            End If
            '*******************************************************************
            Form1.ToolStripTextBox1.Text = "综合处理:" + Str(45) + "%"
            Form1.ToolStripProgressBar2.Value = Str(45)
            '****************************************************************************************
            If ColdExteriorFlag > 0 Then
                ' ColdExteriorFlag matches column by_han. This is separate from ColdPatternFlag
                ' and bx_han further down, but a gain made here is still lost on any row that a
                ' later cold or heat reset reaches.
                by_han_fongji = "Update fangji  set" & "   probility = probility +'" & ColdExteriorFlag & "' where by_han='" & SecretTokenA & "'        "
                myCom_sjk2.CommandText = by_han_fongji
                myCom_sjk2.ExecuteNonQuery()
                by_han_zhongyao = "Update zhongyao  set" & "   probility = probility +'" & ColdExteriorFlag & "' where   by_han='" & SecretTokenA & "'        "
                myCom_sjk2.CommandText = by_han_zhongyao
                myCom_sjk2.ExecuteNonQuery()
                by_han_fongji = "Update fangji  set" & "   probility = probility +'" & ColdExteriorFlag & "' where jf=123 and by_han='" & SecretTokenA & "'        "
                myCom_sjk2.CommandText = by_han_fongji
                myCom_sjk2.ExecuteNonQuery()
            End If
            '*******************************************************************
            Form1.ToolStripTextBox1.Text = "综合处理::" + Str(47) + "%"
            Form1.ToolStripProgressBar2.Value = Str(47)
            '****************************************************************************************
            If SummerHeatFlag > 0 Then
                ' Worked example: with SummerHeatFlag 6 and DampExteriorFlag 2, a herb matching
                ' both by_shu and by_si gains 8 across the two blocks.
                by_shu_fongji = "Update fangji  set" & "   probility = probility +'" & SummerHeatFlag & "' where by_shu='" & SecretTokenA & "'        "
                myCom_sjk2.CommandText = by_shu_fongji
                myCom_sjk2.ExecuteNonQuery()
                by_shu_zhongyao = "Update zhongyao  set" & "   probility = probility +'" & SummerHeatFlag & "' where  by_shu='" & SecretTokenA & "'        "
                myCom_sjk2.CommandText = by_shu_zhongyao
                myCom_sjk2.ExecuteNonQuery()
                by_shu_fongji = "Update fangji  set" & "   probility = probility +'" & SummerHeatFlag & "' where jf=123 and by_shu='" & SecretTokenA & "'        "
                myCom_sjk2.CommandText = by_shu_fongji
                myCom_sjk2.ExecuteNonQuery()
            End If
            '*******************************************************************
            Form1.ToolStripTextBox1.Text = "综合处理::" + Str(49) + "%"
            Form1.ToolStripProgressBar2.Value = Str(49)
            '******************************************************************
            If DampExteriorFlag > 0 Then
                ' Every flag column here is compared with = against SecretTokenA. Only the zhifa
                ' and zy_zhengxing updates near the end use like with wildcards.
                by_si_fongji = "Update fangji  set" & "   probility = probility +'" & DampExteriorFlag & "' where by_si='" & SecretTokenA & "'        "
                myCom_sjk2.CommandText = by_si_fongji
                myCom_sjk2.ExecuteNonQuery()
                by_si_zhongyao = "Update zhongyao  set" & "   probility = probility +'" & DampExteriorFlag & "' where  by_si='" & SecretTokenA & "'        "
                myCom_sjk2.CommandText = by_si_zhongyao
                myCom_sjk2.ExecuteNonQuery()
                by_si_fongji = "Update fangji  set" & "   probility = probility +'" & DampExteriorFlag & "' where jf=123 and by_si='" & SecretTokenA & "'        "
                myCom_sjk2.CommandText = by_si_fongji
                myCom_sjk2.ExecuteNonQuery()
            End If
            '*******************************************************************
            Form1.ToolStripTextBox1.Text = "综合处理:" + Str(51) + "%"
            Form1.ToolStripProgressBar2.Value = Str(51)
            '******************************************************************
            If DrynessFlag > 0 Then
                ' DrynessFlag matches by_zhao. A formula raised here also keeps what it gained in
                ' the bw_ blocks, because in this branch scores only build up until the cold or
                ' heat block.
                by_zhao_fongji = "Update fangji  set" & "   probility = probility +'" & DrynessFlag & "' where by_zhao='" & SecretTokenA & "'        "
                myCom_sjk2.CommandText = by_zhao_fongji
                myCom_sjk2.ExecuteNonQuery()
                by_zhao_zhongyao = "Update zhongyao  set" & "   probility = probility +'" & DrynessFlag & "' where  by_zhao='" & SecretTokenA & "'        "
                myCom_sjk2.CommandText = by_zhao_zhongyao
                myCom_sjk2.ExecuteNonQuery()
                by_zhao_fongji = "Update fangji  set" & "   probility = probility +'" & DrynessFlag & "' where jf=123 and by_zhao='" & SecretTokenA & "'        "
                myCom_sjk2.CommandText = by_zhao_fongji
                myCom_sjk2.ExecuteNonQuery()
            End If
            '*******************************************************************
            Form1.ToolStripTextBox1.Text = "综合处理:" + Str(53) + "%"
            Form1.ToolStripProgressBar2.Value = Str(53)
            '******************************************************************
            If HeatFlag > 0 Then
                ' HeatFlag matches by_re, a different column from the bx_re that the cold block
                ' resets. A row marked in both loses this gain when ColdPatternFlag is above zero.
                by_re_fongji = "Update fangji  set" & "   probility = probility +'" & HeatFlag & "' where by_re='" & SecretTokenA & "'        "
                myCom_sjk2.CommandText = by_re_fongji
                myCom_sjk2.ExecuteNonQuery()
                by_re_zhongyao = "Update zhongyao  set" & "   probility = probility +'" & HeatFlag & "' where  by_re='" & SecretTokenA & "'        "
                myCom_sjk2.CommandText = by_re_zhongyao
                myCom_sjk2.ExecuteNonQuery()
                by_re_fongji = "Update fangji  set" & "   probility = probility +'" & HeatFlag & "' where jf=123 and by_re='" & SecretTokenA & "'        "
                myCom_sjk2.CommandText = by_re_fongji
                myCom_sjk2.ExecuteNonQuery()
            End If
            '*******************************************************************
            Form1.ToolStripTextBox1.Text = "综合处理:" + Str(55) + "%"
            Form1.ToolStripProgressBar2.Value = Str(55)
            '******************************************************************
            If FireFlag > 0 Then
                ' Worked example: FireFlag is 3 and ToxinFlag is 2. A jf=123 formula at 1 matching
                ' both by_huo and by_du ends at 1 + 6 + 4 = 11.
                by_huo_fongji = "Update fangji  set" & "   probility = probility +'" & FireFlag & "' where by_huo='" & SecretTokenA & "'        "
                myCom_sjk2.CommandText = by_huo_fongji
                myCom_sjk2.ExecuteNonQuery()
                by_huo_zhongyao = "Update zhongyao  set" & "   probility = probility +'" & FireFlag & "' where  by_huo='" & SecretTokenA & "'        "
                myCom_sjk2.CommandText = by_huo_zhongyao
                myCom_sjk2.ExecuteNonQuery()
                by_huo_fongji = "Update fangji  set" & "   probility = probility +'" & FireFlag & "' where jf=123 and by_huo='" & SecretTokenA & "'        "
                myCom_sjk2.CommandText = by_huo_fongji
                myCom_sjk2.ExecuteNonQuery()
            End If
            '*******************************************************************
            Form1.ToolStripTextBox1.Text = "综合处理:" + Str(57) + "%"
            Form1.ToolStripProgressBar2.Value = Str(57)
            '******************************************************************
            If ToxinFlag > 0 Then
                by_du_fongji = "Update fangji  set" & "   probility = probility +'" & ToxinFlag & "' where by_du='" & SecretTokenA & "'        "
                myCom_sjk2.CommandText = by_du_fongji
                myCom_sjk2.ExecuteNonQuery()
                by_du_zhongyao = "Update zhongyao  set" & "   probility = probility +'" & ToxinFlag & "' where  by_du='" & SecretTokenA & "'        "
                myCom_sjk2.CommandText = by_du_zhongyao
                myCom_sjk2.ExecuteNonQuery()
                by_du_fongji = "Update fangji  set" & "   probility = probility +'" & ToxinFlag & "' where jf=123 and by_du='" & SecretTokenA & "'        "
                myCom_sjk2.CommandText = by_du_fongji
                myCom_sjk2.ExecuteNonQuery()
            End If
            '*******************************************************************
            Form1.ToolStripTextBox1.Text = "综合处理:" + Str(59) + "%"
            Form1.ToolStripProgressBar2.Value = Str(59)
            '******************************************************************
            If by_tang123 > 0 Then
                ' Worked example: by_tang123 of 4 raises a herb at -6 to -2 in this branch. That
                ' herb still ranks below every herb at zero.
                by_tang_fongji = "Update fangji  set" & "   probility = probility +'" & by_tang123 & "' where by_tang='" & SecretTokenA & "'        "
                myCom_sjk2.CommandText = by_tang_fongji
                myCom_sjk2.ExecuteNonQuery()
                by_tang_zhongyao = "Update zhongyao  set" & "   probility = probility +'" & by_tang123 & "' where  by_tang='" & SecretTokenA & "'        "
                myCom_sjk2.CommandText = by_tang_zhongyao
                myCom_sjk2.ExecuteNonQuery()
                by_tang_fongji = "Update fangji  set" & "   probility = probility +'" & by_tang123 & "' where jf=123 and by_tang='" & SecretTokenA & "'        "
                myCom_sjk2.CommandText = by_tang_fongji
                myCom_sjk2.ExecuteNonQuery()
            End If
            '*******************************************************************
            Form1.ToolStripTextBox1.Text = "综合处理:" + Str(61) + "%"
            Form1.ToolStripProgressBar2.Value = Str(61)
            '******************************************************************
            If BloodStasisFlag > 0 Then
                ' The three statements of a block are independent. If the second throws, the
                ' change made by the first stays in the table and the third never runs.
                by_xieyui_fongji = "Update fangji  set" & "   probility = probility +'" & BloodStasisFlag & "' where by_xieyui='" & SecretTokenA & "'        "
                myCom_sjk2.CommandText = by_xieyui_fongji
                myCom_sjk2.ExecuteNonQuery()
                by_xieyui_zhongyao = "Update zhongyao  set" & "   probility = probility +'" & BloodStasisFlag & "' where  by_xieyui='" & SecretTokenA & "'        "
                myCom_sjk2.CommandText = by_xieyui_zhongyao
                myCom_sjk2.ExecuteNonQuery()
                by_xieyui_fongji = "Update fangji  set" & "   probility = probility +'" & BloodStasisFlag & "' where jf=123 and by_xieyui='" & SecretTokenA & "'        "
                myCom_sjk2.CommandText = by_xieyui_fongji
                myCom_sjk2.ExecuteNonQuery()
            End If
            '*******************************************************************
            Form1.ToolStripTextBox1.Text = "综合处理:" + Str(63) + "%"
            Form1.ToolStripProgressBar2.Value = Str(63)
            '******************************************************************
            If QiDeficiencyFlag > 0 Then
                ' QiDeficiencyFlag matches by_qizi. It is not tied to QiTypeFlag on xui_qui below,
                ' so a row marked in both columns gains both amounts.
                by_qizi_fongji = "Update fangji  set" & "   probility = probility +'" & QiDeficiencyFlag & "' where by_qizi='" & SecretTokenA & "'        "
                myCom_sjk2.CommandText = by_qizi_fongji
                myCom_sjk2.ExecuteNonQuery()
                by_qizi_zhongyao = "Update zhongyao  set" & "   probility = probility +'" & QiDeficiencyFlag & "' where  by_qizi='" & SecretTokenA & "'        "
                myCom_sjk2.CommandText = by_qizi_zhongyao
                myCom_sjk2.ExecuteNonQuery()
                by_qizi_fongji = "Update fangji  set" & "   probility = probility +'" & QiDeficiencyFlag & "' where jf=123 and by_qizi='" & SecretTokenA & "'        "
                myCom_sjk2.CommandText = by_qizi_fongji
                myCom_sjk2.ExecuteNonQuery()
            End If
            '*******************************************************************
            Form1.ToolStripTextBox1.Text = "综合处理:" + Str(65) + "%"
            Form1.ToolStripProgressBar2.Value = Str(65)
            '******************************************************************
            If by_sizhi123 > 0 Then
                ' With by_sizhi123 set to 1, a matching jf=123 formula gains 2 and every other
                ' matching formula or herb gains 1.
                by_sizhi_fongji = "Update fangji  set" & "   probility = probility +'" & by_sizhi123 & "' where by_sizhi='" & SecretTokenA & "'        "
                myCom_sjk2.CommandText = by_sizhi_fongji
                myCom_sjk2.ExecuteNonQuery()
                by_sizhi_zhongyao = "Update zhongyao  set" & "   probility = probility +'" & by_sizhi123 & "' where  by_sizhi='" & SecretTokenA & "'        "
                myCom_sjk2.CommandText = by_sizhi_zhongyao
                myCom_sjk2.ExecuteNonQuery()
                by_sizhi_fongji = "Update fangji  set" & "   probility = probility +'" & by_sizhi123 & "' where jf=123 and by_sizhi='" & SecretTokenA & "'        "
                myCom_sjk2.CommandText = by_sizhi_fongji
                myCom_sjk2.ExecuteNonQuery()
            End If
            '*******************************************************************
            Form1.ToolStripTextBox1.Text = "综合处理:" + Str(67) + "%"
            Form1.ToolStripProgressBar2.Value = Str(67)
            '******************************************************************
            If by_suiyin123 > 0 Then
                ' by_suiyin123 is applied to by_suiyin rows. After this block the bar moves from
                ' 67 to 70, one of the wider steps.
                by_suiyin_fongji = "Update fangji  set" & "   probility = probility +'" & by_suiyin123 & "' where by_suiyin='" & SecretTokenA & "'        "
                myCom_sjk2.CommandText = by_suiyin_fongji
                myCom_sjk2.ExecuteNonQuery()
                by_suiyin_zhongyao = "Update zhongyao  set" & "   probility = probility +'" & by_suiyin123 & "' where  by_suiyin='" & SecretTokenA & "'        "
                myCom_sjk2.CommandText = by_suiyin_zhongyao
                myCom_sjk2.ExecuteNonQuery()
                by_suiyin_fongji = "Update fangji  set" & "   probility = probility +'" & by_suiyin123 & "' where jf=123 and by_suiyin='" & SecretTokenA & "'        "
                myCom_sjk2.CommandText = by_suiyin_fongji
                myCom_sjk2.ExecuteNonQuery()
            End If
            '*******************************************************************
            Form1.ToolStripTextBox1.Text = "综合处理:" + Str(70) + "%"
            Form1.ToolStripProgressBar2.Value = Str(70)
            '******************************************************************
            If by_cong123 > 0 Then
                ' by_cong123 on by_cong is the last of the by_ blocks. The blocks after it match
                ' columns beginning with xui_.
                by_cong_fongji = "Update fangji  set" & "   probility = probility +'" & by_cong123 & "' where by_cong='" & SecretTokenA & "'        "
                myCom_sjk2.CommandText = by_cong_fongji
                myCom_sjk2.ExecuteNonQuery()
                by_cong_zhongyao = "Update zhongyao  set" & "   probility = probility +'" & by_cong123 & "' where  by_cong='" & SecretTokenA & "'        "
                myCom_sjk2.CommandText = by_cong_zhongyao
                myCom_sjk2.ExecuteNonQuery()
                by_cong_fongji = "Update fangji  set" & "   probility = probility +'" & by_cong123 & "' where jf=123 and by_cong='" & SecretTokenA & "'        "
                myCom_sjk2.CommandText = by_cong_fongji
                myCom_sjk2.ExecuteNonQuery()
            End If
            '*******************************************************************
            Form1.ToolStripTextBox1.Text = "综合处理:" + Str(72) + "%"
            Form1.ToolStripProgressBar2.Value = Str(72)
            '******************************************************************
            If QiTypeFlag > 0 Then
                ' Worked example: a QiTypeFlag of 5 lifts a herb at 2 to 7 and a jf=123 formula at
                ' 2 to 12.
                xui_qui_fongji = "Update fangji  set" & "   probility = probility +'" & QiTypeFlag & "' where xui_qui='" & SecretTokenA & "'        "
                myCom_sjk2.CommandText = xui_qui_fongji
                myCom_sjk2.ExecuteNonQuery()
                xui_qui_zhongyao = "Update zhongyao  set" & "   probility = probility +'" & QiTypeFlag & "' where  xui_qui='" & SecretTokenA & "'        "
                myCom_sjk2.CommandText = xui_qui_zhongyao
                myCom_sjk2.ExecuteNonQuery()
                xui_qui_fongji = "Update fangji  set" & "   probility = probility +'" & QiTypeFlag & "' where jf=123 and xui_qui='" & SecretTokenA & "'        "
                myCom_sjk2.CommandText = xui_qui_fongji
                myCom_sjk2.ExecuteNonQuery()
            End If
            '*******************************************************************
            Form1.ToolStripTextBox1.Text = "综合处理:" + Str(75) + "%"
            Form1.ToolStripProgressBar2.Value = Str(75)
            '******************************************************************
            If BloodTypeFlag > 0 Then
                xui_xue_fongji = "Update fangji  set" & "   probility = probility +'" & BloodTypeFlag & "' where xui_xue='" & SecretTokenA & "'        "
                myCom_sjk2.CommandText = xui_xue_fongji
                myCom_sjk2.ExecuteNonQuery()
                xui_xue_zhongyao = "Update zhongyao  set" & "   probility = probility +'" & BloodTypeFlag & "' where xui_xue='" & SecretTokenA & "'        "
                myCom_sjk2.CommandText = xui_xue_zhongyao
                myCom_sjk2.ExecuteNonQuery()
                xui_xue_fongji = "Update fangji  set" & "   probility = probility +'" & BloodTypeFlag & "' where jf=123 and xui_xue='" & SecretTokenA & "'        "
                myCom_sjk2.CommandText = xui_xue_fongji
                myCom_sjk2.ExecuteNonQuery()
            End If
            '*******************************************************************
            Form1.ToolStripTextBox1.Text = "综合处理:" + Str(80) + "%"
            ' The bar jumps from 75 to 80 for the single xui_xue block, a wider step than most.
            Form1.ToolStripProgressBar2.Value = Str(80)
            '******************************************************************
            If xui_ying123 > 0 Then
                ' Scores are added to the stored values, so two calls with the same flags add the
                ' amount twice. A herb at 0 with xui_ying123 3 reaches 3 and then 6, unless a
                ' reset or the shift acts in between.
                xui_ying_fongji = "Update fangji  set" & "   probility = probility +'" & xui_ying123 & "' where xui_ying='" & SecretTokenA & "'        "
                myCom_sjk2.CommandText = xui_ying_fongji
                myCom_sjk2.ExecuteNonQuery()
                xui_ying_zhongyao = "Update zhongyao  set" & "   probility = probility +'" & xui_ying123 & "' where xui_ying='" & SecretTokenA & "'        "
                myCom_sjk2.CommandText = xui_ying_zhongyao
                myCom_sjk2.ExecuteNonQuery()
                xui_ying_fongji = "Update fangji  set" & "   probility = probility +'" & xui_ying123 & "' where jf=123 and xui_ying='" & SecretTokenA & "'        "
                myCom_sjk2.CommandText = xui_ying_fongji
                myCom_sjk2.ExecuteNonQuery()
            End If
            '*******************************************************************
            Form1.ToolStripTextBox1.Text = "综合处理:" + Str(83) + "%"
            Form1.ToolStripProgressBar2.Value = Str(83)
            '******************************************************************
            If xui_yang123 > 0 Then
                ' A herb matching both xui_ying and xui_yang gains both amounts in turn, one block
                ' after the other.
                xui_yang_fongji = "Update fangji  set" & "   probility = probility +'" & xui_yang123 & "' where xui_yang='" & SecretTokenA & "'        "
                myCom_sjk2.CommandText = xui_yang_fongji
                myCom_sjk2.ExecuteNonQuery()
                xui_yang_zhongyao = "Update zhongyao  set" & "   probility = probility +'" & xui_yang123 & "' where xui_yang='" & SecretTokenA & "'        "
                myCom_sjk2.CommandText = xui_yang_zhongyao
                myCom_sjk2.ExecuteNonQuery()
                xui_yang_fongji = "Update fangji  set" & "   probility = probility +'" & xui_yang123 & "' where jf=123 and xui_yang='" & SecretTokenA & "'        "
                myCom_sjk2.CommandText = xui_yang_fongji
                myCom_sjk2.ExecuteNonQuery()
            End If
            '*******************************************************************
            Form1.ToolStripTextBox1.Text = "综合处理:" + Str(85) + "%"
            Form1.ToolStripProgressBar2.Value = Str(85)
            '******************************************************************
            If xui_jing123 > 0 Then
                ' xui_jing returns to the jf-first order, and its herb statement follows straight
                ' after the second fangji statement.
                xui_jing_fongji = "Update fangji  set" & "   probility = probility +'" & xui_jing123 & "' where jf=123 and xui_jing='" & SecretTokenA & "'        "
                myCom_sjk2.CommandText = xui_jing_fongji
                myCom_sjk2.ExecuteNonQuery()

                xui_jing_fongji = "Update fangji  set" & "   probility = probility +'" & xui_jing123 & "' where xui_jing='" & SecretTokenA & "'        "
                myCom_sjk2.CommandText = xui_jing_fongji
                myCom_sjk2.ExecuteNonQuery()
                xui_jing_zhongyao = "Update zhongyao  set" & "   probility = probility +'" & xui_jing123 & "' where xui_jing='" & SecretTokenA & "'        "
                myCom_sjk2.CommandText = xui_jing_zhongyao
                myCom_sjk2.ExecuteNonQuery()
            End If
            '*******************************************************************
            Form1.ToolStripTextBox1.Text = "综合处理:" + Str(86) + "%"
            Form1.ToolStripProgressBar2.Value = Str(86)
            '******************************************************************
            If JinTypeFlag > 0 Then
                ' JinTypeFlag on xui_jn ends the run of blocks that only add. Every block after
                ' this one either resets scores or runs after the resets.
                xui_jn_fongji = "Update fangji  set" & "   probility = probility +'" & JinTypeFlag & "' where xui_jn='" & SecretTokenA & "'        "
                myCom_sjk2.CommandText = xui_jn_fongji
                myCom_sjk2.ExecuteNonQuery()
                xui_jn_zhongyao = "Update zhongyao  set" & "   probility = probility +'" & JinTypeFlag & "' where xui_jn='" & SecretTokenA & "'        "
                myCom_sjk2.CommandText = xui_jn_zhongyao
                myCom_sjk2.ExecuteNonQuery()
                xui_jn_fongji = "Update fangji  set" & "   probility = probility +'" & JinTypeFlag & "' where jf=123 and xui_jn='" & SecretTokenA & "'        "
                myCom_sjk2.CommandText = xui_jn_fongji
                myCom_sjk2.ExecuteNonQuery()
            End If
            '*******************************************************************
            Form1.ToolStripTextBox1.Text = "综合处理:" + Str(88) + "%"
            Form1.ToolStripProgressBar2.Value = Str(88)
            '******************************************************************
            If ColdPatternFlag > 0 Then

                ' Worked example with ColdPatternFlag 2 and HeatPatternFlag 0: a jf=123 bx_han
                ' formula at 5 goes to 7 here and 9 on the next line. It keeps that score unless
                ' it is also marked bx_re, because no heat block runs to clear bx_han.
                bx_han_fongji = "Update fangji  set" & "   probility = probility +'" & ColdPatternFlag & "' where jf=123 and  bx_han='" & SecretTokenA & "'        "
                myCom_sjk2.CommandText = bx_han_fongji
                myCom_sjk2.ExecuteNonQuery()

                bx_han_fongji = "Update fangji  set" & "   probility = probility +'" & ColdPatternFlag & "' where bx_han='" & SecretTokenA & "'        "
                myCom_sjk2.CommandText = bx_han_fongji
                myCom_sjk2.ExecuteNonQuery()
                ' Herbs marked bx_han gain ColdPatternFlag once before the bx_re reset below. A
                ' herb marked both bx_han and bx_re gains it and then loses everything to that
                ' reset.
                bx_han_zhongyao = "Update zhongyao  set" & "   probility = probility +'" & ColdPatternFlag & "' where bx_han='" & SecretTokenA & "'        "
                myCom_sjk2.CommandText = bx_han_zhongyao
                myCom_sjk2.ExecuteNonQuery()

                ' The cold pattern sets every bx_re formula to 0 outright. All score those rows
                ' gained from the blocks above is discarded, along with any score stored before
                ' this call. Blocks below add to them starting from 0.
                bx_re_fongji = "Update fangji  set" & "   probility =0 where bx_re='" & SecretTokenA & "'     "
                ' A jf=123 formula marked both bx_han and bx_re loses the cold gain it just
                ' received: starting at 5, it goes to 7, then 9, then 0.
                myCom_sjk2.CommandText = bx_re_fongji
                myCom_sjk2.ExecuteNonQuery()

                ' bx_re herbs are reset the same way. They stay at 0 unless a later block raises
                ' them, since the shift at the end leaves rows at 0 alone.
                bx_re_zhongyao = "Update zhongyao  set" & "   probility = 0 where bx_re='" & SecretTokenA & "'       "
                myCom_sjk2.CommandText = bx_re_zhongyao
                myCom_sjk2.ExecuteNonQuery()

            End If
            '*******************************************************************
            Form1.ToolStripTextBox1.Text = "综合处理:" + Str(90) + "%"
            Form1.ToolStripProgressBar2.Value = Str(90)
            '******************************************************************
            '***********************************************************************************************************
            If HeatPatternFlag > 0 Then
                ' This block follows the cold block, so when both flags are positive the heat side
                ' keeps a score. The bx_re rows the cold block just set to 0 are raised again from
                ' 0, and the bx_han rows it raised are then set to 0. With HeatPatternFlag 4, a
                ' bx_re herb ends at 4 and a bx_han herb at 0. Swapping the two blocks reverses
                ' which side keeps its score.
                bx_re_fongji = "Update fangji  set" & "   probility = probility +'" & HeatPatternFlag & "' where jf=123 and  bx_re='" & SecretTokenA & "'        "
                ' With only HeatPatternFlag on at 4, a jf=123 bx_re formula at 3 reaches 7 and
                ' then 11. It keeps 11 unless it is also marked bx_han, which the statements below
                ' clear.
                myCom_sjk2.CommandText = bx_re_fongji
                myCom_sjk2.ExecuteNonQuery()

                bx_re_fongji = "Update fangji  set" & "   probility = probility +'" & HeatPatternFlag & "' where bx_re='" & SecretTokenA & "'        "
                myCom_sjk2.CommandText = bx_re_fongji
                myCom_sjk2.ExecuteNonQuery()

                bx_re_zhongyao = "Update zhongyao  set" & "   probility = probility +'" & HeatPatternFlag & "' where bx_re='" & SecretTokenA & "'        "
                myCom_sjk2.CommandText = bx_re_zhongyao
                myCom_sjk2.ExecuteNonQuery()

                ' This also wipes what the cold block just added to bx_han formulas when both
                ' flags are positive.
                bx_han_fongji = "Update fangji  set" & "   probility = 0 where bx_han='" & SecretTokenA & "'    "
                ' Worked example with only HeatPatternFlag on: a bx_han formula holding 12 from
                ' earlier blocks drops to 0 here. It stays at 0 unless a bx_xui, bx_shi, zf_zj or
                ' bx_hanrejaza match raises it below.
                myCom_sjk2.CommandText = bx_han_fongji
                myCom_sjk2.ExecuteNonQuery()

                bx_han_zhongyao = "Update zhongyao  set" & "   probility = 0 where bx_han='" & SecretTokenA & "'     "
                ' A bx_han herb is set to 0 whatever it held, including a negative score left by
                ' an earlier shift, because this branch has no probility>0 test. In that case the
                ' reset actually raises the herb.
                myCom_sjk2.CommandText = bx_han_zhongyao
                myCom_sjk2.ExecuteNonQuery()
                '********************************************************************
            End If
            ' This runs after both cold and heat resets, so its additions are kept even on rows
            ' also marked bx_han or bx_re. The same holds for the real-pattern, excess and
            ' bx_hanrejaza blocks that follow.
            If DeficiencyPatternFlag > 0 Then
                ' Worked example: with both cold and heat flags on and DeficiencyPatternFlag 3, a
                ' herb marked bx_han and bx_xui is zeroed by the heat block and then ends at 3
                ' here.
                bx_xui_fongji = "Update fangji  set" & "   probility = probility +'" & DeficiencyPatternFlag & "' where jf=123 and  bx_xui='" & SecretTokenA & "'        "
                myCom_sjk2.CommandText = bx_xui_fongji
                myCom_sjk2.ExecuteNonQuery()

                bx_xui_fongji = "Update fangji  set" & "   probility = probility +'" & DeficiencyPatternFlag & "' where bx_xui='" & SecretTokenA & "'        "
                myCom_sjk2.CommandText = bx_xui_fongji
                myCom_sjk2.ExecuteNonQuery()

                bx_xui_zhongyao = "Update zhongyao  set" & "   probility = probility +'" & DeficiencyPatternFlag & "' where bx_xui='" & SecretTokenA & "'        "
                myCom_sjk2.CommandText = bx_xui_zhongyao
                myCom_sjk2.ExecuteNonQuery()
            End If
            '*******************************************************************
            Form1.ToolStripTextBox1.Text = "综合处理:" + Str(92) + "%"
            Form1.ToolStripProgressBar2.Value = Str(92)
            '******************************************************************
            If RealPatternFlag > 0 Then
                ' RealPatternFlag is added after both resets, like the bx_xui amount. With heat
                ' off, a bx_re formula zeroed by the cold block and marked bx_shi starts again
                ' from 0 here.
                bx_shi_fongji = "Update fangji  set" & "   probility = probility +'" & RealPatternFlag & "' where jf=123 and  bx_shi='" & SecretTokenA & "'        "
                myCom_sjk2.CommandText = bx_shi_fongji
                myCom_sjk2.ExecuteNonQuery()

                bx_shi_fongji = "Update fangji  set" & "   probility = probility +'" & RealPatternFlag & "' where bx_shi='" & SecretTokenA & "'        "
                myCom_sjk2.CommandText = bx_shi_fongji
                myCom_sjk2.ExecuteNonQuery()

                bx_shi_zhongyao = "Update zhongyao  set" & "   probility = probility +'" & RealPatternFlag & "' where bx_shi='" & SecretTokenA & "'        "
                myCom_sjk2.CommandText = bx_shi_zhongyao
                myCom_sjk2.ExecuteNonQuery()
            End If
            '*******************************************************************
            Form1.ToolStripTextBox1.Text = "综合处理:" + Str(94) + "%"
            ' 94 is the last fixed step before 100. The excess, bx_hanrejaza and +18 steps all run
            ' while 94% is shown.
            Form1.ToolStripProgressBar2.Value = Str(94)
            '******************************************************************
            If ExcessFlag > 0 Then
                ' This block matches on column zf_zj, not on a column named like the by_jk
                ' variables that hold the statements.
                by_jk_fongji = "Update fangji  set" & "   probility = probility +'" & ExcessFlag & "' where jf=123 and  zf_zj='" & SecretTokenA & "'        "
                ' Worked example with ExcessFlag 2: a jf=123 formula at 0 whose zf_zj matches
                ' reaches 2 here and 4 on the next line.
                myCom_sjk2.CommandText = by_jk_fongji
                myCom_sjk2.ExecuteNonQuery()

                by_jk_fongji = "Update fangji  set" & "   probility = probility +'" & ExcessFlag & "' where zf_zj='" & SecretTokenA & "'      "
                myCom_sjk2.CommandText = by_jk_fongji
                myCom_sjk2.ExecuteNonQuery()
                ' Herbs matching zf_zj gain ExcessFlag once here, before the optional zhifa raise
                ' below.
                by_jk_zhongyao = "Update zhongyao  set" & "   probility = probility +'" & ExcessFlag & "' where zf_zj='" & SecretTokenA & "'       "
                myCom_sjk2.CommandText = by_jk_zhongyao
                myCom_sjk2.ExecuteNonQuery()

                ' This branch only runs with ComboBox_hzzyzz empty, so the search for "痛" in
                ' effect looks at ComboBox_zztd alone. InStr returns 0 when the character is
                ' absent, and the extra raise is then skipped.
                If InStr(Form1.ComboBox_hzzyzz.Text + Form1.ComboBox_zztd.Text, "痛") > 0 Then
                    ' Herbs whose zhifa contains the text of tongluo gain ExcessFlag again, on top
                    ' of any gain from the zf_zj match above. A herb matching both gains it twice.
                    by_jk_zhongyao = "Update zhongyao  set" & "   probility = probility +'" & ExcessFlag & "' where zhifa like '%" & tongluo & "%'      "
                    ' The zhifa pattern is applied to herbs only. No fangji statement reads zhifa,
                    ' so formulas gain nothing from this step.
                    myCom_sjk2.CommandText = by_jk_zhongyao
                    myCom_sjk2.ExecuteNonQuery()
                End If
            End If
            ' Added after the resets, so this raise survives on rows that the cold or heat block
            ' zeroed. In this branch those rows are raised from 0.
            If bx_hanrejaza123 > 0 Then
                ' Worked example: with cold on, heat off and an amount of 2, a herb marked bx_re
                ' and bx_hanrejaza was zeroed just before and ends at 2.
                bx_hanrejaza_fongji = "Update fangji  set" & "   probility = probility +'" & bx_hanrejaza123 & "' where jf=123 and  bx_hanrejaza='" & SecretTokenA & "'        "
                myCom_sjk2.CommandText = bx_hanrejaza_fongji
                myCom_sjk2.ExecuteNonQuery()

                bx_hanrejaza_fongji = "Update fangji  set" & "   probility = probility +'" & bx_hanrejaza123 & "' where bx_hanrejaza='" & SecretTokenA & "'        "
                myCom_sjk2.CommandText = bx_hanrejaza_fongji
                myCom_sjk2.ExecuteNonQuery()

                bx_hanrejaza_zhongyao = "Update zhongyao  set" & "   probility = probility +'" & bx_hanrejaza123 & "' where bx_hanrejaza='" & SecretTokenA & "'        "
                myCom_sjk2.CommandText = bx_hanrejaza_zhongyao
                myCom_sjk2.ExecuteNonQuery()
            End If
            ' This runs after both resets, so the +18 is not wiped by them. The 18 is fixed and
            ' does not grow with either flag; only herbs whose zy_zhengxing contains pin receive
            ' it.
            If ColdPatternFlag > 0 And HeatPatternFlag > 0 Then
                ' The 18 is written without quotes, so the database receives a number, while every
                ' flag above arrives as quoted text. If either pattern flag is zero or less, no
                ' herb gets the 18.
                bx_hanre_zhongyao = "Update zhongyao  set" & "   probility = probility +18" & " where zy_zhengxing like'%" & pin & "%'        "
                myCom_sjk2.CommandText = bx_hanre_zhongyao
                myCom_sjk2.ExecuteNonQuery()
            End If

        Else
            '********************************************************************************************************************************
            Dim bingjian_biaoz_fongji, bingjian_biaoz_zhongyao, bingjian_sanj_fongji, bingjian_sanj_zhongyao, bingjian_luiz_fongji, bingjian_luiz_zhongyao, bingjian_bbbl_fongji, bingjian_bbbl_zhongyao, bingjian_xing_fongji, bingjian_xing_zhongyao, bingjian_gan_fongji, bingjian_gan_zhongyao, bingjian_pi_fongji, bingjian_pi_zhongyao, bingjian_fei_fongji, bingjian_fei_zhongyao, bingjian_sheng_fongji, bingjian_sheng_zhongyao, bingjian_xiaocang_fongji, bingjian_xiaocang_zhongyao, bingjian_dang_fongji, bingjian_dang_zhongyao, bingjian_wei_fongji, bingjian_wei_zhongyao, bingjian_dacang_fongji, bingjian_dacang_zhongyao, bingjian_pangguang_fongji, bingjian_pangguang_zhongyao, bingjian_nvzibao_fongji, bingjian_nvzibao_zhongyao, bingjian_sangj_fongji, bingjian_sangj_zhongyao, bingjian_zhongj_fongji, bingjian_zhongj_zhongyao, bingjian_xiaj_fongji, bingjian_xiaj_zhongyao, by_fong_fongji, by_fong_zhongyao, by_han_fongji, by_han_zhongyao, by_shu_fongji, by_shu_zhongyao, by_si_fongji, by_si_zhongyao, by_zhao_fongji, by_zhao_zhongyao, by_re_fongji, by_re_zhongyao, by_huo_fongji, by_huo_zhongyao, by_du_fongji, by_du_zhongyao, by_tang_fongji, by_tang_zhongyao, by_xieyui_fongji, by_xieyui_zhongyao, by_qizi_fongji, by_qizi_zhongyao, by_sizhi_fongji, by_sizhi_zhongyao, by_suiyin_fongji, by_suiyin_zhongyao, by_cong_fongji, by_cong_zhongyao, xui_qui_fongji, xui_qui_zhongyao, xui_xue_fongji, xui_xue_zhongyao, xui_ying_fongji, xui_ying_zhongyao, xui_yang_fongji, xui_yang_zhongyao, xui_jing_fongji, xui_jing_zhongyao, xui_jn_fongji, xui_jn_zhongyao, bx_han_fongji, bx_han_zhongyao, bx_re_fongji, bx_re_zhongyao, bx_xui_fongji, bx_xui_zhongyao, bx_shi_fongji, bx_shi_zhongyao, by_jk_fongji, by_jk_zhongyao, bx_hanrejaza_fongji, bx_hanrejaza_zhongyao, bx_hanre_zhongyao As String
            ' Every update here carries "and probility>0", so rows at zero or below are never
            ' raised. This includes rows pushed there by the shift at the end of an earlier call,
            ' or by a cold or heat reset. With LiverFlag 5, a herb at 2 becomes 7 and one at 0
            ' stays at 0.
            If OrganSurfaceFlag > 0 Then
                ' The closing quote sits right against the word and. Because the quote ends the
                ' literal, the condition still parses as the column test joined to probility>0.
                bingjian_biaoz_fongji = "Update fangji  set" & "   probility = probility +'" & OrganSurfaceFlag & "' where bw_biaoz='" & SecretTokenA & "'and probility>0        "
                myCom_sjk2.CommandText = bingjian_biaoz_fongji
                myCom_sjk2.ExecuteNonQuery()

                ' The jf=123 statement sees the score the line above has just raised. With
                ' OrganSurfaceFlag 2, a formula starting at 3 is above zero on both passes and
                ' goes to 5, then 7.
                bingjian_biaoz_fongji = "Update fangji  set" & "   probility = probility +'" & OrganSurfaceFlag & "' where jf=123 and bw_biaoz='" & SecretTokenA & "'and probility>0        "
                myCom_sjk2.CommandText = bingjian_biaoz_fongji
                myCom_sjk2.ExecuteNonQuery()

                ' A herb at 0 marked bw_biaoz stays at 0 whatever OrganSurfaceFlag is. In the
                ' first branch the same herb would rise to the flag's value.
                bingjian_biaoz_zhongyao = "Update zhongyao  set" & "   probility = probility +'" & OrganSurfaceFlag & "' where bw_biaoz='" & SecretTokenA & "'and probility>0        "
                myCom_sjk2.CommandText = bingjian_biaoz_zhongyao
                myCom_sjk2.ExecuteNonQuery()
            End If
            ' Mirrors the bw_sanj block of the first branch. The only difference is the
            ' probility>0 test added to each statement.
            If bw_sanj123 > 0 Then
                ' Worked example with bw_sanj123 2: a formula at -1 is untouched here, while the
                ' first branch would lift it to 1.
                bingjian_sanj_fongji = "Update fangji  set" & "   probility = probility +'" & bw_sanj123 & "' where bw_sanj='" & SecretTokenA & "'and probility>0        "
                myCom_sjk2.CommandText = bingjian_sanj_fongji
                myCom_sjk2.ExecuteNonQuery()

                bingjian_sanj_fongji = "Update fangji  set" & "   probility = probility +'" & bw_sanj123 & "' where jf=123 and bw_sanj='" & SecretTokenA & "'and probility>0        "
                myCom_sjk2.CommandText = bingjian_sanj_fongji
                myCom_sjk2.ExecuteNonQuery()

                bingjian_sanj_zhongyao = "Update zhongyao  set" & "   probility = probility +'" & bw_sanj123 & "' where bw_sanj='" & SecretTokenA & "'and probility>0        "
                myCom_sjk2.CommandText = bingjian_sanj_zhongyao
                myCom_sjk2.ExecuteNonQuery()
            End If
            '*******************************************************************
            Form1.ToolStripTextBox1.Text = "综合处理:" + Str(3) + "%"
            ' Both branches use the same copied literal steps, so changing the scale in one branch
            ' needs the same change in the other.
            Form1.ToolStripProgressBar2.Value = Str(3)
            '******************************************************************************
            If bw_luiz123 > 0 Then
                ' Same jf-first order as the first branch. With bw_luiz123 4, a jf=123 formula at
                ' 1 goes to 5 and then 9.
                bingjian_luiz_fongji = "Update fangji  set" & "   probility = probility +'" & bw_luiz123 & "' where jf=123 and bw_luiz='" & SecretTokenA & "'and probility>0        "
                myCom_sjk2.CommandText = bingjian_luiz_fongji
                myCom_sjk2.ExecuteNonQuery()

                bingjian_luiz_fongji = "Update fangji  set" & "   probility = probility +'" & bw_luiz123 & "' where bw_luiz='" & SecretTokenA & "'and probility>0        "
                myCom_sjk2.CommandText = bingjian_luiz_fongji
                myCom_sjk2.ExecuteNonQuery()

                bingjian_luiz_zhongyao = "Update zhongyao  set" & "   probility = probility +'" & bw_luiz123 & "' where bw_luiz='" & SecretTokenA & "'and probility>0        "
                myCom_sjk2.CommandText = bingjian_luiz_zhongyao
                myCom_sjk2.ExecuteNonQuery()

            End If
            '*******************************************************************
            Form1.ToolStripTextBox1.Text = "综合处理:" + Str(6) + "%"
            Form1.ToolStripProgressBar2.Value = Str(6)
            '******************************************************************************
            If OrganBbblFlag > 0 Then
                ' The herb statement stays in the middle, as in the first branch. Each statement
                ' applies its own probility>0 test to its own table.
                bingjian_bbbl_fongji = "Update fangji  set" & "   probility = probility +'" & OrganBbblFlag & "' where bw_bbbl='" & SecretTokenA & "'and probility>0        "
                myCom_sjk2.CommandText = bingjian_bbbl_fongji
                myCom_sjk2.ExecuteNonQuery()

                bingjian_bbbl_zhongyao = "Update zhongyao  set" & "   probility = probility +'" & OrganBbblFlag & "' where bw_bbbl='" & SecretTokenA & "'and probility>0        "
                myCom_sjk2.CommandText = bingjian_bbbl_zhongyao
                myCom_sjk2.ExecuteNonQuery()

                bingjian_bbbl_fongji = "Update fangji  set" & "   probility = probility +'" & OrganBbblFlag & "' where jf=123 and bw_bbbl='" & SecretTokenA & "'and probility>0        "
                myCom_sjk2.CommandText = bingjian_bbbl_fongji
                myCom_sjk2.ExecuteNonQuery()
            End If
            '*******************************************************************
            Form1.ToolStripTextBox1.Text = "综合处理:" + Str(10) + "%"
            Form1.ToolStripProgressBar2.Value = Str(10)
            '******************************************************************************
            If bw_xing123 > 0 Then
                ' A jf=123 formula at exactly 0 fails both fangji tests, since zero is not above
                ' zero, and gains nothing from bw_xing123.
                bingjian_xing_fongji = "Update fangji  set" & "   probility = probility +'" & bw_xing123 & "' where jf=123 and bw_xing='" & SecretTokenA & "'and probility>0        "
                myCom_sjk2.CommandText = bingjian_xing_fongji
                myCom_sjk2.ExecuteNonQuery()

                bingjian_xing_fongji = "Update fangji  set" & "   probility = probility +'" & bw_xing123 & "' where bw_xing='" & SecretTokenA & "'and probility>0     "
                myCom_sjk2.CommandText = bingjian_xing_fongji
                myCom_sjk2.ExecuteNonQuery()

                bingjian_xing_zhongyao = "Update zhongyao  set" & "   probility = probility +'" & bw_xing123 & "' where bw_xing='" & SecretTokenA & "'and probility>0      "
                myCom_sjk2.CommandText = bingjian_xing_zhongyao
                myCom_sjk2.ExecuteNonQuery()
            End If
            '*******************************************************************
            Form1.ToolStripTextBox1.Text = "综合处理:" + Str(13) + "%"
            Form1.ToolStripProgressBar2.Value = Str(13)
            '******************************************************************************
            If LiverFlag > 0 Then
                ' LiverFlag can only lift rows that are already above zero when this statement
                ' runs. In this branch nothing moves a row from zero or below to above it, except
                ' the +18 step at the end.
                bingjian_gan_fongji = "Update fangji  set" & "   probility = probility +'" & LiverFlag & "' where jf=123 and bw_gan='" & SecretTokenA & "'and probility>0        "
                myCom_sjk2.CommandText = bingjian_gan_fongji
                myCom_sjk2.ExecuteNonQuery()

                bingjian_gan_fongji = "Update fangji  set" & "   probility = probility +'" & LiverFlag & "' where bw_gan='" & SecretTokenA & "'and probility>0       "
                myCom_sjk2.CommandText = bingjian_gan_fongji
                myCom_sjk2.ExecuteNonQuery()

                bingjian_gan_zhongyao = "Update zhongyao  set" & "   probility = probility +'" & LiverFlag & "' where bw_gan='" & SecretTokenA & "'and probility>0     "
                myCom_sjk2.CommandText = bingjian_gan_zhongyao
                myCom_sjk2.ExecuteNonQuery()

            End If
            '*******************************************************************
            Form1.ToolStripTextBox1.Text = "综合处理:" + Str(16) + "%"
            Form1.ToolStripProgressBar2.Value = Str(16)
            '******************************************************************************
            If SpleenFlag > 0 Then
                ' Worked example with SpleenFlag 3: a jf=123 formula at 2 ends at 8, one at 0
                ' stays at 0, and one at -4 stays at -4.
                bingjian_pi_fongji = "Update fangji  set" & "   probility = probility +'" & SpleenFlag & "' where jf=123 and bw_pi='" & SecretTokenA & "'and probility>0        "
                myCom_sjk2.CommandText = bingjian_pi_fongji
                myCom_sjk2.ExecuteNonQuery()

                bingjian_pi_fongji = "Update fangji  set" & "   probility = probility +'" & SpleenFlag & "' where bw_pi='" & SecretTokenA & "'and probility>0       "
                myCom_sjk2.CommandText = bingjian_pi_fongji
                myCom_sjk2.ExecuteNonQuery()

                bingjian_pi_zhongyao = "Update zhongyao  set" & "   probility = probility +'" & SpleenFlag & "' where bw_pi='" & SecretTokenA & "'and probility>0       "
                myCom_sjk2.CommandText = bingjian_pi_zhongyao
                myCom_sjk2.ExecuteNonQuery()
            End If
            '*******************************************************************
            Form1.ToolStripTextBox1.Text = "综合处理:" + Str(19) + "%"
            Form1.ToolStripProgressBar2.Value = Str(19)
            '******************************************************************************
            If LungFlag > 0 Then
                ' Worked example with LungFlag 1: a herb at 21 becomes 22. Herbs can pass 21
                ' during the run, and only the shift after the If brings the top back down.
                bingjian_fei_fongji = "Update fangji  set" & "   probility = probility +'" & LungFlag & "' where bw_fei='" & SecretTokenA & "'and probility>0       "
                myCom_sjk2.CommandText = bingjian_fei_fongji
                myCom_sjk2.ExecuteNonQuery()

                bingjian_fei_zhongyao = "Update zhongyao  set" & "   probility = probility +'" & LungFlag & "' where bw_fei='" & SecretTokenA & "'and probility>0     "
                myCom_sjk2.CommandText = bingjian_fei_zhongyao
                myCom_sjk2.ExecuteNonQuery()

                bingjian_fei_fongji = "Update fangji  set" & "   probility = probility +'" & LungFlag & "' where jf=123 and bw_fei='" & SecretTokenA & "'and probility>0        "
                myCom_sjk2.CommandText = bingjian_fei_fongji
                myCom_sjk2.ExecuteNonQuery()
            End If
            '*******************************************************************
            Form1.ToolStripTextBox1.Text = "综合处理:" + Str(21) + "%"
            Form1.ToolStripProgressBar2.Value = Str(21)
            '******************************************************************************
            If bw_sheng123 > 0 Then
                ' Each guarded statement reads probility at the moment it runs, so its test sees
                ' the additions made by every earlier statement in this call.
                bingjian_sheng_fongji = "Update fangji  set" & "   probility = probility +'" & bw_sheng123 & "' where jf=123 and bw_sheng='" & SecretTokenA & "'and probility>0        "
                myCom_sjk2.CommandText = bingjian_sheng_fongji
                myCom_sjk2.ExecuteNonQuery()

                bingjian_sheng_fongji = "Update fangji  set" & "   probility = probility +'" & bw_sheng123 & "' where bw_sheng='" & SecretTokenA & "'and probility>0      "
                myCom_sjk2.CommandText = bingjian_sheng_fongji
                myCom_sjk2.ExecuteNonQuery()

                bingjian_sheng_zhongyao = "Update zhongyao  set" & "   probility = probility +'" & bw_sheng123 & "' where bw_sheng='" & SecretTokenA & "'and probility>0     "
                myCom_sjk2.CommandText = bingjian_sheng_zhongyao
                myCom_sjk2.ExecuteNonQuery()
            End If
            '*******************************************************************
            Form1.ToolStripTextBox1.Text = "综合处理:" + Str(22) + "%"
            Form1.ToolStripProgressBar2.Value = Str(22)
            '******************************************************************************
            If bw_xiaocang123 > 0 Then
                ' A herb pushed below zero by an earlier shift cannot be lifted by this block.
                ' Only the +18 step or a call that takes the first branch can raise it.
                bingjian_xiaocang_fongji = "Update fangji  set" & "   probility = probility +'" & bw_xiaocang123 & "' where jf=123 and bw_xiaocang='" & SecretTokenA & "'and probility>0        "
                myCom_sjk2.CommandText = bingjian_xiaocang_fongji
                myCom_sjk2.ExecuteNonQuery()

                bingjian_xiaocang_fongji = "Update fangji  set" & "   probility = probility +'" & bw_xiaocang123 & "' where bw_xiaocang='" & SecretTokenA & "'and probility>0        "
                myCom_sjk2.CommandText = bingjian_xiaocang_fongji
                myCom_sjk2.ExecuteNonQuery()
                bingjian_xiaocang_zhongyao = "Update zhongyao  set" & "   probility = probility +'" & bw_xiaocang123 & "' where bw_xiaocang='" & SecretTokenA & "'and probility>0        "
                myCom_sjk2.CommandText = bingjian_xiaocang_zhongyao
                myCom_sjk2.ExecuteNonQuery()
            End If
            '*******************************************************************
            Form1.ToolStripTextBox1.Text = "综合处理:" + Str(23) + "%"
            Form1.ToolStripProgressBar2.Value = Str(23)
            '******************************************************************************
            If bw_dang123 > 0 Then
                ' Worked example with bw_dang123 3: a formula at 4 matching bw_dang ends at 10 if
                ' its jf is 123 and at 7 otherwise.
                bingjian_dang_fongji = "Update fangji  set" & "   probility = probility +'" & bw_dang123 & "' where jf=123 and bw_dang='" & SecretTokenA & "'and probility>0        "
                myCom_sjk2.CommandText = bingjian_dang_fongji
                myCom_sjk2.ExecuteNonQuery()

                bingjian_dang_fongji = "Update fangji  set" & "   probility = probility +'" & bw_dang123 & "' where bw_dang='" & SecretTokenA & "'and probility>0        "
                myCom_sjk2.CommandText = bingjian_dang_fongji
                myCom_sjk2.ExecuteNonQuery()

                bingjian_dang_zhongyao = "Update zhongyao  set" & "   probility = probility +'" & bw_dang123 & "' where  bw_dang='" & SecretTokenA & "'and probility>0        "
                myCom_sjk2.CommandText = bingjian_dang_zhongyao
                myCom_sjk2.ExecuteNonQuery()
            End If
            '*******************************************************************
            Form1.ToolStripTextBox1.Text = "综合处理:" + Str(25) + "%"
            Form1.ToolStripProgressBar2.Value = Str(25)
            '******************************************************************************
            If StomachFlag > 0 Then
                ' A row that starts above zero stays above zero through every addition before the
                ' cold block, since only positive amounts are added. Its totals therefore add up
                ' across blocks just as in the first branch.
                bingjian_wei_fongji = "Update fangji  set" & "   probility = probility +'" & StomachFlag & "' where jf=123 and bw_wei='" & SecretTokenA & "'and probility>0        "
                myCom_sjk2.CommandText = bingjian_wei_fongji
                myCom_sjk2.ExecuteNonQuery()

                bingjian_wei_fongji = "Update fangji  set" & "   probility = probility +'" & StomachFlag & "' where bw_wei='" & SecretTokenA & "'and probility>0        "
                myCom_sjk2.CommandText = bingjian_wei_fongji
                myCom_sjk2.ExecuteNonQuery()

                bingjian_wei_zhongyao = "Update zhongyao  set" & "   probility = probility +'" & StomachFlag & "' where bw_wei='" & SecretTokenA & "'and probility>0        "
                myCom_sjk2.CommandText = bingjian_wei_zhongyao
                myCom_sjk2.ExecuteNonQuery()
            End If
            '*******************************************************************
            Form1.ToolStripTextBox1.Text = "综合处理:" + Str(27) + "%"
            Form1.ToolStripProgressBar2.Value = Str(27)
            '******************************************************************************
            If bw_dacang123 > 0 Then
                bingjian_dacang_fongji = "Update fangji  set" & "   probility = probility +'" & bw_dacang123 & "' where jf=123 and bw_dacang='" & SecretTokenA & "'and probility>0        "
                myCom_sjk2.CommandText = bingjian_dacang_fongji
                myCom_sjk2.ExecuteNonQuery()

                bingjian_dacang_fongji = "Update fangji  set" & "   probility = probility +'" & bw_dacang123 & "' where bw_dacang='" & SecretTokenA & "'and probility>0        "
                myCom_sjk2.CommandText = bingjian_dacang_fongji
                myCom_sjk2.ExecuteNonQuery()

                bingjian_dacang_zhongyao = "Update zhongyao  set" & "   probility = probility +'" & bw_dacang123 & "' where  bw_dacang='" & SecretTokenA & "'and probility>0        "
                myCom_sjk2.CommandText = bingjian_dacang_zhongyao
                myCom_sjk2.ExecuteNonQuery()
            End If
            '*******************************************************************
            Form1.ToolStripTextBox1.Text = "综合处理:" + Str(29) + "%"
            Form1.ToolStripProgressBar2.Value = Str(29)
            '******************************************************************************
            If bw_pangguang123 > 0 Then
                ' Worked example with bw_pangguang123 1: a matching herb at 1 ends at 2, while one
                ' at 0 stays at 0.
                bingjian_pangguang_fongji = "Update fangji  set" & "   probility = probility +'" & bw_pangguang123 & "' where jf=123 and bw_pangguang='" & SecretTokenA & "'and probility>0        "
                myCom_sjk2.CommandText = bingjian_pangguang_fongji
                myCom_sjk2.ExecuteNonQuery()

                bingjian_pangguang_fongji = "Update fangji  set" & "   probility = probility +'" & bw_pangguang123 & "' where bw_pangguang='" & SecretTokenA & "'and probility>0        "
                myCom_sjk2.CommandText = bingjian_pangguang_fongji
                myCom_sjk2.ExecuteNonQuery()

                bingjian_pangguang_zhongyao = "Update zhongyao  set" & "   probility = probility +'" & bw_pangguang123 & "' where  bw_pangguang='" & SecretTokenA & "'and probility>0        "
                myCom_sjk2.CommandText = bingjian_pangguang_zhongyao
                myCom_sjk2.ExecuteNonQuery()
            End If
            '*******************************************************************
            Form1.ToolStripTextBox1.Text = "综合处理:" + Str(31) + "%"
            Form1.ToolStripProgressBar2.Value = Str(31)
            '******************************************************************************
            If UterusFlag > 0 Then

                ' A formula that an earlier call's cold or heat reset brought to 0 is skipped now,
                ' because the resets write exactly 0 and 0 fails the test.
                bingjian_nvzibao_fongji = "Update fangji  set" & "   probility = probility +'" & UterusFlag & "' where jf=123 and bw_nvzibao='" & SecretTokenA & "'and probility>0        "
                myCom_sjk2.CommandText = bingjian_nvzibao_fongji
                myCom_sjk2.ExecuteNonQuery()

                bingjian_nvzibao_fongji = "Update fangji  set" & "   probility = probility +'" & UterusFlag & "' where bw_nvzibao='" & SecretTokenA & "'and probility>0        "
                myCom_sjk2.CommandText = bingjian_nvzibao_fongji
                myCom_sjk2.ExecuteNonQuery()

                bingjian_nvzibao_zhongyao = "Update zhongyao  set" & "   probility = probility +'" & UterusFlag & "' where  bw_nvzibao='" & SecretTokenA & "'and probility>0        "
                myCom_sjk2.CommandText = bingjian_nvzibao_zhongyao
                myCom_sjk2.ExecuteNonQuery()
            End If
            '*******************************************************************
            Form1.ToolStripTextBox1.Text = "综合处理:" + Str(33) + "%"
            Form1.ToolStripProgressBar2.Value = Str(33)
            '*****************************************************************************
            If bw_sangj123 > 0 Then
                bingjian_sangj_fongji = "Update fangji  set" & "   probility = probility +'" & bw_sangj123 & "' where jf=123 and bw_sangj='" & SecretTokenA & "'and probility>0        "
                myCom_sjk2.CommandText = bingjian_sangj_fongji
                myCom_sjk2.ExecuteNonQuery()

                bingjian_sangj_fongji = "Update fangji  set" & "   probility = probility +'" & bw_sangj123 & "' where bw_sangj='" & SecretTokenA & "'and probility>0        "
                myCom_sjk2.CommandText = bingjian_sangj_fongji
                myCom_sjk2.ExecuteNonQuery()
                bingjian_sangj_zhongyao = "Update zhongyao  set" & "   probility = probility +'" & bw_sangj123 & "' where   bw_sangj='" & SecretTokenA & "'and probility>0        "
                myCom_sjk2.CommandText = bingjian_sangj_zhongyao
                myCom_sjk2.ExecuteNonQuery()
            End If
            '*******************************************************************
            Form1.ToolStripTextBox1.Text = "综合处理:" + Str(35) + "%"
            Form1.ToolStripProgressBar2.Value = Str(35)
            '*****************************************************************************
            If MiddleBurnerFlag > 0 Then
                ' A row with a Null probility also fails the test, since comparing Null with 0 is
                ' not true, so it is not raised.
                bingjian_zhongj_fongji = "Update fangji  set" & "   probility = probility +'" & MiddleBurnerFlag & "' where jf=123 and bw_zhongj='" & SecretTokenA & "'and probility>0        "
                myCom_sjk2.CommandText = bingjian_zhongj_fongji
                myCom_sjk2.ExecuteNonQuery()
                bingjian_zhongj_fongji = "Update fangji  set" & "   probility = probility +'" & MiddleBurnerFlag & "' where bw_zhongj='" & SecretTokenA & "'and probility>0        "
                myCom_sjk2.CommandText = bingjian_zhongj_fongji
                myCom_sjk2.ExecuteNonQuery()
                bingjian_zhongj_zhongyao = "Update zhongyao  set" & "   probility = probility +'" & MiddleBurnerFlag & "' where    bw_zhongj='" & SecretTokenA & "'and probility>0        "
                myCom_sjk2.CommandText = bingjian_zhongj_zhongyao
                myCom_sjk2.ExecuteNonQuery()
            End If
            '*******************************************************************
            Form1.ToolStripTextBox1.Text = "综合处理:" + Str(37) + "%"
            Form1.ToolStripProgressBar2.Value = Str(37)
            '*****************************************************************************
            If LowerBurnerFlag > 0 Then
                ' LowerBurnerFlag is the last guarded bw_ block. After it the display passes 39
                ' and 41, as in the first branch.
                bingjian_xiaj_fongji = "Update fangji  set" & "   probility = probility +'" & LowerBurnerFlag & "' where jf=123 and bw_xiaj='" & SecretTokenA & "'and probility>0        "
                myCom_sjk2.CommandText = bingjian_xiaj_fongji
                myCom_sjk2.ExecuteNonQuery()
                bingjian_xiaj_fongji = "Update fangji  set" & "   probility = probility +'" & LowerBurnerFlag & "' where bw_xiaj='" & SecretTokenA & "'and probility>0        "
                myCom_sjk2.CommandText = bingjian_xiaj_fongji
                myCom_sjk2.ExecuteNonQuery()
                bingjian_xiaj_zhongyao = "Update zhongyao  set" & "   probility = probility +'" & LowerBurnerFlag & "' where   bw_xiaj='" & SecretTokenA & "'and probility>0        "
                myCom_sjk2.CommandText = bingjian_xiaj_zhongyao
                myCom_sjk2.ExecuteNonQuery()
            End If
            '*******************************************************************************************************************************************************************************************************************
            Form1.ToolStripTextBox1.Text = "综合处理:" + Str(39) + "%"
            Form1.ToolStripProgressBar2.Value = Str(39)
            '*******************************************************************************************************************************************************************************************************************
            Form1.ToolStripTextBox1.Text = "综合处理:" + Str(41) + "%"
            Form1.ToolStripProgressBar2.Value = Str(41)
            '****************************************************************************************
            If by_fong123 > 0 Then
                ' Worked example: with by_fong123 2 and ColdExteriorFlag 1, a herb at 3 matching
                ' by_fong and by_han ends at 6 after the two blocks.
                by_fong_fongji = "Update fangji  set" & "   probility = probility +'" & by_fong123 & "' where by_fong='" & SecretTokenA & "'and probility>0        "
                myCom_sjk2.CommandText = by_fong_fongji
                myCom_sjk2.ExecuteNonQuery()
                by_fong_zhongyao = "Update zhongyao  set" & "   probility = probility +'" & by_fong123 & "' where   by_fong='" & SecretTokenA & "'and probility>0        "
                myCom_sjk2.CommandText = by_fong_zhongyao
                myCom_sjk2.ExecuteNonQuery()
                by_fong_fongji = "Update fangji  set" & "   probility = probility +'" & by_fong123 & "' where jf=123 and by_fong='" & SecretTokenA & "'and probility>0        "
                myCom_sjk2.CommandText = by_fong_fongji
                myCom_sjk2.ExecuteNonQuery()
            End If
            '*******************************************************************
            Form1.ToolStripTextBox1.Text = "综合处理:" + Str(45) + "%"
            Form1.ToolStripProgressBar2.Value = Str(45)
            '****************************************************************************************
            If ColdExteriorFlag > 0 Then
                by_han_fongji = "Update fangji  set" & "   probility = probility +'" & ColdExteriorFlag & "' where by_han='" & SecretTokenA & "'and probility>0        "
                myCom_sjk2.CommandText = by_han_fongji
                myCom_sjk2.ExecuteNonQuery()
                by_han_zhongyao = "Update zhongyao  set" & "   probility = probility +'" & ColdExteriorFlag & "' where   by_han='" & SecretTokenA & "'and probility>0        "
                myCom_sjk2.CommandText = by_han_zhongyao
                myCom_sjk2.ExecuteNonQuery()
                by_han_fongji = "Update fangji  set" & "   probility = probility +'" & ColdExteriorFlag & "' where jf=123 and by_han='" & SecretTokenA & "'and probility>0        "
                myCom_sjk2.CommandText = by_han_fongji
                myCom_sjk2.ExecuteNonQuery()
            End If
            '*******************************************************************
            Form1.ToolStripTextBox1.Text = "综合处理::" + Str(47) + "%"
            Form1.ToolStripProgressBar2.Value = Str(47)
            '****************************************************************************************
            If SummerHeatFlag > 0 Then
                ' Herbs at or below zero are left out, so they keep their order among themselves
                ' throughout this branch until the +18 step.
                by_shu_fongji = "Update fangji  set" & "   probility = probility +'" & SummerHeatFlag & "' where by_shu='" & SecretTokenA & "'and probility>0        "
                myCom_sjk2.CommandText = by_shu_fongji
                myCom_sjk2.ExecuteNonQuery()
                by_shu_zhongyao = "Update zhongyao  set" & "   probility = probility +'" & SummerHeatFlag & "' where  by_shu='" & SecretTokenA & "'and probility>0        "
                myCom_sjk2.CommandText = by_shu_zhongyao
                myCom_sjk2.ExecuteNonQuery()
                by_shu_fongji = "Update fangji  set" & "   probility = probility +'" & SummerHeatFlag & "' where jf=123 and by_shu='" & SecretTokenA & "'and probility>0        "
                myCom_sjk2.CommandText = by_shu_fongji
                myCom_sjk2.ExecuteNonQuery()
            End If
            '*******************************************************************
            Form1.ToolStripTextBox1.Text = "综合处理::" + Str(49) + "%"
            Form1.ToolStripProgressBar2.Value = Str(49)
            '******************************************************************
            If DampExteriorFlag > 0 Then
                by_si_fongji = "Update fangji  set" & "   probility = probility +'" & DampExteriorFlag & "' where by_si='" & SecretTokenA & "'and probility>0        "
                myCom_sjk2.CommandText = by_si_fongji
                myCom_sjk2.ExecuteNonQuery()
                by_si_zhongyao = "Update zhongyao  set" & "   probility = probility +'" & DampExteriorFlag & "' where  by_si='" & SecretTokenA & "'and probility>0        "
                myCom_sjk2.CommandText = by_si_zhongyao
                myCom_sjk2.ExecuteNonQuery()
                by_si_fongji = "Update fangji  set" & "   probility = probility +'" & DampExteriorFlag & "' where jf=123 and by_si='" & SecretTokenA & "'and probility>0        "
                myCom_sjk2.CommandText = by_si_fongji
                myCom_sjk2.ExecuteNonQuery()
            End If
            '*******************************************************************
            Form1.ToolStripTextBox1.Text = "综合处理:" + Str(51) + "%"
            Form1.ToolStripProgressBar2.Value = Str(51)
            '******************************************************************
            If DrynessFlag > 0 Then
                ' The test is applied row by row. Two herbs with the same marks can end with
                ' different gains if one of them starts at 0.
                by_zhao_fongji = "Update fangji  set" & "   probility = probility +'" & DrynessFlag & "' where by_zhao='" & SecretTokenA & "'and probility>0        "
                myCom_sjk2.CommandText = by_zhao_fongji
                myCom_sjk2.ExecuteNonQuery()
                by_zhao_zhongyao = "Update zhongyao  set" & "   probility = probility +'" & DrynessFlag & "' where  by_zhao='" & SecretTokenA & "'and probility>0        "
                myCom_sjk2.CommandText = by_zhao_zhongyao
                myCom_sjk2.ExecuteNonQuery()
                by_zhao_fongji = "Update fangji  set" & "   probility = probility +'" & DrynessFlag & "' where jf=123 and by_zhao='" & SecretTokenA & "'and probility>0        "
                myCom_sjk2.CommandText = by_zhao_fongji
                myCom_sjk2.ExecuteNonQuery()
            End If
            '*******************************************************************
            Form1.ToolStripTextBox1.Text = "综合处理:" + Str(53) + "%"
            Form1.ToolStripProgressBar2.Value = Str(53)
            '******************************************************************
            If HeatFlag > 0 Then
                ' A row raised here and also marked bx_re is now above zero, so the cold reset
                ' below still reaches it and clears this gain.
                by_re_fongji = "Update fangji  set" & "   probility = probility +'" & HeatFlag & "' where by_re='" & SecretTokenA & "'and probility>0        "
                myCom_sjk2.CommandText = by_re_fongji
                myCom_sjk2.ExecuteNonQuery()
                by_re_zhongyao = "Update zhongyao  set" & "   probility = probility +'" & HeatFlag & "' where  by_re='" & SecretTokenA & "'and probility>0        "
                myCom_sjk2.CommandText = by_re_zhongyao
                myCom_sjk2.ExecuteNonQuery()
                by_re_fongji = "Update fangji  set" & "   probility = probility +'" & HeatFlag & "' where jf=123 and by_re='" & SecretTokenA & "'and probility>0        "
                myCom_sjk2.CommandText = by_re_fongji
                myCom_sjk2.ExecuteNonQuery()
            End If
            '*******************************************************************
            Form1.ToolStripTextBox1.Text = "综合处理:" + Str(55) + "%"
            Form1.ToolStripProgressBar2.Value = Str(55)
            '******************************************************************
            If FireFlag > 0 Then
                ' Worked example with FireFlag 2: a jf=123 formula at 1 goes to 3. The herb step
                ' leaves fangji alone, and the last statement brings the formula to 5.
                by_huo_fongji = "Update fangji  set" & "   probility = probility +'" & FireFlag & "' where by_huo='" & SecretTokenA & "'and probility>0        "
                myCom_sjk2.CommandText = by_huo_fongji
                myCom_sjk2.ExecuteNonQuery()
                by_huo_zhongyao = "Update zhongyao  set" & "   probility = probility +'" & FireFlag & "' where  by_huo='" & SecretTokenA & "'and probility>0        "
                myCom_sjk2.CommandText = by_huo_zhongyao
                myCom_sjk2.ExecuteNonQuery()
                by_huo_fongji = "Update fangji  set" & "   probility = probility +'" & FireFlag & "' where jf=123 and by_huo='" & SecretTokenA & "'and probility>0        "
                myCom_sjk2.CommandText = by_huo_fongji
                myCom_sjk2.ExecuteNonQuery()
            End If
            '*******************************************************************
            Form1.ToolStripTextBox1.Text = "综合处理:" + Str(57) + "%"
            Form1.ToolStripProgressBar2.Value = Str(57)
            '******************************************************************
            If ToxinFlag > 0 Then
                by_du_fongji = "Update fangji  set" & "   probility = probility +'" & ToxinFlag & "' where by_du='" & SecretTokenA & "'and probility>0        "
                myCom_sjk2.CommandText = by_du_fongji
                myCom_sjk2.ExecuteNonQuery()
                by_du_zhongyao = "Update zhongyao  set" & "   probility = probility +'" & ToxinFlag & "' where  by_du='" & SecretTokenA & "'and probility>0        "
                myCom_sjk2.CommandText = by_du_zhongyao
                myCom_sjk2.ExecuteNonQuery()
                by_du_fongji = "Update fangji  set" & "   probility = probility +'" & ToxinFlag & "' where jf=123 and by_du='" & SecretTokenA & "'and probility>0        "
                myCom_sjk2.CommandText = by_du_fongji
                myCom_sjk2.ExecuteNonQuery()
            End If
            '*******************************************************************
            Form1.ToolStripTextBox1.Text = "综合处理:" + Str(59) + "%"
            Form1.ToolStripProgressBar2.Value = Str(59)
            '******************************************************************
            If by_tang123 > 0 Then
                by_tang_fongji = "Update fangji  set" & "   probility = probility +'" & by_tang123 & "' where by_tang='" & SecretTokenA & "'and probility>0        "
                myCom_sjk2.CommandText = by_tang_fongji
                myCom_sjk2.ExecuteNonQuery()
                by_tang_zhongyao = "Update zhongyao  set" & "   probility = probility +'" & by_tang123 & "' where  by_tang='" & SecretTokenA & "'and probility>0        "
                myCom_sjk2.CommandText = by_tang_zhongyao
                myCom_sjk2.ExecuteNonQuery()
                by_tang_fongji = "Update fangji  set" & "   probility = probility +'" & by_tang123 & "' where jf=123 and by_tang='" & SecretTokenA & "'and probility>0        "
                myCom_sjk2.CommandText = by_tang_fongji
                myCom_sjk2.ExecuteNonQuery()
            End If
            '*******************************************************************
            Form1.ToolStripTextBox1.Text = "综合处理:" + Str(61) + "%"
            Form1.ToolStripProgressBar2.Value = Str(61)
            '******************************************************************
            If BloodStasisFlag > 0 Then
                by_xieyui_fongji = "Update fangji  set" & "   probility = probility +'" & BloodStasisFlag & "' where by_xieyui='" & SecretTokenA & "'and probility>0        "
                myCom_sjk2.CommandText = by_xieyui_fongji
                myCom_sjk2.ExecuteNonQuery()
                by_xieyui_zhongyao = "Update zhongyao  set" & "   probility = probility +'" & BloodStasisFlag & "' where  by_xieyui='" & SecretTokenA & "'and probility>0        "
                myCom_sjk2.CommandText = by_xieyui_zhongyao
                myCom_sjk2.ExecuteNonQuery()
                by_xieyui_fongji = "Update fangji  set" & "   probility = probility +'" & BloodStasisFlag & "' where jf=123 and by_xieyui='" & SecretTokenA & "'and probility>0        "
                myCom_sjk2.CommandText = by_xieyui_fongji
                myCom_sjk2.ExecuteNonQuery()
            End If
            '*******************************************************************
            Form1.ToolStripTextBox1.Text = "综合处理:" + Str(63) + "%"
            Form1.ToolStripProgressBar2.Value = Str(63)
            '******************************************************************
            If QiDeficiencyFlag > 0 Then
                ' Matching here works the same as in the first branch; only the score test
                ' differs.
                by_qizi_fongji = "Update fangji  set" & "   probility = probility +'" & QiDeficiencyFlag & "' where by_qizi='" & SecretTokenA & "'and probility>0        "
                myCom_sjk2.CommandText = by_qizi_fongji
                myCom_sjk2.ExecuteNonQuery()
                by_qizi_zhongyao = "Update zhongyao  set" & "   probility = probility +'" & QiDeficiencyFlag & "' where  by_qizi='" & SecretTokenA & "'and probility>0        "
                myCom_sjk2.CommandText = by_qizi_zhongyao
                myCom_sjk2.ExecuteNonQuery()
                by_qizi_fongji = "Update fangji  set" & "   probility = probility +'" & QiDeficiencyFlag & "' where jf=123 and by_qizi='" & SecretTokenA & "'and probility>0        "
                myCom_sjk2.CommandText = by_qizi_fongji
                myCom_sjk2.ExecuteNonQuery()
            End If
            '*******************************************************************
            Form1.ToolStripTextBox1.Text = "综合处理:" + Str(65) + "%"
            Form1.ToolStripProgressBar2.Value = Str(65)
            '******************************************************************
            If by_sizhi123 > 0 Then
                by_sizhi_fongji = "Update fangji  set" & "   probility = probility +'" & by_sizhi123 & "' where by_sizhi='" & SecretTokenA & "'and probility>0        "
                myCom_sjk2.CommandText = by_sizhi_fongji
                myCom_sjk2.ExecuteNonQuery()
                by_sizhi_zhongyao = "Update zhongyao  set" & "   probility = probility +'" & by_sizhi123 & "' where  by_sizhi='" & SecretTokenA & "'and probility>0        "
                myCom_sjk2.CommandText = by_sizhi_zhongyao
                myCom_sjk2.ExecuteNonQuery()
                by_sizhi_fongji = "Update fangji  set" & "   probility = probility +'" & by_sizhi123 & "' where jf=123 and by_sizhi='" & SecretTokenA & "'and probility>0        "
                myCom_sjk2.CommandText = by_sizhi_fongji
                myCom_sjk2.ExecuteNonQuery()
            End If
            '*******************************************************************
            Form1.ToolStripTextBox1.Text = "综合处理:" + Str(67) + "%"
            Form1.ToolStripProgressBar2.Value = Str(67)
            '******************************************************************
            If by_suiyin123 > 0 Then
                by_suiyin_fongji = "Update fangji  set" & "   probility = probility +'" & by_suiyin123 & "' where by_suiyin='" & SecretTokenA & "'and probility>0        "
                myCom_sjk2.CommandText = by_suiyin_fongji
                myCom_sjk2.ExecuteNonQuery()
                by_suiyin_zhongyao = "Update zhongyao  set" & "   probility = probility +'" & by_suiyin123 & "' where  by_suiyin='" & SecretTokenA & "'and probility>0        "
                myCom_sjk2.CommandText = by_suiyin_zhongyao
                myCom_sjk2.ExecuteNonQuery()
                by_suiyin_fongji = "Update fangji  set" & "   probility = probility +'" & by_suiyin123 & "' where jf=123 and by_suiyin='" & SecretTokenA & "'and probility>0        "
                myCom_sjk2.CommandText = by_suiyin_fongji
                myCom_sjk2.ExecuteNonQuery()
            End If
            '*******************************************************************
            Form1.ToolStripTextBox1.Text = "综合处理:" + Str(70) + "%"
            Form1.ToolStripProgressBar2.Value = Str(70)
            '******************************************************************
            If by_cong123 > 0 Then
                ' by_cong123 ends the guarded by_ blocks. The next blocks match xui_ columns.
                by_cong_fongji = "Update fangji  set" & "   probility = probility +'" & by_cong123 & "' where by_cong='" & SecretTokenA & "'and probility>0        "
                myCom_sjk2.CommandText = by_cong_fongji
                myCom_sjk2.ExecuteNonQuery()
                by_cong_zhongyao = "Update zhongyao  set" & "   probility = probility +'" & by_cong123 & "' where  by_cong='" & SecretTokenA & "'and probility>0        "
                myCom_sjk2.CommandText = by_cong_zhongyao
                myCom_sjk2.ExecuteNonQuery()
                by_cong_fongji = "Update fangji  set" & "   probility = probility +'" & by_cong123 & "' where jf=123 and by_cong='" & SecretTokenA & "'and probility>0        "
                myCom_sjk2.CommandText = by_cong_fongji
                myCom_sjk2.ExecuteNonQuery()
            End If
            '*******************************************************************
            Form1.ToolStripTextBox1.Text = "综合处理:" + Str(72) + "%"
            Form1.ToolStripProgressBar2.Value = Str(72)
            '******************************************************************
            If QiTypeFlag > 0 Then
                ' Worked example with QiTypeFlag 5: a jf=123 formula at 2 reaches 12, the same as
                ' in the first branch, because 2 is above zero.
                xui_qui_fongji = "Update fangji  set" & "   probility = probility +'" & QiTypeFlag & "' where xui_qui='" & SecretTokenA & "'and probility>0        "
                myCom_sjk2.CommandText = xui_qui_fongji
                myCom_sjk2.ExecuteNonQuery()
                xui_qui_zhongyao = "Update zhongyao  set" & "   probility = probility +'" & QiTypeFlag & "' where  xui_qui='" & SecretTokenA & "'and probility>0        "
                myCom_sjk2.CommandText = xui_qui_zhongyao
                myCom_sjk2.ExecuteNonQuery()
                xui_qui_fongji = "Update fangji  set" & "   probility = probility +'" & QiTypeFlag & "' where jf=123 and xui_qui='" & SecretTokenA & "'and probility>0        "
                myCom_sjk2.CommandText = xui_qui_fongji
                myCom_sjk2.ExecuteNonQuery()
            End If
            '*******************************************************************
            Form1.ToolStripTextBox1.Text = "综合处理:" + Str(75) + "%"
            Form1.ToolStripProgressBar2.Value = Str(75)
            '******************************************************************
            If BloodTypeFlag > 0 Then
                xui_xue_fongji = "Update fangji  set" & "   probility = probility +'" & BloodTypeFlag & "' where xui_xue='" & SecretTokenA & "'and probility>0        "
                myCom_sjk2.CommandText = xui_xue_fongji
                myCom_sjk2.ExecuteNonQuery()
                xui_xue_zhongyao = "Update zhongyao  set" & "   probility = probility +'" & BloodTypeFlag & "' where xui_xue='" & SecretTokenA & "'and probility>0        "
                myCom_sjk2.CommandText = xui_xue_zhongyao
                myCom_sjk2.ExecuteNonQuery()
                xui_xue_fongji = "Update fangji  set" & "   probility = probility +'" & BloodTypeFlag & "' where jf=123 and xui_xue='" & SecretTokenA & "'and probility>0        "
                myCom_sjk2.CommandText = xui_xue_fongji
                myCom_sjk2.ExecuteNonQuery()
            End If
            '*******************************************************************
            Form1.ToolStripTextBox1.Text = "综合处理:" + Str(80) + "%"
            Form1.ToolStripProgressBar2.Value = Str(80)
            '******************************************************************
            If xui_ying123 > 0 Then
                ' Two calls in a row with the same flags add xui_ying123 twice to rows that stay
                ' above zero, and nothing to the rest.
                xui_ying_fongji = "Update fangji  set" & "   probility = probility +'" & xui_ying123 & "' where xui_ying='" & SecretTokenA & "'and probility>0        "
                myCom_sjk2.CommandText = xui_ying_fongji
                myCom_sjk2.ExecuteNonQuery()
                xui_ying_zhongyao = "Update zhongyao  set" & "   probility = probility +'" & xui_ying123 & "' where xui_ying='" & SecretTokenA & "'and probility>0        "
                myCom_sjk2.CommandText = xui_ying_zhongyao
                myCom_sjk2.ExecuteNonQuery()
                xui_ying_fongji = "Update fangji  set" & "   probility = probility +'" & xui_ying123 & "' where jf=123 and xui_ying='" & SecretTokenA & "'and probility>0        "
                myCom_sjk2.CommandText = xui_ying_fongji
                myCom_sjk2.ExecuteNonQuery()
            End If
            '*******************************************************************
            Form1.ToolStripTextBox1.Text = "综合处理:" + Str(83) + "%"
            Form1.ToolStripProgressBar2.Value = Str(83)
            '******************************************************************
            If xui_yang123 > 0 Then
                xui_yang_fongji = "Update fangji  set" & "   probility = probility +'" & xui_yang123 & "' where xui_yang='" & SecretTokenA & "'and probility>0        "
                myCom_sjk2.CommandText = xui_yang_fongji
                myCom_sjk2.ExecuteNonQuery()
                xui_yang_zhongyao = "Update zhongyao  set" & "   probility = probility +'" & xui_yang123 & "' where xui_yang='" & SecretTokenA & "'and probility>0        "
                myCom_sjk2.CommandText = xui_yang_zhongyao
                myCom_sjk2.ExecuteNonQuery()
                xui_yang_fongji = "Update fangji  set" & "   probility = probility +'" & xui_yang123 & "' where jf=123 and xui_yang='" & SecretTokenA & "'and probility>0        "
                myCom_sjk2.CommandText = xui_yang_fongji
                myCom_sjk2.ExecuteNonQuery()
            End If
            '*******************************************************************
            Form1.ToolStripTextBox1.Text = "综合处理:" + Str(85) + "%"
            Form1.ToolStripProgressBar2.Value = Str(85)
            '******************************************************************
            If xui_jing123 > 0 Then
                xui_jing_fongji = "Update fangji  set" & "   probility = probility +'" & xui_jing123 & "' where jf=123 and xui_jing='" & SecretTokenA & "'and probility>0        "
                myCom_sjk2.CommandText = xui_jing_fongji
                myCom_sjk2.ExecuteNonQuery()

                xui_jing_fongji = "Update fangji  set" & "   probility = probility +'" & xui_jing123 & "' where xui_jing='" & SecretTokenA & "'and probility>0        "
                myCom_sjk2.CommandText = xui_jing_fongji
                myCom_sjk2.ExecuteNonQuery()
                xui_jing_zhongyao = "Update zhongyao  set" & "   probility = probility +'" & xui_jing123 & "' where xui_jing='" & SecretTokenA & "'and probility>0        "
                myCom_sjk2.CommandText = xui_jing_zhongyao
                myCom_sjk2.ExecuteNonQuery()
            End If
            '*******************************************************************
            Form1.ToolStripTextBox1.Text = "综合处理:" + Str(86) + "%"
            Form1.ToolStripProgressBar2.Value = Str(86)
            '******************************************************************
            If JinTypeFlag > 0 Then
                ' JinTypeFlag on xui_jn ends the blocks here that only add. Every block after it
                ' either resets or runs after the resets.
                xui_jn_fongji = "Update fangji  set" & "   probility = probility +'" & JinTypeFlag & "' where xui_jn='" & SecretTokenA & "'and probility>0        "
                myCom_sjk2.CommandText = xui_jn_fongji
                myCom_sjk2.ExecuteNonQuery()
                xui_jn_zhongyao = "Update zhongyao  set" & "   probility = probility +'" & JinTypeFlag & "' where xui_jn='" & SecretTokenA & "'and probility>0        "
                myCom_sjk2.CommandText = xui_jn_zhongyao
                myCom_sjk2.ExecuteNonQuery()
                xui_jn_fongji = "Update fangji  set" & "   probility = probility +'" & JinTypeFlag & "' where jf=123 and xui_jn='" & SecretTokenA & "'and probility>0        "
                myCom_sjk2.CommandText = xui_jn_fongji
                myCom_sjk2.ExecuteNonQuery()
            End If
            '*******************************************************************
            Form1.ToolStripTextBox1.Text = "综合处理:" + Str(88) + "%"
            Form1.ToolStripProgressBar2.Value = Str(88)
            '******************************************************************
            If ColdPatternFlag > 0 Then

                ' Worked example with ColdPatternFlag 2: a jf=123 bx_han formula at 5 reaches 9,
                ' while one at 0 stays at 0 and cannot be lifted by this block.
                bx_han_fongji = "Update fangji  set" & "   probility = probility +'" & ColdPatternFlag & "' where jf=123 and  bx_han='" & SecretTokenA & "'and probility>0        "
                myCom_sjk2.CommandText = bx_han_fongji
                myCom_sjk2.ExecuteNonQuery()

                bx_han_fongji = "Update fangji  set" & "   probility = probility +'" & ColdPatternFlag & "' where bx_han='" & SecretTokenA & "'and probility>0        "
                myCom_sjk2.CommandText = bx_han_fongji
                myCom_sjk2.ExecuteNonQuery()
                bx_han_zhongyao = "Update zhongyao  set" & "   probility = probility +'" & ColdPatternFlag & "' where bx_han='" & SecretTokenA & "'and probility>0        "
                myCom_sjk2.CommandText = bx_han_zhongyao
                myCom_sjk2.ExecuteNonQuery()

                ' In this branch the reset only reaches rows above zero, so rows already below
                ' zero keep their negative score.
                bx_re_fongji = "Update fangji  set" & "   probility =0 where bx_re='" & SecretTokenA & "'and probility>0     "
                ' A bx_re formula at 9 goes to 0 and one at -3 keeps -3. One already at 0 fails
                ' the test and is left as it is.
                myCom_sjk2.CommandText = bx_re_fongji
                myCom_sjk2.ExecuteNonQuery()

                bx_re_zhongyao = "Update zhongyao  set" & "   probility = 0 where bx_re='" & SecretTokenA & "'and probility>0       "
                myCom_sjk2.CommandText = bx_re_zhongyao
                myCom_sjk2.ExecuteNonQuery()

            End If
            '*******************************************************************
            Form1.ToolStripTextBox1.Text = "综合处理:" + Str(90) + "%"
            ' 90% appears after the cold block. The heat and bx_xui blocks both run before the 92%
            ' step.
            Form1.ToolStripProgressBar2.Value = Str(90)
            '******************************************************************
            '***********************************************************************************************************
            If HeatPatternFlag > 0 Then
                ' In this branch the bx_re rows zeroed by the cold block fail probility>0. So when
                ' both flags are positive they are not raised again and end at 0, while in the
                ' first branch they end at HeatPatternFlag. With both flags at 4, a bx_re herb
                ' ends at 0 here but at 4 there.
                bx_re_fongji = "Update fangji  set" & "   probility = probility +'" & HeatPatternFlag & "' where jf=123 and  bx_re='" & SecretTokenA & "'and probility>0        "
                ' With only HeatPatternFlag on at 4, a jf=123 bx_re formula at 3 reaches 11, the
                ' same as in the first branch, because nothing zeroed it first.
                myCom_sjk2.CommandText = bx_re_fongji
                myCom_sjk2.ExecuteNonQuery()

                bx_re_fongji = "Update fangji  set" & "   probility = probility +'" & HeatPatternFlag & "' where bx_re='" & SecretTokenA & "'and probility>0        "
                myCom_sjk2.CommandText = bx_re_fongji
                myCom_sjk2.ExecuteNonQuery()

                bx_re_zhongyao = "Update zhongyao  set" & "   probility = probility +'" & HeatPatternFlag & "' where bx_re='" & SecretTokenA & "'and probility>0        "
                myCom_sjk2.CommandText = bx_re_zhongyao
                myCom_sjk2.ExecuteNonQuery()

                ' When both flags are positive, this leaves every bx_han and bx_re row that was
                ' above zero at 0 in this branch.
                bx_han_fongji = "Update fangji  set" & "   probility = 0 where bx_han='" & SecretTokenA & "'and probility>0    "
                ' A bx_han herb at -2 keeps -2 here, whereas the first branch sets it to 0. Only
                ' rows above zero are cleared.
                myCom_sjk2.CommandText = bx_han_fongji
                myCom_sjk2.ExecuteNonQuery()

                bx_han_zhongyao = "Update zhongyao  set" & "   probility = 0 where bx_han='" & SecretTokenA & "'and probility>0     "
                myCom_sjk2.CommandText = bx_han_zhongyao
                myCom_sjk2.ExecuteNonQuery()
                '********************************************************************
            End If
            ' A row zeroed by the cold or heat reset just above now fails the test. Unlike the
            ' first branch, it does not start again from 0 here.
            If DeficiencyPatternFlag > 0 Then
                bx_xui_fongji = "Update fangji  set" & "   probility = probility +'" & DeficiencyPatternFlag & "' where jf=123 and  bx_xui='" & SecretTokenA & "'and probility>0        "
                myCom_sjk2.CommandText = bx_xui_fongji
                myCom_sjk2.ExecuteNonQuery()

                bx_xui_fongji = "Update fangji  set" & "   probility = probility +'" & DeficiencyPatternFlag & "' where bx_xui='" & SecretTokenA & "'and probility>0        "
                myCom_sjk2.CommandText = bx_xui_fongji
                myCom_sjk2.ExecuteNonQuery()

                bx_xui_zhongyao = "Update zhongyao  set" & "   probility = probility +'" & DeficiencyPatternFlag & "' where bx_xui='" & SecretTokenA & "'and probility>0        "
                myCom_sjk2.CommandText = bx_xui_zhongyao
                myCom_sjk2.ExecuteNonQuery()
            End If
            '*******************************************************************
            Form1.ToolStripTextBox1.Text = "综合处理:" + Str(92) + "%"
            Form1.ToolStripProgressBar2.Value = Str(92)
            '******************************************************************
            If RealPatternFlag > 0 Then
                ' The same holds for bx_shi: a bx_re formula zeroed by the cold block stays at 0
                ' even if it is marked bx_shi.
                bx_shi_fongji = "Update fangji  set" & "   probility = probility +'" & RealPatternFlag & "' where jf=123 and  bx_shi='" & SecretTokenA & "'and probility>0        "
                myCom_sjk2.CommandText = bx_shi_fongji
                myCom_sjk2.ExecuteNonQuery()

                bx_shi_fongji = "Update fangji  set" & "   probility = probility +'" & RealPatternFlag & "' where bx_shi='" & SecretTokenA & "'and probility>0        "
                myCom_sjk2.CommandText = bx_shi_fongji
                myCom_sjk2.ExecuteNonQuery()

                bx_shi_zhongyao = "Update zhongyao  set" & "   probility = probility +'" & RealPatternFlag & "' where bx_shi='" & SecretTokenA & "'and probility>0        "
                myCom_sjk2.CommandText = bx_shi_zhongyao
                myCom_sjk2.ExecuteNonQuery()
            End If
            '*******************************************************************
            Form1.ToolStripTextBox1.Text = "综合处理:" + Str(94) + "%"
            Form1.ToolStripProgressBar2.Value = Str(94)
            '******************************************************************
            If ExcessFlag > 0 Then
                ' Worked example with ExcessFlag 2: a jf=123 formula at 1 whose zf_zj matches
                ' reaches 3 and then 5.
                by_jk_fongji = "Update fangji  set" & "   probility = probility +'" & ExcessFlag & "' where jf=123 and  zf_zj='" & SecretTokenA & "'and probility>0        "
                myCom_sjk2.CommandText = by_jk_fongji
                myCom_sjk2.ExecuteNonQuery()

                by_jk_fongji = "Update fangji  set" & "   probility = probility +'" & ExcessFlag & "' where zf_zj='" & SecretTokenA & "'and probility>0      "
                myCom_sjk2.CommandText = by_jk_fongji
                myCom_sjk2.ExecuteNonQuery()
                by_jk_zhongyao = "Update zhongyao  set" & "   probility = probility +'" & ExcessFlag & "' where zf_zj='" & SecretTokenA & "'and probility>0       "
                myCom_sjk2.CommandText = by_jk_zhongyao
                myCom_sjk2.ExecuteNonQuery()

                ' Here ComboBox_hzzyzz holds text, so "痛" in either box triggers the extra raise.
                If InStr(Form1.ComboBox_hzzyzz.Text + Form1.ComboBox_zztd.Text, "痛") > 0 Then
                    ' The zhifa raise carries the test here, so herbs at or below zero gain
                    ' nothing from it, while in the first branch they do.
                    by_jk_zhongyao = "Update zhongyao  set" & "   probility = probility +'" & ExcessFlag & "' where zhifa like '%" & tongluo & "%'   and probility>0   "
                    myCom_sjk2.CommandText = by_jk_zhongyao
                    myCom_sjk2.ExecuteNonQuery()
                End If

            End If
            ' Rows zeroed by the cold or heat block are at 0 and fail probility>0, so unlike the
            ' first branch this block cannot lift them.
            If bx_hanrejaza123 > 0 Then
                bx_hanrejaza_fongji = "Update fangji  set" & "   probility = probility +'" & bx_hanrejaza123 & "' where jf=123 and  bx_hanrejaza='" & SecretTokenA & "'and probility>0        "
                myCom_sjk2.CommandText = bx_hanrejaza_fongji
                myCom_sjk2.ExecuteNonQuery()

                bx_hanrejaza_fongji = "Update fangji  set" & "   probility = probility +'" & bx_hanrejaza123 & "' where bx_hanrejaza='" & SecretTokenA & "'and probility>0        "
                myCom_sjk2.CommandText = bx_hanrejaza_fongji
                myCom_sjk2.ExecuteNonQuery()

                bx_hanrejaza_zhongyao = "Update zhongyao  set" & "   probility = probility +'" & bx_hanrejaza123 & "' where bx_hanrejaza='" & SecretTokenA & "'and probility>0        "
                myCom_sjk2.CommandText = bx_hanrejaza_zhongyao
                myCom_sjk2.ExecuteNonQuery()
            End If
            ' Reached even if none of the earlier blocks changed anything, provided both flags are
            ' above zero. The +18 then also lands on herbs that matched no flag column.
            If ColdPatternFlag > 0 And HeatPatternFlag > 0 Then
                ' This is the only update in this branch without "and probility>0". Herbs at 0,
                ' including those the cold or heat block has just zeroed, still gain 18 if
                ' zy_zhengxing contains pin. A bx_han herb zeroed above that matches pin ends at
                ' 18.
                bx_hanre_zhongyao = "Update zhongyao  set" & "   probility = probility +18" & " where zy_zhengxing like'%" & pin & "%'        "
                myCom_sjk2.CommandText = bx_hanre_zhongyao
                myCom_sjk2.ExecuteNonQuery()
            End If
        End If


        '***************************************
        Form1.ToolStripTextBox1.Text = "综合处理:" + Str(100) + "%"
        ' The display reaches 100% before the maximum is read and the shift applied, so the shift
        ' still runs after completion is shown.
        Form1.ToolStripProgressBar2.Value = Str(100)
        '********************************************************************************************
        myCon_sjk.Close()
        ' The connection is closed after the 100% step. Each statement was already committed as it
        ' ran, so closing adds nothing to the tables, and myCom_sjk2 is not used again.
        myCon_sjk.Dispose()
        myCom_sjk.Dispose()


        ' zuida_sql holds the query for the highest herb score, which the reader below returns as
        ' a single value in column 0.
        Dim zuida_sql As String
        Dim myCom_zuida As OleDbCommand
        Dim myCon_zuida As OleDbConnection
        Dim dr_zuida As OleDbDataReader
        ' A new connection opened after the update connection is closed. Every update has already
        ' been committed, so the maximum read here includes all of them.
        myCon_zuida = New OleDbConnection(strCon_sjk)
        ' The maximum is taken over zhongyao only, so fangji scores play no part in deciding the
        ' shift.
        zuida_sql = "select max(probility) from zhongyao    "
        ' If this Open throws, every update has already been committed and the display shows 100%,
        ' but no shift takes place.
        myCon_zuida.Open()
        myCom_zuida = New OleDbCommand(zuida_sql, myCon_zuida)
        ' ExecuteReader returns a reader positioned before its first row, so nothing can be read
        ' from it yet.
        dr_zuida = myCom_zuida.ExecuteReader
        ' A MAX query always returns one row, so HasRows is true even for an empty table; the NULL
        ' check below handles that case.
        If dr_zuida.HasRows = True Then
            ' Read moves to the single result row. Item(0) cannot be read without this call.
            dr_zuida.Read()
            ' MAX over no non-null scores yields NULL, which ToString turns into "". zuid is then
            ' not assigned and keeps the value it held before this call, and the shift below works
            ' from that earlier value.
            If dr_zuida.Item(0).ToString <> "" Then
                ' Item(0) is an Object and is converted implicitly to the type of zuid.
                zuid = dr_zuida.Item(0)
            End If
        End If
        ' zuid already holds the value, so closing the connection here loses nothing that is
        ' needed later.
        myCon_zuida.Close()
        myCon_zuida.Dispose()
        myCom_zuida.Dispose()
        dr_zuida.Close()
        '**********************
        If zuid > 21 Then
            ' Reached only when the highest herb score is above 21; at 21 or below every score
            ' stays as it is.
            Dim myCon As OleDbConnection
            Dim myCom As OleDbCommand
            Dim myCom2 As OleDbCommand
            Dim sql_string As String
            Dim zuid_jian As Integer
            ' A third connection, used only for the shift. It is created and opened only when the
            ' top herb is above 21.
            myCon = New OleDbConnection(strCon_sjk)
            myCom = New OleDbCommand
            myCom2 = New OleDbCommand
            ' The shift command is bound to the new connection before the connection opens. The
            ' binding only has to be in place by the time ExecuteNonQuery runs.
            myCom2.Connection = myCon
            myCon.Open()
            ' zuid_jian is how far every positive herb score drops. With a maximum of 30 the drop
            ' is 9, so a herb at 30 becomes 21, one at 8 becomes -1, and one at 0 is not touched.
            ' zuid_jian is an Integer, so if zuid holds a fraction the difference is rounded when
            ' stored, and the top score then lands near 21 rather than exactly on it.
            zuid_jian = zuid - 21
            ' Only rows above zero are shifted. A small positive score can therefore fall below
            ' zero and rank under rows that were already at 0, as in the -1 versus 0 case. Rows
            ' left at zero or below are skipped by every "probility>0" update in the Else branch.
            ' fangji is never shifted here and keeps all its additions.
            sql_string = "Update zhongyao   set  probility = probility - " & zuid_jian & " where probility>0"
            ' A single statement lowers every positive herb in one pass. With zuid at 25 the drop
            ' is 4, so a herb at 25 lands on 21 and one at 3 on -1.
            myCom2.CommandText = sql_string
            myCom2.ExecuteNonQuery()
            ' Closing here ends this call's database work. zuid still holds the maximum from
            ' before the shift, not 21.
            myCon.Close()
            myCon.Dispose()
        End If
        '*************************
    End Sub
End Class
