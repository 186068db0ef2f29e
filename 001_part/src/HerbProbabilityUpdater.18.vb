' Raises the probility scores in the fangji table for every diagnostic flag that is above zero,
' then lowers scores in zxybzxyhzxt by however far the highest zhongyao score exceeds 100. One
' OleDb command holds a single positional parameter bound to SecretTokenA, and each UPDATE only
' swaps the command text, so that same value fills the lone placeholder in every WHERE clause.
' Form1's toolstrip text box and progress bar step from 0 to 100 percent as the blocks run. Once
' the first connection closes, a second reads max(probility) from zhongyao into the shared zuid,
' and a third applies the downward shift when zuid is over 100.
Imports System.Data.OleDb

Partial Public Class HerbProbabilityUpdater

    ''' <summary>
    ''' Takes no arguments and reads strCon_sjk, SecretTokenA, pin, zuid and the flag fields of the
    ''' partial class, so these have to be set before the call. The fangji increments are additive
    ''' and independent, so their order does not change the final sums, but the pin update has to
    ''' stay after them because it replaces the command's parameter.
    ''' </summary>
    Public Sub UpdateProbabilities()
        '********脏腑赋分系统，求用变量总分

        Dim OleDbConnection1 As OleDbConnection = New OleDbConnection(strCon_sjk)
        Dim OleDbCommand1 As OleDbCommand = New OleDbCommand
        Dim OleDbCommand2 As OleDbCommand = New OleDbCommand
        OleDbCommand1.Connection = OleDbConnection1
        OleDbConnection1.Open()
        ' OleDb matches parameters by position, not by name, so "@yes" is only a label; every
        ' fangji statement below has exactly one ?, and because changing CommandText leaves the
        ' Parameters collection intact, this one value binds to all of them.
        OleDbCommand1.Parameters.AddWithValue("@yes", SecretTokenA)
        ' The progress is set again between blocks whether or not a block runs, so the bar
        ' advances even when a flag is zero and its statement is skipped.
        Form1.ToolStripTextBox1.Text = "综合处理:" & Str(0) & "%"
        Form1.ToolStripProgressBar2.Value = Str(0)
        ' The reader is filled only later, from the second connection, after the fangji updates
        ' have finished.
        Dim OleDbDataReader1 As OleDbDataReader
        Dim temp11, temp12, temp13, temp14, temp15, temp16, temp17 As String
        Dim temp18, temp19 As String
        Dim temp21, temp22, temp23, temp24, temp25, temp26, temp27, temp28, temp29 As String
        Dim temp31, temp32, temp33, temp30, temp34, temp35, temp36, temp37 As String
        Dim temp38, temp39, temp40 As String
        Dim temp41, temp42, temp43, temp44, temp45, temp46, temp47, temp48, temp49, temp50 As String
        Dim temp51 As String
        Dim OleDbConnection2 As OleDbConnection
        Try
        ' Each flag is both the gate and the amount: with OrganSurfaceFlag = 4, every fangji row
        ' whose bw_biaoz equals the token and whose probility is above 0 gains 4; with 0 or a
        ' negative value the statement does not run.
        If OrganSurfaceFlag > 0 Then
            ' The probility>0 term means fangji rows already at zero or below are never raised by
            ' any of these increments.
            temp11 = "Update fangji  set   probility = probility +'" & OrganSurfaceFlag & "' where bw_biaoz=? and probility>0        "
            OleDbCommand1.CommandText = temp11
            OleDbCommand1.ExecuteNonQuery()

        End If

        If bw_sanj123 > 0 Then
            ' Like bw_biaoz, bw_sanj carries no jf term, so matching rows gain the amount whatever
            ' their jf value.
            temp17 = "Update fangji  set   probility = probility +'" & bw_sanj123 & "' where bw_sanj=? and probility>0        "


            OleDbCommand1.CommandText = temp17
            OleDbCommand1.ExecuteNonQuery()

        End If
        Form1.ToolStripTextBox1.Text = "综合处理:" & Str(3) & "%"
        Form1.ToolStripProgressBar2.Value = Str(3)
        If bw_luiz123 > 0 Then
            ' The jf=123 term narrows this increment to rows whose jf is 123; a row matching
            ' bw_luiz with any other jf is left alone.
            temp13 = "Update fangji  set   probility = probility +'" & bw_luiz123 & "' where jf=123 and bw_luiz=? and probility>0        "
            OleDbCommand1.CommandText = temp13
            OleDbCommand1.ExecuteNonQuery()

        End If
        Form1.ToolStripTextBox1.Text = "综合处理:" & Str(6) & "%"
        Form1.ToolStripProgressBar2.Value = Str(6)
        If OrganBbblFlag > 0 Then
            ' bw_bbbl is matched without the jf term, like the first two blocks.
            temp12 = "Update fangji  set   probility = probility +'" & OrganBbblFlag & "' where bw_bbbl=? and probility>0        "
            OleDbCommand1.CommandText = temp12
            OleDbCommand1.ExecuteNonQuery()

        End If
        Form1.ToolStripTextBox1.Text = "综合处理:" & Str(10) & "%"
        Form1.ToolStripProgressBar2.Value = Str(10)
        ' bw_xing and the organ columns that follow (bw_gan, bw_pi, bw_sheng, bw_xiaocang,
        ' bw_dang, bw_wei, bw_dacang, bw_pangguang, bw_nvzibao, bw_sangj, bw_zhongj, bw_xiaj) all
        ' keep the jf=123 restriction.
        If bw_xing123 > 0 Then
            temp14 = "Update fangji  set   probility = probility +'" & bw_xing123 & "' where jf=123 and bw_xing=? and probility>0        "
            OleDbCommand1.CommandText = temp14
            OleDbCommand1.ExecuteNonQuery()

        End If
        Form1.ToolStripTextBox1.Text = "综合处理:" & Str(13) & "%"
        Form1.ToolStripProgressBar2.Value = Str(13)
        If LiverFlag > 0 Then
            temp15 = "Update fangji  set   probility = probility +'" & LiverFlag & "' where jf=123 and bw_gan=? and probility>0        "
            OleDbCommand1.CommandText = temp15
            OleDbCommand1.ExecuteNonQuery()

        End If
        Form1.ToolStripTextBox1.Text = "综合处理:" & Str(16) & "%"
        Form1.ToolStripProgressBar2.Value = Str(16)
        If SpleenFlag > 0 Then
            temp16 = "Update fangji  set   probility = probility +'" & SpleenFlag & "' where jf=123 and bw_pi=? and probility>0        "
            OleDbCommand1.CommandText = temp16
            OleDbCommand1.ExecuteNonQuery()


        End If


        Form1.ToolStripTextBox1.Text = "综合处理:" & Str(19) & "%"
        Form1.ToolStripProgressBar2.Value = Str(19)
        ' bw_fei is the one organ column in this run matched without jf=123, so it reaches rows of
        ' any jf.
        If LungFlag > 0 Then
            temp18 = "Update fangji  set   probility = probility +'" & LungFlag & "' where bw_fei=? and probility>0       "
            OleDbCommand1.CommandText = temp18
            OleDbCommand1.ExecuteNonQuery()


        End If

        Form1.ToolStripTextBox1.Text = "综合处理:" & Str(21) & "%"
        Form1.ToolStripProgressBar2.Value = Str(21)
        If bw_sheng123 > 0 Then
            temp19 = "Update fangji  set   probility = probility +'" & bw_sheng123 & "' where jf=123 and bw_sheng=? and probility>0        "
            OleDbCommand1.CommandText = temp19
            OleDbCommand1.ExecuteNonQuery()


        End If

        Form1.ToolStripTextBox1.Text = "综合处理:" & Str(22) & "%"
        Form1.ToolStripProgressBar2.Value = Str(22)

        If bw_xiaocang123 > 0 Then
            temp21 = "Update fangji  set   probility = probility +'" & bw_xiaocang123 & "' where jf=123 and bw_xiaocang=? and probility>0        "


            OleDbCommand1.CommandText = temp21
            OleDbCommand1.ExecuteNonQuery()

        End If
        Form1.ToolStripTextBox1.Text = "综合处理:" & Str(23) & "%"
        Form1.ToolStripProgressBar2.Value = Str(23)
        If bw_dang123 > 0 Then

            temp22 = "Update fangji  set   probility = probility +'" & bw_dang123 & "' where jf=123 and bw_dang=? and probility>0        "
            OleDbCommand1.CommandText = temp22
            OleDbCommand1.ExecuteNonQuery()


        End If
        Form1.ToolStripTextBox1.Text = "综合处理:" & Str(25) & "%"
        Form1.ToolStripProgressBar2.Value = Str(25)
        ' Increments stack: a jf=123 row whose bw_gan and bw_wei both equal the token gains 3 + 2
        ' = 5 when LiverFlag is 3 and StomachFlag is 2.
        If StomachFlag > 0 Then

            temp23 = "Update fangji  set   probility = probility +'" & StomachFlag & "' where jf=123 and bw_wei=? and probility>0        "
            OleDbCommand1.CommandText = temp23
            OleDbCommand1.ExecuteNonQuery()

        End If
        Form1.ToolStripTextBox1.Text = "综合处理:" & Str(27) & "%"
        Form1.ToolStripProgressBar2.Value = Str(27)
        If bw_dacang123 > 0 Then
            temp24 = "Update fangji  set   probility = probility +'" & bw_dacang123 & "' where jf=123 and bw_dacang=? and probility>0        "


            OleDbCommand1.CommandText = temp24
            OleDbCommand1.ExecuteNonQuery()


        End If
        Form1.ToolStripTextBox1.Text = "综合处理:" & Str(29) & "%"
        Form1.ToolStripProgressBar2.Value = Str(29)
        If bw_pangguang123 > 0 Then
            temp25 = "Update fangji  set   probility = probility +'" & bw_pangguang123 & "' where jf=123 and bw_pangguang=? and probility>0        "
            OleDbCommand1.CommandText = temp25
            OleDbCommand1.ExecuteNonQuery()


        End If
        Form1.ToolStripTextBox1.Text = "综合处理:" & Str(31) & "%"
        Form1.ToolStripProgressBar2.Value = Str(31)
        If UterusFlag > 0 Then
            temp26 = "Update fangji  set   probility = probility +'" & UterusFlag & "' where jf=123 and bw_nvzibao=? and probility>0        "
            OleDbCommand1.CommandText = temp26
            OleDbCommand1.ExecuteNonQuery()


        End If
        Form1.ToolStripTextBox1.Text = "综合处理:" & Str(33) & "%"



        Form1.ToolStripProgressBar2.Value = Str(33)
        If bw_sangj123 > 0 Then
            temp27 = "Update fangji  set   probility = probility +'" & bw_sangj123 & "' where jf=123 and bw_sangj=? and probility>0        "
            OleDbCommand1.CommandText = temp27
            OleDbCommand1.ExecuteNonQuery()


        End If
        Form1.ToolStripTextBox1.Text = "综合处理:" & Str(35) & "%"
        Form1.ToolStripProgressBar2.Value = Str(35)
        If MiddleBurnerFlag > 0 Then
            temp28 = "Update fangji  set   probility = probility +'" & MiddleBurnerFlag & "' where jf=123 and bw_zhongj=? and probility>0        "
            OleDbCommand1.CommandText = temp28
            OleDbCommand1.ExecuteNonQuery()

        End If
        Form1.ToolStripTextBox1.Text = "综合处理:" & Str(37) & "%"
        Form1.ToolStripProgressBar2.Value = Str(37)
        If LowerBurnerFlag > 0 Then
            temp29 = "Update fangji  set   probility = probility +'" & LowerBurnerFlag & "' where jf=123 and bw_xiaj=? and probility>0        "
            OleDbCommand1.CommandText = temp29
            OleDbCommand1.ExecuteNonQuery()


        End If
        Form1.ToolStripTextBox1.Text = "综合处理:" & Str(39) & "%"
        Form1.ToolStripProgressBar2.Value = Str(39)

        Form1.ToolStripTextBox1.Text = "综合处理:" & Str(41) & "%"
        Form1.ToolStripProgressBar2.Value = Str(41)
        ' From here through QiDeficiencyFlag the by_ columns are matched without the jf term, so
        ' each increment reaches every fangji row whose column equals the token and whose
        ' probility is positive.
        If by_fong123 > 0 Then
            temp30 = "Update fangji  set   probility = probility +'" & by_fong123 & "' where by_fong=? and probility>0        "
            OleDbCommand1.CommandText = temp30
            OleDbCommand1.ExecuteNonQuery()


        End If

        Form1.ToolStripTextBox1.Text = "综合处理:" & Str(45) & "%"
        Form1.ToolStripProgressBar2.Value = Str(45)
        If ColdExteriorFlag > 0 Then
            temp31 = "Update fangji  set   probility = probility +'" & ColdExteriorFlag & "' where by_han=? and probility>0        "
            OleDbCommand1.CommandText = temp31
            OleDbCommand1.ExecuteNonQuery()

        End If
        Form1.ToolStripTextBox1.Text = "综合处理::" & Str(47) & "%"
        Form1.ToolStripProgressBar2.Value = Str(47)
        If SummerHeatFlag > 0 Then
            temp32 = "Update fangji  set   probility = probility +'" & SummerHeatFlag & "' where by_shu=? and probility>0        "
            OleDbCommand1.CommandText = temp32
            OleDbCommand1.ExecuteNonQuery()

        End If
        Form1.ToolStripTextBox1.Text = "综合处理::" & Str(49) & "%"
        Form1.ToolStripProgressBar2.Value = Str(49)

        If DampExteriorFlag > 0 Then
            temp33 = "Update fangji  set   probility = probility +'" & DampExteriorFlag & "' where by_si=? and probility>0        "
            OleDbCommand1.CommandText = temp33
            OleDbCommand1.ExecuteNonQuery()

        End If
        Form1.ToolStripTextBox1.Text = "综合处理:" & Str(51) & "%"
        Form1.ToolStripProgressBar2.Value = Str(51)
        If DrynessFlag > 0 Then
            temp34 = "Update fangji  set   probility = probility +'" & DrynessFlag & "' where by_zhao=? and probility>0        "
            OleDbCommand1.CommandText = temp34
            OleDbCommand1.ExecuteNonQuery()

        End If
        Form1.ToolStripTextBox1.Text = "综合处理:" & Str(53) & "%"
        Form1.ToolStripProgressBar2.Value = Str(53)

        ' With HeatFlag = 6, a matching row at 10 becomes 16, while a matching row at 0 stays 0
        ' because of the probility>0 term.
        If HeatFlag > 0 Then
            temp35 = "Update fangji  set   probility = probility +'" & HeatFlag & "' where by_re=? and probility>0        "
            OleDbCommand1.CommandText = temp35
            OleDbCommand1.ExecuteNonQuery()


        End If
        Form1.ToolStripTextBox1.Text = "综合处理:" & Str(55) & "%"
        Form1.ToolStripProgressBar2.Value = Str(55)

        If FireFlag > 0 Then
            temp36 = "Update fangji  set   probility = probility +'" & FireFlag & "' where by_huo=? and probility>0        "
            OleDbCommand1.CommandText = temp36
            OleDbCommand1.ExecuteNonQuery()

        End If
        Form1.ToolStripTextBox1.Text = "综合处理:" & Str(57) & "%"
        Form1.ToolStripProgressBar2.Value = Str(57)
        If ToxinFlag > 0 Then
            temp37 = "Update fangji  set   probility = probility +'" & ToxinFlag & "' where by_du=? and probility>0        "
            OleDbCommand1.CommandText = temp37
            OleDbCommand1.ExecuteNonQuery()

        End If
        Form1.ToolStripTextBox1.Text = "综合处理:" & Str(59) & "%"
        Form1.ToolStripProgressBar2.Value = Str(59)
        If by_tang123 > 0 Then
            temp38 = "Update fangji  set   probility = probility +'" & by_tang123 & "' where by_tang=? and probility>0        "
            OleDbCommand1.CommandText = temp38
            OleDbCommand1.ExecuteNonQuery()

        End If
        Form1.ToolStripTextBox1.Text = "综合处理:" & Str(61) & "%"
        Form1.ToolStripProgressBar2.Value = Str(61)
        If BloodStasisFlag > 0 Then
            temp39 = "Update fangji  set   probility = probility +'" & BloodStasisFlag & "' where by_xieyui=? and probility>0        "
            OleDbCommand1.CommandText = temp39
            OleDbCommand1.ExecuteNonQuery()

        End If
        Form1.ToolStripTextBox1.Text = "综合处理:" & Str(63) & "%"
        Form1.ToolStripProgressBar2.Value = Str(63)
        ' QiDeficiencyFlag keys on by_qizi, one of the by_ columns, not on an xui_ column.
        If QiDeficiencyFlag > 0 Then
            temp40 = "Update fangji  set   probility = probility +'" & QiDeficiencyFlag & "' where by_qizi=? and probility>0        "
            OleDbCommand1.CommandText = temp40
            OleDbCommand1.ExecuteNonQuery()

        End If
        Form1.ToolStripTextBox1.Text = "综合处理:" & Str(65) & "%"
        Form1.ToolStripProgressBar2.Value = Str(65)

        ' by_sizhi, by_suiyin and by_cong continue the by_ series without a jf term.
        If by_sizhi123 > 0 Then
            temp41 = "Update fangji  set   probility = probility +'" & by_sizhi123 & "' where by_sizhi=? and probility>0        "
            OleDbCommand1.CommandText = temp41
            OleDbCommand1.ExecuteNonQuery()

        End If
        Form1.ToolStripTextBox1.Text = "综合处理:" & Str(67) & "%"
        Form1.ToolStripProgressBar2.Value = Str(67)
        If by_suiyin123 > 0 Then
            temp42 = "Update fangji  set   probility = probility +'" & by_suiyin123 & "' where by_suiyin=? and probility>0        "
            OleDbCommand1.CommandText = temp42
            OleDbCommand1.ExecuteNonQuery()

        End If
        Form1.ToolStripTextBox1.Text = "综合处理:" & Str(70) & "%"
        Form1.ToolStripProgressBar2.Value = Str(70)
        If by_cong123 > 0 Then
            temp43 = "Update fangji  set   probility = probility +'" & by_cong123 & "' where by_cong=? and probility>0        "
            OleDbCommand1.CommandText = temp43
            OleDbCommand1.ExecuteNonQuery()

        End If
        Form1.ToolStripTextBox1.Text = "综合处理:" & Str(72) & "%"
        Form1.ToolStripProgressBar2.Value = Str(72)

        ' Of the xui_ columns, xui_qui, xui_xue, xui_ying, xui_yang and xui_jn match any jf, while
        ' xui_jing alone adds jf=123.
        If QiTypeFlag > 0 Then
            temp44 = "Update fangji  set   probility = probility +'" & QiTypeFlag & "' where xui_qui=? and probility>0        "
            OleDbCommand1.CommandText = temp44
            OleDbCommand1.ExecuteNonQuery()

        End If
        Form1.ToolStripTextBox1.Text = "综合处理:" & Str(75) & "%"
        Form1.ToolStripProgressBar2.Value = Str(75)
        If BloodTypeFlag > 0 Then
            ' temp50 and temp49 are assigned again for later statements; each text is executed
            ' before the next assignment overwrites it, so nothing carries over between
            ' statements.
            temp50 = "Update fangji  set   probility = probility +'" & BloodTypeFlag & "' where xui_xue=? and probility>0        "
            OleDbCommand1.CommandText = temp50
            OleDbCommand1.ExecuteNonQuery()

        End If
        Form1.ToolStripTextBox1.Text = "综合处理:" & Str(80) & "%"
        Form1.ToolStripProgressBar2.Value = Str(80)
        If xui_ying123 > 0 Then
            temp49 = "Update fangji  set   probility = probility +'" & xui_ying123 & "' where xui_ying=? and probility>0        "
            OleDbCommand1.CommandText = temp49
            OleDbCommand1.ExecuteNonQuery()

        End If
        Form1.ToolStripTextBox1.Text = "综合处理:" & Str(83) & "%"
        Form1.ToolStripProgressBar2.Value = Str(83)
        If xui_yang123 > 0 Then
            temp45 = "Update fangji  set   probility = probility +'" & xui_yang123 & "' where xui_yang=? and probility>0        "
            OleDbCommand1.CommandText = temp45
            OleDbCommand1.ExecuteNonQuery()

        End If
        Form1.ToolStripTextBox1.Text = "综合处理:" & Str(85) & "%"
        Form1.ToolStripProgressBar2.Value = Str(85)
        If xui_jing123 > 0 Then
            temp46 = "Update fangji  set   probility = probility +'" & xui_jing123 & "' where jf=123 and xui_jing=? and probility>0        "
            OleDbCommand1.CommandText = temp46
            OleDbCommand1.ExecuteNonQuery()

        End If
        Form1.ToolStripTextBox1.Text = "综合处理:" & Str(86) & "%"
        Form1.ToolStripProgressBar2.Value = Str(86)
        If JinTypeFlag > 0 Then
            temp47 = "Update fangji  set   probility = probility +'" & JinTypeFlag & "' where xui_jn=? and probility>0        "
            OleDbCommand1.CommandText = temp47
            OleDbCommand1.ExecuteNonQuery()

        End If
        Form1.ToolStripTextBox1.Text = "综合处理:" & Str(88) & "%"
        Form1.ToolStripProgressBar2.Value = Str(88)

        ' The bx_ pattern flags, zf_zj and bx_hanrejaza all add jf=123; temp48 is reassigned for
        ' four of these statements in turn.
        If ColdPatternFlag > 0 Then
            temp48 = "Update fangji  set   probility = probility +'" & ColdPatternFlag & "' where jf=123 and  bx_han=? and probility>0        "
            OleDbCommand1.CommandText = temp48
            OleDbCommand1.ExecuteNonQuery()

        End If
        Form1.ToolStripTextBox1.Text = "综合处理:" & Str(90) & "%"
        Form1.ToolStripProgressBar2.Value = Str(90)
        If HeatPatternFlag > 0 Then
            temp48 = "Update fangji  set   probility = probility +'" & HeatPatternFlag & "' where jf=123 and  bx_re=? and probility>0        "
            OleDbCommand1.CommandText = temp48
            OleDbCommand1.ExecuteNonQuery()

        End If
        ' No progress step sits between the HeatPatternFlag and DeficiencyPatternFlag blocks, so
        ' the bar stays at 90 through both.
        If DeficiencyPatternFlag > 0 Then
            temp48 = "Update fangji  set   probility = probility +'" & DeficiencyPatternFlag & "' where jf=123 and  bx_xui=? and probility>0        "
            OleDbCommand1.CommandText = temp48
            OleDbCommand1.ExecuteNonQuery()

        End If
        Form1.ToolStripTextBox1.Text = "综合处理:" & Str(92) & "%"
        Form1.ToolStripProgressBar2.Value = Str(92)
        If RealPatternFlag > 0 Then
            temp48 = "Update fangji  set   probility = probility +'" & RealPatternFlag & "' where jf=123 and  bx_shi=? and probility>0        "
            OleDbCommand1.CommandText = temp48
            OleDbCommand1.ExecuteNonQuery()

        End If
        Form1.ToolStripTextBox1.Text = "综合处理:" & Str(94) & "%"
        Form1.ToolStripProgressBar2.Value = Str(94)

        ' ExcessFlag and bx_hanrejaza123 run after the 94 percent step, with no further progress
        ' update until 100.
        If ExcessFlag > 0 Then
            temp49 = "Update fangji  set   probility = probility +'" & ExcessFlag & "' where jf=123 and  zf_zj=? and probility>0        "
            OleDbCommand1.CommandText = temp49
            OleDbCommand1.ExecuteNonQuery()

        End If
        If bx_hanrejaza123 > 0 Then
            temp50 = "Update fangji  set   probility = probility +'" & bx_hanrejaza123 & "' where jf=123 and  bx_hanrejaza=? and probility>0        "
            OleDbCommand1.CommandText = temp50
            OleDbCommand1.ExecuteNonQuery()

        End If

        ' Runs only when ColdPatternFlag and HeatPatternFlag are both positive; And evaluates both
        ' comparisons, which has no side effect here.
        If ColdPatternFlag > 0 And HeatPatternFlag > 0 Then
            ' Clearing drops the token parameter, so the ? below binds to the pin pattern instead;
            ' any token-keyed fangji update placed after this line would bind to the pattern, so
            ' those updates have to come before it.
            OleDbCommand1.Parameters.Clear()
            ' With pin = "ab" the pattern is "%ab%", which LIKE matches against any zy_zhengxing
            ' containing "ab" anywhere.
            OleDbCommand1.Parameters.AddWithValue("@pin", "%" & pin & "%")
            ' The increase is a fixed 18, not either flag's value, and this statement has no
            ' probility>0 term, so matching rows at zero or below are raised too.
            temp51 = "Update zxybzxyhzxt  set   probility = probility +18 where zy_zhengxing like ?        "

            OleDbCommand1.CommandText = temp51
            OleDbCommand1.ExecuteNonQuery()

        End If

        ' 100 percent is shown only when every statement above completed; an exception skips it
        ' and leaves the last reached step on screen.
        Form1.ToolStripTextBox1.Text = "综合处理:" & Str(100) & "%"
        Form1.ToolStripProgressBar2.Value = Str(100)
        Finally
        ' Runs whether or not an update failed, releasing the connection before any exception
        ' propagates.
        OleDbConnection1.Close()
        OleDbConnection1.Dispose()
        OleDbCommand2.Dispose()
        End Try


        Dim OleDbCommand5 As OleDbCommand
        Dim temp80 As String
        Dim temp100 As Integer
        ' This read sits after the Try, so it runs only when every update above completed without
        ' an exception.
        OleDbConnection2 = New OleDbConnection(strCon_sjk)
        ' An aggregate without GROUP BY yields one row, holding NULL when zhongyao has no rows or
        ' no non-null probility values.
        temp80 = "select max(probility) from zhongyao    "
        OleDbConnection2.Open()
        OleDbCommand5 = New OleDbCommand(temp80, OleDbConnection2)
        OleDbDataReader1 = OleDbCommand5.ExecuteReader()

        If OleDbDataReader1.HasRows Then

            OleDbDataReader1.Read()
            ' DBNull gives an empty string through ToString, so a NULL maximum leaves zuid holding
            ' whatever value it had before this call.
            If OleDbDataReader1.Item(0).ToString <> "" Then
                ' Item(0) is an Object; the assignment relies on Visual Basic converting it to
                ' zuid's declared type.
                zuid = OleDbDataReader1.Item(0)

            End If
        End If
        OleDbConnection2.Close()
        OleDbConnection2.Dispose()
        OleDbCommand5.Dispose()
        OleDbDataReader1.Close()
        ' Only a maximum above 100 triggers the shift: zuid = 130 gives temp100 = 30, while zuid
        ' of 100 or less leaves zxybzxyhzxt untouched.
        If zuid > 100 Then
            Dim OleDbConnection3 As OleDbConnection = New OleDbConnection(strCon_sjk)
            Dim OleDbCommand6 As OleDbCommand = New OleDbCommand
            Dim OleDbCommand7 As OleDbCommand = New OleDbCommand
            OleDbCommand7.Connection = OleDbConnection3
            OleDbConnection3.Open()
            Try
            Dim SQL3 As String
            ' temp100 is an Integer, so if zuid holds a fraction the difference is rounded when
            ' stored.
            temp100 = zuid - 100
            ' Every positive row drops by the same amount: with temp100 = 30, rows at 150, 40 and
            ' 0 become 120, 10 and 0, and a row at 20 becomes -10, since nothing clamps the result
            ' at zero.
            SQL3 = "Update zxybzxyhzxt   set  probility = probility - " & temp100 & " where probility>0"
            OleDbCommand7.CommandText = SQL3
            OleDbCommand7.ExecuteNonQuery()
            Finally
            ' Closes the third connection even if the shift update throws.
            OleDbConnection3.Close()
            OleDbConnection3.Dispose()
            End Try
        End If

    End Sub
End Class
