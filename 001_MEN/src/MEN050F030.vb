' Drives a form that creates a new surgery-name master entry from an existing one, chosen by the
' management symbol and number passed to the constructor. Load reads the display-item master table
' and the source record, Shown fills read-only labels and editable fields from them, and
' FuncAddProc validates, builds the new record through setAdd, inserts it in a transaction and
' returns the re-read row to the caller. MAX_MNG_NO is written in setAdd and read again in
' FuncAddProc, so setAdd must run before the insert and the re-read. ClosedProc releases the
' shared table and records once closing is not cancelled.
Imports XCM
Imports XSP
''' <summary>
''' 手術名マスタ追加画面クラス
''' </summary>
''' <remarks>手術名マスタ追加画面をあらわすクラス。</remarks>
Public Class MEN050F030
    Inherits MEN000F010

    '************************************************************************************************
    ' 変数定義
    '************************************************************************************************
    Dim _MNG_DIV As String                                  '管理記号
    ''' <summary>
    ''' Together with _MNG_DIV, identifies the source record read in Load and again in setAdd.
    ''' </summary>
    Dim _MNG_NO As Integer                                  '管理番号
    ''' <summary>
    ''' Name passed by the caller; when not empty it replaces the source record's name as the
    ''' initial text of the new entry.
    ''' </summary>
    Dim _OPE_KANJI As String                                '手術名漢字
    ''' <summary>
    ''' Holds ITEM_CD and ITEM_NM in ITEM_CD order; row position decides which checkbox pair each
    ''' name labels.
    ''' </summary>
    Dim DataMTM_OPE_NM_DIV_DSP_ITM As DataTable             '手術名分類表示項目マスタデータ
    ''' <summary>
    ''' Filled in setAdd and used both as the new record's number and as the key for re-reading it
    ''' after the insert.
    ''' </summary>
    Dim MAX_MNG_NO As Integer                               '最大管理番号
    ''' <summary>
    ''' Record built for the insert, then replaced by the row read back after the commit and handed
    ''' to the caller.
    ''' </summary>
    Dim datNewOpeRec As datMTM_OPE_NM_OneRec                    '手術名マスタデータレコード（新規追加用）
    ''' <summary>
    ''' Source record shown in the labels; Shown assumes Load left it non-null, since Load ends the
    ''' form when it is Nothing.
    ''' </summary>
    Dim datGetOpeRec As datMTM_OPE_NM_PLUS_OneRec               '手術名マスタデータレコード（ＩＣＤ９表示項目取得）
    '************************************************************************************************
    ' コンストラクタ（他画面連携用）
    '************************************************************************************************
    ''' <summary>
    ''' 手術名マスタ追加画面クラスのコンストラクタクラス
    ''' </summary>
    ''' <param name="MNG_DIV">遷移元画面で選択されている疾病分類管理記号</param>
    ''' <param name="MNG_NO">遷移元画面で選択されている疾病分類管理番号</param>
    ''' <param name="OPE_KANJI">遷移元画面で選択されている手術名漢字</param>
    ''' <remarks>手術名マスタ追加画面のコンストラクタ。</remarks>
    Public Sub New(ByVal MNG_DIV As String, ByVal MNG_NO As Integer, ByVal OPE_KANJI As String)
        ' Runs the base form constructor before the designer controls are created.
        Call MyBase.New()

        '****************************************************
        ' この呼び出しは、Windows フォーム デザイナで必要です。
        Call InitializeComponent()
        ' InitializeComponent() 呼び出しの後で初期化を追加します。
        '****************************************************

        Me._MNG_DIV = MNG_DIV
        ' The values are only stored here; no database access happens until Load.
        Me._MNG_NO = MNG_NO
        Me._OPE_KANJI = OPE_KANJI

    End Sub

    ''' <summary>
    ''' 手術名マスタ追加画面の初期処理
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks>手術名マスタ追加画面の初期処理を行う</remarks>
    Private Sub MEN050F030_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' Stops at design time, or when loading has already failed, so no database query runs.
        If DesignMode _
            OrElse LoadError Then Return

        log(clsSysMst.logLevel.DEBUG,
                "MEN050F030_Load",
                "手術名マスタ追加画面＿初期表示 Start")

        ' Both reads must succeed for Shown to work, because Shown uses the table and the record
        ' without null checks.
        Try
            'ICD9CM情報設定項目マスタの取得
            DataMTM_OPE_NM_DIV_DSP_ITM = getDataMTM_OPE_NM_DIV_DSP_ITM()

            'ICD9CM情報の取得
            Using OpeBtu As New clsMTM_OPE_NM
                ' The PLUS record carries the group names and codes shown in the labels, beyond
                ' the fields of the plain record.
                datGetOpeRec = OpeBtu.getMTM_OPE_NM_PLUS_OneRec(Me._MNG_DIV, Me._MNG_NO)
            End Using

            'ICD9CM情報の有無チェック
            If datGetOpeRec Is Nothing Then

                ' A missing source record is a normal outcome, so it gets a message, unlike the
                ' exception path below.
                showMsg("E0015",
                        {"指定された管理記号・管理番号で設定されている手術名", Nothing})

                ' Exit Sub stops Load after EndProc4Load so that nothing else in it runs for a
                ' missing record.
                EndProc4Load()
                Exit Sub

            End If

        Catch ex As Exception
            ' Any database error is reported and the form is ended in the same way as for a
            ' missing record.
            ErrorProc(ex, True)
            EndProc4Load()
            Exit Sub
        End Try

    End Sub

    ''' <summary>
    ''' 手術名マスタ追加画面表示時の初期値設定
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks>手術名マスタ追加画面の初期化処理（画面表示後）を行う</remarks>
    Private Sub MEN050F030_Shown(sender As Object, e As EventArgs) Handles MyBase.Shown

        ' Same guard as Load, so a failed Load never reaches the unguarded record access below.
        If DesignMode _
            OrElse LoadError Then Return

        log(clsSysMst.logLevel.DEBUG,
            "MEN050F030_Load",
            "手術名マスタ追加画面＿初期表示 Start")

        ' Exceptions here end the form through EndProc4Shown instead of leaving it half filled.
        Try
            'ICD9CM情報設定項目数
            Dim DataCount As Integer = DataMTM_OPE_NM_DIV_DSP_ITM.Rows.Count

            'ICD9CM情報振り分け欄の初期化
            chk026MEN050F030.Visible = False
            ' All ten checkboxes start hidden so that only as many pairs show as there are
            ' display-item rows.
            chk027MEN050F030.Visible = False
            chk028MEN050F030.Visible = False
            chk029MEN050F030.Visible = False
            chk030MEN050F030.Visible = False
            chk042MEN050F030.Visible = False
            chk043MEN050F030.Visible = False
            chk044MEN050F030.Visible = False
            chk045MEN050F030.Visible = False
            chk046MEN050F030.Visible = False

            ' Each row index 0 to 4 reveals one pair, a left box for the source record and a right
            ' box for the new entry, and labels both with column 1 (ITEM_NM). With 3 rows, pairs
            ' 026/042, 027/043 and 028/044 show; rows from index 5 on match no Case and are
            ' ignored.
            If Not DataCount = 0 Then
                For RowCount As Long = 0 To DataCount - 1
                    Select Case True
                        Case RowCount = 0
                            chk026MEN050F030.Visible = True
                            chk026MEN050F030.Text = DataMTM_OPE_NM_DIV_DSP_ITM.Rows(RowCount).Item(1).ToString

                            chk042MEN050F030.Visible = True
                            chk042MEN050F030.Text = DataMTM_OPE_NM_DIV_DSP_ITM.Rows(RowCount).Item(1).ToString
                        Case RowCount = 1
                            chk027MEN050F030.Visible = True
                            chk027MEN050F030.Text = DataMTM_OPE_NM_DIV_DSP_ITM.Rows(RowCount).Item(1).ToString

                            chk043MEN050F030.Visible = True
                            chk043MEN050F030.Text = DataMTM_OPE_NM_DIV_DSP_ITM.Rows(RowCount).Item(1).ToString
                        Case RowCount = 2
                            chk028MEN050F030.Visible = True
                            chk028MEN050F030.Text = DataMTM_OPE_NM_DIV_DSP_ITM.Rows(RowCount).Item(1).ToString

                            chk044MEN050F030.Visible = True
                            chk044MEN050F030.Text = DataMTM_OPE_NM_DIV_DSP_ITM.Rows(RowCount).Item(1).ToString
                        Case RowCount = 3
                            chk029MEN050F030.Visible = True
                            chk029MEN050F030.Text = DataMTM_OPE_NM_DIV_DSP_ITM.Rows(RowCount).Item(1).ToString

                            chk045MEN050F030.Visible = True
                            chk045MEN050F030.Text = DataMTM_OPE_NM_DIV_DSP_ITM.Rows(RowCount).Item(1).ToString
                        Case RowCount = 4
                            chk030MEN050F030.Visible = True
                            chk030MEN050F030.Text = DataMTM_OPE_NM_DIV_DSP_ITM.Rows(RowCount).Item(1).ToString

                            chk046MEN050F030.Visible = True
                            chk046MEN050F030.Text = DataMTM_OPE_NM_DIV_DSP_ITM.Rows(RowCount).Item(1).ToString
                    End Select
                Next
            End If

            'ICD9CM情報の表示
            lbl003MEN050F030.Text = datGetOpeRec.MNG_DIV
            ' Numeric and code fields are shown as text in read-only labels; they are not read
            ' back when saving.
            lbl004MEN050F030.Text = datGetOpeRec.MNG_NO
            lbl006MEN050F030.Text = datGetOpeRec.ICD9CM1_CD
            lbl008MEN050F030.Text = datGetOpeRec.OPE_KANJI
            lbl010MEN050F030.Text = datGetOpeRec.OPE_KNM
            lbl012MEN050F030.Text = datGetOpeRec.L_GRP_CD
            lbl013MEN050F030.Text = datGetOpeRec.L_GRP_NM
            lbl015MEN050F030.Text = datGetOpeRec.M_GRP_CD
            lbl016MEN050F030.Text = datGetOpeRec.M_GRP_NM
            lbl018MEN050F030.Text = datGetOpeRec.DIGS3_GRP_CD
            lbl019MEN050F030.Text = datGetOpeRec.OPE_3DIGS_GRP_NM
            lbl021MEN050F030.Text = datGetOpeRec.RECEIPT_CD
            lbl023MEN050F030.Text = datGetOpeRec.K_CD
            lbl025MEN050F030.Text = datGetOpeRec.HSP_OPE_CD

            ' A hidden box is left untouched, and an empty flag leaves the designer's Checked
            ' value in place; otherwise the box is checked only when the flag text equals the
            ' Checked enum value.
            If chk026MEN050F030.Visible = True Then
                If Not String.IsNullOrEmpty(datGetOpeRec.DSP_GRP1_FLG) Then chk026MEN050F030.Checked = IIf(datGetOpeRec.DSP_GRP1_FLG.ToString() = clsConst.Enum_CheckBox_Flg.Checked, True, False)
            End If
            If chk027MEN050F030.Visible = True Then
                If Not String.IsNullOrEmpty(datGetOpeRec.DSP_GRP2_FLG) Then chk027MEN050F030.Checked = IIf(datGetOpeRec.DSP_GRP2_FLG.ToString() = clsConst.Enum_CheckBox_Flg.Checked, True, False)
            End If
            If chk028MEN050F030.Visible = True Then
                If Not String.IsNullOrEmpty(datGetOpeRec.DSP_GRP3_FLG) Then chk028MEN050F030.Checked = IIf(datGetOpeRec.DSP_GRP3_FLG.ToString() = clsConst.Enum_CheckBox_Flg.Checked, True, False)
            End If
            If chk029MEN050F030.Visible = True Then
                If Not String.IsNullOrEmpty(datGetOpeRec.DSP_GRP4_FLG) Then chk029MEN050F030.Checked = IIf(datGetOpeRec.DSP_GRP4_FLG.ToString() = clsConst.Enum_CheckBox_Flg.Checked, True, False)
            End If
            If chk030MEN050F030.Visible = True Then
                If Not String.IsNullOrEmpty(datGetOpeRec.DSP_GRP5_FLG) Then chk030MEN050F030.Checked = IIf(datGetOpeRec.DSP_GRP5_FLG.ToString() = clsConst.Enum_CheckBox_Flg.Checked, True, False)
            End If

            '追加用ICD9CM情報の表示
            lbl034MEN050F030.Text = datGetOpeRec.ICD9CM1_CD

            'ICD9CM手術名の表示
            If String.IsNullOrEmpty(Me._OPE_KANJI) Then
                ' An empty or missing caller name falls back to the source record's name.
                txt039MEN050F030.Text = datGetOpeRec.OPE_KANJI
            Else
                txt039MEN050F030.Text = Me._OPE_KANJI
            End If
            ' The kana name always starts from the source record and can then be edited.
            txt041MEN050F030.Text = datGetOpeRec.OPE_KNM

            ' The new entry's boxes start with the same flags as the source record, using the same
            ' visibility and empty-flag rules as the left group.
            If chk042MEN050F030.Visible = True Then
                If Not String.IsNullOrEmpty(datGetOpeRec.DSP_GRP1_FLG) Then chk042MEN050F030.Checked = IIf(datGetOpeRec.DSP_GRP1_FLG.ToString() = clsConst.Enum_CheckBox_Flg.Checked, True, False)
            End If
            If chk043MEN050F030.Visible = True Then
                If Not String.IsNullOrEmpty(datGetOpeRec.DSP_GRP2_FLG) Then chk043MEN050F030.Checked = IIf(datGetOpeRec.DSP_GRP2_FLG.ToString() = clsConst.Enum_CheckBox_Flg.Checked, True, False)
            End If
            If chk044MEN050F030.Visible = True Then
                If Not String.IsNullOrEmpty(datGetOpeRec.DSP_GRP3_FLG) Then chk044MEN050F030.Checked = IIf(datGetOpeRec.DSP_GRP3_FLG.ToString() = clsConst.Enum_CheckBox_Flg.Checked, True, False)
            End If
            If chk045MEN050F030.Visible = True Then
                If Not String.IsNullOrEmpty(datGetOpeRec.DSP_GRP4_FLG) Then chk045MEN050F030.Checked = IIf(datGetOpeRec.DSP_GRP4_FLG.ToString() = clsConst.Enum_CheckBox_Flg.Checked, True, False)
            End If
            If chk046MEN050F030.Visible = True Then
                If Not String.IsNullOrEmpty(datGetOpeRec.DSP_GRP5_FLG) Then chk046MEN050F030.Checked = IIf(datGetOpeRec.DSP_GRP5_FLG.ToString() = clsConst.Enum_CheckBox_Flg.Checked, True, False)
            End If

        Catch ex As Exception
            ErrorProc(ex, True)
            EndProc4Shown()
            Exit Sub
        End Try
    End Sub

    ''' <summary>
    ''' 手術名マスタ追加画面の終了処理
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks>手術名マスタ追加画面を閉じる際の終了処理を行う</remarks>
    Private Sub MEN050F030_FormClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing

        ' Logged even after a failed Load, because the LoadError check comes later.
        log(clsSysMst.logLevel.DEBUG,
            "MEN050F030_FormClosing",
            "手術名マスタ追加画面＿終了処理 Start")

        ' Every exit path below still reaches Finally, so ClosedProc always runs; it returns at
        ' once when closing was cancelled.
        Try
            ' After a failed Load this leaves without touching e.Cancel, and the Finally block
            ' still runs ClosedProc.
            If LoadError Then Exit Sub        'Load時エラーの場合処理終了
            If e.Cancel Then Exit Try         'Close処理の中止の場合処理終了
            Exit Sub
        Catch ex As Exception
            ' Cancelling on an exception keeps the form open, and ClosedProc then skips its
            ' clean-up.
            e.Cancel = True
            ErrorProc(ex, True)
            Exit Sub
        Finally
            ClosedProc(e.Cancel)
        End Try

    End Sub

    ''' <summary>
    ''' 手術名分類表示項目マスタデータ読込処理
    ''' </summary>
    ''' <remarks>手術名分類表示項目マスタの全行を返す</remarks>
    Private Function getDataMTM_OPE_NM_DIV_DSP_ITM() As DataTable

        ' TRACE level, unlike the DEBUG-level form event logs.
        log(clsSysMst.logLevel.TRACE,
            "getDataMTM_OPE_NM_DIV_DSP_ITM",
            "手術名分類表示項目マスタ一覧データ取得 Start")

        Try

            ' A new table is made on each call; the caller owns it and ClosedProc disposes it.
            Dim dt As New DataTable

            'データの取得
            Using db As New clsDB(clsSysMst.ctlConfigData, False)
                ' ORDER BY ITEM_CD fixes which checkbox pair each item labels in Shown.
                db.setSQLDa(" SELECT ITEM_CD, ITEM_NM FROM MTM_OPE_GRP_DSP_ITM ORDER BY ITEM_CD", False)
                db.execQueryDa(dt)
            End Using

            Return dt

        Catch ex As Exception

            ' Rethrown so the caller's handler reports the error.
            Throw

        End Try

    End Function

#Region "追加処理"

    ''' <summary>
    ''' 新規追加時のチェック
    ''' </summary>
    ''' <returns>true:エラー無し　false:エラー有り</returns>
    ''' <remarks>
    ''' ・必須入力チェック<BR/>
    ''' </remarks>
    Private Function chkChAdd() As Boolean

        ' Called first by FuncAddProc; nothing is written unless this returns True.
        log(clsSysMst.logLevel.TRACE,
            "chkChAdd",
            "手術名マスタ情報を新規追加する際のチェック Start")

        ' Both fields are checked before reporting, so two blank fields produce two entries in the
        ' error list.
        Try
            '必須入力チェック
            If String.IsNullOrEmpty(txt039MEN050F030.Text) Then _
                 addErrList("E0001",
                            txt039MEN050F030.Name,
                            lbl038MEN050F030.Text,
                            Nothing)

            ' The kana name is required just like the kanji name.
            If String.IsNullOrEmpty(txt041MEN050F030.Text) Then _
                 addErrList("E0001",
                            txt041MEN050F030.Name,
                            lbl040MEN050F030.Text,
                            Nothing)

            'エラーの場合メッセージを表示してFalseを返す
            If getErrCount() > 0 Then
                ' Shows the collected errors before returning False, which stops the insert.
                nextErrForm()
                Return False
            End If

            'すべてOKの場合TRUEを返す
            Return True

        Catch ex As Exception

            ' Unexpected errors go up to FuncAddProc's caller.
            Throw

        End Try

    End Function

    ''' <summary>
    ''' 追加用データセットメソッド
    ''' </summary>
    ''' <remarks>
    ''' 追加用データの作成を行う<BR/>
    ''' </remarks>
    Private Sub setAdd()

        ' Must run before the insert and the re-read in FuncAddProc, which depend on MAX_MNG_NO
        ' set here.
        log(clsSysMst.logLevel.TRACE,
            "setAdd",
            "手術名マスタ情報を新規追加する際のデータ作成 Start")

        ' Fields that are not set below keep the values read from the source record, so the new
        ' entry copies everything else from it.
        Try

            '************************************************************************************************
            ' データの取得と作成
            '************************************************************************************************
            '手術名マスタＯＰＦデータの取得
            Using OpeBtu As New clsMTM_OPE_NM
                ' Replaces the empty instance created in FuncAddProc with a copy of the source
                ' record.
                datNewOpeRec = OpeBtu.getMTM_OPE_NM_OneRec(Me._MNG_DIV, Me._MNG_NO)
                ' Read just before the insert, and only for management symbol "U", the only symbol
                ' new entries are given (see 1069).
                MAX_MNG_NO = OpeBtu.getMTM_OPE_NM_MAX_MNG_NO("U")
            End Using

            '手術名マスタ更新用データの作成
            datNewOpeRec.MNG_DIV = "U"
            ' The new entry takes the next free number (maximum + 1) as read above, and the same
            ' value is used at 1144 to fetch the row back, so both uses must stay in step.
            datNewOpeRec.MNG_NO = MAX_MNG_NO            '現在の手術名マスタの最大の管理番号
            ' Name fields come from the text boxes, which may still hold the initial values filled
            ' in by Shown.
            datNewOpeRec.OPE_KANJI = txt039MEN050F030.Text
            datNewOpeRec.OPE_KNM = txt041MEN050F030.Text
            ' The code is taken from the label and cannot be edited on this form.
            datNewOpeRec.ICD9CM1_CD = lbl034MEN050F030.Text
            ' Zero keeps the new entry visible, whatever the source record had.
            datNewOpeRec.NONDSP_FLG = 0                 '非表示フラグ
            ' Each flag comes from the new-entry box only; a hidden box is saved from its current
            ' Checked value, which this form never sets.
            datNewOpeRec.DSP_GRP1_FLG = IIf(chk042MEN050F030.Checked, clsConst.Enum_CheckBox_Flg.Checked, clsConst.Enum_CheckBox_Flg.UnChecked)
            datNewOpeRec.DSP_GRP2_FLG = IIf(chk043MEN050F030.Checked, clsConst.Enum_CheckBox_Flg.Checked, clsConst.Enum_CheckBox_Flg.UnChecked)
            datNewOpeRec.DSP_GRP3_FLG = IIf(chk044MEN050F030.Checked, clsConst.Enum_CheckBox_Flg.Checked, clsConst.Enum_CheckBox_Flg.UnChecked)
            datNewOpeRec.DSP_GRP4_FLG = IIf(chk045MEN050F030.Checked, clsConst.Enum_CheckBox_Flg.Checked, clsConst.Enum_CheckBox_Flg.UnChecked)
            datNewOpeRec.DSP_GRP5_FLG = IIf(chk046MEN050F030.Checked, clsConst.Enum_CheckBox_Flg.Checked, clsConst.Enum_CheckBox_Flg.UnChecked)

        Catch ex As Exception

            ' Errors are passed on to FuncAddProc, which has not yet opened the transaction at
            ' this point.
            Throw

        End Try
    End Sub

    ''' <summary>
    ''' 追加パラメータセット＆確認メッセージ表示前処理
    ''' </summary>
    ''' <remarks>追加処理実行前にメッセージを表示しない</remarks>
    Public Overrides Function PreUpdConfirm() As MsgBoxResult

        ' The result is a constant and does not depend on the form's state.
        Return MsgBoxResult.No

    End Function

    ''' <summary>
    ''' 手術名マスタ追加処理
    ''' </summary>
    ''' <returns>False：チェックエラー</returns>
    ''' <remarks>手術名マスタ追加を行う</remarks>
    Public Overrides Function FuncAddProc() As Boolean

        ' Order: validate, build the record, insert in a transaction, re-read the new row, then
        ' return it.
        log(clsSysMst.logLevel.TRACE,
            "FuncAddProc",
            "手術名マスタ情報を新規追加 Start")

        Try

            ' Returning False here leaves the database and the return values untouched.
            If Not chkChAdd() Then Return False     '追加前データチェック

            '追加用インスタンスの作成
            datNewOpeRec = New datMTM_OPE_NM_OneRec

            '初期値設定
            setAdd()

            '追加処理実行
            Using db As New clsDB(clsSysMst.ctlConfigData, False)
                ' The insert runs inside an explicit transaction on its own connection.
                db.ctlTran(clsConst.Enum_DB_Tran.TranStart, False)
                Try

                    Using OpeBtu As New clsMTM_OPE_NM
                        ' Only this insert is part of the transaction.
                        OpeBtu.execInsMTM_OPE_NM_OneRec(db, datNewOpeRec)
                    End Using

                    ' The status below is reset only after a successful commit.
                    db.ctlTran(clsConst.Enum_DB_Tran.TranCmmit, False)

                    ' Marks the ICD9CM asynchronous status as not yet run, because the master data
                    ' has just changed.
                    clsSysMst.ICD9CMStatus = clsSysMst.Enum_AsyncStatus.Notyet 'ICD9CM情報非同期処理実行状態の初期化

                Catch ex As Exception
                    ' Any failure rolls back the insert and is rethrown, so the status is not
                    ' reset and the form is not ended.
                    db.ctlTran(clsConst.Enum_DB_Tran.TranRollBack, False)
                    Throw
                End Try
            End Using


            '****************************************************
            '** 追加時の排他用データ取得
            '****************************************************
            '追加したデータの取得
            Using OpeBtu As New clsMTM_OPE_NM
                ' Uses the same "U" and MAX_MNG_NO that setAdd assigned to the new record.
                datNewOpeRec = OpeBtu.getMTM_OPE_NM_OneRec("U", MAX_MNG_NO)
            End Using

            'パラメータセット(戻り値)
            FormReturn = frmBase.Enum_FormReturn.OK
            ' The caller receives the row read back from the database, not the record that was
            ' built.
            ReturnValue = datNewOpeRec
            ' EndProc is called only after a fully successful add.
            EndProc()
            Return True

        Catch ex As Exception

            ' Errors in validation, building, the insert or the re-read all reach the caller.
            Throw

        End Try

    End Function
#End Region

    ''' <summary>
    ''' 破棄処理
    ''' </summary>
    ''' <param name="bCancel">キャンセル</param>
    ''' <remarks>破棄処理を行う</remarks>
    Public Overrides Sub ClosedProc(ByVal bCancel As Boolean)
        ' A cancelled close keeps the form open with its data, so nothing is released.
        If bCancel Then Exit Sub

        ' Runs from the Finally block in FormClosing.
        Try

            'データセットの破棄
            If Not DataMTM_OPE_NM_DIV_DSP_ITM Is Nothing Then DataMTM_OPE_NM_DIV_DSP_ITM.Dispose()

            '基本クラスの破棄処理
            MyBase.ClosedProc(bCancel)

        Catch ex As Exception
            ErrorProc(ex, True)
        Finally
            ' The fields are cleared even if disposing or the base clean-up fails.
            DataMTM_OPE_NM_DIV_DSP_ITM = Nothing
            datNewOpeRec = Nothing
            datGetOpeRec = Nothing
        End Try
    End Sub

End Class
