Namespace XSP

    ''' <summary>
    ''' （説明）共通処理: 帳票ファイルのパス
    ''' </summary>
    Partial Public Class clsCom

        ''' <summary>
        ''' 帳票ファイル名を帳票フォルダ (設定 ReportDir) のフルパスにする
        ''' </summary>
        ''' <param name="pFileNm">帳票ファイル名</param>
        Public Function setReportPath(ByVal pFileNm As String) As String
            Return System.IO.Path.Combine(XCM.clsSysMst.ctlConfigData.ReportDir, pFileNm)
        End Function

    End Class

End Namespace
