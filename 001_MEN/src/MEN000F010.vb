' Provides the common base for patient-related entry forms: the header title, the patient records
' each screen works on, and a fixed button bar whose click handlers and function-key overrides all
' call overridable hook methods. During Load it reads the basic, death, stay and CH records plus
' the lend-item master; when the owner is another form of this type, the owner's records are
' copied instead of queried wherever this form's keys pass chkParam. Shown calls setPatientInfo
' once, and it must set _shown, since FormClosing and ClosingProc both branch on that flag.
' Closing saves last-entered values, then hands a result code and a key/value entry back to the
' owner form. Enter and Tab handling lets controls registered through MoveTabOutsideControl move
' focus across the whole form instead of staying within their tab page.
Imports System.Reflection.MethodBase
Imports XCM

''' <summary>
''' （説明）処称登録の親フォーム
''' </summary>
''' <remarks></remarks>
Partial Public Class MEN000F010
    Inherits XCM.frmBase

#Region "メンバー定数"

    ''' <summary>参照モード</summary>
    Public Const CST_DISP_REFERENCE = "【参照】"
    ''' <summary>
    ''' Compared in rcvData with the key of the entry a child form returns; when it matches and the
    ''' result is eOK, this form refreshes its patient display.
    ''' </summary>
    Public Const CST_SHOW_XSP080F010_ID = "XSP080F010"

#End Region

#Region "操作モード"

    ''' <summary>
    ''' 実行モード
    ''' </summary>
    ''' <remarks></remarks>
    Public Enum Enum_ExeMode
        ''' <summary>登録モード</summary>
        eEntry = 1
        ''' <summary>参照モード</summary>
        eReference = 2
    End Enum

    ''' <summary>
    ''' 入退中／入退中(CH)モード
    ''' </summary>
    ''' <remarks></remarks>
    Public Enum Enum_HistMode
        ''' <summary>入退中</summary>
        eHSP = 1
        ''' <summary>入退中(CH)</summary>
        eCH = 2
    End Enum

#End Region


#Region "カスタムプロパティ"

    ''' <summary>
    ''' 画面タイトルの設定及び取得をします。
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    <System.ComponentModel.Category("カスタムプロパティ")> _
    <System.ComponentModel.Description("ヘッダー部のタイトルを設定します。")> _
    <System.ComponentModel.Browsable(True)> _
    <System.ComponentModel.DefaultValue("処 称")> _
    Public Property Title() As String
        Get
            Return _title
        End Get
        Set(ByVal Value As String)
            ' An empty title falls back to the same default the _title field starts with, so an
            ' empty assignment never blanks the header label.
            If Value.Length = 0 Then Value = "処 称"
            _title = Value
            '画面タイトル設定
            Me.lbl002MEN000F010.Text = _title
            Me.lbl002MEN000F010.Invalidate()
            ' The picture box is given the label's size and placed 3 pixels right of and 3 pixels
            ' below it, so this must run again whenever the title text, and with it the label
            ' size, changes.
            Me.pct003MEN000F010.Height = Me.lbl002MEN000F010.Height
            Me.pct003MEN000F010.Width = Me.lbl002MEN000F010.Width
            Me.pct003MEN000F010.Location = New System.Drawing.Point(Me.lbl002MEN000F010.Location.X + 3, Me.lbl002MEN000F010.Location.Y + 3)
            Me.pct003MEN000F010.Invalidate()

        End Set
    End Property
    ''' <summary>
    ''' Default used before any Title assignment and restored when an empty string is assigned.
    ''' </summary>
    Private _title As String = "処 称"

    ''' <summary>ロードが中止されているか</summary>
    Public Property LoadError() As Boolean
        Get
            Return _loaderror
        End Get
        Set(ByVal value As Boolean)
            ' Setting this True makes Load and Shown exit at once, and makes FormClosing run
            ' ClosingProc even when ClosingSkip is set; EndProc4Load and EndProc4Shown set the
            ' same field.
            _loaderror = value
        End Set
    End Property

    ''' <summary>親フォームのクラス名（読取専用）</summary>
    Public ReadOnly Property OwnerName() As String
        Get
            ' _OwnerForm is assigned only in the Load handler and is cleared by ClosingProc, so
            ' this returns Nothing before Load and after the form has closed.
            If Not (_OwnerForm Is Nothing) Then
                Return _OwnerForm.Name
            Else
                Return Nothing
            End If

        End Get
    End Property

    Public ReadOnly Property IsWoman() As Boolean
        Get
            Dim cd As Integer = 0
            ' True only when a basic-info record is loaded and its GENDER_CD parses to the integer
            ' 2; a missing record or a non-numeric code gives False rather than an error.
            If Not (BasicInfoRec Is Nothing) AndAlso Integer.TryParse(BasicInfoRec.GENDER_CD, cd) Then
                Return (cd = 2)
            Else
                Return False
            End If
        End Get
    End Property

    Public ReadOnly Property IsDeath() As Boolean
        Get
            Dim cd As Integer = 0
            ' Same pattern on the stay record: True only when OUT_HSP_OUTCOME_FIXED_CD parses to
            ' 3, and False when HspRec is Nothing.
            If Not (HspRec Is Nothing) AndAlso Integer.TryParse(HspRec.OUT_HSP_OUTCOME_FIXED_CD, cd) Then
                Return (cd = 3)
            Else
                Return False
            End If
        End Get
    End Property

    Public ReadOnly Property IsDeathHsp() As Boolean
        Get
            Dim cd As Integer = 0
            ' DeathRec may stay Nothing when Load skipped the death query because of DeathRecSkip,
            ' in which case this is False; otherwise True only when DEATH_LCT_FIXED_CD parses to
            ' 1.
            If Not (DeathRec Is Nothing) AndAlso Integer.TryParse(DeathRec.DEATH_LCT_FIXED_CD, cd) Then
                Return (cd = 1)
            Else
                Return False
            End If
        End Get
    End Property

#End Region

#Region "カスタムプロパティ(汎用)"

    ''' <summary>最終更新者を保持するコントロール名のString配列(画面の項目の状態保持のため、原則全てセット要と考えてください)</summary>
    Public Property LastValueCtls() As String()
        Get
            Return _lastvaluectls
        End Get
        Set(ByVal value As String())
            _lastvaluectls = value
        End Set
    End Property
    ''' <summary>
    ''' Starts as an empty array rather than Nothing; FormClosing treats Nothing and empty alike and
    ''' then falls back to SpecialItems.
    ''' </summary>
    Private _lastvaluectls() As String = {}

    ''' <summary>特殊項目のArrayList</summary>
    Public Property SpecialItems() As ArrayList
        Get
            Return _specialitems
        End Get
        Set(ByVal value As ArrayList)
            _specialitems = value
        End Set
    End Property
    ''' <summary>
    ''' Replaced by a new empty ArrayList at the end of Load, so items assigned before Load are
    ''' discarded; fill it after Load.
    ''' </summary>
    Private _specialitems As ArrayList = Nothing

    ''' <summary>閉じる(F12・ShiftF12)時の応答無処理フラグ</summary>
    Public Property ClosingSkip() As Boolean
        Get
            Return _closingskip
        End Get
        Set(ByVal value As Boolean)
            _closingskip = value
        End Set
    End Property
    ''' <summary>
    ''' When True, FormClosing returns before ClosingProc unless LoadError is set, and the public
    ''' ClosingProc() overload becomes the call that hands the result back to the owner.
    ''' </summary>
    Private _closingskip As Boolean = False

    ''' <summary>閉じる時の最終更新者保持を行わない設定</summary>
    Public Property LastValueSkip() As Boolean
        Get
            Return _lastvalueskip
        End Get
        Set(ByVal value As Boolean)
            _lastvalueskip = value
        End Set
    End Property
    ''' <summary>
    ''' When True, FormClosing matches its second Case and never calls SaveLastValue.
    ''' </summary>
    Private _lastvalueskip As Boolean = False

    ''' <summary>患者死亡レコードの応答不要設定</summary>
    Public Property DeathRecSkip() As Boolean
        Get
            Return _death_rec_skip
        End Get
        Set(ByVal value As Boolean)
            _death_rec_skip = value
        End Set
    End Property
    ''' <summary>
    ''' Copied from an owner of this type during Load; when True and the owner's death record cannot
    ''' be reused, the death record is not queried and DeathRec stays Nothing.
    ''' </summary>
    Private _death_rec_skip As Boolean = False

    ''' <summary>GotFocusイベント中にControlを抜ける環境の場合のValidated応答無処理フラグ</summary>
    Public Property ValidatedSkip() As Boolean
        Get
            Return _validatedskip
        End Get
        Set(ByVal value As Boolean)
            _validatedskip = value
        End Set
    End Property

    ''' <summary>
    ''' When set, F10 cycles through this tab control's pages via TabChangeProc instead of running
    ''' the base F10 behaviour; ClosedProc drops the reference.
    ''' </summary>
    Public Property F10TabControl() As TabControl
        Get
            Return _f10_tabControl
        End Get
        Set(ByVal value As TabControl)
            _f10_tabControl = value
        End Set
    End Property
    Private _f10_tabControl As TabControl = Nothing

    ''' <summary>タブコントロール上に設置されているがタブの切替後も操作可能とさせるコントロール</summary>
    Public ReadOnly Property MoveTabOutsideControl(ByVal key As String) As Boolean
        Get
            ' Looks up a control Name in the registered set; with no set, every name gives False.
            ' chkMoveTabOutside calls this for the focused control and each of its parents.
            If _sl_move_tab_outside Is Nothing OrElse Not _sl_move_tab_outside.ContainsKey(key) Then
                Return False
            Else
                Return True
            End If
        End Get
    End Property
    Public Property MoveTabOutsideControl() As String()
        Get
            ' Names come back in the SortedList's key order, not in the order they were assigned,
            ' and an empty array rather than Nothing when none are registered.
            If _sl_move_tab_outside Is Nothing OrElse _sl_move_tab_outside.Count = 0 Then
                Return New String() {}
            Else
                Dim ar As New ArrayList(_sl_move_tab_outside.Keys)
                Return DirectCast(ar.ToArray(GetType(String)), String())
            End If
        End Get
        Set(ByVal value As String())
            ' Nothing or an empty array clears the registration. Each name becomes a key, so
            ' passing the same name twice makes SortedList.Add throw ArgumentException after the
            ' new list has already replaced the old one.
            If value Is Nothing OrElse value.Length = 0 Then
                _sl_move_tab_outside = Nothing
            Else
                _sl_move_tab_outside = New SortedList()
                For Each ctrl_name As String In value
                    _sl_move_tab_outside.Add(ctrl_name, True)
                Next
            End If
        End Set
    End Property
    Private _sl_move_tab_outside As SortedList = Nothing

#End Region

#Region "クラス取得"

    ''' <summary>
    ''' Write-only; the value is read only by FuncCloseProc and by ClosingProc, which passes it to
    ''' the owner's backForm and then resets it to eCancel.
    ''' </summary>
    Public WriteOnly Property FormReturn() As Enum_FormReturn
        Set(ByVal value As Enum_FormReturn)
            _fret = value
        End Set
    End Property
    ''' <summary>
    ''' Stays eCancel unless a subclass assigns FormReturn or FuncCloseProc saves; ClosingProc
    ''' reports an untouched eCancel to the owner as eClosing.
    ''' </summary>
    Private _fret As Enum_FormReturn = Enum_FormReturn.eCancel  '戻り値

    ''' <summary>
    ''' Taken from Me.Owner in Load and cleared in ClosingProc's Finally; ClosingProc notifies the
    ''' owner only while this is set, so the owner is told at most once.
    ''' </summary>
    Private _OwnerForm As frmBase = Nothing
    ''' <summary>
    ''' Sets the Key half of _deReturn; Load overwrites the key with Me.Name, so a subclass must
    ''' assign ReturnKey after Load for its own key to reach the owner.
    ''' </summary>
    Public WriteOnly Property ReturnKey() As Object
        Set(ByVal value As Object)
            _deReturn.Key = value
        End Set
    End Property
    ''' <summary>
    ''' A DictionaryEntry structure passed to the owner's backForm when a shown form closes;
    ''' ClosingProc resets it to its default value afterwards.
    ''' </summary>
    Private _deReturn As DictionaryEntry

    Public WriteOnly Property ReturnValue() As Object
        Set(ByVal value As Object)
            ' Sets the Value half of the entry; within this class only ClosingProc reads it, when
            ' passing _deReturn to the owner.
            _deReturn.Value = value
        End Set
    End Property

#End Region

#Region "メンバー変数"

    ''' <summary>画面が表示されているかのフラグ</summary>
    Protected Friend _shown As Boolean = False
    ''' <summary>ロードが中止されているかのフラグ</summary>
    Protected Friend _loaderror As Boolean = False
    ''' <summary>画面起動モード</summary>
    Protected Friend _mode As Enum_ExeMode = Enum_ExeMode.eEntry
    ''' <summary>入退／入退CHモード</summary>
    Protected Friend _history_mode As Enum_HistMode = Enum_HistMode.eHSP

    ''' <summary>患者登録番号</summary>
    Private _patient_no As String = Nothing
    ''' <summary>入退院履歴番号</summary>
    Private _hsp_history_no As Integer = 0
    ''' <summary>CH番号</summary>
    Private _ch_no As Integer = 0
    ''' <summary>処称管理状況ボタンの実行モード</summary>
    Private _managemode As Enum_ExeMode = Enum_ExeMode.eEntry

#End Region

#Region "プロパティ項目_使用可"

    ''' <summary>
    ''' Set this before the form loads: Load reads it to prefix the caption and to resolve the
    ''' manage-button authority, and FuncCloseProc offers the save prompt only in eEntry.
    ''' </summary>
    Public Property ExeMode() As Enum_ExeMode
        Get
            Return _mode
        End Get
        Set(ByVal value As Enum_ExeMode)
            _mode = value
        End Set
    End Property

    ''' <summary>
    ''' Only stored; no logic in this class branches on the history mode.
    ''' </summary>
    Public Property HistoryMode() As Enum_HistMode
        Get
            Return _history_mode
        End Get
        Set(ByVal value As Enum_HistMode)
            _history_mode = value
        End Set
    End Property

    ''' <summary>
    ''' Together with HspHistoryNo and ChNo, the key Load uses to fetch records; chkParam treats a
    ''' blank patient number or a non-positive history or CH number as missing, which also decides
    ''' whether an owner's records are reused.
    ''' </summary>
    Public Property PatientNo() As String
        Get
            Return _patient_no
        End Get
        Set(ByVal value As String)
            _patient_no = value
        End Set
    End Property

    Public Property HspHistoryNo() As Integer
        Get
            Return _hsp_history_no
        End Get
        Set(ByVal value As Integer)
            _hsp_history_no = value
        End Set
    End Property

    Public Property ChNo() As Integer
        Get
            Return _ch_no
        End Get
        Set(ByVal value As Integer)
            _ch_no = value
        End Set
    End Property

    ''' <summary>
    ''' Filled in Load, either as a Copy of the owner's record or from clsXTI_BASICINFO, and dropped
    ''' by ClosedProc.
    ''' </summary>
    Public Property BasicInfoRec() As XCM.datXTI_BASICINFO_PLUS_OneRec
        Get
            Return _basicInfo
        End Get
        Set(ByVal value As XCM.datXTI_BASICINFO_PLUS_OneRec)
            _basicInfo = value
        End Set
    End Property
    Private _basicInfo As XCM.datXTI_BASICINFO_PLUS_OneRec = Nothing

    Public Property DeathRec() As XSP.datMTI_DEATH_PLUS_OneRec
        Get
            Return _death
        End Get
        Set(ByVal value As XSP.datMTI_DEATH_PLUS_OneRec)
            _death = value
        End Set
    End Property
    Private _death As XSP.datMTI_DEATH_PLUS_OneRec = Nothing

    Public Property HspRec() As XSP.datMTI_HSP_PLUS_OneRec
        Get
            Return _hsphistory
        End Get
        Set(ByVal value As XSP.datMTI_HSP_PLUS_OneRec)
            _hsphistory = value
        End Set
    End Property
    Private _hsphistory As XSP.datMTI_HSP_PLUS_OneRec = Nothing

    Public Property ChRec() As XSP.datMTI_CH_PLUS_OneRec
        Get
            Return _clinicalhistory
        End Get
        Set(ByVal value As XSP.datMTI_CH_PLUS_OneRec)
            _clinicalhistory = value
        End Set
    End Property
    Private _clinicalhistory As XSP.datMTI_CH_PLUS_OneRec = Nothing

    ''' <summary>
    ''' Indexed by the enum's integer value; returns Nothing when the master is not loaded or has no
    ''' row whose LENDITEM_CD parsed to that number.
    ''' </summary>
    Public ReadOnly Property LendItemMst(ByVal key As XCM.clsConst.Enum_Lenditem) As XSP.datMTM_LENDITEM
        Get
            Dim ikey As Integer = CInt(key)
            If Not (_sl_lenditemmst Is Nothing) AndAlso _sl_lenditemmst.ContainsKey(ikey) Then
                Return DirectCast(_sl_lenditemmst(ikey), XSP.datMTM_LENDITEM)
            Else
                Return Nothing
            End If
        End Get
    End Property

    Public Property LendItemMst() As ArrayList
        Get
            ' Returns a fresh ArrayList of the stored records in ascending code order, or Nothing
            ' when the master is unset or ended up empty; the list is new but the records in it
            ' are the same objects.
            If _sl_lenditemmst Is Nothing OrElse _sl_lenditemmst.Count = 0 Then
                Return Nothing
            Else
                Return New ArrayList(_sl_lenditemmst.Values)
            End If
        End Get
        Set(ByVal vals As ArrayList)
            ' Example: codes "3", "1" and "A" with names give keys 1 and 3; "A" fails TryParse and
            ' is dropped, as is any row with an empty name. "03" and "3" map to the same key 3,
            ' and a repeated key makes SortedList.Add throw.
            Dim intKey As Integer = 0
            If vals Is Nothing Then
                _sl_lenditemmst = Nothing
                Return
            End If
            ' A Nothing list clears the master; an empty list leaves an empty SortedList, which
            ' the getter then reports as Nothing.
            _sl_lenditemmst = New SortedList
            For Each rec As XSP.datMTM_LENDITEM In vals
                If Integer.TryParse(rec.LENDITEM_CD, intKey) AndAlso _
                        Not String.IsNullOrEmpty(rec.LENDITEM_NM) Then
                    _sl_lenditemmst.Add(intKey, rec)
                End If
            Next
        End Set
    End Property
    Private _sl_lenditemmst As SortedList = Nothing

#End Region

#Region "画面クライアント"
    ''' <summary>管理状況画面変数</summary>
    Private frmXSP080F010 As XSP.XSP080F010 = Nothing
#End Region

#Region "画面初期処理"

    ''' <summary>
    ''' 初期化処理を行います。
    ''' </summary>
    Public Sub New()
        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()
        ' InitializeComponent() 呼び出しの後で初期化を追加します。
    End Sub

    ''' <summary>
    ''' フォームクロース時の処理を行う。
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub MEN000F010_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Runs for every close path, including the Me.Close() in EndProc, so the last-value save
        ' and the hand-back to the owner live here rather than in the close button.
        log(clsSysMst.logLevel.Debug, GetCurrentMethod.Name, "MEN000F010_FormClosing Start")

        Try
            ' Select Case False takes the first Case whose condition is False: nothing is saved if
            ' the form was never shown, if LastValueSkip is True, or if neither LastValueCtls nor
            ' SpecialItems holds anything. Case Else runs only when all three conditions are True.
            Select Case False 'この画面を表示したかを保持（一度も表示されていない場合CloseイベントでFormReturnの受け渡しが行えない）
                Case _shown
                Case Not LastValueSkip
                Case ((LastValueCtls IsNot Nothing) AndAlso (LastValueCtls.Length > 0)) OrElse (SpecialItems IsNot Nothing AndAlso SpecialItems.Count > 0)
                Case Else
                    ' LastValueCtls wins whenever it holds at least one name.
                    ' SpecialItems is saved only when LastValueCtls is Nothing or empty.
                    If LastValueCtls IsNot Nothing AndAlso LastValueCtls.Length > 0 Then
                        SaveLastValue(LastValueCtls, Nothing) '最終更新者設定が可能な項目が存在する場合
                    Else
                        SaveLastValue(SpecialItems, Nothing, False) '特殊項目の最終更新者設定
                    End If
            End Select

            ' With ClosingSkip set the owner is not notified here; a load failure overrides that
            ' so the owner still learns the form ended.
            If ClosingSkip AndAlso Me.LoadError = False Then Exit Sub

            ' Passing True makes ClosingProc run regardless of ClosingSkip.
            Me.ClosingProc(True)

        Catch ex As Exception
            'キャンセル
            e.Cancel = True
            ' An exception while saving or notifying has already cancelled the close, so the form
            ' stays open and the error is shown.
            Me.ErrorProc(ex, True)
        End Try

    End Sub

    ''' <summary>
    ''' 画面ロード処理を行う。
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub MEN000F010_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        ' In the designer, or after an earlier load failure, none of the database work runs.
        If Me.DesignMode OrElse Me.LoadError Then Exit Sub
        log(clsSysMst.logLevel.Debug, GetCurrentMethod.Name, "MEN000F010_Load Start")
        Dim usr As XSP.clsXTM_USER = Nothing
        Try
            '初期値設定
            _deReturn.Key = Me.Name

            ' DirectCast of a Nothing owner gives Nothing; an owner that is not a frmBase throws
            ' InvalidCastException, which the Catch below turns into ErrorProc and EndProc4Load.
            _OwnerForm = DirectCast(Me.Owner, frmBase)
            ' When the owner is another form of this type, its loaded records are copied wherever
            ' this form's keys pass chkParam, which saves repeated queries; otherwise every record
            ' is read from the database in the Else branch.
            If (_OwnerForm IsNot Nothing) AndAlso (TypeOf _OwnerForm Is MEN000F010) Then
                Dim pf As MEN000F010 = DirectCast(_OwnerForm, MEN000F010)
                '参照モードの場合
                If ExeMode = Enum_ExeMode.eReference And pf.ExeMode = Enum_ExeMode.eReference Then
                    Me.Text = CST_DISP_REFERENCE & Me.Text
                End If

                ' Reuse needs only a non-blank PatientNo and an owner record; the owner's patient
                ' number is not compared with this form's.
                If Me.chkParam(PatientNo) AndAlso (pf.BasicInfoRec IsNot Nothing) Then
                    Me.BasicInfoRec = pf.BasicInfoRec.Copy
                Else
                    Using bas As New XCM.clsXTI_BASICINFO
                        Me.BasicInfoRec = bas.getPatientPlusOneRec(Me.PatientNo)
                    End Using
                End If
                ' One connection serves the death, stay and CH queries and is disposed after them;
                ' the basic-info and master reads open their own classes outside it.
                Using db As New XCM.clsDB(XCM.clsSysMst.ctlConfigData, False)

                    ' DeathRecSkip is inherited before it is consulted, so an owner that skipped
                    ' the death query makes this form skip it too, unless the owner's record can
                    ' be copied.
                    Me.DeathRecSkip = pf.DeathRecSkip
                    If Me.chkParam(PatientNo) AndAlso (pf.DeathRec IsNot Nothing) Then
                        Me.DeathRec = pf.DeathRec.Copy
                    Else
                        If Not DeathRecSkip Then
                            Using death As New XSP.clsMTI_DEATH
                                Me.DeathRec = death.getDeathPlusOneRec(db, PatientNo)
                            End Using
                        End If
                    End If

                    ' Copying the stay record needs a positive HspHistoryNo as well, and copying
                    ' the CH record also needs a positive ChNo; with HspHistoryNo 0, for example,
                    ' both are queried.
                    If Me.chkParam(PatientNo, HspHistoryNo) AndAlso (pf.HspRec IsNot Nothing) Then
                        Me.HspRec = pf.HspRec.Copy
                    Else
                        Using hsp As New XSP.clsMTI_HSP
                            Me.HspRec = hsp.getHspPlusOneRec(db, Me.PatientNo, Me.HspHistoryNo)
                        End Using
                    End If

                    If Me.chkParam(PatientNo, HspHistoryNo, ChNo) AndAlso (pf.ChRec IsNot Nothing) Then
                        Me.ChRec = pf.ChRec.Copy
                    Else
                        Using ch As New XSP.clsMTI_CH
                            Me.ChRec = ch.getChPlusOneRec(db, Me.PatientNo, Me.HspHistoryNo, Me.ChNo)
                        End Using
                    End If

                End Using

                ' The master list is taken from the owner whenever it has one, with no key check,
                ' since getAll takes no patient key.
                If pf.LendItemMst IsNot Nothing Then
                    Me.LendItemMst = pf.LendItemMst
                Else
                    Using mst As New XSP.clsMTM_LENDITEM
                        Me.LendItemMst = mst.getAll()
                    End Using
                End If

                pf = Nothing
            Else
                ' Without an owner of this type, every record is queried and DeathRecSkip is not
                ' consulted.
                If ExeMode = Enum_ExeMode.eReference Then
                    Me.Text = CST_DISP_REFERENCE & Me.Text
                End If

                Using bas As New XCM.clsXTI_BASICINFO
                    Me.BasicInfoRec = bas.getPatientPlusOneRec(Me.PatientNo)
                End Using

                Using db As New XCM.clsDB(XCM.clsSysMst.ctlConfigData, False)
                    Using death As New XSP.clsMTI_DEATH
                        Me.DeathRec = death.getDeathPlusOneRec(db, PatientNo)
                    End Using

                    Using hsp As New XSP.clsMTI_HSP
                        Me.HspRec = hsp.getHspPlusOneRec(db, PatientNo, HspHistoryNo)
                    End Using

                    Using ch As New XSP.clsMTI_CH
                        Me.ChRec = ch.getChPlusOneRec(db, PatientNo, HspHistoryNo, ChNo)
                    End Using
                End Using

                Using mst As New XSP.clsMTM_LENDITEM
                    Me.LendItemMst = mst.getAll()
                End Using
            End If

            ' Manage-button rights are resolved only in reference mode; in entry mode _managemode
            ' stays eEntry and the button stays visible.
            If ExeMode = Enum_ExeMode.eReference Then
                '処称管理状況ボタン制御
                usr = New XSP.clsXTM_USER
                ' Select Case True takes the first authority the user holds, in this order: entry
                ' rights keep eEntry, reference or nurse rights switch the manage screen to
                ' reference, and no right hides the button, which also makes F9 return False via
                ' chkControlUsable.
                Select Case True
                    Case usr.getAuthority(XSP.clsXTM_USER.Enum_Authority.eShoshoManageEntry)
                        '登録モードのまま
                    Case usr.getAuthority(XSP.clsXTM_USER.Enum_Authority.eShoshoManageReference)
                        _managemode = Enum_ExeMode.eReference
                    Case usr.getAuthority(XSP.clsXTM_USER.Enum_Authority.eShoshoManageNurse)
                        _managemode = Enum_ExeMode.eReference
                    Case Else
                        btn017MEN000F010.Visible = False
                End Select
            End If

            ' Created only here, so setButtonBMP works only after a Load that got this far, and
            ' SpecialItems assigned before Load are replaced.
            _specialitems = New ArrayList
            _htBmp = New Hashtable

        Catch ex As Exception
            ' A load error is shown and the form is closed with LoadError set, which stops Shown
            ' and makes FormClosing notify the owner even when ClosingSkip is set.
            Me.ErrorProc(ex, True)
            EndProc4Load()
        Finally
            usr = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' shownの時に行う処理
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub MEN000F010_Shown(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Shown

        If Me.DesignMode OrElse Me.LoadError Then Exit Sub
        log(clsSysMst.logLevel.Debug, GetCurrentMethod.Name, "MEN000F010_Shown Start")
        Try
            ' setPatientInfo runs only on the first Shown. It must leave _shown True, as the base
            ' version does; otherwise FormClosing saves no last values and ClosingProc reports a
            ' cancel to the owner.
            If Not (_shown) Then
                '患者情報表示
                Call Me.setPatientInfo()
            End If
        Catch ex As Exception
            Me.ErrorProc(ex, True)
            ' EndProc4Shown resets _shown, so the owner gets the cancel path even if
            ' setPatientInfo had already set the flag before failing.
            EndProc4Shown()
        End Try
    End Sub

    ''' <summary>
    ''' 患者情報の表示を行う。
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Overridable Function setPatientInfo() As Boolean
        ' The base version only marks the form as shown; overrides that display data should call
        ' it or set _shown themselves. rcvData calls it again after the manage screen returns eOK.
        log(clsSysMst.logLevel.Debug, GetCurrentMethod.Name, "患者情報の表示完了 Start")
        Try
            _shown = True
            Return True
        Catch ex As Exception
            Throw
        End Try
    End Function

#End Region

#Region "ボタン処理"

    ''' <summary>
    ''' 処称フォームに表示の前の画面を起動します。
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btn004MEN000F010_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn004MEN000F010.Click
        ' Each button handler has the same shape: wait cursor, a log line from setButtonClickLog,
        ' the overridable hook, errors shown through ErrorProc instead of propagating, and the
        ' cursor restored in Finally. The hook's Boolean result is ignored.
        Try
            Me.Cursor = Cursors.WaitCursor  'カーソルを砂時計にする
            Call setButtonClickLog(sender)
            Call UpWardProc()

        Catch ex As Exception
            Me.ErrorProc(ex, True)
        Finally
            '保留中のカーソルに戻す
            Me.Cursor = System.Windows.Forms.Cursors.Default
        End Try
    End Sub
    Public Overridable Function UpWardProc() As Boolean
        ' The hooks default to doing nothing and returning False; subclasses override the ones
        ' whose buttons they use.
        Return False
    End Function

    ''' <summary>
    ''' 処称フォームに画面を起動します。
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btn005MEN000F010_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn005MEN000F010.Click
        Try
            Me.Cursor = Cursors.WaitCursor  'カーソルを砂時計にする
            Call setButtonClickLog(sender)
            Call DownWardProc()

        Catch ex As Exception
            Me.ErrorProc(ex, True)
        Finally
            '保留中のカーソルに戻す
            Me.Cursor = System.Windows.Forms.Cursors.Default
        End Try
    End Sub
    Public Overridable Function DownWardProc() As Boolean
        Return False
    End Function

    ''' <summary>
    ''' 機能1ボタンクリック処理を行う。
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btn006MEN000F010_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn006MEN000F010.Click
        Try
            Me.Cursor = Cursors.WaitCursor  'カーソルを砂時計にする
            Call setButtonClickLog(sender)
            ' Func1Proc to Func5Proc, like UpWardProc and DownWardProc, have no function key in
            ' this class and run only from their buttons.
            Call Func1Proc()

        Catch ex As Exception
            Me.ErrorProc(ex, True)
        Finally
            '保留中のカーソルに戻す
            Me.Cursor = System.Windows.Forms.Cursors.Default
        End Try
    End Sub
    Public Overridable Function Func1Proc() As Boolean
        Return False
    End Function

    ''' <summary>
    ''' 機能2ボタンクリック処理を行う。
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btn007MEN000F010_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn007MEN000F010.Click
        Try
            Me.Cursor = Cursors.WaitCursor  'カーソルを砂時計にする
            Call setButtonClickLog(sender)
            Call Func2Proc()

        Catch ex As Exception
            Me.ErrorProc(ex, True)
        Finally
            '保留中のカーソルに戻す
            Me.Cursor = System.Windows.Forms.Cursors.Default
        End Try
    End Sub
    Public Overridable Function Func2Proc() As Boolean
        Return False
    End Function

    ''' <summary>
    ''' 機能3ボタンクリック処理を行う。
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btn008MEN000F010_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn008MEN000F010.Click
        Try
            Me.Cursor = Cursors.WaitCursor  'カーソルを砂時計にする
            Call setButtonClickLog(sender)
            Call Func3Proc()

        Catch ex As Exception
            Me.ErrorProc(ex, True)
        Finally
            '保留中のカーソルに戻す
            Me.Cursor = System.Windows.Forms.Cursors.Default
        End Try
    End Sub
    Public Overridable Function Func3Proc() As Boolean
        Return False
    End Function

    ''' <summary>
    ''' 機能4ボタンクリック処理を行う。
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btn009MEN000F010_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn009MEN000F010.Click
        Try
            Me.Cursor = Cursors.WaitCursor  'カーソルを砂時計にする
            Call setButtonClickLog(sender)
            Call Func4Proc()

        Catch ex As Exception
            Me.ErrorProc(ex, True)
        Finally
            '保留中のカーソルに戻す
            Me.Cursor = System.Windows.Forms.Cursors.Default
        End Try
    End Sub
    Public Overridable Function Func4Proc() As Boolean
        Return False
    End Function

    ''' <summary>
    ''' 機能5ボタンクリック処理を行う。
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btn010MEN000F010_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn010MEN000F010.Click
        Try
            Me.Cursor = Cursors.WaitCursor  'カーソルを砂時計にする
            Call setButtonClickLog(sender)
            Call Func5Proc()

        Catch ex As Exception
            Me.ErrorProc(ex, True)
        Finally
            '保留中のカーソルに戻す
            Me.Cursor = System.Windows.Forms.Cursors.Default
        End Try
    End Sub
    Public Overridable Function Func5Proc() As Boolean
        Return False
    End Function

    ''' <summary>
    ''' 追加ボタンクリック処理を行う。
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btn011MEN000F010_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn011MEN000F010.Click
        Try
            Me.Cursor = Cursors.WaitCursor  'カーソルを砂時計にする
            Call setButtonClickLog(sender)
            ' F3 calls the same hook directly when btn011 is usable, without the click log line.
            Call FuncAddProc()

        Catch ex As Exception
            Me.ErrorProc(ex, True)
        Finally
            '保留中のカーソルに戻す
            Me.Cursor = System.Windows.Forms.Cursors.Default
        End Try
    End Sub
    Public Overridable Function FuncAddProc() As Boolean
        Return False
    End Function

    ''' <summary>
    ''' 修正ボタンクリック処理を行う。
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btn012MEN000F010_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn012MEN000F010.Click
        Try
            Me.Cursor = Cursors.WaitCursor  'カーソルを砂時計にする
            Call setButtonClickLog(sender)
            ' Also reached through F4.
            Call FuncModifyProc()

        Catch ex As Exception
            Me.ErrorProc(ex, True)
        Finally
            '保留中のカーソルに戻す
            Me.Cursor = System.Windows.Forms.Cursors.Default
        End Try
    End Sub
    Public Overridable Function FuncModifyProc() As Boolean
        Return False
    End Function

    ''' <summary>
    ''' 削除ボタンクリック処理を行う。
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btn013MEN000F010_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn013MEN000F010.Click
        Try
            Me.Cursor = Cursors.WaitCursor  'カーソルを砂時計にする
            Call setButtonClickLog(sender)
            ' Also reached through F5.
            Call FuncDeleteProc()

        Catch ex As Exception
            Me.ErrorProc(ex, True)
        Finally
            '保留中のカーソルに戻す
            Me.Cursor = System.Windows.Forms.Cursors.Default
        End Try
    End Sub
    Public Overridable Function FuncDeleteProc() As Boolean
        Return False
    End Function

    ''' <summary>
    ''' 複写ボタンクリック処理を行う。
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btn014MEN000F010_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn014MEN000F010.Click
        Try
            Me.Cursor = Cursors.WaitCursor  'カーソルを砂時計にする
            Call setButtonClickLog(sender)
            ' Also reached through F6.
            Call FuncCopyProc()

        Catch ex As Exception
            Me.ErrorProc(ex, True)
        Finally
            '保留中のカーソルに戻す
            Me.Cursor = System.Windows.Forms.Cursors.Default
        End Try
    End Sub
    Public Overridable Function FuncCopyProc() As Boolean
        Return False
    End Function

    ''' <summary>
    ''' 実行ボタンクリック処理を行う。
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btn015MEN000F010_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn015MEN000F010.Click
        Try
            Me.Cursor = Cursors.WaitCursor  'カーソルを砂時計にする
            Call setButtonClickLog(sender)
            ' Also reached through F7.
            Call FuncExecProc()

        Catch ex As Exception
            Me.ErrorProc(ex, True)
        Finally
            '保留中のカーソルに戻す
            Me.Cursor = System.Windows.Forms.Cursors.Default
        End Try
    End Sub
    Public Overridable Function FuncExecProc() As Boolean
        log(clsSysMst.logLevel.Debug, GetCurrentMethod.Name, "実行／保存ボタン処理 Start")

        Try
            ' Each stage runs only when all earlier ones returned True, so a failed check stops
            ' the update; with the base defaults all five return True. DBProc is not part of this
            ' chain; only FuncCloseProc calls it.
            Return PreUpdChkData() AndAlso PreUpdProc() AndAlso ChkData() AndAlso UpdProc() AndAlso AfterUpdProc()
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' 取消ボタンクリック処理を行う。
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btn016MEN000F010_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn016MEN000F010.Click
        Try
            Me.Cursor = Cursors.WaitCursor  'カーソルを砂時計にする
            Call setButtonClickLog(sender)
            ' Also reached through F8; the base hook does nothing.
            Call FuncCancelProc()

        Catch ex As Exception
            Me.ErrorProc(ex, True)
        Finally
            '保留中のカーソルに戻す
            Me.Cursor = System.Windows.Forms.Cursors.Default
        End Try
    End Sub
    Public Overridable Function FuncCancelProc() As Boolean
        Return False
    End Function

    ''' <summary>
    ''' 処称フォームに管理状況の画面を起動します。
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btn017MEN000F010_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn017MEN000F010.Click
        Try
            Me.Cursor = Cursors.WaitCursor  'カーソルを砂時計にする
            Call setButtonClickLog(sender)
            Call FuncManageProc()

        Catch ex As Exception
            Me.ErrorProc(ex, True)
        Finally
            '保留中のカーソルに戻す
            Me.Cursor = System.Windows.Forms.Cursors.Default
        End Try
    End Sub
    Public Overridable Function FuncManageProc() As Boolean
        log(clsSysMst.logLevel.Debug, GetCurrentMethod.Name, "管理状況ボタン処理 Start")

        Try
            '管理状況画面起動
            If Not chkParam(PatientNo, HspHistoryNo, ChNo) Then Return False
            ' A new manage form is created on each call and replaces the previous reference;
            ' ClosedProc disposes the one held at close time.
            frmXSP080F010 = Nothing
            ' _managemode, set in Load from the user's authority, selects update or reference
            ' mode; the exec mode passed is Mode_Entry either way.
            If _managemode = Enum_ExeMode.eEntry Then
                '更新モード
                frmXSP080F010 = New XSP.XSP080F010(XSP.XSP080F010.Enum_UpdateMode.uMODE_UPD, XSP.XSP080F010.Enum_ExecMode.Mode_Entry, PatientNo, HspHistoryNo, ChNo)
            Else
                '参照モード
                frmXSP080F010 = New XSP.XSP080F010(XSP.XSP080F010.Enum_UpdateMode.uMODE_REF, XSP.XSP080F010.Enum_ExecMode.Mode_Entry, PatientNo, HspHistoryNo, ChNo)
            End If

            ' The manage form's key matches CST_SHOW_XSP080F010_ID in rcvData, where an eOK return
            ' refreshes this form.
            Return nextForm(frmXSP080F010)
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' 閉じるボタンクリック処理を行う。
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btn018MEN000F010_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn018MEN000F010.Click
        Try
            Me.Cursor = Cursors.WaitCursor  'カーソルを砂時計にする
            Call setButtonClickLog(sender)
            Call FuncCloseProc()

        Catch ex As Exception
            Me.ErrorProc(ex, True)
        Finally
            '保留中のカーソルに戻す
            Me.Cursor = System.Windows.Forms.Cursors.Default
        End Try
    End Sub
    Public Overridable Function FuncCloseProc() As Boolean
        log(clsSysMst.logLevel.Debug, GetCurrentMethod.Name, "閉じるボタン処理 Start")
        Try
            ' The save-on-close prompt happens only in entry mode; reference mode goes straight to
            ' EndProc.
            If ExeMode = Enum_ExeMode.eEntry Then
                ' PreUpdChkData False keeps the form open. PreUpdProc False skips both the prompt
                ' and the save and goes on to close.
                If PreUpdChkData() Then
                    If PreUpdProc() Then
                        ' Yes saves through ChkData and UpdProc and marks eOK, keeping the form
                        ' open if either fails; No closes without saving; Cancel or any other
                        ' answer keeps the form open.
                        Select Case PreUpdConfirm()
                            Case MsgBoxResult.Yes
                                If ChkData() AndAlso UpdProc() Then
                                    _fret = Enum_FormReturn.eOK
                                Else
                                    Return False
                                End If
                            Case MsgBoxResult.No
                                '登録せず入力を終了
                                '何もしない
                            Case Else
                                Return False
                        End Select
                    End If
                    ' DBProc runs whenever _fret is eOK, which also covers an eOK assigned earlier
                    ' through FormReturn, even after No; DBProc False keeps the form open.
                    If _fret = Enum_FormReturn.eOK Then
                        If Not DBProc() Then Return False
                    End If
                Else
                    Return False
                End If
            End If

            ' EndProc closes the form, which raises FormClosing and hands _fret back to the owner.
            Call Me.EndProc()
            Return True

        Catch ex As Exception
            Throw
        End Try
    End Function


    ''' <summary>
    ''' Same pattern as the other buttons; Shift+F12 reaches the same hook when this button is
    ''' usable.
    ''' </summary>
    Private Sub btn019MEN000F010_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn019MEN000F010.Click
        Try
            Me.Cursor = Cursors.WaitCursor  'カーソルを砂時計にする
            Call setButtonClickLog(sender)
            Call FuncFinishProc()

        Catch ex As Exception
            Me.ErrorProc(ex, True)
        Finally
            '保留中のカーソルに戻す
            Me.Cursor = System.Windows.Forms.Cursors.Default
        End Try
    End Sub
    Public Overridable Function FuncFinishProc() As Boolean
        Return False
    End Function

    ''' <summary>
    ''' ボタンクリックのログを出力します。
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <remarks></remarks>
    Public Sub setButtonClickLog(ByVal sender As Object)
        Try

            ' An empty override tells the two-argument version to log the button's own face text.
            setButtonClickLog(sender, String.Empty)

        Catch ex As Exception
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' ボタンクリックのログを出力します。
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="strAnotherButtonFaceText">Senderが持てないボタン種別で使用するName</param>
    ''' <remarks></remarks>
    Public Sub setButtonClickLog(ByVal sender As Object, ByVal strAnotherButtonFaceText As String)
        Try
            Dim spliString As String = String.Empty
            Dim btnFaceText As String = String.Empty
            Dim btnName As String = String.Empty

            Select Case True
                ' BT_Button exposes its face text as ButtonText; any other sender is read
                ' late-bound through Text and Name, which throws MissingMemberException at run
                ' time if the sender lacks them.
                Case TypeOf sender Is XCM.BT_Button
                    Dim btnTemp As XCM.BT_Button = DirectCast(sender, XCM.BT_Button)
                    btnFaceText = btnTemp.ButtonText
                    btnName = btnTemp.Name
                    btnTemp = Nothing
                Case Else
                    btnFaceText = sender.Text
                    btnName = sender.Name
            End Select

            ' A non-empty override replaces the face text, for button kinds whose sender cannot
            ' supply it.
            If Not String.IsNullOrEmpty(strAnotherButtonFaceText) Then btnFaceText = strAnotherButtonFaceText

            '全改行コードを削除
            For ii As Integer = 0 To 2
                ' Three passes strip CR LF pairs, ampersand access-key markers and half-width
                ' spaces, in that order. Example: "&Save" + CR LF + "(F7)" becomes "Save(F7)". A
                ' lone LF or a full-width space is kept.
                Select Case ii
                    Case 0
                        spliString = vbNewLine
                    Case 1
                        spliString = "&"
                    Case Else
                        spliString = Space(1)
                End Select

                If InStr(btnFaceText, spliString) > 0 Then
                    btnFaceText = btnFaceText.Replace(spliString, String.Empty)
                End If
            Next

            ' Logged at Normal level under the control name plus "_Click", so the log shows which
            ' button was pressed even if two share a face text.
            log(clsSysMst.logLevel.Normal, btnName & "_Click", btnFaceText & "ボタンクリック Start")

        Catch ex As Exception
            Throw
        End Try
    End Sub

#End Region

#Region "チェック処理"

    ''' <summary>
    ''' コントロールが使用可能かをチェックします。
    ''' </summary>
    ''' <param name="ctrl"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function chkControlUsable(ByVal ctrl As Control) As Boolean
        Try
            ' Visible also reads False when a parent container is hidden, so F-key handlers do
            ' nothing for a button that is hidden anywhere up its chain or disabled.
            Return ctrl.Visible AndAlso ctrl.Enabled
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' パラメータの整合性をチェックします。
    ''' </summary>
    ''' <param name="pPatientNo">患者登録番号</param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function chkParam(ByVal pPatientNo As String) As Boolean
        log(clsSysMst.logLevel.Debug, GetCurrentMethod.Name, "パラメータの整合性のチェック Start")
        Try
            ' Whitespace-only numbers count as missing: "  " fails and "0001" passes. There is no
            ' format check beyond that.
            Return Not String.IsNullOrWhiteSpace(pPatientNo)
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' パラメータの整合性をチェックします。
    ''' </summary>
    ''' <param name="pPatientNo">患者登録番号</param>
    ''' <param name="pHspHistoryNo">入退院履歴番号</param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function chkParam(ByVal pPatientNo As String, ByVal pHspHistoryNo As Integer) As Boolean
        log(clsSysMst.logLevel.Debug, GetCurrentMethod.Name, "パラメータの整合性のチェック Start")
        Try
            ' ("0001", 0) fails and ("0001", 1) passes; a negative history number fails too.
            Return chkParam(pPatientNo) AndAlso pHspHistoryNo > 0
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' パラメータの整合性をチェックします。
    ''' </summary>
    ''' <param name="pPatientNo">患者登録番号</param>
    ''' <param name="pHspHistoryNo">入退院履歴番号</param>
    ''' <param name="pChNo">CH番号</param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function chkParam(ByVal pPatientNo As String, ByVal pHspHistoryNo As Integer, ByVal pChNo As Integer) As Boolean
        log(clsSysMst.logLevel.Debug, GetCurrentMethod.Name, "パラメータの整合性のチェック Start")
        Try
            ' Each overload calls the shorter one, so a three-key check writes three debug log
            ' lines.
            Return chkParam(pPatientNo, pHspHistoryNo) AndAlso pChNo > 0
        Catch ex As Exception
            Throw
        End Try
    End Function

#End Region

#Region "メソッドの無効化"

    '子フォームからデータを受け取る時に処理します
    Public Overrides Sub rcvData(ByVal ret As Enum_FormReturn, ByVal de As System.Collections.DictionaryEntry)
        log(clsSysMst.logLevel.Debug, GetCurrentMethod.Name, "子画面からデータ受信時 Start")
        Try
            ' The key is whatever the child placed in its return entry; keys other than the manage
            ' screen's are ignored.
            Select Case de.Key.ToString
                Case CST_SHOW_XSP080F010_ID
                    ' Only an eOK return refreshes the display; setPatientInfo runs again even
                    ' though _shown is already True.
                    If ret = Enum_FormReturn.eOK Then
                        Call setPatientInfo()
                    End If

                Case Else

            End Select
        Catch ex As Exception
            Throw
        End Try
    End Sub

#Region "キー押下処理"
    ''' <summary>
    ''' Ｆ３キー押下時に起動する処理
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Overrides Function F3KeyProc() As Boolean
        ' Returns False, leaving the key unhandled, when the add button is hidden or disabled;
        ' otherwise True whatever FuncAddProc returns, because of OrElse True.
        If chkControlUsable(btn011MEN000F010) = False Then Return False '使用可否チェック
        log(clsSysMst.logLevel.Normal, GetCurrentMethod.Name, "Ｆ３キー押下処理 Start")

        Try
            Me.Cursor = Cursors.WaitCursor  'カーソルを砂時計にする
            Return FuncAddProc() OrElse True

        Catch ex As Exception
            Throw
        Finally
            '保留中のカーソルに戻す
            Me.Cursor = Cursors.Default
        End Try

    End Function

    ''' <summary>
    ''' Ｆ４キー押下時に起動する処理
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Overrides Function F4KeyProc() As Boolean
        ' Mirrors btn012 and FuncModifyProc with the same usable check and always-True result.
        If chkControlUsable(btn012MEN000F010) = False Then Return False '使用可否チェック
        log(clsSysMst.logLevel.Normal, GetCurrentMethod.Name, "Ｆ４キー押下処理 Start")

        Try
            Me.Cursor = Cursors.WaitCursor  'カーソルを砂時計にする
            Return FuncModifyProc() OrElse True

        Catch ex As Exception
            Throw
        Finally
            '保留中のカーソルに戻す
            Me.Cursor = Cursors.Default
        End Try

    End Function

    ''' <summary>
    ''' Ｆ５キー押下時に起動する処理
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Overrides Function F5KeyProc() As Boolean
        ' Mirrors btn013 and FuncDeleteProc.
        If chkControlUsable(btn013MEN000F010) = False Then Return False '使用可否チェック
        log(clsSysMst.logLevel.Normal, GetCurrentMethod.Name, "Ｆ５キー押下処理 Start")

        Try
            Me.Cursor = Cursors.WaitCursor  'カーソルを砂時計にする
            Return FuncDeleteProc() OrElse True

        Catch ex As Exception
            Throw
        Finally
            '保留中のカーソルに戻す
            Me.Cursor = Cursors.Default
        End Try

    End Function

    ''' <summary>
    ''' Ｆ６キー押下時に起動する処理
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Overrides Function F6KeyProc() As Boolean
        ' Mirrors btn014 and FuncCopyProc.
        If chkControlUsable(btn014MEN000F010) = False Then Return False '使用可否チェック
        log(clsSysMst.logLevel.Normal, GetCurrentMethod.Name, "Ｆ６キー押下処理 Start")

        Try
            Me.Cursor = Cursors.WaitCursor  'カーソルを砂時計にする
            Return FuncCopyProc() OrElse True

        Catch ex As Exception
            Throw
        Finally
            '保留中のカーソルに戻す
            Me.Cursor = Cursors.Default
        End Try

    End Function

    ''' <summary>
    ''' Ｆ７キー押下時に起動する処理
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Overrides Function F7KeyProc() As Boolean
        ' Runs the same FuncExecProc chain as btn015, and reports the key as handled even when a
        ' stage fails.
        If chkControlUsable(btn015MEN000F010) = False Then Return False '使用可否チェック
        log(clsSysMst.logLevel.Normal, GetCurrentMethod.Name, "Ｆ７キー押下処理 Start")

        Try
            Me.Cursor = Cursors.WaitCursor  'カーソルを砂時計にする
            Return FuncExecProc() OrElse True

        Catch ex As Exception
            Throw
        Finally
            '保留中のカーソルに戻す
            Me.Cursor = Cursors.Default
        End Try

    End Function

    ''' <summary>
    ''' Ｆ８キー押下時に起動する処理
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Overrides Function F8KeyProc() As Boolean
        ' Mirrors btn016 and FuncCancelProc.
        If chkControlUsable(btn016MEN000F010) = False Then Return False '使用可否チェック
        log(clsSysMst.logLevel.Normal, GetCurrentMethod.Name, "Ｆ８キー押下処理 Start")

        Try
            Me.Cursor = Cursors.WaitCursor  'カーソルを砂時計にする
            Return FuncCancelProc() OrElse True

        Catch ex As Exception
            Throw
        Finally
            '保留中のカーソルに戻す
            Me.Cursor = Cursors.Default
        End Try

    End Function

    ''' <summary>
    ''' Ｆ９キー押下時に起動する処理
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Overrides Function F9KeyProc() As Boolean
        ' When Load hid btn017 for a user with no manage authority, this check makes F9 do
        ' nothing.
        If chkControlUsable(btn017MEN000F010) = False Then Return False '使用可否チェック
        log(clsSysMst.logLevel.Normal, GetCurrentMethod.Name, "Ｆ９キー押下処理 Start")

        Try
            Me.Cursor = Cursors.WaitCursor  'カーソルを砂時計にする
            Return FuncManageProc() OrElse True

        Catch ex As Exception
            Throw
        Finally
            '保留中のカーソルに戻す
            Me.Cursor = Cursors.Default
        End Try

    End Function

    Public Overrides Function F10KeyProc() As Boolean
        ' With no tab control registered, F10 keeps the base behaviour and logs nothing here.
        If F10TabControl Is Nothing Then
            Return MyBase.F10KeyProc()
        End If
        log(clsSysMst.logLevel.Normal, GetCurrentMethod.Name, "Ｆ１０キー押下処理 Start")

        Try
            Return TabChangeProc()
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' Ｆ１２キー押下時に起動する処理
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Overrides Function F12KeyProc() As Boolean
        ' Closes through FuncCloseProc; the key counts as handled even when the prompt keeps the
        ' form open.
        If chkControlUsable(btn018MEN000F010) = False Then Return False '使用可否チェック
        log(clsSysMst.logLevel.Normal, GetCurrentMethod.Name, "Ｆ１２キー押下処理 Start")

        Try
            Me.Cursor = Cursors.WaitCursor  'カーソルを砂時計にする
            Return FuncCloseProc() OrElse True

        Catch ex As Exception
            Throw
        Finally
            '保留中のカーソルに戻す
            Me.Cursor = Cursors.Default
        End Try

    End Function
    ''' <summary>
    ''' シフト＋Ｆ１２キー押下時に起動する処理
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Overrides Function ShiftF12KeyProc() As Boolean
        ' Mirrors btn019 and FuncFinishProc.
        If chkControlUsable(btn019MEN000F010) = False Then Return False '使用可否チェック
        log(clsSysMst.logLevel.Normal, GetCurrentMethod.Name, "シフト＋Ｆ１２キー押下処理 Start")

        Try
            Me.Cursor = Cursors.WaitCursor  'カーソルを砂時計にする
            Return FuncFinishProc() OrElse True

        Catch ex As Exception
            Throw
        Finally
            '保留中のカーソルに戻す
            Me.Cursor = Cursors.Default
        End Try
    End Function

    ''' <summary>
    ''' 職員コンボにてＦ１キーを押下した時の処理
    ''' </summary>
    ''' <returns>true:処理成功 false:処理失敗</returns>
    ''' <remarks></remarks>
    Public Overrides Function StaffFormProc() As Boolean
        log(clsSysMst.logLevel.Normal, GetCurrentMethod.Name, "職員コンボにてＦ１キー押下処理 Start")

        Try
            ' Expects the active control to be a BT_MultiComboBox; ExecStaffForm returns False
            ' when it is not a staff combo or cannot take input.
            Return ExecStaffForm(DirectCast(Me.ActiveControl, XCM.BT_MultiComboBox))
        Catch ex As Exception
            Throw
        End Try
    End Function

#End Region


#Region "キー意味変更処理"

    ''' <summary>
    ''' "EnterKeyUp"を行う
    ''' </summary>
    ''' <returns>true:処理成功 false:処理失敗</returns>
    ''' <remarks></remarks>
    Public Overrides Function EnterProc() As Boolean
        log(clsSysMst.logLevel.Debug, GetCurrentMethod.Name, "ＥＮＴＥＲキー押下処理 Start")
        Dim ret As Boolean = False

        Dim OnFocusCtrl As Control = Nothing   'フォーカスを持っているコントロールの取得用
        Try
            ' The search stops at BT_Button, BT_Date and BT_MultiInput, so a composite control is
            ' seen as a whole rather than through its inner child.
            OnFocusCtrl = getFocusedControl(Me)

            Select Case True
                ' A focused Button is clicked rather than left behind. A control registered via
                ' MoveTabOutsideControl, or inside one, moves to the next tab stop across the
                ' whole form, descending into containers and wrapping at the end; anything else
                ' gets the base behaviour.
                Case (OnFocusCtrl IsNot Nothing) AndAlso (TypeOf OnFocusCtrl Is Button)
                    DirectCast(OnFocusCtrl, Button).PerformClick()
                    ret = True
                Case chkMoveTabOutside(OnFocusCtrl)
                    ret = Me.SelectNextControl(OnFocusCtrl, True, True, True, True)
                Case Else
                    ret = MyBase.EnterProc()
            End Select
        Catch ex As Exception
            Throw
        Finally
            OnFocusCtrl = Nothing
        End Try

        Return ret
    End Function

    ''' <summary>
    ''' シフト＋"EnterKeyUp"を行う
    ''' </summary>
    ''' <returns>true:処理成功 false:処理失敗</returns>
    ''' <remarks></remarks>
    Public Overrides Function ShiftEnterProc() As Boolean
        log(clsSysMst.logLevel.Debug, GetCurrentMethod.Name, "シフト＋ＥＮＴＥＲキー押下処理 Start")

        Dim OnFocusCtrl As Control = Nothing   'フォーカスを持っているコントロールの取得用
        Try
            OnFocusCtrl = getFocusedControl(Me)

            ' Backward counterpart of EnterProc for registered controls; a focused button is not
            ' clicked here.
            If chkMoveTabOutside(OnFocusCtrl) Then
                Return Me.SelectNextControl(OnFocusCtrl, False, True, True, True)
            Else
                Return MyBase.ShiftEnterProc()
            End If
        Catch ex As Exception
            Throw
        Finally
            OnFocusCtrl = Nothing
        End Try
    End Function

    ''' <summary>
    ''' Tabキーの処理を行う(キー意味変更による)
    ''' </summary>
    ''' <param name="msg">Message</param>
    ''' <param name="KeyData">キー情報</param>
    ''' <returns>イベントのキャンセル可否(キャンセル時True)</returns>
    ''' <remarks></remarks>
    Public Overrides Function TabProc(ByRef msg As System.Windows.Forms.Message, ByVal KeyData As System.Windows.Forms.Keys) As Boolean
        Dim OnFocusCtrl As Control = Nothing
        log(clsSysMst.logLevel.Debug, GetCurrentMethod.Name, "ＴＡＢキー押下処理 Start")
        Try
            OnFocusCtrl = getFocusedControl(Me)

            ' For registered controls the result is SelectNextControl's success flag, which the
            ' caller treats as the cancel flag for the key event.
            If chkMoveTabOutside(OnFocusCtrl) Then
                Return Me.SelectNextControl(OnFocusCtrl, True, True, True, True)
            Else
                Return MyBase.TabProc(msg, KeyData)
            End If
        Catch ex As Exception
            Throw
        Finally
            OnFocusCtrl = Nothing
        End Try
    End Function

    ''' <summary>
    ''' シフト＋Tabキーの処理を行う(キー意味変更による)
    ''' </summary>
    ''' <param name="msg">Message</param>
    ''' <param name="KeyData">キー情報</param>
    ''' <returns>イベントのキャンセル可否(キャンセル時True)</returns>
    ''' <remarks></remarks>
    Public Overrides Function ShiftTabProc(ByRef msg As System.Windows.Forms.Message, ByVal KeyData As System.Windows.Forms.Keys) As Boolean
        Dim OnFocusCtrl As Control = Nothing
        log(clsSysMst.logLevel.Debug, GetCurrentMethod.Name, "シフト＋ＴＡＢキー押下処理 Start")
        Try
            OnFocusCtrl = getFocusedControl(Me)

            ' Backward counterpart of TabProc, with the same wrap-around search.
            If chkMoveTabOutside(OnFocusCtrl) Then
                Return Me.SelectNextControl(OnFocusCtrl, False, True, True, True)
            Else
                Return MyBase.ShiftTabProc(msg, KeyData)
            End If
        Catch ex As Exception
            Throw
        Finally
            OnFocusCtrl = Nothing
        End Try
    End Function

    Public Overrides Function ValidateChildren() As Boolean
        Try
            ' ValidatedSkip reads True only while MyBase.ValidateChildren runs; Finally resets it
            ' even when validation throws.
            ValidatedSkip = True
            Return MyBase.ValidateChildren()
        Catch ex As Exception
            Throw
        Finally
            ValidatedSkip = False
        End Try
    End Function

    ''' <summary>
    ''' Backing field for ValidatedSkip.
    ''' </summary>
    Private _validatedskip As Boolean = False
#End Region

#End Region

#Region "自動メソッド"

#Region "ボタンBitmap設定処理"

    ''' <summary>
    ''' Bitmap cache keyed by BmpType, created in Load and cleared in ClosedProc; buttons with the
    ''' same type share one Image object.
    ''' </summary>
    Private _htBmp As Hashtable = Nothing
    ''' <summary>
    ''' ボタンにビットマップを設定する
    ''' </summary>
    ''' <param name="btn">BitmapをセットするButtonコントロール</param>
    ''' <param name="BmpType">Buttonにセットするビットマップの種類</param>
    ''' <remarks></remarks>
    Public Sub setButtonBMP(ByVal btn As Button, ByVal BmpType As XCM.clsBmp.Enum_BmpType)
        ' This overload always moves the image to the bottom-right corner.
        setButtonBMP(btn, BmpType, True)
    End Sub

    ''' <summary>
    ''' ボタンにビットマップを設定する
    ''' </summary>
    ''' <param name="btn">BitmapをセットするButtonコントロール</param>
    ''' <param name="BmpType">Buttonにセットするビットマップの種類</param>
    ''' <param name="bSetImageAlign">画像を右下に配置するか</param>
    ''' <remarks></remarks>
    Public Sub setButtonBMP(ByVal btn As Button, ByVal BmpType As XCM.clsBmp.Enum_BmpType, ByVal bSetImageAlign As Boolean)
        log(clsSysMst.logLevel.Debug, GetCurrentMethod.Name, "ボタンにビットマップ設定 Start")

        Dim bmp As XCM.clsBmp = Nothing
        Try
            ' Non leaves whatever image the button already has.
            If BmpType = XCM.clsBmp.Enum_BmpType.Non Then Exit Sub
            ' Each bitmap type is loaded once per form and then served from the cache.
            If Not (_htBmp.ContainsKey(BmpType)) Then
                bmp = New XCM.clsBmp
                _htBmp.Add(BmpType, bmp.getBmp(BmpType))
            End If
            With btn
                ' With bSetImageAlign False, the button's existing ImageAlign is kept.
                If bSetImageAlign Then .ImageAlign = ContentAlignment.BottomRight
                .Image = DirectCast(_htBmp(BmpType), Image)
            End With
        Catch ex As Exception
            Throw
        Finally
            bmp = Nothing
        End Try

    End Sub

#End Region

#Region "処理メソッド"

    '更新処理前入力チェック
    Public Overridable Function PreUpdChkData() As Boolean
        ' Like the other processing hooks, the default lets the pipeline continue; override it to
        ' stop a save by returning False.
        Return True
    End Function

    '更新処理前処理
    Public Overridable Function PreUpdProc() As Boolean
        Return True
    End Function

    '更新処理前確認メッセージ
    Public Overridable Function PreUpdConfirm() As MsgBoxResult
        log(clsSysMst.logLevel.Debug, GetCurrentMethod.Name, "更新前確認メッセージ Start")

        Try
            ' Yes is the default button. The result is converted to MsgBoxResult so FuncCloseProc
            ' can compare it with MsgBoxResult.Yes and No.
            Return CType(Me.confMsg("Q0005", MessageBoxButtons.YesNoCancel, MessageBoxDefaultButton.Button1, New String() {"変更箇所があります。登録", Nothing}), MsgBoxResult)
        Catch ex As Exception
            Throw
        End Try
    End Function

    '更新処理前入力チェック
    Public Overridable Function ChkData() As Boolean
        Return True
    End Function

    '更新処理
    Public Overridable Function UpdProc() As Boolean
        ' Called by both FuncExecProc and FuncCloseProc, so an override serves both the execute
        ' button and the save-on-close path.
        Return True
    End Function

    '更新処理後処理
    Public Overridable Function AfterUpdProc() As Boolean
        ' Runs only in FuncExecProc's chain, never on the close path.
        Return True
    End Function

    'DB処理
    Public Overridable Function DBProc() As Boolean
        ' Runs only on the close path, after a successful save or an eOK result.
        Return True
    End Function

#End Region

#Region "終了処理"

    '終了処理
    Public Overridable Sub EndProc()
        log(clsSysMst.logLevel.Debug, GetCurrentMethod.Name, "終了処理 Start")
        Try
            ' Turning AutoValidate off first keeps a failing Validating handler on the focused
            ' control from blocking the Close.
            Me.AutoValidate = Windows.Forms.AutoValidate.Disable
            Me.Close()

        Catch ex As Exception
            Throw
        End Try
    End Sub

    '初期表示(ロード時)
    Public Overridable Sub EndProc4Load()
        log(clsSysMst.logLevel.Debug, GetCurrentMethod.Name, "画面ロード中に終了処理 Start")
        Try
            ' The flag is set before Close so that FormClosing runs ClosingProc even under
            ' ClosingSkip, and _shown stays False, so the owner receives a cancel.
            _loaderror = True
            EndProc()
        Catch ex As Exception
            Throw
        End Try
    End Sub

    '初期表示(ロード後)
    Public Overridable Sub EndProc4Shown()
        log(clsSysMst.logLevel.Debug, GetCurrentMethod.Name, "画面初期表示中に終了処理 Start")
        Try
            ' Clearing _shown makes FormClosing skip the last-value save and makes ClosingProc
            ' send the cancel path to the owner.
            _shown = False
            _loaderror = True
            EndProc()
        Catch ex As Exception
            Throw
        End Try
    End Sub

#End Region

#Region "画面終了"

    ''' <summary>
    ''' For forms that set ClosingSkip: runs the owner hand-back only while ClosingSkip is True and
    ''' does nothing otherwise.
    ''' </summary>
    Public Overloads Sub ClosingProc()
        ClosingProc(False)
    End Sub

    Private Overloads Sub ClosingProc(ByVal bAlways As Boolean)
        ' FormClosing passes True, so it always runs there; the public overload passes False.
        If ClosingSkip OrElse bAlways Then
            log(clsSysMst.logLevel.Debug, GetCurrentMethod.Name, "画面終了時処理 Start")
            Try
                setCloseFlg()
                If Not (_OwnerForm Is Nothing) Then
                    ' A form that was never shown tells the owner to cancel and returns no result;
                    ' a shown form returns _fret, with an untouched eCancel reported as eClosing,
                    ' together with the key/value entry.
                    If Not (_shown) Then
                        _OwnerForm.setCancelFlg(True)
                        _OwnerForm.backForm(False)
                    Else
                        If _fret = Enum_FormReturn.eCancel Then
                            _OwnerForm.backForm(False, Enum_FormReturn.eClosing, _deReturn)
                        Else
                            _OwnerForm.backForm(False, _fret, _deReturn)
                        End If
                    End If
                End If
            Catch ex As Exception
                Throw
            Finally
                '戻り値初期化
                _fret = Enum_FormReturn.eCancel
                ' The result fields are reset even if the owner call throws, so a later call finds
                ' no owner and notifies nobody.
                _deReturn = Nothing
                _OwnerForm = Nothing
            End Try
        End If
    End Sub

    '画面リソースの解放を行う(メニュー処理を実行中には原則実行しないでください)
    Public Overridable Sub ClosedProc(ByVal bCancel As Boolean)
        ' bCancel True leaves every resource in place.
        If bCancel = True Then Exit Sub
        Try
            '作成したインスタンスの解放
            If Not (_htBmp Is Nothing) Then _htBmp.Clear()
            If Not (_sl_move_tab_outside Is Nothing) Then _sl_move_tab_outside.Clear()
            If Not (_sl_lenditemmst Is Nothing) Then _sl_lenditemmst.Clear()
            '画面クライアントの解放
            If frmXSP080F010 IsNot Nothing Then frmXSP080F010.Dispose()

        Catch ex As Exception
            ' Errors are shown rather than rethrown, and the Finally still drops every reference,
            ' so ClosedProc always leaves the form without records, cache or tab settings.
            Me.ErrorProc(ex, True)
        Finally
            '設定した変数の解除
            frmXSP080F010 = Nothing
            _htBmp = Nothing
            _f10_tabControl = Nothing
            _sl_move_tab_outside = Nothing
            _basicInfo = Nothing
            _death = Nothing
            _hsphistory = Nothing
            _clinicalhistory = Nothing
            _sl_lenditemmst = Nothing
        End Try
    End Sub

#End Region

#Region "職員検索フォーム起動処理"

    ''' <summary>職員コンボボックスが検索対象の場合、職員検索フォームを起動する(このFormからの起動)</summary>
    ''' <param name="StaffCombo">起動元のコンボボックス</param>
    ''' <remarks></remarks>
    Public Function ExecStaffForm(ByVal StaffCombo As XCM.BT_MultiComboBox) As Boolean
        Dim clsStf As XSP.clsStaff = Nothing

        log(clsSysMst.logLevel.Debug, GetCurrentMethod.Name, "職員検索画面起動 Start")

        Try
            Me.Cursor = Cursors.WaitCursor

            ' This overload passes the combo's Name and takes the link target and department from
            ' the combo's own LinkControl and StaffDeptNm properties.
            With StaffCombo
                '職員検索
                If (.StaffCombo = True) AndAlso (.CanInput = True) Then
                    clsStf = New XSP.clsStaff
                    clsStf.dspStaffForm(Me, StaffCombo.Name, .LinkControl, XSP.clsStaff.Enum_DspMode.DspMode_Ref, .DoctorFlg, .StaffDeptNm)
                    ' True means the search form was opened; False means the combo is not a staff
                    ' combo or cannot take input, so nothing was shown.
                    Return True
                Else
                    Return False
                End If
            End With

        Catch ex As Exception
            Throw
        Finally
            clsStf = Nothing
            Me.Cursor = Cursors.Default
        End Try

    End Function

    ''' <summary>職員コンボボックスが検索対象の場合、職員検索フォームを起動する(上位フォームからの起動対応)</summary>
    ''' <param name="StaffCombo">起動元のコンボボックス</param>
    ''' <param name="LinkControl">選択職員の設定先コントロール</param>
    ''' <remarks></remarks>
    Public Function ExecStaffForm(ByVal StaffCombo As XCM.BT_MultiComboBox, _
                                  ByVal LinkControl As Control) As Boolean
        ' Passes Nothing as the department name, so no StaffDeptNm is given to the search form.
        Return ExecStaffForm(StaffCombo, LinkControl, Nothing)
    End Function

    ''' <summary>職員コンボボックスが検索対象の場合、職員検索フォームを起動する(上位フォームからの起動対応)</summary>
    ''' <param name="StaffCombo">起動元のコンボボックス</param>
    ''' <param name="LinkControl">選択職員の設定先コントロール</param>
    ''' <param name="StaffDeptNm">職員の所属名</param>
    ''' <remarks></remarks>
    Public Function ExecStaffForm(ByVal StaffCombo As XCM.BT_MultiComboBox, _
                                ByVal LinkControl As Control, ByVal StaffDeptNm As String) As Boolean
        Dim clsStf As XSP.clsStaff = Nothing

        log(clsSysMst.logLevel.Debug, GetCurrentMethod.Name, "職員検索画面起動 Start")

        Try
            Me.Cursor = Cursors.WaitCursor

            With StaffCombo
                '職員検索
                If (.StaffCombo = True) AndAlso (.CanInput = True) Then
                    clsStf = New XSP.clsStaff
                    ' Unlike the single-argument overload, this passes the combo object itself and
                    ' the caller's LinkControl and department name.
                    clsStf.dspStaffForm(Me, StaffCombo, LinkControl, XSP.clsStaff.Enum_DspMode.DspMode_Ref, .DoctorFlg, StaffDeptNm)
                    Return True
                Else
                    Return False
                End If
            End With

        Catch ex As Exception
            Throw
        Finally
            clsStf = Nothing
            Me.Cursor = Cursors.Default
        End Try

    End Function

#End Region

#Region "フォーカスを持っているコントロールを返す"

    ''' <summary>子コントロールをすべてチェックして、現在フォーカスを持っているコントロールを返す</summary>
    ''' <param name="pControl"></param>
    ''' <returns>フォーカスを持っているコントロール(なければNothing)</returns>
    ''' <remarks></remarks>
    Public Function getFocusedControl(ByVal pControl As Control) As Control
        Dim ctrl As Control
        Dim inCtrl As Control = Nothing

        Try
            Select Case True
                ' Nothing or a control without focus inside it ends the search with Nothing.
                Case pControl Is Nothing    '指定されたコントロールがNothing
                    Exit Select
                Case Not pControl.ContainsFocus '指定されたコントロールがフォーカスを持っていない
                    Exit Select
                Case pControl.Focused       '指定されたコントロールがフォーカスを持っている
                    Return pControl
                ' Composite input controls are returned as a whole once focus is inside them, even
                ' when an inner child holds it.
                Case (TypeOf pControl Is BT_Button OrElse TypeOf pControl Is BT_Date)
                    Return pControl
                Case TypeOf pControl Is BT_MultiInput
                    Return pControl
                Case pControl.HasChildren   '子コントロールを持っている
                    ' Depth-first over the children; the first branch that yields a control wins.
                    For Each ctrl In pControl.Controls
                        inCtrl = getFocusedControl(ctrl)
                        If Not (inCtrl Is Nothing) Then
                            Return inCtrl
                        End If
                    Next
                Case Else
                    Exit Select
            End Select

            ' Reached when no descendant was found to hold focus, including a container with no
            ' matching child.
            Return Nothing

        Catch ex As Exception
            Throw
        Finally
            inCtrl = Nothing
        End Try

    End Function

#End Region

#Region "タブ切替処理"

    Public Function TabChangeProc() As Boolean
        Dim intIndex As Integer
        Try
            With Me.F10TabControl
                If .TabCount > 1 Then
                    ' Wraps past the last page: with 3 tabs and page 2 selected, (2 + 1) Mod 3 = 0
                    ' selects the first page. With one tab or none, nothing changes and False is
                    ' returned.
                    intIndex = (.SelectedIndex + 1) Mod .TabCount
                    Return TabChangeProc(intIndex)
                End If
            End With
            Return False
        Catch ex As Exception
            Throw
        End Try
    End Function

    Public Function TabChangeProc(ByVal intIndex As Integer) As Boolean
        log(clsSysMst.logLevel.Debug, GetCurrentMethod.Name, "タブ切替 Start")
        Try
            With Me.F10TabControl
                ' A hidden tab control or an index at or past TabCount leaves the selection
                ' unchanged and returns False.
                If .Visible AndAlso (.TabCount > intIndex) Then
                    .SelectedIndex = intIndex
                    Return True
                End If
            End With
            Return False
        Catch ex As Exception
            Throw
        End Try
    End Function

#End Region

#Region "タブコントロール上に設置されているがタブの切替後も操作可能とさせるコントロール"

    Public Function chkMoveTabOutside(ByVal pControl As Control) As Boolean
        Try
            Select Case True
                ' Walks up from the given control through its parents while each still contains
                ' focus; the walk ends at a parent of Nothing.
                Case pControl Is Nothing    '指定されたコントロールがNothing
                    Exit Select
                Case Not pControl.ContainsFocus '指定されたコントロールがフォーカスを持っていない
                    Exit Select
                ' A registered name anywhere on the way up counts, so a text box inside a
                ' registered panel gets the whole-form navigation.
                Case Me.MoveTabOutsideControl(pControl.Name)    'タブコントロールの外側に配置されているコントロール
                    Return True
                Case pControl.Parent IsNot Nothing
                    Return chkMoveTabOutside(pControl.Parent)
            End Select
            Return False
        Catch ex As Exception
            Throw
        End Try
    End Function

#End Region

#End Region

End Class
