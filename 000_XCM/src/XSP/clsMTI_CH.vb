Namespace XSP

    ''' <summary>
    ''' （説明）科歴情報 (MTI_CH) のデータアクセス
    ''' </summary>
    Public Class clsMTI_CH
        Implements IDisposable

#Region "取得"
        ''' <summary>
        ''' １科歴分の科歴情報 (マスタ名称付き) を取得する
        ''' </summary>
        ''' <returns>レコード (無ければ Nothing)</returns>
        Public Function getChPlusOneRec(ByVal db As XCM.clsDB, ByVal pPatientNo As String, _
                                        ByVal pHspHistoryNo As Integer, ByVal pChNo As Integer) As datMTI_CH_PLUS_OneRec
            Return DirectCast(clsCom.getOneRec(db, GetType(datMTI_CH_PLUS_OneRec), _
                sqlMTI_CH.sqlSelChPlus & _
                " WHERE A.PATIENT_NO = @PATIENT_NO AND A.HSP_HISTORY_NO = @HSP_HISTORY_NO AND A.CH_NO = @CH_NO", _
                "@PATIENT_NO", pPatientNo, "@HSP_HISTORY_NO", pHspHistoryNo, "@CH_NO", pChNo), datMTI_CH_PLUS_OneRec)
        End Function

        ''' <summary>
        ''' １入退院分で指定のフラグ (入院時・退院時・主科) が立つ科歴を取得する (複数あれば科歴番号の大きいもの)
        ''' </summary>
        ''' <returns>レコード (無ければ Nothing)</returns>
        Public Function getChPlusFlg(ByVal db As XCM.clsDB, ByVal pPatientNo As String, _
                                     ByVal pHspHistoryNo As Integer, ByVal pFlg As sqlMTI_CH.Enum_Flg) As datMTI_CH_PLUS_OneRec
            Dim col As String
            Select Case pFlg
                Case sqlMTI_CH.Enum_Flg.Hsp : col = "A.HSP_FLG"
                Case sqlMTI_CH.Enum_Flg.OutHsp : col = "A.OUT_HSP_FLG"
                Case Else : col = "A.MAIN_DPM_FLG"
            End Select
            Return DirectCast(clsCom.getOneRec(db, GetType(datMTI_CH_PLUS_OneRec), _
                sqlMTI_CH.sqlSelChPlus & _
                " WHERE A.PATIENT_NO = @PATIENT_NO AND A.HSP_HISTORY_NO = @HSP_HISTORY_NO AND " & col & " <> 0" & _
                " ORDER BY A.CH_NO DESC", _
                "@PATIENT_NO", pPatientNo, "@HSP_HISTORY_NO", pHspHistoryNo), datMTI_CH_PLUS_OneRec)
        End Function

        ''' <summary>
        ''' １入退院分の科歴情報 (マスタ名称付き) を科歴番号順に取得する
        ''' </summary>
        ''' <returns>datMTI_CH_PLUS_OneRec のリスト</returns>
        Public Function getChPlusHsp(ByVal db As XCM.clsDB, ByVal pPatientNo As String, _
                                     ByVal pHspHistoryNo As Integer) As ArrayList
            Return clsCom.getList(db, GetType(datMTI_CH_PLUS_OneRec), _
                sqlMTI_CH.sqlSelChPlus & _
                " WHERE A.PATIENT_NO = @PATIENT_NO AND A.HSP_HISTORY_NO = @HSP_HISTORY_NO ORDER BY A.CH_NO", _
                "@PATIENT_NO", pPatientNo, "@HSP_HISTORY_NO", pHspHistoryNo)
        End Function

        ''' <summary>
        ''' １患者分の科歴情報 (マスタ名称付き) を入退院歴番号・科歴番号順に取得する
        ''' </summary>
        ''' <returns>datMTI_CH_PLUS_OneRec のリスト</returns>
        Public Function getChPlusPatient(ByVal db As XCM.clsDB, ByVal pPatientNo As String) As ArrayList
            Return clsCom.getList(db, GetType(datMTI_CH_PLUS_OneRec), _
                sqlMTI_CH.sqlSelChPlus & " WHERE A.PATIENT_NO = @PATIENT_NO ORDER BY A.HSP_HISTORY_NO, A.CH_NO", _
                "@PATIENT_NO", pPatientNo)
        End Function

        ''' <summary>
        ''' １入退院分の科歴番号の最大値を取得する
        ''' </summary>
        ''' <returns>最大値 (科歴が無ければ 0)</returns>
        Public Function getMaxChNoHsp(ByVal db As XCM.clsDB, ByVal pPatientNo As String, _
                                      ByVal pHspHistoryNo As Integer) As Integer
            Dim dt As DataTable = clsCom.getTable(db, _
                "SELECT MAX(CH_NO) AS MAX_NO FROM MTI_CH WHERE PATIENT_NO = @PATIENT_NO AND HSP_HISTORY_NO = @HSP_HISTORY_NO", _
                "@PATIENT_NO", pPatientNo, "@HSP_HISTORY_NO", pHspHistoryNo)
            If dt.Rows.Count = 0 OrElse IsDBNull(dt.Rows(0)("MAX_NO")) Then Return 0
            Return Convert.ToInt32(dt.Rows(0)("MAX_NO"))
        End Function
#End Region

#Region "削除"
        ''' <summary>１入退院分 (全科歴) を削除する</summary>
        ''' <returns>削除件数</returns>
        Public Function execDelChHsp(ByVal db As XCM.clsDB, ByVal pPatientNo As String, _
                                     ByVal pHspHistoryNo As Integer) As Integer
            Return clsCom.execDelKey(db, "MTI_CH", pPatientNo, pHspHistoryNo)
        End Function

        ''' <summary>１科歴分を削除する</summary>
        ''' <returns>削除件数</returns>
        Public Function execDelChOneRec(ByVal db As XCM.clsDB, ByVal pPatientNo As String, _
                                        ByVal pHspHistoryNo As Integer, ByVal pChNo As Integer) As Integer
            Return clsCom.execDelKey(db, "MTI_CH", pPatientNo, pHspHistoryNo, pChNo)
        End Function
#End Region

#Region "破棄"
        Public Sub Dispose() Implements IDisposable.Dispose
        End Sub
#End Region

    End Class

End Namespace
