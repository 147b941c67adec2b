' Copies the DPC entry fields from the form's controls into a fixed 100-slot string array, then
' replaces the patient's DPC record inside one database transaction. It first deletes the existing
' record, found by patient number, hospitalization date, department code and the combined model
' year and child number. Unless the update flag marks a deletion, it then adds a new record built
' from the array. A zero result from the add rolls the transaction back and returns False. Success
' commits, resets the update flag and returns True, and any exception rolls back an open
' transaction and is rethrown.
Option Strict Off
Option Explicit On

Imports XCM
Imports XSP

Partial Public Class MEN130F050
    Inherits MEN000F030
    '================================================================================
    '   クラス変数宣言
    '================================================================================

    '===============================================================================
    '   機能     : ＤＰＣ情報の更新
    '
    '   返り値   : 結果       =True  :正常終了
    '                         =False :異常終了
    '
    '===============================================================================
    Private Function updDPCInfo() As Boolean
        Dim DBAccess As clsDB
        Dim clsMTI_DPC As clsMTI_DPC
        Dim rtngetc As Integer
        ' Only some of slots 0 to 99 are filled and the rest stay Nothing, so each control's index
        ' fixes the position at which addDPCInfo receives its text.
        Dim arg(0 To 99) As String

        log(clsSysMst.logLevel.INFO, "updDPCInfo", "ＤＰＣ情報の更新 Start")

        rtngetc = 0

        ' Set before any work so that every early Exit Function, including the rollback path,
        ' reports failure.
        updDPCInfo = False

        '==============================================================================
        ' データセット処理
        '==============================================================================
        Try
            arg(45) = cmb005MEN130F050.Text
            arg(46) = cmb008MEN130F050.Text
            arg(3) = num011MEN130F050.Text
            arg(4) = num015MEN130F050.Text
            arg(5) = num019MEN130F050.Text
            arg(47) = cmb021MEN130F050.Text
            arg(48) = cmb024MEN130F050.Text
            arg(0) = cmb027MEN130F050.Text
            arg(28) = num030MEN130F050.Text
            arg(1) = num032MEN130F050.Text
            arg(2) = num035MEN130F050.Text
            arg(49) = cmb037MEN130F050.Text
            arg(33) = txt040MEN130F050.Text
            arg(50) = cmb042MEN130F050.Text
            arg(8) = txt045MEN130F050.Text
            arg(9) = txt047MEN130F050.Text
            arg(10) = cmb049MEN130F050.Text
            arg(11) = cmb052MEN130F050.Text
            arg(12) = cmb054MEN130F050.Text
            arg(13) = cmb056MEN130F050.Text
            arg(38) = cmb058MEN130F050.Text
            arg(14) = cmb061MEN130F050.Text
            arg(34) = cmb063MEN130F050.Text
            arg(6) = txt066MEN130F050.Text
            arg(7) = txt068MEN130F050.Text
            arg(15) = cmb070MEN130F050.Text
            arg(17) = cmb073MEN130F050.Text
            arg(16) = cmb076MEN130F050.Text
            arg(35) = cmb079MEN130F050.Text
            arg(18) = cmb082MEN130F050.Text
            arg(22) = txt085MEN130F050.Text
            arg(19) = cmb087MEN130F050.Text
            arg(20) = cmb090MEN130F050.Text
            arg(21) = cmb093MEN130F050.Text
            arg(23) = txt096MEN130F050.Text
            arg(24) = txt098MEN130F050.Text
            arg(51) = cmb100MEN130F050.Text
            arg(36) = cmb103MEN130F050.Text
            arg(37) = num106MEN130F050.Text
            arg(25) = num112MEN110F050.Text
            arg(32) = num112MEN130F050.Text
            arg(29) = cmb114MEN130F050.Text
            arg(30) = num117MEN130F050.Text
            arg(31) = num120MEN130F050.Text
            arg(27) = txt123MEN130F050.Text
            arg(26) = txt125MEN130F050.Text
            arg(39) = cmb127MEN130F050.Text
            arg(40) = cmb130MEN130F050.Text
            arg(41) = txt133MEN130F050.Text
            arg(42) = cmb133MEN130F050.Text
            arg(43) = cmb136MEN130F050.Text
            arg(44) = txt139MEN130F050.Text
            arg(80) = cmb142MEN130F050.Text
            arg(81) = cmb145MEN130F050.Text
            arg(82) = cmb148MEN130F050.Text
            arg(83) = cmb151MEN130F050.Text
            arg(89) = cmb155MEN130F050.Text
            arg(90) = dte158MEN130F010.Text
            arg(91) = dte160MEN130F010.Text

            ' The Using block disposes DBAccess on every exit path, including Exit Function and a
            ' rethrown exception.
            DBAccess = New clsDB(clsSysMst.ctlConfigData, False)

            Using DBAccess
                ''   トランザクションを開始
                DBAccess.ctlTran(0, False)

                Try
                    ' Disposed at its End Using, before the commit runs.
                    clsMTI_DPC = New clsMTI_DPC()

                    Using (clsMTI_DPC)
                        ''   DPC更新（登録ボタン）
                        rtngetc = clsMTI_DPC.delDPCInfo(DBAccess, PatientNo, pHspDate, pDeptCode, pModelYear + pChildNum)

                        If updFlg <> clsMENCOMMON.Enum_UpdFlg.eDelete Then
                            rtngetc = clsMTI_DPC.addDPCInfo(DBAccess, PatientNo, HspHistoryNo, pHspDate, pOutHspDate, pDeptCode, pModelYear + pChildNum, arg, _userID)
                            ' A zero from addDPCInfo counts as failure: any open transaction is
                            ' rolled back and the function exits with False, leaving updFlg
                            ' unchanged.
                            If rtngetc = 0 Then
                                ''   トランザクションを異常終了
                                If DBAccess.statTran = True Then
                                    DBAccess.ctlTran(2, False)
                                End If
                                ''   終了処理
                                Exit Function    '   異常終了
                            End If

                        End If
                    End Using

                    ''   トランザクションを正常終了
                    DBAccess.ctlTran(1, False)

                    ''   updFlgの初期化
                    updFlg = clsMENCOMMON.Enum_UpdFlg.eInit

                    ' Reached only after the commit, so a failed add or an exception never clears
                    ' updFlg.
                    updDPCInfo = True

                Catch ex As Exception
                    ' Rolls back only while statTran reports an open transaction, so a transaction
                    ' that has already ended is not rolled back again before the exception is
                    ' rethrown.
                    If DBAccess.statTran = True Then
                        DBAccess.ctlTran(2, False)
                    End If

                    ''   このメソッドを呼び出した処理にエラーを通知
                    Throw
                End Try
            End Using


        Catch ex As Exception
            ''   このメソッドを呼び出した処理にエラーを通知
            Throw
        Finally
            ' Runs on success, failure and exception alike, dropping the local array reference.
            arg = Nothing
        End Try
    End Function

End Class
