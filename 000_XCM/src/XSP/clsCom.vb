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
            ' Clone copies columns and constraints but no rows. ImportRow then copies each row's
            ' values and state, so rows of the new table are separate objects from pRows. With
            ' pRows = Nothing, the result is an empty table with the same columns.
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
            ' Starts from the plain differences of year, month and day, then borrows from the next
            ' larger unit when a difference is negative.
            Dim y As Integer = pTarget.Year - pBirthDay.Year
            Dim m As Integer = pTarget.Month - pBirthDay.Month
            Dim d As Integer = pTarget.Day - pBirthDay.Day
            ' Example: birth on the 20th of May, target on the 10th of March the following year,
            ' February having 28 days. Then y=1, m=-2, d=-10. Borrowing gives d=18 and m=-3, then
            ' m=9 and y=0. The result is 0 years, 9 months, 18 days.
            If d < 0 Then
                ' 対象日の前月の日数を借りる
                Dim prev As Date = pTarget.AddMonths(-1)
                ' The borrowed days are the length of the month before the target month, not the
                ' birth month.
                d += Date.DaysInMonth(prev.Year, prev.Month)
                m -= 1
            End If
            ' A negative month count borrows one year as 12 months.
            If m < 0 Then
                m += 12
                y -= 1
            End If
            pAge = y
            pMonthAge = m
            pDayAge = d
        End Sub

        ''' <summary>
        ''' DataTable.Select の文字列値に使えるようにする (' を重ねる)
        ''' </summary>
        Public Function getDtItmValue(ByVal pValue As String) As String
            ' A Nothing value becomes an empty string rather than throwing.
            If pValue Is Nothing Then Return String.Empty
            ' Doubling the quote lets the value sit inside '…' in a DataTable.Select filter. For
            ' example, a'b becomes a''b.
            Return pValue.Replace("'", "''")
        End Function

        ''' <summary>
        ''' DataTable でキーの列が値に一致する最初の行の、指定の列の値を返す (無ければ空文字)
        ''' </summary>
        ''' <param name="pTable">テーブル (マスタの選択肢など)</param>
        ''' <param name="pKeyColumn">キーの列名</param>
        ''' <param name="pValueColumn">返す列名</param>
        ''' <param name="pKeyValue">キーの値</param>
        Public Function getDtValue(ByVal pTable As DataTable, ByVal pKeyColumn As String, ByVal pValueColumn As String, _
                                   ByVal pKeyValue As String) As String
            ' A missing table or empty key returns empty without running Select.
            If pTable Is Nothing OrElse String.IsNullOrEmpty(pKeyValue) Then Return String.Empty
            ' The key is compared as a quoted string literal. When several rows match, the first
            ' in the order Select returns is used.
            Dim rows() As DataRow = pTable.Select(pKeyColumn & " = '" & getDtItmValue(pKeyValue) & "'")
            If rows.Length = 0 Then Return String.Empty
            ' A DBNull value comes back as an empty string through ToString.
            Return rows(0)(pValueColumn).ToString()
        End Function

        ''' <summary>
        ''' チェックボックスの状態をフラグの値 (-1 / 0) にする
        ''' </summary>
        Public Function setCheckBoxValue(ByVal pChecked As Boolean) As Integer
            ' Uses the same -1/0 pair that setDtTableField_Checked writes.
            Return If(pChecked, -1, 0)
        End Function

        ''' <summary>
        ''' フラグの列をチェックの状態 (-1 / 0) にする
        ''' </summary>
        ''' <param name="pField">(I/O) 列の値</param>
        ''' <param name="pChecked">チェックの状態</param>
        ''' <returns>True: 値が変わった</returns>
        Public Function setDtTableField_Checked(ByRef pField As Object, ByVal pChecked As Boolean) As Boolean
            Dim newVal As Integer = If(pChecked, -1, 0)
            Dim oldVal As Integer = 0
            ' oldVal stays 0 when the field holds text that is not an integer. Such a field counts
            ' as changed only when the new value is -1.
            If pField IsNot Nothing AndAlso Not IsDBNull(pField) Then Integer.TryParse(pField.ToString(), oldVal)
            ' Nothing or DBNull always counts as a change, even when unchecking. Example: the
            ' field holds "-1" and pChecked is True, so oldVal and newVal are both -1 and the
            ' result is False.
            Dim changed As Boolean = (pField Is Nothing OrElse IsDBNull(pField) OrElse oldVal <> newVal)
            ' The field is overwritten in every case, also when unchanged, and always becomes an
            ' Integer.
            pField = newVal
            Return changed
        End Function

        ''' <summary>
        ''' コンボボックスで値 (ValueMember、無ければ先頭の列) が一致する項目を選ぶ (無ければ表示の列 (コードを表示するコンボ) で探し、それも無ければ未選択。入力できるコンボは値を入力欄に入れる)
        ''' </summary>
        ''' <param name="pCmb">コンボボックス</param>
        ''' <param name="pValue">値 (Nothing は未選択)</param>
        Public Sub setComboValue(ByVal pCmb As ComboBox, ByVal pValue As Object)
            ' The first search uses ValueMember. An empty ValueMember makes findComboIndex compare
            ' the first column.
            Dim idx As Integer = findComboIndex(pCmb, New Object() {pValue}, New String() {pCmb.ValueMember})
            ' Falls back to DisplayMember only when it differs from ValueMember, so the same
            ' search is not run twice; this serves combos that show the code.
            If idx < 0 AndAlso pCmb.DisplayMember <> pCmb.ValueMember Then idx = findComboIndex(pCmb, New Object() {pValue}, New String() {pCmb.DisplayMember})
            ' -1 clears the selection when nothing matched; a Nothing or DBNull value always gives
            ' -1.
            pCmb.SelectedIndex = idx
            ' An editable combo keeps an unmatched value as typed text; Convert.ToString(Nothing)
            ' yields an empty string.
            If idx < 0 AndAlso pCmb.DropDownStyle <> ComboBoxStyle.DropDownList Then pCmb.Text = Convert.ToString(pValue)
        End Sub

        ''' <summary>
        ''' コンボボックスでコード (表示の列 DisplayMember)・管理記号 (MNG_DIV)・管理番号 (MNG_NO) がすべて一致する項目を選ぶ (無ければ未選択。入力できるコンボはコードを入力欄に入れる)
        ''' </summary>
        Public Sub setManyValueComboValue(ByVal pCmb As ComboBox, ByVal pValue1 As String, ByVal pValue2 As String, _
                                          ByVal pValue3 As String)
            ' All three values must match, in order: the code in DisplayMember, then MNG_DIV, then
            ' MNG_NO. A Nothing code gives -1 without scanning.
            pCmb.SelectedIndex = findComboIndex(pCmb, New Object() {pValue1, pValue2, pValue3}, New String() {pCmb.DisplayMember, "MNG_DIV", "MNG_NO"})
            ' Only editable combos get the code as text; a DropDownList simply stays unselected.
            If pCmb.SelectedIndex < 0 AndAlso pCmb.DropDownStyle <> ComboBoxStyle.DropDownList Then pCmb.Text = pValue1
        End Sub

        ''' <summary>値の並びが列の並びと一致する項目の位置 (比較は文字列で、列名が空なら先頭の列。無ければ -1)</summary>
        Private Function findComboIndex(ByVal pCmb As ComboBox, ByVal pValues() As Object, ByVal pColumns() As String) As Integer
            ' A missing first value can never match, so the scan is skipped.
            If pValues(0) Is Nothing OrElse IsDBNull(pValues(0)) Then Return -1
            For i As Integer = 0 To pCmb.Items.Count - 1
                Dim item As Object = pCmb.Items(i)
                Dim drv As DataRowView = TryCast(item, DataRowView)
                Dim hit As Boolean = True
                For j As Integer = 0 To pValues.Length - 1
                    Dim v As Object = Nothing
                    ' Items that are not DataRowView (plain values) compare the item itself at
                    ' every position.
                    If drv Is Nothing Then
                        v = item
                    ElseIf String.IsNullOrEmpty(pColumns(j)) Then
                        v = drv(0)
                    ElseIf drv.Row.Table.Columns.Contains(pColumns(j)) Then
                        v = drv(pColumns(j))
                    End If
                    ' The comparison is ordinal on the text forms, so 1 and "1" match, but "01"
                    ' and "1" do not, nor do values that differ in letter case.
                    If v Is Nothing OrElse Not String.Equals(v.ToString(), Convert.ToString(pValues(j)), StringComparison.Ordinal) Then
                        hit = False
                        Exit For
                    End If
                Next
                ' The first matching item wins, so duplicates resolve to the lowest index.
                If hit Then Return i
            Next
            Return -1
        End Function

        ''' <summary>
        ''' 帳票ファイル名を帳票フォルダ (設定 ReportDir) のフルパスにする
        ''' </summary>
        ''' <param name="pFileNm">帳票ファイル名</param>
        Public Function setReportPath(ByVal pFileNm As String) As String
            ' Path.Combine returns pFileNm unchanged when it is already a rooted path.
            Return System.IO.Path.Combine(XCM.clsSysMst.ctlConfigData.ReportDir, pFileNm)
        End Function
#End Region

#Region "SQL 実行 (データアクセスクラス用)"
        ''' <summary>
        ''' パラメータ (名前, 値, 名前, 値 …) を設定する
        ''' </summary>
        Private Shared Sub setParams(ByVal db As XCM.clsDB, ByVal pParams() As Object)
            ' Walks name/value pairs in steps of 2. Example: 5 elements give i = 0 and 2, and the
            ' unpaired fifth element is ignored. An empty array gives no iterations.
            For i As Integer = 0 To pParams.Length - 2 Step 2
                Dim nm As String = CStr(pParams(i))
                Dim val As Object = pParams(i + 1)
                ' String values are registered with code 5 and all other values with 0, before the
                ' value is set.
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
            ' Each helper sets the SQL first, then the parameters, then executes, in this order.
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
            ' Passing pParams as the array itself to a ParamArray keeps the name/value pairing
            ' intact.
            Dim ret As ArrayList = getList(db, pType, pSQL, pParams)
            ' An empty result gives Nothing; any rows after the first are ignored.
            If ret.Count = 0 Then Return Nothing
            Return ret(0)
        End Function

        ''' <summary>
        ''' 検索し、DataTable で返す
        ''' </summary>
        Friend Shared Function getTable(ByVal db As XCM.clsDB, ByVal pSQL As String, _
                                        ByVal ParamArray pParams() As Object) As DataTable
            Dim ret As New DataTable
            ' This path uses setSQLDa/execQueryDa and fills a new DataTable, which is returned
            ' even when it has no rows.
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
            ' Returns the count that execNonQuery reports.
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
            ' The table name is concatenated into the SQL; only the patient number is always part
            ' of the filter.
            Dim sql As String = "DELETE FROM " & pTable & " WHERE PATIENT_NO = @PATIENT_NO"
            ' Each optional number adds its condition only when it has a value.
            If pHspHistoryNo.HasValue Then sql &= " AND HSP_HISTORY_NO = @HSP_HISTORY_NO"
            If pChNo.HasValue Then sql &= " AND CH_NO = @CH_NO"
            ' All three parameters are always passed. A number that is Nothing is bound as 0 but
            ' is not referenced by the SQL. Example: pHspHistoryNo=3 and pChNo=Nothing give "…
            ' WHERE PATIENT_NO = @PATIENT_NO AND HSP_HISTORY_NO = @HSP_HISTORY_NO", with @CH_NO
            ' bound to 0.
            Return execSQL(db, sql, "@PATIENT_NO", pPatientNo, _
                           "@HSP_HISTORY_NO", pHspHistoryNo.GetValueOrDefault(), "@CH_NO", pChNo.GetValueOrDefault())
        End Function

        ''' <summary>
        ''' レコードを１行追加する (列は pColType の Public フィールド、値は同名のフィールドか DataRow の列から取る)
        ''' </summary>
        ''' <param name="pTable">テーブル名</param>
        ''' <param name="pColType">列の型 (テーブルの列と同名のフィールドを持つ dat*_OneRec)</param>
        ''' <param name="pRec">値を持つレコード (dat*_OneRec、*_PLUS_OneRec) または DataRow</param>
        ''' <param name="pExclude">列でないフィールド (マスタの名称など)</param>
        ''' <returns>追加件数</returns>
        Friend Shared Function execInsRec(ByVal db As XCM.clsDB, ByVal pTable As String, ByVal pColType As Type, _
                                          ByVal pRec As Object, ByVal ParamArray pExclude() As String) As Integer
            Dim cols As New List(Of String)
            Dim prms As New List(Of Object)
            ' A DataRow source reads columns by name; any other object is read through its public
            ' fields.
            Dim dr As DataRow = TryCast(pRec, DataRow)
            ' Candidate columns are the public instance fields of pColType, not of pRec. A
            ' *_PLUS_OneRec therefore contributes only the fields that pColType also declares.
            For Each fi As FieldInfo In pColType.GetFields(BindingFlags.Public Or BindingFlags.Instance)
                ' Excluded names never become columns, whatever the source holds.
                If Array.IndexOf(pExclude, fi.Name) >= 0 Then Continue For
                Dim val As Object
                If dr IsNot Nothing Then
                    ' A column the DataRow lacks is left out of the INSERT, not inserted as NULL.
                    If Not dr.Table.Columns.Contains(fi.Name) Then Continue For
                    val = dr(fi.Name)
                Else
                    Dim src As FieldInfo = pRec.GetType().GetField(fi.Name, BindingFlags.Public Or BindingFlags.Instance)
                    ' A field missing on pRec's own type is likewise left out.
                    If src Is Nothing Then Continue For
                    val = src.GetValue(pRec)
                End If
                cols.Add(fi.Name)
                prms.Add("@" & fi.Name)
                ' prms holds name/value pairs in the shape setParams expects.
                prms.Add(val)
            Next
            ' Example: fields A, B and C with B excluded give "INSERT INTO T (A, C) VALUES (@A,
            ' @C)".
            Dim sql As String = "INSERT INTO " & pTable & " (" & String.Join(", ", cols.ToArray()) & _
                                ") VALUES (@" & String.Join(", @", cols.ToArray()) & ")"
            Return execSQL(db, sql, prms.ToArray())
        End Function

        ''' <summary>
        ''' DataRow の値を同名の Public フィールドに写したレコードを作る (NULL の列は初期値のまま)
        ''' </summary>
        ''' <param name="pType">レコードの型</param>
        ''' <param name="pRow">行 (Nothing なら Nothing を返す)</param>
        Friend Shared Function getRecFromDataRow(ByVal pType As Type, ByVal pRow As DataRow) As Object
            ' A Nothing row returns Nothing without creating a record.
            If pRow Is Nothing Then Return Nothing
            ' Activator.CreateInstance needs pType to have a public parameterless constructor.
            Dim rec As Object = Activator.CreateInstance(pType)
            For Each fi As FieldInfo In pType.GetFields(BindingFlags.Public Or BindingFlags.Instance)
                ' Columns that are absent or DBNull leave the field at its initial value.
                If Not pRow.Table.Columns.Contains(fi.Name) OrElse IsDBNull(pRow(fi.Name)) Then Continue For
                ' Convert.ChangeType cannot target Nullable(Of T), so Integer? fields convert to
                ' Integer. Example: a Decimal column holding 5 goes into an Integer? field as 5. A
                ' value that cannot be converted throws.
                Dim t As Type = If(Nullable.GetUnderlyingType(fi.FieldType), fi.FieldType)
                fi.SetValue(rec, Convert.ChangeType(pRow(fi.Name), t))
            Next
            Return rec
        End Function

        ''' <summary>
        ''' 最大値を取得する (SQL は MAX_NO 列を返す。NULL なら 0)
        ''' </summary>
        Friend Shared Function getMaxNo(ByVal db As XCM.clsDB, ByVal pSQL As String, _
                                        ByVal ParamArray pParams() As Object) As Integer
            Dim dt As DataTable = getTable(db, pSQL, pParams)
            ' Returns 0 when the result has no rows or MAX_NO is NULL, as with MAX over an empty
            ' set.
            If dt.Rows.Count = 0 OrElse IsDBNull(dt.Rows(0)("MAX_NO")) Then Return 0
            ' The SQL must name its column MAX_NO, or the lookup throws.
            Return Convert.ToInt32(dt.Rows(0)("MAX_NO"))
        End Function

        ''' <summary>
        ''' フラグの列の表示 (列名_DSP) を返す SELECT 句の項目 (値は flgDspParams のパラメータ)
        ''' </summary>
        ''' <param name="pAlias">テーブルの別名</param>
        ''' <param name="pCols">フラグの列名</param>
        Friend Shared Function sqlFlgDsp(ByVal pAlias As String, ByVal ParamArray pCols() As String) As String
            ' Each item starts with a comma so it can be appended after existing SELECT items.
            Dim sb As New System.Text.StringBuilder
            For Each col As String In pCols
                ' NULL counts as off through ISNULL. Example: alias "T" and column "X_FLG" give
                ' "…CASE ISNULL(T.X_FLG, @CheckOff) … END AS X_FLG_DSP". The four parameters come
                ' from flgDspParams, so the two must be used together.
                sb.Append(", CASE ISNULL(" & pAlias & "." & col & ", @CheckOff) WHEN @CheckOn THEN @CheckOnDisp ELSE @CheckOffDisp END AS " & col & "_DSP")
            Next
            Return sb.ToString()
        End Function

        ''' <summary>
        ''' パラメータ (名前, 値 の組) にフラグの表示のパラメータ (チェックの値と表示) を加える
        ''' </summary>
        Friend Shared Function flgDspParams(ByVal ParamArray pParams() As Object) As Object()
            ' The caller's pairs are copied first, and the four check parameters are appended
            ' after them.
            Dim ret As New List(Of Object)(pParams)
            Dim offCd As Integer = XCM.clsConst.Enum_CheckBox_Flg.Unchecked
            Dim onCd As Integer = XCM.clsConst.Enum_CheckBox_Flg.Checked
            ' The display texts are looked up by CHK_CD in the check table. A missing code gives
            ' an empty text. Using disposes both the table and the helper.
            Using dt As DataTable = XCM.clsConst.getCheckBox(), com As New clsCom
                ret.AddRange(New Object() {"@CheckOff", offCd, "@CheckOn", onCd, _
                                           "@CheckOffDisp", com.getDtValue(dt, "CHK_CD", "CHK_NM", offCd.ToString()), _
                                           "@CheckOnDisp", com.getDtValue(dt, "CHK_CD", "CHK_NM", onCd.ToString())})
            End Using
            Return ret.ToArray()
        End Function

        ''' <summary>
        ''' レコードまたは DataRow の更新者・更新日時を今の利用者・日時にする
        ''' </summary>
        Friend Shared Sub setUpdInfo(ByVal pRec As Object)
            ' The login ID is read once, so the user and the time are set together.
            Dim userCd As String = XCM.clsSysMst.getLoginId()
            Dim dr As DataRow = TryCast(pRec, DataRow)
            ' For a DataRow, only the columns the table actually has are set.
            If dr IsNot Nothing Then
                If dr.Table.Columns.Contains("LASTUPDUSER_CD") Then dr("LASTUPDUSER_CD") = userCd
                If dr.Table.Columns.Contains("LASTUPD_DT") Then dr("LASTUPD_DT") = Now
                Return
            End If
            ' For a record, the public fields are found by name, and a missing field is skipped.
            Dim fUser As FieldInfo = pRec.GetType().GetField("LASTUPDUSER_CD")
            Dim fDt As FieldInfo = pRec.GetType().GetField("LASTUPD_DT")
            If fUser IsNot Nothing Then fUser.SetValue(pRec, userCd)
            ' Now is local time.
            If fDt IsNot Nothing Then fDt.SetValue(pRec, Now)
        End Sub

        ''' <summary>
        ''' レコードのリストを、指定のフィールドの値 (整数) をキーにした SortedList にする (整数でない値は除く)
        ''' </summary>
        Friend Shared Function getSortedList(ByVal pList As ArrayList, ByVal pKeyField As String) As SortedList
            Dim ret As New SortedList
            For Each rec As Object In pList
                Dim key As Integer
                ' pKeyField must name a public field on every record, otherwise GetField returns
                ' Nothing and GetValue throws.
                Dim val As Object = rec.GetType().GetField(pKeyField).GetValue(rec)
                ' Nothing and non-integer values are skipped. For a duplicate key, the first
                ' record is kept. The result is ordered by integer key ascending.
                If val IsNot Nothing AndAlso Integer.TryParse(val.ToString(), key) AndAlso Not ret.ContainsKey(key) Then ret.Add(key, rec)
            Next
            Return ret
        End Function
#End Region

#Region "破棄"
        ''' <summary>
        ''' There is nothing to release; Dispose only lets callers use Using, as flgDspParams does.
        ''' </summary>
        Public Sub Dispose() Implements IDisposable.Dispose
        End Sub
#End Region

    End Class

End Namespace
