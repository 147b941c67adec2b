''' <summary>
''' Holds only constant T-SQL text for callers to bind and run; nothing here executes a query. The
''' private fragments are joined at compile time. sqlColBHC and sqlColMe form one SELECT list, while
''' sqlTblMe and sqlTblBHC attach joins to the search-result table aliased s, so every fragment
''' depends on that alias and on the join order fixed in sqlSel_List. sqlSel_Cnt and sqlSel_List
''' filter the same rows by user and search number. The first counts those rows, and the second
''' returns one wide, ordered row per match, with stored codes replaced by display names. A separate
''' query reads field names and labels from the item master.
''' </summary>
Public NotInheritable Class sqlMSR110F010

    '2018/10/10 修正 SQL文変更 START
    Private Const sqlColBHC As String = _
                "@SELECTED AS SELECTED," & _
                "s.PATIENT_NO," & _
                "s.HSP_HISTORY_NO," & _
                "s.CH_NO," & _
                "b.PATIENT_NM," & _
                "b.PATIENT_KNM," & _
                "XTM_GENDER.GENDER_NM," & _
                "CONVERT(VARCHAR,b.BIRTH_DT,111) AS BIRTH_DT," & _
                "CONVERT(VARCHAR,b.FIRSTHSPVST_DT,111) AS FIRSTHSPVST_DT," & _
                "CONVERT(VARCHAR,b.LASTHSPVST_DT ,111) AS LASTHSPVST_DT," & _
                "CONVERT(VARCHAR,b.LASTLEFTHSP_DT,111) AS LASTLEFTHSP_DT," & _
                "(SELECT AREA_RNM " & _
                "  FROM MTM_AREA " & _
                " WHERE AREA_CD = (" & _
                "  SELECT TOP 1 AREA_CD FROM MTI_CH" & _
                "  WHERE PATIENT_NO = s.PATIENT_NO" & _
                "  ORDER BY HSP_HISTORY_NO DESC,CH_NO DESC " & _
                ")) AS NEW_AREA_RNM," & _
                "MTM_DEATH_LCT.DEATH_LCT_RNM," & _
                "CONVERT(VARCHAR,d.DEATH_DT,111) AS DEATH_DT," & _
                "d.DEATH_AGE," & _
                "MTM_DEATH_DIV.DEATH_DIV_RNM," & _
                "MTM_AFTER_OPE_DEATH_DIV.AFTER_OPE_DEATH_DIV_RNM," & _
                "CASE d.AUTOPSY_CHK WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF END AS AUTOPSY_CHK_NM," & _
                "CONVERT(VARCHAR,h.HSP_DT    ,111) AS HSP_DT," & _
                "CONVERT(VARCHAR,h.OUT_HSP_DT,111) AS OUT_HSP_DT," & _
                "c.BYOREKI_NO," & _
                "MTM_DEPT.DEPT_RNM," & _
                "MTM_WARD.WARD_CD," & _
                "MTM_WARD.WARD_RNM," & _
                "MTM_WARD.DSPORDER AS WARD_DSPORDER," & _
                "C_STAFF.STAFF_CD  AS C_STAFF_CD," & _
                "C_STAFF.STAFF_NM  AS C_STAFF_NM," & _
                "C_STAFF.DSPORDER  AS C_STAFF_DSPORDER," & _
                "CONVERT(VARCHAR,c.START_DT,111) AS START_DT," & _
                "MTM_HSP_CNL.HSP_CNL_RNM," & _
                "CONVERT(VARCHAR,c.END_DT  ,111) AS END_DT," & _
                "c.END_AGE," & _
                "MTM_OUT_HSP_CNL.OUT_HSP_CNL_RNM," & _
                "MTM_OUT_HSP_OUTCOME.OUT_HSP_OUTCOME_RNM," & _
                "c.HSP_DAYS"

    ''' <summary>
    ''' Every join here is LEFT, so a search row stays in the result even when its MTI_CH, MTI_HSP,
    ''' XTI_BASICINFO or MTI_DEATH row, or any code lookup, is missing; those columns then come back
    ''' NULL. c is matched on all three key columns, h on patient and history number, and b and d on
    ''' patient number only. The lookup joins must stay after the joins whose aliases they read,
    ''' because an ON clause can only name aliases already introduced; for example, MTM_DEPT must
    ''' follow c. The leading space lets this text be appended directly after sqlTblMe.
    ''' </summary>
    Private Const sqlTblBHC As String = _
                    " LEFT JOIN MTI_CH AS c" & _
                    "              ON s.PATIENT_NO     = c.PATIENT_NO" & _
                    "                                   AND s.HSP_HISTORY_NO = c.HSP_HISTORY_NO" & _
                    "                                   AND s.CH_NO          = c.CH_NO" & _
                    " LEFT JOIN MTI_HSP AS H" & _
                    "             ON s.PATIENT_NO     = h.PATIENT_NO" & _
                    "                                   AND s.HSP_HISTORY_NO = h.HSP_HISTORY_NO" & _
                    " LEFT JOIN XTI_BASICINFO AS B" & _
                    "       ON s.PATIENT_NO     = b.PATIENT_NO" & _
                    " LEFT JOIN MTI_DEATH AS d" & _
                    "           ON s.PATIENT_NO          = d.PATIENT_NO" & _
                    " LEFT JOIN XTM_GENDER" & _
                    "               ON b.GENDER_CD           = XTM_GENDER.GENDER_CD" & _
                    " LEFT JOIN MTM_DEATH_LCT" & _
                    "            ON d.DEATH_LCT_CD        = MTM_DEATH_LCT.DEATH_LCT_CD" & _
                    " LEFT JOIN MTM_DEATH_DIV" & _
                    "            ON d.DEATH_DIV           = MTM_DEATH_DIV.DEATH_DIV_CD" & _
                    " LEFT JOIN MTM_AFTER_OPE_DEATH_DIV" & _
                    "  ON d.AFTER_OPE_DEATH_DIV = MTM_AFTER_OPE_DEATH_DIV.AFTER_OPE_DEATH_DIV_CD" & _
                    " LEFT JOIN MTM_DEPT" & _
                    "                 ON c.DEPT_CD             = MTM_DEPT.DEPT_CD" & _
                    " LEFT JOIN MTM_WARD" & _
                    "                 ON c.WARD_CD             = MTM_WARD.WARD_CD" & _
                    " LEFT JOIN XTM_STAFF AS C_STAFF" & _
                    "     ON c.DOCTOR_CD           = C_STAFF.STAFF_CD" & _
                    " LEFT JOIN MTM_HSP_CNL" & _
                    "              ON c.START_CNL_CD        = MTM_HSP_CNL.HSP_CNL_CD" & _
                    " LEFT JOIN MTM_OUT_HSP_CNL" & _
                    "          ON c.END_CNL_CD          = MTM_OUT_HSP_CNL.OUT_HSP_CNL_CD" & _
                    " LEFT JOIN MTM_OUT_HSP_OUTCOME" & _
                    "      ON c.END_OUTCOME_CD      = MTM_OUT_HSP_OUTCOME.OUT_HSP_OUTCOME_CD"

    ''' <summary>
    ''' This text is appended straight after sqlColBHC, which ends without a comma, so every entry
    ''' here begins with one; dropping the comma before SORT_SEQ would fuse two columns. SORT_SEQ
    ''' numbers rows from 1 in PATIENT_NO, HSP_HISTORY_NO, CH_NO order, so rows keyed (A,1,2),
    ''' (A,1,1) and (B,1,1) get 2, 1 and 3. The rest repeats one block three times: ten TEXT, ten
    ''' NUMBER, four DATE and twelve CNT_RNM columns, giving 30, 30, 12 and 36 in all. Each CNT_RNMn
    ''' comes from alias an in sqlTblMe, so a new combo column needs a matching join there. Style
    ''' 111 renders dates as yyyy/mm/dd text.
    ''' </summary>
    Private Const sqlColMe As String = _
                ",ROW_NUMBER() OVER(ORDER BY " & _
                       "s.PATIENT_NO,s.HSP_HISTORY_NO,s.CH_NO) AS SORT_SEQ" & _
                    ",i.TEXT1" & _
                    ",i.TEXT2" & _
                    ",i.TEXT3" & _
                    ",i.TEXT4" & _
                    ",i.TEXT5" & _
                    ",i.TEXT6" & _
                    ",i.TEXT7" & _
                    ",i.TEXT8" & _
                    ",i.TEXT9" & _
                    ",i.TEXT10" & _
                    ",i.NUMBER1" & _
                    ",i.NUMBER2" & _
                    ",i.NUMBER3" & _
                    ",i.NUMBER4" & _
                    ",i.NUMBER5" & _
                    ",i.NUMBER6" & _
                    ",i.NUMBER7" & _
                    ",i.NUMBER8" & _
                    ",i.NUMBER9" & _
                    ",i.NUMBER10" & _
                    ",CONVERT(VARCHAR,i.DATE1,111) AS DATE1" & _
                    ",CONVERT(VARCHAR,i.DATE2,111) AS DATE2" & _
                    ",CONVERT(VARCHAR,i.DATE3,111) AS DATE3" & _
                    ",CONVERT(VARCHAR,i.DATE4,111) AS DATE4" & _
                    ",a1.CNT_RNM AS CNT_RNM1" & _
                    ",a2.CNT_RNM AS CNT_RNM2" & _
                    ",a3.CNT_RNM AS CNT_RNM3" & _
                    ",a4.CNT_RNM AS CNT_RNM4" & _
                    ",a5.CNT_RNM AS CNT_RNM5" & _
                    ",a6.CNT_RNM AS CNT_RNM6" & _
                    ",a7.CNT_RNM AS CNT_RNM7" & _
                    ",a8.CNT_RNM AS CNT_RNM8" & _
                    ",a9.CNT_RNM AS CNT_RNM9" & _
                    ",a10.CNT_RNM AS CNT_RNM10" & _
                    ",a11.CNT_RNM AS CNT_RNM11" & _
                    ",a12.CNT_RNM AS CNT_RNM12" & _
                    ",i.TEXT11" & _
                    ",i.TEXT12" & _
                    ",i.TEXT13" & _
                    ",i.TEXT14" & _
                    ",i.TEXT15" & _
                    ",i.TEXT16" & _
                    ",i.TEXT17" & _
                    ",i.TEXT18" & _
                    ",i.TEXT19" & _
                    ",i.TEXT20" & _
                    ",i.NUMBER11" & _
                    ",i.NUMBER12" & _
                    ",i.NUMBER13" & _
                    ",i.NUMBER14" & _
                    ",i.NUMBER15" & _
                    ",i.NUMBER16" & _
                    ",i.NUMBER17" & _
                    ",i.NUMBER18" & _
                    ",i.NUMBER19" & _
                    ",i.NUMBER20" & _
                    ",CONVERT(VARCHAR,i.DATE5,111) AS DATE5" & _
                    ",CONVERT(VARCHAR,i.DATE6,111) AS DATE6" & _
                    ",CONVERT(VARCHAR,i.DATE7,111) AS DATE7" & _
                    ",CONVERT(VARCHAR,i.DATE8,111) AS DATE8" & _
                    ",a13.CNT_RNM AS CNT_RNM13" & _
                    ",a14.CNT_RNM AS CNT_RNM14" & _
                    ",a15.CNT_RNM AS CNT_RNM15" & _
                    ",a16.CNT_RNM AS CNT_RNM16" & _
                    ",a17.CNT_RNM AS CNT_RNM17" & _
                    ",a18.CNT_RNM AS CNT_RNM18" & _
                    ",a19.CNT_RNM AS CNT_RNM19" & _
                    ",a20.CNT_RNM AS CNT_RNM20" & _
                    ",a21.CNT_RNM AS CNT_RNM21" & _
                    ",a22.CNT_RNM AS CNT_RNM22" & _
                    ",a23.CNT_RNM AS CNT_RNM23" & _
                    ",a24.CNT_RNM AS CNT_RNM24" & _
                    ",i.TEXT21" & _
                    ",i.TEXT22" & _
                    ",i.TEXT23" & _
                    ",i.TEXT24" & _
                    ",i.TEXT25" & _
                    ",i.TEXT26" & _
                    ",i.TEXT27" & _
                    ",i.TEXT28" & _
                    ",i.TEXT29" & _
                    ",i.TEXT30" & _
                    ",i.NUMBER21" & _
                    ",i.NUMBER22" & _
                    ",i.NUMBER23" & _
                    ",i.NUMBER24" & _
                    ",i.NUMBER25" & _
                    ",i.NUMBER26" & _
                    ",i.NUMBER27" & _
                    ",i.NUMBER28" & _
                    ",i.NUMBER29" & _
                    ",i.NUMBER30" & _
                    ",CONVERT(VARCHAR,i.DATE9,111) AS DATE9" & _
                    ",CONVERT(VARCHAR,i.DATE10,111) AS DATE10" & _
                    ",CONVERT(VARCHAR,i.DATE11,111) AS DATE11" & _
                    ",CONVERT(VARCHAR,i.DATE12,111) AS DATE12" & _
                    ",a25.CNT_RNM AS CNT_RNM25" & _
                    ",a26.CNT_RNM AS CNT_RNM26" & _
                    ",a27.CNT_RNM AS CNT_RNM27" & _
                    ",a28.CNT_RNM AS CNT_RNM28" & _
                    ",a29.CNT_RNM AS CNT_RNM29" & _
                    ",a30.CNT_RNM AS CNT_RNM30" & _
                    ",a31.CNT_RNM AS CNT_RNM31" & _
                    ",a32.CNT_RNM AS CNT_RNM32" & _
                    ",a33.CNT_RNM AS CNT_RNM33" & _
                    ",a34.CNT_RNM AS CNT_RNM34" & _
                    ",a35.CNT_RNM AS CNT_RNM35" & _
                    ",a36.CNT_RNM AS CNT_RNM36"

    ''' <summary>
    ''' The INNER JOIN keeps only search rows that have an MTI_ASST2 row on all three key columns,
    ''' the same restriction sqlSel_Cnt applies. Each aN join turns the stored code i.COMBON into
    ''' its name. The derived table pairs every MTM_ASST2_CNT row with its item's SPT_FIELD_NM, and
    ''' the ON clause keeps only contents of the item whose SPT_FIELD_NM equals the literal column
    ''' name. For example, if i.COMBO3 holds code X, a3 matches the content row with CNT_CD X under
    ''' the item tagged 'COMBO3', and its CNT_RNM becomes CNT_RNM3. A NULL or unmatched code leaves
    ''' the name NULL, and if two content rows match, the result row is repeated.
    ''' </summary>
    Private Const sqlTblMe As String = _
                    " INNER JOIN MTI_ASST2 AS i" & _
                    "			 ON s.PATIENT_NO         = i.PATIENT_NO" & _
                    "										AND s.HSP_HISTORY_NO     = i.HSP_HISTORY_NO" & _
                    "										AND s.CH_NO              = i.CH_NO" & _
                    " LEFT JOIN (SELECT m1.ITEM_CD,m1.CNT_CD,m1.CNT_RNM,m2.SPT_FIELD_NM FROM MTM_ASST2_CNT m1, MTM_ASST2_ITM m2 WHERE m1.ITEM_CD = m2.ITEM_CD) AS a1 " & _
                    " ON 'COMBO1'			 = a1.SPT_FIELD_NM" & _
                    "										AND i.COMBO1             = a1.CNT_CD" & _
                    " LEFT JOIN (SELECT m1.ITEM_CD,m1.CNT_CD,m1.CNT_RNM,m2.SPT_FIELD_NM FROM MTM_ASST2_CNT m1, MTM_ASST2_ITM m2 WHERE m1.ITEM_CD = m2.ITEM_CD) AS a2 " & _
                    " ON 'COMBO2'			 = a2.SPT_FIELD_NM" & _
                    "										AND i.COMBO2             = a2.CNT_CD" & _
                    " LEFT JOIN (SELECT m1.ITEM_CD,m1.CNT_CD,m1.CNT_RNM,m2.SPT_FIELD_NM FROM MTM_ASST2_CNT m1, MTM_ASST2_ITM m2 WHERE m1.ITEM_CD = m2.ITEM_CD) AS a3 " & _
                    " ON 'COMBO3'			 = a3.SPT_FIELD_NM" & _
                    "										AND i.COMBO3             = a3.CNT_CD" & _
                    " LEFT JOIN (SELECT m1.ITEM_CD,m1.CNT_CD,m1.CNT_RNM,m2.SPT_FIELD_NM FROM MTM_ASST2_CNT m1, MTM_ASST2_ITM m2 WHERE m1.ITEM_CD = m2.ITEM_CD) AS a4 " & _
                    " ON 'COMBO4'			 = a4.SPT_FIELD_NM" & _
                    "										AND i.COMBO4             = a4.CNT_CD" & _
                    " LEFT JOIN (SELECT m1.ITEM_CD,m1.CNT_CD,m1.CNT_RNM,m2.SPT_FIELD_NM FROM MTM_ASST2_CNT m1, MTM_ASST2_ITM m2 WHERE m1.ITEM_CD = m2.ITEM_CD) AS a5 " & _
                    " ON 'COMBO5'			 = a5.SPT_FIELD_NM" & _
                    "										AND i.COMBO5             = a5.CNT_CD" & _
                    " LEFT JOIN (SELECT m1.ITEM_CD,m1.CNT_CD,m1.CNT_RNM,m2.SPT_FIELD_NM FROM MTM_ASST2_CNT m1, MTM_ASST2_ITM m2 WHERE m1.ITEM_CD = m2.ITEM_CD) AS a6 " & _
                    " ON 'COMBO6'			 = a6.SPT_FIELD_NM" & _
                    "										AND i.COMBO6             = a6.CNT_CD" & _
                    " LEFT JOIN (SELECT m1.ITEM_CD,m1.CNT_CD,m1.CNT_RNM,m2.SPT_FIELD_NM FROM MTM_ASST2_CNT m1, MTM_ASST2_ITM m2 WHERE m1.ITEM_CD = m2.ITEM_CD) AS a7 " & _
                    " ON 'COMBO7'			 = a7.SPT_FIELD_NM" & _
                    "										AND i.COMBO7             = a7.CNT_CD" & _
                    " LEFT JOIN (SELECT m1.ITEM_CD,m1.CNT_CD,m1.CNT_RNM,m2.SPT_FIELD_NM FROM MTM_ASST2_CNT m1, MTM_ASST2_ITM m2 WHERE m1.ITEM_CD = m2.ITEM_CD) AS a8 " & _
                    " ON 'COMBO8'			 = a8.SPT_FIELD_NM" & _
                    "										AND i.COMBO8             = a8.CNT_CD" & _
                    " LEFT JOIN (SELECT m1.ITEM_CD,m1.CNT_CD,m1.CNT_RNM,m2.SPT_FIELD_NM FROM MTM_ASST2_CNT m1, MTM_ASST2_ITM m2 WHERE m1.ITEM_CD = m2.ITEM_CD) AS a9 " & _
                    " ON 'COMBO9'			 = a9.SPT_FIELD_NM" & _
                    "										AND i.COMBO9             = a9.CNT_CD" & _
                    " LEFT JOIN (SELECT m1.ITEM_CD,m1.CNT_CD,m1.CNT_RNM,m2.SPT_FIELD_NM FROM MTM_ASST2_CNT m1, MTM_ASST2_ITM m2 WHERE m1.ITEM_CD = m2.ITEM_CD) AS a10" & _
                    " ON 'COMBO10'			 = a10.SPT_FIELD_NM" & _
                    "										AND i.COMBO10            = a10.CNT_CD" & _
                    " LEFT JOIN (SELECT m1.ITEM_CD,m1.CNT_CD,m1.CNT_RNM,m2.SPT_FIELD_NM FROM MTM_ASST2_CNT m1, MTM_ASST2_ITM m2 WHERE m1.ITEM_CD = m2.ITEM_CD) AS a11" & _
                    " ON 'COMBO11'			 = a11.SPT_FIELD_NM" & _
                    "										AND i.COMBO11            = a11.CNT_CD" & _
                    " LEFT JOIN (SELECT m1.ITEM_CD,m1.CNT_CD,m1.CNT_RNM,m2.SPT_FIELD_NM FROM MTM_ASST2_CNT m1, MTM_ASST2_ITM m2 WHERE m1.ITEM_CD = m2.ITEM_CD) AS a12" & _
                    " ON 'COMBO12'			 = a12.SPT_FIELD_NM" & _
                    "										AND i.COMBO12            = a12.CNT_CD" & _
                    " LEFT JOIN (SELECT m1.ITEM_CD,m1.CNT_CD,m1.CNT_RNM,m2.SPT_FIELD_NM FROM MTM_ASST2_CNT m1, MTM_ASST2_ITM m2 WHERE m1.ITEM_CD = m2.ITEM_CD) AS a13" & _
                    " ON 'COMBO13'			 = a13.SPT_FIELD_NM" & _
                    "										AND i.COMBO13            = a13.CNT_CD" & _
                    " LEFT JOIN (SELECT m1.ITEM_CD,m1.CNT_CD,m1.CNT_RNM,m2.SPT_FIELD_NM FROM MTM_ASST2_CNT m1, MTM_ASST2_ITM m2 WHERE m1.ITEM_CD = m2.ITEM_CD) AS a14" & _
                    " ON 'COMBO14'			 = a14.SPT_FIELD_NM" & _
                    "										AND i.COMBO14            = a14.CNT_CD" & _
                    " LEFT JOIN (SELECT m1.ITEM_CD,m1.CNT_CD,m1.CNT_RNM,m2.SPT_FIELD_NM FROM MTM_ASST2_CNT m1, MTM_ASST2_ITM m2 WHERE m1.ITEM_CD = m2.ITEM_CD) AS a15" & _
                    " ON 'COMBO15'			 = a15.SPT_FIELD_NM" & _
                    "										AND i.COMBO15            = a15.CNT_CD" & _
                    " LEFT JOIN (SELECT m1.ITEM_CD,m1.CNT_CD,m1.CNT_RNM,m2.SPT_FIELD_NM FROM MTM_ASST2_CNT m1, MTM_ASST2_ITM m2 WHERE m1.ITEM_CD = m2.ITEM_CD) AS a16" & _
                    " ON 'COMBO16'			 = a16.SPT_FIELD_NM" & _
                    "										AND i.COMBO16            = a16.CNT_CD" & _
                    " LEFT JOIN (SELECT m1.ITEM_CD,m1.CNT_CD,m1.CNT_RNM,m2.SPT_FIELD_NM FROM MTM_ASST2_CNT m1, MTM_ASST2_ITM m2 WHERE m1.ITEM_CD = m2.ITEM_CD) AS a17" & _
                    " ON 'COMBO17'			 = a17.SPT_FIELD_NM" & _
                    "										AND i.COMBO17            = a17.CNT_CD" & _
                    " LEFT JOIN (SELECT m1.ITEM_CD,m1.CNT_CD,m1.CNT_RNM,m2.SPT_FIELD_NM FROM MTM_ASST2_CNT m1, MTM_ASST2_ITM m2 WHERE m1.ITEM_CD = m2.ITEM_CD) AS a18" & _
                    " ON 'COMBO18'			 = a18.SPT_FIELD_NM" & _
                    "										AND i.COMBO18            = a18.CNT_CD" & _
                    " LEFT JOIN (SELECT m1.ITEM_CD,m1.CNT_CD,m1.CNT_RNM,m2.SPT_FIELD_NM FROM MTM_ASST2_CNT m1, MTM_ASST2_ITM m2 WHERE m1.ITEM_CD = m2.ITEM_CD) AS a19" & _
                    " ON 'COMBO19'			 = a19.SPT_FIELD_NM" & _
                    "										AND i.COMBO19            = a19.CNT_CD" & _
                    " LEFT JOIN (SELECT m1.ITEM_CD,m1.CNT_CD,m1.CNT_RNM,m2.SPT_FIELD_NM FROM MTM_ASST2_CNT m1, MTM_ASST2_ITM m2 WHERE m1.ITEM_CD = m2.ITEM_CD) AS a20" & _
                    " ON 'COMBO20'			 = a20.SPT_FIELD_NM" & _
                    "										AND i.COMBO20            = a20.CNT_CD" & _
                    " LEFT JOIN (SELECT m1.ITEM_CD,m1.CNT_CD,m1.CNT_RNM,m2.SPT_FIELD_NM FROM MTM_ASST2_CNT m1, MTM_ASST2_ITM m2 WHERE m1.ITEM_CD = m2.ITEM_CD) AS a21" & _
                    " ON 'COMBO21'			 = a21.SPT_FIELD_NM" & _
                    "										AND i.COMBO21            = a21.CNT_CD" & _
                    " LEFT JOIN (SELECT m1.ITEM_CD,m1.CNT_CD,m1.CNT_RNM,m2.SPT_FIELD_NM FROM MTM_ASST2_CNT m1, MTM_ASST2_ITM m2 WHERE m1.ITEM_CD = m2.ITEM_CD) AS a22" & _
                    " ON 'COMBO22'			 = a22.SPT_FIELD_NM" & _
                    "										AND i.COMBO22            = a22.CNT_CD" & _
                    " LEFT JOIN (SELECT m1.ITEM_CD,m1.CNT_CD,m1.CNT_RNM,m2.SPT_FIELD_NM FROM MTM_ASST2_CNT m1, MTM_ASST2_ITM m2 WHERE m1.ITEM_CD = m2.ITEM_CD) AS a23" & _
                    " ON 'COMBO23'			 = a23.SPT_FIELD_NM" & _
                    "										AND i.COMBO23            = a23.CNT_CD" & _
                    " LEFT JOIN (SELECT m1.ITEM_CD,m1.CNT_CD,m1.CNT_RNM,m2.SPT_FIELD_NM FROM MTM_ASST2_CNT m1, MTM_ASST2_ITM m2 WHERE m1.ITEM_CD = m2.ITEM_CD) AS a24" & _
                    " ON 'COMBO24'			 = a24.SPT_FIELD_NM" & _
                    "										AND i.COMBO24            = a24.CNT_CD" & _
                    " LEFT JOIN (SELECT m1.ITEM_CD,m1.CNT_CD,m1.CNT_RNM,m2.SPT_FIELD_NM FROM MTM_ASST2_CNT m1, MTM_ASST2_ITM m2 WHERE m1.ITEM_CD = m2.ITEM_CD) AS a25" & _
                    " ON 'COMBO25'			 = a25.SPT_FIELD_NM" & _
                    "										AND i.COMBO25            = a25.CNT_CD" & _
                    " LEFT JOIN (SELECT m1.ITEM_CD,m1.CNT_CD,m1.CNT_RNM,m2.SPT_FIELD_NM FROM MTM_ASST2_CNT m1, MTM_ASST2_ITM m2 WHERE m1.ITEM_CD = m2.ITEM_CD) AS a26" & _
                    " ON 'COMBO26'			 = a26.SPT_FIELD_NM" & _
                    "										AND i.COMBO26            = a26.CNT_CD" & _
                    " LEFT JOIN (SELECT m1.ITEM_CD,m1.CNT_CD,m1.CNT_RNM,m2.SPT_FIELD_NM FROM MTM_ASST2_CNT m1, MTM_ASST2_ITM m2 WHERE m1.ITEM_CD = m2.ITEM_CD) AS a27" & _
                    " ON 'COMBO27'			 = a27.SPT_FIELD_NM" & _
                    "										AND i.COMBO27            = a27.CNT_CD" & _
                    " LEFT JOIN (SELECT m1.ITEM_CD,m1.CNT_CD,m1.CNT_RNM,m2.SPT_FIELD_NM FROM MTM_ASST2_CNT m1, MTM_ASST2_ITM m2 WHERE m1.ITEM_CD = m2.ITEM_CD) AS a28" & _
                    " ON 'COMBO28'			 = a28.SPT_FIELD_NM" & _
                    "										AND i.COMBO28            = a28.CNT_CD" & _
                    " LEFT JOIN (SELECT m1.ITEM_CD,m1.CNT_CD,m1.CNT_RNM,m2.SPT_FIELD_NM FROM MTM_ASST2_CNT m1, MTM_ASST2_ITM m2 WHERE m1.ITEM_CD = m2.ITEM_CD) AS a29" & _
                    " ON 'COMBO29'			 = a29.SPT_FIELD_NM" & _
                    "										AND i.COMBO29            = a29.CNT_CD" & _
                    " LEFT JOIN (SELECT m1.ITEM_CD,m1.CNT_CD,m1.CNT_RNM,m2.SPT_FIELD_NM FROM MTM_ASST2_CNT m1, MTM_ASST2_ITM m2 WHERE m1.ITEM_CD = m2.ITEM_CD) AS a30" & _
                    " ON 'COMBO30'			 = a30.SPT_FIELD_NM" & _
                    "										AND i.COMBO30            = a30.CNT_CD" & _
                    " LEFT JOIN (SELECT m1.ITEM_CD,m1.CNT_CD,m1.CNT_RNM,m2.SPT_FIELD_NM FROM MTM_ASST2_CNT m1, MTM_ASST2_ITM m2 WHERE m1.ITEM_CD = m2.ITEM_CD) AS a31" & _
                    " ON 'COMBO31'			 = a31.SPT_FIELD_NM" & _
                    "										AND i.COMBO31            = a31.CNT_CD" & _
                    " LEFT JOIN (SELECT m1.ITEM_CD,m1.CNT_CD,m1.CNT_RNM,m2.SPT_FIELD_NM FROM MTM_ASST2_CNT m1, MTM_ASST2_ITM m2 WHERE m1.ITEM_CD = m2.ITEM_CD) AS a32" & _
                    " ON 'COMBO32'			 = a32.SPT_FIELD_NM" & _
                    "										AND i.COMBO32            = a32.CNT_CD" & _
                    " LEFT JOIN (SELECT m1.ITEM_CD,m1.CNT_CD,m1.CNT_RNM,m2.SPT_FIELD_NM FROM MTM_ASST2_CNT m1, MTM_ASST2_ITM m2 WHERE m1.ITEM_CD = m2.ITEM_CD) AS a33" & _
                    " ON 'COMBO33'			 = a33.SPT_FIELD_NM" & _
                    "										AND i.COMBO33            = a33.CNT_CD" & _
                    " LEFT JOIN (SELECT m1.ITEM_CD,m1.CNT_CD,m1.CNT_RNM,m2.SPT_FIELD_NM FROM MTM_ASST2_CNT m1, MTM_ASST2_ITM m2 WHERE m1.ITEM_CD = m2.ITEM_CD) AS a34" & _
                    " ON 'COMBO34'			 = a34.SPT_FIELD_NM" & _
                    "										AND i.COMBO34            = a34.CNT_CD" & _
                    " LEFT JOIN (SELECT m1.ITEM_CD,m1.CNT_CD,m1.CNT_RNM,m2.SPT_FIELD_NM FROM MTM_ASST2_CNT m1, MTM_ASST2_ITM m2 WHERE m1.ITEM_CD = m2.ITEM_CD) AS a35" & _
                    " ON 'COMBO35'			 = a35.SPT_FIELD_NM" & _
                    "										AND i.COMBO35            = a35.CNT_CD" & _
                    " LEFT JOIN (SELECT m1.ITEM_CD,m1.CNT_CD,m1.CNT_RNM,m2.SPT_FIELD_NM FROM MTM_ASST2_CNT m1, MTM_ASST2_ITM m2 WHERE m1.ITEM_CD = m2.ITEM_CD) AS a36" & _
                    " ON 'COMBO36'			 = a36.SPT_FIELD_NM" & _
                    "										AND i.COMBO36            = a36.CNT_CD"

    ''' <summary>
    ''' This is the same query text as each derived table inside sqlTblMe. The comma join with its
    ''' WHERE clause acts as an inner join, so content rows whose ITEM_CD has no MTM_ASST2_ITM row
    ''' are left out, and each remaining row carries the SPT_FIELD_NM of its item. It is a complete
    ''' SELECT on its own; to use it as a derived table it needs parentheses and an alias, as
    ''' sqlTblMe writes out.
    ''' </summary>
    Private Const sqlTblMst As String = _
                "SELECT m1.ITEM_CD,m1.CNT_CD,m1.CNT_RNM,m2.SPT_FIELD_NM" & _
                " FROM MTM_ASST2_CNT m1, MTM_ASST2_ITM m2" & _
                " WHERE m1.ITEM_CD = m2.ITEM_CD"

    ''' <summary>
    ''' The sort uses the MTI_ASST2 key rather than the s key. Because the inner join makes the two
    ''' key triples equal, rows come out in the same order SORT_SEQ is numbered in, so SORT_SEQ
    ''' rises down the list as long as each key triple appears once. The leading space lets this
    ''' text be appended after the WHERE clause.
    ''' </summary>
    Private Const sqlOrder As String = _
                " ORDER BY i.PATIENT_NO,i.HSP_HISTORY_NO,i.CH_NO"

    Public Const sqlSel_Cnt As String = _
                  "SELECT COUNT(*) AS CNT" & _
                  " FROM MTT_SEARCH_RESULT AS s INNER JOIN MTI_ASST2 AS i" & _
                  "    ON s.PATIENT_NO     = i.PATIENT_NO" & _
                  "   AND s.HSP_HISTORY_NO = i.HSP_HISTORY_NO" & _
                  "   AND s.CH_NO          = i.CH_NO" & _
                  " WHERE s.USER_CD   = @USER_CD" & _
                  "   AND s.SEARCH_NO = @SEARCH_NO"

    Public Const sqlSel_List As String = "SELECT " & sqlColBHC & sqlColMe & _
                  " FROM MTT_SEARCH_RESULT AS s" & sqlTblMe & sqlTblBHC & _
                  " WHERE s.USER_CD   = @USER_CD" & _
                  "   AND s.SEARCH_NO = @SEARCH_NO" & _
                  sqlOrder
    '2018/10/10 修正 SQL文変更 END

    Public Const sqlSel_Header_Mtm_Asst2_Itm As String = _
               "SELECT SPT_FIELD_NM AS ITEM_CD,ITEM_RNM,ITEM_NM" & _
               " FROM MTM_ASST2_ITM" & _
               " WHERE ITEM_NM <> ''"
End Class
