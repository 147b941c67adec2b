' Shows one patient's hospital stays with their department-history numbers and moves one of those
' numbers (CH_NO) to a new value in every table listed in UPD_TBL. The grid is filled when the
' form is first shown. A double-click or Enter on a grid row copies that row's number into
' lbl004MEN010F040, which is the old key. num006MEN010F040 holds the new number. The base form's
' update sequence then calls ChkData, UpdProc and AfterUpdProc in turn. ChkData rejects a new
' number already used in MTI_CH. UpdNo then locks and rewrites each table inside one transaction,
' so either every table moves or none does.
Option Explicit On

Public Class MEN010F040
    Inherits MEN000F010

    ''' <summary>
    ''' Sort order of the grid's DefaultView, set after the HSP_FLG filter in the Shown handler.
    ''' Rows are ordered by patient, then stay, then department-history number.
    ''' </summary>
    Private Const CST_SORT As String = "PATIENT_NO,HSP_HISTORY_NO,CH_NO"                          'ソート文字列

    ''' <summary>
    ''' Tables whose rows are renumbered, processed in this order inside UpdNo's single transaction.
    ''' Each name replaces the placeholder in the SQL text of GetTgtData and UpdTgtData. A table
    ''' added here must have PATIENT_NO, HSP_HISTORY_NO, CH_NO, LASTUPDUSER_CD and LASTUPD_DT
    ''' columns.
    ''' </summary>
    Private ReadOnly UPD_TBL As String() = New String() { _
    "MTI_CH" _
    , "MTI_WARD" _
    , "MTI_DOCTOR" _
    , "MTI_MED_COST" _
    , "MTI_OTHER_DEPT" _
    , "MTI_DISEASE" _
    , "MTI_OPE" _
    , "MTI_OPE_DOCTOR" _
    , "MTI_TEST" _
    , "MTI_CARE" _
    , "MTI_ASST1" _
    , "MTI_ASST2" _
    , "MTI_EMERGENCY" _
    , "MTI_CB" _
    , "MTI_CB_CHILD" _
    , "MTI_CB_SB" _
    , "MTI_PATH" _
    , "MTI_LENDITM" _
    , "MTI_LEND" _
    , "MTI_INSPECT" _
        }          '更新テーブル配列

    ''' <summary>
    ''' Filled once at the start of UpdNo and then read by UpdTgtData for every table. Because of
    ''' this, all renumbered rows carry the same user code and the same timestamp.
    ''' </summary>
    Private pUpdUserCd As String = Nothing                                                      '更新者コードプロパティ
    Private pUpdDt As Date = Nothing                                                            '更新日時プロパティ

#Region "New"
    '--------------------------------------------------------------------------------
    '　機能：コンストラクタ
    '　引数：pPatientNo　　：（I）患者番号
    '　　　　pHspHistoryNo：（I）入退院歴番号
    '　　　　pChNo          ：（I）科歴番号
    '　戻値：なし
    '--------------------------------------------------------------------------------
    Public Sub New(ByVal pPatientNo As String, ByVal pHspHistoryNo As Integer, ByVal pChNo As Integer)

        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。
        PatientNo = pPatientNo
        ' These key values are read by every query in this form. ChNo also seeds both the
        ' old-number label and the new-number box in the Shown handler.
        HspHistoryNo = pHspHistoryNo
        ChNo = pChNo

    End Sub
#End Region

#Region "フォーム終了時処理"
    '--------------------------------------------------------------------------------
    '　機能：フォーム終了時処理を行う
    '　引数：Cancel - （I）イベントキャンセルフラグ
    '　戻値：
    '--------------------------------------------------------------------------------
    Private Sub MEN010F040_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' If the load failed, or closing is already cancelled, the Try is left at once. The
        ' Finally block still runs ClosedProc, and ClosedProc skips its cleanup when e.Cancel is
        ' True.
        log(XCM.clsSysMst.logLevel.START, "MEN010F040_FormClosing", "画面終了時 Start")

        Try
            'ロード失敗時は終了
            If LoadError OrElse e.Cancel Then Exit Try

        Catch ex As Exception
            e.Cancel = True
            'エラー処理を行う
            ErrorProc(ex, True)

        Finally
            ' Runs on every path. After an exception e.Cancel is True, so ClosedProc leaves the
            ' grid binding in place and the form stays open.
            ClosedProc(e.Cancel)
        End Try
    End Sub
#End Region

#Region "フォームロード時処理"
    '--------------------------------------------------------------------------------
    '　機能：フォームロード時処理を行う
    '　引数：
    '　戻値：
    '　備考：
    '--------------------------------------------------------------------------------
    Private Sub MEN010F040_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Does nothing at design time or after a load error, so an earlier failure is not handled
        ' twice.
        If Me.DesignMode OrElse LoadError Then Exit Sub

        log(XCM.clsSysMst.logLevel.START, "MEN010F040_Load", "画面ロード時 Start")

        ' Any failure in the load work is reported through ErrorProc, and EndProc4Load then ends
        ' the load.
        Try
            '呼び出し元が同一フォームの場合の返却値クリア
            ReturnValue = Nothing

            '----------------------------------------------------------------------------------------------------
            'DataGrid初期設定
            '----------------------------------------------------------------------------------------------------
            '説明ヘッダー初期設定
            c02008MEN010F040.HeaderText = XCM.clsSysMst.ctlEnvData.getEnv(XCM.datEnv.Enum_ENV.PATIENT_ID_Title)

        Catch ex As Exception
            'エラー処理を行う
            ErrorProc(ex, True)
            EndProc4Load()

        End Try

    End Sub
#End Region

#Region "フォーム初回起動時処理"
    '--------------------------------------------------------------------------------
    '　機能：フォーム初回起動時処理を行う
    '　引数：
    '　戻値：
    '　備考：
    '--------------------------------------------------------------------------------
    Private Sub MEN010F040_Shown(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Shown
        ' Same guard as the Load handler. The grid is filled here, in Shown, rather than in Load,
        ' and any error ends through EndProc4Shown.
        If Me.DesignMode OrElse LoadError Then Exit Sub

        log(XCM.clsSysMst.logLevel.START, "MEN010F040_Shown", "画面初回起動時 Start")

        '画面内容取得のためのクラス
        Dim cGridStyle As XSP.clsGridStyle

        Try
            '----------------------------------------------------------------------------------------------------
            'ヘッダーに値を設定
            lbl002MEN010F040.Text = HspHistoryNo.ToString
            ' lbl004MEN010F040 starts as the constructor's ChNo. It is the old key that GetTgtData
            ' and UpdTgtData match on, until a grid row is picked.
            lbl004MEN010F040.Text = ChNo.ToString
            ' The new-number box starts equal to the current number. If it is left unchanged,
            ' GetCount finds that row in MTI_CH and ChkData refuses the update.
            Me.num006MEN010F040.Text = ChNo.ToString

            '----------------------------------------------------------------------------------------------------
            '画面内容取得のためのクラス生成
            cGridStyle = New XSP.clsGridStyle()
            '----------------------------------------------------------------------------------------------------
            '行の高さ変更
            cGridStyle.setGridHeight(dgv008MEN010F040)
            '自動生成列は追加しない
            dgv008MEN010F040.AutoGenerateColumns = False
            'Data Sourceのクリア
            dgv008MEN010F040.DataSource = Nothing

            Using datCH As New XSP.clsMTI_CH
                ' Fetches the patient's history rows for this stay. If the result is Nothing or
                ' empty, the grid keeps the Nothing DataSource set just above.
                Using grdDt = datCH.getChPlusHspDa(PatientNo, HspHistoryNo)
                    If Not grdDt Is Nothing AndAlso grdDt.Rows.Count > 0 Then
                        'DataTable.DefaultViewを使ってソート・select後にgrdDt.AcceptChanges()で行が表示されなくなるという不具合が発生したので
                        '自動ソート(clsMTISelect)を休止して手動で対応している
                        'ヘッダの病歴番号は”入院”を表す」ので退院歴（HSP_FLG≠0）は削除
                        For i = grdDt.Rows.Count - 1 To 0 Step -1
                            ' Keeps a row only when HSP_FLG is non-null and its text is "0". A row
                            ' with HSP_FLG 1 or DBNull is deleted. The loop runs from the last
                            ' index to the first, so indexes not yet visited stay valid even if
                            ' Delete removes a row at once.
                            Dim dr As DataRow = grdDt.Rows(i)
                            If Not IsDBNull(dr("HSP_FLG")) _
                                        AndAlso dr("HSP_FLG").ToString = (0).ToString Then
                                'OK
                            Else
                                dr.Delete()
                            End If
                            dr = Nothing
                        Next
                        ' Commits the deletions so that rows marked as deleted leave the table
                        ' before it is sorted and bound to the grid.
                        grdDt.AcceptChanges()
                        grdDt.DefaultView.ApplyDefaultSort = True
                        ' The sort is applied to DefaultView after filtering. The grid binds to
                        ' that view, so rows appear in CST_SORT order.
                        grdDt.DefaultView.Sort = CST_SORT
                        '作成したDataSourceを設定
                        dgv008MEN010F040.DataSource = grdDt
                        '初期選択セルは未選択
                        dgv008MEN010F040.CurrentCell = Nothing
                    End If
                End Using
            End Using

            '新科歴番号へフォーカスを設定
            num006MEN010F040.Focus()

        Catch ex As Exception
            'エラー処理を行う
            ErrorProc(ex, True)
            ' Ends the Shown processing after reporting the error.
            EndProc4Shown()

        Finally
            cGridStyle = Nothing

        End Try

    End Sub
#End Region

#Region "セルダブルクリック時処理"
    '--------------------------------------------------------------------------------
    '　機能：一覧がダブルクリックされた時の処理
    '　引数：sender, e                              　：（省略）
    '　戻値：なし
    '　備考：
    '--------------------------------------------------------------------------------
    Private Sub dgv008MEN010F040_CellDoubleClick(sender As Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgv008MEN010F040.CellDoubleClick

        ' A double-click picks the row whose number becomes the old key. Any exception is reported
        ' here and not rethrown.
        log(XCM.clsSysMst.logLevel.START, "dgv008MEN010F040_CellDoubleClick", "一覧セルダブルクリック Start")

        Try
            '選択行の値を取得し、格納する
            SetCurrentCellNo()

        Catch ex As Exception
            'エラー処理を行う
            ErrorProc(ex, True)

        End Try
    End Sub
#End Region

#Region "選択番号取得処理"
    '--------------------------------------------------------------------------------
    '　機能：CurrentCellの該当行に対する番号を設定
    '　引数：なし
    '　戻値：なし
    '　備考：
    '--------------------------------------------------------------------------------
    Private Sub SetCurrentCellNo()

        log(XCM.clsSysMst.logLevel.DEBUG, "SetCurrentCellNo", "CurrentCellの該当行に対する番号を設定 Start")

        Try
            '----------------------------------------------------------------------------------------------------
            ' メディアステーション_仮入力_診療行為_科テーブル
            '----------------------------------------------------------------------------------------------------
            If dgv008MEN010F040.CurrentCell Is Nothing Then Exit Try
            ' Copies the number from the c01008MEN010F040 column of the current row into
            ' lbl004MEN010F040. GetTgtData and UpdTgtData read this label as @CH_NO and
            ' @CH_NO_OLD. When no cell is current, the label keeps its previous value.
            lbl004MEN010F040.Text = dgv008MEN010F040.Rows(dgv008MEN010F040.CurrentCell.RowIndex).Cells(c01008MEN010F040.Name).Value.ToString '科歴番号


        Catch ex As Exception

            Throw

        End Try

    End Sub
#End Region

#Region "件数取得処理"
    '--------------------------------------------------------------------------------
    '　機能：該当キーに対する件数を取得
    '　戻値：取得件数
    '　備考：
    '--------------------------------------------------------------------------------
    Private Function GetCount() As Integer

        ' Counts MTI_CH rows for this patient and stay that already use the new number in
        ' num006MEN010F040. For example, if the new number is 3 and CH_NO 3 exists, the result is
        ' 1 and ChkData stops the update.
        log(XCM.clsSysMst.logLevel.DEBUG, "GetCount", "該当キーに対する件数を取得 Start")

        '件数保存用宣言
        Dim iCount As Integer = 0

        Try
            ' This connection is separate from UpdNo's transaction, so the check and the update do
            ' not share locks.
            Using cDB As New XCM.clsDB(XCM.clsSysMst.ctlConfigData)
                Using dt As New DataTable
                    With cDB
                        .setSQLDa("SELECT COUNT(A.CH_NO) AS COUNT" & _
                                " FROM MTI_CH AS A" & _
                                " WHERE A.PATIENT_NO = @PATIENT_NO" & _
                                " AND A.HSP_HISTORY_NO = @HSP_HISTORY_NO" & _
                                " AND A.CH_NO = @CH_NO", False)
                        '患者番号
                        .setParamDa("@PATIENT_NO", 5)
                        .setValDa("@PATIENT_NO", PatientNo)
                        '入退院歴番号
                        .setParamDa("@HSP_HISTORY_NO", 0)
                        .setValDa("@HSP_HISTORY_NO", HspHistoryNo)
                        '科歴番号
                        .setParamDa("@CH_NO", 0)
                        ' The new number is converted with CInt here. An exception from CInt goes
                        ' up to ChkData's caller.
                        .setValDa("@CH_NO", CInt(num006MEN010F040.Text))

                        'SQL実行
                        .execQueryDa(dt)

                        '件数をカウント
                        If Not dt Is Nothing AndAlso dt.Rows.Count > 0 Then
                            ' The COUNT alias is read from the first row. If no row comes back,
                            ' the result stays 0.
                            iCount = CInt(dt.Rows(0)("COUNT").ToString)
                        End If
                    End With
                End Using
            End Using

        Catch ex As Exception
            '呼び出し元のエラー処理にて例外
            Throw

        End Try

        GetCount = iCount
    End Function
#End Region

#Region "番号更新処理"
    '--------------------------------------------------------------------------------
    '　機能：番号更新
    '　戻値：なし
    '--------------------------------------------------------------------------------
    Private Sub UpdNo()

        ' Runs one transaction over every table in UPD_TBL. For each table, GetTgtData locks the
        ' rows that carry the old number, and UpdTgtData moves them to the new number only when at
        ' least one row was found.
        log(XCM.clsSysMst.logLevel.DEBUG, "UpdNo", "番号更新 Start")

        '対象データ
        Dim ArrList As ArrayList

        Try
            'Update用変数初期化
            pUpdUserCd = _userID
            ' The user and time are taken once, so every table gets the same audit values.
            pUpdDt = Now

            Using cDB As New XCM.clsDB(XCM.clsSysMst.ctlConfigData)
                With cDB
                    '----------------------------------------------------------------------------------------------------
                    'トランザクション開始
                    '----------------------------------------------------------------------------------------------------
                    .ctlTran(0)

                    Try
                        '更新対象ごとにUpdate実行
                        For Each sTblNm In UPD_TBL
                            ' Passes the open transactional cDB to GetTgtData, so the row locks
                            ' are held until commit or rollback.
                            ArrList = GetTgtData(cDB, sTblNm)
                            ' A table with no rows for the old number is skipped, and no UPDATE is
                            ' issued for it.
                            If ArrList.Count = 0 Then Continue For
                            UpdTgtData(cDB, sTblNm)
                        Next

                        'コミット
                        .ctlTran(1)
                    Catch ex As Exception
                        ' Rollback runs only while a transaction is still open, such as after a
                        ' failed lock or update. The exception is then rethrown to UpdProc's
                        ' caller.
                        If .statTran Then
                            'ロールバック
                            .ctlTran(2)
                        End If
                        '呼び出し元のエラー処理にて例外
                        Throw
                    End Try
                End With
            End Using
        Catch ex As Exception
            '呼び出し元のエラー処理にて例外
            Throw
        Finally
            ' The list from the last table is only needed for its Count, so it is released here.
            ArrList = Nothing
        End Try
    End Sub
#End Region

#Region "対象データ取得処理"
    '--------------------------------------------------------------------------------
    '　Description   :更新対象テーブル取得
    '　Arg           :ref db                        :（I）DBオブジェクト
    '　            :                              ：（I）sTblNm　テーブル名
    '　Return        :取得したデータセット
    '　備考：
    '--------------------------------------------------------------------------------
    Private Function GetTgtData(ByRef db As XCM.clsDB, sTblNm As String) As ArrayList

        ' Returns the key rows of sTblNm that match this patient, stay and old number, read as
        ' datMEN010F040_KeyRec items. UpdNo uses only how many rows come back.
        log(XCM.clsSysMst.logLevel.DEBUG, "GetTgtData", "対象テーブル取得 Start")

        Try
            '戻値設定処理
            GetTgtData = New ArrayList(0)

            ' The SQL Server hints UPDLOCK and ROWLOCK lock the matched rows until the transaction
            ' ends. NOWAIT makes the query fail at once if another session holds them, and UpdNo
            ' then rolls back.
            With db

                '----------------------------------------------------------------------------------------------------
                'テーブル取得
                '----------------------------------------------------------------------------------------------------
                'クエリ文字列の設定
                .setSQL(("SELECT" _
                   & " A.PATIENT_NO" _
                   & ", A.HSP_HISTORY_NO" _
                   & ", A.CH_NO" _
                   & " FROM テーブル名 AS A " _
                   & " WITH(UPDLOCK,ROWLOCK,NOWAIT) " _
                   & " WHERE A.PATIENT_NO = @PATIENT_NO" _
                   & " AND A.HSP_HISTORY_NO = @HSP_HISTORY_NO" _
                   & " AND A.CH_NO = @CH_NO") _
                     .Replace("テーブル名", sTblNm) _
                    , False)
                '患者番号
                .setParam("@PATIENT_NO", 5)
                .setVal("@PATIENT_NO", PatientNo)
                '入退院歴番号
                .setParam("@HSP_HISTORY_NO", 0)
                .setVal("@HSP_HISTORY_NO", HspHistoryNo)
                '科歴番号
                .setParam("@CH_NO", 0)
                ' The old number comes from the label, which is either the constructor value or
                ' the last grid row picked.
                .setVal("@CH_NO", CInt(lbl004MEN010F040.Text))


                'クエリ実行
                .execQuery(GetType(datMEN010F040_KeyRec), GetTgtData)
            End With

        Catch ex As Exception

            Throw

        End Try

    End Function
#End Region

#Region "対象テーブル更新処理"
    '--------------------------------------------------------------------------------
    '　機能：該当キーに対する値を更新します
    '　引数1：db    -（I）データベースオブジェクト
    '　　　2：sTblNm　テーブル名
    '　戻値：                               　　：（なし）
    '--------------------------------------------------------------------------------
    Private Sub UpdTgtData(ByRef db As XCM.clsDB, sTblNm As String)

        ' Rewrites CH_NO from the old number in lbl004 to the new number in num006 for this
        ' patient and stay in sTblNm. It also stamps the user and time captured by UpdNo. It runs
        ' inside UpdNo's open transaction.
        log(XCM.clsSysMst.logLevel.DEBUG, "UpdTgtData", "対象テーブル更新 Start")

        Try

            With db
                'クエリ文字列の設定
                .setSQL(("UPDATE テーブル名 " _
                    & " SET CH_NO=@CH_NO_NEW" _
                    & " ,LASTUPDUSER_CD=@LASTUPDUSER_CD" _
                    & " ,LASTUPD_DT=@LASTUPD_DT" _
                    & " WHERE PATIENT_NO = @PATIENT_NO" _
                    & " AND HSP_HISTORY_NO = @HSP_HISTORY_NO" _
                    & " AND CH_NO = @CH_NO_OLD") _
                     .Replace("テーブル名", sTblNm) _
                    , False)

                '患者番号
                .setParam("@PATIENT_NO", 5)
                .setVal("@PATIENT_NO", PatientNo)
                '入退院歴番号
                .setParam("@HSP_HISTORY_NO", 0)
                .setVal("@HSP_HISTORY_NO", HspHistoryNo)
                '科歴番号
                .setParam("@CH_NO_OLD", 0)
                ' The old and new numbers are read from the controls on every call. Each table
                ' therefore uses the same pair, as long as the controls do not change during the
                ' loop.
                .setVal("@CH_NO_OLD", CInt(lbl004MEN010F040.Text))
                '新科歴番号
                .setParam("@CH_NO_NEW", 0)
                ' The new number is the same value that GetCount checked against MTI_CH.
                .setVal("@CH_NO_NEW", CInt(num006MEN010F040.Text))
                '最終更新者コード
                .setParam("@LASTUPDUSER_CD", 5)
                .setVal("@LASTUPDUSER_CD", pUpdUserCd)
                '最終更新時刻
                .setParam("@LASTUPD_DT", 2)
                ' This is the same timestamp for every table in one UpdNo run.
                .setVal("@LASTUPD_DT", pUpdDt)

                'SQL実行
                Dim i As Integer = .execNonQuery()

            End With
        Catch ex As Exception

            Throw

        End Try
    End Sub
#End Region

#Region "Enterキー押下処理"
    '--------------------------------------------------------------------------------
    '　機能：Enterキー押下処理
    '　戻値：False  - 終了しない／True  - 終了する
    '--------------------------------------------------------------------------------
    Public Overrides Function EnterProc() As Boolean

        ' When the grid has focus, Enter selects the current row as the old key and returns False,
        ' so the form stays open. In any other control, the base class handles Enter.
        log(XCM.clsSysMst.logLevel.START, "EnterProc", "Enterキー押下処理 Start")

        Try
            '一覧でEnterはCurrentcell更新
            If Me.ActiveControl.Name = Me.dgv008MEN010F040.Name Then
                SetCurrentCellNo()
            Else
                Return MyBase.EnterProc()
            End If

            ' Reached only from the grid branch.
            Return False

        Catch ex As Exception
            Throw

        End Try

    End Function
#End Region

#Region "更新前チェック処理"
    '--------------------------------------------------------------------------------
    '　機能：更新前チェック処理
    '　引数：
    '　戻り: True  - 更新可／False - 更新不可
    '　備考: 
    '--------------------------------------------------------------------------------
    Public Overrides Function PreUpdChkData() As Boolean

        ' Returns the result of ValidateChildren. The update goes ahead only when every child
        ' control passes its own validation.
        log(XCM.clsSysMst.logLevel.DEBUG, "PreUpdChkData", "更新前チェック処理 Start")

        '-------------------------------------------------------------------------------
        '１．変数宣言
        '-------------------------------------------------------------------------------
        'チェック結果用
        Dim bRet As Boolean = False
        '-------------------------------------------------------------------------------

        Try
            'コントロールの検証を実行
            bRet = Me.ValidateChildren()

        Catch ex As Exception
            Throw


        End Try

        Return bRet

    End Function

    '--------------------------------------------------------------------------------
    '　機能：更新前の確認処理
    '　引数：                                        ：（なし）
    '　戻値：Windowsフォーム　MsgBoxResult列挙型
    '　備考：
    '--------------------------------------------------------------------------------
    Public Overrides Function PreUpdConfirm() As MsgBoxResult

        ' Always returns No. The confirmation the user actually sees is the Q0005 question asked
        ' inside UpdProc.
        Return MsgBoxResult.No

    End Function
#End Region

#Region "チェック処理"
    '--------------------------------------------------------------------------------
    '　機能：チェック処理
    '　戻値：チェック結果（True:チェックOK  False:チェックNG）
    '　備考：
    '--------------------------------------------------------------------------------
    Public Overrides Function ChkData() As Boolean

        ' First checks that the new number is not empty. It then rejects a number that GetCount
        ' finds in MTI_CH. Returns True only when both checks pass.
        log(XCM.clsSysMst.logLevel.DEBUG, "ChkData", "チェック処理 Start")

        '変数定義
        Dim bRet As Boolean = False

        Try
            '存在チェック
            If String.IsNullOrEmpty(Me.num006MEN010F040.Text) Then
                ' Adds the error to the list tied to the new-number box, then calls nextErrForm.
                ' ChkData returns False without querying the database.
                Call addErrList("E0001", Me.num006MEN010F040.Name, "新科歴番号", Nothing)
                Call nextErrForm()
                Exit Try
            End If

            ' A count of 1 or more means the new number is already in use for this stay. E0020 is
            ' shown and the result stays False.
            If GetCount() > 0 Then
                Call showMsg("E0020", New String() {"存在しない番号に", Nothing})
                Exit Try
            End If

            bRet = True
        Catch ex As Exception
            Throw

        End Try

        Return bRet

    End Function
#End Region

#Region "更新処理"
    '--------------------------------------------------------------------------------
    '　機能：更新処理
    '　戻値：True     - 処理完了
    '　　　：False   - 処理失敗
    '--------------------------------------------------------------------------------
    Public Overrides Function UpdProc() As Boolean

        log(XCM.clsSysMst.logLevel.DEBUG, "UpdProc", "更新処理 Start")

        ' Returns False when the user answers No to Q0005, and nothing is written. Returns True
        ' only after UpdNo has committed. Exceptions from UpdNo are rethrown.
        Try
            '変数の初期化
            UpdProc = False

            '確認メッセージ
            'キャンセルの場合は終了
            If confMsg("Q0005", New String() {"科歴番号を変更", Nothing}) = MsgBoxResult.No Then Exit Function

            '番号更新
            UpdNo()

            ' Reached only after UpdNo returned, which means the transaction was committed.
            UpdProc = True

        Catch ex As Exception

            '呼び出し元のエラー処理にて例外
            Throw

        End Try

    End Function
#End Region

#Region "更新後処理"
    '--------------------------------------------------------------------------------
    '　機能：更新後処理
    '　引数：                                        ：（なし）
    '　戻値：True     - 処理完了
    '　　　：False   - 処理失敗
    '　備考：
    '--------------------------------------------------------------------------------
    Public Overrides Function AfterUpdProc() As Boolean

        ' Marks the form result as OK so the caller knows numbers were changed, then ends the form
        ' through EndProc.
        log(XCM.clsSysMst.logLevel.DEBUG, "AfterUpdProc", "更新後処理 Start")

        AfterUpdProc = False

        Try
            '戻り値設定
            Me.FormReturn = XCM.frmBase.Enum_FormReturn.OK

            ' Called after FormReturn is set, so the OK result is already in place when the form
            ' ends.
            EndProc()

            AfterUpdProc = True

        Catch ex As Exception
            Throw


        End Try

    End Function
#End Region

#Region "クロース時処理"
    '--------------------------------------------------------------------------------
    '　機能：クロース時処理
    '　引　数：以下のように定義する
    '　　　　（I） bCancel - キャンセルフラグ
    '　戻り値：
    '　備　考：
    '--------------------------------------------------------------------------------
    Public Overrides Sub ClosedProc(ByVal bCancel As Boolean)

        ' When closing was cancelled, nothing is done and the grid binding stays as it is.
        ' Otherwise the grid is unbound before the base cleanup runs. Errors here go to ErrorProc
        ' instead of being thrown.
        If bCancel Then
            'キャンセルされている場合は終了
        Else
            Try
                ' The grid is unbound before base cleanup, so it no longer refers to the history
                ' table.
                dgv008MEN010F040.DataSource = Nothing

                MyBase.ClosedProc(bCancel)

            Catch ex As Exception
                'エラー処理
                ErrorProc(ex, True)

            Finally
            End Try
        End If

    End Sub
#End Region

End Class
