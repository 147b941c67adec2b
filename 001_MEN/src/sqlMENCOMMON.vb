''' <summary>
''' Collects SQL text and the parameter and column names shared by several MEN screens: a count of
''' procedure rows by ICD-9-CM pattern, two UPDATEs, and single-key lookups that map ICD-10 and
''' group codes to classification codes. Callers bind the @ names from the prm constants and read
''' results by the itm names. The two UPDATEs differ in one rule: the MTI_CH one writes only while
''' BLOOD_TRAN_CHK is null, the XTI_BASICINFO one always overwrites.
''' </summary>
Public NotInheritable Class sqlMENCOMMON
    'パラメタ
    Public Const prmPATIENT_NO As String = "@PATIENT_NO"
    Public Const prmHSP_HISTORY_NO As String = "@HSP_HISTORY_NO"
    Public Const prmCH_NO As String = "@CH_NO"
    ''' <summary>
    ''' sqlMtiCh_BLOOD_TRAN_CHK_UPD writes this only where the stored value is null, so a value
    ''' already set is kept and a second run updates zero rows.
    ''' </summary>
    Public Const prmBLOOD_TRAN_CHK As String = "@BLOOD_TRAN_CHK"
    Public Const prmLASTUPDUSER_CD As String = "@LASTUPDUSER_CD"
    ''' <summary>
    ''' Both UPDATEs stamp LASTUPDUSER_CD and LASTUPD_DT from these parameters; nothing in the SQL
    ''' fills them, so the caller must bind both.
    ''' </summary>
    Public Const prmLASTUPD_DT As String = "@LASTUPD_DT"

    ''' <summary>
    ''' Matched with LIKE in all three branches, so wildcards in the bound value act as a pattern
    ''' and a value without them acts as equality. UNION ALL keeps every matching row, so one
    ''' MTI_OPE row plus two MTI_TEST rows give CNT = 3; no match gives 0.
    ''' </summary>
    Public Const prmICD9CM_CD As String = "@ICD9CM_CD"
    ''' <summary>
    ''' Key for sqlDISEASE_CNV_C_GRP, sqlDISEASE_CNV_C_GRP4 and sqlDEATH_GRP_4CNV; a code absent
    ''' from a table returns no row, not a row of nulls.
    ''' </summary>
    Public Const prmICD10_CD As String = "@ICD10_CD"
    Public Const prmM_GRP_CD As String = "@M_GRP_CD"
    ''' <summary>
    ''' Looks up L_GRP_CD and M_GRP_CD in MTM_DISEASE_S_GRP through sqlDISEASE_S_GRP.
    ''' </summary>
    Public Const prmS_GRP_CD As String = "@S_GRP_CD"
    ''' <summary>
    ''' Key for sqlDISEASE_CNVT_ABC_DIV, which returns A_GRP_CD and B_GRP_CD; it shares its name
    ''' with the C_GRP_CD column that the two CNV_C_GRP lookups return.
    ''' </summary>
    Public Const prmC_GRP_CD As String = "@C_GRP_CD"

    ''' <summary>
    ''' sqlUpdBasicInfo_LastLeftHspDt sets this for the patient with no check of the stored value,
    ''' unlike the BLOOD_TRAN_CHK update.
    ''' </summary>
    Public Const prmLASTLEFTHSP_DT As String = "@LASTLEFTHSP_DT"

    '抽出項目
    Public Const itmITEM_CD As String = "ITEM_CD"
    Public Const itmITEM_NM As String = "ITEM_NM"

    Public Const itmL_GRP_CD As String = "L_GRP_CD"
    Public Const itmM_GRP_CD As String = "M_GRP_CD"
    Public Const itmS_GRP_CD As String = "S_GRP_CD"
    Public Const itmGRP300_CD As String = "GRP300_CD"
    Public Const itmA_GRP_CD As String = "A_GRP_CD"
    Public Const itmB_GRP_CD As String = "B_GRP_CD"
    Public Const itmC_GRP_CD As String = "C_GRP_CD"
    ''' <summary>
    ''' Returned by both sqlDISEASE_CNV_C_GRP and sqlDEATH_GRP_4CNV, so the same name reads either
    ''' result.
    ''' </summary>
    Public Const itmDEATH_GRP_CD As String = "DEATH_GRP_CD"

    Public Const itmWARD_CD As String = "WARD_CD"
    Public Const itmWARD_NM As String = "WARD_NM"
    Public Const itmWARD_START_DT As String = "WARD_START_DT"
    Public Const itmWARD_END_DT As String = "WARD_END_DT"
    Public Const itmWARD_DAYS As String = "WARD_DAYS"
    Public Const itmWARD_GRP_CD As String = "WARD_GRP_CD"
    Public Const itmWARD_GRP_NM As String = "WARD_GRP_NM"
    Public Const itmSERIAL_NO As String = "SERIAL_NO"
    ''' <summary>
    ''' sqlSelWardGrpMst sorts by DSPORDER and then WARD_GRP_CD, so groups with equal display order
    ''' appear in code order.
    ''' </summary>
    Public Const itmDSPORDER As String = "DSPORDER"
    Public Const itmFIXED_CD As String = "FIXED_CD"
    Public Const itmAddCol4NewRow As String = "AddCol4NewRow"
    Public Const itmAddCol4RowSeq As String = "AddCol4RowSeq"

    ''' <summary>
    ''' MEN010F060:輸血実施有無の件数を取得する
    ''' MEN040F030:輸血実施有無の件数を取得する
    ''' </summary>
    Public Const sqlBLOOD_TRAN_CHK As String = _
           "SELECT COUNT(PATIENT_NO) AS CNT " _
         & "FROM ( SELECT PATIENT_NO FROM MTI_OPE  " _
         & "WHERE MTI_OPE.PATIENT_NO = @PATIENT_NO AND " _
         & "MTI_OPE.HSP_HISTORY_NO = @HSP_HISTORY_NO AND " _
         & "MTI_OPE.CH_NO = @CH_NO AND " _
         & "MTI_OPE.ICD9CM_CD Like @ICD9CM_CD UNION ALL " _
                          & " SELECT PATIENT_NO FROM MTI_TEST WHERE " _
         & "MTI_TEST.PATIENT_NO = @PATIENT_NO AND " _
         & "MTI_TEST.HSP_HISTORY_NO = @HSP_HISTORY_NO AND " _
         & "MTI_TEST.CH_NO = @CH_NO AND " _
         & "MTI_TEST.ICD9CM_CD Like @ICD9CM_CD UNION ALL " _
                          & " SELECT PATIENT_NO FROM MTI_CARE WHERE " _
         & "MTI_CARE.PATIENT_NO = @PATIENT_NO AND " _
         & "MTI_CARE.HSP_HISTORY_NO = @HSP_HISTORY_NO AND " _
         & "MTI_CARE.CH_NO = @CH_NO AND " _
         & "MTI_CARE.ICD9CM_CD Like @ICD9CM_CD" _
         & " ) AS UNIONTABLE"

    ''' <summary>
    ''' MEN010F060:拡張チェックボックス項目マスタ情報の取得
    ''' </summary>
    Public Const sqlMtmCbDivItm As String = _
           "SELECT ITEM_CD, ITEM_NM, ITEM_RNM, PARENT_DIV, LASTUPDUSER_CD, LASTUPD_DT " _
         & "FROM MTM_CB_DIV_ITM " _
         & "ORDER BY ITEM_CD"

    ''' <summary>
    ''' MEN010F060:輸血実施有無の更新
    ''' </summary>
    Public Const sqlMtiCh_BLOOD_TRAN_CHK_UPD As String = _
           "UPDATE MTI_CH " _
         & "SET BLOOD_TRAN_CHK = @BLOOD_TRAN_CHK, " _
         & "LASTUPDUSER_CD = @LASTUPDUSER_CD, " _
         & "LASTUPD_DT = @LASTUPD_DT " _
         & "WHERE MTI_CH.PATIENT_NO = @PATIENT_NO AND " _
         & "MTI_CH.HSP_HISTORY_NO = @HSP_HISTORY_NO AND " _
         & "MTI_CH.CH_NO = @CH_NO AND " _
         & "BLOOD_TRAN_CHK is null"

    ''' <summary>
    ''' MEN040F010:病名分類中分類マスタの大分類の取得
    ''' </summary>
    Public Const sqlDISEASE_S_GRP As String = _
           "SELECT L_GRP_CD, M_GRP_CD " _
         & "FROM MTM_DISEASE_S_GRP " _
         & "WHERE S_GRP_CD = @S_GRP_CD"

    ''' <summary>
    ''' MEN040F010:病名分類変換が必要な文字列の取得
    ''' </summary>
    Public Const sqlDISEASE_CNV_C_GRP As String = _
           "SELECT GRP300_CD, C_GRP_CD, DEATH_GRP_CD  " _
         & "FROM MTM_DISEASE_CNV_C_GRP " _
         & "WHERE ICD10_CD = @ICD10_CD"

    ''' <summary>
    ''' MEN040F010:病名分類変換が必要な文字列の取得4ケタ
    ''' </summary>
    Public Const sqlDISEASE_CNV_C_GRP4 As String = _
           "SELECT C_GRP_CD " _
         & "FROM MTM_DISEASE_CNV_C_GRP4 " _
         & "WHERE ICD10_CD = @ICD10_CD"

    ''' <summary>
    ''' MEN040F010:死亡分類小分類５ケタ変換が必要な文字列の取得
    ''' </summary>
    Public Const sqlDEATH_GRP_4CNV As String = _
           "SELECT DEATH_GRP_CD " _
         & "FROM MTM_DEATH_GRP_4CNV " _
         & "WHERE ICD10_CD = @ICD10_CD"

    ''' <summary>
    ''' MEN040F010:病名分類変換ABC区分の取得
    ''' </summary>
    Public Const sqlDISEASE_CNVT_ABC_DIV As String = _
           "SELECT A_GRP_CD, B_GRP_CD " _
         & "FROM MTM_DISEASE_CNVT_ABC_DIV " _
         & "WHERE C_GRP_CD = @C_GRP_CD"

    ''' <summary>
    ''' MEN040F030:手術三桁項目Ｌ大分類の項目名称と項目コミメント情報の取得
    ''' </summary>
    Public Const sqlOPE_3DIG_GRP As String = _
           "SELECT L_GRP_CD, M_GRP_CD " _
         & "FROM MTM_OPE_3DIG_GRP_NM " _
         & "WHERE M_GRP_CD = @M_GRP_CD"

    ''' <summary>
    ''' MEN030F010:病棟分類マスタ情報の取得 V1.3 20180926追加
    ''' </summary>
    Public Const sqlSelWardGrpMst As String = _
           "SELECT WARD_GRP_CD, WARD_GRP_NM, DSPORDER " _
         & "FROM MTM_WARD_GRP " _
         & "ORDER BY DSPORDER, WARD_GRP_CD"

    ''' <summary>
    ''' 前回退院日の更新
    ''' </summary>
    Public Const sqlUpdBasicInfo_LastLeftHspDt As String = _
           "UPDATE XTI_BASICINFO " _
         & "SET LASTLEFTHSP_DT = @LASTLEFTHSP_DT, " _
         & "LASTUPDUSER_CD = @LASTUPDUSER_CD, " _
         & "LASTUPD_DT = @LASTUPD_DT " _
         & "WHERE PATIENT_NO = @PATIENT_NO"

End Class
