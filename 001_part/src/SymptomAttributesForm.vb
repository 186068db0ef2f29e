' Clicking Label1 refills ComboBox_zzsx with distinct zy_zhengxing values from zxybzxyhzxt,
' ordered by py, then shows the item count in Label2.
Imports System.Data.OleDb

Partial Public Class SymptomAttributesForm
    Inherits System.Windows.Forms.Form

    Private Sub Label1_Click(sender As Object, e As EventArgs) Handles Label1.Click
        ' Clearing first makes each click rebuild the list instead of appending.
        ComboBox_zzsx.Items.Clear()

        Dim Conn As New OleDbConnection(strCon_sjk)
        Dim OleDbs_cmd As New OleDbCommand
        Dim Rd As OleDbDataReader = Nothing
        Try
        Conn.Open()

        Dim zx As String

        OleDbs_cmd.CommandText = "select id,zy_zhengxing  from zxybzxyhzxt   order by py asc"
        OleDbs_cmd.Connection = Conn

        Rd = OleDbs_cmd.ExecuteReader()
        Dim i As Integer = 0
        If Rd.HasRows Then
            While Rd.Read
                zx = CStr(Rd("zy_zhengxing"))
                ' Skips repeats, so each value appears once, at its first position by py.
                If Not ComboBox_zzsx.Items.Contains(zx) Then
                    ComboBox_zzsx.Items.Add(Rd("zy_zhengxing"))
                End If
            End While
        End If
        Finally
        ' Rd stays Nothing if Open or ExecuteReader throws.
        If Rd IsNot Nothing Then Rd.Close()
        Conn.Close()
        Conn.Dispose()
        OleDbs_cmd.Dispose()
        End Try
        Label2.Text = ComboBox_zzsx.Items.Count
    End Sub
End Class
