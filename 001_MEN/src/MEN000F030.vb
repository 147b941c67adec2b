''' <summary>
''' Shows one patient history record in a detail form, either an admission/discharge record (HspRec)
''' or a department history record (ChRec), chosen by HistoryMode. Load clears the value labels and
''' shows the environment's history number. Shown fills the labels through setPatientInfo, which
''' first blanks them, then sets the two date captions and copies the record's fields in. Errors
''' from Load and Shown go to ErrorProc. ClosedProc passes non-cancelled closes to the base class.
''' </summary>
Public Class MEN000F030

    '-------------------------------------------------------------------------------
    '   クラス内共通変数宣言
    '-------------------------------------------------------------------------------

    Private Const CST_HSP_DT_TITLE As String = "入院日"
    ''' <summary>
    ''' These four captions are written into lbl008 and lbl011, so the same two date rows read as
    ''' admission/discharge or department start/end depending on the mode.
    ''' </summary>
    Private Const CST_OUT_HSP_DT_TITLE As String = "退院日"
    Private Const CST_START_DT_TITLE As String = "科開始日"
    Private Const CST_END_DT_TITLE As String = "科終了日"


    '-------------------------------------------------------------------------------
    '　<処理説明>新規オブジェクトの生成、及び初期化を行う
    '　<備　考>
    '-------------------------------------------------------------------------------
    Public Sub New()

        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()

    End Sub

    '-------------------------------------------------------------------------------
    '　<処理説明>フォームロードイベント
    '　<備　考>
    '　　　　　 コンストラクタメソッドの後、初期処理を行う
    '-------------------------------------------------------------------------------
    Private Sub MEN000F030_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load

        'デリゲート呼び出しはスキップ
        If Me.DesignMode OrElse Me.LoadError Then
            ' Returns before any logging or label work when the form is in the designer or
            ' LoadError is set.
            Return
        End If

        log(XCM.clsSysMst.logLevel.INFO, _
            System.Reflection.MethodBase.GetCurrentMethod.Name, _
            "MEN000F030_Load Start")


        Try
            ' Blanks the value labels so no designer text shows before Shown fills them; lbl004 is
            ' the only one given a value here.
            lbl001MEN000F030.Text = Nothing
            lbl003MEN000F030.Text = Nothing
            lbl005MEN000F030.Text = Nothing
            lbl006MEN000F030.Text = Nothing
            lbl007MEN000F030.Text = Nothing
            lbl009MEN000F030.Text = Nothing
            lbl010MEN000F030.Text = Nothing
            lbl012MEN000F030.Text = Nothing
            lbl013MEN000F030.Text = Nothing
            lbl014MEN000F030.Text = Nothing
            lbl015MEN000F030.Text = Nothing


            lbl004MEN000F030.Text = XCM.clsSysMst.ctlEnvData.getEnv(XCM.datEnv.Enum_ENV.ENV_HISTORY_NO)

        Catch ex As Exception
            '例外が発生した時の処理 
            ErrorProc(ex, True)

            ' EndProc4Load is called only when the try block fails, after ErrorProc has handled
            ' the exception.
            EndProc4Load()

        End Try
    End Sub

    '-------------------------------------------------------------------------------
    '　<処理説明>フォームシェイプイベント
    '　<備　考>
    '　　　　　 コンストラクタメソッドの後、初期処理を行う　Show()後の描画終了時
    '-------------------------------------------------------------------------------
    Private Sub MEN000F030_Shown(sender As System.Object, e As System.EventArgs) Handles MyBase.Shown

        'デリゲート呼び出しはスキップ
        If Me.DesignMode OrElse Me.LoadError Then
            Return
        End If

        log(XCM.clsSysMst.logLevel.INFO, _
            System.Reflection.MethodBase.GetCurrentMethod.Name, _
            "MEN000F030_Shown Start")

        Try
            ' The labels are populated only while _shown is false; this handler never sets the
            ' flag itself.
            If Not _shown Then
                setPatientInfo()
            End If

        Catch ex As Exception
            '例外が発生した時の処理 
            ErrorProc(ex, True)

            ' Exceptions rethrown by setPatientInfo end up here as well.
            EndProc4Shown()
        End Try
    End Sub

    '-------------------------------------------------------------------------------
    '   <処理説明>コントロール情報のセット
    '   <関　数>setPatientInfo()
    '   <備　考>業務概要説明、内部動作、構造、前提条件等を記述
    '-------------------------------------------------------------------------------
    Public Overrides Function setPatientInfo() As Boolean

        log(XCM.clsSysMst.logLevel.INFO, _
            "setPatientInfo", _
            "患者情報（入退院情報・科歴情報）の表示 Start")

        'ローカル変数定義
        Dim clsComm As clsMENCOMMON = Nothing
        Try
            ' The helper is used only to format the four date fields with getDateFormat.
            clsComm = New clsMENCOMMON

            ' The labels are cleared again so a missing record, or a mode with fewer fields,
            ' leaves blanks instead of stale values.
            lbl001MEN000F030.Text = Nothing
            lbl003MEN000F030.Text = Nothing
            lbl005MEN000F030.Text = Nothing
            lbl006MEN000F030.Text = Nothing
            lbl007MEN000F030.Text = Nothing
            lbl009MEN000F030.Text = Nothing
            lbl010MEN000F030.Text = Nothing
            lbl012MEN000F030.Text = Nothing
            lbl013MEN000F030.Text = Nothing
            lbl014MEN000F030.Text = Nothing
            lbl015MEN000F030.Text = Nothing

            ' Admission mode hides lbl002/lbl003, because only the department branch writes CH_NO
            ' into lbl003.
            If (HistoryMode = Enum_HistMode.eHSP) Then

                lbl002MEN000F030.Visible = False
                lbl003MEN000F030.Visible = False

                '入退院履歴の場合
                lbl008MEN000F030.Text = CST_HSP_DT_TITLE
                lbl011MEN000F030.Text = CST_OUT_HSP_DT_TITLE
                ' With no record, only the captions change and every value label stays blank.
                If Not HspRec Is Nothing Then
                    With HspRec
                        lbl001MEN000F030.Text = .HSP_HISTORY_NO.ToString
                        lbl005MEN000F030.Text = .BYOREKI_NO
                        lbl006MEN000F030.Text = .DEPT_NM
                        lbl007MEN000F030.Text = .WARD_NM
                        lbl009MEN000F030.Text = clsComm.getDateFormat(.HSP_DT)
                        lbl010MEN000F030.Text = .HSP_CNL_NM
                        lbl012MEN000F030.Text = clsComm.getDateFormat(.OUT_HSP_DT)
                        lbl013MEN000F030.Text = .OUT_HSP_CNL_NM
                        lbl014MEN000F030.Text = .OUT_HSP_OUTCOME_NM
                        lbl015MEN000F030.Text = .DOCTOR_NM
                    End With
                End If


            Else
                '科歴の場合
                lbl008MEN000F030.Text = CST_START_DT_TITLE
                lbl011MEN000F030.Text = CST_END_DT_TITLE
                If Not ChRec Is Nothing Then
                    With ChRec
                        lbl001MEN000F030.Text = .HSP_HISTORY_NO.ToString
                        lbl003MEN000F030.Text = .CH_NO.ToString
                        lbl005MEN000F030.Text = .BYOREKI_NO
                        lbl006MEN000F030.Text = .DEPT_NM
                        lbl007MEN000F030.Text = .WARD_NM
                        lbl009MEN000F030.Text = clsComm.getDateFormat(.START_DT)
                        lbl010MEN000F030.Text = .START_CNL_NM
                        lbl012MEN000F030.Text = clsComm.getDateFormat(.END_DT)
                        lbl013MEN000F030.Text = .END_CNL_NM
                        lbl014MEN000F030.Text = .END_OUTCOME_NM
                        lbl015MEN000F030.Text = .DOCTOR_NM
                    End With
                End If
            End If

        Catch ex As Exception
            ' A bare Throw rethrows the exception for the Shown handler's catch; Finally still
            ' releases the helper first.
            Throw
        Finally
            clsComm = Nothing
        End Try

        ' The base result is returned only when no exception occurred; a failure skips this call
        ' entirely.
        Return MyBase.setPatientInfo()
    End Function

    '-------------------------------------------------------------------------------
    '   <処理説明>終了処理
    '   <関　数>ClosedProc
    '   <備　考>業務概要説明、内部動作、構造、前提条件等を記述
    '-------------------------------------------------------------------------------
    Public Overrides Sub ClosedProc(ByVal bCancel As Boolean)

        ' A cancelled close returns at once and never reaches the base ClosedProc.
        If bCancel Then
            Exit Sub
        End If
        Try

            MyBase.ClosedProc(bCancel)

        Catch ex As Exception
            ' Failures in the base close handling are reported here and not rethrown.
            ErrorProc(ex, True)
        Finally

        End Try

    End Sub

End Class
