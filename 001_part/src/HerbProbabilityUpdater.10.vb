' Adjusts the probility column of the zhongyao and fangji tables, then reads zhongyao back to fill
' Form1's combo boxes by tier. BoostHerbProbabilitiesBySyndrome takes the text in ComboBox_hzzyzz
' and finds the matching zz ids. It sets the zhongyao and fangji rows with those ids to fixed
' values. PopulateHerbComboBoxes shifts all positive zhongyao values down so the top one is at
' most 24. It then finds the four highest distinct positive values and lists the names at each
' value in its own combo boxes. Each method opens its own connections on strCon_sjk, so the two
' share only the database state.
Imports System.Data.OleDb
Partial Public Class HerbProbabilityUpdater
    ''' <summary>
    ''' Each zz id found is used directly as the id to update in both zhongyao and fangji, so rows
    ''' change only where those tables share ids with zz.
    ''' </summary>
    Public Sub BoostHerbProbabilitiesBySyndrome()
        Dim ss As String = Form1.ComboBox_hzzyzz.Text
        Dim cn1 As OleDbConnection
        cn1 = New OleDbConnection(strCon_sjk)
        cn1.Open()
        Dim cmd2 As New OleDbCommand 'cmd2是尽量不和DataAdapter组合的，如果组合，那这个命令用不好用的事会造成程序报错
        cmd2.Connection = cn1
        Dim cmd7 As New OleDbCommand
        ' Grouping by id yields each matching id once, so each target row is updated once per call
        ' even when several zz names match.
        cmd7.CommandText = "select id from zz where zzmc like ? group by id order by id desc "
        ' Only a leading wildcard is added, so the pattern matches zzmc values that end with the
        ' encrypted text; stored names must be encrypted by the same wrapper for any match.
        cmd7.Parameters.AddWithValue("?", "%" & wrapper.EncryptData(ss))
        cmd7.Connection = cn1
        ' The reader stays open through the whole loop while cmd2 issues the updates on the same
        ' cn1 connection.
        Dim dr7 As OleDbDataReader = cmd7.ExecuteReader()

        Dim sql As String
        Dim kzb_b1 As String
        Dim kzb_b25 As String
        ' Gives the variable a value before any row is read; each read id is later concatenated
        ' straight into the update SQL.
        kzb_b1 = 0
        If dr7.HasRows = True Then

            Do While dr7.Read()


                kzb_b1 = dr7("id")
                ' Fixed values: the zhongyao row becomes 18 and the fangji row 70, whatever they
                ' held before, so repeated calls leave them unchanged.
                kzb_b25 = "Update zhongyao  set  probility=18 where  id=" & kzb_b1
                cmd2.CommandText = kzb_b25
                cmd2.ExecuteNonQuery()

                sql = "Update  fangji set  probility=70  where  id=" & kzb_b1
                cmd2.CommandText = sql
                cmd2.ExecuteNonQuery()

            Loop

        Else
        End If



        ' The reader is closed before the connection it reads from.
        dr7.Close()
        cmd7.Dispose()
        cn1.Close()

        cmd2.Dispose()
        cn1.Dispose()
    End Sub

    ''' <summary>
    ''' Tiers come from repeated max queries, each bounded by the previous result, so max &gt; max2
    ''' &gt; max3 &gt; max4 whenever they are positive. A zero means that tier and every lower one
    ''' is empty.
    ''' </summary>
    Public Sub PopulateHerbComboBoxes()
        Form1.ComboBoxzyzybz.Items.Clear()
        Form1.ComboBoxzyfycl.Items.Clear()
        Dim cn1 As OleDbConnection
        Dim cmd2 As OleDbCommand
        Dim dr2 As OleDbDataReader
        Dim sql As String
        Dim max As Integer = 0
        Dim max2 As Integer = 0
        Dim max3 As Integer = 0
        Dim max4 As Integer = 0
        Dim max5 As Integer = 0

        Form1.ComboBox_zy.Items.Clear()
        Form1.ComboBox_zy.Text = ""

        Form1.ComboBox_fy.Items.Clear()
        Form1.ComboBox_fy.Text = ""

        Form1.ComboBox_zyao.Items.Clear()
        Form1.ComboBox_zyao.Text = ""

        Form1.ComboBoxsiyao.Items.Clear()
        Form1.ComboBoxsiyao.Text = ""

        cn1 = New OleDbConnection(strCon_sjk)
        sql = "select max(probility)  from zhongyao "
        cn1.Open()
        cmd2 = New OleDbCommand(sql, cn1)
        dr2 = cmd2.ExecuteReader()
        dr2.Read()
        ' An empty table or an all-null column makes MAX return null, which reads as an empty
        ' string here. In that case max stays 0 and no tier is filled.
        If dr2(0).ToString = "" Then
        Else
            max = dr2(0)
        End If
        dr2.Close()
        cn1.Close()
        cn1.Dispose()
        cmd2.Dispose()


        Dim cn5 As OleDbConnection
        Dim sql5 As String
        Dim cmd7 As OleDbCommand
        Dim dr7 As OleDbDataReader

        Dim cn6 As OleDbConnection
        Dim sql6 As String
        Dim cmd8 As OleDbCommand
        Dim dr8 As OleDbDataReader


        ' Caps the top value at 24 by subtracting max - 24 from every positive row, which keeps
        ' the gaps between rows. For example, max 30 gives max6 6, so 30 becomes 24 and 10 becomes
        ' 4. Rows at 6 or below drop to 0 or less and leave the positive tiers. The change is
        ' written to the database on every call.
        If max > 24 Then
            Dim kzb_b25 As String
            Dim max6 As Integer
            max6 = max - 24

            Dim cn3 As OleDbConnection
            cn3 = New OleDbConnection(strCon_sjk)
            Dim cmd4 As OleDbCommand
            Dim cmd5 As OleDbCommand
            cmd4 = New OleDbCommand
            cmd5 = New OleDbCommand
            cmd5.Connection = cn3
            cn3.Open()

            kzb_b25 = "Update zhongyao  set  probility = probility - " & max6 & " where  probility >0"
            cmd5.CommandText = kzb_b25
            cmd5.ExecuteNonQuery()

            cn3.Close()
            cn3.Dispose()
            cmd4.Dispose()

            Dim cn4 As OleDbConnection
            Dim sql4 As String
            Dim cmd6 As OleDbCommand
            Dim dr6 As OleDbDataReader


            cn4 = New OleDbConnection(strCon_sjk)
            ' After the shift, the highest positive value is exactly 24, so max becomes 24 here.
            sql4 = "select max(probility)  from zhongyao  where  probility > 0 "
            cn4.Open()
            cmd6 = New OleDbCommand(sql4, cn4)
            dr6 = cmd6.ExecuteReader()
            dr6.Read()
            max = dr6(0)
            cn4.Close()
            cn4.Dispose()
            dr6.Close()
            cmd6.Dispose()
            cmd6 = Nothing

        End If


        If max > 0 Then
            cn5 = New OleDbConnection(strCon_sjk)
            ' Second tier is the largest positive value strictly below max. With rows at 24, 24,
            ' 20 and 12, max2 is 20.
            sql5 = "select max(probility)  from zhongyao  where  probility<" & max & " and probility >0 "

            cn5.Open()
            cmd7 = New OleDbCommand(sql5, cn5)
            dr7 = cmd7.ExecuteReader()
            If dr7.HasRows = True Then
                dr7.Read()

                If dr7(0).ToString = "" Then
                Else
                    max2 = dr7(0)

                End If
            End If

            cn5.Close()
            cn5.Dispose()
            cmd7.Dispose()
            cmd7 = Nothing
            dr7.Close()
        End If


        If max2 > 0 Then
            cn6 = New OleDbConnection(strCon_sjk)
            ' Third tier is the largest positive value below max2; continuing the example, max3 is
            ' 12.
            sql6 = "select max(probility)  from zhongyao  where  probility<" & max2 & "and  probility>0 "
            cn6.Open()
            cmd8 = New OleDbCommand(sql6, cn6)
            dr8 = cmd8.ExecuteReader()

            If dr8.HasRows = True Then

                dr8.Read()

                If dr8(0).ToString = "" Then
                Else
                    max3 = dr8(0)

                End If

            End If
            cn6.Close()
            cn6.Dispose()
            dr8.Close()
        End If


        Dim sql7 As String
        Dim cn7 As OleDbConnection
        Dim cmd9 As OleDbCommand
        Dim dr9 As OleDbDataReader


        If max3 > 0 Then
            cn7 = New OleDbConnection(strCon_sjk)
            ' Fourth tier is the largest positive value below max3. In the example none remains,
            ' so MAX returns null and max4 stays 0.
            sql7 = "select max(probility)  from zhongyao  where probility<" & max3 & " and  probility>0  "

            cn7.Open()
            cmd9 = New OleDbCommand(sql7, cn7)
            dr9 = cmd9.ExecuteReader()


            dr9.Read()

            If dr9(0).ToString = "" Then
            Else
                max4 = dr9(0)

            End If

            cn7.Close()
            cn7.Dispose()
            dr9.Close()
        End If


        Dim sql8 As String
        Dim cn8 As OleDbConnection
        Dim cmd10 As OleDbCommand
        Dim dr10 As OleDbDataReader



        If max4 > 0 Then
            cn8 = New OleDbConnection(strCon_sjk)
            sql8 = "select max(probility)  from zhongyao  where probility<" & max4 & " and  probility>0  "

            cn8.Open()
            cmd10 = New OleDbCommand(sql8, cn8)
            dr10 = cmd10.ExecuteReader()


            dr10.Read()

            If dr10(0).ToString = "" Then
            Else
                max5 = dr10(0)

            End If
            cn8.Close()
            cn8.Dispose()
            dr10.Close()

        End If

        ' Top tier: ComboBox_zy gets the decrypted name followed by an underscore and its value,
        ' while ComboBoxzyzybz gets the bare name. The Contains checks stop duplicates when
        ' several rows share a name.
        If max > 0 Then

            Form1.ComboBoxzyzybz.Items.Clear()
            Dim cn11 As OleDbConnection
            cn11 = New OleDbConnection(strCon_sjk)

            Dim cmd12 As OleDbCommand
            Dim cmd13 As OleDbCommand
            cmd12 = New OleDbCommand
            cmd13 = New OleDbCommand
            cmd13.Connection = cn11

            Dim dr11 As OleDbDataReader

            cn11.Open()
            cmd12.CommandText = " select zhongyao_zzmc ,probility  from zhongyao where  probility=" & max & " order by  probility asc  "

            Dim s As String = ""
            cmd12.Connection = cn11

            dr11 = cmd12.ExecuteReader()


            Do While dr11.Read()


                ' Decryption happens per row, so every stored zhongyao_zzmc must be decryptable by
                ' the wrapper or the fill fails partway through.
                s = wrapper.DecryptData(dr11("zhongyao_zzmc")) & "_" & dr11("probility")

                If Form1.ComboBox_zy.Items.Contains(s) = True Then
                Else
                    Form1.ComboBox_zy.Items.Add(s)

                End If


                If Form1.ComboBoxzyzybz.Items.Contains(wrapper.DecryptData(dr11("zhongyao_zzmc"))) = True Then
                Else
                    Form1.ComboBoxzyzybz.Items.Add(wrapper.DecryptData(dr11("zhongyao_zzmc")))
                End If
            Loop
            dr11.Close()
            cn11.Close()
            cn11.Dispose()

        End If

        ' The count shown is the number of distinct name_value entries, not the number of rows
        ' read.
        If Form1.ComboBox_zy.Items.Count > 0 Then
            Form1.TextBox16.Text = "主药：(" & Form1.ComboBox_zy.Items.Count & " 味)"
        Else
            Form1.TextBox16.Text = ""
        End If


        ' Same fill for the second tier, into ComboBox_fy and ComboBoxzyfycl.
        If max2 > 0 Then

            Form1.ComboBoxzyfycl.Items.Clear()
            Dim cn11 As OleDbConnection
            cn11 = New OleDbConnection(strCon_sjk)

            Dim cmd12 As OleDbCommand
            Dim cmd13 As OleDbCommand
            cmd12 = New OleDbCommand
            cmd13 = New OleDbCommand
            cmd13.Connection = cn11

            Dim dr11 As OleDbDataReader

            cn11.Open()
            cmd12.CommandText = " select zhongyao_zzmc ,probility    from zhongyao where  probility =" & max2 & "  order by  probility asc  "
            Dim s As String = ""
            cmd12.Connection = cn11

            dr11 = cmd12.ExecuteReader()



            Do While dr11.Read()

                s = wrapper.DecryptData(dr11("zhongyao_zzmc")) & "_" & dr11("probility")

                If Form1.ComboBox_fy.Items.Contains(s) = True Then
                Else
                    Form1.ComboBox_fy.Items.Add(s)
                End If

                If Form1.ComboBoxzyfycl.Items.Contains(wrapper.DecryptData(dr11("zhongyao_zzmc"))) = True Then
                Else
                    Form1.ComboBoxzyfycl.Items.Add(wrapper.DecryptData(dr11("zhongyao_zzmc")))
                End If
            Loop
            dr11.Close()
            cn11.Close()
            cn11.Dispose()


        End If

        If Form1.ComboBox_fy.Items.Count > 0 Then
            Form1.TextBox17.Text = "辅药：(" & Form1.ComboBox_fy.Items.Count & "味)"
        Else
            Form1.TextBox17.Text = ""
        End If


        ' Third tier fills only ComboBox_zyao. Because max3 is below max2 by its query, the first
        ' test holds whenever max3 is positive.
        If max2 > max3 And max3 > 0 Then
            Dim cn11 As OleDbConnection
            cn11 = New OleDbConnection(strCon_sjk)

            Dim cmd12 As OleDbCommand
            Dim cmd13 As OleDbCommand
            cmd12 = New OleDbCommand
            cmd13 = New OleDbCommand
            cmd13.Connection = cn11

            Dim dr11 As OleDbDataReader

            cn11.Open()
            cmd12.CommandText = " select zhongyao_zzmc,probility   from zhongyao where  probility = " & max3 & "  order by  probility asc  "

            Dim s As String = ""
            cmd12.Connection = cn11

            dr11 = cmd12.ExecuteReader()

            Do While dr11.Read()
                s = wrapper.DecryptData(dr11("zhongyao_zzmc")) & "_" & dr11("probility")

                If Form1.ComboBox_zyao.Items.Contains(s) = True Then
                Else
                    Form1.ComboBox_zyao.Items.Add(s)
                End If

            Loop
            dr11.Close()
            cn11.Close()
            cn11.Dispose()

        End If

        If Form1.ComboBox_zyao.Items.Count > 0 Then
            Form1.TextBox18.Text = "佐药：(" & Form1.ComboBox_zyao.Items.Count & "味)"
        Else
            Form1.TextBox18.Text = ""
        End If


        If max3 > max4 And max4 > 0 Then


            Dim cn11 As OleDbConnection
            cn11 = New OleDbConnection(strCon_sjk)

            Dim cmd12 As OleDbCommand
            Dim cmd13 As OleDbCommand
            cmd12 = New OleDbCommand
            cmd13 = New OleDbCommand
            cmd13.Connection = cn11

            Dim dr11 As OleDbDataReader

            cn11.Open()
            ' Fourth tier, into ComboBoxsiyao. Since max4 is always below max, excluding max
            ' matches no extra rows, and the descending order only matters within the single
            ' value.
            cmd12.CommandText = " select zhongyao_zzmc,probility   from zhongyao where   probility> 0 and  probility =  " & max4 & " and  probility <>  " & max & " order by  probility desc  "


            Dim s As String = ""
            cmd12.Connection = cn11

            dr11 = cmd12.ExecuteReader()

            Do While dr11.Read()
                s = wrapper.DecryptData(dr11("zhongyao_zzmc")) & "_" & dr11("probility")

                If Form1.ComboBoxsiyao.Items.Contains(s) = True Then
                Else
                    Form1.ComboBoxsiyao.Items.Add(s)
                End If

            Loop
            dr11.Close()
            cn11.Close()
            cn11.Dispose()
        End If
        ' Each label text box is cleared when its tier is empty, so counts from an earlier call do
        ' not linger.
        If Form1.ComboBoxsiyao.Items.Count > 0 Then
            Form1.TextBox19.Text = "使药：(" & Form1.ComboBoxsiyao.Items.Count & "味)"
        Else

            Form1.TextBox19.Text = ""

        End If


    End Sub
End Class
