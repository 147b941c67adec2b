Namespace XSP

    ''' <summary>
    ''' （説明）手術名マスタ (MTM_OPE_NM) のデータアクセス
    ''' </summary>
    Public Class clsMTM_OPE_NM
        Implements IDisposable

#Region "取得"
        ''' <summary>管理記号・管理番号の１件を取得する</summary>
        ''' <returns>レコード (無ければ Nothing)</returns>
        Public Function getMTM_OPE_NM_OneRec(ByVal pMngDiv As String, ByVal pMngNo As Integer) As datMTM_OPE_NM_OneRec
            ' Opens its own connection and returns Nothing when no row has this code and number.
            Using db As New XCM.clsDB(XCM.clsSysMst.ctlConfigData, False)
                Return DirectCast(clsCom.getOneRec(db, GetType(datMTM_OPE_NM_OneRec), _
                    "SELECT * FROM MTM_OPE_NM WHERE MNG_DIV = @MNG_DIV AND MNG_NO = @MNG_NO", _
                    "@MNG_DIV", pMngDiv, "@MNG_NO", pMngNo), datMTM_OPE_NM_OneRec)
            End Using
        End Function

        ''' <summary>管理記号・管理番号の１件を取得する (名称付き)</summary>
        ''' <returns>レコード (無ければ Nothing)</returns>
        Public Function getMTM_OPE_NM_PLUS_OneRec(ByVal pMngDiv As String, ByVal pMngNo As Integer) As datMTM_OPE_NM_PLUS_OneRec
            ' Same table, filter and key as the plain lookup. The result is mapped into
            ' datMTM_OPE_NM_PLUS_OneRec instead, and the DirectCast assumes getOneRec returns that
            ' type or Nothing.
            Using db As New XCM.clsDB(XCM.clsSysMst.ctlConfigData, False)
                Return DirectCast(clsCom.getOneRec(db, GetType(datMTM_OPE_NM_PLUS_OneRec), _
                    "SELECT * FROM MTM_OPE_NM WHERE MNG_DIV = @MNG_DIV AND MNG_NO = @MNG_NO", _
                    "@MNG_DIV", pMngDiv, "@MNG_NO", pMngNo), datMTM_OPE_NM_PLUS_OneRec)
            End Using
        End Function

        ''' <summary>管理記号の次の管理番号 (最大値 + 1、無ければ 1) を取得する</summary>
        Public Function getMTM_OPE_NM_MAX_MNG_NO(ByVal pMngDiv As String) As Integer
            ' Returns one more than the current maximum for the code. For example, if 3 is the
            ' largest existing number, the result is 4. Nothing is reserved, so the number is only
            ' taken when a row is inserted.
            Using db As New XCM.clsDB(XCM.clsSysMst.ctlConfigData, False)
                Return clsCom.getMaxNo(db, "SELECT MAX(MNG_NO) AS MAX_NO FROM MTM_OPE_NM WHERE MNG_DIV = @MNG_DIV", "@MNG_DIV", pMngDiv) + 1
            End Using
        End Function

        ''' <summary>ICD9CM1_CD が同じものを管理記号・管理番号順に取得する</summary>
        ''' <returns>datMTM_OPE_NM_OneRec のリスト (無ければ Nothing。呼び出し側は Nothing でデータ無しとする)</returns>
        Public Function getMTM_OPE_NM_SAME_ICD9CM_CD(ByVal pCd As String) As ArrayList
            ' Matches on ICD9CM1_CD and orders by code, then number.
            Using db As New XCM.clsDB(XCM.clsSysMst.ctlConfigData, False)
                Dim ret As ArrayList = clsCom.getList(db, GetType(datMTM_OPE_NM_OneRec), _
                    "SELECT * FROM MTM_OPE_NM WHERE ICD9CM1_CD = @CD ORDER BY MNG_DIV, MNG_NO", "@CD", pCd)
                ' An empty list becomes Nothing so callers test for Nothing alone.
                Return If(ret.Count = 0, Nothing, ret)
            End Using
        End Function
#End Region

#Region "追加"
        ''' <summary>１件追加する</summary>
        ''' <returns>追加件数</returns>
        Public Function execInsMTM_OPE_NM_OneRec(ByVal db As XCM.clsDB, ByVal pRec As Object) As Integer
            ' A missing record returns 0 without a database call.
            If pRec Is Nothing Then Return 0
            Return clsCom.execInsRec(db, "MTM_OPE_NM", GetType(datMTM_OPE_NM_OneRec), pRec)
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
