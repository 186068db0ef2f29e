' Loads one selected record from the database into this form and shows it for viewing or editing.
' When a name is chosen in the combo box, the handler runs three queries in a fixed order against
' the connection string strCon_sjk. The first query fills the text fields and stores the record id
' in Label1. The second query reads that id back from Label1 to list related names in ListBox1.
' The third query turns each flag column into a "yes"/"no" combo box, and a final pass colours
' each of those combo boxes from its text. Picking a name in the list copies it into TextBox1.
Partial Public Class HerbManagementForm
    Inherits System.Windows.Forms.Form

#Region "选择不同中药"
    ''' <summary>
    ''' The form's state is built by three separate connections opened one after another, and their
    ''' order matters. Query one sets Label1.Text, which query two uses as its key. The flag combo
    ''' boxes must get their text before the colour pass reads it. If a query throws, the rest of
    ''' the handler is skipped and the exception leaves the handler, so the buttons at the end stay
    ''' as they were.
    ''' </summary>
    Private Sub ComboBox_zhongyaomc_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox_zhongyaomc.SelectedIndexChanged
        ' An empty selection skips the whole handler, so the fields, the list, the colours and the
        ' buttons all keep whatever the last selection left in them.
        If ComboBox_zhongyaomc.Text <> "" Then
            '*********************************************************************************************************
            Dim conn2 As New OleDb.OleDbConnection(strCon_sjk) ' 证候病机及治法
            Dim comm2 As New OleDb.OleDbCommand
            ' The Finally block closes and disposes this first connection and command even if
            ' opening, querying or reading throws, before the exception leaves the handler.
            Try
            conn2.Open()
            ' Rows are ordered by ascending zxsjid and the loop below overwrites the same controls
            ' on every row, so when several rows match, the row with the highest zxsjid is what
            ' stays on screen.
            comm2.CommandText = "select zxsjid,zy_zhengxing,binji,zhifa,禁忌,sm  from zfbz where  zy_zhengxing=? order by zxsjid asc"
            ' OleDb binds "?" placeholders by position, not by name, so the order of AddWithValue
            ' calls must match the order of "?" in the SQL text.
            comm2.Parameters.AddWithValue("?", ComboBox_zhongyaomc.Text)
            comm2.Connection = conn2
            Dim myRead2 As OleDb.OleDbDataReader = comm2.ExecuteReader
            ' When no row matches, none of these controls is touched, so Label1 and the text
            ' fields keep the values from the previous selection.
            If myRead2.HasRows Then
                While myRead2.Read
                    ' Label1.Text holds the state passed between queries: the zxsjid written here
                    ' becomes the id parameter of the zz query below.
                    Label1.Text = myRead2("zxsjid")
                    ' Because the WHERE clause filters on zy_zhengxing, this normally writes back
                    ' the same name that was selected in ComboBox_zhongyaomc.
                    ComboBox_zhongyaaoxw.Text = myRead2("zy_zhengxing")
                    ComboBox_zhongyaoguijing.Text = myRead2("binji")
                    ComboBox_zhongyaozfa.Text = myRead2("zhifa")
                    RichTextBox1.Text = myRead2("sm")
                    MedicineTextBox.Text = myRead2("禁忌")
                End While
            End If
            myRead2.Close()
            Finally
            conn2.Close()
            conn2.Dispose()
            comm2.Dispose()
            End Try
            '*********************************************************************************************************
            Dim conn1 As New OleDb.OleDbConnection(strCon_sjk)
            Dim comm1 As New OleDb.OleDbCommand
            ' The list is cleared before reading, so choosing a name again replaces the related
            ' entries instead of adding them a second time.
            ListBox1.Items.Clear()
            conn1.Open()
            comm1.CommandText = " select zzmc  from zz where  id=?"
            ' The id comes from Label1.Text as left by the first query. If that query found no
            ' row, this looks up the id from the earlier selection, or whatever text Label1
            ' started with.
            comm1.Parameters.AddWithValue("?", Label1.Text)
            Dim 症候名称 As String = ""
            comm1.Connection = conn1
            Dim myRead1 As OleDb.OleDbDataReader = comm1.ExecuteReader
            While myRead1.Read
                症候名称 = wrapper.DecryptData(myRead1("zzmc"))
                ListBox1.Items.Add(症候名称)
            End While
            myRead1.Close()
            comm1 = Nothing
            conn1.Close()
            conn1.Dispose()
            ' The item count is turned into text for display. For example, three matching zz rows
            ' give three list items and Label4 shows "3".
            Label4.Text = ListBox1.Items.Count
            '*********************************************************************************************************
            Dim conn0 As New OleDb.OleDbConnection(strCon_sjk) ' 证机构
            Dim comm0 As New OleDb.OleDbCommand
            conn0.Open()
            ' This reads the same zfbz rows as the first query, but selects every column so that
            ' the flag columns used below are available.
            comm0.CommandText = " select * from zfbz  where  zy_zhengxing=?"
            comm0.Parameters.AddWithValue("?", ComboBox_zhongyaomc.Text)
            comm0.Connection = conn0
            Dim myRead0 As OleDb.OleDbDataReader = comm0.ExecuteReader
            ' Each flag column is compared with the exact literal "cccccccccc". A match sets the
            ' paired combo box to "yes", and any other value sets it to "no". As in the first
            ' loop, the last matching row decides, and when there are no rows the combo boxes keep
            ' their earlier text.
            While myRead0.Read
                ' This first group pairs three columns with three combo boxes: bw_biaoz with
                ' biaozheng, bw_luiz with lizheng, and bw_bbbl with banbiaobanlizheng.
                If myRead0("bw_biaoz") = ("cccccccccc") Then
                    ComboBox_biaozheng.Text = "yes"
                Else
                    ComboBox_biaozheng.Text = "no"
                End If
                If myRead0("bw_luiz") = ("cccccccccc") Then
                    ComboBox_lizheng.Text = "yes"
                Else
                    ComboBox_lizheng.Text = "no"
                End If
                If myRead0("bw_bbbl") = ("cccccccccc") Then
                    ComboBox_banbiaobanlizheng.Text = "yes"
                Else
                    ComboBox_banbiaobanlizheng.Text = "no"
                End If
                '********************************************病性
                If myRead0("bx_han") = ("cccccccccc") Then
                    ComboBox_bx_han.Text = "yes"
                Else
                    ComboBox_bx_han.Text = "no"
                End If
                If myRead0("bx_re") = ("cccccccccc") Then
                    ComboBox_bx_re.Text = "yes"
                Else
                    ComboBox_bx_re.Text = "no"
                End If
                If myRead0("bx_hanrejaza") = ("cccccccccc") Then
                    ComboBox_bx_hrjz.Text = "yes"
                Else
                    ComboBox_bx_hrjz.Text = "no"
                End If
                If myRead0("bx_xui") = ("cccccccccc") Then
                    ComboBox_bx_xu.Text = "yes"
                Else
                    ComboBox_bx_xu.Text = "no"
                End If
                If myRead0("bx_shi") = ("cccccccccc") Then
                    ComboBox_bx_shi.Text = "yes"
                Else
                    ComboBox_bx_shi.Text = "no"
                End If
                If myRead0("bx_xuishijza") = ("cccccccccc") Then
                    ComboBox_bx_xsjz.Text = "yes"
                Else
                    ComboBox_bx_xsjz.Text = "no"
                End If
                '*********************************************************************************************************
                If myRead0("by_fong") = ("cccccccccc") Then
                    ComboBox_by_fong.Text = "yes"
                Else
                    ComboBox_by_fong.Text = "no"
                End If
                If myRead0("by_han") = ("cccccccccc") Then
                    ComboBox_by_han.Text = "yes"
                Else
                    ComboBox_by_han.Text = "no"
                End If
                If myRead0("by_shu") = ("cccccccccc") Then
                    ComboBox_by_su.Text = "yes"
                Else
                    ComboBox_by_su.Text = "no"
                End If
                If myRead0("by_si") = ("cccccccccc") Then
                    ComboBox_by_si.Text = "yes"
                Else
                    ComboBox_by_si.Text = "no"
                End If
                If myRead0("by_zhao") = ("cccccccccc") Then
                    ComboBox_by_zao.Text = "yes"
                Else
                    ComboBox_by_zao.Text = "no"
                End If
                If myRead0("by_re") = ("cccccccccc") Then
                    ComboBox_by_re.Text = "yes"
                Else
                    ComboBox_by_re.Text = "no"
                End If
                If myRead0("by_huo") = ("cccccccccc") Then
                    ComboBox_by_huo.Text = "yes"
                Else
                    ComboBox_by_huo.Text = "no"
                End If
                If myRead0("by_du") = ("cccccccccc") Then
                    ComboBox_by_du.Text = "yes"
                Else
                    ComboBox_by_du.Text = "no"
                End If
                If myRead0("by_tang") = ("cccccccccc") Then
                    ComboBox_by_tang.Text = "yes"
                Else
                    ComboBox_by_tang.Text = "no"
                End If
                If myRead0("by_xieyui") = ("cccccccccc") Then
                    ComboBox_by_xueyu.Text = "yes"
                Else
                    ComboBox_by_xueyu.Text = "no"
                End If
                If myRead0("by_qizi") = ("cccccccccc") Then
                    ComboBox_by_qizi.Text = "yes"
                Else
                    ComboBox_by_qizi.Text = "no"
                End If
                If myRead0("by_sizhi") = ("cccccccccc") Then
                    ComboBox_by_shizi.Text = "yes"
                Else
                    ComboBox_by_shizi.Text = "no"
                End If
                If myRead0("by_suiyin") = ("cccccccccc") Then
                    ComboBox_by_shuiyun.Text = "yes"
                Else
                    ComboBox_by_shuiyun.Text = "no"
                End If
                If myRead0("by_cong") = ("cccccccccc") Then
                    ComboBox_by_cong.Text = "yes"
                Else
                    ComboBox_by_cong.Text = "no"
                End If
                '*********************************************************************************************************
                If myRead0("xui_qui") = ("cccccccccc") Then
                    ComboBox_xu_qixu.Text = "yes"
                Else
                    ComboBox_xu_qixu.Text = "no"
                End If
                If myRead0("xui_xue") = ("cccccccccc") Then
                    ComboBox_xu_xiexu.Text = "yes"
                Else
                    ComboBox_xu_xiexu.Text = "no"
                End If
                If myRead0("xui_ying") = ("cccccccccc") Then
                    ComboBox_xu_yingxu.Text = "yes"
                Else
                    ComboBox_xu_yingxu.Text = "no"
                End If
                If myRead0("xui_yang") = ("cccccccccc") Then
                    ComboBox_xu_yangxu.Text = "yes"
                Else
                    ComboBox_xu_yangxu.Text = "no"
                End If
                If myRead0("xui_jing") = ("cccccccccc") Then
                    ComboBox_xu_jingxu.Text = "yes"
                Else
                    ComboBox_xu_jingxu.Text = "no"
                End If
                If myRead0("xui_jn") = ("cccccccccc") Then
                    ComboBox_xu_jnxu.Text = "yes"
                Else
                    ComboBox_xu_jnxu.Text = "no"
                End If


                '*********************************************************************************************************
                If myRead0("bw_xing") = ("cccccccccc") Then
                    ComboBox_bw_xing.Text = "yes"
                Else
                    ComboBox_bw_xing.Text = "no"
                End If
                If myRead0("bw_gan") = ("cccccccccc") Then
                    ComboBox_bw_gan.Text = "yes"
                Else
                    ComboBox_bw_gan.Text = "no"
                End If
                If myRead0("bw_pi") = ("cccccccccc") Then
                    ComboBox_bw_pi.Text = "yes"
                Else
                    ComboBox_bw_pi.Text = "no"
                End If
                If myRead0("bw_fei") = ("cccccccccc") Then
                    ComboBox_bw_fei.Text = "yes"
                Else
                    ComboBox_bw_fei.Text = "no"
                End If
                If myRead0("bw_sheng") = ("cccccccccc") Then
                    ComboBox_bw_sheng.Text = "yes"
                Else
                    ComboBox_bw_sheng.Text = "no"
                End If
                If myRead0("bw_xiaocang") = ("cccccccccc") Then
                    ComboBox_bw_xiaochong.Text = "yes"
                Else
                    ComboBox_bw_xiaochong.Text = "no"
                End If
                If myRead0("bw_dang") = ("cccccccccc") Then
                    ComboBox_bw_dan.Text = "yes"
                Else
                    ComboBox_bw_dan.Text = "no"
                End If
                If myRead0("bw_wei") = ("cccccccccc") Then
                    ComboBox_bw_wei.Text = "yes"
                Else
                    ComboBox_bw_wei.Text = "no"
                End If
                If myRead0("bw_dacang") = ("cccccccccc") Then
                    ComboBox_bw_dachang.Text = "yes"
                Else
                    ComboBox_bw_dachang.Text = "no"
                End If
                If myRead0("bw_pangguang") = ("cccccccccc") Then
                    ComboBox_bw_pangguang.Text = "yes"
                Else
                    ComboBox_bw_pangguang.Text = "no"
                End If
                If myRead0("bw_nvzibao") = ("cccccccccc") Then
                    ComboBox_bw_nvzhibao.Text = "yes"
                Else
                    ComboBox_bw_nvzhibao.Text = "no"
                End If
                If myRead0("bw_sangj") = ("cccccccccc") Then
                    ComboBox_bw_shangjiao.Text = "yes"
                Else
                    ComboBox_bw_shangjiao.Text = "no"
                End If
                If myRead0("bw_zhongj") = ("cccccccccc") Then
                    ComboBox_bw_zhongjiao.Text = "yes"
                Else
                    ComboBox_bw_zhongjiao.Text = "no"
                End If
                If myRead0("bw_xiaj") = ("cccccccccc") Then
                    ComboBox_bw_xiajiao.Text = "yes"
                Else
                    ComboBox_bw_xiajiao.Text = "no"
                End If
                If myRead0("bw_sanj") = ("cccccccccc") Then
                    ComboBox_bw_sanjiao.Text = "yes"
                Else
                    ComboBox_bw_sanjiao.Text = "no"
                End If
                If myRead0("bw_chongren") = ("cccccccccc") Then
                    ComboBox_bw_chongreng.Text = "yes"
                Else
                    ComboBox_bw_chongreng.Text = "no"
                End If
                ' zf_zj is the one flag that does not follow the bw_/bx_/by_/xui_ naming. It
                ' drives ComboBox_jk, which the colour pass below also covers.
                If myRead0("zf_zj") = ("cccccccccc") Then
                    ComboBox_jk.Text = "yes"
                Else
                    ComboBox_jk.Text = "no"
                End If
            End While
            ' The reader is closed before the connection is released, because an open OleDb data
            ' reader keeps its connection busy.
            myRead0.Close()
            conn0.Dispose()
            conn0.Close()
            ' The colour pass reads each combo box's current Text, not the reader. A box reading
            ' "yes" turns red and any other text turns it white. This also recolours boxes that
            ' kept their text because the query returned no row. Every combo box set in the loop
            ' above has its own line in this pass.
            If ComboBox_biaozheng.Text = "yes" Then
                ComboBox_biaozheng.BackColor = Color.Red
            Else
                ComboBox_biaozheng.BackColor = Color.White
            End If

            If ComboBox_lizheng.Text = "yes" Then
                ComboBox_lizheng.BackColor = Color.Red
            Else
                ComboBox_lizheng.BackColor = Color.White
            End If

            If ComboBox_banbiaobanlizheng.Text = "yes" Then
                ComboBox_banbiaobanlizheng.BackColor = Color.Red
            Else
                ComboBox_banbiaobanlizheng.BackColor = Color.White
            End If

            If ComboBox_bx_hrjz.Text = "yes" Then
                ComboBox_bx_hrjz.BackColor = Color.Red
            Else
                ComboBox_bx_hrjz.BackColor = Color.White
            End If

            ' The single-line If...Then...Else form used from here on follows the same rule as the
            ' block form above. Only the layout is different.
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
            If ComboBox_by_du.Text = "yes" Then ComboBox_by_du.BackColor = Color.Red Else ComboBox_by_du.BackColor = Color.White
            If ComboBox_by_huo.Text = "yes" Then
                ComboBox_by_huo.BackColor = Color.Red
            Else
                ComboBox_by_huo.BackColor = Color.White
            End If

            If ComboBox_by_shizi.Text = "yes" Then
                ComboBox_by_shizi.BackColor = Color.Red
            Else
                ComboBox_by_shizi.BackColor = Color.White
            End If

            If ComboBox_by_qizi.Text = "yes" Then
                ComboBox_by_qizi.BackColor = Color.Red
            Else
                ComboBox_by_qizi.BackColor = Color.White
            End If

            If ComboBox_by_shuiyun.Text = "yes" Then
                ComboBox_by_shuiyun.BackColor = Color.Red
            Else
                ComboBox_by_shuiyun.BackColor = Color.White
            End If
            ' These lines cover the rest of the by_ boxes. Together with the block-form lines for
            ' huo, shizi, qizi and shuiyun above and by_du, each of the fourteen by_ controls is
            ' coloured exactly once.
            If ComboBox_by_xueyu.Text = "yes" Then ComboBox_by_xueyu.BackColor = Color.Red Else ComboBox_by_xueyu.BackColor = Color.White
            If ComboBox_by_tang.Text = "yes" Then ComboBox_by_tang.BackColor = Color.Red Else ComboBox_by_tang.BackColor = Color.White
            If ComboBox_by_re.Text = "yes" Then ComboBox_by_re.BackColor = Color.Red Else ComboBox_by_re.BackColor = Color.White
            If ComboBox_by_zao.Text = "yes" Then ComboBox_by_zao.BackColor = Color.Red Else ComboBox_by_zao.BackColor = Color.White
            If ComboBox_by_si.Text = "yes" Then ComboBox_by_si.BackColor = Color.Red Else ComboBox_by_si.BackColor = Color.White
            If ComboBox_by_su.Text = "yes" Then ComboBox_by_su.BackColor = Color.Red Else ComboBox_by_su.BackColor = Color.White
            If ComboBox_by_han.Text = "yes" Then ComboBox_by_han.BackColor = Color.Red Else ComboBox_by_han.BackColor = Color.White
            If ComboBox_by_fong.Text = "yes" Then ComboBox_by_fong.BackColor = Color.Red Else ComboBox_by_fong.BackColor = Color.White
            If ComboBox_by_cong.Text = "yes" Then ComboBox_by_cong.BackColor = Color.Red Else ComboBox_by_cong.BackColor = Color.White
            ' The bw_ organ boxes are listed in a different order than they were filled, but each
            ' of the sixteen appears once. Colours depend only on each box's own text, so the
            ' order does not change the result.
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
            ' ComboBox_jk is coloured by the same "yes"/red rule, so every flag box on the form is
            ' covered.
            If ComboBox_jk.Text = "yes" Then ComboBox_jk.BackColor = Color.Red Else ComboBox_jk.BackColor = Color.White
            ' These two buttons are enabled only after all three queries and the colour pass
            ' finish without an exception, so they stay in their earlier state until a record has
            ' been fully loaded.
            Button6.Enabled = True
            Button_xgzhongyao.Enabled = True
        End If
    End Sub
#End Region
    ''' <summary>
    ''' This copies the text of the selected related entry (the value returned by
    ''' wrapper.DecryptData when the list was filled) into TextBox1, where it can be edited.
    ''' </summary>
    Private Sub ListBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListBox1.SelectedIndexChanged
        TextBox1.Text = ListBox1.Text
    End Sub
End Class
