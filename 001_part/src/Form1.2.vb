' Partial part of a Windows form that sets up the designer components in its constructor and
' releases them in Dispose. It also declares the form's shared state: text fields for syndrome
' names and marks, mouse coordinates, a DataSet, and OleDb connection, adapter and command
' objects. Those objects are created empty here.
Option Strict Off
Option Explicit On

Imports System.Data.OleDb
Imports System.Drawing.Printing
Partial Public Class Form1
    Inherits System.Windows.Forms.Form
#Region " Windows 窗体设计器生成的代码 "
    Public Sub New()
        MyBase.New()

        '此调用是 Windows 窗体设计器所必需的。
        InitializeComponent()

        'InitializeComponent() 调用之后添加任何初始化

    End Sub

    'Windows 窗体设计器所必需的

    '注意: 以下过程是 Windows 窗体设计器所必需的
    '可以使用 Windows 窗体设计器修改它。
    '不要使用代码编辑器修改它。
    <System.Diagnostics.DebuggerNonUserCode()> Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Finally makes the base Dispose run even if disposing the components throws, so the
            ' form's own resources are still released.
            MyBase.Dispose(disposing)
        End Try
    End Sub

#End Region

#Region " Declare Variable "
    '--------PartA-组合诊断-------------
    '--------------1-临床主要表现一和二

    Dim _contraindicationText As String = ""  '临床主要表现临时变量
    ''' <summary>
    ''' One helper instance is created with the form and is kept for the form's whole lifetime.
    ''' </summary>
    Dim _diagnosisHelper As HerbProbabilityUpdater = New HerbProbabilityUpdater   '调用子窗口类，用于返回临床主要表现一和二

    '******组合诊断模块*****
    Dim RecordId As Integer = 0    ''iid的子值
    Dim _diffMark As String = ""    ''标准标记
    Dim x As Single = 0        ''鼠标位置X
    Dim y As Single = 0        ''鼠标位置Y
    '***************
    '1-子窗体重新定义全部地诊的变量
    Dim _allSyndromes As String = ""
    Dim _codeValue As String = "YOUR_KEY_HERE"
    Dim _queryText As String = ""
    Dim _itemCount As Integer = 0

    ''' <summary>
    ''' The DataSet starts with no tables; it holds data only once something fills it.
    ''' </summary>
    Dim PatientDataSet As New DataSet()        '定义DataSet
    Dim _relatedTreatments As String = ""
    Dim _inputNotes As String = ""
    Dim _herbText As String = ""

    Private _primaryCode As String = "fkzz"   '方剂主证表名为fkzz
    Private _secondaryCode As String = "nkzz"   '内科主证表名为nkzz
    Private _syndromeName1 As String = "" ' 辅助区父级主证一名称
    Private _syndromeName2 As String = "" ' 辅助区父级主证二名称
    Private _syndromeName3 As String = "" ' 辅助区父级主证三名称
    Private _syndromeAltName1 As String = "" ' 治法区主证一名称
    Private _syndromeAltName2 As String = "" ' 治法区主证二名称
    Private _syndromeAltName3 As String = "" ' 治法区主证三名称
    Private _syndromeMark1 As String = "" ' 辅助区标记一
    Private _syndromeMark2 As String = "" ' 辅助区标记二
    Private strLIST As String = ""

    Private pageset As New System.Drawing.Printing.PageSettings()
    ''' <summary>
    ''' The connection is created without a connection string, so one must be assigned before it is
    ''' opened.
    ''' </summary>
    Private myconnection As New System.Data.OleDb.OleDbConnection()
    Private MyAdapater As New System.Data.OleDb.OleDbDataAdapter()
    Private mycommand As New System.Data.OleDb.OleDbCommand()
#End Region

End Class
