Imports System.Reflection

''' <summary>
''' Form1's symptom entry, diagnosis and prescription, on a small knowledge
''' base: the symptom 头痛(外感) of the TCM disease 头痛 and the Western disease 偏头痛, and the formula
''' 川芎茶调散 (川芎 12 g, 白芷 6 g) of the syndrome 风寒头痛.
''' </summary>
Public Class DiagnosisTests
    Inherits ClosesWindows

    ''' <summary>
    ''' The main window logged in, the knowledge base seeded and the record (Form1) opened.
    ''' </summary>
    Private Shared Function Opened() As Form1
        StartLoggedIn()
        ' The symptom goes under four ids, each matching a row inserted below: the TCM disease 头痛,
        ' the Western disease 偏头痛, the formula 川芎茶调散 and the herb 川芎.
        For Each id In {3000001, 3000002, 7000001, 1000001}
            Sql("insert into zz (id, py, zzmc) values (?, 'TT(WG)', ?)", id, Enc("头痛(外感)"))
        Next
        ' Only the three rows below 7000001 get tree codes, so tree node 010101 holds the same
        ' symptom three times.
        Sql("update zz set 第一级子节点编号='0101', 第二级子节点编号='010101' where id<7000001")
        ' 恶寒 and 发热 go under the same id as the TCM disease 头痛;
        ' MainSymptom_OffersItsQualifiersAndAccompanyingSymptoms_EachTakenOnce expects both among
        ' the accompanying symptoms offered.
        Sql("insert into zz (id, py, zzmc) values (3000001, 'EH', ?)", Enc("恶寒"))
        Sql("insert into zz (id, py, zzmc) values (3000001, 'FR', ?)", Enc("发热"))
        Sql("insert into 根节点 values ('01', '头面')")
        Sql("insert into 第一级子节点 values ('0101', '头部', '01')")
        Sql("insert into zyjb (id, py, zy_zzmc, binji, sm, xyjb) values (3000001, 'TT', ?, '外邪上扰', 'cccccccc', '偏头痛')", Enc("头痛"))
        Sql("insert into xyjb (id, py, xy_zzmc, binji, sm, xyjb, tezheng) values (3000002, 'PTT', ?, '血管性', 'cccccccc', '无相关疾病', '神经|神经系统')", Enc("偏头痛"))
        Sql("insert into fangji (id, zzmc, zyfjmc, zy_zhengxing, zhifa, zzbj, jf, zhuz, by_han, by_fong) values (7000001, ?, ?, '风寒头痛', '疏风止痛', '风邪上扰', 123, 2, 'cccccccccc', 'cccccccccc')", Enc("头痛(外感)"), Enc("川芎茶调散"))
        Sql("insert into zhongyao (id, zhongyao_zzmc, sm, 禁忌, by_fong) values (1000001, ?, '活血行气,祛风止痛', '阴虚火旺者慎用', 'cccccccccc')", Enc("川芎"))
        Sql("insert into zhongyao (id, zhongyao_zzmc, sm) values (1000002, ?, '解表散寒')", Enc("白芷"))
        ' FJZC ties each herb to formula 7000001 by id, with the doses 12 and 6 that later show as
        ' 川芎12克 and 白芷6克.
        Sql("insert into FJZC (id, zhucheng, yfa, yl) values (7000001, '川芎', '', 12)")
        Sql("insert into FJZC (id, zhucheng, yfa, yl) values (7000001, '白芷', '', 6)")
        Forms.MDIParent1.ToolStripMenuItem1.PerformClick()
        Return Forms.Form1
    End Function

    ''' <summary>
    ''' Opened, with the main symptom 头痛(外感), 恶寒 and 恶寒重发热轻 entered and 下一步 辨证 clicked, scoring
    ''' with the token MDIParent1_Load sets within (cccccccccc) or after (yesyes) the trial.
    ''' </summary>
    Private Shared Function Diagnosed(Optional ByVal token As String = "cccccccccc") As Form1
        Dim f As Form1 = Opened()
        SecretTokenA = token
        f.ComboBox_hzzyzz.Text = "头痛"
        f.ComboBox_zztd.Text = "外感"
        f.TextBox_bszz.Text = "恶寒,"
        f.ComboBox50.Text = "恶寒重发热轻"
        ' Button63 is clicked from the second tab; the diagnosis tests expect it to move on to tab
        ' 2, or to tab 3 when no disease is found.
        f.TabControl1.SelectedIndex = 1
        f.Button63.PerformClick()
        Return f
    End Function

    ''' <summary>
    ''' Raises a control's event as Windows would (its protected On... method), so the form's own
    ''' Handles wiring runs.
    ''' </summary>
    Private Shared Sub Raise(ByVal c As Control, ByVal onEvent As String, ByVal e As EventArgs)
        ' GetMethod returns Nothing for a misspelt name, and Invoke then fails with a
        ' NullReferenceException.
        c.GetType().GetMethod(onEvent, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(c, {e})
    End Sub

    ''' <summary>
    ''' Selects a list item and clicks the list.
    ''' </summary>
    Private Shared Sub Pick(ByVal list As ListBox, ByVal index As Integer)
        list.SelectedIndex = index
        Raise(list, "OnClick", EventArgs.Empty)
    End Sub

    Private Shared Function Items(ByVal list As Object) As String()
        ' The list is taken as Object, so .Items is late-bound and the same helper reads a ListBox
        ' or a ComboBox; an item that is not a string makes Cast throw an InvalidCastException.
        Return CType(list.Items, Collections.IEnumerable).Cast(Of String).ToArray()
    End Function

    <Fact>
    Public Sub Open_ListsTheTree_Herbs_Visits_Symptoms_AndThePanelsFromHexbianz()
        StartLoggedIn()
        Sql("insert into 根节点 values ('01', '头面')")
        Sql("insert into zhongyao (id, zhongyao_zzmc) values (1, ?)", Enc("川芎"))
        Sql("insert into zz (id, py, zzmc) values (1, 'TT', ?)", Enc("头痛"))
        Dim con As New OleDbConnection(strCon)
        con.Open()
        Dim cmd As New OleDbCommand("insert into zhuanzhebl (id, 患者姓名) values (?, '张三')", con)
        ' Stored as 2024-01-05 10:30:00, which ListBox1 shows back without seconds, after the id
        ' and the name.
        cmd.Parameters.AddWithValue("?", "2024/01/05 10:30")
        cmd.ExecuteNonQuery()
        con.Close()
        Forms.MDIParent1.ToolStripMenuItem1.PerformClick()
        Dim f As Form1 = Forms.Form1
        Assert.Equal("头面", f.TreeView1.Nodes(0).Text)
        Assert.Equal({"川芎"}, Items(f.ComboBoxywxc))
        Assert.Equal({"1 张三       2024-01-05 10:30"}, Items(f.ListBox1))
        Assert.Equal({"头痛"}, Items(f.ListBox2))
        Assert.IsType(Of NumericUpDown)(f.FlowLayoutPanel2.Controls("ComboBox_by_han"))
        ' The expected counts are 30, 36, 13 and 10 controls, written as twice 15, 18, 6 and 5,
        ' with one more in FlowLayoutPanel3.
        Assert.Equal({2 * 15, 2 * 18, 1 + 2 * 6, 2 * 5},
                     {f.FlowLayoutPanel2.Controls.Count, f.FlowLayoutPanel5.Controls.Count, f.FlowLayoutPanel3.Controls.Count, f.FlowLayoutPanel4.Controls.Count})
    End Sub

    <Fact>
    Public Sub SymptomTree_ListsEachSymptomOnce_AndADoubleClickTakesItAsTheMainSymptom()
        Dim f As Form1 = Opened()
        Dim tree As TreeView = f.TreeView1
        ' Root, then child, are selected one after the other; the child's text counts the symptom
        ' once although three zz rows carry it.
        tree.SelectedNode = tree.Nodes(0)
        tree.SelectedNode = tree.Nodes(0).Nodes(0)
        Assert.Equal("头部(1条)", tree.SelectedNode.Text)
        tree.SelectedNode = tree.SelectedNode.Nodes(0)
        ' The double-click splits 头痛(外感) into the main symptom 头痛 and its qualifier 外感, puts the
        ' whole name into zzjd and moves to the second tab.
        Raise(tree, "OnNodeMouseDoubleClick", New TreeNodeMouseClickEventArgs(tree.SelectedNode, MouseButtons.Left, 2, 0, 0))
        Assert.Equal({"头痛", "外感", "头痛(外感)"}, {f.ComboBox_hzzyzz.Text, f.ComboBox_zztd.Text, Forms.zzjd.ComboBox_zz.Text})
        Assert.Equal(1, f.TabControl1.SelectedIndex)
    End Sub

    <Fact>
    Public Sub SymptomSearches_FindSymptoms_ByChineseText_AndByBothPinyinKeypads()
        Dim f As Form1 = Opened()
        f.TextBox8.Text = "头痛"
        Assert.Equal({"头痛(外感)"}, Items(f.ListBox2))
        f.TabControl1.SelectedIndex = 1
        ' After two clicks of Button27 TextBox2 holds TT, and the main symptom and its qualifier
        ' follow from it.
        f.Button27.PerformClick()
        f.Button27.PerformClick()
        Assert.Equal({"TT", "头痛", "外感"}, {f.TextBox2.Text, f.ComboBox_hzzyzz.Text, f.ComboBox_zztd.Text})
        f.TabControl1.SelectedIndex = 3
        ' Button54, on the fourth tab, is clicked twice in the same way and lists the formula
        ' symptom.
        f.Button54.PerformClick()
        f.Button54.PerformClick()
        Assert.Equal({"头痛(外感)"}, Items(f.ListBoxzczz))
        ' Clicking TextBox4 empties both it and the list it filled.
        Raise(f.TextBox4, "OnClick", EventArgs.Empty)
        Assert.Equal("", f.TextBox4.Text)
        Assert.Empty(Items(f.ListBoxzczz))
    End Sub

    <Fact>
    Public Sub MainSymptom_OffersItsQualifiersAndAccompanyingSymptoms_EachTakenOnce()
        Dim f As Form1 = Opened()
        f.TextBox2.Text = "TT"
        f.ComboBox_hzzyzz.SelectedIndex = 0
        Assert.Equal({"外感"}, Items(f.ComboBox_zztd))
        Assert.Equal({"头痛(外感)", "恶寒", "发热"}.OrderBy(Function(s) s), Items(f.ComboBox_xzbszz).OrderBy(Function(s) s))
        ' 恶寒 is chosen twice; TextBox_bszz keeps one copy, each entry followed by a comma.
        For Each symptom In {"恶寒", "发热", "恶寒"}
            f.ComboBox_xzbszz.SelectedItem = symptom
        Next
        Assert.Equal("恶寒,发热,", f.TextBox_bszz.Text)
    End Sub

    <Fact>
    Public Sub WesternDisease_IsFoundByPinyinOrCategory_AndBringsItsSymptoms()
        Dim f As Form1 = Opened()
        f.TabControl1.SelectedIndex = 1
        f.TabControl2.SelectedIndex = 1
        ' Lower-case ptt still finds the pinyin PTT.
        f.TextBox1.Text = "ptt"
        Assert.Equal({"偏头痛"}, Items(f.ComboBox_xyjbmc))
        ' Button3 lists categories from tezheng: '神经|神经系统' gives only 神经系统, the part after the
        ' bar.
        f.Button3.PerformClick()
        Assert.Equal({"神经系统"}, Items(f.ComboBox_xyjbfk))
        f.ComboBox_xyjbfk.SelectedIndex = 0
        f.ComboBox_xyjbmc.SelectedIndex = 0
        Assert.Equal("偏头痛", f.ComboBox_xyjbmc.Text)
        ' Choosing 偏头痛 fills the main-symptom list with the zz row under its id 3000002.
        Assert.Equal({"头痛(外感)"}, Items(f.ComboBox_hzzyzz))
    End Sub

    <Fact>
    Public Sub Diagnosis_RanksTheWesternAndTcmDiseases_AndGivesTheSameOnASecondClick()
        Dim f As Form1 = Diagnosed()
        ' A second click must give the same three lists, so scores from the first click must not
        ' build up.
        Dim first = {Items(f.ListBox3), Items(f.ListBox4), Items(f.ListBoxzyzx)}
        Assert.Equal({"偏头痛_70% "}, first(0))
        Assert.Equal({"头痛_100% "}, first(1))
        Assert.Equal({"风寒头痛_可能性75%"}, first(2))
        Assert.Equal(2, f.TabControl1.SelectedIndex)
        f.TabControl1.SelectedIndex = 1
        f.Button63.PerformClick()
        Assert.Equal(first, {Items(f.ListBox3), Items(f.ListBox4), Items(f.ListBoxzyzx)})
    End Sub

    <Fact>
    Public Sub Diseases_ShowTheirNotes_AndConfirmingThemOpensTheFormulas()
        Dim f As Form1 = Diagnosed()
        ' Picking the TCM disease 头痛 marks 偏头痛, named in its xyjb column, with √ in ListBox3;
        ' picking from ListBox_XYJBSSXT clears the mark again.
        Pick(f.ListBox4, 0)
        Assert.Equal("头痛", f.ComboBox_zyjbbc.Text)
        Assert.Equal("中医疾病说明：" & vbCrLf & "外邪上扰", f.RichTextBox3.Text)
        Assert.Equal({"偏头痛_70% √"}, Items(f.ListBox3))
        Pick(f.ListBox_XYJBSSXT, 0)
        Assert.Equal({"偏头痛_70% "}, Items(f.ListBox3))
        Pick(f.ListBox3, 0)
        Assert.Equal("偏头痛", f.ComboBoxxjb.Text)
        Assert.Equal("疾病说明：" & vbCrLf & "血管性", f.RichTextBox2.Text)
        ' Confirming the diseases moves to tab 3 with the syndrome list unchanged.
        f.Button_qrjb.PerformClick()
        Assert.Equal(3, f.TabControl1.SelectedIndex)
        Assert.Equal({"风寒头痛_可能性75%"}, Items(f.ListBoxzyzx))
    End Sub

    <Fact>
    Public Sub Syndrome_BringsItsFormula_WhoseHerbsArePrescribedAtTheChosenRatio()
        Dim f As Form1 = Diagnosed()
        f.TabControl1.SelectedIndex = 3
        Pick(f.ListBoxzyzx, 0)
        Assert.Equal({"川芎茶调散", "疏风止痛", "风邪上扰"}, {f.ComboBox_fj.Text, f.TextBox1_zzzf.Text, f.TextBox5.Text})
        Assert.Equal({"川芎12克", "白芷6克"}, Items(f.ListBoxfyzc))
        ' Multiplied by 1.5: 12 × 1.5 = 18 and 6 × 1.5 = 9.
        f.ComboBoxbili.Text = "1.5"
        f.Buttontjfj.PerformClick()
        Assert.Equal({"川芎18克", "白芷9克"}, Items(f.ListBoxycfy))
        Pick(f.ListBoxycfy, 1)
        Assert.Equal({"川芎"}, Items(f.ListBox10))
        ' Divided, and a herb already prescribed keeps its dose.
        f.ComboBoxyzs.Text = "/"
        f.ComboBoxbili.Text = "4"
        ' Divided by 4, 白芷 gives 6 / 4 = 1.5, while 川芎 keeps 18.
        f.Buttontjfj.PerformClick()
        Assert.Equal({"川芎18克", "白芷1.5克"}, Items(f.ListBoxycfy))
        f.ComboBox_zy.SelectedIndex = 0
        Assert.Equal("活血行气,祛风止痛", f.RichTextBoxzysm.Text)
        ' Button61 shows the 禁忌 text of the herb chosen in ComboBox_zy as a message.
        f.Button61.PerformClick()
        Assert.Equal({"阴虚火旺者慎用"}, Messages)
    End Sub

    <Fact>
    Public Sub ConfirmingThePrescription_ComposesTheRecord()
        Dim f As Form1 = Diagnosed()
        f.ComboBoxxjb.Text = "偏头痛"
        f.ComboBox_zyjbbc.Text = "头痛"
        f.TabControl1.SelectedIndex = 3
        Pick(f.ListBoxzyzx, 0)
        ' With the ratio left as it is, the doses stay 12 and 6, and PrescriptionRecord ends each
        ' herb with a bar.
        f.Buttontjfj.PerformClick()
        f.Buttonqrfy.PerformClick()
        Assert.Equal("头痛(外感)天;伴随恶寒。", f.TextBox_zs.Text)
        Assert.Equal("问诊:恶寒重发热轻," & vbCrLf, f.TextBox_zysz.Text)
        ' The diagnosis line gives the Western disease, then the TCM disease with the syndrome in
        ' brackets.
        Assert.Equal("偏头痛[头痛(风寒头痛)]", f.DiagnosisBox.Text)
        Assert.Equal("风寒头痛(风邪上扰)" & vbCrLf & "治法：疏风止痛,选用川芎茶调散化裁治疗。", f.TextBox_zybz.Text)
        Assert.Equal("川芎12克|白芷6克|", PrescriptionRecord)
        Assert.Equal(4, f.TabControl1.SelectedIndex)
    End Sub

    <Theory>
    <InlineData("cccccccccc", "川芎_21", "川芎_24")>
    <InlineData("yesyes", "川芎_18", "川芎_18")>
    Public Sub FlagScoringAndConfirmedDiseases_RaiseTheHerbsOnlyWithinTheTrial(ByVal token As String, ByVal scored As String, ByVal confirmed As String)
        ' 川芎 carries the 风 flag, and the confirmed 偏头痛 names it (+12, which the herb tiers cap at 24).
        Dim f As Form1 = Diagnosed(token)
        ' Only the trial token lets flag scoring lift 川芎 from 18 to 21 and confirming 偏头痛 lift it
        ' to 24; after the trial both stay at 18.
        Assert.Equal({scored}, Items(f.ComboBox_zy))
        ' Gives 偏头痛 a zz row under 川芎's id 1000001.
        Sql("insert into zz (id, zzmc) values (1000001, ?)", Enc("偏头痛"))
        f.ComboBoxxjb.Text = "偏头痛"
        f.Button_qrjb.PerformClick()
        Assert.Equal({confirmed}, Items(f.ComboBox_zy))
    End Sub

    <Fact>
    Public Sub Diagnosis_WithNoMainSymptom_FindsNoDisease_AndGoesToTheFormulas()
        ' First on the knowledge base as shipped, which holds no herbs yet.
        StartLoggedIn()
        ' On the base as shipped there is no main symptom, and Button63 goes straight to tab 3.
        Forms.MDIParent1.ToolStripMenuItem1.PerformClick()
        Forms.Form1.TabControl1.SelectedIndex = 1
        Forms.Form1.Button63.PerformClick()
        Assert.Equal(3, Forms.Form1.TabControl1.SelectedIndex)
        ' Opened logs in again and seeds the small knowledge base; with the symptom fields still
        ' empty, ListBox4 stays empty.
        Dim f As Form1 = Opened()
        f.TabControl1.SelectedIndex = 1
        f.Button63.PerformClick()
        Assert.Equal(3, f.TabControl1.SelectedIndex)
        Assert.Empty(Items(f.ListBox4))
    End Sub

    <Fact>
    Public Sub FormulaSymptom_IsChosenOnce()
        Dim f As Form1 = Diagnosed()
        f.TabControl1.SelectedIndex = 3
        Pick(f.ListBoxzyzx, 0)
        Pick(f.ListBoxzczz, 0)
        Assert.Equal({"头痛(外感)"}, Items(f.ListBoxyxzz))
        ' Choosing the same formula symptom again is refused with an 已存在 message and leaves one
        ' copy.
        Pick(f.ListBoxzyzx, 0)
        Pick(f.ListBoxzczz, 0)
        Assert.Equal({"头痛(外感)"}, Items(f.ListBoxyxzz))
        Assert.Equal({"头痛(外感)已存在"}, Messages)
    End Sub

    <Fact>
    Public Sub IncompatibleHerbs_AreWarnedOfWhenAdded_AndWhenConfirmed()
        Dim f As Form1 = Opened()
        f.TabControl1.SelectedIndex = 3
        ' Yes answers the question asked on adding 海藻 after 甘草, so it is added anyway.
        Answer = DialogResult.Yes
        f.ComboBoxyl.Text = "6"
        For Each herb In {"甘草", "海藻", "藜芦", "白芍", "川乌", "草乌", "浙贝母"}
            f.ComboBoxywxc.Text = herb
            f.ClickButtonTjyw.PerformClick()
        Next
        ' Only the 甘草/海藻 pair asks when added; at confirmation all four pairs are reported, and
        ' with no formula chosen the record reads 自拟方药.
        f.Buttonqrfy.PerformClick()
        Assert.Equal({"中药十八反之:甘草反海藻是否继续添加海藻", "中药十八反之:甘草反海藻", "中药十八反之: 藜芦反白芍", "中药十八反之: 川乌反 浙贝母", "中药十八反之: 草乌反 浙贝母"}, Messages)
        Assert.Equal("自拟方药", f.TextBox_zybz.Text)
    End Sub

End Class
