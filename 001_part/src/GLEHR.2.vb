' Handles a form's layout scaling, lazy database loading of a tree view, panel screenshots for
' printing, and label clicks that open other forms, plus exit confirmation. setTag must run on the
' original layout before setControls, because setControls scales from the width, height, left and
' top saved in each control's Tag. When a tree node is selected, the AfterSelect handler sets the
' shared mycommand text and parameter, and fill_treeleaf or fill_treeleaf123 then runs it on
' myconnection and appends the rows as children of the selected node. CaptureScreen and
' CaptureScreen1 both replace the shared memoryImage, which Document_PrintPage draws onto the
' page.
Imports System.Data.OleDb

Partial Public Class GLEHR
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Recursively resizes and moves every child control from the baseline stored in its Tag, so
    ''' repeated resizes never compound on already scaled values.
    ''' </summary>
    Private Sub setControls(ByVal newx As Single, ByVal newy As Single, ByVal obj As Object)
        Dim con As Control
        Dim ctl() As String
        For Each con In obj.Controls
            ' AutoSize is turned off so the control keeps the size assigned below instead of
            ' recomputing its own.
            con.AutoSize = False
            ' The Tag must hold the "width:height:left:top:fontsize" string written by setTag, or
            ' this indexing fails; the font size field is not used here.
            ctl = con.Tag.ToString.Split(":")
            ' Example: Tag "200:30:10:40:9" with newx 1.5 and newy 2 gives width 300, height 60,
            ' left 15 and top 80.
            con.Width = CType(ctl(0), Double) * newx
            con.Height = CType(ctl(1), Double) * newy
            con.Left = CType(ctl(2), Double) * newx
            con.Top = CType(ctl(3), Double) * newy
            If con.Controls.Count > 0 Then
                setControls(newx, newy, con)
            End If
        Next
    End Sub
    ''' <summary>
    ''' Saves each control's current geometry and font size into its Tag, descending into
    ''' containers, as the baseline for setControls.
    ''' </summary>
    Private Sub setTag(ByVal obj As Object)
        Dim con As Control
        For Each con In obj.Controls
            con.Tag = con.Width & ":" & con.Height & ":" & con.Left & ":" & con.Top & ":" & con.Font.Size
            If con.Controls.Count > 0 Then
                setTag(con)
            End If
        Next
    End Sub


    ''' <summary>
    ''' Counts levels by walking Parent links up to the root, with a root node as level 1; a
    ''' grandchild of a root returns 3.
    ''' </summary>
    Public Function NodeLevel(ByVal n As TreeNode) As Byte
        Dim i As Byte = 1
        While Not n.Parent Is Nothing
            n = n.Parent
            i = i + 1
        End While
        NodeLevel = i
    End Function

    Private Sub TreeView1_AfterSelect(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles TreeView1.AfterSelect
        Select Case NodeLevel(e.Node).ToString
            Case "1"
                ' Children are queried only while the node has none, so selecting an already
                ' filled node again does not add duplicate rows.
                If e.Node.GetNodeCount(False) = 0 Then
                    ' mycommand is shared, so old parameters are cleared before binding the
                    ' selected node's Tag to the single ? placeholder.
                    mycommand.Parameters.Clear()
                    mycommand.CommandText = "select 第一级子节点编号,第一级子节点名称 from 第一级子节点 where 根节点编号 =?"
                    mycommand.Parameters.AddWithValue("?", Convert.ToString(e.Node.Tag))
                    fill_treeleaf()
                    mycommand.Parameters.Clear()
                End If
            Case "2"  '在treeview1上选了一个节点，如果该节点没有子节点，显示内容表
                '如果您知道要从某个特定表中获取哪个字段的内容，就要在查询的select语句中指出这些字段的名称。
                '如果希望把表中的所有字段都显示出来，可以在select语句后加上一个*号。
                If e.Node.GetNodeCount(False) = 0 Then
                    mycommand.Parameters.Clear()
                    ' The subquery keeps, for each 第二级子节点编号, only the row with the smallest
                    ' zxsjid, so each code appears once, sorted by py.
                    mycommand.CommandText = "SELECT 第二级子节点编号,zzmc FROM zz WHERE zxsjid in (SELECT MIN(zxsjid) FROM zz GROUP BY 第二级子节点编号) and  第一级子节点编号 =? order by py asc"
                    mycommand.Parameters.AddWithValue("?", Convert.ToString(e.Node.Tag))
                    fill_treeleaf123()
                    mycommand.Parameters.Clear()
                End If
        End Select
    End Sub
    '自己写的代码 treeview1
    Sub fill_treeleaf()
        ' Runs whatever text and parameters the caller set on mycommand and adds each row under
        ' the currently selected node, with column 0 as Tag and column 1 as Text.
        mycommand.Connection = myconnection
        Try
            myconnection.Open()
            Dim dr1 As OleDbDataReader
            dr1 = mycommand.ExecuteReader()
            '循环从dataread里提取数据, 如果有数据, 就用一个treenode来连接为一个节点
            While dr1.Read()
                Dim oChildNode As New TreeNode
                ' GetString throws on a non-string or null value; the error is shown in the Catch,
                ' and nodes already added stay in the tree.
                oChildNode.Tag = dr1.GetString(0)
                oChildNode.Text = dr1.GetString(1)
                TreeView1.SelectedNode.Nodes.Add(oChildNode)
            End While
        Catch ex As Exception
            MsgBox(ex.Message)
        Finally '将指定的语句块的执行放在finally里 可保证代码块始终执行
            ' Closing in Finally releases the connection on both success and error, so the next
            ' query can open it again.
            myconnection.Close()
        End Try
    End Sub

    Sub fill_treeleaf123() '显示一个内容表结点的子节点
        mycommand.Connection = myconnection
        Try
            myconnection.Open()
            '执行sql语句, 返回结果集到dataread
            Dim dr1 As OleDbDataReader
            dr1 = mycommand.ExecuteReader()
            Dim i As Integer
            i = 0
            '循环从dataread里提取数据, 如果有数据, 就用一个treenode来连接为一个节点
            While dr1.Read()
                i = i + 1
                Dim oChildNode As New TreeNode
                oChildNode.Tag = dr1.GetString(0)
                ' The display name passes through wrapper.DecryptData before it is shown, while
                ' the Tag keeps the raw column 0 value.
                oChildNode.Text = wrapper.DecryptData(dr1.GetString(1))
                TreeView1.SelectedNode.Nodes.Add(oChildNode)
            End While
            ' Appends the row count, e.g. "(5条)" after 5 rows. A node with 0 rows stays childless
            ' and is queried again on each selection, so the EndsWith check stops "(0条)" from
            ' being appended twice.
            If Not TreeView1.SelectedNode.Text.EndsWith("(" & i & "条)") Then
                TreeView1.SelectedNode.Text = TreeView1.SelectedNode.Text & "(" & i & "条)"
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        Finally '将指定的语句块的执行放在finally里 可保证代码块始终执行
            myconnection.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Copies Panel6's on-screen window image into memoryImage. GetWindowRect gives screen
    ''' coordinates, so the size matches the whole window area that GetWindowDC returns.
    ''' </summary>
    Private Sub CaptureScreen1() 'treeview
        Dim hdcSrc, hdcDest As IntPtr
        Dim memoryGraphics As Graphics
        Dim myGraphics As Graphics = Me.Panel6.CreateGraphics() '创建Graphics对象 
        Dim windowRect As RECT
        GetWindowRect(Me.Panel6.Handle, windowRect) '获取控件在屏幕上的区域
        Dim bounds As Rectangle = Rectangle.FromLTRB(windowRect.Left, windowRect.Top, windowRect.Right, windowRect.Bottom)
        ' The previous capture is disposed because both capture routines and printing share this
        ' single bitmap field.
        If memoryImage IsNot Nothing Then memoryImage.Dispose()
        memoryImage = New Bitmap(bounds.Width, bounds.Height, myGraphics) '创建Bitmap对象
        memoryGraphics = Graphics.FromImage(memoryImage) '创建Graphics对象
        hdcSrc = GetWindowDC(Me.Panel6.Handle)
        hdcDest = memoryGraphics.GetHdc()
        BitBlt(hdcDest, 0, 0, bounds.Width, bounds.Height, hdcSrc, 0, 0, &HCC0020) '拷贝图像数据
        ' Both device contexts are released before the Graphics objects are disposed, in the order
        ' they were obtained.
        ReleaseDC(Me.Panel6.Handle, hdcSrc)
        memoryGraphics.ReleaseHdc(hdcDest)
        memoryGraphics.Dispose()
        myGraphics.Dispose()
    End Sub
    ''' <summary>
    ''' Same capture as CaptureScreen1, but taken from Panel1.
    ''' </summary>
    Private Sub CaptureScreen() 'textbox1
        Dim hdcSrc, hdcDest As IntPtr
        Dim memoryGraphics As Graphics
        Dim myGraphics As Graphics = Me.Panel1.CreateGraphics() '创建Graphics对象 
        Dim windowRect As RECT
        GetWindowRect(Me.Panel1.Handle, windowRect) '获取控件在屏幕上的区域
        Dim bounds As Rectangle = Rectangle.FromLTRB(windowRect.Left, windowRect.Top, windowRect.Right, windowRect.Bottom)
        If memoryImage IsNot Nothing Then memoryImage.Dispose()
        memoryImage = New Bitmap(bounds.Width, bounds.Height, myGraphics) '创建Bitmap对象
        memoryGraphics = Graphics.FromImage(memoryImage) '创建Graphics对象
        hdcSrc = GetWindowDC(Me.Panel1.Handle)
        hdcDest = memoryGraphics.GetHdc()
        BitBlt(hdcDest, 0, 0, bounds.Width, bounds.Height, hdcSrc, 0, 0, &HCC0020) '拷贝图像数据
        ReleaseDC(Me.Panel1.Handle, hdcSrc)
        memoryGraphics.ReleaseHdc(hdcDest)
        memoryGraphics.Dispose()
        myGraphics.Dispose()
    End Sub
    Private Sub Document_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs)
        ' Draws the most recent capture at a 26-pixel offset from the page origin, so a capture
        ' must run before printing.
        e.Graphics.DrawImage(memoryImage, 26, 26) '绘制屏幕图像

    End Sub

    Private Sub Label6_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label6.Click
        Me.Cursor = System.Windows.Forms.Cursors.AppStarting
        '动态初始化主诉子窗口，以便传送主窗体的菜单栏到子窗体
        zhusu.MainMenuStrip = Me.MainMenuStrip
        zhusu.Show()
        Me.Cursor = System.Windows.Forms.Cursors.Default
    End Sub

    Private Sub Label27_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label27.Click
        ' fbqk opens only when TextBox1 has text; otherwise the user is told it cannot be empty.
        If Me.TextBox1.Text <> "" Then
            fbqk.Show()
        Else
            MsgBox("主诉不能为空", , )
        End If
    End Sub

    Private Sub Label7_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label7.Click
        Me.Cursor = System.Windows.Forms.Cursors.AppStarting
        Dim myclass1 As New HerbProbabilityUpdater
        ' Probabilities are reset only when ClinicalSyndromeNote is empty, before zysz is shown.
        If ClinicalSyndromeNote = "" Then
            myclass1.ResetProbabilities()
        End If
        zysz.Show()
        Me.Cursor = System.Windows.Forms.Cursors.Default
    End Sub

    Private Sub Label10_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label10.Click
        Dim myconn As OleDbConnection = Nothing
        Try
            Dim myclass1 As New HerbProbabilityUpdater
            Me.Cursor = System.Windows.Forms.Cursors.AppStarting
            ' 连接数据库文件 
            myconn = New OleDbConnection(strCon_sjk)
            Dim myda As New OleDbCommand
            Dim mydr As OleDbDataReader
            myconn.Open()
            ' Only HasRows is checked, so this just tests whether any row has a positive probility
            ' in either table; no values are read.
            myda.CommandText = "select  xyjb.probility,zyjb.probility  from zyjb,xyjb where  xyjb.probility>0 or zyjb.probility>0 "
            myda.Connection = myconn
            mydr = myda.ExecuteReader()
            ' Both branches close the reader, command and connection before showing either the
            ' form or the message.
            If mydr.HasRows = True Then        '数据库不为空
                myclass1.ShowWesternDiseases()   '调用函数xsxyjb（）    
                myclass1.ShowTcmDiseases()
                mydr.Close()
                myda.Dispose()
                myconn.Close()
                myconn.Dispose()

                xyjbzd.Show()
                Me.Cursor = System.Windows.Forms.Cursors.Default
            Else
                mydr.Close()
                myda.Dispose()
                myconn.Close()
                myconn.Dispose()
                MsgBox("无相关疾病", , )
                Me.Cursor = System.Windows.Forms.Cursors.Default
            End If
        Catch ex As Exception
            ' The connection may still be Nothing if the failure happened before it was created,
            ' hence the check.
            If myconn IsNot Nothing Then myconn.Close()
            Me.Cursor = System.Windows.Forms.Cursors.Default
            MsgBox(ex.Message)

        End Try
    End Sub

    Private Sub Label9_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label9.Click
        Me.Cursor = System.Windows.Forms.Cursors.AppStarting
        Dim myclass1 As New HerbProbabilityUpdater
        ' Resets only when both ClinicalSyndromeNote and TextBox_zysz are empty.
        If ClinicalSyndromeNote = "" And TextBox_zysz.Text = "" Then
            myclass1.ResetProbabilities()
        End If
        ' The whole prompt-and-show flow runs only when SecretTokenA equals this literal;
        ' otherwise the click just performs the optional reset.
        If SecretTokenA = "cccccccccc" Then
            Dim myresult As MsgBoxResult
            myresult = MsgBox("启用人工参与? ", MsgBoxStyle.YesNo)
            If myresult = vbYes Then
                zizhubz.Show()
            Else
                myclass1.ShowPathogenesisList()
                myclass1.PopulateHerbComboBoxes()
                '动态初始化主诉子窗口，以便传送主窗体的菜单栏到子窗体
                zybzxy.MainMenuStrip = Me.MainMenuStrip
                zybzxy.Show()
            End If
        End If
        Me.Cursor = System.Windows.Forms.Cursors.Default
    End Sub

    Private Sub GLEHR_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Dim cs As String = ""
        ' The menu item's text marks the unsaved state, and it adds a warning prefix to the exit
        ' question.
        If 保存ToolStripMenuItem.Text = "未保存！" Then
            cs = "未保存患者病历！"
        Else
        End If
        ' Button2 (Cancel) is the default, so pressing Enter does not quit.
        If System.Windows.Forms.MessageBox.Show(cs + "是否确定退出？", "退出",
            Windows.Forms.MessageBoxButtons.OKCancel, Windows.Forms.MessageBoxIcon.Question, Windows.Forms.MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.OK Then
            '使用 IntPtr.Zero 值，会导致进程的最大最小内存值都设置为系统默认值。 
            TrimWorkingSet(System.Diagnostics.Process.GetCurrentProcess())
            TrimWorkingSet(System.Diagnostics.Process.GetCurrentProcess())
            '如果关闭自己打开的窗体，不关闭主窗体，则ActiveForm不能为自己，可调用Me.Dispose语句 消除form占用的所有资源
            Me.Dispose()
        Else
            ' Setting Cancel keeps the form open when the user declines.
            e.Cancel = True '取消关闭窗体 
        End If
    End Sub
End Class
