' Moves the values typed into the assessment controls onto this form's item properties, writes the
' assessment record to the database, and releases the form's data on close. UpdProc walks item
' indexes 1 to CST_MAX_ASST_ITM, pairing each input control with the item definition at the same
' index in slAsst2Itm and converting its text by ITEM_TYPE. DBProc, in one transaction, deletes
' and re-inserts the record from _asst2 and stores the inserted row count on the chart record. If
' any database step fails, _asst2 is reset from the backup _asst2bk.
Option Explicit On

Imports XSP

Partial Public Class MEN090F010
    Inherits MEN.MEN000F040

    '================================================================================
    ' Reference
    '================================================================================

    '================================================================================
    ' interface
    '================================================================================
    '#------------------------------------------------------------------------------
    '# Function:  UpdProc
    '#------------------------------------------------------------------------------
    Public Overrides Function UpdProc() As Boolean
        log(XCM.clsSysMst.logLevel.DEBUGLOG, "UpdProc", "更新処理 Start")

        Dim iCnt As Integer
        Dim iValue As Integer
        Dim rValue As Double
        Dim dtValue As DateTime
        Dim U3 As datMTM_ASST2_ITM

        Dim oBtValue As XCM.BT_MultiInput
        Dim cValue As String
        Dim cDateTime As DateTime
        U3 = Nothing
        Try
            tpg002MEN090F010.Show()
            tpg077MEN090F010.Show()
            tpg152MEN090F010.Show()
            ' Indexes start at 1, so slAsst2Itm must hold an entry at every key from 1 to
            ' CST_MAX_ASST_ITM.
            For iCnt = 1 To CST_MAX_ASST_ITM
                oBtValue = getAsst2ItmControl(iCnt)
                U3 = CType(slAsst2Itm.Item(iCnt), datMTM_ASST2_ITM)

                ' Hidden controls are skipped, so their item properties keep whatever value they
                ' already had.
                If oBtValue.Visible = True Then
                    cValue = U3.ITEM_TYPE
                    If cValue = "1" Then
                        ' Type "1" is free text; an empty box is stored as Nothing rather than an
                        ' empty string.
                        If String.IsNullOrEmpty(oBtValue.IN_TextBox.Text) Then
                            Me(U3.ITEM_CD) = Nothing
                        Else
                            Me(U3.ITEM_CD) = oBtValue.IN_TextBox.Text
                        End If
                    ElseIf cValue = "2" Then
                        ' Type "2" keeps only whole numbers in normalized form, e.g. "007" is
                        ' stored as "7", while "12.5" or blank fails the parse and becomes
                        ' Nothing.
                        If Int32.TryParse(oBtValue.IN_Number.Text, iValue) Then
                            Me(U3.ITEM_CD) = iValue.ToString
                        Else
                            Me(U3.ITEM_CD) = Nothing
                        End If
                    ElseIf cValue = "3" Then
                        ' Type "3" is re-formatted through Double, so "1.50" is stored as "1.5".
                        If Double.TryParse(oBtValue.IN_Number.Text, rValue) Then
                            Me(U3.ITEM_CD) = rValue.ToString
                        Else
                            Me(U3.ITEM_CD) = Nothing
                        End If
                    ElseIf cValue = "4" Then
                        ' The date value is turned into a string and parsed back.
                        If DateTime.TryParse(oBtValue.IN_Date.DateValue.ToString, dtValue) Then
                            cDateTime = oBtValue.IN_Date.DateValue
                            ' Nothing for a DateTime is DateTime.MinValue, so an unset date is
                            ' stored as Nothing, not as that minimum date.
                            If cDateTime.Equals(Nothing) Then
                                Me(U3.ITEM_CD) = Nothing
                            Else
                                Me(U3.ITEM_CD) = dtValue.ToString
                            End If

                        Else
                            Me(U3.ITEM_CD) = Nothing
                        End If
                    ElseIf cValue = "5" Then
                        ' Type "5" stores the combo text unparsed, even when empty; any other type
                        ' code leaves the property unchanged.
                        Me(U3.ITEM_CD) = oBtValue.IN_MultiComboBox.Text
                    End If
                End If
                oBtValue = Nothing

            Next iCnt
        Catch ex As Exception
            Throw
        End Try

        Return True
    End Function

    '#------------------------------------------------------------------------------
    '# Function:  DBProc
    '#
    '# Return:    True   - 正常
    '#            Except - 異常
    '#------------------------------------------------------------------------------
    Public Overrides Function DBProc() As Boolean
        log(XCM.clsSysMst.logLevel.DEBUGLOG, "DBProc", "ＤＢ更新 Start")

        Dim intRecordCnt As Integer  ' 関連レコード件数
        Dim dbcn As XCM.clsDB
        Try
            dbcn = New XCM.clsDB(XCM.clsSysMst.ctlConfigData, False)

            Try
                ' The delete and insert below run inside this transaction, so code 1 commits them
                ' together and code 2 undoes both.
                dbcn.ctlTran(0, False)

                '** 【内部】患者アセスメント票項目Ⅱ（更新） **
                Using cliAsst2 As New clsMTI_ASST2()
                    ' Upd キー削除
                    cliAsst2.execDelAsst2OneRec(dbcn, Me.PatientNo, Me.HspHistoryNo, Me.ChNo)
                    ' Upd 登録
                    intRecordCnt = cliAsst2.execInsAsst2OneRec(dbcn, _asst2)
                End Using

                '** 【内部】患者チャート関連（更新） **
                Using cliMchCh As New clsMTI_CH()
                    ' The count comes from the insert just made, so the chart records how many
                    ' rows this save wrote.
                    cliMchCh.execUpdChAsstItm2Count(dbcn, Me.PatientNo, Me.HspHistoryNo, Me.ChNo, intRecordCnt)
                End Using

                '** トランザクション制御 Commit **
                dbcn.ctlTran(1, False)

            Catch ex As Exception
                '** トランザクション制御 Rollback **
                dbcn.ctlTran(2, False)

                Throw
            Finally
                ' Runs on both success and rollback, so the connection is disposed on either path.
                If dbcn IsNot Nothing Then
                    dbcn.Dispose()
                End If
            End Try
        Catch ex As Exception
            ' Also reached when creating the connection fails, so after any failed save _asst2 is
            ' reset from the backup.
            _asst2 = _asst2bk.Copy
            Throw
        End Try

        Return True
    End Function

    Public Overrides Sub ClosedProc(ByVal bCancel As Boolean)
        ' A cancelled close keeps every list and object, so the form stays usable.
        If bCancel = True Then      '# キャンセルされた場合
            Exit Sub
        End If

        Try
            If Not (slAsst2Itm Is Nothing) Then
                slAsst2Itm.Clear()
            End If
            If Not (Asst2Cnt Is Nothing) Then
                Asst2Cnt.Dispose()
            End If
            MyBase.ClosedProc(bCancel)
        Catch ex As Exception
            ' Errors here are handed to ErrorProc instead of being rethrown, so closing still
            ' completes.
            ErrorProc(ex, True)
        Finally
            ' These references are cleared even if clearing or disposing above threw.
            slAsst2Itm = Nothing
            cliCombo = Nothing
            cliCom = Nothing
            Asst2Cnt = Nothing
            _asst2 = Nothing
            _asst2bk = Nothing
        End Try
    End Sub

    '================================================================================
    ' Field
    '================================================================================


End Class
