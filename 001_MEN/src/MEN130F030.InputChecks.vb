Imports XCM

Partial Public Class MEN130F030
    Inherits MEN000F030

#Region "   入力チェック"
    ''' -------------------------------------------------------------------------------
    ''' <summary>
    '''     入力チェック</summary>
    ''' -------------------------------------------------------------------------------
    Private Function chkInput() As Boolean
        ' Each check below reports a problem through addErrList and keeps going. The Boolean
        ' result comes only from getErrCount at the end, so every field is examined before the
        ' method returns, even if an earlier field has already failed.
        log(clsSysMst.logLevel.DEBUG, "chkInput", "入力チェック Start")
        Try
            ' This field is required only while the selector is enabled.
            If cmb020MEN130F030.Enabled AndAlso String.IsNullOrEmpty(cmb020MEN130F030.Text) Then
                ' Passing the label's text lets the message name the field by its caption on
                ' screen. The control's Name identifies which input the error belongs to. A
                ' disabled selector is skipped here even when it is empty.
                addErrList("E0001", cmb020MEN130F030.Name, lbl019MEN130F030.Text, Nothing)
            End If

            ' The range test reads DblValue only when the text is non-empty. Example: 499 fails,
            ' 500 passes, 4599.5 passes, and 4600 fails because the upper bound is exclusive.
            If Not String.IsNullOrEmpty(num023MEN130F030.Text) Then
                ' The accepted range is 500 up to but not including 4600: 500 passes, 4600 is
                ' rejected, and so is 4599.5 → no, 4599.5 passes. An empty value skips this check
                ' because the field is optional.
                If num023MEN130F030.DblValue < 500 OrElse num023MEN130F030.DblValue >= 4600 Then
                    ' As in every other addErrList call here, the message argument array ends with
                    ' Nothing. Calls that need no message parameters pass Nothing in place of the
                    ' array.
                    addErrList("E0021", num023MEN130F030.Name, lbl022MEN130F030.Text, {"500未満もしくは4600以上の数字", Nothing})
                End If
            End If

            ' These three fields are required whether or not they are enabled.
            If String.IsNullOrEmpty(num028MEN130F030.Text) Then
                ' E0001 is the code this method uses for every empty required field. Each of these
                ' three fields is tested only for emptiness; its value is not range-checked here.
                addErrList("E0001", num028MEN130F030.Name, lbl027MEN130F030.Text, Nothing)
            End If
            If String.IsNullOrEmpty(num032MEN130F030.Text) Then
                addErrList("E0001", num032MEN130F030.Name, lbl031MEN130F030.Text, Nothing)
            End If
            If String.IsNullOrEmpty(num036MEN130F030.Text) Then
                addErrList("E0001", num036MEN130F030.Name, lbl035MEN130F030.Text, Nothing)
            End If

            ' An empty value gets only this E0001. It fails Decimal.TryParse, so the range test is
            ' skipped, and the character loop below is guarded by the same emptiness test.
            If String.IsNullOrEmpty(txt038MEN130F030.Text) Then
                addErrList("E0001", txt038MEN130F030.Name, lbl037MEN130F030.Text, Nothing)
            End If

            '数値チェック
            Dim decNum As Decimal
            ' The range check runs only when the text parses as a decimal. A code such as "12A"
            ' skips it and is judged only by the character check below. "123" must pass both
            ' checks; "45" is within range but fails the character check.
            If Decimal.TryParse(txt038MEN130F030.Text, decNum) Then
                ' The bounds are inclusive: "0" and "300" pass, "301" fails. "301" still passes
                ' the character check, so it raises only this E0029. Text such as "1.5" parses and
                ' is in range, but the character check then rejects the ".".
                If decNum < 0 OrElse decNum > 300 Then
                    addErrList("E0029", txt038MEN130F030.Name, lbl037MEN130F030.Text, {"数値", "0～300の値", Nothing})
                End If
            End If

            If Not String.IsNullOrEmpty(txt038MEN130F030.Text) Then
                Dim tmpArray As String = txt038MEN130F030.Text

                ' Substring(j, 1) takes one character at a time as a one-character string. The
                ' loop never runs past the last character because it ends at Length - 1.
                For j As Integer = 0 To tmpArray.Length - 1
                    Dim checkString As String = tmpArray.Substring(j, 1)
                    ' Select Case True runs the first Case whose condition is True. Each allowed
                    ' character therefore matches an empty Case and does nothing, and only a
                    ' character outside the set reaches Case Else.
                    Select Case True
                        Case checkString = "0"
                        Case checkString = "1"
                        Case checkString = "2"
                        Case checkString = "3"
                        Case checkString = "A"
                        Case checkString = "I"
                        Case checkString = "R"
                        Case Else
                            addErrList("E0021", txt038MEN130F030.Name, lbl037MEN130F030.Text, {"0～3、A、I、R以外のもの", Nothing})
                            ' Exit For stops at the first bad character, so this field raises at
                            ' most one E0021 however many bad characters it holds. For "1X2Y", the
                            ' error is raised at "X" and "Y" is never examined.
                            Exit For
                    End Select

                Next
            End If

            '数値チェック
            If txt040MEN130F030.Enabled AndAlso Decimal.TryParse(txt040MEN130F030.Text, decNum) Then
                ' This field has the same 0 to 300 inclusive range as the one above, but is
                ' checked only while it is enabled. A disabled field holding any text skips both
                ' this test and the character check.
                If decNum < 0 OrElse decNum > 300 Then
                    addErrList("E0029", txt040MEN130F030.Name, lbl039MEN130F030.Text, {"数値", "0～300の値", Nothing})
                End If
            End If
            If txt040MEN130F030.Enabled AndAlso Not String.IsNullOrEmpty(txt040MEN130F030.Text) Then
                Dim tmpArray As String = txt040MEN130F030.Text

                For j As Integer = 0 To tmpArray.Length - 1
                    Dim checkString As String = tmpArray.Substring(j, 1)
                    Select Case True
                        Case checkString = "0"
                        Case checkString = "1"
                        Case checkString = "2"
                        Case checkString = "3"
                        Case checkString = "A"
                        Case checkString = "I"
                        Case checkString = "R"
                        Case Else
                            addErrList("E0021", txt040MEN130F030.Name, lbl039MEN130F030.Text, {"0～3、A、I、R以外のもの", Nothing})
                            Exit For
                    End Select

                Next
            End If

            ' The error names the field by the adjacent button's caption, because no label is used
            ' for this field.
            If String.IsNullOrEmpty(txt042MEN130F030.Text) Then
                ' The empty case and the format case below are mutually exclusive. At most one
                ' error is therefore raised for this field: E0001 when empty, otherwise E0020 when
                ' malformed.
                addErrList("E0001", txt042MEN130F030.Name, btn041MEN130F030.Text, Nothing)
            End If
            If Not String.IsNullOrEmpty(txt042MEN130F030.Text) Then
                Dim tmpArray As String = txt042MEN130F030.Text
                ' The code must be exactly 10 characters, each 0, 1, 2, 3 or 9. For example,
                ' "0123901239" passes. A value of the wrong length gets the same message as one
                ' with a bad character.
                If tmpArray.Length = 10 Then
                    ' The characters are examined only once the length is exactly 10. Checking the
                    ' length first means an over- or under-length value never enters the loop.
                    For j As Integer = 0 To tmpArray.Length - 1
                        Dim checkString As String = tmpArray.Substring(j, 1)
                        Select Case True
                            Case checkString = "0"
                            Case checkString = "1"
                            Case checkString = "2"
                            Case checkString = "3"
                            Case checkString = "9"
                            Case Else
                                ' Exit For limits this field to one E0020 even if several
                                ' characters are bad. For example, "0123401235" stops at the "4".
                                addErrList("E0020", txt042MEN130F030.Name, btn041MEN130F030.Text, {"0～3,9の10桁を入力", Nothing})
                                Exit For
                        End Select

                    Next
                Else
                    ' A value such as "012390123" (9 characters) reaches this branch without any
                    ' of its characters being inspected. It gets the same message text as a
                    ' bad-character value.
                    addErrList("E0020", txt042MEN130F030.Name, btn041MEN130F030.Text, {"0～3,9の10桁を入力", Nothing})
                End If
            End If
            Dim strs As String
            ' Unlike the admission score above, this field is optional; it is checked only when
            ' something is entered.
            If Not String.IsNullOrEmpty(txt044MEN130F030.Text) Then
                ' The same 10-character rule with the digits 0, 1, 2, 3 and 9 applies here. The
                ' error names the field by btn043's caption rather than a label.
                strs = txt044MEN130F030.Text
                ' Example: "9999999999" passes, while "999999999" (9 characters) goes straight to
                ' the Else branch.
                If strs.Length = 10 Then
                    For j As Integer = 0 To strs.Length - 1
                        Dim checkString As String = strs.Substring(j, 1)
                        Select Case True
                            Case checkString = "0"
                            Case checkString = "1"
                            Case checkString = "2"
                            Case checkString = "3"
                            Case checkString = "9"
                            Case Else
                                addErrList("E0020", txt044MEN130F030.Name, btn043MEN130F030.Text, {"0～3,9の10桁を入力", Nothing})
                                Exit For
                        End Select

                    Next
                Else
                    addErrList("E0020", txt044MEN130F030.Name, btn043MEN130F030.Text, {"0～3,9の10桁を入力", Nothing})
                End If
            End If

            ' On a death discharge this field must be empty. A malformed value here raises both
            ' the format error above and this error.
            If IsDeath Then
                If Not String.IsNullOrEmpty(txt044MEN130F030.Text) Then
                    ' This test looks only at whether the field is empty, not at its format. Any
                    ' text at all, even a correctly formed 10-character value, is rejected while
                    ' IsDeath is True.
                    addErrList("E0021", txt044MEN130F030.Name, btn043MEN130F030.Text, {"死亡退院ですが、退院時のＡＤＬスコア", Nothing})
                End If
            End If
            If Not String.IsNullOrEmpty(txt077MEN130F030.Text) Then
                ' strs is reused for each optional code field below. It is assigned just before
                ' use, so no value carries over from an earlier field.
                strs = txt077MEN130F030.Text
                ' The code must be exactly 4 characters, each 1, 0 or 9.
                If strs.Length = 4 Then
                    For j As Integer = 0 To strs.Length - 1
                        Dim checkString As String = strs.Substring(j, 1)
                        Select Case True
                            Case checkString = "1"
                            Case checkString = "0"
                            Case checkString = "9"
                            Case Else
                                ' Example: "1090" passes. "1020" stops here at the "2", while
                                ' "109" never enters the loop and is rejected by the length branch
                                ' instead.
                                addErrList("E0020", txt077MEN130F030.Name, lbl076MEN130F030.Text, {"1,0,9の4桁を入力", Nothing})
                                Exit For
                        End Select

                    Next
                Else
                    addErrList("E0020", txt077MEN130F030.Name, lbl076MEN130F030.Text, {"1,0,9の4桁を入力", Nothing})
                End If
            End If
            If Not String.IsNullOrEmpty(txt079MEN130F030.Text) Then
                ' Example: "12312" passes. "12340" is rejected at the "4", and a 4- or 6-character
                ' value goes to the Else branch without its characters being checked.
                strs = txt079MEN130F030.Text
                ' The code must be exactly 5 characters, each 1, 2 or 3.
                If strs.Length = 5 Then
                    For j As Integer = 0 To strs.Length - 1
                        Dim checkString As String = strs.Substring(j, 1)
                        Select Case True
                            Case checkString = "1"
                            Case checkString = "2"
                            Case checkString = "3"
                            Case Else
                                addErrList("E0020", txt079MEN130F030.Name, lbl078MEN130F030.Text, {"1,2,3の5桁を入力", Nothing})
                                Exit For
                        End Select

                    Next
                Else
                    addErrList("E0020", txt079MEN130F030.Name, lbl078MEN130F030.Text, {"1,2,3の5桁を入力", Nothing})
                End If
            End If

            If Not String.IsNullOrEmpty(num083MEN130F030.Text) Then
                ' The value must be from 0 to 100 inclusive.
                If num083MEN130F030.DblValue < 0 OrElse num083MEN130F030.DblValue > 100 Then
                    ' E0020 is reused here for a numeric range, with the bounds given in the
                    ' message text. An empty field skips this check entirely.
                    addErrList("E0020", num083MEN130F030.Name, lbl082MEN130F030.Text, {"0～100を入力", Nothing})
                End If
            End If

            '現在の妊娠の有無
            If cmb020MEN130F030.Enabled AndAlso cmb020MEN130F030.Text = "1" Then
                ' The combo's Text must equal the literal "1" exactly for this rule to apply. When
                ' it does, an enabled but empty num089 raises E0016. If num089 is disabled, it is
                ' not required.
                If num089MEN130F030.Enabled AndAlso String.IsNullOrEmpty(num089MEN130F030.Text) Then
                    ' An empty num089 gets only this E0016, because the range check that follows
                    ' requires non-empty text.
                    addErrList("E0016", num089MEN130F030.Name, lbl088MEN130F030.Text, {"現在の妊娠の有無が「有」になっているのに入院時の妊娠週数", Nothing})
                End If
            End If
            '入院時の妊娠週数
            '数値チェック
            If num089MEN130F030.Enabled AndAlso Not String.IsNullOrEmpty(num089MEN130F030.Text) Then
                ' The pregnancy week must be from 1 to 45 inclusive.
                If num089MEN130F030.DblValue < 1 OrElse num089MEN130F030.DblValue > 45 Then
                    ' Both bounds are inclusive on DblValue: 0 fails, 1 passes, 45 passes, and
                    ' 45.5 fails. A disabled num089 skips this test even if it holds a value.
                    addErrList("E0020", num089MEN130F030.Name, lbl088MEN130F030.Text, {"1～45を入力", Nothing})
                End If
            End If

            '数値チェック
            If Not String.IsNullOrEmpty(num100MEN130F030.Text) Then
                ' The range is the same 0 to 100 inclusive as num083, and it is likewise skipped
                ' when the field is empty.
                If num100MEN130F030.DblValue < 0 OrElse num100MEN130F030.DblValue > 100 Then
                    addErrList("E0020", num100MEN130F030.Name, lbl099MEN130F030.Text, {"0～100を入力", Nothing})
                End If
            End If

            ' These two combos are required whatever their Enabled state. An empty Text raises
            ' E0001 even if the control is disabled.
            If String.IsNullOrEmpty(cmb104MEN130F030.Text) Then
                addErrList("E0001", cmb104MEN130F030.Name, lbl103MEN130F030.Text, Nothing)
            End If
            If String.IsNullOrEmpty(cmb107MEN130F030.Text) Then
                addErrList("E0001", cmb107MEN130F030.Name, lbl106MEN130F030.Text, Nothing)
            End If

            ' Each check calls addErrList and carries on instead of returning, so every error on
            ' the form is collected in one pass. The result is decided only here, from the
            ' collected count.
            If getErrCount() > 0 Then Return False

        Catch ex As Exception
            ' Throw with no operand rethrows the caught exception with its original stack trace,
            ' so callers see the real failure point. The catch block adds no handling of its own.
            Throw
        End Try

        ' This is reached only when getErrCount returned 0. Any collected error has already
        ' returned False above.
        Return True
    End Function
#End Region

#Region "   入力値変更チェック"
    ''' -------------------------------------------------------------------------------
    ''' <summary>
    '''     入力値変更チェック</summary>
    ''' -------------------------------------------------------------------------------
    Private Function chkUpdate() As Boolean
        ' A fresh 100-slot snapshot of the current entries is built and compared slot by slot with
        ' dpcInfo. The result is True as soon as any slot differs, meaning input has changed since
        ' dpcInfo was last filled.
        log(clsSysMst.logLevel.DEBUG, "chkUpdate", "入力値変更チェック Start")
        '-------------------------------------------------------------------------------
        ' 宣言
        '-------------------------------------------------------------------------------
        Dim dpcCheckInfo(99) As String
        '-------------------------------------------------------------------------------
        ' 戻り値初期化
        '-------------------------------------------------------------------------------
        chkUpdate = False

        '-------------------------------------------------------------------------------
        ' 変更チェック
        '-------------------------------------------------------------------------------
        Try
            ' 初期処理
            For i As Integer = 0 To dpcCheckInfo.GetUpperBound(0)
                ' Every slot starts as String.Empty. Slots that no control writes, and slot 17
                ' when no date is set, therefore compare as empty against dpcInfo.
                dpcCheckInfo(i) = String.Empty
            Next

            ' The slot-to-control mapping must match getInputData exactly; otherwise unchanged
            ' input would read as changed. The order of the assignments does not matter, only the
            ' indices.
            dpcCheckInfo(80) = cmb005MEN130F030.Text
            ' Slots 80 to 83 hold the four combos that sit before the main block. Their placement
            ' must match the indices used in getInputData and chkDelete.
            dpcCheckInfo(81) = cmb008MEN130F030.Text
            dpcCheckInfo(82) = cmb011MEN130F030.Text
            dpcCheckInfo(83) = cmb014MEN130F030.Text
            ' Slots 0 to 35 follow the form's control order. Slots 36 to 79 and 84 to 99 are never
            ' written and stay String.Empty for the comparison.
            dpcCheckInfo(0) = cmb020MEN130F030.Text
            dpcCheckInfo(1) = num023MEN130F030.Text
            dpcCheckInfo(2) = num026MEN130F030.Text
            dpcCheckInfo(3) = num028MEN130F030.Text
            dpcCheckInfo(4) = num032MEN130F030.Text
            dpcCheckInfo(5) = num036MEN130F030.Text
            dpcCheckInfo(6) = txt038MEN130F030.Text
            dpcCheckInfo(7) = txt040MEN130F030.Text
            dpcCheckInfo(8) = txt042MEN130F030.Text
            dpcCheckInfo(9) = txt044MEN130F030.Text
            dpcCheckInfo(10) = cmb046MEN130F030.Text
            dpcCheckInfo(11) = cmb049MEN130F030.Text
            dpcCheckInfo(12) = cmb051MEN130F030.Text
            dpcCheckInfo(13) = cmb053MEN130F030.Text
            dpcCheckInfo(14) = cmb055MEN130F030.Text
            dpcCheckInfo(15) = cmb057MEN130F030.Text
            dpcCheckInfo(16) = cmb060MEN130F030.Text
            ' When no date is set (Date.MinValue), slot 17 stays empty rather than holding a
            ' formatted minimum date. A set date is stored as yyyyMMdd, e.g. 5 March → "…0305".
            If Not dte063MEN130F030.DateValue.Equals(Date.MinValue) Then
                ' The yyyyMMdd form gives a fixed eight-character string. The comparison with
                ' dpcInfo(17) is therefore a plain string match.
                dpcCheckInfo(17) = dte063MEN130F030.DateValue.ToString("yyyyMMdd")
            End If
            dpcCheckInfo(18) = cmb065MEN130F030.Text
            dpcCheckInfo(19) = cmb068MEN130F030.Text
            dpcCheckInfo(20) = cmb071MEN130F030.Text
            dpcCheckInfo(21) = cmb074MEN130F030.Text
            dpcCheckInfo(22) = txt077MEN130F030.Text
            dpcCheckInfo(23) = txt079MEN130F030.Text
            dpcCheckInfo(24) = txt081MEN130F030.Text
            dpcCheckInfo(25) = num083MEN130F030.Text
            dpcCheckInfo(26) = txt085MEN130F030.Text
            dpcCheckInfo(27) = txt087MEN130F030.Text
            dpcCheckInfo(28) = num089MEN130F030.Text
            dpcCheckInfo(29) = cmb091MEN130F030.Text
            dpcCheckInfo(30) = num094MEN130F030.Text
            dpcCheckInfo(31) = num097MEN130F030.Text
            dpcCheckInfo(32) = num100MEN130F030.Text
            dpcCheckInfo(33) = txt102MEN130F030.Text
            dpcCheckInfo(34) = cmb104MEN130F030.Text
            dpcCheckInfo(35) = cmb107MEN130F030.Text

            ' The first slot that differs from the recorded values makes the result True. If all
            ' 100 slots match, it stays False.
            For i As Integer = 0 To dpcCheckInfo.GetUpperBound(0)
                ' Under Visual Basic string comparison, Nothing and String.Empty are treated as
                ' equal. An unwritten dpcInfo slot therefore still matches an empty snapshot slot.
                If dpcCheckInfo(i) <> dpcInfo(i) Then
                    ' Assigning to the function name sets the return value. Exit For then skips
                    ' the remaining slots, and the method ends with True.
                    chkUpdate = True
                    Exit For
                End If
            Next

        Catch ex As Exception
            ' The exception is rethrown after the Finally block releases the snapshot array.
            ' Callers receive the exception rather than a False result.
            Throw
        Finally
            ' オブジェクト解放
            dpcCheckInfo = Nothing
        End Try

    End Function
#End Region

#Region "   入力値削除チェック"
    ''' -------------------------------------------------------------------------------
    ''' <summary>
    '''     入力値削除チェック</summary>
    ''' -------------------------------------------------------------------------------
    Private Function chkDelete() As Boolean
        ' The result starts as True and becomes False if any recorded control holds a value. This
        ' array is not pre-filled, so unwritten slots stay Nothing, which String.IsNullOrEmpty
        ' treats as empty.
        log(clsSysMst.logLevel.DEBUG, "chkDelete", "入力値削除チェック Start")
        '-------------------------------------------------------------------------------
        ' 宣言
        '-------------------------------------------------------------------------------
        Dim dpcCheckInfo(99) As String
        '-------------------------------------------------------------------------------
        ' 戻り値初期化
        '-------------------------------------------------------------------------------
        chkDelete = True

        '-------------------------------------------------------------------------------
        ' 削除チェック
        '-------------------------------------------------------------------------------
        Try

            ' This uses the same mapping as chkUpdate and getInputData, so the emptiness test
            ' covers exactly the controls that are recorded.
            dpcCheckInfo(80) = cmb005MEN130F030.Text
            dpcCheckInfo(81) = cmb008MEN130F030.Text
            dpcCheckInfo(82) = cmb011MEN130F030.Text
            dpcCheckInfo(83) = cmb014MEN130F030.Text
            dpcCheckInfo(0) = cmb020MEN130F030.Text
            dpcCheckInfo(1) = num023MEN130F030.Text
            dpcCheckInfo(2) = num026MEN130F030.Text
            dpcCheckInfo(3) = num028MEN130F030.Text
            dpcCheckInfo(4) = num032MEN130F030.Text
            dpcCheckInfo(5) = num036MEN130F030.Text
            dpcCheckInfo(6) = txt038MEN130F030.Text
            dpcCheckInfo(7) = txt040MEN130F030.Text
            dpcCheckInfo(8) = txt042MEN130F030.Text
            dpcCheckInfo(9) = txt044MEN130F030.Text
            dpcCheckInfo(10) = cmb046MEN130F030.Text
            dpcCheckInfo(11) = cmb049MEN130F030.Text
            dpcCheckInfo(12) = cmb051MEN130F030.Text
            dpcCheckInfo(13) = cmb053MEN130F030.Text
            dpcCheckInfo(14) = cmb055MEN130F030.Text
            dpcCheckInfo(15) = cmb057MEN130F030.Text
            dpcCheckInfo(16) = cmb060MEN130F030.Text
            ' With no date set, slot 17 stays Nothing and counts as empty. A form whose only entry
            ' is a cleared date is therefore still reported as empty.
            If Not dte063MEN130F030.DateValue.Equals(Date.MinValue) Then
                dpcCheckInfo(17) = dte063MEN130F030.DateValue.ToString("yyyyMMdd")
            End If
            dpcCheckInfo(18) = cmb065MEN130F030.Text
            dpcCheckInfo(19) = cmb068MEN130F030.Text
            dpcCheckInfo(20) = cmb071MEN130F030.Text
            dpcCheckInfo(21) = cmb074MEN130F030.Text
            dpcCheckInfo(22) = txt077MEN130F030.Text
            dpcCheckInfo(23) = txt079MEN130F030.Text
            dpcCheckInfo(24) = txt081MEN130F030.Text
            dpcCheckInfo(25) = num083MEN130F030.Text
            dpcCheckInfo(26) = txt085MEN130F030.Text
            dpcCheckInfo(27) = txt087MEN130F030.Text
            dpcCheckInfo(28) = num089MEN130F030.Text
            dpcCheckInfo(29) = cmb091MEN130F030.Text
            dpcCheckInfo(30) = num094MEN130F030.Text
            dpcCheckInfo(31) = num097MEN130F030.Text
            dpcCheckInfo(32) = num100MEN130F030.Text
            dpcCheckInfo(33) = txt102MEN130F030.Text
            dpcCheckInfo(34) = cmb104MEN130F030.Text
            dpcCheckInfo(35) = cmb107MEN130F030.Text

            For i As Integer = 0 To dpcCheckInfo.GetUpperBound(0)
                ' One non-empty slot is enough to make the form count as not empty.
                If Not String.IsNullOrEmpty(dpcCheckInfo(i)) Then
                    ' Exit For stops at the first non-empty slot; the remaining slots cannot
                    ' change the result once it is False.
                    chkDelete = False
                    Exit For
                End If
            Next
        Catch ex As Exception
            ' As in the other checks, the exception is rethrown unchanged after Finally runs.
            Throw
        Finally
            ' オブジェクト解放
            dpcCheckInfo = Nothing
        End Try

    End Function
#End Region

#Region "   入力値を内部変数に保持"
    ''' -------------------------------------------------------------------------------
    ''' <summary>
    '''     入力値を内部変数に保持</summary>
    ''' -------------------------------------------------------------------------------
    Private Sub getInputData()
        ' This fills the shared dpcInfo array from the form's controls. chkUpdate compares against
        ' whatever dpcInfo holds at the moment it runs, so entries made after this call are
        ' reported as changes.
        log(clsSysMst.logLevel.DEBUG, "getInputData", "入力値を内部変数に保持 Start")

        ' Only the slots written here are refreshed. Any other slot in dpcInfo keeps its earlier
        ' content, which chkUpdate still compares.
        Try

            ' This records the current entries into dpcInfo, which chkUpdate later compares
            ' against. The indices must stay aligned with chkUpdate and chkDelete.
            dpcInfo(80) = cmb005MEN130F030.Text
            dpcInfo(81) = cmb008MEN130F030.Text
            dpcInfo(82) = cmb011MEN130F030.Text
            dpcInfo(83) = cmb014MEN130F030.Text
            dpcInfo(0) = cmb020MEN130F030.Text
            dpcInfo(1) = num023MEN130F030.Text
            dpcInfo(2) = num026MEN130F030.Text
            dpcInfo(3) = num028MEN130F030.Text
            dpcInfo(4) = num032MEN130F030.Text
            dpcInfo(5) = num036MEN130F030.Text
            dpcInfo(6) = txt038MEN130F030.Text
            dpcInfo(7) = txt040MEN130F030.Text
            dpcInfo(8) = txt042MEN130F030.Text
            dpcInfo(9) = txt044MEN130F030.Text
            dpcInfo(10) = cmb046MEN130F030.Text
            dpcInfo(11) = cmb049MEN130F030.Text
            dpcInfo(12) = cmb051MEN130F030.Text
            dpcInfo(13) = cmb053MEN130F030.Text
            dpcInfo(14) = cmb055MEN130F030.Text
            dpcInfo(15) = cmb057MEN130F030.Text
            dpcInfo(16) = cmb060MEN130F030.Text
            ' Slot 17 is written only when a date is set; with no date it keeps whatever dpcInfo
            ' already held.
            If Not dte063MEN130F030.DateValue.Equals(Date.MinValue) Then
                dpcInfo(17) = dte063MEN130F030.DateValue.ToString("yyyyMMdd")
            End If
            dpcInfo(18) = cmb065MEN130F030.Text
            dpcInfo(19) = cmb068MEN130F030.Text
            dpcInfo(20) = cmb071MEN130F030.Text
            dpcInfo(21) = cmb074MEN130F030.Text
            dpcInfo(22) = txt077MEN130F030.Text
            dpcInfo(23) = txt079MEN130F030.Text
            dpcInfo(24) = txt081MEN130F030.Text
            dpcInfo(25) = num083MEN130F030.Text
            dpcInfo(26) = txt085MEN130F030.Text
            dpcInfo(27) = txt087MEN130F030.Text
            dpcInfo(28) = num089MEN130F030.Text
            dpcInfo(29) = cmb091MEN130F030.Text
            dpcInfo(30) = num094MEN130F030.Text
            dpcInfo(31) = num097MEN130F030.Text
            dpcInfo(32) = num100MEN130F030.Text
            dpcInfo(33) = txt102MEN130F030.Text
            dpcInfo(34) = cmb104MEN130F030.Text
            dpcInfo(35) = cmb107MEN130F030.Text

        Catch ex As Exception
            ' A failure partway through leaves dpcInfo partly updated: slots written before the
            ' exception keep their new values when it is rethrown.
            Throw
        End Try

    End Sub
#End Region

End Class
