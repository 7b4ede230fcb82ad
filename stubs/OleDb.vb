' Stand-in for the Jet engine behind System.Data.OleDb, which does not exist here (Mono's OleDb
' is not implemented). It has only what UpdateDB calls, and hands the work to Mono's SQLite
' provider: the database file is the connection string's Data Source.
Imports Mono.Data.Sqlite

Namespace Global.System.Data.OleDb

    Public Class OleDbConnection
        Friend ReadOnly m_Connection As SqliteConnection

        Public Sub New(ByVal connectionString As String)
            For Each part As String In connectionString.Split(";"c)
                If part.Trim().StartsWith("Data Source=", StringComparison.OrdinalIgnoreCase) Then
                    m_Connection = New SqliteConnection("Data Source=" + part.Substring(part.IndexOf("="c) + 1).Trim())
                End If
            Next
        End Sub

        Public Sub Open()
            m_Connection.Open()
        End Sub

        Public Function BeginTransaction() As OleDbTransaction
            Return New OleDbTransaction(m_Connection.BeginTransaction())
        End Function

        Public Sub Close()
            m_Connection.Close()
        End Sub
    End Class

    Public Class OleDbTransaction
        Friend ReadOnly m_Transaction As SqliteTransaction

        Friend Sub New(ByVal transaction As SqliteTransaction)
            m_Transaction = transaction
        End Sub

        Public Sub Commit()
            m_Transaction.Commit()
        End Sub

        Public Sub Rollback()
            m_Transaction.Rollback()
        End Sub
    End Class

    Public Class OleDbCommand
        Private ReadOnly m_Command As New SqliteCommand()

        ' Jet's "delete * from" is SQLite's "delete from"; '?' parameters bind in the order added.
        Public Sub New(ByVal sql As String)
            m_Command.CommandText = sql.Replace("delete * from", "delete from")
        End Sub

        Public WriteOnly Property Connection() As OleDbConnection
            Set(ByVal value As OleDbConnection)
                m_Command.Connection = value.m_Connection
            End Set
        End Property

        Public WriteOnly Property Transaction() As OleDbTransaction
            Set(ByVal value As OleDbTransaction)
                m_Command.Transaction = value.m_Transaction
            End Set
        End Property

        Public ReadOnly Property Parameters() As SqliteParameterCollection
            Get
                Return m_Command.Parameters
            End Get
        End Property

        Public Function ExecuteNonQuery() As Integer
            Return m_Command.ExecuteNonQuery()
        End Function
    End Class

End Namespace
