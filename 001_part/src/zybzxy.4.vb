' Lets the user build a traditional Chinese medicine diagnosis and prescription, then writes it
' back into the GLEHR form. Picking a formula in ComboBox_fj runs three database queries, linked
' by the formula id kept in iidd: the first fills the treatment method, usage and notes, the
' second lists the formula's symptoms, and the third lists its herbs with doses. The confirm
' button warns about incompatible herb pairs in ListBox10 and lays out ListBoxycfy as prescription
' text. The save button copies fields, symptoms and a composed diagnosis into GLEHR, marks it
' unsaved and disposes this form.
Imports System.Data.OleDb

Partial Public Class zybzxy
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Collects the chosen symptoms into GLEHR's complaint text and copies the diagnosis, treatment
    ''' method, herb text, usage and patient details into GLEHR. It also stores the formula, method
    ''' and diagnosis in shared variables.
    ''' </summary>
    Private Sub Buttonbczl_Click(sender As Object, e As System.EventArgs) Handles Buttonbczl.Click

        Dim i As Int16
        Dim aaa0 As String = ""
        Dim iaa0 As String = ""
        Dim bbzs As String = ""

        ' Walks the selected-symptom list from last to first, so the joined text lists symptoms in
        ' reverse of their display order. Each item is cut at its first √ mark, so "头痛√…" gives
        ' "头痛", and items without the mark are taken whole.
        For i = ListBoxyxzz.Items.Count - 1 To 0 Step -1
            If InStr(ListBoxyxzz.Items(i), "√") > 0 Then
                Dim k0 As String = ListBoxyxzz.Items(i)
                Dim arrr() As String = Split(k0, "√")

                ' Joining only index 0 of the split array gives just the text before the first √,
                ' so the "(" separator never appears in the result.
                Dim temp As String = String.Join("(", arrr, 0, 1)
                aaa0 = temp
            Else
                aaa0 = ListBoxyxzz.Items(i)

            End If

            iaa0 = iaa0 & aaa0 & ","
        Next

        ' Drops the trailing comma, so "咳嗽,发热," becomes "咳嗽,发热", then wraps the list as an "other
        ' symptoms" clause.
        If iaa0 <> "" Then
            iaa0 = iaa0.Substring(0, iaa0.Length - 1)
            bbzs = ";其他症状：" & iaa0 & "。"

        End If
        ' Existing complaint text gets the clause appended. An empty complaint box gets the bare
        ' list plus "。", which is just "。" when no symptoms were listed.
        If GLEHR.TextBox1.Text <> "" And bbzs <> "" Then GLEHR.TextBox1.Text = GLEHR.TextBox1.Text & bbzs
        If GLEHR.TextBox1.Text = "" Then GLEHR.TextBox1.Text = iaa0 & "。"

        Dim cz As String = ""
        Dim bmbm As String = ""
        ' The TextBox4 note is added to the diagnosis in parentheses only when it is non-empty.
        If TextBox4.Text <> "" Then
            cz = "(" & TextBox4.Text & ")"

        End If

        WesternDrugPrescription = ComboBox_fj.Text
        DiseaseTreatment = TextBox1_zzzf.Text
        DiagnosisNote = TextBox_zxzx.Text
        ' The diagnosis box gets two lines: the diagnosis with its optional note, then
        ' "治法：method,选用formula化裁治疗。".
        GLEHR.TextBox_zybz.Text = TextBox_zxzx.Text & cz & vbCrLf & "治法：" & TextBox1_zzzf.Text & "," & "选用" & ComboBox_fj.Text & "化裁治疗。"
        GLEHR.RichTextBox1.Text = RichTextBox_zyzc.Text
        GLEHR.TextBox_cfzysx.Text = ComboBox_zyzfa.Text
        GLEHR.Label_cfxm.Text = GLEHR.ComboBox_zhxm.Text
        GLEHR.Label_cfxb.Text = GLEHR.ComboBox_xb.Text
        GLEHR.Label_cfnl.Text = GLEHR.ComboBox_NL.Text & GLEHR.ComboBox2.Text
        GLEHR.TextBox22.Text = Format(Now, "yyyy年MM月dd日")
        ' Builds the combined diagnosis label. With WesternDiseaseName "A", TcmDiseaseName "B" and
        ' diagnosis "C", the result is "A[B(C) ]". Without a Western name and with an empty
        ' diagnosis, it is just "B"; with neither name, it is the diagnosis text alone.
        If WesternDiseaseName <> "" Then
            If TcmDiseaseName <> "" Then
                GLEHR.TextBox27.Text = WesternDiseaseName & "[" & TcmDiseaseName & "(" & TextBox_zxzx.Text & ") ]"
            Else
                GLEHR.TextBox27.Text = WesternDiseaseName & "[" & TextBox_zxzx.Text & " ]"
            End If
        Else
            If TcmDiseaseName <> "" And TextBox_zxzx.Text <> "" Then
                GLEHR.TextBox27.Text = TcmDiseaseName & "(" & TextBox_zxzx.Text & ")"
            ElseIf TcmDiseaseName <> "" Then
                GLEHR.TextBox27.Text = TcmDiseaseName

            Else
                GLEHR.TextBox27.Text = TextBox_zxzx.Text
            End If
        End If

        ' Flags GLEHR's save menu in red as unsaved, so the copied data still has to be saved
        ' there.
        GLEHR.保存ToolStripMenuItem.Enabled = True
        GLEHR.保存ToolStripMenuItem.ForeColor = Color.Red
        GLEHR.保存ToolStripMenuItem.Text = "未保存！"
        ' Disposing closes this form, so every value must be copied into GLEHR or the shared
        ' variables before this line.
        Me.Dispose()
    End Sub

    ''' <summary>
    ''' Warns about known incompatible herb pairs, then formats the prescription list into
    ''' RichTextBox_zyzc.
    ''' </summary>
    Private Sub Buttonqrfy_Click(sender As Object, e As System.EventArgs) Handles Buttonqrfy.Click
        Dim yyytt As String = ""
        Dim i As Integer
        ' Both the pair checks and the layout run only when ListBoxycfy has items, even though the
        ' pairs are looked up in ListBox10.
        If ListBoxycfy.Items.Count > 0 Then
            Dim ay1 As String = "甘草"
            Dim ay2 As String = "海藻"
            Dim by1 As String = "大戟"
            Dim by2 As String = "甘遂"
            Dim cy1 As String = "莞花"
            Dim cy2 As String = "藜芦"
            Dim cy3 As String = "人参"
            Dim cy4 As String = "丹参"
            Dim cy5 As String = "玄参"
            Dim cy6 As String = "沙参"
            Dim cy7 As String = "细辛"
            Dim cy8 As String = "白芍"
            Dim cy9 As String = "赤芍"
            Dim ty2 As String = "乌头"
            Dim ty3 As String = "半夏"
            Dim ty4 As String = "瓜萎"
            Dim ty5 As String = "川贝母"
            Dim ty6 As String = "浙贝母"
            Dim ty7 As String = "白蔹"
            Dim ty8 As String = "白芨"
            Dim du1 As String = "五灵脂"
            Dim du2 As String = "丁香"
            Dim du3 As String = "郁金"
            Dim du4 As String = "远志"
            Dim du5 As String = "川乌"
            Dim du6 As String = "天花粉"

            ' Each rule is checked on its own, so a prescription with several conflicting pairs
            ' raises one warning box per pair, one after another. Items.Contains needs an item
            ' equal to the bare herb name, so entries carrying extra text are not matched.
            If ListBox10.Items.Contains(ay1) And ListBox10.Items.Contains(ay2) Then
                MsgBox("中药十八反之:甘草反海藻", MsgBoxStyle.Exclamation, "系统警告")

            End If
            If ListBox10.Items.Contains(ay1) And ListBox10.Items.Contains(by1) Then
                MsgBox("中药十八反之:  甘草反大戟", MsgBoxStyle.Exclamation, "系统警告")

            End If
            If ListBox10.Items.Contains(ay1) And ListBox10.Items.Contains(by2) Then
                MsgBox("中药十八反之:  甘草反甘遂", MsgBoxStyle.Exclamation, "系统警告")

            End If
            If ListBox10.Items.Contains(ay1) And ListBox10.Items.Contains(cy1) Then
                MsgBox("中药十八反之:  甘草反莞花", MsgBoxStyle.Exclamation, "系统警告")

            End If
            If ListBox10.Items.Contains(cy2) And ListBox10.Items.Contains(cy3) Then
                MsgBox("中药十八反之: 藜芦反人参", MsgBoxStyle.Exclamation, "系统警告")

            End If
            If ListBox10.Items.Contains(cy2) And ListBox10.Items.Contains(cy4) Then
                MsgBox("中药十八反之: 藜芦反丹参", MsgBoxStyle.Exclamation, "系统警告")

            End If

            If ListBox10.Items.Contains(cy2) And ListBox10.Items.Contains(cy5) Then
                MsgBox("中药十八反之: 藜芦反玄参", MsgBoxStyle.Exclamation, "系统警告")

            End If

            If ListBox10.Items.Contains(cy2) And ListBox10.Items.Contains(cy6) Then
                MsgBox("中药十八反之: 藜芦反沙参", MsgBoxStyle.Exclamation, "系统警告")

            End If

            If ListBox10.Items.Contains(cy2) And ListBox10.Items.Contains(cy7) Then
                MsgBox("中药十八反之: 藜芦反细辛", MsgBoxStyle.Exclamation, "系统警告")

            End If
            If ListBox10.Items.Contains(cy2) And ListBox10.Items.Contains(cy8) Then
                MsgBox("中药十八反之: 藜芦反白芍", MsgBoxStyle.Exclamation, "系统警告")

            End If
            If ListBox10.Items.Contains(cy2) And ListBox10.Items.Contains(cy9) Then
                MsgBox("中药十八反之: 藜芦反赤芍", MsgBoxStyle.Exclamation, "系统警告")

            End If
            If ListBox10.Items.Contains(ty2) And ListBox10.Items.Contains(ty3) Then
                MsgBox("中药十八反之: 乌头反半夏", MsgBoxStyle.Exclamation, "系统警告")

            End If
            If ListBox10.Items.Contains(ty2) And ListBox10.Items.Contains(ty4) Then
                MsgBox("中药十八反之: 乌头反瓜萎", MsgBoxStyle.Exclamation, "系统警告")

            End If
            If ListBox10.Items.Contains(ty2) And ListBox10.Items.Contains(ty7) Then
                MsgBox("中药十八反之: 乌头反白蔹", MsgBoxStyle.Exclamation, "系统警告")

            End If
            If ListBox10.Items.Contains(ty2) And ListBox10.Items.Contains(ty5) Then
                MsgBox("中药十八反之: 乌头反 川贝母", MsgBoxStyle.Exclamation, "系统警告")

            End If


            If ListBox10.Items.Contains(ty2) And ListBox10.Items.Contains(ty6) Then
                MsgBox("中药十八反之: 乌头反 浙贝母", MsgBoxStyle.Exclamation, "系统警告")

            End If
            If ListBox10.Items.Contains(ty2) And ListBox10.Items.Contains(ty8) Then
                MsgBox("中药十八反之: 乌头反 白芨", MsgBoxStyle.Exclamation, "系统警告")

            End If
            If ListBox10.Items.Contains(ty2) And ListBox10.Items.Contains(du6) Then
                MsgBox("中药十八反之: 乌头反 天花粉", MsgBoxStyle.Exclamation, "系统警告")

            End If

            ' These two pairs come from the 十九畏 rules and carry that label; the other checks use
            ' the 十八反 label.
            If ListBox10.Items.Contains(cy3) And ListBox10.Items.Contains(du1) Then
                MsgBox("中药十九畏之: 人参畏五灵脂", MsgBoxStyle.Exclamation, "系统警告")

            End If
            If ListBox10.Items.Contains(du2) And ListBox10.Items.Contains(du3) Then
                MsgBox("中药十九畏之: 丁香畏郁金", MsgBoxStyle.Exclamation, "系统警告")

            End If
            If ListBox10.Items.Contains(du5) And ListBox10.Items.Contains(ty3) Then
                MsgBox("中药十八反之: 川乌反半夏", MsgBoxStyle.Exclamation, "系统警告")

            End If
            If ListBox10.Items.Contains(du5) And ListBox10.Items.Contains(ty4) Then
                MsgBox("中药十八反之: 川乌反瓜萎", MsgBoxStyle.Exclamation, "系统警告")

            End If
            If ListBox10.Items.Contains(du5) And ListBox10.Items.Contains(ty7) Then
                MsgBox("中药十八反之: 川乌反白蔹", MsgBoxStyle.Exclamation, "系统警告")

            End If
            If ListBox10.Items.Contains(du5) And ListBox10.Items.Contains(ty5) Then
                MsgBox("中药十八反之: 川乌反 川贝母", MsgBoxStyle.Exclamation, "系统警告")

            End If


            If ListBox10.Items.Contains(du5) And ListBox10.Items.Contains(ty6) Then
                MsgBox("中药十八反之: 川乌反 浙贝母", MsgBoxStyle.Exclamation, "系统警告")

            End If
            If ListBox10.Items.Contains(du5) And ListBox10.Items.Contains(ty8) Then
                MsgBox("中药十八反之: 川乌反 白芨", MsgBoxStyle.Exclamation, "系统警告")

            End If
            If ListBox10.Items.Contains(du5) And ListBox10.Items.Contains(du6) Then
                MsgBox("中药十八反之: 川乌反 天花粉", MsgBoxStyle.Exclamation, "系统警告")

            End If

            ' Every fourth item ends a line. Items A to E give "A  B  C  D  " plus a line break,
            ' then "E  ". Trim before the fourth item strips only the spaces at the ends of the
            ' accumulated text.
            For i = 0 To ListBoxycfy.Items.Count - 1
                If i Mod 4 = 3 Then
                    yyytt = Trim(yyytt) & "  " & Trim(ListBoxycfy.Items(i)) & "  " & vbCrLf

                Else
                    yyytt = yyytt & Trim(ListBoxycfy.Items(i)) & "  "

                End If
            Next

            ' Two line breaks and an eight-space indent separate the herb lines from the text
            ' chosen in ComboBox_zyfs.
            RichTextBox_zyzc.Text = yyytt & vbCrLf + vbCrLf + "        " + ComboBox_zyfs.Text
        End If
    End Sub

    Private Sub zybzxy_Resize(sender As Object, e As System.EventArgs) Handles Me.Resize
        Dim k1, k2 As Single
        ' x is stored with the tags on load; Mono raises Resize before that.
        If x = 0 Then Exit Sub
        ' Both ratios are the current size divided by the stored x and y; setControls receives
        ' them together with the form.
        k1 = Me.Width / x
        k2 = Me.Height / y

        setControls(k1, k2, Me)

    End Sub

    ''' <summary>
    ''' Loads the selected formula: its method, usage and notes, then its symptom list, then its
    ''' herb list, each through its own connection.
    ''' </summary>
    Private Sub ComboBox_fj_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles ComboBox_fj.SelectedIndexChanged
        ListBoxfyzc.Items.Clear()
        TextBox4.Text = ""
        ComboBox3.Text = ""
        ListBoxfyzc.Items.Clear()

        ListBoxzczz.Items.Clear()
        If ComboBox_fj.Items.Count > 0 Then

            Dim Connsjkg As New OleDbConnection(strCon_sjk)
            Dim Commandgl2 As New OleDbCommand
            Connsjkg.Open()
            ' Only rows whose probility equals zuid are read. The selected name is passed through
            ' wrapper.EncryptData before it is compared with zyfjmc.
            Commandgl2.CommandText = " select id,zzmc,zyfjmc,zhifa,zx_binji,zzbj,zx_binji,用法 from fangji where  zyfjmc=? and  probility=" & zuid & "  order by probility desc"
            Commandgl2.Parameters.AddWithValue("?", wrapper.EncryptData(Me.ComboBox_fj.Text))
            Commandgl2.Connection = Connsjkg
            Dim Readerrr2 As OleDbDataReader
            Readerrr2 = Commandgl2.ExecuteReader
            iidd = 0
            If Readerrr2.HasRows Then

                ' Every matching row overwrites the id, method and usage, so when several rows
                ' match, the last one read wins.
                While Readerrr2.Read
                    iidd = Readerrr2("id")
                    TextBox1_zzzf.Text = Readerrr2("zhifa")
                    ComboBox_zyzfa.Text = Readerrr2("用法")

                    ' Rows holding the "cccccccc" marker leave ComboBox3 as it was cleared above.
                    If Readerrr2("zx_binji") = "cccccccc" Then
                    Else
                        ComboBox3.Text = Readerrr2("zx_binji")
                    End If
                    If Readerrr2("zzbj") = "cccccccc" Then
                    Else
                        ' TextBox4 is filled only when the decrypted zzmc matches the trimmed
                        ' ClinicalSyndromeNote, so a formula shared by several symptoms shows only
                        ' the note for the current one.
                        If Trim(ClinicalSyndromeNote) = wrapper.DecryptData(Readerrr2("zzmc")) Then
                            TextBox4.Text = Readerrr2("zzbj")
                        End If
                    End If

                End While
            End If
            Readerrr2.Close()
            Commandgl2 = Nothing
            Connsjkg.Close()
            Connsjkg.Dispose()

            Dim ConnsjkgD As New OleDbConnection(strCon_sjk)
            Dim CommandglD As New OleDbCommand
            Dim Readerrrr As OleDbDataReader
            ConnsjkgD.Open()
            Dim kk As String = ""
            ' Uses the id from the last row above. If that query returned no rows, iidd is 0
            ' and no symptoms or herbs are found.
            CommandglD.CommandText = " select zzmc from fangji where  id=" & iidd & "  group by zzmc order by zzmc desc"
            CommandglD.Connection = ConnsjkgD
            Readerrrr = CommandglD.ExecuteReader
            If Readerrrr.HasRows Then
                While Readerrrr.Read

                    ' Names are decrypted and trimmed before the duplicate check, so copies
                    ' differing only in surrounding spaces appear once.
                    kk = Trim(wrapper.DecryptData(Readerrrr("zzmc")))


                    If ListBoxzczz.Items.Contains(kk) = False Then
                        ListBoxzczz.Items.Add(kk)
                    End If

                End While
            End If
            Readerrrr.Close()

            CommandglD = Nothing
            ConnsjkgD.Close()
            ConnsjkgD.Dispose()

            Dim Connsjk As New OleDbConnection(strCon_sjk)
            Dim Commandgl3 As New OleDbCommand
            Dim Readerrr3 As OleDbDataReader
            Connsjk.Open()
            Dim aa As Decimal = Val(ComboBox71.Text)
            Dim bb As String = "克"
            ' Each herb line joins the trimmed herb name, method and amount with "克"; herb "黄芪",
            ' empty method and amount "30" give "黄芪30克". Rows are ordered by yl descending.
            Commandgl3.CommandText = " select zhucheng,(trim(zhucheng)&trim(yfa)&trim(yl)&'" & bb & "') AS zyo from FJZC where id=" & iidd & "  order  by  yl  desc "
            Commandgl3.Connection = Connsjk
            Readerrr3 = Commandgl3.ExecuteReader

            Dim zzyymc, zycheng As String
            While Readerrr3.Read
                zzyymc = Readerrr3("zyo")
                zycheng = Trim(Readerrr3("zhucheng"))
                ListBoxfyzc.Items.Add(zzyymc)

            End While
            Readerrr3.Close()

            Connsjk.Close()
            Connsjk.Dispose()

        End If
    End Sub

    ''' <summary>
    ''' Shows the description of the herb chosen in ComboBoxywxc. The name is matched in its
    ''' EncryptData form. If no row matches, the box keeps its previous text and colour.
    ''' </summary>
    Private Sub ComboBoxywxc_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles ComboBoxywxc.SelectedIndexChanged
        Dim Connsjk As New OleDbConnection(strCon_sjk)
        Dim Commandgl As New OleDbCommand
        Dim Readerrr As OleDbDataReader
        Connsjk.Open()
        Commandgl.CommandText = " select id, zy_zhengxing, sm from zhongyao  where zhongyao_zzmc= ?"
        Commandgl.Parameters.AddWithValue("?", wrapper.EncryptData(ComboBoxywxc.Text))
        Commandgl.Connection = Connsjk
        Readerrr = Commandgl.ExecuteReader
        If Readerrr.HasRows Then
            While Readerrr.Read
                ' When several rows match, the last one read sets the text. An empty description
                ' shows "没有说明" instead.
                If Readerrr("sm").ToString <> "" Then
                    RichTextBoxzysm.Text = Readerrr("sm")
                Else
                    RichTextBoxzysm.Text = "没有说明"
                End If
                ' Herbs whose zy_zhengxing contains "毒" are shown in red, all others in black.
                If InStr(Readerrr("zy_zhengxing"), "毒") > 0 Then
                    RichTextBoxzysm.ForeColor = Color.Red
                Else
                    RichTextBoxzysm.ForeColor = Color.Black
                End If
            End While
        End If

        Connsjk.Close()
        Connsjk.Dispose()
    End Sub

    ''' <summary>
    ''' Selecting any herb line clears the list and resets the formula, diagnosis, notes and method,
    ''' so a formula has to be picked again.
    ''' </summary>
    Private Sub ListBoxfyzc_SelectedIndexChanged(sender As Object, e As System.EventArgs) Handles ListBoxfyzc.SelectedIndexChanged
        ListBoxfyzc.Items.Clear()
        ComboBox_fj.Text = ""
        TextBox_zxzx.Text = ""
        ComboBox3.Text = ""
        TextBox4.Text = ""
        TextBox1_zzzf.Text = ""
    End Sub

    Private Sub Label1_Click(sender As System.Object, e As System.EventArgs) Handles Label1.Click
        ' Opens the zrsj form without closing this one.
        zrsj.Show()
    End Sub

End Class
