Option Explicit On
Imports XCM
Imports XCM.clsSysMst
Imports XCM.datEnv

Partial Public Class MEN010F060
Inherits MEN000F020

    '****************************************************************************
    ' 機能      : 画面チェック処理
    '
    ' 返り値    : Boolean   True(正常終了)/False(エラーあり)
    '****************************************************************************
    Public Overrides Function ChkData() As Boolean

        '--デバックログ
        log(clsSysMst.logLevel.debug, "ChkData", "チェック処理 Start")

        ' chkBox and lblCnt are rebuilt for each section, and position i in both must name the
        ' same item. lblCnt must be at least as long as chkBox, or lblCnt(i) throws inside the
        ' loop.
        Dim chkBox() As CheckBox = Nothing                          'チェックボックスコントロール配列へのポインタ
        Dim lblCnt() As Label = Nothing                         '件数ラベルコントロール配列へのポインタ
        ' Loop variable for the opening For Each over BtnControls. No section after that loop
        ' reads it.
        Dim btnItm As Button                                    'ボタンコントロールへのポインタ
        ' One index shared by every section's loop. Each For starts it again at 0, so no value
        ' carries from one section's loop into the next.
        Dim i As Integer = 0                                    'ループインデックスカウンタ

        '--DB取得用
        Dim result As Collections.ArrayList = Nothing
        ' itmCnt is set before every use, so no value carries over between items or sections.
        Dim itmCnt As Integer = 0                               '項目ごとの件数
        ' Holds what the current section's getter returned, or Nothing when that section's boxes
        ' are not selected. Each section assigns it before testing it. The one exception is the CB
        ' child medical cost block, which touches it only when its environment test passes.
        Dim list As Collections.ArrayList

        ' Every section runs inside this one Try. If a getter or check call throws in a middle
        ' section, the earlier sections have already written their labels, page counters and
        ' buttons. The later sections keep whatever they showed before this call, and so do lbl002
        ' and lbl005 to lbl016, because those summary labels are only written after the last
        ' section.
        Try
            '--初期化
            result = New Collections.ArrayList()

            '--エラーテーブル初期化
            cliMEN010F060.clearErrTable()

            '--全ページエラー件数初期化
            pTotal_Error_Cnt = 0
            ' The page counters are only ever added to below, so they must be reset here. Without
            ' this, a second ChkData call would add onto the previous totals.
            ptpg018MEN010F060_Error_Cnt = 0
            ptpg044MEN010F060_Error_Cnt = 0
            ptpg058MEN010F060_Error_Cnt = 0
            ptpg093MEN010F060_Error_Cnt = 0
            ptpg110MEN010F060_Error_Cnt = 0
            ptpg124MEN010F060_Error_Cnt = 0
            ptpg135MEN010F060_Error_Cnt = 0
            ptpg146MEN010F060_Error_Cnt = 0
            ptpg157MEN010F060_Error_Cnt = 0
            ptpg176MEN010F060_Error_Cnt = 0
            ptpg182MEN010F060_Error_Cnt = 0
            ptpg190MEN010F060_Error_Cnt = 0

            '==============================
            '＊＊＊＊＊18 基本情報＊＊＊＊＊
            '更新日と時刻:2012/12/14 11:45
            '------------------------------
            '---------------------------------
            '更新日と時刻:2012/12/21 23:23

            'ボタン非活性化
            For Each btnItm In BtnControls
                ' Every button in BtnControls is turned off first. A button enabled by an earlier
                ' run stays off unless this run finds a non-zero count for it.
                btnItm.Enabled = False
            Next

            '--各チェックボックスをコントロール配列に登録
            chkBox = New CheckBox() {chk020MEN010F060, _
                                     chk022MEN010F060, _
                                     chk024MEN010F060}
            '--各件数ラベルをコントロール配列に登録
            lblCnt = New Label() {lbl021MEN010F060, _
                                  lbl023MEN010F060, _
                                  lbl025MEN010F060}

            '---------------------------------------
            '← 【S19】の部分にチェック項目を追加する
            If getCheckBoxState(chkBox) = True Then
                ' Data is read only when getCheckBoxState returns True for this section's boxes.
                ' Otherwise no query runs and the section counts as empty.
                list = cliMEN010F060.getBasicInfo(PatientNo)
            Else
                ' Setting list to Nothing sends this section into the Clear branch below, so
                ' chkBasicInfo is not called for it at all.
                list = Nothing
            End If

            ' A Nothing list from the getter is handled the same way as a section whose boxes are
            ' not selected.
            If Not list Is Nothing Then
                ' The check call returns one count per entry of chkBox, in the same order, so
                ' result(i), chkBox(i) and lblCnt(i) must describe the same item. Whenever result
                ' is not empty it must hold at least chkBox.Length entries, or the loop below
                ' throws ArgumentOutOfRangeException. Every section below follows this same rule.
                result = cliMEN010F060.chkBasicInfo(list, Me, pTotal_Error_Cnt, chkBox)
            Else
                ' Clearing sets Count to zero. The loop then leaves every label of this section at
                ' 0, and the button guard below fails. Here result is still the ArrayList made at
                ' the start, which exists so this Clear has an object to act on.
                result.Clear()
            End If 'チェックボックス制御処理

            '--結果を配列にセット
            For i = 0 To chkBox.Length - 1
                '--採取件数を初期化
                lblCnt(i).Text = 0
                ' The label is reset before this test, so a skipped or empty section shows 0
                ' rather than the count from an earlier run.
                If result.Count = 0 Then
                    ' result.Count does not change inside the loop, so for an empty result every
                    ' pass takes this branch. Every label of the section then ends at the plain 0
                    ' written just above, and the counter and checked tests are never reached.
                    Continue For
                End If

                ' An unchecked item keeps 0 and adds nothing to its page counter, even when result
                ' holds a non-zero count for it.
                If chkBox(i).Checked() = True Then
                    '------------------------------------------------------------------------------------------------------
                    '← 【S20】場所だけ分類コードの疑問符「-1」を各項目に合わせて変更し、【S19】にも同様の項目を追加する
                    'lblCnt(0)の「0」は全分類共通。この後の「Form.DispCountFor」も同じ
                    lblCnt(i).Text = CInt(result(i)).ToString(CONST_DISPCOUNTFORMAT)
                    ' CInt of Nothing returns 0 in Visual Basic, so the label line above already
                    ' shows a formatted 0 for a Nothing entry. This test gives itmCnt that same 0
                    ' explicitly.
                    If result(i) Is Nothing Then
                        itmCnt = 0
                    Else
                        ' CInt also converts numeric strings and rounds fractional values to the
                        ' nearest even integer, so an entry of 2.5 counts as 2 and 3.5 as 4. An
                        ' entry that cannot be converted throws, and it would already have thrown
                        ' on the label line above.
                        itmCnt = CInt(result(i))
                    End If
                    ' For example, result {2, 5, 1} with chk022 unchecked gives labels 2, 0 and 1
                    ' and adds 3 to ptpg018. The guard below then turns on btn026 because
                    ' result(2) is 1.
                    ptpg018MEN010F060_Error_Cnt += itmCnt
                    '------------------------------------------------------------------------------------------------------
                End If '各チェックボックス制御処理
            Next i

            '--閉鎖のボタン制御
            '----------------------------------------------------------------------------------------------------------
            '← 【S21】場所だけ分類コードの比較コードを各項目に合わせて追加する
            If result.Count > 2 AndAlso result(2) IsNot Nothing AndAlso result(2) <> 0 Then
                ' btn026 belongs to position 2, chk024 and lbl025. The guard reads only result and
                ' never chk024.Checked, so the box matters here only through what chkBasicInfo put
                ' in result(2). The AndAlso chain reads result(2) only when result has at least
                ' three entries, and compares it only when it is not Nothing.
                btn026MEN010F060.Enabled = True
            End If
            '----------------------------------------------------------------------------------------------------------

            '==============================
            '＊＊＊＊＊44 死亡（直接死因)＊＊＊＊＊
            '---------------------------------------
            '← 【S19】の部分にチェック項目を追加する
            '--各チェックボックスをコントロール配列に登録
            chkBox = New CheckBox() {chk028MEN010F060, _
                                     chk030MEN010F060, _
                                     chk032MEN010F060}
            '--各件数ラベルをコントロール配列に登録
            lblCnt = New Label() {lbl029MEN010F060, _
                                  lbl031MEN010F060, _
                                  lbl033MEN010F060}

            '---------------------------------------
            '← 【S19】の部分にチェック項目を追加する
            If getCheckBoxState(chkBox) = True Then
                ' The two death sections call getDeathInfo with the same first three arguments and
                ' differ only in the last one. This list goes to chkDeathOutsideInfo, the next to
                ' chkDeathInsideInfo.
                list = cliMEN010F060.getDeathInfo(PatientNo, "3", "1", False)
            Else
                ' With none of the three death boxes selected, chkDeathOutsideInfo is skipped and
                ' the list left in result by the basic details section is emptied below.
                list = Nothing
            End If

            If Not list Is Nothing Then
                ' The returned list replaces result, so from here on result no longer refers to
                ' the list the basic details section used. This section has three items and no
                ' button guard after its loop.
                result = cliMEN010F060.chkDeathOutsideInfo(list, Me, pTotal_Error_Cnt, chkBox)
            Else
                ' From the second section on, result holds the list the previous check call
                ' returned. This Clear empties that list, so it reads as an empty result for this
                ' section.
                result.Clear()
            End If 'チェックボックス制御処理

            '--結果を配列にセット
            For i = 0 To chkBox.Length - 1
                '--採取件数を初期化
                lblCnt(i).Text = 0
                If result.Count = 0 Then
                    Continue For
                End If

                ' In both death sections and in the CB child section, the label inside this block
                ' is set from result(i) directly, not through CInt and CONST_DISPCOUNTFORMAT. An
                ' Integer 5 becomes the text 5 with no format applied, and a Nothing entry is
                ' passed to Text as Nothing rather than as 0.
                If chkBox(i).Checked() = True Then
                    '------------------------------------------------------------------------------------------------------
                    '← 【S20】場所だけ分類コードの疑問符「-1」を各項目に合わせて変更し、【S19】にも同様の項目を追加する
                    'lblCnt(0)の「0」は全分類共通。この後の「Form.DispCountFor」も同じ
                    lblCnt(i).Text = result(i)
                    ' Because the label line above does not convert the value, this test is the
                    ' only step that turns a Nothing entry into a count of 0 for this section.
                    If result(i) Is Nothing Then
                        itmCnt = 0
                    Else
                        itmCnt = CInt(result(i))
                    End If
                    ' Both death sections add to the same counter as basic details, so lbl005
                    ' shows the sum of all three sections.
                    ptpg018MEN010F060_Error_Cnt += itmCnt
                    '------------------------------------------------------------------------------------------------------
                End If '各チェックボックス制御処理
            Next i

            '==============================
            '＊＊＊＊＊58 死亡（直接死因)＊＊＊＊＊
            '---------------------------------------
            '← 【S19】の部分にチェック項目を追加する
            '--各チェックボックスをコントロール配列に登録
            chkBox = New CheckBox() {chk035MEN010F060, _
                                     chk037MEN010F060, _
                                     chk039MEN010F060, _
                                     chk041MEN010F060}
            '--各件数ラベルをコントロール配列に登録
            lblCnt = New Label() {lbl036MEN010F060, _
                                  lbl038MEN010F060, _
                                  lbl040MEN010F060, _
                                  lbl042MEN010F060}

            '---------------------------------------
            '← 【S19】の部分にチェック項目を追加する
            If getCheckBoxState(chkBox) = True Then
                list = cliMEN010F060.getDeathInfo(PatientNo, "3", "1", True)
            Else
                list = Nothing
            End If

            If Not list Is Nothing Then
                ' chkDeathInsideInfo gets the four-box array, so its result needs four entries.
                ' Position 3 is also read by the button guard after the loop.
                result = cliMEN010F060.chkDeathInsideInfo(list, Me, pTotal_Error_Cnt, chkBox)
            Else
                result.Clear()
            End If 'チェックボックス制御処理

            '--結果を配列にセット
            For i = 0 To chkBox.Length - 1
                '--採取件数を初期化
                lblCnt(i).Text = 0
                If result.Count = 0 Then
                    Continue For
                End If

                ' As in the first death section, the label inside this block takes result(i)
                ' unformatted.
                If chkBox(i).Checked() = True Then
                    '------------------------------------------------------------------------------------------------------
                    '← 【S20】場所だけ分類コードの疑問符「-1」を各項目に合わせて変更し、【S19】にも同様の項目を追加する
                    'lblCnt(0)の「0」は全分類共通。この後の「Form.DispCountFor」も同じ
                    lblCnt(i).Text = result(i)
                    If result(i) Is Nothing Then
                        itmCnt = 0
                    Else
                        itmCnt = CInt(result(i))
                    End If
                    ' For example, result {1, 0, 2, 3} with all four boxes checked adds 6 to
                    ' ptpg018, on top of what basic details and the first death section already
                    ' added.
                    ptpg018MEN010F060_Error_Cnt += itmCnt
                    '------------------------------------------------------------------------------------------------------
                End If '各チェックボックス制御処理
            Next i

            '--閉鎖のボタン制御
            '----------------------------------------------------------------------------------------------------------
            '← 【S21】場所だけ分類コードの比較コードを各項目に合わせて追加する
            If result.Count > 3 AndAlso result(3) IsNot Nothing AndAlso result(3) <> 0 Then
                ' btn043 belongs to position 3, chk041 and lbl042. result.Count > 3 stops
                ' result(3) from being read on a shorter list, and a cleared result fails at this
                ' first test, so an unselected section never enables the button.
                btn043MEN010F060.Enabled = True
            End If
            '----------------------------------------------------------------------------------------------------------

            '==============================
            '＊＊＊＊＊93 入院情報＊＊＊＊＊
            'チェック対象データ型:EPInfo.vb/VIInfo.vb(→clsItem010.vb)
            '更新日と時刻:2012/12/22 14:34
            '---------------------------------------
            '← 【S19】の部分にチェック項目を追加する
            '--各チェックボックスをコントロール配列に登録
            chkBox = New CheckBox() {chk046MEN010F060, _
                                     chk048MEN010F060, _
                                     chk051MEN010F060, _
                                     chk053MEN010F060, _
                                     chk055MEN010F060}
            '--各件数ラベルをコントロール配列に登録
            lblCnt = New Label() {lbl047MEN010F060, _
                                  lbl049MEN010F060, _
                                  lbl052MEN010F060, _
                                  lbl054MEN010F060, _
                                  lbl056MEN010F060}

            '---------------------------------------
            '← 【S19】の部分にチェック項目を追加する
            If getCheckBoxState(chkBox) = True Then
                list = cliMEN010F060.getHspInfo(PatientNo)
            Else
                list = Nothing
            End If

            If Not list Is Nothing Then
                ' chkHspInfo receives the five-box array. Two of its five entries, positions 1 and
                ' 4, also decide buttons after the loop.
                result = cliMEN010F060.chkHspInfo(list, Me, pTotal_Error_Cnt, chkBox)
            Else
                result.Clear()
            End If 'チェックボックス制御処理

            '--結果を配列にセット
            For i = 0 To chkBox.Length - 1
                '--採取件数を初期化
                lblCnt(i).Text = 0
                If result.Count = 0 Then
                    Continue For
                End If

                ' For example, result {0, 2, 0, 0, 1} with all five boxes checked shows 0, 2, 0, 0
                ' and 1 in lbl047 to lbl056 and adds 3 to ptpg044. Both btn050 and btn057 are then
                ' enabled below.
                If chkBox(i).Checked() = True Then
                    '------------------------------------------------------------------------------------------------------
                    '← 【S20】場所だけ分類コードの疑問符「-1」を各項目に合わせて変更し、【S19】にも同様の項目を追加する
                    'lblCnt(0)の「0」は全分類共通。この後の「Form.DispCountFor」も同じ
                    lblCnt(i).Text = CInt(result(i)).ToString(CONST_DISPCOUNTFORMAT)
                    If result(i) Is Nothing Then
                        itmCnt = 0
                    Else
                        itmCnt = CInt(result(i))
                    End If
                    ' Admission counts go into ptpg044, shown in lbl006. From here on, the counter
                    ' numbers do not match the numbers in the section headers.
                    ptpg044MEN010F060_Error_Cnt += itmCnt
                    '------------------------------------------------------------------------------------------------------

                End If '各チェックボックス制御処理
            Next i

            '--閉鎖のボタン制御
            '----------------------------------------------------------------------------------------------------------
            '← 【S21】場所だけ分類コードの比較コードを各項目に合わせて追加する
            If result.Count > 1 AndAlso result(1) IsNot Nothing AndAlso result(1) <> 0 Then
                ' btn050 belongs to position 1, chk048 and lbl049.
                btn050MEN010F060.Enabled = True
            End If
            '----------------------------------------------------------------------------------------------------------
            '--閉鎖のボタン制御
            '----------------------------------------------------------------------------------------------------------
            '← 【S21】場所だけ分類コードの比較コードを各項目に合わせて追加する
            If result.Count > 4 AndAlso result(4) IsNot Nothing AndAlso result(4) <> 0 Then
                ' btn057 belongs to position 4, chk055 and lbl056. The two guards are separate. A
                ' cleared result enables neither, and each button looks only at its own entry, so
                ' a zero in result(1) does not stop btn057.
                btn057MEN010F060.Enabled = True
            End If
            '----------------------------------------------------------------------------------------------------------
            '==============================
            '＊＊＊＊＊110 合併症（疾患名抽出マスタ) : MED0640＊＊＊＊＊
            'チェック対象データ型:GPInfo.vb(→clsItem010.vb)
            '更新日と時刻:2012/12/22 14:34
            '---------------------------------------
            '← 【S19】の部分にチェック項目を追加する
            '--各チェックボックスをコントロール配列に登録
            chkBox = New CheckBox() {chk060MEN010F060, _
                                     chk062MEN010F060, _
                                     chk064MEN010F060, _
                                     chk066MEN010F060, _
                                     chk068MEN010F060, _
                                     chk070MEN010F060, _
                                     chk072MEN010F060, _
                                     chk074MEN010F060, _
                                     chk076MEN010F060, _
                                     chk078MEN010F060, _
                                     chk080MEN010F060, _
                                     chk082MEN010F060, _
                                     chk084MEN010F060, _
                                     chk087MEN010F060, _
                                     chk090MEN010F060, _
                                     chk200MEN010F060}
            '--各件数ラベルをコントロール配列に登録
            lblCnt = New Label() {lbl061MEN010F060, _
                                  lbl063MEN010F060, _
                                  lbl065MEN010F060, _
                                  lbl067MEN010F060, _
                                  lbl069MEN010F060, _
                                  lbl071MEN010F060, _
                                  lbl073MEN010F060, _
                                  lbl075MEN010F060, _
                                  lbl077MEN010F060, _
                                  lbl079MEN010F060, _
                                  lbl081MEN010F060, _
                                  lbl083MEN010F060, _
                                  lbl085MEN010F060, _
                                  lbl088MEN010F060, _
                                  lbl091MEN010F060, _
                                  lbl201MEN010F060}

            '---------------------------------------
            '← 【S19】の部分にチェック項目を追加する
            If getCheckBoxState(chkBox) = True Then
                ' A single getChInfo call serves all sixteen complication boxes, the largest array
                ' in this method.
                list = cliMEN010F060.getChInfo(PatientNo)
            Else
                list = Nothing
            End If

            If Not list Is Nothing Then
                ' chkChInfo takes two more arguments than most check calls, and both are passed as
                ' Nothing here. Its result must reach position 15, chk200 and lbl201, whenever
                ' that box is checked.
                result = cliMEN010F060.chkChInfo(list, Me, pTotal_Error_Cnt, chkBox, Nothing, Nothing)
            Else
                result.Clear()
            End If 'チェックボックス制御処理

            '--結果を配列にセット
            For i = 0 To chkBox.Length - 1
                '--採取件数を初期化
                lblCnt(i).Text = 0
                If result.Count = 0 Then
                    Continue For
                End If

                ' For example, if every entry is 0 except result(12) = 4 and chk084 is checked,
                ' lbl085 shows 4 and ptpg058 gains 4. btn086 is enabled below, while btn089 and
                ' btn092 stay off.
                If chkBox(i).Checked() = True Then
                    '------------------------------------------------------------------------------------------------------
                    '← 【S20】場所だけ分類コードの疑問符「-1」を各項目に合わせて変更し、【S19】にも同様の項目を追加する
                    'lblCnt(0)の「0」は全分類共通。この後の「Form.DispCountFor」も同じ
                    lblCnt(i).Text = CInt(result(i)).ToString(CONST_DISPCOUNTFORMAT)
                    If result(i) Is Nothing Then
                        itmCnt = 0
                    Else
                        itmCnt = CInt(result(i))
                    End If
                    ' Complication counts go into ptpg058, shown in lbl007.
                    ptpg058MEN010F060_Error_Cnt += itmCnt
                    '------------------------------------------------------------------------------------------------------
                End If '各チェックボックス制御処理
            Next i

            '--閉鎖のボタン制御
            '----------------------------------------------------------------------------------------------------------
            '← 【S21】場所だけ分類コードの比較コードを各項目に合わせて追加する
            If result.Count > 12 AndAlso result(12) IsNot Nothing AndAlso result(12) <> 0 Then
                ' Positions 12, 13 and 14 pair with chk084, chk087 and chk090 and drive btn086,
                ' btn089 and btn092. The last item, chk200 at position 15, has no button.
                btn086MEN010F060.Enabled = True
            End If
            ' Each guard compares its own index with result.Count, so the three buttons are
            ' decided separately and a zero at one position does not affect the others.
            If result.Count > 13 AndAlso result(13) IsNot Nothing AndAlso result(13) <> 0 Then
                btn089MEN010F060.Enabled = True
            End If
            If result.Count > 14 AndAlso result(14) IsNot Nothing AndAlso result(14) <> 0 Then
                btn092MEN010F060.Enabled = True
            End If
            '----------------------------------------------------------------------------------------------------------

            '==============================
            '＊＊＊＊＊135 全身形質異常（現病:疾患名情報=TPG009）＊＊＊＊＊
            '---------------------------------------
            '← 【S19】の部分にチェック項目を追加する
            '--各チェックボックスをコントロール配列に登録
            chkBox = New CheckBox() {chk095MEN010F060, _
                                     chk097MEN010F060, _
                                     chk099MEN010F060, _
                                     chk101MEN010F060, _
                                     chk103MEN010F060, _
                                     chk105MEN010F060, _
                                     chk107MEN010F060}
            '--各件数ラベルをコントロール配列に登録
            lblCnt = New Label() {lbl096MEN010F060, _
                                  lbl098MEN010F060, _
                                  lbl100MEN010F060, _
                                  lbl102MEN010F060, _
                                  lbl104MEN010F060, _
                                  lbl106MEN010F060, _
                                  lbl108MEN010F060}
            '---------------------------------------
            '← 【S19】の部分にチェック項目を追加する
            If getCheckBoxState(chkBox) = True Then
                list = cliMEN010F060.getDiseaseNameInfo(PatientNo)
            Else
                list = Nothing
            End If

            If Not list Is Nothing Then
                ' Seven boxes here. Only the last one, position 6 (chk107 and lbl108), also drives
                ' a button.
                result = cliMEN010F060.chkDiseaseNameInfo(list, Me, pTotal_Error_Cnt, chkBox)
            Else
                result.Clear()
            End If 'チェックボックス制御処理

            '--結果を配列にセット
            For i = 0 To chkBox.Length - 1
                '--採取件数を初期化
                lblCnt(i).Text = 0
                If result.Count = 0 Then
                    Continue For
                End If

                If chkBox(i).Checked() = True Then
                    '------------------------------------------------------------------------------------------------------
                    '← 【S20】場所だけ分類コードの疑問符「-1」を各項目に合わせて変更し、【S19】にも同様の項目を追加する
                    'lblCnt(0)の「0」は全分類共通。この後の「Form.DispCountFor」も同じ
                    lblCnt(i).Text = CInt(result(i)).ToString(CONST_DISPCOUNTFORMAT)
                    If result(i) Is Nothing Then
                        itmCnt = 0
                    Else
                        itmCnt = CInt(result(i))
                    End If
                    ' These counts go into ptpg093, shown in lbl008.
                    ptpg093MEN010F060_Error_Cnt += itmCnt
                    '------------------------------------------------------------------------------------------------------
                End If '各チェックボックス制御処理
            Next i
            '--閉鎖のボタン制御
            '----------------------------------------------------------------------------------------------------------
            '← 【S21】場所だけ分類コードの比較コードを各項目に合わせて追加する
            If result.Count > 6 AndAlso result(6) IsNot Nothing AndAlso result(6) <> 0 Then
                ' For example, result {0, 0, 0, 0, 0, 0, 2} with chk107 checked shows 2 in lbl108,
                ' adds 2 to ptpg093 and enables btn109.
                btn109MEN010F060.Enabled = True
            End If
            '----------------------------------------------------------------------------------------------------------
            '==============================
            '＊＊＊＊＊146 手術・分娩合併症＊＊＊＊＊
            '---------------------------------------
            '← 【S19】の部分にチェック項目を追加する
            '--各チェックボックスをコントロール配列に登録
            chkBox = New CheckBox() {chk112MEN010F060, _
                                     chk114MEN010F060, _
                                     chk116MEN010F060, _
                                     chk118MEN010F060, _
                                     chk121MEN010F060, _
                                     chk202MEN010F060, _
                                     chk204MEN010F060}
            '--各件数ラベルをコントロール配列に登録
            lblCnt = New Label() {lbl113MEN010F060, _
                                  lbl115MEN010F060, _
                                  lbl117MEN010F060, _
                                  lbl119MEN010F060, _
                                  lbl122MEN010F060, _
                                  lbl203MEN010F060, _
                                  lbl205MEN010F060}

            '---------------------------------------
            '← 【S19】の部分にチェック項目を追加する
            If getCheckBoxState(chkBox) = True Then
                list = cliMEN010F060.getOpeInfo(PatientNo)
            Else
                list = Nothing
            End If

            If Not list Is Nothing Then
                ' chkOpeInfo takes one extra argument, passed as Nothing. Its seven positions run
                ' chk112, chk114, chk116, chk118, chk121, chk202 and chk204, and only positions 3
                ' and 4 have buttons.
                result = cliMEN010F060.chkOpeInfo(list, Me, pTotal_Error_Cnt, chkBox, Nothing)
            Else
                result.Clear()
            End If 'チェックボックス制御処理

            '--結果を配列にセット
            For i = 0 To chkBox.Length - 1
                '--採取件数を初期化
                lblCnt(i).Text = 0
                If result.Count = 0 Then
                    Continue For
                End If

                ' For example, result {0, 1, 0, 2, 0, 0, 3} with all boxes checked adds 6 to
                ' ptpg110. btn120 is enabled because result(3) is 2, and btn123 stays off because
                ' result(4) is 0.
                If chkBox(i).Checked() = True Then
                    '------------------------------------------------------------------------------------------------------
                    '← 【S20】場所だけ分類コードの疑問符「-1」を各項目に合わせて変更し、【S19】にも同様の項目を追加する
                    'lblCnt(0)の「0」は全分類共通。この後の「Form.DispCountFor」も同じ
                    lblCnt(i).Text = CInt(result(i)).ToString(CONST_DISPCOUNTFORMAT)
                    If result(i) Is Nothing Then
                        itmCnt = 0
                    Else
                        itmCnt = CInt(result(i))
                    End If
                    ' Surgery and delivery counts go into ptpg110, shown in lbl009.
                    ptpg110MEN010F060_Error_Cnt += itmCnt
                    '------------------------------------------------------------------------------------------------------
                End If '各チェックボックス制御処理
            Next i

            '--閉鎖のボタン制御
            '----------------------------------------------------------------------------------------------------------
            '← 【S21】場所だけ分類コードの比較コードを各項目に合わせて追加する
            If result.Count > 3 AndAlso result(3) IsNot Nothing AndAlso result(3) <> 0 Then
                ' btn120 belongs to position 3, chk118 and lbl119.
                btn120MEN010F060.Enabled = True
            End If
            ' btn123 belongs to position 4, chk121 and lbl122, and is tested independently of
            ' btn120.
            If result.Count > 4 AndAlso result(4) IsNot Nothing AndAlso result(4) <> 0 Then
                btn123MEN010F060.Enabled = True
            End If
            '----------------------------------------------------------------------------------------------------------

            '==============================
            '＊＊＊＊＊157 予防接種歴＊＊＊＊＊
            '更新日と時刻:2012/12/22 14:34
            '---------------------------------------
            '--各チェックボックスをコントロール配列に登録
            chkBox = New CheckBox() {chk126MEN010F060, _
                                     chk128MEN010F060, _
                                     chk130MEN010F060, _
                                     chk132MEN010F060}
            '--各件数ラベルをコントロール配列に登録
            lblCnt = New Label() {lbl127MEN010F060, _
                                  lbl129MEN010F060, _
                                  lbl131MEN010F060, _
                                  lbl133MEN010F060}

            '---------------------------------------
            '← 【S19】の部分にチェック項目を追加する
            If getCheckBoxState(chkBox) = True Then
                list = cliMEN010F060.getCareInfo(PatientNo)
            Else
                list = Nothing
            End If

            If Not list Is Nothing Then
                ' Four boxes. Position 3, chk132 and lbl133, also drives btn134.
                result = cliMEN010F060.chkCareInfo(list, Me, pTotal_Error_Cnt, chkBox)
            Else
                result.Clear()
            End If 'チェックボックス制御処理

            '--結果を配列にセット
            For i = 0 To chkBox.Length - 1
                '--採取件数を初期化
                lblCnt(i).Text = 0
                If result.Count = 0 Then
                    Continue For
                End If

                If chkBox(i).Checked() = True Then
                    '------------------------------------------------------------------------------------------------------
                    '← 【S20】場所だけ分類コードの疑問符「-1」を各項目に合わせて変更し、【S19】にも同様の項目を追加する
                    'lblCnt(0)の「0」は全分類共通。この後の「Form.DispCountFor」も同じ
                    lblCnt(i).Text = CInt(result(i)).ToString(CONST_DISPCOUNTFORMAT)
                    If result(i) Is Nothing Then
                        itmCnt = 0
                    Else
                        itmCnt = CInt(result(i))
                    End If
                    ' Vaccination counts go into ptpg124, shown in lbl010.
                    ptpg124MEN010F060_Error_Cnt += itmCnt
                    '------------------------------------------------------------------------------------------------------
                End If '各チェックボックス制御処理
            Next i

            '--閉鎖のボタン制御
            '----------------------------------------------------------------------------------------------------------
            '← 【S21】場所だけ分類コードの比較コードを各項目に合わせて追加する
            If result.Count > 3 AndAlso result(3) IsNot Nothing AndAlso result(3) <> 0 Then
                ' For example, result {1, 0, 0, 0} with all boxes checked shows 1 in lbl127 and
                ' adds 1 to ptpg124, and btn134 stays off because result(3) is 0.
                btn134MEN010F060.Enabled = True
            End If
            '----------------------------------------------------------------------------------------------------------

            '==============================
            '＊＊＊＊＊176 検査情報＊＊＊＊＊
            '更新日と時刻:2012/12/22 14:34
            '---------------------------------------
            '--各チェックボックスをコントロール配列に登録
            chkBox = New CheckBox() {chk137MEN010F060, _
                                     chk139MEN010F060, _
                                     chk141MEN010F060, _
                                     chk143MEN010F060}
            '--各件数ラベルをコントロール配列に登録
            lblCnt = New Label() {lbl138MEN010F060, _
                                  lbl140MEN010F060, _
                                  lbl142MEN010F060, _
                                  lbl144MEN010F060}

            '---------------------------------------
            '← 【S19】の部分にチェック項目を追加する
            If getCheckBoxState(chkBox) = True Then
                list = cliMEN010F060.getTestInfo(PatientNo)
            Else
                list = Nothing
            End If

            If Not list Is Nothing Then
                ' Four boxes with the same layout as vaccinations. Positions 0 to 2 only feed
                ' labels and ptpg135, and position 3, chk143 and lbl144, also drives btn145.
                result = cliMEN010F060.chkTestInfo(list, Me, pTotal_Error_Cnt, chkBox)
            Else
                result.Clear()
            End If 'チェックボックス制御処理

            '--結果を配列にセット
            For i = 0 To chkBox.Length - 1
                '--採取件数を初期化
                lblCnt(i).Text = 0
                If result.Count = 0 Then
                    Continue For
                End If

                If chkBox(i).Checked() = True Then
                    '------------------------------------------------------------------------------------------------------
                    '← 【S20】場所だけ分類コードの疑問符「-1」を各項目に合わせて変更し、【S19】にも同様の項目を追加する
                    'lblCnt(0)の「0」は全分類共通。この後の「Form.DispCountFor」も同じ
                    lblCnt(i).Text = CInt(result(i)).ToString(CONST_DISPCOUNTFORMAT)
                    If result(i) Is Nothing Then
                        itmCnt = 0
                    Else
                        itmCnt = CInt(result(i))
                    End If
                    ' Test counts go into ptpg135, shown in lbl011.
                    ptpg135MEN010F060_Error_Cnt += itmCnt
                    '------------------------------------------------------------------------------------------------------
                End If '各チェックボックス制御処理
            Next i

            '--閉鎖のボタン制御
            '----------------------------------------------------------------------------------------------------------
            '← 【S21】場所だけ分類コードの比較コードを各項目に合わせて追加する
            If result.Count > 3 AndAlso result(3) IsNot Nothing AndAlso result(3) <> 0 Then
                ' For example, result {0, 0, 0, 5} with chk143 checked shows 5 in lbl144, adds 5
                ' to ptpg135 and enables btn145.
                btn145MEN010F060.Enabled = True
            End If
            '----------------------------------------------------------------------------------------------------------

            '==============================
            '＊＊＊＊＊182 救急＊＊＊＊＊
            '更新日と時刻:2012/12/22 14:34
            '---------------------------------------
            '--各チェックボックスをコントロール配列に登録
            chkBox = New CheckBox() {chk148MEN010F060, _
                                     chk150MEN010F060, _
                                     chk152MEN010F060, _
                                     chk154MEN010F060}
            '--各件数ラベルをコントロール配列に登録
            lblCnt = New Label() {lbl149MEN010F060, _
                                  lbl151MEN010F060, _
                                  lbl153MEN010F060, _
                                  lbl155MEN010F060}

            '---------------------------------------
            '← 【S19】の部分にチェック項目を追加する
            If getCheckBoxState(chkBox) = True Then
                list = cliMEN010F060.getEmergencyInfo(PatientNo)
            Else
                list = Nothing
            End If

            If Not list Is Nothing Then
                ' Four boxes. Position 3, chk154 and lbl155, also drives btn156.
                result = cliMEN010F060.chkEmergencyInfo(list, Me, pTotal_Error_Cnt, chkBox)
            Else
                result.Clear()
            End If 'チェックボックス制御処理

            '--結果を配列にセット
            For i = 0 To chkBox.Length - 1
                '--採取件数を初期化
                lblCnt(i).Text = 0
                If result.Count = 0 Then
                    Continue For
                End If

                If chkBox(i).Checked() = True Then
                    '------------------------------------------------------------------------------------------------------
                    '← 【S20】場所だけ分類コードの疑問符「-1」を各項目に合わせて変更し、【S19】にも同様の項目を追加する
                    'lblCnt(0)の「0」は全分類共通。この後の「Form.DispCountFor」も同じ
                    lblCnt(i).Text = CInt(result(i)).ToString(CONST_DISPCOUNTFORMAT)
                    If result(i) Is Nothing Then
                        itmCnt = 0
                    Else
                        itmCnt = CInt(result(i))
                    End If
                    ' Emergency counts go into ptpg146, shown in lbl012.
                    ptpg146MEN010F060_Error_Cnt += itmCnt
                    '------------------------------------------------------------------------------------------------------
                End If '各チェックボックス制御処理
            Next i

            '--閉鎖のボタン制御
            '----------------------------------------------------------------------------------------------------------
            '← 【S21】場所だけ分類コードの比較コードを各項目に合わせて追加する
            If result.Count > 3 AndAlso result(3) IsNot Nothing AndAlso result(3) <> 0 Then
                ' For example, result {2, 0, 0, 1} with all boxes checked adds 3 to ptpg146 and
                ' enables btn156 because result(3) is 1.
                btn156MEN010F060.Enabled = True
            End If
            '----------------------------------------------------------------------------------------------------------

            '==============================
            '＊＊＊＊＊190 移植の有無、CBの有無＊＊＊＊＊
            '更新日と時刻:2012/12/22 14:34
            '---------------------------------------
            '--各チェックボックスをコントロール配列に登録
            chkBox = New CheckBox() {chk159MEN010F060, _
                                     chk161MEN010F060, _
                                     chk163MEN010F060, _
                                     chk166MEN010F060}
            '--各件数ラベルをコントロール配列に登録
            lblCnt = New Label() {lbl160MEN010F060, _
                                  lbl162MEN010F060, _
                                  lbl164MEN010F060, _
                                  lbl167MEN010F060}

            '---------------------------------------
            '← 【S19】の部分にチェック項目を追加する
            If getCheckBoxState(chkBox) = True Then
                list = cliMEN010F060.getCbInfo(PatientNo)
            Else
                list = Nothing
            End If

            If Not list Is Nothing Then
                ' Four boxes. Positions 2 and 3, chk163 and chk166, also drive btn165 and btn168.
                result = cliMEN010F060.chkCbInfo(list, Me, pTotal_Error_Cnt, chkBox)
            Else
                result.Clear()
            End If 'チェックボックス制御処理

            '--結果を配列にセット
            For i = 0 To chkBox.Length - 1
                '--採取件数を初期化
                lblCnt(i).Text = 0
                If result.Count = 0 Then
                    Continue For
                End If

                ' For example, result {0, 0, 1, 0} with all boxes checked shows 1 in lbl164 and
                ' adds 1 to ptpg157. Below, btn165 is enabled and btn168 stays off.
                If chkBox(i).Checked() = True Then
                    '------------------------------------------------------------------------------------------------------
                    '← 【S20】場所だけ分類コードの疑問符「-1」を各項目に合わせて変更し、【S19】にも同様の項目を追加する
                    'lblCnt(0)の「0」は全分類共通。この後の「Form.DispCountFor」も同じ
                    lblCnt(i).Text = CInt(result(i)).ToString(CONST_DISPCOUNTFORMAT)
                    If result(i) Is Nothing Then
                        itmCnt = 0
                    Else
                        itmCnt = CInt(result(i))
                    End If
                    ' Transplant counts go into ptpg157, shown in lbl013.
                    ptpg157MEN010F060_Error_Cnt += itmCnt
                    '------------------------------------------------------------------------------------------------------
                End If '各チェックボックス制御処理
            Next i

            '--閉鎖のボタン制御
            '----------------------------------------------------------------------------------------------------------
            '← 【S21】場所だけ分類コードの比較コードを各項目に合わせて追加する
            If result.Count > 2 AndAlso result(2) IsNot Nothing AndAlso result(2) <> 0 Then
                btn165MEN010F060.Enabled = True
            End If
            If result.Count > 3 AndAlso result(3) IsNot Nothing AndAlso result(3) <> 0 Then
                btn168MEN010F060.Enabled = True
            End If
            '----------------------------------------------------------------------------------------------------------


            '==============================
            '＊＊＊＊＊200 CB児情報＊＊＊＊＊
            '----------------------------------
            '--各チェックボックスをコントロール配列に登録
            chkBox = New CheckBox() {chk170MEN010F060, _
                                   chk172MEN010F060, _
                                   chk174MEN010F060}
            '--各件数ラベルをコントロール配列に登録
            lblCnt = New Label() {lbl171MEN010F060, _
                                  lbl173MEN010F060, _
                                  lbl175MEN010F060}
            ' These boxes are tested like any other section, with no environment condition. The CB
            ' child medical cost section further down is the one that also depends on ENV_JGS.
            If getCheckBoxState(chkBox) = True Then
                list = cliMEN010F060.getCbChildInfo(PatientNo)
            Else
                list = Nothing
            End If

            If Not list Is Nothing Then
                ' Three boxes and no button guard after the loop, so this section changes only
                ' lbl171, lbl173, lbl175 and ptpg157.
                result = cliMEN010F060.chkCbChildInfo(list, Me, pTotal_Error_Cnt, chkBox)
            Else
                result.Clear()
            End If 'チェックボックス制御処理

            '--結果を配列にセット
            For i = 0 To chkBox.Length - 1
                '--採取件数を初期化
                lblCnt(i).Text = 0
                If result.Count = 0 Then
                    Continue For
                End If

                ' Here too the label inside this block receives result(i) unformatted, as in the
                ' two death sections.
                If chkBox(i).Checked() = True Then
                    'lblCnt(0)の「0」は全分類共通。この後の「Form.DispCountFor」も同じ
                    lblCnt(i).Text = result(i)
                    If result(i) Is Nothing Then
                        itmCnt = 0
                    Else
                        itmCnt = CInt(result(i))
                    End If
                    ' CB child counts are added to ptpg157 as well, so lbl013 shows them together
                    ' with the transplant section.
                    ptpg157MEN010F060_Error_Cnt += itmCnt
                End If '各チェックボックス制御処理
            Next i

            '==============================
            '＊＊＊＊＊202 レンタル情報＊＊＊＊＊
            '更新日と時刻:2012/12/22 14:34
            '---------------------------------------
            '--各チェックボックスをコントロール配列に登録
            chkBox = New CheckBox() {chk178MEN010F060, _
                                     chk180MEN010F060}
            '--各件数ラベルをコントロール配列に登録
            lblCnt = New Label() {lbl179MEN010F060, _
                                  lbl181MEN010F060}

            '---------------------------------------
            '← 【S19】の部分にチェック項目を追加する
            If getCheckBoxState(chkBox) = True Then
                ' Rental has two boxes and no button guard after its loop.
                list = cliMEN010F060.getLenditmInfo(PatientNo)
            Else
                list = Nothing
            End If

            If Not list Is Nothing Then
                result = cliMEN010F060.chkLenditmInfo(list, Me, pTotal_Error_Cnt, chkBox)
            Else
                result.Clear()
            End If 'チェックボックス制御処理

            '--結果を配列にセット
            For i = 0 To chkBox.Length - 1
                '--採取件数を初期化
                lblCnt(i).Text = 0
                If result.Count = 0 Then
                    Continue For
                End If

                ' For example, result {1, 2} with both boxes checked shows 1 and 2 in lbl179 and
                ' lbl181 and adds 3 to ptpg176.
                If chkBox(i).Checked() = True Then
                    '------------------------------------------------------------------------------------------------------
                    '← 【S20】場所だけ分類コードの疑問符「-1」を各項目に合わせて変更し、【S19】にも同様の項目を追加する
                    'lblCnt(0)の「0」は全分類共通。この後の「Form.DispCountFor」も同じ
                    lblCnt(i).Text = CInt(result(i)).ToString(CONST_DISPCOUNTFORMAT)
                    If result(i) Is Nothing Then
                        itmCnt = 0
                    Else
                        itmCnt = CInt(result(i))
                    End If
                    ' Rental counts go into ptpg176, shown in lbl014.
                    ptpg176MEN010F060_Error_Cnt += itmCnt
                    '------------------------------------------------------------------------------------------------------
                End If '各チェックボックス制御処理
            Next i

            '==============================
            '＊＊＊＊＊205 医療費情報＊＊＊＊＊
            '更新日と時刻:2012/12/22 14:34
            '---------------------------------------
            '--各チェックボックスをコントロール配列に登録
            chkBox = New CheckBox() {chk184MEN010F060}
            '--各件数ラベルをコントロール配列に登録
            lblCnt = New Label() {lbl185MEN010F060}

            '---------------------------------------
            '← 【S19】の部分にチェック項目を追加する
            If getCheckBoxState(chkBox) = True Then
                ' Medical cost has one box, so result(0) alone sets its label, its share of
                ' ptpg182 and its button.
                list = cliMEN010F060.getMedCostInfo(PatientNo)
            Else
                list = Nothing
            End If

            If Not list Is Nothing Then
                result = cliMEN010F060.chkMedCostInfo(list, Me, pTotal_Error_Cnt, chkBox)
            Else
                result.Clear()
            End If 'チェックボックス制御処理

            '--結果を配列にセット
            For i = 0 To chkBox.Length - 1
                '--採取件数を初期化
                lblCnt(i).Text = 0
                If result.Count = 0 Then
                    Continue For
                End If

                If chkBox(i).Checked() = True Then
                    '------------------------------------------------------------------------------------------------------
                    '← 【S20】場所だけ分類コードの疑問符「-1」を各項目に合わせて変更し、【S19】にも同様の項目を追加する
                    'lblCnt(0)の「0」は全分類共通。この後の「Form.DispCountFor」も同じ
                    lblCnt(i).Text = CInt(result(i)).ToString(CONST_DISPCOUNTFORMAT)
                    If result(i) Is Nothing Then
                        itmCnt = 0
                    Else
                        itmCnt = CInt(result(i))
                    End If
                    ' Medical cost counts go into ptpg182, shown in lbl015.
                    ptpg182MEN010F060_Error_Cnt += itmCnt
                    '------------------------------------------------------------------------------------------------------
                End If '各チェックボックス制御処理
            Next i

            '--閉鎖のボタン制御
            '----------------------------------------------------------------------------------------------------------
            '← 【S21】場所だけ分類コードの比較コードを各項目に合わせて追加する
            If result.Count > 0 AndAlso result(0) IsNot Nothing AndAlso result(0) <> 0 Then
                ' For example, result {3} with chk184 checked shows 3 in lbl185, adds 3 to ptpg182
                ' and enables btn186. With {0}, the label shows 0 and the button stays off.
                btn186MEN010F060.Enabled = True
            End If
            '----------------------------------------------------------------------------------------------------------
            '==============================
            '＊＊＊＊＊ CB児の医療費情報＊＊＊＊＊
            '更新日と時刻:2012/12/22 14:34
            '---------------------------------------
            '←ログインユーザが施設為か否かのチェックを追加（両方必要）
            '--各チェックボックスをコントロール配列に登録
            chkBox = New CheckBox() {chk187MEN010F060}
            '--各件数ラベルをコントロール配列に登録
            lblCnt = New Label() {lbl188MEN010F060}
            ' This section runs only when ENV_JGS is "3" or "4". Otherwise lbl188 is not reset and
            ' keeps the text it had before this call, and btn189 stays off from the start of the
            ' method. Nothing is added to ptpg182, and result keeps the medical cost counts until
            ' the route section replaces it.
            If ctlEnvData.getEnv(Enum_ENV.ENV_JGS) = "3" OrElse ctlEnvData.getEnv(Enum_ENV.ENV_JGS) = "4" Then

                '---------------------------------------
                '← 【S19】の部分にチェック項目を追加する
                If getCheckBoxState(chkBox) = True Then
                    ' This runs only inside the environment test, so getMedCostChInfo is not
                    ' called for any other ENV_JGS value, even when chk187 is checked.
                    list = cliMEN010F060.getMedCostChInfo(PatientNo)
                Else
                    list = Nothing
                End If

                If Not list Is Nothing Then
                    result = cliMEN010F060.chkMedCostChInfo(list, Me, pTotal_Error_Cnt, chkBox)
                Else
                    result.Clear()
                End If 'チェックボックス制御処理

                '--結果を配列にセット
                For i = 0 To chkBox.Length - 1
                    '--採取件数を初期化
                    lblCnt(i).Text = 0
                    If result.Count = 0 Then
                        Continue For
                    End If

                    If chkBox(i).Checked() = True Then
                        '------------------------------------------------------------------------------------------------------
                        '← 【S20】場所だけ分類コードの疑問符「-1」を各項目に合わせて変更し、【S19】にも同様の項目を追加する
                        'lblCnt(0)の「0」は全分類共通。この後の「Form.DispCountFor」も同じ
                        lblCnt(i).Text = CInt(result(i)).ToString(CONST_DISPCOUNTFORMAT)
                        If result(i) Is Nothing Then
                            itmCnt = 0
                        Else
                            itmCnt = CInt(result(i))
                        End If
                        ' Added to ptpg182 together with the medical cost section, so lbl015 shows
                        ' both whenever this section runs.
                        ptpg182MEN010F060_Error_Cnt += itmCnt
                        '------------------------------------------------------------------------------------------------------
                    End If '各チェックボックス制御処理
                Next i

                '--閉鎖のボタン制御
                '----------------------------------------------------------------------------------------------------------
                '← 【S21】場所だけ分類コードの比較コードを各項目に合わせて追加する
                If result.Count > 0 AndAlso result(0) IsNot Nothing AndAlso result(0) <> 0 Then
                    ' For example, ENV_JGS "3" with chk187 checked and result {2} shows 2 in
                    ' lbl188, adds 2 to ptpg182 and enables btn189.
                    btn189MEN010F060.Enabled = True
                End If
                '----------------------------------------------------------------------------------------------------------
            End If
            '==============================
            '＊＊＊＊＊繰り返し使用向け経路情報＊＊＊＊＊
            '更新日と時刻:2012/12/22 14:34
            '---------------------------------------
            '--各チェックボックスをコントロール配列に登録
            chkBox = New CheckBox() {chk192MEN010F060, _
                                     chk194MEN010F060, _
                                     chk196MEN010F060, _
                                     chk198MEN010F060}
            '--各件数ラベルをコントロール配列に登録
            lblCnt = New Label() {lbl193MEN010F060, _
                                  lbl195MEN010F060, _
                                  lbl197MEN010F060, _
                                  lbl199MEN010F060}
            '---------------------------------------
            '← 【S19】の部分にチェック項目を追加する
            If getCheckBoxState(chkBox) = True Then
                ' The route list comes from getMtiPathInfo but is checked by chkPathInfo against
                ' four boxes, chk192 to chk198.
                list = cliMEN010F060.getMtiPathInfo(PatientNo)
            Else
                list = Nothing
            End If

            If Not list Is Nothing Then
                result = cliMEN010F060.chkPathInfo(list, Me, pTotal_Error_Cnt, chkBox)
            Else
                result.Clear()
            End If 'チェックボックス制御処理

            '--結果を配列にセット
            For i = 0 To chkBox.Length - 1
                '--採取件数を初期化
                lblCnt(i).Text = 0
                If result.Count = 0 Then
                    Continue For
                End If

                ' This is the last section and it has no button guard, so it changes only lbl193
                ' to lbl199 and ptpg190. For example, result {0, 1, 1, 0} with all boxes checked
                ' adds 2.
                If chkBox(i).Checked() = True Then
                    '------------------------------------------------------------------------------------------------------
                    '← 【S20】場所だけ分類コードの疑問符「-1」を各項目に合わせて変更し、【S19】にも同様の項目を追加する
                    'lblCnt(0)の「0」は全分類共通。この後の「Form.DispCountFor」も同じ
                    lblCnt(i).Text = CInt(result(i)).ToString(CONST_DISPCOUNTFORMAT)
                    If result(i) Is Nothing Then
                        itmCnt = 0
                    Else
                        itmCnt = CInt(result(i))
                    End If
                    ' Route counts go into ptpg190, shown in lbl016.
                    ptpg190MEN010F060_Error_Cnt += itmCnt
                    '------------------------------------------------------------------------------------------------------
                End If '各チェックボックス制御処理
            Next i

            '--------------------------------------------------------------------------------------------------------------
            '↑ ここまでが、一つの画面上にある、一つのタブページであった場合に必ず設定すべき項目群（タブがある場合は別）
            '--------------------------------------------------------------------------------------------------------------

            '==============================
            '＊＊＊＊＊最終処理＊＊＊＊＊
            '全ページ共通の処理群
            '----------------------------------------

            '------------------------------------------------------------------------------------------------------
            '↓ エラー総数を表示するラベル名を必ず変更すること（「lbl002MEN010F060」の部分）
            '全エラー数の総和をテキストコントロールに表示
            '------------------------------------------------------------------------------------------------------
            lbl002MEN010F060.Text = pTotal_Error_Cnt.ToString(CONST_DISPCOUNTFORMAT)

            '全PG
            lbl005MEN010F060.Text = ptpg018MEN010F060_Error_Cnt.ToString(CONST_DISPCOUNTFORMAT)
            ' lbl005 to lbl016 show the twelve page counters in the order they were reset. Three
            ' counters cover more than one section: ptpg018 holds basic details and both death
            ' sections, ptpg157 holds transplants and CB children, and ptpg182 holds both medical
            ' cost sections.
            lbl006MEN010F060.Text = ptpg044MEN010F060_Error_Cnt.ToString(CONST_DISPCOUNTFORMAT)
            lbl007MEN010F060.Text = ptpg058MEN010F060_Error_Cnt.ToString(CONST_DISPCOUNTFORMAT)
            lbl008MEN010F060.Text = ptpg093MEN010F060_Error_Cnt.ToString(CONST_DISPCOUNTFORMAT)
            lbl009MEN010F060.Text = ptpg110MEN010F060_Error_Cnt.ToString(CONST_DISPCOUNTFORMAT)
            lbl010MEN010F060.Text = ptpg124MEN010F060_Error_Cnt.ToString(CONST_DISPCOUNTFORMAT)
            lbl011MEN010F060.Text = ptpg135MEN010F060_Error_Cnt.ToString(CONST_DISPCOUNTFORMAT)
            lbl012MEN010F060.Text = ptpg146MEN010F060_Error_Cnt.ToString(CONST_DISPCOUNTFORMAT)
            lbl013MEN010F060.Text = ptpg157MEN010F060_Error_Cnt.ToString(CONST_DISPCOUNTFORMAT)
            lbl014MEN010F060.Text = ptpg176MEN010F060_Error_Cnt.ToString(CONST_DISPCOUNTFORMAT)
            lbl015MEN010F060.Text = ptpg182MEN010F060_Error_Cnt.ToString(CONST_DISPCOUNTFORMAT)
            ' These labels are written only after every section has run, so each one shows the
            ' final sum of its counter. For example, basic details {2, 0, 1}, with the two death
            ' sections adding 1 and 6, shows 10 in lbl005.
            lbl016MEN010F060.Text = ptpg190MEN010F060_Error_Cnt.ToString(CONST_DISPCOUNTFORMAT)

            ' In this method pTotal_Error_Cnt is only reset and passed to the check calls; the
            ' per-item counts added to the page counters are never added to it. These two buttons
            ' therefore depend on what those calls left in it, not on the sum shown in lbl005 to
            ' lbl016.
            If pTotal_Error_Cnt <> 0 Then
                ' The opening loop over BtnControls is the only line in this method that turns
                ' buttons off. These two are therefore switched on together here or left as they
                ' were after that loop.
                btn003MEN010F060.Enabled = True
                btn004MEN010F060.Enabled = True
            End If
            ' This is the only return. Errors reach the caller as exceptions, never as False.
            Return True

        Catch ex As Exception
            ' Throw without an operand rethrows the same exception with its original stack trace,
            ' after the Finally block has run.
            Throw
        Finally
            '--インスタンス解放
            list = Nothing
            ' This runs on both the return and the rethrow path. Clearing these locals does not
            ' undo labels, buttons or counters already set.
            chkBox = Nothing
            ' Setting the arrays to Nothing drops only this method's references to them. The
            ' checkboxes and labels they listed stay on the form unchanged.
            lblCnt = Nothing
            '--変数一掃
            result = Nothing
            btnItm = Nothing
            i = 0
        End Try

    End Function

End Class
