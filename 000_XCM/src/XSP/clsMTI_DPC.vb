Namespace XSP

    ''' <summary>
    ''' （説明）ＤＰＣ情報 (MTI_DPC) のデータアクセス
    ''' </summary>
    Public Class clsMTI_DPC
        Implements IDisposable

#Region "削除"
        ''' <summary>
        ''' 入院日・診療科・様式年 (キー) の一致するＤＰＣ情報を削除する
        ''' </summary>
        ''' <param name="pHspDt">入院日 (日付の文字列)</param>
        ''' <param name="pDeptCd">診療科コード</param>
        ''' <param name="pModelYear">様式年 (キー)</param>
        ''' <returns>削除件数</returns>
        Public Function delDPCInfo(ByVal db As XCM.clsDB, ByVal pPatientNo As String, ByVal pHspDt As String, _
                                   ByVal pDeptCd As String, ByVal pModelYear As String) As Integer
            Dim hspDt As Date
            If Not Date.TryParse(pHspDt, hspDt) Then Return 0
            Return clsCom.execSQL(db, _
                "DELETE FROM MTI_DPC WHERE PATIENT_NO = @PATIENT_NO AND HSP_DT = @HSP_DT" & _
                " AND DEPT_CD = @DEPT_CD AND MODEL_YEAR = @MODEL_YEAR", _
                "@PATIENT_NO", pPatientNo, "@HSP_DT", hspDt, "@DEPT_CD", pDeptCd, "@MODEL_YEAR", pModelYear)
        End Function

        ''' <summary>
        ''' 患者のＤＰＣ情報をすべて削除する
        ''' </summary>
        ''' <returns>削除件数</returns>
        Public Function delDPCInfo(ByVal db As XCM.clsDB, ByVal pPatientNo As String) As Integer
            Return clsCom.execDelKey(db, "MTI_DPC", pPatientNo)
        End Function
#End Region

#Region "破棄"
        Public Sub Dispose() Implements IDisposable.Dispose
        End Sub
#End Region

    End Class

End Namespace
