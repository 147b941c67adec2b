' Drives the form that edits one stored record of numbered supplementary items, keyed by patient
' number, hospital history number and chart number, spread over three tab pages whose headers come
' from tab master codes 21, 22 and 23. Load reads the stored record, or starts an empty one
' carrying only the three keys. It then loads the item master keyed by slot order and the combo
' source table, and shows or hides each slot's label and input control, setting the control's
' input kind from the master item type. Shown then calls repaint, which writes each stored value
' into its slot's control, binds combo lists, shows the last update time and locks input in
' reference mode. PreUpdProc compares the visible controls with the stored values to report
' whether anything changed, and FormClosing hands off to ClosingProc and ClosedProc. The two
' lookup functions are the only map from a slot order to its label and control, so Load, repaint
' and PreUpdProc all rely on them.
Option Explicit On

Imports XCM.clsSysMst
Imports XCM.clsCommon
Imports XCM.csMsgCtrl
Imports XCM.BT_MultiInput
Imports XSP.clsMTI_ASST2
Imports XSP.clsMTM_ASST_TAB
Imports XSP.clsMTM_ASST2_ITM

Partial Public Class MEN090F010 : Inherits MEN000F040

#Region " イベント "

#Region " 画面ロード時 "

    ''' <summary>
    ''' 画面ロード時
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub MEN090F010_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' All setup is skipped in the designer and when LoadError is already set, so in either
        ' case no database work runs and no controls are changed.
        If Not Me.DesignMode = True AndAlso Not LoadError = True Then

            log(logLevel.Info, "MEN090F010_Load", "画面ロード時 Start")

            '------------------------------------------------------------------------
            '   初期処理
            '------------------------------------------------------------------------

            Dim data As XSP.datMTM_ASST2_ITM = Nothing

            ' Any exception in the steps below goes to ErrorProc and then to EndProc4Load, the
            ' same exit used when master data is missing.
            Try
                '初期処理
                cliCombo = New XSP.clsComboCom    'DBコンボボックス設定用クラス
                ' cliCom must exist before repaint runs, because repaint uses it to build each
                ' combo's table and to select the stored value.
                cliCom = New XSP.clsCom   'DB処理関連Commonクラス
                F10TabControl = Me.tab001MEN090F010 '対象のタブコントロール

                ' データベースに接続
                Using clsDB As New XCM.clsDB(ctlConfigData, False)

                    ' チャートレベル補足項目２データの検索
                    Using Asst2 As New XSP.clsMTI_ASST2
                        ' Reads the single stored record for the three key values; a Nothing
                        ' result means no record exists yet.
                        _asst2 = Asst2.getAsst2OneRec(clsDB, PatientNo, HspHistoryNo, ChNo)
                    End Using

                    ' With no stored record, a new one holding only the three keys is used, so
                    ' _asst2 is not Nothing after this point and repaint can read LASTUPD_DT from
                    ' it.
                    If _asst2 Is Nothing Then
                        _asst2 = New XSP.datMTI_ASST2_OneRec
                        _asst2.PATIENT_NO = PatientNo
                        _asst2.HSP_HISTORY_NO = HspHistoryNo
                        _asst2.CH_NO = ChNo
                    End If

                    '再描画用のオブジェクトを作成
                    _asst2bk = _asst2.Copy()

                    '補足項目２項目マスタデータの検索
                    Using Asst2Itm As New XSP.clsMTM_ASST2_ITM
                        ' Item master rows are keyed by slot order (1, 2, ...), and Load, repaint
                        ' and PreUpdProc all look them up by that order.
                        slAsst2Itm = Asst2Itm.getAsst2ItmSortedList(clsDB)
                    End Using
                    ' An empty master leaves nothing to lay out, so the user gets message E0009
                    ' and loading ends; the Return inside the Using block still disposes the
                    ' connection.
                    If slAsst2Itm.Count = 0 Then
                        showMsg("E0009", "補足項目２項目マスタ", "マスタ保守", Nothing)
                        '初期処理終了
                        EndProc4Load()
                        Return
                    Else
                        '共通リストから必要な分を取得
                        Asst2Cnt = cliCombo.getCombo(clsDB, XSP.clsComboCom.Enum_ComboType.ComboType2)

                    End If


                End Using

                '対象タブのヘッダーを取得
                Dim GroupNames(2) As String

                ' Each tab header comes from the tab master by a fixed code, 21, 22 and 23,
                ' assigned to the tab pages in that order.
                Using AsstTabtm As New XSP.clsMTM_ASST_TAB

                    GroupNames(0) = AsstTabtm.getAsstTabtmInfo("21")
                    GroupNames(1) = AsstTabtm.getAsstTabtmInfo("22")
                    GroupNames(2) = AsstTabtm.getAsstTabtmInfo("23")

                End Using

                ' Loading stops only when all three headers are missing; if one or two are found,
                ' the rest are assigned Nothing, which leaves those headers empty.
                If GroupNames(0) Is Nothing _
                    AndAlso GroupNames(1) Is Nothing _
                    AndAlso GroupNames(2) Is Nothing Then
                    showMsg("E0009", "補足項目タブマスタ", "マスタ保守", Nothing)
                    'ヘッダーが全部取得できていない場合、初期処理終了
                    EndProc4Load()
                    Return
                Else
                    '取得できているヘッダーをタブに設定
                    tpg002MEN090F010.Text = GroupNames(0)
                    tpg077MEN090F010.Text = GroupNames(1)
                    tpg152MEN090F010.Text = GroupNames(2)
                End If


                '-----------------------------
                '項目毎の設定
                '-----------------------------
                Dim ctl As XCM.BT_MultiInput

                ' Every slot order from 1 to CST_MAX_ASST_ITM is visited; a slot with no master
                ' row gets an empty item, whose blank ITEM_NM hides both its label and its
                ' control.
                For intOrder As Integer = 1 To CST_MAX_ASST_ITM

                    If slAsst2Itm.ContainsKey(intOrder) = True Then
                        data = DirectCast(slAsst2Itm.Item(intOrder), XSP.datMTM_ASST2_ITM)
                    Else
                        data = New XSP.datMTM_ASST2_ITM
                    End If

                    'グループラベル毎の設定
                    With getAsst2ItmGrpCdLabel(intOrder)
                        'ラベル設定
                        If String.IsNullOrEmpty(data.ITEM_NM) Then
                            .Visible = False
                        Else
                            .Visible = True
                            .Text = data.ITEM_NM
                        End If
                    End With

                    '入力エリア毎の設定
                    ctl = getAsst2ItmControl(intOrder)
                    ' The visibility set here is what PreUpdProc later checks to decide which
                    ' slots take part in change detection.
                    If String.IsNullOrEmpty(data.ITEM_NM) = True Then
                        ctl.Visible = False
                    Else
                        ctl.Visible = True
                        ' Types 2 and 3 share the number control, and repaint tells them apart by
                        ' parsing an integer or a double and by DecimalPlaces. For example, type
                        ' "4" becomes a date input and "5" a combo. A type outside 1 to 5 leaves
                        ' the control visible with whatever ControlType it already had.
                        Select Case data.ITEM_TYPE
                            Case "1"
                                ctl.ControlType = Enum_ControlType.TextType
                            Case "2"
                                ctl.ControlType = Enum_ControlType.NumberType
                            Case "3"
                                ctl.ControlType = Enum_ControlType.NumberType
                            Case "4"
                                ctl.ControlType = Enum_ControlType.DateType
                            Case "5"
                                ctl.ControlType = Enum_ControlType.ComboType
                                ' FormattingEnabled is set only for combo slots, before repaint
                                ' binds their DataSource.
                                ctl.IN_MultiComboBox.FormattingEnabled = True
                        End Select
                    End If

                Next

            Catch ex As Exception
                ' An exception partway through leaves the slots after the failing one unchanged;
                ' EndProc4Load then ends loading in the same way as the missing master exits.
                ErrorProc(ex, True)
                '初期処理終了
                EndProc4Load()
            Finally
                ' Clears only the local reference; the master rows are still held by slAsst2Itm
                ' for repaint and PreUpdProc.
                data = Nothing
            End Try

        End If

    End Sub

#End Region

#Region " 画面初回起動時 "

    ''' <summary>
    ''' 画面初回起動時
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub MEN090F010_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        ' Uses the same guard as Load, so repaint runs only outside the designer and only when
        ' LoadError is not set.
        If Not Me.DesignMode = True AndAlso Not LoadError = True Then

            log(logLevel.Info, "MEN090F010_Shown", "画面初回起動時 Start")

            ' repaint reads slAsst2Itm, Asst2Cnt, cliCom and _asst2, all prepared in Load, so it
            ' runs here, after Load has finished.
            Try
                '画面再描画
                repaint()

            Catch ex As Exception
                ErrorProc(ex, True)
                ' An error while filling the screen is reported and then goes through
                ' EndProc4Shown, the Shown counterpart of EndProc4Load.
                Call EndProc4Shown()
            End Try

        End If

    End Sub

#End Region

#Region " 画面終了時 "

    ''' <summary>
    ''' 画面終了時
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub MEN090F010_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

        log(logLevel.Info, "MEN090F010_FormClosing", "画面終了時 Start")

        Try

            '表示モードで発生したエラーを除く
            If LoadError = True OrElse e.Cancel = True Then
                ' Exit Sub inside Try still runs the Finally block, so ClosedProc is called even
                ' when closing was already cancelled or loading had failed; only ClosingProc is
                ' skipped.
                Exit Sub
            End If

            ClosingProc()

        Catch ex As Exception
            ' Any failure in ClosingProc keeps the form open whatever the incoming Cancel value
            ' was, and ClosedProc then receives True.
            e.Cancel = True     '元々キャンセルでも強制キャンセル
            ErrorProc(ex, True)
        Finally
            ' ClosedProc gets the final Cancel state, which is True when closing was stopped
            ' before this handler or by an error above.
            ClosedProc(e.Cancel)
        End Try

    End Sub

#End Region

#End Region

#Region " 関数 "

#Region " ラベルの取得 "

    ''' <summary>
    ''' ラベルの取得
    ''' </summary>
    ''' <param name="intOrder">連番</param>
    ''' <remarks></remarks>
    Private Function getAsst2ItmGrpCdLabel( _
    ByVal intOrder As Integer) As Label

        ' This is logged once per call, and Load calls it once for every slot order.
        log(logLevel.Trace, "getAsst2ItmGrpCdLabel", "ラベルの取得 Start")

        Try

            ' Label numbers run in three blocks of 36 with a gap between blocks, each step adding
            ' 2. Orders 1 to 36 map to lbl005 through lbl075, orders 37 to 72 to lbl080 through
            ' lbl150, and orders 73 to 108 to lbl155 through lbl225. For example, order 40 gives
            ' 80 + 2 × (40 − 37) = lbl086.
            Select Case intOrder
                Case 1
                    getAsst2ItmGrpCdLabel = lbl005MEN090F010
                Case 2
                    getAsst2ItmGrpCdLabel = lbl007MEN090F010
                Case 3
                    getAsst2ItmGrpCdLabel = lbl009MEN090F010
                Case 4
                    getAsst2ItmGrpCdLabel = lbl011MEN090F010
                Case 5
                    getAsst2ItmGrpCdLabel = lbl013MEN090F010
                Case 6
                    getAsst2ItmGrpCdLabel = lbl015MEN090F010
                Case 7
                    getAsst2ItmGrpCdLabel = lbl017MEN090F010
                Case 8
                    getAsst2ItmGrpCdLabel = lbl019MEN090F010
                Case 9
                    getAsst2ItmGrpCdLabel = lbl021MEN090F010
                Case 10
                    getAsst2ItmGrpCdLabel = lbl023MEN090F010
                Case 11
                    getAsst2ItmGrpCdLabel = lbl025MEN090F010
                Case 12
                    getAsst2ItmGrpCdLabel = lbl027MEN090F010
                Case 13
                    getAsst2ItmGrpCdLabel = lbl029MEN090F010
                Case 14
                    getAsst2ItmGrpCdLabel = lbl031MEN090F010
                Case 15
                    getAsst2ItmGrpCdLabel = lbl033MEN090F010
                Case 16
                    getAsst2ItmGrpCdLabel = lbl035MEN090F010
                Case 17
                    getAsst2ItmGrpCdLabel = lbl037MEN090F010
                Case 18
                    getAsst2ItmGrpCdLabel = lbl039MEN090F010
                Case 19
                    getAsst2ItmGrpCdLabel = lbl041MEN090F010
                Case 20
                    getAsst2ItmGrpCdLabel = lbl043MEN090F010
                Case 21
                    getAsst2ItmGrpCdLabel = lbl045MEN090F010
                Case 22
                    getAsst2ItmGrpCdLabel = lbl047MEN090F010
                Case 23
                    getAsst2ItmGrpCdLabel = lbl049MEN090F010
                Case 24
                    getAsst2ItmGrpCdLabel = lbl051MEN090F010
                Case 25
                    getAsst2ItmGrpCdLabel = lbl053MEN090F010
                Case 26
                    getAsst2ItmGrpCdLabel = lbl055MEN090F010
                Case 27
                    getAsst2ItmGrpCdLabel = lbl057MEN090F010
                Case 28
                    getAsst2ItmGrpCdLabel = lbl059MEN090F010
                Case 29
                    getAsst2ItmGrpCdLabel = lbl061MEN090F010
                Case 30
                    getAsst2ItmGrpCdLabel = lbl063MEN090F010
                Case 31
                    getAsst2ItmGrpCdLabel = lbl065MEN090F010
                Case 32
                    getAsst2ItmGrpCdLabel = lbl067MEN090F010
                Case 33
                    getAsst2ItmGrpCdLabel = lbl069MEN090F010
                Case 34
                    getAsst2ItmGrpCdLabel = lbl071MEN090F010
                Case 35
                    getAsst2ItmGrpCdLabel = lbl073MEN090F010
                Case 36
                    getAsst2ItmGrpCdLabel = lbl075MEN090F010
                Case 37
                    getAsst2ItmGrpCdLabel = lbl080MEN090F010
                Case 38
                    getAsst2ItmGrpCdLabel = lbl082MEN090F010
                Case 39
                    getAsst2ItmGrpCdLabel = lbl084MEN090F010
                Case 40
                    getAsst2ItmGrpCdLabel = lbl086MEN090F010
                Case 41
                    getAsst2ItmGrpCdLabel = lbl088MEN090F010
                Case 42
                    getAsst2ItmGrpCdLabel = lbl090MEN090F010
                Case 43
                    getAsst2ItmGrpCdLabel = lbl092MEN090F010
                Case 44
                    getAsst2ItmGrpCdLabel = lbl094MEN090F010
                Case 45
                    getAsst2ItmGrpCdLabel = lbl096MEN090F010
                Case 46
                    getAsst2ItmGrpCdLabel = lbl098MEN090F010
                Case 47
                    getAsst2ItmGrpCdLabel = lbl100MEN090F010
                Case 48
                    getAsst2ItmGrpCdLabel = lbl102MEN090F010
                Case 49
                    getAsst2ItmGrpCdLabel = lbl104MEN090F010
                Case 50
                    getAsst2ItmGrpCdLabel = lbl106MEN090F010
                Case 51
                    getAsst2ItmGrpCdLabel = lbl108MEN090F010
                Case 52
                    getAsst2ItmGrpCdLabel = lbl110MEN090F010
                Case 53
                    getAsst2ItmGrpCdLabel = lbl112MEN090F010
                Case 54
                    getAsst2ItmGrpCdLabel = lbl114MEN090F010
                Case 55
                    getAsst2ItmGrpCdLabel = lbl116MEN090F010
                Case 56
                    getAsst2ItmGrpCdLabel = lbl118MEN090F010
                Case 57
                    getAsst2ItmGrpCdLabel = lbl120MEN090F010
                Case 58
                    getAsst2ItmGrpCdLabel = lbl122MEN090F010
                Case 59
                    getAsst2ItmGrpCdLabel = lbl124MEN090F010
                Case 60
                    getAsst2ItmGrpCdLabel = lbl126MEN090F010
                Case 61
                    getAsst2ItmGrpCdLabel = lbl128MEN090F010
                Case 62
                    getAsst2ItmGrpCdLabel = lbl130MEN090F010
                Case 63
                    getAsst2ItmGrpCdLabel = lbl132MEN090F010
                Case 64
                    getAsst2ItmGrpCdLabel = lbl134MEN090F010
                Case 65
                    getAsst2ItmGrpCdLabel = lbl136MEN090F010
                Case 66
                    getAsst2ItmGrpCdLabel = lbl138MEN090F010
                Case 67
                    getAsst2ItmGrpCdLabel = lbl140MEN090F010
                Case 68
                    getAsst2ItmGrpCdLabel = lbl142MEN090F010
                Case 69
                    getAsst2ItmGrpCdLabel = lbl144MEN090F010
                Case 70
                    getAsst2ItmGrpCdLabel = lbl146MEN090F010
                Case 71
                    getAsst2ItmGrpCdLabel = lbl148MEN090F010
                Case 72
                    getAsst2ItmGrpCdLabel = lbl150MEN090F010
                Case 73
                    getAsst2ItmGrpCdLabel = lbl155MEN090F010
                Case 74
                    getAsst2ItmGrpCdLabel = lbl157MEN090F010
                Case 75
                    getAsst2ItmGrpCdLabel = lbl159MEN090F010
                Case 76
                    getAsst2ItmGrpCdLabel = lbl161MEN090F010
                Case 77
                    getAsst2ItmGrpCdLabel = lbl163MEN090F010
                Case 78
                    getAsst2ItmGrpCdLabel = lbl165MEN090F010
                Case 79
                    getAsst2ItmGrpCdLabel = lbl167MEN090F010
                Case 80
                    getAsst2ItmGrpCdLabel = lbl169MEN090F010
                Case 81
                    getAsst2ItmGrpCdLabel = lbl171MEN090F010
                Case 82
                    getAsst2ItmGrpCdLabel = lbl173MEN090F010
                Case 83
                    getAsst2ItmGrpCdLabel = lbl175MEN090F010
                Case 84
                    getAsst2ItmGrpCdLabel = lbl177MEN090F010
                Case 85
                    getAsst2ItmGrpCdLabel = lbl179MEN090F010
                Case 86
                    getAsst2ItmGrpCdLabel = lbl181MEN090F010
                Case 87
                    getAsst2ItmGrpCdLabel = lbl183MEN090F010
                Case 88
                    getAsst2ItmGrpCdLabel = lbl185MEN090F010
                Case 89
                    getAsst2ItmGrpCdLabel = lbl187MEN090F010
                Case 90
                    getAsst2ItmGrpCdLabel = lbl189MEN090F010
                Case 91
                    getAsst2ItmGrpCdLabel = lbl191MEN090F010
                Case 92
                    getAsst2ItmGrpCdLabel = lbl193MEN090F010
                Case 93
                    getAsst2ItmGrpCdLabel = lbl195MEN090F010
                Case 94
                    getAsst2ItmGrpCdLabel = lbl197MEN090F010
                Case 95
                    getAsst2ItmGrpCdLabel = lbl199MEN090F010
                Case 96
                    getAsst2ItmGrpCdLabel = lbl201MEN090F010
                Case 97
                    getAsst2ItmGrpCdLabel = lbl203MEN090F010
                Case 98
                    getAsst2ItmGrpCdLabel = lbl205MEN090F010
                Case 99
                    getAsst2ItmGrpCdLabel = lbl207MEN090F010
                Case 100
                    getAsst2ItmGrpCdLabel = lbl209MEN090F010
                Case 101
                    getAsst2ItmGrpCdLabel = lbl211MEN090F010
                Case 102
                    getAsst2ItmGrpCdLabel = lbl213MEN090F010
                Case 103
                    getAsst2ItmGrpCdLabel = lbl215MEN090F010
                Case 104
                    getAsst2ItmGrpCdLabel = lbl217MEN090F010
                Case 105
                    getAsst2ItmGrpCdLabel = lbl219MEN090F010
                Case 106
                    getAsst2ItmGrpCdLabel = lbl221MEN090F010
                Case 107
                    getAsst2ItmGrpCdLabel = lbl223MEN090F010
                Case 108
                    getAsst2ItmGrpCdLabel = lbl225MEN090F010
                ' Any order outside 1 to 108 gets a new Label that is not on the form, so Load's
                ' text and visibility settings on it have no effect on screen and raise no error.
                Case Else
                    getAsst2ItmGrpCdLabel = New Label
            End Select

        Catch ex As Exception
            ' Rethrows unchanged so the caller's own handler reports the error.
            Throw
        End Try

    End Function

#End Region

#Region " 項目コントロールの取得 "

    ''' <summary>
    ''' 項目コントロールの取得
    ''' </summary>
    ''' <param name="intOrder">連番</param>
    ''' <remarks></remarks>
    Private Function getAsst2ItmControl( _
    ByVal intOrder As Integer) As XCM.BT_MultiInput

        ' Load, repaint and PreUpdProc each call this once per slot order.
        log(logLevel.Trace, "getAsst2ItmControl", "項目コントロールの取得 Start")

        Try

            ' Each control number is its label's number plus one, with the same three blocks and
            ' gaps: order 1 uses lbl005 and ctl006, order 37 uses lbl080 and ctl081, and order 108
            ' uses lbl225 and ctl226. A slot added here needs a matching case in
            ' getAsst2ItmGrpCdLabel.
            Select Case intOrder
                Case 1
                    getAsst2ItmControl = ctl006MEN090F010
                Case 2
                    getAsst2ItmControl = ctl008MEN090F010
                Case 3
                    getAsst2ItmControl = ctl010MEN090F010
                Case 4
                    getAsst2ItmControl = ctl012MEN090F010
                Case 5
                    getAsst2ItmControl = ctl014MEN090F010
                Case 6
                    getAsst2ItmControl = ctl016MEN090F010
                Case 7
                    getAsst2ItmControl = ctl018MEN090F010
                Case 8
                    getAsst2ItmControl = ctl020MEN090F010
                Case 9
                    getAsst2ItmControl = ctl022MEN090F010
                Case 10
                    getAsst2ItmControl = ctl024MEN090F010
                Case 11
                    getAsst2ItmControl = ctl026MEN090F010
                Case 12
                    getAsst2ItmControl = ctl028MEN090F010
                Case 13
                    getAsst2ItmControl = ctl030MEN090F010
                Case 14
                    getAsst2ItmControl = ctl032MEN090F010
                Case 15
                    getAsst2ItmControl = ctl034MEN090F010
                Case 16
                    getAsst2ItmControl = ctl036MEN090F010
                Case 17
                    getAsst2ItmControl = ctl038MEN090F010
                Case 18
                    getAsst2ItmControl = ctl040MEN090F010
                Case 19
                    getAsst2ItmControl = ctl042MEN090F010
                Case 20
                    getAsst2ItmControl = ctl044MEN090F010
                Case 21
                    getAsst2ItmControl = ctl046MEN090F010
                Case 22
                    getAsst2ItmControl = ctl048MEN090F010
                Case 23
                    getAsst2ItmControl = ctl050MEN090F010
                Case 24
                    getAsst2ItmControl = ctl052MEN090F010
                Case 25
                    getAsst2ItmControl = ctl054MEN090F010
                Case 26
                    getAsst2ItmControl = ctl056MEN090F010
                Case 27
                    getAsst2ItmControl = ctl058MEN090F010
                Case 28
                    getAsst2ItmControl = ctl060MEN090F010
                Case 29
                    getAsst2ItmControl = ctl062MEN090F010
                Case 30
                    getAsst2ItmControl = ctl064MEN090F010
                Case 31
                    getAsst2ItmControl = ctl066MEN090F010
                Case 32
                    getAsst2ItmControl = ctl068MEN090F010
                Case 33
                    getAsst2ItmControl = ctl070MEN090F010
                Case 34
                    getAsst2ItmControl = ctl072MEN090F010
                Case 35
                    getAsst2ItmControl = ctl074MEN090F010
                Case 36
                    getAsst2ItmControl = ctl076MEN090F010
                Case 37
                    getAsst2ItmControl = ctl081MEN090F010
                Case 38
                    getAsst2ItmControl = ctl083MEN090F010
                Case 39
                    getAsst2ItmControl = ctl085MEN090F010
                Case 40
                    getAsst2ItmControl = ctl087MEN090F010
                Case 41
                    getAsst2ItmControl = ctl089MEN090F010
                Case 42
                    getAsst2ItmControl = ctl091MEN090F010
                Case 43
                    getAsst2ItmControl = ctl093MEN090F010
                Case 44
                    getAsst2ItmControl = ctl095MEN090F010
                Case 45
                    getAsst2ItmControl = ctl097MEN090F010
                Case 46
                    getAsst2ItmControl = ctl099MEN090F010
                Case 47
                    getAsst2ItmControl = ctl101MEN090F010
                Case 48
                    getAsst2ItmControl = ctl103MEN090F010
                Case 49
                    getAsst2ItmControl = ctl105MEN090F010
                Case 50
                    getAsst2ItmControl = ctl107MEN090F010
                Case 51
                    getAsst2ItmControl = ctl109MEN090F010
                Case 52
                    getAsst2ItmControl = ctl111MEN090F010
                Case 53
                    getAsst2ItmControl = ctl113MEN090F010
                Case 54
                    getAsst2ItmControl = ctl115MEN090F010
                Case 55
                    getAsst2ItmControl = ctl117MEN090F010
                Case 56
                    getAsst2ItmControl = ctl119MEN090F010
                Case 57
                    getAsst2ItmControl = ctl121MEN090F010
                Case 58
                    getAsst2ItmControl = ctl123MEN090F010
                Case 59
                    getAsst2ItmControl = ctl125MEN090F010
                Case 60
                    getAsst2ItmControl = ctl127MEN090F010
                Case 61
                    getAsst2ItmControl = ctl129MEN090F010
                Case 62
                    getAsst2ItmControl = ctl131MEN090F010
                Case 63
                    getAsst2ItmControl = ctl133MEN090F010
                Case 64
                    getAsst2ItmControl = ctl135MEN090F010
                Case 65
                    getAsst2ItmControl = ctl137MEN090F010
                Case 66
                    getAsst2ItmControl = ctl139MEN090F010
                Case 67
                    getAsst2ItmControl = ctl141MEN090F010
                Case 68
                    getAsst2ItmControl = ctl143MEN090F010
                Case 69
                    getAsst2ItmControl = ctl145MEN090F010
                Case 70
                    getAsst2ItmControl = ctl147MEN090F010
                Case 71
                    getAsst2ItmControl = ctl149MEN090F010
                Case 72
                    getAsst2ItmControl = ctl151MEN090F010
                Case 73
                    getAsst2ItmControl = ctl156MEN090F010
                Case 74
                    getAsst2ItmControl = ctl158MEN090F010
                Case 75
                    getAsst2ItmControl = ctl160MEN090F010
                Case 76
                    getAsst2ItmControl = ctl162MEN090F010
                Case 77
                    getAsst2ItmControl = ctl164MEN090F010
                Case 78
                    getAsst2ItmControl = ctl166MEN090F010
                Case 79
                    getAsst2ItmControl = ctl168MEN090F010
                Case 80
                    getAsst2ItmControl = ctl170MEN090F010
                Case 81
                    getAsst2ItmControl = ctl172MEN090F010
                Case 82
                    getAsst2ItmControl = ctl174MEN090F010
                Case 83
                    getAsst2ItmControl = ctl176MEN090F010
                Case 84
                    getAsst2ItmControl = ctl178MEN090F010
                Case 85
                    getAsst2ItmControl = ctl180MEN090F010
                Case 86
                    getAsst2ItmControl = ctl182MEN090F010
                Case 87
                    getAsst2ItmControl = ctl184MEN090F010
                Case 88
                    getAsst2ItmControl = ctl186MEN090F010
                Case 89
                    getAsst2ItmControl = ctl188MEN090F010
                Case 90
                    getAsst2ItmControl = ctl190MEN090F010
                Case 91
                    getAsst2ItmControl = ctl192MEN090F010
                Case 92
                    getAsst2ItmControl = ctl194MEN090F010
                Case 93
                    getAsst2ItmControl = ctl196MEN090F010
                Case 94
                    getAsst2ItmControl = ctl198MEN090F010
                Case 95
                    getAsst2ItmControl = ctl200MEN090F010
                Case 96
                    getAsst2ItmControl = ctl202MEN090F010
                Case 97
                    getAsst2ItmControl = ctl204MEN090F010
                Case 98
                    getAsst2ItmControl = ctl206MEN090F010
                Case 99
                    getAsst2ItmControl = ctl208MEN090F010
                Case 100
                    getAsst2ItmControl = ctl210MEN090F010
                Case 101
                    getAsst2ItmControl = ctl212MEN090F010
                Case 102
                    getAsst2ItmControl = ctl214MEN090F010
                Case 103
                    getAsst2ItmControl = ctl216MEN090F010
                Case 104
                    getAsst2ItmControl = ctl218MEN090F010
                Case 105
                    getAsst2ItmControl = ctl220MEN090F010
                Case 106
                    getAsst2ItmControl = ctl222MEN090F010
                Case 107
                    getAsst2ItmControl = ctl224MEN090F010
                Case 108
                    getAsst2ItmControl = ctl226MEN090F010
                Case Else
                    ' As with labels, an unknown order gets a new BT_MultiInput that is not on the
                    ' form, so Load, repaint and PreUpdProc work on that throwaway control instead
                    ' of failing.
                    getAsst2ItmControl = New XCM.BT_MultiInput
            End Select

        Catch ex As Exception
            Throw
        End Try

    End Function

#End Region

#End Region

#Region " オーバーライド関数 "

#Region " 再描画処理 "

    ''' <summary>
    ''' 再描画処理
    ''' </summary>
    ''' <remarks></remarks>
    Public Overrides Sub repaint()

        log(logLevel.Trace, "repaint", "画面再描画 Start")

        Dim strKey As String
        Dim clsMEN As clsMENCOMMON = Nothing
        Dim itm As XCM.BT_MultiInput
        Dim data As XSP.datMTM_ASST2_ITM = Nothing
        Dim rtoDATE As DateTime
        Dim rtoDOUBLE As Double
        Dim rtoINT32 As Int32
        Dim rowAsstItm() As DataRow
        Dim dttmp As DataTable

        Try
            clsMEN = New clsMENCOMMON

            ' Controls are filled slot by slot. A slot is skipped when it has no master row or an
            ' empty ITEM_CD, because that code is the key for both the stored value and the combo
            ' filter. Load hides a slot by its ITEM_NM, so a slot with a code but no name still
            ' has its value filled here while staying hidden.
            For intOrder As Integer = 1 To CST_MAX_ASST_ITM
                If slAsst2Itm.ContainsKey(intOrder) = True Then
                    data = DirectCast(slAsst2Itm.Item(intOrder), XSP.datMTM_ASST2_ITM)
                Else
                    data = New XSP.datMTM_ASST2_ITM
                End If
                If String.IsNullOrEmpty(data.ITEM_CD) = True Then
                    Continue For
                End If

                itm = getAsst2ItmControl(intOrder)

                '表示データを設定
                Select Case data.ITEM_TYPE
                    Case "1"
                        ' Me.Item with the master ITEM_CD gives this slot's stored value;
                        ' PreUpdProc uses the same lookup to compare against.
                        itm.IN_TextBox.Text = Me.Item(data.ITEM_CD)
                    Case "2"
                        itm.IN_Number.MinusFormat = True '符号表示ありONにする
                        ' A stored value that is not a whole number within Int32 range, such as
                        ' "12.5", "abc" or an empty string, leaves the box empty instead of
                        ' raising an error.
                        If Int32.TryParse(Me.Item(data.ITEM_CD), rtoINT32) = True Then
                            itm.IN_Number.Text = rtoINT32
                        Else
                            itm.IN_Number.Text = Nothing
                        End If
                    Case "3"
                        itm.IN_Number.MinusFormat = True '符号表示ありONにする
                        ' DecimalPlaces is set before the value is written, so a stored "3.25" is
                        ' shown through the Double parse; text that cannot be parsed clears the
                        ' box again.
                        itm.IN_Number.DecimalPlaces = -1
                        If Double.TryParse(Me.Item(data.ITEM_CD), rtoDOUBLE) = True Then
                            itm.IN_Number.Text = rtoDOUBLE
                        Else
                            itm.IN_Number.Text = Nothing
                        End If
                    Case "4"
                        ' DateTime.TryParse follows the current culture, so the stored text must
                        ' be in a form that culture accepts, otherwise the date box is cleared.
                        If DateTime.TryParse(Me.Item(data.ITEM_CD), rtoDATE) = True Then
                            itm.IN_Date.DateValue = rtoDATE
                        Else
                            itm.IN_Date.DateValue = Nothing
                        End If
                    ' The filter string is Me.item_cd joined with this slot's ITEM_CD and is
                    ' passed to DataTable.Select, so one table, Asst2Cnt, holds the choices for
                    ' every combo slot and each combo gets only the matching rows.
                    Case "5"
                        '検索キーの設定
                        strKey = String.Concat(Me.item_cd, data.ITEM_CD)
                        'コンボデータから絞り込み
                        rowAsstItm = Asst2Cnt.Select(strKey)
                        ' cliCom builds a table from the matching rows, and that table loses its
                        ' column at index 0 before it is bound.
                        dttmp = cliCom.getTableFromRows(Asst2Cnt, rowAsstItm)
                        dttmp.Columns.RemoveAt(0)

                        '対象のコンボボックスに紐付け
                        With itm.IN_MultiComboBox
                            ' DataSource is set before the member names and the selection, so
                            ' setComboValue works on the bound list. The display and value members
                            ' both use the column named by Me.CD, and Me.NM is the extra display
                            ' column.
                            .DataSource = dttmp
                            .DisplayMember = Me.CD
                            .DisplayMemberEx = Me.NM
                            .ValueMember = Me.CD
                            '実データを選択状態にする
                            cliCom.setComboValue(itm.IN_MultiComboBox, Me.Item(data.ITEM_CD))
                        End With
                    ' Any other ITEM_TYPE leaves the control as Load set it.
                    Case Else
                End Select

            Next

            ' The last update time is read from _asst2 after the loop; for a record created in
            ' Load it is whatever a new datMTI_ASST2_OneRec starts with.
            lbl228MEN090F010.Text = clsMEN.getDateFormat(_asst2.LASTUPD_DT)

            ' Reference mode disables every input in the tab control; any other mode puts focus on
            ' ctl006, the control of slot order 1.
            If Me.ExeMode = Enum_ExeMode.eReference Then
                Call clsMENCOMMON.setAllItemCanInput(Me.tab001MEN090F010, False)
            Else
                ctl006MEN090F010.Focus()
            End If

        Catch ex As Exception
            ' Rethrows to the caller; when called from Shown, the error ends in ErrorProc and
            ' EndProc4Shown.
            Throw
        Finally
            clsMEN = Nothing
            data = Nothing
            rowAsstItm = Nothing
            strKey = Nothing
            dttmp = Nothing
        End Try

    End Sub

#End Region

#Region " 更新前処理 "

    ''' <summary>
    ''' 更新前処理
    ''' </summary>
    ''' <remarks></remarks>
    Public Overrides Function PreUpdProc() As Boolean

        log(logLevel.Trace, "PreUpdProc", "更新前処理 Start")

        ' Starts as False and becomes True at the first visible slot whose control differs from
        ' its stored value, which also ends the loop.
        Dim blnDataChanged As Boolean = False
        Dim data As XSP.datMTM_ASST2_ITM = Nothing
        Try

            ' A control's Visible property reads False whenever its parent is hidden, so every tab
            ' page is shown first. Otherwise the slots on unselected tabs would fail the Visible
            ' check below and their edits would be missed.
            tpg002MEN090F010.Show()
            tpg077MEN090F010.Show()
            tpg152MEN090F010.Show()

            For intOrder As Integer = 1 To CST_MAX_ASST_ITM
                With getAsst2ItmControl(intOrder)

                    data = DirectCast(slAsst2Itm.Item(intOrder), XSP.datMTM_ASST2_ITM)

                    ' Only the slots that Load made visible, those with a master ITEM_NM, are
                    ' compared; hidden slots never count as changed.
                    If .Visible = True Then

                        Select Case data.ITEM_TYPE
                            Case "1"
                                ' Box text is compared as a plain string with the stored value; in
                                ' Visual Basic a Nothing string equals "", so an empty box against
                                ' a missing value is not a change.
                                If .IN_TextBox.Text <> Me.Item(data.ITEM_CD) Then
                                    blnDataChanged = True
                                    Exit For
                                End If
                            Case "2"
                                Dim rtoINT32 As Int32
                                ' The stored value is parsed again as in repaint, and the box text
                                ' is compared with its ToString. For example, a stored "0012"
                                ' compares as "12", so a box showing that text counts as
                                ' unchanged.
                                If Int32.TryParse(Me.Item(data.ITEM_CD), rtoINT32) = True Then
                                    If .IN_Number.Text <> rtoINT32.ToString() Then
                                        blnDataChanged = True
                                        Exit For
                                    End If
                                Else
                                    ' When the stored value is not an integer, any non-empty box
                                    ' text counts as a change, because the <> Nothing test
                                    ' compares against an empty string.
                                    If .IN_Number.Text <> Nothing Then
                                        blnDataChanged = True
                                        Exit For
                                    End If
                                End If
                            Case "3"
                                Dim rtoDOUBLE As Double
                                ' Uses the same two-way test as type 2, with Double text such as
                                ' "3.25" in place of an integer.
                                If Double.TryParse(Me.Item(data.ITEM_CD), rtoDOUBLE) = True Then
                                    If .IN_Number.Text <> rtoDOUBLE.ToString() Then
                                        blnDataChanged = True
                                        Exit For
                                    End If
                                Else
                                    If .IN_Number.Text <> Nothing Then
                                        blnDataChanged = True
                                        Exit For
                                    End If
                                End If
                            Case "4"
                                .ControlType = Enum_ControlType.DateType
                                Dim rtoDATE As DateTime
                                ' The stored date is parsed as in repaint and compared with
                                ' DateValue; when it cannot be parsed, the slot counts as changed
                                ' only if a date has been entered.
                                If DateTime.TryParse(Me.Item(data.ITEM_CD), rtoDATE) = True Then
                                    If .IN_Date.DateValue <> rtoDATE.ToString() Then
                                        blnDataChanged = True
                                        Exit For
                                    End If
                                Else
                                    If .IN_Date.DateValue <> Nothing Then
                                        blnDataChanged = True
                                        Exit For
                                    End If
                                End If
                            Case "5"
                                ' repaint binds both DisplayMember and ValueMember to the Me.CD
                                ' column, and this check compares the combo's Text directly with
                                ' the stored value.
                                If .IN_MultiComboBox.Text <> Me.Item(data.ITEM_CD) Then
                                    blnDataChanged = True
                                    Exit For
                                End If
                            Case Else
                        End Select

                    End If

                End With

            Next

        Catch ex As Exception
            ' Errors are not handled here; the caller of PreUpdProc deals with them.
            Throw
        End Try

        ' True means at least one visible slot differs from the stored record; False means all
        ' visible slots match, including the case where every slot is hidden.
        Return blnDataChanged

    End Function

#End Region

#End Region

End Class
