Namespace XCM

    ''' <summary>
    ''' （説明）前回値 (XTI_LASTVALUE) のデータアクセス
    ''' </summary>
    Public Class clsXTI_LASTVALUE
        Implements IDisposable

        ''' <summary>前回値を読む利用者</summary>
        Private ReadOnly _userId As String

#Region "コンストラクタ"
        ''' <param name="pForm">呼び出す画面 (その画面を開いた利用者の前回値を読む)</param>
        Public Sub New(ByVal pForm As frmBase)
            _userId = If(pForm._userID, clsSysMst.getLoginId())
        End Sub
#End Region

#Region "取得"
        ''' <summary>
        ''' 利用者が指定の画面で保存した前回値 (修飾語など) を項目名順に取得する
        ''' </summary>
        ''' <param name="pFormId">画面ID</param>
        ''' <returns>datXTI_LASTVALUE のリスト</returns>
        Public Function getLastValueMdfr(ByVal pFormId As String) As ArrayList
            Dim ret As New ArrayList
            Using db As New clsDB(clsSysMst.ctlConfigData, False)
                db.setSQL("SELECT OBJECT_NM, LASTVALUE FROM XTI_LASTVALUE WHERE USER_ID = @USER_ID AND FORM_ID = @FORM_ID ORDER BY OBJECT_NM", False)
                db.setParam("@USER_ID", clsDB.SqlDBType.Varchar)
                db.setVal("@USER_ID", _userId, False)
                db.setParam("@FORM_ID", clsDB.SqlDBType.Varchar)
                db.setVal("@FORM_ID", pFormId, False)
                db.execQuery(GetType(datXTI_LASTVALUE), ret, False)
            End Using
            Return ret
        End Function
#End Region

#Region "破棄"
        Public Sub Dispose() Implements IDisposable.Dispose
        End Sub
#End Region

    End Class

End Namespace
