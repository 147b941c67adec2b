' XSP のデータアクセスクラス: 入退院・科歴の削除の範囲、番号の採番、マスタ名称付きの読込、貸出物の単位、権限、キーのレコード、ＤＰＣ情報のキー、コンボの選択肢
Imports XCM
Imports XSP

Public Class DataXspTests

    ''' <summary>
    ''' Patient number used by most seeded rows; Count hard-codes the same literal in its SQL, so
    ''' both must change together.
    ''' </summary>
    Private Const P As String = "0000000001"

    ''' <summary>患者 P の入退院 1 (科歴 1, 2) と入退院 2 (科歴 1)、別の患者 Q の入退院 1、その下の行</summary>
    Private Shared Sub ResetPatient()
        ' Keys in MTI_LENDITM follow the lending unit: (P, 0, 0) is the patient-unit row, (P, 1,
        ' 0) and (P, 2, 0) are admission-unit rows, and (P, 1, 2) is the department-unit row for
        ' department 2 of history 1. Every child table has exactly one row for history 2 of P, and
        ' MAIN_DPM_FLG -1 marks the main department of each history.
        TestDb.Reset(
            "INSERT INTO XTI_BASICINFO (PATIENT_NO, PATIENT_NM, GENDER_CD) VALUES ('0000000001', '患者一', '2'), ('0000000002', '患者二', '1')",
            "INSERT INTO MTI_HSP (PATIENT_NO, HSP_HISTORY_NO, DEPT_CD, WARD_CD, HSP_DT, OUT_HSP_DT, OUT_HSP_OUTCOME_CD, TOTAL_MED_COST) VALUES " &
            "('0000000001', 1, '001', 1, '2020-01-10', '2020-01-20', '03', 1200), ('0000000001', 2, '002', 2, '2021-03-01', NULL, NULL, NULL), " &
            "('0000000002', 1, '001', 1, '2020-05-01', NULL, NULL, NULL)",
            "INSERT INTO MTI_CH (PATIENT_NO, HSP_HISTORY_NO, CH_NO, DEPT_CD, START_DT, MAIN_DPM_FLG, END_OUTCOME_CD) VALUES " &
            "('0000000001', 1, 1, '001', '2020-01-10', -1, '03'), ('0000000001', 1, 2, '002', '2020-01-15', 0, NULL), " &
            "('0000000001', 2, 1, '002', '2021-03-01', -1, NULL), ('0000000002', 1, 1, '001', '2020-05-01', -1, NULL)",
            "INSERT INTO MTI_DOCTOR (PATIENT_NO, HSP_HISTORY_NO, CH_NO, DOCTOR_SERIAL_NO, DOCTOR_CD) VALUES " &
            "('0000000001', 1, 1, 1, 'D001'), ('0000000001', 1, 2, 1, 'D002'), ('0000000001', 2, 1, 1, 'D001')",
            "INSERT INTO MTI_DISEASE (PATIENT_NO, HSP_HISTORY_NO, CH_NO, DISEASE_SERIAL_NO, DISEASE) VALUES " &
            "('0000000001', 1, 2, 1, 'a'), ('0000000001', 2, 1, 1, 'b')",
            "INSERT INTO MTI_LENDITM (PATIENT_NO, HSP_HISTORY_NO, CH_NO, RECORD_MNGSTATUS_CD, RECORD_RECEIPT_DT, SUMMARY_MNGSTATUS_CD, OTHER1_MNGSTATUS_CD) VALUES " &
            "('0000000001', 0, 0, NULL, NULL, NULL, '03'), ('0000000001', 1, 0, '02', '2020-01-25', NULL, NULL), " &
            "('0000000001', 1, 2, NULL, NULL, '03', NULL), ('0000000001', 2, 0, '01', NULL, NULL, NULL)",
            "INSERT INTO MTI_LEND (PATIENT_NO, HSP_HISTORY_NO, CH_NO, LENDSERIAL_NO, LENDITEM_CD) VALUES " &
            "('0000000001', 1, 0, 1, '001'), ('0000000001', 2, 0, 1, '001')")
    End Sub

    ''' <summary>
    ''' Counts only rows of patient 0000000001; where is appended straight after that condition, so
    ''' it must begin with " AND", and the empty default counts all of that patient's rows.
    ''' </summary>
    Private Shared Function Count(table As String, Optional where As String = "") As Integer
        Return Convert.ToInt32(TestDb.Scalar("SELECT COUNT(*) FROM " & table & " WHERE PATIENT_NO = '0000000001'" & where))
    End Function

    <Fact>
    Public Sub 入退院の削除はその入退院の行だけを消し_他の入退院と患者単位の貸出品目を残す()
        ResetPatient()
        ' The six deletes run on one connection between ctlTran(0, …) and ctlTran(1, …); the
        ' counts afterwards are read through TestDb, not through db.
        Using db As New clsDB(clsSysMst.ctlConfigData, False)
            db.ctlTran(0, False)
            Using c As New clsMTI_HSP : c.execDelHspOneRec(db, P, 1) : End Using
            Using c As New clsMTI_CH : c.execDelChHsp(db, P, 1) : End Using
            Using c As New clsMTI_DOCTOR : c.execDelDoctorHsp(db, P, 1) : End Using
            Using c As New clsMTI_DISEASE : c.execDelDiseaseHsp(db, P, 1) : End Using
            ' For history 1 this removes (P, 1, 0) and (P, 1, 2) but must leave the patient-unit
            ' row (P, 0, 0), which is checked below.
            Using c As New clsMTI_LENDITM : c.execDelLendItemHsp(db, P, 1) : End Using
            Using c As New clsMTI_LEND : c.execDelLendHsp(db, P, 1) : End Using
            db.ctlTran(1, False)
        End Using
        ' Each table starts with one or two history-1 rows and exactly one history-2 row for P, so
        ' 0 and 1 show that the delete stays inside history 1.
        For Each t In {"MTI_HSP", "MTI_CH", "MTI_DOCTOR", "MTI_DISEASE", "MTI_LENDITM", "MTI_LEND"}
            Assert.Equal(0, Count(t, " AND HSP_HISTORY_NO = 1"))
            Assert.Equal(1, Count(t, " AND HSP_HISTORY_NO = 2"))
        Next
        Assert.Equal(1, Count("MTI_LENDITM", " AND HSP_HISTORY_NO = 0"))
        ' Patient 0000000002 also has a history 1; its department row surviving shows the delete
        ' is keyed by patient as well.
        Assert.Equal(1, Convert.ToInt32(TestDb.Scalar("SELECT COUNT(*) FROM MTI_CH WHERE PATIENT_NO = '0000000002'")))
    End Sub

    <Fact>
    Public Sub 科歴の削除は同じ入退院の他の科歴を残し_入退院の書き直しは列の値を保つ()
        ResetPatient()
        Using db As New clsDB(clsSysMst.ctlConfigData, False)
            db.ctlTran(0, False)
            ' Removing department 2 of history 1 keeps department 1. Doctor row (1,1) stays, the
            ' only disease row (1,2) goes, and lending row (1,0) stays while (1,2) goes, which
            ' gives the 1/0/1 counts below.
            Using c As New clsMTI_CH : c.execDelChOneRec(db, P, 1, 2) : End Using
            Using c As New clsMTI_DOCTOR : c.execDelDoctorCh(db, P, 1, 2) : End Using
            Using c As New clsMTI_DISEASE : c.execDelDiseaseCh(db, P, 1, 2) : End Using
            Using c As New clsMTI_LENDITM : c.execDelLendItemOneRec(db, P, 1, 2) : End Using
            Using c As New clsMTI_HSP
                ' The hospitalization is rewritten by reading it with master names, deleting it
                ' and inserting the same record; the assertions check that the plain columns
                ' survive the round trip.
                Dim rec = c.getHspPlusOneRec(db, P, 1)
                c.execDelHspOneRec(db, P, 1)
                c.execInsHspOneRec(db, rec)
                ' 入退院を消して何も入れない (科歴が残らなかったとき)
                c.execInsHspOneRec(db, Nothing)
            End Using
            db.ctlTran(1, False)
        End Using
        Assert.Equal(1, Count("MTI_CH", " AND HSP_HISTORY_NO = 1 AND CH_NO = 1"))
        Assert.Equal(0, Count("MTI_CH", " AND HSP_HISTORY_NO = 1 AND CH_NO = 2"))
        Assert.Equal(1, Count("MTI_DOCTOR", " AND HSP_HISTORY_NO = 1"))
        Assert.Equal(0, Count("MTI_DISEASE", " AND HSP_HISTORY_NO = 1"))
        Assert.Equal(1, Count("MTI_LENDITM", " AND HSP_HISTORY_NO = 1"))
        ' After the rewrite one (P, 1) row is expected, carrying the seeded values 2020-01-20,
        ' 1200 and ward 1.
        Dim hsp = TestDb.Query("SELECT * FROM MTI_HSP WHERE PATIENT_NO = '0000000001' AND HSP_HISTORY_NO = 1").Rows(0)
        Assert.Equal(New Date(2020, 1, 20), CDate(hsp("OUT_HSP_DT")))
        Assert.Equal(1200, Convert.ToInt32(hsp("TOTAL_MED_COST")))
        Assert.Equal(1, Convert.ToInt32(hsp("WARD_CD")))
        ' DATA_CAPTURE_DT is never seeded, so it must stay null after the rewrite.
        Assert.True(IsDBNull(hsp("DATA_CAPTURE_DT")))
    End Sub

    <Fact>
    Public Sub 病名はマスタの名称付きで読んだレコードからも行からも書き直せる()
        ResetPatient()
        Using db As New clsDB(clsSysMst.ctlConfigData, False), d As New clsMTI_DISEASE
            ' Both readers return the single disease 'b' of (P, 2, 1), one as a record list and
            ' one as a DataTable, so both insert overloads are exercised.
            Dim rec = d.getDiseasePlusCh(db, P, 2, 1)(0)
            Dim dr = d.getDiseasePlusChDa(db, P, 2, 1).Rows(0)
            d.execDelDiseaseCh(db, P, 2, 1)
            ' The insert returns the affected row count; deleting between the two inserts keeps
            ' the second from repeating the key.
            Assert.Equal(1, d.execInsDiseaseOneRec(db, rec))
            d.execDelDiseaseCh(db, P, 2, 1)
            Assert.Equal(1, d.execInsDiseaseOneRec(db, dr))
        End Using
        Assert.Equal("b", TestDb.Scalar("SELECT DISEASE FROM MTI_DISEASE WHERE PATIENT_NO = '0000000001' AND HSP_HISTORY_NO = 2 AND CH_NO = 1"))
    End Sub

    <Fact>
    Public Sub 新しい番号は患者または入退院ごとの最大値の次_無ければ1()
        ResetPatient()
        Using db As New clsDB(clsSysMst.ctlConfigData, False), h As New clsMTI_HSP, c As New clsMTI_CH
            ' The max functions return 0 when nothing matches, and the caller adds 1. P has
            ' histories 1 and 2, giving 3, and an unknown patient gives 1. History 1 has
            ' departments 1 and 2, giving 3; history 2 has one, giving 2; history 3 has none,
            ' giving 1.
            Assert.Equal(3, h.getMaxHistoryNoPatient(db, P) + 1)
            Assert.Equal(1, h.getMaxHistoryNoPatient(db, "0000000009") + 1)
            Assert.Equal(3, c.getMaxChNoHsp(db, P, 1) + 1)
            Assert.Equal(2, c.getMaxChNoHsp(db, P, 2) + 1)
            Assert.Equal(1, c.getMaxChNoHsp(db, P, 3) + 1)
        End Using
    End Sub

    <Fact>
    Public Sub 入退院と科歴はマスタの名称と固定コードを付けて読み_主科の科歴を選ぶ()
        ResetPatient()
        Using db As New clsDB(clsSysMst.ctlConfigData, False), h As New clsMTI_HSP, c As New clsMTI_CH
            ' DEPT_CD '001' and WARD_CD 1 resolve to their master names, and outcome code '03'
            ' maps to fixed code "3".
            Dim hsp = h.getHspPlusOneRec(db, P, 1)
            Assert.Equal("内科", hsp.DEPT_NM)
            Assert.Equal("東病棟", hsp.WARD_NM)
            Assert.Equal("3", hsp.OUT_HSP_OUTCOME_FIXED_CD)
            ' A null OUT_HSP_DT (history 2) comes back as Date.MinValue, and a missing history (9)
            ' comes back as Nothing.
            Assert.Equal(Date.MinValue, h.getHspPlusOneRec(db, P, 2).OUT_HSP_DT)
            Assert.Null(h.getHspPlusOneRec(db, P, 9))
            ' MainDpm picks the department whose MAIN_DPM_FLG is -1, here department 1 of history
            ' 1.
            Dim main = c.getChPlusFlg(db, P, 1, sqlMTI_CH.Enum_Flg.MainDpm)
            Assert.Equal(1, main.CH_NO)
            Assert.Equal("3", main.END_OUTCOME_FIXED_CD)
            Assert.Equal("外科", c.getChPlusOneRec(db, P, 1, 2).DEPT_NM)
            ' Counts every department of the patient across histories: (1,1), (1,2) and (2,1).
            Assert.Equal(3, c.getChPlusPatient(db, P).Count)
        End Using
    End Sub

    <Fact>
    Public Sub 貸出物は単位ごとのキーで管理状況を読む()
        ResetPatient()
        ' 貸出物 2 を診療科単位、3 を患者単位にする
        TestDb.Exec("UPDATE MTM_LENDITEM SET UNIT_CD = CASE LENDITEM_CD WHEN '2' THEN '0' WHEN '3' THEN '2' ELSE UNIT_CD END")
        Dim mst As ArrayList
        Using m As New clsMTM_LENDITEM
            mst = m.getAll()
        End Using
        Dim items As ArrayList
        Using l As New clsMTI_LENDITM
            ' getLendItem takes the master list rather than a connection. For each item it reads
            ' the row whose key fits the item's unit, starting from history 1, department 2: (P,
            ' 1, 2) for department unit, (P, 1, 0) for admission unit and (P, 0, 0) for patient
            ' unit.
            items = l.getLendItem(P, 1, 2, mst)
        End Using
        ' ToDictionary throws on a repeated code, so this also checks that each lending item
        ' appears once.
        Dim byCd = items.Cast(Of datLENDITM_INFO).ToDictionary(Function(r) r.LENDITEM_CD)
        ' 1 (入院単位): (P, 1, 0) の診療記録
        Assert.Equal("未受領", byCd("1").MNGSTATUS_NM)
        ' Item 1 reads the RECORD_ columns, item 2 the SUMMARY_ columns and item 3 the OTHER1_
        ' columns; the seeded date 2020-01-25 comes back as the text 2020/01/25.
        Assert.Equal("2020/01/25", byCd("1").RECEIPT_DT)
        ' 2 (診療科単位): (P, 1, 2) のサマリー
        Assert.Equal("受領済", byCd("2").MNGSTATUS_NM)
        Assert.Equal("3", byCd("2").FIXED_CD1)
        ' 3 (患者単位): (P, 0, 0) の科独自
        Assert.Equal("03", byCd("3").MNGSTATUS_CD)
    End Sub

    <Fact>
    Public Sub 医療費明細と貸出品目のキーは値で並び_同じ値のキーで見つかる()
        Dim sl As New SortedList
        ' #2/1/2020# is 1 February, since VB date literals put the month first. The key sorts by
        ' value, so the January key lands at index 0 even though it was added second.
        sl.Add(New datMTI_MED_COST_DETAILS_KeyRec With {.PATIENT_NO = P, .MED_COST_DATE = #2/1/2020#, .SERIAL_NO = 1}, "b")
        sl.Add(New datMTI_MED_COST_DETAILS_KeyRec With {.PATIENT_NO = P, .MED_COST_DATE = #1/1/2020#, .SERIAL_NO = 2}, "a")
        Assert.Equal("a", sl.GetByIndex(0))
        ' A fresh instance with equal values is found, so the keys compare by their fields, not by
        ' reference; a SortedList built without a comparer relies on the key's IComparable.
        Assert.True(sl.ContainsKey(New datMTI_MED_COST_DETAILS_KeyRec With {.PATIENT_NO = P, .MED_COST_DATE = #2/1/2020#, .SERIAL_NO = 1}))
        Dim sl2 As New SortedList
        sl2.Add(New datMTI_LENDITM_KeyRec With {.PATIENT_NO = P, .HSP_HISTORY_NO = 1, .CH_NO = 2}, "x")
        Assert.True(sl2.ContainsKey(New datMTI_LENDITM_KeyRec With {.PATIENT_NO = P, .HSP_HISTORY_NO = 1, .CH_NO = 2}))
        ' A difference in CH_NO alone is enough for the lookup to miss.
        Assert.False(sl2.ContainsKey(New datMTI_LENDITM_KeyRec With {.PATIENT_NO = P, .HSP_HISTORY_NO = 1, .CH_NO = 0}))
    End Sub

    <Fact>
    Public Sub 権限はサインインしている利用者の権限の行で決まる()
        ' Only the signed-in user's authority row with code 4 is deleted. eMstUpd then reads False
        ' while eOperation stays True, so each authority depends on its own row.
        TestDb.Reset("DELETE FROM XTM_USER_AUTHORITY WHERE USER_ID = '" & clsSysMst.ctlConfigData.LoginUserId & "' AND AUTHORITY_CD = 4")
        Using u As New clsXTM_USER
            Assert.True(u.getAuthority(clsXTM_USER.Enum_Authority.eOperation))
            Assert.False(u.getAuthority(clsXTM_USER.Enum_Authority.eMstUpd))
        End Using
    End Sub

    <Fact>
    Public Sub ＤＰＣのライセンスは正しい署名のキーが無ければ無い()
        TestDb.Reset()
        Using p As New clsXTM_PRODUCT
            Assert.False(p.chkDPCLicense())
            ' A 256-byte key that is valid Base64 but has no proper signature must still be
            ' rejected; the same instance is asked again after the update.
            TestDb.Exec("UPDATE XTM_PRODUCT SET LICENSE_KEY = @p0 WHERE PRODUCT_CD = 'DPC'", Convert.ToBase64String(New Byte(255) {}))
            Assert.False(p.chkDPCLicense())
        End Using
    End Sub

    <Fact>
    Public Sub コンボの選択肢はどの種類もマスタから読め_貸出物の管理状況はその貸出物の行()
        TestDb.Reset()
        Using db As New clsDB(clsSysMst.ctlConfigData, False)
            Using c As New clsComboCom
                ' Every value of Enum_ComboType must yield a table, so an enum member without a
                ' query fails here.
                For Each t As clsComboCom.Enum_ComboType In [Enum].GetValues(GetType(clsComboCom.Enum_ComboType))
                    Assert.NotNull(c.getCombo(db, t))
                Next
                Dim dt As DataTable = c.getCombo(db, clsComboCom.Enum_ComboType.SECTION)
                ' The SECTION choices are the management statuses of lending item '2' only, and
                ' the FIXED_CD1 column is kept for the caller.
                Assert.Equal(Convert.ToInt32(TestDb.Scalar("SELECT COUNT(*) FROM MTM_LENDITEM_MNGSTATUS WHERE LENDITEM_CD = '2'")), dt.Rows.Count)
                Assert.True(dt.Columns.Contains("FIXED_CD1"))
            End Using
        End Using
    End Sub

End Class
