' Maintains a patient chapter's surgery list for one entry screen, with each surgery's surgeon
' rows held in a separate table. Surgeries live in datMtiOpe and surgeons in datMtiOpeDoctor, and
' the two are linked only by OPE_SERIAL_NO. Each function key first commits the row being edited
' through setDataRow(srhSerialNo(pNowSerialNo, ...)) and then adds, deletes, copies or moves rows,
' refreshes the view with dspDataRow and resets focus with setInitialFocus. On save, UpdProc
' validates every row and DBProc rewrites the chapter's surgery and surgeon records in the
' database inside one transaction.
Imports System.Data.OleDb
Imports XCM
Imports XSP

Partial Public Class MEN050F010
    Inherits MEN000F040

    '******************************************************************************
    '* メソッド名     : 更新処理
    '* 機能概要       : 更新処理
    '* 引数           : なし
    '* 戻り値         : なし
    '****************************************************************************** 
    Private Sub UpdProcOpe()

        ' Writes the in-memory surgery and surgeon tables to the database by deleting every stored
        ' row for this patient, hospital history and chapter and inserting the current rows again
        ' with serial numbers renumbered from 1.
        Call log(clsSysMst.logLevel.TRC, "UpdProcOpe", "手術情報更新処理 Start")

        Dim intOldOpeSerialNo As Integer = 0       '元の手術通番
        Dim intOpeSerialNo As Integer = 0          '手術通番
        Dim intOpeDoctorSerialNo As Integer = 0    '手術担当者通番
        Dim dvOpe As DataView = datMtiOpe.DefaultView
        Dim dvOpeDoctor As DataView = datMtiOpeDoctor.DefaultView
        Dim intOpeCount As Integer = 0             '手術実施回数
        Try
            ' Outside entry mode the method writes nothing and returns without error.
            If ExeMode = MEN000F010.Enum_ExeMode.eEntry Then
                Using cliDB As New clsDB(clsSysMst.ctlConfigData, False)
                    Using cliTMOPE As New clsMTI_OPE
                        Using cliTMOPEDOCTOR As New clsMTI_OPE_DOCTOR
                            Using cliTMCH As New clsMTI_CH
                                'トランザクション開始()
                                cliDB.ctlTran(0, False)
                                ' The deletes and all the inserts share one transaction, so a
                                ' failing insert also undoes the deletes and the stored rows stay
                                ' as they were.
                                Try
                                    '手術テーブル削除() 
                                    cliTMOPE.execDelOpeCh(cliDB, PatientNo, HspHistoryNo, ChNo)

                                    '手術担当者テーブル削除() 
                                    cliTMOPEDOCTOR.execDelOpeDoctorCh(cliDB, PatientNo, HspHistoryNo, ChNo)

                                    ' The sort fixes the order in which new serial numbers are
                                    ' handed out, so stored surgeries keep their relative order
                                    ' even when the in-memory numbers have gaps.
                                    dvOpe.Sort = "OPE_SERIAL_NO"

                                    '手術データセット() 
                                    For Each drOpe As DataRow In dvOpe.ToTable.Rows                                   'テーブルよりレコードを読込

                                        '削除以外の処理を行う
                                        Select Case drOpe.RowState
                                            ' Rows in any other state, such as Deleted, are
                                            ' skipped and never reinserted.
                                            Case DataRowState.Unchanged, DataRowState.Added, DataRowState.Modified

                                                '手術情報と傷病名新規対象を判定()
                                                '"手術情報("手術区分").値 = "" and "手術情報("傷病名コード").値 = "" に該当する場合
                                                If IsDBNull(drOpe("OPE_DIV")) OrElse String.IsNullOrEmpty(drOpe("OPE_DIV")) = True _
                                               OrElse IsDBNull(drOpe("ICD9CM_CD")) = True Then
                                                    ' A surgery with an empty OPE_DIV or a null
                                                    ' ICD9CM_CD is not stored, does not use a serial
                                                    ' number and is not counted, and its surgeon rows
                                                    ' are dropped with it.
                                                    Continue For

                                                End If

                                                ' The old serial is kept because the surgeon rows
                                                ' are still keyed by it. For in-memory serials 2, 5
                                                ' and 7 where 5 has no OPE_DIV, 2 is stored as 1 and
                                                ' 7 as 2, and the surgeons filed under 7 are written
                                                ' under 2.
                                                intOldOpeSerialNo = drOpe("OPE_SERIAL_NO") '手術通番取得()
                                                intOpeSerialNo += 1                     '手術通番加算()

                                                ' These writes change rows of the ToTable copy, so
                                                ' the renumbered keys reach the database but
                                                ' datMtiOpe itself keeps its old numbers.
                                                drOpe("PATIENT_NO") = PatientNo          '患者番号
                                                drOpe("HSP_HISTORY_NO") = HspHistoryNo   '入院歴番号
                                                drOpe("CH_NO") = ChNo                    '章番号
                                                drOpe("OPE_SERIAL_NO") = intOpeSerialNo  '手術通番

                                                '手術テーブル追加() 
                                                cliTMOPE.execInsOpeOneRec(cliDB, drOpe)

                                                ' The count of stored surgeries is passed to the
                                                ' chapter update below.
                                                intOpeCount += 1                       '手術実施回数加算

                                                ' The filter uses the old serial, because
                                                ' datMtiOpeDoctor has not been renumbered.
                                                dvOpeDoctor.RowFilter = "OPE_SERIAL_NO = " & intOldOpeSerialNo    '手術通番と同じデータに絞込
                                                dvOpeDoctor.Sort = "OPE_DOCTOR_SERIAL_NO"
                                                ' Surgeon numbering starts again at 1 for each
                                                ' surgery.
                                                intOpeDoctorSerialNo = 0
                                                '手術担当者データセット() 
                                                For Each drOpeDoc As DataRow In dvOpeDoctor.ToTable.Rows                         'テーブルよりレコードを読込
                                                    '削除以外の処理を行う
                                                    Select Case drOpeDoc.RowState
                                                        Case DataRowState.Unchanged, DataRowState.Added, DataRowState.Modified

                                                            'ループ中担当医コードがブランクであった場合、担当者テーブル挿入しないのでコンティニュー
                                                            If String.IsNullOrEmpty(drOpeDoc("DOCTOR_CD").ToString) Then
                                                                ' A blank doctor code is skipped before the counter
                                                                ' advances, so stored surgeon numbers stay
                                                                ' consecutive.
                                                                Continue For
                                                            End If
                                                            intOpeDoctorSerialNo += 1             '手術通番加算()

                                                            drOpeDoc("PATIENT_NO") = PatientNo          '患者番号
                                                            drOpeDoc("HSP_HISTORY_NO") = HspHistoryNo   '入院歴番号
                                                            drOpeDoc("CH_NO") = ChNo                    '章番号
                                                            drOpeDoc("OPE_SERIAL_NO") = intOpeSerialNo  '手術通番
                                                            drOpeDoc("OPE_DOCTOR_SERIAL_NO") = intOpeDoctorSerialNo  '手術担当者通番
                                                            '手術担当者テーブル追加() 
                                                            cliTMOPEDOCTOR.execInsOpeDoctorOneRec(cliDB, drOpeDoc)
                                                    End Select
                                                Next

                                        End Select

                                    Next

                                    '章テーブル更新()
                                    '入力中の場合
                                    If String.IsNullOrEmpty(ChRec.OPE_CHK) Then
                                        ' When OPE_CHK is empty the PlusVariant of the chapter
                                        ' update receives the surgery count, and when it is set
                                        ' execUpdChOpeCount receives it instead.
                                        cliTMCH.execUpdChOpeCountPlus(cliDB, PatientNo, HspHistoryNo, ChNo, intOpeCount)
                                    Else
                                        cliTMCH.execUpdChOpeCount(cliDB, PatientNo, HspHistoryNo, ChNo, intOpeCount)
                                    End If

                                    '輸血テーブルチェック
                                    cliMENCOMMON.chkBloodTran(cliDB, PatientNo, HspHistoryNo, ChNo)

                                    'トランザクションコミット()
                                    cliDB.ctlTran(1, False)

                                Catch ex As Exception

                                    'トランザクションロールバック()
                                    cliDB.ctlTran(2, False)
                                    ' The rollback runs before the rethrow, so the caller sees the
                                    ' original exception with nothing committed.
                                    Throw

                                End Try
                            End Using
                        End Using
                    End Using
                End Using
            End If
        Catch ex As Exception
            Throw

        Finally
            dvOpe = Nothing
            dvOpeDoctor = Nothing
            intOldOpeSerialNo = 0
            intOpeSerialNo = 0
            intOpeDoctorSerialNo = 0
            intOpeCount = 0
        End Try

    End Sub

    '******************************************************************************
    '* メソッド名     : ICD9CMのコンボボックスデータセット
    '* 機能概要       : ICD9CMのコンボボックスデータセット
    '* 引数           : なし
    '* 戻り値         : なし
    '****************************************************************************** 
    Private Sub setICD9CMComboDataSource()

        ' Rebuilds the ICD9CM combo list and then puts back the value the user had, using the code
        ' and short name shown in the two ICD9CM labels as well as the combo text.
        Call log(clsSysMst.logLevel.TRC, "setICD9CMComboDataSource", "ICD9CMのコンボボックスデータセット処理 Start")

        Dim strICD9CMCDAttention As String = String.Empty          '指摘事項欄用ICD9CMコード
        Dim strICD9CMKN As String = String.Empty      'ICD9CM画面項目用ICD9CMコード
        Dim strICD9CMNM As String = String.Empty      'ICD9CM画面項目用ICD9CM略称

        Try
            ' The flag stays True only while the list is rebuilt, and the Finally block clears it
            ' even when the rebuild throws.
            pIcd9CmChFlg = True

            '指摘事項欄用ICD9CMコードのときは値を取っておく
            strICD9CMCDAttention = cmb010MEN050F010.Text
            'ICD9CM画面項目のコードと略称の値を取っておく
            strICD9CMKN = lbl087MEN050F010.Text
            ' These three values are captured first because refilling the data source discards the
            ' current selection.
            strICD9CMNM = lbl088MEN050F010.Text
            '一旦クリアして再度ComboBoxをセット
            Using cliDB As New clsDB(clsSysMst.ctlConfigData, False)
                ' A fresh database connection is opened only for this refill and is closed when
                ' the Using block ends.
                cliCombo.setICD9CMCombo(Me, cmb010MEN050F010, cliDB)
                cmb010MEN050F010.setDropDownWidth()
            End Using

            ' The saved text, code and name are passed together so the combo can find its previous
            ' entry in the new list.
            cliCom.setManyValueComboValue(cmb010MEN050F010, strICD9CMCDAttention, strICD9CMKN, strICD9CMNM)

        Catch ex As Exception
            Throw

        Finally
            pIcd9CmChFlg = False
            strICD9CMCDAttention = Nothing
            strICD9CMKN = Nothing
            strICD9CMNM = Nothing

        End Try

    End Sub

    '******************************************************************************
    '* メソッド名     : グリッドの行確定処理 クリック
    '* 機能概要       : グリッドの行確定処理
    '* 引数           : なし
    '* 戻り値         : なし
    '****************************************************************************** 
    Private Sub selGridView()

        ' Commits the edits on the current grid row and shows that row. If the commit fails
        ' validation, the grid selection is put back on the row being edited.
        Call log(clsSysMst.logLevel.TRC, "selGridView", "グリッドの行確定処理 クリック Start")

        Try
            'データセット() 
            If pNowSerialNo = 0 Then
                ' A serial of 0 means no surgery is selected, so there is nothing to commit.
                Exit Sub
            End If

            ' srhSerialNo returns the grid row index for the serial, and setDataRow copies the
            ' edit controls into that row, returning False on a check error.
            If Not setDataRow(srhSerialNo(pNowSerialNo, True, True), False) Then
                ' Calling srhSerialNo again with False as the second argument reselects the row
                ' being edited, so the user stays on the row that has the error.
                Call srhSerialNo(pNowSerialNo, False, True)  '戻す
                dgv001MEN050F010.Refresh()
                Exit Sub                                    'チェックエラーがある場合
            End If

            dspDataRow()    'データグリッドビュー表示

        Catch ex As Exception
            Throw
        End Try

    End Sub

    '******************************************************************************
    '* メソッド名     : 医師情報データグリッド更新処理
    '* 機能概要       : 医師情報データグリッド更新処理
    '* 引数           : なし
    '* 戻り値         : なし
    '****************************************************************************** 
    Private Sub UpdDoctorRow()

        ' Replaces every surgeon row of the current surgery in datMtiOpeDoctor with the rows in
        ' the display table datDispOpeDoctor, after dropping blank entries and renumbering the
        ' rest.
        Call log(clsSysMst.logLevel.TRC, "UpdDoctorRow", "医師情報データグリッド更新処理 Start")

        Dim drpDoctors() As DataRow = Nothing               '医師情報キーCdデータロー配列 
        Dim drDoctor As DataRow = Nothing                   '医師情報データロー
        Dim intMaxDoctorCount As Integer = 0

        Try
            ' Rows.Remove takes these rows out of the table entirely instead of marking them
            ' Deleted, so the merge below starts with no rows left for this surgery.
            drpDoctors = datMtiOpeDoctor.Select("OPE_SERIAL_NO = " & pNowSerialNo)              '選択された手術通番のレコードを絞り込み
            '選択されたIDと同じIDのレコードを削除する
            For Each drDoctor In drpDoctors
                datMtiOpeDoctor.Rows.Remove(drDoctor)
            Next


            ' The loop runs backwards because Delete on a newly added row removes it from the
            ' collection, and a forward loop would then skip the next row.
            For intcnt As Integer = datDispOpeDoctor.Rows.Count - 1 To 0 Step -1
                '医師情報が未入力だった場合は、該当行を削除します。
                Dim drTmpDoctorIn = datDispOpeDoctor.Rows(intcnt)
                If drTmpDoctorIn.RowState <> DataRowState.Deleted Then
                    If String.IsNullOrEmpty(drTmpDoctorIn("DOCTOR_CD").ToString) Then
                        drTmpDoctorIn.Delete()
                    End If
                    drTmpDoctorIn = Nothing
                End If
            Next

            For Each drDoctor In datDispOpeDoctor.Rows         '医師情報データロー配列
                ' The counter goes up before the Deleted check, so a deleted row still uses a
                ' number. Rows A, deleted B and C get 1 and 3.
                intMaxDoctorCount += 1
                Select Case drDoctor.RowState
                    ' Unchanged rows keep their last-update stamps, and only added or modified
                    ' rows get the login id and the current time.
                    Case DataRowState.Unchanged
                    Case DataRowState.Deleted
                        Continue For
                    Case Else
                        drDoctor("LASTUPDUSER_CD") = clsSysMst.getLoginId  '最終更新ユーザコード
                        drDoctor("LASTUPD_DT") = Now                       '最終更新日時
                End Select
                ' The key columns are rewritten on every live row so that rows typed in the
                ' display table belong to the current patient, chapter and surgery.
                drDoctor("PATIENT_NO") = PatientNo                                '患者番号
                drDoctor("HSP_HISTORY_NO") = HspHistoryNo                         '入院歴番号
                drDoctor("CH_NO") = ChNo                                          '章番号
                drDoctor("OPE_SERIAL_NO") = pNowSerialNo                          '手術通番
                drDoctor("OPE_DOCTOR_SERIAL_NO") = intMaxDoctorCount              '手術担当者通番
            Next

            ' Merge copies the display rows back into the master surgeon table, which is the one
            ' UpdProcOpe later reads.
            datMtiOpeDoctor.Merge(datDispOpeDoctor)

        Catch ex As Exception
            Throw

        Finally
            drpDoctors = Nothing
            drDoctor = Nothing
            intMaxDoctorCount = Nothing

        End Try

    End Sub

    '******************************************************************************
    '* メソッド名     : 医師選択コンボデータセット処理
    '* 機能概要       : 医師選択コンボデータセット処理
    '* 引数           : なし
    '* 戻り値         : なし
    '****************************************************************************** 
    Private Sub setComboDoctor()

        ' Refills the doctor drop-down on each surgeon detail row. It offers either only the
        ' doctors recorded for this chapter or the whole doctor master, depending on the header
        ' checkbox, and keeps each row's current choice.
        Call log(clsSysMst.logLevel.TRC, "setComboDoctor", "医師選択コンボデータセット処理 Start")

        Dim chkDoctor As BT_CheckBox = Nothing
        Dim cmbDoctor As BT_MultiComboBox = Nothing '担当医
        Dim dt As DataTable                         '医師マスタ用データテーブル
        Dim eleMultiRowDetailControl As Object = Nothing '複数明細行コントロール内の単一コントロール
        Dim detailItem As BT_MultiRowDetail '複数明細行コントロール内の単一コントロールの詳細情報
        Dim strTempDoctor As String = Nothing

        Try
            ' The flag is True during the refill and is cleared in Finally on every exit,
            ' including the early return for reference mode.
            pUpdOpeDoctorFlg = True

            dt = New DataTable()

            If ExeMode = Enum_ExeMode.eReference Then
                ' In reference mode the combos are left as they are.
                Exit Sub
            End If

            chkDoctor = TryCast(mlr072MEN050F010.HeaderControls("chk003MEN050C010"), BT_CheckBox)       'ヘッダ側の当院チェックボックス

            Using cliDB As New clsDB(clsSysMst.ctlConfigData, False)

                ' When the header checkbox is ticked, the list is limited to distinct doctor codes
                ' already stored in MTI_DOCTOR for this patient, history and chapter, with staff
                ' names joined from the staff table.
                If chkDoctor IsNot Nothing AndAlso chkDoctor.Checked = True Then
                    With cliDB
                        'SELECT ステートメント作成
                        .setSQLDa("SELECT DISTINCT A.DOCTOR_CD AS STAFF_CD, B.STAFF_NM " &
                                  "FROM MTI_DOCTOR AS A " &
                                  "LEFT JOIN XTM_STAFF AS B " &
                                  "ON A.DOCTOR_CD = B.STAFF_CD " &
                                  "WHERE A.PATIENT_NO = @PATIENT_NO " &
                                  "AND A.HSP_HISTORY_NO = @HSP_HISTORY_NO " &
                                  "AND A.CH_NO = @CH_NO " &
                                  "AND A.DOCTOR_CD IS NOT NULL " &
                                  "ORDER BY A.DOCTOR_CD", False)

                        '患者番号
                        .setParamDa("@PATIENT_NO", OleDbType.Double)
                        ' The patient number is bound as Double, while the history and chapter
                        ' numbers are bound with OleDbType.Empty and a False flag passed to
                        ' setValDa.
                        .setValDa("@PATIENT_NO", PatientNo)

                        '入院歴番号
                        .setParamDa("@HSP_HISTORY_NO", OleDbType.Empty)
                        .setValDa("@HSP_HISTORY_NO", HspHistoryNo, False)

                        '章番号
                        .setParamDa("@CH_NO", OleDbType.Empty)
                        .setValDa("@CH_NO", ChNo, False)

                        .execQueryDa(dt)

                    End With

                Else
                    'チェックボックスがOFFの場合全件取得
                    dt = datMtmDoctor

                End If

                With mlr072MEN050F010

                    ' Adding new rows is turned off while the detail controls are walked and
                    ' turned back on after the loop.
                    .AllowUserToAddRows = False '空行追加禁止

                    For Each eleMultiRowDetailControl In .DetailControls

                        If TypeOf eleMultiRowDetailControl Is BT_MultiRowDetail Then
                            detailItem = CType(eleMultiRowDetailControl, BT_MultiRowDetail)

                            '担当医
                            cmbDoctor = TryCast(detailItem.Control("cmb004MEN050C011"), BT_MultiComboBox)
                            If cmbDoctor IsNot Nothing Then          'モデルとコントロールが不一致でない場合
                                '一旦データグリッドの内容をfieldItem.Valueに格納する
                                strTempDoctor = cmbDoctor.Text        'データグリッドの値をフィールド変数に格納
                                ' Each combo gets its own copy of the table, so rows in different
                                ' combos do not share one data source.
                                CType(cmbDoctor, ComboBox).DataSource = dt.Copy() '"医師マスタ"データテーブルの内容をデータグリッドに設定
                                cmbDoctor.setDropDownWidth()
                                ' The text saved before the DataSource change is selected again,
                                ' so a doctor that is not in the narrowed list cannot be selected
                                ' again.
                                Call cliCom.setComboValue(cmbDoctor, strTempDoctor)
                            End If

                            detailItem = Nothing
                        End If
                    Next

                    ' Only the normal path turns row adding back on.
                    .AllowUserToAddRows = True


                End With

            End Using

        Catch ex As Exception
            Throw

        Finally
            pUpdOpeDoctorFlg = False
            chkDoctor = Nothing
            cmbDoctor = Nothing
            dt = Nothing
            eleMultiRowDetailControl = Nothing
            strTempDoctor = Nothing

        End Try

    End Sub

    '******************************************************************************
    '* メソッド名     : 初期フォーカス設定
    '* 機能概要       : 初期フォーカス設定
    '* 引数           : なし
    '* 戻り値         : なし
    '****************************************************************************** 
    Private Sub setInitialFocus()

        ' Puts the focus on the first field that still needs input. The cmb003 combo gets it when
        ' it is empty or when the selected grid row's C02001 cell is empty, and txt011 gets it
        ' otherwise.
        Call log(clsSysMst.logLevel.TRC, "setInitialFocus", "初期フォーカス設定 Start")

        Try

            If String.IsNullOrEmpty(cmb003MEN050F010.Text) Then
                cmb003MEN050F010.Focus()
            Else
                ' SelectedRows(0) assumes that at least one grid row is selected when cmb003 has
                ' text.
                If Not dgv001MEN050F010.Rows Is Nothing AndAlso _
                   Not dgv001MEN050F010.SelectedRows Is Nothing AndAlso _
                   String.IsNullOrEmpty(dgv001MEN050F010.SelectedRows(0).Cells(CONTROL_C02001MEN050F010).Value.ToString) Then
                    cmb003MEN050F010.Focus()
                Else
                    ' The caret goes after the last character, so typing adds to the existing text
                    ' instead of replacing it.
                    txt011MEN050F010.Focus()
                    txt011MEN050F010.Select(txt011MEN050F010.Text.Length, 0)
                End If
            End If

        Catch ex As Exception
            Throw

        End Try

    End Sub

    Public Overrides Function UpdProc() As Boolean

        ' Runs before saving. It commits the row being edited, redraws it, then checks every row,
        ' and returns False to stop the save when any check fails.
        Call log(clsSysMst.logLevel.TRC, "UpdProc", "更新処理 Start")

        Try

            'データセット処理()
            If Not setDataRow(srhSerialNo(pNowSerialNo, True, True), False) Then
                Return False
            End If

            dspDataRow()

            'チェック処理()
            If Not chkDataRowAll() Then

                ' When errors were counted, the screen moves to the first error before returning
                ' False.
                If getErrCount() <> 0 Then
                    nextErrForm()
                End If

                Return False

            End If

            Return True

        Catch ex As Exception
            Throw
        End Try

    End Function

    Public Overrides Function DBProc() As Boolean

        ' Performs the database write. Any exception from UpdProcOpe is passed on to the caller
        ' instead of becoming a False result.
        Call log(clsSysMst.logLevel.TRC, "DBProc", "ＤＢ更新 Start")
        'ＤＢ更新()

        Try

            UpdProcOpe()

            Return True

        Catch ex As Exception
            Throw

        End Try

    End Function

    Public Overrides Function DispChangeProc(flg As Boolean) As Boolean

        ' Shows or hides the labels 078 to 088 together. Labels 087 and 088 keep their Text while
        ' hidden, and the ICD9CM combo rebuild and the master registration key read it.
        Call log(clsSysMst.logLevel.TRC, "DispChangeProc", "表示切替処理 Start")

        Try
            lbl078MEN050F010.Visible = flg
            lbl079MEN050F010.Visible = flg
            lbl080MEN050F010.Visible = flg
            lbl081MEN050F010.Visible = flg
            lbl082MEN050F010.Visible = flg
            lbl083MEN050F010.Visible = flg
            lbl084MEN050F010.Visible = flg
            lbl085MEN050F010.Visible = flg
            lbl086MEN050F010.Visible = flg
            lbl087MEN050F010.Visible = flg
            lbl088MEN050F010.Visible = flg

        Catch ex As Exception
            Throw

        End Try

        Return True

    End Function

    '******************************************************************************
    '* メソッド名     : 上へ処理 クリック
    '* 機能概要       : 上へ処理
    '* 引数           : なし
    '* 戻り値         : なし
    '****************************************************************************** 
    Public Overrides Function UpWardProc() As Boolean

        ' Swaps the current surgery row with the row above it, then resets the focus for the row
        ' that is now current.
        Call log(clsSysMst.logLevel.TRC, "UpWardProc", "上へ処理 クリック Start")

        Try
            Call chgUpDownGrid(dgv001MEN050F010.CurrentCell.RowIndex, dgv001MEN050F010.CurrentCell.RowIndex - 1)
            Call setInitialFocus()

            Return True

        Catch ex As Exception
            Throw

        End Try

    End Function

    '******************************************************************************
    '* メソッド名     : 下へ処理 クリック
    '* 機能概要       : 下へ処理
    '* 引数           : なし
    '* 戻り値         : なし
    '****************************************************************************** 
    Public Overrides Function DownWardProc() As Boolean

        Call log(clsSysMst.logLevel.TRC, "DownWardProc", "下へ処理 クリック Start")

        Try

            ' Swaps the current surgery row with the row below it. The target index is the current
            ' index plus 1.
            Call chgUpDownGrid(dgv001MEN050F010.CurrentCell.RowIndex, dgv001MEN050F010.CurrentCell.RowIndex + 1)
            Call setInitialFocus()

            Return True

        Catch ex As Exception
            Throw

        End Try

    End Function

    '******************************************************************************
    '* メソッド名     : カーソル上移動処理 クリック
    '* 機能概要       : カーソル上移動処理
    '* 引数           : なし
    '* 戻り値         : なし
    '****************************************************************************** 
    Public Overrides Function Func1Proc() As Boolean

        ' Moves the grid cursor one row up through GrdRowUpDownIndex(True) and then picks the
        ' input field to focus.
        Call log(clsSysMst.logLevel.TRC, "Func1Proc", "カーソル上移動処理 クリック Start")

        Try

            Call GrdRowUpDownIndex(True)
            Call setInitialFocus()
            Return True

        Catch ex As Exception
            Throw

        End Try

    End Function

    '******************************************************************************
    '* メソッド名     : カーソル下移動処理 クリック
    '* 機能概要       : カーソル下移動処理
    '* 引数           : なし
    '* 戻り値         : なし
    '****************************************************************************** 
    Public Overrides Function Func2Proc() As Boolean

        ' Moves the grid cursor one row down through GrdRowUpDownIndex(False), which is the same
        ' path as the up key with the direction reversed.
        Call log(clsSysMst.logLevel.TRC, "Func2Proc", "カーソル下移動処理 クリック Start")

        Try

            Call GrdRowUpDownIndex(False)
            Call setInitialFocus()
            Return True

        Catch ex As Exception
            Throw

        End Try

    End Function

    '******************************************************************************
    '* メソッド名     : マスタより処理 クリック
    '* 機能概要       : マスタより処理
    '* 引数           : なし
    '* 戻り値         : なし
    '****************************************************************************** 
    Public Overrides Function Func3Proc() As Boolean

        ' Commits the current row and opens the surgery selection screen, passing the button
        ' constant and the patient's gender code.
        Call log(clsSysMst.logLevel.TRC, "Func3Proc", "マスタより処理 クリック Start")

        Try

            'データセット() 
            If Not setDataRow(srhSerialNo(pNowSerialNo, True, True), True) Then
                ' When the commit fails, the key returns True without opening the screen, so both
                ' paths report True.
                Return True
            End If

            Call setInitialFocus()
            '[手術選択画面]へ
            Call nextForm(New XSP140F010(CONTROL_BTN008MEN000F010, BasicInfoRec.GENDER_CD))
            Return True

        Catch ex As Exception
            Throw

        End Try

    End Function

    '******************************************************************************
    '* メソッド名     : 過去より処理 クリック
    '* 機能概要       : 過去より処理
    '* 引数           : なし
    '* 戻り値         : なし
    '****************************************************************************** 
    Public Overrides Function Func4Proc() As Boolean

        ' Commits the current row and opens the past-surgery selection screen. It passes the
        ' patient keys together with both in-memory tables, so the chosen entries can be added to
        ' them.
        Call log(clsSysMst.logLevel.TRC, "Func4Proc", "過去より処理 クリック Start")

        Try

            'データセット() 
            If Not setDataRow(srhSerialNo(pNowSerialNo, True, True), True) Then
                Return True
            End If

            Call setInitialFocus()
            '"過去手術選択"へ"
            Call nextForm(New MEN050F020(clsMENCOMMON.Enum_ScrKind.eOpe, PatientNo, HspHistoryNo, ChNo, datMtiOpe, datMtiOpeDoctor))
            Return True

        Catch ex As Exception
            Throw

        End Try

    End Function

    '******************************************************************************
    '* メソッド名     : ﾏｽﾀ登録処理 クリック
    '* 機能概要       : ﾏｽﾀ登録処理
    '* 引数           : なし
    '* 戻り値         : なし
    '****************************************************************************** 
    Public Overrides Function Func5Proc() As Boolean

        ' Opens the surgery master registration screen, but only for an entry whose code label
        ' reads "F". Any other value shows E0003 and returns False.
        Call log(clsSysMst.logLevel.TRC, "Func5Proc", "ﾏｽﾀ登録処理 クリック Start")

        Try
            If String.IsNullOrEmpty(lbl087MEN050F010.Text) = True OrElse _
               Not lbl087MEN050F010.Text.Equals("F") Then

                Call showMsg("E0003", "病歴大将で追加した情報でない", "マスタに追加", Nothing)
                Return False
            End If

            '"手術マスタ登録"へ"
            Call setInitialFocus()
            ' The number label is converted with CInt and passed with the code and the txt011
            ' text.
            Call nextForm(New MEN050F030(lbl087MEN050F010.Text, CInt(lbl088MEN050F010.Text), txt011MEN050F010.Text))
            Return True

        Catch ex As Exception
            Throw

        End Try

    End Function

    '******************************************************************************
    '* メソッド名     : Ｆ３キー押下
    '* 機能概要       : フッタボタン＋新規行追加処理 Start
    '* 引数           : なし
    '* 戻り値         : なし
    '****************************************************************************** 
    Public Overrides Function FuncAddProc() As Boolean

        ' Commits the current row, appends a blank surgery row, shows it and sorts the surgery
        ' table, then sets the focus for input.
        Call log(clsSysMst.logLevel.TRC, "FuncAddProc", "Ｆ３キー押下 Start")
        'フッタボタン＋新規行追加処理 Start()

        Try

            If Not setDataRow(srhSerialNo(pNowSerialNo, True, True), False) Then
                Return True
            End If

            ' AddNewRow is called with Nothing and 0, the same arguments the delete key uses to
            ' recreate a blank row.
            Call AddNewRow(Nothing, 0)
            dspDataRow()
            sortDatMtiOpe(True)

            '初期フォーカス設定()
            Call setInitialFocus()

            Return True

        Catch ex As Exception
            Throw

        End Try

    End Function

    '******************************************************************************
    '* メソッド名     : Ｆ５キー押下
    '* 機能概要       : フッタボタン－データ行削除処理
    '* 引数           : なし
    '* 戻り値         : なし
    '****************************************************************************** 
    Public Overrides Function FuncDeleteProc() As Boolean

        ' After the user confirms, deletes the current surgery row together with every surgeon row
        ' filed under pNowSerialNo. If the grid ends up empty, a blank row is added so there is
        ' always a row to edit.
        Call log(clsSysMst.logLevel.TRC, "FuncDeleteProc", "Ｆ５キー押下 Start")

        Dim dgrs As DataGridViewRow = Nothing
        Dim drView As DataRowView = Nothing
        Dim drData As DataRow = Nothing
        Dim drDoctors() As DataRow = Nothing '医師情報キーCdデータロー配列 
        Dim drDoctor As DataRow = Nothing '医師情報データロー

        Try

            'データグリッドビューの現在行を取得
            dgrs = dgv001MEN050F010.CurrentRow

            '現在行が存在しない場合は何もしない
            If dgrs Is Nothing Then
                ' With no current row the key returns False and the confirmation is not shown.
                Return False
            End If

            '確認メッセージ
            If confMsg("Q0005", MessageBoxButtons.YesNo, MessageBoxDefaultButton.Button2, "削除", Nothing) = MsgBoxResult.Yes Then

                '削除対象行をデータローに格納
                drView = dgrs.DataBoundItem
                drData = drView.Row

                '削除する行が最後の行だった場合、直上の行を選択する
                If dgv001MEN050F010.CurrentCell.RowIndex = dgv001MEN050F010.Rows.Count - 1 _
                    AndAlso dgv001MEN050F010.Rows.Count <> 1 Then
                    ' When the last of several rows is deleted, the row above is selected first,
                    ' so the current cell moves to a row that still exists.
                    dgv001MEN050F010.Rows(dgv001MEN050F010.Rows.Count - 2).Cells(1).Selected = True
                End If

                '削除対象行に対応する医師情報も削除
                drDoctors = datMtiOpeDoctor.Select("OPE_SERIAL_NO = " & pNowSerialNo)              '選択された手術通番のレコードを絞り込み
                '選択されたIDと同じIDのレコードを削除する
                For Each drDoctor In drDoctors
                    ' The surgeon rows are removed from the table rather than marked Deleted, so
                    ' UpdProcOpe never sees them.
                    datMtiOpeDoctor.Rows.Remove(drDoctor)
                Next

                'データグリッドビューの削除対象行を削除
                drData.Delete()

                'データグリッドビューの編集対象行を表示
                If dgv001MEN050F010.Rows.Count = 0 Then
                    ' An empty grid gets a new blank row before redrawing, so dspDataRow has a row
                    ' to show.
                    Call AddNewRow(Nothing, 0)
                    dspDataRow()
                Else
                    dspDataRow()
                End If

                ' Requery redraws the surgeon detail rows, which now no longer include the deleted
                ' surgery's doctors.
                mlr072MEN050F010.Requery()  '医師情報再表示

            End If

            '初期フォーカス設定()
            Call setInitialFocus()

            Return True

        Catch ex As Exception
            Throw

        Finally
            dgrs = Nothing
            drView = Nothing
            drData = Nothing
            drDoctors = Nothing
            drDoctor = Nothing


        End Try

    End Function

    '******************************************************************************
    '* メソッド名     : Ｆ６キー押下
    '* 機能概要       : フッタボタン－データ行複写処理
    '* 引数           : なし
    '* 戻り値         : なし
    '****************************************************************************** 
    Public Overrides Function FuncCopyProc() As Boolean

        ' Copies the current surgery and its surgeon rows into a new surgery. When the last grid
        ' row is the blank new-entry row, the copy is written into that row instead of adding
        ' another one.
        Call log(clsSysMst.logLevel.TRC, "FuncCopyProc", "Ｆ６キー押下 Start")

        Dim dgrs As DataGridViewRow = Nothing
        Dim drView As DataRowView = Nothing
        Dim drData As DataRow = Nothing
        Dim drNew As DataRow = Nothing
        Dim drDoctors() As DataRow = Nothing '医師情報キーCdデータロー配列 
        Dim drDoctor As DataRow = Nothing '医師情報データロー
        Dim drNewDoctor As DataRow = Nothing '医師情報データロー

        Dim inthOpeSerialNo As Integer = 0
        Dim intdgvRowIndex As Integer = 0

        Dim intnDocSerialNo As Integer = 0

        Try

            'データグリッドビューの現在行を取得
            dgrs = dgv001MEN050F010.CurrentRow

            '現在行が存在しない場合は何もしない
            If dgrs Is Nothing Then
                ' With no current row, or when the commit below fails, the key returns True and
                ' copies nothing.
                Return True
            End If

            'データセット() 
            If Not setDataRow(srhSerialNo(pNowSerialNo, True, True), True) Then
                Return True
            End If

            drView = dgrs.DataBoundItem
            drData = drView.Row

            '新規作成行の場合は処理を行わない
            If drData("AddCol4NewRow").ToString = "9" Then
                ' A row marked "9" in AddCol4NewRow is the blank new-entry row, and it has nothing
                ' to copy.
                Return True
            End If

            '確認メッセージ
            If confMsg("Q0005", MessageBoxButtons.YesNo, "選択された情報を複写", Nothing) = MsgBoxResult.Yes Then

                ' The last grid row holds the highest serial. Whether that row is the blank
                ' new-entry row decides whether the copy reuses it or gets the next number.
                inthOpeSerialNo = CInt(dgv001MEN050F010.Rows(dgv001MEN050F010.Rows.Count - 1).Cells(CONTROL_C01001MEN050F010).Value)
                '対象のデータ行を探す
                intdgvRowIndex = srhSerialNo(inthOpeSerialNo, True, True)
                '新規追加行の場合
                If intdgvRowIndex < 0 Then

                    'データ行が削除されていて採番バッティングの場合
                    drNew = datMtiOpe.NewRow
                    '新規採番
                    inthOpeSerialNo += 1

                Else
                    dgrs = dgv001MEN050F010.Rows(intdgvRowIndex)
                    drView = dgrs.DataBoundItem
                    drNew = drView.Row
                    '新規追加行ではない場合、元データを復元
                    If Not drNew("AddCol4NewRow").ToString = "9" Then
                        ' When the last row is a real surgery, its index is cleared to -1 so the
                        ' copy goes into a new row. For grid serials 1, 2 and 3, the copy gets
                        ' serial 4.
                        intdgvRowIndex = -1
                        drNew = datMtiOpe.NewRow
                        '新規採番
                        inthOpeSerialNo += 1
                    Else
                        ' When the last row is the blank new-entry row, it is edited in place and
                        ' keeps its serial. Copying row 1 into blank row 3 gives a surgery
                        ' numbered 3, and because ItemArray also copies AddCol4NewRow, row 3 stops
                        ' being the new-entry row.
                        drNew.BeginEdit()
                    End If
                End If

                '複写前のデータを複写後の行にコピーする
                drNew.ItemArray = drData.ItemArray
                '通番のみ新規の値に更新
                drNew("OPE_SERIAL_NO") = inthOpeSerialNo

                '新規行の場合
                If intdgvRowIndex < 0 Then
                    'データテーブルにデータ行追加()
                    datMtiOpe.Rows.Add(drNew)
                Else
                    ' EndEdit applies the overwritten values to the reused row, while a new row
                    ' was added to the table just above.
                    drNew.EndEdit()
                End If

                'ボタンのスタイル設定
                cliMENCOMMON.dspUpDownButtonFace(dgv001MEN050F010, Me)


                '新規追加行の場合、対象のデータ行にデータが存在する = 元データを復元する場合
                If intdgvRowIndex < 0 Then
                Else
                    '医師情報テーブルの古いデータを削除する
                    drDoctors = datMtiOpeDoctor.Select("OPE_SERIAL_NO = " & inthOpeSerialNo)              '選択された手術通番のレコードを絞り込み
                    '選択されたIDと同じIDのレコードを削除する
                    For Each drDoctor In drDoctors
                        ' Only a reused blank row can already have surgeon rows under its serial,
                        ' and these are removed so the copied doctors do not mix with them.
                        datMtiOpeDoctor.Rows.Remove(drDoctor)
                    Next
                End If


                '担当医をコピー
                drDoctors = datMtiOpeDoctor.Select("OPE_SERIAL_NO = " & drData("OPE_SERIAL_NO"))
                ' Select returns an array, so adding rows to datMtiOpeDoctor inside the loop does
                ' not change the rows being walked.
                For Each drDoctor In drDoctors
                    'データローにコピー
                    drNewDoctor = datMtiOpeDoctor.NewRow
                    drNewDoctor.ItemArray = drDoctor.ItemArray
                    '通番加算
                    intnDocSerialNo += 1
                    drNewDoctor("OPE_SERIAL_NO") = inthOpeSerialNo
                    ' The copied doctors are numbered from 1 under the new serial. Two doctors
                    ' under serial 1 become 4/1 and 4/2.
                    drNewDoctor("OPE_DOCTOR_SERIAL_NO") = intnDocSerialNo
                    '行追加
                    datMtiOpeDoctor.Rows.Add(drNewDoctor)
                Next

                '新規作成した手術情報にフォーカスが設定される形になる
                pNowSerialNo = inthOpeSerialNo

                'データセット() 
                srhSerialNo(inthOpeSerialNo, False, True)

                ' After pNowSerialNo and the grid selection move to the copy, the copy is shown as
                ' the row being edited.
                dspDataRow()

            End If

            '初期フォーカス設定()
            Call setInitialFocus()

            Return True

        Catch ex As Exception
            Throw

        Finally
            dgrs = Nothing
            drView = Nothing
            drData = Nothing
            drNew = Nothing
            drDoctors = Nothing
            drDoctor = Nothing
            drNewDoctor = Nothing
            inthOpeSerialNo = 0
            intdgvRowIndex = 0
            intnDocSerialNo = 0

        End Try

    End Function

    '******************************************************************************
    '* メソッド名     : Ｆ７キー押下 
    '* 機能概要       : フッタボタン－品名検索処理
    '* 引数           : なし
    '* 戻り値         : なし
    '****************************************************************************** 
    Public Overrides Function FuncExecProc() As Boolean

        ' Commits the current row, refreshes the up and down buttons for the current grid state,
        ' redraws the row being edited and resets the focus. A failed commit returns True and
        ' changes nothing.
        Call log(clsSysMst.logLevel.TRC, "FuncExecProc", "Ｆ７キー押下 Start")

        Try
            If Not setDataRow(srhSerialNo(pNowSerialNo, True, True), True) Then
                Return True
            End If

            'ボタンのスタイル設定()
            Call cliMENCOMMON.dspUpDownButtonFace(dgv001MEN050F010, Me)

            '新規作成した手術情報にフォーカスが設定される形になる
            'データセット 
            dspDataRow()

            '初期フォーカス設定()
            Call setInitialFocus()

            Return True

        Catch ex As Exception
            Throw

        End Try

    End Function

End Class
