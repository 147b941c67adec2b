Namespace XSP

    ''' <summary>
    ''' （説明）前回値 (XTI_LASTVALUE) のデータアクセス
    ''' </summary>
    Public Class clsXTI_LASTVALUE
        Implements IDisposable

#Region "取得"
        ''' <summary>
        ''' サインインしている利用者の、指定の画面で保存された前回値 (修飾語など) を取得する
        ''' </summary>
        ''' <param name="pFormId">画面ID</param>
        ''' <returns>datXTI_LASTVALUE のリスト</returns>
        Public Function getLastValueMdfr(ByVal pFormId As String) As ArrayList
            Using db As New XCM.clsDB(XCM.clsSysMst.ctlConfigData, False)
                Return clsCom.getList(db, GetType(datXTI_LASTVALUE), _
                    "SELECT OBJECT_NM, LASTVALUE FROM XTI_LASTVALUE WHERE USER_ID = @USER_ID AND FORM_ID = @FORM_ID ORDER BY OBJECT_NM", _
                    "@USER_ID", XCM.clsSysMst.ctlConfigData.LoginUserId, "@FORM_ID", pFormId)
            End Using
        End Function
#End Region

#Region "破棄"
        Public Sub Dispose() Implements IDisposable.Dispose
        End Sub
#End Region

    End Class

End Namespace
