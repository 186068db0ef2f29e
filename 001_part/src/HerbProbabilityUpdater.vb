' Resets a diagnostic session and highlights spinners with positive values. ResetProbabilities
' first clears the scores, numeric flags and text fields held on the partial class. It then opens
' one OleDb connection and runs eight unconditional updates through a single reused command: six
' zero the probility column (zhongyao, zyjb, xyjb, fangji, hexbianz, zxybzxyhzxt) and two zero the
' ok column (zz, FJZC). Btns_Click accepts only NumericUpDown senders and shows a message box for
' any other sender.
Partial Public Class HerbProbabilityUpdater
    Dim _caseNotes As String = ""
    Private Sub Btns_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        ' The type comparison is exact, so a control derived from NumericUpDown is also rejected
        ' with the message.
        If sender.GetType Is GetType(System.Windows.Forms.NumericUpDown) = False Then
            MessageBox.Show("觸發的不是按鈕控件")
        Else
            Dim PlayBtn As NumericUpDown
            PlayBtn = CType(sender, NumericUpDown)
            ' The spinner's value is compared, so text emptied or left unfinished in the box does not
            ' throw. The colour is only ever set to red here and never restored.
            If PlayBtn.Value > 0 Then
                PlayBtn.ForeColor = Color.Red
            End If

        End If
    End Sub
    Dim _formulaUsageTag As String = "jfyy"
    Public Sub ResetProbabilities()
        ' The four scores are set to the text "0", unlike the flags below, which take a numeric 0.
        ExteriorScore = "0"
        InteriorScore = "0"
        QiXueScore = "0"
        ZhengQiScore = "0"
        by_fong123 = 0
        ColdExteriorFlag = 0
        SummerHeatFlag = 0
        DampExteriorFlag = 0
        DrynessFlag = 0
        HeatFlag = 0
        FireFlag = 0
        ToxinFlag = 0
        by_tang123 = 0
        BloodStasisFlag = 0
        QiDeficiencyFlag = 0
        by_sizhi123 = 0
        by_suiyin123 = 0
        QiTypeFlag = 0
        BloodTypeFlag = 0
        xui_ying123 = 0
        xui_yang123 = 0
        xui_jing123 = 0
        JinTypeFlag = 0
        OrganSurfaceFlag = 0
        bw_luiz123 = 0
        OrganBbblFlag = 0
        bw_xing123 = 0
        LiverFlag = 0
        SpleenFlag = 0
        LungFlag = 0
        bw_sheng123 = 0
        bw_xiaocang123 = 0
        bw_dang123 = 0
        StomachFlag = 0
        bw_dacang123 = 0
        bw_pangguang123 = 0
        UterusFlag = 0
        bw_sangj123 = 0
        MiddleBurnerFlag = 0
        LowerBurnerFlag = 0
        bw_sanj123 = 0
        ColdPatternFlag = 0
        HeatPatternFlag = 0
        DeficiencyPatternFlag = 0
        by_cong123 = 0
        bx_hanrejaza123 = 0
        RealPatternFlag = 0
        ExcessFlag = 0
        zuid = 0
        zdid123 = 0
        ClinicalSyndromeNote = ""
        WesternDiseaseName = ""
        TcmDiseaseName = ""
        PhysicalSignsRecord = ""
        Gender = ""
        maix = ""
        AttachmentName = ""
        DiseaseTreatment = ""
        ZhongyiConsult = ""
        PrescriptionRecord = ""
        SyndromeNameSecond = ""
        SyndromeNameFirst = ""
        Dim sql2 As String
        Dim sjk_Command2 As OleDb.OleDbCommand

        Dim sql3 As String
        Dim sql4 As String
        Dim sql5 As String
        Dim sql6 As String
        Dim sql7 As String
        ' The connection string comes from Module1, so every update targets whatever database that
        ' setting names.
        Dim sjk_Conn As New OleDb.OleDbConnection(Module1.strCon_sjk)
        Dim Sjk_adp As New OleDb.OleDbCommand
        sjk_Command2 = New OleDb.OleDbCommand()
        sjk_Command2.Connection = sjk_Conn
        ' There is no Catch, so a failing Open or update reaches the caller. No transaction wraps
        ' the statements, so updates already executed stay applied.
        Try
        sjk_Conn.Open()
        ' None of the statements has a WHERE clause, so every row of each table is reset.
        sql7 = "update zhongyao set  probility =0 "
        sjk_Command2.CommandText = sql7
        sjk_Command2.ExecuteNonQuery()
        sql6 = "update zyjb set  probility =0"
        sjk_Command2.CommandText = sql6
        sjk_Command2.ExecuteNonQuery()
        sql2 = "update xyjb set  probility =0 "
        sjk_Command2.CommandText = sql2
        sjk_Command2.ExecuteNonQuery()
        sql3 = "update fangji set  probility =0 "
        sjk_Command2.CommandText = sql3
        sjk_Command2.ExecuteNonQuery()
        sql5 = "update zz set  ok=0"
        sjk_Command2.CommandText = sql5
        sjk_Command2.ExecuteNonQuery()
        ' The variables sql2 and sql5 are reused because only the command's CommandText is
        ' executed, so the variable holding the text does not matter.
        sql2 = "update hexbianz set  probility =0 "
        sjk_Command2.CommandText = sql2
        sjk_Command2.ExecuteNonQuery()
        sql4 = "update FJZC set  ok=0"
        sjk_Command2.CommandText = sql4
        sjk_Command2.ExecuteNonQuery()
        sql5 = "update  zxybzxyhzxt set  probility =0"
        sjk_Command2.CommandText = sql5
        sjk_Command2.ExecuteNonQuery()
        Finally
        ' This runs even when Open or an update throws. Closing a connection that never opened
        ' does not raise an error.
        sjk_Command2.Dispose()
        sjk_Conn.Close()
        sjk_Conn.Dispose()
        Sjk_adp.Dispose()
        End Try
    End Sub


End Class
