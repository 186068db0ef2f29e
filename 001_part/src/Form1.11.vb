' Handles the main form's buttons, lists and edits for follow-up notes, saved case records, herb
' lookup and the patient list, reading and writing the zhuanzhebl table through OleDb with a
' connection opened and closed inside each handler. Button11 appends a dated follow-up entry and
' sets TreatmentEffectCode, which Button1_bl then saves into 疗效. Button2 and ComboBox17 reload a
' record's fields by patient name and date. Button2 also fills ListBoxycfy from
' _relatedTreatments, and Button4 turns those lines into text boxes and PrescriptionRecord.
' ComboBox_fy marks matching symptoms in ListBoxyxzz with "√", and the ListBoxyxzz click handler
' strips that mark as it moves items to ListBoxzczz.
Imports System.Data.OleDb
Imports System.Drawing.Printing
Imports System.Drawing
Partial Public Class Form1
    Inherits System.Windows.Forms.Form



    Private Sub Button11_Click(sender As Object, e As EventArgs) Handles Button11.Click
        '生成复诊情况
        If ComboBox5.Text <> "" Then
            ' Each checked option appends a separator, today's date, "复诊:" and the option's
            ' caption to TextBox13_bl. _inputNotes keeps only the newly appended part, and
            ' TreatmentEffectCode (1 to 4) is what Button1_bl_Click writes into 疗效. Trim drops the
            ' leading line break when the box was empty, so a blank box starts directly with the
            ' separator line.
            If RadioButton1_bl.Checked = True Then
                mytim = Format(Now, "yyyy年MM月dd日")
                TextBox13_bl.Text = Trim(TextBox13_bl.Text + vbCrLf + "__________________________________________" + vbCrLf + mytim + "复诊:" + RadioButton1_bl.Text)
                TreatmentEffectCode = 1
                _inputNotes = vbCrLf + "__________________________________________" + vbCrLf + mytim + "复诊:" + RadioButton1_bl.Text
                Button1_bl.Enabled = True
                Button2.Enabled = True
                Button4.Enabled = True
            End If
            If RadioButton2_bl.Checked = True Then
                mytim = Format(Now, "yyyy年MM月dd日")
                Button2.Enabled = True
                TextBox13_bl.Text = Trim(TextBox13_bl.Text + vbCrLf + "__________________________________________" + vbCrLf + mytim + "复诊:" + RadioButton2_bl.Text)
                _inputNotes = vbCrLf + "__________________________________________" + vbCrLf + mytim + "复诊:" + RadioButton2_bl.Text
                TreatmentEffectCode = 2
                Button1_bl.Enabled = True
                Button4.Enabled = True
            End If
            If RadioButton3_bl.Checked = True Then
                mytim = Format(Now, "yyyy年MM月dd日")
                _inputNotes = vbCrLf + "__________________________________________" + vbCrLf + mytim + "复诊:" + RadioButton3_bl.Text
                TextBox13_bl.Text = Trim(TextBox13_bl.Text + vbCrLf + "__________________________________________" + vbCrLf + mytim + "复诊:" + RadioButton3_bl.Text)
                TreatmentEffectCode = 3
                Button2.Enabled = True
                Button1_bl.Enabled = True
                Button4.Enabled = True
            End If
            If RadioButton_bnfy.Checked = True Then
                mytim = Format(Now, "yyyy年MM月dd日")
                _inputNotes = vbCrLf + "__________________________________________" + vbCrLf + mytim + "复诊:" + RadioButton_bnfy.Text
                ' In this branch the box text gets an extra "：" after the caption, while
                ' _inputNotes ends with the caption alone.
                TextBox13_bl.Text = Trim(TextBox13_bl.Text + vbCrLf + "__________________________________________" + vbCrLf + mytim + "复诊:" + RadioButton_bnfy.Text + "：")
                TreatmentEffectCode = 4
                Button2.Enabled = True
                Button1_bl.Enabled = True
                Button4.Enabled = True
            End If
        Else
            ' An empty ComboBox5 leaves the notes, TreatmentEffectCode and the button states
            ' unchanged.
            MsgBox("就诊时间没选")
        End If
    End Sub

    Private Sub Button1_bl_Click(sender As Object, e As EventArgs) Handles Button1_bl.Click

        ' Only a Yes answer touches the database; the saved row is the one matching both the
        ' patient name and the date in ComboBox5.
        Dim KL As MsgBoxResult = MsgBox("保存 " + ComboBox_zhxm.Text + "?", MsgBoxStyle.YesNo)
        If KL = vbYes Then
            Dim Oledcn As New OleDb.OleDbConnection(strCon)
            Oledcn.Open()
            Dim Oledcm As New OleDb.OleDbCommand
            Oledcm.Connection = Oledcn
            ' OleDb binds "?" markers by position, not by the "@" names, so the three AddWithValue
            ' calls must stay in the order 治疗情况反馈, 患者姓名, id. TreatmentEffectCode is an integer
            ' placed directly into the SQL text.
            Dim strsqlab As String = "update zhuanzhebl set 治疗情况反馈=?,疗效= " & TreatmentEffectCode & " where 患者姓名=? and id=? "
            Oledcm.CommandText = strsqlab
            Oledcm.Parameters.AddWithValue("@fk", Trim(TextBox13_bl.Text))
            Oledcm.Parameters.AddWithValue("@xm", Trim(ComboBox_zhxm.Text))
            ' CDate throws if ComboBox5 does not hold a parseable date, and the handler stops
            ' before anything is written.
            Oledcm.Parameters.AddWithValue("@id", CDate(Trim(ComboBox5.Text)))
            Oledcm.ExecuteNonQuery()
            Oledcm.Dispose()
            Oledcn.Close()
            Oledcn.Dispose()
            MsgBox("资料已保存", MsgBoxStyle.Information, "系统消息")

            Button4.Enabled = True
        End If
    End Sub

    Private Sub ListBoxyxzz_Click(sender As Object, e As EventArgs) Handles ListBoxyxzz.Click
        ' bansuizz2_zhongyao runs before the selected symptoms move, and PopulateHerbComboBoxes
        ' and ShowPathogenesisList run after, so the last two see the updated ListBoxzczz.
        Dim b As New HerbProbabilityUpdater
        b.bansuizz2_zhongyao()
        If ListBoxyxzz.Text <> "" Then
            ' The loop walks backwards so that RemoveAt(x) shifts only items already visited.
            ' Selected items therefore arrive in ListBoxzczz in reverse index order.
            For x As Int16 = ListBoxyxzz.Items.Count - 1 To 0 Step -1
                If ListBoxyxzz.GetSelected(x) = True Then
                    Dim a As String
                    ' The "√" marks come from ComboBox_fy_SelectedIndexChanged. Taking the part
                    ' before the first mark restores the bare name even after repeated marking,
                    ' for example "X√√" becomes "X".
                    If InStr(ListBoxyxzz.Items(x), "√") > 0 Then
                        Dim lp As String = ListBoxyxzz.Items(x)
                        Dim LISTx() As String = lp.Split("√"c)
                        a = LISTx(0)
                    Else
                        a = ListBoxyxzz.Items(x)
                    End If
                    Me.ListBoxzczz.Items.Add(a)
                    Me.ListBoxyxzz.Items.RemoveAt(x)
                End If
            Next
        End If
        b.PopulateHerbComboBoxes()

        b.ShowPathogenesisList()
    End Sub

    Private Sub ComboBox_jg_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox_jg.SelectedIndexChanged

    End Sub

    ''' <summary>
    ''' Each pair of handlers below copies text in both directions, so editing either control of a
    ''' pair keeps the two in step.
    ''' </summary>
    Private Sub ComboBox_jg_TextChanged(sender As Object, e As EventArgs) Handles ComboBox_jg.TextChanged
        ComboBox_jg1.Text = ComboBox_jg.Text
    End Sub

    Private Sub ComboBox_jg1_TextChanged(sender As Object, e As EventArgs) Handles ComboBox_jg1.TextChanged
        ComboBox_jg.Text = ComboBox_jg1.Text
    End Sub

    Private Sub ComboBox_mz_TextChanged(sender As Object, e As EventArgs) Handles ComboBox_mz.TextChanged
        ComboBox_mz1.Text = ComboBox_mz.Text
    End Sub

    Private Sub ComboBox_mz1_TextChanged(sender As Object, e As EventArgs) Handles ComboBox_mz1.TextChanged
        ComboBox_mz.Text = ComboBox_mz1.Text
    End Sub

    Private Sub ComboBox_Hｙ_TextChanged(sender As Object, e As EventArgs) Handles ComboBox_Hｙ.TextChanged
        ComboBox_Hｙ1.Text = ComboBox_Hｙ.Text
    End Sub

    Private Sub ComboBox_Hｙ1_TextChanged(sender As Object, e As EventArgs) Handles ComboBox_Hｙ1.TextChanged
        ComboBox_Hｙ.Text = ComboBox_Hｙ1.Text
    End Sub

    Private Sub ComboBox_ZYE_TextChanged(sender As Object, e As EventArgs) Handles ComboBox_ZYE.TextChanged
        ComboBox_ZYE1.Text = ComboBox_ZYE.Text
    End Sub

    Private Sub ComboBox_ZYE1_TextChanged(sender As Object, e As EventArgs) Handles ComboBox_ZYE1.TextChanged
        ComboBox_ZYE.Text = ComboBox_ZYE1.Text
    End Sub

    ''' <summary>
    ''' This pair copies on MouseMove rather than TextChanged, so the copy happens only when the
    ''' pointer moves over the box.
    ''' </summary>
    Private Sub ComboBox_zuzi_MouseMove(sender As Object, e As MouseEventArgs) Handles ComboBox_zuzi.MouseMove

        ComboBox_zuzi1.Text = ComboBox_zuzi.Text
    End Sub

    Private Sub ComboBox_zuzi1_MouseMove(sender As Object, e As MouseEventArgs) Handles ComboBox_zuzi1.MouseMove

        ComboBox_zuzi.Text = ComboBox_zuzi1.Text
    End Sub

    Private Sub ComboBo_lxfs_TextChanged(sender As Object, e As EventArgs) Handles ComboBo_lxfs.TextChanged
        ComboBo_lxfs1.Text = ComboBo_lxfs.Text
    End Sub

    Private Sub ComboBo_lxfs1_TextChanged(sender As Object, e As EventArgs) Handles ComboBo_lxfs1.TextChanged
        ComboBo_lxfs.Text = ComboBo_lxfs1.Text
    End Sub

    Private Sub TextBox_sfzh_TextChanged(sender As Object, e As EventArgs) Handles TextBox_sfzh.TextChanged
        TextBox_sfzh1.Text = TextBox_sfzh.Text
    End Sub

    Private Sub TextBox_sfzh1_TextChanged(sender As Object, e As EventArgs) Handles TextBox_sfzh1.TextChanged
        TextBox_sfzh.Text = TextBox_sfzh1.Text
    End Sub


    Private Sub ComboBox17_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox17.SelectedIndexChanged
        Dim Oledcn1 As New OleDb.OleDbConnection(strCon)
        Dim Oledcm1 As New OleDb.OleDbCommand
        Oledcn1.Open()
        ' The record is selected by patient name plus the date picked in ComboBox17; if several
        ' rows match, the last one read fills the boxes.
        Oledcm1.CommandText = " select  * from  zhuanzhebl where 患者姓名=? and  id=? "
        Oledcm1.Parameters.AddWithValue("@xm", ComboBox_zhxm.Text)
        Oledcm1.Parameters.AddWithValue("@id", CDate(Trim(ComboBox17.Text)))
        Oledcm1.Connection = Oledcn1
        Dim DtReader As OleDb.OleDbDataReader
        DtReader = Oledcm1.ExecuteReader
        While DtReader.Read
            TextBox_zs.Text = Trim(DtReader("主诉"))
            TextBox_xbs.Text = Trim(DtReader("现病史"))
            TextBox_zysz.Text = DtReader("中医四诊")

            TextBox_blxyzd.Text = Trim(DtReader("疾病诊断"))
            TextBox_zybz.Text = Trim(DtReader("中医辨治"))
            DiagnosisBox.Text = Trim(DtReader("bzmc"))
        End While
        DtReader.Close()
        Oledcn1.Close()
        Oledcn1.Dispose()
        Oledcm1.Dispose()
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click

        ListBox10.Items.Clear()
        ListBoxycfy.Items.Clear()
        HasEmergencyHerbs = "yes"
        Dim Oledcn As New OleDb.OleDbConnection(strCon)
        Dim Oledcm As New OleDb.OleDbCommand
        Oledcn.Open()
        ' This reload is the same as in ComboBox17's handler but keyed on the visit date in
        ' ComboBox5.
        Oledcm.CommandText = " select  * from  zhuanzhebl where 患者姓名=? and  id=? "
        Oledcm.Parameters.AddWithValue("@xm", ComboBox_zhxm.Text)
        Oledcm.Parameters.AddWithValue("@id", CDate(Trim(ComboBox5.Text)))
        Oledcm.Connection = Oledcn
        Dim DtReader As OleDb.OleDbDataReader
        DtReader = Oledcm.ExecuteReader
        While DtReader.Read
            TextBox_zs.Text = Trim(DtReader("主诉"))
            TextBox_xbs.Text = Trim(DtReader("现病史"))
            TextBox_zysz.Text = DtReader("中医四诊")

            TextBox_blxyzd.Text = Trim(DtReader("疾病诊断"))
            TextBox_zybz.Text = Trim(DtReader("中医辨治"))
            DiagnosisBox.Text = Trim(DtReader("bzmc"))

        End While
        DtReader.Close()
        Oledcn.Close()
        Oledcn.Dispose()
        Oledcm.Dispose()
        ' The length difference counts the "|" separators, so i runs over every segment. For
        ' example, "a|b|c" has two separators and i goes 0 to 2.
        For i As Integer = 0 To Len(_relatedTreatments) - Len(Replace(_relatedTreatments, "|", ""))
            Dim LISTx() As String = Split(_relatedTreatments, "|")
            For x As Int16 = ComboBoxywxc.Items.Count - 1 To 0 Step -1
                ' A segment is added once for every ComboBoxywxc item it contains, so a segment
                ' naming two items appears twice in ListBoxycfy.
                If InStr(LISTx(i), ComboBoxywxc.Items(x)) > 0 Then
                    ListBox10.Items.Add(ComboBoxywxc.Items(x))
                    ListBoxycfy.Items.Add(LISTx(i))
                End If
            Next
        Next
        ' Tab 3 (证型方药加减) is the one that shows ListBox10 and ListBoxycfy.
        TabControl1.SelectedIndex = 3
    End Sub

    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        '中药所有处方列出
        打印ToolStripMenuItem.Enabled = True
        FlowLayoutPanel8.Controls.Clear()
        If ListBoxycfy.Items.Count > 0 Then
            ' These two assignments remain only when no row matches. A matching row read below
            ' overwrites them with the stored 主诉 and 现病史.
            TextBox_zs.Text = ComboBox_blzyzz.Text
            TextBox_xbs.Text = TextBox14.Text
            Dim Oledcn1 As New OleDb.OleDbConnection(strCon)
            Dim Oledcm1 As New OleDb.OleDbCommand
            Oledcn1.Open()
            Oledcm1.CommandText = " select  * from  zhuanzhebl where 患者姓名=? and  id=? "
            Oledcm1.Parameters.AddWithValue("@xm", ComboBox_zhxm.Text)
            Oledcm1.Parameters.AddWithValue("@id", CDate(Trim(ComboBox5.Text)))
            Oledcm1.Connection = Oledcn1
            Dim DtReader As OleDb.OleDbDataReader
            DtReader = Oledcm1.ExecuteReader
            While DtReader.Read
                TextBox_zs.Text = Trim(DtReader("主诉"))
                TextBox_xbs.Text = Trim(DtReader("现病史"))
                TextBox_zysz.Text = DtReader("中医四诊")
                TextBox_blxyzd.Text = Trim(DtReader("疾病诊断"))
                TextBox_zybz.Text = Trim(DtReader("中医辨治"))
                DiagnosisBox.Text = Trim(DtReader("bzmc"))

            End While
            DtReader.Close()
            Oledcn1.Close()
            Oledcn1.Dispose()
            Oledcm1.Dispose()
            ' Each call resets the record, so two items "A" and "B" leave it as "A|B|".
            PrescriptionRecord = ""
            For x As Integer = 0 To ListBoxycfy.Items.Count - 1
                ' Each prescription line becomes a TextBox that copies border, margin and
                ' alignment from TextBox_cfzysx, is fixed at 120 wide and is tagged with index, so
                ' FlowLayoutPanel8 lays the lines out in rows.
                Dim txt As New System.Windows.Forms.TextBox
                index = 0
                If index Mod 4 = 3 Then
                    txt.Parent = Me.FlowLayoutPanel8

                    txt.BackColor = Me.FlowLayoutPanel8.BackColor
                    txt.BorderStyle = Me.TextBox_cfzysx.BorderStyle
                    txt.Margin = Me.TextBox_cfzysx.Margin
                    txt.TextAlign = Me.TextBox_cfzysx.TextAlign
                    txt.Text = Me.ListBoxycfy.Items(x)
                    txt.Width = 120
                    txt.ForeColor = Color.Black
                    txt.Tag = index
                    index = index + 1
                    Me.FlowLayoutPanel8.Controls.Add(txt)
                    ' PrescriptionRecord is rebuilt from the lines, each followed by "|".
                    PrescriptionRecord = PrescriptionRecord & ListBoxycfy.Items(x) & "|"
                Else
                    txt.Parent = Me.FlowLayoutPanel8

                    txt.BackColor = Me.FlowLayoutPanel8.BackColor
                    txt.BorderStyle = Me.TextBox_cfzysx.BorderStyle
                    txt.Margin = Me.TextBox_cfzysx.Margin
                    txt.TextAlign = Me.TextBox_cfzysx.TextAlign
                    txt.Text = Me.ListBoxycfy.Items(x)
                    txt.Width = 120
                    txt.ForeColor = Color.Black
                    txt.Tag = index
                    index = index + 1
                    Me.FlowLayoutPanel8.Controls.Add(txt)
                    PrescriptionRecord = PrescriptionRecord & ListBoxycfy.Items(x) & "|"
                End If

            Next
            ' Tab 4 (病历/处方) holds FlowLayoutPanel8.
            TabControl1.SelectedIndex = 4
        End If
    End Sub

    Private Sub CheckBox_yx_Click(sender As Object, e As EventArgs) Handles CheckBox_yx.Click
        If CheckBox_yx.Checked = True Then
            ListBox1.Items.Clear()
            Dim Oledcn2 As New OleDb.OleDbConnection(strCon)
            Dim Oledcm2 As New OleDb.OleDbCommand
            Oledcn2.Open()
            ' Rows whose 疗效 is 0 or 3 are excluded, and the newest id2 comes first.
            Oledcm2.CommandText = " select id2, 患者姓名,id,主诉 from zhuanzhebl   where 疗效<> 0 and  疗效<> 3  order by id2 desc"
            Oledcm2.Connection = Oledcn2
            Dim DtReader2 As OleDb.OleDbDataReader
            DtReader2 = Oledcm2.ExecuteReader
            While DtReader2.Read
                ComboBox_yxzz.Items.Add(Trim(DtReader2("主诉")))
                ' Entries have the form "id2 name", then seven spaces, then the date;
                ' 删除病人ToolStripMenuItem_Click parses exactly this layout.
                ListBox1.Items.Add(Trim(DtReader2("id2") & " " & DtReader2("患者姓名")) + "       " + Format(DtReader2("id"), "yyyy-MM-dd HH:mm"))
            End While
            DtReader2.Close()
            Oledcn2.Close()
            Oledcn2.Dispose()
            Oledcm2.Dispose()
            Label70.Text = ListBox1.Items.Count & "位"
        Else
            _diagnosisHelper.LoadPatientList()
        End If
    End Sub

    Private Sub 删除病人ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 删除病人ToolStripMenuItem.Click
        If ListBox1.Text <> "" Then
            Dim msgg() As String
            Dim msgg2 As String
            Dim msgg3 As String
            Dim msgg4 As String
            msgg4 = ListBox1.Text
            ' The entry is split on the seven-space gap to get "id2 name". That part is then split
            ' on single spaces: the first word becomes id2, and the remaining words are rejoined
            ' as the name. For example, "12 A B       …" yields id2 12 and name "A B".
            msgg = Split(msgg4, "       ")
            msgg2 = String.Join("       ", msgg, 1, msgg.Length - 1)
            msgg3 = String.Join("       ", msgg, 0, 1)
            Dim bbb() As String
            Dim bbb2 As String
            Dim bbb3 As String
            Dim bbb4 As String
            bbb4 = msgg3
            bbb = Split(bbb4, " ")
            bbb2 = String.Join(" ", bbb, 1, bbb.Length - 1)
            bbb3 = String.Join("       ", bbb, 0, 1)
            Dim KL As MsgBoxResult = MsgBox("需要删除 " & bbb2 & "?", MsgBoxStyle.YesNo)
            If KL = vbYes Then
                Dim Oledcn_edit As New OleDb.OleDbConnection(strCon)
                Dim Oledcm_edit As New OleDb.OleDbCommand
                Dim Oledcm As New OleDb.OleDbCommand
                Oledcm.Connection = Oledcn_edit
                Oledcn_edit.Open()
                Dim strsqlab As String = "delete from zhuanzhebl where 患者姓名=? and id2 =?"
                Oledcm.CommandText = strsqlab
                Oledcm.Parameters.AddWithValue("@xm", bbb2)
                ' CLng throws if the first word is not numeric, so only entries in the CheckBox_yx
                ' list format can be deleted.
                Oledcm.Parameters.AddWithValue("@id2", CLng(bbb3))
                Oledcm.ExecuteNonQuery()
                Oledcm.Dispose()
                Oledcn_edit.Close()
                Oledcn_edit.Dispose()
                Oledcm_edit.Dispose()
                MsgBox("已删除" + bbb2)
                Dim b As New HerbProbabilityUpdater
                ' The patient list is reloaded so the deleted row disappears.
                b.LoadPatientList()
            End If
        End If
    End Sub

    Private Sub ComboBox_fy_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox_fy.SelectedIndexChanged


        If ComboBox_fy.Text <> "" Then
            Dim COM1() As String
            Dim COM As String
            COM = ComboBox_fy.Text
            ' Only the text before the first "_" is used as the herb name, for example "X_Y" gives
            ' "X".
            COM1 = COM.Split("_"c)
            COM = COM1(0)
            ComboBoxywxc.Text = COM
            RichTextBoxzysm.Clear()
            Dim Oledcn1 As New OleDb.OleDbConnection(strCon_sjk)
            Dim Oledcm1 As New OleDb.OleDbCommand
            Oledcn1.Open()

            Oledcm1.CommandText = " select id, zy_zhengxing, sm from zhongyao  where zhongyao_zzmc= ?"
            ' The name is encrypted before comparing, so zhongyao_zhongyao_zzmc must hold values
            ' in the same encrypted form that wrapper.EncryptData produces.
            Oledcm1.Parameters.AddWithValue("@zzmc", wrapper.EncryptData(COM))
            Oledcm1.Connection = Oledcn1
            Dim DtReader1 As OleDb.OleDbDataReader
            DtReader1 = Oledcm1.ExecuteReader
            Dim idyao As Integer
            ' When several rows match, the last row read decides the text and colour. idyao comes
            ' only from a row with a non-empty sm and otherwise stays 0.
            If DtReader1.HasRows Then
                While DtReader1.Read
                    If Not IsDBNull(DtReader1("sm")) AndAlso CStr(DtReader1("sm")) <> "" Then
                        RichTextBoxzysm.Text = DtReader1("sm")
                        idyao = DtReader1("id")
                    Else
                        RichTextBoxzysm.Text = "没有说明"
                    End If
                    If InStr(DtReader1("zy_zhengxing"), "毒") > 0 Then
                        RichTextBoxzysm.ForeColor = Color.Red
                    Else
                        RichTextBoxzysm.ForeColor = Color.Black
                    End If
                End While
                Dim mystring As String
                Dim a3 As Integer
                If InStr(ComboBox_hzzyzz.Text, "(") > 0 Then
                    Dim bb As String = ComboBox_hzzyzz.Text
                    Dim LIST() As String = bb.Split("("c)
                    mystring = LIST(0)
                Else
                    mystring = ComboBox_hzzyzz.Text
                End If
                a3 = CStr(0)
                ' Find selects the match and returns its start, or -1 when the symptom (text
                ' before "(") is absent. The SelectionColor assignment therefore colours the found
                ' text before Select re-marks the same range.
                a3 = CStr(RichTextBoxzysm.Find(mystring))
                If a3 >= 0 Then
                    RichTextBoxzysm.SelectionColor = Color.Blue
                    RichTextBoxzysm.ScrollToCaret()
                    RichTextBoxzysm.Focus()
                    RichTextBoxzysm.Select(a3, mystring.Length)
                    a3 = CStr(a3 + mystring.Length)
                End If
            End If

            ' The first reader is closed before the second command runs on the same connection,
            ' because an OleDb connection serves one open reader at a time.
            DtReader1.Close()
            Oledcm1 = Nothing
            Dim Oledcm2 As New OleDb.OleDbCommand


            ' idyao is an integer, so it is placed directly into the SQL text.
            Oledcm2.CommandText = " select  zzmc from zz   where  id=" & idyao
            Oledcm2.Connection = Oledcn1
            Dim DtReader2 As OleDb.OleDbDataReader
            DtReader2 = Oledcm2.ExecuteReader
            If DtReader2.HasRows Then
                While DtReader2.Read
                    For x As Int16 = ListBoxyxzz.Items.Count - 1 To 0 Step -1
                        ' Every ListBoxyxzz item whose trimmed text occurs in a decrypted zzmc
                        ' gets a "√" appended; the ListBoxyxzz click handler removes these marks.
                        If InStr(wrapper.DecryptData(DtReader2("zzmc")), Trim(ListBoxyxzz.Items(x))) > 0 Then
                            ListBoxyxzz.Items(x) = ListBoxyxzz.Items(x) & "√"
                        End If
                    Next
                End While
            End If
            DtReader2.Close()
            Oledcm2 = Nothing
            Oledcn1.Close()
            Oledcn1.Dispose()
        End If

    End Sub

    Private Sub 确定刷新ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 确定刷新ToolStripMenuItem.Click
        ' The wait cursor covers both the probability reset and the control reset, and is restored
        ' after the repaint.
        Me.Cursor = Cursors.WaitCursor
        Dim b As New HerbProbabilityUpdater
        b.ResetProbabilities()
        b.ResetFormControls(Me)
        Me.Refresh()
        Me.Cursor = Cursors.Default
    End Sub
    Private Sub Label62_Click(sender As Object, e As EventArgs)
        strLIST = ""
        ' Items are joined with two spaces, and every fourth item ends a line. For example, items
        ' 0 to 3 fill the first line and item 4 starts the second.
        For X As Integer = 0 To ListBoxycfy.Items.Count - 1
            If X Mod 4 = 3 Then
                Me.strLIST = Trim(strLIST) & "  " & Trim(ListBoxycfy.Items(X)) & "  " & vbCrLf
            Else
                Me.strLIST = Me.strLIST & Trim(ListBoxycfy.Items(X)) & "  "
            End If
        Next
        Clipboard.SetDataObject(strLIST)
        MsgBox("已复制")
    End Sub
   
    Private Sub NumericUpDown1_Click(sender As Object, e As EventArgs)
        NumericUpDown1.BackColor = Color.Red
    End Sub

    Private Sub TextBox_zyzzsj_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TextBox_zyzzsj.KeyPress
        ' Setting Handled to True swallows the key, so only digits and Backspace reach the box.
        If Char.IsDigit(e.KeyChar) Or e.KeyChar = ChrW(Keys.Back) Then
            e.Handled = False
        Else
            e.Handled = True
        End If
    End Sub

    Private Sub ComboBoxyl_KeyPress(sender As Object, e As KeyPressEventArgs) Handles ComboBoxyl.KeyPress
        '只允许输入数字
        If Char.IsDigit(e.KeyChar) Or e.KeyChar = ChrW(Keys.Back) Then
            e.Handled = False
        Else
            e.Handled = True
        End If
    End Sub

    Private Sub Form1_Resize(sender As Object, e As EventArgs) Handles Me.Resize
        ' Controls are rescaled by the ratio of the current size to the stored x and y, which
        ' Form1_Load stores together with the tags; Mono raises Resize before that.
        If x = 0 Then Exit Sub
        ' A form now 1200 wide with a stored x of 800 gives xs = 1.5, and setControls scales every
        ' control by that factor.
        Dim xs As Single = Me.Width / x
        Dim Ys As Single = Me.Height / y
        setControls(xs, Ys, Me)
    End Sub
End Class
