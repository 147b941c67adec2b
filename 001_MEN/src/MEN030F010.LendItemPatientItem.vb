Partial Public Class MEN030F010

#Region "プロパティ"

    ''' <summary>
    ''' 貸与品（患者）データ（既定のプロパティ：Me(患者番号, 入退院歴番号, CH番号) の形で使用）
    ''' </summary>
    ''' <param name="pPatientNo">患者番号</param>
    ''' <param name="pHspHistoryNo">入退院歴番号</param>
    ''' <param name="pChNo">CH番号</param>
    ''' <remarks>LendItemPatient(pPatientNo, pHspHistoryNo, pChNo) と同じ。</remarks>
    Default Public Overloads Property Item(ByVal pPatientNo As String, ByVal pHspHistoryNo As Integer, ByVal pChNo As Integer) As XSP.datMTI_LENDITM_OneRec
        Get
            Return LendItemPatient(pPatientNo, pHspHistoryNo, pChNo)
        End Get
        Set(ByVal value As XSP.datMTI_LENDITM_OneRec)
            LendItemPatient(pPatientNo, pHspHistoryNo, pChNo) = value
        End Set
    End Property

#End Region

End Class
