Partial Public Class MEN130F050
    Inherits MEN000F030
#Region "入力チェック"
    ''' <summary>
    ''' 入力チェック
    ''' </summary>
    ''' <returns>失敗:False</returns>
    ''' <remarks>
    ''' </remarks>
    Private Function chkInput() As Boolean
        ' Every check runs and adds to the error list instead of stopping at the first failure, so
        ' the user sees all problems at once. The result is decided only by getErrCount at the
        ' end.
        log(XCM.clsSysMst.logLevel.levelDebug, "chkInput", "入力チェック Start")

        ' Scratch variables shared by every check below. wstr is reassigned from the field under
        ' test before each character loop and txtcnt is that loop's index, so no value carries
        ' over from one check to the next.
        Dim wstr As String
        ' Receives the parsed number from each Decimal.TryParse call. It is overwritten by every
        ' parse and read only right after a successful one.
        Dim DecimalValue As Decimal
        Dim txtcnt As Integer

        ' The Try block does no recovery of its own. Its Catch only rethrows, so the result
        ' depends only on the error count read at the end.
        Try
            ' str1 to str7 each hold one character of txt085 in the seven-position check, one
            ' variable per position. No other check uses them.
            Dim str1 As String
            Dim str2 As String
            Dim str3 As String
            Dim str4 As String
            Dim str5 As String
            Dim str6 As String
            Dim str7 As String

#Region "単項目チェック"
            '妊娠（入院時）
            '必須
            If cmb027MEN130F050.Enabled AndAlso
                String.IsNullOrEmpty(cmb027MEN130F050.Text) Then
                ' The pregnancy combo is required only while it is enabled. A disabled combo is
                ' skipped even when empty.
                addErrList("E0001",
                           cmb027MEN130F050.Name,
                           lbl026MEN130F050.Text)
            End If
            '妊娠週数（入院時）
            '任意,以上、未満入力時
            If String.IsNullOrEmpty(num032MEN130F050.Text) = False Then
                ' Accepted range is 500 up to but not including 4600. For example, 500 and 4599
                ' pass, while 499 and 4600 fail.
                If num032MEN130F050.DblValue < 500 OrElse
                    4600 <= num032MEN130F050.DblValue Then
                    ' This range check runs whether or not num032 is enabled, unlike the num035
                    ' and num030 checks, which are gated on Enabled. An empty field skips it
                    ' entirely.
                    addErrList("E0021",
                               num032MEN130F050.Name,
                               lbl031MEN130F050.Text,
                               New String() {"500未満もしくは4600以上の数字"})
                End If
            End If
            '妊娠推定分娩週数（現在）
            '任意,1～45
            If num035MEN130F050.Enabled AndAlso
                String.IsNullOrEmpty(num035MEN130F050.Text) = False Then
                ' Both ends are inclusive: 1 and 45 pass, while 0 and 46 fail. A fraction such as
                ' 0.5 also fails, because the test compares DblValue directly.
                If num035MEN130F050.DblValue < 1 OrElse
                    num035MEN130F050.DblValue > 45 Then
                    addErrList("E0020",
                               num035MEN130F050.Name,
                               lbl034MEN130F050.Text,
                               New String() {"1～45を入力"})
                End If
            End If
            '入院日時(年月日)
            '必須
            If String.IsNullOrEmpty(num011MEN130F050.Text) Then
                ' The admission date, hour and minute are each required on their own, whatever
                ' their enabled state. Only emptiness is tested here, not whether the value forms
                ' a valid date or time.
                addErrList("E0001",
                           num011MEN130F050.Name,
                           lbl010MEN130F050.Text)
            End If
            '入院日時（時）
            '必須
            If String.IsNullOrEmpty(num015MEN130F050.Text) Then
                addErrList("E0001",
                           num015MEN130F050.Name,
                           lbl014MEN130F050.Text)
            End If
            '入院日時(分)
            '必須
            If String.IsNullOrEmpty(num019MEN130F050.Text) Then
                addErrList("E0001",
                           num019MEN130F050.Name,
                           lbl018MEN130F050.Text)
            End If
            '覚醒-最低血圧
            '必須,0～300の数値
            If String.IsNullOrEmpty(txt066MEN130F050.Text) Then
                ' An empty field produces only this error. TryParse fails on empty text, and the
                ' character check below is guarded by IsNullOrEmpty, so neither adds a second one.
                addErrList("E0001",
                           txt066MEN130F050.Name,
                           lbl065MEN130F050.Text)
            End If
            '入力がある場合,数値は0～300
            If Decimal.TryParse(txt066MEN130F050.Text, DecimalValue) = True Then
                ' Text that is not a number, such as "A" or "1R", fails TryParse and skips this
                ' range test, leaving it to the character check below. Text that parses can fail
                ' both tests: "400" is above 300 and also contains "4", so it gets both an E0029
                ' and an E0021.
                If DecimalValue < 0 OrElse
                    300 < DecimalValue Then
                    ' E0029 is passed two strings in its array, where the E0020 and E0021 calls in
                    ' this method pass one.
                    addErrList("E0029",
                               txt066MEN130F050.Name, lbl065MEN130F050.Text,
                               New String() {"数値",
                                             "0～300の値"})
                End If
            End If
            '入力がある場合,0,1,2,3,A,I,R以外入力なら
            If String.IsNullOrEmpty(txt066MEN130F050.Text) = False Then
                wstr = txt066MEN130F050.Text
                ' Each pass reads one character with Substring(txtcnt, 1). An allowed character
                ' matches the empty Case and the loop moves on. For example, "30A" passes, while
                ' "35" stops at the "5".
                For txtcnt = 0 To wstr.Length - 1
                    Select Case wstr.Substring(txtcnt, 1)
                        Case "0", "1", "2", "3", "A", "I", "R"
                        Case Else
                            ' The message is added once, at the first character outside the
                            ' allowed set.
                            addErrList("E0021",
                                       txt066MEN130F050.Name,
                                       lbl065MEN130F050.Text,
                                       New String() {"0～3、A、I、R以外のもの"})
                            ' One error per field is enough, since every bad character produces
                            ' the same message.
                            Exit For
                    End Select
                Next
            End If
            '覚醒-最高血圧
            '任意,0～300の数値
            If txt068MEN130F050.Enabled AndAlso
                Decimal.TryParse(txt068MEN130F050.Text, DecimalValue) = True Then
                ' The txt068 checks run only while the field is enabled, so text left in a
                ' disabled field is neither range-checked nor character-checked.
                If DecimalValue < 0 OrElse
                    300 < DecimalValue Then
                    ' Same inclusive 0 to 300 range and E0029 arguments as for txt066. An empty or
                    ' non-numeric entry skips it.
                    addErrList("E0029",
                               txt068MEN130F050.Name, lbl067MEN130F050.Text,
                               New String() {"数値",
                                             "0～300の値"})
                End If
            End If
            'また、０～３、A、I、R以外入力なら
            If txt068MEN130F050.Enabled AndAlso
                String.IsNullOrEmpty(txt068MEN130F050.Text) = False Then
                wstr = txt068MEN130F050.Text
                For txtcnt = 0 To wstr.Length - 1
                    Select Case wstr.Substring(txtcnt, 1)
                        Case "0", "1", "2", "3", "A", "I", "R"
                        Case Else
                            ' Same allowed characters and message as the txt066 check.
                            addErrList("E0021",
                                       txt068MEN130F050.Name,
                                       lbl067MEN130F050.Text,
                                       New String() {"0～3、A、I、R以外のもの"})
                            Exit For
                    End Select
                Next
            End If
            '入院時意識調査-ＪＣＳ
            '死亡退院なら入力があればエラー
            If IsDeath Then
                ' This rule is not gated on Enabled. Any text in txt068 adds an error when IsDeath
                ' is set, even if the field is disabled or its value passed the checks above.
                If String.IsNullOrEmpty(txt068MEN130F050.Text) = False Then
                    addErrList("E0021",
                               txt068MEN130F050.Name,
                               lbl067MEN130F050.Text,
                               New String() {"死亡退院ですが、退院時意識障害ある場合のＪＣＳが"})
                End If
            End If
            '身体脳-立ち上がり
            '任意,10けた数字入力（入力ある場合：0～3,9）
            If String.IsNullOrEmpty(txt045MEN130F050.Text) = False Then
                wstr = txt045MEN130F050.Text
                ' Length must be exactly 10. Any other non-empty length gets the same message as a
                ' bad character, so the user cannot tell which rule failed.
                If wstr.Length = 10 Then
                    ' Each of the ten characters must be 0, 1, 2, 3 or 9. For example,
                    ' "0123901239" passes, while "0123401234" fails at the fifth character.
                    For txtcnt = 0 To wstr.Length - 1
                        Select Case wstr.Substring(txtcnt, 1)
                            Case "0", "1", "2", "3", "9"
                            Case Else
                                ' The error is labelled with btn044's caption rather than with a
                                ' label control.
                                addErrList("E0020",
                                           txt045MEN130F050.Name,
                                           btn044MEN130F050.Text,
                                           New String() {"0～3,9の10桁を入力"})
                                ' Stop at the first bad character so the field gets at most one
                                ' error.
                                Exit For
                        End Select
                    Next
                Else
                    ' A wrong length, such as nine characters, adds this single error without
                    ' examining any character.
                    addErrList("E0020",
                               txt045MEN130F050.Name,
                               btn044MEN130F050.Text,
                               New String() {"0～3,9の10桁を入力"})
                End If
            End If
            '退院時のＡＤＬスコア-立ち上がり
            '任意,10けた数字入力（入力ある場合：0～3,9）
            If String.IsNullOrEmpty(txt047MEN130F050.Text) = False Then
                ' Same rule as txt045: exactly ten characters, each 0, 1, 2, 3 or 9, with at most
                ' one format error for the field.
                wstr = txt047MEN130F050.Text
                If wstr.Length = 10 Then
                    For txtcnt = 0 To wstr.Length - 1
                        Select Case wstr.Substring(txtcnt, 1)
                            Case "0", "1", "2", "3", "9"
                            Case Else
                                ' Labelled with btn046's caption, as the txt045 check uses
                                ' btn044's.
                                addErrList("E0020",
                                           txt047MEN130F050.Name,
                                           btn046MEN130F050.Text,
                                           New String() {"0～3,9の10桁を入力"})
                                Exit For
                        End Select
                    Next
                Else
                    addErrList("E0020",
                               txt047MEN130F050.Name,
                               btn046MEN130F050.Text,
                               New String() {"0～3,9の10桁を入力"})
                End If
            End If
            '退院時のＡＤＬスコア-立ち上がり
            '死亡退院なら入力があればエラー
            If IsDeath Then
                ' Independent of the format check above. A well-formed ten-character code still
                ' adds an error when IsDeath is set, and a malformed one ends up with two.
                If String.IsNullOrEmpty(txt047MEN130F050.Text) = False Then
                    addErrList("E0021",
                               txt047MEN130F050.Name,
                               btn046MEN130F050.Text,
                               New String() {"死亡退院ですが、退院時のＡＤＬスコア"})
                End If
            End If

            '追加（No105,109,113取得のための）
            '退院時の内訳-家庭
            '必須,家庭の場合
            If cmb049MEN130F050.Text = "0" Then

                '退院時の内訳-施設種類
                If String.IsNullOrEmpty(cmb052MEN130F050.Text) Then
                    ' cmb049 must read exactly "0" for these four fields to be required. An empty
                    ' or any other value skips them. Together with the later block on the same
                    ' condition, "0" can add up to five required-field errors.
                    addErrList("E0001",
                               cmb052MEN130F050.Name,
                               lbl051MEN130F050.Text)
                End If
                '退院時の内訳-開始前後
                If String.IsNullOrEmpty(cmb054MEN130F050.Text) Then
                    addErrList("E0001",
                               cmb054MEN130F050.Name,
                               lbl053MEN130F050.Text)
                End If
                '退院時の内訳-継続
                If String.IsNullOrEmpty(cmb056MEN130F050.Text) Then
                    addErrList("E0001",
                               cmb056MEN130F050.Name,
                               lbl055MEN130F050.Text)
                End If
                '退院時の内訳-継続
                If String.IsNullOrEmpty(cmb061MEN130F050.Text) Then
                    addErrList("E0001",
                               cmb061MEN130F050.Name,
                               lbl060MEN130F050.Text)
                End If
            End If
            '退院時の図2ＡＤＬ課題（full ADL）-寝返り
            '任意,7桁数字入力
            If String.IsNullOrEmpty(txt085MEN130F050.Text) = False Then
                ' Unlike the other code fields, this loop has no Exit For, so each bad position
                ' adds its own error. For example, "2222222" gives six errors, at positions 1, 3,
                ' 4, 5, 6 and 7, because only position 2 allows "2".
                wstr = txt085MEN130F050.Text
                ' Exactly seven characters are required. For example, "0101013" passes, while
                ' "010101" adds only the single "7桁を入力" error below and checks no position.
                If wstr.Length = 7 Then
                    For txtcnt = 0 To wstr.Length - 1
                        ' Each position is matched against its own set. Positions 1 and 3 to 6
                        ' accept 0, 1 and 9, position 2 also accepts 2, and position 7 accepts
                        ' only 3, 5 and 9. So "0000000" passes positions 1 to 6 but fails at
                        ' position 7.
                        Select Case txtcnt
                            Case 0
                                '1桁目0,1,9
                                str1 = wstr.Substring(txtcnt, 1)
                                Select Case str1
                                    Case "0", "1", "9"
                                    Case Else
                                        ' Each message names its own position, so the several
                                        ' errors one value can produce stay distinguishable.
                                        addErrList("E0020",
                                                   txt085MEN130F050.Name,
                                                   lbl084MEN130F050.Text,
                                                   New String() {"1桁目は0,1,9を入力"})
                                End Select
                            Case 1
                                '2桁目0,1,2,9
                                str2 = wstr.Substring(txtcnt, 1)
                                Select Case str2
                                    Case "0", "1", "2", "9"
                                    Case Else
                                        ' Position 2 is the only place where "2" is accepted.
                                        addErrList("E0020",
                                                   txt085MEN130F050.Name,
                                                   lbl084MEN130F050.Text,
                                                   New String() {"2桁目は0,1,2,9を入力"})
                                End Select
                            Case 2
                                '3桁目0,1,9
                                str3 = wstr.Substring(txtcnt, 1)
                                Select Case str3
                                    Case "0", "1", "9"
                                    Case Else
                                        addErrList("E0020",
                                                   txt085MEN130F050.Name,
                                                   lbl084MEN130F050.Text,
                                                   New String() {"3桁目は0,1,9を入力"})
                                End Select
                            Case 3
                                '4桁目0,1,9
                                str4 = wstr.Substring(txtcnt, 1)
                                Select Case str4
                                    Case "0", "1", "9"
                                    Case Else
                                        addErrList("E0020",
                                                   txt085MEN130F050.Name,
                                                   lbl084MEN130F050.Text,
                                                   New String() {"4桁目は0,1,9を入力"})
                                End Select
                            Case 4
                                '5桁目0,1,9
                                str5 = wstr.Substring(txtcnt, 1)
                                Select Case str5
                                    Case "0", "1", "9"
                                    Case Else
                                        addErrList("E0020",
                                                   txt085MEN130F050.Name,
                                                   lbl084MEN130F050.Text,
                                                   New String() {"5桁目は0,1,9を入力"})
                                End Select
                            Case 5
                                '6桁目0,1,9
                                str6 = wstr.Substring(txtcnt, 1)
                                Select Case str6
                                    Case "0", "1", "9"
                                    Case Else
                                        addErrList("E0020",
                                                   txt085MEN130F050.Name,
                                                   lbl084MEN130F050.Text,
                                                   New String() {"6桁目は0,1,9を入力"})
                                End Select
                            Case 6
                                '7桁目3,5,9
                                str7 = wstr.Substring(txtcnt, 1)
                                Select Case str7
                                    ' Position 7 is the only one where 0 and 1 are rejected. Its
                                    ' set shares only 9 with the other positions.
                                    Case "3", "5", "9"
                                    Case Else
                                        addErrList("E0020",
                                                   txt085MEN130F050.Name,
                                                   lbl084MEN130F050.Text,
                                                   New String() {"7桁目は3,5,9を入力"})
                                End Select
                        End Select
                    Next
                Else
                    '7桁に満たない場合
                    addErrList("E0020",
                               txt085MEN130F050.Name,
                               lbl084MEN130F050.Text,
                               New String() {"7桁を入力"})
                End If
            End If
            '退院時の認知-栄養
            '任意,5桁数字入力（入力ある場合：0～3）
            If String.IsNullOrEmpty(txt096MEN130F050.Text) = False Then
                wstr = txt096MEN130F050.Text
                ' Exactly five characters, each 0 to 3. Stop at the first bad one.
                If wstr.Length = 5 Then
                    ' Each character must be 0 to 3. For example, "01230" passes, while "01234"
                    ' stops at the "4" with one error.
                    For txtcnt = 0 To wstr.Length - 1
                        Select Case wstr.Substring(txtcnt, 1)
                            Case "0", "1", "2", "3"
                            Case Else
                                addErrList("E0020",
                                           txt096MEN130F050.Name,
                                           lbl095MEN130F050.Text,
                                           New String() {"0,1,2,3の5桁を入力"})
                                Exit For
                        End Select
                    Next
                Else
                    ' A length other than five gives the same message as a bad character.
                    addErrList("E0020",
                               txt096MEN130F050.Name,
                               lbl095MEN130F050.Text,
                               New String() {"0,1,2,3の5桁を入力"})
                End If
            End If
            'NRS-平常時
            '任意,0～100
            If String.IsNullOrEmpty(num112MEN110F050.Text) = False Then
                ' Inclusive range, 0 to 100, checked only when the field has text.
                If num112MEN110F050.DblValue < 0 OrElse
                    num112MEN110F050.DblValue > 100 Then
                    ' num112MEN110F050 and num112MEN130F050 below are separate controls with their
                    ' own labels, checked with the same inclusive 0 to 100 rule. For example, 100
                    ' passes and 100.5 fails.
                    addErrList("E0020",
                               num112MEN110F050.Name,
                               lbl109MEN130F050.Text,
                               New String() {"0～100を入力"})
                End If
            End If

            ' Answer "1" makes num030 required, but only while both controls are enabled.
            If cmb027MEN130F050.Enabled AndAlso
                cmb027MEN130F050.Text = "1" Then

                '現在の妊娠（入院時）の入力チェック
                If num030MEN130F050.Enabled AndAlso
                    String.IsNullOrEmpty(num030MEN130F050.Text) Then
                    ' Only the empty case is reported here. A non-empty value is range-checked in
                    ' the next block, so num030 gets at most one of E0016 and E0020.
                    addErrList("E0016",
                               num030MEN130F050.Name,
                               lbl029MEN130F050.Text,
                               New String() {"現在の妊娠の有無が「有」になっているのに入院時の妊娠週数"})
                End If
            End If

            '理由-妊娠中
            '任意,1～45
            If num030MEN130F050.Enabled AndAlso
                String.IsNullOrEmpty(num030MEN130F050.Text) = False Then
                ' Runs whenever num030 is enabled and has text, whatever the pregnancy answer.
                ' Both ends are inclusive, so 1 and 45 pass and 46 fails.
                If num030MEN130F050.DblValue < 1 OrElse
                    num030MEN130F050.DblValue > 45 Then
                    addErrList("E0020",
                               num030MEN130F050.Name,
                               lbl029MEN130F050.Text,
                               New String() {"1～45を入力"})
                End If
            End If
            '任意,0～100
            If String.IsNullOrEmpty(num112MEN130F050.Text) = False Then
                ' Inclusive range, 0 to 100, checked only when the field has text.
                If num112MEN130F050.DblValue < 0 OrElse
                    num112MEN130F050.DblValue > 100 Then
                    ' Same bounds as the num112MEN110F050 check: 0 and 100 pass, while -1 fails.
                    addErrList("E0020",
                               num112MEN130F050.Name,
                               lbl111MEN130F050.Text,
                               New String() {"0～100を入力"})
                End If
            End If
            '退院後の主な入院場所
            '必須
            If String.IsNullOrEmpty(cmb063MEN130F050.Text) Then
                ' Required in every case, with no Enabled gate and no dependence on other answers.
                addErrList("E0001",
                           cmb063MEN130F050.Name,
                           lbl062MEN130F050.Text)
            End If
            '介護／世話-世話をする人の在宅療養への賛成・反対度
            If cmb103MEN130F050.Text = "1" OrElse
               cmb103MEN130F050.Text = "2" Then
                '必須,1,2の場合は必須
                If String.IsNullOrEmpty(num106MEN130F050.Text) Then
                    ' Only the answers "1" and "2" make num106 required. Any other answer,
                    ' including an empty combo, leaves it optional.
                    addErrList("E0001",
                               num106MEN130F050.Name,
                               lbl105MEN130F050.Text)
                End If
            End If
            '退院時の内訳-家庭
            If cmb049MEN130F050.Text = "0" Then

                '退院時の内訳-状態
                If String.IsNullOrEmpty(cmb058MEN130F050.Text) Then
                    ' Uses the same cmb049 = "0" condition as the earlier block. cmb058 is
                    ' required only in that case.
                    addErrList("E0001",
                               cmb058MEN130F050.Name, lbl057MEN130F050.Text)
                End If
            End If
            '加算-入院有無
            '必須
            If cmb021MEN130F050.Enabled AndAlso
                String.IsNullOrEmpty(cmb021MEN130F050.Text) Then
                ' cmb021 and cmb024 are required only while enabled, so a disabled combo is
                ' skipped even if empty.
                addErrList("E0001",
                           cmb021MEN130F050.Name,
                           lbl020MEN130F050.Text)
            End If
            '加算-入院時⇒訂正可
            '必須
            If cmb024MEN130F050.Enabled AndAlso
                String.IsNullOrEmpty(cmb024MEN130F050.Text) Then
                addErrList("E0001",
                           cmb024MEN130F050.Name,
                           lbl023MEN130F050.Text)
            End If

            'エラーがあれば処理を抜ける
            If getErrCount() > 0 Then
                ' The count is read once, after every check has run. One failing field returns
                ' False, with all the other errors already listed alongside it.
                Return False
            End If

#End Region

            ' Reached only when the count read above is zero, so a True result means the list held
            ' no errors at that point.
            Return True

        Catch ex As Exception
            ' Rethrowing without an argument keeps the original stack trace, so any exception
            ' raised by a check reaches the caller unchanged.
            Throw
        End Try

    End Function

#End Region

End Class
