' Reads and saves the DPC data of this form for one record key made of PatientNo, pHspDate,
' pDeptCode and the joined pModelYear & pChildNum. getDPCInfo fetches rows through clsMTI_DPC and
' copies each non-empty DPC_001 to DPC_100 field into the shared dpcInfo slots, returning the row
' count. updDPCInfo gathers the screen controls into a 100-slot string array. Inside one clsDB
' session bracketed by ctlTran calls, it deletes the stored rows for the same key and, unless
' updFlg marks a delete, adds a new row from that array. Both methods pass the same key arguments,
' so they address the same stored rows.
Imports XCM.clsSysMst
Imports XCM.clsFileUtil
Imports XCM.clsDB
Imports XCM.clsUtl

Imports XSP
Imports XCM

Partial Public Class MEN130F030
    Inherits MEN.MEN000F030

#Region "メンバー変数"

#End Region

#Region "DPC情報の取得"

    ''' <summary>
    ''' Returns how many rows the lookup gave, or 0 when it gave Nothing; the values themselves go
    ''' into dpcInfo, not into the return value. dpcInfo is only written here and never cleared, so
    ''' a slot whose field is empty in every row keeps whatever it held before the call.
    ''' </summary>
    Private Function getDPCInfo() As Integer

        MyBase.log(clsSysMst.logLevel.debug, "getDPCInfo", "ＤＰＣ情報の取得 Start")

        Dim dpcList As ArrayList
        Dim DataRow As XSP.datMTI_DPC_DPCINFO
        ' Starting at 0 means a Nothing list returns 0 rather than failing.
        Dim rdrCount As Integer = 0
        DataRow = Nothing

        Try

            ' The Using disposes the clsMTI_DPC as soon as the list is fetched; the loop below
            ' works only on the returned list.
            Using clsDPC As New XSP.clsMTI_DPC

                ' pModelYear & pChildNum is joined as text, so "12" and "3" become "123";
                ' updDPCInfo builds the same expression for delete and add, and the two must stay
                ' identical to address the same rows.
                dpcList = clsDPC.getDPCInfo(PatientNo, Me.pHspDate, Me.pDeptCode, Me.pModelYear & Me.pChildNum)

            End Using

            If dpcList IsNot Nothing Then

                ' The count is of rows, not of filled fields, and is taken before any field is
                ' copied.
                rdrCount = dpcList.Count

                ' Rows are applied in list order and a later non-empty value overwrites an earlier
                ' one: if row 1 has DPC_001 "A" and row 2 has DPC_001 empty and DPC_002 "B",
                ' dpcInfo(0) stays "A" and dpcInfo(1) becomes "B".
                For Each DataRow In dpcList

                    ' Field DPC_nnn goes to dpcInfo(nnn - 1), e.g. DPC_042 to dpcInfo(41), so
                    ' dpcInfo must accept indexes 0 through 99. Empty or Nothing fields are
                    ' skipped, so they never blank a value already present.
                    If Not String.IsNullOrEmpty(DataRow.DPC_001) Then dpcInfo(0) = DataRow.DPC_001 '調査

                    If Not String.IsNullOrEmpty(DataRow.DPC_002) Then dpcInfo(1) = DataRow.DPC_002
                    If Not String.IsNullOrEmpty(DataRow.DPC_003) Then dpcInfo(2) = DataRow.DPC_003
                    If Not String.IsNullOrEmpty(DataRow.DPC_004) Then dpcInfo(3) = DataRow.DPC_004
                    If Not String.IsNullOrEmpty(DataRow.DPC_005) Then dpcInfo(4) = DataRow.DPC_005
                    If Not String.IsNullOrEmpty(DataRow.DPC_006) Then dpcInfo(5) = DataRow.DPC_006
                    If Not String.IsNullOrEmpty(DataRow.DPC_007) Then dpcInfo(6) = DataRow.DPC_007
                    If Not String.IsNullOrEmpty(DataRow.DPC_008) Then dpcInfo(7) = DataRow.DPC_008
                    If Not String.IsNullOrEmpty(DataRow.DPC_009) Then dpcInfo(8) = DataRow.DPC_009
                    If Not String.IsNullOrEmpty(DataRow.DPC_010) Then dpcInfo(9) = DataRow.DPC_010
                    If Not String.IsNullOrEmpty(DataRow.DPC_011) Then dpcInfo(10) = DataRow.DPC_011
                    If Not String.IsNullOrEmpty(DataRow.DPC_012) Then dpcInfo(11) = DataRow.DPC_012
                    If Not String.IsNullOrEmpty(DataRow.DPC_013) Then dpcInfo(12) = DataRow.DPC_013
                    If Not String.IsNullOrEmpty(DataRow.DPC_014) Then dpcInfo(13) = DataRow.DPC_014
                    If Not String.IsNullOrEmpty(DataRow.DPC_015) Then dpcInfo(14) = DataRow.DPC_015
                    If Not String.IsNullOrEmpty(DataRow.DPC_016) Then dpcInfo(15) = DataRow.DPC_016
                    If Not String.IsNullOrEmpty(DataRow.DPC_017) Then dpcInfo(16) = DataRow.DPC_017
                    If Not String.IsNullOrEmpty(DataRow.DPC_018) Then dpcInfo(17) = DataRow.DPC_018
                    If Not String.IsNullOrEmpty(DataRow.DPC_019) Then dpcInfo(18) = DataRow.DPC_019
                    If Not String.IsNullOrEmpty(DataRow.DPC_020) Then dpcInfo(19) = DataRow.DPC_020
                    If Not String.IsNullOrEmpty(DataRow.DPC_021) Then dpcInfo(20) = DataRow.DPC_021
                    If Not String.IsNullOrEmpty(DataRow.DPC_022) Then dpcInfo(21) = DataRow.DPC_022
                    If Not String.IsNullOrEmpty(DataRow.DPC_023) Then dpcInfo(22) = DataRow.DPC_023
                    If Not String.IsNullOrEmpty(DataRow.DPC_024) Then dpcInfo(23) = DataRow.DPC_024
                    If Not String.IsNullOrEmpty(DataRow.DPC_025) Then dpcInfo(24) = DataRow.DPC_025
                    If Not String.IsNullOrEmpty(DataRow.DPC_026) Then dpcInfo(25) = DataRow.DPC_026
                    If Not String.IsNullOrEmpty(DataRow.DPC_027) Then dpcInfo(26) = DataRow.DPC_027
                    If Not String.IsNullOrEmpty(DataRow.DPC_028) Then dpcInfo(27) = DataRow.DPC_028
                    If Not String.IsNullOrEmpty(DataRow.DPC_029) Then dpcInfo(28) = DataRow.DPC_029
                    If Not String.IsNullOrEmpty(DataRow.DPC_030) Then dpcInfo(29) = DataRow.DPC_030
                    If Not String.IsNullOrEmpty(DataRow.DPC_031) Then dpcInfo(30) = DataRow.DPC_031
                    If Not String.IsNullOrEmpty(DataRow.DPC_032) Then dpcInfo(31) = DataRow.DPC_032
                    If Not String.IsNullOrEmpty(DataRow.DPC_033) Then dpcInfo(32) = DataRow.DPC_033
                    If Not String.IsNullOrEmpty(DataRow.DPC_034) Then dpcInfo(33) = DataRow.DPC_034
                    If Not String.IsNullOrEmpty(DataRow.DPC_035) Then dpcInfo(34) = DataRow.DPC_035
                    If Not String.IsNullOrEmpty(DataRow.DPC_036) Then dpcInfo(35) = DataRow.DPC_036
                    If Not String.IsNullOrEmpty(DataRow.DPC_037) Then dpcInfo(36) = DataRow.DPC_037
                    If Not String.IsNullOrEmpty(DataRow.DPC_038) Then dpcInfo(37) = DataRow.DPC_038
                    If Not String.IsNullOrEmpty(DataRow.DPC_039) Then dpcInfo(38) = DataRow.DPC_039
                    If Not String.IsNullOrEmpty(DataRow.DPC_040) Then dpcInfo(39) = DataRow.DPC_040
                    If Not String.IsNullOrEmpty(DataRow.DPC_041) Then dpcInfo(40) = DataRow.DPC_041
                    If Not String.IsNullOrEmpty(DataRow.DPC_042) Then dpcInfo(41) = DataRow.DPC_042
                    If Not String.IsNullOrEmpty(DataRow.DPC_043) Then dpcInfo(42) = DataRow.DPC_043
                    If Not String.IsNullOrEmpty(DataRow.DPC_044) Then dpcInfo(43) = DataRow.DPC_044
                    If Not String.IsNullOrEmpty(DataRow.DPC_045) Then dpcInfo(44) = DataRow.DPC_045
                    If Not String.IsNullOrEmpty(DataRow.DPC_046) Then dpcInfo(45) = DataRow.DPC_046
                    If Not String.IsNullOrEmpty(DataRow.DPC_047) Then dpcInfo(46) = DataRow.DPC_047
                    If Not String.IsNullOrEmpty(DataRow.DPC_048) Then dpcInfo(47) = DataRow.DPC_048
                    If Not String.IsNullOrEmpty(DataRow.DPC_049) Then dpcInfo(48) = DataRow.DPC_049
                    If Not String.IsNullOrEmpty(DataRow.DPC_050) Then dpcInfo(49) = DataRow.DPC_050
                    If Not String.IsNullOrEmpty(DataRow.DPC_051) Then dpcInfo(50) = DataRow.DPC_051
                    If Not String.IsNullOrEmpty(DataRow.DPC_052) Then dpcInfo(51) = DataRow.DPC_052
                    If Not String.IsNullOrEmpty(DataRow.DPC_053) Then dpcInfo(52) = DataRow.DPC_053
                    If Not String.IsNullOrEmpty(DataRow.DPC_054) Then dpcInfo(53) = DataRow.DPC_054
                    If Not String.IsNullOrEmpty(DataRow.DPC_055) Then dpcInfo(54) = DataRow.DPC_055
                    If Not String.IsNullOrEmpty(DataRow.DPC_056) Then dpcInfo(55) = DataRow.DPC_056
                    If Not String.IsNullOrEmpty(DataRow.DPC_057) Then dpcInfo(56) = DataRow.DPC_057
                    If Not String.IsNullOrEmpty(DataRow.DPC_058) Then dpcInfo(57) = DataRow.DPC_058
                    If Not String.IsNullOrEmpty(DataRow.DPC_059) Then dpcInfo(58) = DataRow.DPC_059
                    If Not String.IsNullOrEmpty(DataRow.DPC_060) Then dpcInfo(59) = DataRow.DPC_060
                    If Not String.IsNullOrEmpty(DataRow.DPC_061) Then dpcInfo(60) = DataRow.DPC_061
                    If Not String.IsNullOrEmpty(DataRow.DPC_062) Then dpcInfo(61) = DataRow.DPC_062
                    If Not String.IsNullOrEmpty(DataRow.DPC_063) Then dpcInfo(62) = DataRow.DPC_063
                    If Not String.IsNullOrEmpty(DataRow.DPC_064) Then dpcInfo(63) = DataRow.DPC_064
                    If Not String.IsNullOrEmpty(DataRow.DPC_065) Then dpcInfo(64) = DataRow.DPC_065
                    If Not String.IsNullOrEmpty(DataRow.DPC_066) Then dpcInfo(65) = DataRow.DPC_066
                    If Not String.IsNullOrEmpty(DataRow.DPC_067) Then dpcInfo(66) = DataRow.DPC_067
                    If Not String.IsNullOrEmpty(DataRow.DPC_068) Then dpcInfo(67) = DataRow.DPC_068
                    If Not String.IsNullOrEmpty(DataRow.DPC_069) Then dpcInfo(68) = DataRow.DPC_069
                    If Not String.IsNullOrEmpty(DataRow.DPC_070) Then dpcInfo(69) = DataRow.DPC_070
                    If Not String.IsNullOrEmpty(DataRow.DPC_071) Then dpcInfo(70) = DataRow.DPC_071
                    If Not String.IsNullOrEmpty(DataRow.DPC_072) Then dpcInfo(71) = DataRow.DPC_072
                    If Not String.IsNullOrEmpty(DataRow.DPC_073) Then dpcInfo(72) = DataRow.DPC_073
                    If Not String.IsNullOrEmpty(DataRow.DPC_074) Then dpcInfo(73) = DataRow.DPC_074
                    If Not String.IsNullOrEmpty(DataRow.DPC_075) Then dpcInfo(74) = DataRow.DPC_075
                    If Not String.IsNullOrEmpty(DataRow.DPC_076) Then dpcInfo(75) = DataRow.DPC_076
                    If Not String.IsNullOrEmpty(DataRow.DPC_077) Then dpcInfo(76) = DataRow.DPC_077
                    If Not String.IsNullOrEmpty(DataRow.DPC_078) Then dpcInfo(77) = DataRow.DPC_078
                    If Not String.IsNullOrEmpty(DataRow.DPC_079) Then dpcInfo(78) = DataRow.DPC_079
                    If Not String.IsNullOrEmpty(DataRow.DPC_080) Then dpcInfo(79) = DataRow.DPC_080
                    If Not String.IsNullOrEmpty(DataRow.DPC_081) Then dpcInfo(80) = DataRow.DPC_081
                    If Not String.IsNullOrEmpty(DataRow.DPC_082) Then dpcInfo(81) = DataRow.DPC_082
                    If Not String.IsNullOrEmpty(DataRow.DPC_083) Then dpcInfo(82) = DataRow.DPC_083
                    If Not String.IsNullOrEmpty(DataRow.DPC_084) Then dpcInfo(83) = DataRow.DPC_084
                    If Not String.IsNullOrEmpty(DataRow.DPC_085) Then dpcInfo(84) = DataRow.DPC_085
                    If Not String.IsNullOrEmpty(DataRow.DPC_086) Then dpcInfo(85) = DataRow.DPC_086
                    If Not String.IsNullOrEmpty(DataRow.DPC_087) Then dpcInfo(86) = DataRow.DPC_087
                    If Not String.IsNullOrEmpty(DataRow.DPC_088) Then dpcInfo(87) = DataRow.DPC_088
                    If Not String.IsNullOrEmpty(DataRow.DPC_089) Then dpcInfo(88) = DataRow.DPC_089
                    If Not String.IsNullOrEmpty(DataRow.DPC_090) Then dpcInfo(89) = DataRow.DPC_090
                    If Not String.IsNullOrEmpty(DataRow.DPC_091) Then dpcInfo(90) = DataRow.DPC_091
                    If Not String.IsNullOrEmpty(DataRow.DPC_092) Then dpcInfo(91) = DataRow.DPC_092
                    If Not String.IsNullOrEmpty(DataRow.DPC_093) Then dpcInfo(92) = DataRow.DPC_093
                    If Not String.IsNullOrEmpty(DataRow.DPC_094) Then dpcInfo(93) = DataRow.DPC_094
                    If Not String.IsNullOrEmpty(DataRow.DPC_095) Then dpcInfo(94) = DataRow.DPC_095
                    If Not String.IsNullOrEmpty(DataRow.DPC_096) Then dpcInfo(95) = DataRow.DPC_096
                    If Not String.IsNullOrEmpty(DataRow.DPC_097) Then dpcInfo(96) = DataRow.DPC_097
                    If Not String.IsNullOrEmpty(DataRow.DPC_098) Then dpcInfo(97) = DataRow.DPC_098
                    If Not String.IsNullOrEmpty(DataRow.DPC_099) Then dpcInfo(98) = DataRow.DPC_099
                    If Not String.IsNullOrEmpty(DataRow.DPC_100) Then dpcInfo(99) = DataRow.DPC_100

                Next

            End If

        Catch ex As Exception
            ' Throw rethrows the same exception with its stack intact, and the Finally block still
            ' runs first.
            Throw

        Finally

            ' Clearing the locals here happens on both the normal and the exception path and does
            ' not touch dpcInfo.
            DataRow = Nothing
            dpcList = Nothing

        End Try

        Return rdrCount


    End Function

#End Region

#Region "DPC情報の更新"

    ''' <summary>
    ''' Returns True only after ctlTran mode 1 has run, and False when addDPCInfo returns 0.
    ''' Exceptions propagate after mode 2 is issued. updFlg is reset to eInit only on the True path,
    ''' so after a False return the flag still shows the pending change.
    ''' </summary>
    Private Function updDPCInfo() As Boolean

        MyBase.log(clsSysMst.logLevel.debug, "updDPCInfo", "ＤＰＣ情報の更新 Start")

        Dim flg As Boolean = False
        Dim rstDB As Integer = 0

        ' New String(99) gives indexes 0 to 99, 100 slots; slots not assigned below (36 to 79 and
        ' 84 to 99) stay Nothing when passed to addDPCInfo.
        Dim iptInfoB As String() = New String(99) {}

        Try

            '画面の入力内容(再検索後にコントロールのSelectListIndexがおかしくなる為、Textを使用する)

            iptInfoB(80) = cmb005MEN130F030.Text
            ' Slots 80 to 83 are filled before slot 0, but each statement writes a distinct slot,
            ' so the order has no effect.
            iptInfoB(81) = cmb008MEN130F030.Text
            iptInfoB(82) = cmb011MEN130F030.Text
            iptInfoB(83) = cmb014MEN130F030.Text
            iptInfoB(0) = cmb020MEN130F030.Text

            ' Numeric and text controls are also read through Text, so the values are passed on as
            ' raw strings with no numeric conversion or validation here.
            iptInfoB(1) = num023MEN130F030.Text
            iptInfoB(2) = num026MEN130F030.Text
            iptInfoB(3) = num028MEN130F030.Text
            iptInfoB(4) = num032MEN130F030.Text
            iptInfoB(5) = num036MEN130F030.Text

            iptInfoB(6) = txt038MEN130F030.Text
            iptInfoB(7) = txt040MEN130F030.Text
            iptInfoB(8) = txt042MEN130F030.Text
            iptInfoB(9) = txt044MEN130F030.Text

            iptInfoB(10) = cmb046MEN130F030.Text
            iptInfoB(11) = cmb049MEN130F030.Text
            iptInfoB(12) = cmb051MEN130F030.Text

            iptInfoB(13) = cmb053MEN130F030.Text
            iptInfoB(14) = cmb055MEN130F030.Text
            iptInfoB(15) = cmb057MEN130F030.Text
            iptInfoB(16) = cmb060MEN130F030.Text

            ' Date.MinValue counts as no date entered: slot 17 then stays Nothing instead of
            ' holding the formatted minimum value.
            If Not dte063MEN130F030.DateValue.Equals(Date.MinValue) Then
                ' The yyyyMMdd format gives an eight-digit year-month-day string with no
                ' separators.
                iptInfoB(17) = dte063MEN130F030.DateValue.ToString("yyyyMMdd")
            End If

            iptInfoB(18) = cmb065MEN130F030.Text
            iptInfoB(19) = cmb068MEN130F030.Text
            iptInfoB(20) = cmb071MEN130F030.Text
            iptInfoB(21) = cmb074MEN130F030.Text

            iptInfoB(22) = txt077MEN130F030.Text
            iptInfoB(23) = txt079MEN130F030.Text
            iptInfoB(24) = txt081MEN130F030.Text

            iptInfoB(25) = num083MEN130F030.Text
            iptInfoB(26) = txt085MEN130F030.Text
            iptInfoB(27) = txt087MEN130F030.Text
            iptInfoB(28) = num089MEN130F030.Text
            iptInfoB(29) = cmb091MEN130F030.Text
            iptInfoB(30) = num094MEN130F030.Text
            iptInfoB(31) = num097MEN130F030.Text
            iptInfoB(32) = num100MEN130F030.Text
            iptInfoB(33) = txt102MEN130F030.Text
            iptInfoB(34) = cmb104MEN130F030.Text
            iptInfoB(35) = cmb107MEN130F030.Text

            ' The Using disposes the connection on every exit, including the Return False inside
            ' the nested block and any rethrow.
            Using clsDB As New clsDB(ctlConfigData, False)

                ' Mode 0 is issued before the delete so that the delete and the add run under one
                ' ctlTran bracket, later closed with mode 1 on success or mode 2 on failure.
                clsDB.ctlTran(0, False)

                Try

                    Using clsLAB As New clsMTI_DPC

                        ' The delete always runs first, which makes a save a replace of all rows
                        ' for the key. Its count is overwritten or ignored, so deleting zero rows
                        ' does not stop the save.
                        rstDB = clsLAB.delDPCInfo(clsDB, PatientNo, Me.pHspDate, Me.pDeptCode, Me.pModelYear & Me.pChildNum)

                        ' On eDelete only the delete runs, and control falls through to mode 1, so
                        ' a delete-only save still returns True.
                        If updFlg <> clsMENCOMMON.Enum_UpdFlg.eDelete Then

                            ' Besides the key, the add receives HspHistoryNo, pOutHspDate and
                            ' _userID, which the delete does not use.
                            rstDB = clsLAB.addDPCInfo(clsDB, PatientNo, HspHistoryNo, Me.pHspDate, Me.pOutHspDate, Me.pDeptCode, Me.pModelYear & Me.pChildNum, iptInfoB, _userID)

                            ' A result of 0 from the add is treated as failure. Mode 2 is sent
                            ' only when statTran reports an open transaction, and Return False
                            ' leaves both Using blocks, disposing clsLAB and clsDB.
                            If rstDB = 0 Then
                                If clsDB.statTran = True Then
                                    clsDB.ctlTran(2, False)
                                End If
                                Return False
                            End If

                        End If

                    End Using

                    ' Mode 1 is reached after a delete-only save or a non-zero add. Resetting
                    ' updFlg afterwards means the next save treats the form as unchanged until
                    ' something sets the flag again.
                    clsDB.ctlTran(1, False)
                    updFlg = clsMENCOMMON.Enum_UpdFlg.eInit
                    flg = True

                Catch ex As Exception
                    ' The inner Try begins after ctlTran(0), so it catches failures from
                    ' clsMTI_DPC, the delete, the add or mode 1 itself. Checking statTran avoids
                    ' sending mode 2 when nothing is open.
                    If clsDB.statTran = True Then
                        clsDB.ctlTran(2, False)
                    End If
                    Throw
                End Try

            End Using

        Catch ex As Exception
            ' The outer handler only rethrows, so callers see the original exception, and the
            ' Finally below still clears the input array.
            Throw

        Finally

            iptInfoB = Nothing

        End Try

        ' flg stays False unless the success path set it, though the False return for a failed add
        ' leaves earlier than this line.
        Return flg

    End Function

#End Region
End Class
