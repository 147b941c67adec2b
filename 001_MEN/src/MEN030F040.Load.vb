Imports XCM
Imports XCM.clsSysMst

Partial Public Class MEN030F040

#Region "画面ロード時"

    ''' <summary>
    ''' 画面ロード時イベント
    ''' </summary>
    ''' <remarks>
    ''' 患者の他の入退院歴（退院済み）、その科歴と病名を取得する。
    ''' コンストラクタで Load に結び付けている。
    ''' </remarks>
    Private Sub MEN030F040_Load(ByVal sender As Object, ByVal e As EventArgs)
        ' Nothing is queried in the designer or when LoadError is already set, so the three tables
        ' stay unassigned in those cases.
        If DesignMode OrElse LoadError Then Exit Sub

        log(logLevel.Detail, "MEN030F040_Load", "画面ロード時イベント Start")

        Try
            ' The helpers are created before any query runs, because setParam calls cliMENCOMMON
            ' to get the check-mark display text.
            cliCom = New XSP.clsCom
            cliMENCOMMON = New clsMENCOMMON
            cliGridStyle = New XSP.clsGridStyle

            ' One connection serves all three queries, and the Using block disposes of it even
            ' when a query throws.
            Using db As New XCM.clsDB(ctlConfigData, False)
                '入退院歴（退院済みの他の入退院）
                DataMTI_HSP = New DataTable
                ' Only the patient's other stays with a discharge date are read, and the current
                ' HSP_HISTORY_NO is left out. The LEFT JOINs keep a stay whose code has no master
                ' row, and its name then comes back null. Style 111 formats dates as yyyy/mm/dd,
                ' and ISNULL turns a missing date into an empty string. The highest stay number
                ' comes first.
                db.setSQLDa("SELECT A.HSP_HISTORY_NO, A.BYOREKI_NO, B.DEPT_RNM, C.WARD_RNM" &
                            ", ISNULL(CONVERT(varchar, A.HSP_DT, 111), '') AS HSP_DT" &
                            ", ISNULL(CONVERT(varchar, A.OUT_HSP_DT, 111), '') AS OUT_HSP_DT" &
                            ", D.HSP_CNL_RNM, E.OUT_HSP_CNL_RNM, F.OUT_HSP_OUTCOME_RNM, A.HSP_DAYS, G.STAFF_NM AS DOCTOR_NM" &
                            " FROM MTI_HSP AS A" &
                            " LEFT JOIN MTM_DEPT AS B ON A.DEPT_CD = B.DEPT_CD" &
                            " LEFT JOIN MTM_WARD AS C ON A.WARD_CD = C.WARD_CD" &
                            " LEFT JOIN MTM_HSP_CNL AS D ON A.HSP_CNL_CD = D.HSP_CNL_CD" &
                            " LEFT JOIN MTM_OUT_HSP_CNL AS E ON A.OUT_HSP_CNL_CD = E.OUT_HSP_CNL_CD" &
                            " LEFT JOIN MTM_OUT_HSP_OUTCOME AS F ON A.OUT_HSP_OUTCOME_CD = F.OUT_HSP_OUTCOME_CD" &
                            " LEFT JOIN XTM_STAFF AS G ON A.DOCTOR_CD = G.STAFF_CD" &
                            " WHERE A.PATIENT_NO = @PATIENT_NO AND A.HSP_HISTORY_NO <> @HSP_HISTORY_NO" &
                            " AND A.OUT_HSP_DT IS NOT NULL" &
                            " ORDER BY A.HSP_HISTORY_NO DESC", False)
                ' Each query gets its parameters only after its own setSQLDa call.
                setParam(db)
                db.execQueryDa(DataMTI_HSP)

                '科歴
                DataMTI_CH = New DataTable
                ' This query has no discharge-date filter, so department-history rows of stays
                ' that are not yet discharged can also appear. Each flag becomes display text. A
                ' null flag counts as off, and only a value equal to @CheckOn shows the on text.
                db.setSQLDa("SELECT A.HSP_HISTORY_NO, A.CH_NO, A.BYOREKI_NO, B.DEPT_RNM" &
                            ", ISNULL(CONVERT(varchar, A.START_DT, 111), '') AS START_DT" &
                            ", ISNULL(CONVERT(varchar, A.END_DT, 111), '') AS END_DT" &
                            ", D.HSP_CNL_RNM, E.OUT_HSP_CNL_RNM, F.OUT_HSP_OUTCOME_RNM, A.HSP_DAYS, G.STAFF_NM AS DOCTOR_NM" &
                            ", CASE ISNULL(A.HSP_FLG, @CheckOff) WHEN @CheckOn THEN @CheckOnDisp ELSE @CheckOffDisp END AS HSP_FLG_DSP" &
                            ", CASE ISNULL(A.MAIN_DPM_FLG, @CheckOff) WHEN @CheckOn THEN @CheckOnDisp ELSE @CheckOffDisp END AS MAIN_DPM_FLG_DSP" &
                            ", CASE ISNULL(A.OUT_HSP_FLG, @CheckOff) WHEN @CheckOn THEN @CheckOnDisp ELSE @CheckOffDisp END AS OUT_HSP_FLG_DSP" &
                            " FROM MTI_CH AS A" &
                            " LEFT JOIN MTM_DEPT AS B ON A.DEPT_CD = B.DEPT_CD" &
                            " LEFT JOIN MTM_HSP_CNL AS D ON A.START_CNL_CD = D.HSP_CNL_CD" &
                            " LEFT JOIN MTM_OUT_HSP_CNL AS E ON A.END_CNL_CD = E.OUT_HSP_CNL_CD" &
                            " LEFT JOIN MTM_OUT_HSP_OUTCOME AS F ON A.END_OUTCOME_CD = F.OUT_HSP_OUTCOME_CD" &
                            " LEFT JOIN XTM_STAFF AS G ON A.DOCTOR_CD = G.STAFF_CD" &
                            " WHERE A.PATIENT_NO = @PATIENT_NO AND A.HSP_HISTORY_NO <> @HSP_HISTORY_NO" &
                            " ORDER BY A.HSP_HISTORY_NO DESC, A.CH_NO DESC", False)
                setParam(db)
                db.execQueryDa(DataMTI_CH)

                '病名
                DataMTI_DISEASE = New DataTable
                ' Diseases are grouped by stay and department history, both descending, and listed
                ' by serial number ascending within each group.
                db.setSQLDa("SELECT A.HSP_HISTORY_NO, A.CH_NO, A.DISEASE_SERIAL_NO, B.DISEASE_DIV_RNM, A.ICD10_CD, A.DISEASE" &
                            ", C.DISEASE_OUTCOME_RNM" &
                            ", CASE ISNULL(A.HSP_CHANCE_DISEASE_FLG, @CheckOff) WHEN @CheckOn THEN @CheckOnDisp ELSE @CheckOffDisp END AS HSP_CHANCE_DISEASE_FLG_DSP" &
                            ", CASE ISNULL(A.DISEASE_MED_RES_FLG1, @CheckOff) WHEN @CheckOn THEN @CheckOnDisp ELSE @CheckOffDisp END AS DISEASE_MED_RES_FLG1_DSP" &
                            ", CASE ISNULL(A.DISEASE_MED_RES_FLG2, @CheckOff) WHEN @CheckOn THEN @CheckOnDisp ELSE @CheckOffDisp END AS DISEASE_MED_RES_FLG2_DSP" &
                            ", CASE ISNULL(A.HSP_DISEASE_FLG, @CheckOff) WHEN @CheckOn THEN @CheckOnDisp ELSE @CheckOffDisp END AS HSP_DISEASE_FLG_DSP" &
                            ", CASE ISNULL(A.AFTER_HSP_DISEASE_FLG, @CheckOff) WHEN @CheckOn THEN @CheckOnDisp ELSE @CheckOffDisp END AS AFTER_HSP_DISEASE_FLG_DSP" &
                            " FROM MTI_DISEASE AS A" &
                            " LEFT JOIN MTM_DISEASE_DIV AS B ON A.DISEASE_DIV = B.DISEASE_DIV_CD" &
                            " LEFT JOIN MTM_DISEASE_OUTCOME AS C ON A.DISEASE_OUTCOME_CD = C.DISEASE_OUTCOME_CD" &
                            " WHERE A.PATIENT_NO = @PATIENT_NO AND A.HSP_HISTORY_NO <> @HSP_HISTORY_NO" &
                            " ORDER BY A.HSP_HISTORY_NO DESC, A.CH_NO DESC, A.DISEASE_SERIAL_NO", False)
                setParam(db)
                db.execQueryDa(DataMTI_DISEASE)
            End Using

        Catch ex As Exception
            ' If a query fails, the tables filled before the failure keep their data and later
            ' ones stay empty or unassigned, and EndProc4Load then runs after the error report.
            ErrorProc(ex, True)
            EndProc4Load()
        End Try
    End Sub

    ''' <summary>
    ''' 取得SQLのパラメータを設定する
    ''' </summary>
    ''' <param name="db">DBオブジェクト</param>
    Private Sub setParam(ByVal db As XCM.clsDB)
        ' Every parameter is declared before any value is set. All six are set on every call,
        ' although the stay query uses only the first two.
        db.setParamDa("@PATIENT_NO", 5)
        db.setParamDa("@HSP_HISTORY_NO", 0)
        db.setParamDa("@CheckOff", 0)
        db.setParamDa("@CheckOn", 0)
        db.setParamDa("@CheckOffDisp", 5)
        db.setParamDa("@CheckOnDisp", 5)
        ' All three queries filter on PatientNo and HspHistoryNo, so both must hold their values
        ' before the form loads.
        db.setValDa("@PATIENT_NO", PatientNo)
        db.setValDa("@HSP_HISTORY_NO", HspHistoryNo, False)
        ' The flag parameters hold the enum values that the CASE expressions compare with the
        ' stored flags. The display parameters hold the text that getCheckFlgDisp returns for each
        ' state.
        db.setValDa("@CheckOff", XCM.clsConst.Enum_CheckBox_Flg.OFF, False)
        db.setValDa("@CheckOn", XCM.clsConst.Enum_CheckBox_Flg.ON, False)
        db.setValDa("@CheckOffDisp", cliMENCOMMON.getCheckFlgDisp(XCM.clsConst.Enum_CheckBox_Flg.OFF))
        db.setValDa("@CheckOnDisp", cliMENCOMMON.getCheckFlgDisp(XCM.clsConst.Enum_CheckBox_Flg.ON))
    End Sub

#End Region

End Class
