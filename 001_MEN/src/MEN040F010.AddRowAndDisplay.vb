' Manages rows of the disease grid, which is bound to the datMtiDisease table, for the MEN040F010
' form. AddNewRow and AddDiseaseOneRec follow the same path. Each reads the last serial number in
' the grid and either reuses a trailing placeholder row (AddCol4NewRow = "9") or builds a new
' DataRow. It then fills the row, refreshes the up/down buttons and selects the row through
' srhSerialNo. AddNewRow fills from a master record, or leaves a bare placeholder when no record
' is given, while AddDiseaseOneRec copies a past record. dspDataRow reads the current grid row
' back into the edit controls, and all three share pNowSerialNo and the AddCol4NewRow marker.
Option Explicit On
Option Strict On

Imports XCM
Imports XSP
Imports XCM.clsSysMst
Imports XCM.clsConst
Imports BCP.clsMsgID
Imports BCP.clsMsgText
Imports MRP.clsMsgText
Imports MEN.clsMsgText
Imports MEN.clsMENConst
Imports MEN.clsMENCommon

Partial Public Class MEN040F010
    Inherits MEN000F040

    ''' <summary>
    '''   新規レコード追加
    ''' </summary>
    Private Sub AddNewRow(Optional ByVal aDiseaseOneRec As datMTM_DISEASE_OneRec = Nothing, _
        Optional ByRef aAddSeq As Integer = 0)

        ' Fills either a new row or a reused placeholder row. With aDiseaseOneRec given, the row
        ' gets the record's ICD10 code, name and group codes, a default disease division, every
        ' flag off and a computed cancer registration status, and is marked "1". With no record it
        ' gets only a serial number and the marker "9", so the next call can take it over. aAddSeq
        ' is ByRef, so a caller adding several records in a row gets a running order in
        ' AddCol4RowSeq.
        log(clsSysMst.logLevel.eDebug, "AddNewRow", "新規レコード追加処理 Start")

        Dim bdgRow As DataGridViewRow = Nothing
        Dim bdgRowView As DataRowView = Nothing
        Dim neRow As DataRow = Nothing
        Dim MainDiseaseCheck As Boolean = False

        Dim intMaxNo As Integer = 0
        Dim intRvc As Integer = 0


        Dim wkDISEASE_SERIAL_CodeKbn As String = String.Empty
        Dim wkDISEASE_SERIAL_DefDiv As String = String.Empty
        Dim wkDISEASE_SERIAL_DefRnm As String = String.Empty
        Dim wkDISEASE_SERIAL_FixedCd As String = String.Empty
        Dim wkDISEASE_SERIAL_Dsporder As Nullable(Of Integer) = Nothing
        Dim ChkGetRnm As Boolean = False

        Dim wkCNR_REG_STATUS_CD As String = String.Empty
        Dim wkCNR_REG_STATUS_NM As String = String.Empty
        Dim wkCNR_REG_STATUS_RNM As String = String.Empty
        Dim wkCNR_REG_STATUS_FIXED_CD As String = String.Empty

        Try
            'メイン病名選択チェック2020-08-13追加
            MainDiseaseCheck = chkMainDisease()

            ' The highest serial is read from the last grid row, so this relies on the grid being
            ' ordered by serial. An empty grid starts from 0, so the first row added gets serial
            ' 1.
            If dgv001MEN040F010.Rows.Count = 0 Then
                intMaxNo = 0
            Else
                '病名連番最大値を取得
                intMaxNo = CInt(dgv001MEN040F010.Rows(dgv001MEN040F010.Rows.Count - 1).Cells(CONTROL_C01001MEN040F010).Value)
            End If

            ' srhSerialNo returns a grid row index for the serial, or a negative value when
            ' nothing matches; a negative result means a fresh row is built with the next serial.
            intRvc = srhSerialNo(CInt(intMaxNo), True, True)
            If intRvc < 0 Then
                neRow = datMtiDisease.NewRow
                intMaxNo = intMaxNo + 1
            Else
                ' The bound DataRow is reached through DataBoundItem so that edits go straight
                ' into datMtiDisease.
                bdgRow = dgv001MEN040F010.Rows(intRvc)
                bdgRowView = DirectCast(bdgRow.DataBoundItem, DataRowView)
                neRow = DirectCast(bdgRowView.Row, DataRow)

                ' Example: the last row has serial 3. If its AddCol4NewRow is "1", intRvc is reset
                ' to -1 and a new row with serial 4 is built. If it is "9", that same row is
                ' edited in place and keeps serial 3, so repeated calls never stack up several
                ' empty rows.
                If neRow.Item("AddCol4NewRow").ToString() <> "9" Then
                    ' Resetting intRvc matters because the branch near the end uses it to choose
                    ' between Rows.Add and EndEdit.
                    intRvc = -1
                    neRow = datMtiDisease.NewRow
                    intMaxNo = intMaxNo + 1
                Else
                    ' BeginEdit holds the changes on the existing bound row until EndEdit further
                    ' down, so they commit together.
                    neRow.BeginEdit()
                End If

            End If
            neRow.Item("DISEASE_SERIAL_NO") = intMaxNo

            If aDiseaseOneRec IsNot Nothing Then
                neRow.Item("PATIENT_NO") = PatientNo
                neRow.Item("HSP_HISTORY_NO") = HspHistoryNo
                neRow.Item("CH_NO") = ChNo
                neRow.Item("ICD10_CD") = aDiseaseOneRec.ICD10_CD
                ' When chkMainDisease returns False the default division is taken at index 1 of
                ' the division combo's table; otherwise the new serial number is used as the
                ' index, so the default then depends on how many rows exist. The code, name, short
                ' name, fixed code and display order come back through the ByRef arguments.
                If MainDiseaseCheck = False Then

                    cliMENCOMMON.selectCodeKbnDefIndex(DirectCast(CType(cmb003MEN040F010, ComboBox).DataSource, DataTable), 1, wkDISEASE_SERIAL_CodeKbn, wkDISEASE_SERIAL_DefDiv, wkDISEASE_SERIAL_DefRnm,
                                     wkDISEASE_SERIAL_FixedCd, wkDISEASE_SERIAL_Dsporder, clsMENCommon.Enum_ScrKind.eDisease)    '5.17.0.0 ScrKind追加
                Else
                    cliMENCOMMON.selectCodeKbnDefIndex(DirectCast(CType(cmb003MEN040F010, ComboBox).DataSource, DataTable), intMaxNo, wkDISEASE_SERIAL_CodeKbn, wkDISEASE_SERIAL_DefDiv, wkDISEASE_SERIAL_DefRnm,
                                     wkDISEASE_SERIAL_FixedCd, wkDISEASE_SERIAL_Dsporder, clsMENCommon.Enum_ScrKind.eDisease)    '5.17.0.0 ScrKind追加
                End If

                neRow.Item("DISEASE_DIV_NM") = wkDISEASE_SERIAL_DefDiv
                neRow.Item("DISEASE_DIV_RNM") = wkDISEASE_SERIAL_DefRnm
                neRow.Item("DISEASE_DIV_FIXED_CD") = wkDISEASE_SERIAL_FixedCd
                ' An empty display order is stored as DBNull.Value, and a present one is boxed as
                ' Object for the row.
                neRow.Item("DISEASE_DIV_DSPORDER") = If(wkDISEASE_SERIAL_Dsporder.HasValue, CObj(wkDISEASE_SERIAL_Dsporder.Value), DBNull.Value)
                neRow.Item("DISEASE_DIV") = wkDISEASE_SERIAL_CodeKbn

                ' ChkGetRnm becomes True only when the chosen default division carries the
                ' main-disease fixed code; it is passed to Chg_StateEnterCancer below.
                If wkDISEASE_SERIAL_FixedCd = CStr(clsMENConst.Enum_DISEASE_FIXED_DIV.eMainDisease) Then
                    ChkGetRnm = True
                End If
                neRow.Item("DISEASE") = aDiseaseOneRec.DISEASE_NM '2017.5.3 DISEASE項目もICD10_CDから反映する
                neRow.Item("PLURAL_GRP_CD") = aDiseaseOneRec.ICD10_PLURAL_GRP_CD 'ICD10_CDに対するプラルグループコード（複数行の場合あり）
                '7.16.0.0 プラルグループコードが名寄せしたグループコードに上書きされる不具合対応開始
                neRow.Item("HSP_DISEASE_CD") = aDiseaseOneRec.HSP_DISEASE_CD
                neRow.Item("L_GRP_CD") = aDiseaseOneRec.L_GRP_CD
                neRow.Item("M_GRP_CD") = aDiseaseOneRec.M_GRP_CD
                neRow.Item("S_GRP_CD") = aDiseaseOneRec.S_GRP_CD
                neRow.Item("GRP300_CD") = aDiseaseOneRec.GRP300_CD
                neRow.Item("A_GRP_CD") = aDiseaseOneRec.A_GRP_CD
                neRow.Item("B_GRP_CD") = aDiseaseOneRec.B_GRP_CD
                neRow.Item("C_GRP_CD") = aDiseaseOneRec.C_GRP_CD
                '7.16.0.0 ここまで
                neRow.Item("DEATH_GRP_CD") = aDiseaseOneRec.DEATH_GRP_CD
                neRow.Item("DISEASE_MNG_DIV") = aDiseaseOneRec.MNG_DIV
                neRow.Item("DISEASE_MNG_NO") = aDiseaseOneRec.MNG_NO
                ' Each flag column has a _DSP partner; both are set together, eOFF with
                ' pCHECKBOX_FALSE, so the stored value and the grid display agree.
                neRow.Item("HSP_CHANCE_DISEASE_FLG") = Enum_CheckBox_Flg.eOFF
                neRow.Item("HSP_CHANCE_DISEASE_FLG_DSP") = pCHECKBOX_FALSE
                neRow.Item("DISEASE_MED_RES_FLG1") = Enum_CheckBox_Flg.eOFF
                neRow.Item("DISEASE_MED_RES_FLG1_DSP") = pCHECKBOX_FALSE
                neRow.Item("DISEASE_MED_RES_FLG2") = Enum_CheckBox_Flg.eOFF
                neRow.Item("DISEASE_MED_RES_FLG2_DSP") = pCHECKBOX_FALSE
                neRow.Item("DEATH_DISEASE_FLG") = Enum_CheckBox_Flg.eOFF
                neRow.Item("DEATH_DISEASE_FLG_DSP") = pCHECKBOX_FALSE
                neRow.Item("DEATH_CAUSE_FLG") = Enum_CheckBox_Flg.eOFF
                neRow.Item("DEATH_CAUSE_FLG_DSP") = pCHECKBOX_FALSE
                neRow.Item("HSP_DISEASE_FLG") = Enum_CheckBox_Flg.eOFF
                neRow.Item("HSP_DISEASE_FLG_DSP") = pCHECKBOX_FALSE
                neRow.Item("AFTER_HSP_DISEASE_FLG") = Enum_CheckBox_Flg.eOFF
                neRow.Item("AFTER_HSP_DISEASE_FLG_DSP") = pCHECKBOX_FALSE
                neRow.Item("DIRECT_DEATH_DISEASE_FLG") = Enum_CheckBox_Flg.eOFF
                neRow.Item("DIRECT_DEATH_DISEASE_FLG_DSP") = pCHECKBOX_FALSE
                neRow.Item("DIRECT_DEATH_CAUSE_FLG_V3") = Enum_CheckBox_Flg.eOFF
                neRow.Item("DIRECT_DEATH_CAUSE_FLG_V3_DSP") = pCHECKBOX_FALSE

                ' Registration and last-update times both take the current time.
                neRow.Item("NEW_REG_DT") = Now
                neRow.Item("LASTUPD_DT") = Now
                neRow.Item("LASTUPDUSER_CD") = getLoginId()

                ' The cancer registration status code is derived from the ICD10 code and
                ' ChkGetRnm. getCnrRegStatusNm then fills that status's name, short name and fixed
                ' code through its ByRef arguments.
                wkCNR_REG_STATUS_CD = Chg_StateEnterCancer(aDiseaseOneRec.ICD10_CD, ChkGetRnm, False)
                getCnrRegStatusNm(wkCNR_REG_STATUS_CD, wkCNR_REG_STATUS_NM, wkCNR_REG_STATUS_RNM, wkCNR_REG_STATUS_FIXED_CD)
                neRow.Item("CNR_REG_STATUS_CD") = wkCNR_REG_STATUS_CD
                neRow.Item("CNR_REG_STATUS_NM") = wkCNR_REG_STATUS_NM
                neRow.Item("CNR_REG_STATUS_RNM") = wkCNR_REG_STATUS_RNM
                neRow.Item("CNR_REG_STATUS_FIXED_CD") = wkCNR_REG_STATUS_FIXED_CD

                ' The counter is advanced before it is stored, so a caller starting from 0 gets 1
                ' for the first added record.
                aAddSeq = aAddSeq + 1
                neRow.Item("AddCol4NewRow") = "1"
                neRow.Item("AddCol4RowSeq") = aAddSeq
            Else
                ' Without a source record only the serial and this marker are set, which leaves
                ' the row as a placeholder for the next add.
                neRow.Item("AddCol4NewRow") = "9"
            End If

            ' A newly built row must be added to datMtiDisease to appear in the grid, while a
            ' reused row already belongs to the table and only needs EndEdit to commit.
            If intRvc < 0 Then
                datMtiDisease.Rows.Add(neRow)
            Else
                neRow.EndEdit()
            End If

            ' The up/down button state is refreshed because the row count or the last row has
            ' changed.
            cliMENCOMMON.dspUpDownButtonFace(dgv001MEN040F010, Me)

            ' pNowSerialNo takes the serial just filled, and srhSerialNo is then called with False
            ' as its second argument, unlike the lookup above.
            pNowSerialNo = intMaxNo
            ' 新規追加したレコードにカーソル移動
            srhSerialNo(pNowSerialNo, False, True)

        Catch
            ' Exceptions are rethrown unchanged; Finally runs in either case.
            Throw
        Finally
            bdgRow = Nothing
            bdgRowView = Nothing
            neRow = Nothing
            MainDiseaseCheck = Nothing
            intMaxNo = Nothing
            intRvc = Nothing
            wkDISEASE_SERIAL_CodeKbn = Nothing
            wkDISEASE_SERIAL_DefDiv = Nothing
            wkDISEASE_SERIAL_DefRnm = Nothing
            wkDISEASE_SERIAL_FixedCd = Nothing
            wkDISEASE_SERIAL_Dsporder = Nothing
            ChkGetRnm = Nothing
            wkCNR_REG_STATUS_CD = Nothing
            wkCNR_REG_STATUS_NM = Nothing
            wkCNR_REG_STATUS_RNM = Nothing
            wkCNR_REG_STATUS_FIXED_CD = Nothing
        End Try
    End Sub

    '過去データを追加する
    Private Sub AddDiseaseOneRec(ByVal aOneRec As datMTI_DISEASE_PLUS_OneRec, ByRef aAddSeq As Integer)

        ' Copies a past disease record into the grid, using the same reuse-or-create rule as
        ' AddNewRow. Unlike AddNewRow there is no placeholder case: the row is always marked "1"
        ' and aAddSeq always advances. Dates, ICD9, ICD-O and cause-of-death fields come from the
        ' record, but flags and timestamps do not.
        log(clsSysMst.logLevel.eDebug, "AddDiseaseOneRec", "過去データ追加処理 Start")

        Dim bdgRow As DataGridViewRow = Nothing
        Dim bdgRowView As DataRowView = Nothing
        Dim neRow As DataRow = Nothing

        Dim intMaxNo As Integer = 0
        Dim intRvc As Integer = 0
        Dim MainDiseaseCheck As Boolean = False

        Dim wkDISEASE_SERIAL_CodeKbn As String = String.Empty
        Dim wkDISEASE_SERIAL_DefDiv As String = String.Empty
        Dim wkDISEASE_SERIAL_DefRnm As String = String.Empty
        Dim wkDISEASE_SERIAL_FixedCd As String = String.Empty
        Dim wkDISEASE_SERIAL_Dsporder As Nullable(Of Integer) = Nothing
        Dim ChkGetRnm As Boolean = False

        Dim wkCNR_REG_STATUS_CD As String = String.Empty
        Dim wkCNR_REG_STATUS_NM As String = String.Empty
        Dim wkCNR_REG_STATUS_RNM As String = String.Empty
        Dim wkCNR_REG_STATUS_FIXED_CD As String = String.Empty

        ' The default division at index 2 of the division combo's table is fetched up front, but
        ' it is written only when a past main-disease row is demoted below.
        Try

            'メイン病名選択チェック2020-08-13追加
            MainDiseaseCheck = chkMainDisease()
            '病名区分取得
            cliMENCOMMON.selectCodeKbnDefIndex(DirectCast(CType(cmb003MEN040F010, ComboBox).DataSource, DataTable), 2, wkDISEASE_SERIAL_CodeKbn, wkDISEASE_SERIAL_DefDiv, wkDISEASE_SERIAL_DefRnm,
                             wkDISEASE_SERIAL_FixedCd, wkDISEASE_SERIAL_Dsporder, clsMENCommon.Enum_ScrKind.eDisease)    '5.17.0.0 ScrKind追加

            ' An empty grid starts from 0, so the first row gets serial 1; otherwise the last grid
            ' row's serial is the maximum.
            If dgv001MEN040F010.Rows.Count = 0 Then
                intMaxNo = 0
            Else
                '病名連番最大値を取得
                intMaxNo = CInt(dgv001MEN040F010.Rows(dgv001MEN040F010.Rows.Count - 1).Cells(CONTROL_C01001MEN040F010).Value)
            End If

            ' A negative result from srhSerialNo means no row holds that serial, so a new row with
            ' the next serial is built.
            intRvc = srhSerialNo(CInt(intMaxNo), True, True)
            If intRvc < 0 Then
                neRow = datMtiDisease.NewRow
                intMaxNo = intMaxNo + 1
            Else
                bdgRow = dgv001MEN040F010.Rows(intRvc)
                bdgRowView = DirectCast(bdgRow.DataBoundItem, DataRowView)
                neRow = DirectCast(bdgRowView.Row, DataRow)

                ' Only a "9" placeholder is reused in place, keeping its serial. Any other row
                ' forces a new row, and intRvc = -1 steers the final step to Rows.Add.
                If neRow.Item("AddCol4NewRow").ToString() <> "9" Then
                    intRvc = -1
                    neRow = datMtiDisease.NewRow
                    intMaxNo = intMaxNo + 1
                Else
                    neRow.BeginEdit()
                End If
            End If
            neRow.Item("DISEASE_SERIAL_NO") = intMaxNo

            ' Example: for a record whose fixed code is the main disease, a True check replaces
            ' its division with the index-2 default and ChkGetRnm stays False. A False check keeps
            ' the record's own division and sets ChkGetRnm True. A record that is not the main
            ' disease always keeps its division and leaves ChkGetRnm False.
            If MainDiseaseCheck = True _
                AndAlso aOneRec.DISEASE_DIV_FIXED_CD = CStr(clsMENConst.Enum_DISEASE_FIXED_DIV.eMainDisease) Then
                'メイン病名確定値に入っている場合にのみ詰め直し
                neRow.Item("DISEASE_DIV_NM") = wkDISEASE_SERIAL_DefDiv
                neRow.Item("DISEASE_DIV_RNM") = wkDISEASE_SERIAL_DefRnm
                neRow.Item("DISEASE_DIV_FIXED_CD") = wkDISEASE_SERIAL_FixedCd
                neRow.Item("DISEASE_DIV_DSPORDER") = If(wkDISEASE_SERIAL_Dsporder.HasValue, CObj(wkDISEASE_SERIAL_Dsporder.Value), DBNull.Value)
                neRow.Item("DISEASE_DIV") = wkDISEASE_SERIAL_CodeKbn
            Else
                neRow.Item("DISEASE_DIV_NM") = aOneRec.DISEASE_DIV_NM
                neRow.Item("DISEASE_DIV_RNM") = aOneRec.DISEASE_DIV_RNM
                neRow.Item("DISEASE_DIV_FIXED_CD") = aOneRec.DISEASE_DIV_FIXED_CD
                ' A missing display order in the record becomes DBNull.Value.
                neRow.Item("DISEASE_DIV_DSPORDER") = If(aOneRec.DISEASE_DIV_DSPORDER.HasValue, CObj(aOneRec.DISEASE_DIV_DSPORDER.Value), DBNull.Value)
                neRow.Item("DISEASE_DIV") = aOneRec.DISEASE_DIV

                If aOneRec.DISEASE_DIV_FIXED_CD = CStr(clsMENConst.Enum_DISEASE_FIXED_DIV.eMainDisease) Then
                    ChkGetRnm = True
                End If
            End If

            '---------------------------------------------------------------------
            ' 疾病名漢字と該当ICD10楽観排他チェック用の日時をセットする
            '---------------------------------------------------------------------
            neRow.Item("PATIENT_NO") = PatientNo
            neRow.Item("HSP_HISTORY_NO") = HspHistoryNo
            neRow.Item("CH_NO") = ChNo
            ' Flags are reset to off whatever the past record held; each value column is set with
            ' its _DSP partner.
            neRow.Item("HSP_CHANCE_DISEASE_FLG") = Enum_CheckBox_Flg.eOFF
            neRow.Item("HSP_CHANCE_DISEASE_FLG_DSP") = pCHECKBOX_FALSE
            neRow.Item("DISEASE_MED_RES_FLG1") = Enum_CheckBox_Flg.eOFF
            neRow.Item("DISEASE_MED_RES_FLG1_DSP") = pCHECKBOX_FALSE
            neRow.Item("DISEASE_MED_RES_FLG2") = Enum_CheckBox_Flg.eOFF
            neRow.Item("DISEASE_MED_RES_FLG2_DSP") = pCHECKBOX_FALSE
            neRow.Item("DEATH_DISEASE_FLG") = Enum_CheckBox_Flg.eOFF
            neRow.Item("DEATH_DISEASE_FLG_DSP") = pCHECKBOX_FALSE
            neRow.Item("DISEASE") = aOneRec.DISEASE
            neRow.Item("DIAGNOSIS_DT") = aOneRec.DIAGNOSIS_DT
            neRow.Item("ONSET_DT") = aOneRec.ONSET_DT
            neRow.Item("ICD10_CD") = aOneRec.ICD10_CD
            neRow.Item("PLURAL_GRP_CD") = aOneRec.PLURAL_GRP_CD
            neRow.Item("REMARKS1") = aOneRec.REMARKS1
            ' REMARKS2 is nullable in the record, so an empty value is written as DBNull.Value.
            neRow.Item("REMARKS2") = If(aOneRec.REMARKS2.HasValue, CObj(aOneRec.REMARKS2.Value), DBNull.Value)
            neRow.Item("HSP_DISEASE_CD") = aOneRec.HSP_DISEASE_CD
            neRow.Item("ICD9_CD") = aOneRec.ICD9_CD
            neRow.Item("CAUSE_GRP_CD") = aOneRec.CAUSE_GRP_CD
            neRow.Item("DEATH_CAUSE_FLG") = Enum_CheckBox_Flg.eOFF
            neRow.Item("DEATH_CAUSE_FLG_DSP") = pCHECKBOX_FALSE
            neRow.Item("ICDO_FORM_CD") = aOneRec.ICDO_FORM_CD
            neRow.Item("ICDO_FORM_6DIGS_CD") = aOneRec.ICDO_FORM_6DIGS_CD
            neRow.Item("L_GRP_CD") = aOneRec.L_GRP_CD
            neRow.Item("M_GRP_CD") = aOneRec.M_GRP_CD
            neRow.Item("S_GRP_CD") = aOneRec.S_GRP_CD
            neRow.Item("GRP300_CD") = aOneRec.GRP300_CD
            neRow.Item("A_GRP_CD") = aOneRec.A_GRP_CD
            neRow.Item("B_GRP_CD") = aOneRec.B_GRP_CD
            neRow.Item("C_GRP_CD") = aOneRec.C_GRP_CD
            neRow.Item("DEATH_GRP_CD") = aOneRec.DEATH_GRP_CD
            neRow.Item("CAUSE_L_GRP_CD") = aOneRec.CAUSE_L_GRP_CD
            neRow.Item("CAUSE_DEATH_GRP_CD") = aOneRec.CAUSE_DEATH_GRP_CD
            neRow.Item("CAUSE_4GRP_PTN") = aOneRec.CAUSE_4GRP_PTN
            neRow.Item("CAUSE_4DIGS_CD") = aOneRec.CAUSE_4DIGS_CD
            neRow.Item("ICD9_L_GRP_CD") = aOneRec.ICD9_L_GRP_CD
            neRow.Item("ICD9_M_GRP_CD") = aOneRec.ICD9_M_GRP_CD
            neRow.Item("ICD9_ASST_GRP1_CD") = aOneRec.ICD9_ASST_GRP1_CD
            neRow.Item("ICD9_ASST_GRP2_CD") = aOneRec.ICD9_ASST_GRP2_CD
            neRow.Item("ICD9_ASST_GRP3_CD") = aOneRec.ICD9_ASST_GRP3_CD
            neRow.Item("DISEASE_MNG_DIV") = aOneRec.DISEASE_MNG_DIV
            neRow.Item("DISEASE_MNG_NO") = aOneRec.DISEASE_MNG_NO
            neRow.Item("HSP_DISEASE_FLG") = Enum_CheckBox_Flg.eOFF
            neRow.Item("HSP_DISEASE_FLG_DSP") = pCHECKBOX_FALSE
            neRow.Item("AFTER_HSP_DISEASE_FLG") = Enum_CheckBox_Flg.eOFF
            neRow.Item("AFTER_HSP_DISEASE_FLG_DSP") = pCHECKBOX_FALSE
            neRow.Item("ICDO_MNG_DIV") = aOneRec.ICDO_MNG_DIV
            neRow.Item("ICDO_MNG_NO") = aOneRec.ICDO_MNG_NO
            neRow.Item("ICDO_FORM_NM") = aOneRec.ICDO_FORM_NM
            neRow.Item("DIRECT_DEATH_DISEASE_FLG") = Enum_CheckBox_Flg.eOFF
            neRow.Item("DIRECT_DEATH_DISEASE_FLG_DSP") = pCHECKBOX_FALSE
            neRow.Item("DIRECT_DEATH_CAUSE_FLG_V3") = Enum_CheckBox_Flg.eOFF
            neRow.Item("DIRECT_DEATH_CAUSE_FLG_V3_DSP") = pCHECKBOX_FALSE
            neRow.Item("CAUSE_GRP_NM") = aOneRec.CAUSE_GRP_NM
            neRow.Item("CAUSE_4GRP_NM") = aOneRec.CAUSE_4GRP_NM
            ' Timestamps use the current time and the login ID rather than the record's values, so
            ' the copy counts as a fresh entry.
            neRow.Item("NEW_REG_DT") = Now
            neRow.Item("LASTUPD_DT") = Now
            neRow.Item("LASTUPDUSER_CD") = getLoginId()

            ' The registration status is recomputed from the ICD10 code and ChkGetRnm instead of
            ' being copied, and getCnrRegStatusNm fills its name, short name and fixed code.
            wkCNR_REG_STATUS_CD = Chg_StateEnterCancer(aOneRec.ICD10_CD, ChkGetRnm, False)
            getCnrRegStatusNm(wkCNR_REG_STATUS_CD, wkCNR_REG_STATUS_NM, wkCNR_REG_STATUS_RNM, wkCNR_REG_STATUS_FIXED_CD)
            neRow.Item("CNR_REG_STATUS_CD") = wkCNR_REG_STATUS_CD
            neRow.Item("CNR_REG_STATUS_NM") = wkCNR_REG_STATUS_NM
            neRow.Item("CNR_REG_STATUS_RNM") = wkCNR_REG_STATUS_RNM
            neRow.Item("CNR_REG_STATUS_FIXED_CD") = wkCNR_REG_STATUS_FIXED_CD

            ' Every call consumes one sequence number, so records added in one batch are numbered
            ' 1, 2, 3 and so on when the caller starts from 0.
            aAddSeq = aAddSeq + 1
            neRow.Item("AddCol4NewRow") = "1"
            neRow.Item("AddCol4RowSeq") = aAddSeq

            ' A new row is added to the table, while a reused placeholder only commits the edit
            ' opened by BeginEdit.
            If intRvc < 0 Then
                datMtiDisease.Rows.Add(neRow)
            Else
                neRow.EndEdit()
            End If

            cliMENCOMMON.dspUpDownButtonFace(dgv001MEN040F010, Me)

            ' pNowSerialNo is set to the filled row's serial before srhSerialNo runs with False as
            ' its second argument.
            pNowSerialNo = intMaxNo
            ' 新規追加したレコードにカーソル移動
            srhSerialNo(pNowSerialNo, False, True)

        Catch
            Throw
        Finally
            bdgRow = Nothing
            bdgRowView = Nothing
            neRow = Nothing

            intMaxNo = Nothing
            intRvc = Nothing
            MainDiseaseCheck = Nothing

            wkDISEASE_SERIAL_CodeKbn = Nothing
            wkDISEASE_SERIAL_DefDiv = Nothing
            wkDISEASE_SERIAL_DefRnm = Nothing
            wkDISEASE_SERIAL_FixedCd = Nothing
            wkDISEASE_SERIAL_Dsporder = Nothing
            ChkGetRnm = Nothing
            wkCNR_REG_STATUS_CD = Nothing
            wkCNR_REG_STATUS_NM = Nothing
            wkCNR_REG_STATUS_RNM = Nothing
            wkCNR_REG_STATUS_FIXED_CD = Nothing
        End Try

    End Sub

    ''' <summary>
    '''   修正表示
    ''' </summary>
    Private Sub dspDataRow()

        ' Loads the grid's current row into the edit controls: combos, text boxes, check boxes,
        ' date controls and read-only labels. In entry mode it also refreshes the buttons and
        ' division default and records the first selection for placeholder rows.
        log(clsSysMst.logLevel.eDebug, "dspDataRow", "修正表示処理 Start")

        Dim bdgRow As DataGridViewRow = Nothing
        Dim bdgRowView As DataRowView = Nothing
        Dim neRow As DataRow = Nothing

        Try

            bdgRow = dgv001MEN040F010.CurrentRow
            ' CurrentRow is Nothing when no row is selected. Exit Sub inside Try still runs
            ' Finally, so the two flags are cleared on this path too.
            If bdgRow Is Nothing Then
                Exit Sub
            End If

            bdgRowView = DirectCast(bdgRow.DataBoundItem, DataRowView)
            neRow = DirectCast(bdgRowView.Row, DataRow)

            ' pNowSerialNo is synced to the row being shown.
            pNowSerialNo = CInt(neRow.Item("DISEASE_SERIAL_NO"))
            cliCom.setComboValue(cmb003MEN040F010, neRow.Item("DISEASE_DIV").ToString())

            ' pIcd10ChFlg is True only while the ICD10 combo is being set, and pIcdoFormChFlg only
            ' while the ICD-O combo is being set; Finally clears both even if a step throws.
            pIcd10ChFlg = True
            ' The ICD10 combo is matched on three values together: code, management division and
            ' management number.
            cliCom.setManyValueComboValue(cmb013MEN040F010, _
                                          neRow.Item("ICD10_CD").ToString(), _
                                          neRow.Item("DISEASE_MNG_DIV").ToString(), _
                                          neRow.Item("DISEASE_MNG_NO").ToString())
            cliCom.setComboValue(cmb015MEN040F010, neRow.Item("ICD9_CD").ToString())
            cliCom.setComboValue(cmb019MEN040F010, neRow.Item("DISEASE_OUTCOME_CD").ToString())
            pIcdoFormChFlg = True
            cliCom.setComboValue(cmb042MEN040F010, neRow.Item("ICDO_FORM_CD").ToString())
            cliCom.setComboValue(cmb044MEN040F010, neRow.Item("ICDO_FORM_6DIGS_CD").ToString())
            cliCom.setComboValue(cmb049MEN040F010, neRow.Item("CAUSE_GRP_CD").ToString())
            cliCom.setComboValue(cmb051MEN040F010, neRow.Item("CAUSE_4DIGS_CD").ToString())
            txt052MEN040F010.Text = neRow.Item("CAUSE_4GRP_NM").ToString()
            ' Text and combo values come from ToString, so a DBNull column shows as an empty
            ' string.
            cliCom.setComboValue(cmb108MEN040F010, neRow.Item("CNR_REG_STATUS_CD").ToString())
            txt016MEN040F010.Text = neRow.Item("DISEASE").ToString()
            txt022MEN040F010.Text = neRow.Item("PLURAL_GRP_CD").ToString()
            txt104MEN040F010.Text = neRow.Item("REMARKS1").ToString()
            txt106MEN040F010.Text = neRow.Item("REMARKS2").ToString()
            txt043MEN040F010.Text = neRow.Item("ICDO_FORM_NM").ToString()
            txt047MEN040F010.Text = neRow.Item("SPECIMEN_NO").ToString()

            txt050MEN040F010.Text = neRow.Item("CAUSE_GRP_NM").ToString()

            ' The check boxes are driven by the stored flag columns, not their _DSP partners,
            ' through getCheckBoxValue.
            CType(chk005MEN040F010, CheckBox).Checked = cliMENCOMMON.getCheckBoxValue(neRow.Item("HSP_CHANCE_DISEASE_FLG"))
            CType(chk007MEN040F010, CheckBox).Checked = cliMENCOMMON.getCheckBoxValue(neRow.Item("DISEASE_MED_RES_FLG1"))
            CType(chk008MEN040F010, CheckBox).Checked = cliMENCOMMON.getCheckBoxValue(neRow.Item("DISEASE_MED_RES_FLG2"))
            CType(chk010MEN040F010, CheckBox).Checked = cliMENCOMMON.getCheckBoxValue(neRow.Item("HSP_DISEASE_FLG"))
            CType(chk011MEN040F010, CheckBox).Checked = cliMENCOMMON.getCheckBoxValue(neRow.Item("AFTER_HSP_DISEASE_FLG"))
            CType(chk097MEN040F010, CheckBox).Checked = cliMENCOMMON.getCheckBoxValue(neRow.Item("DEATH_DISEASE_FLG"))
            CType(chk098MEN040F010, CheckBox).Checked = cliMENCOMMON.getCheckBoxValue(neRow.Item("DEATH_CAUSE_FLG"))
            CType(chk101MEN040F010, CheckBox).Checked = cliMENCOMMON.getCheckBoxValue(neRow.Item("DIRECT_DEATH_DISEASE_FLG"))

            ' A DBNull date is passed to the control as DateTime.MinValue; the same rule is
            ' applied to each of the four date fields below.
            If IsDBNull(neRow.Item("DIAGNOSIS_DT")) Then
                dte024MEN040F010.DateValue = DateTime.MinValue
            Else
                dte024MEN040F010.DateValue = CType(neRow.Item("DIAGNOSIS_DT"), DateTime)
            End If
            If IsDBNull(neRow.Item("ONSET_DT")) Then
                dte026MEN040F010.DateValue = DateTime.MinValue
            Else
                dte026MEN040F010.DateValue = CType(neRow.Item("ONSET_DT"), DateTime)
            End If
            If IsDBNull(neRow.Item("END_DT")) Then
                dte028MEN040F010.DateValue = DateTime.MinValue
            Else
                dte028MEN040F010.DateValue = CType(neRow.Item("END_DT"), DateTime)
            End If
            If IsDBNull(neRow.Item("CNR_REG_EXTRACT_DT")) Then
                dte111MEN040F010.DateValue = DateTime.MinValue
            Else
                dte111MEN040F010.DateValue = CType(neRow.Item("CNR_REG_EXTRACT_DT"), DateTime)
            End If

            ' Group and management codes are shown as label text only, not in editable controls.
            lbl057MEN040F010.Text = neRow.Item("L_GRP_CD").ToString()
            lbl059MEN040F010.Text = neRow.Item("M_GRP_CD").ToString()
            lbl061MEN040F010.Text = neRow.Item("S_GRP_CD").ToString()
            lbl063MEN040F010.Text = neRow.Item("GRP300_CD").ToString()
            lbl067MEN040F010.Text = neRow.Item("A_GRP_CD").ToString()
            lbl069MEN040F010.Text = neRow.Item("B_GRP_CD").ToString()
            lbl071MEN040F010.Text = neRow.Item("C_GRP_CD").ToString()
            lbl074MEN040F010.Text = neRow.Item("ICD9_L_GRP_CD").ToString()
            lbl076MEN040F010.Text = neRow.Item("ICD9_M_GRP_CD").ToString()
            lbl078MEN040F010.Text = neRow.Item("ICD9_ASST_GRP1_CD").ToString()
            lbl079MEN040F010.Text = neRow.Item("ICD9_ASST_GRP2_CD").ToString()
            lbl080MEN040F010.Text = neRow.Item("ICD9_ASST_GRP3_CD").ToString()
            lbl065MEN040F010.Text = neRow.Item("DEATH_GRP_CD").ToString()
            lbl089MEN040F010.Text = neRow.Item("HSP_DISEASE_CD").ToString()
            lbl091MEN040F010.Text = neRow.Item("DISEASE_MNG_DIV").ToString()
            lbl092MEN040F010.Text = neRow.Item("DISEASE_MNG_NO").ToString()
            lbl094MEN040F010.Text = neRow.Item("ICDO_MNG_DIV").ToString()
            lbl095MEN040F010.Text = neRow.Item("ICDO_MNG_NO").ToString()
            lbl084MEN040F010.Text = neRow.Item("CAUSE_L_GRP_CD").ToString()
            lbl085MEN040F010.Text = neRow.Item("CAUSE_L_GRP_NM").ToString()
            lbl087MEN040F010.Text = neRow.Item("CAUSE_DEATH_GRP_CD").ToString()
            ' The cause group pattern has no control of its own, so it is kept in pCause_4Grp_Ptn
            ' for later use.
            pCause_4Grp_Ptn = neRow.Item("CAUSE_4GRP_PTN").ToString() '2017.6.29 値退避
            ' The three timestamps are formatted by getDateFormat.
            lbl113MEN040F010.Text = cliMENCOMMON.getDateFormat(neRow.Item("LASTUPD_DT"))
            lbl115MEN040F010.Text = cliMENCOMMON.getDateFormat(neRow.Item("DATA_CAPTURE_DT"))
            lbl117MEN040F010.Text = cliMENCOMMON.getDateFormat(neRow.Item("NEW_REG_DT"))

            ' In entry mode the division default is reselected by selcmbKbn_DefIndex after the
            ' row's own division was set above, and pFirstSelectValue is captured after that step.
            ' It holds the combo text only for a "9" placeholder row and is empty for any other
            ' row.
            If ExeMode = MEN000F010.Enum_ExeMode.eEntry Then
                cliMENCOMMON.dspUpDownButtonFace(dgv001MEN040F010, Me)
                selcmbKbn_DefIndex()

                'コンバート・追加時に新規行初期選択データを格納 2015/08/07
                If neRow.Item("AddCol4NewRow").ToString() = "9" Then
                    pFirstSelectValue = cmb003MEN040F010.Text
                Else
                    pFirstSelectValue = String.Empty
                End If
            End If

        Catch
            Throw
        Finally
            ' Both flags are cleared here so that they are True only during the combo updates
            ' above.
            pIcd10ChFlg = False
            pIcdoFormChFlg = False

            bdgRow = Nothing
            bdgRowView = Nothing
            neRow = Nothing
        End Try

    End Sub

End Class
