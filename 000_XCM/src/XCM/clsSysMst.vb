Namespace XCM

    ''' <summary>
    ''' （説明）システム共通情報 (設定、ログ、環境値)
    ''' </summary>
    Public Class clsSysMst

        ''' <summary>設定ファイルの内容 (初回参照時に読み込む)</summary>
        Public Shared Property ctlConfigData As clsConfigData
            Get
                If _ctlConfigData Is Nothing Then _ctlConfigData = clsConfigData.Load()
                Return _ctlConfigData
            End Get
            Set(ByVal value As clsConfigData)
                _ctlConfigData = value
            End Set
        End Property
        Private Shared _ctlConfigData As clsConfigData

    End Class

End Namespace
