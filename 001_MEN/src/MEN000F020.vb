' Shows a patient header on a form derived from MEN.MEN000F010, filled from the inherited
' BasicInfoRec and DeathRec records. Load blanks the header labels and records the death panel's
' designer visibility. The first Shown event calls setPatientInfo, which writes the patient
' number, names, gender, birth date and death date, then chains to the base implementation.
' Clicking the patient-number button calls the overridable PatientProc, which does nothing here
' and returns False. ClosedProc passes the close to the base class only when the close is not
' cancelled.
Imports System.Windows.Forms
Imports XCM

''' --------------------------------------------------------------------------------------
    ''' <summary>
    '''     患者基本情報画面クラス </summary>
    ''' <remarks>
    '''     患者情報を表示します。</remarks>
    ''' --------------------------------------------------------------------------------------
''' <summary>
''' Header panel at (2,57) on the base form. It is cleared at Load and filled on the first Shown.
''' </summary>
Public Class MEN000F020
    Inherits MEN.MEN000F010

#Region " プライベート "

    ''' <summary>
    ''' Holds the death panel's Visible value as set in the designer, captured at Load before
    ''' setPatientInfo changes it. If Load fails before that capture, it stays False and the death
    ''' panel never appears.
    ''' </summary>
    Private bVisibleDeath As Boolean = False

#End Region

#Region " 画面制御 "

#Region " Me.Loadイベント（フォーム） "

    ''' --------------------------------------------------------------------------------------
    '''     初期処理 </summary>
    ''' <param name="sender">
    '''     呼び出し元GUIオブジェクト</param>
    ''' <param name="e">
    '''     イベント</param>
    ''' <remarks>
    '''     なし</remarks>
    ''' --------------------------------------------------------------------------------------
    Private Sub MEN000F020_Load(ByVal sender As Object, ByVal e As System.EventArgs) _
        Handles Me.Load

        '---------------------------------------------
        ' 初期処理
        '---------------------------------------------
        If Me.DesignMode OrElse LoadError Then
            ' LoadError comes from the base form. When it is set, or in the designer, the labels
            ' are not cleared and bVisibleDeath keeps its default of False.
            Exit Sub
        End If

        '----------------------------------
        ' ログ出力
        '----------------------------------
        log(clsSysMst.logLevel.DEBUG, System.Reflection.MethodBase.GetCurrentMethod().Name, "MEN000F020_Load Start")

        '----------------------------------
        ' コントロール初期化
        '----------------------------------
        Try
            '患者ボタン
            btn002MEN000F020.ButtonText = Nothing

            '患者ラベル
            lbl003MEN000F020.Text = Nothing

            '患者ラベル
            lbl004MEN000F020.Text = Nothing

            '性別ラベル
            lbl005MEN000F020.Text = Nothing

            '生年月日ラベル
            lbl006MEN000F020.Text = Nothing

            '死亡日ラベル
            lbl009MEN000F020.Text = Nothing

            ' The capture must happen before Shown. setPatientInfo sets this panel's Visible to
            ' False when a record is missing, so reading it later could lose the designer value.
            bVisibleDeath = pnl008MEN000F020.Visible

        Catch ex As Exception
            '例外処理呼出し
            ErrorProc(ex, True)
            '初期処理終了処理
            EndProc4Load()
        End Try

    End Sub

#End Region

#Region " Me.Shownイベント（フォーム） "

    ''' --------------------------------------------------------------------------------------
    '''     画面表示時 </summary>
    ''' <param name="sender">
    '''     呼び出し元GUIオブジェクト</param>
    ''' <param name="e">
    '''     イベント</param>
    ''' <remarks>
    '''     なし</remarks>
    ''' --------------------------------------------------------------------------------------
    Private Sub MEN000F020_Shown(ByVal sender As Object, _
                                 ByVal e As System.EventArgs) Handles Me.Shown

        '---------------------------------------------
        ' 初期処理
        '---------------------------------------------
        If Me.DesignMode OrElse LoadError Then
            ' Skips the first-time fill under the same conditions as Load.
            Exit Sub
        End If

        '----------------------------------
        ' ログ出力
        '----------------------------------

        log(clsSysMst.logLevel.DEBUG, System.Reflection.MethodBase.GetCurrentMethod().Name, "MEN000F020_Shown Start")

        '初回処理
        Try
            ' _shown is inherited, so the header is filled only while that flag is unset. An
            ' exception from setPatientInfo is caught below and ends the Shown handling through
            ' EndProc4Shown.
            If Not _shown Then
                ' setPatientInfo rethrows its own exceptions, so they reach the Catch here.
                setPatientInfo()
            End If
        Catch ex As Exception
            '例外処理呼出し
            ErrorProc(ex, True)
            '初期処理終了処理
            EndProc4Shown()
        End Try

    End Sub

#End Region

#Region "btn002MEN000F020_Clickイベント"

    ''' --------------------------------------------------------------------------------------
    '''     「0000000001」ボタンクリックイベント </summary>
    ''' <remarks>
    '''     なし</remarks>
    ''' --------------------------------------------------------------------------------------
    Private Sub btn002MEN000F020_Click(ByVal sender As Object, _
                                       ByVal e As System.EventArgs) _
                                       Handles btn002MEN000F020.Click

        ' The Finally block restores the default cursor even when PatientProc throws.
        Try
            '----------------------------------
            'ローディングカーソル表示
            '----------------------------------
            Me.Cursor = Cursors.WaitCursor

            '----------------------------------
            'ログ出力
            '----------------------------------
            Me.setButtonClickLog(sender, "患者番号")

            '患者情報検索    
            PatientProc()

        Catch ex As Exception
            '例外処理呼出し
            ErrorProc(ex, True)
        Finally
            'ローディングカーソル解除
            Me.Cursor = Cursors.Default
        End Try

    End Sub

#End Region

#End Region

#Region " コントロール制御 "

    ''' --------------------------------------------------------------------------------------
    '''     患者検索 </summary>
    ''' <returns>
    '''     True:正常、False:エラー</returns>
    ''' <remarks>
    '''     なし </remarks>
    ''' --------------------------------------------------------------------------------------
    Public Overridable Function PatientProc() As Boolean

        ' Returns False here, so the button click has no effect unless a derived form overrides
        ' PatientProc.
        Return False

    End Function

    ''' --------------------------------------------------------------------------------------
    '''     患者情報の設定 </summary>
    ''' <returns>
    '''     True(戻り値を設定する際に記述)</returns>
    ''' <remarks>
    '''     なし </remarks>
    ''' --------------------------------------------------------------------------------------
    Public Overrides Function setPatientInfo() As Boolean

        '-----------------------------
        ' ログ出力
        '-----------------------------
        log(clsSysMst.logLevel.DEBUG, "setPatientInfo", "患者情報（基本情報・死亡情報）の表示 Start")

        '-----------------------------
        ' 変数定義
        '-----------------------------
        Dim clsMENCOMMON As clsMENCOMMON = Nothing '画面共通クラス
        ' Falls back to 0 when the environment value cannot be parsed as an integer.
        Dim iDataDirect As Integer = 0             '日付直接入力

        ' Every label is cleared first, so values from an earlier patient never remain when a
        ' record is missing. Any exception is rethrown to the caller after clsMENCOMMON is
        ' released.
        Try

            '-----------------------------
            ' 初期処理
            '-----------------------------
            clsMENCOMMON = New clsMENCOMMON '画面共通クラス

            '患者ボタン
            btn002MEN000F020.ButtonText = Nothing

            '患者ラベル
            lbl003MEN000F020.Text = Nothing

            '患者ラベル
            lbl004MEN000F020.Text = Nothing

            '性別ラベル
            lbl005MEN000F020.Text = Nothing

            '生年月日ラベル
            lbl006MEN000F020.Text = Nothing

            '死亡日ラベル
            lbl009MEN000F020.Text = Nothing

            '-----------------------------
            ' 共有定数より取得
            '-----------------------------
            If BasicInfoRec Is Nothing Then
                '患者番号ラベル
                btn002MEN000F020.Visible = False
                '生年月日ラベル
                lbl007MEN000F020.Visible = False
                '死亡日ラベル
                pnl008MEN000F020.Visible = False

                ' Leaves the Try block when there is no basic record, which also skips the death
                ' section. Execution still reaches the base setPatientInfo call at the end.
                Exit Try

            End If

            '-----------------------------
            '基本情報
            '-----------------------------
            With BasicInfoRec

                '患者番号ラベル
                btn002MEN000F020.Visible = True

                '患者番号ボタン
                btn002MEN000F020.ButtonText = .PATIENT_NO

                '患者ラベル
                lbl003MEN000F020.Text = .PATIENT_KNM

                '患者ラベル
                lbl004MEN000F020.Text = .PATIENT_NM

                '性別ラベル
                lbl005MEN000F020.Text = .GENDER_NM

                '生年月日が空の場合
                If .BIRTH_DT.Equals(Date.MinValue) Then
                    '生年月日ラベル
                    lbl007MEN000F020.Visible = False
                Else

                    '日付直接入力区分
                    If Not Integer.TryParse( _
                        clsSysMst.ctlEnvData.getEnv(datEnv.Enum_ENV.CLD02), _
                        iDataDirect) Then

                        '日付直接入力区分の取得に失敗した場合
                        iDataDirect = 0

                    End If

                    '生年月日ラベル
                    lbl006MEN000F020.Text = _
                        clsMENCOMMON.getDateFormat( _
                            .BIRTH_DT, _
                            CType(iDataDirect, clsConst.Enum_BirthDtInput))
                    ' lbl007 is shown only when a real birth date exists. A BIRTH_DT equal to
                    ' Date.MinValue counts as empty and hides it.
                    lbl007MEN000F020.Visible = True

                End If

            End With

            '-----------------------------
            '死亡情報
            '-----------------------------
            If DeathRec Is Nothing Then
                '死亡日ラベル
                pnl008MEN000F020.Visible = False
            Else
                '死亡日ラベル
                pnl008MEN000F020.Visible = bVisibleDeath
                ' This format call passes no input-mode argument, unlike the birth-date call,
                ' which passes the value read from CLD02. For example, an unparsable CLD02 such as
                ' "x" gives 0, which is cast to Enum_BirthDtInput.
                With lbl009MEN000F020
                    '死亡日時の処理
                    .Text = clsMENCOMMON.getDateFormat(DeathRec.DEATH_DT)

                    ' IsDeathHsp is inherited. It chooses between the two background colours.
                    If IsDeathHsp = True Then
                        ' Colour used when IsDeathHsp is True.
                        .BackColor = clsConst.CST_DEATH_INSIDE_BACKCOLOR
                    Else
                        ' Colour used when IsDeathHsp is False.
                        .BackColor = clsConst.CST_DEATH_OUTSIDE_BACKCOLOR
                    End If
                End With

            End If

        Catch ex As Exception
            '-----------------------------
            ' 例外を呼び出し元に返す
            '-----------------------------
            Throw

        Finally

            '-----------------------------
            ' 終了処理
            '-----------------------------
            clsMENCOMMON = Nothing '画面共通クラス

        End Try

        ' Reached after a normal fill and after the early Exit Try, so the base class always gets
        ' its turn. The base result becomes this method's return value.
        Return MyBase.setPatientInfo()

    End Function

    ''' --------------------------------------------------------------------------------------
    '''     クローズ処理 </summary>
    ''' <param name="bCancel">
    '''     画面終了イベント.Cancel True:キャンセル</param>
    ''' <remarks>
    '''     なし </remarks>
    ''' --------------------------------------------------------------------------------------
    Public Overrides Sub ClosedProc(ByVal bCancel As Boolean)


        '-----------------------------
        ' 終了キャンセルがTrueの場合
        '-----------------------------
        If bCancel = True Then
        Else

            '-----------------------------
            ' 終了処理    
            '-----------------------------
            Try
                ' Called only when bCancel is False. A cancelled close skips the base processing
                ' entirely, and an exception here goes to ErrorProc instead of propagating.
                MyBase.ClosedProc(bCancel)
            Catch ex As Exception
                '例外処理呼出し
                ErrorProc(ex, True)
            Finally
            End Try

        End If

    End Sub

#End Region

End Class
