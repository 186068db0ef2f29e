' Patient-record lookup for the main form: choosing a patient in ComboBox_zhxm loads that
' patient's visits, keyed by the date-valued id column, into ComboBox5. Choosing a visit then
' fills the record fields and splits its treatment text into matched lines. The caption buttons
' build a query string in TextBox2, whose TextChanged handler searches the zz table in the
' strCon_sjk database, decrypts each name and splits it into main-name and type lists. Button1
' lists earlier records that share a chief complaint. Every query uses OleDb positional "?"
' parameters, so the order of the Parameters calls must match the order of the "?" marks.
Imports System.Data.OleDb
Imports System.Text.RegularExpressions
Imports System.Media
Imports System.Drawing.Printing
Imports System.Net.Sockets
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Loads one visit of the named patient, fills the record fields, then matches each
    ''' "|"-separated treatment segment against the ComboBoxywxc items. The visit text goes through
    ''' CDate because id is a date column, so it has to parse as a date.
    ''' </summary>
    Private Sub ComboBox5_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox5.SelectedIndexChanged
        Dim lx1 As String = ""
        ' "Or" evaluates both sides; if either box is empty the handler shows a message and stops
        ' before opening a connection.
        If ComboBox5.Text = "" Or ComboBox_zhxm.Text = "" Then
            MsgBox("患者患者姓名或就诊时间没选")
            Exit Sub
        End If


        Dim i As Integer
        Dim myConnection As OleDb.OleDbConnection = New OleDb.OleDbConnection(strCon)
        Dim myCommand As OleDb.OleDbCommand = New OleDb.OleDbCommand
        myConnection.Open()
        Dim myReader As OleDb.OleDbDataReader = Nothing
        Try
        ' The two "?" marks are bound by position, so the name must be added first and the date
        ' second.
        myCommand.CommandText = " select  * from  zhuanzhebl where 患者姓名=? and  id=? "
        myCommand.Parameters.AddWithValue("?", ComboBox_zhxm.Text)
        myCommand.Parameters.Add("?", OleDb.OleDbType.Date).Value = CDate(Trim(ComboBox5.Text))
        myCommand.Connection = myConnection
        myReader = myCommand.ExecuteReader
        ' Only these fields are cleared beforehand; the others keep their old text when no row
        ' matches.
        ComboBox_blzyzz.Text = ""
        TextBox9.Text = ""
        TextBox10.Text = ""
        TextBox11.Text = ""
        TextBox12.Text = ""
        RichTextBoxzysm.Text = ""


        While myReader.Read
            ' Maps the 疗效 codes 0 to 3 onto a text in lx1; a code outside that range leaves lx1
            ' empty.
            If Trim(myReader.Item("疗效")) = 1 Then lx1 = "效佳"
            If Trim(myReader.Item("疗效")) = 2 Then lx1 = "较好"
            If Trim(myReader.Item("疗效")) = 3 Then lx1 = "无效"
            If Trim(myReader.Item("疗效")) = 0 Then lx1 = "不详"
            ComboBox_zuzi.Text = Trim(myReader.Item("住址"))
            ComboBo_lxfs.Text = Trim(myReader.Item("联系方式"))
            ComboBox_NL.Text = Trim(myReader.Item("年龄1"))
            ComboBox_blzyzz.Text = Trim(myReader.Item("主诉"))
            TextBox9.Text = Trim(myReader.Item("seme"))
            TextBox14.Text = Trim(myReader.Item("现病史"))
            ComboBox_xyjb.Text = Trim(myReader.Item("bzmc"))
            TextBox10.Text = Trim(myReader.Item("zyzx"))
            TextBox11.Text = Trim(myReader.Item("治法"))
            TextBox12.Text = Trim(myReader.Item("方剂名称"))

            ' Kept in the form-level _relatedTreatments so the splitting loop can use it after the
            ' reader is closed; if no row matched, that loop works on whatever value the field
            ' held before.
            _relatedTreatments = Trim(myReader.Item("治疗"))

            ' Code 0 shows the raw treatment list with each "|" replaced by three spaces; any
            ' other code shows the stored feedback column instead.
            If Trim(myReader.Item("疗效")) = 0 Then
                TextBox13_bl.Text = Replace(_relatedTreatments, "|", "   ")

            Else

                TextBox13_bl.Text = myReader.Item("治疗情况反馈")
            End If
        End While
        Finally
        ' The Finally block releases the reader, connection and command even when a field read
        ' throws, for example Trim on a missing value.
        If myReader IsNot Nothing Then myReader.Close()
        myConnection.Close()
        myConnection.Dispose()
        myCommand.Dispose()
        End Try


        ListBox10.Items.Clear()
        ListBoxycfy.Items.Clear()

        ' The number of pipes is the length minus the length without pipes, so the loop runs once
        ' per segment: "a|b|c" has length 5 and 3 without pipes, so i goes from 0 to 2. An empty
        ' string gives a single pass over "".
        For i = 0 To Len(_relatedTreatments) - Len(Replace(_relatedTreatments, "|", ""))
            Dim jl1() As String
            jl1 = Split(_relatedTreatments, "|")
            Dim j As Int16
            ' Scans every ComboBoxywxc item from last to first. Each item found inside the segment
            ' adds the item to ListBox10 and the whole segment to ListBoxycfy, so the two lists
            ' stay index-aligned. A segment that contains two items appears twice.
            For j = ComboBoxywxc.Items.Count - 1 To 0 Step -1
                If InStr(jl1(i), ComboBoxywxc.Items(j)) > 0 Then
                    ListBox10.Items.Add(ComboBoxywxc.Items(j))
                    ListBoxycfy.Items.Add(jl1(i))
                End If
            Next
        Next
    End Sub

    ''' <summary>
    ''' Finds patient rows whose pinyin or name contains the typed text. It resets the visit lists
    ''' first, then refills the demographics and visit ids and copies the demographics into the "1"
    ''' controls.
    ''' </summary>
    Private Sub ComboBox_zhxm_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox_zhxm.SelectedIndexChanged

        ComboBox5.Items.Clear()
        ComboBox17.Items.Clear()
        ComboBox_zuzi.Items.Clear()
        ComboBo_lxfs.Items.Clear()
        ComboBox_xyjb.Text = ""
        ComboBox5.Text = ""
        ComboBox17.Text = ""
        ComboBox_blzyzz.Text = ""
        Dim id0 As String = ""
        Dim myConnection As OleDb.OleDbConnection
        Dim myCommand As OleDb.OleDbCommand
        Dim myReader As OleDb.OleDbDataReader
        If ComboBox_zhxm.Text <> "" Then
            myConnection = New OleDb.OleDbConnection(strCon)
            myCommand = New OleDb.OleDbCommand
            myConnection.Open()
            ' The same pattern is added twice because OleDb binds parameters by position, not by
            ' name.
            myCommand.CommandText = " select  * from zhuanzhebl where 拼音 like ? or 患者姓名 like ? order by id desc"
            myCommand.Parameters.AddWithValue("?", "%" & Trim(ComboBox_zhxm.Text) & "%")
            myCommand.Parameters.AddWithValue("?", "%" & Trim(ComboBox_zhxm.Text) & "%")
            myCommand.Connection = myConnection
            myReader = myCommand.ExecuteReader
            ' A double negative: GroupBox15 becomes visible when at least one row matched, and
            ' this handler never hides it.
            If Not myReader.HasRows = False Then GroupBox15.Visible = True
            ' Rows arrive newest id first. The single-value fields are overwritten on every row,
            ' so after the loop they hold the last row read, the oldest match, which may be a
            ' different patient whose name also fits the pattern. ComboBox5 and ComboBox17 receive
            ' every id, newest first.
            While (myReader.Read)
                id0 = myReader.Item("id")
                ComboBox_xb.Text = Trim(myReader("性别"))
                ComboBox_NL.Text = Trim(myReader("年龄1"))
                ComboBox2.Text = Trim(myReader("年龄2"))
                ComboBox_jg.Text = Trim(myReader("籍贯"))
                ComboBox_mz.Text = Trim(myReader("民族"))
                ComboBox_Hｙ.Text = Trim(myReader("婚否"))
                ComboBox_ZYE.Text = Trim(myReader("职业"))
                TextBox_yegms.Text = Trim(myReader("过敏"))
                ComboBox_zuzi.Text = Trim(myReader("住址"))
                ComboBo_lxfs.Text = Trim(myReader("联系方式"))
                TextBox_sfzh.Text = Trim(myReader("身份证号"))
                ComboBox5.Items.Add(Trim(myReader.Item("id")))
                ComboBox17.Items.Add(Trim(myReader.Item("id")))
                ' Addresses are de-duplicated, but a contact entry is added for every row, repeats
                ' included.
                If Not ComboBox_zuzi.Items.Contains(Trim(myReader("住址"))) Then
                    ComboBox_zuzi.Items.Add(Trim(myReader("住址")))
                End If
                ComboBo_lxfs.Items.Add(Trim(myReader("联系方式")))
            End While
            myReader.Close()
            myCommand.Dispose()
            myConnection.Close()

            ' The copies are refreshed only when a name was given; with an empty name they keep
            ' their previous text.
            ComboBox_xb1.Text = ComboBox_xb.Text
            ComboBox_NL1.Text = ComboBox_NL.Text
            ComboBox2_1.Text = ComboBox2.Text
            ComboBox_jg1.Text = ComboBox_jg.Text
            ComboBox_mz1.Text = ComboBox_mz.Text
            ComboBox_Hｙ1.Text = ComboBox_Hｙ.Text
            ComboBox_ZYE1.Text = ComboBox_ZYE.Text
            TextBox_yegms1.Text = TextBox_yegms.Text
            ComboBox_zuzi1.Text = ComboBox_zuzi.Text
            ComboBo_lxfs1.Text = ComboBo_lxfs.Text
            TextBox_sfzh1.Text = TextBox_sfzh.Text
            ComboBox_zhxm1.Text = ComboBox_zhxm.Text
        End If

    End Sub

    ''' <summary>
    ''' Each caption button appends its own Text to TextBox2 and trims the result. The change raises
    ''' TextBox2_TextChanged, which reruns the search.
    ''' </summary>
    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click
        TextBox2.Text = Trim(TextBox2.Text + Button6.Text)
    End Sub

    ''' <summary>
    ''' This handler and the ones after it do the same thing inside an empty Try/Catch, so any
    ''' exception is ignored without notice.
    ''' </summary>
    Private Sub Button7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button7.Click
        Try
            TextBox2.Text = Trim(TextBox2.Text + Button7.Text)
        Catch ex As Exception
        End Try
    End Sub

    Private Sub Button9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button9.Click
        Try
            TextBox2.Text = Trim(TextBox2.Text + Button9.Text)
        Catch ex As Exception
        End Try
    End Sub

    Private Sub Button10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button10.Click
        Try
            TextBox2.Text = Trim(TextBox2.Text + Button10.Text)
        Catch ex As Exception
        End Try
    End Sub

    Private Sub Button28_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button28.Click
        Try
            TextBox2.Text = Trim(TextBox2.Text + Button28.Text)
        Catch ex As Exception
        End Try
    End Sub

    Private Sub Button13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button13.Click
        Try
            TextBox2.Text = Trim(TextBox2.Text + Button13.Text)
        Catch ex As Exception
        End Try
    End Sub

    Private Sub Button14_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button14.Click
        Try
            TextBox2.Text = Trim(TextBox2.Text + Button14.Text)
        Catch ex As Exception
        End Try
    End Sub

    Private Sub Button15_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button15.Click
        Try
            TextBox2.Text = Trim(TextBox2.Text + Button15.Text)
        Catch ex As Exception
        End Try
    End Sub

    Private Sub Button16_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button16.Click
        Try
            TextBox2.Text = Trim(TextBox2.Text + Button16.Text)
        Catch ex As Exception
        End Try
    End Sub

    Private Sub Button17_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button17.Click
        Try
            TextBox2.Text = Trim(TextBox2.Text + Button17.Text)
        Catch ex As Exception
        End Try
    End Sub

    Private Sub Button18_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button18.Click
        Try
            TextBox2.Text = Trim(TextBox2.Text + Button18.Text)
        Catch ex As Exception
        End Try
    End Sub

    Private Sub Button19_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button19.Click
        Try
            TextBox2.Text = Trim(TextBox2.Text + Button19.Text)
        Catch ex As Exception
        End Try
    End Sub
    Private Sub Button20_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button20.Click
        Try
            TextBox2.Text = Trim(TextBox2.Text + Button20.Text)
        Catch ex As Exception
        End Try
    End Sub

    Private Sub Button21_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button21.Click
        Try
            TextBox2.Text = Trim(TextBox2.Text + Button21.Text)
        Catch ex As Exception
        End Try
    End Sub

    Private Sub Button22_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button22.Click
        Try
            TextBox2.Text = Trim(TextBox2.Text + Button22.Text)
        Catch ex As Exception
        End Try
    End Sub

    Private Sub Button23_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button23.Click
        Try
            TextBox2.Text = Trim(TextBox2.Text + Button23.Text)
        Catch ex As Exception
        End Try
    End Sub

    Private Sub Button24_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button24.Click
        Try
            TextBox2.Text = Trim(TextBox2.Text + Button24.Text)
        Catch ex As Exception
        End Try
    End Sub

    Private Sub Button25_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button25.Click
        Try
            TextBox2.Text = Trim(TextBox2.Text + Button25.Text)
        Catch ex As Exception
        End Try
    End Sub

    Private Sub Button26_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button26.Click
        Try
            TextBox2.Text = Trim(TextBox2.Text + Button26.Text)
        Catch ex As Exception
        End Try
    End Sub

    Private Sub Button27_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button27.Click
        Try
            TextBox2.Text = Trim(TextBox2.Text + Button27.Text)
        Catch ex As Exception
        End Try
    End Sub

    Private Sub Button29_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button29.Click
        Try
            TextBox2.Text = Trim(TextBox2.Text + Button29.Text)
        Catch ex As Exception
        End Try
    End Sub

    Private Sub Button30_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button30.Click
        Try
            TextBox2.Text = Trim(TextBox2.Text + Button30.Text)
        Catch ex As Exception
        End Try
    End Sub

    Private Sub Button31_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button31.Click
        Try
            TextBox2.Text = Trim(TextBox2.Text + Button31.Text)
        Catch ex As Exception
        End Try
    End Sub

    Private Sub Button32_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button32.Click
        Try
            TextBox2.Text = Trim(TextBox2.Text + Button32.Text)
        Catch ex As Exception
        End Try
    End Sub

    Private Sub Button33_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button33.Click
        Try
            TextBox2.Text = Trim(TextBox2.Text + Button33.Text)
        Catch ex As Exception
        End Try
    End Sub

    Private Sub Button34_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button34.Click
        Try
            TextBox2.Text = Trim(TextBox2.Text + Button34.Text)
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Clicking the box empties it, so TextChanged takes its empty branch and clears the three
    ''' lists.
    ''' </summary>
    Private Sub TextBox2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox2.Click
        TextBox2.Text = ""
    End Sub

    ''' <summary>
    ''' Searches symptom names by pinyin, excludes categories by sex, decrypts each match and splits
    ''' it into a main name and a bracketed type. It auto-selects a list entry when only one
    ''' remains.
    ''' </summary>
    Private Sub TextBox2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox2.TextChanged
        Cursor = Cursors.WaitCursor

        If TextBox2.Text <> "" Then
            Try

                ComboBox_hzzyzz.Items.Clear()
                ComboBox_zztd.Items.Clear()
                ComboBox_xzbszz.Items.Clear()

                Dim hz, mz, xb, ks, zdlb As String

                Dim id As String = ""
                xb = ComboBox_xb.Text
                ' ks is concatenated into the SQL as a literal and is always "xyjbmc", so rows
                ' whose zzfk equals that text are excluded.
                ks = "xyjbmc"
                zdlb = ""
                Dim bz As String = ""

                ' AscW gives a value outside 0..255 for a double-byte (Chinese) last character. In
                ' that case the whole text is converted to pinyin, and bz keeps the Chinese to
                ' filter rows. For Latin input bz stays empty; InStr with an empty search string
                ' returns 1 for a non-empty name, so every row passes.
                _queryText = AscW(Mid(TextBox2.Text, Len(TextBox2.Text), 1))


                If _queryText < 0 Or _queryText > 255 Then
                    _queryText = Simple3Des.GetChineseSpell(TextBox2.Text)
                    bz = TextBox2.Text
                Else
                    _queryText = TextBox2.Text
                End If

                Dim myConnection As OleDb.OleDbConnection
                Dim myCommand As OleDb.OleDbCommand
                Dim myReader As OleDb.OleDbDataReader = Nothing

                myConnection = New OleDb.OleDbConnection(strCon_sjk)
                myCommand = New OleDb.OleDbCommand

                myConnection.Open()
                Try

                ' The sex box picks the extra exclusion: 男 excludes _primaryCode, 女 excludes
                ' _secondaryCode, and an empty box adds none. Appending "" turns Nothing into an
                ' empty string. Any other sex text sets no command, so ExecuteReader throws and
                ' the outer Catch ends the search with the lists already cleared.
                If xb = "男" Then
                    myCommand.CommandText = " select zzmc from zz where py like ?   and zzfk<>? and zzfk<>'" + ks + "' group by zzmc order by zzmc asc"
                    myCommand.Parameters.AddWithValue("?", "%" & Trim(_queryText) & "%")
                    myCommand.Parameters.AddWithValue("?", _primaryCode & "")
                End If
                If xb = "女" Then
                    myCommand.CommandText = " select zzmc from zz where py like ?   and zzfk<>? and zzfk<>'" + ks + "' group by zzmc order by zzmc asc"
                    myCommand.Parameters.AddWithValue("?", "%" & Trim(_queryText) & "%")
                    myCommand.Parameters.AddWithValue("?", _secondaryCode & "")
                End If
                If xb = "" Then
                    myCommand.CommandText = " select zzmc from zz where py like ?  and zzfk<>'" + ks + "'  group by zzmc order by zzmc asc"
                    myCommand.Parameters.AddWithValue("?", "%" & Trim(_queryText) & "%")
                End If

                myCommand.Connection = myConnection

                myReader = myCommand.ExecuteReader

                hz = ""
                mz = ""
                id = ""
                Dim hz1 As String

                ' zzmc is stored encrypted, so the Chinese filter bz cannot go into the SQL. Each
                ' name is decrypted here and kept in id only if it contains bz. id is not reset
                ' per row, so a rejected row reprocesses the previous match, and the Contains
                ' checks keep it from being added twice.
                While myReader.Read
                    If InStr(wrapper.DecryptData(myReader.Item("zzmc")), bz) > 0 Then id = wrapper.DecryptData(myReader.Item("zzmc"))

                    ComboBox_xyjbmc.Text = ""
                    hz1 = id
                    ' Handles names of the form "X(Y)z". Split on "(" gives X and "Y)z", so hz is
                    ' X. mz rejoins everything after the first "(" to give "Y)z". Splitting that
                    ' on ")" and taking the first part gives zdlb = Y.
                    If InStr(hz1, "(") > 0 Then
                        Dim cfbm2() As String
                        cfbm2 = Split(hz1, "(")
                        hz = String.Join("(", cfbm2, 0, 1)
                        mz = String.Join("(", cfbm2, 1, cfbm2.Length - 1)
                        Dim mz1() As String
                        mz1 = Split(mz, ")")
                        zdlb = String.Join(")", mz1, 0, 1)
                        If Not ComboBox_hzzyzz.Items.Contains(hz) Then ComboBox_hzzyzz.Items.Add(hz)
                        If Not ComboBox_zztd.Items.Contains(zdlb) Then ComboBox_zztd.Items.Add(zdlb)
                    Else

                        ' A name without "(" goes into the main list whole and adds nothing to
                        ' ComboBox_zztd.
                        If Not ComboBox_hzzyzz.Items.Contains(id) Then ComboBox_hzzyzz.Items.Add(id)

                    End If


                End While
                ' The auto-select happens only when the last kept name had brackets. A list with
                ' exactly one distinct entry then gets that entry as its text.
                If InStr(id, "(") > 0 Then
                    If ComboBox_hzzyzz.Items.Count = 1 Then ComboBox_hzzyzz.Text = hz
                    If ComboBox_zztd.Items.Count = 1 Then ComboBox_zztd.Text = zdlb
                End If

                Finally
                    ' The reader, connection and command are released even when a read or decrypt
                    ' throws; the exception then reaches the outer Catch.
                    If myReader IsNot Nothing Then myReader.Close()
                    myConnection.Close()
                    myConnection.Dispose()
                    myCommand.Dispose()
                End Try

                ' A single main-name match opens the drop-down so it can be picked at once.
                If ComboBox_hzzyzz.Items.Count = 1 Then
                    ComboBox_hzzyzz.DroppedDown = True

                End If

            Catch ex As Exception

            End Try
            ' Label22 is refreshed even after a swallowed error and shows the main-list count at
            ' that point.
            Label22.Text = "主要病证(" & ComboBox_hzzyzz.Items.Count & ")"
        Else
            ComboBox_hzzyzz.Items.Clear()
            ComboBox_xzbszz.Items.Clear()
            ComboBox_zztd.Items.Clear()
        End If
        Label1.Text = "伴随"
        ' Runs on both branches and after a caught error, restoring the cursor set at the start.
        Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Lists earlier records with the same chief complaint, newest id2 first. The query skips 疗效
    ''' codes 0 and 3, which the visit handler maps to 不详 and 无效. Nothing happens when no complaint
    ''' is chosen.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click

        If ComboBox_yxzz.Text = "" Then Exit Sub

        ListBox1.Items.Clear()

        Dim myConnection As OleDb.OleDbConnection = New OleDb.OleDbConnection(strCon)
        Dim myCommand As OleDb.OleDbCommand = New OleDb.OleDbCommand
        myConnection.Open()
        myCommand.CommandText = " select id2, 患者姓名,id from zhuanzhebl   where  主诉=? and 疗效<> 0 and  疗效<> 3  order by id2 desc"
        myCommand.Parameters.AddWithValue("?", ComboBox_yxzz.Text)
        myCommand.Connection = myConnection
        Dim myReader As OleDb.OleDbDataReader = myCommand.ExecuteReader

        While myReader.Read
            ' Each entry is "id2 name" trimmed, then seven spaces, then the visit date formatted
            ' as yyyy-MM-dd HH:mm.
            ListBox1.Items.Add(Trim(myReader.Item("id2") & " " & myReader.Item("患者姓名")) & "       " & Format(myReader.Item("id"), "yyyy-MM-dd HH:mm"))
        End While

        myReader.Close()
        myConnection.Close()
        myConnection.Dispose()
        myCommand.Dispose()
        ' Shows the number of listed records with the 位 suffix.
        Label70.Text = ListBox1.Items.Count & "位"

    End Sub


End Class
