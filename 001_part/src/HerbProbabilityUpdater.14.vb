' Database and UI helpers for a Windows Forms app that work directly on Form1's controls through
' its default instance. They fill combo boxes and the patient list from two OleDb databases
' (strCon_sjk and strCon), and insert a patient record built from form fields and Module1 values.
' They also rewrite or increment probility columns for entries chosen in list boxes. Lookups
' compare zzmc with wrapper.EncryptData output, and names read back go through
' wrapper.DecryptData, so both must match how the data was stored. Each database method opens its
' own connection and, on normal completion, closes it before returning; CompactDatabase2 swaps a
' database file on disk and IterateThroughControls recolours a control tree.
Imports System.Data.OleDb
Imports System.Text.RegularExpressions
Imports System.Runtime.InteropServices

Partial Public Class HerbProbabilityUpdater

    ''' <summary>
    ''' Fills ComboBoxywxc from the zhongyao table in the strCon_sjk database, then ComboBox_zhxm
    ''' from zhuanzhebl in the strCon database. Both boxes are cleared first, so calling this again
    ''' reloads them rather than adding duplicates.
    ''' </summary>
    Sub LoadMedicineNames()

        Form1.ComboBoxywxc.Items.Clear()
        Dim conn_sjk As New OleDbConnection(strCon_sjk)
        Dim cmd_sjk_tjzy As New OleDbCommand
        conn_sjk.Open()
        cmd_sjk_tjzy.CommandText = "select zhongyao_zzmc  from zhongyao  order by id asc"
        cmd_sjk_tjzy.Connection = conn_sjk
        Dim DataRis_sjk_tjzy As OleDbDataReader = cmd_sjk_tjzy.ExecuteReader
        Dim wcf As Integer = 0
        ' With no rows the loop is skipped and ComboBoxywxc stays empty after the Clear above.
        If DataRis_sjk_tjzy.HasRows Then
            While DataRis_sjk_tjzy.Read

                ' Each stored name goes through wrapper.DecryptData before display, in id order,
                ' so the box shows the readable form and not the stored column text.
                Form1.ComboBoxywxc.Items.Add(wrapper.DecryptData(CStr(DataRis_sjk_tjzy("zhongyao_zzmc"))))

            End While
        End If
        DataRis_sjk_tjzy.Close()
        conn_sjk.Close()
        conn_sjk.Dispose()
        cmd_sjk_tjzy.Dispose()

        Dim Connp As New OleDbConnection(strCon)
        Dim cmdp As New OleDbCommand

        Connp.Open()
        Form1.ComboBox_zhxm.Items.Clear()
        ' Names are added untrimmed in descending id2 order, and repeated names appear once per
        ' row.
        cmdp.CommandText = " select 患者姓名 from zhuanzhebl  order by id2 desc "
        cmdp.Connection = Connp

        Dim DataRisp As OleDbDataReader = cmdp.ExecuteReader
        While DataRisp.Read
            Form1.ComboBox_zhxm.Items.Add(DataRisp.Item("患者姓名"))
        End While
        cmdp.Dispose()
        DataRisp.Close()
        Connp.Dispose()
        Connp.Close()
    End Sub

    '保存患者信息
    Sub SavePatientInfo()

        ' Inserts one zhuanzhebl row built from Form1's fields and Module1 values, then marks the
        ' save menu item as done. If ExecuteNonQuery throws, the Finally block still releases the
        ' command and connection, but the exception propagates and the menu item and message below
        ' are skipped.
        Dim conn As New OleDbConnection(strCon)
        Dim cmd_insert As New OleDbCommand

        Dim cmd_update_mzbl As New OleDbCommand
        cmd_insert.Connection = conn
        Try
        conn.Open()

        Dim sqlmzblinsert As String
        ' OleDb binds "?" parameters by position, not by name, so the AddWithValue calls below
        ' must stay in exactly the order of these 26 columns; adding or moving a column means
        ' moving its parameter too.
        sqlmzblinsert = "insert into zhuanzhebl(id,患者姓名,拼音,性别,年龄1,年龄2,籍贯,民族,婚否,职业,住址,身份证号,联系方式,过敏,过去病史,主诉,现病史,中医四诊,疾病诊断,中医辨治,治疗,seme,方剂名称,治法,zyzx,bzmc)values(?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?) "
        cmd_insert.CommandText = sqlmzblinsert
        ' The id value is the current time as text at minute precision, so two saves within the
        ' same minute produce the same id text; LoadPatientList later formats this column as
        ' "yyyy-MM-dd HH:mm".
        cmd_insert.Parameters.AddWithValue("?", Format(Now, "yyyy/MM/dd HH:mm"))
        cmd_insert.Parameters.AddWithValue("?", Trim(Form1.ComboBox_zhxm1.Text))
        ' If GetChineseSpell returns Nothing, the If operator substitutes an empty string so the
        ' parameter always has a value.
        cmd_insert.Parameters.AddWithValue("?", If(Simple3Des.GetChineseSpell(Form1.ComboBox_zhxm1.Text), ""))
        cmd_insert.Parameters.AddWithValue("?", Trim(Form1.ComboBox_xb1.Text))
        cmd_insert.Parameters.AddWithValue("?", Trim(Form1.ComboBox_NL1.Text))
        cmd_insert.Parameters.AddWithValue("?", Trim(Form1.ComboBox2_1.Text))
        cmd_insert.Parameters.AddWithValue("?", Trim(Form1.ComboBox_jg1.Text))
        cmd_insert.Parameters.AddWithValue("?", Trim(Form1.ComboBox_mz1.Text))
        cmd_insert.Parameters.AddWithValue("?", Trim(Form1.ComboBox_Hｙ1.Text))
        cmd_insert.Parameters.AddWithValue("?", Trim(Form1.ComboBox_ZYE1.Text))
        cmd_insert.Parameters.AddWithValue("?", Trim(Form1.ComboBox_zuzi1.Text))
        cmd_insert.Parameters.AddWithValue("?", Trim(Form1.TextBox_sfzh1.Text))
        cmd_insert.Parameters.AddWithValue("?", Trim(Form1.ComboBo_lxfs1.Text))
        cmd_insert.Parameters.AddWithValue("?", Trim(Form1.TextBox_yegms1.Text))
        cmd_insert.Parameters.AddWithValue("?", Trim(Form1.TextBox_GQBS1.Text))
        cmd_insert.Parameters.AddWithValue("?", Trim(Form1.TextBox_zs.Text))
        cmd_insert.Parameters.AddWithValue("?", Trim(Form1.TextBox_xbs.Text))
        cmd_insert.Parameters.AddWithValue("?", Trim(Form1.TextBox_zysz.Text))
        cmd_insert.Parameters.AddWithValue("?", Trim(Form1.TextBox_blxyzd.Text))
        cmd_insert.Parameters.AddWithValue("?", Trim(Form1.TextBox_zybz.Text))
        cmd_insert.Parameters.AddWithValue("?", Trim(Module1.PrescriptionRecord))
        ' The seme column receives Module1.Gender and Module1.maix joined with no separator,
        ' trimmed as one string.
        cmd_insert.Parameters.AddWithValue("?", Trim(Module1.Gender & Module1.maix))
        cmd_insert.Parameters.AddWithValue("?", Trim(Module1.WesternDrugPrescription))
        cmd_insert.Parameters.AddWithValue("?", Trim(DiseaseTreatment))
        cmd_insert.Parameters.AddWithValue("?", Trim(Module1.DiagnosisNote))
        cmd_insert.Parameters.AddWithValue("?", Trim(Form1.DiagnosisBox.Text))
        cmd_insert.ExecuteNonQuery()
        Finally
        cmd_insert.Dispose()
        conn.Close()
        conn.Dispose()
        cmd_update_mzbl.Dispose()
        End Try

        ' Relabelling and disabling the menu item prevents the same form contents from being
        ' inserted twice.
        Form1.保存ToolStripMenuItem.Text = "已保存"

        Form1.保存ToolStripMenuItem.ForeColor = Color.Honeydew
        MsgBox("病人信息已保存")
        Form1.保存ToolStripMenuItem.Enabled = False
    End Sub

    ''' <summary>
    ''' Rebuilds ListBox1 with one text line per zhuanzhebl row, highest id2 first.
    ''' </summary>
    Sub LoadPatientList()
        Form1.ListBox1.Items.Clear()
        Dim conn_id As New OleDbConnection(strCon)
        Dim cmd_id As New OleDbCommand
        conn_id.Open()
        cmd_id.CommandText = " select id2, 患者姓名,id from zhuanzhebl order by id2 desc"
        cmd_id.Connection = conn_id
        Dim dataris_id As OleDbDataReader = cmd_id.ExecuteReader

        While dataris_id.Read
            ' Each line is id2, a space and the name (trimmed together), then seven spaces and the
            ' id column formatted as "yyyy-MM-dd HH:mm"; e.g. id2 12 gives "12 " followed by the
            ' name, the spaces and the formatted time.
            Form1.ListBox1.Items.Add(Trim(dataris_id("id2") & " " & dataris_id("患者姓名")) & "       " & Format(dataris_id("id"), "yyyy-MM-dd HH:mm"))

        End While
        dataris_id.Close()
        conn_id.Close()
        conn_id.Dispose()
        cmd_id.Dispose()
    End Sub

    ''' <summary>
    ''' For every ListBox2 item containing the ComboBox_hzzyzz text, finds matching zz ids and sets
    ''' probility to 60 in both xyjb and zyjb for rows with that id, with a zzfk filter chosen by
    ''' ComboBox_xb.
    ''' </summary>
    Sub UpdateSymptomProbabilities()
        Form1.ToolStripTextBox1.Text = "处理包含主要症状:"
        Dim b As String = ""
        Dim ldxy As Integer = 0

        Dim conlog As New OleDbConnection(strCon_sjk)
        conlog.Open()
        '表1
        Dim cmdxylog As New OleDbCommand
        cmdxylog.Connection = conlog

        Dim dxzz As Integer
        Dim cmdselect As New OleDbCommand

        For dxzz = 0 To Form1.ListBox2.Items.Count - 1
            ' InStr returns a 1-based position or 0 when absent; with an empty ComboBox_hzzyzz
            ' text InStr returns 1, so every ListBox2 item is processed.
            If InStr(Form1.ListBox2.Items.Item(dxzz), Form1.ComboBox_hzzyzz.Text) > 0 Then
                b = Form1.ListBox2.Items.Item(dxzz)
                ' Only ids from 2220002 up to but not including 6660005 qualify, and zzmc must
                ' equal the encrypted item text exactly.
                cmdselect.CommandText = "select id from zz where   2220002<= id and id < 6660005 and zzmc = '" & wrapper.EncryptData(b) & "'  order by id desc "
                cmdselect.Connection = conlog
                Dim datrisselect As OleDbDataReader = cmdselect.ExecuteReader
                Dim xyid As String = 0


                If datrisselect.HasRows Then
                    While datrisselect.Read
                        '表2
                        xyid = datrisselect("id")
                        ' An empty sex box updates both tables with no zzfk filter.
                        If Form1.ComboBox_xb.Text = "" Then
                            Dim strgx As String
                            strgx = "Update  xyjb set  probility=60  where  id=" & xyid
                            cmdxylog.CommandText = strgx
                            cmdxylog.ExecuteNonQuery()
                            Dim strgxzy As String
                            strgxzy = "Update  zyjb set  probility=60 where   id=" & xyid
                            cmdxylog.CommandText = strgxzy
                            cmdxylog.ExecuteNonQuery()
                        Else
                            ' "男" skips rows whose zzfk equals GynecologyCode, "女" skips rows
                            ' equal to InternalMedicineCode; any other non-empty text matches
                            ' neither branch and updates nothing.
                            If Form1.ComboBox_xb.Text = "男" Then
                                Dim strgx1 As String

                                strgx1 = "Update  xyjb set  probility=60  where   zzfk<>'" & Module1.GynecologyCode & "'and id=" & xyid & " "
                                cmdxylog.CommandText = strgx1
                                cmdxylog.ExecuteNonQuery()

                                Dim strgxzy As String
                                strgxzy = "Update  zyjb set  probility=60  where   zzfk<>'" & Module1.GynecologyCode & "'and id=" & xyid & ""
                                cmdxylog.CommandText = strgxzy
                                cmdxylog.ExecuteNonQuery()
                            End If

                            If Form1.ComboBox_xb.Text = "女" Then
                                Dim strgx2 As String
                                strgx2 = "Update  xyjb set  probility=60  where   zzfk<>'" & Module1.InternalMedicineCode & "'and id=" & xyid & ""
                                cmdxylog.CommandText = strgx2
                                cmdxylog.ExecuteNonQuery()
                                Dim strgxzy As String
                                strgxzy = "Update  zyjb set  probility=60  where  zzfk<>'" & Module1.InternalMedicineCode & "'and id=" & xyid & ""
                                cmdxylog.CommandText = strgxzy
                                cmdxylog.ExecuteNonQuery()
                            End If
                        End If
                        ' The counter runs 1 to 99; on the next row ldxy+1 is 100, so ldxy resets
                        ' to 0 while the bar keeps showing 99, and the following row shows 1
                        ' again.
                        If ldxy + 1 < 100 Then

                            ldxy = ldxy + 1
                            Form1.ToolStripProgressBar2.Value = ldxy

                            Form1.ToolStripTextBox1.Text = "主要症状与疾病(" & ldxy & ")"
                            ' DoEvents lets the form repaint the bar and status text while this
                            ' loop holds the UI thread.
                            System.Windows.Forms.Application.DoEvents()
                        Else

                            ldxy = 0

                        End If

                    End While
                End If
                ' The reader is closed for each matching item so cmdselect can run ExecuteReader
                ' again for the next one.
                datrisselect.Close()
            End If
        Next
        cmdselect.Dispose()
        conlog.Close()
        cmdxylog.Dispose()


        conlog.Dispose()


    End Sub

    ''' <summary>
    ''' Compacts norrino.dll in the startup folder into zyxtbp1.dll, then puts the compacted file
    ''' back under the original name.
    ''' </summary>
    Sub CompactDatabase2()
        Dim dbeSource As DAO.DBEngine

        'DAO对象所位于的库
        Dim cls As New System.Guid("00000100-0000-0010-8000-00AA006D2EA4")
        ' The DBEngine is the stand-in (stubs/DAO.vb), created with New: creating the COM class from
        ' the GUID above aborts the Mono runtime.
        dbeSource = New DAO.DBEngine

        Try
            ' DAO writes the compacted copy to zyxtbp1.dll first. The original is deleted and the
            ' copy renamed only after that call returns, so an exception during compaction leaves
            ' norrino.dll untouched. Any exception here is caught and dropped with no message.
            dbeSource.CompactDatabase(Application.StartupPath & "/norrino.dll", Application.StartupPath & "/zyxtbp1.dll")

            ' The delete must come first because Rename raises an error when the destination name
            ' already exists.
            System.IO.File.Delete(Application.StartupPath & "/norrino.dll")
            Rename(Application.StartupPath & "/zyxtbp1.dll", Application.StartupPath & "/norrino.dll")
        Catch ex As System.Exception

        End Try
    End Sub
    ''' <summary>
    ''' For each ListBox5 item, finds zz ids whose zzmc equals the encrypted item text and adds 1 to
    ''' probility in the zhongyao row with that same id, keeping ToolStrip2 visible while it runs.
    ''' </summary>
    Sub UpdateMedicineProbabilities()
        Form1.ToolStrip2.Visible = True

        Dim conlog As New OleDbConnection(strCon_sjk)
        conlog.Open()


        Dim cmdyw As New OleDbCommand
        cmdyw.Connection = conlog

        Dim am As Integer

        Dim cmdselect_yyzy As New OleDbCommand
        Dim fj As Integer = 0

        Dim datrisselect As OleDbDataReader
        Dim yy As String
        For am = 0 To Form1.ListBox5.Items.Count - 1
            ' "group by id" returns each id once per item, so one item raises a given row by 1;
            ' the same text listed twice in ListBox5 raises it twice.
            cmdselect_yyzy.CommandText = "select id from   zz where zzmc='" & wrapper.EncryptData(Form1.ListBox5.Items.Item(am)) & "'group by id order by id desc "
            cmdselect_yyzy.Connection = conlog
            datrisselect = cmdselect_yyzy.ExecuteReader

            If datrisselect.HasRows Then
                Form1.ToolStripProgressBar2.Visible = True

                While datrisselect.Read
                    yy = datrisselect("id")
                    Dim strupdateyw As String
                    strupdateyw = "Update zhongyao  set  probility= probility+1 where    id = " & yy & ""
                    cmdyw.CommandText = strupdateyw
                    cmdyw.ExecuteNonQuery()

                    ' The check reads the bar's Value, and fj is not reset between items. After
                    ' 100 updated rows Value is 100, so row 101 resets fj and the bar to 0 without
                    ' showing its own count, and row 102 shows 1.
                    If Form1.ToolStripProgressBar2.Value < 100 Then
                        fj = fj + 1
                        Form1.ToolStripProgressBar2.Value = fj
                        Form1.ToolStripTextBox1.Text = Form1.ListBox5.Items.Item(am) & "(" & fj & ")"
                        System.Windows.Forms.Application.DoEvents()
                    Else
                        fj = 0
                        Form1.ToolStripProgressBar2.Value = 0
                    End If
                End While
            End If

            datrisselect.Close()
        Next

        cmdselect_yyzy.Dispose()
        cmdyw.Dispose()

        conlog.Close()
        conlog.Dispose()
        Form1.ToolStrip2.Visible = False
    End Sub

    ''' <summary>
    ''' Applies a fixed colour scheme to parent and, recursively, to its descendants, then whitens
    ''' the contents of four specific Form1 panels.
    ''' </summary>
    Sub IterateThroughControls(ByVal parent As Control)
        parent.BackColor = Drawing.ColorTranslator.FromHtml("#d3dfbc")
        ' The TextBox rule applies only when a TextBox is itself passed as parent; TextBoxes
        ' reached through the loop below get the base green.
        If TypeOf parent Is TextBox Then
            parent.BackColor = Drawing.ColorTranslator.FromHtml("#ffffff")
        End If


        For Each ctrl As Control In parent.Controls
            ctrl.BackColor = Drawing.ColorTranslator.FromHtml("#d3dfbc")
            If TypeOf ctrl Is Panel Then
                ctrl.BackColor = Drawing.ColorTranslator.FromHtml("#d3dfbc")
            End If
            If TypeOf ctrl Is Label Then
                ctrl.BackColor = Drawing.ColorTranslator.FromHtml("#d3dfbc")
            End If
            If TypeOf ctrl Is MenuStrip Then
                ctrl.ForeColor = Drawing.ColorTranslator.FromHtml("#ffffff")
                ctrl.BackColor = Drawing.ColorTranslator.FromHtml("#207552")
            End If

            If TypeOf ctrl Is Button Then
                ctrl.BackColor = Drawing.ColorTranslator.FromHtml("#d3dfc8")
            End If

            ' The nested call colours the grandchildren first, and the loop below then recolours
            ' them again. Its rules win: a grandchild TextBox ends up #d3dfbc, while a ComboBox
            ' ends up white.
            If ctrl.HasChildren Then
                IterateThroughControls(ctrl)
                ' c32 is declared as Object, so BackColor and foreColor are resolved late-bound at
                ' run time.
                For Each c32 As Object In ctrl.Controls

                    c32.BackColor = Drawing.ColorTranslator.FromHtml("#d3dfbc")
                    If TypeOf c32 Is Button Then
                        c32.BackColor = Drawing.ColorTranslator.FromHtml("#d3dfc8")
                    End If
                    If TypeOf c32 Is ComboBox Then
                        c32.BackColor = Drawing.ColorTranslator.FromHtml("#ffffff")
                    End If
                    If TypeOf c32 Is Panel Then
                        c32.BackColor = Drawing.ColorTranslator.FromHtml("#d3dfbc")
                    End If
                    If TypeOf c32 Is Label Then
                        c32.BackColor = Drawing.ColorTranslator.FromHtml("#d3dfbc")
                    End If
                    If TypeOf c32 Is FlowLayoutPanel Then
                        c32.BackColor = Drawing.ColorTranslator.FromHtml("#d3dfbc")
                    End If
                    If TypeOf c32 Is ProgressBar Then
                        c32.foreColor = Drawing.ColorTranslator.FromHtml("#207552")
                    End If
                Next


            End If

        Next
        ' These panel loops run at the end of every call, nested ones included, so they run after
        ' the generic colours and leave these panels' labels and input boxes white. The panel
        ' colours are set inside the loop, so an empty panel keeps the base colour.
        For Each c3 As Control In Form1.Panel_zymzbl.Controls
            Form1.Panel_zymzbl.BackColor = Drawing.ColorTranslator.FromHtml("#ffffff")
            Form1.FlowLayoutPanel7.BackColor = Drawing.ColorTranslator.FromHtml("#ffffff")
            If TypeOf c3 Is Label Then
                c3.BackColor = Drawing.ColorTranslator.FromHtml("#ffffff")
            End If
            If TypeOf c3 Is ComboBox Then
                c3.BackColor = Drawing.ColorTranslator.FromHtml("#ffffff")
            End If
            If TypeOf c3 Is TextBox Then
                c3.BackColor = Drawing.ColorTranslator.FromHtml("#ffffff")
            End If

            If TypeOf c3 Is TextBox Then
                c3.BackColor = Drawing.ColorTranslator.FromHtml("#ffffff")
            End If
        Next
        ' FlowLayoutPanel7 is handled separately because only its Labels and TextBoxes are
        ' whitened here; other child types keep the colours given above.
        For Each c31 As Control In Form1.FlowLayoutPanel7.Controls
            If TypeOf c31 Is Label Then
                c31.BackColor = Drawing.ColorTranslator.FromHtml("#ffffff")
            End If
            If TypeOf c31 Is TextBox Then
                c31.BackColor = Drawing.ColorTranslator.FromHtml("#ffffff")
            End If
        Next
        For Each c4 As Control In Form1.Panel_zymzcf.Controls
            Form1.Panel_zymzcf.BackColor = Drawing.ColorTranslator.FromHtml("#ffffff")
            Form1.FlowLayoutPanel8.BackColor = Drawing.ColorTranslator.FromHtml("#ffffff")
            If TypeOf c4 Is Label Then
                c4.BackColor = Drawing.ColorTranslator.FromHtml("#ffffff")
            End If
            If TypeOf c4 Is ComboBox Then
                c4.BackColor = Drawing.ColorTranslator.FromHtml("#ffffff")
            End If
            If TypeOf c4 Is TextBox Then
                c4.BackColor = Drawing.ColorTranslator.FromHtml("#ffffff")
            End If

            If TypeOf c4 Is TextBox Then
                c4.BackColor = Drawing.ColorTranslator.FromHtml("#ffffff")
            End If
        Next
        ' FlowLayoutPanel8's Labels and TextBoxes are whitened here, as FlowLayoutPanel7's are
        ' above.
        For Each c5 As Control In Form1.FlowLayoutPanel8.Controls
            If TypeOf c5 Is Label Then
                c5.BackColor = Drawing.ColorTranslator.FromHtml("#ffffff")
            End If
            If TypeOf c5 Is TextBox Then
                c5.BackColor = Drawing.ColorTranslator.FromHtml("#ffffff")
            End If
        Next

    End Sub

End Class
