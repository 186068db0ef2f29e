' Event handlers of the main form that look up symptoms, show disease notes, keep paired patient
' fields in step and print. Typing in TextBox8 fills ListBox2 with decrypted zz names; the two
' symptom combo boxes then split those ListBox2 entries at "(" and ")" to fill each other, so
' ListBox2 has to be loaded first. Each query opens its own OleDb connection from strCon_sjk,
' matches encrypted columns through wrapper.EncryptData, shows results through DecryptData, and
' closes the reader and connection before the handler ends. The print handlers either compose a
' prescription in RichTextBox1 or print a captured panel image.
Imports System.Data.OleDb
Imports System.Drawing.Printing

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' //textbox8-----------------------------------------------------textbox8
    ''' </summary>
    Private Sub TextBox8_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox8.TextChanged
        ' p is the pattern matched against column py, and p1 is the original Chinese text that a
        ' decrypted name must contain; p1 stays empty for letter input.
        Dim p, p1 As String
        Dim zbcom As OleDb.OleDbCommand
        Dim zbcon As OleDb.OleDbConnection
        Dim zbdr As OleDb.OleDbDataReader '声明一个读取器
        Dim chaname As String
        Dim p5A As String
        Dim equcom As OleDb.OleDbCommand
        Dim equcon As OleDb.OleDbConnection
        Dim equdr As OleDb.OleDbDataReader '声明一个读取器
        If TextBox8.Text <> "" Then
            p1 = ""
            p = ""
            ' AscW of the last typed character falls outside 0–255 when it is a Chinese character,
            ' so only then is the text treated as Chinese rather than pinyin.
            p = AscW(Mid(TextBox8.Text, Len(TextBox8.Text), 1))
            If p < 0 Or p > 255 Then
                '不是英文字母
                '转换
                p = Simple3Des.GetChineseSpell(TextBox8.Text)
                p1 = TextBox8.Text
            Else
                '否
                p = TextBox8.Text
            End If

            '进行搜索
            ListBox2.Items.Clear()
            zbcon = New OleDb.OleDbConnection(strCon_sjk)
            zbcom = New OleDb.OleDbCommand
            zbcon.Open()
            chaname = "xyjbmc"
            ' The % on both sides matches p anywhere in py, e.g. "tt" becomes "%tt%"; only
            ' status=0 rows are read, GROUP BY removes repeated names, and the sort is on the
            ' stored zzmc value before decryption.
            zbcom.CommandText = " select zzmc  from zz where   py like ?" & _
                   " and status=0 group by zzmc order by zzmc asc "
            ' OleDb binds ? placeholders by position, so the AddWithValue calls must follow the
            ' order of ? in the SQL text.
            zbcom.Parameters.AddWithValue("?", "%" & p & "%")
            zbcom.Connection = zbcon
            zbdr = zbcom.ExecuteReader
            While zbdr.Read
                ' InStr returns 1 when p1 is empty, so letter input keeps every non-empty name,
                ' while Chinese input such as 头痛 keeps only names containing 头痛.
                If Not InStr(wrapper.DecryptData(zbdr("zzmc")), p1) <= 0 Then
                    ListBox2.Items.Add(wrapper.DecryptData(zbdr("zzmc")))

                End If
            End While
            zbdr.Close()
            zbcom.Dispose()
            zbcon.Close()
            zbcon.Dispose()

        End If
        ' An emptied box reloads the full status=0 list instead of leaving ListBox2 blank.
        If TextBox8.Text = "" Then
            ListBox2.Items.Clear()


            equcon = New OleDb.OleDbConnection(strCon_sjk)
            equcom = New OleDb.OleDbCommand
            equcon.Open()
            p5A = "xyjbmc"
            equcom.CommandText = " select zzmc  from zz where  status=0 group by zzmc order by zzmc asc "
            equcom.Connection = equcon
            equdr = equcom.ExecuteReader
            While equdr.Read
                ListBox2.Items.Add(wrapper.DecryptData(equdr("zzmc")))
            End While

            equdr.Close()
            equcom.Dispose()
            equcon.Close()
            equcon.Dispose()

        End If
        ' The count label shows the number found, and an empty result shows zero.
        Label59.Text = "病症查找(" + CStr(ListBox2.Items.Count) + ")条"

    End Sub
    ''' <summary>
    ''' Builds ComboBox_hzzyzz from ListBox2 entries shaped like head(tail): each entry that
    ''' contains the selected text and a "(" contributes its text before the first "(", added once.
    ''' Example: with entry "头痛(恶寒)" and selection "恶寒", Split gives {"头痛","恶寒)"} and "头痛" is added.
    ''' </summary>
    Private Sub ComboBox_zztd_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox_zztd.SelectedIndexChanged
        ComboBox_hzzyzz.Items.Clear()
        Dim i As Integer
        Dim wxy, wxyxz As String
        Dim WXZZ As String
        Dim strs(), strsz() As String
        Dim sz As String

        wxy = ""
        wxyxz = ""
        WXZZ = ""
        For i = 0 To ListBox2.Items.Count - 1
            ' wxy 是提取数据库里面的原数据头
            If InStr(ListBox2.Items.Item(i), ComboBox_zztd.Text) > 0 And InStr(ListBox2.Items.Item(i), "(") > 0 Then

                wxy = CStr(ListBox2.Items.Item(i))
                strs = Split(wxy, "(")
                ' wxyxz是提取数据库里面的选择后的头部
                wxyxz = String.Join("(", strs, 0, 1)
                sz = String.Join("(", strs, 1, strs.Length - 1)
                strsz = Split(sz, ")")
                WXZZ = String.Join(")", strsz, 0, 1)

                If ComboBox_hzzyzz.Items.Contains(wxyxz) = False Then
                    ComboBox_hzzyzz.Items.Add(wxyxz)
                End If
            End If
        Next
        ' When exactly one head matches, the list opens by itself so the user can pick it at once.
        If ComboBox_hzzyzz.Items.Count = 1 Then
            ComboBox_hzzyzz.DroppedDown = True
        End If

    End Sub
    Private Sub ToolStripLabel6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' //保存主体程序----------------------------保存主体程序
    ''' </summary>
    Private Sub 保存ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 保存ToolStripMenuItem.Click
        ' On Yes with a non-empty name, the HerbProbabilityUpdater steps run in order: save the
        ' patient, reload the patient list, reset probabilities, then reset this form's controls;
        ' the wait cursor covers only the last two. On No, the menu item turns red and reads as
        ' unsaved.
        Dim a As MsgBoxResult = MsgBox("是否保存" + ComboBox_zhxm1.Text, MsgBoxStyle.YesNo)
        If a = MsgBoxResult.Yes Then
            If ComboBox_zhxm1.Text <> "" Then
                Dim saver As HerbProbabilityUpdater
                saver = New HerbProbabilityUpdater
                saver.SavePatientInfo()
                saver.LoadPatientList()
                Me.Cursor = Cursors.WaitCursor
                saver.ResetProbabilities()
                saver.ResetFormControls(Me)
                Refresh()
                Me.Cursor = Cursors.Default
            Else
                ' A blank name saves nothing and only shows a message.
                MsgBox("患者姓名为空")
            End If
        Else
            保存ToolStripMenuItem.ForeColor = Color.Red
            保存ToolStripMenuItem.Text = "病人信息未保存"
        End If
    End Sub
    ''' <summary>
    ''' Works the other way from ComboBox_zztd: for the chosen head it gathers the text inside the
    ''' first brackets of each matching ListBox2 entry into ComboBox_zztd, then loads the
    ''' accompanying symptoms from zz joined with zyjb.
    ''' </summary>
    Private Sub ComboBox_hzzyzz_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox_hzzyzz.SelectedIndexChanged
        ComboBox_zztd.Items.Clear()
        ComboBox_zztd.Text = ""
        ComboBox_xzbszz.Items.Clear()
        TextBox_bszz.Text = ""
        Dim wxy As String
        Dim i As Integer
        Dim WXZZ As String
        Dim strs(), strsz() As String
        Dim strjoined As String
        Dim zbcom As OleDb.OleDbCommand
        Dim zbcon As OleDb.OleDbConnection
        Dim zbdr As OleDb.OleDbDataReader '声明一个读取器
        ' The lookup runs only while ComboBox_xyjbmc is empty; otherwise ComboBox_zztd is just
        ' cleared.
        If ComboBox_xyjbmc.Text = "" Then
            wxy = ""
            WXZZ = ""
            For i = 0 To ListBox2.Items.Count - 1
                ' wxy 是提取数据库里面的原数据头
                If InStr(ListBox2.Items.Item(i), ComboBox_hzzyzz.Text) > 0 Then

                    wxy = CStr(ListBox2.Items.Item(i))
                    strs = Split(wxy, "(")
                    ' For "头痛(恶寒)" this gives "恶寒)", split at ")" into {"恶寒",""}, so WXZZ is "恶寒".
                    ' An entry with no "(" gives one element, the join of zero elements is "", and
                    ' the check below skips it.
                    strjoined = String.Join("(", strs, 1, strs.Length - 1)
                    strsz = Split(strjoined, ")")
                    WXZZ = String.Join(")", strsz, 0, 1)

                    ' Empty tails, repeats and a tail equal to the head itself are left out.
                    If WXZZ <> "" And ComboBox_zztd.Items.Contains(WXZZ) = False And WXZZ <> ComboBox_hzzyzz.Text Then
                        ComboBox_zztd.Items.Add(WXZZ)
                    End If
                End If
            Next
            zbcon = New OleDb.OleDbConnection(strCon_sjk)
            zbcom = New OleDb.OleDbCommand
            zbcon.Open()

            ' The sex box chooses the query: blank adds no zzfk filter, 男 excludes rows whose zzfk
            ' equals GynecologyCode, and 女 excludes rows equal to InternalMedicineCode.
            If ComboBox_xb.Text = "" Then
                zbcom.CommandText = "select  zzmc  from zz,zyjb where  zz.id=zyjb.id and  zy_zzmc = ?"
                zbcom.Parameters.AddWithValue("?", wrapper.EncryptData(ComboBox_hzzyzz.Text))
            End If
            If ComboBox_xb.Text = "男" Then
                ' The zzfk value is added before the name because the placeholders are filled in
                ' that order.
                zbcom.CommandText = "select  zzmc  from zz,zyjb where  zz.id=zyjb.id and  zz.zzfk<>? and  zy_zzmc = ?"
                zbcom.Parameters.AddWithValue("?", GynecologyCode)
                zbcom.Parameters.AddWithValue("?", wrapper.EncryptData(ComboBox_hzzyzz.Text))

            End If
            If ComboBox_xb.Text = "女" Then
                zbcom.CommandText = "select  zzmc  from zz,zyjb where  zz.id=zyjb.id and  zz.zzfk<>? and  zy_zzmc = ?"
                zbcom.Parameters.AddWithValue("?", InternalMedicineCode)
                zbcom.Parameters.AddWithValue("?", wrapper.EncryptData(ComboBox_hzzyzz.Text))

            End If
            zbcom.Connection = zbcon
            zbdr = zbcom.ExecuteReader
            ' The box and TcmDiseaseName change only when rows come back; with none,
            ' ComboBox_xzbszz stays cleared from the start of the handler and TcmDiseaseName keeps
            ' its old value.
            If zbdr.HasRows Then
                ComboBox_xzbszz.Items.Clear()
                Do While zbdr.Read()
                    ComboBox_xzbszz.Items.Add(wrapper.DecryptData(zbdr("zzmc")))
                Loop
                TcmDiseaseName = ComboBox_hzzyzz.Text
            End If

            zbdr.Close()
            zbcom.Dispose()
            zbcon.Close()
            zbcon.Dispose()
            Label1.Text = "伴随症状(" + CStr(ComboBox_xzbszz.Items.Count) + ")"

        Else
            ComboBox_zztd.Items.Clear()
        End If


    End Sub
    ''' <summary>
    ''' The name is mirrored into ComboBox_zhxm1, which the save handler checks, and shown in
    ''' Label_cfxm.
    ''' </summary>
    Private Sub ComboBox_zhxm_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox_zhxm.TextChanged
        ComboBox_zhxm1.Text = ComboBox_zhxm.Text
        Label_cfxm.Text = ComboBox_zhxm.Text
    End Sub
    Private Sub ComboBox_zhxm1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox_zhxm1.TextChanged
        ComboBox_zhxm.Text = ComboBox_zhxm1.Text
    End Sub
    ''' <summary>
    ''' Shows the notes for the selected disease from xyjb and adds its linked hzjc.zyfjmc names to
    ''' CheckedListBox1. "cccccccc" in binji or sm is left out of the text, and both equal to it
    ''' gives 暂无. Each row rewrites RichTextBox2 and id, so with several rows the last one wins.
    ''' </summary>
    Private Sub ComboBoxxjb_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBoxxjb.Click

        If ComboBoxxjb.Text <> "" Then
            Dim id As String
            Dim equcom2 As OleDb.OleDbCommand
            Dim equcon2 As OleDb.OleDbConnection
            Dim equdr2 As OleDb.OleDbDataReader '声明一个读取器
            Dim sbm, shz As String
            id = ""
            RichTextBox2.Text = ""
            sbm = ComboBoxxjb.Text
            equcon2 = New OleDb.OleDbConnection(strCon_sjk)
            equcom2 = New OleDb.OleDbCommand
            equcon2.Open()
            shz = "无相关疾病"
            equcom2.CommandText = "select id, binji,sm,xyjb    from xyjb  where  xy_zzmc=?  "
            equcom2.Parameters.AddWithValue("?", wrapper.EncryptData(sbm))
            equcom2.Connection = equcon2
            equdr2 = equcom2.ExecuteReader
            If equdr2.HasRows Then
                Do While equdr2.Read()
                    Dim zbin, sm As String

                    zbin = equdr2("binji")
                    sm = equdr2("sm")
                    id = equdr2("id")
                    If equdr2("xyjb") <> "无相关疾病" Then
                        shz = equdr2("xyjb")
                    End If
                    If zbin = "cccccccc" And sm <> "cccccccc" Then
                        RichTextBox2.Text = "疾病说明：" + vbCrLf + sm
                    End If
                    If sm = "cccccccc" And zbin <> "cccccccc" Then
                        RichTextBox2.Text = "疾病说明：" + vbCrLf + zbin
                    End If
                    If zbin = "cccccccc" And sm = "cccccccc" Then
                        RichTextBox2.Text = "疾病说明：" + vbCrLf + "暂无"
                    End If

                    If zbin <> "cccccccc" And sm <> "cccccccc" Then
                        RichTextBox2.Text = "疾病说明：" + vbCrLf + zbin + vbCrLf + sm

                    End If

                Loop

            End If
            equdr2.Close()
            equcon2.Close()
            equcon2.Dispose()
            equcom2.Dispose()
            ' id is still empty when no xyjb row matched, so the formula lookup runs only after a
            ' match.
            If id <> "" Then
                Dim equcom3 As OleDb.OleDbCommand
                Dim equcon3 As OleDb.OleDbConnection
                Dim equdr3 As OleDb.OleDbDataReader '声明一个读取器
                equcon3 = New OleDb.OleDbConnection(strCon_sjk)
                equcom3 = New OleDb.OleDbCommand
                equcon3.Open()
                Dim equcom As OleDb.OleDbCommand
                equcom = New OleDb.OleDbCommand
                equcom.Connection = equcon3
                equcom3.CommandText = "select zyfjmc,zhifa    from hzjc  where  id=?"
                equcom3.Parameters.AddWithValue("?", CDbl(id))
                equcom3.Connection = equcon3
                equdr3 = equcom3.ExecuteReader
                If equdr3.HasRows Then
                    Do While equdr3.Read()
                        ' Names are trimmed after decryption and added once, so repeated clicks
                        ' keep earlier entries without adding duplicates.
                        If Not CheckedListBox1.Items.Contains(Trim(wrapper.DecryptData(equdr3("zyfjmc")))) Then
                            CheckedListBox1.Items.Add(Trim(wrapper.DecryptData(equdr3("zyfjmc"))))
                        End If

                    Loop

                End If
                equdr3.Close()
                equcom3.Dispose()
                equcon3.Close()
                equcon3.Dispose()

            End If

        End If
    End Sub
    ''' <summary>
    ''' Same note display as ComboBoxxjb_Click, but from zyjb into RichTextBox3; the xyjb column
    ''' then marks matching ListBox3 entries and fills ComboBoxxjb.
    ''' </summary>
    Private Sub ComboBox_zyjbbc_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox_zyjbbc.SelectedIndexChanged
        If ComboBox_zyjbbc.Text <> "" Then
            RichTextBox3.Text = ""
            Dim equcom2 As OleDb.OleDbCommand
            Dim equcon2 As OleDb.OleDbConnection
            Dim equdr2 As OleDb.OleDbDataReader '声明一个读取器
            Dim shz As String
            equcon2 = New OleDb.OleDbConnection(strCon_sjk)
            equcom2 = New OleDb.OleDbCommand
            equcon2.Open()
            shz = "无相关疾病"
            equcom2.CommandText = "select binji,sm,xyjb    from zyjb  where  zy_zzmc=?  "
            equcom2.Parameters.AddWithValue("?", wrapper.EncryptData(ComboBox_zyjbbc.Text))
            equcom2.Connection = equcon2
            equdr2 = equcom2.ExecuteReader
            If equdr2.HasRows Then
                Do While equdr2.Read()
                    Dim zbin, sm As String
                    zbin = equdr2("binji")
                    sm = equdr2("sm")
                    If equdr2("xyjb") <> "无相关疾病" Then
                        ' shz keeps the last xyjb value other than 无相关疾病 with a trailing "|", so
                        ' once a value is found the "|" check below passes.
                        shz = equdr2("xyjb") & "|"
                    End If
                    If zbin = "cccccccc" And sm <> "cccccccc" Then
                        RichTextBox3.Text = "中医疾病说明：" + vbCrLf + sm
                    End If
                    If sm = "cccccccc" And zbin <> "cccccccc" Then
                        RichTextBox3.Text = "中医疾病说明：" + vbCrLf + zbin
                    End If
                    If zbin = "cccccccc" And sm = "cccccccc" Then
                        RichTextBox3.Text = "中医疾病说明：" + vbCrLf + "暂无"
                    End If

                    If zbin <> "cccccccc" And sm <> "cccccccc" Then
                        RichTextBox3.Text = "中医疾病说明：" + vbCrLf + zbin + vbCrLf + sm

                    End If

                Loop

            End If
            If shz <> "无相关疾病" Then
                If InStr(shz, "|") > 0 Then
                    Dim stra() As String
                    Dim zbstr() As String
                    Dim zbstrjoined As String

                    Dim y As Int16
                    Dim wxy As String
                    Dim f1 As String
                    ' The loop runs once per "|" plus one: for "胃炎|" s goes 0 to 1 over {"胃炎",""},
                    ' and the empty second element is skipped by the <> "" guards when items are
                    ' added.
                    For s As Integer = 0 To Len(shz) - Len(Replace(shz, "|", ""))
                        stra = Split(shz, "|")
                        zbstrjoined = String.Join("|", stra, 0, 1)
                        ' Each ListBox3 item is compared on its text before the first "_", e.g.
                        ' "胃炎_3" gives "胃炎"; a match gets "√" appended, becomes ComboBoxxjb's text
                        ' and is added there once.
                        For y = ListBox3.Items.Count - 1 To 0 Step -1
                            wxy = CStr(ListBox3.Items(y))
                            zbstr = Split(wxy, "_")
                            f1 = String.Join("(", zbstr, 0, 1)
                            If f1 = stra(s) Then
                                If wxy <> "" Then
                                    ListBox3.Items(y) = wxy & "√"
                                End If
                                ComboBoxxjb.Text = f1
                                If Not ComboBoxxjb.Items.Contains(f1) Then
                                    ComboBoxxjb.Items.Add(f1)
                                End If

                                If ComboBoxxjb.Items.Count > 0 Then
                                    ComboBoxxjb.DroppedDown = True
                                End If

                            End If

                        Next
                        ' A related disease that no ListBox3 item holds yet is added to the list.
                        If stra(s) <> "" And Not ListBox3.Items.Cast(Of Object).Any(Function(it) InStr(CStr(it), stra(s)) > 0) Then
                            ListBox3.Items.Add(stra(s))
                        End If

                        ' The related disease is offered in ComboBoxxjb even when no ListBox3 item
                        ' matched it.
                        If stra(s) <> "" And Not ComboBoxxjb.Items.Contains(stra(s)) Then
                            ComboBoxxjb.Items.Add(stra(s))
                        End If

                    Next
                    If ComboBoxxjb.Items.Count > 0 Then
                        ComboBoxxjb.DroppedDown = True
                    End If

                End If

            End If
            equdr2.Close()
            equcon2.Close()
            equcon2.Dispose()
            equcom2.Dispose()


        End If


    End Sub

    ''' <summary>
    ''' 打印程序----------------------打印程序
    ''' </summary>
    Private Sub Document_PrintPage(ByVal sender As Object, ByVal e As PrintPageEventArgs)
        ' Draws the image captured before printing, 26 page units in from the top-left corner.
        e.Graphics.DrawImage(memoryImage, 26, 26)

    End Sub
    Private Sub 打印处方ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 打印处方ToolStripMenuItem.Click
        ' Lays out the items four to a line: each fourth item (i Mod 4 = 3) trims the trailing
        ' spaces, then ends the line and indents the next by 3. Items a–e give "a     b     c
        ' d", a line break, then "   e     ".
        strLIST = ""
        For i As Integer = 0 To ListBoxycfy.Items.Count - 1
            If i Mod 4 = 3 Then
                strLIST = Trim(strLIST) & Space(5) & Trim(CStr(ListBoxycfy.Items(i))) & vbCrLf & Space(3)
            Else
                strLIST = strLIST & Trim(CStr(ListBoxycfy.Items(i))) & Space(5)
            End If
        Next
        RichTextBox1.Text = Space(26) & "中医门诊处方" & Space(6) & Label132.Text & vbCrLf & vbCrLf & Space(45) & Format(Now, "yyyy年MM月dd日") & vbCrLf & vbCrLf & "姓名:" & ComboBox_zhxm.Text & Space(3) & "姓别:" & ComboBox_xb.Text & Space(3) & "年龄:" & ComboBox_NL.Text & Space(3) & ComboBox2.Text & vbCrLf & vbCrLf & "诊断:" & DiagnosisBox.Text & vbCrLf & "___________________________________________________________" & vbCrLf & "R" & vbCrLf & Space(3) & strLIST

        ' Pads RichTextBox1 to 20 lines so the usage line and signature land at the same height;
        ' 12 lines get 8 blank lines, and at 20 or more kens is zero or less and nothing is added.
        Dim yeshu As Integer = RichTextBox1.Lines.Count
        Dim kens As Integer
        kens = 20 - yeshu

        For i As Integer = 0 To kens - 1
            RichTextBox1.AppendText(vbCrLf)
        Next
        RichTextBox1.AppendText(vbCrLf & Space(6) & ComboBox_zyfs.Text & "每日1剂 水煎 三次温服")
        RichTextBox1.AppendText(vbCrLf & "___________________________________________________________" & vbCrLf & Space(30) & "医师：")
        PrintDialog1.Document = PrintDocument1
        ' The dialog is preset to one copy of page 1, and PrintDocument1 prints only after OK.
        PrintDialog1.PrinterSettings.Copies = 1
        PrintDialog1.PrinterSettings.FromPage = 1
        PrintDialog1.PrinterSettings.ToPage = 1
        Dim hx As System.Windows.Forms.DialogResult = PrintDialog1.ShowDialog()
        If hx = Windows.Forms.DialogResult.OK Then
            PrintDocument1.Print()
        End If
    End Sub
    Private Sub 打印病历ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 打印病历ToolStripMenuItem.Click
        ' The panel turns white before CaptureScreen is called. The dialog uses PrintDocument1
        ' only to collect settings, which are copied to a new PrintDocument wired to
        ' Document_PrintPage.
        Panel_zymzbl.BackColor = System.Drawing.Color.White
        CaptureScreen()


        PrintDialog1.Document = PrintDocument1

        If PrintDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then

            Dim Doc As New PrintDocument
            Doc.PrinterSettings = PrintDialog1.PrinterSettings

            ' A new document is created on each print, so this handler is attached once per print.
            AddHandler Doc.PrintPage, AddressOf Document_PrintPage
            Doc.Print() ' The actual printing is done here
        End If

    End Sub
    ''' <summary>
    ''' ComboBox_xb is the copy read by the sex filter and the prescription, and it is mirrored into
    ''' ComboBox_xb1 and Label_cfxb.
    ''' </summary>
    Private Sub ComboBox_xb_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox_xb.TextChanged
        ComboBox_xb1.Text = ComboBox_xb.Text
        Label_cfxb.Text = ComboBox_xb.Text
    End Sub
    Private Sub ComboBox_xb1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox_xb1.TextChanged
        ComboBox_xb.Text = ComboBox_xb1.Text

    End Sub
    ''' <summary>
    ''' Age is mirrored the same way; the prescription reads ComboBox_NL.
    ''' </summary>
    Private Sub ComboBox_NL_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox_NL.TextChanged
        ComboBox_NL1.Text = ComboBox_NL.Text
        Label_cfnl.Text = ComboBox_NL.Text
    End Sub
    Private Sub ComboBox_NL1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox_NL1.TextChanged
        ComboBox_NL.Text = ComboBox_NL1.Text

    End Sub
    ''' <summary>
    ''' ComboBox2 is the copy written into the prescription header, kept equal to ComboBox2_1.
    ''' </summary>
    Private Sub ComboBox2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox2.TextChanged
        ComboBox2_1.Text = ComboBox2.Text
    End Sub
    Private Sub ComboBox2_1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox2_1.TextChanged
        ComboBox2.Text = ComboBox2_1.Text
    End Sub

End Class
