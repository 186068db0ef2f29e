' Saves one set of yes/no answers from the form's combo boxes into a single database table through
' OLE DB. Button1_Click reads each combo box, turns each answer into one of two fixed marker
' strings, and builds one UPDATE statement that sets all of those columns together. The update
' applies to the rows whose zy_zhengxing matches the text of ComboBox_zzsx. The connection string
' strCon_sjk comes from the rest of the class, and the connection is opened and closed within the
' single click.
Imports System.Data.OleDb

Partial Public Class SymptomAttributesForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs on the UI thread. A database exception from Open or ExecuteNonQuery leaves the handler
    ''' after the Finally block runs, so the confirmation box is skipped in that case.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' There is one local per target column, and each is assigned once in the If lines below
        ' before the UPDATE text reads it.
        Dim bw_biaoz As String
        Dim bw_luiz As String
        Dim bw_bbbl As String
        Dim bx_xu As String
        Dim bx_shi As String
        Dim bx_xuishijza As String
        Dim bx_han As String
        Dim bx_hanrejaza As String
        Dim bx_re As String
        Dim by_du As String
        Dim by_huo As String
        Dim by_zhao As String
        Dim by_cong As String
        Dim by_xueyu As String
        Dim by_suiyin As String
        Dim by_shizhi As String
        Dim by_qizi As String
        Dim by_fong As String
        Dim by_tang As String
        Dim by_si As String
        Dim by_re As String
        Dim by_su As String
        Dim by_han As String
        Dim xui_qi As String
        Dim xui_xue As String
        Dim xui_ying As String
        Dim xui_yang As String
        Dim xui_jing As String
        Dim xui_jn As String
        Dim bw_bz As String
        Dim bw_gan As String
        Dim bw_dan As String
        Dim bw_pi As String
        Dim bw_wei As String
        Dim bw_fei As String
        Dim bw_dachang As String
        Dim bw_xiaochang As String
        Dim bw_sheng As String
        Dim bw_nvzibao As String
        Dim bw_pangguang As String
        Dim bw_sangjiao As String
        Dim bw_zhongjiao As String
        Dim bw_xiajiao As String
        Dim bw_sanj As String
        Dim bw_chongren As String
        Dim zhifa As String

        ' Each answer maps to one of two fixed strings. The text "yes" gives the ten-character
        ' value, and anything else, including "no" or an empty box, gives the nine-character
        ' value. For example, ComboBox_biaozheng showing "yes" makes bw_biaoz ten c's, which the
        ' UPDATE then writes to column bw_biaoz.
        If ComboBox_biaozheng.Text = "yes" Then bw_biaoz = "cccccccccc" Else bw_biaoz = "ccccccccc"
        If ComboBox_lizheng.Text = "yes" Then bw_luiz = "cccccccccc" Else bw_luiz = "ccccccccc"
        If ComboBox_banbiaobanlizheng.Text = "yes" Then bw_bbbl = "cccccccccc" Else bw_bbbl = "ccccccccc"
        '辨证  八纲
        If ComboBox_bx_han.Text = "yes" Then bx_han = "cccccccccc" Else bx_han = "ccccccccc"                '寒
        If ComboBox_bx_hrjz.Text = "yes" Then bx_hanrejaza = "cccccccccc" Else bx_hanrejaza = "ccccccccc"       '寒热夹杂
        If ComboBox_bx_re.Text = "yes" Then bx_re = "cccccccccc" Else bx_re = "ccccccccc"                    '热
        If ComboBox_bx_xu.Text = "yes" Then bx_xu = "cccccccccc" Else bx_xu = "ccccccccc"               '虚
        If ComboBox_bx_shi.Text = "yes" Then bx_shi = "cccccccccc" Else bx_shi = "ccccccccc"                    '实
        If ComboBox_bx_xsjz.Text = "yes" Then bx_xuishijza = "cccccccccc" Else bx_xuishijza = "ccccccccc"       '虚实夹杂
        '辨证  病因
        If ComboBox_by_fong.Text = "yes" Then by_fong = "cccccccccc" Else by_fong = "ccccccccc"                         '风
        If ComboBox_by_han.Text = "yes" Then by_han = "cccccccccc" Else by_han = "ccccccccc"                         '寒
        If ComboBox_by_su.Text = "yes" Then by_su = "cccccccccc" Else by_su = "ccccccccc"                             '暑
        If ComboBox_by_si.Text = "yes" Then by_si = "cccccccccc" Else by_si = "ccccccccc"                              '湿
        If ComboBox_by_zao.Text = "yes" Then by_zhao = "cccccccccc" Else by_zhao = "ccccccccc"                             '燥
        If ComboBox_by_re.Text = "yes" Then by_re = "cccccccccc" Else by_re = "ccccccccc"                               '热
        If ComboBox_by_huo.Text = "yes" Then by_huo = "cccccccccc" Else by_huo = "ccccccccc"                            '火
        If ComboBox_by_du.Text = "yes" Then by_du = "cccccccccc" Else by_du = "ccccccccc"                              '毒
        If ComboBox_by_tang.Text = "yes" Then by_tang = "cccccccccc" Else by_tang = "ccccccccc"                        '痰
        If ComboBox_by_xueyu.Text = "yes" Then by_xueyu = "cccccccccc" Else by_xueyu = "ccccccccc"                       '血瘀
        If ComboBox_by_qizi.Text = "yes" Then by_qizi = "cccccccccc" Else by_qizi = "ccccccccc"                        '七辛
        If ComboBox_by_shizi.Text = "yes" Then by_shizhi = "cccccccccc" Else by_shizhi = "ccccccccc"                     '食滞
        If ComboBox_by_shuiyun.Text = "yes" Then by_suiyin = "cccccccccc" Else by_suiyin = "ccccccccc"                    '水饮
        If ComboBox_by_cong.Text = "yes" Then by_cong = "cccccccccc" Else by_cong = "ccccccccc"                                  '寸
        '辨证  虚
        If ComboBox_xu_qixu.Text = "yes" Then xui_qi = "cccccccccc" Else xui_qi = "ccccccccc"                                     '气虚
        If ComboBox_xu_xiexu.Text = "yes" Then xui_xue = "cccccccccc" Else xui_xue = "ccccccccc"                                 '血虚
        If ComboBox_xu_yingxu.Text = "yes" Then xui_ying = "cccccccccc" Else xui_ying = "ccccccccc"                              '阴虚
        If ComboBox_xu_yangxu.Text = "yes" Then xui_yang = "cccccccccc" Else xui_yang = "ccccccccc"                               '阳虚
        If ComboBox_xu_jingxu.Text = "yes" Then xui_jing = "cccccccccc" Else xui_jing = "ccccccccc"                               '精虚
        If ComboBox_xu_jnxu.Text = "yes" Then xui_jn = "cccccccccc" Else xui_jn = "ccccccccc"                                       '津亏
        '辨证  脏腑
        If ComboBox_bw_xing.Text = "yes" Then bw_bz = "cccccccccc" Else bw_bz = "ccccccccc"
        If ComboBox_bw_gan.Text = "yes" Then bw_gan = "cccccccccc" Else bw_gan = "ccccccccc"
        If ComboBox_bw_pi.Text = "yes" Then bw_pi = "cccccccccc" Else bw_pi = "ccccccccc"
        If ComboBox_bw_fei.Text = "yes" Then bw_fei = "cccccccccc" Else bw_fei = "ccccccccc"
        If ComboBox_bw_sheng.Text = "yes" Then bw_sheng = "cccccccccc" Else bw_sheng = "ccccccccc"
        If ComboBox_bw_xiaochong.Text = "yes" Then bw_xiaochang = "cccccccccc" Else bw_xiaochang = "ccccccccc"
        If ComboBox_bw_dan.Text = "yes" Then bw_dan = "cccccccccc" Else bw_dan = "ccccccccc"
        If ComboBox_bw_wei.Text = "yes" Then bw_wei = "cccccccccc" Else bw_wei = "ccccccccc"
        If ComboBox_bw_dachang.Text = "yes" Then bw_dachang = "cccccccccc" Else bw_dachang = "ccccccccc"
        If ComboBox_bw_pangguang.Text = "yes" Then bw_pangguang = "cccccccccc" Else bw_pangguang = "ccccccccc"
        If ComboBox_bw_nvzhibao.Text = "yes" Then bw_nvzibao = "cccccccccc" Else bw_nvzibao = "ccccccccc"
        If ComboBox_bw_shangjiao.Text = "yes" Then bw_sangjiao = "cccccccccc" Else bw_sangjiao = "ccccccccc"
        If ComboBox_bw_zhongjiao.Text = "yes" Then bw_zhongjiao = "cccccccccc" Else bw_zhongjiao = "ccccccccc"
        If ComboBox_bw_xiajiao.Text = "yes" Then bw_xiajiao = "cccccccccc" Else bw_xiajiao = "ccccccccc"
        If ComboBox_bw_sanjiao.Text = "yes" Then bw_sanj = "cccccccccc" Else bw_sanj = "ccccccccc"
        If ComboBox_bw_chongreng.Text = "yes" Then bw_chongren = "cccccccccc" Else bw_chongren = "ccccccccc"
        ' ComboBox_jk feeds zhifa, which becomes the last SET column, zf_zj.
        If ComboBox_jk.Text = "yes" Then zhifa = "cccccccccc" Else zhifa = "ccccccccc"

        Dim CND As OleDbConnection
        Dim VAR As String
        Dim cmd As OleDbCommand = Nothing

        ' The connection is created before Try so that the Finally block can always close it. If
        ' Open throws, cmd is still Nothing, which is why its disposal is guarded.
        CND = New OleDbConnection(strCon_sjk)
        Try
        CND.Open()
        cmd = New OleDbCommand
        cmd.Connection = CND

        ' Only the fixed marker strings are concatenated into the SQL text, while the condition
        ' text is passed as a parameter. The final SET item, zf_zj, has no trailing comma, so a
        ' column appended after it needs a comma added before it. Several column names also differ
        ' from their variables: bx_xu is written to bx_xui, by_su to by_shu, by_xueyu to by_xieyui
        ' and by_shizhi to by_sizhi.
        VAR = "update zxybzxyhzxt  set " & "" & _
                "bw_biaoz='" & bw_biaoz & "'," & _
                "bw_luiz='" & bw_luiz & "'," & _
                "bw_bbbl='" & bw_bbbl & "'," & _
                "bx_han='" & bx_han & "'," & _
                "bx_re='" & bx_re & "'," & _
                "bx_hanrejaza='" & bx_hanrejaza & "'," & _
                "bx_xui='" & bx_xu & "'," & _
                "bx_shi='" & bx_shi & "'," & _
                "bx_xuishijza='" & bx_xuishijza & "'," & _
                "by_fong='" & by_fong & "'," & _
                "by_han='" & by_han & "'," & _
                "by_shu='" & by_su & "'," & _
                "by_si='" & by_si & "'," & _
                "by_zhao='" & by_zhao & "'," & _
                "by_re='" & by_re & "'," & _
                "by_huo='" & by_huo & "'," & _
                "by_du='" & by_du & "'," & _
                "by_tang='" & by_tang & "'," & _
                "by_xieyui='" & by_xueyu & "'," & _
                "by_qizi='" & by_qizi & "'," & _
                "by_sizhi='" & by_shizhi & "'," & _
                "by_suiyin='" & by_suiyin & "'," & _
                "by_cong='" & by_cong & "'," & _
                "xui_qui='" & xui_qi & "'," & _
                "xui_xue='" & xui_xue & "'," & _
                "xui_ying='" & xui_ying & "'," & _
                "xui_yang='" & xui_yang & "'," & _
                "xui_jing='" & xui_jing & "'," & _
                "xui_jn='" & xui_jn & "'," & _
                "bw_xing='" & bw_bz & "'," & _
                "bw_gan='" & bw_gan & "'," & _
                "bw_pi='" & bw_pi & "'," & _
                "bw_fei='" & bw_fei & "'," & _
                "bw_sheng='" & bw_sheng & "'," & _
                "bw_xiaocang='" & bw_xiaochang & "'," & _
                "bw_dang='" & bw_dan & "'," & _
                "bw_wei='" & bw_wei & "'," & _
                "bw_dacang='" & bw_dachang & "'," & _
                "bw_pangguang='" & bw_pangguang & "'," & _
                "bw_nvzibao='" & bw_nvzibao & "'," & _
                "bw_sangj='" & bw_sangjiao & "'," & _
                 "bw_zhongj='" & bw_zhongjiao & "'," & _
                 "bw_xiaj='" & bw_xiajiao & "'," & _
                 "bw_sanj='" & bw_sanj & "'," & _
                 "bw_chongren='" & bw_chongren & "'," & _
                 "zf_zj='" & zhifa & "'" & _
                " where  zy_zhengxing=?"

        cmd.CommandText = VAR
        ' OLE DB binds ? placeholders by position rather than by name, so the "?" name is ignored,
        ' and this one parameter must line up with the only placeholder, in the WHERE clause.
        ' Every row whose zy_zhengxing equals the combo text is updated, so duplicate values in
        ' that column all receive the same answers.
        cmd.Parameters.AddWithValue("?", ComboBox_zzsx.Text)
        ' The affected-row count is discarded, so nothing here distinguishes zero matching rows
        ' from one or several.
        cmd.ExecuteNonQuery()
        Finally
            ' The command is disposed before the connection it uses is closed.
            If cmd IsNot Nothing Then cmd.Dispose()

            ' Close and then Dispose run whether or not the update succeeded, so no connection is
            ' left open after the click.
            CND.Close()
            CND.Dispose()
        End Try
        ' This line is reached only when the update ran without throwing. It reports the condition
        ' text that was chosen, not how many rows changed.
        MsgBox("已修改" & ComboBox_zzsx.Text)

    End Sub

End Class
