' Sets up the MEN030F010 form's check mapping, infection rows and drop-down lists. setMENCheckInit
' creates a new cliMENCheck and registers, for each Enum_Control_ID, the Name string of the
' matching form control. setInfectionName reads infection master records, shows up to six
' infection rows keyed by codes 1 to 6, and returns whether any row was shown. setComboInit binds
' lists from cliCombo.getCombo to combos and to columns of the mlr125 and mlr126 detail grids. It
' also keeps values from those lists in the form fields strDefaultDoctorDiv, strRegStatusHsp,
' strRegStatusOutHsp and strRegStatusFinished. All three routines rethrow any exception unchanged,
' so the caller decides how a failed setup is handled.
Imports XCM
Imports XSP

Partial Public Class MEN030F010 : Inherits MEN000F040

#Region "画面初期処理"

    ''' <summary>
    ''' 共通チェッククラスの初期設定
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub setMENCheckInit()

        ' Only a start entry is logged; none of the three routines logs its end, so a missing
        ' entry further on can't show where a run stopped.
        log(clsSysMst.logLevel.INFO, "setMENCheckInit", _
        "共通チェッククラスの初期設定 Start")

        ' cliMENCheck is replaced by a fresh instance before any mapping is written, so entries
        ' from an earlier call are dropped. If one indexer assignment throws, every mapping after
        ' it stays unset. The indexer receives each control's Name string, not the control object,
        ' and DEPT_NM is mapped to a label rather than an input control.
        Try
            '共通チェッククラスのインスタンス化
            cliMENCheck = New clsMEN010F060

            ''個人情報
            '郵便番号
            cliMENCheck(clsMEN010F060.Enum_Control_ID.ZIP_CD) = msk003MEN030F010.Name
            '地区
            cliMENCheck(clsMEN010F060.Enum_Control_ID.AREA_CD) = cmb005MEN030F010.Name
            '住所
            cliMENCheck(clsMEN010F060.Enum_Control_ID.ADDRESS_NM) = txt008MEN030F010.Name
            '電話番号
            cliMENCheck(clsMEN010F060.Enum_Control_ID.TELNUMBER) = txt010MEN030F010.Name
            '病歴番号
            cliMENCheck(clsMEN010F060.Enum_Control_ID.BYOREKI_NO) = msk012MEN030F010.Name

            ''入退院情報
            '統計対象外
            cliMENCheck(clsMEN010F060.Enum_Control_ID.EXCLUDE_STATISTICS_FLG) = chk015MEN030F010.Name
            'HS患者
            cliMENCheck(clsMEN010F060.Enum_Control_ID.HSP_FLG) = chk017MEN030F010.Name
            'MAIN DPMフラグ
            cliMENCheck(clsMEN010F060.Enum_Control_ID.MAIN_DPM_FLG) = chk018MEN030F010.Name
            '外来入院患者
            cliMENCheck(clsMEN010F060.Enum_Control_ID.OUT_HSP_FLG) = chk019MEN030F010.Name
            '診療科コード
            cliMENCheck(clsMEN010F060.Enum_Control_ID.DEPT_CD) = cmb021MEN030F010.Name
            '診療科名称
            cliMENCheck(clsMEN010F060.Enum_Control_ID.DEPT_NM) = lbl022MEN030F010.Name
            '入院年月日
            cliMENCheck(clsMEN010F060.Enum_Control_ID.START_DT) = dte025MEN030F010.Name
            '入院時刻
            cliMENCheck(clsMEN010F060.Enum_Control_ID.START_TIME) = msk027MEN030F010.Name
            '入院経路コード
            cliMENCheck(clsMEN010F060.Enum_Control_ID.START_CNL_CD) = cmb037MEN030F010.Name
            '予定・緊急区分
            cliMENCheck(clsMEN010F060.Enum_Control_ID.PLAN_EMERGENCY_CD) = cmb041MEN030F010.Name
            'TimeOutフラグ
            cliMENCheck(clsMEN010F060.Enum_Control_ID.TIME_OUT_FLG) = chk043MEN030F010.Name
            '（緊急入院時）救急車の有無
            cliMENCheck(clsMEN010F060.Enum_Control_ID.TAKE_AMBULANCE_CHK) = cmb045MEN030F010.Name
            '入院目的コード
            cliMENCheck(clsMEN010F060.Enum_Control_ID.HSP_AIM_CD) = cmb048MEN030F010.Name
            '退院年月日
            cliMENCheck(clsMEN010F060.Enum_Control_ID.END_DT) = dte052MEN030F010.Name
            '退院時刻
            cliMENCheck(clsMEN010F060.Enum_Control_ID.END_TIME) = msk054MEN030F010.Name
            '退院経路コード
            cliMENCheck(clsMEN010F060.Enum_Control_ID.END_CNL_CD) = cmb064MEN030F010.Name
            '退院状況コード
            cliMENCheck(clsMEN010F060.Enum_Control_ID.END_OUTCOME_CD) = cmb068MEN030F010.Name
            '総医療費
            cliMENCheck(clsMEN010F060.Enum_Control_ID.TOTAL_MED_COST) = num073MEN030F010.Name
            '在院日数
            cliMENCheck(clsMEN010F060.Enum_Control_ID.HSP_DAYS) = num079MEN030F010.Name
            '入院形態コード
            cliMENCheck(clsMEN010F060.Enum_Control_ID.HSP_FORM_CD) = cmb082MEN030F010.Name
            '身長
            cliMENCheck(clsMEN010F060.Enum_Control_ID.STATURE) = num087MEN030F010.Name
            '体重
            cliMENCheck(clsMEN010F060.Enum_Control_ID.WEIGHT) = num090MEN030F010.Name
            '再入院フラグ
            cliMENCheck(clsMEN010F060.Enum_Control_ID.READMISSION_FLG) = chk093MEN030F010.Name
            '直前の入院区分
            cliMENCheck(clsMEN010F060.Enum_Control_ID.LAST_SELF_OTHER_HSP_DIV) = cmb095MEN030F010.Name
            '最終院外移動日
            cliMENCheck(clsMEN010F060.Enum_Control_ID.LAST_OUT_HSP_DT) = dte098MEN030F010.Name
            '同一疾患再入院フラグ
            cliMENCheck(clsMEN010F060.Enum_Control_ID.DISEASE_READMISSION_FLG) = chk100MEN030F010.Name
            '同一疾患の直前転帰の原因の入院年月日
            cliMENCheck(clsMEN010F060.Enum_Control_ID.SAME_DISEASE_LAST_HSP_DT) = dte102MEN030F010.Name
            '（手術1）輸血の有無
            cliMENCheck(clsMEN010F060.Enum_Control_ID.BLOOD_TRAN_CHK) = cmb105MEN030F010.Name
            '（手術1）手術の有無
            cliMENCheck(clsMEN010F060.Enum_Control_ID.OPE_CHK) = cmb108MEN030F010.Name
            '（手術1）治験の有無
            cliMENCheck(clsMEN010F060.Enum_Control_ID.CLINICAL_TRIAL_CHK) = cmb111MEN030F010.Name
            '（手術1）院内感染の有無
            cliMENCheck(clsMEN010F060.Enum_Control_ID.HSP_INFECTION_CHK) = cmb114MEN030F010.Name
            '（手術1）他科受診の有無
            cliMENCheck(clsMEN010F060.Enum_Control_ID.OTHER_DEPT_CHK) = cmb117MEN030F010.Name
            '初診診断日
            cliMENCheck(clsMEN010F060.Enum_Control_ID.FIRST_DIAGNOSIS_DT) = dte122MEN030F010.Name
            '紹介の有無
            cliMENCheck(clsMEN010F060.Enum_Control_ID.INTRODUCTION_CHK) = cmb130MEN030F010.Name
            '紹介元区分コード
            cliMENCheck(clsMEN010F060.Enum_Control_ID.INTRODUCED_CD) = cmb135MEN030F010.Name
            '紹介元施設名
            cliMENCheck(clsMEN010F060.Enum_Control_ID.INTRODUCED_NM) = txt136MEN030F010.Name
            '紹介元医師名
            cliMENCheck(clsMEN010F060.Enum_Control_ID.INTRODUCED_DOCTOR_NM) = txt139MEN030F010.Name
            '（紹介元）備考
            cliMENCheck(clsMEN010F060.Enum_Control_ID.INTRODUCED_REMARKS) = txt141MEN030F010.Name
            '紹介先区分コード
            cliMENCheck(clsMEN010F060.Enum_Control_ID.REFERENCE_CD) = cmb145MEN030F010.Name
            '紹介先施設名
            cliMENCheck(clsMEN010F060.Enum_Control_ID.REFERENCE_NM) = txt146MEN030F010.Name
            '紹介先医師名
            cliMENCheck(clsMEN010F060.Enum_Control_ID.REFERENCE_DOCTOR_NM) = txt149MEN030F010.Name
            '（紹介先）備考
            cliMENCheck(clsMEN010F060.Enum_Control_ID.REFERENCE_REMARKS) = txt151MEN030F010.Name
            '感染症コード１
            cliMENCheck(clsMEN010F060.Enum_Control_ID.INFECTION1) = cmb157MEN030F010.Name
            '感染症コード２
            cliMENCheck(clsMEN010F060.Enum_Control_ID.INFECTION2) = cmb160MEN030F010.Name
            '感染症コード３
            cliMENCheck(clsMEN010F060.Enum_Control_ID.INFECTION3) = cmb163MEN030F010.Name
            '感染症コード４
            cliMENCheck(clsMEN010F060.Enum_Control_ID.INFECTION4) = cmb166MEN030F010.Name
            '感染症コード５
            cliMENCheck(clsMEN010F060.Enum_Control_ID.INFECTION5) = cmb169MEN030F010.Name
            '感染症コード６
            cliMENCheck(clsMEN010F060.Enum_Control_ID.INFECTION6) = cmb172MEN030F010.Name
            '（感染症）他（備考）
            cliMENCheck(clsMEN010F060.Enum_Control_ID.OTHER_INFECTION) = txt175MEN030F010.Name
            'アレルギーコード１
            cliMENCheck(clsMEN010F060.Enum_Control_ID.ALLERGY1) = cmb180MEN030F010.Name
            'アレルギーコード２
            cliMENCheck(clsMEN010F060.Enum_Control_ID.ALLERGY2) = cmb183MEN030F010.Name
            'アレルギーコード３
            cliMENCheck(clsMEN010F060.Enum_Control_ID.ALLERGY3) = cmb186MEN030F010.Name
            'アレルギーコード４
            cliMENCheck(clsMEN010F060.Enum_Control_ID.ALLERGY4) = cmb189MEN030F010.Name
            'アレルギーコード５
            cliMENCheck(clsMEN010F060.Enum_Control_ID.ALLERGY5) = cmb192MEN030F010.Name
            'アレルギーコード６
            cliMENCheck(clsMEN010F060.Enum_Control_ID.ALLERGY6) = cmb195MEN030F010.Name
            '（アレルギー）他（備考）
            cliMENCheck(clsMEN010F060.Enum_Control_ID.OTHER_ALLERGY) = txt198MEN030F010.Name
            ''患者の職業
            '現在の職業
            cliMENCheck(clsMEN010F060.Enum_Control_ID.CURRENT_JOB_CD) = cmb202MEN030F010.Name
            '過去職歴
            cliMENCheck(clsMEN010F060.Enum_Control_ID.PAST_JOB_CD) = cmb206MEN030F010.Name
            ''保険・公費情報
            '保険開始（主保険）
            cliMENCheck(clsMEN010F060.Enum_Control_ID.INSURANCE_CD1) = cmb210MEN030F010.Name
            '保険開始（副保険1）
            cliMENCheck(clsMEN010F060.Enum_Control_ID.INSURANCE_CD2) = cmb213MEN030F010.Name
            '保険開始（副保険2）
            cliMENCheck(clsMEN010F060.Enum_Control_ID.INSURANCE_CD3) = cmb216MEN030F010.Name
            '主保険：被保険者/証交付者氏名
            cliMENCheck(clsMEN010F060.Enum_Control_ID.HOUSEHOLDER_NM) = txt219MEN030F010.Name
            '主保険：本人との続柄
            cliMENCheck(clsMEN010F060.Enum_Control_ID.RELATION_CD) = cmb221MEN030F010.Name
            '主保険：世帯状況
            cliMENCheck(clsMEN010F060.Enum_Control_ID.LIVE_TOGETHER_STATE_CD) = cmb224MEN030F010.Name
            '主保険：DPCコード
            cliMENCheck(clsMEN010F060.Enum_Control_ID.DPC_CD) = txt227MEN030F010.Name
            '主保険：備考
            cliMENCheck(clsMEN010F060.Enum_Control_ID.REMARKS) = txt229MEN030F010.Name

            ''介護・コメント情報
            'コメント
            cliMENCheck(clsMEN010F060.Enum_Control_ID.COMMENT) = txt231MEN030F010.Name


            ''ステータス情報
            '登録ステータス
            cliMENCheck(clsMEN010F060.Enum_Control_ID.REG_STATUS_CD) = cmb240MEN030F010.Name
            '登録完了日時
            cliMENCheck(clsMEN010F060.Enum_Control_ID.REG_FINISHED_DT) = dte243MEN030F010.Name
            '登録者
            cliMENCheck(clsMEN010F060.Enum_Control_ID.REG_PERSON_CD) = cmb245MEN030F010.Name


        Catch ex As Exception

            ' Throw without an argument rethrows the same exception with its original stack trace;
            ' nothing is logged or cleaned up here.
            Throw

        End Try

    End Sub

    ''' <summary>
    ''' 感染症名の設定
    ''' </summary>
    ''' <remarks></remarks>
    Private Function setInfectionName(ByVal db As clsDB) As Boolean

        ' The return value starts as False and becomes True only inside a matching Case below, so
        ' False means no infection row was made visible.
        log(clsSysMst.logLevel.INFO, "setInfectionName", _
        "感染症名の設定 Start")

        '感染症情報
        Dim colDataTable As ArrayList = Nothing

        '戻り値
        setInfectionName = False

        ' The Catch only rethrows, so a failed fetch or cast leaves the six rows in whatever
        ' visibility state they had reached.
        Try

            ' The Using block disposes the infection master object as soon as the fetch returns;
            ' colDataTable still holds the returned list afterwards.
            Using cliMTMInfection As New clsMTM_INFECTION()

                ' Each element is later cast to datMTM_INFECTION by For Each, so an element of any
                ' other type raises InvalidCastException, which the Catch rethrows.
                colDataTable = cliMTMInfection.getInfectionInfo(db)

            End Using

            '各項目の表示を消しておく
            '感染症名1
            lbl156MEN030F010.Visible = False
            ' All six rows, each made of a name label, a combo and a latest cure date label, are
            ' hidden first. A row becomes visible only if a matching record turns it back on
            ' below, so rows with no record stay hidden.
            cmb157MEN030F010.Visible = False
            '最新治癒日1
            lbl158MEN030F010.Visible = False
            '感染症名2
            lbl159MEN030F010.Visible = False
            cmb160MEN030F010.Visible = False
            '最新治癒日2
            lbl161MEN030F010.Visible = False
            '感染症名3
            lbl162MEN030F010.Visible = False
            cmb163MEN030F010.Visible = False
            '最新治癒日3
            lbl164MEN030F010.Visible = False
            '感染症名4
            lbl165MEN030F010.Visible = False
            cmb166MEN030F010.Visible = False
            '最新治癒日4
            lbl167MEN030F010.Visible = False
            '感染症名5
            lbl168MEN030F010.Visible = False
            cmb169MEN030F010.Visible = False
            '最新治癒日5
            lbl170MEN030F010.Visible = False
            '感染症名6
            lbl171MEN030F010.Visible = False
            ' The rows are hidden even when the fetch returns Nothing, so in that case all six
            ' stay hidden and the function returns False.
            cmb172MEN030F010.Visible = False
            '最新治癒日6
            lbl173MEN030F010.Visible = False

            ' A Nothing result skips the loop; an empty list also shows nothing and returns False.
            If colDataTable IsNot Nothing Then

                ' Records are applied in list order. If two usable records share a code, the later
                ' one overwrites the row's label text, so the last one wins.
                For Each datResultRecord As datMTM_INFECTION In colDataTable

                    '感染症名が空のものは設定しない
                    If String.IsNullOrWhiteSpace(datResultRecord.INFECTION_NM) = True Then

                        ' A record with a blank or whitespace-only name is skipped even when its
                        ' code is valid, so its row stays hidden.
                        Continue For

                    End If

                    'コード値取得
                    Dim intCode As Integer = 0

                    ' Int32.TryParse with default styles accepts surrounding spaces and leading
                    ' zeros: "03" and " 3" both give 3 and select row 3. "A1" fails to parse and
                    ' the record is ignored.
                    If Int32.TryParse(datResultRecord.INFECTION_CD, intCode) = True Then

                        ' Only codes 1 to 6 have a Case. Codes such as 0 or 7 fall through without
                        ' effect and don't change the return value.
                        Select Case intCode

                            ' Code 1 shows row 1. The name label takes the record's name, while
                            ' the cure date label only becomes visible; its text is not set here.
                            Case 1

                                '設定フラグ設定
                                setInfectionName = True

                                '感染症名1
                                lbl156MEN030F010.Text = datResultRecord.INFECTION_NM
                                lbl156MEN030F010.Visible = True
                                cmb157MEN030F010.Visible = True

                                '最新治癒日1
                                lbl158MEN030F010.Visible = True

                            ' Codes 2 to 6 repeat the row 1 steps on their own label, combo and
                            ' cure date label.
                            Case 2

                                '設定フラグ設定
                                setInfectionName = True

                                '感染症名2
                                lbl159MEN030F010.Text = datResultRecord.INFECTION_NM
                                lbl159MEN030F010.Visible = True
                                cmb160MEN030F010.Visible = True

                                '最新治癒日2
                                lbl161MEN030F010.Visible = True

                            ' Row 3 pairs label lbl162 with combo cmb163, the same combo that
                            ' setMENCheckInit registers as INFECTION3.
                            Case 3

                                '設定フラグ設定
                                setInfectionName = True

                                '感染症名3
                                lbl162MEN030F010.Text = datResultRecord.INFECTION_NM
                                lbl162MEN030F010.Visible = True
                                cmb163MEN030F010.Visible = True

                                '最新治癒日3
                                lbl164MEN030F010.Visible = True

                            Case 4

                                '設定フラグ設定
                                setInfectionName = True

                                '感染症名4
                                lbl165MEN030F010.Text = datResultRecord.INFECTION_NM
                                lbl165MEN030F010.Visible = True
                                cmb166MEN030F010.Visible = True

                                '最新治癒日4
                                lbl167MEN030F010.Visible = True

                            Case 5

                                '設定フラグ設定
                                setInfectionName = True

                                '感染症名5
                                lbl168MEN030F010.Text = datResultRecord.INFECTION_NM
                                lbl168MEN030F010.Visible = True
                                cmb169MEN030F010.Visible = True

                                '最新治癒日5
                                lbl170MEN030F010.Visible = True

                            ' Row 6 is the last row; no record can show more than these six rows.
                            Case 6

                                '設定フラグ設定
                                setInfectionName = True

                                '感染症名6
                                lbl171MEN030F010.Text = datResultRecord.INFECTION_NM
                                lbl171MEN030F010.Visible = True
                                cmb172MEN030F010.Visible = True

                                '最新治癒日6
                                lbl173MEN030F010.Visible = True

                        End Select

                    End If

                Next

            End If

        Catch ex As Exception

            ' The exception is rethrown as is; the Finally below still runs first.
            Throw

        Finally

            ' The local reference is cleared on both the normal and the exception path.
            colDataTable = Nothing

        End Try

    End Function

    ''' <summary>
    ''' コンボボックスの初期設定
    ''' </summary>
    ''' <param name="db">DBアクセスクラス</param>
    ''' <remarks></remarks>
    Private Sub setComboInit(ByVal db As clsDB)

        ' Every list below comes from cliCombo.getCombo with the same db and a combo type, and
        ' this routine doesn't inspect a result before binding it.
        log(clsSysMst.logLevel.INFO, "setComboInit", _
        "コンボボックスの初期設定 Start")

        ' intResult is reused for each FIXED_CD1 parse in the status loop. TryParse sets it to 0
        ' when parsing fails, but that row is skipped anyway.
        Dim intResult As Integer = 0

        ' A failing getCombo call stops the sequence, so later combos keep their earlier
        ' DataSource; the Catch only rethrows.
        Try

            '地区コードコンボボックス
            With cmb005MEN030F010
                ' Each combo is bound first and setDropDownWidth is then called on it. getCombo is
                ' called separately for every control, even when several use the same combo type.
                .DataSource = cliCombo.getCombo(db, clsComboCom.Enum_ComboType.AREA_CD)
                .setDropDownWidth()
            End With

            ''入退院情報
            '診療科コンボボックス
            With cmb021MEN030F010
                .DataSource = cliCombo.getCombo(db, clsComboCom.Enum_ComboType.DEPT_CD)
                .setDropDownWidth()
            End With

            '入院経路コード
            With cmb037MEN030F010
                .DataSource = cliCombo.getCombo(db, clsComboCom.Enum_ComboType.START_CNL_CD)
                .setDropDownWidth()
            End With

            '予定・緊急区分
            With cmb041MEN030F010
                .DataSource = cliCombo.getCombo(db, clsComboCom.Enum_ComboType.PLAN_EMERGENCY_CD)
                .setDropDownWidth()
            End With

            '（緊急入院時）救急車の有無コンボボックス
            With cmb045MEN030F010
                ' The ambulance combo uses the BLOOD_TRAN_CHK list, the same type used by the five
                ' surgery combos and the referral combo below.
                .DataSource = cliCombo.getCombo(db, clsComboCom.Enum_ComboType.BLOOD_TRAN_CHK)
                .setDropDownWidth()
            End With

            '入院目的コンボボックス
            With cmb048MEN030F010
                .DataSource = cliCombo.getCombo(db, clsComboCom.Enum_ComboType.HSP_AIM_CD)
                .setDropDownWidth()
            End With

            '退院経路コード
            With cmb064MEN030F010
                .DataSource = cliCombo.getCombo(db, clsComboCom.Enum_ComboType.END_CNL_CD)
                .setDropDownWidth()
            End With

            '退院状況コード
            With cmb068MEN030F010
                .DataSource = cliCombo.getCombo(db, clsComboCom.Enum_ComboType.END_OUTCOME_CD)
                .setDropDownWidth()
            End With

            '入院形態コード
            With cmb082MEN030F010
                .DataSource = cliCombo.getCombo(db, clsComboCom.Enum_ComboType.HSP_FORM_CD)
                .setDropDownWidth()
            End With

            '直前の入院区分
            With cmb095MEN030F010
                ' The previous admission combo uses the LAST_SELF_OTHER_DPM_DIV list;
                ' setMENCheckInit registers this control as LAST_SELF_OTHER_HSP_DIV.
                .DataSource = cliCombo.getCombo(db, clsComboCom.Enum_ComboType.LAST_SELF_OTHER_DPM_DIV)
                .setDropDownWidth()
            End With

            ''手術1
            '（手術1）輸血の有無コンボボックス
            With cmb105MEN030F010
                ' The five surgery yes/no combos (cmb105 to cmb117) all get the BLOOD_TRAN_CHK
                ' list.
                .DataSource = cliCombo.getCombo(db, clsComboCom.Enum_ComboType.BLOOD_TRAN_CHK)
                .setDropDownWidth()
            End With

            '（手術1）手術の有無コンボボックス
            With cmb108MEN030F010
                .DataSource = cliCombo.getCombo(db, clsComboCom.Enum_ComboType.BLOOD_TRAN_CHK)
                .setDropDownWidth()
            End With

            '（手術1）治験の有無コンボボックス
            With cmb111MEN030F010
                .DataSource = cliCombo.getCombo(db, clsComboCom.Enum_ComboType.BLOOD_TRAN_CHK)
                .setDropDownWidth()
            End With

            '（手術1）院内感染の有無コンボボックス
            With cmb114MEN030F010
                .DataSource = cliCombo.getCombo(db, clsComboCom.Enum_ComboType.BLOOD_TRAN_CHK)
                .setDropDownWidth()
            End With

            '（手術1）他科受診の有無コンボボックス
            With cmb117MEN030F010
                .DataSource = cliCombo.getCombo(db, clsComboCom.Enum_ComboType.BLOOD_TRAN_CHK)
                .setDropDownWidth()
            End With

            '事前確認事項一覧
            With mlr125MEN030F010.DetailProperty("cmb003MEN030C011")

                ' Detail grid columns are reached by column key through DetailProperty and only
                ' get a DataSource; setDropDownWidth is not called for them.
                .DataSource = cliCombo.getCombo(db, clsComboCom.Enum_ComboType.NYUIN_GEKA_SNDOU_KOUMOKU)

            End With

            '先頭行の医師区分コードをデフォルトとして保持する
            Using cmbComboBox As DataTable = _
                  cliCombo.getCombo(db, clsComboCom.Enum_ComboType.NYUIN_GEKA_SNDOU_KOUMOKU)

                ' The same list type is fetched a second time only to read a default. If the
                ' result is Nothing or has no rows, strDefaultDoctorDiv keeps whatever value it
                ' already had.
                If cmbComboBox IsNot Nothing _
                        AndAlso cmbComboBox.Rows.Count > 0 Then
                    ' The loop exits after its first pass, so only the first row's DOCTOR_DIV_CD
                    ' is kept.
                    For Each datResultRow As DataRow In cmbComboBox.Rows
                        ' A DBNull DOCTOR_DIV_CD becomes an empty string through ToString, so the
                        ' default can be empty even when a row exists.
                        strDefaultDoctorDiv = datResultRow.Item("DOCTOR_DIV_CD").ToString()
                        Exit For
                    Next
                End If

            End Using


            ' The ward/department column in the same mlr125 grid uses the SPE_WARD list.
            With mlr125MEN030F010.DetailProperty("cmb005MEN030C011")

                '診療科種別・診療科/病棟
                .DataSource = cliCombo.getCombo(db, clsComboCom.Enum_ComboType.SPE_WARD)

            End With

            ' This column belongs to the second detail grid, mlr126, and uses its own list type.
            With mlr126MEN030F010.DetailProperty("cmb003MEN030C013")

                '他科受診状況
                .DataSource = cliCombo.getCombo(db, clsComboCom.Enum_ComboType.KAKUNIN_SKMS_JOUKYOU_KPC)
            End With


            '紹介の有無コンボボックス
            With cmb130MEN030F010
                ' The referral yes/no combo reuses the BLOOD_TRAN_CHK list.
                .DataSource = cliCombo.getCombo(db, clsComboCom.Enum_ComboType.BLOOD_TRAN_CHK)
                .setDropDownWidth()
            End With

            '紹介元区分コードコンボボックス
            With cmb135MEN030F010
                ' The source and destination referral combos (cmb135 and cmb145) both use the
                ' INTRODUCED_CD list.
                .DataSource = cliCombo.getCombo(db, clsComboCom.Enum_ComboType.INTRODUCED_CD)
                .setDropDownWidth()
            End With

            '紹介先区分コードコンボボックス
            With cmb145MEN030F010
                .DataSource = cliCombo.getCombo(db, clsComboCom.Enum_ComboType.INTRODUCED_CD)
                .setDropDownWidth()
            End With

            '感染症１
            With cmb157MEN030F010
                ' The six infection combos are filled whether or not setInfectionName shows their
                ' rows; visibility and list contents are set independently.
                .DataSource = cliCombo.getCombo(db, clsComboCom.Enum_ComboType.INFECTION_CD)
                .setDropDownWidth()
            End With

            '感染症２
            With cmb160MEN030F010
                .DataSource = cliCombo.getCombo(db, clsComboCom.Enum_ComboType.INFECTION_CD)
                .setDropDownWidth()
            End With

            '感染症３
            With cmb163MEN030F010
                .DataSource = cliCombo.getCombo(db, clsComboCom.Enum_ComboType.INFECTION_CD)
                .setDropDownWidth()
            End With

            '感染症４
            With cmb166MEN030F010
                .DataSource = cliCombo.getCombo(db, clsComboCom.Enum_ComboType.INFECTION_CD)
                .setDropDownWidth()
            End With

            '感染症５
            With cmb169MEN030F010
                .DataSource = cliCombo.getCombo(db, clsComboCom.Enum_ComboType.INFECTION_CD)
                .setDropDownWidth()
            End With

            '感染症６
            With cmb172MEN030F010
                .DataSource = cliCombo.getCombo(db, clsComboCom.Enum_ComboType.INFECTION_CD)
                .setDropDownWidth()
            End With

            'アレルギー１
            With cmb180MEN030F010
                ' The six allergy combos all use the ALLERGY_CD list, and none of them is hidden
                ' by this file.
                .DataSource = cliCombo.getCombo(db, clsComboCom.Enum_ComboType.ALLERGY_CD)
                .setDropDownWidth()
            End With

            'アレルギー２
            With cmb183MEN030F010
                .DataSource = cliCombo.getCombo(db, clsComboCom.Enum_ComboType.ALLERGY_CD)
                .setDropDownWidth()
            End With

            'アレルギー３
            With cmb186MEN030F010
                .DataSource = cliCombo.getCombo(db, clsComboCom.Enum_ComboType.ALLERGY_CD)
                .setDropDownWidth()
            End With

            'アレルギー４
            With cmb189MEN030F010
                .DataSource = cliCombo.getCombo(db, clsComboCom.Enum_ComboType.ALLERGY_CD)
                .setDropDownWidth()
            End With

            'アレルギー５
            With cmb192MEN030F010
                .DataSource = cliCombo.getCombo(db, clsComboCom.Enum_ComboType.ALLERGY_CD)
                .setDropDownWidth()
            End With

            'アレルギー６
            With cmb195MEN030F010
                .DataSource = cliCombo.getCombo(db, clsComboCom.Enum_ComboType.ALLERGY_CD)
                .setDropDownWidth()
            End With

            ''患者の職業
            '現在の職業
            With cmb202MEN030F010
                ' The current job and past job combos share the CUR_PAST_JOB_CD list.
                .DataSource = cliCombo.getCombo(db, clsComboCom.Enum_ComboType.CUR_PAST_JOB_CD)
                .setDropDownWidth()
            End With

            '過去職歴
            With cmb206MEN030F010
                .DataSource = cliCombo.getCombo(db, clsComboCom.Enum_ComboType.CUR_PAST_JOB_CD)
                .setDropDownWidth()
            End With

            ''保険・公費情報
            '保険開始（主保険）
            With cmb210MEN030F010
                ' The main and both sub-insurance combos share the INSURANCE_CD list.
                .DataSource = cliCombo.getCombo(db, clsComboCom.Enum_ComboType.INSURANCE_CD)
                .setDropDownWidth()
            End With

            '保険開始（副保険1）
            With cmb213MEN030F010
                .DataSource = cliCombo.getCombo(db, clsComboCom.Enum_ComboType.INSURANCE_CD)
                .setDropDownWidth()
            End With

            '保険開始（副保険2）
            With cmb216MEN030F010
                .DataSource = cliCombo.getCombo(db, clsComboCom.Enum_ComboType.INSURANCE_CD)
                .setDropDownWidth()
            End With

            '主保険：本人との続柄
            With cmb221MEN030F010
                ' The relationship and household combos use their own list types and concern the
                ' main insurance only.
                .DataSource = cliCombo.getCombo(db, clsComboCom.Enum_ComboType.HOUSEHOLDER_RELATION)
                .setDropDownWidth()
            End With

            '主保険：世帯状況
            With cmb224MEN030F010
                .DataSource = cliCombo.getCombo(db, clsComboCom.Enum_ComboType.TOGETHER_STATE)
                .setDropDownWidth()
            End With

            ''ステータス情報
            '登録状況
            With cmb240MEN030F010
                ' The status combo is bound here, and the same list type is fetched again below to
                ' find specific status codes.
                .DataSource = cliCombo.getCombo(db, clsComboCom.Enum_ComboType.REG_STATUS)
                .setDropDownWidth()
            End With

            ' A Nothing or empty result leaves all three status fields unchanged.
            Using cmbComboBox As DataTable = _
                cliCombo.getCombo(db, clsComboCom.Enum_ComboType.REG_STATUS)

                ' Each row's FIXED_CD1 is matched against Enum_REG_STATUS members to pick out the
                ' REG_STATUS_CD values the form keeps.
                If cmbComboBox IsNot Nothing _
                        AndAlso cmbComboBox.Rows.Count > 0 Then

                    '各ステータスを設定する
                    For Each datResultRow As DataRow In cmbComboBox.Rows

                        ' A DBNull or non-numeric FIXED_CD1 gives a string TryParse rejects, so
                        ' that row is skipped and no status field changes.
                        If Int32.TryParse(datResultRow.Item("FIXED_CD1").ToString(), _
                                          intResult) = True Then

                            ' FIXED_CD1 values that match none of the three members are ignored.
                            Select Case intResult

                                Case clsComboCom.Enum_REG_STATUS.METIS_HOSPITAL

                                    ' If several rows share this FIXED_CD1, each one overwrites
                                    ' strRegStatusHsp, so the last matching row wins.
                                    strRegStatusHsp = datResultRow.Item("REG_STATUS_CD").ToString()

                                ' strRegStatusOutHsp follows the same last-wins rule as
                                ' strRegStatusHsp.
                                Case clsComboCom.Enum_REG_STATUS.METIS_OUTHOSPITAL

                                    strRegStatusOutHsp = datResultRow.Item("REG_STATUS_CD").ToString()

                                ' This status is filled only while strRegStatusFinished is still
                                ' empty, so the first matching row wins. Because the field is not
                                ' cleared here, a value kept from an earlier call is never
                                ' replaced.
                                Case clsComboCom.Enum_REG_STATUS.ENTRY_COMPLETE

                                    If String.IsNullOrEmpty(strRegStatusFinished) Then

                                        strRegStatusFinished = datResultRow.Item("REG_STATUS_CD").ToString()

                                    End If

                            End Select

                        End If

                    Next

                End If

            End Using

            '登録者
            With cmb245MEN030F010
                ' The registrant combo is the last binding. An exception in any earlier step means
                ' this combo is never bound.
                .DataSource = cliCombo.getCombo(db, clsComboCom.Enum_ComboType.REG_PERSON_CD)
                .setDropDownWidth()
            End With

        Catch ex As Exception

            ' The exception is rethrown unchanged, and nothing is logged here.
            Throw

        End Try

    End Sub

#End Region

End Class
