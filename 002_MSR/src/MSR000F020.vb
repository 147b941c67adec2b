''' <summary>
''' （説明）検索結果一覧の基底画面
''' </summary>
''' <remarks>
''' 検索プログラムが保存した検索結果 (MTT_SEARCH_RESULT) のうち、サインインしている利用者とその検索番号の行を一覧にする。
''' 一覧の行は派生画面 (MSR100F010 補足項目１、MSR110F010 補足項目２) の getGridData が返す。
''' 列は返したまま並べ、見出しは列名とする。選択 (SELECTED) の列はチェックボックスにする。
''' getGridData の SQL のパラメータは setSearchDbParam が設定する。Ｆ１２で閉じる。
''' </remarks>
Partial Public Class MSR000F020

#Region "メンバー定数"
    ''' <summary>選択の列名</summary>
    Protected Const CST_COL_SELECTED As String = "SELECTED"
#End Region

#Region "プロパティ"
    ''' <summary>検索番号 (MTT_SEARCH_RESULT.SEARCH_NO。起動時に指定する)</summary>
    Public Property SearchNo As Integer
#End Region

#Region "画面初期処理"

    ''' <summary>
    ''' 初期化処理を行います。
    ''' </summary>
    Public Sub New()
        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()
        ' 画面IDは派生画面のクラス名 (ログ・起動状態の画面ID)
        Me.Name = Me.GetType().Name
    End Sub

    ''' <summary>
    ''' 画面ロード処理を行う。
    ''' </summary>
    Private Sub MSR000F020_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        ' The log line records the signed-in user and the search number, so a list that comes up
        ' empty can be traced back to the user and SearchNo that were passed in.
        log(logLevel.DEBUG, "MSR000F020_Load", "検索結果一覧 START 利用者:" & _userID & " 検索番号:" & SearchNo)
        Try
            Me.Text = Me.Name & " 検索結果一覧 (検索番号 " & SearchNo & ")"
            ' Any failure while building the list, including the SQL run by a derived screen's
            ' getGridData, is caught and passed to ErrorProc.
            dispGrid()
        Catch ex As Exception
            Me.ErrorProc(ex, True)
        End Try
    End Sub

#End Region

#Region "描画処理(データグリッド)"

    '------------------------------------------------------------------------
    ' 機能      : データグリッド用データ取得処理
    '
    ' 返り値    : データグリッド用データ
    '
    ' 機能説明  : 派生画面が一覧の行を返す (基底は行なし)
    '------------------------------------------------------------------------
    Protected Overridable Function getGridData() As DataTable
        ' The base screen returns a table with no columns or rows, so opening it directly shows an
        ' empty grid.
        Return New DataTable
    End Function

    ''' <summary>
    ''' 一覧を表示する (getGridData の列のまま。選択の列だけ入力できる)
    ''' </summary>
    Private Sub dispGrid()
        Dim dt As DataTable = getGridData()
        ' The column must be converted before binding, because the grid picks a checkbox column
        ' only when the bound column's type is Boolean.
        setSelectedColumn(dt)
        dgv004MSR000F020.DataSource = dt
        For Each col As DataGridViewColumn In dgv004MSR000F020.Columns
            col.HeaderText = col.DataPropertyName
            ' Every column is read-only except SELECTED, so the user can only tick rows.
            col.ReadOnly = (col.DataPropertyName <> CST_COL_SELECTED)
        Next
        log(logLevel.DEBUG, "dispGrid", "一覧 " & dt.Rows.Count & "件")
    End Sub

    ''' <summary>
    ''' 選択の列を Boolean の列にする (一覧でチェックボックスの列になる)
    ''' </summary>
    ''' <remarks>パラメータの Boolean をそのまま返した列は、データベースによって数値になる。</remarks>
    Private Shared Sub setSelectedColumn(ByVal dt As DataTable)
        ' A table without a SELECTED column, such as the base screen's empty table, is left
        ' untouched.
        If Not dt.Columns.Contains(CST_COL_SELECTED) Then Exit Sub
        Dim colOld As DataColumn = dt.Columns(CST_COL_SELECTED)
        If colOld.DataType Is GetType(Boolean) Then Exit Sub
        ' The new column gets a temporary name because the old SELECTED column still exists and
        ' column names must be unique.
        Dim colNew As DataColumn = dt.Columns.Add(CST_COL_SELECTED & "_", GetType(Boolean))
        For Each dr As DataRow In dt.Rows
            ' DBNull becomes False, and any non-zero number becomes True through CBool, so the
            ' database values 0 and 1 become False and True.
            dr(colNew) = Not IsDBNull(dr(colOld)) AndAlso CBool(dr(colOld))
        Next
        ' Keeping the ordinal preserves the position: if SELECTED was at position 0, the new
        ' column is added at the end and then moved back to position 0.
        Dim intOrdinal As Integer = colOld.Ordinal
        dt.Columns.Remove(colOld)
        colNew.ColumnName = CST_COL_SELECTED
        colNew.SetOrdinal(intOrdinal)
        ' Accepting the changes leaves the rewritten rows unmodified, so the conversion itself
        ' does not count as user edits.
        dt.AcceptChanges()
    End Sub

#End Region

#Region "ＤＢ処理"

    ''' <summary>
    ''' 検索結果一覧の SQL のパラメータを設定する
    ''' </summary>
    ''' <param name="db">DBオブジェクト (SQL を設定した後)</param>
    ''' <param name="pSelected">一覧の行の選択の初期値 (@SELECTED)</param>
    ''' <remarks>
    ''' @CHK_CD_ON/OFF・@CHK_NM_ON/OFF : 有無の列 (*_CHK) のコードと表示 (有・無)
    ''' @FLG_CD_ON・@FLG_NM_ON         : フラグの列 (チェックボックスの値) のオンのコードと表示
    ''' @USER_CD・@SEARCH_NO           : サインインしている利用者と検索番号
    ''' </remarks>
    Protected Sub setSearchDbParam(ByVal db As clsDB, ByVal pSelected As Boolean)
        ' All parameters are declared first, and their values are then set inside the Using block
        ' below.
        db.setParamDa("@SELECTED", 0)
        db.setParamDa("@CHK_CD_ON", 5)
        db.setParamDa("@CHK_NM_ON", 5)
        db.setParamDa("@CHK_CD_OFF", 5)
        db.setParamDa("@CHK_NM_OFF", 5)
        db.setParamDa("@FLG_CD_ON", 0)
        db.setParamDa("@FLG_NM_ON", 5)
        db.setParamDa("@USER_CD", 5)
        db.setParamDa("@SEARCH_NO", 0)

        ' The enum codes are turned into strings so they can be used both as parameter values and
        ' as lookup keys for their display names.
        Dim strChkOn As String = CInt(clsConst.Enum_Chk.eTrue).ToString()
        Dim strChkOff As String = CInt(clsConst.Enum_Chk.eFalse).ToString()
        Dim strFlgOn As String = CInt(clsConst.Enum_CheckBox_Flg.ON).ToString()
        Using dtExist As DataTable = clsConst.getExist(), dtCheck As DataTable = clsConst.getCheckBox(), com As New XSP.clsCom
            db.setValDa("@SELECTED", pSelected, False)
            db.setValDa("@CHK_CD_ON", strChkOn, False)
            ' The display name for the "exists" code is looked up by CHK_CD in the existence
            ' table.
            db.setValDa("@CHK_NM_ON", com.getDtValue(dtExist, "CHK_CD", "CHK_NM", strChkOn), False)
            db.setValDa("@CHK_CD_OFF", strChkOff, False)
            db.setValDa("@CHK_NM_OFF", com.getDtValue(dtExist, "CHK_CD", "CHK_NM", strChkOff), False)
            db.setValDa("@FLG_CD_ON", clsConst.Enum_CheckBox_Flg.ON, False)
            db.setValDa("@FLG_NM_ON", com.getDtValue(dtCheck, "CHK_CD", "CHK_NM", strFlgOn), False)
            ' These two parameters limit the result rows to the signed-in user and this screen's
            ' SearchNo.
            db.setValDa("@USER_CD", _userID, False)
            db.setValDa("@SEARCH_NO", SearchNo, False)
        End Using
    End Sub

#End Region

#Region "キー処理"

    ''' <summary>Ｆ１２キー (閉じる)</summary>
    Public Overrides Function F12KeyProc() As Boolean
        Me.Close()
        Return True
    End Function

    ''' <summary>閉じるボタン</summary>
    Private Sub btn003MSR000F020_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn003MSR000F020.Click
        Try
            ' Closing is wrapped in Try so that any error raised while closing goes to ErrorProc.
            Me.Close()
        Catch ex As Exception
            Me.ErrorProc(ex, True)
        End Try
    End Sub

#End Region

End Class
