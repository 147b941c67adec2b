Namespace XCM

    ''' <summary>
    ''' （説明）前回値 (XTI_LASTVALUE) のデータアクセス
    ''' </summary>
    ''' <remarks>キーは 利用者・画面ID・項目名。frmBase.SaveLastValue / LoadLastValue / getLoadLastValue もこれを使う。</remarks>
    Public Class clsXTI_LASTVALUE
        Implements IDisposable

        ''' <summary>前回値を読み書きする利用者</summary>
        Private ReadOnly _userId As String

#Region "コンストラクタ"
        ''' <param name="pForm">呼び出す画面 (その画面を開いた利用者の前回値を読み書きする)</param>
        Public Sub New(ByVal pForm As frmBase)
            ' If(a, b) takes the form's _userID unless it is Nothing, and otherwise the login ID.
            ' A form built in the designer leaves _userID Nothing, so it still gets a user here.
            _userId = If(pForm._userID, clsSysMst.getLoginId())
        End Sub
#End Region

#Region "取得"
        ''' <summary>
        ''' 利用者が指定の画面で保存した前回値 (修飾語など) を項目名順に取得する
        ''' </summary>
        ''' <param name="pFormId">画面ID</param>
        ''' <returns>datXTI_LASTVALUE のリスト</returns>
        Public Function getLastValueMdfr(ByVal pFormId As String) As ArrayList
            Dim ret As New ArrayList
            Using db As New clsDB(clsSysMst.ctlConfigData, False)
                ' Reads every item of one user on one screen in a single query.
                ' frmBase.loadLastValues turns the rows into a Hashtable, so the ORDER BY does not
                ' matter there.
                db.setSQL("SELECT OBJECT_NM, LASTVALUE FROM XTI_LASTVALUE WHERE USER_ID = @USER_ID AND FORM_ID = @FORM_ID ORDER BY OBJECT_NM", False)
                db.setParam("@USER_ID", clsDB.SqlDBType.Varchar)
                db.setVal("@USER_ID", _userId, False)
                db.setParam("@FORM_ID", clsDB.SqlDBType.Varchar)
                db.setVal("@FORM_ID", pFormId, False)
                db.execQuery(GetType(datXTI_LASTVALUE), ret, False)
            End Using
            ' An empty ArrayList, never Nothing, when nothing has been saved, so callers can loop
            ' over it directly.
            Return ret
        End Function
#End Region

#Region "更新"
        ''' <summary>
        ''' 前回値を保存する (同じ項目は置き換える)
        ''' </summary>
        ''' <param name="pFormId">画面ID</param>
        ''' <param name="pValues">項目名 (Key) と値 (Value)</param>
        Public Sub saveValues(ByVal pFormId As String, ByVal pValues As List(Of DictionaryEntry))
            ' An empty list returns before any connection or transaction is opened.
            If pValues.Count = 0 Then Exit Sub
            Using db As New clsDB(clsSysMst.ctlConfigData, False)
                ' All DELETE and INSERT statements for the list run in one transaction, and it is
                ' committed only after the last entry is written.
                db.ctlTran(datEnv.Enum_TRAN.TRAN_BEGIN)
                For Each de As DictionaryEntry In pValues
                    ' Deleting the row for the key first and then inserting it makes the save a
                    ' replace. If pValues holds the same name twice, e.g. ("A","1") then
                    ' ("A","2"), the second pass deletes the first row, so "2" is kept.
                    db.setSQL("DELETE FROM XTI_LASTVALUE WHERE USER_ID = @USER_ID AND FORM_ID = @FORM_ID AND OBJECT_NM = @OBJECT_NM")
                    ' The key parameters are bound again after each setSQL, so the DELETE and the
                    ' INSERT each get all three key values.
                    setKey(db, pFormId, CStr(de.Key))
                    db.execNonQuery()
                    db.setSQL("INSERT INTO XTI_LASTVALUE (USER_ID, FORM_ID, OBJECT_NM, LASTVALUE, LASTUPD_DT)" & _
                              " VALUES (@USER_ID, @FORM_ID, @OBJECT_NM, @LASTVALUE, @LASTUPD_DT)")
                    setKey(db, pFormId, CStr(de.Key))
                    db.setParam("@LASTVALUE", 5)
                    ' Convert.ToString turns a Nothing value into an empty string, so a missing
                    ' value is saved as "".
                    db.setVal("@LASTVALUE", Convert.ToString(de.Value), False)
                    db.setParam("@LASTUPD_DT", 2)
                    ' Each row gets the local clock time at the moment it is written.
                    db.setVal("@LASTUPD_DT", Now)
                    db.execNonQuery()
                Next
                ' Commit happens once, after the loop.
                db.ctlTran(datEnv.Enum_TRAN.TRAN_COMMIT)
            End Using
        End Sub

        ''' <summary>キー (利用者・画面ID・項目名) を設定する</summary>
        Private Sub setKey(ByVal db As clsDB, ByVal pFormId As String, ByVal pObjectNm As String)
            ' The DELETE and the INSERT both build their key here, so they always address the same
            ' user, screen and item.
            db.setParam("@USER_ID", 5)
            db.setVal("@USER_ID", _userId, False)
            db.setParam("@FORM_ID", 5)
            db.setVal("@FORM_ID", pFormId, False)
            db.setParam("@OBJECT_NM", 5)
            db.setVal("@OBJECT_NM", pObjectNm, False)
        End Sub
#End Region

#Region "破棄"
        Public Sub Dispose() Implements IDisposable.Dispose
        End Sub
#End Region

    End Class

End Namespace
