' Handles the print button, the section checkboxes with their child-node checkboxes, and the
' auto-correction buttons of the MEN010F060 screen. Every checkbox click, whether on a section box
' or a child node, passes the clicked CheckBox to the shared chkCheckBoxState routine, so the
' check logic lives there and not in these handlers. Each correction button follows the same
' sequence: ChkAutoEdit must return True, then one section-specific update routine runs, the
' matching count label is reset to "0", the button is disabled, FormReturn is set to Update for
' the caller, and message I0006 is shown. Printing sets up the error table and then runs the
' MEN010R060 input check. Any exception in any handler is passed to ErrorProc with True.
Partial Public Class MEN010F060
    Inherits MEN000F020

#Region "変数宣言"
#End Region

#Region "印刷クリック"
    ''' <summary>印刷のクリック処理です。
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btn004MEN010F060_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn004MEN010F060.Click
        ' The constant is the name passed to log, so log searches for this handler must use
        ' exactly this spelling.
        Const METHOD_NAME As String = "btn004MEN010F060_Click"
        ' The Start entry is written before the Try block, so it appears in the log even when the
        ' print check later fails.
        log(XCM.clsSysMst.logLevel.COMMENT, METHOD_NAME, "印刷ボタンクリック Start")

        ' setErrorTable runs inside the Try before the report object is created, so a failure
        ' while building the error table reaches ErrorProc and the print check is never attempted.
        ' The Using block disposes the MEN010R060 instance, which is built with this form, even
        ' when Prn_INPUT_CHK throws; disposal happens before the Catch runs. Nothing is read back
        ' from Prn_INPUT_CHK here, so whatever it reports or prints happens inside that call, and
        ' FormReturn is left untouched by printing.
        Try
            'エラーテーブル設定
            setErrorTable()

            'データ存在チェック
            Using clsMEN010R060 As New MEN010R060(Me)
                '印刷処理チェック
                clsMEN010R060.Prn_INPUT_CHK(True)
            End Using

        Catch ex As Exception
            'エラープロシージャへ
            ErrorProc(ex, True)
        End Try
    End Sub
#End Region

#Region "チェックボックス・修正ボタンクリック"
    ''' <summary>基本情報チェックボックスクリック処理です。
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub chk019MEN010F060_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chk019MEN010F060.Click
        ' This is the section-level box for basic information; the three child-node handlers that
        ' follow call the same routine with their own box.
        Const METHOD_NAME As String = "chk019MEN010F060_Click"
        ' Checkbox handlers log at COMMENT level, while the correction buttons log at CaptionOnly,
        ' so the two kinds of action show up at different log levels.
        log(XCM.clsSysMst.logLevel.COMMENT, METHOD_NAME, "基本情報チェックボックスクリック Start")
        ' CType on sender throws InvalidCastException if this handler is ever wired to a control
        ' that is not a CheckBox; that exception is caught below and passed to ErrorProc like any
        ' other. Only the box itself is passed on, not e, so the shared routine has to work
        ' everything out from the CheckBox instance alone.
        Try
            'チェックボックス状態取得
            chkCheckBoxState(CType(sender, CheckBox))

        Catch ex As Exception
            'エラープロシージャへ
            ErrorProc(ex, True)
        End Try
    End Sub

    ''' <summary>基本情報子ノード１チェックボックスクリック処理です。
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub chk020MEN010F060_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chk020MEN010F060.Click
        ' First child node of the basic-information section; it shares the same routine as its
        ' parent box.
        Const METHOD_NAME As String = "chk020MEN010F060_Click"
        ' The log text names the node so the click can be told apart from the parent box in the
        ' log.
        log(XCM.clsSysMst.logLevel.COMMENT, METHOD_NAME, "基本情報子ノード１チェックボックスクリック Start")
        ' Because the handler listens to Click rather than CheckedChanged, any code that sets
        ' Checked on this box does not re-enter this handler, since setting Checked in code raises
        ' CheckedChanged but not Click.
        Try
            'チェックボックス状態取得
            chkCheckBoxState(CType(sender, CheckBox))

        Catch ex As Exception
            'エラープロシージャへ
            ErrorProc(ex, True)
        End Try
    End Sub

    ''' <summary>基本情報子ノード２チェックボックスクリック処理です。
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub chk024MEN010F060_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chk024MEN010F060.Click
        ' The summary calls this node 2 even though its control number, 024, is higher than that
        ' of chk022, which the summary calls node 3.
        Const METHOD_NAME As String = "chk024MEN010F060_Click"
        ' The message wording matches the summary's node 2, not the control number.
        log(XCM.clsSysMst.logLevel.COMMENT, METHOD_NAME, "基本情報子ノード２チェックボックスクリック Start")
        ' The same cast and error path as the other checkbox handlers apply here.
        Try
            'チェックボックス状態取得
            chkCheckBoxState(CType(sender, CheckBox))

        Catch ex As Exception
            'エラープロシージャへ
            ErrorProc(ex, True)
        End Try
    End Sub

    ''' <summary>基本情報子ノード３チェックボックスクリック処理です。
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub chk022MEN010F060_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chk022MEN010F060.Click
        ' Node 3 of basic information; see the note on chk024 about control numbers and node
        ' order.
        Const METHOD_NAME As String = "chk022MEN010F060_Click"
        ' Logged at COMMENT level like every checkbox click.
        log(XCM.clsSysMst.logLevel.COMMENT, METHOD_NAME, "基本情報子ノード３チェックボックスクリック Start")
        ' Any exception from the cast or from chkCheckBoxState ends up in ErrorProc with the same
        ' True flag that every handler in this class uses.
        Try
            'チェックボックス状態取得
            chkCheckBoxState(CType(sender, CheckBox))

        Catch ex As Exception
            'エラープロシージャへ
            ErrorProc(ex, True)
        End Try
    End Sub

    ''' <summary>基本情報_入退院情報より自動取得している項目のチェックを修正クリック処理です。
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btn026MEN010F060_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn026MEN010F060.Click
        ' Correction button for the basic-information items that are taken automatically from the
        ' admission and discharge data.
        Const METHOD_NAME As String = "btn026MEN010F060_Click"
        ' CaptionOnly level, unlike the checkbox handlers, so correction runs are logged
        ' separately.
        log(XCM.clsSysMst.logLevel.CaptionOnly, METHOD_NAME, "基本情報_入退院情報より自動取得している項目のチェックを修正 Start")
        ' The Start entry is already written when the Try begins, so a run that is refused by
        ' ChkAutoEdit still leaves a Start line in the log with nothing after it.
        Try

            '自動修正可否チェック
            If ChkAutoEdit() = False Then
                ' Leaving here when ChkAutoEdit returns False happens before any update, label
                ' change or FormReturn change, so a refused correction leaves the screen exactly
                ' as it was.
                Exit Sub
            End If

            'データ更新
            Upd_BasicInfoUpdate()

            '件数セット
            lbl025MEN010F060.Text = "0"

            '修正ボタンを使用不可に
            btn026MEN010F060.Enabled = False

            ' The steps after Upd_BasicInfoUpdate run only if it returns without throwing. If it
            ' throws, the label keeps its count, the button stays enabled for another try, and
            ' FormReturn is not set. The label is set to "0" directly rather than recounted.
            ' Disabling the button stops a second click from running the same update again on this
            ' screen. FormReturn is assigned before showMsg, so the caller still sees Update even
            ' if showing the message throws.
            FormReturn = XCM.frmBase.Enum_FormReturn.FormReturn_Update
            '自動修正しました
            showMsg("I0006", New String() {"自動修正", Nothing})

        Catch ex As Exception
            'エラープロシージャへ
            ErrorProc(ex, True)
        End Try
    End Sub

    ''' <summary>死亡情報（院外）チェックボックスクリック処理です。
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub chk027MEN010F060_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chk027MEN010F060.Click
        ' Section box for the out-of-hospital death information; nodes 1 to 3 follow.
        Const METHOD_NAME As String = "chk027MEN010F060_Click"
        ' The log message names the out-of-hospital death section so it can be told apart from the
        ' in-hospital section in the log.
        log(XCM.clsSysMst.logLevel.COMMENT, METHOD_NAME, "死亡情報（院外）チェックボックスクリック Start")
        ' The cast to CheckBox and the hand-off to chkCheckBoxState are identical to the
        ' basic-information handlers.
        Try
            'チェックボックス状態取得
            chkCheckBoxState(CType(sender, CheckBox))

        Catch ex As Exception
            'エラープロシージャへ
            ErrorProc(ex, True)
        End Try
    End Sub

    ''' <summary>死亡情報（院外）ノード１チェックボックスクリック処理です。
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub chk028MEN010F060_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chk028MEN010F060.Click
        ' Node 1 of the out-of-hospital death section.
        Const METHOD_NAME As String = "chk028MEN010F060_Click"
        ' COMMENT-level log entry written before the Try, so it is recorded even if the cast
        ' fails.
        log(XCM.clsSysMst.logLevel.COMMENT, METHOD_NAME, "死亡情報（院外）ノード１チェックボックスクリック Start")
        ' As elsewhere, changes to Checked made by code do not raise Click, so only user clicks
        ' reach this handler.
        Try
            'チェックボックス状態取得
            chkCheckBoxState(CType(sender, CheckBox))

        Catch ex As Exception
            'エラープロシージャへ
            ErrorProc(ex, True)
        End Try
    End Sub

    ''' <summary>死亡情報（院外）ノード２チェックボックスクリック処理です。
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub chk030MEN010F060_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chk030MEN010F060.Click
        ' Node 2 of the out-of-hospital death section, with control number 030.
        Const METHOD_NAME As String = "chk030MEN010F060_Click"
        ' Node-specific message; nothing else differs from the sibling handlers.
        log(XCM.clsSysMst.logLevel.COMMENT, METHOD_NAME, "死亡情報（院外）ノード２チェックボックスクリック Start")
        ' The clicked box is the only input passed on; the event arguments are not used.
        Try
            'チェックボックス状態取得
            chkCheckBoxState(CType(sender, CheckBox))

        Catch ex As Exception
            'エラープロシージャへ
            ErrorProc(ex, True)
        End Try
    End Sub

    ''' <summary>死亡情報（院外）ノード３チェックボックスクリック処理です。
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub chk032MEN010F060_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chk032MEN010F060.Click
        ' Node 3, the last child of the out-of-hospital death section.
        Const METHOD_NAME As String = "chk032MEN010F060_Click"
        ' Logged at COMMENT level.
        log(XCM.clsSysMst.logLevel.COMMENT, METHOD_NAME, "死亡情報（院外）ノード３チェックボックスクリック Start")
        ' Errors take the common ErrorProc path with True.
        Try
            'チェックボックス状態取得
            chkCheckBoxState(CType(sender, CheckBox))

        Catch ex As Exception
            'エラープロシージャへ
            ErrorProc(ex, True)
        End Try
    End Sub

    ''' <summary>死亡情報（院内）チェックボックスクリック処理です。
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub chk034MEN010F060_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chk034MEN010F060.Click
        ' Section box for the in-hospital death information, which has four child nodes, one more
        ' than the out-of-hospital section.
        Const METHOD_NAME As String = "chk034MEN010F060_Click"
        ' The log message identifies the in-hospital section.
        log(XCM.clsSysMst.logLevel.COMMENT, METHOD_NAME, "死亡情報（院内）チェックボックスクリック Start")
        ' Same cast and shared routine as the other section boxes, so parent and child clicks are
        ' told apart only inside chkCheckBoxState.
        Try
            'チェックボックス状態取得
            chkCheckBoxState(CType(sender, CheckBox))

        Catch ex As Exception
            'エラープロシージャへ
            ErrorProc(ex, True)
        End Try
    End Sub

    ''' <summary>死亡情報（院内）ノード１チェックボックスクリック処理です。
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub chk035MEN010F060_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chk035MEN010F060.Click
        ' Node 1 of the in-hospital death section.
        Const METHOD_NAME As String = "chk035MEN010F060_Click"
        ' The log text for the node number is the only thing that tells this handler's entries
        ' apart from its siblings'.
        log(XCM.clsSysMst.logLevel.COMMENT, METHOD_NAME, "死亡情報（院内）ノード１チェックボックスクリック Start")
        ' An InvalidCastException from a control that is not a CheckBox would be caught here and
        ' passed to ErrorProc.
        Try
            'チェックボックス状態取得
            chkCheckBoxState(CType(sender, CheckBox))

        Catch ex As Exception
            'エラープロシージャへ
            ErrorProc(ex, True)
        End Try
    End Sub

    ''' <summary>死亡情報（院内）ノード２チェックボックスクリック処理です。
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub chk037MEN010F060_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chk037MEN010F060.Click
        ' Node 2 of the in-hospital death section.
        Const METHOD_NAME As String = "chk037MEN010F060_Click"
        ' COMMENT-level Start entry.
        log(XCM.clsSysMst.logLevel.COMMENT, METHOD_NAME, "死亡情報（院内）ノード２チェックボックスクリック Start")
        ' Delegates entirely to chkCheckBoxState.
        Try
            'チェックボックス状態取得
            chkCheckBoxState(CType(sender, CheckBox))

        Catch ex As Exception
            'エラープロシージャへ
            ErrorProc(ex, True)
        End Try
    End Sub

    ''' <summary>死亡情報（院内）ノード３チェックボックスクリック処理です。
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub chk039MEN010F060_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chk039MEN010F060.Click
        ' Node 3 of the in-hospital death section.
        Const METHOD_NAME As String = "chk039MEN010F060_Click"
        ' Node-specific log text.
        log(XCM.clsSysMst.logLevel.COMMENT, METHOD_NAME, "死亡情報（院内）ノード３チェックボックスクリック Start")
        ' Same handling as the sibling nodes.
        Try
            'チェックボックス状態取得
            chkCheckBoxState(CType(sender, CheckBox))

        Catch ex As Exception
            'エラープロシージャへ
            ErrorProc(ex, True)
        End Try
    End Sub

    ''' <summary>死亡情報（院内）ノード４チェックボックスクリック処理です。
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub chk041MEN010F060_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chk041MEN010F060.Click
        ' Node 4, the last child of the in-hospital death section.
        Const METHOD_NAME As String = "chk041MEN010F060_Click"
        ' Logged at COMMENT level.
        log(XCM.clsSysMst.logLevel.COMMENT, METHOD_NAME, "死亡情報（院内）ノード４チェックボックスクリック Start")
        ' Passes the clicked box on; errors go to ErrorProc with True.
        Try
            'チェックボックス状態取得
            chkCheckBoxState(CType(sender, CheckBox))

        Catch ex As Exception
            'エラープロシージャへ
            ErrorProc(ex, True)
        End Try
    End Sub

    ''' <summary>死亡情報（院内）_死亡時年齢の値のチェックを修正クリック処理です。
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btn043MEN010F060_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn043MEN010F060.Click
        ' Correction button for the age-at-death values of the in-hospital death section.
        Const METHOD_NAME As String = "btn043MEN010F060_Click"
        ' This message starts with a space, unlike the other correction buttons, so log searches
        ' anchored on the message text must allow for it.
        log(XCM.clsSysMst.logLevel.CaptionOnly, METHOD_NAME, " 死亡情報（院内）_死亡時年齢の値のチェックを修正 Start")
        ' The steps run in the same order as the basic-information correction, with
        ' Upd_DethInUpdate as the data step.
        Try
            '自動修正可否チェック
            If ChkAutoEdit() = False Then
                ' When ChkAutoEdit returns False the handler leaves here, and the update, the
                ' label reset and the FormReturn change are all skipped.
                Exit Sub
            End If

            'データ更新
            Upd_DethInUpdate()

            '件数セット
            lbl042MEN010F060.Text = "0"

            '修正ボタンを使用不可に
            btn043MEN010F060.Enabled = False

            ' These steps run only after Upd_DethInUpdate returns normally; an exception leaves
            ' lbl042 and the button as they were. FormReturn is set before the message, so the
            ' caller sees Update even if showMsg fails. The message arguments are the same as in
            ' every other correction button.
            FormReturn = XCM.frmBase.Enum_FormReturn.FormReturn_Update
            '自動修正しました
            showMsg("I0006", New String() {"自動修正", Nothing})

        Catch ex As Exception
            'エラープロシージャへ
            ErrorProc(ex, True)
        End Try
    End Sub

    ''' <summary>入退院情報チェックボックスクリック処理です。
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub chk045MEN010F060_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chk045MEN010F060.Click
        ' Section box for the admission and discharge information, which has five child nodes.
        Const METHOD_NAME As String = "chk045MEN010F060_Click"
        ' The log message carries the word 処理, unlike the basic and death sections, which matters
        ' when searching the log.
        log(XCM.clsSysMst.logLevel.COMMENT, METHOD_NAME, "入退院情報チェックボックスクリック処理 Start")
        ' Same cast and shared routine as every other checkbox handler.
        Try
            'チェックボックス状態取得
            chkCheckBoxState(CType(sender, CheckBox))

        Catch ex As Exception
            'エラープロシージャへ
            ErrorProc(ex, True)
        End Try
    End Sub

    ''' <summary>入退院情報ノード１チェックボックスクリック処理です。
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub chk046MEN010F060_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chk046MEN010F060.Click
        ' Node 1 of the admission and discharge section.
        Const METHOD_NAME As String = "chk046MEN010F060_Click"
        ' COMMENT-level Start entry.
        log(XCM.clsSysMst.logLevel.COMMENT, METHOD_NAME, "入退院情報ノード１チェックボックスクリック処理 Start")
        ' Only the CheckBox is passed; chkCheckBoxState decides what the click means.
        Try
            'チェックボックス状態取得
            chkCheckBoxState(CType(sender, CheckBox))

        Catch ex As Exception
            'エラープロシージャへ
            ErrorProc(ex, True)
        End Try
    End Sub

    ''' <summary>入退院情報ノード２チェックボックスクリック処理です。
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub chk048MEN010F060_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chk048MEN010F060.Click
        ' Node 2 of the admission and discharge section.
        Const METHOD_NAME As String = "chk048MEN010F060_Click"
        ' Node-specific log text.
        log(XCM.clsSysMst.logLevel.COMMENT, METHOD_NAME, "入退院情報ノード２チェックボックスクリック処理 Start")
        ' A programmatic change to Checked does not come through here, because only Click is
        ' handled.
        Try
            'チェックボックス状態取得
            chkCheckBoxState(CType(sender, CheckBox))

        Catch ex As Exception
            'エラープロシージャへ
            ErrorProc(ex, True)
        End Try
    End Sub

    ''' <summary>入退院情報ノード３チェックボックスクリック処理です。
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub chk051MEN010F060_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chk051MEN010F060.Click
        ' Node 3 of the admission and discharge section, with control number 051; control 050 is
        ' the correction button handled below.
        Const METHOD_NAME As String = "chk051MEN010F060_Click"
        ' Logged at COMMENT level.
        log(XCM.clsSysMst.logLevel.COMMENT, METHOD_NAME, "入退院情報ノード３チェックボックスクリック処理 Start")
        ' Errors go to ErrorProc with True.
        Try
            'チェックボックス状態取得
            chkCheckBoxState(CType(sender, CheckBox))

        Catch ex As Exception
            'エラープロシージャへ
            ErrorProc(ex, True)
        End Try
    End Sub

    ''' <summary>入退院情報ノード４チェックボックスクリック処理です。
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub chk053MEN010F060_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chk053MEN010F060.Click
        ' Node 4 of the admission and discharge section.
        Const METHOD_NAME As String = "chk053MEN010F060_Click"
        ' Node-specific log text.
        log(XCM.clsSysMst.logLevel.COMMENT, METHOD_NAME, "入退院情報ノード４チェックボックスクリック処理 Start")
        ' Same delegation as the sibling nodes.
        Try
            'チェックボックス状態取得
            chkCheckBoxState(CType(sender, CheckBox))

        Catch ex As Exception
            'エラープロシージャへ
            ErrorProc(ex, True)
        End Try
    End Sub

    ''' <summary>入退院情報ノード５チェックボックスクリック処理です。
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub chk055MEN010F060_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chk055MEN010F060.Click
        ' Node 5, the last child of the admission and discharge section.
        Const METHOD_NAME As String = "chk055MEN010F060_Click"
        ' COMMENT-level Start entry.
        log(XCM.clsSysMst.logLevel.COMMENT, METHOD_NAME, "入退院情報ノード５チェックボックスクリック処理 Start")
        ' Passes the clicked box on.
        Try
            'チェックボックス状態取得
            chkCheckBoxState(CType(sender, CheckBox))

        Catch ex As Exception
            'エラープロシージャへ
            ErrorProc(ex, True)
        End Try
    End Sub

    ''' <summary>入退院情報_科歴情報より自動取得している項目のチェックを修正クリック処理です。
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btn050MEN010F060_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn050MEN010F060.Click
        ' Correction button for the admission and discharge items taken automatically from the
        ' department-history data.
        Const METHOD_NAME As String = "btn050MEN010F060_Click"
        ' CaptionOnly level, as for every correction button.
        log(XCM.clsSysMst.logLevel.CaptionOnly, METHOD_NAME, "入退院情報_科歴情報より自動取得している項目のチェックを修正 Start")
        ' The Start entry is written even when ChkAutoEdit refuses the run.
        Try
            '自動修正可否チェック
            If ChkAutoEdit() = False Then
                ' A False result from ChkAutoEdit ends the handler before Upd_HspInfoAutoUpdate,
                ' so nothing changes.
                Exit Sub
            End If

            'データ更新
            Upd_HspInfoAutoUpdate()

            '件数セット
            lbl049MEN010F060.Text = "0"

            '修正ボタンを使用不可に
            btn050MEN010F060.Enabled = False

            ' The label reset and the disabled button follow a successful Upd_HspInfoAutoUpdate;
            ' if it throws, the button stays enabled for a retry. FormReturn then tells the caller
            ' that data changed.
            FormReturn = XCM.frmBase.Enum_FormReturn.FormReturn_Update
            '自動修正しました
            showMsg("I0006", New String() {"自動修正", Nothing})

        Catch ex As Exception
            'エラープロシージャへ
            ErrorProc(ex, True)
        End Try
    End Sub

    ''' <summary>入退院情報_在院日数の値の日数をチェックを修正クリック処理です。
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btn057MEN010F060_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn057MEN010F060.Click
        ' Correction button for the length-of-stay value in the admission and discharge section;
        ' it sits alongside btn050 with its own label, lbl056.
        Const METHOD_NAME As String = "btn057MEN010F060_Click"
        ' The log text is worded slightly differently from the summary above; searches should use
        ' the logged wording.
        log(XCM.clsSysMst.logLevel.CaptionOnly, METHOD_NAME, "入退院情報_在院日数の値をチェックを修正 Start")
        ' Same sequence as the other correction buttons, with Upd_HspInfoIndayUpdate as the data
        ' step.
        Try
            '自動修正可否チェック
            If ChkAutoEdit() = False Then
                ' Leaves with no change when ChkAutoEdit returns False.
                Exit Sub
            End If

            'データ更新
            Upd_HspInfoIndayUpdate()

            '件数セット
            lbl056MEN010F060.Text = "0"

            '修正ボタンを使用不可に
            btn057MEN010F060.Enabled = False

            ' Runs only after Upd_HspInfoIndayUpdate succeeds. Resetting lbl056 and disabling
            ' btn057 affect only this correction; the other correction buttons keep their own
            ' state. FormReturn is set before the message is shown.
            FormReturn = XCM.frmBase.Enum_FormReturn.FormReturn_Update
            '自動修正しました
            showMsg("I0006", New String() {"自動修正", Nothing})

        Catch ex As Exception
            'エラープロシージャへ
            ErrorProc(ex, True)
        End Try
    End Sub

    ''' <summary>科歴情報チェックボックスクリック処理です。
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub chk059MEN010F060_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chk059MEN010F060.Click
        ' Section box for the department-history information, the largest group, with sixteen
        ' child nodes.
        Const METHOD_NAME As String = "chk059MEN010F060_Click"
        ' COMMENT-level log with the section name.
        log(XCM.clsSysMst.logLevel.COMMENT, METHOD_NAME, "科歴情報チェックボックスクリック処理 Start")
        ' Same cast and shared routine as the other section boxes.
        Try
            'チェックボックス状態取得
            chkCheckBoxState(CType(sender, CheckBox))

        Catch ex As Exception
            'エラープロシージャへ
            ErrorProc(ex, True)
        End Try
    End Sub

    ''' <summary>科歴情報ノード１チェックボックスクリック処理です。
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub chk060MEN010F060_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chk060MEN010F060.Click
        ' Node 1 of the department-history section.
        Const METHOD_NAME As String = "chk060MEN010F060_Click"
        ' Node-specific log text.
        log(XCM.clsSysMst.logLevel.COMMENT, METHOD_NAME, "科歴情報ノード１チェックボックスクリック処理 Start")
        ' Delegates to chkCheckBoxState.
        Try
            'チェックボックス状態取得
            chkCheckBoxState(CType(sender, CheckBox))

        Catch ex As Exception
            'エラープロシージャへ
            ErrorProc(ex, True)
        End Try
    End Sub

    ''' <summary>科歴情報ノード２チェックボックスクリック処理です。
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub chk062MEN010F060_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chk062MEN010F060.Click
        ' Node 2 of the department-history section.
        Const METHOD_NAME As String = "chk062MEN010F060_Click"
        ' Logged at COMMENT level.
        log(XCM.clsSysMst.logLevel.COMMENT, METHOD_NAME, "科歴情報ノード２チェックボックスクリック処理 Start")
        ' Only user clicks reach here, not code that sets Checked.
        Try
            'チェックボックス状態取得
            chkCheckBoxState(CType(sender, CheckBox))

        Catch ex As Exception
            'エラープロシージャへ
            ErrorProc(ex, True)
        End Try
    End Sub

    ''' <summary>科歴情報ノード３チェックボックスクリック処理です。
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub chk064MEN010F060_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chk064MEN010F060.Click
        ' Node 3 of the department-history section.
        Const METHOD_NAME As String = "chk064MEN010F060_Click"
        ' Node-specific log text.
        log(XCM.clsSysMst.logLevel.COMMENT, METHOD_NAME, "科歴情報ノード３チェックボックスクリック処理 Start")
        ' Errors go to ErrorProc with True.
        Try
            'チェックボックス状態取得
            chkCheckBoxState(CType(sender, CheckBox))

        Catch ex As Exception
            'エラープロシージャへ
            ErrorProc(ex, True)
        End Try
    End Sub

    ''' <summary>科歴情報ノード４チェックボックスクリック処理です。
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub chk066MEN010F060_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chk066MEN010F060.Click
        ' Node 4 of the department-history section.
        Const METHOD_NAME As String = "chk066MEN010F060_Click"
        ' COMMENT-level Start entry.
        log(XCM.clsSysMst.logLevel.COMMENT, METHOD_NAME, "科歴情報ノード４チェックボックスクリック処理 Start")
        ' Same delegation as the sibling nodes.
        Try
            'チェックボックス状態取得
            chkCheckBoxState(CType(sender, CheckBox))

        Catch ex As Exception
            'エラープロシージャへ
            ErrorProc(ex, True)
        End Try
    End Sub

    ''' <summary>科歴情報ノード５チェックボックスクリック処理です。
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub chk068MEN010F060_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chk068MEN010F060.Click
        ' Node 5 of the department-history section.
        Const METHOD_NAME As String = "chk068MEN010F060_Click"
        ' Node-specific log text.
        log(XCM.clsSysMst.logLevel.COMMENT, METHOD_NAME, "科歴情報ノード５チェックボックスクリック処理 Start")
        ' Passes the clicked box on.
        Try
            'チェックボックス状態取得
            chkCheckBoxState(CType(sender, CheckBox))

        Catch ex As Exception
            'エラープロシージャへ
            ErrorProc(ex, True)
        End Try
    End Sub

    ''' <summary>科歴情報ノード６チェックボックスクリック処理です。
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub chk070MEN010F060_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chk070MEN010F060.Click
        ' Node 6 of the department-history section.
        Const METHOD_NAME As String = "chk070MEN010F060_Click"
        ' Logged at COMMENT level.
        log(XCM.clsSysMst.logLevel.COMMENT, METHOD_NAME, "科歴情報ノード６チェックボックスクリック処理 Start")
        ' A cast failure would be caught here and passed to ErrorProc.
        Try
            'チェックボックス状態取得
            chkCheckBoxState(CType(sender, CheckBox))

        Catch ex As Exception
            'エラープロシージャへ
            ErrorProc(ex, True)
        End Try
    End Sub

    ''' <summary>科歴情報ノード７チェックボックスクリック処理です。
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub chk072MEN010F060_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chk072MEN010F060.Click
        ' Node 7 of the department-history section.
        Const METHOD_NAME As String = "chk072MEN010F060_Click"
        ' Node-specific log text.
        log(XCM.clsSysMst.logLevel.COMMENT, METHOD_NAME, "科歴情報ノード７チェックボックスクリック処理 Start")
        ' Same delegation as the sibling nodes.
        Try
            'チェックボックス状態取得
            chkCheckBoxState(CType(sender, CheckBox))

        Catch ex As Exception
            'エラープロシージャへ
            ErrorProc(ex, True)
        End Try
    End Sub

    ''' <summary>科歴情報ノード８チェックボックスクリック処理です。
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub chk074MEN010F060_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chk074MEN010F060.Click
        ' Node 8 of the department-history section.
        Const METHOD_NAME As String = "chk074MEN010F060_Click"
        ' COMMENT-level Start entry.
        log(XCM.clsSysMst.logLevel.COMMENT, METHOD_NAME, "科歴情報ノード８チェックボックスクリック処理 Start")
        ' Passes the clicked box on.
        Try
            'チェックボックス状態取得
            chkCheckBoxState(CType(sender, CheckBox))

        Catch ex As Exception
            'エラープロシージャへ
            ErrorProc(ex, True)
        End Try
    End Sub

    ''' <summary>科歴情報ノード９チェックボックスクリック処理です。
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub chk076MEN010F060_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chk076MEN010F060.Click
        ' Node 9 of the department-history section.
        Const METHOD_NAME As String = "chk076MEN010F060_Click"
        ' Node-specific log text.
        log(XCM.clsSysMst.logLevel.COMMENT, METHOD_NAME, "科歴情報ノード９チェックボックスクリック処理 Start")
        ' Errors go to ErrorProc with True.
        Try
            'チェックボックス状態取得
            chkCheckBoxState(CType(sender, CheckBox))

        Catch ex As Exception
            'エラープロシージャへ
            ErrorProc(ex, True)
        End Try
    End Sub

    ''' <summary>科歴情報ノード１０チェックボックスクリック処理です。
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub chk078MEN010F060_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chk078MEN010F060.Click
        ' Node 10 of the department-history section.
        Const METHOD_NAME As String = "chk078MEN010F060_Click"
        ' Logged at COMMENT level.
        log(XCM.clsSysMst.logLevel.COMMENT, METHOD_NAME, "科歴情報ノード１０チェックボックスクリック処理 Start")
        ' Same delegation as the sibling nodes.
        Try
            'チェックボックス状態取得
            chkCheckBoxState(CType(sender, CheckBox))

        Catch ex As Exception
            'エラープロシージャへ
            ErrorProc(ex, True)
        End Try
    End Sub

    ''' <summary>科歴情報ノード１１チェックボックスクリック処理です。
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub chk080MEN010F060_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chk080MEN010F060.Click
        ' Node 11 of the department-history section.
        Const METHOD_NAME As String = "chk080MEN010F060_Click"
        ' Node-specific log text.
        log(XCM.clsSysMst.logLevel.COMMENT, METHOD_NAME, "科歴情報ノード１１チェックボックスクリック処理 Start")
        ' Passes the clicked box on.
        Try
            'チェックボックス状態取得
            chkCheckBoxState(CType(sender, CheckBox))

        Catch ex As Exception
            'エラープロシージャへ
            ErrorProc(ex, True)
        End Try
    End Sub

    ''' <summary>科歴情報ノード１２チェックボックスクリック処理です。
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub chk082MEN010F060_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chk082MEN010F060.Click
        ' Node 12 of the department-history section.
        Const METHOD_NAME As String = "chk082MEN010F060_Click"
        ' COMMENT-level Start entry.
        log(XCM.clsSysMst.logLevel.COMMENT, METHOD_NAME, "科歴情報ノード１２チェックボックスクリック処理 Start")
        ' Same delegation as the sibling nodes.
        Try
            'チェックボックス状態取得
            chkCheckBoxState(CType(sender, CheckBox))

        Catch ex As Exception
            'エラープロシージャへ
            ErrorProc(ex, True)
        End Try
    End Sub

    ''' <summary>科歴情報ノード１３チェックボックスクリック処理です。
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub chk084MEN010F060_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chk084MEN010F060.Click
        ' Node 13 of the department-history section.
        Const METHOD_NAME As String = "chk084MEN010F060_Click"
        ' Node-specific log text.
        log(XCM.clsSysMst.logLevel.COMMENT, METHOD_NAME, "科歴情報ノード１３チェックボックスクリック処理 Start")
        ' Errors go to ErrorProc with True.
        Try
            'チェックボックス状態取得
            chkCheckBoxState(CType(sender, CheckBox))

        Catch ex As Exception
            'エラープロシージャへ
            ErrorProc(ex, True)
        End Try
    End Sub

    ''' <summary>科歴情報ノード１４チェックボックスクリック処理です。
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub chk087MEN010F060_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chk087MEN010F060.Click
        ' Node 14 of the department-history section, with control number 087; controls 085 and 086
        ' belong to the age correction.
        Const METHOD_NAME As String = "chk087MEN010F060_Click"
        ' Logged at COMMENT level.
        log(XCM.clsSysMst.logLevel.COMMENT, METHOD_NAME, "科歴情報ノード１４チェックボックスクリック処理 Start")
        ' Same delegation as the sibling nodes.
        Try
            'チェックボックス状態取得
            chkCheckBoxState(CType(sender, CheckBox))

        Catch ex As Exception
            'エラープロシージャへ
            ErrorProc(ex, True)
        End Try
    End Sub

    ''' <summary>科歴情報ノード１５チェックボックスクリック処理です。
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub chk090MEN010F060_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chk090MEN010F060.Click
        ' Node 15 of the department-history section, with control number 090, next to the
        ' correction controls 088 and 089.
        Const METHOD_NAME As String = "chk090MEN010F060_Click"
        ' Node-specific log text.
        log(XCM.clsSysMst.logLevel.COMMENT, METHOD_NAME, "科歴情報ノード１５チェックボックスクリック処理 Start")
        ' Passes the clicked box on.
        Try
            'チェックボックス状態取得
            chkCheckBoxState(CType(sender, CheckBox))

        Catch ex As Exception
            'エラープロシージャへ
            ErrorProc(ex, True)
        End Try
    End Sub

    ''' <summary>科歴情報ノード１６チェックボックスクリック処理です。
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub chk200MEN010F060_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chk200MEN010F060.Click
        ' Node 16 of the department-history section; its control number, 200, falls outside the
        ' sequence of the other nodes, so look for it by name rather than by number order.
        Const METHOD_NAME As String = "chk200MEN010F060_Click"
        ' COMMENT-level Start entry.
        log(XCM.clsSysMst.logLevel.COMMENT, METHOD_NAME, "科歴情報ノード１６チェックボックスクリック処理 Start")
        ' Same delegation as the sibling nodes.
        Try
            'チェックボックス状態取得
            chkCheckBoxState(CType(sender, CheckBox))

        Catch ex As Exception
            'エラープロシージャへ
            ErrorProc(ex, True)
        End Try
    End Sub

    ''' <summary>科歴情報_開始時年齢、終了時年齢の値をチェックの修正クリック処理です。
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btn086MEN010F060_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn086MEN010F060.Click
        ' Correction button for the start-age and end-age values of the department-history
        ' section.
        Const METHOD_NAME As String = "btn086MEN010F060_Click"
        ' CaptionOnly level, as for every correction button.
        log(XCM.clsSysMst.logLevel.CaptionOnly, METHOD_NAME, "科歴情報_開始時年齢、終了時年齢の値をチェックの修正 Start")
        ' Same sequence as the other correction buttons, with Upd_ChInfoAge as the data step.
        Try
            '自動修正可否チェック
            If ChkAutoEdit() = False Then
                ' A False result from ChkAutoEdit ends the handler with nothing updated.
                Exit Sub
            End If

            'データ更新
            Upd_ChInfoAge()

            '件数セット
            lbl085MEN010F060.Text = "0"

            '修正ボタンを使用不可に
            btn086MEN010F060.Enabled = False

            ' Runs only after Upd_ChInfoAge returns normally. lbl085 is set to "0" without a
            ' recount, btn086 is disabled so the update cannot run twice, and FormReturn is set
            ' before the message.
            FormReturn = XCM.frmBase.Enum_FormReturn.FormReturn_Update
            '自動修正しました
            showMsg("I0006", New String() {"自動修正", Nothing})

        Catch ex As Exception
            'エラープロシージャへ
            ErrorProc(ex, True)
        End Try
    End Sub

    ''' <summary>科歴情報_在院日数の値をチェックの修正クリック処理です。
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btn089MEN010F060_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn089MEN010F060.Click
        ' Correction button for the length-of-stay value of the department-history section; it is
        ' separate from the admission and discharge length-of-stay button btn057.
        Const METHOD_NAME As String = "btn089MEN010F060_Click"
        ' CaptionOnly log with the section and item name.
        log(XCM.clsSysMst.logLevel.CaptionOnly, METHOD_NAME, "科歴情報_在院日数の値をチェックの修正 Start")
        ' Same sequence as the other correction buttons, with Upd_ChInfoInDayUpdate as the data
        ' step.
        Try
            '自動修正可否チェック
            If ChkAutoEdit() = False Then
                ' Leaves with no change when ChkAutoEdit returns False.
                Exit Sub
            End If

            'データ更新
            Upd_ChInfoInDayUpdate()

            '件数セット
            lbl088MEN010F060.Text = "0"

            '修正ボタンを使用不可に
            btn089MEN010F060.Enabled = False

            ' These steps are skipped if Upd_ChInfoInDayUpdate throws, so lbl088 keeps its count
            ' and btn089 stays enabled for a retry; FormReturn is set only on success.
            FormReturn = XCM.frmBase.Enum_FormReturn.FormReturn_Update
            '自動修正しました
            showMsg("I0006", New String() {"自動修正", Nothing})

        Catch ex As Exception
            'エラープロシージャへ
            ErrorProc(ex, True)
        End Try
    End Sub

    ''' <summary>科歴情報_病名数～分娩数のチェックの修正クリック処理です。
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btn092MEN010F060_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn092MEN010F060.Click
        ' Correction button for the department-history range from disease-name count to delivery
        ' count, with its own label, lbl091.
        Const METHOD_NAME As String = "btn092MEN010F060_Click"
        ' CaptionOnly level.
        log(XCM.clsSysMst.logLevel.CaptionOnly, METHOD_NAME, "科歴情報_病名数～分娩数のチェックの修正 Start")
        ' The last of the correction buttons; it follows the same sequence, with Upd_ChInfoUpdate
        ' as the data step.
        Try
            '自動修正可否チェック
            If ChkAutoEdit() = False Then
                ' A False result from ChkAutoEdit ends the handler before Upd_ChInfoUpdate.
                Exit Sub
            End If

            'データ更新
            Upd_ChInfoUpdate()

            '件数セット
            lbl091MEN010F060.Text = "0"

            '修正ボタンを使用不可に
            btn092MEN010F060.Enabled = False

            ' Runs only after Upd_ChInfoUpdate succeeds. FormReturn is set to Update here as in
            ' the other six correction buttons, so any one successful correction is enough for the
            ' caller to see Update.
            FormReturn = XCM.frmBase.Enum_FormReturn.FormReturn_Update
            '自動修正しました
            showMsg("I0006", New String() {"自動修正", Nothing})

        Catch ex As Exception
            'エラープロシージャへ
            ErrorProc(ex, True)
        End Try
    End Sub

    ''' <summary>病名情報チェックボックスクリック処理です。
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub chk094MEN010F060_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chk094MEN010F060.Click
        ' Section box for the disease-name information, which has four child nodes.
        Const METHOD_NAME As String = "chk094MEN010F060_Click"
        ' COMMENT-level log with the section name.
        log(XCM.clsSysMst.logLevel.COMMENT, METHOD_NAME, "病名情報チェックボックスクリック処理 Start")
        ' Same cast and shared routine as the other section boxes.
        Try
            'チェックボックス状態取得
            chkCheckBoxState(CType(sender, CheckBox))

        Catch ex As Exception
            'エラープロシージャへ
            ErrorProc(ex, True)
        End Try
    End Sub

    ''' <summary>病名情報ノード１チェックボックスクリック処理です。
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub chk095MEN010F060_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chk095MEN010F060.Click
        ' Node 1 of the disease-name section.
        Const METHOD_NAME As String = "chk095MEN010F060_Click"
        ' Node-specific log text.
        log(XCM.clsSysMst.logLevel.COMMENT, METHOD_NAME, "病名情報ノード１チェックボックスクリック処理 Start")
        ' Delegates to chkCheckBoxState.
        Try
            'チェックボックス状態取得
            chkCheckBoxState(CType(sender, CheckBox))

        Catch ex As Exception
            'エラープロシージャへ
            ErrorProc(ex, True)
        End Try
    End Sub

    ''' <summary>病名情報ノード２チェックボックスクリック処理です。
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub chk097MEN010F060_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chk097MEN010F060.Click
        ' Node 2 of the disease-name section.
        Const METHOD_NAME As String = "chk097MEN010F060_Click"
        ' Logged at COMMENT level.
        log(XCM.clsSysMst.logLevel.COMMENT, METHOD_NAME, "病名情報ノード２チェックボックスクリック処理 Start")
        ' Errors go to ErrorProc with True.
        Try
            'チェックボックス状態取得
            chkCheckBoxState(CType(sender, CheckBox))

        Catch ex As Exception
            'エラープロシージャへ
            ErrorProc(ex, True)
        End Try
    End Sub

    ''' <summary>病名情報ノード３チェックボックスクリック処理です。
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub chk099MEN010F060_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chk099MEN010F060.Click
        ' Node 3 of the disease-name section.
        Const METHOD_NAME As String = "chk099MEN010F060_Click"
        ' Node-specific log text.
        log(XCM.clsSysMst.logLevel.COMMENT, METHOD_NAME, "病名情報ノード３チェックボックスクリック処理 Start")
        ' Same delegation as the sibling nodes.
        Try
            'チェックボックス状態取得
            chkCheckBoxState(CType(sender, CheckBox))

        Catch ex As Exception
            'エラープロシージャへ
            ErrorProc(ex, True)
        End Try
    End Sub

    ''' <summary>病名情報ノード４チェックボックスクリック処理です。
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub chk101MEN010F060Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chk101MEN010F060.Click
        ' The sub name and this constant are both written without the underscore that the other
        ' handlers put before Click, so log entries for node 4 of the disease-name section use
        ' this spelling.
        Const METHOD_NAME As String = "chk101MEN010F060Click"
        ' COMMENT-level Start entry.
        log(XCM.clsSysMst.logLevel.COMMENT, METHOD_NAME, "病名情報ノード４チェックボックスクリック処理 Start")
        ' Passes the clicked box to chkCheckBoxState like every other checkbox handler; a cast
        ' failure goes to ErrorProc.
        Try
            'チェックボックス状態取得
            chkCheckBoxState(CType(sender, CheckBox))

        Catch ex As Exception
            'エラープロシージャへ
            ErrorProc(ex, True)
        End Try
    End Sub
#End Region

End Class
