' Maintains rows of the xyjb, zz and hzjc tables in an OleDb database from this form, with one
' button handler for each add, delete or rename and list clicks that copy the chosen entry into
' the text box a delete reads. Each handler opens its own connection from strCon_sjk, runs
' statements with positional ? markers, and closes it; no connection is shared between handlers.
' Names are written through wrapper.EncryptData and shown through wrapper.DecryptData, and lookups
' pass the search text through EncryptData so it can be compared with the stored column. Button3
' fills ComboBox2 and ComboBox3; choosing in ComboBox3 then sets ComboBox2 and ListBox1, which
' Button5, Button4 and the ListBox1 click rely on.
Partial Public Class SyndromeDiagnosisForm
    Inherits System.Windows.Forms.Form

    Friend WithEvents TextBox10 As System.Windows.Forms.TextBox
    Friend WithEvents ComboBox13 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox12 As System.Windows.Forms.ComboBox
    Friend WithEvents ListBox7 As System.Windows.Forms.ListBox
    Friend WithEvents TextBox11 As System.Windows.Forms.TextBox
    Friend WithEvents ListBox5 As System.Windows.Forms.ListBox
    Friend WithEvents TextBox4 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents ComboBox11 As System.Windows.Forms.ComboBox
    ''' <summary>
    ''' Its Items list is the only duplicate check Button31 makes before inserting into xyjb, and
    ''' Button31 appends each new entry to it.
    ''' </summary>
    Friend WithEvents ComboBox_xyjb As System.Windows.Forms.ComboBox
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox3 As System.Windows.Forms.TextBox
    ''' <summary>
    ''' ComboBox2 and ComboBox3 are filled side by side by Button3, so item n of each comes from the
    ''' same zyjb row.
    ''' </summary>
    Friend WithEvents ComboBox2 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox3 As System.Windows.Forms.ComboBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents ComboBox4 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox5 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox6 As System.Windows.Forms.ComboBox
    Friend WithEvents TextBox5 As System.Windows.Forms.TextBox
    Friend WithEvents ListBox1 As System.Windows.Forms.ListBox
    Friend WithEvents TextBox_xg As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_yz As System.Windows.Forms.TextBox
    Friend WithEvents ComboBox7 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox8 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox9 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox10 As System.Windows.Forms.ComboBox

    ''' <summary>
    ''' Inserts one xyjb row whose id is one more than the current largest id, after checking that
    ''' the name is not already among ComboBox_xyjb's items.
    ''' </summary>
    Private Sub Button31_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button31.Click
        Dim sqlC As OleDb.OleDbCommand
        Dim myConn As New OleDb.OleDbConnection(strCon_sjk)
        Dim rdr As OleDb.OleDbDataReader
        Dim sql As String = "select max(id)  from xyjb   "
        myConn.Open()
        sqlC = New OleDb.OleDbCommand(sql, myConn)
        rdr = sqlC.ExecuteReader
        rdr.Read()
        ' An empty table makes max(id) return DBNull, which is read as 0, so the first row gets id
        ' 1; if the largest id is 41, the new row gets 42.
        Dim shuzhu_length As Integer = If(IsDBNull(rdr(0)), 0, Val(rdr(0)))
        myConn.Close()
        myConn.Dispose()
        rdr.Close()
        sqlC.Dispose()
        ' Both a name and a ComboBox13 value are required; otherwise only the error message is
        ' shown.
        If ComboBox_xyjb.Text <> "" And ComboBox13.Text <> "" Then
            Dim mytf As String = ""
            ' Scans every item and sets mytf to the marker text on any exact match; mytf is only
            ' compared with that same literal afterwards.
            For i As Int16 = ComboBox_xyjb.Items.Count - 1 To 0 Step -1
                If ComboBox_xyjb.Items.Item(i) = ComboBox_xyjb.Text Then
                    mytf = "rttyu"
                End If
            Next
            If mytf = "rttyu" Then
                MsgBox(ComboBox_xyjb.Text & "或" & ComboBox11.Text & "已存在")
            Else
                Dim zzmc As String = ""

                ' When ComboBox8 is empty, the fixed text is written to the xyjb column of the new
                ' row.
                If ComboBox8.Text = "" Then
                    zzmc = "无相关中医疾病"
                Else
                    zzmc = ComboBox8.Text
                End If

                Dim myConn1 As New OleDb.OleDbConnection(strCon_sjk)
                Dim MyCmd1 As New OleDb.OleDbCommand
                Dim myCmd2 As New OleDb.OleDbCommand
                myCmd2.Connection = myConn1
                myConn1.Open()

                ' The fixed text is written back into TextBox2 and TextBox4 themselves, so it
                ' stays visible on the form and is also what gets inserted.
                If TextBox2.Text = "" Then
                    TextBox2.Text = "无"
                End If
                If TextBox4.Text = "" Then
                    TextBox4.Text = "无"
                End If
                Dim t As Integer
                t = shuzhu_length + 1


                Dim MySQL As String = "insert into xyjb(id,py,xy_zzmc,binji,xyjb,tezheng,sm) " _
                & "values (?,?,?,?,?,?,?) "
                myCmd2.CommandText = MySQL
                ' OleDb binds ? markers by position, so these seven AddWithValue calls must stay
                ' in the column order of the insert: id, py, xy_zzmc, binji, xyjb, tezheng, sm.
                myCmd2.Parameters.AddWithValue("?", t)
                myCmd2.Parameters.AddWithValue("?", Simple3Des.GetChineseSpell(Trim(ComboBox_xyjb.Text)))
                ' Only the name column is stored through EncryptData; py holds the GetChineseSpell
                ' result of the same trimmed text.
                myCmd2.Parameters.AddWithValue("?", wrapper.EncryptData(Trim(ComboBox_xyjb.Text)))
                myCmd2.Parameters.AddWithValue("?", TextBox2.Text)
                myCmd2.Parameters.AddWithValue("?", zzmc)
                myCmd2.Parameters.AddWithValue("?", ComboBox13.Text)
                myCmd2.Parameters.AddWithValue("?", TextBox4.Text)
                myCmd2.ExecuteNonQuery()
                myCmd2.Dispose()

                myConn1.Close()
                myConn1.Dispose()
                MyCmd1.Dispose()
                ' The item is added to the list without requerying, which keeps the duplicate
                ' check above current for later clicks.
                ComboBox_xyjb.Items.Add(ComboBox_xyjb.Text)
                MsgBox("已添加" & ComboBox_xyjb.Text)
            End If
        Else
            MsgBox("添加错误")
        End If

    End Sub

    ''' <summary>
    ''' Adds a zz row linking the name in ComboBox12 to the id in ComboBox11, then reloads ListBox5
    ''' with every zz name for that id.
    ''' </summary>
    Private Sub Button23_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button23.Click
        If ComboBox11.Text <> "" And ComboBox12.Text <> "" Then
            Dim mytf As String = ""
            For i As Int16 = ListBox5.Items.Count - 1 To 0 Step -1
                If ListBox5.Items.Item(i) = ComboBox12.Text Then
                    mytf = "rttyu"
                End If
            Next
            If mytf = "rttyu" Then
                MsgBox(ComboBox12.Text & "已存在")
            Else
                ' ComboBox10 picks the zzfk code: "妇科症状" gives fkzz, "男科症状" gives nkzz, and any
                ' other text, including empty, keeps jczz.
                Dim yj As String
                yj = "jczz"
                If ComboBox10.Text = "妇科症状" Then
                    yj = "fkzz"
                End If
                If ComboBox10.Text = "男科症状" Then
                    yj = "nkzz"
                End If

                Dim myConn As New OleDb.OleDbConnection(strCon_sjk)
                Dim MyCmd As New OleDb.OleDbCommand
                Dim myCmd1 As New OleDb.OleDbCommand

                myCmd1.Connection = myConn
                myConn.Open()

                Dim MySQL As String = "insert into zz(id,py,zzmc,zzfk) " _
                & "values (?,?,?,?) "
                myCmd1.CommandText = MySQL
                ' Parameters follow the column order id, py, zzmc, zzfk; the id is taken as the
                ' raw ComboBox11 text.
                myCmd1.Parameters.AddWithValue("?", ComboBox11.Text)
                myCmd1.Parameters.AddWithValue("?", Simple3Des.GetChineseSpell(Trim(ComboBox12.Text)))
                myCmd1.Parameters.AddWithValue("?", wrapper.EncryptData(Trim(ComboBox12.Text)))
                myCmd1.Parameters.AddWithValue("?", yj)
                myCmd1.ExecuteNonQuery()
                myCmd1.Dispose()

                myConn.Close()
                myConn.Dispose()
                MyCmd.Dispose()
                MsgBox("已添加" & ComboBox12.Text)

                Dim myConn2 As New OleDb.OleDbConnection(strCon_sjk)
                Dim MyCmd2 As New OleDb.OleDbCommand
                ' ListBox5 is cleared and rebuilt from the database, so it shows exactly the
                ' stored rows for this id, each decrypted; Label22 then shows their count.
                ListBox5.Items.Clear()
                myConn2.Open()

                MyCmd2.CommandText = " select zzmc  from zz where  id=?"
                MyCmd2.Parameters.AddWithValue("?", ComboBox11.Text)

                Dim s As String = ""
                MyCmd2.Connection = myConn2
                Dim rdr2 As OleDb.OleDbDataReader = MyCmd2.ExecuteReader()
                While rdr2.Read()
                    s = wrapper.DecryptData(rdr2("zzmc"))
                    ListBox5.Items.Add(s)

                End While
                rdr2.Close()
                MyCmd2 = Nothing
                myConn2.Close()
                myConn2.Dispose()
                Label22.Text = ListBox5.Items.Count

            End If
        End If
    End Sub

    ''' <summary>
    ''' Deletes the zz row whose name equals TextBox11 and whose id equals ComboBox11, after a
    ''' Yes/No prompt; answering No changes nothing.
    ''' </summary>
    Private Sub Button26_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button26.Click
        If TextBox11.Text <> "" And ComboBox11.Text <> "" Then
            Dim ask As New MsgBoxResult

            ask = MsgBox("需要删除 " & TextBox11.Text & "?", MsgBoxStyle.YesNo)

            If ask = MsgBoxResult.Yes Then

                Dim myConn1 As New OleDb.OleDbConnection(strCon_sjk)
                Dim MyCmd1 As New OleDb.OleDbCommand
                Dim myCmd2 As New OleDb.OleDbCommand
                myCmd2.Connection = myConn1
                myConn1.Open()

                Dim MySQL As String = "delete from zz where zzmc= ? and id=?"
                myCmd2.CommandText = MySQL
                ' The name is passed through EncryptData so it matches the form the insert stored;
                ' both conditions must hold, so the same name under another id is kept.
                myCmd2.Parameters.AddWithValue("?", wrapper.EncryptData(TextBox11.Text))
                myCmd2.Parameters.AddWithValue("?", ComboBox11.Text)
                myCmd2.ExecuteNonQuery()
                myCmd2.Dispose()

                myConn1.Close()
                myConn1.Dispose()
                MyCmd1.Dispose()
                MsgBox("已删除" & TextBox11.Text)

                Dim myConn2 As New OleDb.OleDbConnection(strCon_sjk)
                Dim MyCmd3 As New OleDb.OleDbCommand
                ' Rebuilds ListBox5 and Label22 the same way Button23 does, so the deleted name
                ' disappears from the list.
                ListBox5.Items.Clear()
                myConn2.Open()

                MyCmd3.CommandText = " select zzmc  from zz where  id=?"
                MyCmd3.Parameters.AddWithValue("?", ComboBox11.Text)

                Dim s As String = ""
                MyCmd3.Connection = myConn2
                Dim rdr2 As OleDb.OleDbDataReader = MyCmd3.ExecuteReader()
                While rdr2.Read()
                    s = wrapper.DecryptData(rdr2("zzmc"))
                    ListBox5.Items.Add(s)

                End While
                rdr2.Close()
                MyCmd3 = Nothing
                myConn2.Close()
                myConn2.Dispose()
                Label22.Text = ListBox5.Items.Count

            Else
            End If
        End If
    End Sub

    ''' <summary>
    ''' Deletes the hzjc row whose zyfjmc equals TextBox10 and whose id equals ComboBox11; TextBox10
    ''' is usually filled by clicking ListBox7.
    ''' </summary>
    Private Sub Button28_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button28.Click
        If TextBox10.Text <> "" And ComboBox11.Text <> "" Then
            Dim ask As New MsgBoxResult

            ask = MsgBox("需要删除 " & TextBox10.Text & "?", MsgBoxStyle.YesNo)

            If ask = MsgBoxResult.Yes Then

                Dim myConn1 As New OleDb.OleDbConnection(strCon_sjk)
                Dim MyCmd1 As New OleDb.OleDbCommand
                Dim myCmd2 As New OleDb.OleDbCommand
                myCmd2.Connection = myConn1
                myConn1.Open()

                Dim MySQL As String = "delete from hzjc where  zyfjmc= ? and id=?"
                myCmd2.CommandText = MySQL
                ' Matching requires both the EncryptData form of TextBox10 and the id, so only
                ' rows for the current id are removed.
                myCmd2.Parameters.AddWithValue("?", wrapper.EncryptData(TextBox10.Text))
                myCmd2.Parameters.AddWithValue("?", ComboBox11.Text)
                myCmd2.ExecuteNonQuery()
                myCmd2.Dispose()

                myConn1.Close()
                myConn1.Dispose()
                MyCmd1.Dispose()
                MsgBox("已删除" & TextBox10.Text)

            Else
            End If
        Else
            ' Shown only when an input is empty; a No answer at the prompt shows nothing.
            MsgBox("删除内容不能为空")

        End If
    End Sub

    ''' <summary>
    ''' Adds an hzjc row for the id in ComboBox11 unless TextBox10's text is already in ListBox7.
    ''' </summary>
    Private Sub Button27_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button27.Click
        If TextBox10.Text <> "" And ComboBox11.Text <> "" Then
            Dim mytf As String = ""
            For i As Int16 = ListBox7.Items.Count - 1 To 0 Step -1
                If ListBox7.Items.Item(i) = TextBox10.Text Then
                    mytf = "rttyu"
                End If
            Next
            If mytf = "rttyu" Then
                MsgBox(TextBox10.Text & "已存在")
            Else
                Dim myConn As New OleDb.OleDbConnection(strCon_sjk)
                Dim MyCmd As New OleDb.OleDbCommand
                Dim myCmd1 As New OleDb.OleDbCommand

                myCmd1.Connection = myConn
                myConn.Open()

                Dim MySQL As String = "insert into hzjc" _
                & " (id,zyfjmc,zhifa) values (?,?,?)"
                myCmd1.CommandText = MySQL
                ' Column order is id, zyfjmc, zhifa; only zyfjmc is stored through EncryptData,
                ' and zhifa takes ComboBox7's text as it is.
                myCmd1.Parameters.AddWithValue("?", ComboBox11.Text)
                myCmd1.Parameters.AddWithValue("?", wrapper.EncryptData(TextBox10.Text))
                myCmd1.Parameters.AddWithValue("?", ComboBox7.Text)
                myCmd1.ExecuteNonQuery()
                myCmd1.Dispose()

                myConn.Close()
                myConn.Dispose()
                MyCmd.Dispose()
                ' ListBox7 is extended locally rather than requeried, so it reflects additions
                ' made through this button.
                ListBox7.Items.Add(TextBox10.Text)
                MsgBox("已添加" & TextBox10.Text)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Copies the clicked name into TextBox11, the box Button26 deletes by.
    ''' </summary>
    Private Sub ListBox5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListBox5.Click
        TextBox11.Text = ListBox5.Text
    End Sub

    ''' <summary>
    ''' Loads every zyjb row into ComboBox2 and ComboBox3 in ascending id order, then fills
    ''' ComboBox6 with each distinct zz name.
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        ComboBox2.Items.Clear()
        ComboBox3.Items.Clear()

        Dim myConn As New OleDb.OleDbConnection(strCon_sjk)
        Dim MyCmd As New OleDb.OleDbCommand
        myConn.Open()

        MyCmd.CommandText = "select id,zy_zzmc  from zyjb  order by id asc"
        Dim i As Integer = 0
        MyCmd.Connection = myConn
        Dim rdr As OleDb.OleDbDataReader = MyCmd.ExecuteReader()
        If rdr.HasRows() Then
            While rdr.Read()
                ' Ids and decrypted names are added in the same loop, keeping the two lists
                ' aligned by index; Label7 shows the number of rows read.
                ComboBox2.Items.Add(Trim(rdr("id")))
                ComboBox3.Items.Add(wrapper.DecryptData(rdr("zy_zzmc")))
            End While
        End If
        rdr.Close()
        myConn.Close()
        myConn.Dispose()
        MyCmd.Dispose()
        Label7.Text = ComboBox3.Items.Count

        Dim myConn5 As New OleDb.OleDbConnection(strCon_sjk)
        Dim MyCmd5 As New OleDb.OleDbCommand

        myConn5.Open()

        ComboBox6.Items.Clear()
        ' Grouping and the descending sort apply to the stored zzmc values, which are the
        ' EncryptData output, so the displayed order follows the stored text rather than the
        ' decrypted names.
        MyCmd5.CommandText = " select zzmc  from zz  group by zzmc order by zzmc desc "
        Dim s As String
        MyCmd5.Connection = myConn5
        Dim rdr5 As OleDb.OleDbDataReader = MyCmd5.ExecuteReader()
        While rdr5.Read()
            s = wrapper.DecryptData(rdr5("zzmc"))

            ' Contains skips any decrypted name already added, so each name appears once even if
            ' it decrypts the same from two stored values.
            If ComboBox6.Items.Contains(s) = False Then
                ComboBox6.Items.Add(s)
            End If

        End While
        rdr5.Close()
        myConn5.Close()
        myConn5.Dispose()

    End Sub

    ''' <summary>
    ''' Fills the detail boxes for the zyjb row whose name matches ComboBox3, then lists its zz
    ''' names and the matching zyfjmc values.
    ''' </summary>
    Private Sub ComboBox3_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox3.SelectedIndexChanged

        Dim myConn As New OleDb.OleDbConnection(strCon_sjk)
        Dim MyCmd As New OleDb.OleDbCommand

        myConn.Open()
        MyCmd.CommandText = "select *  from zyjb where  zy_zzmc=? order by id asc"
        MyCmd.Parameters.AddWithValue("?", wrapper.EncryptData(ComboBox3.Text))
        Dim i As Integer = 0
        MyCmd.Connection = myConn
        Dim rdr As OleDb.OleDbDataReader = MyCmd.ExecuteReader()
        ' Every matching row overwrites the same boxes, so with several rows of one name the last
        ' row in id order is the one shown.
        If rdr.HasRows() Then
            While rdr.Read()
                ComboBox2.Text = (rdr("id"))
                TextBox3.Text = (rdr("binji"))
                TextBox1.Text = (rdr("sm"))
                ComboBox9.Text = (rdr("xyjb"))
            End While
        End If
        rdr.Close()
        myConn.Close()
        myConn.Dispose()
        MyCmd.Dispose()


        ' This query reads ComboBox2.Text, so it must run after the loop above has set it;
        ' changing the order would list names for the previously selected id.
        Dim myConn2 As New OleDb.OleDbConnection(strCon_sjk)
        Dim MyCmd2 As New OleDb.OleDbCommand
        ListBox1.Items.Clear()
        myConn2.Open()

        MyCmd2.CommandText = " select zzmc  from zz where  id=?"
        MyCmd2.Parameters.AddWithValue("?", ComboBox2.Text)

        Dim s As String = ""
        MyCmd2.Connection = myConn2
        Dim rdr2 As OleDb.OleDbDataReader = MyCmd2.ExecuteReader()
        While rdr2.Read()
            s = wrapper.DecryptData(rdr2("zzmc"))
            ' Duplicate decrypted names for one id are listed once; Label23 later shows this
            ' de-duplicated count.
            If ListBox1.Items.Contains(s) = False Then
                ListBox1.Items.Add(s)
            End If

        End While
        rdr2.Close()
        MyCmd2 = Nothing
        myConn2.Close()
        myConn2.Dispose()

        ComboBox4.Items.Clear()
        Dim myConn4 As New OleDb.OleDbConnection(strCon_sjk)
        Dim MyCmd4 As New OleDb.OleDbCommand
        myConn4.Open()
        ' Joins zz with fangji on id and keeps rows whose stored zzmc contains the EncryptData
        ' form of ComboBox3's text as a substring.
        MyCmd4.CommandText = "select zyfjmc  from zz,fangji where  zzmc like ? and zz.id=fangji.id order by zyfjmc asc"
        MyCmd4.Parameters.AddWithValue("?", "%" & wrapper.EncryptData(ComboBox3.Text) & "%")
        MyCmd4.Connection = myConn4
        Dim rdr4 As OleDb.OleDbDataReader = MyCmd4.ExecuteReader()
        If rdr4.HasRows() Then

            While rdr4.Read()

                ' Each zyfjmc value is decrypted and added once; Label8 then shows how many
                ' distinct values were found.
                If ComboBox4.Items.Contains(wrapper.DecryptData(rdr4("zyfjmc"))) = False Then
                    ComboBox4.Items.Add(wrapper.DecryptData(rdr4("zyfjmc")))
                End If

            End While
        End If
        rdr4.Close()
        myConn4.Close()
        myConn4.Dispose()
        MyCmd4.Dispose()

        Label8.Text = ComboBox4.Items.Count

        Label23.Text = ListBox1.Items.Count

    End Sub

    ''' <summary>
    ''' Adds a zz row linking ComboBox6's name to the id in ComboBox2 unless ListBox1 already holds
    ''' that name, then reloads ListBox1.
    ''' </summary>
    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        If ComboBox2.Text <> "" And ComboBox6.Text <> "" Then
            Dim mytf As String = ""
            For i As Int16 = ListBox1.Items.Count - 1 To 0 Step -1
                If ListBox1.Items.Item(i) = ComboBox6.Text Then
                    mytf = "rttyu"
                End If
            Next
            If mytf = "rttyu" Then
                MsgBox(ComboBox6.Text & "已存在")
            Else
                Dim yj As String
                yj = "jczz"
                ' Same zzfk mapping as Button23, but read from ComboBox5: fkzz, nkzz, or jczz for
                ' any other text.
                If ComboBox5.Text = "妇科症状" Then
                    yj = "fkzz"
                End If
                If ComboBox5.Text = "男科症状" Then
                    yj = "nkzz"
                End If

                Dim myConn As New OleDb.OleDbConnection(strCon_sjk)
                Dim MyCmd As New OleDb.OleDbCommand
                Dim myCmd1 As New OleDb.OleDbCommand

                myCmd1.Connection = myConn
                myConn.Open()

                Dim MySQL As String = "insert into zz(id,py,zzmc,zzfk) " _
                & "values (?,?,?,?) "
                myCmd1.CommandText = MySQL
                myCmd1.Parameters.AddWithValue("?", ComboBox2.Text)
                myCmd1.Parameters.AddWithValue("?", Simple3Des.GetChineseSpell(Trim(ComboBox6.Text)))
                myCmd1.Parameters.AddWithValue("?", wrapper.EncryptData(Trim(ComboBox6.Text)))
                myCmd1.Parameters.AddWithValue("?", yj)
                myCmd1.ExecuteNonQuery()
                myCmd1.Dispose()

                myConn.Close()
                myConn.Dispose()
                MyCmd.Dispose()
                MsgBox("已添加" & ComboBox6.Text)


            End If
        End If


        ' This reload sits outside both checks, so it runs on every click, including when an input
        ' is empty or the name already exists.
        Dim myConn2 As New OleDb.OleDbConnection(strCon_sjk)
        Dim MyCmd2 As New OleDb.OleDbCommand
        ListBox1.Items.Clear()
        myConn2.Open()

        ' Uses ComboBox2.Text as the id; with an empty ComboBox2 the query runs with an empty
        ' value and the list is rebuilt from whatever rows match it.
        MyCmd2.CommandText = " select zzmc  from zz where  id=?"
        MyCmd2.Parameters.AddWithValue("?", ComboBox2.Text)

        Dim s As String = ""
        MyCmd2.Connection = myConn2
        Dim rdr2 As OleDb.OleDbDataReader = MyCmd2.ExecuteReader()
        While rdr2.Read()
            s = wrapper.DecryptData(rdr2("zzmc"))
            If ListBox1.Items.Contains(s) = False Then
                ListBox1.Items.Add(s)
            End If

        End While
        rdr2.Close()
        MyCmd2 = Nothing
        myConn2.Close()
        myConn2.Dispose()



        Label23.Text = ListBox1.Items.Count
    End Sub

    ''' <summary>
    ''' Deletes the zz row whose name equals TextBox5 and whose id equals ComboBox2 after
    ''' confirmation, then rebuilds ListBox1 and Label23.
    ''' </summary>
    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        If TextBox5.Text <> "" And ComboBox2.Text <> "" Then
            Dim ask As New MsgBoxResult

            ask = MsgBox("需要删除 " & TextBox5.Text & "?", MsgBoxStyle.YesNo)

            If ask = MsgBoxResult.Yes Then

                Dim myConn1 As New OleDb.OleDbConnection(strCon_sjk)
                Dim MyCmd1 As New OleDb.OleDbCommand
                Dim myCmd2 As New OleDb.OleDbCommand
                myCmd2.Connection = myConn1
                myConn1.Open()

                Dim MySQL As String = "delete from zz where zzmc= ? and id=?"
                myCmd2.CommandText = MySQL
                ' Parameter order matches "zzmc= ? and id=?": the encrypted name first, then the
                ' id.
                myCmd2.Parameters.AddWithValue("?", wrapper.EncryptData(TextBox5.Text))
                myCmd2.Parameters.AddWithValue("?", ComboBox2.Text)
                myCmd2.ExecuteNonQuery()
                myCmd2.Dispose()

                myConn1.Close()
                myConn1.Dispose()
                MyCmd1.Dispose()
                MsgBox("已删除" & TextBox5.Text)


                Dim myConn2 As New OleDb.OleDbConnection(strCon_sjk)
                Dim MyCmd3 As New OleDb.OleDbCommand
                ' The rebuild uses the same de-duplicating loop as ComboBox3_SelectedIndexChanged,
                ' so the list and count stay consistent with that view.
                ListBox1.Items.Clear()
                myConn2.Open()

                MyCmd3.CommandText = " select zzmc  from zz where  id=?"
                MyCmd3.Parameters.AddWithValue("?", ComboBox2.Text)

                Dim s As String = ""
                MyCmd3.Connection = myConn2
                Dim rdr2 As OleDb.OleDbDataReader = MyCmd3.ExecuteReader()
                While rdr2.Read()
                    s = wrapper.DecryptData(rdr2("zzmc"))
                    If ListBox1.Items.Contains(s) = False Then
                        ListBox1.Items.Add(s)
                    End If

                End While
                rdr2.Close()
                MyCmd3 = Nothing
                myConn2.Close()
                myConn2.Dispose()

                Label23.Text = ListBox1.Items.Count

            Else
            End If
        Else
            MsgBox("删除内容不能为空")

        End If

    End Sub

    ''' <summary>
    ''' Copies the clicked name into TextBox5, which Button4 uses as the name to delete.
    ''' </summary>
    Private Sub ListBox1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListBox1.Click
        TextBox5.Text = ListBox1.Text

    End Sub

    ''' <summary>
    ''' Renames zz entries: each row whose stored name equals the EncryptData form of TextBox_yz
    ''' gets the encrypted TextBox_xg text and its GetChineseSpell value.
    ''' </summary>
    Private Sub Button_xgzz_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_xgzz.Click

        Dim myConn As New OleDb.OleDbConnection(strCon_sjk)
        myConn.Open()
        Dim MyCmd As New OleDb.OleDbCommand
        MyCmd.Connection = myConn
        ' The WHERE clause has no id condition, so the rename applies to that name under every id
        ' at once.
        Dim MySQL As String = "update zz  set zzmc=?,py=? where  zzmc=?"
        MyCmd.CommandText = MySQL
        ' Markers bind in order: new zzmc, new py, then the old name in the WHERE clause.
        MyCmd.Parameters.AddWithValue("?", wrapper.EncryptData(TextBox_xg.Text))
        MyCmd.Parameters.AddWithValue("?", Simple3Des.GetChineseSpell(TextBox_xg.Text))
        MyCmd.Parameters.AddWithValue("?", wrapper.EncryptData(TextBox_yz.Text))
        MyCmd.ExecuteNonQuery()
        MyCmd.Dispose()
        myConn.Close()
        myConn.Dispose()
        ' No list on the form is reloaded here; ListBox1, ListBox5 and ComboBox6 show the old name
        ' until one of the handlers that rebuild them runs again.
        MsgBox("已修改！")

    End Sub

    ''' <summary>
    ''' Copies the clicked entry into TextBox10, which Button28 deletes by and Button27 checks for
    ''' duplicates.
    ''' </summary>
    Private Sub ListBox7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListBox7.Click
        TextBox10.Text = ListBox7.Text
    End Sub

End Class
