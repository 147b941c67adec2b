' Lets the user add a new disease master record under management symbol "U" by copying an existing
' record chosen by the caller. Load reads the display-item list and the source record into fields,
' and Shown reads those fields to fill the upper read-only labels and the lower editable inputs.
' Up to five pairs of frequency checkboxes are shown, one pair per display-item row. On add,
' FuncAddProc validates the inputs, builds the record with setAdd, inserts it in a transaction and
' re-reads it. It then hands the stored record back through ReturnValue, and ClosedProc releases
' the fields when the form really closes.
Imports XCM
Imports XCM.clsCommon
Imports XCM.clsDB
Imports XCM.clsSysMst
Imports XCM.clsConst
Imports XCM.frmBase
Imports XSP
Imports XSP.DB
Imports XSP.clsMTM_DISEASE
Imports XSP.datMTM_DISEASE_OneRec
Imports XSP.datMTM_DISEASE_PLUS_OneRec

''' <summary>
''' Depends on inherited members such as LoadError, ErrorProc, EndProc4Load, EndProc, FormReturn and
''' ReturnValue, which the handlers below use to stop early or to report results.
''' </summary>
Public Class MEN040F030
    Inherits MEN000F010

#Region "フィールド定義"
    '管理記号　呼び出し元より
    Private _MNG_DIV As String
    '管理番号　呼び出し元より
    Private _MNG_NO As Integer
    '病名　呼び出し元より
    Private _DISEASE_NM As String
    '院内病名コード　呼び出し元より
    Private _HSP_DISEASE_CD As String

    '病名分類表示項目
    Private DataMTM_DISEASE_DIV_DSP_ITM As DataTable
    '病名の最大管理番号
    Private MAX_MNG_NO As Integer
    '登録データ
    Private datNewDisRec As datMTM_DISEASE_OneRec
    '取得データ
    Private datGetDisRec As datMTM_DISEASE_PLUS_OneRec

#End Region

    ''' <summary>
    ''' コンストラクタ
    ''' </summary>
    ''' <param name="MNG_DIV">呼び出し元で選択されている病名の管理記号</param>
    ''' <param name="MNG_NO">呼び出し元で選択されている病名の管理番号</param>
    ''' <param name="DISEASE_NM">呼び出し元で選択されている病名</param>
    ''' <param name="HSP_DISEASE_CD">呼び出し元で選択されている院内病名コード</param>
    ''' <remarks></remarks>
    Public Sub New(ByVal MNG_DIV As String, ByVal MNG_NO As Integer, ByVal DISEASE_NM As String, ByVal HSP_DISEASE_CD As String)
        ' The base constructor runs before InitializeComponent so the designer controls are built
        ' on an initialised base form; no database work happens here.
        MyBase.New()

        'この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()

        '引数をフィールドに設定 
        _MNG_DIV = MNG_DIV
        ' The key pair is used twice: Load reads the source record with it, and setAdd reads it
        ' again as the starting point for the new record.
        _MNG_NO = MNG_NO
        ' When this name and the hospital code below are non-empty, Shown puts them in the lower
        ' inputs in place of the values read from the database.
        _DISEASE_NM = DISEASE_NM
        _HSP_DISEASE_CD = HSP_DISEASE_CD


    End Sub
    ''' <summary>
    ''' 初期処理
    ''' </summary>
    ''' <param name="sender">呼び出し元オブジェクト</param>
    ''' <param name="e">イベントオブジェクト</param>
    ''' <remarks>デザイナで[Load]イベントに結び付け</remarks>
    Private Sub MEN040F030_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Skips all data access in the designer, and also when the base form has already set
        ' LoadError.
        If Me.DesignMode OrElse LoadError Then Return '処理中断

        log(logLevel.DEBUG, "MEN040F030_Load", "病名マスタ追加画面＿初期表示 Start")
        Try
            '病名分類表示項目一覧データ取得
            DataMTM_DISEASE_DIV_DSP_ITM = getDataMTM_DISEASE_DIV_DSP_ITM()

            ' The data-access object is disposed as soon as the single lookup finishes.
            Using dbSel As New XSP.clsMTM_DISEASE
                '取得対象の病名データ情報の取得
                datGetDisRec = dbSel.getMTM_DISEASE_PLUS_OneRec(_MNG_DIV, _MNG_NO)
            End Using
            ' Nothing means no record exists for the given symbol and number. Shown reads
            ' datGetDisRec fields without a null check, so loading is ended here after the
            ' message.
            If datGetDisRec Is Nothing Then
                showMsg("E0015", New String() {"指定された管理記号・管理番号で設定されている病名", Nothing})
                EndProc4Load()
                Exit Sub
            End If
        Catch ex As Exception
            ' Any failure while reading the display items or the record is reported and then ends
            ' loading in the same way as a missing record.
            ErrorProc(ex, True)
            EndProc4Load()
            Exit Sub
        End Try

    End Sub
    ''' <summary>
    ''' 初期値表示処理
    ''' </summary>
    ''' <param name="sender">呼び出し元オブジェクト</param>
    ''' <param name="e">イベントオブジェクト</param>
    ''' <remarks>デザイナで[Shown]イベントに結び付け</remarks>
    Private Sub MEN040F030_Shown(sender As Object, e As EventArgs) Handles MyBase.Shown
        If Me.DesignMode OrElse LoadError Then Return '処理中断

        log(logLevel.DEBUG, "MEN040F030_Shown", "病名マスタ追加画面＿初期値表示 Start")
        Try

            ' The table is filled in Load, so Shown relies on Load having finished without error;
            ' the LoadError guard above protects that.
            Dim RowCnt As Integer = Me.DataMTM_DISEASE_DIV_DSP_ITM.Rows.Count

            'チェックボックスの設定
            chk043MEN040F030.Visible = False
            chk044MEN040F030.Visible = False
            chk045MEN040F030.Visible = False
            chk046MEN040F030.Visible = False
            chk047MEN040F030.Visible = False
            chk061MEN040F030.Visible = False
            chk062MEN040F030.Visible = False
            chk063MEN040F030.Visible = False
            chk064MEN040F030.Visible = False
            chk065MEN040F030.Visible = False


            ' All ten boxes were hidden first, so only the frequencies with a row become visible.
            ' For example, with 3 rows, 043–045 and 061–063 are shown and 046/047/064/065 stay
            ' hidden. Rows after the fifth fall into Case Else and are ignored.
            If RowCnt <> 0 Then
                ' Select Case True picks the first Case whose expression is True, so each index
                ' matches at most one branch.
                For i As Long = 0 To RowCnt - 1
                    Select Case True
                        Case 0 = i
                            '頻度1
                            chk043MEN040F030.Visible = True
                            ' Column 1 is ITEM_NM, because the query selects ITEM_CD, ITEM_NM
                            ' ordered by ITEM_CD. The same caption goes on the upper box and the
                            ' lower box of the same frequency.
                            chk043MEN040F030.Text = Me.DataMTM_DISEASE_DIV_DSP_ITM.Rows(i)(1).ToString()

                            chk061MEN040F030.Visible = True
                            chk061MEN040F030.Text = Me.DataMTM_DISEASE_DIV_DSP_ITM.Rows(i)(1).ToString()

                        Case 1 = i
                            '頻度2
                            chk044MEN040F030.Visible = True
                            chk044MEN040F030.Text = Me.DataMTM_DISEASE_DIV_DSP_ITM.Rows(i)(1).ToString()

                            chk062MEN040F030.Visible = True
                            chk062MEN040F030.Text = Me.DataMTM_DISEASE_DIV_DSP_ITM.Rows(i)(1).ToString()

                        Case 2 = i
                            '頻度3
                            chk045MEN040F030.Visible = True
                            chk045MEN040F030.Text = Me.DataMTM_DISEASE_DIV_DSP_ITM.Rows(i)(1).ToString()

                            chk063MEN040F030.Visible = True
                            chk063MEN040F030.Text = Me.DataMTM_DISEASE_DIV_DSP_ITM.Rows(i)(1).ToString()

                        Case 3 = i
                            '頻度4
                            chk046MEN040F030.Visible = True
                            chk046MEN040F030.Text = Me.DataMTM_DISEASE_DIV_DSP_ITM.Rows(i)(1).ToString()

                            chk064MEN040F030.Visible = True
                            chk064MEN040F030.Text = Me.DataMTM_DISEASE_DIV_DSP_ITM.Rows(i)(1).ToString()

                        Case 4 = i
                            '頻度5
                            chk047MEN040F030.Visible = True
                            chk047MEN040F030.Text = Me.DataMTM_DISEASE_DIV_DSP_ITM.Rows(i)(1).ToString()

                            chk065MEN040F030.Visible = True
                            chk065MEN040F030.Text = Me.DataMTM_DISEASE_DIV_DSP_ITM.Rows(i)(1).ToString()
                        Case Else
                            '処理無し
                    End Select
                Next
            End If

            '■初期表示

            '取得データの一覧表示
            '上段　設定されている病名情報を表示
            '管理記号
            lbl003MEN040F030.Text = Me.datGetDisRec.MNG_DIV
            '管理番号
            lbl004MEN040F030.Text = Me.datGetDisRec.MNG_NO
            'ICD10コード
            lbl006MEN040F030.Text = Me.datGetDisRec.ICD10_CD
            '院内病名コード
            lbl008MEN040F030.Text = Me.datGetDisRec.HSP_DISEASE_CD
            '病名
            lbl010MEN040F030.Text = Me.datGetDisRec.DISEASE_NM
            '病名カナ
            lbl012MEN040F030.Text = Me.datGetDisRec.DISEASE_KNM
            '大分類コード
            lbl014MEN040F030.Text = Me.datGetDisRec.L_GRP_CD
            '大分類名称
            lbl015MEN040F030.Text = Me.datGetDisRec.L_GRP_NM
            '中分類コード
            lbl017MEN040F030.Text = Me.datGetDisRec.M_GRP_CD
            '中分類名称
            lbl018MEN040F030.Text = Me.datGetDisRec.M_GRP_NM
            '小分類コード
            lbl020MEN040F030.Text = Me.datGetDisRec.S_GRP_CD
            '小分類名称
            lbl021MEN040F030.Text = Me.datGetDisRec.S_GRP_NM
            '300分類コード
            lbl023MEN040F030.Text = Me.datGetDisRec.GRP300_CD
            '300分類名称
            lbl024MEN040F030.Text = Me.datGetDisRec.GRP300_NM
            'A分類コード
            lbl026MEN040F030.Text = Me.datGetDisRec.A_GRP_CD
            'A分類名称
            lbl027MEN040F030.Text = Me.datGetDisRec.A_GRP_NM
            'B分類コード
            lbl029MEN040F030.Text = Me.datGetDisRec.B_GRP_CD
            'B分類名称
            lbl030MEN040F030.Text = Me.datGetDisRec.B_GRP_NM
            'C分類コード
            lbl032MEN040F030.Text = Me.datGetDisRec.C_GRP_CD
            'C分類名称
            lbl033MEN040F030.Text = Me.datGetDisRec.C_GRP_NM
            '死因分類コード
            lbl035MEN040F030.Text = Me.datGetDisRec.DEATH_GRP_CD
            '死因分類名称
            lbl036MEN040F030.Text = Me.datGetDisRec.DEATH_GRP_NM
            '複数分類コード
            lbl038MEN040F030.Text = Me.datGetDisRec.ICD10_PLURAL_GRP_CD
            'レセ電算コード
            lbl040MEN040F030.Text = Me.datGetDisRec.RECEIPT_CD
            '病名交換コード
            lbl042MEN040F030.Text = Me.datGetDisRec.DISEASE_EXCHANGE_CD

            '頻度1
            If chk043MEN040F030.Visible = True Then
                ' A box is set only when it was made visible and the flag is non-empty. Otherwise
                ' it keeps its existing Checked state. The box is checked only when the flag's
                ' text equals Flg_On.
                If Not String.IsNullOrEmpty(Me.datGetDisRec.DSP_GRP1_FLG) Then
                    ' IIf evaluates both branches and returns Object, which is then converted to
                    ' the Boolean the Checked property needs.
                    chk043MEN040F030.Checked = IIf(Me.datGetDisRec.DSP_GRP1_FLG.ToString = XCM.clsConst.Enum_CheckBox_Flg.Flg_On, True, False)
                End If

            End If
            '頻度2
            If chk044MEN040F030.Visible = True Then
                If Not String.IsNullOrEmpty(Me.datGetDisRec.DSP_GRP2_FLG) Then
                    chk044MEN040F030.Checked = IIf(Me.datGetDisRec.DSP_GRP2_FLG.ToString = XCM.clsConst.Enum_CheckBox_Flg.Flg_On, True, False)
                End If

            End If
            '頻度3
            If chk045MEN040F030.Visible = True Then
                If Not String.IsNullOrEmpty(Me.datGetDisRec.DSP_GRP3_FLG) Then
                    chk045MEN040F030.Checked = IIf(Me.datGetDisRec.DSP_GRP3_FLG.ToString = XCM.clsConst.Enum_CheckBox_Flg.Flg_On, True, False)
                End If

            End If
            '頻度4
            If chk046MEN040F030.Visible = True Then
                If Not String.IsNullOrEmpty(Me.datGetDisRec.DSP_GRP4_FLG) Then
                    chk046MEN040F030.Checked = IIf(Me.datGetDisRec.DSP_GRP4_FLG.ToString = XCM.clsConst.Enum_CheckBox_Flg.Flg_On, True, False)
                End If

            End If
            '頻度5
            If chk047MEN040F030.Visible = True Then
                If Not String.IsNullOrEmpty(Me.datGetDisRec.DSP_GRP5_FLG) Then
                    chk047MEN040F030.Checked = IIf(Me.datGetDisRec.DSP_GRP5_FLG.ToString = XCM.clsConst.Enum_CheckBox_Flg.Flg_On, True, False)
                End If

            End If

            '下段　入力されている情報が表示される
            'ICD10コード
            lbl051MEN040F030.Text = Me.datGetDisRec.ICD10_CD
            '病名
            If String.IsNullOrEmpty(Me._DISEASE_NM) Then
                ' The caller's name takes priority; the source record's name is only a fallback
                ' when the caller passed nothing or an empty string.
                txt056MEN040F030.Text = Me.datGetDisRec.DISEASE_NM
            Else
                txt056MEN040F030.Text = Me._DISEASE_NM
            End If

            '病名カナ
            txt058MEN040F030.Text = Me.datGetDisRec.DISEASE_KNM
            '院内病名コード
            If String.IsNullOrEmpty(Me._HSP_DISEASE_CD) Then
                ' Same priority rule as the name: the caller's hospital code first, the source
                ' record's code otherwise.
                txt060MEN040F030.Text = Me.datGetDisRec.HSP_DISEASE_CD
            Else
                txt060MEN040F030.Text = Me._HSP_DISEASE_CD
            End If



            '頻度1
            If chk061MEN040F030.Visible = True Then
                If Not String.IsNullOrEmpty(Me.datGetDisRec.DSP_GRP1_FLG) Then
                    ' The lower boxes start with the same values as the upper ones, but only these
                    ' lower boxes (061–065) are read by setAdd, so they decide the new record's
                    ' flags.
                    chk061MEN040F030.Checked = IIf(Me.datGetDisRec.DSP_GRP1_FLG.ToString = XCM.clsConst.Enum_CheckBox_Flg.Flg_On, True, False)
                End If

            End If
            '頻度2
            If chk062MEN040F030.Visible = True Then
                If Not String.IsNullOrEmpty(Me.datGetDisRec.DSP_GRP2_FLG) Then
                    chk062MEN040F030.Checked = IIf(Me.datGetDisRec.DSP_GRP2_FLG.ToString = XCM.clsConst.Enum_CheckBox_Flg.Flg_On, True, False)
                End If

            End If
            '頻度3
            If chk063MEN040F030.Visible = True Then
                If Not String.IsNullOrEmpty(Me.datGetDisRec.DSP_GRP3_FLG) Then
                    chk063MEN040F030.Checked = IIf(Me.datGetDisRec.DSP_GRP3_FLG.ToString = XCM.clsConst.Enum_CheckBox_Flg.Flg_On, True, False)
                End If

            End If
            '頻度4
            If chk064MEN040F030.Visible = True Then
                If Not String.IsNullOrEmpty(Me.datGetDisRec.DSP_GRP4_FLG) Then
                    chk064MEN040F030.Checked = IIf(Me.datGetDisRec.DSP_GRP4_FLG.ToString = XCM.clsConst.Enum_CheckBox_Flg.Flg_On, True, False)
                End If

            End If
            '頻度5
            If chk065MEN040F030.Visible = True Then
                If Not String.IsNullOrEmpty(Me.datGetDisRec.DSP_GRP5_FLG) Then
                    chk065MEN040F030.Checked = IIf(Me.datGetDisRec.DSP_GRP5_FLG.ToString = XCM.clsConst.Enum_CheckBox_Flg.Flg_On, True, False)
                End If

            End If

        Catch ex As Exception
            ErrorProc(ex, True)
            EndProc4Shown()
            Exit Sub
        End Try

    End Sub

    ''' <summary>
    ''' 終了処理
    ''' </summary>
    ''' <param name="sender">呼び出し元オブジェクト</param>
    ''' <param name="e">イベントオブジェクト</param>
    ''' <remarks>デザイナで[FormClosing]イベントに結び付け</remarks>
    Private Sub MEN040F030_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        ' Logged before the guard, so the message appears even when loading failed.
        log(logLevel.DEBUG, "MEN040F030_FormClosing", "病名マスタ追加画面＿終了処理 Start")
        Try
            ' Returning inside Try still runs Finally, so ClosedProc always receives the current
            ' e.Cancel and itself does nothing when it is True.
            If LoadError OrElse e.Cancel Then Return '処理中断

        Catch ex As Exception
            ' Set before Finally runs, so ClosedProc receives True and skips releasing the fields
            ' while the form stays open.
            e.Cancel = True         '画面を閉じない
            ErrorProc(ex, True)
            Exit Sub
        Finally
            ClosedProc(e.Cancel)    'e.Cancelは「閉じない場合True」なので渡し方に注意
        End Try
    End Sub

    ''' <summary>
    ''' 病名分類表示項目マスタ一覧データ取得
    ''' </summary>
    ''' <returns>取得データテーブル</returns>
    ''' <remarks>初期処理時に呼び出し</remarks>
    Private Function getDataMTM_DISEASE_DIV_DSP_ITM() As DataTable
        log(logLevel.TRACE, "getDataMTM_DISEASE_DIV_DSP_ITM", "病名分類表示項目マスタ一覧データ取得 Start")
        Try
            ' Assigning to the function name makes this table the return value. If the query
            ' returns no rows, the table is empty and Shown leaves every frequency checkbox
            ' hidden.
            getDataMTM_DISEASE_DIV_DSP_ITM = New DataTable

            Using db As New clsDB(ctlConfigData, False)
                ' ORDER BY ITEM_CD fixes which item becomes frequency 1, 2, … in Shown.
                db.setSQLDa(" SELECT ITEM_CD, ITEM_NM FROM MTM_DISEASE_DIV_DSP_ITM ORDER BY ITEM_CD", False)
                db.execQueryDa(getDataMTM_DISEASE_DIV_DSP_ITM)
            End Using

        Catch ex As Exception
            ' Rethrows so that Load's handler reports the error and ends loading.
            Throw
        End Try
    End Function

    ''' <summary>
    ''' 病名マスタ情報を新規追加する際のチェック
    ''' </summary>
    ''' <returns>True:正常、False:異常</returns>
    ''' <remarks></remarks>
    Private Function chkChAdd() As Boolean
        log(logLevel.TRACE, "chkChAdd", "病名マスタ情報を新規追加する際のチェック Start")
        Try
            '病名の必須チェック
            If String.IsNullOrEmpty(txt056MEN040F030.Text) Then
                ' Errors are collected rather than returned at once, so a missing name and a
                ' missing kana are both reported together. The hospital code is optional.
                addErrList("E0001", txt056MEN040F030.Name, lbl055MEN040F030.Text, Nothing)
            End If

            '病名カナの必須チェック
            If String.IsNullOrEmpty(txt058MEN040F030.Text) Then
                addErrList("E0001", txt058MEN040F030.Name, lbl057MEN040F030.Text, Nothing)
            End If

            'エラーが存在する場合はFalseを返却する
            If getErrCount() > 0 Then
                ' Returning False makes FuncAddProc stop before any record is built or written.
                nextErrForm()
                Return False
            End If

            '正常終了時にはTrueを返却する
            Return True
        Catch ex As Exception
            Throw
        End Try

    End Function

    ''' <summary>
    ''' 病名マスタ情報を新規追加する際のデータ作成
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub setAdd()
        log(logLevel.TRACE, "setAdd", "病名マスタ情報を新規追加する際のデータ作成 Start")
        Try
            ' Reading the source key again gives a record that still carries the source's other
            ' columns. Any field not overwritten below keeps the source value.
            Using pick As New XSP.clsMTM_DISEASE
                '新規追加する際の初期病名オブジェクト取得
                datNewDisRec = pick.getMTM_DISEASE_OneRec(_MNG_DIV, _MNG_NO)
                '病名の最大管理番号を追加直前に取得
                MAX_MNG_NO = pick.getMTM_DISEASE_MAX_MNG_NO("U")
            End Using

            '管理記号
            datNewDisRec.MNG_DIV = "U"
            '管理番号
            datNewDisRec.MNG_NO = MAX_MNG_NO
            '病名
            datNewDisRec.DISEASE_NM = txt056MEN040F030.Text
            '病名カナ
            datNewDisRec.DISEASE_KNM = txt058MEN040F030.Text
            '院内病名コード
            If String.IsNullOrEmpty(Me.txt060MEN040F030.Text) Then
                ' An empty input is stored as Nothing rather than an empty string.
                datNewDisRec.HSP_DISEASE_CD = Nothing
            Else
                ' The remaining assignments fix symbol "U", use MAX_MNG_NO unchanged as the new
                ' number, take the ICD10 code from the non-editable label and clear the
                ' non-display flag. Each frequency flag becomes Flg_On or Flg_Off from the lower
                ' checkboxes; a hidden box still contributes its current Checked state.
                datNewDisRec.HSP_DISEASE_CD = Me.txt060MEN040F030.Text
            End If

            'ICD10コード
            datNewDisRec.ICD10_CD = lbl051MEN040F030.Text

            '非表示フラグ
            datNewDisRec.NONDSP_FLG = 0
            '頻度1
            datNewDisRec.DSP_GRP1_FLG = IIf(Me.chk061MEN040F030.Checked, Enum_CheckBox_Flg.Flg_On, Enum_CheckBox_Flg.Flg_Off)
            '頻度2
            datNewDisRec.DSP_GRP2_FLG = IIf(Me.chk062MEN040F030.Checked, Enum_CheckBox_Flg.Flg_On, Enum_CheckBox_Flg.Flg_Off)
            '頻度3
            datNewDisRec.DSP_GRP3_FLG = IIf(Me.chk063MEN040F030.Checked, Enum_CheckBox_Flg.Flg_On, Enum_CheckBox_Flg.Flg_Off)
            '頻度4
            datNewDisRec.DSP_GRP4_FLG = IIf(Me.chk064MEN040F030.Checked, Enum_CheckBox_Flg.Flg_On, Enum_CheckBox_Flg.Flg_Off)
            '頻度5
            datNewDisRec.DSP_GRP5_FLG = IIf(Me.chk065MEN040F030.Checked, Enum_CheckBox_Flg.Flg_On, Enum_CheckBox_Flg.Flg_Off)


        Catch ex As Exception
            ' Rethrows to FuncAddProc, so nothing is written when building the record fails.
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' 登録／更新前確認
    ''' </summary>
    ''' <returns>MsgBoxResult.Yes:「はい」選択、MsgBoxResult.No:「いいえ」選択</returns>
    ''' <remarks></remarks>
    Public Overrides Function PreUpdConfirm() As MsgBoxResult
        ' Returns No unconditionally and shows no dialog.
        Return MsgBoxResult.No
    End Function

    ''' <summary>
    ''' 病名マスタ情報を新規追加
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Overrides Function FuncAddProc() As Boolean
        log(logLevel.TRACE, "FuncAddProc", "病名マスタ情報を新規追加 Start")
        Try
            ' The order matters: validate, then build, then insert, then re-read. A validation
            ' failure returns False without touching the database.
            If Not chkChAdd() Then Return False        '病名マスタ情報を新規追加する際のチェック

            '新規追加データ取得
            datNewDisRec = New XSP.datMTM_DISEASE_OneRec
            ' The maximum management number is read here, before the transaction begins, and the
            ' same value is later used to re-read the inserted row.
            setAdd()                                                    '新規追加する際のデータ作成

            'トランザクション開始
            Using tran As New clsDB(ctlConfigData, False)
                ' The insert below receives this same clsDB object, so it runs inside the
                ' transaction begun here.
                tran.ctlTran(TransactionCtl.begin, False)
                Try
                    '登録実行(新規追加)
                    Using db As New XSP.clsMTM_DISEASE
                        ' The data-access object is disposed right after the insert; commit and
                        ' rollback stay with the outer tran object.
                        db.execInsMTM_DISEASE_OneRec(tran, datNewDisRec)
                    End Using
                    'コミット
                    tran.ctlTran(TransactionCtl.commit, False)

                    'ICD10マスタのＩＳＡＭフラグを初期化
                    clsSysMst.ICD10Status = clsSysMst.Enum_AsyncStatus.NoAction
                Catch ex As Exception
                    'ロールバック
                    tran.ctlTran(TransactionCtl.rollback, False)
                    ' After a rollback the exception is rethrown, so FormReturn, ReturnValue and
                    ' EndProc are never reached and the form stays open.
                    Throw
                End Try
            End Using

            'データセット（再取得）
            Using pick As New XSP.clsMTM_DISEASE
                ' Re-reads by "U" and MAX_MNG_NO, so the caller receives the row as stored rather
                ' than the object built in memory.
                datNewDisRec = pick.getMTM_DISEASE_OneRec("U", MAX_MNG_NO)
            End Using

            ' Complete together with ReturnValue is how the caller learns that a record was added
            ' and which one it is.
            FormReturn = Enum_FormReturn.Complete       '終了理由を変更画面に制御移行
            ReturnValue = datNewDisRec                  '変更画面に渡すデータを入れる

            ' Called only after the result is set, so the caller sees it when the form ends.
            EndProc()
            Return True
        Catch ex As Exception
            Throw
        End Try

    End Function

    ''' <summary>
    ''' 終了処理
    ''' </summary>
    ''' <param name="bCancel">キャンセルフラグ</param>
    ''' <remarks></remarks>
    Public Overrides Sub ClosedProc(ByVal bCancel As Boolean)
        ' True means the form stays open, so the data must stay available.
        If bCancel Then Return '処理中断

        Try
            ' Only the display-item table is disposed; the two records are merely released in
            ' Finally.
            If Me.DataMTM_DISEASE_DIV_DSP_ITM IsNot Nothing Then Me.DataMTM_DISEASE_DIV_DSP_ITM.Dispose()


            ' The base class's close handling runs after this form's own cleanup.
            MyBase.ClosedProc(bCancel)  '親クラスの終了処理を呼び出し
        Catch ex As Exception
            ErrorProc(ex, True)
            Exit Sub
        Finally
            ' Runs even when cleanup raised an error, so the fields are cleared in every path that
            ' gets past the cancel check.
            DataMTM_DISEASE_DIV_DSP_ITM = Nothing
            datNewDisRec = Nothing
            datGetDisRec = Nothing
        End Try
    End Sub

End Class
