' Loads one herb record into the editing form when a herb name is chosen, and lets the user pick
' one of its linked names from a list. The selection handler runs three queries in a fixed order
' against the database named by strCon_sjk. The first reads the zhongyao row for the name (its
' text fields and id). The second reads the zz names that share that id. The third reads the same
' zhongyao row again for its flag columns. The id from the first query is kept in Label1 and read
' back as the parameter of the second, so the first query must finish before the second starts.
' Flag columns become "yes"/"no" combo texts, which then decide each combo's red or white color;
' picking an entry in ListBox1 copies it into TextBox1.
Imports System.Data.OleDb

Partial Public Class HerbEditorForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The whole lookup is keyed on the combo's current Text. Each query opens its own
    ''' OleDbConnection from strCon_sjk and releases it before the next one opens, so no connection
    ''' stays open across queries.
    ''' </summary>
    Private Sub ComboBox_zhongyaomc_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox_zhongyaomc.SelectedIndexChanged
        ' An empty name skips everything, including enabling the two buttons at the end. The form
        ' then keeps the previous herb's contents and button states.
        If ComboBox_zhongyaomc.Text <> "" Then

            ' The loop below overwrites the controls on every row. When several rows share the
            ' name, the last row read stays on screen, and ordering by id ascending makes that the
            ' highest id: rows with id 3 and 7 leave Label1 showing 7.
            Dim sqliszhsj As String = "select id,zy_zhengxing,binji,zhifa,禁忌,sm  from zhongyao where  zhongyao_zzmc=? order by id asc"

            Dim cnis2 As New OleDbConnection(strCon_sjk)
            Dim comiszh2 As New OleDbCommand
            cnis2.Open()
            comiszh2.CommandText = sqliszhsj
            ' The typed name goes through wrapper.EncryptData before the comparison, so
            ' zhongyao_zzmc holds names in that encrypted form and plain text would match nothing.
            ' OleDb binds "?" placeholders by position, so this single parameter fills the single
            ' placeholder.
            comiszh2.Parameters.AddWithValue("?", wrapper.EncryptData(ComboBox_zhongyaomc.Text))

            comiszh2.Connection = cnis2

            Dim drcom As OleDbDataReader
            drcom = comiszh2.ExecuteReader
            ' The Finally block closes the reader and the connection even if a field assignment
            ' inside the loop throws partway through a row.
            Try
            If drcom.HasRows Then
                While drcom.Read
                    ' Label1 is more than a display: its text becomes the id parameter of the zz
                    ' query below. If no row matches, Label1 keeps the id of the previously loaded
                    ' herb, and the zz list is built from that id.
                    Label1.Text = drcom.Item("id")
                    ComboBox_zhongyaaoxw.Text = drcom.Item("zy_zhengxing")
                    ComboBox_zhongyaoguijing.Text = drcom.Item("binji")
                    ComboBox_zhongyaozfa.Text = drcom.Item("zhifa")
                    ' Item returns Object. Putting it into a Text property relies on VB's implicit
                    ' conversion of the column value to a string.
                    RichTextBox1.Text = drcom.Item("sm")
                    ContraindicationBox.Text = drcom.Item("禁忌")

                End While

            End If
            Finally
            ' The reader is closed before its connection, and the command is disposed last because
            ' nothing uses it afterwards.
            drcom.Close()
            cnis2.Close()
            cnis2.Dispose()
            comiszh2.Dispose()
            End Try

            Dim strSQL_zhongyao_zz As String
            Dim cniszz As New OleDbConnection(strCon_sjk)
            Dim comiszz As New OleDbCommand
            ' The list is emptied before querying, so the previous herb's names never mix with the
            ' new ones. This holds even when the new id has no zz rows, which leaves the list
            ' empty.
            ListBox1.Items.Clear()
            cniszz.Open()
            ' zz rows are tied to the herb only through the id value, which is passed as the text
            ' read from Label1.
            comiszz.CommandText = " select zzmc  from zz where  id=?"
            comiszz.Parameters.AddWithValue("?", Label1.Text)
            strSQL_zhongyao_zz = ""

            comiszz.Connection = cniszz

            Dim drcomiszz As OleDbDataReader
            drcomiszz = comiszz.ExecuteReader
            ' No HasRows check is needed here, because Read simply returns False at once when
            ' there are no rows.
            While drcomiszz.Read
                ' zzmc is stored encrypted, the reverse of the lookup above, so each name is
                ' decrypted before it is listed. Duplicate zz rows show up as duplicate entries,
                ' and strSQL_zhongyao_zz only holds the name currently being added.
                strSQL_zhongyao_zz = wrapper.DecryptData(drcomiszz.Item("zzmc"))
                ListBox1.Items.Add(strSQL_zhongyao_zz)

            End While
            drcomiszz.Close()
            comiszz = Nothing
            cniszz.Close()
            cniszz.Dispose()
            ' Label4 shows how many names were listed, for example 0 when the id has no zz rows.
            Label4.Text = ListBox1.Items.Count
            ' This is a second pass over the same zhongyao rows, now taking every column for the
            ' flag fields. It has no ORDER BY, so with several matching rows the flags come from
            ' whichever row the provider returns last. That row need not be the one whose text
            ' fields were shown.
            Dim sqliszh33sj As String = " select * from zhongyao  where  zhongyao_zzmc=?"
            Dim cnis33 As New OleDbConnection(strCon_sjk)
            Dim comiszh33 As New OleDbCommand
            cnis33.Open()
            comiszh33.CommandText = sqliszh33sj
            ' The filter must be encrypted the same way as in the first query, or the flags and
            ' the text fields would come from different lookups.
            comiszh33.Parameters.AddWithValue("?", wrapper.EncryptData(ComboBox_zhongyaomc.Text))

            comiszh33.Connection = cnis33

            Dim drcom33 As OleDbDataReader
            drcom33 = comiszh33.ExecuteReader

            ' Every flag column is mapped the same way: a value equal to the marker "cccccccccc"
            ' sets its combo to "yes", and anything else sets "no". If this query returns no rows,
            ' the combos keep their previous texts.
            While drcom33.Read

                ' The comparison is against the whole marker string, so a stored value with extra
                ' characters, such as a trailing space, reads as "no".
                If drcom33.Item("bw_biaoz") = "cccccccccc" Then
                    ComboBox_biaozheng.Text = "yes"
                Else
                    ComboBox_biaozheng.Text = "no"
                End If
                If drcom33.Item("bw_luiz") = "cccccccccc" Then
                    ComboBox_lizheng.Text = "yes"
                Else
                    ComboBox_lizheng.Text = "no"
                End If
                If drcom33.Item("bw_bbbl") = "cccccccccc" Then
                    ComboBox_banbiaobanlizheng.Text = "yes"
                Else
                    ComboBox_banbiaobanlizheng.Text = "no"
                End If
                If drcom33.Item("bx_han") = "cccccccccc" Then
                    ComboBox_bx_han.Text = "yes"
                Else
                    ComboBox_bx_han.Text = "no"
                End If
                If drcom33.Item("bx_re") = "cccccccccc" Then
                    ComboBox_bx_re.Text = "yes"
                Else
                    ComboBox_bx_re.Text = "no"
                End If
                If drcom33.Item("bx_hanrejaza") = "cccccccccc" Then
                    ComboBox_bx_hrjz.Text = "yes"
                Else
                    ComboBox_bx_hrjz.Text = "no"
                End If
                If drcom33.Item("bx_xui") = "cccccccccc" Then
                    ' Column and control spellings differ in several pairs, for example bx_xui
                    ' feeds ComboBox_bx_xu. When adding or renaming a flag, follow the pairs as
                    ' written here, not by name.
                    ComboBox_bx_xu.Text = "yes"
                Else
                    ComboBox_bx_xu.Text = "no"
                End If
                If drcom33.Item("bx_shi") = "cccccccccc" Then
                    ComboBox_bx_shi.Text = "yes"
                Else
                    ComboBox_bx_shi.Text = "no"
                End If
                If drcom33.Item("bx_xuishijza") = "cccccccccc" Then
                    ComboBox_bx_xsjz.Text = "yes"
                Else
                    ComboBox_bx_xsjz.Text = "no"
                End If
                If drcom33.Item("by_fong") = "cccccccccc" Then
                    ComboBox_by_fong.Text = "yes"
                Else
                    ComboBox_by_fong.Text = "no"
                End If
                If drcom33.Item("by_han") = "cccccccccc" Then
                    ComboBox_by_han.Text = "yes"
                Else
                    ComboBox_by_han.Text = "no"
                End If
                ' Further mismatched pairs: by_shu feeds ComboBox_by_su, by_zhao feeds
                ' ComboBox_by_zao, and below by_xieyui, by_sizhi and by_suiyin feed
                ' ComboBox_by_xueyu, ComboBox_by_shizi and ComboBox_by_shuiyun.
                If drcom33.Item("by_shu") = "cccccccccc" Then
                    ComboBox_by_su.Text = "yes"
                Else
                    ComboBox_by_su.Text = "no"
                End If
                If drcom33.Item("by_si") = "cccccccccc" Then
                    ComboBox_by_si.Text = "yes"
                Else
                    ComboBox_by_si.Text = "no"
                End If
                If drcom33.Item("by_zhao") = "cccccccccc" Then
                    ComboBox_by_zao.Text = "yes"
                Else
                    ComboBox_by_zao.Text = "no"
                End If
                If drcom33.Item("by_re") = "cccccccccc" Then
                    ComboBox_by_re.Text = "yes"
                Else
                    ComboBox_by_re.Text = "no"
                End If
                If drcom33.Item("by_huo") = "cccccccccc" Then
                    ComboBox_by_huo.Text = "yes"
                Else
                    ComboBox_by_huo.Text = "no"
                End If
                If drcom33.Item("by_du") = "cccccccccc" Then
                    ComboBox_by_du.Text = "yes"
                Else
                    ComboBox_by_du.Text = "no"
                End If
                If drcom33.Item("by_tang") = "cccccccccc" Then
                    ComboBox_by_tang.Text = "yes"
                Else
                    ComboBox_by_tang.Text = "no"
                End If
                If drcom33.Item("by_xieyui") = "cccccccccc" Then
                    ComboBox_by_xueyu.Text = "yes"
                Else
                    ComboBox_by_xueyu.Text = "no"
                End If
                If drcom33.Item("by_qizi") = "cccccccccc" Then
                    ComboBox_by_qizi.Text = "yes"
                Else
                    ComboBox_by_qizi.Text = "no"
                End If
                If drcom33.Item("by_sizhi") = "cccccccccc" Then
                    ComboBox_by_shizi.Text = "yes"
                Else
                    ComboBox_by_shizi.Text = "no"
                End If
                If drcom33.Item("by_suiyin") = "cccccccccc" Then
                    ComboBox_by_shuiyun.Text = "yes"
                Else
                    ComboBox_by_shuiyun.Text = "no"
                End If
                If drcom33.Item("by_cong") = "cccccccccc" Then
                    ComboBox_by_cong.Text = "yes"
                Else
                    ComboBox_by_cong.Text = "no"
                End If
                ''虚证
                If drcom33.Item("xui_qui") = "cccccccccc" Then
                    ComboBox_xu_qixu.Text = "yes"
                Else
                    ComboBox_xu_qixu.Text = "no"
                End If
                If drcom33.Item("xui_xue") = "cccccccccc" Then
                    ' xui_xue feeds ComboBox_xu_xiexu; the other xui_ columns map to ComboBox_xu_
                    ' controls.
                    ComboBox_xu_xiexu.Text = "yes"
                Else
                    ComboBox_xu_xiexu.Text = "no"
                End If
                If drcom33.Item("xui_ying") = "cccccccccc" Then
                    ComboBox_xu_yingxu.Text = "yes"
                Else
                    ComboBox_xu_yingxu.Text = "no"
                End If
                If drcom33.Item("xui_yang") = "cccccccccc" Then
                    ComboBox_xu_yangxu.Text = "yes"
                Else
                    ComboBox_xu_yangxu.Text = "no"
                End If
                If drcom33.Item("xui_jing") = "cccccccccc" Then
                    ComboBox_xu_jingxu.Text = "yes"
                Else
                    ComboBox_xu_jingxu.Text = "no"
                End If
                If drcom33.Item("xui_jn") = "cccccccccc" Then
                    ComboBox_xu_jnxu.Text = "yes"
                Else
                    ComboBox_xu_jnxu.Text = "no"
                End If
                ' The bw_ group resumes here with the same rule, even though its first three flags
                ' were read at the top of the loop. bw_xiaocang feeds ComboBox_bw_xiaochong, and
                ' bw_dang feeds ComboBox_bw_dan.
                If drcom33.Item("bw_xing") = "cccccccccc" Then
                    ComboBox_bw_xing.Text = "yes"
                Else
                    ComboBox_bw_xing.Text = "no"
                End If
                If drcom33.Item("bw_gan") = "cccccccccc" Then
                    ComboBox_bw_gan.Text = "yes"
                Else
                    ComboBox_bw_gan.Text = "no"
                End If
                If drcom33.Item("bw_pi") = "cccccccccc" Then
                    ComboBox_bw_pi.Text = "yes"
                Else
                    ComboBox_bw_pi.Text = "no"
                End If
                If drcom33.Item("bw_fei") = "cccccccccc" Then
                    ComboBox_bw_fei.Text = "yes"
                Else
                    ComboBox_bw_fei.Text = "no"
                End If
                If drcom33.Item("bw_sheng") = "cccccccccc" Then
                    ComboBox_bw_sheng.Text = "yes"
                Else
                    ComboBox_bw_sheng.Text = "no"
                End If
                If drcom33.Item("bw_xiaocang") = "cccccccccc" Then
                    ComboBox_bw_xiaochong.Text = "yes"
                Else
                    ComboBox_bw_xiaochong.Text = "no"
                End If
                If drcom33.Item("bw_dang") = "cccccccccc" Then
                    ComboBox_bw_dan.Text = "yes"
                Else
                    ComboBox_bw_dan.Text = "no"
                End If
                If drcom33.Item("bw_wei") = "cccccccccc" Then
                    ComboBox_bw_wei.Text = "yes"
                Else
                    ComboBox_bw_wei.Text = "no"
                End If
                If drcom33.Item("bw_dacang") = "cccccccccc" Then
                    ComboBox_bw_dachang.Text = "yes"
                Else
                    ComboBox_bw_dachang.Text = "no"
                End If
                If drcom33.Item("bw_pangguang") = "cccccccccc" Then
                    ComboBox_bw_pangguang.Text = "yes"
                Else
                    ComboBox_bw_pangguang.Text = "no"
                End If

                If drcom33.Item("bw_nvzibao") = "cccccccccc" Then
                    ComboBox_bw_nvzhibao.Text = "yes"
                Else
                    ComboBox_bw_nvzhibao.Text = "no"
                End If

                If drcom33.Item("bw_sangj") = "cccccccccc" Then
                    ComboBox_bw_shangjiao.Text = "yes"
                Else
                    ComboBox_bw_shangjiao.Text = "no"
                End If
                If drcom33.Item("bw_zhongj") = "cccccccccc" Then
                    ComboBox_bw_zhongjiao.Text = "yes"
                Else
                    ComboBox_bw_zhongjiao.Text = "no"
                End If
                If drcom33.Item("bw_xiaj") = "cccccccccc" Then
                    ComboBox_bw_xiajiao.Text = "yes"
                Else
                    ComboBox_bw_xiajiao.Text = "no"
                End If
                If drcom33.Item("bw_sanj") = "cccccccccc" Then
                    ComboBox_bw_sanjiao.Text = "yes"
                Else
                    ComboBox_bw_sanjiao.Text = "no"
                End If
                If drcom33.Item("bw_chongren") = "cccccccccc" Then
                    ' bw_chongren feeds ComboBox_bw_chongreng, and the three bw_ columns ending in
                    ' j above feed the ComboBox_bw_ controls ending in jiao.
                    ComboBox_bw_chongreng.Text = "yes"
                Else
                    ComboBox_bw_chongreng.Text = "no"
                End If

                ' zf_zj is the only flag outside the bw_, bx_, by_ and xui_ groups, and it feeds
                ' ComboBox_jk.
                If drcom33.Item("zf_zj") = "cccccccccc" Then
                    ComboBox_jk.Text = "yes"
                Else
                    ComboBox_jk.Text = "no"
                End If

            End While
            ' The reader is closed before the connection is released, and nothing after this point
            ' reads from the database.
            drcom33.Close()
            cnis33.Dispose()
            cnis33.Close()

            ' Coloring runs after the loop and reads the combo texts back, so it depends on the
            ' loop writing exactly "yes". Each combo filled above is colored here, though in a
            ' different order: Red for "yes" and White for anything else.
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

            If ComboBox_bx_xu.Text = "yes" Then
                ComboBox_bx_xu.BackColor = Color.Red
            Else
                ComboBox_bx_xu.BackColor = Color.White
            End If

            If ComboBox_bx_han.Text = "yes" Then
                ComboBox_bx_han.BackColor = Color.Red
            Else
                ComboBox_bx_han.BackColor = Color.White
            End If

            If ComboBox_bx_re.Text = "yes" Then
                ComboBox_bx_re.BackColor = Color.Red
            Else

                ComboBox_bx_re.BackColor = Color.White
            End If

            If ComboBox_bx_xsjz.Text = "yes" Then
                ComboBox_bx_xsjz.BackColor = Color.Red
            Else
                ComboBox_bx_xsjz.BackColor = Color.White
            End If

            If ComboBox_bx_shi.Text = "yes" Then
                ComboBox_bx_shi.BackColor = Color.Red
            Else
                ComboBox_bx_shi.BackColor = Color.White
            End If

            If ComboBox_xu_jnxu.Text = "yes" Then
                ComboBox_xu_jnxu.BackColor = Color.Red
            Else
                ComboBox_xu_jnxu.BackColor = Color.White
            End If

            If ComboBox_xu_jingxu.Text = "yes" Then
                ComboBox_xu_jingxu.BackColor = Color.Red
            Else
                ComboBox_xu_jingxu.BackColor = Color.White
            End If

            If ComboBox_xu_yangxu.Text = "yes" Then
                ComboBox_xu_yangxu.BackColor = Color.Red
            Else
                ComboBox_xu_yangxu.BackColor = Color.White
            End If

            If ComboBox_xu_yingxu.Text = "yes" Then
                ComboBox_xu_yingxu.BackColor = Color.Red
            Else
                ComboBox_xu_yingxu.BackColor = Color.White
            End If

            If ComboBox_xu_xiexu.Text = "yes" Then
                ComboBox_xu_xiexu.BackColor = Color.Red
            Else
                ComboBox_xu_xiexu.BackColor = Color.White
            End If
            If ComboBox_xu_qixu.Text = "yes" Then
                ComboBox_xu_qixu.BackColor = Color.Red
            Else
                ComboBox_xu_qixu.BackColor = Color.White
            End If

            ' The by_ combos follow the same rule; their order here differs from the loop, so keep
            ' each mapping and its color block in step by name.
            If ComboBox_by_du.Text = "yes" Then
                ComboBox_by_du.BackColor = Color.Red
            Else
                ComboBox_by_du.BackColor = Color.White
            End If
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
            If ComboBox_by_xueyu.Text = "yes" Then
                ComboBox_by_xueyu.BackColor = Color.Red
            Else
                ComboBox_by_xueyu.BackColor = Color.White
            End If
            If ComboBox_by_tang.Text = "yes" Then
                ComboBox_by_tang.BackColor = Color.Red
            Else
                ComboBox_by_tang.BackColor = Color.White
            End If

            If ComboBox_by_re.Text = "yes" Then
                ComboBox_by_re.BackColor = Color.Red
            Else
                ComboBox_by_re.BackColor = Color.White
            End If

            If ComboBox_by_zao.Text = "yes" Then
                ComboBox_by_zao.BackColor = Color.Red
            Else
                ComboBox_by_zao.BackColor = Color.White
            End If
            If ComboBox_by_si.Text = "yes" Then
                ComboBox_by_si.BackColor = Color.Red
            Else
                ComboBox_by_si.BackColor = Color.White
            End If

            If ComboBox_by_su.Text = "yes" Then
                ComboBox_by_su.BackColor = Color.Red
            Else
                ComboBox_by_su.BackColor = Color.White
            End If

            If ComboBox_by_han.Text = "yes" Then
                ComboBox_by_han.BackColor = Color.Red
            Else
                ComboBox_by_han.BackColor = Color.White
            End If

            If ComboBox_by_fong.Text = "yes" Then
                ComboBox_by_fong.BackColor = Color.Red
            Else
                ComboBox_by_fong.BackColor = Color.White
            End If
            If ComboBox_by_cong.Text = "yes" Then
                ComboBox_by_cong.BackColor = Color.Red
            Else
                ComboBox_by_cong.BackColor = Color.White
            End If

            ' When the flag query found no row, these colors follow whatever texts the combos kept
            ' from the previous herb.
            If ComboBox_bw_xiajiao.Text = "yes" Then
                ComboBox_bw_xiajiao.BackColor = Color.Red
            Else
                ComboBox_bw_xiajiao.BackColor = Color.White
            End If
            If ComboBox_bw_zhongjiao.Text = "yes" Then
                ComboBox_bw_zhongjiao.BackColor = Color.Red
            Else
                ComboBox_bw_zhongjiao.BackColor = Color.White
            End If
            If ComboBox_bw_shangjiao.Text = "yes" Then
                ComboBox_bw_shangjiao.BackColor = Color.Red
            Else
                ComboBox_bw_shangjiao.BackColor = Color.White
            End If
            If ComboBox_bw_chongreng.Text = "yes" Then
                ComboBox_bw_chongreng.BackColor = Color.Red
            Else
                ComboBox_bw_chongreng.BackColor = Color.White
            End If
            If ComboBox_bw_nvzhibao.Text = "yes" Then
                ComboBox_bw_nvzhibao.BackColor = Color.Red
            Else
                ComboBox_bw_nvzhibao.BackColor = Color.White
            End If

            If ComboBox_bw_pangguang.Text = "yes" Then
                ComboBox_bw_pangguang.BackColor = Color.Red
            Else
                ComboBox_bw_pangguang.BackColor = Color.White
            End If
            If ComboBox_bw_sheng.Text = "yes" Then
                ComboBox_bw_sheng.BackColor = Color.Red
            Else
                ComboBox_bw_sheng.BackColor = Color.White
            End If

            If ComboBox_bw_dachang.Text = "yes" Then
                ComboBox_bw_dachang.BackColor = Color.Red
            Else
                ComboBox_bw_dachang.BackColor = Color.White
            End If

            If ComboBox_bw_fei.Text = "yes" Then
                ComboBox_bw_fei.BackColor = Color.Red
            Else
                ComboBox_bw_fei.BackColor = Color.White
            End If

            If ComboBox_bw_wei.Text = "yes" Then
                ComboBox_bw_wei.BackColor = Color.Red
            Else
                ComboBox_bw_wei.BackColor = Color.White
            End If

            If ComboBox_bw_pi.Text = "yes" Then
                ComboBox_bw_pi.BackColor = Color.Red
            Else
                ComboBox_bw_pi.BackColor = Color.White
            End If

            If ComboBox_bw_dan.Text = "yes" Then
                ComboBox_bw_dan.BackColor = Color.Red
            Else
                ComboBox_bw_dan.BackColor = Color.White
            End If

            If ComboBox_bw_sanjiao.Text = "yes" Then
                ComboBox_bw_sanjiao.BackColor = Color.Red
            Else
                ComboBox_bw_sanjiao.BackColor = Color.White
            End If

            If ComboBox_bw_gan.Text = "yes" Then
                ComboBox_bw_gan.BackColor = Color.Red
            Else
                ComboBox_bw_gan.BackColor = Color.White
            End If

            If ComboBox_bw_xiaochong.Text = "yes" Then
                ComboBox_bw_xiaochong.BackColor = Color.Red
            Else
                ComboBox_bw_xiaochong.BackColor = Color.White
            End If

            If ComboBox_bw_xing.Text = "yes" Then
                ComboBox_bw_xing.BackColor = Color.Red
            Else
                ComboBox_bw_xing.BackColor = Color.White
            End If

            ' ComboBox_jk is colored last like the rest. A new flag needs both a mapping in the
            ' loop and a block like this one; otherwise its color will not follow its text.
            If ComboBox_jk.Text = "yes" Then
                ComboBox_jk.BackColor = Color.Red
            Else
                ComboBox_jk.BackColor = Color.White
            End If


            ' Both buttons are enabled after any non-empty name has been looked up, whether or not
            ' a row matched. Nothing in this handler disables them again.
            Button6.Enabled = True
            Button_xgzhongyao.Enabled = True
        End If

    End Sub

    ''' <summary>
    ''' Copies the text of the chosen linked name into TextBox1 each time the list selection
    ''' changes.
    ''' </summary>
    Private Sub ListBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListBox1.SelectedIndexChanged
        TextBox1.Text = ListBox1.Text
    End Sub

End Class
