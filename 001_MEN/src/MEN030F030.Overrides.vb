' Shows a record of 52 on/off flags and a last-update time as 52 checkboxes and a date label, and
' saves it by overriding the update hooks inherited from MEN000F030. repaint copies the record
' onto the checkboxes. PreUpdProc calls getInputData and then returns the result of chkUpdate.
' ChkData reads the record and records in the shared field updFlg whether the save is an update or
' a delete, and UpdProc acts on that by returning either a timestamped copy or Nothing through
' ReturnValue. PreUpdConfirm and AfterUpdProc also branch on updFlg, and ClosedProc releases the
' shared record fields OtherDeptRec and OtherDeptRecOld and the control AControl.
Option Explicit On

Imports XCM

Partial Public Class MEN030F030
    Inherits MEN000F030

#Region " フィールド定数定義 "

#End Region

#Region " フィールド変数定義 "

    '2014/04/22 Add Start
    ' 出荷依頼他部門作業マスターテーブル
    '2014/04/22 Add End

    'データ処理用コントロール

#End Region

#Region " コントロール定義 "

#End Region

#Region "メソッドコントロール"

    ''' <summary>
    ''' 画面再描画
    ''' </summary>
    ''' <remarks></remarks>
    Public Overrides Sub repaint()
        ' Declaring the helper as Nothing before the Try lets the Finally block release it even
        ' when a step throws before or during its construction.
        log(clsSysMst.logLevel.TRACE, "repaint", "画面再描画 Start")
        Dim cMENCOMMON As clsMENCOMMON = Nothing

        Try
            ' SuspendLayout is paired with ResumeLayout in Finally, so layout always resumes, even
            ' on an exception, and the 52 checkbox updates below do not each trigger a layout
            ' pass.
            Me.SuspendLayout()

            ' One helper instance serves every flag-to-checkbox conversion and the date formatting
            ' below.
            cMENCOMMON = New clsMENCOMMON

            '項目のセット
            With chk005MEN030F030
                ' The mapping is offset by four: chkNNN takes OTHER_DEPT(NNN−4), so chk005 takes
                ' OTHER_DEPT01, chk030 takes OTHER_DEPT26 and chk056 takes OTHER_DEPT52. A hidden
                ' checkbox is skipped and keeps whatever Checked value it already had.
                If .Visible Then .Checked = cMENCOMMON.getCheckBoxValue(OtherDeptRec.OTHER_DEPT01)
            End With
            With chk006MEN030F030
                If .Visible Then .Checked = cMENCOMMON.getCheckBoxValue(OtherDeptRec.OTHER_DEPT02)
            End With
            With chk007MEN030F030
                If .Visible Then .Checked = cMENCOMMON.getCheckBoxValue(OtherDeptRec.OTHER_DEPT03)
            End With
            With chk008MEN030F030
                If .Visible Then .Checked = cMENCOMMON.getCheckBoxValue(OtherDeptRec.OTHER_DEPT04)
            End With
            With chk009MEN030F030
                If .Visible Then .Checked = cMENCOMMON.getCheckBoxValue(OtherDeptRec.OTHER_DEPT05)
            End With

            With chk010MEN030F030
                If .Visible Then .Checked = cMENCOMMON.getCheckBoxValue(OtherDeptRec.OTHER_DEPT06)
            End With
            With chk011MEN030F030
                If .Visible Then .Checked = cMENCOMMON.getCheckBoxValue(OtherDeptRec.OTHER_DEPT07)
            End With
            With chk012MEN030F030
                If .Visible Then .Checked = cMENCOMMON.getCheckBoxValue(OtherDeptRec.OTHER_DEPT08)
            End With
            With chk013MEN030F030
                If .Visible Then .Checked = cMENCOMMON.getCheckBoxValue(OtherDeptRec.OTHER_DEPT09)
            End With
            With chk014MEN030F030
                If .Visible Then .Checked = cMENCOMMON.getCheckBoxValue(OtherDeptRec.OTHER_DEPT10)
            End With

            With chk015MEN030F030
                If .Visible Then .Checked = cMENCOMMON.getCheckBoxValue(OtherDeptRec.OTHER_DEPT11)
            End With
            With chk016MEN030F030
                If .Visible Then .Checked = cMENCOMMON.getCheckBoxValue(OtherDeptRec.OTHER_DEPT12)
            End With
            With chk017MEN030F030
                If .Visible Then .Checked = cMENCOMMON.getCheckBoxValue(OtherDeptRec.OTHER_DEPT13)
            End With
            With chk018MEN030F030
                If .Visible Then .Checked = cMENCOMMON.getCheckBoxValue(OtherDeptRec.OTHER_DEPT14)
            End With
            With chk019MEN030F030
                If .Visible Then .Checked = cMENCOMMON.getCheckBoxValue(OtherDeptRec.OTHER_DEPT15)
            End With

            With chk020MEN030F030
                If .Visible Then .Checked = cMENCOMMON.getCheckBoxValue(OtherDeptRec.OTHER_DEPT16)
            End With
            With chk021MEN030F030
                If .Visible Then .Checked = cMENCOMMON.getCheckBoxValue(OtherDeptRec.OTHER_DEPT17)
            End With
            With chk022MEN030F030
                If .Visible Then .Checked = cMENCOMMON.getCheckBoxValue(OtherDeptRec.OTHER_DEPT18)
            End With
            With chk023MEN030F030
                If .Visible Then .Checked = cMENCOMMON.getCheckBoxValue(OtherDeptRec.OTHER_DEPT19)
            End With
            With chk024MEN030F030
                If .Visible Then .Checked = cMENCOMMON.getCheckBoxValue(OtherDeptRec.OTHER_DEPT20)
            End With

            ' The same offset runs through every block. Adding a flag means adding a checkbox
            ' block here and an entry in the Case list of ChkData, or the new flag would be
            ' neither shown nor counted.
            With chk025MEN030F030
                If .Visible Then .Checked = cMENCOMMON.getCheckBoxValue(OtherDeptRec.OTHER_DEPT21)
            End With
            With chk026MEN030F030
                If .Visible Then .Checked = cMENCOMMON.getCheckBoxValue(OtherDeptRec.OTHER_DEPT22)
            End With
            With chk027MEN030F030
                If .Visible Then .Checked = cMENCOMMON.getCheckBoxValue(OtherDeptRec.OTHER_DEPT23)
            End With
            With chk028MEN030F030
                If .Visible Then .Checked = cMENCOMMON.getCheckBoxValue(OtherDeptRec.OTHER_DEPT24)
            End With
            With chk029MEN030F030
                If .Visible Then .Checked = cMENCOMMON.getCheckBoxValue(OtherDeptRec.OTHER_DEPT25)
            End With

            With chk030MEN030F030
                If .Visible Then .Checked = cMENCOMMON.getCheckBoxValue(OtherDeptRec.OTHER_DEPT26)
            End With
            With chk031MEN030F030
                If .Visible Then .Checked = cMENCOMMON.getCheckBoxValue(OtherDeptRec.OTHER_DEPT27)
            End With
            With chk032MEN030F030
                If .Visible Then .Checked = cMENCOMMON.getCheckBoxValue(OtherDeptRec.OTHER_DEPT28)
            End With
            With chk033MEN030F030
                If .Visible Then .Checked = cMENCOMMON.getCheckBoxValue(OtherDeptRec.OTHER_DEPT29)
            End With
            With chk034MEN030F030
                If .Visible Then .Checked = cMENCOMMON.getCheckBoxValue(OtherDeptRec.OTHER_DEPT30)
            End With

            With chk035MEN030F030
                If .Visible Then .Checked = cMENCOMMON.getCheckBoxValue(OtherDeptRec.OTHER_DEPT31)
            End With
            With chk036MEN030F030
                If .Visible Then .Checked = cMENCOMMON.getCheckBoxValue(OtherDeptRec.OTHER_DEPT32)
            End With
            With chk037MEN030F030
                If .Visible Then .Checked = cMENCOMMON.getCheckBoxValue(OtherDeptRec.OTHER_DEPT33)
            End With
            With chk038MEN030F030
                If .Visible Then .Checked = cMENCOMMON.getCheckBoxValue(OtherDeptRec.OTHER_DEPT34)
            End With
            With chk039MEN030F030
                If .Visible Then .Checked = cMENCOMMON.getCheckBoxValue(OtherDeptRec.OTHER_DEPT35)
            End With

            With chk040MEN030F030
                If .Visible Then .Checked = cMENCOMMON.getCheckBoxValue(OtherDeptRec.OTHER_DEPT36)
            End With
            With chk041MEN030F030
                If .Visible Then .Checked = cMENCOMMON.getCheckBoxValue(OtherDeptRec.OTHER_DEPT37)
            End With
            With chk042MEN030F030
                If .Visible Then .Checked = cMENCOMMON.getCheckBoxValue(OtherDeptRec.OTHER_DEPT38)
            End With
            With chk043MEN030F030
                If .Visible Then .Checked = cMENCOMMON.getCheckBoxValue(OtherDeptRec.OTHER_DEPT39)
            End With
            With chk044MEN030F030
                If .Visible Then .Checked = cMENCOMMON.getCheckBoxValue(OtherDeptRec.OTHER_DEPT40)
            End With

            With chk045MEN030F030
                If .Visible Then .Checked = cMENCOMMON.getCheckBoxValue(OtherDeptRec.OTHER_DEPT41)
            End With
            With chk046MEN030F030
                If .Visible Then .Checked = cMENCOMMON.getCheckBoxValue(OtherDeptRec.OTHER_DEPT42)
            End With
            With chk047MEN030F030
                If .Visible Then .Checked = cMENCOMMON.getCheckBoxValue(OtherDeptRec.OTHER_DEPT43)
            End With
            With chk048MEN030F030
                If .Visible Then .Checked = cMENCOMMON.getCheckBoxValue(OtherDeptRec.OTHER_DEPT44)
            End With
            With chk049MEN030F030
                If .Visible Then .Checked = cMENCOMMON.getCheckBoxValue(OtherDeptRec.OTHER_DEPT45)
            End With

            With chk050MEN030F030
                If .Visible Then .Checked = cMENCOMMON.getCheckBoxValue(OtherDeptRec.OTHER_DEPT46)
            End With
            With chk051MEN030F030
                If .Visible Then .Checked = cMENCOMMON.getCheckBoxValue(OtherDeptRec.OTHER_DEPT47)
            End With
            With chk052MEN030F030
                If .Visible Then .Checked = cMENCOMMON.getCheckBoxValue(OtherDeptRec.OTHER_DEPT48)
            End With
            With chk053MEN030F030
                If .Visible Then .Checked = cMENCOMMON.getCheckBoxValue(OtherDeptRec.OTHER_DEPT49)
            End With
            With chk054MEN030F030
                If .Visible Then .Checked = cMENCOMMON.getCheckBoxValue(OtherDeptRec.OTHER_DEPT50)
            End With

            With chk055MEN030F030
                If .Visible Then .Checked = cMENCOMMON.getCheckBoxValue(OtherDeptRec.OTHER_DEPT51)
            End With
            With chk056MEN030F030
                If .Visible Then .Checked = cMENCOMMON.getCheckBoxValue(OtherDeptRec.OTHER_DEPT52)
            End With

            ' After a delete, AfterUpdProc sets LASTUPD_DT to Nothing before calling repaint, so
            ' in that case this line formats Nothing for the label.
            lbl058MEN030F030.Text = cMENCOMMON.getDateFormat(OtherDeptRec.LASTUPD_DT)

        Catch ex As Exception
            ' The exception is rethrown unchanged with its stack trace, and the Finally block
            ' still resumes layout.
            Throw
        Finally
            cMENCOMMON = Nothing

            ' Passing False resumes layout logic without forcing an immediate layout pass.
            Me.ResumeLayout(False)
        End Try

    End Sub

    ''' <summary>
    ''' 更新前チェック処理
    ''' </summary>
    ''' <returns>処理結果(正常：True、異常：False)</returns>
    ''' <remarks></remarks>
    Public Overrides Function PreUpdChkData() As Boolean
        ' The real result comes from ValidateChildren, which runs validation on the form's child
        ' controls and returns False when any of them fails. An exception is rethrown rather than
        ' turned into False.
        PreUpdChkData = True

        log(clsSysMst.logLevel.TRACE, "PreUpdChkData", "更新前チェック処理 Start")

        '【処理】
        Try
            '***************************************
            ' 内部チェック処理（パーシャルなし）
            '***************************************
            Return Me.ValidateChildren()

        Catch ex As Exception

            Throw

        End Try

    End Function

    ''' <summary>
    ''' 更新前処理
    ''' </summary>
    ''' <returns>処理結果(正常：True、異常：False)</returns>
    ''' <remarks></remarks>
    Public Overrides Function PreUpdProc() As Boolean
        ' The default True is replaced by chkUpdate's result on the normal path.
        PreUpdProc = True

        log(clsSysMst.logLevel.TRACE, "PreUpdProc", "更新前処理 Start")

        ' getInputData runs first, so chkUpdate and the later ChkData work on a record that
        ' already holds the current inputs.
        Try
            '***************************************
            ' 入力項目よりDataRow更新
            ' 更新データチェック
            '***************************************
            getInputData()

            '2014/04/22 Add Start
            Return chkUpdate()
            '2014/04/22 Add End

        Catch ex As Exception

            Throw

        End Try
    End Function

    ''' <summary>
    ''' 更新前確認メッセージ
    ''' </summary>
    ''' <returns>処理結果(正常：True、異常：False)</returns>
    ''' <remarks></remarks>
    Public Overrides Function PreUpdConfirm() As MsgBoxResult
        ' The default Ok is never returned on the normal path: the method returns either Yes or
        ' the base result.
        PreUpdConfirm = MsgBoxResult.Ok

        log(clsSysMst.logLevel.TRACE, "PreUpdConfirm", "更新前確認メッセージ Start")

        ' When updFlg is eEmpty, Yes is returned directly and the base confirmation dialog is not
        ' shown. Every other flag value defers to MyBase.PreUpdConfirm.
        Try

            'チェックボックスが全てFalseの場合
            If updFlg = clsMENCOMMON.Enum_UpdFlg.eEmpty Then
                Return MsgBoxResult.Yes
            End If

            ' デフォルトの確認メッセージを表示する
            Return MyBase.PreUpdConfirm()

        Catch ex As Exception

            Throw
        End Try
    End Function

    ''' <summary>
    ''' チェック関数
    ''' </summary>
    ''' <returns>True:OK、False:NG</returns>
    ''' <remarks></remarks>
    Public Overrides Function ChkData() As Boolean
        ' The result is always True, so this check never blocks a save. Its only effect is the
        ' value it leaves in updFlg.
        ChkData = True

        log(clsSysMst.logLevel.TRACE, "ChkData", "チェック処理 Start")

        Try

            ' Inverted Select: the constant eOn is compared with each of the 52 flag fields in
            ' turn. A match on any field runs the first case, which turns a delete left by an earlier
            ' save back into an update.
            ' Only when no field equals eOn does Case Else mark the record for deletion. The test
            ' reads OtherDeptRec, not the checkboxes, so ticks count only once they have been
            ' copied into the record.
            Select Case XCM.clsConst.Enum_CheckBox_Flg.eOn
                ' Example: if only OTHER_DEPT17 equals eOn, this case runs. If all 52 fields
                ' differ from eOn, Case Else runs and updFlg becomes eDelete whatever its earlier
                ' value.
                Case OtherDeptRec.OTHER_DEPT01, OtherDeptRec.OTHER_DEPT02, OtherDeptRec.OTHER_DEPT03, OtherDeptRec.OTHER_DEPT04,
                     OtherDeptRec.OTHER_DEPT05, OtherDeptRec.OTHER_DEPT06, OtherDeptRec.OTHER_DEPT07, OtherDeptRec.OTHER_DEPT08,
                     OtherDeptRec.OTHER_DEPT09, OtherDeptRec.OTHER_DEPT10, OtherDeptRec.OTHER_DEPT11, OtherDeptRec.OTHER_DEPT12,
                     OtherDeptRec.OTHER_DEPT13, OtherDeptRec.OTHER_DEPT14, OtherDeptRec.OTHER_DEPT15, OtherDeptRec.OTHER_DEPT16,
                     OtherDeptRec.OTHER_DEPT17, OtherDeptRec.OTHER_DEPT18, OtherDeptRec.OTHER_DEPT19, OtherDeptRec.OTHER_DEPT20,
                     OtherDeptRec.OTHER_DEPT21, OtherDeptRec.OTHER_DEPT22, OtherDeptRec.OTHER_DEPT23, OtherDeptRec.OTHER_DEPT24,
                     OtherDeptRec.OTHER_DEPT25, OtherDeptRec.OTHER_DEPT26, OtherDeptRec.OTHER_DEPT27, OtherDeptRec.OTHER_DEPT28,
                     OtherDeptRec.OTHER_DEPT29, OtherDeptRec.OTHER_DEPT30, OtherDeptRec.OTHER_DEPT31, OtherDeptRec.OTHER_DEPT32,
                     OtherDeptRec.OTHER_DEPT33, OtherDeptRec.OTHER_DEPT34, OtherDeptRec.OTHER_DEPT35, OtherDeptRec.OTHER_DEPT36,
                     OtherDeptRec.OTHER_DEPT37, OtherDeptRec.OTHER_DEPT38, OtherDeptRec.OTHER_DEPT39, OtherDeptRec.OTHER_DEPT40,
                     OtherDeptRec.OTHER_DEPT41, OtherDeptRec.OTHER_DEPT42, OtherDeptRec.OTHER_DEPT43, OtherDeptRec.OTHER_DEPT44,
                     OtherDeptRec.OTHER_DEPT45, OtherDeptRec.OTHER_DEPT46, OtherDeptRec.OTHER_DEPT47, OtherDeptRec.OTHER_DEPT48,
                     OtherDeptRec.OTHER_DEPT49, OtherDeptRec.OTHER_DEPT50, OtherDeptRec.OTHER_DEPT51, OtherDeptRec.OTHER_DEPT52
                    ' Only eDelete is changed here. An updFlg of eEmpty or eUpdate is left as it
                    ' is.
                    If updFlg = clsMENCOMMON.Enum_UpdFlg.eDelete Then updFlg = clsMENCOMMON.Enum_UpdFlg.eUpdate
                Case Else
                    'チェックボックスが全てFalseの場合は削除
                    updFlg = clsMENCOMMON.Enum_UpdFlg.eDelete
            End Select

            ' Returned on both branches, so any caller sees True whenever no exception occurs.
            Return True

        Catch ex As Exception

            Throw

        End Try
    End Function

    ''' <summary>
    ''' 更新処理
    ''' </summary>
    ''' <returns>処理結果(正常：True、異常：False)</returns>
    ''' <remarks></remarks>
    Public Overrides Function UpdProc() As Boolean
        ' The True default stands unless an exception is rethrown below.
        UpdProc = True

        log(clsSysMst.logLevel.TRACE, "UpdProc", "更新処理 Start")

        ' FormReturn is set before the branch, so a delete also closes as a normal return.
        Try

            ' 正常終了 に設定(コレをしないと閉じる時に確認メッセージが出るので注意)
            Me.FormReturn = frmBase.Enum_FormReturn.eReturnOK

            '2014/04/22 Add Start
            '【処理】
            '戻り値
            If updFlg = clsMENCOMMON.Enum_UpdFlg.eDelete Then
                ' For a delete, no record is handed back, and OtherDeptRec keeps its current
                ' timestamp.
                ReturnValue = Nothing
            Else
                ' The timestamp is written to the live record before Copy is taken, so both the
                ' copy in ReturnValue and OtherDeptRec carry the same Now value, which the next
                ' repaint will show.
                OtherDeptRec.LASTUPD_DT = Now
                ' The caller receives the result of Copy rather than the OtherDeptRec field
                ' itself, which ClosedProc later sets to Nothing.
                ReturnValue = OtherDeptRec.Copy
            End If
            '2014/04/22 Add End

        Catch ex As Exception

            Throw

        End Try
    End Function

    ''' <summary>
    ''' 更新後処理
    ''' </summary>
    ''' <returns>処理結果(正常：True、異常：False)</returns>
    ''' <remarks></remarks>
    Public Overrides Function AfterUpdProc() As Boolean
        ' Order matters here: the old-record copy is taken first, then the timestamp or flag is
        ' adjusted, then the form is repainted and focus is moved to AControl.
        AfterUpdProc = True

        log(clsSysMst.logLevel.TRACE, "AfterUpdProc", "更新後処理 Start")
        ' Because OtherDeptRecOld is copied before the delete branch runs, it keeps the LASTUPD_DT
        ' value the record had before the timestamp is cleared.
        Try
            '*****************************
            ' 更新後の処理
            '*****************************
            '修正前データを保持しておく
            OtherDeptRecOld = OtherDeptRec.Copy
            '削除の場合
            If updFlg = clsMENCOMMON.Enum_UpdFlg.eDelete Then
                ' Clearing the timestamp only on the live record makes the following repaint
                ' format Nothing for the date label.
                OtherDeptRec.LASTUPD_DT = Nothing
            Else
                ' Any flag other than eDelete, eEmpty included, becomes eUpdate, so the next save
                ' starts from the update state.
                updFlg = clsMENCOMMON.Enum_UpdFlg.eUpdate
            End If

            'コントロールのRepaint処理
            Repaint()

            'データ処理用コントロールへのフォーカスセット
            AControl.Focus()

        Catch ex As Exception

            ' The exception is rethrown unchanged. Any steps after the one that failed, such as
            ' the repaint or focus, are skipped.
            Throw
        End Try
    End Function

    ''' <summary>
    ''' 画面クローズの時に呼ばれる
    ''' </summary>
    ''' <param name="bCancel">クローズ処理をキャンセルしたい場合にセット</param>
    ''' <remarks></remarks>
    Public Overrides Sub ClosedProc(ByVal bCancel As Boolean)
        'キャンセルの場合
        If bCancel Then
            ' A cancelled close returns before the Try, so the Finally block does not run and the
            ' record fields stay set for the form that remains open.
            Return
        End If
        'キャンセルでない場合
        Try
            ' Closing is delegated to the base class first, and the fields are cleared only after
            ' it returns or fails.
            MyBase.ClosedProc(bCancel)
        Catch ex As Exception
            ' An exception from the base close goes to ErrorProc with True instead of being
            ' rethrown, so control still reaches the Finally block.
            ErrorProc(ex, True)
        Finally
            ' The shared fields are cleared whether or not the base close threw. Any use of them
            ' after a non-cancelled close finds Nothing.
            OtherDeptRec = Nothing

            OtherDeptRecOld = Nothing
            AControl = Nothing
        End Try
    End Sub

#End Region

End Class
