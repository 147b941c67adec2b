' XCM.clsDB: 値の渡し方と行の写し方、トランザクション
Imports XCM
Imports XSP

Public Class DataClsDBTests

    ''' <summary>COUNT を受ける行 (COUNT は MariaDB では BIGINT)</summary>
    Public Class CountRec
        ''' <summary>
        ''' Starts at -1 so a value copied from the COUNT column can be told apart from no copy; the
        ''' field names match the column aliases.
        ''' </summary>
        Public CNT As Integer = -1
        ''' <summary>
        ''' Nothing is Date.MinValue, which stays when the column is NULL.
        ''' </summary>
        Public BIRTH_DT As Date = Nothing
    End Class

    <Fact>
    Public Sub 列挙型は整数で_Nothingと日付の初期値はNULLで渡り_行は型を合わせて写る()
        TestDb.Reset()
        Using db As New clsDB(clsSysMst.ctlConfigData, False)
            ' 列挙型の値 (宣言は文字列型でも値の型で渡る)
            db.setSQL("INSERT INTO XTM_USER_AUTHORITY (USER_ID, AUTHORITY_CD) VALUES (@USER_ID, @AUTHORITY_CD)", False)
            db.setParam("@USER_ID", clsDB.SqlDBType.VarChar)
            db.setParam("@AUTHORITY_CD", clsDB.SqlDBType.VarChar)
            db.setVal("@USER_ID", "u1")
            db.setVal("@AUTHORITY_CD", clsXTM_USER.Enum_Authority.eMstUpd, False)
            ' execNonQuery returns the affected row count.
            Assert.Equal(1, db.execNonQuery(False))

            db.setSQL("INSERT INTO XTI_BASICINFO (PATIENT_NO, PATIENT_NM, BIRTH_DT) VALUES (@PATIENT_NO, @PATIENT_NM, @BIRTH_DT)", False)
            db.setParam("@PATIENT_NO", 5) : db.setParam("@PATIENT_NM", 5) : db.setParam("@BIRTH_DT", 2)
            db.setVal("@PATIENT_NO", "0000000001")
            ' Both Nothing and Date.MinValue go in as NULL: the SELECT below filters on IS NULL
            ' for both columns and counts one row.
            db.setVal("@PATIENT_NM", Nothing)
            db.setVal("@BIRTH_DT", CDate(Nothing))
            db.execNonQuery(False)

            ' COUNT (BIGINT) は Integer のフィールドへ、NULL の列は初期値のまま
            Dim al As New ArrayList
            db.setSQL("SELECT COUNT(*) AS CNT, MAX(BIRTH_DT) AS BIRTH_DT FROM XTI_BASICINFO WHERE PATIENT_NM IS NULL AND BIRTH_DT IS NULL", False)
            ' execQuery returns the row count as a Long and appends one CountRec per row to al,
            ' converting the BIGINT COUNT into the Integer field.
            Assert.Equal(1L, db.execQuery(GetType(CountRec), al, True))
            Assert.Equal(1, DirectCast(al(0), CountRec).CNT)
            Assert.Equal(Date.MinValue, DirectCast(al(0), CountRec).BIRTH_DT)

            ' DataTable へは列を足して読む
            Dim dt As New DataTable
            ' The Da variants set up the query that execQueryDa runs into the DataTable, which
            ' gains the selected columns.
            db.setSQLDa("SELECT USER_ID, AUTHORITY_CD FROM XTM_USER_AUTHORITY WHERE USER_ID = @USER_ID", False)
            db.setParamDa("@USER_ID", 5)
            db.setValDa("@USER_ID", "u1")
            db.execQueryDa(dt)
            Assert.Equal(1, dt.Rows.Count)
            ' Convert.ToInt32 is used because the type the column comes back as is left to the
            ' driver.
            Assert.Equal(4, Convert.ToInt32(dt.Rows(0)("AUTHORITY_CD")))
        End Using
    End Sub

    <Fact>
    Public Sub 取消と確定しないままの破棄は更新を戻し_確定は残す()
        TestDb.Reset()
        Dim ins = "INSERT INTO XTM_USER (USER_ID, USER_NM) VALUES (@USER_ID, 'x')"
        Using db As New clsDB(clsSysMst.ctlConfigData, False)
            db.ctlTran(clsDB.enum_TRType.eBEGIN, False)
            Assert.True(db.statTran())
            db.setSQL(ins, False) : db.setVal("@USER_ID", "t1") : db.execNonQuery(False)
            ' After this call statTran reports no open transaction, and t1 is missing from the
            ' final list.
            db.ctlTran(2, False)
            Assert.False(db.statTran())

            db.ctlTran(0, False)
            db.setSQL(ins, False) : db.setVal("@USER_ID", "t2") : db.execNonQuery(False)
            ' t2 is the only row kept.
            db.ctlTran(clsDB.enmTranCtl.End, False)

            db.ctlTran(0, False)
            ' This insert is still inside the open transaction when End Using disposes db, and the
            ' final list shows it gone.
            db.setSQL(ins, False) : db.setVal("@USER_ID", "t3") : db.execNonQuery(False)
        End Using
        ' Only t2 remains, showing that t1 and t3 were undone.
        Assert.Equal("t2", String.Join(",", TestDb.Query("SELECT USER_ID FROM XTM_USER WHERE USER_ID LIKE 't%' ORDER BY USER_ID").Rows.Cast(Of DataRow).Select(Function(r) r(0).ToString())))
    End Sub

End Class
