' Event handlers for a Windows Forms form that read and write an OLE DB database through the
' connection string strCon_sjk. Each handler opens its own connection, runs commands with
' positional ? parameters, and closes the connection before returning, so handlers share no
' connection. Names are stored as wrapper.EncryptData output and found by encrypting the search
' text, so every lookup depends on EncryptData returning the same output for the same input.
' Handlers pass data through shared controls: Button9 fills ComboBox6, Button8 filters it into
' ListBox4, Button10, Button11 and Button18 work from those lists, and list selections copy text
' into ComboBox3 for Button1 and Button2.
Imports System.Data.OleDb
Partial Public Class SyndromeDiagnosisForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Button5's caption gets the ComboBox6 count appended by Button9.
    ''' </summary>
    Friend WithEvents Button5 As System.Windows.Forms.Button
    ''' <summary>
    ''' A selection in ListBox2 copies its text into ComboBox_xyjb.
    ''' </summary>
    Friend WithEvents ListBox2 As System.Windows.Forms.ListBox
    ''' <summary>
    ''' Button7 sets this to the count of ListBox3 entries after it rebuilds that list.
    ''' </summary>
    Friend WithEvents Label20 As System.Windows.Forms.Label

    ''' <summary>
    ''' Adds a zyjb row whose id is one more than the current max(id). If max(id) is 57, the new id
    ''' is 58; on an empty table it is 1. The insert is skipped when ComboBox3's text matches an
    ''' item in its own list or ComboBox2's text matches an item in its list. Nothing happens when
    ''' ComboBox3 is empty.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Dim cm As OleDbCommand
        Dim cn As New OleDbConnection(strCon_sjk)
        Dim dr As OleDbDataReader
        Dim sqlstr As String
        ' An aggregate query returns exactly one row even when the table is empty, so the single
        ' Read below always has a row to read.
        sqlstr = "select max(id)  from zyjb   "

        cn.Open()
        cm = New OleDbCommand(sqlstr, cn)
        dr = cm.ExecuteReader

        dr.Read()
        Dim aid As Integer
        ' On an empty table max(id) is NULL, and aid stays 0.
        If Not IsDBNull(dr.Item(0)) Then aid = dr.Item(0)

        ' The max lookup uses its own connection, which is closed before the insert opens another
        ' one.
        cn.Close()
        cn.Dispose()
        dr.Close()
        cm.Dispose()


        If ComboBox3.Text <> "" Then


            Dim jg As String
            Dim jg2 As String
            Dim nn As Int16
            Dim a As Int16
            jg = ""
            ' The loop walks the whole list from the end and does not stop at the first hit. The
            ' marker string only records that a match was found. The = comparison between an
            ' Object item and a String is late-bound VB string equality.
            For nn = ComboBox3.Items.Count - 1 To 0 Step -1
                If ComboBox3.Items(nn) = ComboBox3.Text Then
                    jg = "rttyu"

                End If


            Next
            jg2 = ""
            For a = ComboBox2.Items.Count - 1 To 0 Step -1
                If ComboBox2.Items(a) = ComboBox2.Text Then
                    jg2 = "rttyu"

                End If


            Next

            ' A match in either list blocks the insert, so the name and the ComboBox2 value must
            ' both be new.
            If jg = "rttyu" Or jg2 = "rttyu" Then
                MsgBox(ComboBox3.Text & "或" & ComboBox2.Text & "已存在")
            Else



                Dim jcgz As String = ""
                ' An empty ComboBox9 is replaced with a fixed default text, so the xyjb column
                ' never receives an empty string from this path.
                If ComboBox9.Text = "" Then
                    jcgz = "无相关西医疾病"
                Else
                    jcgz = ComboBox9.Text
                End If

                Dim mycon_zjzldb As New OleDbConnection(strCon_sjk)

                Dim mylog_zjzldb As New OleDbCommand
                Dim mycom_zjzldb As New OleDbCommand
                Dim strSQL_zjzldb As String


                mycom_zjzldb.Connection = mycon_zjzldb
                mycon_zjzldb.Open()
                ' OLE DB binds ? markers by position, not by name. The AddWithValue calls must
                ' follow the column order id, py, zy_zzmc, binji, xyjb, sm, and names such as @id
                ' play no part in binding.
                strSQL_zjzldb = "insert into zyjb(id,py,zy_zzmc,binji,xyjb,sm) values (?,?,?,?,?,?) "
                mycom_zjzldb.CommandText = strSQL_zjzldb
                mycom_zjzldb.Parameters.AddWithValue("@id", aid + 1)
                ' py holds GetChineseSpell of the plain text, while zy_zzmc holds the encrypted
                ' form of the same text.
                mycom_zjzldb.Parameters.AddWithValue("@py", Simple3Des.GetChineseSpell(ComboBox3.Text))
                mycom_zjzldb.Parameters.AddWithValue("@zy_zzmc", wrapper.EncryptData(ComboBox3.Text))
                mycom_zjzldb.Parameters.AddWithValue("@binji", TextBox3.Text)
                mycom_zjzldb.Parameters.AddWithValue("@xyjb", jcgz)
                mycom_zjzldb.Parameters.AddWithValue("@sm", TextBox1.Text)

                mycom_zjzldb.ExecuteNonQuery()
                mycom_zjzldb.Dispose()
                mycon_zjzldb.Close()
                mycon_zjzldb.Dispose()

                mylog_zjzldb.Dispose()
                ' Adding the new name to ComboBox3 lets a second click with the same text be
                ' caught by the duplicate scan without another query.
                ComboBox3.Items.Add(ComboBox3.Text)

                MsgBox("已添加" & ComboBox3.Text)
            End If
        End If
    End Sub


    ''' <summary>
    ''' Updates the zyjb row whose id equals ComboBox2's text, after a Yes/No confirmation. Both
    ''' ComboBox2 and ComboBox3 must be non-empty. Choosing No does nothing.
    ''' </summary>
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        If ComboBox2.Text <> "" And ComboBox3.Text <> "" Then


            Dim jg As MsgBoxResult
            jg = MsgBox("需要修改 " & ComboBox3.Text & "?", MsgBoxStyle.YesNo)

            If jg = MsgBoxResult.Yes Then


                Dim xyjbzz As String
                If ComboBox9.Text = "" Then
                    xyjbzz = "无相关西医疾病"
                Else
                    xyjbzz = ComboBox9.Text
                End If

                Dim mycon_zjzldb As New OleDbConnection(strCon_sjk)
                Dim mycom_zjzldb As New OleDbCommand
                Dim strSQL_zjzldb As String
                mycon_zjzldb.Open()
                mycom_zjzldb.Connection = mycon_zjzldb
                ' The parameters are bound in the order py, zy_zzmc, binji, sm, xyjb, id. Moving
                ' the sm and xyjb AddWithValue lines would write each value into the other column,
                ' because binding is positional.
                strSQL_zjzldb = "update zyjb  set py=?, zy_zzmc=?, binji=?, sm=?, xyjb=? where  id=?"

                mycom_zjzldb.CommandText = strSQL_zjzldb
                mycom_zjzldb.Parameters.AddWithValue("@py", Simple3Des.GetChineseSpell(ComboBox3.Text))
                mycom_zjzldb.Parameters.AddWithValue("@zy_zzmc", wrapper.EncryptData(ComboBox3.Text))
                ' This path trims binji and sm, while Button1's insert stores them exactly as
                ' typed.
                mycom_zjzldb.Parameters.AddWithValue("@binji", Trim(TextBox3.Text))
                mycom_zjzldb.Parameters.AddWithValue("@sm", Trim(TextBox1.Text))
                mycom_zjzldb.Parameters.AddWithValue("@xyjb", xyjbzz)
                ' The id is passed as ComboBox2's raw string, and the where clause compares it
                ' with the id column.
                mycom_zjzldb.Parameters.AddWithValue("@id", ComboBox2.Text)
                mycom_zjzldb.ExecuteNonQuery()

                mycom_zjzldb.Dispose()
                mycon_zjzldb.Close()
                mycon_zjzldb.Dispose()
                MsgBox("已修改" & ComboBox3.Text)
            Else

            End If

        End If
    End Sub

    Private Sub ListBox2_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ListBox2.SelectedIndexChanged
        ComboBox_xyjb.Text = ListBox2.Text
    End Sub

    ''' <summary>
    ''' Fills ListBox3 with every ComboBox3 entry that has no fangji row with the same encrypted
    ''' zzmc, then shows the count in Label20. With an empty ComboBox3, ListBox3 is still cleared
    ''' and Label20 shows 0.
    ''' </summary>
    Private Sub Button7_Click(sender As Object, e As EventArgs) Handles Button7.Click
        'listbox3
        ListBox3.Items.Clear()
        If ComboBox3.Items.Count > 0 Then


            Dim mycon_zyjbdb As New OleDbConnection(strCon_sjk)
            Dim mylog_zyjbdb As New OleDbCommand
            mycon_zyjbdb.Open()
            mylog_zyjbdb.Connection = mycon_zyjbdb
            Dim strSQL_zyjbdb As String
            Dim mylog_fangjidb As New OleDbCommand


            Dim a As Integer
            ' One reader is opened per item on the same connection. Closing it at the end of each
            ' pass is required, because an OleDbConnection cannot run a new reader while another
            ' is still open.
            For a = 0 To ComboBox3.Items.Count - 1

                mylog_fangjidb.CommandText = "select zzmc from   fangji where zzmc=? "
                ' Clearing the parameters first keeps the one positional value for this item;
                ' otherwise values from earlier passes would pile up on the reused command.
                mylog_fangjidb.Parameters.Clear()
                mylog_fangjidb.Parameters.AddWithValue("@zzmc", wrapper.EncryptData(ComboBox3.Items(a)))

                mylog_fangjidb.Connection = mycon_zyjbdb
                Dim dr As OleDbDataReader
                dr = mylog_fangjidb.ExecuteReader

                If dr.HasRows = False Then


                    ListBox3.Items.Add(ComboBox3.Items(a))

                End If


                dr.Close()

            Next

            mylog_fangjidb.Dispose()


            mylog_zyjbdb.Dispose()
            mycon_zyjbdb.Close()
            mycon_zyjbdb.Dispose()

        End If


        Label20.Text = ListBox3.Items.Count
    End Sub

    Private Sub ListBox3_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ListBox3.SelectedIndexChanged
        ComboBox3.Text = ListBox3.Text
    End Sub

    ''' <summary>
    ''' Fills ComboBox6 with the decrypted zzmc values of zz rows whose id lies strictly between the
    ''' two fixed bounds. The group by removes duplicates among the stored encrypted values, and the
    ''' Contains check removes any that remain after decryption.
    ''' </summary>
    Private Sub Button9_Click(sender As Object, e As EventArgs) Handles Button9.Click
        Dim cn As New OleDbConnection(strCon_sjk)
        Dim cm As New OleDbCommand

        cn.Open()
        ComboBox6.Items.Clear()
        ' The rows come back in descending order of the encrypted text, so the combo's order
        ' follows the ciphertext, not the decrypted names.
        cm.CommandText = " select zzmc  from zz   where  id >1945501 and id<6660005  group by zzmc order by zzmc desc "

        cm.Connection = cn
        Dim dr As OleDbDataReader
        dr = cm.ExecuteReader

        While dr.Read()
            Dim a As String
            a = wrapper.DecryptData(dr("zzmc"))
            If Not ComboBox6.Items.Contains(a) Then
                ComboBox6.Items.Add(a)
            End If
        End While

        dr.Close()
        cn.Close()
        cn.Dispose()


        ' The count is appended to whatever caption Button5 already has. A caption "X" with 120
        ' items becomes "X120", and a second click makes it "X120120".
        Button5.Text = Button5.Text & ComboBox6.Items.Count
    End Sub

    ''' <summary>
    ''' Rebuilds ListBox4 from the ComboBox6 entries that have at least one zz row whose id also
    ''' appears in zhongyao. The count goes to Label21.
    ''' </summary>
    Private Sub Button8_Click(sender As Object, e As EventArgs) Handles Button8.Click
        ListBox4.Items.Clear()
        If ComboBox6.Items.Count > 0 Then


            Dim mycon_zyjbdb As New OleDbConnection(strCon_sjk)
            Dim mylog_zyjbdb As New OleDbCommand
            mycon_zyjbdb.Open()
            mylog_zyjbdb.Connection = mycon_zyjbdb
            Dim strSQL_zyjbdb As String
            Dim mylog_fangjidb As New OleDbCommand


            Dim a As Integer
            For a = 0 To ComboBox6.Items.Count - 1

                mylog_fangjidb.CommandText = "select zzmc  from   zz,zhongyao where zzmc=? and zz.id=zhongyao.id "
                mylog_fangjidb.Parameters.Clear()
                mylog_fangjidb.Parameters.AddWithValue("@zzmc", wrapper.EncryptData(ComboBox6.Items(a)))

                mylog_fangjidb.Connection = mycon_zyjbdb
                Dim dr As OleDbDataReader
                dr = mylog_fangjidb.ExecuteReader

                If dr.HasRows = True Then


                    ' The join can return several rows for one name. The Contains check adds each
                    ' name to ListBox4 at most once.
                    While dr.Read
                        If Not ListBox4.Items.Contains(ComboBox6.Items(a)) Then
                            ListBox4.Items.Add(ComboBox6.Items(a))
                        End If
                    End While

                End If


                dr.Close()

            Next

            mylog_fangjidb.Dispose()


            mylog_zyjbdb.Dispose()
            mycon_zyjbdb.Close()
            mycon_zyjbdb.Dispose()

        End If


        Label21.Text = ListBox4.Items.Count
    End Sub

    ''' <summary>
    ''' Like ListBox3, choosing an entry here puts it into ComboBox3, where Button1 and Button2 use
    ''' it.
    ''' </summary>
    Private Sub ListBox4_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ListBox4.SelectedIndexChanged
        ComboBox3.Text = ListBox4.Text
    End Sub

    ''' <summary>
    ''' For each ListBox4 name, this joins zyjb, zz and fangji. The where clause does not constrain
    ''' fangji, so each matching zz/zyjb pair is paired with every fangji row. The a1 = a2 test
    ''' keeps only fangji rows whose zzmc equals zyjb's zy_zzmc. Each kept row is inserted again
    ''' into fangji with the same id and details, but with zzmc and py taken from the ListBox4 name.
    ''' </summary>
    Private Sub Button10_Click(sender As Object, e As EventArgs) Handles Button10.Click
        If ListBox4.Items.Count > 0 Then


            Dim mycon_zyjbdb As New OleDbConnection(strCon_sjk)
            Dim mylog_zyjbdb As New OleDbCommand
            mycon_zyjbdb.Open()
            mylog_zyjbdb.Connection = mycon_zyjbdb
            Dim strSQL_zyjbdb As String
            Dim mylog_fangjidb As New OleDbCommand
            ListBox1.Items.Clear()

            Dim a As Integer
            For a = 0 To ListBox4.Items.Count - 1

                mylog_fangjidb.CommandText = "select  zy_zzmc,fangji.zzmc as aa,fangji.id as ai,fangji.zyfjmc as xy,zy_zhengxing,zhifa,zzbj,fangji.zzfk as fk  from zyjb,zz,fangji  where zz.zzmc=?  and zz.id=zyjb.id and zz.id>1945501"
                mylog_fangjidb.Parameters.Clear()
                mylog_fangjidb.Parameters.AddWithValue("@zzmc", wrapper.EncryptData(ListBox4.Items(a)))

                mylog_fangjidb.Connection = mycon_zyjbdb
                Dim dr As OleDbDataReader
                dr = mylog_fangjidb.ExecuteReader

                If dr.HasRows = True Then


                    While dr.Read
                        Dim a1 As String
                        a1 = dr.Item("zy_zzmc")
                        Dim a2 As String
                        a2 = dr.Item("aa")
                        ' Both sides are encrypted column values, so the test compares ciphertexts
                        ' directly without decrypting.
                        If a1 = a2 Then

                            Dim Str, jgz As String
                            Str = dr.Item("zy_zhengxing")
                            ' The eight ? markers bind in the order of the eight AddWithValue
                            ' calls below, which must stay id, py, zzmc, zyfjmc, zy_zhengxing,
                            ' zhifa, zzbj, zzfk.
                            jgz = "insert into fangji (id,py,zzmc,zyfjmc,zy_zhengxing,zhifa,zzbj,zzfk) values (?,?,?,?,?,?,?,?)  "

                            mylog_zyjbdb.CommandText = jgz
                            mylog_zyjbdb.Parameters.Clear()
                            mylog_zyjbdb.Parameters.AddWithValue("@id", dr.Item("ai"))
                            mylog_zyjbdb.Parameters.AddWithValue("@py", Simple3Des.GetChineseSpell(ListBox4.Items(a)))
                            mylog_zyjbdb.Parameters.AddWithValue("@zzmc", wrapper.EncryptData(ListBox4.Items(a)))
                            ' ToString turns a DBNull column value into an empty string before it
                            ' is stored.
                            mylog_zyjbdb.Parameters.AddWithValue("@zyfjmc", dr.Item("xy").ToString())
                            mylog_zyjbdb.Parameters.AddWithValue("@zy_zhengxing", Str)
                            mylog_zyjbdb.Parameters.AddWithValue("@zhifa", dr.Item("zhifa").ToString())
                            mylog_zyjbdb.Parameters.AddWithValue("@zzbj", dr.Item("zzbj").ToString())
                            mylog_zyjbdb.Parameters.AddWithValue("@zzfk", dr.Item("fk").ToString())

                            mylog_zyjbdb.ExecuteNonQuery()
                        End If

                    End While

                End If
                dr.Close()
            Next

            mylog_fangjidb.Dispose()


            mylog_zyjbdb.Dispose()
            mycon_zyjbdb.Close()
            mycon_zyjbdb.Dispose()

        End If
        ' The message appears even when ListBox4 was empty and nothing was read or inserted.
        MsgBox("已载入")

    End Sub

    ''' <summary>
    ''' Does the same copy into fangji as Button10, except that xyjb and its xy_zzmc column replace
    ''' zyjb and zy_zzmc in the join and in the match test.
    ''' </summary>
    Private Sub Button11_Click(sender As Object, e As EventArgs) Handles Button11.Click
        If ListBox4.Items.Count > 0 Then


            Dim mycon_zyjbdb As New OleDbConnection(strCon_sjk)
            Dim mylog_zyjbdb As New OleDbCommand
            mycon_zyjbdb.Open()
            mylog_zyjbdb.Connection = mycon_zyjbdb
            Dim strSQL_zyjbdb As String
            Dim mylog_fangjidb As New OleDbCommand
            ListBox1.Items.Clear()

            Dim a As Integer
            For a = 0 To ListBox4.Items.Count - 1

                mylog_fangjidb.CommandText = "select  xy_zzmc,fangji.zzmc as aa,fangji.id as ai,fangji.zyfjmc as xy,zy_zhengxing,zhifa,zzbj,fangji.zzfk as fk  from xyjb,zz,fangji  where zz.zzmc=?  and zz.id=xyjb.id and zz.id>1945501"
                mylog_fangjidb.Parameters.Clear()
                mylog_fangjidb.Parameters.AddWithValue("@zzmc", wrapper.EncryptData(ListBox4.Items(a)))

                mylog_fangjidb.Connection = mycon_zyjbdb
                Dim dr As OleDbDataReader
                dr = mylog_fangjidb.ExecuteReader

                If dr.HasRows = True Then


                    While dr.Read
                        Dim a1 As String
                        a1 = dr.Item("xy_zzmc")
                        Dim a2 As String
                        a2 = dr.Item("aa")
                        If a1 = a2 Then

                            Dim Str, jgz As String
                            Str = dr.Item("zy_zhengxing")
                            jgz = "insert into fangji (id,py,zzmc,zyfjmc,zy_zhengxing,zhifa,zzbj,zzfk) values (?,?,?,?,?,?,?,?)  "

                            mylog_zyjbdb.CommandText = jgz
                            mylog_zyjbdb.Parameters.Clear()
                            mylog_zyjbdb.Parameters.AddWithValue("@id", dr.Item("ai"))
                            mylog_zyjbdb.Parameters.AddWithValue("@py", Simple3Des.GetChineseSpell(ListBox4.Items(a)))
                            mylog_zyjbdb.Parameters.AddWithValue("@zzmc", wrapper.EncryptData(ListBox4.Items(a)))
                            mylog_zyjbdb.Parameters.AddWithValue("@zyfjmc", dr.Item("xy").ToString())
                            mylog_zyjbdb.Parameters.AddWithValue("@zy_zhengxing", Str)
                            mylog_zyjbdb.Parameters.AddWithValue("@zhifa", dr.Item("zhifa").ToString())
                            mylog_zyjbdb.Parameters.AddWithValue("@zzbj", dr.Item("zzbj").ToString())
                            mylog_zyjbdb.Parameters.AddWithValue("@zzfk", dr.Item("fk").ToString())

                            mylog_zyjbdb.ExecuteNonQuery()
                        End If

                    End While

                End If
                dr.Close()
            Next

            mylog_fangjidb.Dispose()


            mylog_zyjbdb.Dispose()
            mycon_zyjbdb.Close()
            mycon_zyjbdb.Dispose()

        End If
        MsgBox("已载入")
    End Sub

    ''' <summary>
    ''' Deletes every zz row whose zxsjid is not the largest zxsjid of some zz123 group. Groups are
    ''' formed by joining id and zzmc with the Access &amp; string operator. If zz123 holds (id 5,
    ''' name X, zxsjid 3) and (5, X, 7), the group maximum is 7, so zz rows with zxsjid 3 go and zz
    ''' rows with 7 stay. The wait cursor shows while the single statement runs.
    ''' </summary>
    Private Sub Button12_Click(sender As Object, e As EventArgs) Handles Button12.Click
        Cursor = Cursors.WaitCursor
        Dim mycon_xyjbdb As New OleDbConnection(strCon_sjk)
        Dim mylog_xyjbdb As New OleDbCommand
        mycon_xyjbdb.Open()
        mylog_xyjbdb.Connection = mycon_xyjbdb

        Dim strSQL_xyjbdb As String

        strSQL_xyjbdb = "delete from zz where zxsjid not in(select max(zxsjid) from zz123  group by (id & zzmc))"
        mylog_xyjbdb.CommandText = strSQL_xyjbdb


        mylog_xyjbdb.ExecuteNonQuery()
        mylog_xyjbdb.Dispose()
        mycon_xyjbdb.Close()
        mycon_xyjbdb.Dispose()
        MsgBox("已删除", MsgBoxStyle.Information, "删除")
        Cursor = Cursors.Hand

    End Sub

    ''' <summary>
    ''' For each zz123 row whose decrypted name contains "(", this deletes the zz rows with the same
    ''' id whose name is the text before the first "(". For example, id 9 with the name "A(b)"
    ''' deletes zz rows with id 9 and the encrypted name "A".
    ''' </summary>
    Private Sub Button13_Click(sender As Object, e As EventArgs) Handles Button13.Click
        Dim mycon_xyjbdb As New OleDbConnection(strCon_sjk)
        Dim mylog_xyjbdb As New OleDbCommand
        mycon_xyjbdb.Open()
        mylog_xyjbdb.Connection = mycon_xyjbdb

        Dim strSQL_xyjbdb As String
        strSQL_xyjbdb = "select id,zzmc  from zz123  order by zzmc asc    "

        Dim mycom_xyjbdb As New OleDbCommand
        mycom_xyjbdb.CommandText = strSQL_xyjbdb
        mycom_xyjbdb.Connection = mycon_xyjbdb
        Dim dr As OleDbDataReader
        dr = mycom_xyjbdb.ExecuteReader
        If dr.HasRows Then
            While (dr.Read)
                Dim zz As String
                zz = wrapper.DecryptData(dr.Item("zzmc"))
                If InStr(zz, "(") > 0 Then


                    Dim zzid As Integer
                    zzid = dr.Item("id")


                    Dim jg As String
                    Dim yx() As String = Split(zz, "(")

                    ' Joining one element starting at index 0 returns just yx(0), the part before
                    ' the first "(". If the name begins with "(", that part is empty.
                    Dim yx1 As String = String.Join("(", yx, 0, 1)
                    jg = "delete from zz where zzmc= ? and id=?"

                    mylog_xyjbdb.CommandText = jg
                    mylog_xyjbdb.Parameters.Clear()
                    mylog_xyjbdb.Parameters.AddWithValue("@zzmc", wrapper.EncryptData(yx1))
                    mylog_xyjbdb.Parameters.AddWithValue("@id", zzid)
                    mylog_xyjbdb.ExecuteNonQuery()
                End If

            End While
        End If
        dr.Close()
        mycom_xyjbdb.Dispose()
        mycon_xyjbdb.Close()
        mylog_xyjbdb.Dispose()
        mycon_xyjbdb.Dispose()
        MsgBox("完成清除")

    End Sub

    ''' <summary>
    ''' Inserts a zjzl row with three trimmed, encrypted values. The emptiness check runs on the
    ''' untrimmed text, so a field of only spaces passes it and an encrypted empty string is stored.
    ''' </summary>
    Private Sub Button14_Click(sender As Object, e As EventArgs) Handles Button14.Click
        If ComboBox_qx.Text <> "" And ComboBox_zjzlbz.Text <> "" And TextBox_zccz.Text <> "" Then


            Dim mycon_zjzldb As New OleDbConnection(strCon_sjk)

            Dim mylog_zjzldb As New OleDbCommand
            Dim mycom_zjzldb As New OleDbCommand
            Dim strSQL_zjzldb As String


            mycom_zjzldb.Connection = mycon_zjzldb
            mycon_zjzldb.Open()
            ' The id column is not supplied here, so its value comes from the table itself.
            ' Button16 and ComboBox14 select rows by that id.
            strSQL_zjzldb = "insert into zjzl(xwmc,zz,zfa) values (?,?,?) "

            mycom_zjzldb.CommandText = strSQL_zjzldb
            mycom_zjzldb.Parameters.AddWithValue("@xwmc", wrapper.EncryptData(Trim(ComboBox_qx.Text)))
            mycom_zjzldb.Parameters.AddWithValue("@zz", wrapper.EncryptData(Trim(ComboBox_zjzlbz.Text)))
            mycom_zjzldb.Parameters.AddWithValue("@zfa", wrapper.EncryptData(Trim(TextBox_zccz.Text)))

            mycom_zjzldb.ExecuteNonQuery()
            mycom_zjzldb.Dispose()
            mycon_zjzldb.Close()
            mycon_zjzldb.Dispose()

            mylog_zjzldb.Dispose()

            MsgBox("已添加")
        Else
            MsgBox("资料不完整")

        End If
    End Sub

    ''' <summary>
    ''' Updates the zjzl row whose id is ComboBox14's text. The id is bound last to match the final
    ''' ? in the where clause, and all four fields must be non-empty.
    ''' </summary>
    Private Sub Button16_Click(sender As Object, e As EventArgs) Handles Button16.Click
        If ComboBox14.Text = "" Or ComboBox_qx.Text = "" Or ComboBox_zjzlbz.Text = "" Or TextBox_zccz.Text = "" Then
            MsgBox("资料不完整")
            Exit Sub
        End If

        Dim mycon_zjzldb As New OleDbConnection(strCon_sjk)
        Dim mycom_zjzldb As New OleDbCommand
        Dim strSQL_zjzldb As String
        mycon_zjzldb.Open()
        mycom_zjzldb.Connection = mycon_zjzldb
        strSQL_zjzldb = "update zjzl  set xwmc=?, zz=?, zfa=? where  id=?"

        mycom_zjzldb.CommandText = strSQL_zjzldb
        mycom_zjzldb.Parameters.AddWithValue("@xwmc", wrapper.EncryptData(Trim(ComboBox_qx.Text)))
        mycom_zjzldb.Parameters.AddWithValue("@zz", wrapper.EncryptData(Trim(ComboBox_zjzlbz.Text)))
        mycom_zjzldb.Parameters.AddWithValue("@zfa", wrapper.EncryptData(Trim(TextBox_zccz.Text)))
        mycom_zjzldb.Parameters.AddWithValue("@id", ComboBox14.Text)
        mycom_zjzldb.ExecuteNonQuery()

        mycom_zjzldb.Dispose()
        mycon_zjzldb.Close()
        mycon_zjzldb.Dispose()
        MsgBox("已修改" & ComboBox3.Text)

    End Sub


    Private Sub Label27_Click(sender As Object, e As EventArgs) Handles Label27.Click

    End Sub

    ''' <summary>
    ''' Reloads both combos. The zjxw names are added as stored, without decryption, while the zjzl
    ''' zz values are decrypted before they are added.
    ''' </summary>
    Private Sub Button15_Click(sender As Object, e As EventArgs) Handles Button15.Click
        ComboBox_qx.Items.Clear()
        ComboBox_zjzlbz.Items.Clear()
        Dim cn As New OleDbConnection(strCon_sjk)
        Dim cm As New OleDbCommand

        cn.Open()
        ' The two tables are read separately, so each zjxw row comes back once.
        ' Only the zz list is deduplicated, and that happens after decryption.
        cm.CommandText = " select zjxw.xwmc as jlxw from zjxw    "

        cm.Connection = cn
        Dim dr As OleDbDataReader
        dr = cm.ExecuteReader

        While dr.Read()
            ComboBox_qx.Items.Add(dr("jlxw"))
        End While
        dr.Close()

        ' The same command object is reused for the second query. That works only because the
        ' first reader was closed just above.
        cm.CommandText = " select zz from zjzl    "
        dr = cm.ExecuteReader

        While dr.Read()
            If Not ComboBox_zjzlbz.Items.Contains(wrapper.DecryptData(dr("zz"))) Then
                ComboBox_zjzlbz.Items.Add(wrapper.DecryptData(dr("zz")))
            End If
        End While

        dr.Close()
        cn.Close()
        cn.Dispose()
        cm.Dispose()
    End Sub

    ''' <summary>
    ''' Choosing a zz value lists the ids of every zjzl row with that encrypted zz in ComboBox14.
    ''' Picking one of those ids then loads the row through the ComboBox14 handler below.
    ''' </summary>
    Private Sub ComboBox_zjzlbz_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox_zjzlbz.SelectedIndexChanged
        If ComboBox_zjzlbz.Text <> "" Then

            ComboBox14.Items.Clear()
            Dim cn As New OleDbConnection(strCon_sjk)
            Dim cm As New OleDbCommand

            cn.Open()
            cm.CommandText = " select id from zjzl  where zz=?"
            cm.Parameters.AddWithValue("@zz", wrapper.EncryptData(Trim(ComboBox_zjzlbz.Text)))


            cm.Connection = cn
            Dim dr As OleDbDataReader
            dr = cm.ExecuteReader

            While dr.Read()
                ComboBox14.Items.Add(dr("id"))


            End While

            dr.Close()
            cn.Close()
            cn.Dispose()
            cm.Dispose()

        End If
    End Sub

    ''' <summary>
    ''' Loads xwmc, zz and zfa of the chosen zjzl id, decrypted, into the edit controls that
    ''' Button14 and Button16 read from.
    ''' </summary>
    Private Sub ComboBox14_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox14.SelectedIndexChanged
        If ComboBox14.Text <> "" Then

            Dim cn As New OleDbConnection(strCon_sjk)
            Dim cm As New OleDbCommand

            cn.Open()
            cm.CommandText = " select xwmc,zz,zfa from zjzl  where id=?"
            cm.Parameters.AddWithValue("@id", ComboBox14.Text)

            cm.Connection = cn
            Dim dr As OleDbDataReader
            dr = cm.ExecuteReader

            ' If several rows shared the id, the last row read would leave its values in the
            ' controls.
            While dr.Read()
                ComboBox_zjzlbz.Text = wrapper.DecryptData(dr("zz"))

                ComboBox_qx.Text = wrapper.DecryptData(dr("xwmc"))

                TextBox_zccz.Text = wrapper.DecryptData(dr("zfa"))

            End While

            dr.Close()
            cn.Close()
            cn.Dispose()
            cm.Dispose()

        End If
    End Sub

    ''' <summary>
    ''' When the form loads, TextBox6 shows SoftwareCode_jm from MDIParent1.LicenseControl.
    ''' </summary>
    Private Sub zxjb_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        TextBox6.Text = MDIParent1.LicenseControl.SoftwareCode_jm
    End Sub

    Private Sub Button17_Click(sender As Object, e As EventArgs)

    End Sub

    ''' <summary>
    ''' Adds each ComboBox6 entry that is not in ListBox4 to ListBox3 and to RichTextBox1, one per
    ''' line. ListBox3 is not cleared first, so these entries follow anything Button7 already put
    ''' there.
    ''' </summary>
    Private Sub Button18_Click(sender As Object, e As EventArgs) Handles Button18.Click
        Dim a As Integer
        For a = 0 To ComboBox6.Items.Count - 1
            If Not Me.ListBox4.Items.Contains(ComboBox6.Items(a)) Then
                ListBox3.Items.Add(Me.ComboBox6.Items(a))
                RichTextBox1.Text = RichTextBox1.Text & vbCrLf & Me.ComboBox6.Items(a)
            End If
        Next

    End Sub
End Class
