Namespace XCM

    ''' <summary>
    ''' （説明）前回値 (XTI_LASTVALUE) の読み書き
    ''' </summary>
    ''' <remarks>frmBase.SaveLastValue / LoadLastValue / getLoadLastValue が使う。キーは 利用者・画面ID・項目名。</remarks>
    Public Class clsLastValue

        ''' <summary>
        ''' 前回値を保存する (同じ項目は置き換える)
        ''' </summary>
        ''' <param name="pFormId">画面ID</param>
        ''' <param name="pValues">項目名 (Key) と値 (Value)</param>
        Public Shared Sub saveValues(ByVal pFormId As String, ByVal pValues As List(Of DictionaryEntry))
            If pValues Is Nothing OrElse pValues.Count = 0 Then Exit Sub
            Using db As New clsDB(clsSysMst.ctlConfigData, False)
                db.ctlTran(datEnv.Enum_TRAN.TRAN_BEGIN)
                For Each de As DictionaryEntry In pValues
                    db.setSQL("DELETE FROM XTI_LASTVALUE WHERE USER_ID = @USER_ID AND FORM_ID = @FORM_ID AND OBJECT_NM = @OBJECT_NM")
                    setKey(db, pFormId, CStr(de.Key))
                    db.execNonQuery()
                    db.setSQL("INSERT INTO XTI_LASTVALUE (USER_ID, FORM_ID, OBJECT_NM, LASTVALUE, LASTUPD_DT)" & _
                              " VALUES (@USER_ID, @FORM_ID, @OBJECT_NM, @LASTVALUE, @LASTUPD_DT)")
                    setKey(db, pFormId, CStr(de.Key))
                    db.setParam("@LASTVALUE", 5)
                    db.setVal("@LASTVALUE", Convert.ToString(de.Value), False)
                    db.setParam("@LASTUPD_DT", 2)
                    db.setVal("@LASTUPD_DT", Now)
                    db.execNonQuery()
                Next
                db.ctlTran(datEnv.Enum_TRAN.TRAN_COMMIT)
            End Using
        End Sub

        ''' <summary>
        ''' 前回値を読む
        ''' </summary>
        ''' <param name="pFormId">画面ID</param>
        ''' <returns>項目名 → 値</returns>
        Public Shared Function loadValues(ByVal pFormId As String) As Hashtable
            Dim ret As New Hashtable
            Dim dt As New DataTable
            Using db As New clsDB(clsSysMst.ctlConfigData, False)
                db.setSQLDa("SELECT OBJECT_NM, LASTVALUE FROM XTI_LASTVALUE WHERE USER_ID = @USER_ID AND FORM_ID = @FORM_ID")
                db.setParamDa("@USER_ID", 5)
                db.setValDa("@USER_ID", clsSysMst.getLoginId(), False)
                db.setParamDa("@FORM_ID", 5)
                db.setValDa("@FORM_ID", pFormId, False)
                db.execQueryDa(dt)
            End Using
            For Each dr As DataRow In dt.Rows
                ret(CStr(dr("OBJECT_NM"))) = If(IsDBNull(dr("LASTVALUE")), String.Empty, CStr(dr("LASTVALUE")))
            Next
            Return ret
        End Function

        ''' <summary>キー (利用者・画面ID・項目名) を設定する</summary>
        Private Shared Sub setKey(ByVal db As clsDB, ByVal pFormId As String, ByVal pObjectNm As String)
            db.setParam("@USER_ID", 5)
            db.setVal("@USER_ID", clsSysMst.getLoginId(), False)
            db.setParam("@FORM_ID", 5)
            db.setVal("@FORM_ID", pFormId, False)
            db.setParam("@OBJECT_NM", 5)
            db.setVal("@OBJECT_NM", pObjectNm, False)
        End Sub

    End Class

End Namespace
