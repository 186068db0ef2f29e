' Deletes one formula row from the FJZC table and then refreshes the list of rows for the current
' id. Each row is matched by its zhucheng, yfa, yl and dw columns joined into one string, together
' with the id. Clicking a list item copies that joined string into TextBox7. The delete button
' then uses TextBox7 as the row key and TextBox1 as the id.
Option Strict Off
Option Explicit On
Imports System.Data.OleDb
Partial Public Class FormulaEditorForm
    Inherits System.Windows.Forms.Form

    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        ' Both the id and the row key are required, because the delete matches on both.
        If TextBox1.Text <> "" And TextBox7.Text <> "" Then
            Select Case MsgBox("需要删除 " & TextBox7.Text & "?", MsgBoxStyle.YesNo)
                Case MsgBoxResult.Yes

                    Dim strCon As New OleDbConnection(strCon_sjk)
                    Dim objCmd As New OleDbCommand
                    Dim Com As New OleDbCommand
                    Com.Connection = strCon
                    Try
                    strCon.Open()

                    Dim strSQL As String                            '定义个存放SQL语句的变量  

                    ' The four columns are joined and compared as one string, so TextBox7 must
                    ' equal that exact joined text, as shown in the list.
                    strSQL = "delete from  FJZC where zhucheng&yfa&yl&dw = ? and id= ?" '拼写SQL语句   
                    Com.CommandText = strSQL
                    ' OleDb binds "?" markers by position, so the key must be added before the id
                    ' to match the SQL order.
                    Com.Parameters.AddWithValue("?", TextBox7.Text)
                    Com.Parameters.AddWithValue("?", TextBox1.Text)

                    Com.ExecuteNonQuery()             '执行SQL   
                    Finally
                    Com.Dispose()                               '释放   
                    strCon.Close()                                  '关闭数据连接   
                    strCon.Dispose()                                '释放   
                    objCmd.Dispose()                                '释放   
                    End Try
                    MsgBox("已删除" & TextBox7.Text)
            End Select
            ' The list reloads after either answer, so choosing No still refreshes it.
            If TextBox1.Text <> "" Then
                ListBox1.Items.Clear()
                Dim ADOConn4 As New OleDb.OleDbConnection(strCon_sjk)
                Dim ADOCmd4 As New OleDb.OleDbCommand
                Dim ADORd4 As OleDb.OleDbDataReader
                ADOConn4.Open()
                ADOCmd4.CommandText = " select * from  FJZC where id= ? order by id asc"
                ADOCmd4.Parameters.AddWithValue("?", TextBox1.Text)
                ADOCmd4.Connection = ADOConn4
                ADORd4 = ADOCmd4.ExecuteReader
                Do While ADORd4.Read
                    ' Items use the same join as the delete key, so a clicked item matches its row
                    ' exactly.
                    ListBox1.Items.Add(ADORd4.Item("zhucheng") & ADORd4.Item("yfa") & ADORd4.Item("yl") & ADORd4.Item("dw"))
                Loop
                ADORd4.Close()
                ADOConn4.Close()
                ADOConn4.Dispose()
            End If

        Else
            MsgBox("删除内容不能为空")
        End If
    End Sub
    Private Sub ListBox1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListBox1.Click
        TextBox7.Text = ListBox1.Text
    End Sub
End Class
