' Validates maternal and child delivery records and reports each failed rule through
' AddErrMsgTable2, tagged with the record's history and child numbers. Both functions walk the
' record list in order, numbering records from 1, and run a fixed set of checks on each one. An
' optional CheckBox array picks which checks run; when it is absent, most checks still run, but
' the ones gated on the array being present are skipped. Each check owns one slot in the returned
' ArrayList, which carries that check's error row number from record to record, or holds Nothing
' when the check is switched off. Option Strict Off lets those Object slots be read straight into
' Integers and lets the database count be compared late bound.
Option Strict Off
Option Explicit On

Imports BCP.clsMRCO0010_PaginCls
Imports MRP
Imports MRP.clsMRCO0770
Imports XCM
Imports XCM.clsCom
Imports XCM.clsDB
Imports XCM.clsDefApp
Imports XCM.clsDefData
Imports XCM.clsMCAStr
Imports XCM.clsMSG
Imports XCM.clsSysMst
Imports XCM.datApp
Imports XCM.datEnv
Imports XMS
Imports XMS.clsSeqFormat
Imports XSP.clsCom

Partial Public NotInheritable Class clsMEN010F060

#Region "分娩情報(母)チェック"
    '
    '機能      : 分娩情報(母)チェック
    '
    '引数      : ARG1 - チェック対象のレコード
    '
    '作成      : 2016/05/17
    Public Function chkCbInfo(ByVal aryTable As ArrayList,
                              ByRef fbase As MEN000F010,
                              Optional ByRef rErrAllCnt As Integer = 0,
                              Optional ByVal rChkBOX() As CheckBox = Nothing) As ArrayList

        '**引数宣言*****************************************************************************
        'aryTable： チェック対象のレコード
        'fbase    ： 基本情報フォーム
        '
        '**ローカル変数*************************************************************************
        'datCbInfo    : 分娩情報(母)データクラス
        '
        '**************************************************************************************
        Dim aryErrCount As New ArrayList()
        ' One-based position of the current record in aryTable, passed to every error call so a
        ' message points at its source row.
        Dim iErrCount_SUM As Integer = 0
        ' Reused for the child count query of every record; it is cleared after each use so
        ' Rows(0) always belongs to the current record.
        Dim dtErrCheck As New DataTable

        Dim cCOMMON As New clsMENCOMMON
        Dim Com As New XSP.clsCom

        ' Lower and upper bounds for the delivery date, chosen per record by the environment
        ' setting in check 1.
        Dim HosDt1 As Nullable(Of DateTime) = Nothing
        Dim HosDt2 As Nullable(Of DateTime) = Nothing

        ' Years, months and days between birth and delivery, used by the age consistency check;
        ' only Y and M are compared.
        Dim Y As Integer
        Dim M As Integer
        Dim D As Integer
        Dim ErrMsg As String = Nothing

        Dim iErrTotalCount As Integer

        ' rErrAllCnt is ByRef and is handed unchanged to every AddErrMsgTable2 call. When rChkBOX
        ' is given, it must hold at least four boxes, because indexes 0 to 3 are read.
        Try
            '初期化
            iErrCount_SUM = 0
            '初期化
            iErrTotalCount = 0

            '******************************************************************************************************
            '分娩年月日      F_CBV.TEXT_CB_DT
            '分娩時　年齢    F_CBV.TEXT_CB_AGE
            '分娩時　月齢    F_CBV.TEXT_CB_MONTH_AGE
            '児数            F_CBV.TEXT_CHD_COUNT
            '******************************************************************************************************

            'エラーMSG格納配列のデータ数を確定
            For i As Integer = 0 To 3
                ' Four slots, one per check in the loop below (date present, date within stay,
                ' age/child count, gender); each starts its row number at 0.
                aryErrCount.Add(0)
            Next

            Dim iErrRowNo As Integer
            ' Every element must be a datCbInfo, otherwise the For Each conversion throws and the
            ' exception is rethrown to the caller.
            For Each datCbInfo As datCbInfo In aryTable

                iErrCount_SUM = iErrCount_SUM + 1

                '分娩年月日      F_CBV.TEXT_CB_DT
                If rChkBOX Is Nothing OrElse rChkBOX(0).Checked Then
                    ' The slot's value is read into iErrRowNo before the error calls and written
                    ' back afterwards, so the row number for this check carries over to the next
                    ' record.
                    iErrRowNo = aryErrCount(0)

                    ' A missing delivery date is only an error when MISCARRIAGE is 0; any other
                    ' value skips the date check.
                    If datCbInfo.MISCARRIAGE = 0 Then
                        If (Not IsDateEx(datCbInfo.CB_DT)) Then
                            AddErrMsgTable2(rErrAllCnt,
                                            datCbInfo.HSP_HISTORY_NO,
                                            datCbInfo.CH_NO, Nothing,
                                            iErrCount_SUM,
                                            iErrRowNo,
                                            fbase,
                                            11,
                                            clsMEN010F060.Enum_Control_ID.CB_DT,
                                            "分娩日",
                                            "E0001")
                        End If
                    End If
                    aryErrCount(0) = iErrRowNo
                Else
                    ' An unchecked box stays unchecked for every record, so the slot ends as
                    ' Nothing and tells the caller this check did not run.
                    aryErrCount(0) = Nothing
                End If

                '分娩日が入院日(科開始日)より過去になっているか、退院日(科終了日)より未来
                If rChkBOX Is Nothing OrElse rChkBOX(1).Checked Then
                    ' The bounds come either from the admission and discharge dates or from the
                    ' department start and end dates, depending on the ENV10_CHK_CB_DT setting;
                    ' ErrMsg follows the same choice so the message names the right pair.
                    iErrRowNo = aryErrCount(1)
                    '考慮する
                    If XCM.clsSysMst.ctlEnvData.getEnv(XCM.datEnv.Enum_ENV.ENV10_CHK_CB_DT) = "1" Then
                        HosDt1 = datCbInfo.HSP_DT
                        HosDt2 = datCbInfo.OUT_HSP_DT
                        ErrMsg = "入院日より過去になっているか、分娩日が退院日より未来"
                    Else
                        '考慮しない
                        HosDt1 = datCbInfo.START_DT
                        HosDt2 = datCbInfo.END_DT
                        ErrMsg = "科開始日より過去になっているか、分娩日が科終了日より未来"
                    End If
                    ' Each bound is tested only if it holds a date, so a record with no admission
                    ' or start date still gets its upper bound checked.
                    If IsDateEx(datCbInfo.CB_DT) AndAlso IsDateEx(HosDt1) Then
                        ' With check boxes the lower bound is strict. Without them, one day of
                        ' slack is allowed.
                        If Not rChkBOX Is Nothing Then
                            If datCbInfo.CB_DT < HosDt1 Then
                                AddErrMsgTable2(rErrAllCnt,
                                                datCbInfo.HSP_HISTORY_NO,
                                                datCbInfo.CH_NO, Nothing,
                                                iErrCount_SUM,
                                                iErrRowNo,
                                                fbase,
                                                11,
                                                clsMEN010F060.Enum_Control_ID.CB_DT,
                                                "分娩日",
                                                "E0031",
                                                "分娩日", ErrMsg)
                            End If
                        Else
                            ' Example: with HosDt1 on day 10, a delivery on day 9 gives day 10,
                            ' which is not earlier, so no error is raised; a delivery on day 8
                            ' gives day 9 and is reported.
                            If datCbInfo.CB_DT.Value.AddDays(1) < HosDt1 Then
                                AddErrMsgTable2(rErrAllCnt,
                                                datCbInfo.HSP_HISTORY_NO,
                                                datCbInfo.CH_NO, Nothing,
                                                iErrCount_SUM,
                                                iErrRowNo,
                                                fbase,
                                                11,
                                                clsMEN010F060.Enum_Control_ID.CB_DT,
                                                "分娩日",
                                                "E0031",
                                                "分娩日", ErrMsg)
                            End If
                        End If

                    End If

                    ' The upper bound has no slack in either mode; any delivery later than HosDt2
                    ' is reported with the same E0031 message.
                    If IsDateEx(datCbInfo.CB_DT) AndAlso IsDateEx(HosDt2) Then
                        If datCbInfo.CB_DT > HosDt2 Then
                            AddErrMsgTable2(rErrAllCnt,
                                            datCbInfo.HSP_HISTORY_NO,
                                            datCbInfo.CH_NO, Nothing,
                                            iErrCount_SUM,
                                            iErrRowNo,
                                            fbase,
                                            11,
                                            clsMEN010F060.Enum_Control_ID.CB_DT,
                                            "分娩日",
                                            "E0031",
                                            "分娩日", ErrMsg)
                        End If
                    End If

                    ' Storing the row number back happens even when no error was added, which
                    ' keeps the slot in step across records.
                    aryErrCount(1) = iErrRowNo
                Else
                    aryErrCount(1) = Nothing
                End If
                '分娩時年月と誕生日との整合性チェック
                If rChkBOX Is Nothing OrElse rChkBOX(2).Checked Then
                    iErrRowNo = aryErrCount(2)

                    ' Both dates must be valid before the age is computed. Otherwise the age,
                    ' month age and child count tests are all left out of the date part, and only
                    ' the child count query below can still run.
                    If IsDateEx(datCbInfo.CB_DT) AndAlso IsDateEx(datCbInfo.BIRTH_DT) Then
                        ' Y and M, as left by this call for the span from BIRTH_DT to CB_DT, are
                        ' the calculated age and month age that the stored values must match.
                        Com.setCalcNenGetuNiti(datCbInfo.BIRTH_DT, datCbInfo.CB_DT, Y, M, D)
                        If datCbInfo.CB_AGE <> Y Then
                            AddErrMsgTable2(rErrAllCnt,
                                            datCbInfo.HSP_HISTORY_NO,
                                            datCbInfo.CH_NO, Nothing,
                                            iErrCount_SUM,
                                            iErrRowNo,
                                            fbase,
                                            11,
                                            clsMEN010F060.Enum_Control_ID.CB_DT,
                                            "分娩時年齢",
                                            "E0032",
                                            "分娩時年齢と計算値が")
                        End If

                        ' The month age is checked on its own, so a record can get two E0032
                        ' messages, both pointing at the CB_DT control.
                        If datCbInfo.CB_MONTH_AGE <> M Then
                            AddErrMsgTable2(rErrAllCnt,
                                            datCbInfo.HSP_HISTORY_NO,
                                            datCbInfo.CH_NO, Nothing,
                                            iErrCount_SUM,
                                            iErrRowNo,
                                            fbase,
                                            11,
                                            clsMEN010F060.Enum_Control_ID.CB_DT,
                                            "分娩時月齢",
                                            "E0032",
                                            "分娩時月齢と計算値が")
                        End If
                    End If
                    ' The child count comparison runs only when check boxes are supplied, and it
                    ' opens a separate connection for each record.
                    If rChkBOX IsNot Nothing Then
                        'DBの内容と異なる場合、エラー
                        Using cDB As New clsDB(clsSysMst.ctlConfigData, False)
                            ' The count covers child rows sharing this record's patient, hospital
                            ' history and CH_NO, which is the same key the error messages use.
                            cDB.setSQLDa("SELECT Count(*) AS CNT FROM MTI_CB_CHILD WHERE PATIENT_NO = @PATIENT_NO AND HSP_HISTORY_NO = @HSP_HISTORY_NO AND CH_NO = @CH_NO", False)
                            cDB.setParamDa("@PATIENT_NO", SqlDbType.Decimal)
                            cDB.setParamDa("@HSP_HISTORY_NO", SqlDbType.BigInt)
                            cDB.setParamDa("@CH_NO", SqlDbType.BigInt)
                            cDB.setValDa("@PATIENT_NO", datCbInfo.PATIENT_NO)
                            cDB.setValDa("@HSP_HISTORY_NO", datCbInfo.HSP_HISTORY_NO)
                            cDB.setValDa("@CH_NO", datCbInfo.CH_NO)
                            cDB.execQueryDa(dtErrCheck)
                        End Using
                        ' CNT comes back as an Object and is compared late bound with CHD_COUNT;
                        ' any mismatch is reported against the CHD_COUNT control.
                        If dtErrCheck.Rows(0)("CNT") <> datCbInfo.CHD_COUNT Then
                            AddErrMsgTable2(rErrAllCnt,
                                            datCbInfo.HSP_HISTORY_NO,
                                            datCbInfo.CH_NO, Nothing,
                                            iErrCount_SUM,
                                            iErrRowNo,
                                            fbase,
                                            11,
                                            clsMEN010F060.Enum_Control_ID.CHD_COUNT,
                                            "児数",
                                            "E0032",
                                            "児数が")
                        End If
                        ' Without this, the next record's query would add to the old rows and
                        ' Rows(0) would still hold the first record's count.
                        dtErrCheck.Clear()
                    End If
                    aryErrCount(2) = iErrRowNo
                Else
                    aryErrCount(2) = Nothing
                End If
                '性別 
                If rChkBOX IsNot Nothing AndAlso rChkBOX(3).Checked Then
                    iErrRowNo = aryErrCount(3)
                    ' A gender code of "1" is reported with E0029 and the expected value "女性".
                    If datCbInfo.GENDER_CD = "1" Then
                        AddErrMsgTable2(rErrAllCnt,
                                        datCbInfo.HSP_HISTORY_NO,
                                        datCbInfo.CH_NO, Nothing,
                                        iErrCount_SUM,
                                        iErrRowNo,
                                        fbase,
                                        11,
                                        clsMEN010F060.Enum_Control_ID.GENDER,
                                        "性別",
                                        "E0029",
                                        "性別", "女性")

                    End If
                    aryErrCount(3) = iErrRowNo
                Else
                    aryErrCount(3) = Nothing
                End If
            Next

            ' The list holds the final row number for each check that ran and Nothing for each
            ' check that did not.
            Return aryErrCount
        Catch ex As Exception
            ' Rethrowing with Throw keeps the original stack trace; the Finally block below only
            ' resets locals.
            Throw
        Finally
            iErrCount_SUM = Nothing
            iErrTotalCount = Nothing
            dtErrCheck = Nothing
            cCOMMON = Nothing
            HosDt1 = Nothing
            HosDt2 = Nothing
            Com = Nothing
            Y = Nothing
            M = Nothing
            D = Nothing
            ErrMsg = Nothing
        End Try

    End Function
#End Region

#Region "分娩情報(子)チェック"
    '
    '機能      : 分娩情報(子)チェック
    '
    '引数      : ARG1 - チェック対象のレコード
    '
    '作成      : 2016/05/17
    Public Function chkCbChildInfo(ByVal aryTable As ArrayList,
                  ByRef fbase As MEN000F010,
                  Optional ByRef rErrAllCnt As Integer = 0,
                  Optional ByVal rChkBOX() As CheckBox = Nothing) As ArrayList

        '**引数宣言*****************************************************************************
        'aryTable： チェック対象のレコード
        'fbase    ： 基本情報フォーム
        '
        '**ローカル変数*************************************************************************
        'datCbChildInfo : 分娩情報(子)データクラス
        '
        '**************************************************************************************
        Dim aryErrCount As New ArrayList()
        ' One-based record position, as in chkCbInfo, passed with CB_SERIAL_NO so each child row
        ' can be told apart.
        Dim iErrCount_SUM As Integer = 0

        Dim iErrRowNo As Integer
        Try

            '******************************************************************************************************
            '子分娩年月日    F_CBV.TEXT_CHD_CB_DT
            '性別            F_CBV.TEXT_GENDER_CD
            '死産情報        F_CBV.TEXT_STILLBIRTH
            '******************************************************************************************************
            'エラーMSG格納配列のデータ数を確定
            For i As Integer = 0 To 2
                ' Three slots, one per check: gender present, child date window and stillbirth
                ' link.
                aryErrCount.Add(0)
            Next
            ' Plain DateTime copies so the window arithmetic below works on non-null values once
            ' both dates are known to be valid.
            Dim cb_dt As DateTime
            Dim chd_cb_dt As DateTime
            For Each datCbChildInfo As datCbChildInfo In aryTable
                iErrCount_SUM = iErrCount_SUM + 1
                '性別
                If rChkBOX Is Nothing OrElse rChkBOX(0).Checked Then
                    iErrRowNo = aryErrCount(0)
                    ' A null or empty gender code is reported with E0001, using 12 where chkCbInfo
                    ' passes 11.
                    If String.IsNullOrEmpty(datCbChildInfo.GENDER_CD) = True Then
                        '情報がブランク
                        AddErrMsgTable2(rErrAllCnt,
                                        datCbChildInfo.HSP_HISTORY_NO,
                                        datCbChildInfo.CH_NO, datCbChildInfo.CB_SERIAL_NO,
                                        iErrCount_SUM,
                                        iErrRowNo,
                                        fbase,
                                        12,
                                        clsMEN010F060.Enum_Control_ID.GENDER_CD,
                                        "性別",
                                        "E0001")
                    End If
                    aryErrCount(0) = iErrRowNo
                Else
                    aryErrCount(0) = Nothing
                End If
                '子分娩日が分娩日の1日以内になっているか
                If rChkBOX IsNot Nothing AndAlso rChkBOX(1).Checked Then
                    iErrRowNo = aryErrCount(1)
                    If IsDateEx(datCbChildInfo.CHD_CB_DT) AndAlso IsDateEx(datCbChildInfo.CB_DT) Then
                        cb_dt = datCbChildInfo.CB_DT
                        chd_cb_dt = datCbChildInfo.CHD_CB_DT
                        ' The window is inclusive and keeps the time of day. Example: with the
                        ' mother's CB_DT on day 10 at noon, child dates from day 9 noon to day 11
                        ' noon pass, and anything outside that range is reported.
                        If (chd_cb_dt >= cb_dt.AddDays(-1) AndAlso chd_cb_dt <= cb_dt.AddDays(1)) = False Then
                            '分娩日の1日以内に入っていない場合
                            AddErrMsgTable2(rErrAllCnt,
                                            datCbChildInfo.HSP_HISTORY_NO,
                                            datCbChildInfo.CH_NO,
                                            datCbChildInfo.CB_SERIAL_NO,
                                            iErrCount_SUM,
                                            iErrRowNo,
                                            fbase,
                                            12,
                                            clsMEN010F060.Enum_Control_ID.CHD_CB_DT,
                                            "子分娩日",
                                            "E0029",
                                            "子分娩日", "分娩日の１日以内")
                        End If
                    End If
                    aryErrCount(1) = iErrRowNo
                Else
                    aryErrCount(1) = Nothing
                End If
                '死産情報
                If rChkBOX Is Nothing OrElse rChkBOX(2).Checked Then
                    iErrRowNo = aryErrCount(2)
                    ' Only records whose STILLBIRTH equals -1 are checked; for those, a blank
                    ' CB_SB_PATIENT_NO is an E0032 error on the STILLBIRTH control.
                    If datCbChildInfo.STILLBIRTH = -1 Then
                        If String.IsNullOrEmpty(datCbChildInfo.CB_SB_PATIENT_NO) = True Then
                            AddErrMsgTable2(rErrAllCnt,
                                            datCbChildInfo.HSP_HISTORY_NO,
                                            datCbChildInfo.CH_NO,
                                            datCbChildInfo.CB_SERIAL_NO,
                                            iErrCount_SUM,
                                            iErrRowNo,
                                            fbase,
                                            12,
                                            clsMEN010F060.Enum_Control_ID.STILLBIRTH,
                                            "死産情報",
                                            "E0032",
                                            "死産情報が")
                        End If
                    End If
                    ' As in the other checks, the row number is written back whether or not an
                    ' error was added.
                    aryErrCount(2) = iErrRowNo
                Else
                    aryErrCount(2) = Nothing
                End If

            Next

            ' Same layout as chkCbInfo's result: final row numbers for checks that ran, Nothing
            ' for checks that were switched off.
            Return aryErrCount
        Catch ex As Exception
            Throw
        Finally
            iErrCount_SUM = Nothing
            iErrRowNo = Nothing
        End Try
    End Function
#End Region

End Class
