' Holds two steps of the endoscopic procedure entry form: re-sorting the procedure list and
' checking the entry being edited. sortDatMtiOpe applies the grid's sort string to datMtiOpe and
' renumbers OPE_SERIAL_NO from 1 in the new order. It rewrites the matching datMtiOpeDoctor rows
' so each doctor stays linked to its procedure, then moves the grid selection to the row that was
' current. chkDataRow first decides whether the entry is blank. If it is not, it copies the form
' controls and the datDispOpeDoctor rows into datOpeInfo and datOpeDoctorInfo lists and passes
' them to cliMEN010F060.chkOpeInfo. pNowSerialNo is shared by both methods as the serial number of
' the row being edited.
Imports System.Windows
Imports XCM
Imports XSP
Imports XMS
Imports XMS.clsMsgId
Imports XMS.clsMsgPrm
Imports XCM.clsComLogic.EnmLogLevel
Imports XCM.clsComLogic
Imports XCM.clsComLogic.EnmMessage
Imports XCM.clsCommon
Imports XCM.clsSysMst
Imports MRP.clsMRPCOMMON
Imports MRP.clsDataSearch
Imports MRP.clsMRPCOMMON.EnmCallerTypeVal
Imports MEN.MEN010F060

Partial Public Class MEN050F010
    Inherits MEN000F040

    '---------------------------------------------------------------------------
    ' コントロールID定数
    '---------------------------------------------------------------------------

#Region "定数定義"
#End Region

#Region "メンバ変数宣言"
#End Region

#Region "一覧ソート"
    ''' <summary>
    ''' 一覧ソート
    ''' </summary>
    ''' <param name="aFocusSelect">フォーカス設定フラグ(省略可・省略時:True・True:フォーカス設定あり・False:フォーカス設定なし)</param>
    ''' <remarks>テーブルデータをソートし、ソート後の行へ全項目設定を行う。</remarks>
    Private Sub sortDatMtiOpe(Optional ByVal aFocusSelect As Boolean = True)
        ' Serial numbers are reassigned as 1, 2, 3… in view order. Doctor rows are moved in two
        ' passes through a temporary offset of CONST_SORT_ADD_NUMBER. Example with offset K, where
        ' the sorted view yields old serial 2 and then old serial 1: the doctors of 2 become 1+K,
        ' and the procedure becomes 1. The filter for old serial 1 then matches only its own
        ' doctors, which become 2+K. The final pass subtracts K, leaving 1 and 2. Without the
        ' offset, doctors already renumbered to 1 would be caught again by the filter for old
        ' serial 1.
        Call log(EnmLogLevel.DEBUG, "sortDatMtiOpe", "データテーブルソート処理 Start")
        Dim vIdxRow As Integer = 0                                                     'データテーブルの行のインデックス
        Dim vDataview As DataView = datMtiOpe.DefaultView                              'データテーブルをビューに変換
        Dim vDataRow As DataRow = Nothing                                              'データテーブル行
        Dim vDataRowView As DataRowView                                                'ビューの行
        ' Starts at the current serial number, so if no row carries pNowSerialNo the selection
        ' target stays unchanged.
        Dim vSelectRowIdx As Integer = pNowSerialNo                                    '選択行のインデックス
        Dim vDataviewDoctor As DataView = datMtiOpeDoctor.DefaultView                  'データテーブルをビューに変換
        Dim vDataRowViewDoctor As DataRowView = Nothing                                'ビューの行
        Try
            '-- ソート --       
            If Not String.IsNullOrEmpty(pGridSortString) Then
                ' An empty sort string leaves the view's existing order in place, and the
                ' renumbering below still runs in that order.
                vDataview.Sort = pGridSortString
            End If
            ' vIdxRow counts rows in sorted view order, so the first row seen becomes serial 1.
            For Each vDataRowView In vDataview
                vIdxRow = vIdxRow + 1
                '-------------------------------------------
                '手術情報テーブルシリアル番号処理
                '-------------------------------------------
                Dim vDRow As DataRow = datMtiOpe.Rows(datMtiOpe.Rows.IndexOf(vDataRowView.Row))
                ' This comparison uses the row's old serial, before it is overwritten at the end
                ' of this iteration. It records where the edited row lands after sorting.
                If pNowSerialNo = vDRow("OPE_SERIAL_NO") Then
                    '選択行シリアル番号の確保
                    vSelectRowIdx = vIdxRow
                End If
                '-------------------------------------------
                '手術情報履歴テーブルシリアル番号処理
                '-------------------------------------------
                vDataviewDoctor.RowFilter = "OPE_SERIAL_NO = " & vDRow("OPE_SERIAL_NO")
                ' The filter above selects doctor rows still holding this procedure's old serial.
                ' Rows already shifted by the offset cannot match, provided the offset keeps them
                ' clear of the old serials still to come.
                For Each vDataRowViewDoctor In vDataviewDoctor
                    ' The new serial is parked above the offset instead of being written directly.
                    ' This keeps it from colliding with an old serial that a later iteration will
                    ' filter on.
                    datMtiOpeDoctor.Rows(datMtiOpeDoctor.Rows.IndexOf(vDataRowViewDoctor.Row))("OPE_SERIAL_NO") = vIdxRow + CONST_SORT_ADD_NUMBER
                Next
                '-------------------------------------------
                '手術情報テーブルシリアル番号更新
                '-------------------------------------------
                vDRow("OPE_SERIAL_NO") = vIdxRow
            Next

            '-------------------------------------------
            '手術情報履歴テーブルシリアル番号処理
            '-------------------------------------------
            For Each vDataRow In datMtiOpeDoctor.Rows
                ' Deleted rows must be skipped because reading a field of a deleted DataRow
                ' throws.
                If vDataRow.RowState = DataRowState.Deleted Then
                    Continue For
                End If
                ' Removes the temporary offset. Every non-deleted doctor row is expected to have
                ' been shifted in the first pass; a row not linked to any listed procedure would
                ' end up with its serial reduced by the offset.
                vDataRow("OPE_SERIAL_NO") = vDataRow("OPE_SERIAL_NO") - CONST_SORT_ADD_NUMBER
            Next

            ' The ascending glyph is set on this column whatever sort string was applied.
            dgv001MEN050F010.Columns(CONTROL_C01001MEN050F010).HeaderCell.SortGlyphDirection = SortOrder.Ascending

            ' When aFocusSelect is False, pNowSerialNo keeps its pre-sort value, which after
            ' renumbering may point to a different row.
            If aFocusSelect Then
                Call srhSerialNo(vSelectRowIdx, False, True)
                ' The edited row now has serial vSelectRowIdx, so the current-row pointer follows
                ' it to its new position.
                pNowSerialNo = vSelectRowIdx
            End If
            ' Runs whether or not focus was moved, so the up/down buttons match the re-sorted
            ' grid.
            Call cliMENCOMMON.dspUpDownButtonFace(dgv001MEN050F010, Me)
        Catch ex As Exception
            Throw
        Finally
            vIdxRow = Nothing
            vDataview = Nothing
            vDataRow = Nothing
            vSelectRowIdx = Nothing
            vDataviewDoctor = Nothing
            vDataRowViewDoctor = Nothing
        End Try
    End Sub
#End Region

#Region "入力チェック"
    ''' <summary>
    ''' 入力チェック
    ''' </summary>
    ''' <remarks>
    ''' </remarks>
    Private Function chkDataRow() As MsgBoxResult
        ' Returns Cancel when the entry is entirely blank, No when the server check returns any
        ' non-zero message, and Yes otherwise. Validation errors are not raised here, and
        ' conversion failures are rethrown.
        Call log(EnmLogLevel.DEBUG, "chkDataRow", "入力チェック Start")
        Dim vAryMessageList As ArrayList                             'メッセージリスト
        Dim vSvrMessage As Object = Nothing                          'サーバーメッセージ
        ' Yes is the default, so an empty message list from the server counts as passing.
        Dim vMBResult As MsgBoxResult = MsgBoxResult.Yes             'メッセージボックスダイアログ結果
        Dim vObjOpeInfo As datOpeInfo = Nothing                      '内視鏡診療行為手術エンティティ
        Dim vAryOpeInfo As ArrayList = Nothing                       '内視鏡診療行為手術エンティティリスト
        Dim vObjOpeDoctorInfo As datOpeDoctorInfo = Nothing          '内視鏡診療行為手術医師エンティティ
        Dim vAryOpeDoctorInfo As ArrayList = Nothing                 '内視鏡診療行為手術医師エンティティリスト
        Dim vDataRow As DataRow = Nothing                            'データテーブル行変数
        Try
            '----------------------------------------------------------------------------
            'エンティティクラスに値を設定
            '----------------------------------------------------------------------------
            '必須入力チェックなどの画面に対する入力補助チャック

            '②入力チェック
            Dim vErrFlg1 As Boolean = False                          '入力チェックフラグ1
            ' vErrFlg1 is always False, so each "vErrFlg1 = test" is true when the test is False.
            ' This first branch matches when cmb003 holds a value other than pFirstSelectValue,
            ' meaning a division is chosen and the input checks go ahead.
            If vErrFlg1 = (String.IsNullOrEmpty(cmb003MEN050F010.Text) OrElse cmb003MEN050F010.Text = pFirstSelectValue) Then
                '処理無し
            ElseIf vErrFlg1 = String.IsNullOrEmpty(cmb006MEN050F010.Text) OrElse
                   vErrFlg1 = Not chk008MEN050F010.Checked OrElse
                   vErrFlg1 = String.IsNullOrEmpty(cmb010MEN050F010.Text) OrElse
                   vErrFlg1 = String.IsNullOrEmpty(txt011MEN050F010.Text) OrElse
                   vErrFlg1 = String.IsNullOrEmpty(txt014MEN050F010.Text) OrElse
                   vErrFlg1 = String.IsNullOrEmpty(dte017MEN050F010.Text) OrElse
                   vErrFlg1 = msk018MEN050F010.IsNullOrEmpty OrElse
                   vErrFlg1 = String.IsNullOrEmpty(dte020MEN050F010.Text) OrElse
                   vErrFlg1 = msk021MEN050F010.IsNullOrEmpty OrElse
                   vErrFlg1 = msk023MEN050F010.IsNullOrEmpty OrElse
                   vErrFlg1 = String.IsNullOrEmpty(cmb033MEN050F010.Text) OrElse
                   vErrFlg1 = String.IsNullOrEmpty(cmb036MEN050F010.Text) OrElse
                   vErrFlg1 = String.IsNullOrEmpty(cmb039MEN050F010.Text) OrElse
                   vErrFlg1 = msk042MEN050F010.IsNullOrEmpty OrElse
                   vErrFlg1 = String.IsNullOrEmpty(num044MEN050F010.Text) OrElse
                   vErrFlg1 = String.IsNullOrEmpty(num047MEN050F010.Text) OrElse
                   vErrFlg1 = String.IsNullOrEmpty(cmb050MEN050F010.Text) OrElse
                   vErrFlg1 = String.IsNullOrEmpty(num053MEN050F010.Text) OrElse
                   vErrFlg1 = String.IsNullOrEmpty(num055MEN050F010.Text) OrElse
                   vErrFlg1 = String.IsNullOrEmpty(cmb057MEN050F010.Text) OrElse
                   vErrFlg1 = String.IsNullOrEmpty(cmb060MEN050F010.Text) OrElse
                   vErrFlg1 = String.IsNullOrEmpty(cmb063MEN050F010.Text) OrElse
                   vErrFlg1 = String.IsNullOrEmpty(cmb066MEN050F010.Text) OrElse
                   vErrFlg1 = String.IsNullOrEmpty(cmb069MEN050F010.Text) OrElse
                   vErrFlg1 = String.IsNullOrEmpty(txt075MEN050F010.Text) OrElse
                   vErrFlg1 = String.IsNullOrEmpty(num077MEN050F010.Text) Then
            Else
                ' This branch is reached only when no division is chosen, every listed text field
                ' is empty and chk008 is unchecked. The form is then blank except possibly for the
                ' doctor grid.
                Dim vInputFlg As Boolean = False                                  '手術医師入力有無フラグ
                For Each vDataRow In datDispOpeDoctor.Rows
                    If vDataRow.RowState = DataRowState.Deleted Then
                        Continue For
                    End If
                    Dim vErrFlg2 As Boolean = False                               '入力チェックフラグ2
                    ' True when either column of a live doctor row is non-empty, which counts as
                    ' input. One such row is enough to stop looking.
                    If vErrFlg2 = String.IsNullOrEmpty(vDataRow("OPE_DOCTOR_DIV").ToString) OrElse
                       vErrFlg2 = String.IsNullOrEmpty(vDataRow("DOCTOR_CD").ToString) Then
                        vInputFlg = True
                        Exit For
                    End If
                Next
                ' With no input anywhere, the division combo is reset and Cancel is returned, so
                ' no entity is built and the server is not called.
                If Not vInputFlg Then
                    Call cliCom.setComboValue(cmb003MEN050F010, Nothing)
                    Return MsgBoxResult.Cancel
                End If
            End If

            '----------------------------------------------------------------------------
            'エンティティクラスに値を設定(内視鏡診療行為手術)
            '----------------------------------------------------------------------------
            vObjOpeInfo = New datOpeInfo
            ' The procedure entity combines patient and history keys with the form fields.
            ' Converted fields are set only when their source text is non-empty, so blank inputs
            ' leave the entity defaults in place.
            With vObjOpeInfo
                .PATIENT_NO = PatientNo
                .HSP_HISTORY_NO = HspHistoryNo
                .CH_NO = ChNo
                ' Date.MinValue is treated as "no date" on the loaded records and is not copied.
                If Not ChRec.START_DT.Equals(Date.MinValue) Then
                    .START_DT = ChRec.START_DT                         '（診療科履歴）診療開始日時
                End If
                If Not ChRec.END_DT.Equals(Date.MinValue) Then
                    .CH_END_DT = ChRec.END_DT                                     '（診療科履歴）診療終了日時
                End If
                If Not HspRec.HSP_DT.Equals(Date.MinValue) Then
                    .HSP_DT = HspRec.HSP_DT                            '（入院履歴）入院日付
                End If
                If Not HspRec.OUT_HSP_DT.Equals(Date.MinValue) Then
                    .OUT_HSP_DT = HspRec.OUT_HSP_DT                    '（入院履歴）退院予定日・退院日
                End If
                If Not BasicInfoRec.BIRTH_DT.Equals(Date.MinValue) Then
                    .BIRTH_DT = BasicInfoRec.BIRTH_DT                  '（基本情報）生年月日
                End If
                .OPE_DIV_NM = lbl004MEN050F010.Text           '内視鏡診療行為区分名
                .ANESTHESIA_NM = lbl037MEN050F010.Text        '麻酔区分1名
                .ANESTHESIA_NM2 = lbl040MEN050F010.Text       '麻酔区分2名
                ' The entity is keyed by the current serial number, so it must already be correct
                ' when this runs, as sortDatMtiOpe keeps it.
                .OPE_SERIAL_NO = pNowSerialNo                 '内視鏡診療行為シリアル番号
                .OPE_NM = txt011MEN050F010.Text               '実施内容
                If Not String.IsNullOrEmpty(dte017MEN050F010.Text) Then
                    .OPE_DT = CDate(dte017MEN050F010.Text)      '手術日付
                End If
                If Not msk018MEN050F010.IsNullOrEmpty Then
                    .OPE_TIME = msk018MEN050F010.Text         '手術時間
                End If
                If Not String.IsNullOrEmpty(dte020MEN050F010.Text) Then
                    .END_DT = CDate(dte020MEN050F010.Text)      '手術終了年月日
                End If
                If Not msk021MEN050F010.IsNullOrEmpty Then
                    .END_TIME = msk021MEN050F010.Text         '手術終了時刻
                End If
                .ICD9CM_CD = cmb010MEN050F010.Text            'ICD9コード
                .OPE_DIV = cmb003MEN050F010.Text              '手術区分
                .PLAN_EMERGENCY_CD = cmb006MEN050F010.Text    '予定緊急コード
                .ASA_PS_GRP_CD = cmb033MEN050F010.Text        'ASA-PSグループコード
                .ANESTHESIA_DIV1 = cmb036MEN050F010.Text      '麻酔区分1
                .ANESTHESIA_DIV2 = cmb039MEN050F010.Text      '麻酔区分2
                .SPT_DISEASE_NM = lbl058MEN050F010.Text       '続発疾患名
                .SPT_DISEASE_ICD10_CD = cmb057MEN050F010.Text '続発疾患ICD10コード
                .SPT_DISEASE_OUTCOME_CD = pNowSptDiseaseOutcomeCd '続発疾患有転帰コード
                .SPT_DISEASE_MNG_DIV1 = pNowSptDiseaseMngDiv  '続発疾患管理区分1
                .SPT_DISEASE_MNG_NO = pNowSptDiseaseMngNo     '続発疾患管理番号
                .AFTER_OPE_CMPC_CHK = cmb050MEN050F010.Text   '術後合併症
                .OPE_COUNT_CD = cmb060MEN050F010.Text         '手術回数コード
                .OPE_PART_CD = cmb063MEN050F010.Text          '手術部位コード
                .ASST_DIV1 = cmb066MEN050F010.Text            '介助区分1
                .ASST_DIV2 = cmb069MEN050F010.Text            '介助区分2
                .SCORE_CD = txt014MEN050F010.Text             'スコア
                If Not String.IsNullOrEmpty(num044MEN050F010.Text) Then
                    ' CInt throws on non-numeric text, and the Catch block rethrows this to the
                    ' caller. The same applies to the other CInt and CDbl conversions below.
                    .BLEEDING_VOLUME = CInt(num044MEN050F010.Text) '出血量
                End If
                If Not String.IsNullOrEmpty(num047MEN050F010.Text) Then
                    .BLOOD_TRAN_VOLUME = CInt(num047MEN050F010.Text) '輸血量
                End If
                If Not String.IsNullOrEmpty(num053MEN050F010.Text) Then
                    .PRE_OPE_DAYS = CInt(num053MEN050F010.Text)  '術前(日)
                End If
                If Not String.IsNullOrEmpty(num055MEN050F010.Text) Then
                    .AFTER_OPE_DAYS = CInt(num055MEN050F010.Text) '術後(日)
                End If
                If Not msk023MEN050F010.IsNullOrEmpty Then
                    .OPE_REQUIRED_TIME = msk023MEN050F010.Text  '所要時間
                End If
                ' Age, month age and day age are read from display labels rather than input
                ' fields, so they reflect whatever those labels were last filled with.
                If Not String.IsNullOrEmpty(lbl025MEN050F010.Text) Then
                    .OPE_AGE = CInt(lbl025MEN050F010.Text)      '年齢
                End If
                If Not String.IsNullOrEmpty(lbl027MEN050F010.Text) Then
                    .OPE_MONTH_AGE = CInt(lbl027MEN050F010.Text)     '月齢
                End If
                If Not String.IsNullOrEmpty(lbl030MEN050F010.Text) Then
                    .OPE_DAY_AGE = CInt(lbl030MEN050F010.Text)       '日齢
                End If
                If Not msk042MEN050F010.IsNullOrEmpty Then
                    .ANESTHESIA_TIME = msk042MEN050F010.Text    '麻酔時間
                End If
                .TIME_OUT_FLG = cliMENCOMMON.setCheckBoxValue(chk008MEN050F010.Checked) 'タイムアウト手順書
                .REMARKS1 = txt075MEN050F010.Text             '備考
                ' REMARKS2 uses CDbl, unlike the integer fields, so decimal input is kept.
                If Not String.IsNullOrEmpty(num077MEN050F010.Text) Then
                    .REMARKS2 = CDbl(num077MEN050F010.Text)      '数値
                End If
                .HSP_OPE_CD = lbl085MEN050F010.Text
                .L_GRP_CD = lbl079MEN050F010.Text
                .M_GRP_CD = lbl081MEN050F010.Text
                .DIGS3_GRP_CD = lbl083MEN050F010.Text
                .MNG_DIV = lbl087MEN050F010.Text
                If Not String.IsNullOrEmpty(lbl088MEN050F010.Text) Then
                    .MNG_NO = CInt(lbl088MEN050F010.Text)
                End If
            End With

            'エンティティクラスに値を設定(内視鏡診療行為手術)
            vAryOpeInfo = New ArrayList
            ' Packed as a one-element list because chkOpeInfo takes ArrayLists of entities.
            vAryOpeInfo.Add(vObjOpeInfo)
            '----------------------------------------------------------------------------
            'エンティティクラスに値を設定(内視鏡診療行為手術医師)
            '----------------------------------------------------------------------------
            vAryOpeDoctorInfo = New ArrayList
            '(手術医師情報)
            For Each vDataRow In datDispOpeDoctor.Rows
                ' Deleted doctor rows are left out, so the server sees only the doctors currently
                ' shown.
                If vDataRow.RowState = DataRowState.Deleted Then
                    Continue For
                End If
                '(内視鏡診療行為手術医師)
                vObjOpeDoctorInfo = New datOpeDoctorInfo
                With vObjOpeDoctorInfo
                    .PATIENT_NO = PatientNo    '患者番号
                    .HSP_HISTORY_NO = HspHistoryNo    '入院履歴番号
                    .CH_NO = ChNo     '診療科履歴番号
                    .OPE_SERIAL_NO = pNowSerialNo
                    ' A DBNull doctor serial is sent as -1.
                    If IsDBNull(vDataRow("OPE_DOCTOR_SERIAL_NO")) Then
                        .OPE_DOCTOR_SERIAL_NO = -1
                    Else
                        .OPE_DOCTOR_SERIAL_NO = vDataRow("OPE_DOCTOR_SERIAL_NO")
                    End If
                    .OPE_DOCTOR_DIV = vDataRow("OPE_DOCTOR_DIV").ToString
                    .DOCTOR_CD = vDataRow("DOCTOR_CD").ToString
                    .STAFF_NM = vDataRow("DOCTOR_NM").ToString
                End With
                ' Every doctor entity carries pNowSerialNo, tying all of them to the single
                ' procedure being checked.
                vAryOpeDoctorInfo.Add(vObjOpeDoctorInfo)
            Next
            'サーバー処理
            vAryMessageList = cliMEN010F060.chkOpeInfo(vAryOpeInfo, Me, 0, Nothing, vAryOpeDoctorInfo)

            ' Each element is a message result from the server check. Nothing is read as 0, and
            ' any non-zero element turns the result to No; later elements cannot turn it back to
            ' Yes.
            For Each vSvrMessage In vAryMessageList
                ' IIf evaluates both arguments before choosing, and maps a Nothing element to 0
                ' for the comparison.
                If IIf(vSvrMessage Is Nothing, 0, vSvrMessage) <> 0 Then
                    'メッセージ有の場合
                    vMBResult = MsgBoxResult.No
                End If
            Next

            ' The Finally block still runs after this Return and after the early Cancel return.
            Return vMBResult

        Catch ex As Exception
            Throw
        Finally
            vObjOpeInfo = Nothing
            vObjOpeDoctorInfo = Nothing
            vAryOpeInfo = Nothing
            vAryOpeDoctorInfo = Nothing
            vAryMessageList = Nothing
            vSvrMessage = Nothing
            vDataRow = Nothing
        End Try
    End Function
#End Region

End Class
