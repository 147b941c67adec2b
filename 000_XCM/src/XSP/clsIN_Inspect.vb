Namespace XSP

    ''' <summary>
    ''' （説明）監査対象 (患者・入退院・科歴のキー)
    ''' </summary>
    ''' <remarks>監査登録画面 XSP160F010 に渡す対象の１件</remarks>
    Public Class clsIN_Inspect

        ''' <summary>患者番号</summary>
        Public Property PatientNo As String
        ''' <summary>入退院歴番号</summary>
        Public Property HspHistoryNo As Integer
        ''' <summary>科歴番号</summary>
        Public Property ChNo As Integer

        ''' <summary>
        ''' 監査対象を作る
        ''' </summary>
        Public Sub New(ByVal pPatientNo As String, ByVal pHspHistoryNo As Integer, ByVal pChNo As Integer)
            ' Values are stored exactly as given; the patient number is not checked for Nothing or
            ' empty, and neither number is range-checked.
            PatientNo = pPatientNo
            HspHistoryNo = pHspHistoryNo
            ChNo = pChNo
        End Sub

    End Class

End Namespace
