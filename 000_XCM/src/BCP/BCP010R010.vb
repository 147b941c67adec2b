Namespace BCP

    ''' <summary>
    ''' （説明）バーコードラベル印刷 (入退院歴・科歴)
    ''' </summary>
    ''' <remarks>
    ''' ラベル 1 枚分の内容 (患者・入退院歴・科歴、バーコード文字列) を MTW_BARCODE に書き、
    ''' バーコードフォントを使う Access レポートで印刷設定の部数だけ印刷する。
    ''' バーコード文字列は 患者番号 + 入退院歴番号(3桁) + 科歴番号(2桁、入退院歴ラベルは 00)
    ''' (ラベルの書式はここに無いので、呼出元の渡すキーから決めたもの)。
    ''' </remarks>
    Public Class BCP010R010
        Inherits MRP.clsMRPCOMMON

        ''' <summary>
        ''' コンストラクタ
        ''' </summary>
        ''' <param name="pForm">呼出元画面</param>
        ''' <param name="pPrint">True: 印刷、False: プレビュー</param>
        ''' <param name="pPatientNo">患者番号</param>
        ''' <param name="pHspHistoryNo">入退院歴番号</param>
        ''' <param name="pChNo">科歴番号 (省略時は入退院歴のラベル)</param>
        Public Sub New(ByVal pForm As Form, ByVal pPrint As Boolean, ByVal pPatientNo As String, ByVal pHspHistoryNo As Integer, Optional ByVal pChNo As Integer = 0)
            ' Passing Nothing as the title makes the base fall back to DefaultTitle. Passing True
            ' for privacy puts the real name into the header's STR2 instead of the mask.
            MyBase.New(pForm, pPrint, Nothing, True, pPatientNo, pHspHistoryNo, pChNo)
        End Sub

        Protected Overrides ReadOnly Property DefaultTitle As String
            Get
                Return "バーコードラベル"
            End Get
        End Property

        Protected Overrides ReadOnly Property WorkTables As String()
            Get
                Return New String() {"MTW_BARCODE"}
            End Get
        End Property

        Protected Overrides Sub setWork(ByVal db As XCM.clsDB)
            Dim strSql As String =
                "INSERT INTO MTW_BARCODE (HOST_NM, PATIENT_NO, HSP_HISTORY_NO, CH_NO, BARCODE, PATIENT_NM, PATIENT_KNM, BYOREKI_NO, DEPT_NM, START_DT, END_DT)" &
                " SELECT @HOST_NM, A.PATIENT_NO, A.HSP_HISTORY_NO, @CH_NO, @BARCODE, X.PATIENT_NM, X.PATIENT_KNM, A.BYOREKI_NO, B.DEPT_NM"
            ' A nonzero _chNo reads the department-history row from MTI_CH with its START_DT and
            ' END_DT. Zero reads the admission row from MTI_HSP, whose HSP_DT and OUT_HSP_DT land
            ' in the same START_DT and END_DT columns.
            If _chNo > 0 Then
                '科歴のラベル
                strSql &= ", A.START_DT, A.END_DT FROM MTI_CH AS A"
            Else
                '入退院歴のラベル
                strSql &= ", A.HSP_DT, A.OUT_HSP_DT FROM MTI_HSP AS A"
            End If
            strSql &= " LEFT JOIN XTI_BASICINFO AS X ON A.PATIENT_NO = X.PATIENT_NO" &
                      " LEFT JOIN MTM_DEPT AS B ON A.DEPT_CD = B.DEPT_CD" &
                      " WHERE A.PATIENT_NO = @PATIENT_NO AND A.HSP_HISTORY_NO = @HSP_HISTORY_NO"
            ' Only the MTI_CH branch filters on CH_NO. For an admission label, @CH_NO is used only
            ' as the inserted CH_NO value, which is 0.
            If _chNo > 0 Then strSql &= " AND A.CH_NO = @CH_NO"

            db.setSQL(strSql, False)
            ' setKeyParam declares @HOST_NM, @PATIENT_NO, @HSP_HISTORY_NO and @CH_NO. @BARCODE is
            ' the only parameter added here.
            setKeyParam(db, _hspHistoryNo, _chNo)
            db.setParam("@BARCODE", 5)
            ' The patient number is trimmed, and the numbers are zero-padded. For example, patient
            ' " 12345 " with history 7 and department history 0 gives "1234500700". A history
            ' number above 999 or a department history number above 99 adds digits, so the length
            ' is not fixed.
            db.setVal("@BARCODE", _patientNo.Trim() & _hspHistoryNo.ToString("000") & _chNo.ToString("00"), False)
            ' exeReport calls setWork between its ctlTran calls, so this insert runs inside that
            ' transaction.
            db.execNonQuery(False)
        End Sub

    End Class

End Namespace
