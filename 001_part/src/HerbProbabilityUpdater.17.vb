' Adds one to probility for every zhongyao row whose jf is the fixed value jfyy and whose
' probility is above zero.
Imports System.Data.OleDb

Partial Public Class HerbProbabilityUpdater

	Sub IncrementProbability()
		Dim jf As String = "jfyy"
		Dim strSQL As String
		Dim Conn As New OleDb.OleDbConnection(strCon_sjk)
		Dim comNew As OleDbCommand = New OleDbCommand()
		Dim comTmp As OleDbCommand = New OleDbCommand()
		comTmp.Connection = Conn
		Try
		Conn.Open()
		strSQL = "Update zhongyao set  probility=probility+1 where jf=? and probility>0 "
		comTmp.CommandText = strSQL
		' OleDb binds ? placeholders by position, so the @jf name itself is ignored.
		comTmp.Parameters.AddWithValue("@jf", jf)
		comTmp.ExecuteNonQuery()
		Finally
		comTmp.Dispose()
		Conn.Close()
		Conn.Dispose()
		comNew.Dispose()
		End Try
	End Sub

End Class
