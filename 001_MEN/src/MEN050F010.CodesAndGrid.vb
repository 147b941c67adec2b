' Fills the surgery-record edit area of this form from the grid and from master data, and moves
' between grid rows. dspDataRow copies the current row's bound DataRow into the input controls and
' sets pNowSerialNo. While it loads the ICD-9-CM combo it raises pIcd9CmChFlg, so that
' setBunruiCode2 exits if called then, and it clears the flag in Finally. getComboDisease loads
' the patient's disease rows into the combo that setSptDiseaseComboValue then searches for an
' exact match. GrdRowUpDownIndex uses srhSerialNo to find the row, saves the entries through
' setDataRow, moves the selection and redisplays the row.
Imports XCM.clsConst
Imports XCM.clsComFnc
Imports XCM.clsSysMst
Imports XCM.datEnv
Imports XCM.clsDClass
Imports MRP
Imports XSP

Partial Public Class MEN050F010
    Inherits MEN000F040

#Region "変数定義"
#End Region

#Region "コントロール"
#End Region

#Region "ユーザー定義イベント"
#Region "メニューボタン"
#Region "分類より作成"
    ''' <summary>
    ''' ICD-9-CMより分類コード取得しセット
    ''' </summary>
    ''' <remarks>
    ''' <para>作成日：2012/01/30</para>
    ''' </remarks>
    Private Sub setBunruiCode2()
        log(clsSysMst.logLevel.DEBUG, "setBunruiCode2", "分類コードセット処理 Start")
        Dim al As ArrayList = Nothing
        Dim daoMtmOpeNm As datMTM_OPE_NM_OneRec = Nothing
        Try
            ''連番が取得されていない場合、処理しない
            If pNowSerialNo = 0 Then Exit Sub
            ''ICD9CMのコンボチェンジイベントが抑止されている場合、無視する
            If pIcd9CmChFlg Then Exit Sub
            ' Select Case True runs the first branch whose test is true. Empty combo text clears
            ' all six classification labels; any other text is looked up in the surgery-code
            ' master.
            Select Case True
                Case String.IsNullOrEmpty(cmb010MEN050F010.Text)
                    ''コンボが未選択の場合
                    ''表示項目にnullをセットする
                    lbl079MEN050F010.Text = Nothing
                    lbl081MEN050F010.Text = Nothing
                    lbl083MEN050F010.Text = Nothing
                    lbl087MEN050F010.Text = Nothing
                    lbl088MEN050F010.Text = Nothing
                    lbl085MEN050F010.Text = Nothing
                    ''名称上書き区分が上書きあり、または術式が空の場合
                    If cmb022MEN000F040.SelectedValue = Enum_OverWrite.eON OrElse
                        String.IsNullOrEmpty(txt011MEN050F010.Text) Then
                        ' The term box is cleared only when name overwrite is on or the box is
                        ' already empty, so text typed by the user survives when overwrite is off.
                        ' For example, with overwrite off and the text "X", it stays "X".
                        txt011MEN050F010.Text = Nothing
                    End If
                    ''手術コード上書き区分が上書きあり、または手術コードが空の場合
                    If cmb024MEN000F040.SelectedValue = Enum_OverWrite.eON OrElse
                        String.IsNullOrEmpty(txt014MEN050F010.Text) Then
                        txt014MEN050F010.Text = Nothing
                    End If
                Case Else
                    ''コンボが選択されている場合
                    Dim oMtmOpeNm As XSP.clsMTM_OPE_NM = New XSP.clsMTM_OPE_NM
                    ' Using disposes the master accessor as soon as the query returns, before any
                    ' control is touched; only the returned ArrayList in al is used afterwards.
                    Using oMtmOpeNm
                        ''手術コードマスタから同一ICD-9-CMコードの情報を取得
                        al = oMtmOpeNm.getMTM_OPE_NM_SAME_ICD9CM_CD(cmb010MEN050F010.Text)
                    End Using
                    ''取得できた場合
                    Select Case True
                        Case Not al Is Nothing
                            ''最初に取れた行のみ処理する
                            daoMtmOpeNm = al(0)
                            ' Only the first element of the list is read, so later master rows
                            ' with the same ICD-9-CM code are ignored.
                            With daoMtmOpeNm
                                ''表示コントロールを集める
                                lbl079MEN050F010.Text = .L_GRP_CD       '大分類
                                lbl081MEN050F010.Text = .M_GRP_CD       '中分類
                                lbl083MEN050F010.Text = .DIGS3_GRP_CD   '3桁分類
                                lbl087MEN050F010.Text = .MNG_DIV        '管理区分
                                lbl088MEN050F010.Text = .MNG_NO         '管理番号
                                lbl085MEN050F010.Text = .HSP_OPE_CD     '病院手術コード

                                ''名称上書き区分が上書きあり、または術式が空の場合
                                If cmb022MEN000F040.SelectedValue = Enum_OverWrite.eON OrElse
                                    String.IsNullOrEmpty(txt011MEN050F010.Text) Then
                                    ' OPE_KANJI and K_CD replace the term and code under the same
                                    ' overwrite-or-empty rule as the clearing branch.
                                    txt011MEN050F010.Text = .OPE_KANJI
                                End If
                                ''手術コード上書き区分が上書きあり、または手術コードが空の場合
                                If cmb024MEN000F040.SelectedValue = Enum_OverWrite.eON OrElse
                                    String.IsNullOrEmpty(txt014MEN050F010.Text) Then
                                    txt014MEN050F010.Text = .K_CD
                                End If
                            End With
                        Case Else
                            ''取得できない場合、空をコントロールに設置する
                            lbl087MEN050F010.Text = Nothing         '管理区分
                            lbl088MEN050F010.Text = Nothing         '管理番号
                            lbl085MEN050F010.Text = Nothing         '病院手術コード

                            ''名称上書き区分が上書きあり、または術式が空の場合
                            If cmb022MEN000F040.SelectedValue = Enum_OverWrite.eON OrElse
                               String.IsNullOrEmpty(txt011MEN050F010.Text) Then
                                txt011MEN050F010.Text = Nothing
                            End If
                            ''手術コード上書き区分が上書きあり、または手術コードが空の場合
                            If cmb024MEN000F040.SelectedValue = Enum_OverWrite.eON OrElse
                               String.IsNullOrEmpty(txt014MEN050F010.Text) Then
                                txt014MEN050F010.Text = Nothing
                            End If

                            ''分類コードを引く
                            cliMENCOMMON.getICD9CMToBunruCode(cmb010MEN050F010.Text,
                                                              lbl079MEN050F010.Text,
                                                              lbl081MEN050F010.Text,
                                                              lbl083MEN050F010.Text)
                    End Select
            End Select
            ' Reached only when neither early Exit Sub fired, so pNowICD9CM_Text records the last
            ' ICD-9-CM text actually processed.
            pNowICD9CM_Text = cmb010MEN050F010.Text
        Catch ex As Exception
            ' Rethrow keeps the original stack trace; Finally drops the local references on both
            ' the normal and the failing path.
            Throw
        Finally
            al = Nothing
            daoMtmOpeNm = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' 対応病名コンボボックス設定処理
    ''' </summary>
    ''' <param name="db">DBアクセサ</param>
    ''' <remarks>
    ''' <para>作成日：2012/01/30</para>
    ''' </remarks>
    Private Sub getComboDisease(ByVal db As XCM.clsDB)
        log(clsSysMst.logLevel.DEBUG, "getComboDisease", "対応病名コンボ設定処理 Start")
        Dim dt As DataTable
        Try
            ' A new DataTable on each call means the combo's data source is replaced, not appended
            ' to.
            dt = New DataTable
            ''MTI_DISEASEから該当レコードを引く
            With db
                ''SQL生成
                .setSQLDa("SELECT " +
                             "PATIENT_NO+':'+CONVERT(NVARCHAR, HSP_HISTORY_NO)+':'+CONVERT(NVARCHAR, CH_NO)+':'+CONVERT(NVARCHAR, DISEASE_SERIAL_NO) AS KEY_ICD10, " +
                             "ICD10_CD, " +
                             "DISEASE, " +
                             "DISEASE_OUTCOME_CD, " +
                             "DISEASE_MNG_DIV, " +
                             "DISEASE_MNG_NO, " +
                             "DISEASE_SERIAL_NO, " +
                             "DISEASE_MNG_DIV+CONVERT(NVARCHAR, DISEASE_MNG_NO) AS MNG_DIV_NO " +
                          "FROM " +
                             "MTI_DISEASE " +
                          "WHERE " +
                             "PATIENT_NO = @PATIENT_NO " +
                             "AND HSP_HISTORY_NO = @HSP_HISTORY_NO " +
                             "AND ( @CH_NO IS NULL OR CH_NO = @CH_NO ) " +
                          "ORDER BY " +
                             "PATIENT_NO, " +
                             "HSP_HISTORY_NO, " +
                             "CH_NO, " +
                             "DISEASE_SERIAL_NO", False)
                ' KEY_ICD10 joins patient, history, CH_NO and serial number with colons.
                ' MNG_DIV_NO joins management division and number with no separator, so division
                ' "A" with number 12 gives "A12". Rows come back ordered by serial number within
                ' each CH_NO.
                .setParamDa("@PATIENT_NO", 5)
                .setValDa("@PATIENT_NO", PatientNo)
                .setParamDa("@HSP_HISTORY_NO")
                .setValDa("@HSP_HISTORY_NO", HspHistoryNo, False)
                ''CH_NO複数管理ではない場合
                If ctlEnvData.getEnv(Enum_ENV.eChNoMul) = CStr(0) Then
                    .setParamDa("@CH_NO")
                    .setValDa("@CH_NO", ChNo, False)
                Else
                    .setParamDa("@CH_NO")
                    .setValDa("@CH_NO")
                End If
                ''SQL発行 
                .execQueryDa(dt)
            End With
            ''コンボにデータテーブルをセットする
            cmb057MEN050F010.ValueMember = "MNG_DIV_NO"
            cmb057MEN050F010.DataSource = dt
            cmb057MEN050F010.setDropDownWidth()
        Catch ex As Exception
            Throw
        Finally
            ' Only the local variable is cleared; the table stays alive as the combo's DataSource.
            dt = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' 連番の行を探す
    ''' </summary>
    ''' <param name="aSerialNo">探す連番</param>
    ''' <param name="aMvFlg">連番での行移動フラグ</param>
    ''' <returns>発見した行index</returns>
    ''' <remarks>
    ''' <para>作成日：2012/02/20</para>
    ''' </remarks>
    Private Function srhSerialNo(ByVal aSerialNo As Integer,
                       Optional ByVal aMvFlg As Boolean = False,
                       Optional ByVal aDisplayScroll As Boolean = True) As Integer
        log(clsSysMst.logLevel.DEBUG, "srhSerialNo", "連番を探しカレントにする Start")
        ' -1 is returned when no grid row carries aSerialNo.
        Dim intRow As Integer = -1
        Dim i As Integer = 0
        Try
            ' Linear scan over the serial-number column; the first matching row wins and the loop
            ' stops there.
            For i = 0 To dgv001MEN050F010.Rows.Count - 1
                If dgv001MEN050F010.Rows(i).Cells(CONTROL_C01001MEN050F010).Value = aSerialNo Then
                    ''連番が行移動されていない場合
                    If Not aMvFlg Then
                        ''選択
                        dgv001MEN050F010.Rows(i).Selected = True
                        dgv001MEN050F010.Rows(i).Cells(1).Selected = True
                        ''スクロールフラグが真の場合
                        If aDisplayScroll Then
                            ''スクロール対応
                            dgv001MEN050F010.FirstDisplayedScrollingRowIndex = i
                        End If
                        ''再描画
                        dgv001MEN050F010.Refresh()
                    End If
                    ''行index取得
                    intRow = i
                    Exit For
                End If
            Next
        Catch ex As Exception
            Throw
        Finally
            ' Assigning Nothing to an Integer sets it to 0; it has no effect on the returned
            ' intRow.
            i = Nothing
        End Try
        Return intRow
    End Function

#End Region
#End Region

#Region "グリッド"
    ''' <summary>
    ''' 修正表示処理
    ''' </summary>
    ''' <remarks>
    ''' <para>作成日：2012/01/30</para>
    ''' </remarks>
    Private Sub dspDataRow()
        log(clsSysMst.logLevel.DEBUG, "dspDataRow", "修正表示処理 Start")
        Dim grdRow As DataGridViewRow = Nothing
        Dim drvRow As System.Data.DataRowView = Nothing
        Dim drwRow As DataRow = Nothing
        'PGID139 Start 2012/7/8 元号変換に対応
        Dim iAge As Integer = 0
        Dim iMonth As Integer = 0
        Dim iDay As Integer = 0
        'PGID139 End 2012/7/8
        Try
            ''修正
            '' ''DataGridViewRow取得
            grdRow = dgv001MEN050F010.CurrentRow
            ''該当データが存在しない場合
            If grdRow Is Nothing Then Exit Sub
            '' ''行内にあるＤａｔａＲｏｗ取得

            drvRow = grdRow.DataBoundItem
            ' DataBoundItem is treated as a DataRowView, so the grid must be bound to a DataTable
            ' or DataView for this cast to hold.
            drwRow = drvRow.Row

            ' pNowSerialNo is set first because the doctor-list filter below and the guard in
            ' setBunruiCode2 both read it.
            pNowSerialNo = drwRow("OPE_SERIAL_NO")
            txt011MEN050F010.Text = drwRow("OPE_NM").ToString     'OPE_NM
            '' ''OPE_DT
            If IsDBNull(drwRow("OPE_DT")) Then
                ' DBNull dates and times become Nothing so the controls show blank instead of
                ' failing on a conversion.
                dte017MEN050F010.DateValue = Nothing
            Else
                dte017MEN050F010.DateValue = drwRow("OPE_DT")
            End If
            ''OPE_TIME
            If IsDBNull(drwRow("OPE_TIME")) Then
                msk018MEN050F010.Text = Nothing
            Else
                msk018MEN050F010.Text = drwRow("OPE_TIME").ToString
            End If
            ''END_DT
            If IsDBNull(drwRow("END_DT")) Then
                dte020MEN050F010.DateValue = Nothing
            Else
                dte020MEN050F010.DateValue = drwRow("END_DT")
            End If
            ''END_TIME
            If IsDBNull(drwRow("END_TIME")) Then
                msk021MEN050F010.Text = Nothing
            Else
                msk021MEN050F010.Text = drwRow("END_TIME").ToString
            End If

            '' ''ICD9CM_CD
            pIcd9CmChFlg = True
            ' The flag is raised just before the ICD-9-CM combo is loaded. The classification
            ' labels are then taken from the stored row further down rather than from a fresh
            ' master lookup.
            cliCom.setComboValue(cmb010MEN050F010, drwRow("ICD9CM_CD").ToString)
            '' ''OPE_DIV
            cliCom.setComboValue(cmb003MEN050F010, drwRow("OPE_DIV").ToString)
            '' ''PLAN_EMERGENCY_CD
            cliCom.setComboValue(cmb006MEN050F010, drwRow("PLAN_EMERGENCY_CD").ToString)

            '' ''ASA_PS_GRP_CD
            cliCom.setComboValue(cmb033MEN050F010, drwRow("ASA_PS_GRP_CD").ToString)
            '' ''ANESTHESIA_DIV1
            cliCom.setComboValue(cmb036MEN050F010, drwRow("ANESTHESIA_DIV1").ToString)
            '' ''ANESTHESIA_DIV2
            cliCom.setComboValue(cmb039MEN050F010, drwRow("ANESTHESIA_DIV2").ToString)
            ''対応病名
            setSptDiseaseComboValue(drwRow)
            '' ''AFTER_OPE_CMPC_CHK
            cliCom.setComboValue(cmb050MEN050F010, drwRow("AFTER_OPE_CMPC_CHK").ToString)
            '' ''OPE_COUNT_CD
            cliCom.setComboValue(cmb060MEN050F010, drwRow("OPE_COUNT_CD").ToString)
            '' ''OPE_PART_CD
            cliCom.setComboValue(cmb063MEN050F010, drwRow("OPE_PART_CD").ToString)
            '' ''ASST_DIV1
            cliCom.setComboValue(cmb066MEN050F010, drwRow("ASST_DIV1").ToString)
            '' ''ASST_DIV2
            cliCom.setComboValue(cmb069MEN050F010, drwRow("ASST_DIV2").ToString)

            ''SCORE_CD
            txt014MEN050F010.Text = drwRow("SCORE_CD").ToString
            ''BLEEDING_VOLUME
            num044MEN050F010.Text = drwRow("BLEEDING_VOLUME").ToString
            ''BLOOD_TRAN_VOLUME
            num047MEN050F010.Text = drwRow("BLOOD_TRAN_VOLUME").ToString
            ''PRE_OPE_DAYS
            num053MEN050F010.Text = drwRow("PRE_OPE_DAYS").ToString
            ''AFTER_OPE_DAYS
            num055MEN050F010.Text = drwRow("AFTER_OPE_DAYS").ToString
            ''REMARKS1
            txt075MEN050F010.Text = drwRow("REMARKS1").ToString
            ''REMARKS2
            num077MEN050F010.Text = drwRow("REMARKS2").ToString

            ''予定時間
            If IsDBNull(drwRow("OPE_REQUIRED_TIME")) Then
                msk023MEN050F010.Text = Nothing
            Else
                msk023MEN050F010.Text = drwRow("OPE_REQUIRED_TIME").ToString
            End If
            ''麻酔時間
            If IsDBNull(drwRow("ANESTHESIA_TIME")) Then
                msk042MEN050F010.Text = Nothing
            Else
                msk042MEN050F010.Text = drwRow("ANESTHESIA_TIME").ToString
            End If
            ''時間外
            If IsDBNull(drwRow("TIME_OUT_FLG")) Then
                ' A null TIME_OUT_FLG leaves the box unchecked; other values go through
                ' cliMENCOMMON.getCheckBoxValue.
                chk008MEN050F010.Checked = False
            Else
                chk008MEN050F010.Checked = cliMENCOMMON.getCheckBoxValue(drwRow("TIME_OUT_FLG"))
            End If
            ''年齢
            If Integer.TryParse(drwRow("OPE_AGE").ToString, iAge) = False Then
                ' DBNull.ToString gives "", which fails TryParse, so a missing age part becomes 0.
                ' For example, OPE_AGE null with month 3 and day 5 is passed on as 0, 3, 5.
                iAge = 0
            End If
            If Integer.TryParse(drwRow("OPE_MONTH_AGE").ToString, iMonth) = False Then
                iMonth = 0
            End If
            If Integer.TryParse(drwRow("OPE_DAY_AGE").ToString, iDay) = False Then
                iDay = 0
            End If
            cliMENCOMMON.setAgeLabel(iAge, iMonth, iDay, lbl025MEN050F010, lbl027MEN050F010, lbl029MEN050F010,
                                     lbl030MEN050F010, lbl031MEN050F010)
            '' ''分類コード
            lbl079MEN050F010.Text = drwRow("L_GRP_CD").ToString
            ' Stored codes are shown exactly as saved, even if the master has changed since.
            lbl081MEN050F010.Text = drwRow("M_GRP_CD").ToString
            lbl083MEN050F010.Text = drwRow("DIGS3_GRP_CD").ToString
            lbl085MEN050F010.Text = drwRow("HSP_OPE_CD").ToString
            lbl087MEN050F010.Text = drwRow("MNG_DIV").ToString
            lbl088MEN050F010.Text = drwRow("MNG_NO").ToString
            '' ''最終更新日時
            lbl090MEN050F010.Text = cliMENCOMMON.getDateFormat(drwRow("LASTUPD_DT"))
            '' ''情報取得日時
            lbl092MEN050F010.Text = cliMENCOMMON.getDateFormat(drwRow("DATA_CAPTURE_DT"))
            '' ''新規登録日時
            lbl094MEN050F010.Text = cliMENCOMMON.getDateFormat(drwRow("NEW_REG_DT"))

            '' ''術者リスト
            '' ''クリア
            datDispOpeDoctor.Rows.Clear()
            '' ''該当データセット
            datDispOpeDoctor = cliCom.getTableFromRows(datDispOpeDoctor, _
                                                       datMtiOpeDoctor.Select("OPE_SERIAL_NO = " & pNowSerialNo))

            ''表示
            mlr072MEN050F010.DataSource = datDispOpeDoctor

            ''ソート機能用。MRP、2012/03/14、INS START
            If ExeMode = Enum_ExeMode.eEntry Then
                '-- MNU_BTN_UP/DOWN --
                cliMENCOMMON.dspUpDownButtonFace(dgv001MEN050F010, Me)
                ''選択文字を取得
                selcmbKbn_DefIndex()
                ' In entry mode, rows marked "9" in AddCol4NewRow record the current OPE_DIV combo
                ' text in pFirstSelectValue; every other row resets it to empty.
                If drwRow("AddCol4NewRow").ToString = "9" Then
                    pFirstSelectValue = cmb003MEN050F010.Text
                Else
                    pFirstSelectValue = String.Empty
                End If
            End If
            ''ソート機能用。MRP、2012/03/14、INS END
        Catch ex As Exception
            Throw
        Finally
            ' Cleared in Finally so the ICD-9-CM handling is re-enabled even when loading the row
            ' throws.
            pIcd9CmChFlg = False
            grdRow = Nothing
            drvRow = Nothing
            drwRow = Nothing
            'PGID139 Start 2012/7/8 元号変換に対応
            iAge = Nothing
            iMonth = Nothing
            iDay = Nothing
            'PGID139 End 2012/7/8
        End Try
    End Sub

    ''' <summary>
    ''' 対応病名コンボボックスに値をセットする
    ''' </summary>
    ''' <param name="pRow">該当レコード</param>
    ''' <remarks>
    ''' <para>作成日：2012/07/12</para>
    ''' </remarks>
    Public Sub setSptDiseaseComboValue(ByVal pRow As System.Data.DataRow)
        log(clsSysMst.logLevel.DEBUG, "setSptDiseaseComboValue", "対応病名コンボボックスセット Start")
        ' -1 means no combo row matched the stored disease.
        Dim intSelectIndex As Integer = -1
        Try
            ''コンボボックス内容が追加されている場合、そのindexを探す
            If Not cmb057MEN050F010.DataSource Is Nothing Then
                ' DirectCast requires the DataSource to be a DataTable, which is what
                ' getComboDisease assigns.
                Dim dtComboItemSrc As DataTable = DirectCast(cmb057MEN050F010.DataSource, DataTable)
                For icnt As Integer = 0 To dtComboItemSrc.Rows.Count - 1
                    Dim dr As DataRow = dtComboItemSrc.Rows(icnt)
                    ''完全一致を見つける。
                    Select Case False
                        Case dr("ICD10_CD").ToString = pRow("SPT_DISEASE_ICD10_CD").ToString
                            Continue For
                        Case dr("DISEASE").ToString = pRow("SPT_DISEASE_NM").ToString
                            Continue For
                        Case dr("DISEASE_MNG_DIV").ToString = pRow("SPT_DISEASE_MNG_DIV1").ToString
                            Continue For
                        Case dr("DISEASE_MNG_NO").ToString = pRow("SPT_DISEASE_MNG_NO").ToString
                            Continue For
                        Case Else
                            ''見つかった時index保持する
                            intSelectIndex = icnt
                            Exit For
                    End Select
                Next
            End If
            ''コンボボックス内容に存在しない場合、自由入力でテーブルに追加する
            If intSelectIndex < 0 Then
                ''複数項目自由入力コンボにセット
                cliCom.setManyValueComboValue(cmb057MEN050F010, _
                                              pRow("SPT_DISEASE_ICD10_CD").ToString, _
                                              pRow("SPT_DISEASE_MNG_DIV1").ToString, _
                                              pRow("SPT_DISEASE_MNG_NO").ToString)

                ''コメントに対応病名表示
                lbl058MEN050F010.Text = pRow("SPT_DISEASE_NM").ToString
            Else
                ''存在する場合、そのIndexをセットする
                cmb057MEN050F010.SelectedIndex = intSelectIndex
                ' On a match the index is selected and FirstValue and Text are both set to the
                ' ICD-10 code. Without a match, the values go in as free entry and
                ' lbl058MEN050F010 shows the stored disease name.
                cmb057MEN050F010.FirstValue = pRow("SPT_DISEASE_ICD10_CD").ToString
                cmb057MEN050F010.Text = pRow("SPT_DISEASE_ICD10_CD").ToString
            End If

            ''転帰コードと管理番号を持っておく
            pNowSptDiseaseOutcomeCd = pRow("SPT_DISEASE_OUTCOME_CD").ToString
            ' Outcome, division and number are kept in these fields whether or not a combo row
            ' matched; an unparsable management number is stored as 0.
            pNowSptDiseaseMngDiv = pRow("SPT_DISEASE_MNG_DIV1").ToString
            If Integer.TryParse(pRow("SPT_DISEASE_MNG_NO").ToString, pNowSptDiseaseMngNo) = False Then
                pNowSptDiseaseMngNo = 0
            End If
        Catch ex As Exception
            Throw
        Finally
            ' Resetting the local here has no effect on the combo selection already made.
            intSelectIndex = 0
        End Try
    End Sub

    ''' <summary>
    ''' グリッド上移動
    ''' </summary>
    ''' <param name="aUpFlg">上下移動フラグ</param>
    ''' <remarks>
    ''' <para>作成日：2012/02/14</para>
    ''' </remarks>
    Private Sub GrdRowUpDownIndex(ByVal aUpFlg As Boolean)
        log(clsSysMst.logLevel.DEBUG, "GrdRowUpDownIndex", "グリッド上下移動処理 クリック Start")

        Dim thisRow As Integer
        Dim mvRow As Integer

        ' srhSerialNo is called with aMvFlg True, so it only finds the index without changing the
        ' selection. mvRow is one above or below it: thisRow 3 gives 2 when moving up and 4 when
        ' moving down. setDataRow writes the entries back first, and a False result exits before
        ' anything moves.
        Try
            '''手術連番の行を探す
            thisRow = srhSerialNo(pNowSerialNo, True)
            '移動フラグにあわせて、上下データの該当index記憶
            mvRow = IIf(aUpFlg, thisRow - 1, thisRow + 1)

            '''移動前データセット(入力項目をDATABAASEへ)
            If Not setDataRow(thisRow, False) Then Exit Sub

            With dgv001MEN050F010
                ''移動後のカレントInedxを設定
                If mvRow >= 0 AndAlso mvRow < .RowCount Then
                    ' The bounds check leaves the selection unchanged at the edges: mvRow -1 when
                    ' moving up from row 0, or RowCount when moving down from the last row.
                    ' dspDataRow then reloads the edit area from the grid's current row.
                    dgv001MEN050F010.Rows(mvRow).Cells(1).Selected = True
                End If


            End With
            '移動後のカレント行を表示
            dspDataRow()

        Catch ex As Exception
            ' Exceptions from the save or from the redisplay reach the caller unchanged.
            Throw
        End Try
    End Sub

#End Region

#End Region

End Class
