' Handles the base screen's hooks for the monthly reduction-limit screen: it restores focus after
' an update, builds the list returned to the caller, routes F10 and receives detail data from
' child screen MEN020F050, and releases state on close. rcvData rebuilds pMedCostOneRec by summing
' 45 cost columns over the received details that fall within the pDateSt–pDateEd range, and sets
' rcvFlg. DBProc reads the saved copies (pMedCostOneRecSav, pMedCostDetailsSav) rather than the
' current ones, and savFlg decides how much it returns. ClosedProc empties and drops all of these
' shared fields, so nothing here should use them after a non-cancelled close.
Option Strict Off
Option Explicit On
Partial Public Class MEN020F030
    Inherits MEN000F030

#Region "定数宣言"
    '***************************************************************************
    '
    '   定数宣言
    '
    '***************************************************************************
#End Region

#Region "変数宣言"
    '***************************************************************************
    '   変数宣言
    '***************************************************************************

    '画面オブジェクト

#End Region

#Region "画面イベント処理"

#Region "更新後処理"
    ''' <summary>
    ''' 更新後処理
    ''' </summary>
    ''' <returns>更新後処理の結果</returns>
    ''' <remarks></remarks>
    Public Overrides Function AfterUpdProc() As Boolean

        log(XCM.clsSysMst.logLevel.Start, "AfterUpdProc", "更新後処理 Start")

        ' The control that has focus is captured before repaint and focused again afterwards, so
        ' the user stays on the same field after an update.
        Dim nowActiveControl As Control = Nothing
        '別に処理が必要な場合は、サブクラスで処理を記述する
        Try
            nowActiveControl = Me.ActiveControl
            Me.repaint()
            nowActiveControl.Focus()
            Return True
        Catch ex As Exception
            ' The exception is rethrown unchanged to the caller; the Finally block only drops the
            ' local control reference.
            Throw
        Finally
            nowActiveControl = Nothing
        End Try
    End Function
#End Region

#Region "戻り値作成処理"
    ''' <summary>
    ''' 戻り値作成処理
    ''' </summary>
    ''' <returns>戻り値作成処理の結果</returns>
    ''' <remarks></remarks>
    Public Overrides Function DBProc() As Boolean

        log(XCM.clsSysMst.logLevel.Start, "DBProc", "戻り値作成処理 Start")

        '戻り値
        '【1】月軽減対象額合計(Integer)、【2】MEN020F030で登録したXX年XX月月軽減限度額情報(datMTI_MED_COST_OneRec)
        '【3】MEN020F030で登録したXX年XX月明細情報(ArrayList)
        Dim cls As clsMENCOMMON = Nothing
        ' The total starts at 0, so the eInit case returns a list holding just the value 0.
        Dim totMedCost As Integer = 0 '月軽減対象額合計
        Dim ArrRet As ArrayList

        Try
            cls = New clsMENCOMMON()
            ArrRet = New ArrayList

            ' The list's length depends on savFlg and the screen mode. With no update it is 1 (a
            ' total of 0). With an update it is 2, or 3 in the detail modes. Any other savFlg gives
            ' an empty list. Callers must check Count before reading elements 1 and 2.
            Select Case savFlg
                Case clsMENCOMMON.Enum_UpdFlg.eInit
                    ArrRet.Add(totMedCost)
                Case clsMENCOMMON.Enum_UpdFlg.eUpdate
                    '合計値を取得
                    cls.getTotalMedCostFromMedCostRec(pMedCostOneRecSav, pMedCostItm, totMedCost)
                    ArrRet.Add(totMedCost)

                    ' The saved record pMedCostOneRecSav is returned here, not the working
                    ' pMedCostOneRec that rcvData replaces.
                    ArrRet.Add(pMedCostOneRecSav)

                    ' Only the hospital-detail and CH-detail modes add the third element. Every
                    ' other mode returns exactly two elements, even when details exist.
                    Select Case pMedCostScrMode
                        Case clsMENCOMMON.Enum_MedCostScrMode.eHspDetailMode, clsMENCOMMON.Enum_MedCostScrMode.eChDetailMode
                            '【3】MEN020F030で登録したXX年XX月明細情報(ArrayList)
                            ArrRet.Add(pMedCostDetailsSav)
                    End Select
            End Select

            ' ArrayList.Clone makes a shallow copy, so ReturnValue is a separate list that still
            ' points to the same record and detail objects. Setting ArrRet to Nothing in Finally
            ' does not affect it.
            ReturnValue = ArrRet.Clone
            Return True
        Catch ex As Exception
            Throw
        Finally
            cls = Nothing
            ArrRet = Nothing
        End Try

    End Function
#End Region

#Region "Ｆ１０キー（明細登録）押下処理"
    ''' <summary>
    ''' Ｆ１０キー（明細登録）押下処理
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Overrides Function F10KeyProc() As Boolean

        log(XCM.clsSysMst.logLevel.Info, "F10KeyProc", "Ｆ１０キー（明細登録）押下処理 Start")

        Try
            'XX月軽減限度額詳細（施術）画面表示中の場合
            If btn001MEN020F030.Visible Then
                ' Or in VB does not short-circuit, so showMedCostListForm always runs, and the
                ' method returns True whatever that call returns.
                Return showMedCostListForm() Or True
            Else
                ' When the button is hidden, F10 falls back to the base class's handling.
                Return MyBase.F10KeyProc()
            End If
        Catch ex As Exception
            Throw
        End Try
    End Function
#End Region

#Region "子画面データ受信処理"
    ''' <summary>
    ''' 子画面データ受信処理
    ''' </summary>
    ''' <param name="ret">返却パラメータ</param>
    ''' <param name="de">子画面から返されたデータ</param>
    ''' <remarks></remarks>
    Public Overrides Sub rcvData(ByVal ret As XCM.frmBase.Enum_FormReturn, ByVal de As DictionaryEntry)

        log(XCM.clsSysMst.logLevel.Start, "rcvData", "子画面データ受信処理 Start")

        Dim cls As clsMENCOMMON = Nothing
        Dim tmpMedCostValue As SortedList(Of String, Integer) = Nothing
        ' Declaring the array with upper bound 45 gives indices 0 to 45. Index 0 is left unused so
        ' that each index matches its column number, 01 to 45.
        Dim totMedCost(45) As Decimal '月累計対象額
        Dim newMedCostOneRec As XSP.datMTI_MED_COST_OneRec = Nothing
        Dim dtSt As DateTime
        Dim dtEd As DateTime

        Try
            'XX月軽減限度額詳細（施術）画面の場合
            Select Case de.Key.ToString
                ' Only results from the MEN020F050 child screen are handled here; any other key
                ' goes to the base class.
                Case CST_SHOW_MEN020F050_ID

                    ' A result other than OK leaves the current record, totals and rcvFlg
                    ' unchanged.
                    If ret = XCM.frmBase.Enum_FormReturn.eOK Then
                        cls = New clsMENCOMMON()

                        'XX月明細情報
                        MedCostDetails = de.Value
                        ' The current pMedCostValue reference is kept so it can be put back after
                        ' setMedCostValue. Whatever setMedCostValue stores in pMedCostValue is
                        ' replaced by this reference.
                        tmpMedCostValue = pMedCostValue
                        newMedCostOneRec = New XSP.datMTI_MED_COST_OneRec

                        With newMedCostOneRec
                            ' When the child returns no details, every total stays 0, and each
                            ' column becomes setMedCostLimit(0).
                            If MedCostDetails IsNot Nothing Then
                                For Each meddtl As XSP.datMTI_MED_COST_DETAILS_PLUS_OneRec In MedCostDetails
                                    ' Both bounds are inclusive, because Compare returns 0 on an
                                    ' equal date, so a detail dated exactly on the start day is
                                    ' counted. The end bound applies only when pDateEd parses, so
                                    ' an unparsable end date leaves the range open-ended. An
                                    ' unparsable pDateSt excludes every detail.
                                    If (DateTime.TryParse(pDateSt, dtSt) AndAlso DateTime.Compare(dtSt, meddtl.MED_COST_DATE) <= 0) AndAlso
                                       (Not DateTime.TryParse(pDateEd, dtEd) OrElse DateTime.Compare(meddtl.MED_COST_DATE, dtEd) <= 0) Then

                                        ' Each detail column adds into the array slot with the
                                        ' same number. For example, two in-range details with
                                        ' MED_COST01 of 100 and 250 leave totMedCost(1) at 350.
                                        totMedCost(1) += meddtl.MED_COST01
                                        totMedCost(2) += meddtl.MED_COST02
                                        totMedCost(3) += meddtl.MED_COST03
                                        totMedCost(4) += meddtl.MED_COST04
                                        totMedCost(5) += meddtl.MED_COST05
                                        totMedCost(6) += meddtl.MED_COST06
                                        totMedCost(7) += meddtl.MED_COST07
                                        totMedCost(8) += meddtl.MED_COST08
                                        totMedCost(9) += meddtl.MED_COST09
                                        totMedCost(10) += meddtl.MED_COST10
                                        totMedCost(11) += meddtl.MED_COST11
                                        totMedCost(12) += meddtl.MED_COST12
                                        totMedCost(13) += meddtl.MED_COST13
                                        totMedCost(14) += meddtl.MED_COST14
                                        totMedCost(15) += meddtl.MED_COST15

                                        totMedCost(16) += meddtl.MED_COST16
                                        totMedCost(17) += meddtl.MED_COST17
                                        totMedCost(18) += meddtl.MED_COST18
                                        totMedCost(19) += meddtl.MED_COST19
                                        totMedCost(20) += meddtl.MED_COST20
                                        totMedCost(21) += meddtl.MED_COST21
                                        totMedCost(22) += meddtl.MED_COST22
                                        totMedCost(23) += meddtl.MED_COST23
                                        totMedCost(24) += meddtl.MED_COST24
                                        totMedCost(25) += meddtl.MED_COST25
                                        totMedCost(26) += meddtl.MED_COST26
                                        totMedCost(27) += meddtl.MED_COST27
                                        totMedCost(28) += meddtl.MED_COST28
                                        totMedCost(29) += meddtl.MED_COST29
                                        totMedCost(30) += meddtl.MED_COST30
                                        totMedCost(31) += meddtl.MED_COST31
                                        totMedCost(32) += meddtl.MED_COST32
                                        totMedCost(33) += meddtl.MED_COST33
                                        totMedCost(34) += meddtl.MED_COST34
                                        totMedCost(35) += meddtl.MED_COST35

                                        totMedCost(36) += meddtl.MED_COST36
                                        totMedCost(37) += meddtl.MED_COST37
                                        totMedCost(38) += meddtl.MED_COST38
                                        totMedCost(39) += meddtl.MED_COST39
                                        totMedCost(40) += meddtl.MED_COST40
                                        totMedCost(41) += meddtl.MED_COST41
                                        totMedCost(42) += meddtl.MED_COST42
                                        totMedCost(43) += meddtl.MED_COST43
                                        totMedCost(44) += meddtl.MED_COST44
                                        totMedCost(45) += meddtl.MED_COST45

                                    End If
                                Next
                            End If

                            ' Each stored column is whatever setMedCostLimit returns for the
                            ' summed total, not the raw sum.
                            .MED_COST01 = cls.setMedCostLimit(totMedCost(1))
                            .MED_COST02 = cls.setMedCostLimit(totMedCost(2))
                            .MED_COST03 = cls.setMedCostLimit(totMedCost(3))
                            .MED_COST04 = cls.setMedCostLimit(totMedCost(4))
                            .MED_COST05 = cls.setMedCostLimit(totMedCost(5))
                            .MED_COST06 = cls.setMedCostLimit(totMedCost(6))
                            .MED_COST07 = cls.setMedCostLimit(totMedCost(7))
                            .MED_COST08 = cls.setMedCostLimit(totMedCost(8))
                            .MED_COST09 = cls.setMedCostLimit(totMedCost(9))
                            .MED_COST10 = cls.setMedCostLimit(totMedCost(10))

                            .MED_COST11 = cls.setMedCostLimit(totMedCost(11))
                            .MED_COST12 = cls.setMedCostLimit(totMedCost(12))
                            .MED_COST13 = cls.setMedCostLimit(totMedCost(13))
                            .MED_COST14 = cls.setMedCostLimit(totMedCost(14))
                            .MED_COST15 = cls.setMedCostLimit(totMedCost(15))
                            .MED_COST16 = cls.setMedCostLimit(totMedCost(16))
                            .MED_COST17 = cls.setMedCostLimit(totMedCost(17))
                            .MED_COST18 = cls.setMedCostLimit(totMedCost(18))
                            .MED_COST19 = cls.setMedCostLimit(totMedCost(19))
                            .MED_COST20 = cls.setMedCostLimit(totMedCost(20))

                            .MED_COST21 = cls.setMedCostLimit(totMedCost(21))
                            .MED_COST22 = cls.setMedCostLimit(totMedCost(22))
                            .MED_COST23 = cls.setMedCostLimit(totMedCost(23))
                            .MED_COST24 = cls.setMedCostLimit(totMedCost(24))
                            .MED_COST25 = cls.setMedCostLimit(totMedCost(25))
                            .MED_COST26 = cls.setMedCostLimit(totMedCost(26))
                            .MED_COST27 = cls.setMedCostLimit(totMedCost(27))
                            .MED_COST28 = cls.setMedCostLimit(totMedCost(28))
                            .MED_COST29 = cls.setMedCostLimit(totMedCost(29))
                            .MED_COST30 = cls.setMedCostLimit(totMedCost(30))

                            .MED_COST31 = cls.setMedCostLimit(totMedCost(31))
                            .MED_COST32 = cls.setMedCostLimit(totMedCost(32))
                            .MED_COST33 = cls.setMedCostLimit(totMedCost(33))
                            .MED_COST34 = cls.setMedCostLimit(totMedCost(34))
                            .MED_COST35 = cls.setMedCostLimit(totMedCost(35))
                            .MED_COST36 = cls.setMedCostLimit(totMedCost(36))
                            .MED_COST37 = cls.setMedCostLimit(totMedCost(37))
                            .MED_COST38 = cls.setMedCostLimit(totMedCost(38))
                            .MED_COST39 = cls.setMedCostLimit(totMedCost(39))
                            .MED_COST40 = cls.setMedCostLimit(totMedCost(40))

                            .MED_COST41 = cls.setMedCostLimit(totMedCost(41))
                            .MED_COST42 = cls.setMedCostLimit(totMedCost(42))
                            .MED_COST43 = cls.setMedCostLimit(totMedCost(43))
                            .MED_COST44 = cls.setMedCostLimit(totMedCost(44))
                            .MED_COST45 = cls.setMedCostLimit(totMedCost(45))

                            '退避・戻し項目
                            .PATIENT_NO = pMedCostOneRec.PATIENT_NO
                            ' Together with PATIENT_NO above, the key and audit fields come from
                            ' the record being replaced, so only the 45 cost columns differ in the
                            ' new record. pMedCostOneRec must already be set when this runs,
                            ' because its fields are read here.
                            .HSP_HISTORY_NO = pMedCostOneRec.HSP_HISTORY_NO
                            .CH_NO = pMedCostOneRec.CH_NO
                            .DATA_CAPTURE_DT = pMedCostOneRec.DATA_CAPTURE_DT
                            .NEW_REG_DT = pMedCostOneRec.NEW_REG_DT

                            .LASTUPDUSER_CD = pMedCostOneRec.LASTUPDUSER_CD
                            .LASTUPD_DT = pMedCostOneRec.LASTUPD_DT

                        End With

                        ' The working record is swapped for the rebuilt one before the totals are
                        ' redisplayed, so setMedCostValue and repaint see the new values.
                        pMedCostOneRec = newMedCostOneRec

                        '月累計対象額の再表示
                        setMedCostValue()
                        '新規登録時の場合
                        If Me.ExeMode = MEN000F010.Enum_ExeMode.eEntry Then
                            '画面再描画
                            Me.repaint()
                        End If
                        ' The value list captured before setMedCostValue is put back into
                        ' pMedCostValue.
                        pMedCostValue = tmpMedCostValue
                        ' rcvFlg is set only after an OK result from the child screen has been
                        ' fully applied.
                        rcvFlg = True
                    End If
                Case Else
                    ' Data from other child screens keeps the base class's handling.
                    MyBase.rcvData(ret, de)
            End Select

        Catch ex As Exception
            Throw
        Finally
            cls = Nothing
            newMedCostOneRec = Nothing
            tmpMedCostValue = Nothing
            ' The locals are released whether the method succeeded or threw.
            totMedCost = Nothing
        End Try

    End Sub
#End Region

#Region "画面閉じた後の処理"
    ''' <summary>
    '''　画面閉じた後の処理
    ''' </summary>
    ''' <param name="bCancel">キャンセルフラグ</param>
    ''' <remarks></remarks>
    Public Overrides Sub ClosedProc(ByVal bCancel As Boolean)

        ' A cancelled close returns before any cleanup, so the child form and every shared field
        ' stay as they are.
        If bCancel Then Return
        Try
            '子画面を解放
            If Not frmMEN020F050 Is Nothing Then
                ' The child detail form is disposed here and its reference is cleared in Finally.
                frmMEN020F050.Dispose()
            End If
            If pMedCostDetails IsNot Nothing Then
                ' Clear empties the collection objects themselves, so any other reference to these
                ' same instances also sees them empty.
                pMedCostDetails.Clear()
            End If
            If pMedCostValue IsNot Nothing Then
                pMedCostValue.Clear()
            End If
            ' The base close runs only after this screen's own collections are cleared.
            MyBase.ClosedProc(bCancel)
        Catch ex As Exception
            ' Unlike the other methods here, an error during close is passed to ErrorProc instead
            ' of being rethrown.
            ErrorProc(ex, True)
        Finally
            ' Finally runs even after an error, so every shared field is Nothing once a
            ' non-cancelled close finishes.
            frmMEN020F050 = Nothing

            pMedCostOneRec = Nothing
            pMedCostOneRecSav = Nothing
            pMedCostDetails = Nothing
            pMedCostDetailsSav = Nothing
            pMedCostItm = Nothing
            pMedCostValue = Nothing
        End Try
    End Sub

#End Region

#End Region

End Class
