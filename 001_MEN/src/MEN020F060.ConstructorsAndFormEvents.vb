' Builds and starts a dialog that shows up to 45 numeric medical cost values for one record passed
' in by the caller. Either constructor fills two parallel name arrays that tie each cost slot to a
' label and a numeric control, then stores the patient, history and record arguments around
' InitializeComponent. The Load handler unlocks inputs in entry mode and loads the cost item and
' combo lists. It then copies the record's 45 cost values into a SortedList keyed by control name
' and keeps the record's update metadata. Shown then calls repaint, and FormClosing always hands
' the cancel flag to ClosedProc.
Option Explicit On
Imports Microsoft.VisualBasic
Imports Microsoft.VisualBasic.PowerPacks

Partial Public Class MEN020F060
    Inherits MEN000F030

    ''' <summary>
    ''' Label and numeric fields come in pairs whose numbers differ by one, e.g. lbl082 with num083.
    ''' These pairs are the last eight entries of MED_COST_NM_CTRL and MED_COST_CTRL. Load finds the
    ''' numeric controls by their Name with Controls.Find rather than through these fields, so
    ''' renaming one without updating the arrays quietly drops it from entry-mode enabling.
    ''' </summary>
    Private WithEvents lbl082MEN020F060 As System.Windows.Forms.Label
    Private WithEvents num083MEN020F060 As XCM.BT_Number
    Private WithEvents lbl084MEN020F060 As System.Windows.Forms.Label
    Private WithEvents num085MEN020F060 As XCM.BT_Number
    Private WithEvents lbl086MEN020F060 As System.Windows.Forms.Label
    Private WithEvents num087MEN020F060 As XCM.BT_Number
    Private WithEvents lbl088MEN020F060 As System.Windows.Forms.Label
    Private WithEvents num089MEN020F060 As XCM.BT_Number
    Private WithEvents lbl090MEN020F060 As System.Windows.Forms.Label
    Private WithEvents num091MEN020F060 As XCM.BT_Number
    Private WithEvents lbl092MEN020F060 As System.Windows.Forms.Label
    Private WithEvents num093MEN020F060 As XCM.BT_Number
    Private WithEvents lbl094MEN020F060 As System.Windows.Forms.Label
    Private WithEvents num095MEN020F060 As XCM.BT_Number
    Private WithEvents lbl096MEN020F060 As System.Windows.Forms.Label
    Private WithEvents num097MEN020F060 As XCM.BT_Number
    Private WithEvents lbl098MEN020F060 As System.Windows.Forms.Label
    ''' <summary>
    ''' Combo whose DataSource is set at load from the eMED_COST_RK_CD list. It is in neither name
    ''' array, so Load makes it editable separately, and only in entry mode.
    ''' </summary>
    Private WithEvents cmb099MEN020F060 As XCM.BT_MultiComboBox
    Private WithEvents lbl100MEN020F060 As System.Windows.Forms.Label
    Private WithEvents lbl101MEN020F060 As System.Windows.Forms.Label
    Private WithEvents lbl102MEN020F060 As System.Windows.Forms.Label
    Private WithEvents lbl103MEN020F060 As System.Windows.Forms.Label
    Private WithEvents lbl104MEN020F060 As System.Windows.Forms.Label
    Private WithEvents lbl105MEN020F060 As System.Windows.Forms.Label
    Private WithEvents lbl106MEN020F060 As System.Windows.Forms.Label
    Private WithEvents rct107MEN020F060 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Private WithEvents lin108MEN020F060 As Microsoft.VisualBasic.PowerPacks.LineShape
    Private WithEvents lin109MEN020F060 As Microsoft.VisualBasic.PowerPacks.LineShape
    Private WithEvents lin110MEN020F060 As Microsoft.VisualBasic.PowerPacks.LineShape
    Private WithEvents pnl111MEN020F060 As System.Windows.Forms.Panel
    Private WithEvents spc112MEN020F060 As Microsoft.VisualBasic.PowerPacks.ShapeContainer

    ''' <summary>
    ''' Constructor for the eHSP history mode; the caller passes no CH number, so ChNo is set to 0.
    ''' The record is only stored here and is checked for Nothing later, in Load.
    ''' </summary>
    Public Sub New(ByVal execMode As Enum_ExeMode, _
                   ByVal patientNo As String, _
                   ByVal historyNo As Integer, _
                   ByVal medCostDetails As XSP.datMTI_MED_COST_DETAILS_PLUS_OneRec)

        MyBase.New()

        ' Entry i of this array and entry i of MED_COST_CTRL describe the same cost slot, which
        ' Load fills from field MED_COST(i+1). For example, index 37 pairs lbl082MEN020F060 with
        ' num083MEN020F060 and MED_COST38. Both arrays must stay 45 long and in step, because Load
        ' indexes MED_COST_CTRL from 0 to 44 directly.
        Me.MED_COST_NM_CTRL = New String() _
                         {"lbl008MEN020F060", "lbl010MEN020F060", "lbl012MEN020F060", "lbl014MEN020F060", "lbl016MEN020F060", _
                          "lbl018MEN020F060", "lbl020MEN020F060", "lbl022MEN020F060", "lbl024MEN020F060", "lbl026MEN020F060", _
                          "lbl028MEN020F060", "lbl030MEN020F060", "lbl032MEN020F060", "lbl034MEN020F060", "lbl036MEN020F060", _
                          "lbl038MEN020F060", "lbl040MEN020F060", "lbl042MEN020F060", "lbl044MEN020F060", "lbl046MEN020F060", _
                          "lbl048MEN020F060", "lbl050MEN020F060", "lbl052MEN020F060", "lbl054MEN020F060", "lbl056MEN020F060", _
                          "lbl058MEN020F060", "lbl060MEN020F060", "lbl062MEN020F060", "lbl064MEN020F060", "lbl066MEN020F060", _
                          "lbl068MEN020F060", "lbl070MEN020F060", "lbl072MEN020F060", "lbl074MEN020F060", "lbl076MEN020F060", _
                          "lbl078MEN020F060", "lbl080MEN020F060", "lbl082MEN020F060", "lbl084MEN020F060", "lbl086MEN020F060", _
                          "lbl088MEN020F060", "lbl090MEN020F060", "lbl092MEN020F060", "lbl094MEN020F060", "lbl096MEN020F060"}

        ' These names double as the keys of pMedCostValue. The three-digit zero padding makes the
        ' SortedList's key order match the array order. The names must all differ, because
        ' SortedList.Add throws on a duplicate key.
        Me.MED_COST_CTRL = New String() _
                         {"num009MEN020F060", "num011MEN020F060", "num013MEN020F060", "num015MEN020F060", "num017MEN020F060", _
                          "num019MEN020F060", "num021MEN020F060", "num023MEN020F060", "num025MEN020F060", "num027MEN020F060", _
                          "num029MEN020F060", "num031MEN020F060", "num033MEN020F060", "num035MEN020F060", "num037MEN020F060", _
                          "num039MEN020F060", "num041MEN020F060", "num043MEN020F060", "num045MEN020F060", "num047MEN020F060", _
                          "num049MEN020F060", "num051MEN020F060", "num053MEN020F060", "num055MEN020F060", "num057MEN020F060", _
                          "num059MEN020F060", "num061MEN020F060", "num063MEN020F060", "num065MEN020F060", "num067MEN020F060", _
                          "num069MEN020F060", "num071MEN020F060", "num073MEN020F060", "num075MEN020F060", "num077MEN020F060", _
                          "num079MEN020F060", "num081MEN020F060", "num083MEN020F060", "num085MEN020F060", "num087MEN020F060", _
                          "num089MEN020F060", "num091MEN020F060", "num093MEN020F060", "num095MEN020F060", "num097MEN020F060"}

        ' The update state starts as eInit; Load changes it to eEmpty only for a record that has
        ' never been updated.
        Me.updFlg = clsMENCOMMON.Enum_UpdFlg.eInit

        ' この呼び出しはデザイナで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。

        '画面遷移モード
        Me.ExeMode = execMode
        '履歴モード（診療履歴）
        Me.HistoryMode = Enum_HistMode.eHSP
        '患者番号の保持
        Me.PatientNo = patientNo
        '診療月日の保持
        Me.HspHistoryNo = historyNo
        '診療履歴の場合はＣＨ番号はゼロ固定
        Me.ChNo = 0
        '引数の保持
        Me.pMedCostDetailsOneRec = medCostDetails

    End Sub
    ''' <summary>
    ''' Same setup as the other constructor, except that it selects the eCH history mode and keeps
    ''' the caller's CH number. Both constructors build identical arrays, so a change to one list
    ''' must be made in both.
    ''' </summary>
    Public Sub New(ByVal execMode As Enum_ExeMode, _
                   ByVal patientNo As String, _
                   ByVal historyNo As Integer, _
                   ByVal chNo As Integer, _
                   ByVal medCostDetails As XSP.datMTI_MED_COST_DETAILS_PLUS_OneRec)

        MyBase.New()

        Me.MED_COST_NM_CTRL = New String() _
                         {"lbl008MEN020F060", "lbl010MEN020F060", "lbl012MEN020F060", "lbl014MEN020F060", "lbl016MEN020F060", _
                          "lbl018MEN020F060", "lbl020MEN020F060", "lbl022MEN020F060", "lbl024MEN020F060", "lbl026MEN020F060", _
                          "lbl028MEN020F060", "lbl030MEN020F060", "lbl032MEN020F060", "lbl034MEN020F060", "lbl036MEN020F060", _
                          "lbl038MEN020F060", "lbl040MEN020F060", "lbl042MEN020F060", "lbl044MEN020F060", "lbl046MEN020F060", _
                          "lbl048MEN020F060", "lbl050MEN020F060", "lbl052MEN020F060", "lbl054MEN020F060", "lbl056MEN020F060", _
                          "lbl058MEN020F060", "lbl060MEN020F060", "lbl062MEN020F060", "lbl064MEN020F060", "lbl066MEN020F060", _
                          "lbl068MEN020F060", "lbl070MEN020F060", "lbl072MEN020F060", "lbl074MEN020F060", "lbl076MEN020F060", _
                          "lbl078MEN020F060", "lbl080MEN020F060", "lbl082MEN020F060", "lbl084MEN020F060", "lbl086MEN020F060", _
                          "lbl088MEN020F060", "lbl090MEN020F060", "lbl092MEN020F060", "lbl094MEN020F060", "lbl096MEN020F060"}

        Me.MED_COST_CTRL = New String() _
                         {"num009MEN020F060", "num011MEN020F060", "num013MEN020F060", "num015MEN020F060", "num017MEN020F060", _
                          "num019MEN020F060", "num021MEN020F060", "num023MEN020F060", "num025MEN020F060", "num027MEN020F060", _
                          "num029MEN020F060", "num031MEN020F060", "num033MEN020F060", "num035MEN020F060", "num037MEN020F060", _
                          "num039MEN020F060", "num041MEN020F060", "num043MEN020F060", "num045MEN020F060", "num047MEN020F060", _
                          "num049MEN020F060", "num051MEN020F060", "num053MEN020F060", "num055MEN020F060", "num057MEN020F060", _
                          "num059MEN020F060", "num061MEN020F060", "num063MEN020F060", "num065MEN020F060", "num067MEN020F060", _
                          "num069MEN020F060", "num071MEN020F060", "num073MEN020F060", "num075MEN020F060", "num077MEN020F060", _
                          "num079MEN020F060", "num081MEN020F060", "num083MEN020F060", "num085MEN020F060", "num087MEN020F060", _
                          "num089MEN020F060", "num091MEN020F060", "num093MEN020F060", "num095MEN020F060", "num097MEN020F060"}

        Me.updFlg = clsMENCOMMON.Enum_UpdFlg.eInit

        ' この呼び出しはデザイナで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。

        '画面遷移モード
        Me.ExeMode = execMode
        '履歴モード（ＣＨ履歴）
        Me.HistoryMode = Enum_HistMode.eCH
        '患者番号の保持
        Me.PatientNo = patientNo
        '診療月日の保持
        Me.HspHistoryNo = historyNo
        'ＣＨ番号の保持
        Me.ChNo = chNo
        '引数の保持
        Me.pMedCostDetailsOneRec = medCostDetails

    End Sub

    ''' <summary>
    ''' Runs on every close attempt. An exception inside the Try cancels the close before ErrorProc
    ''' reports it.
    ''' </summary>
    Private Sub MEN020F060_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) _
                                       Handles MyBase.FormClosing

        '─────────────────────────────────────
        '○開始ログ
        log(XCM.clsSysMst.logLevel.DEBUG, _
            "MEN020F060_FormClosing", _
            "画面終了時イベント" & _
            " Start")
        '─────────────────────────────────────

        Try
            '初期表示処理が行われておらず、かつ、ロード時に強制的に閉じる場合は
            'ステータス再設定処理をしない
            If LoadError = False AndAlso e.Cancel = False Then
            End If

        Catch ex As Exception
            e.Cancel = True
            ErrorProc(ex, True)
        Finally
            ' The Finally block runs after the Catch, so ClosedProc sees e.Cancel already set to
            ' True when an error occurred, and the caller's own value otherwise.
            Call ClosedProc(e.Cancel)
        End Try

    End Sub


    ''' <summary>
    ''' Prepares the form before it is shown. Each failure path reports an error, calls EndProc4Load
    ''' and returns, so none of the later state is set. Design mode or an earlier LoadError skips
    ''' the handler entirely.
    ''' </summary>
    Private Sub MEN020F060_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        'デザインモード時は、実行しない
        If Me.DesignMode OrElse LoadError Then Exit Sub

        '─────────────────────────────────────
        '○開始ログ
        log(XCM.clsSysMst.logLevel.DEBUG, _
            "MEN020F060_Load", _
            "画面ロード時イベント" & _
            " Start")
        '─────────────────────────────────────

        'ローカル変数宣言
        Dim clsComFnc As clsMENCOMMON = Nothing
        ' Declared before the Try so that the Finally block can clear them on every path.
        Dim clsCombo As XSP.clsComboCom = Nothing
        Dim cltTarget() As Control = Nothing

        Try
            '登録モードの初期設定
            If ExeMode = Enum_ExeMode.eEntry Then

                '新規追加処理の場合は登録リンカボタンを表示する 
                Me.btn015MEN000F010.Visible = True

                ' Enables input in each of the 45 cost fields. Find with True also searches nested
                ' containers such as panels; only the first match is used, and a name that matches
                ' nothing is skipped without error.
                For Each tgtCtrlNm As String In Me.MED_COST_CTRL
                    cltTarget = Me.Controls.Find(tgtCtrlNm, True)
                    If cltTarget.Length > 0 Then
                        ' If a matched control is not a BT_Number, this cast throws and Load ends
                        ' through the Catch block.
                        CType(cltTarget(0), XCM.BT_Number).CanInput = True
                    End If
                Next

                ' The combo is enabled here because it is absent from MED_COST_CTRL and so is
                ' missed by the loop above.
                Me.cmb099MEN020F060.CanInput = True

            End If

            '初期表示情報のクリア
            Call setAllItemClear()

            'コスト種別情報リストを取得する
            Using dbAccessClass As New XSP.clsMTM_MED_COST_ITM
                ' The data access object is disposed as soon as the list has been read, before any
                ' of the checks below.
                pMedCostItm = dbAccessClass.getMedCostItmInfo()
            End Using

            'コスト種別情報が取得できない場合
            If (pMedCostItm Is Nothing OrElse pMedCostItm.Count = 0) _
                OrElse setItemInfo() <= 0 Then

                'エラーメッセージ出力
                showMsg("E0004")
                ' Reached when the list is Nothing or empty, or when setItemInfo returns zero or
                ' less. Because OrElse short-circuits, setItemInfo runs only when the list has at
                ' least one entry.
                Call EndProc4Load()
                Exit Sub

            End If

            'コンボボックス項目リスト取得
            clsCombo = New XSP.clsComboCom

            'DBオープン
            Using db As New XCM.clsDB(XCM.clsSysMst.ctlConfigData, False)

                ' setDropDownWidth is called after DataSource is assigned, so the width follows
                ' the entries just loaded. The DB connection is disposed when the Using block
                ' ends.
                With cmb099MEN020F060

                    '厚労省コード一覧コンボ項目リストを取得する
                    .DataSource = clsCombo.getCombo(db, XSP.clsComboCom.Enum_ComboType.eMED_COST_RK_CD)

                    '取得データにより、コンボのドロップダウン幅を設定
                    .setDropDownWidth()

                End With

            End Using

            ' A Nothing record ends loading here with E0004, after the cost item and combo lists
            ' have already been read.
            If (Me.pMedCostDetailsOneRec Is Nothing) Then
                '引数が取得できない場合
                'エラーメッセージ出力
                showMsg("E0004")
                Call EndProc4Load()
                Exit Sub
            End If

            'キー情報を控える
            Me.pKeyRec = Me.pMedCostDetailsOneRec.KeyCopy()
            'ダイアログ処理結果を設定
            Me.ReturnValue = New DictionaryEntry(Me.pKeyRec.Copy, Nothing)

            ' clsComFnc is needed only for getDateFormat on the header date below, and the Finally
            ' block clears it.
            clsComFnc = New clsMENCOMMON()
            'コスト情報の一覧を保持するためのSortedListを生成する
            Me.pMedCostValue = New SortedList(Of String, Integer)
            ' Each Add pairs key MED_COST_CTRL(i) with field MED_COST(i+1): key num009MEN020F060
            ' holds MED_COST01, and num097MEN020F060 holds MED_COST45. The SortedList keeps keys
            ' sorted whatever the order of the Adds, but each key must be new or Add throws and
            ' Load fails through the Catch.
            Dim specData As XSP.datMTI_MED_COST_DETAILS_PLUS_OneRec = Me.pMedCostDetailsOneRec
            'コストの値を設定する
            Me.pMedCostValue.Add(Me.MED_COST_CTRL(0), specData.MED_COST01)
            Me.pMedCostValue.Add(Me.MED_COST_CTRL(1), specData.MED_COST02)
            Me.pMedCostValue.Add(Me.MED_COST_CTRL(2), specData.MED_COST03)
            Me.pMedCostValue.Add(Me.MED_COST_CTRL(3), specData.MED_COST04)
            Me.pMedCostValue.Add(Me.MED_COST_CTRL(4), specData.MED_COST05)
            Me.pMedCostValue.Add(Me.MED_COST_CTRL(5), specData.MED_COST06)
            Me.pMedCostValue.Add(Me.MED_COST_CTRL(6), specData.MED_COST07)
            Me.pMedCostValue.Add(Me.MED_COST_CTRL(7), specData.MED_COST08)
            Me.pMedCostValue.Add(Me.MED_COST_CTRL(8), specData.MED_COST09)
            Me.pMedCostValue.Add(Me.MED_COST_CTRL(9), specData.MED_COST10)
            Me.pMedCostValue.Add(Me.MED_COST_CTRL(10), specData.MED_COST11)
            Me.pMedCostValue.Add(Me.MED_COST_CTRL(11), specData.MED_COST12)
            Me.pMedCostValue.Add(Me.MED_COST_CTRL(12), specData.MED_COST13)
            Me.pMedCostValue.Add(Me.MED_COST_CTRL(13), specData.MED_COST14)
            Me.pMedCostValue.Add(Me.MED_COST_CTRL(14), specData.MED_COST15)
            Me.pMedCostValue.Add(Me.MED_COST_CTRL(15), specData.MED_COST16)
            Me.pMedCostValue.Add(Me.MED_COST_CTRL(16), specData.MED_COST17)
            Me.pMedCostValue.Add(Me.MED_COST_CTRL(17), specData.MED_COST18)
            Me.pMedCostValue.Add(Me.MED_COST_CTRL(18), specData.MED_COST19)
            Me.pMedCostValue.Add(Me.MED_COST_CTRL(19), specData.MED_COST20)
            Me.pMedCostValue.Add(Me.MED_COST_CTRL(20), specData.MED_COST21)
            Me.pMedCostValue.Add(Me.MED_COST_CTRL(21), specData.MED_COST22)
            Me.pMedCostValue.Add(Me.MED_COST_CTRL(22), specData.MED_COST23)
            Me.pMedCostValue.Add(Me.MED_COST_CTRL(23), specData.MED_COST24)
            Me.pMedCostValue.Add(Me.MED_COST_CTRL(24), specData.MED_COST25)
            Me.pMedCostValue.Add(Me.MED_COST_CTRL(25), specData.MED_COST26)
            Me.pMedCostValue.Add(Me.MED_COST_CTRL(26), specData.MED_COST27)
            Me.pMedCostValue.Add(Me.MED_COST_CTRL(27), specData.MED_COST28)
            Me.pMedCostValue.Add(Me.MED_COST_CTRL(28), specData.MED_COST29)
            Me.pMedCostValue.Add(Me.MED_COST_CTRL(29), specData.MED_COST30)
            Me.pMedCostValue.Add(Me.MED_COST_CTRL(30), specData.MED_COST31)
            Me.pMedCostValue.Add(Me.MED_COST_CTRL(31), specData.MED_COST32)
            Me.pMedCostValue.Add(Me.MED_COST_CTRL(32), specData.MED_COST33)
            Me.pMedCostValue.Add(Me.MED_COST_CTRL(33), specData.MED_COST34)
            Me.pMedCostValue.Add(Me.MED_COST_CTRL(34), specData.MED_COST35)
            Me.pMedCostValue.Add(Me.MED_COST_CTRL(35), specData.MED_COST36)
            Me.pMedCostValue.Add(Me.MED_COST_CTRL(36), specData.MED_COST37)
            Me.pMedCostValue.Add(Me.MED_COST_CTRL(37), specData.MED_COST38)
            Me.pMedCostValue.Add(Me.MED_COST_CTRL(38), specData.MED_COST39)
            Me.pMedCostValue.Add(Me.MED_COST_CTRL(39), specData.MED_COST40)
            Me.pMedCostValue.Add(Me.MED_COST_CTRL(40), specData.MED_COST41)
            Me.pMedCostValue.Add(Me.MED_COST_CTRL(41), specData.MED_COST42)
            Me.pMedCostValue.Add(Me.MED_COST_CTRL(42), specData.MED_COST43)
            Me.pMedCostValue.Add(Me.MED_COST_CTRL(43), specData.MED_COST44)
            Me.pMedCostValue.Add(Me.MED_COST_CTRL(44), specData.MED_COST45)
            '初回登録日時を保持
            Me.pDataCaptureDt = specData.DATA_CAPTURE_DT
            '更新区分を保持
            '一度も更新されていなければ　'新規追加押下　フラグオン
            If specData.LASTUPD_DT.Equals(DateTime.MinValue) Then
                ' A LASTUPD_DT equal to DateTime.MinValue marks a record that was never updated.
                ' In that case updFlg becomes eEmpty and pNewRegDt is left unset. Any other date
                ' keeps eInit and stores NEW_REG_DT.
                updFlg = clsMENCOMMON.Enum_UpdFlg.eEmpty
            Else
                Me.pNewRegDt = specData.NEW_REG_DT
            End If
            '最終更新者コードを保持
            Me.pLastUpdUserCd = specData.LASTUPDUSER_CD
            '最終更新日時を保持
            Me.pLastUpdDt = specData.LASTUPD_DT
            'ヘッダー情報を設定する
            lbl002MEN020F060.Text = clsComFnc.getDateFormat(specData.MED_COST_DATE)
            lbl004MEN020F060.Text = CType(specData.SERIAL_NO, String)
            '診療科コードを保持
            Me.pDeptCd = specData.DEPT_CD

        Catch ex As Exception

            ' An exception anywhere in loading is reported and the form ends through EndProc4Load.
            ' State assigned before the failing step stays as it was set.
            ErrorProc(ex, True)

            Call EndProc4Load()
            Exit Sub

        Finally
            ' The Finally block runs on every path, including the Exit Sub returns inside the Try,
            ' so these locals are always cleared.
            clsComFnc = Nothing
            clsCombo = Nothing
            cltTarget = Nothing

        End Try

    End Sub

    ''' <summary>
    ''' Runs once, after the form is first displayed, and is skipped like Load in design mode or
    ''' when LoadError is set. All screen drawing is left to repaint, which depends on the state
    ''' that Load prepared.
    ''' </summary>
    Private Sub MEN020F060_Shown(ByVal sender As Object, ByVal e As System.EventArgs) _
                                 Handles MyBase.Shown

        'デザインモード時は、実行しない
        If Me.DesignMode Or LoadError Then Exit Sub

        '─────────────────────────────────────
        '○開始ログ
        log(XCM.clsSysMst.logLevel.DEBUG, _
            "MEN020F060_Shown", _
            "画面初回起動時イベント" & _
            " Start")
        '─────────────────────────────────────

        Try
            '画面描画処理
            Call repaint()

        Catch ex As Exception

            ' A failure while drawing is reported, and the form ends through EndProc4Shown rather
            ' than EndProc4Load, because loading has already completed by this point.
            ErrorProc(ex, True)

            Call EndProc4Shown()
            Exit Sub

        End Try

    End Sub

End Class
