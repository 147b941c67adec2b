' Helpers for the admission screen. They show one supplementary item 2 value in a label, read item
' and extraction masters, build row filters, work out the medical-cost date range and copy control
' values into the shared admission record. setAsst2 picks which of several shared supplementary
' item 2 tables supplies a field's value, based on the item's extraction type. getAsst2CntValue
' then turns that raw value into display text by item type, using the definitions from
' Asst2ItemMst and the content names in dtAsst2Cnt. The master readers run fixed SQL through a
' clsDB passed in by the caller. getMedCostDays, setInnerData and chkModifiedHspRec all work on
' the shared HspRec, comparing it with HspRecPrevious or HspRecOld.
Option Strict Off
Option Explicit On

Imports XCM
Imports XSP
Imports XMS

Imports MEN.clsMENCOMMON
Imports XSP.clsCom

Partial Public Class MEN020F010
    Inherits MEN000F020

#Region "変数定義"
#End Region

#Region "main process"
    ''' <summary>
    ''' 補足項目２の値を設定するメソッド
    ''' </summary>
    ''' <param name="dat">補足項目２情報(datMTM_EXTRACT_ITM)</param>
    ''' <param name="lbltitle">補足項目名表示ラベル(ASYMD, ASYMM, ASYMD_AGE, ASYMM_AGE, ASYCD_DEPT, ASYCD_WARD, HSP_TOP_CHK, HSP_DIAGCD_MAIN_ORDER, HSP_DIAGCD_OTH_ORDER, OPE_DIAGCD_MAIN_ORDER, OPE_DIAGCD_OTH_ORDER, ASYCD_DPC, NY_DAYS, INFECTION_CHK, HSP_OUTCOME_CD, HSP_TOTAL_MED_COST, HSP_TOTAL_MED_COST_BP, HSP_TOTAL_MED_COST_BP_SUM)</param>
    ''' <param name="lblinfo">補足項目情報表示ラベル</param>
    ''' <remarks>データソースより取得した値を表示します</remarks>
    Private Sub setAsst2(ByVal dat As datMTM_EXTRACT_ITM, ByVal lblTitle As Label, ByVal lblInfo As Label)
        Const cMETHOD As String = "setAsst2"

        log(clsSysMst.logLevel.debug, cMETHOD, "補足項目２情報設定 Start")

        Dim com As clsCom = Nothing
        Dim dt As DataTable = Nothing
        Dim rows() As DataRow = Nothing

        Try
            ' The label is left alone if there is no field name, if dtAsst2 has no rows, or if
            ' dtAsst2 has no column of that name. It also keeps its existing text whenever a case
            ' below finds no non-empty value.
            If String.IsNullOrEmpty(dat.FIELD_NM) Then Exit Sub
            If dtAsst2 Is Nothing OrElse dtAsst2.Rows.Count = 0 Then Exit Sub
            If dtAsst2.Columns.Contains(dat.FIELD_NM) = False Then Exit Sub

            com = New clsCom
            ' EXTRACT_OBJECT chooses the source tables. Any value other than the four cases
            ' handled here leaves the label untouched.
            Select Case dat.EXTRACT_OBJECT
                Case clsConst.EnuAsst2Typ.MainOrder   '1:最大
                    ' The first row of dtAsst2MainDpm whose field is not empty supplies the value,
                    ' and Exit For stops later rows from overwriting it. getAsst2CntValue may
                    ' return Nothing, and assigning that to Text blanks the label.
                    For Each dr As DataRow In dtAsst2MainDpm.Rows
                        If Not String.IsNullOrEmpty(dr(dat.FIELD_NM).ToString()) Then
                            lblInfo.Text = getAsst2CntValue(dat.FIELD_NM, dr(dat.FIELD_NM).ToString)
                            Exit For
                        End If
                    Next
                ' The three tables are scanned in turn, and each scan overwrites the label when it
                ' finds a value, so the last table holding one wins: dtAsst2 beats dtAsst2OutHsp,
                ' which beats dtAsst2MainDpm. For example, with values only in dtAsst2MainDpm and
                ' dtAsst2OutHsp, the label shows the dtAsst2OutHsp value.
                Case clsConst.EnuAsst2Typ.AscOrder1   '3:小さい順1番目
                    For Each dr As DataRow In dtAsst2MainDpm.Rows
                        If Not String.IsNullOrEmpty(dr(dat.FIELD_NM).ToString()) Then
                            lblInfo.Text = getAsst2CntValue(dat.FIELD_NM, dr(dat.FIELD_NM).ToString)
                            Exit For
                        End If
                    Next
                    For Each dr As DataRow In dtAsst2OutHsp.Rows
                        If Not String.IsNullOrEmpty(dr(dat.FIELD_NM).ToString()) Then
                            lblInfo.Text = getAsst2CntValue(dat.FIELD_NM, dr(dat.FIELD_NM).ToString)
                            Exit For
                        End If
                    Next
                    For Each dr As DataRow In dtAsst2.Rows
                        If Not String.IsNullOrEmpty(dr(dat.FIELD_NM).ToString()) Then
                            lblInfo.Text = getAsst2CntValue(dat.FIELD_NM, dr(dat.FIELD_NM).ToString)
                            Exit For
                        End If
                    Next
                ' This uses the same last-one-wins pattern as the case above, with dtAsst2Asc
                ' taking precedence over dtAsst2Hsp, and dtAsst2Hsp over dtAsst2MainDpm.
                Case clsConst.EnuAsst2Typ.AscOrder2   '4:小さい順2番目
                    For Each dr As DataRow In dtAsst2MainDpm.Rows
                        If Not String.IsNullOrEmpty(dr(dat.FIELD_NM).ToString()) Then
                            lblInfo.Text = getAsst2CntValue(dat.FIELD_NM, dr(dat.FIELD_NM).ToString)
                            Exit For
                        End If
                    Next
                    For Each dr As DataRow In dtAsst2Hsp.Rows
                        If Not String.IsNullOrEmpty(dr(dat.FIELD_NM).ToString()) Then
                            lblInfo.Text = getAsst2CntValue(dat.FIELD_NM, dr(dat.FIELD_NM).ToString)
                            Exit For
                        End If
                    Next
                    For Each dr As DataRow In dtAsst2Asc.Rows
                        If Not String.IsNullOrEmpty(dr(dat.FIELD_NM).ToString()) Then
                            lblInfo.Text = getAsst2CntValue(dat.FIELD_NM, dr(dat.FIELD_NM).ToString)
                            Exit For
                        End If
                    Next
                Case clsConst.EnuAsst2Typ.NyDay   '5:入院日あり
                    ' The filter "True" keeps every row, and the descending sort on the field puts
                    ' the largest value first, so the loop shows the largest non-empty value.
                    ' Empty cells are skipped by the check in the loop. If the column holds text,
                    ' the order is by text, so "9" comes before "10".
                    rows = dtAsst2.Select("True", dat.FIELD_NM & " DESC")
                    dt = com.getTableFromRows(dtAsst2, rows)
                    For Each dr As DataRow In dt.Rows
                        If Not String.IsNullOrEmpty(dr(dat.FIELD_NM).ToString()) Then
                            lblInfo.Text = getAsst2CntValue(dat.FIELD_NM, dr(dat.FIELD_NM).ToString)
                            Exit For
                        End If
                    Next
            End Select
        Catch ex As Exception
            Throw
        Finally
            com = Nothing
            dt = Nothing
            rows = Nothing
        End Try

    End Sub

    ''' <summary>
    ''' データソースより値を取得するメソッド
    ''' </summary>
    Private Function getValue(dt As DataTable, ByVal strKey As Integer, ByVal strName As String) As String
        Const cMETHOD As String = "getValue"

        log(clsSysMst.logLevel.debug, cMETHOD, "データテーブルより値を取得 Start")

        Dim rows() As DataRow = Nothing

        Try
            If dt Is Nothing Then Return Nothing
            ' The key is compared with the first column of the table, whatever its name, as an
            ' unquoted number. With strKey 5 and a first column named ITEM_CD, the filter is
            ' ITEM_CD = 5, and only the first matching row is read.
            rows = dt.Select(dt.Columns(0).ColumnName & " = " & strKey)

            ' A missing table or no matching row gives Nothing rather than an empty string. A
            ' strName that is not a column of the table makes the Item call throw, and the Catch
            ' rethrows it.
            If rows.Length = 0 Then Return Nothing

            Return rows(0).Item(strName).ToString()

        Catch ex As Exception
            Throw
        Finally
            rows = Nothing
        End Try
    End Function

    ''' <summary>
    ''' 医療費項目マスタで合計フラグがONである件数を取得
    ''' </summary>
    Private Function getMedCostOnCount() As Integer
        Const cMETHOD As String = "getMedCostOnCount"

        log(clsSysMst.logLevel.debug, cMETHOD, "医療費項目マスタ中の合計対象フラグが立っている件数取得 Start")

        Dim al As ArrayList = Nothing
        Dim iCnt As Integer = 0

        Try
            Dim clsMed As New clsMTM_MED_COST_ITM
            ' The master class is disposed in an inner Finally, so it is released even when
            ' getMedCostItmInfo throws. The outer Catch rethrows the exception unchanged.
            Try
                al = clsMed.getMedCostItmInfo()
            Finally
                If clsMed IsNot Nothing Then
                    DirectCast(clsMed, IDisposable).Dispose()
                End If
            End Try
            ' With no list the count is 0. Items with a blank or whitespace-only name are skipped,
            ' and of the rest only those whose TOTAL_OBJECT_FLG is -1 are counted. So three named
            ' items flagged -1, 0 and -1 give 2.
            If al IsNot Nothing Then
                For Each dat As datMTM_MED_COST_ITM In al
                    If String.IsNullOrWhiteSpace(dat.MED_COST_NM) Then
                    Else
                        If dat.TOTAL_OBJECT_FLG = -1 Then
                            iCnt = iCnt + 1
                        End If
                    End If
                Next
            End If

            Return iCnt


        Catch ex As Exception
            Throw
        Finally
            al = Nothing
        End Try
    End Function

    ''' <summary>
    ''' 入退院項目マスタよりレコード取得
    ''' </summary>
    ''' <param name="db">データベースオブジェクト</param>
    ''' <returns>入退院項目マスタデータテーブル(clsDB型)</returns>
    Private Function getHspItm(ByVal db As clsDB) As DataTable
        Const cMETHOD As String = "getHspItm"

        log(clsSysMst.logLevel.debug, cMETHOD, "入退院項目マスタ全件取得 Start")

        Dim dtr As DataTable = Nothing

        Try
            dtr = New DataTable
            With db
                ' All item master rows are returned with no filter, ordered by DSPORDER, with
                ' ITEM_CD breaking ties.
                .setSQLDa("SELECT ITEM_CD, ITEM_NM, ITEM_RNM FROM MTM_HSP_ITM ORDER BY DSPORDER, ITEM_CD", False)
                .execQueryDa(dtr)
            End With
            Return dtr
        Catch ex As Exception
            Throw
        End Try

    End Function

    ''' <summary>
    ''' 入退院項目コード項目名番号を取得
    ''' </summary>
    ''' <param name="dt">入退院項目マスタデータテーブル</param>
    ''' <param name="strItem_Cd">入退院項目コード</param>
    ''' <returns>項目名連番</returns>
    Private Function getHspItmItemNo(ByVal dt As DataTable, ByVal strItem_Cd As String) As String
        Const cMETHOD As String = "getHspItmItemNo"

        log(clsSysMst.logLevel.debug, cMETHOD, "入退院有無コード項目名取得 Start")

        Dim i As Integer = 0
        Dim bFound As Boolean = False
        Dim dv As DataView = Nothing

        Try
            ' Sorting a view over a copy leaves the caller's table and its default view untouched.
            ' The position is counted in ITEM_CD order, not the DSPORDER order that getHspItm
            ' returns, so it can differ from the row's place in that table.
            dv = New DataView(dt.Copy)
            dv.Sort = "ITEM_CD"

            '該当レコードの連番を取得
            For Each newValue As DataRowView In dv
                ' i is the 1-based position of the matching code in sorted order. Codes are
                ' compared as strings, so "01" and "1" do not match.
                i = i + 1
                If newValue("ITEM_CD").ToString = strItem_Cd Then
                    bFound = True
                    Exit For
                End If
            Next
            '該当レコードが存在しない場合もしくは項目名Noが1～6の範囲でない場合処理終了
            If Not bFound OrElse Not (1 <= i AndAlso i <= 6) Then Return Nothing

            ' The Integer is turned into text on return, so the third code in ITEM_CD order gives
            ' "3", while the seventh gives Nothing.
            Return i

        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' 入退院項目内容マスタよりレコード取得
    ''' </summary>
    ''' <param name="db">データベースオブジェクト</param>
    ''' <param name="strItem_Cd">項目コード</param>
    ''' <returns>入退院項目内容マスタデータテーブル(clsDB型)</returns>
    Private Function getHspItmCnt(ByVal db As clsDB, _
                                  ByVal strItem_Cd As String) As DataTable
        Const cMETHOD As String = "getHspItmCnt"

        log(clsSysMst.logLevel.debug, cMETHOD, "入退院項目内容マスタ取得 Start")

        Dim dtr As DataTable = Nothing
        Dim iKey As Long = 0

        Try
            dtr = New DataTable
            With db
                ' The item code goes in as a text parameter rather than being concatenated into
                ' the SQL. Content rows come back in display order, with CNT_CD breaking ties.
                .setSQLDa("SELECT CNT_CD, CNT_NM FROM MTM_HSP_ITM_CNT WHERE ITEM_CD = @ITEM_CD ORDER BY DSPORDER, CNT_CD", False)
                .setParamDa("@ITEM_CD", clsDB.DBDataType.DB_TEXT)
                .setValDa("@ITEM_CD", strItem_Cd)
                db.execQueryDa(dtr)
            End With
            Return dtr
        Catch ex As Exception
            Throw
        End Try

    End Function

#End Region

#Region "補足項目２設定1（病名系）"
    ''' <summary>病名テーブルから該当データロウを取得</summary>
    ''' <param name="dt">病名データテーブル</param>
    ''' <param name="strItemName">抽出項目のフィールド名称</param>
    ''' <param name="iValue">比較対象の値</param>
    ''' <returns>該当データロウを配列で返却</returns>
    Private Function getDiseaseRow(ByVal dt As DataTable, ByVal strItemName As String, ByVal iValue As Integer) As DataRow()
        Const cMETHOD As String = "getDiseaseRow"

        log(clsSysMst.logLevel.debug, cMETHOD, "病名データテーブルよりデータロウ取得")

        Try
            ' The value is concatenated without quotes, so the column must compare as a number. A
            ' field named X with iValue 2 gives the filter X = 2, and every matching row is
            ' returned.
            Return dt.Select(strItemName & " = " & iValue)
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>手術テーブルから該当データロウを取得</summary>
    ''' <param name="dt">手術データテーブル</param>
    ''' <param name="strItemName">抽出項目のフィールド名称</param>
    ''' <param name="strValue">比較対象の値</param>
    ''' <param name="bNotNull">値が設定されている行を取得する場合True</param>
    ''' <returns>該当データロウを配列で返却</returns>
    Private Function getOpeRow(ByVal dt As DataTable, ByVal strItemName As String, ByVal strValue As String, Optional ByVal bNotNull As Boolean = False) As DataRow()
        Const cMETHOD As String = "getOpeRow"

        log(clsSysMst.logLevel.debug, cMETHOD, "手術データテーブルよりデータロウ取得")

        Dim com As clsCom = Nothing

        Try
            com = New clsCom
            ' When bNotNull is True, strValue is ignored and every row with a value in the column
            ' is returned.
            If bNotNull Then Return dt.Select(strItemName & " IS NOT NULL")
            ' Otherwise strValue is passed through getDtItmValue and its result is compared as a
            ' quoted string, giving a filter of the form NAME = 'value'.
            Return dt.Select(strItemName & " = '" & com.getDtItmValue(strValue) & "'")
        Catch ex As Exception
            Throw
        Finally
            com = Nothing
        End Try
    End Function
#End Region


#Region "保存処理"
    ''' <summary>
    ''' DPC抽出項目マスタの内容を取得する関数
    ''' </summary>
    ''' <param name="db">データベースオブジェクト</param>
    ''' <returns>DPC抽出項目マスタの内容(ArrayList)</returns>
    Private Function getlExtractItmMst(ByVal db As clsDB) As ArrayList
        Const cMETHOD As String = "getlExtractItmMst"

        log(clsSysMst.logLevel.debug, cMETHOD, "DPC抽出項目マスタ取得 Start")

        Dim al As ArrayList = Nothing
        Dim lCnt As Long = 0

        Try
            al = New ArrayList
            ' Only extraction items whose L_GRP_CD equals clsConst.EnuMstTyp.Hsp are read, ordered
            ' by M_GRP_CD. execQuery is given the datMTM_EXTRACT_ITM type and the list created
            ' here to fill.
            db.setSQL("SELECT L_GRP_CD, M_GRP_CD, CONTENT, CONTENT_RNM, INPUTCONDITION, TABLE_CD, TABLE_NM, FIELD_CD, FIELD_NM, EXTRACT_OBJECT FROM MTM_EXTRACT_ITM WHERE L_GRP_CD = @L_GRP_CD ORDER BY M_GRP_CD", False)
            db.setParam("L_GRP_CD", clsDB.DBDataType.DB_INTEGER)
            db.setVal("L_GRP_CD", clsConst.EnuMstTyp.Hsp, False)
            lCnt = db.execQuery(GetType(datMTM_EXTRACT_ITM), al, True)

            Return al

        Catch ex As Exception
            Throw
        End Try
    End Function
#End Region

#Region "setting method"
    Private Function getCheckFlgDisp(ByVal flg As clsConst.Enum_CheckBox_Flg) As String
        Const cMETHOD As String = "getCheckFlgDisp"
        Dim drs() As DataRow = Nothing
        Dim i As Integer = CInt(flg)

        Try
            Using data As DataTable = clsConst.getCheckBox()
                ' The numeric value of the enum is matched as text against CHK_CD, so a flag whose
                ' value is 1 gives the filter CHK_CD = '1'. An unknown value returns an empty
                ' string, not Nothing. The Using block disposes the lookup table on each path,
                ' including both returns.
                drs = data.Select("CHK_CD = '" & i.ToString & "'")
                If drs Is Nothing OrElse drs.Length = 0 Then
                    Return String.Empty
                Else
                    Return CStr(drs(0)("CHK_NM"))
                End If
            End Using
        Catch ex As Exception
            Throw
        Finally
            drs = Nothing
        End Try
    End Function

    ''' <summary>
    ''' 補足項目の登録種別が日付項目機の場合、マスタ情報から内容を取得します
    ''' </summary>
    Private Function getAsst2CntValue(ByVal strFieldNm As String, ByVal strValue As String) As String
        Dim com As clsMENCOMMON = Nothing
        Dim asst As datMTM_ASST2_ITM = Nothing
        Dim iTyp As Integer = 0
        Dim rows() As DataRow = Nothing
        Dim filter As String = Nothing

        Try
            com = New clsMENCOMMON
            ' The field definition is looked up through Asst2ItemMst. With no definition
            ' for the field nothing is shown.
            asst = Asst2ItemMst(strFieldNm)
            If asst Is Nothing Then Return Nothing

            ' A type code that is not an integer becomes 0 and is then matched against the cases
            ' like any other code.
            If Integer.TryParse(asst.ITEM_TYPE, iTyp) = False Then iTyp = 0
            Select Case iTyp
                ' Values of these three types are shown exactly as stored.
                Case clsConst.EnuAsst2ItmType.Tni, _
                     clsConst.EnuAsst2ItmType.Number, _
                     clsConst.EnuAsst2ItmType.Text
                    Return strValue
                Case clsConst.EnuAsst2ItmType.Date
                    ' Date values are reformatted for display by getDateFormat.
                    Return com.getDateFormat(strValue)
                Case clsConst.EnuAsst2ItmType.Cnt
                    ' For content-type items the stored value is a code, and the dtAsst2Cnt row
                    ' with the item's ITEM_CD and that CNT_CD supplies the name. With ITEM_CD A1
                    ' and value 3, the filter is ITEM_CD = 'A1' AND CNT_CD = '3'. An unknown code
                    ' or an unlisted type gives Nothing.
                    filter = String.Format("ITEM_CD = '{0}' AND CNT_CD = '{1}'", asst.ITEM_CD, strValue)
                    rows = dtAsst2Cnt.Select(filter)
                    If rows IsNot Nothing AndAlso 0 < rows.Length Then
                        Return rows(0)("CNT_NM").ToString
                    Else
                        Return Nothing
                    End If
                Case Else
                    Return Nothing
            End Select

        Catch ex As Exception
            Throw
        Finally
            com = Nothing
            asst = Nothing
            rows = Nothing
        End Try
    End Function

#End Region

#Region "method for saving"
    ''' <summary>
    ''' 医療費明細情報のデータソースに登録する開始日、終了日を取得します
    ''' </summary>
    ''' <param name="strStartDate">明細開始日</param>
    ''' <param name="strEndDate">明細終了日</param>
    Private Function getMedCostDays(ByRef strStartDate As String, ByRef strEndDate As String) As Boolean
        Const cMETHOD As String = "getMedCostDays"
        Dim com As clsMENCOMMON = Nothing
        Dim beforeHsp As DateTime = DateTime.MinValue
        Dim nowHsp As DateTime = DateTime.MinValue

        log(clsSysMst.logLevel.debug, cMETHOD, "医療費明細情報の開始日および終了日を取得 Start")

        Try
            '入退院情報が空なら
            If HspRec Is Nothing OrElse HspRec.HSP_DT.Equals(DateTime.MinValue) Then
                ' With no current record or no admission date, no range is produced, and the ByRef
                ' strings keep whatever the caller passed.
                Return False
            End If

            ' The range defaults to the current admission and discharge dates when there is no
            ' previous stay, or when the previous stay did not end on the day this one began.
            If HspRecPrevious Is Nothing Then
                nowHsp = HspRec.HSP_DT
                beforeHsp = HspRec.OUT_HSP_DT
            ElseIf HspRecPrevious.OUT_HSP_DT <> HspRec.HSP_DT Then
                nowHsp = HspRec.HSP_DT
                beforeHsp = HspRec.OUT_HSP_DT
            ElseIf HspRec.OUT_HSP_DT.Equals(DateTime.MinValue) Then
                ' A stay that starts on the previous discharge day is counted from the next day,
                ' and with no discharge date yet the end stays DateTime.MinValue. For example, a
                ' previous discharge on day 10 and an admission on day 10 give a start of day 11.
                nowHsp = HspRecPrevious.OUT_HSP_DT.AddDays(1)
            ElseIf HspRec.HSP_DT < HspRec.OUT_HSP_DT Then
                ' With a discharge after admission, the end is the discharge date: admission on
                ' day 10 right after a previous discharge on day 10, with discharge on day 20,
                ' gives day 11 to day 20.
                nowHsp = HspRec.HSP_DT.AddDays(1)
                beforeHsp = HspRec.OUT_HSP_DT
            End If

            ' If the stay follows the previous discharge directly but its discharge is not after
            ' admission, no branch above ran and both dates are still DateTime.MinValue. True is
            ' still returned, and both values go through getDateFormat.
            com = New clsMENCOMMON
            strStartDate = com.getDateFormat(nowHsp)
            strEndDate = com.getDateFormat(beforeHsp)

            Return True
        Catch ex As Exception
            Throw
        Finally
            com = Nothing
        End Try
    End Function
    ''' <summary>
    ''' 内部データに格納
    ''' </summary>
    Private Sub setInnerData()
        Const cMETHOD As String = "setInnerData"

        log(clsSysMst.logLevel.debug, cMETHOD, "内部変数に格納 Start")

        Dim com As clsMENCOMMON = Nothing
        Dim ctls() As Control = Nothing

        Try
            com = New clsMENCOMMON
            With Me
                ' CInt rounds to the nearest whole number, sending halves to the even one, so
                ' 1234.5 becomes 1234. It throws OverflowException beyond the Integer range.
                ' HspRec must already be set, since it is written without a check.
                HspRec.TOTAL_MED_COST = CInt(num017MEN020F010.DblValue)
                HspRec.EXCLUDE_STATISTICS_FLG = com.setCheckBoxValue(chk088MEN020F010.Checked)
                HspRec.DPC_NO = txt090MEN020F010.Text
                HspRec.REMARKS = txt092MEN020F010.Text
                HspRec.CHANGE_DEPT_CHK = cmb094MEN020F010.Text
                ' Each name in C_CTL_COMBO is searched for through all nested containers, and only
                ' the first control found is used. It must be a BT_MultiComboBox, or the CType
                ' cast throws.
                For i As Integer = C_CTL_COMBO.GetLowerBound(0) To C_CTL_COMBO.GetUpperBound(0)
                    ctls = .Controls.Find(C_CTL_COMBO(i), True)
                    If ctls.Length > 0 Then
                        Dim combo As BT_MultiComboBox = CType(ctls(0), BT_MultiComboBox)
                        Dim strNo As Object = combo.Tag
                        ' The combo's Tag, not its name, decides which free item receives its
                        ' text. A Tag other than "1" to "6", or none at all, changes nothing, and
                        ' names not found on the screen leave their free items as they were.
                        Select Case strNo
                            Case "1"
                                HspRec.HSP_FREEITEM1 = combo.Text
                            Case "2"
                                HspRec.HSP_FREEITEM2 = combo.Text
                            Case "3"
                                HspRec.HSP_FREEITEM3 = combo.Text
                            Case "4"
                                HspRec.HSP_FREEITEM4 = combo.Text
                            Case "5"
                                HspRec.HSP_FREEITEM5 = combo.Text
                            Case "6"
                                HspRec.HSP_FREEITEM6 = combo.Text
                            Case Else
                        End Select
                        combo = Nothing
                    End If
                Next
            End With
        Catch ex As Exception
            Throw
        Finally
            com = Nothing
        End Try
    End Sub


#End Region

#Region "validate"

    ''' <summary>
    ''' 入退院情報が更新されていないかを確認します
    ''' </summary>
    Private Function chkModifiedHspRec() As Boolean
        Const cMETHOD As String = "chkModifiedHspRec"

        log(clsSysMst.logLevel.debug, cMETHOD, "入退院情報の更新の有無を確認 Start")

        Try
            ' Without an earlier snapshot, the record always counts as modified. Otherwise only
            ' the fields listed here are compared, so a change to any other field is not detected.
            ' Strings compare by VB rules, where Nothing equals an empty string, so a value going
            ' from Nothing to "" is not a change. HspRec must be set whenever HspRecOld is.
            If HspRecOld Is Nothing _
                OrElse HspRec.PATIENT_NO <> HspRecOld.PATIENT_NO _
                OrElse HspRec.HSP_HISTORY_NO <> HspRecOld.HSP_HISTORY_NO _
                OrElse HspRec.BYOREKI_NO <> HspRecOld.BYOREKI_NO _
                OrElse HspRec.DEPT_CD <> HspRecOld.DEPT_CD _
                OrElse HspRec.WARD_CD <> HspRecOld.WARD_CD _
                OrElse HspRec.DOCTOR_CD <> HspRecOld.DOCTOR_CD _
                OrElse HspRec.HSP_CNL_CD <> HspRecOld.HSP_CNL_CD _
                OrElse HspRec.READMISSION_FLG <> HspRecOld.READMISSION_FLG _
                OrElse HspRec.HSP_AIM_CD <> HspRecOld.HSP_AIM_CD _
                OrElse HspRec.HSP_FORM_CD <> HspRecOld.HSP_FORM_CD _
                OrElse HspRec.HSP_DT <> HspRecOld.HSP_DT _
                OrElse HspRec.HSP_TIME <> HspRecOld.HSP_TIME _
                OrElse HspRec.HSP_AGE <> HspRecOld.HSP_AGE _
                OrElse HspRec.HSP_MONTH_AGE <> HspRecOld.HSP_MONTH_AGE _
                OrElse HspRec.HSP_DAY_AGE <> HspRecOld.HSP_DAY_AGE _
                OrElse HspRec.OUT_HSP_DT <> HspRecOld.OUT_HSP_DT _
                OrElse HspRec.OUT_HSP_TIME <> HspRecOld.OUT_HSP_TIME _
                OrElse HspRec.OUT_HSP_AGE <> HspRecOld.OUT_HSP_AGE _
                OrElse HspRec.OUT_HSP_MONTH_AGE <> HspRecOld.OUT_HSP_MONTH_AGE _
                OrElse HspRec.OUT_HSP_DAY_AGE <> HspRecOld.OUT_HSP_DAY_AGE _
                OrElse HspRec.OUT_HSP_CNL_CD <> HspRecOld.OUT_HSP_CNL_CD _
                OrElse HspRec.OUT_HSP_OUTCOME_CD <> HspRecOld.OUT_HSP_OUTCOME_CD _
                OrElse HspRec.HSP_DAYS <> HspRecOld.HSP_DAYS _
                OrElse HspRec.CHANGE_DEPT_CHK <> HspRecOld.CHANGE_DEPT_CHK _
                OrElse HspRec.HOLD_DEPT_CHK <> HspRecOld.HOLD_DEPT_CHK _
                OrElse HspRec.TAKE_AMBULANCE_CHK <> HspRecOld.TAKE_AMBULANCE_CHK _
                OrElse HspRec.PLAN_EMERGENCY_CD <> HspRecOld.PLAN_EMERGENCY_CD _
                OrElse HspRec.CLINICAL_TRIAL_CHK <> HspRecOld.CLINICAL_TRIAL_CHK _
                OrElse HspRec.LAST_SELF_OTHER_HSP_DIV <> HspRecOld.LAST_SELF_OTHER_HSP_DIV _
                OrElse HspRec.LAST_OUT_HSP_DT <> HspRecOld.LAST_OUT_HSP_DT _
                OrElse HspRec.DPC_NO <> HspRecOld.DPC_NO _
                OrElse HspRec.TOTAL_MED_COST <> HspRecOld.TOTAL_MED_COST _
                OrElse HspRec.MED_COST_COUNT <> HspRecOld.MED_COST_COUNT _
                OrElse HspRec.EXCLUDE_STATISTICS_FLG <> HspRecOld.EXCLUDE_STATISTICS_FLG _
                OrElse HspRec.SAME_DISEASE_LAST_HSP_DT <> HspRecOld.SAME_DISEASE_LAST_HSP_DT _
                OrElse HspRec.REMARKS <> HspRecOld.REMARKS _
                OrElse HspRec.HSP_INFECTION_CHK <> HspRecOld.HSP_INFECTION_CHK _
                OrElse HspRec.HSP_FREEITEM1 <> HspRecOld.HSP_FREEITEM1 _
                OrElse HspRec.HSP_FREEITEM2 <> HspRecOld.HSP_FREEITEM2 _
                OrElse HspRec.HSP_FREEITEM3 <> HspRecOld.HSP_FREEITEM3 _
                OrElse HspRec.HSP_FREEITEM4 <> HspRecOld.HSP_FREEITEM4 _
                OrElse HspRec.HSP_FREEITEM5 <> HspRecOld.HSP_FREEITEM5 _
                OrElse HspRec.HSP_FREEITEM6 <> HspRecOld.HSP_FREEITEM6 _
                OrElse HspRec.DISEASE_READMISSION_FLG <> HspRecOld.DISEASE_READMISSION_FLG _
                OrElse HspRec.STATURE <> HspRecOld.STATURE _
                OrElse HspRec.WEIGHT <> HspRecOld.WEIGHT _
                OrElse HspRec.TIME_OUT_FLG <> HspRecOld.TIME_OUT_FLG Then
                Return True
            End If
            ' False is returned only when every listed field matches the snapshot.
            Return False

        Catch ex As Exception
            Throw
        End Try
    End Function

#End Region
End Class
