' Drives a screen that edits one record of up to 45 whole-number amount fields plus a department
' code. setAllItemClear hides every label and number control, and setItemInfo then shows only the
' ones configured in pMedCostItm. repaint copies the saved values in pMedCostValue (keyed by
' control name) into the controls. The update overrides compare the controls against that snapshot
' and move updFlg from eEmpty to eUpdate or eDelete. They then write the inputs back into
' pMedCostValue and the date and user fields. DBProc packs that state into ReturnValue, and
' ClosedProc releases it.
Imports XCM

Partial Public Class MEN020F060
    Inherits MEN000F030

#Region "意図的にこの画面特有のメンバのみを宣言"
    '---
#End Region

#Region "画面制御"
    ''' <summary>
    ''' 全項目名のクリア
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub setAllItemClear()
        'メソッド名と処理概要をログ出力：
        log(clsSysMst.logLevel.Debug, "setAllItemClear", "全項目名のクリア Start")
        Dim ctls() As System.Windows.Forms.Control
        Try
            Dim ctrlName As String
            ' Controls are looked up by name across all nested containers, and a name with no
            ' matching control is skipped rather than treated as an error.
            For Each key As String In MED_COST_NM_CTRL
                ctrlName = key
                ctls = Me.Controls.Find(ctrlName, True)
                If ctls.Length > 0 Then
                    ' The match is cast to Label, so a control of another type found under one of
                    ' these names raises InvalidCastException, which the Catch rethrows.
                    CType(ctls(0), System.Windows.Forms.Label).Visible = False
                End If
            Next
            For Each key As String In MED_COST_CTRL
                ctrlName = key
                ctls = Me.Controls.Find(ctrlName, True)
                If ctls.Length > 0 Then
                    CType(ctls(0), XCM.BT_Number).Visible = False
                End If
            Next
        Catch ex As Exception
            ' Exceptions are rethrown unchanged. The Finally only drops the local array reference.
            Throw
        Finally
            ctls = Nothing
        End Try
    End Sub
    ''' <summary>
    ''' 項目設定
    ''' </summary>
    ''' <returns>設定項目数</returns>
    ''' <remarks></remarks>
    Private Function setItemInfo() As Integer
        'メソッド名と処理概要をログ出力：
        log(clsSysMst.logLevel.Debug, "setItemInfo", "項目設定 Start")
        Dim ctls() As System.Windows.Forms.Control
        Dim setCol As Integer = 0
        Dim num As Integer = 0
        Try
            ' The list is walked in its own order, and each item is shown only if its name is
            ' non-empty and its code parses to a number from 1 to the length of MED_COST_NM_CTRL.
            For Each item As XSP.datMTM_MED_COST_ITM In Me.pMedCostItm
#Region "項目の表示・非表示設定"
                '項目設定有り＆数値型＆項目範囲内の場合表示
                '項目設定無しの場合非表示
                If Boolean.Equals(False, String.IsNullOrEmpty(item.MED_COST_NM)) AndAlso Integer.TryParse(item.MED_COST_CD, num) AndAlso Boolean.Equals(False, Boolean.Equals(num > 0 AndAlso num <= Me.MED_COST_NM_CTRL.Length, False)) Then
                    ' The code is a 1-based position into both name arrays. For example, a code of
                    ' "03" parses to 3 and selects index 2 of MED_COST_NM_CTRL and MED_COST_CTRL,
                    ' while "0", "-1" or "abc" fail the test and leave the pair hidden.
                    ctls = Me.Controls.Find(MED_COST_NM_CTRL(num - 1), True)
                    If ctls.Length > 0 Then
                        With CType(ctls(0), System.Windows.Forms.Label)
                            .Visible = True
                            ' Only the label gets the item's text. The number control's value is
                            ' filled later by repaint.
                            .Text = item.MED_COST_NM
                        End With
                    End If
                    ctls = Me.Controls.Find(MED_COST_CTRL(num - 1), True)
                    If ctls.Length > 0 Then
                        With CType(ctls(0), XCM.BT_Number)
                            .Visible = True
                        End With
                    End If
                    ' The counter counts matching items, not distinct controls. Two items with the
                    ' same code both count, and the later one's name ends up on the shared label.
                    setCol = setCol + 1
                End If
#End Region
            Next
            ' Controls not matched by any item keep whatever visibility they had, so
            ' setAllItemClear needs to run first for unconfigured fields to stay hidden.
            Return setCol
        Catch ex As Exception
            Throw
        Finally
            ctls = Nothing
        End Try
    End Function
    ''' <summary>
    ''' 入力値変更チェック
    ''' </summary>
    ''' <returns>チェック結果[true:変更あり/false:変更なし]</returns>
    ''' <remarks></remarks>
    Private Function chkUpdate() As Boolean
        'メソッド名と処理概要をログ出力：
        log(clsSysMst.logLevel.Debug, "chkUpdate", "入力値変更チェック Start")
        Dim ctls() As System.Windows.Forms.Control
        Dim cntVal As Integer

        Try
            ' The method returns True at the first difference found, checking the amount controls
            ' in MED_COST_CTRL order before the department code.
            For Each key As String In MED_COST_CTRL
                ctls = Me.Controls.Find(key, True)
                If ctls.Length > 0 Then
                    ' CInt rounds to the nearest whole number, with ties going to the even number,
                    ' so 2.4 compares as 2, 2.5 as 2 and 3.5 as 4. A fractional edit that rounds
                    ' back to the saved value therefore counts as unchanged.
                    cntVal = CInt(CType(ctls(0), XCM.BT_Number).DblValue)
                    If Not pMedCostValue(key).Equals(cntVal) Then
                        '変更あり
                        Return True
                    End If
                End If
            Next

            ' The department is compared by the combo's displayed text against the saved code.
            If Not pDeptCd = Me.cmb099MEN020F060.Text Then
                '変更あり
                Return True
            End If

            '変更なし
            Return False
        Catch ex As Exception
            Throw
        Finally
            ctls = Nothing
        End Try
    End Function
#End Region
#Region "オーバーライド"
    ''' <summary>
    ''' 画面再描画
    ''' </summary>
    ''' <remarks></remarks>
    Public Overrides Sub repaint()
        'メソッド名と処理概要をログ出力：
        log(clsSysMst.logLevel.Debug, "repaint", "画面再描画 Start")
        Dim clsCom As XSP.clsCom = Nothing
        Dim clsMEN As clsMENCOMMON = Nothing
        Dim ctls() As System.Windows.Forms.Control = Nothing
        Try
            clsCom = New XSP.clsCom
            clsMEN = New clsMENCOMMON

            ' Each control's text is overwritten from the saved dictionary, so any unsaved edits
            ' on screen are discarded by this call.
            For Each key As String In MED_COST_CTRL
                ctls = Me.Controls.Find(key, True)
                If ctls.Length > 0 Then
                    CType(ctls(0), XCM.BT_Number).Text = pMedCostValue(key).ToString
                End If
            Next

            'コンボボックス設定
            '　部門コンボボックス
            clsCom.setComboValue(Me.cmb099MEN020F060, Me.pDeptCd)
            '最終更新日時
            Me.lbl102MEN020F060.Text = clsMEN.getDateFormat(pLastUpdDt)
            '取込
            Me.lbl104MEN020F060.Text = clsMEN.getDateFormat(pDataCaptureDt)
            '新規登録
            Me.lbl106MEN020F060.Text = clsMEN.getDateFormat(pNewRegDt)

            ' After loading, focus goes to the first amount control in MED_COST_CTRL order that
            ' accepts input.
            For Each key As String In MED_COST_CTRL
                ctls = Me.Controls.Find(key, True)
                If ctls.Length > 0 Then
                    If CType(ctls(0), XCM.BT_Number).CanInput Then
                        ctls(0).Focus()
                        ' Leaving from inside the Try still runs the Finally block.
                        Exit Sub
                    End If
                End If
            Next
            ' The button gets focus only when no amount control can take input.
            btn018MEN000F010.Focus()
        Catch ex As Exception
            Throw
        Finally
            clsCom = Nothing
            clsMEN = Nothing
            ctls = Nothing
        End Try

    End Sub

    ''' <summary>
    ''' 更新前チェック処理
    ''' </summary>
    ''' <returns>正常[true],異常[false]</returns>
    ''' <remarks></remarks>
    Public Overrides Function PreUpdChkData() As Boolean
        'メソッド名と処理概要をログ出力：
        log(clsSysMst.logLevel.Debug, "PreUpdChkData", "更新前チェック処理 Start")
        Try
            ' ValidateChildren raises validation on every child control and returns False if any
            ' of them cancels it, which is the only way this check fails.
            Return Me.ValidateChildren()
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' 更新前処理
    ''' </summary>
    ''' <returns>正常[true],異常[false]</returns>
    ''' <remarks></remarks>
    Public Overrides Function PreUpdProc() As Boolean
        'メソッド名と処理概要をログ出力：
        log(clsSysMst.logLevel.Debug, "PreUpdProc", "更新前処理 Start")
        ' Returns True when anything differs from the saved snapshot. False means nothing changed,
        ' so there is nothing to save.
        Try
            '入力値がすべて未入力の場合
            '更新なしのため[閉じる]ボタンを押された状態で画面を閉じる処理を続行
            Return chkUpdate()

        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' 更新前確認処理
    ''' </summary>
    ''' <returns>MsgBoxResult[OK:却下(キャンセル)/NO:保留(ウィンドウ戻し)/Yes:処理続行]</returns>
    ''' <remarks></remarks>
    Public Overrides Function PreUpdConfirm() As MsgBoxResult
        'メソッド名と処理概要をログ出力：
        log(clsSysMst.logLevel.Debug, "PreUpdConfirm", "更新前確認処理 Start")
        Try
            '部門コードが無ければ更新確認をせず
            If Me.updFlg = clsMENCOMMON.Enum_UpdFlg.eEmpty Then
                ' With no department loaded, Yes lets processing continue without asking the user.
                Return MsgBoxResult.Yes
            End If
            ' Every other flag state falls back to the base class's confirmation dialog.
            Return MyBase.PreUpdConfirm()
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' チェック処理
    ''' </summary>
    ''' <returns>正常[true],異常[false]</returns>
    ''' <remarks></remarks>
    Public Overrides Function ChkData() As Boolean
        'メソッド名と処理概要をログ出力：
        log(clsSysMst.logLevel.Debug, "ChkData", "チェック処理 Start")
        Dim ctls() As System.Windows.Forms.Control = Nothing
        Try
            ' The first non-zero amount ends the scan. A record that was empty stays eEmpty, so
            ' UpdProc can still stamp the new registration date.
            For Each key As String In MED_COST_CTRL
                ctls = Me.Controls.Find(key, True)
                If ctls.Length > 0 Then
                    If Not CType(ctls(0), XCM.BT_Number).DblValue = 0 Then
                        If Not updFlg = clsMENCOMMON.Enum_UpdFlg.eEmpty Then
                            updFlg = clsMENCOMMON.Enum_UpdFlg.eUpdate
                        End If
                        Return True
                    End If
                End If
            Next

            ' This point is reached only when every found amount control is zero.
            If Not String.IsNullOrEmpty(cmb099MEN020F060.Text) Then
                If Not updFlg = clsMENCOMMON.Enum_UpdFlg.eEmpty Then
                    updFlg = clsMENCOMMON.Enum_UpdFlg.eUpdate
                End If

            Else
                ' All amounts being zero and the department blank marks the record for deletion,
                ' even when it started as eEmpty.
                updFlg = clsMENCOMMON.Enum_UpdFlg.eDelete
            End If
            ' Every path returns True, so this check only decides the flag and never blocks the
            ' update.
            Return True
        Catch ex As Exception
            Throw
        Finally
            ctls = Nothing
        End Try
    End Function

    ''' <summary>
    ''' 更新処理
    ''' </summary>
    ''' <returns>正常[true],異常[false]</returns>
    ''' <remarks></remarks>
    Public Overrides Function UpdProc() As Boolean
        'メソッド名と処理概要をログ出力：
        log(clsSysMst.logLevel.Debug, "UpdProc", "更新処理 Start")
        Dim ctls() As System.Windows.Forms.Control
        Try
            ' The form's result is marked as changed before any values are copied.
            Me.FormReturn = XCM.frmBase.Enum_FormReturn.eChange

            For Each key As String In MED_COST_CTRL
                ctls = Me.Controls.Find(key, True)
                If ctls.Length > 0 Then
                    With CType(ctls(0), XCM.BT_Number)
                        ' The value is rounded with CInt exactly as chkUpdate compares it, so
                        ' saving and change detection agree on the stored numbers.
                        pMedCostValue(key) = CInt(.DblValue)
                    End With
                End If

            Next
            pDeptCd = Me.cmb099MEN020F060.Text
            ' The department name is read from the label as displayed, not looked up from the
            ' code.
            pDeptNm = Me.lbl100MEN020F060.Text

            ' On delete the last-update user and date are cleared, and the registration date is
            ' left as it was.
            If updFlg = clsMENCOMMON.Enum_UpdFlg.eDelete Then
                pLastUpdUserCd = Nothing
                pLastUpdDt = Nothing

            Else
                ' The eEmpty check has to come before the flag is set to eUpdate below, or the
                ' registration date would never be stamped.
                If (updFlg = clsMENCOMMON.Enum_UpdFlg.eEmpty) Then
                    pNewRegDt = Now()
                End If
                pLastUpdUserCd = _userID
                pLastUpdDt = Now()
                ' After a non-delete save the flag is always eUpdate, so a later save on the same
                ' screen is treated as an update.
                updFlg = clsMENCOMMON.Enum_UpdFlg.eUpdate
            End If

            Return True
        Catch ex As Exception
            Throw
        Finally
            ctls = Nothing
        End Try
    End Function

    ''' <summary>
    ''' 更新後処理
    ''' </summary>
    ''' <returns>正常[true],異常[false]</returns>
    ''' <remarks></remarks>
    Public Overrides Function AfterUpdProc() As Boolean
        'メソッド名と処理概要をログ出力：
        log(clsSysMst.logLevel.Debug, "AfterUpdProc", "更新後処理 Start")
        Dim activeCtl As System.Windows.Forms.Control
        Try
            ' The active control is saved first because repaint moves focus to the first input or
            ' to the button.
            activeCtl = Me.ActiveControl

            '画面の再表示
            repaint()
            ' Focus goes back to where the user was, undoing the focus change that repaint makes.
            activeCtl.Focus()

            Return True
        Catch ex As Exception
            Throw
        Finally
            activeCtl = Nothing
        End Try
    End Function

    ''' <summary>
    ''' 戻り値作成処理
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks>ReturnValueにデータを格納。格納は全てのキーと、値とする</remarks>
    Public Overrides Function DBProc() As Boolean
        'メソッド名と処理概要をログ出力：
        log(clsSysMst.logLevel.Debug, "DBProc", "戻り値作成処理 Start")

        Try

            ' Only eUpdate and eDelete do any work. With eEmpty, ReturnValue is left untouched.
            Select Case Me.updFlg
                Case clsMENCOMMON.Enum_UpdFlg.eUpdate
                    With pMedCostDetailsOneRec
                        ' MED_COST_CTRL must hold at least 45 names, or this indexing throws. A
                        ' name missing from pMedCostValue gives a field value of 0.
                        If Not pMedCostValue.TryGetValue(MED_COST_CTRL(0), .MED_COST01) Then .MED_COST01 = 0
                        If Not pMedCostValue.TryGetValue(MED_COST_CTRL(1), .MED_COST02) Then .MED_COST02 = 0
                        If Not pMedCostValue.TryGetValue(MED_COST_CTRL(2), .MED_COST03) Then .MED_COST03 = 0
                        If Not pMedCostValue.TryGetValue(MED_COST_CTRL(3), .MED_COST04) Then .MED_COST04 = 0
                        If Not pMedCostValue.TryGetValue(MED_COST_CTRL(4), .MED_COST05) Then .MED_COST05 = 0
                        If Not pMedCostValue.TryGetValue(MED_COST_CTRL(5), .MED_COST06) Then .MED_COST06 = 0
                        If Not pMedCostValue.TryGetValue(MED_COST_CTRL(6), .MED_COST07) Then .MED_COST07 = 0
                        If Not pMedCostValue.TryGetValue(MED_COST_CTRL(7), .MED_COST08) Then .MED_COST08 = 0
                        If Not pMedCostValue.TryGetValue(MED_COST_CTRL(8), .MED_COST09) Then .MED_COST09 = 0
                        If Not pMedCostValue.TryGetValue(MED_COST_CTRL(9), .MED_COST10) Then .MED_COST10 = 0
                        If Not pMedCostValue.TryGetValue(MED_COST_CTRL(10), .MED_COST11) Then .MED_COST11 = 0
                        If Not pMedCostValue.TryGetValue(MED_COST_CTRL(11), .MED_COST12) Then .MED_COST12 = 0
                        If Not pMedCostValue.TryGetValue(MED_COST_CTRL(12), .MED_COST13) Then .MED_COST13 = 0
                        If Not pMedCostValue.TryGetValue(MED_COST_CTRL(13), .MED_COST14) Then .MED_COST14 = 0
                        If Not pMedCostValue.TryGetValue(MED_COST_CTRL(14), .MED_COST15) Then .MED_COST15 = 0
                        If Not pMedCostValue.TryGetValue(MED_COST_CTRL(15), .MED_COST16) Then .MED_COST16 = 0
                        If Not pMedCostValue.TryGetValue(MED_COST_CTRL(16), .MED_COST17) Then .MED_COST17 = 0
                        If Not pMedCostValue.TryGetValue(MED_COST_CTRL(17), .MED_COST18) Then .MED_COST18 = 0
                        If Not pMedCostValue.TryGetValue(MED_COST_CTRL(18), .MED_COST19) Then .MED_COST19 = 0
                        If Not pMedCostValue.TryGetValue(MED_COST_CTRL(19), .MED_COST20) Then .MED_COST20 = 0
                        If Not pMedCostValue.TryGetValue(MED_COST_CTRL(20), .MED_COST21) Then .MED_COST21 = 0
                        If Not pMedCostValue.TryGetValue(MED_COST_CTRL(21), .MED_COST22) Then .MED_COST22 = 0
                        If Not pMedCostValue.TryGetValue(MED_COST_CTRL(22), .MED_COST23) Then .MED_COST23 = 0
                        If Not pMedCostValue.TryGetValue(MED_COST_CTRL(23), .MED_COST24) Then .MED_COST24 = 0
                        If Not pMedCostValue.TryGetValue(MED_COST_CTRL(24), .MED_COST25) Then .MED_COST25 = 0
                        If Not pMedCostValue.TryGetValue(MED_COST_CTRL(25), .MED_COST26) Then .MED_COST26 = 0
                        If Not pMedCostValue.TryGetValue(MED_COST_CTRL(26), .MED_COST27) Then .MED_COST27 = 0
                        If Not pMedCostValue.TryGetValue(MED_COST_CTRL(27), .MED_COST28) Then .MED_COST28 = 0
                        If Not pMedCostValue.TryGetValue(MED_COST_CTRL(28), .MED_COST29) Then .MED_COST29 = 0
                        If Not pMedCostValue.TryGetValue(MED_COST_CTRL(29), .MED_COST30) Then .MED_COST30 = 0
                        If Not pMedCostValue.TryGetValue(MED_COST_CTRL(30), .MED_COST31) Then .MED_COST31 = 0
                        If Not pMedCostValue.TryGetValue(MED_COST_CTRL(31), .MED_COST32) Then .MED_COST32 = 0
                        If Not pMedCostValue.TryGetValue(MED_COST_CTRL(32), .MED_COST33) Then .MED_COST33 = 0
                        If Not pMedCostValue.TryGetValue(MED_COST_CTRL(33), .MED_COST34) Then .MED_COST34 = 0
                        If Not pMedCostValue.TryGetValue(MED_COST_CTRL(34), .MED_COST35) Then .MED_COST35 = 0
                        If Not pMedCostValue.TryGetValue(MED_COST_CTRL(35), .MED_COST36) Then .MED_COST36 = 0
                        If Not pMedCostValue.TryGetValue(MED_COST_CTRL(36), .MED_COST37) Then .MED_COST37 = 0
                        If Not pMedCostValue.TryGetValue(MED_COST_CTRL(37), .MED_COST38) Then .MED_COST38 = 0
                        If Not pMedCostValue.TryGetValue(MED_COST_CTRL(38), .MED_COST39) Then .MED_COST39 = 0
                        If Not pMedCostValue.TryGetValue(MED_COST_CTRL(39), .MED_COST40) Then .MED_COST40 = 0
                        If Not pMedCostValue.TryGetValue(MED_COST_CTRL(40), .MED_COST41) Then .MED_COST41 = 0
                        If Not pMedCostValue.TryGetValue(MED_COST_CTRL(41), .MED_COST42) Then .MED_COST42 = 0
                        If Not pMedCostValue.TryGetValue(MED_COST_CTRL(42), .MED_COST43) Then .MED_COST43 = 0
                        If Not pMedCostValue.TryGetValue(MED_COST_CTRL(43), .MED_COST44) Then .MED_COST44 = 0
                        If Not pMedCostValue.TryGetValue(MED_COST_CTRL(44), .MED_COST45) Then .MED_COST45 = 0
                        ' The department and audit fields come from the values UpdProc last wrote,
                        ' not from the controls.
                        .DEPT_CD = pDeptCd
                        .DEPT_NM = pDeptNm
                        .NEW_REG_DT = pNewRegDt
                        .LASTUPDUSER_CD = pLastUpdUserCd
                        .LASTUPD_DT = pLastUpdDt
                    End With
                    ' The pair holds Copy results of the key and the record, not the fields
                    ' themselves.
                    Me.ReturnValue = New DictionaryEntry(pKeyRec.Copy, pMedCostDetailsOneRec.Copy)
                Case clsMENCOMMON.Enum_UpdFlg.eDelete
                    ' On delete the record is dropped and no ReturnValue is built here.
                    pMedCostDetailsOneRec = Nothing
            End Select

            Return True
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' 終了処理
    ''' </summary>
    ''' <param name="bCancel">キャンセルフラグ</param>
    ''' <remarks></remarks>
    Public Overrides Sub ClosedProc(ByVal bCancel As Boolean)
        ' A cancelled close returns before anything is cleared, so all state stays available to
        ' the screen.
        If bCancel Then
            'キャンセル(True)
            Exit Sub
        End If
        Try
            ' Clear empties the dictionary object itself, so any other holder of the same instance
            ' also sees it empty.
            If Not Me.pMedCostValue Is Nothing Then Me.pMedCostValue.Clear()
            MyBase.ClosedProc(bCancel)
        Catch ex As Exception
            ' Here the error goes to ErrorProc instead of being rethrown, so a failure in the base
            ' close does not escape this method.
            ErrorProc(ex, True)
        Finally
            ' These references are released even when the base close fails.
            pMedCostDetailsOneRec = Nothing
            pKeyRec = Nothing
            pMedCostItm = Nothing
            pMedCostValue = Nothing
        End Try
    End Sub
#End Region
End Class
