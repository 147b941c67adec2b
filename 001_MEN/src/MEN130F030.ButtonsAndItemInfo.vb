' Sets up the entry fields for DPC items on this screen and handles three of its buttons.
' setComboBoxInit fills the dropdowns with fixed code/label lists, and in child style mode also
' fills two of them from the database. setItemInfo reads item definitions through clsMTI_DPC,
' makes visible the control group for each item whose input flag is non-zero, and returns how many
' such items it found. The button handlers share the form field frmMEN130F021 and the record
' HspRec: one copies a weight from HspRec, and the other two open MEN130F021 for the admission or
' discharge ADL score.
Option Explicit On

Imports XCM.clsSysMst.logLevel
Imports XCM.clsSysMst.mstConfigData
Imports XCM.clsStrCom
Imports XCM.clsStrCom.formatMode
Imports XCM.clsComFnc
Imports XCM.clsComFnc.msgKind
Imports XCM.clsComFnc.msgNo
Imports XCM.clsComFnc.FncNo
Imports MEN.clsMENCOMMON
Imports MEN.LSTMEN
Imports XCM
Imports XCM.cls99Base.Enum_DBActionCode
Imports XCM.cls99Base.errLoggingObj.errLogLevel
Imports XCM.cls99Base.commandObj
Imports XSP.clsComboCom.Enum_ComboType
Imports XCM.MultiComboBox.clsMultiComboBox
Imports XCM.MultiComboBox.clsMultiComboBox.btnZoomKbn
Imports XCM.MultiComboBox.clsMultiComboBox.cmbFIX_KEY

Partial Public Class MEN130F030
    Inherits MEN000F030

#Region "イベント"
    ''' <summary>
    ''' 体重複写クリックイベント
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks>
    ''' </remarks>
    Private Sub btn034MEN130F030_Click(sender As Object, e As EventArgs) Handles btn034MEN130F030.Click
        '開始ログ
        log(eDebug, "btn034MEN130F030_Click", "体重複写クリックイベント Start")
        ' Any exception is passed to ErrorProc, and the focus call below is then skipped.
        Try
            '確認メッセージ
            If confMsg("Q0005", {"直近の入退院歴から体重を取得", Nothing}) = MsgBoxResult.Yes Then
                ' The weight is copied only when confMsg returns MsgBoxResult.Yes; any other
                ' answer leaves the current value in the weight field as it is.
                num032MEN130F030.Text = HspRec.WEIGHT
            End If

            'フォーカスセット
            num032MEN130F030.Focus()

        Catch ex As Exception
            ' The second argument is True in all three handlers.
            ErrorProc(ex, True)
        End Try
    End Sub
    ''' <summary>
    ''' ADLスコア入院時
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks>
    ''' </remarks>
    Private Sub btn041MEN130F030_Click(sender As Object, e As EventArgs) Handles btn041MEN130F030.Click
        '開始ログ
        Call log(eDebug, "btn041MEN130F030_Click", "入院時のＡＤＬスコアクリックイベント Start")

        ' The field is cleared and then replaced, so each click opens a new MEN130F021 and never
        ' reopens an earlier one.
        Try
            'IDisposable
            frmMEN130F021 = Nothing

            ' The kind is eHsp, and the name and current text of txt042 are passed with it so the
            ' child form knows which box it serves. The discharge handler passes the same kind of
            ' arguments with eOutHsp, txt044 and False as the last value.
            frmMEN130F021 = New MEN130F021(ExeMode,
                                           Enum_AdlScoreKind.eHsp,
                                           txt042MEN130F030.Name,
                                           txt042MEN130F030.Text,
                                           True)
            'フォームの起動
            nextForm(frmMEN130F021)

            ' This runs after nextForm returns, so the focus goes back to the admission ADL text
            ' box.
            txt042MEN130F030.Focus()

        Catch ex As Exception
            '例外が発生した時の処理
            ErrorProc(ex, True)
        End Try
    End Sub
    ''' <summary>
    ''' ADLスコア退院時
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks>
    ''' </remarks>
    Private Sub btn043MEN130F030_Click(sender As Object, e As EventArgs) Handles btn043MEN130F030.Click
        '開始ログ
        Call log(eDebug, "btn043MEN130F030_Click", "退院時のＡＤＬスコアクリックイベント Start")

        Try
            'IDisposable
            frmMEN130F021 = Nothing

            ' Same as the admission handler except for eOutHsp, the discharge text box txt044 and
            ' a final argument of False.
            frmMEN130F021 = New MEN130F021(ExeMode,
                                           Enum_AdlScoreKind.eOutHsp,
                                           txt044MEN130F030.Name,
                                           txt044MEN130F030.Text,
                                           False)
            'フォームの起動
            nextForm(frmMEN130F021)

            ' Puts the focus back on the discharge ADL text box after the child form call.
            txt044MEN130F030.Focus()

        Catch ex As Exception
            '例外が発生した時の処理
            ErrorProc(ex, True)
        End Try
    End Sub
#End Region

#Region "setComboBoxInit"
    ''' <summary>
    ''' コンボボックス初期設定
    ''' </summary>
    Private Sub setComboBoxInit()
        'コンボボックス初期設定開始ログ
        log(eMethod, "setComboBoxInit", "コンボボックス初期設定 Start")

        'IDisposable
        Dim cc As clsMENCOMMON = Nothing
        ' clsComboCom supplies the database-backed lists used only in child style mode.
        Dim ccb As XSP.clsComboCom = Nothing
        ' pulldown holds plain value lists, and pulldownList holds code/label pairs, where index 0
        ' is the code and index 1 is the display text.
        Dim pulldown As String()
        Dim pulldownList As String()()

        ' Errors are rethrown to the caller unchanged, and the Finally block clears the local
        ' references whether or not an error occurred.
        Try
            cc = New clsMENCOMMON
            ccb = New XSP.clsComboCom

            '子画面の場合
            If styleMode = Enum_StyleMode.eChild Then

                ' A database connection is opened only in child style mode and is disposed when
                ' the Using block ends, right after both structured-item combos are filled.
                Using db As New XCM.clsDB(ctlConfigData, False)
                    '構造化項目
                    With cmb005MEN130F030
                        ' The tumour list comes from getCombo with eMEN_Tumor, and
                        ' setDropDownWidth is called after the data source is assigned.
                        .DataSource = ccb.getCombo(db, eMEN_Tumor)
                        .setDropDownWidth()
                    End With
                    With cmb014MEN130F030
                        ' The cancer stage list is loaded through the same connection in the same
                        ' way.
                        .DataSource = ccb.getCombo(db, eMEN_CancerStage)
                        .setDropDownWidth()
                    End With

                End Using

                'プルダウン
                pulldownList = {New String() {"0", "無"},
                                New String() {"1", "有"}}
                ' cmb008 and cmb011 are filled only in child style mode, so in other modes this
                ' method gives them no items.
                cc.setComboBoxData(cmb008MEN130F030, pulldownList)
                pulldownList = {New String() {"0", "無"},
                                New String() {"1", "有"}}
                ' A new array with the same 0/1 pairs is built for this second combo rather than
                ' reusing the first one.
                cc.setComboBoxData(cmb011MEN130F030, pulldownList)

            End If
            'プルダウン
            pulldownList = {New String() {"0", "無"},
                            New String() {"1", "有"},
                            New String() {"2", "不明"}}
            ' This list is filled in every style mode and has a third code, 2, for unknown.
            cc.setComboBoxData(cmb020MEN130F030, pulldownList)
            'プルダウン
            pulldownList = {New String() {"0", "初発"},
                            New String() {"1", "再発"}}
            ' Code 0 is the first occurrence and code 1 is a recurrence.
            cc.setComboBoxData(cmb046MEN130F030, pulldownList)

            'プルダウン
            pulldown = {"TX",
                        "T0",
                        "Tis",
                        "Tis（DCIS）",
                        "Tis（LCIS）",
                        "Tis（Paget）",
                        "Tispu",
                        "Tispd",
                        "T1mic",
                        "T1",
                        "T1a",
                        "T1a1",
                        "T1a2",
                        "T1b",
                        "T1b1",
                        "T1b2",
                        "T1c",
                        "T2",
                        "T2a",
                        "T2b",
                        "T2c",
                        "T3",
                        "T3a",
                        "T3b",
                        "T3c",
                        "T4",
                        "T4a",
                        "T4b",
                        "T4c",
                        "T4d",
                        "Ta"}
            ' This is a one-dimensional array, so it goes to the plain-list overload of
            ' setComboBoxData with no separate code column, and the entries appear in the order
            ' written.
            cc.setComboBoxData(cmb049MEN130F030, pulldown)

            'プルダウン
            pulldown = {"NX",
                        "N0",
                        "N1",
                        "N1a",
                        "N1b",
                        "N2",
                        "N2a",
                        "N2b",
                        "N2c",
                        "N3",
                        "N3a",
                        "N3b",
                        "N3c"}
            ' This plain list runs from NX to N3c.
            cc.setComboBoxData(cmb051MEN130F030, pulldown)
            'プルダウン
            pulldown = {"MX",
                        "M0",
                        "M1",
                        "M1a",
                        "M1b",
                        "M1c"}
            ' This plain list runs from MX to M1c.
            cc.setComboBoxData(cmb053MEN130F030, pulldown)
            'プルダウン
            pulldown = {"0",
                        "1",
                        "1N",
                        "1A",
                        "1B",
                        "2",
                        "2N",
                        "2A",
                        "2B",
                        "2C",
                        "3",
                        "3N",
                        "3A",
                        "3B",
                        "3C",
                        "4",
                        "4N",
                        "4A",
                        "4B",
                        "4S",
                        "9"}
            ' The entries mix digits and letter suffixes, so they stay strings and their order
            ' comes from the array, not from any sort.
            cc.setComboBoxData(cmb055MEN130F030, pulldown)

            'プルダウン
            pulldownList = {New String() {"0", "症候がない"},
                            New String() {"1", "障害はない"},
                            New String() {"2", "軽度の障害"},
                            New String() {"3", "中等度の障害"},
                            New String() {"4", "中等度から重度の障害"},
                            New String() {"5", "重度の障害"},
                            New String() {"6", "死亡"},
                            New String() {"9", "不明"}}
            ' Codes 0 to 6 follow the list order, but unknown is coded 9, so a code cannot be
            ' worked out from list position. For example, the eighth entry has code 9, not 7.
            cc.setComboBoxData(cmb057MEN130F030, pulldownList)
            pulldownList = {New String() {"0", "症候がない"},
                            New String() {"1", "障害はない"},
                            New String() {"2", "軽度の障害"},
                            New String() {"3", "中等度の障害"},
                            New String() {"4", "中等度から重度の障害"},
                            New String() {"5", "重度の障害"},
                            New String() {"6", "死亡"},
                            New String() {"9", "不明"}}
            ' This is an identical but separately built list for the second combo of the same
            ' kind.
            cc.setComboBoxData(cmb060MEN130F030, pulldownList)

            'プルダウン
            pulldownList = {New String() {"1", "Ⅰ"},
                            New String() {"2", "Ⅱ"},
                            New String() {"3", "Ⅲ"},
                            New String() {"4", "Ⅳ"},
                            New String() {"5", "Ⅴ"},
                            New String() {"0", "不明"}}
            ' Unknown is coded 0 but placed last, so the sixth entry carries code 0 and codes 1 to
            ' 5 come first.
            cc.setComboBoxData(cmb065MEN130F030, pulldownList)

            'プルダウン
            pulldownList = {New String() {"1", "Ⅰ"},
                            New String() {"2", "Ⅱ"},
                            New String() {"3", "Ⅲ"},
                            New String() {"4", "Ⅳ"},
                            New String() {"9", "該当しない"},
                            New String() {"0", "分類不能"}}
            ' The last two entries are coded 9 and then 0, so here too list position does not
            ' match the code.
            cc.setComboBoxData(cmb068MEN130F030, pulldownList)

            'プルダウン
            pulldownList = {New String() {"1", "ＣｌａｓｓⅠ"},
                            New String() {"2", "ＣｌａｓｓⅡ"},
                            New String() {"3", "ＣｌａｓｓⅢ"},
                            New String() {"4", "ＣｌａｓｓⅣ"},
                            New String() {"0", "不明"}}
            ' The labels use full-width characters, and code 0 again stands for unknown at the end
            ' of the list.
            cc.setComboBoxData(cmb071MEN130F030, pulldownList)

            'プルダウン
            pulldownList = {New String() {"1", "Ｃｌａｓｓ１"},
                            New String() {"2", "Ｃｌａｓｓ２"},
                            New String() {"3", "Ｃｌａｓｓ３"},
                            New String() {"4", "Ｃｌａｓｓ４"},
                            New String() {"0", "不明"}}
            ' This has the same layout as the previous list but uses Arabic numerals in the
            ' labels.
            cc.setComboBoxData(cmb074MEN130F030, pulldownList)


            'プルダウン
            pulldownList = {New String() {"1", "任意入院"},
                            New String() {"2", "医療保護入院"},
                            New String() {"3", "措置入院"},
                            New String() {"4", "応急入院"}}
            ' Codes 1 to 4 follow the list order.
            cc.setComboBoxData(cmb091MEN130F030, pulldownList)


            'プルダウン
            pulldownList = {New String() {"0", "無"},
                            New String() {"1", "有（経口）"},
                            New String() {"2", "有（経静脈又は経動脈）"},
                            New String() {"3", "有（その他）"}}
            ' Code 0 means none, and codes 1 to 3 split "yes" by route.
            cc.setComboBoxData(cmb104MEN130F030, pulldownList)

            'プルダウン
            pulldownList = {New String() {"0", "無"},
                            New String() {"1", "有"}}
            ' This is a simple 0/1 none-or-present pair, filled in every style mode.
            cc.setComboBoxData(cmb107MEN130F030, pulldownList)

        Catch ex As Exception
            ' Rethrow keeps the original stack trace so the caller's handler sees where the list
            ' setup failed.
            Throw
        Finally
            ' The helper objects are not in Using blocks, and here only their references are
            ' dropped.
            cc = Nothing
            ccb = Nothing
            pulldown = Nothing
            pulldownList = Nothing
        End Try
    End Sub
#End Region

    ''' <summary> 
    ''' 項目表示
    ''' </summary>
    Private Function setItemInfo() As Integer
        '項目設定開始ログ
        log(eMethod, "setItemInfo", "項目設定 Start")

        'IDisposable
        Dim dpcItemInfoList As ArrayList = Nothing
        ' The loop variable is declared outside the loop so the Finally block can clear it.
        Dim rec As XSP.datMTI_DPC_DPCITEMINFO = Nothing

        ' result stays 0 unless a list is returned, which makes 0 the answer both for no data and
        ' for no enabled items.
        Dim result As Integer = 0
        Dim cnt As Integer = 0
        Try

            ' The clsMTI_DPC object is disposed as soon as the list is fetched, and the loop below
            ' works only on the returned ArrayList.
            Using ccd As New XSP.clsMTI_DPC
                ' The query is chosen by the enum value getDPCItemInfo601 and passed to
                ' getDPCItemInfo.
                Dim sql As XSP.sqlMTI_DPC.Enum_SqlNo = XSP.sqlMTI_DPC.Enum_SqlNo.getDPCItemInfo601
                dpcItemInfoList = ccd.getDPCItemInfo(sql)
            End Using

            ' If the list is Nothing, the loop and the count assignment are skipped and 0 is
            ' returned. An empty list also returns 0 because the loop does not run.
            If dpcItemInfoList IsNot Nothing Then
                ' Each ArrayList element is converted to datMTI_DPC_DPCITEMINFO, so an element of
                ' another type throws, and that exception is rethrown below.
                For Each rec In dpcItemInfoList
                    '入力区分が0以外の場合
                    If rec.INPUT_FLG <> 0 Then
                        ' Every record with a non-zero flag is counted, even when its S_ITM_CD
                        ' matches no case or repeats an earlier one. For example, records (code 5,
                        ' flag 1), (code 6, flag 0) and (code 99, flag 2) give a count of 2 but
                        ' show only the code 5 group.
                        cnt += 1
                        ' Each case turns on one control group and puts CONTENT into its caption.
                        ' Nothing is ever hidden here, so controls for absent or disabled items
                        ' keep the visibility they had before the call.
                        Select Case rec.S_ITM_CD
                            Case 1
                                ' Code 1 shows cmb020, whose 0/1/2 list was filled in every style
                                ' mode.
                                lbl019MEN130F030.Visible = True
                                cmb020MEN130F030.Visible = True
                                lbl021MEN130F030.Visible = True
                                lbl019MEN130F030.Text = rec.CONTENT
                            Case 2
                                lbl022MEN130F030.Visible = True
                                num023MEN130F030.Visible = True
                                lbl024MEN130F030.Visible = True
                                lbl022MEN130F030.Text = rec.CONTENT
                            Case 3
                                lbl025MEN130F030.Visible = True
                                num026MEN130F030.Visible = True
                                lbl025MEN130F030.Text = rec.CONTENT
                            Case 4
                                lbl027MEN130F030.Visible = True
                                num028MEN130F030.Visible = True
                                lbl029MEN130F030.Visible = True
                                ' Code 4 also shows btn030 next to its numeric field.
                                btn030MEN130F030.Visible = True
                                lbl027MEN130F030.Text = rec.CONTENT
                            Case 5
                                lbl031MEN130F030.Visible = True
                                num032MEN130F030.Visible = True
                                lbl033MEN130F030.Visible = True
                                ' Code 5 shows the weight field num032 and btn034, whose click
                                ' handler above can fill that field from HspRec.WEIGHT.
                                btn034MEN130F030.Visible = True
                                lbl031MEN130F030.Text = rec.CONTENT
                            Case 6
                                lbl035MEN130F030.Visible = True
                                num036MEN130F030.Visible = True
                                lbl035MEN130F030.Text = rec.CONTENT
                            Case 7
                                lbl037MEN130F030.Visible = True
                                txt038MEN130F030.Visible = True
                                lbl037MEN130F030.Text = rec.CONTENT
                            Case 8
                                lbl039MEN130F030.Visible = True
                                txt040MEN130F030.Visible = True
                                lbl039MEN130F030.Text = rec.CONTENT
                            Case 9
                                ' For code 9 the caption goes on btn041 itself, so the button that
                                ' opens the admission ADL form shows CONTENT and no separate label
                                ' is used.
                                btn041MEN130F030.Visible = True
                                txt042MEN130F030.Visible = True
                                btn041MEN130F030.Text = rec.CONTENT
                            Case 10
                                ' Code 10 works like code 9 but for btn043 and the discharge ADL
                                ' text box.
                                btn043MEN130F030.Visible = True
                                txt044MEN130F030.Visible = True
                                btn043MEN130F030.Text = rec.CONTENT
                            Case 11
                                lbl045MEN130F030.Visible = True
                                cmb046MEN130F030.Visible = True
                                lbl047MEN130F030.Visible = True
                                lbl045MEN130F030.Text = rec.CONTENT

                            Case 12
                                lbl048MEN130F030.Visible = True
                                ' Codes 12 to 15 show the combos filled with the plain value lists
                                ' from setComboBoxInit.
                                cmb049MEN130F030.Visible = True
                                lbl048MEN130F030.Text = rec.CONTENT

                            Case 13
                                lbl050MEN130F030.Visible = True
                                cmb051MEN130F030.Visible = True
                                lbl050MEN130F030.Text = rec.CONTENT

                            Case 14
                                lbl052MEN130F030.Visible = True
                                cmb053MEN130F030.Visible = True
                                lbl052MEN130F030.Text = rec.CONTENT

                            Case 15
                                lbl054MEN130F030.Visible = True
                                cmb055MEN130F030.Visible = True
                                lbl054MEN130F030.Text = rec.CONTENT

                            Case 16
                                lbl056MEN130F030.Visible = True
                                cmb057MEN130F030.Visible = True
                                lbl058MEN130F030.Visible = True
                                lbl056MEN130F030.Text = rec.CONTENT
                            Case 17
                                lbl059MEN130F030.Visible = True
                                cmb060MEN130F030.Visible = True
                                lbl061MEN130F030.Visible = True
                                lbl059MEN130F030.Text = rec.CONTENT
                            Case 18
                                ' Like codes 9 and 10, code 18 puts CONTENT on a button, here
                                ' paired with the date control dte063.
                                btn062MEN130F030.Visible = True
                                dte063MEN130F030.Visible = True
                                btn062MEN130F030.Text = rec.CONTENT

                            Case 19
                                lbl064MEN130F030.Visible = True
                                ' Codes 19 to 22 show the combos whose code order differs from
                                ' their list order.
                                cmb065MEN130F030.Visible = True
                                lbl066MEN130F030.Visible = True
                                lbl064MEN130F030.Text = rec.CONTENT
                            Case 20
                                lbl067MEN130F030.Visible = True
                                cmb068MEN130F030.Visible = True
                                lbl069MEN130F030.Visible = True
                                lbl067MEN130F030.Text = rec.CONTENT
                            Case 21
                                lbl070MEN130F030.Visible = True
                                cmb071MEN130F030.Visible = True
                                lbl072MEN130F030.Visible = True
                                lbl070MEN130F030.Text = rec.CONTENT
                            Case 22
                                lbl073MEN130F030.Visible = True
                                cmb074MEN130F030.Visible = True
                                lbl075MEN130F030.Visible = True
                                lbl073MEN130F030.Text = rec.CONTENT
                            Case 23
                                lbl076MEN130F030.Visible = True
                                txt077MEN130F030.Visible = True
                                lbl076MEN130F030.Text = rec.CONTENT
                            Case 24
                                lbl078MEN130F030.Visible = True
                                txt079MEN130F030.Visible = True
                                lbl078MEN130F030.Text = rec.CONTENT
                            Case 25
                                lbl080MEN130F030.Visible = True
                                txt081MEN130F030.Visible = True
                                lbl080MEN130F030.Text = rec.CONTENT
                            Case 26
                                lbl082MEN130F030.Visible = True
                                num083MEN130F030.Visible = True
                                lbl082MEN130F030.Text = rec.CONTENT
                            Case 27
                                lbl084MEN130F030.Visible = True
                                txt085MEN130F030.Visible = True
                                lbl084MEN130F030.Text = rec.CONTENT
                            Case 28
                                lbl086MEN130F030.Visible = True
                                txt087MEN130F030.Visible = True
                                lbl086MEN130F030.Text = rec.CONTENT
                            Case 29
                                lbl088MEN130F030.Visible = True
                                num089MEN130F030.Visible = True
                                lbl088MEN130F030.Text = rec.CONTENT
                            Case 30
                                lbl090MEN130F030.Visible = True
                                ' Code 30 shows cmb091, which was filled with codes 1 to 4.
                                cmb091MEN130F030.Visible = True
                                lbl092MEN130F030.Visible = True
                                lbl090MEN130F030.Text = rec.CONTENT
                            Case 31
                                lbl093MEN130F030.Visible = True
                                num094MEN130F030.Visible = True
                                lbl095MEN130F030.Visible = True
                                lbl093MEN130F030.Text = rec.CONTENT
                            Case 32
                                lbl096MEN130F030.Visible = True
                                num097MEN130F030.Visible = True
                                lbl098MEN130F030.Visible = True
                                lbl096MEN130F030.Text = rec.CONTENT
                            Case 33
                                lbl099MEN130F030.Visible = True
                                num100MEN130F030.Visible = True
                                lbl099MEN130F030.Text = rec.CONTENT
                            Case 34
                                lbl101MEN130F030.Visible = True
                                txt102MEN130F030.Visible = True
                                lbl101MEN130F030.Text = rec.CONTENT
                            Case 35
                                lbl103MEN130F030.Visible = True
                                ' Codes 35 and 36 show the last two combos filled in
                                ' setComboBoxInit.
                                cmb104MEN130F030.Visible = True
                                lbl105MEN130F030.Visible = True
                                lbl103MEN130F030.Text = rec.CONTENT
                            Case 36
                                lbl106MEN130F030.Visible = True
                                cmb107MEN130F030.Visible = True
                                lbl108MEN130F030.Visible = True
                                lbl106MEN130F030.Text = rec.CONTENT
                        End Select
                    End If
                Next

                ' The count is assigned only inside this If, after the whole list has been
                ' processed.
                result = cnt
            End If
        Catch ex As Exception
            Throw
        Finally
            ' Both references are cleared on success and on failure, and a caught exception is
            ' still rethrown to the caller.
            rec = Nothing
            dpcItemInfoList = Nothing
        End Try

        ' The return value is the number of enabled item records, not the number of control groups
        ' made visible.
        Return result
    End Function

End Class
