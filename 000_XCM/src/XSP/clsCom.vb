Imports System.Reflection

Namespace XSP

    ''' <summary>
    ''' （説明）XSP 共通関数
    ''' </summary>
    ''' <remarks>画面から使う共通関数と、XSP のデータアクセスクラスが使う SQL 実行の下請け。</remarks>
    Public Class clsCom
        Implements IDisposable

#Region "共通関数"
        ''' <summary>
        ''' 指定の行だけを持つ、元と同じ列構成の DataTable を作る
        ''' </summary>
        ''' <param name="pTable">元のテーブル (列構成)</param>
        ''' <param name="pRows">取り出す行</param>
        ''' <returns>行の複写を持つ新しいテーブル</returns>
        Public Function getTableFromRows(ByVal pTable As DataTable, ByVal pRows As DataRow()) As DataTable
            Dim ret As DataTable = pTable.Clone()
            If pRows IsNot Nothing Then
                For Each dr As DataRow In pRows
                    ret.ImportRow(dr)
                Next
            End If
            Return ret
        End Function

        ''' <summary>
        ''' 生年月日と対象日から年齢・月齢・日齢を求める
        ''' </summary>
        ''' <param name="pBirthDay">生年月日</param>
        ''' <param name="pTarget">対象日</param>
        ''' <param name="pAge">(OUT)年齢 (満年数)</param>
        ''' <param name="pMonthAge">(OUT)月齢 (満年数を除いた月数)</param>
        ''' <param name="pDayAge">(OUT)日齢 (満月数を除いた日数)</param>
        Public Sub setCalcNenGetuNiti(ByVal pBirthDay As Date, ByVal pTarget As Date, _
                                      ByRef pAge As Integer, ByRef pMonthAge As Integer, ByRef pDayAge As Integer)
            Dim y As Integer = pTarget.Year - pBirthDay.Year
            Dim m As Integer = pTarget.Month - pBirthDay.Month
            Dim d As Integer = pTarget.Day - pBirthDay.Day
            If d < 0 Then
                ' 対象日の前月の日数を借りる
                Dim prev As Date = pTarget.AddMonths(-1)
                d += Date.DaysInMonth(prev.Year, prev.Month)
                m -= 1
            End If
            If m < 0 Then
                m += 12
                y -= 1
            End If
            pAge = y
            pMonthAge = m
            pDayAge = d
        End Sub
#End Region

#Region "SQL 実行 (データアクセスクラス用)"
        ''' <summary>
        ''' パラメータ (名前, 値, 名前, 値 …) を設定する
        ''' </summary>
        Private Shared Sub setParams(ByVal db As XCM.clsDB, ByVal pParams() As Object)
            For i As Integer = 0 To pParams.Length - 2 Step 2
                Dim nm As String = CStr(pParams(i))
                Dim val As Object = pParams(i + 1)
                db.setParam(nm, If(TypeOf val Is String, 5, 0))
                db.setVal(nm, val, False)
            Next
        End Sub

        ''' <summary>
        ''' 検索し、行を指定の型のリストで返す
        ''' </summary>
        ''' <param name="db">DB</param>
        ''' <param name="pType">行の型</param>
        ''' <param name="pSQL">SQL</param>
        ''' <param name="pParams">パラメータ (名前, 値 の組)</param>
        Friend Shared Function getList(ByVal db As XCM.clsDB, ByVal pType As Type, ByVal pSQL As String, _
                                       ByVal ParamArray pParams() As Object) As ArrayList
            Dim ret As New ArrayList
            db.setSQL(pSQL, False)
            setParams(db, pParams)
            db.execQuery(pType, ret, False)
            Return ret
        End Function

        ''' <summary>
        ''' 検索し、先頭行を指定の型で返す (無ければ Nothing)
        ''' </summary>
        Friend Shared Function getOneRec(ByVal db As XCM.clsDB, ByVal pType As Type, ByVal pSQL As String, _
                                         ByVal ParamArray pParams() As Object) As Object
            Dim ret As ArrayList = getList(db, pType, pSQL, pParams)
            If ret.Count = 0 Then Return Nothing
            Return ret(0)
        End Function

        ''' <summary>
        ''' 検索し、DataTable で返す
        ''' </summary>
        Friend Shared Function getTable(ByVal db As XCM.clsDB, ByVal pSQL As String, _
                                        ByVal ParamArray pParams() As Object) As DataTable
            Dim ret As New DataTable
            db.setSQLDa(pSQL, False)
            setParams(db, pParams)
            db.execQueryDa(ret)
            Return ret
        End Function

        ''' <summary>
        ''' 更新系の SQL を実行する
        ''' </summary>
        ''' <returns>対象件数</returns>
        Friend Shared Function execSQL(ByVal db As XCM.clsDB, ByVal pSQL As String, _
                                       ByVal ParamArray pParams() As Object) As Integer
            db.setSQL(pSQL, False)
            setParams(db, pParams)
            Return db.execNonQuery(False)
        End Function

        ''' <summary>
        ''' キー (患者番号・入退院歴番号・科歴番号) で行を削除する
        ''' </summary>
        ''' <param name="pTable">テーブル名</param>
        ''' <param name="pPatientNo">患者番号</param>
        ''' <param name="pHspHistoryNo">入退院歴番号 (Nothing は条件にしない)</param>
        ''' <param name="pChNo">科歴番号 (Nothing は条件にしない)</param>
        ''' <returns>削除件数</returns>
        Friend Shared Function execDelKey(ByVal db As XCM.clsDB, ByVal pTable As String, ByVal pPatientNo As String, _
                                          Optional ByVal pHspHistoryNo As Integer? = Nothing, _
                                          Optional ByVal pChNo As Integer? = Nothing) As Integer
            Dim sql As String = "DELETE FROM " & pTable & " WHERE PATIENT_NO = @PATIENT_NO"
            If pHspHistoryNo.HasValue Then sql &= " AND HSP_HISTORY_NO = @HSP_HISTORY_NO"
            If pChNo.HasValue Then sql &= " AND CH_NO = @CH_NO"
            Return execSQL(db, sql, "@PATIENT_NO", pPatientNo, _
                           "@HSP_HISTORY_NO", pHspHistoryNo.GetValueOrDefault(), "@CH_NO", pChNo.GetValueOrDefault())
        End Function

        ''' <summary>
        ''' レコードを１行追加する (列は pColType の Public フィールド、値は同名のフィールドから取る)
        ''' </summary>
        ''' <param name="pTable">テーブル名</param>
        ''' <param name="pColType">列の型 (テーブルの列と同名のフィールドを持つ dat*_OneRec)</param>
        ''' <param name="pRec">値を持つレコード (pColType か、同名のフィールドを持つ *_PLUS_OneRec)</param>
        ''' <returns>追加件数</returns>
        Friend Shared Function execInsRec(ByVal db As XCM.clsDB, ByVal pTable As String, ByVal pColType As Type, _
                                          ByVal pRec As Object) As Integer
            Dim cols As New List(Of String)
            Dim prms As New List(Of Object)
            Dim recType As Type = pRec.GetType()
            For Each fi As FieldInfo In pColType.GetFields(BindingFlags.Public Or BindingFlags.Instance)
                Dim src As FieldInfo = recType.GetField(fi.Name, BindingFlags.Public Or BindingFlags.Instance)
                If src Is Nothing Then Continue For
                cols.Add(fi.Name)
                prms.Add("@" & fi.Name)
                prms.Add(src.GetValue(pRec))
            Next
            Dim sql As String = "INSERT INTO " & pTable & " (" & String.Join(", ", cols.ToArray()) & _
                                ") VALUES (@" & String.Join(", @", cols.ToArray()) & ")"
            Return execSQL(db, sql, prms.ToArray())
        End Function
#End Region

#Region "破棄"
        Public Sub Dispose() Implements IDisposable.Dispose
        End Sub
#End Region

    End Class

End Namespace
