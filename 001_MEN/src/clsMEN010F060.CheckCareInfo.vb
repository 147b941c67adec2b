' Validates a list of patient treatment-history rows (datCareInfo) in four independent groups of
' checks and reports each failure through AddErrMsgTable2, together with the row's HSP_HISTORY_NO,
' CH_NO, CARE_SERIAL_NO and its 1-based position. The returned ArrayList has four slots, one per
' group in order: required fields, treatment-division name, treatment date against the row's
' period, and ICD9CM classification codes. While a group runs, its slot carries a counter from one
' row to the next; when the check boxes switch the group off, the slot holds Nothing instead. The
' H_D_DIISYTY environment value, read through XCM.clsSysMst, decides whether CARE_DT is required
' and which pair of row dates bounds it.
Partial Public NotInheritable Class clsMEN010F060 : Implements IDisposable

    ''' <summary>
    ''' 患者治療処置歴情報チェック
    ''' </summary>
    ''' <param name="aryTable">患者治療処置歴情報データテーブル</param>
    ''' <param name="fbase">フォーム基本クラス</param>
    ''' <param name="rErrAllCnt">エラー件数（参照渡し）</param>
    ''' <param name="rChkBOX">チェックボックス</param>
    ''' <returns>エラーメッセージ構造体</returns>
    Public Function chkCareInfo(ByVal aryTable As ArrayList, _
                                ByRef fbase As MEN000F010, _
                                Optional ByRef rErrAllCnt As Integer = 0, _
                                Optional ByVal rChkBOX() As CheckBox = Nothing _
                                ) As ArrayList

        Dim CMN As clsMENCOMMON = Nothing       '調査共通クラス
        ' Working counter for the current group. It is loaded from that group's slot before the
        ' group's checks, handed to every AddErrMsgTable2 call, then stored back so the next row
        ' continues from it.
        Dim errCnt As Integer = 0             'メッセージテーブル用カウンタ
        ' Result list. Slots 0 to 3 match the four check groups below and hold either that group's
        ' counter or Nothing.
        Dim errMsgArrayList As ArrayList = Nothing
        ' Position of the current row in aryTable, passed to each error entry so a message can
        ' point at its row.
        Dim curRowCnt As Integer = 0          '現在行カウンタ
        Dim workTable As DataTable = Nothing  '処理用データテーブル
        ' Bounds of the allowed treatment-date range. They stay Nothing when H_D_DIISYTY is
        ' neither "0" nor "1".
        Dim wStartDate As Date? = Nothing     '行の開始日
        Dim wEndDate As Date? = Nothing       '行の終了日
        Dim wL_BunruCD As String = String.Empty  '大分類コード(ICD9CM)
        Dim wM_BunruCD As String = String.Empty  '中分類コード(ICD9CM)
        Dim wDigs3_BunruCD As String = String.Empty  '3桁分類コード
        ' Text naming the violated range, passed as a parameter of E0031; it is empty when no
        ' range applies.
        Dim wDateErr As String = String.Empty

        Try

            CMN = New clsMENCOMMON
            errMsgArrayList = New ArrayList

            '配列の個数をあらかじめ設定しておく
            workTable = New DataTable

            ' Seeds four zero counters. The loop adds while errCnt is 0, 1, 2 and 3 and stops at
            ' 4, so indexes 0 to 3 exist before any slot is read or written below.
            errCnt = 0
            Do Until errCnt > 3
                errMsgArrayList.Add(0)
                errCnt += 1
            Loop

            '1行ごと処理
            For Each drwTable As datCareInfo In aryTable

                ' Incremented before any check, so the first row reports 1.
                curRowCnt += 1

                '■治療処置区分コード,ICD9CM,治療処置名
                If rChkBOX Is Nothing OrElse rChkBOX(0).Checked = True Then

                    ' Group 0 runs when no check boxes are supplied or the first one is ticked.
                    ' The later groups read rChkBOX(1) to rChkBOX(3), so a supplied array needs at
                    ' least four entries.
                    errCnt = errMsgArrayList(0)

                    '治療処置区分コード
                    If String.IsNullOrEmpty(drwTable.CARE_DIV) Then
                        ' Each required-field call passes the same row identifiers, the constant 8
                        ' and message code E0001. Only the Enum_Control_ID value and the field
                        ' label differ between the checks.
                        AddErrMsgTable2(rErrAllCnt, _
                                        drwTable.HSP_HISTORY_NO, _
                                        drwTable.CH_NO, _
                                        drwTable.CARE_SERIAL_NO, _
                                        curRowCnt, _
                                        errCnt, _
                                        fbase, _
                                        8, _
                                        Enum_Control_ID.CARE_DIV, _
                                        "治療処置区分コード", "E0001")
                    End If
                    'ICD9CM
                    If String.IsNullOrEmpty(drwTable.ICD9CM_CD) Then
                        AddErrMsgTable2(rErrAllCnt, _
                                        drwTable.HSP_HISTORY_NO, _
                                        drwTable.CH_NO, _
                                        drwTable.CARE_SERIAL_NO, _
                                        curRowCnt, _
                                        errCnt, _
                                        fbase, _
                                        8, _
                                        Enum_Control_ID.ICD9CM_CD, _
                                        "ICD9CM", "E0001")
                    End If
                    '治療処置名
                    If String.IsNullOrEmpty(drwTable.CARE_NM) Then
                        AddErrMsgTable2(rErrAllCnt, _
                                        drwTable.HSP_HISTORY_NO, _
                                        drwTable.CH_NO, _
                                        drwTable.CARE_SERIAL_NO, _
                                        curRowCnt, _
                                        errCnt, _
                                        fbase, _
                                        8, _
                                        Enum_Control_ID.CARE_NM, _
                                        "治療処置名", "E0001")
                    End If

                    '実施日
                    If XCM.clsSysMst.ctlEnvData.getEnv(XCM.datEnv.Enum_ENV.H_D_DIISYTY) <> CStr(2) Then
                        '今回実施の場合チェックする
                        If Not IsDateEx(drwTable.CARE_DT) Then
                            ' This presence check is skipped when H_D_DIISYTY is "2". For any
                            ' other value, a CARE_DT that IsDateEx rejects is reported with E0001.
                            AddErrMsgTable2(rErrAllCnt, _
                                            drwTable.HSP_HISTORY_NO, _
                                            drwTable.CH_NO, _
                                            drwTable.CARE_SERIAL_NO, _
                                            curRowCnt, _
                                            errCnt, _
                                            fbase, _
                                            8, _
                                            Enum_Control_ID.CARE_DT, _
                                            "実施日", "E0001")
                        End If
                    End If

                    ' Stores the counter back so group 0 on the next row continues from it.
                    errMsgArrayList(0) = errCnt
                Else
                    ' Nothing marks group 0 as switched off, so the caller sees Nothing here
                    ' rather than 0.
                    errMsgArrayList(0) = Nothing
                End If

                '■治療処置区分(文字)
                If rChkBOX IsNot Nothing AndAlso rChkBOX(1).Checked = True Then

                    ' Unlike groups 0 and 2, this group runs only when check boxes are supplied
                    ' and the second is ticked, so a call without rChkBOX never performs it.
                    errCnt = errMsgArrayList(1)

                    ' Flags a row whose division code is filled but whose division name is empty.
                    ' A row with no code at all is left to the required-field check in group 0.
                    If String.IsNullOrEmpty(drwTable.CARE_DIV) = False AndAlso _
                    String.IsNullOrEmpty(drwTable.CARE_DIV_NM) Then         '手入力無し
                        AddErrMsgTable2(rErrAllCnt, _
                                        drwTable.HSP_HISTORY_NO, _
                                        drwTable.CH_NO, _
                                        drwTable.CARE_SERIAL_NO, _
                                        curRowCnt, _
                                        errCnt, _
                                        fbase, _
                                        8, _
                                        Enum_Control_ID.CARE_DIV, _
                                        "治療処置区分コード", "E0015", _
                                        {"マスタに治療処置区分コード", Nothing})
                    End If

                    errMsgArrayList(1) = errCnt
                Else
                    errMsgArrayList(1) = Nothing
                End If

                '■行の期間と実施日の範囲
                If rChkBOX Is Nothing OrElse rChkBOX(2).Checked = True Then

                    ' Like group 0, this group runs by default. It compares CARE_DT with a range
                    ' whose ends depend on H_D_DIISYTY.
                    errCnt = errMsgArrayList(2)

                    '入力期間より過去であること
                    '実施日≧行開始日付
                    '実施日≦行終了日付
                    Select Case XCM.clsSysMst.ctlEnvData.getEnv(XCM.datEnv.Enum_ENV.H_D_DIISYTY)
                        ' Value "1": the range runs from the admission date HSP_DT to the
                        ' discharge date OUT_HSP_DT.
                        Case CStr(1)        '実績区分：診区(病日)の場合
                            wStartDate = drwTable.HSP_DT
                            wEndDate = drwTable.OUT_HSP_DT
                            '入院日より過去になっているか、実施日が退院日より未来
                            wDateErr = "入院日より過去になっているか、実施日が退院日より未来"

                        ' Value "0": the range runs from START_DT to CH_END_DT.
                        Case CStr(0)      '経過期間の場合
                            wStartDate = drwTable.START_DT
                            wEndDate = drwTable.CH_END_DT
                            '科開始日より過去になっているか、実施日が科終了日より未来
                            wDateErr = "科開始日より過去になっているか、実施日が科終了日より未来"

                        ' Any other value leaves both bounds Nothing and the message empty. The
                        ' comparisons below then run only if IsDateEx accepts the bound.
                        Case Else
                            wStartDate = Nothing
                            wEndDate = Nothing
                            wDateErr = String.Empty

                    End Select

                    ' Each side is checked only when both CARE_DT and that bound pass IsDateEx. A
                    ' row missing its end date therefore still gets the lower-bound check, and the
                    ' reverse also holds.
                    If IsDateEx(drwTable.CARE_DT) AndAlso IsDateEx(wStartDate) Then
                        ' Adding one day tolerates a treatment date one day before the start. With
                        ' a start on the 10th, a CARE_DT on the 9th becomes the 10th, which is not
                        ' earlier, so no error is raised. A CARE_DT on the 8th becomes the 9th,
                        ' which is earlier, so E0031 is raised.
                        If drwTable.CARE_DT.Value.AddDays(1) < wStartDate.Value Then
                            AddErrMsgTable2(rErrAllCnt, _
                                            drwTable.HSP_HISTORY_NO, _
                                            drwTable.CH_NO, _
                                            drwTable.CARE_SERIAL_NO, _
                                            curRowCnt, _
                                            errCnt, _
                                            fbase, _
                                            8, _
                                            Enum_Control_ID.CARE_DT, _
                                            "実施日", "E0031", _
                                            {"実施日", wDateErr, Nothing})
                        End If
                    End If

                    If IsDateEx(drwTable.CARE_DT) AndAlso IsDateEx(wEndDate) Then
                        ' The end bound is inclusive with no tolerance. A CARE_DT equal to the end
                        ' date passes, and one day later fails.
                        If drwTable.CARE_DT.Value > wEndDate.Value Then
                            AddErrMsgTable2(rErrAllCnt, _
                                            drwTable.HSP_HISTORY_NO, _
                                            drwTable.CH_NO, _
                                            drwTable.CARE_SERIAL_NO, _
                                            curRowCnt, _
                                            errCnt, _
                                            fbase, _
                                            8, _
                                            Enum_Control_ID.CARE_DT, _
                                            "実施日", "E0031", _
                                            {"実施日", wDateErr, Nothing})
                        End If
                    End If

                    errMsgArrayList(2) = errCnt
                Else
                    errMsgArrayList(2) = Nothing
                End If

                '■ICD9CM
                If rChkBOX IsNot Nothing AndAlso rChkBOX(3).Checked = True Then

                    ' Like group 1, this group runs only when check boxes are supplied and the
                    ' fourth is ticked.
                    errCnt = errMsgArrayList(3)

                    ' Reset before the lookup, so codes derived for the previous row are never
                    ' compared with this row if getICD9CMToBunruCode leaves an output unset.
                    wL_BunruCD = String.Empty
                    wM_BunruCD = String.Empty
                    wDigs3_BunruCD = String.Empty
                    '分類コード取得
                    CMN.getICD9CMToBunruCode(drwTable.ICD9CM_CD, _
                                             wL_BunruCD, wM_BunruCD, wDigs3_BunruCD)

                    '大分類コードチェック
                    If (String.IsNullOrEmpty(wL_BunruCD) = String.IsNullOrEmpty(drwTable.L_GRP_CD) AndAlso _
                        wL_BunruCD = drwTable.L_GRP_CD) = False Then

                        ' The check passes only when the derived and stored codes are both empty
                        ' or are equal. For example, a derived "A" against an empty L_GRP_CD
                        ' fails, as do two different non-empty codes; either raises E0032, with
                        ' "大分類が" naming the level.
                        AddErrMsgTable2(rErrAllCnt, _
                                        drwTable.HSP_HISTORY_NO, _
                                        drwTable.CH_NO, _
                                        drwTable.CARE_SERIAL_NO, _
                                        curRowCnt, _
                                        errCnt, _
                                        fbase, _
                                        8, _
                                        Enum_Control_ID.ICD9CM_CD, _
                                        "ICD9CM", "E0032", {"大分類が", Nothing})
                    End If

                    '中分類コードチェック
                    If (String.IsNullOrEmpty(wM_BunruCD) = String.IsNullOrEmpty(drwTable.M_GRP_CD) AndAlso _
                        wM_BunruCD = drwTable.M_GRP_CD) = False Then

                        ' The same comparison, for the middle classification against M_GRP_CD.
                        AddErrMsgTable2(rErrAllCnt, _
                                        drwTable.HSP_HISTORY_NO, _
                                        drwTable.CH_NO, _
                                        drwTable.CARE_SERIAL_NO, _
                                        curRowCnt, _
                                        errCnt, _
                                        fbase, _
                                        8, _
                                        Enum_Control_ID.ICD9CM_CD, _
                                        "ICD9CM", "E0032", {"中分類が", Nothing})
                    End If

                    '3桁分類コードチェック
                    If (String.IsNullOrEmpty(wDigs3_BunruCD) = String.IsNullOrEmpty(drwTable.DIGS3_GRP_CD) AndAlso _
                        wDigs3_BunruCD = drwTable.DIGS3_GRP_CD) = False Then

                        ' The same comparison, for the 3-digit classification against
                        ' DIGS3_GRP_CD.
                        AddErrMsgTable2(rErrAllCnt, _
                                        drwTable.HSP_HISTORY_NO, _
                                        drwTable.CH_NO, _
                                        drwTable.CARE_SERIAL_NO, _
                                        curRowCnt, _
                                        errCnt, _
                                        fbase, _
                                        8, _
                                        Enum_Control_ID.ICD9CM_CD, _
                                        "ICD9CM", "E0032", {"３桁分類が", Nothing})
                    End If

                    ' Stores the counter back so group 3 on the next row continues from it.
                    errMsgArrayList(3) = errCnt
                Else
                    ' Nothing marks group 3 as switched off, which includes every call made
                    ' without check boxes.
                    errMsgArrayList(3) = Nothing
                End If

            Next

        Catch ex As Exception
            ' Rethrown unchanged, so the caller sees the original exception. In that case the
            ' Finally block still runs, but no list is returned.
            Throw
        Finally
            ' Clears the working references and values. None of them is used after the call ends.
            CMN = Nothing
            curRowCnt = 0
            errCnt = 0
            wStartDate = Nothing
            wEndDate = Nothing
            workTable = Nothing
            wL_BunruCD = Nothing
            wM_BunruCD = Nothing
            wDigs3_BunruCD = Nothing
            wDateErr = Nothing
        End Try

        ' Returns the four-slot list. A Nothing slot tells the caller that group was not checked,
        ' while a number shows it ran.
        Return errMsgArrayList

    End Function

End Class
