Imports XCM

''' <summary>
''' （説明）病棟歴（入退院の病棟移動の一覧、参照）
''' </summary>
''' <remarks>MEN020F010 の「病棟」ボタンから開く。入院期間・診療科を見出しに、MTI_WARD を一覧表示する。</remarks>
Public Class MEN020F020

#Region "変数"

    ''' <summary>入院日（表示用）</summary>
    Private pTermStartDate As String
    ''' <summary>退院日（表示用）</summary>
    Private pTermEndDate As String
    ''' <summary>診療科コード</summary>
    Private pDeptCd As String
    ''' <summary>病棟歴</summary>
    Private pdtWard As DataTable

#End Region

#Region "コンストラクタ"

    ''' <summary>
    ''' コンストラクタ
    ''' </summary>
    ''' <param name="pExeMode">実行モード</param>
    ''' <param name="pPatientNo">患者番号</param>
    ''' <param name="pHspHistoryNo">入退院歴番号</param>
    ''' <param name="pStartDate">入院日（表示用の書式）</param>
    ''' <param name="pEndDate">退院日（表示用の書式）</param>
    ''' <param name="pDept">診療科コード</param>
    Public Sub New(ByVal pExeMode As Enum_ExeMode, ByVal pPatientNo As String, ByVal pHspHistoryNo As Integer, _
                   ByVal pStartDate As String, ByVal pEndDate As String, ByVal pDept As String)
        ' InitializeComponent runs before the fields are set, and the Load handler uses those
        ' fields afterwards.
        MyBase.New()

        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()

        ' The patient and admission keys are kept in inherited members and feed the ward query in
        ' Load.
        ExeMode = pExeMode
        PatientNo = pPatientNo
        HspHistoryNo = pHspHistoryNo
        ' The dates are shown exactly as passed and are never parsed.
        pTermStartDate = pStartDate
        pTermEndDate = pEndDate
        pDeptCd = pDept
    End Sub

#End Region

#Region "イベント"

    ''' <summary>
    ''' 画面ロード時
    ''' </summary>
    Private Sub MEN020F020_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Nothing is loaded in the designer, or when the base class has already flagged a load
        ' error.
        If Me.DesignMode OrElse LoadError Then Exit Sub

        log(clsSysMst.logLevel.INFO, "MEN020F020_Load", "画面ロード時 Start")

        Try
            ' The grid shows only its designed columns and does not add one per query column.
            dgv005MEN020F020.AutoGenerateColumns = False

            '入院期間
            lbl002MEN020F020.Text = pTermStartDate & " ～ " & pTermEndDate

            Using db As New XCM.clsDB(ctlConfigData, False)
                '診療科
                Dim dtDept As New DataTable
                db.setSQLDa("SELECT DEPT_RNM FROM MTM_DEPT WHERE DEPT_CD = @DEPT_CD", False)
                db.setParamDa("@DEPT_CD", 5)
                db.setValDa("@DEPT_CD", pDeptCd)
                db.execQueryDa(dtDept)
                ' When the department master has no row, the raw code is shown instead of a name.
                If dtDept.Rows.Count > 0 Then
                    lbl004MEN020F020.Text = dtDept.Rows(0)("DEPT_RNM").ToString
                Else
                    lbl004MEN020F020.Text = pDeptCd
                End If

                '病棟歴（科歴番号、病棟連番の順）
                pdtWard = New DataTable
                ' CONVERT style 111 gives yyyy/mm/dd, and a NULL date becomes an empty string. The
                ' LEFT JOIN keeps ward rows with no master entry, leaving their name NULL. A NULL
                ' main-ward flag is treated as off before it is mapped to its display text.
                db.setSQLDa("SELECT A.CH_NO, A.WARD_SERIAL_NO, A.WARD_CD, B.WARD_RNM" &
                            ", ISNULL(CONVERT(varchar, A.WARD_START_DT, 111), '') AS WARD_START_DT" &
                            ", ISNULL(CONVERT(varchar, A.WARD_END_DT, 111), '') AS WARD_END_DT" &
                            ", A.WARD_DAYS" &
                            ", CASE ISNULL(A.MAIN_WARD_FLG, @CheckOff) WHEN @CheckOn THEN @CheckOnDisp ELSE @CheckOffDisp END AS MAIN_WARD_FLG_DSP" &
                            " FROM MTI_WARD AS A" &
                            " LEFT JOIN MTM_WARD AS B ON A.WARD_CD = B.WARD_CD" &
                            " WHERE A.PATIENT_NO = @PATIENT_NO AND A.HSP_HISTORY_NO = @HSP_HISTORY_NO" &
                            " ORDER BY A.CH_NO, A.WARD_SERIAL_NO", False)
                db.setParamDa("@PATIENT_NO", 5)
                db.setParamDa("@HSP_HISTORY_NO", 0)
                db.setParamDa("@CheckOff", 0)
                db.setParamDa("@CheckOn", 0)
                db.setParamDa("@CheckOffDisp", 5)
                db.setParamDa("@CheckOnDisp", 5)
                Dim mcom As New clsMENCOMMON
                ' The same db object is reused, so the new SQL and parameters replace those of the
                ' department query.
                db.setValDa("@PATIENT_NO", PatientNo)
                db.setValDa("@HSP_HISTORY_NO", HspHistoryNo, False)
                db.setValDa("@CheckOff", XCM.clsConst.Enum_CheckBox_Flg.OFF, False)
                db.setValDa("@CheckOn", XCM.clsConst.Enum_CheckBox_Flg.ON, False)
                db.setValDa("@CheckOffDisp", mcom.getCheckFlgDisp(XCM.clsConst.Enum_CheckBox_Flg.OFF))
                db.setValDa("@CheckOnDisp", mcom.getCheckFlgDisp(XCM.clsConst.Enum_CheckBox_Flg.ON))
                db.execQueryDa(pdtWard)
            End Using

            ' The grid is bound after the connection is released, because the DataTable holds its
            ' own rows.
            dgv005MEN020F020.DataSource = pdtWard

        Catch ex As Exception
            ' A load failure is reported and the load is then ended through EndProc4Load.
            ErrorProc(ex, True)
            EndProc4Load()
        End Try
    End Sub

#End Region

#Region "メソッド"

    ''' <summary>
    ''' 閉じる前の確認（参照のみのため登録確認はしない）
    ''' </summary>
    Public Overrides Function PreUpdConfirm() As MsgBoxResult
        ' The screen is view-only, so No is always returned and no save confirmation is ever
        ' shown.
        Return MsgBoxResult.No
    End Function

    ''' <summary>
    ''' 画面リソースの解放
    ''' </summary>
    ''' <param name="bCancel">キャンセルフラグ</param>
    Public Overrides Sub ClosedProc(ByVal bCancel As Boolean)
        ' A cancelled close keeps the ward table, so the grid stays bound.
        If bCancel Then Exit Sub
        Try
            If pdtWard IsNot Nothing Then pdtWard.Dispose()
            MyBase.ClosedProc(bCancel)
        Catch ex As Exception
            ErrorProc(ex, True)
        Finally
            ' The field is cleared even when disposal or the base close throws.
            pdtWard = Nothing
        End Try
    End Sub

#End Region

End Class
