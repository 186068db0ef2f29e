' Warns while a herb name is entered into ComboBoxywxc, comparing it with the herbs already listed
' in ListBox10. Each text change runs a fixed series of checks. First come pairwise clashes
' between the entered herb and a listed herb, labelled 十八反 or 十九畏 in the prompts. Then come herbs
' flagged 妊娠忌用 whenever the combined text of ComboBox_hzzyzz, ComboBox_zztd and TextBox_bszz
' contains 妊娠. Every hit shows a Yes/No box: Yes keeps the text, while No blanks the combo box,
' which makes every later check fail. The handler only reads the list and those fields and never
' adds anything to ListBox10.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs on every change of the combo box text, including typing and programmatic assignment. A
    ''' check fires only when the whole text equals a herb name exactly, so partial input such as 甘,
    ''' or a name with a trailing space, passes silently. The checks are consecutive If blocks, not
    ''' ElseIf, so one entry can raise several prompts in turn. The only effect is the text left in
    ''' the combo box: either the original entry or an empty string.
    ''' </summary>
    Private Sub ComboBoxywxc_TextChanged(sender As Object, e As EventArgs) Handles ComboBoxywxc.TextChanged
        ' Holds the answer of whichever prompt ran last; each block overwrites it and reads it at
        ' once, so no answer carries over between checks.
        Dim r As MsgBoxResult
        Dim s1 As String
        ' Snapshot of the entry taken before any prompt, used in every message and written back on
        ' Yes. Later blocks test ComboBoxywxc.Text rather than s1, so once a No has blanked the
        ' box, every remaining comparison against a herb name fails.
        s1 = ComboBoxywxc.Text

        '十八反
        If (ComboBoxywxc.Text = "甘草" And ListBox10.Items.Contains("海藻")) Or (ComboBoxywxc.Text = "海藻" And ListBox10.Items.Contains("甘草")) Then
            ' Each clash is tested symmetrically: the entered herb may be either member of the
            ' pair, and the other must already be an item of ListBox10. For example, entering 海藻
            ' while the list holds 甘草 makes the right-hand side true. Contains compares whole
            ' items for equality, so the list must hold the exact name string.
            r = MsgBox("中药十八反之:甘草反海藻是否继续添加" & s1, MsgBoxStyle.YesNo, "系统警告！")
            ' Yes assigns s1, which equals the current text, so the entry stays as typed; No
            ' assigns an empty string. That change raises TextChanged again before this call
            ' continues. An empty text equals no herb name, so the nested call passes every block
            ' without a prompt.
            If r = MsgBoxResult.Yes Then ComboBoxywxc.Text = s1 Else ComboBoxywxc.Text = ""
        End If
        ' Because a Yes leaves the text in place, the following blocks still apply. Entering 甘草
        ' with both 海藻 and 大戟 listed shows the 海藻 prompt and then, after Yes, the 大戟 prompt. A No
        ' at the first prompt blanks the text, so this block is skipped.
        If (ComboBoxywxc.Text = "甘草" And ListBox10.Items.Contains("大戟")) Or (ComboBoxywxc.Text = "大戟" And ListBox10.Items.Contains("甘草")) Then
            r = MsgBox("中药十八反之:甘草反大戟是否继续添加" & s1, MsgBoxStyle.YesNo, "系统警告！")
            If r = MsgBoxResult.Yes Then ComboBoxywxc.Text = s1 Else ComboBoxywxc.Text = ""
        End If
        If (ComboBoxywxc.Text = "甘草" And ListBox10.Items.Contains("甘遂")) Or (ComboBoxywxc.Text = "甘遂" And ListBox10.Items.Contains("甘草")) Then
            r = MsgBox("中药十八反之:甘草反甘遂是否继续添加" & s1, MsgBoxStyle.YesNo, "系统警告！")
            If r = MsgBoxResult.Yes Then ComboBoxywxc.Text = s1 Else ComboBoxywxc.Text = ""
        End If
        If (ComboBoxywxc.Text = "甘草" And ListBox10.Items.Contains("莞花")) Or (ComboBoxywxc.Text = "莞花" And ListBox10.Items.Contains("甘草")) Then
            r = MsgBox("中药十八反之:甘草反莞花是否继续添加" & s1, MsgBoxStyle.YesNo, "系统警告！")
            If r = MsgBoxResult.Yes Then ComboBoxywxc.Text = s1 Else ComboBoxywxc.Text = ""
        End If
        ' Same pattern for 藜芦, whose six partners fill this block and the next five. Entering 藜芦
        ' against a list holding 人参 and 丹参 yields two prompts in that order.
        If (ComboBoxywxc.Text = "藜芦" And ListBox10.Items.Contains("人参")) Or (ComboBoxywxc.Text = "人参" And ListBox10.Items.Contains("藜芦")) Then
            r = MsgBox("中药十八反之:藜芦反人参是否继续添加" & s1, MsgBoxStyle.YesNo, "系统警告！")
            If r = MsgBoxResult.Yes Then ComboBoxywxc.Text = s1 Else ComboBoxywxc.Text = ""
        End If
        If (ComboBoxywxc.Text = "藜芦" And ListBox10.Items.Contains("丹参")) Or (ComboBoxywxc.Text = "丹参" And ListBox10.Items.Contains("藜芦")) Then
            r = MsgBox("中药十八反之:藜芦反丹参是否继续添加" & s1, MsgBoxStyle.YesNo, "系统警告！")
            If r = MsgBoxResult.Yes Then ComboBoxywxc.Text = s1 Else ComboBoxywxc.Text = ""
        End If
        If (ComboBoxywxc.Text = "藜芦" And ListBox10.Items.Contains("玄参")) Or (ComboBoxywxc.Text = "玄参" And ListBox10.Items.Contains("藜芦")) Then
            r = MsgBox("中药十八反之:藜芦反玄参是否继续添加" & s1, MsgBoxStyle.YesNo, "系统警告！")
            If r = MsgBoxResult.Yes Then ComboBoxywxc.Text = s1 Else ComboBoxywxc.Text = ""
        End If
        If (ComboBoxywxc.Text = "藜芦" And ListBox10.Items.Contains("沙参")) Or (ComboBoxywxc.Text = "沙参" And ListBox10.Items.Contains("藜芦")) Then
            r = MsgBox("中药十八反之:藜芦反沙参是否继续添加" & s1, MsgBoxStyle.YesNo, "系统警告！")
            If r = MsgBoxResult.Yes Then ComboBoxywxc.Text = s1 Else ComboBoxywxc.Text = ""
        End If
        If (ComboBoxywxc.Text = "藜芦" And ListBox10.Items.Contains("细辛")) Or (ComboBoxywxc.Text = "细辛" And ListBox10.Items.Contains("藜芦")) Then
            r = MsgBox("中药十八反之:藜芦反细辛是否继续添加" & s1, MsgBoxStyle.YesNo, "系统警告！")
            If r = MsgBoxResult.Yes Then ComboBoxywxc.Text = s1 Else ComboBoxywxc.Text = ""
        End If
        If (ComboBoxywxc.Text = "藜芦" And ListBox10.Items.Contains("赤芍")) Or (ComboBoxywxc.Text = "赤芍" And ListBox10.Items.Contains("藜芦")) Then
            r = MsgBox("中药十八反之:藜芦反赤芍是否继续添加" & s1, MsgBoxStyle.YesNo, "系统警告！")
            If r = MsgBoxResult.Yes Then ComboBoxywxc.Text = s1 Else ComboBoxywxc.Text = ""
        End If
        ' From here 乌头, 川乌 and 草乌 are each checked against 半夏, 瓜萎, 白蔹, 川贝母 and 白芨, in runs of five
        ' grouped by which of the three is involved.
        If (ComboBoxywxc.Text = "半夏" And ListBox10.Items.Contains("乌头")) Or (ComboBoxywxc.Text = "乌头" And ListBox10.Items.Contains("半夏")) Then
            r = MsgBox("中药十八反之:半夏反乌头是否继续添加" & s1, MsgBoxStyle.YesNo, "系统警告！")
            If r = MsgBoxResult.Yes Then ComboBoxywxc.Text = s1 Else ComboBoxywxc.Text = ""
        End If
        If (ComboBoxywxc.Text = "瓜萎" And ListBox10.Items.Contains("乌头")) Or (ComboBoxywxc.Text = "乌头" And ListBox10.Items.Contains("瓜萎")) Then
            r = MsgBox("中药十八反之:瓜萎反乌头是否继续添加" & s1, MsgBoxStyle.YesNo, "系统警告！")
            If r = MsgBoxResult.Yes Then ComboBoxywxc.Text = s1 Else ComboBoxywxc.Text = ""
        End If
        If (ComboBoxywxc.Text = "白蔹" And ListBox10.Items.Contains("乌头")) Or (ComboBoxywxc.Text = "乌头" And ListBox10.Items.Contains("白蔹")) Then
            r = MsgBox("中药十八反之:白蔹反乌头是否继续添加" & s1, MsgBoxStyle.YesNo, "系统警告！")
            If r = MsgBoxResult.Yes Then ComboBoxywxc.Text = s1 Else ComboBoxywxc.Text = ""
        End If
        If (ComboBoxywxc.Text = "川贝母" And ListBox10.Items.Contains("乌头")) Or (ComboBoxywxc.Text = "乌头" And ListBox10.Items.Contains("川贝母")) Then
            r = MsgBox("中药十八反之:川贝母反乌头是否继续添加" & s1, MsgBoxStyle.YesNo, "系统警告！")
            If r = MsgBoxResult.Yes Then ComboBoxywxc.Text = s1 Else ComboBoxywxc.Text = ""
        End If
        If (ComboBoxywxc.Text = "白芨" And ListBox10.Items.Contains("乌头")) Or (ComboBoxywxc.Text = "乌头" And ListBox10.Items.Contains("白芨")) Then
            r = MsgBox("中药十八反之:白芨反乌头是否继续添加" & s1, MsgBoxStyle.YesNo, "系统警告！")
            If r = MsgBoxResult.Yes Then ComboBoxywxc.Text = s1 Else ComboBoxywxc.Text = ""
        End If
        ' Mirror of the preceding five blocks with 川乌 as the shared partner. Entering 川乌 against a
        ' list containing 半夏 and 白芨 produces two prompts.
        If (ComboBoxywxc.Text = "半夏" And ListBox10.Items.Contains("川乌")) Or (ComboBoxywxc.Text = "川乌" And ListBox10.Items.Contains("半夏")) Then
            r = MsgBox("中药十八反之:半夏反川乌是否继续添加" & s1, MsgBoxStyle.YesNo, "系统警告！")
            If r = MsgBoxResult.Yes Then ComboBoxywxc.Text = s1 Else ComboBoxywxc.Text = ""
        End If
        If (ComboBoxywxc.Text = "瓜萎" And ListBox10.Items.Contains("川乌")) Or (ComboBoxywxc.Text = "川乌" And ListBox10.Items.Contains("瓜萎")) Then
            r = MsgBox("中药十八反之:瓜萎反川乌是否继续添加" & s1, MsgBoxStyle.YesNo, "系统警告！")
            If r = MsgBoxResult.Yes Then ComboBoxywxc.Text = s1 Else ComboBoxywxc.Text = ""
        End If
        If (ComboBoxywxc.Text = "白蔹" And ListBox10.Items.Contains("川乌")) Or (ComboBoxywxc.Text = "川乌" And ListBox10.Items.Contains("白蔹")) Then
            r = MsgBox("中药十八反之:白蔹反川乌是否继续添加" & s1, MsgBoxStyle.YesNo, "系统警告！")
            If r = MsgBoxResult.Yes Then ComboBoxywxc.Text = s1 Else ComboBoxywxc.Text = ""
        End If
        If (ComboBoxywxc.Text = "川贝母" And ListBox10.Items.Contains("川乌")) Or (ComboBoxywxc.Text = "川乌" And ListBox10.Items.Contains("川贝母")) Then
            r = MsgBox("中药十八反之:川贝母反川乌是否继续添加" & s1, MsgBoxStyle.YesNo, "系统警告！")
            If r = MsgBoxResult.Yes Then ComboBoxywxc.Text = s1 Else ComboBoxywxc.Text = ""
        End If
        If (ComboBoxywxc.Text = "白芨" And ListBox10.Items.Contains("川乌")) Or (ComboBoxywxc.Text = "川乌" And ListBox10.Items.Contains("白芨")) Then
            r = MsgBox("中药十八反之:白芨反川乌是否继续添加" & s1, MsgBoxStyle.YesNo, "系统警告！")
            If r = MsgBoxResult.Yes Then ComboBoxywxc.Text = s1 Else ComboBoxywxc.Text = ""
        End If
        ' The same five pairings again, this time for 草乌.
        If (ComboBoxywxc.Text = "半夏" And ListBox10.Items.Contains("草乌")) Or (ComboBoxywxc.Text = "草乌" And ListBox10.Items.Contains("半夏")) Then
            r = MsgBox("中药十八反之:半夏反草乌是否继续添加" & s1, MsgBoxStyle.YesNo, "系统警告！")
            If r = MsgBoxResult.Yes Then ComboBoxywxc.Text = s1 Else ComboBoxywxc.Text = ""
        End If
        If (ComboBoxywxc.Text = "瓜萎" And ListBox10.Items.Contains("草乌")) Or (ComboBoxywxc.Text = "草乌" And ListBox10.Items.Contains("瓜萎")) Then
            r = MsgBox("中药十八反之:瓜萎反草乌是否继续添加" & s1, MsgBoxStyle.YesNo, "系统警告！")
            If r = MsgBoxResult.Yes Then ComboBoxywxc.Text = s1 Else ComboBoxywxc.Text = ""
        End If
        If (ComboBoxywxc.Text = "白蔹" And ListBox10.Items.Contains("草乌")) Or (ComboBoxywxc.Text = "草乌" And ListBox10.Items.Contains("白蔹")) Then
            r = MsgBox("中药十八反之:白蔹反草乌是否继续添加" & s1, MsgBoxStyle.YesNo, "系统警告！")
            If r = MsgBoxResult.Yes Then ComboBoxywxc.Text = s1 Else ComboBoxywxc.Text = ""
        End If
        If (ComboBoxywxc.Text = "川贝母" And ListBox10.Items.Contains("草乌")) Or (ComboBoxywxc.Text = "草乌" And ListBox10.Items.Contains("川贝母")) Then
            r = MsgBox("中药十八反之:川贝母反草乌是否继续添加" & s1, MsgBoxStyle.YesNo, "系统警告！")
            If r = MsgBoxResult.Yes Then ComboBoxywxc.Text = s1 Else ComboBoxywxc.Text = ""
        End If
        If (ComboBoxywxc.Text = "白芨" And ListBox10.Items.Contains("草乌")) Or (ComboBoxywxc.Text = "草乌" And ListBox10.Items.Contains("白芨")) Then
            r = MsgBox("中药十八反之:白芨反草乌是否继续添加" & s1, MsgBoxStyle.YesNo, "系统警告！")
            If r = MsgBoxResult.Yes Then ComboBoxywxc.Text = s1 Else ComboBoxywxc.Text = ""
        End If
        ' 天花粉 is paired with each of 草乌, 川乌 and 乌头, so entering it can raise up to three clash
        ' prompts. It is tested once more in the pregnancy checks further down.
        If (ComboBoxywxc.Text = "天花粉" And ListBox10.Items.Contains("草乌")) Or (ComboBoxywxc.Text = "草乌" And ListBox10.Items.Contains("天花粉")) Then
            r = MsgBox("中药十八反之:天花粉反草乌是否继续添加" & s1, MsgBoxStyle.YesNo, "系统警告！")
            If r = MsgBoxResult.Yes Then ComboBoxywxc.Text = s1 Else ComboBoxywxc.Text = ""
        End If
        If (ComboBoxywxc.Text = "天花粉" And ListBox10.Items.Contains("川乌")) Or (ComboBoxywxc.Text = "川乌" And ListBox10.Items.Contains("天花粉")) Then
            r = MsgBox("中药十八反之:天花粉反川乌是否继续添加" & s1, MsgBoxStyle.YesNo, "系统警告！")
            If r = MsgBoxResult.Yes Then ComboBoxywxc.Text = s1 Else ComboBoxywxc.Text = ""
        End If
        If (ComboBoxywxc.Text = "天花粉" And ListBox10.Items.Contains("乌头")) Or (ComboBoxywxc.Text = "乌头" And ListBox10.Items.Contains("天花粉")) Then
            r = MsgBox("中药十八反之:天花粉反乌头是否继续添加" & s1, MsgBoxStyle.YesNo, "系统警告！")
            If r = MsgBoxResult.Yes Then ComboBoxywxc.Text = s1 Else ComboBoxywxc.Text = ""
        End If
        ' The last two pair checks use the 十九畏 message prefix but the same logic. 人参 is also a
        ' partner of 藜芦 above, so entering 人参 with both 藜芦 and 五灵脂 listed produces two prompts.
        If (ComboBoxywxc.Text = "人参" And ListBox10.Items.Contains("五灵脂")) Or (ComboBoxywxc.Text = "五灵脂" And ListBox10.Items.Contains("人参")) Then
            r = MsgBox("中药十九畏之: 人参畏五灵脂是否继续添加" & s1, MsgBoxStyle.YesNo, "系统警告！")
            If r = MsgBoxResult.Yes Then ComboBoxywxc.Text = s1 Else ComboBoxywxc.Text = ""
        End If
        ' 郁金 reappears in the pregnancy checks below. Entering it with 丁香 listed, while a field
        ' mentions 妊娠, gives two prompts; a No at the first prevents the second.
        If (ComboBoxywxc.Text = "郁金" And ListBox10.Items.Contains("丁香")) Or (ComboBoxywxc.Text = "丁香" And ListBox10.Items.Contains("郁金")) Then
            r = MsgBox("中药十九畏之: 郁金畏丁香是否继续添加" & s1, MsgBoxStyle.YesNo, "系统警告！")
            If r = MsgBoxResult.Yes Then ComboBoxywxc.Text = s1 Else ComboBoxywxc.Text = ""
        End If

        ' Pregnancy checks ignore ListBox10 and depend only on the entered herb and on 妊娠
        ' appearing anywhere in the joined text of the two combo boxes and the text box. InStr
        ' returns the 1-based position of a match or 0 when absent, so > 0 means found. If all
        ' three fields are empty, nothing is found and no pregnancy prompt appears. Unlike the
        ' clash prompts, this message places s1 between 妊娠忌用 and the question.
        If ComboBoxywxc.Text = "天花粉" And (InStr(Me.ComboBox_hzzyzz.Text & Me.ComboBox_zztd.Text & Me.TextBox_bszz.Text, "妊娠") > 0) Then
            r = MsgBox("妊娠忌用" & s1 & "是否继续添加", MsgBoxStyle.YesNo, "系统警告！")
            If r = MsgBoxResult.Yes Then ComboBoxywxc.Text = s1 Else ComboBoxywxc.Text = ""
        End If
        ' The remaining blocks repeat this test for one herb each. Adding a herb means copying a
        ' block and changing only the name in the first comparison, since the message is built
        ' from s1.
        If ComboBoxywxc.Text = "大黄" And (InStr(Me.ComboBox_hzzyzz.Text & Me.ComboBox_zztd.Text & Me.TextBox_bszz.Text, "妊娠") > 0) Then
            r = MsgBox("妊娠忌用" & s1 & "是否继续添加", MsgBoxStyle.YesNo, "系统警告！")
            If r = MsgBoxResult.Yes Then ComboBoxywxc.Text = s1 Else ComboBoxywxc.Text = ""
        End If
        If ComboBoxywxc.Text = "番泻叶" And (InStr(Me.ComboBox_hzzyzz.Text & Me.ComboBox_zztd.Text & Me.TextBox_bszz.Text, "妊娠") > 0) Then
            r = MsgBox("妊娠忌用" & s1 & "是否继续添加", MsgBoxStyle.YesNo, "系统警告！")
            If r = MsgBoxResult.Yes Then ComboBoxywxc.Text = s1 Else ComboBoxywxc.Text = ""
        End If
        If ComboBoxywxc.Text = "山楂" And (InStr(Me.ComboBox_hzzyzz.Text & Me.ComboBox_zztd.Text & Me.TextBox_bszz.Text, "妊娠") > 0) Then
            r = MsgBox("妊娠忌用" & s1 & "是否继续添加", MsgBoxStyle.YesNo, "系统警告！")
            If r = MsgBoxResult.Yes Then ComboBoxywxc.Text = s1 Else ComboBoxywxc.Text = ""
        End If
        If ComboBoxywxc.Text = "枳实" And (InStr(Me.ComboBox_hzzyzz.Text & Me.ComboBox_zztd.Text & Me.TextBox_bszz.Text, "妊娠") > 0) Then
            r = MsgBox("妊娠忌用" & s1 & "是否继续添加", MsgBoxStyle.YesNo, "系统警告！")
            If r = MsgBoxResult.Yes Then ComboBoxywxc.Text = s1 Else ComboBoxywxc.Text = ""
        End If
        If ComboBoxywxc.Text = "刘寄奴" And (InStr(Me.ComboBox_hzzyzz.Text & Me.ComboBox_zztd.Text & Me.TextBox_bszz.Text, "妊娠") > 0) Then
            r = MsgBox("妊娠忌用" & s1 & "是否继续添加", MsgBoxStyle.YesNo, "系统警告！")
            If r = MsgBoxResult.Yes Then ComboBoxywxc.Text = s1 Else ComboBoxywxc.Text = ""
        End If
        If ComboBoxywxc.Text = "蒲黄" And (InStr(Me.ComboBox_hzzyzz.Text & Me.ComboBox_zztd.Text & Me.TextBox_bszz.Text, "妊娠") > 0) Then
            r = MsgBox("妊娠忌用" & s1 & "是否继续添加", MsgBoxStyle.YesNo, "系统警告！")
            If r = MsgBoxResult.Yes Then ComboBoxywxc.Text = s1 Else ComboBoxywxc.Text = ""
        End If
        If ComboBoxywxc.Text = "茜草" And (InStr(Me.ComboBox_hzzyzz.Text & Me.ComboBox_zztd.Text & Me.TextBox_bszz.Text, "妊娠") > 0) Then
            r = MsgBox("妊娠忌用" & s1 & "是否继续添加", MsgBoxStyle.YesNo, "系统警告！")
            If r = MsgBoxResult.Yes Then ComboBoxywxc.Text = s1 Else ComboBoxywxc.Text = ""
        End If
        If ComboBoxywxc.Text = "槐角" And (InStr(Me.ComboBox_hzzyzz.Text & Me.ComboBox_zztd.Text & Me.TextBox_bszz.Text, "妊娠") > 0) Then
            r = MsgBox("妊娠忌用" & s1 & "是否继续添加", MsgBoxStyle.YesNo, "系统警告！")
            If r = MsgBoxResult.Yes Then ComboBoxywxc.Text = s1 Else ComboBoxywxc.Text = ""
        End If
        If ComboBoxywxc.Text = "益母草" And (InStr(Me.ComboBox_hzzyzz.Text & Me.ComboBox_zztd.Text & Me.TextBox_bszz.Text, "妊娠") > 0) Then
            r = MsgBox("妊娠忌用" & s1 & "是否继续添加", MsgBoxStyle.YesNo, "系统警告！")
            If r = MsgBoxResult.Yes Then ComboBoxywxc.Text = s1 Else ComboBoxywxc.Text = ""
        End If
        ' For 郁金 this is its second check. A Yes at the 丁香 clash prompt leaves the text in place,
        ' so this prompt can still follow.
        If ComboBoxywxc.Text = "郁金" And (InStr(Me.ComboBox_hzzyzz.Text & Me.ComboBox_zztd.Text & Me.TextBox_bszz.Text, "妊娠") > 0) Then
            r = MsgBox("妊娠忌用" & s1 & "是否继续添加", MsgBoxStyle.YesNo, "系统警告！")
            If r = MsgBoxResult.Yes Then ComboBoxywxc.Text = s1 Else ComboBoxywxc.Text = ""
        End If
        If ComboBoxywxc.Text = "附子" And (InStr(Me.ComboBox_hzzyzz.Text & Me.ComboBox_zztd.Text & Me.TextBox_bszz.Text, "妊娠") > 0) Then
            r = MsgBox("妊娠忌用" & s1 & "是否继续添加", MsgBoxStyle.YesNo, "系统警告！")
            If r = MsgBoxResult.Yes Then ComboBoxywxc.Text = s1 Else ComboBoxywxc.Text = ""
        End If
        If ComboBoxywxc.Text = "肉桂" And (InStr(Me.ComboBox_hzzyzz.Text & Me.ComboBox_zztd.Text & Me.TextBox_bszz.Text, "妊娠") > 0) Then
            r = MsgBox("妊娠忌用" & s1 & "是否继续添加", MsgBoxStyle.YesNo, "系统警告！")
            If r = MsgBoxResult.Yes Then ComboBoxywxc.Text = s1 Else ComboBoxywxc.Text = ""
        End If
        If ComboBoxywxc.Text = "干姜" And (InStr(Me.ComboBox_hzzyzz.Text & Me.ComboBox_zztd.Text & Me.TextBox_bszz.Text, "妊娠") > 0) Then
            r = MsgBox("妊娠忌用" & s1 & "是否继续添加", MsgBoxStyle.YesNo, "系统警告！")
            If r = MsgBoxResult.Yes Then ComboBoxywxc.Text = s1 Else ComboBoxywxc.Text = ""
        End If
        If ComboBoxywxc.Text = "白茅根" And (InStr(Me.ComboBox_hzzyzz.Text & Me.ComboBox_zztd.Text & Me.TextBox_bszz.Text, "妊娠") > 0) Then
            r = MsgBox("妊娠忌用" & s1 & "是否继续添加", MsgBoxStyle.YesNo, "系统警告！")
            If r = MsgBoxResult.Yes Then ComboBoxywxc.Text = s1 Else ComboBoxywxc.Text = ""
        End If
        If ComboBoxywxc.Text = "薏苡仁" And (InStr(Me.ComboBox_hzzyzz.Text & Me.ComboBox_zztd.Text & Me.TextBox_bszz.Text, "妊娠") > 0) Then
            r = MsgBox("妊娠忌用" & s1 & "是否继续添加", MsgBoxStyle.YesNo, "系统警告！")
            If r = MsgBoxResult.Yes Then ComboBoxywxc.Text = s1 Else ComboBoxywxc.Text = ""
        End If
        If ComboBoxywxc.Text = "冬葵子" And (InStr(Me.ComboBox_hzzyzz.Text & Me.ComboBox_zztd.Text & Me.TextBox_bszz.Text, "妊娠") > 0) Then
            r = MsgBox("妊娠忌用" & s1 & "是否继续添加", MsgBoxStyle.YesNo, "系统警告！")
            If r = MsgBoxResult.Yes Then ComboBoxywxc.Text = s1 Else ComboBoxywxc.Text = ""
        End If
        If ComboBoxywxc.Text = "通草" And (InStr(Me.ComboBox_hzzyzz.Text & Me.ComboBox_zztd.Text & Me.TextBox_bszz.Text, "妊娠") > 0) Then
            r = MsgBox("妊娠忌用" & s1 & "是否继续添加", MsgBoxStyle.YesNo, "系统警告！")
            If r = MsgBoxResult.Yes Then ComboBoxywxc.Text = s1 Else ComboBoxywxc.Text = ""
        End If
        If ComboBoxywxc.Text = "瓜蒌皮" And (InStr(Me.ComboBox_hzzyzz.Text & Me.ComboBox_zztd.Text & Me.TextBox_bszz.Text, "妊娠") > 0) Then
            r = MsgBox("妊娠忌用" & s1 & "是否继续添加", MsgBoxStyle.YesNo, "系统警告！")
            If r = MsgBoxResult.Yes Then ComboBoxywxc.Text = s1 Else ComboBoxywxc.Text = ""
        End If
        If ComboBoxywxc.Text = "瓜蒌仁" And (InStr(Me.ComboBox_hzzyzz.Text & Me.ComboBox_zztd.Text & Me.TextBox_bszz.Text, "妊娠") > 0) Then
            r = MsgBox("妊娠忌用" & s1 & "是否继续添加", MsgBoxStyle.YesNo, "系统警告！")
            If r = MsgBoxResult.Yes Then ComboBoxywxc.Text = s1 Else ComboBoxywxc.Text = ""
        End If
        If ComboBoxywxc.Text = "葶苈子" And (InStr(Me.ComboBox_hzzyzz.Text & Me.ComboBox_zztd.Text & Me.TextBox_bszz.Text, "妊娠") > 0) Then
            r = MsgBox("妊娠忌用" & s1 & "是否继续添加", MsgBoxStyle.YesNo, "系统警告！")
            If r = MsgBoxResult.Yes Then ComboBoxywxc.Text = s1 Else ComboBoxywxc.Text = ""
        End If
        ' Final check. After it the handler ends, and the combo box holds either the original
        ' entry, kept through every Yes, or an empty string if any prompt was answered No.
        If ComboBoxywxc.Text = "水蛭" And (InStr(Me.ComboBox_hzzyzz.Text & Me.ComboBox_zztd.Text & Me.TextBox_bszz.Text, "妊娠") > 0) Then
            r = MsgBox("妊娠忌用" & s1 & "是否继续添加", MsgBoxStyle.YesNo, "系统警告！")
            If r = MsgBoxResult.Yes Then ComboBoxywxc.Text = s1 Else ComboBoxywxc.Text = ""
        End If
    End Sub

End Class
