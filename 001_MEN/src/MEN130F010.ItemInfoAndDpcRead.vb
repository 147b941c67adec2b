Imports XCM.clsSysMst
Imports XCM.clsComFnc
Imports XCM.clsSysConst
Imports XCM.clsControls
Imports XCM.clsApi
Imports XCM.clsCOM_ERR
Imports XSP

Partial Public Class MEN130F010
    Inherits MEN000F030
#Region "設定"
    ''' <summary>
    ''' 設定.
    ''' </summary>
    ''' <returns>表示項目数</returns>
    ''' <remarks></remarks>
    Private Function setItemInfo() As Integer

        ' Only turns controls on and sets label text; nothing is hidden here. Every control keeps
        ' its designer visibility unless its item is enterable, and a second call cannot hide
        ' items shown by an earlier call.
        Call log(XCM.clsSysMst.logLevel.Lv2, "setItemInfo", "項目設定 Start")

        ' Starts as Nothing so that the Finally block can reset it even when the data call throws
        ' before any list is assigned. It holds the list only for the length of this call.
        Dim dt As ArrayList = Nothing               'データテーブル


        ' Declared outside the loop because For Each uses this existing variable as its loop
        ' variable. After the loop it still refers to the last row until Finally clears it.
        Dim dept As datMTI_DPC_DPCITEMINFO = Nothing

        ' Stays 0 unless a list comes back, and it takes the count only after the whole loop has
        ' finished. A failure part way ends the method by rethrowing, so no partial count is ever
        ' returned.
        Dim iRet As Integer = 0                 '戻り値
        ' Local to each call, so a second call starts again from 0 rather than adding to an
        ' earlier count. For example, three rows with INPUT_FLG 1, 0 and 1 give a count of 2,
        ' whatever their item codes are.
        Dim intCount As Integer = 0
        ' Both the data read and the control updates sit inside this block, so the single Catch
        ' and Finally cover failures from either stage in the same way.
        Try
            ' The accessor is disposed as soon as the list is returned, so the loop below uses
            ' only the returned list.
            Using axclsMTI_DPC As New XSP.clsMTI_DPC
                ' The query is chosen by this enum value alone. No patient, date, department or
                ' year is passed, so the set of items shown here does not depend on the fields
                ' that getDPCInfo uses to pick its rows.
                dt = axclsMTI_DPC.getDPCItemInfo(XSP.sqlMTI_DPC.Enum_SqlNo.DPCITEM_INFO)
            End Using

            ' A Nothing result leaves every control untouched and returns 0.
            If Not (dt Is Nothing) Then


                ' Each element is cast to datMTI_DPC_DPCITEMINFO. An element of another type
                ' raises InvalidCastException, which is rethrown to the caller.
                For Each dept In dt

                    '入力可否　-則　非表示
                    If dept.INPUT_FLG <> 0 Then

                        ' The count is taken before the item code is matched. An enterable item
                        ' whose S_ITM_CD is outside 1 to 53 is counted but shows nothing. Two rows
                        ' with the same code are counted twice, and the later row's CONTENT
                        ' becomes the label text.
                        intCount = intCount + 1

                        '入力項目により、表示
                        Select Case dept.S_ITM_CD

                            ' Only the first label of each group gets CONTENT. Groups that also
                            ' show a third label keep that label's designer text. The input
                            ' control (cmb, num or txt) is shown with whatever value it already
                            ' holds.
                            Case 1
                                ' Worked example: a row with INPUT_FLG 1, S_ITM_CD 1 and CONTENT
                                ' "A" makes lbl005, cmb006 and lbl007 visible and sets lbl005 to
                                ' "A". The same row with INPUT_FLG 0 changes nothing and is not
                                ' counted.
                                Me.lbl005MEN130F010.Visible = True
                                Me.cmb006MEN130F010.Visible = True
                                Me.lbl007MEN130F010.Visible = True
                                Me.lbl005MEN130F010.Text = dept.CONTENT

                            Case 2
                                ' Codes 2 and 3 both use numeric inputs, but only code 2 also
                                ' shows a trailing label, lbl010.
                                Me.lbl008MEN130F010.Visible = True
                                Me.num009MEN130F010.Visible = True
                                Me.lbl010MEN130F010.Visible = True
                                Me.lbl008MEN130F010.Text = dept.CONTENT

                            Case 3
                                ' Code 3 shows only a label and a numeric input; no trailing label
                                ' is made visible for it.
                                Me.lbl011MEN130F010.Visible = True
                                Me.num012MEN130F010.Visible = True
                                Me.lbl011MEN130F010.Text = dept.CONTENT

                            ' Code 4 follows the same two-control numeric layout as code 3.
                            Case 4
                                Me.lbl013MEN130F010.Visible = True
                                Me.num014MEN130F010.Visible = True
                                Me.lbl013MEN130F010.Text = dept.CONTENT

                            Case 5
                                ' Codes 5 to 8 are four consecutive text-input groups, each a
                                ' label followed by one txt control, with no trailing label.
                                Me.lbl015MEN130F010.Visible = True
                                Me.txt016MEN130F010.Visible = True
                                Me.lbl015MEN130F010.Text = dept.CONTENT

                            Case 6
                                Me.lbl017MEN130F010.Visible = True
                                Me.txt018MEN130F010.Visible = True
                                Me.lbl017MEN130F010.Text = dept.CONTENT

                            Case 7
                                Me.lbl019MEN130F010.Visible = True
                                Me.txt020MEN130F010.Visible = True
                                Me.lbl019MEN130F010.Text = dept.CONTENT

                            Case 8
                                Me.lbl021MEN130F010.Visible = True
                                Me.txt022MEN130F010.Visible = True
                                Me.lbl021MEN130F010.Text = dept.CONTENT

                            ' Codes 9 and 10 return to the three-control combo layout of code 1: a
                            ' label, a combo box and a trailing label.
                            Case 9
                                Me.lbl023MEN130F010.Visible = True
                                Me.cmb024MEN130F010.Visible = True
                                Me.lbl025MEN130F010.Visible = True
                                Me.lbl023MEN130F010.Text = dept.CONTENT

                            Case 10
                                Me.lbl026MEN130F010.Visible = True
                                Me.cmb027MEN130F010.Visible = True
                                Me.lbl028MEN130F010.Visible = True
                                Me.lbl026MEN130F010.Text = dept.CONTENT

                            ' Codes 11 to 14 are combo groups without a trailing label, so each
                            ' shows just two controls.
                            Case 11
                                Me.lbl029MEN130F010.Visible = True
                                Me.cmb030MEN130F010.Visible = True
                                Me.lbl029MEN130F010.Text = dept.CONTENT

                            Case 12
                                Me.lbl031MEN130F010.Visible = True
                                Me.cmb032MEN130F010.Visible = True
                                Me.lbl031MEN130F010.Text = dept.CONTENT

                            Case 13
                                Me.lbl033MEN130F010.Visible = True
                                Me.cmb034MEN130F010.Visible = True
                                Me.lbl033MEN130F010.Text = dept.CONTENT

                            Case 14
                                Me.lbl035MEN130F010.Visible = True
                                Me.cmb036MEN130F010.Visible = True
                                Me.lbl035MEN130F010.Text = dept.CONTENT

                            ' Codes 15 to 20 form a run of six three-control combo groups, with
                            ' control numbers running from 037 to 054 in steps of three.
                            Case 15
                                Me.lbl037MEN130F010.Visible = True
                                Me.cmb038MEN130F010.Visible = True
                                Me.lbl039MEN130F010.Visible = True
                                Me.lbl037MEN130F010.Text = dept.CONTENT

                            Case 16
                                Me.lbl040MEN130F010.Visible = True
                                Me.cmb041MEN130F010.Visible = True
                                Me.lbl042MEN130F010.Visible = True
                                Me.lbl040MEN130F010.Text = dept.CONTENT

                            Case 17
                                Me.lbl043MEN130F010.Visible = True
                                Me.cmb044MEN130F010.Visible = True
                                Me.lbl045MEN130F010.Visible = True
                                Me.lbl043MEN130F010.Text = dept.CONTENT

                            Case 18
                                Me.lbl046MEN130F010.Visible = True
                                Me.cmb047MEN130F010.Visible = True
                                Me.lbl048MEN130F010.Visible = True
                                Me.lbl046MEN130F010.Text = dept.CONTENT

                            Case 19
                                Me.lbl049MEN130F010.Visible = True
                                Me.cmb050MEN130F010.Visible = True
                                Me.lbl051MEN130F010.Visible = True
                                Me.lbl049MEN130F010.Text = dept.CONTENT

                            Case 20
                                Me.lbl052MEN130F010.Visible = True
                                Me.cmb053MEN130F010.Visible = True
                                Me.lbl054MEN130F010.Visible = True
                                Me.lbl052MEN130F010.Text = dept.CONTENT

                            ' Codes 21 and 22 are text groups. Code 23 then returns to a combo
                            ' with a trailing label.
                            Case 21
                                Me.lbl055MEN130F010.Visible = True
                                Me.txt056MEN130F010.Visible = True
                                Me.lbl055MEN130F010.Text = dept.CONTENT

                            Case 22
                                Me.lbl057MEN130F010.Visible = True
                                Me.txt058MEN130F010.Visible = True
                                Me.lbl057MEN130F010.Text = dept.CONTENT

                            Case 23
                                Me.lbl059MEN130F010.Visible = True
                                Me.cmb060MEN130F010.Visible = True
                                Me.lbl061MEN130F010.Visible = True
                                Me.lbl059MEN130F010.Text = dept.CONTENT

                            ' Codes 24 and 25 are two-control combo groups, a label and a combo
                            ' box each.
                            Case 24
                                Me.lbl062MEN130F010.Visible = True
                                Me.cmb063MEN130F010.Visible = True
                                Me.lbl062MEN130F010.Text = dept.CONTENT

                            Case 25
                                Me.lbl064MEN130F010.Visible = True
                                Me.cmb065MEN130F010.Visible = True
                                Me.lbl064MEN130F010.Text = dept.CONTENT

                            ' Code 26 is the only numeric group between codes 5 and 28. The codes
                            ' 27 and 28 that follow are text groups.
                            Case 26
                                Me.lbl066MEN130F010.Visible = True
                                Me.num067MEN130F010.Visible = True
                                Me.lbl066MEN130F010.Text = dept.CONTENT

                            Case 27
                                Me.lbl068MEN130F010.Visible = True
                                Me.txt069MEN130F010.Visible = True
                                Me.lbl068MEN130F010.Text = dept.CONTENT

                            Case 28
                                Me.lbl070MEN130F010.Visible = True
                                Me.txt071MEN130F010.Visible = True
                                Me.lbl070MEN130F010.Text = dept.CONTENT

                            ' Codes 29 and 30 pair a numeric input with a trailing label, in the
                            ' same layout as code 2.
                            Case 29
                                Me.lbl072MEN130F010.Visible = True
                                Me.num073MEN130F010.Visible = True
                                Me.lbl074MEN130F010.Visible = True
                                Me.lbl072MEN130F010.Text = dept.CONTENT

                            Case 30
                                Me.lbl075MEN130F010.Visible = True
                                Me.num076MEN130F010.Visible = True
                                Me.lbl077MEN130F010.Visible = True
                                Me.lbl075MEN130F010.Text = dept.CONTENT

                            ' Codes 31 to 35 are five three-control combo groups, with control
                            ' numbers running from 078 to 092.
                            Case 31
                                Me.lbl078MEN130F010.Visible = True
                                Me.cmb079MEN130F010.Visible = True
                                Me.lbl080MEN130F010.Visible = True
                                Me.lbl078MEN130F010.Text = dept.CONTENT

                            Case 32
                                Me.lbl081MEN130F010.Visible = True
                                Me.cmb082MEN130F010.Visible = True
                                Me.lbl083MEN130F010.Visible = True
                                Me.lbl081MEN130F010.Text = dept.CONTENT

                            Case 33
                                Me.lbl084MEN130F010.Visible = True
                                Me.cmb085MEN130F010.Visible = True
                                Me.lbl086MEN130F010.Visible = True
                                Me.lbl084MEN130F010.Text = dept.CONTENT

                            Case 34
                                Me.lbl087MEN130F010.Visible = True
                                Me.cmb088MEN130F010.Visible = True
                                Me.lbl089MEN130F010.Visible = True
                                Me.lbl087MEN130F010.Text = dept.CONTENT

                            Case 35
                                Me.lbl090MEN130F010.Visible = True
                                Me.cmb091MEN130F010.Visible = True
                                Me.lbl092MEN130F010.Visible = True
                                Me.lbl090MEN130F010.Text = dept.CONTENT

                            ' Code 36 is a numeric group without a trailing label. It sits between
                            ' two runs of three-control groups, codes 31 to 35 and codes 37 to 39.
                            Case 36
                                Me.lbl093MEN130F010.Visible = True
                                Me.num094MEN130F010.Visible = True
                                Me.lbl093MEN130F010.Text = dept.CONTENT

                            Case 37
                                Me.lbl095MEN130F010.Visible = True
                                Me.cmb096MEN130F010.Visible = True
                                Me.lbl097MEN130F010.Visible = True
                                Me.lbl095MEN130F010.Text = dept.CONTENT

                            ' Codes 38 and 39 are numeric inputs with trailing labels. Code 40
                            ' keeps the numeric input but has no trailing label.
                            Case 38
                                Me.lbl098MEN130F010.Visible = True
                                Me.num099MEN130F010.Visible = True
                                Me.lbl100MEN130F010.Visible = True
                                Me.lbl098MEN130F010.Text = dept.CONTENT

                            Case 39
                                Me.lbl101MEN130F010.Visible = True
                                Me.num102MEN130F010.Visible = True
                                Me.lbl103MEN130F010.Visible = True
                                Me.lbl101MEN130F010.Text = dept.CONTENT

                            Case 40
                                Me.lbl104MEN130F010.Visible = True
                                Me.num105MEN130F010.Visible = True
                                Me.lbl104MEN130F010.Text = dept.CONTENT

                            ' Control numbers jump here. Code 40 ends at num105 and code 41 starts
                            ' at lbl109, so this method never touches the controls numbered 106 to
                            ' 108.
                            Case 41
                                Me.lbl109MEN130F010.Visible = True
                                Me.num110MEN130F010.Visible = True
                                Me.lbl109MEN130F010.Text = dept.CONTENT

                            ' Codes 42 and 44 are single text groups, one on each side of the
                            ' combo group for code 43.
                            Case 42
                                Me.lbl111MEN130F010.Visible = True
                                Me.txt112MEN130F010.Visible = True
                                Me.lbl111MEN130F010.Text = dept.CONTENT

                            Case 43
                                Me.lbl113MEN130F010.Visible = True
                                Me.cmb114MEN130F010.Visible = True
                                Me.lbl115MEN130F010.Visible = True
                                Me.lbl113MEN130F010.Text = dept.CONTENT

                            Case 44
                                Me.lbl116MEN130F010.Visible = True
                                Me.txt117MEN130F010.Visible = True
                                Me.lbl116MEN130F010.Text = dept.CONTENT

                            ' Codes 45 and 46 are the last numeric groups in the list, each with a
                            ' trailing label.
                            Case 45
                                Me.lbl118MEN130F010.Visible = True
                                Me.num119MEN130F010.Visible = True
                                Me.lbl120MEN130F010.Visible = True
                                Me.lbl118MEN130F010.Text = dept.CONTENT

                            Case 46
                                Me.lbl121MEN130F010.Visible = True
                                Me.num122MEN130F010.Visible = True
                                Me.lbl123MEN130F010.Visible = True
                                Me.lbl121MEN130F010.Text = dept.CONTENT

                            ' Codes 47 to 52 are six two-control combo groups, with labels
                            ' numbered 124 to 134 in steps of two.
                            Case 47
                                Me.lbl124MEN130F010.Visible = True
                                Me.cmb125MEN130F010.Visible = True
                                Me.lbl124MEN130F010.Text = dept.CONTENT

                            Case 48
                                Me.lbl126MEN130F010.Visible = True
                                Me.cmb127MEN130F010.Visible = True
                                Me.lbl126MEN130F010.Text = dept.CONTENT

                            Case 49
                                Me.lbl128MEN130F010.Visible = True
                                Me.cmb129MEN130F010.Visible = True
                                Me.lbl128MEN130F010.Text = dept.CONTENT

                            Case 50
                                Me.lbl130MEN130F010.Visible = True
                                Me.cmb131MEN130F010.Visible = True
                                Me.lbl130MEN130F010.Text = dept.CONTENT

                            Case 51
                                Me.lbl132MEN130F010.Visible = True
                                Me.cmb133MEN130F010.Visible = True
                                Me.lbl132MEN130F010.Text = dept.CONTENT

                            Case 52
                                Me.lbl134MEN130F010.Visible = True
                                Me.cmb135MEN130F010.Visible = True
                                Me.lbl134MEN130F010.Text = dept.CONTENT

                            ' Code 53 is the highest code handled. It shows lbl136, cmb137 and
                            ' lbl138, the highest-numbered controls this method touches. Any
                            ' greater code falls through the Select Case with no match and is only
                            ' counted.
                            Case 53
                                Me.lbl136MEN130F010.Visible = True
                                Me.cmb137MEN130F010.Visible = True
                                Me.lbl138MEN130F010.Visible = True
                                Me.lbl136MEN130F010.Text = dept.CONTENT

                        End Select

                    End If

                Next

                ' The result counts enterable rows, not distinct controls shown, so unmatched or
                ' duplicate codes make it larger than the number of visible groups.
                iRet = intCount

            End If

        Catch ex As Exception
            ' Throw without an argument rethrows with the original stack trace. The caller handles
            ' failures from both the data layer and the casts.
            Throw

        Finally
            ' Runs on success and failure alike. If an exception stops the loop part way, controls
            ' already shown stay shown.
            dept = Nothing
            ' Only drops this method's reference to the list; the list object itself is not
            ' cleared. The value returned is iRet, which was already set before this block ran.
            dt = Nothing

        End Try

        ' 0 means either that no list came back or that no item was enterable; the caller cannot
        ' tell these apart.
        Return iRet

    End Function
#End Region

#Region "DPC情報の取得"
    ''' <summary>
    ''' DPC情報の取得.
    ''' </summary>
    ''' <returns>取得件数</returns>
    ''' <remarks></remarks>
    Private Function getDPCInfo() As Integer
        ' PatientNo, pHspDate, pDeptCode and pModelYear must be set before the call, because they
        ' select the rows read. Values are merged into dpcInfo and never cleared, so entries from
        ' an earlier load survive where the new row is empty.
        Call log(XCM.clsSysMst.logLevel.Lv2, "getDPCInfo", "ＤＰＣ情報の取得 Start")

        ' Starts as Nothing so that Finally can reset it even if the query throws before anything
        ' is assigned.
        Dim dt As ArrayList = Nothing               'データテーブル


        ' Declared outside the loop for use as the For Each variable. After the loop it still
        ' holds the last row until Finally clears it.
        Dim dept As datMTI_DPC_DPCINFO = Nothing

        ' Assigned only when a list comes back, so both a Nothing result and an empty list return
        ' 0.
        Dim iRet As Integer = 0                 '戻り値

        ' Covers both the query and the copying loop, so a failure in either reaches the same
        ' Catch.
        Try

            ' Using calls Dispose even when the query throws, and the exception then passes on to
            ' the Catch below.
            Using axclsMTI_DPC As New XSP.clsMTI_DPC
                ' The accessor is disposed before the rows are read, so the loop uses only the
                ' returned list.
                dt = axclsMTI_DPC.getDPCInfo(PatientNo, pHspDate, pDeptCode, pModelYear)
            End Using

            ' A Nothing result returns 0 and leaves dpcInfo unchanged.
            If Not (dt Is Nothing) Then
                ' Counts every returned row, including rows whose fields are all empty and copy
                ' nothing.
                iRet = dt.Count

                ' Field DPC_nnn goes to dpcInfo(nnn - 1). For example, DPC_001 goes to slot 0,
                ' DPC_050 to slot 49 and DPC_100 to slot 99. A Nothing or empty field skips its
                ' slot, so the slot keeps its previous value instead of being blanked. When
                ' several rows come back, they are applied in list order, and for each slot the
                ' last non-empty value wins. Each element is cast to datMTI_DPC_DPCINFO, and an
                ' element of another type raises InvalidCastException.
                For Each dept In dt

                    'DPC情報
                    If Not String.IsNullOrEmpty(dept.DPC_001) Then dpcInfo(0) = dept.DPC_001
                    ' String.IsNullOrEmpty treats a value of one space as non-empty. A " " in
                    ' DPC_002 therefore overwrites dpcInfo(1), while Nothing or "" leaves that
                    ' slot as it was.
                    If Not String.IsNullOrEmpty(dept.DPC_002) Then dpcInfo(1) = dept.DPC_002
                    If Not String.IsNullOrEmpty(dept.DPC_003) Then dpcInfo(2) = dept.DPC_003
                    If Not String.IsNullOrEmpty(dept.DPC_004) Then dpcInfo(3) = dept.DPC_004
                    If Not String.IsNullOrEmpty(dept.DPC_005) Then dpcInfo(4) = dept.DPC_005
                    If Not String.IsNullOrEmpty(dept.DPC_006) Then dpcInfo(5) = dept.DPC_006
                    If Not String.IsNullOrEmpty(dept.DPC_007) Then dpcInfo(6) = dept.DPC_007
                    If Not String.IsNullOrEmpty(dept.DPC_008) Then dpcInfo(7) = dept.DPC_008
                    If Not String.IsNullOrEmpty(dept.DPC_009) Then dpcInfo(8) = dept.DPC_009
                    If Not String.IsNullOrEmpty(dept.DPC_010) Then dpcInfo(9) = dept.DPC_010
                    ' Worked example for two rows in list order: if the first row has DPC_011 "X"
                    ' and the second has DPC_011 "", dpcInfo(10) ends as "X". If the second row
                    ' has "Y" instead, it ends as "Y".
                    If Not String.IsNullOrEmpty(dept.DPC_011) Then dpcInfo(10) = dept.DPC_011
                    If Not String.IsNullOrEmpty(dept.DPC_012) Then dpcInfo(11) = dept.DPC_012
                    If Not String.IsNullOrEmpty(dept.DPC_013) Then dpcInfo(12) = dept.DPC_013
                    If Not String.IsNullOrEmpty(dept.DPC_014) Then dpcInfo(13) = dept.DPC_014
                    If Not String.IsNullOrEmpty(dept.DPC_015) Then dpcInfo(14) = dept.DPC_015
                    If Not String.IsNullOrEmpty(dept.DPC_016) Then dpcInfo(15) = dept.DPC_016
                    If Not String.IsNullOrEmpty(dept.DPC_017) Then dpcInfo(16) = dept.DPC_017
                    If Not String.IsNullOrEmpty(dept.DPC_018) Then dpcInfo(17) = dept.DPC_018
                    If Not String.IsNullOrEmpty(dept.DPC_019) Then dpcInfo(18) = dept.DPC_019
                    If Not String.IsNullOrEmpty(dept.DPC_020) Then dpcInfo(19) = dept.DPC_020
                    If Not String.IsNullOrEmpty(dept.DPC_021) Then dpcInfo(20) = dept.DPC_021
                    If Not String.IsNullOrEmpty(dept.DPC_022) Then dpcInfo(21) = dept.DPC_022
                    If Not String.IsNullOrEmpty(dept.DPC_023) Then dpcInfo(22) = dept.DPC_023
                    ' Each slot is tested on its own, so one row can update dpcInfo(23) and still
                    ' leave dpcInfo(24) untouched when its DPC_025 is empty.
                    If Not String.IsNullOrEmpty(dept.DPC_024) Then dpcInfo(23) = dept.DPC_024
                    If Not String.IsNullOrEmpty(dept.DPC_025) Then dpcInfo(24) = dept.DPC_025
                    If Not String.IsNullOrEmpty(dept.DPC_026) Then dpcInfo(25) = dept.DPC_026
                    If Not String.IsNullOrEmpty(dept.DPC_027) Then dpcInfo(26) = dept.DPC_027
                    If Not String.IsNullOrEmpty(dept.DPC_028) Then dpcInfo(27) = dept.DPC_028
                    If Not String.IsNullOrEmpty(dept.DPC_029) Then dpcInfo(28) = dept.DPC_029
                    If Not String.IsNullOrEmpty(dept.DPC_030) Then dpcInfo(29) = dept.DPC_030
                    If Not String.IsNullOrEmpty(dept.DPC_031) Then dpcInfo(30) = dept.DPC_031
                    If Not String.IsNullOrEmpty(dept.DPC_032) Then dpcInfo(31) = dept.DPC_032
                    If Not String.IsNullOrEmpty(dept.DPC_033) Then dpcInfo(32) = dept.DPC_033
                    If Not String.IsNullOrEmpty(dept.DPC_034) Then dpcInfo(33) = dept.DPC_034
                    If Not String.IsNullOrEmpty(dept.DPC_035) Then dpcInfo(34) = dept.DPC_035
                    If Not String.IsNullOrEmpty(dept.DPC_036) Then dpcInfo(35) = dept.DPC_036
                    If Not String.IsNullOrEmpty(dept.DPC_037) Then dpcInfo(36) = dept.DPC_037
                    If Not String.IsNullOrEmpty(dept.DPC_038) Then dpcInfo(37) = dept.DPC_038
                    If Not String.IsNullOrEmpty(dept.DPC_039) Then dpcInfo(38) = dept.DPC_039
                    If Not String.IsNullOrEmpty(dept.DPC_040) Then dpcInfo(39) = dept.DPC_040
                    If Not String.IsNullOrEmpty(dept.DPC_041) Then dpcInfo(40) = dept.DPC_041
                    If Not String.IsNullOrEmpty(dept.DPC_042) Then dpcInfo(41) = dept.DPC_042
                    If Not String.IsNullOrEmpty(dept.DPC_043) Then dpcInfo(42) = dept.DPC_043
                    If Not String.IsNullOrEmpty(dept.DPC_044) Then dpcInfo(43) = dept.DPC_044
                    If Not String.IsNullOrEmpty(dept.DPC_045) Then dpcInfo(44) = dept.DPC_045
                    If Not String.IsNullOrEmpty(dept.DPC_046) Then dpcInfo(45) = dept.DPC_046
                    If Not String.IsNullOrEmpty(dept.DPC_047) Then dpcInfo(46) = dept.DPC_047
                    If Not String.IsNullOrEmpty(dept.DPC_048) Then dpcInfo(47) = dept.DPC_048
                    If Not String.IsNullOrEmpty(dept.DPC_049) Then dpcInfo(48) = dept.DPC_049
                    ' The value is stored exactly as it comes from the row, with no trimming,
                    ' conversion or length check.
                    If Not String.IsNullOrEmpty(dept.DPC_050) Then dpcInfo(49) = dept.DPC_050
                    If Not String.IsNullOrEmpty(dept.DPC_051) Then dpcInfo(50) = dept.DPC_051
                    If Not String.IsNullOrEmpty(dept.DPC_052) Then dpcInfo(51) = dept.DPC_052
                    If Not String.IsNullOrEmpty(dept.DPC_053) Then dpcInfo(52) = dept.DPC_053
                    If Not String.IsNullOrEmpty(dept.DPC_054) Then dpcInfo(53) = dept.DPC_054
                    If Not String.IsNullOrEmpty(dept.DPC_055) Then dpcInfo(54) = dept.DPC_055
                    If Not String.IsNullOrEmpty(dept.DPC_056) Then dpcInfo(55) = dept.DPC_056
                    If Not String.IsNullOrEmpty(dept.DPC_057) Then dpcInfo(56) = dept.DPC_057
                    If Not String.IsNullOrEmpty(dept.DPC_058) Then dpcInfo(57) = dept.DPC_058
                    If Not String.IsNullOrEmpty(dept.DPC_059) Then dpcInfo(58) = dept.DPC_059
                    If Not String.IsNullOrEmpty(dept.DPC_060) Then dpcInfo(59) = dept.DPC_060
                    If Not String.IsNullOrEmpty(dept.DPC_061) Then dpcInfo(60) = dept.DPC_061
                    If Not String.IsNullOrEmpty(dept.DPC_062) Then dpcInfo(61) = dept.DPC_062
                    If Not String.IsNullOrEmpty(dept.DPC_063) Then dpcInfo(62) = dept.DPC_063
                    If Not String.IsNullOrEmpty(dept.DPC_064) Then dpcInfo(63) = dept.DPC_064
                    If Not String.IsNullOrEmpty(dept.DPC_065) Then dpcInfo(64) = dept.DPC_065
                    If Not String.IsNullOrEmpty(dept.DPC_066) Then dpcInfo(65) = dept.DPC_066
                    If Not String.IsNullOrEmpty(dept.DPC_067) Then dpcInfo(66) = dept.DPC_067
                    If Not String.IsNullOrEmpty(dept.DPC_068) Then dpcInfo(67) = dept.DPC_068
                    If Not String.IsNullOrEmpty(dept.DPC_069) Then dpcInfo(68) = dept.DPC_069
                    If Not String.IsNullOrEmpty(dept.DPC_070) Then dpcInfo(69) = dept.DPC_070
                    If Not String.IsNullOrEmpty(dept.DPC_071) Then dpcInfo(70) = dept.DPC_071
                    If Not String.IsNullOrEmpty(dept.DPC_072) Then dpcInfo(71) = dept.DPC_072
                    If Not String.IsNullOrEmpty(dept.DPC_073) Then dpcInfo(72) = dept.DPC_073
                    ' The previous slot value is never read here. An old value is lost only when
                    ' the new field is non-empty.
                    If Not String.IsNullOrEmpty(dept.DPC_074) Then dpcInfo(73) = dept.DPC_074
                    If Not String.IsNullOrEmpty(dept.DPC_075) Then dpcInfo(74) = dept.DPC_075
                    If Not String.IsNullOrEmpty(dept.DPC_076) Then dpcInfo(75) = dept.DPC_076
                    If Not String.IsNullOrEmpty(dept.DPC_077) Then dpcInfo(76) = dept.DPC_077
                    If Not String.IsNullOrEmpty(dept.DPC_078) Then dpcInfo(77) = dept.DPC_078
                    If Not String.IsNullOrEmpty(dept.DPC_079) Then dpcInfo(78) = dept.DPC_079
                    If Not String.IsNullOrEmpty(dept.DPC_080) Then dpcInfo(79) = dept.DPC_080
                    If Not String.IsNullOrEmpty(dept.DPC_081) Then dpcInfo(80) = dept.DPC_081
                    If Not String.IsNullOrEmpty(dept.DPC_082) Then dpcInfo(81) = dept.DPC_082
                    If Not String.IsNullOrEmpty(dept.DPC_083) Then dpcInfo(82) = dept.DPC_083
                    If Not String.IsNullOrEmpty(dept.DPC_084) Then dpcInfo(83) = dept.DPC_084
                    If Not String.IsNullOrEmpty(dept.DPC_085) Then dpcInfo(84) = dept.DPC_085
                    If Not String.IsNullOrEmpty(dept.DPC_086) Then dpcInfo(85) = dept.DPC_086
                    If Not String.IsNullOrEmpty(dept.DPC_087) Then dpcInfo(86) = dept.DPC_087
                    If Not String.IsNullOrEmpty(dept.DPC_088) Then dpcInfo(87) = dept.DPC_088
                    If Not String.IsNullOrEmpty(dept.DPC_089) Then dpcInfo(88) = dept.DPC_089
                    If Not String.IsNullOrEmpty(dept.DPC_090) Then dpcInfo(89) = dept.DPC_090
                    If Not String.IsNullOrEmpty(dept.DPC_091) Then dpcInfo(90) = dept.DPC_091
                    If Not String.IsNullOrEmpty(dept.DPC_092) Then dpcInfo(91) = dept.DPC_092
                    If Not String.IsNullOrEmpty(dept.DPC_093) Then dpcInfo(92) = dept.DPC_093
                    If Not String.IsNullOrEmpty(dept.DPC_094) Then dpcInfo(93) = dept.DPC_094
                    If Not String.IsNullOrEmpty(dept.DPC_095) Then dpcInfo(94) = dept.DPC_095
                    If Not String.IsNullOrEmpty(dept.DPC_096) Then dpcInfo(95) = dept.DPC_096
                    If Not String.IsNullOrEmpty(dept.DPC_097) Then dpcInfo(96) = dept.DPC_097
                    If Not String.IsNullOrEmpty(dept.DPC_098) Then dpcInfo(97) = dept.DPC_098
                    ' Suffix 099 maps to index 98, the second-last slot; the next line fills the
                    ' last one.
                    If Not String.IsNullOrEmpty(dept.DPC_099) Then dpcInfo(98) = dept.DPC_099
                    ' dpcInfo must hold at least 100 elements (upper index 99). A shorter array
                    ' raises IndexOutOfRangeException, but only when the field for a missing slot
                    ' is non-empty.
                    If Not String.IsNullOrEmpty(dept.DPC_100) Then dpcInfo(99) = dept.DPC_100

                Next

            End If


        Catch ex As Exception
            ' Rethrows with the original stack trace. dpcInfo may be partly updated, because slots
            ' written before the failure keep their new values.
            Throw

        Finally
            ' Clearing these locals does not affect dpcInfo, which keeps every value copied in the
            ' loop, including values copied before a failure.
            dept = Nothing
            ' Only the local reference is dropped here. The row count in iRet was taken earlier
            ' and is still returned.
            dt = Nothing

        End Try

        ' The row count is returned even when no field was copied, so a non-zero result does not
        ' mean dpcInfo changed.
        Return iRet

    End Function
#End Region

End Class
