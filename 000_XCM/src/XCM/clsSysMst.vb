Imports System.IO
Imports System.Text

Namespace XCM

    ''' <summary>
    ''' （説明）システム共通情報 (設定、ログ、環境値)
    ''' </summary>
    Public Class clsSysMst

#Region "列挙型"

        ''' <summary>
        ''' ログ出力レベル
        ''' </summary>
        ''' <remarks>
        ''' 値が設定ファイルの LogLevel 以下のログだけを出力する。
        ''' 0:異常 1:運用(操作) 2:詳細(メソッド) 3:デバッグ。同じ意味の別名は同じ値とする。
        ''' </remarks>
        Public Enum logLevel
            ''' <summary>異常</summary>
            Fatal = 0

            ''' <summary>運用(操作・情報)</summary>
            Normal = 1
            ''' <summary>
            ''' All these aliases share the value 1; writeLog prints the number, so the log looks
            ''' the same whichever alias the caller used.
            ''' </summary>
            NormalLevel = 1
            Standard = 1
            eStandard = 1
            INFO = 1
            eInfo = 1
            InfoLvl = 1
            INFO_ = 1
            LOG_INFO = 1
            cllINFO = 1
            COMINF = 1
            情報 = 1
            OPERATION = 1
            eOperationLog = 1
            USER_ACTION = 1
            UI_Process = 1
            CaptionOnly = 1
            SYS_LOG_LV_1 = 1
            START = 1
            eStart = 1

            ''' <summary>詳細(メソッド開始・トレース)</summary>
            TRACE = 2
            ''' <summary>
            ''' Aliases of level 2; a LogLevel of 2 or more in the settings writes them.
            ''' </summary>
            eTRACE = 2
            TRC = 2
            traceL = 2
            TRACE_LEVEL = 2
            logTRACE = 2
            Tracing = 2
            トレース = 2
            Method = 2
            eMethod = 2
            LVMETHOD = 2
            eMethodLog = 2
            eMethodInfo = 2
            eMethodParam = 2
            方法開始 = 2
            Detail = 2
            eDetail = 2
            cDetail = 2
            COMMENT = 2
            Lv2 = 2
            SYS_LOG_LV_2 = 2
            ROUTINE_HISTORY = 2
            VERB = 2
            MTI_D_INF = 2
            _MiddleCategory = 2
            eSelect = 2
            Namespaces = 2
            CFnc01 = 2
            CFnc02 = 2

            ''' <summary>デバッグ</summary>
            DEBUG = 3
            ''' <summary>
            ''' Aliases of level 3, the highest that writeLog keeps; larger values are written as 3.
            ''' </summary>
            eDEBUG = 3
            cDebug = 3
            DBG = 3
            DBG_LEVEL = 3
            debugL = 3
            DebugLevel = 3
            DEBUGLOG = 3
            DebugLvl = 3
            DEBUG_ = 3
            DEBUG_HISTORY = 3
            DEBUG_INFO = 3
            DEBUG_LEVEL = 3
            levelDebug = 3
            cllDEBUG = 3
            _Debug = 3
            デバッグ = 3
            eDebugStart = 3
            DEVELOP = 3
            eDevelopment = 3
            eDIAG = 3
            FineST = 3
            All_FineST = 3
            VB6 = 3
        End Enum

        ''' <summary>非同期読込の状態 (ICD10・ICD9CM マスタ)</summary>
        Public Enum Enum_AsyncStatus
            ''' <summary>未実行</summary>
            eNone = 0
            ''' <summary>
            ''' Aliases of 0, the initial status of both master loads.
            ''' </summary>
            NoAction = 0
            Notyet = 0
            ''' <summary>完了</summary>
            eComplete = 2
        End Enum

        ''' <summary>DataRow の変更確認結果 (画面の行の入力チェック chkDataRow が答える MsgBoxResult と同じ値)</summary>
        Public Enum GetDataRowCheckResult
            ''' <summary>変更なし (入力が空: Cancel)</summary>
            eNO_CHANGE = MsgBoxResult.Cancel
            ''' <summary>変更あり (チェックを通った: Yes)</summary>
            eCHANGE = MsgBoxResult.Yes
            ''' <summary>キー重複</summary>
            ePK_DUPLICATED = MsgBoxResult.Retry
            ''' <summary>エラー (No)</summary>
            eERROR = MsgBoxResult.No
        End Enum

#End Region

#Region "定数"
        ''' <summary>分娩情報の処理ログのレベル</summary>
        Public Const BP002 As logLevel = logLevel.DEBUG
        ''' <summary>デバッグ (LEVEL_INFO と足して使う箇所もある。デバッグより大きい値はデバッグとして出す)</summary>
        Public Const LEVEL_DEBUG As logLevel = logLevel.DEBUG
        ''' <summary>情報</summary>
        Public Const LEVEL_INFO As logLevel = logLevel.INFO
#End Region

#Region "設定"

        ''' <summary>設定ファイルの内容 (初回参照時に読み込む)</summary>
        Public Shared ReadOnly Property ctlConfigData As clsConfigData
            Get
                ' Loaded on first read and kept for the life of the process, so later edits to the
                ' settings file are not seen.
                If _ctlConfigData Is Nothing Then _ctlConfigData = clsConfigData.Load()
                Return _ctlConfigData
            End Get
        End Property
        Private Shared _ctlConfigData As clsConfigData

        ''' <summary>環境マスタの値 (初回参照時に XTM_ENV から読み込む)</summary>
        Public Shared ReadOnly Property ctlEnvData As datEnv
            Get
                ' The environment master is read once on first access and reused by every later
                ' caller.
                If _ctlEnvData Is Nothing Then
                    Dim env As New datEnv
                    env.Load()
                    _ctlEnvData = env
                End If
                Return _ctlEnvData
            End Get
        End Property
        Private Shared _ctlEnvData As datEnv

        ''' <summary>
        ''' サインインしている利用者IDを取得する
        ''' </summary>
        ''' <returns>利用者ID (XTM_USER.USER_ID)</returns>
        ''' <remarks>起動時に setLoginId で指定された値、無ければ設定ファイルの LoginUserId。</remarks>
        Public Shared Function getLoginId() As String
            ' An empty id counts as unset, so setLoginId("") falls back to LoginUserId from the
            ' settings.
            If String.IsNullOrEmpty(_loginId) Then Return ctlConfigData.LoginUserId
            Return _loginId
        End Function

        ''' <summary>
        ''' サインインしている利用者IDを設定する (起動引数で指定された場合)
        ''' </summary>
        Public Shared Sub setLoginId(ByVal pUserId As String)
            _loginId = pUserId
            ' Clears the cached name so that getLoginName looks up the new id.
            _loginName = Nothing
        End Sub
        Private Shared _loginId As String = Nothing

        ''' <summary>起動引数の利用者指定</summary>
        Public Const CST_ARG_USER As String = "/user:"

        ''' <summary>
        ''' 起動引数の利用者指定 (/user:利用者ID) でサインインし、それ以外の起動引数を返す
        ''' </summary>
        ''' <param name="args">起動引数</param>
        ''' <returns>利用者指定を除いた起動引数 (順はそのまま)</returns>
        Public Shared Function setLoginArgs(ByVal args As String()) As List(Of String)
            Dim lstArg As New List(Of String)
            For Each strArg As String In args
                ' The prefix check ignores case, so "/USER:abc" signs in as "abc"; with several
                ' such arguments the last one wins, and "/user:" alone falls back to the settings.
                If strArg.StartsWith(CST_ARG_USER, StringComparison.OrdinalIgnoreCase) Then
                    setLoginId(strArg.Substring(CST_ARG_USER.Length))
                Else
                    ' Other arguments are kept in their original order for getStartForm.
                    lstArg.Add(strArg)
                End If
            Next
            Return lstArg
        End Function

        ''' <summary>
        ''' プログラムの起動画面を開き、閉じるまで動かす (各プログラムの Sub Main から)
        ''' </summary>
        ''' <param name="pAssemblyName">プログラム名 (ログとメッセージの見出し)</param>
        ''' <param name="pSystemName">システム名 (ログ)</param>
        ''' <param name="pUsage">起動引数が正しくないときに示す使い方</param>
        ''' <param name="args">起動引数</param>
        ''' <param name="getStartForm">起動引数から起動画面を作る (引数が正しくない場合は Nothing)</param>
        Public Shared Sub runStartForm(ByVal pAssemblyName As String, ByVal pSystemName As String, ByVal pUsage As String, _
                                       ByVal args As String(), ByVal getStartForm As Func(Of String(), Form))
            ' Called before any form is created, since visual styles must be enabled before
            ' controls are made.
            Application.EnableVisualStyles()

            Dim frm As Form = Nothing
            Try
                ' Exceptions thrown while building the form reach the Catch, which logs them at
                ' level 0 and shows the message.
                frm = getStartForm(args)
                If frm Is Nothing Then
                    MessageBox.Show("起動引数が正しくありません。" & vbNewLine & pUsage, _
                                    pAssemblyName, MessageBoxButtons.OK, MessageBoxIcon.Error)
                    ' Exit code 1 marks both bad arguments and unhandled errors; a normal close
                    ' leaves the default code.
                    Environment.ExitCode = 1
                    Exit Sub
                End If

                ' The login id is read after getStartForm, so a login set while building the form
                ' appears in this line.
                logEx(logLevel.Info, pAssemblyName, "modMain", "Main", pSystemName, "起動", _
                      frm.Name & " 起動 利用者:" & getLoginId())
                ' Blocks until the start form closes.
                Application.Run(frm)

            Catch ex As Exception
                logEx(logLevel.Fatal, pAssemblyName, "modMain", "Main", pSystemName, "起動", ex.ToString)
                MessageBox.Show(ex.Message, pAssemblyName, MessageBoxButtons.OK, MessageBoxIcon.Error)
                Environment.ExitCode = 1
            Finally
                ' Once created, the form is disposed in every path, including an exception thrown
                ' inside Application.Run.
                If frm IsNot Nothing Then frm.Dispose()
            End Try
        End Sub

        ''' <summary>
        ''' サインインしている利用者名を取得する (XTM_USER.USER_NM)
        ''' </summary>
        Public Shared Function getLoginName() As String
            ' Cached after the first lookup; a missing user or a null name caches String.Empty, so
            ' no further query runs until setLoginId clears the cache.
            If _loginName Is Nothing Then
                Dim dt As New DataTable
                Using db As New clsDB(ctlConfigData, False)
                    db.setSQLDa("SELECT USER_NM FROM XTM_USER WHERE USER_ID = @USER_ID")
                    db.setParamDa("@USER_ID", 5)
                    db.setValDa("@USER_ID", getLoginId())
                    db.execQueryDa(dt)
                End Using
                If dt.Rows.Count > 0 AndAlso Not IsDBNull(dt.Rows(0)("USER_NM")) Then
                    _loginName = CStr(dt.Rows(0)("USER_NM"))
                Else
                    _loginName = String.Empty
                End If
            End If
            Return _loginName
        End Function
        Private Shared _loginName As String = Nothing


#End Region

#Region "マスタ (画面間で共有)"
        ''' <summary>ICD10 マスタ (MEN010F010 の起動時に非同期で読む)</summary>
        Public Shared dtICD10 As DataTable = Nothing
        ''' <summary>ICD9CM マスタ (MEN010F010 の起動時に非同期で読む)</summary>
        Public Shared dtICD9CM As DataTable = Nothing
        ''' <summary>ICD10 マスタの読込状態</summary>
        Public Shared ICD10Status As Enum_AsyncStatus = Enum_AsyncStatus.eNone
        ''' <summary>ICD9CM マスタの読込状態</summary>
        Public Shared ICD9CMStatus As Enum_AsyncStatus = Enum_AsyncStatus.eNone
#End Region

#Region "ログ"

        ''' <summary>
        ''' Serializes appends from several threads so lines do not interleave in the day's file.
        ''' </summary>
        Private Shared ReadOnly _logLock As New Object

        ''' <summary>
        ''' ログを出力する
        ''' </summary>
        ''' <param name="pLevel">ログ出力レベル</param>
        ''' <param name="pClassName">クラス名 (画面ID)</param>
        ''' <param name="pMethodName">メソッド名</param>
        ''' <param name="pMessage">メッセージ</param>
        ''' <remarks>設定ファイルの LogDir に日付ごとのファイル (yyyyMMdd.log) を作る。</remarks>
        Public Shared Sub log(ByVal pLevel As logLevel, ByVal pClassName As String, ByVal pMethodName As String, ByVal pMessage As String)
            ' Class, method and message go out as tab-separated fields after writeLog's own
            ' prefix.
            writeLog(pLevel, String.Join(vbTab, New String() {pClassName, pMethodName, pMessage}))
        End Sub

        ''' <summary>
        ''' ログを出力する (業務名・機能名つき)
        ''' </summary>
        ''' <param name="pLevel">ログ出力レベル</param>
        ''' <param name="pAssemblyName">アセンブリ名</param>
        ''' <param name="pClassName">クラス名</param>
        ''' <param name="pMethodName">メソッド名</param>
        ''' <param name="pSystemName">業務名</param>
        ''' <param name="pFunctionName">機能名</param>
        ''' <param name="pMessage">メッセージ</param>
        Public Shared Sub logEx(ByVal pLevel As logLevel, ByVal pAssemblyName As String, ByVal pClassName As String, _
                                ByVal pMethodName As String, ByVal pSystemName As String, ByVal pFunctionName As String, _
                                ByVal pMessage As String)
            ' Assembly and class are joined with a dot, e.g. "MyApp.modMain", followed by the
            ' method, system and function names.
            writeLog(pLevel, String.Join(vbTab, New String() {pAssemblyName & "." & pClassName, pMethodName, pSystemName, pFunctionName, pMessage}))
        End Sub

        ''' <summary>
        ''' ログファイルへ1行書き込む
        ''' </summary>
        Private Shared Sub writeLog(ByVal pLevel As logLevel, ByVal pText As String)
            Try
                Dim conf As clsConfigData = ctlConfigData
                ' Levels above DEBUG are clamped to 3, so LEVEL_DEBUG + LEVEL_INFO (4) is filtered
                ' and written as 3.
                Dim lv As Integer = Math.Min(CInt(pLevel), CInt(logLevel.DEBUG))
                ' Example: with LogLevel 1, levels 0 and 1 are written, while TRACE (2) and DEBUG
                ' (3) are skipped before the lock is taken.
                If lv > conf.LogLevel Then Exit Sub
                SyncLock _logLock
                    ' CreateDirectory does nothing when the folder exists, so it can run on every
                    ' write.
                    Directory.CreateDirectory(conf.LogDir)
                    ' One file per local date, named when the line is written, so lines written
                    ' after midnight go into the next day's file.
                    Dim path As String = System.IO.Path.Combine(conf.LogDir, Now.ToString("yyyyMMdd") & ".log")
                    ' Line layout: timestamp to milliseconds, clamped level number, login id, then
                    ' the caller's text; appended in UTF-8 and ended with CRLF.
                    File.AppendAllText(path, String.Join(vbTab, New String() {Now.ToString("yyyy/MM/dd HH:mm:ss.fff"), lv.ToString, getLoginId(), pText}) & vbCrLf, Encoding.UTF8)
                End SyncLock
            Catch ex As Exception
                ' ログが書けないことで業務を止めない
                Debug.WriteLine(ex.Message)
            End Try
        End Sub

#End Region

    End Class

End Namespace
