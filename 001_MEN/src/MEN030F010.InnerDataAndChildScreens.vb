' Copies the inpatient record screen's control values into the shared record ChRec, works out the
' date range for medical cost details, opens the child screens, and computes stay days and
' per-ward days. Each child-screen launcher that calls setInnerData does so before building the
' child, so ChRec reflects current input at that moment. setInnerData ends by calling the doctor
' and ward helpers, which take the main doctor and main ward from the shared tables dtDoctor and
' dtWard. The two calcWardDays overloads write computed day counts back into dtWard's WARD_DAYS
' column; only the DataRow overload also raises flgUpdWard when it changes a value.
Imports XCM
Imports XCM.clsComFnc
Imports XCM.clsDterm
Imports XCM.clsSysMst

Partial Public Class MEN030F010
    Inherits MEN000F040

#Region "内部処理"

    ''' <summary>内部変数に格納</summary>
    Private Sub setInnerData()

        log(clsSysMst.logLevel.DEBUG_INFO, "setInnerData", "内部変数に格納 Start")

        ' cDat is used only for setCheckBoxValue conversions and is released in Finally together
        ' with drSel.
        Dim cDat As clsMENCOMMON = Nothing
        ' The three age variables are reused for both the admission and discharge blocks; any
        ' values left from the first block are replaced either by the second parse or by the zeros
        ' in its Else branch.
        Dim iAge As Integer = 0                                                 ' 年齢
        Dim iMonthAge As Integer = 0                                            ' 年齢(月)
        Dim iDayAge As Integer = 0                                              ' 年齢(日)
        Dim drSel As DataRow = Nothing

        Try
            cDat = New clsMENCOMMON

            '基本情報データオブジェクトに格納
            If Not msk003MEN030F010.IsNullOrEmpty Then                          ' 郵便番号
                ChRec.ZIP_CD = msk003MEN030F010.Text
            Else
                ChRec.ZIP_CD = Nothing
            End If
            ChRec.AREA_CD = cmb005MEN030F010.Text                               ' 地域コード
            ChRec.ADDRESS_NM = txt008MEN030F010.Text                            ' 住所
            ChRec.TELNUMBER = txt010MEN030F010.Text                             ' 電話番号
            ChRec.BYOREKI_NO = msk012MEN030F010.Text                            ' 病歴No.
            ' Every checkbox on the screen passes through setCheckBoxValue, so ChRec holds that
            ' method's flag value rather than the Boolean Checked state.
            ChRec.EXCLUDE_STATISTICS_FLG = cDat.setCheckBoxValue(chk015MEN030F010.Checked) ' 統計除外フラグ

            '入院情報データオブジェクトに格納
            ChRec.HSP_FLG = cDat.setCheckBoxValue(chk017MEN030F010.Checked)     ' 入院フラグ
            ChRec.MAIN_DPM_FLG = cDat.setCheckBoxValue(chk018MEN030F010.Checked) ' 主科フラグ
            ChRec.OUT_HSP_FLG = cDat.setCheckBoxValue(chk019MEN030F010.Checked) ' 外来入院フラグ
            ChRec.DEPT_CD = cmb021MEN030F010.Text                               ' 診療科コード
            ChRec.DEPT_NM = lbl022MEN030F010.Text                               ' 診療科名

            ' Unlike the time fields, the date is copied from DateValue without an emptiness
            ' check, so whatever DateValue yields for a blank date goes into ChRec.
            ChRec.START_DT = dte025MEN030F010.DateValue                         ' 入院日
            If Not msk027MEN030F010.IsNullOrEmpty Then
                ChRec.START_TIME = msk027MEN030F010.Text                        ' 入院時間
            Else
                ChRec.START_TIME = Nothing
            End If
            ' All three labels must parse for any of them to be stored: for example "45", "3" and
            ' "" give 0, 0, 0, so a partial age is never saved; AndAlso stops at the first
            ' failure.
            If Integer.TryParse(lbl029MEN030F010.Text, iAge) AndAlso _
               Integer.TryParse(lbl031MEN030F010.Text, iMonthAge) AndAlso _
               Integer.TryParse(lbl034MEN030F010.Text, iDayAge) Then            ' 入院時年齢・入院時年齢(月,日)
                ChRec.START_AGE = iAge
                ChRec.START_MONTH_AGE = iMonthAge
                ChRec.START_DAY_AGE = iDayAge
            Else
                ChRec.START_AGE = 0
                ChRec.START_MONTH_AGE = 0
                ChRec.START_DAY_AGE = 0
            End If
            ' The code comes from the combo's text, while the name, short name and both
            ' standardized codes come from the columns of the selected row behind the dropdown.
            ChRec.START_CNL_CD = cmb037MEN030F010.Text                          ' 入院経路コード

            'ドロップダウンリストから、関連フィールドを取得し、データオブジェクトに格納
            drSel = cmb037MEN030F010.SelectedRowValue                           ' 選択行を取得
            ' With no selected row the four dependent fields are cleared to Nothing, so they
            ' cannot keep values from an earlier selection while START_CNL_CD holds the current
            ' text.
            If Not drSel Is Nothing Then                                        ' 選択行有り
                ChRec.START_CNL_NM = drSel("HSP_CNL_NM").ToString               ' 入院経路名称
                ChRec.START_CNL_RNM = drSel("HSP_CNL_RNM").ToString             ' 入院経路略称
                ChRec.START_CNL_FIXED_CD = drSel("FIXED_CD").ToString           ' 入院経路標準化コード
                ChRec.START_CNL_FIXED_CD3 = drSel("FIXED_CD3").ToString         ' 入院経路標準化コード
            Else
                ChRec.START_CNL_NM = Nothing                                '入院経路名称
                ChRec.START_CNL_RNM = Nothing                               '入院経路略称
                ChRec.START_CNL_FIXED_CD = Nothing                          '入院経路標準化コード
                ChRec.START_CNL_FIXED_CD3 = Nothing                         '入院経路標準化コード
            End If

            ChRec.PLAN_EMERGENCY_CD = cmb041MEN030F010.Text                     ' 計画緊急区分コード
            ChRec.TIME_OUT_FLG = cDat.setCheckBoxValue(chk043MEN030F010.Checked) ' 時間外フラグ
            ChRec.TAKE_AMBULANCE_CHK = cmb045MEN030F010.Text                    ' 救急車搬入有無
            ChRec.HSP_AIM_CD = cmb048MEN030F010.Text                            ' 入院目的コード

            ChRec.END_DT = dte052MEN030F010.DateValue                           ' 退院日
            If Not msk054MEN030F010.IsNullOrEmpty Then
                ChRec.END_TIME = msk054MEN030F010.Text                          ' 退院時間
            Else
                ChRec.END_TIME = Nothing
            End If
            ' Same all-or-nothing rule as the admission age: one unparsable label zeroes END_AGE,
            ' END_MONTH_AGE and END_DAY_AGE together.
            If Integer.TryParse(lbl056MEN030F010.Text, iAge) AndAlso _
               Integer.TryParse(lbl058MEN030F010.Text, iMonthAge) AndAlso _
               Integer.TryParse(lbl061MEN030F010.Text, iDayAge) Then            ' 退院時年齢・退院時年齢(月,日)
                ChRec.END_AGE = iAge
                ChRec.END_MONTH_AGE = iMonthAge
                ChRec.END_DAY_AGE = iDayAge
            Else
                ChRec.END_AGE = 0
                ChRec.END_MONTH_AGE = 0
                ChRec.END_DAY_AGE = 0
            End If
            ChRec.END_CNL_CD = cmb064MEN030F010.Text                            ' 退院先コード
            'ドロップダウンリストから、関連フィールドを取得し、データオブジェクトに格納
            drSel = cmb064MEN030F010.SelectedRowValue                           ' 選択行を取得
            ' Discharge destination follows the admission route pattern, reading OUT_HSP_CNL_NM,
            ' OUT_HSP_CNL_RNM, FIXED_CD and FIXED_CD3 from the selected row, or clearing all four.
            If Not drSel Is Nothing Then                                        ' 選択行有り
                ChRec.END_CNL_NM = drSel("OUT_HSP_CNL_NM").ToString             ' 退院先名称
                ChRec.END_CNL_RNM = drSel("OUT_HSP_CNL_RNM").ToString           ' 退院先略称
                ChRec.END_CNL_FIXED_CD = drSel("FIXED_CD").ToString             ' 退院先標準化コード
                ChRec.END_CNL_FIXED_CD3 = drSel("FIXED_CD3").ToString
            Else
                ChRec.END_CNL_NM = Nothing
                ChRec.END_CNL_RNM = Nothing
                ChRec.END_CNL_FIXED_CD = Nothing
                ChRec.END_CNL_FIXED_CD3 = Nothing
            End If
            ChRec.END_OUTCOME_CD = cmb068MEN030F010.Text                        ' 退院時転帰コード
            'ドロップダウンリストから、関連フィールドを取得し、データオブジェクトに格納
            drSel = cmb068MEN030F010.SelectedRowValue                           ' 選択行を取得
            ' The outcome lookup copies only FIXED_CD; there is no FIXED_CD3 field for the
            ' outcome.
            If Not drSel Is Nothing Then                                        ' 選択行有り
                ChRec.END_OUTCOME_NM = drSel("OUT_HSP_OUTCOME_NM").ToString     ' 退院時転帰名称
                ChRec.END_OUTCOME_RNM = drSel("OUT_HSP_OUTCOME_RNM").ToString   ' 退院時転帰略称
                ChRec.END_OUTCOME_FIXED_CD = drSel("FIXED_CD").ToString         ' 退院時転帰標準化コード
            Else
                ChRec.END_OUTCOME_NM = Nothing                                  ' 退院時転帰名称
                ChRec.END_OUTCOME_RNM = Nothing                                 ' 退院時転帰略称
                ChRec.END_OUTCOME_FIXED_CD = Nothing                            ' 退院時転帰標準化コード
            End If

            ' CInt rounds to the nearest integer with ties to even (10.5 becomes 10, 11.5 becomes
            ' 12) and throws OverflowException for values beyond the Integer range, which the
            ' Catch rethrows.
            ChRec.TOTAL_MED_COST = CInt(num073MEN030F010.DblValue)              ' 診療費総額
            ChRec.HSP_DAYS = CInt(num079MEN030F010.DblValue)                    ' 在院日数
            ChRec.HSP_FORM_CD = cmb082MEN030F010.Text                           ' 入院形態コード
            ' Height and weight keep their Double values, unlike total cost and stay days, which
            ' are converted to Integer.
            ChRec.STATURE = num087MEN030F010.DblValue                           ' 身長
            ChRec.WEIGHT = num090MEN030F010.DblValue                            ' 体重
            ChRec.READMISSION_FLG = cDat.setCheckBoxValue(chk093MEN030F010.Checked) ' 再入院フラグ
            ChRec.LAST_SELF_OTHER_HSP_DIV = cmb095MEN030F010.Text               ' 前回の自院/他院区分
            ChRec.LAST_OUT_HSP_DT = dte098MEN030F010.DateValue                  ' 前回の退院日
            ChRec.DISEASE_READMISSION_FLG = cDat.setCheckBoxValue(chk100MEN030F010.Checked) ' 同一疾患による再入院フラグ
            ChRec.SAME_DISEASE_LAST_HSP_DT = dte102MEN030F010.DateValue         ' 同一疾患による前回入院日
            ChRec.BLOOD_TRAN_CHK = cmb105MEN030F010.Text                        ' 輸血実施有無
            ChRec.OPE_CHK = cmb108MEN030F010.Text                               ' 手術実施有無
            ChRec.CLINICAL_TRIAL_CHK = cmb111MEN030F010.Text                    ' 治験実施有無
            ChRec.HSP_INFECTION_CHK = cmb114MEN030F010.Text                     ' 院内感染(疑い)有無
            ChRec.OTHER_DEPT_CHK = cmb117MEN030F010.Text                        ' 他科訪問診療有無
            ChRec.FIRST_DIAGNOSIS_DT = dte122MEN030F010.DateValue               ' 初診日
            ChRec.INTRODUCTION_CHK = cmb130MEN030F010.Text                      ' 紹介状有無
            ChRec.INTRODUCED_CD = cmb135MEN030F010.Text                         ' 紹介元施設コード
            ChRec.INTRODUCED_NM = txt136MEN030F010.Text                         ' 紹介元施設名称
            ChRec.INTRODUCED_DOCTOR_NM = txt139MEN030F010.Text                  ' 紹介元施設主治医名称
            ChRec.INTRODUCED_REMARKS = txt141MEN030F010.Text                    ' 紹介元施設備考
            ChRec.REFERENCE_CD = cmb145MEN030F010.Text                          ' 紹介先施設コード
            ChRec.REFERENCE_NM = txt146MEN030F010.Text                          ' 紹介先施設名称
            ChRec.REFERENCE_DOCTOR_NM = txt149MEN030F010.Text                   ' 紹介先施設主治医名称
            ChRec.REFERENCE_REMARKS = txt151MEN030F010.Text                     ' 紹介先施設備考
            '(1〜6)
            ChRec.INFECTION1 = cmb157MEN030F010.Text                            ' 感染症名1
            ChRec.INFECTION2 = cmb160MEN030F010.Text                            ' 感染症名2
            ChRec.INFECTION3 = cmb163MEN030F010.Text                            ' 感染症名3
            ChRec.INFECTION4 = cmb166MEN030F010.Text                            ' 感染症名4
            ChRec.INFECTION5 = cmb169MEN030F010.Text                            ' 感染症名5
            ChRec.INFECTION6 = cmb172MEN030F010.Text                            ' 感染症名6
            ChRec.OTHER_INFECTION = txt175MEN030F010.Text                       ' その他感染症
            '(1〜6)
            ChRec.ALLERGY1 = cmb180MEN030F010.Text                              ' アレルギー名1
            ChRec.ALLERGY2 = cmb183MEN030F010.Text                              ' アレルギー名2
            ChRec.ALLERGY3 = cmb186MEN030F010.Text                              ' アレルギー名3
            ChRec.ALLERGY4 = cmb189MEN030F010.Text                              ' アレルギー名4
            ChRec.ALLERGY5 = cmb192MEN030F010.Text                              ' アレルギー名5
            ChRec.ALLERGY6 = cmb195MEN030F010.Text                              ' アレルギー名6
            ChRec.OTHER_ALLERGY = txt198MEN030F010.Text                         ' その他アレルギー
            ChRec.CURRENT_JOB_CD = cmb202MEN030F010.Text                        ' 現在の職業コード
            ChRec.PAST_JOB_CD = cmb206MEN030F010.Text                           ' 過去の職業コード
            ChRec.INSURANCE_CD1 = cmb210MEN030F010.Text                         ' 保険種別コード1
            ChRec.INSURANCE_CD2 = cmb213MEN030F010.Text                         ' 保険種別コード2
            ChRec.INSURANCE_CD3 = cmb216MEN030F010.Text                         ' 保険種別コード3
            ChRec.HOUSEHOLDER_NM = txt219MEN030F010.Text                        ' 世帯主名称
            ChRec.RELATION_CD = cmb221MEN030F010.Text                           ' 続柄コード
            ChRec.LIVE_TOGETHER_STATE_CD = cmb224MEN030F010.Text                ' 同居者状態コード
            ChRec.DPC_CD = txt227MEN030F010.Text                                ' DPCコード
            ChRec.REMARKS = txt229MEN030F010.Text                               ' 備考
            ChRec.COMMENT = txt231MEN030F010.Text                               ' コメント

            '管理情報
            ChRec.REG_STATUS_CD = cmb240MEN030F010.Text                         ' 登録状況コード
            'ドロップダウンリストから、関連フィールドを取得し、データオブジェクトに格納
            drSel = cmb240MEN030F010.SelectedRowValue                           ' 選択行を取得
            ' The registration status lookup reads FIXED_CD1 rather than FIXED_CD.
            If Not drSel Is Nothing Then                                        ' 選択行有り
                ChRec.REG_STATUS_NM = drSel("REG_STATUS_NM").ToString           ' 登録状況名称
                ChRec.REG_STATUS_RNM = drSel("REG_STATUS_RNM").ToString         ' 登録状況略称
                ChRec.REG_STATUS_FIXED_CD1 = drSel("FIXED_CD1").ToString        ' 登録状況標準化コード
            Else
                ChRec.REG_STATUS_NM = Nothing                                   ' 登録状況名称
                ChRec.REG_STATUS_RNM = Nothing                                  ' 登録状況略称
                ChRec.REG_STATUS_FIXED_CD1 = Nothing                            ' 登録状況標準化コード
            End If
            ChRec.REG_FINISHED_DT = dte243MEN030F010.DateValue                  ' 登録完了日
            ' Doctor and ward fields are filled last by the two helpers, which clear those fields
            ' before scanning dtDoctor and dtWard.
            ChRec.REG_PERSON_CD = cmb245MEN030F010.Text                         ' 登録者コード

            '医師情報
            setInnerDataFromDoctorInfo()

            '病棟情報
            setInnerDataFromWardInfo()
        Catch ex As Exception
            ' The exception is rethrown unchanged and Finally only drops local references, so a
            ' failure partway through, such as a missing column in a selected row, leaves ChRec
            ' partly updated.
            Throw
        Finally
            cDat = Nothing
            drSel = Nothing
        End Try
    End Sub

    ''' <summary>医師情報より内部変数に格納を行う</summary>
    Private Sub setInnerDataFromDoctorInfo()

        log(clsSysMst.logLevel.DEBUG_INFO, "setInnerDataFromDoctorInfo", "医師情報より内部変数に格納 Start")
        Dim flg As Integer = 0

        Try
            ' Cleared before the scan, so when there is no table, no rows, or no row flagged as
            ' main doctor, ChRec ends with Nothing rather than an earlier doctor.
            ChRec.DOCTOR_CD = Nothing       '主治医コード 
            ChRec.DOCTOR_NM = Nothing       '主治医情報 

            If dtDoctor Is Nothing OrElse dtDoctor.Rows.Count = 0 Then
                Exit Sub
            End If

            '入力内容を保持しているdtDoctorはフィールドマッピングしているので、内部変数に格納する
            For Each dr As DataRow In dtDoctor.Rows

                ' Deleted rows are skipped before any column is read, because reading a current
                ' value from a Deleted DataRow throws DeletedRowInaccessibleException.
                If dr.RowState = DataRowState.Deleted Then
                Else
                    '主治医フラグが"-1"であればデータを取得し、処理を終了
                    If Integer.TryParse(dr("MAIN_DOCTOR_FLG").ToString, flg) = True AndAlso flg = -1 Then
                        ' Reached only for the first non-deleted row whose MAIN_DOCTOR_FLG parses
                        ' to exactly -1 (text such as "1" or "" does not qualify); Exit For then
                        ' stops the scan, so when several rows carry -1 the earliest one in table
                        ' order wins.
                        ChRec.DOCTOR_CD = dr("DOCTOR_CD").ToString          '主治医コード 
                        ChRec.DOCTOR_NM = dr("DOCTOR_NM").ToString          '主治医名

                        Exit For
                    End If
                End If
            Next dr

        Catch ex As Exception
            Throw
        End Try

    End Sub

    ''' <summary>病棟情報より内部変数に格納を行う</summary>
    Private Sub setInnerDataFromWardInfo()

        log(clsSysMst.logLevel.DEBUG_INFO, "setInnerDataFromWardInfo", "病棟情報より内部変数に格納 Start")
        Dim flg As Integer = 0

        Try
            ' Cleared first for the same reason as the doctor fields: no table, no rows or no main
            ' ward leaves all three ward fields as Nothing.
            ChRec.WARD_CD = Nothing     ' 病棟コード
            ChRec.WARD_NM = Nothing     ' 病棟名 
            ChRec.WARD_RNM = Nothing    '  病棟略称

            If dtWard Is Nothing OrElse dtWard.Rows.Count = 0 Then
                Exit Sub
            End If

            '入力内容を保持しているdtWardはフィールドマッピングしているので、内部変数に格納する
            For Each dr As DataRow In dtWard.Rows

                ' Deleted rows are skipped before MAIN_WARD_FLG is read; the first live row whose
                ' flag parses to -1 supplies code, name and short name, and the loop ends there.
                If dr.RowState = DataRowState.Deleted Then
                Else
                    '主病棟フラグが"-1"であればデータを取得し、処理を終了
                    If Integer.TryParse(dr("MAIN_WARD_FLG").ToString, flg) = True AndAlso flg = -1 Then
                        ChRec.WARD_CD = dr("WARD_CD").ToString              ' 病棟コード
                        ChRec.WARD_NM = dr("WARD_NM").ToString              ' 病棟名称
                        ChRec.WARD_RNM = dr("WARD_RNM").ToString            ' 病棟略称

                        Exit For
                    End If
                End If
            Next dr

        Catch ex As Exception
            Throw
        End Try

    End Sub

    ''' <summary>医療費明細情報の開始日および終了日を取得</summary>
    Private Function getMedCostDays(ByRef strStartDate As String, ByRef strEndDate As String, ByVal bErrMsg As Boolean) As Boolean
        log(clsSysMst.logLevel.DEBUG_INFO, "getMedCostDays", "医療費明細情報の開始日および終了日を取得 Start")
        Dim cFnc As clsMENCOMMON = Nothing
        ' Both dates start as Date's default value (Nothing for Date is 1 January year 1) and keep
        ' it in any branch below that does not assign them; they are still formatted and the
        ' function still returns True.
        Dim dtStartDate As Date = Nothing
        Dim dtEndDate As Date = Nothing

        Try
            '開始日
            Select Case True
                ' Select Case True takes the first Case that is true, in order; a blank start date
                ' is the only path that returns False, and the message and focus change happen
                ' only when bErrMsg is True.
                Case String.IsNullOrEmpty(dte025MEN030F010.Text)
                    If bErrMsg = True Then
                        '「開始日」を入力して下さい。
                        showMsg("E0016", New String() {"開始日", Nothing})
                        dte025MEN030F010.Focus()
                    End If
                    Return False

                ' This case must stay ahead of the ones that read ChRecPrevious.END_DT, otherwise
                ' a missing previous record would raise NullReferenceException; with no previous
                ' record the range is simply the screen's start to end date.
                Case ChRecPrevious Is Nothing
                    dtStartDate = dte025MEN030F010.DateValue
                    dtEndDate = dte052MEN030F010.DateValue

                ' When the start date differs from the previous record's END_DT, the range is
                ' again the screen's start to end date.
                Case ChRecPrevious.END_DT <> dte025MEN030F010.DateValue
                    dtStartDate = dte025MEN030F010.DateValue
                    dtEndDate = dte052MEN030F010.DateValue

                ' Start equals the previous END_DT and no end date is entered: the range begins
                ' the day after the previous end, for example a previous END_DT of the 10th gives
                ' a start of the 11th, and the end stays at the default.
                Case String.IsNullOrEmpty(dte052MEN030F010.Text)
                    dtStartDate = ChRecPrevious.END_DT.AddDays(1)

                ' Start equals the previous END_DT and the end is later: the range starts one day
                ' after the start date, for example 10th to 15th becomes 11th to 15th.
                Case dte025MEN030F010.DateValue < dte052MEN030F010.DateValue
                    dtStartDate = dte025MEN030F010.DateValue.AddDays(1)
                    dtEndDate = dte052MEN030F010.DateValue

                ' Reached when the start equals the previous END_DT and the end is on or before
                ' it; both dates stay at their defaults and True is still returned.
                Case Else

            End Select

            '日付書式文字列へ
            cFnc = New clsMENCOMMON
            ' The ByRef outputs are written only on this path; when False is returned they keep
            ' the caller's values.
            strStartDate = cFnc.getDateFormat(dtStartDate)
            strEndDate = cFnc.getDateFormat(dtEndDate)

            Return True

        Catch ex As Exception
            Throw
        Finally
            cFnc = Nothing
        End Try

    End Function

#End Region

#Region "起動処理関数"

    ''' <summary>死亡情報登録画面を起動</summary>
    Private Function execMEN030F020() As Boolean
        log(clsSysMst.logLevel.DEBUG_INFO, "execMEN030F020", "死亡情報登録画面を起動 Start")

        Try
            ' The wait cursor is restored in Finally, even when setInnerData or nextForm throws.
            Cursor = Cursors.WaitCursor
            'フォーカスを外すことで、データバインドを確定させる
            cmb068MEN030F010.Focus()
            '内部変数に格納
            setInnerData()
            '死亡情報登録画面起動
            frmMEN030F020 = Nothing
            ' Focus is first moved to cmb068 so the binding of the control being edited is
            ' committed before setInnerData reads the controls; a new child instance is built on
            ' every call and nextForm's result is returned unchanged.
            frmMEN030F020 = New MEN030F020(ExeMode, PatientNo, HspHistoryNo, ChNo)
            '画面遷移
            Return nextForm(frmMEN030F020)
        Catch ex As Exception
            Throw
        Finally
            Cursor = Cursors.Default
        End Try

    End Function

    ''' <summary>対診科情報登録画面を起動</summary>
    Private Function execMEN030F030() As Boolean
        log(clsSysMst.logLevel.DEBUG_INFO, "execMEN030F030", "対診科情報登録画面を起動 Start")

        Try
            Cursor = Cursors.WaitCursor
            'フォーカスを外すことで、データバインドを確定させる
            cmb117MEN030F010.Focus()
            '内部変数に格納
            setInnerData()
            '対診科情報登録画面起動
            frmMEN030F030 = Nothing
            ' The Is Nothing test avoids calling Copy on a null reference; otherwise the child
            ' receives the result of OtherDeptRec.Copy rather than the field itself.
            If OtherDeptRec Is Nothing Then
                frmMEN030F030 = New MEN030F030(ExeMode, PatientNo, HspHistoryNo, ChNo, Nothing)
            Else
                frmMEN030F030 = New MEN030F030(ExeMode, PatientNo, HspHistoryNo, ChNo, OtherDeptRec.Copy)
            End If
            '画面遷移
            Return nextForm(frmMEN030F030)
        Catch ex As Exception
            Throw
        Finally
            Cursor = Cursors.Default
        End Try

    End Function

    ''' <summary>医師情報登録画面を起動</summary>
    Private Function execMEN030F050() As Boolean
        log(clsSysMst.logLevel.DEBUG_INFO, "execMEN030F050", "医師情報登録画面を起動 Start")

        Try
            Cursor = Cursors.WaitCursor
            '内部変数に格納
            setInnerData()
            '医師情報登録画面起動
            frmMEN030F050 = Nothing
            ' Unlike the other-department screen, this launcher moves no focus before
            ' setInnerData, and dtDoctor is passed as the table object itself, so row changes made
            ' by the child are in the same table setInnerDataFromDoctorInfo later scans.
            frmMEN030F050 = New MEN030F050(PatientNo, HspHistoryNo, ChNo, dtDoctor)
            '画面遷移
            Return nextForm(frmMEN030F050)
        Catch ex As Exception
            Throw
        Finally
            Cursor = Cursors.Default
        End Try

    End Function

    ''' <summary>病棟情報登録画面起動</summary>
    Private Function execMEN030F060() As Boolean

        log(clsSysMst.logLevel.DEBUG_INFO, "execMEN030F060", "病棟情報登録画面を起動 Start")

        Try
            Cursor = Cursors.WaitCursor
            '内部変数に格納
            setInnerData()
            '病棟情報登録画面起動
            frmMEN030F060 = Nothing
            ' dtWard is passed as the table object itself, so ward rows edited by the child are
            ' the rows setInnerDataFromWardInfo and calcWardDays later read.
            frmMEN030F060 = New MEN030F060(PatientNo, HspHistoryNo, ChNo, dtWard)
            '画面遷移
            Return nextForm(frmMEN030F060)
        Catch ex As Exception
            Throw
        Finally
            Cursor = Cursors.Default
        End Try

    End Function

    '住所検索画面
    ''' <summary>住所検索画面を起動</summary>
    Private Function execXSP090F010() As Boolean

        log(clsSysMst.logLevel.DEBUG_INFO, "execXSP090F010", "住所検索画面を起動 Start")

        Try
            Cursor = Cursors.WaitCursor

            frmXSP090F010 = Nothing
            ' The address search gets only the postal code control's name; setInnerData is not
            ' called here, so ChRec is not refreshed before this screen opens.
            frmXSP090F010 = New XSP.XSP090F010(msk003MEN030F010.Name)

            Return nextForm(frmXSP090F010)

        Catch ex As Exception
            Throw
        Finally
            Cursor = Cursors.Default
        End Try

    End Function

    '医療機関マスタ検索画面
    ''' <summary>医療機関マスタ検索画面起動</summary>
    Private Function execXSP100F010(ByVal ctlName As String) As Boolean

        log(clsSysMst.logLevel.DEBUG_INFO, "execXSP100F010", "医療機関マスタ検索画面を起動 Start")

        Try

            Cursor = Cursors.WaitCursor

            frmXSP100F010 = Nothing
            ' ctlName is matched against control names: only the referral-source combo (cmb135)
            ' and the referral-destination combo (cmb145) open the search, each with its own code
            ' text and name textbox; any other name returns False without opening a screen.
            Select Case ctlName
                Case cmb135MEN030F010.Name
                    frmXSP100F010 = New XSP.XSP100F010(cmb135MEN030F010.Name, cmb135MEN030F010.Text, txt136MEN030F010.Text)
                    '画面遷移
                    Return nextForm(frmXSP100F010)

                Case cmb145MEN030F010.Name
                    frmXSP100F010 = New XSP.XSP100F010(cmb145MEN030F010.Name, cmb145MEN030F010.Text, txt146MEN030F010.Text)
                    '画面遷移
                    Return nextForm(frmXSP100F010)

                Case Else
                    Return False
            End Select

        Catch ex As Exception
            Throw
        Finally
            Cursor = Cursors.Default
        End Try

    End Function

    '医療機関マスター登録画面
    ''' <summary>医療機関マスタ登録画面を起動</summary>
    Private Function execXMS130F010(ByVal ctlName As String,
                                    ByVal strMedAgencyCd As String,
                                    ByVal strMedAgencyNm As String) As Boolean

        log(clsSysMst.logLevel.DEBUG_INFO, "execXMS130F010", "医療機関マスタ登録画面を起動 Start")

        Try
            Cursor = Cursors.WaitCursor

            frmXMS130F010 = Nothing
            ' ctlName is not used in this body; only the code and name are handed to the new
            ' registration screen.
            frmXMS130F010 = New XMS.XMS130F010(strMedAgencyCd, strMedAgencyNm)

            Return nextForm(frmXMS130F010)

        Catch ex As Exception
            Throw
        Finally
            Cursor = Cursors.Default
        End Try

    End Function

#End Region

#Region "その他関数"
    '在院日数の計算
    ''' <summary>在院日数を計算</summary>
    Private Sub calcHspDays(ByVal bConfirm As Boolean)

        log(clsSysMst.logLevel.DEBUG_INFO, "calcHspDays", "在院日数を計算 Start")
        Dim cFnc As clsMENCOMMON = Nothing
        Dim retDays As String = Nothing

        Try
            cFnc = New clsMENCOMMON
            '在院日数を計算
            retDays = cFnc.calcDateTime(clsMENCOMMON.Enum_Mode.eDate,
                                        dte025MEN030F010.DateValue,
                                        dte052MEN030F010.DateValue,
                                        msk027MEN030F010.Text,
                                        msk054MEN030F010.Text,
                                        cFnc.setCheckBoxValue(chk019MEN030F010.Checked))
            ' Cases are tried in order: when confirmation is off, or the computed or current value
            ' is empty, or the current value is zero, the field is overwritten silently, with "0"
            ' when calcDateTime returned nothing.
            Select Case True
                Case bConfirm = False OrElse
                     String.IsNullOrEmpty(retDays) OrElse
                     String.IsNullOrEmpty(num079MEN030F010.Text) OrElse
                     num079MEN030F010.DblValue = 0
                    If String.IsNullOrEmpty(retDays) Then
                        num079MEN030F010.Text = "0"
                    Else
                        num079MEN030F010.Text = retDays
                    End If

                ' retDays is non-empty here; an equal value leaves the field as is, and
                ' Double.Parse raises FormatException for non-numeric text, which is rethrown.
                Case num079MEN030F010.DblValue = Double.Parse(retDays)

                'メッセージを表示
                Case confMsg("Q0005", MessageBoxButtons.YesNo, New String() {"在院日数が変更されています。再計算", Nothing}) = MsgBoxResult.Yes
                    ' Example: the field shows 12, the dates give "14" and bConfirm is True, so
                    ' Q0005 is asked and only Yes replaces 12 with 14.
                    num079MEN030F010.Text = retDays

                ' Answering No keeps the value the user entered even though it differs from the
                ' computed one.
                Case Else
            End Select

        Catch ex As Exception
            Throw
        Finally
            cFnc = Nothing
        End Try

    End Sub

    '病棟情報の病棟日数
    ''' <summary>病棟情報の病棟日数を計算</summary>
    Private Sub calcWardDays(ByVal sender As BT_MultiRowDetail)

        log(clsSysMst.logLevel.DEBUG_INFO, "calcWardDays", "病棟情報の病棟日数を計算 Start")
        Dim cFnc As clsMENCOMMON = Nothing
        Dim strDateFormat As String = Nothing
        Dim dtStartDt As Date = Nothing
        Dim dtEndDt As Date = Nothing
        Dim strCalcDays As String = Nothing
        Dim iWardDays As Integer = 0
        Dim dr As DataRow = Nothing

        Try
            ' The display format comes from the detail label's Format property; when it is empty
            ' the raw computed string is shown instead.
            strDateFormat = mlr126MEN030F010.DetailProperty("lbl008MEN030C013").Format

            cFnc = New clsMENCOMMON

            '開始日・終了日より病床日数を計算
            dtStartDt = CType(sender.Control("dte005MEN030C013"), BT_Date).DateValue
            dtEndDt = CType(sender.Control("dte007MEN030C013"), BT_Date).DateValue
            ' Unlike calcHspDays, no times are passed and the discharge date dte052 is given as an
            ' extra argument.
            strCalcDays = cFnc.calcDateTime(clsMENCOMMON.Enum_Mode.eDate, dtStartDt, dtEndDt, Nothing, Nothing, cFnc.setCheckBoxValue(chk019MEN030F010.Checked), dte052MEN030F010.DateValue)

            ' A blank result or blank format is shown as is; otherwise the count is reformatted,
            ' for example "7" with format "0日" gives "7日", and Integer.Parse throws for
            ' non-numeric text.
            If String.IsNullOrEmpty(strCalcDays) OrElse String.IsNullOrEmpty(strDateFormat) Then
                sender.Control("lbl008MEN030C013").Text = strCalcDays
            Else
                sender.Control("lbl008MEN030C013").Text = Integer.Parse(strCalcDays).ToString(strDateFormat)
            End If

            'データテーブルに書き戻す
            If sender.Index >= 0 AndAlso sender.Index < dtWard.Rows.Count Then
                ' The detail's Index is used directly as the dtWard row position, so the detail
                ' rows must be in the same order as dtWard.Rows, counting deleted rows.
                dr = dtWard.Rows(sender.Index)

                ' IsDBNull is tested first so the late-bound comparison never sees DBNull; writing
                ' only when the value differs avoids marking an unchanged row as modified, and an
                ' unparsable result clears WARD_DAYS to DBNull.
                If Integer.TryParse(strCalcDays, iWardDays) Then
                    If IsDBNull(dr("WARD_DAYS")) OrElse _
                       dr("WARD_DAYS") <> iWardDays _
                    Then
                        dr("WARD_DAYS") = iWardDays
                    End If
                Else
                    If Not IsDBNull(dr("WARD_DAYS")) Then
                        dr("WARD_DAYS") = DBNull.Value
                    End If
                End If
            End If

        Catch ex As Exception
            Throw
        Finally
            cFnc = Nothing
            dr = Nothing
        End Try

    End Sub
    '病棟情報の病棟日数
    ''' <summary>病棟情報の病棟日数を計算</summary>
    Private Sub calcWardDays(ByVal pRow As DataRow)

        log(clsSysMst.logLevel.DEBUG_INFO, "calcWardDays", "病棟情報の病棟日数を計算 Start")
        Dim cFnc As clsMENCOMMON = Nothing
        Dim dtStartDt As Date = Nothing
        Dim dtEndDt As Date = Nothing
        Dim strCalcDays As String = Nothing
        Dim iWardDays As Integer = 0

        Try
            ' Both dates are parsed from their string forms; if either is DBNull or not a date,
            ' strCalcDays stays Nothing and the write-back below clears WARD_DAYS.
            If Date.TryParse(pRow("WARD_START_DT").ToString, dtStartDt) AndAlso
                Date.TryParse(pRow("WARD_END_DT").ToString, dtEndDt) Then

                cFnc = New clsMENCOMMON

                '開始日・終了日より病床日数を計算
                strCalcDays = cFnc.calcDateTime(clsMENCOMMON.Enum_Mode.eDate, dtStartDt, dtEndDt, Nothing, Nothing, cFnc.setCheckBoxValue(chk019MEN030F010.Checked), dte052MEN030F010.DateValue)

            End If

            'データテーブルに書き戻す
            If Integer.TryParse(strCalcDays, iWardDays) Then
                If IsDBNull(pRow("WARD_DAYS")) OrElse _
                   pRow("WARD_DAYS") <> iWardDays _
                Then
                    pRow("WARD_DAYS") = iWardDays
                    ' flgUpdWard is set only when WARD_DAYS actually changes, either to a new
                    ' count or to DBNull; the overload that takes a detail row never sets it.
                    flgUpdWard = True
                End If
            Else
                If Not IsDBNull(pRow("WARD_DAYS")) Then
                    pRow("WARD_DAYS") = DBNull.Value
                    flgUpdWard = True
                End If
            End If

        Catch ex As Exception
            Throw
        Finally
            cFnc = Nothing
        End Try

    End Sub

#End Region

End Class
