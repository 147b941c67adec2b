''' <summary>
''' Copies one department-history record, named by the patient, hospitalization-history and
''' department-history numbers given to the constructor, together with every record attached to it,
''' into either an existing hospitalization history or a brand-new one. On load, the patient's
''' hospitalization list is read into dtHspPatient, which later feeds both the grid and the
''' existence check; picking a grid row fills the existing-destination number box, and choosing the
''' new option fills the new-number box with the next free number. ChkData validates the chosen
''' number against that list. UpdProc loads default route/outcome and cancer-registration status
''' codes into fields, asks for confirmation, then runs execCopyInfoSelected or execCopyInfoNew.
''' Both copy paths share one transaction: diseases first (to count planned registrations), then
''' other data, the department-history row, the hospitalization row, and operations last because
''' their day counts read the refreshed HspRec.
''' </summary>
Public Class MEN010F030
    Inherits MEN000F010

#Region "定数定義"
    ''' <summary>
    ''' Sort expression applied to the hospitalization list's default view, so the grid shows rows
    ''' in ascending hospitalization-history number order.
    ''' </summary>
    Private Const CST_HSPREC_SORT_ASC As String = "HSP_HISTORY_NO"                           ''科歴複写グリッドソート昇順文字列定数
#End Region

#Region "変数定義"
    ''' <summary>
    ''' Patient's hospitalization list loaded in the Load handler; it is bound to the grid in Shown,
    ''' searched by isExistHsp, and disposed in ClosedProc, so it is Nothing before loading and
    ''' after closing.
    ''' </summary>
    Private dtHspPatient As DataTable = Nothing       ''複写元の科歴一覧情報テーブル
    ''' <summary>
    ''' Entry-route code taken in UpdProc from the first combo row whose FIXED_CD is not numeric;
    ''' execCopyInfoNew writes it as the start route when the source's start route has fixed code 1
    ''' or 9.
    ''' </summary>
    Private strHspCnlEmpty As String = Nothing        ''初期の入経路コード保持
    ''' <summary>
    ''' End-route code from the first non-numeric FIXED_CD row; both copy paths write it when the
    ''' source's end outcome has fixed code 3.
    ''' </summary>
    Private strOutHspCnlEmpty As String = Nothing     ''初期の退経路コード保持
    ''' <summary>
    ''' End-outcome code paired with strOutHspCnlEmpty and written under the same fixed-code-3
    ''' condition.
    ''' </summary>
    Private strOutHspOutcomeEmpty As String = Nothing ''初期の退転帰コード保持
    ''' <summary>
    ''' Cancer-registration status code for FIXED_CD 1; execCopyDiseaseInfo counts disease rows
    ''' carrying it and converts finished rows to it. While it is Nothing or empty, no row is
    ''' counted or converted.
    ''' </summary>
    Private strCnrRegStatusPlan As String = Nothing   ''がん登録ステータス計画
    ''' <summary>
    ''' Cancer-registration status code for FIXED_CD 2; copied disease rows holding it are reset to
    ''' the plan status.
    ''' </summary>
    Private strCnrRegStatusFinish As String = Nothing ''がん登録ステータス完了
#End Region

#Region "コンストラクタ"
    ''' <summary>
    ''' コンストラクタ
    ''' </summary>
    ''' <param name="pPatientNo">患者番号</param>
    ''' <param name="pHspHistoryNo">入退院歴番号</param>
    ''' <param name="pChNo">科歴番号</param>
    Sub New(ByVal pPatientNo As String, ByVal pHspHistoryNo As Integer, ByVal pChNo As Integer)
        InitializeComponent()
        ' These three keys identify the source record; every copy helper reads with them and
        ' writes under the destination numbers passed as parameters.
        Me.PatientNo = pPatientNo
        Me.HspHistoryNo = pHspHistoryNo
        Me.ChNo = pChNo
    End Sub
#End Region

#Region "汎用処理"
    ''' <summary>
    ''' 入退院情報の存在有無を確認します
    ''' </summary>
    ''' <param name="pHspHistoryNo">入退院歴番号</param>
    ''' <returns>True:存在する False:存在しない</returns>
    ''' <remarks></remarks>
    Private Function isExistHsp(ByVal pHspHistoryNo As Integer) As Boolean
        ' Checks the in-memory list only, not the database, so the answer reflects the list as it
        ' stood when the form loaded.
        Call log(XCM.clsSysMst.logLevel.DEBUG, "isExistHsp", "入退院情報の存在有無を確認 Start")

        Dim ltHspInfo() As DataRow
        Try
            ' The filter becomes e.g. "HSP_HISTORY_NO = 3" for 3; any matching row means the
            ' number exists. The list must already be loaded, or the call throws on Nothing.
            ltHspInfo = dtHspPatient.Select("HSP_HISTORY_NO = " & pHspHistoryNo.ToString)
            Return ltHspInfo.Length > 0
        Catch ex As Exception
            '例外が発生した時の処理
            Throw
        Finally
            ' Erase only releases the local row array; the rows themselves stay in dtHspPatient.
            Erase ltHspInfo
        End Try
    End Function
#End Region

#Region "複写処理"
    ''' <summary>
    ''' 選択複写処理を行います
    ''' </summary>
    ''' <returns>True:処理成功 False:処理失敗</returns>
    ''' <remarks></remarks>
    Private Function execCopyInfoSelected() As Boolean
        ' Copies the source department history into an existing hospitalization history as a new
        ' department-history number. It returns True or rethrows, so a False result never comes
        ' from here.
        Call log(XCM.clsSysMst.logLevel.DEBUG, "execCopyInfoSelected", "選択複写 Start")

        Dim ltMenCommon As clsMENCOMMON = Nothing
        Dim IsOutFlag As Boolean = False            ''複写元の始まり経路フラグ
        Dim IsDiedFlag As Boolean = False           ''複写元が死亡退院科歴フラグ
        Dim IsOutHspOutComeChanged As Boolean = False ''終了転帰変更フラグ
        Dim intNewHspHistoryNo As Integer = 0       ''複写先入退院歴番号
        Dim intNewChNo As Integer = 0               ''複写先科歴番号
        Dim intCnrRegExpectedCount As Integer = 0   ''がん登録予定件数
        Dim intStartCnlFixedCd As Integer = 0       ''科歴情報の経路・転帰固定コード

        Try
            ' Created for getHspRecFromChInfo, which rebuilds the destination hospitalization row
            ' after the new department-history row is inserted.
            ltMenCommon = New clsMENCOMMON

            ''複写元の始まり経路を判定
            If Integer.TryParse(ChRec.START_CNL_FIXED_CD, intStartCnlFixedCd) Then
                ' Fixed codes are compared as integers; a code that does not parse leaves both
                ' flags False.
                Select Case intStartCnlFixedCd
                    Case 1
                        IsOutFlag = True
                    Case 9
                        IsDiedFlag = True
                End Select
            End If

            ' The same variable is reused for the end-outcome fixed code. Code 3 shows an
            ' information message before the transaction starts and later causes the copied end
            ' route and outcome to be replaced with the default codes.
            If Integer.TryParse(ChRec.END_OUTCOME_FIXED_CD, intStartCnlFixedCd) Then
                Select Case intStartCnlFixedCd
                    Case 3
                        ''複写先で終了転帰が死亡ではなくなったので終了経路は活動中の転帰あり退院のような値を設定
                        showMsg("I0010", "複写先の終了経路、終了転帰が変更", Nothing)
                        IsOutHspOutComeChanged = True
                    Case Else
                        ''他の終了転帰では現状なにもしない
                End Select
            End If

            ''DBアクセスクラスのインスタンス生成
            Using ltDb As New XCM.clsDB(XCM.clsSysMst.ctlConfigData, False)
                ''トランザクション開始
                ltDb.ctlTran(XCM.datEnv.Enum_TRAN.TRAN_BEGIN, False)

                ''例外処理
                Try
                    ''#1複写先番号の取得
                    intNewHspHistoryNo = Integer.Parse(num009MEN010F030.Text)   ''ユーザーが入力した番号をセット

                    ' The new department-history number is one past the destination's current
                    ' maximum: with existing numbers 1 and 2 it becomes 3; with none it becomes 0
                    ' + 1 = 1. The maximum is read inside the open transaction.
                    Using ltChDa As New XSP.clsMTI_CH                           ''科歴番号のクラスをセット
                        ''MAX+1の科歴番号を取得 ''もし科歴マスタにデータがない場合0,+1して1が設定される
                        intNewChNo = ltChDa.getMaxChNoHsp(ltDb, PatientNo, intNewHspHistoryNo) + 1
                    End Using

                    ''#2がん登録予定件数の計算
                    intCnrRegExpectedCount = execCopyDiseaseInfo(ltDb, intNewHspHistoryNo, intNewChNo)

                    ''#3病名情報以外の情報を複写取得
                    execCopyOtherInfo(ltDb, intNewHspHistoryNo, intNewChNo)

                    ''#4科歴情報の複写
                    Using ltChDa As New XSP.clsMTI_CH
                        ' Diseases and other data are copied before this row is inserted because
                        ' its expected-registration count comes from execCopyDiseaseInfo.
                        Dim ltChRec As XSP.datMTI_CH_PLUS_OneRec
                        ' Starts from a copy of the source record, so every field not reset below
                        ' keeps the source value.
                        ltChRec = ChRec.Copy
                        ltChRec.HSP_HISTORY_NO = intNewHspHistoryNo
                        ltChRec.CH_NO = intNewChNo
                        ' A row added to an existing hospitalization has its hospitalization,
                        ' discharge and main-department flags cleared and its hospitalization aim
                        ' and form codes emptied.
                        ltChRec.HSP_FLG = 0
                        ltChRec.OUT_HSP_FLG = 0
                        ltChRec.MAIN_DPM_FLG = 0
                        ltChRec.HSP_AIM_CD = Nothing
                        ltChRec.HSP_FORM_CD = Nothing

                        ''#2-1科歴の終了転帰が偶然死亡のものを複写した場合は、終了経路と終了転帰を安全側になるよう
                        ''活動中の転帰あり退院と同じ値にする
                        If IsOutHspOutComeChanged = True Then
                            ' Uses the default codes loaded in UpdProc; if no default row was
                            ' found, these fields receive Nothing.
                            ltChRec.END_CNL_CD = strOutHspCnlEmpty          ''活動中（退院）
                            ltChRec.END_OUTCOME_CD = strOutHspOutcomeEmpty  ''転帰あり
                        End If


                        ' The copy starts with no registrations performed, and the expected count
                        ' covers only disease rows now in plan status.
                        ltChRec.CNR_REG_COUNT = 0                                       ''がん登録実施件数をクリア
                        ltChRec.CNR_REG_EXPECTED_COUNT = intCnrRegExpectedCount        ''がん登録予定件数をセット
                        ltChDa.execInsChOneRec(ltDb, ltChRec)                           ''科歴マスタの新規追加
                    End Using
                    ''#5複写先の入退院情報を取得
                    HspRec = ltMenCommon.getHspRecFromChInfo(ltDb, PatientNo, intNewHspHistoryNo)

                    ''#6入退院情報の複写

                    Using ltHspDa As New XSP.clsMTI_HSP
                        ' The destination hospitalization row is deleted and re-inserted from the
                        ' rebuilt HspRec, so it reflects the department-history rows now stored
                        ' under that number, including the one just added.
                        ltHspDa.execDelHspOneRec(ltDb, PatientNo, intNewHspHistoryNo)
                        ' HspRec is a form-level value. It must be set before execCopyOpeInfo,
                        ' which reads its admission and discharge dates to compute operation day
                        ' counts.
                        ltHspDa.execInsHspOneRec(ltDb, HspRec, False)
                    End Using

                    ''#8手術情報の複写
                    execCopyOpeInfo(ltDb, intNewHspHistoryNo, intNewChNo)

                    ''トランザクションコミット
                    ltDb.ctlTran(XCM.datEnv.Enum_TRAN.TRAN_COMMIT, False)
                Catch ex As Exception
                    ' Any failure in the steps above rolls back every insert and delete, then the
                    ' exception propagates to the caller.
                    ltDb.ctlTran(XCM.datEnv.Enum_TRAN.TRAN_ROLLBACK, False)
                    '例外が発生した時の処理
                    Throw
                End Try
            End Using
            ' Reached only after a commit.
            Return True
        Catch ex As Exception
            '例外が発生した時の処理
            Throw
        Finally
            ' Released on both the success and the exception path.
            ltMenCommon = Nothing
        End Try
    End Function

    ''' <summary>
    ''' 新規複写処理を行います
    ''' </summary>
    ''' <returns>True:処理成功 False:処理失敗</returns>
    ''' <remarks></remarks>
    Private Function execCopyInfoNew() As Boolean
        ' Copies the source department history into a new hospitalization history whose number the
        ' user entered. It always uses department-history number 1 and returns True or rethrows.
        Call log(XCM.clsSysMst.logLevel.DEBUG, "execCopyInfoNew", "新規複写 Start")

        Dim ltMenCommon As clsMENCOMMON = Nothing
        Dim IsStartHspFlag As Boolean = False     ''複写元の始まり経路フラグ
        Dim IsInDiedFlag As Boolean = False       ''複写元が転入退院科歴フラグ
        Dim IsEndTransitFlag As Boolean = False   ''複写元が転出科歴フラグ
        Dim IsOutHspOutComeChanged As Boolean = False ''終了転帰変更フラグ
        Dim intNewHspHistoryNo As Integer = 0       ''新規の入退院歴番号
        Dim intNewChNo As Integer = 0               ''新規の科歴番号
        Dim intCnrRegExpectedCount As Integer = 0   ''がん登録予定件数
        Dim intStartCnlFixedCd As Integer = 0       ''経路・転帰固定値

        Try
            ' Created for getHspRecFromChInfo, which builds the new hospitalization row from the
            ' inserted department-history row.
            ltMenCommon = New clsMENCOMMON

            ''複写元の始まり経路を判定
            If Integer.TryParse(ChRec.START_CNL_FIXED_CD, intStartCnlFixedCd) Then
                ' Start-route fixed code 1 or 9 makes the copy's start route be replaced with the
                ' default entry route.
                Select Case intStartCnlFixedCd
                    Case 1
                        IsStartHspFlag = True
                    Case 9
                        IsInDiedFlag = True             ''転入退院科歴
                End Select
            End If

            ''複写元が転出科歴の場合、新規の科歴は活動中の退院扱いにする
            If Integer.TryParse(ChRec.END_CNL_FIXED_CD, intStartCnlFixedCd) Then
                ' End-route fixed code 1 sets IsEndTransitFlag; the copy is then treated as still
                ' active rather than discharged.
                Select Case intStartCnlFixedCd
                    Case 1
                        ''複写元が転出科歴の場合
                        IsEndTransitFlag = True
                End Select
            End If

            ''複写元が偶然死亡の場合、終了経路を活動中にあわせる
            If Integer.TryParse(ChRec.END_OUTCOME_FIXED_CD, intStartCnlFixedCd) Then
                ' End-outcome fixed code 3 triggers the same message and default end route/outcome
                ' replacement as in the selected-copy path.
                Select Case intStartCnlFixedCd
                    Case 3
                        ''複写先で終了転帰が死亡ではなくなったので終了経路は活動中の転帰あり退院のような値を設定
                        showMsg("I0010", "複写先の終了経路、終了転帰が変更", Nothing)
                        IsOutHspOutComeChanged = True
                    Case Else
                        ''他の終了転帰では現状なにもしない
                End Select
            End If

            ''DBアクセスクラスのインスタンス生成
            Using ltDb As New XCM.clsDB(XCM.clsSysMst.ctlConfigData, False)
                ''トランザクション開始
                ltDb.ctlTran(XCM.datEnv.Enum_TRAN.TRAN_BEGIN, False)

                ''例外処理
                Try
                    ''#0複写先番号の取得
                    intNewHspHistoryNo = Integer.Parse(num013MEN010F030.Text)   ''ユーザーが入力した番号をセット
                    ''新規単にする＝科歴番号は必ず1
                    intNewChNo = 1

                    ''#2病名情報をコピーしつつがん登録予定件数を計算
                    intCnrRegExpectedCount = execCopyDiseaseInfo(ltDb, intNewHspHistoryNo, intNewChNo)

                    ''#3病名情報以外の情報をコピー
                    execCopyOtherInfo(ltDb, intNewHspHistoryNo, intNewChNo)

                    ''#4科歴情報の複写
                    Using ltChDa As New XSP.clsMTI_CH
                        ' Starts from a copy of the source; only the fields set below differ from
                        ' it.
                        Dim ltChRec As XSP.datMTI_CH_PLUS_OneRec
                        ltChRec = ChRec.Copy
                        ltChRec.HSP_HISTORY_NO = intNewHspHistoryNo
                        ltChRec.CH_NO = intNewChNo
                        ' The copy is marked as the hospitalization's entry row.
                        ltChRec.HSP_FLG = -1

                        ' Discharge and main-department flags depend on the source: when its
                        ' end-route fixed code was 1, both are 0; otherwise the main-department
                        ' flag is -1 and the discharge flag follows END_DT.
                        If IsEndTransitFlag = True Then
                            ''複写元が転出科歴の場合
                            ltChRec.OUT_HSP_FLG = 0
                            ltChRec.MAIN_DPM_FLG = 0
                        Else
                            ''終了年月日が無ければ活動中科歴、あれば終了科歴
                            If ltChRec.END_DT.Equals(Date.MinValue) Then
                                ltChRec.OUT_HSP_FLG = 0
                            Else
                                ltChRec.OUT_HSP_FLG = -1
                            End If
                            ltChRec.MAIN_DPM_FLG = -1
                        End If

                        ''複写元の始まり経路が該当する場合は開始経路を置き換える
                        If IsStartHspFlag OrElse IsInDiedFlag Then
                            ' Replaced with the default entry route loaded in UpdProc, or Nothing
                            ' if none was found.
                            ltChRec.START_CNL_CD = strHspCnlEmpty
                        End If

                        ''#2-1科歴の終了転帰が偶然死亡のものを複写した場合は、終了経路と終了転帰を安全側になるよう
                        ''活動中の転帰あり退院と同じ値にする
                        If IsOutHspOutComeChanged = True Then
                            ltChRec.END_CNL_CD = strOutHspCnlEmpty          ''活動中（退院）
                            ltChRec.END_OUTCOME_CD = strOutHspOutcomeEmpty  ''転帰あり
                        End If

                        ' Registrations performed restart at 0, and the expected count comes from
                        ' the plan-status diseases just copied.
                        ltChRec.CNR_REG_COUNT = 0                                       ''がん登録実施件数をクリア
                        ltChRec.CNR_REG_EXPECTED_COUNT = intCnrRegExpectedCount        ''がん登録予定件数をセット
                        ltChDa.execInsChOneRec(ltDb, ltChRec)                           ''科歴マスタの新規追加
                    End Using

                    ''#5入退院情報の複写
                    ''複写先の入退院情報を取得
                    HspRec = ltMenCommon.getHspRecFromChInfo(ltDb, PatientNo, intNewHspHistoryNo)

                    ' No delete is needed before this insert because the number was validated as
                    ' not present in the loaded list. The overload without the extra False
                    ' argument is used here.
                    Using ltHspDa As New XSP.clsMTI_HSP
                        ltHspDa.execInsHspOneRec(ltDb, HspRec)
                    End Using

                    ''#7手術情報の複写
                    ''手術情報とその付随情報の複写
                    execCopyOpeInfo(ltDb, intNewHspHistoryNo, intNewChNo)

                    ''トランザクションコミット
                    ltDb.ctlTran(XCM.datEnv.Enum_TRAN.TRAN_COMMIT, False)
                Catch ex As Exception
                    ' Rolls back all inserts made in this transaction before rethrowing.
                    ltDb.ctlTran(XCM.datEnv.Enum_TRAN.TRAN_ROLLBACK, False)
                    '例外が発生した時の処理
                    Throw
                End Try
            End Using
            ' Reached only after a commit.
            Return True
        Catch ex As Exception
            '例外が発生した時の処理
            Throw
        Finally
            ' Released on both the success and the exception path.
            ltMenCommon = Nothing
        End Try
    End Function

    ''' <summary>
    ''' 科歴情報に付随する病名情報を複写します
    ''' </summary>
    ''' <param name="db">データベースアクセスオブジェクト</param>
    ''' <param name="pHspHistoryNo">入退院歴番号</param>
    ''' <param name="pChNo">科歴番号</param>        
    ''' <returns>がん登録予定件数を返します</returns>    
    ''' <remarks></remarks>
    Private Function execCopyDiseaseInfo(ByVal db As XCM.clsDB, ByVal pHspHistoryNo As Integer, ByVal pChNo As Integer) As Integer
        ' Reads the source's disease rows, re-keys them to the destination, adjusts
        ' cancer-registration status, inserts them in the caller's transaction, and returns how
        ' many inserted rows are in plan status.
        Call log(XCM.clsSysMst.logLevel.DEBUG, "execCopyDiseaseInfo", "科歴情報に付随する病名情報を複写 Start")

        ' Counts only rows that end up in plan status after conversion.
        Dim intCnrRegExpectedCount As Integer = 0   ''がん登録予定件数

        Try
            ''病名マスタに指定の科歴情報があるか参照する。有れば内容を取得
            Using ltDiseaseDa As New XSP.clsMTI_DISEASE
                ' Reads by the source keys held in the form properties, not by the parameters.
                Dim ltDiseaseCol As ArrayList = ltDiseaseDa.getDiseasePlusCh(db, PatientNo, HspHistoryNo, ChNo)
                Dim ltDiseaseSubRec As XSP.datMTI_DISEASE_PLUS_OneRec
                For Each ltDiseaseSubRec In ltDiseaseCol
                    ltDiseaseSubRec.HSP_HISTORY_NO = pHspHistoryNo                      ''入退院歴番号に複写先の番号をセット
                    ltDiseaseSubRec.CH_NO = pChNo                                       ''科歴番号に複写先の番号をセット

                    ''がん登録ステータスが完了ならば計画に
                    If Not String.IsNullOrEmpty(strCnrRegStatusFinish) AndAlso _
                        ltDiseaseSubRec.CNR_REG_STATUS_CD = strCnrRegStatusFinish Then

                        ltDiseaseSubRec.CNR_REG_STATUS_CD = strCnrRegStatusPlan
                        ltDiseaseSubRec.CNR_REG_EXTRACT_DT = Nothing                    ''がん登録抽出年月日をクリア
                    End If

                    ''がん登録ステータスが計画の場合
                    If Not String.IsNullOrEmpty(strCnrRegStatusPlan) AndAlso _
                            ltDiseaseSubRec.CNR_REG_STATUS_CD = strCnrRegStatusPlan Then
                        ''がん登録予定件数をカウントアップ
                        intCnrRegExpectedCount = intCnrRegExpectedCount + 1
                    End If

                    ' Every disease row is inserted, whatever its status.
                    ltDiseaseDa.execInsDiseaseOneRec(db, ltDiseaseSubRec)
                Next
            End Using
            ' Zero when the source has no disease rows.
            Return intCnrRegExpectedCount   ''がん登録予定件数を返す
        Catch ex As Exception
            '例外が発生した時の処理
            Throw
        End Try
    End Function


    ''' <summary>
    ''' 科歴情報に付随する手術情報を複写します
    ''' </summary>
    ''' <param name="db">データベースアクセスオブジェクト</param>
    ''' <param name="pHspHistoryNo">入退院歴番号</param>
    ''' <param name="pChNo">科歴番号</param>        
    ''' <remarks></remarks>
    Private Sub execCopyOpeInfo(ByVal db As XCM.clsDB, ByVal pHspHistoryNo As Integer, ByVal pChNo As Integer)
        ' Copies the source's operation rows, recomputing their day counts against the destination
        ' hospitalization, and then its operating-doctor rows, all within the caller's
        ' transaction.
        Call log(XCM.clsSysMst.logLevel.DEBUG, "execCopyOpeInfo", "科歴情報に付随する手術情報を複写 Start")
        Dim ltMenCommon As clsMENCOMMON = Nothing
        ' Holds each text result from the day calculations before it is converted to a number.
        Dim strCalcOfDays As String = Nothing

        Try
            ' Provides calcPreOpeDays and calcAfterOpeDays.
            ltMenCommon = New clsMENCOMMON

            ''関連付く手術情報をマスタから参照し取得存在する場合は複数レコード
            Using ltOpeDa As New XSP.clsMTI_OPE
                ' Reads by the source keys; the destination numbers come from the parameters.
                Dim ltOpeCol As ArrayList = ltOpeDa.getOpeCh(db, PatientNo, HspHistoryNo, ChNo)
                Dim ltOpeSubRec As XSP.datMTI_OPE_OneRec
                For Each ltOpeSubRec In ltOpeCol
                    ltOpeSubRec.HSP_HISTORY_NO = pHspHistoryNo                          ''入退院歴番号に複写先の番号をセット
                    ltOpeSubRec.CH_NO = pChNo                                           ''科歴番号に複写先の番号をセット

                    ''手術前日数を計算し、レコードに格納
                    strCalcOfDays = ltMenCommon.calcPreOpeDays(HspRec.HSP_DT, ltOpeSubRec.OPE_DT)
                    ' A result that does not parse as an integer, such as an empty string, is
                    ' stored as 0.
                    If Not Integer.TryParse(strCalcOfDays, ltOpeSubRec.PRE_OPE_DAYS) Then
                        ltOpeSubRec.PRE_OPE_DAYS = 0
                    End If

                    ''術後日数を計算し、レコードに格納
                    strCalcOfDays = ltMenCommon.calcAfterOpeDays(HspRec.OUT_HSP_DT, ltOpeSubRec.END_DT, _
                                                                    ltOpeSubRec.OPE_DT)
                    ' A result that does not parse as an integer is stored as 0.
                    If Not Integer.TryParse(strCalcOfDays, ltOpeSubRec.AFTER_OPE_DAYS) Then
                        ltOpeSubRec.AFTER_OPE_DAYS = 0
                    End If

                    ' Inserted into the same transaction as the rest of the copy.
                    ltOpeDa.execInsOpeOneRec(db, ltOpeSubRec)
                Next
            End Using

            ''執刀医情報マスタに該当レコードが存在すれば複数レコードを複写
            Using ltOpeDoctorDa As New XSP.clsMTI_OPE_DOCTOR
                ' Operating-doctor rows are copied with only their keys changed; nothing on them
                ' is recalculated.
                Dim ltOpeDoctorCol As ArrayList = ltOpeDoctorDa.getOpeDoctorCh(db, PatientNo, HspHistoryNo, ChNo)
                Dim ltOpeDoctorSubRec As XSP.datMTI_OPE_DOCTOR_OneRec
                For Each ltOpeDoctorSubRec In ltOpeDoctorCol
                    ltOpeDoctorSubRec.HSP_HISTORY_NO = pHspHistoryNo                    ''入退院歴番号に複写先の番号をセット
                    ltOpeDoctorSubRec.CH_NO = pChNo                                     ''科歴番号に複写先の番号をセット
                    ltOpeDoctorDa.execInsOpeDoctorOneRec(db, ltOpeDoctorSubRec)
                Next
            End Using

        Catch ex As Exception
            '例外が発生した時の処理
            Throw
        Finally
            ' Released on both the success and the exception path.
            ltMenCommon = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' 科歴情報に付随するその他の情報を複写します
    ''' </summary>
    ''' <param name="db">データベースアクセスオブジェクト</param>
    ''' <param name="pHspHistoryNo">入退院歴番号</param>
    ''' <param name="pChNo">科歴番号</param>        
    ''' <remarks>複写元の科歴レコードより、複写先の科歴レコードを生成する</remarks>
    Private Sub execCopyOtherInfo(ByVal db As XCM.clsDB, ByVal pHspHistoryNo As Integer, ByVal pChNo As Integer)
        ' Each attached table is read by the source keys and written under the destination
        ' numbers. List tables copy every row; single-record tables copy only when a row exists.
        ' Order matters only for the lending tables below.
        Call log(XCM.clsSysMst.logLevel.DEBUG, "execCopyInfo", "科歴情報に付随するその他の情報を複写 Start")

        Try
            ''診療情報マスタに複写元の科歴に紐付く情報が存在すれば複数レコードを複写元の変数に格納
            Using ltDoctorDa As New XSP.clsMTI_DOCTOR
                ' Doctor rows are copied with only their keys changed.
                Dim ltDoctorCol As ArrayList = ltDoctorDa.getDoctorCh(db, PatientNo, HspHistoryNo, ChNo)
                Dim ltDoctorSubRec As XSP.datMTI_DOCTOR_OneRec
                For Each ltDoctorSubRec In ltDoctorCol
                    ltDoctorSubRec.HSP_HISTORY_NO = pHspHistoryNo                       ''入退院歴番号に複写先の番号をセット
                    ltDoctorSubRec.CH_NO = pChNo                                        ''科歴番号に複写先の番号をセット

                    ltDoctorDa.execInsDoctorOneRec(db, ltDoctorSubRec)
                Next
            End Using

            ''病棟情報マスタの複写元となる科歴情報が存在すれば複数レコードを複写元の変数に格納
            Using ltWardDa As New XSP.clsMTI_WARD
                ' Ward rows are copied with only their keys changed.
                Dim ltWardCol As ArrayList = ltWardDa.getWardCh(db, PatientNo, HspHistoryNo, ChNo)
                Dim ltWardSubRec As XSP.datMTI_WARD_OneRec
                For Each ltWardSubRec In ltWardCol
                    ltWardSubRec.HSP_HISTORY_NO = pHspHistoryNo                         ''入退院歴番号に複写先の番号をセット
                    ltWardSubRec.CH_NO = pChNo                                          ''科歴番号に複写先の番号をセット

                    ltWardDa.execInsWardOneRec(db, ltWardSubRec)
                Next
            End Using

            ''医療費積立金科内情報マスタの複写元となる科歴情報が存在すれば複写
            Using ltMedCostDa As New XSP.clsMTI_MED_COST
                ' A single record per department history; Nothing means nothing to copy.
                Dim ltMedCostRec As XSP.datMTI_MED_COST_OneRec = ltMedCostDa.getMedCostOneRec(db, PatientNo, HspHistoryNo, ChNo)
                If Not ltMedCostRec Is Nothing Then
                    ltMedCostRec.HSP_HISTORY_NO = pHspHistoryNo                         ''入退院歴番号に複写先の番号をセット
                    ltMedCostRec.CH_NO = pChNo                                          ''科歴番号に複写先の番号をセット

                    ltMedCostDa.execInsMedCostOneRec(db, ltMedCostRec)
                End If
            End Using

            ''他科依頼情報マスタの複写元となる科歴情報が存在すれば複写
            Using ltOtherDeptDa As New XSP.clsMTI_OTHER_DEPT
                ' A single record; copied only when present.
                Dim ltOtherDeptRec As XSP.datMTI_OTHER_DEPT_OneRec = ltOtherDeptDa.getOtherDeptOneRec(db, PatientNo, HspHistoryNo, ChNo)
                If Not ltOtherDeptRec Is Nothing Then
                    ltOtherDeptRec.HSP_HISTORY_NO = pHspHistoryNo                       ''入退院歴番号に複写先の番号をセット
                    ltOtherDeptRec.CH_NO = pChNo                                        ''科歴番号に複写先の番号をセット

                    ltOtherDeptDa.execInsOtherDeptOneRec(db, ltOtherDeptRec)
                End If
            End Using

            ''ケア授与情報マスタの複写元になる科歴情報が存在すれば複数レコードを複写元変数に格納
            Using ltCareDa As New XSP.clsMTI_CARE
                ' Every care row is copied with new keys.
                Dim ltCareCol As ArrayList = ltCareDa.getCareCh(db, PatientNo, HspHistoryNo, ChNo)
                Dim ltCareSubRec As XSP.datMTI_CARE_OneRec
                For Each ltCareSubRec In ltCareCol
                    ltCareSubRec.HSP_HISTORY_NO = pHspHistoryNo                         ''入退院歴番号に複写先の番号をセット
                    ltCareSubRec.CH_NO = pChNo                                          ''科歴番号に複写先の番号をセット

                    ltCareDa.execInsCareOneRec(db, ltCareSubRec)
                Next
            End Using

            ''診療科依存マスタに該当レコードがあれば複写元の変数に格納
            Using ltTestDa As New XSP.clsMTI_TEST
                ' Every test row is copied with new keys.
                Dim ltTestCol As ArrayList = ltTestDa.getTestCh(db, PatientNo, HspHistoryNo, ChNo)
                Dim ltTestSubRec As XSP.datMTI_TEST_OneRec
                For Each ltTestSubRec In ltTestCol
                    ltTestSubRec.HSP_HISTORY_NO = pHspHistoryNo                         ''入退院歴番号に複写先の番号をセット
                    ltTestSubRec.CH_NO = pChNo                                          ''科歴番号に複写先の番号をセット

                    ltTestDa.execInsTestOneRec(db, ltTestSubRec)
                Next
            End Using

            ''主治医指示情報マスタに複写元の科歴番号を持つレコードが合った場合に複写
            Using ltAsst1Da As New XSP.clsMTI_ASST1
                ' A single record; copied only when present.
                Dim ltAsst1Rec As XSP.datMTI_ASST1_OneRec = ltAsst1Da.getAsst1OneRec(db, PatientNo, HspHistoryNo, ChNo)

                If Not ltAsst1Rec Is Nothing Then
                    ltAsst1Rec.HSP_HISTORY_NO = pHspHistoryNo                           ''入退院歴番号に複写先の番号をセット
                    ltAsst1Rec.CH_NO = pChNo                                            ''科歴番号に複写先の番号をセット

                    ltAsst1Da.execInsAsst1OneRec(db, ltAsst1Rec)
                End If
            End Using

            ''助手情報マスタに複写元の科歴番号を持つレコードが合った場合に複写
            Using ltAsst2Da As New XSP.clsMTI_ASST2
                ' A single record; copied only when present.
                Dim ltAsst2Rec As XSP.datMTI_ASST2_OneRec = ltAsst2Da.getAsst2OneRec(db, PatientNo, HspHistoryNo, ChNo)

                If Not ltAsst2Rec Is Nothing Then
                    ltAsst2Rec.HSP_HISTORY_NO = pHspHistoryNo                           ''入退院歴番号に複写先の番号をセット
                    ltAsst2Rec.CH_NO = pChNo                                            ''科歴番号に複写先の番号をセット

                    ltAsst2Da.execInsAsst2OneRec(db, ltAsst2Rec)
                End If
            End Using

            ''CBマスタに複写元の科歴番号を持つレコードがあった場合複写
            Using ltCbDa As New XSP.clsMTI_CB
                ' A single record; copied only when present.
                Dim ltCbRec As XSP.datMTI_CB_OneRec = ltCbDa.getCbOneRec(db, PatientNo, HspHistoryNo, ChNo)

                If Not ltCbRec Is Nothing Then
                    ltCbRec.HSP_HISTORY_NO = pHspHistoryNo                              ''入退院歴番号を複写先にあわせる
                    ltCbRec.CH_NO = pChNo                                               ''科歴番号を複写先に合わせる

                    ltCbDa.execInsCbOneRec(db, ltCbRec)
                End If
            End Using

            ''CB小児元の科歴情報が存在すれば複数レコードを複写元の変数に格納
            Using ltCbChildDa As New XSP.clsMTI_CB_CHILD
                ' Every child row is copied with new keys.
                Dim ltCbChildCol As ArrayList = ltCbChildDa.getCbChildCh(db, PatientNo, HspHistoryNo, ChNo)
                Dim ltCbChildSubRec As XSP.datMTI_CB_CHILD_OneRec
                For Each ltCbChildSubRec In ltCbChildCol
                    ltCbChildSubRec.HSP_HISTORY_NO = pHspHistoryNo                      ''入退院歴番号に複写先の番号をセット
                    ltCbChildSubRec.CH_NO = pChNo                                       ''科歴番号を複写先の番号にあわせる

                    ltCbChildDa.execInsCbChildOneRec(db, ltCbChildSubRec)
                Next
            End Using

            ''CB創部元の科歴情報が存在すれば複数レコードを複写元の変数に格納
            Using ltCbSbDa As New XSP.clsMTI_CB_SB
                ' Every row is copied with new keys.
                Dim ltCbSbCol As ArrayList = ltCbSbDa.getCbSbCh(db, PatientNo, HspHistoryNo, ChNo)
                Dim ltCbSbSubRec As XSP.datMTI_CB_SB_OneRec
                For Each ltCbSbSubRec In ltCbSbCol
                    ltCbSbSubRec.HSP_HISTORY_NO = pHspHistoryNo                         ''入退院歴番号に複写先の番号をセット
                    ltCbSbSubRec.CH_NO = pChNo                                          ''科歴番号を複写先の番号にあわせる

                    ltCbSbDa.execInsCbSbOneRec(db, ltCbSbSubRec)
                Next
            End Using

            ''初診・救命センター情報マスタに複写元となる科歴の情報が存在すれば複数レコードを複写元変数に格納
            Using ltEmergencyDa As New XSP.clsMTI_EMERGENCY
                ' Every emergency row is copied with new keys.
                Dim ltEmergencyCol As ArrayList = ltEmergencyDa.getEmergencyCh(db, PatientNo, HspHistoryNo, ChNo)
                Dim ltEmergencySubRec As XSP.datMTI_EMERGENCY_OneRec
                For Each ltEmergencySubRec In ltEmergencyCol
                    ltEmergencySubRec.HSP_HISTORY_NO = pHspHistoryNo                    ''入退院歴番号に複写先の番号をセット
                    ltEmergencySubRec.CH_NO = pChNo                                     ''科歴番号を複写先の番号にあわせる

                    ltEmergencyDa.execInsEmergencyOneRec(db, ltEmergencySubRec)
                Next
            End Using

            ''病理解剖情報マスタに複写元となる科歴情報が存在すれば複数レコードを複写元変数に格納
            Using ltPathDa As New XSP.clsMTI_PATH
                ' Every pathology row is copied with new keys.
                Dim ltPathCol As ArrayList = ltPathDa.getPathCh(db, PatientNo, HspHistoryNo, ChNo)
                Dim ltPathSubRec As XSP.datMTI_PATH_OneRec
                For Each ltPathSubRec In ltPathCol
                    ltPathSubRec.HSP_HISTORY_NO = pHspHistoryNo                         ''入退院歴番号に複写先の番号をセット
                    ltPathSubRec.CH_NO = pChNo                                          ''科歴番号を複写先の番号にあわせる

                    ltPathDa.execInsPathOneRec(db, ltPathSubRec)
                Next
            End Using

            ''貸出物品情報マスタに複写元の科歴番号を持つレコードが合った場合に複写
            Using ltLendItemDa As New XSP.clsMTI_LENDITM
                ' First the record tied to the source department history is copied under the
                ' destination keys.
                Dim ltLendItemRec As XSP.datMTI_LENDITM_OneRec = ltLendItemDa.getLendItemOneRec(db, PatientNo, HspHistoryNo, ChNo)

                If Not ltLendItemRec Is Nothing Then
                    ltLendItemRec.HSP_HISTORY_NO = pHspHistoryNo                        ''入退院歴番号に複写先の番号をセット
                    ltLendItemRec.CH_NO = pChNo                                         ''科歴番号を複写先の番号にあわせる

                    ltLendItemDa.execInsLendItemOneRec(db, ltLendItemRec)
                End If

                ''再入院の場合、入退院歴番号と紐付く情報が登録されていない場合、
                ''古い入退院歴番号のものを複写する
                If HspHistoryNo <> pHspHistoryNo Then
                    ltLendItemRec = ltLendItemDa.getLendItemOneRec(db, PatientNo, pHspHistoryNo, 0)
                    If ltLendItemRec Is Nothing Then
                        ltLendItemRec = ltLendItemDa.getLendItemOneRec(db, PatientNo, HspHistoryNo, 0)
                        If Not ltLendItemRec Is Nothing Then
                            ltLendItemRec.HSP_HISTORY_NO = pHspHistoryNo
                            ltLendItemDa.execInsLendItemOneRec(db, ltLendItemRec)
                        End If
                    End If
                End If
            End Using

            ''貸出情報マスタに複写元の科歴番号を持つレコードが合った場合に複写
            Using ltLendDa As New XSP.clsMTI_LEND
                ' Every lending row of the source department history is re-keyed and added.
                Dim ltLendCol As ArrayList = ltLendDa.getDataFromChKey(db, PatientNo, HspHistoryNo, ChNo)
                Dim ltLendRec As XSP.datMTI_LEND
                For Each ltLendRec In ltLendCol
                    ltLendRec.HSP_HISTORY_NO = pHspHistoryNo                            ''入退院歴番号に複写先の番号をセット
                    ltLendRec.CH_NO = pChNo                                             ''科歴番号を複写先の番号にあわせる
                    ltLendDa.addLend(db, ltLendRec)
                Next

                ''再入院の場合、入退院歴番号と紐付く情報が登録されていない場合、
                ''古い入退院歴番号のものを複写する
                If HspHistoryNo <> pHspHistoryNo AndAlso ltLendDa.getDataFromChKey(db, PatientNo, pHspHistoryNo, 0).Count = 0 Then
                    ltLendCol = ltLendDa.getDataFromChKey(db, PatientNo, HspHistoryNo, 0)
                    For Each ltLendRec In ltLendCol
                        ltLendRec.HSP_HISTORY_NO = pHspHistoryNo
                        ltLendDa.addLend(db, ltLendRec)
                    Next
                End If

            End Using
        Catch ex As Exception
            '例外が発生した時の処理
            Throw
        End Try
    End Sub
#End Region

#Region "処理ボタン押下"
    ''' <summary>
    ''' 閉じるボタン処理をします
    ''' </summary>
    ''' <returns>True:閉じる処理成功 False:閉じる処理失敗</returns>    
    ''' <remarks></remarks>
    Public Overrides Function FuncCloseProc() As Boolean
        ' Closes the form through the base EndProc without copying anything.
        log(XCM.clsSysMst.logLevel.DEBUG, "FuncCloseProc", "閉じるボタン処理 Start")

        Try
            '終了処理
            EndProc()
            Return True
        Catch ex As Exception
            '例外が発生した時の処理
            Throw
        End Try

    End Function

#End Region

#Region "登録処理"

    ''' <summary>
    ''' 更新前処理をします
    ''' </summary>
    ''' <returns>True:更新前処理成功 False:更新前処理失敗</returns>
    ''' <remarks></remarks>
    Public Overrides Function PreUpdProc() As Boolean
        ' Returns False if any child control's validation fails; ValidateChildren runs the
        ' Validating handlers of the form's controls.
        log(XCM.clsSysMst.logLevel.DEBUG, "PreUpdProc", "更新前処理 Start")

        Try
            Return Me.ValidateChildren()
        Catch ex As Exception
            '例外が発生した時の処理
            Throw
        End Try
    End Function

    ''' <summary>
    ''' チェック処理をします
    ''' </summary>
    ''' <returns>True:チェック処理成功 False:チェック処理失敗</returns>
    ''' <remarks></remarks>
    Public Overrides Function ChkData() As Boolean
        ' Validates the destination number for whichever option is checked. An unparsable number
        ' is added to the error list; a number on the wrong side of the existence check shows a
        ' message and returns False at once.
        log(XCM.clsSysMst.logLevel.DEBUG, "ChkData", "チェック処理 Start")
        Dim intNumValue As Integer = 0
        Try
            ' Select Case True takes the first Case whose expression is True, so rdo007 is checked
            ' before rdo011.
            Select Case True
                ' Copy into an existing hospitalization: the number must parse and be found in the
                ' loaded list.
                Case rdo007MEN010F030.Checked
                    ''複写先入退院番号
                    If Not Integer.TryParse(num009MEN010F030.Text, intNumValue) Then
                        ' Queued rather than returned, so the error-count check below reports it
                        ' and moves focus.
                        addErrList("E0001", num009MEN010F030.Name, "複写先入退院歴番号", Nothing)
                    Else
                        ''全て入力可能な状態なら値の採否を確認
                        If Not isExistHsp(intNumValue) Then
                            ''存在しないセット時
                            showMsg("E0020", "存在する番号に", Nothing)
                            Return False
                        End If
                    End If
                ' New hospitalization: the number must parse and must not already be in the loaded
                ' list.
                Case rdo011MEN010F030.Checked
                    ''新規入退院番号
                    If Not Integer.TryParse(num013MEN010F030.Text, intNumValue) Then
                        addErrList("E0001", num013MEN010F030.Name, "新規入退院歴番号", Nothing)
                    Else
                        ''全て入力可能な状態なら値の採否を確認
                        If isExistHsp(intNumValue) Then
                            ''存在するセット時
                            showMsg("E0020", "存在しない番号に", Nothing)
                            Return False
                        End If
                    End If
                ' With neither option checked, nothing is validated and the update stops.
                Case Else
                    Return False
            End Select

            ' Parse errors queued above end here: focus moves to the first error and the update
            ' stops.
            If (getErrCount() > 0) Then
                nextErrForm()
                Return False
            End If
            Return True
        Catch ex As Exception
            '例外が発生した時の処理
            Throw
        End Try
    End Function

    ''' <summary>
    ''' 更新をします
    ''' </summary>
    ''' <returns>True:更新成功 False:更新失敗</returns>
    ''' <remarks></remarks>
    Public Overrides Function UpdProc() As Boolean
        ' Loads the default route/outcome codes and cancer-registration status codes into the form
        ' fields, then confirms and runs the copy for the checked option. The fields must be
        ' loaded first because both copy paths and execCopyDiseaseInfo read them.
        log(XCM.clsSysMst.logLevel.DEBUG, "UpdProc", "更新処理 Start")

        ' Reused for each combo lookup below.
        Dim clsCombo As XSP.clsComboCom = Nothing
        ' Only the parse result matters in the first three loops; its value is read in the status
        ' loop.
        Dim intValue As Integer = 0
        Try
            ' Every lookup below runs on its own connection opened with the same configuration,
            ' outside the copy transaction.
            clsCombo = New XSP.clsComboCom                          ''コンボボックス用のクラスのインスタンス生成
            ''DBのインスタンスを生成
            Using db As New XCM.clsDB(XCM.clsSysMst.ctlConfigData, False)
                ''#1-1入経路の初期コードを取得
                Using dtFixCommonCombo As DataTable = clsCombo.getCombo(db, XSP.clsComboCom.Enum_ComboType.ComHspCnlEmpty)
                    ' An empty or missing table leaves strHspCnlEmpty with its previous value,
                    ' initially Nothing.
                    If Not dtFixCommonCombo Is Nothing AndAlso dtFixCommonCombo.Rows.Count > 0 Then

                        ''初期の入経路コードを入れてもらう
                        For Each drFixCommonRec As DataRow In dtFixCommonCombo.Rows
                            ''固定コードの数値化に不成功
                            If Integer.TryParse(drFixCommonRec("FIXED_CD").ToString, intValue) = False Then
                                ''配列に値があれば終了
                                strHspCnlEmpty = drFixCommonRec("HSP_CNL_CD").ToString
                                Exit For
                            End If
                        Next
                    End If
                End Using

                ''#2-1退経路の初期コードを取得
                Using dtFixCommonCombo As DataTable = clsCombo.getCombo(db, XSP.clsComboCom.Enum_ComboType.ComOutHspCnlEmpty)
                    ' An empty or missing table leaves strOutHspCnlEmpty unchanged.
                    If Not dtFixCommonCombo Is Nothing AndAlso dtFixCommonCombo.Rows.Count > 0 Then

                        ''初期の退経路コードを入れてもらう
                        For Each drFixCommonRec As DataRow In dtFixCommonCombo.Rows
                            ''固定コードの数値化に不成功
                            If Integer.TryParse(drFixCommonRec("FIXED_CD").ToString, intValue) = False Then
                                ''配列に値があれば終了
                                strOutHspCnlEmpty = drFixCommonRec("OUT_HSP_CNL_CD").ToString
                                Exit For
                            End If
                        Next
                    End If
                End Using

                ''#2-2退転帰の初期コードを取得
                Using dtFixCommonCombo As DataTable = clsCombo.getCombo(db, XSP.clsComboCom.Enum_ComboType.COMOutHspOutComeEmpty)
                    ' An empty or missing table leaves strOutHspOutcomeEmpty unchanged.
                    If Not dtFixCommonCombo Is Nothing AndAlso dtFixCommonCombo.Rows.Count > 0 Then

                        ''初期の退転帰コードを入れてもらう
                        For Each drFixCommonRec As DataRow In dtFixCommonCombo.Rows
                            ''固定コードの数値化に不成功
                            If Integer.TryParse(drFixCommonRec("FIXED_CD").ToString, intValue) = False Then
                                ''配列に値があれば終了
                                strOutHspOutcomeEmpty = drFixCommonRec("OUT_HSP_OUTCOME_CD").ToString
                                Exit For
                            End If
                        Next
                    End If
                End Using

                ''がん登録ステータスの取得
                Using dtFixCommonCombo As DataTable = clsCombo.getCombo(db, XSP.clsComboCom.Enum_ComboType.ComCnrRegStatus)
                    ' Rows are scanned without stopping, so if several rows share a fixed code,
                    ' the last one wins.
                    If Not dtFixCommonCombo Is Nothing AndAlso dtFixCommonCombo.Rows.Count > 0 Then
                        For Each drFixCommonRec As DataRow In dtFixCommonCombo.Rows
                            ' Rows whose FIXED_CD is not an integer are ignored here.
                            If Integer.TryParse(drFixCommonRec("FIXED_CD").ToString, intValue) Then
                                Select Case intValue
                                    ' Fixed code 1 marks the plan status.
                                    Case 1
                                        ''計画
                                        strCnrRegStatusPlan = drFixCommonRec("REG_STATUS_CD").ToString
                                    ' Fixed code 2 marks the finished status.
                                    Case 2
                                        ''完了
                                        strCnrRegStatusFinish = drFixCommonRec("REG_STATUS_CD").ToString
                                End Select
                            End If
                        Next
                    End If
                End Using

            End Using
            ' Serves as the Select Case test value, so the first Case expression that evaluates
            ' True is taken.
            Dim blnEndFlag As Boolean = True

            ''科歴情報複写処理を行う確認をする
            Select Case blnEndFlag
                ' AndAlso shows the confirmation only when this option is checked; answering No
                ' makes the Case False and evaluation moves to the next Case.
                Case rdo007MEN010F030.Checked AndAlso confMsg("Q0005", MessageBoxButtons.YesNo, "科歴を複写", Nothing) = MsgBoxResult.Yes
                    ''選択複写
                    Application.DoEvents()
                    ''OKの場合処理実行
                    Return execCopyInfoSelected()
                ' Same pattern for the new-hospitalization copy; the confirmation text differs.
                Case rdo011MEN010F030.Checked AndAlso confMsg("Q0005", MessageBoxButtons.YesNo, "科歴を追加", Nothing) = MsgBoxResult.Yes
                    ''新規複写
                    Application.DoEvents()
                    ''OKの場合処理実行
                    Return execCopyInfoNew()
            End Select

            ''NoならFalseを返す
            Return False
        Catch ex As Exception
            '例外が発生した時の処理
            Throw
        Finally
            ' Released whether the copy ran, was declined or threw.
            clsCombo = Nothing
        End Try

    End Function

    ''' <summary>
    ''' 更新後処理をします
    ''' </summary>
    ''' <returns>True:更新後処理成功 False:更新後処理失敗</returns>
    ''' <remarks></remarks>
    Public Overrides Function AfterUpdProc() As Boolean
        ' Runs after a successful update; marks the result as OK for the caller, then closes.
        log(XCM.clsSysMst.logLevel.DEBUG, "AfterUpdProc", "更新後処理 Start")

        Try
            ' Set before EndProc so the result is in place when the form closes.
            FormReturn = XCM.frmBase.Enum_FormReturn.OK
            '終了処理
            EndProc()
            Return True
        Catch ex As Exception
            '例外が発生した時の処理
            Throw
        End Try
    End Function

#End Region


#Region "イベント"


    ''' <summary>
    ''' 新規複写押下時に新規入退院歴番号を採番
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub rdo011MEN010F030_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rdo011MEN010F030.CheckedChanged
        ' CheckedChanged also fires when the option is cleared; only becoming checked proposes a
        ' number.
        If rdo011MEN010F030.Checked = False Then
            Exit Sub
        End If

        ' Reaches the database through getMaxHistoryNoPatient, outside any transaction.
        Call log(XCM.clsSysMst.logLevel.DEBUG, "rdo011MEN010F030_CheckedChanged", "新規複写選択時 Start")
        Try
            ' Proposes the patient's highest hospitalization-history number plus 1, e.g. 5 when
            ' numbers up to 4 exist. The user can still edit it, and ChkData rechecks it.
            Using ltHspDa As New XSP.clsMTI_HSP
                ''入退院歴番号の最大値に１を足した番号を取得
                num013MEN010F030.Text = CStr(ltHspDa.getMaxHistoryNoPatient(PatientNo) + 1)
            End Using
        Catch ex As Exception
            '例外が発生した時の処理
            ErrorProc(ex, True)
        End Try
    End Sub

    ''' <summary>
    ''' グリッドの行が選択される処理をします
    ''' </summary>
    ''' <param name="sender">イベント発生オブジェクト</param>
    ''' <param name="e">イベント</param>
    ''' <remarks></remarks>
    Private Sub dgv015MEN010F030_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dgv015MEN010F030.SelectionChanged
        ' Skips selection events raised before Shown binds the list.
        If dgv015MEN010F030.DataSource Is Nothing Then
            Exit Sub
        End If

        ' Copies the selected row's hospitalization-history number into the existing-destination
        ' box.
        Call log(XCM.clsSysMst.logLevel.DEBUG, "dgv015MEN010F030_SelectionChanged", "選択セル変更時 Start")

        Try
            ''選択行の選択番号を取得
            If Not dgv015MEN010F030.SelectedRows Is Nothing Then
                Dim dgrTmp As DataGridViewRow
                For Each dgrTmp In dgv015MEN010F030.SelectedRows
                    ' Reads the cell by the column's Name property.
                    num009MEN010F030.Text = CStr(dgrTmp.Cells(c01015MEN010F030.Name).Value) ''入退院歴番号を取得し設定
                Next
            End If

        Catch ex As Exception
            '例外が発生した時の処理
            ErrorProc(ex, True)
        End Try

    End Sub

    ''' <summary>
    ''' 画面終了時処理
    ''' </summary>
    ''' <param name="sender">イベント発生オブジェクト</param>
    ''' <param name="e">イベント</param>
    ''' <remarks></remarks>
    Private Sub MEN010F030_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Delegates cleanup to ClosedProc with the current cancel state.
        log(XCM.clsSysMst.logLevel.INFO, "MEN010F030_FormClosing", "画面終了時 Start")

        Try
            ' Exit Sub inside Try still runs the Finally block, so ClosedProc is called on this
            ' path too; with e.Cancel True it returns without cleanup.
            If LoadError = True OrElse e.Cancel = True Then
                Exit Sub
            End If

        Catch ex As Exception
            '例外が発生した時の処理
            e.Cancel = True
            ' An exception cancels the close, and the Finally block then skips cleanup.
            ErrorProc(ex, True)
        Finally
            ' Runs on every path, passing whether the close was cancelled.
            ClosedProc(e.Cancel)
        End Try
    End Sub

    ''' <summary>
    ''' 科歴複写画面表示時処理
    ''' </summary>
    ''' <param name="sender">イベント発生オブジェクト</param>
    ''' <param name="e">イベント</param>
    ''' <remarks></remarks>
    Private Sub MEN010F030_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        ''デザインモードまたは、ロードエラーがある場合は、抜ける
        If Me.DesignMode = True OrElse LoadError = True Then
            ' Skips all work in the designer or after an earlier load failure.
            Exit Sub
        End If

        ' Fills headers and labels, presets the options, styles the grid and loads the patient's
        ' hospitalization list; binding waits for Shown.
        Call log(XCM.clsSysMst.logLevel.INFO, "MEN010F030_Load", "画面ロード時 Start")

        ' Used only to set the grid row height.
        Dim ltGridStyle As XSP.clsGridStyle = Nothing
        Try

            ''ヘッダ部分の初期値設定
            ''病歴番号の見出し
            c02015MEN010F030.HeaderText = XCM.clsSysMst.ctlEnvData.getEnv(XCM.datEnv.Enum_ENV.BYOREKI_NO)

            ' Shows the source keys passed to the constructor.
            lbl002MEN010F030.Text = HspHistoryNo.ToString   ''入退院歴番号
            lbl004MEN010F030.Text = ChNo.ToString           ''科歴番号

            ''ラジオボタンの初期値を選択で設定
            rdo011MEN010F030.Checked = True
            ' Set second, after the new-number box has already been filled.
            rdo007MEN010F030.Checked = True

            ' Only needed for this one call and released in Finally.
            ltGridStyle = New XSP.clsGridStyle
            ' Sets the row height before any rows are bound.
            ltGridStyle.setGridHeight(dgv015MEN010F030)                            ''行高さをデフォルトに

            ''自動生成はしない
            dgv015MEN010F030.AutoGenerateColumns = False

            ''入退院科歴一覧(複写元)情報を取得    
            Using ltHspDa As New XSP.clsMTI_HSP
                ' This table drives the grid, the existence check in ChkData and the cleanup in
                ' ClosedProc.
                dtHspPatient = ltHspDa.getHspPlusPatientDa(PatientNo)
                ' Sorted through the default view, which is what the grid shows once bound.
                dtHspPatient.DefaultView.Sort = CST_HSPREC_SORT_ASC
            End Using

        Catch ex As Exception
            '例外が発生した時の処理
            ErrorProc(ex, True)
            ' Ends the load after the error has been reported.
            EndProc4Load()
        Finally
            ' Released on both the success and the exception path.
            ltGridStyle = Nothing
        End Try

    End Sub

    ''' <summary>
    ''' 科歴複写画面初回起動時処理
    ''' </summary>
    ''' <param name="sender">イベント発生オブジェクト</param>
    ''' <param name="e">イベント</param>
    ''' <remarks></remarks>
    Private Sub MEN010F030_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        ''デザインモードまたは、ロードエラーがある場合は、抜ける
        If Me.DesignMode = True OrElse LoadError = True Then
            ' Skips work when Load failed or in the designer, so an unloaded list is never bound.
            Exit Sub
        End If

        ' Binds the list loaded during Load to the grid.
        Call log(XCM.clsSysMst.logLevel.INFO, "MEN010F030_Shown", "画面初回起動時 Start")

        ' Binding here enables the SelectionChanged handler, whose DataSource check skips events
        ' before this point; a selection raised by binding fills the existing-destination box.
        Try

            ''入退院科歴一覧(複写元)情報を表示
            dgv015MEN010F030.DataSource = dtHspPatient

        Catch ex As Exception
            '例外が発生した時の処理
            ErrorProc(ex, True)
            ' Ends the form after reporting a binding error.
            EndProc4Shown()

        End Try

    End Sub


    ''' <summary>
    ''' 画面終了時処理をします
    ''' </summary>
    ''' <param name="bCancel">Close処理のキャンセルフラグ</param>
    ''' <remarks></remarks>
    Public Overrides Sub ClosedProc(ByVal bCancel As Boolean)
        ' A cancelled close keeps the loaded list alive, because the form stays open.
        If bCancel = True Then
            Exit Sub
        End If

        ' Frees the hospitalization list before the base cleanup runs.
        Try
            If Not dtHspPatient Is Nothing Then
                dtHspPatient.Dispose()
            End If
            ' The base cleanup runs only when the close was not cancelled.
            MyBase.ClosedProc(bCancel)
        Catch ex As Exception
            '例外が発生した時の処理
            ErrorProc(ex, True)
        Finally
            ' Cleared even if disposal or the base cleanup throws, so the list is not used again.
            dtHspPatient = Nothing
        End Try
    End Sub

#End Region

End Class
