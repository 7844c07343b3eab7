' Stand-in for the Jet 4.0 OLE DB provider (System.Data.OleDb), which Mono does not implement.
' It holds only the members that the program calls and hands the work on to Mono.Data.Sqlite:
' the Data Source of a Jet connection string names the data file, an SQLite database.

Imports Mono.Data.Sqlite

Namespace Global.System.Data.OleDb

    Public Class OleDbConnection
        Implements IDisposable

        Friend Inner As SqliteConnection

        Public Property ConnectionString As String

        ''' <summary>
        ''' Data Source of a Jet connection string.
        ''' </summary>
        Friend Shared Function Func_DataSource(ByVal JetConnectionString As String) As String
            Dim Builder As New Common.DbConnectionStringBuilder
            Builder.ConnectionString = JetConnectionString
            Return CStr(Builder("Data Source"))
        End Function

        ' A missing file fails, as it does with Jet.
        Public Sub Open()
            Dim Builder As New SqliteConnectionStringBuilder
            Builder.DataSource = Func_DataSource(ConnectionString)
            Builder.FailIfMissing = True
            Inner = New SqliteConnection(Builder.ConnectionString)
            Inner.Open()
        End Sub

        Public Function BeginTransaction() As OleDbTransaction
            Return New OleDbTransaction(Inner.BeginTransaction())
        End Function

        Public Function CreateCommand() As OleDbCommand
            Return New OleDbCommand("", Me)
        End Function

        Public Sub Close()
            If Inner IsNot Nothing Then Inner.Close()
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
            Close()
        End Sub

    End Class


    Public Class OleDbCommand
        Implements IDisposable

        Public Property CommandText As String
        Public Property Connection As OleDbConnection
        ' SQLite runs every command of the connection inside its open transaction.
        Public Property Transaction As OleDbTransaction
        Public ReadOnly Property Parameters As New OleDbParameterCollection

        Public Sub New()
        End Sub

        Public Sub New(ByVal CommandText As String, ByVal Connection As OleDbConnection)
            Me.CommandText = CommandText
            Me.Connection = Connection
        End Sub

        ' ? placeholders bind by position, as in OLE DB, whatever name a parameter was given.
        Private Function Func_Command() As SqliteCommand
            Dim Cmd As New SqliteCommand(CommandText, Connection.Inner)
            For Each Value As Object In Parameters
                Cmd.Parameters.Add(New SqliteParameter With {.Value = Value})
            Next
            Return Cmd
        End Function

        Public Function ExecuteReader() As OleDbDataReader
            Return New OleDbDataReader(Func_Command().ExecuteReader())
        End Function

        Public Function ExecuteNonQuery() As Integer
            Using Cmd As SqliteCommand = Func_Command()
                Return Cmd.ExecuteNonQuery()
            End Using
        End Function

        Public Sub Dispose() Implements IDisposable.Dispose
        End Sub

    End Class


    Public Class OleDbTransaction

        Private Inner As SqliteTransaction

        Friend Sub New(ByVal Inner As SqliteTransaction)
            Me.Inner = Inner
        End Sub

        Public Sub Commit()
            Inner.Commit()
        End Sub

        Public Sub Rollback()
            Inner.Rollback()
        End Sub

    End Class


    ''' <summary>
    ''' The values of a command's parameters, in the order of its ? placeholders.
    ''' </summary>
    Public Class OleDbParameterCollection
        Inherits Collections.Generic.List(Of Object)

        Public Sub AddWithValue(ByVal ParameterName As String, ByVal Value As Object)
            Add(Value)
        End Sub

    End Class


    Public Class OleDbDataReader

        Private Inner As SqliteDataReader

        Friend Sub New(ByVal Inner As SqliteDataReader)
            Me.Inner = Inner
        End Sub

        ' Set by Read. As with OLE DB, a column can be read only while the reader is on a row.
        Private OnRow As Boolean

        Public Function Read() As Boolean
            OnRow = Inner.Read()
            Return OnRow
        End Function

        Public Function GetValue(ByVal Ordinal As Integer) As Object
            If Not OnRow Then Throw New InvalidOperationException("There is no current row.")
            Return Inner.GetValue(Ordinal)
        End Function

        Public Sub Close()
            Inner.Close()
        End Sub

    End Class

End Namespace
