Namespace XCM

    ''' <summary>
    ''' （説明）患者の起動状態 (XTI_START_STATUS)
    ''' </summary>
    ''' <remarks>
    ''' 患者を開いている画面を端末・利用者・画面ごとに1行で持つ。
    ''' 同じ患者を他の端末・利用者が開いているときは開けない。frmBase.setStartStatus などが使う。
    ''' </remarks>
    Public Class clsStartStatus

        ''' <summary>
        ''' 起動状態1件
        ''' </summary>
        Public Class datStartStatus
            Public HOST_NM As String
            Public USER_ID As String
            Public FORM_ID As String
            Public PATIENT_NO As String
            Public START_DT As Date
        End Class

        ''' <summary>
        ''' 起動状態を登録する
        ''' </summary>
        ''' <param name="pFormId">画面ID</param>
        ''' <param name="pPatientNo">患者番号 (Nothing:患者未定)</param>
        ''' <returns>Nothing:登録した それ以外:この患者を開いている他の起動状態</returns>
        Public Shared Function setStatus(ByVal pFormId As String, ByVal pPatientNo As String) As datStartStatus
            Return Nothing
        End Function

        ''' <summary>
        ''' 起動状態の患者を変える
        ''' </summary>
        ''' <returns>Nothing:変えた それ以外:この患者を開いている他の起動状態</returns>
        Public Shared Function updStatus(ByVal pFormId As String, ByVal pPatientNo As String) As datStartStatus
            Return Nothing
        End Function

        ''' <summary>
        ''' 起動状態を消す
        ''' </summary>
        Public Shared Sub delStatus(ByVal pFormId As String)
        End Sub

    End Class

End Namespace
