Imports XCM

Partial Public NotInheritable Class clsMEN010F060
    Implements IDisposable

#Region "カラム名"
    ''' <summary>
    ''' These strings are the column names of _dtErrMsg. New adds all ten as columns, so changing a
    ''' value here renames that column, and any caller that reads a row by name must change with it.
    ''' </summary>
    Public Const KEY_SERIALNO As String = "SERIAL_NO"
    Public Const KEY_PATIENTNO As String = "PATIENT_NO"
    Public Const KEY_HSP_HISTORYNO As String = "HSP_HISTORY_NO"
    Public Const KEY_CHNO As String = "CH_NO"
    Public Const KEY_INF_SERIALNO As String = "INF_SERIAL_NO"
    Public Const KEY_ERRCD As String = "ERR_CD"
    Public Const KEY_ERR_MESSAGE1 As String = "ERR_MESSAGE1"
    Public Const KEY_ERR_ROWNO As String = "ERR_ROW_NO"
    Public Const KEY_HOST_NM As String = "HOST_NM"
    Public Const KEY_INF_NAME As String = "INF_SERIAL_NAME"
#End Region
#Region "基本情報の情報ページのコンスト"
    ''' <summary>
    ''' Each value is the exact text of a table name. Any code that uses one of these constants
    ''' depends on that text matching the database table name character for character.
    ''' </summary>
    Public Const CNT_TABLE_MTI_MED_COST As String = "MTI_MED_COST"
    Public Const CNT_TABLE_MTI_EMERGENCY As String = "MTI_EMERGENCY"
    Public Const CNT_TABLE_MTI_TEST As String = "MTI_TEST"
    Public Const CNT_TABLE_MTI_CARE As String = "MTI_CARE"
    Public Const CNT_TABLE_MTI_OPE As String = "MTI_OPE"
    Public Const CNT_TABLE_MTI_OTHER_DEPT As String = "MTI_OTHER_DEPT"
    Public Const CNT_TABLE_MTI_DISEASE As String = "MTI_DISEASE"
    Public Const CNT_TABLE_MTI_CB As String = "MTI_CB"
    Public Const CNT_TABLE_MTI_ASST1 As String = "MTI_ASST1"
    Public Const CNT_TABLE_MTI_ASST2 As String = "MTI_ASST2"
    Public Const CNT_TABLE_MTI_PATH As String = "MTI_PATH"
#End Region
#Region "表示名コンスト"
    ''' <summary>
    ''' The trailing number is the data grid row index. 分娩情報 and 分娩児情報 are both marked 10, so from
    ''' _13 on the index is the suffix minus 2, e.g. _15 is row 13.
    ''' </summary>
    Public Const CONST_INFO_NM_01 As String = "基本情報"              'データグリッドIndex=0
    Public Const CONST_INFO_NM_02 As String = "死亡情報（院外）"      '1
    Public Const CONST_INFO_NM_03 As String = "死亡情報（院内）"      '2
    Public Const CONST_INFO_NM_04 As String = "入退院情報"            '3
    Public Const CONST_INFO_NM_05 As String = "科歴情報"              '4
    Public Const CONST_INFO_NM_06 As String = "病名情報"              '5
    Public Const CONST_INFO_NM_07 As String = "手術情報"              '6
    Public Const CONST_INFO_NM_08 As String = "治療処置情報"          '7
    Public Const CONST_INFO_NM_09 As String = "検査情報"              '8
    Public Const CONST_INFO_NM_10 As String = "救命救急情報"          '9
    Public Const CONST_INFO_NM_11 As String = "分娩情報"              '10
    Public Const CONST_INFO_NM_12 As String = "分娩児情報"            '10
    Public Const CONST_INFO_NM_13 As String = "貸出物情報"            '11
    Public Const CONST_INFO_NM_14 As String = "医療費情報"            '12
    Public Const CONST_INFO_NM_15 As String = "パス情報"            '13
#End Region

#Region "メンバー変数定義"
    ''' <summary>
    ''' Holds the error-message rows for this instance. It starts with no columns or rows, and New
    ''' gives it its ten String columns.
    ''' </summary>
    Private _dtErrMsg As New DataTable()
    Private ctlMsg As New XCM.clsMsg
#End Region

#Region "エラー項目としてコントロール名を扱う変数定義"
    ''' <summary>
    ''' Keys are Enum_Control_ID values and a SortedList keeps them in ascending key order, so
    ''' enumerating it visits the controls in enum order. Each key appears at most once.
    ''' </summary>
    Private _slErrControls As New SortedList(Of Enum_Control_ID, String)

    ''' <summary>
    ''' As the Default property it is reached as instance(id) without naming ControlName. A write
    ''' stores, overwrites or removes the name for that key, depending on the value given and on
    ''' whether the key is already present.
    ''' </summary>
    Default Public Property ControlName(ByVal key As Enum_Control_ID) As String
        Get
            ' The ContainsKey test is needed because reading a SortedList by a missing key throws
            ' KeyNotFoundException.
            If _slErrControls.ContainsKey(key) Then
                Return _slErrControls(key)
            End If
            ' Asking for a control ID that was never set, or was cleared, gives Nothing rather
            ' than throwing.
            Return Nothing
        End Get
        Set(ByVal value As String)
            ' An empty or Nothing value removes the entry instead of storing it, so the list never
            ' holds an empty control name.
            Select Case True
                ' Select Case True runs the first Case whose expression is True, so this branch
                ' takes both Nothing and the empty string. For example, setting ControlName(id) =
                ' "" after it held "txtA" leaves no entry for id at all.
                Case String.IsNullOrEmpty(value)
                    If _slErrControls.ContainsKey(key) Then
                        _slErrControls.Remove(key)
                    End If
                Case Else 'IsNot String.IsNullOrEmpty(value)
                    ' Add throws ArgumentException when the key already exists. So an existing key
                    ' is updated through the indexer, and only a new key goes through Add.
                    Select Case _slErrControls.ContainsKey(key)
                        Case True
                            _slErrControls(key) = value
                        Case Else
                            _slErrControls.Add(key, value)
                    End Select
            End Select
        End Set
    End Property
#End Region
#Region "Disposeメソッド No.1D"
    ''' <summary>
    ''' 終了処理を行います。
    ''' </summary>
    Protected disposed As Boolean = False

    Protected Overloads Sub Dispose(ByVal disposing As Boolean)
        ' disposed is set on every call, so a second Dispose has no further effect.
        If Not disposed Then
        End If
        disposed = True
    End Sub

    ''' <summary>
    ''' Runs Dispose(True) once and leaves disposed set to True. It is the method a Using block
    ''' calls when it ends.
    ''' </summary>
    Public Overloads Sub Dispose() Implements IDisposable.Dispose
        ' このコードを変更しないでください。クリーンアップ コードを上の Dispose(ByVal Disposing As Boolean) に記述します。
        Dispose(True)
        ' SuppressFinalize stops the runtime from calling a finalizer for this object once it has
        ' been disposed explicitly.
        GC.SuppressFinalize(Me)
    End Sub

    ''' <summary>
    ''' The field initializers for _dtErrMsg, ctlMsg and _slErrControls run before this body, so
    ''' _dtErrMsg already exists when its columns are added.
    ''' </summary>
    Public Sub New()
#Region "エラーメッセージ用テーブル定義 No.2d"
        ' Columns added by name alone are of type String. Their order here is the order of each
        ' row's ItemArray.
        _dtErrMsg.Columns.Add(KEY_HOST_NM)      '画面名
        _dtErrMsg.Columns.Add(KEY_PATIENTNO)    '患者番号
        _dtErrMsg.Columns.Add(KEY_SERIALNO)     '患者SerialNo
        _dtErrMsg.Columns.Add(KEY_HSP_HISTORYNO)     '入院履歴番号
        _dtErrMsg.Columns.Add(KEY_CHNO)              '科歴番号
        _dtErrMsg.Columns.Add(KEY_INF_NAME)     '情報区分名
        _dtErrMsg.Columns.Add(KEY_INF_SERIALNO)  '情報区分SerialNO
        _dtErrMsg.Columns.Add(KEY_ERRCD)        'エラーコード
        _dtErrMsg.Columns.Add(KEY_ERR_MESSAGE1) 'エラーメッセージ
        ' KEY_ERRCD and KEY_ERR_ROWNO are String columns like the rest, so an error code or row
        ' number is held in the table as text.
        _dtErrMsg.Columns.Add(KEY_ERR_ROWNO)    'エラー行数

#End Region
    End Sub

#End Region

#Region "基本情報取得 No.20d"
    ''' <summary>
    ''' Runs one query for the patient and has execQuery fill alBasicInfo with datBasicInfo objects.
    ''' The patient number arrives as text but is bound to a Decimal parameter.
    ''' </summary>
    Public Function getBasicInfo(ByVal rPatientNo As String) As ArrayList
        Dim alBasicInfo As ArrayList
        ' Holds the value execQuery returns. Only whether it is greater than zero decides between
        ' returning the list and returning Nothing.
        Dim lngRtn As Long

        Try
            ' The list is created here and handed to execQuery, which adds the mapped rows to it.
            ' The same reference is what the caller receives.
            alBasicInfo = New ArrayList

            ' Each call opens and disposes its own clsDB, so no connection is held between calls.
            Using cDB As New clsDB(clsSysMst.ctlConfigData, False)
                ' Every setSQL, setParam, setVal and execQuery call inside this With goes to the
                ' same cDB, and all of them must run before End Using disposes it.
                With cDB
                    ' The subquery reduces MTI_HSP to one row per patient (the latest OUT_HSP_DT),
                    ' so the join never multiplies the basic-info row. A patient with no
                    ' admissions still returns the row, with OUT_HSP_DT null.
                    .setSQL("SELECT XTI_BASICINFO.PATIENT_NO, XTI_BASICINFO.PATIENT_NM,     XTI_BASICINFO.PATIENT_KNM, XTI_BASICINFO.PREVIOUS1_NM,   XTI_BASICINFO.PREVIOUS1_KNM, XTI_BASICINFO.PREVIOUS2_NM,   XTI_BASICINFO.PREVIOUS2_KNM, XTI_BASICINFO.GENDER_CD,      XTI_BASICINFO.BIRTH_DT, XTI_BASICINFO.FIRSTHSPVST_DT, XTI_BASICINFO.LASTHSPVST_DT, XTI_BASICINFO.LASTDEPT_CD, XTI_BASICINFO.LASTLEFTHSP_DT, XTM_GENDER.GENDER_NM,         MTI_HSP.OUT_HSP_DT FROM XTI_BASICINFO  LEFT JOIN XTM_GENDER ON XTI_BASICINFO.GENDER_CD = XTM_GENDER.GENDER_CD LEFT JOIN  (SELECT PATIENT_NO, MAX(OUT_HSP_DT) AS OUT_HSP_DT FROM MTI_HSP WHERE PATIENT_NO = @PATIENT_NO         GROUP BY PATIENT_NO) MTI_HSP   ON XTI_BASICINFO.PATIENT_NO = MTI_HSP.PATIENT_NO WHERE XTI_BASICINFO.PATIENT_NO = @PATIENT_NO", False)
                    ' @PATIENT_NO appears twice in the SQL, inside the MTI_HSP subquery and in the
                    ' outer WHERE. It is still declared and set only once, because one named
                    ' parameter serves every place it occurs.
                    .setParam("@PATIENT_NO", SqlDbType.Decimal)

                    ' Each method here calls setSQL first, then declares each parameter with
                    ' setParam, and only then gives it a value with setVal.
                    .setVal("@PATIENT_NO", rPatientNo)

                    '処理実行
                    lngRtn = .execQuery(GetType(datBasicInfo), alBasicInfo, True)
                    '戻り値判定
                    If lngRtn > 0 Then
                        ' Only a return above zero hands back the list; zero or a negative value
                        ' leads to the Nothing branch.
                        Return alBasicInfo
                    Else
                        ' An empty result gives Nothing, not an empty list, so callers must test
                        ' for Nothing before reading rows.
                        Return Nothing
                    End If
                End With
            End Using
        Catch ex As Exception
            ' Throw with no argument rethrows the same exception and keeps its original stack
            ' trace.
            Throw
        Finally
            ' Return has already taken the list reference before Finally runs, so clearing the
            ' local here does not affect what the caller receives.
            alBasicInfo = Nothing
            ' Both resets run on every exit from the Try, including when an exception is being
            ' rethrown, and neither changes what the caller receives.
            lngRtn = 0
        End Try

    End Function
#End Region
#Region "死亡情報（院外）取得 No.20d"
    ''' <summary>
    ''' rHospital picks which of two queries runs: True keeps deaths whose location fixed code
    ''' equals rLctFixedCd, and False keeps all the others. rHspFixedCd limits both queries to
    ''' patients with a matching admission outcome. Only the True query selects MTI_DEATH.DEATH_DIV,
    ''' but both select DEATH_DIV_NM through the MTM_DEATH_DIV join.
    ''' </summary>
    Public Function getDeathInfo(ByVal rPatientNo As String, ByVal rHspFixedCd As String, ByVal rLctFixedCd As String, ByVal rHospital As Boolean) As ArrayList
        Dim alDeathInfo As ArrayList
        Dim lngRtn As Long

        Try
            alDeathInfo = New ArrayList

            Using cDB As New clsDB(clsSysMst.ctlConfigData, False)
                With cDB
                    ' For example, a death row whose DEATH_LCT_CD has no MTM_DEATH_LCT entry is
                    ' returned only when rHospital is False. Its FIXED_CD is NULL, and a NULL
                    ' fails the equality test of the True query.
                    If rHospital Then
                        ' In-hospital deaths are those whose location fixed code equals
                        ' rLctFixedCd. The outcome filter in the WHERE clause keeps only patients
                        ' with an admission whose outcome fixed code equals rHspFixedCd. MTI_HSP
                        ' is joined on PATIENT_NO alone, so one row comes back per such admission,
                        ' each with that admission's OUT_HSP_DT.
                        .setSQL("SELECT MTI_DEATH.PATIENT_NO, MTI_DEATH.DEATH_DT, MTI_DEATH.DEATH_DIV, MTI_DEATH.AFTER_OPE_DEATH_DIV, MTI_DEATH.DEATH_TIME, MTI_DEATH.DEATH_AGE, MTI_DEATH.DEATH_MONTH_AGE, MTI_DEATH.DEATH_DAY_AGE, XTI_BASICINFO.BIRTH_DT, MTI_HSP.OUT_HSP_DT, MTM_DEATH_LCT.FIXED_CD, MTM_DEATH_DIV.DEATH_DIV_NM, MTM_AFTER_OPE_DEATH_DIV.AFTER_OPE_DEATH_DIV_NM FROM MTI_DEATH LEFT JOIN MTI_HSP ON MTI_DEATH.PATIENT_NO = MTI_HSP.PATIENT_NO LEFT JOIN XTI_BASICINFO ON MTI_DEATH.PATIENT_NO = XTI_BASICINFO.PATIENT_NO LEFT JOIN MTM_DEATH_LCT ON MTI_DEATH.DEATH_LCT_CD = MTM_DEATH_LCT.DEATH_LCT_CD LEFT JOIN MTM_DEATH_DIV ON MTI_DEATH.DEATH_DIV = MTM_DEATH_DIV.DEATH_DIV_CD LEFT JOIN MTM_AFTER_OPE_DEATH_DIV ON MTI_DEATH.AFTER_OPE_DEATH_DIV = MTM_AFTER_OPE_DEATH_DIV.AFTER_OPE_DEATH_DIV_CD LEFT JOIN MTM_OUT_HSP_OUTCOME ON MTI_HSP.OUT_HSP_OUTCOME_CD = MTM_OUT_HSP_OUTCOME.OUT_HSP_OUTCOME_CD WHERE MTI_DEATH.PATIENT_NO = @PATIENT_NO AND MTM_OUT_HSP_OUTCOME.FIXED_CD = @OUT_HSP_OUTCOME_FIXED_CD AND MTM_DEATH_LCT.FIXED_CD = @DEATH_LCT_FIXED_CD", False)
                    Else
                        ' Outside the hospital also covers a death whose location code has no
                        ' matching row, because FIXED_CD is then NULL and "<>" alone would drop
                        ' it.
                        .setSQL("SELECT MTI_DEATH.PATIENT_NO, MTI_DEATH.DEATH_DT, MTI_DEATH.AFTER_OPE_DEATH_DIV, MTI_DEATH.DEATH_TIME, MTI_DEATH.DEATH_AGE, MTI_DEATH.DEATH_MONTH_AGE, MTI_DEATH.DEATH_DAY_AGE, XTI_BASICINFO.BIRTH_DT, MTI_HSP.OUT_HSP_DT, MTM_DEATH_LCT.FIXED_CD, MTM_DEATH_DIV.DEATH_DIV_NM, MTM_AFTER_OPE_DEATH_DIV.AFTER_OPE_DEATH_DIV_NM FROM MTI_DEATH LEFT JOIN MTI_HSP ON MTI_DEATH.PATIENT_NO = MTI_HSP.PATIENT_NO LEFT JOIN XTI_BASICINFO ON MTI_DEATH.PATIENT_NO = XTI_BASICINFO.PATIENT_NO LEFT JOIN MTM_DEATH_LCT ON MTI_DEATH.DEATH_LCT_CD = MTM_DEATH_LCT.DEATH_LCT_CD LEFT JOIN MTM_DEATH_DIV ON MTI_DEATH.DEATH_DIV = MTM_DEATH_DIV.DEATH_DIV_CD LEFT JOIN MTM_AFTER_OPE_DEATH_DIV ON MTI_DEATH.AFTER_OPE_DEATH_DIV = MTM_AFTER_OPE_DEATH_DIV.AFTER_OPE_DEATH_DIV_CD LEFT JOIN MTM_OUT_HSP_OUTCOME ON MTI_HSP.OUT_HSP_OUTCOME_CD = MTM_OUT_HSP_OUTCOME.OUT_HSP_OUTCOME_CD WHERE MTI_DEATH.PATIENT_NO = @PATIENT_NO AND MTM_OUT_HSP_OUTCOME.FIXED_CD = @OUT_HSP_OUTCOME_FIXED_CD AND ( MTM_DEATH_LCT.FIXED_CD <> @DEATH_LCT_FIXED_CD OR    MTM_DEATH_LCT.FIXED_CD IS NULL)", False)
                    End If
                    .setParam("@PATIENT_NO", SqlDbType.Decimal)
                    ' The outcome test sits in the WHERE clause on a LEFT JOINed table, so it
                    ' filters as an inner join would. A patient with no admission, or with none
                    ' whose outcome fixed code matches, gets no rows, and the method returns
                    ' Nothing.
                    .setParam("@OUT_HSP_OUTCOME_FIXED_CD", SqlDbType.Decimal)
                    ' Both SQL variants use the same three parameters, so they are bound once
                    ' after either branch.
                    .setParam("@DEATH_LCT_FIXED_CD", SqlDbType.Decimal)

                    .setVal("@PATIENT_NO", rPatientNo)
                    .setVal("@OUT_HSP_OUTCOME_FIXED_CD", rHspFixedCd)
                    .setVal("@DEATH_LCT_FIXED_CD", rLctFixedCd)
                    '処理実行
                    lngRtn = .execQuery(GetType(datDeathInfo), alDeathInfo, True)
                    '戻り値判定
                    If lngRtn > 0 Then
                        Return alDeathInfo
                    Else
                        Return Nothing
                    End If
                End With
            End Using
        Catch ex As Exception
            ' By the time an exception reaches this Catch, the Using block has already run cDB's
            ' Dispose, so each method releases its clsDB before the exception reaches the caller.
            Throw
        Finally
            alDeathInfo = Nothing
            lngRtn = 0
        End Try

    End Function
#End Region
#Region "科歴・分娩情報・パス情報の外来小な情報取得 No.20d"
    ''' <summary>
    ''' Returns datHspInfo rows for every admission of the patient. Each row carries one
    ''' department-history entry's columns beside the admission's own. The CH_ aliases keep MTI_CH
    ''' columns apart from the MTI_HSP columns of the same name in the result.
    ''' </summary>
    Public Function getHspInfo(ByVal rPatientNo As String) As ArrayList
        Dim alHspInfo As ArrayList
        Dim lngRtn As Long

        Try
            alHspInfo = New ArrayList

            Using cDB As New clsDB(clsSysMst.ctlConfigData, False)
                With cDB

                    ' There is one row per department-history entry of each admission. An
                    ' admission with no MTI_CH rows still gives one row with the CH columns null.
                    ' The ORDER BY keeps the rows of one admission together, in CH_NO order.
                    .setSQL("SELECT MTI_HSP.PATIENT_NO, MTI_HSP.HSP_HISTORY_NO, MTI_HSP.BYOREKI_NO, MTI_HSP.DEPT_CD, MTI_HSP.WARD_CD, MTI_HSP.DOCTOR_CD, MTI_HSP.HSP_CNL_CD, MTI_HSP.READMISSION_FLG, MTI_HSP.HSP_AIM_CD, MTI_HSP.HSP_FORM_CD, MTI_HSP.HSP_DT, MTI_HSP.HSP_TIME, MTI_HSP.HSP_AGE, MTI_HSP.HSP_MONTH_AGE, MTI_HSP.HSP_DAY_AGE, MTI_HSP.OUT_HSP_DT, MTI_HSP.OUT_HSP_TIME, MTI_HSP.OUT_HSP_AGE, MTI_HSP.OUT_HSP_MONTH_AGE, MTI_HSP.OUT_HSP_DAY_AGE, MTI_HSP.OUT_HSP_CNL_CD, MTI_HSP.OUT_HSP_OUTCOME_CD, MTI_HSP.HSP_DAYS, MTI_HSP.CHANGE_DEPT_CHK, MTI_HSP.HOLD_DEPT_CHK, MTI_HSP.TAKE_AMBULANCE_CHK, MTI_HSP.PLAN_EMERGENCY_CD, MTI_HSP.CLINICAL_TRIAL_CHK, MTI_HSP.LAST_SELF_OTHER_HSP_DIV, MTI_HSP.LAST_OUT_HSP_DT, MTI_HSP.DPC_NO, MTI_HSP.TOTAL_MED_COST, MTI_HSP.MED_COST_COUNT, MTI_HSP.EXCLUDE_STATISTICS_FLG, MTI_HSP.SAME_DISEASE_LAST_HSP_DT, MTI_HSP.REMARKS, MTI_HSP.HSP_INFECTION_CHK, MTI_HSP.HSP_FREEITEM1, MTI_HSP.HSP_FREEITEM2, MTI_HSP.HSP_FREEITEM3, MTI_HSP.HSP_FREEITEM4, MTI_HSP.HSP_FREEITEM5, MTI_HSP.HSP_FREEITEM6, MTI_HSP.DISEASE_READMISSION_FLG, MTI_HSP.STATURE, MTI_HSP.WEIGHT, MTI_HSP.TIME_OUT_FLG, MTI_HSP.DATA_CAPTURE_DT, MTI_HSP.NEW_REG_DT, MTM_OUT_HSP_OUTCOME.FIXED_CD AS OUTCOME_FIXED_CD, MTM_HSP_CNL.FIXED_CD AS CNL_FIXED_CD, MTI_CH.HSP_FLG, MTI_CH.OUT_HSP_FLG, MTI_CH.MAIN_DPM_FLG, MTI_CH.READMISSION_FLG AS CH_READMISSION_FLG, MTI_CH.LAST_OUT_HSP_DT AS CH_LAST_OUT_HSP_DT, MTI_CH.START_DT, MTI_CH.START_AGE, MTI_CH.START_MONTH_AGE, MTI_CH.START_DAY_AGE, MTI_CH.START_CNL_CD, MTI_CH.CH_NO, MTI_CH.END_DT, MTI_CH.END_AGE, MTI_CH.END_MONTH_AGE, MTI_CH.END_DAY_AGE, MTI_CH.END_CNL_CD, MTI_CH.END_OUTCOME_CD, MTI_CH.DEPT_CD AS CH_DEPT_CD, MTI_CH.WARD_CD AS CH_WARD_CD, MTI_CH.DOCTOR_CD AS CH_DOCTOR_CD, MTI_CH.BYOREKI_NO AS CH_BYOREKI_NO, MTI_CH.HSP_AIM_CD AS CH_HSP_AIM_CD, MTI_CH.HSP_FORM_CD AS CH_HSP_FORM_CD, MTI_CH.START_TIME, MTI_CH.END_TIME, MTI_CH.TAKE_AMBULANCE_CHK AS CH_TAKE_AMBULANCE_CHK, MTI_CH.PLAN_EMERGENCY_CD AS CH_PLAN_EMERGENCY_CD, MTI_CH.CLINICAL_TRIAL_CHK AS CH_CLINICAL_TRIAL_CHK, MTI_CH.HSP_INFECTION_CHK AS CH_HSP_INFECTION_CHK, MTI_CH.DISEASE_READMISSION_FLG AS CH_DISEASE_READMISSION_FLG, MTI_CH.SAME_DISEASE_LAST_HSP_DT AS CH_SAME_DISEASE_LAST_HSP_DT, MTI_CH.LAST_SELF_OTHER_HSP_DIV AS CH_LAST_SELF_OTHER_HSP_DIV FROM MTI_HSP LEFT JOIN MTM_OUT_HSP_OUTCOME ON MTI_HSP.OUT_HSP_OUTCOME_CD = MTM_OUT_HSP_OUTCOME.OUT_HSP_OUTCOME_CD LEFT JOIN MTI_CH ON MTI_HSP.PATIENT_NO = MTI_CH.PATIENT_NO AND MTI_HSP.HSP_HISTORY_NO = MTI_CH.HSP_HISTORY_NO LEFT JOIN MTM_HSP_CNL ON MTI_CH.START_CNL_CD = MTM_HSP_CNL.HSP_CNL_CD WHERE MTI_HSP.PATIENT_NO = @PATIENT_NO ORDER BY MTI_HSP.HSP_HISTORY_NO, MTI_CH.CH_NO", False)
                    ' CNL_FIXED_CD is looked up from the department-history entry's START_CNL_CD,
                    ' not from MTI_HSP.HSP_CNL_CD, so it is null on an admission row with no
                    ' MTI_CH entry. OUTCOME_FIXED_CD, by contrast, comes from the admission's own
                    ' OUT_HSP_OUTCOME_CD.
                    .setParam("@PATIENT_NO", SqlDbType.Decimal)

                    .setVal("@PATIENT_NO", rPatientNo)
                    '処理実行
                    lngRtn = .execQuery(GetType(datHspInfo), alHspInfo, True)
                    '戻り値判定
                    If lngRtn > 0 Then
                        Return alHspInfo
                    Else
                        Return Nothing
                    End If
                End With
            End Using
        Catch ex As Exception
            Throw
        Finally
            alHspInfo = Nothing
            lngRtn = 0
        End Try

    End Function
#End Region
#Region "科歴情報の科歴小な情報取得 No.20d"
    ''' <summary>
    ''' Returns one datChInfo per department-history entry of the patient, with names filled in from
    ''' the master tables. Every lookup is a LEFT JOIN, so a missing master row leaves only that
    ''' name or fixed code null and does not drop the entry.
    ''' </summary>
    Public Function getChInfo(ByVal rPatientNo As String) As ArrayList
        Dim alChInfo As ArrayList
        Dim lngRtn As Long

        Try
            alChInfo = New ArrayList

            Using cDB As New clsDB(clsSysMst.ctlConfigData, False)
                With cDB
                    ' MTM_MED_AGENCY is joined twice: on INTRODUCED_CD for FROM_MED_AGENCY_NM and
                    ' on REFERENCE_CD for TO_MED_AGENCY_NM. XTM_STAFF is also joined twice: on
                    ' DOCTOR_CD for DOCTOR_STAFF and on REG_PERSON_CD for ENTRY_STAFF. Changing an
                    ' alias swaps which name lands in which field.
                    .setSQL("SELECT MTI_CH.PATIENT_NO, MTI_CH.HSP_HISTORY_NO, MTI_CH.CH_NO, MTI_CH.BYOREKI_NO, MTI_CH.DEPT_CD, MTI_CH.WARD_CD, MTI_CH.DOCTOR_CD, MTI_CH.HSP_FLG, MTI_CH.OUT_HSP_FLG, MTI_CH.MAIN_DPM_FLG, MTI_CH.ZIP_CD, MTI_CH.AREA_CD, MTI_CH.ADDRESS_NM, MTI_CH.TELNUMBER, MTI_CH.READMISSION_FLG, MTI_CH.HSP_AIM_CD, MTI_CH.HSP_FORM_CD, MTI_CH.INTRODUCED_CD, MTI_CH.INTRODUCED_NM, MTI_CH.INTRODUCED_DOCTOR_NM, MTI_CH.INTRODUCED_REMARKS, MTI_CH.REFERENCE_CD, MTI_CH.REFERENCE_NM, MTI_CH.REFERENCE_DOCTOR_NM, MTI_CH.REFERENCE_REMARKS, MTI_CH.START_CNL_CD, MTI_CH.START_DT, MTI_CH.START_TIME, MTI_CH.START_AGE, MTI_CH.START_MONTH_AGE, MTI_CH.START_DAY_AGE, MTI_CH.END_DT, MTI_CH.END_TIME, MTI_CH.END_AGE, MTI_CH.END_MONTH_AGE, MTI_CH.END_DAY_AGE, MTI_CH.HSP_DAYS, MTI_CH.END_CNL_CD, MTI_CH.END_OUTCOME_CD, MTI_CH.STATURE, MTI_CH.WEIGHT, MTI_CH.INSURANCE_CD1, MTI_CH.INSURANCE_CD2, MTI_CH.INSURANCE_CD3, MTI_CH.CURRENT_JOB_CD, MTI_CH.FIRST_DIAGNOSIS_DT, MTI_CH.OTHER_DEPT_CHK, MTI_CH.BLOOD_TRAN_CHK, MTI_CH.OPE_CHK, MTI_CH.DPC_CD, MTI_CH.TOTAL_MED_COST, MTI_CH.INFECTION1, MTI_CH.INFECTION2, MTI_CH.INFECTION3, MTI_CH.INFECTION4, MTI_CH.INFECTION5, MTI_CH.INFECTION6, MTI_CH.OTHER_INFECTION, MTI_CH.ALLERGY1, MTI_CH.ALLERGY2, MTI_CH.ALLERGY3, MTI_CH.ALLERGY4, MTI_CH.ALLERGY5, MTI_CH.ALLERGY6, MTI_CH.OTHER_ALLERGY, MTI_CH.LAST_OUT_HSP_DT, MTI_CH.LAST_SELF_OTHER_HSP_DIV, MTI_CH.COMMENT, MTI_CH.EXCLUDE_STATISTICS_FLG, MTI_CH.REG_STATUS_CD, MTI_CH.REG_FINISHED_DT, MTI_CH.REG_PERSON_CD, MTI_CH.DISEASE_COUNT, MTI_CH.OPE_COUNT, MTI_CH.CARE_COUNT, MTI_CH.TEST_COUNT, MTI_CH.ASST_ITM1_COUNT, MTI_CH.ASST_ITM2_COUNT, MTI_CH.CB_COUNT, MTI_CH.EMERGENCY_COUNT, MTI_CH.OTHER_DEPT_COUNT, MTI_CH.MED_COST_COUNT, MTI_CH.HOUSEHOLDER_NM, MTI_CH.RELATION_CD, MTI_CH.TAKE_AMBULANCE_CHK, MTI_CH.PLAN_EMERGENCY_CD, MTI_CH.CLINICAL_TRIAL_CHK, MTI_CH.CNR_REG_COUNT, MTI_CH.CNR_REG_EXPECTED_COUNT, MTI_CH.SAME_DISEASE_LAST_HSP_DT, MTI_CH.REMARKS, MTI_CH.HSP_INFECTION_CHK, MTI_CH.DISEASE_READMISSION_FLG, MTI_CH.PATH_COUNT, MTI_CH.PAST_JOB_CD, MTI_CH.LIVE_TOGETHER_STATE_CD, MTI_CH.INTRODUCTION_CHK, MTI_CH.TIME_OUT_FLG, MTI_CH.DATA_CAPTURE_DT, MTI_CH.NEW_REG_DT, XTI_BASICINFO.BIRTH_DT, MTM_DEPT.DEPT_NM, MTM_OUT_HSP_CNL.OUT_HSP_CNL_NM, MTM_OUT_HSP_OUTCOME.OUT_HSP_OUTCOME_NM, MTM_HSP_CNL.HSP_CNL_NM, MTM_WARD.WARD_NM, MTM_AREA.AREA_NM, MTM_REG_STATUS.REG_STATUS_NM, MTM_MED_AGENCY.MED_AGENCY_NM AS FROM_MED_AGENCY_NM, MTM_MED_AGENCY_1.MED_AGENCY_NM AS TO_MED_AGENCY_NM, MTM_JOB.JOB_NM, XTM_STAFF.STAFF_NM AS DOCTOR_STAFF, MTM_HSP_CNL.FIXED_CD AS HSP_CNL_FIXED_CD, MTM_OUT_HSP_CNL.FIXED_CD AS OUT_HSP_CNL_FIXED_CD, MTM_OUT_HSP_OUTCOME.FIXED_CD AS OUT_HSP_OUTCOME_FIXED_CD, MTI_DEATH.PATIENT_NO AS DEATH_PATIENT_NO, MTI_DEATH.DEATH_DT, MTI_DEATH.DEATH_TIME, MTM_DEATH_LCT.FIXED_CD AS DEATH_LCT_FIXED_CD, XTM_STAFF_1.STAFF_NM AS ENTRY_STAFF, MTM_HSP_CNL.FIXED_CD3 AS HSP_CNL_FIXED_CD3, MTM_OUT_HSP_CNL.FIXED_CD3 AS OUT_HSP_CNL_FIXED_CD3 FROM MTI_CH LEFT JOIN MTM_DEPT ON MTI_CH.DEPT_CD = MTM_DEPT.DEPT_CD LEFT JOIN MTM_WARD ON MTI_CH.WARD_CD = MTM_WARD.WARD_CD LEFT JOIN MTM_AREA ON MTI_CH.AREA_CD = MTM_AREA.AREA_CD LEFT JOIN MTM_REG_STATUS ON MTI_CH.REG_STATUS_CD = MTM_REG_STATUS.REG_STATUS_CD LEFT JOIN MTM_JOB ON MTI_CH.CURRENT_JOB_CD = MTM_JOB.JOB_CD LEFT JOIN MTM_OUT_HSP_CNL ON MTI_CH.END_CNL_CD = MTM_OUT_HSP_CNL.OUT_HSP_CNL_CD LEFT JOIN MTM_OUT_HSP_OUTCOME ON MTI_CH.END_OUTCOME_CD = MTM_OUT_HSP_OUTCOME.OUT_HSP_OUTCOME_CD LEFT JOIN MTM_HSP_CNL ON MTI_CH.START_CNL_CD = MTM_HSP_CNL.HSP_CNL_CD LEFT JOIN MTM_MED_AGENCY ON MTI_CH.INTRODUCED_CD = MTM_MED_AGENCY.MED_AGENCY_CD LEFT JOIN MTM_MED_AGENCY AS MTM_MED_AGENCY_1 ON MTI_CH.REFERENCE_CD = MTM_MED_AGENCY_1.MED_AGENCY_CD LEFT JOIN XTM_STAFF ON MTI_CH.DOCTOR_CD = XTM_STAFF.STAFF_CD LEFT JOIN XTM_STAFF AS XTM_STAFF_1 ON MTI_CH.REG_PERSON_CD = XTM_STAFF_1.STAFF_CD LEFT JOIN XTI_BASICINFO ON MTI_CH.PATIENT_NO = XTI_BASICINFO.PATIENT_NO LEFT JOIN MTI_DEATH ON MTI_CH.PATIENT_NO = MTI_DEATH.PATIENT_NO LEFT JOIN MTM_DEATH_LCT ON MTI_DEATH.DEATH_LCT_CD = MTM_DEATH_LCT.DEATH_LCT_CD WHERE MTI_CH.PATIENT_NO = @PATIENT_NO ORDER BY MTI_CH.PATIENT_NO, MTI_CH.HSP_HISTORY_NO, MTI_CH.CH_NO", False)
                    ' MTI_DEATH is joined on patient number alone, so every row carries the same
                    ' death columns. DEATH_PATIENT_NO is non-null exactly when the patient has a
                    ' death record, because it comes from the equality join.
                    .setParam("@PATIENT_NO", SqlDbType.Decimal)

                    .setVal("@PATIENT_NO", rPatientNo)

                    '処理実行
                    lngRtn = .execQuery(GetType(datChInfo), alChInfo, True)

                    '戻り値判定
                    If lngRtn > 0 Then
                        ' The list follows the query's ORDER BY. Because the WHERE clause fixes
                        ' PATIENT_NO, rows in effect run by HSP_HISTORY_NO and then by CH_NO.
                        Return alChInfo
                    Else
                        Return Nothing
                    End If
                End With
            End Using
        Catch ex As Exception
            Throw
        Finally
            alChInfo = Nothing
            lngRtn = 0
        End Try

    End Function
#End Region
#Region "科歴情報の主治医情報取得 No."
    ''' <summary>
    ''' Returns the doctors recorded for one department-history entry, or Nothing when there are
    ''' none. The three keys correspond to the PATIENT_NO, HSP_HISTORY_NO and CH_NO columns that
    ''' getChInfo returns for each entry.
    ''' </summary>
    Public Function getChDoctorInfo(ByVal rPatientNo As String, ByVal rHspHistoryNo As String, ByVal rChNo As String) As ArrayList
        Dim alChDoctorInfo As ArrayList
        Dim lngRtn As Long

        Try
            alChDoctorInfo = New ArrayList

            Using cDB As New clsDB(clsSysMst.ctlConfigData, False)
                With cDB
                    ' All three keys must match, so one department-history entry yields its
                    ' doctors in DOCTOR_SERIAL_NO order.
                    .setSQL("SELECT MTI_DOCTOR.PATIENT_NO, MTI_DOCTOR.HSP_HISTORY_NO, MTI_DOCTOR.CH_NO, MTI_DOCTOR.DOCTOR_SERIAL_NO, MTI_DOCTOR.MAIN_DOCTOR_FLG, MTI_DOCTOR.DOCTOR_DIV, MTI_DOCTOR.DOCTOR_CD, MTI_DOCTOR.ATTEND_START_DT, MTI_DOCTOR.ATTEND_END_DT, MTM_DOCTOR_DIV.DOCTOR_DIV_NM, XTM_STAFF.STAFF_NM FROM MTI_DOCTOR LEFT JOIN MTM_DOCTOR_DIV ON MTI_DOCTOR.DOCTOR_DIV = MTM_DOCTOR_DIV.DOCTOR_DIV_CD LEFT JOIN XTM_STAFF ON MTI_DOCTOR.DOCTOR_CD = XTM_STAFF.STAFF_CD WHERE MTI_DOCTOR.PATIENT_NO = @PATIENT_NO AND MTI_DOCTOR.HSP_HISTORY_NO = @HSP_HISTORY_NO AND MTI_DOCTOR.CH_NO = @CH_NO ORDER BY MTI_DOCTOR.PATIENT_NO, MTI_DOCTOR.HSP_HISTORY_NO, MTI_DOCTOR.CH_NO, MTI_DOCTOR.DOCTOR_SERIAL_NO", False)
                    .setParam("@PATIENT_NO", SqlDbType.Decimal)
                    ' History and department numbers are bound as BigInt, while the patient number
                    ' is Decimal in every query here.
                    .setParam("@HSP_HISTORY_NO", SqlDbType.BigInt)
                    .setParam("@CH_NO", SqlDbType.BigInt)

                    .setVal("@PATIENT_NO", rPatientNo)
                    .setVal("@HSP_HISTORY_NO", rHspHistoryNo)
                    .setVal("@CH_NO", rChNo)
                    '処理実行
                    lngRtn = .execQuery(GetType(datChDoctorInfo), alChDoctorInfo, True)

                    '戻り値判定
                    If lngRtn > 0 Then
                        ' The doctor-class name and the staff name both come from LEFT JOINs, so a
                        ' doctor whose code has no XTM_STAFF entry is still listed, with STAFF_NM
                        ' null.
                        Return alChDoctorInfo
                    Else
                        Return Nothing
                    End If
                End With
            End Using
        Catch ex As Exception
            Throw
        Finally
            alChDoctorInfo = Nothing
            lngRtn = 0
        End Try

    End Function
#End Region

End Class
