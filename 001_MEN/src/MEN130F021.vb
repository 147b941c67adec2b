' Shows a form for entering one of two ADL scores (the admission or the discharge score), which is
' chosen by the score kind passed to the constructor, and returns the ten answers as one
' concatenated string. The incoming coded string is split one character per box in Shown. The box
' texts are then snapshotted into the pADLValue1..10 fields, and chkUpdate compares against that
' snapshot to detect changes. ChkData sets updFlg to eUpdate, or to eDelete when loaded values
' were cleared. PreUpdConfirm, UpdProc and DBProc read updFlg to decide whether to confirm,
' whether to return, and what ReturnValue holds. updFlg starts at eInit and Shown resets it to
' eInit or eEmpty depending on whether a value was passed in.
Imports XSP.clsCom

''' <summary>
''' ADLスコア画面クラス
''' </summary>
Public Class MEN130F021

    ' 定数宣言
    Private Const HSP_TITLE As String = "入院時ＡＤＬスコア"
    Private Const OUTHSP_TITLE As String = "退院時ＡＤＬスコア"

    ' メンバー変数
    Private pADLScoreKind As clsMENCOMMON.Enum_AdlScoreKind
    Private pADLItemName As String
    ''' <summary>
    ''' Incoming coded score string: character 0 goes to the first box, character 1 to the second,
    ''' and so on, in the same box order DBProc uses to build ReturnValue.
    ''' </summary>
    Private pADLValue As String
    ''' <summary>
    ''' When True, the ten labels are coloured as required and chkInput reports each blank box with
    ''' E0001, including when all ten are blank.
    ''' </summary>
    Private pIndispensableFlg As Boolean
    ''' <summary>
    ''' pADLValue1 to pADLValue10 hold a snapshot of the ten box texts, taken in Shown and again in
    ''' UpdProc; chkUpdate compares against them and DBProc concatenates them.
    ''' </summary>
    Private pADLValue1 As String
    Private pADLValue2 As String
    Private pADLValue3 As String
    Private pADLValue4 As String
    Private pADLValue5 As String
    Private pADLValue6 As String
    Private pADLValue7 As String
    Private pADLValue8 As String
    Private pADLValue9 As String
    Private pADLValue10 As String
    ''' <summary>
    ''' Lifecycle flag: Shown sets eInit or eEmpty, and ChkData moves it to eUpdate or eDelete. Only
    ''' eUpdate makes DBProc produce a value, and eEmpty skips both the confirmation and the eReturn
    ''' result.
    ''' </summary>
    Private updFlg As clsMENCOMMON.Enum_UpdFlg = clsMENCOMMON.Enum_UpdFlg.eInit

    ''' <summary>
    ''' コンストラクタ
    ''' </summary>
    ''' <param name="execMode">遷移モード</param>
    Public Sub New(ByVal execMode As Enum_ExeMode _
                 , ByVal adlScoreKind As clsMENCOMMON.Enum_AdlScoreKind _
                 , ByVal adlItemName As String _
                 , ByVal adlValue As String)

        ' Overload for callers that do not pass the mandatory flag; the score is then treated as
        ' optional.
        Me.New(execMode, adlScoreKind, adlItemName, adlValue, False)

    End Sub

    ''' <summary>
    ''' コンストラクタ
    ''' </summary>
    ''' <param name="execMode">遷移モード</param>
    Public Sub New(ByVal execMode As Enum_ExeMode _
                 , ByVal adlScoreKind As clsMENCOMMON.Enum_AdlScoreKind _
                 , ByVal adlItemName As String _
                 , ByVal adlValue As String _
                 , ByVal indispensableFlg As Boolean)

        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。
        Me.ExeMode = execMode
        Me.pADLScoreKind = adlScoreKind
        Me.pADLItemName = adlItemName
        Me.pADLValue = adlValue
        Me.pIndispensableFlg = indispensableFlg

        ' Any score kind other than the two handled cases leaves the title set by the designer.
        Select Case Me.pADLScoreKind
            Case clsMENCOMMON.Enum_AdlScoreKind.eHsp
                Me.Text = HSP_TITLE
                Me.Title = HSP_TITLE
            Case clsMENCOMMON.Enum_AdlScoreKind.eOutHsp
                Me.Text = OUTHSP_TITLE
                Me.Title = OUTHSP_TITLE
        End Select

    End Sub

    ''' <summary>
    ''' 画面終了時イベント
    ''' </summary>
    Private Sub MEN130F021_FormClosing(ByVal sender As Object _
                                     , ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

        ' Exit Sub inside the Try still runs the Finally block, so ClosedProc is called on every
        ' path, receiving the current e.Cancel.
        log(XCM.clsSysMst.logLevel.DEBUG_LEVEL, "MEN130F021_FormClosing", "画面終了時イベント Start")

        Try
            If Me.LoadError OrElse e.Cancel Then
                Exit Sub
            End If

        Catch ex As Exception
            ' When an exception occurs, the close is cancelled, and ClosedProc then receives True
            ' and returns without calling the base class.
            e.Cancel = True
            ErrorProc(ex, True)
        Finally
            ClosedProc(e.Cancel)
        End Try

    End Sub

    ''' <summary>
    ''' 画面ロード時イベント
    ''' </summary>
    Private Sub MEN130F021_Load(ByVal sender As System.Object _
                              , ByVal e As System.EventArgs) Handles Me.Load

        ' Skipped in the designer, where the form is built without the runtime arguments.
        If Me.DesignMode Then Exit Sub

        If Me.LoadError Then Exit Sub

        log(XCM.clsSysMst.logLevel.DEBUG_LEVEL, "MEN130F021_Load", "画面ロード時イベント Start")

        Try
            ' Lets the caller tell which of the two scores this form returned.
            Me.ReturnKey = Me.pADLScoreKind

            ' 必須入力の場合
            If Me.pIndispensableFlg = True Then

                ' The ten labels lbl001..lbl028 pair with the ten boxes cmb002..cmb029 in the same
                ' order; chkInput uses the same pairing for its error messages.
                Me.lbl001MEN130F021.ForeColor = XCM.clsConst.CST_REQUIRED_COLOR 'Redにする。
                Me.lbl004MEN130F021.ForeColor = XCM.clsConst.CST_REQUIRED_COLOR 'Redにする。
                Me.lbl007MEN130F021.ForeColor = XCM.clsConst.CST_REQUIRED_COLOR 'Redにする。
                Me.lbl010MEN130F021.ForeColor = XCM.clsConst.CST_REQUIRED_COLOR 'Redにする。
                Me.lbl013MEN130F021.ForeColor = XCM.clsConst.CST_REQUIRED_COLOR 'Redにする。
                Me.lbl016MEN130F021.ForeColor = XCM.clsConst.CST_REQUIRED_COLOR 'Redにする。
                Me.lbl019MEN130F021.ForeColor = XCM.clsConst.CST_REQUIRED_COLOR 'Redにする。
                Me.lbl022MEN130F021.ForeColor = XCM.clsConst.CST_REQUIRED_COLOR 'Redにする。
                Me.lbl025MEN130F021.ForeColor = XCM.clsConst.CST_REQUIRED_COLOR 'Redにする。
                Me.lbl028MEN130F021.ForeColor = XCM.clsConst.CST_REQUIRED_COLOR 'Redにする。

            End If

            '参照モードなら、ボタンや項目をロックする
            If Me.ExeMode = Enum_ExeMode.eReference Then
                ' In reference mode the button is hidden and every item is made non-editable, so
                ' values can be shown but not changed.
                Me.btn015MEN000F010.Visible = False
                clsMENCOMMON.setAllItemCanInput(Me, False)
            End If

            ' Runs in Load, so every list already holds its items when Shown assigns the incoming
            ' characters.
            setComboBoxInit()

        Catch ex As Exception

            ' A failure while preparing the form is reported, and EndProc4Load is then called
            ' instead of continuing.
            ErrorProc(ex, True)
            EndProc4Load()

        End Try

    End Sub

    ''' <summary>
    ''' 画面表示時イベント
    ''' </summary>
    Private Sub MEN130F021_Shown(ByVal sender As Object _
                               , ByVal e As System.EventArgs) Handles Me.Shown

        If Me.DesignMode Then Exit Sub

        If Me.LoadError Then Exit Sub

        log(XCM.clsSysMst.logLevel.DEBUG_LEVEL, "MEN130F021_Shown", "画面オープン時イベント Start")

        Dim bClass As XSP.clsCom = Nothing

        Try

            ' setComboValue is an instance method, so a helper is created here and released in
            ' Finally.
            bClass = New XSP.clsCom

            ' A Nothing or empty string leaves all boxes blank and marks the form eEmpty, which
            ' later skips the confirmation and the eReturn result.
            If String.IsNullOrEmpty(pADLValue) = False Then
                ' Handles one character per box; characters after the tenth match no Case and are
                ' ignored, and a shorter string leaves the later boxes untouched. For example,
                ' "2310" fills only the first four boxes with 2, 3, 1 and 0.
                For i As Integer = 0 To Me.pADLValue.Length - 1
                    Select Case i
                        Case 0
                            bClass.setComboValue(Me.cmb002MEN020F021, Me.pADLValue.Substring(0, 1))
                        Case 1
                            bClass.setComboValue(Me.cmb005MEN020F021, Me.pADLValue.Substring(1, 1))
                        Case 2
                            bClass.setComboValue(Me.cmb008MEN020F021, Me.pADLValue.Substring(2, 1))
                        Case 3
                            bClass.setComboValue(Me.cmb011MEN020F021, Me.pADLValue.Substring(3, 1))
                        Case 4
                            bClass.setComboValue(Me.cmb014MEN020F021, Me.pADLValue.Substring(4, 1))
                        Case 5
                            bClass.setComboValue(Me.cmb017MEN020F021, Me.pADLValue.Substring(5, 1))
                        Case 6
                            bClass.setComboValue(Me.cmb020MEN020F021, Me.pADLValue.Substring(6, 1))
                        Case 7
                            bClass.setComboValue(Me.cmb023MEN020F021, Me.pADLValue.Substring(7, 1))
                        Case 8
                            bClass.setComboValue(Me.cmb026MEN020F021, Me.pADLValue.Substring(8, 1))
                        Case 9
                            bClass.setComboValue(Me.cmb029MEN020F021, Me.pADLValue.Substring(9, 1))
                    End Select
                Next
                ' A supplied value counts as loaded data, so clearing every box later turns into
                ' eDelete in ChkData.
                Me.updFlg = clsMENCOMMON.Enum_UpdFlg.eInit
            Else
                Me.updFlg = clsMENCOMMON.Enum_UpdFlg.eEmpty
            End If

            ' The snapshot is taken after the loaded values are placed, so chkUpdate reports only
            ' changes the user makes afterwards.
            getInputData()

            Me.cmb002MEN020F021.Focus()

        Catch ex As Exception
            ErrorProc(ex, True)
            ' If an exception occurs, the error is reported and EndProc4Shown is called; focus is
            ' not set.
            EndProc4Shown()
        Finally
            bClass = Nothing
        End Try

    End Sub

    ''' <summary>
    ''' コンボボックス初期設定
    ''' </summary>
    Private Sub setComboBoxInit()
        log(XCM.clsSysMst.logLevel.TRACE_LEVEL, "setComboBoxInit", "コンボボックス初期設定 Start")
        ' Each key list below pairs a stored code with its display text, and each key set matches
        ' the range hint chkInput shows for that box.
        Dim bClass As clsMENCOMMON = Nothing
        Dim keysArray As String()()
        Try
            bClass = New clsMENCOMMON

            'コンボボックスの場合、コンボボックス用の初期処理をコールする。
            keysArray = New String(3)() {New String() {"2", "自立"} _
                                       , New String() {"1", "一部介助"} _
                                       , New String() {"0", "全介助"} _
                                       , New String() {"9", "不明"}}
            ' First box: codes 2, 1, 0 and 9, matching the hint "0～2、9".
            bClass.setComboBoxData(Me.cmb002MEN020F021, keysArray)

            'コンボボックスの場合、コンボボックス用の初期処理をコールする。
            keysArray = New String(4)() {New String() {"3", "自立"} _
                                       , New String() {"2", "一部介助（軽度）"} _
                                       , New String() {"1", "一部介助（高度）"} _
                                       , New String() {"0", "全介助"} _
                                       , New String() {"9", "不明"}}
            ' Second box: four levels, coded 3 to 0, plus 9, matching the hint "0～3、9".
            bClass.setComboBoxData(Me.cmb005MEN020F021, keysArray)

            'コンボボックスの場合、コンボボックス用の初期処理をコールする。
            keysArray = New String(2)() {New String() {"1", "自立"} _
                                       , New String() {"0", "全介助"} _
                                       , New String() {"9", "不明"}}
            ' Third box: only two levels, coded 1 and 0, plus 9, matching the hint "0、1、9".
            bClass.setComboBoxData(Me.cmb008MEN020F021, keysArray)

            'コンボボックスの場合、コンボボックス用の初期処理をコールする。
            keysArray = New String(3)() {New String() {"2", "自立"} _
                                       , New String() {"1", "一部介助"} _
                                       , New String() {"0", "全介助"} _
                                       , New String() {"9", "不明"}}
            bClass.setComboBoxData(Me.cmb011MEN020F021, keysArray)

            'コンボボックスの場合、コンボボックス用の初期処理をコールする。
            keysArray = New String(2)() {New String() {"1", "自立"} _
                                       , New String() {"0", "全介助"} _
                                       , New String() {"9", "不明"}}
            ' Fifth box uses the same two-level list as the third box.
            bClass.setComboBoxData(Me.cmb014MEN020F021, keysArray)

            'コンボボックスの場合、コンボボックス用の初期処理をコールする。
            keysArray = New String(4)() {New String() {"3", "自立"} _
                                       , New String() {"2", "一部介助（歩く）"} _
                                       , New String() {"1", "一部介助（車いす）"} _
                                       , New String() {"0", "全介助"} _
                                       , New String() {"9", "不明"}}
            ' Sixth box: four levels, where codes 2 and 1 split partial help between walking and
            ' wheelchair.
            bClass.setComboBoxData(Me.cmb017MEN020F021, keysArray)

            'コンボボックスの場合、コンボボックス用の初期処理をコールする。
            keysArray = New String(3)() {New String() {"2", "自立"} _
                                       , New String() {"1", "一部介助"} _
                                       , New String() {"0", "全介助"} _
                                       , New String() {"9", "不明"}}
            bClass.setComboBoxData(Me.cmb020MEN020F021, keysArray)

            'コンボボックスの場合、コンボボックス用の初期処理をコールする。
            keysArray = New String(3)() {New String() {"2", "自立"} _
                                       , New String() {"1", "一部介助"} _
                                       , New String() {"0", "全介助"} _
                                       , New String() {"9", "不明"}}
            bClass.setComboBoxData(Me.cmb023MEN020F021, keysArray)


            'コンボボックスの場合、コンボボックス用の初期処理をコールする。
            keysArray = New String(3)() {New String() {"2", "自立"} _
                                       , New String() {"1", "一部介助"} _
                                       , New String() {"0", "全介助"} _
                                       , New String() {"9", "不明"}}
            bClass.setComboBoxData(Me.cmb026MEN020F021, keysArray)

            'コンボボックスの場合、コンボボックス用の初期処理をコールする。
            keysArray = New String(3)() {New String() {"2", "自立"} _
                                       , New String() {"1", "一部介助"} _
                                       , New String() {"0", "全介助"} _
                                       , New String() {"9", "不明"}}
            ' Boxes seven to ten, like boxes one and four, use the three-level list coded 2, 1 and
            ' 0, plus 9.
            bClass.setComboBoxData(Me.cmb029MEN020F021, keysArray)

        Catch ex As Exception
            ' The exception is rethrown to the Load handler, which reports it and ends loading.
            Throw
        Finally
            bClass = Nothing
            keysArray = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' 入力値を内部変数に保持
    ''' </summary>
    Private Sub getInputData()
        log(XCM.clsSysMst.logLevel.TRACE_LEVEL, "getInputData", "入力値を内部変数に保持 Start")

        Try
            ' Reads the Text of each box; the ten assignments follow the same box order used by
            ' chkUpdate and DBProc.
            pADLValue1 = Me.cmb002MEN020F021.Text
            pADLValue2 = Me.cmb005MEN020F021.Text
            pADLValue3 = Me.cmb008MEN020F021.Text
            pADLValue4 = Me.cmb011MEN020F021.Text
            pADLValue5 = Me.cmb014MEN020F021.Text
            pADLValue6 = Me.cmb017MEN020F021.Text
            pADLValue7 = Me.cmb020MEN020F021.Text
            pADLValue8 = Me.cmb023MEN020F021.Text
            pADLValue9 = Me.cmb026MEN020F021.Text
            pADLValue10 = Me.cmb029MEN020F021.Text

        Catch ex As Exception
            Throw
        End Try

    End Sub

    ''' <summary>
    ''' 入力値変更チェック
    ''' </summary>
    ''' <returns>True：変更あり、False：変更なし</returns>
    Private Function chkUpdate() As Boolean

        log(XCM.clsSysMst.logLevel.TRACE_LEVEL, "chkUpdate", "入力値変更チェック Start")

        Dim blRtn As Boolean = False

        Try
            ' Every box is compared with no early exit, so blRtn is True if at least one of the
            ' ten differs from the snapshot.
            If Me.pADLValue1 <> Me.cmb002MEN020F021.Text Then blRtn = True
            If Me.pADLValue2 <> Me.cmb005MEN020F021.Text Then blRtn = True
            If Me.pADLValue3 <> Me.cmb008MEN020F021.Text Then blRtn = True
            If Me.pADLValue4 <> Me.cmb011MEN020F021.Text Then blRtn = True
            If Me.pADLValue5 <> Me.cmb014MEN020F021.Text Then blRtn = True
            If Me.pADLValue6 <> Me.cmb017MEN020F021.Text Then blRtn = True
            If Me.pADLValue7 <> Me.cmb020MEN020F021.Text Then blRtn = True
            If Me.pADLValue8 <> Me.cmb023MEN020F021.Text Then blRtn = True
            If Me.pADLValue9 <> Me.cmb026MEN020F021.Text Then blRtn = True
            If Me.pADLValue10 <> Me.cmb029MEN020F021.Text Then blRtn = True

            Return blRtn

        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' 入力チェック
    ''' </summary>
    Private Function chkInput() As Boolean

        log(XCM.clsSysMst.logLevel.TRACE_LEVEL, "chkInput", "入力チェック Start")

        ' Starts at the box count and is decreased once for each blank box, so after the first
        ' pass it equals the number of filled boxes.
        Dim cnt As Integer = 10
        Try
            '必須項目エラーチェック
            If String.IsNullOrEmpty(Me.cmb002MEN020F021.Text) = True Then
                If Me.pIndispensableFlg = True Then
                    addErrList("E0001", Me.cmb002MEN020F021.Name, Me.lbl001MEN130F021.Text, Nothing)
                End If
                cnt -= 1
            End If
            If String.IsNullOrEmpty(Me.cmb005MEN020F021.Text) = True Then
                If Me.pIndispensableFlg = True Then
                    addErrList("E0001", Me.cmb005MEN020F021.Name, Me.lbl004MEN130F021.Text, Nothing)
                End If
                cnt -= 1
            End If
            If String.IsNullOrEmpty(Me.cmb008MEN020F021.Text) = True Then
                If Me.pIndispensableFlg = True Then
                    addErrList("E0001", Me.cmb008MEN020F021.Name, Me.lbl007MEN130F021.Text, Nothing)
                End If
                cnt -= 1
            End If
            If String.IsNullOrEmpty(Me.cmb011MEN020F021.Text) = True Then
                If Me.pIndispensableFlg = True Then
                    addErrList("E0001", Me.cmb011MEN020F021.Name, Me.lbl010MEN130F021.Text, Nothing)
                End If
                cnt -= 1
            End If
            If String.IsNullOrEmpty(Me.cmb014MEN020F021.Text) = True Then
                If Me.pIndispensableFlg = True Then
                    addErrList("E0001", Me.cmb014MEN020F021.Name, Me.lbl013MEN130F021.Text, Nothing)
                End If
                cnt -= 1
            End If
            If String.IsNullOrEmpty(Me.cmb017MEN020F021.Text) = True Then
                If Me.pIndispensableFlg = True Then
                    addErrList("E0001", Me.cmb017MEN020F021.Name, Me.lbl016MEN130F021.Text, Nothing)
                End If
                cnt -= 1
            End If
            If String.IsNullOrEmpty(Me.cmb020MEN020F021.Text) = True Then
                If Me.pIndispensableFlg = True Then
                    addErrList("E0001", Me.cmb020MEN020F021.Name, Me.lbl019MEN130F021.Text, Nothing)
                End If
                cnt -= 1
            End If
            If String.IsNullOrEmpty(Me.cmb023MEN020F021.Text) = True Then
                If Me.pIndispensableFlg = True Then
                    addErrList("E0001", Me.cmb023MEN020F021.Name, Me.lbl022MEN130F021.Text, Nothing)
                End If
                cnt -= 1
            End If
            If String.IsNullOrEmpty(Me.cmb026MEN020F021.Text) = True Then
                If Me.pIndispensableFlg = True Then
                    addErrList("E0001", Me.cmb026MEN020F021.Name, Me.lbl025MEN130F021.Text, Nothing)
                End If
                cnt -= 1
            End If
            If String.IsNullOrEmpty(Me.cmb029MEN020F021.Text) = True Then
                If Me.pIndispensableFlg = True Then
                    addErrList("E0001", Me.cmb029MEN020F021.Name, Me.lbl028MEN130F021.Text, Nothing)
                End If
                cnt -= 1
            End If

            ' The second pass flags blank boxes only when at least one other box is filled. For
            ' example, with three boxes filled and not mandatory, cnt is 3, the seven blank boxes
            ' each get E0020 with their allowed codes, and the method returns False.
            If String.IsNullOrEmpty(Me.cmb002MEN020F021.Text) = True AndAlso cnt > 0 Then
                addErrList("E0020", Me.cmb002MEN020F021.Name, Me.lbl001MEN130F021.Text, "0～2、9を入力", Nothing)
            End If
            If String.IsNullOrEmpty(Me.cmb005MEN020F021.Text) = True AndAlso cnt > 0 Then
                addErrList("E0020", Me.cmb005MEN020F021.Name, Me.lbl004MEN130F021.Text, "0～3、9を入力", Nothing)
            End If
            If String.IsNullOrEmpty(Me.cmb008MEN020F021.Text) = True AndAlso cnt > 0 Then
                addErrList("E0020", Me.cmb008MEN020F021.Name, Me.lbl007MEN130F021.Text, "0、1、9を入力", Nothing)
            End If
            If String.IsNullOrEmpty(Me.cmb011MEN020F021.Text) = True AndAlso cnt > 0 Then
                addErrList("E0020", Me.cmb011MEN020F021.Name, Me.lbl010MEN130F021.Text, "0～2、9を入力", Nothing)
            End If
            If String.IsNullOrEmpty(Me.cmb014MEN020F021.Text) = True AndAlso cnt > 0 Then
                addErrList("E0020", Me.cmb014MEN020F021.Name, Me.lbl013MEN130F021.Text, "0、1、9を入力", Nothing)
            End If
            If String.IsNullOrEmpty(Me.cmb017MEN020F021.Text) = True AndAlso cnt > 0 Then
                addErrList("E0020", Me.cmb017MEN020F021.Name, Me.lbl016MEN130F021.Text, "0～3、9を入力", Nothing)
            End If
            If String.IsNullOrEmpty(Me.cmb020MEN020F021.Text) = True AndAlso cnt > 0 Then
                addErrList("E0020", Me.cmb020MEN020F021.Name, Me.lbl019MEN130F021.Text, "0～2、9を入力", Nothing)
            End If
            If String.IsNullOrEmpty(Me.cmb023MEN020F021.Text) = True AndAlso cnt > 0 Then
                addErrList("E0020", Me.cmb023MEN020F021.Name, Me.lbl022MEN130F021.Text, "0～2、9を入力", Nothing)
            End If
            If String.IsNullOrEmpty(Me.cmb026MEN020F021.Text) = True AndAlso cnt > 0 Then
                addErrList("E0020", Me.cmb026MEN020F021.Name, Me.lbl025MEN130F021.Text, "0～2、9を入力", Nothing)
            End If
            If String.IsNullOrEmpty(Me.cmb029MEN020F021.Text) = True AndAlso cnt > 0 Then
                addErrList("E0020", Me.cmb029MEN020F021.Name, Me.lbl028MEN130F021.Text, "0～2、9を入力", Nothing)
            End If

            ' Any error recorded by addErrList above leads to nextErrForm and a False result.
            If getErrCount() > 0 Then
                nextErrForm()
                Return False
            End If

            Return True

        Catch ex As Exception
            Throw
        End Try

    End Function

    ''' <summary>
    ''' 更新前入力チェック処理
    ''' </summary>
    ''' <returns>処理結果 True:OK/False:NG</returns>
    Public Overrides Function PreUpdChkData() As Boolean
        log(XCM.clsSysMst.logLevel.TRACE_LEVEL, "PreUpdChkData", "更新前チェック処理 Start")

        Try
            ' ValidateChildren raises the Validating events of the child controls and returns
            ' False if any of them cancels.
            Return Me.ValidateChildren()

        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' 更新前処理
    ''' </summary>
    ''' <returns>処理結果 True:OK/False:NG</returns>
    Public Overrides Function PreUpdProc() As Boolean
        log(XCM.clsSysMst.logLevel.TRACE_LEVEL, "PreUpdProc", "更新前処理 Start")

        Try
            ' Reports whether anything differs from the snapshot taken in Shown or UpdProc, so an
            ' unchanged form yields False here.
            Return chkUpdate()

        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' 更新前確認処理
    ''' </summary>
    Public Overrides Function PreUpdConfirm() As MsgBoxResult
        log(XCM.clsSysMst.logLevel.TRACE_LEVEL, "PreUpdConfirm", "更新前確認処理 Start")

        Try
            '未入力状態の場合は、確認不要。
            If Me.updFlg = clsMENCOMMON.Enum_UpdFlg.eEmpty Then
                ' When nothing was passed in, the check returns Yes without asking, so a first
                ' entry needs no confirmation.
                Return MsgBoxResult.Yes
            End If

            '変更がある場合、以降の処理を行う。
            Return MyBase.PreUpdConfirm()

        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' チェック処理
    ''' </summary>
    ''' <returns>チェック結果 True正常 False異常</returns>
    ''' <remarks>
    ''' チェック処理を行う。
    ''' </remarks>
    Public Overrides Function ChkData() As Boolean
        log(XCM.clsSysMst.logLevel.TRACE_LEVEL, "ChkData", "チェック処理 Start")

        Try
            '入力チェック処理
            Dim blOKFlg As Boolean = False
            ' Each condition compares False with IsNullOrEmpty, so it matches the first non-blank
            ' box; its branch is empty and control falls through to the eUpdate path. The Else
            ' branch is reached only when all ten boxes are blank.
            If blOKFlg = String.IsNullOrEmpty(Me.cmb002MEN020F021.Text) Then
            ElseIf blOKFlg = String.IsNullOrEmpty(Me.cmb005MEN020F021.Text) Then
            ElseIf blOKFlg = String.IsNullOrEmpty(Me.cmb008MEN020F021.Text) Then
            ElseIf blOKFlg = String.IsNullOrEmpty(Me.cmb011MEN020F021.Text) Then
            ElseIf blOKFlg = String.IsNullOrEmpty(Me.cmb014MEN020F021.Text) Then
            ElseIf blOKFlg = String.IsNullOrEmpty(Me.cmb017MEN020F021.Text) Then
            ElseIf blOKFlg = String.IsNullOrEmpty(Me.cmb020MEN020F021.Text) Then
            ElseIf blOKFlg = String.IsNullOrEmpty(Me.cmb023MEN020F021.Text) Then
            ElseIf blOKFlg = String.IsNullOrEmpty(Me.cmb026MEN020F021.Text) Then
            ElseIf blOKFlg = String.IsNullOrEmpty(Me.cmb029MEN020F021.Text) Then
            Else
                '未入力状態の場合、未通過状態とする。
                If Me.updFlg <> clsMENCOMMON.Enum_UpdFlg.eEmpty Then
                    ' All ten boxes are blank but values were loaded, so the entry is marked
                    ' eDelete and DBProc returns Nothing. When nothing was loaded it stays eEmpty.
                    ' In both cases chkInput runs only in mandatory mode, where it raises the
                    ' required-field errors.
                    Me.updFlg = clsMENCOMMON.Enum_UpdFlg.eDelete
                End If
                ' With all boxes blank, cnt ends at 0, so only E0001 errors can arise, and only in
                ' mandatory mode.
                If Me.pIndispensableFlg = True Then
                    Return Me.chkInput
                End If
                ' An optional score left completely blank passes the check.
                Return True
            End If

            'チェック制御に入ったら、更新確定とする。
            Me.updFlg = clsMENCOMMON.Enum_UpdFlg.eUpdate

            ' Reached only when at least one box is filled, so for this call cnt inside chkInput is
            ' always above zero.
            Return Me.chkInput

        Catch ex As Exception
            Throw
        End Try

    End Function

    ''' <summary>
    ''' 更新処理
    ''' </summary>
    ''' <returns>処理結果 True:OK/False:NG</returns>
    Public Overrides Function UpdProc() As Boolean
        log(XCM.clsSysMst.logLevel.TRACE_LEVEL, "UpdProc", "更新処理 Start")

        Try
            ' Takes the snapshot again so DBProc builds ReturnValue from the values being saved.
            Me.getInputData()

            ' eInit, eUpdate and eDelete all set eReturn; only eEmpty does not.
            If Me.updFlg <> clsMENCOMMON.Enum_UpdFlg.eEmpty Then
                Me.FormReturn = XCM.frmBase.Enum_FormReturn.eReturn
            End If

            Return True
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' DB更新後処理
    ''' </summary>
    Public Overrides Function DBProc() As Boolean

        log(XCM.clsSysMst.logLevel.TRACE_LEVEL, "DBProc", "戻り値作成処理 Start")

        Try

            '更新処理なら
            If Me.updFlg = clsMENCOMMON.Enum_UpdFlg.eUpdate Then

                ' 戻り値の作成
                ReturnValue = pADLValue1 _
                                & pADLValue2 _
                                & pADLValue3 _
                                & pADLValue4 _
                                & pADLValue5 _
                                & pADLValue6 _
                                & pADLValue7 _
                                & pADLValue8 _
                                & pADLValue9 _
                                & pADLValue10
            Else
                ' eInit, eEmpty and eDelete all return Nothing, so a cleared score comes back as
                ' Nothing rather than as an empty string.
                ReturnValue = Nothing
            End If

            ' Always returns True; success here does not mean a value was produced.
            Return True

        Catch ex As Exception
            Throw
        End Try

    End Function

    ''' <summary>
    ''' Called from FormClosing with the cancel state; the base-class close processing runs only
    ''' when the close was not cancelled.
    ''' </summary>
    Public Overrides Sub ClosedProc(ByVal bCancel As Boolean)

        If bCancel = True Then
            Exit Sub
        End If

        Try

            ' An exception in the base close processing is reported through ErrorProc and not
            ' rethrown.
            MyBase.ClosedProc(bCancel)

        Catch ex As Exception
            ErrorProc(ex, True)
        Finally

        End Try

    End Sub

End Class
