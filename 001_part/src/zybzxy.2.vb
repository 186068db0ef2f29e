' A form that rescales its nested controls from sizes stored in their Tag strings and fills its
' lists from an OleDb database. On load it records the form size, tags every control and asks
' HerbProbabilityUpdater to load names. Clicking an entry in ListBoxzyzx reads matching fangji
' rows and stores the last row id in the shared field iidd. The zz and FJZC queries in that
' handler and in Button12 depend on iidd. The ListBoxzczz and ListBoxyxzz clicks move entries
' between lists and rerun HerbProbabilityUpdater helpers, so the handlers assume ListBoxzyzx was
' clicked first.
Imports System.Data.OleDb
Partial Public Class zybzxy
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Resizes each child control, recursively, from the baseline written by setTag, so every
    ''' control must already carry a Tag of at least four numbers. For example, Tag "100:20:10:5:9"
    ''' with newx 1.5 and newy 2 gives width 150, height 40, left 15 and top 10. The fifth number,
    ''' the font size, is not read here.
    ''' </summary>
    Private Sub setControls(ByVal newx As Single, ByVal newy As Single, ByVal obj As Object)
        Dim con As Control
        For Each con In obj.Controls
            ' AutoSize is turned off so that the width and height assigned below are kept.
            con.AutoSize = False
            Dim mytag() As String = con.Tag.ToString.Split(":")
            con.Width = mytag(0) * newx
            con.Height = mytag(1) * newy
            con.Left = mytag(2) * newx
            con.Top = mytag(3) * newy

            If con.Controls.Count > 0 Then setControls(newx, newy, con)
        Next
    End Sub
    Private Sub setTag(ByVal obj As Object)
        Dim con As Control
        For Each con In obj.Controls
            ' Stores width, height, left, top and font size, joined with colons, as the unscaled
            ' baseline that setControls multiplies.
            con.Tag = con.Width & ":" & con.Height & ":" & con.Left & ":" & con.Top & ":" & con.Font.Size
            If con.Controls.Count > 0 Then setTag(con)
        Next
    End Sub

    Private Sub zybzxy_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The starting width and height are saved before tagging, so the stored baseline and x, y
        ' describe the same layout.
        x = Me.Width
        y = Me.Height
        Call setTag(Me)
        Dim class1 As New HerbProbabilityUpdater
        class1.LoadMedicineNames()
        TrimWorkingSet(System.Diagnostics.Process.GetCurrentProcess)
        TrimWorkingSet(System.Diagnostics.Process.GetCurrentProcess)
        '最小内存 
    End Sub
    Private Sub ListBoxzyzx_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListBoxzyzx.Click
        Me.ListBoxfyzc.Items.Clear()
        Me.TextBox4.Text = ""
        Me.ComboBox3.Text = ""
        Me.ComboBox3.Items.Clear()
        Me.ListBoxzczz.Items.Clear()
        Me.ComboBox_fj.Items.Clear()
        If Me.ListBoxzyzx.Items.Count > 0 Then
            iidd = 0
            ' Only the text before the first underscore is used as the lookup key; for example
            ' "ABC_12" becomes "ABC".
            Dim zzxh As String = Trim(Me.ListBoxzyzx.Text)
            Dim fffg2() As String = zzxh.Split("_")
            Dim fffg3 As String
            fffg3 = fffg2(0)
            Dim i2 As Integer
            Dim C3 As New OleDb.OleDbConnection(Module1.strCon_sjk)
            Dim comm3 As New OleDb.OleDbCommand()
            Dim dr3 As OleDbDataReader = Nothing
            Try
            C3.Open()
            ' The key is bound as a parameter, while zuid is joined into the SQL text.
            comm3.CommandText = " select id,zzmc,zyfjmc,zhifa,zx_binji,zzbj,zx_binji,用法 from fangji where  zy_zhengxing=? and  probility=" & zuid & "  order by probility desc"
            comm3.Parameters.AddWithValue("?", fffg3)
            comm3.Connection = C3
            dr3 = comm3.ExecuteReader

            If dr3.HasRows Then
                While dr3.Read
                    ' After the loop, iidd holds the id of the last row read. It stays 0 when no
                    ' row matches, and the zz and FJZC queries then search for id 0.
                    iidd = dr3.Item("id")
                    ' Each decrypted formula name is added only once. The Text set next shows the
                    ' last row's name, treatment and usage.
                    If Me.ComboBox_fj.Items.Contains(wrapper.DecryptData(dr3.Item("zyfjmc"))) = False Then
                        Me.ComboBox_fj.Items.Add(wrapper.DecryptData(dr3.Item("zyfjmc")))
                    End If

                    Me.ComboBox_fj.Text = wrapper.DecryptData(dr3.Item("zyfjmc"))
                    Me.TextBox1_zzzf.Text = dr3.Item("zhifa")
                    Me.ComboBox_zyzfa.Text = dr3.Item("用法")
                    ' A row whose zzbj equals the marker "cccccccc" is skipped. Otherwise the note
                    ' is shown only when the decrypted zzmc equals the trimmed
                    ' ClinicalSyndromeNote.
                    If dr3.Item("zzbj") = "cccccccc" Then

                    Else
                        If Trim(ClinicalSyndromeNote) = wrapper.DecryptData(dr3.Item("zzmc")) Then
                            Me.TextBox4.Text = dr3.Item("zzbj")
                        End If
                    End If
                    If dr3.Item("zx_binji") = "cccccccc" Then

                    Else
                        If InStr(dr3.Item("zx_binji"), "|") > 0 Then

                            ' The upper bound is the number of pipe characters, so the loop visits
                            ' every piece. For example, "a|b|c" has length 5, or 3 without pipes,
                            ' so i2 runs from 0 to 2.
                            For i2 = 0 To Len(dr3.Item("zx_binji")) - Len(Replace(dr3.Item("zx_binji"), "|", ""))
                                Dim bgndb_bz() As String = Split(dr3.Item("zx_binji"), "|")
                                If Me.ComboBox3.Items.Contains(bgndb_bz(i2)) = False Then
                                    Me.ComboBox3.Items.Add(bgndb_bz(i2))
                                    ' The list drops open as soon as a new piece is added, so the
                                    ' user can pick one straight away.
                                    Me.ComboBox3.DroppedDown = True
                                End If
                            Next

                        End If
                        ' A single value without pipes becomes the combo text only when no note
                        ' was placed in TextBox4 above.
                        If InStr(dr3.Item("zx_binji"), "|") = 0 And Me.TextBox4.Text = "" Then
                            Me.ComboBox3.Text = dr3.Item("zx_binji")
                        End If
                    End If
                End While
            End If
            Finally
                ' Runs even when opening or reading fails, so the reader and connection are always
                ' released.
                If dr3 IsNot Nothing Then dr3.Close()
                comm3 = Nothing : C3.Close() : C3.Dispose()
            End Try
            Dim C_czz As New OleDb.OleDbConnection(Module1.strCon_sjk)
            Dim comm_czz As New OleDb.OleDbCommand()
            C_czz.Open()
            Dim T_zz As String = ""
            ' Names come from the zz table for the selected id. Each name is decrypted and trimmed
            ' before the duplicate check.
            comm_czz.CommandText = " select zzmc from zz where  id=" & iidd & "  group by zzmc order by zzmc desc"
            comm_czz.Connection = C_czz
            Dim dr_czz As OleDbDataReader = comm_czz.ExecuteReader
            If dr_czz.HasRows = True Then
                While dr_czz.Read()
                    T_zz = Trim(wrapper.DecryptData(dr_czz.Item("zzmc")))
                    If Me.ListBoxzczz.Items.Contains(T_zz) = False Then
                        Me.ListBoxzczz.Items.Add(T_zz)
                    End If
                End While
            End If
            dr_czz.Close() : comm_czz = Nothing : C_czz.Close() : C_czz.Dispose()
            Me.TextBox_zxzx.Text = fffg3


            '======处方
            Dim S22 As Decimal
            Dim cb2 As String
            Dim zy_zhucheng As String
            Dim conn2 As New OleDb.OleDbConnection(Module1.strCon_sjk) '创建连接
            Dim comm2 As New OleDb.OleDbCommand '创建命令
            conn2.Open()
            S22 = Val(ComboBox71.Text)
            cb2 = "克"
            Dim tt_zhucheng As String
            ' Each line joins the herb, yfa, the unscaled yl and the unit in cb2, largest yl
            ' first.
            Me.ListBoxfyzc.Items.Clear() : comm2.CommandText = " select zhucheng,(trim(zhucheng)&trim(yfa)&trim(yl)&'" & cb2 & "') AS zyo from FJZC where id=" & iidd & "  order  by  yl  desc " : comm2.Connection = conn2
            Dim dr2 As OleDbDataReader = comm2.ExecuteReader
            While dr2.Read
                zy_zhucheng = dr2.Item("zyo")
                tt_zhucheng = Trim(dr2.Item("zhucheng"))
                Me.ListBoxfyzc.Items.Add(zy_zhucheng)
            End While
            dr2.Close()
            conn2.Close() : conn2.Dispose()

        End If
    End Sub


    Private Sub Button12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button12.Click
        If Me.ListBoxzyzx.Items.Count > 0 Then
            Me.RichTextBox_zyzc.Text = ""
            Dim S22 As Decimal, xinshang As String, cb2 As String
            Dim zy_zhucheng As String
            Dim conn2 As New OleDb.OleDbConnection(Module1.strCon_sjk) '创建连接
            Dim comm2 As New OleDb.OleDbCommand '创建命令
            conn2.Open()
            S22 = Val(ComboBox71.Text)
            cb2 = "克"
            Dim tt_zhucheng As String
            ' Here yl is multiplied by the number in ComboBox71. For example, yl 10 with 1.5 gives
            ' 15. Val turns non-numeric text into 0, which gives zero amounts.
            comm2.CommandText = " select zhucheng,(trim(zhucheng)&trim(yfa)&trim(yl*'" & S22 & "')&'" & cb2 & "') AS zyo from FJZC where id=" & iidd & "  order  by  yl  desc " : comm2.Connection = conn2
            Dim dr2 As OleDbDataReader = comm2.ExecuteReader
            While dr2.Read
                zy_zhucheng = dr2.Item("zyo")
                tt_zhucheng = Trim(dr2.Item("zhucheng"))
                ' ListBox10 holds bare herb names and ListBoxycfy holds the matching display
                ' lines, so a herb already chosen is not added again.
                If Me.ListBox10.Items.Contains(tt_zhucheng) = False And Me.ListBoxycfy.Items.Contains(zy_zhucheng) = False Then
                    Me.ListBoxycfy.Items.Add(zy_zhucheng)
                    Me.ListBox10.Items.Add(tt_zhucheng)

                End If
            End While
            dr2.Close() : conn2.Close()
            ' The caption shows how many lines ListBoxycfy holds after the merge.
            Dim S21 As String = Me.ListBoxycfy.Items.Count
            xinshang = "共有中药" : Dim zzyzshu As String = "味" : Me.GroupBox2.Text = "已选方药" & "(" & xinshang & S21 & zzyzshu & ")"
        End If
    End Sub


    Private Sub ComboBox3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox3.Click
        ' Click and SelectedIndexChanged both copy the combo text into TextBox4, so both mouse and
        ' keyboard choices reach it.
        Me.TextBox4.Text = ComboBox3.Text
    End Sub

    Private Sub ComboBox3_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox3.SelectedIndexChanged
        Me.TextBox4.Text = ComboBox3.Text
    End Sub


    Private Sub ListBoxzczz_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListBoxzczz.Click
        Dim class1 As New HerbProbabilityUpdater
        Me.Cursor = Cursors.AppStarting
        Dim ByteI As Int16
        Dim ByteI_1 As Int16
        Dim CXZZ As String = ""
        ' Looks for the current entry in ListBoxyxzz, either plain or followed by the check mark;
        ' CXZZ receives a marker string when it is found.
        For ByteI_1 = Me.ListBoxyxzz.Items.Count - 1 To 0 Step -1
            If ListBoxyxzz.Items.Item(ByteI_1) = ListBoxzczz.Text Or ListBoxyxzz.Items.Item(ByteI_1) = ListBoxzczz.Text & "√" Then
                CXZZ = "rttyu"
            End If
        Next

        If CXZZ = "rttyu" Then
            MsgBox(Me.ListBoxzczz.Text & "已存在")
        Else
            ' bansuizz1_zhongyao runs before the selected entries are moved.
            class1.bansuizz1_zhongyao()
            ' The loop runs backwards so that RemoveAt does not shift the indexes still to be
            ' visited.
            For ByteI = Me.ListBoxzczz.Items.Count - 1 To 0 Step -1
                If Me.ListBoxzczz.GetSelected(ByteI) = True Then
                    Me.ListBoxyxzz.Items.Add(Trim(Me.ListBoxzczz.Items.Item(ByteI)))
                    Me.ListBoxzczz.Items.RemoveAt(ByteI)
                End If
            Next

        End If
        ' These helpers run whether or not the entry was already present.
        class1.PopulateHerbComboBoxes()
        class1.LoadSyndromeItems()
        Me.Cursor = Cursors.Default : Label26.Text = Me.ListBoxzyzx.Items.Count
    End Sub
    Private Sub ListBoxyxzz_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListBoxyxzz.Click
        Dim class1 As New HerbProbabilityUpdater
        Me.Cursor = Cursors.WaitCursor
        ' ComboBox67 to ComboBox70 are cleared and bansuizz2_zhongyao runs only when an entry is
        ' selected. The two calls after this block run every time.
        If Me.ListBoxyxzz.Text <> "" Then '如果不是空值
            ComboBox70.Text = ""
            ComboBox69.Text = ""
            ComboBox68.Text = ""
            ComboBox67.Text = ""
            class1.bansuizz2_zhongyao()
        End If
        class1.PopulateHerbComboBoxes()
        class1.ShowPathogenesisList()
        Me.Cursor = Cursors.Default
    End Sub

End Class
