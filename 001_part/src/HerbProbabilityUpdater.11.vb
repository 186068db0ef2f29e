' Recalculates the weights held in the probility columns of the zhongyao and fangji tables over
' OleDb and shows the results in Form1 controls. LoadHerbSuggestions caps the top zhongyao weight,
' finds successively lower distinct positive weights as tiers, and fills Form1 lists with the
' herbs at each tier. UpdateFormulaWeightsByHerbs and UpdateAssistantFormulaWeights then read two
' of those lists, so LoadHerbSuggestions must run before them. The other two methods change
' weights for ids found by matching zz names against Form1 inputs. Each method opens its own
' connection from strCon_sjk, writes straight to the database and reports through
' ToolStripProgressBar2.
Imports System.Data.OleDb
Partial Public Class HerbProbabilityUpdater
    ''' <summary>
    ''' Rebuilds the four tiered herb lists from zhongyao. Each display list holds "name_weight"
    ''' strings, and TextBox16 to TextBox19 show how many entries each list has.
    ''' </summary>
    Public Sub LoadHerbSuggestions()

        Form1.ComboBoxzyzybz.Items.Clear()
        Form1.ComboBoxzyfycl.Items.Clear()

        Dim adoCmd As OleDb.OleDbCommand
        Dim adoConn As OleDb.OleDbConnection
        Dim adodr As OleDb.OleDbDataReader
        Dim green As String
        ' i1 is the top weight and i2, i3, i5 and i6 are the next lower distinct positive weights
        ' in order. A value of 0 means that tier was not found, and each later lookup runs only
        ' when the tier before it is positive.
        Dim i1, i2, i3, i5, i6 As Integer

        i1 = 0
        i2 = 0
        i3 = 0
        i5 = 0
        i6 = 0
        '清空主药辅药
        Form1.ComboBox_zy.Items.Clear()
        Form1.ComboBox_zy.Text = ""
        Form1.ComboBox_fy.Items.Clear()
        Form1.ComboBox_fy.Text = ""
        Form1.ComboBox_zyao.Items.Clear()
        Form1.ComboBox_zyao.Text = ""
        Form1.ComboBoxsiyao.Items.Clear()
        Form1.ComboBoxsiyao.Text = ""
        '中药初选
        adoConn = New OleDb.OleDbConnection(strCon_sjk)
        ' This maximum covers every row, including rows at zero or below.
        green = "select max(probility)  from zhongyao "
        adoConn.Open()
        adoCmd = New OleDb.OleDbCommand(green, adoConn)
        adodr = adoCmd.ExecuteReader()
        adodr.Read()
        i1 = adodr.Item(0)
        adodr.Close()
        adoConn.Close()
        adoConn.Dispose()
        adoCmd.Dispose()


        ' Caps the top weight at 30 by shifting all positive weights down by the excess.
        If i1 > 30 Then
            Dim tempi As Integer
            tempi = i1 - 30
            Dim Con As New OleDb.OleDbConnection(strCon_sjk)
            Dim myCommand As New OleDb.OleDbCommand
            Dim SQL As String
            Dim myCom As New OleDb.OleDbCommand
            myCom.Connection = Con
            Con.Open()
            ' Example: a maximum of 42 gives tempi 12, so 42 becomes 30, 20 becomes 8 and 10
            ' becomes -2. Only rows that were already positive are shifted. Rows pushed to zero or
            ' below drop out of every later tier, because each tier query requires probility > 0.
            SQL = "Update zhongyao  set  probility = probility - " & tempi & " where  probility >0"
            myCom.CommandText = SQL
            myCom.ExecuteNonQuery()
            Con.Close()
            Con.Dispose()
            myCommand.Dispose()

            Dim adoConn2 As New OleDb.OleDbConnection(strCon_sjk)
            Dim green2 As String
            Dim adocmd2 As OleDb.OleDbCommand
            Dim temp2 As OleDb.OleDbDataReader
            ' The maximum is read again among positive rows, which after the shift is 30.
            green2 = "select max(probility)  from zhongyao  where  probility > 0 "
            adoConn2.Open()
            adocmd2 = New OleDb.OleDbCommand(green2, adoConn2)
            temp2 = adocmd2.ExecuteReader
            temp2.Read()
            i1 = temp2.Item(0)
            adoConn2.Close()
            adoConn2.Dispose()
            temp2.Close()
            adocmd2.Dispose()
            adocmd2 = Nothing
        End If

        '二中药初选
        If i1 > 0 Then
            Dim adoConn3 As New OleDb.OleDbConnection(strCon_sjk)
            Dim green2 As String
            Dim adocmd2 As OleDb.OleDbCommand
            Dim temp2 As OleDb.OleDbDataReader
            ' Next distinct weight below i1. Example: weights 30, 30, 25, 25 and 18 give i2 = 25,
            ' and the next two steps give i3 = 18.
            green2 = "select max(probility)  from zhongyao  where  probility<" & i1 & " and probility >0 "
            adoConn3.Open()
            adocmd2 = New OleDb.OleDbCommand(green2, adoConn3)
            temp2 = adocmd2.ExecuteReader
            If temp2.HasRows Then
                temp2.Read()
                ' MAX over no matching rows still returns one row holding NULL, so HasRows is
                ' true. The empty-string check keeps i2 at 0, which stops the chain of tiers.
                If temp2.Item(0).ToString <> "" Then
                    i2 = temp2.Item(0)
                End If
            End If
            adoConn3.Close()
            adoConn3.Dispose()
            adocmd2.Dispose()
            adocmd2 = Nothing
            temp2.Close()
        End If
        '三中药初选
        If i2 > 0 Then

            Dim adoConn3 As New OleDb.OleDbConnection(strCon_sjk)
            Dim green2 As String
            Dim adocmd2 As OleDb.OleDbCommand
            Dim temp2 As OleDb.OleDbDataReader
            ' Same step one tier lower. i3 stays 0 when no positive weight lies below i2.
            green2 = "select max(probility)  from zhongyao  where  probility<" & i2 & "and  probility>0 "
            adoConn3.Open()
            adocmd2 = New OleDb.OleDbCommand(green2, adoConn3)
            temp2 = adocmd2.ExecuteReader
            If temp2.HasRows Then

                temp2.Read()
                If temp2.Item(0).ToString <> "" Then
                    i3 = temp2.Item(0)
                End If
            End If
            adoConn3.Close()
            adoConn3.Dispose()
            temp2.Close()

        End If
        '五中药初选
        If i3 > 0 Then

            Dim adoConn5 As New OleDb.OleDbConnection(strCon_sjk)
            Dim green5 As String
            Dim adocmd5 As OleDb.OleDbCommand
            Dim temp5 As OleDb.OleDbDataReader
            ' The fourth tier is found the same way but without the HasRows guard. It relies on
            ' the NULL row that MAX always returns.
            green5 = "select max(probility)  from zhongyao  where probility<" & i3 & " and  probility>0  "
            adoConn5.Open()
            adocmd5 = New OleDb.OleDbCommand(green5, adoConn5)
            temp5 = adocmd5.ExecuteReader
            temp5.Read()
            If temp5.Item(0).ToString <> "" Then
                i5 = temp5.Item(0)
            End If
            adoConn5.Close()
            adoConn5.Dispose()
            temp5.Close()
        End If


        If i5 > 0 Then

            Dim adoConn6 As New OleDb.OleDbConnection(strCon_sjk)
            Dim green6 As String
            Dim adocmd6 As OleDb.OleDbCommand
            Dim temp6 As OleDb.OleDbDataReader
            ' i6 is found from i5 in the same way.
            green6 = "select max(probility)  from zhongyao  where probility<" & i5 & " and  probility>0  "
            adoConn6.Open()
            adocmd6 = New OleDb.OleDbCommand(green6, adoConn6)
            temp6 = adocmd6.ExecuteReader
            temp6.Read()
            If temp6.Item(0).ToString <> "" Then
                i6 = temp6.Item(0)
            End If
            adoConn6.Close()
            adoConn6.Dispose()
            temp6.Close()
        End If

        ' The top tier fills ComboBox_zy with "name_weight" and ComboBoxzyzybz with bare names.
        ' The Contains checks drop repeats, so rows whose names decrypt to the same text appear
        ' once.
        If i1 > 0 Then
            Form1.ComboBoxzyzybz.Items.Clear()
            Dim Con As New OleDb.OleDbConnection(strCon_sjk)
            Dim myCommand As New OleDb.OleDbCommand
            Dim myCom As New OleDb.OleDbCommand
            myCom.Connection = Con
            Con.Open()
            myCommand.CommandText = " select zhongyao_zzmc ,probility  from zhongyao where  probility=" & i1 & " order by  probility asc  "

            Dim sqltemp As String = ""
            myCommand.Connection = Con
            Dim reader1 As OleDb.OleDbDataReader
            reader1 = myCommand.ExecuteReader
            While reader1.Read
                ' The stored name is passed through wrapper.DecryptData before it is shown or
                ' compared.
                sqltemp = wrapper.DecryptData(reader1.Item("zhongyao_zzmc")) & "_" & reader1.Item("probility")
                If Form1.ComboBox_zy.Items.Contains(sqltemp) = False Then
                    Form1.ComboBox_zy.Items.Add(sqltemp)
                End If
                If Form1.ComboBoxzyzybz.Items.Contains(wrapper.DecryptData(reader1.Item("zhongyao_zzmc"))) = False Then
                    Form1.ComboBoxzyzybz.Items.Add(wrapper.DecryptData(reader1.Item("zhongyao_zzmc")))
                End If
            End While
            reader1.Close()
            Con.Close()
            Con.Dispose()
        End If
        ' The caption counts distinct list entries, not database rows.
        If Form1.ComboBox_zy.Items.Count > 0 Then
            Form1.TextBox16.Text = "主药：(" & Form1.ComboBox_zy.Items.Count & " 味)"
        Else
            Form1.TextBox16.Text = ""
        End If

        ' The second tier fills ComboBox_fy and ComboBoxzyfycl. ComboBoxzyfycl is the list that
        ' UpdateAssistantFormulaWeights later walks.
        If i2 > 0 Then
            Form1.ComboBoxzyfycl.Items.Clear()
            Dim Con As New OleDb.OleDbConnection(strCon_sjk)
            Dim myCommand As New OleDb.OleDbCommand
            Dim myCom As New OleDb.OleDbCommand
            myCom.Connection = Con
            Con.Open()
            myCommand.CommandText = " select zhongyao_zzmc ,probility    from zhongyao where  probility =" & i2 & "  order by  probility asc  "

            Dim sqltemp As String = ""
            myCommand.Connection = Con
            Dim reader1 As OleDb.OleDbDataReader
            reader1 = myCommand.ExecuteReader
            While reader1.Read
                sqltemp = wrapper.DecryptData(reader1.Item("zhongyao_zzmc")) & "_" & reader1.Item("probility")
                If Form1.ComboBox_fy.Items.Contains(sqltemp) = False Then
                    Form1.ComboBox_fy.Items.Add(sqltemp)
                End If
                If Form1.ComboBoxzyfycl.Items.Contains(wrapper.DecryptData(reader1.Item("zhongyao_zzmc"))) = False Then
                    Form1.ComboBoxzyfycl.Items.Add(wrapper.DecryptData(reader1.Item("zhongyao_zzmc")))
                End If
            End While

            reader1.Close()
            Con.Close()
            Con.Dispose()
        End If
        If Form1.ComboBox_fy.Items.Count > 0 Then
            Form1.TextBox17.Text = "辅药：(" & Form1.ComboBox_fy.Items.Count & "味)"
        Else
            Form1.TextBox17.Text = ""
        End If

        ' Once i3 is set it is always below i2, so this test comes down to i3 > 0. Only the
        ' display list is filled for this tier.
        If i2 > i3 And i3 > 0 Then
            Dim Con As New OleDb.OleDbConnection(strCon_sjk)
            Dim myCommand As New OleDb.OleDbCommand
            Dim myCom As New OleDb.OleDbCommand
            myCom.Connection = Con
            Con.Open()
            myCommand.CommandText = " select zhongyao_zzmc,probility   from zhongyao where  probility = " & i3 & "  order by  probility asc  "

            Dim sqltemp As String = ""
            myCommand.Connection = Con
            Dim reader1 As OleDb.OleDbDataReader
            reader1 = myCommand.ExecuteReader
            While reader1.Read
                sqltemp = wrapper.DecryptData(reader1.Item("zhongyao_zzmc")) & "_" & reader1.Item("probility")
                If Form1.ComboBox_zyao.Items.Contains(sqltemp) = False Then
                    Form1.ComboBox_zyao.Items.Add(sqltemp)
                End If
            End While

            reader1.Close()
            Con.Close()
            Con.Dispose()
        End If
        If Form1.ComboBox_zyao.Items.Count > 0 Then
            Form1.TextBox18.Text = "佐药：(" & Form1.ComboBox_zyao.Items.Count & "味)"
        Else
            Form1.TextBox18.Text = ""
        End If

        ' The fourth tier, at weight i5, fills ComboBoxsiyao in descending order.
        If i3 > i5 And i5 > 0 Then
            Dim Con As New OleDb.OleDbConnection(strCon_sjk)
            Dim myCommand As New OleDb.OleDbCommand
            Dim myCom As New OleDb.OleDbCommand
            myCom.Connection = Con
            Con.Open()
            myCommand.CommandText = " select zhongyao_zzmc,probility   from zhongyao where   probility> 0 and  probility =  " & i5 & " and  probility <>  " & i1 & " order by  probility desc  "

            Dim sqltemp As String = ""
            myCommand.Connection = Con
            Dim reader1 As OleDb.OleDbDataReader
            reader1 = myCommand.ExecuteReader
            While reader1.Read
                sqltemp = wrapper.DecryptData(reader1.Item("zhongyao_zzmc")) & "_" & reader1.Item("probility")
                If Form1.ComboBoxsiyao.Items.Contains(sqltemp) = False Then
                    Form1.ComboBoxsiyao.Items.Add(sqltemp)
                End If
            End While

            reader1.Close()
            Con.Close()
            Con.Dispose()
        End If
        If Form1.ComboBoxsiyao.Items.Count > 0 Then
            Form1.TextBox19.Text = "使药：(" & Form1.ComboBoxsiyao.Items.Count & "味)"
        Else
            Form1.TextBox19.Text = ""
        End If
    End Sub

    ''' <summary>
    ''' Adds to the fangji weight of every formula whose fjzc row has a zhucheng equal to a name in
    ''' ComboBoxzyzybz. The increase is larger when zhuz is smaller.
    ''' </summary>
    Public Sub UpdateFormulaWeightsByHerbs()
        Dim i, ihdc As Integer
        Dim findid As String

        If Form1.ComboBoxzyzybz.Items.Count > 0 Then
            Dim Conn As New OleDb.OleDbConnection(strCon_sjk)
            Conn.Open()
            Dim cmd As New OleDb.OleDbCommand
            cmd.Connection = Conn
            Dim myCom As New OleDb.OleDbCommand
            Dim adodr As OleDb.OleDbDataReader
            Dim updata As String
            Dim mycount As Integer
            mycount = 0
            ' Walks the top-tier names from last to first. The loop bound is computed once, before
            ' the loop starts.
            For i = CShort(Form1.ComboBoxzyzybz.Items.Count - 1) To 0 Step -1
                ' OleDb binds "?" placeholders by position, so the one value added below fills
                ' zhucheng.
                myCom.CommandText = "select fjzc.id as id1,zhuz from fjzc,fangji where  zhucheng= ? and fjzc.id=fangji.id order by fjzc.id desc"
                myCom.Parameters.Clear()
                myCom.Parameters.AddWithValue("?", Trim(Form1.ComboBoxzyzybz.Items(i)))
                myCom.Connection = Conn
                adodr = myCom.ExecuteReader

                If adodr.HasRows Then

                    While adodr.Read

                        ' The Double result is rounded on assignment to Integer. Example: zhuz 4
                        ' gives 18/4*10 = 45, and zhuz 7 gives 25.71, which rounds to 26.
                        ihdc = 18 / adodr.Item("zhuz") * 10

                        findid = adodr.Item("id1")
                        ' With 19 or more top-tier names no update runs, although the loop still
                        ' reads every row and advances the progress bar.
                        If Form1.ComboBoxzyzybz.Items.Count < 19 Then
                            updata = "Update fangji  set  probility= probility + " & ihdc & " where  probility>0 and id=" & findid
                            cmd.CommandText = updata
                            cmd.ExecuteNonQuery()
                        End If

                        mycount = mycount + 1
                        ' mycount runs from 1 to 99 and is shown on the bar. On reaching 100 both
                        ' the counter and the bar go back to 0.
                        If mycount + 1 <= 100 Then
                            Form1.ToolStripProgressBar2.Value = mycount
                        Else
                            mycount = 0
                            Form1.ToolStripProgressBar2.Value = 0
                        End If
                    End While

                End If
                ' The reader is closed on each pass before myCom is executed again on the same
                ' connection.
                adodr.Close()
            Next i


            myCom.Dispose()
            cmd.Dispose()

            Conn.Close()
            Conn.Dispose()
            Form1.ToolStripTextBox1.Text = ""
        End If
    End Sub
    ''' <summary>
    ''' Works like UpdateFormulaWeightsByHerbs but over the second-tier names in ComboBoxzyfycl,
    ''' walked forward. The guard is below 15 names and the increment is smaller.
    ''' </summary>
    Public Sub UpdateAssistantFormulaWeights()
        '方加分
        Dim i, mycount, ihdc As Integer
        Dim findid As String


        Dim Conn As New OleDb.OleDbConnection(strCon_sjk)
        Conn.Open()
        Dim cmd As New OleDb.OleDbCommand
        cmd.Connection = Conn
        Dim myCom As New OleDb.OleDbCommand
        Dim adodr As OleDb.OleDbDataReader
        Dim updata As String

        mycount = 0
        For i = 0 To Form1.ComboBoxzyfycl.Items.Count - 1

            myCom.CommandText = "select fjzc.id as id1,zhuz from fjzc,fangji where  zhucheng= ? and fjzc.id=fangji.id order by fjzc.id desc"
            myCom.Parameters.Clear()
            myCom.Parameters.AddWithValue("?", Trim(Form1.ComboBoxzyfycl.Items(i)))
            myCom.Connection = Conn
            adodr = myCom.ExecuteReader
            If adodr.HasRows Then
                While adodr.Read
                    ' Example: zhuz 4 gives 9/4*3 = 6.75, which rounds to 7. zhuz 2 gives 13.5,
                    ' which rounds to the even 14.
                    ihdc = 9 / adodr.Item("zhuz") * 3
                    findid = adodr.Item("id1")
                    If Form1.ComboBoxzyfycl.Items.Count < 15 Then
                        updata = "Update fangji  set  probility= probility + " & ihdc & " where probility>0 and id=" & findid

                        cmd.CommandText = updata
                        cmd.ExecuteNonQuery()
                    End If

                    mycount = mycount + 1
                    ' At the wrap only the counter resets. The bar keeps showing 99 until the next
                    ' row sets it to 1.
                    If mycount + 1 <= 100 Then
                        Form1.ToolStripProgressBar2.Value = mycount
                    Else
                        mycount = 0
                    End If
                End While

            End If
            adodr.Close()

        Next i

        myCom.Dispose()
        cmd.Dispose()
        Conn.Close()
        Conn.Dispose()

    End Sub
    ''' <summary>
    ''' Finds zz ids whose encrypted zzmc matches either of two Form1 combo texts. The same id is
    ''' then used as the key into both fangji and zhongyao to raise their weights.
    ''' </summary>
    Public Sub UpdateDiseaseHerbProbabilities()
        'd 辅药的处理
        Dim Conn As New OleDb.OleDbConnection(strCon_sjk)
        Conn.Open()
        Dim cmd As New OleDb.OleDbCommand
        cmd.Connection = Conn
        Dim myCom As New OleDb.OleDbCommand
        Dim adodr As OleDb.OleDbDataReader
        Dim updata1, updata2, updata3 As String

        Dim myi, myi123 As Integer
        Dim tempi As String
        myi = 0
        myi123 = 0
        myCom.CommandText = "select id from  zz  where zzmc=? or  zzmc=? order by id desc"
        ' The two positional values fill the two zzmc placeholders in order. Both are encrypted so
        ' they compare against the stored form.
        myCom.Parameters.AddWithValue("?", wrapper.EncryptData(Form1.ComboBox_zyjbbc.Text))
        myCom.Parameters.AddWithValue("?", wrapper.EncryptData(Form1.ComboBoxxjb.Text))
        myCom.Connection = Conn

        adodr = myCom.ExecuteReader
        tempi = 0
        If adodr.HasRows Then


            While adodr.Read
                tempi = adodr.Item("id")
                ' Rows with jf=123 get +5 here and +45 from the next update, 50 in all. Other
                ' fangji rows with this id get only 45.
                updata1 = "Update fangji  set  probility=probility+5 where   jf=123 and  id=" & tempi

                cmd.CommandText = updata1
                cmd.ExecuteNonQuery()

                updata2 = "Update fangji  set  probility=probility+45 where    id=" & tempi

                cmd.CommandText = updata2
                cmd.ExecuteNonQuery()

                ' The zhongyao row with the same id gets +12.
                updata3 = "Update zhongyao  set  probility=probility+12  where   id=" & tempi

                cmd.CommandText = updata3
                cmd.ExecuteNonQuery()

                myi = myi + 1
                ' myi runs from 1 to 99 and then wraps to 0 before the bar and status text are
                ' set.
                If myi + 1 <= 100 Then
                Else
                    myi = 0
                End If
                Form1.ToolStripProgressBar2.Value = myi
                Form1.ToolStripTextBox1.Text = "疾病名称与中药(" & myi & ")"
                ' DoEvents lets the form repaint between row updates in this long loop.
                Application.DoEvents()
            End While
        End If

        myCom.Dispose()
        cmd.Dispose()
        Conn.Close()
        Conn.Dispose()
    End Sub
    ''' <summary>
    ''' For each ListBox2 item containing ComboBox_hzzyzz.Text, finds the zz ids for that item and
    ''' sets the zhongyao weight with the same id to a fixed 9. The bar shows progress against the
    ''' ComboBox_zztd item count.
    ''' </summary>
    Public Sub ApplySymptomHerbBoost()
        Dim Conn As New OleDb.OleDbConnection(strCon_sjk)
        Conn.Open()
        Dim cmd As New OleDb.OleDbCommand
        cmd.Connection = Conn
        Dim myCom As New OleDb.OleDbCommand
        Dim adodr As OleDb.OleDbDataReader
        Dim updata As String
        Dim i, ihdc As Integer
        Dim findid, tempstr1 As String

        tempstr1 = ""
        For i = 0 To Form1.ListBox2.Items.Count - 1
            ' InStr returns the start position, 1, for an empty search string, so an empty combo
            ' text matches every item.
            If InStr(Form1.ListBox2.Items(i), Form1.ComboBox_hzzyzz.Text) > 0 Then
                tempstr1 = Form1.ListBox2.Items(i)
                ' AND binds tighter than OR, so a row matches when its zzmc equals the item and
                ' its id is below 2220002, or when its zzmc equals the item and its id is 6660005
                ' or above. The same encrypted item fills both placeholders.
                myCom.CommandText = "select id from zz where zzmc = ? and id<2220002 or zzmc = ? and id>=6660005 order by id desc "
                myCom.Parameters.Clear()
                myCom.Parameters.AddWithValue("?", wrapper.EncryptData(tempstr1))
                myCom.Parameters.AddWithValue("?", wrapper.EncryptData(tempstr1))

                myCom.Connection = Conn
                adodr = myCom.ExecuteReader
                findid = 0
                ihdc = 0
                If adodr.HasRows Then
                    While adodr.Read
                        findid = adodr.Item("id")
                        ' The weight is set outright rather than increased, so it can go down as
                        ' well as up.
                        updata = "Update zhongyao " & " set " & " probility=9 where   id=" & findid
                        cmd.CommandText = updata
                        cmd.ExecuteNonQuery()
                        ' ihdc counts updates for the current item only and starts again from 0
                        ' for each matching item. A bar already at 100 or more is cleared first.
                        If Form1.ToolStripProgressBar2.Value < 100 Then
                            ihdc = ihdc + 1
                        Else
                            Form1.ToolStripProgressBar2.Value = 0
                            ihdc = 0
                        End If

                        If Form1.ComboBox_zztd.Items.Count > 0 Then
                            ' Example: 1 update out of 6 ComboBox_zztd items gives 16.67. This
                            ' rounds to 17 on the bar, and CInt gives 17% in the text.
                            Form1.ToolStripProgressBar2.Value = ihdc / Form1.ComboBox_zztd.Items.Count * 100
                            Form1.ToolStripTextBox1.Text = "包含有主要症状(" & CInt(ihdc / Form1.ComboBox_zztd.Items.Count * 100) & "%)"
                            Application.DoEvents()
                        End If
                    End While
                End If
                adodr.Close()
            End If
        Next i


        myCom.Dispose()
        Conn.Close()
        cmd.Dispose()
        Conn.Dispose()
        ' Clears the status text once every item has been processed.
        Form1.ToolStripTextBox1.Text = ""
    End Sub

End Class
