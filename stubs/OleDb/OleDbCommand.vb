' Stand-in for the Jet OLE DB provider (System.Data.OleDb.OleDbCommand), which Mono does not
' implement. The SQL runs on SQLite through Mono.Data.Sqlite, with the '?' parameters bound in
' order. The Jet DDL that SQLite does not take is translated (see Translate).
Imports System.Collections.Generic
Imports System.Data.Common
Imports System.Text.RegularExpressions
Imports Mono.Data.Sqlite

Namespace Global.System.Data.OleDb

    Public Class OleDbCommand
        Inherits DbCommand

        Private _text As String = ""
        Private _connection As OleDbConnection
        Private _transaction As DbTransaction
        Private ReadOnly _parameters As New OleDbParameterCollection()
        Private _type As CommandType = CommandType.Text
        Private _timeout As Integer = 30
        Private _rowSource As UpdateRowSource = UpdateRowSource.Both

        Public Sub New()
        End Sub

        Public Sub New(ByVal cmdText As String)
            _text = cmdText
        End Sub

        Public Sub New(ByVal cmdText As String, ByVal connection As OleDbConnection)
            _text = cmdText
            _connection = connection
        End Sub

        Public Overrides Property CommandText As String
            Get
                Return _text
            End Get
            Set(ByVal value As String)
                _text = If(value, "")
            End Set
        End Property

        Public Overrides Property CommandTimeout As Integer
            Get
                Return _timeout
            End Get
            Set(ByVal value As Integer)
                ' Any value is stored, a negative one included, and is handed on to SQLite; the
                ' framework's OleDbCommand throws ArgumentException for a negative timeout.
                _timeout = value
            End Set
        End Property

        Public Overrides Property CommandType As CommandType
            Get
                Return _type
            End Get
            Set(ByVal value As CommandType)
                ' The value is only stored: every command runs as SQL text, whereas the
                ' framework's OleDbCommand also runs StoredProcedure and TableDirect commands.
                _type = value
            End Set
        End Property

        Public Overrides Property DesignTimeVisible As Boolean

        Public Overrides Property UpdatedRowSource As UpdateRowSource
            Get
                Return _rowSource
            End Get
            Set(ByVal value As UpdateRowSource)
                _rowSource = value
            End Set
        End Property

        Public Shadows Property Connection As OleDbConnection
            Get
                Return _connection
            End Get
            Set(ByVal value As OleDbConnection)
                _connection = value
            End Set
        End Property

        Protected Overrides Property DbConnection As DbConnection
            Get
                Return _connection
            End Get
            Set(ByVal value As DbConnection)
                _connection = CType(value, OleDbConnection)
            End Set
        End Property

        Public Shadows ReadOnly Property Parameters As OleDbParameterCollection
            Get
                Return _parameters
            End Get
        End Property

        Protected Overrides ReadOnly Property DbParameterCollection As DbParameterCollection
            Get
                Return _parameters
            End Get
        End Property

        Protected Overrides Property DbTransaction As DbTransaction
            Get
                Return _transaction
            End Get
            Set(ByVal value As DbTransaction)
                _transaction = value
            End Set
        End Property

        ''' <summary>
        ''' Does nothing in this stub; the framework's OleDbCommand tries to cancel the running
        ''' command.
        ''' </summary>
        Public Overrides Sub Cancel()
        End Sub

        ''' <summary>
        ''' Does nothing in this stub; the framework's OleDbCommand prepares the command at the
        ''' provider and throws if the connection is not open.
        ''' </summary>
        Public Overrides Sub Prepare()
        End Sub

        Protected Overrides Function CreateDbParameter() As DbParameter
            Return New OleDbParameter()
        End Function

        Public Overrides Function ExecuteNonQuery() As Integer
            Dim statements As List(Of String) = Translate(_text)
            Dim count As Integer = 0
            Dim tx As SqliteTransaction = Nothing
            ' Jet adds the columns of one ADD COLUMN list all or none.
            If statements.Count > 1 AndAlso _transaction Is Nothing Then tx = Inner().BeginTransaction()
            Try
                For Each s As String In statements
                    Using c As SqliteCommand = MakeCommand(s)
                        If tx IsNot Nothing Then c.Transaction = tx
                        ' Math.Max turns a negative count into 0, so this never returns the -1
                        ' that the framework documents for statements other than UPDATE, INSERT
                        ' and DELETE.
                        count += Math.Max(c.ExecuteNonQuery(), 0)
                    End Using
                Next
                If tx IsNot Nothing Then tx.Commit()
            Finally
                If tx IsNot Nothing Then tx.Dispose()
            End Try
            Return count
        End Function

        Public Overrides Function ExecuteScalar() As Object
            Using c As SqliteCommand = MakeCommand(Translate(_text)(0))
                Return c.ExecuteScalar()
            End Using
        End Function

        Protected Overrides Function ExecuteDbDataReader(ByVal behavior As CommandBehavior) As DbDataReader
            Return MakeCommand(Translate(_text)(0)).ExecuteReader(behavior)
        End Function

        Private Function Inner() As SqliteConnection
            If _connection Is Nothing OrElse _connection.State <> ConnectionState.Open Then
                Throw New InvalidOperationException("The command requires an open and available Connection.")
            End If
            Return _connection.Inner
        End Function

        Private Function MakeCommand(ByVal sql As String) As SqliteCommand
            Dim c As SqliteCommand = Inner().CreateCommand()
            c.CommandText = sql
            c.CommandTimeout = _timeout
            ' A transaction of any other type is ignored. The framework's OleDbCommand throws when
            ' its connection has a pending transaction that the command has not been given; this
            ' stub makes no such check.
            If TypeOf _transaction Is SqliteTransaction Then c.Transaction = CType(_transaction, SqliteTransaction)
            ' Only the values are bound, by position. Name, type, size and direction are ignored,
            ' and Output or ReturnValue parameters are never filled in as the framework fills
            ' them.
            For Each p As OleDbParameter In _parameters
                Dim sp As New SqliteParameter()
                sp.Value = If(p.Value, DBNull.Value)
                c.Parameters.Add(sp)
            Next
            Return c
        End Function

        ''' <summary>
        ''' Jet SQL that SQLite does not take, as SQLite statements: an autonumber key
        ''' (COUNTER PRIMARY KEY); a Yes/No column, which holds False where no value or Null is
        ''' given (existing rows included), as in Jet; several columns in one ALTER TABLE ... ADD COLUMN; and
        ''' ALTER TABLE ... ALTER COLUMN, which only checks that the column exists (SQLite keeps any
        ''' value in any column, so a new width or type changes nothing). Other SQL passes as it is.
        ''' </summary>
        Friend Shared Function Translate(ByVal sql As String) As List(Of String)
            Const opts As RegexOptions = RegexOptions.IgnoreCase Or RegexOptions.Singleline
            Dim result As New List(Of String)
            Dim s As String = Regex.Replace(sql.Trim(), "\bCOUNTER\s+PRIMARY\s+KEY(\s+UNIQUE)?", "INTEGER PRIMARY KEY AUTOINCREMENT", opts)
            If Regex.IsMatch(s, "^(CREATE|ALTER)\s+TABLE\b", opts) Then s = Regex.Replace(s, "\bYESNO\b", "YESNO DEFAULT 0 NOT NULL ON CONFLICT REPLACE", opts)
            Dim m As Match = Regex.Match(s, "^ALTER\s+TABLE\s+(\S+)\s+ALTER\s+COLUMN\s+(\S+)", opts)
            If m.Success Then
                result.Add("SELECT " & m.Groups(2).Value & " FROM " & m.Groups(1).Value & " LIMIT 0")
                Return result
            End If
            m = Regex.Match(s, "^ALTER\s+TABLE\s+(\S+)\s+ADD\s+COLUMN\s+(.*)$", opts)
            If Not m.Success Then
                result.Add(s)
                Return result
            End If
            ' Splits the column list at the commas outside parentheses.
            Dim depth As Integer = 0
            Dim start As Integer = 0
            Dim list As String = m.Groups(2).Value & ","
            For i As Integer = 0 To list.Length - 1
                Select Case list(i)
                    Case "("c : depth += 1
                    Case ")"c : depth -= 1
                    Case ","c
                        If depth = 0 Then
                            Dim col As String = list.Substring(start, i - start).Trim()
                            If col <> "" Then result.Add("ALTER TABLE " & m.Groups(1).Value & " ADD COLUMN " & col)
                            start = i + 1
                        End If
                End Select
            Next
            Return result
        End Function
    End Class

End Namespace
