' Windows Forms screen for entering or viewing one patient's death record, held in DeathRec and
' compared against a snapshot in DeathRecOld. On load it binds three option combos. In entry mode
' it also takes the death location from the master row with fixed code 1 and proposes a death
' division from the time elapsed between a base date/time and the death date/time. repaint pushes
' the record into the controls. The overridden update hooks validate input, pull the controls back
' into the record, choose update or delete through updFlg, and return a copy of the record through
' ReturnValue. Enter handlers remember the last focused input so focus can be restored after a
' save.
Imports XCM
Imports XSP
Imports MEN.clsMENCOMMON
Imports XSP.clsCom
Imports XSP.clsComboCom
Imports XCM.clsUtil
Imports XCM.clsSysMst
Imports XCM.clsConst
Public Class MEN030F020

    ' 更新区分(INS/UPD/DEL)
    Private updFlg As Enum_UpdFlg = Enum_UpdFlg.eInit

#Region "メンバー変数"
    ''' <summary>共通処理クラス</summary>
    Private cliCom As clsCom
    ''' <summary>MEN共通処理クラス</summary>
    Private cliMENCOMMON As clsMENCOMMON
    ''' <summary>元々の死亡情報</summary>
    Private DeathRecOld As datMTI_DEATH_PLUS_OneRec
    ''' <summary>フォーカスのあったコントロール</summary>
    Private AControl As System.Windows.Forms.Control
    ''' <summary>死亡場所の固定区分1のコード</summary>
    Private strDeathLctCd As String
    ''' <summary>死亡場所の固定区分1の名称</summary>
    Private strDeathLctNm As String
#End Region

    ''' <summary>
    ''' The patient number and the two history numbers are stored on base-class properties, which
    ''' the rest of the form reads through PatientNo, ChRec and HspRec.
    ''' </summary>
    Public Sub New(ByVal pExeMode As Enum_ExeMode, ByVal pPatientNo As String, ByVal pHspHistoryNo As Integer, ByVal pChNo As Integer)
        ' この呼び出しは、Windows フォーム デザイナで必要です。
        Me.InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。
        Me.ExeMode = pExeMode
        Me.PatientNo = pPatientNo
        Me.HspHistoryNo = pHspHistoryNo
        Me.ChNo = pChNo

        Me.ClosingSkip = True
    End Sub

    Private Sub MEN030F020_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Designerのときはなにもしない
        ' ロードエラーの場合はなにもしない
        If Me.DesignMode OrElse LoadError Then Return

        ' ログ出力
        log(logLevel.eDebug, "MEN030F020_Load", "画面ロード時イベント")

        Dim cliComboCom As clsComboCom
        Dim drs As DataRow()
        ' Maps each Enum_Decease_Div_Fix1 value to the DEATH_DIV_CD of the option row carrying the
        ' matching FIXED_CD, 1 to 3. The automatic death-division proposal further down reads it.
        Dim deathLctCmb As SortedList

        Try

            ' 共通処理クラスのオブジェクト格納
            cliCom = New clsCom()
            cliMENCOMMON = New clsMENCOMMON()

            '------------------------------------------------------
            ' コンボボックスの定義を取得
            '------------------------------------------------------
            cliComboCom = New clsComboCom()

            ' MODE=2 参照モードの場合はボタンの表示制御を行う
            deathLctCmb = New SortedList
            ' In reference mode the button is hidden and every editable input is locked, but the
            ' same data is still loaded and shown.
            If (Me.ExeMode = Enum_ExeMode.eReference) Then
                btn015MEN000F010.Visible = False

                dte006MEN030F020.CanInput = False
                msk007MEN030F020.CanInput = False
                cmb017MEN030F020.CanInput = False
                cmb020MEN030F020.CanInput = False
                cmb023MEN030F020.CanInput = False
                txt026MEN030F020.CanInput = False
                txt028MEN030F020.CanInput = False

            End If

            Using cliDB As New clsDB(ctlConfigData, False)

                ' コンボボックス定義の設定
                cmb017MEN030F020.DataSource = cliComboCom.getCombo(cliDB, clsComboCom.Enum_ComboType.cmb104DeathDivOption)
                ' コンボボックスの幅調整
                cmb017MEN030F020.setDropDownWidth()
                cmb020MEN030F020.DataSource = cliComboCom.getCombo(cliDB, clsComboCom.Enum_ComboType.cmb022AfterOpeDeathDiv)
                ' コンボボックスの幅調整
                cmb020MEN030F020.setDropDownWidth()
                cmb023MEN030F020.DataSource = cliComboCom.getCombo(cliDB, clsComboCom.Enum_ComboType.cmb024AutopsyChkOption)
                ' コンボボックスの幅調整
                cmb023MEN030F020.setDropDownWidth()

                ' The location master and the division map are only needed to pre-fill a new
                ' entry, so other modes skip both queries.
                If Me.ExeMode = Enum_ExeMode.eEntry Then
                    '死亡区分の名称を取得するためにマスタ保守テーブルから取得する
                    Using dtb100 As DataTable = cliComboCom.getCombo(cliDB, clsComboCom.Enum_ComboType.cmb100DeathLctFixedMst)

                        ' 死亡場所固定区分1の1レコード取得
                        drs = dtb100.Select("FIXED_CD = '" & CStr(1) & "'")
                        If drs Is Nothing OrElse drs.Length = 0 Then
                            showMsg("E0009", "死亡場所マスタ", "マスタ保守", Nothing)
                            EndProc4Load()
                            Exit Sub
                        End If

                        ' 最初の1レコードを取得
                        With drs(0)
                            ' 死亡場所コード、名称を編集するコントロールに設定
                            strDeathLctCd = .Item("DEATH_LCT_CD").ToString()
                            strDeathLctNm = .Item("DEATH_LCT_NM").ToString()
                        End With
                    End Using

                    Using tmpDtb As DataTable = cliComboCom.getCombo(cliDB, clsComboCom.Enum_ComboType.cmb104DeathDivOption)
                        ' Rows with a non-numeric FIXED_CD are skipped. For a repeated code only
                        ' the first row is kept, because of the ContainsKey guards. Codes other
                        ' than 1 to 3 are ignored.
                        For Each tmpDr As DataRow In tmpDtb.Rows

                            Dim intCode As Integer
                            If Not Integer.TryParse(tmpDr("FIXED_CD").ToString(), intCode) Then
                                Continue For
                            End If

                            Select Case intCode
                                Case 1
                                    If Not deathLctCmb.ContainsKey(Enum_Decease_Div_Fix1.眼科対象外) Then
                                        deathLctCmb.Add(Enum_Decease_Div_Fix1.眼科対象外, tmpDr("DEATH_DIV_CD").ToString())
                                    End If
                                Case 2
                                    If Not deathLctCmb.ContainsKey(Enum_Decease_Div_Fix1.眼科) Then
                                        deathLctCmb.Add(Enum_Decease_Div_Fix1.眼科, tmpDr("DEATH_DIV_CD").ToString())
                                    End If
                                Case 3
                                    If Not deathLctCmb.ContainsKey(Enum_Decease_Div_Fix1.眼科日帰り手術) Then
                                        deathLctCmb.Add(Enum_Decease_Div_Fix1.眼科日帰り手術, tmpDr("DEATH_DIV_CD").ToString())
                                    End If
                            End Select
                        Next
                    End Using
                End If
            End Using

            ' A DeathRec that is Nothing means no record was handed in, so a fresh one is created.
            ' An existing one is copied into DeathRecOld so that later edits can be detected.
            If DeathRec Is Nothing Then
                '------------------------------------------------------
                ' 初期登録の場合
                '------------------------------------------------------
                DeathRec = New datMTI_DEATH_PLUS_OneRec()

                ' eEmpty later lets PreUpdConfirm skip the confirmation message for a record that
                ' has never been saved.
                If Me.ExeMode = Enum_ExeMode.eEntry Then
                    updFlg = Enum_UpdFlg.eEmpty

                    DeathRec.PATIENT_NO = PatientNo

                    DeathRec.DEATH_LCT_CD = strDeathLctCd
                    DeathRec.DEATH_LCT_NM = strDeathLctNm
                    DeathRec.DEATH_LCT_FIXED_CD = CStr(1)

                End If
            Else
                '------------------------------------------------------
                ' 初期登録以外の場合
                '------------------------------------------------------
                ' 元の内容を保持しておく
                DeathRecOld = DeathRec.Copy()
            End If

            If Me.ExeMode = Enum_ExeMode.eEntry Then
                ' An unset death date defaults to the chart's END_DT and END_TIME.
                If DeathRec.DEATH_DT.Equals(Date.MinValue) Then
                    DeathRec.DEATH_DT = ChRec.END_DT
                    DeathRec.DEATH_TIME = ChRec.END_TIME
                End If

                ' A death division is only proposed when none is set yet. An existing value is
                ' never overwritten.
                If String.IsNullOrEmpty(DeathRec.DEATH_DIV) Then

                    Dim baseTime As Date
                    Dim baseTime2 As String

                    ' The base point is the chart's start date/time when HSP_FLG is -1, otherwise
                    ' the HspRec date/time. With neither available, baseTime stays at
                    ' Date.MinValue, so the check below leaves the division empty.
                    If ChRec.HSP_FLG = -1 Then
                        baseTime = ChRec.START_DT
                        baseTime2 = ChRec.START_TIME
                    ElseIf Not HspRec Is Nothing Then
                        baseTime = HspRec.HSP_DT
                        baseTime2 = HspRec.HSP_TIME
                    Else
                        baseTime = Nothing
                        baseTime2 = Nothing
                    End If

                    If baseTime.Equals(Date.MinValue) _
            OrElse DeathRec.DEATH_DT.Equals(Date.MinValue) Then
                        ' Exit Sub inside the Try still runs the Finally block. It leaves
                        ' DEATH_DIV blank when either date is missing.
                        Exit Sub
                    End If

                    Dim span1 As TimeSpan
                    Dim span2 As TimeSpan

                    ' If either time string fails TimeSpan.TryParse, the proposal falls back to
                    ' whole calendar days between the two dates. Otherwise it uses exact minutes.
                    If Not (TimeSpan.TryParse(baseTime2, span1) _
                        AndAlso TimeSpan.TryParse(DeathRec.DEATH_TIME, span2)) Then

                        Dim day As Long = DateDiff(DateInterval.Day, baseTime, DeathRec.DEATH_DT)
                        ' Same day (0) gives the 眼科 code, and the next day (1) gives the 眼科日帰り手術
                        ' code. Any other day count leaves DEATH_DIV unchanged.
                        Select Case day
                            Case 0
                                DeathRec.DEATH_DIV = CStr(deathLctCmb(Enum_Decease_Div_Fix1.眼科))

                            Case 1
                                DeathRec.DEATH_DIV = CStr(deathLctCmb(Enum_Decease_Div_Fix1.眼科日帰り手術))

                        End Select

                    Else
                        ' Dates are combined with their times before diffing. For example, a base
                        ' of day 1 10:00 and a death at day 2 09:00 is 1380 minutes, which is
                        ' 24*60 or less and so gives 眼科. A death at day 3 09:00 is 2820 minutes,
                        ' which gives 眼科日帰り手術. Beyond 2880 minutes nothing is set. A negative
                        ' difference also falls into the first case.
                        Dim tmpTime As Date = baseTime.Add(span1)
                        Dim tmpTIme2 As Date = DeathRec.DEATH_DT.Add(span2)
                        Dim dt2 As Long = DateDiff(DateInterval.Minute, tmpTime, tmpTIme2)
                        Select Case dt2
                            Case Is <= 24 * 60
                                DeathRec.DEATH_DIV = CStr(deathLctCmb(Enum_Decease_Div_Fix1.眼科))

                            Case Is <= 48 * 60
                                DeathRec.DEATH_DIV = CStr(deathLctCmb(Enum_Decease_Div_Fix1.眼科日帰り手術))

                            Case Else

                        End Select

                    End If
                End If
            End If

        Catch ex As Exception
            ' Any failure during load is reported and the form ends through EndProc4Load, as with
            ' the missing-master case.
            ErrorProc(ex, True)
            EndProc4Load()
        Finally
            '共通処理インスタンス破棄
            cliComboCom = Nothing
            drs = Nothing
            deathLctCmb = Nothing
        End Try


    End Sub

    Private Sub MEN030F020_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Shown

        ' デザインモードの場合は以下処理を行わない
        If Me.DesignMode OrElse LoadError Then Return

        ' ログ出力
        log(logLevel.eDebug, "MEN030F020_Shown", "画面オープン時イベント")

        Try
            ' 再表示
            repaint()

            If Me.ExeMode = Enum_ExeMode.eEntry Then
                dte006MEN030F020.Focus()
            End If
        Catch ex As Exception
            ' エラー処理
            ErrorProc(ex, True)
            EndProc4Shown()
        End Try

    End Sub

    Private Sub MEN030F020_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing

        ' ログ出力
        log(logLevel.eDebug, "MEN030F020_FormClosing", " 画面終了時イベント")

        Try
            ' When loading failed or another handler already cancelled the close, ClosingProc is
            ' skipped. The Finally block still calls ClosedProc with the current Cancel flag.
            If LoadError OrElse e.Cancel Then Return

            ClosingProc()

        Catch ex As Exception
            ' キャンセルする（画面を閉じない）
            e.Cancel = True

            ' エラー処理
            ErrorProc(ex, True)

        Finally
            ClosedProc(e.Cancel)

        End Try
    End Sub

    Private Sub dte006MEN030F020_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles dte006MEN030F020.Validated

        log(logLevel.eInfo, System.Reflection.MethodBase.GetCurrentMethod().Name, "死亡日入力確定イベント START")

        Try
            ' Recalculates the age labels whenever the death date is confirmed. getInputData later
            ' reads those labels, so they must stay in step with the date.
            setNenTukiNiti()

        Catch ex As Exception
            ' エラー処理
            ErrorProc(ex, True)

        End Try

    End Sub

#Region "フォーカスのあったコントロールを設定"
    ''' <summary>
    ''' Enterイベントで保存処理直前のコントロールを設定する
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub dte006MEN030F020_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dte006MEN030F020.Enter
        log(logLevel.eInfo, "dte006MEN030F020_Enter", "保存処理直前のコントロールの設定")
        Try
            ' ActiveControl is read instead of sender. This gives the focused control at the form
            ' level when the Enter event fires.
            AControl = Me.ActiveControl
        Catch ex As Exception
            ErrorProc(ex, True)
        End Try
    End Sub
    Private Sub msk007MEN030F020_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles msk007MEN030F020.Enter
        log(logLevel.eInfo, "msk007MEN030F020_Enter", "保存処理直前のコントロールの設定")
        Try
            AControl = Me.ActiveControl
        Catch ex As Exception
            ErrorProc(ex, True)
        End Try
    End Sub
    Private Sub cmb017MEN030F020_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmb017MEN030F020.Enter
        log(logLevel.eInfo, "cmb017MEN030F020_Enter", "保存処理直前のコントロールの設定")
        Try
            AControl = Me.ActiveControl
        Catch ex As Exception
            ErrorProc(ex, True)
        End Try
    End Sub
    Private Sub cmb020MEN030F020_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmb020MEN030F020.Enter
        log(logLevel.eInfo, "cmb020MEN030F020_Enter", "保存処理直前のコントロールの設定")
        Try
            AControl = Me.ActiveControl
        Catch ex As Exception
            ErrorProc(ex, True)
        End Try
    End Sub
    Private Sub cmb023MEN030F020_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmb023MEN030F020.Enter
        log(logLevel.eInfo, "cmb023MEN030F020_Enter", "保存処理直前のコントロールの設定")
        Try
            AControl = Me.ActiveControl
        Catch ex As Exception
            ErrorProc(ex, True)
        End Try
    End Sub
    Private Sub txt026MEN030F020_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt026MEN030F020.Enter
        log(logLevel.eInfo, "txt026MEN030F020_Enter", "保存処理直前のコントロールの設定")
        Try
            AControl = Me.ActiveControl
        Catch ex As Exception
            ErrorProc(ex, True)
        End Try
    End Sub
    Private Sub txt028MEN030F020_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt028MEN030F020.Enter
        log(logLevel.eInfo, "txt028MEN030F020_Enter", "保存処理直前のコントロールの設定")
        Try
            AControl = Me.ActiveControl
        Catch ex As Exception
            ErrorProc(ex, True)
        End Try
    End Sub
#End Region

#Region "プライベートメソッド"

    ''' <summary>
    ''' 死亡時の年齢、月齢、日齢を計算してコントロールに設定する
    ''' </summary>
    ''' <remarks>
    ''' </remarks>
    Private Sub setNenTukiNiti()
        log(logLevel.eInfo, "setNenTukiNiti", "死亡時の年齢、月齢、日齢を計算してコントロールに設定する START")

        Try
            ' setAgeLabel receives the birth date from BasicInfoRec and the date currently in the
            ' date control, then fills the five labels. lbl009, lbl011 and lbl014 are the ones
            ' getInputData parses back into DEATH_AGE, DEATH_MONTH_AGE and DEATH_DAY_AGE.
            cliMENCOMMON.setAgeLabel(BasicInfoRec.BIRTH_DT, _
                                     dte006MEN030F020.DateValue, _
                                     lbl009MEN030F020, _
                                     lbl011MEN030F020, _
                                     lbl013MEN030F020, _
                                     lbl014MEN030F020, _
                                     lbl015MEN030F020)

        Catch ex As Exception
            Throw
        End Try

    End Sub

    ''' <summary>
    ''' 入力値変更チェック
    ''' </summary>
    ''' <returns>True:変更あり False:変更なし</returns>
    ''' <remarks></remarks>
    Private Function chkUpdate() As Boolean

        log(logLevel.eInfo, "chkUpdate", "入力値変更チェック")

        Try

            ' 必須項目が入力されている場合に更新有とする
            Dim blnInput As Boolean = False

            ' Every test compares against False, so each line returns True when its condition is
            ' false. The first returns True when there is no snapshot at all, which is the
            ' new-record case. Each following line returns True as soon as one field differs from
            ' the snapshot; for example, a changed AUTOPSY_NO makes its comparison False, which
            ' equals blnInput. The method returns False only when every listed field matches.
            If blnInput = (Not DeathRecOld Is Nothing) Then Return True
            If blnInput = (DeathRec.PATIENT_NO = DeathRecOld.PATIENT_NO) Then Return True
            If blnInput = (DeathRec.DEATH_DT = DeathRecOld.DEATH_DT) Then Return True
            If blnInput = (DeathRec.DEATH_TIME = DeathRecOld.DEATH_TIME) Then Return True
            If blnInput = (DeathRec.DEATH_AGE = DeathRecOld.DEATH_AGE) Then Return True
            If blnInput = (DeathRec.DEATH_MONTH_AGE = DeathRecOld.DEATH_MONTH_AGE) Then Return True
            If blnInput = (DeathRec.DEATH_DAY_AGE = DeathRecOld.DEATH_DAY_AGE) Then Return True
            If blnInput = (DeathRec.AUTOPSY_CHK = DeathRecOld.AUTOPSY_CHK) Then Return True
            If blnInput = (DeathRec.AUTOPSY_NO = DeathRecOld.AUTOPSY_NO) Then Return True
            If blnInput = (DeathRec.DEATH_DIV = DeathRecOld.DEATH_DIV) Then Return True
            If blnInput = (DeathRec.AFTER_OPE_DEATH_DIV = DeathRecOld.AFTER_OPE_DEATH_DIV) Then Return True
            If blnInput = (DeathRec.DEATH_LCT_CD = DeathRecOld.DEATH_LCT_CD) Then Return True
            If blnInput = (DeathRec.DEATH_REMARKS = DeathRecOld.DEATH_REMARKS) Then Return True

            Return False
        Catch ex As Exception
            Throw
        End Try


    End Function

    ''' <summary>
    ''' 入力値を内部構造体に保持します。
    ''' </summary>
    ''' <remarks>
    ''' </remarks>
    Private Sub getInputData()
        log(logLevel.eInfo, "getInputData", "入力値を内部構造体に保持")

        Try
            With DeathRec
                ' The location is read from labels, not editable inputs, so it only ever carries
                ' what load or repaint put there.
                .DEATH_LCT_CD = lbl002MEN030F020.Text
                .DEATH_LCT_NM = lbl003MEN030F020.Text
                .DEATH_DT = dte006MEN030F020.DateValue
                ' Time text that IsDate rejects, such as an unfilled mask, is stored as Nothing
                ' instead of the raw text.
                If IsDate(msk007MEN030F020.Text) Then
                    .DEATH_TIME = msk007MEN030F020.Text
                Else
                    .DEATH_TIME = Nothing
                End If
                ' Integer.TryParse writes 0 into the field when a label is blank or non-numeric.
                ' ChkData's all-blank test treats 0 as "not entered".
                Integer.TryParse(lbl009MEN030F020.Text, .DEATH_AGE)
                Integer.TryParse(lbl011MEN030F020.Text, .DEATH_MONTH_AGE)
                Integer.TryParse(lbl014MEN030F020.Text, .DEATH_DAY_AGE)
                ' Combo values are taken from the displayed Text, while repaint sets them through
                ' cliCom.setComboValue from the stored codes.
                .DEATH_DIV = cmb017MEN030F020.Text
                .DEATH_DIV_NM = lbl018MEN030F020.Text
                .AFTER_OPE_DEATH_DIV = cmb020MEN030F020.Text
                .AUTOPSY_CHK = cmb023MEN030F020.Text
                .AUTOPSY_NO = txt026MEN030F020.Text
                .DEATH_REMARKS = txt028MEN030F020.Text
            End With
        Catch ex As Exception
            Throw
        End Try


    End Sub

#End Region
#Region "アクティブフォームから呼ばれる関数をオーバーライド"

    ''' <summary>
    ''' 再描画
    ''' </summary>
    ''' <remarks></remarks>
    Public Overrides Sub repaint()

        log(logLevel.eInfo, "repaint", "画面再描画 Start")

        Try

            ' Layout is suspended while every control is rewritten. ResumeLayout sits in the
            ' Finally block so layout is resumed even when a setter throws.
            Me.SuspendLayout()

            ' 死亡情報
            ' 死亡場所
            lbl002MEN030F020.Text = DeathRec.DEATH_LCT_CD
            lbl003MEN030F020.Text = DeathRec.DEATH_LCT_NM
            ' 死亡日
            dte006MEN030F020.DateValue = DeathRec.DEATH_DT
            msk007MEN030F020.Text = DeathRec.DEATH_TIME
            ' 死亡時年齢
            setNenTukiNiti()
            ' 死亡区分
            cliCom.setComboValue(cmb017MEN030F020, DeathRec.DEATH_DIV)
            ' 術後死亡区分
            cliCom.setComboValue(cmb020MEN030F020, DeathRec.AFTER_OPE_DEATH_DIV)
            ' 剖検有無
            cliCom.setComboValue(cmb023MEN030F020, DeathRec.AUTOPSY_CHK)
            ' 剖検番号
            txt026MEN030F020.Text = DeathRec.AUTOPSY_NO
            ' コメント
            txt028MEN030F020.Text = DeathRec.DEATH_REMARKS
            ' 最終更新日時
            lbl030MEN030F020.Text = cliMENCOMMON.getDateFormat(DeathRec.LASTUPD_DT)

        Catch ex As Exception
            Throw
        Finally
            Me.ResumeLayout(False)
        End Try

    End Sub

    ''' <summary>
    ''' 更新前チェック
    ''' </summary>
    ''' <returns>True:正常 False:更新しない</returns>
    ''' <remarks>更新確認メッセージを表示する前に呼ばれます。退避と破棄以外の場合に呼ばれます</remarks>
    Public Overrides Function PreUpdChkData() As Boolean

        log(logLevel.eInfo, "PreUpdChkData", "更新前チェック処理 Start")

        Try

            ' ValidateChildren fires validation on every child control, including dte006's
            ' Validated handler. A False result stops the update here.
            If Not MyBase.ValidateChildren() Then
                ' エラー時
                Return False
            End If

            Return True
        Catch ex As Exception
            Throw
        End Try

    End Function


    ''' <summary>
    ''' 更新前処理
    ''' </summary>
    ''' <returns>True:継続 	False:中止</returns>
    ''' <remarks>
    ''' 更新ボタン(退避と破棄以外)が押されたと同時に処理開始します。
    ''' </remarks>
    Public Overrides Function PreUpdProc() As Boolean
        log(logLevel.eInfo, "PreUpdProc", "更新前処理 Start")

        Try

            ' 入力値を内部構造体に保持
            getInputData()

            Return chkUpdate()
        Catch ex As Exception
            Throw
        End Try

    End Function

    ''' <summary>
    ''' 更新確認処理
    ''' </summary>
    ''' <returns>更新確認の選択結果を返す</returns>
    ''' <remarks>
    ''' </remarks>
    Public Overrides Function PreUpdConfirm() As MsgBoxResult
        log(logLevel.eInfo, "PreUpdConfirm", "更新前確認メッセージ Start")

        Try
            ' 更新内容が一件もない場合は確認メッセージを表示しない
            If updFlg = Enum_UpdFlg.eEmpty Then
                Return MsgBoxResult.Yes
            End If

            Return MyBase.PreUpdConfirm()

        Catch ex As Exception
            Throw
        End Try

    End Function

    ''' <summary>
    ''' チェック処理
    ''' </summary>
    ''' <returns>True:正常 False:異常あり</returns>
    ''' <remarks>
    ''' </remarks>
    Public Overrides Function ChkData() As Boolean

        log(logLevel.eInfo, "ChkData", "チェック処理 Start")

        Try

            ' 未入力済みの場合は全て未入力の場合はチェックをしない
            Dim blnInputed As Boolean = False


            ' blnInputed is False here, so this all-blank test always runs. When the date, time,
            ' ages, both autopsy fields, both division fields and remarks are all empty, the
            ' record is marked for deletion and the remaining checks are skipped.
            If Not blnInputed Then
                If DeathRec.DEATH_DT.Equals(Date.MinValue) _
                    AndAlso String.IsNullOrWhiteSpace(DeathRec.DEATH_TIME) _
                    AndAlso DeathRec.DEATH_AGE = 0 _
                    AndAlso DeathRec.DEATH_MONTH_AGE = 0 _
                    AndAlso DeathRec.DEATH_DAY_AGE = 0 _
                    AndAlso String.IsNullOrEmpty(DeathRec.AUTOPSY_CHK) _
                    AndAlso String.IsNullOrWhiteSpace(DeathRec.AUTOPSY_NO) _
                    AndAlso String.IsNullOrEmpty(DeathRec.DEATH_DIV) _
                    AndAlso String.IsNullOrEmpty(DeathRec.AFTER_OPE_DEATH_DIV) _
                    AndAlso String.IsNullOrWhiteSpace(DeathRec.DEATH_REMARKS) Then

                    updFlg = Enum_UpdFlg.eDelete
                    Return True

                End If
            End If

            ' 入力がある場合は削除区分を解除する
            If updFlg = Enum_UpdFlg.eDelete Then
                updFlg = Enum_UpdFlg.eUpdate
            End If


            '死亡日
            If String.IsNullOrEmpty(dte006MEN030F020.Text) Then
                addErrList("E0001", dte006MEN030F020.Name, lbl004MEN030F020.Text, Nothing)
            End If

            ' The death date must fall on the chart's END_DT or the day after. For example, an end
            ' date of the 10th and a death on the 12th gives 2, which is greater than 1 and raises
            ' E0032. A death on the 9th gives -1, which also raises it. The check only runs when
            ' both dates are set.
            If Not ChRec.END_DT.Equals(Date.MinValue) AndAlso Not dte006MEN030F020.DateValue.Equals(Date.MinValue) Then
                Dim dTmp As Long = DateDiff(DateInterval.Day, ChRec.END_DT, dte006MEN030F020.DateValue)

                If dTmp < 0 OrElse dTmp > 1 Then
                    ' 退院日と死亡日が
                    addErrList("E0032", dte006MEN030F020.Name, lbl004MEN030F020.Text, "退院日と死亡日が", Nothing)
                End If
            End If


            ' エラーがあれば次のフォームへ
            If getErrCount() > 0 Then
                ' All collected errors are handed to nextErrForm, and False stops the update.
                nextErrForm()
                Return False
            End If

            Return True

        Catch ex As Exception
            Throw
        End Try

    End Function

    ''' <summary>
    ''' 更新処理
    ''' </summary>
    ''' <returns>True:正常 False:更新失敗</returns>
    ''' <remarks></remarks>
    Public Overrides Function UpdProc() As Boolean

        log(logLevel.eInfo, "UpdProc", "更新処理 Start")

        Try


            ' フォームからの戻り値
            FormReturn = Enum_FormReturn.eUpdate

            ' 戻り値の生成
            If updFlg = Enum_UpdFlg.eDelete Then

                ' 更新をしない・削除項目が設定されている場合
                ReturnValue = Nothing
            Else
                ' 戻り値
                DeathRec.LASTUPD_DT = Now()
                ReturnValue = DeathRec.Copy()
            End If

            Return True

        Catch ex As Exception
            Throw
        End Try

    End Function

    ''' <summary>
    ''' 更新後処理
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Overrides Function AfterUpdProc() As Boolean

        log(logLevel.eInfo, "AfterUpdProc", "更新後処理 Start")

        Try
            ' 更新後のため元の情報を更新後の内容とする
            DeathRecOld = DeathRec.Copy()

            ' After a delete only the timestamp is cleared, and updFlg stays eDelete until ChkData
            ' sees input again. After any other save the form stays in update mode.
            If updFlg = Enum_UpdFlg.eDelete Then
                DeathRec.LASTUPD_DT = Nothing
            Else
                updFlg = Enum_UpdFlg.eUpdate
            End If
            ' 画面の再表示
            Me.repaint()

            ' フォーカス再設定
            AControl.Focus()

            Return True
        Catch ex As Exception
            Throw
        End Try

    End Function

    ''' <summary>
    ''' 画面終了時処理
    ''' </summary>
    ''' <param name="bCancel">キャンセル可否</param>
    ''' <remarks></remarks>
    Public Overrides Sub ClosedProc(ByVal bCancel As Boolean)
        ' A cancelled close keeps the form alive, so the base teardown and the reference clearing
        ' below are skipped.
        If bCancel Then Return

        Try

            MyBase.ClosedProc(bCancel)

        Catch ex As Exception
            ' エラー処理
            ErrorProc(ex, True)
        Finally
            ' 共通処理インスタンス破棄
            cliCom = Nothing
            cliMENCOMMON = Nothing
            DeathRecOld = Nothing
            AControl = Nothing
        End Try

    End Sub

#End Region
End Class
