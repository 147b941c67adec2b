Namespace XSP

    ''' <summary>
    ''' （説明）利用者 (XTM_USER) と利用者権限 (XTM_USER_AUTHORITY) のデータアクセス
    ''' </summary>
    Public Class clsXTM_USER
        Implements IDisposable

#Region "列挙型"
        ''' <summary>権限 (値は XTM_USER_AUTHORITY.AUTHORITY_CD)</summary>
        Public Enum Enum_Authority
            ''' <summary>操作</summary>
            eOperation = 1
            ''' <summary>入退院歴参照 (病歴ナビ)</summary>
            eHspReference = 2
            ''' <summary>バーコード印刷</summary>
            eBarcodePrint = 3
            ''' <summary>マスタ登録</summary>
            eMstUpd = 4
            ''' <summary>処称管理状況 登録</summary>
            eShoshoManageEntry = 5
            ''' <summary>処称管理状況 参照</summary>
            eShoshoManageReference = 6
            ''' <summary>処称管理状況 看護</summary>
            eShoshoManageNurse = 7
            ''' <summary>監査登録</summary>
            CST_AU_KANSA_REGIST = 8
            ''' <summary>検勘表</summary>
            eKenkanhyou = 9
            ''' <summary>補助項目</summary>
            ASST = 10
        End Enum
#End Region

#Region "取得"
        ''' <summary>
        ''' サインインしている利用者が権限を持つか
        ''' </summary>
        ''' <param name="pAuthority">権限</param>
        ''' <returns>True: 持つ</returns>
        Public Function getAuthority(ByVal pAuthority As Enum_Authority) As Boolean
            Using db As New XCM.clsDB(XCM.clsSysMst.ctlConfigData, False)
                ' The INNER JOIN counts only authority rows belonging to the signed-in user, taken
                ' from getLoginId. The enum is passed as its numeric AUTHORITY_CD value, for
                ' example eMstUpd as 4.
                Dim dt As DataTable = clsCom.getTable(db, _
                    "SELECT COUNT(*) AS CNT FROM XTM_USER AS A" & _
                    " INNER JOIN XTM_USER_AUTHORITY AS B ON A.USER_ID = B.USER_ID" & _
                    " WHERE A.USER_ID = @USER_ID AND B.AUTHORITY_CD = @AUTHORITY_CD", _
                    "@USER_ID", XCM.clsSysMst.getLoginId(), "@AUTHORITY_CD", pAuthority)
                ' COUNT(*) always yields exactly one row, so Rows(0) exists even when nothing
                ' matches. Any count above zero, including duplicates, means the authority is
                ' granted.
                Return Convert.ToInt32(dt.Rows(0)("CNT")) > 0
            End Using
        End Function
#End Region

#Region "破棄"
        ''' <summary>
        ''' Holds no resources.
        ''' </summary>
        Public Sub Dispose() Implements IDisposable.Dispose
        End Sub
#End Region

    End Class

End Namespace
