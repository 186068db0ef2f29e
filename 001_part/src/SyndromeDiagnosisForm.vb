' Maintains disease records in the xyjb table of an OleDb database through a Windows Forms screen.
' Button20 fills the pick lists: record ids and decrypted names go into ComboBox11 and
' ComboBox_xyjb in matching order, along with features, symptom names and treatment methods.
' Choosing a name in ComboBox_xyjb reloads that record into the edit controls and puts its id into
' ComboBox11. The symptom and formula lookups and the Button29 update are all keyed on that id, so
' a selection has to come before an update. Each query opens and disposes its own connection built
' from strCon_sjk.
Imports System.Data.OleDb

Partial Public Class SyndromeDiagnosisForm
    Inherits System.Windows.Forms.Form

    Friend WithEvents Button7 As System.Windows.Forms.Button
    Friend WithEvents ListBox3 As System.Windows.Forms.ListBox
    Friend WithEvents Button9 As System.Windows.Forms.Button
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents ListBox4 As System.Windows.Forms.ListBox
    Friend WithEvents Button8 As System.Windows.Forms.Button
    Friend WithEvents Button10 As System.Windows.Forms.Button
    Friend WithEvents Button11 As System.Windows.Forms.Button
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Button12 As System.Windows.Forms.Button
    Friend WithEvents Button13 As System.Windows.Forms.Button
    Friend WithEvents Button14 As System.Windows.Forms.Button
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents TextBox_zccz As System.Windows.Forms.TextBox
    Friend WithEvents ComboBox_qx As System.Windows.Forms.ComboBox
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents ComboBox_zjzlbz As System.Windows.Forms.ComboBox
    Friend WithEvents Button16 As System.Windows.Forms.Button
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Button15 As System.Windows.Forms.Button
    Friend WithEvents ComboBox14 As System.Windows.Forms.ComboBox
    Friend WithEvents TextBox6 As System.Windows.Forms.TextBox
    Friend WithEvents Button18 As System.Windows.Forms.Button
    Friend WithEvents RichTextBox1 As System.Windows.Forms.RichTextBox
    Friend WithEvents ProgressBar1 As System.Windows.Forms.ProgressBar
    Friend WithEvents Button17 As System.Windows.Forms.Button
    Friend WithEvents Button19 As System.Windows.Forms.Button
    Friend WithEvents Button21 As System.Windows.Forms.Button
    Friend WithEvents ComboBox15 As System.Windows.Forms.ComboBox
    Friend WithEvents Button22 As System.Windows.Forms.Button
    Friend WithEvents Button25 As System.Windows.Forms.Button
    Friend WithEvents Button30 As System.Windows.Forms.Button
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents TextBox_bj As System.Windows.Forms.TextBox
    Friend WithEvents Button24 As System.Windows.Forms.Button
    Friend WithEvents Button32 As System.Windows.Forms.Button

    ''' <summary>
    ''' Rebuilds the pick lists from the xyjb, zz and hzjc tables. ComboBox11 and ComboBox_xyjb are
    ''' cleared and filled from the same rows in id order, so the same index in each refers to one
    ''' record. ComboBox13 is not cleared here, so the Contains check is what keeps its features
    ''' from repeating.
    ''' </summary>
    Private Sub Button20_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button20.Click

        ComboBox11.Items.Clear()
        ComboBox_xyjb.Items.Clear()
        Dim oleConnsjk As OleDbConnection = New OleDbConnection(strCon_sjk)
        Dim sqlCommsjk As OleDbCommand = New OleDbCommand
        oleConnsjk.Open() '打开数据库连接
        sqlCommsjk.CommandText = "select id,xy_zzmc,tezheng  from xyjb  order by id asc"
        sqlCommsjk.Connection = oleConnsjk
        Dim Reader As OleDbDataReader = sqlCommsjk.ExecuteReader()
        Dim lv As Integer = 0
        If Reader.HasRows Then ' 如果有数据存在

            Do While Reader.Read()

                ComboBox11.Items.Add(Trim(Reader("id")))
                ' Names are stored in their EncryptData form and are decrypted for display. The
                ' selection handler re-encrypts the chosen text to find the row again.
                ComboBox_xyjb.Items.Add(wrapper.DecryptData(Reader("xy_zzmc")))

                If Not ComboBox13.Items.Contains(Trim(Reader("tezheng"))) Then
                    ComboBox13.Items.Add(Trim(Reader("tezheng")))
                End If

            Loop
        End If
        Reader.Close()
        oleConnsjk.Close()
        oleConnsjk.Dispose()
        sqlCommsjk.Dispose()

        ' Shows how many xyjb rows were read; for example, 40 rows gives "40".
        Label19.Text = ComboBox_xyjb.Items.Count

        Dim oleConnzz As OleDbConnection = New OleDbConnection(strCon_sjk)
        Dim SQLComzz As OleDbCommand = New OleDbCommand
        oleConnzz.Open() '打开数据库连接

        ComboBox12.Items.Clear()

        ' OleDb binds ? placeholders by position, not by name, so the single parameter fills zzfk.
        ' GROUP BY and ORDER BY work on the stored encrypted values, so the list order follows
        ' those values rather than the decrypted text.
        SQLComzz.CommandText = " select zzmc  from zz where  zzfk<>? group by zzmc order by zzmc desc "
        SQLComzz.Parameters.AddWithValue("?", DiseaseNameCode)
        SQLComzz.Connection = oleConnzz

        Dim pdr As OleDbDataReader = SQLComzz.ExecuteReader()
        Dim ls As String
        While pdr.Read()

            ls = wrapper.DecryptData(pdr("zzmc"))
            ' Different stored values can still decrypt to the same text, so duplicates are
            ' checked again after decrypting.
            If Not ComboBox12.Items.Contains(ls) Then
                ComboBox12.Items.Add(ls)
            End If


        End While
        pdr.Close()

        oleConnzz.Close()
        oleConnzz.Dispose()


        Dim oleConnhz_jc As OleDbConnection = New OleDbConnection(strCon_sjk)
        Dim SQLComhz_jc As OleDbCommand = New OleDbCommand
        oleConnhz_jc.Open() '打开数据库连接

        ComboBox7.Items.Clear()

        ' zhifa is read as plain text and only trimmed. With no GROUP BY, the Contains check below
        ' is the only thing that drops repeated methods.
        SQLComhz_jc.CommandText = " select zhifa  from hzjc order by zhifa desc  "
        SQLComhz_jc.Connection = oleConnhz_jc

        Dim dr As OleDbDataReader = SQLComhz_jc.ExecuteReader()
        Dim str As String
        While dr.Read()

            str = Trim(dr("zhifa"))
            If Not ComboBox7.Items.Contains(str) Then
                ComboBox7.Items.Add(str)
            End If

        End While
        dr.Close()

        oleConnhz_jc.Close()
        oleConnhz_jc.Dispose()

    End Sub

    ''' <summary>
    ''' Runs only when a name is selected. It loads the matching xyjb row into the edit controls,
    ''' then uses that row's id to list its symptoms (ListBox5) and formula names (ListBox7), and
    ''' fills ComboBox1 from a join of zz and fangji.
    ''' </summary>
    Private Sub ComboBox_xyjb_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox_xyjb.SelectedIndexChanged
        If ComboBox_xyjb.Text <> "" Then
            Dim oleConn As OleDbConnection = New OleDbConnection(strCon_sjk)
            Dim sqlComm As OleDbCommand = New OleDbCommand

            oleConn.Open() '打开数据库连接

            sqlComm.CommandText = "select *  from xyjb where   xy_zzmc=? order by id asc"
            ' The stored column holds the encrypted form, so the visible text is encrypted before
            ' it is compared.
            sqlComm.Parameters.AddWithValue("?", wrapper.EncryptData(ComboBox_xyjb.Text))
            sqlComm.Connection = oleConn
            Dim sq2 As OleDbDataReader = sqlComm.ExecuteReader()
            Dim lv As Integer = 0
            If sq2.HasRows Then ' 如果有数据存在
                ' If several rows share this name, each pass overwrites the controls, so the last
                ' row in id order is the one left showing.
                While sq2.Read()
                    ComboBox11.Text = sq2("id")
                    If Not ComboBox_xyjb.Items.Contains(wrapper.DecryptData(sq2("xy_zzmc"))) Then
                        ComboBox_xyjb.Items.Add(wrapper.DecryptData(sq2("xy_zzmc")))
                    End If
                    TextBox2.Text = sq2("binji")
                    TextBox4.Text = sq2("sm")

                    ComboBox13.Text = sq2("tezheng")
                    ComboBox8.Text = sq2("xyjb")


                End While

            End If
            sq2.Close()
            oleConn.Close()
            oleConn.Dispose()
            sqlComm.Dispose()


            Dim oleConn1 As OleDbConnection = New OleDbConnection(strCon_sjk)
            Dim sqlComm1 As OleDbCommand = New OleDbCommand

            ListBox5.Items.Clear()

            Dim ldl As String = "cccccccc"

            oleConn1.Open() '打开数据库连接

            sqlComm1.CommandText = " select zzmc  from zz where  id=?"
            ' This uses the id that the first query just wrote into ComboBox11. If no xyjb row
            ' matched, ComboBox11 still holds its earlier text and that id is queried instead.
            sqlComm1.Parameters.AddWithValue("?", ComboBox11.Text)
            Dim lsmczz As String = ""
            sqlComm1.Connection = oleConn1
            Dim sq21 As OleDbDataReader = sqlComm1.ExecuteReader()

            While sq21.Read()
                lsmczz = wrapper.DecryptData(sq21("zzmc"))

                If Not ListBox5.Items.Contains(lsmczz) Then
                    ListBox5.Items.Add(lsmczz)
                End If

            End While
            sq21.Close()
            sqlComm1 = Nothing '释放资源
            oleConn1.Close()
            oleConn1.Dispose()

            Dim oleConn2 As OleDbConnection = New OleDbConnection(strCon_sjk)
            Dim sqlComm2 As OleDbCommand = New OleDbCommand


            ListBox7.Items.Clear()

            oleConn2.Open() '打开数据库连接

            sqlComm2.CommandText = " select zyfjmc  from hzjc where  id=?"
            ' The same id is matched against hzjc.id, so formulas are linked to a record by
            ' sharing its id.
            sqlComm2.Parameters.AddWithValue("?", ComboBox11.Text)
            Dim lsmc As String = ""
            sqlComm2.Connection = oleConn2
            Dim sq22 As OleDbDataReader = sqlComm2.ExecuteReader()

            While sq22.Read()
                lsmc = wrapper.DecryptData(sq22("zyfjmc"))

                If Not ListBox7.Items.Contains(lsmc) Then
                    ListBox7.Items.Add(lsmc)
                End If

            End While
            sq22.Close()
            sqlComm2 = Nothing '释放资源
            oleConn2.Close()
            oleConn2.Dispose()

            ComboBox1.Items.Clear()

            Dim oleConnfjmc As OleDbConnection = New OleDbConnection(strCon_sjk)
            Dim sqlComfjmc As OleDbCommand = New OleDbCommand
            oleConnfjmc.Open() '打开数据库连接
            ' Joins zz to fangji on id and filters zz.zzmc by the encrypted selected name. Rows
            ' are added without a duplicate check, so Label2 counts every matching row.
            sqlComfjmc.CommandText = "select zyfjmc  from zz,fangji where  zzmc =? and zz.id=fangji.id order by zyfjmc asc"
            sqlComfjmc.Parameters.AddWithValue("?", wrapper.EncryptData(ComboBox_xyjb.Text))
            sqlComfjmc.Connection = oleConnfjmc
            Dim Readfjmc As OleDbDataReader = sqlComfjmc.ExecuteReader()
            If Readfjmc.HasRows Then ' 如果有数据存在

                Do While Readfjmc.Read()
                    ComboBox1.Items.Add(wrapper.DecryptData(Readfjmc("zyfjmc")))

                Loop
            End If
            Readfjmc.Close()
            oleConnfjmc.Close()
            oleConnfjmc.Dispose()
            sqlComfjmc.Dispose()

            Label2.Text = ComboBox1.Items.Count

            ' Shows the number of distinct symptom names found for the record's id.
            Label22.Text = ListBox5.Items.Count

        End If
    End Sub

    ''' <summary>
    ''' Writes the edit controls back to the xyjb row whose id is in ComboBox11, after a Yes/No
    ''' confirmation. Nothing is written if either the id or the name is empty.
    ''' </summary>
    Private Sub Button29_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button29.Click

        If (ComboBox11.Text <> "") And (ComboBox_xyjb.Text <> "") Then

            Dim xuanze1 As MsgBoxResult
            xuanze1 = MsgBox("需要修改 " & ComboBox_xyjb.Text & "?", MsgBoxStyle.YesNo)

            If xuanze1 = MsgBoxResult.Yes Then '如果点击了是，则保存！！！！！！
                Dim oleConnsjk As OleDbConnection = New OleDbConnection(strCon_sjk)
                oleConnsjk.Open()

                Dim sqlComsjk As New OleDbCommand
                sqlComsjk.Connection = oleConnsjk


                Dim sqlt1 As String
                ' The seven placeholders are filled strictly in the order of the AddWithValue
                ' calls below, so adding a column means inserting its parameter at the matching
                ' position.
                sqlt1 = "update xyjb  set py=?, xy_zzmc=?, binji=?, tezheng=?, sm=?, xyjb=? where  id=?"
                sqlComsjk.CommandText = sqlt1  '建立查询命令
                ' py stores GetChineseSpell of the trimmed name in unencrypted form, next to the
                ' encrypted name in xy_zzmc.
                sqlComsjk.Parameters.AddWithValue("?", Simple3Des.GetChineseSpell(Trim(ComboBox_xyjb.Text)))
                sqlComsjk.Parameters.AddWithValue("?", Trim(wrapper.EncryptData(ComboBox_xyjb.Text)))
                sqlComsjk.Parameters.AddWithValue("?", Trim(TextBox2.Text))
                sqlComsjk.Parameters.AddWithValue("?", Trim(ComboBox13.Text))
                sqlComsjk.Parameters.AddWithValue("?", Trim(TextBox4.Text))
                sqlComsjk.Parameters.AddWithValue("?", Trim(ComboBox8.Text))
                ' The id goes last because the WHERE placeholder is last in the statement.
                sqlComsjk.Parameters.AddWithValue("?", ComboBox11.Text)
                sqlComsjk.ExecuteNonQuery()
                sqlComsjk.Dispose()
                oleConnsjk.Close()
                oleConnsjk.Dispose()
                ' This message appears after ExecuteNonQuery no matter how many rows were
                ' affected; the count it returns is not read.
                MsgBox("已修改" & ComboBox_xyjb.Text, MsgBoxStyle.OkOnly)

            Else
                MsgBox("已取消修改" & ComboBox_xyjb.Text, MsgBoxStyle.OkOnly)
            End If


        Else
            MsgBox("疾病编号不能为空", MsgBoxStyle.OkOnly)
        End If
    End Sub

End Class
