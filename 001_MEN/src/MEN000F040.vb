' Implements the clinical menu form, which lets the user leave for the disease, operation, care,
' test, supplementary, childbirth or emergency screens, or for history selection (F12) and patient
' end (F11). Every button click, Shift+F key or close key calls a Func*Proc, which passes its
' Enum_Transit value to FuncCommonTransit. In entry mode FuncCommonTransit runs the check, confirm
' and save steps, then calls FuncNextFormSpecify, which stores the chosen value in ReturnValue
' with a reload return code and ends the form. BeforeTransit holds the screen the menu was entered
' from; Load highlights that screen's button in red, and any transition back to it is refused. The
' form also shows chart and summary lending status in pnl001, using lend records kept in a
' SortedList keyed by numeric item code and released on close.
Imports XCM
Imports XSP
Imports XCM.clsSysMst
Imports XCM.clsConst
''' <summary>
''' 診療メニュー画面遷移前処理クラス
''' </summary>
''' <remarks></remarks>
Public Class MEN000F040

#Region "定数・変数定義"
    ''' <summary>
    ''' 遷移元定義
    ''' </summary>
    ''' <remarks></remarks>
    Public Enum Enum_Transit
        ''' <summary>
        ''' Values 0 through 8 follow declaration order, while eHistory and ePatient are pinned to
        ''' 12 and 24. FuncNextFormSpecify hands the chosen value out through ReturnValue, so
        ''' renumbering these changes what the opener of the form receives.
        ''' </summary>
        eInit       ' 0:初期
        eDisease    ' 1:病名
        eOperation  ' 2:手術
        eCare       ' 3:処置
        eTest       ' 4:検査
        eAssist1    ' 5:補足項目1
        eAssist2    ' 6:補足項目2
        eChildbirth ' 7:分娩
        eEmergency  ' 8:救急
        eHistory = 12 ' 12:科歴選択
        ePatient = 24 ' 24:患者終了ボタン
    End Enum

    ''' <summary>遷移元</summary>
    Private _before_transit As Enum_Transit = Enum_Transit.eInit
#End Region

#Region "コンストラクタ"
    ''' <summary>
    ''' コンストラクタ
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub New()
        ' この呼び出しはデザイナーで必要です。
        InitializeComponent()

        HistoryMode = MEN000F010.Enum_HistMode.eCH
        ClosingSkip = True
    End Sub
#End Region

#Region "診療遷移シーケンス"
    ''' <summary>
    ''' 病名
    ''' </summary>
    ''' <returns>True:OK False:NG</returns>
    ''' <remarks></remarks>
    Public Overridable Function FuncDiseaseProc() As Boolean
        ' Each button-specific entry point only logs and delegates with its own Enum_Transit
        ' value. The Catch rethrows unchanged, so errors reach the click handler (which calls
        ' ErrorProc) or the Shift+F key handler (which rethrows again).
        log(logLevel.Trace, "FuncDiseaseProc", "病名ボタン処理 Start")
        ' 診療遷移処理
        Try
            Return FuncCommonTransit(Enum_Transit.eDisease)

        Catch ex As Exception
            Throw
        Finally

        End Try

    End Function

    ''' <summary>
    ''' 手術
    ''' </summary>
    ''' <returns>True:OK False:NG</returns>
    ''' <remarks></remarks>
    Public Overridable Function FuncOperationProc() As Boolean
        log(logLevel.Trace, "FuncOperationProc", "手術ボタン処理 Start")
        ' 診療遷移処理
        Try
            Return FuncCommonTransit(Enum_Transit.eOperation)
        Catch ex As Exception
            Throw
        Finally
        End Try
    End Function
    ''' <summary>
    ''' 治療処置
    ''' </summary>
    ''' <returns>True:OK False:NG</returns>
    ''' <remarks></remarks>
    Public Overridable Function FuncCareProc() As Boolean
        log(logLevel.Trace, "FuncCareProc", "治療処置ボタン処理 Start")
        ' 診療遷移処理
        Try

            Return FuncCommonTransit(Enum_Transit.eCare)
        Catch ex As Exception
            Throw
        Finally
        End Try
    End Function

    ''' <summary>
    ''' 検査
    ''' </summary>
    ''' <returns>True:OK False:NG</returns>
    ''' <remarks></remarks>
    Public Overridable Function FuncTestProc() As Boolean
        log(logLevel.Trace, "FuncTestProc", "検査ボタン処理 Start")
        ' 診療遷移処理
        Try
            Return FuncCommonTransit(Enum_Transit.eTest)
        Catch ex As Exception
            Throw
        Finally
        End Try
    End Function

    ''' <summary>
    ''' 補足1
    ''' </summary>
    ''' <returns>True:OK False:NG</returns>
    ''' <remarks></remarks>
    Public Overridable Function FuncAssist1Proc() As Boolean
        log(logLevel.Trace, "FuncAssist1Proc", "補足項目１ボタン処理 Start")
        Try
            ' 診療遷移処理
            Return FuncCommonTransit(Enum_Transit.eAssist1)

        Catch ex As Exception
            Throw
        Finally
        End Try
    End Function

    ''' <summary>
    ''' 補足2
    ''' </summary>
    ''' <returns>True:OK False:NG</returns>
    ''' <remarks></remarks>
    Public Overridable Function FuncAssist2Proc() As Boolean
        log(logLevel.Trace, "FuncAssist2Proc", "補足項目２ボタン処理 Start")
        Try
            ' 診療遷移処理
            Return FuncCommonTransit(Enum_Transit.eAssist2)

        Catch ex As Exception
            Throw
        Finally
        End Try
    End Function

    ''' <summary>
    ''' 分娩
    ''' </summary>
    ''' <returns>True:OK False:NG</returns>
    ''' <remarks></remarks>
    Public Overridable Function FuncChildbirthProc() As Boolean
        log(logLevel.Trace, "FuncChildbirthProc", "分娩ボタン処理 Start")
        Try
            ' 診療遷移処理
            Return FuncCommonTransit(Enum_Transit.eChildbirth)

        Catch ex As Exception
            Throw
        Finally
        End Try
    End Function

    ''' <summary>
    ''' 救急
    ''' </summary>
    ''' <returns>True:OK False:NG</returns>
    ''' <remarks></remarks>
    Public Overridable Function FuncEmergencyProc() As Boolean
        log(logLevel.Trace, "FuncEmergencyProc", "救命救急ボタン処理 Start")
        Try
            Return FuncCommonTransit(Enum_Transit.eEmergency)
        Catch ex As Exception
            Throw
        Finally
        End Try
    End Function
#End Region
#Region "診療関連"

    ''' <summary>
    ''' 共通遷移処理
    ''' </summary>
    ''' <param name="eTransit">画面遷移元</param>
    ''' <returns>True:OK False:NG</returns>
    ''' <remarks></remarks>
    Public Overridable Function FuncCommonTransit(ByVal eTransit As Enum_Transit) As Boolean
        ' Passes serial number 0, so every button path reaches the two-argument overload with
        ' pSerialNo = 0.
        Try

            ' 2011.07.23 見逃し・聞き漏らし対応 (S)
            Return FuncCommonTransit(eTransit, 0)
            ' 2011.07.23 見逃し・聞き漏らし対応 (E)

        Catch ex As Exception
            Throw
        Finally
        End Try
    End Function

    ''' <summary>
    ''' 共通遷移処理
    ''' </summary>
    ''' <param name="eTransit">画面遷移元</param>
    ''' <param name="pSerialNo">シリアルNo</param>
    ''' <returns>True:OK False:NG</returns>
    ''' <remarks></remarks>
    Public Overridable Function FuncCommonTransit(ByVal eTransit As Enum_Transit, ByVal pSerialNo As Integer) As Boolean
        ' Choosing the screen the menu came from returns False before anything is logged or saved.
        ' For example, with BeforeTransit = eDisease the disease button, whose caption Load made
        ' red, does nothing.
        If _before_transit = eTransit Then
            Return False
        End If

        log(logLevel.Trace, "FuncCommonTransit", "共通画面遷移処理 Start")

        Try
            ' Only entry mode saves before leaving; any other mode goes straight to
            ' FuncNextFormSpecify. A failed PreUpdChkData aborts with False. PreUpdProc returning
            ' False skips the confirmation and save entirely, yet still continues to the
            ' transition below.
            If ExeMode = Enum_ExeMode.eEntry Then
                ' 入力モード
                If PreUpdChkData() Then
                    ' 更新前初期処理
                    If PreUpdProc() Then
                        ' Yes runs the four save steps in order, and AndAlso stops at the first
                        ' one that returns False, so a failed ChkData means no UpdProc, no DBProc
                        ' and no transition. No skips the save but still requires AfterUpdProc.
                        ' Any other answer, such as Cancel, keeps the menu open.
                        Select Case PreUpdConfirm(eTransit)
                            Case MsgBoxResult.Yes
                                ' 実行前データチェック処理
                                ' ユーザー操作データチェック処理
                                ' データ更新処理
                                ' データベース処理
                                ' 更新後自動処理
                                If ChkData() AndAlso UpdProc() AndAlso DBProc() AndAlso AfterUpdProc() Then
                                Else
                                    Return False
                                End If
                            Case MsgBoxResult.No
                                ' 更新後自動処理
                                If AfterUpdProc() Then
                                Else
                                    Return False
                                End If
                            Case Else
                                Return False
                        End Select
                    End If
                Else
                    Return False
                End If
            End If
            ' 画面遷移先指定
            Return FuncNextFormSpecify(eTransit, pSerialNo)

        Catch ex As Exception
            Throw
        Finally

        End Try

    End Function

    ''' <summary>
    ''' 画面遷移先指定
    ''' </summary>
    ''' <param name="eTransit">画面遷移元</param>
    ''' <returns>True:OK False:NG</returns>
    ''' <remarks></remarks>
    Public Overridable Function FuncNextFormSpecify(ByVal eTransit As Enum_Transit) As Boolean
        ' 2011.07.23 心内対応 (S)
        Return FuncNextFormSpecify(eTransit, 0)
        ' 2011.07.23 心内対応 (E)

    End Function

    ''' <summary>
    ''' 画面遷移先指定
    ''' </summary>
    ''' <param name="eTransit">画面遷移元</param>
    ''' <param name="pSerialNo">シリアルNo</param>
    ''' <returns>True:OK False:NG</returns>
    ''' <remarks></remarks>
    Public Overridable Function FuncNextFormSpecify(ByVal eTransit As Enum_Transit, ByVal pSerialNo As Integer) As Boolean
        ' This method is public and can be reached without FuncCommonTransit, so it repeats the
        ' same refusal of the current screen.
        If _before_transit = eTransit Then
            Return False
        End If

        log(logLevel.Trace, "FuncNextFormSpecify", "画面遷移先指定 Start")

        ' The reload code and the chosen value, for example eHistory = 12, are both assigned
        ' before EndProc runs.
        FormReturn = Enum_FormReturn.eReload
        ReturnValue = eTransit
        EndProc()

        Return True

    End Function

    ''' <summary>
    ''' 表示切替処理
    ''' </summary>
    ''' <param name="flg">表示切替状態</param>
    ''' <returns>True:OK False:NG</returns>
    ''' <remarks></remarks>
    Public Overridable Function DispChangeProc(ByVal flg As Boolean) As Boolean
        ' Hook for the area toggled by btn025. The base does nothing and returns False, and both
        ' Shown and CheckedChanged ignore the result.
        Return False
    End Function

    ''' <summary>
    ''' 更新前確認処理
    ''' </summary>
    ''' <param name="eTransit">画面遷移元</param>
    ''' <returns>確認結果</returns>
    ''' <remarks></remarks>
    Public Overridable Overloads Function PreUpdConfirm(ByVal eTransit As Enum_Transit) As MsgBoxResult
        ' The base always answers Yes, so without an override every entry-mode transition saves
        ' without asking the user.
        Return MsgBoxResult.Yes
    End Function

#End Region

#Region "オーバーライドメソッド"
    ''' <summary>
    ''' Ｆ３キー押下処理
    ''' </summary>
    ''' <returns>True：正常終了、False：異常終了</returns>
    ''' <remarks></remarks>
    Public Overrides Function F3KeyProc() As Boolean
        Try
            ' AndAlso short-circuits, so if either panel is hidden the base key handler is never
            ' called and the key reports False. Load hides pnl018 in reference mode.
            Return (pnl018MEN000F040.Visible AndAlso pnl026MEN000F040.Visible AndAlso MyBase.F3KeyProc)
        Catch ex As Exception
            Throw
        Finally
        End Try
    End Function

    ''' <summary>
    ''' Ｆ５キー押下処理
    ''' </summary>
    ''' <returns>True：正常終了、False：異常終了</returns>
    ''' <remarks></remarks>
    Public Overrides Function F5KeyProc() As Boolean
        Try
            Return (pnl018MEN000F040.Visible AndAlso pnl026MEN000F040.Visible AndAlso MyBase.F5KeyProc)
        Catch ex As Exception
            Throw
        Finally

        End Try
    End Function

    ''' <summary>
    ''' Ｆ６キー押下処理
    ''' </summary>
    ''' <returns>True：正常終了、False：異常終了</returns>
    ''' <remarks></remarks>
    Public Overrides Function F6KeyProc() As Boolean
        Try
            Return (pnl018MEN000F040.Visible AndAlso pnl026MEN000F040.Visible AndAlso MyBase.F6KeyProc)
        Catch ex As Exception
            Throw
        Finally
        End Try
    End Function

    ''' <summary>
    ''' Ｆ７キー押下処理
    ''' </summary>
    ''' <returns>True：正常終了、False：異常終了</returns>
    ''' <remarks></remarks>
    Public Overrides Function F7KeyProc() As Boolean
        Try
            ' F7 and F8 depend on pnl020 instead of pnl018. Load hides pnl020 in reference mode,
            ' and narrows it when the master registration button is removed.
            Return (pnl020MEN000F040.Visible AndAlso pnl026MEN000F040.Visible AndAlso MyBase.F7KeyProc)
        Catch ex As Exception
            Throw
        Finally

        End Try
    End Function

    ''' <summary>
    ''' Ｆ８キー押下処理
    ''' </summary>
    ''' <returns>True：正常終了、False：異常終了</returns>
    ''' <remarks></remarks>
    Public Overrides Function F8KeyProc() As Boolean
        Try
            Return (pnl020MEN000F040.Visible AndAlso pnl026MEN000F040.Visible AndAlso MyBase.F8KeyProc)
        Catch ex As Exception
            Throw
        Finally
        End Try
    End Function

    ''' <summary>
    ''' Ｆ９キー押下処理
    ''' </summary>
    ''' <returns>True：正常終了、False：異常終了</returns>
    ''' <remarks></remarks>
    Public Overrides Function F9KeyProc() As Boolean
        Try
            ' F9 depends only on pnl001, the lending panel. Load hides it when btn017MEN000F010 is
            ' hidden, and setPatientInfo hides it when there is no record or no DEPT_CD.
            Return (pnl001MEN000F040.Visible AndAlso MyBase.F9KeyProc)
        Catch ex As Exception
            Throw
        Finally
        End Try
    End Function
#End Region

#Region "診療遷移シーケンス"
    ''' <summary>
    ''' シフト＋Ｆ１キー押下処理
    ''' </summary>
    ''' <returns>True：正常終了、False：異常終了</returns>
    ''' <remarks></remarks>
    Public Overrides Function ShiftF1KeyProc() As Boolean
        ' The shortcut follows the matching button, btn010 for disease: it is refused with False
        ' when chkControlUsable rejects that button.
        If Not chkControlUsable(btn010MEN000F040) Then
            Return False
        End If

        log(logLevel.Debug, "ShiftF1KeyProc", "シフト＋Ｆ１キー押下処理 Start")
        Try
            ' The Finally restores the cursor even when the transit throws.
            Me.Cursor = Cursors.WaitCursor
            ' OrElse 1 = 1 makes the result True whenever FuncDiseaseProc returns, even when it
            ' refused the transit or a save step failed. Only an exception escapes.
            Return (FuncDiseaseProc() OrElse 1 = 1)
        Catch ex As Exception
            Throw
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Function

    ''' <summary>
    ''' シフト＋Ｆ２キー押下処理
    ''' </summary>
    ''' <returns>True：正常終了、False：異常終了</returns>
    ''' <remarks></remarks>
    Public Overrides Function ShiftF2KeyProc() As Boolean
        ' Same pattern as Shift+F1, gated on btn011 and routed to the operation transit.
        If Not chkControlUsable(btn011MEN000F040) Then
            Return False
        End If

        log(logLevel.Debug, "ShiftF2KeyProc", "シフト＋Ｆ２キー押下処理 Start")
        Try
            Me.Cursor = Cursors.WaitCursor

            Return (FuncOperationProc() OrElse 1 = 1)
        Catch ex As Exception
            Throw
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Function

    ''' <summary>
    ''' シフト＋Ｆ３キー押下処理
    ''' </summary>
    ''' <returns>True：正常終了、False：異常終了</returns>
    ''' <remarks></remarks>
    Public Overrides Function ShiftF3KeyProc() As Boolean
        ' Gated on btn012 and routed to the care transit, with the same always-True result on
        ' return.
        If Not chkControlUsable(btn012MEN000F040) Then
            Return False
        End If

        log(logLevel.Debug, "ShiftF3KeyProc", "シフト＋Ｆ３キー押下処理 Start")
        Try
            Me.Cursor = Cursors.WaitCursor
            Return (FuncCareProc() OrElse 1 = 1)
        Catch ex As Exception
            Throw
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Function

    ''' <summary>
    ''' シフト＋Ｆ４キー押下処理
    ''' </summary>
    ''' <returns>True：正常終了、False：異常終了</returns>
    ''' <remarks></remarks>
    Public Overrides Function ShiftF4KeyProc() As Boolean
        ' Gated on btn013 and routed to the test transit.
        If Not chkControlUsable(btn013MEN000F040) Then
            Return False
        End If

        log(logLevel.Debug, "ShiftF4KeyProc", "シフト＋Ｆ４キー押下処理 Start")
        Try
            Me.Cursor = Cursors.WaitCursor
            Return (FuncTestProc() OrElse 1 = 1)
        Catch ex As Exception
            Throw
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Function

    ''' <summary>
    ''' シフト＋Ｆ５キー押下処理
    ''' </summary>
    ''' <returns>True：正常終了、False：異常終了</returns>
    ''' <remarks></remarks>
    Public Overrides Function ShiftF5KeyProc() As Boolean
        ' Gated on btn014 and routed to the first supplementary item transit.
        If Not chkControlUsable(btn014MEN000F040) Then
            Return False
        End If

        log(logLevel.Debug, "ShiftF5KeyProc", "シフト＋Ｆ５キー押下処理 Start")
        Try
            Me.Cursor = Cursors.WaitCursor
            Return (FuncAssist1Proc() OrElse 1 = 1)
        Catch ex As Exception
            Throw
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Function

    ''' <summary>
    ''' シフト＋Ｆ６キー押下処理
    ''' </summary>
    ''' <returns>True：正常終了、False：異常終了</returns>
    ''' <remarks></remarks>
    Public Overrides Function ShiftF6KeyProc() As Boolean
        ' Gated on btn015 and routed to the second supplementary item transit.
        If Not chkControlUsable(btn015MEN000F040) Then
            Return False
        End If

        log(logLevel.Debug, "ShiftF6KeyProc", "シフト＋Ｆ６キー押下処理 Start")
        Try
            Me.Cursor = Cursors.WaitCursor
            Return (FuncAssist2Proc() OrElse 1 = 1)
        Catch ex As Exception
            Throw
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Function

    ''' <summary>
    ''' シフト＋Ｆ７キー押下処理
    ''' </summary>
    ''' <returns>True：正常終了、False：異常終了</returns>
    ''' <remarks></remarks>
    Public Overrides Function ShiftF7KeyProc() As Boolean
        ' Gated on btn016, the button Load hides when the childbirth setting is off or IsWoman is
        ' False.
        If Not chkControlUsable(btn016MEN000F040) Then
            Return False
        End If

        log(logLevel.Debug, "ShiftF7KeyProc", "シフト＋Ｆ７キー押下処理 Start")
        Try
            Me.Cursor = Cursors.WaitCursor
            Return (FuncChildbirthProc() OrElse 1 = 1)
        Catch ex As Exception
            Throw
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Function

    ''' <summary>
    ''' シフト＋Ｆ８キー押下処理
    ''' </summary>
    ''' <returns>True：正常終了、False：異常終了</returns>
    ''' <remarks></remarks>
    Public Overrides Function ShiftF8KeyProc() As Boolean
        ' Gated on btn017, the button Load hides when the emergency setting is off or non-numeric.
        If Not chkControlUsable(btn017MEN000F040) Then
            Return False
        End If

        log(logLevel.Debug, "ShiftF8KeyProc", "シフト＋Ｆ８キー押下処理 Start")
        Try
            Me.Cursor = Cursors.WaitCursor
            Return (FuncEmergencyProc() OrElse 1 = 1)
        Catch ex As Exception
            Throw
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Function
#End Region

#Region "データセット処理"

    ''' <summary>
    ''' 患者情報（貸出物情報）の表示処理
    ''' </summary>
    ''' <returns>True：正常終了、False：異常終了</returns>
    ''' <remarks></remarks>
    Public Overrides Function setPatientInfo() As Boolean
        ' 処理開始ログ出力
        log(logLevel.Trace, "setPatientInfo", "患者情報（貸出物情報）の表示 Start")
        Dim val As Integer = 0
        Dim newPatient As Integer = 0

        Try
            ' 患者情報（貸出物情報）がない場合
            If ChRec Is Nothing OrElse String.IsNullOrEmpty(ChRec.DEPT_CD) Then
                pnl001MEN000F040.Visible = False
            End If

            If Not pnl001MEN000F040.Visible Then
                ' 非表示の場合、処理しない
                Exit Try
            End If
            ' Lend records are fetched only when chkParam accepts the patient, history and chart
            ' numbers and LendItemMst is loaded; otherwise the earlier _sl_lenditem stays. The
            ' result passes through the LendItemRec setter, which filters and keys the records.
            ' Using disposes the accessor afterwards.
            Using enumString As New XSP.clsMTI_LENDITM
                If chkParam(PatientNo, HspHistoryNo, ChNo) AndAlso LendItemMst IsNot Nothing Then
                    LendItemRec = enumString.getLendItem(PatientNo, HspHistoryNo, ChNo, LendItemMst)
                End If
            End Using

            ' 2011/06/16 震災対応(S)
            lbl007MEN000F040.Visible = True
            ' 2011/06/16 震災対応(E)

            lbl003MEN000F040.Text = Nothing 'ノートＩＤ ナンバー
            ' Status and date labels are blanked so a missing record leaves them empty, and lbl007
            ' was made visible again so an earlier hide does not carry over. lbl002 and lbl006 are
            ' not blanked, so they keep any earlier text when a record is absent.
            lbl005MEN000F040.Text = Nothing 'ノートＩＤ 受領日
            lbl007MEN000F040.Text = Nothing 'サマリＩＤ ナンバー
            lbl009MEN000F040.Text = Nothing 'サマリＩＤ 受領日

            ' カルテのカルテＩＤを表示する
            If Not LendItemRec(Enum_Lenditem.eKarute) Is Nothing Then
                ' The chart record fills the item name, storage status and receipt date.
                With LendItemRec(Enum_Lenditem.eKarute)
                    lbl002MEN000F040.Text = .LENDITEM_RNM  'カルテＩＤ ナンバー
                    ' 2011/06/16 震災対応(S)
                    lbl003MEN000F040.Text = .MNGSTATUS_NM   'カルテＩＤ 保管状況名称
                    ' 2011/06/16 震災対応(E)
                    lbl005MEN000F040.Text = .RECEIPT_DT     'カルテＩＤ 受領日
                End With
            End If
            If Not LendItemRec(Enum_Lenditem.eSummary) Is Nothing Then
                With LendItemRec(Enum_Lenditem.eSummary)
                    lbl006MEN000F040.Text = .LENDITEM_RNM  'サマリＩＤ カルテ
                    ' 2011.07.29 メモリに保持している新患区分を利用するよう修正(S)
                    If Integer.TryParse(ctlEnvData.getEnv(datEnv.Enum_ENV.eNewPatientChk), val) AndAlso val = 3 Then
                        ' Applies only when the eNewPatientChk setting parses to 3. The summary
                        ' status label is then hidden when MAIN_DPM_FLG is 0 and FIXED_CD1 parses
                        ' to 2. For example, FIXED_CD1 "2" hides lbl007, while "1" or a non-number
                        ' leaves it shown. Its text is still set below either way.
                        If ChRec.MAIN_DPM_FLG = 0 AndAlso Integer.TryParse(.FIXED_CD1, newPatient) AndAlso newPatient = 2 Then
                            lbl007MEN000F040.Visible = False
                        End If
                    End If
                    ' 2011.07.29 メモリに保持している新患区分を利用するよう修正(E)

                    ' Ver13 緊急呼出 (S)
                    lbl007MEN000F040.Text = .MNGSTATUS_NM   'サマリＩＤ 保管状況名称
                    ' Ver13 緊急呼出 (E)

                    lbl009MEN000F040.Text = .RECEIPT_DT     'サマリＩＤ 受領日
                End With
            End If
        Catch ex As Exception
            Throw
        Finally

        End Try
        ' Runs on every path that does not throw, including when the panel is hidden.
        Return MyBase.setPatientInfo()
    End Function

    ''' <summary>
    ''' 実行ボタン押下処理
    ''' </summary>
    ''' <returns>True:OK False:NG</returns>
    ''' <remarks></remarks>
    Public Overrides Function FuncExecProc() As Boolean
        ' Execution is not offered on this menu: the function always returns False.
        FuncExecProc = False
    End Function

#End Region

#Region "終了関連"
    ''' <summary>
    ''' [F12]科歴／歴選択ボタン押下処理
    ''' </summary>
    ''' <returns>True:OK False:NG</returns>
    ''' <remarks></remarks>
    Public Overrides Function FuncCloseProc() As Boolean
        log(logLevel.Trace, "FuncCloseProc", "科歴／歴選択ボタン処理 Start")
        ' F12 goes through the same check, confirm and save sequence as the clinical buttons, and
        ' hands back eHistory (12).
        Try
            ' 診療遷移処理
            Return FuncCommonTransit(Enum_Transit.eHistory)

        Catch ex As Exception
            Throw
        Finally

        End Try
    End Function

    ''' <summary>
    ''' F11患者終了ボタン押下処理
    ''' </summary>
    ''' <returns>True:OK False:NG</returns>
    ''' <remarks></remarks>
    Public Overrides Function FuncFinishProc() As Boolean
        log(logLevel.Trace, "FuncFinishProc", "患者終了ボタン処理 Start")
        ' F11 uses the same sequence and hands back ePatient (24).
        Try
            ' 診療遷移処理
            Return FuncCommonTransit(Enum_Transit.ePatient)

        Catch ex As Exception
            Throw
        Finally
        End Try
    End Function

#End Region

#Region "Close処理"
    ''' <summary>
    ''' 画面クローズ処理
    ''' </summary>
    ''' <param name="bCancel">キャンセル判定フラグ</param>
    ''' <remarks></remarks>
    Public Overrides Sub ClosedProc(ByVal bCancel As Boolean)
        ' A cancelled close leaves everything in place, including the lend records.
        If bCancel Then
            Exit Sub
        End If

        Try
            ' The list is cleared before the base close, and released in Finally even if that
            ' close throws. ErrorProc reports such an error instead of rethrowing it.
            If Not _sl_lenditem Is Nothing Then
                _sl_lenditem.Clear()
            End If

            MyBase.ClosedProc(bCancel)
        Catch ex As Exception
            ErrorProc(ex, True)
        Finally
            _sl_lenditem = Nothing
        End Try
    End Sub
#End Region

#Region "プロパティ定義"

   
    ''' <summary>
    ''' Setting the title can change the header width. The width of pct003MEN000F010 is read before
    ''' and that of lbl002MEN000F010 after, and pnl001 moves by the difference. For example, 200
    ''' before and 150 after moves it 50 pixels left; 250 after would move it 50 right.
    ''' </summary>
    Public Property Title() As String
        Get
            Return MyBase.Title
        End Get
        Set(ByVal value As String)
            Dim width As Integer = pct003MEN000F010.Width

            MyBase.Title = value

            Dim newwidth As Integer = lbl002MEN000F010.Width
            pnl001MEN000F040.Left = pnl001MEN000F040.Left - (width - newwidth)
        End Set
    End Property

    ''' <summary>遷移元</summary>
    Public Property BeforeTransit() As Enum_Transit
        Get
            ' Load reads this for the red highlight, so it must be set before the form loads.
            ' Every transition also compares against it.
            Return _before_transit
        End Get
        Set(ByVal value As Enum_Transit)
            _before_transit = value
        End Set
    End Property


    Public Overloads ReadOnly Property LendItemRec(ByVal key As Enum_Lenditem) As datLENDITM_INFO
        Get
            ' The enum is converted to the same Integer key the setter uses. A missing list or a
            ' missing key yields Nothing, which setPatientInfo tests for.
            Dim k As Integer = key
            If _sl_lenditem IsNot Nothing AndAlso _sl_lenditem.ContainsKey(k) Then
                Return _sl_lenditem.Item(k)
            End If
            Return Nothing
        End Get
    End Property

    Public Overloads Property LendItemRec() As ArrayList
        Get
            ' A missing list and an empty list both give Nothing. Otherwise the getter returns a
            ' new ArrayList of the records in ascending key order.
            If _sl_lenditem Is Nothing OrElse _sl_lenditem.Count = 0 Then
                Return Nothing
            End If
            Return New ArrayList(_sl_lenditem.Values)
        End Get
        Set(ByVal value As ArrayList)
            ' Records are keyed by LENDITEM_CD parsed as Integer. Codes that do not parse and
            ' records with an empty LENDITEM_NM are dropped: codes "1", "3" and "A" store keys 1
            ' and 3 only. A repeated code makes SortedList.Add throw ArgumentException. An empty
            ' input gives an empty list, which the getter reports as Nothing.
            Dim k As Integer = 0
            If value Is Nothing Then
                _sl_lenditem = Nothing
            Else
                _sl_lenditem = New SortedList
                For Each rec As datLENDITM_INFO In value
                    If Integer.TryParse(rec.LENDITEM_CD, k) AndAlso Not String.IsNullOrEmpty(rec.LENDITEM_NM) Then
                        _sl_lenditem.Add(k, rec)
                    End If
                Next
            End If
        End Set
    End Property

    ''' <summary>
    ''' Lend records keyed by item code. The LendItemRec setter fills this list, both getters read
    ''' it, and ClosedProc clears and releases it.
    ''' </summary>
    Private _sl_lenditem As SortedList = Nothing

#End Region


#Region "フォームイベント"

    
    Private Sub MEN000F040_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        ' デザイナのエラーに対応
        If Me.DesignMode OrElse LoadError Then
            Exit Sub
        End If

        ' Runs only outside the designer and when loading has not already failed.
        log(logLevel.Trace, System.Reflection.MethodBase.GetCurrentMethod.Name, "MEN000F040_Load Start")
        Dim usr_auth As XSP.clsXTM_USER = Nothing
        Dim auth As Integer = 0
        Try
            lbl003MEN000F040.Text = Nothing 'ノートＩＤ ナンバー
            lbl005MEN000F040.Text = Nothing 'ノートＩＤ 受領日
            lbl007MEN000F040.Text = Nothing 'サマリＩＤ ナンバー
            lbl009MEN000F040.Text = Nothing 'サマリＩＤ 受領日

            cmb022MEN000F040.DataSource = XCM.clsConst.getOverWrite()
            cmb024MEN000F040.DataSource = XCM.clsConst.getOverWrite()

            ' Reference mode hides the three button panels, which also turns F3 to F8 into no-ops
            ' through the overrides above.
            If ExeMode = Enum_ExeMode.eReference Then
                pnl018MEN000F040.Visible = False
                pnl019MEN000F040.Visible = False
                pnl020MEN000F040.Visible = False
            End If

            '遷移元背景色設定
            Select Case BeforeTransit
                ' eInit, eHistory and ePatient match no case, so then no button is red.
                Case Enum_Transit.eDisease
                    btn010MEN000F040.ForeColor = Color.Red
                Case Enum_Transit.eOperation
                    btn011MEN000F040.ForeColor = Color.Red
                Case Enum_Transit.eCare
                    btn012MEN000F040.ForeColor = Color.Red
                Case Enum_Transit.eTest
                    btn013MEN000F040.ForeColor = Color.Red
                Case Enum_Transit.eAssist1
                    btn014MEN000F040.ForeColor = Color.Red
                Case Enum_Transit.eAssist2
                    btn015MEN000F040.ForeColor = Color.Red
                Case Enum_Transit.eChildbirth
                    btn016MEN000F040.ForeColor = Color.Red
                Case Enum_Transit.eEmergency
                    btn017MEN000F040.ForeColor = Color.Red
            End Select

            '分娩ボタン表示設定
            If Integer.TryParse(ctlEnvData.getEnv(datEnv.Enum_ENV.eUseChildbirth), auth) AndAlso auth <> 0 Then
                ' The childbirth button stays only when eUseChildbirth parses to a nonzero number
                ' and IsWoman is True. A missing or non-numeric setting hides it, the same as 0.
                If IsWoman() = False Then
                    btn016MEN000F040.Visible = False
                End If
            Else
                btn016MEN000F040.Visible = False
            End If

            '救急ボタン表示設定
            If Integer.TryParse(ctlEnvData.getEnv(datEnv.Enum_ENV.eUseEmerg), auth) AndAlso auth <> 0 Then
            Else
                ' The emergency button follows the same rule as childbirth, without the sex check.
                btn017MEN000F040.Visible = False
            End If

            'マスタ登録ボタン設定
            usr_auth = New XSP.clsXTM_USER
            ' Applies only when the master button sits inside pnl020 and the user lacks master
            ' update authority. The button is then removed and the panels shrink to its left edge.
            ' Example: pnl020 width 300 with the button at Left 240 shrinks pnl026 by 60 and sets
            ' pnl020 to 240.
            If btn010MEN000F010.Visible AndAlso pnl020MEN000F040.Visible AndAlso btn010MEN000F010.Left < pnl020MEN000F040.Width Then
                If usr_auth.getAuthority(XSP.clsXTM_USER.Enum_Authority.eMstUpd) = False Then
                    btn010MEN000F010.Visible = False
                    pnl026MEN000F040.Width = pnl026MEN000F040.Width - (pnl020MEN000F040.Width - btn010MEN000F010.Left)
                    pnl020MEN000F040.Width = btn010MEN000F010.Left
                End If
            End If

            ' Hiding pnl001 here makes setPatientInfo skip the lending display and makes F9 report
            ' False.
            If btn017MEN000F010.Visible = False Then
                pnl001MEN000F040.Visible = False
            End If

        Catch ex As Exception
            ' A load error is reported, then EndProc4Load is called.
            ErrorProc(ex, True)
            EndProc4Load()
        Finally
            usr_auth = Nothing
        End Try

    End Sub

    ''' <summary>
    ''' フォームのShownイベント
    ''' </summary>
    ''' <param name="sender">イベントの発生元</param>
    ''' <param name="e">参照渡しされたオブジェクト</param>
    ''' <remarks></remarks>
    Private Sub MEN000F040_Shown(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Shown
        ' デザイナのエラーに対応
        If Me.DesignMode OrElse LoadError Then
            Exit Sub
        End If
        log(logLevel.Trace, System.Reflection.MethodBase.GetCurrentMethod.Name, "MEN000F040_Shown Start")
        Try
            ' An unchecked toggle raises no CheckedChanged at startup, so DispChangeProc(False) is
            ' called here to apply the collapsed state once.
            With btn025MEN000F040
                If .Checked = False Then
                    DispChangeProc(.Checked)
                End If
            End With

            ' setPatientInfo runs only while _shown is False, reading the lend records after Load
            ' has settled pnl001.
            If _shown = False Then
                setPatientInfo()
            End If
        Catch ex As Exception
            ErrorProc(ex, True)
            ' A failure while showing is reported, then EndProc4Shown is called.
            EndProc4Shown()
        End Try
    End Sub

    ''' <summary>
    ''' 病名ボタンクリック処理
    ''' </summary>
    ''' <param name="sender">イベントの発生元</param>
    ''' <param name="e">参照渡しされたオブジェクト</param>
    ''' <remarks></remarks>
    Private Sub btn010MEN000F040_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn010MEN000F040.Click
        ' The transit result is ignored here. Exceptions rethrown by the Func*Proc chain are shown
        ' through ErrorProc instead of escaping the event.
        Try
            Cursor = Cursors.WaitCursor
            setButtonClickLog(sender)
            ' 病名ボタン処理
            FuncDiseaseProc()

        Catch ex As Exception
            ErrorProc(ex, True)
        Finally
            Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' 手術ボタンクリック処理
    ''' </summary>
    ''' <param name="sender">イベントの発生元</param>
    ''' <param name="e">参照渡しされたオブジェクト</param>
    ''' <remarks></remarks>
    Private Sub btn011MEN000F040_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn011MEN000F040.Click
        Try
            Cursor = Cursors.WaitCursor
            setButtonClickLog(sender)
            ' 手術ボタン処理
            FuncOperationProc()

        Catch ex As Exception
            ErrorProc(ex, True)
        Finally
            Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' 処置ボタンクリック処理
    ''' </summary>
    ''' <param name="sender">イベントの発生元</param>
    ''' <param name="e">参照渡しされたオブジェクト</param>
    ''' <remarks></remarks>
    Private Sub btn012MEN000F040_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn012MEN000F040.Click
        Try
            Cursor = Cursors.WaitCursor
            setButtonClickLog(sender)
            ' 処置ボタン処理
            FuncCareProc()

        Catch ex As Exception
            ErrorProc(ex, True)
        Finally
            Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' 検査ボタンクリック処理
    ''' </summary>
    ''' <param name="sender">イベントの発生元</param>
    ''' <param name="e">参照渡しされたオブジェクト</param>
    ''' <remarks></remarks>
    Private Sub btn013MEN000F040_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn013MEN000F040.Click
        Try
            Cursor = Cursors.WaitCursor
            setButtonClickLog(sender)
            ' 検査ボタン処理
            FuncTestProc()

        Catch ex As Exception
            ErrorProc(ex, True)
        Finally
            Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' 補１ボタンクリック処理
    ''' </summary>
    ''' <param name="sender">イベントの発生元</param>
    ''' <param name="e">参照渡しされたオブジェクト</param>
    ''' <remarks></remarks>
    Private Sub btn014MEN000F040_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn014MEN000F040.Click
        Try
            Cursor = Cursors.WaitCursor
            setButtonClickLog(sender)
            ' 補足項目ボタン１処理
            FuncAssist1Proc()

        Catch ex As Exception
            ErrorProc(ex, True)
        Finally
            Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' 補２ボタンクリック処理
    ''' </summary>
    ''' <param name="sender">イベントの発生元</param>
    ''' <param name="e">参照渡しされたオブジェクト</param>
    ''' <remarks></remarks>
    Private Sub btn015MEN000F040_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn015MEN000F040.Click
        Try
            Cursor = Cursors.WaitCursor
            setButtonClickLog(sender)
            ' 補足項目ボタン２処理
            FuncAssist2Proc()
        Catch ex As Exception
            ErrorProc(ex, True)
        Finally
            Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' 分娩ボタンクリック処理
    ''' </summary>
    ''' <param name="sender">イベントの発生元</param>
    ''' <param name="e">参照渡しされたオブジェクト</param>
    ''' <remarks></remarks>
    Private Sub btn016MEN000F040_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn016MEN000F040.Click
        ' Load hides this button when childbirth use is off or IsWoman is False.
        Try
            Cursor = Cursors.WaitCursor
            setButtonClickLog(sender)
            ' 分娩ボタン処理
            FuncChildbirthProc()
        Catch ex As Exception
            ErrorProc(ex, True)
        Finally
            Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' 救命ボタンクリック処理
    ''' </summary>
    ''' <param name="sender">イベントの発生元</param>
    ''' <param name="e">参照渡しされたオブジェクト</param>
    ''' <remarks></remarks>
    Private Sub btn017MEN000F040_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn017MEN000F040.Click
        ' Load hides this button when the emergency setting is off.
        Try
            Cursor = Cursors.WaitCursor
            setButtonClickLog(sender)
            ' 救命ボタン処理
            FuncEmergencyProc()
        Catch ex As Exception
            ErrorProc(ex, True)
        Finally
            Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' 表示切替ボタンチェンジ処理
    ''' </summary>
    ''' <param name="sender">イベントの発生元</param>
    ''' <param name="e">参照渡しされたオブジェクト</param>
    ''' <remarks></remarks>
    Private Sub btn025MEN000F040_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn025MEN000F040.CheckedChanged
        log(logLevel.Debug, "btn025MEN000F040_CheckedChanged", "表示切替変更時 Start")
        Try
            Cursor = Cursors.WaitCursor

            ' DirectCast requires sender to be a CheckBox; any other sender throws, and ErrorProc
            ' reports it. The caption shows "<<" when checked and ">>" when unchecked, and
            ' DispChangeProc receives the new state.
            With DirectCast(sender, CheckBox)
                If .Checked Then
                    .Text = "<<"
                Else
                    .Text = ">>"
                End If

                DispChangeProc(.Checked)
            End With

        Catch ex As Exception
            ErrorProc(ex, True)
        Finally
            Cursor = Cursors.Default
        End Try
    End Sub


#End Region

End Class
