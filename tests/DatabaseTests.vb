''' <summary>
''' The program's Jet SQL through its OleDb stand-in (stubs/OleDb.vb, over SQLite) and the DAO
''' compaction (stubs/DAO.vb).
''' </summary>
Public Class DatabaseTests
    Inherits ClosesWindows

    <Fact>
    Public Sub MainSymptomScoring_RaisesItsDiseases_WhichTheListsShow()
        StartLoggedIn()
        ' One symptom name goes under three ids, each matching a disease row inserted next: the
        ' TCM disease 头痛 and the Western diseases 偏头痛 and 紧张性头痛.
        For Each id In {3000001, 3000002, 3000003}
            Sql("insert into zz (id, zzmc) values (?, ?)", id, Enc("头痛(外感)"))
        Next
        Sql("insert into zyjb (id, py, zy_zzmc) values (3000001, 'TT', ?)", Enc("头痛"))
        Sql("insert into xyjb (id, py, xy_zzmc) values (3000002, 'PTT', ?)", Enc("偏头痛"))
        Sql("insert into xyjb (id, py, xy_zzmc) values (3000003, 'JZXTT', ?)", Enc("紧张性头痛"))
        Forms.MDIParent1.ToolStripMenuItem1.PerformClick()
        ' Inserted after Form1 opens, with probility 80 but no zz row; neither list is expected to
        ' show it.
        Sql("insert into xyjb (id, py, xy_zzmc, probility) values (3000004, 'GM', ?, 80)", Enc("感冒"))
        Forms.Form1.ComboBox_hzzyzz.Text = "头痛"
        Dim scoring As New HerbProbabilityUpdater
        scoring.ResetProbabilities()
        scoring.UpdateSymptomProbabilities()
        scoring.ShowWesternDiseases()
        scoring.ShowTcmDiseases()
        Assert.Equal({"紧张性头痛_60% ", "偏头痛_60% "}, Forms.Form1.ListBox3.Items.Cast(Of String))
        Assert.Equal({"头痛_60% "}, Forms.Form1.ListBox4.Items.Cast(Of String))
    End Sub

    <Fact>
    Public Sub Concatenation_JoinsText_WithNullAsEmpty_AndWholeNumbersWithoutDecimals()
        FreshDatabases()
        Sql("insert into FJZC (id, zhucheng, yfa, yl, dw) values (1, '川芎', NULL, ?, NULL)", 10.0)
        ' Translate turns the & chain into
        ' ifnull(trim(zhucheng),'')||ifnull(trim(yfa),'')||ifnull(trim(yl),'')||ifnull('克',''), so
        ' the NULL yfa adds nothing, and yl, bound as 10.0, must read back as 10.
        Assert.Equal("川芎10克", Sql("select (trim(zhucheng)&trim(yfa)&trim(yl)&'克') AS zyo from FJZC where id=1"))
        ' Here the chain runs in WHERE over two NULL columns and gives 川芎10; the two parameters
        ' bind to the ? marks in order, so the row with id 1 is deleted.
        Sql("delete from FJZC where zhucheng&yfa&yl&dw = ? and id=?", "川芎10", 1)
        Assert.Equal(0L, Sql("select count(*) from FJZC"))
    End Sub

    <Fact>
    Public Sub Comparisons_TakeANumberRunIntoAKeyword_AndIgnoreTheCaseOfText()
        FreshDatabases()
        Sql("insert into zz (id, py, zzmc) values (1, 'TT', 'AbC=')")
        ' SQLite cannot parse 57and; the number-before-letter branch of JetSql adds a space and
        ' sends 57 and.
        Assert.Equal(15L, Sql("select count(*) from hexbianz where probility<57and fl='病因'"))
        Assert.Equal(1L, Sql("select count(*) from zz where zzmc=? and py like ?", "abc=", "%t%"))
    End Sub

    <Fact>
    Public Sub VisitTime_StoredAsTheProgramFormatsIt_MatchesDateParameters_AndReadsBackAsADate()
        FreshDatabases()
        ' Text such as 2024/01/05 10:30 matches JetTime and is stored as 2024-01-05 10:30:00, the
        ' same text a Date parameter becomes in ToSqlite.
        Dim stamp As String = Format(Now, "yyyy/MM/dd HH:mm")
        Dim con As New OleDbConnection(strCon)
        con.Open()
        Dim cmd As New OleDbCommand("insert into zhuanzhebl (id, 患者姓名) values (?, 'x')", con)
        cmd.Parameters.AddWithValue("?", stamp)
        cmd.ExecuteNonQuery()
        cmd = New OleDbCommand("select id from zhuanzhebl where id=? and id between ? AND ?", con)
        ' Each parameter binds by position whatever its name; both the equality and the
        ' day-earlier lower bound hold for the stored text.
        cmd.Parameters.Add("@id", OleDbType.Date).Value = CDate(stamp)
        cmd.Parameters.AddWithValue("?", CDate(stamp).AddDays(-1))
        cmd.Parameters.AddWithValue("?", CDate(stamp))
        Dim r As OleDbDataReader = cmd.ExecuteReader()
        Assert.True(r.Read())
        Assert.Equal(CDate(stamp), r("id"))
        con.Close()
    End Sub

    <Fact>
    Public Sub Reader_StartsAtTheFirstRowAfterHasRows_AllowsUpdatesToItsTable_AndGivesDBNullForAnEmptyMax()
        FreshDatabases()
        Assert.Equal("", Sql("select max(probility) from zyjb").ToString())
        Dim con As New OleDbConnection(strCon_sjk)
        con.Open()
        Dim r As OleDbDataReader = New OleDbCommand("select id from hexbianz order by id", con).ExecuteReader()
        Assert.True(r.HasRows)
        ' HasRows does not move the reader: Row is still -1, and this Read moves it to the first
        ' row.
        r.Read()
        Assert.Equal(1L, r("id"))
        ' The whole result was copied into the reader, so updating hexbianz inside the loop does
        ' not disturb it; Do…Loop While handles the current row before reading the next, so each
        ' row gains one.
        Do
            Dim update As New OleDbCommand("update hexbianz set probility=probility+1 where id=" & r("id"), con)
            update.ExecuteNonQuery()
        Loop While r.Read()
        con.Close()
        Assert.Equal(44L, Sql("select sum(probility) from hexbianz"))
    End Sub

    <Fact>
    Public Sub Compaction_LeavesAReadableKnowledgeBase()
        FreshDatabases()
        Sql("insert into zjxw (xwmc) values ('x')")
        Dim h As New HerbProbabilityUpdater
        h.CompactDatabase2()
        Assert.Equal("x", Sql("select xwmc from zjxw"))
        ' The compacted knowledge base must keep the inserted row, and no zyxtbp1.dll may be left
        ' behind.
        Assert.False(IO.File.Exists("zyxtbp1.dll"))
    End Sub

End Class
