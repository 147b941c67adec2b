' Reads one patient's records from several tables: test rows, lending-item rows, medical cost rows
' split by CH_NO, and path/variance rows, plus a private Boolean check on disease flags. Each
' public reader opens its own XCM.clsDB on XCM.clsSysMst.ctlConfigData inside a Using block, sets
' a SELECT filtered by the @PATIENT_NO parameter, declares and fills its parameters, and passes an
' ArrayList and a row type to execQuery. A reader hands that list back only when the returned
' count is positive and returns Nothing otherwise, so callers must test for Nothing rather than
' for an empty list. No state is kept between calls; every method builds and disposes its own
' database object. getDiseaseChkData instead reads a single COUNT(*) into a DataTable and turns it
' into True or False.
Partial Public NotInheritable Class clsMEN010F060
    Implements IDisposable

    ''' <summary>
    '''検診推奨情報取得
    ''' </summary>
    ''' <param name="rPatientNo"></param>
    ''' <returns></returns>
    ''' <remarks>Excelで使用</remarks>
    Public Function getTestInfo(rPatientNo As String) As ArrayList

        ' Receives the rows from execQuery. It is returned only when the count is positive, so an
        ' empty list never reaches the caller.
        Dim alData As ArrayList
        ' Count returned by execQuery. It alone decides between returning alData and returning
        ' Nothing.
        Dim lngCount As Long

        Try
            '患者検診テーブル検索
            alData = New ArrayList
            ' Each call opens its own XCM.clsDB from the system config. The Using block disposes
            ' it on every exit, including the early Return of alData and any exception rethrown
            ' below.
            Using db As New XCM.clsDB(XCM.clsSysMst.ctlConfigData, False)
                ' The LEFT JOINs keep every MTI_TEST row for the patient even when the basic-info,
                ' hospitalization, CH or test-division master row is missing; those joined columns
                ' then come back Null. MTI_HSP is matched on patient and HSP_HISTORY_NO, and
                ' MTI_CH on those plus CH_NO. MTI_CH.END_DT is renamed CH_END_DT, while START_DT
                ' keeps its plain name.
                db.setSQL("SELECT " & _
                    "  MTI_TEST.PATIENT_NO" & _
                    ",MTI_TEST.HSP_HISTORY_NO" & _
                    ",MTI_TEST.CH_NO" & _
                    ",MTI_TEST.TEST_SERIAL_NO" & _
                    ",MTI_TEST.TEST_DIV" & _
                    ",MTI_TEST.TEST_NM" & _
                    ", MTI_TEST.TEST_DT" & _
                    ",MTI_TEST.ASST_DIV" & _
                    ",MTI_TEST.REMARKS1" & _
                    ",MTI_TEST.REMARKS2" & _
                    ",MTI_TEST.ICD9CM_CD" & _
                    ",MTI_TEST.L_GRP_CD" & _
                    ",MTI_TEST.M_GRP_CD" & _
                    ", MTI_TEST.DIGS3_GRP_CD" & _
                    ",MTI_TEST.MNG_DIV" & _
                    ",MTI_TEST.MNG_NO" & _
                    ",MTI_TEST.SCORE_CD" & _
                    ",MTI_TEST.HSP_OPE_CD" & _
                    ",MTI_TEST.DATA_CAPTURE_DT" & _
                    ",MTI_TEST.NEW_REG_DT" & _
                    ", XTI_BASICINFO.BIRTH_DT" & _
                    ", MTI_CH.START_DT" & _
                    ", MTI_CH.END_DT as CH_END_DT" & _
                    ", MTI_HSP.HSP_DT" & _
                    ", MTI_HSP.OUT_HSP_DT" & _
                    ", MTM_TEST_DIV.TEST_DIV_NM" & _
                    " FROM (((MTI_TEST " & _
                    " LEFT JOIN XTI_BASICINFO ON MTI_TEST.PATIENT_NO = XTI_BASICINFO.PATIENT_NO) " & _
                    " LEFT JOIN MTI_HSP ON (MTI_TEST.PATIENT_NO = MTI_HSP.PATIENT_NO)   " & _
                    " AND (MTI_TEST.HSP_HISTORY_NO = MTI_HSP.HSP_HISTORY_NO)) " & _
                    " LEFT JOIN MTI_CH ON (MTI_TEST.PATIENT_NO = MTI_CH.PATIENT_NO)   " & _
                    " AND (MTI_TEST.HSP_HISTORY_NO = MTI_CH.HSP_HISTORY_NO) AND (MTI_TEST.CH_NO = MTI_CH.CH_NO)) " & _
                    " LEFT JOIN MTM_TEST_DIV ON MTI_TEST.TEST_DIV = MTM_TEST_DIV.TEST_DIV_CD " & _
                    " WHERE MTI_TEST.PATIENT_NO = @PATIENT_NO", False)
                ' The patient number is bound as a parameter rather than concatenated into the
                ' SQL. The code declares it with setParam before giving it a value with setVal.
                db.setParam("@PATIENT_NO", XCM.Enum_Data_Type.VarChar)  '固定長
                db.setVal("@PATIENT_NO", rPatientNo)
                ' The row type datTestInfo and the flag True are passed straight to execQuery.
                ' After this call the code relies only on the returned count to know whether
                ' alData holds rows.
                lngCount = db.execQuery(GetType(datTestInfo), alData, True)
                ' A patient with no MTI_TEST row gives a count of 0 and falls through to Return
                ' Nothing.
                If lngCount > 0 Then
                    Return alData
                End If
            End Using

            ' Callers get Nothing, not an empty ArrayList, when no row matched.
            Return Nothing

        Catch ex As Exception
            ' Throw without an argument rethrows with the original stack trace kept. The method
            ' adds no handling of its own.
            Throw
        Finally
            ' Clearing the local here does not change the result. The Return value is taken before
            ' Finally runs, so the caller still receives the list.
            alData = Nothing
            ' Assigning Nothing to a Long sets it to 0. It has no effect on what the method
            ' returns.
            lngCount = Nothing
        End Try

    End Function

    ''' <summary>
    '''履歴情報データ取得
    ''' </summary>
    ''' <param name="rPatientNo"></param>
    ''' <returns></returns>
    ''' <remarks>Excelで使用</remarks>
    Public Function getLenditmInfo(rPatientNo As String) As ArrayList

        Dim alData As ArrayList
        Dim lngCount As Long

        Try
            '履歴情報検索
            alData = New ArrayList
            ' Same per-call database object and Using pattern as getTestInfo.
            Using db As New XCM.clsDB(XCM.clsSysMst.ctlConfigData, False)
                ' Reads the patient's MTI_LENDITM rows. The status master MTM_LENDITEM_MNGSTATUS
                ' is joined five times, each time through a subquery limited to one LENDITEM_CD
                ' from '1' to '5', and matched to one status column: RECORD, SUMMARY, OTHER1,
                ' OTHER2 and OTHER3 in that order. For example, SUMMARY_MNGSTATUS_CD is looked up
                ' only among LENDITEM_CD '2' rows. The aliases keep the five
                ' FIXED_CD1/MNGSTATUS_NM pairs apart. STAFF_NM is resolved from SUMMARY_MAKER_CD.
                db.setSQL("SELECT " & _
                    "  MTI_LENDITM.PATIENT_NO" & _
                    ",MTI_LENDITM.HSP_HISTORY_NO" & _
                    ",MTI_LENDITM.CH_NO" & _
                    ",MTI_LENDITM.RECORD_COUNT" & _
                    ",MTI_LENDITM.RECORD_RECEIPT_DT" & _
                    ",MTI_LENDITM.RECORD_RECIPIENT_CD" & _
                    ",MTI_LENDITM.RECORD_KEEPLCT_CD" & _
                    ", MTI_LENDITM.RECORD_ARG_STATUS_CD" & _
                    ",MTI_LENDITM.RECORD_MNGSTATUS_CD" & _
                    ",MTI_LENDITM.SUMMARY_COUNT" & _
                    ",MTI_LENDITM.SUMMARY_RECEIPT_DT" & _
                    ",MTI_LENDITM.SUMMARY_KEEPLCT_CD" & _
                    ",MTI_LENDITM.SUMMARY_MAKER_CD" & _
                    ", MTI_LENDITM.SUMMARY_MNGSTATUS_CD" & _
                    ",MTI_LENDITM.OTHER1_COUNT" & _
                    ",MTI_LENDITM.OTHER1_RECEIPT_DT" & _
                    ",MTI_LENDITM.OTHER1_KEEPLCT_CD" & _
                    ",MTI_LENDITM.OTHER1_MNGSTATUS_CD" & _
                    ",MTI_LENDITM.OTHER2_COUNT" & _
                    ", MTI_LENDITM.OTHER2_RECEIPT_DT" & _
                    ",MTI_LENDITM.OTHER2_KEEPLCT_CD" & _
                    ",MTI_LENDITM.OTHER2_MNGSTATUS_CD" & _
                    ",MTI_LENDITM.OTHER3_COUNT" & _
                    ",MTI_LENDITM.OTHER3_RECEIPT_DT" & _
                    ",MTI_LENDITM.OTHER3_KEEPLCT_CD" & _
                    ", MTI_LENDITM.OTHER3_MNGSTATUS_CD" & _
                    ",MTI_LENDITM.SUMMARY_APPROVAL_DT" & _
                    ", MTM_LENDITEM_MNGSTATUS_KARTE.FIXED_CD1 AS KARUTE_FIXED_CD1" & _
                    ", MTM_LENDITEM_MNGSTATUS_KARTE.MNGSTATUS_NM AS KARUTE_MNGSTATUS_NM" & _
                    ", MTM_LENDITEM_MNGSTATUS_SUMMARY.FIXED_CD1 AS SUMMARY_FIXED_CD1" & _
                    ", MTM_LENDITEM_MNGSTATUS_SUMMARY.MNGSTATUS_NM AS SUMMARY_MNGSTATUS_NM" & _
                    ", MTM_LENDITEM_MNGSTATUS_OTHER1.FIXED_CD1 as OTHER1_FIXED_CD1" & _
                    ", MTM_LENDITEM_MNGSTATUS_OTHER1.MNGSTATUS_NM AS OTHER1_MNGSTATUS_NM" & _
                    ", MTM_LENDITEM_MNGSTATUS_OTHER2.FIXED_CD1 as OTHER2_FIXED_CD1" & _
                    ", MTM_LENDITEM_MNGSTATUS_OTHER2.MNGSTATUS_NM as OTHER2_MNGSTATUS_NM" & _
                    ", MTM_LENDITEM_MNGSTATUS_OTHER3.FIXED_CD1 as OTHER3_FIXED_CD1" & _
                    ", MTM_LENDITEM_MNGSTATUS_OTHER3.MNGSTATUS_NM as OTHER3_MNGSTATUS_NM" & _
                    ", XTM_STAFF.STAFF_NM" & _
                    " FROM MTI_LENDITM " & _
                    " LEFT JOIN" & _
                    "      (SELECT MTM_LENDITEM_MNGSTATUS.FIXED_CD1, MTM_LENDITEM_MNGSTATUS.MNGSTATUS_NM, MTM_LENDITEM_MNGSTATUS.MNGSTATUS_CD" & _
                    "      FROM MTM_LENDITEM_MNGSTATUS WHERE MTM_LENDITEM_MNGSTATUS.LENDITEM_CD ='1') AS MTM_LENDITEM_MNGSTATUS_KARTE " & _
                    "  ON (MTI_LENDITM.RECORD_MNGSTATUS_CD = MTM_LENDITEM_MNGSTATUS_KARTE.MNGSTATUS_CD) " & _
                    " LEFT JOIN" & _
                    "      (SELECT MTM_LENDITEM_MNGSTATUS.FIXED_CD1, MTM_LENDITEM_MNGSTATUS.MNGSTATUS_NM, MTM_LENDITEM_MNGSTATUS.MNGSTATUS_CD" & _
                    "     FROM MTM_LENDITEM_MNGSTATUS WHERE MTM_LENDITEM_MNGSTATUS.LENDITEM_CD = '2') AS MTM_LENDITEM_MNGSTATUS_SUMMARY " & _
                    "  ON (MTI_LENDITM.SUMMARY_MNGSTATUS_CD = MTM_LENDITEM_MNGSTATUS_SUMMARY.MNGSTATUS_CD) " & _
                    " LEFT JOIN" & _
                    "      (SELECT MTM_LENDITEM_MNGSTATUS.FIXED_CD1, MTM_LENDITEM_MNGSTATUS.MNGSTATUS_NM, MTM_LENDITEM_MNGSTATUS.MNGSTATUS_CD" & _
                    "     FROM MTM_LENDITEM_MNGSTATUS WHERE MTM_LENDITEM_MNGSTATUS.LENDITEM_CD = '3') AS MTM_LENDITEM_MNGSTATUS_OTHER1 " & _
                    "  ON (MTI_LENDITM.OTHER1_MNGSTATUS_CD = MTM_LENDITEM_MNGSTATUS_OTHER1.MNGSTATUS_CD) " & _
                    " LEFT JOIN" & _
                    "      (SELECT MTM_LENDITEM_MNGSTATUS.FIXED_CD1, MTM_LENDITEM_MNGSTATUS.MNGSTATUS_NM, MTM_LENDITEM_MNGSTATUS.MNGSTATUS_CD" & _
                    "     FROM MTM_LENDITEM_MNGSTATUS WHERE MTM_LENDITEM_MNGSTATUS.LENDITEM_CD = '4') AS MTM_LENDITEM_MNGSTATUS_OTHER2 " & _
                    "  ON (MTI_LENDITM.OTHER2_MNGSTATUS_CD = MTM_LENDITEM_MNGSTATUS_OTHER2.MNGSTATUS_CD) " & _
                    " LEFT JOIN" & _
                    "      (SELECT MTM_LENDITEM_MNGSTATUS.FIXED_CD1, MTM_LENDITEM_MNGSTATUS.MNGSTATUS_NM, MTM_LENDITEM_MNGSTATUS.MNGSTATUS_CD" & _
                    "     FROM MTM_LENDITEM_MNGSTATUS WHERE MTM_LENDITEM_MNGSTATUS.LENDITEM_CD = '5') AS MTM_LENDITEM_MNGSTATUS_OTHER3 " & _
                    "  ON (MTI_LENDITM.OTHER3_MNGSTATUS_CD = MTM_LENDITEM_MNGSTATUS_OTHER3.MNGSTATUS_CD) " & _
                    " LEFT JOIN XTM_STAFF ON (MTI_LENDITM.SUMMARY_MAKER_CD = XTM_STAFF.STAFF_CD)" & _
                    " WHERE MTI_LENDITM.PATIENT_NO = @PATIENT_NO", False)
                db.setParam("@PATIENT_NO", XCM.Enum_Data_Type.VarChar)  '固定長
                db.setVal("@PATIENT_NO", rPatientNo)
                ' Rows go into alData as datLenditmInfo. The same positive-count rule as
                ' getTestInfo decides the result.
                lngCount = db.execQuery(GetType(datLenditmInfo), alData, True)
                If lngCount > 0 Then
                    Return alData
                End If
            End Using

            ' Nothing when the patient has no MTI_LENDITM row.
            Return Nothing

        Catch ex As Exception
            ' Rethrows unchanged, like the other readers.
            Throw
        Finally
            alData = Nothing
            lngCount = Nothing
        End Try

    End Function

    ''' <summary>
    '''診療費データを取得
    ''' </summary>
    ''' <param name="rPatientNo"></param>
    ''' <returns></returns>
    ''' <remarks>Excelで使用</remarks>
    Public Function getMedCostInfo(rPatientNo As String) As ArrayList

        Dim alData As ArrayList
        Dim lngCount As Long

        Try
            '診療費情報検索
            alData = New ArrayList
            ' Same per-call database object pattern.
            Using db As New XCM.clsDB(XCM.clsSysMst.ctlConfigData, False)
                ' Reads the 45 MED_COSTnn columns of MTI_MED_COST. TOTAL_MED_COST is taken from
                ' MTI_HSP, matched on patient and HSP_HISTORY_NO only. The WHERE keeps rows whose
                ' CH_NO equals the bound value, which is 0 below. For a patient with rows at CH_NO
                ' 0, 1 and 2, only the CH_NO 0 row is returned.
                db.setSQL("SELECT " & _
                          " MTI_MED_COST.PATIENT_NO" & _
                          ", MTI_MED_COST.HSP_HISTORY_NO" & _
                          ", MTI_MED_COST.CH_NO" & _
                          ", MTI_MED_COST.MED_COST01" & _
                          ", MTI_MED_COST.MED_COST02" & _
                          ", MTI_MED_COST.MED_COST03" & _
                          ", MTI_MED_COST.MED_COST04" & _
                          ", MTI_MED_COST.MED_COST05" & _
                          ", MTI_MED_COST.MED_COST06" & _
                          ", MTI_MED_COST.MED_COST07" & _
                          ", MTI_MED_COST.MED_COST08" & _
                          ", MTI_MED_COST.MED_COST09" & _
                          ", MTI_MED_COST.MED_COST10" & _
                          ", MTI_MED_COST.MED_COST11" & _
                          ", MTI_MED_COST.MED_COST12" & _
                          ", MTI_MED_COST.MED_COST13" & _
                          ", MTI_MED_COST.MED_COST14" & _
                          ", MTI_MED_COST.MED_COST15" & _
                          ", MTI_MED_COST.MED_COST16" & _
                          ", MTI_MED_COST.MED_COST17" & _
                          ", MTI_MED_COST.MED_COST18" & _
                          ", MTI_MED_COST.MED_COST19" & _
                          ", MTI_MED_COST.MED_COST20" & _
                          ", MTI_MED_COST.MED_COST21" & _
                          ", MTI_MED_COST.MED_COST22" & _
                          ", MTI_MED_COST.MED_COST23" & _
                          ", MTI_MED_COST.MED_COST24" & _
                          ", MTI_MED_COST.MED_COST25" & _
                          ", MTI_MED_COST.MED_COST26" & _
                          ", MTI_MED_COST.MED_COST27" & _
                          ", MTI_MED_COST.MED_COST28" & _
                          ", MTI_MED_COST.MED_COST29" & _
                          ", MTI_MED_COST.MED_COST30" & _
                          ", MTI_MED_COST.MED_COST31" & _
                          ", MTI_MED_COST.MED_COST32" & _
                          ", MTI_MED_COST.MED_COST33" & _
                          ", MTI_MED_COST.MED_COST34" & _
                          ", MTI_MED_COST.MED_COST35" & _
                          ", MTI_MED_COST.MED_COST36" & _
                          ", MTI_MED_COST.MED_COST37" & _
                          ", MTI_MED_COST.MED_COST38" & _
                          ", MTI_MED_COST.MED_COST39" & _
                          ", MTI_MED_COST.MED_COST40" & _
                          ", MTI_MED_COST.MED_COST41" & _
                          ", MTI_MED_COST.MED_COST42" & _
                          ", MTI_MED_COST.MED_COST43" & _
                          ", MTI_MED_COST.MED_COST44" & _
                          ", MTI_MED_COST.MED_COST45" & _
                          ", MTI_HSP.TOTAL_MED_COST" & _
                          " FROM MTI_MED_COST " & _
                          " LEFT JOIN MTI_HSP ON (MTI_MED_COST.PATIENT_NO = MTI_HSP.PATIENT_NO AND MTI_MED_COST.HSP_HISTORY_NO = MTI_HSP.HSP_HISTORY_NO)" & _
                          " WHERE MTI_MED_COST.PATIENT_NO     = @PATIENT_NO" & _
                          " AND MTI_MED_COST.CH_NO = @CH_NO", False)
                db.setParam("@PATIENT_NO", XCM.Enum_Data_Type.VarChar)  '固定長
                ' @CH_NO is declared Numeric to match the literal 0 set below.
                db.setParam("@CH_NO", XCM.Enum_Data_Type.Numeric)
                db.setVal("@PATIENT_NO", rPatientNo)
                ' Fixes CH_NO at 0, so this method never reads CH-level rows. A row whose CH_NO is
                ' Null matches neither this equality nor the <> filter in getMedCostChInfo.
                db.setVal("@CH_NO", 0, False)
                ' Uses datMedCostInfo, the same row type as getMedCostChInfo, although
                ' TOTAL_MED_COST comes from MTI_HSP here and from MTI_CH there.
                lngCount = db.execQuery(GetType(datMedCostInfo), alData, True)
                If lngCount > 0 Then
                    Return alData
                End If
            End Using
            ' Nothing when the patient has no CH_NO 0 row.
            Return Nothing

        Catch ex As Exception
            Throw
        Finally
            alData = Nothing
            lngCount = Nothing
        End Try

    End Function

    ''' <summary>
    '''診療費データを取得 (CH指定)
    ''' </summary>
    ''' <param name="rPatientNo"></param>
    ''' <returns></returns>
    ''' <remarks>Excelで使用</remarks>
    Public Function getMedCostChInfo(rPatientNo As String) As ArrayList

        Dim alData As ArrayList
        Dim lngCount As Long

        Try
            '診療費情報検索
            alData = New ArrayList
            ' Same per-call database object pattern.
            Using db As New XCM.clsDB(XCM.clsSysMst.ctlConfigData, False)
                ' Reads the same 45 cost columns, but TOTAL_MED_COST now comes from MTI_CH, joined
                ' on patient, HSP_HISTORY_NO and CH_NO, so each row carries the total of its own
                ' CH. With CH_NO <> 0, the example patient with rows at 0, 1 and 2 yields the rows
                ' at 1 and 2.
                db.setSQL("SELECT " & _
                          " MTI_MED_COST.PATIENT_NO" & _
                          ", MTI_MED_COST.HSP_HISTORY_NO" & _
                          ", MTI_MED_COST.CH_NO" & _
                          ", MTI_MED_COST.MED_COST01" & _
                          ", MTI_MED_COST.MED_COST02" & _
                          ", MTI_MED_COST.MED_COST03" & _
                          ", MTI_MED_COST.MED_COST04" & _
                          ", MTI_MED_COST.MED_COST05" & _
                          ", MTI_MED_COST.MED_COST06" & _
                          ", MTI_MED_COST.MED_COST07" & _
                          ", MTI_MED_COST.MED_COST08" & _
                          ", MTI_MED_COST.MED_COST09" & _
                          ", MTI_MED_COST.MED_COST10" & _
                          ", MTI_MED_COST.MED_COST11" & _
                          ", MTI_MED_COST.MED_COST12" & _
                          ", MTI_MED_COST.MED_COST13" & _
                          ", MTI_MED_COST.MED_COST14" & _
                          ", MTI_MED_COST.MED_COST15" & _
                          ", MTI_MED_COST.MED_COST16" & _
                          ", MTI_MED_COST.MED_COST17" & _
                          ", MTI_MED_COST.MED_COST18" & _
                          ", MTI_MED_COST.MED_COST19" & _
                          ", MTI_MED_COST.MED_COST20" & _
                          ", MTI_MED_COST.MED_COST21" & _
                          ", MTI_MED_COST.MED_COST22" & _
                          ", MTI_MED_COST.MED_COST23" & _
                          ", MTI_MED_COST.MED_COST24" & _
                          ", MTI_MED_COST.MED_COST25" & _
                          ", MTI_MED_COST.MED_COST26" & _
                          ", MTI_MED_COST.MED_COST27" & _
                          ", MTI_MED_COST.MED_COST28" & _
                          ", MTI_MED_COST.MED_COST29" & _
                          ", MTI_MED_COST.MED_COST30" & _
                          ", MTI_MED_COST.MED_COST31" & _
                          ", MTI_MED_COST.MED_COST32" & _
                          ", MTI_MED_COST.MED_COST33" & _
                          ", MTI_MED_COST.MED_COST34" & _
                          ", MTI_MED_COST.MED_COST35" & _
                          ", MTI_MED_COST.MED_COST36" & _
                          ", MTI_MED_COST.MED_COST37" & _
                          ", MTI_MED_COST.MED_COST38" & _
                          ", MTI_MED_COST.MED_COST39" & _
                          ", MTI_MED_COST.MED_COST40" & _
                          ", MTI_MED_COST.MED_COST41" & _
                          ", MTI_MED_COST.MED_COST42" & _
                          ", MTI_MED_COST.MED_COST43" & _
                          ", MTI_MED_COST.MED_COST44" & _
                          ", MTI_MED_COST.MED_COST45" & _
                          ", MTI_CH.TOTAL_MED_COST" & _
                          " FROM MTI_MED_COST " & _
                          " LEFT JOIN MTI_CH ON " & _
                          " (MTI_MED_COST.PATIENT_NO = MTI_CH.PATIENT_NO AND MTI_MED_COST.HSP_HISTORY_NO = MTI_CH.HSP_HISTORY_NO AND MTI_MED_COST.CH_NO = MTI_CH.CH_NO)" & _
                          " WHERE MTI_MED_COST.PATIENT_NO     = @PATIENT_NO" & _
                          " AND MTI_MED_COST.CH_NO <> @CH_NO", False)
                db.setParam("@PATIENT_NO", XCM.Enum_Data_Type.VarChar)  '固定長
                db.setParam("@CH_NO", XCM.Enum_Data_Type.Numeric)
                db.setVal("@PATIENT_NO", rPatientNo)
                ' This is the same 0 as in getMedCostInfo, here compared with <>. The two methods
                ' therefore split a patient's non-Null CH_NO rows between them without overlap.
                db.setVal("@CH_NO", 0, False)
                ' The rows come back as datMedCostInfo, matching getMedCostInfo.
                lngCount = db.execQuery(GetType(datMedCostInfo), alData, True)
                If lngCount > 0 Then
                    Return alData
                End If
            End Using
            ' Nothing when the patient has only CH_NO 0 rows or none at all.
            Return Nothing

        Catch ex As Exception
            Throw
        Finally
            alData = Nothing
            lngCount = Nothing
        End Try

    End Function

    ''' <summary>
    ''' バリアンス情報を取得
    ''' </summary>
    ''' <param name="rPatientNo"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function getMtiPathInfo(rPatientNo As String) As ArrayList
        Dim alData As ArrayList
        Dim lngCount As Long

        Try
            alData = New ArrayList
            ' Same per-call database object pattern.
            Using db As New XCM.clsDB(XCM.clsSysMst.ctlConfigData, False)
                ' MTI_PATH and MTI_CH both have START_DT and END_DT, so they are renamed
                ' PATH_START_DT/PATH_END_DT and CH_START_DT/CH_END_DT to give distinct result
                ' columns. MTM_VARIANCE_REASON is joined four times as REASON1 to REASON4, one per
                ' reason code, and each name comes back as REASONn_NM. DOCTOR_CD is resolved to
                ' STAFF_NM through XTM_STAFF. All joins are LEFT OUTER, so a row with an unset or
                ' unknown code still appears, with a Null name.
                db.setSQL("SELECT " & _
                          " MTI_PATH.PATIENT_NO" & _
                          ", MTI_PATH.HSP_HISTORY_NO" & _
                          ", MTI_PATH.CH_NO" & _
                          ", MTI_PATH.PATH_SERIAL_NO" & _
                          ", MTI_PATH.PATH_CD" & _
                          ", MTI_PATH.START_DT AS PATH_START_DT" & _
                          ", MTI_PATH.END_DT AS PATH_END_DT" & _
                          ", MTI_PATH.DOCTOR_CD" & _
                          ", MTI_PATH.VARIANCE_DAY" & _
                          ", MTI_PATH.CHK_CD" & _
                          ", MTI_PATH.TYPE_CD" & _
                          ", MTI_PATH.REASON1_CD" & _
                          ", MTI_PATH.REASON2_CD" & _
                          ", MTI_PATH.REASON3_CD" & _
                          ", MTI_PATH.REASON4_CD" & _
                          ", MTI_PATH.REMARKS" & _
                          ", MTI_PATH.LASTUPDUSER_CD" & _
                          ", MTI_PATH.LASTUPD_DT" & _
                          ", MTM_PATH.PATH_NM" & _
                          ", XTM_STAFF.STAFF_NM" & _
                          ", MTM_VARIANCE_TYPE.VARIANCE_TYPE_NM" & _
                          ", MTM_VARIANCE_CHK.VARIANCE_CHK_NM" & _
                          ", REASON1.REASON_NM AS REASON1_NM" & _
                          ", REASON2.REASON_NM AS REASON2_NM" & _
                          ", REASON3.REASON_NM AS REASON3_NM" & _
                          ", REASON4.REASON_NM AS REASON4_NM" & _
                          ", MTI_HSP.HSP_DT" & _
                          ", MTI_HSP.OUT_HSP_DT" & _
                          ", MTI_CH.START_DT AS CH_START_DT" & _
                          ", MTI_CH.END_DT AS CH_END_DT" & _
                          " FROM MTI_PATH" & _
                          " LEFT OUTER JOIN MTM_PATH ON (MTI_PATH.PATH_CD = MTM_PATH.PATH_CD)" & _
                          " LEFT OUTER JOIN XTM_STAFF ON (MTI_PATH.DOCTOR_CD = XTM_STAFF.STAFF_CD)" & _
                          " LEFT OUTER JOIN MTM_VARIANCE_TYPE ON (MTI_PATH.TYPE_CD = MTM_VARIANCE_TYPE.VARIANCE_TYPE_CD)" & _
                          " LEFT OUTER JOIN MTM_VARIANCE_CHK ON (MTI_PATH.CHK_CD = MTM_VARIANCE_CHK.VARIANCE_CHK_CD)" & _
                          " LEFT OUTER JOIN MTM_VARIANCE_REASON REASON1 ON (MTI_PATH.REASON1_CD = REASON1.REASON_CD)" & _
                          " LEFT OUTER JOIN MTM_VARIANCE_REASON REASON2 ON (MTI_PATH.REASON2_CD = REASON2.REASON_CD)" & _
                          " LEFT OUTER JOIN MTM_VARIANCE_REASON REASON3 ON (MTI_PATH.REASON3_CD = REASON3.REASON_CD)" & _
                          " LEFT OUTER JOIN MTM_VARIANCE_REASON REASON4 ON (MTI_PATH.REASON4_CD = REASON4.REASON_CD)" & _
                          " LEFT OUTER JOIN MTI_HSP ON (MTI_PATH.PATIENT_NO = MTI_HSP.PATIENT_NO AND MTI_PATH.HSP_HISTORY_NO = MTI_HSP.HSP_HISTORY_NO)" & _
                          " LEFT OUTER JOIN MTI_CH ON " & _
                          " (MTI_PATH.PATIENT_NO = MTI_CH.PATIENT_NO AND MTI_PATH.HSP_HISTORY_NO = MTI_CH.HSP_HISTORY_NO AND MTI_PATH.CH_NO = MTI_CH.CH_NO)" & _
                          " WHERE MTI_PATH.PATIENT_NO     = @PATIENT_NO", False)
                db.setParam("@PATIENT_NO", XCM.Enum_Data_Type.VarChar)  '固定長
                db.setVal("@PATIENT_NO", rPatientNo)
                ' Rows go into alData as datMtiPathInfo.
                lngCount = db.execQuery(GetType(datMtiPathInfo), alData, True)
                If lngCount > 0 Then
                    Return alData
                End If
            End Using
            ' Nothing when the patient has no MTI_PATH row.
            Return Nothing

        Catch ex As Exception
            Throw
        Finally
            alData = Nothing
            lngCount = Nothing
        End Try

    End Function

    ''' <summary>
    ''' 傷病病名のチェックフラグが1つ以上あるかチェック
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks>PCA用</remarks>
    Private Function getDiseaseChkData(rMode As Enum_Disease_Chk_Select_Mode, rPatientNo As String, rHspHistoryNo As String, rChNo As String, rDisSerialNo As String) As Boolean
        ' Holds the single CNT row read by execQueryDa.
        Dim dt As DataTable
        ' Value the queries treat as ON. Only flag columns holding exactly -1 are counted.
        Const intChkFlgON As Integer = -1

        Try
            dt = New DataTable
            ' Same per-call XCM.clsDB pattern, but this method uses the DataTable variants
            ' setSQLDa, setParamDa, setValDa and execQueryDa.
            Using db As New XCM.clsDB(XCM.clsSysMst.ctlConfigData, False)

                Select Case rMode
                    ' This mode counts MTI_DISEASE rows of the patient and HSP_HISTORY_NO whose
                    ' HSP_CHANCE_DISEASE_FLG equals @CheckFlg. It leaves out the one row
                    ' identified by @CH_NO and @DISEASE_SERIAL_NO. The NOT EXISTS subquery finds a
                    ' match only for that row, because it must agree with both the parameters and
                    ' the outer DISEASE row. Every other flagged row of the same hospitalization
                    ' is counted, whatever its CH_NO.
                    Case Enum_Disease_Chk_Select_Mode.Hsp_Chance_Disease_Flg
                        '傷病病名検索
                        '病院departの疑い病名のチェックフラグ
                        db.setSQLDa("SELECT COUNT(*) AS CNT FROM" & _
                                    " (SELECT PATIENT_NO, HSP_HISTORY_NO, CH_NO, DISEASE_SERIAL_NO, HSP_CHANCE_DISEASE_FLG" & _
                                    " FROM MTI_DISEASE" & _
                                    " WHERE PATIENT_NO = @PATIENT_NO" & _
                                    " AND HSP_HISTORY_NO = @HSP_HISTORY_NO" & _
                                    " AND HSP_CHANCE_DISEASE_FLG = @CheckFlg)" & _
                                    " AS DISEASE" & _
                                    " WHERE" & _
                                    " NOT EXISTS" & _
                                    " (SELECT PATIENT_NO, HSP_HISTORY_NO, CH_NO, DISEASE_SERIAL_NO, HSP_CHANCE_DISEASE_FLG FROM MTI_DISEASE" & _
                                    " WHERE PATIENT_NO = @PATIENT_NO" & _
                                    " AND HSP_HISTORY_NO = @HSP_HISTORY_NO" & _
                                    " AND CH_NO = @CH_NO" & _
                                    " AND DISEASE_SERIAL_NO = @DISEASE_SERIAL_NO" & _
                                    " AND HSP_CHANCE_DISEASE_FLG = @CheckFlg" & _
                                    " AND DISEASE.PATIENT_NO = PATIENT_NO" & _
                                    " AND DISEASE.HSP_HISTORY_NO = HSP_HISTORY_NO" & _
                                    " AND DISEASE.CH_NO = CH_NO" & _
                                    " AND DISEASE.DISEASE_SERIAL_NO = DISEASE_SERIAL_NO)", False)
                    ' Same counting pattern on DISEASE_MED_RES_FLG1. CH_NO only serves to exclude
                    ' the given row; it does not limit the count.
                    Case Enum_Disease_Chk_Select_Mode.Disease_Med_Res_Flg1
                        '入院診療'病名（生活習慣病が疑われる場合（ＣＨ指定なし））
                        db.setSQLDa("SELECT COUNT(*) AS CNT FROM" & _
                                    " (SELECT PATIENT_NO, HSP_HISTORY_NO, CH_NO, DISEASE_SERIAL_NO, DISEASE_MED_RES_FLG1" & _
                                    " FROM MTI_DISEASE" & _
                                    " WHERE PATIENT_NO = @PATIENT_NO" & _
                                    " AND HSP_HISTORY_NO = @HSP_HISTORY_NO" & _
                                    " AND DISEASE_MED_RES_FLG1 = @CheckFlg)" & _
                                    " AS DISEASE" & _
                                    " WHERE" & _
                                    " NOT EXISTS" & _
                                    " (SELECT PATIENT_NO, HSP_HISTORY_NO, CH_NO, DISEASE_SERIAL_NO, DISEASE_MED_RES_FLG1 FROM MTI_DISEASE" & _
                                    " WHERE PATIENT_NO = @PATIENT_NO" & _
                                    " AND HSP_HISTORY_NO = @HSP_HISTORY_NO" & _
                                    " AND CH_NO = @CH_NO" & _
                                    " AND DISEASE_SERIAL_NO = @DISEASE_SERIAL_NO" & _
                                    " AND DISEASE_MED_RES_FLG1 = @CheckFlg" & _
                                    " AND DISEASE.PATIENT_NO = PATIENT_NO" & _
                                    " AND DISEASE.HSP_HISTORY_NO = HSP_HISTORY_NO" & _
                                    " AND DISEASE.CH_NO = CH_NO" & _
                                    " AND DISEASE.DISEASE_SERIAL_NO = DISEASE_SERIAL_NO)", False)
                    ' Same counting pattern on DISEASE_MED_RES_FLG2, again ignoring CH_NO except
                    ' to exclude the given row.
                    Case Enum_Disease_Chk_Select_Mode.Disease_Med_Res_Flg2
                        '入院診療'病名（健診で認識した場合（ＣＨ指定なし））
                        db.setSQLDa("SELECT COUNT(*) AS CNT FROM" & _
                                    " (SELECT PATIENT_NO, HSP_HISTORY_NO, CH_NO, DISEASE_SERIAL_NO, DISEASE_MED_RES_FLG2" & _
                                    " FROM MTI_DISEASE" & _
                                    " WHERE PATIENT_NO = @PATIENT_NO" & _
                                    " AND HSP_HISTORY_NO = @HSP_HISTORY_NO" & _
                                    " AND DISEASE_MED_RES_FLG2 = @CheckFlg)" & _
                                    " AS DISEASE" & _
                                    " WHERE" & _
                                    " NOT EXISTS" & _
                                    " (SELECT PATIENT_NO, HSP_HISTORY_NO, CH_NO, DISEASE_SERIAL_NO, DISEASE_MED_RES_FLG2 FROM MTI_DISEASE" & _
                                    " WHERE PATIENT_NO = @PATIENT_NO" & _
                                    " AND HSP_HISTORY_NO = @HSP_HISTORY_NO" & _
                                    " AND CH_NO = @CH_NO" & _
                                    " AND DISEASE_SERIAL_NO = @DISEASE_SERIAL_NO" & _
                                    " AND DISEASE_MED_RES_FLG2 = @CheckFlg" & _
                                    " AND DISEASE.PATIENT_NO = PATIENT_NO" & _
                                    " AND DISEASE.HSP_HISTORY_NO = HSP_HISTORY_NO" & _
                                    " AND DISEASE.CH_NO = CH_NO" & _
                                    " AND DISEASE.DISEASE_SERIAL_NO = DISEASE_SERIAL_NO)", False)
                    ' Any other mode returns False before any SQL or parameter is set. The Using
                    ' block still disposes db.
                    Case Else
                        Return False
                End Select

                ' All five parameters are declared for every mode, because each of the three
                ' queries uses all of them.
                db.setParamDa("@PATIENT_NO", XCM.Enum_Data_Type.VarChar)
                db.setParamDa("@HSP_HISTORY_NO", XCM.Enum_Data_Type.Numeric)
                db.setParamDa("@CH_NO", XCM.Enum_Data_Type.Numeric)
                db.setParamDa("@DISEASE_SERIAL_NO", XCM.Enum_Data_Type.Numeric)
                db.setParamDa("@CheckFlg", XCM.Enum_Data_Type.Numeric)

                db.setValDa("@PATIENT_NO", rPatientNo)
                ' rHspHistoryNo and rChNo are passed as received, as strings, to parameters
                ' declared Numeric.
                db.setValDa("@HSP_HISTORY_NO", rHspHistoryNo)
                db.setValDa("@CH_NO", rChNo)
                ' CInt turns the serial string into an Integer, for example "2" into 2. An empty
                ' or non-numeric string makes CInt throw, and the Catch passes that exception on
                ' to the caller.
                db.setValDa("@DISEASE_SERIAL_NO", CInt(rDisSerialNo))
                ' Binds -1 so each query compares its flag column with the ON value.
                db.setValDa("@CheckFlg", intChkFlgON)

                ' Runs the chosen COUNT(*) query into dt.
                db.execQueryDa(dt)

                ' Guards the read of row 0. COUNT(*) without GROUP BY yields one row, so dt is
                ' normally never empty here.
                If dt.Rows.Count <> 0 Then
                    ' CNT is an Object compared with 0 through late binding. Example: flagged rows
                    ' with serials 1, 2 and 3 in one CH and rDisSerialNo "2" give CNT 2 and True.
                    ' If only row 2 is flagged, CNT is 0 and the method returns False.
                    If dt.Rows(0).Item("CNT") > 0 Then
                        Return True
                    End If
                End If
            End Using

            ' Reached when CNT is 0, that is, when no other row of the hospitalization has the
            ' flag set.
            Return False

        Catch ex As Exception
            ' Database and CInt errors are rethrown unchanged.
            Throw
        Finally
            ' Releasing the reference here does not affect the Boolean already chosen for return.
            dt = Nothing
        End Try

    End Function

End Class
