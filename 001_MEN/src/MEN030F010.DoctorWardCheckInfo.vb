' Builds the inputs for shared validation from the form's doctor and ward tables, decides whether
' a lend-item management status may be updated, and redraws the chart screen from the current
' record ChRec. setDoctorCheckInfo and setWardCheckInfo walk dtDoctor and dtWard, keep only Added,
' Modified and Unchanged rows, and stamp each entry with ChRec's patient, history and chart
' numbers plus a running serial. chkUpdMngStatusCd combines the entries found under a key in Me
' and LendItemRec with the end date on ChRec or the discharge date on HspRec. repaint copies ChRec
' onto the controls while layout is suspended, then sets captions, visibility and enablement, and
' calls the judge routines last. ChRec, HspRec, dtDoctor and dtWard must already be loaded before
' any of these run.
Imports XCM

Partial Public Class MEN030F010
    Inherits MEN000F040

    ''' <summary>
    ''' Returns one datChDoctorInfo for each live row of dtDoctor, in table order. DOCTOR_SERIAL_NO
    ''' counts only the rows kept, so a removed row leaves no gap. For example, rows in the states
    ''' Unchanged, Deleted and Added get serials 1 and 2. An empty table gives an empty list, not
    ''' Nothing.
    ''' </summary>
    Private Function setDoctorCheckInfo() As ArrayList

        Const method_name As String = "setDoctorCheckInfo"
        log(clsSysMst.logLevel.TRACE, method_name, "共通チェック用データ作成（医師情報チェック） Start")

        Dim info_doctor As datChDoctorInfo = Nothing
        Dim doctor_no As Integer = 0

        Dim doctorInfo As ArrayList = Nothing

        Try

            doctorInfo = New ArrayList

            ' Reset here so each call numbers its rows from 1.
            doctor_no = 0

            For Each dr As DataRow In dtDoctor.Rows

                ' Deleted and Detached rows fall through with no Case. This also avoids reading
                ' fields from a deleted row, which ADO.NET does not allow for the current version.
                Select Case dr.RowState
                    Case DataRowState.Added, DataRowState.Modified, DataRowState.Unchanged
                        doctor_no += 1
                        info_doctor = New datChDoctorInfo
                        With info_doctor
                            .PATIENT_NO = ChRec.PATIENT_NO
                            .HSP_HISTORY_NO = ChRec.HSP_HISTORY_NO
                            .CH_NO = ChRec.CH_NO

                            .DOCTOR_SERIAL_NO = doctor_no
                            ' The flag and the two dates are copied only when the cell holds a
                            ' number or a date. A DBNull or blank cell leaves the property at its
                            ' default value instead of failing the conversion.
                            If IsNumeric(dr("MAIN_DOCTOR_FLG")) = True Then
                                .MAIN_DOCTOR_FLG = dr("MAIN_DOCTOR_FLG")
                            End If
                            ' ToString lets a DBNull cell through without throwing, so these text
                            ' fields need no guard.
                            .DOCTOR_DIV = dr("DOCTOR_DIV").ToString
                            .DOCTOR_CD = dr("DOCTOR_CD").ToString
                            If IsDate(dr("ATTEND_START_DT")) = True Then
                                .ATTEND_START_DT = dr("ATTEND_START_DT")
                            End If
                            If IsDate(dr("ATTEND_END_DT")) = True Then
                                .ATTEND_END_DT = dr("ATTEND_END_DT")
                            End If
                            .DOCTOR_DIV_NM = dr("DOCTOR_DIV_NM").ToString
                            ' The staff name comes from the DOCTOR_NM column, not from a column
                            ' named STAFF_NM.
                            .STAFF_NM = dr("DOCTOR_NM").ToString
                        End With

                        doctorInfo.Add(info_doctor)

                End Select

            Next

            ' The list reference is evaluated before the Finally block runs, so clearing the local
            ' variable there does not affect what the caller receives.
            Return doctorInfo

        Catch ex As Exception
            ' A bare Throw rethrows the original exception and keeps its stack trace for the
            ' caller.
            Throw
        Finally
            doctorInfo = Nothing
            info_doctor = Nothing

        End Try

    End Function

    ''' <summary>
    ''' Works like setDoctorCheckInfo but reads dtWard. WARD_SERIAL_NO counts only the rows kept,
    ''' starting at 1 on each call. WARD_DAYS, like the flag and the dates, is copied only when the
    ''' cell converts to a number.
    ''' </summary>
    Private Function setWardCheckInfo() As ArrayList

        Const method_name As String = "setWardCheckInfo"
        log(clsSysMst.logLevel.TRACE, method_name, "共通チェック用データ作成（病棟情報チェック） Start")

        Dim info_ward As datChWardInfo = Nothing
        Dim ward_no As Integer = 0

        Dim wardInfo As ArrayList = Nothing

        Try

            wardInfo = New ArrayList

            ward_no = 0

            For Each dr As DataRow In dtWard.Rows

                ' Deleted and Detached rows are skipped, the same way as in the doctor loop.
                Select Case dr.RowState
                    Case DataRowState.Added, DataRowState.Modified, DataRowState.Unchanged

                        ward_no += 1
                        info_ward = New datChWardInfo

                        With info_ward
                            .PATIENT_NO = ChRec.PATIENT_NO
                            .HSP_HISTORY_NO = ChRec.HSP_HISTORY_NO
                            .CH_NO = ChRec.CH_NO

                            .WARD_SERIAL_NO = ward_no
                            If IsNumeric(dr("MAIN_WARD_FLG")) = True Then
                                .MAIN_WARD_FLG = dr("MAIN_WARD_FLG")
                            End If
                            ' WARD_CD, WARD_NM and SEVERE_DIV go through ToString, so null cells
                            ' do not stop the loop.
                            .WARD_CD = dr("WARD_CD").ToString
                            If IsDate(dr("WARD_START_DT")) = True Then
                                .WARD_START_DT = dr("WARD_START_DT")
                            End If
                            If IsDate(dr("WARD_END_DT")) = True Then
                                .WARD_END_DT = dr("WARD_END_DT")
                            End If
                            If IsNumeric(dr("WARD_DAYS")) = True Then
                                .WARD_DAYS = dr("WARD_DAYS")
                            End If
                            .WARD_NM = dr("WARD_NM").ToString
                            .SEVERE_DIV = dr("SEVERE_DIV").ToString

                        End With

                        wardInfo.Add(info_ward)


                End Select

            Next

            ' The caller gets the list built here. The Finally block clears only the local
            ' references.
            Return wardInfo

        Catch ex As Exception
            Throw
        Finally
            wardInfo = Nothing
            info_ward = Nothing

        End Try

    End Function

    ''' <summary>
    ''' 管理状況コードを更新する対象かのチェックを行います。
    ''' </summary>
    Public Function chkUpdMngStatusCd( _
        ByVal key As clsConst.Enum_Lenditem, _
        ByVal MngStatusFixedCd As clsConst.Enum_LendStat_Fix1 _
    ) As Boolean

        ' The result is built in three steps: the master entry's unit code, then the lend-item's
        ' status code and its fixed code, then a date check chosen by the unit code and the
        ' requested status. If any branch throws, the exception is rethrown unchanged.
        Const method_name As String = "chkUpdMngStatusCd"
        log(clsSysMst.logLevel.TRACE, method_name, "管理状況コードを更新する条件をチェックする Start")
        Dim mngstatus_cd As String = Nothing
        Dim mngstatus_fixedcd1 As Integer = 0
        Dim check_unit_cd As Integer = 0

        Try
            ' When Me holds no entry for this key, the item is never eligible and the method
            ' returns False at once.
            If Not Me(key) Is Nothing Then
                Dim c As XSP.datMTM_LENDITEM = Me(key)
                ' A UNIT_CD that does not parse is treated as 0. This sends the item down the
                ' branch that checks ChRec.END_DT rather than the discharge date.
                If Integer.TryParse(c.UNIT_CD, check_unit_cd) = False Then
                    check_unit_cd = 0
                End If
            Else
                Return False
            End If

            ' The lend-item record is optional. When it is absent, the status code stays empty,
            ' which passes the filter below, so the result then depends only on the unit code and
            ' the dates.
            If Not LendItemRec(key) Is Nothing Then
                Dim c As XSP.datLENDITM_INFO = LendItemRec(key)
                mngstatus_cd = c.MNGSTATUS_CD
                ' A FIXED_CD1 that does not parse becomes 0. That matches neither INHSP nor
                ' OUTHSP, so an item with a status code but an unreadable fixed code returns
                ' False.
                If Integer.TryParse(c.FIXED_CD1, mngstatus_fixedcd1) = False Then
                    mngstatus_fixedcd1 = 0
                End If
            Else
                mngstatus_cd = Nothing
                mngstatus_fixedcd1 = 0
            End If

            '管理状況コードからチェック対象かを判定する。
            '以下の場合はチェック対象外となる
            '管理状況コードのFiexedCD1が未設定、1（入院中）、2(待機中）以外の時
            If String.IsNullOrEmpty(mngstatus_cd) _
               OrElse mngstatus_fixedcd1 = clsConst.Enum_LendStat_Fix1.INHSP _
               OrElse mngstatus_fixedcd1 = clsConst.Enum_LendStat_Fix1.OUTHSP Then

                ' Unit code 0 judges against the chart's end date, ChRec.END_DT. Any other unit
                ' code judges against the hospital stay's discharge date, HspRec.OUT_HSP_DT. In
                ' both cases DateTime.MinValue means the date is not set.
                Select Case check_unit_cd

                    ' Example: with unit 0 and INHSP requested, an unset END_DT returns True. Once
                    ' END_DT has a value, INHSP returns False and OUTHSP returns True.
                    Case 0

                        Select Case MngStatusFixedCd
                            Case clsConst.Enum_LendStat_Fix1.INHSP
                                '終了日時が設定されていなければOK
                                Return ChRec.END_DT.Equals(DateTime.MinValue)
                            Case clsConst.Enum_LendStat_Fix1.OUTHSP
                                ' 台帳終了している場合OK
                                Return ChRec.END_DT.Equals(DateTime.MinValue) = False
                            Case Else
                                ' Any requested fixed code other than INHSP or OUTHSP is never
                                ' eligible.
                                Return False
                        End Select

                    Case Else

                        Select Case MngStatusFixedCd
                            Case clsConst.Enum_LendStat_Fix1.INHSP
                                '退院していなければOK
                                Return HspRec.OUT_HSP_DT.Equals(DateTime.MinValue)
                            Case clsConst.Enum_LendStat_Fix1.OUTHSP
                                ' The variable mngstatus_fixedcd1 is reused here to hold the
                                ' chart's end-cancel fixed code. Its earlier value is no longer
                                ' needed at this point. A code equal to REN blocks OUTHSP even
                                ' when a discharge date is present.
                                If Integer.TryParse(ChRec.END_CNL_FIXED_CD, mngstatus_fixedcd1) _
                                    AndAlso mngstatus_fixedcd1 = clsConst.Enum_Timing_Cnl.REN Then
                                    '台帳終了の場合（連携中止）
                                    Return False
                                End If
                                ' 退院していればOK
                                Return HspRec.OUT_HSP_DT.Equals(DateTime.MinValue) = False
                            Case Else
                                Return False
                        End Select

                End Select

            Else
                ' Reached when a status code exists and its fixed code is neither INHSP nor
                ' OUTHSP.
                Return False
            End If

        Catch ex As Exception
            Throw
        End Try

    End Function

    ''' <summary>
    ''' Overrides the base form's repaint. It pushes every ChRec field onto its control, then
    ''' derives button captions, label texts, visibility and the enabled state from counts and fixed
    ''' codes on the same record. ChRec must hold the record to show before this is called.
    ''' </summary>
    Overrides Sub repaint()

        Const method_name As String = "repaint"
        log(clsSysMst.logLevel.TRACE, method_name, "画面再描画 Start")

        Dim clsCom As XSP.clsCom = Nothing
        Dim clsComMEN As clsMENCOMMON = Nothing

        ' Holds END_OUTCOME_FIXED_CD after parsing. It stays 0 when parsing fails, so the
        ' death-only button remains disabled.
        Dim end_outcome_fixedcd As Integer = 0


        Try

            '画面再描画開始
            '---------------------
            Me.SuspendLayout()

            '編集セットの取得
            '----------------------
            clsCom = New XSP.clsCom
            ' clsMENCOMMON supplies the checkbox conversion, the age-label filling and the date
            ' formatting used below. XSP.clsCom supplies the combo selection.
            clsComMEN = New clsMENCOMMON

            '画面再描画処理
            '---------------------

            ' 郵便番号
            msk003MEN030F010.Text = ChRec.ZIP_CD

            ' 居住地域
            clsCom.setComboValue(cmb005MEN030F010, ChRec.AREA_CD)

            ' 住所
            txt008MEN030F010.Text = ChRec.ADDRESS_NM

            ' 電話番号
            txt010MEN030F010.Text = ChRec.TELNUMBER

            ' 病歴№
            msk012MEN030F010.Text = ChRec.BYOREKI_NO

            ' 集計対象外
            chk015MEN030F010.Checked = clsComMEN.getCheckBoxValue(ChRec.EXCLUDE_STATISTICS_FLG)

            ' ＊入院
            chk017MEN030F010.Checked = clsComMEN.getCheckBoxValue(ChRec.HSP_FLG)

            ' 主診療科
            chk018MEN030F010.Checked = clsComMEN.getCheckBoxValue(ChRec.MAIN_DPM_FLG)

            ' ＊退院
            chk019MEN030F010.Checked = clsComMEN.getCheckBoxValue(ChRec.OUT_HSP_FLG)

            ' 診療科
            clsCom.setComboValue(cmb021MEN030F010, ChRec.DEPT_CD)

            ' ＊入院
            dte025MEN030F010.DateValue = ChRec.START_DT

            ' ＊時間
            msk027MEN030F010.Text = ChRec.START_TIME

            ' 年（＊入院）
            ' 月（＊入院）
            ' 歳（＊入院）
            ' 日（＊入院）
            Call clsComMEN.setAgeLabel(ChRec.START_AGE, ChRec.START_MONTH_AGE, ChRec.START_DAY_AGE, _
                                          lbl029MEN030F010, lbl031MEN030F010, lbl033MEN030F010, lbl034MEN030F010, lbl035MEN030F010)

            ' 中止
            clsCom.setComboValue(cmb037MEN030F010, ChRec.START_CNL_CD)

            ' 計画的
            clsCom.setComboValue(cmb041MEN030F010, ChRec.PLAN_EMERGENCY_CD)

            ' 救急受付時間
            chk043MEN030F010.Checked = clsComMEN.getCheckBoxValue(ChRec.TIME_OUT_FLG)

            ' 救急車
            clsCom.setComboValue(cmb045MEN030F010, ChRec.TAKE_AMBULANCE_CHK)

            ' 入院目的
            clsCom.setComboValue(cmb048MEN030F010, ChRec.HSP_AIM_CD)

            ' ＊退院
            dte052MEN030F010.DateValue = ChRec.END_DT

            ' ＊時間
            msk054MEN030F010.Text = ChRec.END_TIME

            ' 年（＊退院）
            ' 月（＊退院）
            ' 歳（＊退院）
            ' 日（＊退院）
            Call clsComMEN.setAgeLabel(ChRec.END_AGE, ChRec.END_MONTH_AGE, ChRec.END_DAY_AGE, _
                                        lbl056MEN030F010, lbl058MEN030F010, lbl060MEN030F010, lbl061MEN030F010, lbl062MEN030F010)

            '（台帳）終了
            clsCom.setComboValue(cmb064MEN030F010, ChRec.END_CNL_CD)

            ' 退院先
            clsCom.setComboValue(cmb068MEN030F010, ChRec.END_OUTCOME_CD)

            ' 医療コスト
            num073MEN030F010.Text = ChRec.TOTAL_MED_COST

            ' 在院期間
            num079MEN030F010.Text = ChRec.HSP_DAYS

            ' 入院区分
            clsCom.setComboValue(cmb082MEN030F010, ChRec.HSP_FORM_CD)

            ' 身長
            num087MEN030F010.Text = ChRec.STATURE

            ' 体重
            num090MEN030F010.Text = ChRec.WEIGHT

            ' 再入院
            chk093MEN030F010.Checked = clsComMEN.getCheckBoxValue(ChRec.READMISSION_FLG)

            ' 最終退院区分
            clsCom.setComboValue(cmb095MEN030F010, ChRec.LAST_SELF_OTHER_HSP_DIV)

            ' 退院日
            dte098MEN030F010.DateValue = ChRec.LAST_OUT_HSP_DT

            ' 同一疾患の再入院
            chk100MEN030F010.Checked = clsComMEN.getCheckBoxValue(ChRec.DISEASE_READMISSION_FLG)

            ' 同一疾患の再入院日
            dte102MEN030F010.DateValue = ChRec.SAME_DISEASE_LAST_HSP_DT

            ' 輸血
            clsCom.setComboValue(cmb105MEN030F010, ChRec.BLOOD_TRAN_CHK)

            ' 手術
            clsCom.setComboValue(cmb108MEN030F010, ChRec.OPE_CHK)

            ' 治験
            clsCom.setComboValue(cmb111MEN030F010, ChRec.CLINICAL_TRIAL_CHK)

            ' 院内感染
            clsCom.setComboValue(cmb114MEN030F010, ChRec.HSP_INFECTION_CHK)

            ' 他科受診
            clsCom.setComboValue(cmb117MEN030F010, ChRec.OTHER_DEPT_CHK)

            ' 初回診断日
            dte122MEN030F010.DateValue = ChRec.FIRST_DIAGNOSIS_DT

            ' 紹介の有無
            clsCom.setComboValue(cmb130MEN030F010, ChRec.INTRODUCTION_CHK)

            ' 紹介元区分
            clsCom.setComboValue(cmb135MEN030F010, ChRec.INTRODUCED_CD)

            ' 紹介元名
            txt136MEN030F010.Text = ChRec.INTRODUCED_NM

            ' 医師名
            txt139MEN030F010.Text = ChRec.INTRODUCED_DOCTOR_NM

            ' 備考
            txt141MEN030F010.Text = ChRec.INTRODUCED_REMARKS

            ' 紹介先区分
            clsCom.setComboValue(cmb145MEN030F010, ChRec.REFERENCE_CD)

            ' 紹介先名
            txt146MEN030F010.Text = ChRec.REFERENCE_NM

            ' 医師名
            txt149MEN030F010.Text = ChRec.REFERENCE_DOCTOR_NM

            ' 備考
            txt151MEN030F010.Text = ChRec.REFERENCE_REMARKS

            ' 感染１
            clsCom.setComboValue(cmb157MEN030F010, ChRec.INFECTION1)

            ' 感染２
            clsCom.setComboValue(cmb160MEN030F010, ChRec.INFECTION2)

            ' 感染３
            clsCom.setComboValue(cmb163MEN030F010, ChRec.INFECTION3)

            ' 感染４
            clsCom.setComboValue(cmb166MEN030F010, ChRec.INFECTION4)

            ' 感染５
            clsCom.setComboValue(cmb169MEN030F010, ChRec.INFECTION5)

            ' 感染６
            clsCom.setComboValue(cmb172MEN030F010, ChRec.INFECTION6)

            ' その他
            txt175MEN030F010.Text = ChRec.OTHER_INFECTION

            ' アレルギー１
            clsCom.setComboValue(cmb180MEN030F010, ChRec.ALLERGY1)

            ' アレルギー２
            clsCom.setComboValue(cmb183MEN030F010, ChRec.ALLERGY2)

            ' アレルギー３
            clsCom.setComboValue(cmb186MEN030F010, ChRec.ALLERGY3)

            ' アレルギー４
            clsCom.setComboValue(cmb189MEN030F010, ChRec.ALLERGY4)

            ' アレルギー５
            clsCom.setComboValue(cmb192MEN030F010, ChRec.ALLERGY5)

            ' アレルギー６
            clsCom.setComboValue(cmb195MEN030F010, ChRec.ALLERGY6)

            ' その他
            txt198MEN030F010.Text = ChRec.OTHER_ALLERGY

            ' 現職業
            clsCom.setComboValue(cmb202MEN030F010, ChRec.CURRENT_JOB_CD)

            ' 過去の職業
            clsCom.setComboValue(cmb206MEN030F010, ChRec.PAST_JOB_CD)

            ' 保険資格1
            clsCom.setComboValue(cmb210MEN030F010, ChRec.INSURANCE_CD1)

            ' 保険資格2
            clsCom.setComboValue(cmb213MEN030F010, ChRec.INSURANCE_CD2)

            ' 保険資格3
            clsCom.setComboValue(cmb216MEN030F010, ChRec.INSURANCE_CD3)

            ' 主保険者
            txt219MEN030F010.Text = ChRec.HOUSEHOLDER_NM

            ' 患者との関係
            clsCom.setComboValue(cmb221MEN030F010, ChRec.RELATION_CD)

            ' 生活状態
            clsCom.setComboValue(cmb224MEN030F010, ChRec.LIVE_TOGETHER_STATE_CD)

            ' DPCコード
            txt227MEN030F010.Text = ChRec.DPC_CD

            ' 備考
            txt229MEN030F010.Text = ChRec.REMARKS

            ' 指摘事項
            txt231MEN030F010.Text = ChRec.COMMENT

            ' 入力件数
            lbl233MEN030F010.Text = ChRec.CNR_REG_COUNT

            ' 予定入力件数
            lbl235MEN030F010.Text = ChRec.CNR_REG_EXPECTED_COUNT

            ' 状況
            clsCom.setComboValue(cmb240MEN030F010, ChRec.REG_STATUS_CD)

            ' 入力完了日
            dte243MEN030F010.DateValue = ChRec.REG_FINISHED_DT

            ' 記録者
            clsCom.setComboValue(cmb245MEN030F010, ChRec.REG_PERSON_CD)

            ' 更新日時
            lbl248MEN030F010.Text = clsComMEN.getDateFormat(ChRec.LASTUPD_DT)

            ' （初回）受付日時
            lbl250MEN030F010.Text = clsComMEN.getDateFormat(ChRec.DATA_CAPTURE_DT)

            ' 新生児患者新規登録時間
            lbl252MEN030F010.Text = clsComMEN.getDateFormat(ChRec.NEW_REG_DT)

            'ボタンの文言を変更する
            btn010MEN000F040.Text = String.Format(CST_DISEASE_BUTTONFACE, ChRec.DISEASE_COUNT)
            ' Each caption is built by inserting the record's count into a constant template, for
            ' example the operation count into CST_OPE_BUTTONFACE.
            btn011MEN000F040.Text = String.Format(CST_OPE_BUTTONFACE, ChRec.OPE_COUNT)
            btn012MEN000F040.Text = String.Format(CST_CARE_BUTTONFACE, ChRec.CARE_COUNT)
            btn013MEN000F040.Text = String.Format(CST_TEST_BUTTONFACE, ChRec.TEST_COUNT)
            ' The assist and childbirth buttons show 有 for a count above zero and 無 for zero or
            ' less, rather than the count itself.
            If ChRec.ASST_ITM1_COUNT > 0 Then
                btn014MEN000F040.Text = String.Format(CST_ASSIST1_BUTTONFACE, "有")
            Else
                btn014MEN000F040.Text = String.Format(CST_ASSIST1_BUTTONFACE, "無")
            End If
            If ChRec.ASST_ITM2_COUNT > 0 Then
                btn015MEN000F040.Text = String.Format(CST_ASSIST2_BUTTONFACE, "有")
            Else
                btn015MEN000F040.Text = String.Format(CST_ASSIST2_BUTTONFACE, "無")
            End If
            If ChRec.CB_COUNT > 0 Then
                btn016MEN000F040.Text = String.Format(CST_CHILDBIRTH_BUTTONFACE, "有")
            Else
                btn016MEN000F040.Text = String.Format(CST_CHILDBIRTH_BUTTONFACE, "無")
            End If
            ' The emergency and clinical path buttons show their raw counts, the same way as the
            ' disease, operation, care and test buttons.
            btn017MEN000F040.Text = String.Format(CST_EMERGENCY_BUTTONFACE, ChRec.EMERGENCY_COUNT)
            btn076MEN030F010.Text = String.Format(CST_PATH_BUTTONFACE, ChRec.PATH_COUNT)

            ' These labels only show whether related rows exist. A count of 0 shows 無.
            If ChRec.MED_COST_COUNT > 0 Then
                lbl075MEN030F010.Text = "有"
            Else
                lbl075MEN030F010.Text = "無"
            End If

            ' Same presence rule for other-department visits, driven by OTHER_DEPT_COUNT.
            If ChRec.OTHER_DEPT_COUNT > 0 Then
                lbl120MEN030F010.Text = "有"
            Else
                lbl120MEN030F010.Text = "無"
            End If

            '入院チェックの有無によるラベルテキスト設定
            If chk017MEN030F010.Checked = True Then
                ' This branch reads the checkbox set earlier from ChRec.HSP_FLG, so it must come
                ' after that assignment. With admission checked, the purpose and form labels use
                ' the hospital wording.
                lbl047MEN030F010.Text = String.Format(CST_AIM_LABELTEXT, CST_HOSPITAL)
                lbl081MEN030F010.Text = String.Format(CST_FORM_LABELTEXT, CST_HOSPITAL)
            Else
                ' Without admission, the planned or emergency, after-hours and ambulance controls
                ' and their labels are hidden. The purpose and form labels switch to the
                ' department-change wording.
                lbl040MEN030F010.Visible = False
                cmb041MEN030F010.Visible = False
                lbl042MEN030F010.Visible = False
                chk043MEN030F010.Visible = False
                lbl044MEN030F010.Visible = False
                cmb045MEN030F010.Visible = False
                lbl046MEN030F010.Visible = False

                lbl047MEN030F010.Text = String.Format(CST_AIM_LABELTEXT, CST_CHANGEDEPT)
                lbl081MEN030F010.Text = String.Format(CST_FORM_LABELTEXT, CST_CHANGEDEPT)
            End If

            '退院先が永眠の場合のみボタンを使用可とする
            If Integer.TryParse(ChRec.END_OUTCOME_FIXED_CD, end_outcome_fixedcd) _
               AndAlso end_outcome_fixedcd = clsConst.Enum_OutHosp_Direct.DEATH Then
                ' The button is enabled only when END_OUTCOME_FIXED_CD parses and equals DEATH. An
                ' empty or non-numeric code disables it.
                btn070MEN030F010.Enabled = True
            Else
                btn070MEN030F010.Enabled = False
            End If

            '診療科関連情報の隠蔽項目制御を行う
            judgeDeptChange()

            ' These judge calls run only after every control has been loaded from ChRec and the
            ' admission-dependent visibility has been set.
            judgeStartCnlChange()
            judgeEndCnlChange()

        Catch ex As Exception
            ' Any failure while filling the controls is rethrown to the caller. Layout is still
            ' resumed in the Finally block.
            Throw
        Finally
            ' Releases the helper objects. The ResumeLayout call that follows is in Finally so
            ' that the layout suspended at the start is always resumed, even after an exception.
            ' Passing False means no immediate layout pass is forced.
            clsCom = Nothing
            clsComMEN = Nothing

            '画面再描画終了
            '--------------------------
            Me.ResumeLayout(False)
            '--------------------

        End Try

    End Sub

End Class
