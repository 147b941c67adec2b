''' <summary>
''' Holds the SQL text for a screen that lists one user's saved search results, together with a
''' query that counts those rows and a lookup of inspection item names. The private constants are
''' fragments: select-list pieces, join pieces and an ORDER BY. Because every piece is a constant,
''' they are joined when the code is compiled into the public `sqlSel_List`, so nothing is assembled
''' at run time. Only the three Public constants can be used outside the class, and callers must
''' bind every named parameter each one uses. The count and the list filter `MTT_SEARCH_RESULT` in
''' the same way and inner join the same `MTI_INSPECT` key, so they work on the same set of search
''' rows.
''' </summary>
Public NotInheritable Class sqlMSR180F010

#Region "画面.ListView.選択された行数"
    Public Const sqlSel_Cnt As String = "SELECT COUNT(*) AS CNT " _
                                      & "FROM MTT_SEARCH_RESULT AS s " _
                                      & "INNER JOIN MTI_INSPECT AS i " _
                                      & "   ON s.PATIENT_NO     = i.PATIENT_NO  " _
                                      & " AND s.HSP_HISTORY_NO = i.HSP_HISTORY_NO  " _
                                      & " AND s.CH_NO          = i.CH_NO " _
                                      & "WHERE s.USER_CD   = @USER_CD  " _
                                      & " AND s.SEARCH_NO = @SEARCH_NO"
#End Region

#Region "画面.ListView.一覧検索"
    Const sqlColBHC As String = "@SELECTED AS SELECTED,s.PATIENT_NO,s.HSP_HISTORY_NO,s.CH_NO,b.PATIENT_NM,b.PATIENT_KNM,XTM_GENDER.GENDER_NM,CONVERT(VARCHAR,b.BIRTH_DT,111) AS BIRTH_DT,CONVERT(VARCHAR,b.FIRSTHSPVST_DT,111) AS FIRSTHSPVST_DT,CONVERT(VARCHAR,b.LASTHSPVST_DT ,111) AS LASTHSPVST_DT,CONVERT(VARCHAR,b.LASTLEFTHSP_DT,111) AS LASTLEFTHSP_DT,(SELECT AREA_RNM " _
                              & "  FROM MTM_AREA " _
                              & " WHERE AREA_CD = ( " _
                              & " SELECT TOP 1 AREA_CD " _
                              & "FROM MTI_CH " _
                              & " WHERE PATIENT_NO = s.PATIENT_NO " _
                              & " ORDER BY HSP_HISTORY_NO DESC,CH_NO DESC " _
                              & ")) AS NEW_AREA_RNM,MTM_DEATH_LCT.DEATH_LCT_RNM,CONVERT(VARCHAR,d.DEATH_DT,111) AS DEATH_DT,d.DEATH_AGE,MTM_DEATH_DIV.DEATH_DIV_RNM,MTM_AFTER_OPE_DEATH_DIV.AFTER_OPE_DEATH_DIV_RNM,CASE d.AUTOPSY_CHK WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF END AS AUTOPSY_CHK_NM,CONVERT(VARCHAR,h.HSP_DT    ,111) AS HSP_DT,CONVERT(VARCHAR,h.OUT_HSP_DT,111) AS OUT_HSP_DT,c.BYOREKI_NO,MTM_DEPT.DEPT_RNM,MTM_WARD.WARD_CD,MTM_WARD.WARD_RNM,MTM_WARD.DSPORDER AS WARD_DSPORDER,C_STAFF.STAFF_CD  AS C_STAFF_CD,C_STAFF.STAFF_NM  AS C_STAFF_NM,C_STAFF.DSPORDER  AS C_STAFF_DSPORDER,CONVERT(VARCHAR,c.START_DT,111) AS START_DT,MTM_HSP_CNL.HSP_CNL_RNM,CONVERT(VARCHAR,c.END_DT  ,111) AS END_DT,c.END_AGE,MTM_OUT_HSP_CNL.OUT_HSP_CNL_RNM,MTM_OUT_HSP_OUTCOME.OUT_HSP_OUTCOME_RNM,c.HSP_DAYS"
    ''' <summary>
    ''' Joins the detail tables to the search row with LEFT JOINs, so a search row is kept even when
    ''' a detail row is missing; the missing columns just come back NULL. `MTI_CH` joins on all
    ''' three keys and `MTI_HSP` on patient and history number. `XTI_BASICINFO` and `MTI_DEATH` join
    ''' on patient number only. Each lookup table is joined through an alias that appears earlier in
    ''' this string (`b`, `d` or `c`), so those lookups must stay after the joins they depend on.
    ''' When no `c` row exists, the department, ward, doctor and cancellation/outcome names are all
    ''' NULL.
    ''' </summary>
    Const sqlTblBHC As String = " LEFT JOIN MTI_CH AS c              ON s.PATIENT_NO     = c.PATIENT_NO " _
                                & "                                  AND s.HSP_HISTORY_NO = c.HSP_HISTORY_NO " _
                                & "                                  AND s.CH_NO          = c.CH_NO" _
                                & " LEFT JOIN MTI_HSP AS H             ON s.PATIENT_NO     = h.PATIENT_NO " _
                                & "                                  AND s.HSP_HISTORY_NO = h.HSP_HISTORY_NO" _
                                & " LEFT JOIN XTI_BASICINFO AS B       ON s.PATIENT_NO     = b.PATIENT_NO" _
                                & " LEFT JOIN MTI_DEATH AS d           ON s.PATIENT_NO          = d.PATIENT_NO" _
                                & " LEFT JOIN XTM_GENDER               ON b.GENDER_CD           = XTM_GENDER.GENDER_CD" _
                                & " LEFT JOIN MTM_DEATH_LCT            ON d.DEATH_LCT_CD        = MTM_DEATH_LCT.DEATH_LCT_CD" _
                                & " LEFT JOIN MTM_DEATH_DIV            ON d.DEATH_DIV           = MTM_DEATH_DIV.DEATH_DIV_CD" _
                                & " LEFT JOIN MTM_AFTER_OPE_DEATH_DIV  ON d.AFTER_OPE_DEATH_DIV = MTM_AFTER_OPE_DEATH_DIV.AFTER_OPE_DEATH_DIV_CD" _
                                & " LEFT JOIN MTM_DEPT                 ON c.DEPT_CD             = MTM_DEPT.DEPT_CD" _
                                & " LEFT JOIN MTM_WARD                 ON c.WARD_CD             = MTM_WARD.WARD_CD" _
                                & " LEFT JOIN XTM_STAFF AS C_STAFF     ON c.DOCTOR_CD           = C_STAFF.STAFF_CD" _
                                & " LEFT JOIN MTM_HSP_CNL              ON c.START_CNL_CD        = MTM_HSP_CNL.HSP_CNL_CD" _
                                & " LEFT JOIN MTM_OUT_HSP_CNL          ON c.END_CNL_CD          = MTM_OUT_HSP_CNL.OUT_HSP_CNL_CD" _
                                & " LEFT JOIN MTM_OUT_HSP_OUTCOME      ON c.END_OUTCOME_CD      = MTM_OUT_HSP_OUTCOME.OUT_HSP_OUTCOME_CD"
    ''' <summary>
    ''' Opens a simple CASE. The column name placed between this string and `sqlCHK_NM_E` becomes
    ''' the expression being tested, as in `CASE i.INSPECT001_1 WHEN ...`.
    ''' </summary>
    Const sqlCHK_NM_S As String = "CASE "
    ''' <summary>
    ''' Maps the check code to the name for the "on" code or the "off" code. Any other value,
    ''' including NULL (which matches no WHEN), gives a single full-width space. Because of this
    ''' ELSE, each CASE result is non-NULL. That matters because the parts are joined with `+`, and
    ''' in SQL Server a single NULL part normally makes the whole joined value NULL. The guarantee
    ''' does not hold if the name parameters themselves are bound as NULL.
    ''' </summary>
    Const sqlCHK_NM_E As String = " WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF ELSE '　' END"
    ''' <summary>
    ''' In SQL Server, `+` joins strings when its operands are character types, so the parts of an
    ''' item are placed end to end with no visible separator between them. If the operands were
    ''' numeric, `+` would add them instead.
    ''' </summary>
    Const sqlDELIMITER As String = " + "
    ''' <summary>
    ''' Together with `sqlISNULL_E`, wraps a staff-name column as `ISNULL(name,'')`. The name is
    ''' NULL when the doctor code is empty or has no `XTM_STAFF` match through its LEFT JOIN.
    ''' Turning it into an empty string keeps the joined item value from becoming NULL.
    ''' </summary>
    Const sqlISNULL_S As String = " ISNULL("
    ''' <summary>
    ''' Closes the `ISNULL` that `sqlISNULL_S` opened, using an empty string as the replacement
    ''' value.
    ''' </summary>
    Const sqlISNULL_E As String = ",'')"
    ''' <summary>
    ''' Starts with a comma because it is appended directly after the last column of `sqlColBHC`.
    ''' `SORT_SEQ` numbers rows from 1 in search-key order, which is the same order `sqlOrder`
    ''' produces, so it rises down the output. `FINISHING_FLG_NM` only has a WHEN for the "on" flag;
    ''' anything else is NULL. `INSPECT_STAFF_NM` comes from `x00` and has no ISNULL, so it can be
    ''' NULL. Items 001 to 040 each join three check names and the staff name from alias xNN. For
    ''' example, checks on, off and NULL with staff "A" give on-name, off-name, full-width space,
    ''' then "A". The last item has no trailing comma.
    ''' </summary>
    Const sqlColMe As String = ",ROW_NUMBER() OVER(ORDER BY s.PATIENT_NO,s.HSP_HISTORY_NO,s.CH_NO) AS SORT_SEQ," _
                               & "CONVERT(VARCHAR,i.INSPECT1_DT,111) AS INSPECT1_DT,CONVERT(VARCHAR,i.INSPECT2_DT,111) AS INSPECT2_DT,CONVERT(VARCHAR,i.INSPECT3_DT,111) AS INSPECT3_DT,CASE i.FINISHING_FLG WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS FINISHING_FLG_NM,CONVERT(VARCHAR,i.INSPECT_FINISHING_DT,111) AS INSPECT_FINISHING_DT,x00.STAFF_NM AS INSPECT_STAFF_NM," _
                               & sqlCHK_NM_S _
                               & "i.INSPECT001_1" & sqlCHK_NM_E _
                               & sqlDELIMITER _
                               & sqlCHK_NM_S _
                               & "i.INSPECT001_2" & sqlCHK_NM_E _
                               & sqlDELIMITER _
                               & sqlCHK_NM_S _
                               & "i.INSPECT001_3" & sqlCHK_NM_E _
                               & sqlDELIMITER _
                               & sqlISNULL_S _
                               & "x01.STAFF_NM" & sqlISNULL_E & " AS INSPECT_ITEM_001," _
                               & sqlCHK_NM_S _
                               & "i.INSPECT002_1" & sqlCHK_NM_E _
                               & sqlDELIMITER _
                               & sqlCHK_NM_S _
                               & "i.INSPECT002_2" & sqlCHK_NM_E _
                               & sqlDELIMITER _
                               & sqlCHK_NM_S _
                               & "i.INSPECT002_3" & sqlCHK_NM_E _
                               & sqlDELIMITER _
                               & sqlISNULL_S _
                               & "x02.STAFF_NM" & sqlISNULL_E & " AS INSPECT_ITEM_002," _
                               & sqlCHK_NM_S _
                               & "i.INSPECT003_1" & sqlCHK_NM_E _
                               & sqlDELIMITER _
                               & sqlCHK_NM_S _
                               & "i.INSPECT003_2" & sqlCHK_NM_E _
                               & sqlDELIMITER _
                               & sqlCHK_NM_S _
                               & "i.INSPECT003_3" & sqlCHK_NM_E _
                               & sqlDELIMITER _
                               & sqlISNULL_S _
                               & "x03.STAFF_NM" & sqlISNULL_E & " AS INSPECT_ITEM_003," _
                               & sqlCHK_NM_S _
                               & "i.INSPECT004_1" & sqlCHK_NM_E _
                               & sqlDELIMITER _
                               & sqlCHK_NM_S _
                               & "i.INSPECT004_2" & sqlCHK_NM_E _
                               & sqlDELIMITER _
                               & sqlCHK_NM_S _
                               & "i.INSPECT004_3" & sqlCHK_NM_E _
                               & sqlDELIMITER _
                               & sqlISNULL_S _
                               & "x04.STAFF_NM" & sqlISNULL_E & " AS INSPECT_ITEM_004," _
                               & sqlCHK_NM_S _
                               & "i.INSPECT005_1" & sqlCHK_NM_E _
                               & sqlDELIMITER _
                               & sqlCHK_NM_S _
                               & "i.INSPECT005_2" & sqlCHK_NM_E _
                               & sqlDELIMITER _
                               & sqlCHK_NM_S _
                               & "i.INSPECT005_3" & sqlCHK_NM_E _
                               & sqlDELIMITER _
                               & sqlISNULL_S _
                               & "x05.STAFF_NM" & sqlISNULL_E & " AS INSPECT_ITEM_005," _
                               & sqlCHK_NM_S _
                               & "i.INSPECT006_1" & sqlCHK_NM_E _
                               & sqlDELIMITER _
                               & sqlCHK_NM_S _
                               & "i.INSPECT006_2" & sqlCHK_NM_E _
                               & sqlDELIMITER _
                               & sqlCHK_NM_S _
                               & "i.INSPECT006_3" & sqlCHK_NM_E _
                               & sqlDELIMITER _
                               & sqlISNULL_S _
                               & "x06.STAFF_NM" & sqlISNULL_E & " AS INSPECT_ITEM_006," _
                               & sqlCHK_NM_S _
                               & "i.INSPECT007_1" & sqlCHK_NM_E _
                               & sqlDELIMITER _
                               & sqlCHK_NM_S _
                               & "i.INSPECT007_2" & sqlCHK_NM_E _
                               & sqlDELIMITER _
                               & sqlCHK_NM_S _
                               & "i.INSPECT007_3" & sqlCHK_NM_E _
                               & sqlDELIMITER _
                               & sqlISNULL_S _
                               & "x07.STAFF_NM" & sqlISNULL_E & " AS INSPECT_ITEM_007," _
                               & sqlCHK_NM_S _
                               & "i.INSPECT008_1" & sqlCHK_NM_E _
                               & sqlDELIMITER _
                               & sqlCHK_NM_S _
                               & "i.INSPECT008_2" & sqlCHK_NM_E _
                               & sqlDELIMITER _
                               & sqlCHK_NM_S _
                               & "i.INSPECT008_3" & sqlCHK_NM_E _
                               & sqlDELIMITER _
                               & sqlISNULL_S _
                               & "x08.STAFF_NM" & sqlISNULL_E & " AS INSPECT_ITEM_008," _
                               & sqlCHK_NM_S _
                               & "i.INSPECT009_1" & sqlCHK_NM_E _
                               & sqlDELIMITER _
                               & sqlCHK_NM_S _
                               & "i.INSPECT009_2" & sqlCHK_NM_E _
                               & sqlDELIMITER _
                               & sqlCHK_NM_S _
                               & "i.INSPECT009_3" & sqlCHK_NM_E _
                               & sqlDELIMITER _
                               & sqlISNULL_S _
                               & "x09.STAFF_NM" & sqlISNULL_E & " AS INSPECT_ITEM_009," _
                               & sqlCHK_NM_S _
                               & "i.INSPECT010_1" & sqlCHK_NM_E _
                               & sqlDELIMITER _
                               & sqlCHK_NM_S _
                               & "i.INSPECT010_2" & sqlCHK_NM_E _
                               & sqlDELIMITER _
                               & sqlCHK_NM_S _
                               & "i.INSPECT010_3" & sqlCHK_NM_E _
                               & sqlDELIMITER _
                               & sqlISNULL_S _
                               & "x10.STAFF_NM" & sqlISNULL_E & " AS INSPECT_ITEM_010," _
                               & sqlCHK_NM_S _
                               & "i.INSPECT011_1" & sqlCHK_NM_E _
                               & sqlDELIMITER _
                               & sqlCHK_NM_S _
                               & "i.INSPECT011_2" & sqlCHK_NM_E _
                               & sqlDELIMITER _
                               & sqlCHK_NM_S _
                               & "i.INSPECT011_3" & sqlCHK_NM_E _
                               & sqlDELIMITER _
                               & sqlISNULL_S _
                               & "x11.STAFF_NM" & sqlISNULL_E & " AS INSPECT_ITEM_011," _
                               & sqlCHK_NM_S _
                               & "i.INSPECT012_1" & sqlCHK_NM_E _
                               & sqlDELIMITER _
                               & sqlCHK_NM_S _
                               & "i.INSPECT012_2" & sqlCHK_NM_E _
                               & sqlDELIMITER _
                               & sqlCHK_NM_S _
                               & "i.INSPECT012_3" & sqlCHK_NM_E _
                               & sqlDELIMITER _
                               & sqlISNULL_S _
                               & "x12.STAFF_NM" & sqlISNULL_E & " AS INSPECT_ITEM_012," _
                               & sqlCHK_NM_S _
                               & "i.INSPECT013_1" & sqlCHK_NM_E _
                               & sqlDELIMITER _
                               & sqlCHK_NM_S _
                               & "i.INSPECT013_2" & sqlCHK_NM_E _
                               & sqlDELIMITER _
                               & sqlCHK_NM_S _
                               & "i.INSPECT013_3" & sqlCHK_NM_E _
                               & sqlDELIMITER _
                               & sqlISNULL_S _
                               & "x13.STAFF_NM" & sqlISNULL_E & " AS INSPECT_ITEM_013," _
                               & sqlCHK_NM_S _
                               & "i.INSPECT014_1" & sqlCHK_NM_E _
                               & sqlDELIMITER _
                               & sqlCHK_NM_S _
                               & "i.INSPECT014_2" & sqlCHK_NM_E _
                               & sqlDELIMITER _
                               & sqlCHK_NM_S _
                               & "i.INSPECT014_3" & sqlCHK_NM_E _
                               & sqlDELIMITER _
                               & sqlISNULL_S _
                               & "x14.STAFF_NM" & sqlISNULL_E & " AS INSPECT_ITEM_014," _
                               & sqlCHK_NM_S _
                               & "i.INSPECT015_1" & sqlCHK_NM_E _
                               & sqlDELIMITER _
                               & sqlCHK_NM_S _
                               & "i.INSPECT015_2" & sqlCHK_NM_E _
                               & sqlDELIMITER _
                               & sqlCHK_NM_S _
                               & "i.INSPECT015_3" & sqlCHK_NM_E _
                               & sqlDELIMITER _
                               & sqlISNULL_S _
                               & "x15.STAFF_NM" & sqlISNULL_E & " AS INSPECT_ITEM_015," _
                               & sqlCHK_NM_S _
                               & "i.INSPECT016_1" & sqlCHK_NM_E _
                               & sqlDELIMITER _
                               & sqlCHK_NM_S _
                               & "i.INSPECT016_2" & sqlCHK_NM_E _
                               & sqlDELIMITER _
                               & sqlCHK_NM_S _
                               & "i.INSPECT016_3" & sqlCHK_NM_E _
                               & sqlDELIMITER _
                               & sqlISNULL_S _
                               & "x16.STAFF_NM" & sqlISNULL_E & " AS INSPECT_ITEM_016," _
                               & sqlCHK_NM_S _
                               & "i.INSPECT017_1" & sqlCHK_NM_E _
                               & sqlDELIMITER _
                               & sqlCHK_NM_S _
                               & "i.INSPECT017_2" & sqlCHK_NM_E _
                               & sqlDELIMITER _
                               & sqlCHK_NM_S _
                               & "i.INSPECT017_3" & sqlCHK_NM_E _
                               & sqlDELIMITER _
                               & sqlISNULL_S _
                               & "x17.STAFF_NM" & sqlISNULL_E & " AS INSPECT_ITEM_017," _
                               & sqlCHK_NM_S _
                               & "i.INSPECT018_1" & sqlCHK_NM_E _
                               & sqlDELIMITER _
                               & sqlCHK_NM_S _
                               & "i.INSPECT018_2" & sqlCHK_NM_E _
                               & sqlDELIMITER _
                               & sqlCHK_NM_S _
                               & "i.INSPECT018_3" & sqlCHK_NM_E _
                               & sqlDELIMITER _
                               & sqlISNULL_S _
                               & "x18.STAFF_NM" & sqlISNULL_E & " AS INSPECT_ITEM_018," _
                               & sqlCHK_NM_S _
                               & "i.INSPECT019_1" & sqlCHK_NM_E _
                               & sqlDELIMITER _
                               & sqlCHK_NM_S _
                               & "i.INSPECT019_2" & sqlCHK_NM_E _
                               & sqlDELIMITER _
                               & sqlCHK_NM_S _
                               & "i.INSPECT019_3" & sqlCHK_NM_E _
                               & sqlDELIMITER _
                               & sqlISNULL_S _
                               & "x19.STAFF_NM" & sqlISNULL_E & " AS INSPECT_ITEM_019," _
                               & sqlCHK_NM_S _
                               & "i.INSPECT020_1" & sqlCHK_NM_E _
                               & sqlDELIMITER _
                               & sqlCHK_NM_S _
                               & "i.INSPECT020_2" & sqlCHK_NM_E _
                               & sqlDELIMITER _
                               & sqlCHK_NM_S _
                               & "i.INSPECT020_3" & sqlCHK_NM_E _
                               & sqlDELIMITER _
                               & sqlISNULL_S _
                               & "x20.STAFF_NM" & sqlISNULL_E & " AS INSPECT_ITEM_020," _
                               & sqlCHK_NM_S _
                               & "i.INSPECT021_1" & sqlCHK_NM_E _
                               & sqlDELIMITER _
                               & sqlCHK_NM_S _
                               & "i.INSPECT021_2" & sqlCHK_NM_E _
                               & sqlDELIMITER _
                               & sqlCHK_NM_S _
                               & "i.INSPECT021_3" & sqlCHK_NM_E _
                               & sqlDELIMITER _
                               & sqlISNULL_S _
                               & "x21.STAFF_NM" & sqlISNULL_E & " AS INSPECT_ITEM_021," _
                               & sqlCHK_NM_S _
                               & "i.INSPECT022_1" & sqlCHK_NM_E _
                               & sqlDELIMITER _
                               & sqlCHK_NM_S _
                               & "i.INSPECT022_2" & sqlCHK_NM_E _
                               & sqlDELIMITER _
                               & sqlCHK_NM_S _
                               & "i.INSPECT022_3" & sqlCHK_NM_E _
                               & sqlDELIMITER _
                               & sqlISNULL_S _
                               & "x22.STAFF_NM" & sqlISNULL_E & " AS INSPECT_ITEM_022," _
                               & sqlCHK_NM_S _
                               & "i.INSPECT023_1" & sqlCHK_NM_E _
                               & sqlDELIMITER _
                               & sqlCHK_NM_S _
                               & "i.INSPECT023_2" & sqlCHK_NM_E _
                               & sqlDELIMITER _
                               & sqlCHK_NM_S _
                               & "i.INSPECT023_3" & sqlCHK_NM_E _
                               & sqlDELIMITER _
                               & sqlISNULL_S _
                               & "x23.STAFF_NM" & sqlISNULL_E & " AS INSPECT_ITEM_023," _
                               & sqlCHK_NM_S _
                               & "i.INSPECT024_1" & sqlCHK_NM_E _
                               & sqlDELIMITER _
                               & sqlCHK_NM_S _
                               & "i.INSPECT024_2" & sqlCHK_NM_E _
                               & sqlDELIMITER _
                               & sqlCHK_NM_S _
                               & "i.INSPECT024_3" & sqlCHK_NM_E _
                               & sqlDELIMITER _
                               & sqlISNULL_S _
                               & "x24.STAFF_NM" & sqlISNULL_E & " AS INSPECT_ITEM_024," _
                               & sqlCHK_NM_S _
                               & "i.INSPECT025_1" & sqlCHK_NM_E _
                               & sqlDELIMITER _
                               & sqlCHK_NM_S _
                               & "i.INSPECT025_2" & sqlCHK_NM_E _
                               & sqlDELIMITER _
                               & sqlCHK_NM_S _
                               & "i.INSPECT025_3" & sqlCHK_NM_E _
                               & sqlDELIMITER _
                               & sqlISNULL_S _
                               & "x25.STAFF_NM" & sqlISNULL_E & " AS INSPECT_ITEM_025," _
                               & sqlCHK_NM_S _
                               & "i.INSPECT026_1" & sqlCHK_NM_E _
                               & sqlDELIMITER _
                               & sqlCHK_NM_S _
                               & "i.INSPECT026_2" & sqlCHK_NM_E _
                               & sqlDELIMITER _
                               & sqlCHK_NM_S _
                               & "i.INSPECT026_3" & sqlCHK_NM_E _
                               & sqlDELIMITER _
                               & sqlISNULL_S _
                               & "x26.STAFF_NM" & sqlISNULL_E & " AS INSPECT_ITEM_026," _
                               & sqlCHK_NM_S _
                               & "i.INSPECT027_1" & sqlCHK_NM_E _
                               & sqlDELIMITER _
                               & sqlCHK_NM_S _
                               & "i.INSPECT027_2" & sqlCHK_NM_E _
                               & sqlDELIMITER _
                               & sqlCHK_NM_S _
                               & "i.INSPECT027_3" & sqlCHK_NM_E _
                               & sqlDELIMITER _
                               & sqlISNULL_S _
                               & "x27.STAFF_NM" & sqlISNULL_E & " AS INSPECT_ITEM_027," _
                               & sqlCHK_NM_S _
                               & "i.INSPECT028_1" & sqlCHK_NM_E _
                               & sqlDELIMITER _
                               & sqlCHK_NM_S _
                               & "i.INSPECT028_2" & sqlCHK_NM_E _
                               & sqlDELIMITER _
                               & sqlCHK_NM_S _
                               & "i.INSPECT028_3" & sqlCHK_NM_E _
                               & sqlDELIMITER _
                               & sqlISNULL_S _
                               & "x28.STAFF_NM" & sqlISNULL_E & " AS INSPECT_ITEM_028," _
                               & sqlCHK_NM_S _
                               & "i.INSPECT029_1" & sqlCHK_NM_E _
                               & sqlDELIMITER _
                               & sqlCHK_NM_S _
                               & "i.INSPECT029_2" & sqlCHK_NM_E _
                               & sqlDELIMITER _
                               & sqlCHK_NM_S _
                               & "i.INSPECT029_3" & sqlCHK_NM_E _
                               & sqlDELIMITER _
                               & sqlISNULL_S _
                               & "x29.STAFF_NM" & sqlISNULL_E & " AS INSPECT_ITEM_029," _
                               & sqlCHK_NM_S _
                               & "i.INSPECT030_1" & sqlCHK_NM_E _
                               & sqlDELIMITER _
                               & sqlCHK_NM_S _
                               & "i.INSPECT030_2" & sqlCHK_NM_E _
                               & sqlDELIMITER _
                               & sqlCHK_NM_S _
                               & "i.INSPECT030_3" & sqlCHK_NM_E _
                               & sqlDELIMITER _
                               & sqlISNULL_S _
                               & "x30.STAFF_NM" & sqlISNULL_E & " AS INSPECT_ITEM_030," _
                               & sqlCHK_NM_S _
                               & "i.INSPECT031_1" & sqlCHK_NM_E _
                               & sqlDELIMITER _
                               & sqlCHK_NM_S _
                               & "i.INSPECT031_2" & sqlCHK_NM_E _
                               & sqlDELIMITER _
                               & sqlCHK_NM_S _
                               & "i.INSPECT031_3" & sqlCHK_NM_E _
                               & sqlDELIMITER _
                               & sqlISNULL_S _
                               & "x31.STAFF_NM" & sqlISNULL_E & " AS INSPECT_ITEM_031," _
                               & sqlCHK_NM_S _
                               & "i.INSPECT032_1" & sqlCHK_NM_E _
                               & sqlDELIMITER _
                               & sqlCHK_NM_S _
                               & "i.INSPECT032_2" & sqlCHK_NM_E _
                               & sqlDELIMITER _
                               & sqlCHK_NM_S _
                               & "i.INSPECT032_3" & sqlCHK_NM_E _
                               & sqlDELIMITER _
                               & sqlISNULL_S _
                               & "x32.STAFF_NM" & sqlISNULL_E & " AS INSPECT_ITEM_032," _
                               & sqlCHK_NM_S _
                               & "i.INSPECT033_1" & sqlCHK_NM_E _
                               & sqlDELIMITER _
                               & sqlCHK_NM_S _
                               & "i.INSPECT033_2" & sqlCHK_NM_E _
                               & sqlDELIMITER _
                               & sqlCHK_NM_S _
                               & "i.INSPECT033_3" & sqlCHK_NM_E _
                               & sqlDELIMITER _
                               & sqlISNULL_S _
                               & "x33.STAFF_NM" & sqlISNULL_E & " AS INSPECT_ITEM_033," _
                               & sqlCHK_NM_S _
                               & "i.INSPECT034_1" & sqlCHK_NM_E _
                               & sqlDELIMITER _
                               & sqlCHK_NM_S _
                               & "i.INSPECT034_2" & sqlCHK_NM_E _
                               & sqlDELIMITER _
                               & sqlCHK_NM_S _
                               & "i.INSPECT034_3" & sqlCHK_NM_E _
                               & sqlDELIMITER _
                               & sqlISNULL_S _
                               & "x34.STAFF_NM" & sqlISNULL_E & " AS INSPECT_ITEM_034," _
                               & sqlCHK_NM_S _
                               & "i.INSPECT035_1" & sqlCHK_NM_E _
                               & sqlDELIMITER _
                               & sqlCHK_NM_S _
                               & "i.INSPECT035_2" & sqlCHK_NM_E _
                               & sqlDELIMITER _
                               & sqlCHK_NM_S _
                               & "i.INSPECT035_3" & sqlCHK_NM_E _
                               & sqlDELIMITER _
                               & sqlISNULL_S _
                               & "x35.STAFF_NM" & sqlISNULL_E & " AS INSPECT_ITEM_035," _
                               & sqlCHK_NM_S _
                               & "i.INSPECT036_1" & sqlCHK_NM_E _
                               & sqlDELIMITER _
                               & sqlCHK_NM_S _
                               & "i.INSPECT036_2" & sqlCHK_NM_E _
                               & sqlDELIMITER _
                               & sqlCHK_NM_S _
                               & "i.INSPECT036_3" & sqlCHK_NM_E _
                               & sqlDELIMITER _
                               & sqlISNULL_S _
                               & "x36.STAFF_NM" & sqlISNULL_E & " AS INSPECT_ITEM_036," _
                               & sqlCHK_NM_S _
                               & "i.INSPECT037_1" & sqlCHK_NM_E _
                               & sqlDELIMITER _
                               & sqlCHK_NM_S _
                               & "i.INSPECT037_2" & sqlCHK_NM_E _
                               & sqlDELIMITER _
                               & sqlCHK_NM_S _
                               & "i.INSPECT037_3" & sqlCHK_NM_E _
                               & sqlDELIMITER _
                               & sqlISNULL_S _
                               & "x37.STAFF_NM" & sqlISNULL_E & " AS INSPECT_ITEM_037," _
                               & sqlCHK_NM_S _
                               & "i.INSPECT038_1" & sqlCHK_NM_E _
                               & sqlDELIMITER _
                               & sqlCHK_NM_S _
                               & "i.INSPECT038_2" & sqlCHK_NM_E _
                               & sqlDELIMITER _
                               & sqlCHK_NM_S _
                               & "i.INSPECT038_3" & sqlCHK_NM_E _
                               & sqlDELIMITER _
                               & sqlISNULL_S _
                               & "x38.STAFF_NM" & sqlISNULL_E & " AS INSPECT_ITEM_038," _
                               & sqlCHK_NM_S _
                               & "i.INSPECT039_1" & sqlCHK_NM_E _
                               & sqlDELIMITER _
                               & sqlCHK_NM_S _
                               & "i.INSPECT039_2" & sqlCHK_NM_E _
                               & sqlDELIMITER _
                               & sqlCHK_NM_S _
                               & "i.INSPECT039_3" & sqlCHK_NM_E _
                               & sqlDELIMITER _
                               & sqlISNULL_S _
                               & "x39.STAFF_NM" & sqlISNULL_E & " AS INSPECT_ITEM_039," _
                               & sqlCHK_NM_S _
                               & "i.INSPECT040_1" & sqlCHK_NM_E _
                               & sqlDELIMITER _
                               & sqlCHK_NM_S _
                               & "i.INSPECT040_2" & sqlCHK_NM_E _
                               & sqlDELIMITER _
                               & sqlCHK_NM_S _
                               & "i.INSPECT040_3" & sqlCHK_NM_E _
                               & sqlDELIMITER _
                               & sqlISNULL_S _
                               & "x40.STAFF_NM" & sqlISNULL_E & " AS INSPECT_ITEM_040"
    ''' <summary>
    ''' The INNER JOIN to `MTI_INSPECT` drops search rows that have no inspection row, which matches
    ''' the count query. `XTM_STAFF` is joined 41 times under separate aliases. `x00` resolves
    ''' `AUDITOR_CD`, and `x01` to `x40` resolve `DOCTOR001_CD` to `DOCTOR040_CD`, so each code is
    ''' looked up on its own. The alias numbers must match the xNN names used by the item columns in
    ''' `sqlColMe`. Adding an item means adding both the column block and its join. These are LEFT
    ''' JOINs, so a missing code gives a NULL name, not a lost row. Keeping one row per result
    ''' relies on `STAFF_CD` identifying at most one staff row.
    ''' </summary>
    Const sqlTblMe As String = " INNER JOIN MTI_INSPECT AS i		 ON s.PATIENT_NO        = i.PATIENT_NO" _
                               & "									AND s.HSP_HISTORY_NO	= i.HSP_HISTORY_NO" _
                               & "									AND s.CH_NO             = i.CH_NO" _
                               & " LEFT JOIN XTM_STAFF	   AS x00    ON i.AUDITOR_CD	    = x00.STAFF_CD" _
                               & " LEFT JOIN XTM_STAFF	   AS x01    ON i.DOCTOR001_CD      = x01.STAFF_CD" _
                               & " LEFT JOIN XTM_STAFF	   AS x02    ON i.DOCTOR002_CD      = x02.STAFF_CD" _
                               & " LEFT JOIN XTM_STAFF	   AS x03    ON i.DOCTOR003_CD      = x03.STAFF_CD" _
                               & " LEFT JOIN XTM_STAFF	   AS x04    ON i.DOCTOR004_CD      = x04.STAFF_CD" _
                               & " LEFT JOIN XTM_STAFF	   AS x05    ON i.DOCTOR005_CD      = x05.STAFF_CD" _
                               & " LEFT JOIN XTM_STAFF	   AS x06    ON i.DOCTOR006_CD      = x06.STAFF_CD" _
                               & " LEFT JOIN XTM_STAFF	   AS x07    ON i.DOCTOR007_CD      = x07.STAFF_CD" _
                               & " LEFT JOIN XTM_STAFF	   AS x08    ON i.DOCTOR008_CD      = x08.STAFF_CD" _
                               & " LEFT JOIN XTM_STAFF	   AS x09    ON i.DOCTOR009_CD      = x09.STAFF_CD" _
                               & " LEFT JOIN XTM_STAFF	   AS x10    ON i.DOCTOR010_CD      = x10.STAFF_CD" _
                               & " LEFT JOIN XTM_STAFF	   AS x11    ON i.DOCTOR011_CD      = x11.STAFF_CD" _
                               & " LEFT JOIN XTM_STAFF	   AS x12    ON i.DOCTOR012_CD      = x12.STAFF_CD" _
                               & " LEFT JOIN XTM_STAFF	   AS x13    ON i.DOCTOR013_CD      = x13.STAFF_CD" _
                               & " LEFT JOIN XTM_STAFF	   AS x14    ON i.DOCTOR014_CD      = x14.STAFF_CD" _
                               & " LEFT JOIN XTM_STAFF	   AS x15    ON i.DOCTOR015_CD      = x15.STAFF_CD" _
                               & " LEFT JOIN XTM_STAFF	   AS x16    ON i.DOCTOR016_CD      = x16.STAFF_CD" _
                               & " LEFT JOIN XTM_STAFF	   AS x17    ON i.DOCTOR017_CD      = x17.STAFF_CD" _
                               & " LEFT JOIN XTM_STAFF	   AS x18    ON i.DOCTOR018_CD      = x18.STAFF_CD" _
                               & " LEFT JOIN XTM_STAFF	   AS x19    ON i.DOCTOR019_CD      = x19.STAFF_CD" _
                               & " LEFT JOIN XTM_STAFF	   AS x20    ON i.DOCTOR020_CD      = x20.STAFF_CD" _
                               & " LEFT JOIN XTM_STAFF	   AS x21    ON i.DOCTOR021_CD      = x21.STAFF_CD" _
                               & " LEFT JOIN XTM_STAFF	   AS x22    ON i.DOCTOR022_CD      = x22.STAFF_CD" _
                               & " LEFT JOIN XTM_STAFF	   AS x23    ON i.DOCTOR023_CD      = x23.STAFF_CD" _
                               & " LEFT JOIN XTM_STAFF	   AS x24    ON i.DOCTOR024_CD      = x24.STAFF_CD" _
                               & " LEFT JOIN XTM_STAFF	   AS x25    ON i.DOCTOR025_CD      = x25.STAFF_CD" _
                               & " LEFT JOIN XTM_STAFF	   AS x26    ON i.DOCTOR026_CD      = x26.STAFF_CD" _
                               & " LEFT JOIN XTM_STAFF	   AS x27    ON i.DOCTOR027_CD      = x27.STAFF_CD" _
                               & " LEFT JOIN XTM_STAFF	   AS x28    ON i.DOCTOR028_CD      = x28.STAFF_CD" _
                               & " LEFT JOIN XTM_STAFF	   AS x29    ON i.DOCTOR029_CD      = x29.STAFF_CD" _
                               & " LEFT JOIN XTM_STAFF	   AS x30    ON i.DOCTOR030_CD      = x30.STAFF_CD" _
                               & " LEFT JOIN XTM_STAFF	   AS x31    ON i.DOCTOR031_CD      = x31.STAFF_CD" _
                               & " LEFT JOIN XTM_STAFF	   AS x32    ON i.DOCTOR032_CD      = x32.STAFF_CD" _
                               & " LEFT JOIN XTM_STAFF	   AS x33    ON i.DOCTOR033_CD      = x33.STAFF_CD" _
                               & " LEFT JOIN XTM_STAFF	   AS x34    ON i.DOCTOR034_CD      = x34.STAFF_CD" _
                               & " LEFT JOIN XTM_STAFF	   AS x35    ON i.DOCTOR035_CD      = x35.STAFF_CD" _
                               & " LEFT JOIN XTM_STAFF	   AS x36    ON i.DOCTOR036_CD      = x36.STAFF_CD" _
                               & " LEFT JOIN XTM_STAFF	   AS x37    ON i.DOCTOR037_CD      = x37.STAFF_CD" _
                               & " LEFT JOIN XTM_STAFF	   AS x38    ON i.DOCTOR038_CD      = x38.STAFF_CD" _
                               & " LEFT JOIN XTM_STAFF	   AS x39    ON i.DOCTOR039_CD      = x39.STAFF_CD" _
                               & " LEFT JOIN XTM_STAFF	   AS x40    ON i.DOCTOR040_CD      = x40.STAFF_CD"

    ''' <summary>
    ''' Sorts by the `MTI_INSPECT` keys. The INNER JOIN makes these equal to the search-row keys, so
    ''' this gives the same order as the `ROW_NUMBER` behind `SORT_SEQ`.
    ''' </summary>
    Const sqlOrder As String = " ORDER BY i.PATIENT_NO,i.HSP_HISTORY_NO,i.CH_NO"

    Public Const sqlSel_List As String = "SELECT " & sqlColBHC _
                                       & sqlColMe _
                                       & " FROM MTT_SEARCH_RESULT AS s" _
                                       & sqlTblMe _
                                       & sqlTblBHC _
                                       & " WHERE s.USER_CD   = @USER_CD   AND s.SEARCH_NO = @SEARCH_NO" _
                                       & sqlOrder
#End Region

#Region "画面.PictureBox.ToolStripMenuItem[予診チェック項目名一覧表]"
    ''' <summary>
    ''' Returns each inspection item's code, renamed `ITEM_CD`, along with its short and full names.
    ''' Rows whose `ITEM_NM` is empty are excluded. Rows whose `ITEM_NM` is NULL are excluded too,
    ''' because `NULL &lt;&gt; ''` is not true. In SQL Server, a name made only of trailing spaces
    ''' also compares equal to `''`, so it is dropped as well. There is no ORDER BY, so the row
    ''' order is whatever the server returns.
    ''' </summary>
    Public Const sqlSel_Header_Mtm_Inspect As String = "SELECT INSPECT_CD AS ITEM_CD,ITEM_RNM,ITEM_NM " _
                                                    & "FROM MTM_INSPECT " _
                                                    & "WHERE ITEM_NM <> ''"
#End Region

End Class
