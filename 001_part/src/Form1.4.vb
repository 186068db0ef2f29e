' Builds a syndrome tree from an OLE DB database, loading children only when a node is first
' selected, and fills a searchable list of decrypted syndrome names. Form1_Load loads the root
' rows and the list. Selecting a root or second-level node runs the shared mycommand through
' fill_treeleaf or fill_treeleaf123, which add the rows as children of the selected node.
' Double-clicking a leaf or clicking the list saves five patient fields, resets the form through
' HerbProbabilityUpdater, queries related names by the encrypted text, splits the text at its
' parentheses and then restores those fields. Picking a history entry in ListBox1 reloads a
' patient record and matches its prescription segments against known herb names; CaptureScreen
' copies the panel's screen area into memoryImage.
Option Explicit On
Imports System.Drawing.Imaging
Imports System.Data.OleDb

Partial Public Class Form1
    Inherits System.Windows.Forms.Form


    '定义捕获窗口函数
    Private Sub CaptureScreen()

        '创建一个和窗口大小相同的位图对象
        Dim mygraphics As Graphics = Panel_zymzbl.CreateGraphics()

        ' The panel's place on the screen, border included.
        Dim rectSrc As Rectangle = Panel_zymzbl.Parent.RectangleToScreen(Panel_zymzbl.Bounds)
        ' memoryImage is shared form state, so the previous capture is disposed before it is
        ' replaced and repeated captures do not keep old bitmaps alive.
        If memoryImage IsNot Nothing Then memoryImage.Dispose()
        ' The bitmap matches the panel's screen rectangle in size, and passing mygraphics gives it
        ' the panel's resolution.
        memoryImage = New Bitmap(rectSrc.Width, rectSrc.Height, mygraphics)
        Dim memoryGrahics As Graphics = System.Drawing.Graphics.FromImage(memoryImage)
        ' Pending paints first, so that the menu just closed is not copied with the panel.
        Application.DoEvents()
        '将屏幕上的这块区域复制到位图
        memoryGrahics.CopyFromScreen(rectSrc.Location, Point.Empty, rectSrc.Size)
        ' Only the two Graphics objects are released here; the captured bitmap stays in
        ' memoryImage.
        memoryGrahics.Dispose()
        mygraphics.Dispose()
    End Sub

    ''' <summary>
    ''' Counts depth from 1 at a root, so a root returns 1, its child 2 and a grandchild 3.
    ''' TreeNode.Level starts at 0, so this method's 3 and the double-click handler's Level &gt; 1
    ''' pick out the same nodes.
    ''' </summary>
    Public Function NodeLevel(ByVal n As TreeNode) As Byte
        Dim lvl As Byte = 1
        While n.Parent IsNot Nothing
            lvl += 1
            n = n.Parent
        End While
        Return lvl
    End Function

    Private Sub TreeView1_AfterSelect(ByVal sender As Object, ByVal e As TreeViewEventArgs) Handles TreeView1.AfterSelect
        Dim i As Byte = NodeLevel(e.Node)
        ' The level is compared as text: "1" is a root and "2" is its child. Deeper nodes match no
        ' case and load nothing.
        Select Case (i.ToString)
            Case "1"
                ' Children are fetched only while the node has none, so reselecting a loaded node
                ' neither queries again nor duplicates its children.
                If e.Node.GetNodeCount(False) = 0 Then
                    mycommand.CommandText = "select 第一级子节点编号,第一级子节点名称 from 第一级子节点 where 根节点编号 =?"
                    ' A node with no Tag sends an empty string rather than Nothing.
                    mycommand.Parameters.AddWithValue("?", If(e.Node.Tag, ""))
                    fill_treeleaf()
                    ' mycommand is shared with Form1_Load and the other case, so its parameter is
                    ' cleared after each fill to keep a stale second parameter out of the next
                    ' query. The fill methods catch their own errors, so this line is reached even
                    ' when the query fails.
                    mycommand.Parameters.Clear()
                End If
            Case "2"
                If e.Node.GetNodeCount(False) = 0 Then
                    ' From each group of rows that share a second-level id, only the row with the
                    ' smallest zxsjid is kept, so each entry shows once. The rows are then limited
                    ' to the selected node's id and sorted by py.
                    mycommand.CommandText = "SELECT 第二级子节点编号,zzmc FROM zz WHERE zxsjid in (SELECT MIN(zxsjid) FROM zz GROUP BY 第二级子节点编号) and  第一级子节点编号 =?  order by py asc"
                    mycommand.Parameters.AddWithValue("?", If(e.Node.Tag, ""))
                    fill_treeleaf123()
                    mycommand.Parameters.Clear()
                End If
        End Select
    End Sub


    ''' <summary>
    ''' Runs whatever query mycommand holds and adds one child per row to the selected node, which
    ''' in AfterSelect is the node just selected, using column 0 as Tag and column 1 as Text.
    ''' GetString throws on a non-text value; the message box then reports it, and the rows read so
    ''' far stay in the tree.
    ''' </summary>
    Public Sub fill_treeleaf()
        Dim myreader As OleDb.OleDbDataReader
        Dim tmpnode As TreeNode
        mycommand.Connection = myconnection
        Try
            myconnection.Open()
            myreader = mycommand.ExecuteReader
            Do While myreader.Read
                tmpnode = New TreeNode
                tmpnode.Tag = myreader.GetString(0)
                tmpnode.Text = myreader.GetString(1)
                TreeView1.SelectedNode.Nodes.Add(tmpnode)

            Loop

        Catch ex As Exception
            MsgBox(ex.Message)

        Finally
            ' The connection is closed on every path, because calling Open on an already open
            ' connection throws, and the next fill would fail.
            myconnection.Close()
        End Try
    End Sub
    ''' <summary>
    ''' Works like fill_treeleaf, but column 1 is decrypted through wrapper before display, and the
    ''' rows are counted so the parent node can show the total.
    ''' </summary>
    Public Sub fill_treeleaf123()
        Dim myreader As OleDb.OleDbDataReader
        Dim tmpnode As TreeNode
        mycommand.Connection = myconnection
        Try
            myconnection.Open()
            myreader = mycommand.ExecuteReader
            Dim jishu As Integer
            jishu = 0
            Do While myreader.Read
                jishu = jishu + 1
                tmpnode = New TreeNode
                tmpnode.Tag = myreader.GetString(0)
                tmpnode.Text = wrapper.DecryptData(myreader.GetString(1))
                TreeView1.SelectedNode.Nodes.Add(tmpnode)

            Loop
            ' The count suffix is added once. A node "X" that gets 5 rows becomes "X(5条)". With no
            ' rows it becomes "X(0条)" and still has no children, so selecting it again runs the
            ' query again, and this EndsWith check stops a second "(0条)" from being added.
            If Not TreeView1.SelectedNode.Text.EndsWith("(" & jishu & "条)") Then
                TreeView1.SelectedNode.Text = TreeView1.SelectedNode.Text & "(" & jishu & "条)"
            End If
        Catch ex As Exception
            MsgBox(ex.Message)

        Finally
            myconnection.Close()
        End Try
    End Sub
    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        WesternDrugPrescription = ""
        _diffMark = ""
        DateTimePicker1_bl.Value = Date.Now.AddDays(-7)
        myconnection.ConnectionString = strCon_sjk
        mycommand.CommandText = "SELECT 根节点编号,根节点名称 FROM 根节点"
        mycommand.Connection = myconnection
        Dim dr As OleDb.OleDbDataReader
        Try
            ' Closing first means Open does not throw if the shared connection was left open.
            myconnection.Close()
            myconnection.Open()
            Dim myreader As OleDb.OleDbDataReader
            Dim Tmpnode As TreeNode
            myreader = mycommand.ExecuteReader
            TreeView1.Nodes.Clear()
            Do While (myreader.Read)
                Tmpnode = New TreeNode
                Tmpnode.Tag = myreader.GetString(0)
                Tmpnode.Text = myreader.GetString(1)
                TreeView1.Nodes.Add(Tmpnode)
            Loop
        Catch ex As Exception
            ' Any failure shows one fixed message instead of the exception text, and loading
            ' continues with whatever roots were read.
            MsgBox("数据表根节点载入错误")
        Finally
            myconnection.Close()
        End Try
        TreeView1.ExpandAll()
        TreeView1.Select()
        _diagnosisHelper.LoadMedicineNames()
        _diagnosisHelper.LoadPatientList()
        ListBox2.Items.Clear()
        Dim strzx As String
        ' This query has its own connection and is outside any Try, so a database error here is
        ' not caught in this method.
        Dim mycon As New OleDbConnection(strCon_sjk)
        Dim mycmd As New OleDbCommand
        mycon.Open()
        strzx = "xyjbmc"
        ' Grouping and sorting use the stored, encrypted zzmc, so duplicates are removed and the
        ' list is ordered by the stored values, not by the decrypted text shown.
        mycmd.CommandText = " select zzmc  from zz where status=0 group by zzmc order by zzmc asc "
        mycmd.Connection = mycon
        dr = mycmd.ExecuteReader
        While dr.Read
            ListBox2.Items.Add(wrapper.DecryptData(CStr(dr("zzmc"))))
        End While
        dr.Close()
        mycmd.Dispose()
        mycon.Close()
        mycon.Dispose()
        Label59.Text = "病症查找(" & CStr(ListBox2.Items.Count) & ")条"

        '载入疾病辨治
        _diagnosisHelper.ShowCauseOptions()
        _diagnosisHelper.ShowLocationOptions()
        _diagnosisHelper.BuildZhengQiPanel()
        _diagnosisHelper.BuildBingXingPanel()

        ' The width and height are saved before the window is maximized below, so x and y hold the
        ' form's designed size, and setTag also runs on the layout before maximizing.
        x = Me.Width
        y = Me.Height
        setTag(Me)
        FlowLayoutPanel14.BackColor = System.Drawing.Color.White
        Me.WindowState = FormWindowState.Maximized
        TabControl1.SelectedIndex = 0
    End Sub
    Private Sub TreeView1_NodeMouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeNodeMouseClickEventArgs) Handles TreeView1.NodeMouseDoubleClick
        Me.Cursor = Cursors.WaitCursor
        ' The five patient fields are saved because ResetFormControls clears the form. They are
        ' written back at the end of the handler on every path.
        GeneralInfoName = ComboBox_zhxm.Text
        GeneralInfoGender = ComboBox_xb.Text
        GeneralInfoAge = ComboBox_NL.Text
        GeneralInfoContact = ComboBo_lxfs.Text
        GeneralInfoTitle = ComboBox_zuzi.Text
        Dim lxc As New HerbProbabilityUpdater
        lxc.ResetProbabilities()
        lxc.ResetFormControls(Me)
        Me.Refresh()
        Me.Cursor = Cursors.Default
        ' Because Level is zero-based, only third-level nodes, the leaves added by
        ' fill_treeleaf123, pass this test. Other nodes only get the reset.
        If e.Node.Level > 1 Then
            ComboBox_hzzyzz.Items.Clear()
            ComboBox_zztd.Items.Clear()
            ComboBox_xzbszz.Items.Clear()
            ComboBox_hzzyzz.Text = ""
            ComboBox_zztd.Text = ""
            ComboBox_xzbszz.Text = ""
            TextBox_bszz.Text = ""
            ComboBox_xyjbmc.Text = ""
            ' In a VB Like pattern # matches one digit, so any node text that contains a digit is
            ' skipped.
            If Not (TreeView1.SelectedNode.Text Like "*#*") Then

                zzjd.ComboBox_zz.Text = TreeView1.SelectedNode.Text
                Dim mycon As New OleDbConnection(strCon_sjk)
                Dim mycmd As New OleDbCommand
                Dim ssq As OleDbDataReader
                mycon.Open()
                mycmd.CommandText = "select  zzmc  from zz,zyjb where  zz.id=zyjb.id and  zy_zzmc = ?"
                ' The name column is compared in its encrypted form, so the node text is encrypted
                ' before the query and the results are decrypted for display.
                mycmd.Parameters.AddWithValue("?", wrapper.EncryptData(TreeView1.SelectedNode.Text))
                mycmd.Connection = mycon
                ssq = mycmd.ExecuteReader
                ' When related rows exist, their count goes on both labels and the text is kept in
                ' TcmDiseaseName. Otherwise only Label22 is set, and it shows 0 because the list
                ' was cleared above.
                If ssq.HasRows Then
                    While ssq.Read
                        ComboBox_xzbszz.Items.Add(wrapper.DecryptData(CStr(ssq("zzmc"))))
                    End While
                    Label1.Text = "伴随(" & CStr(ComboBox_xzbszz.Items.Count) & ")"
                    ComboBox_hzzyzz.Text = TreeView1.SelectedNode.Text
                    TcmDiseaseName = TreeView1.SelectedNode.Text
                    If ComboBox_xzbszz.Items.Count > 0 Then
                        Label22.Text = "主要病证(" & CStr(ComboBox_xzbszz.Items.Count) & ")"
                    End If
                Else
                    ComboBox_hzzyzz.Text = TreeView1.SelectedNode.Text
                    Label22.Text = "主要病证(" & CStr(ComboBox_xzbszz.Items.Count) & ")"
                End If
                ssq.Close()
                mycmd.Dispose()
                mycon.Close()
                mycon.Dispose()
                '判断是否有括号
                If InStr(TreeView1.SelectedNode.Text, "(") > 0 Then
                    '拆取括号内和括号外文字，括号外为主要病证，括号内为伴随症状
                    '取出病症主名
                    Dim tmpStr As String
                    Dim bs() As String
                    Dim bZtxt As String
                    Dim bzzm As String

                    ' The text before the first "(" becomes the main syndrome, and the text after
                    ' it up to the first ")" becomes the accompanying one. For "A(B)C", bs is
                    ' {"A","B)C"}, so the main syndrome is "A", bzzm is "B)C" and ComboBox_zztd
                    ' gets "B". For "A(B(C))", bzzm is "B(C))", which splits at ")" into
                    ' {"B(C","",""}, so the accompanying text is "B(C".
                    bs = Split(TreeView1.SelectedNode.Text, "(")
                    tmpStr = String.Join("(", bs, 0, 1)
                    ComboBox_hzzyzz.Text = tmpStr
                    bzzm = String.Join("(", bs, 1, bs.Length - 1)

                    '拆取病症之一,分割符号<分割符号>
                    '将含有内括号的病症，取出内括号中的病症
                    Dim bSSlist() As String

                    bSSlist = Split(bzzm, ")")
                    bZtxt = String.Join(")", bSSlist, 0, 1)
                    ComboBox_zztd.Text = bZtxt
                Else
                    ComboBox_hzzyzz.Text = TreeView1.SelectedNode.Text
                End If
                TabControl1.SelectedIndex = 1
            End If
        End If

        ComboBox_zhxm.Text = GeneralInfoName
        ComboBox_xb.Text = GeneralInfoGender
        ComboBox_NL.Text = GeneralInfoAge
        ComboBo_lxfs.Text = GeneralInfoContact
        ComboBox_zuzi.Text = GeneralInfoTitle

    End Sub
    '病症查找
    Private Sub ListBox2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListBox2.Click
        ' The clicked text is kept before the reset below, so the query and the parsing use the
        ' text as clicked even if the reset changes the list.
        _allSyndromes = ListBox2.Text
        GeneralInfoName = ComboBox_zhxm.Text
        GeneralInfoGender = ComboBox_xb.Text
        GeneralInfoAge = ComboBox_NL.Text
        GeneralInfoContact = ComboBo_lxfs.Text
        GeneralInfoTitle = ComboBox_zuzi.Text
        Me.Cursor = Cursors.WaitCursor

        Dim lxc As New HerbProbabilityUpdater
        lxc.ResetProbabilities()
        lxc.ResetFormControls(Me)
        Me.Refresh()
        Me.Cursor = Cursors.Default
        ' Only a non-empty selection is processed. An empty one just gets the reset and has its
        ' patient fields restored.
        If Not ListBox2.Text = "" Then

            Label1.Text = "伴随"
            ComboBox_xyjbfk.Text = ""
            ComboBox_hzzyzz.Items.Clear()
            ComboBox_zztd.Items.Clear()
            ComboBox_hzzyzz.Text = ""
            ComboBox_zztd.Text = ""
            ComboBox_xzbszz.Text = ""
            TextBox_bszz.Text = ""
            ComboBox_xyjbmc.Text = ""
            zzjd.ComboBox_zz.Text = ListBox2.Text
            TabControl1.SelectedIndex = 1
            ComboBox_hzzyzz.Items.Clear()
            ComboBox_zztd.Items.Clear()
            ComboBox_xzbszz.Items.Clear()
            Dim mycon As New OleDbConnection(strCon_sjk)
            Dim mycmd As New OleDbCommand
            Dim ssq As OleDbDataReader
            mycon.Open()
            mycmd.CommandText = "select  zzmc  from zz,zyjb where  zz.id=zyjb.id and  zy_zzmc = ?"
            ' This is the same lookup as in the tree double-click, keyed by the encrypted list
            ' text.
            mycmd.Parameters.AddWithValue("?", wrapper.EncryptData(_allSyndromes))
            mycmd.Connection = mycon
            ssq = mycmd.ExecuteReader
            If ssq.HasRows Then
                While ssq.Read
                    ComboBox_xzbszz.Items.Add(wrapper.DecryptData(CStr(ssq("zzmc"))))
                End While
                ComboBox_hzzyzz.Text = ListBox2.Text
                TcmDiseaseName = ListBox2.Text
                Label1.Text = "伴随(" & CStr(ComboBox_xzbszz.Items.Count) & ")"
                If ComboBox_xzbszz.Items.Count > 0 Then
                    Label22.Text = "主要病证(" & CStr(ComboBox_xzbszz.Items.Count) & ")"
                End If
            Else
                ComboBox_hzzyzz.Text = ListBox2.Text
                Label22.Text = "主要病证(" & CStr(ComboBox_xzbszz.Items.Count) & ")"
            End If
            ssq.Close()
            mycmd.Dispose()
            mycon.Close()
            mycon.Dispose()
            '实现拆取文字
            If InStr(_allSyndromes, "(") > 0 Then
                '拆取括号内和括号外文字，括号外为主要病证，括号内为伴随症状
                '取出病症主名 实现将家括号内的病症解析出来 
                Dim tmpStr As String
                Dim bs() As String
                Dim bZtxt As String
                Dim bzzm As String

                ' This is the same split as in the tree handler: "A(B)C" gives the main syndrome
                ' "A" and the accompanying one "B".
                bs = Split(_allSyndromes, "(")
                tmpStr = String.Join("(", bs, 0, 1)
                ComboBox_hzzyzz.Text = tmpStr
                bzzm = String.Join("(", bs, 1, bs.Length - 1)
                '拆取病症之一,分割符号<分割符号>
                '将含有内括号的病症，取出内括号中的病症
                Dim bSSlist() As String

                bSSlist = Split(bzzm, ")")
                bZtxt = String.Join(")", bSSlist, 0, 1)
                ComboBox_zztd.Text = bZtxt
            Else
                ListBox2.Text = _allSyndromes
                ComboBox_hzzyzz.Text = _allSyndromes
            End If
        End If
        ' Setting ListBox.Text selects the item with that text, so the clicked entry is selected
        ' again after the reset.
        ListBox2.Text = _allSyndromes

        ComboBox_zhxm.Text = GeneralInfoName
        ComboBox_xb.Text = GeneralInfoGender
        ComboBox_NL.Text = GeneralInfoAge
        ComboBo_lxfs.Text = GeneralInfoContact
        ComboBox_zuzi.Text = GeneralInfoTitle
    End Sub


    ''' <summary>
    ''' Every change of selection disables printing, resets probabilities and compacts the database
    ''' through HerbProbabilityUpdater, even when the new text is empty.
    ''' </summary>
    Private Sub ListBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListBox1.SelectedIndexChanged

        打印ToolStripMenuItem.Enabled = False
        Dim lxc As New HerbProbabilityUpdater
        lxc.ResetProbabilities()
        lxc.CompactDatabase2()

        ComboBox_zhxm.Text = ""
        If Not ListBox1.Text = "" Then
            FlowLayoutPanel8.Controls.Clear()
            ListBox10.Items.Clear()
            ListBoxycfy.Items.Clear()
            Dim qbfy, bzzz, bzszh, hzfyl, zysj, bmazh As String
            Button4.Enabled = True '查看方解，仅在任意历史情况下可用
            hzfyl = ""  '保证前一个值清空
            _relatedTreatments = ""
            zysj = ListBox1.Text
            Dim xm2() As String
            Dim xmtmp() As String
            Dim xmtmp2 As String
            ' Entries are split on runs of seven spaces. Only the part before the first run is
            ' used, read as "id name".
            xmtmp = Split(zysj, "       ")
            qbfy = String.Join("       ", xmtmp, 1, xmtmp.Length - 1)

            bmazh = String.Join("       ", xmtmp, 0, 1)

            xmtmp2 = bmazh
            ' This splits on a single space: the first token becomes bzszh (matched against id2)
            ' and the remaining tokens become the name. For "A B", bzszh is "A" and bzzz is "B". A
            ' name that itself has spaces is rejoined with its single spaces.
            xm2 = Split(xmtmp2, " ")
            bzzz = String.Join(" ", xm2, 1, xm2.Length - 1)
            bzszh = String.Join("       ", xm2, 0, 1)
            ComboBox_zhxm.Text = bzzz  '病人的姓名

            If ComboBox_zhxm.Text <> "" Then
                ComboBox5.Items.Clear()
                ComboBox17.Items.Clear()
                ComboBox_zuzi.Items.Clear()
                ' This lookup uses strCon, a different connection string from the one used for the
                ' tree and the list.
                Dim mycon As New OleDbConnection(strCon)
                Dim mycmd As New OleDbCommand
                Dim ssq As OleDbDataReader
                mycon.Open()
                ' Rows come newest first (id desc), and each row overwrites the text fields, so
                ' those fields end up holding the oldest matching record. ComboBox5, ComboBox17
                ' and ComboBox_zuzi, by contrast, collect the id or address of every row.
                mycmd.CommandText = " select  * from zhuanzhebl where 患者姓名=? and id2 =? order by id desc"
                mycmd.Parameters.AddWithValue("?", bzzz)
                mycmd.Parameters.AddWithValue("?", bzszh)
                mycmd.Connection = mycon
                ssq = mycmd.ExecuteReader
                If ssq.HasRows Then
                    While ssq.Read
                        ComboBox_xb.Text = Trim(CStr(ssq("性别")))
                        ComboBox_NL.Text = Trim(CStr(ssq("年龄1")))
                        ComboBox2.Text = Trim(CStr(ssq("年龄2")))
                        ComboBox_jg.Text = Trim(CStr(ssq("籍贯")))
                        ComboBox_mz.Text = Trim(CStr(ssq("民族")))
                        ComboBox_Hｙ.Text = Trim(CStr(ssq("婚否")))
                        ComboBox_ZYE.Text = Trim(CStr(ssq("职业")))
                        TextBox_yegms.Text = Trim(CStr(ssq("过敏")))
                        ComboBox_zuzi.Text = Trim(CStr(ssq("住址")))
                        ComboBo_lxfs.Text = Trim(CStr(ssq("联系方式")))
                        TextBox_sfzh.Text = Trim(CStr(ssq("身份证号")))
                        ComboBox5.Text = Trim(CStr(ssq("id")))

                        '加入连接便利

                        ComboBox5.Items.Add(Trim(CStr(ssq("id"))))

                        ComboBox17.Text = Trim(CStr(ssq("id")))
                        ComboBox17.Items.Add(Trim(CStr(ssq("id"))))
                        ComboBox_zuzi.Items.Add(Trim(CStr(ssq("住址"))))
                        ' The trimmed outcome text is compared with numbers through VB conversion.
                        ' The values 1, 2, 3 and 0 each choose a fixed label; any other value
                        ' leaves hzfyl as an earlier row or the "" reset left it.
                        If Trim(CStr(ssq("疗效"))) = 1 Then hzfyl = "效佳"
                        If Trim(CStr(ssq("疗效"))) = 2 Then hzfyl = "较好"
                        If Trim(CStr(ssq("疗效"))) = 3 Then hzfyl = "无效"
                        If Trim(CStr(ssq("疗效"))) = 0 Then hzfyl = "不详"
                        ComboBox_blzyzz.Text = Trim(CStr(ssq("主诉")))
                        TextBox9.Text = Trim(CStr(ssq("seme")))
                        TextBox14.Text = Trim(CStr(ssq("现病史")))
                        ComboBox_xyjb.Text = Trim(CStr(ssq("bzmc")))
                        TextBox10.Text = Trim(CStr(ssq("中医辨治")))
                        _relatedTreatments = Trim(CStr(ssq("治疗"))) '处方内容
                        TextBox11.Text = Trim(CStr(ssq("治法")))
                        TextBox12.Text = Trim(CStr(ssq("方剂名称")))

                        ' Outcome 0 shows the prescription itself, with the "|" separators
                        ' replaced by three spaces. Any other outcome shows the feedback column
                        ' instead.
                        If Trim(CStr(ssq("疗效"))) = 0 Then
                            TextBox13_bl.Text = Replace(Trim(CStr(ssq("治疗"))), "|", "   ")
                        Else
                            TextBox13_bl.Text = CStr(ssq("治疗情况反馈"))
                        End If

                    End While

                    GroupBox15.Visible = True
                End If
                ssq.Close()
                mycmd.Dispose()
                mycon.Close()
                Dim i As Integer = 0
                Dim xgxy2() As String
                ' The upper bound is the number of "|" characters, so i covers every segment. For
                ' example, "a|b|c" has 2 pipes, so i runs from 0 to 2 over "a", "b" and "c".
                For i = 0 To Len(_relatedTreatments) - Len(Replace(_relatedTreatments, "|", ""))
                    xgxy2 = Split(_relatedTreatments, "|")
                    ' Scanning from the last item, each herb name in ComboBoxywxc found inside a
                    ' segment adds that name to ListBox10 and the whole segment to ListBoxycfy. A
                    ' segment holding two known names is added twice, and one holding none is not
                    ' added.
                    For j As Int16 = ComboBoxywxc.Items.Count - 1 To 0 Step -1
                        If InStr(xgxy2(i), CStr(ComboBoxywxc.Items.Item(j))) > 0 Then
                            ListBox10.Items.Add(ComboBoxywxc.Items.Item(j))
                            ListBoxycfy.Items.Add(xgxy2(i))
                        End If
                    Next
                Next
            End If
            TabControl1.SelectedIndex = 0
        End If
        Dim xz, cf, cs As String

        ' The label counts ListBoxycfy entries, which is the number of matches rather than the
        ' number of distinct segments. It is also updated for an empty selection, when the lists
        ' were not cleared, so it then shows the earlier count.
        cf = CStr(ListBoxycfy.Items.Count)
        xz = "共有中药"
        cs = "味"
        Label24.Text = "已选方药(" & xz & cf & cs & ")"
    End Sub

End Class
