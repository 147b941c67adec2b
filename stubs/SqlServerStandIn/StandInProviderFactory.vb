' SQL Server の代役 (ADO.NET プロバイダの入口)。
' 本来の SQL Server プロバイダに代わり、設定ファイルの DbProviderFactory から読み込まれる。
' 接続を作る。コマンドは接続から作り、SQL は実行時に MariaDB 向けに書き換える (TSqlRewriter)。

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

End Class
