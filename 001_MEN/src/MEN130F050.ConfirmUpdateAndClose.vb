' Overrides of the base form's update hooks decide whether entered data is kept, which kind of
' write to make, when to run the DPC write, and how to react to errors. Two fields carry state
' between the hooks. saveFlg, set during confirmation, gates the flag changes in ChkData and picks
' the argument DBProc passes to nextErrForm. updFlg, set in ChkData, selects the branch UpdProc
' takes.
Option Explicit On

Imports XCM
Imports MRP

Partial Public Class MEN130F050
    Inherits MEN000F030

    ' ======================================================================
    '   日付情報画面設定項目
    ' ======================================================================
    ' 更新・削除フラグ "0":追加, "1":更新, "2":削除, = 新規:追加, 修正削除:更新

    '保存フラグ

#Region " 更新確認 画面コマンド処理 Override "

    ' -------------------------------------------------------------------
    ' [ 処理説明 ] 更新前確認処理（前処理）
    ' [ 機能説明 ] 更新確認画面の表示
    ' [  戻り値  ] 確認結果
    ' -------------------------------------------------------------------
    Public Overrides Function PreUpdConfirm() As MsgBoxResult
        log(clsSysMst.logLevel.COMINF, "PreUpdConfirm", "更新前確認処理 Start")

        Try
            ' 前処理正常
            Dim RTN_NML As Boolean = True

            ' With RTN_NML always True, the first Case whose condition is True matches, so
            ' chkUpdate runs only when updFlg is not eEmpty.
            Select Case True

                '新規追加モードの場合（副番号引数なし）
                Case RTN_NML = (updFlg = clsMENCOMMON.Enum_UpdFlg.eEmpty)
                    ' 画面情報の常時保持処理
                    saveFlg = True

                Case RTN_NML = chkUpdate()
                    ' The base confirmation appears only when chkUpdate reports a change. Yes
                    ' keeps the data, No discards it and repaints, and any other answer cancels.
                    Select Case MyBase.PreUpdConfirm
                        Case MsgBoxResult.Yes
                            '画面情報の常時保持処理
                            saveFlg = True
                        Case MsgBoxResult.No
                            ' 画面情報の保持破棄処理
                            saveFlg = False

                            '再表示処理
                            Call repaint()
                        Case Else
                            Return MsgBoxResult.Cancel
                    End Select
                ' When no change is detected, the data is not kept, but the method still returns
                ' Yes.
                Case Else
                    ' 画面情報の保持破棄処理
                    saveFlg = False

            End Select

            Return MsgBoxResult.Yes

        Catch ex As Exception
            ' The exception is rethrown unchanged with its stack trace, so the caller of each hook
            ' deals with it.
            Throw
        End Try

    End Function

#End Region

#Region " 入力情報チェック Override "

    ' -------------------------------------------------------------------
    ' [ 処理説明 ] チェック処理（前処理）
    ' [ 機能説明 ] 入力情報のチェックを行う
    ' [  戻り値  ] True
    ' -------------------------------------------------------------------
    Public Overrides Function ChkData() As Boolean
        log(clsSysMst.logLevel.COMINF, "ChkData", "チェック処理 Start")

        Try
            ' 前処理正常
            Dim RTN_NML As Boolean = True

            ' chkDelete is tried first, so chkInput runs only when chkDelete is False. In either
            ' branch, updFlg changes only if saveFlg is set and chkUpdate still reports a change;
            ' otherwise it keeps its earlier value.
            Select Case True
                Case RTN_NML = chkDelete()
                    If saveFlg AndAlso chkUpdate() Then
                        updFlg = clsMENCOMMON.Enum_UpdFlg.eDelete
                    End If

                Case RTN_NML = chkInput()
                    If saveFlg AndAlso chkUpdate() Then
                        updFlg = clsMENCOMMON.Enum_UpdFlg.eUpdate
                    End If

                Case Else


            End Select

            ' The result is always True, so these checks never stop the update by themselves.
            Return True

        Catch ex As Exception
            Throw
        End Try

    End Function

#End Region

#Region " 更新処理 登録・確定・削除 Override "

    ' -------------------------------------------------------------------
    ' [ 処理説明 ] 更新処理（前処理）
    ' [ 機能説明 ] 更新処理を行う
    ' [  戻り値  ] True:  正常終了、False:異常終了
    ' -------------------------------------------------------------------
    Public Overrides Function UpdProc() As Boolean
        log(clsSysMst.logLevel.COMINF, "UpdProc", "更新処理 Start")

        Try

            ' If any error is counted, no write happens and the method still returns True.
            ' AfterUpdProc and DBProc react to the same count.
            If getErrCount() = 0 Then

                ' 更新処理
                Select Case updFlg
                    ' Insert, update and delete all call updDPCInfo, which skips the add on eDelete.
                    Case clsMENCOMMON.Enum_UpdFlg.eInsert, clsMENCOMMON.Enum_UpdFlg.eUpdate

                        'DPC情報を登録する
                        If Not updDPCInfo() Then Return False

                        ' 削除処理
                    Case clsMENCOMMON.Enum_UpdFlg.eDelete
                        ' Deletion uses the same updDPCInfo call, and a False result ends the
                        ' method with False. Any other updFlg value, such as eEmpty, performs no
                        ' write.
                        If Not updDPCInfo() Then Return False

                End Select

            End If

            '正常終了
            Return True

        Catch ex As Exception
            Throw
        End Try

    End Function

#End Region

#Region " 処理結果のデータ設定 Override "

    ' -------------------------------------------------------------------
    ' [ 処理説明 ] 更新後処理（前処理）
    ' [ 機能説明 ] 更新後の処理を行う
    ' [  戻り値  ] True:  正常終了、False:異常終了
    ' -------------------------------------------------------------------
    Public Overrides Function AfterUpdProc() As Boolean
        log(clsSysMst.logLevel.COMINF, "AfterUpdProc", "更新後処理 Start")

        Try

            'ｴﾗｰカウントが1件以上の場合
            If getErrCount() > 0 Then

                'エラー箇所にカーソルをセット
                Call nextErrForm()

                ' On errors the method skips getInputData and repaint, so the screen keeps what
                ' the user entered.
                Return False
            End If

            ' データ情報更新 --------------------
            ' 画面項目入力情報の取得
            getInputData()

            '画面の再表示
            Call repaint()

            Return True

        Catch ex As Exception
            Throw
        End Try

    End Function

#End Region

    '処理結果の戻り値作成処理******************************************

    ' -------------------------------------------------------------------
    ' [ 処理説明 ] DB反映後処理
    ' [ 機能説明 ] データベース反映後処理
    ' [  戻り値  ] True:  正常終了、False:異常終了
    ' -------------------------------------------------------------------
    Public Overrides Function DBProc() As Boolean
        log(clsSysMst.logLevel.COMINF, "DBProc", "戻り値作成処理 Start")

        Try

            'ｴﾗｰカウントが1件以上の場合
            If getErrCount() > 0 Then
                '保存ありの場合
                If saveFlg Then
                    ' saveFlg from the confirmation step chooses the argument: "YES" when the
                    ' entered data is being kept, "NO" when it was discarded.
                    Call nextErrForm("YES")

                Else
                    Call nextErrForm("NO")
                End If
                Return False
            End If

            Return True

        Catch ex As Exception
            Throw
        End Try
    End Function

    ' -------------------------------------------------------------------
    ' [ 処理説明 ] 終了処理
    ' [ 機能説明 ] 終了処理を行う
    ' [  戻り値  ]
    ' -------------------------------------------------------------------
    Public Overrides Sub ClosedProc(ByVal bCancel As Boolean)

        ' ----- 呼出元のみ内部で保持している情報をクリアする。呼出先で変更したものは呼出元で改めて読み込み
        If bCancel = True Then
            'キャンセル
        Else
            'OK
            Try

                ' 呼出元のみ内部で保持している情報をクリア、呼出先で変更したものは呼出元で改めて読み込み
                ' かつ、フォームの確実なクローズ
                If Not frmMEN130F021 Is Nothing Then
                    ' Disposal and the base close happen only on OK. A cancelled close skips both,
                    ' and the Finally block clears the reference even if either call throws.
                    frmMEN130F021.Dispose()
                End If

                MyBase.ClosedProc(bCancel)

            Catch ex As Exception
                ' Errors during close go to ErrorProc instead of being rethrown, unlike in the
                ' update hooks.
                Call ErrorProc(ex, True)
            Finally
                '終了処理:ent変数を解放
                frmMEN130F021 = Nothing

            End Try

        End If

    End Sub

End Class
