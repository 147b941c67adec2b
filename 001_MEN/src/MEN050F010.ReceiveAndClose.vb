' Handles the data that child screens send back, plus the F1, F8, Enter and close events of this
' form. rcvData branches on de.Key, which names the sending control or form. Depending on the key
' it fills the operation name, code and group labels from a chosen record, appends rows and then
' redisplays and re-sorts them, or adds doctor rows that are not yet present to datDispOpeDoctor.
' F8 restores the displayed row after confirmation, F1 acts according to the focused control, and
' Enter in the grid selects a row. ClosedProc disposes the form's tables and helper, then sets the
' class-level fields to Nothing.
Imports XCM
Imports XCM.clsConst
Imports XCM.clsCom
Imports XCM.clsMultiCombo

Imports XMS.clsMENFixedCd
Imports XMS.clsMtiOpe
Imports XMS.clsMtiLoc
Imports XMS.clsMStaff_Two
Imports XMS.clsMtmOpe

Imports XSP.clsGridStyle
Imports XSP.datMST_PROF_OneRec
Imports XSP.datMTI_SPT_DISEASE_OneRec
Imports XSP.datMTM_OPE_NM_OneRec
Imports XSP.datMTI_OPE_Return
Imports XSP.datMTI_OPE_DOCTOR_OneRec
Imports XSP.clsComboCom

Partial Public Class MEN050F010
    Inherits MEN.MEN000F040

    '------------------------------------------------------------------------------------
    '定数宣言
    '------------------------------------------------------------------------------------
    '手術名コンボコントロール
    '担当医活動名コンボコントロール

    '傷病名検索コントロールコントロール

    '子画面ID

    '手術担当医表示用DataTable更新条件（全ての条件設定が必須）
    Private Const CONST_DISPOPEDOCTOR_SELECT As String = _
            "DOCTOR_CD = '@DOCTOR_CD' AND OPE_DOCTOR_DIV = '@OPE_DOCTOR_DIV'"

    '----------------------------------------------------------------------------------------------------
    '　変数宣言
    '----------------------------------------------------------------------------------------------------

    '現在表示されている値の保持


    ''' <summary>
    ''' F8キー押下処理
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Overrides Function FuncCancelProc() As Boolean
        log(clsSysMst.logLevel.Debug, "FuncCancelProc", "Ｆ８キー押下 Start")

        Try
            ' The default button is No, so an unconfirmed Enter keeps the edits; only Yes reloads
            ' the screen from the current row through dspDataRow.
            If confMsg("Q0001", MessageBoxButtons.YesNo, MessageBoxDefaultButton.Button2, "修正内容を取消します。", Nothing) = MsgBoxResult.Yes Then
                Call dspDataRow()
            End If

            ' Focus returns to the initial control whether or not the edits were discarded, and
            ' the key is always reported as handled.
            Call setInitialFocus()
            Return True

        Catch ex As Exception
            Throw

        End Try
    End Function

    ''' <summary>
    ''' 子画面からのデータ受信処理
    ''' </summary>
    ''' <param name="de">子画面からのデータ（フォームID,DataTable)</param>
    ''' <remarks></remarks>
    Public Overrides Sub rcvData(fret As XCM.frmBase.Enum_FormReturn, de As System.Collections.DictionaryEntry)

        log(clsSysMst.logLevel.Debug, "rcvData", "子画面からデータ受信処理 Start")

        Dim pOpeOneRec As XSP.datMTI_OPE_Return         '手術情報クラス
        Dim pOpeDoctorOneRec As XSP.datMTI_OPE_DOCTOR_OneRec    '手術情報クラス
        Dim mtmOpeOneRec As XSP.datMTM_OPE_NM_OneRec
        Dim rowDispOpeDoctor As DataRow     '表示用DataTableクラス行の宣言
        Dim iInd As Integer = 0

        Dim strErrPara As String = String.Empty

        pOpeDoctorOneRec = Nothing
        rowDispOpeDoctor = Nothing
        Dim addNum As Integer = 0

        Try

            ' de.Value is an ArrayList for most keys but a single datMTM_OPE_NM_OneRec for
            ' MEN050F030, so each case checks the type with TryCast and silently ignores any other
            ' shape.
            Select Case de.Key

                    '手術名コンボボックスの選択
                Case CONTROL_CMB010MEN050F010, _
                     CONTROL_BTN012MEN050F010

                    ' Items 0 and 1 set the two overwrite-mode combos and item 2, when present, is
                    ' the chosen operation record; a two-item list only changes the modes and
                    ' reloads the ICD9CM source.
                    If TryCast(de.Value, ArrayList) IsNot Nothing Then
                        cmb022MEN000F040.SelectedValue = CType(de.Value, ArrayList)(0)
                        cmb024MEN000F040.SelectedValue = CType(de.Value, ArrayList)(1)

                        ' The ICD9CM combo source is reloaded before any record value is applied
                        ' to cmb010MEN050F010.
                        Call setICD9CMComboDataSource()

                        If CType(de.Value, ArrayList).Count < 3 Then
                            Exit Sub
                        End If

                        '手術選択時
                        mtmOpeOneRec = CType(CType(de.Value, ArrayList)(2), XSP.datMTM_OPE_NM_OneRec)

                        'flgはtextchangedイベントで値を戻してしまうため要り
                        pIcd9CmChFlg = True
                        ' The combo is matched on three values together, the ICD9CM code plus
                        ' MNG_DIV and MNG_NO, not on the code alone.
                        cliCom.setManyValueComboValue(cmb010MEN050F010, mtmOpeOneRec.ICD9CM1_CD, mtmOpeOneRec.MNG_DIV, CStr(mtmOpeOneRec.MNG_NO))
                        '既存の処理（上書きモードで手術に返還なし）
                        '(4.6.0.0 20130528追加 Start)
                        '初期処理も含める
                        '(4.8.0.0 20130905修正 Start)

                        '手術名の取り込み   
                        If cmb022MEN000F040.SelectedValue = Enum_OverWrite.eOverWrite OrElse String.IsNullOrEmpty(txt011MEN050F010.Text) Then
                            ' The name is copied only in overwrite mode or into an empty box; for
                            ' example, in non-overwrite mode with existing text, that text is
                            ' kept.
                            txt011MEN050F010.Text = mtmOpeOneRec.OPE_KANJI
                        End If
                        '(4.8.0.0 20130905修正 End)
                        '(4.6.0.0 20130528追加 End)

                        '既存の処理（上書きモードで手術に返還なし）
                        '(4.6.0.0 20130528追加 Start)
                        '(4.8.0.0 20130905修正 Start)

                        '術式処理 

                        If cmb024MEN000F040.SelectedValue = Enum_OverWrite.eOverWrite OrElse String.IsNullOrEmpty(txt014MEN050F010.Text) Then
                            ' The same rule applies to the procedure code, but it is governed by
                            ' the second mode combo, cmb024, not by cmb022.
                            txt014MEN050F010.Text = mtmOpeOneRec.K_CD
                        End If
                        '(4.6.0.0 20130528追加 End)

                        lbl079MEN050F010.Text = mtmOpeOneRec.L_GRP_CD
                        ' The group and hospital operation codes are written unconditionally,
                        ' whatever the overwrite modes are.
                        lbl081MEN050F010.Text = mtmOpeOneRec.M_GRP_CD
                        lbl083MEN050F010.Text = mtmOpeOneRec.DIGS3_GRP_CD
                        lbl085MEN050F010.Text = mtmOpeOneRec.HSP_OPE_CD

                        ' MNG_DIV and MNG_NO go to labels and mirror the two extra values used to
                        ' pick the combo entry above.
                        lbl087MEN050F010.Text = mtmOpeOneRec.MNG_DIV
                        lbl088MEN050F010.Text = CStr(mtmOpeOneRec.MNG_NO)

                    End If

                    '傷病名検索ボタンクリック時
                Case CONTROL_BTN008MEN000F010

                    If TryCast(de.Value, ArrayList) IsNot Nothing Then

                        '画面値セット
                        Call setICD9CMComboDataSource()

                        ' Items from index 2 onward are records to append; a shorter list only
                        ' refreshes the combo source.
                        If CType(de.Value, ArrayList).Count < 3 Then
                            Exit Sub
                        End If

                        ' GetRange skips the two leading items; with Count 5 it yields items 2, 3
                        ' and 4, each passed to AddNewRow with the shared addNum counter.
                        For Each mtmOpeOneRec In CType(de.Value, ArrayList).GetRange(2, CType(de.Value, ArrayList).Count - 2)

                            Call AddNewRow(mtmOpeOneRec, addNum)

                        Next

                        ' The display is refreshed once after all rows are added and then sorted,
                        ' rather than after each row.
                        Call dspDataRow()
                        Call sortDatMtiOpe(True)

                    End If

                Case "MEN050F020"
                    '一覧表示順評価リンクから復帰

                    If TryCast(de.Value, ArrayList) IsNot Nothing Then
                        ' Unlike the search-button case, every element from index 0 is an
                        ' operation record, and each is appended through AddOpeOneRec.
                        For Each pOpeOneRec In CType(de.Value, ArrayList)
                            Call AddOpeOneRec(pOpeOneRec, addNum)
                        Next
                        Call dspDataRow()
                        Call sortDatMtiOpe(True)

                    End If

                Case "MEN050F030"
                    '手術行作成から

                    If TryCast(de.Value, XSP.datMTM_OPE_NM_OneRec) IsNot Nothing Then
                        '画面値セット
                        Call setICD9CMComboDataSource()

                        ' This path sets only the name, under the cmb022 rule, and the management
                        ' labels; the procedure code and group labels keep their values and
                        ' pIcd9CmChFlg is not raised.
                        mtmOpeOneRec = CType(de.Value, XSP.datMTM_OPE_NM_OneRec)

                        cliCom.setManyValueComboValue(cmb010MEN050F010, mtmOpeOneRec.ICD9CM1_CD, mtmOpeOneRec.MNG_DIV, CStr(mtmOpeOneRec.MNG_NO))
                        '既存の処理（上書きモードで手術に返還なし）
                        '(4.6.0.0 20130528追加 Start)
                        '初期処理も含める
                        '(4.8.0.0 20130905修正 Start)

                        '手術名の取り込み   
                        If cmb022MEN000F040.SelectedValue = Enum_OverWrite.eOverWrite OrElse String.IsNullOrEmpty(txt011MEN050F010.Text) Then
                            txt011MEN050F010.Text = mtmOpeOneRec.OPE_KANJI
                        End If
                        '(4.8.0.0 20130905修正 End)
                        '(4.6.0.0 20130528追加 End)


                        lbl087MEN050F010.Text = mtmOpeOneRec.MNG_DIV
                        lbl088MEN050F010.Text = CStr(mtmOpeOneRec.MNG_NO)


                    End If

                    '担当医登録キー押下（子画面からの戻り）時
                Case CONST_MEN050F050

                    If TryCast(de.Value, ArrayList) IsNot Nothing Then
                        For Each pOpeDoctorOneRec In CType(de.Value, ArrayList)
                            '手術担当医画面用テーブルに存在しなければ追加
                            If datDispOpeDoctor.Select(Replace(Replace(CONST_DISPOPEDOCTOR_SELECT, "@DOCTOR_CD", pOpeDoctorOneRec.DOCTOR_CD), "@OPE_DOCTOR_DIV", pOpeDoctorOneRec.OPE_DOCTOR_DIV)).Length = 0 Then
                                rowDispOpeDoctor = datDispOpeDoctor.NewRow
                                rowDispOpeDoctor.Item("DOCTOR_CD") = pOpeDoctorOneRec.DOCTOR_CD
                                rowDispOpeDoctor.Item("OPE_DOCTOR_DIV") = pOpeDoctorOneRec.OPE_DOCTOR_DIV
                                ' New rows are stamped with the current login ID and the local
                                ' time at which they arrive.
                                rowDispOpeDoctor.Item("LASTUPDUSER_CD") = clsSysMst.getLoginId()
                                rowDispOpeDoctor.Item("LASTUPD_DT") = Now
                                datDispOpeDoctor.Rows.Add(rowDispOpeDoctor)
                            End If
                        Next
                        ' The multi-row control is requeried so that the appended doctor rows
                        ' appear.
                        Call mlr072MEN050F010.Requery()

                    End If

                Case CST_SHOW_XSP080F010_ID
                    '操作者が「確認後、反映しない」を押下して閉じた場合に、フォーカスを元の位置へ戻す。
                    Call setInitialFocus()
                    ' Focus is restored before the base class handles this form's return as usual.
                    MyBase.rcvData(fret, de)

                Case Else
                    ' Any key not listed here is left to the base form.
                    MyBase.rcvData(fret, de)

            End Select

        Catch ex As Exception
            Throw

        Finally

            ' The Finally clears the flag on every exit, including the early Exit Sub paths and
            ' exceptions, so the suppression lasts only for this call.
            pIcd9CmChFlg = False
            mtmOpeOneRec = Nothing
            iInd = 0
            strErrPara = Nothing
            pOpeOneRec = Nothing
            pOpeDoctorOneRec = Nothing
            rowDispOpeDoctor = Nothing
            addNum = 0
        End Try

    End Sub

    ''' <summary>
    ''' Ｆ１キー押下処理
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Overrides Function F1KeyProc() As Boolean
        log(clsSysMst.logLevel.Debug, "F1KeyProc", "Ｆ１キー押下処理 Start")

        Dim requireTime As String = String.Empty

        Try
            ' Select Case True takes the first true case, so in reference mode F1 always goes to
            ' the base class whatever has focus.
            Select Case True
                Case ExeMode = Enum_ExeMode.eReference
                    Return MyBase.F1KeyProc()
                Case cmb010MEN050F010.Focused
                    ' The search form receives the same control key that rcvData handles for the
                    ' combo, together with both overwrite modes, the patient's gender code and the
                    ' current combo text.
                    Call nextForm(New XSP.XSP140F010(CONTROL_CMB010MEN050F010, _
                                                     cmb022MEN000F040.SelectedValue, _
                                                     cmb024MEN000F040.SelectedValue, _
                                                     BasicInfoRec.GENDER_CD, _
                                                     cmb010MEN050F010.Text))
                    Return True

                Case msk023MEN050F010.Focused
                    ' An empty result leaves the field unchanged; this branch has no Return, so
                    ' the function returns False.
                    requireTime = calcRequiredTime()
                    If Not String.IsNullOrEmpty(requireTime) Then
                        msk023MEN050F010.Text = requireTime
                    End If

                Case Else
                    Return MyBase.F1KeyProc()
            End Select

        Catch ex As Exception
            Throw
        Finally
            requireTime = Nothing
        End Try

    End Function


    ''' <summary>
    ''' Enterキーにて改行押下時のフォーカス移動
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Overrides Function EnterProc() As Boolean
        log(clsSysMst.logLevel.Debug, "EnterProc", "ＥＮＴＥＲキー押下処理 Start")

        Try

            Select Case True

                ' Enter in the grid selects the focused row and then moves focus to the initial
                ' control, instead of doing the base class's Enter handling.
                Case dgv001MEN050F010.Focused
                    Call selGridView()
                    Call setInitialFocus()

                    Return True

                Case Else
                    Return MyBase.EnterProc

            End Select

        Catch ex As Exception
            Throw
        End Try

    End Function

    ''' <summary>
    ''' フォームクローズ後処理
    ''' </summary>
    ''' <param name="bCancel">キャンセルフラグ</param>
    ''' <remarks></remarks>
    Public Overrides Sub ClosedProc(ByVal bCancel As Boolean)

        ' A cancelled close skips everything, including disposal, field clearing and the base
        ' ClosedProc.
        If bCancel = True Then Exit Sub

        Try

            ' Each object is disposed only when it is set, and before the base close processing
            ' runs.
            If cliMEN010F060 IsNot Nothing Then
                cliMEN010F060.Dispose()
            End If

            If datMtiOpe IsNot Nothing Then
                datMtiOpe.Dispose()
            End If

            If datMtiOpeDoctor IsNot Nothing Then
                datMtiOpeDoctor.Dispose()
            End If

            If datDispOpeDoctor IsNot Nothing Then
                datDispOpeDoctor.Dispose()
            End If

            If datMtmOpeDoctorDiv IsNot Nothing Then
                datMtmOpeDoctorDiv.Dispose()
            End If

            If datMtmDoctor IsNot Nothing Then
                datMtmDoctor.Dispose()
            End If

            MyBase.ClosedProc(bCancel)

        Catch ex As Exception
            ' An error during disposal is passed to ErrorProc, and the Finally block still clears
            ' the fields.
            ErrorProc(ex, True)
        Finally
            '全てのクラス変数のメモリクリア
            _pSerialNo = Nothing
            ' The helper references are cleared along with the tables and state fields, so the
            ' closed form holds none of them.
            cliGridStyle = Nothing
            cliMEN010F060 = Nothing
            cliMENCOMMON = Nothing
            cliCombo = Nothing
            cliCom = Nothing
            datMtiOpe = Nothing
            datMtiOpeDoctor = Nothing
            datDispOpeDoctor = Nothing
            datMtmOpeDoctorDiv = Nothing
            datMtmDoctor = Nothing
            pNowSerialNo = Nothing
            pNowSptDiseaseOutcomeCd = Nothing
            pNowSptDiseaseMngDiv = Nothing
            pNowSptDiseaseMngNo = Nothing
            pNowICD9CM_Text = Nothing
            pNowICD9CM_Index = Nothing
            pIcd9CmChFlg = Nothing
            pGridSortFlg = Nothing
            pGridSortString = Nothing
            pFirstSelectValue = Nothing
            pDefaultOpeDoctorDiv = Nothing
            pUpdOpeDoctorFlg = Nothing

        End Try

    End Sub

End Class
