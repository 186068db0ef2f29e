' Drives a symptom-entry form. Keypad buttons build a search string in TextBox2, and its change
' event queries table zz for matching symptom names, filtered by the sex shown on GLEHR, then
' lists them in ComboBox_hzzyzz. Names are stored encrypted, so values read are passed through
' wrapper.DecryptData and values used as filters through wrapper.EncryptData. Load disables
' Button2 and Button1 enables it after running its HerbProbabilityUpdater sequence, so Button2 can
' only act after Button1 has succeeded. Button2 raises zyjb probabilities for the selected western
' disease, writes the summary into GLEHR and shared variables, and disposes the form.
Imports System
Imports System.Data.OleDb
Imports System.Threading

Public Class zhusu
    Dim t As Thread
    ''' <summary>
    ''' t is the thread that ComboBox_hzzyzz_Click aborts; xcjd stays 0 until BackgroundProcess has
    ''' read every row and sets it to 100.
    ''' </summary>
    Dim xcjd As Integer = 0
    ''' <summary>
    ''' Repeats the first query of zhusu_Load without the fangji merge, filling ListBox2 directly
    ''' and flagging completion through xcjd.
    ''' </summary>
    Private Sub BackgroundProcess()


        ListBox2.Items.Clear()
        Dim con As New OleDbConnection(strCon_sjk)
        Dim cmd As New OleDbCommand
        con.Open()
        ' Selecting only zzmc with group by yields each stored name once; the descending order is
        ' that of the stored values, not of the decrypted text shown.
        cmd.CommandText = "select zzmc  from zz   group by zzmc order by zzmc desc"
        cmd.Connection = con
        Dim mydatareader1 As OleDbDataReader
        mydatareader1 = cmd.ExecuteReader
        While (mydatareader1.Read)


            ListBox2.Items.Add(wrapper.DecryptData(CStr(mydatareader1.Item("zzmc"))))


        End While
        ' Set only after the read loop ends, so ComboBox_hzzyzz_Click treats 100 as meaning the
        ' list is fully loaded.
        xcjd = 100
        con.Close()
        con.Dispose()

    End Sub
    ''' <summary>
    ''' Every keypad handler like this one appends its button's caption to TextBox2, and each append
    ''' fires TextBox2_TextChanged, so the symptom list is re-queried after every key.
    ''' </summary>
    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click

        TextBox2.Text = TextBox2.Text + Button6.Text
    End Sub

    Private Sub Button7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button7.Click
        TextBox2.Text = TextBox2.Text + Button7.Text
    End Sub

    Private Sub Button9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button9.Click
        TextBox2.Text = TextBox2.Text + Button9.Text
    End Sub

    Private Sub Button10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button10.Click
        TextBox2.Text = TextBox2.Text + Button10.Text
    End Sub

    Private Sub Button28_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button28.Click
        TextBox2.Text = TextBox2.Text + Button28.Text
    End Sub

    Private Sub Button13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button13.Click
        TextBox2.Text = TextBox2.Text + Button13.Text
    End Sub

    Private Sub Button14_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button14.Click
        TextBox2.Text = TextBox2.Text + Button14.Text
    End Sub

    Private Sub Button15_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button15.Click
        TextBox2.Text = TextBox2.Text + Button15.Text
    End Sub

    Private Sub Button16_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button16.Click
        TextBox2.Text = TextBox2.Text + Button16.Text
    End Sub

    Private Sub Button17_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button17.Click
        TextBox2.Text = TextBox2.Text + Button17.Text
    End Sub

    Private Sub Button18_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button18.Click
        TextBox2.Text = TextBox2.Text + Button18.Text
    End Sub

    Private Sub Button19_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button19.Click
        TextBox2.Text = TextBox2.Text + Button19.Text
    End Sub

    Private Sub Button20_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button20.Click
        TextBox2.Text = TextBox2.Text + Button20.Text
    End Sub

    Private Sub Button21_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button21.Click
        TextBox2.Text = TextBox2.Text + Button21.Text
    End Sub

    Private Sub Button22_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button22.Click
        TextBox2.Text = TextBox2.Text + Button22.Text
    End Sub

    Private Sub Button23_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button23.Click
        TextBox2.Text = TextBox2.Text + Button23.Text
    End Sub

    Private Sub Button24_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button24.Click
        TextBox2.Text = TextBox2.Text + Button24.Text
    End Sub

    Private Sub Button25_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button25.Click
        TextBox2.Text = TextBox2.Text + Button25.Text
    End Sub

    Private Sub Button26_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button26.Click
        TextBox2.Text = TextBox2.Text + Button26.Text
    End Sub

    Private Sub Button27_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button27.Click
        TextBox2.Text = TextBox2.Text + Button27.Text
    End Sub

    Private Sub Button29_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button29.Click
        TextBox2.Text = TextBox2.Text + Button29.Text
    End Sub

    Private Sub Button30_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button30.Click
        TextBox2.Text = TextBox2.Text + Button30.Text
    End Sub

    Private Sub Button31_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button31.Click
        TextBox2.Text = TextBox2.Text + Button31.Text
    End Sub

    Private Sub Button32_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button32.Click
        TextBox2.Text = TextBox2.Text + Button32.Text
    End Sub

    Private Sub Button33_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button33.Click
        TextBox2.Text = TextBox2.Text + Button33.Text
    End Sub

    Private Sub Button34_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button34.Click
        TextBox2.Text = TextBox2.Text + Button34.Text
    End Sub

    ''' <summary>
    ''' Fills ListBox2 in two passes: all names from zz first, then names from fangji not already
    ''' present, so a name found in both tables appears once, in its zz position.
    ''' </summary>
    Private Sub zhusu_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        ListBox2.Items.Clear()
        Dim con As New OleDbConnection(strCon_sjk)
        Dim cmd As New OleDbCommand
        con.Open()
        cmd.CommandText = "select zzmc  from zz   group by zzmc order by zzmc desc"
        cmd.Connection = con
        Dim mydatareader1 As OleDbDataReader
        mydatareader1 = cmd.ExecuteReader
        While (mydatareader1.Read)


            ListBox2.Items.Add(wrapper.DecryptData(CStr(mydatareader1.Item("zzmc"))))


        End While
        con.Close()
        con.Dispose()

        Dim con1 As New OleDbConnection(strCon_sjk)
        Dim cmd1 As New OleDbCommand
        con1.Open()
        cmd1.CommandText = "select zzmc from fangji group by zzmc order by zzmc desc"
        cmd1.Connection = con1
        Dim mydatareader As OleDbDataReader
        mydatareader = cmd1.ExecuteReader
        While (mydatareader.Read)

            ' Contains compares the decrypted strings with Equals, so only an exact,
            ' case-sensitive match counts as a duplicate.
            If Not (ListBox2.Items.Contains(wrapper.DecryptData(CStr(mydatareader.Item("zzmc"))))) Then
                ListBox2.Items.Add(wrapper.DecryptData(CStr(mydatareader.Item("zzmc"))))
            End If
        End While
        con1.Close()
        con1.Dispose()
        ' Button2 stays disabled until Button1 completes a run.
        Button2.Enabled = False
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim cls As New HerbProbabilityUpdater
        Me.Cursor = Cursors.AppStarting
        ' And evaluates both tests; if either the symptom or the duration is empty, the message
        ' box is shown and nothing is updated.
        If ComboBox_hzzyzz.Text <> "" And TextBox_zyzzsj.Text <> "" Then
            Label2.Text = "伴随症状..."
            cls.ResetProbabilities()

            ' The updater steps run in this fixed order on a fresh HerbProbabilityUpdater
            ' instance.
            cls.UpdateSymptomProbabilities()
            ' The chosen text decides the branch: for example "X(Y)" contains "(" and goes to
            ' UpdateFormulaProbabilities2, while plain "X" goes to
            ' BoostHerbProbabilitiesBySyndrome.
            If InStr(ComboBox_hzzyzz.Text, "(") > 0 Then
                cls.UpdateFormulaProbabilities2()
            Else
                cls.BoostHerbProbabilitiesBySyndrome()
            End If
            cls.jrbszz()
            cls.jrbszz1()
            Label3.Text = ""
            ' Unlocks the second stage only after all steps above have returned.
            Button2.Enabled = True
        Else : MsgBox("病程时间为空！")
        End If
        Me.Cursor = Cursors.Default
       
    End Sub


    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Cursor = Cursors.AppStarting


        ' The western-disease step is optional and runs independently of the symptom block below.
        If ComboBox_xyjbmc.Text <> "" Then
            Dim con As New OleDbConnection(strCon_sjk)

            con.Open()
            Dim cmd5 As New OleDbCommand
            cmd5.Connection = con
            Dim cmd As New OleDbCommand
            cmd.CommandText = "select xyjb from  xyjb  where xy_zzmc=? "
            cmd.Parameters.AddWithValue("?", wrapper.EncryptData(ComboBox_xyjbmc.Text))
            cmd.Connection = con
            Dim mydatareader As OleDbDataReader

            mydatareader = cmd.ExecuteReader
            ' The String is initialised from the number 0, so it holds "0" until the first row
            ' overwrites it.
            Dim skdm As String = 0
            If mydatareader.HasRows Then
                While (mydatareader.Read)
                    skdm = mydatareader.Item("xyjb")

                    Dim myString As String
                    ' Each xyjb row adds 10 to every zyjb row whose zy_zzmc contains that row's
                    ' encrypted value; two xyjb rows with the same value add 20 to the same zyjb
                    ' rows.
                    myString = "Update zyjb  set  probility=probility+10 where   zy_zzmc LIKE ? "
                    cmd5.CommandText = myString
                    ' cmd5 is reused for every row, so its single positional parameter is cleared
                    ' before the new pattern is added.
                    cmd5.Parameters.Clear()
                    cmd5.Parameters.AddWithValue("?", "%" & wrapper.EncryptData(skdm) & "%")
                    cmd5.ExecuteNonQuery()
                End While
                mydatareader.Close()
            End If
            cmd.Dispose()

            cmd5.Dispose()
            con.Close()
            con.Dispose()
            WesternDiseaseName = ComboBox_xyjbmc.Text
        End If
        ' Needs the same two fields as Button1; if either is empty, the form stays open and only
        ' the working-set trim below runs.
        If ComboBox_hzzyzz.Text <> "" And TextBox_zyzzsj.Text <> "" Then

            ClinicalSyndromeNote = Trim(ComboBox_hzzyzz.Text)
            GLEHR.TextBox_xbs.Text = ""
            GLEHR.TextBox1.Text = ""
            Dim cls As New HerbProbabilityUpdater
            If TextBox_ZZBSZZ.Text = "" Then
                ' Builds the summary by plain concatenation: symptom "A", duration "3" and unit
                ' "days" give "A3days"; with accompanying symptoms "B" the else branch gives
                ' "A3days伴B".
                GLEHR.TextBox1.Text = (ClinicalSyndromeNote + TextBox_zyzzsj.Text + ComboBox15.Text)

            Else

                ' Called only when accompanying symptoms were entered, before the summary is
                ' written.
                cls.jianzhen_zyfj()
                GLEHR.TextBox1.Text = (ClinicalSyndromeNote + TextBox_zyzzsj.Text + ComboBox15.Text + "伴" + TextBox_ZZBSZZ.Text)

            End If

            DiseaseDuration = TextBox_zyzzsj.Text
            DiseaseDurationNote = ComboBox15.Text

            ' Disposes this form once its values have been copied into GLEHR and the shared
            ' variables.
            Dispose()
        End If
        Cursor = Cursors.Default
        ' The working set of the current process is trimmed twice in a row, each time through a
        ' fresh Process object.
        Dim pc_1 As Process = Process.GetCurrentProcess
        TrimWorkingSet(pc_1)
        Dim prc As Process = Process.GetCurrentProcess
        TrimWorkingSet(prc)
    End Sub

    ''' <summary>
    ''' Runs on every change to TextBox2, including each keypad append and clearing the box.
    ''' </summary>
    Private Sub TextBox2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox2.TextChanged
        Dim con As OleDbConnection = Nothing

        Try

            Dim tbhz1 As String


            tbhz1 = GLEHR.ComboBox_xb.Text
            ' The old suggestions and the western-disease text are cleared even when the search
            ' box is emptied.
            ComboBox_hzzyzz.Items.Clear()
            ComboBox_xyjbmc.Text = ""
            If Not TextBox2.Text = "" Then

                con = New OleDbConnection(strCon_sjk)

                Dim cmd As New OleDbCommand
                Dim mydatareader2 As OleDbDataReader

                con.Open()

                ' OleDb binds ? parameters by position, so within each branch the pattern must be
                ' added before the excluded zzfk code.
                If tbhz1 = "男" Then
                    ' The id filter is half-open: 2220002 is included and 6660005 is excluded.
                    cmd.CommandText = " select zzmc from zz where py like ?  and  2220002 <=id and id<6660005 and zzfk<>? group by zzmc order by zzmc asc"
                    cmd.Parameters.AddWithValue("?", "%" & Trim(TextBox2.Text) & "%")
                    cmd.Parameters.AddWithValue("?", GynecologyCode)

                End If
                ' For "女" the same query excludes InternalMedicineCode instead of GynecologyCode.
                If tbhz1 = "女" Then
                    cmd.CommandText = " select zzmc from zz where py like ?  and  2220002 <=id and id<6660005 and zzfk<>? group by zzmc order by zzmc asc"
                    cmd.Parameters.AddWithValue("?", "%" & Trim(TextBox2.Text) & "%")
                    cmd.Parameters.AddWithValue("?", InternalMedicineCode)

                End If
                ' With no sex selected only the pattern applies; any other non-empty value leaves
                ' CommandText empty, so ExecuteReader throws and the Catch leaves the list empty.
                If tbhz1 = "" Then
                    cmd.CommandText = " select zzmc from zz where py like ?  and  2220002 <=id and id<6660005 " & " group by zzmc order by zzmc asc"
                    cmd.Parameters.AddWithValue("?", "%" & Trim(TextBox2.Text) & "%")

                End If
                cmd.Connection = con
                mydatareader2 = cmd.ExecuteReader

                While (mydatareader2.Read)
                    Dim readcont1 As String = wrapper.DecryptData(CStr(mydatareader2.Item("zzmc")))
                    ComboBox_hzzyzz.Items.Add(readcont1)


                End While
                ' Opens the dropdown only when at least one name matched.
                If ComboBox_hzzyzz.Items.Count > 0 Then
                    ComboBox_hzzyzz.DroppedDown = True
                End If

                con.Dispose()
                con.Close()
                mydatareader2.Close()
                cmd.Dispose()


            End If
        Catch ex As Exception
            If con IsNot Nothing Then con.Dispose()
        End Try
    End Sub
    ''' <summary>
    ''' After xjjbyzz runs, the symptom dropdown reopens if it has entries.
    ''' </summary>
    Private Sub ComboBox_xyjbmc_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox_xyjbmc.SelectedIndexChanged
        Dim cls As New HerbProbabilityUpdater
        cls.xjjbyzz()
        If ComboBox_hzzyzz.Items.Count > 0 Then
            ComboBox_hzzyzz.DroppedDown = True
        End If
    End Sub
    Private Sub CheckedListBox_xgjbzz_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckedListBox_xgjbzz.SelectedIndexChanged
        Dim cls As New HerbProbabilityUpdater


        cls.hqbszzz()
    End Sub


    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Dim cls As New HerbProbabilityUpdater


        cls.fkjb()
    End Sub


    ''' <summary>
    ''' Runs fkjb3, then opens the western-disease dropdown.
    ''' </summary>
    Private Sub ListBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListBox1.SelectedIndexChanged
        Dim cls As New HerbProbabilityUpdater


        cls.fkjb3()
        ComboBox_xyjbmc.DroppedDown = True

    End Sub


    ''' <summary>
    ''' Aborts t only once xcjd has reached 100; before BackgroundProcess finishes, a click does
    ''' nothing.
    ''' </summary>
    Private Sub ComboBox_hzzyzz_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBox_hzzyzz.Click
        If xcjd = 100 Then
            t.Abort()
        End If
    End Sub
End Class
