' Drives a lookup form: clicking a name in ListBox3 shows its description, fills ListBox4 from its
' xyjb value, fills the two checked lists from hzjc, and lists zzmc names in ListBox1. Clicking an
' entry in ListBox4 shows its own description, can rebuild ListBox3, and lists its zzmc names in
' ListBox2. Each lookup opens its own OleDb connection from strCon_sjk, runs one query and closes
' it; names are matched after passing through wrapper.EncryptData and read back through
' wrapper.DecryptData. The handlers share state through the lists, so the order of clicks changes
' what appears, and Button62 hands the results to GLEHR and disposes the form.
Imports System.Data.OleDb
Public Class xyjbzd
    Private Sub ListBox3_Click1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListBox3.Click
        Dim xyjbmc As String = ""
        If ListBox3.Text <> "" Then
            RichTextBox2.Text = ""
            TextBoxxyjb.Text = ""

            Dim temp() As String
            Dim temp1() As String
            Dim mc As String
            mc = Trim(ListBox3.Text)
            ' Only the text before the first underscore is used, so an entry "X_2" is looked up as
            ' "X".
            If InStr(mc, "_") > 0 Then
                temp1 = mc.Split("_")
                xyjbmc = temp1(0)
            Else
                xyjbmc = Trim(ListBox3.Text)
            End If


            Dim strsoldier As OleDbConnection = New OleDbConnection(strCon_sjk)
            Dim DBcommSC As OleDbCommand = New OleDbCommand
            strsoldier.Open()

            ' Keeps this default only when no row matches, and then it goes unused because the
            ' ListBox4 fill below runs only when rows exist.
            Dim myXyjb As String = "无相关疾病"

            DBcommSC.CommandText = "select id,binji,sm,xyjb    from xyjb  where  xy_zzmc=? "
            DBcommSC.Parameters.AddWithValue("?", wrapper.EncryptData(xyjbmc))
            DBcommSC.Connection = strsoldier
            Dim DBread As OleDbDataReader = DBcommSC.ExecuteReader()
            Dim xybj As String
            Dim xysm As String
            Dim id As Integer
            If DBread.HasRows Then
                While DBread.Read
                    xybj = DBread.Item("binji")
                    xysm = DBread.Item("sm")
                    myXyjb = Trim(DBread.Item("xyjb"))
                    id = DBread.Item("id")
                    ' Exactly one of the four branches runs per row, picking the text by which of
                    ' binji and sm equal the marker "cccccccc"; with several rows, the last row's
                    ' text, xyjb and id are what remain.
                    If xybj = "cccccccc" And xysm <> "cccccccc" Then
                        RichTextBox2.Text = "疾病说明：" & vbNewLine & xysm
                    End If
                    If xysm = "cccccccc" And xybj <> "cccccccc" Then
                        RichTextBox2.Text = "疾病说明：" & vbNewLine & xybj
                    End If
                    If xybj = "cccccccc" And xysm = "cccccccc" Then
                        RichTextBox2.Text = "疾病说明：" & vbNewLine & "暂无"
                    End If
                    If xybj <> "cccccccc" And xysm <> "cccccccc" Then
                        RichTextBox2.Text = "疾病说明：" & vbNewLine & xybj & vbNewLine & xysm
                    End If
                End While

                ' ListBox4 is filled only while it is empty, so later clicks on ListBox3 keep its
                ' earlier entries; a xyjb value with no "|" adds nothing.
                If ListBox4.Items.Count = 0 Then
                    If InStr(myXyjb, "|") > 0 Then
                        ' The upper bound is the count of "|" characters: for "A|B|C" it is 5 - 3
                        ' = 2, so indices 0 to 2 add A, B and C.
                        For a = 0 To Len(myXyjb) - Len(Replace(myXyjb, "|", ""))
                            temp = Split(myXyjb, "|")
                            ListBox4.Items.Add(temp(a))
                        Next
                    End If
                End If
            End If

            DBread.Close()
            DBcommSC.Dispose()
            strsoldier.Close()
            strsoldier.Dispose()

            CheckedListBox3.Items.Clear()
            CheckedListBox1.Items.Clear()

            Dim strsoldierSG As OleDbConnection = New OleDbConnection(strCon_sjk)
            Dim DBcommSSFC As OleDbCommand = New OleDbCommand
            strsoldierSG.Open()
            Dim DBcommZZ As OleDbCommand = New OleDbCommand
            DBcommZZ.Connection = strsoldierSG

            ' id is the last row's id from the first query, or 0 when that query returned no rows,
            ' and it is joined into the SQL text as a number.
            DBcommSSFC.CommandText = "select zyfjmc,zhifa    from hzjc  where  id=" & id
            DBcommSSFC.Connection = strsoldierSG
            Dim DBreadSSFC As OleDbDataReader = DBcommSSFC.ExecuteReader()
            If DBreadSSFC.HasRows Then
                While DBreadSSFC.Read
                    ' CheckedListBox3 skips rows whose zhifa is the marker, while every row adds
                    ' its decrypted zyfjmc to CheckedListBox1, the only checked list Button62
                    ' reads.
                    If DBreadSSFC.Item("zhifa") <> "cccccccc" Then
                        CheckedListBox3.Items.Add(DBreadSSFC.Item("zhifa"))
                    End If
                    CheckedListBox1.Items.Add(Trim(wrapper.DecryptData(DBreadSSFC.Item("zyfjmc"))))
                End While
            End If
            DBreadSSFC.Close()
            DBcommSSFC.Dispose()
            strsoldierSG.Close()
            strsoldierSG.Dispose()

            Dim strsoldier1 As OleDbConnection = New OleDbConnection(strCon_sjk)
            Dim DBcomm1 As OleDbCommand = New OleDbCommand
            strsoldier1.Open()

            ListBox1.Items.Clear()
            Dim DBcommdingwei As OleDbCommand = New OleDbCommand
            DBcommdingwei.Connection = strsoldier1
            DBcomm1.CommandText = "select zzmc from xyjb,zz where xy_zzmc=? and xyjb.id=zz.id"
            DBcomm1.Parameters.AddWithValue("?", wrapper.EncryptData(xyjbmc))
            DBcomm1.Connection = strsoldier1
            Dim DBreadding As OleDbDataReader = DBcomm1.ExecuteReader()
            If DBreadding.HasRows Then
                Dim zzmc As String
                While DBreadding.Read
                    zzmc = wrapper.DecryptData(DBreadding.Item("zzmc"))
                    ' A name already in ListBox1 or in ListBox2 (filled by the ListBox4 click) is
                    ' skipped, so clicking ListBox4 first keeps its names out of ListBox1.
                    If ListBox1.Items.Contains(zzmc) = False And ListBox2.Items.Contains(zzmc) = False Then
                        ListBox1.Items.Add(zzmc)
                    End If
                End While
            End If
            DBreadding.Close()
            strsoldier1.Close()
            strsoldier1.Dispose()
            DBcomm1.Dispose()

            ' Set only after all three lookups; Button62 copies this box into WesternDiseaseName.
            TextBoxxyjb.Text = xyjbmc

        End If
    End Sub

    Private Sub ListBox_XYJBSSXT_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListBox_XYJBSSXT.Click
        ' Clears the description, both checked lists and the name box before fkjb2 runs, so
        ' details of the previous selection do not stay on screen.
        RichTextBox2.Text = ""
        CheckedListBox3.Items.Clear()
        CheckedListBox1.Items.Clear()
        TextBoxxyjb.Text = ""
        Dim cls As HerbProbabilityUpdater = New HerbProbabilityUpdater
        cls.fkjb2()
    End Sub

    Private Sub Button62_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button62.Click
        Me.Cursor = Cursors.AppStarting
        Dim clss As HerbProbabilityUpdater = New HerbProbabilityUpdater
        WesternDiseaseName = TextBoxxyjb.Text
        TcmDiseaseName = TextBox_qrxyjb.Text
        ' The probability update runs only when SecretTokenA equals this literal and at least one
        ' of the two name boxes is non-empty.
        If SecretTokenA = "cccccccccc" Then
            If TextBox_qrxyjb.Text <> "" Or TextBoxxyjb.Text <> "" Then
                clss.UpdateDiseaseHerbProbabilities()
            End If

        End If
        ' PhysicalSignsRecord is not reset here, so each click appends the checked CheckedListBox1
        ' items after whatever it already held, one per line.
        For i = 0 To CheckedListBox1.Items.Count - 1
            If CheckedListBox1.GetItemChecked(i) Then
                PhysicalSignsRecord = PhysicalSignsRecord & vbNewLine & CheckedListBox1.Items(i)
            End If
        Next
        ' The collected items are appended to GLEHR's TextBox_zysz under a label only when there
        ' is something to add; TextBox_blxyzd is overwritten each time.
        If PhysicalSignsRecord <> "" Then
            中医疾病辨治_辅助_系统.GLEHR.TextBox_zysz.Refresh()
            中医疾病辨治_辅助_系统.GLEHR.TextBox_zysz.Text = Trim(中医疾病辨治_辅助_系统.GLEHR.TextBox_zysz.Text & vbNewLine & "体查及理化检查：" & PhysicalSignsRecord)
        End If
        中医疾病辨治_辅助_系统.GLEHR.TextBox_blxyzd.Text = "西医疾病：" & WesternDiseaseName & vbNewLine & "中医病证：" & TcmDiseaseName

        Me.Cursor = Cursors.Default

        Dim myProcess As Process = Process.GetCurrentProcess
        TrimWorkingSet(myProcess)
        Dim myProcessGL As Process = Process.GetCurrentProcess
        TrimWorkingSet(myProcessGL)
        ' Closes this form once the names and items have been written to GLEHR.
        Dispose()

    End Sub

    ''' <summary>
    ''' Mirrors the ListBox3 handler for ListBox4 entries, with the zyjb table in place of xyjb, and
    ''' fills ListBox2 instead of ListBox1.
    ''' </summary>
    Private Sub ListBox4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListBox4.Click
        If ListBox4.Text <> "" Then
            RichTextBox1.Text = ""
            Dim zyjbmci As String = ListBox4.Text
            ' Text before the first underscore is the name; text without "_" is used whole.
            Dim temp() As String = zyjbmci.Split("_")
            Dim zyjbmc As String = temp(0)

            Dim strsoldier As OleDbConnection = New OleDbConnection(strCon_sjk)
            Dim DBcommSC As OleDbCommand = New OleDbCommand
            strsoldier.Open()
            Dim myZyjb As String = "无相关疾病"

            DBcommSC.CommandText = "select binji,sm,xyjb    from zyjb  where  zy_zzmc=?  "
            DBcommSC.Parameters.AddWithValue("?", wrapper.EncryptData(zyjbmc))
            DBcommSC.Connection = strsoldier
            Dim DBread As OleDbDataReader = DBcommSC.ExecuteReader()
            Dim binji As String
            Dim zysm As String
            If DBread.HasRows Then
                While DBread.Read
                    binji = DBread.Item("binji")
                    zysm = DBread.Item("sm")
                    myZyjb = DBread.Item("xyjb")
                    If binji = "cccccccc" And zysm <> "cccccccc" Then
                        RichTextBox1.Text = "中医疾病说明：" & vbNewLine & zysm
                    End If
                    If zysm = "cccccccc" And binji <> "cccccccc" Then
                        RichTextBox1.Text = "中医疾病说明：" & vbNewLine & binji
                    End If
                    If binji = "cccccccc" And zysm = "cccccccc" Then
                        RichTextBox1.Text = "中医疾病说明：" & vbNewLine & "暂无"
                    End If
                    If binji <> "cccccccc" And zysm <> "cccccccc" Then
                        RichTextBox1.Text = "中医疾病说明：" & vbNewLine & binji & vbNewLine & zysm
                    End If
                End While
                ' ListBox3 is rebuilt from the last row's xyjb only when WesternDiseaseFlag is 0;
                ' unlike the ListBox3 handler, a value with no "|" is added as a single entry.
                If WesternDiseaseFlag = 0 Then
                    ListBox3.Items.Clear()
                    If Len(myZyjb) - Len(Replace(myZyjb, "|", "")) > 0 Then
                        Dim temp1() As String
                        For a = 0 To Len(myZyjb) - Len(Replace(myZyjb, "|", ""))
                            temp1 = Split(myZyjb, "|")
                            ListBox3.Items.Add(temp1(a))
                        Next
                    Else
                        ListBox3.Items.Add(myZyjb)
                    End If
                End If
            End If
            ' Set even when no row matched, and Button62 passes this box on as TcmDiseaseName.
            TextBox_qrxyjb.Text = zyjbmc


            DBread.Close()
            strsoldier.Close()
            strsoldier.Dispose()
            DBcommSC.Dispose()

            Dim strsoldier11 As OleDbConnection = New OleDbConnection(strCon_sjk)
            Dim DBcommAA As OleDbCommand = New OleDbCommand
            strsoldier11.Open()
            ' Rows come in ascending id order and each one overwrites zyid, so the largest
            ' matching id wins; with no match zyid stays 0.
            DBcommAA.CommandText = "select id  from zyjb where  zy_zzmc=? order by id asc"
            DBcommAA.Parameters.AddWithValue("?", wrapper.EncryptData(zyjbmc))

            DBcommAA.Connection = strsoldier11
            Dim DBreadAA As OleDbDataReader = DBcommAA.ExecuteReader()
            Dim zyid As Integer = 0
            If DBreadAA.HasRows Then
                While DBreadAA.Read

                    zyid = DBreadAA.Item("id")

                End While
            End If
            DBreadAA.Close()
            strsoldier11.Close()
            strsoldier11.Dispose()
            DBcommAA.Dispose()


            Dim strsoldier1 As OleDbConnection = New OleDbConnection(strCon_sjk)
            Dim DBcommSC1 As OleDbCommand = New OleDbCommand
            ListBox2.Items.Clear()
            strsoldier1.Open()
            ' zyid is joined into the SQL text as a number, so a name with no zyjb row queries
            ' id=0.
            DBcommSC1.CommandText = " select zzmc  from zz where  id=" & zyid
            Dim zzmc As String = ""
            DBcommSC1.Connection = strsoldier1
            Dim DBread1 As OleDbDataReader = DBcommSC1.ExecuteReader()

            While DBread1.Read
                zzmc = wrapper.DecryptData(DBread1.Item("zzmc"))
                ' ListBox2 was cleared before this query, so Contains only removes duplicates
                ' within this one result.
                If ListBox2.Items.Contains(zzmc) = False Then
                    ListBox2.Items.Add(zzmc)
                End If
            End While

            DBread1.Close()
            DBcommSC1 = Nothing
            strsoldier1.Close()
            strsoldier1.Dispose()


        End If
    End Sub

    Private Sub xyjbzd_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Trims the working set of the current process when the form loads; Button62 makes the
        ' same two calls before disposing the form.
        Dim myProcess As Process = Process.GetCurrentProcess
        TrimWorkingSet(myProcess)
        Dim myProcessGL As Process = Process.GetCurrentProcess
        TrimWorkingSet(myProcessGL)
    End Sub

    Private Sub ListBox4_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListBox4.SelectedIndexChanged

    End Sub

    Private Sub ListBox3_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListBox3.SelectedIndexChanged

    End Sub
End Class
