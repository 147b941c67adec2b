' Shows or hides the lending-information columns of two multi-row lists on the form, one for
' admission/discharge records and one for department history, depending on whether
' chk015MEN010F010 is checked. Both methods read that same checkbox, so running both keeps the two
' lists in one mode. Each method changes the header labels first and then every row present at the
' time of the call. Three lending columns are made visible or invisible, and two labels are moved
' so they sit over the space that the hidden labels leave.
Imports XCM
Imports XCM.clsDAC
Imports XCM.clsCM
Imports XCM.clsCFM
Imports XCM.clsCreateSql
Partial Public Class MEN010F010
    Inherits MEN000F020

    '↓2015/08/08 ADD BEGIN
    '************************************************************************************************
    '* メソッド名     : 入退院情報の貸出情報を表示する／しないの切り替え
    '* 
    '* 機能           : 入退院情報の貸出情報を表示する／しないの切り替え
    '* 
    '* 返し値         : なし
    '* 
    '* 機能説明       : チェックボックスの状態によって貸出情報を
    '*                : 表示する／しないの切り替えを行う。
    '************************************************************************************************
    Private Sub setVisibleHspLend()
        log(clsSysMst.logLevel.DEBUG, "setVisibleHspLend", "入退院情報の貸出情報を表示する／しないの切り替え Start")
        Dim iRow As Integer
        Try
            With mlr017MEN010F010
                ' The checkbox state alone picks the branch. Each branch sets every affected
                ' property to a fixed value rather than flipping it, and the Left values it copies
                ' from are never changed. Calling the method again with the same state therefore
                ' gives the same layout.
                If chk015MEN010F010.Checked = True Then
                    .HeaderLabel("lbl020MEN010C010").Visible = True
                    .HeaderLabel("lbl021MEN010C010").Visible = True
                    .HeaderLabel("lbl022MEN010C010").Visible = True
                    ' With lending shown, lbl023 and lbl024 take the positions of lbl025 and
                    ' lbl026, which are then hidden. The positions are copied before the Visible
                    ' changes, so the targets are read while still on screen.
                    .HeaderLabel("lbl023MEN010C010").Left = .HeaderLabel("lbl025MEN010C010").Left
                    .HeaderLabel("lbl024MEN010C010").Left = .HeaderLabel("lbl026MEN010C010").Left
                    .HeaderLabel("lbl025MEN010C010").Visible = False
                    .HeaderLabel("lbl026MEN010C010").Visible = False
                    ' The row labels mirror the header, with the C011 suffix in place of C010 and
                    ' numbers one higher (header lbl020 matches row lbl021). A RowCount of zero
                    ' skips the loop and changes only the header.
                    For iRow = 0 To .RowCount - 1
                        With .Rows(iRow)
                            .Control("lbl021MEN010C011").Visible = True
                            .Control("lbl022MEN010C011").Visible = True
                            .Control("lbl023MEN010C011").Visible = True
                            ' In each row, lbl024 and lbl025 move onto the slots of lbl026 and
                            ' lbl027, just as the header pair does.
                            .Control("lbl024MEN010C011").Left = .Control("lbl026MEN010C011").Left
                            .Control("lbl025MEN010C011").Left = .Control("lbl027MEN010C011").Left
                            .Control("lbl026MEN010C011").Visible = False
                            .Control("lbl027MEN010C011").Visible = False
                        End With
                    Next
                Else
                    .HeaderLabel("lbl020MEN010C010").Visible = False
                    .HeaderLabel("lbl021MEN010C010").Visible = False
                    .HeaderLabel("lbl022MEN010C010").Visible = False
                    ' lbl020 and lbl022 have just been hidden, but their Left is still read. This
                    ' puts lbl023 at the start of the vacated three-column block and lbl024 at its
                    ' end.
                    .HeaderLabel("lbl023MEN010C010").Left = .HeaderLabel("lbl020MEN010C010").Left
                    .HeaderLabel("lbl024MEN010C010").Left = .HeaderLabel("lbl022MEN010C010").Left
                    .HeaderLabel("lbl025MEN010C010").Visible = True
                    .HeaderLabel("lbl026MEN010C010").Visible = True
                    For iRow = 0 To .RowCount - 1
                        With .Rows(iRow)
                            .Control("lbl021MEN010C011").Visible = False
                            .Control("lbl022MEN010C011").Visible = False
                            .Control("lbl023MEN010C011").Visible = False
                            ' Row counterpart of the header move: lbl024 goes to lbl021's position
                            ' and lbl025 to lbl023's.
                            .Control("lbl024MEN010C011").Left = .Control("lbl021MEN010C011").Left
                            .Control("lbl025MEN010C011").Left = .Control("lbl023MEN010C011").Left
                            .Control("lbl026MEN010C011").Visible = True
                            .Control("lbl027MEN010C011").Visible = True
                        End With
                    Next
                End If
            End With
        Catch ex As Exception
            ' Throw without an argument passes the original exception and its stack trace to the
            ' caller unchanged, so a partly applied layout is left as it is.
            Throw
        End Try


    End Sub
    '↑2015/08/08 ADD END

    '↓2015/08/08 ADD BEGIN
    '************************************************************************************************
    '* メソッド名     : 科歴情報の貸出情報を表示する／しないの切り替え
    '* 
    '* 機能           : 科歴情報の貸出情報を表示する／しないの切り替え
    '* 
    '* 返し値         : なし
    '* 
    '* 機能説明       : チェックボックスの状態によって貸出情報を
    '*                : 表示する／しないの切り替えを行う。
    '************************************************************************************************
    Private Sub setVisibleChLend()
        log(clsSysMst.logLevel.DEBUG, "setVisibleChLend", "科歴情報の貸出情報を表示する／しないの切り替え Start")
        Dim iRow As Integer
        Try
            ' This list follows the same scheme as setVisibleHspLend. Header labels lbl024–lbl026
            ' (C012) and row labels lbl031–lbl033 (C013) are the lending columns. The labels that
            ' shift are lbl027/lbl028 in the header and lbl034/lbl035 in the rows.
            With mlr025MEN010F010
                If chk015MEN010F010.Checked = True Then
                    .HeaderLabel("lbl024MEN010C012").Visible = True
                    .HeaderLabel("lbl025MEN010C012").Visible = True
                    .HeaderLabel("lbl026MEN010C012").Visible = True
                    ' Checked: lbl027 and lbl028 take the places of lbl029 and lbl030, which are
                    ' then hidden.
                    .HeaderLabel("lbl027MEN010C012").Left = .HeaderLabel("lbl029MEN010C012").Left
                    .HeaderLabel("lbl028MEN010C012").Left = .HeaderLabel("lbl030MEN010C012").Left
                    .HeaderLabel("lbl029MEN010C012").Visible = False
                    .HeaderLabel("lbl030MEN010C012").Visible = False
                    For iRow = 0 To .RowCount - 1
                        With .Rows(iRow)
                            .Control("lbl031MEN010C013").Visible = True
                            .Control("lbl032MEN010C013").Visible = True
                            .Control("lbl033MEN010C013").Visible = True
                            .Control("lbl034MEN010C013").Left = .Control("lbl036MEN010C013").Left
                            .Control("lbl035MEN010C013").Left = .Control("lbl037MEN010C013").Left
                            .Control("lbl036MEN010C013").Visible = False
                            .Control("lbl037MEN010C013").Visible = False
                        End With
                    Next
                Else
                    .HeaderLabel("lbl024MEN010C012").Visible = False
                    .HeaderLabel("lbl025MEN010C012").Visible = False
                    .HeaderLabel("lbl026MEN010C012").Visible = False
                    ' Unchecked: lbl027 moves to lbl024's position and lbl028 to lbl026's, closing
                    ' the gap left by the three hidden headers.
                    .HeaderLabel("lbl027MEN010C012").Left = .HeaderLabel("lbl024MEN010C012").Left
                    .HeaderLabel("lbl028MEN010C012").Left = .HeaderLabel("lbl026MEN010C012").Left
                    .HeaderLabel("lbl029MEN010C012").Visible = True
                    .HeaderLabel("lbl030MEN010C012").Visible = True
                    For iRow = 0 To .RowCount - 1
                        With .Rows(iRow)
                            .Control("lbl031MEN010C013").Visible = False
                            .Control("lbl032MEN010C013").Visible = False
                            .Control("lbl033MEN010C013").Visible = False
                            ' Row counterpart: lbl034 moves to lbl031 and lbl035 to lbl033,
                            ' reading positions of labels hidden just above.
                            .Control("lbl034MEN010C013").Left = .Control("lbl031MEN010C013").Left
                            .Control("lbl035MEN010C013").Left = .Control("lbl033MEN010C013").Left
                            .Control("lbl036MEN010C013").Visible = True
                            .Control("lbl037MEN010C013").Visible = True
                        End With
                    Next
                End If
            End With
        Catch ex As Exception
            ' The exception is rethrown as is, matching the first method.
            Throw
        End Try

    End Sub
    '↑2015/08/08 ADD END
End Class
