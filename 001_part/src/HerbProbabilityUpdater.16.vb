Imports System.IO
Imports System.Data.OleDb
Imports System.Math
Imports System.Text

Partial Public Class HerbProbabilityUpdater

    ''' <summary>
    ''' Paints the colour scheme onto parent and every container under it. Each call sets parent's
    ''' own background, recurses into each child that has children, and only then recolours that
    ''' child's direct children by type. The later typed pass therefore decides their final colour.
    ''' The four Form1 blocks at the end run on every recursive call and repaint those panels white
    ''' after the blue pass.
    ''' </summary>
    Sub IterateThroughControls_wl(ByVal parent As Control)
        parent.BackColor = ColorTranslator.FromHtml("#a3d7eb")
        For Each c As Control In parent.Controls

            ' Only direct children are checked, so a MenuStrip gets the dark bar colours only when
            ' the container it sits in is itself passed as parent.
            If TypeOf c Is MenuStrip Then
                c.ForeColor = ColorTranslator.FromHtml("#ffffff")
                c.BackColor = ColorTranslator.FromHtml("#02537d")
            End If


            If c.HasChildren Then

                Call IterateThroughControls_wl(c)
                ' ctrl is declared As Object, so BackColor and foreColor are resolved late, at run
                ' time, for whatever control type is found.
                For Each ctrl As Object In c.Controls
                    ' Every child first gets the base background, and the type checks below
                    ' override it. Buttons end lighter and ComboBoxes white, while all other types
                    ' keep the base colour.
                    ctrl.BackColor = ColorTranslator.FromHtml("#a3d7eb")
                    If TypeOf ctrl Is Button Then
                        ctrl.BackColor = ColorTranslator.FromHtml("#cfdff4")
                    End If
                    If TypeOf ctrl Is Panel Then
                        ctrl.BackColor = ColorTranslator.FromHtml("#a3d7eb")
                    End If

                    If TypeOf ctrl Is TextBox Then
                        ctrl.BackColor = ColorTranslator.FromHtml("#a3d7eb")
                    End If


                    If TypeOf ctrl Is ComboBox Then
                        ctrl.BackColor = ColorTranslator.FromHtml("#ffffff")
                    End If


                    If TypeOf ctrl Is Label Then
                        ctrl.BackColor = ColorTranslator.FromHtml("#a3d7eb")
                    End If


                    If TypeOf ctrl Is FlowLayoutPanel Then
                        ctrl.BackColor = ColorTranslator.FromHtml("#a3d7eb")
                    End If

                    If TypeOf ctrl Is ProgressBar Then
                        ctrl.foreColor = ColorTranslator.FromHtml("#02537d")
                    End If


                Next
            End If


        Next
        ' The panel's own colour is set inside the loop, so a Panel_zymzbl with no controls keeps
        ' whatever background the recursive pass gave it.
        For Each c As Control In Form1.Panel_zymzbl.Controls
            Form1.Panel_zymzbl.BackColor = ColorTranslator.FromHtml("#ffffff")
            Form1.FlowLayoutPanel7.BackColor = ColorTranslator.FromHtml("#ffffff")

            If TypeOf c Is Label Then
                c.BackColor = ColorTranslator.FromHtml("#ffffff")
            End If

            If TypeOf c Is ComboBox Then
                c.BackColor = ColorTranslator.FromHtml("#ffffff")
            End If


            If TypeOf c Is TextBox Then
                c.BackColor = ColorTranslator.FromHtml("#ffffff")
            End If


            If TypeOf c Is TextBox Then
                c.BackColor = ColorTranslator.FromHtml("#ffffff")
            End If

        Next

        For Each c As Control In Form1.FlowLayoutPanel7.Controls
            If TypeOf c Is Label Then
                c.BackColor = ColorTranslator.FromHtml("#ffffff")
            End If

            If TypeOf c Is TextBox Then
                c.BackColor = ColorTranslator.FromHtml("#ffffff")
            End If

        Next

        ' Mirrors the Panel_zymzbl block for Panel_zymzcf and FlowLayoutPanel8, with the same rule
        ' that the panel colour changes only when it holds controls.
        For Each c As Control In Form1.Panel_zymzcf.Controls
            Form1.Panel_zymzcf.BackColor = ColorTranslator.FromHtml("#ffffff")
            Form1.FlowLayoutPanel8.BackColor = ColorTranslator.FromHtml("#ffffff")

            If TypeOf c Is Label Then
                c.BackColor = ColorTranslator.FromHtml("#ffffff")
            End If

            If TypeOf c Is ComboBox Then
                c.BackColor = ColorTranslator.FromHtml("#ffffff")
            End If


            If TypeOf c Is TextBox Then
                c.BackColor = ColorTranslator.FromHtml("#ffffff")
            End If


            If TypeOf c Is TextBox Then
                c.BackColor = ColorTranslator.FromHtml("#ffffff")
            End If

        Next

        For Each c As Control In Form1.FlowLayoutPanel8.Controls
            If TypeOf c Is Label Then
                c.BackColor = ColorTranslator.FromHtml("#ffffff")
            End If


            If TypeOf c Is TextBox Then
                c.BackColor = ColorTranslator.FromHtml("#ffffff")
            End If

        Next

    End Sub


    ''' <summary>
    ''' Returns the MD5 of strSource as lowercase hex. Code 16 gives the middle 16 characters, and
    ''' any other value gives all 32.
    ''' </summary>
    Function MD5(ByVal strSource As String, ByVal Code As Short) As String
        Dim i As Integer

        Dim byteSource() As Byte

        ' ASCIIEncoding turns every character outside ASCII into '?', so strings that differ only
        ' in such characters hash the same.
        byteSource = New System.Text.ASCIIEncoding().GetBytes(strSource)

        With System.Security.Cryptography.HashAlgorithm.Create("MD5")
            Dim Hash() As Byte = .ComputeHash(byteSource)
            MD5 = ""
            Select Case Code
                Case 16
                    ' Bytes 4 to 11 are eight bytes, which makes 16 hex characters, i.e.
                    ' characters 9 to 24 of the full 32-character digest.
                    For i = 4 To 11
                        ' Hex drops the leading zero, so a byte of 10 gives "A". PadLeft and
                        ' ToLower make that "0a", which keeps every byte exactly two characters
                        ' wide.
                        MD5 = MD5 & Hex(Hash(i)).PadLeft(2, "0").ToLower
                    Next
                Case 32
                    For i = 0 To 15
                        MD5 = MD5 & Hex(Hash(i)).PadLeft(2, "0").ToLower
                    Next
                ' Any code other than 16, including 32 and 0, yields the full 32-character digest.
                Case Else
                    For i = 0 To 15
                        MD5 = MD5 & Hex(Hash(i)).PadLeft(2, "0").ToLower
                    Next
            End Select
        End With
    End Function
    ''' <summary>
    ''' Downloads the installer into the Temp folder under the startup path, overwriting any earlier
    ''' copy, with a 30000 ms timeout. It then launches the installer.
    ''' </summary>
    Public Sub DownloadAndRunUpdate()

        ' No progress window: Mono's throws before the download starts.
        My.Computer.Network.DownloadFile("http://www.tcm-assist.example/update/中医疾病辨治(辅助)系统update.exe", "" & Application.StartupPath & "\Temp\中医疾病辨治(辅助)系统update.exe", "", "", False, 30000, True)
        ' The existence check is what decides between running the installer and showing the
        ' manual-download message. A file left over from an earlier run would also pass it.
        If File.Exists("" & Application.StartupPath & "\Temp\中医疾病辨治(辅助)系统update.exe") Then
            ' Shell does not wait for the installer, so this method returns as soon as the process
            ' starts.
            Shell("" & Application.StartupPath & "\Temp\中医疾病辨治(辅助)系统update.exe", AppWinStyle.MinimizedFocus)
        Else
            MsgBox("更新失败.到主页http://www.tcm-assist.example 下载最新版本")
        End If
    End Sub

    ''' <summary>
    ''' Raises by 6 the probility of every zhongyao row whose zhifa contains the text in tongluo.
    ''' </summary>
    Public Sub tonglonyy()
        Dim cn As New OleDbConnection(strCon_sjk)
        Dim cmd1 As OleDbCommand = New OleDb.OleDbCommand
        Dim cmd As OleDbCommand = New OleDb.OleDbCommand

        cmd.Connection = cn

        Dim sql1 As String
        cn.Open()
        ' Rows at 0 are left alone. After ResetFormulaProbabilities zeroes the table, this has no
        ' effect until something else raises a row above 0.
        sql1 = "Update zhongyao set  probility=probility+6 where zhifa like ? and probility>0 "
        cmd.CommandText = sql1
        ' OleDb placeholders are positional, so this single "?" value fills the one marker in
        ' sql1.
        cmd.Parameters.AddWithValue("?", "%" & tongluo & "%")
        cmd.ExecuteNonQuery()
        cmd.Dispose()
        cn.Close()
        cn.Dispose()
        cmd1.Dispose()
    End Sub

    ''' <summary>
    ''' Refills ComboBox_zzjs with the zxsjid values of zz rows whose zzmc contains the encrypted
    ''' text of a ListBox2 entry. Only entries that contain the ComboBox_hzzyzz text take part.
    ''' </summary>
    Public Sub PopulateSyndromeCombo()
        Form1.ComboBox_zzjs.Items.Clear()

        Dim zy_zhengxing As String = ""

        Dim i As Integer = 0

        Dim cn As New OleDbConnection(strCon_sjk)
        cn.Open()
        Dim cmd As New OleDbCommand
        cmd.Connection = cn
        Dim cmd1 As New OleDbCommand
        Dim dr1 As OleDbDataReader


        For i = 0 To Form1.ListBox2.Items.Count - 1
            ' InStr returns 1 when the search text is empty, so an empty ComboBox_hzzyzz makes
            ' every ListBox2 entry match.
            If InStr(Form1.ListBox2.Items.Item(i), Form1.ComboBox_hzzyzz.Text) > 0 Then
                zy_zhengxing = Form1.ListBox2.Items.Item(i)

                cmd1.CommandText = "select zxsjid from zz where zzmc like ?  group by zxsjid order by zxsjid desc "
                ' cmd1 is reused for each matching entry, so its old parameter is cleared to keep
                ' exactly one value for the single "?".
                cmd1.Parameters.Clear()
                ' The match is done on the encrypted form, so it finds rows only where the
                ' encrypted entry occurs inside the stored zzmc.
                cmd1.Parameters.AddWithValue("?", "%" & wrapper.EncryptData(zy_zhengxing) & "%")

                cmd1.Connection = cn
                dr1 = cmd1.ExecuteReader()
                If dr1.HasRows = True Then
                    While dr1.Read = True
                        ' Ids are grouped within one query but not across entries. Two matching
                        ' entries that share an id add it to the combo twice.
                        Form1.ComboBox_zzjs.Items.Add(dr1.Item("zxsjid"))
                    End While

                End If
                dr1.Close()
            End If
        Next

        cmd1.Dispose()
        cn.Close()
        cmd.Dispose()
        cn.Dispose()
    End Sub


    ''' <summary>
    ''' If Form1 is open it is closed first. Accessing Form1 again then goes through the VB
    ''' default-instance property, and the form is re-parented to MDIParent1 before being shown.
    ''' </summary>
    Public Sub ShowFormInMdiParent()
        If Application.OpenForms("Form1") IsNot Nothing Then
            Form1.Close()
            Form1.MdiParent = MDIParent1
            Form1.Show()
        Else
            Form1.MdiParent = MDIParent1
            Form1.Show()
        End If


    End Sub

    ''' <summary>
    ''' Reads the zz_bj notes of the syndrome selected on Form1 and joins their decrypted texts into
    ''' rcd.
    ''' </summary>
    Public Sub LoadSyndromeNotes()
        Dim zzmc As String = ""
        Dim hzzyzz As String = ""
        Dim zz_bj As String
        If Form1.ComboBox_zztd.Text <> "" Then
            ' With a subtype selected, the key becomes "name(subtype)". For example, "A" and "B"
            ' give "A(B)", which must match a stored zzmc exactly.
            zzmc = Form1.ComboBox_hzzyzz.Text & "(" & Form1.ComboBox_zztd.Text & ")"
        Else
            zzmc = Form1.ComboBox_hzzyzz.Text
        End If

        hzzyzz = wrapper.EncryptData(zzmc)
        ' A decrypted note equal to this value is treated as empty and is skipped when building
        ' rcd.
        zz_bj = "cccccccc"
        Dim rcd As String = ""

        Dim cnjbsm As New OleDbConnection(strCon_sjk)
        Dim cmdjbsm As New OleDbCommand
        Dim dr As OleDbDataReader
        cnjbsm.Open()
        ' An exact equality match on the encrypted name, unlike the LIKE search in
        ' PopulateSyndromeCombo.
        cmdjbsm.CommandText = " select zz_bj from zz  where  zzmc=?"
        cmdjbsm.Parameters.AddWithValue("?", Trim(hzzyzz))

        cmdjbsm.Connection = cnjbsm
        dr = cmdjbsm.ExecuteReader()

        While dr.Read = True
            If wrapper.DecryptData(dr.Item("zz_bj")) = zz_bj Then

            Else
                ' Notes from several matching rows are appended with no separator between them.
                rcd = rcd & wrapper.DecryptData(dr.Item("zz_bj"))
            End If
        End While

        dr.Close()
        cnjbsm.Close()
        cnjbsm.Dispose()
        cmdjbsm.Dispose()




    End Sub

    ''' <summary>
    ''' Fills ListBox6 with the decrypted zy_zhengxing of every zxybzxyhzxt row that shares the
    ''' highest probility, but only when that maximum is above 0.
    ''' </summary>
    Public Sub LoadTopRankedSymptoms()


        Dim cn As New OleDbConnection(strCon_sjk)
        Dim str As String
        str = "select max(probility)  from zxybzxyhzxt "
        Dim dataReader As OleDbDataReader
        Dim command As OleDbCommand
        cn.Open()
        command = New OleDbCommand(str, cn)
        dataReader = command.ExecuteReader
        ' MAX returns NULL on an empty table or an all-NULL column, so the Integer assignment
        ' below needs at least one non-null probility.
        dataReader.Read()
        Dim zxybzxyhzxt_xzzx As Integer

        zxybzxyhzxt_xzzx = dataReader(0)
        dataReader.Close()
        cn.Close()
        cn.Dispose()
        command.Dispose()
        ' When the maximum is 0 or less, ListBox6 is not cleared and keeps its previous contents.
        If zxybzxyhzxt_xzzx > 0 Then

            Dim zxjb_zhengxing As String = ""
            Form1.ListBox6.Items.Clear()
            Dim cn1 As New OleDbConnection(strCon_sjk)
            Dim cmd As New OleDbCommand


            Dim cmd1 As New OleDbCommand
            cmd1.Connection = cn1

            cn1.Open()

            ' All ties are listed. With probilities 3, 7 and 7 the maximum is 7 and both rows with
            ' 7 are added, so the ascending order has no effect among them.
            cmd.CommandText = " select zy_zhengxing,binji,zy_gainian  from zxybzxyhzxt where  probility=" & zxybzxyhzxt_xzzx & " order by  probility asc  "
            Dim sql_zxyhzxtam As String = ""

            cmd.Connection = cn1
            Dim dr As OleDbDataReader
            dr = cmd.ExecuteReader()
            While dr.Read = True
                zxjb_zhengxing = wrapper.DecryptData(dr.Item("zy_zhengxing"))
                Form1.ListBox6.Items.Add(zxjb_zhengxing)
            End While
            dr.Close()
            cn1.Close()
            cn1.Dispose()

        End If
    End Sub

    ''' <summary>
    ''' Zeroes probility in zyjb and then in xyjb, running both updates in turn on one open
    ''' connection.
    ''' </summary>
    Public Sub ResetDiseaseProbabilities()
        Dim cn As New OleDbConnection(strCon_sjk)
        Dim cmd As New OleDbCommand
        Dim cmd1 As New OleDbCommand
        cmd1.Connection = cn
        cn.Open()
        Dim str As String
        Dim sly As String
        str = "update zyjb set  probility =0"
        cmd1.CommandText = str
        cmd1.ExecuteNonQuery()
        sly = "update xyjb set  probility =0 "
        cmd1.CommandText = sly
        cmd1.ExecuteNonQuery()
        cmd1.Dispose()
        cn.Close()
        cn.Dispose()
        cmd.Dispose()
    End Sub

    ''' <summary>
    ''' Zeroes probility in every hexbianz row.
    ''' </summary>
    Public Sub ResetHexbianzProbabilities()
        Dim cn As New OleDbConnection(strCon_sjk)
        Dim cmd As New OleDbCommand
        Dim cmd1 As New OleDbCommand
        cmd1.Connection = cn
        cn.Open()
        Dim str As String
        str = "update hexbianz set  probility =0 "
        cmd1.CommandText = str
        cmd1.ExecuteNonQuery()
        cmd1.Dispose()

        cn.Close()
        cn.Dispose()
        cmd.Dispose()
    End Sub

    ''' <summary>
    ''' Zeroes probility in zhongyao and fangji, then clears ListBox10 so the screen no longer shows
    ''' results from the old scores.
    ''' </summary>
    Public Sub ResetFormulaProbabilities()
        Dim cn As New OleDbConnection(strCon_sjk)
        Dim cmd As New OleDbCommand
        Dim cmd1 As New OleDbCommand
        cmd1.Connection = cn
        cn.Open()
        Dim str As String
        Dim sly As String
        str = "update zhongyao set  probility =0 "
        cmd1.CommandText = str
        cmd1.ExecuteNonQuery()
        sly = "update fangji set  probility =0 "
        cmd1.CommandText = sly
        cmd1.ExecuteNonQuery()
        cmd1.Dispose()
        cn.Close()
        cn.Dispose()
        cmd.Dispose()

        Form1.ListBox10.Items.Clear()
    End Sub

    ''' <summary>
    ''' Blanks TextBoxes that sit directly in a top-level GroupBox of Form1 or in a GroupBox one
    ''' level inside one. Deeper TextBoxes, or TextBoxes inside other containers, keep their text.
    ''' </summary>
    Public Sub ClearInputTextBoxes()
        For Each objControl As Control In Form1.Controls
            If TypeOf (objControl) Is GroupBox Then
                For Each cc As Control In objControl.Controls
                    If TypeOf (cc) Is TextBox Then


                        cc.Text = ""
                    ElseIf TypeOf (cc) Is GroupBox Then

                        For Each ccb As Control In cc.Controls
                            If TypeOf (ccb) Is TextBox Then


                                ccb.Text = ""
                            Else

                            End If
                        Next

                    Else

                    End If


                Next

            Else

            End If


        Next
    End Sub

    ''' <summary>
    ''' Clears Form1's lists, resets input controls below parent, and then restores the fixed
    ''' default texts, the disabled save menu item and the first tab.
    ''' </summary>
    Sub ResetFormControls(ByVal parent As Control)

        ' These clears run again on every recursive call. Repeating them is harmless because
        ' clearing an empty list changes nothing.
        Form1.ComboBox_xzbszz.Items.Clear()
        Form1.ListBox7.Items.Clear()
        Form1.ComboBox_fy.Items.Clear()
        Form1.ComboBox_zy.Items.Clear()
        Form1.ComboBoxxjb.Items.Clear()
        Form1.ComboBox_zyjbbc.Items.Clear()
        Form1.ComboBox_zyjbbc.Items.Clear()
        Form1.ListBox3.Items.Clear()
        Form1.ListBox5.Items.Clear()
        Form1.ListBox4.Items.Clear()
        Form1.ListBoxzczz.Items.Clear()
        Form1.ListBoxyxzz.Items.Clear()
        Form1.ListBox10.Items.Clear()
        Form1.ListBoxzyzx.Items.Clear()
        Form1.ListBoxfyzc.Items.Clear()
        Form1.ListBoxycfy.Items.Clear()
        Form1.ListBox_XYJBSSXT.Items.Clear()
        Form1.CheckedListBox3.Items.Clear()
        Form1.CheckedListBox1.Items.Clear()

        If TypeOf (parent) Is TextBox Then
            parent.Text = ""
        End If


        ' Like IterateThroughControls_wl, only the children of containers are reset, so a leaf
        ' control directly under the first parent is left as it is.
        For Each c As Control In parent.Controls

            If c.HasChildren Then
                Call ResetFormControls(c)

                For Each ctrl As Object In c.Controls
                    If TypeOf ctrl Is ComboBox Then

                        ctrl.text = ""

                    End If

                    If TypeOf ctrl Is TextBox Then

                        ctrl.text = ""

                    End If

                    ' NumericUpDown is reset through its text to "0" and its colour set back to
                    ' black.
                    If TypeOf ctrl Is NumericUpDown Then

                        ctrl.ForeColor = Color.Black

                        ctrl.text = "0"

                    End If

                    If TypeOf ctrl Is Label Then

                        ctrl.ForeColor = Color.Black

                    End If
                    If TypeOf ctrl Is RichTextBox Then

                        ctrl.text = ""

                    End If
                    If TypeOf ctrl Is CheckBox Then

                        ctrl.checked = False

                    End If
                Next
            End If

        Next

        ' Label6 takes the number 0, which is shown as "0". Label22's count is rebuilt the same
        ' way, with 0 in brackets.
        Form1.Label6.Text = 0
        Form1.Label22.ForeColor = Color.Blue
        Form1.Label22.Text = "主要病症(" & CStr(0) & ")"
        Form1.ComboBox15.Text = "天"
        Form1.ComboBoxyzs.Text = "*"
        Form1.ComboBoxbili.Text = "1"
        Form1.保存ToolStripMenuItem.Text = "保存"
        Form1.ComboBox77.Text = "克"
        Form1.ComboBox_xb.Text = ""
        Form1.GroupBox8.Text = "可能存在以下中医病症中"
        Form1.GroupBox9.Text = "可能存在以下西医病症中"


        Form1.TextBox16.Text = ""
        Form1.TextBox17.Text = ""

        Form1.TextBox18.Text = ""
        Form1.TextBox19.Text = ""
        Form1.GroupBox11.Text = "中医基本证型病机"
        Form1.GroupBox18.Text = "方剂组成"
        Form1.Label24.Text = "已选方药"
        ' Cleared so that a western-drug prescription from the previous record is not carried into
        ' the next one.
        WesternDrugPrescription = ""
        ' The record on screen is no longer the follow-up that 加减中药 started.
        HasEmergencyHerbs = "no"
        Form1.保存ToolStripMenuItem.Enabled = False
        Form1.保存ToolStripMenuItem.ForeColor = Color.Black
        Form1.ToolStripTextBox2.Text = ""


        ' Runs last so the reset form always opens on its first tab.
        Form1.TabControl1.SelectedIndex = 0
    End Sub


End Class
