' A button handler that confirms a prescription and turns the form's entries into the visit's
' record text. It writes the prescribed items to the clipboard four to a line and warns, one modal
' box at a time, about incompatible herb pairs and about herbs flagged for pregnancy. It then
' builds the chief complaint, present illness, examination findings, diagnosis and
' syndrome-and-treatment text from combo and text boxes. It works through form-level state such as
' strLIST, PrescriptionRecord, Gender, maix, maix1 and _diffMark, and it reads HasEmergencyHerbs,
' _relatedTreatments and _inputNotes without setting them. It ends by rebuilding the panel of
' prescription TextBoxes, then either fills the emergency record and shows the first tab or moves
' to the next tab.
Imports System.Data.OleDb
Imports System.Drawing.Printing
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs top to bottom with no early exit: the warning boxes only inform, and the record text is
    ''' built whatever the user clicks in them.
    ''' </summary>
    Private Sub Buttonqrfy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Buttonqrfy.Click
        RecordId = 0
        Dim AB, irct, ykx As String
        Dim i, j As Integer
        Dim fkqk, sesfb, ssl, sesxing, sesex, sstfb, xianbing, irb, ivch, strs1, sstai, ivcx, iqx, iswj, ikyiqx, iykqx, ikqx, iqik, sestwj, zysz, vsw As String
        Dim jbbc As String = ""
        打印ToolStripMenuItem.Enabled = True
        ' Both boxes get the same minute-precision timestamp, so the two times shown for this
        ' visit match.
        ComboBox17.Text = Format(Now, "yyyy/MM/dd HH:mm")
        TextBox30.Text = Format(Now, "yyyy/MM/dd HH:mm")
        strLIST = ""

        ' Every fourth item (i Mod 4 = 3) trims the trailing spaces and ends the line, so the text
        ' holds four items per line. For items A to E this gives "A  B  C  D  " plus CRLF, then "E
        ' ". VB Trim removes spaces only, so earlier line breaks survive.
        For i = 0 To ListBoxycfy.Items.Count - 1
            If i Mod 4 = 3 Then
                strLIST = Trim(strLIST) + "  " + Trim(ListBoxycfy.Items(i)) + "  " + Chr(13) + Chr(10)
            Else
                strLIST = strLIST + Trim(ListBoxycfy.Items(i)) + "  "
            End If
        Next
        ' Puts the four-per-line list on the clipboard as text so it can be pasted elsewhere.
        Clipboard.SetDataObject(strLIST)
        ' Emptied here because the panel loop below appends to it and the dosage step later tests
        ' it for emptiness; without this reset a second click would double the record.
        PrescriptionRecord = ""

        ' Clears the TextBoxes from an earlier click before the loop below adds one per item
        ' again.
        Me.FlowLayoutPanel8.Controls.Clear()
        保存ToolStripMenuItem.Enabled = True
        保存ToolStripMenuItem.ForeColor = Color.Black
        xianbing = ""
        ' The warnings run only when ListBoxycfy has items, and the herb names are looked up in
        ' ListBox10's items.
        If ListBoxycfy.Items.Count > 0 Then
            ' Items.Contains compares whole items for equality, so an item carrying extra text,
            ' such as a dose or padding, does not match these names.
            Dim ycwei As String = "甘草"
            Dim yman As String = "海藻"
            Dim tsqn As String = "大戟"
            Dim tsqns As String = "甘遂"
            Dim tsqns4 As String = "莞花"
            Dim tsqns1 As String = "藜芦"
            Dim tsqns2 As String = "人参"
            Dim tsqns22 As String = "丹参"
            Dim tsqns5 As String = "玄参"
            Dim tsqns8 As String = "沙参"
            Dim tsqns9 As String = "细辛"

            Dim tsqnx As String = "白芍"
            Dim tsqnxx As String = "赤芍"
            Dim tsqns11 As String = "乌头"
            Dim tsqns41 As String = "半夏"
            Dim tsqns6 As String = "瓜萎"
            Dim tsqns61 As String = "川贝母"
            Dim tsqns611 As String = "浙贝母"
            Dim tsqns3 As String = "白蔹"
            Dim tsqns32 As String = "白芨"
            Dim tsqns16 As String = "五灵脂"
            Dim tsqns17 As String = "丁香"
            Dim tsqns18 As String = "郁金"
            Dim tsqns21 As String = "远志"

            Dim tsqns10 As String = "川乌"
            Dim tsqns101 As String = "草乌"
            Dim tsqns31 As String = "天花粉"

            ' VB And evaluates both sides, and each pair is tested on its own, so several boxes
            ' can appear one after another. Style 48 is the exclamation icon with a single OK
            ' button.
            If ListBox10.Items.Contains(ycwei) And ListBox10.Items.Contains(yman) Then MsgBox("中药十八反之:甘草反海藻", 48, "系统警告")
            If ListBox10.Items.Contains(ycwei) And ListBox10.Items.Contains(tsqn) Then MsgBox("中药十八反之:  甘草反大戟", 48, "系统警告")
            If ListBox10.Items.Contains(ycwei) And ListBox10.Items.Contains(tsqns) Then MsgBox("中药十八反之:  甘草反甘遂", 48, "系统警告")
            If ListBox10.Items.Contains(ycwei) And ListBox10.Items.Contains(tsqns4) Then MsgBox("中药十八反之:  甘草反莞花", 48, "系统警告")
            If ListBox10.Items.Contains(tsqns1) And ListBox10.Items.Contains(tsqns2) Then MsgBox("中药十八反之: 藜芦反人参", 48, "系统警告")

            If ListBox10.Items.Contains(tsqns1) And ListBox10.Items.Contains(tsqns22) Then MsgBox("中药十八反之: 藜芦反丹参", 48, "系统警告")
            If ListBox10.Items.Contains(tsqns1) And ListBox10.Items.Contains(tsqns5) Then MsgBox("中药十八反之: 藜芦反玄参", 48, "系统警告")
            If ListBox10.Items.Contains(tsqns1) And ListBox10.Items.Contains(tsqns8) Then MsgBox("中药十八反之: 藜芦反沙参", 48, "系统警告")
            If ListBox10.Items.Contains(tsqns1) And ListBox10.Items.Contains(tsqns9) Then MsgBox("中药十八反之: 藜芦反细辛", 48, "系统警告")
            If ListBox10.Items.Contains(tsqns1) And ListBox10.Items.Contains(tsqnxx) Then MsgBox("中药十八反之: 藜芦反赤芍", 48, "系统警告")
            If ListBox10.Items.Contains(tsqns1) And ListBox10.Items.Contains(tsqnx) Then MsgBox("中药十八反之: 藜芦反白芍", 48, "系统警告")

            If ListBox10.Items.Contains(tsqns11) And ListBox10.Items.Contains(tsqns41) Then MsgBox("中药十八反之: 乌头反半夏", 48, "系统警告")
            If ListBox10.Items.Contains(tsqns11) And ListBox10.Items.Contains(tsqns6) Then MsgBox("中药十八反之: 乌头反瓜萎", 48, "系统警告")
            If ListBox10.Items.Contains(tsqns11) And ListBox10.Items.Contains(tsqns3) Then MsgBox("中药十八反之: 乌头反白蔹", 48, "系统警告")
            If ListBox10.Items.Contains(tsqns11) And ListBox10.Items.Contains(tsqns61) Then MsgBox("中药十八反之: 乌头反 川贝母", 48, "系统警告")
            If ListBox10.Items.Contains(tsqns11) And ListBox10.Items.Contains(tsqns32) Then MsgBox("中药十八反之: 乌头反 白芨", 48, "系统警告")
            If ListBox10.Items.Contains(tsqns11) And ListBox10.Items.Contains(tsqns31) Then MsgBox("中药十八反之: 乌头反 天花粉", 48, "系统警告")

            ' These two pairs carry the 十九畏 label instead of 十八反 but are tested the same way.
            If ListBox10.Items.Contains(tsqns2) And ListBox10.Items.Contains(tsqns16) Then MsgBox("中药十九畏之: 人参畏五灵脂", 48, "系统警告")
            If ListBox10.Items.Contains(tsqns17) And ListBox10.Items.Contains(tsqns18) Then MsgBox("中药十九畏之: 丁香畏郁金", 48, "系统警告")

            If ListBox10.Items.Contains(tsqns10) And ListBox10.Items.Contains(tsqns41) Then MsgBox("中药十八反之: 川乌反半夏", 48, "系统警告")
            If ListBox10.Items.Contains(tsqns10) And ListBox10.Items.Contains(tsqns6) Then MsgBox("中药十八反之: 川乌反瓜萎", 48, "系统警告")
            If ListBox10.Items.Contains(tsqns10) And ListBox10.Items.Contains(tsqns3) Then MsgBox("中药十八反之: 川乌反白蔹", 48, "系统警告")
            If ListBox10.Items.Contains(tsqns10) And ListBox10.Items.Contains(tsqns61) Then MsgBox("中药十八反之: 川乌反 川贝母", 48, "系统警告")
            If ListBox10.Items.Contains(tsqns10) And ListBox10.Items.Contains(tsqns611) Then MsgBox("中药十八反之: 川乌反 浙贝母", 48, "系统警告")
            If ListBox10.Items.Contains(tsqns10) And ListBox10.Items.Contains(tsqns32) Then MsgBox("中药十八反之: 川乌反 白芨", 48, "系统警告")
            If ListBox10.Items.Contains(tsqns10) And ListBox10.Items.Contains(tsqns31) Then MsgBox("中药十八反之: 川乌反 天花粉", 48, "系统警告")

            If ListBox10.Items.Contains(tsqns101) And ListBox10.Items.Contains(tsqns41) Then MsgBox("中药十八反之: 草乌反半夏", 48, "系统警告")
            If ListBox10.Items.Contains(tsqns101) And ListBox10.Items.Contains(tsqns6) Then MsgBox("中药十八反之: 草乌反瓜萎", 48, "系统警告")
            If ListBox10.Items.Contains(tsqns101) And ListBox10.Items.Contains(tsqns3) Then MsgBox("中药十八反之: 草乌反白蔹", 48, "系统警告")
            If ListBox10.Items.Contains(tsqns101) And ListBox10.Items.Contains(tsqns61) Then MsgBox("中药十八反之: 草乌反 川贝母", 48, "系统警告")
            If ListBox10.Items.Contains(tsqns101) And ListBox10.Items.Contains(tsqns611) Then MsgBox("中药十八反之: 草乌反 浙贝母", 48, "系统警告")
            If ListBox10.Items.Contains(tsqns101) And ListBox10.Items.Contains(tsqns32) Then MsgBox("中药十八反之: 草乌反 白芨", 48, "系统警告")
            If ListBox10.Items.Contains(tsqns101) And ListBox10.Items.Contains(tsqns31) Then MsgBox("中药十八反之: 草乌反 天花粉", 48, "系统警告")

            ' InStr returns 0 when "妊娠" is absent. The word may appear in any of the three joined
            ' texts, so "妊娠8周" in the accompanying symptoms alone is enough to raise the warning.
            If (ListBox10.Items.Contains("天花粉")) And InStr(ComboBox_hzzyzz.Text + ComboBox_zztd.Text + TextBox_bszz.Text, "妊娠") > 0 Then
                MsgBox("妊娠忌用天花粉", 48, "系统警告")
            End If
            If (ListBox10.Items.Contains("大黄")) And InStr(ComboBox_hzzyzz.Text + ComboBox_zztd.Text + TextBox_bszz.Text, "妊娠") > 0 Then
                MsgBox("妊娠慎用大黄", 48, "系统警告")
            End If
            If (ListBox10.Items.Contains("番泻叶")) And InStr(ComboBox_hzzyzz.Text + ComboBox_zztd.Text + TextBox_bszz.Text, "妊娠") > 0 Then
                MsgBox("妊娠慎用番泻叶", 48, "系统警告")
            End If
            If (ListBox10.Items.Contains("山楂")) And InStr(ComboBox_hzzyzz.Text + ComboBox_zztd.Text + TextBox_bszz.Text, "妊娠") > 0 Then
                MsgBox("妊娠慎用山楂", 48, "系统警告")
            End If
            If (ListBox10.Items.Contains("枳实")) And InStr(ComboBox_hzzyzz.Text + ComboBox_zztd.Text + TextBox_bszz.Text, "妊娠") > 0 Then
                MsgBox("妊娠慎用枳实", 48, "系统警告")
            End If
            If (ListBox10.Items.Contains("刘寄奴")) And InStr(ComboBox_hzzyzz.Text + ComboBox_zztd.Text + TextBox_bszz.Text, "妊娠") > 0 Then
                MsgBox("妊娠慎用刘寄奴", 48, "系统警告")
            End If
            If (ListBox10.Items.Contains("蒲黄")) And InStr(ComboBox_hzzyzz.Text + ComboBox_zztd.Text + TextBox_bszz.Text, "妊娠") > 0 Then
                MsgBox("妊娠慎用蒲黄", 48, "系统警告")
            End If
            If (ListBox10.Items.Contains("茜草")) And InStr(ComboBox_hzzyzz.Text + ComboBox_zztd.Text + TextBox_bszz.Text, "妊娠") > 0 Then
                MsgBox("妊娠慎用茜草", 48, "系统警告")
            End If
            If (ListBox10.Items.Contains("槐角")) And InStr(ComboBox_hzzyzz.Text + ComboBox_zztd.Text + TextBox_bszz.Text, "妊娠") > 0 Then
                MsgBox("妊娠慎用槐角", 48, "系统警告")
            End If
            If (ListBox10.Items.Contains("益母草")) And InStr(ComboBox_hzzyzz.Text + ComboBox_zztd.Text + TextBox_bszz.Text, "妊娠") > 0 Then
                MsgBox("妊娠慎用益母草", 48, "系统警告")
            End If
            If (ListBox10.Items.Contains("郁金")) And InStr(ComboBox_hzzyzz.Text + ComboBox_zztd.Text + TextBox_bszz.Text, "妊娠") > 0 Then
                MsgBox("妊娠慎用郁金", 48, "系统警告")
            End If
            If (ListBox10.Items.Contains("姜黄")) And InStr(ComboBox_hzzyzz.Text + ComboBox_zztd.Text + TextBox_bszz.Text, "妊娠") > 0 Then
                MsgBox("妊娠慎用姜黄", 48, "系统警告")
            End If
            If (ListBox10.Items.Contains("莪术")) And InStr(ComboBox_hzzyzz.Text + ComboBox_zztd.Text + TextBox_bszz.Text, "妊娠") > 0 Then
                MsgBox("妊娠慎用莪术", 48, "系统警告")
            End If
            If (ListBox10.Items.Contains("三棱")) And InStr(ComboBox_hzzyzz.Text + ComboBox_zztd.Text + TextBox_bszz.Text, "妊娠") > 0 Then
                MsgBox("妊娠慎用三棱", 48, "系统警告")
            End If
            If (ListBox10.Items.Contains("附子")) And InStr(ComboBox_hzzyzz.Text + ComboBox_zztd.Text + TextBox_bszz.Text, "妊娠") > 0 Then
                MsgBox("妊娠慎用附子", 48, "系统警告")
            End If
            If (ListBox10.Items.Contains("肉桂")) And InStr(ComboBox_hzzyzz.Text + ComboBox_zztd.Text + TextBox_bszz.Text, "妊娠") > 0 Then
                MsgBox("妊娠慎用肉桂", 48, "系统警告")
            End If
            If (ListBox10.Items.Contains("干姜")) And InStr(ComboBox_hzzyzz.Text + ComboBox_zztd.Text + TextBox_bszz.Text, "妊娠") > 0 Then
                MsgBox("妊娠慎用干姜", 48, "系统警告")
            End If
            If (ListBox10.Items.Contains("白茅根")) And InStr(ComboBox_hzzyzz.Text + ComboBox_zztd.Text + TextBox_bszz.Text, "妊娠") > 0 Then
                MsgBox("妊娠慎用白茅根", 48, "系统警告")
            End If
            If (ListBox10.Items.Contains("薏苡仁")) And InStr(ComboBox_hzzyzz.Text + ComboBox_zztd.Text + TextBox_bszz.Text, "妊娠") > 0 Then
                MsgBox("妊娠慎用薏苡仁", 48, "系统警告")
            End If
            If (ListBox10.Items.Contains("冬葵子")) And InStr(ComboBox_hzzyzz.Text + ComboBox_zztd.Text + TextBox_bszz.Text, "妊娠") > 0 Then
                MsgBox("妊娠慎用冬葵子", 48, "系统警告")
            End If
            If (ListBox10.Items.Contains("通草")) And InStr(ComboBox_hzzyzz.Text + ComboBox_zztd.Text + TextBox_bszz.Text, "妊娠") > 0 Then
                MsgBox("妊娠慎用通草", 48, "系统警告")
            End If
            If (ListBox10.Items.Contains("瓜蒌皮")) And InStr(ComboBox_hzzyzz.Text + ComboBox_zztd.Text + TextBox_bszz.Text, "妊娠") > 0 Then
                MsgBox("妊娠慎用瓜蒌皮", 48, "系统警告")
            End If
            If (ListBox10.Items.Contains("瓜蒌仁")) And InStr(ComboBox_hzzyzz.Text + ComboBox_zztd.Text + TextBox_bszz.Text, "妊娠") > 0 Then
                MsgBox("妊娠慎用瓜蒌仁", 48, "系统警告")
            End If

            If (ListBox10.Items.Contains("葶苈子")) And InStr(ComboBox_hzzyzz.Text + ComboBox_zztd.Text + TextBox_bszz.Text, "妊娠") > 0 Then
                MsgBox("妊娠慎用葶苈子", 48, "系统警告")
            End If
        End If
        Dim ss As String = ""
        Dim iyxl As Integer
        Dim sby As String
        Dim sO() As String
        ' Walks ListBoxyxzz from the last item to the first, keeps the text before the first "√"
        ' and adds a comma. Items "头痛√" and "发热√" give "发热,头痛," and ss becomes ",发热,头痛。".
        If ListBoxyxzz.Items.Count > 0 Then
            For iyxl = CShort(ListBoxyxzz.Items.Count - 1) To 0 Step -1
                sby = ListBoxyxzz.Items(iyxl)
                ' An item without "√" splits into one piece, so sO(0) is then the whole item.
                sO = sby.Split("√")
                xianbing = xianbing + sO(0) + ","
            Next
            ' xianbing is never empty here because each item adds a comma, so Substring can safely
            ' drop that final comma.
            ss = "," + Trim(xianbing).Substring(0, Trim(xianbing).Length - 1) + "。"
        Else
            ' With no symptoms listed, ss is only the full stop that closes the chief complaint.
            ss = "。"
        End If
        Dim bszz As String
        ' Chief complaint: the main symptom, the detail in brackets when present, then the
        ' duration and unit, an optional ";伴随" clause and ss.
        If ComboBox_hzzyzz.Text <> "" Then
            If Trim(TextBox_bszz.Text) = "" Then
                If ComboBox_zztd.Text <> "" Then
                    TextBox_zs.Text = ComboBox_hzzyzz.Text + "(" + ComboBox_zztd.Text + ")" + TextBox_zyzzsj.Text + ComboBox15.Text + ss
                Else
                    TextBox_zs.Text = ComboBox_hzzyzz.Text + TextBox_zyzzsj.Text + ComboBox15.Text + ss
                End If
            Else
                ' Removes the last character, which is taken to be a separator. The trimmed text
                ' holds at least one character here.
                bszz = Trim(TextBox_bszz.Text).Substring(0, Trim(TextBox_bszz.Text).Length - 1)
                If ComboBox_zztd.Text <> "" Then
                    TextBox_zs.Text = ComboBox_hzzyzz.Text + "(" + ComboBox_zztd.Text + ")" + TextBox_zyzzsj.Text + ComboBox15.Text + ";伴随" + bszz + ss
                Else
                    TextBox_zs.Text = ComboBox_hzzyzz.Text + TextBox_zyzzsj.Text + ComboBox15.Text + ";伴随" + bszz + ss
                End If
            End If
        ElseIf ListBoxyxzz.Items.Count > 0 Then
            TextBox_zs.Text = Trim(xianbing).Substring(0, Trim(xianbing).Length - 1) + "。"
        End If

        ' With cause and symptom both set, e.g. duration "3", unit "天", cause "受凉", symptom "咳嗽",
        ' this gives "于3天前" followed by Label23's text, then "受凉后出现咳嗽,".
        If ComboBox_FBYY.Text <> "" And ComboBox_FBZZ.Text <> "" Then
            PresentIllnessHistory = "于" + TextBox_zyzzsj.Text + ComboBox15.Text + "前" + Label23.Text + ComboBox_FBYY.Text + "后出现" + ComboBox_FBZZ.Text + ","
        Else
            ' Without a stated cause, the main symptom and its duration give the "无明显诱因" form. If
            ' either is missing, this part is empty.
            If ComboBox_hzzyzz.Text <> "" And TextBox_zyzzsj.Text <> "" Then
                PresentIllnessHistory = "于" + TextBox_zyzzsj.Text + ComboBox15.Text + "前无明显诱因" + ComboBox_hzzyzz.Text + ""
            Else
                PresentIllnessHistory = ""
            End If
        End If

        ' The prior diagnosis and the prior treatment each need both of their boxes filled;
        ' otherwise they add nothing.
        If ComboBox_ZLDD.Text <> "" And ComboBox_ZQZD.Text <> "" Then
            PresentIllnessPart1 = "经" + ComboBox_ZLDD.Text + "诊断为" + ComboBox_ZQZD.Text + "。"
        Else
            PresentIllnessPart1 = ""
        End If
        If ComboBox_ZLFF.Text <> "" And ComboBox_ZLXG.Text <> "" Then
            PresentIllnessPart2 = "予" + ComboBox_ZLFF.Text + "治疗" + ComboBox_ZLXG.Text + "，"
        Else
            PresentIllnessPart2 = ""
        End If
        ' When all three parts are empty, TextBox_xbs is left as it was and is not cleared.
        If PresentIllnessHistory + PresentIllnessPart1 + PresentIllnessPart2 <> "" Then
            TextBox_xbs.Text = PresentIllnessHistory + PresentIllnessPart1 + PresentIllnessPart2 + "现就诊。"
        Else

        End If

        zysz = ""
        vsw = ""
        strs1 = ""
        ivch = ""
        ivcx = ""
        sstai = ""
        irb = ""
        ' Each filled box adds its text plus a comma and each empty box adds nothing, so the
        ' joined groups below never gain stray separators from empty boxes.
        If ComboBox32.Text <> "" Then strs1 = ComboBox32.Text + ","
        If ComboBox27.Text <> "" Then ivch = ComboBox27.Text + ","
        If ComboBox26.Text <> "" Then ivcx = ComboBox26.Text + ","
        If ComboBox49.Text <> "" Then sstai = ComboBox49.Text + ","
        ikyiqx = ""
        If ComboBox50.Text <> "" Then ikyiqx = ComboBox50.Text + ","
        iswj = ""
        If ComboBox51.Text <> "" Then iswj = ComboBox51.Text + ","
        ikqx = ""
        iykqx = ""
        If ComboBox56.Text <> "" Then iykqx = ComboBox56.Text + ","
        iqik = ""
        If ComboBox57.Text <> "" Then iqik = ComboBox57.Text + ","
        iqx = ""
        If ComboBox63.Text <> "" Or ComboBox64.Text <> "" Then iqx = ComboBox63.Text + "," + ComboBox64.Text + ","
        ykx = ""
        If ComboBox59.Text <> "" Then ykx = ComboBox59.Text + ","
        irct = ""
        If ComboBox73.Text <> "" Then irct = ComboBox73.Text + ","
        AB = ""
        If ComboBox74.Text <> "" Then AB = ComboBox74.Text + ","

        fkqk = ""
        ssl = ""
        sstfb = ""
        sesfb = ""
        sesex = ""
        sesxing = ""
        sestwj = ""
        ' The coating ends in "。" only when SEYJWJ is empty, because otherwise sestwj supplies the
        ' full stop after it.
        If ComboBox_setai.Text <> "" Then
            If ComboBox_SEYJWJ.Text <> "" Then
                ssl = "苔" + Trim(ComboBox_setai.Text)
            Else
                ssl = "苔" + Trim(ComboBox_setai.Text) + "。"
            End If
        Else
            ssl = ""
        End If
        If ComboBox_stfb.Text <> "" Then
            sstfb = Trim(ComboBox_stfb.Text)
        Else
            sstfb = ""
        End If

        ' Tested on the two texts joined, so either box being filled is enough; the comma is then
        ' added even if only one of them holds text.
        If ComboBox_ses.Text + ComboBox_sesfb.Text <> "" Then
            sesfb = ComboBox_sesfb.Text + Trim(ComboBox_ses.Text) + ","
        Else
            sesfb = ""
        End If

        If ComboBox_SEXTAI.Text <> "" Then
            sesex = Trim(ComboBox_SEXTAI.Text)
        Else
            sesex = ""
        End If
        If ComboBox_SEXING.Text <> "" Then
            ' The full-width semicolon ends the tongue-shape clause before the body and coating
            ' parts that follow it.
            sesxing = Trim(ComboBox_SEXING.Text) + "；"
        Else
            sesxing = ""
        End If
        If ComboBox_SEYJWJ.Text <> "" Then
            sestwj = Trim(ComboBox_SEYJWJ.Text) + "。"
        Else
            sestwj = ""
        End If

        '妇科
        If ykx + irct + AB <> "" Then
            fkqk = "妇科情况：" + ykx + irct + AB + Chr(13) + Chr(10)
        End If

        If strs1 + ivch + ivcx + sstai + irb <> "" Then
            zysz = "望诊:" + strs1 + ivch + ivcx + sstai + irb + Chr(13) + Chr(10)
        End If

        If ikyiqx + iswj + ikqx + iykqx + iqik + iqx <> "" Then
            vsw = "问诊:" + ikyiqx + iswj + ikqx + iykqx + iqik + iqx + Chr(13) + Chr(10)
        End If

        ' Gender receives the tongue sentence, in the order colour, texture, shape, body, coating
        ' and extra remarks. It is reset to "" when every part is empty.
        If sesfb + sesex + sesxing + sstfb + ssl + sestwj <> "" Then
            Gender = "舌:" + sesfb + sesex + sesxing + sstfb + ssl + sestwj
        Else
            Gender = ""
        End If

        ' When the second set of pulse boxes holds text, the "右脉:" line below replaces this
        ' general "脉:" line in maix.
        If ComboBox_MAIWEI1.Text + ComboBox_MAIX11.Text + ComboBox_MAIX12.Text + ComboBox_MAIL1.Text + ComboBox_MAIYLWL1.Text <> "" Then
            maix = "脉:" + ComboBox_MAIWEI1.Text + ComboBox_MAIX11.Text + ComboBox_MAIX12.Text + ComboBox_MAIL1.Text + ComboBox_MAIYLWL1.Text + "。"
        Else
            maix = ""
        End If

        If ComboBox_MAIWEI.Text + ComboBox_MAIX1.Text + ComboBox_MAIX2.Text + ComboBox_MAIL.Text + ComboBox_MAIYLWL.Text <> "" Then
            maix = "右脉:" + ComboBox_MAIWEI.Text + ComboBox_MAIX1.Text + ComboBox_MAIX2.Text + ComboBox_MAIL.Text + ComboBox_MAIYLWL.Text + "。"
        End If

        ' maix1 is assigned only when the left-pulse boxes hold text.
        If ComboBox_zsmaiwei.Text + ComboBox_ysmx.Text + ComboBox_ysmx1.Text + ComboBox_ysmail.Text + ComboBox_xs.Text <> "" Then
            maix1 = "左脉:" + ComboBox_zsmaiwei.Text + ComboBox_ysmx.Text + ComboBox_ysmx1.Text + ComboBox_ysmail.Text + ComboBox_xs.Text + "。"
        End If
        ' Sections are joined in the order inspection, inquiry, gynaecology, tongue, pulse. Trim
        ' removes only the surrounding spaces, not the CRLFs inside.
        TextBox_zysz.Text = Trim(zysz + vsw + fkqk + Gender + maix + maix1)
        TextBox_blxyzd.Text = "西医疾病：" + ComboBoxxjb.Text + Chr(13) + Chr(10) + "中医病证：" + ComboBox_zyjbbc.Text
        ' _diffMark is copied from TextBox_zxzx and feeds both the diagnosis line and the syndrome
        ' text below.
        _diffMark = TextBox_zxzx.Text
        ' The formula, method and syndrome read below and saved with the visit, as the earlier window
        ' set them on 确认方药.
        WesternDrugPrescription = ComboBox_fj.Text
        DiseaseTreatment = TextBox1_zzzf.Text
        DiagnosisNote = TextBox_zxzx.Text
        ' Diagnosis forms, with X for the Western disease, Y for the TCM disease and Z for
        ' _diffMark: "X[Y(Z)]", "X[Y]", "X[Z]", "X", "Y(Z)", "Y" or Z alone.
        If ComboBoxxjb.Text <> "" Then
            If ComboBox_zyjbbc.Text <> "" Then
                If _diffMark <> "" Then
                    DiagnosisBox.Text = ComboBoxxjb.Text + "[" + ComboBox_zyjbbc.Text + "(" + _diffMark + ")]"
                Else
                    DiagnosisBox.Text = ComboBoxxjb.Text + "[" + ComboBox_zyjbbc.Text + "]"
                End If
            Else
                If _diffMark <> "" Then
                    DiagnosisBox.Text = ComboBoxxjb.Text + "[" + _diffMark + "]"
                Else
                    DiagnosisBox.Text = ComboBoxxjb.Text
                End If
            End If
        Else
            If ComboBox_zyjbbc.Text <> "" Then
                If _diffMark <> "" Then
                    DiagnosisBox.Text = ComboBox_zyjbbc.Text + "(" + _diffMark + ")"
                Else
                    DiagnosisBox.Text = ComboBox_zyjbbc.Text
                End If
            Else
                DiagnosisBox.Text = _diffMark
            End If
        End If
        ' jbbc stays empty unless TextBox5 has text, in which case it adds that text in brackets
        ' after the syndrome.
        If TextBox5.Text <> "" Then
            jbbc = "(" + TextBox5.Text + ")"
        End If
        ' With a formula set, e.g. syndrome "风寒", method "疏风散寒" and formula "荆防败毒散", the second
        ' line reads "治法：疏风散寒,选用荆防败毒散化裁治疗。".
        If WesternDrugPrescription <> "" Then
            TextBox_zybz.Text = _diffMark + jbbc + vbCrLf + "治法：" + DiseaseTreatment + ",选用" + WesternDrugPrescription + "化裁治疗。"
        Else
            TextBox_zybz.Text = _diffMark + jbbc
        End If

        Dim ilab As TextBox
        ' Each prescription item becomes one read-only-looking TextBox, 180 wide, copying its
        ' border, margin and alignment from TextBox_cfzysx, so FlowLayoutPanel8 wraps the items
        ' into rows.
        For j = 0 To ListBoxycfy.Items.Count - 1
            ilab = New TextBox
            index = 0
            If index Mod 4 = 3 Then
                ilab.Parent = FlowLayoutPanel8
                ilab.BackColor = FlowLayoutPanel8.BackColor
                ilab.BorderStyle = TextBox_cfzysx.BorderStyle
                ilab.Margin = TextBox_cfzysx.Margin
                ilab.TextAlign = TextBox_cfzysx.TextAlign
                ilab.Text = ListBoxycfy.Items(j)
                ilab.Width = 180
                ilab.ForeColor = Color.Black
                ilab.Tag = index
                index = index + 1
                FlowLayoutPanel8.Controls.Add(ilab)
                ' Items are joined with a trailing "|" each, so items A and B give "A|B|". This
                ' string is what the dosage step below tests.
                PrescriptionRecord = PrescriptionRecord & ListBoxycfy.Items(j) & "|"
            Else
                ilab.Parent = FlowLayoutPanel8
                ilab.BackColor = FlowLayoutPanel8.BackColor
                ilab.BorderStyle = TextBox_cfzysx.BorderStyle
                ilab.Margin = TextBox_cfzysx.Margin
                ilab.TextAlign = TextBox_cfzysx.TextAlign
                ilab.Text = ListBoxycfy.Items(j)
                ilab.Width = 180
                ilab.ForeColor = Color.Black
                ilab.Tag = index
                index = index + 1
                FlowLayoutPanel8.Controls.Add(ilab)
                PrescriptionRecord = PrescriptionRecord & ListBoxycfy.Items(j) & "|"
            End If
        Next

        ' Runs after the new TextBoxes have been added, so x, y and setTag(Me) see the form with
        ' its current size and controls.
        x = Me.Width
        y = Me.Height
        setTag(Me)

        ' With items prescribed but no formula chosen, this replaces the syndrome text built above
        ' with "自拟方药".
        If WesternDrugPrescription = "" And ListBoxycfy.Items.Count > 0 Then
            TextBox_zybz.Text = "自拟方药"
        End If
        ' PrescriptionRecord is non-empty exactly when the loop above saw at least one item, so
        ' the dosage line is written only for a real prescription.
        If PrescriptionRecord <> "" Then
            TextBox3.Text = ComboBox_zyfs.Text + "一日三次，水煎服"
        End If
        ' HasEmergencyHerbs is compared as the string "yes"; any other value, including empty,
        ' takes the next-tab branch.
        If HasEmergencyHerbs = "yes" Then
            TextBox13_bl.Text = ""
            strLIST = ""
            RichTextBoxzysm.Text = ""
            ' Rebuilt from empty with the same four-per-line rule as at the start, so the record
            ' block below gets a fresh list.
            For i = 0 To ListBoxycfy.Items.Count - 1
                If i Mod 4 = 3 Then
                    strLIST = Trim(strLIST) + "  " + Trim(ListBoxycfy.Items(i)) + "  " + Chr(13) + Chr(10)
                Else
                    strLIST = strLIST + Trim(ListBoxycfy.Items(i)) + "  "
                End If
            Next

            ' The block lists the related treatments, with "|" widened to three spaces, then the
            ' input notes, the four-per-line item list and the decoction method, each on its own
            ' line.
            TextBox13_bl.Text = Replace(_relatedTreatments, "|", "   ") + Chr(13) + Chr(10) + _inputNotes + Chr(13) + Chr(10) + strLIST + Chr(13) + Chr(10) + ComboBox_zyfs.Text
            Button4.Enabled = True
            TabControl1.SelectedIndex = 0
        Else
            ' Outside the emergency path the user is moved on one tab from the current tab.
            TabControl1.SelectedIndex = TabControl1.SelectedIndex + 1
        End If
    End Sub

End Class
