' Adjusts the probility scores in the fangji, zhongyao, xyjb and zyjb tables of an OleDb database
' from the current selections on Form1, and fills Form1 lists from xyjb. Each routine opens its
' own connection from strCon_sjk. It looks up ids in zz by passing the selected symptom text
' through wrapper.EncryptData, then issues one update per matching id on a second command that
' shares that connection. bansuizz2_zhongyao applies the same deltas as bansuizz1_zhongyao with
' the opposite sign. xjjbyzz writes the tail of tezheng into ComboBox_xyjbfk, which fkjb3 then
' uses as its filter, and it adds symptom names to ComboBox_hzzyzz, which the pain check and
' jianzhen_zyfj read.
Imports System.Data.OleDb
Partial Public Class HerbProbabilityUpdater

    ''' <summary>
    ''' Raises scores for the symptom selected in ListBoxzczz and does nothing when nothing is
    ''' selected. For each matching zz id it adds 10 to fangji and 3 to zhongyao, plus another 3 for
    ''' zhongyao rows whose zhifa contains tongluo when the pain check passes. Example: id 42 with
    ''' pain text present and a matching zhifa gives zhongyao +6 and fangji +10. Fangji gets a
    ''' further +15 if ListBoxfyzc is empty and the id also has zzfk 'jbmc', so fangji rises by 25
    ''' in all.
    ''' </summary>
    Public Sub bansuizz1_zhongyao()
        If Form1.ListBoxzczz.Text <> "" Then
            Dim cnn2 = New OleDbConnection(strCon_sjk)
            cnn2.Open()
            Dim cmd = New OleDbCommand
            cmd.Connection = cnn2
            Dim inscmd = New OleDbCommand
            ' Grouping by id means each id is bumped once per call, even if zz holds several rows
            ' for the same name and id.
            inscmd.CommandText = "select id from   zz where zzmc=? group by id  order by id desc"
            ' zz stores zzmc in the form EncryptData produces, so the selected text is transformed
            ' before the comparison rather than decrypting every row.
            inscmd.Parameters.AddWithValue("?", wrapper.EncryptData(Form1.ListBoxzczz.Text))
            inscmd.Connection = cnn2
            Dim rdr As OleDbDataReader
            rdr = inscmd.ExecuteReader
            Dim txt_id As String
            txt_id = 0
            If rdr.HasRows Then
                Do While rdr.Read()
                    txt_id = rdr("id")
                    Dim a1 As String = "Update fangji set  probility= probility+10 where     id=" & txt_id
                    ' The id read from zz is used directly as the fangji and zhongyao key, so
                    ' these tables are matched to zz by shared id values.
                    cmd.CommandText = a1
                    cmd.ExecuteNonQuery()
                    Dim a2 As String = "Update zhongyao set  probility= probility+3 where   id=" & txt_id
                    cmd.CommandText = a2
                    cmd.ExecuteNonQuery()
                    ' Pain check: the combined text of ComboBox_hzzyzz and ComboBox_zztd must
                    ' contain 痛 somewhere; InStr returns 0 when it is absent.
                    If InStr(Form1.ComboBox_hzzyzz.Text & Form1.ComboBox_zztd.Text, "痛") > 0 Then
                        ' This update stacks on the unconditional +3 above, so a matching zhongyao
                        ' row gains 6 in total for that id.
                        Dim b2 = "Update zhongyao set  probility=probility+3 where zhifa like '%" & tongluo & "%'and id=" & txt_id
                        cmd.CommandText = b2
                        cmd.ExecuteNonQuery()
                    End If
                Loop
            End If
            ' The first connection is closed before the second block opens a fresh one, so only
            ' one connection is held at a time.
            rdr.Close()
            inscmd.Dispose()
            cmd.Dispose()
            cnn2.Close()
            cnn2.Dispose()
            '如果方药组成没有，就增加
            If Form1.ListBoxfyzc.Items.Count = 0 Then
                ' Runs only when ListBoxfyzc has no items. The extra query narrows zz to rows
                ' whose zzfk is 'jbmc' and gives those fangji ids +15 on top of the +10 above.
                Dim cnn2_1 = New OleDbConnection(strCon_sjk)
                cnn2_1.Open()
                Dim cmd1 = New OleDbCommand
                cmd1.Connection = cnn2_1
                Dim inscmd1 = New OleDbCommand
                Dim txt_id1 As String
                txt_id1 = 0
                Dim zzfk As String = "jbmc"
                ' OleDb placeholders are positional, so the single AddWithValue below binds to
                ' zzmc.
                inscmd1.CommandText = "select id from   zz where zzmc=? and zzfk='" & zzfk & "' group by id order by id desc"
                inscmd1.Parameters.AddWithValue("?", wrapper.EncryptData(Form1.ListBoxzczz.Text))
                inscmd1.Connection = cnn2_1

                Dim rdr1 As OleDbDataReader
                rdr1 = inscmd1.ExecuteReader
                If rdr1.HasRows Then
                    Do While rdr1.Read()
                        txt_id1 = rdr1("id")
                        Dim a3 As String = "Update fangji set  probility= probility+15 where   id=" & txt_id1
                        cmd1.CommandText = a3
                        cmd1.ExecuteNonQuery()

                    Loop
                End If
                rdr1.Close()
                inscmd1.Dispose()
                cmd1.Dispose()
                cnn2_1.Close()
                cnn2_1.Dispose()

            End If
        End If
    End Sub


    ''' <summary>
    ''' Mirrors bansuizz1_zhongyao but is keyed on ListBoxyxzz and subtracts 10, 3, 3 and 15 instead
    ''' of adding them. Calling both with the same symptom text, with unchanged pain text and
    ''' ListBoxfyzc, returns the scores to where they started. No lower bound is applied, so scores
    ''' can go below zero, which the probility&gt;0 tests elsewhere then exclude.
    ''' </summary>
    Public Sub bansuizz2_zhongyao()
        '症状
        If Form1.ListBoxyxzz.Text <> "" Then
            Dim cnn2 = New OleDbConnection(strCon_sjk)
            cnn2.Open()
            Dim cmd = New OleDbCommand
            cmd.Connection = cnn2
            Dim inscmd = New OleDbCommand
            inscmd.CommandText = "select id from   zz where zzmc=? group by id  order by id desc"
            inscmd.Parameters.AddWithValue("?", wrapper.EncryptData(Form1.ListBoxyxzz.Text))
            inscmd.Connection = cnn2
            Dim rdr As OleDbDataReader
            rdr = inscmd.ExecuteReader
            Dim txt_id As String
            txt_id = 0
            If rdr.HasRows Then
                Do While rdr.Read()
                    txt_id = rdr("id")
                    Dim a1 As String = "Update fangji set  probility= probility-10 where     id=" & txt_id
                    cmd.CommandText = a1
                    cmd.ExecuteNonQuery()
                    Dim a2 As String = "Update zhongyao set  probility= probility-3 where   id=" & txt_id
                    cmd.CommandText = a2
                    cmd.ExecuteNonQuery()
                    ' This runs for each id read, mirroring the +3 per id in bansuizz1_zhongyao.
                    If InStr(Form1.ComboBox_hzzyzz.Text & Form1.ComboBox_zztd.Text, "痛") > 0 Then
                        Dim b2 = "Update zhongyao set  probility=probility-3 where zhifa like '%" & tongluo & "%'and id=" & txt_id
                        cmd.CommandText = b2
                        cmd.ExecuteNonQuery()
                    End If
                Loop
            End If
            rdr.Close()
            inscmd.Dispose()
            cmd.Dispose()
            cnn2.Close()
            cnn2.Dispose()
            '如果方药组成没有，就增加
            If Form1.ListBoxfyzc.Items.Count = 0 Then
                ' Subtracts 15 from fangji for jbmc ids, matching the +15 branch of
                ' bansuizz1_zhongyao.
                Dim cnn2_1 = New OleDbConnection(strCon_sjk)
                cnn2_1.Open()
                Dim cmd1 = New OleDbCommand
                cmd1.Connection = cnn2_1
                Dim inscmd1 = New OleDbCommand
                Dim txt_id1 As String
                txt_id1 = 0
                Dim zzfk As String = "jbmc"
                inscmd1.CommandText = "select id from   zz where zzmc=? and zzfk='" & zzfk & "' group by id order by id desc"
                inscmd1.Parameters.AddWithValue("?", wrapper.EncryptData(Form1.ListBoxyxzz.Text))
                inscmd1.Connection = cnn2_1

                Dim rdr1 As OleDbDataReader
                rdr1 = inscmd1.ExecuteReader
                If rdr1.HasRows Then
                    Do While rdr1.Read()
                        txt_id1 = rdr1("id")
                        Dim a3 As String = "Update fangji set  probility= probility-15 where   id=" & txt_id1
                        cmd1.CommandText = a3
                        cmd1.ExecuteNonQuery()

                    Loop
                End If
                rdr1.Close()
                inscmd1.Dispose()

                cmd1.Dispose()
                cnn2_1.Close()
                cnn2_1.Dispose()

            End If
        End If
    End Sub

    ''' <summary>
    ''' Adds the integer in ComboBoxyl to the fangji score of every prescription whose fjzc row has
    ''' zhucheng equal to the trimmed ComboBoxywxc text. Example: yl 5 and probility 20 gives 25;
    ''' probility -3 gives 2.
    ''' </summary>
    Public Sub zhongyao_zxx()
        '得到考证的实体方剂
        Dim cnn2 = New OleDbConnection(strCon_sjk)
        Dim cmd1 = New OleDbCommand 'cmd1方剂组成
        Dim cmd = New OleDbCommand

        ' This is an implicit String-to-Integer conversion; text that is not a number throws
        ' InvalidCastException before the connection is opened.
        Dim yl As Integer = Form1.ComboBoxyl.Text
        cnn2.Open()
        cmd.Connection = cnn2
        ' The join yields one row per matching fjzc entry, so a prescription listed several times
        ' under the same zhucheng receives yl once per row.
        cmd1.CommandText = "select fjzc.id as id1,probility ,zhuz from fjzc,fangji where  zhucheng= ? and fjzc.id=fangji.id order by fjzc.id desc"
        cmd1.Parameters.AddWithValue("?", Trim(Form1.ComboBoxywxc.Text))
        cmd1.Connection = cnn2
        Dim reader As OleDbDataReader
        reader = cmd1.ExecuteReader
        If (reader.HasRows) Then
            Dim zhuzhi As Integer
            Dim probility As Integer
            Dim txt_id1 As String
            Dim a1 As String
            Do While reader.Read()
                zhuzhi = reader("zhuz")
                probility = reader("probility")
                ' Both branches add yl. The positive branch repeats probility>0 in its WHERE
                ' clause, which matches the value just read.
                If probility > 0 Then
                    txt_id1 = "Update fangji  set   probility =probility +" & yl & " where probility>0 and id =" & reader("id1")
                    cmd.CommandText = txt_id1
                    cmd.ExecuteNonQuery()
                Else
                    a1 = "Update fangji  set   probility =probility +" & yl & " where  id =" & reader("id1")
                    cmd.CommandText = a1
                    cmd.ExecuteNonQuery()
                End If
            Loop
        End If
        reader.Close()
        cnn2.Close()
        cnn2.Dispose()
        cmd1.Dispose()

    End Sub


    ''' <summary>
    ''' For each comma-separated symptom in TextBox_bszz, adds 20 to the xyjb and zyjb rows that
    ''' share that zz id, when their score is strictly between 0 and 100; ClinicalSyndromeNote must
    ''' also be non-empty. The bounds are tested before the addition, so 95 becomes 115, while 100
    ''' stays put and rows at 0 or below are never raised.
    ''' </summary>
    Public Sub jianzhen()
        '兼症辨治
        If Form1.TextBox_bszz.Text <> "" And ClinicalSyndromeNote <> "" Then

            Dim szl1 As String = Form1.TextBox_bszz.Text
            Dim cnn2 = New OleDbConnection(strCon_sjk)
            cnn2.Open()
            Dim cmd = New OleDbCommand
            cmd.Connection = cnn2
            Dim inscmd = New OleDbCommand
            Dim mylenth As Integer
            ' This counts the commas, and the loop runs one more time than that, once per piece.
            ' Example: 'a,b,c' has 2 commas, so i runs from 0 to 2. A trailing comma yields an
            ' empty last piece that is still looked up.
            mylenth = Len(szl1) - Len(Replace(szl1, ",", "")) 'Len返回字符串的长度
            For i As Integer = 0 To mylenth
                Dim array1 As String() = Split(szl1, ",")
                inscmd.CommandText = "select id from zz where zzmc = ? order by id desc "
                ' The command is reused across iterations, so the previous parameter must be
                ' cleared or a second ? value would accumulate.
                inscmd.Parameters.Clear()
                inscmd.Parameters.AddWithValue("?", wrapper.EncryptData(array1(i)))
                inscmd.Connection = cnn2
                Dim rdr As OleDbDataReader
                rdr = inscmd.ExecuteReader
                Dim zzid As String
                zzid = 0
                If rdr.HasRows Then
                    Do While rdr.Read()
                        zzid = rdr("id")
                        ' The sex combo selects the filter: empty applies none, 男 excludes rows
                        ' whose zzfk equals GynecologyCode, and 女 excludes InternalMedicineCode.
                        ' Any other text updates nothing.
                        If Form1.ComboBox_xb.Text = "" Then
                            Dim b1 As String = "Update  xyjb set  probility=probility+20 where probility>0 and probility<100 and id=" & zzid
                            cmd.CommandText = b1
                            cmd.ExecuteNonQuery()
                            Dim c1 As String = "Update  zyjb set  probility=probility+20 where probility>0 and probility<100 and id=" & zzid
                            cmd.CommandText = c1
                            cmd.ExecuteNonQuery()
                        End If
                        If Form1.ComboBox_xb.Text = "男" Then
                            Dim b1 As String = "Update  xyjb set  probility=probility+20  where probility>0 and probility<100 and  zzfk<>'" & GynecologyCode & "'and id=" & zzid & " "
                            cmd.CommandText = b1
                            cmd.ExecuteNonQuery()
                            Dim c1 As String = "Update  zyjb set  probility=probility+20  where probility>0 and probility<100 and zzfk<>'" & GynecologyCode & "'and id=" & zzid & ""
                            cmd.CommandText = c1
                            cmd.ExecuteNonQuery()
                        End If
                        If Form1.ComboBox_xb.Text = "女" Then
                            Dim b1 As String = "Update  xyjb set  probility=probility+20  where probility>0 and probility<100 and  zzfk<>'" & InternalMedicineCode & "'and id=" & zzid & ""
                            cmd.CommandText = b1
                            cmd.ExecuteNonQuery()
                            Dim c1 As String = "Update  zyjb set  probility=probility+20  where probility>0 and probility<100 and zzfk<>'" & InternalMedicineCode & "'and id=" & zzid & ""
                            cmd.CommandText = c1
                            cmd.ExecuteNonQuery()
                        End If
                    Loop
                End If

                ' Closing the reader on each pass lets inscmd run again on the same connection in
                ' the next iteration.
                rdr.Close()
            Next i
            inscmd.Dispose()
            cnn2.Close()
            cmd.Dispose()

            cnn2.Dispose()

        End If
    End Sub
    ''' <summary>
    ''' Adds 3 to zhongyao for every zz id matching each comma-separated symptom in TextBox_bszz,
    ''' counting the rows on ToolStripProgressBar2; ComboBox_hzzyzz must have text.
    ''' </summary>
    Public Sub jianzhen_zyfj()
        Dim num As Integer = 0

        If Form1.TextBox_bszz.Text <> "" And Form1.ComboBox_hzzyzz.Text <> "" Then
            Dim szl As String = Form1.TextBox_bszz.Text
            Dim cnn2 = New OleDbConnection(strCon_sjk)
            cnn2.Open()
            Dim cmd = New OleDbCommand
            cmd.Connection = cnn2
            Dim inscmd = New OleDbCommand
            Dim mylenth As Integer
            mylenth = Len(szl) - Len(Replace(szl, ",", "")) 'Len返回字符串的长度
            For i As Integer = 0 To mylenth
                Dim array1 As String() = Split(szl, ",")
                inscmd.CommandText = "select id from zz where zzmc = ? order by id desc "
                inscmd.Parameters.Clear()
                inscmd.Parameters.AddWithValue("?", wrapper.EncryptData(array1(i)))
                inscmd.Connection = cnn2
                Dim rdr As OleDbDataReader
                rdr = inscmd.ExecuteReader
                Dim txt_id1 As String
                txt_id1 = 0
                If rdr.HasRows Then
                    Do While rdr.Read()
                        txt_id1 = rdr("id")
                        Dim a3 As String = "Update zhongyao  set  probility=probility+3 where   id=" & txt_id1
                        cmd.CommandText = a3
                        cmd.ExecuteNonQuery()
                        ' num starts at 0 on each call and counts rows since the last reset. Once
                        ' the bar reaches 100, the bar and counter return to 0 and that row is not
                        ' counted, so the displayed figure wraps instead of giving a running
                        ' total. DoEvents repaints the bar and label during the loop.
                        If Form1.ToolStripProgressBar2.Value < 100 Then
                            num = num + 1
                            Form1.ToolStripProgressBar2.Value = num
                            Form1.ToolStripTextBox1.Text = "兼症与中药(" & num & ")"
                            Application.DoEvents()
                        Else
                            num = 0
                            Form1.ToolStripProgressBar2.Value = 0
                        End If


                    Loop
                End If
                rdr.Close()
            Next i
            inscmd.Dispose()
            cnn2.Close()
            cmd.Dispose()
            cnn2.Dispose()

        End If

    End Sub


    ''' <summary>
    ''' Lists xyjb entries with positive scores whose tezheng contains the ListBox_XYJBSSXT
    ''' selection, highest score first, with py descending breaking ties.
    ''' </summary>
    Public Sub fkjb2()
        Form1.ListBox3.Items.Clear()
        Dim cnn = New OleDbConnection(strCon_sjk)
        Dim cmd = New OleDbCommand
        cnn.Open()
        cmd.CommandText = " select xy_zzmc,tezheng,probility from xyjb where probility>0 and  tezheng like ? order by probility desc, py  desc"
        cmd.Parameters.AddWithValue("?", "%" & Form1.ListBox_XYJBSSXT.Text & "%")
        cmd.Connection = cnn
        Dim rdr1 As OleDbDataReader
        rdr1 = cmd.ExecuteReader
        While rdr1.Read()
            Dim reszz As String
            reszz = wrapper.DecryptData(rdr1("xy_zzmc"))
            ' Each item is the decrypted name, an underscore, the score and '% ', so a score of 35
            ' gives name_35% . Contains skips only identical text, so the same name with two
            ' different scores appears twice.
            If Not Form1.ListBox3.Items.Contains(reszz & "_" & rdr1("probility") & "% ") Then Form1.ListBox3.Items.Add(reszz & "_" & rdr1("probility") & "% ") '加%算是标出排列的标志
        End While
        rdr1.Close()
        cmd = Nothing
        cnn.Close()
        cnn.Dispose()
    End Sub
    ''' <summary>
    ''' Fills ComboBox_xyjbmc with the names of xyjb rows whose status is 0 and whose tezheng
    ''' contains the ComboBox_xyjbfk text, sorted by py ascending.
    ''' </summary>
    Public Sub fkjb3()

        Form1.ComboBox_xyjbmc.Items.Clear()
        Dim cnn = New OleDbConnection(strCon_sjk)
        Dim cmd = New OleDbCommand
        cnn.Open()

        cmd.CommandText = " select xy_zzmc from xyjb where status=0 and tezheng like ? order by py asc "
        cmd.Parameters.AddWithValue("?", "%" & Form1.ComboBox_xyjbfk.Text & "%")
        cmd.Connection = cnn
        Dim rdr1 As OleDbDataReader
        rdr1 = cmd.ExecuteReader
        While rdr1.Read()
            Dim resxyzz As String
            resxyzz = wrapper.DecryptData(rdr1("xy_zzmc"))
            If Not Form1.ComboBox_xyjbmc.Items.Contains(resxyzz) Then Form1.ComboBox_xyjbmc.Items.Add(resxyzz)
        End While
        ' The count is taken after duplicate names were skipped, so it reflects distinct entries.
        Form1.Label6.Text = Form1.ComboBox_xyjbmc.Items.Count
        rdr1.Close()
        cmd = Nothing
        cnn.Close()
        cnn.Dispose()

    End Sub
    ''' <summary>
    ''' For the disease chosen in ComboBox_xyjbmc, joins xyjb to zz on id to collect its symptom
    ''' names and the text after the first '|' of tezheng.
    ''' </summary>
    Public Sub xjjbyzz()

        If Form1.ComboBox_xyjbmc.Text <> "" Then
            Dim strOutput1 As String
            Dim strOutput2 As String
            Form1.ComboBox_xzbszz.Items.Clear()
            Dim resxyzz As String
            resxyzz = Form1.ComboBox_xyjbmc.Text
            Dim cnn = New OleDbConnection(strCon_sjk)
            Dim cmd = New OleDbCommand
            cnn.Open()
            Dim inscmd = New OleDbCommand
            inscmd.Connection = cnn

            cmd.CommandText = "select zzmc,tezheng from xyjb,zz where xy_zzmc=? and xyjb.id=zz.id  "
            cmd.Parameters.AddWithValue("?", wrapper.EncryptData(Form1.ComboBox_xyjbmc.Text))
            cmd.Connection = cnn
            Dim rdr1 As OleDbDataReader
            rdr1 = cmd.ExecuteReader
            If rdr1.HasRows Then
                Do While rdr1.Read()
                    Dim strLine As String = Trim(rdr1("tezheng"))
                    Dim SplitStr As String() = Split(strLine, "|")
                    strOutput1 = String.Join("|", SplitStr, 0, 1)
                    ' Everything after the first '|' is rejoined, so 'a|b|c' gives 'b|c'; with no
                    ' '|' the count is 0 and the result is empty. Each row overwrites
                    ' ComboBox_xyjbfk, so the last row read wins.
                    strOutput2 = String.Join("|", SplitStr, 1, SplitStr.Length - 1)
                    Form1.ComboBox_xyjbfk.Text = Trim(strOutput2)

                    Dim resszz As String
                    resszz = wrapper.DecryptData(rdr1("zzmc"))
                    ' ComboBox_hzzyzz is not cleared here, so names from earlier calls stay in the
                    ' list and Contains skips repeats.
                    If Not Form1.ComboBox_hzzyzz.Items.Contains(resszz) Then Form1.ComboBox_hzzyzz.Items.Add(resszz)

                Loop
            End If
            rdr1.Close()
            cnn.Close()
            cnn.Dispose()
            cmd.Dispose()

        End If
    End Sub

End Class
