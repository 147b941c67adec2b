' Supports the DPC part of screen MEN130F051. It opens the disease-copy and operation-copy
' screens, loads stored DPC values, saves the screen's values, and moves values between the screen
' labels and the shared dpcInfo array. dpcInfo is the state these methods share: getDPCInfo and
' getInputData fill it, and setDspData copies entries 0 to 53 onto the labels, adding name text
' looked up from code tables. updDPCInfo reads the labels directly. In one transaction it deletes
' the stored row for the patient, admission date, department and the pModelYear + pChildNum key,
' then inserts a new row unless updFlg asks only for deletion. The label-to-index order is the
' same in the save, capture and display code, so a change to one of them needs the same change in
' the other two.
Option Strict Off
Imports System.Runtime.InteropServices
Imports XSP
Imports XCM
Imports XMS

Partial Public Class MEN130F051
    Inherits MEN000F010

#Region "病名複写処理"
    ''' <summary>
    ''' 病名複写画面表示
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub openByoumeiCopy()
        Call log(clsSysMst.logLevel.Info, "openByoumeiCopy", "病名複写画面起動")

        Try
            ' Clearing the field before constructing means it is left as Nothing, not as the
            ' earlier instance, if the constructor throws.
            frmMEN040F020 = Nothing
            ' The patient, admission history number, ChNo and the dtDisease table go to the copy
            ' screen, so it works on this screen's current disease data; MEN040F020 decides what
            ' the trailing True means.
            frmMEN040F020 = New MEN040F020(PatientNo, HspHistoryNo, ChNo, dtDisease, True)
            nextForm(frmMEN040F020)
        Catch ex As Exception
            ' The catch only rethrows, so the caller sees the original exception and stack trace;
            ' the same pattern appears in every method below.
            Throw                    'UPGRADE_INFO (#0019)
        End Try
    End Sub
#End Region

#Region "手術複写処理"
    ''' <summary>
    ''' 手術複写画面表示
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub openSyujutuCopy()
        Call log(clsSysMst.logLevel.Info, "openByoumeiCopy", "手術複写画面起動")

        Try
            ' As in openByoumeiCopy, the field is cleared first so a failed construction does not
            ' leave the earlier instance in place.
            frmMEN050F020 = Nothing
            ' eOpe selects the operation kind of MEN050F020, and dtOpe and datMtiOpeDoctor pass
            ' this screen's current operation data and doctor data; the trailing True is
            ' interpreted by MEN050F020.
            frmMEN050F020 = New MEN050F020(clsMENCOMMON.Enum_ScrKind.eOpe, PatientNo, HspHistoryNo, ChNo, dtOpe, datMtiOpeDoctor, True)
            nextForm(frmMEN050F020)
        Catch ex As Exception
            Throw                    'UPGRADE_INFO (#0019)
        End Try
    End Sub
#End Region

#Region "ＤＰＣ情報更新処理"
    ''' <summary>
    ''' ＤＰＣ情報の更新
    ''' </summary>
    ''' <returns>TRUE（更新OK）/FALSE（更新NG）</returns>
    ''' <remarks></remarks>
    Private Function updDPCInfo() As Boolean
        Call log(clsSysMst.logLevel.Info, "updDPCInfo", "ＤＰＣ情報の更新 Start")
        ' intRtn ends up holding only the insert's result, because the delete's result is written
        ' to it first and then overwritten.
        Dim intRtn As Integer = 0
        ' blnRtn stays False unless the commit is reached, so every failure or early exit returns
        ' False.
        Dim blnRtn As Boolean = False
        ' Declared with upper bound 99, this array has 100 slots. Only indexes 0 to 53 are filled
        ' below, and the rest stay Nothing when the array is handed to addDPCInfo.
        Dim datStrArr(99) As String

        Try
            ' DPC情報を動的配列に格納
            datStrArr(0) = lbl002MEN130F051.Text
            ' Index n here must hold the same label as dpcInfo(n) in getInputData and setDspData.
            ' The order is not label-number order: each group of six from index 24 on ends with a
            ' lower-numbered label, e.g. index 29 comes from lbl062 after indexes 24 to 28 come
            ' from lbl064 to lbl070.
            datStrArr(1) = lbl003MEN130F051.Text
            datStrArr(2) = lbl006MEN130F051.Text
            datStrArr(3) = lbl007MEN130F051.Text
            datStrArr(4) = lbl011MEN130F051.Text
            datStrArr(5) = lbl012MEN130F051.Text
            datStrArr(6) = lbl016MEN130F051.Text
            datStrArr(7) = lbl017MEN130F051.Text
            datStrArr(8) = lbl021MEN130F051.Text
            datStrArr(9) = lbl022MEN130F051.Text
            datStrArr(10) = lbl026MEN130F051.Text
            datStrArr(11) = lbl027MEN130F051.Text
            datStrArr(12) = lbl030MEN130F051.Text
            datStrArr(13) = lbl031MEN130F051.Text
            datStrArr(14) = lbl034MEN130F051.Text
            datStrArr(15) = lbl035MEN130F051.Text
            datStrArr(16) = lbl039MEN130F051.Text
            datStrArr(17) = lbl040MEN130F051.Text
            datStrArr(18) = lbl044MEN130F051.Text
            datStrArr(19) = lbl045MEN130F051.Text
            datStrArr(20) = lbl048MEN130F051.Text
            datStrArr(21) = lbl049MEN130F051.Text
            datStrArr(22) = lbl052MEN130F051.Text
            datStrArr(23) = lbl053MEN130F051.Text
            ' From index 24 there are five groups of six. In each group, the third, fourth and
            ' fifth entries (e.g. 26, 27 and 28 from lbl066, lbl068 and lbl070) are codes whose
            ' names setDspData looks up. Only the codes are saved; the name labels such as lbl067
            ' are never read here.
            datStrArr(24) = lbl064MEN130F051.Text
            datStrArr(25) = lbl065MEN130F051.Text
            datStrArr(26) = lbl066MEN130F051.Text
            datStrArr(27) = lbl068MEN130F051.Text
            datStrArr(28) = lbl070MEN130F051.Text
            datStrArr(29) = lbl062MEN130F051.Text
            datStrArr(30) = lbl075MEN130F051.Text
            datStrArr(31) = lbl076MEN130F051.Text
            datStrArr(32) = lbl077MEN130F051.Text
            datStrArr(33) = lbl079MEN130F051.Text
            datStrArr(34) = lbl081MEN130F051.Text
            datStrArr(35) = lbl073MEN130F051.Text
            datStrArr(36) = lbl086MEN130F051.Text
            datStrArr(37) = lbl087MEN130F051.Text
            datStrArr(38) = lbl088MEN130F051.Text
            datStrArr(39) = lbl090MEN130F051.Text
            datStrArr(40) = lbl092MEN130F051.Text
            datStrArr(41) = lbl084MEN130F051.Text
            datStrArr(42) = lbl097MEN130F051.Text
            datStrArr(43) = lbl098MEN130F051.Text
            datStrArr(44) = lbl099MEN130F051.Text
            datStrArr(45) = lbl101MEN130F051.Text
            datStrArr(46) = lbl103MEN130F051.Text
            datStrArr(47) = lbl095MEN130F051.Text
            datStrArr(48) = lbl108MEN130F051.Text
            datStrArr(49) = lbl109MEN130F051.Text
            datStrArr(50) = lbl110MEN130F051.Text
            datStrArr(51) = lbl112MEN130F051.Text
            datStrArr(52) = lbl114MEN130F051.Text
            datStrArr(53) = lbl106MEN130F051.Text

            ' The connection is disposed at End Using on every path, including the early Exit
            ' Function after a failed insert.
            Using cDB As New clsDB(clsSysMst.ctlConfigData, False)
                ' ctlTran with 0 comes before any work, the later call with 1 is the commit, and 2
                ' is used on the failure paths only when statTran reports a transaction still
                ' open.
                cDB.ctlTran(0, False)

                Try
                    ' Delete followed by insert replaces the stored row as a whole. The delete
                    ' uses the same key as getDPCInfo, and its result decides nothing, so a key
                    ' with no stored row goes straight on to the insert.
                    Using sdlMTI_DPC As New clsMTI_DPC()
                        ' -------------------------------------------------------------------------
                        '  ＤＰＣ情報削除
                        ' -------------------------------------------------------------------------
                        intRtn = sdlMTI_DPC.delDPCInfo(cDB, PatientNo,
                                                       pHspDate,
                                                       pDeptCode,
                                                       pModelYear + pChildNum)

                        ' With eDelete the insert is skipped and the delete alone is committed.
                        ' Every other updFlg value inserts the current label values.
                        If updFlg <> clsMENCOMMON.Enum_UpdFlg.eDelete Then
                            ' -------------------------------------------------------------------------
                            '  ＤＰＣ情報登録
                            ' -------------------------------------------------------------------------
                            intRtn = sdlMTI_DPC.addDPCInfo(cDB, PatientNo,
                                                           HspHistoryNo,
                                                           pHspDate,
                                                           pOutHspDate,
                                                           pDeptCode,
                                                           pModelYear + pChildNum,
                                                           datStrArr, _userID)
                            ' An insert result of 0 is treated as failure. The delete is rolled
                            ' back as well, so the stored row stays as it was. Finally still runs,
                            ' the method returns False, and updFlg keeps its value.
                            If intRtn = 0 Then
                                ' statTran is checked first so rollback is only asked for while a
                                ' transaction is open.
                                If cDB.statTran() Then cDB.ctlTran(2, False)
                                Exit Function
                            End If
                        End If
                    End Using

                    'コミット
                    cDB.ctlTran(1, False)
                    ' Resetting to eInit after the commit marks the screen as saved; the failure
                    ' paths never reach this line.
                    updFlg = clsMENCOMMON.Enum_UpdFlg.eInit
                    blnRtn = True
                Catch ex As Exception
                    ' Rolling back here undoes the delete when delete or insert throws. The
                    ' exception is then rethrown, passes through the outer catch unchanged, and
                    ' the connection is still disposed.
                    If cDB.statTran() Then cDB.ctlTran(2, False)
                    Throw
                End Try
            End Using
        Catch ex As Exception
            Throw                    'UPGRADE_INFO (#0019)
        Finally
            ' Runs on success, on the early Exit Function and on exceptions, so the array
            ' reference is always released before the method leaves.
            Erase datStrArr
        End Try

        ' True only when the commit line was reached, whether for delete-only or for delete plus
        ' insert.
        Return blnRtn
    End Function
#End Region

#Region "ＤＰＣ情報取得処理"
    ''' <summary>
    ''' ＤＰＣ情報の取得
    ''' </summary>
    ''' <remarks></remarks>
    Private Function getDPCInfo() As Integer
        Call log(clsSysMst.logLevel.Info, "getDPCInfo", "ＤＰＣ情報の取得 Start")
        ' Declared outside the loop so Finally can clear it; the loop variable is bound to this
        ' variable.
        Dim datDPCInfo As datMTI_DPC_DPCINFO = Nothing
        ' Left unassigned if creating clsMTI_DPC or the query throws; Finally then sets it to
        ' Nothing.
        Dim dtDPC As ArrayList
        Dim iRtn As Integer = 0

        Try
            Using sdlMTI_DPC As New clsMTI_DPC()

                ' Uses the same patient, admission date, department and pModelYear + pChildNum key
                ' that updDPCInfo deletes and inserts with, so a saved row is what is read back
                ' here.
                dtDPC = sdlMTI_DPC.getDPCInfo(PatientNo, pHspDate, pDeptCode, pModelYear + pChildNum)

            End Using

            ' When the query gives Nothing the method returns 0 and dpcInfo is not touched.
            If (Not dtDPC Is Nothing) Then
                ' The result is the number of rows returned, not the number of fields copied; 0
                ' rows means nothing was found and dpcInfo is unchanged.
                iRtn = dtDPC.Count
                ' Each row is overlaid onto dpcInfo in list order, so with several rows a later
                ' non-empty field overwrites an earlier one.
                For Each datDPCInfo In dtDPC
                    '検索データセット(ＤＰＣ情報）
                    If Not String.IsNullOrEmpty(datDPCInfo.DPC_001) Then dpcInfo(0) = datDPCInfo.DPC_001
                    ' Null or empty fields are skipped rather than copied, so they keep whatever
                    ' dpcInfo already held. For example, if row 1 has DPC_001 "A" and row 2 has it
                    ' empty, dpcInfo(0) ends as "A"; a stored empty value cannot clear an entry.
                    If Not String.IsNullOrEmpty(datDPCInfo.DPC_002) Then dpcInfo(1) = datDPCInfo.DPC_002
                    If Not String.IsNullOrEmpty(datDPCInfo.DPC_003) Then dpcInfo(2) = datDPCInfo.DPC_003
                    If Not String.IsNullOrEmpty(datDPCInfo.DPC_004) Then dpcInfo(3) = datDPCInfo.DPC_004
                    If Not String.IsNullOrEmpty(datDPCInfo.DPC_005) Then dpcInfo(4) = datDPCInfo.DPC_005
                    If Not String.IsNullOrEmpty(datDPCInfo.DPC_006) Then dpcInfo(5) = datDPCInfo.DPC_006
                    If Not String.IsNullOrEmpty(datDPCInfo.DPC_007) Then dpcInfo(6) = datDPCInfo.DPC_007
                    If Not String.IsNullOrEmpty(datDPCInfo.DPC_008) Then dpcInfo(7) = datDPCInfo.DPC_008
                    If Not String.IsNullOrEmpty(datDPCInfo.DPC_009) Then dpcInfo(8) = datDPCInfo.DPC_009
                    If Not String.IsNullOrEmpty(datDPCInfo.DPC_010) Then dpcInfo(9) = datDPCInfo.DPC_010
                    If Not String.IsNullOrEmpty(datDPCInfo.DPC_011) Then dpcInfo(10) = datDPCInfo.DPC_011
                    If Not String.IsNullOrEmpty(datDPCInfo.DPC_012) Then dpcInfo(11) = datDPCInfo.DPC_012
                    If Not String.IsNullOrEmpty(datDPCInfo.DPC_013) Then dpcInfo(12) = datDPCInfo.DPC_013
                    If Not String.IsNullOrEmpty(datDPCInfo.DPC_014) Then dpcInfo(13) = datDPCInfo.DPC_014
                    If Not String.IsNullOrEmpty(datDPCInfo.DPC_015) Then dpcInfo(14) = datDPCInfo.DPC_015
                    If Not String.IsNullOrEmpty(datDPCInfo.DPC_016) Then dpcInfo(15) = datDPCInfo.DPC_016
                    If Not String.IsNullOrEmpty(datDPCInfo.DPC_017) Then dpcInfo(16) = datDPCInfo.DPC_017
                    If Not String.IsNullOrEmpty(datDPCInfo.DPC_018) Then dpcInfo(17) = datDPCInfo.DPC_018
                    If Not String.IsNullOrEmpty(datDPCInfo.DPC_019) Then dpcInfo(18) = datDPCInfo.DPC_019
                    If Not String.IsNullOrEmpty(datDPCInfo.DPC_020) Then dpcInfo(19) = datDPCInfo.DPC_020
                    If Not String.IsNullOrEmpty(datDPCInfo.DPC_021) Then dpcInfo(20) = datDPCInfo.DPC_021
                    If Not String.IsNullOrEmpty(datDPCInfo.DPC_022) Then dpcInfo(21) = datDPCInfo.DPC_022
                    If Not String.IsNullOrEmpty(datDPCInfo.DPC_023) Then dpcInfo(22) = datDPCInfo.DPC_023
                    If Not String.IsNullOrEmpty(datDPCInfo.DPC_024) Then dpcInfo(23) = datDPCInfo.DPC_024
                    If Not String.IsNullOrEmpty(datDPCInfo.DPC_025) Then dpcInfo(24) = datDPCInfo.DPC_025
                    If Not String.IsNullOrEmpty(datDPCInfo.DPC_026) Then dpcInfo(25) = datDPCInfo.DPC_026
                    If Not String.IsNullOrEmpty(datDPCInfo.DPC_027) Then dpcInfo(26) = datDPCInfo.DPC_027
                    If Not String.IsNullOrEmpty(datDPCInfo.DPC_028) Then dpcInfo(27) = datDPCInfo.DPC_028
                    If Not String.IsNullOrEmpty(datDPCInfo.DPC_029) Then dpcInfo(28) = datDPCInfo.DPC_029
                    If Not String.IsNullOrEmpty(datDPCInfo.DPC_030) Then dpcInfo(29) = datDPCInfo.DPC_030
                    If Not String.IsNullOrEmpty(datDPCInfo.DPC_031) Then dpcInfo(30) = datDPCInfo.DPC_031
                    If Not String.IsNullOrEmpty(datDPCInfo.DPC_032) Then dpcInfo(31) = datDPCInfo.DPC_032
                    If Not String.IsNullOrEmpty(datDPCInfo.DPC_033) Then dpcInfo(32) = datDPCInfo.DPC_033
                    If Not String.IsNullOrEmpty(datDPCInfo.DPC_034) Then dpcInfo(33) = datDPCInfo.DPC_034
                    If Not String.IsNullOrEmpty(datDPCInfo.DPC_035) Then dpcInfo(34) = datDPCInfo.DPC_035
                    If Not String.IsNullOrEmpty(datDPCInfo.DPC_036) Then dpcInfo(35) = datDPCInfo.DPC_036
                    If Not String.IsNullOrEmpty(datDPCInfo.DPC_037) Then dpcInfo(36) = datDPCInfo.DPC_037
                    If Not String.IsNullOrEmpty(datDPCInfo.DPC_038) Then dpcInfo(37) = datDPCInfo.DPC_038
                    If Not String.IsNullOrEmpty(datDPCInfo.DPC_039) Then dpcInfo(38) = datDPCInfo.DPC_039
                    If Not String.IsNullOrEmpty(datDPCInfo.DPC_040) Then dpcInfo(39) = datDPCInfo.DPC_040
                    If Not String.IsNullOrEmpty(datDPCInfo.DPC_041) Then dpcInfo(40) = datDPCInfo.DPC_041
                    If Not String.IsNullOrEmpty(datDPCInfo.DPC_042) Then dpcInfo(41) = datDPCInfo.DPC_042
                    If Not String.IsNullOrEmpty(datDPCInfo.DPC_043) Then dpcInfo(42) = datDPCInfo.DPC_043
                    If Not String.IsNullOrEmpty(datDPCInfo.DPC_044) Then dpcInfo(43) = datDPCInfo.DPC_044
                    If Not String.IsNullOrEmpty(datDPCInfo.DPC_045) Then dpcInfo(44) = datDPCInfo.DPC_045
                    If Not String.IsNullOrEmpty(datDPCInfo.DPC_046) Then dpcInfo(45) = datDPCInfo.DPC_046
                    If Not String.IsNullOrEmpty(datDPCInfo.DPC_047) Then dpcInfo(46) = datDPCInfo.DPC_047
                    If Not String.IsNullOrEmpty(datDPCInfo.DPC_048) Then dpcInfo(47) = datDPCInfo.DPC_048
                    If Not String.IsNullOrEmpty(datDPCInfo.DPC_049) Then dpcInfo(48) = datDPCInfo.DPC_049
                    If Not String.IsNullOrEmpty(datDPCInfo.DPC_050) Then dpcInfo(49) = datDPCInfo.DPC_050
                    If Not String.IsNullOrEmpty(datDPCInfo.DPC_051) Then dpcInfo(50) = datDPCInfo.DPC_051
                    If Not String.IsNullOrEmpty(datDPCInfo.DPC_052) Then dpcInfo(51) = datDPCInfo.DPC_052
                    If Not String.IsNullOrEmpty(datDPCInfo.DPC_053) Then dpcInfo(52) = datDPCInfo.DPC_053
                    If Not String.IsNullOrEmpty(datDPCInfo.DPC_054) Then dpcInfo(53) = datDPCInfo.DPC_054
                    If Not String.IsNullOrEmpty(datDPCInfo.DPC_055) Then dpcInfo(54) = datDPCInfo.DPC_055
                    If Not String.IsNullOrEmpty(datDPCInfo.DPC_056) Then dpcInfo(55) = datDPCInfo.DPC_056
                    If Not String.IsNullOrEmpty(datDPCInfo.DPC_057) Then dpcInfo(56) = datDPCInfo.DPC_057
                    If Not String.IsNullOrEmpty(datDPCInfo.DPC_058) Then dpcInfo(57) = datDPCInfo.DPC_058
                    If Not String.IsNullOrEmpty(datDPCInfo.DPC_059) Then dpcInfo(58) = datDPCInfo.DPC_059
                    ' DPC_055 to DPC_100 fill dpcInfo(54) to dpcInfo(99), which setDspData and
                    ' getInputData never use.
                    If Not String.IsNullOrEmpty(datDPCInfo.DPC_060) Then dpcInfo(59) = datDPCInfo.DPC_060
                    If Not String.IsNullOrEmpty(datDPCInfo.DPC_061) Then dpcInfo(60) = datDPCInfo.DPC_061
                    If Not String.IsNullOrEmpty(datDPCInfo.DPC_062) Then dpcInfo(61) = datDPCInfo.DPC_062
                    If Not String.IsNullOrEmpty(datDPCInfo.DPC_063) Then dpcInfo(62) = datDPCInfo.DPC_063
                    If Not String.IsNullOrEmpty(datDPCInfo.DPC_064) Then dpcInfo(63) = datDPCInfo.DPC_064
                    If Not String.IsNullOrEmpty(datDPCInfo.DPC_065) Then dpcInfo(64) = datDPCInfo.DPC_065
                    If Not String.IsNullOrEmpty(datDPCInfo.DPC_066) Then dpcInfo(65) = datDPCInfo.DPC_066
                    If Not String.IsNullOrEmpty(datDPCInfo.DPC_067) Then dpcInfo(66) = datDPCInfo.DPC_067
                    If Not String.IsNullOrEmpty(datDPCInfo.DPC_068) Then dpcInfo(67) = datDPCInfo.DPC_068
                    If Not String.IsNullOrEmpty(datDPCInfo.DPC_069) Then dpcInfo(68) = datDPCInfo.DPC_069
                    If Not String.IsNullOrEmpty(datDPCInfo.DPC_070) Then dpcInfo(69) = datDPCInfo.DPC_070
                    If Not String.IsNullOrEmpty(datDPCInfo.DPC_071) Then dpcInfo(70) = datDPCInfo.DPC_071
                    If Not String.IsNullOrEmpty(datDPCInfo.DPC_072) Then dpcInfo(71) = datDPCInfo.DPC_072
                    If Not String.IsNullOrEmpty(datDPCInfo.DPC_073) Then dpcInfo(72) = datDPCInfo.DPC_073
                    If Not String.IsNullOrEmpty(datDPCInfo.DPC_074) Then dpcInfo(73) = datDPCInfo.DPC_074
                    If Not String.IsNullOrEmpty(datDPCInfo.DPC_075) Then dpcInfo(74) = datDPCInfo.DPC_075
                    If Not String.IsNullOrEmpty(datDPCInfo.DPC_076) Then dpcInfo(75) = datDPCInfo.DPC_076
                    If Not String.IsNullOrEmpty(datDPCInfo.DPC_077) Then dpcInfo(76) = datDPCInfo.DPC_077
                    If Not String.IsNullOrEmpty(datDPCInfo.DPC_078) Then dpcInfo(77) = datDPCInfo.DPC_078
                    If Not String.IsNullOrEmpty(datDPCInfo.DPC_079) Then dpcInfo(78) = datDPCInfo.DPC_079
                    If Not String.IsNullOrEmpty(datDPCInfo.DPC_080) Then dpcInfo(79) = datDPCInfo.DPC_080
                    If Not String.IsNullOrEmpty(datDPCInfo.DPC_081) Then dpcInfo(80) = datDPCInfo.DPC_081
                    If Not String.IsNullOrEmpty(datDPCInfo.DPC_082) Then dpcInfo(81) = datDPCInfo.DPC_082
                    If Not String.IsNullOrEmpty(datDPCInfo.DPC_083) Then dpcInfo(82) = datDPCInfo.DPC_083
                    If Not String.IsNullOrEmpty(datDPCInfo.DPC_084) Then dpcInfo(83) = datDPCInfo.DPC_084
                    If Not String.IsNullOrEmpty(datDPCInfo.DPC_085) Then dpcInfo(84) = datDPCInfo.DPC_085
                    If Not String.IsNullOrEmpty(datDPCInfo.DPC_086) Then dpcInfo(85) = datDPCInfo.DPC_086
                    If Not String.IsNullOrEmpty(datDPCInfo.DPC_087) Then dpcInfo(86) = datDPCInfo.DPC_087
                    If Not String.IsNullOrEmpty(datDPCInfo.DPC_088) Then dpcInfo(87) = datDPCInfo.DPC_088
                    If Not String.IsNullOrEmpty(datDPCInfo.DPC_089) Then dpcInfo(88) = datDPCInfo.DPC_089
                    If Not String.IsNullOrEmpty(datDPCInfo.DPC_090) Then dpcInfo(89) = datDPCInfo.DPC_090
                    If Not String.IsNullOrEmpty(datDPCInfo.DPC_091) Then dpcInfo(90) = datDPCInfo.DPC_091
                    If Not String.IsNullOrEmpty(datDPCInfo.DPC_092) Then dpcInfo(91) = datDPCInfo.DPC_092
                    If Not String.IsNullOrEmpty(datDPCInfo.DPC_093) Then dpcInfo(92) = datDPCInfo.DPC_093
                    If Not String.IsNullOrEmpty(datDPCInfo.DPC_094) Then dpcInfo(93) = datDPCInfo.DPC_094
                    If Not String.IsNullOrEmpty(datDPCInfo.DPC_095) Then dpcInfo(94) = datDPCInfo.DPC_095
                    If Not String.IsNullOrEmpty(datDPCInfo.DPC_096) Then dpcInfo(95) = datDPCInfo.DPC_096
                    If Not String.IsNullOrEmpty(datDPCInfo.DPC_097) Then dpcInfo(96) = datDPCInfo.DPC_097
                    If Not String.IsNullOrEmpty(datDPCInfo.DPC_098) Then dpcInfo(97) = datDPCInfo.DPC_098
                    If Not String.IsNullOrEmpty(datDPCInfo.DPC_099) Then dpcInfo(98) = datDPCInfo.DPC_099
                    If Not String.IsNullOrEmpty(datDPCInfo.DPC_100) Then dpcInfo(99) = datDPCInfo.DPC_100
                Next
            End If
        Catch ex As Exception
            Throw                    'UPGRADE_INFO (#0019)
        Finally
            ' The references are dropped on every path, including when the query throws.
            datDPCInfo = Nothing
            dtDPC = Nothing
        End Try

        ' Callers can test this count against 0 to tell whether stored DPC data exists for the
        ' key.
        Return iRtn
    End Function
#End Region

#Region "入力値保持処理"
    ''' <summary>
    ''' 入力値を内部変数に保持する
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub getInputData()
        Call log(clsSysMst.logLevel.Info, "getInputData", "入力値を内部変数に保持 Start")

        ' Unlike getDPCInfo, this copies every label's text even when it is empty, so entries 0 to
        ' 53 always reflect the screen exactly afterwards; entries 54 to 99 are left as they were.
        Try
            '入力値を内部変数に保持
            dpcInfo(0) = lbl002MEN130F051.Text
            ' Same index order as datStrArr in updDPCInfo, so a later setDspData puts each value
            ' back on the label it came from.
            dpcInfo(1) = lbl003MEN130F051.Text
            dpcInfo(2) = lbl006MEN130F051.Text
            dpcInfo(3) = lbl007MEN130F051.Text
            dpcInfo(4) = lbl011MEN130F051.Text
            dpcInfo(5) = lbl012MEN130F051.Text
            dpcInfo(6) = lbl016MEN130F051.Text
            dpcInfo(7) = lbl017MEN130F051.Text
            dpcInfo(8) = lbl021MEN130F051.Text
            dpcInfo(9) = lbl022MEN130F051.Text
            dpcInfo(10) = lbl026MEN130F051.Text
            dpcInfo(11) = lbl027MEN130F051.Text
            dpcInfo(12) = lbl030MEN130F051.Text
            dpcInfo(13) = lbl031MEN130F051.Text
            dpcInfo(14) = lbl034MEN130F051.Text
            dpcInfo(15) = lbl035MEN130F051.Text
            dpcInfo(16) = lbl039MEN130F051.Text
            dpcInfo(17) = lbl040MEN130F051.Text
            dpcInfo(18) = lbl044MEN130F051.Text
            dpcInfo(19) = lbl045MEN130F051.Text
            dpcInfo(20) = lbl048MEN130F051.Text
            dpcInfo(21) = lbl049MEN130F051.Text
            dpcInfo(22) = lbl052MEN130F051.Text
            dpcInfo(23) = lbl053MEN130F051.Text
            ' From here on the groups of six repeat the updDPCInfo layout, e.g. index 29 is taken
            ' from lbl062 after indexes 24 to 28 from lbl064 to lbl070.
            dpcInfo(24) = lbl064MEN130F051.Text
            dpcInfo(25) = lbl065MEN130F051.Text
            dpcInfo(26) = lbl066MEN130F051.Text
            dpcInfo(27) = lbl068MEN130F051.Text
            dpcInfo(28) = lbl070MEN130F051.Text
            dpcInfo(29) = lbl062MEN130F051.Text
            dpcInfo(30) = lbl075MEN130F051.Text
            dpcInfo(31) = lbl076MEN130F051.Text
            dpcInfo(32) = lbl077MEN130F051.Text
            dpcInfo(33) = lbl079MEN130F051.Text
            dpcInfo(34) = lbl081MEN130F051.Text
            dpcInfo(35) = lbl073MEN130F051.Text
            dpcInfo(36) = lbl086MEN130F051.Text
            dpcInfo(37) = lbl087MEN130F051.Text
            dpcInfo(38) = lbl088MEN130F051.Text
            dpcInfo(39) = lbl090MEN130F051.Text
            dpcInfo(40) = lbl092MEN130F051.Text
            dpcInfo(41) = lbl084MEN130F051.Text
            dpcInfo(42) = lbl097MEN130F051.Text
            dpcInfo(43) = lbl098MEN130F051.Text
            dpcInfo(44) = lbl099MEN130F051.Text
            dpcInfo(45) = lbl101MEN130F051.Text
            dpcInfo(46) = lbl103MEN130F051.Text
            dpcInfo(47) = lbl095MEN130F051.Text
            dpcInfo(48) = lbl108MEN130F051.Text
            dpcInfo(49) = lbl109MEN130F051.Text
            dpcInfo(50) = lbl110MEN130F051.Text
            dpcInfo(51) = lbl112MEN130F051.Text
            dpcInfo(52) = lbl114MEN130F051.Text
            dpcInfo(53) = lbl106MEN130F051.Text

        Catch ex As Exception
            Throw                    'UPGRADE_INFO (#0019)
        End Try
    End Sub
#End Region

#Region "データをコントロールに設定"
    ''' <summary>
    ''' データをコントロールに設定
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub setDspData()
        Call log(clsSysMst.logLevel.Info, "getInputData", "初期値を画面にセット Start")

        ' Expects dpcInfo to have been filled first by getDPCInfo or getInputData. The lookup
        ' tables dtOpeCnt, dtOpePartCnt and dtAnesthesia must be ready, because the name labels
        ' are derived from them here.
        Try
            '内部変数の初期値を画面にセット
            lbl002MEN130F051.Text = dpcInfo(0)
            ' Reverse of getInputData: index n goes to the label that getInputData reads into
            ' index n, which keeps the two methods round-trip consistent.
            lbl003MEN130F051.Text = dpcInfo(1)
            lbl006MEN130F051.Text = dpcInfo(2)
            lbl007MEN130F051.Text = dpcInfo(3)
            lbl011MEN130F051.Text = dpcInfo(4)
            lbl012MEN130F051.Text = dpcInfo(5)
            lbl016MEN130F051.Text = dpcInfo(6)
            lbl017MEN130F051.Text = dpcInfo(7)
            lbl021MEN130F051.Text = dpcInfo(8)
            lbl022MEN130F051.Text = dpcInfo(9)
            lbl026MEN130F051.Text = dpcInfo(10)
            lbl027MEN130F051.Text = dpcInfo(11)
            lbl030MEN130F051.Text = dpcInfo(12)
            lbl031MEN130F051.Text = dpcInfo(13)
            lbl034MEN130F051.Text = dpcInfo(14)
            lbl035MEN130F051.Text = dpcInfo(15)
            lbl039MEN130F051.Text = dpcInfo(16)
            lbl040MEN130F051.Text = dpcInfo(17)
            lbl044MEN130F051.Text = dpcInfo(18)
            lbl045MEN130F051.Text = dpcInfo(19)
            lbl048MEN130F051.Text = dpcInfo(20)
            lbl049MEN130F051.Text = dpcInfo(21)
            lbl052MEN130F051.Text = dpcInfo(22)
            lbl053MEN130F051.Text = dpcInfo(23)
            lbl064MEN130F051.Text = dpcInfo(24)
            lbl065MEN130F051.Text = dpcInfo(25)
            lbl066MEN130F051.Text = dpcInfo(26)
            ' Runs after lbl066 is set because it reads that label's new text. cliCom.getDtValue
            ' takes the table, the code column, the name column and the code, and lbl067 gets the
            ' lookup result. The code and name pairs repeat for each operation group below.
            lbl067MEN130F051.Text = (cliCom.getDtValue(dtOpeCnt, "OPE_COUNT_CD", "OPE_COUNT", lbl066MEN130F051.Text))
            lbl068MEN130F051.Text = dpcInfo(27)
            ' Same ordering rule: lbl068 must already hold dpcInfo(27) before the part name is
            ' looked up for lbl069.
            lbl069MEN130F051.Text = (cliCom.getDtValue(dtOpePartCnt, "OPE_PART_CD", "OPE_PART", lbl068MEN130F051.Text))
            lbl070MEN130F051.Text = dpcInfo(28)
            ' The anesthesia name for lbl071 is looked up from the code just placed in lbl070.
            lbl071MEN130F051.Text = (cliCom.getDtValue(dtAnesthesia, "ANESTHESIA_CD", "ANESTHESIA_NM", lbl070MEN130F051.Text))
            ' lbl062 gets index 29, the last entry of the first group, though it is assigned after
            ' the group's higher-numbered labels.
            lbl062MEN130F051.Text = dpcInfo(29)
            lbl075MEN130F051.Text = dpcInfo(30)
            lbl076MEN130F051.Text = dpcInfo(31)
            lbl077MEN130F051.Text = dpcInfo(32)
            ' The second group repeats the lookups: lbl077, lbl079 and lbl081 hold codes, and
            ' lbl078, lbl080 and lbl082 get the matching names.
            lbl078MEN130F051.Text = (cliCom.getDtValue(dtOpeCnt, "OPE_COUNT_CD", "OPE_COUNT", lbl077MEN130F051.Text))
            lbl079MEN130F051.Text = dpcInfo(33)
            lbl080MEN130F051.Text = (cliCom.getDtValue(dtOpePartCnt, "OPE_PART_CD", "OPE_PART", lbl079MEN130F051.Text))
            lbl081MEN130F051.Text = dpcInfo(34)
            lbl082MEN130F051.Text = (cliCom.getDtValue(dtAnesthesia, "ANESTHESIA_CD", "ANESTHESIA_NM", lbl081MEN130F051.Text))
            lbl073MEN130F051.Text = dpcInfo(35)
            lbl086MEN130F051.Text = dpcInfo(36)
            lbl087MEN130F051.Text = dpcInfo(37)
            lbl088MEN130F051.Text = dpcInfo(38)
            ' The third group, with codes in lbl088, lbl090 and lbl092 and names in lbl089, lbl091
            ' and lbl093.
            lbl089MEN130F051.Text = (cliCom.getDtValue(dtOpeCnt, "OPE_COUNT_CD", "OPE_COUNT", lbl088MEN130F051.Text))
            lbl090MEN130F051.Text = dpcInfo(39)
            lbl091MEN130F051.Text = (cliCom.getDtValue(dtOpePartCnt, "OPE_PART_CD", "OPE_PART", lbl090MEN130F051.Text))
            lbl092MEN130F051.Text = dpcInfo(40)
            lbl093MEN130F051.Text = (cliCom.getDtValue(dtAnesthesia, "ANESTHESIA_CD", "ANESTHESIA_NM", lbl092MEN130F051.Text))
            lbl084MEN130F051.Text = dpcInfo(41)
            lbl097MEN130F051.Text = dpcInfo(42)
            lbl098MEN130F051.Text = dpcInfo(43)
            lbl099MEN130F051.Text = dpcInfo(44)
            ' The fourth group, with codes in lbl099, lbl101 and lbl103 and names in lbl100,
            ' lbl102 and lbl104.
            lbl100MEN130F051.Text = (cliCom.getDtValue(dtOpeCnt, "OPE_COUNT_CD", "OPE_COUNT", lbl099MEN130F051.Text))
            lbl101MEN130F051.Text = dpcInfo(45)
            lbl102MEN130F051.Text = (cliCom.getDtValue(dtOpePartCnt, "OPE_PART_CD", "OPE_PART", lbl101MEN130F051.Text))
            lbl103MEN130F051.Text = dpcInfo(46)
            lbl104MEN130F051.Text = (cliCom.getDtValue(dtAnesthesia, "ANESTHESIA_CD", "ANESTHESIA_NM", lbl103MEN130F051.Text))
            lbl095MEN130F051.Text = dpcInfo(47)
            lbl108MEN130F051.Text = dpcInfo(48)
            lbl109MEN130F051.Text = dpcInfo(49)
            lbl110MEN130F051.Text = dpcInfo(50)
            ' The fifth group, with codes in lbl110, lbl112 and lbl114 and names in lbl111, lbl113
            ' and lbl115.
            lbl111MEN130F051.Text = (cliCom.getDtValue(dtOpeCnt, "OPE_COUNT_CD", "OPE_COUNT", lbl110MEN130F051.Text))
            lbl112MEN130F051.Text = dpcInfo(51)
            lbl113MEN130F051.Text = (cliCom.getDtValue(dtOpePartCnt, "OPE_PART_CD", "OPE_PART", lbl112MEN130F051.Text))
            lbl114MEN130F051.Text = dpcInfo(52)
            lbl115MEN130F051.Text = (cliCom.getDtValue(dtAnesthesia, "ANESTHESIA_CD", "ANESTHESIA_NM", lbl114MEN130F051.Text))
            ' Index 53 is the last value shown. The fifteen name labels set above are display
            ' only: neither getInputData nor updDPCInfo reads them back.
            lbl106MEN130F051.Text = dpcInfo(53)

        Catch ex As Exception
            Throw                    'UPGRADE_INFO (#0019)
        End Try
    End Sub
#End Region

End Class
