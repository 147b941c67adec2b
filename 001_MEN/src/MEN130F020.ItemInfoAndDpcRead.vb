' Shows and captions the entry controls of the MEN130F020 form, and loads stored per-record values
' into the class's dpcInfo array. Both functions follow the same path. Each opens a clsMTI_DPC
' inside Using, so it is disposed before any result is processed, then walks the returned
' ArrayList row by row and returns a count. setItemInfo reads item definitions and only ever turns
' controls visible. getDPCInfo reads rows selected by PatientNo, pHspDate, pDeptCode and the
' joined pModelYear and pChildNum, and overwrites dpcInfo slots. Both write a Trace log entry
' first and pass any exception up unchanged.
Imports XCM
Imports XSP

Partial Public Class MEN130F020
    Inherits MEN000F030

#Region "項目設定"
    ''' <summary>
    ''' 項目設定
    ''' </summary>
    Private Function setItemInfo() As Integer

        ' Turns item definitions into visible controls. Each row with a non-zero INPUT_FLG is
        ' counted, and its S_ITM_CD picks a fixed group of controls: a caption label or button, a
        ' value control and, for some codes, a unit label. That group is made visible, and the
        ' caption's Text is taken from CONTENT. Returns the number of rows with a non-zero
        ' INPUT_FLG, or 0 when the query yields Nothing. No control is hidden here, so anything
        ' already visible before the call stays visible.
        log(clsSysMst.logLevel.Trace, "setItemInfo", "項目設定 Start")

        ' Stays 0 unless the query returns a list; an empty list also yields 0 because the loop
        ' never runs.
        Dim result As Integer = 0
        ' Holds the rows from the item-definition query; it may be Nothing, which the check below
        ' handles.
        Dim sqlMTI_DPCReturn As ArrayList '実行結果

        ' Declared before the Try so the For Each can reuse it as its loop variable and the
        ' Finally block can release it.
        Dim sqlMTI_DPC_info As datMTI_DPC_DPCITEMINFO = Nothing
        ' Counts flagged rows, not controls shown: a flagged row whose S_ITM_CD matches no Case
        ' still adds 1.
        Dim setCount As Integer = 0

        Try

            ' The Using block ends before the rows are read, so the returned list is used only
            ' after its clsMTI_DPC instance has been disposed.
            Using sqlDpcItm As New clsMTI_DPC

                ' The query is chosen by the Enum_SqlNo value alone; no patient or record key is
                ' passed here, unlike the call in getDPCInfo.
                sqlMTI_DPCReturn = sqlDpcItm.getDPCItemInfo(sqlMTI_DPC.Enum_SqlNo.getDPCItemInfo)

            End Using

            ' A Nothing result skips the loop and leaves result at 0, the same value returned when
            ' every row has INPUT_FLG 0.
            If sqlMTI_DPCReturn IsNot Nothing Then

                ' Each ArrayList element is converted to datMTI_DPC_DPCITEMINFO as it is taken; an
                ' element of another type raises InvalidCastException, which the Catch rethrows.
                For Each sqlMTI_DPC_info In sqlMTI_DPCReturn

                    ' Only rows with a non-zero INPUT_FLG are shown or counted. For example, three
                    ' rows flagged 1, 0 and 1 give a count of 2 and leave the second row's
                    ' controls untouched.
                    If sqlMTI_DPC_info.INPUT_FLG <> 0 Then

                        ' Incremented before the Select Case, so the count includes codes outside
                        ' 1 to 54 and counts a repeated S_ITM_CD each time it appears.
                        setCount += 1
                        ' Each S_ITM_CD from 1 to 54 owns its own controls. A repeated code reuses
                        ' the same controls, so the CONTENT of the last such row is the caption
                        ' that remains. Example: a flagged row with S_ITM_CD 9 and CONTENT "X"
                        ' shows lbl037MEN130F020 with text "X", plus cmb038MEN130F020 and
                        ' lbl039MEN130F020.
                        Select Case sqlMTI_DPC_info.S_ITM_CD

                            ' Code 1 shows three controls: the caption label, cmb020MEN130F020 for
                            ' the value, and lbl021MEN130F020, whose text is left as it already
                            ' is. Only the caption's Text is replaced.
                            Case 1
                                lbl019MEN130F020.Visible = True              '項目名
                                cmb020MEN130F020.Visible = True        '値
                                lbl021MEN130F020.Visible = True        '単位
                                lbl019MEN130F020.Text = sqlMTI_DPC_info.CONTENT
                            Case 2
                                lbl022MEN130F020.Visible = True              '項目名
                                num023MEN130F020.Visible = True        '値
                                lbl024MEN130F020.Visible = True        '単位
                                lbl022MEN130F020.Text = sqlMTI_DPC_info.CONTENT
                            ' Codes 3 and 4 have no unit label, so only two controls are made
                            ' visible.
                            Case 3
                                lbl025MEN130F020.Visible = True              '項目名
                                num026MEN130F020.Visible = True        '値
                                lbl025MEN130F020.Text = sqlMTI_DPC_info.CONTENT
                            Case 4
                                lbl027MEN130F020.Visible = True              '項目名
                                num028MEN130F020.Visible = True        '値
                                lbl027MEN130F020.Text = sqlMTI_DPC_info.CONTENT
                            Case 5
                                lbl029MEN130F020.Visible = True              '項目名
                                txt030MEN130F020.Visible = True        '値
                                lbl029MEN130F020.Text = sqlMTI_DPC_info.CONTENT
                            Case 6
                                lbl031MEN130F020.Visible = True              '項目名
                                txt032MEN130F020.Visible = True        '値
                                lbl031MEN130F020.Text = sqlMTI_DPC_info.CONTENT
                            Case 7
                                ' For codes 7 and 8 the caption is carried by a button,
                                ' btn033MEN130F020 or btn035MEN130F020, so CONTENT becomes the
                                ' button's Text rather than a label's.
                                btn033MEN130F020.Visible = True              '項目名
                                txt034MEN130F020.Visible = True        '値
                                btn033MEN130F020.Text = sqlMTI_DPC_info.CONTENT
                            Case 8
                                btn035MEN130F020.Visible = True              '項目名
                                txt036MEN130F020.Visible = True        '値
                                btn035MEN130F020.Text = sqlMTI_DPC_info.CONTENT
                            ' Codes 9 through 20 pair a caption label with a cmb value control.
                            ' Codes 9, 10 and 15 to 20 also show a unit label, while 11 to 14 do
                            ' not.
                            Case 9
                                lbl037MEN130F020.Visible = True              '項目名
                                cmb038MEN130F020.Visible = True        '項目の値
                                lbl039MEN130F020.Visible = True        '単位
                                lbl037MEN130F020.Text = sqlMTI_DPC_info.CONTENT
                            Case 10
                                lbl040MEN130F020.Visible = True              '項目名
                                cmb041MEN130F020.Visible = True        '項目の値
                                lbl042MEN130F020.Visible = True        '単位
                                lbl040MEN130F020.Text = sqlMTI_DPC_info.CONTENT
                            Case 11
                                lbl043MEN130F020.Visible = True              '項目名
                                cmb044MEN130F020.Visible = True        '項目の値
                                lbl043MEN130F020.Text = sqlMTI_DPC_info.CONTENT
                            Case 12
                                lbl045MEN130F020.Visible = True              '項目名
                                cmb046MEN130F020.Visible = True        '項目の値
                                lbl045MEN130F020.Text = sqlMTI_DPC_info.CONTENT
                            Case 13
                                lbl047MEN130F020.Visible = True              '項目名
                                cmb048MEN130F020.Visible = True        '項目の値
                                lbl047MEN130F020.Text = sqlMTI_DPC_info.CONTENT
                            Case 14
                                lbl049MEN130F020.Visible = True              '項目名
                                cmb050MEN130F020.Visible = True        '項目の値
                                lbl049MEN130F020.Text = sqlMTI_DPC_info.CONTENT
                            Case 15
                                lbl051MEN130F020.Visible = True              '項目名
                                cmb052MEN130F020.Visible = True        '項目の値
                                lbl053MEN130F020.Visible = True        '単位
                                lbl051MEN130F020.Text = sqlMTI_DPC_info.CONTENT
                            Case 16
                                lbl054MEN130F020.Visible = True              '項目名
                                cmb055MEN130F020.Visible = True        '項目の値
                                lbl056MEN130F020.Visible = True        '単位
                                lbl054MEN130F020.Text = sqlMTI_DPC_info.CONTENT
                            Case 17
                                lbl057MEN130F020.Visible = True              '項目名
                                cmb058MEN130F020.Visible = True        '項目の値
                                lbl059MEN130F020.Visible = True        '単位
                                lbl057MEN130F020.Text = sqlMTI_DPC_info.CONTENT
                            Case 18
                                lbl060MEN130F020.Visible = True              '項目名
                                cmb061MEN130F020.Visible = True        '項目の値
                                lbl062MEN130F020.Visible = True        '単位
                                lbl060MEN130F020.Text = sqlMTI_DPC_info.CONTENT
                            Case 19
                                lbl063MEN130F020.Visible = True              '項目名
                                cmb064MEN130F020.Visible = True        '項目の値
                                lbl065MEN130F020.Visible = True        '単位
                                lbl063MEN130F020.Text = sqlMTI_DPC_info.CONTENT
                            Case 20
                                lbl066MEN130F020.Visible = True              '項目名
                                cmb067MEN130F020.Visible = True        '項目の値
                                lbl068MEN130F020.Visible = True        '単位
                                lbl066MEN130F020.Text = sqlMTI_DPC_info.CONTENT
                            ' Codes 21 and 22 show a txt value control with no unit label.
                            Case 21
                                lbl069MEN130F020.Visible = True              '項目名
                                txt070MEN130F020.Visible = True        '項目の値
                                lbl069MEN130F020.Text = sqlMTI_DPC_info.CONTENT
                            Case 22
                                lbl071MEN130F020.Visible = True              '項目名
                                txt072MEN130F020.Visible = True        '項目の値
                                lbl071MEN130F020.Text = sqlMTI_DPC_info.CONTENT
                            Case 23
                                lbl073MEN130F020.Visible = True              '項目名
                                cmb074MEN130F020.Visible = True        '項目の値
                                lbl075MEN130F020.Visible = True        '単位
                                lbl073MEN130F020.Text = sqlMTI_DPC_info.CONTENT
                            Case 24
                                lbl076MEN130F020.Visible = True              '項目名
                                cmb077MEN130F020.Visible = True        '項目の値
                                lbl076MEN130F020.Text = sqlMTI_DPC_info.CONTENT
                            Case 25
                                lbl078MEN130F020.Visible = True              '項目名
                                cmb079MEN130F020.Visible = True        '項目の値
                                lbl078MEN130F020.Text = sqlMTI_DPC_info.CONTENT
                            Case 26
                                lbl080MEN130F020.Visible = True              '項目名
                                num081MEN130F020.Visible = True        '項目の値
                                lbl080MEN130F020.Text = sqlMTI_DPC_info.CONTENT
                            ' Codes 27 and 28, like 5, 6, 21, 22, 42 and 44, take their value in a
                            ' txt control and show no unit label.
                            Case 27
                                lbl082MEN130F020.Visible = True              '項目名
                                txt083MEN130F020.Visible = True        '項目の値
                                lbl082MEN130F020.Text = sqlMTI_DPC_info.CONTENT
                            Case 28
                                lbl084MEN130F020.Visible = True              '項目名
                                txt085MEN130F020.Visible = True        '項目の値
                                lbl084MEN130F020.Text = sqlMTI_DPC_info.CONTENT
                            ' Codes 29 and 30 show a num value control together with a unit label,
                            ' the same layout used by codes 2, 38, 39, 45 and 46.
                            Case 29
                                lbl086MEN130F020.Visible = True              '項目名
                                num087MEN130F020.Visible = True        '項目の値
                                lbl088MEN130F020.Visible = True        '単位
                                lbl086MEN130F020.Text = sqlMTI_DPC_info.CONTENT
                            Case 30
                                lbl089MEN130F020.Visible = True              '項目名
                                num090MEN130F020.Visible = True        '項目の値
                                lbl091MEN130F020.Visible = True        '単位
                                lbl089MEN130F020.Text = sqlMTI_DPC_info.CONTENT
                            Case 31
                                lbl092MEN130F020.Visible = True              '項目名
                                cmb093MEN130F020.Visible = True        '項目の値
                                lbl094MEN130F020.Visible = True        '単位
                                lbl092MEN130F020.Text = sqlMTI_DPC_info.CONTENT
                            Case 32
                                lbl095MEN130F020.Visible = True              '項目名
                                cmb096MEN130F020.Visible = True        '項目の値
                                lbl097MEN130F020.Visible = True        '単位
                                lbl095MEN130F020.Text = sqlMTI_DPC_info.CONTENT
                            Case 33
                                lbl098MEN130F020.Visible = True              '項目名
                                cmb099MEN130F020.Visible = True        '項目の値
                                lbl100MEN130F020.Visible = True        '単位
                                lbl098MEN130F020.Text = sqlMTI_DPC_info.CONTENT
                            Case 34
                                lbl101MEN130F020.Visible = True              '項目名
                                cmb102MEN130F020.Visible = True        '項目の値
                                lbl103MEN130F020.Visible = True        '単位
                                lbl101MEN130F020.Text = sqlMTI_DPC_info.CONTENT
                            Case 35
                                lbl104MEN130F020.Visible = True              '項目名
                                cmb105MEN130F020.Visible = True        '項目の値
                                lbl106MEN130F020.Visible = True        '単位
                                lbl104MEN130F020.Text = sqlMTI_DPC_info.CONTENT
                            ' Code 36 has no unit label, although its neighbours 35 and 37 do.
                            Case 36
                                lbl107MEN130F020.Visible = True              '項目名
                                num108MEN130F020.Visible = True          '項目の値
                                lbl107MEN130F020.Text = sqlMTI_DPC_info.CONTENT
                            Case 37
                                lbl109MEN130F020.Visible = True              '項目名
                                cmb110MEN130F020.Visible = True        '項目の値
                                lbl111MEN130F020.Visible = True        '単位
                                lbl109MEN130F020.Text = sqlMTI_DPC_info.CONTENT
                            Case 38
                                lbl112MEN130F020.Visible = True              '項目名
                                num113MEN130F020.Visible = True        '項目の値
                                lbl114MEN130F020.Visible = True        '単位
                                lbl112MEN130F020.Text = sqlMTI_DPC_info.CONTENT
                            Case 39
                                lbl115MEN130F020.Visible = True              '項目名
                                num116MEN130F020.Visible = True        '項目の値
                                lbl117MEN130F020.Visible = True        '単位
                                lbl115MEN130F020.Text = sqlMTI_DPC_info.CONTENT
                            Case 40
                                lbl118MEN130F020.Visible = True              '項目名
                                num119MEN130F020.Visible = True        '項目の値
                                lbl118MEN130F020.Text = sqlMTI_DPC_info.CONTENT
                            ' Code 41 uses lbl123MEN130F020 and num124MEN130F020; the control
                            ' numbers used in this method go from 119 straight to 123 here.
                            Case 41
                                lbl123MEN130F020.Visible = True              '項目名
                                num124MEN130F020.Visible = True        'num項目の値
                                lbl123MEN130F020.Text = sqlMTI_DPC_info.CONTENT
                            Case 42
                                lbl125MEN130F020.Visible = True              '項目名
                                txt126MEN130F020.Visible = True        '項目の値
                                lbl125MEN130F020.Text = sqlMTI_DPC_info.CONTENT
                            Case 43
                                lbl127MEN130F020.Visible = True              '項目名
                                cmb128MEN130F020.Visible = True        '項目の値
                                lbl129MEN130F020.Visible = True        '単位
                                lbl127MEN130F020.Text = sqlMTI_DPC_info.CONTENT
                            Case 44
                                lbl130MEN130F020.Visible = True              '項目名
                                txt131MEN130F020.Visible = True        '項目の値
                                lbl130MEN130F020.Text = sqlMTI_DPC_info.CONTENT
                            Case 45
                                lbl132MEN130F020.Visible = True              '項目名
                                num133MEN130F020.Visible = True        '項目の値
                                lbl134MEN130F020.Visible = True        '単位
                                lbl132MEN130F020.Text = sqlMTI_DPC_info.CONTENT
                            Case 46
                                lbl135MEN130F020.Visible = True              '項目名
                                num136MEN130F020.Visible = True        '項目の値
                                lbl137MEN130F020.Visible = True        '単位
                                lbl135MEN130F020.Text = sqlMTI_DPC_info.CONTENT
                            ' Codes 47 to 52 each show only a caption label and a cmb value
                            ' control.
                            Case 47
                                lbl138MEN130F020.Visible = True              '項目名
                                cmb139MEN130F020.Visible = True        '項目の値
                                lbl138MEN130F020.Text = sqlMTI_DPC_info.CONTENT
                            Case 48
                                lbl140MEN130F020.Visible = True              '項目名
                                cmb141MEN130F020.Visible = True        '項目の値
                                lbl140MEN130F020.Text = sqlMTI_DPC_info.CONTENT
                            Case 49
                                lbl142MEN130F020.Visible = True              '項目名
                                cmb143MEN130F020.Visible = True        '項目の値
                                lbl142MEN130F020.Text = sqlMTI_DPC_info.CONTENT
                            Case 50
                                lbl144MEN130F020.Visible = True              '項目名
                                cmb145MEN130F020.Visible = True        '項目の値
                                lbl144MEN130F020.Text = sqlMTI_DPC_info.CONTENT
                            Case 51
                                lbl146MEN130F020.Visible = True              '項目名
                                cmb147MEN130F020.Visible = True        '項目の値
                                lbl146MEN130F020.Text = sqlMTI_DPC_info.CONTENT
                            Case 52
                                lbl148MEN130F020.Visible = True              '項目名
                                cmb149MEN130F020.Visible = True        '項目の値
                                lbl148MEN130F020.Text = sqlMTI_DPC_info.CONTENT
                            ' Codes 53 and 54 use the same layout as codes 31 to 35: caption, cmb
                            ' value and unit label.
                            Case 53
                                lbl150MEN130F020.Visible = True              '項目名
                                cmb151MEN130F020.Visible = True        '項目の値
                                lbl152MEN130F020.Visible = True        '単位
                                lbl150MEN130F020.Text = sqlMTI_DPC_info.CONTENT
                            ' Code 54 is the highest code handled. Any larger S_ITM_CD falls
                            ' through the Select Case with no control changed, though it has
                            ' already been counted.
                            Case 54
                                lbl153MEN130F020.Visible = True              '項目名
                                cmb154MEN130F020.Visible = True        '項目の値
                                lbl155MEN130F020.Visible = True        '単位
                                lbl153MEN130F020.Text = sqlMTI_DPC_info.CONTENT
                        End Select

                    End If

                Next

                ' Assigned only inside the Nothing check, after every row has been processed.
                result = setCount

            End If

        Catch ex As Exception
            ' Rethrows with the original stack trace. The Finally block still runs, and control
            ' changes made before the failure are not undone.
            Throw
        Finally
            ' Only the local references are cleared; the controls and their captions set above are
            ' kept.
            sqlMTI_DPC_info = Nothing
            sqlMTI_DPCReturn = Nothing
        End Try

        ' Returns 0 or the count of flagged rows; the value does not reveal which codes were
        ' actually shown.
        Return result

    End Function
#End Region

#Region "ＤＰＣ情報の取得"

    ''' <summary>
    ''' Loads the stored values for the current record into dpcInfo. DPC_001 to DPC_100 of each
    ''' returned row go to dpcInfo(0) to dpcInfo(99), the index being the field number minus one,
    ''' and only when the field is neither Nothing nor empty. Returns the number of rows returned,
    ''' or 0 when the query yields Nothing. dpcInfo must already accept indexes 0 to 99. It is never
    ''' cleared here, so slots whose fields are empty keep whatever they held before the call.
    ''' </summary>
    Private Function getDPCInfo() As Integer

        ' Logs on entry only; no matching end entry is written on success or on failure.
        log(clsSysMst.logLevel.Trace, "getDPCInfo", "ＤＰＣ情報の取得 Start")

        ' Stays 0 when the query returns Nothing; otherwise it becomes the row count, even if
        ' every field of every row is empty.
        Dim result As Integer = 0
        Dim sqlMTI_DPCReturn As ArrayList '実行結果

        ' Declared before the Try so the Finally block can release it after the loop has reused it
        ' for each row.
        Dim sqlMTI_DPC_info As datMTI_DPC_DPCINFO = Nothing

        Try

            ' The instance is disposed as soon as the rows are fetched, before any of them are
            ' copied.
            Using sqlMTIDPC As New clsMTI_DPC

                ' The fourth argument joins pModelYear and pChildNum with & and no separator, so
                ' values "12" and "3" are passed as "123".
                sqlMTI_DPCReturn = sqlMTIDPC.getDPCInfo(PatientNo, pHspDate, pDeptCode, pModelYear & pChildNum)

            End Using

            ' A Nothing result leaves dpcInfo exactly as it was and returns 0.
            If sqlMTI_DPCReturn IsNot Nothing Then

                ' Set before the loop, so it counts rows returned rather than fields copied.
                result = sqlMTI_DPCReturn.Count
                ' Rows are applied in list order, so for each slot the last row with a non-empty
                ' value wins. Example: row 1 has DPC_001 "A" and DPC_002 empty, and row 2 has
                ' DPC_001 empty and DPC_002 "B". Afterwards dpcInfo(0) is "A", dpcInfo(1) is "B",
                ' and the result is 2.
                For Each sqlMTI_DPC_info In sqlMTI_DPCReturn

                    ' String.IsNullOrEmpty treats Nothing and a zero-length string alike, so an
                    ' empty field never blanks out a value already in the slot. A field holding
                    ' only spaces is not empty and is copied.
                    If Not String.IsNullOrEmpty(sqlMTI_DPC_info.DPC_001) Then dpcInfo(0) = sqlMTI_DPC_info.DPC_001
                    If Not String.IsNullOrEmpty(sqlMTI_DPC_info.DPC_002) Then dpcInfo(1) = sqlMTI_DPC_info.DPC_002
                    If Not String.IsNullOrEmpty(sqlMTI_DPC_info.DPC_003) Then dpcInfo(2) = sqlMTI_DPC_info.DPC_003
                    If Not String.IsNullOrEmpty(sqlMTI_DPC_info.DPC_004) Then dpcInfo(3) = sqlMTI_DPC_info.DPC_004
                    If Not String.IsNullOrEmpty(sqlMTI_DPC_info.DPC_005) Then dpcInfo(4) = sqlMTI_DPC_info.DPC_005
                    If Not String.IsNullOrEmpty(sqlMTI_DPC_info.DPC_006) Then dpcInfo(5) = sqlMTI_DPC_info.DPC_006
                    If Not String.IsNullOrEmpty(sqlMTI_DPC_info.DPC_007) Then dpcInfo(6) = sqlMTI_DPC_info.DPC_007
                    If Not String.IsNullOrEmpty(sqlMTI_DPC_info.DPC_008) Then dpcInfo(7) = sqlMTI_DPC_info.DPC_008
                    If Not String.IsNullOrEmpty(sqlMTI_DPC_info.DPC_009) Then dpcInfo(8) = sqlMTI_DPC_info.DPC_009
                    If Not String.IsNullOrEmpty(sqlMTI_DPC_info.DPC_010) Then dpcInfo(9) = sqlMTI_DPC_info.DPC_010
                    If Not String.IsNullOrEmpty(sqlMTI_DPC_info.DPC_011) Then dpcInfo(10) = sqlMTI_DPC_info.DPC_011
                    If Not String.IsNullOrEmpty(sqlMTI_DPC_info.DPC_012) Then dpcInfo(11) = sqlMTI_DPC_info.DPC_012
                    If Not String.IsNullOrEmpty(sqlMTI_DPC_info.DPC_013) Then dpcInfo(12) = sqlMTI_DPC_info.DPC_013
                    If Not String.IsNullOrEmpty(sqlMTI_DPC_info.DPC_014) Then dpcInfo(13) = sqlMTI_DPC_info.DPC_014
                    If Not String.IsNullOrEmpty(sqlMTI_DPC_info.DPC_015) Then dpcInfo(14) = sqlMTI_DPC_info.DPC_015
                    If Not String.IsNullOrEmpty(sqlMTI_DPC_info.DPC_016) Then dpcInfo(15) = sqlMTI_DPC_info.DPC_016
                    If Not String.IsNullOrEmpty(sqlMTI_DPC_info.DPC_017) Then dpcInfo(16) = sqlMTI_DPC_info.DPC_017
                    If Not String.IsNullOrEmpty(sqlMTI_DPC_info.DPC_018) Then dpcInfo(17) = sqlMTI_DPC_info.DPC_018
                    If Not String.IsNullOrEmpty(sqlMTI_DPC_info.DPC_019) Then dpcInfo(18) = sqlMTI_DPC_info.DPC_019
                    If Not String.IsNullOrEmpty(sqlMTI_DPC_info.DPC_020) Then dpcInfo(19) = sqlMTI_DPC_info.DPC_020
                    If Not String.IsNullOrEmpty(sqlMTI_DPC_info.DPC_021) Then dpcInfo(20) = sqlMTI_DPC_info.DPC_021
                    If Not String.IsNullOrEmpty(sqlMTI_DPC_info.DPC_022) Then dpcInfo(21) = sqlMTI_DPC_info.DPC_022
                    If Not String.IsNullOrEmpty(sqlMTI_DPC_info.DPC_023) Then dpcInfo(22) = sqlMTI_DPC_info.DPC_023
                    If Not String.IsNullOrEmpty(sqlMTI_DPC_info.DPC_024) Then dpcInfo(23) = sqlMTI_DPC_info.DPC_024
                    If Not String.IsNullOrEmpty(sqlMTI_DPC_info.DPC_025) Then dpcInfo(24) = sqlMTI_DPC_info.DPC_025
                    If Not String.IsNullOrEmpty(sqlMTI_DPC_info.DPC_026) Then dpcInfo(25) = sqlMTI_DPC_info.DPC_026
                    If Not String.IsNullOrEmpty(sqlMTI_DPC_info.DPC_027) Then dpcInfo(26) = sqlMTI_DPC_info.DPC_027
                    If Not String.IsNullOrEmpty(sqlMTI_DPC_info.DPC_028) Then dpcInfo(27) = sqlMTI_DPC_info.DPC_028
                    If Not String.IsNullOrEmpty(sqlMTI_DPC_info.DPC_029) Then dpcInfo(28) = sqlMTI_DPC_info.DPC_029
                    If Not String.IsNullOrEmpty(sqlMTI_DPC_info.DPC_030) Then dpcInfo(29) = sqlMTI_DPC_info.DPC_030
                    If Not String.IsNullOrEmpty(sqlMTI_DPC_info.DPC_031) Then dpcInfo(30) = sqlMTI_DPC_info.DPC_031
                    If Not String.IsNullOrEmpty(sqlMTI_DPC_info.DPC_032) Then dpcInfo(31) = sqlMTI_DPC_info.DPC_032
                    If Not String.IsNullOrEmpty(sqlMTI_DPC_info.DPC_033) Then dpcInfo(32) = sqlMTI_DPC_info.DPC_033
                    If Not String.IsNullOrEmpty(sqlMTI_DPC_info.DPC_034) Then dpcInfo(33) = sqlMTI_DPC_info.DPC_034
                    If Not String.IsNullOrEmpty(sqlMTI_DPC_info.DPC_035) Then dpcInfo(34) = sqlMTI_DPC_info.DPC_035
                    If Not String.IsNullOrEmpty(sqlMTI_DPC_info.DPC_036) Then dpcInfo(35) = sqlMTI_DPC_info.DPC_036
                    If Not String.IsNullOrEmpty(sqlMTI_DPC_info.DPC_037) Then dpcInfo(36) = sqlMTI_DPC_info.DPC_037
                    If Not String.IsNullOrEmpty(sqlMTI_DPC_info.DPC_038) Then dpcInfo(37) = sqlMTI_DPC_info.DPC_038
                    If Not String.IsNullOrEmpty(sqlMTI_DPC_info.DPC_039) Then dpcInfo(38) = sqlMTI_DPC_info.DPC_039
                    If Not String.IsNullOrEmpty(sqlMTI_DPC_info.DPC_040) Then dpcInfo(39) = sqlMTI_DPC_info.DPC_040
                    If Not String.IsNullOrEmpty(sqlMTI_DPC_info.DPC_041) Then dpcInfo(40) = sqlMTI_DPC_info.DPC_041
                    If Not String.IsNullOrEmpty(sqlMTI_DPC_info.DPC_042) Then dpcInfo(41) = sqlMTI_DPC_info.DPC_042
                    If Not String.IsNullOrEmpty(sqlMTI_DPC_info.DPC_043) Then dpcInfo(42) = sqlMTI_DPC_info.DPC_043
                    If Not String.IsNullOrEmpty(sqlMTI_DPC_info.DPC_044) Then dpcInfo(43) = sqlMTI_DPC_info.DPC_044
                    If Not String.IsNullOrEmpty(sqlMTI_DPC_info.DPC_045) Then dpcInfo(44) = sqlMTI_DPC_info.DPC_045
                    If Not String.IsNullOrEmpty(sqlMTI_DPC_info.DPC_046) Then dpcInfo(45) = sqlMTI_DPC_info.DPC_046
                    If Not String.IsNullOrEmpty(sqlMTI_DPC_info.DPC_047) Then dpcInfo(46) = sqlMTI_DPC_info.DPC_047
                    If Not String.IsNullOrEmpty(sqlMTI_DPC_info.DPC_048) Then dpcInfo(47) = sqlMTI_DPC_info.DPC_048
                    If Not String.IsNullOrEmpty(sqlMTI_DPC_info.DPC_049) Then dpcInfo(48) = sqlMTI_DPC_info.DPC_049
                    ' The mapping stays offset by one throughout: DPC_050 fills dpcInfo(49).
                    If Not String.IsNullOrEmpty(sqlMTI_DPC_info.DPC_050) Then dpcInfo(49) = sqlMTI_DPC_info.DPC_050
                    If Not String.IsNullOrEmpty(sqlMTI_DPC_info.DPC_051) Then dpcInfo(50) = sqlMTI_DPC_info.DPC_051
                    If Not String.IsNullOrEmpty(sqlMTI_DPC_info.DPC_052) Then dpcInfo(51) = sqlMTI_DPC_info.DPC_052
                    If Not String.IsNullOrEmpty(sqlMTI_DPC_info.DPC_053) Then dpcInfo(52) = sqlMTI_DPC_info.DPC_053
                    If Not String.IsNullOrEmpty(sqlMTI_DPC_info.DPC_054) Then dpcInfo(53) = sqlMTI_DPC_info.DPC_054
                    If Not String.IsNullOrEmpty(sqlMTI_DPC_info.DPC_055) Then dpcInfo(54) = sqlMTI_DPC_info.DPC_055
                    If Not String.IsNullOrEmpty(sqlMTI_DPC_info.DPC_056) Then dpcInfo(55) = sqlMTI_DPC_info.DPC_056
                    If Not String.IsNullOrEmpty(sqlMTI_DPC_info.DPC_057) Then dpcInfo(56) = sqlMTI_DPC_info.DPC_057
                    If Not String.IsNullOrEmpty(sqlMTI_DPC_info.DPC_058) Then dpcInfo(57) = sqlMTI_DPC_info.DPC_058
                    If Not String.IsNullOrEmpty(sqlMTI_DPC_info.DPC_059) Then dpcInfo(58) = sqlMTI_DPC_info.DPC_059
                    If Not String.IsNullOrEmpty(sqlMTI_DPC_info.DPC_060) Then dpcInfo(59) = sqlMTI_DPC_info.DPC_060
                    If Not String.IsNullOrEmpty(sqlMTI_DPC_info.DPC_061) Then dpcInfo(60) = sqlMTI_DPC_info.DPC_061
                    If Not String.IsNullOrEmpty(sqlMTI_DPC_info.DPC_062) Then dpcInfo(61) = sqlMTI_DPC_info.DPC_062
                    If Not String.IsNullOrEmpty(sqlMTI_DPC_info.DPC_063) Then dpcInfo(62) = sqlMTI_DPC_info.DPC_063
                    If Not String.IsNullOrEmpty(sqlMTI_DPC_info.DPC_064) Then dpcInfo(63) = sqlMTI_DPC_info.DPC_064
                    If Not String.IsNullOrEmpty(sqlMTI_DPC_info.DPC_065) Then dpcInfo(64) = sqlMTI_DPC_info.DPC_065
                    If Not String.IsNullOrEmpty(sqlMTI_DPC_info.DPC_066) Then dpcInfo(65) = sqlMTI_DPC_info.DPC_066
                    If Not String.IsNullOrEmpty(sqlMTI_DPC_info.DPC_067) Then dpcInfo(66) = sqlMTI_DPC_info.DPC_067
                    If Not String.IsNullOrEmpty(sqlMTI_DPC_info.DPC_068) Then dpcInfo(67) = sqlMTI_DPC_info.DPC_068
                    If Not String.IsNullOrEmpty(sqlMTI_DPC_info.DPC_069) Then dpcInfo(68) = sqlMTI_DPC_info.DPC_069
                    If Not String.IsNullOrEmpty(sqlMTI_DPC_info.DPC_070) Then dpcInfo(69) = sqlMTI_DPC_info.DPC_070
                    If Not String.IsNullOrEmpty(sqlMTI_DPC_info.DPC_071) Then dpcInfo(70) = sqlMTI_DPC_info.DPC_071
                    If Not String.IsNullOrEmpty(sqlMTI_DPC_info.DPC_072) Then dpcInfo(71) = sqlMTI_DPC_info.DPC_072
                    If Not String.IsNullOrEmpty(sqlMTI_DPC_info.DPC_073) Then dpcInfo(72) = sqlMTI_DPC_info.DPC_073
                    If Not String.IsNullOrEmpty(sqlMTI_DPC_info.DPC_074) Then dpcInfo(73) = sqlMTI_DPC_info.DPC_074
                    If Not String.IsNullOrEmpty(sqlMTI_DPC_info.DPC_075) Then dpcInfo(74) = sqlMTI_DPC_info.DPC_075
                    If Not String.IsNullOrEmpty(sqlMTI_DPC_info.DPC_076) Then dpcInfo(75) = sqlMTI_DPC_info.DPC_076
                    If Not String.IsNullOrEmpty(sqlMTI_DPC_info.DPC_077) Then dpcInfo(76) = sqlMTI_DPC_info.DPC_077
                    If Not String.IsNullOrEmpty(sqlMTI_DPC_info.DPC_078) Then dpcInfo(77) = sqlMTI_DPC_info.DPC_078
                    If Not String.IsNullOrEmpty(sqlMTI_DPC_info.DPC_079) Then dpcInfo(78) = sqlMTI_DPC_info.DPC_079
                    If Not String.IsNullOrEmpty(sqlMTI_DPC_info.DPC_080) Then dpcInfo(79) = sqlMTI_DPC_info.DPC_080
                    If Not String.IsNullOrEmpty(sqlMTI_DPC_info.DPC_081) Then dpcInfo(80) = sqlMTI_DPC_info.DPC_081
                    If Not String.IsNullOrEmpty(sqlMTI_DPC_info.DPC_082) Then dpcInfo(81) = sqlMTI_DPC_info.DPC_082
                    If Not String.IsNullOrEmpty(sqlMTI_DPC_info.DPC_083) Then dpcInfo(82) = sqlMTI_DPC_info.DPC_083
                    If Not String.IsNullOrEmpty(sqlMTI_DPC_info.DPC_084) Then dpcInfo(83) = sqlMTI_DPC_info.DPC_084
                    If Not String.IsNullOrEmpty(sqlMTI_DPC_info.DPC_085) Then dpcInfo(84) = sqlMTI_DPC_info.DPC_085
                    If Not String.IsNullOrEmpty(sqlMTI_DPC_info.DPC_086) Then dpcInfo(85) = sqlMTI_DPC_info.DPC_086
                    If Not String.IsNullOrEmpty(sqlMTI_DPC_info.DPC_087) Then dpcInfo(86) = sqlMTI_DPC_info.DPC_087
                    If Not String.IsNullOrEmpty(sqlMTI_DPC_info.DPC_088) Then dpcInfo(87) = sqlMTI_DPC_info.DPC_088
                    If Not String.IsNullOrEmpty(sqlMTI_DPC_info.DPC_089) Then dpcInfo(88) = sqlMTI_DPC_info.DPC_089
                    If Not String.IsNullOrEmpty(sqlMTI_DPC_info.DPC_090) Then dpcInfo(89) = sqlMTI_DPC_info.DPC_090
                    If Not String.IsNullOrEmpty(sqlMTI_DPC_info.DPC_091) Then dpcInfo(90) = sqlMTI_DPC_info.DPC_091
                    If Not String.IsNullOrEmpty(sqlMTI_DPC_info.DPC_092) Then dpcInfo(91) = sqlMTI_DPC_info.DPC_092
                    If Not String.IsNullOrEmpty(sqlMTI_DPC_info.DPC_093) Then dpcInfo(92) = sqlMTI_DPC_info.DPC_093
                    If Not String.IsNullOrEmpty(sqlMTI_DPC_info.DPC_094) Then dpcInfo(93) = sqlMTI_DPC_info.DPC_094
                    If Not String.IsNullOrEmpty(sqlMTI_DPC_info.DPC_095) Then dpcInfo(94) = sqlMTI_DPC_info.DPC_095
                    If Not String.IsNullOrEmpty(sqlMTI_DPC_info.DPC_096) Then dpcInfo(95) = sqlMTI_DPC_info.DPC_096
                    If Not String.IsNullOrEmpty(sqlMTI_DPC_info.DPC_097) Then dpcInfo(96) = sqlMTI_DPC_info.DPC_097
                    If Not String.IsNullOrEmpty(sqlMTI_DPC_info.DPC_098) Then dpcInfo(97) = sqlMTI_DPC_info.DPC_098
                    If Not String.IsNullOrEmpty(sqlMTI_DPC_info.DPC_099) Then dpcInfo(98) = sqlMTI_DPC_info.DPC_099
                    ' DPC_100 into dpcInfo(99) is the last slot written; any elements beyond index
                    ' 99 are not touched.
                    If Not String.IsNullOrEmpty(sqlMTI_DPC_info.DPC_100) Then dpcInfo(99) = sqlMTI_DPC_info.DPC_100

                Next

            End If

        Catch ex As Exception
            ' Rethrows unchanged. Slots filled before the failure keep their new values, so
            ' dpcInfo can end up holding a mix of earlier and newly copied values.
            Throw
        Finally
            ' Clears the local references only; the strings copied into dpcInfo stay referenced
            ' from there.
            sqlMTI_DPC_info = Nothing
            sqlMTI_DPCReturn = Nothing
        End Try

        ' The caller receives the row count, with 0 covering both an empty list and a Nothing
        ' result.
        Return result

    End Function

#End Region

End Class
