' Keeps the disease rows of the grid in display order and validates the row being edited.
' DISEASE_SERIAL_NO is the ordering key. sortDatMtiDisease renumbers it from 1 after a sort, and
' chgUpDownGrid swaps it between two rows and re-sorts on it, so the grid order and the serials
' stay in step. pNowSerialNo is shared state that points at the current row: both reorder methods
' reselect that row through srhSerialNo and then refresh the up/down buttons. GrdRowUpDownIndex
' stores the current row through setDataRow before it moves the selection, and chkDataRow copies
' the input controls into one datDiseaseNameInfo record for chkDiseaseNameInfo.
Imports MEN.MEN000M070
Imports MEN.MEN010F060
Imports MEN.MEN000F040
Imports MEN.MEN000M010
Imports MEN.MEN040R010
Imports MEN.MEN000F010

Partial Public Class MEN040F010
    Inherits MEN000F040

#Region "プロパティ宣言"
    Private cliMEN010F060 As clsMEN010F060                          '結果取得共通クラス
    Private cliMENCOMMON As clsMENCOMMON                                '疾患関連共通クラス
    Private cliCom As XSP.clsCom                                 '疾患関連共通クラス
    ''' <summary>
    ''' Both sortDatMtiDisease and chgUpDownGrid set the sort on this table's DefaultView and
    ''' rewrite DISEASE_SERIAL_NO in its rows.
    ''' </summary>
    Private datMtiDisease As DataTable                                '複数回入院用データテーブル
    Private pGridSortString As String                                   'ソート文字列
    ''' <summary>
    ''' Serial number of the current row. The reorder methods reset it after renumbering,
    ''' GrdRowUpDownIndex uses it to find the current grid index, and chkDataRow writes it into the
    ''' record it checks.
    ''' </summary>
    Private pNowSerialNo As Integer                                     '編集シリアル番号
    ''' <summary>
    ''' In chkDataRow, a disease-division combo whose text equals this value counts as blank, the
    ''' same as an empty combo.
    ''' </summary>
    Private pFirstSelectValue As String

    ''' <summary>
    ''' Name of the grid column whose cell value chgUpDownGrid reads as each row's serial number,
    ''' and whose header glyph both reorder methods set to ascending.
    ''' </summary>
    Private Const CONTROL_C01001MEN040F010 As String = "c01001MEN040F010"

#End Region

#Region "初期処理"

    ''' <summary>
    ''' 新規行クリア処理
    ''' </summary>
    ''' <param name="aNewRow">新規行</param>
    ''' <remarks>新規行の判定</remarks>
    Private Sub resetNewRow(aNewRow As String)
        ' Turns rows that carry the given new-row marker into ordinary rows by clearing
        ' AddCol4NewRow and AddCol4RowSeq. A marked row whose DISEASE_DIV is still empty keeps
        ' both markers, so an unfilled new row can still be recognised as new.
        log(XCM.clsSysMst.logLevel.DEVELOP, "resetNewRow", "新規行クリア処理 Start")
        Dim row As DataGridViewRow = Nothing
        Dim drv As DataRowView = Nothing
        Dim dr As DataRow = Nothing

        Try
            '引数がEmpty、又はNullの場合復帰
            If String.IsNullOrEmpty(aNewRow) Then Exit Sub

            ' Each grid row is cast to DataRowView, and the markers are cleared on the DataRow
            ' behind it rather than on the grid cells.
            For Each row In dgv001MEN040F010.Rows
                drv = DirectCast(row.DataBoundItem, DataRowView)
                dr = drv.Row
                With dr
                    '指定の新規行以外は対象外とする
                    If .Item("AddCol4NewRow").ToString <> aNewRow Then Continue For
                    '新規行判定+行数保持用に設定した値を除去する
                    If String.IsNullOrEmpty(.Item("DISEASE_DIV").ToString) Then Continue For
                    ' BeginEdit and EndEdit wrap both assignments, so the two markers are cleared
                    ' as one committed change.
                    .BeginEdit()
                    .Item("AddCol4NewRow") = DBNull.Value
                    .Item("AddCol4RowSeq") = DBNull.Value
                    .EndEdit()
                End With
            Next
        Catch ex As Exception
            Throw
        Finally
            row = Nothing
            drv = Nothing
            dr = Nothing
        End Try
    End Sub

#End Region

#Region "画面制御処理"
    ''' <summary>
    ''' データテーブルソート処理
    ''' </summary>
    ''' <param name="aFocusSelect">フォーカス設定フラグ</param>
    ''' <remarks>疾患入力情報のソート処理</remarks>
    Private Sub sortDatMtiDisease(Optional aFocusSelect As Boolean = True)

        ' Renumbers DISEASE_SERIAL_NO as 1, 2, 3 and so on, in the order of the default view.
        ' pGridSortString is applied first if it is set; an empty sort string keeps the view's
        ' current order. The new serial of the current row is tracked so that the selection can
        ' follow that row.
        log(XCM.clsSysMst.logLevel.DEVELOP, "sortDatMtiDisease", "データテーブルソート処理 Start")

        Dim lSerialNo As Integer = 0
        Dim lDv As DataView = datMtiDisease.DefaultView
        ' Starts as the current serial. If no row carries pNowSerialNo, the later reselect uses
        ' the old number unchanged.
        Dim lBeforeSerialNo As Integer = pNowSerialNo

        Try
            'ソート指示文字列が存在する場合指定のプロパティに設定する
            If Not String.IsNullOrEmpty(pGridSortString) Then
                lDv.Sort = pGridSortString
            End If

            ' Example: the view lists rows whose serials are 3, 1, 2, and pNowSerialNo is 1. The
            ' rows become 1, 2, 3, and lBeforeSerialNo becomes 2, the new serial of the row that
            ' was current.
            For Each lRowV As DataRowView In lDv
                lSerialNo += 1
                ' Resolves the table row behind the view entry, so the serial is written to the
                ' underlying DataRow.
                Dim lRow As DataRow = datMtiDisease.Rows(datMtiDisease.Rows.IndexOf(lRowV.Row))
                ' The match is tested before this row's serial is overwritten on the next line, so
                ' the comparison still sees the old number.
                If pNowSerialNo = lRow.Item("DISEASE_SERIAL_NO") Then
                    lBeforeSerialNo = lSerialNo
                End If
                lRow.Item("DISEASE_SERIAL_NO") = lSerialNo
            Next

            ' The serials now run in view order, so the serial column header shows ascending.
            dgv001MEN040F010.Columns(CONTROL_C01001MEN040F010).HeaderCell.SortGlyphDirection = Windows.Forms.SortOrder.Ascending

            '指定のセルを選択表示する
            If aFocusSelect Then
                ' Only when aFocusSelect is True is the row reselected and pNowSerialNo moved to
                ' the new serial. Otherwise pNowSerialNo keeps its old number.
                srhSerialNo(lBeforeSerialNo, False, True)
                pNowSerialNo = lBeforeSerialNo
            End If

            '行移動ボタン設定
            cliMENCOMMON.dspUpDownButtonFace(dgv001MEN040F010, Me)

        Catch ex As Exception
            Throw
        Finally
            lSerialNo = Nothing
            lDv = Nothing
            lBeforeSerialNo = Nothing
        End Try

    End Sub

    ''' <summary>
    ''' グリッド上下入替え処理
    ''' </summary>
    ''' <param name="aRowIndex1">上下入替行選択インデックス1</param>
    ''' <param name="aRowIndex2">上下入替行選択インデックス2</param>
    ''' <remarks>疾患情報一覧グリッド内の表示順序を上下入れ替えする</remarks>
    Private Sub chgUpDownGrid(aRowIndex1 As Integer,
                              aRowIndex2 As Integer)
        ' Swaps the display order of the two grid rows by exchanging their DISEASE_SERIAL_NO
        ' values and re-sorting the default view on that column. Example: the row at aRowIndex1
        ' has serial 3 and the row at aRowIndex2 has serial 2. The first row receives 2 and the
        ' second receives 3. After the sort the first row moves to the second row's old place and
        ' is reselected by serial 2.
        log(XCM.clsSysMst.logLevel.DEVELOP, "chgUpDownGrid", "グリッド上下入替え処理 クリック Start")

        Dim row1 As DataGridViewRow = Nothing
        Dim row2 As DataGridViewRow = Nothing
        Dim dataView1 As DataRowView = Nothing
        Dim dataView2 As DataRowView = Nothing
        Dim dr1 As DataRow = Nothing
        Dim dr2 As DataRow = Nothing
        Dim lngSerialNo1 As Integer = 0
        Dim lngSerialNo2 As Integer = 0
        Dim dv As DataView = Nothing

        Try
            With dgv001MEN040F010
                .Columns(CONTROL_C01001MEN040F010).HeaderCell.SortGlyphDirection = Windows.Forms.SortOrder.Ascending
                row1 = .Rows(aRowIndex1)
                row2 = .Rows(aRowIndex2)
                dataView1 = DirectCast(row1.DataBoundItem, DataRowView)
                dataView2 = DirectCast(row2.DataBoundItem, DataRowView)
                dr1 = dataView1.Row
                dr2 = dataView2.Row
                'シリアルの入替
                lngSerialNo1 = .Rows(aRowIndex1).Cells(CONTROL_C01001MEN040F010).Value
                lngSerialNo2 = .Rows(aRowIndex2).Cells(CONTROL_C01001MEN040F010).Value
                '両データの開始
                dr1.BeginEdit()
                dr2.BeginEdit()
                'シリアル項目の入替
                dr1.Item("DISEASE_SERIAL_NO") = lngSerialNo2
                dr2.Item("DISEASE_SERIAL_NO") = lngSerialNo1
                '両データの確定
                dr1.EndEdit()
                dr2.EndEdit()

                'ソート（入れ替え後を昇順に）
                dv = datMtiDisease.DefaultView
                ' Sorting on the swapped column makes the two rows trade places in the grid. It
                ' also replaces any earlier sort string on the default view.
                dv.Sort = "DISEASE_SERIAL_NO"
                .Columns(CONTROL_C01001MEN040F010).HeaderCell.SortGlyphDirection = Windows.Forms.SortOrder.Ascending
            End With

            '入替後の行を選択状態にする。
            srhSerialNo(lngSerialNo2, False, True)
            ' lngSerialNo2 is now the serial of the row that came from aRowIndex1, so both the
            ' selection and pNowSerialNo follow that row to its new position.
            pNowSerialNo = lngSerialNo2

            '上下移動ボタンの状態をセット
            cliMENCOMMON.dspUpDownButtonFace(dgv001MEN040F010, Me)

        Catch ex As Exception
            Throw
        Finally
            row1 = Nothing
            row2 = Nothing
            dataView1 = Nothing
            dataView2 = Nothing
            dr1 = Nothing
            dr2 = Nothing
            lngSerialNo1 = Nothing
            lngSerialNo2 = Nothing
            dv = Nothing
        End Try

    End Sub

    ''' <summary>
    ''' グリッド上下移動処理
    ''' </summary>
    ''' <param name="aUpFlg">上移動フラグ</param>
    ''' <remarks>グリッドの行上下移動処理発生時にグリッドを制御する</remarks>
    Private Sub GrdRowUpDownIndex(aUpFlg As Boolean)
        ' Moves the selection one row up or down; no data is reordered here. Example: at index 0
        ' with aUpFlg True the target is -1, which is outside the grid. The selection stays where
        ' it is, but the row is still stored and the controls are still redisplayed.
        log(XCM.clsSysMst.logLevel.DEVELOP, "GrdRowUpDownIndex", "グリッド上下移動処理 クリック Start")
        Dim nowIdx As Integer
        Dim ToIdx As Integer

        Try

            '現在の選択行インデックスの取得
            nowIdx = srhSerialNo(pNowSerialNo, True, True)

            ' At the first or last row the target index can fall outside the grid; the range test
            ' below handles that case.
            ToIdx = IIf(aUpFlg, nowIdx - 1, nowIdx + 1)

            ' setDataRow stores the current row's inputs first. When it returns False the move is
            ' abandoned and the selection stays on the current row.
            If Not setDataRow(nowIdx, False) Then
                Exit Sub
            End If

            '移動先の行が範囲内の場合
            If 0 <= ToIdx AndAlso ToIdx < dgv001MEN040F010.RowCount Then
                ' Selecting a cell in column 1 of the target row changes the current row before
                ' dspDataRow reloads the input controls.
                dgv001MEN040F010.Rows(ToIdx).Cells(1).Selected = True
            End If

            '一連項目をクリア、コントロールに値を積み込む
            dspDataRow()

        Catch ex As Exception
            Throw
        End Try

    End Sub

#End Region

#Region "処理ボタン制御処理"

    ''' <summary>
    ''' 入力チェック処理
    ''' </summary>
    ''' <returns>チェック結果</returns>
    ''' <remarks>必須チェックを行う</remarks>
    Private Function chkDataRow() As MsgBoxResult

        ' Returns Cancel when the whole entry area is blank, No when chkDiseaseNameInfo reports a
        ' non-zero item for the assembled record, and Yes otherwise.
        log(XCM.clsSysMst.logLevel.DEVELOP, "chkDataRow", "入力チェック Start")

        Dim chkList As ArrayList
        Dim chkECnt As Object = Nothing
        Dim DiseaseInfo As datDiseaseNameInfo

        chkDataRow = MsgBoxResult.Yes
        Try
            ' isFirstValue stays False, so each "isFirstValue = X" term is True only where X is
            ' False, that is, where the field holds a value or the box is ticked. The Cancel
            ' branch is therefore taken only when every listed text and combo is empty, every
            ' check box is unticked, and the disease-division combo is empty or equals
            ' pFirstSelectValue. Example: ticking only chk005 makes its term True and skips the
            ' Cancel branch.
            Dim isFirstValue As Boolean = False
            '必須チェック
            If Not (isFirstValue = Not (Not String.IsNullOrEmpty(cmb003MEN040F010.Text) AndAlso cmb003MEN040F010.Text <> pFirstSelectValue) OrElse                                                 '疾病区分
                isFirstValue = Not DirectCast(chk005MEN040F010, CheckBox).Checked OrElse '入院契機となった疾病か
                isFirstValue = Not DirectCast(chk007MEN040F010, CheckBox).Checked OrElse　'疾病の所在地で受診した場合
                isFirstValue = Not DirectCast(chk008MEN040F010, CheckBox).Checked OrElse　'公費、住所地特例を適用した診療を受けた場合の診断病名
                isFirstValue = Not DirectCast(chk010MEN040F010, CheckBox).Checked OrElse　'入院中に発生した疾病
                isFirstValue = Not DirectCast(chk011MEN040F010, CheckBox).Checked OrElse　'退院後に発生した疾病
                isFirstValue = String.IsNullOrEmpty(cmb013MEN040F010.Text) OrElse　'ICD10コード
                isFirstValue = String.IsNullOrEmpty(cmb015MEN040F010.Text) OrElse　'ICD9コード
                isFirstValue = String.IsNullOrEmpty(txt016MEN040F010.Text) OrElse　' 疾患名
                isFirstValue = String.IsNullOrEmpty(cmb019MEN040F010.Text) OrElse　' 転帰区分
                isFirstValue = String.IsNullOrEmpty(txt022MEN040F010.Text) OrElse　'多重がん集計
                isFirstValue = String.IsNullOrEmpty(dte024MEN040F010.Text) OrElse　'医療機関による診断日 
                isFirstValue = String.IsNullOrEmpty(dte026MEN040F010.Text) OrElse　'開始日
                isFirstValue = String.IsNullOrEmpty(dte028MEN040F010.Text) OrElse　'終了日
                isFirstValue = String.IsNullOrEmpty(cmb042MEN040F010.Text) OrElse　'ICD-O-3 組織型コード（総数）
                isFirstValue = String.IsNullOrEmpty(txt043MEN040F010.Text) OrElse　'ICD-O-3 組織型名称
                isFirstValue = String.IsNullOrEmpty(cmb044MEN040F010.Text) OrElse　'ICD-O-3 組織型コード(6桁)
                isFirstValue = String.IsNullOrEmpty(txt047MEN040F010.Text) OrElse　'検体番号
                isFirstValue = String.IsNullOrEmpty(cmb049MEN040F010.Text) OrElse　'原死因告示名コード
                isFirstValue = String.IsNullOrEmpty(txt050MEN040F010.Text) OrElse　'原死因告示名内容
                isFirstValue = String.IsNullOrEmpty(cmb051MEN040F010.Text) OrElse　'原死因4桁コード（総数）
                isFirstValue = String.IsNullOrEmpty(txt052MEN040F010.Text) OrElse　'原死因4桁コード（国）
                isFirstValue = Not DirectCast(chk097MEN040F010, CheckBox).Checked OrElse　'死亡者の疾患か？（死亡診断）
                isFirstValue = Not DirectCast(chk098MEN040F010, CheckBox).Checked OrElse　'死亡原因病名か？（直死因傷病名シーケンス）
                isFirstValue = Not DirectCast(chk101MEN040F010, CheckBox).Checked OrElse　'直接死因となる傷病名か？ （直死因傷病名）
                isFirstValue = String.IsNullOrEmpty(txt104MEN040F010.Text) OrElse　'備考1
                isFirstValue = String.IsNullOrEmpty(txt106MEN040F010.Text) OrElse　'備考2
                isFirstValue = String.IsNullOrEmpty(cmb108MEN040F010.Text) OrElse　'罹患がん登録拡充ステータス
                isFirstValue = String.IsNullOrEmpty(dte111MEN040F010.Text)) Then　'がん2次利用抽出日
                ' For a blank entry the disease-division combo is reset and Cancel is returned. No
                ' record is built or checked.
                cliCom.setComboValue(Me.cmb003MEN040F010, Nothing)

                Return MsgBoxResult.Cancel
            End If
            ' Collects the controls into one record. Code, name and group-code label values are
            ' copied exactly as they are displayed.
            DiseaseInfo = New datDiseaseNameInfo
            DiseaseInfo.PATIENT_NO = Me.PatientNo                                               '患者ID
            DiseaseInfo.HSP_HISTORY_NO = HspHistoryNo                                           '入院歴番号
            DiseaseInfo.CH_NO = ChNo                                                            '異動番号
            DiseaseInfo.DISEASE_SERIAL_NO = pNowSerialNo                                        '疾患シリアル番号
            DiseaseInfo.DISEASE_DIV = cmb003MEN040F010.Text                                     '疾患区分
            DiseaseInfo.DISEASE_DIV_NM = lbl004MEN040F010.Text                                  '疾病区分名称
            DiseaseInfo.ICD10_CD = cmb013MEN040F010.Text                                      'ICD10診断病名コード
            DiseaseInfo.ICD9_CD = cmb015MEN040F010.Text                                       'ICD9診断病名コード
            DiseaseInfo.DISEASE_OUTCOME_CD = cmb019MEN040F010.Text                              '転帰区分
            DiseaseInfo.DISEASE_OUTCOME_NM = lbl020MEN040F010.Text                              '転機区分（名称）
            DiseaseInfo.ICDO_FORM_CD = cmb042MEN040F010.Text                                  '組織形態（総数）
            DiseaseInfo.ICDO_FORM_6DIGS_CD = cmb044MEN040F010.Text                            '組織形態６桁
            DiseaseInfo.CAUSE_GRP_CD = cmb049MEN040F010.Text                                  '原死因告示名コード
            DiseaseInfo.CAUSE_4DIGS_CD = cmb051MEN040F010.Text                                '原死因4桁（総数）
            DiseaseInfo.CNR_REG_STATUS_CD = cmb108MEN040F010.Text                               '罹患がん登録拡充ステータス
            DiseaseInfo.DISEASE = txt016MEN040F010.Text                                     '疾病名
            DiseaseInfo.PLURAL_GRP_CD = txt022MEN040F010.Text                                 '多重がん集計
            DiseaseInfo.REMARKS1 = txt104MEN040F010.Text                                        '備考1
            DiseaseInfo.REMARKS2 = txt106MEN040F010.Text                                        '備考2
            DiseaseInfo.ICDO_FORM_NM = txt043MEN040F010.Text                                  '組織形態名称
            DiseaseInfo.SPECIMEN_NO = txt047MEN040F010.Text                                   '検体番号
            DiseaseInfo.CAUSE_GRP_NM = txt050MEN040F010.Text                                  '原死因告示名内容
            ' Check box states are converted through setCheckBoxValue rather than stored as
            ' Boolean.
            DiseaseInfo.HSP_CHANCE_DISEASE_FLG = cliMENCOMMON.setCheckBoxValue(DirectCast(chk005MEN040F010, CheckBox).Checked)                         '入院契機となった疾病か
            DiseaseInfo.DISEASE_MED_RES_FLG1 = cliMENCOMMON.setCheckBoxValue(DirectCast(chk007MEN040F010, CheckBox).Checked)                           '疾患の所在地で受診した場合
            DiseaseInfo.DISEASE_MED_RES_FLG2 = cliMENCOMMON.setCheckBoxValue(DirectCast(chk008MEN040F010, CheckBox).Checked)                           '公費、住所地特例を適用した診療を受けた場合の診断病名
            DiseaseInfo.HSP_DISEASE_FLG = cliMENCOMMON.setCheckBoxValue(DirectCast(chk010MEN040F010, CheckBox).Checked)                                 '入院中に発生した疾病
            DiseaseInfo.AFTER_HSP_DISEASE_FLG = cliMENCOMMON.setCheckBoxValue(DirectCast(chk011MEN040F010, CheckBox).Checked)                           '退院後に発生した疾病
            DiseaseInfo.DEATH_DISEASE_FLG = cliMENCOMMON.setCheckBoxValue(DirectCast(chk097MEN040F010, CheckBox).Checked)                               '死亡者の疾患か？（死亡診断）
            DiseaseInfo.DEATH_CAUSE_FLG = cliMENCOMMON.setCheckBoxValue(DirectCast(chk098MEN040F010, CheckBox).Checked)                                 '死亡原因病名か？（直死因傷病名シーケンス）
            DiseaseInfo.DIRECT_DEATH_DISEASE_FLG = cliMENCOMMON.setCheckBoxValue(DirectCast(chk101MEN040F010, CheckBox).Checked)                        '直接死因となる傷病名か？ （直死因傷病名）

            ' A date is set only when its text is non-empty. CDate throws on text it cannot parse,
            ' and that exception is rethrown to the caller.
            If Not String.IsNullOrEmpty(dte024MEN040F010.Text) Then　
                DiseaseInfo.DIAGNOSIS_DT = CDate(dte024MEN040F010.Text) '診断日
            End If

            If Not String.IsNullOrEmpty(dte026MEN040F010.Text) Then
                DiseaseInfo.ONSET_DT = CDate(dte026MEN040F010.Text)                       '開始日
            End If

            If Not String.IsNullOrEmpty(dte028MEN040F010.Text) Then　
                DiseaseInfo.END_DT = CDate(dte028MEN040F010.Text)                         '終了日
            End If
            If Not String.IsNullOrEmpty(dte111MEN040F010.Text) Then　
                DiseaseInfo.CNR_REG_EXTRACT_DT = CDate(dte111MEN040F010.Text)             'がん2次利用抽出日
            End If
            DiseaseInfo.L_GRP_CD = lbl057MEN040F010.Text                                        'ICD10疾病大グループコード
            DiseaseInfo.M_GRP_CD = lbl059MEN040F010.Text                                        'ICD10疾病中グループコード
            DiseaseInfo.S_GRP_CD = lbl061MEN040F010.Text                                                     'ICD10疾病小グループコード
            DiseaseInfo.GRP300_CD = lbl063MEN040F010.Text                                      'ICD10-300グループコード
            DiseaseInfo.A_GRP_CD = lbl067MEN040F010.Text                                                     'ICD-O-3 ・a軸グループコード
            DiseaseInfo.B_GRP_CD = lbl069MEN040F010.Text                                                     'ICD-O-3 ・b軸グループコード
            DiseaseInfo.C_GRP_CD = lbl071MEN040F010.Text                                             'ICD-O-3 ・c軸グループコード
            DiseaseInfo.ICD9_L_GRP_CD = lbl074MEN040F010.Text                                  'ICD9大分類グループコード
            DiseaseInfo.ICD9_M_GRP_CD = lbl076MEN040F010.Text                                  'ICD9中分類グループコード
            DiseaseInfo.ICD9_ASST_GRP1_CD = lbl078MEN040F010.Text                                  'ICD9分類項目の内訳１のアセスメントグループコード
            DiseaseInfo.ICD9_ASST_GRP2_CD = lbl079MEN040F010.Text                                  'ICD9分類項目の内訳２のアセスメントグループコード
            DiseaseInfo.ICD9_ASST_GRP3_CD = lbl080MEN040F010.Text                                  'ICD9分類項目の内訳３のアセスメントグループコード
            DiseaseInfo.DEATH_GRP_CD = lbl065MEN040F010.Text                                    '総務省死因分類グループコード
            DiseaseInfo.HSP_DISEASE_CD = lbl089MEN040F010.Text                                 '入院疾患コード
            DiseaseInfo.DISEASE_MNG_DIV = lbl091MEN040F010.Text                                 '疾病管理区分
            ' An empty management-number label becomes 0; non-numeric text makes CInt throw.
            DiseaseInfo.DISEASE_MNG_NO = If(Not String.IsNullOrEmpty(lbl092MEN040F010.Text), CInt(lbl092MEN040F010.Text), 0)            '疾病管理番号
            DiseaseInfo.ICDO_MNG_DIV = lbl094MEN040F010.Text                                     'ICDO管理区分
            DiseaseInfo.ICDO_MNG_NO = If(Not String.IsNullOrEmpty(lbl095MEN040F010.Text), CInt(lbl095MEN040F010.Text), 0)           'ICD-O管理番号
            DiseaseInfo.CAUSE_L_GRP_CD = lbl084MEN040F010.Text                                  '原死因大分類コード
            DiseaseInfo.CAUSE_DEATH_GRP_CD = lbl087MEN040F010.Text                              '原死因総務省大分類コード

            ' The fixed code is read from the combo's selected row; when no row is selected it is
            ' left unset.
            If Not cmb003MEN040F010.SelectedRowValue Is Nothing Then
                DiseaseInfo.DISEASE_DIV_FIXED_CD = cmb003MEN040F010.SelectedRowValue.Item("FIXED_CD").ToString '固定コード
            End If
            ' The end date, outcome code and fixed code are copied from ChRec rather than from the
            ' input controls.
            DiseaseInfo.CH_END_DT = ChRec.END_DT
            DiseaseInfo.END_OUTCOME_CD = ChRec.END_OUTCOME_CD
            DiseaseInfo.FIXED_CD = ChRec.END_OUTCOME_FIXED_CD
            ' The checker takes a list, which here holds only this one record.
            chkList = New ArrayList
            chkList.Add(DiseaseInfo)
            ' 疾患情報チェック処理
            For Each chkECnt In cliMEN010F060.chkDiseaseNameInfo(chkList, Me, 0, Nothing)
                If IIf(chkECnt Is Nothing, 0, chkECnt) <> 0 Then
                    chkDataRow = MsgBoxResult.No
                End If
            Next

        Catch ex As Exception
            Throw
        Finally
            DiseaseInfo = Nothing
            chkList = Nothing
            chkECnt = Nothing
        End Try

    End Function

#End Region

End Class
