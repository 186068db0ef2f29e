' When the selection in ComboBox_zzsx changes, the handler looks up the rows of table zxybzxyhzxt
' whose zy_zhengxing column equals the chosen text. It copies 46 of their columns into 46 combo
' boxes as "yes" or "no". A column counts as "yes" only when it holds exactly the value
' "cccccccccc"; any other value gives "no". A second pass then reads each combo box's text back
' and paints the box red for "yes" and white otherwise. The highlight therefore follows what the
' box shows, not the database directly.
Imports System.Data.OleDb
Partial Public Class SymptomAttributesForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs on the UI thread each time the selected index changes, so the query and all control
    ''' updates finish before the form responds again.
    ''' </summary>
    Private Sub ComboBox_zzsx_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles ComboBox_zzsx.SelectedIndexChanged
        '变化证型需要更新的数据
        If ComboBox_zzsx.Text <> "" Then
            ' The connection string comes from Module1.strCon_sjk, and the connection lives only
            ' for this call.
            Dim myconn As New OleDbConnection(Module1.strCon_sjk)
            Dim mycomm As New OleDbCommand
            Dim mydr As OleDbDataReader

            myconn.Open()
            ' The select uses * because the loop reads columns by name; a renamed or removed
            ' column surfaces only when its indexer runs inside the loop.
            mycomm.CommandText = " select * from zxybzxyhzxt  where  zy_zhengxing=?"
            ' OleDb binds parameters by position, not by name, so this single value fills the
            ' single ? placeholder; more placeholders would need values added in the same order.
            mycomm.Parameters.AddWithValue("?", ComboBox_zzsx.Text)
            mycomm.Connection = myconn

            ' The reader is forward-only, so each matching row is seen once, in the order the
            ' provider returns them.
            mydr = mycomm.ExecuteReader

            ' Every matching row overwrites all 46 boxes, so with several matches the last row
            ' read wins. For example, if row 1 has bw_biaoz equal to the marker and row 2 does
            ' not, ComboBox_biaozheng ends as "no". With no matching row the loop body never runs
            ' and the boxes keep their earlier text.
            While mydr.Read
                ' The column and box names are paired by hand and do not always match, for example
                ' bw_luiz feeds ComboBox_lizheng. A new attribute needs both a line here and a
                ' matching colour line below.
                If mydr("bw_biaoz") = "cccccccccc" Then ComboBox_biaozheng.Text = "yes" Else ComboBox_biaozheng.Text = "no"
                If mydr("bw_luiz") = "cccccccccc" Then ComboBox_lizheng.Text = "yes" Else ComboBox_lizheng.Text = "no"
                If mydr("bw_bbbl") = "cccccccccc" Then ComboBox_banbiaobanlizheng.Text = "yes" Else ComboBox_banbiaobanlizheng.Text = "no"

                ' These six pair bx_ columns with ComboBox_bx_ boxes; each test is an exact match
                ' against the marker string.
                If mydr("bx_han") = "cccccccccc" Then ComboBox_bx_han.Text = "yes" Else ComboBox_bx_han.Text = "no"
                If mydr("bx_re") = "cccccccccc" Then ComboBox_bx_re.Text = "yes" Else ComboBox_bx_re.Text = "no"
                If mydr("bx_hanrejaza") = "cccccccccc" Then ComboBox_bx_hrjz.Text = "yes" Else ComboBox_bx_hrjz.Text = "no"
                If mydr("bx_xui") = "cccccccccc" Then ComboBox_bx_xu.Text = "yes" Else ComboBox_bx_xu.Text = "no"
                If mydr("bx_shi") = "cccccccccc" Then ComboBox_bx_shi.Text = "yes" Else ComboBox_bx_shi.Text = "no"
                If mydr("bx_xuishijza") = "cccccccccc" Then ComboBox_bx_xsjz.Text = "yes" Else ComboBox_bx_xsjz.Text = "no"

                ' These fourteen pair by_ columns with ComboBox_by_ boxes, with some spelling
                ' differences such as by_shu to ComboBox_by_su and by_suiyin to
                ' ComboBox_by_shuiyun.
                If mydr("by_fong") = "cccccccccc" Then ComboBox_by_fong.Text = "yes" Else ComboBox_by_fong.Text = "no"
                If mydr("by_han") = "cccccccccc" Then ComboBox_by_han.Text = "yes" Else ComboBox_by_han.Text = "no"
                If mydr("by_shu") = "cccccccccc" Then ComboBox_by_su.Text = "yes" Else ComboBox_by_su.Text = "no"
                If mydr("by_si") = "cccccccccc" Then ComboBox_by_si.Text = "yes" Else ComboBox_by_si.Text = "no"
                If mydr("by_zhao") = "cccccccccc" Then ComboBox_by_zao.Text = "yes" Else ComboBox_by_zao.Text = "no"
                If mydr("by_re") = "cccccccccc" Then ComboBox_by_re.Text = "yes" Else ComboBox_by_re.Text = "no"
                If mydr("by_huo") = "cccccccccc" Then ComboBox_by_huo.Text = "yes" Else ComboBox_by_huo.Text = "no"
                If mydr("by_du") = "cccccccccc" Then ComboBox_by_du.Text = "yes" Else ComboBox_by_du.Text = "no"
                If mydr("by_tang") = "cccccccccc" Then ComboBox_by_tang.Text = "yes" Else ComboBox_by_tang.Text = "no"
                If mydr("by_xieyui") = "cccccccccc" Then ComboBox_by_xueyu.Text = "yes" Else ComboBox_by_xueyu.Text = "no"
                If mydr("by_qizi") = "cccccccccc" Then ComboBox_by_qizi.Text = "yes" Else ComboBox_by_qizi.Text = "no"
                If mydr("by_sizhi") = "cccccccccc" Then ComboBox_by_shizi.Text = "yes" Else ComboBox_by_shizi.Text = "no"
                If mydr("by_suiyin") = "cccccccccc" Then ComboBox_by_shuiyun.Text = "yes" Else ComboBox_by_shuiyun.Text = "no"
                If mydr("by_cong") = "cccccccccc" Then ComboBox_by_cong.Text = "yes" Else ComboBox_by_cong.Text = "no"

                ' The xui_ columns fill the ComboBox_xu_ boxes, for example xui_xue to
                ' ComboBox_xu_xiexu.
                If mydr("xui_qui") = "cccccccccc" Then ComboBox_xu_qixu.Text = "yes" Else ComboBox_xu_qixu.Text = "no"
                If mydr("xui_xue") = "cccccccccc" Then ComboBox_xu_xiexu.Text = "yes" Else ComboBox_xu_xiexu.Text = "no"
                If mydr("xui_ying") = "cccccccccc" Then ComboBox_xu_yingxu.Text = "yes" Else ComboBox_xu_yingxu.Text = "no"
                If mydr("xui_yang") = "cccccccccc" Then ComboBox_xu_yangxu.Text = "yes" Else ComboBox_xu_yangxu.Text = "no"
                If mydr("xui_jing") = "cccccccccc" Then ComboBox_xu_jingxu.Text = "yes" Else ComboBox_xu_jingxu.Text = "no"
                If mydr("xui_jn") = "cccccccccc" Then ComboBox_xu_jnxu.Text = "yes" Else ComboBox_xu_jnxu.Text = "no"

                ' These eleven bw_ columns fill ComboBox_bw_ boxes, with spellings such as
                ' bw_xiaocang to ComboBox_bw_xiaochong and bw_dang to ComboBox_bw_dan.
                If mydr("bw_xing") = "cccccccccc" Then ComboBox_bw_xing.Text = "yes" Else ComboBox_bw_xing.Text = "no"
                If mydr("bw_gan") = "cccccccccc" Then ComboBox_bw_gan.Text = "yes" Else ComboBox_bw_gan.Text = "no"
                If mydr("bw_pi") = "cccccccccc" Then ComboBox_bw_pi.Text = "yes" Else ComboBox_bw_pi.Text = "no"
                If mydr("bw_fei") = "cccccccccc" Then ComboBox_bw_fei.Text = "yes" Else ComboBox_bw_fei.Text = "no"
                If mydr("bw_sheng") = "cccccccccc" Then ComboBox_bw_sheng.Text = "yes" Else ComboBox_bw_sheng.Text = "no"
                If mydr("bw_xiaocang") = "cccccccccc" Then ComboBox_bw_xiaochong.Text = "yes" Else ComboBox_bw_xiaochong.Text = "no"
                If mydr("bw_dang") = "cccccccccc" Then ComboBox_bw_dan.Text = "yes" Else ComboBox_bw_dan.Text = "no"
                If mydr("bw_wei") = "cccccccccc" Then ComboBox_bw_wei.Text = "yes" Else ComboBox_bw_wei.Text = "no"
                If mydr("bw_dacang") = "cccccccccc" Then ComboBox_bw_dachang.Text = "yes" Else ComboBox_bw_dachang.Text = "no"
                If mydr("bw_pangguang") = "cccccccccc" Then ComboBox_bw_pangguang.Text = "yes" Else ComboBox_bw_pangguang.Text = "no"
                If mydr("bw_nvzibao") = "cccccccccc" Then ComboBox_bw_nvzhibao.Text = "yes" Else ComboBox_bw_nvzhibao.Text = "no"

                ' These five bw_ columns pair with ComboBox_bw_ boxes whose names end in jiao or
                ' chongreng.
                If mydr("bw_sangj") = "cccccccccc" Then ComboBox_bw_shangjiao.Text = "yes" Else ComboBox_bw_shangjiao.Text = "no"
                If mydr("bw_zhongj") = "cccccccccc" Then ComboBox_bw_zhongjiao.Text = "yes" Else ComboBox_bw_zhongjiao.Text = "no"
                If mydr("bw_xiaj") = "cccccccccc" Then ComboBox_bw_xiajiao.Text = "yes" Else ComboBox_bw_xiajiao.Text = "no"
                If mydr("bw_sanj") = "cccccccccc" Then ComboBox_bw_sanjiao.Text = "yes" Else ComboBox_bw_sanjiao.Text = "no"
                If mydr("bw_chongren") = "cccccccccc" Then ComboBox_bw_chongreng.Text = "yes" Else ComboBox_bw_chongreng.Text = "no"

                ' The single zf_zj column drives ComboBox_jk, which is coloured by the last line
                ' of the method.
                If mydr("zf_zj") = "cccccccccc" Then ComboBox_jk.Text = "yes" Else ComboBox_jk.Text = "no"
            End While

            ' The reader must be closed before the connection is released; the connection is
            ' opened again on the next selection change.
            mydr.Close()
            myconn.Dispose()
            myconn.Close()

            ' Colouring runs after the reader is closed and checks each box's current text, so it
            ' also applies when no row matched. It covers the same 46 boxes filled above, grouped
            ' in a different order.
            If ComboBox_biaozheng.Text = "yes" Then ComboBox_biaozheng.BackColor = Color.Red Else ComboBox_biaozheng.BackColor = Color.White
            If ComboBox_lizheng.Text = "yes" Then ComboBox_lizheng.BackColor = Color.Red Else ComboBox_lizheng.BackColor = Color.White
            If ComboBox_banbiaobanlizheng.Text = "yes" Then ComboBox_banbiaobanlizheng.BackColor = Color.Red Else ComboBox_banbiaobanlizheng.BackColor = Color.White
            ' In each line only the exact text "yes" turns a box red; "no", empty or any other
            ' typed text leaves it white.
            If ComboBox_bx_hrjz.Text = "yes" Then ComboBox_bx_hrjz.BackColor = Color.Red Else ComboBox_bx_hrjz.BackColor = Color.White
            If ComboBox_bx_xu.Text = "yes" Then ComboBox_bx_xu.BackColor = Color.Red Else ComboBox_bx_xu.BackColor = Color.White
            If ComboBox_bx_han.Text = "yes" Then ComboBox_bx_han.BackColor = Color.Red Else ComboBox_bx_han.BackColor = Color.White
            If ComboBox_bx_re.Text = "yes" Then ComboBox_bx_re.BackColor = Color.Red Else ComboBox_bx_re.BackColor = Color.White
            If ComboBox_bx_xsjz.Text = "yes" Then ComboBox_bx_xsjz.BackColor = Color.Red Else ComboBox_bx_xsjz.BackColor = Color.White
            If ComboBox_bx_shi.Text = "yes" Then ComboBox_bx_shi.BackColor = Color.Red Else ComboBox_bx_shi.BackColor = Color.White
            If ComboBox_xu_jnxu.Text = "yes" Then ComboBox_xu_jnxu.BackColor = Color.Red Else ComboBox_xu_jnxu.BackColor = Color.White
            If ComboBox_xu_jingxu.Text = "yes" Then ComboBox_xu_jingxu.BackColor = Color.Red Else ComboBox_xu_jingxu.BackColor = Color.White
            If ComboBox_xu_yangxu.Text = "yes" Then ComboBox_xu_yangxu.BackColor = Color.Red Else ComboBox_xu_yangxu.BackColor = Color.White
            If ComboBox_xu_yingxu.Text = "yes" Then ComboBox_xu_yingxu.BackColor = Color.Red Else ComboBox_xu_yingxu.BackColor = Color.White
            If ComboBox_xu_xiexu.Text = "yes" Then ComboBox_xu_xiexu.BackColor = Color.Red Else ComboBox_xu_xiexu.BackColor = Color.White
            If ComboBox_xu_qixu.Text = "yes" Then ComboBox_xu_qixu.BackColor = Color.Red Else ComboBox_xu_qixu.BackColor = Color.White

            ' These fourteen lines colour the ComboBox_by_ boxes, in the reverse order of their
            ' fill lines.
            If ComboBox_by_du.Text = "yes" Then ComboBox_by_du.BackColor = Color.Red Else ComboBox_by_du.BackColor = Color.White
            If ComboBox_by_huo.Text = "yes" Then ComboBox_by_huo.BackColor = Color.Red Else ComboBox_by_huo.BackColor = Color.White
            If ComboBox_by_shizi.Text = "yes" Then ComboBox_by_shizi.BackColor = Color.Red Else ComboBox_by_shizi.BackColor = Color.White
            If ComboBox_by_qizi.Text = "yes" Then ComboBox_by_qizi.BackColor = Color.Red Else ComboBox_by_qizi.BackColor = Color.White
            If ComboBox_by_shuiyun.Text = "yes" Then ComboBox_by_shuiyun.BackColor = Color.Red Else ComboBox_by_shuiyun.BackColor = Color.White
            If ComboBox_by_xueyu.Text = "yes" Then ComboBox_by_xueyu.BackColor = Color.Red Else ComboBox_by_xueyu.BackColor = Color.White
            If ComboBox_by_tang.Text = "yes" Then ComboBox_by_tang.BackColor = Color.Red Else ComboBox_by_tang.BackColor = Color.White
            If ComboBox_by_re.Text = "yes" Then ComboBox_by_re.BackColor = Color.Red Else ComboBox_by_re.BackColor = Color.White
            If ComboBox_by_zao.Text = "yes" Then ComboBox_by_zao.BackColor = Color.Red Else ComboBox_by_zao.BackColor = Color.White
            If ComboBox_by_si.Text = "yes" Then ComboBox_by_si.BackColor = Color.Red Else ComboBox_by_si.BackColor = Color.White
            If ComboBox_by_su.Text = "yes" Then ComboBox_by_su.BackColor = Color.Red Else ComboBox_by_su.BackColor = Color.White
            If ComboBox_by_han.Text = "yes" Then ComboBox_by_han.BackColor = Color.Red Else ComboBox_by_han.BackColor = Color.White
            If ComboBox_by_fong.Text = "yes" Then ComboBox_by_fong.BackColor = Color.Red Else ComboBox_by_fong.BackColor = Color.White
            If ComboBox_by_cong.Text = "yes" Then ComboBox_by_cong.BackColor = Color.Red Else ComboBox_by_cong.BackColor = Color.White

            ' These sixteen lines colour every ComboBox_bw_ box filled above, in an order
            ' unrelated to the fill order.
            If ComboBox_bw_xiajiao.Text = "yes" Then ComboBox_bw_xiajiao.BackColor = Color.Red Else ComboBox_bw_xiajiao.BackColor = Color.White
            If ComboBox_bw_zhongjiao.Text = "yes" Then ComboBox_bw_zhongjiao.BackColor = Color.Red Else ComboBox_bw_zhongjiao.BackColor = Color.White
            If ComboBox_bw_shangjiao.Text = "yes" Then ComboBox_bw_shangjiao.BackColor = Color.Red Else ComboBox_bw_shangjiao.BackColor = Color.White
            If ComboBox_bw_chongreng.Text = "yes" Then ComboBox_bw_chongreng.BackColor = Color.Red Else ComboBox_bw_chongreng.BackColor = Color.White
            If ComboBox_bw_nvzhibao.Text = "yes" Then ComboBox_bw_nvzhibao.BackColor = Color.Red Else ComboBox_bw_nvzhibao.BackColor = Color.White
            If ComboBox_bw_pangguang.Text = "yes" Then ComboBox_bw_pangguang.BackColor = Color.Red Else ComboBox_bw_pangguang.BackColor = Color.White
            If ComboBox_bw_sheng.Text = "yes" Then ComboBox_bw_sheng.BackColor = Color.Red Else ComboBox_bw_sheng.BackColor = Color.White
            If ComboBox_bw_dachang.Text = "yes" Then ComboBox_bw_dachang.BackColor = Color.Red Else ComboBox_bw_dachang.BackColor = Color.White
            If ComboBox_bw_fei.Text = "yes" Then ComboBox_bw_fei.BackColor = Color.Red Else ComboBox_bw_fei.BackColor = Color.White
            If ComboBox_bw_wei.Text = "yes" Then ComboBox_bw_wei.BackColor = Color.Red Else ComboBox_bw_wei.BackColor = Color.White
            If ComboBox_bw_pi.Text = "yes" Then ComboBox_bw_pi.BackColor = Color.Red Else ComboBox_bw_pi.BackColor = Color.White
            If ComboBox_bw_dan.Text = "yes" Then ComboBox_bw_dan.BackColor = Color.Red Else ComboBox_bw_dan.BackColor = Color.White
            If ComboBox_bw_sanjiao.Text = "yes" Then ComboBox_bw_sanjiao.BackColor = Color.Red Else ComboBox_bw_sanjiao.BackColor = Color.White
            If ComboBox_bw_gan.Text = "yes" Then ComboBox_bw_gan.BackColor = Color.Red Else ComboBox_bw_gan.BackColor = Color.White
            If ComboBox_bw_xiaochong.Text = "yes" Then ComboBox_bw_xiaochong.BackColor = Color.Red Else ComboBox_bw_xiaochong.BackColor = Color.White
            If ComboBox_bw_xing.Text = "yes" Then ComboBox_bw_xing.BackColor = Color.Red Else ComboBox_bw_xing.BackColor = Color.White

            ' ComboBox_jk gets the same red and white rule, so all 46 filled boxes receive a
            ' colour.
            If ComboBox_jk.Text = "yes" Then ComboBox_jk.BackColor = Color.Red Else ComboBox_jk.BackColor = Color.White
        End If
    End Sub

End Class
