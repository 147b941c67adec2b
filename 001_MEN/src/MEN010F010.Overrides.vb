' Drives one patient's hospitalization history (入退院歴) and department history (科歴) from the menu
' list screen, overriding the base screen's function-key, child-return and close hooks. Key
' handlers check the current PatientNo, HspHistoryNo and ChNo, then open a child form through
' nextForm, confirm and delete records, or end the patient. When a child form closes, rcvData
' branches on its form ID, updates the shared state (BasicInfoRec, DeathRec, the history numbers
' and the dtHspPatient/dtChPatient tables), and redraws through repaint, which re-reads both
' history tables for PatientNo. A repeated reset sequence clears that state and reopens the
' patient input form when eRunMode is eFromMenu, and calls EndProc otherwise. ClosedProc disposes
' the tables, the clsSysMst master tables and the child forms, then nulls all of them in its
' Finally block.
Imports XCM
Imports XCM.ClsCom
Imports XCM.clsConst
Imports XCM.clsConst.Enum_XSP130F010_PageMode
Imports XCM.clsSysMst.Enum_ConfHsp
Imports XCM.clsSysMst.Enum_ConfCh
Imports XCM.clsSysMst
Imports XSP
Imports XSP.clsComboCom

''' <summary>
'''メニュー一覧画面
''' </summary>
Partial Public Class MEN010F010
    Inherits MEN000F020

#Region "定数定義"
    '他画面ID 
#End Region

#Region "列挙定数定義"

    ''' <summary>
    ''' Launch mode checked by the reset paths in rcvData, setRepaintAll and endPatient: eFromMenu
    ''' clears the patient and reopens patient input via execXSP170F010, eFromOther ends the screen
    ''' through EndProc.
    ''' </summary>
    Private Enum Enum_RunMode
        eFromMenu = 1                               '「メニュー」フラグ
        eFromOther = 2                               '「他システム申し送り」フラグ
    End Enum

#End Region

#Region "変数定義"

    '画面
#End Region

#Region "デリゲート定義"
    Private Delegate Sub EndAccessFormDelegate()
#End Region

#Region "オーバーライドメソッド"

#Region "repaintWithCursor"

    '****************************************************************************************
    '機能    : 画面再描画処理
    '引数    : なし
    '戻り値  : なし
    '機能説明: 画面再描画時の共通処理を行う。
    '備考    : なし
    '****************************************************************************************
    Public Overrides Sub repaint()

        ' Re-reads both history tables for the current PatientNo, reapplies the screen modes,
        ' rebuilds the multi-row list with False and sets focus. Callers must set PatientNo first,
        ' as rcvData does from the patient input payload.
        log(clsSysMst.logLevel.TRACE, "repaint", "画面再描画 Start")

        Try
            ' Layout is suspended for the whole rebuild, and the matching ResumeLayout(False) in
            ' Finally runs even when a database read throws, so the form is never left suspended.
            Me.SuspendLayout()

            'データの再描画
            Using db As New XCM.clsDB(XCM.clsSysMst.ctlConfigData, False)
                '入退院歴の再取得
                dtHspPatient = getHspPatientDa(db, PatientNo)
                ' Both tables are loaded inside one Using block, so the connection is closed
                ' before the mode, list and focus setup that reads them.
                dtChPatient = getChPatientDa(db, PatientNo)
            End Using

            '各種モード設定
            setSetupMode()

            '入退院マルチリストを設定
            setHspMultiRow(False)

            'フォーカス設定
            setFocus()

        Catch ex As Exception
            ' Exceptions are rethrown unchanged; only the Finally step is added here.
            Throw
        Finally
            Me.ResumeLayout(False)
        End Try

    End Sub

#End Region

#Region "rcvData"

    '****************************************************************************************
    '機能    : データ受信処理
    '引数    : (INP)frmBase.Enum_FormReturn：　復帰情報
    '引数    : (INP)Dictionary              ：　引き渡されたテータ
    '戻り値  : なし
    '機能説明: 子画面(非モーダル)を閉じたときに
    '          呼び出し元の画面で行われる処理を行う。
    '備考    : なし
    '****************************************************************************************
    Public Overrides Sub rcvData(ByVal ret As XCM.frmBase.Enum_FormReturn, ByVal de As DictionaryEntry)

        ' An unknown return code is ignored before anything is logged or changed.
        If ret = CST_FORMRETURN_UNKNOWN Then
            Exit Sub
        End If

        log(clsSysMst.logLevel.TRACE, "rcvData", "子画面からデータ受信時 Start")

        Try
            ' de.Key holds the ID of the child form that closed and picks the branch below;
            ' de.Value carries that child's payload.
            Dim strTgtFormID As String = de.Key.ToString

            '****** 患者入力より戻り ******
            If strTgtFormID = CST_SHOW_XSP170F010_ID Then
                If ret = CST_FORMRETURN_OK Then
                    ' On OK the patient input payload is read by position: 0 basic info record, 1
                    ' hospitalization history number, 2 department number, 3 setup mode. Any other
                    ' shape or order fails the casts and the exception is rethrown.
                    Dim myArr As ArrayList = CType(de.Value, ArrayList)
                    BasicInfoRec = CType(myArr(0), XCM.datXTI_BASICINFO_PLUS_OneRec)
                    PatientNo = BasicInfoRec.PATIENT_NO

                    ' The death record is not in the payload, so it is loaded separately for the
                    ' patient just chosen.
                    Using obj As New clsMTI_DEATH
                        DeathRec = obj.getDeathPlusOneRec(PatientNo)
                    End Using

                    HspHistoryNo = CType(myArr(1), Integer)
                    ChNo = CType(myArr(2), Integer)

                    eSetUpMode = CType(myArr(3), Enum_XSP170F010_SetUpMode)
                    myArr = Nothing

                    ' If the start status cannot be updated, the method returns before redrawing,
                    ' and the fields already taken from the payload stay set.
                    If updStartStatus(PatientNo) = False Then
                        Exit Sub
                    End If

                    'パラメータエラーチェック
                    If chkParam(PatientNo, HspHistoryNo, ChNo) = True Then
                        ' With valid patient, history and department numbers, the screen is drawn
                        ' and the add screen opens at once; otherwise the screen is only drawn.
                        ' setPatientInfo runs before repaint in both branches.
                        setPatientInfo()
                        repaint()

                        '入退院歴追加画面を表示
                        execMEN030F010()

                    Else
                        setPatientInfo()
                        repaint()
                    End If

                Else    '引数なし、キャンセル
                    ' Cancel from patient input disposes that form, then either clears the patient
                    ' and reopens patient input (menu launch) or ends the screen (other-system
                    ' launch).
                    If Not frmXSP170F010 Is Nothing Then
                        frmXSP170F010.Dispose()
                    End If
                    ' Clearing the records, both numbers and both tables before setPatientInfo and
                    ' setHspMultiRow(True) leaves an empty screen behind the reopened patient
                    ' input form.
                    If eRunMode = Enum_RunMode.eFromMenu Then
                        BasicInfoRec = Nothing
                        DeathRec = Nothing
                        HspHistoryNo = 0
                        ChNo = 0

                        dtHspPatient = Nothing
                        dtChPatient = Nothing

                        setPatientInfo()
                        setHspMultiRow(True)
                        execXSP170F010()
                    Else
                        EndProc()
                    End If
                End If

                '****** 登録確認、指示入力、照会メニューＢ１より戻り ******
            ElseIf strTgtFormID = CST_SHOW_MEN030F010_ID Then
                ' OK from MEN030F010 ends the current patient by the same reset as endPatient, but
                ' without the chkFinish check that endPatient makes in entry mode.
                If ret = CST_FORMRETURN_OK Then           'OK ボタン押下時

                    If eRunMode = Enum_RunMode.eFromMenu Then
                        BasicInfoRec = Nothing
                        DeathRec = Nothing
                        HspHistoryNo = 0
                        ChNo = 0
                        dtHspPatient = Nothing
                        dtChPatient = Nothing

                        setPatientInfo()
                        setHspMultiRow(True)
                        execXSP170F010()
                    Else
                        ' For an other-system launch the MEN030F010 child is disposed here before
                        ' EndProc.
                        If Not frmMEN030F010 Is Nothing Then
                            frmMEN030F010.Dispose()
                        End If
                        EndProc()
                    End If
                Else
                    ' A non-OK return keeps the patient: the death record is reloaded and the
                    ' screen redrawn.
                    Using obj As New clsMTI_DEATH
                        DeathRec = obj.getDeathPlusOneRec(PatientNo)
                    End Using
                    setPatientInfo()
                    repaint()

                End If

                '****** 入院科選択すべて画面より戻り ******
            ElseIf strTgtFormID = CST_SHOW_MEN010F020_ID Then
                ' OK from this selection screen clears both numbers so no history or department
                ' row stays selected, then repaint reloads the tables; any other return code does
                ' nothing.
                If ret = CST_FORMRETURN_OK Then
                    HspHistoryNo = 0
                    ChNo = 0
                    '基本情報再取得、再描画
                    repaint()
                End If

                '****** 科選択すべて画面より戻り ******
            ElseIf strTgtFormID = CST_SHOW_MEN010F030_ID Then
                ' Same handling as the branch above: OK clears both numbers and redraws.
                If ret = CST_FORMRETURN_OK Then
                    HspHistoryNo = 0
                    ChNo = 0
                    '基本情報再取得、再描画
                    repaint()
                End If

                '****** 新生児一覧すべて画面より戻り ******
            ElseIf strTgtFormID = CST_SHOW_MEN010F040_ID Then
                ' Same handling: OK clears both numbers and redraws.
                If ret = CST_FORMRETURN_OK Then
                    HspHistoryNo = 0
                    ChNo = 0
                    '基本情報再取得、再描画
                    repaint()
                End If

                '****** チェック処理すべて画面より戻り ******
            ElseIf strTgtFormID = CST_SHOW_MEN010F060_ID Then
                ' Same handling: OK clears both numbers and redraws.
                If ret = CST_FORMRETURN_OK Then
                    HspHistoryNo = 0
                    ChNo = 0
                    '基本情報再取得、再描画
                    repaint()
                End If

                '****** 入院科選択すべて画面より戻り ******
            ElseIf strTgtFormID = CST_SHOW_MEN020F010_ID Then
                ' Same handling: OK clears both numbers and redraws.
                If ret = CST_FORMRETURN_OK Then
                    HspHistoryNo = 0
                    ChNo = 0
                    '基本情報再取得、再描画
                    repaint()
                End If

                '****** 照会(F6)より戻り ******
            ElseIf strTgtFormID = CST_SHOW_XSP180F010_ID Then
                ' Only the CHANGE code triggers action here; OK, cancel and other codes leave the
                ' screen unchanged.
                If ret = CST_FORMRETURN_CHANGE Then
                    If Not frmXSP180F010 Is Nothing Then
                        frmXSP180F010.Dispose()
                    End If
                    ' False keeps setRepaintAll from treating the patient as ended, so the reset
                    ' runs only if the patient has no department rows after the reload.
                    If Not setRepaintAll(False) Then
                        Exit Sub
                    End If
                End If

                '****** 照会２(F14)より戻り ******
            ElseIf strTgtFormID = CST_SHOW_XSP080F010_ID Then
                ' The base class handles this OK return first, and the screen is redrawn after it.
                If ret = CST_FORMRETURN_OK Then
                    MyBase.rcvData(ret, de)
                    repaint()
                End If

                '****** マスタメンテナンスより戻り ******
            ElseIf strTgtFormID = CST_SHOW_XCM020F010_ID Then
                ' A Yes/No confirmation with No as default; only Yes resets or ends, and No leaves
                ' the screen unchanged.
                If confMsg("Q0005", MessageBoxButtons.YesNo, MessageBoxDefaultButton.Button2, {"エラーがあります。終了"}) = MsgBoxResult.Yes Then

                    If eRunMode = Enum_RunMode.eFromMenu Then
                        BasicInfoRec = Nothing
                        DeathRec = Nothing
                        HspHistoryNo = 0
                        ChNo = 0
                        dtHspPatient = Nothing
                        dtChPatient = Nothing

                        setPatientInfo()
                        setHspMultiRow(True)
                        execXSP170F010()

                    Else
                        'XcmC20の子画面を閉じる
                        Dim frm As XCM.frmBase
                        ' Owned forms are searched by Name for the master maintenance ID, and only
                        ' the first match is disposed before EndProc.
                        For Each frm In Me.OwnedForms
                            If frm.Name = CST_SHOW_XCM020F010_ID Then
                                frm.Dispose()
                                Exit For
                            End If
                        Next

                        EndProc()

                    End If
                End If
            Else
                'その他
                MyBase.rcvData(ret, de)

            End If

        Catch ex As Exception
            ' Exceptions from any branch are rethrown to the caller.
            Throw
        End Try

    End Sub

#End Region

#Region "PageProc"

    '****************************************************************************************
    '機能    : [Page]キー押下処理（患者切替）
    '引数    : なし
    '戻り値  : 処理の成否
    '機能説明: 
    '備考    : なし
    '****************************************************************************************
    Public Overrides Function PatientProc() As Boolean

        ' Opens the patient registration form for the current patient; the ExeMode of this screen
        ' selects entry or modify mode for it.
        log(clsSysMst.logLevel.TRACE, "PatientProc", "患者登録画面を起動 Start")

        Try

            '基本パラメータチェック
            If chkParam(PatientNo) = False Then
                ' Exit Try skips to End Function with no Return, so the function yields the
                ' Boolean default False.
                Exit Try
            End If

            '患者登録画面へ遷移
            '-- frmXSP180F010インスタンス生成
            frmXSP180F010 = Nothing

            ' Only ExeMode eEntry opens the child in entry mode; any other value opens it in
            ' modify mode. The form is stored in frmXSP180F010 so rcvData and ClosedProc can
            ' dispose it.
            If ExeMode = Enum_ExeMode.eEntry Then
                frmXSP180F010 = New XSP.XSP180F010(XSP.XSP000F030.Enum_XSP000F030_ExeMode.eEntry, PatientNo, Nothing, False)
            Else
                frmXSP180F010 = New XSP.XSP180F010(XSP.XSP000F030.Enum_XSP000F030_ExeMode.eModify, PatientNo, Nothing, False)
            End If
            ' The result of nextForm becomes this key's result.
            Return nextForm(frmXSP180F010)

        Catch ex As Exception
            Throw
        End Try

    End Function

#End Region

#Region "Func1Proc"

    '****************************************************************************************
    '機能    : [Func1]キー押下処理（チェック処理）
    '引数    : なし
    '戻り値  : 処理の成否
    '機能説明: 
    '備考    : なし
    '****************************************************************************************
    Public Overrides Function Func1Proc() As Boolean

        ' Needs only a valid PatientNo; the new check screen instance replaces any earlier one
        ' held in frmMEN010F060.
        log(clsSysMst.logLevel.TRACE, "Func1Proc", "チェック処理画面を起動 Start")

        Try

            'パラメータチェック
            If chkParam(PatientNo) = False Then
                ' A failed check leaves the function through End Function, returning False.
                Exit Try
            End If


            'チェック処理画面へ遷移
            '--チェック処理画面のインスタンス化
            frmMEN010F060 = Nothing
            frmMEN010F060 = New MEN010F060(PatientNo)
            Return nextForm(frmMEN010F060)


        Catch ex As Exception
            Throw
        End Try

    End Function

#End Region

#Region "Func2Proc"

    '****************************************************************************************
    '機能    : [Func2]キー押下処理（管理状況すべて）
    '引数    : なし
    '戻り値  : 処理の成否
    '機能説明: 
    '備考    : なし
    '****************************************************************************************
    Public Overrides Function Func2Proc() As Boolean

        ' Like Func1Proc, but opens MEN010F070 for the patient; a failed check returns False.
        log(clsSysMst.logLevel.TRACE, "Func2Proc", "管理状況すべて画面を起動 Start")

        Try

            'パラメータチェック
            If chkParam(PatientNo) = False Then
                Exit Try
            End If


            '管理状況すべて画面へ遷移
            '--管理状況すべて画面のインスタンス化
            frmMEN010F070 = Nothing
            frmMEN010F070 = New MEN010F070(PatientNo)
            Return nextForm(frmMEN010F070)


        Catch ex As Exception
            Throw
        End Try

    End Function

#End Region

#Region "Func3Proc"

    '****************************************************************************************
    '機能    : [Func3]キー押下処理（入退院歴新規追加）
    '引数    : なし
    '戻り値  : 処理の成否
    '機能説明: 
    '備考    : なし
    '****************************************************************************************
    Public Overrides Function Func3Proc() As Boolean

        ' Func3Proc, FuncAddProc and FuncModifyProc all open the same screen through
        ' execMEN030F010 and differ only in their guard: chkHspAdd here, chkChAdd for FuncAdd and
        ' none for FuncModify.
        log(clsSysMst.logLevel.TRACE, "Func3Proc", "入退院情報を新規追加 Start")

        Try

            'パラメータチェック
            If chkHspAdd() = False Then
                ' A failed add check returns False without opening anything.
                Exit Try
            End If

            '入退院歴追加画面を表示
            Return execMEN030F010()

        Catch ex As Exception
            Throw
        End Try

    End Function

#End Region

#Region "Func4Proc"

    '****************************************************************************************
    '機能    : [Func4]キー押下処理（入退院歴修正）
    '引数    : なし
    '戻り値  : 処理の成否
    '機能説明: 
    '備考    : なし
    '****************************************************************************************
    Public Overrides Function Func4Proc() As Boolean

        ' There is no parameter check here; the result of execMEN020F010 is returned directly.
        log(clsSysMst.logLevel.TRACE, "Func4Proc", "入退院情報を修正 Start")

        Try

            '入退院歴修正画面を表示
            Return execMEN020F010()


        Catch ex As Exception
            Throw
        End Try

    End Function

#End Region

#Region "Func5Proc"

    '****************************************************************************************
    '機能    : [Func5]キー押下処理（入退院歴削除）
    '引数    : なし
    '戻り値  : 処理の成否
    '機能説明: 
    '備考    : なし
    '****************************************************************************************
    Public Overrides Function Func5Proc() As Boolean

        ' Requires a valid patient and hospitalization history number, then a confirmation whose
        ' default button is No; only Yes reaches delHsp.
        log(clsSysMst.logLevel.TRACE, "Func5Proc", "入退院情報を削除 Start")

        Try

            'パラメータチェック
            If chkParam(PatientNo, HspHistoryNo) = False Then
                Exit Try
            End If

            '削除確認メッセージを表示する
            If confMsg("Q0005", MessageBoxButtons.YesNo, MessageBoxDefaultButton.Button2, {"この入退院歴のすべてを削除", Nothing}) <> MsgBoxResult.Yes Then
                ' Any answer other than Yes falls through to End Function and returns False,
                ' deleting nothing.
                Exit Try
            End If

            '入退院歴の削除を行う
            Return delHsp()

        Catch ex As Exception
            Throw
        End Try

    End Function

#End Region

#Region "FuncAddProc"

    '****************************************************************************************
    '機能    : [FuncAdd]キー押下処理（科歴情報新規追加）
    '引数    : なし
    '戻り値  : 処理の成否
    '機能説明: 
    '備考    : なし
    '****************************************************************************************
    Public Overrides Function FuncAddProc() As Boolean

        ' Guarded by chkChAdd; it opens the same screen as Func3Proc.
        log(clsSysMst.logLevel.TRACE, "FuncAddProc", "科歴情報を新規追加 Start")

        Try

            'パラメータチェック
            If chkChAdd() = False Then
                Exit Try
            End If

            '科歴追加画面を表示
            Return execMEN030F010()

        Catch ex As Exception
            Throw
        End Try

    End Function

#End Region

#Region "FuncModifyProc"

    '****************************************************************************************
    '機能    : [FuncModify]キー押下処理（科歴情報修正）
    '引数    : なし
    '戻り値  : 処理の成否
    '機能説明: 
    '備考    : なし
    '****************************************************************************************
    Public Overrides Function FuncModifyProc() As Boolean

        ' There is no check before opening the screen, unlike the add handlers.
        log(clsSysMst.logLevel.TRACE, "FuncModifyProc", "科歴情報を修正 Start")

        Try

            '科歴修正画面を表示
            Return execMEN030F010()

        Catch ex As Exception
            Throw
        End Try

    End Function

#End Region

#Region "FuncDeleteProc"

    '****************************************************************************************
    '機能    : [FuncDelete]キー押下処理（科歴情報削除)
    '引数    : なし
    '戻り値  : 処理の成否
    '機能説明: 
    '備考    : なし
    '****************************************************************************************
    Public Overrides Function FuncDeleteProc() As Boolean

        ' Deletes the selected department history only after chkChDelete passes and the user
        ' answers Yes to a confirmation that defaults to No.
        log(clsSysMst.logLevel.TRACE, "FuncDeleteProc", "科歴情報を削除 Start")

        Try

            'パラメータチェック
            If chkChDelete() = False Then
                Exit Try
            End If

            '削除確認メッセージを表示する
            If confMsg("Q0005", MessageBoxButtons.YesNo, MessageBoxDefaultButton.Button2, {"この科歴のすべてを削除", Nothing}) <> MsgBoxResult.Yes Then
                ' Refusal returns False; delCh runs the deletion and redraw and returns their
                ' result.
                Exit Try
            End If

            '科歴削除を行う
            Return delCh()

        Catch ex As Exception
            Throw
        End Try

    End Function

#End Region

#Region "FuncCopyProc"

    '****************************************************************************************
    '機能    : [FuncCopy]キー押下処理（科歴複写）
    '引数    : なし
    '戻り値  : 処理の成否
    '機能説明: 
    '備考    : なし
    '****************************************************************************************
    Public Overrides Function FuncCopyProc() As Boolean

        ' Needs all three numbers, because the copy screen is built from the selected patient,
        ' hospitalization history and department.
        log(clsSysMst.logLevel.TRACE, "FuncCopyProc", "科歴複写画面を起動 Start")

        Try

            'パラメータチェック
            If chkParam(PatientNo, HspHistoryNo, ChNo) = False Then
                Exit Try
            End If

            '科歴複写画面へ遷移
            '--科歴複写画面のインスタンス化
            frmMEN010F030 = Nothing
            frmMEN010F030 = New MEN010F030(PatientNo, HspHistoryNo, ChNo)

            Return nextForm(frmMEN010F030)

        Catch ex As Exception
            Throw
        End Try

    End Function
#End Region

#Region "FuncCloseProc"
    '****************************************************************************************
    '機能    : [FuncClose]キー押下処理（Ｆ１２キー押下処理）
    '引数    : なし
    '戻り値  : 処理の成否
    '機能説明: 
    '備考    : なし
    '****************************************************************************************
    Public Overrides Function FuncCloseProc() As Boolean

        ' F12 and Shift+F12 both call endPatient, so both keys behave the same here.
        log(clsSysMst.logLevel.TRACE, "FuncCloseProc", "患者終了（Ｆ１２キー押下処理） Start")

        Try
            Return endPatient()

        Catch ex As Exception
            Throw
        End Try

    End Function

#End Region

#Region "FuncFinishProc"
    '****************************************************************************************
    '機能    : [FuncFinish]キー押下処理（シフト＋Ｆ１２キー押下処理）
    '引数    : なし
    '戻り値  : 処理の成否
    '機能説明: 
    '備考    : なし
    '****************************************************************************************
    Public Overrides Function FuncFinishProc() As Boolean

        ' Same as FuncCloseProc: the result of endPatient is returned.
        log(clsSysMst.logLevel.TRACE, "FuncFinishProc", "患者終了（シフト＋Ｆ１２キー押下処理） Start")

        Try
            Return endPatient()

        Catch ex As Exception
            Throw
        End Try

    End Function

#End Region

#Region "ClosedProc"

    '****************************************************************************************
    '機能    : 閉じる処理
    '引数    : bCancel：キャンセルフラグ
    '戻り値  : なし
    '機能説明: 各リソースの破棄を行う
    '備考    : なし
    '****************************************************************************************
    Public Overrides Sub ClosedProc(ByVal bCancel As Boolean)

        ' A cancelled close releases nothing and skips the base ClosedProc.
        If bCancel = True Then
            Exit Sub
        End If

        ' Release order is this form's tables, the shared master tables, the MEN child forms, the
        ' XSP child forms and then the base ClosedProc. An exception goes to ErrorProc and is not
        ' rethrown, so the close still completes.
        Try

            'DataTableの破棄
            If Not dtHspPatient Is Nothing Then
                dtHspPatient.Dispose()
            End If
            If Not dtChPatient Is Nothing Then
                dtChPatient.Dispose()
            End If
            If Not dtChHsp Is Nothing Then
                dtChHsp.Dispose()
            End If

            'マスタ系データテーブル破棄
            If Not dtICD10 Is Nothing Then
                ' The ICD tables are disposed through clsSysMst, the shared object that Finally
                ' also nulls.
                clsSysMst.dtICD10.Dispose()
            End If
            If Not dtICD9CM Is Nothing Then
                clsSysMst.dtICD9CM.Dispose()
            End If

            '子フォームの破棄
            If Not frmMEN010F020 Is Nothing Then
                frmMEN010F020.Dispose()               '入退院科選択すべて画面
            End If
            If Not frmMEN010F030 Is Nothing Then
                frmMEN010F030.Dispose()               '科選択すべて画面
            End If
            If Not frmMEN010F040 Is Nothing Then
                frmMEN010F040.Dispose()               '新生児一覧すべて画面
            End If
            If Not frmMEN010F050 Is Nothing Then
                frmMEN010F050.Dispose()               '管理項目選択すべて画面
            End If
            If Not frmMEN010F060 Is Nothing Then
                frmMEN010F060.Dispose()               'チェック処理すべて画面
            End If
            If Not frmMEN010F070 Is Nothing Then
                frmMEN010F070.Dispose()               '管理状況すべて画面
            End If
            If Not frmMEN020F010 Is Nothing Then
                frmMEN020F010.Dispose()               '入院科選択画面
            End If
            If Not frmMEN030F010 Is Nothing Then
                frmMEN030F010.Dispose()               '入退院登録確認、指示入力、照会メニューＢ画面
            End If

            '子フォームの破棄
            If Not frmXSP160F010 Is Nothing Then
                frmXSP160F010.Dispose()
            End If
            If Not frmXSP170F010 Is Nothing Then
                frmXSP170F010.Dispose()
            End If
            If Not frmXSP180F010 Is Nothing Then
                frmXSP180F010.Dispose()
            End If

            ' The base class cleanup runs only when every dispose above succeeded; after an
            ' exception it is skipped.
            MyBase.ClosedProc(bCancel)

        Catch ex As Exception
            'エラー時はスローしない
            ErrorProc(ex, True)
        Finally

            'リソースを解放
            dtHspPatient = Nothing
            ' Nulling in Finally runs even after a failed dispose, so no reference to a released
            ' table or form stays on this form.
            dtChPatient = Nothing
            dtChHsp = Nothing

            'マスタ系データテーブル開放
            clsSysMst.dtICD10 = Nothing
            ' Each master table's status is reset to eNone together with nulling the table, so the
            ' status never describes a table that is gone.
            clsSysMst.ICD10Status = clsSysMst.Enum_AsyncStatus.eNone
            clsSysMst.dtICD9CM = Nothing
            clsSysMst.ICD9CMStatus = clsSysMst.Enum_AsyncStatus.eNone

            '子フォームの破棄
            If Not frmMEN010F020 Is Nothing Then
                frmMEN010F020 = Nothing
            End If
            If Not frmMEN010F030 Is Nothing Then
                frmMEN010F030 = Nothing
            End If
            If Not frmMEN010F040 Is Nothing Then
                frmMEN010F040 = Nothing
            End If
            If Not frmMEN010F050 Is Nothing Then
                frmMEN010F050 = Nothing
            End If
            If Not frmMEN010F060 Is Nothing Then
                frmMEN010F060 = Nothing
            End If
            If Not frmMEN010F070 Is Nothing Then
                frmMEN010F070 = Nothing
            End If
            If Not frmMEN020F010 Is Nothing Then
                frmMEN020F010 = Nothing
            End If
            If Not frmMEN030F010 Is Nothing Then
                frmMEN030F010 = Nothing
            End If

            '子フォームの破棄
            If Not frmXSP160F010 Is Nothing Then
                frmXSP160F010 = Nothing
            End If
            If Not frmXSP170F010 Is Nothing Then
                frmXSP170F010 = Nothing
            End If
            If Not frmXSP180F010 Is Nothing Then
                frmXSP180F010 = Nothing
            End If

        End Try
    End Sub

#End Region

#End Region

#Region "内部メソッド"

#Region "delCh"

    '----------------------------------------------------------------------
    '機能　　：科歴の削除処理
    '引数　　：(I/O)  -
    '戻り値　：True：正常 / False：異常
    '備考　　：
    '----------------------------------------------------------------------
    Private Function delCh() As Boolean

        ' Deletes the selected department history and every dependent row listed below in one
        ' transaction, rebuilds the hospitalization row from the department data that remains,
        ' updates the basic info, and then redraws.
        log(clsSysMst.logLevel.TRACE, "delCh", "科歴削除とそれに付随する情報を全て削除 Start")

        Dim tmpMENCOMMON As clsMENCOMMON = Nothing
        Dim tmpWkHsp As datMTI_HSP_PLUS_OneRec = Nothing

        Try
            tmpMENCOMMON = New clsMENCOMMON

            '科関連テーブル削除

            '-- トランザクション開始
            Using db As New XCM.clsDB(XCM.clsSysMst.ctlConfigData, False)

                ' By the comments beside the calls, ctlTran code 0 starts the transaction, 1
                ' commits and 2 rolls back.
                db.ctlTran(0, False)

                ' If any delete or update below throws, the whole transaction rolls back and the
                ' exception is rethrown, so none of the deletions persist.
                Try

                    ' Each table class is created and disposed per call but runs on the same db
                    ' object, so all its statements belong to one transaction.
                    Using obj As New clsMTI_CH
                        obj.execDelChOneRec(db, PatientNo, HspHistoryNo, ChNo)
                    End Using

                    Using obj As New clsMTI_DOCTOR
                        obj.execDelDoctorCh(db, PatientNo, HspHistoryNo, ChNo)
                    End Using

                    Using obj As New clsMTI_WARD
                        obj.execDelWardCh(db, PatientNo, HspHistoryNo, ChNo)
                    End Using

                    Using obj As New clsMTI_MED_COST
                        obj.execDelMedCostOneRec(db, PatientNo, HspHistoryNo, ChNo)
                    End Using

                    Using obj As New clsMTI_OTHER_DEPT
                        obj.execDelOtherDeptOneRec(db, PatientNo, HspHistoryNo, ChNo)
                    End Using

                    Using obj As New clsMTI_DISEASE
                        obj.execDelDiseaseCh(db, PatientNo, HspHistoryNo, ChNo)
                    End Using

                    Using obj As New clsMTI_OPE
                        obj.execDelOpeCh(db, PatientNo, HspHistoryNo, ChNo)
                    End Using
                    Using obj As New clsMTI_OPE_DOCTOR
                        obj.execDelOpeDoctorCh(db, PatientNo, HspHistoryNo, ChNo)
                    End Using

                    Using obj As New clsMTI_CARE
                        obj.execDelCareCh(db, PatientNo, HspHistoryNo, ChNo)
                    End Using

                    Using obj As New clsMTI_TEST
                        obj.execDelTestCh(db, PatientNo, HspHistoryNo, ChNo)
                    End Using

                    Using obj As New clsMTI_ASST1
                        obj.execDelAsst1OneRec(db, PatientNo, HspHistoryNo, ChNo)
                    End Using

                    Using obj As New clsMTI_ASST2
                        obj.execDelAsst2OneRec(db, PatientNo, HspHistoryNo, ChNo)
                    End Using

                    Using obj As New clsMTI_CB
                        obj.execDelCbOneRec(db, PatientNo, HspHistoryNo, ChNo)
                    End Using

                    Using obj As New clsMTI_CB_CHILD
                        obj.execDelCbChildCh(db, PatientNo, HspHistoryNo, ChNo)
                    End Using

                    Using obj As New clsMTI_CB_SB
                        obj.execDelCbSbCh(db, PatientNo, HspHistoryNo, ChNo)
                    End Using

                    Using obj As New clsMTI_EMERGENCY
                        obj.execDelEmergencyCh(db, PatientNo, HspHistoryNo, ChNo)
                    End Using

                    Using obj As New clsMTI_PATH
                        obj.execDelPathCh(db, PatientNo, HspHistoryNo, ChNo)
                    End Using

                    Using obj As New clsMTI_LENDITM
                        obj.execDelLendItemOneRec(db, PatientNo, HspHistoryNo, ChNo)
                    End Using

                    Using obj As New clsMTI_LEND
                        obj.execDelLendCh(db, PatientNo, HspHistoryNo, ChNo)
                    End Using

                    Using obj As New clsMTI_INSPECT
                        obj.execDelInspectOneRec(db, PatientNo, HspHistoryNo, ChNo)
                    End Using

                    'HSPの更新
                    tmpWkHsp = tmpMENCOMMON.getHspRecFromChInfo(db, PatientNo, HspHistoryNo)

                    ' The hospitalization row is rebuilt after the deletes and inside the same
                    ' transaction, so it reflects the data without the deleted department. It is
                    ' replaced by a delete followed by an insert.
                    Using obj As New clsMTI_HSP
                        obj.execDelHspOneRec(db, PatientNo, HspHistoryNo)
                        obj.execInsHspOneRec(db, tmpWkHsp)
                    End Using

                    ' The last discharge date in basic info is recomputed in the same transaction,
                    ' before the commit.
                    tmpMENCOMMON.updBasicInfoLastLeftHspDt(db, PatientNo)

                    '-- コミット
                    db.ctlTran(1, False)

                Catch ex As Exception
                    '-- ロールバック
                    db.ctlTran(2, False)
                    Throw
                End Try

            End Using

            ' The redraw runs after the connection is disposed. True makes setRepaintAll treat the
            ' patient as ended whenever basic info is found.
            Return setRepaintAll(True)

        Catch ex As Exception
            Throw
        Finally
            ' The helper and the working record are released whether the deletion succeeded or
            ' threw.
            tmpMENCOMMON = Nothing
            tmpWkHsp = Nothing
        End Try

    End Function

#End Region

#Region "setRepaintAll"

    '----------------------------------------------------------------------
    '機能　　：画面の全描画
    '引数　　：(Input) bChEndFlg：科終了区分
    '戻り値　：True：正常 / False：異常
    '備考　　：
    '----------------------------------------------------------------------
    Private Function setRepaintAll(ByVal bChEndFlg As Boolean) As Boolean

        ' Reloads basic info and the death record, clears the history numbers and redraws. It has
        ' no Try block, so load errors go straight to the caller.
        log(clsSysMst.logLevel.TRACE, "setRepaintAll", "画面の全描画 Start")

        Using tmpBasicInfo As New XCM.clsXTI_BASICINFO
            '基本情報の取得
            BasicInfoRec = tmpBasicInfo.getPatientPlusOneRec(PatientNo)

            Using obj As New clsMTI_DEATH
                DeathRec = obj.getDeathPlusOneRec(PatientNo)
            End Using

        End Using

        '入退院歴番号をクリア
        HspHistoryNo = 0
        '科歴番号をクリア
        ChNo = 0
        ' Patient info is set before repaint, which then reloads dtChPatient, the table the
        ' condition below reads.
        setPatientInfo()
        'フォームの再表示
        repaint()

        '確定した科歴が無い場合および公開した（退院）科歴であるのか？
        '科歴無し確定した場合に再度科歴登録画面で表示
        If (dtChPatient Is Nothing OrElse dtChPatient.Rows.Count = 0) OrElse (Not BasicInfoRec Is Nothing AndAlso bChEndFlg = True) Then
            ' The reset path runs when the patient has no department rows, or when bChEndFlg is
            ' True and basic info was found. delCh passes True, so it resets whenever basic info
            ' exists; the XSP180F010 return passes False, so it resets only when no department
            ' rows remain.
            If eRunMode = Enum_RunMode.eFromMenu Then
                execXSP170F010()
            Else
                EndProc()
            End If
        End If

        ' Every path that completes returns True.
        Return True

    End Function

#End Region

#Region "endPatient()"
    '----------------------------------------------------------------------
    '機能　　：患者終了処理
    '引数　　：なし
    '戻り値　：True：正常 / False：異常
    '備考　　：
    '----------------------------------------------------------------------
    Private Function endPatient() As Boolean

        ' Ends the current patient. In entry mode chkFinish must pass first; on failure the method
        ' returns False and nothing is cleared.
        log(clsSysMst.logLevel.TRACE, "endPatient", "患者終了 Start")

        Try
            '患者終了処理(科の終了)
            '"／"マーク以降は科歴登録画面のコードが入る※05.17#1003
            If ExeMode = Enum_ExeMode.eEntry AndAlso Not chkFinish() Then
                Return False
            End If

            'メニューから起動された場合は患者終了時にメニュー画面画面に戻る
            If eRunMode = Enum_RunMode.eFromMenu Then
                ' Menu launch: the records, numbers and tables are cleared and the list rebuilt
                ' empty before patient input reopens for the next patient.
                BasicInfoRec = Nothing
                DeathRec = Nothing
                HspHistoryNo = 0
                ChNo = 0
                dtHspPatient = Nothing
                dtChPatient = Nothing
                setPatientInfo()
                setHspMultiRow(True)
                'フォーカスを設定
                execXSP170F010()
                '他システムから起動された場合は終了
            Else
                ' Other-system launch: the screen ends instead of asking for another patient.
                EndProc()
            End If

            ' Both launch modes report success once the reset or EndProc has run.
            Return True

        Catch ex As Exception
            Throw
        End Try

    End Function
#End Region

#End Region

End Class
