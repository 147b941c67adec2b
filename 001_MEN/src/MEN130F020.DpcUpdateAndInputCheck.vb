' Gathers the DPC entry fields of form MEN130F020 into a 100-slot string array, validates them,
' detects edits and saves them in one database transaction. chkInput queues every problem through
' addErrList and then decides its result from getErrCount. chkUpdate compares the same slot layout
' with dpcInfo to see whether anything changed. updDPCInfo deletes the stored row for the patient,
' admission date, department and pModelYear & pChildNum key, inserts the new values unless updFlg
' is eDelete, commits, and resets updFlg to eInit. Slots 0–53 and 80–83 must map to the same
' controls in updDPCInfo and chkUpdate, because dpcInfo is compared by index alone.
Option Explicit On
Option Strict On

Imports XCM
Imports MEN.clsMENCOMMON
Imports XSP

Partial Public Class MEN130F020
    Inherits MEN000F030

#Region "変数宣言"

#End Region

#Region "Event"
#End Region

#Region "ボタン制御"
#End Region

#Region "DB接続メソッド"
    ''--------------------------------------------------------------------------------------
    ''　メソッド名　：updDPCInfo
    ''--------------------------------------------------------------------------------------
    ''　機能　：DPC情報の更新処理
    ''--------------------------------------------------------------------------------------
    ''　戻り値　：
    ''　機能　：true　：　正常終了,false   ：　異常終了
    ''--------------------------------------------------------------------------------------
    ''　備考　：
    ''--------------------------------------------------------------------------------------
    Private Function updDPCInfo() As Boolean

        ' ログ
        log(clsSysMst.logLevel.logTRACE, "updDPCInfo", "ＤＰＣ情報の更新 Start")

        Dim rtInt As Integer = 0        '戻り値
        ' Assigning the function name sets the return value up front, so the early Exit Function
        ' after a zero-row insert and any path that leaves before the commit report False.
        updDPCInfo = False
        Dim bufDPCInfo As String()

        ' ReDim(99) gives indices 0–99. Only 0–53 and 80–83 are filled below, so the other slots
        ' reach addDPCInfo as Nothing.
        ReDim bufDPCInfo(99)

        Dim dbMain As clsDB
        Dim clsInsetDpc As clsMTI_DPC

        Try
            'DPC情報のセット
            bufDPCInfo(80) = cmb005MEN130F020.Text   'DPC優先度
            ' Slots 80–83 hold the priority, purpose and case-class combos, apart from the block
            ' that starts at 0.
            bufDPCInfo(81) = cmb008MEN130F020.Text   '手術優先度
            bufDPCInfo(82) = cmb011MEN130F020.Text   'DPC治療目的
            bufDPCInfo(83) = cmb014MEN130F020.Text   '科症例区分

            ' Slots 0–53 take the remaining fields. The index, not the control name, fixes where
            ' each value lands, and chkUpdate fills the same indices from the same controls, so
            ' moving a field here means moving it there too.
            bufDPCInfo(0) = cmb020MEN130F020.Text '現在の妊娠の有無
            bufDPCInfo(1) = num023MEN130F020.Text '現在の妊娠の時期
            bufDPCInfo(2) = num026MEN130F020.Text '総子ども数(帝王切開歴)
            bufDPCInfo(3) = num028MEN130F020.Text '帝王切開 ○子宮上下
            bufDPCInfo(4) = txt030MEN130F020.Text '既往歴
            bufDPCInfo(5) = txt032MEN130F020.Text '併存症
            bufDPCInfo(6) = txt034MEN130F020.Text '1合併症1
            bufDPCInfo(7) = txt036MEN130F020.Text '1合併症２
            bufDPCInfo(8) = cmb038MEN130F020.Text '意識レベル
            bufDPCInfo(9) = cmb041MEN130F020.Text '既往歴(精神疾患)
            bufDPCInfo(10) = cmb044MEN130F020.Text '心病歴
            bufDPCInfo(11) = cmb046MEN130F020.Text '喘息
            bufDPCInfo(12) = cmb048MEN130F020.Text '内分泌疾患①
            bufDPCInfo(13) = cmb050MEN130F020.Text '内分泌疾患②
            bufDPCInfo(14) = cmb052MEN130F020.Text '腎臓疾患
            bufDPCInfo(15) = cmb055MEN130F020.Text '既往に肝障害
            bufDPCInfo(16) = cmb058MEN130F020.Text '既往に出血障害
            bufDPCInfo(17) = cmb061MEN130F020.Text '既往に自己免疫
            bufDPCInfo(18) = cmb064MEN130F020.Text '感染性疾患
            bufDPCInfo(19) = cmb067MEN130F020.Text '認知症の有無
            bufDPCInfo(20) = txt070MEN130F020.Text '強度行動障害判定スコア
            bufDPCInfo(21) = txt072MEN130F020.Text '看護や介護の必要度の点数
            bufDPCInfo(22) = cmb074MEN130F020.Text '重症度
            bufDPCInfo(23) = cmb077MEN130F020.Text '看護必要度
            bufDPCInfo(24) = cmb079MEN130F020.Text '再入院の有無
            bufDPCInfo(25) = num081MEN130F020.Text '当該疾患の負担率
            bufDPCInfo(26) = txt083MEN130F020.Text '並存症 継続コード
            bufDPCInfo(27) = txt085MEN130F020.Text '１合併症 継続コード
            bufDPCInfo(28) = num087MEN130F020.Text '２合併症 入院コード
            bufDPCInfo(29) = num090MEN130F020.Text '２合併症 入院コード
            bufDPCInfo(30) = cmb093MEN130F020.Text '1再入院理由
            bufDPCInfo(31) = cmb096MEN130F020.Text '2再入院理由
            bufDPCInfo(32) = cmb099MEN130F020.Text '3再入院理由
            bufDPCInfo(33) = cmb102MEN130F020.Text '4再入院理由
            bufDPCInfo(34) = cmb105MEN130F020.Text '5再入院理由
            bufDPCInfo(35) = num108MEN130F020.Text '現在の妊娠週数
            bufDPCInfo(36) = cmb110MEN130F020.Text '脳血管疾患
            bufDPCInfo(37) = num113MEN130F020.Text '股関節脱臼
            bufDPCInfo(38) = num116MEN130F020.Text '妊娠糖尿病
            bufDPCInfo(39) = num119MEN130F020.Text '当院の計画 DPC7桁以外
            bufDPCInfo(40) = num124MEN130F020.Text '分娩時平均年齢
            bufDPCInfo(41) = txt126MEN130F020.Text '不定の場合理由
            bufDPCInfo(42) = cmb128MEN130F020.Text '母体の主要な診断群
            bufDPCInfo(43) = txt131MEN130F020.Text '母体の診療等(7結合)
            bufDPCInfo(44) = num133MEN130F020.Text '分娩平均出血量
            bufDPCInfo(45) = num136MEN130F020.Text '分娩時体位
            bufDPCInfo(46) = cmb139MEN130F020.Text '正常分娩等
            bufDPCInfo(47) = cmb141MEN130F020.Text '予定手術に伴う
            bufDPCInfo(48) = cmb143MEN130F020.Text '自然に破水
            bufDPCInfo(49) = cmb145MEN130F020.Text '食止め、経管栄養
            bufDPCInfo(50) = cmb147MEN130F020.Text '手術施行なし
            bufDPCInfo(51) = cmb149MEN130F020.Text '当該疾患の保険
            bufDPCInfo(52) = cmb151MEN130F020.Text '当院の計画 DPC7桁
            bufDPCInfo(53) = cmb154MEN130F020.Text '他院の計画 DPC7桁

            ' The connection is built before any transaction is opened, so a failure here raises
            ' before there is anything to roll back.
            dbMain = New clsDB(clsSysMst.ctlConfigData, False)
            ' The Using disposes the connection on every way out: normal return, the Exit Function
            ' after a failed insert, and a rethrown exception.
            Using dbMain
                ''トランザクション開始
                dbMain.ctlTran(clsDB.CTL.START, False)

                ' The inner Try sits inside the Using so a rollback can still run on the live
                ' connection before disposal.
                Try
                    clsInsetDpc = New clsMTI_DPC()

                    ' The delete runs in every update mode, so eDelete mode ends up only removing
                    ' the row. Its row count in rtInt is overwritten by the insert and never
                    ' tested, so a delete that removes nothing does not stop the insert.
                    Using clsInsetDpc

                        'dpc情報の削除処理
                        rtInt = clsInsetDpc.delDPCInfo(dbMain, _
                                             PatientNo, _
                                             pHspDate, _
                                             pDeptCode, _
                                             pModelYear & pChildNum)

                        '削除選択以外は登録する。
                        If updFlg <> Enum_UpdFlg.eDelete Then
                            'DPC情報を登録する。
                            rtInt = clsInsetDpc.addDPCInfo(dbMain, _
                                                          PatientNo, _
                                                          HspHistoryNo, _
                                                          pHspDate, _
                                                          pOutHspDate, _
                                                          pDeptCode, _
                                                          pModelYear & pChildNum, _
                                                          bufDPCInfo, _
                                                          _userID)

                            '登録件数が0件の場合はロールバックする
                            If rtInt = 0 Then

                                ''ロールバック
                                If dbMain.statTran() Then
                                    ' Rollback is issued only when statTran returns True, which
                                    ' avoids calling ROLLBACK when no transaction is reported as
                                    ' open.
                                    dbMain.ctlTran(clsDB.CTL.ROLLBACK, False)
                                End If
                                ' Leaving here skips the commit and the updFlg reset, so the
                                ' caller sees False and the flag keeps its current mode for a
                                ' retry.
                                Exit Function

                            End If
                        End If
                    End Using

                    ''コミット
                    dbMain.ctlTran(clsDB.CTL.COMMIT, False)

                    ' Returning updFlg to eInit after the commit means a later save starts from
                    ' the initial mode rather than repeating the delete or insert decision.
                    updFlg = Enum_UpdFlg.eInit

                    ' True is set only after COMMIT returns without an exception.
                    updDPCInfo = True

                Catch ex As Exception
                    ' Any exception from the delete, the insert or the commit lands here. The
                    ' transaction is rolled back first, then the same exception is rethrown to the
                    ' caller.
                    If dbMain.statTran() Then
                        ''ロールバック
                        dbMain.ctlTran(clsDB.CTL.ROLLBACK, False)
                    End If
                    Throw
                End Try
            End Using

        Catch ex As Exception
            ' The outer handler only rethrows. It exists so the Finally below clears the buffer on
            ' the error path as well.
            Throw
        Finally
            ' Releases the array reference whether the method returns or throws.
            bufDPCInfo = Nothing
        End Try

    End Function
#End Region


#Region "入力チェック"
    ''--------------------------------------------------------------------------------------
    ''　メソッド名　：chkInput
    ''--------------------------------------------------------------------------------------
    ''　機能　：入力チェック処理
    ''--------------------------------------------------------------------------------------
    ''　戻り値　：
    ''　機能　：true　：　入力エラーなし,false   ：　入力エラーあり
    ''--------------------------------------------------------------------------------------
    ''　備考　：
    ''--------------------------------------------------------------------------------------
    Private Function chkInput() As Boolean

        ' ログ
        log(clsSysMst.logLevel.logTRACE, "chkInput", "入力チェック Start")

        ' One Decimal is reused by both 0–300 range checks; each TryParse overwrites it before it
        ' is read.
        Dim tmpDecimal As Decimal
        ' The loop counter is shared by every character scan below; each For resets it to 0.
        Dim i As Integer

        Try

            '【現在の妊娠の有無】
            'チェック①：値が未入力の場合、Ｅ００１エラー
            If cmb020MEN130F020.Enabled AndAlso _
                String.IsNullOrEmpty(Me.cmb020MEN130F020.Text) Then
                ' The required check applies only while the combo is enabled, so a disabled
                ' pregnancy field never raises E0001.
                addErrList("E0001", cmb020MEN130F020.Name, lbl019MEN130F020.Text, Nothing)
            End If

            '【現在の妊娠の時期】
            'チェック：値が500未満もしくは4600以上の場合、Ｅ０２１エラー
            If String.IsNullOrEmpty(Me.num023MEN130F020.Text) = False Then
                ' Checked only when text is present. For example, 499 fails, 500 passes, 4599
                ' passes and 4600 fails, because the upper bound is exclusive.
                If num023MEN130F020.DblValue < 500 OrElse _
                   num023MEN130F020.DblValue >= 4600 Then

                    addErrList("E0021", num023MEN130F020.Name, lbl022MEN130F020.Text, _
                               New String() {"500未満もしくは4600以上の数字", Nothing})
                End If
            End If


            '【既往歴】
            'チェック①：値が未入力の場合、Ｅ００１エラー
            If String.IsNullOrEmpty(txt030MEN130F020.Text) Then
                ' This field is required whether or not its control is enabled. An empty value
                ' gets E0001, and the later checks then skip it because TryParse fails and the
                ' character scan needs non-empty text.
                addErrList("E0001", txt030MEN130F020.Name, lbl029MEN130F020.Text, Nothing)
            End If

            'チェック②：0未満または300を超える値の場合、Ｅ０２９エラー
            If Decimal.TryParse(txt030MEN130F020.Text, tmpDecimal) Then
                ' The range check runs only when the whole text parses as a decimal. "301" gives
                ' E0029. "12A" does not parse, so it skips this check and is caught by the
                ' character scan below. "-1" parses and fails the range, and its "-" also fails
                ' the scan, so one field can queue both errors.
                If tmpDecimal < 0 OrElse _
                   tmpDecimal > 300 Then

                    addErrList("E0029", txt030MEN130F020.Name, lbl029MEN130F020.Text, _
                               New String(2) {"数値", "0～300の値", Nothing})
                End If
            End If

            '既往歴の入力文字チェック
            If String.IsNullOrEmpty(txt030MEN130F020.Text) = False Then
                Dim tmpString As String = txt030MEN130F020.Text

                '0～3、A、I、R以外のものが入力されていた場合、Ｅ０２１エラー
                For i = 0 To tmpString.Length - 1
                    Select Case tmpString.Substring(i, 1)
                        Case "0", "1", "2", "3", "A", "I", "R"
                        Case Else
                            addErrList("E0021", txt030MEN130F020.Name, lbl029MEN130F020.Text, _
                                       New String() {"0～3、A、I、R以外のもの", Nothing})
                            Exit For
                    End Select
                Next i
            End If

            '【併存症】
            'チェック①：0未満または300を超える値の場合、Ｅ０２９エラー
            If Decimal.TryParse(txt032MEN130F020.Text, tmpDecimal) Then
                ' This field has the same range and character rules as the one above but no
                ' required check, so an empty value passes.
                If tmpDecimal < 0 OrElse _
                   tmpDecimal > 300 Then

                    addErrList("E0029", txt032MEN130F020.Name, lbl031MEN130F020.Text, _
                               New String(2) {"数値", "0～300の値", Nothing})
                End If
            End If

            '併存症の入力文字チェック
            If String.IsNullOrEmpty(txt032MEN130F020.Text) = False Then
                Dim tmpString As String = txt032MEN130F020.Text

                '0～3、A、I、R以外のものが入力されていた場合、Ｅ０２１エラー
                For i = 0 To tmpString.Length - 1
                    Select Case tmpString.Substring(i, 1)
                        Case "0", "1", "2", "3", "A", "I", "R"
                        Case Else
                            addErrList("E0021", txt032MEN130F020.Name, lbl031MEN130F020.Text, _
                                       New String() {"0～3、A、I、R以外のもの", Nothing})
                            Exit For
                    End Select
                Next i
            End If


            '【1合併症1】
            'チェック：入力桁数が10桁でない場合、またはすべてが0～3、もしくは9でない場合、Ｅ０２０エラー
            If String.IsNullOrEmpty(txt034MEN130F020.Text) = False Then
                Dim tmpString As String = txt034MEN130F020.Text
                ' Exactly ten characters are needed before the scan runs, and any other length
                ' goes straight to the Else. "0123901239" passes, "01234" fails on length, and
                ' "0123401239" fails on the "4". The error is labelled with the button's text, not
                ' a label's.
                If tmpString.Length = 10 Then

                    'すべての文字が0～3、もしくは9のどれでもないキャラがいる場合エラーとする。
                    For i = 0 To tmpString.Length - 1

                        Select Case tmpString.Substring(i, 1)
                            Case "0", "1", "2", "3", "9"
                            Case Else
                                addErrList("E0020", txt034MEN130F020.Name, btn033MEN130F020.Text, _
                                                            New String() {"0～3,9の10桁を入力", Nothing})
                                Exit For

                        End Select
                    Next i
                Else
                    addErrList("E0020", txt034MEN130F020.Name, btn033MEN130F020.Text, _
                                                New String() {"0～3,9の10桁を入力", Nothing})
                End If

            End If

            '【1合併症2】
            'チェック：入力桁数が10桁でない場合、またはすべてが0～3、もしくは9でない場合、Ｅ０２０エラー
            If String.IsNullOrEmpty(txt036MEN130F020.Text) = False Then
                'すべての文字が0～3、もしくは9のどれでもないキャラがいる場合エラーとする。
                Dim tmpString As String = txt036MEN130F020.Text
                ' Same ten-character rule from 0–3 and 9, labelled by btn035. Both branches give
                ' the same message, so length and character errors look alike to the user.
                If tmpString.Length = 10 Then

                    For i = 0 To tmpString.Length - 1

                        Select Case tmpString.Substring(i, 1)
                            Case "0", "1", "2", "3", "9"
                            Case Else
                                addErrList("E0020", txt036MEN130F020.Name, btn035MEN130F020.Text, _
                                            New String() {"0～3,9の10桁を入力", Nothing})
                                Exit For

                        End Select
                    Next i
                Else
                    addErrList("E0020", txt036MEN130F020.Name, btn035MEN130F020.Text, _
                                New String() {"0～3,9の10桁を入力", Nothing})
                End If
            End If


            '【強度行動障害判定スコア】
            'チェック①：入力桁数が5桁でない場合、または1,2,3以外の場合、Ｅ０２０エラー
            If String.IsNullOrEmpty(txt070MEN130F020.Text) = False Then

                Dim tmpString As String = txt070MEN130F020.Text
                ' Needs exactly five characters, each 1, 2 or 3. For example, "12321" passes and
                ' "12340" fails at the "4".
                If tmpString.Length = 5 Then
                    For i = 0 To tmpString.Length - 1

                        Select Case tmpString.Substring(i, 1)
                            Case "1", "2", "3"

                            Case Else
                                addErrList("E0020", txt070MEN130F020.Name, lbl069MEN130F020.Text, _
                                                            New String() {"1,2,3の5桁を入力", Nothing})
                                Exit For

                        End Select

                    Next i
                Else
                    addErrList("E0020", txt070MEN130F020.Name, lbl069MEN130F020.Text, _
                                    New String() {"1,2,3の5桁を入力", Nothing})
                End If
            End If

            '【看護や介護の必要度の点数】
            'チェック①：0～27を超える値の場合、Ｅ０２０エラー
            If String.IsNullOrEmpty(txt072MEN130F020.Text) = False Then

                Dim tmpNumber As Integer
                ' Integer.TryParse sends text such as "3.5" or "abc" to the Else, which shows the
                ' same 0～27 message as an out-of-range number like 28.
                If Integer.TryParse(txt072MEN130F020.Text, tmpNumber) Then

                    If tmpNumber < 0 OrElse _
                       tmpNumber > 27 Then

                        addErrList("E0020", txt072MEN130F020.Name, lbl071MEN130F020.Text, _
                                   New String() {"0～27を入力", Nothing})
                    End If

                Else
                    addErrList("E0020", txt072MEN130F020.Name, lbl071MEN130F020.Text, _
                               New String() {"0～27を入力", Nothing})
                End If
            End If

            '【当該疾患の負担率】
            '0～100の範囲内でない場合、Ｅ０２０エラー
            If String.IsNullOrEmpty(num081MEN130F020.Text) = False Then
                ' The bounds are inclusive, so 0 and 100 pass, while -0.1 and 100.1 fail.
                If num081MEN130F020.DblValue < 0 OrElse _
                   num081MEN130F020.DblValue > 100 Then

                    addErrList("E0020", num081MEN130F020.Name, lbl080MEN130F020.Text, _
                               New String() {"0～100を入力", Nothing})
                End If

            End If

            '【現在の妊娠週数】
            '現在の妊娠の有無が「有」になっているのに、現在の妊娠週数が入力されていない場合Ｅ０１６エラー
            If cmb020MEN130F020.Enabled AndAlso _
               cmb020MEN130F020.Text = "1" Then

                ' Cross-field rule: with the pregnancy combo enabled and set to "1", an enabled
                ' but empty week count queues E0016. A disabled week field is never flagged.
                If num108MEN130F020.Enabled AndAlso _
                   String.IsNullOrEmpty(num108MEN130F020.Text) = True Then

                    addErrList("E0016", num108MEN130F020.Name, lbl107MEN130F020.Text, _
                               New String() {"現在の妊娠の有無が「有」になっているのに入院時の妊娠週数", Nothing})
                End If
            End If

            '1～45の範囲内でない場合、Ｅ０２０エラー
            If num108MEN130F020.Enabled AndAlso _
               String.IsNullOrEmpty(num108MEN130F020.Text) = False Then

                ' This runs only for non-empty text, so a missing week gets E0016 above but never
                ' E0020. Values 1 through 45 pass, and 0 or 46 fail.
                If num108MEN130F020.DblValue < 1 OrElse _
                   num108MEN130F020.DblValue > 45 Then

                    addErrList("E0020", num108MEN130F020.Name, lbl107MEN130F020.Text, _
                               New String() {"1～45を入力", Nothing})
                End If

            End If

            '【当該疾患の保険】
            '入力された数値内でない場合、Ｅ０２０エラー
            If String.IsNullOrEmpty(num119MEN130F020.Text) = False Then
                ' Text-guarded 0–100 inclusive range, the same pattern as the burden-rate check.
                If num119MEN130F020.DblValue < 0 OrElse _
                   num119MEN130F020.DblValue > 100 Then

                    addErrList("E0020", num119MEN130F020.Name, lbl118MEN130F020.Text, _
                               New String() {"0～100を入力", Nothing})
                End If
            End If

            '【分娩時平均年齢】
            '入力された数値内でない場合、Ｅ０２０エラー
            If String.IsNullOrEmpty(num124MEN130F020.Text) = False Then
                ' Same inclusive 0–100 bounds, again skipped when the field is empty.
                If num124MEN130F020.DblValue < 0 OrElse _
                   num124MEN130F020.DblValue > 100 Then

                    addErrList("E0020", num124MEN130F020.Name, lbl123MEN130F020.Text, _
                               New String() {"0～100を入力", Nothing})
                End If
            End If

            '【母体の診療内容】
            'チェック①：入力桁数が3桁でない場合、または1,2,3,4,5,6以外の場合、Ｅ０２０エラー
            If String.IsNullOrEmpty(txt131MEN130F020.Text) = False Then

                Dim tmpString As String = txt131MEN130F020.Text

                ' Needs exactly three characters, each 1 through 6. For example, "126" passes,
                ' "127" fails at the "7", and "12" fails on length.
                If tmpString.Length = 3 Then
                    For i = 0 To tmpString.Length - 1

                        Select Case tmpString.Substring(i, 1)
                            Case "1", "2", "3", "4", "5", "6"

                            Case Else
                                addErrList("E0020", txt131MEN130F020.Name, lbl130MEN130F020.Text, _
                                             New String() {"1～6の3桁を入力", Nothing})
                                Exit For

                        End Select

                    Next i
                Else
                    addErrList("E0020", txt131MEN130F020.Name, lbl130MEN130F020.Text, _
                                             New String() {"1～6の3桁を入力", Nothing})
                End If
            End If


            'クリティカルパス、DPCコード（7桁コード）(MSW)【必須】
            '値が未入力の場合、Ｅ００１エラー
            If (String.IsNullOrEmpty(Me.cmb151MEN130F020.Text)) Then
                ' Required whether or not the combo is enabled.
                addErrList("E0001", cmb151MEN130F020.Name, lbl150MEN130F020.Text, Nothing)
            End If
            'クリティカルパス、コード（チェックディジット付き14桁コード）（EF)【必須】
            '値が未入力の場合、Ｅ００１エラー
            If (String.IsNullOrEmpty(Me.cmb154MEN130F020.Text)) Then
                ' Also required without an Enabled guard, so both code combos must be chosen
                ' before the input can pass.
                addErrList("E0001", cmb154MEN130F020.Name, lbl153MEN130F020.Text, Nothing)
            End If

            ' ﾜｰﾆﾝｸﾞがある場合、警告 
            If (getErrCount() > 0) Then
                ' The result comes from getErrCount rather than a local flag, so the checks above
                ' signal failure only by queuing through addErrList. chkInput does not clear that
                ' list itself.
                chkInput = False
                Exit Function
            End If

            ' Reached only when getErrCount returns 0.
            chkInput = True

        Catch ex As Exception
            ' A bare Throw rethrows with the original stack trace.
            Throw
        End Try

    End Function
#End Region

#Region "入力値(DB値)からの変更をチェック"
    ''--------------------------------------------------------------------------------------
    ''　メソッド名　：chkUpdate
    ''--------------------------------------------------------------------------------------
    ''　機能　：入力値が初期表示時(DB登録データ)から変わっているかチェックする
    ''--------------------------------------------------------------------------------------
    ''　戻り値　：Boolean 
    ''　機能　：True:入力値変更あり False:変更なし
    ''--------------------------------------------------------------------------------------
    ''　備考　：DBに登録された値と比較し、差異がある場合はTrueを返す
    ''--------------------------------------------------------------------------------------
    Private Function chkUpdate() As Boolean

        ' ログ
        log(clsSysMst.logLevel.logTRACE, "chkUpdate", "入力値変更チェック Start")

        ' 100 slots mirror the buffer that updDPCInfo builds, so each index lines up with the same
        ' index in dpcInfo.
        Dim bufStr(99) As String

        chkUpdate = False

        Try

            '入力エリアクリア
            For i = 0 To bufStr.GetUpperBound(0)

                ' Unfilled slots become String.Empty. Visual Basic's string = treats Nothing and
                ' "" as equal, so these slots also match dpcInfo entries that were never set.
                bufStr(i) = String.Empty

            Next


            'DPC情報のセット
            bufStr(80) = cmb005MEN130F020.Text   'DPC優先度
            ' The control-to-slot mapping must stay identical to updDPCInfo. A field placed at
            ' different indices in the two methods would always read as changed, or never.
            bufStr(81) = cmb008MEN130F020.Text   '手術優先度
            bufStr(82) = cmb011MEN130F020.Text   'DPC治療目的
            bufStr(83) = cmb014MEN130F020.Text   '科症例区分
            bufStr(0) = cmb020MEN130F020.Text  '現在の妊娠の有無
            bufStr(1) = num023MEN130F020.Text  '現在の妊娠の時期
            bufStr(2) = num026MEN130F020.Text  '総子ども数(帝王切開歴)
            bufStr(3) = num028MEN130F020.Text  '帝王切開 ○子宮上下
            bufStr(4) = txt030MEN130F020.Text  '既往歴
            bufStr(5) = txt032MEN130F020.Text  '併存症
            bufStr(6) = txt034MEN130F020.Text  '1合併症1
            bufStr(7) = txt036MEN130F020.Text  '1合併症２
            bufStr(8) = cmb038MEN130F020.Text  '意識レベル
            bufStr(9) = cmb041MEN130F020.Text  '既往歴(精神疾患)
            bufStr(10) = cmb044MEN130F020.Text  '心病歴
            bufStr(11) = cmb046MEN130F020.Text  '喘息
            bufStr(12) = cmb048MEN130F020.Text  '内分泌疾患①
            bufStr(13) = cmb050MEN130F020.Text  '内分泌疾患②
            bufStr(14) = cmb052MEN130F020.Text  '腎臓疾患
            bufStr(15) = cmb055MEN130F020.Text  '既往に肝障害
            bufStr(16) = cmb058MEN130F020.Text  '既往に出血障害
            bufStr(17) = cmb061MEN130F020.Text  '既往に自己免疫
            bufStr(18) = cmb064MEN130F020.Text  '感染性疾患
            bufStr(19) = cmb067MEN130F020.Text  '認知症の有無
            bufStr(20) = txt070MEN130F020.Text  '強度行動障害判定スコア
            bufStr(21) = txt072MEN130F020.Text  '看護や介護の必要度の点数
            bufStr(22) = cmb074MEN130F020.Text  '重症度
            bufStr(23) = cmb077MEN130F020.Text  '看護必要度
            bufStr(24) = cmb079MEN130F020.Text  '再入院の有無
            bufStr(25) = num081MEN130F020.Text  '当該疾患の負担率
            bufStr(26) = txt083MEN130F020.Text  '並存症 継続コード
            bufStr(27) = txt085MEN130F020.Text  '１合併症 継続コード
            bufStr(28) = num087MEN130F020.Text  '２合併症 入院コード
            bufStr(29) = num090MEN130F020.Text  '２合併症 入院コード
            bufStr(30) = cmb093MEN130F020.Text  '1再入院理由
            bufStr(31) = cmb096MEN130F020.Text  '2再入院理由
            bufStr(32) = cmb099MEN130F020.Text  '3再入院理由
            bufStr(33) = cmb102MEN130F020.Text  '4再入院理由
            bufStr(34) = cmb105MEN130F020.Text  '5再入院理由
            bufStr(35) = num108MEN130F020.Text  '現在の妊娠週数
            bufStr(36) = cmb110MEN130F020.Text  '脳血管疾患
            bufStr(37) = num113MEN130F020.Text  '股関節脱臼
            bufStr(38) = num116MEN130F020.Text  '妊娠糖尿病
            bufStr(39) = num119MEN130F020.Text  '当院の計画 DPC7桁以外
            bufStr(40) = num124MEN130F020.Text  '分娩時平均年齢
            bufStr(41) = txt126MEN130F020.Text  '不定の場合理由
            bufStr(42) = cmb128MEN130F020.Text  '母体の主要な診断群
            bufStr(43) = txt131MEN130F020.Text  '母体の診療等(7結合)
            bufStr(44) = num133MEN130F020.Text  '分娩平均出血量
            bufStr(45) = num136MEN130F020.Text  '分娩時体位
            bufStr(46) = cmb139MEN130F020.Text  '正常分娩等
            bufStr(47) = cmb141MEN130F020.Text  '予定手術に伴う
            bufStr(48) = cmb143MEN130F020.Text  '自然に破水
            bufStr(49) = cmb145MEN130F020.Text  '食止め、経管栄養
            bufStr(50) = cmb147MEN130F020.Text  '手術施行なし
            bufStr(51) = cmb149MEN130F020.Text  '当該疾患の保険
            bufStr(52) = cmb151MEN130F020.Text  '当院の計画 DPC7桁
            bufStr(53) = cmb154MEN130F020.Text  '他院の計画 DPC7桁


            ' Walks all 100 slots, so dpcInfo must have an upper bound of at least 99. The first
            ' difference sets True and stops the loop. For example, if only slot 81 changed, the
            ' loop runs 82 times.
            For i = 0 To bufStr.GetUpperBound(0)
                ' With = on strings, a stored Nothing equals an empty control, so clearing a field
                ' that was never stored does not count as a change.
                If Not bufStr(i) = dpcInfo(i) Then
                    chkUpdate = True
                    Exit For
                End If
            Next

        Catch ex As Exception
            Throw
        Finally
            ' Clears the reference on both the normal and the exception path.
            bufStr = Nothing
        End Try
    End Function
#End Region

End Class
