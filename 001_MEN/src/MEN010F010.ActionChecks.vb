' Validates a user's actions on a patient's admission records and department-history records
' before they are carried out, and deletes one admission together with the data that hangs off it.
' The add checks read the in-memory tables dtHspPatient and dtChPatient first. They then query the
' database to fill the shared HspHistoryNo and ChNo fields with the next free numbers. The delete
' and renumber checks read the row selected in mlr025MEN010F010 and refuse rows whose flags are
' on. chkFinish walks the patient's admissions in the order getHspOrder gives, collects every date
' inconsistency through addErrList and only then shows them. delHsp reads the target admission
' before opening a transaction, deletes its dependent records inside that transaction with
' rollback on any exception, and repaints the screen after the commit.
Imports XCM

Partial Public Class MEN010F010
    Inherits MEN000F020

    ''' <summary>入院情報を新規追加する際のチェック</summary>
    ''' <remarks>入院情報を新規追加する場合は、まだ退院していない入院データが無いことをチェック</remarks>
    Private Function chkHspAdd() As Boolean

        log(clsSysMst.logLevel.UI_Process, "chkHspAdd", "入退院情報を新規追加する際のチェック Start")

        Dim drChk() As DataRow = Nothing
        Try

            '入院情報を新規追加する場合は、まだ退院していない入院データが無いことをチェック
            If Not dtHspPatient Is Nothing Then
                ' The filter matches admissions whose discharge date is stored as an empty string,
                ' which means the patient is still admitted, so a second open admission is
                ' refused. When dtHspPatient is Nothing this check is skipped entirely.
                drChk = dtHspPatient.Select("OUT_HSP_DT = ''")
                If drChk.Length > 0 Then
                    showMsg("E0033", {"まだ入院中になっているデータが", Nothing})
                    Return False
                End If
            End If

            ' The connection is opened only after the in-memory check passes, so a refusal costs
            ' no database query.
            Using cDB As New XCM.clsDB(XCM.clsSysMst.ctlConfigData, False)
                Using cHsp As New XSP.clsMTI_HSP, cCh As New XSP.clsMTI_CH
                    ' The new admission number is the patient's highest stored number plus one, so
                    ' a patient with admissions 1 and 2 gets 3. ChNo is then the highest
                    ' department-history number already stored under that new number, plus one.
                    HspHistoryNo = cHsp.getMaxHistoryNoPatient(cDB, PatientNo) + 1
                    ChNo = cCh.getMaxChNoHsp(cDB, PatientNo, HspHistoryNo) + 1
                End Using
            End Using
            Return True

        Catch ex As Exception
            ' Exceptions propagate unchanged; Finally only drops the local row array.
            Throw
        Finally
            drChk = Nothing
        End Try
    End Function

    ''' <summary>科歴情報を新規追加する際のチェック</summary>
    ''' <remarks>科歴情報を新規追加する場合は、退院済みの入院データへ新規追加できないことをチェック</remarks>
    Private Function chkChAdd() As Boolean

        log(clsSysMst.logLevel.UI_Process, "chkChAdd", "科歴情報を新規追加する際のチェック Start")

        Dim drChk() As DataRow = Nothing
        Try

            '科歴情報を新規追加する場合は、退院済みの入院データへ新規追加できないことをチェック
            If Not dtChPatient Is Nothing Then
                ' The filter is built by concatenating the current HspHistoryNo, for example
                ' "HSP_HISTORY_NO = 2 AND OUT_HSP_FLG = " plus the flag value. If any department
                ' row of this admission already carries the discharge flag, adding is refused.
                drChk = dtChPatient.Select("HSP_HISTORY_NO = " & HspHistoryNo.ToString & " AND OUT_HSP_FLG = " & clsCNTL_MST.enum_chk.flgON)
                If drChk.Length > 0 Then
                    showMsg("E0003", {"既に退院となっている", "科歴を追加することは", Nothing})
                    Return False
                End If
            End If

            Using cDB As New XCM.clsDB(XCM.clsSysMst.ctlConfigData, False)
                Using cHsp As New XSP.clsMTI_HSP, cCh As New XSP.clsMTI_CH
                    ' An HspHistoryNo of 0 means no admission is selected. The new department row
                    ' then goes under a freshly numbered admission, computed as in chkHspAdd.
                    If HspHistoryNo = 0 Then
                        HspHistoryNo = cHsp.getMaxHistoryNoPatient(cDB, PatientNo) + 1
                    End If
                    ' ChNo is always recomputed from the database, even when HspHistoryNo was
                    ' already set.
                    ChNo = cCh.getMaxChNoHsp(cDB, PatientNo, HspHistoryNo) + 1
                End Using
            End Using
            Return True

        Catch ex As Exception
            Throw
        Finally
            drChk = Nothing
        End Try
    End Function

    ''' <summary>科歴情報を削除する際のチェック</summary>
    ''' <remarks>科歴情報を削除する場合は、入院時、退院時、主科にチェックされている科歴データを削除できないことをチェック</remarks>
    Private Function chkChDelete() As Boolean

        log(clsSysMst.logLevel.UI_Process, "chkChDelete", "科歴情報を削除する際のチェック Start")

        Dim drChk As DataRow = Nothing
        Try
            With mlr025MEN010F010
                ' This returns False without a message when chkParam rejects the keys or nothing
                ' is selected (SelectedIndex -1). The DataSource row index is taken to match the
                ' list's selected index.
                If Not chkParam(PatientNo, HspHistoryNo, ChNo) OrElse .SelectedIndex < 0 Then Return False

                'ボタンで科歴情報を削除する場合は、入院時、退院時、主科にチェックされている科歴データを削除できないことをチェック
                drChk = .DataSource.Rows(.SelectedIndex)
                ' Each flag is parsed from its text form. A value that does not parse, such as
                ' DBNull, whose text is empty, counts as off, so only a flag equal to flgON blocks
                ' the delete.
                Dim intHspFlg As Integer = 0
                Dim intMainDpm As Integer = 0
                Dim intOutHsp As Integer = 0

                '入院フラグ、退院フラグ、主科フラグのいずれかがONの場合、エラーとする
                If (Integer.TryParse(drChk.Item("HSP_FLG").ToString, intHspFlg) AndAlso intHspFlg = clsCNTL_MST.enum_chk.flgON) OrElse _
                  (Integer.TryParse(drChk.Item("OUT_HSP_FLG").ToString, intOutHsp) AndAlso intOutHsp = clsCNTL_MST.enum_chk.flgON) OrElse _
                  (Integer.TryParse(drChk.Item("MAIN_DPM_FLG").ToString, intMainDpm) AndAlso intMainDpm = clsCNTL_MST.enum_chk.flgON) Then
                    showMsg("E0003", {"入院、退院、主科にチェックされている", "削除", Nothing})
                    Return False
                End If

            End With
            Return True

        Catch ex As Exception
            Throw
        Finally
            drChk = Nothing
        End Try
    End Function

    ''' <summary>科歴番号変更する際のチェック</summary>
    ''' <remarks>科歴番号を訂正する場合、入院時にチェックされている科歴情報は訂正できないことをチェック</remarks>
    Private Function chkChRenum() As Boolean

        log(clsSysMst.logLevel.UI_Process, "chkChRenum", "科歴番号を変更する際のチェック Start")

        Dim drChk As DataRow = Nothing
        Try
            With mlr025MEN010F010
                If Not chkParam(PatientNo, HspHistoryNo, ChNo) OrElse .SelectedIndex < 0 Then Return False

                'ボタンで科歴番号を訂正する場合、入院時にチェックされている科歴情報は訂正できないことをチェック
                drChk = .DataSource.Rows(.SelectedIndex)
                Dim intCHSPFlg As Integer = 0
                ' Only the admission flag is checked here, so rows flagged only as discharge or
                ' main department can still be renumbered.
                If Integer.TryParse(drChk.Item("HSP_FLG").ToString, intCHSPFlg) AndAlso intCHSPFlg = clsCNTL_MST.enum_chk.flgON Then
                    showMsg("E0039", {"入院時の科歴データ", "科歴番号変更", Nothing})
                    Return False
                End If

            End With

            Return True

        Catch ex As Exception
            Throw
        Finally
            drChk = Nothing
        End Try
    End Function

    ''' <summary>総括情報に確定する際のチェック</summary>
    ''' <remarks>入院日が前回退院日より過去でない、主科が設定されている、科歴日付は入院日より過去でない、科歴の終了日は退院日より未来でないことをチェック</remarks>
    Private Function chkFinish() As Boolean

        log(clsSysMst.logLevel.UI_Process, "chkFinish", "患者終了時のチェック Start")

        Dim alHsp As ArrayList = Nothing '入退院データ用ArrayList
        Dim alCh As ArrayList = Nothing '科歴データ用ArrayList

        Dim datPrevHsp As XSP.datMTI_HSP_OneRec = Nothing '前回値保存用データオブジェクト
        Try
            Using cDB As New XCM.clsDB(XCM.clsSysMst.ctlConfigData, False)
                ' The loop compares each admission with the one handled just before it, so it
                ' relies on the order of alHsp.
                alHsp = getHspOrder(cDB, PatientNo)
                datPrevHsp = New XSP.datMTI_HSP_OneRec

                For Each dat As XSP.datMTI_HSP_OneRec In alHsp

                    ' The comparison with the previous admission runs only when that record has
                    ' both an admission date and a discharge date other than Date.MinValue. For
                    ' example, a previous discharge on 10 May and a current admission on 8 May
                    ' raises E0021. A previous admission with no discharge date skips both checks.
                    If Not datPrevHsp.HSP_DT.Equals(Date.MinValue) _
                        AndAlso Not datPrevHsp.OUT_HSP_DT.Equals(Date.MinValue) Then '前回退院日時が設定されている場合のみチェック

                        '・入院日が前回の退院日時より過去になっていないかをチェック
                        If datPrevHsp.OUT_HSP_DT > dat.HSP_DT Then
                            addErrList("E0021", Nothing, "入退院情報", {"前回退院日以前の入院日", Nothing})
                        End If
                        '・入退院履歴Noが、前の入退院履歴Noより小さくないかをチェック
                        If datPrevHsp.HSP_HISTORY_NO > dat.HSP_HISTORY_NO Then
                            ' This flags history numbers that fall against the iteration order,
                            ' for example a previous number of 3 followed by 2.
                            addErrList("E0035", Nothing, "入退院情報", {"入退院歴の順番", Nothing})
                        End If

                    End If

                    ' A discharged admission must have a main department code; an admission that
                    ' is still open may have an empty DEPT_CD.
                    If Not dat.OUT_HSP_DT.Equals(Date.MinValue) AndAlso String.IsNullOrEmpty(dat.DEPT_CD) Then
                        '退院日時がある時に、主科を選択していないケースをチェック
                        addErrList("E0016", Nothing, "入退院情報", {"主科のチェック", Nothing})
                    End If

                    ' Department history is loaded per admission on the same connection.
                    alCh = getChOrder(cDB, PatientNo, dat.HSP_HISTORY_NO)
                    For Each ch As XSP.datMTI_CH_OneRec In alCh

                        ' A start date earlier than the admission date is an error. A start date
                        ' on the same instant passes, because the comparison is strict, and the
                        ' check is skipped when either date is unset.
                        If Not dat.HSP_DT.Equals(Date.MinValue) AndAlso Not ch.START_DT.Equals(Date.MinValue) Then
                            '科歴開始日が入院日時より過去になっていないかをチェック
                            If dat.HSP_DT > ch.START_DT Then
                                addErrList("E0021", Nothing, "科歴情報", {"入院日より過去の開始日", Nothing})
                            End If
                        End If

                        ' An end date later than the discharge date is an error. Equal values
                        ' pass, and the check is skipped when either date is unset.
                        If Not dat.OUT_HSP_DT.Equals(Date.MinValue) AndAlso Not ch.END_DT.Equals(Date.MinValue) Then
                            '科歴終了日が退院日時より先になってないかをチェック
                            If dat.OUT_HSP_DT < ch.END_DT Then
                                addErrList("E0021", Nothing, "科歴情報", {"退院日より未来の終了日", Nothing})
                            End If
                        End If

                    Next

                    ' The current admission becomes the reference for the next iteration's overlap
                    ' and ordering checks.
                    datPrevHsp = dat

                Next

            End Using

            ' Errors are accumulated across every admission and department row instead of stopping
            ' at the first one, and the error form is shown only when the count is nonzero.
            If getErrCount() > 0 Then
                nextErrForm()
                Return False
            Else
                Return True
            End If

        Catch ex As Exception
            Throw
        Finally
            alHsp = Nothing
            alCh = Nothing
            datPrevHsp = Nothing
        End Try

    End Function

    ''' <summary>入退院情報とそれに付随する情報を全て削除</summary>
    Private Function delHsp() As Boolean

        log(clsSysMst.logLevel.UI_Process, "delHsp", "入退院情報とそれに付随する情報を全て削除 Start")

        Dim cm As clsMENCOMMON = Nothing '科歴情報削除処理用
        Dim datHSP As XSP.datMTI_HSP_PLUS_OneRec = Nothing '入退院情報取得用
        Dim datCH As XSP.datMTI_CH_PLUS_OneRec = Nothing '科歴情報取得用
        Dim intEndOutcomeFixedCd As Integer = 0 '転帰コード保存用
        Dim blnContinueCheck As Boolean = False '基本情報の死亡日時をクリアするかのフラグ
        Dim alHspList As ArrayList = Nothing '他の入院データ保存用
        Dim alChList As ArrayList = Nothing '他の科歴データ保存用
        Dim dateDeadDt As Date = Nothing '死亡日時保存用
        Dim strModelYear As String = Nothing '使用する統計分析様式を保存する
        Dim intLengthDpcHistoryNo As Integer = 0 '病棟移動の際に発生するDPCレセプト開始時に必要なループの回数

        Try
            cm = New clsMENCOMMON()
            Using cDB As New XCM.clsDB(XCM.clsSysMst.ctlConfigData, False)

                '削除対象の入退院データを取得
                Using csHsp As New XSP.clsMTI_HSP
                    ' The admission and its main-department row are read before any deletion,
                    ' because the DPC and death-date steps below need their values after the rows
                    ' are gone.
                    datHSP = csHsp.getHspPlusOneRec(cDB, PatientNo, HspHistoryNo)
                End Using

                '削除対象の科歴データを取得
                Using cs As New XSP.clsMTI_CH
                    ' datCH can be Nothing when no main-department row exists; the death-date step
                    ' guards against that.
                    datCH = cs.getChPlusFlg(cDB, PatientNo, HspHistoryNo, XSP.sqlMTI_CH.Enum_Flg.MainDpm)
                End Using

                ' When there is no admission row, no admission date or no department code,
                ' strModelYear stays Nothing. The DPC deletion is then skipped, but the
                ' per-admission deletions below still run.
                Select Case True

                    Case datHSP Is Nothing, datHSP.HSP_DT.Equals(Date.MinValue), _
                        String.IsNullOrEmpty(datHSP.DEPT_CD)
                        '入退院歴情報が無い場合は処理を行わない

                    Case Else

                        '統計分析様式が設定されている年を取得
                        strModelYear = cm.getDpcModelYear(datHSP.OUT_HSP_DT.ToString)

                        Select Case strModelYear
                            ' For 2008 and 2010 the number of ward-move groups sets how many
                            ' suffixed DPC keys exist. For any other year intLengthDpcHistoryNo
                            ' stays 0.
                            Case "2008", "2010"
                                'データが複数ある場合は、全てのデータを取得
                                Using dsWard As New XSP.clsMTI_WARD
                                    Using datRsWard As DataTable = dsWard.getWardPlusHspDa(cDB, PatientNo, HspHistoryNo)
                                        '同一科でも病室、病棟単位の変更は新しいデータとして扱う
                                        Using dtHospitalized As DataTable = cm.getMoveWardGrp(datRsWard, datHSP.OUT_HSP_DT)
                                            intLengthDpcHistoryNo = dtHospitalized.Rows.Count
                                        End Using
                                    End Using
                                End Using
                            Case Else
                                '何もしない
                        End Select

                End Select

                ' From here until the commit, every delete and update shares one transaction, so a
                ' failure in any step undoes all of them.
                cDB.ctlTran(XCM.clsDB.enum_TRType.eBEGIN, False)
                Try

                    '入退院Hdrデータ削除
                    Using cs As New XSP.clsMTI_HSP
                        ' Each call below removes one table's rows for this patient and admission
                        ' number. The only ordering the code requires is that lend items are
                        ' deleted before lend records.
                        cs.execDelHspOneRec(cDB, PatientNo, HspHistoryNo)
                    End Using

                    '科歴Hdrデータ削除
                    Using cs As New XSP.clsMTI_CH
                        cs.execDelChHsp(cDB, PatientNo, HspHistoryNo)
                    End Using

                    '診療担当医Hdrデータ削除
                    Using cs As New XSP.clsMTI_DOCTOR
                        cs.execDelDoctorHsp(cDB, PatientNo, HspHistoryNo)
                    End Using

                    '病棟データ削除
                    Using cs As New XSP.clsMTI_WARD
                        cs.execDelWardHsp(cDB, PatientNo, HspHistoryNo)
                    End Using

                    '医科診療報酬算定項目Hdrデータ削除
                    Using cs As New XSP.clsMTI_MED_COST
                        cs.execDelMedCostHsp(cDB, PatientNo, HspHistoryNo)
                    End Using

                    '他診療科入院時併診Hdrデータ削除
                    Using cs As New XSP.clsMTI_OTHER_DEPT
                        cs.execDelOtherDeptHsp(cDB, PatientNo, HspHistoryNo)
                    End Using

                    '傷病データ削除
                    Using cs As New XSP.clsMTI_DISEASE
                        cs.execDelDiseaseHsp(cDB, PatientNo, HspHistoryNo)
                    End Using

                    '手術Hdrデータ削除
                    Using cs As New XSP.clsMTI_OPE
                        cs.execDelOpeHsp(cDB, PatientNo, HspHistoryNo)
                    End Using

                    '手術参加医データ削除
                    Using cs As New XSP.clsMTI_OPE_DOCTOR
                        cs.execDelOpeDoctorHsp(cDB, PatientNo, HspHistoryNo)
                    End Using

                    'ケアOthデータ削除
                    Using cs As New XSP.clsMTI_CARE
                        cs.execDelCareHsp(cDB, PatientNo, HspHistoryNo)
                    End Using

                    '検査データ削除
                    Using cs As New XSP.clsMTI_TEST
                        cs.execDelTestHsp(cDB, PatientNo, HspHistoryNo)
                    End Using

                    '乳児（Asst1）データ削除
                    Using cs As New XSP.clsMTI_ASST1
                        cs.execDelAsst1Hsp(cDB, PatientNo, HspHistoryNo)
                    End Using

                    '体位変換10分（Asst2）データ削除
                    Using cs As New XSP.clsMTI_ASST2
                        cs.execDelAsst2Hsp(cDB, PatientNo, HspHistoryNo)
                    End Using

                    '超重症（CB）データ削除
                    Using cs As New XSP.clsMTI_CB
                        cs.execDelCbHsp(cDB, PatientNo, HspHistoryNo)
                    End Using

                    '超重症（小児）（CBChild）データ削除
                    Using cs As New XSP.clsMTI_CB_CHILD
                        cs.execDelCbChildHsp(cDB, PatientNo, HspHistoryNo)
                    End Using

                    '超重症（診療報酬）（CB_SB）データ削除
                    Using cs As New XSP.clsMTI_CB_SB
                        cs.execDelCbSbHsp(cDB, PatientNo, HspHistoryNo)
                    End Using

                    '救急医療管理（Emergency）データ削除
                    Using cs As New XSP.clsMTI_EMERGENCY
                        cs.execDelEmergencyHsp(cDB, PatientNo, HspHistoryNo)
                    End Using

                    '診療計画書（Path）データ削除
                    Using cs As New XSP.clsMTI_PATH
                        cs.execDelPathHsp(cDB, PatientNo, HspHistoryNo)
                    End Using

                    '貸出品目データ削除（貸出データより先に消去を行う）
                    Using cs As New XSP.clsMTI_LENDITM
                        cs.execDelLendItemHsp(cDB, PatientNo, HspHistoryNo)
                    End Using

                    '貸出データ削除
                    Using cs As New XSP.clsMTI_LEND
                        cs.execDelLendHsp(cDB, PatientNo, HspHistoryNo)
                    End Using

                    '個人情報（検査名）データ削除
                    Using cs As New XSP.clsMTI_INSPECT
                        cs.execDelInspectHsp(cDB, PatientNo, HspHistoryNo)
                    End Using

                    ' This is skipped when no model year was obtained, including every case caught
                    ' by the first Case above.
                    If Not String.IsNullOrEmpty(strModelYear) Then
                        'DPCレセプト情報の削除を行う
                        Using cs As New XSP.clsMTI_DPC
                            Select Case strModelYear
                                Case "2006"
                                    cs.delDPCInfo(cDB, PatientNo, datHSP.HSP_DT.ToString, datHSP.DEPT_CD, strModelYear)
                                Case Else
                                    '病棟が移動した回数分処理を繰り返す
                                    For intLenDPC As Integer = 0 To intLengthDpcHistoryNo
                                        ' The loop runs from 0 to the group count inclusive. Two
                                        ' ward groups with year "2010" therefore delete keys
                                        ' "2010000", "2010001" and "2010002", while a year outside
                                        ' 2006, 2008 and 2010 deletes only its "000" key.
                                        cs.delDPCInfo(cDB, PatientNo, datHSP.HSP_DT.ToString, datHSP.DEPT_CD, strModelYear & intLenDPC.ToString("000"))
                                    Next
                            End Select
                        End Using
                    End If

                    '他の入院歴が存在するか確認する
                    Using cs As New XSP.clsMTI_HSP
                        ' The query runs inside the same transaction after the admission row was
                        ' deleted, so it sees only the admissions that remain.
                        alHspList = cs.getHspPatient(cDB, PatientNo)
                    End Using

                    '他に入退院情報が無い場合は、以下のデータを削除する
                    If alHspList Is Nothing OrElse alHspList.Count = 0 Then

                        '医科診療報酬算定項目Dtlsデータ削除
                        Using cs As New XSP.clsMTI_MED_COST_DETAILS
                            cs.execDelMedCostDetailsPatient(cDB, PatientNo)
                        End Using

                        '貸出品目データ削除
                        Using cs As New XSP.clsMTI_LENDITM
                            cs.execDelLendItemPatient(cDB, PatientNo)
                        End Using

                        'DPCレセプト情報の削除を行う
                        Using cs As New XSP.clsMTI_DPC
                            cs.delDPCInfo(cDB, PatientNo)
                        End Using

                    End If

                    '削除した科歴が死亡退院の場合、
                    '他の科歴に死亡退院した情報が残っているかを確認する
                    If Not DeathRec Is Nothing AndAlso Not datCH Is Nothing AndAlso _
                        Integer.TryParse(datCH.END_OUTCOME_FIXED_CD, intEndOutcomeFixedCd) AndAlso _
                        intEndOutcomeFixedCd = 3 Then

                        '患者の科歴情報を取得する
                        Using cs As New XSP.clsMTI_CH
                            ' The patient's remaining department rows are scanned. If any of them
                            ' still has END_OUTCOME_FIXED_CD 3, blnContinueCheck is reset so the
                            ' death date is kept. blnContinueCheck starts False, so when the
                            ' deleted main-department row's code is not 3, the death date is never
                            ' cleared.
                            alChList = cs.getChPlusPatient(cDB, PatientNo)
                        End Using

                        '死亡退院の科歴が残っている場合は、死亡日時をクリアしない
                        blnContinueCheck = True
                        For Each carRow As XSP.datMTI_CH_PLUS_OneRec In alChList
                            If Integer.TryParse(carRow.END_OUTCOME_FIXED_CD, intEndOutcomeFixedCd) AndAlso _
                                intEndOutcomeFixedCd = 3 Then
                                blnContinueCheck = False
                                Exit For
                            End If
                        Next

                    End If

                    '死亡退院した情報が残っていない場合、基本情報の死亡日時をクリアする
                    If Not DeathRec Is Nothing AndAlso blnContinueCheck = True Then
                        ' The death date is cleared only when DeathRec is set, the deleted row had
                        ' code 3 and no remaining row has it.
                        Using dsBasicinfo As New XCM.clsXTI_BASICINFO
                            dsBasicinfo.ExecDellPatientNo_DeathOnly(cDB, PatientNo)
                        End Using
                    End If

                    'すべてのデータを削除しても、他に入院歴情報があれば入院最終日を更新する
                    cm.updBasicInfoLastLeftHspDt(cDB, PatientNo)

                    ' The commit is reached only when every deletion and update above succeeded.
                    cDB.ctlTran(XCM.clsDB.enum_TRType.eCommit, False)
                Catch ex As Exception
                    ' The rollback comes before the rethrow, so a failed delete leaves no partial
                    ' removal behind.
                    cDB.ctlTran(XCM.clsDB.enum_TRType.eRollBack, False)
                    Throw
                End Try
            End Using

            ' The repaint runs only after a successful commit, and its Boolean becomes this
            ' method's result.
            Return setRepaintAll(False)

        Catch ex As Exception
            Throw
        Finally
            cm = Nothing
            datHSP = Nothing
            datCH = Nothing
            alHspList = Nothing
            alChList = Nothing

        End Try
    End Function

End Class
