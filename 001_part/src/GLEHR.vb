' Declares a Windows Forms window class: its designer controls, OleDb data-access objects kept as
' fields, and Win32 declarations for reading a window's device context and screen bounds and
' copying pixels into a bitmap for printing. The constructor builds the controls, and Dispose
' releases the designer components before the base form cleans up.
Imports System.Data.OleDb
Imports System.Drawing.Printing

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class GLEHR
    Inherits System.Windows.Forms.Form

#Region "申明变量"
    Dim jdsm As Integer
    Dim x As Single = 0
    Dim y As Single = 0

    ''' <summary>
    ''' A new OleDbConnection has an empty connection string, so one must be assigned before Open is
    ''' called.
    ''' </summary>
    Dim myconnection As New OleDb.OleDbConnection
    Dim MyAdapater As New OleDb.OleDbDataAdapter()
    Dim mycommand As New OleDb.OleDbCommand()
    ''' <summary>
    ''' One DataSet lives as long as the form; filling an existing table again adds rows to it
    ''' unless the table is cleared first.
    ''' </summary>
    Dim ds As New DataSet ' 定义一个新的数据集 
    '-----------解决打印中文乱码--------------------
    Declare Function BitBlt Lib "gdi32.dll" (ByVal hdcDest As IntPtr, ByVal nXDest As Integer, ByVal nYDest As Integer, ByVal nWidth As Integer, ByVal nHeight As Integer, ByVal hdcSrc As IntPtr, ByVal nXSrc As Integer, ByVal nYSrc As Integer, ByVal dwRop As Integer) As Boolean
    Private memoryImage As System.Drawing.Bitmap
    ''' <summary>
    ''' Returns a device context covering the whole window, title bar and borders included; each one
    ''' obtained must be handed back through ReleaseDC.
    ''' </summary>
    Public Declare Function GetWindowDC Lib "User32.dll" (ByVal hwd As IntPtr) As IntPtr
    Public Declare Function ReleaseDC Lib "User32.dll" (ByVal hwd As IntPtr, ByVal dc As IntPtr) As Integer
    ''' <summary>
    ''' The field order and the four 32-bit fields must match the native RECT layout, because
    ''' GetWindowRect writes into it by reference; width is right minus left, e.g. 740 - 100 = 640.
    ''' </summary>
    Structure RECT ' 自定义的获取窗体大小的结构
        Dim left As Integer
        Dim top As Integer
        Dim right As Integer
        Dim bottom As Integer
    End Structure
    ''' <summary>
    ''' Fills the rectangle with the window's outer bounds in screen coordinates.
    ''' </summary>
    Public Declare Function GetWindowRect Lib "user32.dll" (ByVal hWnd As IntPtr, ByRef lpRect As RECT) As Boolean
    Dim liaoxiao As Integer = 0

#End Region

    ''' <summary>
    ''' InitializeComponent must run before any other code touches the controls.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form 重写 Dispose，以清理组件列表。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Finally ensures the base form is disposed even if disposing the components throws.
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows 窗体设计器所必需的
    Private components As System.ComponentModel.IContainer

    Friend WithEvents PrintDocument As System.Drawing.Printing.PrintDocument
    Friend WithEvents TextBox5 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox4 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox3 As System.Windows.Forms.TextBox
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Button1_bl As System.Windows.Forms.Button
    Friend WithEvents TextBox13_bl As System.Windows.Forms.TextBox
    Friend WithEvents RadioButton1_bl As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton2_bl As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton3_bl As System.Windows.Forms.RadioButton
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents 复制ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 粘贴ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ContextMenuStrip2 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents 修改ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 删除ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TreeView1 As System.Windows.Forms.TreeView
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents 节点ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents TextBox7 As System.Windows.Forms.TextBox
    Friend WithEvents FlowLayoutPanel1 As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label

End Class
