' Maintains the herb table zhongyao and its linked table zz in an OLE DB database reached through
' Module1.strCon_sjk. Each click handler opens its own connection and closes it at the end of that
' handler. Names in zhongyao_zzmc and zzmc are stored in the form produced by
' Module1.wrapper.EncryptData, so handlers encrypt user text before matching it and decrypt values
' they read before showing them. Button3 adds a herb with an id one above the current maximum and
' writes that id to Label1, and Button6 then uses Label1 with the name to delete the herb and its
' zz rows. Button4, ComboBox1, ComboBox4, Button1 and Label3 list, pick, delete and mark zz names,
' while Button5 and Button8 take their input lists from Form1.
Partial Class HerbEditorForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Deletes the herb named in ComboBox_zhongyaomc after a Yes/No prompt, matching both its
    ''' encrypted name and the id in Label1, then deletes the zz rows that share that id. The zz
    ''' delete runs for Label1's id even when the name and id match no zhongyao row.
    ''' </summary>
    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click

        Dim r As MsgBoxResult
        Dim ta As String
        Dim cc As String
        Dim OleDbCommand1 As OleDb.OleDbCommand
        Dim OleDbCommand_fk As OleDb.OleDbCommand
        Dim oleconnetion_fk As OleDb.OleDbConnection
        If ComboBox_zhongyaomc.Text <> "" Then

            r = MsgBox("需要删除 " + ComboBox_zhongyaomc.Text + "?", MsgBoxStyle.YesNo)
            If r = MsgBoxResult.Yes Then
                oleconnetion_fk = New OleDb.OleDbConnection(Module1.strCon_sjk)
                OleDbCommand_fk = New OleDb.OleDbCommand
                OleDbCommand1 = New OleDb.OleDbCommand
                OleDbCommand1.Connection = oleconnetion_fk

                oleconnetion_fk.Open()
                ta = "delete from zhongyao where zhongyao_zzmc= ? and id=?"
                OleDbCommand1.CommandText = ta
                ' OLE DB binds "?" placeholders by position, so the name must be added before the
                ' id to follow their order in the statement.
                OleDbCommand1.Parameters.AddWithValue("?", Module1.wrapper.EncryptData(ComboBox_zhongyaomc.Text))
                OleDbCommand1.Parameters.AddWithValue("?", Label1.Text)
                OleDbCommand1.ExecuteNonQuery()
                cc = "delete from zz where  id=?"
                OleDbCommand1.CommandText = cc
                ' The command is reused for the second statement, and clearing drops the two
                ' earlier parameters so that only the single id is bound to the zz delete.
                OleDbCommand1.Parameters.Clear()
                OleDbCommand1.Parameters.AddWithValue("?", Label1.Text)
                OleDbCommand1.ExecuteNonQuery()
                OleDbCommand1.Dispose()

                oleconnetion_fk.Close()
                oleconnetion_fk.Dispose()

                OleDbCommand_fk.Dispose()


                MsgBox("已删除" + ComboBox_zhongyaomc.Text)
                Exit Sub
            Else
                Exit Sub
            End If
        Else
            ' An empty name shows a message and touches no table.
            MsgBox("删除内容不能为空")

            Exit Sub
        End If
    End Sub

    ''' <summary>
    ''' Adds a herb and then reloads the name list. The max(id) read runs first on every click, even
    ''' when the name is empty or already listed.
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click

        Dim OleDbConnection1 As New OleDb.OleDbConnection(Module1.strCon_sjk)
        Dim strsql_yx As String = "select max(id)  from zhongyao   "
        OleDbConnection1.Open()
        Dim cmd As New OleDb.OleDbCommand(strsql_yx, OleDbConnection1)
        Dim orddr_zyzzb As OleDb.OleDbDataReader
        orddr_zyzzb = cmd.ExecuteReader
        orddr_zyzzb.Read()

        ' Val turns the maximum into a number. For example, a maximum of 57 gives s = 57, and the
        ' new row below gets id 58.
        Dim s As Integer = Val(orddr_zyzzb(0))
        OleDbConnection1.Close()
        OleDbConnection1.Dispose()
        orddr_zyzzb.Close()
        cmd.Dispose()

        Dim ii As Short
        Dim b_zz As String


        Dim bb_zz As Integer

        Dim conn_fk_zz As OleDb.OleDbConnection
        Dim OleDbCommand_fk_zz As OleDb.OleDbCommand
        Dim OleDbCommand1 As OleDb.OleDbCommand
        Dim ta_zz As String

        If ComboBox_zhongyaomc.Text <> "" Then
            b_zz = ""
            ' Walks the current list from last to first, and any item equal to the typed name sets
            ' the flag, so the insert is skipped and only a message is shown.
            For ii = ComboBox_zhongyaomc.Items.Count - 1 To 0 Step -1 '中药重复
                If ComboBox_zhongyaomc.Items.Item(ii) = ComboBox_zhongyaomc.Text Then

                    b_zz = "rttyu"
                End If
            Next

            If b_zz = "rttyu" Then
                MsgBox(ComboBox_zhongyaomc.Text & "已存在")
            Else

                conn_fk_zz = New OleDb.OleDbConnection(Module1.strCon_sjk)
                OleDbCommand_fk_zz = New OleDb.OleDbCommand
                OleDbCommand1 = New OleDb.OleDbCommand
                OleDbCommand1.Connection = conn_fk_zz
                conn_fk_zz.Open()

                ' The new id is one above the largest existing id. It is shown in Label1 so that
                ' Button6 can later delete by it.
                bb_zz = s + 1

                Label1.Text = bb_zz

                ' Seven placeholders filled in column order: the id, the encrypted name, the texts
                ' of ComboBox_zhongyaoguijing, ComboBox_zhongyaaoxw and ComboBox_zhongyaozfa, the
                ' trimmed ContraindicationBox text, and RichTextBox1's text.
                ta_zz = "insert into zhongyao(id,zhongyao_zzmc,binji,zy_zhengxing,zhifa,禁忌,sm) values (?,?,?,?,?,?,?) "

                OleDbCommand1.CommandText = ta_zz
                OleDbCommand1.Parameters.AddWithValue("?", bb_zz)
                OleDbCommand1.Parameters.AddWithValue("?", Module1.wrapper.EncryptData(ComboBox_zhongyaomc.Text))
                OleDbCommand1.Parameters.AddWithValue("?", ComboBox_zhongyaoguijing.Text)
                OleDbCommand1.Parameters.AddWithValue("?", ComboBox_zhongyaaoxw.Text)
                OleDbCommand1.Parameters.AddWithValue("?", ComboBox_zhongyaozfa.Text)
                OleDbCommand1.Parameters.AddWithValue("?", Trim(ContraindicationBox.Text))
                OleDbCommand1.Parameters.AddWithValue("?", RichTextBox1.Text)
                OleDbCommand1.ExecuteNonQuery()
                OleDbCommand1.Dispose()

                conn_fk_zz.Close()
                conn_fk_zz.Dispose()

                OleDbCommand_fk_zz.Dispose()


                MsgBox("已添加" + ComboBox_zhongyaomc.Text)
            End If
        Else
            MsgBox("添加错误")

        End If


        ' The list is rebuilt after every outcome (added, duplicate or empty name), in id order.
        ' Each stored name is decrypted, so the duplicate scan above compares plain text.
        Dim conn As New OleDb.OleDbConnection(Module1.strCon_sjk)
        Dim cmd_fk As New OleDb.OleDbCommand
        Dim orddr As OleDb.OleDbDataReader
        conn.Open()
        cmd_fk.CommandText = "select id,zhongyao_zzmc  from zhongyao   order by id asc"
        cmd_fk.Connection = conn
        orddr = cmd_fk.ExecuteReader

        Dim i_fk As Integer = 0
        ComboBox_zhongyaomc.Items.Clear()
        If orddr.HasRows Then
            While orddr.Read
                ComboBox_zhongyaomc.Items.Add(Module1.wrapper.DecryptData(orddr("zhongyao_zzmc")))


            End While


        End If
        orddr.Close()
        conn.Close()
        conn.Dispose()

        cmd_fk.Dispose()
        Exit Sub

    End Sub

    Private Sub zyaosj_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed

    End Sub

    Private Sub zyaosj_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The delete, edit and add buttons start disabled, so their handlers cannot run until
        ' those buttons are enabled again.
        Button6.Enabled = False
        Button_xgzhongyao.Enabled = False
        Button3.Enabled = False
    End Sub

    ''' <summary>
    ''' Copy and paste act on RichTextBox1, whose text is saved to the sm column when Button3 adds a
    ''' herb.
    ''' </summary>
    Private Sub 复制ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 复制ToolStripMenuItem.Click
        Me.RichTextBox1.Copy()
    End Sub

    Private Sub 粘贴ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 粘贴ToolStripMenuItem.Click
        Me.RichTextBox1.Paste()
    End Sub

    ''' <summary>
    ''' Deletes from zz every row whose encrypted zzmc equals ComboBox4's text and whose id is below
    ''' 2220002; rows at or above that id keep the name. An empty ComboBox4 returns without any
    ''' message.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click

        Dim r As MsgBoxResult
        Dim OleDbCommand1 As OleDb.OleDbCommand
        Dim OleDbCommand_fk As OleDb.OleDbCommand
        Dim oleconnetion_fk As OleDb.OleDbConnection

        If ComboBox4.Text <> "" Then

            r = MsgBox("需要删除 " + ComboBox4.Text + "?", MsgBoxStyle.YesNo)
            If r = MsgBoxResult.Yes Then
                oleconnetion_fk = New OleDb.OleDbConnection(Module1.strCon_sjk)
                OleDbCommand_fk = New OleDb.OleDbCommand
                Dim sttable_fk As String
                OleDbCommand1 = New OleDb.OleDbCommand
                OleDbCommand1.Connection = oleconnetion_fk

                oleconnetion_fk.Open()
                sttable_fk = "delete from zz where zzmc= ? and id< 2220002"
                OleDbCommand1.CommandText = sttable_fk
                OleDbCommand1.Parameters.AddWithValue("?", Module1.wrapper.EncryptData(ComboBox4.Text))
                OleDbCommand1.ExecuteNonQuery()
                OleDbCommand1.Dispose()

                oleconnetion_fk.Close()
                oleconnetion_fk.Dispose()

                OleDbCommand_fk.Dispose()
                MsgBox("已完成")
            Else
                MsgBox("取消删除")
            End If

        Else
            Exit Sub
        End If
    End Sub

    ''' <summary>
    ''' Writes the fixed string in Ab_gxbjdzz into bx_hanrejaza, bx_han and bx_re for each zhongyao
    ''' row whose zy_zhengxing contains pin. For example, pin "a" gives the LIKE pattern "%a%". It
    ''' runs without any prompt.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Dim OleDbCommand1 As OleDb.OleDbCommand
        Dim OleDbCommand_fk As OleDb.OleDbCommand
        Dim oleconnetion_fk As OleDb.OleDbConnection

        Dim Ab_gxbjdzz As String = "cccccccccc"
        oleconnetion_fk = New OleDb.OleDbConnection(Module1.strCon_sjk)
        OleDbCommand_fk = New OleDb.OleDbCommand
        OleDbCommand1 = New OleDb.OleDbCommand
        OleDbCommand1.Connection = oleconnetion_fk

        oleconnetion_fk.Open()

        Dim sttable_zc As String
        sttable_zc = "update zhongyao set  bx_hanrejaza= " & "'" & Ab_gxbjdzz & "'" & ",bx_han = " & "'" & Ab_gxbjdzz & "'" & ",bx_re= " & "'" & Ab_gxbjdzz & "'" & _
        "where  zy_zhengxing like ? "

        OleDbCommand1.CommandText = sttable_zc
        OleDbCommand1.Parameters.AddWithValue("?", "%" & pin & "%")

        OleDbCommand1.ExecuteNonQuery()
        OleDbCommand1.Dispose()

        oleconnetion_fk.Close()
        oleconnetion_fk.Dispose()
        OleDbCommand_fk.Dispose()
        MsgBox("已完成")

    End Sub

    ''' <summary>
    ''' Fills ComboBox1 with the decrypted names of zz rows whose ok is 0 and shows their number in
    ''' Label3. Grouping and ordering act on the stored encrypted values, so the list order follows
    ''' those values and not the decrypted text. The Contains check keeps each name in the list
    ''' once.
    ''' </summary>
    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        Dim conn_tl As New OleDb.OleDbConnection(Module1.strCon_sjk)
        Dim cmd_tl As New OleDb.OleDbCommand
        Dim orddr_tl As OleDb.OleDbDataReader
        Dim b As String
        b = "fkzz"

        conn_tl.Open()
        ComboBox1.Items.Clear()
        cmd_tl.CommandText = " select zzmc  from zz where ok=0  group by zzmc order by zzmc desc "
        cmd_tl.Connection = conn_tl
        orddr_tl = cmd_tl.ExecuteReader
        While orddr_tl.Read
            Dim a As String = Module1.wrapper.DecryptData(orddr_tl("zzmc"))
            If Not ComboBox1.Items.Contains(a) Then
                ComboBox1.Items.Add(a)

            End If
        End While
        orddr_tl.Close()
        conn_tl.Close()
        conn_tl.Dispose()

        Label3.Text = ComboBox1.Items.Count

    End Sub

    ''' <summary>
    ''' Copies the picked name into ComboBox4, which is the name Button1 deletes.
    ''' </summary>
    Private Sub ComboBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox1.SelectedIndexChanged
        ComboBox4.Text = ComboBox1.Text

    End Sub

    ''' <summary>
    ''' Runs without any prompt, using ComboBox1's text even when it is empty. ComboBox1 keeps the
    ''' marked name until Button4 rebuilds the list.
    ''' </summary>
    Private Sub Label3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label3.Click
        Dim OleDbCommand1 As OleDb.OleDbCommand
        Dim OleDbCommand_fk As OleDb.OleDbCommand
        Dim oleconnetion_fk As OleDb.OleDbConnection

        oleconnetion_fk = New OleDb.OleDbConnection(Module1.strCon_sjk)
        OleDbCommand_fk = New OleDb.OleDbCommand
        OleDbCommand1 = New OleDb.OleDbCommand
        OleDbCommand1.Connection = oleconnetion_fk

        oleconnetion_fk.Open()
        Dim biaoge As String
        ' zz1 is a saved query over zz, so this marks the row that the list in Button4 (ok=0 on
        ' zz) then leaves out.
        biaoge = "update zz1 set  ok =100 where zzmc = ? "

        OleDbCommand1.CommandText = biaoge
        OleDbCommand1.Parameters.AddWithValue("?", Module1.wrapper.EncryptData(ComboBox1.Text))
        OleDbCommand1.ExecuteNonQuery()

        OleDbCommand1.Dispose()

        oleconnetion_fk.Close()
        oleconnetion_fk.Dispose()

        OleDbCommand_fk.Dispose()


    End Sub

    ''' <summary>
    ''' Copies into ListBox1 those names from Form1.ListBox2 that have a zz row whose id also exists
    ''' in zhongyao, and shows the count in Label4. One connection serves every lookup, and each
    ''' reader is closed before the next ExecuteReader on that connection.
    ''' </summary>
    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        Dim b_zz As Integer
        ListBox1.Items.Clear()
        If Form1.ListBox2.Items.Count > 0 Then
            Dim conn_fk_zz1 As OleDb.OleDbConnection
            Dim OleDbCommand_fk_zz1 As OleDb.OleDbCommand
            Dim cmd_fk_zz1 As OleDb.OleDbCommand
            Dim orddr_tl As OleDb.OleDbDataReader

            conn_fk_zz1 = New OleDb.OleDbConnection(Module1.strCon_sjk)
            conn_fk_zz1.Open()
            OleDbCommand_fk_zz1 = New OleDb.OleDbCommand
            OleDbCommand_fk_zz1.Connection = conn_fk_zz1
            cmd_fk_zz1 = New OleDb.OleDbCommand

            For b_zz = 0 To Form1.ListBox2.Items.Count - 1


                cmd_fk_zz1.CommandText = "select zzmc  from   zz,zhongyao where zzmc=? and zz.id=zhongyao.id "
                cmd_fk_zz1.Parameters.Clear()
                cmd_fk_zz1.Parameters.AddWithValue("?", Module1.wrapper.EncryptData(Form1.ListBox2.Items.Item(b_zz)))

                cmd_fk_zz1.Connection = conn_fk_zz1

                orddr_tl = cmd_fk_zz1.ExecuteReader
                If orddr_tl.HasRows Then
                    While orddr_tl.Read

                        ' A name with several joined rows would otherwise be added once per row;
                        ' this check keeps each name in ListBox1 once.
                        If Not ListBox1.Items.Contains(Form1.ListBox2.Items.Item(b_zz)) Then
                            ListBox1.Items.Add(Form1.ListBox2.Items.Item(b_zz))
                        End If
                    End While
                End If
                orddr_tl.Close()

            Next


            cmd_fk_zz1.Dispose()

            OleDbCommand_fk_zz1.Dispose()
            conn_fk_zz1.Close()
            conn_fk_zz1.Dispose()

        End If

        ' When Form1.ListBox2 is empty, ListBox1 is only cleared and Label4 shows 0.
        Label4.Text = ListBox1.Items.Count
    End Sub

    ''' <summary>
    ''' For each name in Form1.ComboBoxywxc, looks up fjzc rows joined to fangji where zhucheng
    ''' equals the trimmed name and jf is 123. For each such row, it sets jf to "jfyy" on the
    ''' zhongyao rows with that encrypted name. The lookup matches zhucheng against plain text,
    ''' while the update matches zhongyao_zzmc against the encrypted form.
    ''' </summary>
    Private Sub Button8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button8.Click


        Dim conn_fk_zz1 As OleDb.OleDbConnection = New OleDb.OleDbConnection(Module1.strCon_sjk)
        Dim OleDbCommand_fk_zz1 As OleDb.OleDbCommand
        conn_fk_zz1.Open()
        OleDbCommand_fk_zz1 = New OleDb.OleDbCommand
        OleDbCommand_fk_zz1.Connection = conn_fk_zz1


        Dim zzdd As Integer
        Dim i As Integer
        zzdd = 0
        Dim zylx As String = "jfyy"
        Dim zy_zzmc As OleDb.OleDbCommand = New OleDb.OleDbCommand
        Dim orddr_zzzy As OleDb.OleDbDataReader

        For i = 0 To Form1.ComboBoxywxc.Items.Count - 1

            zy_zzmc.CommandText = "select fjzc.id as id1,zhuz from fjzc,fangji where  zhucheng= ? and jf=123 and fjzc.id=fangji.id order by fjzc.id desc"
            zy_zzmc.Parameters.Clear()
            zy_zzmc.Parameters.AddWithValue("?", Trim(Form1.ComboBoxywxc.Items.Item(i)))
            zy_zzmc.Connection = conn_fk_zz1
            orddr_zzzy = zy_zzmc.ExecuteReader
            If orddr_zzzy.HasRows Then
                While orddr_zzzy.Read

                    Dim qq_zzjf As String
                    qq_zzjf = "Update zhongyao  set  jf=? where zhongyao_zzmc=?"
                    OleDbCommand_fk_zz1.CommandText = qq_zzjf
                    OleDbCommand_fk_zz1.Parameters.Clear()
                    OleDbCommand_fk_zz1.Parameters.AddWithValue("?", zylx)
                    OleDbCommand_fk_zz1.Parameters.AddWithValue("?", Module1.wrapper.EncryptData(Trim(Form1.ComboBoxywxc.Items.Item(i))))

                    ' The same update runs once per matched row. Repeats change nothing more but
                    ' still advance the progress count.
                    OleDbCommand_fk_zz1.ExecuteNonQuery()

                    zzdd = zzdd + 1

                    ' The bar shows counts 1 to 99. Trace: at zzdd 99, 99+1 ≤ 100, so the bar
                    ' shows 99; at zzdd 100, 101 > 100, so zzdd resets to 0 without updating the
                    ' bar, and the next row shows 1.
                    If zzdd + 1 <= 100 Then
                        Form1.ToolStripProgressBar2.Value = zzdd
                    Else
                        zzdd = 0
                    End If
                End While
            End If

            orddr_zzzy.Close()
        Next
        zy_zzmc.Dispose()

        OleDbCommand_fk_zz1.Dispose()
        conn_fk_zz1.Close()
        conn_fk_zz1.Dispose()

    End Sub
End Class
