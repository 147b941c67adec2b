' Builds part of the MEN130F050 form's screen from rows returned by XSP.clsMTI_DPC. setItemInfo
' reads item definitions and, for each row whose INPUT_FLG is non-zero, shows the group of
' controls tied to its S_ITM_CD and puts the row's CONTENT on that group's caption control.
' getDPCInfo reads DPC rows for the current patient context (PatientNo, pHspDate, pDeptCode, and
' pModelYear combined with pChildNum) and copies the non-empty DPC_001 to DPC_100 values into
' slots 0 to 99 of the form's dpcInfo array. Both methods open their own clsMTI_DPC inside a Using
' block, return a count, and rethrow any exception to the caller.
Partial Public Class MEN130F050
    Inherits MEN000F030

#Region "項目設定"
    ''' <summary>
    ''' Returns how many item rows have a non-zero INPUT_FLG, or 0 when the query returns Nothing.
    ''' Rows whose S_ITM_CD has no Case below, such as 40 to 45 or anything above 52, are still
    ''' counted but change no control. Controls are only ever set to visible and never hidden here,
    ''' so a control stays in whatever state it already had when no enabled row names its code.
    ''' Calling this again cannot hide a group that an earlier call showed.
    ''' </summary>
    Private Function setItemInfo() As Integer
        ' Logs the start at DEBUG level. No matching end entry is written, so the log does not
        ' show how long the method took or whether it failed.
        log(XCM.clsSysMst.logLevel.DEBUG, "setItemInfo", "項目設定 Start")
        ' Declared outside the Try so that the Finally block can release the reference whether the
        ' query succeeds or throws.
        Dim lstInfo As ArrayList = Nothing
        Dim itemInfo As XSP.datMTI_DPC_DPCITEMINFO = Nothing
        Dim ret As Integer = 0
        Dim rec As Integer = 0

        Try
            ' The list is fully built by getDPCItemInfo before the Using block ends, so disposing
            ' dpc here does not affect the rows processed below. Enum_SqlNo.No5 chooses which
            ' stored query clsMTI_DPC runs.
            Using dpc As New XSP.clsMTI_DPC()
                lstInfo = dpc.getDPCItemInfo(XSP.sqlMTI_DPC.Enum_SqlNo.No5)
            End Using

            ' When getDPCItemInfo returns Nothing, the loop is skipped, ret stays 0 and every
            ' control keeps its current visibility.
            If Not lstInfo Is Nothing Then
                ' For Each casts each ArrayList element to datMTI_DPC_DPCITEMINFO. An element of
                ' any other type raises InvalidCastException, which the Catch below rethrows.
                For Each itemInfo In lstInfo
                    ' Rows with INPUT_FLG equal to 0 are skipped entirely, so they neither show
                    ' controls nor add to the count. Any non-zero value, including a negative one,
                    ' counts as enabled.
                    If Not itemInfo.INPUT_FLG = 0 Then
                        ' The count is taken before the Select Case. Example: rows (S_ITM_CD 1,
                        ' INPUT_FLG 1), (S_ITM_CD 2, INPUT_FLG 0) and (S_ITM_CD 45, INPUT_FLG 1)
                        ' give rec = 2, but only the code-1 group becomes visible.
                        rec += 1
                        ' Each code maps to one fixed group of controls. The first label in the
                        ' group, or the button for codes 9 and 10, receives CONTENT as its
                        ' caption. Any trailing label in the group is made visible but keeps its
                        ' designer text. If two enabled rows share a code, the later row's CONTENT
                        ' overwrites the earlier caption.
                        Select Case itemInfo.S_ITM_CD
                            ' Pattern for codes 1, 11, 16 to 22, 30, 35 to 37, 39 and 46 to 52: a
                            ' caption label, a combo box and a trailing label.
                            Case 1
                                Me.lbl026MEN130F050.Visible = True
                                Me.cmb027MEN130F050.Visible = True
                                Me.lbl028MEN130F050.Visible = True
                                Me.lbl026MEN130F050.Text = itemInfo.CONTENT
                            Case 2
                                Me.lbl031MEN130F050.Visible = True
                                Me.num032MEN130F050.Visible = True
                                Me.lbl033MEN130F050.Visible = True
                                Me.lbl031MEN130F050.Text = itemInfo.CONTENT
                            ' Pattern for codes 3, 6, 26, 29 and 33: a caption label and a numeric
                            ' input only, with no trailing label.
                            Case 3
                                Me.lbl034MEN130F050.Visible = True
                                Me.num035MEN130F050.Visible = True
                                Me.lbl034MEN130F050.Text = itemInfo.CONTENT
                            ' Codes 4, 5 and 38 also show a button next to the numeric input and
                            ' its trailing label. The button's Click handling is outside this
                            ' method.
                            Case 4
                                Me.lbl010MEN130F050.Visible = True
                                Me.num011MEN130F050.Visible = True
                                Me.lbl012MEN130F050.Visible = True
                                Me.btn013MEN130F050.Visible = True
                                Me.lbl010MEN130F050.Text = itemInfo.CONTENT
                            Case 5
                                Me.lbl014MEN130F050.Visible = True
                                Me.num015MEN130F050.Visible = True
                                Me.lbl016MEN130F050.Visible = True
                                Me.btn017MEN130F050.Visible = True
                                Me.lbl014MEN130F050.Text = itemInfo.CONTENT
                            Case 6
                                Me.lbl018MEN130F050.Visible = True
                                Me.num019MEN130F050.Visible = True
                                Me.lbl018MEN130F050.Text = itemInfo.CONTENT
                            ' Codes 7, 8, 23 to 25, 27, 28 and 34 pair a caption label with a
                            ' free-text box.
                            Case 7
                                Me.lbl065MEN130F050.Visible = True
                                Me.txt066MEN130F050.Visible = True
                                Me.lbl065MEN130F050.Text = itemInfo.CONTENT
                            Case 8
                                Me.lbl067MEN130F050.Visible = True
                                Me.txt068MEN130F050.Visible = True
                                Me.lbl067MEN130F050.Text = itemInfo.CONTENT
                            ' Codes 9 and 10 have no caption label. The button itself is made
                            ' visible and carries CONTENT as its text, beside the text box it
                            ' pairs with.
                            Case 9
                                Me.btn044MEN130F050.Visible = True
                                Me.txt045MEN130F050.Visible = True
                                Me.btn044MEN130F050.Text = itemInfo.CONTENT
                            Case 10
                                Me.btn046MEN130F050.Visible = True
                                Me.txt047MEN130F050.Visible = True
                                Me.btn046MEN130F050.Text = itemInfo.CONTENT
                            Case 11
                                Me.lbl048MEN130F050.Visible = True
                                Me.cmb049MEN130F050.Visible = True
                                Me.lbl050MEN130F050.Visible = True
                                Me.lbl048MEN130F050.Text = itemInfo.CONTENT
                            Case 12
                                Me.lbl051MEN130F050.Visible = True
                                Me.cmb052MEN130F050.Visible = True
                                Me.lbl051MEN130F050.Text = itemInfo.CONTENT
                            Case 13
                                Me.lbl053MEN130F050.Visible = True
                                Me.cmb054MEN130F050.Visible = True
                                Me.lbl053MEN130F050.Text = itemInfo.CONTENT
                            Case 14
                                Me.lbl055MEN130F050.Visible = True
                                Me.cmb056MEN130F050.Visible = True
                                Me.lbl055MEN130F050.Text = itemInfo.CONTENT
                            Case 15
                                Me.lbl060MEN130F050.Visible = True
                                Me.cmb061MEN130F050.Visible = True
                                Me.lbl060MEN130F050.Text = itemInfo.CONTENT
                            Case 16
                                Me.lbl069MEN130F050.Visible = True
                                Me.cmb070MEN130F050.Visible = True
                                Me.lbl071MEN130F050.Visible = True
                                Me.lbl069MEN130F050.Text = itemInfo.CONTENT
                            Case 17
                                Me.lbl075MEN130F050.Visible = True
                                Me.cmb076MEN130F050.Visible = True
                                Me.lbl077MEN130F050.Visible = True
                                Me.lbl075MEN130F050.Text = itemInfo.CONTENT
                            Case 18
                                Me.lbl072MEN130F050.Visible = True
                                Me.cmb073MEN130F050.Visible = True
                                Me.lbl074MEN130F050.Visible = True
                                Me.lbl072MEN130F050.Text = itemInfo.CONTENT
                            Case 19
                                Me.lbl083MEN130F050.Visible = True
                                Me.cmb082MEN130F050.Visible = True
                                Me.lbl085MEN130F050.Visible = True
                                Me.lbl083MEN130F050.Text = itemInfo.CONTENT
                            Case 20
                                Me.lbl086MEN130F050.Visible = True
                                Me.cmb087MEN130F050.Visible = True
                                Me.lbl088MEN130F050.Visible = True
                                Me.lbl086MEN130F050.Text = itemInfo.CONTENT
                            Case 21
                                Me.lbl089MEN130F050.Visible = True
                                Me.cmb090MEN130F050.Visible = True
                                Me.lbl091MEN130F050.Visible = True
                                Me.lbl089MEN130F050.Text = itemInfo.CONTENT
                            Case 22
                                Me.lbl092MEN130F050.Visible = True
                                Me.cmb093MEN130F050.Visible = True
                                Me.lbl094MEN130F050.Visible = True
                                Me.lbl092MEN130F050.Text = itemInfo.CONTENT
                            Case 23
                                Me.lbl084MEN130F050.Visible = True
                                Me.txt085MEN130F050.Visible = True
                                Me.lbl084MEN130F050.Text = itemInfo.CONTENT
                            Case 24
                                Me.lbl095MEN130F050.Visible = True
                                Me.txt096MEN130F050.Visible = True
                                Me.lbl095MEN130F050.Text = itemInfo.CONTENT
                            Case 25
                                Me.lbl097MEN130F050.Visible = True
                                Me.txt098MEN130F050.Visible = True
                                Me.lbl097MEN130F050.Text = itemInfo.CONTENT
                            ' This case makes num112MEN110F050 visible, while code 33 makes
                            ' num112MEN130F050 visible. Check which control is meant before moving
                            ' or renaming either one.
                            Case 26
                                Me.lbl109MEN130F050.Visible = True
                                Me.num112MEN110F050.Visible = True
                                Me.lbl109MEN130F050.Text = itemInfo.CONTENT
                            Case 27
                                Me.lbl124MEN130F050.Visible = True
                                Me.txt125MEN130F050.Visible = True
                                Me.lbl124MEN130F050.Text = itemInfo.CONTENT
                            Case 28
                                Me.lbl122MEN130F050.Visible = True
                                Me.txt123MEN130F050.Visible = True
                                Me.lbl122MEN130F050.Text = itemInfo.CONTENT
                            Case 29
                                Me.lbl029MEN130F050.Visible = True
                                Me.num030MEN130F050.Visible = True
                                Me.lbl029MEN130F050.Text = itemInfo.CONTENT
                            Case 30
                                Me.lbl113MEN130F050.Visible = True
                                Me.cmb114MEN130F050.Visible = True
                                Me.lbl115MEN130F050.Visible = True
                                Me.lbl113MEN130F050.Text = itemInfo.CONTENT
                            Case 31
                                Me.lbl116MEN130F050.Visible = True
                                Me.num117MEN130F050.Visible = True
                                Me.lbl118MEN130F050.Visible = True
                                Me.lbl116MEN130F050.Text = itemInfo.CONTENT
                            Case 32
                                Me.lbl119MEN130F050.Visible = True
                                Me.num120MEN130F050.Visible = True
                                Me.lbl121MEN130F050.Visible = True
                                Me.lbl119MEN130F050.Text = itemInfo.CONTENT
                            Case 33
                                Me.lbl111MEN130F050.Visible = True
                                Me.num112MEN130F050.Visible = True
                                Me.lbl111MEN130F050.Text = itemInfo.CONTENT
                            Case 34
                                Me.lbl039MEN130F050.Visible = True
                                Me.txt040MEN130F050.Visible = True
                                Me.lbl039MEN130F050.Text = itemInfo.CONTENT
                            Case 35
                                Me.lbl062MEN130F050.Visible = True
                                Me.cmb063MEN130F050.Visible = True
                                Me.lbl064MEN130F050.Visible = True
                                Me.lbl062MEN130F050.Text = itemInfo.CONTENT
                            Case 36
                                Me.lbl078MEN130F050.Visible = True
                                Me.cmb079MEN130F050.Visible = True
                                Me.lbl080MEN130F050.Visible = True
                                Me.lbl078MEN130F050.Text = itemInfo.CONTENT
                            Case 37
                                Me.lbl102MEN130F050.Visible = True
                                Me.cmb103MEN130F050.Visible = True
                                Me.lbl104MEN130F050.Visible = True
                                Me.lbl102MEN130F050.Text = itemInfo.CONTENT
                            Case 38
                                Me.lbl105MEN130F050.Visible = True
                                Me.num106MEN130F050.Visible = True
                                Me.lbl107MEN130F050.Visible = True
                                Me.btn108MEN130F050.Visible = True
                                Me.lbl105MEN130F050.Text = itemInfo.CONTENT
                            Case 39
                                Me.lbl057MEN130F050.Visible = True
                                Me.cmb058MEN130F050.Visible = True
                                Me.lbl059MEN130F050.Visible = True
                                Me.lbl057MEN130F050.Text = itemInfo.CONTENT
                            ' Case order does not matter because each code matches exactly one
                            ' Case. Codes 46 to 52 are listed out of numeric order and are checked
                            ' the same way as the others.
                            Case 52
                                Me.lbl099MEN130F050.Visible = True
                                Me.cmb100MEN130F050.Visible = True
                                Me.lbl101MEN130F050.Visible = True
                                Me.lbl099MEN130F050.Text = itemInfo.CONTENT
                            Case 51
                                Me.lbl041MEN130F050.Visible = True
                                Me.cmb042MEN130F050.Visible = True
                                Me.lbl043MEN130F050.Visible = True
                                Me.lbl041MEN130F050.Text = itemInfo.CONTENT
                            Case 46
                                Me.lbl004MEN130F050.Visible = True
                                Me.cmb005MEN130F050.Visible = True
                                Me.lbl006MEN130F050.Visible = True
                                Me.lbl004MEN130F050.Text = itemInfo.CONTENT
                            Case 47
                                Me.lbl007MEN130F050.Visible = True
                                Me.cmb008MEN130F050.Visible = True
                                Me.lbl009MEN130F050.Visible = True
                                Me.lbl007MEN130F050.Text = itemInfo.CONTENT
                            Case 48
                                Me.lbl020MEN130F050.Visible = True
                                Me.cmb021MEN130F050.Visible = True
                                Me.lbl022MEN130F050.Visible = True
                                Me.lbl020MEN130F050.Text = itemInfo.CONTENT
                            Case 49
                                Me.lbl023MEN130F050.Visible = True
                                Me.cmb024MEN130F050.Visible = True
                                Me.lbl025MEN130F050.Visible = True
                                Me.lbl023MEN130F050.Text = itemInfo.CONTENT
                            Case 50
                                Me.lbl036MEN130F050.Visible = True
                                Me.cmb037MEN130F050.Visible = True
                                Me.lbl038MEN130F050.Visible = True
                                Me.lbl036MEN130F050.Text = itemInfo.CONTENT
                        End Select
                    End If
                Next
                ' The count is assigned only after the loop finishes. If any row throws part-way
                ' through, no value is returned, and the controls already shown stay visible.
                ret = rec
            End If

        Catch ex As Exception
            ' A bare Throw rethrows the exception with its original stack trace. Nothing is logged
            ' or shown to the user here, so the caller must handle the error.
            Throw
        Finally
            ' Runs on success and on failure. It only clears the local references, and the
            ' controls changed in the loop keep their new state.
            itemInfo = Nothing
            lstInfo = Nothing
        End Try
        ' The result counts enabled rows, not the controls that were made visible.
        Return ret
    End Function
#End Region

#Region "ＤＰＣコード格納"

    ''' <summary>
    ''' Fills the form's dpcInfo array from the DPC rows for the current patient context and returns
    ''' the number of rows read, or 0 when the query returns Nothing. The array must already exist
    ''' with at least 100 elements, because indexes 0 to 99 are written. A row's empty or Nothing
    ''' column never clears a slot, so a slot keeps any value it held before this call unless some
    ''' row supplies a non-empty value for it.
    ''' </summary>
    Private Function getDPCInfo() As Integer
        ' Logs the start at DEBUG level, just as setItemInfo does.
        log(XCM.clsSysMst.logLevel.DEBUG, "getDPCInfo", "ＤＰＣ情報の取得 Start")
        Dim lstInfo As ArrayList = Nothing
        ' This local has the same name as the form's dpcInfo array. Inside this method the bare
        ' name refers to the local row, so the array must always be written as Me.dpcInfo.
        Dim dpcInfo As XSP.datMTI_DPC_DPCINFO = Nothing
        Dim ret As Integer = 0

        Try
            Using dpc As New XSP.clsMTI_DPC()
                ' The patient number, the pHspDate and pDeptCode fields, and the + combination of
                ' pModelYear and pChildNum are passed as the query keys. Whether + adds numbers or
                ' joins strings depends on how those two fields are declared.
                lstInfo = dpc.getDPCInfo(Me.PatientNo _
                                       , Me.pHspDate _
                                       , Me.pDeptCode _
                                       , Me.pModelYear + Me.pChildNum)
            End Using

            ' When the query returns Nothing, ret stays 0 and Me.dpcInfo is left exactly as it
            ' was.
            If Not lstInfo Is Nothing Then
                ' The count is taken before the copy loop, so it reports rows returned, not how
                ' many slots were filled.
                ret = lstInfo.Count
                ' Rows are applied in list order, and for each slot the last non-empty value wins.
                ' Example: row 1 has DPC_001 = "A", and row 2 has DPC_001 empty and DPC_002 = "B".
                ' The result is Me.dpcInfo(0) = "A" and Me.dpcInfo(1) = "B".
                For Each dpcInfo In lstInfo
                    ' Column DPC_nnn always goes to index nnn - 1. String.IsNullOrEmpty skips both
                    ' Nothing and "", but a value made only of spaces is still copied.
                    If Not String.IsNullOrEmpty(dpcInfo.DPC_001) Then Me.dpcInfo(0) = dpcInfo.DPC_001
                    If Not String.IsNullOrEmpty(dpcInfo.DPC_002) Then Me.dpcInfo(1) = dpcInfo.DPC_002
                    If Not String.IsNullOrEmpty(dpcInfo.DPC_003) Then Me.dpcInfo(2) = dpcInfo.DPC_003
                    If Not String.IsNullOrEmpty(dpcInfo.DPC_004) Then Me.dpcInfo(3) = dpcInfo.DPC_004
                    If Not String.IsNullOrEmpty(dpcInfo.DPC_005) Then Me.dpcInfo(4) = dpcInfo.DPC_005
                    If Not String.IsNullOrEmpty(dpcInfo.DPC_006) Then Me.dpcInfo(5) = dpcInfo.DPC_006
                    If Not String.IsNullOrEmpty(dpcInfo.DPC_007) Then Me.dpcInfo(6) = dpcInfo.DPC_007
                    If Not String.IsNullOrEmpty(dpcInfo.DPC_008) Then Me.dpcInfo(7) = dpcInfo.DPC_008
                    If Not String.IsNullOrEmpty(dpcInfo.DPC_009) Then Me.dpcInfo(8) = dpcInfo.DPC_009
                    If Not String.IsNullOrEmpty(dpcInfo.DPC_010) Then Me.dpcInfo(9) = dpcInfo.DPC_010
                    If Not String.IsNullOrEmpty(dpcInfo.DPC_011) Then Me.dpcInfo(10) = dpcInfo.DPC_011
                    If Not String.IsNullOrEmpty(dpcInfo.DPC_012) Then Me.dpcInfo(11) = dpcInfo.DPC_012
                    If Not String.IsNullOrEmpty(dpcInfo.DPC_013) Then Me.dpcInfo(12) = dpcInfo.DPC_013
                    If Not String.IsNullOrEmpty(dpcInfo.DPC_014) Then Me.dpcInfo(13) = dpcInfo.DPC_014
                    If Not String.IsNullOrEmpty(dpcInfo.DPC_015) Then Me.dpcInfo(14) = dpcInfo.DPC_015
                    If Not String.IsNullOrEmpty(dpcInfo.DPC_016) Then Me.dpcInfo(15) = dpcInfo.DPC_016
                    If Not String.IsNullOrEmpty(dpcInfo.DPC_017) Then Me.dpcInfo(16) = dpcInfo.DPC_017
                    If Not String.IsNullOrEmpty(dpcInfo.DPC_018) Then Me.dpcInfo(17) = dpcInfo.DPC_018
                    If Not String.IsNullOrEmpty(dpcInfo.DPC_019) Then Me.dpcInfo(18) = dpcInfo.DPC_019
                    If Not String.IsNullOrEmpty(dpcInfo.DPC_020) Then Me.dpcInfo(19) = dpcInfo.DPC_020
                    If Not String.IsNullOrEmpty(dpcInfo.DPC_021) Then Me.dpcInfo(20) = dpcInfo.DPC_021
                    If Not String.IsNullOrEmpty(dpcInfo.DPC_022) Then Me.dpcInfo(21) = dpcInfo.DPC_022
                    If Not String.IsNullOrEmpty(dpcInfo.DPC_023) Then Me.dpcInfo(22) = dpcInfo.DPC_023
                    If Not String.IsNullOrEmpty(dpcInfo.DPC_024) Then Me.dpcInfo(23) = dpcInfo.DPC_024
                    If Not String.IsNullOrEmpty(dpcInfo.DPC_025) Then Me.dpcInfo(24) = dpcInfo.DPC_025
                    If Not String.IsNullOrEmpty(dpcInfo.DPC_026) Then Me.dpcInfo(25) = dpcInfo.DPC_026
                    If Not String.IsNullOrEmpty(dpcInfo.DPC_027) Then Me.dpcInfo(26) = dpcInfo.DPC_027
                    If Not String.IsNullOrEmpty(dpcInfo.DPC_028) Then Me.dpcInfo(27) = dpcInfo.DPC_028
                    If Not String.IsNullOrEmpty(dpcInfo.DPC_029) Then Me.dpcInfo(28) = dpcInfo.DPC_029
                    If Not String.IsNullOrEmpty(dpcInfo.DPC_030) Then Me.dpcInfo(29) = dpcInfo.DPC_030
                    If Not String.IsNullOrEmpty(dpcInfo.DPC_031) Then Me.dpcInfo(30) = dpcInfo.DPC_031
                    If Not String.IsNullOrEmpty(dpcInfo.DPC_032) Then Me.dpcInfo(31) = dpcInfo.DPC_032
                    If Not String.IsNullOrEmpty(dpcInfo.DPC_033) Then Me.dpcInfo(32) = dpcInfo.DPC_033
                    If Not String.IsNullOrEmpty(dpcInfo.DPC_034) Then Me.dpcInfo(33) = dpcInfo.DPC_034
                    If Not String.IsNullOrEmpty(dpcInfo.DPC_035) Then Me.dpcInfo(34) = dpcInfo.DPC_035
                    If Not String.IsNullOrEmpty(dpcInfo.DPC_036) Then Me.dpcInfo(35) = dpcInfo.DPC_036
                    If Not String.IsNullOrEmpty(dpcInfo.DPC_037) Then Me.dpcInfo(36) = dpcInfo.DPC_037
                    If Not String.IsNullOrEmpty(dpcInfo.DPC_038) Then Me.dpcInfo(37) = dpcInfo.DPC_038
                    If Not String.IsNullOrEmpty(dpcInfo.DPC_039) Then Me.dpcInfo(38) = dpcInfo.DPC_039
                    If Not String.IsNullOrEmpty(dpcInfo.DPC_040) Then Me.dpcInfo(39) = dpcInfo.DPC_040
                    If Not String.IsNullOrEmpty(dpcInfo.DPC_041) Then Me.dpcInfo(40) = dpcInfo.DPC_041
                    If Not String.IsNullOrEmpty(dpcInfo.DPC_042) Then Me.dpcInfo(41) = dpcInfo.DPC_042
                    If Not String.IsNullOrEmpty(dpcInfo.DPC_043) Then Me.dpcInfo(42) = dpcInfo.DPC_043
                    If Not String.IsNullOrEmpty(dpcInfo.DPC_044) Then Me.dpcInfo(43) = dpcInfo.DPC_044
                    If Not String.IsNullOrEmpty(dpcInfo.DPC_045) Then Me.dpcInfo(44) = dpcInfo.DPC_045
                    If Not String.IsNullOrEmpty(dpcInfo.DPC_046) Then Me.dpcInfo(45) = dpcInfo.DPC_046
                    If Not String.IsNullOrEmpty(dpcInfo.DPC_047) Then Me.dpcInfo(46) = dpcInfo.DPC_047
                    If Not String.IsNullOrEmpty(dpcInfo.DPC_048) Then Me.dpcInfo(47) = dpcInfo.DPC_048
                    If Not String.IsNullOrEmpty(dpcInfo.DPC_049) Then Me.dpcInfo(48) = dpcInfo.DPC_049
                    ' The same one-to-one mapping continues to the end: DPC_050 goes to index 49,
                    ' and the last line writes DPC_100 to index 99.
                    If Not String.IsNullOrEmpty(dpcInfo.DPC_050) Then Me.dpcInfo(49) = dpcInfo.DPC_050
                    If Not String.IsNullOrEmpty(dpcInfo.DPC_051) Then Me.dpcInfo(50) = dpcInfo.DPC_051
                    If Not String.IsNullOrEmpty(dpcInfo.DPC_052) Then Me.dpcInfo(51) = dpcInfo.DPC_052
                    If Not String.IsNullOrEmpty(dpcInfo.DPC_053) Then Me.dpcInfo(52) = dpcInfo.DPC_053
                    If Not String.IsNullOrEmpty(dpcInfo.DPC_054) Then Me.dpcInfo(53) = dpcInfo.DPC_054
                    If Not String.IsNullOrEmpty(dpcInfo.DPC_055) Then Me.dpcInfo(54) = dpcInfo.DPC_055
                    If Not String.IsNullOrEmpty(dpcInfo.DPC_056) Then Me.dpcInfo(55) = dpcInfo.DPC_056
                    If Not String.IsNullOrEmpty(dpcInfo.DPC_057) Then Me.dpcInfo(56) = dpcInfo.DPC_057
                    If Not String.IsNullOrEmpty(dpcInfo.DPC_058) Then Me.dpcInfo(57) = dpcInfo.DPC_058
                    If Not String.IsNullOrEmpty(dpcInfo.DPC_059) Then Me.dpcInfo(58) = dpcInfo.DPC_059
                    If Not String.IsNullOrEmpty(dpcInfo.DPC_060) Then Me.dpcInfo(59) = dpcInfo.DPC_060
                    If Not String.IsNullOrEmpty(dpcInfo.DPC_061) Then Me.dpcInfo(60) = dpcInfo.DPC_061
                    If Not String.IsNullOrEmpty(dpcInfo.DPC_062) Then Me.dpcInfo(61) = dpcInfo.DPC_062
                    If Not String.IsNullOrEmpty(dpcInfo.DPC_063) Then Me.dpcInfo(62) = dpcInfo.DPC_063
                    If Not String.IsNullOrEmpty(dpcInfo.DPC_064) Then Me.dpcInfo(63) = dpcInfo.DPC_064
                    If Not String.IsNullOrEmpty(dpcInfo.DPC_065) Then Me.dpcInfo(64) = dpcInfo.DPC_065
                    If Not String.IsNullOrEmpty(dpcInfo.DPC_066) Then Me.dpcInfo(65) = dpcInfo.DPC_066
                    If Not String.IsNullOrEmpty(dpcInfo.DPC_067) Then Me.dpcInfo(66) = dpcInfo.DPC_067
                    If Not String.IsNullOrEmpty(dpcInfo.DPC_068) Then Me.dpcInfo(67) = dpcInfo.DPC_068
                    If Not String.IsNullOrEmpty(dpcInfo.DPC_069) Then Me.dpcInfo(68) = dpcInfo.DPC_069
                    If Not String.IsNullOrEmpty(dpcInfo.DPC_070) Then Me.dpcInfo(69) = dpcInfo.DPC_070
                    If Not String.IsNullOrEmpty(dpcInfo.DPC_071) Then Me.dpcInfo(70) = dpcInfo.DPC_071
                    If Not String.IsNullOrEmpty(dpcInfo.DPC_072) Then Me.dpcInfo(71) = dpcInfo.DPC_072
                    If Not String.IsNullOrEmpty(dpcInfo.DPC_073) Then Me.dpcInfo(72) = dpcInfo.DPC_073
                    If Not String.IsNullOrEmpty(dpcInfo.DPC_074) Then Me.dpcInfo(73) = dpcInfo.DPC_074
                    If Not String.IsNullOrEmpty(dpcInfo.DPC_075) Then Me.dpcInfo(74) = dpcInfo.DPC_075
                    If Not String.IsNullOrEmpty(dpcInfo.DPC_076) Then Me.dpcInfo(75) = dpcInfo.DPC_076
                    If Not String.IsNullOrEmpty(dpcInfo.DPC_077) Then Me.dpcInfo(76) = dpcInfo.DPC_077
                    If Not String.IsNullOrEmpty(dpcInfo.DPC_078) Then Me.dpcInfo(77) = dpcInfo.DPC_078
                    If Not String.IsNullOrEmpty(dpcInfo.DPC_079) Then Me.dpcInfo(78) = dpcInfo.DPC_079
                    If Not String.IsNullOrEmpty(dpcInfo.DPC_080) Then Me.dpcInfo(79) = dpcInfo.DPC_080
                    If Not String.IsNullOrEmpty(dpcInfo.DPC_081) Then Me.dpcInfo(80) = dpcInfo.DPC_081
                    If Not String.IsNullOrEmpty(dpcInfo.DPC_082) Then Me.dpcInfo(81) = dpcInfo.DPC_082
                    If Not String.IsNullOrEmpty(dpcInfo.DPC_083) Then Me.dpcInfo(82) = dpcInfo.DPC_083
                    If Not String.IsNullOrEmpty(dpcInfo.DPC_084) Then Me.dpcInfo(83) = dpcInfo.DPC_084
                    If Not String.IsNullOrEmpty(dpcInfo.DPC_085) Then Me.dpcInfo(84) = dpcInfo.DPC_085
                    If Not String.IsNullOrEmpty(dpcInfo.DPC_086) Then Me.dpcInfo(85) = dpcInfo.DPC_086
                    If Not String.IsNullOrEmpty(dpcInfo.DPC_087) Then Me.dpcInfo(86) = dpcInfo.DPC_087
                    If Not String.IsNullOrEmpty(dpcInfo.DPC_088) Then Me.dpcInfo(87) = dpcInfo.DPC_088
                    If Not String.IsNullOrEmpty(dpcInfo.DPC_089) Then Me.dpcInfo(88) = dpcInfo.DPC_089
                    If Not String.IsNullOrEmpty(dpcInfo.DPC_090) Then Me.dpcInfo(89) = dpcInfo.DPC_090
                    If Not String.IsNullOrEmpty(dpcInfo.DPC_091) Then Me.dpcInfo(90) = dpcInfo.DPC_091
                    If Not String.IsNullOrEmpty(dpcInfo.DPC_092) Then Me.dpcInfo(91) = dpcInfo.DPC_092
                    If Not String.IsNullOrEmpty(dpcInfo.DPC_093) Then Me.dpcInfo(92) = dpcInfo.DPC_093
                    If Not String.IsNullOrEmpty(dpcInfo.DPC_094) Then Me.dpcInfo(93) = dpcInfo.DPC_094
                    If Not String.IsNullOrEmpty(dpcInfo.DPC_095) Then Me.dpcInfo(94) = dpcInfo.DPC_095
                    If Not String.IsNullOrEmpty(dpcInfo.DPC_096) Then Me.dpcInfo(95) = dpcInfo.DPC_096
                    If Not String.IsNullOrEmpty(dpcInfo.DPC_097) Then Me.dpcInfo(96) = dpcInfo.DPC_097
                    If Not String.IsNullOrEmpty(dpcInfo.DPC_098) Then Me.dpcInfo(97) = dpcInfo.DPC_098
                    If Not String.IsNullOrEmpty(dpcInfo.DPC_099) Then Me.dpcInfo(98) = dpcInfo.DPC_099
                    ' DPC_100 fills the highest index written. If the array has fewer than 100
                    ' elements, this line or an earlier one throws IndexOutOfRangeException, which
                    ' the Catch below rethrows.
                    If Not String.IsNullOrEmpty(dpcInfo.DPC_100) Then Me.dpcInfo(99) = dpcInfo.DPC_100
                Next
            End If
        Catch ex As Exception
            ' The exception is rethrown unchanged. Slots already written before the failure keep
            ' their new values, so Me.dpcInfo may hold a mix of old and new data.
            Throw
        Finally
            ' Only the local references are cleared. Me.dpcInfo keeps every value copied into it.
            dpcInfo = Nothing
            lstInfo = Nothing
        End Try
        ' Zero means either that the query returned Nothing or that it returned an empty list. A
        ' non-zero result does not guarantee that any slot was set, because every column in every
        ' row may be empty.
        Return ret
    End Function

#End Region

End Class
