' Validates, change-checks and saves the DPC entry fields of this form. chkInput applies format
' and range rules to selected fields and queues each failure through addErrList. chkUpdate
' compares the current control text with dpcInfo to tell whether anything was edited. updDPCInfo
' writes the fields inside one database transaction, replacing the stored data by a delete
' followed by an add. All three read the same 53 controls in the same index order, 0 through 52,
' so info in updDPCInfo, val in chkUpdate and dpcInfo must keep that order in step.
Option Strict On
Option Explicit On

Imports XCM
Imports XCM.clsSysMst

Partial Public Class MEN130F010
    Inherits MEN000F030

#Region "DPC情報更新処理時のDB更新処理"
    ''' <summary>
    '''   [DPC情報更新ボタン押下時]</summary>
    ''' <returns> True:正常終了、False:異常終了</returns>
    ''' <remarks> </remarks>
    ''' <create>2011/12/29</create>
    ''' <update></update>
    Private Function updDPCInfo() As Boolean
        log(clsSysMst.logLevel.DEBUG, "updDPCInfo", "ＤＰＣ情報の更新 Start")

        ' i receives the count returned by the logic class; a 0 from addDPCInfo is treated as
        ' failure.
        Dim i As Integer = 0 ' カウンター
        Dim blnQuestionFlg As Boolean = False
        Dim info As String()
        ' Sized to 100 slots though only indices 0 to 52 are filled, so the rest stay Nothing when
        ' passed to addDPCInfo; slot numbers must match those used in chkUpdate.
        info = New String(99) {}

        Try
            ' Values are taken as raw control Text with no trimming or parsing, so numeric boxes
            ' contribute their displayed text.
            info(0) = cmb006MEN130F010.Text '退院先区分
            info(1) = num009MEN130F010.Text '年齢
            info(2) = num012MEN130F010.Text '体重
            info(3) = num014MEN130F010.Text '身長
            info(4) = txt016MEN130F010.Text '入院状態
            info(5) = txt018MEN130F010.Text '退院状態
            info(6) = txt020MEN130F010.Text '死因‐0060（0..0)
            info(7) = txt022MEN130F010.Text '死因‐1064（...)
            info(8) = cmb024MEN130F010.Text '血液型ABO式（自己記載）
            info(9) = cmb027MEN130F010.Text '血液型Rh式（自己記載）
            info(10) = cmb030MEN130F010.Text '入院前の状態‐食事
            info(11) = cmb032MEN130F010.Text '入院前の状態‐整容
            info(12) = cmb034MEN130F010.Text '入院前の状態‐トイレ動作
            info(13) = cmb036MEN130F010.Text '入院前の状態‐入浴
            info(14) = cmb038MEN130F010.Text '入院前の状態‐移動
            info(15) = cmb041MEN130F010.Text '入院前の状態‐階段昇降
            info(16) = cmb044MEN130F010.Text '入院前の状態‐着脱
            info(17) = cmb047MEN130F010.Text '入院前の状態‐排便コントロール
            info(18) = cmb050MEN130F010.Text '入院前の状態‐排尿コントロール
            info(19) = cmb053MEN130F010.Text '入院前の退院時での状態‐車いす移乗
            info(20) = txt056MEN130F010.Text '入院前の退院時での状態（自己記載）
            info(21) = txt058MEN130F010.Text '入院前の退院時での状態（レセプト電算）
            info(22) = cmb060MEN130F010.Text '経過‐頭部ＣＴ/ＭＲＩ（担当医記載）
            info(23) = cmb063MEN130F010.Text '経過‐頭痛（担当医記載）
            info(24) = cmb065MEN130F010.Text '経過‐意識障害（担当医記載）
            info(25) = num067MEN130F010.Text '体温（担当医記載）
            info(26) = txt069MEN130F010.Text '症候１（自己記載）
            info(27) = txt071MEN130F010.Text '症候１（自己記載）
            info(28) = num073MEN130F010.Text '体温（自己記載)
            info(29) = num076MEN130F010.Text '呼吸数（自己記載)
            info(30) = cmb079MEN130F010.Text '経過‐嘔吐（担当医記載）
            info(31) = cmb082MEN130F010.Text '経過‐嚥下障害（担当医記載）
            info(32) = cmb085MEN130F010.Text '経過‐食事摂取量（担当医記載）
            info(33) = cmb088MEN130F010.Text '経過‐傾眠（担当医記載）
            info(34) = cmb091MEN130F010.Text '現在の妊娠の有無（自己記載)
            info(35) = num094MEN130F010.Text '入院時の妊娠週数（自己記載)
            info(36) = cmb096MEN130F010.Text '入院中の状態‐麻酔実施（担当医記載）
            info(37) = num099MEN130F010.Text '収縮期（自己記載)
            info(38) = num102MEN130F010.Text '拡張期（自己記載)
            info(39) = num105MEN130F010.Text 'ＪＣＳ（担当医記載）
            info(40) = num110MEN130F010.Text 'ＧＣＳ（自己記載）'
            info(41) = txt112MEN130F010.Text 'ＧＣＳ詳細（自己記載）'
            info(42) = cmb114MEN130F010.Text '入院中の状態‐意識レベル
            info(43) = txt117MEN130F010.Text '入院中の状態‐意識レベル（自己記載）
            info(44) = num119MEN130F010.Text '入院中最高体温
            info(45) = num122MEN130F010.Text '入院中314体温（割合）
            info(46) = cmb125MEN130F010.Text '入院中314体温（有無）
            info(47) = cmb127MEN130F010.Text '入院中の状態‐寸詰まり緯編
            info(48) = cmb129MEN130F010.Text '入院中の状態‐誤嚥緯編
            info(49) = cmb131MEN130F010.Text '入院中の状態‐食事摂取量405c緯編
            info(50) = cmb133MEN130F010.Text '入院中の状態‐水分・食欲低下緯編
            info(51) = cmb135MEN130F010.Text '入院中の状態‐入院中発熱
            info(52) = cmb137MEN130F010.Text '入院前後の意識障害の有無

            ' The connection and its transaction live only inside this Using; each exit path below
            ' commits, rolls back and returns False, or rolls back and rethrows before the
            ' connection is disposed.
            Using DB As New clsDB(ctlConfigData, False)
                DB.ctlTran(clsDB.TRAN_SW.Tran_Begin, False)
                Try
                    ' logic is disposed before the commit, so the commit and the updFlg reset run
                    ' only after the delete and any add have finished.
                    Using logic As New XSP.clsMTI_DPC

                        ' 更新処理
                        i = logic.delDPCInfo(DB, PatientNo, pHspDate, pDeptCode, pModelYear)

                        ' In delete mode the delete above is the whole change and the code goes
                        ' straight to commit.
                        If updFlg <> clsMENCOMMON.Enum_UpdFlg.eDelete Then
                            ' addDPCInfo also takes the admission history number, discharge date
                            ' and user ID; a return of 0 aborts the transaction, so the delete
                            ' above is undone as well.
                            i = logic.addDPCInfo(DB, PatientNo, HspHistoryNo, pHspDate, pOutHspDate, pDeptCode, pModelYear, info, _userID)

                            ' データの追加に失敗した場合
                            If i = 0 Then
                                ' ロールバック
                                If DB.statTran() Then
                                    ' Rollback is issued only when statTran reports an open
                                    ' transaction.
                                    DB.ctlTran(clsDB.TRAN_SW.Tran_Rollback, False)
                                End If

                                ' Returning False leaves updFlg unchanged, so the pending update
                                ' or delete state is kept.
                                Return False
                            End If
                        End If

                    End Using

                    ' コミット
                    DB.ctlTran(clsDB.TRAN_SW.Tran_Commit, False)
                    ' Reset only after a successful commit, marking the screen as having nothing
                    ' pending.
                    updFlg = clsMENCOMMON.Enum_UpdFlg.eInit

                    Return True
                Catch ex As Exception
                    ' ロールバック
                    If DB.statTran() Then
                        ' Same guarded rollback as above, then the original exception is rethrown
                        ' to the caller unchanged.
                        DB.ctlTran(clsDB.TRAN_SW.Tran_Rollback, False)
                    End If
                    Throw
                End Try
            End Using

        Catch ex As Exception
            ' Errors from reading the controls or opening the connection propagate unchanged; the
            ' Finally only releases the array.
            Throw
        Finally
            info = Nothing
        End Try

    End Function
#End Region

#Region "入力チェック処理"
    ''' <summary>
    ''' [入力チェック]ボタン押下時の入力チェック</summary>
    ''' <returns>Boolean型</returns>
    ''' <remarks></remarks>
    ''' <create></create>
    Private Function chkInput() As Boolean
        log(clsSysMst.logLevel.DEBUG, "chkInput", "入力チェック Start")

        ' Each block below appends to the error list instead of returning, so one call reports
        ' every failing field; the result is decided only by getErrCount at the end.
        Try
            Dim checkValue As String      ' チェック対象文字列
            Dim intI As Integer           ' for文カウント
            Dim strBuf As String          ' チェック時の文字退避領域

            ' 【年齢】

            If Not String.IsNullOrEmpty(num009MEN130F010.Text) Then
                ' Age is checked on DblValue and accepts 500 through 4599.x; 499 or 4600 adds
                ' E0021, while 4599.9 passes.
                If CBool(num009MEN130F010.DblValue < 500 OrElse num009MEN130F010.DblValue >= 4600) Then
                    addErrList("E0021", num009MEN130F010.Name, lbl008MEN130F010.Text, New String() {"500未満もしくは4600以上の数字", Nothing})
                End If
            End If

            ' cmmVal is shared by the admission and discharge state range checks and is
            ' overwritten by each TryParse.
            Dim cmmVal As Decimal

            ' 【入院時状態】
            ' 入力チェック
            '    ０：危篤状態
            '    １：中等症以上（重症を含む）
            '    2：軽症
            '    3：その他
            '    A：疑い
            '    I：改善状態
            '    R：再発状態
            If Decimal.TryParse(txt016MEN130F010.Text, cmmVal) Then
                ' Only text that parses as a decimal is range-checked, so "12A" skips this and
                ' goes to the character check. The two checks are independent: "400" fails here
                ' with E0029 and again below because 4 is not allowed, giving two errors for the
                ' one field.
                If CBool(cmmVal < 0 OrElse cmmVal > 300) Then
                    addErrList("E0029", txt016MEN130F010.Name, lbl015MEN130F010.Text, New String() {"数値", "0～300の値", Nothing})
                End If
            End If
            If Not String.IsNullOrEmpty(txt016MEN130F010.Text) Then
                checkValue = txt016MEN130F010.Text
                ' Scans one character at a time; the first disallowed character adds a single
                ' E0021 and Exit For stops the scan, so "AXY" yields one error, not two.
                For intI = 0 To checkValue.Length - 1
                    strBuf = checkValue.Substring(intI, 1)
                    If strBuf = "0" OrElse _
                        strBuf = "1" OrElse _
                        strBuf = "2" OrElse _
                        strBuf = "3" OrElse _
                        strBuf = "A" OrElse _
                        strBuf = "I" OrElse _
                        strBuf = "R" Then
                        Continue For
                    End If
                    addErrList("E0021", txt016MEN130F010.Name, lbl015MEN130F010.Text, New String() {"0～3、A、I、R以外のもの", Nothing})
                    Exit For
                Next

            End If

            ' 【退院時状態】
            ' 入力チェック
            '    ０：死亡　
            '    １：中等症以上（重症を含む）
            '    2：軽症
            '    3：その他
            '    A：疑い
            '    I：改善状態
            '    R：再発状態
            If Decimal.TryParse(txt018MEN130F010.Text, cmmVal) Then
                ' Same decimal range check as the admission state, reported against the discharge
                ' label.
                If CBool(cmmVal < 0 OrElse cmmVal > 300) Then
                    addErrList("E0029", txt018MEN130F010.Name, lbl017MEN130F010.Text, New String() {"数値", "0～300の値", Nothing})
                End If
            End If
            If Not String.IsNullOrEmpty(txt018MEN130F010.Text) Then
                checkValue = txt018MEN130F010.Text
                ' Same allowed set 0 to 3, A, I, R as the admission state, with the same
                ' one-error-per-field scan.
                For intI = 0 To checkValue.Length - 1
                    strBuf = checkValue.Substring(intI, 1)
                    If strBuf = "0" OrElse _
                        strBuf = "1" OrElse _
                        strBuf = "2" OrElse _
                        strBuf = "3" OrElse _
                        strBuf = "A" OrElse _
                        strBuf = "I" OrElse _
                        strBuf = "R" Then
                        Continue For
                    End If
                    addErrList("E0021", txt018MEN130F010.Name, lbl017MEN130F010.Text, New String() {"0～3、A、I、R以外のもの", Nothing})
                    Exit For
                Next

            End If

            ' 【死亡原因】
            ' 入力チェック
            '    ０，１，２，３，９の組み合わせによる数字１０桁
            If Not String.IsNullOrEmpty(txt020MEN130F010.Text) Then
                checkValue = txt020MEN130F010.Text
                ' Length must be exactly 10; a wrong length and a bad character add the same
                ' E0020. "0123901239" passes, while "0123401234" stops at the 4.
                If checkValue.Length = 10 Then
                    For intI = 0 To checkValue.Length - 1
                        strBuf = checkValue.Substring(intI, 1)
                        If strBuf = "0" OrElse _
                            strBuf = "1" OrElse _
                            strBuf = "2" OrElse _
                            strBuf = "3" OrElse _
                            strBuf = "9" Then
                            Continue For
                        End If
                        addErrList("E0020", txt020MEN130F010.Name, lbl019MEN130F010.Text, New String() {"0～3,9の10桁を入力", Nothing})
                        Exit For
                    Next
                Else
                    addErrList("E0020", txt020MEN130F010.Name, lbl019MEN130F010.Text, New String() {"0～3,9の10桁を入力", Nothing})
                End If
            End If

            ' 【死因－１０６４（例）】
            ' 入力チェック
            '    ０，１，２，３，９の組み合わせによる数字１０桁
            If Not String.IsNullOrEmpty(txt022MEN130F010.Text) Then
                checkValue = txt022MEN130F010.Text
                ' Same 10-character rule and messages applied to the second cause field.
                If checkValue.Length = 10 Then
                    For intI = 0 To checkValue.Length - 1
                        strBuf = checkValue.Substring(intI, 1)
                        If strBuf = "0" OrElse _
                            strBuf = "1" OrElse _
                            strBuf = "2" OrElse _
                            strBuf = "3" OrElse _
                            strBuf = "9" Then
                            Continue For
                        End If
                        addErrList("E0020", txt022MEN130F010.Name, lbl021MEN130F010.Text, New String() {"0～3,9の10桁を入力", Nothing})
                        Exit For
                    Next
                Else
                    addErrList("E0020", txt022MEN130F010.Name, lbl021MEN130F010.Text, New String() {"0～3,9の10桁を入力", Nothing})
                End If
            End If

            ' 【入院前の状態 退院時の状態】
            ' 入力チェック
            '    1,2,3の組み合わせによる数字5桁
            If Not String.IsNullOrEmpty(txt056MEN130F010.Text) Then
                checkValue = txt056MEN130F010.Text
                ' Exactly five characters, each 1, 2 or 3; "12312" passes, and "1231" fails on
                ' length alone.
                If checkValue.Length = 5 Then
                    For intI = 0 To checkValue.Length - 1
                        strBuf = checkValue.Substring(intI, 1)
                        If strBuf = "1" OrElse _
                            strBuf = "2" OrElse _
                            strBuf = "3" Then
                            Continue For
                        End If
                        addErrList("E0020", txt056MEN130F010.Name, lbl055MEN130F010.Text, New String() {"1,2,3の5桁を入力", Nothing})
                        Exit For
                    Next
                Else
                    addErrList("E0020", txt056MEN130F010.Name, lbl055MEN130F010.Text, New String() {"1,2,3の5桁を入力", Nothing})
                End If
            End If

            ' 【入院前の状態 退院時の状態】
            ' 入力チェック
            '    ０～２７
            Dim valInt32 As Integer
            If Not String.IsNullOrEmpty(txt058MEN130F010.Text) Then
                ' Integer.TryParse rejects decimals and text outside Int32, so "1.5" adds the same
                ' E0020 as the out-of-range "28"; 0 and 27 both pass.
                If Integer.TryParse(txt058MEN130F010.Text, valInt32) Then
                    If CBool(valInt32 < 0 OrElse valInt32 > 27) Then
                        addErrList("E0020", txt058MEN130F010.Name, lbl057MEN130F010.Text, New String() {"0～27を入力", Nothing})
                    End If
                Else
                    addErrList("E0020", txt058MEN130F010.Name, lbl057MEN130F010.Text, New String() {"0～27を入力", Nothing})
                End If
            End If

            ' 【体温】
            ' 入力チェック
            '    入手する数値の範囲
            If Not String.IsNullOrEmpty(num067MEN130F010.Text) Then
                ' Body temperature must lie within 0 to 100 inclusive on DblValue.
                If CBool(num067MEN130F010.DblValue < 0 OrElse num067MEN130F010.DblValue > 100) Then
                    addErrList("E0020", num067MEN130F010.Name, lbl066MEN130F010.Text, New String() {"0～100を入力", Nothing})
                End If
            End If

            ' 【現在の妊娠の有無】
            If cmb091MEN130F010.Enabled AndAlso cmb091MEN130F010.Text = "1" Then
                ' Weeks become required only when the pregnancy combo is enabled and set to "1"
                ' and the weeks box is itself enabled; a disabled weeks box is never flagged.
                If num094MEN130F010.Enabled = True AndAlso _
                   String.IsNullOrEmpty(num094MEN130F010.Text) = True Then
                    addErrList("E0016", num094MEN130F010.Name, lbl093MEN130F010.Text, New String() {"現在の妊娠の有無が「有」になっているのに入院時の妊娠週数", Nothing})
                End If
            End If
            If num094MEN130F010.Enabled = True AndAlso _
               String.IsNullOrEmpty(num094MEN130F010.Text) = False Then
                ' An entered weeks value in an enabled box must lie within 1 to 45 whether or not
                ' the pregnancy combo is set; 0 fails and 45 passes. An empty required box gets
                ' only the E0016 above.
                If CBool(num094MEN130F010.DblValue < 1 OrElse num094MEN130F010.DblValue > 45) Then
                    addErrList("E0020", num094MEN130F010.Name, lbl093MEN130F010.Text, New String() {"1～45を入力", Nothing})
                End If

            End If

            ' 【ＪＣＳ】
            ' 入力チェック
            '    入手する数値の範囲
            If Not String.IsNullOrEmpty(num105MEN130F010.Text) Then
                ' Same 0 to 100 inclusive range as body temperature.
                If CBool(num105MEN130F010.DblValue < 0 OrElse num105MEN130F010.DblValue > 100) Then
                    addErrList("E0020", num105MEN130F010.Name, lbl104MEN130F010.Text, New String() {"0～100を入力", Nothing})
                End If
            End If

            ' 入力チェック
            '    入手する数値の範囲
            If Not String.IsNullOrEmpty(num110MEN130F010.Text) Then
                ' Same 0 to 100 inclusive range, reported against the label lbl109MEN130F010.
                If CBool(num110MEN130F010.DblValue < 0 OrElse num110MEN130F010.DblValue > 100) Then
                    addErrList("E0020", num110MEN130F010.Name, lbl109MEN130F010.Text, New String() {"0～100を入力", Nothing})
                End If
            End If

            ' 入力チェック
            If Not String.IsNullOrEmpty(txt117MEN130F010.Text) Then
                checkValue = txt117MEN130F010.Text
                ' Exactly three characters, each 1 through 6; "456" passes, while "457" stops at
                ' the 7 and adds one E0020.
                If checkValue.Length = 3 Then
                    For intI = 0 To checkValue.Length - 1
                        strBuf = checkValue.Substring(intI, 1)
                        If strBuf = "1" OrElse _
                            strBuf = "2" OrElse _
                            strBuf = "3" OrElse _
                            strBuf = "4" OrElse _
                            strBuf = "5" OrElse _
                            strBuf = "6" Then
                            Continue For
                        End If
                        addErrList("E0020", txt117MEN130F010.Name, lbl116MEN130F010.Text, New String() {"1～6の3桁を入力", Nothing})
                        Exit For
                    Next
                Else
                    addErrList("E0020", txt117MEN130F010.Name, lbl116MEN130F010.Text, New String() {"1～6の3桁を入力", Nothing})
                End If

            End If

            ' エラーメッセージが１件でもある場合
            If getErrCount() > 0 Then

                ' Any queued error makes the whole check fail, including fields that passed.
                Return False
            End If

            Return True
        Catch ex As Exception
            Throw
        End Try
    End Function

#End Region

#Region "総入力項目数と変更のあった項目数の比較"
    ''' <summary>
    ''' [総入力項目数と変更のあった項目数の比較]行う</summary>
    ''' <remarks></remarks>
    ''' <create></create>
    Private Function chkUpdate() As Boolean
        log(clsSysMst.logLevel.DEBUG, "chkUpdate", "入力値変更チェック Start")

        Dim i As Integer

        Dim val As String()
        ' Sized to 100 like info in updDPCInfo, so index i lines up with dpcInfo(i).
        val = New String(99) {}

        Try
            ' Slots 53 to 99 are set to String.Empty rather than left Nothing; VB string
            ' comparison treats Nothing and empty as equal, so those slots count as changed only
            ' if dpcInfo holds non-empty text there.
            For i = 0 To val.GetUpperBound(0)
                val(i) = String.Empty
            Next i
            ' Same control-to-index mapping as updDPCInfo; a control added to one list must go in
            ' the same slot in the other and in dpcInfo.
            val(0) = cmb006MEN130F010.Text
            val(1) = num009MEN130F010.Text
            val(2) = num012MEN130F010.Text
            val(3) = num014MEN130F010.Text
            val(4) = txt016MEN130F010.Text
            val(5) = txt018MEN130F010.Text
            val(6) = txt020MEN130F010.Text
            val(7) = txt022MEN130F010.Text
            val(8) = cmb024MEN130F010.Text
            val(9) = cmb027MEN130F010.Text
            val(10) = cmb030MEN130F010.Text
            val(11) = cmb032MEN130F010.Text
            val(12) = cmb034MEN130F010.Text
            val(13) = cmb036MEN130F010.Text
            val(14) = cmb038MEN130F010.Text
            val(15) = cmb041MEN130F010.Text
            val(16) = cmb044MEN130F010.Text
            val(17) = cmb047MEN130F010.Text
            val(18) = cmb050MEN130F010.Text
            val(19) = cmb053MEN130F010.Text
            val(20) = txt056MEN130F010.Text
            val(21) = txt058MEN130F010.Text
            val(22) = cmb060MEN130F010.Text
            val(23) = cmb063MEN130F010.Text
            val(24) = cmb065MEN130F010.Text
            val(25) = num067MEN130F010.Text
            val(26) = txt069MEN130F010.Text
            val(27) = txt071MEN130F010.Text
            val(28) = num073MEN130F010.Text
            val(29) = num076MEN130F010.Text
            val(30) = cmb079MEN130F010.Text
            val(31) = cmb082MEN130F010.Text
            val(32) = cmb085MEN130F010.Text
            val(33) = cmb088MEN130F010.Text
            val(34) = cmb091MEN130F010.Text
            val(35) = num094MEN130F010.Text
            val(36) = cmb096MEN130F010.Text
            val(37) = num099MEN130F010.Text
            val(38) = num102MEN130F010.Text
            val(39) = num105MEN130F010.Text
            val(40) = num110MEN130F010.Text
            val(41) = txt112MEN130F010.Text
            val(42) = cmb114MEN130F010.Text
            val(43) = txt117MEN130F010.Text
            val(44) = num119MEN130F010.Text
            val(45) = num122MEN130F010.Text
            val(46) = cmb125MEN130F010.Text
            val(47) = cmb127MEN130F010.Text
            val(48) = cmb129MEN130F010.Text
            val(49) = cmb131MEN130F010.Text
            val(50) = cmb133MEN130F010.Text
            val(51) = cmb135MEN130F010.Text
            val(52) = cmb137MEN130F010.Text

            ' Compares slot by slot and returns True at the first difference; dpcInfo must have at
            ' least 100 elements or the loop throws. For example, if only the weight box was
            ' edited, the loop returns at i = 2.
            For i = 0 To val.GetUpperBound(0)
                If val(i) <> dpcInfo(i) Then
                    Return True '値が変更されている場合は本チェックを終了する
                End If
            Next i

        Catch ex As Exception
            Throw
        Finally
            val = Nothing
        End Try

        ' Reached only when all 100 slots match, meaning nothing on the screen was edited.
        Return False
    End Function
#End Region

End Class
