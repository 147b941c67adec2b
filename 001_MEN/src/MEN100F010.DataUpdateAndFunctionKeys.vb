' Moves delivery data between the form's controls, its in-memory DataTables and the database, and
' handles the form's update, save, reorder, cursor and add-row commands. UpdProc stores and checks
' the current grid row and the parent delivery fields, asks for confirmation where needed, and
' then DBProc calls updCbData. updCbData replaces every stored delivery, child and stillbirth
' record for the current PatientNo/HspHistoryNo/ChNo key inside one transaction. The methods share
' the form's key fields, pNowSerialNo (the current grid row's serial, where 0 means no row),
' pNewRecordFlg and the tables datCbChild, datCbSb and datDispCbSb.
Imports XCM
Imports XSP
Imports XCM.clsConst
Imports XCM.clsImFunctions
Imports XCM.clsLibSystem
Imports XCM.clsSysMst
Imports XCM.datEnv
Imports XSP.clsMTI_CB_CHILD
Imports XSP.datMTI_CB_SB

Partial Public Class MEN100F010
    Inherits MEN000F040


#Region "変数＆定数定義"
#End Region

#Region "分娩死情報のデータを取り出す"
    ''' <summary>
    ''' Copies one stillbirth DataRow into the structure passed ByRef. String columns go through
    ''' ToString, so a DBNull becomes an empty string. The two date columns map DBNull to Nothing,
    ''' the field's default value. The key columns are assigned without ToString and rely on
    ''' implicit conversion, so a DBNull key raises an error that the Catch rethrows unchanged.
    ''' </summary>
    Private Sub getCbSbRow(ByVal aDtRow As DataRow, _
                           ByRef aCbSb As XSP.datMTI_CB_SB_OneRec)
        log(clsSysMst.logLevel.eDevelopment, "getCbSbRow", _
            "分娩死情報のDataRowから構造体へコピー処理 Start")

        Try
            aCbSb.PATIENT_NO = aDtRow("PATIENT_NO").ToString                                    'Key
            aCbSb.HSP_HISTORY_NO = aDtRow("HSP_HISTORY_NO")                                     'Key
            aCbSb.CH_NO = aDtRow("CH_NO")                                                       'Key
            aCbSb.CB_SERIAL_NO = aDtRow("CB_SERIAL_NO")                                         'Key
            aCbSb.SB_NO = aDtRow("SB_NO").ToString
            aCbSb.SB_DT = If(IsDBNull(aDtRow("SB_DT")), Nothing, aDtRow("SB_DT"))
            aCbSb.SB_TIME = aDtRow("SB_TIME").ToString
            aCbSb.WEEK_COUNT = aDtRow("WEEK_COUNT").ToString
            aCbSb.SB_LCT = aDtRow("SB_LCT").ToString
            aCbSb.AUTOPSY_CHK = aDtRow("AUTOPSY_CHK").ToString
            aCbSb.AUTOPSY_NO = aDtRow("AUTOPSY_NO").ToString
            aCbSb.INDUCED_ABORTION_CHK = aDtRow("INDUCED_ABORTION_CHK").ToString
            aCbSb.MOTHER_CMPC_CHK = aDtRow("MOTHER_CMPC_CHK").ToString
            aCbSb.REMARKS = aDtRow("REMARKS").ToString
            aCbSb.LASTUPDUSER_CD = aDtRow("LASTUPDUSER_CD").ToString
            aCbSb.LASTUPD_DT = If(IsDBNull(aDtRow("LASTUPD_DT")), Nothing, aDtRow("LASTUPD_DT"))

        Catch ex As Exception
            Throw
        End Try

    End Sub
#End Region

#Region "分娩死情報を設定"

    ''' <summary>
    ''' 分娩死情報を設定
    ''' </summary>
    Private Sub setCbSbRow(ByRef aDtRow As DataRow, _
                           ByVal aCbSb As XSP.datMTI_CB_SB_OneRec)

        log(clsSysMst.logLevel.eDevelopment, "setCbSbRow", _
            "分娩死情報の構造体からDataRowへコピー処理 Start")

        Try

            ' The first three key columns come from the form's current key fields, not from the
            ' structure, so a record built for another key is rebound to this one. Only
            ' CB_SERIAL_NO is taken from the structure.
            aDtRow("PATIENT_NO") = PatientNo                                          'Key
            aDtRow("HSP_HISTORY_NO") = HspHistoryNo                                   'Key
            aDtRow("CH_NO") = ChNo                                                    'Key
            aDtRow("CB_SERIAL_NO") = aCbSb.CB_SERIAL_NO                               'Key
            ' Empty strings are stored as DBNull. Through getCbSbRow's ToString they come back as
            ' empty strings, so an unset value survives a round trip either way.
            aDtRow("SB_NO") = If(String.IsNullOrEmpty(aCbSb.SB_NO), _
                                DBNull.Value, aCbSb.SB_NO)
            ' Equals(Nothing) compares against the type's default value, so an unset date is
            ' written as DBNull rather than as that default.
            aDtRow("SB_DT") = If(aCbSb.SB_DT.Equals(Nothing), _
                                DBNull.Value, aCbSb.SB_DT)
            aDtRow("SB_TIME") = If(String.IsNullOrEmpty(aCbSb.SB_TIME), _
                                DBNull.Value, aCbSb.SB_TIME)
            aDtRow("WEEK_COUNT") = If(String.IsNullOrEmpty(aCbSb.WEEK_COUNT), _
                                DBNull.Value, aCbSb.WEEK_COUNT)
            aDtRow("SB_LCT") = If(String.IsNullOrEmpty(aCbSb.SB_LCT), _
                                DBNull.Value, aCbSb.SB_LCT)
            aDtRow("AUTOPSY_CHK") = If(String.IsNullOrEmpty(aCbSb.AUTOPSY_CHK), _
                                DBNull.Value, aCbSb.AUTOPSY_CHK)
            aDtRow("AUTOPSY_NO") = If(String.IsNullOrEmpty(aCbSb.AUTOPSY_NO), _
                                DBNull.Value, aCbSb.AUTOPSY_NO)
            aDtRow("INDUCED_ABORTION_CHK") = If(String.IsNullOrEmpty(aCbSb.INDUCED_ABORTION_CHK), _
                                DBNull.Value, aCbSb.INDUCED_ABORTION_CHK)
            aDtRow("MOTHER_CMPC_CHK") = If(String.IsNullOrEmpty(aCbSb.MOTHER_CMPC_CHK), _
                                DBNull.Value, aCbSb.MOTHER_CMPC_CHK)
            aDtRow("REMARKS") = If(String.IsNullOrEmpty(aCbSb.REMARKS), _
                                DBNull.Value, aCbSb.REMARKS)
            aDtRow("LASTUPDUSER_CD") = If(String.IsNullOrEmpty(aCbSb.LASTUPDUSER_CD), _
                                DBNull.Value, aCbSb.LASTUPDUSER_CD)
            ' Unlike SB_DT, an unset LASTUPD_DT is replaced by the current local time instead of
            ' DBNull, so every row written here carries a timestamp.
            aDtRow("LASTUPD_DT") = If(aCbSb.LASTUPD_DT.Equals(Nothing), _
                                Now, aCbSb.LASTUPD_DT)

        Catch ex As Exception
            Throw

        End Try

    End Sub
#End Region

#Region "分娩児情報を設定"

    ''' <summary>
    ''' 分娩児情報を設定
    ''' </summary>
    Private Sub setCbChildInfo(ByRef aCbChild As XSP.datMTI_CB_CHILD_PLUS_OneRec)

        ' Fills the child record passed ByRef from the child input controls. The keys come from
        ' the form's key fields, and the serial comes from pNowSerialNo, so the record always
        ' belongs to the row currently being edited.
        log(clsSysMst.logLevel.eDevelopment, "setCbChildInfo", _
            "分娩児情報を配列にセット Start")

        Try

            With aCbChild
                .PATIENT_NO = PatientNo                                                                      'Key
                .HSP_HISTORY_NO = HspHistoryNo                                                               'Key
                .CH_NO = ChNo
                .CB_SERIAL_NO = pNowSerialNo
                .GENDER_CD = cmb052MEN100F010.Text
                .GENDER_NM = lbl053MEN100F010.Text
                .CHD_CB_DT = dte056MEN100F010.DateValue
                ' A blank time mask gives Nothing instead of whatever Text the empty mask returns.
                If msk057MEN100F010.IsNullOrEmpty Then
                    .CHD_CB_TIME = Nothing
                Else
                    .CHD_CB_TIME = msk057MEN100F010.Text
                End If

                .CHD_BLOODTYPE_CD = cmb059MEN100F010.Text
                .CHD_BLOODTYPE_NM = lbl060MEN100F010.Text
                .CHD_RH_CD = cmb061MEN100F010.Text
                .CHD_RH_NM = lbl062MEN100F010.Text
                .NEWBORN_NO = txt064MEN100F010.Text
                .CHD_PATIENT_NO = msk066MEN100F010.Text

                ' A blank stature or weight box gives Nothing, so DblValue is read only when text
                ' is present.
                If String.IsNullOrEmpty(num068MEN100F010.Text) Then
                    .NEWBORN_STATURE = Nothing
                Else
                    .NEWBORN_STATURE = num068MEN100F010.DblValue
                End If

                If String.IsNullOrEmpty(num071MEN100F010.Text) Then
                    .NEWBORN_WEIGHT = Nothing
                Else
                    .NEWBORN_WEIGHT = num071MEN100F010.DblValue
                End If

                .APGARSCORE_1MIN = cmb074MEN100F010.Text
                .APGARSCORE1 = lbl075MEN100F010.Text
                .APGARSCORE_5MIN = cmb077MEN100F010.Text
                .APGARSCORE5 = lbl078MEN100F010.Text
                ' Check boxes are stored through cliMENCOMMON.setCheckBoxValue. updCbData later
                ' compares the STILLBIRTH column with clsConst.Enum_CheckBox_Flg.eOn to decide
                ' whether a stillbirth row is saved.
                .IMMATURE = cliMENCOMMON.setCheckBoxValue(chk079MEN100F010.Checked)
                .DEFORMITY = cliMENCOMMON.setCheckBoxValue(chk080MEN100F010.Checked)
                .STILLBIRTH = cliMENCOMMON.setCheckBoxValue(chk081MEN100F010.Checked)
                .CB_PTN1 = cmb089MEN100F010.Text
                .CB_PTN_NM1 = lbl090MEN100F010.Text
                .CB_PTN2 = cmb092MEN100F010.Text
                .CB_PTN_NM2 = lbl093MEN100F010.Text
                .CB_PTN3 = cmb095MEN100F010.Text
                .CB_PTN_NM3 = lbl096MEN100F010.Text
                .CB_PTN4 = cmb098MEN100F010.Text
                .CB_PTN_NM4 = lbl099MEN100F010.Text
                .CHD_CB_CHK1 = cliMENCOMMON.setCheckBoxValue(chk083MEN100F010.Checked)
                .CHD_CB_CHK2 = cliMENCOMMON.setCheckBoxValue(chk084MEN100F010.Checked)
                .CHD_CB_CHK3 = cliMENCOMMON.setCheckBoxValue(chk085MEN100F010.Checked)
                .CHD_CB_CHK4 = cliMENCOMMON.setCheckBoxValue(chk086MEN100F010.Checked)
                .CHD_CB_CHK5 = cliMENCOMMON.setCheckBoxValue(chk087MEN100F010.Checked)
                .CHD_REMARKS = txt101MEN100F010.Text

            End With

        Catch ex As Exception
            Throw

        End Try

    End Sub

#End Region

#Region "死産情報を削除"
    Private Sub delCbSbRow()

        log(clsSysMst.logLevel.eDevelopment, "delCbSbRow", _
            "死産情報削除処理 Start")

        Dim dtrSb() As DataRow = Nothing
        Dim dtrW As DataRow = Nothing

        Try

            ' Select returns a separate array, so rows can be removed from datDispCbSb while
            ' looping over it. Rows.Remove detaches each row outright rather than marking it
            ' Deleted.
            dtrSb = datDispCbSb.Select(CONST_SELECT_M_CbSb_KEY & pNowSerialNo)

            For Each dtrW In dtrSb
                datDispCbSb.Rows.Remove(dtrW)
            Next

        Catch ex As Exception
            Throw

        Finally
            dtrSb = Nothing
            dtrW = Nothing

        End Try

    End Sub
#End Region

#Region "分娩データ更新処理"
    ''' <summary>
    ''' Saves by deleting every stored delivery, child and stillbirth record for the current key and
    ''' inserting them again, instead of applying row-by-row changes. Every call shares one
    ''' connection and transaction.
    ''' </summary>
    Private Sub updCbData()

        log(clsSysMst.logLevel.eDevelopment, "updCbData", _
            "分娩データ登録処理 Start")

        Dim iCbCount As Integer = 0
        Dim iVal As Integer = 0

        Dim dtrChild As DataRow = Nothing
        Dim dtrW As DataRow = Nothing
        Dim dtrSb() As DataRow = Nothing

        Try

            ''''''''''''''''''''''''''''''''
            ''経過処置入力時は更新しない''
            ''''''''''''''''''''''''''''''''
            If ExeMode = Enum_ExeMode.eEntry AndAlso Not pNewRecordFlg Then

                ' Reached only in entry mode, once the delivery has input (a new record left blank
                ' keeps pNewRecordFlg and writes nothing).
                Using cDB As New clsDB(clsSysMst.ctlConfigData, False), _
                      cCb As New clsMTI_CB, _
                      cCbc As New clsMTI_CB_CHILD, _
                      cCbSb As New clsMTI_CB_SB, _
                      cCh As New clsMTI_CH

                    ' All three deletes, the inserts and the count update commit together. Any
                    ' exception rolls back the whole replacement and is rethrown.
                    cDB.ctlTran(clsDB.Enum_TranMode.eBegin, False)
                    Try
                        cCb.execDelCbOneRec(cDB, PatientNo, HspHistoryNo, ChNo)                  '分娩情報削除
                        cCbc.execDelCbChildCh(cDB, PatientNo, HspHistoryNo, ChNo)                '分娩児情報一括削除
                        cCbSb.execDelCbSbCh(cDB, PatientNo, HspHistoryNo, ChNo)                  '分娩死情報一括削除

                        ' The value returned here is what execUpdChCbCount receives at the end. A
                        ' change to what this insert returns changes the stored count.
                        iCbCount = cCb.execInsCbOneRec(cDB, datCb.Rows(0))                       '分娩情報登録

                        With datCbChild.DefaultView
                            ' ToTable copies the sorted view into a new table. Keys and serials
                            ' written below therefore change only the copies, and the loop runs in
                            ' CB_SERIAL_NO order.
                            .Sort = "CB_SERIAL_NO"

                            For Each dtrChild In .ToTable.Rows
                                Select Case dtrChild.RowState
                                    Case DataRowState.Added, DataRowState.Modified, DataRowState.Unchanged
                                        ' A child with no GENDER_CD ends the loop, so later rows
                                        ' in serial order are not inserted. For example, with
                                        ' serials 1, 2 and 3 and no gender on 2, only child 1 is
                                        ' saved.
                                        If IsDBNull(dtrChild("GENDER_CD")) Then
                                            Exit For
                                        End If
                                        ' iVal counts the rows that pass, so saved serials are
                                        ' renumbered consecutively. Stored serials 2 and 5 become
                                        ' 1 and 2.
                                        iVal = iVal + 1

                                    Case DataRowState.Deleted

                                End Select

                                ' The stillbirth lookup uses the child's old CB_SERIAL_NO. It must
                                ' run before that column is overwritten with iVal below, or it
                                ' would match the wrong row.
                                If dtrChild("STILLBIRTH") = clsConst.Enum_CheckBox_Flg.eOn Then
                                    dtrSb = datCbSb.Copy.Select(CONST_SELECT_M_CbSb_KEY & dtrChild("CB_SERIAL_NO"))
                                Else
                                    dtrSb = Nothing
                                End If

                                dtrChild("PATIENT_NO") = PatientNo                               'Key
                                dtrChild("HSP_HISTORY_NO") = HspHistoryNo                        'Key
                                dtrChild("CH_NO") = ChNo                                         'Key
                                dtrChild("CB_SERIAL_NO") = iVal

                                cCbc.execInsCbChildOneRec(cDB, dtrChild)                         '分娩児情報登録

                                ' Only the first matching stillbirth row is inserted, under the
                                ' same renumbered serial as its child.
                                If Not dtrSb Is Nothing AndAlso 0 < dtrSb.Length Then

                                    ' These rows belong to a copy of datCbSb, so like the child
                                    ' rows they do not keep the new keys and serial after the save.
                                    dtrSb(0)("PATIENT_NO") = PatientNo                           'Key
                                    dtrSb(0)("HSP_HISTORY_NO") = HspHistoryNo                    'Key
                                    dtrSb(0)("CH_NO") = ChNo                                     'Key
                                    dtrSb(0)("CB_SERIAL_NO") = iVal

                                    cCbSb.execInsCbSbOneRec(cDB, dtrSb(0))                       '死産児情報登録

                                End If

                            Next

                        End With

                        ' The count from the delivery insert is written back through clsMTI_CH in
                        ' the same transaction.
                        cCh.execUpdChCbCount(cDB, PatientNo, HspHistoryNo, ChNo, iCbCount)      'Ch分娩回数更新

                        cDB.ctlTran(clsDB.Enum_TranMode.eCommit, False)

                    Catch ex As Exception
                        cDB.ctlTran(clsDB.Enum_TranMode.eRollback, False)
                        Throw

                    End Try

                End Using

            End If

        Catch ex As Exception
            Throw

        Finally
            dtrChild = Nothing
            iVal = Nothing
            dtrW = Nothing
            dtrSb = Nothing
            iCbCount = Nothing

        End Try

    End Sub
#End Region

#Region "分娩データ削除処理"
    ''' <summary>
    ''' Removes the delivery, all child records and all stillbirth records for the current key, and
    ''' resets the stored count to 0, in one transaction. Each table helper is disposed after its
    ''' single call, while cDB stays open across all of them.
    ''' </summary>
    Private Sub delCbData()

        log(clsSysMst.logLevel.eDevelopment, "delCbData", _
            "分娩データ削除処理 Start")

        '分娩情報各種データを削除
        Try

            Using cDB As New clsDB(clsSysMst.ctlConfigData, False)

                cDB.ctlTran(clsDB.Enum_TranMode.eBegin, False)

                Try
                    Using cw As New clsMTI_CB
                        cw.execDelCbOneRec(cDB, PatientNo, HspHistoryNo, ChNo)               '分娩情報削除処理
                    End Using

                    Using cw As New clsMTI_CB_CHILD
                        cw.execDelCbChildCh(cDB, PatientNo, HspHistoryNo, ChNo)              '分娩児情報一括削除
                    End Using

                    Using cw As New clsMTI_CB_SB
                        cw.execDelCbSbCh(cDB, PatientNo, HspHistoryNo, ChNo)                 '死産児情報一括削除
                    End Using

                    Using cw As New clsMTI_CH
                        cw.execUpdChCbCount(cDB, PatientNo, HspHistoryNo, ChNo, 0)           '初期化
                    End Using

                    cDB.ctlTran(clsDB.Enum_TranMode.eCommit, False)

                Catch ex As Exception
                    cDB.ctlTran(clsDB.Enum_TranMode.eRollback, False)
                    Throw
                End Try

            End Using

        Catch ex As Exception
            Throw

        End Try

    End Sub
#End Region

#Region "分娩件数を取得"
    ''' <summary>
    ''' Counts children that are neither Deleted nor missing GENDER_CD. OrElse keeps GENDER_CD from
    ''' being read on a Deleted row, where reading it would throw. Unlike updCbData, a blank row
    ''' does not stop the count: rows [ok, deleted, blank, ok] give 2.
    ''' </summary>
    Private Function getCbChildCnt() As Integer

        log(clsSysMst.logLevel.eDevelopment, "getCbChildCnt", _
            "子情報件数取得処理 Start")

        Dim dtrW As DataRow = Nothing
        Dim iCnt As Integer = 0

        Try
            For Each dtrW In datCbChild.Rows

                If Not (dtrW.RowState = DataRowState.Deleted OrElse IsDBNull(dtrW("GENDER_CD"))) _
                Then
                    iCnt = iCnt + 1
                End If

            Next

            Return iCnt

        Catch ex As Exception
            Throw

        Finally
            dtrW = Nothing

        End Try

    End Function
#End Region

#Region "グリッドの行確定処理"
    Private Sub selGridView()

        log(clsSysMst.logLevel.eDevelopment, "selGridView", _
            "グリッドの行確定処理 クリック Start")

        Try

            ' A serial of 0 means no grid row is current, so there is nothing to store or show.
            If pNowSerialNo = 0 Then
                Exit Sub
            End If

            ' When setDataRow rejects the current row, srhSerialNo is called again with False as
            ' its second argument, the grid is repainted, and dspDataRow is skipped.
            If Not setDataRow(srhSerialNo(pNowSerialNo, True, True)) Then
                srhSerialNo(pNowSerialNo, False, True)    'コードが存在しない場合
                dgv050MEN100F010.Refresh()                'コードを消す
                Exit Sub
            End If

            dspDataRow()

        Catch ex As Exception
            Throw

        End Try

    End Sub
#End Region

#Region "児娩日をセット"
    Private Sub setCbChildDate()

        log(clsSysMst.logLevel.eDevelopment, "setCbChildDate", _
            "子分娩日をセット Start")

        Try
            ' Defaults the child's delivery date to the parent delivery date only when the child
            ' date is blank and the parent date is filled. An entered child date is never
            ' overwritten.
            If String.IsNullOrEmpty(dte056MEN100F010.Text) Then
                If Not String.IsNullOrEmpty(dte014MEN100F010.Text) Then
                    dte056MEN100F010.DateValue = dte014MEN100F010.DateValue
                End If
            End If

        Catch ex As Exception
            Throw

        End Try

    End Sub
#End Region

#Region "初期フォーカス"
    Private Sub setInitialFocus()

        log(clsSysMst.logLevel.eDevelopment, "setInitialFocus", _
            "初期フォーカス START")

        Try

            dte014MEN100F010.Focus()
            If Not String.IsNullOrEmpty(dte014MEN100F010.Text) Then
                ' Passes the text length and 0 to textSelect, so this runs only when the date box
                ' has text.
                dte014MEN100F010.textSelect(dte014MEN100F010.Text.ToString.Length, 0)
            End If

        Catch ex As Exception
            Throw

        End Try

    End Sub
#End Region

#Region "初期フォーカス"
    Private Sub setInitialFocusChildren()

        log(clsSysMst.logLevel.eDevelopment, "setInitialFocusChildren", _
            "初期フォーカス START")

        Try

            ' Same as setInitialFocus, but for the child date box. The grid and F3 handlers call
            ' it to return focus to the child inputs after a row changes.
            dte056MEN100F010.Focus()
            If Not String.IsNullOrEmpty(dte056MEN100F010.Text) Then
                dte056MEN100F010.textSelect(dte056MEN100F010.Text.ToString.Length, 0)
            End If

        Catch ex As Exception
            Throw

        End Try

    End Sub
#End Region

#Region "更新処理"
    ''' <summary>
    ''' 更新処理
    ''' </summary>
    Public Overrides Function UpdProc() As Boolean

        log(clsSysMst.logLevel.eDevelopment, "UpdProc", _
            "更新処理 Start")

        Dim bolRet As Boolean = False
        Dim dtCOLLECT_DT As DateTime = Nothing
        Dim strMessage As String = Nothing

        Try

            ''データ設定処理
            bolRet = setDataRow(srhSerialNo(pNowSerialNo, True, True))
            If Not bolRet Then
                Return False
            End If

            ''画面表示項目設定処理
            dspDataRow()

            ''-----データチェック１()-----
            ''           - 子項目データチェック -
            bolRet = chkDataRowAll()
            ' The first case is a failed check with no recorded errors. The second catches any
            ' recorded error whatever bolRet is, and moves to it. Only a passing check with no
            ' errors goes on.
            Select Case True
                Case Not bolRet AndAlso getErrCount() = 0 'データチェックＮＧ
                    Return False
                Case Not getErrCount() = 0 'データチェックＯＫ場合画面遷移無し、エラーがある

                    '次のエラーへ移動
                    nextErrForm()
                    Return False
            End Select

            ''-----親項目データチェック-----
            ''           - 分娩情報データチェック -

            bolRet = chkCbInfo()
            Select Case True
                ' A passing new record returns True here. It skips the date prompt, the
                ' child-count prompt and setDataRowCbInfo, and updCbData writes nothing while
                ' pNewRecordFlg is set.
                Case bolRet AndAlso pNewRecordFlg  '子データチェックＯＫ場合、新規処理
                    Return True
                Case Not bolRet AndAlso getErrCount() = 0
                    Return False
                Case Not getErrCount() = 0 '子データチェックＯＫ場合画面遷移無し、エラーがある
                    '次のエラーへ移動
                    nextErrForm()
                    Return False
            End Select

            ''- 分娩情報データチェック -
            If CDbl(clsSysMst.ctlEnvData.getEnv(datEnv.Enum_ENV.eCheckLevel)) = 1 Then
                dtCOLLECT_DT = HspRec.HSP_DT
                strMessage = "分娩日が入院日より１日前です。このまま登録"
            Else
                dtCOLLECT_DT = ChRec.START_DT
                strMessage = "分娩日が開始日より１日前です。このまま登録"
            End If

            ' Only a delivery date exactly one day before the reference date prompts. For
            ' reference day D, a date of D−1 asks, while D−2 or D pass silently. Answering No
            ' cancels the update.
            If dte014MEN100F010.DateValue.AddDays(1) = dtCOLLECT_DT Then

                '「いいえ」選択ならば、処理抜ける
                If confMsg("Q0005", Windows.Forms.MessageBoxButtons.YesNo, _
                           New String() {strMessage, Nothing}) = MsgBoxResult.No Then

                    Return False

                End If

            End If

            ' Compares the counted children with the number box. For example, 2 counted against 3
            ' entered prompts. Yes sets the box to 2, and No keeps 3 and still continues to save.
            If getCbChildCnt <> num041MEN100F010.DblValue Then
                If confMsg("Q0005", Windows.Forms.MessageBoxButtons.YesNo, _
                           New String() {"児数が一致しません。再計算", Nothing}) = MsgBoxResult.Yes Then
                    num041MEN100F010.Text = getCbChildCnt
                Else
                    '何もしない

                End If
            End If

            ' The parent delivery fields are written to their DataRow only after every check and
            ' prompt has passed.
            setDataRowCbInfo()
            Return True

        Catch ex As Exception
            Throw
        Finally
            bolRet = Nothing
            dtCOLLECT_DT = Nothing
            strMessage = Nothing
        End Try
    End Function
#End Region

#Region "ＤＢ更新"
    ''' <summary>
    ''' ＤＢ更新処理
    ''' </summary>
    Public Overrides Function DBProc() As Boolean

        log(clsSysMst.logLevel.eDevelopment, "DBProc", _
            "ＤＢ更新 Start")

        ' Returns True after updCbData finishes. Any failure comes out as an exception after the
        ' transaction has rolled back.
        Try

            ''ＤＢ更新処理(追加・更新)
            updCbData()

            Return True

        Catch ex As Exception
            Throw
        End Try
    End Function
#End Region

#Region "上へ処理"
    ''' <summary>
    ''' 上へ処理
    ''' </summary>
    Public Overrides Function UpWardProc() As Boolean

        log(clsSysMst.logLevel.eDevelopment, "UpWardProc", _
            "上へ処理 クリック Start")

        ' Swaps the current grid row with the one above it and refocuses the child date. The base
        ' handler runs only when no exception is raised, and CurrentCell must be set.
        Try

            '入替処理
            chgUpDownGrid(dgv050MEN100F010.CurrentCell.RowIndex, _
                          dgv050MEN100F010.CurrentCell.RowIndex - 1)

            setInitialFocusChildren()

        Catch ex As Exception
            Throw

        End Try

        Return MyBase.UpWardProc()

    End Function
#End Region

#Region "下へ処理"
    ''' <summary>
    ''' 下へ処理
    ''' </summary>
    Public Overrides Function DownWardProc() As Boolean

        log(clsSysMst.logLevel.eDevelopment, "DownWardProc", _
            "下へ処理 クリック Start")

        ' Swaps the current grid row with the one below it, then returns focus to the child inputs
        ' before calling the base handler.
        Try

            '入替処理
            chgUpDownGrid(dgv050MEN100F010.CurrentCell.RowIndex, _
                          dgv050MEN100F010.CurrentCell.RowIndex + 1)

            setInitialFocusChildren()

        Catch ex As Exception
            Throw

        End Try

        Return MyBase.DownWardProc()

    End Function
#End Region

#Region "カーソル上移動"
    ''' <summary>
    ''' カーソル上移動処理
    ''' </summary>
    Public Overrides Function Func1Proc() As Boolean

        log(clsSysMst.logLevel.eDevelopment, "Func1Proc", _
            "カーソル上移動処理 クリック Start")

        ' GrdRowUpDownIndex with True moves the grid selection up, and False moves it down in
        ' Func2Proc. Focus then returns to the child date box.
        Try

            GrdRowUpDownIndex(True)

            setInitialFocusChildren()

        Catch ex As Exception
            Throw

        End Try

        Return MyBase.Func1Proc()

    End Function
#End Region

#Region "カーソル下移動"
    ''' <summary>
    ''' カーソル下移動処理
    ''' </summary>
    Public Overrides Function Func2Proc() As Boolean

        log(clsSysMst.logLevel.eDevelopment, "Func2Proc", _
            "カーソル下移動処理 クリック Start")

        ' Counterpart of Func1Proc, moving the grid selection down before refocusing the child
        ' date box and calling the base handler.
        Try

            GrdRowUpDownIndex(False)

            setInitialFocusChildren()

        Catch ex As Exception
            Throw

        End Try

        Return MyBase.Func2Proc()

    End Function
#End Region

#Region "Ｆ３押下"
    ''' <summary>
    ''' Ｆ３キー押下を行ったときの処理
    ''' </summary>
    Public Overrides Function FuncAddProc() As Boolean

        log(clsSysMst.logLevel.eDevelopment, "FuncAddProc", _
            "Ｆ３キー押下 Start")

        ' The current row must pass setDataRow before a new row is added. A rejected row returns
        ' False, so no blank row is appended after invalid input.
        Try
            ' カレント行を更新
            If Not setDataRow(srhSerialNo(pNowSerialNo, True, True)) Then
                Return False
            End If

            '行追加処理
            AddNewRow()

            ' 初期表示処理
            dspDataRow()

            setInitialFocusChildren()

            Return True

        Catch ex As Exception
            Throw

        End Try

    End Function
#End Region

End Class
