' Part of a form that edits a list of rows held in datMtiOpe, shown in dgv001MEN050F010, with
' attached doctor rows in datMtiOpeDoctor. AddNewRow and AddOpeOneRec both choose a serial number
' from the grid's last row. They either reuse a blank placeholder row (AddCol4NewRow = "9") or
' append a new one. Both then reposition the grid through srhSerialNo and store the serial in
' pNowSerialNo, which selcmbKbn_DefIndex and setBunruiCode read later. Closing saves two combo
' texts and a header checkbox in entry mode, and showReferenceMode locks every editor for
' read-only use.
Option Explicit On

Imports XSP
Imports XCM.clsConst

Partial Public Class MEN050F010
    Inherits MEN000F040

#Region "コントロールEventListenerメソッド"

    '##### 2021/03/18 #Resolve 現象３の不具合の対応
#Region "コード変更後に移動すると元に戻る対応"

    '******************************************************************************
    '>>>処理概要 :  対応病名コンボチェック後処理
    '<<<戻り値   :
    '###改訂履歴 : 2021/03/18
    '******************************************************************************
    Private Sub cmb057MEN050F010_Validated(sender As Object, e As EventArgs) Handles cmb057MEN050F010.Validated

        ' Runs when the focus leaves the combo for the matching disease code. An empty combo must
        ' not leave the code details of the previous selection behind.
        log(XCM.clsSysMst.logLevel.Start, System.Reflection.MethodInfo.GetCurrentMethod.Name, "対応病名コンボチェック後処理 Start")
        Try
            ' Skips the handler only when the skip flag is set and the combo no longer holds
            ' focus. Validation that fires while the user is still inside the combo is always
            ' processed.
            If (ValidatedSkip = True) AndAlso (cmb057MEN050F010.ContainsFocus = False) Then Return

            '対応病名ＭＧＲコードに値設定なし時
            If String.IsNullOrEmpty(cmb057MEN050F010.Text) Then

                ' Clearing these three together keeps them consistent. A blank combo means no
                ' matching disease, so the outcome code and management division become Nothing and
                ' the management number falls back to 0.
                pNowSptDiseaseOutcomeCd = Nothing
                pNowSptDiseaseMngDiv = Nothing
                pNowSptDiseaseMngNo = 0

            End If

        Catch ex As Exception
            ' The exception is not rethrown, so a failure here is reported through ErrorProc and
            ' does not stop the focus change.
            ErrorProc(ex, True)

        End Try
    End Sub

#End Region
    '##### 2021/03/18 #Resolve 現象３の不具合の対応

#Region "ファンクション"
    '******************************************************************************
    '>>>処理概要 : 終了時処理
    '<<<戻り値   :
    '###改訂履歴 : 2012/11/15
    '******************************************************************************
    Private Sub MEN050F010_FormClosing(sender As Object, _
                                      e As FormClosingEventArgs) _
                                  Handles Me.FormClosing

        ' Saves the user's last choices and then runs the shared close steps. ClosedProc always
        ' runs last, with the final cancel state.
        log(XCM.clsSysMst.logLevel.Info, "MEN050F010_FormClosing", "手術登録＿終了処理 Start")

        Dim aSaveList As ArrayList = Nothing   'セーブ内容退避
        Dim aChkFlg As Integer
        Try

            ' If the load failed or another handler already cancelled the close, nothing is saved
            ' and ClosingProc is skipped. The Finally block still calls ClosedProc with e.Cancel =
            ' True.
            If LoadError = True OrElse _
                e.Cancel = True Then


                Exit Try
            End If

            ' Last values are remembered only in entry mode. Other modes close without touching
            ' the saved settings.
            If ExeMode = Enum_ExeMode.eEntry Then

                aSaveList = New ArrayList
                With cmb022MEN000F040
                    aSaveList.Add(New DictionaryEntry(.Name, .Text))
                End With
                With cmb024MEN000F040
                    aSaveList.Add(New DictionaryEntry(.Name, .Text))
                End With

                ' Checks that the header control exists and is a BT_CheckBox before casting. A
                ' grid without that header control saves only the two combo texts.
                If Not TryCast(mlr072MEN050F010.HeaderControls("chk003MEN050C010"), XCM.BT_CheckBox) Is Nothing Then
                    With CType(mlr072MEN050F010.HeaderControls("chk003MEN050C010"), XCM.BT_CheckBox)
                        If .Checked = True Then
                            ' CType(True, Integer) is -1 in Visual Basic, so a checked box is
                            ' saved as the string "-1" and an unchecked one as "0".
                            aChkFlg = CType(True, Integer)
                        Else
                            aChkFlg = CType(False, Integer)
                        End If
                        ' Each saved entry pairs a control name with its text, for example
                        ' cmb022MEN000F040's Name with its current Text. This lets SaveLastValue
                        ' store them under this form's name.
                        aSaveList.Add(New DictionaryEntry(.Name, aChkFlg.ToString))
                    End With
                End If

                ' SaveLastValue runs before ClosingProc, so the values are stored even if the
                ' later close steps fail.
                SaveLastValue(aSaveList, Me.Name, True)
            End If


            ' ClosingProc runs whether or not the form is in entry mode, as long as loading
            ' succeeded and the close was not already cancelled.
            ClosingProc()

        Catch ex As Exception
            ' Setting Cancel on any failure keeps the form open. ClosedProc in the Finally block
            ' then receives True.
            e.Cancel = True
            ErrorProc(ex, True)

        Finally

            ' ClosedProc runs on every path, including the early exit and the error path. It
            ' receives whether the close is going ahead.
            ClosedProc(e.Cancel)
            aChkFlg = 0
            aSaveList = Nothing

        End Try

    End Sub

    '******************************************************************************
    '>>>処理概要 : コントロール名の設定
    '<<<戻り値   :
    '###改訂履歴 : 2012/06/08
    '******************************************************************************
    Private Sub setControlName()

        ' Records, for each item ID of clsMEN010F060, the name of the control on this form that
        ' holds that item. If a new input field is added, it must also be registered here under
        ' its Enum_Control_ID. Any error is rethrown to the caller.
        log(XCM.clsSysMst.logLevel.Start, "setControlName", "コントロール名の設定 Start")

        Try
			 '手術区分
			cliMEN010F060.ControlName(clsMEN010F060.Enum_Control_ID.OPE_DIV) = cmb003MEN050F010.Name
			'計画緊急区分
			cliMEN010F060.ControlName(clsMEN010F060.Enum_Control_ID.PLAN_EMERGENCY_CD) = cmb006MEN050F010.Name
			'タイムアウトチェック
			cliMEN010F060.ControlName(clsMEN010F060.Enum_Control_ID.TIME_OUT_FLG) = chk008MEN050F010.Name
			'ICD9CMコード
			cliMEN010F060.ControlName(clsMEN010F060.Enum_Control_ID.ICD9CM_CD) = cmb010MEN050F010.Name
			'手術名称
			cliMEN010F060.ControlName(clsMEN010F060.Enum_Control_ID.OPE_NM) = txt011MEN050F010.Name
			'手術点数コード
			cliMEN010F060.ControlName(clsMEN010F060.Enum_Control_ID.SCORE_CD) = txt014MEN050F010.Name
			'手術年月日
			cliMEN010F060.ControlName(clsMEN010F060.Enum_Control_ID.OPE_DT) = dte017MEN050F010.Name
			'手術時刻
			cliMEN010F060.ControlName(clsMEN010F060.Enum_Control_ID.OPE_TIME) = msk018MEN050F010.Name
			'終了年月日
			cliMEN010F060.ControlName(clsMEN010F060.Enum_Control_ID.END_DT) = dte020MEN050F010.Name
			'終了時刻
			cliMEN010F060.ControlName(clsMEN010F060.Enum_Control_ID.END_TIME) = msk021MEN050F010.Name
			'手術所要時間
			cliMEN010F060.ControlName(clsMEN010F060.Enum_Control_ID.OPE_REQUIRED_TIME) = msk023MEN050F010.Name
			'ＡＳＡ-PS分類
			cliMEN010F060.ControlName(clsMEN010F060.Enum_Control_ID.ASA_PS_GRP_CD) = cmb033MEN050F010.Name
			'麻酔区分1
			cliMEN010F060.ControlName(clsMEN010F060.Enum_Control_ID.ANESTHESIA_DIV1) = cmb036MEN050F010.Name
			'麻酔区分2
			cliMEN010F060.ControlName(clsMEN010F060.Enum_Control_ID.ANESTHESIA_DIV2) = cmb039MEN050F010.Name
			'麻酔時間
			cliMEN010F060.ControlName(clsMEN010F060.Enum_Control_ID.ANESTHESIA_TIME) = msk042MEN050F010.Name
			'出血量
			cliMEN010F060.ControlName(clsMEN010F060.Enum_Control_ID.BLEEDING_VOLUME) = num044MEN050F010.Name
			'輸血量
			cliMEN010F060.ControlName(clsMEN010F060.Enum_Control_ID.BLOOD_TRAN_VOLUME) = num047MEN050F010.Name
			'術後合併症チェック
			cliMEN010F060.ControlName(clsMEN010F060.Enum_Control_ID.AFTER_OPE_CMPC_CHK) = cmb050MEN050F010.Name
			'術前日数
			cliMEN010F060.ControlName(clsMEN010F060.Enum_Control_ID.PRE_OPE_DAYS) = num053MEN050F010.Name
			'術後日数
			cliMEN010F060.ControlName(clsMEN010F060.Enum_Control_ID.AFTER_OPE_DAYS) = num055MEN050F010.Name
			'対応病名ＭＧＲコード
			cliMEN010F060.ControlName(clsMEN010F060.Enum_Control_ID.SPT_DISEASE_ICD10_CD) = cmb057MEN050F010.Name
			'手術回数区分
			cliMEN010F060.ControlName(clsMEN010F060.Enum_Control_ID.OPE_COUNT_CD) = cmb060MEN050F010.Name
			'手術部位必須コード
			cliMEN010F060.ControlName(clsMEN010F060.Enum_Control_ID.OPE_PART_CD) = cmb063MEN050F010.Name
			'助手区分1
			cliMEN010F060.ControlName(clsMEN010F060.Enum_Control_ID.ASST_DIV1) = cmb066MEN050F010.Name
			'助手区分2
			cliMEN010F060.ControlName(clsMEN010F060.Enum_Control_ID.ASST_DIV2) = cmb069MEN050F010.Name
			'備考下限
			cliMEN010F060.ControlName(clsMEN010F060.Enum_Control_ID.REMARKS1) = txt075MEN050F010.Name
			'備考上限
			cliMEN010F060.ControlName(clsMEN010F060.Enum_Control_ID.REMARKS2) = num077MEN050F010.Name

		Catch ex As Exception
            ' Rethrown unchanged so the caller's ErrorProc handles it. The mapping may then be
            ' only partly filled.
            Throw
        End Try
    End Sub

    '******************************************************************************
    '>>>処理概要 : 表示切替_参照処理
    '<<<戻り値   :
    '###改訂履歴 : 2012/06/14
    '******************************************************************************
    Private Sub showReferenceMode()

        ' Switches the form to read-only. Buttons that add, delete, copy or reorder rows are
        ' hidden, and every input field and the doctor grid are made non-editable. A field added
        ' to the form must also be locked here, or it stays editable in reference mode.
        log(XCM.clsSysMst.logLevel.Start, "showReferenceMode", "表示切替_参照処理 Start")

        Try

			'新規ボタン 
			btn004MEN000F010.Visible = False
			'削除ボタン 
			btn005MEN000F010.Visible = False
			'手術名称検索パネル
			pnl020MEN000F040.Visible = False
			'過去データコピーボタン
			btn011MEN000F010.Visible = False
			'下ヘレギュラーボタン
			btn013MEN000F010.Visible = False
			'治療区分編集ボタン
			btn014MEN000F010.Visible = False
			'上へボタン 
			btn008MEN000F010.Visible = False
			'下へボタン 
			btn009MEN000F010.Visible = False
			'分類検索パネル
			pnl019MEN000F040.Visible = False
			'手術区分
			cmb003MEN050F010.CanInput = False
			'計画緊急区分
			cmb006MEN050F010.CanInput = False
			'タイムアウトチェック
			chk008MEN050F010.CanInput = False
			'ICD9CMコード
			cmb010MEN050F010.CanInput = False
			'手術名称
			txt011MEN050F010.CanInput = False
			'手術点数コード
			txt014MEN050F010.CanInput = False
			'手術年月日
			dte017MEN050F010.CanInput = False
			'手術時刻
			msk018MEN050F010.CanInput = False
			'終了年月日
			dte020MEN050F010.CanInput = False
			'終了時刻
			msk021MEN050F010.CanInput = False
			'手術所要時間
			msk023MEN050F010.CanInput = False
			'ＡＳＡ-PS分類
			cmb033MEN050F010.CanInput = False
			'麻酔時間
			msk042MEN050F010.CanInput = False
			'術後合併症チェック
			cmb050MEN050F010.CanInput = False
			'手術回数区分
			cmb060MEN050F010.CanInput = False
			'麻酔区分1
			cmb036MEN050F010.CanInput = False
			'出血量
			num044MEN050F010.CanInput = False
			'術前日数
			num053MEN050F010.CanInput = False
			'手術部位必須コード
			cmb063MEN050F010.CanInput = False
			'麻酔区分2
			cmb039MEN050F010.CanInput = False
			'輸血量
			num047MEN050F010.CanInput = False
			'術後日数
			num055MEN050F010.CanInput = False
			'助手区分1
			cmb066MEN050F010.CanInput = False
			'対応病名ＭＧＲコード
			cmb057MEN050F010.CanInput = False
			'助手区分2
			cmb069MEN050F010.CanInput = False
			'備考下限
			txt075MEN050F010.CanInput = False
			'備考上限
			num077MEN050F010.CanInput = False
			'出力ボタン 2012/07/18 インタフェース仕様書№-23_帳票印刷要件定義書№-23
			btn009MEN050F010.CanInput = False
			'確定ボタン
			btn022MEN050F010.CanInput = False
			'下へレギュラーボタン
			btn052MEN050F010.CanInput = False
			'下へエマージェンシーボタン
			btn054MEN050F010.CanInput = False
			'複数術者補足機能ボタン追加 2012/07/09 インタフェース仕様書№-19_帳票印刷要件定義書№-19
			btn073MEN050F010.Visible = False
			'過去入力データ複写ボタン(ダイアログ処理)追加 2012/07/09 インタフェース仕様書№-19_帳票印刷要件定義書№-19
			btn012MEN050F010.Visible = False
			'術者
			mlr072MEN050F010.CanInput = False
			'選択チェックボックス 参照モードの時にはチェックボックスを入力不可にする 2012/07/09 インタフェース仕様書№-19_帳票印刷要件定義書№-19
			mlr072MEN050F010.HeaderControls("chk003MEN050C010").Visible = False

        Catch ex As Exception
            ' Rethrown so the caller can stop loading the form when locking fails.
            Throw
        End Try
    End Sub

    '******************************************************************************
    '>>>処理概要 : 新規レコード追加処理
    '<<<戻り値   :
    '            :  aOpeNmOneRec 手術名称検索時に該当のレコードがある時はそれを渡す
    '            :   ※ OperationNameSearch標準View で１レコード選択した結果をそのまま渡す
    '###改訂履歴 : 2012/06/26
    '###改訂履歴 : 2012/06/28
    '###改訂履歴 : 2012/07/09
    '******************************************************************************
    Private Sub AddNewRow(Optional aOpeNmOneRec As datMTM_OPE_NM_OneRec = Nothing, _
                          Optional ByRef aAddSeq As Integer = 0)

        ' Puts a row into datMtiOpe either as a blank placeholder (no argument) or filled from a
        ' selected search record. aAddSeq is passed by reference so a caller adding several
        ' records gets a running count.
        log(XCM.clsSysMst.logLevel.Start, "AddNewRow", "新規レコード追加処理 Start")

        Dim aDataGridViewRow As DataGridViewRow = Nothing   '対象のデータグリッドビュー行
        Dim aDataRowView As DataRowView = Nothing           '対象のデータグリッドビュー行にバインドされているデータローオブジェクト
        Dim aDataRow As DataRow = Nothing                   '対象の行
        Dim aSerialNo As Integer = 0
        Dim aFoundRowIndex As Integer = 0
        Dim aOpeKbn As String = String.Empty                '## 手術区分
        Dim aOpeKbnRnm As String = String.Empty             '## 手術区分略称
        Dim aOpeKbnName As String = String.Empty            '## 手術区分名称
        Dim aOpeKbnFixedCd As String = String.Empty         '## 手術区分固定コード
        Dim aOpeKbnDspOrder As Integer? = Nothing           '## 手術区分表示順

        Try

            ' The next serial is based on the grid's last displayed row. An empty grid starts from
            ' 0, so the first new row gets serial 1.
            If dgv001MEN050F010.Rows.Count = 0 Then
                aSerialNo = 0
            Else
                ' Reads the serial number cell of the last grid row. If that row holds 3, the
                ' lookup below is for serial 3.
                aSerialNo = CType(dgv001MEN050F010.Rows(dgv001MEN050F010.Rows.Count - 1).Cells(CONTROL_C01001MEN050F010).Value, Integer)
            End If

            'シリアル№検索（必須）
            aFoundRowIndex = srhSerialNo(aSerialNo, True, True)
            ' srhSerialNo returns a negative index when no row has that serial. In that case a
            ' fresh DataRow is created and given the next number, for example 0 becomes 1.
            If aFoundRowIndex < 0 Then
                '## 新しいレコードを追加
                aDataRow = datMtiOpe.NewRow()
                ' Only a new row takes the next serial. A reused placeholder keeps its own number.
                aSerialNo += 1
            Else
                aDataGridViewRow = dgv001MEN050F010.Rows(aFoundRowIndex)
                aDataRowView = CType(aDataGridViewRow.DataBoundItem, DataRowView)
                aDataRow = aDataRowView.Row
                ' Only a row marked "9", which this method leaves as an unfilled placeholder, is
                ' reused. A filled row, for example one with serial 3 marked "1", is left alone,
                ' and a new row with serial 4 is made instead.
                If aDataRow.Item("AddCol4NewRow").ToString <> "9" Then
                    aFoundRowIndex = -1 '新規扱い
                    aDataRow = datMtiOpe.NewRow()
                    aSerialNo += 1
                Else
                    ' BeginEdit on the reused row is paired with EndEdit further down, so its
                    ' field changes are committed together.
                    aDataRow.BeginEdit()
                End If
            End If

            ' Set on both paths. For a reused row this rewrites the same value.
            aDataRow.Item("OPE_SERIAL_NO") = aSerialNo

            '手術名称検索画面から新規追加の場合は、キー項目などを設定する
            If Not aOpeNmOneRec Is Nothing Then


                ' The key columns come from the form's current patient, history and chain values,
                ' and are set only when a search record is given. A placeholder row is left
                ' without them.
                aDataRow.Item("PATIENT_NO") = PatientNo
                aDataRow.Item("HSP_HISTORY_NO") = HspHistoryNo
                aDataRow.Item("CH_NO") = ChNo

                '手術区分取得
                cliMENCOMMON.selectCodeKbnDefIndex(CType(cmb003MEN050F010.DataSource, DataTable), _
                                                   aSerialNo, aOpeKbn, aOpeKbnName, aOpeKbnRnm, aOpeKbnFixedCd, aOpeKbnDspOrder, clsMENCOMMON.Enum_ScrKind.eOpe)

                ' The division values come from selectCodeKbnDefIndex, which is asked for the
                ' default division for this serial and fills the ByRef locals. Its Nothing display
                ' order is stored as DBNull below.
                aDataRow.Item("OPE_DIV") = aOpeKbn
                aDataRow.Item("OPE_DIV_RNM") = aOpeKbnRnm
                aDataRow.Item("OPE_DIV_NM") = aOpeKbnName
                aDataRow.Item("OPE_DIV_FIXED_CD") = aOpeKbnFixedCd
                ' A nullable Integer cannot go straight into a DataRow, so a missing display order
                ' is written as DBNull.Value.
                aDataRow.Item("OPE_DIV_DSPORDER") = If(aOpeKbnDspOrder.HasValue, aOpeKbnDspOrder.Value, DBNull.Value)

                aDataRow.Item("ICD9CM_CD") = aOpeNmOneRec.ICD9CM1_CD
                aDataRow.Item("OPE_NM") = aOpeNmOneRec.OPE_KANJI
                aDataRow.Item("SCORE_CD") = aOpeNmOneRec.K_CD

                aDataRow.Item("L_GRP_CD") = aOpeNmOneRec.L_GRP_CD
                aDataRow.Item("M_GRP_CD") = aOpeNmOneRec.M_GRP_CD
                aDataRow.Item("DIGS3_GRP_CD") = aOpeNmOneRec.DIGS3_GRP_CD
                aDataRow.Item("HSP_OPE_CD") = aOpeNmOneRec.HSP_OPE_CD
                aDataRow.Item("MNG_DIV") = aOpeNmOneRec.MNG_DIV
                aDataRow.Item("MNG_NO") = aOpeNmOneRec.MNG_NO

                ' Creation and update times are both set to the same moment of adding. The login
                ' ID records who made the row.
                aDataRow.Item("NEW_REG_DT") = Now()
                aDataRow.Item("LASTUPDUSER_CD") = XCM.clsSysMst.getLoginId()
                aDataRow.Item("LASTUPD_DT") = Now()
                ' Each filled row gets the next sequence number. Three records added in one call
                ' with aAddSeq starting at 0 get AddCol4RowSeq 1, 2 and 3.
                aAddSeq += 1
                aDataRow.Item("AddCol4NewRow") = "1"
                aDataRow.Item("AddCol4RowSeq") = aAddSeq
            Else
                ' "9" marks a blank row that a later call to AddNewRow or AddOpeOneRec may fill in
                ' place instead of adding another row.
                aDataRow.Item("AddCol4NewRow") = "9"
            End If

            ' A negative index means the row was created here and must be added to the table.
            ' Otherwise the reused row only needs its edit committed.
            If aFoundRowIndex < 0 Then
                '登録処理
                datMtiOpe.Rows.Add(aDataRow)
            Else
                ' Commits the changes made since BeginEdit on the reused placeholder row.
                aDataRow.EndEdit()

            End If

            '上下ボタンの設定 (GridView selection changed イベント経由のUpDown変更処理の時を除く )
            cliMENCOMMON.dspUpDownButtonFace(dgv001MEN050F010, Me)

            ' pNowSerialNo becomes the current row for later steps, such as the default division
            ' choice and classification code handling.
            pNowSerialNo = aSerialNo

            ' Looks up the new serial again with the second flag False. The return value is
            ' discarded.
            Call srhSerialNo(pNowSerialNo, False, True)

        Catch ex As Exception

            Throw
        Finally

            aDataGridViewRow = Nothing
            aDataRowView = Nothing
            aDataRow = Nothing
            aSerialNo = 0
            aFoundRowIndex = 0
            aOpeKbn = Nothing
            aOpeKbnName = Nothing
            aOpeKbnDspOrder = Nothing
        End Try
    End Sub

    '******************************************************************************
    '>>>処理概要 : 過去データ追加処理
    '<<<戻り値   :
    '###改訂履歴 : 2012/07/03
    '******************************************************************************
    Private Sub AddOpeOneRec(aOneRec As datMTI_OPE_Return, _
                             ByRef aAddSeq As Integer)

        ' Adds one row copied from past data in aOneRec, together with its doctor rows. The target
        ' row is chosen by the same placeholder-or-new rule as AddNewRow. The row is always marked
        ' "1" and uses up one aAddSeq number.
        log(XCM.clsSysMst.logLevel.Start, "AddOpeOneRec", "過去データ追加処理 Start")

        Dim aDataGridViewRow As DataGridViewRow = Nothing   '対象のデータグリッドビュー行
        Dim aDataRowView As DataRowView = Nothing           '対象のデータグリッドビュー行にバインドされているデータローオブジェクト
        Dim aOpeDoctorOneRec As datMTI_OPE_DOCTOR_OneRec    '手術術者OneRecordオブジェクト
        Dim aOpePlusOneRec As datMTI_OPE_PLUS_OneRec                       '手術のOneRecordオブジェクト
        Dim aDataRow As DataRow = Nothing                   '対象の行
        Dim aDataRowList() As DataRow = Nothing                   '対象の行
        Dim aSerialNo As Integer = 0
        Dim aFoundRowIndex As Integer = 0

        Try

            ' The serial is taken from the last grid row, exactly as in AddNewRow. An empty grid
            ' gives serial 1 for the new row.
            If dgv001MEN050F010.Rows.Count = 0 Then
                aSerialNo = 0
            Else
                aSerialNo = CType(dgv001MEN050F010.Rows(dgv001MEN050F010.Rows.Count - 1).Cells(CONTROL_C01001MEN050F010).Value, Integer)
            End If

            'シリアル№検索（必須）
            aFoundRowIndex = srhSerialNo(aSerialNo, True, True)
            ' No row with that serial gives a new DataRow with the next serial. A found row is
            ' reused only if it is a "9" placeholder.
            If aFoundRowIndex < 0 Then
                '## 新しいレコードを追加
                aDataRow = datMtiOpe.NewRow()
                aSerialNo += 1
            Else
                aDataGridViewRow = dgv001MEN050F010.Rows(aFoundRowIndex)
                aDataRowView = CType(aDataGridViewRow.DataBoundItem, DataRowView)
                aDataRow = aDataRowView.Row
                ' A filled last row, for example serial 5 marked "1", is kept. The copied data
                ' then goes into a new row with serial 6.
                If aDataRow.Item("AddCol4NewRow").ToString <> "9" Then
                    aFoundRowIndex = -1 '新規扱い
                    aDataRow = datMtiOpe.NewRow()
                    aSerialNo += 1
                Else
                    aDataRow.BeginEdit()
                End If
            End If

            ' All operation fields below come from the record's OpePlusRec. The key columns come
            ' from the form's current patient, history and chain values rather than from the past
            ' record.
            aOpePlusOneRec = aOneRec.OpePlusRec

            '診療データ手術項目検索処理(datMTI_OPE_View)/診療データ手術項目検索(SELECT OPE_common)
            aDataRow.Item("OPE_SERIAL_NO") = aSerialNo                          '手術シリアル
            aDataRow.Item("NEW_REG_DT") = Now()                                 '登録処理日時
            aDataRow.Item("PATIENT_NO") = PatientNo                             '患者ID
            aDataRow.Item("HSP_HISTORY_NO") = HspHistoryNo                      '入院履歴番号
            aDataRow.Item("CH_NO") = ChNo                                       '手術内連番
            aDataRow.Item("LASTUPD_DT") = Now()           '最終更新日時
            aDataRow.Item("LASTUPDUSER_CD") = XCM.clsSysMst.getLoginId()        '最終更新者コード

            aDataRow.Item("OPE_DIV") = aOpePlusOneRec.OPE_DIV                   '手術区分
            aDataRow.Item("OPE_DIV_NM") = aOpePlusOneRec.OPE_DIV_NM             '手術区分名称
            aDataRow.Item("OPE_DIV_RNM") = aOpePlusOneRec.OPE_DIV_RNM           '手術区分略称
            aDataRow.Item("OPE_DIV_FIXED_CD") = aOpePlusOneRec.OPE_DIV_FIXED_CD '手術区分固定コード
            ' The display order is written only when present. A missing value leaves whatever the
            ' reused or new row already holds.
            If aOpePlusOneRec.OPE_DIV_DSPORDER.HasValue Then
                aDataRow.Item("OPE_DIV_DSPORDER") = aOpePlusOneRec.OPE_DIV_DSPORDER.Value '手術区分表示順
            End If

            '手術名称検索と同じ
            aDataRow.Item("ICD9CM_CD") = aOpePlusOneRec.ICD9CM_CD         'ICD9CMコード
            aDataRow.Item("OPE_NM") = aOpePlusOneRec.OPE_NM               '手術名称
            aDataRow.Item("SCORE_CD") = aOpePlusOneRec.SCORE_CD           '手術点数コード

            '言語特異的に取ってくるもの
            aDataRow.Item("AFTER_OPE_CMPC_CHK") = aOpePlusOneRec.AFTER_OPE_CMPC_CHK '術後合併症チェック

            aDataRow.Item("L_GRP_CD") = aOpePlusOneRec.L_GRP_CD             '機能分類L
            aDataRow.Item("M_GRP_CD") = aOpePlusOneRec.M_GRP_CD             '機能分類M
            aDataRow.Item("DIGS3_GRP_CD") = aOpePlusOneRec.DIGS3_GRP_CD     '疾病グループコード(分類)
            aDataRow.Item("HSP_OPE_CD") = aOpePlusOneRec.HSP_OPE_CD         '病院入力手術コード
            aDataRow.Item("MNG_DIV") = aOpePlusOneRec.MNG_DIV               '疾病管理区分
            aDataRow.Item("MNG_NO") = aOpePlusOneRec.MNG_NO                 '疾病管理番号 

            ' Every copied row counts towards aAddSeq and is marked "1", so it is never treated as
            ' a reusable placeholder afterwards.
            aAddSeq += 1
            aDataRow.Item("AddCol4NewRow") = "1"
            aDataRow.Item("AddCol4RowSeq") = aAddSeq

            ' A new row is added to datMtiOpe. A reused placeholder only has its BeginEdit changes
            ' committed.
            If aFoundRowIndex < 0 Then
                '登録処理
                datMtiOpe.Rows.Add(aDataRow)
            Else
                aDataRow.EndEdit()
            End If

            '手術術者テーブル
            If aFoundRowIndex >= 0 Then
                ' When a placeholder row was reused, any doctor rows already stored under its
                ' serial are removed first. This stops the copied doctors from being mixed with
                ' earlier ones.
                aDataRowList = datMtiOpeDoctor.Select("OPE_SERIAL_NO = " & aSerialNo)
                ' The loop reuses aDataRow as its variable. The operation row is already
                ' committed, so only doctor rows are affected from here on.
                For Each aDataRow In aDataRowList
                    datMtiOpeDoctor.Rows.Remove(aDataRow)
                Next
            End If


            '手術術者配列のループ
            For Each aOpeDoctorOneRec In aOneRec.OpeDoctorArray

                '手術術者テーブルへの追加 
                aDataRow = datMtiOpeDoctor.NewRow()

                '診療データ手術医師検索(SELECT OPE_DOCTOR_common)
                aDataRow.Item("PATIENT_NO") = PatientNo                      '患者ｲﾝﾃﾞｯｸｽ
                aDataRow.Item("HSP_HISTORY_NO") = HspHistoryNo               '入院履歴Ｎｏ
                aDataRow.Item("CH_NO") = ChNo                                   '手術内連番
                aDataRow.Item("OPE_SERIAL_NO") = aSerialNo                      '手術シリアル番号
                ' The doctor serial and division are copied from the past record. Only the key
                ' columns are replaced by the current form's values and the new serial.
                aDataRow.Item("OPE_DOCTOR_SERIAL_NO") = aOpeDoctorOneRec.OPE_DOCTOR_SERIAL_NO '手術医師シリアル番号
                aDataRow.Item("OPE_DOCTOR_DIV") = aOpeDoctorOneRec.OPE_DOCTOR_DIV     '手術医師区分
                aDataRow.Item("DOCTOR_CD") = aOpeDoctorOneRec.DOCTOR_CD              '医師コード
                aDataRow.Item("LASTUPD_DT") = Now()                             '最終更新日時
                aDataRow.Item("LASTUPDUSER_CD") = XCM.clsSysMst.getLoginId()    '最終更新者コード

                '登録処理
                datMtiOpeDoctor.Rows.Add(aDataRow)

            Next

            '上下ボタンの設定 (GridView selection changed イベント経由のUpDown変更処理の時を除く )
            cliMENCOMMON.dspUpDownButtonFace(dgv001MEN050F010, Me)

            ' Makes the copied row current and moves the grid to it, as AddNewRow does.
            pNowSerialNo = aSerialNo

            '手術テーブル
            Call srhSerialNo(pNowSerialNo, False, True)

        Catch ex As Exception

            Throw
        Finally

            aDataGridViewRow = Nothing
            aDataRowView = Nothing
            aSerialNo = 0
            aFoundRowIndex = 0
            aOpePlusOneRec = Nothing
            aOpeDoctorOneRec = Nothing
            aDataRow = Nothing
            aDataRowList = Nothing
        End Try
    End Sub

    '******************************************************************************
    '>>>処理概要 : 手術区分ディフォルト選択処理
    '<<<戻り値   :
    '###改訂履歴 : 2012/06/29
    '******************************************************************************
    Private Sub selcmbKbn_DefIndex()

        ' Fills the division combo with the default for the current row, but only when the combo
        ' is still empty. A value already chosen is never replaced.
        log(XCM.clsSysMst.logLevel.Start, "selcmbKbn_DefIndex", "手術区分ディフォルト選択処理 Start")

        Dim aOpeKbn As String = String.Empty                '## 手術区分
        Dim aOpeKbnRnm As String = String.Empty             '## 手術区分略称
        Dim aOpeKbnName As String = String.Empty            '## 手術区分名称
        Dim aOpeKbnFixedCd As String = String.Empty         '## 手術区分固定コード
        Dim aOpeKbnDspOrder As Integer? = Nothing           '## 手術区分表示順

        Try
            ' A non-empty combo text means a division is already set, so no default is looked up.
            If String.IsNullOrEmpty(cmb003MEN050F010.Text) Then
                '手術区分取得
                cliMENCOMMON.selectCodeKbnDefIndex(CType(cmb003MEN050F010.DataSource, DataTable), _
                                                   pNowSerialNo, aOpeKbn, aOpeKbnRnm, aOpeKbnName, aOpeKbnFixedCd, aOpeKbnDspOrder, clsMENCOMMON.Enum_ScrKind.eOpe)
				' Selects the default division code found for pNowSerialNo. This could be nothing
				' if the lookup fills no code.
				cliCom.setComboValue(cmb003MEN050F010, aOpeKbn)
            End If

        Catch ex As Exception
            Throw
        Finally

            aOpeKbn = Nothing
            aOpeKbnName = Nothing
            aOpeKbnDspOrder = Nothing
        End Try
    End Sub

    '******************************************************************************
    '>>>処理概要 : 分類コードセット処理
    '<<<戻り値   :
    '###改訂履歴 : 2012/09/24
    '******************************************************************************
    Private Sub setBunruiCode()

        ' Fills the classification labels, and maybe the name and score code fields, from the
        ' ICD9CM combo. It uses the selected list row, a database lookup of the typed code, or a
        ' full clear, in that order.
        log(XCM.clsSysMst.logLevel.Start, "setBunruiCode", "分類コードセット処理 Start")

        Dim aDataRow As DataRow = Nothing
        Dim aDbSelList As ArrayList = Nothing
        Dim aMTM_OPE_NM_OneRec As datMTM_OPE_NM_OneRec = Nothing

        Try
            ' Serial 0 means no current row, so nothing is filled.
            If pNowSerialNo = 0 Then
                Exit Sub
            End If

            ' When the flag is set, this call came from the single-field check and is stopped, so
            ' the fields are not filled a second time.
            If pIcd9CmChFlg = True Then
                '単項目チェック関数にての発生なので処理終了
                Exit Sub
            End If

            ' SelectedRowValue is Nothing when the typed text does not match a list entry. That
            ' case falls to the database lookup below.
            aDataRow = cmb010MEN050F010.SelectedRowValue

            '## コンボボックスで該当レコードを選択されている

            Select Case True
                Case Not aDataRow Is Nothing

                    With aDataRow
                        '分類コード設定
                        lbl079MEN050F010.Text = .Item("L_GRP_CD").ToString  '機能分類L
                        lbl081MEN050F010.Text = .Item("M_GRP_CD").ToString  '機能分類M
                        lbl083MEN050F010.Text = .Item("DIGS3_GRP_CD").ToString  '疾病グループコード(分類)
                        lbl087MEN050F010.Text = .Item("MNG_DIV").ToString         '疾病管理区分 
                        lbl088MEN050F010.Text = .Item("MNG_NO").ToString          '疾病管理番号 
                        lbl085MEN050F010.Text = .Item("HSP_OPE_CD").ToString      '病院入力手術コード

                        ' The condition is true when the combo is set to eOverWrite or the name
                        ' field is empty. Existing text is kept only when overwrite is off and the
                        ' field already has a value.
                        If (cmb022MEN000F040.SelectedValue <> Enum_OverWrite.eOverWrite _
                        AndAlso String.IsNullOrEmpty(txt011MEN050F010.Text) = False) = False Then
                            txt011MEN050F010.Text = .Item("OPE_KANJI").ToString   '手術名称
                        End If

                        If (cmb024MEN000F040.SelectedValue <> Enum_OverWrite.eOverWrite _
                        AndAlso String.IsNullOrEmpty(txt014MEN050F010.Text) = False) = False Then
                            txt014MEN050F010.Text = .Item("K_CD").ToString            '手術点数コード
                        End If
                    End With

                ' Text was typed but no list row is selected, so rows with the same ICD9CM code
                ' are looked up in the database.
                Case Not String.IsNullOrEmpty(cmb010MEN050F010.Text)

                    '## コンボボックスに文字列がセットされている
                    '分類コードテーブル検索（同じICD9CMコードが発生しているレコードを調べます）
                    Using aMTM_OPE_NM As New clsMTM_OPE_NM

                        ' The clsMTM_OPE_NM object is disposed as soon as the lookup returns. Only
                        ' the returned list is used afterwards.
                        aDbSelList = aMTM_OPE_NM.getMTM_OPE_NM_SAME_ICD9CM_CD(cmb010MEN050F010.Text)

                    End Using

                    '取得できたレコード件数による振り分け
                    Select Case True
                        Case Not aDbSelList Is Nothing

                            ' When several records share the code, only the first one in the list
                            ' is used.
                            aMTM_OPE_NM_OneRec = CType(aDbSelList(0), datMTM_OPE_NM_OneRec)
                            With aMTM_OPE_NM_OneRec
                                '分類コード設定
                                lbl079MEN050F010.Text = .L_GRP_CD              '機能分類L
                                lbl081MEN050F010.Text = .M_GRP_CD              '機能分類M
                                lbl083MEN050F010.Text = .DIGS3_GRP_CD          '疾病グループコード(分類)
                                lbl087MEN050F010.Text = .MNG_DIV               '疾病管理区分 
                                lbl088MEN050F010.Text = .MNG_NO                '疾病管理番号 
                                lbl085MEN050F010.Text = .HSP_OPE_CD            '病院入力手術コード

                                If (cmb022MEN000F040.SelectedValue <> Enum_OverWrite.eOverWrite _
                                AndAlso String.IsNullOrEmpty(txt011MEN050F010.Text) = False) = False Then
                                    txt011MEN050F010.Text = .OPE_KANJI             '手術名称
                                End If

                                If (cmb024MEN000F040.SelectedValue <> Enum_OverWrite.eOverWrite _
                                AndAlso String.IsNullOrEmpty(txt014MEN050F010.Text) = False) = False Then
                                    txt014MEN050F010.Text = .K_CD                  '手術点数コード
                                End If

                            End With

                        ' No matching record, so the management and hospital code labels are
                        ' cleared. Name and score code are cleared under the same overwrite rule
                        ' as above.
                        Case Else

                            '分類関連項目クリア
                            lbl087MEN050F010.Text = Nothing               '疾病管理区分 
                            lbl088MEN050F010.Text = Nothing                '疾病管理番号 
                            lbl085MEN050F010.Text = Nothing            '病院入力手術コード

                            If (cmb022MEN000F040.SelectedValue <> Enum_OverWrite.eOverWrite _
                            AndAlso String.IsNullOrEmpty(txt011MEN050F010.Text) = False) = False Then
                                txt011MEN050F010.Text = Nothing             '手術名称
                            End If

                            If (cmb024MEN000F040.SelectedValue <> Enum_OverWrite.eOverWrite _
                            AndAlso String.IsNullOrEmpty(txt014MEN050F010.Text) = False) = False Then
                                txt014MEN050F010.Text = Nothing             '手術点数コード
                            End If

                            ' The three classification labels are not cleared in this branch.
                            ' Their texts are passed, with the typed code, to getICD9CMToBunruCode
                            ' instead.
                            cliMENCOMMON.getICD9CMToBunruCode(cmb010MEN050F010.Text, lbl079MEN050F010.Text, lbl081MEN050F010.Text, lbl083MEN050F010.Text)

                    End Select

                ' Empty combo, so all six classification labels are cleared. The name and score
                ' code are cleared only where the overwrite rule allows.
                Case Else

                    '分類関連項目クリア
                    '分類コード設定
                    lbl079MEN050F010.Text = Nothing              '機能分類L
                    lbl081MEN050F010.Text = Nothing              '機能分類M
                    lbl083MEN050F010.Text = Nothing              '疾病グループコード(分類)
                    lbl087MEN050F010.Text = Nothing               '疾病管理区分 
                    lbl088MEN050F010.Text = Nothing                '疾病管理番号 
                    lbl085MEN050F010.Text = Nothing            '病院入力手術コード

                    If (cmb022MEN000F040.SelectedValue <> Enum_OverWrite.eOverWrite _
                    AndAlso String.IsNullOrEmpty(txt011MEN050F010.Text) = False) = False Then
                        txt011MEN050F010.Text = Nothing             '手術名称
                    End If

                    If (cmb024MEN000F040.SelectedValue <> Enum_OverWrite.eOverWrite _
                    AndAlso String.IsNullOrEmpty(txt014MEN050F010.Text) = False) = False Then
                        txt014MEN050F010.Text = Nothing             '手術点数コード
                    End If

            End Select

            '機能分類検索字に使用するICD9CMコードの表示域に入っているコードを保持
            pNowICD9CM_Text = cmb010MEN050F010.Text

        Catch ex As Exception
            Throw
        Finally
            aDataRow = Nothing
            aDbSelList = Nothing
            aMTM_OPE_NM_OneRec = Nothing

        End Try

    End Sub

#End Region
#End Region

End Class
