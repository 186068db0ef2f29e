' Picks the highest-ranked syndrome rows from the fangji table into Form1's syndrome list box, and
' copies the values typed into Form1's number spinners into the class's flag fields.
' LoadSyndromeItems uses Module1.zuid as shared state. It first looks at rows with jf=123. It then
' lowers every row's probility so that the top value is capped, and lists the rows that tie at
' that top value. When the jf=123 top is 95 or lower, it falls back to all rows with a cap of 90.
' Option Strict Off lets both methods use late-bound control members and implicit string-to-number
' conversions.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Partial Public Class HerbProbabilityUpdater
    ''' <summary>
    ''' Each query opens its own connection from Module1.strCon_sjk and closes it before the next
    ''' one, so the steps run in order: read the top value, shift the values, re-read the top, then
    ''' list the matching rows. Clearing the list box first means only rows from this run are shown.
    ''' </summary>
    Public Sub LoadSyndromeItems()

        Form1.ListBoxzyzx.Items.Clear()

        Dim myCommand As OleDb.OleDbCommand
        Dim myconnection As OleDb.OleDbConnection
        Dim myDataReader As OleDb.OleDbDataReader
        Dim myCheck As String
        Dim la, nowid, maxid As Integer

        maxid = 0

        la = 0
        nowid = 0

        ' Reset so that, when no jf=123 row has a positive probility, the zero sends control to
        ' the fallback branch below.
        Module1.zuid = 0
        myconnection = New OleDb.OleDbConnection(Module1.strCon_sjk)

        myCheck = "select max(probility) from fangji  where  probility >0 and jf=123 "

        myconnection.Open()
        myCommand = New OleDb.OleDbCommand(myCheck, myconnection)
        myDataReader = myCommand.ExecuteReader

        If myDataReader.HasRows Then
            myDataReader.Read()
            ' MAX over no matching rows returns one NULL row, whose ToString is empty, so zuid
            ' stays 0 in that case.
            If myDataReader(0).ToString <> "" Then
                Module1.zuid = myDataReader(0)
            End If
        End If

        myconnection.Close()

        myconnection.Dispose()
        myCommand.Dispose()
        myDataReader.Close()


        ' Capping branch for jf=123, taken only when that group's top value is above 95.
        If Module1.zuid > 95 Then

            Dim myconnection5 As OleDb.OleDbConnection
            Dim mycommand5 As OleDb.OleDbCommand
            Dim myCheck5 As String
            Dim updateCommand As OleDb.OleDbCommand
            Dim myconnection2 As OleDb.OleDbConnection
            Dim myCheck2 As String

            myconnection5 = New OleDb.OleDbConnection(Module1.strCon_sjk)
            mycommand5 = New OleDb.OleDbCommand

            updateCommand = New OleDb.OleDbCommand
            updateCommand.Connection = myconnection5


            myconnection5.Open()
            Dim out As Integer
            ' Example: a top value of 120 gives out = 25, so every row's probility drops by 25.
            ' The top becomes 95 and the other rows keep their gaps below it.
            out = Module1.zuid - 95
            ' The UPDATE has no WHERE clause, so rows of every jf value are shifted, not only
            ' jf=123. Values can reach zero or below, which drops them from the later probility >0
            ' filters.
            myCheck5 = "Update fangji  set  probility = probility - " & out & " "
            updateCommand.CommandText = myCheck5
            updateCommand.ExecuteNonQuery()
            myconnection5.Close()

            myconnection5.Dispose()

            myconnection2 = New OleDb.OleDbConnection(Module1.strCon_sjk)
            ' Re-read the top after the shift so that zuid holds the value actually stored,
            ' because the listing query below matches it exactly.
            myCheck2 = "select max(probility) from fangji  where    probility >0 and jf=123"

            myconnection2.Open()
            mycommand5 = New OleDb.OleDbCommand(myCheck2, myconnection2)
            myDataReader = mycommand5.ExecuteReader

            If myDataReader.HasRows Then
                myDataReader.Read()
                If myDataReader(0).ToString <> "" Then
                    Module1.zuid = myDataReader(0)
                End If
            End If


            myconnection2.Close()
            myconnection2.Dispose()


            If Module1.zuid > 0 Then

                Dim myconnectionzy As OleDb.OleDbConnection
                Dim mycommandzy As OleDb.OleDbCommand
                Dim myCheckzy As String
                Dim myDataReaderzy As OleDb.OleDbDataReader
                myconnectionzy = New OleDb.OleDbConnection(Module1.strCon_sjk)
                ' Finds the largest positive jf=123 value strictly below the top, that is the
                ' second rank, and stores it in la.
                myCheckzy = "select max(probility) from fangji  where  probility<" & Module1.zuid & "and   probility >0 and jf=123 "
                myconnectionzy.Open()
                mycommandzy = New OleDb.OleDbCommand(myCheckzy, myconnectionzy)
                myDataReaderzy = mycommandzy.ExecuteReader

                If myDataReaderzy.HasRows Then
                    myDataReaderzy.Read()
                    If myDataReaderzy(0).ToString <> "" Then
                        la = myDataReaderzy(0)
                    End If

                End If
                myconnectionzy.Close()
                myconnectionzy.Dispose()
                mycommandzy.Dispose()
                mycommandzy = Nothing
                myDataReaderzy.Close()

            End If
            '--------------------------------------


            If Module1.zuid > 0 Then

                Dim myconnection1 As OleDb.OleDbConnection
                Dim myDataReader1 As OleDb.OleDbDataReader
                Dim mycommand1 As OleDb.OleDbCommand
                Dim myCheck1 As String

                myconnection1 = New OleDb.OleDbConnection(Module1.strCon_sjk)
                mycommand1 = New OleDb.OleDbCommand
                myconnection1.Open()
                ' Only rows that tie at the top value are listed. They are ordered by the text
                ' formed by joining zy_zhengxing and probility with the Access & operator.
                myCheck1 = " select  zy_zhengxing,probility from fangji where  probility =" & Module1.zuid & "and jf=123  order by zy_zhengxing&probility asc"


                mycommand1.CommandText = myCheck1
                mycommand1.Connection = myconnection1
                myDataReader1 = mycommand1.ExecuteReader


                If myDataReader1.HasRows Then

                    While myDataReader1.Read()
                        If myDataReader1(0).ToString <> "" Then
                            Dim myCheck0 As String

                            ' The display text is the syndrome name, then the suffix meaning
                            ' possibility, the value and a percent sign, for example name_可能性95%.
                            myCheck0 = myDataReader1("zy_zhengxing") & "_可能性" & myDataReader1("probility") & "%"


                            ' A name-and-value pair is added only once, even if the query returns
                            ' duplicate rows.
                            If Not Form1.ListBoxzyzx.Items.Contains(myCheck0) Then


                                Form1.ListBoxzyzx.Items.Add(myCheck0)

                            End If
                        End If

                    End While

                    myDataReader1.Close()
                    mycommand1.Dispose()
                    mycommand1 = Nothing

                End If


                myconnection1.Close()
                myconnection1.Dispose()

            End If
        Else

            '则先选probility>0   按优先级输出
            myconnection = New OleDb.OleDbConnection(Module1.strCon_sjk)
            ' This fallback ignores jf and takes the top positive value over the whole table.
            myCheck = "select max(probility) from fangji  where  probility >0  "

            myconnection.Open()
            myCommand = New OleDb.OleDbCommand(myCheck, myconnection)
            myDataReader = myCommand.ExecuteReader

            If myDataReader.HasRows Then
                myDataReader.Read()
                If myDataReader(0).ToString <> "" Then
                    Module1.zuid = myDataReader(0)
                End If
            End If

            myconnection.Close()

            myconnection.Dispose()
            myCommand.Dispose()
            myDataReader.Close()


            ' Same capping as the jf=123 branch but with a cap of 90: a top of 100 gives out = 10
            ' and the top becomes 90. At 90 or below, nothing is changed.
            If Module1.zuid > 90 Then

                Dim myconnection5 As OleDb.OleDbConnection
                Dim mycommand5 As OleDb.OleDbCommand
                Dim myCheck5 As String
                Dim updateCommand As OleDb.OleDbCommand
                Dim myconnection2 As OleDb.OleDbConnection
                Dim myCheck2 As String

                myconnection5 = New OleDb.OleDbConnection(Module1.strCon_sjk)
                mycommand5 = New OleDb.OleDbCommand

                updateCommand = New OleDb.OleDbCommand
                updateCommand.Connection = myconnection5


                myconnection5.Open()
                Dim out As Integer
                out = Module1.zuid - 90
                myCheck5 = "Update fangji  set  probility = probility - " & out & " "
                updateCommand.CommandText = myCheck5
                updateCommand.ExecuteNonQuery()
                myconnection5.Close()

                myconnection5.Dispose()

                myconnection2 = New OleDb.OleDbConnection(Module1.strCon_sjk)
                myCheck2 = "select max(probility) from fangji  where    probility >0 "

                myconnection2.Open()
                mycommand5 = New OleDb.OleDbCommand(myCheck2, myconnection2)
                myDataReader = mycommand5.ExecuteReader

                If myDataReader.HasRows Then
                    myDataReader.Read()
                    If myDataReader(0).ToString <> "" Then
                        Module1.zuid = myDataReader(0)
                    End If
                End If


                myconnection2.Close()
                myconnection2.Dispose()


            End If

            ' zuid is 0 only when no row in the table has a positive probility, and the list then
            ' stays empty.
            If Module1.zuid > 0 Then

                Dim myconnection1 As OleDb.OleDbConnection
                Dim myDataReader1 As OleDb.OleDbDataReader
                Dim mycommand1 As OleDb.OleDbCommand
                Dim myCheck1 As String

                myconnection1 = New OleDb.OleDbConnection(Module1.strCon_sjk)
                mycommand1 = New OleDb.OleDbCommand
                myconnection1.Open()

                ' Unlike the jf=123 listing, this match has no jf filter, so rows that tie at the
                ' top from any group are shown.
                myCheck1 = " select  zy_zhengxing,probility from fangji where  probility =" & Module1.zuid & "  order by zy_zhengxing&probility asc"


                mycommand1.CommandText = myCheck1
                mycommand1.Connection = myconnection1
                myDataReader1 = mycommand1.ExecuteReader


                If myDataReader1.HasRows Then

                    While myDataReader1.Read()
                        If myDataReader1(0).ToString <> "" Then
                            Dim myCheck0 As String

                            myCheck0 = myDataReader1("zy_zhengxing") & "_可能性" & myDataReader1("probility") & "%"


                            If Not Form1.ListBoxzyzx.Items.Contains(myCheck0) Then


                                Form1.ListBoxzyzx.Items.Add(myCheck0)

                            End If
                        End If

                    End While

                    myDataReader1.Close()
                    mycommand1.Dispose()
                    mycommand1 = Nothing

                End If


                myconnection1.Close()
                myconnection1.Dispose()

            End If
        End If

        ' The group box title shows how many entries were listed, for example (3) for three
        ' distinct entries.
        Form1.GroupBox11.Text = "中医证型病机(" & Form1.ListBoxzyzx.Items.Count & ")"

    End Sub
    ''' <summary>
    ''' Copies positive values from the NumericUpDown controls in FlowLayoutPanel2 into the class's
    ''' flag fields, matching each control by its Name. Controls of other types are skipped. A value
    ''' of zero or less leaves the matching field holding whatever it held before, because nothing
    ''' here resets it.
    ''' </summary>
    Public Sub ApplyComboBoxValues()

        For Each obj As Object In Form1.FlowLayoutPanel2.Controls
            If TypeOf obj Is NumericUpDown Then
                ' The status text and progress bar step through 0, 25, 50, 75 and 100 inside each
                ' spinner, so they restart at 0 for every control instead of tracking the whole
                ' loop. DoEvents lets the window repaint between steps. Str puts a leading space
                ' before non-negative numbers, and that string is converted implicitly to Integer
                ' for Value.
                Form1.ToolStripTextBox1.Text = "处理病因:" & Str(0) & "%"
                Application.DoEvents()
                Form1.ToolStripProgressBar2.Value = Str(0)


                ' obj is typed Object, so Name, text and ForeColor are late-bound, and text > 0
                ' compares the spinner text as a number. Only this control is also shown in red
                ' when it is set.
                If obj.Name = "ComboBox_by_fong" And obj.text > 0 Then

                    by_fong123 = obj.text
                    obj.ForeColor = Color.Red

                End If
                If obj.Name = "ComboBox_by_han" And obj.text > 0 Then
                    ColdExteriorFlag = obj.text

                End If
                If obj.Name = "ComboBox_by_su" And obj.text > 0 Then
                    SummerHeatFlag = obj.text

                End If

                Form1.ToolStripTextBox1.Text = "处理病因:" & Str(25) & "%"
                Application.DoEvents()
                Form1.ToolStripProgressBar2.Value = Str(25)
                If obj.Name = "ComboBox_by_si" And obj.text > 0 Then
                    DampExteriorFlag = obj.text

                End If
                If obj.Name = "ComboBox_by_zao" And obj.text > 0 Then
                    DrynessFlag = obj.text

                End If
                If obj.Name = "ComboBox_by_re" And obj.text > 0 Then
                    HeatFlag = obj.text

                End If
                If obj.Name = "ComboBox_by_huo" And obj.text > 0 Then
                    FireFlag = obj.text

                End If

                Form1.ToolStripTextBox1.Text = "处理病因:" & Str(50) & "%"
                Application.DoEvents()
                Form1.ToolStripProgressBar2.Value = Str(50)
                If obj.Name = "ComboBox_by_du" And obj.text > 0 Then
                    ToxinFlag = obj.text

                End If
                If obj.Name = "ComboBox_by_tang" And obj.text > 0 Then
                    by_tang123 = obj.text

                End If
                If obj.Name = "ComboBox_by_xueyu" And obj.text > 0 Then
                    BloodStasisFlag = obj.text

                End If

                Form1.ToolStripTextBox1.Text = "处理病因:" & Str(75) & "%"
                Application.DoEvents()
                Form1.ToolStripProgressBar2.Value = Str(75)
                If obj.Name = "ComboBox_by_qizi" And obj.text > 0 Then
                    QiDeficiencyFlag = obj.text

                End If
                If obj.Name = "ComboBox_by_shizi" And obj.text > 0 Then
                    by_sizhi123 = obj.text

                End If
                If obj.Name = "ComboBox_by_shuiyun" And obj.text > 0 Then
                    by_suiyin123 = obj.text

                End If
                If obj.Name = "ComboBox_by_cong" And obj.text > 0 Then
                    by_cong123 = obj.text

                End If
                If obj.Name = "ComboBox_by_jk" And obj.text > 0 Then
                    ExcessFlag = obj.text

                End If


                Form1.ToolStripTextBox1.Text = "处理病因:" & Str(100) & "%"
                Application.DoEvents()
                Form1.ToolStripProgressBar2.Value = Str(100)

            End If
        Next obj

    End Sub


End Class
