' Builds child-delivery records, either from the editing controls or from the stored child table,
' and passes them as a list to the shared checker on cliMEN010F060, which returns one count per
' record. The single-entry check reads the controls and returns Yes, No or Cancel. The all-rows
' check walks the live rows of datCbChild and adds a confirmation when a child's delivery date is
' off. Both take the mother's delivery date from dte014MEN100F010, and both find stillbirth rows
' with a filter built from CONST_SELECT_M_CbSb_KEY plus a serial number. The stored stillbirth
' table datCbSb is refreshed from the displayed one, datDispCbSb, for pNowSerialNo, and grid rows
' carrying a given new-row marker can have their marker and sequence cleared.
Imports XCM.clsSysMst
Imports XMS.clsDataBase
Imports XCM.clsComFnc
Imports XCM.clsComNum
Imports XCM.clsComVal
Imports XCM.clsComCnt
Imports XCM.BT_Mask.metType

Partial Public Class MEN100F010
    Inherits MEN000F040

#Region "定数定義"
#End Region

#Region "変数定義"
#End Region

#Region "コントロール"
#End Region

#Region "処理名 新規行クリア処理 "
    ''' <summary>
    ''' 新規行クリア処理
    ''' </summary>
    ''' <param name="aNewRow">(IN)新規行フラグ</param>
    ''' <remarks>2012/07/23</remarks>
    Private Sub resetNewRow(ByVal aNewRow As String)
        ' Clears AddCol4NewRow and AddCol4RowSeq on every grid row whose marker equals aNewRow;
        ' rows with any other marker are left untouched.
        log(logLevel.INFO_, "resetNewRow", "新規行クリア処理 Start")
        Dim dgvrow As DataGridViewRow = Nothing
        Dim drwv As DataRowView = Nothing
        Dim drow As DataRow = Nothing
        Try

            '引数で渡されてきた文字列が存在しない場合
            If String.IsNullOrEmpty(aNewRow) Then
                ' A DBNull marker turns into an empty string through ToString, so without this
                ' exit an empty argument would match, and clear, every unmarked row.
                Exit Sub
            End If

            '追加列1が新規行フラグの行をクリア
            For Each dgvrow In dgv050MEN100F010.Rows
                ' Each grid row is expected to be bound to a DataRowView, and the change is made
                ' on its underlying DataRow so it lands in the source table.
                drwv = dgvrow.DataBoundItem
                drow = drwv.Row
                With drow
                    ' The comparison is on text, so for example aNewRow "1" clears only rows whose
                    ' marker reads "1", and rows with no marker read "" and are skipped.
                    If .Item("AddCol4NewRow").ToString() <> aNewRow Then
                        Continue For
                    End If
                    ' BeginEdit and EndEdit apply both cleared columns as one row edit, so row
                    ' events are held until both values are set.
                    .BeginEdit()
                    .Item("AddCol4NewRow") = DBNull.Value
                    .Item("AddCol4RowSeq") = DBNull.Value
                    .EndEdit()
                End With
            Next

        Catch ex As Exception
            ' The exception is rethrown unchanged; the Finally block only drops the local
            ' references.
            Throw
        Finally
            dgvrow = Nothing
            drwv = Nothing
            drow = Nothing
        End Try
    End Sub
#End Region

#Region "処理名 分娩児死産情報格納処理 "
    ''' <summary>
    ''' 分娩児死産情報格納処理
    ''' </summary>
    ''' <remarks>2012/09/21</remarks>
    Private Sub updCbSb()
        ' Drops every stored stillbirth row for the current serial, then merges in the displayed
        ' rows, so the stored table ends up holding what the screen shows for that serial.
        log(logLevel.INFO_, "updCbSb", "分娩児死産情報格納処理 Start")
        Dim drw As DataRow = Nothing
        Dim drwAry() As DataRow = Nothing
        Try

            '児死産情報を検索
            drwAry = datCbSb.Select(CONST_SELECT_M_CbSb_KEY & pNowSerialNo)

            '取得した児死産情報を削除
            For Each drw In drwAry
                ' Removal is safe inside the loop because Select returned a separate array.
                ' Rows.Remove acts like Delete followed by AcceptChanges, so no Deleted row is
                ' left behind for these records.
                datCbSb.Rows.Remove(drw)
            Next

            '画面で表示されている最新の情報をマージ
            datCbSb.Merge(datDispCbSb)

        Catch ex As Exception
            Throw
        Finally
            drwAry = Nothing
            drw = Nothing
        End Try
    End Sub
#End Region

#Region "処理名 分娩児入力チェック "
    ''' <summary>
    ''' 分娩児入力チェック
    ''' </summary>
    ''' <returns>(OUT)チェック結果　Yes:正常　No:エラー　Cancel:入力なし</returns>
    ''' <remarks>2012/07/09</remarks>
    Private Function chkDataRow() As MsgBoxResult
        ' The result is Yes when the shared checker reports no errors, No when any record has a
        ' nonzero count, and Cancel when nothing was entered and no stillbirth row is displayed.
        log(logLevel.INFO_, "chkDataRow", "分娩児入力チェック Start")
        ' The result starts as Yes and only the checker loop below can turn it into No.
        Dim chkResult = MsgBoxResult.Yes
        Dim datAL As ArrayList
        Dim chkCnt As Object = Nothing
        Dim datCbChildInfo As datCbChildInfo
        Dim drw As DataRow
        Dim drwAry() As DataRow
        Dim drwWk As DataRow
        Dim chkCntAL As ArrayList

        Try
            ' Since chkNullOrEmp is False, each "chkNullOrEmp <> x" test equals x. The condition
            ' therefore holds only when every input is empty, every check box is unchecked, and
            ' the child delivery date is empty or still at pFirstSelectValue.
            Dim chkNullOrEmp As Boolean = False

            '空または初期値の場合に終了
            If chkNullOrEmp <> String.IsNullOrEmpty(cmb052MEN100F010.Text) AndAlso _
                (String.IsNullOrEmpty(dte056MEN100F010.Text) OrElse dte056MEN100F010.Text = pFirstSelectValue) AndAlso _
                chkNullOrEmp <> msk057MEN100F010.IsNullOrEmpty AndAlso _
                chkNullOrEmp <> String.IsNullOrEmpty(cmb059MEN100F010.Text) AndAlso _
                chkNullOrEmp <> String.IsNullOrEmpty(cmb061MEN100F010.Text) AndAlso _
                chkNullOrEmp <> String.IsNullOrEmpty(txt064MEN100F010.Text) AndAlso _
                chkNullOrEmp <> msk066MEN100F010.IsNullOrEmpty AndAlso _
                chkNullOrEmp <> String.IsNullOrEmpty(num068MEN100F010.Text) AndAlso _
                chkNullOrEmp <> String.IsNullOrEmpty(num071MEN100F010.Text) AndAlso _
                chkNullOrEmp <> String.IsNullOrEmpty(cmb074MEN100F010.Text) AndAlso _
                chkNullOrEmp <> String.IsNullOrEmpty(cmb077MEN100F010.Text) AndAlso _
                chkNullOrEmp <> (Not chk079MEN100F010.Checked) AndAlso _
                chkNullOrEmp <> (Not chk080MEN100F010.Checked) AndAlso _
                chkNullOrEmp <> (Not chk081MEN100F010.Checked) AndAlso _
                chkNullOrEmp <> (Not chk083MEN100F010.Checked) AndAlso _
                chkNullOrEmp <> (Not chk084MEN100F010.Checked) AndAlso _
                chkNullOrEmp <> (Not chk085MEN100F010.Checked) AndAlso _
                chkNullOrEmp <> (Not chk086MEN100F010.Checked) AndAlso _
                chkNullOrEmp <> (Not chk087MEN100F010.Checked) AndAlso _
                chkNullOrEmp <> String.IsNullOrEmpty(cmb089MEN100F010.Text) AndAlso _
                chkNullOrEmp <> String.IsNullOrEmpty(cmb092MEN100F010.Text) AndAlso _
                chkNullOrEmp <> String.IsNullOrEmpty(cmb095MEN100F010.Text) AndAlso _
                chkNullOrEmp <> String.IsNullOrEmpty(cmb098MEN100F010.Text) AndAlso _
                chkNullOrEmp <> String.IsNullOrEmpty(txt101MEN100F010.Text) Then

                '児死産情報が存在する場合は処理継続
                For Each drwWk In datDispCbSb.Rows
                    ' Deleted rows do not count. The first live stillbirth row jumps to ChkStart,
                    ' so a blank entry is still validated when stillbirth data exists.
                    If drwWk.RowState = DataRowState.Deleted Then
                        Continue For
                    Else
                        GoTo ChkStart
                    End If
                Next

                '娩出日を空にする
                dte056MEN100F010.DateValue = CDate(Nothing)

                ' With no input and no live stillbirth row, the child delivery date is reset and
                ' Cancel signals that there is nothing to check.
                Return MsgBoxResult.Cancel

            End If

ChkStart:
            '分娩児情報インスタンス生成
            datCbChildInfo = New datCbChildInfo

            'キー項目
            datCbChildInfo.PATIENT_NO = Me.PatientNo
            ' The key fields come from the form, and CB_SERIAL_NO is the same pNowSerialNo that
            ' selects the stillbirth rows further down.
            datCbChildInfo.HSP_HISTORY_NO = Me.HspHistoryNo
            datCbChildInfo.CH_NO = Me.ChNo
            datCbChildInfo.CB_SERIAL_NO = Me.pNowSerialNo

            ' cliMENCOMMON is used only through setCheckBoxValue, which turns each check box state
            ' into the value stored on the record.
            With cliMENCOMMON

                '子の性別
                datCbChildInfo.GENDER_CD = cmb052MEN100F010.Text

                '分娩日
                If Not String.IsNullOrEmpty(dte014MEN100F010.Text) Then
                    ' Dates are copied only when their control holds text, so a blank control
                    ' leaves the property at its initial value rather than storing a converted
                    ' empty date.
                    datCbChildInfo.CB_DT = dte014MEN100F010.DateValue
                End If

                '娩出日
                If Not String.IsNullOrEmpty(dte056MEN100F010.Text) Then
                    datCbChildInfo.CHD_CB_DT = dte056MEN100F010.DateValue
                End If

                '娩出時間
                If Not msk057MEN100F010.IsNullOrEmpty Then
                    datCbChildInfo.CHD_CB_TIME = String.Format("{0:HH:mm}", msk057MEN100F010.ValidateText)
                End If

                '子のABO型
                datCbChildInfo.CHD_BLOODTYPE_CD = cmb059MEN100F010.Text

                '子のRh
                datCbChildInfo.CHD_RH_CD = cmb061MEN100F010.Text

                '新生児看護記録番号
                datCbChildInfo.NEWBORN_NO = txt064MEN100F010.Text

                '子の診察券番号
                datCbChildInfo.CHD_PATIENT_NO = msk066MEN100F010.Text

                '身長
                If Not String.IsNullOrEmpty(num068MEN100F010.Text) Then
                    ' Height is kept as a Double, so a fractional value entered in the control is
                    ' passed through as it is.
                    datCbChildInfo.NEWBORN_STATURE = num068MEN100F010.DblValue
                End If

                '体重
                If Not String.IsNullOrEmpty(num071MEN100F010.Text) Then
                    ' CInt rounds half to even, so a weight of 3250.5 becomes 3250 and 3251.5
                    ' becomes 3252.
                    datCbChildInfo.NEWBORN_WEIGHT = CInt(num071MEN100F010.DblValue)
                End If

                '直後のAPGAR（1分）
                datCbChildInfo.APGARSCORE_1MIN = cmb074MEN100F010.Text

                '心拍停止又は自発呼吸その他の異常の発見を考慮した直後のAPGAR（5分）
                datCbChildInfo.APGARSCORE_5MIN = cmb077MEN100F010.Text

                '未熟児
                datCbChildInfo.IMMATURE = .setCheckBoxValue(chk079MEN100F010.Checked)

                '奇形
                datCbChildInfo.DEFORMITY = .setCheckBoxValue(chk080MEN100F010.Checked)

                '死産
                datCbChildInfo.STILLBIRTH = .setCheckBoxValue(chk081MEN100F010.Checked)

                '出生児パターン1
                datCbChildInfo.CB_PTN1 = cmb089MEN100F010.Text

                '出生児パターン2
                datCbChildInfo.CB_PTN2 = cmb092MEN100F010.Text

                '出生児パターン3
                datCbChildInfo.CB_PTN3 = cmb095MEN100F010.Text

                '出生児パターン4
                datCbChildInfo.CB_PTN4 = cmb098MEN100F010.Text

                'II,児分娩回数
                datCbChildInfo.CHD_CB_CHK1 = .setCheckBoxValue(chk083MEN100F010.Checked)

                'III,分娩の状況
                datCbChildInfo.CHD_CB_CHK2 = .setCheckBoxValue(chk084MEN100F010.Checked)

                'IV,家族歴-疾病(II,児分娩回数)
                datCbChildInfo.CHD_CB_CHK3 = .setCheckBoxValue(chk085MEN100F010.Checked)

                'V,妊娠歴-結果(妊娠)
                datCbChildInfo.CHD_CB_CHK4 = .setCheckBoxValue(chk086MEN100F010.Checked)

                'VII,既往歴(児の健康状態)
                datCbChildInfo.CHD_CB_CHK5 = .setCheckBoxValue(chk087MEN100F010.Checked)

                '摘要(児の健康状態)
                datCbChildInfo.CHD_REMARKS = txt101MEN100F010.Text
            End With

            ' The stillbirth patient number is filled only when the stillbirth box is checked, and
            ' it is looked up among the displayed rows for the current serial.
            If chk081MEN100F010.Checked Then

                '死産児情報を取得
                drwAry = datDispCbSb.Select(CONST_SELECT_M_CbSb_KEY & pNowSerialNo)
                '患者番号を取得
                For Each drw In drwAry
                    ' When several rows match, each one overwrites the previous value, so the last
                    ' row's PATIENT_NO is kept; with no match the field stays unset.
                    datCbChildInfo.CB_SB_PATIENT_NO = drw.Item("PATIENT_NO").ToString
                Next

            End If

            '配列生成
            datAL = New ArrayList
            ' The shared checker takes a list, so the single record is wrapped in a one-element
            ' ArrayList.
            datAL.Add(datCbChildInfo)

            '分娩児情報チェック共通関数を呼び出し
            chkCntAL = Me.cliMEN010F060.chkCbChildInfo(datAL, Me, 0, Nothing)

            '戻り値の配列を取得
            For Each chkCnt In chkCntAL
                ' A Nothing entry counts as zero, and any nonzero count marks the entry as an
                ' error. The loop keeps going, so the result stays No once set.
                If IIf(chkCnt Is Nothing, 0, chkCnt) <> 0 Then
                    chkResult = MsgBoxResult.No
                End If
            Next

            ' Yes is returned only if every count in chkCntAL was zero or Nothing.
            Return chkResult

        Catch ex As Exception
            Throw
        Finally
            datCbChildInfo = Nothing
            datAL = Nothing
            chkCntAL = Nothing
            chkCnt = Nothing
            drwAry = Nothing
            drw = Nothing
            drwWk = Nothing
        End Try
    End Function
#End Region

#Region "処理名:全分娩児入力チェック"
    ''' <summary>
    ''' 全分娩児入力チェック
    ''' </summary>
    ''' <returns>(OUT)チェック結果　True:正常終了　false:エラー</returns>
    ''' <remarks>2012/12/10</remarks>
    Private Function chkDataRowAll() As Boolean
        ' Validates every stored child row in one call to the shared checker. It then asks for
        ' confirmation when any child delivery date is neither the delivery date nor the day
        ' after.
        log(logLevel.INFO_, "chkDataRowAll", "全分娩児入力チェック Start")
        ' chkResult starts True, so when there are no rows to check the method returns True.
        Dim chkResult As Boolean = True
        Dim datAL As ArrayList
        ' chkFlg is set when at least one row fails the date rule, and it is acted on only after
        ' the shared check has passed.
        Dim chkFlg As Boolean = False
        Dim chkCnt As Object = Nothing
        Dim datCbChildInfo As datCbChildInfo
        Dim drw As DataRow
        Dim drwAry() As DataRow
        Dim drwWk As DataRow = Nothing
        Dim chkCntAL As ArrayList


        Try

            '配列生成
            datAL = New ArrayList

            '分娩児情報の入力チェックを行う
            For Each drwWk In datCbChild.Rows

                ' Reading Item on a deleted row throws, so deleted rows have to be skipped before
                ' any column is accessed.
                If drwWk.RowState = DataRowState.Deleted Then
                    Continue For
                End If
                ' Rows whose AddCol4NewRow is "9" are left out of the check entirely.
                If drwWk.Item("AddCol4NewRow").ToString = "9" Then
                    Continue For
                End If

                '分娩児情報インスタンス生成
                datCbChildInfo = New datCbChildInfo

                With datCbChildInfo

                    'キー項目
                    .PATIENT_NO = drwWk.Item("PATIENT_NO")
                    ' Key values are copied straight from the row as Object values.
                    .HSP_HISTORY_NO = drwWk.Item("HSP_HISTORY_NO")
                    .CH_NO = drwWk.Item("CH_NO")
                    .CB_SERIAL_NO = drwWk.Item("CB_SERIAL_NO")

                    '子の性別
                    .GENDER_CD = drwWk.Item("GENDER_CD").ToString

                    '娩出日
                    If IsDate(drwWk.Item("CHD_CB_DT")) Then
                        ' IsDate is False for DBNull, so an empty child delivery date leaves
                        ' CHD_CB_DT unset and the date rule below is skipped for that row.
                        .CHD_CB_DT = drwWk.Item("CHD_CB_DT")
                    End If

                    '娩出時間
                    .CHD_CB_TIME = drwWk.Item("CHD_CB_TIME").ToString

                    '子のABO型
                    .CHD_BLOODTYPE_CD = drwWk.Item("CHD_BLOODTYPE_CD").ToString

                    '子のRh
                    .CHD_RH_CD = drwWk.Item("CHD_RH_CD").ToString

                    '新生児看護記録番号
                    .NEWBORN_NO = drwWk.Item("NEWBORN_NO").ToString

                    '子の診察券番号
                    .CHD_PATIENT_NO = drwWk.Item("CHD_PATIENT_NO").ToString

                    '身長
                    If IsNumeric(drwWk.Item("NEWBORN_STATURE")) Then
                        ' IsNumeric is False for DBNull, so numeric columns are copied only when
                        ' they hold a value; the same guard is used for weight and every flag
                        ' column.
                        .NEWBORN_STATURE = drwWk.Item("NEWBORN_STATURE")
                    End If

                    '体重
                    If IsNumeric(drwWk.Item("NEWBORN_WEIGHT")) Then
                        .NEWBORN_WEIGHT = drwWk.Item("NEWBORN_WEIGHT")
                    End If

                    '直後のAPGAR（1分）
                    .APGARSCORE_1MIN = drwWk.Item("APGARSCORE_1MIN").ToString

                    '心拍停止又は自発呼吸その他の異常の発見を考慮した直後のAPGAR（5分）
                    .APGARSCORE_5MIN = drwWk.Item("APGARSCORE_5MIN").ToString

                    '未熟児
                    If IsNumeric(drwWk.Item("IMMATURE")) Then
                        ' The flag columns follow the same rule, so an empty column leaves the
                        ' property unset instead of storing DBNull.
                        .IMMATURE = drwWk.Item("IMMATURE")
                    End If

                    '奇形
                    If IsNumeric(drwWk.Item("DEFORMITY")) Then
                        .DEFORMITY = drwWk.Item("DEFORMITY")
                    End If

                    '死産
                    If IsNumeric(drwWk.Item("STILLBIRTH")) Then
                        .STILLBIRTH = drwWk.Item("STILLBIRTH")
                    End If

                    '出生児パターン1
                    .CB_PTN1 = drwWk.Item("CB_PTN1").ToString

                    '出生児パターン2
                    .CB_PTN2 = drwWk.Item("CB_PTN2").ToString

                    '出生児パターン3
                    .CB_PTN3 = drwWk.Item("CB_PTN3").ToString

                    '出生児パターン4
                    .CB_PTN4 = drwWk.Item("CB_PTN4").ToString

                    'II,児分娩回数
                    If IsNumeric(drwWk.Item("CHD_CB_CHK1")) Then
                        .CHD_CB_CHK1 = drwWk.Item("CHD_CB_CHK1")
                    End If

                    'III,分娩の状況
                    If IsNumeric(drwWk.Item("CHD_CB_CHK2")) Then
                        .CHD_CB_CHK2 = drwWk.Item("CHD_CB_CHK2")
                    End If

                    'IV,家族歴-疾病
                    If IsNumeric(drwWk.Item("CHD_CB_CHK3")) Then
                        .CHD_CB_CHK3 = drwWk.Item("CHD_CB_CHK3")
                    End If

                    'V,妊娠歴-結果
                    If IsNumeric(drwWk.Item("CHD_CB_CHK4")) Then
                        .CHD_CB_CHK4 = drwWk.Item("CHD_CB_CHK4")
                    End If

                    'VII,既往歴
                    If IsNumeric(drwWk.Item("CHD_CB_CHK5")) Then
                        .CHD_CB_CHK5 = drwWk.Item("CHD_CB_CHK5")
                    End If

                    '摘要
                    .CHD_REMARKS = drwWk.Item("CHD_REMARKS").ToString

                    '分娩日
                    If Not String.IsNullOrEmpty(dte014MEN100F010.Text) Then
                        ' The delivery date is taken from the form control for every row, not from
                        ' the row itself.
                        .CB_DT = dte014MEN100F010.DateValue
                    End If

                    '死産判定処理
                    If Not .STILLBIRTH Is Nothing AndAlso .STILLBIRTH.Value = -1 Then

                        '死産児情報を取得
                        drwAry = datCbSb.Select(CONST_SELECT_M_CbSb_KEY & .CB_SERIAL_NO.Value)
                        '患者番号を取得
                        For Each drw In drwAry
                            ' A STILLBIRTH value of -1 marks a stillbirth. Unlike chkDataRow, the
                            ' lookup uses the stored datCbSb table and each row's own
                            ' CB_SERIAL_NO, and the last matching row wins.
                            datCbChildInfo.CB_SB_PATIENT_NO = drw.Item("PATIENT_NO").ToString
                        Next

                    End If

                    '分娩日チェック
                    If Not .CB_DT Is Nothing AndAlso Not .CHD_CB_DT Is Nothing Then

                        ' If the delivery day is D, a child date of D or D+1 passes, while D-1 or
                        ' D+2 sets the flag.
                        If .CB_DT.Value <> .CHD_CB_DT.Value AndAlso .CB_DT.Value.AddDays(1) <> .CHD_CB_DT.Value Then

                            ' The flag does not stop the loop; every row is still added and
                            ' checked.
                            chkFlg = True

                        End If

                    End If

                End With

                '配列に追加
                datAL.Add(datCbChildInfo)

            Next

            '登録データが存在する場合
            If datAL.Count > 0 Then
                '分娩児情報チェック共通関数を呼び出し
                chkCntAL = Me.cliMEN010F060.chkCbChildInfo(datAL, Me, 0, Nothing)

                '戻り値の配列を取得
                For Each chkCnt In chkCntAL

                    ' A Nothing count is treated as zero, and any nonzero count fails the whole
                    ' check.
                    If IIf(chkCnt Is Nothing, 0, chkCnt) <> 0 Then
                        chkResult = False
                    End If

                Next
            End If

            '登録対象のデータがエラーではなく分娩日、分娩日　+ 1日以外の場合
            If chkResult AndAlso chkFlg Then
                ' The question is asked only when the shared check passed. Answering No turns the
                ' result into False, and Yes keeps it True.
                If confMsg("Q0001", MessageBoxButtons.YesNo, "児分娩日が分娩日または分娩日＋１日と違うデータがあります。このまま登録して", Nothing) = MsgBoxResult.No Then
                    chkResult = False
                End If
            End If

            ' True means every row passed and any date warning was accepted.
            Return chkResult

        Catch ex As Exception
            Throw
        Finally
            chkFlg = False
            drwWk = Nothing
            datCbChildInfo = Nothing
            datAL = Nothing
            chkCntAL = Nothing
            chkCnt = Nothing
            drwAry = Nothing
            drw = Nothing
        End Try
    End Function
#End Region

End Class
