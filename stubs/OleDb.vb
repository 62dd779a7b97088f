' Stand-in for System.Data.OleDb (Access through the ACE OLE DB provider), which Mono does not
' implement. It keeps the class and member names that the forms call and hands their Jet SQL on
' to SQLite through Mono.Data.Sqlite: the database is the SQLite file that Data Source names,
' made from the schema script beside it (menzhen.sql) when it is missing. Only the members the
' forms use are here.
Imports System.Data.Common
Imports System.Globalization
Imports System.IO
Imports System.Text.RegularExpressions
Imports Mono.Data.Sqlite

Namespace Global.System.Data.OleDb

    Public Class OleDbConnection
        Friend ReadOnly Sqlite As SqliteConnection
        Private ReadOnly File As String

        Shared Sub New()
            SqliteFunction.RegisterFunction(GetType(ValFunction))
            SqliteFunction.RegisterFunction(GetType(VbDateFunction))
            SqliteFunction.RegisterFunction(GetType(LastFunction))
        End Sub

        Public Sub New(ByVal connectionString As String)
            ' Only Data Source counts; Provider and the database password are Access's.
            Dim source As Match = Regex.Match(connectionString, "Data Source=([^;]*)", RegexOptions.IgnoreCase)
            File = source.Groups(1).Value.Replace("\"c, Path.DirectorySeparatorChar)
            Sqlite = New SqliteConnection("Data Source=" & File & ";Default Timeout=10")
        End Sub

        Public Sub Open()
            Dim create As Boolean = Not IO.File.Exists(File)
            Sqlite.Open()
            If create Then
                Using schema As New SqliteCommand(IO.File.ReadAllText(Path.ChangeExtension(File, ".sql")), Sqlite)
                    schema.ExecuteNonQuery()
                End Using
            End If
        End Sub

        Public Sub Close()
            Sqlite.Close()
        End Sub
    End Class

    Public Class OleDbParameterCollection
        Friend ReadOnly Values As New List(Of Object)

        ' OleDb binds by position; the name is ignored.
        Public Sub AddWithValue(ByVal parameterName As String, ByVal value As Object)
            Values.Add(value)
        End Sub
    End Class

    Public Class OleDbCommand
        Implements IDisposable

        Public Property CommandText As String
        Public Property Connection As OleDbConnection
        Public ReadOnly Property Parameters As New OleDbParameterCollection

        Public Sub New()
        End Sub

        Public Sub New(ByVal cmdText As String, ByVal connection As OleDbConnection)
            CommandText = cmdText
            Me.Connection = connection
        End Sub

        Public Function ExecuteNonQuery() As Integer
            Using command As SqliteCommand = Prepare()
                Return command.ExecuteNonQuery()
            End Using
        End Function

        Public Function ExecuteScalar() As Object
            Dim table As DataTable = Query()
            If table.Rows.Count = 0 Then Return Nothing
            Return table.Rows(0)(0)
        End Function

        Public Function ExecuteReader() As OleDbDataReader
            Return New OleDbDataReader(Query())
        End Function

        Public Sub Dispose() Implements IDisposable.Dispose
        End Sub

        ''' <summary>
        ''' Reads the whole result at once, so no statement stays open on the file, and types each
        ''' column over all its rows: a sum is Int64 in one row and Double in the next, where Access
        ''' gives one type per column.
        ''' </summary>
        Friend Function Query() As DataTable
            Dim table As New DataTable
            Using command As SqliteCommand = Prepare(), reader As SqliteDataReader = command.ExecuteReader()
                Dim rows As New List(Of Object())
                While reader.Read()
                    Dim values(reader.FieldCount - 1) As Object
                    For i As Integer = 0 To reader.FieldCount - 1
                        values(i) = reader.GetValue(i)
                    Next
                    rows.Add(values)
                End While
                For i As Integer = 0 To reader.FieldCount - 1
                    Dim type As Type = Nothing
                    For Each values As Object() In rows
                        If values(i) Is DBNull.Value Then Continue For
                        type = Widen(type, values(i).GetType())
                    Next
                    table.Columns.Add(reader.GetName(i), If(type, reader.GetFieldType(i)))
                Next
                For Each values As Object() In rows
                    table.Rows.Add(values)
                Next
            End Using
            Return table
        End Function

        Private Shared Function Widen(ByVal type As Type, ByVal other As Type) As Type
            If type Is Nothing OrElse type Is other Then Return other
            Dim numbers As Type() = {GetType(Integer), GetType(Long), GetType(Decimal), GetType(Double)}
            If Array.IndexOf(numbers, type) < 0 OrElse Array.IndexOf(numbers, other) < 0 Then Return GetType(Object)
            Return numbers(Math.Max(Array.IndexOf(numbers, type), Array.IndexOf(numbers, other)))
        End Function

        Private Function Prepare() As SqliteCommand
            Dim command As New SqliteCommand(Translate(CommandText), Connection.Sqlite)
            Dim marks As MatchCollection = Regex.Matches(command.CommandText, "'[^']*'|(like\s*)?\?", RegexOptions.IgnoreCase)
            Dim n As Integer = 0
            For Each mark As Match In marks
                If Not mark.Value.EndsWith("?") Then Continue For
                command.Parameters.Add(New SqliteParameter With {.Value = Bind(Parameters.Values(n), mark.Groups(1).Success)})
                n += 1
            Next
            Return command
        End Function

        ' Dates are kept as yyyy-MM-dd HH:mm:ss text, so that between, group by and order by
        ' work on them; a culture date string given for a date column is turned into that text too,
        ' unless it is a LIKE pattern.
        Private Shared Function Bind(ByVal value As Object, ByVal isPattern As Boolean) As Object
            If value Is Nothing Then Return DBNull.Value
            If TypeOf value Is Date Then Return DateText(CDate(value))
            If TypeOf value Is Decimal Then Return CDbl(value)
            If TypeOf value Is String AndAlso Not isPattern AndAlso Regex.IsMatch(CStr(value), "^\d{4}[/-]\d{1,2}[/-]\d{1,2}( \d{1,2}:\d{2}(:\d{2})?)?$") Then
                Return DateText(Date.Parse(CStr(value), CultureInfo.CurrentCulture))
            End If
            Return value
        End Function

        Friend Shared Function DateText(ByVal value As Date) As String
            Return value.ToString("yyyy-MM-dd HH:mm:ss", CultureInfo.InvariantCulture)
        End Function

        ''' <summary>Rewrites the Jet constructs that SQLite does not take.</summary>
        Friend Shared Function Translate(ByVal sql As String) As String
            sql = Regex.Replace(sql, "delete\s+\*\s+from", "DELETE FROM", RegexOptions.IgnoreCase)
            sql = Regex.Replace(sql, "\bleft\(\s*([^,()]+?)\s*,\s*(\d+)\s*\)\s*=\s*\?", "substr($1,1,$2)=? COLLATE NOCASE", RegexOptions.IgnoreCase)
            ' Jet matches LIKE on a date against its regional text, as VB's CStr gives it.
            sql = Regex.Replace(sql, "([\w\.\[\]]*日期\]?)\s+like\b", "vbdate($1) like", RegexOptions.IgnoreCase)
            ' #date# literals, outside quoted text.
            Return Regex.Replace(sql, "'[^']*'|#([^#']+)#",
                Function(m As Match) If(m.Groups(1).Success, "'" & DateText(Date.Parse(m.Groups(1).Value, CultureInfo.CurrentCulture)) & "'", m.Value))
        End Function
    End Class

    ''' <summary>A reader over the rows already read; it holds nothing open.</summary>
    Public Class OleDbDataReader
        Private ReadOnly Rows As DataTableReader

        Public Sub New(ByVal table As DataTable)
            Rows = New DataTableReader(table)
        End Sub

        Public Function Read() As Boolean
            Return Rows.Read()
        End Function

        Default Public ReadOnly Property Item(ByVal ordinal As Integer) As Object
            Get
                Return Rows(ordinal)
            End Get
        End Property

        Default Public ReadOnly Property Item(ByVal name As String) As Object
            Get
                Return Rows(name)
            End Get
        End Property

        Public Sub Close()
            Rows.Close()
        End Sub
    End Class

    Public Class OleDbDataAdapter
        Inherits DataAdapter

        Public Property SelectCommand As OleDbCommand

        ''' <summary>As with OleDb, a closed connection is opened for the fill and closed again.</summary>
        Public Overloads Function Fill(ByVal dataSet As DataSet, ByVal srcTable As String) As Integer
            Dim connection As OleDbConnection = SelectCommand.Connection
            Dim closed As Boolean = connection.Sqlite.State <> ConnectionState.Open
            If closed Then connection.Open()
            Try
                Return MyBase.Fill(dataSet, srcTable, New DataTableReader(SelectCommand.Query()), 0, 0)
            Finally
                If closed Then connection.Close()
            End Try
        End Function
    End Class

    ''' <summary>Jet's val(): the leading number of a text, as VB's Val reads it.</summary>
    <SqliteFunction(Name:="val", Arguments:=1, FuncType:=FunctionType.Scalar)>
    Public Class ValFunction
        Inherits SqliteFunction

        Public Overrides Function Invoke(ByVal args() As Object) As Object
            If args(0) Is Nothing OrElse args(0) Is DBNull.Value Then Return 0
            Return Val(CStr(args(0)))
        End Function
    End Class

    ''' <summary>A stored date as VB's CStr shows it in the current culture.</summary>
    <SqliteFunction(Name:="vbdate", Arguments:=1, FuncType:=FunctionType.Scalar)>
    Public Class VbDateFunction
        Inherits SqliteFunction

        Public Overrides Function Invoke(ByVal args() As Object) As Object
            Dim value As Date
            If Not Date.TryParse(CStr(If(args(0) Is DBNull.Value, "", args(0))), CultureInfo.InvariantCulture, DateTimeStyles.None, value) Then Return args(0)
            Return CStr(value)
        End Function
    End Class

    ''' <summary>Jet's last(): the value of the last row read.</summary>
    <SqliteFunction(Name:="last", Arguments:=1, FuncType:=FunctionType.Aggregate)>
    Public Class LastFunction
        Inherits SqliteFunction

        Public Overrides Sub [Step](ByVal args() As Object, ByVal stepNumber As Integer, ByRef contextData As Object)
            contextData = args(0)
        End Sub

        Public Overrides Function Final(ByVal contextData As Object) As Object
            Return contextData
        End Function
    End Class

End Namespace
