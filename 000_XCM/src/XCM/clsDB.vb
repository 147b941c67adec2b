Imports System.Data.Common
Imports System.Globalization
Imports System.Reflection
Imports System.Text.RegularExpressions

Namespace XCM

    ''' <summary>
    ''' （説明）データベースアクセスクラス
    ''' </summary>
    ''' <remarks>
    ''' ADO.NET のプロバイダモデルで SQL Server に接続する。プロバイダ (DbProviderFactory の型名) と
    ''' 接続文字列は設定ファイル (clsSysMst.ctlConfigData) から取る。
    ''' ・setSQL / setSQLDa で SQL を設定し (パラメータはクリア)、setParam で宣言、setVal で値を設定する。
    ''' ・パラメータは値の実行時の型で渡す (列挙型は Int32)。宣言の型は値が DBNull のときだけ使う。
    ''' ・execQuery は行を指定の型の Public フィールド/プロパティへ名前で写し、execQueryDa は DataTable に読む。
    ''' ・ctlTran(0=開始, 1=確定, 2=取消) でトランザクションを制御し、statTran で開始中かを返す。
    ''' </remarks>
    Public Class clsDB
        Implements IDisposable

#Region "列挙型"
        ''' <summary>パラメータ型 (宣言用。値が DBNull のときの型になる: 0=数値, 2=日付, 3=小数, 5=文字)</summary>
        Public Enum SqlDBType
            ''' <summary>
            ''' toDbType classifies an enum by its member name, not its number. Names containing
            ''' CHAR, STR or TEXT give String; DATE, TIME or exactly DT give DateTime; anything else
            ''' gives Decimal. So Int and BigInt both give Decimal, DateTime and TimeStamp both give
            ''' DateTime, and VarChar gives String. The names and numbers of these enums agree on
            ''' that mapping.
            ''' </summary>
            Int = 0
            BigInt = 0
            [Decimal] = 3
            VarChar = 5
            DateTime = 2
            TimeStamp = 2
        End Enum
        ''' <summary>パラメータ型</summary>
        Public Enum PARAMTYPE
            NUMBER = 0
            DATETIME = 2
            VARCHAR = 5
        End Enum
        ''' <summary>パラメータ型</summary>
        Public Enum PARAM_TYPE
            NUMBER_TYPE = 0
            DATE_TYPE = 2
            STRING_TYPE = 5
        End Enum
        ''' <summary>パラメータ型</summary>
        Public Enum enmDbType
            Int = 0
            DateTime = 2
            VarChar = 5
        End Enum
        ''' <summary>パラメータ型</summary>
        Public Enum DBDataType
            DB_NUMERIC = 0
            DB_INTEGER = 0
            DB_DATE = 2
            DB_STRING = 5
            DB_TEXT = 5
        End Enum
        ''' <summary>パラメータ型</summary>
        Public Enum emVarType
            [String] = 5
        End Enum

        ''' <summary>トランザクション制御 (0=開始, 1=確定, 2=取消)</summary>
        Public Enum enum_TRType
            ''' <summary>
            ''' All transaction enums in this file use 0/1/2, the cases of ctlTran, so any of them
            ''' converted to Integer starts, commits or rolls back.
            ''' </summary>
            eBEGIN = 0
            eCommit = 1
            eRollBack = 2
        End Enum
        ''' <summary>トランザクション制御</summary>
        Public Enum enmTranCtl
            Begin = 0
            ''' <summary>
            ''' [End] (1) commits and Abort (2) rolls back.
            ''' </summary>
            [End] = 1
            Abort = 2
        End Enum
        ''' <summary>トランザクション制御</summary>
        Public Enum enumTranCtl
            eBegin = 0
            eCommit = 1
            ''' <summary>
            ''' eRoleBack (2) selects rollback in ctlTran.
            ''' </summary>
            eRoleBack = 2
        End Enum
        ''' <summary>トランザクション制御</summary>
        Public Enum Enum_TranCtl
            eBegin = 0
            eCommit = 1
            eRollback = 2
        End Enum
        ''' <summary>トランザクション制御</summary>
        Public Enum Enum_TranMode
            eBegin = 0
            eCommit = 1
            eRollback = 2
        End Enum
        ''' <summary>トランザクション制御</summary>
        Public Enum Enum_Tran
            eBegin = 0
            eCommit = 1
            eRollBack = 2
        End Enum
        ''' <summary>トランザクション制御</summary>
        Public Enum Enum_TRANACT
            BEGIN = 0
            COMMIT = 1
            ROLLBACK = 2
        End Enum
        ''' <summary>トランザクション制御</summary>
        Public Enum Enum_CTL_TRAN
            eSTART = 0
            eCOMMIT = 1
            eROLLBACK = 2
        End Enum
        ''' <summary>トランザクション制御</summary>
        Public Enum Enum_CBAT
            eTranbegin = 0
            eTrancommit = 1
            eTranrollback = 2
        End Enum
        ''' <summary>トランザクション制御</summary>
        Public Enum TransactionAction
            DB_TRAN_START = 0
            DB_TRAN_COMMIT = 1
            DB_TRAN_ROLLBACK = 2
        End Enum
        ''' <summary>トランザクション制御</summary>
        Public Enum TransactionCtl
            begin = 0
            commit = 1
            rollback = 2
        End Enum
        ''' <summary>トランザクション制御</summary>
        Public Enum TRAN_SW
            Tran_Begin = 0
            Tran_Commit = 1
            Tran_Rollback = 2
        End Enum
        ''' <summary>トランザクション制御</summary>
        Public Enum CTL
            START = 0
            COMMIT = 1
            ROLLBACK = 2
        End Enum
        ''' <summary>トランザクション制御</summary>
        Public Enum ACTION
            BEGIN = 0
            COMMIT = 1
            ROLLBACK = 2
        End Enum
#End Region

#Region "内部クラス"
        ''' <summary>パラメータ (宣言の型と値)</summary>
        Private Class clsParam
            Public Name As String
            ''' <summary>
            ''' This is typed Object so that it can hold an enum member or a plain integer code;
            ''' toDbType handles both forms.
            ''' </summary>
            Public DeclaredType As Object
            ''' <summary>
            ''' The DBNull default means a parameter that is declared but never set is sent as NULL
            ''' with its declared type.
            ''' </summary>
            Public Value As Object = DBNull.Value
        End Class
#End Region

#Region "変数"
        ''' <summary>プロバイダ (型名ごとに一つ)</summary>
        Private Shared _factories As New Dictionary(Of String, DbProviderFactory)
        Private _factory As DbProviderFactory
        Private _con As DbConnection
        ''' <summary>
        ''' _tran is not Nothing only while a transaction begun by ctlTran(0) is open, and
        ''' createCommand attaches it to each command.
        ''' </summary>
        Private _tran As DbTransaction
        Private _sql As String = ""
        ''' <summary>
        ''' The parameter list is emptied by every setSQL.
        ''' </summary>
        Private _params As New List(Of clsParam)
        Private _logOut As Boolean
        Private _disposed As Boolean
#End Region

#Region "コンストラクタ・破棄"
        ''' <summary>
        ''' 設定のプロバイダと接続文字列で接続を開く
        ''' </summary>
        ''' <param name="pConfig">設定 (clsSysMst.ctlConfigData)</param>
        ''' <param name="pLogOut">SQL をトレースに出力するか</param>
        Public Sub New(ByVal pConfig As clsConfigData, Optional ByVal pLogOut As Boolean = False)
            _logOut = pLogOut
            ' The factory is resolved before the connection is created and opened, so the
            ' constructor returns with an open connection that only Dispose closes.
            _factory = getFactory(pConfig.DbProviderFactory)
            _con = _factory.CreateConnection()
            _con.ConnectionString = pConfig.ConnectionString
            _con.Open()
        End Sub

        ''' <summary>
        ''' プロバイダを得る (型名から Type.GetType し、その Shared フィールド Instance)
        ''' </summary>
        Private Shared Function getFactory(ByVal pTypeName As String) As DbProviderFactory
            ' Holding the lock makes the lookup and the insert one step, so two threads that
            ' create the first clsDB together do not both write to the Dictionary.
            SyncLock _factories
                Dim ret As DbProviderFactory = Nothing
                If _factories.TryGetValue(pTypeName, ret) Then Return ret
                ' Passing True makes an unresolvable name throw instead of returning Nothing.
                ' Without an assembly-qualified name, Type.GetType only searches the calling
                ' assembly and mscorlib.
                Dim fi As FieldInfo = Type.GetType(pTypeName, True).GetField("Instance", BindingFlags.Public Or BindingFlags.Static)
                ' Instance is a static field, so GetValue takes Nothing as its target.
                ret = DirectCast(fi.GetValue(Nothing), DbProviderFactory)
                _factories(pTypeName) = ret
                Return ret
            End SyncLock
        End Function

        ''' <summary>
        ''' 破棄 (確定していないトランザクションは取り消す)
        ''' </summary>
        Public Sub Dispose() Implements IDisposable.Dispose
            ' A second Dispose returns at once.
            If _disposed Then Return
            _disposed = True
            ' The Finally block disposes the connection even if the rollback throws.
            Try
                If _tran IsNot Nothing Then
                    _tran.Rollback()
                    _tran.Dispose()
                    _tran = Nothing
                End If
            Finally
                If _con IsNot Nothing Then
                    _con.Dispose()
                    _con = Nothing
                End If
            End Try
            GC.SuppressFinalize(Me)
        End Sub
#End Region

#Region "SQL・パラメータ"
        ''' <summary>SQL を設定する (パラメータはクリア)</summary>
        Public Sub setSQL(ByVal pSQL As String, Optional ByVal pLogOut As Boolean = False)
            ' Because the parameters are cleared here, setSQL must come before setParam and
            ' setVal, or their declarations and values are lost.
            _sql = pSQL
            _params.Clear()
            If pLogOut OrElse _logOut Then Trace.WriteLine("clsDB.setSQL: " & pSQL)
        End Sub
        ''' <summary>SQL を設定する (DataTable 取得用)</summary>
        Public Sub setSQLDa(ByVal pSQL As String, Optional ByVal pLogOut As Boolean = False)
            ' This behaves exactly like setSQL; the Da suffix changes nothing.
            setSQL(pSQL, pLogOut)
        End Sub

        ''' <summary>パラメータを宣言する</summary>
        ''' <param name="pName">パラメータ名 (@XXX)</param>
        ''' <param name="pType">型 (列挙型または 0=数値, 2=日付, 3=小数, 5=文字)。値が DBNull のときだけ使う</param>
        Public Sub setParam(ByVal pName As String, Optional ByVal pType As Object = Nothing)
            Dim p As clsParam = findParam(pName)
            If p Is Nothing Then
                p = New clsParam With {.Name = pName}
                _params.Add(p)
            End If
            ' Declaring a name again keeps its current value and replaces only the type.
            p.DeclaredType = pType
        End Sub
        ''' <summary>パラメータを宣言する (DataTable 取得用)</summary>
        Public Sub setParamDa(ByVal pName As String, Optional ByVal pType As Object = Nothing)
            setParam(pName, pType)
        End Sub

        ''' <summary>パラメータに値を設定する</summary>
        ''' <param name="pName">パラメータ名 (@XXX)</param>
        ''' <param name="pValue">値 (Nothing・省略は NULL)</param>
        ''' <param name="pEmptyIsNull">空文字を NULL にするか</param>
        Public Sub setVal(ByVal pName As String, Optional ByVal pValue As Object = Nothing, Optional ByVal pEmptyIsNull As Boolean = True)
            ' A setVal without a prior setParam declares the parameter with no type, so a NULL
            ' value is then sent as DbType.String.
            Dim p As clsParam = findParam(pName)
            If p Is Nothing Then
                ' 宣言なしの設定はここで宣言する
                p = New clsParam With {.Name = pName}
                _params.Add(p)
            End If
            ' The value is converted when it is set, not when the command runs.
            p.Value = toDbValue(pValue, pEmptyIsNull)
        End Sub
        ''' <summary>パラメータに値を設定する (DataTable 取得用)</summary>
        Public Sub setValDa(ByVal pName As String, Optional ByVal pValue As Object = Nothing, Optional ByVal pEmptyIsNull As Boolean = True)
            setVal(pName, pValue, pEmptyIsNull)
        End Sub

        Private Function findParam(ByVal pName As String) As clsParam
            For Each p As clsParam In _params
                If String.Equals(p.Name, pName, StringComparison.OrdinalIgnoreCase) Then Return p
            Next
            Return Nothing
        End Function

        ''' <summary>
        ''' 値を DB に渡す形にする (Nothing・日付の初期値 → DBNull、列挙型 → Int32、Char → String)
        ''' </summary>
        Private Shared Function toDbValue(ByVal pValue As Object, ByVal pEmptyIsNull As Boolean) As Object
            If pValue Is Nothing OrElse TypeOf pValue Is DBNull Then Return DBNull.Value
            ' 日付の未設定 (Nothing を代入した Date) は NULL
            If TypeOf pValue Is Date AndAlso CDate(pValue) = Date.MinValue Then Return DBNull.Value
            ' Enum members are sent as their number, for example clsConst.Enum_Chk.eTrue becomes
            ' Int32 1.
            If TypeOf pValue Is [Enum] Then Return Convert.ToInt32(pValue, CultureInfo.InvariantCulture)
            If TypeOf pValue Is Char Then Return pValue.ToString()
            ' By default "" becomes NULL. Pass pEmptyIsNull = False to send an empty string. A
            ' string of spaces is not empty and is sent unchanged.
            If pEmptyIsNull AndAlso TypeOf pValue Is String AndAlso CStr(pValue).Length = 0 Then Return DBNull.Value
            Return pValue
        End Function

        ''' <summary>
        ''' 宣言の型から DBNull のときの DbType を決める
        ''' </summary>
        Private Shared Function toDbType(ByVal pType As Object) As DbType
            ' An undeclared parameter that is NULL goes as String.
            If pType Is Nothing Then Return DbType.String
            If TypeOf pType Is [Enum] Then
                Dim nm As String = pType.ToString().ToUpperInvariant()
                ' The names are tested in order, so CHAR/STR/TEXT wins over DATE/TIME. For
                ' example, DBDataType.DB_STRING gives String and PARAM_TYPE.DATE_TYPE gives
                ' DateTime.
                If nm.Contains("CHAR") OrElse nm.Contains("STR") OrElse nm.Contains("TEXT") Then Return DbType.String
                If nm.Contains("DATE") OrElse nm.Contains("TIME") OrElse nm = "DT" Then Return DbType.DateTime
                Return DbType.Decimal
            End If
            ' A plain code follows the numbers: 5 gives String, 2 gives DateTime, and 0, 3 or any
            ' other number gives Decimal. A non-numeric object throws from ToInt32.
            Select Case Convert.ToInt32(pType, CultureInfo.InvariantCulture)
                Case 5 : Return DbType.String
                Case 2 : Return DbType.DateTime
                Case Else : Return DbType.Decimal
            End Select
        End Function
#End Region

#Region "実行"
        ''' <summary>
        ''' 設定した SQL とパラメータでコマンドを作る
        ''' </summary>
        Private Function createCommand() As DbCommand
            ' Dispose sets _con to Nothing, so any execute call after Dispose throws here.
            If _con Is Nothing Then Throw New ObjectDisposedException("clsDB")
            Dim cmd As DbCommand = _con.CreateCommand()
            cmd.CommandText = _sql
            ' Outside a transaction _tran is Nothing and the command runs on its own.
            cmd.Transaction = _tran
            For Each p As clsParam In _params
                ' SQL に現れないパラメータは渡さない
                If Not Regex.IsMatch(_sql, Regex.Escape(p.Name) & "(?![\w@$#])", RegexOptions.IgnoreCase) Then Continue For
                Dim dp As DbParameter = cmd.CreateParameter()
                dp.ParameterName = p.Name
                ' Only NULL values get an explicit DbType. Other values let the provider infer the
                ' type from the value's runtime type.
                If TypeOf p.Value Is DBNull Then dp.DbType = toDbType(p.DeclaredType)
                dp.Value = p.Value
                cmd.Parameters.Add(dp)
            Next
            ' This line logs when the instance flag is set, and execQuery and execNonQuery log
            ' again when their own pLogOut is True.
            If _logOut Then Trace.WriteLine("clsDB.exec: " & _sql)
            Return cmd
        End Function

        ''' <summary>
        ''' 検索し、各行を指定の型のインスタンスにしてリストに追加する
        ''' </summary>
        ''' <param name="pType">行の型 (Public フィールド/プロパティへ列名で写す)</param>
        ''' <param name="pList">追加先</param>
        ''' <param name="pLogOut">SQL をトレースに出力するか</param>
        ''' <returns>取得件数</returns>
        Public Function execQuery(ByVal pType As Type, ByVal pList As IList, Optional ByVal pLogOut As Boolean = False) As Long
            Dim cnt As Long = 0
            If pLogOut Then Trace.WriteLine("clsDB.execQuery: " & _sql)
            Using cmd As DbCommand = createCommand()
                Using rd As DbDataReader = cmd.ExecuteReader()
                    ' 列ごとの写し先 (フィールドかプロパティ、無ければ Nothing)
                    Dim members(rd.FieldCount - 1) As MemberInfo
                    ' Matching ignores case, so a column PATIENT_ID fills a field named
                    ' Patient_Id.
                    Const flg As BindingFlags = BindingFlags.Public Or BindingFlags.Instance Or BindingFlags.IgnoreCase
                    For i As Integer = 0 To rd.FieldCount - 1
                        Dim nm As String = rd.GetName(i)
                        Dim fi As FieldInfo = pType.GetField(nm, flg)
                        ' ReadOnly fields cannot be set and are skipped, and a writable property
                        ' of the same name is tried instead.
                        If fi IsNot Nothing AndAlso Not fi.IsInitOnly Then
                            members(i) = fi
                        Else
                            Dim pi As PropertyInfo = pType.GetProperty(nm, flg)
                            ' Indexers and read-only properties are skipped. A column with no
                            ' match stays Nothing and is ignored for every row.
                            If pi IsNot Nothing AndAlso pi.CanWrite AndAlso pi.GetIndexParameters().Length = 0 Then members(i) = pi
                        End If
                    Next
                    While rd.Read()
                        ' Passing True allows a non-public parameterless constructor. A type with
                        ' no parameterless constructor throws here.
                        Dim rec As Object = Activator.CreateInstance(pType, True)
                        For i As Integer = 0 To rd.FieldCount - 1
                            ' A NULL column leaves the member at the value the constructor gave
                            ' it.
                            If members(i) Is Nothing OrElse rd.IsDBNull(i) Then Continue For
                            If TypeOf members(i) Is FieldInfo Then
                                Dim fi As FieldInfo = DirectCast(members(i), FieldInfo)
                                fi.SetValue(rec, convertTo(rd.GetValue(i), fi.FieldType))
                            Else
                                Dim pi As PropertyInfo = DirectCast(members(i), PropertyInfo)
                                pi.SetValue(rec, convertTo(rd.GetValue(i), pi.PropertyType), Nothing)
                            End If
                        Next
                        ' pList is not cleared, so rows are appended to what it already holds. The
                        ' count returned covers only this call.
                        pList.Add(rec)
                        cnt += 1
                    End While
                End Using
            End Using
            Return cnt
        End Function

        ''' <summary>
        ''' 値を写し先の型に変換する (Nullable は元の型、列挙型は数値から)
        ''' </summary>
        Private Shared Function convertTo(ByVal pValue As Object, ByVal pType As Type) As Object
            ' A Nullable(Of T) target converts to T, and the boxed T is then assigned to the
            ' Nullable member.
            Dim t As Type = If(Nullable.GetUnderlyingType(pType), pType)
            ' An Object target, or a value that is already of the target type, passes through
            ' unconverted.
            If t Is GetType(Object) OrElse t.IsInstanceOfType(pValue) Then Return pValue
            ' Enums convert through their underlying type, for example a Decimal 2 becomes Int32 2
            ' and then clsConst.Enum_Unit.Patient.
            If t.IsEnum Then Return [Enum].ToObject(t, Convert.ChangeType(pValue, [Enum].GetUnderlyingType(t), CultureInfo.InvariantCulture))
            ' The current culture applies here, so a string converted to Date or a number is
            ' parsed by the machine's regional settings.
            Return Convert.ChangeType(pValue, t, CultureInfo.CurrentCulture)
        End Function

        ''' <summary>
        ''' 検索し、DataTable に読み込む (列が無ければ追加する)
        ''' </summary>
        ''' <returns>取得件数</returns>
        Public Function execQueryDa(ByVal pTable As DataTable) As Long
            Dim cnt As Long = 0
            Using cmd As DbCommand = createCommand()
                Using rd As DbDataReader = cmd.ExecuteReader()
                    Dim cols(rd.FieldCount - 1) As DataColumn
                    For i As Integer = 0 To rd.FieldCount - 1
                        Dim nm As String = rd.GetName(i)
                        ' An existing table column is reused only if no earlier result column has
                        ' already claimed it. A second result column with the same name therefore
                        ' goes to the Else branch.
                        If pTable.Columns.Contains(nm) AndAlso Array.IndexOf(cols, pTable.Columns(nm)) < 0 Then
                            cols(i) = pTable.Columns(nm)
                        Else
                            ' 同名の列は 名前1, 名前2 … とする
                            Dim newNm As String = nm
                            Dim n As Integer = 0
                            ' For example, two NM columns read into an empty table: the first adds
                            ' NM, and the second finds NM taken and adds NM1. If the table already
                            ' had NM and NM1, the second column would become NM2.
                            While pTable.Columns.Contains(newNm)
                                n += 1
                                newNm = nm & n.ToString()
                            End While
                            ' New columns take the reader's field type, while reused columns keep
                            ' their existing type, and values are converted on assignment.
                            cols(i) = pTable.Columns.Add(newNm, rd.GetFieldType(i))
                        End If
                    Next
                    ' BeginLoadData suspends notifications, index upkeep and constraint checks
                    ' during the load. EndLoadData in the Finally restores them even if reading
                    ' fails, and can itself throw if a constraint is broken.
                    pTable.BeginLoadData()
                    Try
                        While rd.Read()
                            Dim row As DataRow = pTable.NewRow()
                            For i As Integer = 0 To rd.FieldCount - 1
                                row(cols(i)) = rd.GetValue(i)
                            Next
                            pTable.Rows.Add(row)
                            cnt += 1
                        End While
                    Finally
                        pTable.EndLoadData()
                    End Try
                End Using
            End Using
            ' AcceptChanges marks every row Unchanged, including rows the table held before this
            ' call, so none of them count as added or modified afterwards.
            pTable.AcceptChanges()
            Return cnt
        End Function

        ''' <summary>
        ''' 更新系の SQL を実行する
        ''' </summary>
        ''' <returns>対象件数</returns>
        Public Function execNonQuery(Optional ByVal pLogOut As Boolean = False) As Integer
            If pLogOut Then Trace.WriteLine("clsDB.execNonQuery: " & _sql)
            Using cmd As DbCommand = createCommand()
                ' This returns the provider's affected-row count, which on SQL Server is -1 when
                ' SET NOCOUNT ON is in effect.
                Return cmd.ExecuteNonQuery()
            End Using
        End Function
#End Region

#Region "トランザクション"
        ''' <summary>
        ''' トランザクションを制御する
        ''' </summary>
        ''' <param name="pMode">0=開始, 1=確定, 2=取消 (各列挙型も同じ値)</param>
        ''' <param name="pLogOut">トレースに出力するか</param>
        Public Sub ctlTran(Optional ByVal pMode As Integer = 0, Optional ByVal pLogOut As Boolean = False)
            If pLogOut OrElse _logOut Then Trace.WriteLine("clsDB.ctlTran: " & pMode.ToString())
            Select Case pMode
                Case 0
                    ' A begin while a transaction is already open is ignored, so there is no
                    ' nesting and later commands join the open transaction.
                    If _tran Is Nothing Then _tran = _con.BeginTransaction()
                Case 1
                    ' Commit and rollback with no open transaction do nothing.
                    If _tran IsNot Nothing Then
                        _tran.Commit()
                        _tran.Dispose()
                        _tran = Nothing
                    End If
                Case 2
                    If _tran IsNot Nothing Then
                        _tran.Rollback()
                        _tran.Dispose()
                        _tran = Nothing
                    End If
                Case Else
                    ' Any code other than 0, 1 or 2 throws ArgumentOutOfRangeException.
                    Throw New ArgumentOutOfRangeException("pMode")
            End Select
        End Sub

        ''' <summary>トランザクションを開始中か</summary>
        Public Function statTran() As Boolean
            Return _tran IsNot Nothing
        End Function
#End Region

    End Class

#Region "パラメータ型・トランザクション制御 (名前空間直下で呼ばれる名前)"
    ''' <summary>パラメータ型</summary>
    Public Enum Enum_Data_Type
        ''' <summary>
        ''' Like the nested enums, these are classified by name for NULL values: Numeric gives
        ''' Decimal, VarChar gives String, and MyDB.DT gives DateTime.
        ''' </summary>
        Numeric = 0
        VarChar = 5
    End Enum
    ''' <summary>パラメータ型</summary>
    Public Enum MyDB
        Num = 0
        DT = 2
        [Char] = 5
    End Enum
    ''' <summary>トランザクション制御</summary>
    Public Enum Tran
        ''' <summary>
        ''' The values 0/1/2 match ctlTran's cases.
        ''' </summary>
        BEGIN = 0
        Commit = 1
        Rollback = 2
    End Enum

    ''' <summary>
    ''' （説明）トランザクションを持つ接続 (clsDB と同じ。開始・確定・取消は ctlTran)
    ''' </summary>
    Public Class clsTran
        Inherits clsDB

        Public Sub New(ByVal pConfig As clsConfigData, Optional ByVal pLogOut As Boolean = False)
            ' Constructing a clsTran only opens the connection; no transaction exists until
            ' ctlTran(0) is called.
            MyBase.New(pConfig, pLogOut)
        End Sub
    End Class
#End Region

End Namespace
