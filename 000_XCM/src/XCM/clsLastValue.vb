Namespace XCM

    ''' <summary>
    ''' （説明）前回値 (XTI_LASTVALUE) の読み書き
    ''' </summary>
    ''' <remarks>frmBase.SaveLastValue / LoadLastValue / getLoadLastValue が使う。キーは 利用者・画面ID・項目名。</remarks>
    Public Class clsLastValue

        ''' <summary>
        ''' 前回値を保存する (同じ項目は置き換える)
        ''' </summary>
        ''' <param name="pFormId">画面ID</param>
        ''' <param name="pValues">項目名 (Key) と値 (Value)</param>
        Public Shared Sub saveValues(ByVal pFormId As String, ByVal pValues As List(Of DictionaryEntry))
        End Sub

        ''' <summary>
        ''' 前回値を読む
        ''' </summary>
        ''' <param name="pFormId">画面ID</param>
        ''' <returns>項目名 → 値</returns>
        Public Shared Function loadValues(ByVal pFormId As String) As Hashtable
            Return New Hashtable
        End Function

    End Class

End Namespace
