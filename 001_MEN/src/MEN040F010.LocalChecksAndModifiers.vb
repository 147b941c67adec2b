' Checks the current disease entry against the patient's other diseases, fills the modifier
' buttons from stored last values, and works out cancer registration status codes. ChkLocalInput
' compares flag checkboxes with the in-memory rows of datMtiDisease, skipping the row whose
' DISEASE_SERIAL_NO equals pNowSerialNo, and with database rows of the same hospital history under
' other CH_NO values. Chg_StateEnterCancer reads the plan and not-extract codes, so
' getCnrRegStatusDefaultValue must run first, and datMtmImpDisease must already hold a table.
' getCnrRegStatusNm looks up names in the same cmb108MEN040F010 data source.
Option Explicit On
Option Infer Off

Imports XCM

Partial Public Class MEN040F010
    Inherits MEN000F040

    ''' <summary>
    ''' Range filter for datMtmImpDisease.Select. Both placeholders are replaced with the same
    ''' padded ICD-10 code, so a row matches when the code falls between START_ICD10_CD and
    ''' END_ICD10_CD, compared as strings.
    ''' </summary>
    Private Const CONST_CANCER_SELECT As String = "START_ICD10_CD <= '@ICD10_CD' AND END_ICD10_CD >= '@ICD10_CD'"
    ''' <summary>
    ''' Padding for the ICD-10 code. Its length of six also sets the width the code is cut or padded
    ''' to before the range comparison.
    ''' </summary>
    Private Const CONST_CANCER_SELECT_ZERO As String = "000000"
    ''' <summary>
    ''' Filter for the cmb108MEN040F010 data source. The placeholder is replaced with a registration
    ''' status code.
    ''' </summary>
    Private Const CONST_CNR_REG_STATUS_SELECT As String = "REG_STATUS_CD = '@CNR_REG_STATUS_CD'"

    ''' <summary>
    ''' ICD-10 range table searched by Chg_StateEnterCancer. Nothing in this file assigns it, so it
    ''' must be filled before that method runs.
    ''' </summary>
    Private datMtmImpDisease As DataTable
    ''' <summary>
    ''' Composition keys for the eight modifier buttons, set by LoadModificationName. A key with no
    ''' matching stored record keeps its previous value.
    ''' </summary>
    Private pMdfrkey1, pMdfrkey2, pMdfrkey3, pMdfrkey4, _
            pMdfrkey5, pMdfrkey6, pMdfrkey7, pMdfrkey8 As String
    ''' <summary>
    ''' Code of the status row whose FIXED_CD is "1". Chg_StateEnterCancer returns it when the
    ''' ICD-10 code falls in a range.
    ''' </summary>
    Private pCnrRegStatusCdPlan As String
    Private pCnrRegStatusCdFinish As String
    ''' <summary>
    ''' Code of the status row whose FIXED_CD is "9". Chg_StateEnterCancer returns it when no range
    ''' matches.
    ''' </summary>
    Private pCnrRegStatusCdNotExtract As String

#Region "ローカルチェック"
    '------------------------------------------------------------------------------------------------------------------------------------------
    ' ローカルチェック
    '------------------------------------------------------------------------------------------------------------------------------------------
    Private Function ChkLocalInput() As Boolean

        log(clsSysMst.logLevel.TRACE, "ChkLocalInput", "ローカル入力チェック Start")

        Dim datMtiDiseaseCopy As DataTable
        Dim rowMtiDisease As DataRow = Nothing
        Dim hspChanceDiseaseCnt As Integer = 0
        Dim medResFlg1Cnt As Integer = 0
        Dim medResFlg2Cnt As Integer = 0
        Dim result As Boolean = True

        Try
            datMtiDiseaseCopy = New DataTable

            ' Counts, per flag, the rows other than the one being edited that have the flag
            ' checked. Deleted rows are skipped because reading their columns would throw.
            For Each rowMtiDisease In datMtiDisease.Rows

                If rowMtiDisease.RowState = DataRowState.Deleted Then
                    Continue For
                End If

                ' The DBNull test comes before the comparison so an unset flag is never compared
                ' with the checked value.
                If rowMtiDisease("DISEASE_SERIAL_NO") <> pNowSerialNo AndAlso Not IsDBNull(rowMtiDisease("HSP_CHANCE_DISEASE_FLG")) AndAlso rowMtiDisease("HSP_CHANCE_DISEASE_FLG") = clsConst.Enum_CheckBox_Flg.CHECKED Then
                    hspChanceDiseaseCnt = hspChanceDiseaseCnt + 1
                End If

                If rowMtiDisease("DISEASE_SERIAL_NO") <> pNowSerialNo AndAlso Not IsDBNull(rowMtiDisease("DISEASE_MED_RES_FLG1")) AndAlso rowMtiDisease("DISEASE_MED_RES_FLG1") = clsConst.Enum_CheckBox_Flg.CHECKED Then
                    medResFlg1Cnt = medResFlg1Cnt + 1
                End If

                If rowMtiDisease("DISEASE_SERIAL_NO") <> pNowSerialNo AndAlso Not IsDBNull(rowMtiDisease("DISEASE_MED_RES_FLG2")) AndAlso rowMtiDisease("DISEASE_MED_RES_FLG2") = clsConst.Enum_CheckBox_Flg.CHECKED Then
                    medResFlg2Cnt = medResFlg2Cnt + 1
                End If

            Next

            '入院契機病名フラグ
            If chk005MEN040F010.Checked Then
                Using dbClass As New clsDB(clsSysMst.ctlConfigData, False)
                    ' Counts checked rows of this patient and hospital history, leaving out any
                    ' row that has the same serial under the current @CH_NO. In effect only rows
                    ' under other CH_NO values are counted, since the loop above already covered
                    ' the current one. Any nonzero count adds one to the local counter.
                    dbClass.setSQLDa("SELECT COUNT(*) AS CNT FROM (SELECT PATIENT_NO, HSP_HISTORY_NO, CH_NO, DISEASE_SERIAL_NO, HSP_CHANCE_DISEASE_FLG FROM MTI_DISEASE WHERE PATIENT_NO = @PATIENT_NO AND HSP_HISTORY_NO = @HSP_HISTORY_NO AND HSP_CHANCE_DISEASE_FLG = @CheckFlg) AS DISEASE WHERE NOT EXISTS (SELECT PATIENT_NO, HSP_HISTORY_NO, CH_NO, DISEASE_SERIAL_NO, HSP_CHANCE_DISEASE_FLG FROM MTI_DISEASE WHERE PATIENT_NO = @PATIENT_NO AND HSP_HISTORY_NO = @HSP_HISTORY_NO AND CH_NO = @CH_NO AND DISEASE.PATIENT_NO = PATIENT_NO AND DISEASE.HSP_HISTORY_NO = HSP_HISTORY_NO AND DISEASE.CH_NO = CH_NO AND DISEASE.DISEASE_SERIAL_NO = DISEASE_SERIAL_NO)", False)
                    dbClass.setParamDa("@PATIENT_NO", 5)
                    dbClass.setParamDa("@HSP_HISTORY_NO", 0)
                    dbClass.setParamDa("@CH_NO", 0)
                    dbClass.setParamDa("@CheckFlg", 0)
                    dbClass.setValDa("@PATIENT_NO", PatientNo)
                    dbClass.setValDa("@HSP_HISTORY_NO", HspHistoryNo, False)
                    dbClass.setValDa("@CH_NO", ChNo, False)
                    dbClass.setValDa("@CheckFlg", clsConst.Enum_CheckBox_Flg.CHECKED, False)
                    dbClass.execQueryDa(datMtiDiseaseCopy)

                    '取得した件数分ループ
                    If Not datMtiDiseaseCopy.Rows.Count = 0 Then
                        If datMtiDiseaseCopy.Rows(0)("CNT") > 0 Then
                            hspChanceDiseaseCnt = hspChanceDiseaseCnt + 1
                        End If
                    End If
                End Using

                If Not hspChanceDiseaseCnt = 0 Then
                    ' When the DISEASE_RENTAL setting allows it, a second admission-trigger
                    ' disease only needs the user to confirm. Any answer other than Yes returns
                    ' False at once and skips every later check. Otherwise the duplicate is
                    ' recorded as an error and the checks go on.
                    If clsSysMst.ctlEnvData.getEnv(datEnv.Enum_ENV.DISEASE_RENTAL) = CStr(clsConst.Enum_DISEASE_RENTAL.CAN_RENT) Then
                        If confMsg("Q0005", MessageBoxButtons.YesNo, MessageBoxDefaultButton.Button2, New String() {"既に入院契機となった病名が選択されています。登録", Nothing}) <> MsgBoxResult.Yes Then
                            Return False
                        End If
                    Else
                        addErrList("E0012", String.Empty, "入院契機病名フラグ", New String() {"入院契機となった病名が選択", Nothing})
                        result = False
                    End If
                End If
            End If

            '医療資源投入病名フラグ１
            If chk007MEN040F010.Checked Then
                Using dbClass As New clsDB(clsSysMst.ctlConfigData, False)
                    ' Same counting query as for the admission-trigger flag, applied to
                    ' DISEASE_MED_RES_FLG1. A duplicate here is always an error and has no
                    ' confirmation path.
                    dbClass.setSQLDa("SELECT COUNT(*) AS CNT FROM (SELECT PATIENT_NO, HSP_HISTORY_NO, CH_NO, DISEASE_SERIAL_NO, DISEASE_MED_RES_FLG1 FROM MTI_DISEASE WHERE PATIENT_NO = @PATIENT_NO AND HSP_HISTORY_NO = @HSP_HISTORY_NO AND DISEASE_MED_RES_FLG1 = @CheckFlg) AS DISEASE WHERE NOT EXISTS (SELECT PATIENT_NO, HSP_HISTORY_NO, CH_NO, DISEASE_SERIAL_NO, DISEASE_MED_RES_FLG1 FROM MTI_DISEASE WHERE PATIENT_NO = @PATIENT_NO AND HSP_HISTORY_NO = @HSP_HISTORY_NO AND CH_NO = @CH_NO AND DISEASE.PATIENT_NO = PATIENT_NO AND DISEASE.HSP_HISTORY_NO = HSP_HISTORY_NO AND DISEASE.CH_NO = CH_NO AND DISEASE.DISEASE_SERIAL_NO = DISEASE_SERIAL_NO)", False)
                    dbClass.setParamDa("@PATIENT_NO", 5)
                    dbClass.setParamDa("@HSP_HISTORY_NO", 0)
                    dbClass.setParamDa("@CH_NO", 0)
                    dbClass.setParamDa("@CheckFlg", 0)
                    dbClass.setValDa("@PATIENT_NO", PatientNo)
                    dbClass.setValDa("@HSP_HISTORY_NO", HspHistoryNo, False)
                    dbClass.setValDa("@CH_NO", ChNo, False)
                    dbClass.setValDa("@CheckFlg", clsConst.Enum_CheckBox_Flg.CHECKED, False)
                    dbClass.execQueryDa(datMtiDiseaseCopy)

                    '取得した件数分ループ
                    If Not datMtiDiseaseCopy.Rows.Count = 0 Then
                        If datMtiDiseaseCopy.Rows(0)("CNT") > 0 Then
                            medResFlg1Cnt = medResFlg1Cnt + 1
                        End If
                    End If
                End Using

                If Not medResFlg1Cnt = 0 Then
                    addErrList("E0012", String.Empty, "医療資源投入病名フラグ１", _
                               New String() {"医療資源投入病名フラグ１となった病名が選択", Nothing})
                    result = False
                End If
            End If

            '医療資源投入病名フラグ２
            If chk008MEN040F010.Checked Then
                Using dbClass As New clsDB(clsSysMst.ctlConfigData, False)
                    ' Same counting query, applied to DISEASE_MED_RES_FLG2.
                    dbClass.setSQLDa("SELECT COUNT(*) AS CNT FROM (SELECT PATIENT_NO, HSP_HISTORY_NO, CH_NO, DISEASE_SERIAL_NO, DISEASE_MED_RES_FLG2 FROM MTI_DISEASE WHERE PATIENT_NO = @PATIENT_NO AND HSP_HISTORY_NO = @HSP_HISTORY_NO AND DISEASE_MED_RES_FLG2 = @CheckFlg) AS DISEASE WHERE NOT EXISTS (SELECT PATIENT_NO, HSP_HISTORY_NO, CH_NO, DISEASE_SERIAL_NO, DISEASE_MED_RES_FLG2 FROM MTI_DISEASE WHERE PATIENT_NO = @PATIENT_NO AND HSP_HISTORY_NO = @HSP_HISTORY_NO AND CH_NO = @CH_NO AND DISEASE.PATIENT_NO = PATIENT_NO AND DISEASE.HSP_HISTORY_NO = HSP_HISTORY_NO AND DISEASE.CH_NO = CH_NO AND DISEASE.DISEASE_SERIAL_NO = DISEASE_SERIAL_NO)", False)
                    dbClass.setParamDa("@PATIENT_NO", 5)
                    dbClass.setParamDa("@HSP_HISTORY_NO", 0)
                    dbClass.setParamDa("@CH_NO", 0)
                    dbClass.setParamDa("@CheckFlg", 0)
                    dbClass.setValDa("@PATIENT_NO", PatientNo)
                    dbClass.setValDa("@HSP_HISTORY_NO", HspHistoryNo, False)
                    dbClass.setValDa("@CH_NO", ChNo, False)
                    dbClass.setValDa("@CheckFlg", clsConst.Enum_CheckBox_Flg.CHECKED, False)
                    dbClass.execQueryDa(datMtiDiseaseCopy)

                    '取得した件数分ループ
                    If Not datMtiDiseaseCopy.Rows.Count = 0 Then
                        If datMtiDiseaseCopy.Rows(0)("CNT") > 0 Then
                            medResFlg2Cnt = medResFlg2Cnt + 1
                        End If
                    End If
                End Using

                If Not medResFlg2Cnt = 0 Then
                    addErrList("E0012", String.Empty, "医療資源投入病名フラグ２", _
                               New String() {"医療資源投入病名フラグ２となった病名が選択", Nothing})
                    result = False
                End If
            End If

            ' Runs only when the selected disease division row has FIXED_CD "1". Any other
            ' non-deleted row whose DISEASE_DIV text equals the combo text is a duplicate main
            ' disease. Exit For keeps it to one error.
            If Not cmb003MEN040F010.SelectedRowValue Is Nothing AndAlso _
                cmb003MEN040F010.SelectedRowValue("FIXED_CD").ToString() = "1" Then
                For Each rowMtiDisease In datMtiDisease.Rows

                    If rowMtiDisease.RowState = DataRowState.Deleted Then
                        Continue For
                    End If

                    If rowMtiDisease("DISEASE_SERIAL_NO") = pNowSerialNo Then
                        Continue For
                    End If

                    If rowMtiDisease("DISEASE_DIV").ToString() = cmb003MEN040F010.Text Then
                        addErrList("E0012", String.Empty, "主病名重複", New String() {"主病名となった病名が選択", Nothing})
                        result = False
                        Exit For
                    End If
                Next
            End If

            '死因フラグ
            If chk097MEN040F010.Checked OrElse chk098MEN040F010.Checked Then
                For Each rowMtiDisease In datMtiDisease.Rows

                    If rowMtiDisease.RowState = DataRowState.Deleted Then
                        Continue For
                    End If

                    If rowMtiDisease("DISEASE_SERIAL_NO") = pNowSerialNo Then
                        Continue For
                    End If

                    ' The checked value is the Select Case subject, so either listed column equal
                    ' to it matches. A DBNull column becomes an empty string and never matches.
                    Select Case CStr(clsConst.Enum_CheckBox_Flg.CHECKED)
                        Case rowMtiDisease("DEATH_DISEASE_FLG").ToString(), _
                                rowMtiDisease("DEATH_CAUSE_FLG").ToString()

                            addErrList("E0012", String.Empty, "死因フラグ", New String() {"死因となった病名が選択", Nothing})
                            result = False
                            Exit For
                    End Select
                Next
            End If

            '直接死因病名フラグ
            If chk101MEN040F010.Checked Then
                For Each rowMtiDisease In datMtiDisease.Rows

                    If rowMtiDisease.RowState = DataRowState.Deleted Then
                        Continue For
                    End If

                    If rowMtiDisease("DISEASE_SERIAL_NO") = pNowSerialNo Then
                        Continue For
                    End If

                    Select Case CStr(clsConst.Enum_CheckBox_Flg.CHECKED)
                        ' Only DIRECT_DEATH_DISEASE_FLG is tested here. The error uses the same
                        ' message arguments as the death-cause check.
                        Case rowMtiDisease("DIRECT_DEATH_DISEASE_FLG").ToString()

                            addErrList("E0012", String.Empty, "直接死因病名フラグ", New String() {"死因となった病名が選択", Nothing})
                            result = False
                            Exit For
                    End Select
                Next
            End If

            ' True only when no check added an error. A declined confirmation has already returned
            ' False above.
            Return result
        Catch ex As Exception
            Throw
        Finally
            ' The returned value is fixed when Return runs, so resetting result and the counters
            ' here does not change what the caller receives.
            rowMtiDisease = Nothing
            hspChanceDiseaseCnt = 0
            datMtiDiseaseCopy = Nothing
            medResFlg1Cnt = 0
            medResFlg2Cnt = 0
            result = False
        End Try
    End Function
#End Region

#Region "修飾語追加処理"
    '------------------------------------------------------------------------------------------------------------------------------------------
    ' 修飾語追加処理
    '------------------------------------------------------------------------------------------------------------------------------------------
    Private Sub ApdDiseaseName(ByVal aString As String, ByVal aMdfrInsItemJudg As String)

        log(clsSysMst.logLevel.TRACE, System.Reflection.MethodInfo.GetCurrentMethod.Name, "修飾語追加処理 Start")

        Try
            If String.IsNullOrEmpty(aString) Then
                Exit Sub
            End If

            ' Adds nothing while cmb015MEN040F010 has text but cmb013MEN040F010 is empty.
            If Not String.IsNullOrEmpty(cmb015MEN040F010.Text) AndAlso String.IsNullOrEmpty(cmb013MEN040F010.Text) Then
                Exit Sub
            End If

            ' CDbl means aMdfrInsItemJudg must be numeric. Text that cannot be converted throws,
            ' and the Catch passes the exception on.
            If CDbl(aMdfrInsItemJudg) = 0 Then
                txt016MEN040F010.Text = aString + txt016MEN040F010.Text
            Else
                txt016MEN040F010.Text += aString
            End If

        Catch ex As Exception
            Throw
        End Try
    End Sub
#End Region

#Region "修飾語Loadの処理"
    '------------------------------------------------------------------------------------------------------------------------------------------
    ' 修飾語Loadの処理
    '------------------------------------------------------------------------------------------------------------------------------------------
    Private Sub LoadModificationName()

        log(clsSysMst.logLevel.TRACE, System.Reflection.MethodInfo.GetCurrentMethod.Name, "修飾語Load処理 Start")

        Dim lastValueClass As clsXTI_LASTVALUE
        Dim res As ArrayList
        Dim lastValueData As datXTI_LASTVALUE = Nothing
        Dim hlstCode As Hashtable
        Dim objNm As String
        Try
            res = New ArrayList
            hlstCode = New Hashtable
            lastValueClass = New clsXTI_LASTVALUE(Me)

            res = lastValueClass.getLastValueMdfr(clsConst.CST_XSP190F010_ID)

            ' Captions are cleared before the Nothing check, so a missing result leaves the
            ' buttons blank rather than showing earlier text.
            btn030MEN040F010.Text = String.Empty
            btn031MEN040F010.Text = String.Empty
            btn032MEN040F010.Text = String.Empty
            btn033MEN040F010.Text = String.Empty
            btn034MEN040F010.Text = String.Empty
            btn035MEN040F010.Text = String.Empty
            btn036MEN040F010.Text = String.Empty
            btn037MEN040F010.Text = String.Empty

            If res Is Nothing Then
                Exit Sub
            End If

            ' Each record is routed by OBJECT_NM. If two records share a name, the later one wins,
            ' and names not in the list are skipped.
            For Each lastValueData In res
                '取得した修飾語情報をコントロールにセットする
                objNm = lastValueData.OBJECT_NM

                If objNm = clsConst.CST_MDFR1_BTN Then
                    btn030MEN040F010.Text = lastValueData.LASTVALUE.ToString()

                ElseIf objNm = clsConst.CST_MDFR2_BTN Then
                    btn031MEN040F010.Text = lastValueData.LASTVALUE.ToString()

                ElseIf objNm = clsConst.CST_MDFR3_BTN Then
                    btn032MEN040F010.Text = lastValueData.LASTVALUE.ToString()

                ElseIf objNm = clsConst.CST_MDFR4_BTN Then
                    btn033MEN040F010.Text = lastValueData.LASTVALUE.ToString()

                ElseIf objNm = clsConst.CST_MDFR5_BTN Then
                    btn034MEN040F010.Text = lastValueData.LASTVALUE.ToString()

                ElseIf objNm = clsConst.CST_MDFR6_BTN Then
                    btn035MEN040F010.Text = lastValueData.LASTVALUE.ToString()

                ElseIf objNm = clsConst.CST_MDFR7_BTN Then
                    btn036MEN040F010.Text = lastValueData.LASTVALUE.ToString()

                ElseIf objNm = clsConst.CST_MDFR8_BTN Then
                    btn037MEN040F010.Text = lastValueData.LASTVALUE.ToString()

                ElseIf objNm = clsConst.CST_MDFR1_CONPOSIDIV Then
                    pMdfrkey1 = lastValueData.LASTVALUE.ToString()

                ElseIf objNm = clsConst.CST_MDFR2_CONPOSIDIV Then
                    pMdfrkey2 = lastValueData.LASTVALUE.ToString()

                ElseIf objNm = clsConst.CST_MDFR3_CONPOSIDIV Then
                    pMdfrkey3 = lastValueData.LASTVALUE.ToString()

                ElseIf objNm = clsConst.CST_MDFR4_CONPOSIDIV Then
                    pMdfrkey4 = lastValueData.LASTVALUE.ToString()

                ElseIf objNm = clsConst.CST_MDFR5_CONPOSIDIV Then
                    pMdfrkey5 = lastValueData.LASTVALUE.ToString()

                ElseIf objNm = clsConst.CST_MDFR6_CONPOSIDIV Then
                    pMdfrkey6 = lastValueData.LASTVALUE.ToString()

                ElseIf objNm = clsConst.CST_MDFR7_CONPOSIDIV Then
                    pMdfrkey7 = lastValueData.LASTVALUE.ToString()

                ElseIf objNm = clsConst.CST_MDFR8_CONPOSIDIV Then
                    pMdfrkey8 = lastValueData.LASTVALUE.ToString()

                Else
                    Continue For
                End If
            Next
        Catch ex As Exception
            Throw
        Finally
            lastValueClass = Nothing
            res = Nothing
            lastValueData = Nothing
            hlstCode = Nothing
        End Try
    End Sub
#End Region

#Region "がん登録状況を変更処理"
    ''' <summary>
    ''' Returns the cancer registration status for an ICD-10 code: the plan code when the code falls
    ''' in a datMtmImpDisease range, the not-extract code when it does not. It returns an empty
    ''' string when the environment mode excludes the disease or the code is empty. aSkipEnv
    ''' bypasses the mode check.
    ''' </summary>
    Private Function Chg_StateEnterCancer(ByVal aICD10String As String, ByVal aMainDisease As Boolean, Optional ByVal aSkipEnv As Boolean = False) As String
        log(clsSysMst.logLevel.TRACE, System.Reflection.MethodBase.GetCurrentMethod.Name, "がん登録状況取得処理 Start")

        Dim rowCheckDiseaseName() As DataRow = Nothing
        Dim chg_State As String = String.Empty
        Try
            Dim cancerObjectMode As String

            If Not aSkipEnv Then
                cancerObjectMode = clsSysMst.ctlEnvData.getEnv(datEnv.Enum_ENV.CNR_OBJECT_MODE)
                ' Mode ALL lets every disease through, and mode MAIN lets only main diseases
                ' through. Any other mode returns an empty string, which leaves the status
                ' unchanged.
                If cancerObjectMode = CStr(clsConst.Enum_CNR_OBJECT_MODE.ALL) Then
                ElseIf cancerObjectMode = CStr(clsConst.Enum_CNR_OBJECT_MODE.MAIN) Then
                    If Not aMainDisease Then
                        Return chg_State
                    End If
                Else
                    Return chg_State
                End If
            End If

            If String.IsNullOrEmpty(aICD10String) Then
                Return chg_State
            End If

            ''検索文字列を作成する 先頭から検索するので、終わりを決める値は0で初期化
            rowCheckDiseaseName = datMtmImpDisease.Select( _
                Replace(CONST_CANCER_SELECT, "@ICD10_CD", LSet(aICD10String + CONST_CANCER_SELECT_ZERO, Len(CONST_CANCER_SELECT_ZERO))))

            ' An empty match array gives the not-extract code, and any match gives the plan code.
            ' The finish code is never returned here.
            If rowCheckDiseaseName.Length = 0 Then
                chg_State = pCnrRegStatusCdNotExtract
            Else
                chg_State = pCnrRegStatusCdPlan
            End If

            Return chg_State

        Catch ex As Exception
            Throw
        Finally
            rowCheckDiseaseName = Nothing
        End Try
    End Function
#End Region

#Region "がん登録状況のデフォルト値を取得処理"
    ''' <summary>
    ''' Fills the three status code fields from the cmb108MEN040F010 data source, keyed by FIXED_CD.
    ''' If the source is not a DataTable, the fields keep whatever they held. If several rows share
    ''' a FIXED_CD, the last one wins.
    ''' </summary>
    Private Sub getCnrRegStatusDefaultValue()
        log(clsSysMst.logLevel.TRACE, System.Reflection.MethodBase.GetCurrentMethod.Name, "がん登録状況のデフォルト値取得処理 Start")

        Dim rowCnrRegStatus As DataRow = Nothing
        Dim fixedCode As String
        Try
            If TypeOf cmb108MEN040F010.DataSource Is DataTable Then
                For Each rowCnrRegStatus In CType(cmb108MEN040F010.DataSource, DataTable).Rows
                    fixedCode = rowCnrRegStatus("FIXED_CD").ToString()

                    ' Only FIXED_CD values "1", "2" and "9" are recognized. Rows with any other
                    ' value are ignored.
                    If fixedCode = "1" Then
                        '計画中
                        pCnrRegStatusCdPlan = rowCnrRegStatus("REG_STATUS_CD")

                    ElseIf fixedCode = "2" Then
                        '抽出終了
                        pCnrRegStatusCdFinish = rowCnrRegStatus("REG_STATUS_CD")

                    ElseIf fixedCode = "9" Then
                        '対象外
                        pCnrRegStatusCdNotExtract = rowCnrRegStatus("REG_STATUS_CD")

                    Else
                        Continue For
                    End If
                Next
            End If
        Catch ex As Exception
            Throw
        Finally
            rowCnrRegStatus = Nothing
        End Try
    End Sub
#End Region

#Region "がん登録状況の名称を取得処理"
    ''' <summary>
    ''' Looks up the name, short name and FIXED_CD of a registration status code in the
    ''' cmb108MEN040F010 data source and returns them through the ByRef arguments.
    ''' </summary>
    Private Sub getCnrRegStatusNm(aCnrRegStatusCd As String _
                                  , ByRef aCnrRegStatusNm As String _
                                  , ByRef aCnrRegStatusRnm As String _
                                  , ByRef aCnrRegStatusFixedCd As String)
        log(clsSysMst.logLevel.TRACE, System.Reflection.MethodBase.GetCurrentMethod.Name, "がん登録状況の名称取得処理 Start")

        Dim rows() As DataRow = Nothing
        Dim idx As Integer
        Dim rowCnrRegStatus As DataRow = Nothing

        Try
            ' The outputs are cleared first, so an unknown code or a data source that is not a
            ' DataTable yields three empty strings.
            aCnrRegStatusNm = String.Empty
            aCnrRegStatusRnm = String.Empty
            aCnrRegStatusFixedCd = String.Empty

            If TypeOf cmb108MEN040F010.DataSource Is DataTable Then

                rows = CType(cmb108MEN040F010.DataSource, DataTable).Select( _
                    Replace(CONST_CNR_REG_STATUS_SELECT, "@CNR_REG_STATUS_CD", aCnrRegStatusCd))

                ' Every matching row overwrites the outputs, so with several matches the last
                ' row's values are returned.
                For idx = 0 To rows.Length - 1
                    rowCnrRegStatus = rows(idx)
                    aCnrRegStatusNm = rowCnrRegStatus("REG_STATUS_NM")
                    aCnrRegStatusRnm = rowCnrRegStatus("REG_STATUS_RNM")
                    aCnrRegStatusFixedCd = rowCnrRegStatus("FIXED_CD")
                Next
            End If
        Catch ex As Exception
            Throw
        Finally
            rowCnrRegStatus = Nothing
        End Try
    End Sub
#End Region
End Class
