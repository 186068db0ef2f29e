' Runs a patient-record form on an OLE DB database. The zhuanzhebl table holds one row per visit,
' keyed by patient name (患者姓名) and a visit timestamp in id, and the 根节点 table supplies the tree
' roots. Searches and the 有效 filter fill ListBox1 with "id2 name       timestamp" lines. Picking a
' line puts the name into ComboBox_zhxm, whose selection lists that patient's visits in ComboBox1;
' picking a visit there fills every record field, shows GroupBox1 and builds the feedback text
' that Button2 extends and Button1_bl writes back. Every query handler except Load opens and
' closes its own connection on strCon, while saving, deleting and list reloads go through
' HerbProbabilityUpdater.
Imports System.Data.OleDb
Imports System.Drawing.Printing

Partial Public Class GLEHR
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Sets up the form once: colours, ID labels, the updater loads, default dates and the root
    ''' level of TreeView1.
    ''' </summary>
    Private Sub GLEHR_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim clas As New HerbProbabilityUpdater
        MenuStrip1.Visible = False
        ' Containers get #D4D4D4 and input controls #D5D5D5. The prescription print handler turns
        ' most of these same input controls white before capturing.
        SplitContainer1.BackColor = ColorTranslator.FromHtml("#D4D4D4")
        SplitContainer2.BackColor = ColorTranslator.FromHtml("#D4D4D4")
        Me.BackColor = ColorTranslator.FromHtml("#D4D4D4")
        Panel1.BackColor = ColorTranslator.FromHtml("#D5D5D5")
        Panel6.BackColor = ColorTranslator.FromHtml("#D5D5D5")
        TextBox15.BackColor = ColorTranslator.FromHtml("#D5D5D5")
        TextBox6.BackColor = ColorTranslator.FromHtml("#D5D5D5")
        TreeView1.BackColor = ColorTranslator.FromHtml("#D5D5D5")
        TabControl1.BackColor = ColorTranslator.FromHtml("#D4D4D4")
        TabPage2.BackColor = ColorTranslator.FromHtml("#D4D4D4")
        TabPage1.BackColor = ColorTranslator.FromHtml("#D4D4D4")
        ListBox1.BackColor = ColorTranslator.FromHtml("#D5D5D5")
        TextBox2.BackColor = ColorTranslator.FromHtml("#D5D5D5")
        TextBox3.BackColor = ColorTranslator.FromHtml("#D5D5D5")
        TextBox4.BackColor = ColorTranslator.FromHtml("#D5D5D5")
        TextBox5.BackColor = ColorTranslator.FromHtml("#D5D5D5")
        TextBox1.BackColor = ColorTranslator.FromHtml("#D5D5D5")
        TextBox_xbs.BackColor = ColorTranslator.FromHtml("#D5D5D5")
        TextBox_zysz.BackColor = ColorTranslator.FromHtml("#D5D5D5")
        TextBox_blxyzd.BackColor = ColorTranslator.FromHtml("#D5D5D5")
        TextBox_zybz.BackColor = ColorTranslator.FromHtml("#D5D5D5")
        ComboBox_zhxm.BackColor = ColorTranslator.FromHtml("#D5D5D5")
        ComboBox_xb.BackColor = ColorTranslator.FromHtml("#D5D5D5")
        ComboBox_NL.BackColor = ColorTranslator.FromHtml("#D5D5D5")
        ComboBox2.BackColor = ColorTranslator.FromHtml("#D5D5D5")
        ComboBox_jg.BackColor = ColorTranslator.FromHtml("#D5D5D5")
        ComboBox_mz.BackColor = ColorTranslator.FromHtml("#D5D5D5")
        ComboBox_Hｙ.BackColor = ColorTranslator.FromHtml("#D5D5D5")
        ComboBox_ZYE.BackColor = ColorTranslator.FromHtml("#D5D5D5")
        ComboBox_zuzi.BackColor = ColorTranslator.FromHtml("#D5D5D5")
        ComboBo_lxfs.BackColor = ColorTranslator.FromHtml("#D5D5D5")
        TextBox_sfzh.BackColor = ColorTranslator.FromHtml("#D5D5D5")
        TextBox_yegms.BackColor = ColorTranslator.FromHtml("#D5D5D5")
        TextBox_GQBS.BackColor = ColorTranslator.FromHtml("#D5D5D5")
        RichTextBox1.BackColor = ColorTranslator.FromHtml("#D5D5D5")
        TextBox22.BackColor = ColorTranslator.FromHtml("#D5D5D5")
        TextBox27.BackColor = ColorTranslator.FromHtml("#D5D5D5")
        TextBox_cfzysx.BackColor = ColorTranslator.FromHtml("#D5D5D5")

        Label13.Text = Module1.IdCardNumber
        Label19.Text = Module1.IdCardNumber

        x = Me.Width
        y = Me.Height
        setTag(Me)

        ' This updater instance serves only these two loads. The save, delete and search handlers
        ' each create their own instance.
        clas.LoadMedicineNames()
        clas.LoadPatientList()


        ' Stays hidden until ComboBox1_SelectedIndexChanged has loaded a visit.
        GroupBox1.Visible = False

        ComboBox1.Text = Format(Now(), "yyyy年MM月dd日")

        ' Button1_Click subtracts one more day from this value. The default lower bound of a date
        ' search is therefore eight days before the form opened.
        Me.DateTimePicker1_bl.Value = Date.Now.AddDays(-7)


        ' Load uses the shared myconnection/mycommand fields and strCon_sjk. Every other query in
        ' this class builds a local connection on strCon.
        myconnection.ConnectionString = Module1.strCon_sjk

        mycommand.CommandText = "SELECT 根节点编号,根节点名称 FROM 根节点"
        mycommand.Connection = myconnection
        Try
            Dim firstNode As TreeNode
            Dim aa As OleDbDataReader


            ' OleDbConnection.Open throws if the connection is already open, and Close on a closed
            ' connection does nothing. Closing first lets the shared connection be reopened
            ' whatever state it was left in.
            myconnection.Close()
            myconnection.Open()
            aa = mycommand.ExecuteReader()
            TreeView1.Nodes.Clear()

            While aa.Read()
                firstNode = New TreeNode()
                ' GetString requires text columns. A numeric 根节点编号 would throw
                ' InvalidCastException, which lands in the Catch below.
                firstNode.Tag = aa.GetString(0)
                firstNode.Text = aa.GetString(1)
                TreeView1.Nodes.Add(firstNode)

            End While
        Catch err As Exception

            ' Any exception while opening or reading ends up here. The tree keeps whatever roots
            ' were added before the failure.
            MsgBox("数据表根节点载入错误")


        Finally

            myconnection.Close()

        End Try

        TreeView1.ExpandAll()

        ' Gives the tree keyboard focus after it is fully expanded.
        TreeView1.Select()

        ' Counts whatever ListBox1 holds after LoadPatientList.
        Label12.Text = "共有病人：" & ListBox1.Items.Count & "位"

        '减低程序内存
        Dim mep As Process = Process.GetCurrentProcess()
        TrimWorkingSet(mep)
        Dim myep As Process = Process.GetCurrentProcess()
        TrimWorkingSet(myep)
        '减少内存占用结束
    End Sub
    ''' <summary>
    ''' Saves through the updater, then reloads the patient list.
    ''' </summary>
    Private Sub 保存ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 保存ToolStripMenuItem.Click
        Dim clas As New HerbProbabilityUpdater
        clas.SavePatientInfo()

        clas.LoadPatientList()

    End Sub

    ''' <summary>
    ''' Every non-empty change copies the whole text to the clipboard, including the change made
    ''' when ComboBox1_SelectedIndexChanged loads 治疗. The empty case is skipped because
    ''' Clipboard.SetText throws on an empty string.
    ''' </summary>
    Private Sub RichTextBox1_TextChanged_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RichTextBox1.TextChanged
        If RichTextBox1.Text <> "" Then
            Clipboard.SetText(RichTextBox1.Text)
        End If
    End Sub

    ''' <summary>
    ''' Searches visits inside the picker date range, optionally narrowed by TextBox7 as pinyin or
    ''' name, and refills ListBox1 newest id2 first.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ListBox1.Items.Clear()

        Dim myconnection As OleDbConnection
        Dim mycommand As OleDbCommand

        myconnection = New OleDbConnection(strCon)
        mycommand = New OleDbCommand

        myconnection.Open()
        If TextBox7.Text <> "" Then
            ' AND binds tighter than OR, so each alternative repeats its own date range. OleDb
            ' binds ? by position, not by name, so the six parameters below must be added in
            ' exactly this order.
            mycommand.CommandText = " select id2,患者姓名,id from zhuanzhebl  where id  between ? AND ? and 拼音 like ? or id  between ? AND ? and 患者姓名 like ?  order by id2 desc"
            ' One day is taken off the start picker's value, which widens the lower bound by a
            ' day.
            mycommand.Parameters.Add("@ks1", OleDbType.Date).Value = Me.DateTimePicker1_bl.Value.AddDays(-1)
            mycommand.Parameters.Add("@js1", OleDbType.Date).Value = Me.DateTimePicker2_bl.Value
            ' The text is wrapped in % wildcards and matched anywhere, so "li" becomes "%li%".
            mycommand.Parameters.AddWithValue("@py", "%" & Trim(TextBox7.Text) & "%")
            mycommand.Parameters.Add("@ks2", OleDbType.Date).Value = Me.DateTimePicker1_bl.Value.AddDays(-1)
            mycommand.Parameters.Add("@js2", OleDbType.Date).Value = Me.DateTimePicker2_bl.Value
            mycommand.Parameters.AddWithValue("@xm", "%" & Trim(TextBox7.Text) & "%")
        Else
            mycommand.CommandText = " select id2,患者姓名,id from zhuanzhebl  where id  between ? AND ?   order by id2 desc"
            mycommand.Parameters.Add("@ks", OleDbType.Date).Value = Me.DateTimePicker1_bl.Value.AddDays(-1)
            mycommand.Parameters.Add("@js", OleDbType.Date).Value = Me.DateTimePicker2_bl.Value

        End If


            mycommand.Connection() = myconnection

            Dim mydatareader As OleDbDataReader

            mydatareader = mycommand.ExecuteReader()


            While mydatareader.Read()
                ' Builds the display line "id2 name", then seven spaces, then id as yyyy-MM-dd
                ' HH:mm. ListBox1_SelectedIndexChanged splits on that seven-space run, so every
                ' list fill must keep the same format.
                Me.ListBox1.Items.Add(Trim(mydatareader.Item("id2") & " " & mydatareader.Item("患者姓名")) & "       " & Format(mydatareader.Item("id"), "yyyy-MM-dd HH:mm"))

            End While

            mydatareader.Close()


            myconnection.Close()
            myconnection.Dispose()
            mycommand.Dispose()

        Label12.Text = "共有病人：" & ListBox1.Items.Count & "位"
    End Sub

    ''' <summary>
    ''' Prepares the prescription area for printing by turning the form's fields white and
    ''' refreshing the ID labels, captures it, then prints to the printer the user picks.
    ''' </summary>
    Private Sub 打印处方ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 打印处方ToolStripMenuItem.Click
        Panel6.BackColor = ColorTranslator.FromHtml("#FFFFFF")
        Panel1.BackColor = ColorTranslator.FromHtml("#FFFFFF")
        TextBox15.BackColor = ColorTranslator.FromHtml("#FFFFFF")
        TextBox6.BackColor = ColorTranslator.FromHtml("#FFFFFF")
        TextBox2.BackColor = ColorTranslator.FromHtml("#FFFFFF")
        TextBox3.BackColor = ColorTranslator.FromHtml("#FFFFFF")
        TextBox4.BackColor = ColorTranslator.FromHtml("#FFFFFF")
        TextBox5.BackColor = ColorTranslator.FromHtml("#FFFFFF")
        TextBox1.BackColor = ColorTranslator.FromHtml("#FFFFFF")
        TextBox_xbs.BackColor = ColorTranslator.FromHtml("#FFFFFF")
        TextBox_zysz.BackColor = ColorTranslator.FromHtml("#FFFFFF")
        TextBox_blxyzd.BackColor = ColorTranslator.FromHtml("#FFFFFF")
        TextBox_zybz.BackColor = ColorTranslator.FromHtml("#FFFFFF")


        ComboBox_zhxm.BackColor = ColorTranslator.FromHtml("#FFFFFF")
        ComboBox_xb.BackColor = ColorTranslator.FromHtml("#FFFFFF")
        ComboBox_NL.BackColor = ColorTranslator.FromHtml("#FFFFFF")
        ComboBox2.BackColor = ColorTranslator.FromHtml("#FFFFFF")
        ComboBox_jg.BackColor = ColorTranslator.FromHtml("#FFFFFF")
        ComboBox_mz.BackColor = ColorTranslator.FromHtml("#FFFFFF")
        ComboBox_Hｙ.BackColor = ColorTranslator.FromHtml("#FFFFFF")
        ComboBox_ZYE.BackColor = ColorTranslator.FromHtml("#FFFFFF")
        ComboBox_zuzi.BackColor = ColorTranslator.FromHtml("#FFFFFF")
        ComboBo_lxfs.BackColor = ColorTranslator.FromHtml("#FFFFFF")
        TextBox_sfzh.BackColor = ColorTranslator.FromHtml("#FFFFFF")
        TextBox_yegms.BackColor = ColorTranslator.FromHtml("#FFFFFF")
        TextBox_GQBS.BackColor = ColorTranslator.FromHtml("#FFFFFF")

        RichTextBox1.BackColor = ColorTranslator.FromHtml("#FFFFFF")
        TextBox22.BackColor = ColorTranslator.FromHtml("#FFFFFF")
        TextBox27.BackColor = ColorTranslator.FromHtml("#FFFFFF")
        TextBox_cfzysx.BackColor = ColorTranslator.FromHtml("#FFFFFF")
        Label13.Text = Module1.IdCardNumber
        Label19.Text = Module1.IdCardNumber
        ' The capture runs after the colour and label changes and before the dialog opens. If the
        ' dialog is cancelled, nothing prints, but the controls stay white.
        CaptureScreen1()

        If Me.PrintDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then '弹出打印设置界面，以确定使用哪台打印机打印
            Dim pd As New PrintDocument '定义PrintDocument对象
            ' The document prints to the printer chosen in the dialog.
            pd.PrinterSettings = Me.PrintDialog1.PrinterSettings  '指定打印参数 ，包括使用哪台打印机
            ' Record printing uses the same page handler.
            AddHandler pd.PrintPage, AddressOf Document_PrintPage    '指定打印机事件，即需要打印的内容
            pd.Print()  '开始按指定要求打印
        End If
    End Sub

    ''' <summary>
    ''' Loads one patient's visit history once a name is chosen.
    ''' </summary>
    Private Sub ComboBox_zhxm_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBox_zhxm.SelectedIndexChanged
        If ComboBox_zhxm.Text <> "" Then
            Dim myconnection As OleDbConnection
            Dim mycommand As OleDbCommand
            myconnection = New OleDbConnection(strCon)
            mycommand = New OleDbCommand

            ' These three lists are cleared so they hold only this patient's values.
            Me.ComboBox1.Items.Clear()
            Me.ComboBox_zuzi.Items.Clear()
            Me.ComboBo_lxfs.Items.Clear()

            myconnection.Open()
            mycommand.CommandText = " select  * from zhuanzhebl where 患者姓名=? order by id desc"
            mycommand.Parameters.AddWithValue("@xm", Me.ComboBox_zhxm.Text)

            mycommand.Connection() = myconnection

            Dim mydatareader As OleDbDataReader

            mydatareader = mycommand.ExecuteReader()


            ' Rows come newest first and every field is overwritten on each row. After the loop,
            ' the fields and ComboBox1.Text show the oldest visit, while ComboBox1's items run
            ' from newest to oldest.
            While mydatareader.Read()

                ComboBox_xb.Text = Trim(mydatareader.Item("性别"))
                ComboBox_NL.Text = Trim(mydatareader.Item("年龄1"))
                ComboBox2.Text = Trim(mydatareader.Item("年龄2"))

                ComboBox_jg.Text = Trim(mydatareader.Item("籍贯"))
                ComboBox_mz.Text = Trim(mydatareader.Item("民族"))
                ComboBox_Hｙ.Text = Trim(mydatareader.Item("婚否"))
                ComboBox_ZYE.Text = Trim(mydatareader.Item("职业"))
                TextBox_yegms.Text = Trim(mydatareader.Item("过敏"))
                ComboBox_zuzi.Text = Trim(mydatareader.Item("住址"))
                ComboBo_lxfs.Text = Trim(mydatareader.Item("联系方式"))
                TextBox_sfzh.Text = Trim(mydatareader.Item("身份证号"))
                ' Trim turns the Date into a culture-formatted string.
                ' ComboBox1_SelectedIndexChanged and Button1_bl_Click turn it back with CDate.
                Me.ComboBox1.Text = Trim(mydatareader.Item("id"))
                Me.ComboBox1.Items.Add((Trim(mydatareader.Item("id"))))
                ' Addresses are de-duplicated, but contact entries are added once per visit row.
                If Not ComboBox_zuzi.Items.Contains(Trim(mydatareader.Item("住址"))) Then
                    ComboBox_zuzi.Items.Add(Trim(mydatareader.Item("住址")))
                End If

                ComboBo_lxfs.Items.Add(Trim(mydatareader.Item("联系方式")))

            End While
            mydatareader.Close()
            mycommand.Dispose()
            myconnection.Close()


        End If
    End Sub

    ''' <summary>
    ''' Loads the single visit matching the chosen name and timestamp into all record and
    ''' prescription fields.
    ''' </summary>
    Private Sub ComboBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox1.SelectedIndexChanged
        Dim myconnection As OleDbConnection
        Dim mycommand As OleDbCommand

        myconnection = New OleDbConnection(strCon)
        mycommand = New OleDbCommand

        myconnection.Open()
        mycommand.CommandText = " select  * from zhuanzhebl where 患者姓名=? and id=? "
        mycommand.Parameters.AddWithValue("@xm", ComboBox_zhxm.Text)
        ' CDate throws if ComboBox1 holds text that does not parse as a date. The id=? match also
        ' needs the text round trip to keep the full stored timestamp.
        mycommand.Parameters.Add("@id", OleDbType.Date).Value = CDate(ComboBox1.Text)

        mycommand.Connection() = myconnection

        Dim mydatareader As OleDbDataReader

        mydatareader = mycommand.ExecuteReader()

        While mydatareader.Read()
            ComboBox_xb.Text = Trim(mydatareader.Item("性别"))
            ComboBox_NL.Text = Trim(mydatareader.Item("年龄1"))
            ComboBox2.Text = Trim(mydatareader.Item("年龄2"))
            ComboBox_jg.Text = Trim(mydatareader.Item("籍贯"))
            ComboBox_mz.Text = Trim(mydatareader.Item("民族"))
            ComboBox_Hｙ.Text = Trim(mydatareader.Item("婚否"))
            ComboBox_ZYE.Text = Trim(mydatareader.Item("职业"))
            TextBox_yegms.Text = Trim(mydatareader.Item("过敏"))
            ComboBox_zuzi.Text = Trim(mydatareader.Item("住址"))
            ComboBo_lxfs.Text = Trim(mydatareader.Item("联系方式"))
            TextBox_sfzh.Text = Trim(mydatareader.Item("身份证号"))
            TextBox1.Text = Trim(mydatareader.Item("主诉"))
            TextBox_xbs.Text = Trim(mydatareader.Item("现病史"))
            TextBox_zysz.Text = Trim(mydatareader.Item("中医四诊"))
            TextBox_blxyzd.Text = Trim(mydatareader.Item("疾病诊断"))
            TextBox_zybz.Text = Trim(mydatareader.Item("中医辨治"))
            TextBox27.Text = Trim(mydatareader.Item("bzmc"))


            ' The prescription labels mirror the visit. Age is the two age fields joined with no
            ' separator.
            TextBox22.Text = ComboBox1.Text
            Label_cfxm.Text = ComboBox_zhxm.Text
            Label_cfxb.Text = ComboBox_xb.Text
            Label_cfnl.Text = ComboBox_NL.Text & ComboBox2.Text
            ' This assignment raises RichTextBox1's TextChanged handler, which copies the
            ' treatment text to the clipboard.
            RichTextBox1.Text = (mydatareader.Item("治疗"))
            ' Rebuilds the feedback text from this record. Button2 appends to it, and Button1_bl
            ' saves it as 治疗情况反馈.
            TextBox13_bl.Text = ("主诉:" & Trim(mydatareader.Item("主诉")) & vbCrLf & "现病史:" & Trim(mydatareader.Item("现病史")) & vbCrLf & "中医四诊" & Trim(mydatareader.Item("中医四诊")) & vbCrLf & "疾病诊断:" & Trim(mydatareader.Item("疾病诊断")) & "中医辨治:" & Trim(mydatareader.Item("中医辨治")) & "治疗:" & vbCrLf & mydatareader.Item("治疗"))
        End While

        mydatareader.Close()
        mycommand.Dispose()
        myconnection.Close()

        ' Shown even when no row matched, in which case the fields keep their earlier values.
        GroupBox1.Visible = True
    End Sub

    ''' <summary>
    ''' After a Yes confirmation, writes the feedback text and outcome code back to the visit chosen
    ''' in ComboBox_zhxm and ComboBox1.
    ''' </summary>
    Private Sub Button1_bl_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1_bl.Click
        Dim result As MsgBoxResult

        result = MsgBox("保存 " & ComboBox_zhxm.Text & "?", MsgBoxStyle.YesNo)

        If result = vbYes Then
            Dim myconnection As OleDbConnection
            Dim mycommand As OleDbCommand

            myconnection = New OleDbConnection(strCon)
            myconnection.Open()
            mycommand = New OleDbCommand
            mycommand.Connection() = myconnection

            Dim strQuery As String
            ' Positional parameters: feedback, outcome, name, then id, matching the order of the
            ' Add calls below.
            strQuery = "update zhuanzhebl set 治疗情况反馈=?,疗效= ? where 患者姓名=? and id=? "

            mycommand.CommandText = strQuery
            mycommand.Parameters.AddWithValue("@fk", Trim(TextBox13_bl.Text))
            ' liaoxiao holds the code last set by Button2_Click.
            mycommand.Parameters.AddWithValue("@lx", liaoxiao)
            mycommand.Parameters.AddWithValue("@xm", Trim(ComboBox_zhxm.Text))
            mycommand.Parameters.Add("@id", OleDbType.Date).Value = CDate(Trim(ComboBox1.Text))
            mycommand.ExecuteNonQuery()

            mycommand.Dispose()
            myconnection.Close()
            myconnection.Dispose()

            MsgBox("资料已保存", vbInformation, "系统消息")
        End If

    End Sub

    Private Sub 复制ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 复制ToolStripMenuItem.Click
        ' Both menu items act on RichTextBox1's current selection and caret.
        RichTextBox1.Copy()
    End Sub

    Private Sub 粘贴ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 粘贴ToolStripMenuItem.Click
        RichTextBox1.Paste()
    End Sub

    Private Sub 删除ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 删除ToolStripMenuItem.Click
        Dim clas As New HerbProbabilityUpdater
        ' Deletes through the updater, then reloads the patient list.
        clas.schz()

        clas.LoadPatientList()
    End Sub

    ''' <summary>
    ''' Extracts the patient name from a list line and puts it into ComboBox_zhxm.
    ''' </summary>
    Private Sub ListBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListBox1.SelectedIndexChanged

        If ListBox1.Text <> "" Then
            Dim s As String = ListBox1.Text
            Dim result() As String
            Dim man As String
            Dim wo As String
            Dim man_arry() As String

            ' For "12 Li Ming       <timestamp>", result(0) is "12 Li Ming". Splitting that on
            ' spaces and joining from index 1 gives "Li Ming", so multi-word names survive.
            result = Split(s, "       ")
            man = String.Join("       ", result, 1, result.Length - 1)
            wo = String.Join("       ", result, 0, 1)

            Dim s2 As String = wo
            man_arry = Split(s2, " ")
            wo = String.Join(" ", man_arry, 1, man_arry.Length - 1)


            Me.ComboBox_zhxm.Text = wo

        End If


    End Sub

    Private Sub 节点ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 节点ToolStripMenuItem.Click

    End Sub

    ''' <summary>
    ''' Level counts from 0, so only nodes at least two below a root open the zhusu form.
    ''' </summary>
    Private Sub TreeView1_NodeMouseDoubleClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.TreeNodeMouseClickEventArgs) Handles TreeView1.NodeMouseDoubleClick
        If e.Node.Level > 1 Then
            Me.Cursor = Cursors.AppStarting
            ' The zhusu lists are emptied before the node text is written, so no entries remain
            ' from an earlier node.
            My.Forms.zhusu.ComboBox_hzzyzz.Items.Clear()
            My.Forms.zhusu.ComboBox_hzzyzz.Text = ""
            My.Forms.zhusu.CheckedListBox_xgjbzz.Items.Clear()
            My.Forms.zhusu.ComboBox_hzzyzz.Text = TreeView1.SelectedNode.Text

            ' zzjd's combo receives the same node text, but only zhusu is shown here.
            My.Forms.zzjd.ComboBox_zz.Text = TreeView1.SelectedNode.Text

            My.Forms.zhusu.Show()
            Me.Cursor = Cursors.Default


        End If
    End Sub

    ''' <summary>
    ''' Re-runs the pinyin/name search on every keystroke without the date range used by
    ''' Button1_Click.
    ''' </summary>
    Private Sub TextBox7_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox7.TextChanged
        If TextBox7.Text <> "" Then
            ListBox1.Items.Clear()

            Dim myconnection As OleDbConnection
            Dim mycommand As OleDbCommand

            myconnection = New OleDbConnection(strCon)
            mycommand = New OleDbCommand

            myconnection.Open()
            ' Same OR of two LIKE patterns as in Button1_Click, bound positionally as pinyin, then
            ' name.
            mycommand.CommandText = " select id2,患者姓名,id from zhuanzhebl  where 拼音 like ? or 患者姓名 like ?  order by id2 desc"
            mycommand.Parameters.AddWithValue("@py", "%" & Trim(TextBox7.Text) & "%")
            mycommand.Parameters.AddWithValue("@xm", "%" & Trim(TextBox7.Text) & "%")

            mycommand.Connection() = myconnection

            Dim mydatareader As OleDbDataReader
            mydatareader = mycommand.ExecuteReader()


            While mydatareader.Read()
                Me.ListBox1.Items.Add(Trim(mydatareader.Item("id2") & " " & mydatareader.Item("患者姓名")) & "       " & Format(mydatareader.Item("id"), "yyyy-MM-dd HH:mm"))

            End While

            mydatareader.Close()


            myconnection.Close()
            myconnection.Dispose()
            mycommand.Dispose()
        Else
            ' Clearing the box restores the full list through the updater instead of querying
            ' here.
            Dim clas As New HerbProbabilityUpdater
            clas.LoadPatientList()

        End If
        Label12.Text = "共有病人：" & ListBox1.Items.Count & "位"
    End Sub

    ''' <summary>
    ''' Fills ComboBox_zuzi's suggestions with addresses from every visit row.
    ''' </summary>
    Private Sub ComboBox_zuzi_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBox_zuzi.Click
        Dim myconnection As OleDbConnection
        Dim mycommand As OleDbCommand

        myconnection = New OleDbConnection(strCon)
        mycommand = New OleDbCommand

        Me.ComboBox1.Items.Clear()

        myconnection.Open()
        mycommand.CommandText = " select  住址 from zhuanzhebl order by 住址 asc "


        mycommand.Connection() = myconnection

        Dim mydatareader As OleDbDataReader

        mydatareader = mycommand.ExecuteReader()


        While mydatareader.Read()

            ' Existing items are kept and only unseen trimmed addresses are added. Repeated clicks
            ' add nothing twice, and the comparison is an exact string match.
            If Not ComboBox_zuzi.Items.Contains(Trim(mydatareader.Item("住址"))) Then
                ComboBox_zuzi.Items.Add(Trim(mydatareader.Item("住址")))
            End If

        End While
        mydatareader.Close()
        mycommand.Dispose()
        myconnection.Close()
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        ' Form1's Button11: the chosen outcome is added to the feedback with today's date, and its
        ' code (1 效佳, 2 好转, 3 无效) is what Button1_bl saves as 疗效. Button1_bl starts disabled.
        Dim rbs() As RadioButton = {RadioButton1_bl, RadioButton2_bl, RadioButton3_bl}
        ' Only a checked button changes anything. Trim drops the leading line break when
        ' TextBox13_bl starts empty, so the first outcome line then begins with the underline.
        For i As Integer = 0 To 2
            If rbs(i).Checked Then
                TextBox13_bl.Text = Trim(TextBox13_bl.Text + vbCrLf + "__________________________________________" + vbCrLf + Format(Now, "yyyy年MM月dd日") + "复诊:" + rbs(i).Text)
                liaoxiao = i + 1
                Button1_bl.Enabled = True
            End If
        Next
    End Sub

    Private Sub 打印病历ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 打印病历ToolStripMenuItem.Click
        ' As Form1's 打印病历: the record panel is captured on white and printed with the chosen
        ' settings.
        Panel1.BackColor = Color.White
        ' Unlike the prescription print, only Panel1 is whitened, and CaptureScreen rather than
        ' CaptureScreen1 does the capture.
        CaptureScreen()
        If Me.PrintDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            Dim pd As New System.Drawing.Printing.PrintDocument
            pd.PrinterSettings = Me.PrintDialog1.PrinterSettings
            AddHandler pd.PrintPage, AddressOf Document_PrintPage
            pd.Print()
        End If
    End Sub

    Private Sub Label20_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label20.Click
        ' 有效, as Form1's CheckBox_yx: lists the visits whose 疗效 is neither 0 (none saved) nor 3
        ' (无效).
        ListBox1.Items.Clear()
        Dim myconnection As New OleDbConnection(strCon)
        Dim mycommand As New OleDbCommand
        myconnection.Open()
        ' In SQL a NULL 疗效 fails both comparisons, so rows with no stored value are left out as
        ' well.
        mycommand.CommandText = " select id2, 患者姓名,id,主诉 from zhuanzhebl   where 疗效<> 0 and  疗效<> 3  order by id2 desc"
        mycommand.Connection = myconnection
        Dim mydatareader As OleDbDataReader = mycommand.ExecuteReader()
        While mydatareader.Read()
            ' Uses the same line format as the other list fills, so selecting an entry still
            ' yields the name.
            Me.ListBox1.Items.Add(Trim(mydatareader.Item("id2") & " " & mydatareader.Item("患者姓名")) & "       " & Format(mydatareader.Item("id"), "yyyy-MM-dd HH:mm"))
        End While
        mydatareader.Close()
        myconnection.Close()
        myconnection.Dispose()
        mycommand.Dispose()
        Label12.Text = "共有病人：" & ListBox1.Items.Count & "位"
    End Sub

End Class
