Namespace XCM

    ''' <summary>
    ''' （説明）患者の起動状態 (XTI_START_STATUS)
    ''' </summary>
    ''' <remarks>
    ''' 患者を開いている画面を 端末・利用者・画面 ごとに1行で持つ。
    ''' 同じ患者を他の端末または他の利用者が開いているときは開けない (同じ端末・同じ利用者なら開ける)。
    ''' frmBase.setStartStatus / updStartStatus / delStartStatus が使う。
    ''' </remarks>
    Public Class clsStartStatus

#Region "データクラス"
        ''' <summary>
        ''' 起動状態1件
        ''' </summary>
        Public Class datStartStatus
            ''' <summary>
            ''' Fields mirror the five columns that saveStatus selects and inserts.
            ''' </summary>
            Public HOST_NM As String
            Public USER_ID As String
            Public FORM_ID As String
            Public PATIENT_NO As String
            Public START_DT As Date
        End Class
#End Region

#Region "メソッド"

        ''' <summary>
        ''' 起動状態を消す
        ''' </summary>
        ''' <param name="pFormId">画面ID</param>
        Public Shared Sub delStatus(ByVal pFormId As String)
            ' Only this terminal, user and screen's row is removed; other screens the same user
            ' has open on this terminal keep their rows.
            Using db As New clsDB(clsSysMst.ctlConfigData, False)
                db.setSQL("DELETE FROM XTI_START_STATUS WHERE HOST_NM = @HOST_NM AND USER_ID = @USER_ID AND FORM_ID = @FORM_ID")
                setKey(db, pFormId)
                db.execNonQuery()
            End Using
        End Sub

        ''' <summary>
        ''' 起動状態を登録する (この端末・利用者・画面の行を書き直す。他が開いている患者なら書かない)
        ''' </summary>
        ''' <param name="pFormId">画面ID</param>
        ''' <param name="pPatientNo">患者番号 (Nothing:患者未定・患者を閉じる)</param>
        ''' <returns>Nothing:登録した それ以外:この患者を開いている他の起動状態</returns>
        Public Shared Function saveStatus(ByVal pFormId As String, ByVal pPatientNo As String) As datStartStatus
            ' A blank or whitespace number is treated as no patient, so the conflict check is
            ' skipped and the row is rewritten with no patient.
            If String.IsNullOrWhiteSpace(pPatientNo) Then pPatientNo = Nothing
            Using db As New clsDB(clsSysMst.ctlConfigData, False)
                ' The check, delete and insert share one transaction, so another terminal's row
                ' cannot slip in between a clear check and the insert.
                db.ctlTran(datEnv.Enum_TRAN.TRAN_BEGIN)
                If pPatientNo IsNot Nothing Then
                    ' 他の端末・利用者がこの患者を開いていないか
                    Dim list As New ArrayList
                    ' A row conflicts when the patient is the same and either the host or the user
                    ' differs; the same user on the same terminal in another screen is not a
                    ' conflict.
                    db.setSQL("SELECT HOST_NM, USER_ID, FORM_ID, PATIENT_NO, START_DT FROM XTI_START_STATUS" & _
                              " WHERE PATIENT_NO = @PATIENT_NO AND (HOST_NM <> @HOST_NM OR USER_ID <> @USER_ID)" & _
                              " ORDER BY START_DT")
                    db.setParam("@PATIENT_NO", 5)
                    db.setVal("@PATIENT_NO", pPatientNo, False)
                    setKey(db, pFormId)
                    db.execQuery(GetType(datStartStatus), list)
                    If list.Count > 0 Then
                        ' Rolls back before returning so a refused open changes nothing, and this
                        ' screen's old row stays in place.
                        db.ctlTran(datEnv.Enum_TRAN.TRAN_ROLLBACK)
                        Return DirectCast(list(0), datStartStatus)
                    End If
                End If
                ' Delete then insert keeps one row per terminal, user and screen, however often
                ' the screen switches patient.
                db.setSQL("DELETE FROM XTI_START_STATUS WHERE HOST_NM = @HOST_NM AND USER_ID = @USER_ID AND FORM_ID = @FORM_ID")
                setKey(db, pFormId)
                db.execNonQuery()
                db.setSQL("INSERT INTO XTI_START_STATUS (HOST_NM, USER_ID, FORM_ID, PATIENT_NO, START_DT)" & _
                          " VALUES (@HOST_NM, @USER_ID, @FORM_ID, @PATIENT_NO, @START_DT)")
                setKey(db, pFormId)
                db.setParam("@PATIENT_NO", 5)
                ' pPatientNo may be Nothing here, which records the screen as open with no
                ' patient.
                db.setVal("@PATIENT_NO", pPatientNo)
                db.setParam("@START_DT", 2)
                ' Start time is this machine's clock; it decides which holder saveStatus reports
                ' first.
                db.setVal("@START_DT", Now)
                db.execNonQuery()
                db.ctlTran(datEnv.Enum_TRAN.TRAN_COMMIT)
            End Using
            Return Nothing
        End Function

        ''' <summary>キー (端末・利用者・画面ID) を設定する</summary>
        Private Shared Sub setKey(ByVal db As clsDB, ByVal pFormId As String)
            ' Every statement here keys on this terminal's host name, the current login id and the
            ' given screen id.
            db.setParam("@HOST_NM", 5)
            db.setVal("@HOST_NM", clsConst.CST_HOST_NM, False)
            db.setParam("@USER_ID", 5)
            db.setVal("@USER_ID", clsSysMst.getLoginId(), False)
            db.setParam("@FORM_ID", 5)
            db.setVal("@FORM_ID", pFormId, False)
        End Sub

#End Region

    End Class

End Namespace
