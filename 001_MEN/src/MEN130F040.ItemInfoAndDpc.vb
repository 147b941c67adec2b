' Drives a DPC entry screen inside form MEN130F040. setItemInfo reads the item definitions and,
' for each enabled item, shows its controls and sets their caption. getDPCInfo loads the stored
' values for the current patient key into the shared dpcInfo array, one slot per DPC_nnn column.
' updDPCInfo copies control texts into a 100-slot string array and replaces the stored record in a
' single transaction: it deletes the record, then adds it again unless updFlg marks a delete. Slot
' n-1 in that array takes the input control that setItemInfo reveals for item code n, so the two
' methods must change together.
Imports XCM
Imports XSP

Partial Public Class MEN130F040
    Inherits MEN000F030

#Region "項目属性設定"
    ''' <summary>
    ''' 項目属性設定
    ''' </summary>
    ''' <returns>設定項目数</returns>
    Private Function setItemInfo() As Integer
        log(clsSysMst.logLevel.方法開始, "setItemInfo", "項目設定 Start")

        ' Stays 0 when the query returns Nothing, so callers get 0 both for "no definitions" and
        ' for "no enabled items".
        Dim intCnt As Integer = 0
        ' Counts every definition with a nonzero INPUT_FLG, including codes that match no Case
        ' below, so it can exceed the number of items actually shown.
        Dim intInitCnt As Integer = 0
        Dim datList As ArrayList = Nothing
        Dim datTmp As datMTI_DPC_DPCITEMINFO = Nothing

        Try

            ' The Using block disposes the clsMTI_DPC as soon as the list is fetched; the loop
            ' below works only on the returned ArrayList.
            Using mstParam As New clsMTI_DPC
                datList = mstParam.getDPCItemInfo(sqlMTI_DPC.Enum_SqlNo.MTI_DPC_SEL004)
            End Using

            ' A Nothing result skips all control changes, so every item control keeps the
            ' visibility it already had.
            If datList IsNot Nothing Then

                ' datTmp is declared outside the loop so the Finally block can reach it; an
                ' element of any other type than datMTI_DPC_DPCITEMINFO throws
                ' InvalidCastException at this line.
                For Each datTmp In datList
                    ' CDbl makes "0" and "0.0" both count as disabled and "1" as enabled; a
                    ' non-numeric or empty flag throws, and the Catch below passes that on.
                    ' Disabled items are only skipped, not hidden, so their controls keep whatever
                    ' visibility they had.
                    If CDbl(datTmp.INPUT_FLG) <> 0 Then
                        intInitCnt = intInitCnt + 1

                        ' Each code n from 1 to 39 shows a caption control, the input control
                        ' whose text updDPCInfo stores in slot n-1, and sometimes a trailing label
                        ' or a button. If a code appears twice, the later row's CONTENT overwrites
                        ' the caption.
                        Select Case datTmp.S_ITM_CD
                            ' Code 1 pairs the caption with combo cmb020, which updDPCInfo saves
                            ' as slot 0 (DPC_001 when read back by getDPCInfo).
                            Case 1
                                lbl019MEN130F040.Visible = True
                                cmb020MEN130F040.Visible = True
                                lbl021MEN130F040.Visible = True

                                lbl019MEN130F040.Text = datTmp.CONTENT

                            ' Code 2 shows numeric input num023, saved as slot 1; trailing label
                            ' lbl024 is shown but keeps its existing text.
                            Case 2
                                lbl022MEN130F040.Visible = True
                                num023MEN130F040.Visible = True
                                lbl024MEN130F040.Visible = True

                                lbl022MEN130F040.Text = datTmp.CONTENT

                            Case 3
                                lbl025MEN130F040.Visible = True
                                num026MEN130F040.Visible = True

                                lbl025MEN130F040.Text = datTmp.CONTENT

                            ' Codes 4, 5 and 38 also show a button beside the numeric input; only
                            ' the leading label gets CONTENT.
                            Case 4
                                lbl027MEN130F040.Visible = True
                                num028MEN130F040.Visible = True
                                lbl029MEN130F040.Visible = True
                                btn030MEN130F040.Visible = True

                                lbl027MEN130F040.Text = datTmp.CONTENT

                            Case 5
                                lbl031MEN130F040.Visible = True
                                num032MEN130F040.Visible = True
                                lbl033MEN130F040.Visible = True
                                btn034MEN130F040.Visible = True

                                lbl031MEN130F040.Text = datTmp.CONTENT

                            Case 6
                                lbl035MEN130F040.Visible = True
                                num036MEN130F040.Visible = True

                                lbl035MEN130F040.Text = datTmp.CONTENT

                            Case 7
                                lbl037MEN130F040.Visible = True
                                txt038MEN130F040.Visible = True

                                lbl037MEN130F040.Text = datTmp.CONTENT

                            Case 8
                                lbl039MEN130F040.Visible = True
                                txt040MEN130F040.Visible = True

                                lbl039MEN130F040.Text = datTmp.CONTENT

                            ' Codes 9 and 10 have no caption label: CONTENT becomes the button's
                            ' text, and the paired text box (txt042 / txt044) is saved as slot 8 /
                            ' 9.
                            Case 9
                                btn041MEN130F040.Visible = True
                                txt042MEN130F040.Visible = True

                                btn041MEN130F040.Text = datTmp.CONTENT

                            Case 10
                                btn043MEN130F040.Visible = True
                                txt044MEN130F040.Visible = True

                                btn043MEN130F040.Text = datTmp.CONTENT

                            ' Codes 11 to 22 are all combo-based; those with a third label (11, 16
                            ' to 22) show it unchanged.
                            Case 11
                                lbl045MEN130F040.Visible = True
                                cmb046MEN130F040.Visible = True
                                lbl047MEN130F040.Visible = True

                                lbl045MEN130F040.Text = datTmp.CONTENT

                            Case 12
                                lbl048MEN130F040.Visible = True
                                cmb049MEN130F040.Visible = True

                                lbl048MEN130F040.Text = datTmp.CONTENT

                            Case 13
                                lbl050MEN130F040.Visible = True
                                cmb051MEN130F040.Visible = True

                                lbl050MEN130F040.Text = datTmp.CONTENT

                            Case 14
                                lbl052MEN130F040.Visible = True
                                cmb053MEN130F040.Visible = True

                                lbl052MEN130F040.Text = datTmp.CONTENT

                            Case 15
                                lbl054MEN130F040.Visible = True
                                cmb055MEN130F040.Visible = True

                                lbl054MEN130F040.Text = datTmp.CONTENT

                            Case 16
                                lbl056MEN130F040.Visible = True
                                cmb057MEN130F040.Visible = True
                                lbl058MEN130F040.Visible = True

                                lbl056MEN130F040.Text = datTmp.CONTENT

                            Case 17
                                lbl059MEN130F040.Visible = True
                                cmb060MEN130F040.Visible = True
                                lbl061MEN130F040.Visible = True

                                lbl059MEN130F040.Text = datTmp.CONTENT

                            Case 18
                                lbl062MEN130F040.Visible = True
                                cmb063MEN130F040.Visible = True
                                lbl064MEN130F040.Visible = True

                                lbl062MEN130F040.Text = datTmp.CONTENT

                            Case 19
                                lbl065MEN130F040.Visible = True
                                cmb066MEN130F040.Visible = True
                                lbl067MEN130F040.Visible = True

                                lbl065MEN130F040.Text = datTmp.CONTENT

                            Case 20
                                lbl068MEN130F040.Visible = True
                                cmb069MEN130F040.Visible = True
                                lbl070MEN130F040.Visible = True

                                lbl068MEN130F040.Text = datTmp.CONTENT

                            Case 21
                                lbl071MEN130F040.Visible = True
                                cmb072MEN130F040.Visible = True
                                lbl073MEN130F040.Visible = True

                                lbl071MEN130F040.Text = datTmp.CONTENT

                            Case 22
                                lbl074MEN130F040.Visible = True
                                cmb075MEN130F040.Visible = True
                                lbl076MEN130F040.Visible = True

                                lbl074MEN130F040.Text = datTmp.CONTENT

                            ' Codes 23 to 29 use text boxes, except 26 and 29, which use numeric
                            ' inputs; they feed slots 22 to 28.
                            Case 23
                                lbl077MEN130F040.Visible = True
                                txt078MEN130F040.Visible = True

                                lbl077MEN130F040.Text = datTmp.CONTENT

                            Case 24
                                lbl079MEN130F040.Visible = True
                                txt080MEN130F040.Visible = True

                                lbl079MEN130F040.Text = datTmp.CONTENT

                            Case 25
                                lbl081MEN130F040.Visible = True
                                txt082MEN130F040.Visible = True

                                lbl081MEN130F040.Text = datTmp.CONTENT

                            Case 26
                                lbl083MEN130F040.Visible = True
                                num084MEN130F040.Visible = True

                                lbl083MEN130F040.Text = datTmp.CONTENT

                            Case 27
                                lbl085MEN130F040.Visible = True
                                txt086MEN130F040.Visible = True

                                lbl085MEN130F040.Text = datTmp.CONTENT

                            Case 28
                                lbl087MEN130F040.Visible = True
                                txt088MEN130F040.Visible = True

                                lbl087MEN130F040.Text = datTmp.CONTENT

                            Case 29
                                lbl089MEN130F040.Visible = True
                                num090MEN130F040.Visible = True

                                lbl089MEN130F040.Text = datTmp.CONTENT

                            ' Code 30 is a combo (slot 29), while 31 to 33 are numeric inputs
                            ' feeding slots 30 to 32.
                            Case 30
                                lbl091MEN130F040.Visible = True
                                cmb092MEN130F040.Visible = True
                                lbl093MEN130F040.Visible = True

                                lbl091MEN130F040.Text = datTmp.CONTENT

                            Case 31
                                lbl094MEN130F040.Visible = True
                                num095MEN130F040.Visible = True
                                lbl096MEN130F040.Visible = True

                                lbl094MEN130F040.Text = datTmp.CONTENT

                            Case 32
                                lbl097MEN130F040.Visible = True
                                num098MEN130F040.Visible = True
                                lbl099MEN130F040.Visible = True

                                lbl097MEN130F040.Text = datTmp.CONTENT

                            Case 33
                                lbl100MEN130F040.Visible = True
                                num101MEN130F040.Visible = True

                                lbl100MEN130F040.Text = datTmp.CONTENT

                            ' Code 34 is a text box (slot 33), and codes 35 to 37 are combos
                            ' feeding slots 34 to 36.
                            Case 34
                                lbl102MEN130F040.Visible = True
                                txt103MEN130F040.Visible = True

                                lbl102MEN130F040.Text = datTmp.CONTENT

                            Case 35
                                lbl104MEN130F040.Visible = True
                                cmb105MEN130F040.Visible = True
                                lbl106MEN130F040.Visible = True

                                lbl104MEN130F040.Text = datTmp.CONTENT

                            Case 36
                                lbl107MEN130F040.Visible = True
                                cmb108MEN130F040.Visible = True
                                lbl109MEN130F040.Visible = True

                                lbl107MEN130F040.Text = datTmp.CONTENT

                            Case 37
                                lbl110MEN130F040.Visible = True
                                cmb111MEN130F040.Visible = True
                                lbl112MEN130F040.Visible = True

                                lbl110MEN130F040.Text = datTmp.CONTENT

                            Case 38
                                lbl113MEN130F040.Visible = True
                                num114MEN130F040.Visible = True
                                lbl115MEN130F040.Visible = True
                                btn116MEN130F040.Visible = True

                                lbl113MEN130F040.Text = datTmp.CONTENT

                            ' Code 39 is the last code handled here; its combo cmb118 is slot 38.
                            ' Slots 39 to 44 in updDPCInfo come from controls this switch never
                            ' shows.
                            Case 39
                                lbl117MEN130F040.Visible = True
                                cmb118MEN130F040.Visible = True
                                lbl119MEN130F040.Visible = True

                                lbl117MEN130F040.Text = datTmp.CONTENT

                        End Select

                    End If
                Next

                '総項目数設定
                intCnt = intInitCnt
            End If

        Catch ex As Exception
            ' Rethrows with the original stack; nothing is logged or recovered, so a bad INPUT_FLG
            ' leaves controls partly updated.
            Throw
        Finally
            ' Only drops the local references; the controls keep any text and visibility already
            ' set.
            If datTmp IsNot Nothing Then
                datTmp = Nothing
            End If
            If datList IsNot Nothing Then
                datList = Nothing
            End If
        End Try

        ' Example: flags "1", "0", "1" with codes 1, 2 and 45 return 2. Code 1 is shown, code 2 is
        ' skipped, and code 45 is counted but shows nothing.
        Return intCnt

    End Function

#End Region


#Region "ＤＰＣ情報の取得"
    ''' <summary>
    ''' ＤＰＣ情報の取得
    ''' </summary>
    ''' <returns>データ件数</returns>
    Private Function getDPCInfo() As Integer
        ' Fills the shared dpcInfo array; dpcInfo must allow index 99 or the DPC_100 copy throws
        ' IndexOutOfRangeException.
        log(clsSysMst.logLevel.方法開始, "getDPCInfo", "ＤＰＣ情報の取得 Start")

        Dim intCnt As Integer = 0
        Dim datList As ArrayList = Nothing
        Dim datTmp As datMTI_DPC_DPCINFO = Nothing

        Try

            Using mstParam As New clsMTI_DPC

                ' pModelYear & pChildNum is passed as one string key. Example: "12" and "3" become
                ' "123". The same expression is used for the delete and add calls in updDPCInfo,
                ' so all three calls address the same record.
                datList = mstParam.getDPCInfo(PatientNo, pHspDate, pDeptCode, pModelYear & pChildNum)

            End Using

            If datList IsNot Nothing Then
                ' The result is the number of rows returned, even if every column in them is
                ' empty.
                intCnt = datList.Count
                ' With several rows, later non-empty values overwrite earlier ones slot by slot.
                ' Example: row 1 DPC_001 = "A" and row 2 DPC_001 = "" leave dpcInfo(0) = "A".
                For Each datTmp In datList

                    ' Each DPC_nnn lands in dpcInfo(nnn-1). Null or empty columns leave the
                    ' existing slot untouched, so values from an earlier call stay unless the
                    ' caller clears dpcInfo first.
                    If String.IsNullOrEmpty(datTmp.DPC_001) = False Then
                        dpcInfo(0) = datTmp.DPC_001
                    End If
                    If String.IsNullOrEmpty(datTmp.DPC_002) = False Then
                        dpcInfo(1) = datTmp.DPC_002
                    End If
                    If String.IsNullOrEmpty(datTmp.DPC_003) = False Then
                        dpcInfo(2) = datTmp.DPC_003
                    End If
                    If String.IsNullOrEmpty(datTmp.DPC_004) = False Then
                        dpcInfo(3) = datTmp.DPC_004
                    End If
                    If String.IsNullOrEmpty(datTmp.DPC_005) = False Then
                        dpcInfo(4) = datTmp.DPC_005
                    End If
                    If String.IsNullOrEmpty(datTmp.DPC_006) = False Then
                        dpcInfo(5) = datTmp.DPC_006
                    End If
                    If String.IsNullOrEmpty(datTmp.DPC_007) = False Then
                        dpcInfo(6) = datTmp.DPC_007
                    End If
                    If String.IsNullOrEmpty(datTmp.DPC_008) = False Then
                        dpcInfo(7) = datTmp.DPC_008
                    End If
                    If String.IsNullOrEmpty(datTmp.DPC_009) = False Then
                        dpcInfo(8) = datTmp.DPC_009
                    End If
                    If String.IsNullOrEmpty(datTmp.DPC_010) = False Then
                        dpcInfo(9) = datTmp.DPC_010
                    End If

                    ' DPC_011 to DPC_020 fill indexes 10 to 19, with the same rule that empty
                    ' values are skipped.
                    If String.IsNullOrEmpty(datTmp.DPC_011) = False Then
                        dpcInfo(10) = datTmp.DPC_011
                    End If
                    If String.IsNullOrEmpty(datTmp.DPC_012) = False Then
                        dpcInfo(11) = datTmp.DPC_012
                    End If
                    If String.IsNullOrEmpty(datTmp.DPC_013) = False Then
                        dpcInfo(12) = datTmp.DPC_013
                    End If
                    If String.IsNullOrEmpty(datTmp.DPC_014) = False Then
                        dpcInfo(13) = datTmp.DPC_014
                    End If
                    If String.IsNullOrEmpty(datTmp.DPC_015) = False Then
                        dpcInfo(14) = datTmp.DPC_015
                    End If
                    If String.IsNullOrEmpty(datTmp.DPC_016) = False Then
                        dpcInfo(15) = datTmp.DPC_016
                    End If
                    If String.IsNullOrEmpty(datTmp.DPC_017) = False Then
                        dpcInfo(16) = datTmp.DPC_017
                    End If
                    If String.IsNullOrEmpty(datTmp.DPC_018) = False Then
                        dpcInfo(17) = datTmp.DPC_018
                    End If
                    If String.IsNullOrEmpty(datTmp.DPC_019) = False Then
                        dpcInfo(18) = datTmp.DPC_019
                    End If
                    If String.IsNullOrEmpty(datTmp.DPC_020) = False Then
                        dpcInfo(19) = datTmp.DPC_020
                    End If

                    If String.IsNullOrEmpty(datTmp.DPC_021) = False Then
                        dpcInfo(20) = datTmp.DPC_021
                    End If
                    If String.IsNullOrEmpty(datTmp.DPC_022) = False Then
                        dpcInfo(21) = datTmp.DPC_022
                    End If
                    If String.IsNullOrEmpty(datTmp.DPC_023) = False Then
                        dpcInfo(22) = datTmp.DPC_023
                    End If
                    If String.IsNullOrEmpty(datTmp.DPC_024) = False Then
                        dpcInfo(23) = datTmp.DPC_024
                    End If
                    If String.IsNullOrEmpty(datTmp.DPC_025) = False Then
                        dpcInfo(24) = datTmp.DPC_025
                    End If
                    If String.IsNullOrEmpty(datTmp.DPC_026) = False Then
                        dpcInfo(25) = datTmp.DPC_026
                    End If
                    If String.IsNullOrEmpty(datTmp.DPC_027) = False Then
                        dpcInfo(26) = datTmp.DPC_027
                    End If
                    If String.IsNullOrEmpty(datTmp.DPC_028) = False Then
                        dpcInfo(27) = datTmp.DPC_028
                    End If
                    If String.IsNullOrEmpty(datTmp.DPC_029) = False Then
                        dpcInfo(28) = datTmp.DPC_029
                    End If
                    If String.IsNullOrEmpty(datTmp.DPC_030) = False Then
                        dpcInfo(29) = datTmp.DPC_030
                    End If

                    ' DPC_031 to DPC_039 match item codes 31 to 39, whose controls updDPCInfo
                    ' saves as slots 30 to 38.
                    If String.IsNullOrEmpty(datTmp.DPC_031) = False Then
                        dpcInfo(30) = datTmp.DPC_031
                    End If
                    If String.IsNullOrEmpty(datTmp.DPC_032) = False Then
                        dpcInfo(31) = datTmp.DPC_032
                    End If
                    If String.IsNullOrEmpty(datTmp.DPC_033) = False Then
                        dpcInfo(32) = datTmp.DPC_033
                    End If
                    If String.IsNullOrEmpty(datTmp.DPC_034) = False Then
                        dpcInfo(33) = datTmp.DPC_034
                    End If
                    If String.IsNullOrEmpty(datTmp.DPC_035) = False Then
                        dpcInfo(34) = datTmp.DPC_035
                    End If
                    If String.IsNullOrEmpty(datTmp.DPC_036) = False Then
                        dpcInfo(35) = datTmp.DPC_036
                    End If
                    If String.IsNullOrEmpty(datTmp.DPC_037) = False Then
                        dpcInfo(36) = datTmp.DPC_037
                    End If
                    If String.IsNullOrEmpty(datTmp.DPC_038) = False Then
                        dpcInfo(37) = datTmp.DPC_038
                    End If
                    If String.IsNullOrEmpty(datTmp.DPC_039) = False Then
                        dpcInfo(38) = datTmp.DPC_039
                    End If
                    If String.IsNullOrEmpty(datTmp.DPC_040) = False Then
                        dpcInfo(39) = datTmp.DPC_040
                    End If

                    ' DPC_040 to DPC_045 match the slots updDPCInfo writes from controls outside
                    ' setItemInfo's switch.
                    If String.IsNullOrEmpty(datTmp.DPC_041) = False Then
                        dpcInfo(40) = datTmp.DPC_041
                    End If
                    If String.IsNullOrEmpty(datTmp.DPC_042) = False Then
                        dpcInfo(41) = datTmp.DPC_042
                    End If
                    If String.IsNullOrEmpty(datTmp.DPC_043) = False Then
                        dpcInfo(42) = datTmp.DPC_043
                    End If
                    If String.IsNullOrEmpty(datTmp.DPC_044) = False Then
                        dpcInfo(43) = datTmp.DPC_044
                    End If
                    If String.IsNullOrEmpty(datTmp.DPC_045) = False Then
                        dpcInfo(44) = datTmp.DPC_045
                    End If
                    If String.IsNullOrEmpty(datTmp.DPC_046) = False Then
                        dpcInfo(45) = datTmp.DPC_046
                    End If
                    If String.IsNullOrEmpty(datTmp.DPC_047) = False Then
                        dpcInfo(46) = datTmp.DPC_047
                    End If
                    If String.IsNullOrEmpty(datTmp.DPC_048) = False Then
                        dpcInfo(47) = datTmp.DPC_048
                    End If
                    If String.IsNullOrEmpty(datTmp.DPC_049) = False Then
                        dpcInfo(48) = datTmp.DPC_049
                    End If
                    If String.IsNullOrEmpty(datTmp.DPC_050) = False Then
                        dpcInfo(49) = datTmp.DPC_050
                    End If

                    ' DPC_046 to DPC_080 are copied here, but updDPCInfo leaves slots 45 to 79 as
                    ' Nothing when it saves.
                    If String.IsNullOrEmpty(datTmp.DPC_051) = False Then
                        dpcInfo(50) = datTmp.DPC_051
                    End If
                    If String.IsNullOrEmpty(datTmp.DPC_052) = False Then
                        dpcInfo(51) = datTmp.DPC_052
                    End If
                    If String.IsNullOrEmpty(datTmp.DPC_053) = False Then
                        dpcInfo(52) = datTmp.DPC_053
                    End If
                    If String.IsNullOrEmpty(datTmp.DPC_054) = False Then
                        dpcInfo(53) = datTmp.DPC_054
                    End If
                    If String.IsNullOrEmpty(datTmp.DPC_055) = False Then
                        dpcInfo(54) = datTmp.DPC_055
                    End If
                    If String.IsNullOrEmpty(datTmp.DPC_056) = False Then
                        dpcInfo(55) = datTmp.DPC_056
                    End If
                    If String.IsNullOrEmpty(datTmp.DPC_057) = False Then
                        dpcInfo(56) = datTmp.DPC_057
                    End If
                    If String.IsNullOrEmpty(datTmp.DPC_058) = False Then
                        dpcInfo(57) = datTmp.DPC_058
                    End If
                    If String.IsNullOrEmpty(datTmp.DPC_059) = False Then
                        dpcInfo(58) = datTmp.DPC_059
                    End If
                    If String.IsNullOrEmpty(datTmp.DPC_060) = False Then
                        dpcInfo(59) = datTmp.DPC_060
                    End If

                    If String.IsNullOrEmpty(datTmp.DPC_061) = False Then
                        dpcInfo(60) = datTmp.DPC_061
                    End If
                    If String.IsNullOrEmpty(datTmp.DPC_062) = False Then
                        dpcInfo(61) = datTmp.DPC_062
                    End If
                    If String.IsNullOrEmpty(datTmp.DPC_063) = False Then
                        dpcInfo(62) = datTmp.DPC_063
                    End If
                    If String.IsNullOrEmpty(datTmp.DPC_064) = False Then
                        dpcInfo(63) = datTmp.DPC_064
                    End If
                    If String.IsNullOrEmpty(datTmp.DPC_065) = False Then
                        dpcInfo(64) = datTmp.DPC_065
                    End If
                    If String.IsNullOrEmpty(datTmp.DPC_066) = False Then
                        dpcInfo(65) = datTmp.DPC_066
                    End If
                    If String.IsNullOrEmpty(datTmp.DPC_067) = False Then
                        dpcInfo(66) = datTmp.DPC_067
                    End If
                    If String.IsNullOrEmpty(datTmp.DPC_068) = False Then
                        dpcInfo(67) = datTmp.DPC_068
                    End If
                    If String.IsNullOrEmpty(datTmp.DPC_069) = False Then
                        dpcInfo(68) = datTmp.DPC_069
                    End If
                    If String.IsNullOrEmpty(datTmp.DPC_070) = False Then
                        dpcInfo(69) = datTmp.DPC_070
                    End If

                    If String.IsNullOrEmpty(datTmp.DPC_071) = False Then
                        dpcInfo(70) = datTmp.DPC_071
                    End If
                    If String.IsNullOrEmpty(datTmp.DPC_072) = False Then
                        dpcInfo(71) = datTmp.DPC_072
                    End If
                    If String.IsNullOrEmpty(datTmp.DPC_073) = False Then
                        dpcInfo(72) = datTmp.DPC_073
                    End If
                    If String.IsNullOrEmpty(datTmp.DPC_074) = False Then
                        dpcInfo(73) = datTmp.DPC_074
                    End If
                    If String.IsNullOrEmpty(datTmp.DPC_075) = False Then
                        dpcInfo(74) = datTmp.DPC_075
                    End If
                    If String.IsNullOrEmpty(datTmp.DPC_076) = False Then
                        dpcInfo(75) = datTmp.DPC_076
                    End If
                    If String.IsNullOrEmpty(datTmp.DPC_077) = False Then
                        dpcInfo(76) = datTmp.DPC_077
                    End If
                    If String.IsNullOrEmpty(datTmp.DPC_078) = False Then
                        dpcInfo(77) = datTmp.DPC_078
                    End If
                    If String.IsNullOrEmpty(datTmp.DPC_079) = False Then
                        dpcInfo(78) = datTmp.DPC_079
                    End If
                    If String.IsNullOrEmpty(datTmp.DPC_080) = False Then
                        dpcInfo(79) = datTmp.DPC_080
                    End If

                    ' DPC_081 to DPC_084 match slots 80 to 83, which updDPCInfo fills from cmb005,
                    ' cmb008, cmb011 and cmb014.
                    If String.IsNullOrEmpty(datTmp.DPC_081) = False Then
                        dpcInfo(80) = datTmp.DPC_081
                    End If
                    If String.IsNullOrEmpty(datTmp.DPC_082) = False Then
                        dpcInfo(81) = datTmp.DPC_082
                    End If
                    If String.IsNullOrEmpty(datTmp.DPC_083) = False Then
                        dpcInfo(82) = datTmp.DPC_083
                    End If
                    If String.IsNullOrEmpty(datTmp.DPC_084) = False Then
                        dpcInfo(83) = datTmp.DPC_084
                    End If
                    If String.IsNullOrEmpty(datTmp.DPC_085) = False Then
                        dpcInfo(84) = datTmp.DPC_085
                    End If
                    If String.IsNullOrEmpty(datTmp.DPC_086) = False Then
                        dpcInfo(85) = datTmp.DPC_086
                    End If
                    If String.IsNullOrEmpty(datTmp.DPC_087) = False Then
                        dpcInfo(86) = datTmp.DPC_087
                    End If
                    If String.IsNullOrEmpty(datTmp.DPC_088) = False Then
                        dpcInfo(87) = datTmp.DPC_088
                    End If
                    If String.IsNullOrEmpty(datTmp.DPC_089) = False Then
                        dpcInfo(88) = datTmp.DPC_089
                    End If
                    If String.IsNullOrEmpty(datTmp.DPC_090) = False Then
                        dpcInfo(89) = datTmp.DPC_090
                    End If

                    ' DPC_091 to DPC_100 fill the last ten indexes; DPC_100 writes dpcInfo(99),
                    ' the top index.
                    If String.IsNullOrEmpty(datTmp.DPC_091) = False Then
                        dpcInfo(90) = datTmp.DPC_091
                    End If
                    If String.IsNullOrEmpty(datTmp.DPC_092) = False Then
                        dpcInfo(91) = datTmp.DPC_092
                    End If
                    If String.IsNullOrEmpty(datTmp.DPC_093) = False Then
                        dpcInfo(92) = datTmp.DPC_093
                    End If
                    If String.IsNullOrEmpty(datTmp.DPC_094) = False Then
                        dpcInfo(93) = datTmp.DPC_094
                    End If
                    If String.IsNullOrEmpty(datTmp.DPC_095) = False Then
                        dpcInfo(94) = datTmp.DPC_095
                    End If
                    If String.IsNullOrEmpty(datTmp.DPC_096) = False Then
                        dpcInfo(95) = datTmp.DPC_096
                    End If
                    If String.IsNullOrEmpty(datTmp.DPC_097) = False Then
                        dpcInfo(96) = datTmp.DPC_097
                    End If
                    If String.IsNullOrEmpty(datTmp.DPC_098) = False Then
                        dpcInfo(97) = datTmp.DPC_098
                    End If
                    If String.IsNullOrEmpty(datTmp.DPC_099) = False Then
                        dpcInfo(98) = datTmp.DPC_099
                    End If
                    If String.IsNullOrEmpty(datTmp.DPC_100) = False Then
                        dpcInfo(99) = datTmp.DPC_100
                    End If

                Next
            End If

        Catch ex As Exception
            ' Rethrows unchanged; dpcInfo may already hold values from rows processed before the
            ' failure.
            Throw
        Finally
            If datTmp IsNot Nothing Then
                datTmp = Nothing
            End If
            If datList IsNot Nothing Then
                datList = Nothing
            End If
        End Try

        ' 0 when the query returned Nothing, otherwise the row count set before the loop.
        Return intCnt

    End Function

#End Region


#Region "ＤＰＣ情報の更新"
    ''' <summary>
    ''' ＤＰＣ情報の更新
    ''' </summary>
    ''' <returns>更新成否</returns>
    Private Function updDPCInfo() As Boolean
        ' Returns True after a commit and False when the add affects no rows; any exception is
        ' rethrown after rollback.
        log(clsSysMst.logLevel.方法開始, "updDPCInfo", "ＤＰＣ情報の更新 Start")

        Dim intRes As Integer = 0
        ' strDpcInfo(99) gives 100 elements, indexes 0 to 99, all Nothing at first. Slots 45 to 79
        ' and 84 to 99 are never assigned and reach addDPCInfo as Nothing.
        Dim strDpcInfo(99) As String

        Try

            ' Slots 80 to 83 are written as offset + 80 and come from combos outside the item
            ' switch; getDPCInfo reads them back from DPC_081 to DPC_084.
            strDpcInfo(0 + 80) = cmb005MEN130F040.Text

            strDpcInfo(1 + 80) = cmb008MEN130F040.Text

            strDpcInfo(2 + 80) = cmb011MEN130F040.Text

            strDpcInfo(3 + 80) = cmb014MEN130F040.Text

            ' Slots 0 to 38 follow setItemInfo's codes 1 to 39 in order. Hidden controls are read
            ' too, so they store whatever text they currently hold.
            strDpcInfo(0) = cmb020MEN130F040.Text

            strDpcInfo(1) = num023MEN130F040.Text

            strDpcInfo(2) = num026MEN130F040.Text

            strDpcInfo(3) = num028MEN130F040.Text

            strDpcInfo(4) = num032MEN130F040.Text

            strDpcInfo(5) = num036MEN130F040.Text

            strDpcInfo(6) = txt038MEN130F040.Text

            strDpcInfo(7) = txt040MEN130F040.Text

            strDpcInfo(8) = txt042MEN130F040.Text

            strDpcInfo(9) = txt044MEN130F040.Text

            strDpcInfo(10) = cmb046MEN130F040.Text

            strDpcInfo(11) = cmb049MEN130F040.Text

            strDpcInfo(12) = cmb051MEN130F040.Text

            strDpcInfo(13) = cmb053MEN130F040.Text

            strDpcInfo(14) = cmb055MEN130F040.Text

            strDpcInfo(15) = cmb057MEN130F040.Text

            strDpcInfo(16) = cmb060MEN130F040.Text

            strDpcInfo(17) = cmb063MEN130F040.Text

            strDpcInfo(18) = cmb066MEN130F040.Text

            strDpcInfo(19) = cmb069MEN130F040.Text

            strDpcInfo(20) = cmb072MEN130F040.Text

            strDpcInfo(21) = cmb075MEN130F040.Text

            strDpcInfo(22) = txt078MEN130F040.Text

            strDpcInfo(23) = txt080MEN130F040.Text

            strDpcInfo(24) = txt082MEN130F040.Text

            strDpcInfo(25) = num084MEN130F040.Text

            strDpcInfo(26) = txt086MEN130F040.Text

            strDpcInfo(27) = txt088MEN130F040.Text

            strDpcInfo(28) = num090MEN130F040.Text

            strDpcInfo(29) = cmb092MEN130F040.Text

            strDpcInfo(30) = num095MEN130F040.Text

            strDpcInfo(31) = num098MEN130F040.Text

            strDpcInfo(32) = num101MEN130F040.Text

            strDpcInfo(33) = txt103MEN130F040.Text

            strDpcInfo(34) = cmb105MEN130F040.Text

            strDpcInfo(35) = cmb108MEN130F040.Text

            strDpcInfo(36) = cmb111MEN130F040.Text

            strDpcInfo(37) = num114MEN130F040.Text

            strDpcInfo(38) = cmb118MEN130F040.Text

            ' Slots 39 to 44 come from controls that setItemInfo never shows or hides.
            strDpcInfo(39) = cmb123MEN130F040.Text

            strDpcInfo(40) = cmb126MEN130F040.Text

            strDpcInfo(41) = txt129MEN130F040.Text

            strDpcInfo(42) = cmb133MEN130F040.Text

            strDpcInfo(43) = cmb136MEN130F040.Text

            strDpcInfo(44) = txt139MEN130F040.Text


            ' Every database call below goes through this one clsDB, so the delete and the add
            ' share the transaction started on the next line.
            Using mstDB As New clsDB(clsSysMst.ctlConfigData, False)
                ' The transaction starts before the delete, so a failed add can be rolled back
                ' without losing the old record.
                mstDB.ctlTran(clsDB.Enum_CTL_TRAN.eSTART, False)
                Try
                    Using mstParam As New clsMTI_DPC

                        ' The delete always runs first and its count is overwritten without being
                        ' checked. Saving over an existing record therefore replaces it rather
                        ' than duplicating it, and deleting a missing record is not an error.
                        intRes = mstParam.delDPCInfo(mstDB, PatientNo, pHspDate, pDeptCode, pModelYear & pChildNum)

                        ' When updFlg is eDelete, only the delete runs and is committed, and the
                        ' method returns True.
                        If updFlg <> clsMENCOMMON.Enum_UpdFlg.eDelete Then

                            '更新処理
                            intRes = mstParam.addDPCInfo(mstDB, PatientNo, HspHistoryNo, pHspDate, pOutHspDate, pDeptCode, pModelYear & pChildNum, strDpcInfo, _userID)

                            ' An add that reports 0 rows is a failure: the rollback also undoes
                            ' the delete, so the previous record survives. The Return still
                            ' disposes mstParam and mstDB through their Using blocks.
                            If intRes = 0 Then
                                ' Rolls back only when statTran reports an open transaction.
                                If mstDB.statTran Then
                                    mstDB.ctlTran(clsDB.Enum_CTL_TRAN.eROLLBACK, False)
                                End If
                                Return False
                            End If

                        End If

                    End Using

                    ' The commit runs after the inner Using has disposed mstParam but while mstDB
                    ' is still open.
                    mstDB.ctlTran(clsDB.Enum_CTL_TRAN.eCOMMIT, False)
                    ' updFlg goes back to eInit only after a successful commit, so a failed or
                    ' thrown save leaves the pending mode in place for a retry.
                    updFlg = clsMENCOMMON.Enum_UpdFlg.eInit
                    ' Assigning to the function name sets the return value; the method then falls
                    ' through to the end of the function.
                    updDPCInfo = True

                Catch ex As Exception

                    ' On any exception inside the transaction, this rolls back so neither the
                    ' delete nor a partial add is kept, then rethrows.
                    If mstDB.statTran Then
                        mstDB.ctlTran(clsDB.Enum_CTL_TRAN.eROLLBACK, False)
                    End If

                    Throw
                End Try
            End Using

        Catch ex As Exception
            ' Rethrows errors from building the array or opening clsDB, as well as the inner
            ' rethrow, without adding any handling.
            Throw
        Finally
            ' Only clears the local reference; the values passed to addDPCInfo are not affected.
            If strDpcInfo IsNot Nothing Then
                strDpcInfo = Nothing
            End If
        End Try

    End Function

#End Region


End Class
