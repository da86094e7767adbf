' Stand-in for System.Data.OleDb with the Jet provider, which Mono does not have ("OleDb is not
' implemented"). A global namespace Data.OleDb is found before System.Data.OleDb, so ClsDB's
' "Data.OleDb.OleDbConnection" comes here. The classes hand the SQL to Mono.Data.Sqlite: the Jet
' connection string's Data Source is opened as an SQLite file. Parameters are positional (?).
Imports Mono.Data.Sqlite

Namespace Data.OleDb

    Public Class OleDbConnection
        Implements IDisposable

        Friend ReadOnly Inner As New SqliteConnection

        Public Sub New()
        End Sub

        Public Sub New(ByVal connectionString As String)
            Me.ConnectionString = connectionString
        End Sub

        Public Property ConnectionString() As String
            Get
                Return Inner.ConnectionString
            End Get
            Set(ByVal value As String)
                Inner.ConnectionString = value
            End Set
        End Property

        Public Function CreateCommand() As OleDbCommand
            Return New OleDbCommand(Me)
        End Function

        Public Function BeginTransaction() As OleDbTransaction
            Return New OleDbTransaction(Inner.BeginTransaction())
        End Function

        Public Sub Open()
            Inner.Open()
        End Sub

        Public Sub Close()
            Inner.Close()
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
            Inner.Dispose()
        End Sub

    End Class

    Public Class OleDbTransaction
        Implements IDisposable

        Friend ReadOnly Inner As SqliteTransaction

        Friend Sub New(ByVal inner As SqliteTransaction)
            Me.Inner = inner
        End Sub

        Public Sub Commit()
            Inner.Commit()
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
            Inner.Dispose()
        End Sub

    End Class

    Public Class OleDbCommand
        Implements IDisposable

        Friend ReadOnly Inner As SqliteCommand

        Public Sub New(ByVal sql As String, ByVal connection As OleDbConnection)
            Me.New(connection)
            Me.CommandText = sql
        End Sub

        Friend Sub New(ByVal connection As OleDbConnection)
            Inner = connection.Inner.CreateCommand()
            Parameters = New OleDbParameterCollection(Inner)
        End Sub

        Public Property CommandText() As String
            Get
                Return Inner.CommandText
            End Get
            Set(ByVal value As String)
                Inner.CommandText = value
            End Set
        End Property

        ''' <summary>
        ''' This property is write-only in this stub, and setting it to Nothing fails on
        ''' value.Inner; System.Data.OleDb's Transaction can also be read and accepts Nothing.
        ''' </summary>
        Public WriteOnly Property Transaction() As OleDbTransaction
            Set(ByVal value As OleDbTransaction)
                Inner.Transaction = value.Inner
            End Set
        End Property

        Public ReadOnly Property Parameters() As OleDbParameterCollection

        Public Function ExecuteNonQuery() As Integer
            Return Inner.ExecuteNonQuery()
        End Function

        Public Sub Dispose() Implements IDisposable.Dispose
            Inner.Dispose()
        End Sub

    End Class

    ''' <summary>
    ''' Values bind in the order they are added, to the ? marks of the SQL; names are ignored.
    ''' </summary>
    Public Class OleDbParameterCollection

        Private ReadOnly _cmd As SqliteCommand

        Friend Sub New(ByVal cmd As SqliteCommand)
            _cmd = cmd
        End Sub

        ''' <summary>
        ''' In this stub the method is a Sub and returns nothing, unlike System.Data.OleDb, whose
        ''' AddWithValue returns the OleDbParameter it added.
        ''' </summary>
        Public Sub AddWithValue(ByVal name As String, ByVal value As Object)
            Dim p As New SqliteParameter
            p.Value = value
            _cmd.Parameters.Add(p)
        End Sub

        Public Sub Clear()
            _cmd.Parameters.Clear()
        End Sub

    End Class

    Public Class OleDbDataAdapter
        Implements IDisposable

        Private ReadOnly _inner As SqliteDataAdapter

        Public Sub New(ByVal selectCommand As OleDbCommand)
            _inner = New SqliteDataAdapter(selectCommand.Inner)
        End Sub

        Public Function Fill(ByVal dt As DataTable) As Integer
            Return _inner.Fill(dt)
        End Function

        Public Sub Dispose() Implements IDisposable.Dispose
            _inner.Dispose()
        End Sub

    End Class

End Namespace
