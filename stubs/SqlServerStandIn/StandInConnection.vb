' SQL Server の代役 (接続)。
' SQL Server への接続に代わり、接続文字列のまま MariaDB へ接続する (MySqlConnector)。
' 開くたびにセッションの sql_mode へ PIPES_AS_CONCAT (|| を文字列連結に) を加える。

''' <summary>SQL Server の代役: 接続</summary>
Public NotInheritable Class StandInConnection
    Inherits DbConnection

    ''' <summary>MariaDB への接続</summary>
    Friend ReadOnly Inner As New MySqlConnection()

    Public Overrides Property ConnectionString As String
        Get
            Return Inner.ConnectionString
        End Get
        Set(value As String)
            Inner.ConnectionString = value
        End Set
    End Property

    Public Overrides ReadOnly Property Database As String
        Get
            Return Inner.Database
        End Get
    End Property

    Public Overrides ReadOnly Property DataSource As String
        Get
            Return Inner.DataSource
        End Get
    End Property

    Public Overrides ReadOnly Property ServerVersion As String
        Get
            Return Inner.ServerVersion
        End Get
    End Property

    Public Overrides ReadOnly Property State As ConnectionState
        Get
            Return Inner.State
        End Get
    End Property

    Public Overrides Sub ChangeDatabase(databaseName As String)
        Inner.ChangeDatabase(databaseName)
    End Sub

    Public Overrides Sub Open()
        Inner.Open()
        Using cmd As New MySqlCommand("SET SESSION sql_mode = CONCAT(@@SESSION.sql_mode, ',PIPES_AS_CONCAT')", Inner)
            cmd.ExecuteNonQuery()
        End Using
    End Sub

    Public Overrides Sub Close()
        Inner.Close()
    End Sub

    Protected Overrides Function BeginDbTransaction(isolationLevel As IsolationLevel) As DbTransaction
        ' Returns a MySqlTransaction, so casting it to SqlTransaction fails, unlike SqlConnection.
        Return Inner.BeginTransaction(isolationLevel)
    End Function

    Protected Overrides Function CreateDbCommand() As DbCommand
        Return New StandInCommand() With {.Connection = Me}
    End Function

    Protected Overrides Sub Dispose(disposing As Boolean)
        If disposing Then Inner.Dispose()
        MyBase.Dispose(disposing)
    End Sub

End Class
