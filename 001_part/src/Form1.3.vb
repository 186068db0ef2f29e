' Prints RichTextBox1's text across as many pages as it needs, and rescales the form's controls.
' printOffset is kept between PrintPage calls, so each page picks up where the last one stopped,
' and it is reset after the final page. setTag walks the control tree and stores each control's
' original size, position and font size in its Tag. setControls later reads those tags back and
' multiplies them by horizontal and vertical factors, so setTag must run first.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    Public WithEvents ComboBox_MAIWEI As System.Windows.Forms.ComboBox
    Public WithEvents ComboBox_MAIYLWL As System.Windows.Forms.ComboBox
    Public WithEvents ComboBox_MAIX1 As System.Windows.Forms.ComboBox
    Public WithEvents ComboBox_MAIL As System.Windows.Forms.ComboBox
    Public WithEvents ComboBox_MAIX2 As System.Windows.Forms.ComboBox

#Region "打印"

    ''' <summary>
    ''' Survives between PrintPage events and is reset to 0 after the last page.
    ''' </summary>
    Private printOffset As Integer = 0 '已打印的字符数

    Private Sub PrintDocument1_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage
        Using myPen As Pen = New Pen(Drawing.Color.Blue, 2), printFont As New Drawing.Font("宋体", 12)
            Me.PrintDocument1.DefaultPageSettings = pageset '设置打印机对象页面为用户定义页面
            ' Draws as much of the remaining text as fits in the page from 10,10 and asks for
            ' another page while text remains.
            Dim allText As String = Me.RichTextBox1.Text
            ' Guards Substring if the text became shorter than the saved offset.
            If printOffset > allText.Length Then printOffset = 0
            Dim rest As String = allText.Substring(printOffset)
            Dim area As New Drawing.RectangleF(10, 10, e.PageBounds.Width - 20, e.PageBounds.Height - 20)
            Dim chars As Integer, lines As Integer
            ' chars receives how many characters fit. For example, with 5000 characters of which
            ' 1800 fit, the offset becomes 1800 and the next page starts there.
            e.Graphics.MeasureString(rest, printFont, area.Size, Drawing.StringFormat.GenericDefault, chars, lines)
            e.Graphics.DrawString(rest.Substring(0, chars), printFont, myPen.Brush, area, Drawing.StringFormat.GenericDefault) '打印表单
            printOffset += chars
            ' Requiring chars > 0 stops endless empty pages when nothing fits.
            e.HasMorePages = chars > 0 AndAlso printOffset < allText.Length
            If Not e.HasMorePages Then printOffset = 0
        End Using
    End Sub

#End Region

#Region "子过程"

    '记录控件原始的大小和位置
    Private Sub setTag(ByVal obj As Object)
        For Each c As Control In obj.Controls
            ' Stores the values as "width:height:left:top:fontsize", which setControls reads back
            ' by index.
            c.Tag = CStr(c.Width) & ":" & CStr(c.Height) & ":" & CStr(c.Left) & ":" & CStr(c.Top) & ":" & CStr(c.Font.Size)
            If c.Controls.Count > 0 Then
                setTag(c)
            End If
        Next
    End Sub

    '修改控件的大小和位置
    Private Sub setControls(ByVal newx As Single, ByVal newy As Single, ByVal obj As Object)
        For Each c As Control In obj.Controls
            ' Relies on setTag having already tagged this control.
            Dim myTag() As String = c.Tag.ToString.Split(":")
            c.Width = CDbl(myTag(0)) * newx
            c.Height = CDbl(myTag(1)) * newy
            c.Left = CDbl(myTag(2)) * newx
            c.Top = CDbl(myTag(3)) * newy
            ' Font scales by the vertical factor only, so 12 pt at newy 1.5 gives 18 pt.
            Dim f As Single = newy * CDbl(myTag(4))
            c.Font = New Drawing.Font(c.Font.Name, f, c.Font.Style, c.Font.Unit)
            If c.Controls.Count > 0 Then
                setControls(newx, newy, c)
            End If
        Next
    End Sub
#End Region

End Class
