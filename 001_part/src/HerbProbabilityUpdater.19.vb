' Looks up syndrome records by the syndrome text chosen in Form1's combo boxes and either flags
' them or tallies their marker columns. Both methods build a combined name from ComboBox_hzzyzz
' and ComboBox_zztd and store it in Module1.ClinicalSyndromeNote. They then encrypt the candidate
' names with wrapper.EncryptData and compare them with zzmc over a connection opened from
' strCon_sjk. MarkSyndromeRecordsOk writes ok=1 into matching zz rows, while CountSymptomFlags
' scans matching zxybzxyhzxt rows and adds to shared Module1 counters. Results leave only through
' those database writes and Module1 fields, so callers read them afterwards.
Imports System.Data.OleDb

Partial Public Class HerbProbabilityUpdater
    ''' <summary>
    ''' Sets ok to 1 on each zz id whose zzmc equals the encrypted combined name or the encrypted
    ''' zztd text, issuing one UPDATE per id read.
    ''' </summary>
    Sub MarkSyndromeRecordsOk()
        Dim cn As OleDbConnection
        Dim cm As OleDbCommand
        Dim cm1 As OleDbCommand
        Dim dr As OleDbDataReader
        Dim strSQL As String
        Dim id As String
        Dim hzzyzz As String = ""
        Dim yhzy As String = ""

        ' With zztd filled, the name is the base text plus zztd in parentheses: base A and zztd B
        ' give A(B), and B becomes the second candidate. Otherwise yhzy stays empty.
        If Form1.ComboBox_zztd.Text <> "" Then
            hzzyzz = Form1.ComboBox_hzzyzz.Text & "(" & Form1.ComboBox_zztd.Text & ")"
            yhzy = Form1.ComboBox_zztd.Text
        Else
            hzzyzz = Form1.ComboBox_hzzyzz.Text
        End If

        ' Assigned before the connection is opened, so the note is set even if opening the
        ' database fails.
        Module1.ClinicalSyndromeNote = hzzyzz
        cn = New OleDbConnection(strCon_sjk)
        cn.Open()
        cm = New OleDbCommand

        cm.Connection = cn

        ' cm1 streams the matching ids while cm, sharing the same open connection, runs an update
        ' for each id as it is read.
        cm1 = New OleDbCommand
        ' group by id returns each id once even when several rows share it, and desc order updates
        ' the highest id first.
        cm1.CommandText = "select id from zz where zzmc = ? or zzmc = ? group by id order by id desc "
        ' OleDb binds ? placeholders by position, so the combined name must be added before yhzy.
        ' The comparison is made against encrypted values, so a row matches only if zzmc holds the
        ' same encrypted form.
        cm1.Parameters.AddWithValue("?", wrapper.EncryptData(hzzyzz))
        cm1.Parameters.AddWithValue("?", wrapper.EncryptData(yhzy))
        cm1.Connection = cn
        dr = cm1.ExecuteReader()
        id = 0
        If dr.HasRows Then
            Do While dr.Read()
                id = dr("id")
                strSQL = "Update  zz set  ok=1  where  id=?"
                cm.CommandText = strSQL
                ' cm is reused on every loop pass, and clearing stops earlier id parameters from
                ' piling up ahead of the current one.
                cm.Parameters.Clear()
                cm.Parameters.AddWithValue("?", dr("id"))
                cm.ExecuteNonQuery()
            Loop
        End If
        ' The reader is closed before the connection, because an open reader keeps the connection
        ' busy.
        dr.Close()
        cm1.Dispose()
        cn.Close()
        cm.Dispose()
        cn.Dispose()

    End Sub
    ''' <summary>
    ''' For each matching zxybzxyhzxt row, adds one to a Module1 counter for every marker column
    ''' holding the literal cccccccccc. Counters are only incremented here and never reset, so
    ''' totals accumulate across calls unless the caller clears them first.
    ''' </summary>
    Sub CountSymptomFlags()
        Dim cn As OleDbConnection
        Dim cm As OleDbCommand
        Dim cm1 As OleDbCommand
        Dim dr As OleDbDataReader
        Dim id As String
        Dim hzzyzz As String = ""
        Dim yhzy As String = ""
        ' Unlike MarkSyndromeRecordsOk, the second candidate here is the base ComboBox_hzzyzz
        ' text, so A and B give the candidates A(B) and A.
        If Form1.ComboBox_zztd.Text <> "" Then
            hzzyzz = Form1.ComboBox_hzzyzz.Text & "(" & Form1.ComboBox_zztd.Text & ")"
            yhzy = Form1.ComboBox_hzzyzz.Text
        Else
            hzzyzz = Form1.ComboBox_hzzyzz.Text
        End If


        Module1.ClinicalSyndromeNote = hzzyzz
        cn = New OleDbConnection(strCon_sjk)
        ' The Try starts after cn is created, so Finally can close and dispose cn unconditionally
        ' while guarding the objects that may not exist yet.
        Try
        cn.Open()
        cm = New OleDbCommand
        cm.Connection = cn
        cm1 = New OleDbCommand
        ' select * is used because every marker column below is read by name from the same row.
        cm1.CommandText = "select * from zxybzxyhzxt where zzmc = ? or zzmc = ? order by id desc "
        cm1.Parameters.AddWithValue("?", wrapper.EncryptData(hzzyzz))
        cm1.Parameters.AddWithValue("?", wrapper.EncryptData(yhzy))
        cm1.Connection = cn
        dr = cm1.ExecuteReader()
        id = 0
        If dr.HasRows Then
            Do While dr.Read()
                ' The checks are independent, so one row can raise many counters. For example, two
                ' matching rows both holding cccccccccc in bw_gan raise LiverFlag by 2.
                If dr("bw_biaoz") = "cccccccccc" Then
                    Module1.OrganSurfaceFlag = Module1.OrganSurfaceFlag + 1
                End If
                If dr("bw_luiz") = "cccccccccc" Then
                    Module1.bw_luiz123 = Module1.bw_luiz123 + 1
                End If
                If dr("bw_bbbl") = "cccccccccc" Then
                    Module1.OrganBbblFlag = Module1.OrganBbblFlag + 1
                End If
                If dr("bw_xing") = "cccccccccc" Then
                    Module1.bw_xing123 = Module1.bw_xing123 + 1
                End If
                If dr("bw_gan") = "cccccccccc" Then
                    Module1.LiverFlag = Module1.LiverFlag + 1
                End If
                If dr("bw_pi") = "cccccccccc" Then
                    Module1.SpleenFlag = Module1.SpleenFlag + 1
                End If
                If dr("bw_fei") = "cccccccccc" Then
                    Module1.LungFlag = Module1.LungFlag + 1
                End If
                If dr("bw_sheng") = "cccccccccc" Then
                    Module1.bw_sheng123 = Module1.bw_sheng123 + 1
                End If

                If dr("bw_xiaocang") = "cccccccccc" Then
                    Module1.bw_xiaocang123 = Module1.bw_xiaocang123 + 1
                End If

                If dr("bw_dang") = "cccccccccc" Then
                    Module1.bw_dang123 = Module1.bw_dang123 + 1
                End If
                If dr("bw_wei") = "cccccccccc" Then
                    Module1.StomachFlag = Module1.StomachFlag + 1
                End If
                If dr("bw_dacang") = "cccccccccc" Then
                    Module1.bw_dacang123 = Module1.bw_dacang123 + 1
                End If
                If dr("bw_pangguang") = "cccccccccc" Then
                    Module1.bw_pangguang123 = Module1.bw_pangguang123 + 1
                End If
                If dr("bw_nvzibao") = "cccccccccc" Then
                    Module1.UterusFlag = Module1.UterusFlag + 1
                End If


                If dr("bw_sangj") = "cccccccccc" Then
                    Module1.bw_sangj123 = Module1.bw_sangj123 + 1
                End If
                If dr("bw_zhongj") = "cccccccccc" Then
                    Module1.MiddleBurnerFlag = Module1.MiddleBurnerFlag + 1
                End If
                If dr("bw_xiaj") = "cccccccccc" Then
                    Module1.LowerBurnerFlag = Module1.LowerBurnerFlag + 1
                End If
                If dr("bw_sanj") = "cccccccccc" Then
                    Module1.bw_sanj123 = Module1.bw_sanj123 + 1
                End If
                ' The by_ columns follow, using the same literal comparison with one Module1
                ' counter per column.
                If dr("by_fong") = "cccccccccc" Then
                    Module1.by_fong123 = Module1.by_fong123 + 1
                End If

                If dr("by_han") = "cccccccccc" Then
                    Module1.ColdExteriorFlag = Module1.ColdExteriorFlag + 1
                End If
                If dr("by_shu") = "cccccccccc" Then
                    Module1.SummerHeatFlag = Module1.SummerHeatFlag + 1
                End If
                If dr("by_si") = "cccccccccc" Then
                    Module1.DampExteriorFlag = Module1.DampExteriorFlag + 1
                End If

                If dr("by_zhao") = "cccccccccc" Then
                    Module1.DrynessFlag = Module1.DrynessFlag + 1
                End If
                If dr("by_re") = "cccccccccc" Then
                    Module1.HeatFlag = Module1.HeatFlag + 1
                End If
                If dr("by_huo") = "cccccccccc" Then
                    Module1.FireFlag = Module1.FireFlag + 1
                End If
                If dr("by_du") = "cccccccccc" Then
                    Module1.ToxinFlag = Module1.ToxinFlag + 1
                End If
                If dr("by_tang") = "cccccccccc" Then
                    Module1.by_tang123 = Module1.by_tang123 + 1
                End If
                If dr("by_xieyui") = "cccccccccc" Then
                    Module1.BloodStasisFlag = Module1.BloodStasisFlag + 1
                End If
                If dr("by_qizi") = "cccccccccc" Then
                    Module1.QiDeficiencyFlag = Module1.QiDeficiencyFlag + 1
                End If
                If dr("by_sizhi") = "cccccccccc" Then
                    Module1.by_sizhi123 = Module1.by_sizhi123 + 1
                End If
                If dr("by_suiyin") = "cccccccccc" Then
                    Module1.by_suiyin123 = Module1.by_suiyin123 + 1
                End If
                If dr("by_cong") = "cccccccccc" Then
                    Module1.by_cong123 = Module1.by_cong123 + 1
                End If
                ' The xui_ columns are tallied the same way, each into its own counter.
                If dr("xui_qui") = "cccccccccc" Then
                    Module1.QiTypeFlag = Module1.QiTypeFlag + 1
                End If

                If dr("xui_xue") = "cccccccccc" Then
                    Module1.BloodTypeFlag = Module1.BloodTypeFlag + 1
                End If
                If dr("xui_ying") = "cccccccccc" Then
                    Module1.xui_ying123 = Module1.xui_ying123 + 1
                End If
                If dr("xui_yang") = "cccccccccc" Then
                    Module1.xui_yang123 = Module1.xui_yang123 + 1
                End If
                If dr("xui_jing") = "cccccccccc" Then
                    Module1.xui_jing123 = Module1.xui_jing123 + 1
                End If
                If dr("xui_jn") = "cccccccccc" Then
                    Module1.JinTypeFlag = Module1.JinTypeFlag + 1
                End If

                ' The bx_ columns close the scan, again one counter per column.
                If dr("bx_han") = "cccccccccc" Then
                    Module1.ColdPatternFlag = Module1.ColdPatternFlag + 1
                End If
                If dr("bx_re") = "cccccccccc" Then
                    Module1.HeatPatternFlag = Module1.HeatPatternFlag + 1
                End If
                If dr("bx_xui") = "cccccccccc" Then
                    Module1.DeficiencyPatternFlag = Module1.DeficiencyPatternFlag + 1
                End If

                If dr("bx_shi") = "cccccccccc" Then
                    Module1.RealPatternFlag = Module1.RealPatternFlag + 1
                End If

            Loop

        End If
        Finally
        ' If Open threw, dr, cm1 and cm are still Nothing, hence these checks. The reader is
        ' closed first so the connection is free when it is closed.
        If dr IsNot Nothing Then dr.Close()
        If cm1 IsNot Nothing Then cm1.Dispose()
        cn.Close()
        If cm IsNot Nothing Then cm.Dispose()
        cn.Dispose()
        End Try
    End Sub
End Class
