' SQL Server の代役 (コマンド)。
' SQL Server のコマンドに代わり、実行の時点で SQL 文を MariaDB 向けに書き換えて (TSqlRewriter) MariaDB で実行する。
' パラメータは MariaDB のもの (MySqlParameter) をそのまま渡す。

''' <summary>SQL Server の代役: コマンド</summary>
Public NotInheritable Class StandInCommand
    Inherits DbCommand

    ''' <summary>MariaDB のコマンド</summary>
    Private ReadOnly mInner As New MySqlCommand()
    Private mConnection As StandInConnection

    Public Overrides Property CommandText As String = ""
    Public Overrides Property CommandTimeout As Integer
        Get
            Return mInner.CommandTimeout
        End Get
        Set(value As Integer)
            mInner.CommandTimeout = value
        End Set
    End Property
    ''' <summary>
    ''' CommandType is never passed to the MariaDB command, so StoredProcedure runs the text as a
    ''' plain statement, unlike SqlCommand.
    ''' </summary>
    Public Overrides Property CommandType As CommandType = CommandType.Text
    Public Overrides Property DesignTimeVisible As Boolean
    Public Overrides Property UpdatedRowSource As UpdateRowSource = UpdateRowSource.None

    Protected Overrides Property DbConnection As DbConnection
        Get
            Return mConnection
        End Get
        Set(value As DbConnection)
            mConnection = CType(value, StandInConnection)
            mInner.Connection = If(mConnection Is Nothing, Nothing, mConnection.Inner)
        End Set
    End Property

    Protected Overrides ReadOnly Property DbParameterCollection As DbParameterCollection
        Get
            Return mInner.Parameters
        End Get
    End Property

    Protected Overrides Property DbTransaction As DbTransaction
        Get
            Return mInner.Transaction
        End Get
        Set(value As DbTransaction)
            mInner.Transaction = CType(value, MySqlTransaction)
        End Set
    End Property

    Public Overrides Sub Cancel()
        mInner.Cancel()
    End Sub

    ''' <summary>
    ''' Does nothing, unlike SqlCommand, which prepares the statement on the server.
    ''' </summary>
    Public Overrides Sub Prepare()
    End Sub

    Protected Overrides Function CreateDbParameter() As DbParameter
        Return New MySqlParameter()
    End Function

    Public Overrides Function ExecuteNonQuery() As Integer
        Return Ready().ExecuteNonQuery()
    End Function

    Public Overrides Function ExecuteScalar() As Object
        Return Ready().ExecuteScalar()
    End Function

    Protected Overrides Function ExecuteDbDataReader(behavior As CommandBehavior) As DbDataReader
        Return Ready().ExecuteReader(behavior)
    End Function

    ''' <summary>SQL 文を書き換えて MariaDB のコマンドを返す</summary>
    Private Function Ready() As MySqlCommand
        mInner.CommandText = TSqlRewriter.Rewrite(CommandText)
        Return mInner
    End Function

    Protected Overrides Sub Dispose(disposing As Boolean)
        If disposing Then mInner.Dispose()
        MyBase.Dispose(disposing)
    End Sub

End Class
