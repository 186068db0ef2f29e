Imports System.Data.OleDb

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' 已诊患者, 姓名: as GLEHR's TextBox7, typing lists the visits whose pinyin initials or name
    ''' contain the text, over all dates; an empty box brings back the whole list.
    ''' </summary>
    Private Sub TextBox7_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox7.TextChanged
        If TextBox7.Text <> "" Then
            Dim myCommand As New OleDbCommand
            myCommand.CommandText = " select id2,患者姓名,id from zhuanzhebl  where 拼音 like ? or 患者姓名 like ?  order by id2 desc"
            myCommand.Parameters.AddWithValue("@py", "%" & Trim(TextBox7.Text) & "%")
            myCommand.Parameters.AddWithValue("@xm", "%" & Trim(TextBox7.Text) & "%")
            ListVisits(myCommand)
        Else
            _diagnosisHelper.LoadPatientList()
            Label70.Text = ListBox1.Items.Count & "位"
        End If
    End Sub

    ''' <summary>
    ''' 已诊患者, 时间: as GLEHR's Button1, the visits from the first picker's day to the end of the
    ''' second picker's day (the pickers carry a time of day), narrowed by the 姓名 text if any.
    ''' </summary>
    Private Sub Button62_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button62.Click
        Dim myCommand As New OleDbCommand
        Dim fromDay As Date = DateTimePicker1_bl.Value.Date
        Dim toDay As Date = DateTimePicker2_bl.Value.Date.AddDays(1).AddSeconds(-1)
        If TextBox7.Text <> "" Then
            myCommand.CommandText = " select id2,患者姓名,id from zhuanzhebl  where id  between ? AND ? and 拼音 like ? or id  between ? AND ? and 患者姓名 like ?  order by id2 desc"
            myCommand.Parameters.Add("@ks1", OleDbType.Date).Value = fromDay
            myCommand.Parameters.Add("@js1", OleDbType.Date).Value = toDay
            myCommand.Parameters.AddWithValue("@py", "%" & Trim(TextBox7.Text) & "%")
            myCommand.Parameters.Add("@ks2", OleDbType.Date).Value = fromDay
            myCommand.Parameters.Add("@js2", OleDbType.Date).Value = toDay
            myCommand.Parameters.AddWithValue("@xm", "%" & Trim(TextBox7.Text) & "%")
        Else
            myCommand.CommandText = " select id2,患者姓名,id from zhuanzhebl  where id  between ? AND ?   order by id2 desc"
            myCommand.Parameters.Add("@ks", OleDbType.Date).Value = fromDay
            myCommand.Parameters.Add("@js", OleDbType.Date).Value = toDay
        End If
        ListVisits(myCommand)
    End Sub

    ''' <summary>
    ''' Lists the visits the command selects (id2, 患者姓名, id) in ListBox1, as LoadPatientList
    ''' does, with their count.
    ''' </summary>
    Private Sub ListVisits(ByVal myCommand As OleDbCommand)
        ListBox1.Items.Clear()
        Dim myConnection As New OleDbConnection(strCon)
        myConnection.Open()
        myCommand.Connection = myConnection
        Dim myReader As OleDbDataReader = myCommand.ExecuteReader()
        While myReader.Read()
            ListBox1.Items.Add(Trim(myReader.Item("id2") & " " & myReader.Item("患者姓名")) & "       " & Format(myReader.Item("id"), "yyyy-MM-dd HH:mm"))
        End While
        myReader.Close()
        myConnection.Close()
        myCommand.Dispose()
        Label70.Text = ListBox1.Items.Count & "位"
    End Sub

    ''' <summary>
    ''' 退出: closes the 已诊病人 panel that selecting a visit opened.
    ''' </summary>
    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        GroupBox15.Visible = False
    End Sub

End Class
