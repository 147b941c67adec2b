Imports XCM   'add 2008/01/30
Imports MRP   'add 2008/02/01

Partial Public NotInheritable Class clsMEN010F060 : Implements IDisposable
    '******************************************************************************
    '　処理概要：  入院情報チェック処理（入力チェック）
    '  　      ：  
    '  
    '　関 数 名：  chkHspInfo
    '　戻り値　：  True  : 入院情報リスト有り
    '  　      ：  False : 入院情報無し
    '******************************************************************************
    Public Function chkHspInfo(ByVal aryTable As ArrayList _
                             , ByRef fbase As MEN000F010 _
                             , Optional ByRef rErrAllCnt As Integer = 0 _
                             , Optional ByVal rChkBOX() As System.Windows.Forms.CheckBox = Nothing _
                             ) As ArrayList

        ' Walks aryTable in order, treating a run of records with the same HSP_HISTORY_NO as one
        ' admission history. With rChkBOX Nothing every check runs; otherwise only the checks
        ' whose box is checked run. The five per-category slots in aryErrCheck are returned.
        Dim aryErrCheck As ArrayList
        ' Local instance that shares its class's name. It is created inside the Try and released
        ' in the Finally. It is read only on the calcDateTime path of the stay check.
        Dim clsMENCOMMON As clsMENCOMMON
        ' Declared here with the datHspInfo type so that the For Each below converts each
        ' ArrayList element to that type.
        Dim rDm As datHspInfo  'add 2008/01/24
        ' 1-based position of the current record in aryTable, passed with each error.
        Dim iDmRec As Integer = 0
        ' Used only as the counter that seeds the five result slots. The Finally resets it.
        Dim iDmDcnt As Integer = 0
        ' Holds the history number of the current run and starts at 0. Example for histories 7, 7,
        ' 8: the first record is a break with no previous history, and it sets i_hsp_no to 7. The
        ' second record does not break. The third breaks, reports history 7's flag counts and sets
        ' i_hsp_no to 8. A leading record whose HSP_HISTORY_NO is 0 equals this starting value, so
        ' the break block does not run for it.
        Dim i_hsp_no As Integer = 0
        ' Dim (2) gives three counters, indexes 0 to 2. They add up flags within one history, are
        ' zeroed at each break while box 0 is checked, and are read a last time after the loop.
        Dim iDmSelVal(2) As Long
        ' Loop index shared by the two scans of iDmSelVal inside the loop, the reset loop, and the
        ' scan after the loop.
        Dim idx As Integer = 0

        ' Declared As Date even though the name suggests a count. It must live outside the loop
        ' because one break writes it and the next break reads it.
        Dim iAdmsDiff As Date = Nothing
        ' Counts histories whose first record has outcome code "3". Example: first records of
        ' histories 5, 6 and 7 with outcomes "3", "1" and "3" give 2. That is above 1, so the
        ' check after the loop adds one error under history 7.
        Dim iDcsDiff As Integer = 0
        ' Receives the history number of each outcome-3 history at a break and is cleared in the
        ' Finally.
        Dim iVal As Integer
        ' Receives the one-row result of the stay query. A New DataTable is made for each query.
        Dim tbl As DataTable = Nothing
        ' Expected stay for the current break record. Depending on p_READMISSION, it comes from
        ' the MTI_CH sum, from calcDateTime, or stays 0. It is then compared with HSP_DAYS.
        Dim iAdmsCnt As Integer = 0

        ' Nullable Integer passed as the third argument of AddErrMsgTable by most checks. It is
        ' not assigned in this method, so it goes out as Nothing. The date-order check passes
        ' rDm.CH_NO in that position instead.
        Dim iSelLst As Integer?


        ' Any exception from the loop, the conversions, the query or the calls goes to the Catch
        ' and is rethrown. The Finally runs on both paths. The return at the end is reached only
        ' when this block completes.
        Try
            ' A fresh list on each call, so slot values never carry over between calls. Slots are
            ' passed as aryErrCheck(n); because Item is a property, a ByRef parameter on the other
            ' side gets a copy that VB writes back into the slot when the call returns.
            aryErrCheck = New ArrayList
            ' Created whether or not the calcDateTime path is ever taken.
            clsMENCOMMON = New clsMENCOMMON

            '配列初期化
            For iDmDcnt = 0 To 4
                ' Five slots, one per check category. Slot n is passed to AddErrMsgTable by the
                ' checks that rChkBOX(n) switches on: 0 duplicate flags, 1 admission versus
                ' department history, 2 admission before previous discharge, 3 outcome, 4 length
                ' of stay. A non-Nothing rChkBOX must therefore have at least five elements.
                aryErrCheck.Add(0)
            Next

            ' Each element must be a datHspInfo; For Each converts it and raises
            ' InvalidCastException otherwise.
            For Each rDm In aryTable
                '入院歴番号ブレイク判定
                iDmRec = iDmRec + 1   '件数カウント(add2008/01/24)
                ' Records of one admission history must be consecutive in aryTable. This block
                ' runs once, when a new HSP_HISTORY_NO appears, and closes off the previous
                ' history before the current record is counted. If one history appears in two
                ' separate runs, each run is checked as a history of its own.
                If i_hsp_no <> rDm.HSP_HISTORY_NO Then
                    '最初のレコード以降判定
                    If i_hsp_no <> 0 Then
                        ' The date-order check needs a previous history, so it never runs on the
                        ' first record of aryTable.
                        If ((rChkBOX Is Nothing) OrElse (rChkBOX(2).Checked)) Then
                            '②退院日整合性
                            '前回入院日と比較
                            If IsDateEx(rDm.HSP_DT) Then
                                ' iAdmsDiff holds OUT_HSP_DT of the first record of the previous
                                ' history, set at the previous break. When that date was missing
                                ' it is Nothing, the minimum Date value, so no admission date
                                ' compares earlier and no error is raised.
                                If iAdmsDiff > rDm.HSP_DT.Value Then
                                    ' Reports an admission date earlier than the carried discharge
                                    ' date, using error code E0031 and the record's CH_NO.
                                    ' Example: the previous history's first record was discharged
                                    ' on day 10 and this history's record is admitted on day 8.
                                    ' Then iAdmsDiff is later than HSP_DT and the error goes into
                                    ' slot 2. An admission on the same day as that discharge is
                                    ' not reported, because the test is strict.
                                    AddErrMsgTable(rErrAllCnt _
                                                 , rDm.HSP_HISTORY_NO _
                                                 , rDm.CH_NO _
                                                 , 4 _
                                                 , "E0031" _
                                                 , "入院日" _
                                                 , "" _
                                                 , iDmRec _
                                                 , aryErrCheck(2) _
                                                 , fbase _
                                                 , "入院日" _
                                                 , "前回退院日より過去の日付" _
                                                 )
                                End If
                            End If
                        End If

                        ' The report and the reset sit inside the i_hsp_no <> 0 test. At the very
                        ' first record the counters are still 0 from their declaration, so they
                        ' need no reset there.
                        If ((rChkBOX Is Nothing) OrElse (rChkBOX(0).Checked)) Then
                            ' UBound is 2, covering the three flag counts; all three report into
                            ' aryErrCheck(0).
                            For idx = 0 To UBound(iDmSelVal)
                                ' A count of 0 or 1 passes. Example: a history of three records
                                ' with HSP_FLG -1, 0, -1 leaves iDmSelVal(0) at 2, which is
                                ' reported. A history with no admission flag at all is not
                                ' reported by this test.
                                If iDmSelVal(idx) > 1 Then
                                    ' Turns the counter index into the field named in the E0033
                                    ' message. Each of the three cases sends only its own label
                                    ' and message text.
                                    Select Case idx
                                        ' Index 0, the admission-flag counter.
                                        Case 0
                                            ' i_hsp_no is still the history that owns these
                                            ' counts. iDmRec is already the position of the first
                                            ' record of the new history.
                                            AddErrMsgTable(rErrAllCnt _
                                                         , i_hsp_no _
                                                         , iSelLst _
                                                         , 4 _
                                                         , "E0033" _
                                                         , "入院フラグ" _
                                                         , "" _
                                                         , iDmRec _
                                                         , aryErrCheck(0) _
                                                         , fbase _
                                                         , "入院フラグが１入院歴内に複数" _
                                                         , "" _
                                                         )
                                        ' Index 1 holds main-department flags, even though the
                                        ' counting code below fills 0, then 2, then 1.
                                        Case 1
                                            ' Same call as Case 0 except for the label and message
                                            ' text.
                                            AddErrMsgTable(rErrAllCnt _
                                                         , i_hsp_no _
                                                         , iSelLst _
                                                         , 4 _
                                                         , "E0033" _
                                                         , "主科フラグ" _
                                                         , "" _
                                                         , iDmRec _
                                                         , aryErrCheck(0) _
                                                         , fbase _
                                                         , "主科フラグが１入院歴内に複数" _
                                                         , "" _
                                                         )
                                        ' Index 2, the discharge-flag counter.
                                        Case 2
                                            ' Same call as the other cases except for the label
                                            ' and message text.
                                            AddErrMsgTable(rErrAllCnt _
                                                         , i_hsp_no _
                                                         , iSelLst _
                                                         , 4 _
                                                         , "E0033" _
                                                         , "退院フラグ" _
                                                         , "" _
                                                         , iDmRec _
                                                         , aryErrCheck(0) _
                                                         , fbase _
                                                         , "退院フラグが１入院歴内に複数" _
                                                         , "" _
                                                         )
                                    End Select
                                Else
                                    '異常なし
                                End If
                            Next
                            '---------------------
                            '	集計データ初期化
                            '---------------------
                            For idx = 0 To UBound(iDmSelVal)
                                ' Counts are cleared here, after the previous history has been
                                ' reported and before the current record's flags are added below.
                                ' This way the first record of the new history is counted in the
                                ' new history.
                                iDmSelVal(idx) = 0
                            Next
                        End If
                    End If

                    '第4関門（在院日数チェック）
                    If ((rChkBOX Is Nothing) OrElse (rChkBOX(3).Checked)) Then
                        '⑩退院転帰（集計処理）
                        If rDm.OUTCOME_FIXED_CD = CStr(3) Then
                            ' This runs only at a break, so only the first record of each history
                            ' is counted. The count is never reset, so it spans all of aryTable.
                            ' The single check after the loop reports at most one error.
                            iDcsDiff = iDcsDiff + 1
                            ' CInt converts HSP_HISTORY_NO, as it does wherever the history number
                            ' is stored into an Integer in this method.
                            iVal = CInt(rDm.HSP_HISTORY_NO)
                        End If
                    End If

                    'チェックすべき退院歴番号の取得
                    If IsDateEx(rDm.OUT_HSP_DT) Then
                        ' Only the first record of each history sets the discharge date that the
                        ' next history's admission date is checked against. Discharge dates on
                        ' later records of the same history are not used.
                        iAdmsDiff = rDm.OUT_HSP_DT.Value
                    Else
                        ' Nothing here is Date.MinValue, which turns off the date-order check for
                        ' the next history.
                        iAdmsDiff = Nothing
                    End If
                    ' The stay check runs at a break, after iAdmsDiff has already moved on to this
                    ' history's discharge date. The p_READMISSION setting picks between the
                    ' database sum and calcDateTime.
                    If ((rChkBOX Is Nothing) OrElse (rChkBOX(4).Checked)) Then
                        '在院日数　WITH 現在の　計算する　（[退院日]-[入院日]+1)
                        '2008/02/15 ADD START
                        If (XCM.clsSysMst.ctlEnvData.getEnv(datEnv.Enum_ENV.p_READMISSION) = CStr(1)) Then
                            ' The database sum is used only when p_READMISSION is "1" and both
                            ' dates are present; otherwise the expected stay is 0.
                            If (IsDateEx(rDm.HSP_DT) AndAlso IsDateEx(rDm.OUT_HSP_DT)) Then
                                'MTI_CHを検索して再入院チェック時と同じ条件で在院日数を計算する
                                tbl = New DataTable
                                'Merge 2012/08/01 Start
                                Using db As New XCM.clsDB(XCM.clsSysMst.ctlConfigData, False)
                                    ' Sums HSP_DAYS over the department-history rows of this
                                    ' patient and history. The LEFT JOIN with the IS NULL branch
                                    ' keeps rows whose start channel has no master row or a null
                                    ' FIXED_CD2. Only rows whose channel has FIXED_CD2 '9' are
                                    ' left out. Example: rows of 5, 3 and 2 days, with the 2-day
                                    ' row on a '9' channel, give CNT = 8, so a record holding
                                    ' HSP_DAYS 10 is reported.
                                    db.setSQLDa("SELECT SUM(HSP_DAYS) AS CNT FROM MTI_CH LEFT JOIN MTM_HSP_CNL ON MTI_CH.START_CNL_CD = MTM_HSP_CNL.HSP_CNL_CD " & _
                                    " WHERE (MTI_CH.PATIENT_NO      = @PATIENT_NO AND MTI_CH.HSP_HISTORY_NO = @HSP_HISTORY_NO AND ((MTM_HSP_CNL.FIXED_CD2)<>'9' Or (MTM_HSP_CNL.FIXED_CD2) Is Null))" _
                                       , False)
                                    'Merge 2012/08/01 End
                                    db.setParamDa("@PATIENT_NO", 5) 'Add 2007.09.10
                                    ' Both parameters are declared before any value is set. The
                                    ' setValDa calls below supply values under the same names,
                                    ' which must match the placeholders in the SQL text exactly.
                                    db.setParamDa("@HSP_HISTORY_NO", 0) 'Add 2007.09.10
                                    ' Patient and history are bound as parameters rather than
                                    ' concatenated into the SQL text.
                                    db.setValDa("@PATIENT_NO", rDm.PATIENT_NO)
                                    ' PATIENT_NO is passed as it is, while the history number goes
                                    ' through CInt, matching how it is stored in i_hsp_no.
                                    db.setValDa("@HSP_HISTORY_NO", CInt(rDm.HSP_HISTORY_NO))
                                    ' Fills tbl inside the Using. The connection object is
                                    ' disposed right after the query, even when it throws.
                                    db.execQueryDa(tbl)
                                End Using
                                ' An aggregate without GROUP BY always returns one row, so Rows(0)
                                ' exists. When no row matches, CNT is DBNull, CInt raises
                                ' InvalidCastException, and the Catch rethrows it.
                                iAdmsCnt = CInt((tbl.Rows(0)).Item("CNT"))
                                ' Empties the rows once CNT has been read. The next break that
                                ' reaches this path creates a New DataTable anyway.
                                tbl.Clear()
                            Else
                                ' With p_READMISSION "1" but either date missing, no query runs
                                ' and the expected stay is 0.
                                iAdmsCnt = 0
                            End If
                        Else
                            ' With either date missing the expected stay stays 0, so any non-zero
                            ' HSP_DAYS on that record is reported.
                            iAdmsCnt = 0
                            ' Here the database is not queried. The expected stay comes from
                            ' calcDateTime in date mode over the admission and discharge dates and
                            ' times, converted with CInt.
                            If (IsDateEx(rDm.HSP_DT) AndAlso IsDateEx(rDm.OUT_HSP_DT)) Then
                                ' The result is converted with CInt before it is compared with
                                ' HSP_DAYS. The calcDateTime call receives the admission and
                                ' discharge values in that order.
                                iAdmsCnt = CInt(clsMENCOMMON.calcDateTime(clsMENCOMMON.Enum_Mode.eDate _
                                                                            , rDm.HSP_DT _
                                                                            , rDm.OUT_HSP_DT _
                                                                            , rDm.HSP_TIME _
                                                                            , rDm.OUT_HSP_TIME _
                                                                            , -1 _
                                                                            ))
                            End If

                        End If
                        'Modify 2008/02/15 ADD END
                        If rDm.HSP_DAYS <> iAdmsCnt Then
                            ' The stay is checked only on the first record of each history, since
                            ' this whole step sits inside the break block.
                            AddErrMsgTable(rErrAllCnt _
                                         , rDm.HSP_HISTORY_NO _
                                         , iSelLst _
                                         , 4 _
                                         , "E0032" _
                                         , "在院日数" _
                                         , "" _
                                         , iDmRec _
                                         , aryErrCheck(4) _
                                         , fbase _
                                         , "在院日数が" _
                                         , "" _
                                         )
                        End If
                    End If

                    ' i_hsp_no is replaced only after every break check above, because the
                    ' duplicate-flag errors must carry the history that just ended.
                    i_hsp_no = CInt(rDm.HSP_HISTORY_NO)
                End If

                '第2関門（入院日数チェック）
                If ((rChkBOX Is Nothing) OrElse (rChkBOX(0).Checked)) Then
                    '-----------------------
                    'コード
                    '   -1：True
                    '    0：False
                    '-----------------------
                    '①入院フラグ
                    If rDm.HSP_FLG = -1 Then
                        ' Index 0 counts admission flags, 2 discharge flags and 1 main-department
                        ' flags, where -1 means True. More than one in a history is reported at
                        ' the next break or after the loop. The counts only grow while rChkBOX(0)
                        ' is checked, so with it off the break report finds nothing.
                        iDmSelVal(0) = iDmSelVal(0) + 1
                    End If

                    '②退院フラグ
                    If rDm.OUT_HSP_FLG = -1 Then
                        ' Discharge flags go to index 2, which the reports label as the discharge
                        ' flag.
                        iDmSelVal(2) = iDmSelVal(2) + 1
                    End If

                    '③主科フラグ
                    If rDm.MAIN_DPM_FLG = -1 Then
                        ' Main-department flags go to index 1. One record can raise several
                        ' counters: a one-record history with all three flags -1 gets 1 in each
                        ' and passes.
                        iDmSelVal(1) = iDmSelVal(1) + 1
                    End If
                End If
                '⑪診療科変更日数（集計処理）

                '第3関門（入院情報と科歴情報の比較チェック）
                If ((rChkBOX Is Nothing) OrElse (rChkBOX(1).Checked)) Then
                    '-----------------------
                    'コード
                    '   -1：True
                    '    0：False
                    '-----------------------
                    If rDm.HSP_FLG = -1 Then
                        '①入院経路
                        If rDm.HSP_CNL_CD <> rDm.START_CNL_CD Then
                            ' Every comparison in this block reports into aryErrCheck(1) under the
                            ' record's own HSP_HISTORY_NO.
                            AddErrMsgTable(rErrAllCnt _
                                         , rDm.HSP_HISTORY_NO _
                                         , iSelLst _
                                         , 4 _
                                         , "E0032" _
                                         , "入院経路・科歴開始経路" _
                                         , "" _
                                         , iDmRec _
                                         , aryErrCheck(1) _
                                         , fbase _
                                         , "入院経路と科歴開始経路が" _
                                         , "" _
                                         )
                        End If

                        '②入院目的
                        If rDm.HSP_AIM_CD <> rDm.CH_HSP_AIM_CD Then
                            ' Admission aim on the admission-flag record against its
                            ' department-history counterpart, with error code E0032 into slot 1.
                            AddErrMsgTable(rErrAllCnt _
                                         , rDm.HSP_HISTORY_NO _
                                         , iSelLst _
                                         , 4 _
                                         , "E0032" _
                                         , "入院目的コード・科歴入院目的コード" _
                                         , "" _
                                         , iDmRec _
                                         , aryErrCheck(1) _
                                         , fbase _
                                         , "入院目的コードと科歴入院目的コードが" _
                                         , "" _
                                         )
                        End If
                        '③入院形態
                        If rDm.HSP_FORM_CD <> rDm.CH_HSP_FORM_CD Then
                            ' Admission form code against its department-history counterpart, on
                            ' the admission-flag record only.
                            AddErrMsgTable(rErrAllCnt _
                                         , rDm.HSP_HISTORY_NO _
                                         , iSelLst _
                                         , 4 _
                                         , "E0032" _
                                         , "入院形態コード・科歴入院形態コード" _
                                         , "" _
                                         , iDmRec _
                                         , aryErrCheck(1) _
                                         , fbase _
                                         , "入院形態コードと科歴入院形態コードが" _
                                         , "" _
                                         )
                        End If
                        '④入院日|変更日
                        If rDm.HSP_DT <> rDm.START_DT Then
                            ' Date comparison with <>. If either side is a Nothing nullable, VB
                            ' yields Nothing and the If treats it as False, so a missing date
                            ' raises no error here.
                            AddErrMsgTable(rErrAllCnt _
                                         , rDm.HSP_HISTORY_NO _
                                         , iSelLst _
                                         , 4 _
                                         , "E0032" _
                                         , "入院日・開始日" _
                                         , "" _
                                         , iDmRec _
                                         , aryErrCheck(1) _
                                         , fbase _
                                         , "入院日と開始日が" _
                                         , "" _
                                         )
                        End If
                        '⑤入院時刻|開始時刻  '2008/01/28 修正
                        If rDm.HSP_TIME <> rDm.START_TIME Then
                            ' Admission time against the start time of the department history, on
                            ' the admission-flag record only.
                            AddErrMsgTable(rErrAllCnt _
                                         , rDm.HSP_HISTORY_NO _
                                         , iSelLst _
                                         , 4 _
                                         , "E0032" _
                                         , "入院時刻・開始時刻" _
                                         , "" _
                                         , iDmRec _
                                         , aryErrCheck(1) _
                                         , fbase _
                                         , "入院時刻と開始時刻が" _
                                         , "" _
                                         )
                        End If
                        '入院時年齢
                        If rDm.HSP_AGE <> rDm.START_AGE Then
                            ' Admission age against start age. The label and message text name the
                            ' admission-age field on both sides.
                            AddErrMsgTable(rErrAllCnt _
                                         , rDm.HSP_HISTORY_NO _
                                         , iSelLst _
                                         , 4 _
                                         , "E0032" _
                                         , "入院時年齢・入院時年齢" _
                                         , "" _
                                         , iDmRec _
                                         , aryErrCheck(1) _
                                         , fbase _
                                         , "入院時年齢と入院時年齢が" _
                                         , "" _
                                         )
                        End If
                        '入院時月齢
                        If rDm.HSP_MONTH_AGE <> rDm.START_MONTH_AGE Then
                            ' Admission age in months against start age in months.
                            AddErrMsgTable(rErrAllCnt _
                                         , rDm.HSP_HISTORY_NO _
                                         , iSelLst _
                                         , 4 _
                                         , "E0032" _
                                         , "入院時月齢・開始時月齢" _
                                         , "" _
                                         , iDmRec _
                                         , aryErrCheck(1) _
                                         , fbase _
                                         , "入院時月齢と開始時月齢が" _
                                         , "" _
                                         )
                        End If
                        '入院時日齢
                        If rDm.HSP_DAY_AGE <> rDm.START_DAY_AGE Then
                            ' Admission age in days against start age in days, the last of the
                            ' three age comparisons on this record.
                            AddErrMsgTable(rErrAllCnt _
                                         , rDm.HSP_HISTORY_NO _
                                         , iSelLst _
                                         , 4 _
                                         , "E0032" _
                                         , "入院時日齢・開始時日齢" _
                                         , "" _
                                         , iDmRec _
                                         , aryErrCheck(1) _
                                         , fbase _
                                         , "入院時日齢と開始時日齢が" _
                                         , "" _
                                         )
                        End If
                        'Modify 2009/02/10 ↓↓↓ 
                        If (XCM.clsSysMst.ctlEnvData.getEnv(datEnv.Enum_ENV.p_READMISSION_CHK) = CStr(2)) Then
                            '再入院フラグ
                            If rDm.READMISSION_FLG <> rDm.CH_READMISSION_FLG Then
                                ' Readmission fields are compared on the admission-flag record
                                ' when p_READMISSION_CHK is "2". With "1" the same comparisons run
                                ' on the main-department record below instead, and any other value
                                ' skips them.
                                AddErrMsgTable(rErrAllCnt _
                                             , rDm.HSP_HISTORY_NO _
                                             , iSelLst _
                                             , 4 _
                                             , "E0032" _
                                             , "再入院フラグ・科歴再入院フラグ" _
                                             , "" _
                                             , iDmRec _
                                             , aryErrCheck(1) _
                                             , fbase _
                                             , "再入院フラグと科歴再入院フラグが" _
                                             , "" _
                                             )
                            End If
                            '再入院フラグ「0：非再入院」の場合チェックしない
                            If rDm.READMISSION_FLG <> 0 Then
                                '前回退院日
                                If rDm.LAST_OUT_HSP_DT <> rDm.CH_LAST_OUT_HSP_DT Then
                                    ' Previous-discharge fields are compared only when
                                    ' READMISSION_FLG is non-zero, since 0 marks a
                                    ' non-readmission.
                                    AddErrMsgTable(rErrAllCnt _
                                                 , rDm.HSP_HISTORY_NO _
                                                 , iSelLst _
                                                 , 4 _
                                                 , "E0032" _
                                                 , "前回退院日・科歴前回退院日" _
                                                 , "" _
                                                 , iDmRec _
                                                 , aryErrCheck(1) _
                                                 , fbase _
                                                 , "前回退院日と科歴前回退院日が" _
                                                 , "" _
                                                 )
                                End If

                                '前回自他院区分
                                If rDm.LAST_SELF_OTHER_HSP_DIV <> rDm.CH_LAST_SELF_OTHER_HSP_DIV Then
                                    ' Previous own/other hospital division, compared only when
                                    ' READMISSION_FLG is non-zero.
                                    AddErrMsgTable(rErrAllCnt _
                                                 , rDm.HSP_HISTORY_NO _
                                                 , iSelLst _
                                                 , 4 _
                                                 , "E0032" _
                                                 , "前回自他院区分・科歴前回自他院区分" _
                                                 , "" _
                                                 , iDmRec _
                                                 , aryErrCheck(1) _
                                                 , fbase _
                                                 , "前回自他院区分と科歴前回自他院区分が" _
                                                 , "" _
                                                 )
                                End If
                            End If
                            '疾病再入院フラグ
                            If rDm.DISEASE_READMISSION_FLG <> rDm.CH_DISEASE_READMISSION_FLG Then
                                ' Disease readmission flag. It is compared whatever
                                ' READMISSION_FLG holds, because it sits outside the
                                ' READMISSION_FLG <> 0 block.
                                AddErrMsgTable(rErrAllCnt _
                                             , rDm.HSP_HISTORY_NO _
                                             , iSelLst _
                                             , 4 _
                                             , "E0032" _
                                             , "疾病再入院フラグ・科歴疾病再入院フラグ" _
                                             , "" _
                                             , iDmRec _
                                             , aryErrCheck(1) _
                                             , fbase _
                                             , "疾病再入院フラグと科歴疾病再入院フラグが" _
                                             , "" _
                                             )
                            End If
                            '疾病再入院フラグ「0：疾病非再入院」の場合チェックしない
                            If rDm.DISEASE_READMISSION_FLG <> 0 Then
                                ' Same rule for disease readmission: the previous date is compared
                                ' only when DISEASE_READMISSION_FLG is non-zero.
                                If rDm.SAME_DISEASE_LAST_HSP_DT <> rDm.CH_SAME_DISEASE_LAST_HSP_DT Then
                                    ' Same-disease previous date against its department-history
                                    ' counterpart, reported into slot 1.
                                    AddErrMsgTable(rErrAllCnt _
                                                 , rDm.HSP_HISTORY_NO _
                                                 , iSelLst _
                                                 , 4 _
                                                 , "E0032" _
                                                 , "同一疾病前回退院日・科歴同一疾病前回退院日" _
                                                 , "" _
                                                 , iDmRec _
                                                 , aryErrCheck(1) _
                                                 , fbase _
                                                 , "同一疾病前回退院日と科歴同一疾病前回退院日が" _
                                                 , "" _
                                                 )
                                End If
                            End If
                        End If
                        ' The ambulance and planned/emergency codes sit outside the setting check,
                        ' so they are compared on every admission-flag record.
                        If rDm.TAKE_AMBULANCE_CHK <> rDm.CH_TAKE_AMBULANCE_CHK Then
                            ' Ambulance code against its department-history counterpart, reported
                            ' under error code E0032.
                            AddErrMsgTable(rErrAllCnt _
                                         , rDm.HSP_HISTORY_NO _
                                         , iSelLst _
                                         , 4 _
                                         , "E0032" _
                                         , "救急車搬送有無・科歴救急車搬送有無" _
                                         , "" _
                                         , iDmRec _
                                         , aryErrCheck(1) _
                                         , fbase _
                                         , "救急車搬送有無コードと科歴救急車搬送有無コードが" _
                                         , "" _
                                         )
                        End If
                        '予定緊急コースの追加      2010/02/05 Ver. 4.0　ここから
                        If rDm.PLAN_EMERGENCY_CD <> rDm.CH_PLAN_EMERGENCY_CD Then
                            ' Planned/emergency code against its department-history counterpart.
                            ' This is the last comparison on the admission-flag record.
                            AddErrMsgTable(rErrAllCnt _
                                         , rDm.HSP_HISTORY_NO _
                                         , iSelLst _
                                         , 4 _
                                         , "E0032" _
                                         , "予定緊急・科歴予定緊急" _
                                         , "" _
                                         , iDmRec _
                                         , aryErrCheck(1) _
                                         , fbase _
                                         , "予定緊急コードと科歴予定緊急コードが" _
                                         , "" _
                                         )
                        End If
                        '予定緊急コースの追加      2010/02/05 Ver. 4.0　ここまで
                        'Modify 2009/02/10 ↑↑↑
                    End If
                    ' Independent of the HSP_FLG block above. A record with both admission and
                    ' discharge flags at -1 goes through both sets of comparisons.
                    If rDm.OUT_HSP_FLG = -1 Then
                        '①退院日|終了日
                        If rDm.OUT_HSP_DT <> rDm.END_DT Then
                            ' Discharge fields are compared with the end fields only on the record
                            ' whose OUT_HSP_FLG is -1.
                            AddErrMsgTable(rErrAllCnt _
                                         , rDm.HSP_HISTORY_NO _
                                         , iSelLst _
                                         , 4 _
                                         , "E0032" _
                                         , "退院日・終了日" _
                                         , "" _
                                         , iDmRec _
                                         , aryErrCheck(1) _
                                         , fbase _
                                         , "退院日と終了日が" _
                                         , "" _
                                         )
                        End If
                        '②退院時刻|終了時刻  '2008/01/28 修正
                        If rDm.OUT_HSP_TIME <> rDm.END_TIME Then
                            ' Discharge time against end time, on the discharge-flag record only.
                            AddErrMsgTable(rErrAllCnt _
                                         , rDm.HSP_HISTORY_NO _
                                         , iSelLst _
                                         , 4 _
                                         , "E0032" _
                                         , "退院時刻・終了時刻" _
                                         , "" _
                                         , iDmRec _
                                         , aryErrCheck(1) _
                                         , fbase _
                                         , "退院時刻と終了時刻が" _
                                         , "" _
                                         )
                        End If
                        '退院時年齢
                        If rDm.OUT_HSP_AGE <> rDm.END_AGE Then
                            ' Discharge age against end age.
                            AddErrMsgTable(rErrAllCnt _
                                         , rDm.HSP_HISTORY_NO _
                                         , iSelLst _
                                         , 4 _
                                         , "E0032" _
                                         , "退院時年齢・終了時年齢" _
                                         , "" _
                                         , iDmRec _
                                         , aryErrCheck(1) _
                                         , fbase _
                                         , "退院時年齢と終了時年齢が" _
                                         , "" _
                                         )
                        End If
                        '退院時月齢
                        If rDm.OUT_HSP_MONTH_AGE <> rDm.END_MONTH_AGE Then
                            ' Discharge age in months against end age in months.
                            AddErrMsgTable(rErrAllCnt _
                                         , rDm.HSP_HISTORY_NO _
                                         , iSelLst _
                                         , 4 _
                                         , "E0032" _
                                         , "退院時月齢・終了時月齢" _
                                         , "" _
                                         , iDmRec _
                                         , aryErrCheck(1) _
                                         , fbase _
                                         , "退院時月齢と終了時月齢が" _
                                         , "" _
                                         )
                        End If
                        '退院時日齢
                        If rDm.OUT_HSP_DAY_AGE <> rDm.END_DAY_AGE Then
                            ' Discharge age in days against end age in days.
                            AddErrMsgTable(rErrAllCnt _
                                         , rDm.HSP_HISTORY_NO _
                                         , iSelLst _
                                         , 4 _
                                         , "E0032" _
                                         , "退院時日齢・終了時日齢" _
                                         , "" _
                                         , iDmRec _
                                         , aryErrCheck(1) _
                                         , fbase _
                                         , "退院時日齢と終了時日齢が" _
                                         , "" _
                                         )
                        End If
                        '③退院経路
                        If rDm.OUT_HSP_CNL_CD <> rDm.END_CNL_CD Then
                            ' Discharge channel code against end channel code.
                            AddErrMsgTable(rErrAllCnt _
                                         , rDm.HSP_HISTORY_NO _
                                         , iSelLst _
                                         , 4 _
                                         , "E0032" _
                                         , "退院経路・終了経路" _
                                         , "" _
                                         , iDmRec _
                                         , aryErrCheck(1) _
                                         , fbase _
                                         , "退院経路コードと終了経路コードが" _
                                         , "" _
                                         )
                        End If
                        '⑥退院転帰
                        If rDm.OUT_HSP_OUTCOME_CD <> rDm.END_OUTCOME_CD Then
                            ' Discharge outcome code against end outcome code. This is the last
                            ' comparison on the discharge-flag record.
                            AddErrMsgTable(rErrAllCnt _
                                         , rDm.HSP_HISTORY_NO _
                                         , iSelLst _
                                         , 4 _
                                         , "E0032" _
                                         , "退院転帰・終了転帰" _
                                         , "" _
                                         , iDmRec _
                                         , aryErrCheck(1) _
                                         , fbase _
                                         , "退院転帰コードと終了転帰コードが" _
                                         , "" _
                                         )
                        End If
                    End If
                    '-----------------------
                    'コード
                    '   -1：True
                    '    0：False
                    '-----------------------
                    '②主科フラグ
                    If rDm.MAIN_DPM_FLG = -1 Then
                        '⑧診療科
                        If rDm.DEPT_CD <> rDm.CH_DEPT_CD Then
                            ' Department, ward, doctor and case-record number are compared only on
                            ' the main-department record.
                            AddErrMsgTable(rErrAllCnt _
                                     , rDm.HSP_HISTORY_NO _
                                     , iSelLst _
                                     , 4 _
                                     , "E0032" _
                                     , "診療科・科歴診療科" _
                                     , "" _
                                     , iDmRec _
                                     , aryErrCheck(1) _
                                     , fbase _
                                     , "診療科コードと科歴診療科コードが" _
                                     , "" _
                                     )
                        End If

                        '⑨病棟
                        If rDm.WARD_CD <> rDm.CH_WARD_CD Then
                            ' Ward code against its department-history counterpart, on the
                            ' main-department record.
                            AddErrMsgTable(rErrAllCnt _
                                     , rDm.HSP_HISTORY_NO _
                                     , iSelLst _
                                     , 4 _
                                     , "E0032" _
                                     , "病棟・科歴病棟" _
                                     , "" _
                                     , iDmRec _
                                     , aryErrCheck(1) _
                                     , fbase _
                                     , "病棟コードと科歴病棟コードが" _
                                     , "" _
                                     )
                        End If

                        '④医師
                        If rDm.DOCTOR_CD <> rDm.CH_DOCTOR_CD Then
                            ' Doctor code against its department-history counterpart, on the
                            ' main-department record.
                            AddErrMsgTable(rErrAllCnt _
                                     , rDm.HSP_HISTORY_NO _
                                     , iSelLst _
                                     , 4 _
                                     , "E0032" _
                                     , "医師・科歴医師" _
                                     , "" _
                                     , iDmRec _
                                     , aryErrCheck(1) _
                                     , fbase _
                                     , "医師コードと科歴医師コードが" _
                                     , "" _
                                     )
                        End If

                        '病歴台帳
                        If rDm.BYOREKI_NO <> rDm.CH_BYOREKI_NO Then
                            ' Case-record number against its department-history counterpart. The
                            ' label and message text name it as a code.
                            AddErrMsgTable(rErrAllCnt _
                                     , rDm.HSP_HISTORY_NO _
                                     , iSelLst _
                                     , 4 _
                                     , "E0032" _
                                     , "病歴番号・科歴病歴番号" _
                                     , "" _
                                     , iDmRec _
                                     , aryErrCheck(1) _
                                     , fbase _
                                     , "病歴番号コードと科歴病歴番号コードが" _
                                     , "" _
                                     )
                        End If

                        '2009/02/10 ↓↓↓
                        If (XCM.clsSysMst.ctlEnvData.getEnv(datEnv.Enum_ENV.p_READMISSION_CHK) = CStr(1)) Then
                            '再入院フラグ
                            If rDm.READMISSION_FLG <> rDm.CH_READMISSION_FLG Then
                                ' Counterpart of the block on the admission-flag record; runs only
                                ' when p_READMISSION_CHK is "1", so each setting compares these
                                ' fields in one place only.
                                AddErrMsgTable(rErrAllCnt _
                                             , rDm.HSP_HISTORY_NO _
                                             , iSelLst _
                                             , 4 _
                                             , "E0032" _
                                             , "再入院フラグ・科歴再入院フラグ" _
                                             , "" _
                                             , iDmRec _
                                             , aryErrCheck(1) _
                                             , fbase _
                                             , "再入院フラグと科歴再入院フラグが" _
                                             , "" _
                                             )
                            End If
                            '再入院フラグ「0：非再入院」の場合チェックしない
                            If rDm.READMISSION_FLG <> 0 Then
                                '前回退院日
                                If rDm.LAST_OUT_HSP_DT <> rDm.CH_LAST_OUT_HSP_DT Then
                                    ' Previous discharge date, compared only when READMISSION_FLG
                                    ' is non-zero. A Nothing date on either side yields no error,
                                    ' as with the other nullable date comparisons.
                                    AddErrMsgTable(rErrAllCnt _
                                                 , rDm.HSP_HISTORY_NO _
                                                 , iSelLst _
                                                 , 4 _
                                                 , "E0032" _
                                                 , "前回退院日・科歴前回退院日" _
                                                 , "" _
                                                 , iDmRec _
                                                 , aryErrCheck(1) _
                                                 , fbase _
                                                 , "前回退院日と科歴前回退院日が" _
                                                 , "" _
                                                 )
                                End If

                                '前回自他院区分
                                If rDm.LAST_SELF_OTHER_HSP_DIV <> rDm.CH_LAST_SELF_OTHER_HSP_DIV Then
                                    ' Previous own/other hospital division on the main-department
                                    ' record, under the same non-zero READMISSION_FLG rule.
                                    AddErrMsgTable(rErrAllCnt _
                                                 , rDm.HSP_HISTORY_NO _
                                                 , iSelLst _
                                                 , 4 _
                                                 , "E0032" _
                                                 , "前回自他院区分・科歴前回自他院区分" _
                                                 , "" _
                                                 , iDmRec _
                                                 , aryErrCheck(1) _
                                                 , fbase _
                                                 , "前回自他院区分と科歴前回自他院区分が" _
                                                 , "" _
                                                 )
                                End If
                            End If
                            '疾病再入院フラグ
                            If rDm.DISEASE_READMISSION_FLG <> rDm.CH_DISEASE_READMISSION_FLG Then
                                ' Disease readmission flag on the main-department record. Its
                                ' label text differs from the admission-record version, but the
                                ' fields compared are the same.
                                AddErrMsgTable(rErrAllCnt _
                                             , rDm.HSP_HISTORY_NO _
                                             , iSelLst _
                                             , 4 _
                                             , "E0032" _
                                             , "疾病再入院・科歴疾病再入院" _
                                             , "" _
                                             , iDmRec _
                                             , aryErrCheck(1) _
                                             , fbase _
                                             , "疾病再入院フラグと科歴疾病再入院フラグが" _
                                             , "" _
                                             )
                            End If
                            '疾病再入院フラグ「0：疾病非再入院」の場合チェックしない
                            If rDm.DISEASE_READMISSION_FLG <> 0 Then
                                '同一疾病前回退院日
                                If rDm.SAME_DISEASE_LAST_HSP_DT <> rDm.CH_SAME_DISEASE_LAST_HSP_DT Then
                                    ' Same-disease previous date on the main-department record,
                                    ' compared only when DISEASE_READMISSION_FLG is non-zero.
                                    AddErrMsgTable(rErrAllCnt _
                                                 , rDm.HSP_HISTORY_NO _
                                                 , iSelLst _
                                                 , 4 _
                                                 , "E0032" _
                                                 , "同一疾病前回退院日・同一疾病前回退院日" _
                                                 , "" _
                                                 , iDmRec _
                                                 , aryErrCheck(1) _
                                                 , fbase _
                                                 , "同一疾病前回退院日と同一疾病前回退院日が" _
                                                 , "" _
                                                 )

                                End If

                            End If

                        End If
                    End If
                    ' This and the outcome "9" check below sit inside the rChkBOX(1) block. With
                    ' box 1 cleared, neither runs, even though they do not depend on the record's
                    ' flags.
                    If (rDm.OUTCOME_FIXED_CD = CStr(1)) Then
                        '⑩転科有無
                        If rDm.CHANGE_DEPT_CHK <> CStr(1) Then
                            ' A record with outcome code "1" must have CHANGE_DEPT_CHK "1". This
                            ' runs on every record, whatever its admission, discharge or
                            ' main-department flags.
                            AddErrMsgTable(rErrAllCnt _
                                         , rDm.HSP_HISTORY_NO _
                                         , iSelLst _
                                         , 4 _
                                         , "E0032" _
                                         , "転科有無" _
                                         , "" _
                                         , iDmRec _
                                         , aryErrCheck(1) _
                                         , fbase _
                                         , "転科有無フラグが" _
                                         , "" _
                                         )
                        End If
                    End If

                    ' Both outcome checks compare as strings against CStr of a number, so
                    ' OUTCOME_FIXED_CD must hold exactly "1" or "9" to match.
                    If (rDm.OUTCOME_FIXED_CD = CStr(9)) Then
                        '⑪兼科有無
                        If rDm.HOLD_DEPT_CHK <> CStr(1) Then
                            ' A record with outcome code "9" must have HOLD_DEPT_CHK "1", again
                            ' on every record.
                            AddErrMsgTable(rErrAllCnt _
                                         , rDm.HSP_HISTORY_NO _
                                         , iSelLst _
                                         , 4 _
                                         , "E0032" _
                                         , "兼科有無" _
                                         , "" _
                                         , iDmRec _
                                         , aryErrCheck(1) _
                                         , fbase _
                                         , "兼科有無フラグが" _
                                         , "" _
                                         )
                        End If

                    End If
                End If
            Next

            ' Runs once after the loop. If two or more histories have outcome code "3" on their
            ' first record, one error is added under the last history number.
            If ((rChkBOX Is Nothing) OrElse (rChkBOX(3).Checked)) Then
                '⑩退院転帰
                If iDcsDiff > 1 Then
                    ' After the loop, i_hsp_no is the last history seen and iDmRec is the total
                    ' record count. So this single E0033 error carries the last history number and
                    ' the table's size, and it goes into slot 3.
                    AddErrMsgTable(rErrAllCnt _
                                 , i_hsp_no _
                                 , iSelLst _
                                 , 4 _
                                 , "E0033" _
                                 , "退院転帰" _
                                 , "" _
                                 , iDmRec _
                                 , aryErrCheck(3) _
                                 , fbase _
                                 , "退院転帰が１入院歴内に複数" _
                                 , "" _
                                 )
                End If
            End If

            ' The last history never reaches a break, so its flag counts are checked once more
            ' here. Without this pass its duplicates would go unreported. For an empty aryTable
            ' all counts are 0 and nothing is added.
            If ((rChkBOX Is Nothing) OrElse (rChkBOX(0).Checked)) Then
                '---------------------
                '	集計データ再度のチェック
                '（・フラグが複数あるもの・入退院両方）
                '---------------------
                For idx = 0 To UBound(iDmSelVal)
                    ' Same threshold as at the breaks: only a count of two or more flags in the
                    ' last history is reported.
                    If iDmSelVal(idx) > 1 Then
                        ' The index-to-label mapping is the same as in the break report, so both
                        ' passes describe a given counter alike.
                        Select Case idx
                            ' Index 0, admission flags of the last history.
                            Case 0
                                ' iDmRec here is the total record count, not the position of a
                                ' later history's first record as at a break.
                                AddErrMsgTable(rErrAllCnt _
                                             , i_hsp_no _
                                             , iSelLst _
                                             , 4 _
                                             , "E0033" _
                                             , "入院フラグ" _
                                             , "" _
                                             , iDmRec _
                                             , aryErrCheck(0) _
                                             , fbase _
                                             , "入院フラグが１入院歴内に複数" _
                                             , "" _
                                             )
                            ' Index 1, main-department flags of the last history.
                            Case 1
                                ' Same call as Case 0 except for the label and message text.
                                AddErrMsgTable(rErrAllCnt _
                                             , i_hsp_no _
                                             , iSelLst _
                                             , 4 _
                                             , "E0033" _
                                             , "主科フラグ" _
                                             , "" _
                                             , iDmRec _
                                             , aryErrCheck(0) _
                                             , fbase _
                                             , "主科フラグが１入院歴内に複数" _
                                             , "" _
                                             )
                            ' Index 2, discharge flags of the last history.
                            Case 2
                                ' Same call as the other cases except for the label and message
                                ' text.
                                AddErrMsgTable(rErrAllCnt _
                                             , i_hsp_no _
                                             , iSelLst _
                                             , 4 _
                                             , "E0033" _
                                             , "退院フラグ" _
                                             , "" _
                                             , iDmRec _
                                             , aryErrCheck(0) _
                                             , fbase _
                                             , "退院フラグが１入院歴内に複数" _
                                             , "" _
                                             )
                        End Select
                    Else
                        '異常なし
                    End If
                Next
            End If

        Catch ex As Exception
            ' Throw keeps the original stack trace; on any failure no list is returned.
            Throw
        Finally
            ' The Finally runs on normal completion and on rethrow. It resets locals only and
            ' leaves aryErrCheck alone, so the list is still there for the return below.
            iDmRec = 0
            iDmDcnt = 0
            i_hsp_no = 0
            ' Drops the counter array. Nothing reads it after this point.
            iDmSelVal = Nothing
            idx = 0
            ' Resets the carried discharge date to Nothing, the same value it starts with.
            iAdmsDiff = Nothing
            iDcsDiff = 0
            iVal = 0
            ' Releases the reference to the last query result, if a query ran.
            tbl = Nothing
            iAdmsCnt = 0
            ' Releases the local instance created at the start of the Try.
            clsMENCOMMON = Nothing
        End Try

        ' Returns the five-slot ArrayList through the function name rather than a flag. Each slot
        ' holds whatever the AddErrMsgTable calls left in it, starting from 0.
        chkHspInfo = aryErrCheck
    End Function

End Class
