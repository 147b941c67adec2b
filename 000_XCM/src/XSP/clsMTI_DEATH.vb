Namespace XSP

    ''' <summary>
    ''' （説明）死亡情報 (MTI_DEATH) のデータアクセス
    ''' </summary>
    Public Class clsMTI_DEATH
        Implements IDisposable

#Region "取得"
        ''' <summary>
        ''' 患者の死亡情報 (マスタ名称付き) を取得する
        ''' </summary>
        ''' <returns>レコード (無ければ Nothing)</returns>
        Public Function getDeathPlusOneRec(ByVal db As XCM.clsDB, ByVal pPatientNo As String) As datMTI_DEATH_PLUS_OneRec
            ' Keyed by patient alone, so there is at most one death record per patient. The LEFT
            ' JOINs return the record even when the location or category code has no master row;
            ' the name columns are then null.
            Return DirectCast(clsCom.getOneRec(db, GetType(datMTI_DEATH_PLUS_OneRec), _
                "SELECT A.*, B.DEATH_LCT_RNM AS DEATH_LCT_NM, B.FIXED_CD AS DEATH_LCT_FIXED_CD, C.DEATH_DIV_NM" & _
                " FROM MTI_DEATH AS A LEFT JOIN MTM_DEATH_LCT AS B ON A.DEATH_LCT_CD = B.DEATH_LCT_CD" & _
                " LEFT JOIN MTM_DEATH_DIV AS C ON A.DEATH_DIV = C.DEATH_DIV_CD" & _
                " WHERE A.PATIENT_NO = @PATIENT_NO", _
                "@PATIENT_NO", pPatientNo), datMTI_DEATH_PLUS_OneRec)
        End Function

        ''' <summary>
        ''' 患者の死亡情報 (マスタ名称付き) を取得する (接続はこの中で開く)
        ''' </summary>
        Public Function getDeathPlusOneRec(ByVal pPatientNo As String) As datMTI_DEATH_PLUS_OneRec
            ' Opens and disposes its own connection around the db overload.
            Using db As New XCM.clsDB(XCM.clsSysMst.ctlConfigData, False)
                Return getDeathPlusOneRec(db, pPatientNo)
            End Using
        End Function
#End Region

#Region "更新"
        ''' <summary>死亡情報を１件追加する (Nothing なら何もしない。更新者・更新日時は今の利用者・日時にする)</summary>
        ''' <returns>追加件数</returns>
        Public Function execInsDeathOneRec(ByVal db As XCM.clsDB, ByVal pRec As datMTI_DEATH_PLUS_OneRec) As Integer
            ' A Nothing record is ignored and the method returns 0.
            If pRec Is Nothing Then Return 0
            ' Always restamps the updater and time; this insert has no flag to keep the existing
            ' values.
            clsCom.setUpdInfo(pRec)
            ' The three extra names are the aliases that getDeathPlusOneRec adds from
            ' MTM_DEATH_LCT and MTM_DEATH_DIV, and the PLUS record type is the one passed.
            Return clsCom.execInsRec(db, "MTI_DEATH", GetType(datMTI_DEATH_PLUS_OneRec), pRec, _
                                     "DEATH_LCT_NM", "DEATH_LCT_FIXED_CD", "DEATH_DIV_NM")
        End Function

        ''' <summary>患者の死亡情報を削除する</summary>
        ''' <returns>削除件数</returns>
        Public Function execDelDeathOneRec(ByVal db As XCM.clsDB, ByVal pPatientNo As String) As Integer
            ' Deletes by patient number only, matching the single-key read above.
            Return clsCom.execDelKey(db, "MTI_DEATH", pPatientNo)
        End Function
#End Region

#Region "破棄"
        ''' <summary>
        ''' No state to release.
        ''' </summary>
        Public Sub Dispose() Implements IDisposable.Dispose
        End Sub
#End Region

    End Class

End Namespace
