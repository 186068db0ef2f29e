' Handlers for the herb and diagnosis controls on Form1, each opening its own OleDb connection
' from strCon_sjk. Picking an herb in one of the herb combo boxes writes its bare name into
' ComboBoxywxc, loads that herb's notes into RichTextBoxzysm, and highlights the current syndrome
' term inside them. It then reads the linked names from table zz and appends "√" to matching
' entries in ListBoxyxzz. Names are stored encrypted, so each lookup key goes through
' wrapper.EncryptData and each name read back through wrapper.DecryptData. Other handlers add an
' herb and its dose to the prescription lists, and fill the disease-name list from typed text.
Imports System.Data.OleDb

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' 佐药 and 主药: the herb picked in either box, its notes and its symptoms ticked in ListBoxyxzz.
    ''' </summary>
    Private Sub ComboBox_zyao_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox_zyao.SelectedIndexChanged, ComboBox_zy.SelectedIndexChanged
        ' Stays 0 unless a zhongyao row with non-empty notes is read, and the zz query below then
        ' looks up id 0.
        Dim C_id As Integer
        ' Both combo boxes share this handler, so the text always comes from whichever box raised
        ' the event.
        If CType(sender, ComboBox).Text <> "" Then
            Dim M1 As String = CType(sender, ComboBox).Text
            ' Only the part before the first underscore is the herb name: "A_B" gives "A", and
            ' text without "_" is kept whole.
            Dim M2 As String() = M1.Split("_")
            Dim M As String = M2(0)
            Me.ComboBoxywxc.Text = M
            Me.RichTextBoxzysm.Clear()
            Using OleDbConnection_sjks As New OleDbConnection(strCon_sjk)
            Dim OleDbCommand_sjks As New OleDbCommand
            OleDbConnection_sjks.Open()
            OleDbCommand_sjks.CommandText = " select id, zy_zhengxing, sm from zhongyao   where zhongyao_zzmc= ?"
            ' zhongyao_zzmc holds encrypted names, so the key is encrypted before the comparison
            ' rather than decrypting every row.
            OleDbCommand_sjks.Parameters.AddWithValue("?", wrapper.EncryptData(M))
            OleDbCommand_sjks.Connection = OleDbConnection_sjks
            Dim OleDbDataReader_sjks As OleDbDataReader = OleDbCommand_sjks.ExecuteReader()
            If OleDbDataReader_sjks.HasRows Then
                ' Each row overwrites the notes box and C_id, so with several matching rows the
                ' last one wins, and C_id is taken only from rows whose sm is not empty.
                Do While OleDbDataReader_sjks.Read()
                    If Not IsDBNull(OleDbDataReader_sjks("sm")) AndAlso CStr(OleDbDataReader_sjks("sm")) <> "" Then
                        Me.RichTextBoxzysm.Text = OleDbDataReader_sjks("sm")
                        C_id = OleDbDataReader_sjks("id")
                    Else
                        Me.RichTextBoxzysm.Text = "没有说明"
                    End If
                    ' Notes turn red when the herb's zy_zhengxing field contains "毒" (toxic) and
                    ' black otherwise.
                    If InStr(OleDbDataReader_sjks("zy_zhengxing"), "毒") > 0 Then
                        Me.RichTextBoxzysm.ForeColor = Color.Red
                    Else
                        Me.RichTextBoxzysm.ForeColor = Color.Black
                    End If
                Loop
                Dim TSX As String
                ' The search term is the current syndrome text up to its first "(": "X(Y)" gives
                ' "X".
                If InStr(ComboBox_hzzyzz.Text, "(") > 0 Then
                    Dim YYH As String = ComboBox_hzzyzz.Text
                    Dim SEPARATOR As Char() = {"("}
                    Dim YYA As String() = YYH.Split(SEPARATOR)
                    TSX = YYA(0)
                Else
                    TSX = ComboBox_hzzyzz.Text
                End If
                Dim index As Integer = CStr(0)
                ' Find returns -1 when the term is absent, which skips the highlighting.
                index = CStr(Me.RichTextBoxzysm.Find(TSX))
                Dim ss As Color
                If index >= 0 Then
                    Me.RichTextBoxzysm.SelectionColor = Color.Blue

                    Me.RichTextBoxzysm.ScrollToCaret()
                    Me.RichTextBoxzysm.Focus()
                    Me.RichTextBoxzysm.Select(index, TSX.Length)
                    index = CStr(index + TSX.Length)
                End If
            End If
            ' The first reader must be closed before a second command can run on the same OleDb
            ' connection.
            OleDbDataReader_sjks.Close()
            OleDbCommand_sjks = Nothing
            Dim OleDbCommand_sjk_yyb As New OleDbCommand
            ' C_id is an Integer, so the id is concatenated directly into the zz query text.
            OleDbCommand_sjk_yyb.CommandText = " select  zzmc from zz   where  id=" & C_id
            OleDbCommand_sjk_yyb.Connection = OleDbConnection_sjks
            Dim OleDbDataReader_sjk_yyb As OleDbDataReader = OleDbCommand_sjk_yyb.ExecuteReader()
            If OleDbDataReader_sjk_yyb.HasRows Then
                Do While OleDbDataReader_sjk_yyb.Read()
                    Dim zzzz As Short
                    ' Walks the list from the end; the loop bounds are evaluated once, at the
                    ' start.
                    For zzzz = Me.ListBoxyxzz.Items.Count - 1 To 0 Step -1
                        ' An entry is marked when its trimmed text occurs anywhere in the
                        ' decrypted zz name. A marked entry now ends in "√", so it matches again
                        ' only if the stored name also contains that mark.
                        If InStr(wrapper.DecryptData(OleDbDataReader_sjk_yyb("zzmc")), Trim(ListBoxyxzz.Items(zzzz))) > 0 Then
                            Me.ListBoxyxzz.Items(zzzz) = ListBoxyxzz.Items(zzzz) & "√"

                        End If
                    Next
                Loop
            End If
            OleDbDataReader_sjk_yyb.Close()
            OleDbCommand_sjk_yyb = Nothing
            ' The Using block disposes the connection even if a query throws; these calls close it
            ' on the normal path.
            OleDbConnection_sjks.Close()
            OleDbConnection_sjks.Dispose()
            End Using
        End If
    End Sub

    ''' <summary>
    ''' Same steps as the shared handler above, for ComboBoxsiyao, but the connection is not wrapped
    ''' in Using, so it is disposed only when no query throws.
    ''' </summary>
    Private Sub ComboBoxsiyao_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBoxsiyao.SelectedIndexChanged
        Dim C_id As Integer
        If ComboBoxsiyao.Text <> "" Then
            Dim M1 As String = ComboBoxsiyao.Text
            Dim M2 As String() = M1.Split("_")
            Dim M As String = M2(0)
            Me.ComboBoxywxc.Text = M
            Me.RichTextBoxzysm.Clear()
            Dim OleDbConnection_sjks As New OleDbConnection(strCon_sjk)
            Dim OleDbCommand_sjks As New OleDbCommand
            OleDbConnection_sjks.Open()
            OleDbCommand_sjks.CommandText = " select id, zy_zhengxing, sm from zhongyao   where zhongyao_zzmc= ?"
            OleDbCommand_sjks.Parameters.AddWithValue("?", wrapper.EncryptData(M))
            OleDbCommand_sjks.Connection = OleDbConnection_sjks
            Dim OleDbDataReader_sjks As OleDbDataReader = OleDbCommand_sjks.ExecuteReader()
            If OleDbDataReader_sjks.HasRows Then
                Do While OleDbDataReader_sjks.Read()
                    If Not IsDBNull(OleDbDataReader_sjks("sm")) AndAlso CStr(OleDbDataReader_sjks("sm")) <> "" Then
                        Me.RichTextBoxzysm.Text = OleDbDataReader_sjks("sm")
                        C_id = OleDbDataReader_sjks("id")
                    Else
                        Me.RichTextBoxzysm.Text = "没有说明"
                    End If
                    If InStr(OleDbDataReader_sjks("zy_zhengxing"), "毒") > 0 Then
                        Me.RichTextBoxzysm.ForeColor = Color.Red
                    Else
                        Me.RichTextBoxzysm.ForeColor = Color.Black
                    End If
                Loop
                Dim TSX As String
                If InStr(ComboBox_hzzyzz.Text, "(") > 0 Then
                    Dim YYH As String = ComboBox_hzzyzz.Text
                    Dim SEPARATOR As Char() = {"("}
                    Dim YYA As String() = YYH.Split(SEPARATOR)
                    TSX = YYA(0)
                Else
                    TSX = ComboBox_hzzyzz.Text
                End If
                Dim index As Integer = CStr(0)
                index = CStr(Me.RichTextBoxzysm.Find(TSX))
                Dim ss As Color
                If index >= 0 Then
                    Me.RichTextBoxzysm.SelectionColor = Color.Blue

                    Me.RichTextBoxzysm.ScrollToCaret()
                    Me.RichTextBoxzysm.Focus()
                    Me.RichTextBoxzysm.Select(index, TSX.Length)
                    index = CStr(index + TSX.Length)
                End If
            End If
            OleDbDataReader_sjks.Close()
            OleDbCommand_sjks = Nothing
            Dim OleDbCommand_sjk_yyb As New OleDbCommand
            OleDbCommand_sjk_yyb.CommandText = " select  zzmc from zz   where  id=" & C_id
            OleDbCommand_sjk_yyb.Connection = OleDbConnection_sjks
            Dim OleDbDataReader_sjk_yyb As OleDbDataReader = OleDbCommand_sjk_yyb.ExecuteReader()
            If OleDbDataReader_sjk_yyb.HasRows Then
                Do While OleDbDataReader_sjk_yyb.Read()
                    Dim zzzz As Short
                    For zzzz = Me.ListBoxyxzz.Items.Count - 1 To 0 Step -1
                        If InStr(wrapper.DecryptData(OleDbDataReader_sjk_yyb("zzmc")), Trim(ListBoxyxzz.Items(zzzz))) > 0 Then
                            Me.ListBoxyxzz.Items(zzzz) = ListBoxyxzz.Items(zzzz) & "√"

                        End If
                    Next
                Loop
            End If
            OleDbDataReader_sjk_yyb.Close()
            OleDbCommand_sjk_yyb = Nothing
            OleDbConnection_sjks.Close()
            OleDbConnection_sjks.Dispose()
        End If
    End Sub

    ''' <summary>
    ''' Loads and highlights herb notes like the other herb handlers, but the term to find comes
    ''' from Module1.ClinicalSyndromeNote, and matched list entries are moved rather than marked in
    ''' place.
    ''' </summary>
    Private Sub ComboBox_fanz_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles ComboBox_fanz.SelectedIndexChanged
        Dim C_id As Integer
        If ComboBox_fanz.Text <> "" Then
            Dim M1 As String = ComboBox_fanz.Text
            Dim M2 As String() = M1.Split("_")
            Dim M As String = M2(0)
            Me.ComboBoxywxc.Text = M
            Me.RichTextBoxzysm.Clear()
            Dim OleDbConnection_sjks As New OleDbConnection(strCon_sjk)
            Dim OleDbCommand_sjks As New OleDbCommand
            OleDbConnection_sjks.Open()
            OleDbCommand_sjks.CommandText = " select id, zy_zhengxing, sm from zhongyao   where zhongyao_zzmc= ?"
            OleDbCommand_sjks.Parameters.AddWithValue("?", wrapper.EncryptData(M))
            OleDbCommand_sjks.Connection = OleDbConnection_sjks
            Dim OleDbDataReader_sjks As OleDbDataReader = OleDbCommand_sjks.ExecuteReader()
            If OleDbDataReader_sjks.HasRows Then
                Do While OleDbDataReader_sjks.Read()
                    If Not IsDBNull(OleDbDataReader_sjks("sm")) AndAlso CStr(OleDbDataReader_sjks("sm")) <> "" Then
                        Me.RichTextBoxzysm.Text = OleDbDataReader_sjks("sm")
                        C_id = OleDbDataReader_sjks("id")
                    Else
                        Me.RichTextBoxzysm.Text = "没有说明"

                    End If
                    If InStr(OleDbDataReader_sjks("zy_zhengxing"), "毒") > 0 Then
                        Me.RichTextBoxzysm.ForeColor = Color.Red
                    Else
                        Me.RichTextBoxzysm.ForeColor = Color.Black
                    End If
                Loop
                Dim TSX As String
                ' The term is the text of Module1.ClinicalSyndromeNote before its first "(".
                If InStr(Module1.ClinicalSyndromeNote, "(") > 0 Then
                    Dim YYH As String = Module1.ClinicalSyndromeNote
                    Dim SEPARATOR As Char() = {"("}
                    Dim YYA As String() = YYH.Split(SEPARATOR)
                    TSX = YYA(0)
                Else
                    TSX = Module1.ClinicalSyndromeNote
                End If
                Dim index As Integer = CStr(0)
                index = CStr(Me.RichTextBoxzysm.Find(TSX))
                Dim ss As Color
                If index >= 0 Then
                    ' Only selects the found span; the colour, scrolling and focus steps of the
                    ' other handlers are absent here.
                    Me.RichTextBoxzysm.Select(index, TSX.Length)
                    index = CStr(index + TSX.Length)
                End If
            End If
            OleDbDataReader_sjks.Close()
            OleDbCommand_sjks = Nothing
            Dim OleDbCommand_sjk_yyb As New OleDbCommand
            OleDbCommand_sjk_yyb.CommandText = " select  zzmc from zz   where  id=" & C_id
            OleDbCommand_sjk_yyb.Connection = OleDbConnection_sjks
            Dim OleDbDataReader_sjk_yyb As OleDbDataReader = OleDbCommand_sjk_yyb.ExecuteReader()
            If OleDbDataReader_sjk_yyb.HasRows Then
                Do While OleDbDataReader_sjk_yyb.Read()
                    Dim zzzz As Short
                    For zzzz = Me.ListBoxyxzz.Items.Count - 1 To 0 Step -1
                        ' Requires the decrypted zz name to equal the trimmed entry exactly, not
                        ' merely contain it.
                        If wrapper.DecryptData(OleDbDataReader_sjk_yyb("zzmc")) = Trim(ListBoxyxzz.Items(zzzz)) Then
                            ' The marked copy is appended and the original removed, so a matched
                            ' entry moves to the end of the list. Since the walk runs downward,
                            ' removal only shifts entries above zzzz, which are already visited,
                            ' and appended copies are never revisited.
                            Me.ListBoxyxzz.Items.Add(wrapper.DecryptData(OleDbDataReader_sjk_yyb("zzmc")) + "√")
                            Me.ListBoxyxzz.Items.RemoveAt(zzzz)
                        End If
                    Next
                Loop
            End If
            OleDbDataReader_sjk_yyb.Close()
            OleDbCommand_sjk_yyb = Nothing
            OleDbConnection_sjks.Close()
            OleDbConnection_sjks.Dispose()
        End If
    End Sub


    ''' <summary>
    ''' Adds the herb named in ComboBoxywxc, with its dose, to the prescription lists and refreshes
    ''' the herb count label.
    ''' </summary>
    Private Sub Buttontjyw_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ClickButtonTjyw.Click
        Cursor = Cursors.WaitCursor
        Dim YaoWuYongLiangKeYong As String = ""

        Dim yyy As New HerbProbabilityUpdater
        ' Both an herb name and a dose are required; otherwise only a message box appears.
        If ComboBoxywxc.Text <> "" And ComboBoxyl.Text <> "" Then
            Dim YYM As String = ""
            YYM = Trim(ComboBoxywxc.Text)
            ' ListBox10 holds bare herb names and serves as the duplicate check, so one herb can
            ' be added once whatever its dose or preparation.
            If ListBox10.Items.Contains(YYM) = False Then
                Dim FuZi As String = ""
                If Me.ComboBoxyf.Text <> "" Then
                    FuZi = "(" + Me.ComboBoxyf.Text + ")"
                End If
                ' The prescription line is name, optional "(preparation)", dose and the ComboBox77
                ' text: name "A", preparation "B", dose "10" and unit "g" give "A(B)10g".
                YaoWuYongLiangKeYong = YYM + Trim(FuZi) + Trim(Me.ComboBoxyl.Text) + Trim(Me.ComboBox77.Text)
                ListBox10.Items.Add(YYM)
                ListBoxycfy.Items.Add(YaoWuYongLiangKeYong)
                ' The two HerbProbabilityUpdater calls run only while ListBoxfyzc is empty, in
                ' this order.
                If ListBoxfyzc.Items.Count = 0 Then
                    yyy.zhongyao_zxx()
                    yyy.LoadSyndromeItems()

                End If
            Else
                MsgBox(ComboBoxywxc.Text + "已存在")
            End If
        Else
            MsgBox("无药物或用量")
        End If
        ' The label is refreshed on every click, including rejected ones, and counts the lines in
        ' ListBoxycfy.
        Dim ssss As String = ListBoxycfy.Items.Count
        Dim yinyang As String = "共有中药"
        Dim yinyang1 As String = "味"

        Me.Label24.Text = ("已选方药(" & yinyang & ssss & yinyang1 & ")")

        ' TrimWorkingSet is called twice on the current process before the cursor is restored.
        TrimWorkingSet(Process.GetCurrentProcess)
        TrimWorkingSet(Process.GetCurrentProcess)
        Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Clears the disease detail controls before _diagnosisHelper.fkjb2 runs, so that call starts
    ''' from empty boxes.
    ''' </summary>
    Private Sub ListBox_XYJBSSXT_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListBox_XYJBSSXT.Click
        RichTextBox2.Text = ""
        CheckedListBox3.Items.Clear()
        CheckedListBox1.Items.Clear()
        ComboBoxxjb.Text = ""
        _diagnosisHelper.fkjb2()
    End Sub

    Private Sub ComboBox_xyjbmc_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox_xyjbmc.SelectedIndexChanged
        '根据中医证型，疗法，方剂，提供备选中医治则
        ComboBox_zztd.Text = ""
        ' The syndrome and treatment boxes are emptied first, so _diagnosisHelper.xjjbyzz fills
        ' them from scratch.
        ComboBox_hzzyzz.Items.Clear()
        ComboBox_hzzyzz.Text = ""
        ComboBox_xzbszz.Items.Clear()
        ComboBox_xzbszz.Text = ""
        TextBox_bszz.Text = ""
        _diagnosisHelper.xjjbyzz()
        ' The label changes only when items were found; with none it keeps its earlier text.
        If Me.ComboBox_hzzyzz.Items.Count > 0 Then
            Me.Label22.Text = "主要病证(" & Me.ComboBox_hzzyzz.Items.Count & ")"
        End If
    End Sub

    ''' <summary>
    ''' Searches the disease names on every keystroke; the combo list is cleared even when the text
    ''' becomes empty, while Label6 keeps its last value.
    ''' </summary>
    Private Sub TextBox1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox1.TextChanged
        Me.ComboBox_xyjbmc.Items.Clear()
        If TextBox1.Text <> "" Then
            Dim M2 As String = ""
            ' Only the last typed character is tested: M2 briefly holds its character code as
            ' text.
            M2 = AscW(Mid(Me.TextBox1.Text, Len(Me.TextBox1.Text), 1))
            ' A code outside 0 to 255, such as a Chinese character, sends the whole text through
            ' Simple3Des.GetChineseSpell; otherwise it is used as typed. So "abc" (last code 99)
            ' is searched as is, and mixed text ending in a Latin letter is not converted.
            If M2 < 0 Or M2 > 255 Then
                M2 = Simple3Des.GetChineseSpell(Me.TextBox1.Text)
            Else
                M2 = Me.TextBox1.Text
            End If
            Dim OleDbConnection_sjk40 As New OleDbConnection(strCon_sjk)
            Dim OleDbCommand_sjk40 As New OleDbCommand
            OleDbConnection_sjk40.Open()
            OleDbCommand_sjk40.CommandText = "select xy_zzmc from xyjb where  py like ? order by py asc "
            ' Wrapping the key in "%" makes the LIKE match it anywhere in py; results come back in
            ' py order.
            OleDbCommand_sjk40.Parameters.AddWithValue("?", "%" & M2 & "%")
            OleDbCommand_sjk40.Connection = OleDbConnection_sjk40
            Dim OleDbDataReader_sjk40 As OleDbDataReader = OleDbCommand_sjk40.ExecuteReader()

            If OleDbDataReader_sjk40.HasRows Then
                Dim MMM As String
                Do While OleDbDataReader_sjk40.Read()
                    MMM = wrapper.DecryptData(OleDbDataReader_sjk40("xy_zzmc"))
                    ComboBox_xyjbmc.Items.Add(Trim(MMM))
                Loop
                ' Label6 shows the count followed by "种", or "0" when nothing matches.
                Me.Label6.Text = ComboBox_xyjbmc.Items.Count & "种"
            Else
                Me.Label6.Text = CStr(0)
            End If
            OleDbDataReader_sjk40.Close()
            OleDbCommand_sjk40 = Nothing
            OleDbConnection_sjk40.Close()
            OleDbConnection_sjk40.Dispose()
        End If

    End Sub

    ''' <summary>
    ''' Unlike the herb combo handlers, this runs even when the text is empty and looks the name up
    ''' directly, without splitting at "_".
    ''' </summary>
    Private Sub ComboBoxywxc_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBoxywxc.SelectedIndexChanged
        Dim C_id As Integer
        ' Reset first so a lookup that finds no notes leaves no contraindication text from the
        ' previous herb.
        _contraindicationText = ""
        Dim OleDbConnection_sjks As New OleDbConnection(strCon_sjk)
        Dim OleDbCommand_sjks As New OleDbCommand
        OleDbConnection_sjks.Open()
        OleDbCommand_sjks.CommandText = " select id, zy_zhengxing,禁忌, sm from zhongyao  where zhongyao_zzmc= ?"
        OleDbCommand_sjks.Parameters.AddWithValue("?", wrapper.EncryptData(ComboBoxywxc.Text))
        OleDbCommand_sjks.Connection = OleDbConnection_sjks
        Dim OleDbDataReader_sjks As OleDbDataReader = OleDbCommand_sjks.ExecuteReader()
        If OleDbDataReader_sjks.HasRows Then
            Do While OleDbDataReader_sjks.Read()
                ' Here C_id is set for every row read, whether or not it has notes; only the last
                ' row's id reaches the zz query.
                C_id = OleDbDataReader_sjks("id")
                If Not IsDBNull(OleDbDataReader_sjks("sm")) AndAlso CStr(OleDbDataReader_sjks("sm")) <> "" Then
                    Me.RichTextBoxzysm.Text = OleDbDataReader_sjks("sm")
                    ' The 禁忌 field is read only when the notes are non-empty; otherwise
                    ' _contraindicationText stays as reset above.
                    _contraindicationText = OleDbDataReader_sjks("禁忌")
                Else
                    Me.RichTextBoxzysm.Text = "没有说明"
                End If
                If InStr(OleDbDataReader_sjks("zy_zhengxing"), "毒") > 0 Then
                    Me.RichTextBoxzysm.ForeColor = Color.Red
                Else
                    Me.RichTextBoxzysm.ForeColor = Color.Black
                End If
            Loop
            Dim TSX As String
            If InStr(ComboBox_hzzyzz.Text, "(") > 0 Then
                Dim YYH As String = ComboBox_hzzyzz.Text
                Dim SEPARATOR As Char() = {"("}
                Dim YYA As String() = YYH.Split(SEPARATOR)
                TSX = YYA(0)
            Else
                TSX = ComboBox_hzzyzz.Text
            End If
            Dim index As Integer = CStr(0)
            index = CStr(Me.RichTextBoxzysm.Find(TSX))
            Dim ss As Color
            If index >= 0 Then
                Me.RichTextBoxzysm.SelectionColor = Color.Blue

                Me.RichTextBoxzysm.ScrollToCaret()
                Me.RichTextBoxzysm.Focus()
                Me.RichTextBoxzysm.Select(index, TSX.Length)
                index = CStr(index + TSX.Length)
            End If
        End If
        OleDbDataReader_sjks.Close()
        Dim OleDbCommand_sjk_yyb As New OleDbCommand
        ' With no zhongyao row, C_id is 0 and the query looks up id 0.
        OleDbCommand_sjk_yyb.CommandText = " select  zzmc from zz   where  id=" & C_id
        OleDbCommand_sjk_yyb.Connection = OleDbConnection_sjks
        Dim OleDbDataReader_sjk_yyb As OleDbDataReader = OleDbCommand_sjk_yyb.ExecuteReader()
        If OleDbDataReader_sjk_yyb.HasRows Then
            Do While OleDbDataReader_sjk_yyb.Read()
                Dim zzzz As Short
                ' Same backward walk and substring marking as in the shared herb handler.
                For zzzz = Me.ListBoxyxzz.Items.Count - 1 To 0 Step -1
                    If InStr(wrapper.DecryptData(OleDbDataReader_sjk_yyb("zzmc")), Trim(ListBoxyxzz.Items(zzzz))) > 0 Then
                        Me.ListBoxyxzz.Items(zzzz) = ListBoxyxzz.Items(zzzz) & "√"

                    End If
                Next
            Loop
        End If
        OleDbDataReader_sjk_yyb.Close()
        OleDbCommand_sjk_yyb = Nothing
        OleDbConnection_sjks.Close()
        OleDbConnection_sjks.Dispose()
    End Sub
End Class
