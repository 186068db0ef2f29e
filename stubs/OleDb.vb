' Stands in for System.Data.OleDb with the Jet OLE DB provider (Microsoft.Jet.OLEDB.4.0), which
' does not exist here (Mono's OleDb throws "not implemented"). Only the members the program calls:
' the Data Source file of the Jet connection string is opened as an SQLite database through
' Mono.Data.Sqlite, and the Jet SQL the program sends is translated as it is sent.
Imports System.Globalization
Imports System.Text.RegularExpressions
Imports Mono.Data.Sqlite

Namespace Global.System.Data.OleDb

    Public Enum OleDbType
        [Date] = 7
    End Enum

    Public Class OleDbConnection
        Implements IDisposable

        Public Property ConnectionString As String
        Friend Db As SqliteConnection

        Public Sub New()
        End Sub

        Public Sub New(connectionString As String)
            Me.ConnectionString = connectionString
        End Sub

        Public Sub Open()
            If Db IsNot Nothing Then Throw New InvalidOperationException("The connection is already open.")
            Dim file As String = Regex.Match(ConnectionString, "Data Source\s*=([^;]*)", RegexOptions.IgnoreCase).Groups(1).Value.Trim()
            ' Without pooling, Close really closes the file, which compaction then deletes and
            ' replaces. A missing file is an error, as it is for Jet, not a new empty database.
            Db = New SqliteConnection("Data Source=" & file & ";Pooling=False;FailIfMissing=True")
            Db.Open()
        End Sub

        ''' <summary>
        ''' Does nothing on a connection that is not open (never opened, closed or disposed).
        ''' </summary>
        Public Sub Close()
            If Db IsNot Nothing Then Db.Dispose()
            Db = Nothing
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
            Close()
        End Sub
    End Class

    Public Class OleDbParameter
        Public Property Value As Object
    End Class

    ''' <summary>
    ''' Parameters are bound to the ? marks by position; their names are ignored, as Jet does.
    ''' </summary>
    Public Class OleDbParameterCollection
        Inherits List(Of OleDbParameter)

        Public Function AddWithValue(name As String, value As Object) As OleDbParameter
            Dim p As New OleDbParameter With {.Value = value}
            Add(p)
            Return p
        End Function

        Public Overloads Function Add(name As String, type As OleDbType) As OleDbParameter
            Return AddWithValue(name, Nothing)
        End Function
    End Class

    Public Class OleDbCommand
        Public Property CommandText As String
        Public Property Connection As OleDbConnection
        Public ReadOnly Property Parameters As New OleDbParameterCollection

        ' Outside string literals: a chain joined with & (operands: a call such as trim(x), a
        ' literal or a name), or a number run into a word such as "57and".
        Private Shared ReadOnly Operand As String = "(?:\w+\s*\([^()]*\)|'[^']*'|[\w.]+)"
        Private Shared ReadOnly JetSql As New Regex("(?<op>" & Operand & ")(?:\s*&\s*(?<op>" & Operand & "))+|'[^']*'|(?<![\w.])\d+(?=[A-Za-z_])")
        Private Shared ReadOnly JetTime As New Regex("^(\d{4})\D(\d\d)\D(\d\d) (\d\d:\d\d)$")

        Public Sub New()
        End Sub

        Public Sub New(cmdText As String, connection As OleDbConnection)
            CommandText = cmdText
            Me.Connection = connection
        End Sub

        ''' <summary>
        ''' Jet's &amp; joins text and treats Null as "": it becomes || over ifnull(x,''). A number
        ''' run into a keyword gets a space, which SQLite needs.
        ''' </summary>
        Private Shared Function Translate(sql As String) As String
            Return JetSql.Replace(sql, Function(m As Match)
                                           If m.Groups("op").Success Then Return String.Join("||", From c As Capture In m.Groups("op").Captures Select "ifnull(" & c.Value & ",'')")
                                           If m.Value.StartsWith("'") Then Return m.Value
                                           Return m.Value & " "
                                       End Function)
        End Function

        ''' <summary>
        ''' Dates are stored as the text yyyy-MM-dd HH:mm:ss, so = and BETWEEN compare them: a Date
        ''' value and the text Format(Now, "yyyy/MM/dd HH:mm") both become that text.
        ''' </summary>
        Private Shared Function ToSqlite(v As Object) As Object
            If TypeOf v Is Date Then Return CDate(v).ToString("yyyy-MM-dd HH:mm:ss", CultureInfo.InvariantCulture)
            If TypeOf v Is String AndAlso JetTime.IsMatch(CStr(v)) Then Return JetTime.Replace(CStr(v), "$1-$2-$3 $4:00")
            Return If(v, DBNull.Value)
        End Function

        Private Function Prepare() As SqliteCommand
            Dim c As SqliteCommand = Connection.Db.CreateCommand()
            c.CommandText = Translate(CommandText)
            For Each p In Parameters
                c.Parameters.Add(New SqliteParameter With {.Value = ToSqlite(p.Value)})
            Next
            Return c
        End Function

        Public Function ExecuteNonQuery() As Integer
            Using c = Prepare()
                Return c.ExecuteNonQuery()
            End Using
        End Function

        ''' <summary>
        ''' The whole result is read at once, so other commands may run on the connection (also on
        ''' the table being read) while this reader is used, and it still reads after the
        ''' connection is closed.
        ''' </summary>
        Public Function ExecuteReader() As OleDbDataReader
            Using c = Prepare(), r = c.ExecuteReader()
                Return New OleDbDataReader(r)
            End Using
        End Function

        Public Sub Dispose()
        End Sub
    End Class

    Public Class OleDbDataReader
        Private ReadOnly Names As New List(Of String)
        Private ReadOnly Rows As New List(Of Object())
        Private Row As Integer = -1

        Friend Sub New(r As SqliteDataReader)
            For i = 0 To r.FieldCount - 1
                Names.Add(r.GetName(i))
            Next
            While r.Read()
                Dim values(r.FieldCount - 1) As Object
                r.GetValues(values)
                Rows.Add(values)
            End While
        End Sub

        Public ReadOnly Property HasRows As Boolean
            Get
                Return Rows.Count > 0
            End Get
        End Property

        Public Function Read() As Boolean
            Row += 1
            Return Row < Rows.Count
        End Function

        ''' <summary>
        ''' A name matches case-insensitively; with a name given twice, the first column.
        ''' </summary>
        Default Public ReadOnly Property Item(name As String) As Object
            Get
                Return Rows(Row)(Names.FindIndex(Function(n) String.Equals(n, name, StringComparison.OrdinalIgnoreCase)))
            End Get
        End Property

        Default Public ReadOnly Property Item(i As Integer) As Object
            Get
                Return Rows(Row)(i)
            End Get
        End Property

        Public Function GetString(i As Integer) As String
            Return DirectCast(Rows(Row)(i), String)
        End Function

        Public Sub Close()
        End Sub
    End Class

    Public Class OleDbDataAdapter
    End Class

End Namespace
