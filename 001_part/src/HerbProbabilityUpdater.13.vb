' Raises a column named probility by 12 in two tables, fangji and zhongyao, for each combination
' of flags found set when the method runs. UpdateFormulaProbabilities opens one connection from
' strCon_sjk and reuses one command. It then walks twenty independent If blocks in a fixed order;
' each pairs a location flag (bw_xing123, LiverFlag, SpleenFlag, LungFlag or bw_sheng123) with
' RealPatternFlag or DeficiencyPatternFlag and with HeatPatternFlag or ColdPatternFlag. Every
' block that fires runs one UPDATE on fangji, then one on zhongyao filtered by a LIKE on
' zy_zhengxing, then resets Form1's progress text and bar. The text of Form1.ComboBox_hzzyzz
' decides whether only rows with a positive probility are raised.
Imports System.Data.OleDb
Partial Public Class HerbProbabilityUpdater

    ''' <summary>
    ''' Reads the flags, the taste strings (BitterTaste, ganw, xingw, suanw, danw, SaltyTaste),
    ''' SecretTokenA and Form1's combo text as they stand at call time, so callers must set them
    ''' first. Because it writes to Form1's status controls, call it on the thread that owns Form1.
    ''' Blocks are not exclusive: when several fire, their increments add up on rows matched by more
    ''' than one. The increments are additive, and the probility&gt;0 filter only ever excludes rows
    ''' that stay at or below zero, so reordering the blocks would not change the final values.
    ''' </summary>
    Public Sub UpdateFormulaProbabilities()
        Dim cmdd As OleDbCommand
        ' A single connection serves all forty possible UPDATE statements in this call; it is
        ' built from strCon_sjk and nothing else configures it.
        Dim dconn As New OleDbConnection(strCon_sjk)
        cmdd = New OleDbCommand
        ' cmda is the command that actually executes everything below; each statement overwrites
        ' its CommandText and rebuilds its parameter list rather than creating a new command.
        Dim cmda As New OleDbCommand
        cmda.Connection = dconn
        ' The connection is opened once and stays open across every block, so no statement below
        ' reopens it; the Finally clause is what closes it.
        dconn.Open()
        ' There is no Catch and no transaction. An exception from any ExecuteNonQuery runs the
        ' Finally and then leaves the method, while statements that already ran keep their effect.
        ' Example: if the zhongyao update in the third block throws, fangji and zhongyao rows
        ' raised by the first two blocks, plus fangji rows from the third, keep their +12.
        Try
        ' Every equality placeholder in every statement below is bound to this one value, so each
        ' tested column is compared against the same thing. When SecretTokenA is Nothing the If
        ' operator substitutes an empty String, so AddWithValue always receives a String.
        Dim flagValue As String = If(SecretTokenA, "")


        ' VB's And evaluates all three comparisons even when the first is false; that is harmless
        ' here because they only read values. The block fires only when all three are greater than
        ' zero.
        If bw_xing123 > 0 And RealPatternFlag > 0 And HeatPatternFlag > 0 Then
            ' This branch adds "and probility>0" to both updates, so rows at zero or below are
            ' left alone. Example: a row at 0 stays 0 here, but becomes 12 in the Else branch. The
            ' shown code never changes the combo text during this method, so every block in one
            ' call takes the same branch.
            If Form1.ComboBox_hzzyzz.Text <> "" Then
                Dim strSQLming10 As String
                Dim strSQLming11 As String
                ' Three placeholders (bw_xing, bx_shi, bx_re), each bound below to flagValue.
                ' Column names in the SQL must match the table exactly, since OleDb passes the
                ' text through unchanged.
                strSQLming10 = "Update fangji  set   probility = probility +12 where bw_xing=? and bx_shi=? and   bx_re=? and probility>0    "
                cmda.CommandText = strSQLming10
                ' Clearing is required because cmda is reused. Without it the previous statement's
                ' parameters would stay in the list, and positional binding would push the wrong
                ' values into the placeholders or supply too many.
                cmda.Parameters.Clear()
                ' OleDb binds "?" placeholders by position, not by name, so the order of these
                ' AddWithValue calls must match the order of the placeholders in the SQL text.
                cmda.Parameters.AddWithValue("?", flagValue)
                cmda.Parameters.AddWithValue("?", flagValue)
                cmda.Parameters.AddWithValue("?", flagValue)
                cmda.ExecuteNonQuery()

                ' Unlike the fangji update above, this one does not test bx_shi. It narrows
                ' instead by a substring match on zy_zhengxing, so zhongyao gets two equality
                ' tests plus the LIKE.
                strSQLming11 = "Update zhongyao  set   probility = probility +12 where  bw_xing=?  and bx_re=? and zy_zhengxing like ? and   probility>0      "


                cmda.CommandText = strSQLming11
                cmda.Parameters.Clear()
                cmda.Parameters.AddWithValue("?", flagValue)
                cmda.Parameters.AddWithValue("?", flagValue)
                ' Wrapping the value in % on both sides makes LIKE match it anywhere in
                ' zy_zhengxing. Example: if BitterTaste held "X", the pattern "%X%" matches "AXB"
                ' as well as "X". The third parameter must stay third because the LIKE is the
                ' third placeholder.
                cmda.Parameters.AddWithValue("?", "%" & BitterTaste & "%")
                cmda.ExecuteNonQuery()
                ' Str on a non-negative number prefixes a space, so Str(0) yields " 0" and the
                ' label reads "综合处理: 0%". Every block that fires writes this same text, so the
                ' label shows the reset state after the last block that fired.
                Form1.ToolStripTextBox1.Text = "综合处理:" & Str(0) & "%"
                ' Value is an Integer property; the String " 0" is converted implicitly to 0 under
                ' VB's default conversion rules. Each firing block resets the bar to zero.
                Form1.ToolStripProgressBar2.Value = Str(0)

            Else
                Dim strSQLming10 As String
                Dim strSQLming11 As String
                ' Same filter as the combo branch but without the probility test, so every
                ' matching row is raised. Example: a row at -5 becomes 7, and a row at 0 becomes
                ' 12.
                strSQLming10 = "Update fangji  set   probility = probility +12 where bw_xing=? and bx_shi=? and   bx_re=?   "
                cmda.CommandText = strSQLming10
                cmda.Parameters.Clear()
                cmda.Parameters.AddWithValue("?", flagValue)
                cmda.Parameters.AddWithValue("?", flagValue)
                cmda.Parameters.AddWithValue("?", flagValue)
                cmda.ExecuteNonQuery()

                ' The zhongyao counterpart without the probility test. Its placeholder order
                ' (bw_xing, bx_re, then the LIKE) matches the three AddWithValue calls below.
                strSQLming11 = "Update zhongyao  set   probility = probility +12 where  bw_xing=?  and bx_re=? and zy_zhengxing like ?   "


                cmda.CommandText = strSQLming11
                cmda.Parameters.Clear()
                cmda.Parameters.AddWithValue("?", flagValue)
                cmda.Parameters.AddWithValue("?", flagValue)
                ' BitterTaste is the substring used for zhongyao in both branches of this block;
                ' changing it here alone would make the two branches filter differently.
                cmda.Parameters.AddWithValue("?", "%" & BitterTaste & "%")
                cmda.ExecuteNonQuery()
                Form1.ToolStripTextBox1.Text = "综合处理:" & Str(0) & "%"
                Form1.ToolStripProgressBar2.Value = Str(0)
            End If
        End If

        ' Can fire together with the Real+Heat block above when both RealPatternFlag and
        ' DeficiencyPatternFlag exceed zero. Then fangji rows matching both filters are raised
        ' twice. Example: a row at 5 that satisfies both goes 5 to 17 to 29.
        If bw_xing123 > 0 And DeficiencyPatternFlag > 0 And HeatPatternFlag > 0 Then
            If Form1.ComboBox_hzzyzz.Text <> "" Then
                Dim strSQLming10 As String
                Dim strSQLming11 As String
                ' Tests bx_xui instead of bx_shi; otherwise the same three-placeholder shape, all
                ' bound to flagValue.
                strSQLming10 = "Update fangji  set   probility = probility +12 where bw_xing=? and bx_xui=? and   bx_re=? and probility>0    "
                cmda.CommandText = strSQLming10
                cmda.Parameters.Clear()
                cmda.Parameters.AddWithValue("?", flagValue)
                cmda.Parameters.AddWithValue("?", flagValue)
                cmda.Parameters.AddWithValue("?", flagValue)
                cmda.ExecuteNonQuery()

                ' This zhongyao update adds bx_xui to the filter, so it takes four parameters:
                ' three equality values, then the ganw pattern last, matching the placeholder
                ' order.
                strSQLming11 = "Update zhongyao  set   probility = probility +12 where  bw_xing=?  and bx_re=? and bx_xui=? and zy_zhengxing like ? and probility>0      "


                cmda.CommandText = strSQLming11
                cmda.Parameters.Clear()
                cmda.Parameters.AddWithValue("?", flagValue)
                cmda.Parameters.AddWithValue("?", flagValue)
                cmda.Parameters.AddWithValue("?", flagValue)
                ' ganw rather than BitterTaste supplies the substring for this Deficiency+Heat
                ' pairing.
                cmda.Parameters.AddWithValue("?", "%" & ganw & "%")
                cmda.ExecuteNonQuery()
                Form1.ToolStripTextBox1.Text = "综合处理:" & Str(0) & "%"
                Form1.ToolStripProgressBar2.Value = Str(0)
            Else
                Dim strSQLming10 As String
                Dim strSQLming11 As String
                ' No probility test in this branch; rows at any value that match bw_xing, bx_xui
                ' and bx_re are raised by 12.
                strSQLming10 = "Update fangji  set   probility = probility +12 where bw_xing=? and bx_xui=? and   bx_re=?   "
                cmda.CommandText = strSQLming10
                cmda.Parameters.Clear()
                cmda.Parameters.AddWithValue("?", flagValue)
                cmda.Parameters.AddWithValue("?", flagValue)
                cmda.Parameters.AddWithValue("?", flagValue)
                cmda.ExecuteNonQuery()

                ' Here the LIKE comes before bx_xui, the reverse of the combo branch. That is why
                ' the ganw pattern is added third and flagValue fourth below; copying the
                ' parameter order from the other branch would bind the pattern to bx_xui.
                strSQLming11 = "Update zhongyao  set   probility = probility +12 where  bw_xing=?  and bx_re=? and zy_zhengxing like ? and bx_xui=?   "


                cmda.CommandText = strSQLming11
                cmda.Parameters.Clear()
                cmda.Parameters.AddWithValue("?", flagValue)
                cmda.Parameters.AddWithValue("?", flagValue)
                ' Third position matches the LIKE placeholder in this statement's text.
                cmda.Parameters.AddWithValue("?", "%" & ganw & "%")
                ' Fourth position binds bx_xui, the last placeholder here.
                cmda.Parameters.AddWithValue("?", flagValue)
                cmda.ExecuteNonQuery()
                Form1.ToolStripTextBox1.Text = "综合处理:" & Str(0) & "%"
                Form1.ToolStripProgressBar2.Value = Str(0)

            End If
        End If
        ' In this Real+Cold pairing the fangji update also filters on zy_zhengxing, using xingw,
        ' while the zhongyao update uses BitterTaste.
        If bw_xing123 > 0 And RealPatternFlag > 0 And ColdPatternFlag > 0 Then
            If Form1.ComboBox_hzzyzz.Text <> "" Then
                Dim strSQLming10 As String
                Dim strSQLming11 As String
                ' Four placeholders in this order: bw_xing, bx_shi, the LIKE, bx_han. The
                ' parameters below follow it, with the xingw pattern third.
                strSQLming10 = "Update fangji  set   probility = probility +12 where bw_xing=? and bx_shi=? and zy_zhengxing like ? and   bx_han=? and probility>0    "

                cmda.CommandText = strSQLming10
                cmda.Parameters.Clear()
                cmda.Parameters.AddWithValue("?", flagValue)
                cmda.Parameters.AddWithValue("?", flagValue)
                ' The xingw pattern is third, matching the zy_zhengxing LIKE placeholder in this
                ' fangji statement.
                cmda.Parameters.AddWithValue("?", "%" & xingw & "%")
                cmda.Parameters.AddWithValue("?", flagValue)
                cmda.ExecuteNonQuery()

                ' Only bw_xing and bx_han are tested with equality here; bx_shi is not part of the
                ' zhongyao filter.
                strSQLming11 = "Update zhongyao  set   probility = probility +12 where  bw_xing=? and zy_zhengxing like ? and bx_han=? and probility>0      "


                cmda.CommandText = strSQLming11
                cmda.Parameters.Clear()
                cmda.Parameters.AddWithValue("?", flagValue)
                ' The pattern sits in second position because the LIKE is the second placeholder
                ' in this statement.
                cmda.Parameters.AddWithValue("?", "%" & BitterTaste & "%")
                cmda.Parameters.AddWithValue("?", flagValue)
                cmda.ExecuteNonQuery()
                Form1.ToolStripTextBox1.Text = "综合处理:" & Str(0) & "%"
                Form1.ToolStripProgressBar2.Value = Str(0)
            Else
                Dim strSQLming10 As String
                Dim strSQLming11 As String
                ' Same four-placeholder fangji filter as the combo branch, without the probility
                ' test.
                strSQLming10 = "Update fangji  set   probility = probility +12 where bw_xing=? and bx_shi=? and zy_zhengxing like ? and   bx_han=?    "
                cmda.CommandText = strSQLming10
                cmda.Parameters.Clear()
                cmda.Parameters.AddWithValue("?", flagValue)
                cmda.Parameters.AddWithValue("?", flagValue)
                cmda.Parameters.AddWithValue("?", "%" & xingw & "%")
                cmda.Parameters.AddWithValue("?", flagValue)
                cmda.ExecuteNonQuery()

                ' Two equality tests around the LIKE, in the order bw_xing, LIKE, bx_han, which
                ' the three calls below follow.
                strSQLming11 = "Update zhongyao  set   probility = probility +12 where  bw_xing=? and zy_zhengxing like ? and bx_han=?      "


                cmda.CommandText = strSQLming11
                cmda.Parameters.Clear()
                cmda.Parameters.AddWithValue("?", flagValue)
                cmda.Parameters.AddWithValue("?", "%" & BitterTaste & "%")
                cmda.Parameters.AddWithValue("?", flagValue)
                cmda.ExecuteNonQuery()
                Form1.ToolStripTextBox1.Text = "综合处理:" & Str(0) & "%"
                Form1.ToolStripProgressBar2.Value = Str(0)

            End If
        End If

        ' Deficiency+Cold pairing for bw_xing123. It can fire alongside the Real+Cold block when
        ' both pattern flags are positive, stacking increments on rows that match both.
        If bw_xing123 > 0 And DeficiencyPatternFlag > 0 And ColdPatternFlag > 0 Then
            If Form1.ComboBox_hzzyzz.Text <> "" Then
                Dim strSQLming10 As String
                Dim strSQLming11 As String
                ' Three equality placeholders (bw_xing, bx_xui, bx_han) plus the probility test.
                strSQLming10 = "Update fangji  set   probility = probility +12 where bw_xing=? and bx_xui=? and   bx_han=? and probility>0    "

                cmda.CommandText = strSQLming10
                cmda.Parameters.Clear()
                cmda.Parameters.AddWithValue("?", flagValue)
                cmda.Parameters.AddWithValue("?", flagValue)
                cmda.Parameters.AddWithValue("?", flagValue)
                cmda.ExecuteNonQuery()

                ' Four placeholders: bw_xing, bx_han, bx_xui, then the ganw pattern, so the
                ' pattern must be the last parameter added.
                strSQLming11 = "Update zhongyao  set   probility = probility +12 where  bw_xing=?  and bx_han=? and bx_xui=? and zy_zhengxing like ? and probility>0      "
                cmda.CommandText = strSQLming11
                cmda.Parameters.Clear()
                cmda.Parameters.AddWithValue("?", flagValue)
                cmda.Parameters.AddWithValue("?", flagValue)
                cmda.Parameters.AddWithValue("?", flagValue)
                ' The pattern goes last because the LIKE is the fourth placeholder.
                cmda.Parameters.AddWithValue("?", "%" & ganw & "%")
                cmda.ExecuteNonQuery()
                Form1.ToolStripTextBox1.Text = "综合处理:" & Str(0) & "%"
                Form1.ToolStripProgressBar2.Value = Str(0)
            Else
                Dim strSQLming10 As String
                Dim strSQLming11 As String
                ' Unfiltered variant: matching rows are raised regardless of their current
                ' probility.
                strSQLming10 = "Update fangji  set   probility = probility +12 where bw_xing=? and bx_xui=? and   bx_han=?   "

                cmda.CommandText = strSQLming10
                cmda.Parameters.Clear()
                cmda.Parameters.AddWithValue("?", flagValue)
                cmda.Parameters.AddWithValue("?", flagValue)
                cmda.Parameters.AddWithValue("?", flagValue)
                cmda.ExecuteNonQuery()

                ' Same placeholder order as the combo branch, so the four calls below mirror those
                ' above.
                strSQLming11 = "Update zhongyao  set   probility = probility +12 where  bw_xing=?  and bx_han=?   and bx_xui=? and zy_zhengxing like ?  "
                cmda.CommandText = strSQLming11
                cmda.Parameters.Clear()
                cmda.Parameters.AddWithValue("?", flagValue)
                cmda.Parameters.AddWithValue("?", flagValue)
                cmda.Parameters.AddWithValue("?", flagValue)
                cmda.Parameters.AddWithValue("?", "%" & ganw & "%")
                cmda.ExecuteNonQuery()
                Form1.ToolStripTextBox1.Text = "综合处理:" & Str(0) & "%"
                Form1.ToolStripProgressBar2.Value = Str(0)
            End If
        End If

        ' The first block keyed on LiverFlag; its statements test bw_gan where the bw_xing123
        ' blocks tested bw_xing, and the Real+Heat pairing here uses suanw as the zhongyao
        ' substring.
        If LiverFlag > 0 And RealPatternFlag > 0 And HeatPatternFlag > 0 Then
            If Form1.ComboBox_hzzyzz.Text <> "" Then
                Dim strSQLming10 As String
                Dim strSQLming11 As String
                ' Three equality placeholders on bw_gan, bx_shi and bx_re, plus the probility
                ' test.
                strSQLming10 = "Update fangji  set   probility = probility +12 where bw_gan=? and bx_shi=? and   bx_re=? and probility>0    "

                cmda.CommandText = strSQLming10
                cmda.Parameters.Clear()
                cmda.Parameters.AddWithValue("?", flagValue)
                cmda.Parameters.AddWithValue("?", flagValue)
                cmda.Parameters.AddWithValue("?", flagValue)
                cmda.ExecuteNonQuery()


                ' bx_shi is not tested for zhongyao; the filter is bw_gan, bx_re and the suanw
                ' substring.
                strSQLming11 = "Update zhongyao  set   probility = probility +12 where  bw_gan=?  and bx_re=? and zy_zhengxing like ? and probility>0      "


                cmda.CommandText = strSQLming11
                cmda.Parameters.Clear()
                cmda.Parameters.AddWithValue("?", flagValue)
                cmda.Parameters.AddWithValue("?", flagValue)
                ' The suanw pattern binds to the third placeholder, the LIKE.
                cmda.Parameters.AddWithValue("?", "%" & suanw & "%")
                cmda.ExecuteNonQuery()
                Form1.ToolStripTextBox1.Text = "综合处理:" & Str(0) & "%"
                Form1.ToolStripProgressBar2.Value = Str(0)
            Else
                Dim strSQLming10 As String
                Dim strSQLming11 As String
                ' Without the probility test; example: a matching row at -12 ends at 0.
                strSQLming10 = "Update fangji  set   probility = probility +12 where bw_gan=? and bx_shi=? and   bx_re=?   "

                cmda.CommandText = strSQLming10
                cmda.Parameters.Clear()
                cmda.Parameters.AddWithValue("?", flagValue)
                cmda.Parameters.AddWithValue("?", flagValue)
                cmda.Parameters.AddWithValue("?", flagValue)
                cmda.ExecuteNonQuery()


                ' Unfiltered zhongyao counterpart, same three-placeholder order.
                strSQLming11 = "Update zhongyao  set   probility = probility +12 where  bw_gan=?  and bx_re=? and zy_zhengxing like ?   "


                cmda.CommandText = strSQLming11
                cmda.Parameters.Clear()
                cmda.Parameters.AddWithValue("?", flagValue)
                cmda.Parameters.AddWithValue("?", flagValue)
                cmda.Parameters.AddWithValue("?", "%" & suanw & "%")
                cmda.ExecuteNonQuery()
                Form1.ToolStripTextBox1.Text = "综合处理:" & Str(0) & "%"
                Form1.ToolStripProgressBar2.Value = Str(0)
            End If
        End If

        ' Liver with Deficiency and Heat; the zhongyao substring switches to ganw.
        If LiverFlag > 0 And DeficiencyPatternFlag > 0 And HeatPatternFlag > 0 Then
            If Form1.ComboBox_hzzyzz.Text <> "" Then
                Dim strSQLming10 As String
                Dim strSQLming11 As String
                ' bx_xui replaces bx_shi; all three placeholders take flagValue.
                strSQLming10 = "Update fangji  set   probility = probility +12 where bw_gan=? and bx_xui=? and   bx_re=? and probility>0    "

                cmda.CommandText = strSQLming10
                cmda.Parameters.Clear()
                cmda.Parameters.AddWithValue("?", flagValue)
                cmda.Parameters.AddWithValue("?", flagValue)
                cmda.Parameters.AddWithValue("?", flagValue)
                cmda.ExecuteNonQuery()


                ' Four placeholders with the LIKE last, so ganw is added fourth.
                strSQLming11 = "Update zhongyao  set   probility = probility +12 where  bw_gan=?  and bx_re=? and bx_xui=? and zy_zhengxing like ? and probility>0      "


                cmda.CommandText = strSQLming11
                cmda.Parameters.Clear()
                cmda.Parameters.AddWithValue("?", flagValue)
                cmda.Parameters.AddWithValue("?", flagValue)
                cmda.Parameters.AddWithValue("?", flagValue)
                cmda.Parameters.AddWithValue("?", "%" & ganw & "%")
                cmda.ExecuteNonQuery()
                Form1.ToolStripTextBox1.Text = "综合处理:" & Str(0) & "%"
                Form1.ToolStripProgressBar2.Value = Str(0)
            Else
                Dim strSQLming10 As String
                Dim strSQLming11 As String
                ' Unfiltered fangji variant for this pairing.
                strSQLming10 = "Update fangji  set   probility = probility +12 where bw_gan=? and bx_xui=? and   bx_re=?   "

                cmda.CommandText = strSQLming10
                cmda.Parameters.Clear()
                cmda.Parameters.AddWithValue("?", flagValue)
                cmda.Parameters.AddWithValue("?", flagValue)
                cmda.Parameters.AddWithValue("?", flagValue)
                cmda.ExecuteNonQuery()


                ' Same order as the combo branch (bw_gan, bx_re, bx_xui, LIKE), so the parameter
                ' sequence below is identical.
                strSQLming11 = "Update zhongyao  set   probility = probility +12 where  bw_gan=?  and bx_re=?  and bx_xui=? and zy_zhengxing like ?  "


                cmda.CommandText = strSQLming11
                cmda.Parameters.Clear()
                cmda.Parameters.AddWithValue("?", flagValue)
                cmda.Parameters.AddWithValue("?", flagValue)
                cmda.Parameters.AddWithValue("?", flagValue)
                cmda.Parameters.AddWithValue("?", "%" & ganw & "%")
                cmda.ExecuteNonQuery()
                Form1.ToolStripTextBox1.Text = "综合处理:" & Str(0) & "%"
                Form1.ToolStripProgressBar2.Value = Str(0)
            End If
        End If

        ' Liver with Real and Cold. The two branches differ in shape: the combo branch's fangji
        ' update has three equality placeholders, while the Else branch's fangji update adds a
        ' zy_zhengxing LIKE on suanw and needs four parameters.
        If LiverFlag > 0 And RealPatternFlag > 0 And ColdPatternFlag > 0 Then
            If Form1.ComboBox_hzzyzz.Text <> "" Then
                Dim strSQLming10 As String
                Dim strSQLming11 As String
                ' Three placeholders only; no substring test on fangji in this branch.
                strSQLming10 = "Update fangji  set   probility = probility +12 where bw_gan=? and bx_shi=? and   bx_han=? and probility>0    "

                cmda.CommandText = strSQLming10
                cmda.Parameters.Clear()
                cmda.Parameters.AddWithValue("?", flagValue)
                cmda.Parameters.AddWithValue("?", flagValue)
                cmda.Parameters.AddWithValue("?", flagValue)
                cmda.ExecuteNonQuery()

                ' zhongyao filter is bw_gan, bx_han and the suanw substring.
                strSQLming11 = "Update zhongyao  set   probility = probility +12 where  bw_gan=?  and bx_han=? and zy_zhengxing like ? and probility>0      "

                cmda.CommandText = strSQLming11
                cmda.Parameters.Clear()
                cmda.Parameters.AddWithValue("?", flagValue)
                cmda.Parameters.AddWithValue("?", flagValue)
                ' Third position matches the LIKE in this statement.
                cmda.Parameters.AddWithValue("?", "%" & suanw & "%")
                cmda.ExecuteNonQuery()
                Form1.ToolStripTextBox1.Text = "综合处理:" & Str(0) & "%"
                Form1.ToolStripProgressBar2.Value = Str(0)
            Else
                Dim strSQLming10 As String
                Dim strSQLming11 As String
                ' This fangji statement carries the LIKE as its third placeholder, before bx_han,
                ' so the parameters below go flagValue, flagValue, pattern, flagValue.
                strSQLming10 = "Update fangji  set   probility = probility +12 where bw_gan=? and bx_shi=? and zy_zhengxing like ? and   bx_han=?   "
                cmda.CommandText = strSQLming10
                cmda.Parameters.Clear()
                cmda.Parameters.AddWithValue("?", flagValue)
                cmda.Parameters.AddWithValue("?", flagValue)
                ' The suanw pattern binds to the third placeholder, the zy_zhengxing LIKE.
                cmda.Parameters.AddWithValue("?", "%" & suanw & "%")
                cmda.Parameters.AddWithValue("?", flagValue)
                cmda.ExecuteNonQuery()

                ' Same three-placeholder order as the combo branch's zhongyao update, minus the
                ' probility test.
                strSQLming11 = "Update zhongyao  set   probility = probility +12 where  bw_gan=?  and bx_han=? and zy_zhengxing like ?  "
                cmda.CommandText = strSQLming11
                cmda.Parameters.Clear()
                cmda.Parameters.AddWithValue("?", flagValue)
                cmda.Parameters.AddWithValue("?", flagValue)
                cmda.Parameters.AddWithValue("?", "%" & suanw & "%")
                cmda.ExecuteNonQuery()
                Form1.ToolStripTextBox1.Text = "综合处理:" & Str(0) & "%"
                Form1.ToolStripProgressBar2.Value = Str(0)
            End If
        End If
        ' Liver with Deficiency and Cold, using ganw for the zhongyao substring.
        If LiverFlag > 0 And DeficiencyPatternFlag > 0 And ColdPatternFlag > 0 Then
            If Form1.ComboBox_hzzyzz.Text <> "" Then
                Dim strSQLming10 As String
                Dim strSQLming11 As String
                ' Equality on bw_gan, bx_xui and bx_han, plus the probility test.
                strSQLming10 = "Update fangji  set   probility = probility +12 where bw_gan=? and bx_xui=? and   bx_han=? and probility>0    "

                cmda.CommandText = strSQLming10
                cmda.Parameters.Clear()
                cmda.Parameters.AddWithValue("?", flagValue)
                cmda.Parameters.AddWithValue("?", flagValue)
                cmda.Parameters.AddWithValue("?", flagValue)
                cmda.ExecuteNonQuery()

                ' Four placeholders, LIKE last; the three flagValue bindings fill bw_gan, bx_han
                ' and bx_xui in that order.
                strSQLming11 = "Update zhongyao  set   probility = probility +12 where  bw_gan=?  and bx_han=? and bx_xui=? and zy_zhengxing like ? and probility>0      "

                cmda.CommandText = strSQLming11
                cmda.Parameters.Clear()
                cmda.Parameters.AddWithValue("?", flagValue)
                cmda.Parameters.AddWithValue("?", flagValue)
                cmda.Parameters.AddWithValue("?", flagValue)
                cmda.Parameters.AddWithValue("?", "%" & ganw & "%")
                cmda.ExecuteNonQuery()
                Form1.ToolStripTextBox1.Text = "综合处理:" & Str(0) & "%"
                Form1.ToolStripProgressBar2.Value = Str(0)
            Else
                Dim strSQLming10 As String
                Dim strSQLming11 As String
                ' Unfiltered fangji variant.
                strSQLming10 = "Update fangji  set   probility = probility +12 where bw_gan=? and bx_xui=? and   bx_han=?   "
                cmda.CommandText = strSQLming10
                cmda.Parameters.Clear()
                cmda.Parameters.AddWithValue("?", flagValue)
                cmda.Parameters.AddWithValue("?", flagValue)
                cmda.Parameters.AddWithValue("?", flagValue)
                cmda.ExecuteNonQuery()

                ' Same placeholder order as above, so the four calls below mirror the combo
                ' branch.
                strSQLming11 = "Update zhongyao  set   probility = probility +12 where  bw_gan=?  and bx_han=?   and bx_xui=? and zy_zhengxing like ?  "

                cmda.CommandText = strSQLming11
                cmda.Parameters.Clear()
                cmda.Parameters.AddWithValue("?", flagValue)
                cmda.Parameters.AddWithValue("?", flagValue)
                cmda.Parameters.AddWithValue("?", flagValue)
                cmda.Parameters.AddWithValue("?", "%" & ganw & "%")
                cmda.ExecuteNonQuery()
                Form1.ToolStripTextBox1.Text = "综合处理:" & Str(0) & "%"
                Form1.ToolStripProgressBar2.Value = Str(0)
            End If
        End If

        ' The first block keyed on SpleenFlag; its statements test bw_pi. Every SpleenFlag block
        ' uses ganw as the zhongyao substring.
        If SpleenFlag > 0 And DeficiencyPatternFlag > 0 And ColdPatternFlag > 0 Then
            If Form1.ComboBox_hzzyzz.Text <> "" Then
                Dim strSQLming10 As String
                Dim strSQLming11 As String
                ' Equality on bw_pi, bx_xui and bx_han, with the probility test.
                strSQLming10 = "Update fangji  set   probility = probility +12 where bw_pi=? and bx_xui=? and   bx_han=? and probility>0    "

                cmda.CommandText = strSQLming10
                cmda.Parameters.Clear()
                cmda.Parameters.AddWithValue("?", flagValue)
                cmda.Parameters.AddWithValue("?", flagValue)
                cmda.Parameters.AddWithValue("?", flagValue)
                cmda.ExecuteNonQuery()


                ' Four placeholders, ending with the ganw LIKE.
                strSQLming11 = "Update zhongyao  set   probility = probility +12 where  bw_pi=?  and bx_han=? and bx_xui=? and zy_zhengxing like ? and probility>0      "

                cmda.CommandText = strSQLming11
                cmda.Parameters.Clear()
                cmda.Parameters.AddWithValue("?", flagValue)
                cmda.Parameters.AddWithValue("?", flagValue)
                cmda.Parameters.AddWithValue("?", flagValue)
                cmda.Parameters.AddWithValue("?", "%" & ganw & "%")
                cmda.ExecuteNonQuery()
                Form1.ToolStripTextBox1.Text = "综合处理:" & Str(0) & "%"
                Form1.ToolStripProgressBar2.Value = Str(0)
            Else
                Dim strSQLming10 As String
                Dim strSQLming11 As String
                ' Unfiltered fangji variant.
                strSQLming10 = "Update fangji  set   probility = probility +12 where bw_pi=? and bx_xui=? and   bx_han=?   "

                cmda.CommandText = strSQLming10
                cmda.Parameters.Clear()
                cmda.Parameters.AddWithValue("?", flagValue)
                cmda.Parameters.AddWithValue("?", flagValue)
                cmda.Parameters.AddWithValue("?", flagValue)
                cmda.ExecuteNonQuery()


                ' Same order as the combo branch; the pattern is again the fourth parameter.
                strSQLming11 = "Update zhongyao  set   probility = probility +12 where  bw_pi=?  and bx_han=?   and bx_xui=? and zy_zhengxing like ? "

                cmda.CommandText = strSQLming11
                cmda.Parameters.Clear()
                cmda.Parameters.AddWithValue("?", flagValue)
                cmda.Parameters.AddWithValue("?", flagValue)
                cmda.Parameters.AddWithValue("?", flagValue)
                cmda.Parameters.AddWithValue("?", "%" & ganw & "%")
                cmda.ExecuteNonQuery()
                Form1.ToolStripTextBox1.Text = "综合处理:" & Str(0) & "%"
                Form1.ToolStripProgressBar2.Value = Str(0)
            End If
        End If
        ' Spleen with Real and Cold; zhongyao here tests only bw_pi and bx_han besides the
        ' substring.
        If SpleenFlag > 0 And RealPatternFlag > 0 And ColdPatternFlag > 0 Then
            If Form1.ComboBox_hzzyzz.Text <> "" Then
                Dim strSQLming10 As String
                Dim strSQLming11 As String
                ' Three equality placeholders plus the probility test.
                strSQLming10 = "Update fangji  set   probility = probility +12 where bw_pi=? and bx_shi=? and   bx_han=? and probility>0    "

                cmda.CommandText = strSQLming10
                cmda.Parameters.Clear()
                cmda.Parameters.AddWithValue("?", flagValue)
                cmda.Parameters.AddWithValue("?", flagValue)
                cmda.Parameters.AddWithValue("?", flagValue)
                cmda.ExecuteNonQuery()


                ' Three placeholders: bw_pi, bx_han, then the LIKE.
                strSQLming11 = "Update zhongyao  set   probility = probility +12 where  bw_pi=?  and bx_han=? and zy_zhengxing like ? and probility>0      "


                cmda.CommandText = strSQLming11
                cmda.Parameters.Clear()
                cmda.Parameters.AddWithValue("?", flagValue)
                cmda.Parameters.AddWithValue("?", flagValue)
                cmda.Parameters.AddWithValue("?", "%" & ganw & "%")
                cmda.ExecuteNonQuery()
                Form1.ToolStripTextBox1.Text = "综合处理:" & Str(0) & "%"
                Form1.ToolStripProgressBar2.Value = Str(0)
            Else
                Dim strSQLming10 As String
                Dim strSQLming11 As String
                ' Unfiltered fangji variant.
                strSQLming10 = "Update fangji  set   probility = probility +12 where bw_pi=? and bx_shi=? and   bx_han=?   "

                cmda.CommandText = strSQLming10
                cmda.Parameters.Clear()
                cmda.Parameters.AddWithValue("?", flagValue)
                cmda.Parameters.AddWithValue("?", flagValue)
                cmda.Parameters.AddWithValue("?", flagValue)
                cmda.ExecuteNonQuery()

                ' Same three-placeholder order as the combo branch.
                strSQLming11 = "Update zhongyao  set   probility = probility +12 where  bw_pi=?  and bx_han=?  and zy_zhengxing like ?  "

                cmda.CommandText = strSQLming11
                cmda.Parameters.Clear()
                cmda.Parameters.AddWithValue("?", flagValue)
                cmda.Parameters.AddWithValue("?", flagValue)
                cmda.Parameters.AddWithValue("?", "%" & ganw & "%")
                cmda.ExecuteNonQuery()
                Form1.ToolStripTextBox1.Text = "综合处理:" & Str(0) & "%"
                Form1.ToolStripProgressBar2.Value = Str(0)
            End If
        End If
        ' Spleen with Real and Heat. It can stack with the Spleen Real+Cold block when both
        ' HeatPatternFlag and ColdPatternFlag exceed zero.
        If SpleenFlag > 0 And RealPatternFlag > 0 And HeatPatternFlag > 0 Then
            If Form1.ComboBox_hzzyzz.Text <> "" Then
                Dim strSQLming10 As String
                Dim strSQLming11 As String
                ' Equality on bw_pi, bx_shi and bx_re, plus the probility test.
                strSQLming10 = "Update fangji  set   probility = probility +12 where bw_pi=? and bx_shi=? and   bx_re=? and probility>0    "

                cmda.CommandText = strSQLming10
                cmda.Parameters.Clear()
                cmda.Parameters.AddWithValue("?", flagValue)
                cmda.Parameters.AddWithValue("?", flagValue)
                cmda.Parameters.AddWithValue("?", flagValue)
                cmda.ExecuteNonQuery()

                ' bw_pi, bx_re and the ganw LIKE, in that order.
                strSQLming11 = "Update zhongyao  set   probility = probility +12 where  bw_pi=?  and bx_re=? and zy_zhengxing like ? and probility>0      "

                cmda.CommandText = strSQLming11
                cmda.Parameters.Clear()
                cmda.Parameters.AddWithValue("?", flagValue)
                cmda.Parameters.AddWithValue("?", flagValue)
                cmda.Parameters.AddWithValue("?", "%" & ganw & "%")
                cmda.ExecuteNonQuery()
                Form1.ToolStripTextBox1.Text = "综合处理:" & Str(0) & "%"
                Form1.ToolStripProgressBar2.Value = Str(0)
            Else
                Dim strSQLming10 As String
                Dim strSQLming11 As String
                ' Unfiltered fangji variant.
                strSQLming10 = "Update fangji  set   probility = probility +12 where bw_pi=? and bx_shi=? and   bx_re=?   "

                cmda.CommandText = strSQLming10
                cmda.Parameters.Clear()
                cmda.Parameters.AddWithValue("?", flagValue)
                cmda.Parameters.AddWithValue("?", flagValue)
                cmda.Parameters.AddWithValue("?", flagValue)
                cmda.ExecuteNonQuery()

                ' Unfiltered zhongyao counterpart with the same placeholder order.
                strSQLming11 = "Update zhongyao  set   probility = probility +12 where  bw_pi=?  and bx_re=?  and zy_zhengxing like ?  "

                cmda.CommandText = strSQLming11
                cmda.Parameters.Clear()
                cmda.Parameters.AddWithValue("?", flagValue)
                cmda.Parameters.AddWithValue("?", flagValue)
                cmda.Parameters.AddWithValue("?", "%" & ganw & "%")
                cmda.ExecuteNonQuery()
                Form1.ToolStripTextBox1.Text = "综合处理:" & Str(0) & "%"
                Form1.ToolStripProgressBar2.Value = Str(0)
            End If
        End If
        ' Spleen with Deficiency and Heat.
        If SpleenFlag > 0 And DeficiencyPatternFlag > 0 And HeatPatternFlag > 0 Then
            If Form1.ComboBox_hzzyzz.Text <> "" Then
                Dim strSQLming10 As String
                Dim strSQLming11 As String
                ' Equality on bw_pi, bx_xui and bx_re, with the probility test.
                strSQLming10 = "Update fangji  set   probility = probility +12 where bw_pi=? and bx_xui=? and   bx_re=? and probility>0    "

                cmda.CommandText = strSQLming10
                cmda.Parameters.Clear()
                cmda.Parameters.AddWithValue("?", flagValue)
                cmda.Parameters.AddWithValue("?", flagValue)
                cmda.Parameters.AddWithValue("?", flagValue)
                cmda.ExecuteNonQuery()

                ' Four placeholders: bw_pi, bx_re, bx_xui, then the LIKE, so ganw is added last.
                strSQLming11 = "Update zhongyao  set   probility = probility +12 where  bw_pi=?  and bx_re=? and bx_xui=? and zy_zhengxing like ? and probility>0      "


                cmda.CommandText = strSQLming11
                cmda.Parameters.Clear()
                cmda.Parameters.AddWithValue("?", flagValue)
                cmda.Parameters.AddWithValue("?", flagValue)
                cmda.Parameters.AddWithValue("?", flagValue)
                cmda.Parameters.AddWithValue("?", "%" & ganw & "%")
                cmda.ExecuteNonQuery()
                Form1.ToolStripTextBox1.Text = "综合处理:" & Str(0) & "%"
                Form1.ToolStripProgressBar2.Value = Str(0)
            Else
                Dim strSQLming10 As String
                Dim strSQLming11 As String
                ' Unfiltered fangji variant.
                strSQLming10 = "Update fangji  set   probility = probility +12 where bw_pi=? and bx_xui=? and   bx_re=?   "

                cmda.CommandText = strSQLming10
                cmda.Parameters.Clear()
                cmda.Parameters.AddWithValue("?", flagValue)
                cmda.Parameters.AddWithValue("?", flagValue)
                cmda.Parameters.AddWithValue("?", flagValue)
                cmda.ExecuteNonQuery()

                ' Same order as the combo branch; the pattern stays fourth.
                strSQLming11 = "Update zhongyao  set   probility = probility +12 where  bw_pi=?  and bx_re=?   and bx_xui=? and zy_zhengxing like ? "

                cmda.CommandText = strSQLming11
                cmda.Parameters.Clear()
                cmda.Parameters.AddWithValue("?", flagValue)
                cmda.Parameters.AddWithValue("?", flagValue)
                cmda.Parameters.AddWithValue("?", flagValue)
                cmda.Parameters.AddWithValue("?", "%" & ganw & "%")
                cmda.ExecuteNonQuery()
                Form1.ToolStripTextBox1.Text = "综合处理:" & Str(0) & "%"
                Form1.ToolStripProgressBar2.Value = Str(0)
            End If
        End If

        ' The first block keyed on LungFlag; its statements test bw_fei. The Deficiency pairings
        ' use ganw and the Real pairings use xingw for the zhongyao substring.
        If LungFlag > 0 And DeficiencyPatternFlag > 0 And ColdPatternFlag > 0 Then
            If Form1.ComboBox_hzzyzz.Text <> "" Then
                Dim strSQLming10 As String
                Dim strSQLming11 As String
                ' Equality on bw_fei, bx_xui and bx_han, plus the probility test.
                strSQLming10 = "Update fangji  set   probility = probility +12 where bw_fei=? and bx_xui=? and   bx_han=? and probility>0    "

                cmda.CommandText = strSQLming10
                cmda.Parameters.Clear()
                cmda.Parameters.AddWithValue("?", flagValue)
                cmda.Parameters.AddWithValue("?", flagValue)
                cmda.Parameters.AddWithValue("?", flagValue)
                cmda.ExecuteNonQuery()


                ' Four placeholders with the ganw LIKE last.
                strSQLming11 = "Update zhongyao  set   probility = probility +12 where  bw_fei=?  and bx_han=? and bx_xui=? and zy_zhengxing like ? and probility>0      "

                cmda.CommandText = strSQLming11
                cmda.Parameters.Clear()
                cmda.Parameters.AddWithValue("?", flagValue)
                cmda.Parameters.AddWithValue("?", flagValue)
                cmda.Parameters.AddWithValue("?", flagValue)
                cmda.Parameters.AddWithValue("?", "%" & ganw & "%")
                cmda.ExecuteNonQuery()
                Form1.ToolStripTextBox1.Text = "综合处理:" & Str(0) & "%"
                Form1.ToolStripProgressBar2.Value = Str(0)
            Else
                Dim strSQLming10 As String
                Dim strSQLming11 As String
                ' Unfiltered fangji variant.
                strSQLming10 = "Update fangji  set   probility = probility +12 where bw_fei=? and bx_xui=? and   bx_han=?   "

                cmda.CommandText = strSQLming10
                cmda.Parameters.Clear()
                cmda.Parameters.AddWithValue("?", flagValue)
                cmda.Parameters.AddWithValue("?", flagValue)
                cmda.Parameters.AddWithValue("?", flagValue)
                cmda.ExecuteNonQuery()


                ' Same order as the combo branch, minus the probility test.
                strSQLming11 = "Update zhongyao  set   probility = probility +12 where  bw_fei=?  and bx_han=?  and bx_xui=? and zy_zhengxing like ?  "

                cmda.CommandText = strSQLming11
                cmda.Parameters.Clear()
                cmda.Parameters.AddWithValue("?", flagValue)
                cmda.Parameters.AddWithValue("?", flagValue)
                cmda.Parameters.AddWithValue("?", flagValue)
                cmda.Parameters.AddWithValue("?", "%" & ganw & "%")
                cmda.ExecuteNonQuery()
                Form1.ToolStripTextBox1.Text = "综合处理:" & Str(0) & "%"
                Form1.ToolStripProgressBar2.Value = Str(0)
            End If
        End If
        ' Lung with Real and Cold, using xingw for the zhongyao substring.
        If LungFlag > 0 And RealPatternFlag > 0 And ColdPatternFlag > 0 Then
            If Form1.ComboBox_hzzyzz.Text <> "" Then
                Dim strSQLming10 As String
                Dim strSQLming11 As String
                ' Equality on bw_fei, bx_shi and bx_han, plus the probility test.
                strSQLming10 = "Update fangji  set   probility = probility +12 where bw_fei=? and bx_shi=? and   bx_han=? and probility>0    "

                cmda.CommandText = strSQLming10
                cmda.Parameters.Clear()
                cmda.Parameters.AddWithValue("?", flagValue)
                cmda.Parameters.AddWithValue("?", flagValue)
                cmda.Parameters.AddWithValue("?", flagValue)
                cmda.ExecuteNonQuery()


                ' Three placeholders: bw_fei, bx_han, then the LIKE.
                strSQLming11 = "Update zhongyao  set   probility = probility +12 where  bw_fei=?  and bx_han=? and zy_zhengxing like ? and probility>0      "

                cmda.CommandText = strSQLming11
                cmda.Parameters.Clear()
                cmda.Parameters.AddWithValue("?", flagValue)
                cmda.Parameters.AddWithValue("?", flagValue)
                ' xingw supplies the substring; third position matches the LIKE.
                cmda.Parameters.AddWithValue("?", "%" & xingw & "%")
                cmda.ExecuteNonQuery()
                Form1.ToolStripTextBox1.Text = "综合处理:" & Str(0) & "%"
                Form1.ToolStripProgressBar2.Value = Str(0)
            Else
                Dim strSQLming10 As String
                Dim strSQLming11 As String
                ' Unfiltered fangji variant.
                strSQLming10 = "Update fangji  set   probility = probility +12 where bw_fei=? and bx_shi=? and   bx_han=?   "

                cmda.CommandText = strSQLming10
                cmda.Parameters.Clear()
                cmda.Parameters.AddWithValue("?", flagValue)
                cmda.Parameters.AddWithValue("?", flagValue)
                cmda.Parameters.AddWithValue("?", flagValue)
                cmda.ExecuteNonQuery()


                ' Same placeholder order as the combo branch.
                strSQLming11 = "Update zhongyao  set   probility = probility +12 where  bw_fei=?  and bx_han=?  and zy_zhengxing like ?  "
                cmda.CommandText = strSQLming11
                cmda.Parameters.Clear()
                cmda.Parameters.AddWithValue("?", flagValue)
                cmda.Parameters.AddWithValue("?", flagValue)
                cmda.Parameters.AddWithValue("?", "%" & xingw & "%")
                cmda.ExecuteNonQuery()
                Form1.ToolStripTextBox1.Text = "综合处理:" & Str(0) & "%"
                Form1.ToolStripProgressBar2.Value = Str(0)
            End If
        End If
        ' Lung with Real and Heat, also keyed on xingw for zhongyao.
        If LungFlag > 0 And RealPatternFlag > 0 And HeatPatternFlag > 0 Then
            If Form1.ComboBox_hzzyzz.Text <> "" Then
                Dim strSQLming10 As String
                Dim strSQLming11 As String
                ' Equality on bw_fei, bx_shi and bx_re, plus the probility test.
                strSQLming10 = "Update fangji  set   probility = probility +12 where bw_fei=? and bx_shi=? and   bx_re=? and probility>0    "

                cmda.CommandText = strSQLming10
                cmda.Parameters.Clear()
                cmda.Parameters.AddWithValue("?", flagValue)
                cmda.Parameters.AddWithValue("?", flagValue)
                cmda.Parameters.AddWithValue("?", flagValue)
                cmda.ExecuteNonQuery()


                ' bw_fei, bx_re, then the xingw LIKE.
                strSQLming11 = "Update zhongyao  set   probility = probility +12 where  bw_fei=?  and bx_re=? and zy_zhengxing like ? and probility>0      "

                cmda.CommandText = strSQLming11
                cmda.Parameters.Clear()
                cmda.Parameters.AddWithValue("?", flagValue)
                cmda.Parameters.AddWithValue("?", flagValue)
                cmda.Parameters.AddWithValue("?", "%" & xingw & "%")
                cmda.ExecuteNonQuery()
                Form1.ToolStripTextBox1.Text = "综合处理:" & Str(0) & "%"
                Form1.ToolStripProgressBar2.Value = Str(0)
            Else
                Dim strSQLming10 As String
                Dim strSQLming11 As String
                ' Unfiltered fangji variant.
                strSQLming10 = "Update fangji  set   probility = probility +12 where bw_fei=? and bx_shi=? and   bx_re=?   "

                cmda.CommandText = strSQLming10
                cmda.Parameters.Clear()
                cmda.Parameters.AddWithValue("?", flagValue)
                cmda.Parameters.AddWithValue("?", flagValue)
                cmda.Parameters.AddWithValue("?", flagValue)
                cmda.ExecuteNonQuery()


                ' Unfiltered zhongyao counterpart with the same three-placeholder order.
                strSQLming11 = "Update zhongyao  set   probility = probility +12 where  bw_fei=?  and bx_re=? and zy_zhengxing like ?  "


                cmda.CommandText = strSQLming11
                cmda.Parameters.Clear()
                cmda.Parameters.AddWithValue("?", flagValue)
                cmda.Parameters.AddWithValue("?", flagValue)
                cmda.Parameters.AddWithValue("?", "%" & xingw & "%")
                cmda.ExecuteNonQuery()
                Form1.ToolStripTextBox1.Text = "综合处理:" & Str(0) & "%"
                Form1.ToolStripProgressBar2.Value = Str(0)
            End If
        End If
        ' Lung with Deficiency and Heat, which switches back to ganw.
        If LungFlag > 0 And DeficiencyPatternFlag > 0 And HeatPatternFlag > 0 Then
            If Form1.ComboBox_hzzyzz.Text <> "" Then
                Dim strSQLming10 As String
                Dim strSQLming11 As String
                ' Equality on bw_fei, bx_xui and bx_re, plus the probility test.
                strSQLming10 = "Update fangji  set   probility = probility +12 where bw_fei=? and bx_xui=? and   bx_re=? and probility>0    "

                cmda.CommandText = strSQLming10
                cmda.Parameters.Clear()
                cmda.Parameters.AddWithValue("?", flagValue)
                cmda.Parameters.AddWithValue("?", flagValue)
                cmda.Parameters.AddWithValue("?", flagValue)
                cmda.ExecuteNonQuery()


                ' Four placeholders: bw_fei, bx_re, bx_xui, then the LIKE.
                strSQLming11 = "Update zhongyao  set   probility = probility +12 where  bw_fei=?  and bx_re=? and bx_xui=? and zy_zhengxing like ? and probility>0      "


                cmda.CommandText = strSQLming11
                cmda.Parameters.Clear()
                cmda.Parameters.AddWithValue("?", flagValue)
                cmda.Parameters.AddWithValue("?", flagValue)
                cmda.Parameters.AddWithValue("?", flagValue)
                cmda.Parameters.AddWithValue("?", "%" & ganw & "%")
                cmda.ExecuteNonQuery()
                Form1.ToolStripTextBox1.Text = "综合处理:" & Str(0) & "%"
                Form1.ToolStripProgressBar2.Value = Str(0)
            Else
                Dim strSQLming10 As String
                Dim strSQLming11 As String
                ' Unfiltered fangji variant.
                strSQLming10 = "Update fangji  set   probility = probility +12 where bw_fei=? and bx_xui=? and   bx_re=?   "

                cmda.CommandText = strSQLming10
                cmda.Parameters.Clear()
                cmda.Parameters.AddWithValue("?", flagValue)
                cmda.Parameters.AddWithValue("?", flagValue)
                cmda.Parameters.AddWithValue("?", flagValue)
                cmda.ExecuteNonQuery()


                ' Same order as the combo branch, so ganw is again the fourth parameter.
                strSQLming11 = "Update zhongyao  set   probility = probility +12 where  bw_fei=?  and bx_re=?   and bx_xui=? and zy_zhengxing like ? "

                cmda.CommandText = strSQLming11
                cmda.Parameters.Clear()
                cmda.Parameters.AddWithValue("?", flagValue)
                cmda.Parameters.AddWithValue("?", flagValue)
                cmda.Parameters.AddWithValue("?", flagValue)
                cmda.Parameters.AddWithValue("?", "%" & ganw & "%")
                cmda.ExecuteNonQuery()
                Form1.ToolStripTextBox1.Text = "综合处理:" & Str(0) & "%"
                Form1.ToolStripProgressBar2.Value = Str(0)
            End If
        End If

        ' The first block keyed on bw_sheng123; its statements test bw_sheng. This Deficiency+Cold
        ' pairing uses danw, the Real pairings use SaltyTaste, and Deficiency+Heat uses ganw.
        If bw_sheng123 > 0 And DeficiencyPatternFlag > 0 And ColdPatternFlag > 0 Then
            If Form1.ComboBox_hzzyzz.Text <> "" Then
                Dim strSQLming10 As String
                Dim strSQLming11 As String
                ' Equality on bw_sheng, bx_xui and bx_han, plus the probility test.
                strSQLming10 = "Update fangji  set   probility = probility +12 where bw_sheng=? and bx_xui=? and   bx_han=? and probility>0    "

                cmda.CommandText = strSQLming10
                cmda.Parameters.Clear()
                cmda.Parameters.AddWithValue("?", flagValue)
                cmda.Parameters.AddWithValue("?", flagValue)
                cmda.Parameters.AddWithValue("?", flagValue)
                cmda.ExecuteNonQuery()


                ' Four placeholders ending with the danw LIKE.
                strSQLming11 = "Update zhongyao  set   probility = probility +12 where  bw_sheng=?  and bx_han=? and bx_xui=? and zy_zhengxing like ? and probility>0      "

                cmda.CommandText = strSQLming11
                cmda.Parameters.Clear()
                cmda.Parameters.AddWithValue("?", flagValue)
                cmda.Parameters.AddWithValue("?", flagValue)
                cmda.Parameters.AddWithValue("?", flagValue)
                ' danw binds to the fourth placeholder, the zy_zhengxing LIKE.
                cmda.Parameters.AddWithValue("?", "%" & danw & "%")
                cmda.ExecuteNonQuery()
                Form1.ToolStripTextBox1.Text = "综合处理:" & Str(0) & "%"
                Form1.ToolStripProgressBar2.Value = Str(0)
            Else
                Dim strSQLming10 As String
                Dim strSQLming11 As String
                ' Unfiltered fangji variant.
                strSQLming10 = "Update fangji  set   probility = probility +12 where bw_sheng=? and bx_xui=? and   bx_han=?   "

                cmda.CommandText = strSQLming10
                cmda.Parameters.Clear()
                cmda.Parameters.AddWithValue("?", flagValue)
                cmda.Parameters.AddWithValue("?", flagValue)
                cmda.Parameters.AddWithValue("?", flagValue)
                cmda.ExecuteNonQuery()


                ' Same order as the combo branch; the danw pattern stays last.
                strSQLming11 = "Update zhongyao  set   probility = probility +12 where  bw_sheng=?  and bx_han=?   and bx_xui=? and zy_zhengxing like ? "

                cmda.CommandText = strSQLming11
                cmda.Parameters.Clear()
                cmda.Parameters.AddWithValue("?", flagValue)
                cmda.Parameters.AddWithValue("?", flagValue)
                cmda.Parameters.AddWithValue("?", flagValue)
                cmda.Parameters.AddWithValue("?", "%" & danw & "%")
                cmda.ExecuteNonQuery()
                Form1.ToolStripTextBox1.Text = "综合处理:" & Str(0) & "%"
                Form1.ToolStripProgressBar2.Value = Str(0)
            End If
        End If

        ' bw_sheng123 with Real and Cold, using SaltyTaste for zhongyao.
        If bw_sheng123 > 0 And RealPatternFlag > 0 And ColdPatternFlag > 0 Then
            If Form1.ComboBox_hzzyzz.Text <> "" Then
                Dim strSQLming10 As String
                Dim strSQLming11 As String
                ' Equality on bw_sheng, bx_shi and bx_han, plus the probility test.
                strSQLming10 = "Update fangji  set   probility = probility +12 where bw_sheng=? and bx_shi=? and   bx_han=? and probility>0    "

                cmda.CommandText = strSQLming10
                cmda.Parameters.Clear()
                cmda.Parameters.AddWithValue("?", flagValue)
                cmda.Parameters.AddWithValue("?", flagValue)
                cmda.Parameters.AddWithValue("?", flagValue)
                cmda.ExecuteNonQuery()

                ' Three placeholders: bw_sheng, bx_han, then the SaltyTaste LIKE.
                strSQLming11 = "Update zhongyao  set   probility = probility +12 where  bw_sheng=?  and bx_han=? and zy_zhengxing like ? and probility>0      "
                cmda.CommandText = strSQLming11
                cmda.Parameters.Clear()
                cmda.Parameters.AddWithValue("?", flagValue)
                cmda.Parameters.AddWithValue("?", flagValue)
                cmda.Parameters.AddWithValue("?", "%" & SaltyTaste & "%")
                cmda.ExecuteNonQuery()
                Form1.ToolStripTextBox1.Text = "综合处理:" & Str(0) & "%"
                Form1.ToolStripProgressBar2.Value = Str(0)
            Else
                Dim strSQLming10 As String
                Dim strSQLming11 As String
                ' Unfiltered fangji variant.
                strSQLming10 = "Update fangji  set   probility = probility +12 where bw_sheng=? and bx_shi=? and   bx_han=?   "
                cmda.CommandText = strSQLming10
                cmda.Parameters.Clear()
                cmda.Parameters.AddWithValue("?", flagValue)
                cmda.Parameters.AddWithValue("?", flagValue)
                cmda.Parameters.AddWithValue("?", flagValue)
                cmda.ExecuteNonQuery()

                ' Same three-placeholder order as the combo branch.
                strSQLming11 = "Update zhongyao  set   probility = probility +12 where  bw_sheng=?  and bx_han=? and zy_zhengxing like ?   "

                cmda.CommandText = strSQLming11
                cmda.Parameters.Clear()
                cmda.Parameters.AddWithValue("?", flagValue)
                cmda.Parameters.AddWithValue("?", flagValue)
                cmda.Parameters.AddWithValue("?", "%" & SaltyTaste & "%")
                cmda.ExecuteNonQuery()
                Form1.ToolStripTextBox1.Text = "综合处理:" & Str(0) & "%"
                Form1.ToolStripProgressBar2.Value = Str(0)
            End If
        End If

        ' bw_sheng123 with Real and Heat, also using SaltyTaste.
        If bw_sheng123 > 0 And RealPatternFlag > 0 And HeatPatternFlag > 0 Then
            If Form1.ComboBox_hzzyzz.Text <> "" Then
                Dim strSQLming10 As String
                Dim strSQLming11 As String
                ' Equality on bw_sheng, bx_shi and bx_re, plus the probility test.
                strSQLming10 = "Update fangji  set   probility = probility +12 where bw_sheng=? and bx_shi=? and   bx_re=? and probility>0    "

                cmda.CommandText = strSQLming10
                cmda.Parameters.Clear()
                cmda.Parameters.AddWithValue("?", flagValue)
                cmda.Parameters.AddWithValue("?", flagValue)
                cmda.Parameters.AddWithValue("?", flagValue)
                cmda.ExecuteNonQuery()

                ' bw_sheng, bx_re, then the SaltyTaste LIKE.
                strSQLming11 = "Update zhongyao  set   probility = probility +12 where  bw_sheng=?  and bx_re=? and zy_zhengxing like ? and probility>0      "

                cmda.CommandText = strSQLming11
                cmda.Parameters.Clear()
                cmda.Parameters.AddWithValue("?", flagValue)
                cmda.Parameters.AddWithValue("?", flagValue)
                cmda.Parameters.AddWithValue("?", "%" & SaltyTaste & "%")
                cmda.ExecuteNonQuery()
                Form1.ToolStripTextBox1.Text = "综合处理:" & Str(0) & "%"
                Form1.ToolStripProgressBar2.Value = Str(0)
            Else
                Dim strSQLming10 As String
                Dim strSQLming11 As String
                ' Unfiltered fangji variant.
                strSQLming10 = "Update fangji  set   probility = probility +12 where bw_sheng=? and bx_shi=? and   bx_re=?   "

                cmda.CommandText = strSQLming10
                cmda.Parameters.Clear()
                cmda.Parameters.AddWithValue("?", flagValue)
                cmda.Parameters.AddWithValue("?", flagValue)
                cmda.Parameters.AddWithValue("?", flagValue)
                cmda.ExecuteNonQuery()

                ' Unfiltered zhongyao counterpart, same order.
                strSQLming11 = "Update zhongyao  set   probility = probility +12 where  bw_sheng=?  and bx_re=? and zy_zhengxing like ?   "

                cmda.CommandText = strSQLming11
                cmda.Parameters.Clear()
                cmda.Parameters.AddWithValue("?", flagValue)
                cmda.Parameters.AddWithValue("?", flagValue)
                cmda.Parameters.AddWithValue("?", "%" & SaltyTaste & "%")
                cmda.ExecuteNonQuery()
                Form1.ToolStripTextBox1.Text = "综合处理:" & Str(0) & "%"
                Form1.ToolStripProgressBar2.Value = Str(0)
            End If
        End If

        ' The last block: bw_sheng123 with Deficiency and Heat, using ganw. After it the progress
        ' text and bar are left at the reset state if any block fired; if none fired, Form1's
        ' controls are left as they were.
        If bw_sheng123 > 0 And DeficiencyPatternFlag > 0 And HeatPatternFlag > 0 Then
            If Form1.ComboBox_hzzyzz.Text <> "" Then
                Dim strSQLming10 As String
                Dim strSQLming11 As String
                ' Equality on bw_sheng, bx_xui and bx_re, plus the probility test.
                strSQLming10 = "Update fangji  set   probility = probility +12 where bw_sheng=? and bx_xui=? and   bx_re=? and probility>0    "

                cmda.CommandText = strSQLming10
                cmda.Parameters.Clear()
                cmda.Parameters.AddWithValue("?", flagValue)
                cmda.Parameters.AddWithValue("?", flagValue)
                cmda.Parameters.AddWithValue("?", flagValue)
                cmda.ExecuteNonQuery()

                ' Four placeholders: bw_sheng, bx_re, bx_xui, then the ganw LIKE.
                strSQLming11 = "Update zhongyao  set   probility = probility +12 where  bw_sheng=? and bx_re=? and bx_xui=? and zy_zhengxing like ? and probility>0      "

                cmda.CommandText = strSQLming11
                cmda.Parameters.Clear()
                cmda.Parameters.AddWithValue("?", flagValue)
                cmda.Parameters.AddWithValue("?", flagValue)
                cmda.Parameters.AddWithValue("?", flagValue)
                cmda.Parameters.AddWithValue("?", "%" & ganw & "%")
                cmda.ExecuteNonQuery()
                Form1.ToolStripTextBox1.Text = "综合处理:" & Str(0) & "%"
                Form1.ToolStripProgressBar2.Value = Str(0)
            Else
                Dim strSQLming10 As String
                Dim strSQLming11 As String
                ' Unfiltered fangji variant.
                strSQLming10 = "Update fangji  set   probility = probility +12 where bw_sheng=? and bx_xui=? and   bx_re=?   "

                cmda.CommandText = strSQLming10
                cmda.Parameters.Clear()
                cmda.Parameters.AddWithValue("?", flagValue)
                cmda.Parameters.AddWithValue("?", flagValue)
                cmda.Parameters.AddWithValue("?", flagValue)
                cmda.ExecuteNonQuery()

                ' Same order as the combo branch, so the four calls below mirror those above.
                strSQLming11 = "Update zhongyao  set   probility = probility +12 where  bw_sheng=?  and bx_re=? and bx_xui=? and zy_zhengxing like ?  "

                cmda.CommandText = strSQLming11
                cmda.Parameters.Clear()
                cmda.Parameters.AddWithValue("?", flagValue)
                cmda.Parameters.AddWithValue("?", flagValue)
                cmda.Parameters.AddWithValue("?", flagValue)
                cmda.Parameters.AddWithValue("?", "%" & ganw & "%")
                cmda.ExecuteNonQuery()
                Form1.ToolStripTextBox1.Text = "综合处理:" & Str(0) & "%"
                Form1.ToolStripProgressBar2.Value = Str(0)
            End If
        End If
        Finally
        ' These lines run whether the updates above complete or an ExecuteNonQuery throws.
        dconn.Close()
        ' dconn is not used after this point, and each call builds a fresh connection from
        ' strCon_sjk, so disposing it here ends its lifetime within this call.
        dconn.Dispose()
        cmdd.Dispose()
        End Try
    End Sub

End Class
