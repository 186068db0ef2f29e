' Scores and lists candidate Western and TCM diseases held in the xyjb and zyjb tables by their
' probility column, and builds score spinners for the cause and location rows of the hexbianz
' table. The update methods raise probility to 70 on rows whose id matches the entered main
' symptom in zz, and to 100 on rows whose stored name equals an entered name. Names are stored
' encrypted, so lookups go through wrapper.EncryptData and displays through wrapper.DecryptData.
' RunDiagnosis checks for any positive score and then fills the two list boxes and switches tabs.
' Each display method first reads its table's highest positive probility and shows only rows at
' that value. Every method opens its own OleDbConnection on strCon_sjk and shares state only
' through Form1 controls and outer fields such as SyndromeNameFirst, ExteriorScore and index.
Imports System.Data.OleDb '引用数据库所需类
Partial Public Class HerbProbabilityUpdater
    Public Sub RunDiagnosis()
        Dim cxjbconn As New OleDbConnection(strCon_sjk) '创建连接到数据库
        Dim cxjbcomm As New OleDbCommand '创建命令
        cxjbconn.Open() '打开数据库

        ' The two tables are cross-joined, so a row comes back only when both tables are non-empty
        ' and at least one pairing has a positive score in either table.
        cxjbcomm.CommandText = ("select  xyjb.probility,zyjb.probility  from zyjb,xyjb where  xyjb.probility>0 or zyjb.probility>0 ")
        cxjbcomm.Connection = cxjbconn
        Dim cxreder As OleDbDataReader = cxjbcomm.ExecuteReader
        ' Both tables are redrawn only when a positive score exists; tab 2 then shows the results,
        ' and tab 3 is chosen instead when nothing scored.
        If cxreder.HasRows Then
            Dim cl241 As New HerbProbabilityUpdater
            cl241.ShowWesternDiseases()
            cl241.ShowTcmDiseases()
            cxreder.Close()
            cxjbcomm.Dispose()
            cxjbconn.Close()
            cxjbconn.Dispose()
            Form1.TabControl1.SelectedIndex = 2
        Else
            Form1.TabControl1.SelectedIndex = 3
        End If
        cxreder.Close()
        cxjbcomm.Dispose()
        cxjbconn.Close()
        cxjbconn.Dispose()
    End Sub
    ''' <summary>
    ''' Clears both Western list boxes, then shows either the entered disease alone or every xyjb
    ''' row that shares the table's highest positive probility.
    ''' </summary>
    Public Sub ShowWesternDiseases()
        Form1.ListBox_XYJBSSXT.Items.Clear()
        Form1.ListBox3.Items.Clear()

        ' A disease chosen in the combo box skips the database and is shown at 100%; a blank box
        ' falls through to the score lookup.
        If Form1.ComboBox_xyjbmc.Text = ("") Then
            Dim sssj As Integer = 0
            Dim pxcon As New OleDbConnection(strCon_sjk)
            Dim pxstr As String = ("select max(probility) from xyjb  where    probility >0")
            pxcon.Open()
            Dim pxcomm As New OleDbCommand(pxstr, pxcon)
            Dim pxreder As OleDbDataReader = pxcomm.ExecuteReader
            If pxreder.HasRows Then
                pxreder.Read()
                ' MAX over no rows yields a null that prints as an empty string, so sssj stays 0
                ' and the next query, needing probility=0 and >0 at once, returns nothing.
                If Not pxreder(0).ToString = "" Then
                    sssj = pxreder(0)
                End If
            End If
            pxcon.Close()
            pxcon.Dispose()
            pxcomm.Dispose()
            pxcomm = Nothing
            pxreder.Close()

            Dim xscon As New OleDbConnection(strCon_sjk)
            Dim xscomm As New OleDbCommand '创建命令
            xscon.Open() '打开数据库
            Dim bzh As String = ("xyjb|")
            ' Only rows tied at the top score are fetched; Access's & joins py and probility into
            ' one text sort key, so with equal scores the order is by py.
            xscomm.CommandText = (" select py,xy_zzmc,tezheng,probility from xyjb where probility=" & sssj & " and probility>0 order by  py&probility   asc ")
            xscomm.Connection = xscon
            Dim xsreder As OleDbDataReader = xscomm.ExecuteReader
            If xsreder.HasRows Then
                Do While xsreder.Read
                    ' The first "|"-separated field of tezheng is dropped and the rest is
                    ' rejoined, e.g. "a|b|c" becomes "b|c"; a value with no "|" yields an empty
                    ' string.
                    Dim xyjbss As String = Trim(xsreder("tezheng"))
                    Dim xys() As String = Split(xyjbss, ("|"))
                    Dim xtez As String = String.Join("|", xys, 1, xys.Length - 1)
                    If Not Form1.ListBox_XYJBSSXT.Items.Contains(xtez) Then
                        Form1.ListBox_XYJBSSXT.Items.Add(xtez)
                    End If
                    ' The display text is name, underscore, score and "% ", so a row whose
                    ' decrypted name and score repeat an earlier row is shown once.
                    If Not Form1.ListBox3.Items.Contains(wrapper.DecryptData(xsreder("xy_zzmc")) & "_" & xsreder("probility") & "% ") Then
                        '确定已经显示的最高概率，如该病名的概率已等于该最高概率，则在listbox显示之
                        Form1.ListBox3.Items.Add(wrapper.DecryptData(xsreder("xy_zzmc")) & "_" & xsreder("probility") & "% ") '显示处理后的西医疾病
                    End If
                Loop
                xsreder.Close()
                xscomm = Nothing
            End If
            xscon.Close()
            xscon.Dispose()
        Else
            ' The lists were cleared above, so this single entry makes the count in the group box
            ' title 1.
            Form1.ListBox3.Items.Add(Form1.ComboBox_xyjbmc.Text & "_" & 100 & "%")
        End If
        Form1.GroupBox9.Text = "可能存在以下西医疾病(" & Form1.ListBox3.Items.Count & "种)"
    End Sub
    ''' <summary>
    ''' Raises probility on both disease tables for the entered main symptom, plus its qualifier if
    ''' any, and for the entered Western disease, then records in SyndromeNameFirst whether zz held
    ''' the symptom.
    ''' </summary>
    Public Sub UpdateSymptomProbabilities2()
        Form1.ToolStripTextBox1.Text = "正在处理主要症状..."
        Dim zyzzmc As String = ""
        ' The lookup key is the main symptom followed by the qualifier in parentheses, e.g.
        ' "A(B)". With no qualifier, the key is the bare main symptom.
        If Form1.ComboBox_zztd.Text = ("") Then
            zyzzmc = Form1.ComboBox_hzzyzz.Text
        Else
            zyzzmc = Form1.ComboBox_hzzyzz.Text & ("(") & Form1.ComboBox_zztd.Text & (")")
        End If
        Dim XYZDCX As String '西医诊断
        Dim ZYZDCX As String '中医诊断

        Dim ZZFK1 As String
        Dim ZZFK2 As String
        Dim zycon As New OleDbConnection(strCon_sjk) '创建连接到数据库
        zycon.Open() '打开数据库
        Dim zycomm1 As New OleDbCommand '创建命令
        zycomm1.Connection = zycon
        Dim zycomm2 As New OleDbCommand '创建命令
        ' Only zz ids from 2220002 up to but not including 6660005 count; each id found is used
        ' directly as the id of the xyjb and zyjb rows to raise.
        zycomm2.CommandText = ("select id from zz where zzmc = ? and 2220002<= id and id < 6660005   group by id order by id desc ")
        zycomm2.Parameters.AddWithValue("?", wrapper.EncryptData(zyzzmc))
        zycomm2.Connection = zycon

        Dim areder As OleDbDataReader = zycomm2.ExecuteReader '创建读取器
        Dim ARewsID As String = 0 '建立初值
        If areder.HasRows Then
            ' SyndromeNameFirst becomes "on" when zz has the symptom and "yes" when it has none.
            SyndromeNameFirst = ("on")
            While areder.Read
                ARewsID = areder("id")
                ' A blank sex field raises both rows without restriction; "男" skips rows whose
                ' zzfk is GynecologyCode, "女" skips rows whose zzfk is InternalMedicineCode, and
                ' any other text raises nothing.
                If Form1.ComboBox_xb.Text = ("") Then
                    ZYZDCX = ("Update  xyjb set  probility=70  where  id=") & ARewsID
                    zycomm1.CommandText = ZYZDCX
                    zycomm1.ExecuteNonQuery()
                    XYZDCX = ("Update  zyjb set  probility=70  where   id=") & ARewsID
                    zycomm1.CommandText = XYZDCX
                    zycomm1.ExecuteNonQuery()
                Else
                    If Form1.ComboBox_xb.Text = ("男") Then
                        ZZFK1 = "Update  xyjb set  probility=70  where   zzfk<>'" & GynecologyCode & "'and id=" & ARewsID & " "
                        zycomm1.CommandText = ZZFK1
                        zycomm1.ExecuteNonQuery()
                        ZZFK2 = "Update  zyjb set  probility=70  where   zzfk<>'" & GynecologyCode & "'and id=" & ARewsID & ""
                        zycomm1.CommandText = ZZFK2
                        zycomm1.ExecuteNonQuery()
                    End If
                    If Form1.ComboBox_xb.Text = ("女") Then
                        ZZFK1 = "Update  xyjb set  probility=70  where   zzfk<>'" & InternalMedicineCode & "'and id=" & ARewsID & ""
                        zycomm1.CommandText = ZZFK1
                        zycomm1.ExecuteNonQuery()
                        ZZFK2 = "Update  zyjb set  probility=70  where  zzfk<>'" & InternalMedicineCode & "'and id=" & ARewsID & ""
                        zycomm1.CommandText = ZZFK2
                        zycomm1.ExecuteNonQuery()
                    End If
                End If
                Form1.ToolStripTextBox1.Text = "处理主要症状与疾病..."
                ' Lets the form repaint the status text and stay responsive while each id is
                ' processed.
                Application.DoEvents()
            End While
        Else
            SyndromeNameFirst = ("yes")
        End If

        ' OleDb binds "?" markers by position, so each parameterised update clears its parameters
        ' afterwards; a leftover value would shift into the next statement's first marker.
        If Not WesternDiseaseName = ("") Then
            Dim ZYZDCX2 As String = "Update  xyjb set  probility=100  where xy_zzmc=?" '西医诊断
            zycomm1.CommandText = ZYZDCX2
            zycomm1.Parameters.AddWithValue("?", wrapper.EncryptData(WesternDiseaseName))
            zycomm1.ExecuteNonQuery()
            zycomm1.Parameters.Clear()
        End If
        ' The 100 updates match the bare main symptom text, not the qualified key, against both
        ' tables' encrypted name columns and overwrite any 70 set in the loop.
        Dim ZYZDCX1 As String = "Update  zyjb set  probility=100  where    zy_zzmc=?"
        zycomm1.CommandText = ZYZDCX1
        zycomm1.Parameters.AddWithValue("?", wrapper.EncryptData(Form1.ComboBox_hzzyzz.Text))
        zycomm1.ExecuteNonQuery()
        zycomm1.Parameters.Clear()
        Dim XYZDCX1 As String = "Update  xyjb set  probility=100  where    xy_zzmc=?"
        zycomm1.CommandText = XYZDCX1
        zycomm1.Parameters.AddWithValue("?", wrapper.EncryptData(Form1.ComboBox_hzzyzz.Text))
        zycomm1.ExecuteNonQuery()
        zycomm1.Parameters.Clear()
        areder.Close()
        zycomm2.Dispose()
        zycon.Close()
        zycomm1.Dispose()
        zycon.Dispose() '释放内存

    End Sub
    ''' <summary>
    ''' Works like UpdateSymptomProbabilities2, but a qualifier also counts as a name of its own
    ''' when looking up zz and when raising zyjb, and xyjb is also matched against
    ''' ClinicalSyndromeNote.
    ''' </summary>
    Public Sub UpdateSymptomProbabilitiesWithAliases()
        Form1.ToolStripTextBox1.Text = "正在处理主要症状..."
        Dim zyzzmc, zyzzmc2 As String
        zyzzmc = ("")
        zyzzmc2 = ("")
        If Form1.ComboBox_zztd.Text = ("") Then
            zyzzmc2 = Form1.ComboBox_hzzyzz.Text
        Else
            zyzzmc2 = Form1.ComboBox_hzzyzz.Text & ("(") & Form1.ComboBox_zztd.Text & (")")
            zyzzmc = Form1.ComboBox_zztd.Text
        End If
        Dim XYZDCX As String '西医诊断
        Dim ZYZDCX As String '中医诊断

        Dim ZZFK1 As String
        Dim ZZFK2 As String
        Dim zycon As New OleDbConnection(strCon_sjk) '创建连接到数据库
        zycon.Open() '打开数据库
        Dim zycomm1 As New OleDbCommand '创建命令
        zycomm1.Connection = zycon
        Dim zycomm2 As New OleDbCommand '创建命令
        ' AND binds tighter than OR, so each name alternative keeps its own id range check; the
        ' first marker takes the full key and the second the qualifier alone.
        zycomm2.CommandText = "select id from zz where zzmc = ? and 2220002<= id and id < 6660005 or zzmc = ? and  2220002<= id and id < 6660005  group by id order by id desc "
        zycomm2.Parameters.AddWithValue("?", wrapper.EncryptData(zyzzmc2))
        zycomm2.Parameters.AddWithValue("?", wrapper.EncryptData(zyzzmc))
        zycomm2.Connection = zycon
        Dim areder As OleDbDataReader = zycomm2.ExecuteReader '创建读取器
        Dim ARewsID As String = "0" '建立初值
        If areder.HasRows Then
            SyndromeNameFirst = ("on")
            While areder.Read
                ARewsID = areder("id")
                If Form1.ComboBox_xb.Text = ("") Then
                    ZYZDCX = ("Update  xyjb set  probility=70  where  id=") & ARewsID
                    zycomm1.CommandText = ZYZDCX
                    zycomm1.ExecuteNonQuery()
                    XYZDCX = ("Update  zyjb set  probility=70  where   id=") & ARewsID
                    zycomm1.CommandText = XYZDCX
                    zycomm1.ExecuteNonQuery()
                Else
                    If Form1.ComboBox_xb.Text = ("男") Then
                        ZZFK1 = "Update  xyjb set  probility=70  where   zzfk<>'" & GynecologyCode & "'and id=" & ARewsID & " "
                        zycomm1.CommandText = ZZFK1
                        zycomm1.ExecuteNonQuery()
                        ZZFK2 = "Update  zyjb set  probility=70  where   zzfk<>'" & GynecologyCode & "'and id=" & ARewsID & ""
                        zycomm1.CommandText = ZZFK2
                        zycomm1.ExecuteNonQuery()
                    End If
                    If Form1.ComboBox_xb.Text = ("女") Then
                        ZZFK1 = "Update  xyjb set  probility=70  where   zzfk<>'" & InternalMedicineCode & "'and id=" & ARewsID & ""
                        zycomm1.CommandText = ZZFK1
                        zycomm1.ExecuteNonQuery()
                        ZZFK2 = "Update  zyjb set  probility=70  where  zzfk<>'" & InternalMedicineCode & "'and id=" & ARewsID & ""
                        zycomm1.CommandText = ZZFK2
                        zycomm1.ExecuteNonQuery()
                    End If
                End If
                Form1.ToolStripTextBox1.Text = "处理主要症状与疾病..."
                Application.DoEvents()
            End While
        Else
            SyndromeNameFirst = ("yes")
        End If
        If Not WesternDiseaseName = ("") Then
            Dim ZYZDCX2 As String = "Update  xyjb set  probility=100  where xy_zzmc=?" '西医诊断
            zycomm1.CommandText = ZYZDCX2
            zycomm1.Parameters.AddWithValue("?", wrapper.EncryptData(WesternDiseaseName))
            zycomm1.ExecuteNonQuery()
            zycomm1.Parameters.Clear()
        End If
        ' Parameters follow the marker order: main symptom, then qualifier.
        Dim ZYZDCX1 As String = "Update  zyjb set  probility=100  where    zy_zzmc=?" & "or  zy_zzmc=?"
        zycomm1.CommandText = ZYZDCX1
        zycomm1.Parameters.AddWithValue("?", wrapper.EncryptData(Form1.ComboBox_hzzyzz.Text))
        zycomm1.Parameters.AddWithValue("?", wrapper.EncryptData(Form1.ComboBox_zztd.Text))
        zycomm1.ExecuteNonQuery()
        zycomm1.Parameters.Clear()
        ' Here the second name is ClinicalSyndromeNote instead of the qualifier.
        Dim XYZDCX1 As String = "Update  xyjb set  probility=100  where    xy_zzmc=?" & "or xy_zzmc=?"
        zycomm1.CommandText = XYZDCX1
        zycomm1.Parameters.AddWithValue("?", wrapper.EncryptData(Form1.ComboBox_hzzyzz.Text))
        zycomm1.Parameters.AddWithValue("?", wrapper.EncryptData(ClinicalSyndromeNote))
        zycomm1.ExecuteNonQuery()
        zycomm1.Parameters.Clear()
        areder.Close()
        zycomm2.Dispose()
        zycon.Close()
        zycomm1.Dispose()
        zycon.Dispose() '释放内存

    End Sub
    ''' <summary>
    ''' Rebuilds ListBox4 from zyjb in the same way as the Western list, showing only rows tied at
    ''' the highest positive score, and puts the count into GroupBox8's title.
    ''' </summary>
    Public Sub ShowTcmDiseases()
        Dim sssj As Integer
        Dim pxcon As New OleDbConnection(strCon_sjk)
        Dim pxstr As String = ("select max(probility) from zyjb  where    probility >0")
        pxcon.Open()
        Dim pxcomm As New OleDbCommand(pxstr, pxcon)
        Dim pxreder As OleDbDataReader = pxcomm.ExecuteReader
        If pxreder.HasRows Then
            pxreder.Read()
            If Not pxreder(0).ToString = "" Then
                sssj = pxreder(0)
            End If
        End If
        pxcon.Close()
        pxcon.Dispose()
        pxcomm.Dispose()
        pxcomm = Nothing
        pxreder.Close()

        Dim zyjk As String '中医疾病库
        Form1.ListBox4.Items.Clear()
        Dim zycon As New OleDbConnection(strCon_sjk) '创建连接到数据库
        Dim zycomm As New OleDbCommand '创建命令
        zycon.Open() '打开数据库
        Dim zycomm1 As New OleDbCommand '创建命令
        zycomm1.Connection = zycon
        ' sssj keeps its default 0 when MAX returns null, and the query then matches no row,
        ' because probility must equal 0 and also exceed 0.
        zycomm.CommandText = ("select py,zy_zzmc,probility    from zyjb  where  probility=") & sssj & (" and  probility>0 order   by  py&probility   asc")
        zycomm.Connection = zycon
        Dim zyreder As OleDbDataReader = zycomm.ExecuteReader
        If zyreder.HasRows Then
            Do While zyreder.Read
                ' Same display format as ListBox3, name_score% with a trailing space; Contains
                ' then drops repeats.
                zyjk = wrapper.DecryptData(zyreder("zy_zzmc")) & "_" & zyreder("probility") & "% " '取类型
                '确定已经显示的最高概率，如该病名的概率已等于该最高概率，则在listbox显示之
                If Not Form1.ListBox4.Items.Contains(zyjk) Then
                    Form1.ListBox4.Items.Add(zyjk) '显示处理后的中医疾病
                End If
            Loop
        End If
        zyreder.Close()
        zycon.Close()
        zycon.Dispose()
        zycomm.Dispose()
        zycomm1.Dispose()
        Form1.GroupBox8.Text = "可能存在以下中医病症中(" & Form1.ListBox4.Items.Count & "种)"
    End Sub
    ''' <summary>
    ''' Rebuilds FlowLayoutPanel2 with one label and spinner per hexbianz row in the 病因 category,
    ''' preset so that rows holding the top positive score stand out.
    ''' </summary>
    Public Sub ShowCauseOptions()
        Dim xy As Integer = 0
        Dim zl As String = "病因"
        '显示数据
        ClearPanelControls(Form1.FlowLayoutPanel2)
        ' ClearPanelControls detaches Label56 without disposing it, so it can be put back as the
        ' first control of the panel.
        Form1.FlowLayoutPanel2.Controls.Add(Form1.Label56)
        Dim sjcon As New OleDbConnection(strCon_sjk)
        ' The highest probility in the category decides which spinners start filled; with no rows
        ' or a null result xy stays 0 and every spinner starts at 0.
        Dim sjstr As String = ("select max(probility) from hexbianz  where fl='") & zl & "' "
        sjcon.Open()
        Dim pxcomm As New OleDbCommand(sjstr, sjcon)
        Dim ssreder As OleDbDataReader = pxcomm.ExecuteReader
        If ssreder.HasRows Then
            ssreder.Read()
            If Not ssreder(0).ToString = "" Then
                xy = ssreder(0)
            End If
        End If
        sjcon.Close()
        sjcon.Dispose()
        pxcomm.Dispose()

        Dim sxcon As New OleDbConnection(strCon_sjk)
        Dim sxcomm As New OleDbCommand '创建命令
        Dim sxcomm1 As New OleDbCommand '创建命令
        sxcon.Open() '打开数据库
        sxcomm1.Connection = sxcon
        sxcomm.CommandText = (" select bingyin_w_x_zx,kjmc,probility from hexbianz where fl='") & zl & ("'  order by bingyin_w_x_zx&probility asc ")
        sxcomm.Connection = sxcon
        Dim sxreder As OleDbDataReader = sxcomm.ExecuteReader
        Do While sxreder.Read '存在相应数据的字段
            Dim MyLabel As New Label
            MyLabel.AutoSize = True
            MyLabel.Parent = Form1.FlowLayoutPanel2 '把控件放到FlowLayoutPanel容器中
            MyLabel.BackColor = Form1.FlowLayoutPanel2.BackColor
            MyLabel.Text = sxreder("bingyin_w_x_zx")  '字显示字段的标题
            MyLabel.Margin = Form1.Label56.Margin
            MyLabel.TextAlign = Form1.Label56.TextAlign
            MyLabel.Width = 30
            MyLabel.ForeColor = Color.Black
            ' index is shared across calls and grows by two per row, so each label and its spinner
            ' get consecutive tags, e.g. 10 and 11, and the next row starts at 12.
            MyLabel.Tag = index
            index = index + 1
            Dim MyNumericUpDown As New NumericUpDown
            ' The spinner is named after the row's kjmc, giving the Btns_Click handler a way to
            ' tell the spinners apart.
            MyNumericUpDown.Name = sxreder("kjmc")
            MyNumericUpDown.Margin = Form1.NumericUpDown1.Margin
            MyNumericUpDown.BackColor = Form1.FlowLayoutPanel2.BackColor
            MyNumericUpDown.TextAlign = Form1.NumericUpDown1.TextAlign
            MyNumericUpDown.Width = 40
            MyNumericUpDown.Height = 21
            MyNumericUpDown.Maximum = 18

            ' Only rows equal to a positive maximum start at that value in blue and red and set
            ' ExteriorScore to "1"; a table whose top score is 0 leaves every row at 0.
            If sxreder("probility") = xy And xy > 0 Then
                MyNumericUpDown.Text = xy
                ExteriorScore = "1"
                MyLabel.ForeColor = Color.Blue
                MyNumericUpDown.ForeColor = Color.Red
            Else
                MyNumericUpDown.Text = 0
            End If
            MyNumericUpDown.Increment = 1
            MyNumericUpDown.Tag = index '按钮索引
            MyNumericUpDown.InterceptArrowKeys = True
            index = index + 1
            AddHandler MyNumericUpDown.Click, AddressOf Btns_Click
            Form1.FlowLayoutPanel2.Controls.Add(MyLabel) '添加控件到FlowLayoutPanel容器中
            Form1.FlowLayoutPanel2.Controls.Add(MyNumericUpDown) '添加控件到FlowLayoutPanel容器中
        Loop
        sxcomm1.Dispose()
        sxreder.Close()
        sxcomm = Nothing
        sxcon.Close()
        sxcon.Dispose()
    End Sub
    ''' <summary>
    ''' Same as ShowCauseOptions for the 病位 category, built in FlowLayoutPanel5 with wider labels, a
    ''' spinner ceiling of 9 and no header label put back.
    ''' </summary>
    Public Sub ShowLocationOptions()
        Dim xy As Integer
        Dim zl As String = "病位"
        xy = 0
        '显示数据
        Dim sjcon As New OleDbConnection(strCon_sjk)
        Dim sjstr As String = ("select max(probility) from hexbianz  where fl='") & zl & "' "
        sjcon.Open()
        Dim pxcomm As New OleDbCommand(sjstr, sjcon)
        Dim ssreder As OleDbDataReader = pxcomm.ExecuteReader
        If ssreder.HasRows Then
            ssreder.Read()
            If Not ssreder(0).ToString = "" Then
                xy = ssreder(0)
            End If
        End If
        sjcon.Close()
        sjcon.Dispose()

        ' The top score is read before the panel is cleared, and the rows are then added to an
        ' empty panel.
        ClearPanelControls(Form1.FlowLayoutPanel5)
        Dim sxcon As New OleDbConnection(strCon_sjk)
        Dim sxcomm As New OleDbCommand '创建命令
        Dim sxcomm1 As New OleDbCommand '创建命令
        sxcon.Open() '打开数据库
        sxcomm1.Connection = sxcon
        sxcomm.CommandText = (" select bingyin_w_x_zx,kjmc,probility from hexbianz where fl='") & zl & ("'  order by bingyin_w_x_zx&probility asc ")
        sxcomm.Connection = sxcon
        Dim sxreder As OleDbDataReader = sxcomm.ExecuteReader
        If sxreder.HasRows Then
            Do While sxreder.Read '存在相应数据的字段
                Dim MyLabel As New Label
                MyLabel.AutoSize = True
                MyLabel.Parent = Form1.FlowLayoutPanel5 '把控件放到FlowLayoutPanel容器中
                MyLabel.Margin = Form1.Label56.Margin
                MyLabel.TextAlign = Form1.Label56.TextAlign
                MyLabel.Text = sxreder("bingyin_w_x_zx")  '字显示字段的标题
                MyLabel.Width = 58
                MyLabel.ForeColor = Color.Black
                MyLabel.Tag = index
                index = index + 1
                Dim MyNumericUpDown As New NumericUpDown
                MyNumericUpDown.Name = sxreder("kjmc") '为字段创建相应的属性
                MyNumericUpDown.BackColor = Form1.FlowLayoutPanel5.BackColor
                ' Location scores are capped at 9, while cause scores allow up to 18.
                MyNumericUpDown.Maximum = 9
                MyNumericUpDown.Increment = 1
                MyNumericUpDown.Width = 40
                MyNumericUpDown.Height = 21
                If sxreder("probility") = xy And xy > 0 Then
                    MyNumericUpDown.Text = xy
                    ExteriorScore = "1"
                    MyLabel.ForeColor = Color.Blue
                    MyNumericUpDown.ForeColor = Color.Red
                Else
                    MyNumericUpDown.Text = 0
                End If
                '上面几行作用确定相应数据的状态
                '添加控件
                MyNumericUpDown.Margin = Form1.NumericUpDown1.Margin
                MyNumericUpDown.TextAlign = Form1.NumericUpDown1.TextAlign
                MyNumericUpDown.Tag = index '按钮索引
                MyNumericUpDown.InterceptArrowKeys = True
                index = index + 1
                AddHandler MyNumericUpDown.Click, AddressOf Btns_Click
                '为按钮添加执行事件
                Form1.FlowLayoutPanel5.Controls.Add(MyLabel) '添加控件到FlowLayoutPanel容器中
                Form1.FlowLayoutPanel5.Controls.Add(MyNumericUpDown) '添加控件到FlowLayoutPanel容器中
            Loop
        End If
        sxcomm1.Dispose()
        sxreder.Close()
        sxcomm = Nothing
        sxcon.Close()
        sxcon.Dispose()
    End Sub
    ''' <summary>
    ''' Empties a panel and disposes the generated controls, while keeping the shared template
    ''' controls Label56 and NumericUpDown1 alive for reuse.
    ''' </summary>
    Private Sub ClearPanelControls(ByVal panel As FlowLayoutPanel)
        ' The controls are copied out first so they can still be reached after Clear; an empty
        ' panel gives a zero-length array and the loop does nothing.
        Dim oldControls(panel.Controls.Count - 1) As Control
        panel.Controls.CopyTo(oldControls, 0)
        panel.Controls.Clear()
        For Each c As Control In oldControls
            ' Label56 and NumericUpDown1 supply margins and alignment to the generated controls,
            ' so disposing them would break later rebuilds.
            If c IsNot Form1.Label56 AndAlso c IsNot Form1.NumericUpDown1 Then
                c.Dispose()
            End If
        Next
    End Sub
End Class ' 类程序CLASS
