' Event handlers of the herb editor form that read and write an OLE DB database through the shared
' connection string strCon_sjk. One handler fills two combo boxes with every herb name and the
' distinct names from table zz. Another writes the current herb's 46 yes/no flags and its text
' fields back to table zhongyao. Two more add or delete a zz row tied to the herb id held in
' Label1.Text. Name columns are written through wrapper.EncryptData and shown through
' wrapper.DecryptData, so every lookup or delete by name compares against the stored encrypted
' form.
Imports System.Data.OleDb

Partial Public Class HerbEditorForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Reloads both pick lists from the database. It opens one connection for the herb names and a
    ''' second for the zz names, then shows the herb count on the button itself.
    ''' </summary>
    Private Sub Button16_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button16.Click

        ' Clearing first keeps repeated clicks from appending a second copy of every name.
        ComboBox_zhongyaomc.Items.Clear()

        Dim conn_sjk As New OleDbConnection(strCon_sjk)
        Dim da_sjk As New OleDb.OleDbCommand
        conn_sjk.Open()
        ' Ordering by id makes the combo list follow insertion order by id rather than
        ' alphabetical order of the decrypted names.
        da_sjk.CommandText = "select id,zhongyao_zzmc  from zhongyao   order by id asc"
        da_sjk.Connection = conn_sjk
        Dim rdr_sjk As OleDbDataReader = da_sjk.ExecuteReader
        Dim i2 As Integer = 0
        ' With no rows the loop is skipped, the combo stays empty and the button later reads 0
        ' followed by the counter suffix.
        If rdr_sjk.HasRows = True Then
            Do While rdr_sjk.Read()

                ' Each stored name is passed through wrapper.DecryptData before display, so the
                ' list shows the readable form while the column holds the encrypted one.
                ComboBox_zhongyaomc.Items.Add(wrapper.DecryptData(CStr(rdr_sjk("zhongyao_zzmc"))))

            Loop
        End If
        rdr_sjk.Close()
        conn_sjk.Close()
        conn_sjk.Dispose()
        da_sjk.Dispose()


        Dim conn_sjk2 As New OleDbConnection(strCon_sjk)
        Dim da_sjk2 As New OleDb.OleDbCommand
        conn_sjk2.Open()
        ComboBox4.Items.Clear()
        ' Grouping and descending order apply to the stored values, so the display order follows
        ' the stored form and not the decrypted text.
        da_sjk2.CommandText = " select zzmc  from zz  group by zzmc order by zzmc desc "
        da_sjk2.Connection = conn_sjk2
        Dim rdr_sjk2 As OleDbDataReader = da_sjk2.ExecuteReader

        Do While rdr_sjk2.Read()

            Dim stringa As String = wrapper.DecryptData(CStr(rdr_sjk2("zzmc")))
            ' After decryption the code still checks for an existing entry, so ComboBox4 holds
            ' each shown name once even if two stored rows decrypt to the same text.
            If ComboBox4.Items.Contains(stringa) = False Then
                ComboBox4.Items.Add(stringa)
            End If

        Loop
        rdr_sjk2.Close()
        conn_sjk2.Close()
        conn_sjk2.Dispose()


        ' The button caption becomes the herb count plus a suffix; for example, 120 rows give
        ' "120味".
        Button16.Text = CStr(ComboBox_zhongyaomc.Items.Count) + "味"
        ' Button3 is enabled only here, after the herb list has been loaded at least once.
        Button3.Enabled = True
    End Sub

    ''' <summary>
    ''' Saves the edited herb: each yes/no combo box is turned into one of two fixed literals, and
    ''' after the user confirms, a single UPDATE writes all of them plus six text fields to the
    ''' zhongyao row whose id is Label1.Text.
    ''' </summary>
    Private Sub Button_xgzhongyao_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_xgzhongyao.Click
        ' Both the record id in Label1 and a herb name are required; otherwise the handler only
        ' shows the message at the end and writes nothing.
        If Label1.Text <> "" And ComboBox_zhongyaomc.Text <> "" Then
            Dim ii As MsgBoxResult

            Dim da_sjk As OleDbCommand

            Dim chongrengstring As String
            ' The same rule repeats for all 46 combo boxes: exactly "yes" selects the
            ' ten-character literal, and any other text, including empty or "Yes", selects the
            ' nine-character one. This variable is read from ComboBox_biaozheng and written to
            ' column bw_biaoz, whatever its name suggests.
            If ComboBox_biaozheng.Text = "yes" Then
                chongrengstring = "cccccccccc"
            Else
                chongrengstring = "ccccccccc"
            End If

            Dim lizhengstring As String
            If ComboBox_lizheng.Text = "yes" Then
                lizhengstring = "cccccccccc"
            Else
                lizhengstring = "ccccccccc"
            End If

            Dim bbblzstring As String
            If ComboBox_banbiaobanlizheng.Text = "yes" Then
                bbblzstring = "cccccccccc"
            Else
                bbblzstring = "ccccccccc"
            End If

            Dim hanstring As String
            If ComboBox_bx_han.Text = "yes" Then
                hanstring = "cccccccccc"
            Else
                hanstring = "ccccccccc"
            End If


            Dim hanrejazastring As String
            ' ComboBox_bx_hrjz feeds column bx_hanrejaza; the columns appear in a different order
            ' in the SQL than the variables here, which is harmless because each value is placed
            ' by name in the string.
            If ComboBox_bx_hrjz.Text = "yes" Then
                hanrejazastring = "cccccccccc"
            Else
                hanrejazastring = "ccccccccc"
            End If

            Dim restring As String
            If ComboBox_bx_re.Text = "yes" Then
                restring = "cccccccccc"
            Else
                restring = "ccccccccc"
            End If

            Dim xustring As String
            If ComboBox_bx_xu.Text = "yes" Then
                xustring = "cccccccccc"
            Else
                xustring = "ccccccccc"
            End If

            Dim shistring As String
            If ComboBox_bx_shi.Text = "yes" Then
                shistring = "cccccccccc"
            Else
                shistring = "ccccccccc"
            End If

            Dim xuishijzastring As String
            If ComboBox_bx_xsjz.Text = "yes" Then
                xuishijzastring = "cccccccccc"
            Else
                xuishijzastring = "ccccccccc"
            End If

            Dim fongstring As String
            If ComboBox_by_fong.Text = "yes" Then
                fongstring = "cccccccccc"
            Else
                fongstring = "ccccccccc"
            End If

            Dim byhanstring As String
            If ComboBox_by_han.Text = "yes" Then
                byhanstring = "cccccccccc"
            Else
                byhanstring = "ccccccccc"
            End If

            Dim sustring As String
            If ComboBox_by_su.Text = "yes" Then
                sustring = "cccccccccc"
            Else
                sustring = "ccccccccc"
            End If

            Dim sisring As String
            If ComboBox_by_si.Text = "yes" Then
                sisring = "cccccccccc"
            Else
                sisring = "ccccccccc"
            End If

            Dim zhaostring As String
            If ComboBox_by_zao.Text = "yes" Then
                zhaostring = "cccccccccc"
            Else
                zhaostring = "ccccccccc"
            End If

            Dim byrestring As String
            If ComboBox_by_re.Text = "yes" Then
                byrestring = "cccccccccc"
            Else
                byrestring = "ccccccccc"
            End If

            Dim byhustring As String
            If ComboBox_by_huo.Text = "yes" Then
                byhustring = "cccccccccc"
            Else
                byhustring = "ccccccccc"
            End If

            Dim bydustring As String
            If ComboBox_by_du.Text = "yes" Then
                bydustring = "cccccccccc"
            Else
                bydustring = "ccccccccc"
            End If

            Dim tangstring As String
            If ComboBox_by_tang.Text = "yes" Then
                tangstring = "cccccccccc"
            Else
                tangstring = "ccccccccc"
            End If

            Dim xueyustring As String
            If ComboBox_by_xueyu.Text = "yes" Then
                xueyustring = "cccccccccc"
            Else
                xueyustring = "ccccccccc"
            End If

            Dim byqizistring As String
            If ComboBox_by_qizi.Text = "yes" Then
                byqizistring = "cccccccccc"
            Else
                byqizistring = "ccccccccc"
            End If

            Dim byshizistring As String
            If ComboBox_by_shizi.Text = "yes" Then
                byshizistring = "cccccccccc"
            Else
                byshizistring = "ccccccccc"
            End If

            Dim suiyinstring As String
            If ComboBox_by_shuiyun.Text = "yes" Then
                suiyinstring = "cccccccccc"
            Else
                suiyinstring = "ccccccccc"
            End If

            Dim congstring As String
            If ComboBox_by_cong.Text = "yes" Then
                congstring = "cccccccccc"
            Else
                congstring = "ccccccccc"
            End If

            Dim qixustring As String
            If ComboBox_xu_qixu.Text = "yes" Then
                qixustring = "cccccccccc"
            Else
                qixustring = "ccccccccc"
            End If

            Dim xiexustring As String
            If ComboBox_xu_xiexu.Text = "yes" Then
                xiexustring = "cccccccccc"
            Else
                xiexustring = "ccccccccc"
            End If

            Dim yingxustring As String
            If ComboBox_xu_yingxu.Text = "yes" Then
                yingxustring = "cccccccccc"
            Else
                yingxustring = "ccccccccc"
            End If

            Dim yangxustring As String
            If ComboBox_xu_yangxu.Text = "yes" Then
                yangxustring = "cccccccccc"
            Else
                yangxustring = "ccccccccc"
            End If

            Dim jingxustring As String
            If ComboBox_xu_jingxu.Text = "yes" Then
                jingxustring = "cccccccccc"
            Else
                jingxustring = "ccccccccc"
            End If

            Dim jnxustring As String
            If ComboBox_xu_jnxu.Text = "yes" Then
                jnxustring = "cccccccccc"
            Else
                jnxustring = "ccccccccc"
            End If

            Dim bwxingstring As String
            If ComboBox_bw_xing.Text = "yes" Then
                bwxingstring = "cccccccccc"
            Else
                bwxingstring = "ccccccccc"
            End If

            Dim bwganstring As String
            If ComboBox_bw_gan.Text = "yes" Then
                bwganstring = "cccccccccc"
            Else
                bwganstring = "ccccccccc"
            End If

            Dim bwpistring As String
            If ComboBox_bw_pi.Text = "yes" Then
                bwpistring = "cccccccccc"
            Else
                bwpistring = "ccccccccc"
            End If

            Dim bwfeistring As String
            If ComboBox_bw_fei.Text = "yes" Then
                bwfeistring = "cccccccccc"
            Else
                bwfeistring = "ccccccccc"
            End If

            Dim bwshengstring As String
            If ComboBox_bw_sheng.Text = "yes" Then
                bwshengstring = "cccccccccc"
            Else
                bwshengstring = "ccccccccc"
            End If

            Dim bwxiaocangstring As String
            If ComboBox_bw_xiaochong.Text = "yes" Then
                bwxiaocangstring = "cccccccccc"
            Else
                bwxiaocangstring = "ccccccccc"
            End If

            Dim bwdangstring As String
            If ComboBox_bw_dan.Text = "yes" Then
                bwdangstring = "cccccccccc"
            Else
                bwdangstring = "ccccccccc"
            End If

            Dim bwweistring As String
            If ComboBox_bw_wei.Text = "yes" Then
                bwweistring = "cccccccccc"
            Else
                bwweistring = "ccccccccc"
            End If

            Dim bwdachangstring As String
            If ComboBox_bw_dachang.Text = "yes" Then
                bwdachangstring = "cccccccccc"
            Else
                bwdachangstring = "ccccccccc"
            End If

            Dim bwpangguangstring As String
            If ComboBox_bw_pangguang.Text = "yes" Then
                bwpangguangstring = "cccccccccc"
            Else
                bwpangguangstring = "ccccccccc"
            End If

            Dim bwnvzibao As String
            If ComboBox_bw_nvzhibao.Text = "yes" Then
                bwnvzibao = "cccccccccc"
            Else
                bwnvzibao = "ccccccccc"
            End If

            Dim bwsangjiaostring As String
            If ComboBox_bw_shangjiao.Text = "yes" Then
                bwsangjiaostring = "cccccccccc"
            Else
                bwsangjiaostring = "ccccccccc"
            End If

            Dim bwzhongjiaostring As String
            If ComboBox_bw_zhongjiao.Text = "yes" Then
                bwzhongjiaostring = "cccccccccc"
            Else
                bwzhongjiaostring = "ccccccccc"
            End If

            Dim bwxiajiaostring As String
            If ComboBox_bw_xiajiao.Text = "yes" Then
                bwxiajiaostring = "cccccccccc"
            Else
                bwxiajiaostring = "ccccccccc"
            End If

            Dim bwsanjiaostring As String
            If ComboBox_bw_sanjiao.Text = "yes" Then
                bwsanjiaostring = "cccccccccc"
            Else
                bwsanjiaostring = "ccccccccc"
            End If

            Dim bwchongrengstring As String
            If ComboBox_bw_chongreng.Text = "yes" Then
                bwchongrengstring = "cccccccccc"
            Else
                bwchongrengstring = "ccccccccc"
            End If

            Dim zfjstring As String
            ' The last flag comes from ComboBox_jk and is written to column zf_zj.
            If ComboBox_jk.Text = "yes" Then
                zfjstring = "cccccccccc"

            Else
                zfjstring = "ccccccccc"
            End If
            ' Answering No leaves the database unchanged and shows no further message.
            ii = MsgBox("需要修改 " + ComboBox_zhongyaomc.Text + "?", MsgBoxStyle.YesNo)
            If ii = MsgBoxResult.Yes Then

                ' The Using block disposes the connection on leaving, even if the update throws;
                ' the explicit Close and Dispose below repeat that on the normal path.
                Using conn_sjk2 As New OleDbConnection(strCon_sjk)

                conn_sjk2.Open()
                da_sjk = New OleDbCommand
                da_sjk.Connection = conn_sjk2
                ' The 46 flag literals are concatenated directly into the SQL text, while the
                ' seven values typed by the user are bound through the question-mark placeholders.
                Dim da_sjk3 As String = "update zhongyao  set bw_biaoz='" + chongrengstring + "',bw_luiz='" + lizhengstring + "',bw_bbbl='" + bbblzstring + "',bx_han='" + hanstring + "',bx_re='" + restring + "',bx_hanrejaza='" + hanrejazastring + "',bx_xui='" + xustring + "',bx_shi='" + shistring + "',bx_xuishijza='" + xuishijzastring + "',by_fong='" + fongstring + "',by_han='" + byhanstring + "',by_shu='" + sustring + "',by_si='" + sisring + "',by_zhao='" + zhaostring + "',by_re='" + byrestring + "',by_huo='" + byhustring + "',by_du='" + bydustring + "',by_tang='" + tangstring + "',by_xieyui='" + xueyustring + "',by_qizi='" + byqizistring + "',by_sizhi='" + byshizistring + "',by_suiyin='" + suiyinstring + "',by_cong='" + congstring + "',xui_qui='" + qixustring + "',xui_xue='" + xiexustring + "',xui_ying='" + yingxustring + "',xui_yang='" + yangxustring + "',xui_jing='" + jingxustring + "',xui_jn='" + jnxustring + "',bw_xing='" + bwxingstring + "',bw_gan='" + bwganstring + "',bw_pi='" + bwpistring + "',bw_fei='" + bwfeistring + "',bw_sheng='" + bwshengstring + "',bw_xiaocang='" + bwxiaocangstring + "',bw_dang='" + bwdangstring + "',bw_wei='" + bwweistring + "',bw_dacang='" + bwdachangstring + "',bw_pangguang='" + bwpangguangstring + "',bw_nvzibao='" + bwnvzibao + "',bw_sangj='" + bwsangjiaostring + "',bw_zhongj='" + bwzhongjiaostring + "',bw_xiaj='" + bwxiajiaostring + "',bw_sanj='" + bwsanjiaostring + "',bw_chongren='" + bwchongrengstring + "',zf_zj='" + zfjstring + "',zhongyao_zzmc=?, zy_zhengxing=?, binji=?,zhifa=?, sm=?, 禁忌=? where  id=?"
                da_sjk.CommandText = da_sjk3
                ' OLE DB binds "?" placeholders by position, not by name, so these seven Add calls
                ' must stay in the same order as the placeholders: name, then zy_zhengxing, binji,
                ' zhifa, sm, the contraindication column and finally id.
                da_sjk.Parameters.AddWithValue("?", wrapper.EncryptData(ComboBox_zhongyaomc.Text))
                ' Unlike the four fields after it, this text is saved without Trim, so leading or
                ' trailing spaces are kept.
                da_sjk.Parameters.AddWithValue("?", ComboBox_zhongyaaoxw.Text)
                da_sjk.Parameters.AddWithValue("?", Trim(ComboBox_zhongyaoguijing.Text))
                da_sjk.Parameters.AddWithValue("?", Trim(ComboBox_zhongyaozfa.Text))
                da_sjk.Parameters.AddWithValue("?", Trim(RichTextBox1.Text))
                da_sjk.Parameters.AddWithValue("?", Trim(ContraindicationBox.Text))
                ' The id placeholder is last in the WHERE clause; if Label1 holds an id with no
                ' matching row, the update affects zero rows and no error is raised.
                da_sjk.Parameters.AddWithValue("?", Label1.Text)
                da_sjk.ExecuteNonQuery()

                da_sjk.Dispose()
                conn_sjk2.Close()
                conn_sjk2.Dispose()
                End Using

                ' The confirmation is shown after the update, whether or not a row actually
                ' matched.
                MsgBox("已修改" + ComboBox_zhongyaomc.Text)
            Else
            End If
        Else
            ' This message appears when the id or herb name is empty, not when the user answers
            ' No.
            MsgBox("已取消修改" + ComboBox_zhongyaomc.Text)
        End If
    End Sub

    ''' <summary>
    ''' Adds the name typed in ComboBox4 as a new zz row for the current herb id, then rebuilds
    ''' ListBox1 from the database so it shows all zz names stored under that id.
    ''' </summary>
    Private Sub Button7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button7.Click


        ' Both a name and a herb id are needed; otherwise the click does nothing.
        If ComboBox4.Text <> "" And Label1.Text <> "" Then

            Dim zzfkstring As String
            Dim i As String
            Dim da_sjk2 As OleDbCommand
            i = ""
            ' The category code defaults to jczz and is replaced only when ComboBox5 text matches
            ' one of the four literals exactly.
            zzfkstring = "jczz"
            If ComboBox5.Text = "男科" Then
                zzfkstring = "nkzz"
            End If
            If ComboBox5.Text = "妇科" Then
                zzfkstring = "fkzz"
            End If
            ' These two literals start with a space, so the combo item text must carry the same
            ' leading space for the match to succeed.
            If ComboBox5.Text = " 西医疾病名称" Then
                zzfkstring = "xyjbmc"
            End If
            If ComboBox5.Text = " 中医疾病名称" Then
                zzfkstring = "jbmc"
            End If

            ' Duplicate check against the names currently shown in ListBox1 rather than a fresh
            ' query, so it is only as current as the last reload of that list.
            For itemIndex As Int16 = (ListBox1.Items.Count - 1) To 0 Step -1

                If ListBox1.Items(itemIndex) = ComboBox4.Text Then
                    i = "rttyu"
                End If
            Next

            ' On a duplicate, the handler stops before opening any connection, and nothing is
            ' inserted.
            If i = "rttyu" Then

                MsgBox(ComboBox4.Text + "已存在")

                Exit Sub
            End If
            Dim conn_sjk As New OleDbConnection(strCon_sjk)
            da_sjk2 = New OleDbCommand
            Dim da_sjk As New OleDbCommand
            da_sjk.Connection = conn_sjk
            conn_sjk.Open()
            ' The row's id column receives the herb id, so several zz rows can share one id; that
            ' is how the reload below finds every name for the herb.
            Dim insertstring As String = "insert into zz(id,py,zzmc,zzfk) values (?,?,?,?)"
            da_sjk.CommandText = insertstring
            da_sjk.Parameters.AddWithValue("?", Label1.Text)
            ' The py column gets the value returned by Simple3Des.GetChineseSpell for the plain
            ' name, while zzmc stores the encrypted name.
            da_sjk.Parameters.AddWithValue("?", Simple3Des.GetChineseSpell(ComboBox4.Text))
            da_sjk.Parameters.AddWithValue("?", wrapper.EncryptData(ComboBox4.Text))
            da_sjk.Parameters.AddWithValue("?", zzfkstring)
            da_sjk.ExecuteNonQuery()

            da_sjk.Dispose()
            conn_sjk.Close()
            conn_sjk.Dispose()
            da_sjk2.Dispose()

            Dim rdr_sjk2 As OleDbDataReader

            Dim conn_sjk2 As New OleDbConnection(strCon_sjk)
            da_sjk2 = New OleDbCommand
            ' The list is cleared and refilled from the table, so after the insert it reflects the
            ' database rather than the previous contents.
            ListBox1.Items.Clear()
            conn_sjk2.Open()
            ' Selects every zz name for this herb id; the placeholder is bound by position to
            ' Label1.Text.
            da_sjk2.CommandText = " select zzmc  from zz where  id=?"
            da_sjk2.Parameters.AddWithValue("?", Label1.Text)
            Dim i2 As String = ""
            da_sjk2.Connection = conn_sjk2
            rdr_sjk2 = da_sjk2.ExecuteReader

            Do While rdr_sjk2.Read()
                i2 = wrapper.DecryptData(CStr(rdr_sjk2("zzmc")))

                ListBox1.Items.Add(i2)


            Loop
            rdr_sjk2.Close()
            da_sjk2 = Nothing
            conn_sjk2.Close()
            conn_sjk2.Dispose()

            ' Label4 shows how many names were loaded; for example, three stored rows for this id
            ' give "3".
            Label4.Text = CStr(ListBox1.Items.Count)
        End If
    End Sub

    ''' <summary>
    ''' Deletes the zz row whose name equals TextBox1 and whose id equals the current herb id, after
    ''' a Yes/No confirmation.
    ''' </summary>
    Private Sub Button9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button9.Click
        If TextBox1.Text <> "" Then
            Dim ii As MsgBoxResult
            ii = MsgBox("需要删除 " + TextBox1.Text + "?", MsgBoxStyle.YesNo)
            If ii = MsgBoxResult.Yes Then

                Dim conn_sjk2 As New OleDbConnection(strCon_sjk)
                Dim da_sjk2 As New OleDbCommand
                Dim da_sjk3 As New OleDbCommand
                da_sjk3.Connection = conn_sjk2

                conn_sjk2.Open()
                ' Both conditions must match, so a name stored under a different herb id is left
                ' alone.
                Dim da_sjk4 As String = "delete from zz where zzmc= ? and id=?"
                da_sjk3.CommandText = da_sjk4
                ' The typed text is encrypted before the comparison, so only a row whose stored
                ' zzmc equals what EncryptData returns for this text is deleted. A name that
                ' matches no row deletes nothing and still shows the success message.
                da_sjk3.Parameters.AddWithValue("?", wrapper.EncryptData(TextBox1.Text))
                da_sjk3.Parameters.AddWithValue("?", Label1.Text)
                da_sjk3.ExecuteNonQuery()

                da_sjk3.Dispose()
                conn_sjk2.Close()
                conn_sjk2.Dispose()
                da_sjk2.Dispose()
                MsgBox("已删除" + TextBox1.Text)
            Else
            End If
        Else
            ' Shown only for an empty TextBox1; answering No shows nothing.
            MsgBox("删除内容不能为空")
        End If
    End Sub

End Class
