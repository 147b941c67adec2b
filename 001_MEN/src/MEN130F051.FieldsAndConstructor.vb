' Declares the fields and constructor of a Windows Forms screen that inherits from MEN000F010. The
' label fields are grouped into string arrays of control names: five rows of nine names for
' surgery information, and four-entry arrays for disease codes and names and for post-discharge
' outcome codes and names. Two fields hold the screen mode, which starts at eInit, and a save
' flag, which starts unsaved. The constructor runs InitializeComponent first and then copies the
' caller's patient and hospitalization context into inherited properties. The FormClosing handler
' logs the event and always passes the final cancel state to ClosedProc.
Imports XCM.clsFile
Imports XCM.clsComFnc
Imports XCM.clsSysMst
Imports XCM.clsDef
Imports XCM.clsMessage
Imports XSP.cmbMtiApr
Imports XSP.cmbMtiBir
Imports XSP.cspMtiBir
Imports XSP.cspMtiBirISGN
Imports XSP.cmbMtiPat
Imports XSP.datMTI_CH_PLUS_OneRec
Imports XSP.cmbDptAco
Imports XSP.cmbDptBir
Imports XSP.cmbDPC300
Imports XCM.clsControlUtil
Imports XCM.cllTxtChanger
Imports XCM.cllLabelChanger
Imports XCM.cllFunctionKeyControl
Imports XSP.clsDB                       'SQL用
Imports MEN.clsMENSQL                   'SQL用
Imports MEN.MEN130F040
Imports MEN.MEN130F045
Imports MEN.cspMtiBir130
Imports XSP.cspMti_common
Imports MEN.MEN130F010

Partial Public Class MEN130F051
    Inherits MEN000F010

    ''' <summary>
    ''' Declaring these labels WithEvents lets handlers bind to them with Handles clauses. C_CTL_OPE
    ''' below stores label names as strings rather than references to these fields. Within each of
    ''' its rows the names are not in ascending order: row 0 lists 066, 068, 070 and then 067, 069,
    ''' 071.
    ''' </summary>
    Private WithEvents lbl068MEN130F051 As System.Windows.Forms.Label
    Private WithEvents lbl059MEN130F051 As System.Windows.Forms.Label
    Private WithEvents lbl067MEN130F051 As System.Windows.Forms.Label
    Private WithEvents lbl066MEN130F051 As System.Windows.Forms.Label
    Private WithEvents lbl065MEN130F051 As System.Windows.Forms.Label
    Private WithEvents lbl064MEN130F051 As System.Windows.Forms.Label
    Private WithEvents lbl062MEN130F051 As System.Windows.Forms.Label
    Private WithEvents lbl115MEN130F051 As System.Windows.Forms.Label
    Private WithEvents lbl114MEN130F051 As System.Windows.Forms.Label
    Private WithEvents lbl113MEN130F051 As System.Windows.Forms.Label
    Private WithEvents lbl112MEN130F051 As System.Windows.Forms.Label
    Private WithEvents lbl111MEN130F051 As System.Windows.Forms.Label
    Private WithEvents lbl110MEN130F051 As System.Windows.Forms.Label
    Private WithEvents lbl109MEN130F051 As System.Windows.Forms.Label
    Private WithEvents lbl108MEN130F051 As System.Windows.Forms.Label
    Private WithEvents lbl106MEN130F051 As System.Windows.Forms.Label
    Private WithEvents lbl104MEN130F051 As System.Windows.Forms.Label
    Private WithEvents lbl103MEN130F051 As System.Windows.Forms.Label
    Private WithEvents lbl102MEN130F051 As System.Windows.Forms.Label
    Private WithEvents lbl101MEN130F051 As System.Windows.Forms.Label
    Private WithEvents lbl100MEN130F051 As System.Windows.Forms.Label
    Private WithEvents lbl099MEN130F051 As System.Windows.Forms.Label
    Private WithEvents lbl098MEN130F051 As System.Windows.Forms.Label
    Private WithEvents lbl097MEN130F051 As System.Windows.Forms.Label
    Private WithEvents lbl095MEN130F051 As System.Windows.Forms.Label
    Private WithEvents lbl093MEN130F051 As System.Windows.Forms.Label
    Private WithEvents lbl092MEN130F051 As System.Windows.Forms.Label
    Private WithEvents lbl091MEN130F051 As System.Windows.Forms.Label
    Private WithEvents lbl090MEN130F051 As System.Windows.Forms.Label
    Private WithEvents lbl089MEN130F051 As System.Windows.Forms.Label
    Private WithEvents lbl088MEN130F051 As System.Windows.Forms.Label
    Private WithEvents lbl087MEN130F051 As System.Windows.Forms.Label
    Private WithEvents lbl086MEN130F051 As System.Windows.Forms.Label
    Private WithEvents lbl084MEN130F051 As System.Windows.Forms.Label
    Private WithEvents lbl082MEN130F051 As System.Windows.Forms.Label
    Private WithEvents lbl081MEN130F051 As System.Windows.Forms.Label
    Private WithEvents lbl080MEN130F051 As System.Windows.Forms.Label
    Private WithEvents lbl079MEN130F051 As System.Windows.Forms.Label
    Private WithEvents lbl078MEN130F051 As System.Windows.Forms.Label
    Private WithEvents lbl077MEN130F051 As System.Windows.Forms.Label
    Private WithEvents lbl076MEN130F051 As System.Windows.Forms.Label
    Private WithEvents lbl075MEN130F051 As System.Windows.Forms.Label
    Private WithEvents lbl073MEN130F051 As System.Windows.Forms.Label
    Private WithEvents lbl105MEN130F051 As System.Windows.Forms.Label
    ''' <summary>
    ''' This button field is named with MEN130F050 rather than the MEN130F051 suffix the labels use.
    ''' </summary>
    Private WithEvents btn166MEN130F050 As System.Windows.Forms.Button

#Region "手術情報"
    ''' <summary>手術情報コントロール配列</summary>
    ''' <remarks></remarks>
    Private C_CTL_OPE()() As String = New String()() { _
        New String() {"lbl062MEN130F051", "lbl064MEN130F051", "lbl065MEN130F051", "lbl066MEN130F051", "lbl068MEN130F051", "lbl070MEN130F051", "lbl067MEN130F051", "lbl069MEN130F051", "lbl071MEN130F051"}, _
        New String() {"lbl073MEN130F051", "lbl075MEN130F051", "lbl076MEN130F051", "lbl077MEN130F051", "lbl079MEN130F051", "lbl081MEN130F051", "lbl078MEN130F051", "lbl080MEN130F051", "lbl082MEN130F051"}, _
        New String() {"lbl084MEN130F051", "lbl086MEN130F051", "lbl087MEN130F051", "lbl088MEN130F051", "lbl090MEN130F051", "lbl092MEN130F051", "lbl089MEN130F051", "lbl091MEN130F051", "lbl093MEN130F051"}, _
        New String() {"lbl095MEN130F051", "lbl097MEN130F051", "lbl098MEN130F051", "lbl099MEN130F051", "lbl101MEN130F051", "lbl103MEN130F051", "lbl100MEN130F051", "lbl102MEN130F051", "lbl104MEN130F051"}, _
        New String() {"lbl106MEN130F051", "lbl108MEN130F051", "lbl109MEN130F051", "lbl110MEN130F051", "lbl112MEN130F051", "lbl114MEN130F051", "lbl111MEN130F051", "lbl113MEN130F051", "lbl115MEN130F051"}}


#End Region

    ''' <summary>画面モード</summary>
    Private updFlg As clsMENCOMMON.Enum_UpdFlg = clsMENCOMMON.Enum_UpdFlg.eInit
    ''' <summary>保存済みフラグ(True=保存済み、False=未保存)</summary>
    Private saveFlg As Boolean = False

    ''' <summary>
    ''' An upper bound of 99 gives 100 slots, indexed 0 through 99. Each slot stays Nothing until it
    ''' is assigned.
    ''' </summary>
    Dim dpcInfo(99) As String

    'KBZ_000037 DPC点数情報用変数 Start
    '出来高対応初期化追加 Start

#Region "コントロール配列(病名)"

    ''' <summary>病名コントロール配列1 - コード</summary>
    Private C_CTL_DISEASE_CD() As String = New String() {"lbl021MEN130F051", "lbl026MEN130F051", "lbl030MEN130F051", "lbl034MEN130F051"}
    ''' <summary>病名コントロール配列2 - 病名</summary>
    Private C_CTL_DISEASE() As String = New String() {"lbl022MEN130F051", "lbl027MEN130F051", "lbl031MEN130F051", "lbl035MEN130F051"}

    ''' <summary>退院後転帰コントロール配列1 - コード</summary>
    Private C_CTL_AFTER_DISEASE_CD() As String = New String() {"lbl039MEN130F051", "lbl044MEN130F051", "lbl048MEN130F051", "lbl052MEN130F051"}
    ''' <summary>退院後転帰コントロール配列2 - 病名</summary>
    Private C_CTL_AFTER_DISEASE() As String = New String() {"lbl040MEN130F051", "lbl045MEN130F051", "lbl049MEN130F051", "lbl053MEN130F051"}

#End Region

    ''' <summary>
    ''' InitializeComponent must run before the property assignments so that the designer code does
    ''' not overwrite the title set here. childnum has "X" appended before it is stored, so "2" is
    ''' kept as "2X". Because VB string concatenation treats Nothing as an empty string, a Nothing
    ''' argument becomes "X".
    ''' </summary>
    Public Sub New(ByVal execMode As Enum_ExeMode, ByVal patientNo As String, ByVal historyNo As Integer, ByVal hspDate As String, ByVal outHspDate As String, ByVal deptCode As String, ByVal modelYear As String, ByVal childnum As String)

        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()
        ' InitializeComponent() 呼び出しの後で初期化を追加します。
        Me.ExeMode = execMode
        ' The patient number and hospitalization history number are stored as given, with no
        ' validation in this constructor.
        Me.PatientNo = patientNo
        Me.HspHistoryNo = historyNo
        '全身麻酔時間・外保連コードその２対応　Start
        Me.pHspDate = hspDate
        ' The admission date, discharge date, department code and model year are stored as the
        ' strings passed in, with no format check.
        Me.pOutHspDate = outHspDate
        Me.pDeptCode = deptCode
        Me.pModelYear = modelYear
        '全身麻酔時間・外保連コードその２対応　End
        'KBZ_000037 DPC点数情報表示対応 Start
        Me.pChildNum = childnum + "X"
        'KBZ_000037 DPC点数情報表示対応 End
        Me.Text = HSP_TITLE
        ' Text and Title are both set from HSP_TITLE, so the window caption and the Title property
        ' start with the same value.
        Me.Title = HSP_TITLE

    End Sub


    'KBZ_000037 DPC点数情報用変数 Start
    Private Property ChRecMainDpm() As XSP.datMTI_CH_PLUS_OneRec
        Set(ByVal value As XSP.datMTI_CH_PLUS_OneRec)
            ' The setter stores the record exactly as given, with no null check, so a Nothing
            ' assignment is kept.
            Me._ChRec_MainDpm = value
        End Set
        Get
            ' The getter returns the stored field directly and does no lazy loading.
            Return (Me._ChRec_MainDpm)
        End Get
    End Property
    'KBZ_000037 DPC点数情報用変数 End 


    ''' <summary>
    ''' Form.FormClosing イベント
    ''' </summary>
    ''' <param name="sender">イベント ソース</param>
    ''' <param name="e">イベント データ</param>
    ''' <remarks></remarks>
    Private Sub MEN130F051_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' The log entry is written before the Try block, so it is recorded even when closing is
        ' skipped or fails.
        log(logLevel.LOG_INFO, "MEN130F051_FormClosing", "画面終了時イベント Start")
        ' Exit Sub inside this Try still runs the Finally block. As a result, ClosedProc is called
        ' on every path with whatever e.Cancel holds at that point.
        Try
            ' 一度ローディングエラーが発生してる場合は、処理をスキップ
            If LoadError = True OrElse e.Cancel Then
                ' The closing check is skipped when loading has already failed, or when another
                ' handler has already cancelled the close. In the cancelled case, ClosedProc still
                ' receives True.
                Exit Sub
            End If
        Catch ex As Exception
            ' Setting Cancel to True keeps the form open after an unexpected error. ErrorProc then
            ' reports the exception, and ClosedProc receives True from the Finally block.
            e.Cancel = True '終了状態の制御
            ' エラー発生時
            ErrorProc(ex, True)
        Finally
            ' 終了処理
            ClosedProc(e.Cancel)
        End Try
    End Sub

End Class
