Imports System.Data.OleDb

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' 下一步 辨证. Everything is scored again from zero, so a second click gives the same result
    ''' instead of adding the same findings twice. The order follows what each step reads: the
    ''' findings and the 病因 panel make the flags; ResetAndApplyProbabilities zeroes hexbianz and
    ''' zxybzxyhzxt before adding them; the main symptom raises the diseases (60, then 70/100) and
    ''' gives its formulas and herbs their first positive scores; the flag steps after it add only
    ''' to rows already above 0; the herb tiers then weigh the formulas before the syndromes are
    ''' listed; RunDiagnosis shows the diseases on tab 2, or goes to tab 3 when there are none.
    ''' </summary>
    Private Sub Button63_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button63.Click
        Me.Cursor = Cursors.WaitCursor
        _diagnosisHelper.ResetProbabilities()
        ' Read as the chosen Western disease (set to 100) by UpdateSymptomProbabilitiesWithAliases.
        WesternDiseaseName = ComboBox_xyjbmc.Text
        _diagnosisHelper.cl_zysz_wenzwangz()
        _diagnosisHelper.cl_zysz_semai()
        _diagnosisHelper.ApplyComboBoxValues()
        _diagnosisHelper.ResetAndApplyProbabilities()
        _diagnosisHelper.UpdateSyndromeProbabilities()
        ' With no main symptom these steps would match every symptom name, so they are skipped.
        If ComboBox_hzzyzz.Text <> "" Then
            _diagnosisHelper.UpdateSymptomProbabilities()
            _diagnosisHelper.UpdateSymptomProbabilitiesWithAliases()
            _diagnosisHelper.jianzhen()
            ' As zhusu's 确认主症: a symptom with a qualifier, "A(B)", takes the exact-name step.
            If ComboBox_zztd.Text <> "" Then
                _diagnosisHelper.UpdateFormulaProbabilities2()
            Else
                _diagnosisHelper.BoostHerbProbabilitiesBySyndrome()
            End If
            _diagnosisHelper.jianzhen_zyfj()
        End If
        _diagnosisHelper.RecalculateProbabilities()
        _diagnosisHelper.UpdateFormulaProbabilities()
        _diagnosisHelper.UpdateProbabilities()
        _diagnosisHelper.PopulateHerbComboBoxes()
        _diagnosisHelper.UpdateFormulaWeightsByHerbs()
        _diagnosisHelper.UpdateAssistantFormulaWeights()
        _diagnosisHelper.ShowPathogenesisList()
        _diagnosisHelper.RunDiagnosis()
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' 舌象脉象 确定: the findings so far are scored into hexbianz and the 病因/病位/正气/病性 panels
    ''' are rebuilt, which preset the top-scoring rows. 下一步 辨证 reads the 病因 panel back.
    ''' </summary>
    Private Sub Button8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button8.Click
        Me.Cursor = Cursors.WaitCursor
        _diagnosisHelper.ResetProbabilities()
        _diagnosisHelper.cl_zysz_wenzwangz()
        _diagnosisHelper.cl_zysz_semai()
        _diagnosisHelper.ResetAndApplyProbabilities()
        _diagnosisHelper.ShowCauseOptions()
        _diagnosisHelper.ShowLocationOptions()
        _diagnosisHelper.BuildZhengQiPanel()
        _diagnosisHelper.BuildBingXingPanel()
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' 证型方药加减 keypad: each key appends its letter, and TextBox4_TextChanged searches.
    ''' </summary>
    Private Sub Button35_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button35.Click, Button36.Click, Button37.Click, Button38.Click, Button39.Click, Button40.Click, Button41.Click, Button42.Click, Button43.Click, Button44.Click, Button45.Click, Button46.Click, Button47.Click, Button48.Click, Button49.Click, Button50.Click, Button51.Click, Button52.Click, Button53.Click, Button54.Click, Button55.Click, Button56.Click, Button57.Click, Button58.Click, Button59.Click, Button60.Click
        TextBox4.Text = Trim(TextBox4.Text + CType(sender, Button).Text)
    End Sub

    Private Sub TextBox4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox4.Click
        TextBox4.Text = ""
    End Sub

    ''' <summary>
    ''' Symptoms whose pinyin contains the typed letters, into ListBoxzczz.
    ''' </summary>
    Private Sub TextBox4_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox4.TextChanged
        ListBoxzczz.Items.Clear()
        If TextBox4.Text <> "" Then
            Dim con As New OleDbConnection(strCon_sjk)
            Dim cmd As New OleDbCommand
            con.Open()
            cmd.CommandText = " select zzmc from zz where py like ?    group by zzmc order by zzmc asc"
            cmd.Parameters.AddWithValue("?", "%" & Trim(TextBox4.Text) & "%")
            cmd.Connection = con
            Dim dr As OleDbDataReader = cmd.ExecuteReader
            Do While dr.Read
                ListBoxzczz.Items.Add(wrapper.DecryptData(dr("zzmc")))
            Loop
            dr.Close()
            cmd.Dispose()
            con.Close()
            con.Dispose()
        End If
    End Sub

    ''' <summary>
    ''' 载入疾病: the disease categories, for fkjb3 to match.
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        _diagnosisHelper.fkjb(ComboBox_xyjbfk.Items)
    End Sub

    Private Sub ComboBox_xyjbfk_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox_xyjbfk.SelectedIndexChanged
        _diagnosisHelper.fkjb3()
    End Sub

    ''' <summary>
    ''' Both show the main-symptom list that Label22 counts.
    ''' </summary>
    Private Sub ComboBox_hzzyzz_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBox_hzzyzz.Click, Label22.Click
        If ComboBox_hzzyzz.Items.Count > 0 Then ComboBox_hzzyzz.DroppedDown = True
    End Sub

    Private Sub Label1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label1.Click
        If ComboBox_xzbszz.Items.Count > 0 Then ComboBox_xzbszz.DroppedDown = True
    End Sub

    ''' <summary>
    ''' A chosen accompanying symptom joins TextBox_bszz once, each followed by ",": jianzhen splits
    ''' on it and 确认方药 drops the last character.
    ''' </summary>
    Private Sub ComboBox_xzbszz_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox_xzbszz.SelectedIndexChanged
        If ComboBox_xzbszz.Text <> "" And InStr("," & TextBox_bszz.Text, "," & ComboBox_xzbszz.Text & ",") = 0 Then
            TextBox_bszz.Text = TextBox_bszz.Text & ComboBox_xzbszz.Text & ","
        End If
    End Sub

    ''' <summary>
    ''' Items read "name_70% ", possibly with "√"; the name goes to ComboBoxxjb and its notes and
    ''' formulas are shown as a click on that box shows them.
    ''' </summary>
    Private Sub ListBox3_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListBox3.Click
        If ListBox3.Text <> "" Then
            ComboBoxxjb.Text = Trim(ListBox3.Text.Split("_")(0))
            ComboBoxxjb_Click(sender, e)
        End If
    End Sub

    ''' <summary>
    ''' Selecting the name in ComboBox_zyjbbc runs its note and related-disease lookup.
    ''' </summary>
    Private Sub ListBox4_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListBox4.Click
        If ListBox4.Text <> "" Then
            Dim mc As String = Trim(ListBox4.Text.Split("_")(0))
            If Not ComboBox_zyjbbc.Items.Contains(mc) Then ComboBox_zyjbbc.Items.Add(mc)
            ComboBox_zyjbbc.SelectedItem = mc
        End If
    End Sub

    ''' <summary>
    ''' 确认疾病: the confirmed diseases raise their formulas and herbs (only within the trial, as in
    ''' xyjbzd), then 证型方药加减 is filled and shown.
    ''' </summary>
    Private Sub Button_qrjb_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_qrjb.Click
        Me.Cursor = Cursors.WaitCursor
        WesternDiseaseName = ComboBoxxjb.Text
        TcmDiseaseName = ComboBox_zyjbbc.Text
        If SecretTokenA = "cccccccccc" Then
            If ComboBoxxjb.Text <> "" Or ComboBox_zyjbbc.Text <> "" Then
                _diagnosisHelper.UpdateDiseaseHerbProbabilities()
            End If
        End If
        _diagnosisHelper.PopulateHerbComboBoxes()
        _diagnosisHelper.ShowPathogenesisList()
        TabControl1.SelectedIndex = 3
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' A syndrome ("name_可能性95%") brings its formula at the listed score, the method, the note
    ''' for the current symptom into TextBox5, the formula's symptoms and its composition.
    ''' RecordId keeps the formula id, 0 when nothing matches.
    ''' </summary>
    Private Sub ListBoxzyzx_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListBoxzyzx.Click
        ListBoxfyzc.Items.Clear()
        TextBox5.Text = ""
        ListBoxzczz.Items.Clear()
        ComboBox_fj.Items.Clear()
        If ListBoxzyzx.Items.Count > 0 Then
            RecordId = 0
            Dim zx As String = Trim(ListBoxzyzx.Text).Split("_")(0)
            Dim con As New OleDbConnection(strCon_sjk)
            Dim cmd As New OleDbCommand
            con.Open()
            cmd.CommandText = " select id,zzmc,zyfjmc,zhifa,zzbj from fangji where  zy_zhengxing=? and  probility=?  order by probility desc"
            cmd.Parameters.AddWithValue("?", zx)
            cmd.Parameters.AddWithValue("?", zuid)
            cmd.Connection = con
            Dim dr As OleDbDataReader = cmd.ExecuteReader
            While dr.Read
                RecordId = dr("id")
                If Not ComboBox_fj.Items.Contains(wrapper.DecryptData(dr("zyfjmc"))) Then ComboBox_fj.Items.Add(wrapper.DecryptData(dr("zyfjmc")))
                ComboBox_fj.Text = wrapper.DecryptData(dr("zyfjmc"))
                TextBox1_zzzf.Text = dr("zhifa")
                If dr("zzbj") <> "cccccccc" And Trim(ClinicalSyndromeNote) = wrapper.DecryptData(dr("zzmc")) Then TextBox5.Text = dr("zzbj")
            End While
            dr.Close()
            cmd.Dispose()
            con.Close()
            con.Dispose()
            FillFormula()
            TextBox_zxzx.Text = zx
        End If
    End Sub

    ''' <summary>
    ''' Another formula of the listed syndromes: its method, note, symptoms and composition. An
    ''' emptied box (ListBoxfyzc_SelectedIndexChanged) loads nothing back.
    ''' </summary>
    Private Sub ComboBox_fj_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox_fj.SelectedIndexChanged
        ListBoxfyzc.Items.Clear()
        TextBox5.Text = ""
        ListBoxzczz.Items.Clear()
        If ComboBox_fj.Text <> "" Then
            Dim con As New OleDbConnection(strCon_sjk)
            Dim cmd As New OleDbCommand
            con.Open()
            cmd.CommandText = " select id,zzmc,zhifa,zzbj from fangji where  zyfjmc=? and  probility=?  order by probility desc"
            cmd.Parameters.AddWithValue("?", wrapper.EncryptData(ComboBox_fj.Text))
            cmd.Parameters.AddWithValue("?", zuid)
            cmd.Connection = con
            RecordId = 0
            Dim dr As OleDbDataReader = cmd.ExecuteReader
            While dr.Read
                RecordId = dr("id")
                TextBox1_zzzf.Text = dr("zhifa")
                If dr("zzbj") <> "cccccccc" And Trim(ClinicalSyndromeNote) = wrapper.DecryptData(dr("zzmc")) Then TextBox5.Text = dr("zzbj")
            End While
            dr.Close()
            cmd.Dispose()
            con.Close()
            con.Dispose()
            FillFormula()
        End If
    End Sub

    ''' <summary>
    ''' The symptoms of formula RecordId into ListBoxzczz and its herbs, "name+yfa+yl克", into
    ''' ListBoxfyzc.
    ''' </summary>
    Private Sub FillFormula()
        Dim con As New OleDbConnection(strCon_sjk)
        Dim cmd As New OleDbCommand
        con.Open()
        cmd.Connection = con
        cmd.CommandText = " select zzmc from zz where  id=?  group by zzmc order by zzmc desc"
        cmd.Parameters.AddWithValue("?", RecordId)
        Dim dr As OleDbDataReader = cmd.ExecuteReader
        While dr.Read()
            Dim zz As String = Trim(wrapper.DecryptData(dr("zzmc")))
            If Not ListBoxzczz.Items.Contains(zz) Then ListBoxzczz.Items.Add(zz)
        End While
        dr.Close()
        ListBoxfyzc.Items.Clear()
        cmd.CommandText = " select zhucheng,yfa,yl from FJZC where id=?  order  by  yl  desc "
        dr = cmd.ExecuteReader
        While dr.Read
            ListBoxfyzc.Items.Add(Trim(dr("zhucheng")) & Trim(dr("yfa")) & dr("yl") & "克")
        End While
        dr.Close()
        cmd.Dispose()
        con.Close()
        con.Dispose()
    End Sub

    ''' <summary>
    ''' 原方全选: every herb of formula RecordId, its dose times or divided by 用量比例, joins the
    ''' prescription unless the herb is there already.
    ''' </summary>
    Private Sub Buttontjfj_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Buttontjfj.Click
        If ListBoxzyzx.Items.Count > 0 Then
            Dim bili As Double = Val(ComboBoxbili.Text)
            Dim con As New OleDbConnection(strCon_sjk)
            Dim cmd As New OleDbCommand
            con.Open()
            cmd.CommandText = " select zhucheng,yfa,yl from FJZC where id=?  order  by  yl  desc "
            cmd.Parameters.AddWithValue("?", RecordId)
            cmd.Connection = con
            Dim dr As OleDbDataReader = cmd.ExecuteReader
            While dr.Read
                Dim ym As String = Trim(dr("zhucheng"))
                Dim yl As Double = If(ComboBoxyzs.Text = "/", dr("yl") / bili, dr("yl") * bili)
                Dim zyo As String = ym & Trim(dr("yfa")) & yl & "克"
                If Not ListBox10.Items.Contains(ym) And Not ListBoxycfy.Items.Contains(zyo) Then
                    ListBoxycfy.Items.Add(zyo)
                    ListBox10.Items.Add(ym)
                End If
            End While
            dr.Close()
            cmd.Dispose()
            con.Close()
            con.Dispose()
            Label24.Text = "已选方药(共有中药" & ListBoxycfy.Items.Count & "味)"
        End If
    End Sub

    ''' <summary>
    ''' Picking a herb of the composition drops the formula, so added herbs rescore the formulas
    ''' (添加中药 does while ListBoxfyzc is empty).
    ''' </summary>
    Private Sub ListBoxfyzc_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListBoxfyzc.SelectedIndexChanged
        ListBoxfyzc.Items.Clear()
        ComboBox_fj.Text = ""
        TextBox_zxzx.Text = ""
        TextBox5.Text = ""
        TextBox1_zzzf.Text = ""
    End Sub

    ''' <summary>
    ''' A symptom of the formula becomes a chosen symptom and raises its formulas and herbs; the
    ''' herb tiers and syndromes are then listed again.
    ''' </summary>
    Private Sub ListBoxzczz_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListBoxzczz.Click
        Me.Cursor = Cursors.AppStarting
        Dim yx As Boolean = False
        ' A symptom counts as chosen whether it is stored plain or with the "√" mark.
        For i As Integer = ListBoxyxzz.Items.Count - 1 To 0 Step -1
            If ListBoxyxzz.Items(i) = ListBoxzczz.Text Or ListBoxyxzz.Items(i) = ListBoxzczz.Text & "√" Then yx = True
        Next
        If yx Then
            MsgBox(ListBoxzczz.Text & "已存在")
        Else
            _diagnosisHelper.bansuizz1_zhongyao()
            For i As Integer = ListBoxzczz.Items.Count - 1 To 0 Step -1
                If ListBoxzczz.GetSelected(i) Then
                    ListBoxyxzz.Items.Add(Trim(ListBoxzczz.Items(i)))
                    ListBoxzczz.Items.RemoveAt(i)
                End If
            Next
        End If
        _diagnosisHelper.PopulateHerbComboBoxes()
        _diagnosisHelper.LoadSyndromeItems()
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Removes the picked prescription lines and their names in ListBox10, which stay index-paired.
    ''' </summary>
    Private Sub ListBoxycfy_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListBoxycfy.Click
        For j As Integer = ListBoxycfy.Items.Count - 1 To 0 Step -1
            If ListBoxycfy.GetSelected(j) Then
                ListBoxycfy.Items.RemoveAt(j)
                ListBox10.Items.RemoveAt(j)
            End If
        Next
        Label24.Text = "已选方药(共有中药" & ListBoxycfy.Items.Count & "味)"
    End Sub

    ''' <summary>
    ''' 注意: the 禁忌 of the herb last picked in ComboBoxywxc.
    ''' </summary>
    Private Sub Button61_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button61.Click
        If _contraindicationText <> "" Then MsgBox(_contraindicationText, 48, ComboBoxywxc.Text & "注意")
    End Sub

End Class
