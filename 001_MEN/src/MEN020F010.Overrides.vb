Imports XCM
Imports XSP

Partial Public Class MEN020F010
    Inherits MEN000F020

#Region "画面再描画"
    ''' <summary>
    ''' 画面再描画
    ''' </summary>
    ''' <remarks>ロードで取得した入退院・科歴・病名・手術・補足項目の情報を表示します</remarks>
    Public Overrides Sub repaint()
        ' The layout is suspended so the several setters below redraw together, and the Finally
        ' block resumes it even when one of them throws.
        log(clsSysMst.logLevel.TRACE, "repaint", "画面再描画 Start")
        Try
            Me.SuspendLayout()
            '入退院情報
            Call setHspInfo()
            '科歴情報
            Call setChInfo()
            ' 病名・手術・補足項目はロードで読んだ場合だけ表示する
            If bDispDisease Then
                '病名情報
                Call setDisease()
            End If
            ' The disease, operation and supplementary flags are checked independently, so any
            ' combination of those sections can be shown.
            If bDispOpe Then
                '手術情報
                Call setOpe()
            End If
            If bDispAsst Then
                '補足項目情報
                Call setAsstInfo()
            End If
        Catch ex As Exception
            ' The exception is rethrown unchanged, so the caller handles it after layout has been
            ' resumed.
            Throw
        Finally
            Me.ResumeLayout(False)
        End Try
    End Sub
#End Region

#Region "更新処理"
    ''' <summary>
    ''' 更新前処理
    ''' </summary>
    Public Overrides Function PreUpdProc() As Boolean
        ' setInnerData runs before chkModifiedHspRec, so the check sees the values just taken from
        ' the screen.
        log(clsSysMst.logLevel.TRACE, "PreUpdProc", "更新前処理 Start")
        Try
            '内部データをセット
            Call setInnerData()

            '更新フラグのセット
            flgUpdHspRec = flgUpdHspRec OrElse chkModifiedHspRec()
            ' flgUpd is the OR of the three update flags. For example, after a child screen
            ' returns medical costs, flgUpdMedCostRec is True, so flgUpd is True even when the
            ' admission record itself is unchanged.
            flgUpd = flgUpdHspRec OrElse flgUpdMedCostRec OrElse flgUpdMedCostDetails
            Return True
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' 更新前確認メッセージ
    ''' </summary>
    ''' <remarks>変更が無ければ確認せずに閉じる</remarks>
    Public Overrides Function PreUpdConfirm() As MsgBoxResult
        log(clsSysMst.logLevel.TRACE, "PreUpdConfirm", "更新前確認メッセージ Start")
        Try
            ' With no pending change, returning No skips the base confirmation dialog.
            If Not flgUpd Then
                Return MsgBoxResult.No
            End If
            Return MyBase.PreUpdConfirm()
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' 更新処理
    ''' </summary>
    ''' <remarks>入退院情報と入院単位 (科歴番号 0) の医療費情報・医療費明細を一つのトランザクションで更新します</remarks>
    Public Overrides Function UpdProc() As Boolean
        log(clsSysMst.logLevel.TRACE, "UpdProc", "更新処理 Start")
        Dim strBaseDate As String = Nothing
        Dim strOutDate As String = Nothing
        Try
            ' With nothing changed, the method returns True without opening a connection.
            If Not flgUpd Then
                Return True
            End If
            Using db As New XCM.clsDB(clsSysMst.ctlConfigData, False)
                ' All replacements below share this one db object, so the single commit or
                ' rollback covers every table touched.
                db.ctlTran(XCM.clsDB.enum_TRType.eBEGIN, False)
                Try
                    '入退院情報
                    If flgUpdHspRec Then
                        Using oHsp As New XSP.clsMTI_HSP
                            ' The record is replaced by a delete followed by an insert. Because
                            ' both run inside the transaction, a failing insert also undoes the
                            ' delete.
                            oHsp.execDelHspOneRec(db, PatientNo, HspHistoryNo)
                            oHsp.execInsHspOneRec(db, HspRec, True)
                        End Using
                    End If

                    '医療費情報 (入院単位)
                    If flgUpdMedCostRec Then
                        Using oMedCost As New XSP.clsMTI_MED_COST
                            ' The row with fixed key 0 is deleted first, and then MedCostRec is
                            ' inserted in its place.
                            oMedCost.execDelMedCostOneRec(db, PatientNo, HspHistoryNo, 0)
                            oMedCost.execInsMedCostOneRec(db, MedCostRec)
                        End Using
                    End If

                    '医療費明細 (getMedCost で読んだ期間の明細を入れ替える)
                    If flgUpdMedCostDetails AndAlso getMedCostDays(strBaseDate, strOutDate) Then
                        Using oMedCostDetail As New XSP.clsMTI_MED_COST_DETAILS
                            ' Every detail row for the patient in the range is removed. If
                            ' MedCostDetails is Nothing, nothing is reinserted and the range ends
                            ' up empty.
                            oMedCostDetail.execDelMedCostDetailsBetween(db, PatientNo, strBaseDate, strOutDate)
                            If MedCostDetails IsNot Nothing Then
                                For Each rec As datMTI_MED_COST_DETAILS_PLUS_OneRec In MedCostDetails
                                    oMedCostDetail.execInsMedCostDetailsOneRec(db, rec, True)
                                Next
                            End If
                        End Using
                    End If

                    ' The commit is reached only after every selected step has succeeded.
                    db.ctlTran(XCM.clsDB.enum_TRType.eCommit, False)
                Catch ex As Exception
                    ' Any failure rolls back all steps and is then rethrown. The Using block still
                    ' releases the connection.
                    db.ctlTran(XCM.clsDB.enum_TRType.eRollBack, False)
                    Throw
                End Try
            End Using
            Return True
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' 更新後処理
    ''' </summary>
    ''' <remarks>保存した内容を変更前の値として控え、閉じたときに呼出元へ更新ありを返す</remarks>
    Public Overrides Function AfterUpdProc() As Boolean
        log(clsSysMst.logLevel.TRACE, "AfterUpdProc", "更新後処理 Start")
        Try
            ' FormReturn becomes eOK only when something was saved, so closing without changes
            ' does not report an update.
            If flgUpd Then
                FormReturn = Enum_FormReturn.eOK
            End If
            ' MedCostRec may be Nothing after a child screen returns only a total, so it is copied
            ' conditionally. MedCostDetailsOld shares the same list object rather than a copy.
            HspRecOld = HspRec.Copy()
            MedCostRecOld = If(MedCostRec Is Nothing, Nothing, MedCostRec.Copy)
            MedCostDetailsOld = MedCostDetails
            ' Clearing every flag makes a second save with no new edits return early in UpdProc.
            flgUpd = False
            flgUpdHspRec = False
            flgUpdMedCostRec = False
            flgUpdMedCostDetails = False
            Call repaint()
            Return True
        Catch ex As Exception
            Throw
        End Try
    End Function
#End Region

#Region "子画面データ受信"
    ''' <summary>
    ''' 子画面データ受信処理
    ''' </summary>
    ''' <param name="ret">子画面の戻り値</param>
    ''' <param name="de">子画面の画面ID (Key) と戻り値 (Value)</param>
    Public Overrides Sub rcvData(ByVal ret As XCM.frmBase.Enum_FormReturn, ByVal de As DictionaryEntry)
        log(clsSysMst.logLevel.TRACE, "rcvData", "子画面データ受信処理 Start")
        Try
            Select Case de.Key.ToString
                Case CST_SHOW_MEN020F030_ID '医療費合計
                    ' Any result other than OK leaves the held costs, the flags and the label
                    ' unchanged.
                    If ret = XCM.frmBase.Enum_FormReturn.eOK Then
                        ' [0] 合計額、[1] 医療費情報、[2] 明細 (明細入力のときだけ)
                        If de.Value IsNot Nothing AndAlso TypeOf de.Value Is ArrayList Then
                            Dim alMedCost As ArrayList = CType(de.Value, ArrayList)
                            ' A list holding only the total sets MedCostRec to Nothing but still
                            ' marks it for update, so the next save deletes the row and the label
                            ' shows unregistered.
                            If alMedCost.Count > 0 Then
                                num017MEN020F010.Text = CStr(alMedCost(0))
                                MedCostRec = If(alMedCost.Count > 1, CType(alMedCost(1), XSP.datMTI_MED_COST_OneRec), Nothing)
                                flgUpdMedCostRec = True
                            End If
                            ' Details arrive only in a three-element list. Otherwise the earlier
                            ' MedCostDetails and its flag are kept.
                            If alMedCost.Count > 2 Then
                                MedCostDetails = CType(alMedCost(2), ArrayList)
                                flgUpdMedCostDetails = True
                            End If
                        End If
                        ' This reflects the current MedCostRec, even when the returned value was
                        ' not an ArrayList.
                        If MedCostRec IsNot Nothing Then
                            HspRec.MED_COST_COUNT = 1
                            lbl019MEN020F010.Text = CST_REGISTERED
                        Else
                            HspRec.MED_COST_COUNT = 0
                            lbl019MEN020F010.Text = CST_UNREGISTERED
                        End If
                    End If
                ' The result is ignored, and the screen is repainted whatever the child returned.
                Case GetType(MEN020F070).Name 'ＤＰＣ選択
                    Call repaint()
                Case Else
                    ' Keys not handled here go to the base class.
                    MyBase.rcvData(ret, de)
            End Select
        Catch ex As Exception
            Throw
        End Try
    End Sub
#End Region

End Class
