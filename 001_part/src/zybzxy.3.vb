' Handles the herb-selection side of the zybzxy form. Four combo boxes look up a chosen herb in
' the zhongyao table, show its sm text in RichTextBoxzysm, and mark the matching zz entries in
' ListBoxyxzz with "√". A row of buttons builds a search string in TextBox3 by appending each
' button's caption, and every change to TextBox3 reloads ListBoxzczz with the zz names whose py
' column contains that string. Buttontjyw_Click takes the herb name that a combo handler left in
' ComboBoxywxc, adds usage and dose, and appends the result to ListBox10 (bare names) and
' ListBoxycfy (full entries), which stay index-aligned so ListBoxycfy_Click can remove from both
' at the same index. Each query opens its own OleDbConnection from Module1.strCon_sjk, and zzmc
' values pass through Module1.wrapper on the way in or out.
Imports System.Data.OleDb
Partial Public Class zybzxy
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs when ComboBox67's selection changes and the combo text is not empty. It looks up the
    ''' herb in zhongyao, shows its sm text, highlights the clinical-syndrome name inside that text,
    ''' then uses the row id to mark matching entries in ListBoxyxzz. The Finally block closes and
    ''' disposes the connection even if either query throws.
    ''' </summary>
    Private Sub ComboBox67_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox67.SelectedIndexChanged
        If ComboBox67.Text <> "" Then
            Dim zzxz_zy() As String, zzmc As String
            Dim hzids As Integer, openPostion As Integer
            Dim checkName As String
            Dim openNeiRong() As String

            ' Only the part before the first "_" is used as the herb name, so "abc_12" gives zzmc
            ' "abc". Text with no "_" is used whole.
            zzxz_zy = ComboBox67.Text.Split("_")
            zzmc = zzxz_zy(0)
            ' Leaves the name in ComboBoxywxc so that Buttontjyw_Click can later add it to the
            ' prescription lists.
            ComboBoxywxc.Text = zzmc

            ' Clearing first means an unmatched name leaves the description box empty rather than
            ' showing the previous herb.
            RichTextBoxzysm.Clear()
            Dim conn_obj_sjk As New OleDbConnection(Module1.strCon_sjk)
            Try
            Dim comd_obj_sjk As New OleDbCommand
            conn_obj_sjk.Open()

            comd_obj_sjk.CommandText = " select id, zy_zhengxing, sm from zhongyao  where zhongyao_zzmc= ?"
            ' The name is passed through EncryptData before the lookup, so a row matches only if
            ' zhongyao_zzmc is stored in the form that method returns. OleDb binds "?"
            ' placeholders by position, so the order in which parameters are added is what
            ' matters, not the name given here.
            comd_obj_sjk.Parameters.AddWithValue("?", Module1.wrapper.EncryptData(zzmc))
            comd_obj_sjk.Connection = conn_obj_sjk
            Dim reader As OleDbDataReader
            reader = comd_obj_sjk.ExecuteReader

            If reader.HasRows Then
                ' Each row overwrites the text and colour, so with several matching rows the last
                ' one decides what is shown. hzids keeps the id of the last row whose sm is
                ' non-empty. If no such row exists, hzids keeps its Integer default of 0.
                Do While reader.Read
                    If Not IsDBNull(reader("sm")) AndAlso reader("sm").ToString() <> "" Then
                        RichTextBoxzysm.Text = reader("sm")
                        hzids = reader("id")
                    Else
                        RichTextBoxzysm.Text = "没有说明"
                    End If
                    ' InStr returns a 1-based position, or 0 when "毒" is absent. Any positive
                    ' result switches the text to red, otherwise it is reset to black.
                    If InStr(reader("zy_zhengxing"), "毒") > 0 Then
                        RichTextBoxzysm.ForeColor = Color.Red
                    Else
                        RichTextBoxzysm.ForeColor = Color.Black
                    End If
                Loop

                ' checkName is the part of Module1.ClinicalSyndromeNote before its first "(":
                ' "abc(def)" gives "abc", and a note without "(" is used whole.
                If InStr(Module1.ClinicalSyndromeNote, "(") > 0 Then
                    openNeiRong = Module1.ClinicalSyndromeNote.Split("(")
                    checkName = openNeiRong(0)
                Else
                    checkName = Module1.ClinicalSyndromeNote
                End If

                openPostion = 0
                ' RichTextBox.Find returns the start index of the first match or -1. On a match,
                ' Select highlights exactly checkName.Length characters from that point. For
                ' example, a match at 5 with a 3-character name selects positions 5 to 7.
                openPostion = RichTextBoxzysm.Find(checkName)
                If openPostion >= 0 Then
                    RichTextBoxzysm.Select(openPostion, checkName.Length)
                    openPostion = openPostion + checkName.Length
                End If
            End If

            ' The first reader must be closed before the second ExecuteReader, because an
            ' OleDbConnection allows only one open data reader at a time.
            reader.Close()
            comd_obj_sjk = Nothing

            Dim comd_obj_a As New OleDbCommand
            ' hzids is an Integer, so the concatenation yields a numeric literal such as "id=12".
            comd_obj_a.CommandText = " select  zzmc from zz   where  id=" & hzids
            comd_obj_a.Connection = conn_obj_sjk
            Dim reader_a As OleDbDataReader
            reader_a = comd_obj_a.ExecuteReader

            If reader_a.HasRows Then
                Do While reader_a.Read
                    ' The loop runs backwards because RemoveAt shifts later items down. Trace:
                    ' with [A,B,C] and a match at index 1, Add gives [A,B,C,B√] and RemoveAt(1)
                    ' gives [A,C,B√]. The loop then moves on to index 0, so the appended entry is
                    ' never revisited. An entry that already ends in "√" no longer equals the
                    ' decrypted name, so it is not marked twice.
                    For ii As Short = ListBoxyxzz.Items.Count - 1 To 0 Step -1
                        If Module1.wrapper.DecryptData(reader_a("zzmc")) = Trim(ListBoxyxzz.Items(ii)) Then
                            ListBoxyxzz.Items.Add(Module1.wrapper.DecryptData(reader_a("zzmc")) & "√")
                            ListBoxyxzz.Items.RemoveAt(ii)
                        End If
                    Next
                Loop
            End If
            reader_a.Close()
            comd_obj_a = Nothing

            Finally
            ' Runs whether or not a query threw, so the connection is always released once it has
            ' been opened.
            conn_obj_sjk.Close()
            conn_obj_sjk.Dispose()
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Repeats the ComboBox67 lookup step for step for ComboBox68, without a Try/Finally. Any
    ''' change to this logic has to be made in all four combo handlers.
    ''' </summary>
    Private Sub ComboBox68_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBox68.SelectedIndexChanged
        If ComboBox68.Text <> "" Then
            Dim zzxz_zy() As String, zzmc As String
            Dim hzids As Integer, openPostion As Integer
            Dim checkName As String
            Dim openNeiRong() As String

            zzxz_zy = ComboBox68.Text.Split("_")
            zzmc = zzxz_zy(0)
            ComboBoxywxc.Text = zzmc

            RichTextBoxzysm.Clear()
            Dim conn_obj_sjk As New OleDbConnection(Module1.strCon_sjk)
            Dim comd_obj_sjk As New OleDbCommand
            conn_obj_sjk.Open()

            comd_obj_sjk.CommandText = " select id, zy_zhengxing, sm from zhongyao  where zhongyao_zzmc= ?"
            comd_obj_sjk.Parameters.AddWithValue("?", Module1.wrapper.EncryptData(zzmc))
            comd_obj_sjk.Connection = conn_obj_sjk
            Dim reader As OleDbDataReader
            reader = comd_obj_sjk.ExecuteReader

            If reader.HasRows Then
                Do While reader.Read
                    If Not IsDBNull(reader("sm")) AndAlso reader("sm").ToString() <> "" Then
                        RichTextBoxzysm.Text = reader("sm")
                        hzids = reader("id")
                    Else
                        RichTextBoxzysm.Text = "没有说明"
                    End If
                    If InStr(reader("zy_zhengxing"), "毒") > 0 Then
                        RichTextBoxzysm.ForeColor = Color.Red
                    Else
                        RichTextBoxzysm.ForeColor = Color.Black
                    End If
                Loop

                If InStr(Module1.ClinicalSyndromeNote, "(") > 0 Then
                    openNeiRong = Module1.ClinicalSyndromeNote.Split("(")
                    checkName = openNeiRong(0)
                Else
                    checkName = Module1.ClinicalSyndromeNote
                End If

                openPostion = 0
                openPostion = RichTextBoxzysm.Find(checkName)
                If openPostion >= 0 Then
                    RichTextBoxzysm.Select(openPostion, checkName.Length)
                    openPostion = openPostion + checkName.Length
                End If
            End If

            reader.Close()
            comd_obj_sjk = Nothing


            Dim comd_obj_a As New OleDbCommand
            comd_obj_a.CommandText = " select  zzmc from zz   where  id=" & hzids
            comd_obj_a.Connection = conn_obj_sjk
            Dim reader_a As OleDbDataReader
            reader_a = comd_obj_a.ExecuteReader

            If reader_a.HasRows Then
                Do While reader_a.Read
                    For ii As Short = ListBoxyxzz.Items.Count - 1 To 0 Step -1
                        If Module1.wrapper.DecryptData(reader_a("zzmc")) = Trim(ListBoxyxzz.Items(ii)) Then
                            ListBoxyxzz.Items.Add(Module1.wrapper.DecryptData(reader_a("zzmc")) & "√")
                            ListBoxyxzz.Items.RemoveAt(ii)
                        End If
                    Next
                Loop
            End If
            reader_a.Close()
            comd_obj_a = Nothing
            conn_obj_sjk.Close()
            conn_obj_sjk.Dispose()
        End If
    End Sub

    ''' <summary>
    ''' Same lookup and marking sequence as the ComboBox67 handler, driven by ComboBox69's text.
    ''' </summary>
    Private Sub ComboBox69_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBox69.SelectedIndexChanged

        If ComboBox69.Text <> "" Then
            Dim zzxz_zy() As String, zzmc As String
            Dim hzids As Integer, openPostion As Integer
            Dim checkName As String
            Dim openNeiRong() As String

            zzxz_zy = ComboBox69.Text.Split("_")
            zzmc = zzxz_zy(0)
            ComboBoxywxc.Text = zzmc

            RichTextBoxzysm.Clear()
            Dim conn_obj_sjk As New OleDbConnection(Module1.strCon_sjk)
            Dim comd_obj_sjk As New OleDbCommand
            conn_obj_sjk.Open()

            comd_obj_sjk.CommandText = " select id, zy_zhengxing, sm from zhongyao   where zhongyao_zzmc= ?"
            comd_obj_sjk.Parameters.AddWithValue("?", Module1.wrapper.EncryptData(zzmc))
            comd_obj_sjk.Connection = conn_obj_sjk
            Dim reader As OleDbDataReader
            reader = comd_obj_sjk.ExecuteReader

            If reader.HasRows Then
                Do While reader.Read
                    If Not IsDBNull(reader("sm")) AndAlso reader("sm").ToString() <> "" Then
                        RichTextBoxzysm.Text = reader("sm")
                        hzids = reader("id")
                    Else
                        RichTextBoxzysm.Text = "没有说明"
                    End If
                    If InStr(reader("zy_zhengxing"), "毒") > 0 Then
                        RichTextBoxzysm.ForeColor = Color.Red
                    Else
                        RichTextBoxzysm.ForeColor = Color.Black
                    End If
                Loop

                If InStr(Module1.ClinicalSyndromeNote, "(") > 0 Then
                    openNeiRong = Module1.ClinicalSyndromeNote.Split("(")
                    checkName = openNeiRong(0)
                Else
                    checkName = Module1.ClinicalSyndromeNote
                End If

                openPostion = 0
                openPostion = RichTextBoxzysm.Find(checkName)
                If openPostion >= 0 Then
                    RichTextBoxzysm.Select(openPostion, checkName.Length)
                    openPostion = openPostion + checkName.Length
                End If
            End If

            reader.Close()
            comd_obj_sjk = Nothing


            Dim comd_obj_a As New OleDbCommand
            comd_obj_a.CommandText = " select  zzmc from zz   where  id=" & hzids
            comd_obj_a.Connection = conn_obj_sjk
            Dim reader_a As OleDbDataReader
            reader_a = comd_obj_a.ExecuteReader

            If reader_a.HasRows Then
                Do While reader_a.Read
                    For ii As Short = ListBoxyxzz.Items.Count - 1 To 0 Step -1
                        If Module1.wrapper.DecryptData(reader_a("zzmc")) = Trim(ListBoxyxzz.Items(ii)) Then
                            ListBoxyxzz.Items.Add(Module1.wrapper.DecryptData(reader_a("zzmc")) & "√")
                            ListBoxyxzz.Items.RemoveAt(ii)
                        End If
                    Next
                Loop
            End If
            reader_a.Close()
            comd_obj_a = Nothing
            conn_obj_sjk.Close()
            conn_obj_sjk.Dispose()

        End If


    End Sub

    ''' <summary>
    ''' Same lookup and marking sequence as the ComboBox67 handler, driven by ComboBox70's text.
    ''' </summary>
    Private Sub ComboBox70_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBox70.SelectedIndexChanged
        If ComboBox70.Text <> "" Then

            Dim zzxz_zy() As String, zzmc As String
            Dim hzids As Integer, openPostion As Integer
            Dim checkName As String
            Dim openNeiRong() As String

            zzxz_zy = ComboBox70.Text.Split("_")
            zzmc = zzxz_zy(0)
            ComboBoxywxc.Text = zzmc

            RichTextBoxzysm.Clear()
            Dim conn_obj_sjk As New OleDbConnection(Module1.strCon_sjk)
            Dim comd_obj_sjk As New OleDbCommand
            conn_obj_sjk.Open()

            comd_obj_sjk.CommandText = " select id, zy_zhengxing, sm from zhongyao   where zhongyao_zzmc= ?"
            comd_obj_sjk.Parameters.AddWithValue("?", Module1.wrapper.EncryptData(zzmc))
            comd_obj_sjk.Connection = conn_obj_sjk
            Dim reader As OleDbDataReader
            reader = comd_obj_sjk.ExecuteReader

            If reader.HasRows Then
                Do While reader.Read
                    If Not IsDBNull(reader("sm")) AndAlso reader("sm").ToString() <> "" Then
                        RichTextBoxzysm.Text = reader("sm")
                        hzids = reader("id")
                    Else
                        RichTextBoxzysm.Text = "没有说明"
                    End If
                    If InStr(reader("zy_zhengxing"), "毒") > 0 Then
                        RichTextBoxzysm.ForeColor = Color.Red
                    Else
                        RichTextBoxzysm.ForeColor = Color.Black
                    End If
                Loop

                If InStr(Module1.ClinicalSyndromeNote, "(") > 0 Then
                    openNeiRong = Module1.ClinicalSyndromeNote.Split("(")
                    checkName = openNeiRong(0)
                Else
                    checkName = Module1.ClinicalSyndromeNote
                End If

                openPostion = 0
                openPostion = RichTextBoxzysm.Find(checkName)
                If openPostion >= 0 Then
                    RichTextBoxzysm.Select(openPostion, checkName.Length)
                    openPostion = openPostion + checkName.Length
                End If
            End If

            reader.Close()
            comd_obj_sjk = Nothing

            Dim comd_obj_a As New OleDbCommand
            comd_obj_a.CommandText = " select  zzmc from zz   where  id=" & hzids
            comd_obj_a.Connection = conn_obj_sjk
            Dim reader_a As OleDbDataReader
            reader_a = comd_obj_a.ExecuteReader

            If reader_a.HasRows Then
                Do While reader_a.Read
                    For ii As Short = ListBoxyxzz.Items.Count - 1 To 0 Step -1
                        If Module1.wrapper.DecryptData(reader_a("zzmc")) = Trim(ListBoxyxzz.Items(ii)) Then
                            ListBoxyxzz.Items.Add(Module1.wrapper.DecryptData(reader_a("zzmc")) & "√")
                            ListBoxyxzz.Items.RemoveAt(ii)
                        End If
                    Next
                Loop
            End If
            reader_a.Close()
            comd_obj_a = Nothing
            conn_obj_sjk.Close()
            conn_obj_sjk.Dispose()


        End If
    End Sub

    ''' <summary>
    ''' Buttons 35 through 60 each append their own caption to TextBox3. Every append raises
    ''' TextBox3.TextChanged, which reruns the py search, so the candidate list narrows with each
    ''' press.
    ''' </summary>
    Private Sub Button35_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button35.Click

        TextBox3.Text = TextBox3.Text & Button35.Text
    End Sub
    Private Sub Button36_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button36.Click

        TextBox3.Text = TextBox3.Text & Button36.Text

    End Sub
    Private Sub Button37_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button37.Click

        TextBox3.Text = TextBox3.Text & Button37.Text

    End Sub
    Private Sub Button38_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button38.Click

        TextBox3.Text = TextBox3.Text & Button38.Text

    End Sub
    Private Sub Button39_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button39.Click

        TextBox3.Text = TextBox3.Text & Button39.Text

    End Sub
    Private Sub Button40_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button40.Click

        TextBox3.Text = TextBox3.Text & Button40.Text

    End Sub
    Private Sub Button41_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button41.Click

        TextBox3.Text = TextBox3.Text & Button41.Text

    End Sub
    Private Sub Button42_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button42.Click

        TextBox3.Text = TextBox3.Text & Button42.Text

    End Sub
    Private Sub Button43_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button43.Click

        TextBox3.Text = TextBox3.Text & Button43.Text

    End Sub
    Private Sub Button44_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button44.Click

        TextBox3.Text = TextBox3.Text & Button44.Text

    End Sub
    Private Sub Button45_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button45.Click

        TextBox3.Text = TextBox3.Text & Button45.Text

    End Sub
    Private Sub Button46_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button46.Click

        TextBox3.Text = TextBox3.Text & Button46.Text

    End Sub
    Private Sub Button47_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button47.Click

        TextBox3.Text = TextBox3.Text & Button47.Text

    End Sub
    Private Sub Button48_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button48.Click

        TextBox3.Text = TextBox3.Text & Button48.Text

    End Sub
    Private Sub Button49_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button49.Click

        TextBox3.Text = TextBox3.Text & Button49.Text

    End Sub
    Private Sub Button50_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button50.Click

        TextBox3.Text = TextBox3.Text & Button50.Text

    End Sub
    Private Sub Button51_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button51.Click

        TextBox3.Text = TextBox3.Text & Button51.Text

    End Sub
    Private Sub Button52_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button52.Click

        TextBox3.Text = TextBox3.Text & Button52.Text

    End Sub
    Private Sub Button53_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button53.Click

        TextBox3.Text = TextBox3.Text & Button53.Text

    End Sub
    Private Sub Button54_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button54.Click

        TextBox3.Text = TextBox3.Text & Button54.Text

    End Sub
    Private Sub Button55_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button55.Click

        TextBox3.Text = TextBox3.Text & Button55.Text

    End Sub
    Private Sub Button56_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button56.Click

        TextBox3.Text = TextBox3.Text & Button56.Text

    End Sub
    Private Sub Button57_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button57.Click

        TextBox3.Text = TextBox3.Text & Button57.Text

    End Sub
    Private Sub Button58_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button58.Click

        TextBox3.Text = TextBox3.Text & Button58.Text

    End Sub
    Private Sub Button59_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button59.Click

        TextBox3.Text = TextBox3.Text & Button59.Text

    End Sub
    Private Sub Button60_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button60.Click

        ' Last of the caption-appending buttons. Like the others, it relies on
        ' TextBox3_TextChanged to refresh ListBoxzczz.
        TextBox3.Text = TextBox3.Text & Button60.Text

    End Sub

    ''' <summary>
    ''' Rebuilds ListBoxzczz from zz each time TextBox3 changes. The list is cleared before the
    ''' emptiness check, so deleting all text leaves the list empty without touching the database.
    ''' </summary>
    Private Sub TextBox3_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox3.TextChanged
        ListBoxzczz.Items.Clear()
        If TextBox3.Text <> "" Then

            Dim conn_obj_sjk As New OleDbConnection(Module1.strCon_sjk)
            Dim comd_obj As New OleDbCommand
            conn_obj_sjk.Open()
            ' "group by zzmc" returns each stored name once even if several rows share it. The
            ' sort applies to the stored zzmc values, which are decrypted only after reading, so
            ' the displayed order follows the stored form.
            comd_obj.CommandText = " select zzmc from zz where py like ?    group by zzmc order by zzmc asc"
            ' The trimmed input is wrapped in "%" for a substring match: " ab " becomes "%ab%".
            ' Unlike zzmc, py is compared as plain text without EncryptData.
            comd_obj.Parameters.AddWithValue("?", "%" & Trim(TextBox3.Text) & "%")
            comd_obj.Connection = conn_obj_sjk
            Dim reader As OleDbDataReader
            Dim zzmc1 As String
            reader = comd_obj.ExecuteReader
            Do While reader.Read
                ' Each zzmc is decrypted before display, so the list shows names in readable form
                ' while the table holds the stored form.
                zzmc1 = Module1.wrapper.DecryptData(reader("zzmc"))
                ListBoxzczz.Items.Add(zzmc1)
            Loop

            conn_obj_sjk.Dispose()
            conn_obj_sjk.Close()
            reader.Close()
            comd_obj.Dispose()

        End If
    End Sub
    ''' <summary>
    ''' Adds the herb in ComboBoxywxc, with its usage and dose, to the prescription. Both
    ''' ComboBoxywxc and ComboBoxyl must be non-empty, otherwise a message box is shown and nothing
    ''' is added. The GroupBox2 caption is refreshed in every case.
    ''' </summary>
    Private Sub Buttontjyw_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Buttontjyw.Click
        Me.Cursor = Cursors.AppStarting
        Dim jj As New HerbProbabilityUpdater
        Dim strX As String, zzyf As String, zycf As String
        If ComboBoxywxc.Text <> "" And ComboBoxyl.Text <> "" Then
            strX = ""
            strX = Trim(ComboBoxywxc.Text)

            ' Duplicates are detected against ListBox10, which holds the trimmed bare names, so
            ' the same herb cannot be added twice with different doses.
            If ListBox10.Items.Contains(strX) = False Then
                zzyf = ""
                If ComboBoxyf.Text <> "" Then
                    zzyf = "(" & ComboBoxyf.Text & ")"
                End If
                ' Builds the display entry as name, optional "(usage)", dose, then ComboBox77's
                ' text. For example, "abc", "x", "10" and "g" give "abc(x)10g". With ComboBoxyf
                ' empty the result is "abc10g".
                zycf = strX & Trim(zzyf) & Trim(ComboBoxyl.Text) & Trim(ComboBox77.Text)

                ' ListBox10 and ListBoxycfy are appended together, so index i in one always refers
                ' to the same herb as index i in the other. ListBoxycfy_Click depends on this
                ' alignment.
                ListBox10.Items.Add(strX)
                ListBoxycfy.Items.Add(zycf)

                ' The two HerbProbabilityUpdater calls run only while ListBoxfyzc is empty. Once
                ' it has items, later additions skip them.
                If ListBoxfyzc.Items.Count = 0 Then
                    jj.zhongyao_zxx()
                    jj.LoadSyndromeItems()
                End If
            Else
                MsgBox(ComboBoxywxc.Text & "已存在")
            End If
        Else
            MsgBox("无药物或用量")
        End If


        ' The item count is implicitly converted to a String. With 3 entries the caption becomes
        ' "已选方药(共有中药3味)".
        Dim toolNumber As String = ListBoxycfy.Items.Count
        Dim toolNumbera As String = "共有中药"
        Dim toolNumberb As String = "味"
        GroupBox2.Text = "已选方药(" & toolNumbera & toolNumber & toolNumberb & ")"

        Me.Cursor = Cursors.Default


    End Sub

    ''' <summary>
    ''' A click removes every selected entry from ListBoxycfy and the entry at the same index from
    ''' ListBox10, keeping the two lists aligned.
    ''' </summary>
    Private Sub ListBoxycfy_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListBoxycfy.Click

        Try
            ' The loop counts down so that removing index j does not shift any index still to be
            ' checked.
            For j As Short = ListBoxycfy.Items.Count - 1 To 0 Step -1
                If ListBoxycfy.GetSelected(j) = True Then
                    ListBoxycfy.Items.RemoveAt(j)
                    ListBox10.Items.RemoveAt(j)
                End If

            Next


        Catch ex As Exception

        End Try
        ' Recomputes the caption from ListBoxycfy's remaining count, in the same format
        ' Buttontjyw_Click uses.
        Dim toolNumber As String = ListBoxycfy.Items.Count
        Dim toolNumbera As String = "共有中药"
        Dim toolNumberb As String = "味"
        GroupBox2.Text = "已选方药(" & toolNumbera & toolNumber & toolNumberb & ")"

    End Sub
End Class
