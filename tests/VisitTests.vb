Imports System.IO
Imports System.Reflection

''' <summary>
''' Form1's visits: 保存, 已诊患者, the follow-up, printing and the clipboard.
''' </summary>
Public Class VisitTests
    Inherits ClosesWindows

    ''' <summary>
    ''' The id column takes the visit time, 9:00 on the day daysAgo days back, so a larger daysAgo
    ''' makes an older visit. Every added visit has the same two-herb treatment, and effect goes
    ''' into 疗效.
    ''' </summary>
    Private Shared Sub AddVisit(ByVal name As String, ByVal py As String, ByVal daysAgo As Integer, ByVal complaint As String, ByVal effect As Integer)
        VisitSql("insert into zhuanzhebl (患者姓名, 拼音, id, 主诉, 疗效, 治疗) values (?, ?, ?, ?, ?, '川芎10克|甘草6克|')",
                 name, py, Date.Today.AddDays(-daysAgo).AddHours(9), complaint, effect)
    End Sub

    ''' <summary>
    ''' A click as the mouse gives it, for controls without PerformClick (a CheckBox toggles).
    ''' </summary>
    Private Shared Sub Click(ByVal c As Control)
        ' Calls the protected OnClick through reflection, because these controls have no public
        ' way to raise Click.
        GetType(Control).GetMethod("OnClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(c, {EventArgs.Empty})
    End Sub

    ''' <summary>
    ''' Logs in with 川芎 and 甘草 in the knowledge base and one visit of 张三's (川芎10克|甘草6克|),
    ''' opens the record window and picks that visit in 已诊患者.
    ''' </summary>
    Private Shared Function OpenVisit() As Form1
        StartLoggedIn()
        Sql("insert into zhongyao (id, zhongyao_zzmc) values (1, ?)", Enc("川芎"))
        Sql("insert into zhongyao (id, zhongyao_zzmc) values (2, ?)", Enc("甘草"))
        AddVisit("张三", "ZS", 1, "头痛", 0)
        Forms.MDIParent1.ToolStripMenuItem1.PerformClick()
        OpenVisit = Forms.Form1
        ' Selecting the only listed visit loads it into the window, as a user's pick in 已诊患者
        ' would.
        OpenVisit.ListBox1.SelectedIndex = 0
    End Function

    ''' <summary>
    ''' Cancels the print dialogs that the program opens, until the timer is disposed.
    ''' </summary>
    Private Shared Function CancelPrintDialogs() As Timer
        ' The timer is created on the test's thread, so its ticks run during the program's modal
        ' print calls. Each tick cancels any open window titled Print. The caller must dispose the
        ' timer to stop it.
        Dim dialogs As New Timer With {.Interval = 30, .Enabled = True}
        AddHandler dialogs.Tick, Sub()
                                     For Each d As Form In Application.OpenForms.Cast(Of Form).Where(Function(w) w.Text = "Print").ToArray()
                                         d.DialogResult = DialogResult.Cancel
                                     Next
                                 End Sub
        Return dialogs
    End Function

    Private Shared Function Names(ByVal list As ListBox) As String()
        ' Takes the second space-separated field of each entry: "1 张三       …" gives 张三. A name
        ' that contains a space keeps only its first word.
        Return list.Items.Cast(Of String).Select(Function(s) s.Split(" "c)(1)).ToArray()
    End Function

    <Fact>
    Public Sub Save_ListsTheVisitAgainAfterARestart_AndSelectingItCompactsTheKnowledgeBase()
        StartLoggedIn()
        Forms.MDIParent1.ToolStripMenuItem1.PerformClick()
        Forms.Form1.ComboBox_zhxm1.Text = "张三"
        Forms.Form1.TextBox_zs.Text = "头痛3天"
        ' The saved treatment is taken from this shared variable, not from the window's lists.
        PrescriptionRecord = "川芎10克|"
        Forms.Form1.保存ToolStripMenuItem.Enabled = True
        ' Yes confirms the "是否保存" prompt. The second message reports the save.
        Answer = DialogResult.Yes
        Forms.Form1.保存ToolStripMenuItem.PerformClick()
        Assert.Equal({"是否保存张三", "病人信息已保存"}, Messages)
        ' 拼音 is derived by the program from 张三, because the test supplies only the name.
        Assert.Equal("ZS", VisitSql("select 拼音 from zhuanzhebl where 主诉 = '头痛3天' and 治疗 = '川芎10克|'"))

        ' Dropping the default instance makes the next click build a new Form1, which stands in
        ' for a restart.
        Forms.Form1 = Nothing
        Forms.MDIParent1.ToolStripMenuItem1.PerformClick()
        ' Each entry is the row number, the name padded with spaces, and the stored id formatted
        ' as yyyy-MM-dd HH:mm.
        Assert.Equal({"1 张三       " & Format(VisitSql("select id from zhuanzhebl"), "yyyy-MM-dd HH:mm")}, Forms.Form1.ListBox1.Items.Cast(Of String))
        ' Writing and dropping a 200000-byte blob leaves free pages in the knowledge base, so a
        ' nonzero freelist_count shows there is something to compact.
        Sql("create table waste (x)")
        Sql("insert into waste values (randomblob(200000))")
        Sql("drop table waste")
        Assert.NotEqual(0L, Sql("pragma freelist_count"))
        Forms.Form1.ListBox1.SelectedIndex = 0
        ' Picking the visit compacts the database, so no free pages remain and no zyxtbp1.dll is
        ' left behind.
        Assert.Equal(0L, Sql("pragma freelist_count"))
        Assert.False(File.Exists("zyxtbp1.dll"))
        Assert.Equal("头痛3天", Forms.Form1.ComboBox_blzyzz.Text)
        ' Loading the visit shows no messages beyond the two from the save.
        Assert.Equal(2, Messages.Count)
    End Sub

    <Fact>
    Public Sub SeenPatients_ByNameDateEffectAndComplaint_AndDeletingOne()
        StartLoggedIn()
        AddVisit("李四", "LS", 30, "头痛", 2)
        AddVisit("赵六", "ZL", 3, "咳嗽", 1)
        AddVisit("王五", "WW", 2, "咳嗽", 0)
        AddVisit("张三", "ZS", 1, "头痛", 3)
        Forms.MDIParent1.ToolStripMenuItem1.PerformClick()
        Dim f As Form1 = Forms.Form1
        f.TabControl4.SelectedIndex = 2
        f.TextBox7.Text = "zs"
        ' The filter matches 拼音 without regard to case, so "zs" finds ZS.
        Assert.Equal({"张三"}, Names(f.ListBox1))
        f.TextBox7.Text = ""
        ' With an empty filter, every visit is listed, newest first by id.
        Assert.Equal({"张三", "王五", "赵六", "李四"}, Names(f.ListBox1))
        f.TabControl5.SelectedIndex = 2
        f.Button62.PerformClick()
        ' This range drops only 李四, whose visit is 30 days old.
        Assert.Equal({"张三", "王五", "赵六"}, Names(f.ListBox1))
        Click(f.CheckBox_yx)
        ' With the checkbox on, the list keeps 赵六 (疗效 1) and 李四 (疗效 2) but drops 王五 (0) and 张三
        ' (3); the date range no longer applies.
        Assert.Equal({"赵六", "李四"}, Names(f.ListBox1))
        f.TabControl5.SelectedIndex = 1
        f.ComboBox_yxzz.Text = "头痛"
        f.Button1.PerformClick()
        ' The complaint search still honours the checkbox, so of the two 头痛 visits only 李四 (疗效 2)
        ' remains.
        Assert.Equal({"李四"}, Names(f.ListBox1))
        Click(f.CheckBox_yx)
        Assert.Equal(4, f.ListBox1.Items.Count)

        ' Index 3 is the oldest visit, 李四's.
        f.ListBox1.SelectedIndex = 3
        Answer = DialogResult.Yes
        f.删除病人ToolStripMenuItem.PerformClick()
        Assert.Equal({"需要删除 李四?", "已删除李四"}, Messages)
        Assert.Equal({"张三", "王五", "赵六"}, Names(f.ListBox1))
        Assert.Equal(3L, VisitSql("select count(*) from zhuanzhebl"))
    End Sub

    <Fact>
    Public Sub SeenPatients_ANameWithASpace_OpensItsOwnVisit_AndIsDeleted()
        Dim f As Form1 = OpenVisit()
        ' A second visit, today at 9:00, is newer than 张三's, and its 治疗 is left empty.
        VisitSql("insert into zhuanzhebl (患者姓名, 拼音, id, 主诉) values ('John Smith', 'JS', ?, '咳嗽')", Date.Today.AddHours(9))
        f.TextBox7.Text = "js"
        f.ListBox1.SelectedIndex = 0
        Assert.Equal("John Smith", f.ComboBox_zhxm.Text)
        Assert.Equal("咳嗽", f.ComboBox_blzyzz.Text)
        ' The selection opens John Smith's own visit even though the name has a space, and an
        ' empty treatment gives no herbs.
        Assert.Empty(f.ListBoxycfy.Items)

        Answer = DialogResult.Yes
        f.删除病人ToolStripMenuItem.PerformClick()
        Assert.Equal({"需要删除 John Smith?", "已删除John Smith"}, Messages)
        Assert.Equal(1L, VisitSql("select count(*) from zhuanzhebl"))
    End Sub

    <Fact>
    Public Sub FollowUp_SavesTheOutcome_TakesThePrescriptionToChange_AndLaysItOutToPrint()
        Dim f As Form1 = OpenVisit()
        f.RadioButton1_bl.Checked = True
        f.Button11.PerformClick()
        Answer = DialogResult.Yes
        f.Button1_bl.PerformClick()
        ' The chosen outcome is stored as 疗效 1, and "复诊:效佳" is appended to the feedback.
        Assert.Equal(1L, VisitSql("select 疗效 from zhuanzhebl"))
        Assert.EndsWith("复诊:效佳", CStr(VisitSql("select 治疗情况反馈 from zhuanzhebl")))

        f.Button2.PerformClick()
        ' Button2 splits the stored treatment at each "|" into herb entries and moves to tab 3.
        Assert.Equal({"川芎10克", "甘草6克"}, f.ListBoxycfy.Items.Cast(Of String))
        Assert.Equal(3, f.TabControl1.SelectedIndex)
        ' Laying out twice from tab 0 checks that the panel is rebuilt rather than extended: one
        ' control per herb, and the record string stays unchanged.
        For i = 1 To 2
            f.TabControl1.SelectedIndex = 0
            f.Button4.PerformClick()
        Next
        Assert.Equal(4, f.TabControl1.SelectedIndex)
        Assert.Equal(2, f.FlowLayoutPanel8.Controls.Count)
        Assert.Equal("川芎10克|甘草6克|", PrescriptionRecord)
        Assert.True(f.打印ToolStripMenuItem.Enabled)
        f.TabControl1.SelectedIndex = 0
        f.Button5.PerformClick()
        Assert.False(f.GroupBox15.Visible)
    End Sub

    <Fact>
    Public Sub PrintPrescription_ComposesTheSlip_AndACancelledDialogPrintsNothing()
        StartLoggedIn()
        Forms.MDIParent1.ToolStripMenuItem1.PerformClick()
        Dim f As Form1 = Forms.Form1
        f.ListBoxycfy.Items.AddRange({"川芎10克", "甘草6克", "白芷10克", "羌活10克", "细辛3克"})
        f.ComboBox_zhxm.Text = "张三"
        f.DiagnosisBox.Text = "头痛"
        Dim pages As Integer = 0
        ' Counts print jobs that actually begin; a cancelled dialog should leave the count at 0.
        AddHandler f.PrintDocument1.BeginPrint, Sub() pages += 1
        Dim dialogs As Timer = CancelPrintDialogs()
        f.打印处方ToolStripMenuItem.PerformClick()
        dialogs.Dispose()
        Assert.Equal(0, pages)
        Dim slip As String() = f.RichTextBox1.Lines
        Assert.Equal("姓名:张三   姓别:   年龄:   岁", slip(4))
        Assert.Equal("诊断:头痛", slip(6))
        ' The herbs are laid out four to a line, each preceded by three spaces, so the fifth herb
        ' starts a new line.
        Assert.Equal({"   川芎10克     甘草6克     白芷10克     羌活10克", "   细辛3克     "}, slip.Skip(9).Take(2))
        Assert.Equal("      三副每日1剂 水煎 三次温服", slip(slip.Length - 3))
    End Sub

    <Fact>
    Public Sub PrintRecord_CapturesTheRecordPanelFromTheScreen()
        Dim f As Form1 = OpenVisit()
        f.Button2.PerformClick()
        f.Button4.PerformClick()
        Application.DoEvents()
        Dim dialogs As Timer = CancelPrintDialogs()
        f.打印病历ToolStripMenuItem.PerformClick()
        dialogs.Dispose()
        ' The private field holds the screen capture that the print uses. Its size must equal the
        ' record panel's, and its corner is white.
        Dim shot As Bitmap = GetType(Form1).GetField("memoryImage", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(f)
        Assert.Equal(f.Panel_zymzbl.Size, shot.Size)
        Assert.Equal(Color.White.ToArgb(), shot.GetPixel(1, 1).ToArgb())
    End Sub

    <Fact>
    Public Sub Clipboard_TakesThePrescription_AndClearEmptiesTheRecord()
        Dim f As Form1 = OpenVisit()
        f.TabControl1.SelectedIndex = 3
        f.Buttonqrfy.PerformClick()
        ' The herbs are joined with two spaces each, including a trailing pair.
        Assert.Equal("川芎10克  甘草6克  ", Clipboard.GetText())
        Clipboard.SetText("other")
        ' Clicking the notes box puts the prescription text back on the clipboard after it has
        ' been replaced.
        Click(f.RichTextBoxzysm)
        Assert.Equal("川芎10克  甘草6克  ", Clipboard.GetText())

        ' 确定刷新 resets every herb's probility to 0, empties the prescription and complaint, and
        ' sets the shared flag back to "no".
        Sql("update zhongyao set probility = 7")
        HasEmergencyHerbs = "yes"
        f.确定刷新ToolStripMenuItem.PerformClick()
        Assert.Equal(0L, Sql("select max(probility) from zhongyao"))
        Assert.Empty(f.ListBoxycfy.Items)
        Assert.Equal("", f.TextBox_zs.Text)
        Assert.Equal("no", HasEmergencyHerbs)
    End Sub

End Class
