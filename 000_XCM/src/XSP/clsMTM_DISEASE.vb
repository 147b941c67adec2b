Namespace XSP

    ''' <summary>
    ''' （説明）病名マスタ (MTM_DISEASE) のデータアクセス
    ''' </summary>
    Public Class clsMTM_DISEASE
        Implements IDisposable

#Region "取得"
        ''' <summary>管理記号・管理番号の１件を取得する</summary>
        ''' <returns>レコード (無ければ Nothing)</returns>
        Public Function getMTM_DISEASE_OneRec(ByVal pMngDiv As String, ByVal pMngNo As Integer) As datMTM_DISEASE_OneRec
            ' Opens its own connection. The DirectCast assumes getOneRec returns either the
            ' requested type or Nothing.
            Using db As New XCM.clsDB(XCM.clsSysMst.ctlConfigData, False)
                Return DirectCast(clsCom.getOneRec(db, GetType(datMTM_DISEASE_OneRec), _
                    "SELECT * FROM MTM_DISEASE WHERE MNG_DIV = @MNG_DIV AND MNG_NO = @MNG_NO", _
                    "@MNG_DIV", pMngDiv, "@MNG_NO", pMngNo), datMTM_DISEASE_OneRec)
            End Using
        End Function

        ''' <summary>管理記号・管理番号の１件を取得する (分類の名称付き)</summary>
        ''' <returns>レコード (無ければ Nothing)</returns>
        Public Function getMTM_DISEASE_PLUS_OneRec(ByVal pMngDiv As String, ByVal pMngNo As Integer) As datMTM_DISEASE_PLUS_OneRec
            ' Each group name comes from the same MTM_DISEASE_GRP table, joined under a different
            ' alias and limited by GRP_KIND. This is how one table supplies the L, M, S, 300, A,
            ' B, C and DEATH names. Because the joins are LEFT, a disease whose group code has no
            ' match is still returned, with that name null.
            Using db As New XCM.clsDB(XCM.clsSysMst.ctlConfigData, False)
                Return DirectCast(clsCom.getOneRec(db, GetType(datMTM_DISEASE_PLUS_OneRec), _
                    "SELECT A.*, L.GRP_NM AS L_GRP_NM, M.GRP_NM AS M_GRP_NM, S.GRP_NM AS S_GRP_NM, G.GRP_NM AS GRP300_NM" & _
                    ", GA.GRP_NM AS A_GRP_NM, GB.GRP_NM AS B_GRP_NM, GC.GRP_NM AS C_GRP_NM, D.GRP_NM AS DEATH_GRP_NM" & _
                    " FROM MTM_DISEASE AS A" & _
                    " LEFT JOIN MTM_DISEASE_GRP AS L ON L.GRP_KIND = 'L' AND A.L_GRP_CD = L.GRP_CD" & _
                    " LEFT JOIN MTM_DISEASE_GRP AS M ON M.GRP_KIND = 'M' AND A.M_GRP_CD = M.GRP_CD" & _
                    " LEFT JOIN MTM_DISEASE_GRP AS S ON S.GRP_KIND = 'S' AND A.S_GRP_CD = S.GRP_CD" & _
                    " LEFT JOIN MTM_DISEASE_GRP AS G ON G.GRP_KIND = '300' AND A.GRP300_CD = G.GRP_CD" & _
                    " LEFT JOIN MTM_DISEASE_GRP AS GA ON GA.GRP_KIND = 'A' AND A.A_GRP_CD = GA.GRP_CD" & _
                    " LEFT JOIN MTM_DISEASE_GRP AS GB ON GB.GRP_KIND = 'B' AND A.B_GRP_CD = GB.GRP_CD" & _
                    " LEFT JOIN MTM_DISEASE_GRP AS GC ON GC.GRP_KIND = 'C' AND A.C_GRP_CD = GC.GRP_CD" & _
                    " LEFT JOIN MTM_DISEASE_GRP AS D ON D.GRP_KIND = 'DEATH' AND A.DEATH_GRP_CD = D.GRP_CD" & _
                    " WHERE A.MNG_DIV = @MNG_DIV AND A.MNG_NO = @MNG_NO", _
                    "@MNG_DIV", pMngDiv, "@MNG_NO", pMngNo), datMTM_DISEASE_PLUS_OneRec)
            End Using
        End Function

        ''' <summary>管理記号の次の管理番号 (最大値 + 1、無ければ 1) を取得する</summary>
        Public Function getMTM_DISEASE_MAX_MNG_NO(ByVal pMngDiv As String) As Integer
            ' Adds 1 to the largest MNG_NO under the code. For example, existing numbers 1, 2 and
            ' 5 give 6. The read and any later insert are separate calls on separate connections.
            Using db As New XCM.clsDB(XCM.clsSysMst.ctlConfigData, False)
                Return clsCom.getMaxNo(db, "SELECT MAX(MNG_NO) AS MAX_NO FROM MTM_DISEASE WHERE MNG_DIV = @MNG_DIV", "@MNG_DIV", pMngDiv) + 1
            End Using
        End Function

        ''' <summary>ICD10_CD が同じものを管理記号・管理番号順に取得する</summary>
        ''' <returns>datMTM_DISEASE_OneRec のリスト (無ければ Nothing。呼び出し側は Nothing でデータ無しとする)</returns>
        Public Function getMTM_DISEASE_SAME_ICD10_CD(ByVal pCd As String) As ArrayList
            ' Rows sharing the ICD10 code are ordered by code, then number, so the first entry is
            ' the lowest code and number.
            Using db As New XCM.clsDB(XCM.clsSysMst.ctlConfigData, False)
                Dim ret As ArrayList = clsCom.getList(db, GetType(datMTM_DISEASE_OneRec), _
                    "SELECT * FROM MTM_DISEASE WHERE ICD10_CD = @CD ORDER BY MNG_DIV, MNG_NO", "@CD", pCd)
                ' An empty result becomes Nothing so callers test a single case for "no data".
                ' This step relies on getList returning a list object rather than Nothing.
                Return If(ret.Count = 0, Nothing, ret)
            End Using
        End Function
#End Region

#Region "追加"
        ''' <summary>１件追加する</summary>
        ''' <returns>追加件数</returns>
        Public Function execInsMTM_DISEASE_OneRec(ByVal db As XCM.clsDB, ByVal pRec As Object) As Integer
            ' A missing record returns 0 without touching the database. Unlike the ward insert, no
            ' updater stamp is applied here.
            If pRec Is Nothing Then Return 0
            Return clsCom.execInsRec(db, "MTM_DISEASE", GetType(datMTM_DISEASE_OneRec), pRec)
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
