' Reads probability-ranked rows from an OleDb database to fill diagnosis panels and a list box on
' Form1, and writes fixed probabilities for a chosen syndrome. The two panel builders each query
' hexbianz for one fl category and find that category's highest probility. They then add a label
' and a NumericUpDown for each row, highlighting the rows that hold that maximum.
' UpdateFormulaProbabilities2 resolves the syndrome picked in Form1's combo boxes to zz ids and
' sets fixed probility values in fangji and zhongyao for those ids. ShowPathogenesisList pulls
' fangji probabilities down so the highest is at most 75, then lists the rows tied at the top.
' Every method opens its own connections from strCon_sjk, and both panel builders advance the
' shared counter index once per control they create.
Partial Public Class HerbProbabilityUpdater

#Region "证素诊断"
    ''' <summary>
    ''' Rebuilds FlowLayoutPanel3 from the hexbianz rows whose fl equals the category literal below.
    ''' A first query finds that category's highest probility so that matching rows can be
    ''' highlighted while the panel is filled.
    ''' </summary>
    Sub BuildZhengQiPanel()
        Dim Fleimin As String = "正气"
        ' The clear is followed by re-adding Label56, so that heading stays first and the
        ' generated label/spinner pairs follow it.
        ClearPanelControls(Form1.FlowLayoutPanel3)
        Form1.FlowLayoutPanel3.Controls.Add(Form1.Label56)
        Dim conSjk = New OleDb.OleDbConnection(strCon_sjk)
        Dim DM As String
        DM = "select max(probility) from hexbianz  where fl='" & Fleimin & "' "
        Dim maxpro As Integer

        Dim m_sqlDR, m_sqlDR3 As OleDb.OleDbDataReader
        conSjk.Open()
        Dim mcmd = New OleDb.OleDbCommand(DM, conSjk)
        m_sqlDR = mcmd.ExecuteReader()
        If m_sqlDR.HasRows Then
            m_sqlDR.Read()
            ' MAX over no matching rows gives a null whose text is empty; this check leaves maxpro
            ' at 0 in that case, which later turns highlighting off.
            If m_sqlDR.Item(0).ToString <> "" Then
                maxpro = m_sqlDR.Item(0)
            End If
        End If
        conSjk.Close()
        conSjk.Dispose()

        Dim sqlcom2, sqlcom4 As OleDb.OleDbCommand
        Dim conSjk1 = New OleDb.OleDbConnection(strCon_sjk)
        Dim L1 As Label
        Dim L2 As NumericUpDown
        sqlcom2 = New OleDb.OleDbCommand
        conSjk1.Open()

        sqlcom4 = New OleDb.OleDbCommand
        sqlcom4.Connection = conSjk1
        ' In Access SQL & joins values as text, so rows sort by name with probility appended as
        ' text; for the same name, 10 sorts before 5 because "1" compares below "5".
        sqlcom2.CommandText = " select bingyin_w_x_zx,kjmc,probility from hexbianz where fl='" & Fleimin & "'  order by bingyin_w_x_zx&probility asc "
        sqlcom2.Connection = conSjk1
        m_sqlDR3 = sqlcom2.ExecuteReader()

        While m_sqlDR3.Read
            L1 = New Label
            L1.AutoSize = True
            L1.Parent = Form1.FlowLayoutPanel3
            L1.Margin = Form1.Label56.Margin
            L1.TextAlign = Form1.Label1.TextAlign
            L1.Text = m_sqlDR3("bingyin_w_x_zx")
            L1.Width = 32
            L1.ForeColor = Color.Black
            ' Each row takes two consecutive counter values, n for the label and n+1 for its
            ' spinner, so a label's Tag is always one less than its spinner's.
            L1.Tag = index
            index = index + 1
            L2 = New NumericUpDown
            L2.Name = m_sqlDR3("kjmc")
            L2.BackColor = Form1.FlowLayoutPanel3.BackColor
            L2.Increment = 1
            L2.Maximum = 12
            L2.Width = 40
            L2.Height = 21
            ' A row is highlighted only when its probility equals the category maximum and that
            ' maximum is positive. For example, with maxpro 8, every row at 8 shows 8 in red
            ' beside a blue label and sets ExteriorScore to "1", while all other rows start at 0.
            If m_sqlDR3("probility") = maxpro And maxpro > 0 Then
                L2.Text = maxpro
                ExteriorScore = "1"
                L1.ForeColor = Color.Blue
                L2.ForeColor = Color.Red

            Else
                L2.Text = 0
            End If
            L2.Margin = Form1.NumericUpDown1.Margin
            L2.TextAlign = Form1.NumericUpDown1.TextAlign
            L2.Tag = index
            L2.InterceptArrowKeys = True
            index = index + 1

            ' Every spinner shares the one Click handler. The Name taken from the row's kjmc and
            ' the Tag from the counter are the only per-row data attached to the spinner.
            AddHandler L2.Click, AddressOf Btns_Click
            Form1.FlowLayoutPanel3.Controls.Add(L1)
            Form1.FlowLayoutPanel3.Controls.Add(L2)
        End While
        sqlcom4.Dispose()
        m_sqlDR3.Close()
        sqlcom2 = Nothing
        conSjk1.Close()
        conSjk1.Dispose()
    End Sub
#End Region
#Region "病性"
    ''' <summary>
    ''' Follows the same steps as BuildZhengQiPanel for the other fl category, on FlowLayoutPanel4,
    ''' with wider labels. No heading is re-added after the clear, so the panel holds only generated
    ''' pairs.
    ''' </summary>
    Sub BuildBingXingPanel()
        Dim La As String = "病性"
        Dim maxpro As Integer = 0


        Dim conSjk = New OleDb.OleDbConnection(strCon_sjk)
        Dim DM As String
        DM = "select max(probility) from hexbianz  where fl='" & La & "' "

        Dim m_sqlDR, m_sqlDR3 As OleDb.OleDbDataReader
        conSjk.Open()
        Dim mcmd = New OleDb.OleDbCommand(DM, conSjk)
        m_sqlDR = mcmd.ExecuteReader()
        If m_sqlDR.HasRows Then
            m_sqlDR.Read()
            If m_sqlDR.Item(0).ToString <> "" Then
                maxpro = m_sqlDR.Item(0)
            End If
        End If
        conSjk.Close()
        conSjk.Dispose()

        ClearPanelControls(Form1.FlowLayoutPanel4)
        Dim conSjk1 = New OleDb.OleDbConnection(strCon_sjk)
        Dim sqlcom2, sqlcom3 As OleDb.OleDbCommand
        Dim L1 As Label
        Dim L2 As NumericUpDown
        sqlcom2 = New OleDb.OleDbCommand
        conSjk1.Open()

        sqlcom3 = New OleDb.OleDbCommand
        sqlcom3.Connection = conSjk1
        sqlcom2.CommandText = " select bingyin_w_x_zx,kjmc,probility from hexbianz where fl='" & La & "'  order by bingyin_w_x_zx&probility asc "
        sqlcom2.Connection = conSjk1
        m_sqlDR3 = sqlcom2.ExecuteReader()

        ' With no matching rows the loop is skipped and the panel stays empty after the clear.
        If m_sqlDR3.HasRows Then
            While m_sqlDR3.Read
                L1 = New Label
                L1.AutoSize = True
                L1.Parent = Form1.FlowLayoutPanel4
                L1.Margin = Form1.Label56.Margin
                L1.TextAlign = Form1.Label56.TextAlign
                L1.Text = m_sqlDR3("bingyin_w_x_zx")
                L1.Width = 58
                L1.ForeColor = Color.Black
                L1.Tag = index
                index = index + 1

                L2 = New NumericUpDown
                L2.BackColor = Form1.FlowLayoutPanel4.BackColor
                L2.Name = m_sqlDR3("kjmc")
                L2.Maximum = 12
                L2.Increment = 1
                L2.Width = 40
                L2.Height = 21
                ' Same highlighting rule as the other panel: ties at a positive maximum are all
                ' highlighted, and a maximum of 0 highlights nothing.
                If m_sqlDR3("probility") = maxpro And maxpro > 0 Then
                    L2.Text = maxpro
                    ExteriorScore = "1"
                    L1.ForeColor = Color.Blue
                    L2.ForeColor = Color.Red

                Else
                    L2.Text = 0
                End If
                L2.Margin = Form1.NumericUpDown1.Margin
                L2.TextAlign = Form1.NumericUpDown1.TextAlign
                L2.Tag = index
                L2.InterceptArrowKeys = True
                index = index + 1

                AddHandler L2.Click, AddressOf Btns_Click
                Form1.FlowLayoutPanel4.Controls.Add(L1)
                Form1.FlowLayoutPanel4.Controls.Add(L2)
            End While
        End If
        sqlcom3.Dispose()
        m_sqlDR3.Close()
        sqlcom2 = Nothing
        conSjk1.Close()
        conSjk1.Dispose()
    End Sub
#End Region
#Region "主要证型"

#Region "药味1234加10%"
    ''' <summary>
    ''' For the syndrome chosen on Form1, sets fixed probility values on the fangji and zhongyao
    ''' rows under its zz ids and marks those zz rows with ok=1.
    ''' </summary>
    Public Sub UpdateFormulaProbabilities2()
        Dim sqlcom As OleDb.OleDbCommand
        Dim conSjk As OleDb.OleDbConnection
        Dim la As Integer = 0
        Dim sqlcom3 As System.Data.OleDb.OleDbCommand
        Dim m_sqlDR As OleDb.OleDbDataReader
        Dim sql As String = ""
        Dim id As String
        Dim zztdqj As String = ""
        ' The full name joins the main and sub text; for example, main "A" and sub "B" give
        ' "A(B)". The variable sql keeps the sub text alone so the lookup can also match a zz
        ' entry stored under just that name.
        If Form1.ComboBox_zztd.Text <> "" Then
            zztdqj = Form1.ComboBox_hzzyzz.Text & "(" & Form1.ComboBox_zztd.Text & ")"
            sql = Form1.ComboBox_zztd.Text
        Else
            zztdqj = Form1.ComboBox_hzzyzz.Text
        End If
        ' The combined name is stored in ClinicalSyndromeNote whether or not any zz row matches
        ' it.
        ClinicalSyndromeNote = zztdqj
        Dim x = 0
        conSjk = New OleDb.OleDbConnection(strCon_sjk)
        conSjk.Open()
        sqlcom = New OleDb.OleDbCommand
        sqlcom.Connection = conSjk
        sqlcom3 = New System.Data.OleDb.OleDbCommand()
        ' zzmc is compared against encrypted values, so both candidate names go through
        ' wrapper.EncryptData first. OleDb binds ? placeholders by position, so the two
        ' AddWithValue calls must stay in placeholder order.
        sqlcom3.CommandText = "select id from zz where zzmc = ? or zzmc = ? group by id order by id desc "
        sqlcom3.Parameters.AddWithValue("@zzmc1", wrapper.EncryptData(zztdqj))
        sqlcom3.Parameters.AddWithValue("@zzmc2", wrapper.EncryptData(sql))
        sqlcom3.Connection = conSjk
        m_sqlDR = sqlcom3.ExecuteReader()
        id = 0
        If m_sqlDR.HasRows Then
            ' Each matching id gets four updates in sequence: all its fangji rows are set to 30,
            ' its zhongyao rows to 18, its jf=123 fangji rows to 35, and its zz row is marked
            ' ok=1.
            While m_sqlDR.Read()
                id = m_sqlDR.Item("id")
                Dim sqll As String = "Update  fangji set  probility=30  where  id=" & id
                sqlcom.CommandText = sqll
                sqlcom.ExecuteNonQuery()
                Dim sqlll As String = "Update zhongyao  set  probility=18 where   id=" & id
                sqlcom.CommandText = sqlll
                sqlcom.ExecuteNonQuery()
                ' This must run after the blanket 30 update; in the opposite order, jf=123 rows
                ' would end at 30 instead of 35.
                Dim sql1 As String = "Update fangji set  probility=35 where  jf=123 and id=" & id
                sqlcom.CommandText = sql1
                sqlcom.ExecuteNonQuery()
                Dim sql3 As String = "Update  zz set  ok=1  where  id=" & id
                sqlcom.CommandText = sql3
                sqlcom.ExecuteNonQuery()
            End While

        End If

        m_sqlDR.Close()
        sqlcom3.Dispose()
        conSjk.Close()
        sqlcom.Dispose()
        conSjk.Dispose()

    End Sub

#End Region
#Region "显示中医证型及辨证结果"
    ''' <summary>
    ''' Fills ListBoxzyzx with the fangji rows that share the highest probility. Before listing, it
    ''' lowers every fangji probability by the same amount so that the highest is no more than 75.
    ''' </summary>
    Sub ShowPathogenesisList()
        Form1.ListBoxzyzx.Items.Clear()
        Dim conSjk As OleDb.OleDbConnection
        Dim DM As String
        Dim sqlcomzuid As OleDb.OleDbCommand
        Dim m_sqlDR As OleDb.OleDbDataReader
        Dim DM1 As String
        Dim maxid As Integer = 0
        Dim la As Integer = 0
        Dim conSjkm As OleDb.OleDbConnection
        Dim sql As String
        Dim sqlcomm As OleDb.OleDbCommand
        Dim conSjkmx As OleDb.OleDbConnection
        Dim m_sqlDRMX As OleDb.OleDbDataReader
        Dim m_sqlDRMM5 As OleDb.OleDbDataReader
        Dim conSjkm5 As OleDb.OleDbConnection
        Dim sqlcomm51 As OleDb.OleDbCommand
        Dim zy_zhengxing As String
        Dim conSjkzuidh As OleDb.OleDbConnection
        Dim m_sqlDRzuidh As OleDb.OleDbDataReader
        Dim maxidh As Integer = 0
        Dim maxhh As OleDb.OleDbCommand
        Dim jianshaoleiduh As Integer
        Dim sqlcom0h As String
        Dim conSjkmh As OleDb.OleDbConnection
        Dim sqlcomh As OleDb.OleDbCommand
        Dim conSjkhh As OleDb.OleDbConnection
        Dim m_sqlDRhh As OleDb.OleDbDataReader
        Dim zy_zhengxingh As String
        ' zuid starts at 0, so a query with no positive jf=123 rows falls through to the else
        ' branch below.
        zuid = 0
        conSjk = New OleDb.OleDbConnection(strCon_sjk)
        DM = "select max(probility) from fangji  where  probility >0 and jf=123 "
        conSjk.Open()
        sqlcomzuid = New OleDb.OleDbCommand(DM, conSjk)
        m_sqlDR = sqlcomzuid.ExecuteReader()
        If m_sqlDR.HasRows Then
            m_sqlDR.Read()
            If m_sqlDR.Item(0).ToString <> "" Then
                zuid = m_sqlDR.Item(0)
            End If
        End If
        conSjk.Close()
        conSjk.Dispose()
        sqlcomzuid.Dispose()
        m_sqlDR.Close()
        ' Rows with jf=123 are considered first. Only when their maximum is 75 or less, or there
        ' are none, does the else branch look at all fangji rows.
        If zuid > 75 Then
            conSjkm = New OleDb.OleDbConnection(strCon_sjk)
            sqlcomm = New OleDb.OleDbCommand
            Dim sqlcomm1 As OleDb.OleDbCommand
            sqlcomm1 = New OleDb.OleDbCommand
            sqlcomm1.Connection = conSjkm
            conSjkm.Open()
            ' The same amount is subtracted from every fangji row, not only jf=123 rows, so the
            ' gaps between rows are kept. For example, a top of 90 gives lll 15, so 90 becomes 75
            ' and a row at 40 becomes 25.
            Dim lll = zuid - 75
            sql = "Update fangji  set  probility = probility - " & lll & " "
            sqlcomm1.CommandText = sql
            sqlcomm1.ExecuteNonQuery()
            conSjkm.Close()
            conSjkm.Dispose()

            ' Re-reads the jf=123 maximum after the shift; it is 75 here, and zuid is then used as
            ' the exact value to list.
            DM1 = "select max(probility) from fangji  where    probility >0 and jf=123"
            conSjkzuidh = New OleDb.OleDbConnection(strCon_sjk)
            conSjkzuidh.Open()
            maxhh = New OleDb.OleDbCommand(DM1, conSjkzuidh)
            m_sqlDRzuidh = maxhh.ExecuteReader()
            If m_sqlDRzuidh.HasRows Then
                m_sqlDRzuidh.Read()
                If m_sqlDRzuidh.Item(0).ToString <> "" Then
                    zuid = m_sqlDRzuidh.Item(0)
                End If
            End If
            conSjkzuidh.Close()
            conSjkzuidh.Dispose()

            If zuid > 0 Then
                conSjkm = New OleDb.OleDbConnection(strCon_sjk)
                DM = "select max(probility) from fangji  where  probility<" & zuid & "and   probility >0 and jf=123 "
                conSjkm.Open()
                sqlcomm = New OleDb.OleDbCommand(DM, conSjkm)
                m_sqlDRMX = sqlcomm.ExecuteReader()
                If m_sqlDRMX.HasRows Then
                    m_sqlDRMX.Read()
                    If m_sqlDRMX.Item(0).ToString <> "" Then
                        la = m_sqlDRMX.Item(0)
                    End If
                End If
                conSjkm.Close()
                conSjkm.Dispose()
                sqlcomm.Dispose()
                sqlcomm = Nothing
                m_sqlDRMX.Close()
            End If

            If zuid > 0 Then
                conSjkmx = New OleDb.OleDbConnection(strCon_sjk)
                Dim m_sqlDR51 As OleDb.OleDbDataReader
                sqlcomm51 = New OleDb.OleDbCommand
                conSjkmx.Open()
                ' Lists the jf=123 rows whose probility equals zuid, so all ties at the top
                ' appear. Each entry reads name_可能性N%; for example, a name at 75 gives
                ' name_可能性75%.
                sqlcomm51.CommandText = " select  zy_zhengxing,probility from fangji where  probility =" & zuid & "and jf=123  order by zy_zhengxing&probility asc"
                sqlcomm51.Connection = conSjkmx
                m_sqlDR51 = sqlcomm51.ExecuteReader()
                If m_sqlDR51.HasRows Then
                    While m_sqlDR51.Read()
                        ' Rows with a null or empty zy_zhengxing are skipped. The Contains check
                        ' drops duplicates when the same name appears in several rows at the same
                        ' probability.
                        If m_sqlDR51.Item(0).ToString <> "" Then
                            zy_zhengxing = m_sqlDR51.Item("zy_zhengxing") & "_" & "可能性" & m_sqlDR51.Item("probility") & "%"
                            If Not Form1.ListBoxzyzx.Items.Contains(zy_zhengxing) Then
                                Form1.ListBoxzyzx.Items.Add(zy_zhengxing)
                            End If
                        End If
                    End While
                    m_sqlDR51.Close()
                    sqlcomm51.Dispose()
                    sqlcomm51 = Nothing
                End If

                conSjkmx.Close()
                conSjkmx.Dispose()
            End If
        Else
            ' Fallback: the maximum is taken over all positive fangji rows regardless of jf. For
            ' example, if jf=123 rows top out at 60 while others reach 90, everything shifts down
            ' 15 and the rows now at 75, of any jf, are listed.
            conSjkm = New OleDb.OleDbConnection(strCon_sjk)
            DM = "select max(probility) from fangji  where  probility >0  "
            conSjkm.Open()
            sqlcomm = New OleDb.OleDbCommand(DM, conSjkm)
            m_sqlDRMX = sqlcomm.ExecuteReader()
            If m_sqlDRMX.HasRows Then
                m_sqlDRMX.Read()
                If m_sqlDRMX.Item(0).ToString <> "" Then
                    zuid = m_sqlDRMX.Item(0)
                End If
            End If
            conSjkm.Close()
            conSjkm.Dispose()
            sqlcomm.Dispose()
            m_sqlDRMX.Close()
            ' Applies the same cap-at-75 shift as the first branch, again to every fangji row,
            ' followed by a fresh read of the maximum.
            If zuid > 75 Then
                Dim m_sqljs11 As OleDb.OleDbCommand
                conSjkmh = New OleDb.OleDbConnection(strCon_sjk)
                m_sqljs11 = New OleDb.OleDbCommand
                sqlcomh = New OleDb.OleDbCommand
                sqlcomh.Connection = conSjkmh
                conSjkmh.Open()
                jianshaoleiduh = zuid - 75
                sqlcom0h = "Update fangji  set  probility = probility - " & jianshaoleiduh & " "
                sqlcomh.CommandText = sqlcom0h
                sqlcomh.ExecuteNonQuery()
                conSjkmh.Close()
                conSjkmh.Dispose()
                conSjkhh = New OleDb.OleDbConnection(strCon_sjk)
                Dim maxh1 As OleDb.OleDbCommand
                DM1 = "select max(probility) from fangji  where    probility >0 "
                conSjkhh.Open()
                maxh1 = New OleDb.OleDbCommand(DM1, conSjkhh)
                m_sqlDRhh = maxh1.ExecuteReader()
                If m_sqlDRhh.HasRows Then
                    m_sqlDRhh.Read()
                    If m_sqlDRhh.Item(0).ToString <> "" Then
                        zuid = m_sqlDRhh.Item(0)
                    End If
                End If
                conSjkhh.Close()
                conSjkhh.Dispose()
            End If
            If zuid > 0 Then
                conSjkm5 = New OleDb.OleDbConnection(strCon_sjk)
                Dim sqlcomm53 As OleDb.OleDbCommand
                sqlcomm53 = New OleDb.OleDbCommand()
                conSjkm5.Open()
                ' Unlike the first branch there is no jf filter here, so listed rows can come from
                ' any jf value.
                sqlcomm53.CommandText = " select  zy_zhengxing,probility from fangji where  probility =" & zuid & "  order by zy_zhengxing&probility asc"
                sqlcomm53.Connection = conSjkm5
                m_sqlDRMM5 = sqlcomm53.ExecuteReader()
                If m_sqlDRMM5.HasRows Then
                    While m_sqlDRMM5.Read()
                        If m_sqlDRMM5.Item(0).ToString <> "" Then
                            zy_zhengxingh = m_sqlDRMM5.Item("zy_zhengxing") & "_" & "可能性" & m_sqlDRMM5.Item("probility") & "%"
                            If Not Form1.ListBoxzyzx.Items.Contains(zy_zhengxingh) Then
                                Form1.ListBoxzyzx.Items.Add(zy_zhengxingh)
                            End If
                        End If
                    End While
                    m_sqlDRMM5.Close()
                    sqlcomm53.Dispose()
                    sqlcomm53 = Nothing
                End If

                conSjkm5.Close()
                conSjkm5.Dispose()
            End If

        End If
        ' The group box title ends with the number of listed entries in parentheses, which is 0
        ' when no row qualified.
        Form1.GroupBox11.Text = "中医证型病机(" & Form1.ListBoxzyzx.Items.Count & ")"

    End Sub
#End Region

#End Region

End Class
