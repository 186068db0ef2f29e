Imports System.Data.OleDb
Imports System.IO.StreamReader
Imports System.IO.StreamWriter
Partial Public Class HerbProbabilityUpdater

#Region "部位倍率自学习"
    ''' <summary>
    ''' Adds fixed increments to the probility column of table zxybzxyhzxt, one UPDATE per category
    ''' column, and reports progress on Form1 as it goes. Each category is driven by a class-level
    ''' numeric value shared with the rest of the partial class. A category runs only when its value
    ''' is above zero, and that value is the amount added to every row whose column equals
    ''' SecretTokenA. Two categories, bx_re and bx_han, set probility to 0 instead of adding. Up to
    ''' 43 statements run in a fixed order on one connection through one reused command, and the
    ''' connection and commands are released in Finally.
    ''' </summary>
    Public Sub UpdateSyndromeProbabilities()
        ' One connection built from strCon_sjk serves every statement below, so the database is
        ' opened only once per call.
        Dim conn2_sjk As New OleDb.OleDbConnection(strCon_sjk) '数据库；数据库文件的位置；
        Dim cmd_sjk As New OleDb.OleDbCommand
        Dim cmd_m_sjk As New OleDb.OleDbCommand
        ' Only cmd_m_sjk is bound to the connection. Each block below replaces its CommandText and
        ' executes it, so one statement runs at a time in the order written.
        cmd_m_sjk.Connection = conn2_sjk

        ' Open runs before Try, so the Finally cleanup applies only once the connection has
        ' opened.
        conn2_sjk.Open()
        Try
        ' Str puts a leading space before a non-negative number, so Str(0) gives " 0" and the box
        ' shows "综合处理: 0%". Value is an Integer, so the string is converted back implicitly; for
        ' example, " 3" becomes 3. These lines touch Form1's controls directly, so the method has
        ' to run on the thread that owns them.
        Form1.ToolStripTextBox1.Text = "综合处理:" & Str(0) & "%"
        Form1.ToolStripProgressBar2.Value = Str(0)
        ' Each statement string is built and executed once. The command text is overwritten before
        ' every execution, so none of these variables carries state from one block to the next.
        Dim SQL1_sjk, SQL2_sjk, SQL3_sjk, SQL4_sjk, SQL5_sjk, SQL6_sjk, SQL7_sjk As String
        Dim SQL8_sjk, SQL9_sjk, SQL10_sjk, SQL11_sjk, SQL12_sjk, SQL13_sjk, SQL14_sjk As String
        Dim SQL15_sjk, SQL16_sjk, SQL17_sjk, SQL18_sjk, SQL19_sjk, SQL20_sjk, SQL21_sjk As String
        Dim SQL22_sjk, SQL23_sjk, SQL24_sjk, SQL25_sjk, SQL26_sjk, SQL27_sjk, SQL28_sjk As String
        Dim SQL29_sjk, SQL30_sjk, SQL31_sjk, SQL32_sjk, SQL33_sjk, SQL34_sjk, SQL35_sjk, SQL36_sjk As String
        Dim SQL37_sjk, SQL38_sjk, SQL39_sjk, SQL40_sjk, SQL41_sjk, SQL42_sjk, SQL43_sjk As String

        '构造更新语句
        If OrganSurfaceFlag > 0 Then
            ' The increment is concatenated between single quotes, so the SQL text carries it as a
            ' quoted literal, and SecretTokenA is inlined the same way as the match value. Every
            ' row whose bw_biaoz equals that value is raised, whether that is several rows or
            ' none. For example, with OrganSurfaceFlag = 2, a matching row at 5 ends at 7.
            SQL1_sjk = "Update zxybzxyhzxt  set   probility = probility +'" & OrganSurfaceFlag & "' where " & "bw_biaoz='" & SecretTokenA & "'        "
            cmd_m_sjk.CommandText = SQL1_sjk '把构造的更新语句赋给命令
            ' ExecuteNonQuery applies the statement at once, and no transaction spans the blocks.
            ' If a later statement throws, the increments already applied stay in the table.
            cmd_m_sjk.ExecuteNonQuery()
            '更新语句；  
        End If
        ' A value of zero or below skips the statement entirely, so the additive blocks can only
        ' raise probility, never lower it.
        If bw_sanj123 > 0 Then
            SQL2_sjk = "Update zxybzxyhzxt  set   probility = probility +'" & bw_sanj123 & "' where " & "bw_sanj='" & SecretTokenA & "'        "
            cmd_m_sjk.CommandText = SQL2_sjk '把构造的更新语句赋给命令
            cmd_m_sjk.ExecuteNonQuery() '更新语句；  
        End If
        ' Progress is written whether or not the block before it ran. The bar therefore tracks
        ' position in the fixed sequence, not how many updates actually executed.
        Form1.ToolStripTextBox1.Text = "综合处理:" & Str(3) & "%"
        Form1.ToolStripProgressBar2.Value = Str(3)
        If bw_luiz123 > 0 Then
            SQL3_sjk = "Update zxybzxyhzxt  set   probility = probility +'" & bw_luiz123 & "' where " & "bw_luiz='" & SecretTokenA & "'        "
            cmd_m_sjk.CommandText = SQL3_sjk '把构造的更新语句赋给命令
            cmd_m_sjk.ExecuteNonQuery() '更新语句；  
        End If
        Form1.ToolStripTextBox1.Text = "综合处理:" & Str(6) & "%"
        Form1.ToolStripProgressBar2.Value = Str(6)
        If OrganBbblFlag > 0 Then
            ' The extra spaces inside the where fragment here and in later blocks are plain SQL
            ' whitespace and do not affect matching.
            SQL4_sjk = "Update zxybzxyhzxt  set   probility = probility +'" & OrganBbblFlag & "' where " & " bw_bbbl='" & SecretTokenA & "'        "
            cmd_m_sjk.CommandText = SQL4_sjk '把构造的更新语句赋给命令
            cmd_m_sjk.ExecuteNonQuery() '更新语句；  
        End If
        Form1.ToolStripTextBox1.Text = "综合处理:" & Str(10) & "%"
        Form1.ToolStripProgressBar2.Value = Str(10)
        If bw_xing123 > 0 Then
            SQL5_sjk = "Update zxybzxyhzxt  set   probility = probility +'" & bw_xing123 & "' where " & "bw_xing='" & SecretTokenA & "'      "
            cmd_m_sjk.CommandText = SQL5_sjk '把构造的更新语句赋给命令
            cmd_m_sjk.ExecuteNonQuery() '更新语句；  
        End If
        Form1.ToolStripTextBox1.Text = "综合处理:" & Str(13) & "%"
        Form1.ToolStripProgressBar2.Value = Str(13)
        ' A row can match several columns, and every block that matches it adds its amount. For
        ' example, if a row's bw_gan and bw_pi both equal SecretTokenA, with LiverFlag = 2 and
        ' SpleenFlag = 1, a value of 5 ends at 8 after this call.
        If LiverFlag > 0 Then
            SQL6_sjk = "Update zxybzxyhzxt  set   probility = probility +'" & LiverFlag & "' where " & "bw_gan='" & SecretTokenA & "'     "
            cmd_m_sjk.CommandText = SQL6_sjk '把构造的更新语句赋给命令
            cmd_m_sjk.ExecuteNonQuery() '更新语句；  
        End If
        Form1.ToolStripTextBox1.Text = "综合处理:" & Str(16) & "%"
        Form1.ToolStripProgressBar2.Value = Str(16)
        If SpleenFlag > 0 Then
            SQL7_sjk = "Update zxybzxyhzxt  set   probility = probility +'" & SpleenFlag & "' where " & "bw_pi='" & SecretTokenA & "'       "
            cmd_m_sjk.CommandText = SQL7_sjk '把构造的更新语句赋给命令
            cmd_m_sjk.ExecuteNonQuery() '更新语句；  
        End If
        Form1.ToolStripTextBox1.Text = "综合处理:" & Str(19) & "%"
        Form1.ToolStripProgressBar2.Value = Str(19)
        If LungFlag > 0 Then
            SQL8_sjk = "Update zxybzxyhzxt  set   probility = probility +'" & LungFlag & "' where " & " bw_fei='" & SecretTokenA & "'        "
            cmd_m_sjk.CommandText = SQL8_sjk '把构造的更新语句赋给命令
            cmd_m_sjk.ExecuteNonQuery() '更新语句；  
        End If
        Form1.ToolStripTextBox1.Text = "综合处理:" & Str(21) & "%"
        Form1.ToolStripProgressBar2.Value = Str(21)
        If bw_sheng123 > 0 Then
            ' The flag tested in the If and the value concatenated into the SQL are always the
            ' same variable. Changing one without the other would add an amount that its own guard
            ' never checked.
            SQL9_sjk = "Update zxybzxyhzxt  set   probility = probility +'" & bw_sheng123 & "' where " & "bw_sheng='" & SecretTokenA & "'     "
            cmd_m_sjk.CommandText = SQL9_sjk '把构造的更新语句赋给命令
            cmd_m_sjk.ExecuteNonQuery() '更新语句；  
        End If
        Form1.ToolStripTextBox1.Text = "综合处理:" & Str(22) & "%"
        Form1.ToolStripProgressBar2.Value = Str(22)
        If bw_xiaocang123 > 0 Then
            SQL10_sjk = "Update zxybzxyhzxt  set   probility = probility +'" & bw_xiaocang123 & "' where " & "bw_xiaocang='" & SecretTokenA & "'        "
            cmd_m_sjk.CommandText = SQL10_sjk '把构造的更新语句赋给命令
            cmd_m_sjk.ExecuteNonQuery() '更新语句；  
        End If
        Form1.ToolStripTextBox1.Text = "综合处理:" & Str(23) & "%"
        Form1.ToolStripProgressBar2.Value = Str(23)
        If bw_dang123 > 0 Then
            SQL11_sjk = "Update zxybzxyhzxt  set   probility = probility +'" & bw_dang123 & "' where " & " bw_dang='" & SecretTokenA & "'        "
            cmd_m_sjk.CommandText = SQL11_sjk '把构造的更新语句赋给命令
            cmd_m_sjk.ExecuteNonQuery() '更新语句；  
        End If
        Form1.ToolStripTextBox1.Text = "综合处理:" & Str(25) & "%"
        Form1.ToolStripProgressBar2.Value = Str(25)
        If StomachFlag > 0 Then
            ' The order of the additive blocks does not affect the final value of a row, since
            ' addition commutes. Only the two resets further down make position matter.
            SQL12_sjk = "Update zxybzxyhzxt  set   probility = probility +'" & StomachFlag & "' where " & "bw_wei='" & SecretTokenA & "'        "
            cmd_m_sjk.CommandText = SQL12_sjk '把构造的更新语句赋给命令
            cmd_m_sjk.ExecuteNonQuery() '更新语句；  
        End If
        Form1.ToolStripTextBox1.Text = "综合处理:" & Str(27) & "%"
        Form1.ToolStripProgressBar2.Value = Str(27)
        If bw_dacang123 > 0 Then
            SQL13_sjk = "Update zxybzxyhzxt  set   probility = probility +'" & bw_dacang123 & "' where " & " bw_dacang='" & SecretTokenA & "'        "
            cmd_m_sjk.CommandText = SQL13_sjk '把构造的更新语句赋给命令
            cmd_m_sjk.ExecuteNonQuery() '更新语句；  
        End If
        Form1.ToolStripTextBox1.Text = "综合处理:" & Str(29) & "%"
        Form1.ToolStripProgressBar2.Value = Str(29)
        If bw_pangguang123 > 0 Then
            SQL14_sjk = "Update zxybzxyhzxt  set   probility = probility +'" & bw_pangguang123 & "' where " & " bw_pangguang='" & SecretTokenA & "'        "
            cmd_m_sjk.CommandText = SQL14_sjk '把构造的更新语句赋给命令
            cmd_m_sjk.ExecuteNonQuery() '更新语句；  
        End If
        Form1.ToolStripTextBox1.Text = "综合处理:" & Str(31) & "%"
        Form1.ToolStripProgressBar2.Value = Str(31)
        If UterusFlag > 0 Then
            ' The column tested here is bw_nvzibao; use the column in the SQL, not the flag's
            ' name, to know which rows change.
            SQL15_sjk = "Update zxybzxyhzxt  set   probility = probility +'" & UterusFlag & "' where " & " bw_nvzibao='" & SecretTokenA & "'        "
            cmd_m_sjk.CommandText = SQL15_sjk '把构造的更新语句赋给命令
            cmd_m_sjk.ExecuteNonQuery() '更新语句；  
        End If
        Form1.ToolStripTextBox1.Text = "综合处理:" & Str(33) & "%"
        Form1.ToolStripProgressBar2.Value = Str(33)
        If bw_sangj123 > 0 Then
            SQL16_sjk = "Update zxybzxyhzxt  set   probility = probility +'" & bw_sangj123 & "' where " & "  bw_sangj='" & SecretTokenA & "'        "
            cmd_m_sjk.CommandText = SQL16_sjk '把构造的更新语句赋给命令
            cmd_m_sjk.ExecuteNonQuery() '更新语句；  
        End If
        Form1.ToolStripTextBox1.Text = "综合处理:" & Str(35) & "%"
        Form1.ToolStripProgressBar2.Value = Str(35)
        If MiddleBurnerFlag > 0 Then
            SQL17_sjk = "Update zxybzxyhzxt  set   probility = probility +'" & MiddleBurnerFlag & "' where " & "   bw_zhongj='" & SecretTokenA & "'        "
            cmd_m_sjk.CommandText = SQL17_sjk '把构造的更新语句赋给命令
            cmd_m_sjk.ExecuteNonQuery() '更新语句；  
        End If
        Form1.ToolStripTextBox1.Text = "综合处理:" & Str(37) & "%"
        Form1.ToolStripProgressBar2.Value = Str(37)
        If LowerBurnerFlag > 0 Then
            SQL18_sjk = "Update zxybzxyhzxt  set   probility = probility +'" & LowerBurnerFlag & "' where " & "  bw_xiaj='" & SecretTokenA & "'        "
            cmd_m_sjk.CommandText = SQL18_sjk '把构造的更新语句赋给命令
            cmd_m_sjk.ExecuteNonQuery() '更新语句；  
        End If
        Form1.ToolStripTextBox1.Text = "综合处理:" & Str(41) & "%"
        Form1.ToolStripProgressBar2.Value = Str(41)
        If by_fong123 > 0 Then
            ' From here the tested columns move from the bw_ group to the by_ group. The guard,
            ' the increment and the match value follow the same rule as above.
            SQL19_sjk = "Update zxybzxyhzxt  set   probility = probility +'" & by_fong123 & "' where " & " by_fong='" & SecretTokenA & "'        "
            cmd_m_sjk.CommandText = SQL19_sjk '把构造的更新语句赋给命令
            cmd_m_sjk.ExecuteNonQuery() '更新语句；  
        End If
        Form1.ToolStripTextBox1.Text = "综合处理:" & Str(45) & "%"
        Form1.ToolStripProgressBar2.Value = Str(45)
        If ColdExteriorFlag > 0 Then
            SQL20_sjk = "Update zxybzxyhzxt  set   probility = probility +'" & ColdExteriorFlag & "' where " & " by_han='" & SecretTokenA & "'        "
            cmd_m_sjk.CommandText = SQL20_sjk '把构造的更新语句赋给命令
            cmd_m_sjk.ExecuteNonQuery() '更新语句；  
        End If
        ' This label and the next one use a double colon. The text box shows the string exactly as
        ' written here.
        Form1.ToolStripTextBox1.Text = "综合处理::" & Str(47) & "%"
        Form1.ToolStripProgressBar2.Value = Str(47)
        If SummerHeatFlag > 0 Then
            SQL21_sjk = "Update zxybzxyhzxt  set   probility = probility +'" & SummerHeatFlag & "' where " & " by_shu='" & SecretTokenA & "'        "
            cmd_m_sjk.CommandText = SQL21_sjk '把构造的更新语句赋给命令
            cmd_m_sjk.ExecuteNonQuery() '更新语句；  
        End If
        Form1.ToolStripTextBox1.Text = "综合处理::" & Str(49) & "%"
        Form1.ToolStripProgressBar2.Value = Str(49)
        If DampExteriorFlag > 0 Then
            SQL22_sjk = "Update zxybzxyhzxt  set   probility = probility +'" & DampExteriorFlag & "' where " & " by_si='" & SecretTokenA & "'        "
            cmd_m_sjk.CommandText = SQL22_sjk '把构造的更新语句赋给命令
            cmd_m_sjk.ExecuteNonQuery() '更新语句；  
        End If
        Form1.ToolStripTextBox1.Text = "综合处理:" & Str(51) & "%"
        Form1.ToolStripProgressBar2.Value = Str(51)
        If DrynessFlag > 0 Then
            SQL23_sjk = "Update zxybzxyhzxt  set   probility = probility +'" & DrynessFlag & "' where " & " by_zhao='" & SecretTokenA & "'        "
            cmd_m_sjk.CommandText = SQL23_sjk '把构造的更新语句赋给命令
            cmd_m_sjk.ExecuteNonQuery() '更新语句；  
        End If
        Form1.ToolStripTextBox1.Text = "综合处理:" & Str(53) & "%"
        Form1.ToolStripProgressBar2.Value = Str(53)
        If HeatFlag > 0 Then
            SQL24_sjk = "Update zxybzxyhzxt  set   probility = probility +'" & HeatFlag & "' where " & " by_re='" & SecretTokenA & "'        "
            cmd_m_sjk.CommandText = SQL24_sjk '把构造的更新语句赋给命令
            cmd_m_sjk.ExecuteNonQuery() '更新语句；  
        End If
        Form1.ToolStripTextBox1.Text = "综合处理:" & Str(55) & "%"
        Form1.ToolStripProgressBar2.Value = Str(55)
        If FireFlag > 0 Then
            SQL25_sjk = "Update zxybzxyhzxt  set   probility = probility +'" & FireFlag & "' where " & " by_huo='" & SecretTokenA & "'        "
            cmd_m_sjk.CommandText = SQL25_sjk '把构造的更新语句赋给命令
            cmd_m_sjk.ExecuteNonQuery() '更新语句；  
        End If
        Form1.ToolStripTextBox1.Text = "综合处理:" & Str(57) & "%"
        Form1.ToolStripProgressBar2.Value = Str(57)
        If ToxinFlag > 0 Then
            SQL26_sjk = "Update zxybzxyhzxt  set   probility = probility +'" & ToxinFlag & "' where " & " by_du='" & SecretTokenA & "'        "
            cmd_m_sjk.CommandText = SQL26_sjk '把构造的更新语句赋给命令
            cmd_m_sjk.ExecuteNonQuery() '更新语句；  
        End If
        Form1.ToolStripTextBox1.Text = "综合处理:" & Str(59) & "%"
        Form1.ToolStripProgressBar2.Value = Str(59)
        If by_tang123 > 0 Then
            SQL27_sjk = "Update zxybzxyhzxt  set   probility = probility +'" & by_tang123 & "' where " & " by_tang='" & SecretTokenA & "'        "
            cmd_m_sjk.CommandText = SQL27_sjk '把构造的更新语句赋给命令
            cmd_m_sjk.ExecuteNonQuery() '更新语句；  
        End If
        Form1.ToolStripTextBox1.Text = "综合处理:" & Str(61) & "%"
        Form1.ToolStripProgressBar2.Value = Str(61)
        ' BloodStasisFlag drives the by_xieyui column, following the same add-when-positive rule
        ' as the other by_ blocks.
        If BloodStasisFlag > 0 Then
            SQL28_sjk = "Update zxybzxyhzxt  set   probility = probility +'" & BloodStasisFlag & "' where " & " by_xieyui='" & SecretTokenA & "'        "
            cmd_m_sjk.CommandText = SQL28_sjk '把构造的更新语句赋给命令
            cmd_m_sjk.ExecuteNonQuery() '更新语句；  
        End If
        Form1.ToolStripTextBox1.Text = "综合处理:" & Str(63) & "%"
        Form1.ToolStripProgressBar2.Value = Str(63)
        If QiDeficiencyFlag > 0 Then
            SQL29_sjk = "Update zxybzxyhzxt  set   probility = probility +'" & QiDeficiencyFlag & "' where " & " by_qizi='" & SecretTokenA & "'        "
            cmd_m_sjk.CommandText = SQL29_sjk '把构造的更新语句赋给命令
            cmd_m_sjk.ExecuteNonQuery() '更新语句；  
        End If
        Form1.ToolStripTextBox1.Text = "综合处理:" & Str(65) & "%"
        Form1.ToolStripProgressBar2.Value = Str(65)
        If by_sizhi123 > 0 Then
            SQL30_sjk = "Update zxybzxyhzxt  set   probility = probility +'" & by_sizhi123 & "' where " & " by_sizhi='" & SecretTokenA & "'        "
            cmd_m_sjk.CommandText = SQL30_sjk '把构造的更新语句赋给命令
            cmd_m_sjk.ExecuteNonQuery() '更新语句；  
        End If
        Form1.ToolStripTextBox1.Text = "综合处理:" & Str(67) & "%"
        Form1.ToolStripProgressBar2.Value = Str(67)
        If by_suiyin123 > 0 Then
            SQL31_sjk = "Update zxybzxyhzxt  set   probility = probility +'" & by_suiyin123 & "' where " & " by_suiyin='" & SecretTokenA & "'        "
            cmd_m_sjk.CommandText = SQL31_sjk '把构造的更新语句赋给命令
            cmd_m_sjk.ExecuteNonQuery() '更新语句；  
        End If
        Form1.ToolStripTextBox1.Text = "综合处理:" & Str(70) & "%"
        Form1.ToolStripProgressBar2.Value = Str(70)
        If by_cong123 > 0 Then
            SQL32_sjk = "Update zxybzxyhzxt  set   probility = probility +'" & by_cong123 & "' where " & " by_cong='" & SecretTokenA & "'        "
            cmd_m_sjk.CommandText = SQL32_sjk '把构造的更新语句赋给命令
            cmd_m_sjk.ExecuteNonQuery() '更新语句；  
        End If
        Form1.ToolStripTextBox1.Text = "综合处理:" & Str(72) & "%"
        Form1.ToolStripProgressBar2.Value = Str(72)
        If QiTypeFlag > 0 Then
            ' The xui_ group starts here. Each of its blocks adds to rows whose xui_ column equals
            ' SecretTokenA, guarded by its own value.
            SQL33_sjk = "Update zxybzxyhzxt  set   probility = probility +'" & QiTypeFlag & "' where " & " xui_qui='" & SecretTokenA & "'        "
            cmd_m_sjk.CommandText = SQL33_sjk '把构造的更新语句赋给命令
            cmd_m_sjk.ExecuteNonQuery() '更新语句；  
        End If
        Form1.ToolStripTextBox1.Text = "综合处理:" & Str(75) & "%"
        Form1.ToolStripProgressBar2.Value = Str(75)
        If BloodTypeFlag > 0 Then
            SQL34_sjk = "Update zxybzxyhzxt  set   probility = probility +'" & BloodTypeFlag & "' where " & " xui_xue='" & SecretTokenA & "'        "
            cmd_m_sjk.CommandText = SQL34_sjk '把构造的更新语句赋给命令
            cmd_m_sjk.ExecuteNonQuery() '更新语句；  
        End If
        Form1.ToolStripTextBox1.Text = "综合处理:" & Str(80) & "%"
        Form1.ToolStripProgressBar2.Value = Str(80)
        If xui_ying123 > 0 Then
            SQL35_sjk = "Update zxybzxyhzxt  set   probility = probility +'" & xui_ying123 & "' where " & " xui_ying='" & SecretTokenA & "'        "
            cmd_m_sjk.CommandText = SQL35_sjk '把构造的更新语句赋给命令
            cmd_m_sjk.ExecuteNonQuery() '更新语句；  
        End If
        Form1.ToolStripTextBox1.Text = "综合处理:" & Str(83) & "%"
        Form1.ToolStripProgressBar2.Value = Str(83)
        If xui_yang123 > 0 Then
            SQL36_sjk = "Update zxybzxyhzxt  set   probility = probility +'" & xui_yang123 & "' where " & " xui_yang='" & SecretTokenA & "'        "
            cmd_m_sjk.CommandText = SQL36_sjk '把构造的更新语句赋给命令
            cmd_m_sjk.ExecuteNonQuery() '更新语句；  
        End If
        Form1.ToolStripTextBox1.Text = "综合处理:" & Str(85) & "%"
        Form1.ToolStripProgressBar2.Value = Str(85)
        If xui_jing123 > 0 Then
            ' The where fragment has no leading space here. It still forms valid SQL, because the
            ' preceding literal ends with a space after where.
            SQL37_sjk = "Update zxybzxyhzxt  set   probility = probility +'" & xui_jing123 & "' where " & "xui_jing='" & SecretTokenA & "'        "
            cmd_m_sjk.CommandText = SQL37_sjk '把构造的更新语句赋给命令
            cmd_m_sjk.ExecuteNonQuery() '更新语句；  
        End If
        Form1.ToolStripTextBox1.Text = "综合处理:" & Str(86) & "%"
        Form1.ToolStripProgressBar2.Value = Str(86)
        If JinTypeFlag > 0 Then
            SQL38_sjk = "Update zxybzxyhzxt  set   probility = probility +'" & JinTypeFlag & "' where " & " xui_jn='" & SecretTokenA & "'        "
            cmd_m_sjk.CommandText = SQL38_sjk '把构造的更新语句赋给命令
            cmd_m_sjk.ExecuteNonQuery() '更新语句；  
        End If
        Form1.ToolStripTextBox1.Text = "综合处理:" & Str(88) & "%"
        Form1.ToolStripProgressBar2.Value = Str(88)
        If ColdPatternFlag > 0 Then
            ' Unlike the additive blocks, this one assigns 0. Its flag only decides whether the
            ' reset runs, and the flag's size has no effect. Because it comes after every earlier
            ' increment, a matching row loses what this call added before. For example, with
            ' LiverFlag = 2 on a row matching bw_gan and bx_re, the row goes from 5 to 7 and then
            ' to 0.
            SQL39_sjk = "Update zxybzxyhzxt  set   probility = 0 where bx_re='" & SecretTokenA & "'       "
            cmd_m_sjk.CommandText = SQL39_sjk '把构造的更新语句赋给命令
            cmd_m_sjk.ExecuteNonQuery() '更新语句；  
        End If
        Form1.ToolStripTextBox1.Text = "综合处理:" & Str(90) & "%"
        Form1.ToolStripProgressBar2.Value = Str(90)
        If HeatPatternFlag > 0 Then
            ' This block resets rows whose bx_han matches, controlled by HeatPatternFlag. No
            ' progress step separates it from the next block, so the bar stays at 90 across both.
            SQL40_sjk = "Update zxybzxyhzxt  set   probility = 0 where bx_han='" & SecretTokenA & "'     "
            cmd_m_sjk.CommandText = SQL40_sjk '把构造的更新语句赋给命令
            cmd_m_sjk.ExecuteNonQuery() '更新语句； 
        End If
        If DeficiencyPatternFlag > 0 Then
            ' Additions placed after the resets still apply. A row set to 0 above that also
            ' matches bx_xui ends at DeficiencyPatternFlag; for example, 0 + 3 = 3. Moving these
            ' blocks above the resets would let the reset wipe these additions as well.
            SQL41_sjk = "Update zxybzxyhzxt  set   probility = probility +'" & DeficiencyPatternFlag & "' where " & "bx_xui='" & SecretTokenA & "'        "
            cmd_m_sjk.CommandText = SQL41_sjk '把构造的更新语句赋给命令
            cmd_m_sjk.ExecuteNonQuery() '更新语句；  
        End If
        Form1.ToolStripTextBox1.Text = "综合处理:" & Str(92) & "%"
        Form1.ToolStripProgressBar2.Value = Str(92)
        If RealPatternFlag > 0 Then
            ' RealPatternFlag increments rows matching bx_shi. Like the block above, it runs after
            ' the resets, so its amount survives them.
            SQL42_sjk = "Update zxybzxyhzxt  set   probility = probility +'" & RealPatternFlag & "' where " & "bx_shi='" & SecretTokenA & "'        "
            cmd_m_sjk.CommandText = SQL42_sjk '把构造的更新语句赋给命令
            cmd_m_sjk.ExecuteNonQuery() '更新语句；  
        End If
        Form1.ToolStripTextBox1.Text = "综合处理:" & Str(94) & "%"
        Form1.ToolStripProgressBar2.Value = Str(94)
        If bx_hanrejaza123 > 0 Then
            ' This is the last update. After it, only the final progress step remains before
            ' cleanup.
            SQL43_sjk = "Update zxybzxyhzxt  set   probility = probility +'" & bx_hanrejaza123 & "' where " & "bx_hanrejaza='" & SecretTokenA & "'        "
            cmd_m_sjk.CommandText = SQL43_sjk '把构造的更新语句赋给命令
            cmd_m_sjk.ExecuteNonQuery() '更新语句；  
        End If
        ' The bar reaches 100 only when every block has finished without throwing. After an
        ' exception, the form keeps the last step it reached, because Finally does not touch the
        ' form.
        Form1.ToolStripTextBox1.Text = "综合处理:" & Str(100) & "%"
        Form1.ToolStripProgressBar2.Value = Str(100)
        Finally
        ' With no Catch, any database exception still propagates to the caller. The connection and
        ' both command objects are closed and disposed first, whether the sequence completed or
        ' stopped partway.
        conn2_sjk.Close()
        conn2_sjk.Dispose()
        cmd_sjk.Dispose()
        cmd_m_sjk.Dispose()
        End Try
    End Sub
#End Region

End Class
