Imports Microsoft.VisualBasic
Imports System
Imports System.Windows.Forms
Imports System.Data.OleDb ''这个命名空间才是数据库操作

Partial Public Class HerbProbabilityUpdater

    ''' <summary>
    ''' Scores are rebuilt from scratch on every call. Both tables are zeroed first. Then each
    ''' selected category weight is added to one fixed hexbianz row and to every zxybzxyhzxt row
    ''' whose flag column matches SecretTokenA. The mixed cold-heat bonus is applied last.
    ''' </summary>
    Public Sub ResetAndApplyProbabilities()
        ' Declared without a value and assigned only after Open succeeds. If Open throws, olecom3
        ' is still Nothing, so the Finally block checks it before disposing.
        Dim olecom3 As OleDb.OleDbCommand
        ' Created before the Try, so it is never Nothing when the Finally block disposes it.
        ' Nothing in this method sets its connection or CommandText.
        Dim olecom4 As OleDb.OleDbCommand
        ' Constructing the connection does not open it. The link to the database is made only by
        ' the Open call inside the Try, so a failure there still reaches the Finally cleanup.
        Dim oleconn3 As New OleDb.OleDbConnection(strCon_sjk)
        ' Creating it outside the Try means the Finally block can call Dispose on it without a
        ' Nothing check.
        olecom4 = New OleDb.OleDbCommand()
        ' One open connection and one command object serve every statement below. Each block
        ' overwrites CommandText and rebinds parameters before it runs.
        Try
        ' There is no Catch. A failure here or at any later ExecuteNonQuery leaves the method
        ' through the Finally block and reaches the caller. Statements that already ran keep their
        ' effect, because none of them is wrapped in a transaction.
        oleconn3.Open()
        ' The command is created only once the connection is open, and it is bound to that
        ' connection on the next line. Every statement in this method then runs through this one
        ' object.
        olecom3 = New OleDb.OleDbCommand()
        ' Without this assignment ExecuteNonQuery would have no connection to run on. All reset
        ' and category statements share it.
        olecom3.Connection = oleconn3
        ' Zeroing every row keeps earlier runs from piling up. It also leaves probility non-null,
        ' which the "probility + ?" updates need, because in SQL NULL plus a number stays NULL.
        Dim sql2 As String = "update hexbianz set  probility =0 " ''将所有算法地病机数值归0
        ' Resets every hexbianz row, not only the ids named below. So a row whose id no block
        ' names also ends this method at 0.
        olecom3.CommandText = sql2
        ' This must run before any "probility + ?" statement. If it moved after the category
        ' blocks, it would wipe out the weights they had just added.
        olecom3.ExecuteNonQuery()

        ' This reset has no WHERE clause, so every combined record starts at 0. Rows no selected
        ' category matches stay at 0 after this method.
        Dim sql25 As String = "update zxybzxyhzxt set  probility =0 " ''将所有 综合信息 地病机数值归0
        ' This runs after the hexbianz reset and before any category block, so both tables start
        ' each call from the same zero baseline.
        olecom3.CommandText = sql25
        ' Like the hexbianz reset, the count of changed rows is ignored. An empty table simply
        ' gives zero rows and no error.
        olecom3.ExecuteNonQuery()

        '''''以上加零是为了后边的做三甲题测试之用！！！

        If by_fong123 > 0 Then
            ' Each category's weight goes to exactly one hexbianz row, picked by a literal id.
            ' Here by_fong123 goes to id 1. Keep the id paired with its flag when editing a block,
            ' because nothing else links them.
            Dim sql As String = "update hexbianz set probility =(probility + ?)  where id=" & 1 & ""

            ' The id is concatenated into the SQL as literal text, so it is fixed in the statement
            ' itself. Only the weight travels as a parameter, and the trailing & "" adds nothing
            ' to the string.
            olecom3.CommandText = sql
            ' The command is reused, so parameters from the previous statement must be cleared.
            ' Otherwise this single placeholder would be bound to stale values left in the
            ' collection.
            olecom3.Parameters.Clear()
            ' OLE DB binds "?" placeholders by position and ignores the "@value" name. Only the
            ' order of AddWithValue calls matters.
            olecom3.Parameters.AddWithValue("@value", by_fong123)
            ' The return value, the number of rows changed, is discarded. If no hexbianz row has
            ' id 1, nothing changes and no error is raised, so a missing id goes unnoticed.
            olecom3.ExecuteNonQuery()

            ' The combined table is updated for every row whose category column equals the token,
            ' not by id. One weight can therefore raise many rows, or none if no row matches.
            Dim sql1 As String = "update zxybzxyhzxt set probility =(probility + ?)   where  by_fong=?"
            ' Matching is by text equality on the by_fong column. Each row that holds the token
            ' there receives the full weight, not a share of it.
            olecom3.CommandText = sql1
            olecom3.Parameters.Clear()
            ' The value must be added before the token, because "probility + ?" comes before the
            ' WHERE placeholder. If the two were swapped, the token would be added to the score
            ' and the weight used as the match key.
            olecom3.Parameters.AddWithValue("@value", by_fong123)
            ' When SecretTokenA is Nothing, the empty string is bound instead, so the parameter
            ' always carries a string value.
            olecom3.Parameters.AddWithValue("@token", If(SecretTokenA, ""))
            ' A row whose by_fong is NULL never matches, because an SQL comparison with NULL is
            ' not true. Such a row gets nothing from this weight.
            olecom3.ExecuteNonQuery()

        End If

        ' A combined row flagged for several categories gets the sum of their weights. For
        ' example, a row matched by by_han and bw_fei, with ColdExteriorFlag 2 and LungFlag 3,
        ' ends at 0 + 2 + 3 = 5.
        If ColdExteriorFlag > 0 Then
            ' ColdExteriorFlag is paired with hexbianz id 2 and the by_han column. A value of 0 or
            ' less skips both statements, so row 2 keeps the 0 set by the reset.
            Dim sql As String = "update hexbianz set probility =(probility + ?)  where id=" & 2 & ""
            olecom3.CommandText = sql
            olecom3.Parameters.Clear()
            olecom3.Parameters.AddWithValue("@value", ColdExteriorFlag)
            ' With ColdExteriorFlag 2, hexbianz row 2 goes from 0 to 2 here. The reset earlier in
            ' this same call means nothing from a previous run is added to it.
            olecom3.ExecuteNonQuery()

            ' Only rows whose by_han equals the token are raised. A row holding any other text in
            ' by_han is left at whatever earlier blocks gave it.
            Dim sql1 As String = "update zxybzxyhzxt set probility =(probility + ?)   where  by_han=?"
            olecom3.CommandText = sql1
            olecom3.Parameters.Clear()
            olecom3.Parameters.AddWithValue("@value", ColdExteriorFlag)
            olecom3.Parameters.AddWithValue("@token", If(SecretTokenA, ""))
            olecom3.ExecuteNonQuery()
        End If


        ' SummerHeatFlag goes to id 3 and the by_shu column. A negative value is treated like 0:
        ' the check fails, and nothing is subtracted from either table.
        If SummerHeatFlag > 0 Then
            Dim sql As String = "update hexbianz set probility =(probility + ?)  where id=" & 3 & ""
            olecom3.CommandText = sql
            olecom3.Parameters.Clear()
            olecom3.Parameters.AddWithValue("@value", SummerHeatFlag)
            olecom3.ExecuteNonQuery()

            ' The second placeholder is compared against by_shu. A row matched here and in the
            ' by_han block above, with weights 2 and 1, holds 3 after this statement.
            Dim sql1 As String = "update zxybzxyhzxt set probility =(probility + ?)   where  by_shu=?"
            olecom3.CommandText = sql1
            olecom3.Parameters.Clear()
            olecom3.Parameters.AddWithValue("@value", SummerHeatFlag)
            olecom3.Parameters.AddWithValue("@token", If(SecretTokenA, ""))
            olecom3.ExecuteNonQuery()
        End If

        ' DampExteriorFlag goes to id 4 and the by_si column.
        If DampExteriorFlag > 0 Then
            Dim sql As String = "update hexbianz set probility =(probility + ?)  where id=" & 4 & ""
            olecom3.CommandText = sql
            olecom3.Parameters.Clear()
            olecom3.Parameters.AddWithValue("@value", DampExteriorFlag)
            olecom3.ExecuteNonQuery()


            ' If no zxybzxyhzxt row has by_si equal to the token, this update changes zero rows
            ' and the method carries on to the next block.
            Dim sql1 As String = "update zxybzxyhzxt set probility =(probility + ?)   where  by_si=?"
            olecom3.CommandText = sql1
            olecom3.Parameters.Clear()
            olecom3.Parameters.AddWithValue("@value", DampExteriorFlag)
            olecom3.Parameters.AddWithValue("@token", If(SecretTokenA, ""))
            olecom3.ExecuteNonQuery()
        End If

        ' DrynessFlag goes to id 5 and the by_zhao column. Ids 1 to 14 follow the block order of
        ' the by_ group one by one.
        If DrynessFlag > 0 Then
            Dim sql As String = "update hexbianz set probility =(probility + ?)  where id=" & 5 & ""
            olecom3.CommandText = sql
            olecom3.Parameters.Clear()
            olecom3.Parameters.AddWithValue("@value", DrynessFlag)
            olecom3.ExecuteNonQuery()

            ' The weight is bound first and the token second, matching the placeholder order in
            ' this SQL.
            Dim sql1 As String = "update zxybzxyhzxt set probility =(probility + ?)   where  by_zhao=?"
            olecom3.CommandText = sql1
            olecom3.Parameters.Clear()
            olecom3.Parameters.AddWithValue("@value", DrynessFlag)
            olecom3.Parameters.AddWithValue("@token", If(SecretTokenA, ""))
            olecom3.ExecuteNonQuery()
        End If

        ' Every update here only adds to the score, so the order of these category blocks does not
        ' change the final totals. The order of the statements within a block does not change them
        ' either.
        If HeatFlag > 0 Then
            ' HeatFlag goes to id 6 and the by_re column. The extra space inside the parentheses
            ' in this SQL does not change the statement.
            Dim sql As String = "update hexbianz set probility =(probility + ? )  where id=" & 6 & ""
            olecom3.CommandText = sql
            olecom3.Parameters.Clear()
            olecom3.Parameters.AddWithValue("@value", HeatFlag)
            olecom3.ExecuteNonQuery()

            ' by_re is matched here, while bx_re is the separate column used by HeatPatternFlag
            ' further down. The two weights reach different rows and ids.
            Dim sql1 As String = "update zxybzxyhzxt set probility =(probility + ?)   where  by_re=?"
            olecom3.CommandText = sql1
            olecom3.Parameters.Clear()
            olecom3.Parameters.AddWithValue("@value", HeatFlag)
            olecom3.Parameters.AddWithValue("@token", If(SecretTokenA, ""))
            olecom3.ExecuteNonQuery()
        End If

        ' FireFlag goes to id 7 and the by_huo column.
        If FireFlag > 0 Then
            Dim sql As String = "update hexbianz set probility =(probility + ?)  where id=" & 7 & ""
            olecom3.CommandText = sql
            olecom3.Parameters.Clear()
            olecom3.Parameters.AddWithValue("@value", FireFlag)
            olecom3.ExecuteNonQuery()

            ' Example: a row whose by_re and by_huo both equal the token, with HeatFlag 1 and
            ' FireFlag 2, has 1 after the heat block and 3 after this one.
            Dim sql1 As String = "update zxybzxyhzxt set probility =(probility + ?)   where  by_huo=?"
            olecom3.CommandText = sql1
            olecom3.Parameters.Clear()
            olecom3.Parameters.AddWithValue("@value", FireFlag)
            olecom3.Parameters.AddWithValue("@token", If(SecretTokenA, ""))
            olecom3.ExecuteNonQuery()
        End If

        ' ToxinFlag goes to id 8 and the by_du column.
        If ToxinFlag > 0 Then
            Dim sql As String = "update hexbianz set probility =(probility + ?)  where id=" & 8 & ""
            olecom3.CommandText = sql
            olecom3.Parameters.Clear()
            olecom3.Parameters.AddWithValue("@value", ToxinFlag)
            olecom3.ExecuteNonQuery()

            ' Rows are matched on by_du alone. Other columns of the row play no part in whether it
            ' is raised here.
            Dim sql1 As String = "update zxybzxyhzxt set probility =(probility + ?)   where  by_du=?"
            olecom3.CommandText = sql1
            olecom3.Parameters.Clear()
            olecom3.Parameters.AddWithValue("@value", ToxinFlag)
            olecom3.Parameters.AddWithValue("@token", If(SecretTokenA, ""))
            olecom3.ExecuteNonQuery()
        End If

        ' by_tang123 goes to id 9. The weight is the name with the 123 suffix, and the matched
        ' column is the same name without it, by_tang. The same naming holds for the other
        ' suffixed weights in this method.
        If by_tang123 > 0 Then
            Dim sql As String = "update hexbianz set probility =(probility + ?)  where id=" & 9 & ""
            olecom3.CommandText = sql
            olecom3.Parameters.Clear()
            olecom3.Parameters.AddWithValue("@value", by_tang123)
            olecom3.ExecuteNonQuery()

            ' AddWithValue takes its parameter type from the runtime type of by_tang123. The SQL
            ' addition then works on whatever numeric type that gives.
            Dim sql1 As String = "update zxybzxyhzxt set probility =(probility + ?)   where  by_tang=?"
            olecom3.CommandText = sql1
            olecom3.Parameters.Clear()
            olecom3.Parameters.AddWithValue("@value", by_tang123)
            olecom3.Parameters.AddWithValue("@token", If(SecretTokenA, ""))
            olecom3.ExecuteNonQuery()
        End If

        ' BloodStasisFlag goes to id 10 and the by_xieyui column.
        If BloodStasisFlag > 0 Then
            Dim sql As String = "update hexbianz set probility =(probility + ?)  where id=" & 10 & ""
            olecom3.CommandText = sql
            olecom3.Parameters.Clear()
            olecom3.Parameters.AddWithValue("@value", BloodStasisFlag)
            olecom3.ExecuteNonQuery()

            ' The column name by_xieyui must match the table exactly. A misspelt column makes
            ' ExecuteNonQuery throw, which ends the method through the Finally block.
            Dim sql1 As String = "update zxybzxyhzxt set probility =(probility + ?)   where  by_xieyui=?"
            olecom3.CommandText = sql1
            olecom3.Parameters.Clear()
            olecom3.Parameters.AddWithValue("@value", BloodStasisFlag)
            olecom3.Parameters.AddWithValue("@token", If(SecretTokenA, ""))
            olecom3.ExecuteNonQuery()
        End If

        ' QiDeficiencyFlag goes to id 11 and the by_qizi column.
        If QiDeficiencyFlag > 0 Then
            Dim sql As String = "update hexbianz set probility =(probility + ?)  where id=" & 11 & ""
            olecom3.CommandText = sql
            olecom3.Parameters.Clear()
            olecom3.Parameters.AddWithValue("@value", QiDeficiencyFlag)
            olecom3.ExecuteNonQuery()

            ' With QiDeficiencyFlag 4, every row whose by_qizi equals the token gains exactly 4,
            ' however many such rows exist.
            Dim sql1 As String = "update zxybzxyhzxt set probility =(probility + ?)   where  by_qizi=?"
            olecom3.CommandText = sql1
            olecom3.Parameters.Clear()
            olecom3.Parameters.AddWithValue("@value", QiDeficiencyFlag)
            olecom3.Parameters.AddWithValue("@token", If(SecretTokenA, ""))
            olecom3.ExecuteNonQuery()
        End If

        ' by_sizhi123 goes to id 12 and the by_sizhi column.
        If by_sizhi123 > 0 Then
            Dim sql As String = "update hexbianz set probility =(probility + ?)  where id=" & 12 & ""
            olecom3.CommandText = sql
            olecom3.Parameters.Clear()
            olecom3.Parameters.AddWithValue("@value", by_sizhi123)
            olecom3.ExecuteNonQuery()

            ' Same two-parameter pattern as the blocks above: weight, then token.
            Dim sql1 As String = "update zxybzxyhzxt set probility =(probility + ?)   where  by_sizhi=?"
            olecom3.CommandText = sql1
            olecom3.Parameters.Clear()
            olecom3.Parameters.AddWithValue("@value", by_sizhi123)
            olecom3.Parameters.AddWithValue("@token", If(SecretTokenA, ""))
            olecom3.ExecuteNonQuery()
        End If

        ' by_suiyin123 goes to id 13 and the by_suiyin column.
        If by_suiyin123 > 0 Then
            Dim sql As String = "update hexbianz set probility =(probility + ?)  where id=" & 13 & ""
            olecom3.CommandText = sql
            olecom3.Parameters.Clear()
            olecom3.Parameters.AddWithValue("@value", by_suiyin123)
            olecom3.ExecuteNonQuery()

            ' The row count is not checked here either. A token that matches no by_suiyin value
            ' leaves the table unchanged without any sign of it.
            Dim sql1 As String = "update zxybzxyhzxt set probility =(probility + ?)   where  by_suiyin=?"
            olecom3.CommandText = sql1
            olecom3.Parameters.Clear()
            olecom3.Parameters.AddWithValue("@value", by_suiyin123)
            olecom3.Parameters.AddWithValue("@token", If(SecretTokenA, ""))
            olecom3.ExecuteNonQuery()
        End If

        ' by_cong123 goes to id 14, the last id of the by_ group. The next group starts at id 40,
        ' not 15.
        If by_cong123 > 0 Then
            Dim sql As String = "update hexbianz set probility =(probility + ?)  where id=" & 14 & ""
            olecom3.CommandText = sql
            olecom3.Parameters.Clear()
            olecom3.Parameters.AddWithValue("@value", by_cong123)
            olecom3.ExecuteNonQuery()

            ' This is the final by_ column update. From here on the matched columns carry xui_,
            ' bw_ or bx_ prefixes.
            Dim sql1 As String = "update zxybzxyhzxt set probility =(probility + ?)   where  by_cong=?"
            olecom3.CommandText = sql1
            olecom3.Parameters.Clear()
            olecom3.Parameters.AddWithValue("@value", by_cong123)
            olecom3.Parameters.AddWithValue("@token", If(SecretTokenA, ""))
            olecom3.ExecuteNonQuery()
        End If


        ' The qi, blood and fluid categories use hexbianz ids 40 to 45, not the next numbers after
        ' 14. The same literal-id pairing rule applies to them.
        If QiTypeFlag > 0 Then
            ' QiTypeFlag goes to id 40 and the xui_qui column.
            Dim sql As String = "update hexbianz set probility =(probility + ?)  where id=" & 40 & ""
            olecom3.CommandText = sql
            olecom3.Parameters.Clear()
            olecom3.Parameters.AddWithValue("@value", QiTypeFlag)
            olecom3.ExecuteNonQuery()

            ' Because the xui_ blocks only add, a row that already gained from by_ columns keeps
            ' those points and gains QiTypeFlag on top.
            Dim sql1 As String = "update zxybzxyhzxt set probility =(probility + ?)   where  xui_qui=?"
            olecom3.CommandText = sql1
            olecom3.Parameters.Clear()
            olecom3.Parameters.AddWithValue("@value", QiTypeFlag)
            olecom3.Parameters.AddWithValue("@token", If(SecretTokenA, ""))
            olecom3.ExecuteNonQuery()
        End If

        ' BloodTypeFlag goes to id 41 and the xui_xue column.
        If BloodTypeFlag > 0 Then
            Dim sql As String = "update hexbianz set probility =(probility + ?)  where id=" & 41 & ""
            olecom3.CommandText = sql
            olecom3.Parameters.Clear()
            olecom3.Parameters.AddWithValue("@value", BloodTypeFlag)
            olecom3.ExecuteNonQuery()

            ' Example: with BloodTypeFlag 2, a matching row that held 3 from earlier blocks ends
            ' this statement at 5.
            Dim sql1 As String = "update zxybzxyhzxt set probility =(probility + ?)   where  xui_xue=?"
            olecom3.CommandText = sql1
            olecom3.Parameters.Clear()
            olecom3.Parameters.AddWithValue("@value", BloodTypeFlag)
            olecom3.Parameters.AddWithValue("@token", If(SecretTokenA, ""))
            olecom3.ExecuteNonQuery()
        End If

        ' xui_ying123 goes to id 42 and the xui_ying column.
        If xui_ying123 > 0 Then
            Dim sql As String = "update hexbianz set probility =(probility + ?)  where id=" & 42 & ""
            olecom3.CommandText = sql
            olecom3.Parameters.Clear()
            olecom3.Parameters.AddWithValue("@value", xui_ying123)
            olecom3.ExecuteNonQuery()

            ' The token is bound once per statement. Nothing is cached between blocks.
            Dim sql1 As String = "update zxybzxyhzxt set probility =(probility + ?)   where xui_ying=?"
            olecom3.CommandText = sql1
            olecom3.Parameters.Clear()
            olecom3.Parameters.AddWithValue("@value", xui_ying123)
            olecom3.Parameters.AddWithValue("@token", If(SecretTokenA, ""))
            olecom3.ExecuteNonQuery()
        End If

        ' xui_yang123 goes to id 43 and the xui_yang column.
        If xui_yang123 > 0 Then
            Dim sql As String = "update hexbianz set probility =(probility + ?)  where id=" & 43 & ""
            olecom3.CommandText = sql
            olecom3.Parameters.Clear()
            olecom3.Parameters.AddWithValue("@value", xui_yang123)
            olecom3.ExecuteNonQuery()

            ' The same token is compared against a different column in each block, so one row can
            ' match several blocks.
            Dim sql1 As String = "update zxybzxyhzxt set probility =(probility + ?)   where xui_yang=?"
            olecom3.CommandText = sql1
            olecom3.Parameters.Clear()
            olecom3.Parameters.AddWithValue("@value", xui_yang123)
            olecom3.Parameters.AddWithValue("@token", If(SecretTokenA, ""))
            olecom3.ExecuteNonQuery()
        End If

        ' xui_jing123 goes to id 45 and JinTypeFlag goes to id 44, in the next block. Each block
        ' names its id itself, so the order of the blocks does not tie a flag to an id.
        If xui_jing123 > 0 Then
            ' The id 45 here is written directly in the SQL. Changing the block order leaves it
            ' unchanged.
            Dim sql As String = "update hexbianz set probility =(probility + ?)  where id=" & 45 & ""
            olecom3.CommandText = sql
            olecom3.Parameters.Clear()
            olecom3.Parameters.AddWithValue("@value", xui_jing123)
            olecom3.ExecuteNonQuery()

            ' xui_jing123 is matched against the xui_jing column.
            Dim sql1 As String = "update zxybzxyhzxt set probility =(probility + ?)   where xui_jing=?"
            olecom3.CommandText = sql1
            olecom3.Parameters.Clear()
            olecom3.Parameters.AddWithValue("@value", xui_jing123)
            olecom3.Parameters.AddWithValue("@token", If(SecretTokenA, ""))
            olecom3.ExecuteNonQuery()
        End If

        ' JinTypeFlag goes to id 44. Its matched column below is named xui_jn.
        If JinTypeFlag > 0 Then
            Dim sql As String = "update hexbianz set probility =(probility + ?)  where id=" & 44 & ""
            olecom3.CommandText = sql
            olecom3.Parameters.Clear()
            olecom3.Parameters.AddWithValue("@value", JinTypeFlag)
            olecom3.ExecuteNonQuery()

            ' The column here is xui_jn as written. The update is tied to that exact column name.
            Dim sql1 As String = "update zxybzxyhzxt set probility =(probility + ?)   where xui_jn=?"
            olecom3.CommandText = sql1
            olecom3.Parameters.Clear()
            olecom3.Parameters.AddWithValue("@value", JinTypeFlag)
            olecom3.Parameters.AddWithValue("@token", If(SecretTokenA, ""))
            olecom3.ExecuteNonQuery()
        End If

        ' The bw_ organ and location categories use hexbianz ids 17 to 34, one id per flag column.
        If bw_xing123 > 0 Then
            ' bw_xing123 goes to id 17, the first of the bw_ ids.
            Dim sql As String = "update hexbianz set probility =(probility + ?)  where id=" & 17 & ""
            olecom3.CommandText = sql
            olecom3.Parameters.Clear()
            olecom3.Parameters.AddWithValue("@value", bw_xing123)
            olecom3.ExecuteNonQuery()

            ' Rows whose bw_xing equals the token gain bw_xing123.
            Dim sql1 As String = "update zxybzxyhzxt set probility =(probility + ?)   where bw_xing=?"
            olecom3.CommandText = sql1
            olecom3.Parameters.Clear()
            olecom3.Parameters.AddWithValue("@value", bw_xing123)
            olecom3.Parameters.AddWithValue("@token", If(SecretTokenA, ""))
            olecom3.ExecuteNonQuery()
        End If

        ' LiverFlag goes to id 18 and the bw_gan column.
        If LiverFlag > 0 Then
            Dim sql As String = "update hexbianz set probility =(probility + ?)  where id=" & 18 & ""
            olecom3.CommandText = sql
            olecom3.Parameters.Clear()
            olecom3.Parameters.AddWithValue("@value", LiverFlag)
            olecom3.ExecuteNonQuery()

            ' With LiverFlag 1, each row matched on bw_gan gains 1. A row matched nowhere else
            ' ends at 1.
            Dim sql1 As String = "update zxybzxyhzxt set probility =(probility + ?)   where bw_gan=?"
            olecom3.CommandText = sql1
            olecom3.Parameters.Clear()
            olecom3.Parameters.AddWithValue("@value", LiverFlag)
            olecom3.Parameters.AddWithValue("@token", If(SecretTokenA, ""))
            olecom3.ExecuteNonQuery()
        End If


        ' SpleenFlag goes to id 19 and the bw_pi column.
        If SpleenFlag > 0 Then
            Dim sql As String = "update hexbianz set probility =(probility + ?)  where id=" & 19 & ""
            olecom3.CommandText = sql
            olecom3.Parameters.Clear()
            olecom3.Parameters.AddWithValue("@value", SpleenFlag)
            olecom3.ExecuteNonQuery()

            ' A row flagged in both bw_gan and bw_pi, with LiverFlag 1 and SpleenFlag 2, reaches 3
            ' after this statement.
            Dim sql1 As String = "update zxybzxyhzxt set probility =(probility + ?)   where bw_pi=?"
            olecom3.CommandText = sql1
            olecom3.Parameters.Clear()
            olecom3.Parameters.AddWithValue("@value", SpleenFlag)
            olecom3.Parameters.AddWithValue("@token", If(SecretTokenA, ""))
            olecom3.ExecuteNonQuery()
        End If

        ' LungFlag goes to id 20 and the bw_fei column.
        If LungFlag > 0 Then
            Dim sql As String = "update hexbianz set probility =(probility + ?)  where id=" & 20 & ""
            olecom3.CommandText = sql
            olecom3.Parameters.Clear()
            olecom3.Parameters.AddWithValue("@value", LungFlag)
            olecom3.ExecuteNonQuery()

            ' This is one of the blocks used in the by_han plus bw_fei example near the top of the
            ' method.
            Dim sql1 As String = "update zxybzxyhzxt set probility =(probility + ?)   where bw_fei=?"
            olecom3.CommandText = sql1
            olecom3.Parameters.Clear()
            olecom3.Parameters.AddWithValue("@value", LungFlag)
            olecom3.Parameters.AddWithValue("@token", If(SecretTokenA, ""))
            olecom3.ExecuteNonQuery()
        End If

        ' bw_sheng123 goes to id 21 and the bw_sheng column.
        If bw_sheng123 > 0 Then
            Dim sql As String = "update hexbianz set probility =(probility + ?)  where id=" & 21 & ""
            olecom3.CommandText = sql
            olecom3.Parameters.Clear()
            olecom3.Parameters.AddWithValue("@value", bw_sheng123)
            olecom3.ExecuteNonQuery()

            ' The bw_sheng comparison is the only condition. There is no id filter on the combined
            ' table.
            Dim sql1 As String = "update zxybzxyhzxt set probility =(probility + ?)   where bw_sheng=?"
            olecom3.CommandText = sql1
            olecom3.Parameters.Clear()
            olecom3.Parameters.AddWithValue("@value", bw_sheng123)
            olecom3.Parameters.AddWithValue("@token", If(SecretTokenA, ""))
            olecom3.ExecuteNonQuery()
        End If

        ' bw_xiaocang123 goes to id 22 and the bw_xiaocang column.
        If bw_xiaocang123 > 0 Then
            Dim sql As String = "update hexbianz set probility =(probility + ?)  where id=" & 22 & ""
            olecom3.CommandText = sql
            olecom3.Parameters.Clear()
            olecom3.Parameters.AddWithValue("@value", bw_xiaocang123)
            olecom3.ExecuteNonQuery()

            ' The parameters are cleared and bound afresh each time CommandText changes.
            Dim sql1 As String = "update zxybzxyhzxt set probility =(probility + ?)   where bw_xiaocang=?"
            olecom3.CommandText = sql1
            olecom3.Parameters.Clear()
            olecom3.Parameters.AddWithValue("@value", bw_xiaocang123)
            olecom3.Parameters.AddWithValue("@token", If(SecretTokenA, ""))
            olecom3.ExecuteNonQuery()
        End If

        ' bw_dang123 goes to id 23 and the bw_dang column.
        If bw_dang123 > 0 Then
            Dim sql As String = "update hexbianz set probility =(probility + ?)  where id=" & 23 & ""
            olecom3.CommandText = sql
            olecom3.Parameters.Clear()
            olecom3.Parameters.AddWithValue("@value", bw_dang123)
            olecom3.ExecuteNonQuery()

            ' Rows whose bw_dang equals the token gain bw_dang123.
            Dim sql1 As String = "update zxybzxyhzxt set probility =(probility + ?)   where bw_dang=?"
            olecom3.CommandText = sql1
            olecom3.Parameters.Clear()
            olecom3.Parameters.AddWithValue("@value", bw_dang123)
            olecom3.Parameters.AddWithValue("@token", If(SecretTokenA, ""))
            olecom3.ExecuteNonQuery()
        End If

        ' StomachFlag goes to id 24 and the bw_wei column.
        If StomachFlag > 0 Then
            Dim sql As String = "update hexbianz set probility =(probility + ?)  where id=" & 24 & ""
            olecom3.CommandText = sql
            olecom3.Parameters.Clear()
            olecom3.Parameters.AddWithValue("@value", StomachFlag)
            olecom3.ExecuteNonQuery()

            ' If bw_wei is NULL in a row, that row gets nothing from StomachFlag.
            Dim sql1 As String = "update zxybzxyhzxt set probility =(probility + ?)   where bw_wei=?"
            olecom3.CommandText = sql1
            olecom3.Parameters.Clear()
            olecom3.Parameters.AddWithValue("@value", StomachFlag)
            olecom3.Parameters.AddWithValue("@token", If(SecretTokenA, ""))
            olecom3.ExecuteNonQuery()
        End If

        ' bw_dacang123 goes to id 25 and the bw_dacang column.
        If bw_dacang123 > 0 Then

            ' This SQL has a single space before where. Spacing does not affect the statement.
            Dim sql As String = "update hexbianz set probility =(probility + ?) where id=" & 25 & ""
            olecom3.CommandText = sql
            olecom3.Parameters.Clear()
            olecom3.Parameters.AddWithValue("@value", bw_dacang123)
            olecom3.ExecuteNonQuery()

            Dim sql1 As String = "update zxybzxyhzxt set probility =(probility + ?)   where bw_dacang=?"
            olecom3.CommandText = sql1
            olecom3.Parameters.Clear()
            olecom3.Parameters.AddWithValue("@value", bw_dacang123)
            olecom3.Parameters.AddWithValue("@token", If(SecretTokenA, ""))
            olecom3.ExecuteNonQuery()
        End If

        ' bw_pangguang123 goes to id 26 and the bw_pangguang column.
        If bw_pangguang123 > 0 Then
            Dim sql As String = "update hexbianz set probility =(probility + ?)  where id=" & 26 & ""
            olecom3.CommandText = sql
            olecom3.Parameters.Clear()
            olecom3.Parameters.AddWithValue("@value", bw_pangguang123)
            olecom3.ExecuteNonQuery()

            Dim sql1 As String = "update zxybzxyhzxt set probility =(probility + ?)   where bw_pangguang=?"
            olecom3.CommandText = sql1
            olecom3.Parameters.Clear()
            olecom3.Parameters.AddWithValue("@value", bw_pangguang123)
            olecom3.Parameters.AddWithValue("@token", If(SecretTokenA, ""))
            olecom3.ExecuteNonQuery()
        End If

        ' UterusFlag goes to id 27 and the bw_nvzibao column.
        If UterusFlag > 0 Then
            Dim sql As String = "update hexbianz set probility =(probility + ?)  where id=" & 27 & ""
            olecom3.CommandText = sql
            olecom3.Parameters.Clear()
            olecom3.Parameters.AddWithValue("@value", UterusFlag)
            olecom3.ExecuteNonQuery()

            ' Only rows whose bw_nvzibao equals the token gain UterusFlag. Other rows are
            ' unaffected by this block.
            Dim sql1 As String = "update zxybzxyhzxt set probility =(probility + ?)   where bw_nvzibao=?"
            olecom3.CommandText = sql1
            olecom3.Parameters.Clear()
            olecom3.Parameters.AddWithValue("@value", UterusFlag)
            olecom3.Parameters.AddWithValue("@token", If(SecretTokenA, ""))
            olecom3.ExecuteNonQuery()
        End If

        ' bw_sangj123 goes to id 28 and the bw_sangj column.
        If bw_sangj123 > 0 Then
            Dim sql As String = "update hexbianz set probility =(probility + ?)  where id=" & 28 & ""
            olecom3.CommandText = sql
            olecom3.Parameters.Clear()
            olecom3.Parameters.AddWithValue("@value", bw_sangj123)
            olecom3.ExecuteNonQuery()

            Dim sql1 As String = "update zxybzxyhzxt set probility =(probility + ?)   where bw_sangj=?"
            olecom3.CommandText = sql1
            olecom3.Parameters.Clear()
            olecom3.Parameters.AddWithValue("@value", bw_sangj123)
            olecom3.Parameters.AddWithValue("@token", If(SecretTokenA, ""))
            olecom3.ExecuteNonQuery()
        End If

        ' MiddleBurnerFlag goes to id 29 and the bw_zhongj column.
        If MiddleBurnerFlag > 0 Then
            Dim sql As String = "update hexbianz set probility =(probility + ?)  where id=" & 29 & ""
            olecom3.CommandText = sql
            olecom3.Parameters.Clear()
            olecom3.Parameters.AddWithValue("@value", MiddleBurnerFlag)
            olecom3.ExecuteNonQuery()

            Dim sql1 As String = "update zxybzxyhzxt set probility =(probility + ?)   where bw_zhongj=?"
            olecom3.CommandText = sql1
            olecom3.Parameters.Clear()
            olecom3.Parameters.AddWithValue("@value", MiddleBurnerFlag)
            olecom3.Parameters.AddWithValue("@token", If(SecretTokenA, ""))
            olecom3.ExecuteNonQuery()
        End If

        ' LowerBurnerFlag goes to id 30 and the bw_xiaj column.
        If LowerBurnerFlag > 0 Then
            Dim sql As String = "update hexbianz set probility =(probility + ?)  where id=" & 30 & ""
            olecom3.CommandText = sql
            olecom3.Parameters.Clear()
            olecom3.Parameters.AddWithValue("@value", LowerBurnerFlag)
            olecom3.ExecuteNonQuery()

            Dim sql1 As String = "update zxybzxyhzxt set probility =(probility + ?)   where bw_xiaj=?"
            olecom3.CommandText = sql1
            olecom3.Parameters.Clear()
            olecom3.Parameters.AddWithValue("@value", LowerBurnerFlag)
            olecom3.Parameters.AddWithValue("@token", If(SecretTokenA, ""))
            olecom3.ExecuteNonQuery()
        End If

        ' bw_sanj123 goes to id 31 and the bw_sanj column. This is a different column from
        ' bw_sangj above.
        If bw_sanj123 > 0 Then
            Dim sql As String = "update hexbianz set probility =(probility + ?)  where id=" & 31 & ""
            olecom3.CommandText = sql
            olecom3.Parameters.Clear()
            olecom3.Parameters.AddWithValue("@value", bw_sanj123)
            olecom3.ExecuteNonQuery()

            Dim sql1 As String = "update zxybzxyhzxt set probility =(probility + ?)   where bw_sanj=?"
            olecom3.CommandText = sql1
            olecom3.Parameters.Clear()
            olecom3.Parameters.AddWithValue("@value", bw_sanj123)
            olecom3.Parameters.AddWithValue("@token", If(SecretTokenA, ""))
            olecom3.ExecuteNonQuery()
        End If

        ' OrganSurfaceFlag goes to id 32 and the bw_biaoz column.
        If OrganSurfaceFlag > 0 Then
            Dim sql As String = "update hexbianz set probility =(probility + ?)  where id=" & 32 & ""
            olecom3.CommandText = sql
            olecom3.Parameters.Clear()
            olecom3.Parameters.AddWithValue("@value", OrganSurfaceFlag)
            olecom3.ExecuteNonQuery()

            Dim sql1 As String = "update zxybzxyhzxt set probility =(probility + ?)   where bw_biaoz=?"
            olecom3.CommandText = sql1
            olecom3.Parameters.Clear()
            olecom3.Parameters.AddWithValue("@value", OrganSurfaceFlag)
            olecom3.Parameters.AddWithValue("@token", If(SecretTokenA, ""))
            olecom3.ExecuteNonQuery()
        End If

        ' bw_luiz123 goes to id 33 and the bw_luiz column.
        If bw_luiz123 > 0 Then
            Dim sql As String = "update hexbianz set probility =(probility + ?)  where id=" & 33 & ""
            olecom3.CommandText = sql
            olecom3.Parameters.Clear()
            olecom3.Parameters.AddWithValue("@value", bw_luiz123)
            olecom3.ExecuteNonQuery()

            Dim sql1 As String = "update zxybzxyhzxt set probility =(probility + ?)   where bw_luiz=?"
            olecom3.CommandText = sql1
            olecom3.Parameters.Clear()
            olecom3.Parameters.AddWithValue("@value", bw_luiz123)
            olecom3.Parameters.AddWithValue("@token", If(SecretTokenA, ""))
            olecom3.ExecuteNonQuery()
        End If

        ' OrganBbblFlag goes to id 34 and the bw_bbbl column, the last of the bw_ ids.
        If OrganBbblFlag > 0 Then
            Dim sql As String = "update hexbianz set probility =(probility + ?)  where id=" & 34 & ""
            olecom3.CommandText = sql
            olecom3.Parameters.Clear()
            olecom3.Parameters.AddWithValue("@value", OrganBbblFlag)
            olecom3.ExecuteNonQuery()

            Dim sql1 As String = "update zxybzxyhzxt set probility =(probility + ?)   where bw_bbbl=?"
            olecom3.CommandText = sql1
            olecom3.Parameters.Clear()
            olecom3.Parameters.AddWithValue("@value", OrganBbblFlag)
            olecom3.Parameters.AddWithValue("@token", If(SecretTokenA, ""))
            olecom3.ExecuteNonQuery()
        End If


        ' The bx_ pattern categories use ids 35 to 38 in this mapping: cold 35, heat 36,
        ' deficiency 37, real 38. Id 39 is left for the mixed cold-heat row below.
        If RealPatternFlag > 0 Then
            ' RealPatternFlag goes to id 38 and the bx_shi column. The bx_ blocks run in the order
            ' 38, 37, 35, 36, which is harmless because each names its own id.
            Dim sql As String = "update hexbianz set probility =(probility + ?)  where id=" & 38 & ""
            olecom3.CommandText = sql
            olecom3.Parameters.Clear()
            olecom3.Parameters.AddWithValue("@value", RealPatternFlag)
            olecom3.ExecuteNonQuery()

            Dim sql1 As String = "update zxybzxyhzxt set probility =(probility + ?)   where bx_shi=?"
            olecom3.CommandText = sql1
            olecom3.Parameters.Clear()
            olecom3.Parameters.AddWithValue("@value", RealPatternFlag)
            olecom3.Parameters.AddWithValue("@token", If(SecretTokenA, ""))
            olecom3.ExecuteNonQuery()
        End If

        ' DeficiencyPatternFlag goes to id 37 and the bx_xui column.
        If DeficiencyPatternFlag > 0 Then
            Dim sql As String = "update hexbianz set probility =(probility + ?)  where id=" & 37 & ""
            olecom3.CommandText = sql
            olecom3.Parameters.Clear()
            olecom3.Parameters.AddWithValue("@value", DeficiencyPatternFlag)
            olecom3.ExecuteNonQuery()

            Dim sql1 As String = "update zxybzxyhzxt set probility =(probility + ?)   where bx_xui=?"
            olecom3.CommandText = sql1
            olecom3.Parameters.Clear()
            olecom3.Parameters.AddWithValue("@value", DeficiencyPatternFlag)
            olecom3.Parameters.AddWithValue("@token", If(SecretTokenA, ""))
            olecom3.ExecuteNonQuery()
        End If

        ' ColdPatternFlag goes to id 35 and the bx_han column. Its value also takes part in the
        ' cold-and-heat check below.
        If ColdPatternFlag > 0 Then
            Dim sql As String = "update hexbianz set probility =(probility + ?)  where id=" & 35 & ""
            olecom3.CommandText = sql
            olecom3.Parameters.Clear()
            olecom3.Parameters.AddWithValue("@value", ColdPatternFlag)
            olecom3.ExecuteNonQuery()

            Dim sql1 As String = "update zxybzxyhzxt set probility =(probility + ?)   where bx_han=?"
            olecom3.CommandText = sql1
            olecom3.Parameters.Clear()
            olecom3.Parameters.AddWithValue("@value", ColdPatternFlag)
            olecom3.Parameters.AddWithValue("@token", If(SecretTokenA, ""))
            olecom3.ExecuteNonQuery()
        End If

        ' HeatPatternFlag goes to id 36 and the bx_re column. It must be positive together with
        ' ColdPatternFlag for the fixed bonus of 12 to apply.
        If HeatPatternFlag > 0 Then
            Dim sql As String = "update hexbianz set probility =(probility + ?)  where id=" & 36 & ""
            olecom3.CommandText = sql
            olecom3.Parameters.Clear()
            olecom3.Parameters.AddWithValue("@value", HeatPatternFlag)
            olecom3.ExecuteNonQuery()

            Dim sql1 As String = "update zxybzxyhzxt set probility =(probility + ?)   where bx_re=?"
            olecom3.CommandText = sql1
            olecom3.Parameters.Clear()
            olecom3.Parameters.AddWithValue("@value", HeatPatternFlag)
            olecom3.Parameters.AddWithValue("@token", If(SecretTokenA, ""))
            olecom3.ExecuteNonQuery()
        End If

        ' 寒热夹杂的处理放在最后 让寒热夹杂对应的地病机上升的最多 以凸显困难度
        If ColdPatternFlag > 0 And HeatPatternFlag > 0 Then
            ' The bonus of 12 is written into the SQL, so this statement has no placeholder. Clear
            ' still runs so that parameters from the heat block are not left bound to a statement
            ' that expects none.
            Dim sql As String = "update hexbianz set probility =probility+12  where id=" & 39 & ""
            ' This statement targets row 39, which no single-category block above touches.
            olecom3.CommandText = sql
            olecom3.Parameters.Clear()
            ' With both cold and heat positive, row 39 goes from 0 to 12 here, whatever their
            ' values. If either is 0 or less, row 39 stays at 0 unless the block below adds to it.
            olecom3.ExecuteNonQuery()

            ' This statement has only one placeholder, the token. The 12 is fixed and does not
            ' depend on the cold or heat weights.
            Dim sql1 As String = "update zxybzxyhzxt set probility =(probility + 12)   where bx_hanrejaza=?"
            ' The bonus reaches only combined rows whose bx_hanrejaza equals the token.
            olecom3.CommandText = sql1
            olecom3.Parameters.Clear()
            olecom3.Parameters.AddWithValue("@token", If(SecretTokenA, ""))
            olecom3.ExecuteNonQuery()
        End If

        ' This block is separate from the cold-and-heat check, so both can apply. For example,
        ' with cold 3, heat 4 and bx_hanrejaza123 5, row 39 ends at 12 + 5 = 17. Rows 35 and 36
        ' get 3 and 4.
        If bx_hanrejaza123 > 0 Then
            ' Row 39 receives the bx_hanrejaza123 weight itself through the bound parameter.
            Dim sql As String = "update hexbianz set probility =(probility + ?)  where id=" & 39 & ""
            ' This statement is separate from the fixed bonus above, so row 39 can receive both.
            olecom3.CommandText = sql
            olecom3.Parameters.Clear()
            olecom3.Parameters.AddWithValue("@value", bx_hanrejaza123)
            ' With bx_hanrejaza123 5 and no cold-and-heat bonus, row 39 ends at 5.
            olecom3.ExecuteNonQuery()

            ' Matching combined rows get a fixed 6 here, whatever bx_hanrejaza123 is. With the
            ' bonus above, a row flagged bx_hanrejaza can gain 12 + 6 = 18 before any other
            ' category adds to it.
            Dim sql1 As String = "update zxybzxyhzxt set probility =(probility + 6)   where bx_hanrejaza=?"
            ' The increment here is written into the SQL, so bx_hanrejaza123 decides only whether
            ' this runs, not how much is added.
            olecom3.CommandText = sql1
            olecom3.Parameters.Clear()
            ' Only the token is bound, since the increment is written into the SQL.
            olecom3.Parameters.AddWithValue("@token", If(SecretTokenA, ""))
            olecom3.ExecuteNonQuery()
        End If

        Finally
        ' This runs whether the statements finished or one threw. The Nothing check covers the
        ' case where Open failed before olecom3 was created.
        If olecom3 IsNot Nothing Then olecom3.Dispose()
        ' Disposing the connection releases it even when an update failed partway through the
        ' blocks.
        oleconn3.Dispose()
        oleconn3.Close()
        ' olecom4 was created before the Try, so this call always has an object to dispose.
        olecom4.Dispose()
        End Try

    End Sub

End Class
