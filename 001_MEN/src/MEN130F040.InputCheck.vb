Partial Public Class MEN130F040
    Inherits MEN000F030

    ''' <summary>
    ''' 入力チェック
    ''' </summary>
    ''' <returns>True:正常、False:エラー有り</returns>
    ''' <remarks>エラーが発生した場合、入力チェックで検出されたエラーを
    ''' エラーリストに追加します。</remarks>
    Private Function chkInput() As Boolean

        ' Marks entry so the log shows when a validation pass began.
        log(XCM.clsSysMst.logLevel.Info, "chkInput", "入力チェック Start")

        ' Each check below appends through addErrList and none returns early, so the order of the
        ' blocks is the order in which errors are added. Every call passes an error code, the Name
        ' of the offending control and a caption naming the field; codes E0020, E0021 and E0029
        ' also take extra detail text.
        Try

            '空値チェック
            'VmRegist002:W1020脳卒中 名称
            If cmb020MEN130F040.Enabled _
                AndAlso String.IsNullOrEmpty(cmb020MEN130F040.Text) Then
                ' The name is required only while the combo is enabled. A disabled combo with
                ' empty text adds nothing.
                addErrList("E0001", cmb020MEN130F040.Name, lbl019MEN130F040.Text)
            End If

            'VmRegist002:W1021発症年月日 発症年月日
            If Not String.IsNullOrEmpty(num023MEN130F040.Text) _
                AndAlso (num023MEN130F040.DblValue < 500 OrElse num023MEN130F040.DblValue >= 4600) Then
                ' The onset date is optional and not gated on Enabled, and the accepted range is
                ' half open. For example, 499 and 4600 each add an error, while 500 and 4599 pass.
                addErrList("E0021", num023MEN130F040.Name, lbl022MEN130F040.Text,
                            "500未満もしくは4600以上の数字")
            End If

            'VmRegist002:W1022発症時間 時間
            If num026MEN130F040.Enabled AndAlso
             Not String.IsNullOrEmpty(num026MEN130F040.Text) _
             AndAlso (num026MEN130F040.DblValue < 1 OrElse num026MEN130F040.DblValue > 45) Then
                ' The bounds are inclusive and apply only when the box is enabled and not empty.
                ' For example, 0 and 46 add an error, while 1 and 45 pass.
                addErrList("E0020", num026MEN130F040.Name, lbl025MEN130F040.Text,
                            "1～45を入力")
            End If

            'VmRegist002:W1023入院年月日 年月日
            If String.IsNullOrEmpty(num028MEN130F040.Text) Then
                ' The admission date is required whether or not the control is enabled.
                addErrList("E0001", num028MEN130F040.Name, lbl027MEN130F040.Text)
            End If

            'VmRegist002:W1024入院時間 時間
            If String.IsNullOrEmpty(num032MEN130F040.Text) Then
                addErrList("E0001", num032MEN130F040.Name, lbl031MEN130F040.Text)
            End If

            'VmRegist002:W1025退院年月日 年月日
            If String.IsNullOrEmpty(num036MEN130F040.Text) Then
                addErrList("E0001", num036MEN130F040.Name, lbl035MEN130F040.Text)
            End If

            'VmRegist002:W1026入院時意識障害 障害
            If String.IsNullOrEmpty(txt038MEN130F040.Text) Then
                ' When this box is empty, it gets only this error. TryParse fails on empty text
                ' and the character check below is skipped, so no further errors are added for it.
                addErrList("E0001", txt038MEN130F040.Name, lbl037MEN130F040.Text)
            End If
            ' This Decimal is reused for the discharge value further down, so each use must assign
            ' it through TryParse before reading it.
            Dim dblTemp As Decimal
            ' Text with letters such as "20A" fails TryParse, so the range check applies only to
            ' numeric text. The range test and the character test are independent: "300" passes
            ' both, "301" fails only the range, and "400" fails both, because '4' is not an
            ' allowed character.
            If Decimal.TryParse(txt038MEN130F040.Text, dblTemp) Then
                If dblTemp < 0 OrElse 300 < dblTemp Then
                    ' E0029 takes two detail strings, unlike E0020 and E0021, which take one here.
                    addErrList("E0029", txt038MEN130F040.Name, lbl037MEN130F040.Text,
                                "数値", "0～300の値")
                End If
            End If

            'VmRegist002:W1027入院時意識障害 ＪＣＳ
            If Not String.IsNullOrEmpty(txt038MEN130F040.Text) Then
                Dim strChkTarget As String = txt038MEN130F040.Text
                Dim strNowWord As String
                For i As Integer = 0 To strChkTarget.Length - 1
                    ' Each character is taken as a one-character String, so the Select Case
                    ' compares strings, not Chars.
                    strNowWord = strChkTarget.Substring(i, 1)
                    Select Case strNowWord
                        Case "0", "1", "2", "3"
                        Case "A", "I", "R"
                        Case Else
                            ' An input such as "-5" parses, so it gets the range error above and
                            ' then this error for '-', which gives two errors for one box.
                            addErrList("E0021", txt038MEN130F040.Name, lbl037MEN130F040.Text,
                                        "0～3、A、I、R以外のもの")
                            ' Exit For limits this loop to one error per field, naming only the
                            ' first bad character.
                            Exit For
                    End Select
                Next
            End If

            'VmRegist002:W1028退院時意識障害 障害
            If txt040MEN130F040.Enabled _
                AndAlso Decimal.TryParse(txt040MEN130F040.Text, dblTemp) Then
                ' With the box disabled, AndAlso skips TryParse, so dblTemp keeps the admission
                ' value but is never read on that path.
                If dblTemp < 0 OrElse 300 < dblTemp Then
                    addErrList("E0029", txt040MEN130F040.Name, lbl039MEN130F040.Text,
                                "数値", "0～300の値")
                End If
            End If

            'VmRegist002:W1029退院時意識障害 ＪＣＳ
            If txt040MEN130F040.Enabled AndAlso
             Not String.IsNullOrEmpty(txt040MEN130F040.Text) Then
                ' This mirrors the admission check but is gated on Enabled. There is no required
                ' check for the discharge box, so an empty box adds nothing.
                Dim strChkTarget As String = txt040MEN130F040.Text
                Dim strNowWord As String
                For i As Integer = 0 To strChkTarget.Length - 1
                    strNowWord = strChkTarget.Substring(i, 1)
                    Select Case strNowWord
                        Case "0", "1", "2", "3"
                        Case "A", "I", "R"
                        Case Else
                            addErrList("E0021", txt040MEN130F040.Name, lbl039MEN130F040.Text,
                                        "0～3、A、I、R以外のもの")
                            Exit For
                    End Select
                Next
            End If


            '退院時意識障害 ＪＣＳ
            If IsDeath Then
                ' Under IsDeath, any text in the discharge box is an error, even valid text, and
                ' the test ignores Enabled. For example, an enabled box holding "5" gives two
                ' errors: the character error above and this one.
                If Not String.IsNullOrEmpty(txt040MEN130F040.Text) Then
                    addErrList("E0021", txt040MEN130F040.Name, lbl039MEN130F040.Text,
                            "死亡退院ですが、退院時意識障害ある場合のＪＣＳが")
                End If
            End If

            'VmRegist002:W1030入院時ＡＤＬスコア スコア
            If String.IsNullOrEmpty(txt042MEN130F040.Text) Then
                ' The ADL score box has no label, so the caption of its button names the field in
                ' the message.
                addErrList("E0001", txt042MEN130F040.Name, btn041MEN130F040.Text)
            End If

            'VmRegist002:W1031入院時ＡＤＬスコア Ｉ項目
            If Not String.IsNullOrEmpty(txt042MEN130F040.Text) Then
                ' This block runs only when the required check above did not fire, so the
                ' admission ADL field gets either E0001 or format errors, never both.
                Dim strChkTarget As String = txt042MEN130F040.Text
                ' The length is tested before the characters, and a wrong length and a wrong
                ' character get the same message. For example, "0123901239" passes, while
                ' "012390123" (nine characters) and "012345678A" each add one error.
                If strChkTarget.Length = 10 Then
                    Dim strNowWord As String
                    For i As Integer = 0 To strChkTarget.Length - 1
                        strNowWord = strChkTarget.Substring(i, 1)
                        Select Case strNowWord
                            ' Digits 4 to 8 and any letter are rejected. For example, "0123401234"
                            ' stops at the first '4'.
                            Case "0", "1", "2", "3", "9"
                            Case Else
                                addErrList("E0020", txt042MEN130F040.Name, btn041MEN130F040.Text,
                                           "0～3,9の10桁を入力")
                                Exit For
                        End Select
                    Next
                Else
                    addErrList("E0020", txt042MEN130F040.Name, btn041MEN130F040.Text,
                                "0～3,9の10桁を入力")
                End If
            End If

            'VmRegist002:W1032退院時ＡＤＬスコア スコア
            If Not String.IsNullOrEmpty(txt044MEN130F040.Text) Then
                ' Unlike the discharge consciousness box, this check does not look at Enabled.
                Dim strChkTarget As String = txt044MEN130F040.Text
                ' Same rule as the admission ADL string, but this one is optional: an empty box
                ' adds no error.
                If strChkTarget.Length = 10 Then
                    Dim strNowWord As String
                    For i As Integer = 0 To strChkTarget.Length - 1
                        strNowWord = strChkTarget.Substring(i, 1)
                        Select Case strNowWord
                            Case "0", "1", "2", "3", "9"
                            Case Else
                                addErrList("E0020", txt044MEN130F040.Name, btn043MEN130F040.Text,
                                            "0～3,9の10桁を入力")
                                Exit For
                        End Select
                    Next
                Else
                    addErrList("E0020", txt044MEN130F040.Name, btn043MEN130F040.Text,
                                "0～3,9の10桁を入力")
                End If
            End If

            '退院時Ｉ項目
            If IsDeath Then
                If Not String.IsNullOrEmpty(txt044MEN130F040.Text) Then
                    ' Under IsDeath this adds to any format error already raised. For example,
                    ' "123" gives a length error and then this one.
                    addErrList("E0021", txt044MEN130F040.Name, btn043MEN130F040.Text,
                            "死亡退院ですが、退院時のＡＤＬスコア")
                End If
            End If

            '心臓血管状態 0:無の場合
            If cmb046MEN130F040.Text = "0" Then
                'VmRegist002:W1033ICD10 ＩＣＤ－１０
                If String.IsNullOrEmpty(cmb049MEN130F040.Text) Then
                    ' The four ICD fields are required only when cmb046's text is exactly "0". Any
                    ' other text, including empty, skips all four.
                    addErrList("E0001", cmb049MEN130F040.Name, lbl048MEN130F040.Text)
                End If

                'VmRegist002:W1034ICD10 内容1
                If String.IsNullOrEmpty(cmb051MEN130F040.Text) Then
                    addErrList("E0001", cmb051MEN130F040.Name, lbl050MEN130F040.Text)
                End If

                'VmRegist002:W1035ICD10 内容2
                If String.IsNullOrEmpty(cmb053MEN130F040.Text) Then
                    addErrList("E0001", cmb053MEN130F040.Name, lbl052MEN130F040.Text)
                End If

                'VmRegist002:W1036ICD10 内容3
                If String.IsNullOrEmpty(cmb055MEN130F040.Text) Then
                    addErrList("E0001", cmb055MEN130F040.Name, lbl054MEN130F040.Text)
                End If
            End If

            'VmRegist002:W1144合併症（Vital） 既往
            If Not String.IsNullOrEmpty(txt078MEN130F040.Text) Then
                Dim strChkTarget As String = txt078MEN130F040.Text
                ' Each of the seven positions has its own allowed set, and there is no Exit For,
                ' so every bad position adds its own error. For example, "2301114" gives three
                ' errors: position 1 ('2'), position 2 ('3') and position 7 ('4').
                If strChkTarget.Length = 7 Then
                    Dim strNowWord As String
                    For i As Integer = 0 To strChkTarget.Length - 1
                        ' The allowed set depends on the position. Positions 1 and 3 to 6 take 0,
                        ' 1 and 9, position 2 also takes 2, and position 7 takes only 3, 5 or 9.
                        Select Case i
                            Case 0
                                strNowWord = strChkTarget.Substring(i, 1)
                                Select Case strNowWord
                                    Case "0", "1", "9"
                                    Case Else
                                        addErrList("E0020", txt078MEN130F040.Name, lbl077MEN130F040.Text,
                                                  "1桁目は0,1,9を入力")
                                End Select
                            Case 1
                                strNowWord = strChkTarget.Substring(i, 1)
                                Select Case strNowWord
                                    Case "0", "1", "2", "9"
                                    Case Else
                                        addErrList("E0020", txt078MEN130F040.Name, lbl077MEN130F040.Text,
                                                    "2桁目は0,1,2,9を入力")
                                End Select
                            Case 2
                                strNowWord = strChkTarget.Substring(i, 1)
                                Select Case strNowWord
                                    Case "0", "1", "9"
                                    Case Else
                                        addErrList("E0020", txt078MEN130F040.Name, lbl077MEN130F040.Text,
                                                    "3桁目は0,1,9を入力")
                                End Select
                            Case 3
                                strNowWord = strChkTarget.Substring(i, 1)
                                Select Case strNowWord
                                    Case "0", "1", "9"
                                    Case Else
                                        addErrList("E0020", txt078MEN130F040.Name, lbl077MEN130F040.Text,
                                                    "4桁目は0,1,9を入力")
                                End Select
                            Case 4
                                strNowWord = strChkTarget.Substring(i, 1)
                                Select Case strNowWord
                                    Case "0", "1", "9"
                                    Case Else
                                        addErrList("E0020", txt078MEN130F040.Name, lbl077MEN130F040.Text,
                                                  "5桁目は0,1,9を入力")
                                End Select
                            Case 5
                                strNowWord = strChkTarget.Substring(i, 1)
                                Select Case strNowWord
                                    Case "0", "1", "9"
                                    Case Else
                                        addErrList("E0020", txt078MEN130F040.Name, lbl077MEN130F040.Text,
                                                  "6桁目は0,1,9を入力")
                                End Select
                            Case 6
                                strNowWord = strChkTarget.Substring(i, 1)
                                Select Case strNowWord
                                    ' The last position alone rejects 0 and 1. For example,
                                    ' "0000003" passes, while "0000000" adds the seventh-position
                                    ' error.
                                    Case "3", "5", "9"
                                    Case Else
                                        addErrList("E0020", txt078MEN130F040.Name, lbl077MEN130F040.Text,
                                                  "7桁目は3,5,9を入力")
                                End Select
                        End Select
                    Next
                Else
                    ' A wrong length adds a single error and skips every position check. For
                    ' example, "010" gives only "7桁を入力".
                    addErrList("E0020", txt078MEN130F040.Name, lbl077MEN130F040.Text,
                                    "7桁を入力")
                End If
            End If

            'VmRegist002:W1145合併症（Vital） 並存
            If Not String.IsNullOrEmpty(txt080MEN130F040.Text) Then
                Dim strChkTarget As String = txt080MEN130F040.Text
                ' The string must be exactly five characters from 0-3. Only the first bad
                ' character is reported.
                If strChkTarget.Length = 5 Then
                    Dim strNowWord As String
                    For i As Integer = 0 To strChkTarget.Length - 1
                        strNowWord = strChkTarget.Substring(i, 1)
                        Select Case strNowWord
                            Case "0", "1", "2", "3"
                            Case Else
                                addErrList("E0020", txt080MEN130F040.Name, lbl079MEN130F040.Text,
                                           "0,1,2,3の5桁を入力")
                                Exit For
                        End Select
                    Next
                Else
                    ' A wrong length gives one error without looking at the characters. For
                    ' example, "0123" adds this error once.
                    addErrList("E0020", txt080MEN130F040.Name, lbl079MEN130F040.Text,
                                "0,1,2,3の5桁を入力")
                End If
            End If

            'VmRegist002:W1146パーセント 麻痺側機能障害
            If Not String.IsNullOrEmpty(num084MEN130F040.Text) Then
                ' Both ends are inclusive and the test ignores Enabled. For example, -1 and 101
                ' add an error, while 0 and 100 pass.
                If num084MEN130F040.DblValue < 0 OrElse
                   100 < num084MEN130F040.DblValue Then
                    addErrList("E0020", num084MEN130F040.Name, lbl083MEN130F040.Text,
                               "0～100を入力")
                End If
            End If

            'VmRegist002:W1147短期目標の期間 目標
            If num090MEN130F040.Enabled AndAlso
             Not String.IsNullOrEmpty(num090MEN130F040.Text) _
             AndAlso (num090MEN130F040.DblValue < 1 OrElse num090MEN130F040.DblValue > 45) Then
                ' This is the same inclusive 1 to 45 rule as the onset time, and it is likewise
                ' skipped while the control is disabled.
                addErrList("E0020", num090MEN130F040.Name, lbl089MEN130F040.Text,
                            "1～45を入力")
            End If


            'VmRegist002:W1149% ＡＤＬスコア（パーセント）
            If Not String.IsNullOrEmpty(num101MEN130F040.Text) Then
                If num101MEN130F040.DblValue < 0 OrElse
                   100 < num101MEN130F040.DblValue Then
                    ' This is the same inclusive 0 to 100 rule as the percentage above.
                    addErrList("E0020", num101MEN130F040.Name, lbl100MEN130F040.Text,
                               "0～100を入力")
                End If
            End If

            'VmRegist002:W1151作業療法開始日 当院転棟日
            If String.IsNullOrEmpty(cmb105MEN130F040.Text) Then
                ' This combo is required whatever the other fields hold.
                addErrList("E0001", cmb105MEN130F040.Name, lbl104MEN130F040.Text)
            End If

            '言語療法実施 1,2の場合
            If cmb111MEN130F040.Text = "1" OrElse
                cmb111MEN130F040.Text = "2" Then
                'VmRegist002:W1152言語療法開始日 当院転棟日
                If String.IsNullOrEmpty(num114MEN130F040.Text) Then
                    ' The start date is required only when cmb111's text is "1" or "2". "0", empty
                    ' or any other text skips it.
                    addErrList("E0001", num114MEN130F040.Name, lbl113MEN130F040.Text)
                End If
            End If

            '心臓血管状態 0:無の場合
            If cmb046MEN130F040.Text = "0" Then
                'VmRegist002:W1154合併症2 無の場合
                If String.IsNullOrEmpty(cmb118MEN130F040.Text) Then
                    ' This is the same cmb046 condition as the ICD block, but it is placed after
                    ' the therapy checks, so its error comes later in the list.
                    addErrList("E0001", cmb118MEN130F040.Name, lbl117MEN130F040.Text)
                End If
            End If

            ' The result is decided only after every check has run, so the user sees all problems
            ' at once instead of only the first.
            If Me.getErrCount > 0 Then
                ' The outcome rests on the count getErrCount reports, not on a local flag, so any
                ' error it counts makes the result False, whichever check added it.
                Return False
            End If

            Return True

        Catch ex As Exception
            ' Throw rethrows with the original stack trace. An unexpected failure reaches the
            ' caller as an exception and never as a False result.
            Throw
        End Try

    End Function

End Class
