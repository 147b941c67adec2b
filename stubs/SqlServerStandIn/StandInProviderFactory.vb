' SQL Server の代役 (ADO.NET プロバイダの入口)。
' 本来の SQL Server プロバイダに代わり、設定ファイルの DbProviderFactory から読み込まれる。
' 接続・コマンド・パラメータ・データアダプタを作り、SQL は実行時に MariaDB 向けに書き換える (TSqlRewriter)。

''' <summary>SQL Server の代役プロバイダ</summary>
Public NotInheritable Class StandInProviderFactory
    Inherits DbProviderFactory

    ''' <summary>唯一のインスタンス (clsDB が型名から取得する)</summary>
    Public Shared ReadOnly Instance As New StandInProviderFactory()

    Private Sub New()
    End Sub

    Public Overrides Function CreateConnection() As DbConnection
        Return New StandInConnection()
    End Function

    Public Overrides Function CreateCommand() As DbCommand
        Return New StandInCommand()
    End Function

    ''' <summary>パラメータ (MariaDB のものをそのまま使う。値の型で渡す)</summary>
    Public Overrides Function CreateParameter() As DbParameter
        Return New MySqlParameter()
    End Function

    Public Overrides Function CreateDataAdapter() As DbDataAdapter
        Return New StandInDataAdapter()
    End Function

End Class

''' <summary>SQL Server の代役: データアダプタ (SelectCommand の DataReader から DataTable を埋める)</summary>
Public NotInheritable Class StandInDataAdapter
    Inherits DbDataAdapter
End Class
