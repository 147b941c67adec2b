''' <summary>
''' 登録画面コード
''' </summary>
Partial Public Class MEN030F010
    Inherits MEN000F040

#Region "変数定義部"

#Region "定数-個別"

    ''' <summary>同入院科情報 退院フラグ検索時 WHERE用</summary>
    Private Const CST_CHREC_FILTER_OUT_HSP_FLG As String = "HSP_HISTORY_NO = {0:0} AND OUT_HSP_FLG = {1:0}"

    ''' <summary>同入院科情報 主たる退院科検索時 WHERE用</summary>
    Private Const CST_CHREC_FILTER_MAIN_DPM_FLG As String = "HSP_HISTORY_NO = {0:0} AND MAIN_DPM_FLG = {1:0}"

#End Region

#Region "グローバル変数"

#End Region

#Region "コントロール"
#End Region

#End Region

#Region "ファンクション"
    ''' <summary>
    ''' 未入力項目の自動設定
    ''' </summary>
    ''' <remarks>
    ''' <para>退院フラグ、死亡情報、登録状況、主たる退院科を自動設定する。</para>
    ''' </remarks>
    Private Sub setDefaultValue()

        ' Runs four automatic steps in a fixed order: the discharge-flag prompt, death
        ' information, registration status and the main-department check. The registration status
        ' step reads the discharge checkbox, so the first two steps must run before it, because
        ' either of them may have checked the box.
        Call log(XCM.clsSysMst.logLevel.Standard, "setDefaultValue", "未入力項目の自動設定 Start")
        Dim clsCom As XSP.clsCom = Nothing
        Dim dteEndDt As Date                                        '各テーブル終了日DateTime型
        Dim intMCS0024_CD As Integer                                '固定値コードコンバート用Integer
        Dim intENV0022_Val As Integer                               '環境設定Integer
        ' Serves as the "on" value in both DataTable filters. VB stores True as -1 (CInt(True) =
        ' -1), and the "{1:0}" format writes it as "-1". For example, with a numeric HspHistoryNo
        ' of 3, the first filter becomes "HSP_HISTORY_NO = 3 AND OUT_HSP_FLG = -1".
        Dim intCnt As Integer = -1                                  'フラグ検索値
        Dim r_dtr As DataRow = Nothing                              'データロウ
        Dim r_dtrSelect() As DataRow = Nothing                      'データロウ配列
        Dim s_wrk As String = Nothing

        Try
            clsCom = New XSP.clsCom

            'チェックマークがない場合
            If True = Not chk019MEN030F010.Checked Then '退院フラグ

                ' Stays set for the whole time this method may change chk019. The Finally block
                ' clears it on every exit, including exceptions, so it never stays on after the
                ' method returns.
                bSkipOutHspFlgEvent = True

                '終了日が入力されていない場合
                If String.IsNullOrEmpty(dte052MEN030F010.Text) Then
                    ' Without an end date there is nothing to discharge on, so the prompt is
                    ' skipped. The rest of the method still runs from the label.
                    GoTo SKIP_DEFAULT_OUT_HSP_FLG
                End If

                ' When nothing is selected, or FIXED_CD parses to 9, the prompt is skipped. A
                ' FIXED_CD that does not parse as an integer makes the parenthesised test False,
                ' so the prompt is not skipped in that case.
                r_dtr = cmb037MEN030F010.SelectedRowValue
                If r_dtr Is Nothing OrElse _
                    (Integer.TryParse( _
                         r_dtr("FIXED_CD").ToString _
                         , intMCS0024_CD _
                         ) AndAlso _
                     intMCS0024_CD = 9) Then

                    '未選択、又は固定値コードが9の時
                    GoTo SKIP_DEFAULT_OUT_HSP_FLG
                End If

                ' Same test as above, applied to cmb064 with code 1. An unselected combo skips the
                ' prompt, and an unparsable code does not.
                r_dtr = cmb064MEN030F010.SelectedRowValue
                If r_dtr Is Nothing OrElse _
                    (Integer.TryParse( _
                         r_dtr("FIXED_CD").ToString _
                         , intMCS0024_CD _
                         ) AndAlso _
                     intMCS0024_CD = 1) Then

                    '未選択、又は固定値コードが1の時
                    GoTo SKIP_DEFAULT_OUT_HSP_FLG
                End If

                '同入院科情報テーブルが存在する場合
                If Not dtChSameHsp Is Nothing Then

                    '退院フラグがONのレコードが存在する場合
                    s_wrk = String.Format( _
                        CST_CHREC_FILTER_OUT_HSP_FLG _
                        , HspHistoryNo _
                        , intCnt _
                    )
                    ' Any row for this history that already has OUT_HSP_FLG = -1 means the
                    ' discharge flag is carried elsewhere, so the prompt is not shown.
                    r_dtrSelect = dtChSameHsp.Select(s_wrk)
                    If r_dtrSelect.Length > 0 Then
                        GoTo SKIP_DEFAULT_OUT_HSP_FLG
                    End If

                    '終了日が未入力、又は画面の終了日より後のレコードが存在する場合
                    For Each r_dtr In dtChSameHsp.Rows
                        ' The loop checks every row in the table, regardless of history number. A
                        ' single row with an empty or unparsable END_DT skips the prompt. So does
                        ' a row whose END_DT is later than the screen's end date, for example a
                        ' row ending on the 20th when the screen says the 15th.
                        If Not DateTime.TryParse(r_dtr("END_DT").ToString, dteEndDt) OrElse _
                            dteEndDt > dte052MEN030F010.DateValue Then
                            GoTo SKIP_DEFAULT_OUT_HSP_FLG
                        End If
                    Next

                End If

                ' The prompt is reached only when the box is unchecked, an end date exists, both
                ' combo checks pass and no same-hospital row blocks it. Answering No leaves the
                ' box unchecked.
                If Me.confMsg( _
                    "Q0005" _
                    , MessageBoxButtons.YesNo _
                    , New String() {"退院フラグがチェックされていません。チェック", Nothing} _
                    ) = MsgBoxResult.Yes Then

                    chk019MEN030F010.Checked = True

                End If

            End If

' Every skip path and the normal path meet here, so the death and registration status steps run
' whether or not the prompt was shown.
SKIP_DEFAULT_OUT_HSP_FLG:

            '終了事情コード
            r_dtr = cmb068MEN030F010.SelectedRowValue
            ' Acts only when the selected end-reason FIXED_CD parses to 3. Nothing selected, or an
            ' unparsable code, skips this whole block.
            If Not r_dtr Is Nothing AndAlso _
                Integer.TryParse(r_dtr("FIXED_CD").ToString, _
                                 intMCS0024_CD) AndAlso _
                                 intMCS0024_CD = 3 Then

                '死亡情報が存在し、死亡日が入力されていない場合
                If Not DeathRec Is Nothing AndAlso _
                    DeathRec.DEATH_DT.Equals(Date.MinValue) Then

                    '死亡情報
                    With DeathRec

                        ' The screen's end date and time become the death date and time. If the
                        ' end date is empty, DeathRec receives whatever DateValue returns for an
                        ' empty control.
                        .DEATH_DT = dte052MEN030F010.DateValue '死亡日
                        .DEATH_TIME = msk054MEN030F010.Text '死亡時刻

                        '生年月日が死亡日より前の場合、死亡時年齢を計算する
                        If BasicInfoRec.BIRTH_DT < .DEATH_DT Then

                            ' Fills the three age fields by reference from birth date to death
                            ' date. When the birth date is on or after the death date, the age
                            ' fields keep their previous values.
                            clsCom.setCalcNenGetuNiti(BasicInfoRec.BIRTH_DT, _
                                                      .DEATH_DT, _
                                                      .DEATH_AGE, _
                                                      .DEATH_MONTH_AGE, _
                                                      .DEATH_DAY_AGE)

                        End If

                        ' Set only here in this method. It records that DeathRec was changed and
                        ' leaves the flag for other code to read.
                        flgUpdDeathRec = True

                    End With

                End If

                ' Independent of the DeathRec branch above. With this setting, end-reason 3 checks
                ' the discharge box silently, without the earlier prompt. The box can therefore
                ' become checked before the registration status step reads it.
                If eEnvEndOutComeDupDeath = _
                    XCM.clsConst.Enum_EndOutComeDupDeath.CheckRetFlg Then
                    chk019MEN030F010.Checked = True
                End If
            End If

            ' Cleared on every call. In this method, only the checkbox-driven branch below sets it
            ' again, and only when it writes the discharge-time code.
            flgUpdRegStatus = False
            '登録状況の入院時・退院時コードが設定されている場合
            If True <> String.IsNullOrEmpty(strRegStatusHsp) AndAlso _
                True <> String.IsNullOrEmpty(strRegStatusOutHsp) Then

                ' A setting value of 2 selects the end-date-driven rules. Any other value,
                ' including one that does not parse, selects the checkbox-driven rules in the Else
                ' branch.
                If Integer.TryParse(XCM.clsSysMst.ctlEnvData.getEnv( _
                        XCM.datEnv.Enum_ENV.RegStatusSetProc) _
                        , intENV0022_Val) AndAlso _
                    intENV0022_Val = 2 Then

                    '終了日により設定する場合
                    If True = String.IsNullOrEmpty( _
                        cmb240MEN030F010.Text) Then

                        '登録状況コードが空の場合
                        If True = String.IsNullOrEmpty( _
                            dte052MEN030F010.Text) Then

                            '終了日が入力されていない場合
                            clsCom.setComboValue(cmb240MEN030F010, strRegStatusHsp)

                        Else

                            '終了日が入力されている場合
                            clsCom.setComboValue(cmb240MEN030F010, strRegStatusOutHsp)

                        End If

                    Else

                        '登録状況コードが入院時コードの場合
                        If cmb240MEN030F010.Text = strRegStatusHsp Then

                            '終了日が入力されている場合
                            If True <> String.IsNullOrEmpty( _
                                dte052MEN030F010.Text) Then

                                ' Only the admission-time code is promoted to the discharge-time
                                ' code. Any other non-empty status is left as the user set it, and
                                ' this branch never sets flgUpdRegStatus.
                                clsCom.setComboValue(cmb240MEN030F010, strRegStatusOutHsp)

                            End If

                        Else

                        End If

                    End If

                Else

                    '退院フラグにより設定する場合
                    If True = String.IsNullOrEmpty( _
                        cmb240MEN030F010.Text) Then

                        '登録状況コードが空の場合
                        If chk019MEN030F010.Checked Then

                            '退院フラグがチェックされている場合
                            clsCom.setComboValue( _
                                cmb240MEN030F010, strRegStatusOutHsp)

                            ' Records that the status was set to the discharge-time code because
                            ' of the checkbox.
                            flgUpdRegStatus = True

                        Else

                            '退院フラグがチェックされていない場合
                            clsCom.setComboValue(cmb240MEN030F010, strRegStatusHsp)

                        End If

                    Else

                        '登録状況コードが入院時コードの場合
                        If cmb240MEN030F010.Text = strRegStatusHsp Then

                            '退院フラグがチェックされている場合
                            If chk019MEN030F010.Checked Then

                                clsCom.setComboValue( _
                                    cmb240MEN030F010, strRegStatusOutHsp)

                                ' Covers the case of a status already equal to the admission-time
                                ' code: checking the box promotes it. Leaving the box unchecked
                                ' never demotes a discharge-time status.
                                flgUpdRegStatus = True

                            End If

                        Else

                        End If

                    End If

                End If

            End If

            ' Ensures that a discharged record has a main department. It runs after the steps
            ' above, so a box checked by the prompt or by the death setting is taken into account.
            If chk019MEN030F010.Checked AndAlso _
                True <> chk018MEN030F010.Checked Then

                '同入院科情報テーブルが存在する場合
                If Not dtChSameHsp Is Nothing Then

                    '主たる退院科レコードを検索する
                    s_wrk = String.Format( _
                        CST_CHREC_FILTER_MAIN_DPM_FLG _
                        , HspHistoryNo _
                        , intCnt _
                    )
                    ' When no row for this history has MAIN_DPM_FLG = -1, this record is made the
                    ' main department. When the table itself is absent, it is made the main
                    ' department unconditionally.
                    r_dtrSelect = dtChSameHsp.Select(s_wrk)
                    If r_dtrSelect.Length = 0 Then

                        '主たる退院科レコードが存在しない場合
                        chk018MEN030F010.Checked = True
                    End If

                Else
                    '同入院科情報テーブルが存在しない場合
                    chk018MEN030F010.Checked = True

                End If

            End If
        Catch ex As Exception

            ' Rethrows the exception with its original stack. The Finally block still resets the
            ' skip flag before the exception leaves the method.
            Throw

        Finally

            '退院フラグイベントスキップを無効
            bSkipOutHspFlgEvent = False

            ' Releases the helper and the row references. Only bSkipOutHspFlgEvent carries a
            ' meaning beyond this call.
            clsCom = Nothing

            r_dtr = Nothing
            r_dtrSelect = Nothing
        End Try

    End Sub

    ''' <summary>
    ''' 画面入力の整合性の確認
    ''' </summary>
    ''' <returns>登録を続行する場合True</returns>
    ''' <remarks>
    ''' <para>病棟、医師、紹介元・紹介先医療機関、登録状況、死亡日、死因、
    ''' 対診有無コード、登録者を確認する。</para>
    ''' </remarks>
    Private Function chkConsistency() As Boolean

        ' Returns False when the user declines to continue at any warning or cancels the
        ' completion prompt. The first such answer returns at once, so later checks and their
        ' automatic changes do not run. Returns True after all checks.
        Call log(XCM.clsSysMst.logLevel.Standard, "chkConsistency", "画面入力の整合性の確認 Start")
        Dim bFlgUpdCh As Boolean = False                            '登録者更新フラグ
        Dim bSikeibyomei As Boolean = False                         '病名存在フラグ
        Dim clsCom As XSP.clsCom = Nothing                          'DB処理クラス
        Dim dteEndDt As Date                                        '終了日DateTime型
        Dim intENV0022_Val As Integer = 0                           '環境設定Integer
        Dim intMCS0024_CD As Integer = 0                            '固定値コードコンバート用Integer
        Dim r_dtr As DataRow = Nothing                              'データロウ
        Dim r_dtrSelect() As DataRow = Nothing                      'データロウ配列
        Dim s_wrk As String = Nothing                               'フィルタ値

        Try
            clsCom = New XSP.clsCom

            '終了日に入力がある場合
            If True <> String.IsNullOrEmpty(dte052MEN030F010.Text) Then

                '在院日数の計算
                Call calcHspDays(True)

                ' An absent or empty ward table skips the ward end-date alignment. The ward checks
                ' below still run.
                If dtWard Is Nothing OrElse dtWard.Rows.Count <= 0 Then
                    '処理無し
                Else

                    '最後の病棟レコードに対し下記処理を行う
                    For i As Integer = dtWard.Rows.Count - 1 To 0 Step -1

                        ' The loop walks backwards so that the first row it handles is the last
                        ' row that is not deleted.
                        With dtWard.Rows(i)

                            ' Reading Item on a deleted DataRow throws, so deleted rows are
                            ' skipped. If every row is deleted, the loop ends and control falls
                            ' through to NEXT_CHECK.
                            If .RowState = DataRowState.Deleted Then
                                Continue For
                            End If

                            '病棟終了日が科終了日と同じ場合は処理無し
                            If True = DateTime.TryParse( _
                                    .Item("WARD_END_DT").ToString, dteEndDt) AndAlso _
                                dte052MEN030F010.DateValue.Equals(dteEndDt) Then

                                '異なる場合、病棟終了日を科終了日に合わせるか問う
                            ElseIf Me.confMsg( _
                                    "Q0005" _
                                    , MessageBoxButtons.YesNo _
                                    , New String() {"科終了日と病棟終了日が異なっています。病棟終了日を科終了日と同じ日に変更", Nothing} _
                                    ) = MsgBoxResult.Yes Then
                                '終了日をコピー
                                .Item("WARD_END_DT") = dte052MEN030F010.DateValue

                                '在院日数を再計算
                                Call calcWardDays(dtWard.Rows(i))

                                ' Refreshes the ward grid so that it shows the copied end date and
                                ' the recalculated days.
                                mlr126MEN030F010.Requery()

                            End If
                        End With

                        ' Leaves after the first live row, whatever the user answered, so only the
                        ' last ward is ever aligned. A WARD_END_DT that does not parse counts as
                        ' different and leads to the prompt.
                        GoTo NEXT_CHECK
                    Next

                End If

' Reached both from the loop and by falling through when no ward rows exist.
NEXT_CHECK:
                '病棟情報を設定
                setInnerDataFromWardInfo()

                '病棟が登録されていない場合
                Select Case False
                    ' "Select Case False" runs the first Case whose expression is False. An empty
                    ' body means the check passes. For example, a WARD_CD of "W1" makes the first
                    ' Case False, so the check passes with no prompt. The prompt appears only when
                    ' WARD_CD is empty, the setting parses and equals 1. Answering No makes the
                    ' last Case True, which reaches Case Else and returns False.
                    Case String.IsNullOrEmpty(ChRec.WARD_CD)
                    Case Integer.TryParse( _
                            XCM.clsSysMst.ctlEnvData.getEnv( _
                                XCM.datEnv.Enum_ENV.WardCheck), _
                            intENV0022_Val)
                    Case intENV0022_Val = 1
                    Case Me.confMsg( _
                            "Q0001" _
                            , MessageBoxButtons.YesNo _
                            , MessageBoxDefaultButton.Button2 _
                            , New String() {"病棟が登録されていません。このまま登録して", Nothing} _
                            ) = MsgBoxResult.No
                    Case Else
                        Return False
                End Select

                '医師情報を設定
                setInnerDataFromDoctorInfo()

                '医師が登録されていない場合
                Select Case False
                    ' Uses the same pattern as the ward check, controlled by the DocCheck setting:
                    ' an empty doctor code with the setting at 1 prompts, and No stops
                    ' registration.
                    Case String.IsNullOrEmpty(ChRec.DOCTOR_CD)
                    Case Integer.TryParse( _
                            XCM.clsSysMst.ctlEnvData.getEnv( _
                                XCM.datEnv.Enum_ENV.DocCheck), _
                            intENV0022_Val)
                    Case intENV0022_Val = 1
                    Case Me.confMsg( _
                            "Q0001" _
                            , MessageBoxButtons.YesNo _
                            , MessageBoxDefaultButton.Button2 _
                            , New String() {"医師が登録されていません。このまま登録して", Nothing} _
                            ) = MsgBoxResult.No
                    Case Else
                        Return False
                End Select

                '医療機関の確認を行う場合
                If Integer.TryParse( _
                    XCM.clsSysMst.ctlEnvData.getEnv( _
                    XCM.datEnv.Enum_ENV.NaturePat) _
                    , intENV0022_Val) AndAlso _
                    intENV0022_Val = 1 Then

                    ' Both referral checks run only when the NaturePat setting is 1.
                    r_dtr = cmb037MEN030F010.SelectedRowValue

                    '紹介元医療機関が登録されていない場合
                    Select Case False
                        ' Ordering matters here. A Nothing selection matches this first Case, so
                        ' r_dtr is never indexed when it is Nothing.
                        Case Not r_dtr Is Nothing
                        Case Integer.TryParse( _
                                r_dtr("FIXED_CD3").ToString _
                                , intMCS0024_CD)
                        ' Warns only when FIXED_CD3 is 5 and both the institution combo and its
                        ' text box are empty. A value in either control passes the check.
                        Case intMCS0024_CD = 5
                        Case String.IsNullOrEmpty(cmb135MEN030F010.Text)
                        Case String.IsNullOrEmpty(txt136MEN030F010.Text)
                        Case Me.confMsg( _
                                "Q0001" _
                                , MessageBoxButtons.YesNo _
                                , MessageBoxDefaultButton.Button2 _
                                , New String() {"紹介元医療機関が登録されていません。このまま登録して", Nothing} _
                                ) = MsgBoxResult.No
                        Case Else
                            Return False
                    End Select

                    r_dtr = cmb064MEN030F010.SelectedRowValue

                    '紹介先医療機関が登録されていない場合
                    Select Case False
                        ' Repeats the referral-source rule for the referral destination, using
                        ' cmb145 and txt146.
                        Case Not r_dtr Is Nothing
                        Case Integer.TryParse( _
                                r_dtr("FIXED_CD3").ToString _
                                , intMCS0024_CD)
                        Case intMCS0024_CD = 5
                        Case String.IsNullOrEmpty(cmb145MEN030F010.Text)
                        Case String.IsNullOrEmpty(txt146MEN030F010.Text)
                        Case Me.confMsg( _
                                "Q0001" _
                                , MessageBoxButtons.YesNo _
                                , MessageBoxDefaultButton.Button2 _
                                , New String() {"紹介先医療機関が登録されていません。このまま登録して", Nothing} _
                                ) = MsgBoxResult.No
                        Case Else
                            Return False
                    End Select

                End If

                '主診断名の存在チェック
                bSikeibyomei = False
                ' Looks for at least one disease row whose DISEASE_DIV_FIXED_CD parses to 1. A row
                ' that fails either test matches an empty Case and the loop moves on.
                If Not dtDisease Is Nothing AndAlso dtDisease.Rows.Count > 0 Then
                    For Each r_dtr In dtDisease.Rows
                        Select Case False
                            Case Integer.TryParse( _
                                    r_dtr("DISEASE_DIV_FIXED_CD").ToString, _
                                    intMCS0024_CD)
                            Case intMCS0024_CD = 1
                            Case Else
                                '主診断名が入力されている場合
                                bSikeibyomei = True
                                ' Stops at the first match. The loop only needs to know that at
                                ' least one matching row exists.
                                Exit For
                        End Select
                    Next
                End If

                '主診断名が入力されている場合、登録状況を完了にするか問う
                Select Case False
                    Case bSikeibyomei
                    Case Integer.TryParse( _
                            XCM.clsSysMst.ctlEnvData.getEnv( _
                                XCM.datEnv.Enum_ENV.DiseaseAdjustWarning), _
                            intENV0022_Val)
                    Case intENV0022_Val = 1
                    ' This Case matches, and so skips the prompt, when the status is already
                    ' finished or no finished code is configured. For example, with status
                    ' "unfinished" and a configured finished code, the expression is True, so Case
                    ' Else asks the question.
                    Case Not chkRegStatusFinish() AndAlso _
                        Not String.IsNullOrEmpty(strRegStatusFinished)
                    Case Else

                        '完了にするかを問う
                        Select Case Me.confMsg( _
                            "Q0005" _
                            , MessageBoxButtons.YesNoCancel _
                            , New String() {"登録状況が完了になっていません。登録状況を完了に", Nothing} _
                            )

                            ' Cancel stops registration. No continues with the status unchanged.
                            Case MsgBoxResult.Cancel

                                Return False

                            Case MsgBoxResult.Yes

                                ' Yes sets the finished code and stamps today as the completion
                                ' date.
                                clsCom.setComboValue(cmb240MEN030F010, _
                                strRegStatusFinished)

                                '完了日に現在日付
                                dte243MEN030F010.DateValue = Today

                            Case Else

                        End Select

                End Select

            End If

            '終了事情コード
            r_dtr = cmb068MEN030F010.SelectedRowValue

            ' These death checks use the same end-reason test (FIXED_CD = 3) as setDefaultValue,
            ' and they run even when no end date is entered.
            If Not r_dtr Is Nothing AndAlso _
                Integer.TryParse(r_dtr("FIXED_CD").ToString, intMCS0024_CD) AndAlso _
                intMCS0024_CD = 3 Then

                '死亡日と終了日が１日違う場合
                Select Case False
                    Case Not DeathRec Is Nothing
                    Case Not DeathRec.DEATH_DT.Equals(Date.MinValue)
                    Case Not String.IsNullOrEmpty(dte052MEN030F010.Text)
                    ' DateDiff counts from the death date to the end date. A death on the 10th and
                    ' an end on the 11th gives 1 and shows the prompt. The same day gives 0, and
                    ' an end on the 9th gives -1; neither prompts.
                    Case DateDiff(DateInterval.Day, DeathRec.DEATH_DT _
                                , dte052MEN030F010.DateValue) = 1
                    Case Me.confMsg( _
                            "Q0001" _
                            , MessageBoxButtons.YesNo _
                            , MessageBoxDefaultButton.Button2 _
                            , New String() {"死亡日と終了日が１日違います。このまま登録して", Nothing} _
                            ) = MsgBoxResult.No
                    Case Else
                        Return False
                End Select

                '死因病名の存在チェック
                bSikeibyomei = False
                If Not dtDisease Is Nothing AndAlso dtDisease.Rows.Count > 0 Then
                    ' Uses CInt(True), so the filter reads "DEATH_DISEASE_FLG = -1 OR
                    ' DEATH_CAUSE_FLG = -1 OR DIRECT_DEATH_DISEASE_FLG = -1". Any one flag on a
                    ' row counts as a registered cause.
                    s_wrk = "DEATH_DISEASE_FLG = " & CInt(True) & _
                            " OR DEATH_CAUSE_FLG = " & CInt(True) & _
                            " OR DIRECT_DEATH_DISEASE_FLG = " & CInt(True)
                    r_dtrSelect = dtDisease.Select(s_wrk)

                    If r_dtrSelect.Length > 0 Then

                        bSikeibyomei = True

                    End If
                End If

                '死因が登録されていない場合
                Select Case False
                    ' A found cause matches this Case and passes. The warning needs no cause and a
                    ' CauseInputWarning setting of 1.
                    Case Not bSikeibyomei
                    Case Integer.TryParse( _
                            XCM.clsSysMst.ctlEnvData.getEnv( _
                                XCM.datEnv.Enum_ENV.CauseInputWarning), _
                            intENV0022_Val)
                    Case intENV0022_Val = 1
                    Case Me.confMsg( _
                            "Q0001" _
                            , MessageBoxButtons.YesNo _
                            , MessageBoxDefaultButton.Button2 _
                            , New String() {"死因が登録されていません。このまま登録して", Nothing} _
                            ) = MsgBoxResult.No
                    Case Else
                        Return False
                End Select

            End If

            '対診情報が存在し、
            '対診有無コードが無し(0)である場合
            If Not OtherDeptRec Is Nothing Then

                ' Compares the combo's display text with "0". Any other text, including an empty
                ' combo, skips the prompt.
                If cmb117MEN030F010.Text = CStr(0) Then

                    If Me.confMsg( _
                        "Q0005" _
                        , MessageBoxButtons.YesNo _
                        , New String() {"対診有無コードが有りになっていません。対診有無コードを有りに変更", Nothing} _
                    ) = MsgBoxResult.Yes Then

                        ' Yes changes the combo to "1". No leaves "0", and registration continues
                        ' either way.
                        clsCom.setComboValue(cmb117MEN030F010, CStr(1))

                    End If

                End If

            End If

            '登録者を更新するか判定する
            Select Case eEnvRegPersonSet

                ' Under Short, a new record with a status, or an existing record whose status text
                ' differs from ChRecOld.REG_STATUS_CD, marks the registrant for update.
                Case XCM.clsConst.Enum_RegPersonSet.Short

                    Select Case True
                        Case ChRecOld Is Nothing AndAlso _
                            String.IsNullOrEmpty(cmb240MEN030F010.Text)
                            '新規かつ登録状況が未入力の場合

                        Case Not ChRecOld Is Nothing AndAlso _
                            ChRecOld.REG_STATUS_CD = cmb240MEN030F010.Text
                            '登録状況に変化が無い場合

                        Case Else
                            '登録状況に変化があった場合
                            bFlgUpdCh = True
                    End Select

                ' ShortTimes marks the registrant for update on every registration.
                Case XCM.clsConst.Enum_RegPersonSet.ShortTimes

                    bFlgUpdCh = True

                ' LogicDel uses the same change test as Short but updates only when
                ' chkRegStatusFinish() reports True. Any other setting value never updates.
                Case XCM.clsConst.Enum_RegPersonSet.LogicDel

                    Select Case True
                        Case ChRecOld Is Nothing AndAlso _
                            String.IsNullOrEmpty(cmb240MEN030F010.Text)
                            '新規かつ登録状況が未入力の場合

                        Case Not ChRecOld Is Nothing AndAlso _
                            ChRecOld.REG_STATUS_CD = cmb240MEN030F010.Text
                            '登録状況に変化が無い場合

                        Case Else
                            '登録状況に変化があった場合
                            bFlgUpdCh = chkRegStatusFinish()
                    End Select

                Case Else


            End Select

            '登録者を更新する
            Select Case True

                ' "Select Case True" runs the first Case that is True. When no update is needed,
                ' or the registrant is already the current user, the combo is left alone.
                Case True <> bFlgUpdCh

                Case cmb245MEN030F010.Text = _userID

                Case True = String.IsNullOrEmpty(cmb245MEN030F010.Text)

                    ' An empty registrant is filled with the current user without asking. A
                    ' different existing registrant is replaced only after a Yes answer.
                    clsCom.setComboValue(cmb245MEN030F010, _userID)

                Case Else

                    Select Case Me.confMsg( _
                        "Q0005" _
                        , MessageBoxButtons.YesNo _
                        , New String() {"登録者を変更", Nothing} _
                        )

                        Case MsgBoxResult.Yes

                            clsCom.setComboValue(cmb245MEN030F010, _userID)

                        Case Else

                    End Select

            End Select
            ' Reached only when no warning was declined and the completion prompt was not
            ' cancelled.
            Return True
        Catch ex As Exception
            Throw
        Finally
            clsCom = Nothing
            r_dtr = Nothing
            r_dtrSelect = Nothing
        End Try

    End Function
#End Region

End Class
