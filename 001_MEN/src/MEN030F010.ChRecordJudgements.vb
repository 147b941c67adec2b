' Supports a form that enters one department record of a patient admission, keyed by patient
' number, admission history number and record number. getChInfo loads all of the patient's records
' in one query and uses DataTable filters to split them into the neighbouring records, the latest
' record of an earlier admission, tables of the other records, and the admission and discharge
' records. setNewChRec then builds a fresh record from those fields and copies details from the
' preceding record. The judge methods react to combo box changes: several check the new value
' against check boxes, environment settings and the loaded records, and put the previous value
' back when the check fails. Each one then saves the current text into a strOld field so the next
' change can be reverted. bStartCnlHoldDept, set in this file by setStartCnlHoldDept, links the
' start route handler to the end route and outcome handlers.
Imports XCM.clsConst
Imports XCM.clsSysMst
Imports XCM.datEnv

Partial Public Class MEN030F010
    Inherits MEN000F040

#Region "メンバ変数"
    '' 各科歴フィルタ文
    Private Const CST_CHREC_FILTER_PREVIOUS As String = "(HSP_HISTORY_NO = {0:0} AND CH_NO < {1:0}) OR HSP_HISTORY_NO < {0:0}"
    ''' <summary>
    ''' Each filter takes the admission history number as {0} and the record number as {1}. The "0"
    ''' format prints them as whole numbers, so DataTable.Select compares plain integers. Example:
    ''' admission 2 and record 3 turn the filter above into "(HSP_HISTORY_NO = 2 AND CH_NO &lt; 3)
    ''' OR HSP_HISTORY_NO &lt; 2".
    ''' </summary>
    Private Const CST_CHREC_FILTER_NEXT As String = "HSP_HISTORY_NO = {0:0} AND CH_NO > {1:0}"
    Private Const CST_CHREC_FILTER_LASTOUTHSP As String = "HSP_HISTORY_NO < {0:0}"
    Private Const CST_CHREC_FILTER_THE_OTHERS As String = "HSP_HISTORY_NO <> {0:0} OR CH_NO <> {1:0}"
    Private Const CST_CHREC_FILTER_SAME_HSP As String = "HSP_HISTORY_NO = {0:0} AND CH_NO <> {1:0}"
    ''' <summary>
    ''' The sort order decides which row comes first in a Select result: descending puts the closest
    ''' earlier record at index 0, and ascending puts the closest later one there.
    ''' </summary>
    Private Const CST_CHREC_SORT_ASC As String = "HSP_HISTORY_NO, CH_NO"
    Private Const CST_CHREC_SORT_DESC As String = "HSP_HISTORY_NO DESC, CH_NO DESC"


#End Region

#Region "関数"

#Region "１．全体(初期化・閉じる・固有関数)"
    '''=========================================================================
    ''' <summary>
    ''' 直前・直後・最後・その他の各科歴の情報を取得
    ''' </summary>
    ''' <param name="db">clsDBインスタンス</param>
    ''' <remarks></remarks>
    Private Sub getChInfo(ByVal db As XCM.clsDB)
        ' Fills ChRecOld, ChRecPrevious, ChRecNext, ChRecLastOutHsp, dtChTheOthers, dtChSameHsp,
        ' ChRecHsp and ChRecOutHsp from one query of all the patient's records plus two flag
        ' lookups. setNewChRec and the judge methods read these fields, so they reflect the most
        ' recent call.
        log(logLevel.Info, "getChInfo", "各科歴情報の取得 Start")

        Dim cCom As XSP.clsCom = Nothing                ' 共通クラス
        Dim cMENCom As clsMENCOMMON = Nothing   ' 会計共通クラス
        Dim dtCh As DataTable = Nothing                 ' 各科歴情報(複数件)
        Dim drSearch() As DataRow = Nothing             ' 検索結果行
        Dim fil As String = Nothing                     ' フィルタ
        Dim iEndCnlFixedCd As Integer = 0               ' 終了経路固定コード

        Try
            cCom = New XSP.clsCom
            cMENCom = New clsMENCOMMON

            '先に保存前データを退避しておく
            '※変更チェック用
            ChRecOld = Nothing
            ' The neighbour fields are cleared before the query so that a patient with no records,
            ' which leaves the method early, keeps no values from an earlier load. dtChTheOthers
            ' and dtChSameHsp are not cleared here. ChRecOld is taken from ChRec before anything
            ' is reloaded.
            ChRecPrevious = Nothing
            ChRecNext = Nothing
            ChRecLastOutHsp = Nothing
            ChRecHsp = Nothing
            ChRecOutHsp = Nothing
            '保存前データを退避
            If Not ChRec Is Nothing Then
                ChRecOld = ChRec.Copy
            End If

            Dim sqlCh As New XSP.clsMTI_CH

            ' 各科歴(全体)の取得
            Try
                ' Exiting here still runs the inner Finally, which disposes sqlCh, and the
                ' neighbour fields stay Nothing.
                dtCh = sqlCh.getChPlusPatientDa(db, PatientNo)
                If dtCh Is Nothing OrElse dtCh.Rows.Count = 0 Then
                    Exit Sub
                End If

                ' ---各科歴検索(終了科直前：患者内の一つ前の科歴)
                fil = String.Format(CST_CHREC_FILTER_PREVIOUS, HspHistoryNo, ChNo)
                ' Example: admission 2, record 3, and rows (1,5), (2,1), (2,2), (2,4). The filter
                ' keeps (1,5), (2,1) and (2,2), and descending order yields (2,2), (2,1), (1,5),
                ' so (2,2) becomes ChRecPrevious.
                drSearch = dtCh.Select(fil, CST_CHREC_SORT_DESC)
                If drSearch.Length > 0 Then
                    ChRecPrevious = cMENCom.getChRecFromDataRow(drSearch(0))
                End If

                'ADD & STR  2011/11/22 続柄別入所科が取得できない
                For Each drRowLoop As DataRow In drSearch

                    '入院履歴番号より小さい場合
                    If drRowLoop.Item("HSP_HISTORY_NO") < HspHistoryNo Then
                        ' The rows are in descending order, so the first row from an earlier
                        ' admission ends the scan. Only records of the current admission that come
                        ' before this one are checked.
                        Exit For
                    End If

                    ' Takes the short department name of the nearest earlier record in this
                    ' admission whose end route fixed code parses as 1; judgeStartCnlChange shows
                    ' it in a label. When no row matches, strDeptRnmPreviousEndCnl is not assigned
                    ' and keeps its earlier value.
                    If Integer.TryParse(drRowLoop.Item("END_CNL_FIXED_CD").ToString, iEndCnlFixedCd) AndAlso _
                                                                                     iEndCnlFixedCd = 1 Then

                        '終了経路が入院の場合
                        strDeptRnmPreviousEndCnl = drRowLoop.Item("DEPT_RNM").ToString
                        Exit For
                    End If
                Next
                'ADD & END  2011/11/22 続柄別入所科が取得できない

                ' ---各科歴検索(開始科直前：患者内の一つ後ろの科歴) 
                fil = String.Format(CST_CHREC_FILTER_NEXT, HspHistoryNo, ChNo)
                ' With the same example, the filter keeps only (2,4), the nearest later record of
                ' the same admission; records of later admissions never pass this filter.
                drSearch = dtCh.Select(fil, CST_CHREC_SORT_ASC)
                If drSearch.Length > 0 Then
                    ChRecNext = cMENCom.getChRecFromDataRow(drSearch(0))
                End If

                'ADD & STR  2011/11/22 続柄別入所科が取得できない
                For Each drRowLoop As DataRow In drSearch

                    ' Runs the same scan in ascending order, looking for a later record whose
                    ' start route fixed code is 1, and reuses iEndCnlFixedCd as the parse target.
                    ' The department name it finds feeds judgeEndCnlChange's label and, when
                    ' nothing matches, is left as it was.
                    If Integer.TryParse(drRowLoop.Item("START_CNL_FIXED_CD").ToString, iEndCnlFixedCd) AndAlso _
                                                                                     iEndCnlFixedCd = 1 Then

                        '開始経路が入院の場合
                        strDeptRnmNextStartCnl = drRowLoop.Item("DEPT_RNM").ToString
                        Exit For
                    End If
                Next
                'ADD & END  2011/11/22 続柄別入所科が取得できない


                ' ---各科歴検索(前退院)
                '前退院
                '入院退院情報なし院内
                '  -患者内の履歴番号より小さい各科歴のうち最大の各科歴
                fil = String.Format(CST_CHREC_FILTER_LASTOUTHSP, HspHistoryNo)
                ' With the same example only (1,5) qualifies. Descending order makes
                ' ChRecLastOutHsp the last record of the latest earlier admission.
                drSearch = dtCh.Select(fil, CST_CHREC_SORT_DESC)
                If drSearch.Length > 0 Then
                    ChRecLastOutHsp = cMENCom.getChRecFromDataRow(drSearch(0))
                End If

                ' ---各科歴検索(上記対象の各科歴を除く各科歴一覧)
                fil = String.Format(CST_CHREC_FILTER_THE_OTHERS, HspHistoryNo, ChNo)
                ' Keeps every record except the current one, across all admissions, in ascending
                ' order; judgeDeathInfo counts outcome code 3 in this table.
                drSearch = dtCh.Select(fil, CST_CHREC_SORT_ASC)

                dtChTheOthers = cCom.getTableFromRows(dtCh, drSearch)

                ' ---各科歴検索(同一入院科属一覧)
                fil = String.Format(CST_CHREC_FILTER_SAME_HSP, HspHistoryNo, ChNo)
                drSearch = dtCh.Select(fil, CST_CHREC_SORT_ASC)

                ' Holds the records of the current admission other than this one.
                dtChSameHsp = cCom.getTableFromRows(dtCh, drSearch)

                ' ---入院の各科歴の取得(取得できていれば入院済)
                ChRecHsp = sqlCh.getChPlusFlg(PatientNo, HspHistoryNo, XSP.sqlMTI_CH.Enum_Flg.eHsp)

                ' ---退院の各科歴の取得
                ChRecOutHsp = sqlCh.getChPlusFlg(PatientNo, HspHistoryNo, XSP.sqlMTI_CH.Enum_Flg.eOutHsp)

            Finally
                If Not sqlCh Is Nothing Then sqlCh.Dispose()
            End Try

        Catch ex As Exception
            Throw

        Finally
            cCom = Nothing
            cMENCom = Nothing
            dtCh = Nothing
            drSearch = Nothing
        End Try

    End Sub

    '''=========================================================================
    ''' <summary>
    ''' 新各科歴(新入院科)の設定
    ''' </summary>
    ''' <param name="db">clsDBインスタンス</param>
    ''' <remarks></remarks>
    Private Sub setNewChRec(ByVal db As XCM.clsDB)
        ' Replaces ChRec with a new record for the current keys and relies on ChRecHsp and
        ' ChRecPrevious as loaded by getChInfo. In reference mode the record gets only its three
        ' keys. Otherwise counters, ages and flags are zeroed, and details are carried over from
        ' the preceding record when there is one.
        log(logLevel.Info, "setNewChRec", "新科歴情報の設定 Start")

        Dim cCom As XSP.clsCom = Nothing                    ' 共通クラス
        Dim cMENCom As clsMENCOMMON = Nothing       ' 会計共通クラス
        Dim iEndCnlFixedCd As Integer = 0                   ' 終了経路固定コード
        Dim iStartDateVal As Integer = 0                    ' 開始日環境変数値
        Dim iHackRecKbn As Integer = 0                      ' 誕生日区分
        Dim icnt As Integer = 0                             ' 環境変数設定判定
        Dim drCnl() As DataRow = Nothing                    ' 経路検索結果行
        Dim dtCnl As DataTable                              ' 開始終了経路情報

        Try
            cCom = New XSP.clsCom
            cMENCom = New clsMENCOMMON

            ChRec = New XSP.datMTI_CH_PLUS_OneRec
            With ChRec
                .PATIENT_NO = PatientNo
                .HSP_HISTORY_NO = HspHistoryNo
                .CH_NO = ChNo

                '照会モードなら処理終了
                If ExeMode = MEN000F010.Enum_ExeMode.eReference Then
                    Exit Sub
                End If

                '病歴№欄に患者IDの病歴№桁数分セット
                'Add Start 1C-7-2-4
                If Integer.TryParse(ctlEnvData.getEnv(Enum_ENV.eBYOREKI_MIN_POSITION), iHackRecKbn) AndAlso _
                   Integer.TryParse(ctlEnvData.getEnv(Enum_ENV.eBYOREKI_MAX_POSITION), icnt) AndAlso _
                   iHackRecKbn > 0 AndAlso icnt > 0 Then
                    ' The two environment values serve as Mid's 1-based start position and length.
                    ' Example: start 3, length 4 and patient number "0012345678" give "1234". If
                    ' either value fails to parse or is not positive, BYOREKI_NO is left unset.
                    .BYOREKI_NO = Mid(PatientNo, iHackRecKbn, icnt)
                End If
                'Add End   1C-7-2-4

                ' ---入院科設定
                If ChRecHsp Is Nothing Then
                    ' The admission flag is -1 when no admission record exists yet for this
                    ' admission and 0 otherwise. The display values below are derived from these
                    ' flags, so the flags are set first.
                    .HSP_FLG = -1
                Else
                    .HSP_FLG = 0
                End If

                ' ---退院科設定
                .OUT_HSP_FLG = 0

                ' ---主科設定
                .MAIN_DPM_FLG = 0

                ' ---入院科表示設定
                .HSP_FLG_DSP = cMENCom.getCheckFlgDisp(.HSP_FLG)

                ' ---退院科表示設定
                .OUT_HSP_FLG_DSP = cMENCom.getCheckFlgDisp(.OUT_HSP_FLG)

                ' ---主科表示設定
                .MAIN_DPM_FLG_DSP = cMENCom.getCheckFlgDisp(.MAIN_DPM_FLG)

                '再入院フラグの初期化
                .READMISSION_FLG = 0

                ' ---開始年齢関係初期化
                .START_AGE = 0
                .START_MONTH_AGE = 0
                .START_DAY_AGE = 0

                ' ---終了年齢関係初期化  
                .END_AGE = 0
                .END_MONTH_AGE = 0
                .END_DAY_AGE = 0

                ' ---入院日数関係初期化
                .HSP_DAYS = 0

                ' ---医療費計初期化
                .TOTAL_MED_COST = 0

                ' ---統計除外フラグ初期化
                .EXCLUDE_STATISTICS_FLG = 0

                ' ---登録者初期化
                Select Case eEnvRegPersonSet

                    Case Enum_RegPersonSet.eEntryUserCode, Enum_RegPersonSet.eEntryUserCodeIfNew
                        ' Only the two listed settings preset REG_PERSON_CD with the user ID;
                        ' every other setting leaves it unset.
                        .REG_PERSON_CD = _userID

                End Select

                ' ---疾患数行関係初期化
                .DISEASE_COUNT = 0

                ' ---手術点数関連初期化
                .OPE_COUNT = 0

                ' ---看護指導数行関係初期化
                .CARE_COUNT = 0

                ' ---検査数関連初期化
                .TEST_COUNT = 0

                ' ---アシスト項目1,2初期化
                .ASST_ITM1_COUNT = 0
                .ASST_ITM2_COUNT = 0

                ' ---CB数初期化
                .CB_COUNT = 0

                ' ---予定外再入院関連初期化
                .EMERGENCY_COUNT = 0
                .OTHER_DEPT_COUNT = 0

                ' ---医療費件数初期化
                .MED_COST_COUNT = 0

                '---ＣＮＲ登録関連初期化
                .CNR_REG_COUNT = 0
                .CNR_REG_EXPECTED_COUNT = 0

                '---疾患再入院フラグ初期化
                .DISEASE_READMISSION_FLG = 0

                '-- 処置件数初期化
                .PATH_COUNT = 0

                '-- タイムアウトフラグ2013/03/04 追加
                .TIME_OUT_FLG = 0

                ' 前科歴があれば
                If Not ChRecPrevious Is Nothing Then
                    ' ---郵便番号  *エリア
                    .ZIP_CD = ChRecPrevious.ZIP_CD
                    ' Contact, insurance, infection, allergy, family and job fields are copied
                    ' from ChRecPrevious; without a preceding record they stay unset.
                    .AREA_CD = ChRecPrevious.AREA_CD

                    '住所欄
                    .ADDRESS_NM = ChRecPrevious.ADDRESS_NM

                    '電話番号
                    .TELNUMBER = ChRecPrevious.TELNUMBER

                    ' ---終了経路コードが入院の場合
                    If Integer.TryParse(ChRecPrevious.END_CNL_FIXED_CD, iEndCnlFixedCd) AndAlso _
                                                                     iEndCnlFixedCd = 1 Then

                        ' When the previous record ended with route fixed code 1, the new record
                        ' starts on the hospital route row whose FIXED_CD text equals
                        ' Enum_HspCnlFixedCd.eHsp. If the combo has no such row, the start route
                        ' fields stay empty.
                        dtCnl = cliCombo.getCombo(db, XSP.clsComboCom.Enum_ComboType.eComboHspCnl)

                        Try
                            If Not dtCnl Is Nothing AndAlso dtCnl.Rows.Count > 0 Then
                                drCnl = dtCnl.Select("FIXED_CD = '" & Enum_HspCnlFixedCd.eHsp & "'")

                                If Not drCnl Is Nothing AndAlso drCnl.Length > 0 Then
                                    .START_CNL_CD = drCnl(0).Item("HSP_CNL_CD").ToString
                                    .START_CNL_NM = drCnl(0).Item("HSP_CNL_NM").ToString
                                    .START_CNL_RNM = drCnl(0).Item("HSP_CNL_RNM").ToString
                                    .START_CNL_FIXED_CD = drCnl(0).Item("FIXED_CD").ToString
                                End If
                            End If

                        Finally
                            If Not dtCnl Is Nothing Then dtCnl.Dispose()
                        End Try

                        ' ----環境変数"0001 転科時開始日，終了日関連付け"が有効であればプラス1日した値を
                        ' ----開始日にセット
                        ' ----環境変数が調整中であればの終了日をそのままセット
                        If eEnvChangeDeptStrAndEndRelaShip = Enum_ChangeDeptStrAndEndRelaShip.eSeogensyoEnabled Then
                            ' Example: a previous end date of the 10th gives a start date of the
                            ' 11th when the linking setting is eSeogensyoEnabled, and the 10th
                            ' otherwise.
                            .START_DT = ChRecPrevious.END_DT.AddDays(1)
                        Else
                            .START_DT = ChRecPrevious.END_DT
                        End If

                        ' ----環境変数"0095 終了時刻・開始時刻関連付け"が有効であれば設定
                        If Integer.TryParse(ctlEnvData.getEnv(Enum_ENV.eEndTime_StartTime_AscrepancySetting), iStartDateVal) AndAlso iStartDateVal = 1 Then
                            ' START_TIME is copied only when the setting parses as 1. The start
                            ' ages that follow are computed from the birth date and START_DT only
                            ' inside this branch; otherwise they stay 0.
                            .START_TIME = ChRecPrevious.END_TIME
                        End If

                        ' ---開始年齢,開始年月齢,開始年日齢
                        cCom.setCalcNenGetuNiti(BasicInfoRec.BIRTH_DT, .START_DT, .START_AGE, .START_MONTH_AGE, .START_DAY_AGE)

                    End If

                    ' ---身長   *体重  
                    .STATURE = ChRecPrevious.STATURE
                    .WEIGHT = ChRecPrevious.WEIGHT

                    ' ---保険証1~3  *現職  
                    .INSURANCE_CD1 = ChRecPrevious.INSURANCE_CD1
                    .INSURANCE_CD2 = ChRecPrevious.INSURANCE_CD2
                    .INSURANCE_CD3 = ChRecPrevious.INSURANCE_CD3
                    .CURRENT_JOB_CD = ChRecPrevious.CURRENT_JOB_CD

                    ' ---感染1~6,その他感染
                    .INFECTION1 = ChRecPrevious.INFECTION1
                    .INFECTION2 = ChRecPrevious.INFECTION2
                    .INFECTION3 = ChRecPrevious.INFECTION3
                    .INFECTION4 = ChRecPrevious.INFECTION4
                    .INFECTION5 = ChRecPrevious.INFECTION5
                    .INFECTION6 = ChRecPrevious.INFECTION6
                    .OTHER_INFECTION = ChRecPrevious.OTHER_INFECTION

                    ' ---アレルギー1~6、その他アレルギー
                    .ALLERGY1 = ChRecPrevious.ALLERGY1
                    .ALLERGY2 = ChRecPrevious.ALLERGY2
                    .ALLERGY3 = ChRecPrevious.ALLERGY3
                    .ALLERGY4 = ChRecPrevious.ALLERGY4
                    .ALLERGY5 = ChRecPrevious.ALLERGY5
                    .ALLERGY6 = ChRecPrevious.ALLERGY6
                    .OTHER_ALLERGY = ChRecPrevious.OTHER_ALLERGY

                    ' ---家族世帯主名  *続柄  
                    .HOUSEHOLDER_NM = ChRecPrevious.HOUSEHOLDER_NM
                    .RELATION_CD = ChRecPrevious.RELATION_CD

                    ' ---過去職歴  
                    .PAST_JOB_CD = ChRecPrevious.PAST_JOB_CD

                    ' ---同棲情報  
                    .LIVE_TOGETHER_STATE_CD = ChRecPrevious.LIVE_TOGETHER_STATE_CD

                End If
            End With

        Catch ex As Exception
            Throw

        Finally
            cCom = Nothing
            cMENCom = Nothing
            drCnl = Nothing
        End Try

    End Sub

    ''' <summary>住所の設定</summary>
    ''' <param name="addressRec">住所クラス(郵便番号・地域コード)</param>
    ''' <param name="bOverWrite">True:コントロール上書き</param>
    ''' <remarks></remarks>
    Private Sub setAddress(ByVal AddressRec As XSP.datMTM_ADDRESS_OneRec, ByVal bOverWrite As Boolean)
        ' Always fills the zip code and area combo from the address record. The address text box
        ' is replaced by the joined prefecture, municipality and district names only when
        ' bOverWrite is True, so existing text survives otherwise. A Nothing record changes
        ' nothing.
        log(logLevel.Info, "setAddress", "住所設定 Start")

        Dim cCom As XSP.clsCom = Nothing                                ' コンボクラス

        Try
            If Not AddressRec Is Nothing Then

                cCom = New XSP.clsCom
                With AddressRec
                    ' 郵便番号・地域表示
                    Me.msk003MEN030F010.Text = .ZIP_CD
                    cCom.setComboValue(Me.cmb005MEN030F010, .AREA_CD)

                    ' 住所欄の名称連結
                    If bOverWrite Then Me.txt008MEN030F010.Text = .PREFECTURE_NM + .MUNICIPALITY_NM + .DISTRICT_NM

                End With
            End If

        Catch ex As Exception
            Throw

        Finally
            cCom = Nothing

        End Try
    End Sub


    ''' <summary>
    ''' 診療科コード変更時の処理を判定します。
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub judgeDeptChange()

        ' Pushes the selected department's name into every detail row's doctor combo. The Finally
        ' saves the combo text as strOldDeptCd even when the update throws.
        log(logLevel.Info, "judgeDeptChange", "診療科コード変更時の処理を判定 Start")

        Dim drCombo As DataRow = Nothing            ' コンボボックス(DataRow形式)

        Try
            '' スタッフコンボの診療科名を設定
            '■6-4 ２）
            '各マルチコンボボックスに診療科名更新
            drCombo = cmb021MEN030F010.SelectedRowValue
            If Not drCombo Is Nothing Then setDoctorComboDeptNm(drCombo.Item("DEPT_NM").ToString)

        Catch ex As Exception
            Throw

        Finally
            strOldDeptCd = cmb021MEN030F010.Text
            drCombo = Nothing

        End Try
    End Sub

    ''' <summary>
    ''' 医師コードコンボボックスに診療科名を設定します。
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub setDoctorComboDeptNm(ByVal strDeptNm As String)
        ' Every row of the detail grid is expected to hold a control named cmb005MEN030C011 that
        ' casts to BT_MultiComboBox. An empty grid changes nothing.
        log(logLevel.Info, "setDoctorComboDeptNm", "医師コードコンボボックスに診療科名を設定 Start")
        Try
            With mlr125MEN030F010
                '全明細行分処理                                    
                For i As Integer = 0 To .RowCount - 1
                    Dim oRowX As XCM.BT_MultiRowDetail = .Rows(i)
                    CType(oRowX.Control("cmb005MEN030C011"), XCM.BT_MultiComboBox).StaffDeptNm = strDeptNm
                Next
            End With
        Catch ex As Exception
            Throw
        End Try
    End Sub


    ''' <summary>
    ''' 開始経路コード変更時の処理を判定する
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub judgeStartCnlChange()
        ' Select Case False runs the first Case whose expression is False. No selection or an
        ' unparsable code clears the label and releases the 兼科 state. Fixed code 1 shows
        ' strDeptRnmPreviousEndCnl and releases it. Codes other than 1 and 9 clear the label and
        ' release it. Code 9 sets the state when chkStartCnlHoldDept passes, and otherwise
        ' restores strOldStartCnlCd and releases it.
        log(logLevel.Info, "judgeStartCnlChange", "開始経路コード変更時の処理を判定 Start")

        Dim cCom As XSP.clsCom = Nothing                ' コンボクラス
        Dim drCombo As DataRow = Nothing            ' コンボボックス(DataRow形式)
        Dim iFixedCd As Integer = 0             ' 固定コード判定用

        Try
            cCom = New XSP.clsCom
            drCombo = cmb037MEN030F010.SelectedRowValue

            Select Case False

                Case Not drCombo Is Nothing

                Case Integer.TryParse(drCombo.Item("FIXED_CD").ToString, iFixedCd)

                Case iFixedCd <> 1
                    lbl039MEN030F010.Text = strDeptRnmPreviousEndCnl
                    setStartCnlHoldDept(False)
                    Exit Sub

                Case iFixedCd = 9

                Case chkStartCnlHoldDept()  '開始経路「兼科」へ変更するかチェック
                    ' After the restore, control falls through to clear the label and release the
                    ' state; the Finally then records the restored text as the previous value.
                    cCom.setComboValue(Me.cmb037MEN030F010, strOldStartCnlCd)

                Case Else
                    setStartCnlHoldDept(True)   '開始経路コード「兼科」へ変更
                    lbl039MEN030F010.Text = Nothing
                    Exit Sub

            End Select

            lbl039MEN030F010.Text = Nothing
            setStartCnlHoldDept(False)  '開始経路コード「兼科」以外へ変更

        Catch ex As Exception
            Throw

        Finally
            strOldStartCnlCd = cmb037MEN030F010.Text
            cCom = Nothing
            drCombo = Nothing

        End Try
    End Sub

    ''' <summary>
    ''' 開始経路コード「兼科」へ変更するかチェックします。
    ''' </summary>
    ''' <returns>True:可  False:不可</returns>
    ''' <remarks></remarks>
    Private Function chkStartCnlHoldDept() As Boolean
        ' Returns False with message E0003 when the admission, main-department or discharge box is
        ' checked or when MedCostRec is set. The tests run in that order, so only the first reason
        ' is shown.
        log(logLevel.Info, "chkStartCnlHoldDept", "開始経路コード「兼科」への変更可否をチェック Start")

        Dim drCombo As DataRow = Nothing            ' コンボボックス(DataRow形式)
        Dim iFixedCd As Integer = 0             ' 固定コード判定用

        Try
            Select Case False

                Case Not chk017MEN030F010.Checked
                    showMsg("E0003", New String() {"入院がチェックされている", "開始経路は兼科に", Nothing})
                    Return False

                Case Not chk018MEN030F010.Checked
                    showMsg("E0003", New String() {"主科がチェックされている", "開始経路は兼科に", Nothing})
                    Return False

                Case Not chk019MEN030F010.Checked
                    showMsg("E0003", New String() {"退院がチェックされている", "開始経路は兼科に", Nothing})
                    Return False

                Case MedCostRec Is Nothing
                    showMsg("E0003", New String() {"医療費が登録されている", "開始経路は兼科に", Nothing})
                    Return False

            End Select

            drCombo = cmb068MEN030F010.SelectedRowValue

            Select Case False

                Case Not drCombo Is Nothing

                ' The comma list matches when the code is unparsable or not 3, and a missing
                ' selection also matches the Case above it; both paths allow the change. Code 3
                ' blocks only when eEnvEndOutComeDupDeath is eEnabled.
                Case Integer.TryParse(drCombo.Item("FIXED_CD").ToString, iFixedCd), iFixedCd = 3
                Case eEnvEndOutComeDupDeath = Enum_EndOutComeDupDeath.eEnabled

                Case Else
                    showMsg("E0003", New String() {"終了転帰が死亡の", "開始経路は兼科に", Nothing})
                    Return False

            End Select

            Return True

        Catch ex As Exception
            Throw

        Finally
            drCombo = Nothing

        End Try
    End Function

    ''' <summary>
    ''' 開始経路コード「兼科」へ変更します。
    ''' </summary>
    ''' <param name="flg">True:開始経路コード兼科への変更処理  False:変更処理解除</param>
    ''' <remarks>1:しない 2:する にて処理
    '''          3:入力項目１    4:入力項目１&２    5:入力項目１２３
    ''' </remarks>
    Private Sub setStartCnlHoldDept(ByVal flg As Boolean)
        ' In entry mode, True locks the main-department and discharge boxes and False unlocks
        ' them; other modes leave them alone. The med-cost group is hidden only under the two
        ' listed input settings. bStartCnlHoldDept is read by judgeEndCnlChange and
        ' judgeDeathInfo.
        log(logLevel.Info, "setStartCnlHoldDept", "開始経路コード「兼科」へ変更する Start")

        Try

            If ExeMode = MEN000F010.Enum_ExeMode.eEntry Then
                chk018MEN030F010.CanInput = Not flg
                chk019MEN030F010.CanInput = Not flg
            End If


            Select Case eEnvMedCostInput

                Case Enum_MedCostInput.eInput1, Enum_MedCostInput.eInput1and2
                    grp071MEN030F010.Visible = Not flg

            End Select


            bStartCnlHoldDept = flg

        Catch ex As Exception
            Throw

        End Try
    End Sub

    ''' <summary>
    ''' 終了経路コード変更時の処理を判定する
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub judgeEndCnlChange()
        ' Fixed code 1 with the 兼科 state off shows strDeptRnmNextStartCnl. With the state on,
        ' E0003 is shown, strOldEndCnlCd is restored and the label is cleared. Any other code, an
        ' unparsable code or no selection just clears the label. The Finally saves the final combo
        ' text for the next revert.
        log(logLevel.Info, "judgeEndCnlChange", "終了経路コード変更時の処理を判定 Start")

        Dim cCom As XSP.clsCom = Nothing                ' コンボクラス
        Dim drCombo As DataRow = Nothing            ' コンボボックス(DataRow形式)
        Dim iFixedCd As Integer = 0             ' 固定コード判定用

        Try
            cCom = New XSP.clsCom
            drCombo = cmb064MEN030F010.SelectedRowValue

            Select Case False

                Case Not drCombo Is Nothing

                Case Integer.TryParse(drCombo.Item("FIXED_CD").ToString, iFixedCd), iFixedCd = 1

                Case Not bStartCnlHoldDept  '開始経路コード「兼科」判定
                    showMsg("E0003", New String() {"開始経路が兼科の", "終了経路は転科に", Nothing})
                    cCom.setComboValue(Me.cmb064MEN030F010, strOldEndCnlCd)

                Case Else
                    '名称取得にて完結させる
                    lbl066MEN030F010.Text = strDeptRnmNextStartCnl
                    Exit Sub

            End Select

            lbl066MEN030F010.Text = Nothing

        Catch ex As Exception
            Throw

        Finally
            strOldEndCnlCd = cmb064MEN030F010.Text
            cCom = Nothing
            drCombo = Nothing

        End Try
    End Sub

    ''' <summary>
    ''' 死亡情報登録の有無を判定する
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub judgeDeathInfo()
        ' For outcome fixed code 3 with eEnvEndOutComeDupDeath enabled, an existing DeathRec or
        ' the 兼科 state rejects the change and restores strOldEndOutcomeCd. Otherwise code 3,
        ' whatever the setting, enables the death button and calls execMEN030F020, and the method
        ' ends there. Other outcomes record the new value and go on to the death record check.
        log(logLevel.Info, "judgeDeathInfo", "死亡情報登録の有無を判定 Start")

        Dim cCom As XSP.clsCom = Nothing                        ' コンボクラス
        Dim drCombo As DataRow = Nothing                    ' コンボボックス(DataRow形式)
        Dim iFixedCd As Integer = 0                     ' 固定コード判定用
        Dim iCNt As Integer = 0                             ' 件数判定

        Try
            cCom = New XSP.clsCom
            drCombo = cmb068MEN030F010.SelectedRowValue

            Select Case True
                Case drCombo IsNot Nothing

                    Select Case True
                        Case (Integer.TryParse(drCombo.Item("FIXED_CD").ToString, iFixedCd) = False) OrElse _
                             iFixedCd <> 3

                        Case Else
                            Select Case True
                                Case eEnvEndOutComeDupDeath = Enum_EndOutComeDupDeath.eEnabled
                                    Select Case True
                                        Case DeathRec IsNot Nothing
                                            showMsg("E0012", New String() {"死亡", Nothing})
                                            cCom.setComboValue(Me.cmb068MEN030F010, strOldEndOutcomeCd)
                                            Exit Sub

                                        Case bStartCnlHoldDept
                                            showMsg("E0003", New String() {"開始経路が兼科の", "終了転帰は死亡に", Nothing})
                                            cCom.setComboValue(Me.cmb068MEN030F010, strOldEndOutcomeCd)
                                            Exit Sub
                                    End Select

                            End Select
                            ' The previous value is taken from the row's OUT_HSP_OUTCOME_CD here,
                            ' while the no-selection branch stores the combo text instead.
                            strOldEndOutcomeCd = drCombo.Item("OUT_HSP_OUTCOME_CD").ToString
                            btn070MEN030F010.Enabled = True

                            'Deathレコードが存在しない場合、MEN030F020を実行し、
                            '死亡情報を登録する
                            execMEN030F020()
                            Exit Sub
                    End Select

                    strOldEndOutcomeCd = drCombo.Item("OUT_HSP_OUTCOME_CD").ToString

                Case Else
                    strOldEndOutcomeCd = cmb068MEN030F010.Text
            End Select

            '死亡情報登録のボタンを使用不能にして、
            '同時に更新をした時点で死亡情報が残っていて、
            '終了転帰が死亡でない場合、１件のDeath情報が残っていたら
            '削除フラグをONにとし、２件以上残っていたら削除処理をしない。
            '終了転帰が死亡の場合は処理なし
            If DeathRec IsNot Nothing AndAlso _
               Integer.TryParse(DeathRec.DEATH_LCT_FIXED_CD, iFixedCd) _
                             AndAlso iFixedCd = 1 Then
                'dt、全件取得で3を持つ行が0件なら
                If dtChTheOthers IsNot Nothing Then
                    ' This runs only when DeathRec's location fixed code is 1. It counts other
                    ' records with end outcome code 3, and the count stays 0 if dtChTheOthers is
                    ' Nothing. With a count of 0, DeathRec is dropped and flgUpdDeathRec is set;
                    ' with one or more, DeathRec stays. The loop reuses drCombo, which the Finally
                    ' clears.
                    For Each drCombo In dtChTheOthers.Rows
                        If Integer.TryParse(drCombo.Item("END_OUTCOME_FIXED_CD").ToString, iFixedCd) _
                                                        AndAlso iFixedCd = 3 Then
                            iCNt = iCNt + 1
                        End If
                    Next
                End If
                If iCNt = 0 Then
                    DeathRec = Nothing
                    flgUpdDeathRec = True
                End If
            End If
            ' This line is reached only when the outcome is not code 3 or nothing is selected, so
            ' the death button is disabled in those cases.
            btn070MEN030F010.Enabled = False

        Catch ex As Exception
            Throw

        Finally
            cCom = Nothing
            drCombo = Nothing

        End Try
    End Sub

    ''' <summary>
    ''' 入院日を取得します。
    ''' </summary>
    ''' <returns>取得した入院日</returns>
    ''' <remarks></remarks>
    Private Function getHspDate() As DateTime
        ' A checked admission box takes priority over HspRec. With neither, Return Nothing yields
        ' the default DateTime, DateTime.MinValue, so callers should test for that value rather
        ' than for Nothing.
        log(logLevel.Info, "getHspDate", "入院日を取得 Start")

        Try
            Select Case True
                Case chk017MEN030F010.Checked
                    Return dte025MEN030F010.DateValue
                Case HspRec IsNot Nothing
                    Return HspRec.HSP_DT
                Case Else
                    Return Nothing
            End Select

        Catch ex As Exception
            Throw

        End Try
    End Function

    ''' <summary>
    ''' 登録者コードの設定有無を判定する
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub judgeRegPersonSet()
        ' When the status is complete, the registration date becomes today, and strOldRegStatusCd
        ' is updated in every case. eEntryUserCode always fills the registrant combo with the user
        ' ID, eEntryUserCodeIfRegFinish does so only on completion, and other settings leave it
        ' unchanged.
        log(logLevel.Info, "judgeRegPersonSet", "登録者コードの設定を判定 Start")

        Dim bRegStatusFinish As Boolean = False     ' 登録状況コード:9 判定 True:終了 False:途中
        Dim cCom As XSP.clsCom = Nothing            ' コンボクラス

        Try
            cCom = New XSP.clsCom
            bRegStatusFinish = chkRegStatusFinish()

            ' 登録状況コード「登録完了」ならば、登録日をシステム日付に設定
            If bRegStatusFinish Then
                dte243MEN030F010.DateValue = Today
            End If

            ' 変更前の登録状況コードを設定
            strOldRegStatusCd = cmb240MEN030F010.Text

            ' 環境変数"0018 登録者設定"で登録者コードを格納
            Select Case eEnvRegPersonSet

                ' 0:登録者に利用者コードを設定する（自動）
                Case Enum_RegPersonSet.eEntryUserCode
                    cCom.setComboValue(cmb245MEN030F010, _userID)

                ' 2:登録者に利用者コードを設定する（登録完了の時のみ自動）
                Case Enum_RegPersonSet.eEntryUserCodeIfRegFinish
                    If bRegStatusFinish Then
                        cCom.setComboValue(cmb245MEN030F010, _userID)
                    End If

            End Select

        Catch ex As Exception
            Throw

        Finally
            cCom = Nothing

        End Try
    End Sub

    ''' <summary>
    ''' 登録状況コード「登録完了」をチェックします。
    ''' </summary>
    ''' <returns>True:登録完了 False:途中</returns>
    ''' <remarks></remarks>
    Private Function chkRegStatusFinish() As Boolean
        ' Returns True only when a status row is selected and its FIXED_CD1 parses as 9. No
        ' selection, an unparsable code or any other value gives False.
        log(logLevel.Info, "chkRegStatusFinish", "登録状況コード「登録完了」をチェック Start")

        Dim drCombo As DataRow = Nothing        ' コンボボックス(DataRow形式)
        Dim iFixedCd As Integer = 0         ' 固定コード判定用

        Try
            ' 登録状況コード取得
            drCombo = cmb240MEN030F010.SelectedRowValue

            Select Case False

                Case Not drCombo Is Nothing

                Case Integer.TryParse(drCombo.Item("FIXED_CD1").ToString, iFixedCd), iFixedCd = 9

                Case Else
                    Return True

            End Select

            Return False

        Catch ex As Exception
            Throw

        Finally
            drCombo = Nothing

        End Try
    End Function

#End Region

#End Region

End Class
