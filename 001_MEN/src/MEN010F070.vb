' Shows, for one patient, the state of each lendable item and any lend still out, in two read-only
' grids. On load the lend item master list is read once into parLendItem, and the later steps all
' lean on it: getLendItm and getLend build their SQL from it, getSQLHspCh picks a period join from
' each item's unit code, updPatientTani trims rows for per-patient items, and createCellStyles
' turns each item's colour into a row style. The patient number given to the constructor is the
' only filter on both queries. Load must fill parLendItem, then the two tables and the management
' status master, bind the grids, and only then colour rows and register sort keys. A header click
' on the first grid re-sorts and re-colours it, and closing disposes the tables and drops every
' reference.
Imports System.Drawing.Color
Imports XSP
Imports MRP
Imports XCM.clsCnvLib
Imports XCM.clsConst
Imports XCM
Imports XCM.clsCom
Imports XMS.clsMsgCtlr
Imports XMS.clsSysMst

''' <summary>
''' No path in this form writes data: every query only reads, and both grids are set read-only at
''' load, so there is nothing to confirm or save on close.
''' </summary>
Public Class MEN010F070

    '------------------------------------------------------------------------------------------------------------------------
    '   定数宣言
    '------------------------------------------------------------------------------------------------------------------------
    Private Const C_COL_LI_BYOREKI_NO As String = "c02001MEN010F070"
    ''' <summary>
    ''' This and the column above are the history-number columns of the two grids, whose header text
    ''' is replaced at load; C_COL_MNGSTATUS_RNM names the first-grid cell whose text colour follows
    ''' the management status. These are grid column names, not data field names.
    ''' </summary>
    Private Const C_COL_L_BYOREKI_NO As String = "c02002MEN010F070"
    Private Const C_COL_MNGSTATUS_RNM As String = "c09001MEN010F070"

    '------------------------------------------------------------------------------------------------------------------------
    '   定数宣言　色
    '------------------------------------------------------------------------------------------------------------------------
    Private ReadOnly CR_DEFAULTFORECOLOR As System.Drawing.Color = SystemColors.ControlText

    '------------------------------------------------------------------------------------------------------------------------
    '   変数宣言
    '------------------------------------------------------------------------------------------------------------------------
    Private pdtLendItm As DataTable '貸出物のデータテーブル
    ''' <summary>
    ''' Lends still out for the patient, bound to the second grid: one row per item row whose newest
    ''' lend has no return date.
    ''' </summary>
    Private pdtLend As DataTable '貸出情報のデータテーブル
    ''' <summary>
    ''' The whole management status master, kept for the form's life so each first-grid row can look
    ''' up its status colour by item code plus status code.
    ''' </summary>
    Private pdtMTM_LendItem_MngStatus As DataTable '貸出物 管理状況マスタのデータテーブル

    ''' <summary>
    ''' Helper objects created in Load and set to Nothing in ClosedProc; cliGridSort also holds the
    ''' sort key lists registered by setGridSortCriteria.
    ''' </summary>
    Private cliGridStyle As clsGridStyle
    Private cliMTM_LendItem As clsMTM_LENDITEM
    Private cliMTM_LendItem_MngStatus As clsMTM_LENDITEM_MNGSTATUS
    Private cliCom As XSP.clsCom
    Private cliGridSort As clsGridSort

    ''' <summary>
    ''' Lend item master records (datMTM_LENDITEM), filled once at load. The queries, the
    ''' per-patient trimming and the row colours all read it, so it has to be set before any of them
    ''' runs.
    ''' </summary>
    Private parLendItem As ArrayList
    ''' <summary>
    ''' csRowIndex and csLendItemStyle are parallel lists rebuilt together by createCellStyles: the
    ''' item code at index i in the first owns the style at index i in the second, and getRowIndex
    ''' finds i from a code.
    ''' </summary>
    Private csRowIndex As ArrayList 'データグリッドビュー行スタイル用 
    Private csLendItemStyle As ArrayList 'データグリッドビュー行スタイル


    ''' <summary>
    ''' 患者別貸出管理データ引渡し
    ''' </summary>
    ''' <param name="pPatientNo">患者番号</param>
    Public Sub New(ByVal pPatientNo As String)
        ' Only stores the patient number; no data is read here, all queries wait for the Load
        ' event.
        MyBase.New()

        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()

        '患者番号設定 初期処理でPatientNoに設定が行われる
        PatientNo = pPatientNo

    End Sub

    ''' <summary>
    ''' フォームが開く前のイベント
    ''' </summary>
    Private Sub MEN010F070_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Order matters in this handler: parLendItem is needed by getLendItm, getLend and
        ' updPatientTani; the status master must be loaded before setGridStyle reads it; and
        ' setGridStyle runs only after both DataSource assignments because it walks the bound
        ' rows. Nothing is done in the designer or when LoadError is already set.
        If Me.DesignMode OrElse LoadError Then
            Exit Sub
        End If

        log(clsSysMst.logLevel.INFO, "MEN010F070_Load", "フォームが開く時のイベント")

        ' Any exception from the helpers, the query builders (which all rethrow) or the styling
        ' ends in the Catch below, which reports it and ends the load the same way an empty master
        ' does.
        Try
            ' ''初期処理
            cliGridStyle = New clsGridStyle
            cliMTM_LendItem = New clsMTM_LENDITEM
            cliMTM_LendItem_MngStatus = New clsMTM_LENDITEM_MNGSTATUS
            cliCom = New XSP.clsCom
            cliGridSort = New clsGridSort

            ' Both lists stay empty until setGridStyle calls createCellStyles to fill them.
            csRowIndex = New ArrayList '行スタイルインデックス
            csLendItemStyle = New ArrayList '行スタイル

            '' データグリッドビュー初期設定
            dgv001MEN010F070.ReadOnly = True
            ' With AutoGenerateColumns off only the columns defined on the grid appear; query
            ' fields without a column stay in the bound table, where getRowData and the sort keys
            ' still reach them.
            dgv001MEN010F070.AutoGenerateColumns = False
            cliGridStyle.setGridHeight(dgv001MEN010F070)
            dgv002MEN010F070.ReadOnly = True
            dgv002MEN010F070.AutoGenerateColumns = False
            cliGridStyle.setGridHeight(dgv002MEN010F070)

            ''環境設定　表示
            Dim conHspSrc As String = clsSysMst.ctlEnvData.getEnv(datEnv.Enum_ENV.ConHspSrc)
            ' One environment value is the header of both history-number columns, so the caption
            ' follows configuration.
            dgv001MEN010F070.Columns(C_COL_LI_BYOREKI_NO).HeaderText = conHspSrc
            dgv002MEN010F070.Columns(C_COL_L_BYOREKI_NO).HeaderText = conHspSrc

            ''貸出物情報取得
            parLendItem = cliMTM_LendItem.getAll()
            ' Every query branch is chosen from this list, so an empty or missing master leaves
            ' nothing to build; the load is ended here with message E0009 before any query runs.
            If parLendItem Is Nothing OrElse parLendItem.Count <= 0 Then
                showMsg("E0009", New String() {"貸出物マスタ", "マスタ保守", Nothing})
                EndProc4Load()
                Exit Sub
            End If

            ''貸出物情報取得
            pdtLendItm = getLendItm()

            '貸出物 管理状況マスタのデータを取得する。
            pdtMTM_LendItem_MngStatus = cliMTM_LendItem_MngStatus.getAll

            ''データテーブル情報を編集する。（患者単位のデータを１件にする。）
            pdtLendItm = updPatientTani(pdtLendItm)

            ''グリッドにセット
            dgv001MEN010F070.DataSource = pdtLendItm

            ''貸出情報取得
            pdtLend = getLend()

            ''データテーブル情報を編集する。（患者単位のデータを１件にする。）
            pdtLend = updPatientTani(pdtLend)

            ''グリッドにセット
            dgv002MEN010F070.DataSource = pdtLend

            ''グリッドの書式設定
            setGridStyle()

            '' データグリッドソート条件設定を行う
            setGridSortCriteria()

        Catch ex As Exception
            ' Partly loaded fields stay as they were set; ClosedProc later checks each table for
            ' Nothing before disposing it.
            ErrorProc(ex, True)
            EndProc4Load()
            Exit Sub
        End Try


    End Sub

    ''' <summary>
    ''' フォームが閉じる前のイベント
    ''' </summary>
    Private Sub MEN010F070_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing

        log(clsSysMst.logLevel.INFO, "MEN010F070_FormClosing", "フォームが閉じる時のイベント")
        Try
            ' ClosedProc in the Finally is reached on every path, including this early Exit Sub,
            ' and receives e.Cancel; when the close is already cancelled it returns at once
            ' without cleanup.
            If LoadError OrElse e.Cancel Then
                Exit Sub
            End If
        Catch ex As Exception
            ' A failure here marks the close as cancelled, so the form stays open and ClosedProc
            ' skips its cleanup.
            e.Cancel = True
            ErrorProc(ex, True)
        Finally
            ClosedProc(e.Cancel)
        End Try

    End Sub

    ''' <summary>データグリッドのソートを行う</summary>
    Private Sub dgv001MEN010F070_ColumnHeaderMouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles dgv001MEN010F070.ColumnHeaderMouseClick

        ' Only the first grid is handled. The column's DataPropertyName is passed to SortRow and
        ' has to match a name registered in setGridSortCriteria.
        log(clsSysMst.logLevel.INFO, "dgv001MEN010F070_ColumnHeaderMouseClick", "カラムヘッダークリックイベント")

        ''カーソル表示
        Try
            ''データグリッドソート処理
            Try

                '件数ゼロ件の場合は処理を行わない
                If DirectCast(sender, DataGridView).Rows.Count <= 0 Then
                    ' An empty grid has nothing to order; the outer Finally still resets the
                    ' cursor on this exit.
                    Exit Sub
                End If

                '列情報を調査し、ソート方法がプログラマチックでない場合は処理を行わない
                If DirectCast(sender, DataGridView).Columns(e.ColumnIndex).SortMode <> DataGridViewColumnSortMode.Programmatic Then
                    ' Columns not set to Programmatic sort mode are left alone, so a column is
                    ' kept out of sorting by its SortMode in the designer.
                    Exit Sub
                End If

                ' The wait cursor is set only after both checks pass; the outer Finally returns it
                ' to the default on every exit, errors included.
                Me.Cursor = Cursors.WaitCursor

                '列情報に格納されているData Property Nameを元にソート方法を設定する
                cliGridSort.SortRow(DirectCast(sender, DataGridView), DirectCast(sender, DataGridView).Columns(e.ColumnIndex).DataPropertyName, e.ColumnIndex)

                '' グリッドの書式設定
                setGridStyle()

            Catch ex As Exception
                ' A sort or styling failure is reported here and not rethrown, so the form stays
                ' open.
                ErrorProc(ex, True)
            End Try
        Finally
            Me.Cursor = Cursors.Default

        End Try
    End Sub

    ''' <summary>
    ''' 貸出物情報取得処理
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function getLendItm() As DataTable

        ' Returns one row per lend item per period for the patient. MTI_LENDITM keeps the five
        ' items side by side in prefixed columns (RECORD_, SUMMARY_, OTHER1_ to OTHER3_); each
        ' UNION ALL branch turns one prefix into common column names, tags it with its item code
        ' and joins its period data by the item's unit. Example: one MTI_LENDITM row holding both
        ' record and summary data gives two result rows, one with the Record code and one with the
        ' Summary code. The outer query adds names from the department, staff and item masters.
        log(clsSysMst.logLevel.DEBUG, "getLendItm", "貸出物情報取得処理")

        Try

            ' Assigning the function name gives execQueryDa a table to fill, and that table is
            ' what the function returns.
            getLendItm = New DataTable

            ' The clsDB object is disposed by Using whether the query finishes or throws.
            Using db As New clsDB(clsSysMst.ctlConfigData)
                With db

                    ' True until the first branch is written; later branches prefix UNION ALL only
                    ' when it is False, so the derived table never starts with one.
                    Dim bIsFirst As Boolean = True
                    Dim sql As String
                    '---　SQL文作成　（貸出物レコード情報）----
                    sql = "SELECT "
                    sql += " LI.PATIENT_NO, "
                    ' HISTORY_NO is display text built from two numbers, e.g. admission history 3
                    ' and department history 2 give '3 - 2'.
                    sql += " CONVERT(varchar, LI.HSP_HISTORY_NO) + ' - ' + CONVERT(varchar, LI.CH_NO) AS HISTORY_NO, "
                    sql += " LI.BYOREKI_NO, "
                    sql += " LI.DEPT_CD, "
                    sql += " DEP.DEPT_RNM, "
                    sql += " LI.START_DT, "
                    sql += " LI.END_DT, "
                    sql += " LI.DOCTOR_CD, "
                    sql += " STF.STAFF_NM AS DOCTOR_NM, "
                    sql += " LI.RECEIPT_DT, "
                    sql += " LI.LENDITEM_CD, "
                    sql += " LIM.LENDITEM_RNM, "
                    sql += " LI.MNGSTATUS_CD, "
                    ' Status names come from LIMS, joined on both item code and status code, so
                    ' the same status code can have a different name for each item.
                    sql += " LIMS.MNGSTATUS1_RNM, "
                    sql += " LI.ARG_STATUS_CD, "
                    sql += " LIAS.ARG_STATUS_RNM, "
                    sql += " LI.KEEPLCT_CD, "
                    sql += " LIKL.KEEPLCT_RNM, "
                    sql += " SUMMARY_MAKER_CD, "
                    ' STF and STFS are two aliases of the same XTM_STAFF table, one resolving the
                    ' doctor code and one the summary maker code.
                    sql += " STFS.STAFF_NM AS SUMMARY_MAKER_NM, "
                    sql += " LI.SUMMARY_APPROVAL_DT, "

                    ' The numeric history numbers are carried next to the HISTORY_NO text for the
                    ' ORDER BY and for the grid sort keys.
                    sql += " LI.HSP_HISTORY_NO, "
                    sql += " LI.CH_NO "

                    ' Derived table LI: one SELECT per defined item, each with the same sixteen
                    ' columns in the same order, as UNION ALL requires; an item that lacks a field
                    ' fills it with ''. A new column has to be added at the same position in every
                    ' branch here and in getLend.
                    sql += "FROM ("

                    '【診療録】
                    Dim lrecLendItem As datMTM_LENDITEM = cliMTM_LendItem.getLendItem_Rec(parLendItem, Enum_Lenditem.Record)
                    ' The Record branch is written only when the master record returned for
                    ' Enum_Lenditem.Record has a name; otherwise the item is left out of the
                    ' result entirely.
                    If Not String.IsNullOrEmpty(lrecLendItem.LENDITEM_NM) Then
                        sql += "SELECT "
                        sql += " LIS.PATIENT_NO, "
                        sql += " LIS.HSP_HISTORY_NO, "
                        sql += " LIS.CH_NO, "
                        sql += " @LENDITEM_CD1 AS LENDITEM_CD, "
                        ' Dates become text in style 111 (year/month/day, fixed width) and NULL
                        ' becomes '', so every date column is a string whose text order equals
                        ' date order.
                        sql += " CASE WHEN RECORD_RECEIPT_DT IS NULL "
                        sql += "  THEN '' "
                        sql += "  ELSE CONVERT(varchar, RECORD_RECEIPT_DT, 111) "
                        sql += " END AS RECEIPT_DT, "
                        sql += " RECORD_MNGSTATUS_CD AS MNGSTATUS_CD, "
                        sql += " RECORD_KEEPLCT_CD AS KEEPLCT_CD, "
                        ' Only the Record branch carries ARG_STATUS_CD and RECIPIENT_CD values;
                        ' the other branches return '' for both.
                        sql += " RECORD_ARG_STATUS_CD AS ARG_STATUS_CD, "
                        sql += " RECORD_RECIPIENT_CD AS RECIPIENT_CD, "
                        sql += " '' AS SUMMARY_MAKER_CD, "
                        sql += " '' AS SUMMARY_APPROVAL_DT, "
                        sql += " TR.BYOREKI_NO, "
                        sql += " TR.DEPT_CD, "
                        sql += " CASE WHEN TR.START_DT IS NULL "
                        sql += "  THEN '' "
                        sql += "  ELSE CONVERT(varchar, TR.START_DT, 111) "
                        sql += " END AS START_DT, "
                        sql += " CASE WHEN TR.END_DT IS NULL "
                        sql += "  THEN '' "
                        sql += "  ELSE CONVERT(varchar, TR.END_DT, 111) "
                        sql += " END AS END_DT, "
                        sql += " TR.DOCTOR_CD "
                        sql += "FROM MTI_LENDITM LIS"
                        ' getSQLHspCh appends the join to period data and the WHERE that keeps
                        ' only item rows stored at this item's unit, chosen from its UNIT_CD.
                        sql += getSQLHspCh(Enum_Lenditem.Record)
                        bIsFirst = False
                    End If
                    '【サマリ】
                    lrecLendItem = cliMTM_LendItem.getLendItem_Rec(parLendItem, Enum_Lenditem.Summary)
                    If Not String.IsNullOrEmpty(lrecLendItem.LENDITEM_NM) Then
                        If Not bIsFirst Then
                            sql += " UNION ALL "
                        End If
                        sql += "SELECT "
                        sql += " LIS.PATIENT_NO, "
                        sql += " LIS.HSP_HISTORY_NO, "
                        sql += " LIS.CH_NO, "
                        sql += " @LENDITEM_CD2 AS LENDITEM_CD, "
                        sql += " CASE WHEN SUMMARY_RECEIPT_DT IS NULL "
                        sql += "  THEN '' "
                        sql += "  ELSE CONVERT(varchar, SUMMARY_RECEIPT_DT, 111) "
                        sql += " END AS RECEIPT_DT, "
                        sql += " SUMMARY_MNGSTATUS_CD AS MNGSTATUS_CD, "
                        sql += " SUMMARY_KEEPLCT_CD AS KEEPLCT_CD, "
                        sql += " '' AS ARG_STATUS_CD, "
                        sql += " '' AS RECIPIENT_CD, "
                        ' Only the Summary branch supplies a maker code and approval date; the
                        ' outer query resolves the maker code through STFS to SUMMARY_MAKER_NM.
                        sql += " SUMMARY_MAKER_CD, "
                        sql += " CASE WHEN SUMMARY_APPROVAL_DT IS NULL "
                        sql += "  THEN '' "
                        sql += "  ELSE CONVERT(varchar, SUMMARY_APPROVAL_DT, 111)  "
                        sql += " END AS SUMMARY_APPROVAL_DT, "
                        sql += " TR.BYOREKI_NO, "
                        sql += " TR.DEPT_CD, "
                        sql += " CASE WHEN TR.START_DT IS NULL "
                        sql += "  THEN '' "
                        sql += "  ELSE CONVERT(varchar, TR.START_DT, 111) "
                        sql += " END AS START_DT, "
                        sql += " CASE WHEN TR.END_DT IS NULL "
                        sql += "  THEN '' "
                        sql += "  ELSE CONVERT(varchar, TR.END_DT, 111) "
                        sql += " END AS END_DT, "
                        sql += " TR.DOCTOR_CD "
                        sql += " FROM MTI_LENDITM LIS"
                        sql += getSQLHspCh(Enum_Lenditem.Summary)
                        bIsFirst = False
                    End If
                    '【その他１】
                    lrecLendItem = cliMTM_LendItem.getLendItem_Rec(parLendItem, Enum_Lenditem.Other1)
                    If Not String.IsNullOrEmpty(lrecLendItem.LENDITEM_NM) Then
                        If Not bIsFirst Then
                            sql += " UNION ALL "
                        End If
                        sql += "SELECT "
                        sql += " LIS.PATIENT_NO, "
                        sql += " LIS.HSP_HISTORY_NO, "
                        sql += " LIS.CH_NO, "
                        ' Other1 to Other3 carry only receipt date, status and keep location;
                        ' every item-specific column is ''.
                        sql += " @LENDITEM_CD3 AS LENDITEM_CD, "
                        sql += " CASE WHEN OTHER1_RECEIPT_DT IS NULL "
                        sql += "  THEN '' "
                        sql += "  ELSE CONVERT(varchar, OTHER1_RECEIPT_DT, 111) "
                        sql += " END AS RECEIPT_DT, "
                        sql += " OTHER1_MNGSTATUS_CD AS MNGSTATUS_CD, "
                        sql += " OTHER1_KEEPLCT_CD AS KEEPLCT_CD, "
                        sql += " '' AS ARG_STATUS_CD, "
                        sql += " '' AS RECIPIENT_CD, "
                        sql += " '' AS SUMMARY_MAKER_CD, "
                        sql += " '' AS SUMMARY_APPROVAL_DT, "
                        sql += " TR.BYOREKI_NO, "
                        sql += " TR.DEPT_CD, "
                        sql += " CASE WHEN TR.START_DT IS NULL "
                        sql += "  THEN '' "
                        sql += "  ELSE CONVERT(varchar, TR.START_DT, 111) "
                        sql += " END AS START_DT, "
                        sql += " CASE WHEN TR.END_DT IS NULL "
                        sql += "  THEN '' "
                        sql += "  ELSE CONVERT(varchar, TR.END_DT, 111) "
                        sql += " END AS END_DT, "
                        sql += " TR.DOCTOR_CD "
                        sql += "FROM MTI_LENDITM LIS"
                        sql += getSQLHspCh(Enum_Lenditem.Other1)
                        bIsFirst = False
                    End If
                    '【その他２】
                    lrecLendItem = cliMTM_LendItem.getLendItem_Rec(parLendItem, Enum_Lenditem.Other2)
                    If Not String.IsNullOrEmpty(lrecLendItem.LENDITEM_NM) Then
                        If Not bIsFirst Then
                            sql += " UNION ALL "
                        End If
                        sql += "SELECT "
                        sql += " LIS.PATIENT_NO, "
                        sql += " LIS.HSP_HISTORY_NO, "
                        sql += " LIS.CH_NO, "
                        sql += " @LENDITEM_CD4 AS LENDITEM_CD, "
                        sql += " CASE WHEN OTHER2_RECEIPT_DT IS NULL "
                        sql += "  THEN '' "
                        sql += "  ELSE CONVERT(varchar, OTHER2_RECEIPT_DT, 111) "
                        sql += " END AS RECEIPT_DT, "
                        sql += " OTHER2_MNGSTATUS_CD AS MNGSTATUS_CD, "
                        sql += " OTHER2_KEEPLCT_CD AS KEEPLCT_CD, "
                        sql += " '' AS ARG_STATUS_CD, "
                        sql += " '' AS RECIPIENT_CD, "
                        sql += " '' AS SUMMARY_MAKER_CD, "
                        sql += " '' AS SUMMARY_APPROVAL_DT, "
                        sql += " TR.BYOREKI_NO, "
                        sql += " TR.DEPT_CD, "
                        sql += " CASE WHEN TR.START_DT IS NULL "
                        sql += "  THEN '' "
                        sql += "  ELSE CONVERT(varchar, TR.START_DT, 111) "
                        sql += " END AS START_DT, "
                        sql += " CASE WHEN TR.END_DT IS NULL "
                        sql += "  THEN '' "
                        sql += "  ELSE CONVERT(varchar, TR.END_DT, 111) "
                        sql += " END AS END_DT, "
                        sql += " TR.DOCTOR_CD "
                        sql += "FROM MTI_LENDITM LIS"
                        sql += getSQLHspCh(Enum_Lenditem.Other2)
                        bIsFirst = False
                    End If
                    '【その他３】
                    lrecLendItem = cliMTM_LendItem.getLendItem_Rec(parLendItem, Enum_Lenditem.Other3)
                    If Not String.IsNullOrEmpty(lrecLendItem.LENDITEM_NM) Then
                        If Not bIsFirst Then
                            sql += " UNION ALL "
                        End If
                        sql += "SELECT "
                        sql += " LIS.PATIENT_NO, "
                        sql += " LIS.HSP_HISTORY_NO, "
                        sql += " LIS.CH_NO, "
                        sql += " @LENDITEM_CD5 AS LENDITEM_CD, "
                        sql += " CASE WHEN OTHER3_RECEIPT_DT IS NULL "
                        sql += "  THEN '' "
                        sql += "  ELSE CONVERT(varchar, OTHER3_RECEIPT_DT, 111) "
                        sql += " END AS RECEIPT_DT, "
                        sql += " OTHER3_MNGSTATUS_CD AS MNGSTATUS_CD, "
                        sql += " OTHER3_KEEPLCT_CD AS KEEPLCT_CD, "
                        sql += " '' AS ARG_STATUS_CD, "
                        sql += " '' AS RECIPIENT_CD, "
                        sql += " '' AS SUMMARY_MAKER_CD, "
                        sql += " '' AS SUMMARY_APPROVAL_DT, "
                        sql += " TR.BYOREKI_NO, "
                        sql += " TR.DEPT_CD, "
                        sql += " CASE WHEN TR.START_DT IS NULL "
                        sql += "  THEN '' "
                        sql += "  ELSE CONVERT(varchar, TR.START_DT, 111) "
                        sql += " END AS START_DT, "
                        sql += " CASE WHEN TR.END_DT IS NULL "
                        sql += "  THEN '' "
                        sql += "  ELSE CONVERT(varchar, TR.END_DT, 111) "
                        sql += " END AS END_DT, "
                        sql += " TR.DOCTOR_CD "
                        sql += "FROM MTI_LENDITM LIS"
                        sql += getSQLHspCh(Enum_Lenditem.Other3)
                        bIsFirst = False
                    End If

                    ' The derived table must keep the alias LI, since the outer SELECT, joins,
                    ' WHERE and ORDER BY all refer to it.
                    sql += " ) LI"

                    ' All master joins are LEFT, so an item row with an unknown code still appears
                    ' with an empty name. Status, ARG_STATUS and keep location are matched on item
                    ' code plus their own code. Rows come newest admission history first, then by
                    ' item code, then newest department history; updPatientTani later keeps the
                    ' first row it meets for each per-patient item.
                    sql += " LEFT JOIN MTM_DEPT DEP " _
                         & " ON " _
                         & " LI.DEPT_CD = DEP.DEPT_CD" _
                         & " LEFT JOIN XTM_STAFF STF" _
                         & "  ON " _
                         & " LI.DOCTOR_CD = STF.STAFF_CD" _
                         & " LEFT JOIN XTM_STAFF STFS" _
                         & "  ON " _
                         & " LI.SUMMARY_MAKER_CD = STFS.STAFF_CD" _
                         & " LEFT JOIN MTM_LENDITEM LIM" _
                         & "  ON " _
                         & " LI.LENDITEM_CD = LIM.LENDITEM_CD" _
                         & " LEFT JOIN MTM_LENDITEM_MNGSTATUS LIMS" _
                         & "  ON " _
                         & " LI.LENDITEM_CD = LIMS.LENDITEM_CD" _
                         & "  AND LI.MNGSTATUS_CD = LIMS.MNGSTATUS_CD" _
                         & " LEFT JOIN MTM_LENDITEM_ARG_STATUS LIAS" _
                         & "  ON " _
                         & " LI.LENDITEM_CD = LIAS.LENDITEM_CD" _
                         & "  AND LI.ARG_STATUS_CD = LIAS.ARG_STATUS_CD" _
                         & " LEFT JOIN MTM_LENDITEM_KEEPLCT LIKL" _
                         & "  ON " _
                         & " LI.LENDITEM_CD = LIKL.LENDITEM_CD" _
                         & "  AND LI.KEEPLCT_CD = LIKL.KEEPLCT_CD" _
                         & " WHERE LI.PATIENT_NO = @PATIENT_NO" _
                         & " ORDER BY LI.HSP_HISTORY_NO DESC, LI.LENDITEM_CD, LI.CH_NO DESC"

                    ' All six parameters are bound every time, even when a branch was skipped and
                    ' its @LENDITEM_CDn is not in the text. Each code parameter receives an
                    ' Enum_Lenditem value, which becomes LENDITEM_CD on that branch's rows and is
                    ' what the master name joins match on.
                    .setSQLDa(sql)

                    ' SQLパラメータ設定
                    .setParamDa("@PATIENT_NO", 5)

                    ' パラメータ値設定
                    .setValDa("@PATIENT_NO", PatientNo)

                    ' SQLパラメータ設定
                    .setParamDa("@LENDITEM_CD1", 5)

                    ' パラメータ値設定
                    .setValDa("@LENDITEM_CD1", Enum_Lenditem.Record)

                    ' SQLパラメータ設定
                    .setParamDa("@LENDITEM_CD2", 5)

                    ' パラメータ値設定
                    .setValDa("@LENDITEM_CD2", Enum_Lenditem.Summary)

                    ' SQLパラメータ設定
                    .setParamDa("@LENDITEM_CD3", 5)

                    ' パラメータ値設定
                    .setValDa("@LENDITEM_CD3", Enum_Lenditem.Other1)

                    ' SQLパラメータ設定
                    .setParamDa("@LENDITEM_CD4", 5)

                    ' パラメータ値設定
                    .setValDa("@LENDITEM_CD4", Enum_Lenditem.Other2)

                    ' SQLパラメータ設定
                    .setParamDa("@LENDITEM_CD5", 5)

                    ' パラメータ値設定
                    .setValDa("@LENDITEM_CD5", Enum_Lenditem.Other3)

                    ''' 取得した患者の入院(開始)日降順に取得
                    .execQueryDa(getLendItm)

                End With
            End Using

        Catch ex As Exception
            ' Rethrown unchanged so the caller's Catch in Load reports it.
            Throw
        End Try

    End Function

    ''' <summary>
    ''' 貸出情報取得処理
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function getLend() As DataTable

        ' Returns the current lend for each of the patient's item rows that is still out. It
        ' rebuilds the same per-item derived table as getLendItm, joins it to MTI_LEND on patient,
        ' both history numbers and item code, and keeps only the lend with the highest
        ' LENDSERIAL_NO for that key. Because BACK_DT is tested on that latest lend only, an item
        ' lent as serials 1, 2 and 3 where serial 3 has a return date gives no row, even if serial
        ' 1 has none.
        log(clsSysMst.logLevel.DEBUG, "getLend", "貸出情報取得処理")

        Try

            getLend = New DataTable

            ' The clsDB object is disposed by Using whether the query finishes or throws.
            Using db As New clsDB(clsSysMst.ctlConfigData)
                With db

                    Dim bIsFirst As Boolean = True
                    Dim sql As String
                    '---　SQL文作成　（貸出情報）----
                    sql = "SELECT "
                    sql += " LI.PATIENT_NO, "
                    sql += " L.SLIP_CD, "
                    ' Same '3 - 2' style display text as in getLendItm; dates below are style 111
                    ' text with NULL as ''.
                    sql += " CONVERT(varchar, LI.HSP_HISTORY_NO) + ' - ' + CONVERT(varchar, LI.CH_NO) AS HISTORY_NO, "
                    sql += " LI.BYOREKI_NO, "
                    sql += " LI.LENDITEM_CD, "
                    sql += " LIM.LENDITEM_RNM, "
                    sql += " L.LENDAIM_CD, "
                    sql += " LA.LENDAIM_RNM, "
                    sql += " L.LCT_CD, "
                    sql += " LIL.LCT_RNM, "
                    sql += " CASE WHEN L.ISSUE_DT IS NULL "
                    sql += "  THEN '' "
                    sql += "  ELSE CONVERT(varchar, L.ISSUE_DT, 111) "
                    sql += " END AS ISSUE_DT, "
                    sql += " CASE WHEN L.EXPECTBACK_DT IS NULL "
                    sql += "  THEN '' "
                    sql += "  ELSE CONVERT(varchar, L.EXPECTBACK_DT, 111) "
                    sql += " END AS EXPECTBACK_DT, "
                    sql += " CASE WHEN L.URGEDBACK_DT IS NULL "
                    sql += "  THEN '' "
                    sql += "  ELSE CONVERT(varchar, L.URGEDBACK_DT, 111) "
                    sql += " END AS URGEDBACK_DT, "
                    ' BORROWER_DIV is resolved to a name through the staff-division master, while
                    ' BORROWER_CD and BORROWER_NM are shown as stored on the lend row.
                    sql += " L.BORROWER_DIV, "
                    sql += " STD.STAFFDIV_RNM AS BORROWER_DIV_RNM, "
                    sql += " L.BORROWER_CD, "
                    sql += " L.BORROWER_NM "

                    ' This derived table matches the one in getLendItm column for column, but the
                    ' outer query here only reads PATIENT_NO, HSP_HISTORY_NO, CH_NO, LENDITEM_CD
                    ' and BYOREKI_NO from it.
                    sql += "FROM ("

                    '【診療録】
                    Dim lrecLendItem As datMTM_LENDITEM = cliMTM_LendItem.getLendItem_Rec(parLendItem, Enum_Lenditem.Record)
                    If Not String.IsNullOrEmpty(lrecLendItem.LENDITEM_NM) Then
                    sql += "SELECT "
                    sql += " LIS.PATIENT_NO, "
                    sql += " LIS.HSP_HISTORY_NO, "
                    sql += " LIS.CH_NO, "
                    sql += " @LENDITEM_CD1 AS LENDITEM_CD, "
                    sql += " CASE WHEN RECORD_RECEIPT_DT IS NULL "
                    sql += "  THEN '' "
                    sql += "  ELSE CONVERT(varchar, RECORD_RECEIPT_DT, 111) "
                    sql += " END AS RECEIPT_DT, "
                    sql += " RECORD_MNGSTATUS_CD AS MNGSTATUS_CD, "
                    sql += " RECORD_KEEPLCT_CD AS KEEPLCT_CD, "
                    sql += " RECORD_ARG_STATUS_CD AS ARG_STATUS_CD, "
                    sql += " RECORD_RECIPIENT_CD AS RECIPIENT_CD, "
                    sql += " '' AS SUMMARY_MAKER_CD, "
                    sql += " '' AS SUMMARY_APPROVAL_DT, "
                    sql += " TR.BYOREKI_NO, "
                    sql += " TR.DEPT_CD, "
                    sql += " CASE WHEN TR.START_DT IS NULL "
                    sql += "  THEN '' "
                    sql += "  ELSE CONVERT(varchar, TR.START_DT, 111) "
                    sql += " END AS START_DT, "
                    sql += " CASE WHEN TR.END_DT IS NULL "
                    sql += "  THEN '' "
                    sql += "  ELSE CONVERT(varchar, TR.END_DT, 111) "
                    sql += " END AS END_DT, "
                    sql += " TR.DOCTOR_CD "
                    sql += "FROM MTI_LENDITM LIS"
                    sql += getSQLHspCh(Enum_Lenditem.Record)
                    ' As in getLendItm, a branch is added only when the master defines the item,
                    ' and every branch after the first is joined with UNION ALL.
                    bIsFirst = False
                    End If
                    '【サマリ】
                    lrecLendItem = cliMTM_LendItem.getLendItem_Rec(parLendItem, Enum_Lenditem.Summary)
                    If Not String.IsNullOrEmpty(lrecLendItem.LENDITEM_NM) Then
                    If Not bIsFirst Then
                        sql += " UNION ALL "
                    End If
                    sql += "SELECT "
                    sql += " LIS.PATIENT_NO, "
                    sql += " LIS.HSP_HISTORY_NO, "
                    sql += " LIS.CH_NO, "
                    sql += " @LENDITEM_CD2 AS LENDITEM_CD, "
                    sql += " CASE WHEN SUMMARY_RECEIPT_DT IS NULL "
                    sql += "  THEN '' "
                    sql += "  ELSE CONVERT(varchar, SUMMARY_RECEIPT_DT, 111) "
                    sql += " END AS RECEIPT_DT, "
                    sql += " SUMMARY_MNGSTATUS_CD AS MNGSTATUS_CD, "
                    sql += " SUMMARY_KEEPLCT_CD AS KEEPLCT_CD, "
                    sql += " '' AS ARG_STATUS_CD, "
                    sql += " '' AS RECIPIENT_CD, "
                    sql += " SUMMARY_MAKER_CD, "
                    sql += " CASE WHEN SUMMARY_APPROVAL_DT IS NULL "
                    sql += "  THEN '' "
                    sql += "  ELSE CONVERT(varchar, SUMMARY_APPROVAL_DT, 111)  "
                    sql += " END AS SUMMARY_APPROVAL_DT, "
                    sql += " TR.BYOREKI_NO, "
                    sql += " TR.DEPT_CD, "
                    sql += " CASE WHEN TR.START_DT IS NULL "
                    sql += "  THEN '' "
                    sql += "  ELSE CONVERT(varchar, TR.START_DT, 111) "
                    sql += " END AS START_DT, "
                    sql += " CASE WHEN TR.END_DT IS NULL "
                    sql += "  THEN '' "
                    sql += "  ELSE CONVERT(varchar, TR.END_DT, 111) "
                    sql += " END AS END_DT, "
                    sql += " TR.DOCTOR_CD "
                    sql += " FROM MTI_LENDITM LIS"
                    sql += getSQLHspCh(Enum_Lenditem.Summary)
                    bIsFirst = False
                    End If
                    '【その他１】
                    lrecLendItem = cliMTM_LendItem.getLendItem_Rec(parLendItem, Enum_Lenditem.Other1)
                    If Not String.IsNullOrEmpty(lrecLendItem.LENDITEM_NM) Then
                    If Not bIsFirst Then
                        sql += " UNION ALL "
                    End If
                    sql += "SELECT "
                    sql += " LIS.PATIENT_NO, "
                    sql += " LIS.HSP_HISTORY_NO, "
                    sql += " LIS.CH_NO, "
                    sql += " @LENDITEM_CD3 AS LENDITEM_CD, "
                    sql += " CASE WHEN OTHER1_RECEIPT_DT IS NULL "
                    sql += "  THEN '' "
                    sql += "  ELSE CONVERT(varchar, OTHER1_RECEIPT_DT, 111) "
                    sql += " END AS RECEIPT_DT, "
                    sql += " OTHER1_MNGSTATUS_CD AS MNGSTATUS_CD, "
                    sql += " OTHER1_KEEPLCT_CD AS KEEPLCT_CD, "
                    sql += " '' AS ARG_STATUS_CD, "
                    sql += " '' AS RECIPIENT_CD, "
                    sql += " '' AS SUMMARY_MAKER_CD, "
                    sql += " '' AS SUMMARY_APPROVAL_DT, "
                    sql += " TR.BYOREKI_NO, "
                    sql += " TR.DEPT_CD, "
                    sql += " CASE WHEN TR.START_DT IS NULL "
                    sql += "  THEN '' "
                    sql += "  ELSE CONVERT(varchar, TR.START_DT, 111) "
                    sql += " END AS START_DT, "
                    sql += " CASE WHEN TR.END_DT IS NULL "
                    sql += "  THEN '' "
                    sql += "  ELSE CONVERT(varchar, TR.END_DT, 111) "
                    sql += " END AS END_DT, "
                    sql += " TR.DOCTOR_CD "
                    sql += "FROM MTI_LENDITM LIS"
                    sql += getSQLHspCh(Enum_Lenditem.Other1)
                    bIsFirst = False
                    End If
                    '【その他２】
                    lrecLendItem = cliMTM_LendItem.getLendItem_Rec(parLendItem, Enum_Lenditem.Other2)
                    If Not String.IsNullOrEmpty(lrecLendItem.LENDITEM_NM) Then
                    If Not bIsFirst Then
                        sql += " UNION ALL "
                    End If
                    sql += "SELECT "
                    sql += " LIS.PATIENT_NO, "
                    sql += " LIS.HSP_HISTORY_NO, "
                    sql += " LIS.CH_NO, "
                    sql += " @LENDITEM_CD4 AS LENDITEM_CD, "
                    sql += " CASE WHEN OTHER2_RECEIPT_DT IS NULL "
                    sql += "  THEN '' "
                    sql += "  ELSE CONVERT(varchar, OTHER2_RECEIPT_DT, 111) "
                    sql += " END AS RECEIPT_DT, "
                    sql += " OTHER2_MNGSTATUS_CD AS MNGSTATUS_CD, "
                    sql += " OTHER2_KEEPLCT_CD AS KEEPLCT_CD, "
                    sql += " '' AS ARG_STATUS_CD, "
                    sql += " '' AS RECIPIENT_CD, "
                    sql += " '' AS SUMMARY_MAKER_CD, "
                    sql += " '' AS SUMMARY_APPROVAL_DT, "
                    sql += " TR.BYOREKI_NO, "
                    sql += " TR.DEPT_CD, "
                    sql += " CASE WHEN TR.START_DT IS NULL "
                    sql += "  THEN '' "
                    sql += "  ELSE CONVERT(varchar, TR.START_DT, 111) "
                    sql += " END AS START_DT, "
                    sql += " CASE WHEN TR.END_DT IS NULL "
                    sql += "  THEN '' "
                    sql += "  ELSE CONVERT(varchar, TR.END_DT, 111) "
                    sql += " END AS END_DT, "
                    sql += " TR.DOCTOR_CD "
                    sql += "FROM MTI_LENDITM LIS"
                    sql += getSQLHspCh(Enum_Lenditem.Other2)
                    bIsFirst = False
                    End If
                    '【その他３】
                    lrecLendItem = cliMTM_LendItem.getLendItem_Rec(parLendItem, Enum_Lenditem.Other3)
                    If Not String.IsNullOrEmpty(lrecLendItem.LENDITEM_NM) Then
                    If Not bIsFirst Then
                        sql += " UNION ALL "
                    End If
                    sql += "SELECT "
                    sql += " LIS.PATIENT_NO, "
                    sql += " LIS.HSP_HISTORY_NO, "
                    sql += " LIS.CH_NO, "
                    sql += " @LENDITEM_CD5 AS LENDITEM_CD, "
                    sql += " CASE WHEN OTHER3_RECEIPT_DT IS NULL "
                    sql += "  THEN '' "
                    sql += "  ELSE CONVERT(varchar, OTHER3_RECEIPT_DT, 111) "
                    sql += " END AS RECEIPT_DT, "
                    sql += " OTHER3_MNGSTATUS_CD AS MNGSTATUS_CD, "
                    sql += " OTHER3_KEEPLCT_CD AS KEEPLCT_CD, "
                    sql += " '' AS ARG_STATUS_CD, "
                    sql += " '' AS RECIPIENT_CD, "
                    sql += " '' AS SUMMARY_MAKER_CD, "
                    sql += " '' AS SUMMARY_APPROVAL_DT, "
                    sql += " TR.BYOREKI_NO, "
                    sql += " TR.DEPT_CD, "
                    sql += " CASE WHEN TR.START_DT IS NULL "
                    sql += "  THEN '' "
                    sql += "  ELSE CONVERT(varchar, TR.START_DT, 111) "
                    sql += " END AS START_DT, "
                    sql += " CASE WHEN TR.END_DT IS NULL "
                    sql += "  THEN '' "
                    sql += "  ELSE CONVERT(varchar, TR.END_DT, 111) "
                    sql += " END AS END_DT, "
                    sql += " TR.DOCTOR_CD "
                    sql += "FROM MTI_LENDITM LIS"
                    sql += getSQLHspCh(Enum_Lenditem.Other3)
                    bIsFirst = False
                    End If

                    sql += " ) LI"

                    ' Both INNER joins drop item rows that have no lend. LS takes
                    ' MAX(LENDSERIAL_NO) per patient, history numbers and item, and only the lend
                    ' whose serial equals it survives: serials 1 and 2 for one key leave serial 2,
                    ' which then shows only if its BACK_DT is NULL. MTM_LENDITEM_LCT is joined on
                    ' LCT_CD alone, not on item code.
                    sql += " INNER JOIN MTI_LEND L " _
                         & " ON " _
                         & " LI.PATIENT_NO = L.PATIENT_NO" _
                         & "  AND LI.HSP_HISTORY_NO = L.HSP_HISTORY_NO" _
                         & "  AND LI.CH_NO = L.CH_NO" _
                         & "  AND LI.LENDITEM_CD = L.LENDITEM_CD" _
                         & " INNER JOIN" _
                         & " (" _
                         & "  SELECT" _
                         & "  PATIENT_NO," _
                         & "  HSP_HISTORY_NO," _
                         & "  CH_NO," _
                         & "  LENDITEM_CD," _
                         & "  MAX(LENDSERIAL_NO) AS LENDSERIAL_NO" _
                         & "  FROM MTI_LEND" _
                         & "  GROUP BY PATIENT_NO, HSP_HISTORY_NO, CH_NO, LENDITEM_CD" _
                         & " ) LS" _
                         & "  ON " _
                         & " L.PATIENT_NO = LS.PATIENT_NO" _
                         & "  AND L.HSP_HISTORY_NO = LS.HSP_HISTORY_NO" _
                         & "  AND L.CH_NO = LS.CH_NO" _
                         & "  AND L.LENDITEM_CD = LS.LENDITEM_CD" _
                         & "  AND L.LENDSERIAL_NO = LS.LENDSERIAL_NO" _
                         & " LEFT JOIN MTM_LENDITEM LIM" _
                         & "  ON " _
                         & " L.LENDITEM_CD = LIM.LENDITEM_CD" _
                         & " LEFT JOIN MTM_LENDAIM LA" _
                         & "  ON " _
                         & " L.LENDAIM_CD = LA.LENDAIM_CD" _
                         & " LEFT JOIN MTM_LENDITEM_LCT LIL" _
                         & "  ON " _
                         & " L.LCT_CD = LIL.LCT_CD" _
                         & " LEFT JOIN XTM_STAFFDIV STD" _
                         & "  ON " _
                         & " L.BORROWER_DIV = STD.STAFFDIV_CD" _
                         & " WHERE LI.PATIENT_NO = @PATIENT_NO" _
                         & " AND L.BACK_DT IS NULL" _
                         & " ORDER BY L.SLIP_CD, LI.LENDITEM_CD, LI.HSP_HISTORY_NO DESC, LI.CH_NO DESC"

                    ' Parameters are bound exactly as in getLendItm; @PATIENT_NO filters the item
                    ' rows, and the lend rows follow them through the join keys.
                    .setSQLDa(sql)

                    ' SQLパラメータ設定
                    .setParamDa("@PATIENT_NO", 5)

                    ' パラメータ値設定
                    .setValDa("@PATIENT_NO", PatientNo)

                    ' SQLパラメータ設定
                    .setParamDa("@LENDITEM_CD1", 5)

                    ' パラメータ値設定
                    .setValDa("@LENDITEM_CD1", Enum_Lenditem.Record)

                    ' SQLパラメータ設定
                    .setParamDa("@LENDITEM_CD2", 5)

                    ' パラメータ値設定
                    .setValDa("@LENDITEM_CD2", Enum_Lenditem.Summary)

                    ' SQLパラメータ設定
                    .setParamDa("@LENDITEM_CD3", 5)

                    ' パラメータ値設定
                    .setValDa("@LENDITEM_CD3", Enum_Lenditem.Other1)

                    ' SQLパラメータ設定
                    .setParamDa("@LENDITEM_CD4", 5)

                    ' パラメータ値設定
                    .setValDa("@LENDITEM_CD4", Enum_Lenditem.Other2)

                    ' SQLパラメータ設定
                    .setParamDa("@LENDITEM_CD5", 5)

                    ' パラメータ値設定
                    .setValDa("@LENDITEM_CD5", Enum_Lenditem.Other3)

                    ''' 取得した患者の入院(開始)日降順に取得
                    .execQueryDa(getLend)

                End With
            End Using

        Catch ex As Exception
            Throw
        End Try

    End Function

    ''' <summary>
    ''' SQ文作成
    ''' </summary>
    ''' <param name="eLendItem_Cd">貸出物コード</param>
    ''' <returns>strSQL</returns>
    Private Function getSQLHspCh(ByVal eLendItem_Cd As Enum_Lenditem) As String

        ' Returns the text appended after FROM MTI_LENDITM LIS in a branch: a LEFT JOIN aliased TR
        ' that supplies BYOREKI_NO, DEPT_CD, START_DT, END_DT and DOCTOR_CD, plus a WHERE
        ' selecting the LIS rows stored at this item's unit. The branch SELECTs read those TR
        ' columns, so every case must provide the alias and all five names. A unit code matching
        ' no case gives an empty string.
        log(clsSysMst.logLevel.DEBUG, "getSQLHspCh", "入退院情報、科歴情報を単位判定より取得")

        Try

            ' SQL文字列作成
            Dim strSQL As String = String.Empty

            ''単位
            Dim recLendItem As datMTM_LENDITEM = cliMTM_LendItem.getLendItem_Rec(parLendItem, eLendItem_Cd)
            ' UNIT_CD is held as text in the master record, so each case compares it with the enum
            ' value converted by CStr.
            Select Case recLendItem.UNIT_CD
                Case CStr(clsConst.Enum_Unit.HspCh)
                    ' Per admission and department history: joined to MTI_CH on all three keys.
                    ' Because the WHERE also requires TR.HSP_HISTORY_NO and TR.CH_NO above 0, an
                    ' item row with no MTI_CH match is filtered out, not shown with empty period
                    ' columns; a LIS row (patient, 4, 2) appears only if MTI_CH has (patient, 4,
                    ' 2).
                    strSQL = " LEFT JOIN ( " _
                        & " SELECT" _
                        & "    PATIENT_NO," _
                        & "    BYOREKI_NO," _
                        & "    DEPT_CD," _
                        & "    START_DT," _
                        & "    END_DT," _
                        & "    DOCTOR_CD," _
                        & "    HSP_HISTORY_NO," _
                        & "    CH_NO" _
                        & "  FROM MTI_CH" _
                        & " ) TR" _
                        & "  ON " _
                        & " LIS.PATIENT_NO = TR.PATIENT_NO" _
                        & "  AND LIS.HSP_HISTORY_NO = TR.HSP_HISTORY_NO" _
                        & "  AND LIS.CH_NO = TR.CH_NO" _
                        & " WHERE LIS.HSP_HISTORY_NO > 0" _
                        & "   AND LIS.CH_NO > 0" _
                        & "   AND TR.HSP_HISTORY_NO > 0" _
                        & "   AND TR.CH_NO > 0"
                Case CStr(clsConst.Enum_Unit.Hsp)
                    ' Per admission: LIS rows with CH_NO 0 are joined to MTI_HSP on patient and
                    ' admission history only, and admission and discharge dates fill START_DT and
                    ' END_DT. TR.CH_NO is the constant 0, so its test only removes rows with no
                    ' MTI_HSP match, where it is NULL.
                    strSQL = " LEFT JOIN ( " _
                        & " SELECT" _
                        & "    PATIENT_NO," _
                        & "    BYOREKI_NO," _
                        & "    DEPT_CD," _
                        & "    HSP_DT AS START_DT," _
                        & "    OUT_HSP_DT AS END_DT," _
                        & "    DOCTOR_CD," _
                        & "    HSP_HISTORY_NO," _
                        & "    0 AS CH_NO" _
                        & "  FROM MTI_HSP" _
                        & " ) TR" _
                        & "  ON " _
                        & " LIS.PATIENT_NO = TR.PATIENT_NO" _
                        & "  AND LIS.HSP_HISTORY_NO = TR.HSP_HISTORY_NO" _
                        & " WHERE LIS.HSP_HISTORY_NO > 0" _
                        & "   AND LIS.CH_NO = 0" _
                        & "   AND TR.HSP_HISTORY_NO > 0" _
                        & "   AND TR.CH_NO = 0"
                Case CStr(clsConst.Enum_Unit.Patient)
                    ' Per patient: the item record has admission and chart number 0 and is
                    ' joined to itself, so it comes back once, whether or not the patient has
                    ' an MTI_HSP row. Its period columns are blank.
                    strSQL = " LEFT JOIN ( " _
                         & " SELECT" _
                         & "    PATIENT_NO," _
                         & "    '' AS BYOREKI_NO," _
                         & "    '' AS DEPT_CD," _
                         & "    '' AS START_DT," _
                         & "    '' AS END_DT," _
                         & "    '' AS DOCTOR_CD," _
                         & "    HSP_HISTORY_NO," _
                         & "    CH_NO" _
                         & "  FROM MTI_LENDITM" _
                         & " ) TR" _
                         & "  ON " _
                         & " LIS.PATIENT_NO = TR.PATIENT_NO" _
                         & "  AND LIS.HSP_HISTORY_NO = TR.HSP_HISTORY_NO" _
                         & "  AND LIS.CH_NO = TR.CH_NO" _
                         & " WHERE LIS.HSP_HISTORY_NO = 0" _
                         & "   AND LIS.CH_NO = 0" _
                         & "   AND TR.HSP_HISTORY_NO = 0" _
                         & "   AND TR.CH_NO = 0"
            End Select

            getSQLHspCh = strSQL

        Catch ex As Exception
            Throw
        End Try

    End Function

    ''' <summary>
    ''' データテーブル情報を編集する。（患者単位のデータを１件にする。）
    ''' </summary>
    ''' <remarks></remarks>
    Private Function updPatientTani(dt As DataTable) As DataTable

        ' Takes a table from getLendItm or getLend and, for each item whose master UNIT_CD is the
        ' patient unit, keeps only one row per LENDITEM_CD. Items kept per admission or per
        ' department history are untouched and can still show one row per period. The same table
        ' instance is edited and returned.
        log(clsSysMst.logLevel.DEBUG, "updPatientTani", "患者単位のデータを１件にする。")
        'データテーブル情報を編集する。（患者単位のデータを１件にする。）

        Try

            ' SQL文字列作成
            Dim strSQL As String = String.Empty

            ' Codes of per-patient items, collected from the master list and compared as text in
            ' the filter below.
            Dim cola As New ArrayList

            For Each r As datMTM_LENDITEM In parLendItem

                If r.UNIT_CD = CStr(clsConst.Enum_Unit.Patient) Then
                    cola.Add(r.LENDITEM_CD)
                End If
            Next

            ' Items kept per patient need exactly one row. The first row found for each code is
            ' kept and the rest are deleted.
            For Each c As String In cola
                Dim caveFlg As Boolean = True
                ' Select returns an array, so rows can be deleted while looping over it; the row
                ' kept is the first one in that array.
                For Each row As DataRow In dt.Select("LENDITEM_CD = '" & cliCom.getDtItmValue(c) & "'")
                    If caveFlg Then
                        caveFlg = False
                    Else
                        row.Delete()
                    End If
                Next
            Next

            ' AcceptChanges commits the deletions, so the rows leave the table before it is bound
            ' and later reads never meet a deleted row.
            dt.AcceptChanges()

            Return dt

        Catch ex As Exception
            Throw
        End Try

    End Function

    ''' <summary>
    ''' データグリッドビュー書式設定
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub setGridStyle()
        ' Colours every row of the first grid: the background from its item's master colour and
        ' the status cell's text from the status master. Styles are rebuilt on each call, so it
        ' runs after load and again after each header-click sort. The second grid gets no styling
        ' here.
        log(clsSysMst.logLevel.DEBUG, "setGridStyle", "グリッドの書式設定")

        Try

            Dim rowIndex As Integer = 0 '行スタイルインデックス
            Dim fcolor As Color = Nothing '前景色

            rowIndex = 0
            ' Rebuilds the style lists from parLendItem, so getRowIndex below searches the current
            ' codes.
            createCellStyles() 'セルスタイル作成

            For Each row As DataGridViewRow In Me.dgv001MEN010F070.Rows
                ' A row whose LENDITEM_CD has no master entry gets -1 and keeps the default style
                ' it already has.
                rowIndex = getRowIndex(getRowData(row, "LENDITEM_CD").ToString())
                If rowIndex > -1 Then
                    ' The style object is shared by every row of that item, so changing it would
                    ' change all of them at once.
                    row.DefaultCellStyle = CType(Me.csLendItemStyle(rowIndex), DataGridViewCellStyle)
                End If
                ''ステータスによりスタイル設定
                ''前景色
                fcolor = getCellStyleFromMngStatus(row)
                ' When no status colour is found the Color is empty, which leaves the cell's text
                ' colour to be inherited from the row style. Normal and selected text get the same
                ' value so selection keeps the status colour.
                row.Cells(C_COL_MNGSTATUS_RNM).Style.ForeColor = fcolor
                row.Cells(C_COL_MNGSTATUS_RNM).Style.SelectionForeColor = fcolor
            Next

            ''すべて選択を解除
            Me.dgv001MEN010F070.ClearSelection()

        Catch ex As Exception
            Throw
        End Try

    End Sub

    ''' <summary>
    ''' データグリッドビューのロウ情報より値を取得する
    ''' </summary>
    ''' <param name="row">データグリッドビュー行</param>
    ''' <param name="strItemName">アイテム名称</param>
    ''' <returns>値</returns>
    Private Function getRowData(row As DataGridViewRow, strItemName As String) As Object
        ' Reads a field from the DataRow behind a bound grid row, so it also works for fields that
        ' have no grid column. A Nothing row gives Nothing; an unknown field name makes Row.Item
        ' throw, which is rethrown. A database NULL comes back as DBNull, whose ToString is the
        ' empty string.
        log(clsSysMst.logLevel.DEBUG, "getRowData", "データグリッドビューロウより値取得処理")

        getRowData = Nothing

        Try

            If row IsNot Nothing Then
                getRowData = CType(row.DataBoundItem, DataRowView).Row.Item(strItemName)
            End If

        Catch ex As Exception
            Throw
        End Try


    End Function

    ''' <summary>
    ''' セルスタイルを作成
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub createCellStyles()
        ' Builds one row style per master item, in master order, into the two parallel lists. A
        ' colour component that is not numeric becomes 0. RGB packs the three as R + G*256 +
        ' B*65536 and FromWin32 reads that back as a Color: R 200, G 100, B 0 gives 200 + 25600 =
        ' 25800.
        log(clsSysMst.logLevel.DEBUG, "createCellStyles", "セルスタイル作成")

        Dim RGB_R As Integer = 0
        Dim RGB_G As Integer = 0
        Dim RGB_B As Integer = 0
        Dim RGB_C As Integer = 0
        Dim newStyle As Color = Nothing
        Dim recLendItem As datMTM_LENDITEM = Nothing

        Try

            ' Both lists are cleared together so their indexes stay aligned on every rebuild.
            Me.csRowIndex.Clear()
            Me.csLendItemStyle.Clear()

            ' Every master item gets a style, whether or not any grid row uses it.
            For i As Integer = 0 To parLendItem.Count - 1

                '色情報　設定
                recLendItem = CType(parLendItem.Item(i), datMTM_LENDITEM)

                If IsNumeric(recLendItem.COLOR_CD_R) Then
                    RGB_R = recLendItem.COLOR_CD_R
                Else
                    RGB_R = 0
                End If
                If IsNumeric(recLendItem.COLOR_CD_G) Then
                    RGB_G = recLendItem.COLOR_CD_G
                Else
                    RGB_G = 0
                End If
                If IsNumeric(recLendItem.COLOR_CD_B) Then
                    RGB_B = recLendItem.COLOR_CD_B
                Else
                    RGB_B = 0
                End If

                newStyle = System.Drawing.ColorTranslator.FromWin32(RGB(RGB_R, RGB_G, RGB_B))

                ' The code and its style are added in the same pass, keeping index i of csRowIndex
                ' paired with index i of csLendItemStyle.
                Me.csRowIndex.Add(recLendItem.LENDITEM_CD) '行スタイル用インデックス
                Dim LendItemStyle = New DataGridViewCellStyle()

                ' Text keeps the system control text colour and only the background follows the
                ' item. Selection colours equal the normal ones, so a selected row keeps its item
                ' colour instead of the system highlight.
                LendItemStyle.ForeColor = CR_DEFAULTFORECOLOR
                LendItemStyle.BackColor = newStyle
                LendItemStyle.SelectionForeColor = LendItemStyle.ForeColor
                LendItemStyle.SelectionBackColor = newStyle

                Me.csLendItemStyle.Add(LendItemStyle)

            Next

        Catch ex As Exception
            Throw
        End Try

    End Sub

    ''' <summary>
    ''' データグリッドビュー行スタイルインデックス取得
    ''' </summary>
    ''' <param name="strMngItem_Cd">管理項目コード</param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function getRowIndex(strMngItem_Cd As String) As Integer
        ' Linear search of csRowIndex for the code. Its position indexes csLendItemStyle; -1 means
        ' the code is absent. Codes '1', '2', '5' with input '5' give 2, and if the master repeats
        ' a code, the first position is returned.
        log(clsSysMst.logLevel.DEBUG, "getRowIndex", "データグリッドビュー行スタイルインデックス取得")

        Try

            For i As Integer = 0 To Me.csRowIndex.Count - 1
                If Me.csRowIndex(i) = strMngItem_Cd Then
                    Return i
                End If
            Next

            Return -1

        Catch ex As Exception
            Throw
        End Try

    End Function


    ''' <summary>
    ''' 管理状況毎の前景色を取得する
    ''' </summary>
    ''' <param name="row">管理状況マスタ</param>
    ''' <returns>前景色</returns>
    ''' <remarks></remarks>
    Private Function getCellStyleFromMngStatus(row As DataGridViewRow) As System.Drawing.Color
        ' Finds the status master row whose LENDITEM_CD and MNGSTATUS_CD both match the grid row,
        ' and converts its colour columns to a Color the same way createCellStyles does, with
        ' non-numeric components as 0. With no matching row the result stays Color.Empty; with
        ' several, only the first returned is used.
        log(clsSysMst.logLevel.DEBUG, "getCellStyleFromMngStatus", "管理状況毎の前景色取得処理")

        Dim newStyleFcolor As Color = Nothing '前景色
        Dim RGB_R As Integer = 0
        Dim RGB_G As Integer = 0
        Dim RGB_B As Integer = 0

        Try

            ' Both codes come from the bound DataRow through getRowData and pass through
            ' cliCom.getDtItmValue before they go into the quoted filter text.
            Dim rows() As DataRow = Me.pdtMTM_LendItem_MngStatus.Select("LENDITEM_CD = '" & cliCom.getDtItmValue(getRowData(row, "LENDITEM_CD").ToString) & "' AND MNGSTATUS_CD = '" & cliCom.getDtItmValue(getRowData(row, "MNGSTATUS_CD").ToString) & "'")

            If rows.Length > 0 Then
                If IsNumeric(rows(0).Item("COLOR_CD_R").ToString) Then
                    RGB_R = CInt(rows(0).Item("COLOR_CD_R").ToString)
                Else
                    RGB_R = 0
                End If
                If IsNumeric(rows(0).Item("COLOR_CD_G").ToString) Then
                    RGB_G = CInt(rows(0).Item("COLOR_CD_G").ToString)
                Else
                    RGB_G = 0
                End If
                If IsNumeric(rows(0).Item("COLOR_CD_B").ToString) Then
                    RGB_B = CInt(rows(0).Item("COLOR_CD_B").ToString)
                Else
                    RGB_B = 0
                End If

                newStyleFcolor = System.Drawing.ColorTranslator.FromWin32(RGB(RGB_R, RGB_G, RGB_B))

            End If

        Catch ex As Exception
            Throw
        End Try

        ' Returned after the Try, so the empty colour set at the start is what comes back when no
        ' status row matched.
        Return newStyleFcolor

    End Function


    ''' <summary>
    ''' データグリッドビューソート条件設定処理
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub setGridSortCriteria()
        ' Registers one sort key list in cliGridSort per first-grid column, under the
        ' DataPropertyName the header click passes on. Name columns are keyed by their code
        ' (DEPT_RNM by DEPT_CD, DOCTOR_NM by DOCTOR_CD and so on), so the order follows codes, not
        ' displayed names. Each list then gets the common tie-breakers. No second-grid column is
        ' registered.
        log(clsSysMst.logLevel.DEBUG, "setGridSortCriteria", "ソート配列設定処理")

        Dim ar As ArrayList

        Try

            ''すべて　グリッドソート設定
            '---------------------------------------'
            ar = New ArrayList
            ' HISTORY_NO is text such as '10 - 1', which as text would come before '2 - 1', so its
            ' keys are the numeric HSP_HISTORY_NO and CH_NO. After the common keys are appended
            ' the list reads HSP_HISTORY_NO, CH_NO, HSP_HISTORY_NO, LENDITEM_CD, CH_NO.
            ar.Add(New DictionaryEntry("HSP_HISTORY_NO", clsGridSort.Enum_SortType.asNomal)) '歴番号
            ar.Add(New DictionaryEntry("CH_NO", clsGridSort.Enum_SortType.asNomal)) '科歴番号

            ar = setGridSortCriteriaCommon(ar) '共通
            cliGridSort.Add("HISTORY_NO", ar)

            '病歴番号
            ar = New ArrayList
            ar.Add(New DictionaryEntry("BYOREKI_NO", clsGridSort.Enum_SortType.asNomal))

            ar = setGridSortCriteriaCommon(ar) '共通
            cliGridSort.Add("BYOREKI_NO", ar)
            '入院(開始)日
            ar = New ArrayList
            ' Date fields are style 111 text, so ordering them as text follows date order; rows
            ' with no date hold ''.
            ar.Add(New DictionaryEntry("START_DT", clsGridSort.Enum_SortType.asNomal))

            ar = setGridSortCriteriaCommon(ar) '共通
            cliGridSort.Add("START_DT", ar)
            '退院(終了)日
            ar = New ArrayList
            ar.Add(New DictionaryEntry("END_DT", clsGridSort.Enum_SortType.asNomal))

            ar = setGridSortCriteriaCommon(ar) '共通
            cliGridSort.Add("END_DT", ar)
            '診療科
            ar = New ArrayList
            ar.Add(New DictionaryEntry("DEPT_CD", clsGridSort.Enum_SortType.asNomal))

            ar = setGridSortCriteriaCommon(ar) '共通
            cliGridSort.Add("DEPT_RNM", ar)
            '担当医師(対象物)
            ar = New ArrayList
            ar.Add(New DictionaryEntry("DOCTOR_CD", clsGridSort.Enum_SortType.asNomal))

            ar = setGridSortCriteriaCommon(ar) '共通
            cliGridSort.Add("DOCTOR_NM", ar)
            '対象物(対象物)
            ar = New ArrayList
            ar.Add(New DictionaryEntry("LENDITEM_CD", clsGridSort.Enum_SortType.asNomal))

            ar = setGridSortCriteriaCommon(ar) '共通
            cliGridSort.Add("LENDITEM_RNM", ar)
            '受領日(対象物)
            ar = New ArrayList
            ar.Add(New DictionaryEntry("RECEIPT_DT", clsGridSort.Enum_SortType.asNomal))

            ar = setGridSortCriteriaCommon(ar) '共通
            cliGridSort.Add("RECEIPT_DT", ar)
            '管理(対象物)
            ar = New ArrayList
            ar.Add(New DictionaryEntry("MNGSTATUS_CD", clsGridSort.Enum_SortType.asNomal))

            ar = setGridSortCriteriaCommon(ar) '共通
            ' The status name column is keyed by MNGSTATUS_CD, the same code that picks the cell's
            ' text colour.
            cliGridSort.Add("MNGSTATUS1_RNM", ar)
            '保管場所(対象物)
            ar = New ArrayList
            ar.Add(New DictionaryEntry("KEEPLCT_CD", clsGridSort.Enum_SortType.asNomal))

            ar = setGridSortCriteriaCommon(ar) '共通
            cliGridSort.Add("KEEPLCT_RNM", ar)
            '整理(対象物)
            ar = New ArrayList
            ar.Add(New DictionaryEntry("ARG_STATUS_CD", clsGridSort.Enum_SortType.asNomal))

            ar = setGridSortCriteriaCommon(ar) '共通
            cliGridSort.Add("ARG_STATUS_RNM", ar)
            'サマリ作成者(対象物)
            ar = New ArrayList
            ar.Add(New DictionaryEntry("SUMMARY_MAKER_CD", clsGridSort.Enum_SortType.asNomal))

            ar = setGridSortCriteriaCommon(ar) '共通
            ' SUMMARY_MAKER_CD is '' on every non-summary row, so those rows fall together when
            ' ordered by maker.
            cliGridSort.Add("SUMMARY_MAKER_NM", ar)
            '承認日(対象物)
            ar = New ArrayList
            ar.Add(New DictionaryEntry("SUMMARY_APPROVAL_DT", clsGridSort.Enum_SortType.asNomal))

            ar = setGridSortCriteriaCommon(ar) '共通
            cliGridSort.Add("SUMMARY_APPROVAL_DT", ar)

        Catch ex As Exception
            Throw
        Finally
            ar = Nothing
        End Try

    End Sub

    ''' <summary>
    ''' データグリッドビューソート条件設定処理（共通）
    ''' </summary>
    ''' <param name="ar">Arraylist</param>
    ''' <returns>データグリッドビューソート条件（Arraylist）</returns>
    ''' <remarks></remarks>
    Private Function setGridSortCriteriaCommon(ar As ArrayList) As ArrayList

        ' Appends HSP_HISTORY_NO, LENDITEM_CD and CH_NO, the same three fields the item query
        ' orders by, and returns the very list it was given. Rows equal on the chosen column then
        ' fall back to these keys.
        log(clsSysMst.logLevel.DEBUG, "setGridSortCriteriaCommon", "ソート配列設定処理")

        Try

            '並び順条件追加

            '歴番号
            ar.Add(New DictionaryEntry("HSP_HISTORY_NO", clsGridSort.Enum_SortType.asNomal))

            '貸出物コード
            ar.Add(New DictionaryEntry("LENDITEM_CD", clsGridSort.Enum_SortType.asNomal))
            '科歴番号
            ar.Add(New DictionaryEntry("CH_NO", clsGridSort.Enum_SortType.asNomal))

            Return ar

        Catch ex As Exception
            Throw
        End Try

    End Function

    ''' <summary>
    ''' フォームが閉じる前に表示するメッセージボックスの返答
    ''' </summary>
    ''' <returns>MsgBoxResult</returns>
    Public Overrides Function PreUpdConfirm() As MsgBoxResult

        ' Answers No without showing anything, since the form holds no edits to confirm.
        Return MsgBoxResult.No

    End Function


    ''' <summary>
    ''' フォームクローズ時に行う処理
    ''' </summary>
    ''' <param name="bCancel">フォームクローズイベントのCancelプロパティ値</param>
    Public Overrides Sub ClosedProc(ByVal bCancel As Boolean)

        ' Called from the FormClosing Finally. A cancelled close returns here before the Try, so
        ' nothing is disposed or cleared and the form stays usable. Otherwise the three tables are
        ' disposed, the base ClosedProc runs, and the Finally sets every field to Nothing even
        ' when a step threw.
        If bCancel Then
            Exit Sub
        End If

        ''メモリ解放
        Try

            ' Each table is checked for Nothing because an early load exit, such as an empty
            ' master, leaves some of them unset.
            If Not Me.pdtLendItm Is Nothing Then
                Me.pdtLendItm.Dispose()
            End If
            If Not Me.pdtLend Is Nothing Then
                Me.pdtLend.Dispose()
            End If
            If Not Me.pdtMTM_LendItem_MngStatus Is Nothing Then
                Me.pdtMTM_LendItem_MngStatus.Dispose()
            End If

            ' The base call runs after this form's tables are disposed and before its fields are
            ' cleared; an error in it is reported, not rethrown.
            MyBase.ClosedProc(bCancel)

        Catch ex As Exception
            ErrorProc(ex, True)

        Finally

            pdtLendItm = Nothing
            Me.pdtLend = Nothing
            Me.pdtMTM_LendItem_MngStatus = Nothing

            Me.cliGridStyle = Nothing
            Me.cliMTM_LendItem = Nothing
            Me.cliMTM_LendItem_MngStatus = Nothing
            Me.cliCom = Nothing
            Me.cliGridSort = Nothing

            csRowIndex = Nothing
            csLendItemStyle = Nothing

            Me.parLendItem = Nothing

        End Try

    End Sub

End Class
