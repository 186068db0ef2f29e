Imports System.Data.OleDb

Partial Public Class HerbProbabilityUpdater
    ''' <summary>
    ''' GLEHR's 删除: deletes the visit picked in GLEHR.ListBox1, whose items read "id2 name", seven
    ''' spaces, then the visit time. As in Form1's 删除病人, the row must match both name and id2.
    ''' </summary>
    Sub schz()
        If GLEHR.ListBox1.Text <> "" Then
            Dim msgg() As String = Split(GLEHR.ListBox1.Text, "       ")
            Dim bbb() As String = Split(msgg(0), " ")
            Dim bbb2 As String = String.Join(" ", bbb, 1, bbb.Length - 1)
            If MsgBox("需要删除 " & bbb2 & "?", MsgBoxStyle.YesNo) = vbYes Then
                Dim conn As New OleDbConnection(strCon)
                Dim cmd As New OleDbCommand
                conn.Open()
                cmd.Connection = conn
                cmd.CommandText = "delete from zhuanzhebl where 患者姓名=? and id2 =?"
                cmd.Parameters.AddWithValue("@xm", bbb2)
                cmd.Parameters.AddWithValue("@id2", CLng(bbb(0)))
                cmd.ExecuteNonQuery()
                cmd.Dispose()
                conn.Close()
                conn.Dispose()
                MsgBox("已删除" + bbb2)
            End If
        End If
    End Sub

    ''' <summary>
    ''' zhusu's 确认主症, first half of Form1's ComboBox_hzzyzz_SelectedIndexChanged: every name in
    ''' zhusu's hidden ListBox2 that contains the main symptom offers its bracketed part, so "A(B)"
    ''' gives B. The accompanying list and text are emptied first. While a Western disease is
    ''' chosen nothing is offered.
    ''' </summary>
    Public Sub jrbszz()
        zhusu.CheckedListBox_xgjbzz.Items.Clear()
        zhusu.TextBox_ZZBSZZ.Text = ""
        If zhusu.ComboBox_xyjbmc.Text = "" Then
            For i As Integer = 0 To zhusu.ListBox2.Items.Count - 1
                If InStr(zhusu.ListBox2.Items.Item(i), zhusu.ComboBox_hzzyzz.Text) > 0 Then
                    Dim strs() As String = Split(CStr(zhusu.ListBox2.Items.Item(i)), "(")
                    Dim WXZZ As String = String.Join(")", Split(String.Join("(", strs, 1, strs.Length - 1), ")"), 0, 1)
                    If WXZZ <> "" And Not zhusu.CheckedListBox_xgjbzz.Items.Contains(WXZZ) And WXZZ <> zhusu.ComboBox_hzzyzz.Text Then
                        zhusu.CheckedListBox_xgjbzz.Items.Add(WXZZ)
                    End If
                End If
            Next
        End If
    End Sub

    ''' <summary>
    ''' Second half: the symptoms of the TCM disease named like the main symptom, filtered by
    ''' GLEHR's sex as zhusu's search is, join the list; Label2 shows the count.
    ''' </summary>
    Public Sub jrbszz1()
        If zhusu.ComboBox_xyjbmc.Text = "" Then
            Dim zbcon As New OleDbConnection(strCon_sjk)
            Dim zbcom As New OleDbCommand
            zbcon.Open()
            zbcom.CommandText = "select  zzmc  from zz,zyjb where  zz.id=zyjb.id and  zy_zzmc = ?"
            zbcom.Parameters.AddWithValue("?", wrapper.EncryptData(zhusu.ComboBox_hzzyzz.Text))
            ' 男 leaves out rows tagged GynecologyCode, 女 those tagged InternalMedicineCode.
            If GLEHR.ComboBox_xb.Text = "男" Or GLEHR.ComboBox_xb.Text = "女" Then
                zbcom.CommandText = zbcom.CommandText & " and zz.zzfk<>?"
                zbcom.Parameters.AddWithValue("?", If(GLEHR.ComboBox_xb.Text = "男", GynecologyCode, InternalMedicineCode))
            End If
            zbcom.Connection = zbcon
            Dim zbdr As OleDbDataReader = zbcom.ExecuteReader
            If zbdr.HasRows Then
                Do While zbdr.Read()
                    Dim zzmc As String = wrapper.DecryptData(CStr(zbdr("zzmc")))
                    If Not zhusu.CheckedListBox_xgjbzz.Items.Contains(zzmc) Then zhusu.CheckedListBox_xgjbzz.Items.Add(zzmc)
                Loop
                TcmDiseaseName = zhusu.ComboBox_hzzyzz.Text
            End If
            zbdr.Close()
            zbcom.Dispose()
            zbcon.Close()
            zbcon.Dispose()
        End If
        zhusu.Label2.Text = "伴随症状(" & zhusu.CheckedListBox_xgjbzz.Items.Count & ")"
    End Sub

    ''' <summary>
    ''' The ticked accompanying symptoms, comma-separated as jianzhen splits them, into
    ''' TextBox_ZZBSZZ; zhusu's 确认 writes that text after "伴".
    ''' </summary>
    Public Sub hqbszzz()
        Dim bs As String = ""
        For Each it As Object In zhusu.CheckedListBox_xgjbzz.CheckedItems
            bs = bs & "," & CStr(it)
        Next
        zhusu.TextBox_ZZBSZZ.Text = Mid(bs, 2)
    End Sub

    ''' <summary>
    ''' 载入疾病: the disease categories into zhusu's ListBox1, or into the list given (Form1's
    ''' ComboBox_xyjbfk), once each. A category is the part of xyjb.tezheng after its first "|", as
    ''' xjjbyzz takes it for the box fkjb3 matches with tezheng like, and only status=0 rows count,
    ''' as in fkjb3.
    ''' </summary>
    Public Sub fkjb(Optional ByVal items As IList = Nothing)
        If items Is Nothing Then items = zhusu.ListBox1.Items
        items.Clear()
        Dim cnn As New OleDbConnection(strCon_sjk)
        Dim cmd As New OleDbCommand
        cnn.Open()
        cmd.CommandText = " select tezheng from xyjb where status=0 group by tezheng"
        cmd.Connection = cnn
        Dim rdr1 As OleDbDataReader = cmd.ExecuteReader
        While rdr1.Read()
            Dim xys() As String = Split(Trim(rdr1("tezheng")), "|")
            Dim xtez As String = String.Join("|", xys, 1, xys.Length - 1)
            If xtez <> "" And Not items.Contains(xtez) Then items.Add(xtez)
        End While
        rdr1.Close()
        cmd.Dispose()
        cnn.Close()
        cnn.Dispose()
    End Sub
End Class
