' Supplies common helper logic for the medical records screens, built around a few flows.
' calcDateTime is the shared period calculator: admission days in getHspRecFromChInfo (when not
' summed from departments) and stay days in getMoveWard and getMoveWardGrp all go through it, so
' its environment-driven counting rules apply to each. getHspRecFromChInfo folds department
' records into one admission record and, under some cost settings, rebuilds the admission cost row
' through getHspMedCostRecFromArray, getTotalMedCostFromMedCostRec and setMedCostLimit. Ward
' history runs in pairs, getMoveWard before getMoveWardSum and getMoveWardGrp before
' getMoveWardGrpSum, and each second step relies on the first one's sorted output. The
' setDtTableField_ methods copy screen values into DataRow items and report whether anything
' changed.
Imports System.Globalization
Imports XCM

''' <summary>
''' Stateless helpers for the medical-records screens. No instance fields are declared, so one
''' instance can serve any number of calls; setAllItemCanInput, setAllItemVisible and getNextSerialNo are Shared.
''' getICD10ToByomeiBunruCode, getICD9CMToBunruCode and getWardGrpMst open their own connection,
''' while the other database methods work on the caller's db.
''' </summary>
Public Class clsMENCOMMON

#Region "定数定義"
    ''--- 比較用定数 ---
    ''' <summary>期間（日付型）比較用定数</summary>
    Public Enum Enum_Mode As Integer
        ''' <summary>日付型</summary>
        eDate = 0
        ''' <summary>時間6桁比較用</summary>
        eTime6 = 1
        ''' <summary>時間4桁比較用</summary>
        eTime4 = 2
    End Enum

    ''' <summary>期間（日付型）比較用定数</summary>
    Public Const CONST_DISP_MAX_MED_REQUIRED_TIME6 As Integer = 999999
    ''' <summary>期間（日付型）比較用定数</summary>
    Public Const CONST_DISP_MAX_MED_REQUIRED_TIME4 As Integer = 9999

    ''' <summary>時分表示　書式設定用定数</summary>
    Public Const CONST_FORMAT_DATETIME As String = "yyyy/MM/dd HH:mm"

    ''' <summary>表示　時間最大値6桁</summary>
    Public Const CONST_DISP_MSKMAX_TIME6 As Integer = 600000
    ''' <summary>表示　時間最大値4桁</summary>
    Public Const CONST_DISP_MSKMAX_TIME4 As Integer = 6000

    ''' <summary>表示　TIME時間文字列</summary>
    Public Const CONST_FORMAT_TIME As String = "{0:HH:mm}"

    ''' <summary>管理表示（F）</summary>
    Public Const CONST_MNGSIGN_F As String = "F"
    ''' <summary>管理表示（U）</summary>
    Public Const CONST_MNGSIGN_U As String = "U"

    ''' <summary>XSP140 使用フィールド数</summary>
    Public Const CONST_XSP140_RETURNCOUNT As Integer = 3
    ''' <summary>XSP110 使用フィールド数</summary>
    Public Const CONST_XSP110_RETRUNCOUNT As Integer = 2
    ''' <summary>XSP230 使用フィールド数</summary>
    Public Const CONST_XSP230_RETRUNCOUNT As Integer = 2
    ''' <summary>カンマ文字(,)</summary>
    Public Const CONTROL_STRING_COMMA As String = ","
    ''' <summary>時間分割文字(:)</summary>
    Public Const CONTST_TIME_SPLIT_STRING As String = ":"
    ''' <summary>表示用時間マスク書式(0000)</summary>
    Public Const CONST_DISP_MASKFORMAT_ZERO As String = "0000"

    ''' <summary>輸血のICD9CMコード検索用(990%)</summary>
    Public Const CONST_BLOOD_TRAN_ICD9CM_CODE As String = "990%"

    Public Const CONST_MEN050F030 As String = "MEN050F030"
    Public Const CONST_MEN050F020 As String = "MEN050F020"

#Region "DPCモデル年度"
    ''' <summary>DPCモデル年度_2006</summary>
    Public Const CONST_DPC_MODEL_YEAR_2006 As String = "2006"
    ''' <summary>DPCモデル年度_2008</summary>
    Public Const CONST_DPC_MODEL_YEAR_2008 As String = "2008"
    ''' <summary>DPCモデル年度_2010</summary>
    Public Const CONST_DPC_MODEL_YEAR_2010 As String = "2010"
    ''' <summary>DPCモデル年度_2012</summary>
    Public Const CONST_DPC_MODEL_YEAR_2012 As String = "2012"
    ''' <summary>DPCモデル年度_2014</summary>
    Public Const CONST_DPC_MODEL_YEAR_2014 As String = "2014"
#End Region ' "DPCモデル年度"

#Region "実行区分"
    ''' <summary>追加行</summary>
    Public Const CONST_ADDROW As String = "1"
    ''' <summary>新行</summary>
    Public Const CONST_NEWROW As String = "9"
#End Region ' "実行区分"

#Region "医療費"
    ''' <summary>医療費最大値</summary>
    Public Const CONST_MEDCOST_MAX As Integer = 999999999
    ''' <summary>医療費最小値</summary>
    Public Const CONST_MEDCOST_MIN As Integer = -999999999
#End Region ' "医療費"

#Region "定数 Yes/No"
    ''' <summary>Yes</summary>
    Public Const CONST_SAY_YES As String = "YES"
    ''' <summary>No</summary>
    Public Const CONST_SAY_NO As String = "NO"
#End Region

    ''' <summary>
    ''' Column names of the DataTable that setComboBoxData builds. DisplayMember and ValueMember
    ''' both point at the key column, while the value column is only shown through DisplayMemberEx.
    ''' </summary>
    Private Const COMBOBOX_KEY As String = "key"
    Private Const COMBOBOX_VALUE As String = "value"

#Region "定型抽出区分"
    ''' <summary>定型抽出（診療科単位）</summary>
    Public Enum Enum_LastOutHsp As Integer
        ''' <summary>これまでの退院情報</summary>
        eLastOutHsp = 1
        ''' <summary>同一疾患での退院情報</summary>
        eSameDiseaseLastOutHsp = 2
    End Enum
#End Region

#Region "ADLスコア"
    Public Enum Enum_AdlScoreKind As Integer
        ''' <summary>入院科情報</summary>
        eHsp = 1
        ''' <summary>退院科情報</summary>
        eOutHsp = 2
    End Enum
#End Region

    Public Enum Enum_Cb_Check_Kbn As Integer
        eCbCheck1 = 11
        eCbCheck2 = 12
        eCbCheck3 = 13
        eCbChildCheck1 = 21
        eCbChildCheck2 = 22
        eCbChildCheck3 = 23
        eCbChildCheck4 = 24
        eCbChildCheck5 = 25
    End Enum

    ''' <summary>
    ''' Member order does not follow value order: eDelivery3 and eDelivery4 take 7 and 8, after the
    ''' eDeliveryStyle values 3 to 6. Code must use the names and cannot assume a contiguous run of
    ''' delivery values.
    ''' </summary>
    Public Enum Enum_Cb_Delivery_Kbn As Integer
        eDelivery1 = 1
        eDelivery2 = 2
        eDelivery3 = 7
        eDelivery4 = 8
        eDeliveryStyle1 = 3
        eDeliveryStyle2 = 4
        eDeliveryStyle3 = 5
        eDeliveryStyle4 = 6
    End Enum

    ''' <summary>
    ''' Each member's value equals its number, so an integer from 1 to 100 converts directly to the
    ''' matching member and back.
    ''' </summary>
    Public Enum Enum_DpcNo As Integer
        eDPC1 = 1
        eDPC2 = 2
        eDPC3 = 3
        eDPC4 = 4
        eDPC5 = 5
        eDPC6 = 6
        eDPC7 = 7
        eDPC8 = 8
        eDPC9 = 9
        eDPC10 = 10
        eDPC11 = 11
        eDPC12 = 12
        eDPC13 = 13
        eDPC14 = 14
        eDPC15 = 15
        eDPC16 = 16
        eDPC17 = 17
        eDPC18 = 18
        eDPC19 = 19
        eDPC20 = 20
        eDPC21 = 21
        eDPC22 = 22
        eDPC23 = 23
        eDPC24 = 24
        eDPC25 = 25
        eDPC26 = 26
        eDPC27 = 27
        eDPC28 = 28
        eDPC29 = 29
        eDPC30 = 30
        eDPC31 = 31
        eDPC32 = 32
        eDPC33 = 33
        eDPC34 = 34
        eDPC35 = 35
        eDPC36 = 36
        eDPC37 = 37
        eDPC38 = 38
        eDPC39 = 39
        eDPC40 = 40
        eDPC41 = 41
        eDPC42 = 42
        eDPC43 = 43
        eDPC44 = 44
        eDPC45 = 45
        eDPC46 = 46
        eDPC47 = 47
        eDPC48 = 48
        eDPC49 = 49
        eDPC50 = 50
        eDPC51 = 51
        eDPC52 = 52
        eDPC53 = 53
        eDPC54 = 54
        eDPC55 = 55
        eDPC56 = 56
        eDPC57 = 57
        eDPC58 = 58
        eDPC59 = 59
        eDPC60 = 60
        eDPC61 = 61
        eDPC62 = 62
        eDPC63 = 63
        eDPC64 = 64
        eDPC65 = 65
        eDPC66 = 66
        eDPC67 = 67
        eDPC68 = 68
        eDPC69 = 69
        eDPC70 = 70
        eDPC71 = 71
        eDPC72 = 72
        eDPC73 = 73
        eDPC74 = 74
        eDPC75 = 75
        eDPC76 = 76
        eDPC77 = 77
        eDPC78 = 78
        eDPC79 = 79
        eDPC80 = 80
        eDPC81 = 81
        eDPC82 = 82
        eDPC83 = 83
        eDPC84 = 84
        eDPC85 = 85
        eDPC86 = 86
        eDPC87 = 87
        eDPC88 = 88
        eDPC89 = 89
        eDPC90 = 90
        eDPC91 = 91
        eDPC92 = 92
        eDPC93 = 93
        eDPC94 = 94
        eDPC95 = 95
        eDPC96 = 96
        eDPC97 = 97
        eDPC98 = 98
        eDPC99 = 99
        eDPC100 = 100
    End Enum

    ''' <summary>
    ''' These values are compared against the CST_DISPKIND_MED_REQURIED_TIME setting in
    ''' getHspRecFromChInfo. 1 and 2 copy the stored admission totals, 3 and 4 rebuild the admission
    ''' cost row, and 0 or an unparsable setting does nothing.
    ''' </summary>
    Public Enum Enum_MedCostScrMode As Integer
        eHspMode = 1
        eChMode = 2
        eHspDetailMode = 3
        eChDetailMode = 4
    End Enum

    ''' <summary>
    ''' OPE, CARE and TEST are aliases with the same values as eOpe, eCare and eTest, so either
    ''' spelling reaches the same branch in selectCodeKbnDefIndex. eDisease is 4 even though it is
    ''' declared first.
    ''' </summary>
    Public Enum Enum_ScrKind As Integer
        eDisease = 4
        eOpe = 1
        eCare = 2
        eTest = 3
        OPE = eOpe
        CARE = eCare
        TEST = eTest
    End Enum

    ''' <summary>
    ''' Only two distinct values exist, and every alias maps to 1 or 2. A Select Case on this enum
    ''' therefore cannot tell, for example, eStyleNew from eComp; the meaning depends on which
    ''' screen passes the value.
    ''' </summary>
    Public Enum Enum_StyleMode As Integer
        eParent = 1
        eChild = 2
        eStyleNew = eParent         'MEN130F020
        eStyleEdit = eChild         'MEN130F020
        eComp = eParent             'MEN130F030
        eReComp = eChild            'MEN130F030
        eTrans = eParent            'MEN130F040（転棟）
        eHospitalization = eParent  'MEN130F050（入院）
        eOuthospital = eChild       'MEN130F050（退院）
    End Enum

    ''' <summary>
    ''' eInsert shares the value 1 with eEmpty, so the two cannot be told apart once stored or
    ''' compared.
    ''' </summary>
    Public Enum Enum_UpdFlg As Integer
        eInit = 0
        eEmpty = 1
        eUpdate = 2
        eDelete = 3
        eInsert = eEmpty
    End Enum

#End Region

    ''' <summary>
    ''' 日付時刻を使用した期間計算の制御
    ''' </summary>
    ''' <param name="aMode">比較モード</param>
    ''' <param name="aStDate">開始日付</param>
    ''' <param name="aEdDate">終了日付</param>
    ''' <param name="aStTime">開始時刻</param>
    ''' <param name="aEdTime">終了時刻</param>
    ''' <returns>計算結果</returns>
    ''' <remarks></remarks>
    Public Function calcDateTime(ByVal aMode As MEN.clsMENCOMMON.Enum_Mode, _
                                 ByVal aStDate As Nullable(Of Date), _
                                 ByVal aEdDate As Nullable(Of Date), _
                                 ByVal aStTime As String, _
                                 ByVal aEdTime As String) As String
        ' Delegates with no discharge flag, so the six-argument overload takes its flag-is-Nothing
        ' branch and passes no discharge date. Under day-count setting 2 the last day is then
        ' never added.
        Try
            Return calcDateTime(aMode, _
                                aStDate, _
                                aEdDate, _
                                aStTime, _
                                aEdTime, _
                                Nothing)
        Catch ee As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' 日付時刻を使用した期間計算の制御
    ''' </summary>
    ''' <param name="aMode">比較モード</param>
    ''' <param name="aStDate">開始日付</param>
    ''' <param name="aEdDate">終了日付</param>
    ''' <param name="aStTime">開始時刻</param>
    ''' <param name="aEdTime">終了時刻</param>
    ''' <param name="aOutHspFlg">退院フラグ</param>
    ''' <returns>計算結果</returns>
    ''' <remarks></remarks>
    Public Function calcDateTime(ByVal aMode As MEN.clsMENCOMMON.Enum_Mode, _
                                 ByVal aStDate As Nullable(Of Date), _
                                 ByVal aEdDate As Nullable(Of Date), _
                                 ByVal aStTime As String, _
                                 ByVal aEdTime As String, _
                                 ByVal aOutHspFlg As Nullable(Of Integer)) As String
        ' Derives the discharge date from the flag. When the flag equals CST_TRUE the end date
        ' itself is passed as the discharge date, so under day-count setting 2 the last day is
        ' counted whenever both dates are set. A Nothing flag or any other value passes no
        ' discharge date. Example: day 1 to day 5 with the flag true and setting 2 gives 4 + 1 =
        ' 5.
        Try
            Select Case True
                Case aOutHspFlg Is Nothing
                    Return calcDateTime(aMode, _
                                        aStDate, _
                                        aEdDate, _
                                        aStTime, _
                                        aEdTime, _
                                        aOutHspFlg, _
                                        Nothing)
                Case aOutHspFlg.Value = clsConst.CST_TRUE
                    Return calcDateTime(aMode, _
                                        aStDate, _
                                        aEdDate, _
                                        aStTime, _
                                        aEdTime, _
                                        aOutHspFlg, _
                                        aEdDate)
                Case Else
                    Return calcDateTime(aMode, _
                                        aStDate, _
                                        aEdDate, _
                                        aStTime, _
                                        aEdTime, _
                                        aOutHspFlg, _
                                        Nothing)
            End Select
        Catch ee As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' 日付時刻を使用した期間計算の制御
    ''' </summary>
    ''' <param name="aMode">比較モード</param>
    ''' <param name="aStDate">開始日付</param>
    ''' <param name="aEdDate">終了日付</param>
    ''' <param name="aStTime">開始時刻</param>
    ''' <param name="aEdTime">終了時刻</param>
    ''' <param name="aOutHspFlg">退院フラグ</param>
    ''' <param name="aOutHspDate">退院日</param>
    ''' <returns>計算結果</returns>
    ''' <remarks></remarks>
    Public Function calcDateTime(ByVal aMode As MEN.clsMENCOMMON.Enum_Mode, _
                                 ByVal aStDate As Nullable(Of Date), _
                                 ByVal aEdDate As Nullable(Of Date), _
                                 ByVal aStTime As String, _
                                 ByVal aEdTime As String, _
                                 ByVal aOutHspFlg As Nullable(Of Integer), _
                                 ByVal aOutHspDate As Nullable(Of Date)) As String
        ' Returns the period as text, or an empty string whenever it cannot be computed. eDate
        ' counts whole days with DateDiff, adjusted by the CST_ACCCOMPSERCAL environment setting.
        ' eTime6 and eTime4 join date and HH:mm time into one DateTime and format the elapsed time
        ' as hours followed by two minute digits. Times are ignored in eDate mode, and dates are
        ' required in the time modes.
        Dim aryList As ArrayList = Nothing

        Dim stDT As Date = Nothing
        Dim edDT As Date = Nothing
        Dim retSpan As TimeSpan
        Dim retStr As String = String.Empty
        Dim intCalc As Integer = 0

        Try
            Dim intRetCalc As Integer
            Select Case aMode
                Case Enum_Mode.eDate
                    Select Case True
                        ' Date.MinValue is treated as "not entered", the same as Nothing. An unset
                        ' date value therefore yields an empty result rather than a huge day
                        ' count.
                        Case aStDate Is Nothing OrElse aEdDate Is Nothing OrElse _
                             aStDate.Value.Equals(Date.MinValue) OrElse aEdDate.Value.Equals(Date.MinValue)
                            'どちらかがnull、または未入力(minValue)の場合、計算なし
                        Case CDate(aStDate) > CDate(aEdDate)
                        ' A start after the end falls into the empty case above and leaves the
                        ' result empty. On the same day the result depends on the setting. With 0
                        ' or 1, the configured CST_ACCCOMPSER_SAMEDAY text is returned as is, not
                        ' a computed number. With 2, '1' is returned only for a discharge whose
                        ' discharge date is this day, otherwise '0'. Any other setting leaves the
                        ' result empty.
                        Case CDate(aStDate) = CDate(aEdDate)
                            Dim intNumDefine As String = XCM.clsSysMst.ctlEnvData.getEnv(XCM.datEnv.Enum_ENV.CST_ACCCOMPSERCAL)
                            Select Case intNumDefine
                                Case "0", "1"
                                    retStr = XCM.clsSysMst.ctlEnvData.getEnv(XCM.datEnv.Enum_ENV.CST_ACCCOMPSER_SAMEDAY)
                                Case "2"
                                    Select Case True
                                        Case aOutHspFlg Is Nothing
                                            retStr = XCM.clsSysMst.ctlEnvData.getEnv(XCM.datEnv.Enum_ENV.CST_ACCCOMPSER_SAMEDAY)
                                        Case aOutHspFlg.Value = clsConst.CST_TRUE
                                            '退院対応
                                            Select Case True
                                                ' A discharge flag without a discharge date
                                                ' (HasValue False) counts as not discharged on this
                                                ' day and yields '0'.
                                                Case aOutHspDate.HasValue AndAlso aOutHspDate.Value.Equals(aEdDate.Value)
                                                    intRetCalc = 1
                                                    retStr = intRetCalc.ToString()
                                                Case Else
                                                    intRetCalc = 0
                                                    retStr = intRetCalc.ToString()
                                            End Select
                                        Case Else
                                            intRetCalc = 0
                                            retStr = intRetCalc.ToString()
                                    End Select
                            End Select

                        ' Example: day 1 to day 5 gives a difference of 4. Setting 0 returns '4'
                        ' and setting 1 returns '5'. Setting 2 returns '5' only when the flag is
                        ' true and the discharge date equals the end date, otherwise '4'. Other
                        ' setting values leave the result empty.
                        Case CDate(aStDate) < CDate(aEdDate)
                            intCalc = DateDiff(DateInterval.Day, aStDate.Value, aEdDate.Value)
                            Dim intNumDefine As String = XCM.clsSysMst.ctlEnvData.getEnv(XCM.datEnv.Enum_ENV.CST_ACCCOMPSERCAL)
                            Select Case intNumDefine
                                Case "0"
                                    retStr = intCalc.ToString()

                                Case "1"
                                    intRetCalc = intCalc + 1
                                    retStr = intRetCalc.ToString()

                                Case "2"
                                    Select Case True
                                        Case aOutHspFlg Is Nothing
                                            retStr = intCalc.ToString()
                                        Case aOutHspFlg.Value = clsConst.CST_TRUE
                                            '退院対応
                                            Select Case True
                                                Case aOutHspDate.HasValue AndAlso aOutHspDate.Value.Equals(aEdDate.Value)
                                                    intRetCalc = intCalc + 1
                                                    retStr = intRetCalc.ToString()
                                                Case Else
                                                    retStr = intCalc.ToString()
                                            End Select
                                        Case Else
                                            retStr = intCalc.ToString()
                                    End Select
                            End Select

                    End Select

                ' Both dates and both times must be present, and each time must parse exactly as
                ' HH:mm, for example '08:30'. A time such as '8:30' or '08:30:00' fails
                ' TryParseExact and leaves the result empty, as does a start after the end.
                Case Enum_Mode.eTime6, Enum_Mode.eTime4
                    Select Case True
                        Case aStDate Is Nothing
                        Case aEdDate Is Nothing
                        Case String.IsNullOrEmpty(aStTime)
                        Case String.IsNullOrEmpty(aEdTime)
                        ' The date part is formatted as yyyy/MM/dd and joined to the time with one
                        ' space to match CONST_FORMAT_DATETIME. The exact parse then applies
                        ' invariant culture rules.
                        Case DateTime.TryParseExact(Format(aStDate, "yyyy/MM/dd") & Space(1) & aStTime, CONST_FORMAT_DATETIME, DateTimeFormatInfo.InvariantInfo, DateTimeStyles.None, stDT) = False
                        Case DateTime.TryParseExact(Format(aEdDate, "yyyy/MM/dd") & Space(1) & aEdTime, CONST_FORMAT_DATETIME, DateTimeFormatInfo.InvariantInfo, DateTimeStyles.None, edDT) = False
                        Case stDT > edDT

                        Case Else
                            ' Example for eTime6: 08:30 to 10:15 on the same day is 105 minutes.
                            ' Fix(TotalHours) = 1 is padded to '0001', and 105 Mod 60 = 45 gives
                            ' '45', so the result is '000145'. eTime4 keeps two hour digits and
                            ' gives '0145'.
                            retSpan = edDT - stDT

                            If aMode = Enum_Mode.eTime6 Then
                                ' 600000 minutes is 10000 hours, the first span that would need
                                ' five hour digits. Longer spans are therefore reported as the
                                ' fixed maximum 999999 instead of being cut short by Right.
                                If retSpan.TotalMinutes >= CONST_DISP_MSKMAX_TIME6 Then
                                    retStr = CONST_DISP_MAX_MED_REQUIRED_TIME6
                                Else
                                    retStr = Format(Right(CONST_DISP_MASKFORMAT_ZERO & Fix(retSpan.TotalHours), 4) & Right(CONST_DISP_MASKFORMAT_ZERO & (retSpan.TotalMinutes Mod 60), 2), "")
                                End If
                            Else
                                ' 6000 minutes is 100 hours, the first span needing three hour
                                ' digits. From there the result is the fixed 9999, so the largest
                                ' formatted eTime4 value is 9959, meaning 99 hours 59 minutes.
                                If retSpan.TotalMinutes >= CONST_DISP_MSKMAX_TIME4 Then
                                    retStr = CONST_DISP_MAX_MED_REQUIRED_TIME4
                                Else
                                    retStr = Format(Right(CONST_DISP_MASKFORMAT_ZERO & Fix(retSpan.TotalHours), 2) & Right(CONST_DISP_MASKFORMAT_ZERO & (retSpan.TotalMinutes Mod 60), 2), "")
                                End If
                            End If
                    End Select
            End Select

            Return retStr
        Catch ee As Exception
            Throw
        Finally
            aryList = Nothing
            stDT = Nothing
            edDT = Nothing
            retSpan = Nothing
            intCalc = 0
        End Try
    End Function

    ''' <summary>
    ''' ボタンの表示制御を行う
    ''' </summary>
    ''' <param name="aDataGridview">対象となるデータグリッドビュー</param>
    ''' <param name="aForm">対象フォーム</param>
    ''' <remarks></remarks>
    Public Sub dspUpDownButtonFace(ByVal aDataGridView As DataGridView, ByVal aForm As MEN000F040)
        ' Enables the four move buttons on the given form from the current row's position among
        ' the visible rows. Rows whose bound AddCol4NewRow column equals CONST_NEWROW are not
        ' counted. Every row must be bound to a DataRowView with that column, or the cast or
        ' lookup throws. The btn004/btn006 pair is enabled when the row is not first, and the
        ' btn005/btn007 pair when it is not last.
        Dim utGridRow As DataGridViewRow = Nothing
        Dim utDvwRow As DataRowView = Nothing
        Dim utDtwRow As DataRow = Nothing

        Dim intDtRowCount As Integer = 0
        Dim intControlRow As Integer = 0

        Try
            'カレント行の判定
            utGridRow = aDataGridView.CurrentRow

            ' With no current row both counters stay 0, so the first case below disables all four
            ' buttons.
            If Not utGridRow Is Nothing Then
                '移動対象行の取得
                intDtRowCount = aDataGridView.Rows.Count
                ' The position is read from the current row before the loop reuses utGridRow as
                ' its iteration variable.
                intControlRow = utGridRow.Index
                For Each utGridRow In aDataGridView.Rows
                    utDvwRow = DirectCast(utGridRow.DataBoundItem, DataRowView)
                    utDtwRow = utDvwRow.Row

                    If utDtwRow("AddCol4NewRow").ToString = CONST_NEWROW Then
                        '新行は非表示のため対象外
                        If utGridRow.Equals(aDataGridView.CurrentRow) Then
                            ' -1 marks a selected new row, which the first case below treats like
                            ' no selection.
                            intControlRow = -1
                        End If
                        intDtRowCount = intDtRowCount - 1
                    End If
                Next
            End If

            '行数の判定
            Select Case True
                ' Example: 4 grid rows, one of them the hidden new row, leave a count of 3.
                ' Selecting index 2 reaches the second case (2 >= 3 - 1), index 0 reaches the
                ' third, and index 1 reaches the fourth. A count of 1 disables everything because
                ' a single row has nowhere to move.
                Case intDtRowCount <= 1 OrElse intControlRow < 0
                    'データなしもしくは新行のみもしくは対象データがない場合
                    aForm.btn004MEN000F010.Enabled = clsConst.CST_FALSE
                    aForm.btn006MEN000F010.Enabled = clsConst.CST_FALSE
                    aForm.btn005MEN000F010.Enabled = clsConst.CST_FALSE
                    aForm.btn007MEN000F010.Enabled = clsConst.CST_FALSE
                Case intControlRow >= (intDtRowCount - 1)
                    'データがあり最終行を選択されている場合
                    aForm.btn004MEN000F010.Enabled = clsConst.CST_TRUE
                    aForm.btn006MEN000F010.Enabled = clsConst.CST_TRUE
                    aForm.btn005MEN000F010.Enabled = clsConst.CST_FALSE
                    aForm.btn007MEN000F010.Enabled = clsConst.CST_FALSE
                Case intControlRow <= 0
                    '先頭の場合
                    aForm.btn004MEN000F010.Enabled = clsConst.CST_FALSE
                    aForm.btn006MEN000F010.Enabled = clsConst.CST_FALSE
                    aForm.btn005MEN000F010.Enabled = clsConst.CST_TRUE
                    aForm.btn007MEN000F010.Enabled = clsConst.CST_TRUE
                Case Else
                    aForm.btn004MEN000F010.Enabled = clsConst.CST_TRUE
                    aForm.btn005MEN000F010.Enabled = clsConst.CST_TRUE
                    aForm.btn006MEN000F010.Enabled = clsConst.CST_TRUE
                    aForm.btn007MEN000F010.Enabled = clsConst.CST_TRUE
            End Select
        Catch ee As Exception
            Throw
        Finally
            utGridRow = Nothing
            utDvwRow = Nothing
            utDtwRow = Nothing
            intDtRowCount = 0
            intControlRow = 0
        End Try

    End Sub

    ''' <summary>
    ''' チェックボックスマスタ関数
    ''' </summary>
    ''' <remarks></remarks>
    Public Function getCheckFlgDisp(ByVal flg As XCM.clsConst.Enum_CheckBox_Flg) As String
        ' Looks up the enum's integer value in the CHK_CD column of the table from
        ' XCM.clsConst.getCheckBox and returns the CHK_NM of the first match. When nothing matches
        ' it returns an empty string. The Using block disposes the returned table when the lookup
        ' ends.
        Dim intFlg As Integer = flg
        Dim drRows() As DataRow = Nothing
        Try
            Using dtTable As DataTable = XCM.clsConst.getCheckBox()
                drRows = dtTable.Select("CHK_CD = '" & intFlg.ToString & "'")
                If drRows Is Nothing OrElse drRows.Length = 0 Then
                    Return String.Empty
                Else
                    Return CStr(drRows(0)("CHK_NM"))
                End If
            End Using

        Catch ee As Exception
            Throw
        Finally
            drRows = Nothing
        End Try
    End Function

    ''' <summary>
    ''' データグリッドチェックボックス設定
    ''' </summary>
    ''' <remarks></remarks>
    Public Function getExistDisp(ByVal flg As XCM.clsConst.Enum_Chk) As String
        ' Works like getCheckFlgDisp but reads the table from XCM.clsConst.getExist.
        ' getHspRecFromChInfo uses it to fill the _CHK_NM display texts for eTrue and eFalse.
        Dim intFlg As Integer = flg
        Dim drRows() As DataRow = Nothing
        Try
            Using dtTable As DataTable = XCM.clsConst.getExist()
                drRows = dtTable.Select("CHK_CD = '" & intFlg.ToString & "'")
                If drRows Is Nothing OrElse drRows.Length = 0 Then
                    Return String.Empty
                Else
                    Return CStr(drRows(0)("CHK_NM"))
                End If
            End Using

        Catch ee As Exception
            Throw
        Finally
            drRows = Nothing
        End Try
    End Function


    ''' <summary>
    ''' マルチコンボボックスデータ設定
    ''' </summary>
    ''' <param name="multiComb">対象マルチコンボボックス</param>
    ''' <param name="cmbMb">コード・部位マスタ配列</param>
    ''' <remarks></remarks>
    Public Sub setComboBoxData(ByVal multiComb As XCM.BT_MultiComboBox, _
                               ByVal cmbMb()() As String)
        ' Loads a key/value list into a multi-column combo box and widens its column widths to fit
        ' the data. Each inner array supplies the key at index 0 and the value at index 1. Every
        ' element, including any beyond index 1, is measured for width. An inner array with fewer
        ' than two elements throws at the index.
        Dim intCdnt1 As Integer     'forカウンタ用
        Dim intCdnt2 As Integer     'forカウンタ用
        Dim strColWidths() As String = Nothing  'コンボボックス列幅格納用
        Dim dtTable As DataTable = Nothing
        Dim dc As DataColumn = Nothing
        Dim drRow As DataRow = Nothing
        Dim blnFlg As Boolean = False

        Try
            ' ColWidths is cloned so the widths are edited on a copy. The control only receives
            ' the new array through the single assignment after the loop, and only when at least
            ' one width grew.
            strColWidths = CType(multiComb.ColWidths.Clone, String())
            dtTable = New DataTable()
            'カラムの追加
            dc = New DataColumn()
            dc.ColumnName = COMBOBOX_KEY
            dtTable.Columns.Add(dc)
            dc = New DataColumn()
            dc.ColumnName = COMBOBOX_VALUE
            dtTable.Columns.Add(dc)

            For intCdnt1 = 0 To cmbMb.GetUpperBound(0)

                drRow = dtTable.NewRow
                drRow(COMBOBOX_KEY) = cmbMb(intCdnt1)(0)
                drRow(COMBOBOX_VALUE) = cmbMb(intCdnt1)(1)
                dtTable.Rows.Add(drRow)
                For intCdnt2 = 0 To cmbMb(intCdnt1).GetUpperBound(0)
                    ' Select Case False runs the first case whose test is False. A column beyond
                    ' the template's widths is skipped, a width of '0' stays 0, and a width
                    ' already at least the byte length is kept; only a narrower width is raised.
                    ' Example: with template widths {'4','10'} and entry {'12345','abc'}, byte
                    ' length 5 exceeds 4 so the first width becomes 5, while 3 fits in 10.
                    Select Case False
                        Case strColWidths.Length > intCdnt2    'ひな型コンボボックスの桁数よりも多い場合

                        Case strColWidths(intCdnt2) <> "0"     'コンボボックスの桁数が指定されていない場合

                        Case CDbl(strColWidths(intCdnt2)) < XCM.clsMisc.getByteLength(cmbMb(intCdnt1)(intCdnt2)) 'ひな型コンボボックスに設定されている桁数以上ならば

                        Case Else                                          'ひな型コンボボックスの桁数による設定を行う
                            strColWidths(intCdnt2) = XCM.clsMisc.getByteLength(cmbMb(intCdnt1)(intCdnt2))
                            blnFlg = True
                    End Select
                Next
            Next

            With multiComb
                If blnFlg Then .ColWidths = strColWidths

                '項目値 書式設定
                .DisplayMember = COMBOBOX_KEY
                .DisplayMemberEx = COMBOBOX_VALUE
                .ValueMember = COMBOBOX_KEY
                .DataSource = dtTable

                '幅設定
                .setDropDownWidth()
            End With

        Catch ee As Exception
            Throw
        Finally
            dtTable = Nothing
            dc = Nothing
            drRow = Nothing
            strColWidths = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' マルチコンボボックスデータ設定
    ''' </summary>
    ''' <param name="multiComb">対象マルチコンボボックス</param>
    ''' <param name="cmbMb">コード・部位マスタ配列</param>
    ''' <remarks></remarks>
    Public Sub setComboBoxData(ByVal multiComb As XCM.BT_MultiComboBox, ByVal cmbMb() As String)
        ' Single-column variant: each string becomes one key row that is both shown and used as
        ' the value. Only the first template width can grow, by the same Select Case False rules
        ' as the two-column overload.
        Dim intCdnt1 As Integer     'forカウンタ用
        Dim strColWidths() As String = Nothing  'コンボボックス列幅格納用

        Dim dtTable As DataTable = Nothing
        Dim dc As DataColumn = Nothing
        Dim drRow As DataRow = Nothing
        Dim blnFlg As Boolean = False
        Try
            strColWidths = CType(multiComb.ColWidths.Clone, String())
            dtTable = New DataTable()
            'カラムの追加
            dc = New DataColumn()
            dc.ColumnName = COMBOBOX_KEY
            dtTable.Columns.Add(dc)

            For intCdnt1 = 0 To cmbMb.GetUpperBound(0)

                drRow = dtTable.NewRow
                drRow(COMBOBOX_KEY) = cmbMb(intCdnt1)
                dtTable.Rows.Add(drRow)
                'データ設定
                Select Case False
                    ' An empty template width array stops at this first case, so no width is
                    ' touched.
                    Case strColWidths.Length > 0
                    Case strColWidths(0) <> "0" 'コンボボックスの桁数が指定されていない場合
                    Case CDbl(strColWidths(0)) < XCM.clsMisc.getByteLength(cmbMb(intCdnt1)) 'ひな型コンボボックスに設定されている桁数以上ならば
                    Case Else                                          'ひな型コンボボックスの桁数による設定を行う
                        strColWidths(0) = XCM.clsMisc.getByteLength(cmbMb(intCdnt1))
                        blnFlg = True
                End Select
            Next

            With multiComb
                If blnFlg Then .ColWidths = strColWidths

                '項目値 書式設定
                .DisplayMember = COMBOBOX_KEY
                .ValueMember = COMBOBOX_KEY
                .DataSource = dtTable

                '幅設定
                .setDropDownWidth()
            End With

        Catch ee As Exception
            Throw
        Finally
            dtTable = Nothing
            dc = Nothing
            drRow = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' 次の通番を取得（削除行を含む既存の最大通番＋１）
    ''' </summary>
    Public Shared Function getNextSerialNo(ByVal dt As DataTable, ByVal strColumn As String, ByVal drNew As DataRow) As Integer
        ' Scans every row, including deleted ones, so a number freed by deleting a row is not
        ' handed out again while the table still holds the deletion. Deleted rows are read through
        ' DataRowVersion.Original because reading the current value of a deleted row throws.
        ' Values that do not parse, such as DBNull whose text is empty, are ignored. Example:
        ' values 1, 3 (deleted) and 2 give 4, and an empty table gives 1.
        Dim intMax As Integer = 0
        Dim intVal As Integer = 0
        For Each dr As DataRow In dt.Rows
            ' drNew is skipped so that a freshly added row whose column already holds a number
            ' does not count itself.
            If dr Is drNew Then Continue For
            If Integer.TryParse(If(dr.RowState = DataRowState.Deleted, dr(strColumn, DataRowVersion.Original), dr(strColumn)).ToString, intVal) Then intMax = Math.Max(intMax, intVal)
        Next
        ' intMax starts at 0, so negative or missing numbers still produce at least 1.
        Return intMax + 1
    End Function

    ''' <summary>
    ''' データグリッドビュー、フォームの必須すべての項目の入力可設定を行う
    ''' </summary>
    ''' <param name="pControl">対象コントロール</param>
    ''' <param name="pCanInput">入力制御</param>
    ''' <remarks></remarks>
    Public Shared Sub setAllItemCanInput(ByVal pControl As Control, _
                                         ByVal pCanInput As Boolean, _
                                         ByVal ParamArray pRuledOutCtrl() As String)
        ' Walks the control tree depth first and sets CanInput on each recognised XCM input
        ' control. A control whose Name is in pRuledOutCtrl is skipped together with all of its
        ' children. Recursion only happens for controls that match none of the XCM types, so
        ' children inside a recognised control such as BT_MultiRow are left alone. Plain
        ' containers themselves are not changed.
        Try
            For Each ctrl As Control In pControl.Controls
                ' Names are compared with exact, case-sensitive equality. An empty exclusion list
                ' makes IndexOf return -1 for every control.
                If Array.IndexOf(pRuledOutCtrl, ctrl.Name) >= 0 Then Continue For

                Select Case True
                    Case TypeOf ctrl Is XCM.BT_Button
                        DirectCast(ctrl, XCM.BT_Button).CanInput = pCanInput

                    Case TypeOf ctrl Is XCM.BT_CheckBox
                        DirectCast(ctrl, XCM.BT_CheckBox).CanInput = pCanInput

                    Case TypeOf ctrl Is XCM.BT_Date
                        DirectCast(ctrl, XCM.BT_Date).CanInput = pCanInput

                    Case TypeOf ctrl Is XCM.BT_Like
                        DirectCast(ctrl, XCM.BT_Like).CanInput = pCanInput

                    Case TypeOf ctrl Is XCM.BT_Mask
                        DirectCast(ctrl, XCM.BT_Mask).CanInput = pCanInput

                    Case TypeOf ctrl Is XCM.BT_MultiComboBox
                        DirectCast(ctrl, XCM.BT_MultiComboBox).CanInput = pCanInput

                    Case TypeOf ctrl Is XCM.BT_MultiInput
                        DirectCast(ctrl, XCM.BT_MultiInput).CanInput = pCanInput

                    Case TypeOf ctrl Is XCM.BT_MultiRow
                        DirectCast(ctrl, XCM.BT_MultiRow).CanInput = pCanInput

                    Case TypeOf ctrl Is XCM.BT_Number
                        DirectCast(ctrl, XCM.BT_Number).CanInput = pCanInput

                    Case TypeOf ctrl Is XCM.BT_NumericUpDown
                        DirectCast(ctrl, XCM.BT_NumericUpDown).CanInput = pCanInput

                    Case TypeOf ctrl Is XCM.BT_RadioButton
                        DirectCast(ctrl, XCM.BT_RadioButton).CanInput = pCanInput

                    Case TypeOf ctrl Is XCM.BT_TextBox
                        DirectCast(ctrl, XCM.BT_TextBox).CanInput = pCanInput

                    Case ctrl.HasChildren
                        setAllItemCanInput(ctrl, pCanInput, pRuledOutCtrl)

                    Case Else

                End Select
            Next
        Catch ee As Exception
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' データグリッドビュー、フォームの必須すべての項目の表示設定を行う
    ''' </summary>
    ''' <param name="pControl">対象コントロール</param>
    ''' <param name="pVisible">表示制御</param>
    ''' <remarks></remarks>
    Public Shared Sub setAllItemVisible(ByVal pControl As Control, _
                                         ByVal pVisible As Boolean, _
                                         ByVal ParamArray pRuledOutCtrl() As String)
        ' Uses the same traversal and exclusion rules as setAllItemCanInput, but sets Visible and
        ' also covers standard Label and Button controls. A container with children is recursed
        ' into while its own visibility stays as it is. Hiding every child therefore still leaves
        ' an empty visible container.
        Try
            For Each ctrl As Control In pControl.Controls
                If Array.IndexOf(pRuledOutCtrl, ctrl.Name) >= 0 Then Continue For

                Select Case True
                    ' Labels are matched first, so their Visible is set without a cast.
                    Case TypeOf ctrl Is Label
                        ctrl.Visible = pVisible
                    Case TypeOf ctrl Is XCM.BT_Button
                        DirectCast(ctrl, XCM.BT_Button).Visible = pVisible

                    Case TypeOf ctrl Is XCM.BT_CheckBox
                        DirectCast(ctrl, XCM.BT_CheckBox).Visible = pVisible

                    Case TypeOf ctrl Is XCM.BT_Date
                        DirectCast(ctrl, XCM.BT_Date).Visible = pVisible

                    Case TypeOf ctrl Is XCM.BT_Like
                        DirectCast(ctrl, XCM.BT_Like).Visible = pVisible

                    Case TypeOf ctrl Is XCM.BT_Mask
                        DirectCast(ctrl, XCM.BT_Mask).Visible = pVisible

                    Case TypeOf ctrl Is XCM.BT_MultiComboBox
                        DirectCast(ctrl, XCM.BT_MultiComboBox).Visible = pVisible

                    Case TypeOf ctrl Is XCM.BT_MultiInput
                        DirectCast(ctrl, XCM.BT_MultiInput).Visible = pVisible

                    Case TypeOf ctrl Is XCM.BT_MultiRow
                        DirectCast(ctrl, XCM.BT_MultiRow).Visible = pVisible

                    Case TypeOf ctrl Is XCM.BT_Number
                        DirectCast(ctrl, XCM.BT_Number).Visible = pVisible

                    Case TypeOf ctrl Is XCM.BT_NumericUpDown
                        DirectCast(ctrl, XCM.BT_NumericUpDown).Visible = pVisible

                    Case TypeOf ctrl Is XCM.BT_RadioButton
                        DirectCast(ctrl, XCM.BT_RadioButton).Visible = pVisible

                    Case TypeOf ctrl Is XCM.BT_TextBox
                        DirectCast(ctrl, XCM.BT_TextBox).Visible = pVisible

                    Case TypeOf ctrl Is Button
                        DirectCast(ctrl, Button).Visible = pVisible

                    Case ctrl.HasChildren
                        setAllItemVisible(ctrl, pVisible, pRuledOutCtrl)

                    Case Else

                End Select
            Next
        Catch ee As Exception
            Throw
        End Try
    End Sub

#Region "退院先区分・転帰区分・入院先区分を選択する"

    ''' <summary>
    ''' Picks the default classification row for a grid line from aDtable. Its code, names, fixed
    ''' code and display order are returned through the ByRef arguments, and they are left unchanged
    ''' when no row qualifies. Rows are matched on FIXED_CD, where '9' is the child search value and
    ''' '1' the parent search value. The first row that qualifies wins.
    ''' </summary>
    Public Sub selectCodeKbnDefIndex(ByVal aDtable As DataTable, _
                               ByVal aNowSerialNo As Integer, _
                               ByRef aRetString As String, _
                               ByRef aDIV_NM As String, _
                               ByRef aDIV_RNM As String, _
                               ByRef aFIXED_CD As String, _
                               ByRef aDSPORDER As Nullable(Of Integer), _
                               ByVal aMode As Enum_ScrKind)


        Dim strSearchForKbnParent As String = String.Empty
        Dim isKowaidisease As Boolean = False
        Dim strSearchForKbnChild As String = String.Empty
        Dim intFixedCode As Integer '固定コード

        Try
            Select Case aMode
                Case Enum_ScrKind.eDisease
                    strSearchForKbnParent = "1"
                    strSearchForKbnChild = "9"
                Case Enum_ScrKind.eOpe
                    strSearchForKbnParent = "1"
                    strSearchForKbnChild = "9"
                    isKowaidisease = True
                Case Enum_ScrKind.eCare
                    strSearchForKbnParent = "1"
                    isKowaidisease = True
                Case Enum_ScrKind.eTest
                    strSearchForKbnParent = "1"
                    isKowaidisease = True
                Case Else
                    Exit Sub
            End Select

            ' Pass 2 (child) runs before pass 1 (parent), so a later line prefers the child row
            ' and falls back to the parent. Example: eOpe with aNowSerialNo 3 and no '9' row finds
            ' nothing in pass 2, then pass 1 takes the first '1' row. eDisease with aNowSerialNo 3
            ' and no '9' row reaches the first '1' row in pass 1, Exit For ends that pass, and
            ' nothing is returned.
            For intFixedCode = 2 To 1 Step -1  '最大2回ループする（子供の条件に該当しない場合は親で再検索）
                For Each aDRow As DataRow In aDtable.Rows

                    Select Case True
                        ' Rows with an empty FIXED_CD are never candidates. For the same reason
                        ' eCare and eTest, whose child code is empty, can never match in pass 2.
                        Case String.IsNullOrEmpty(aDRow("FIXED_CD").ToString)
                            Continue For

                        ' Exit For below leaves only the inner row loop, so the outer loop goes on
                        ' to the next pass, or ends after pass 1.
                        Case intFixedCode = 1 AndAlso aDRow("FIXED_CD").ToString = strSearchForKbnParent
                            '親区分が該当してる且つ第１検索条件の場合（行n=1 または 親区分固定の場合）
                            If aNowSerialNo = 1 OrElse isKowaidisease Then
                                '親区分を選択する
                            Else
                                '以外の場合は何もしない
                                Exit For
                            End If

                        Case intFixedCode = 2 AndAlso aDRow("FIXED_CD").ToString = strSearchForKbnChild
                            '第２検索条件かつ子供区分
                            If aNowSerialNo > 1 Then '行n>1の場合
                            Else
                                '以外の場合は何もしない
                                Exit For
                            End If

                        Case Else
                            Continue For
                    End Select

                    ' The code and name columns differ per mode through the DISEASE_, OPE_, CARE_
                    ' or TEST_ prefix, so aDtable must contain the columns for the mode passed in.
                    ' FIXED_CD and DSPORDER are common to all modes, and a DBNull DSPORDER becomes
                    ' Nothing.
                    Select Case aMode
                        Case Enum_ScrKind.eDisease
                            aRetString = aDRow("DISEASE_DIV_CD")
                            aDIV_NM = aDRow("DISEASE_DIV_NM")
                            aDIV_RNM = aDRow("DISEASE_DIV_RNM")
                            aFIXED_CD = aDRow("FIXED_CD")
                            aDSPORDER = If(IsDBNull(aDRow("DSPORDER")), Nothing, aDRow("DSPORDER"))

                        Case Enum_ScrKind.eOpe
                            aRetString = aDRow("OPE_DIV_CD")
                            aDIV_NM = aDRow("OPE_DIV_NM")
                            aDIV_RNM = aDRow("OPE_DIV_RNM")
                            aFIXED_CD = aDRow("FIXED_CD")
                            aDSPORDER = If(IsDBNull(aDRow("DSPORDER")), Nothing, aDRow("DSPORDER"))

                        Case Enum_ScrKind.eCare
                            aRetString = aDRow("CARE_DIV_CD")
                            aDIV_NM = aDRow("CARE_DIV_NM")
                            aDIV_RNM = aDRow("CARE_DIV_RNM")
                            aFIXED_CD = aDRow("FIXED_CD")
                            aDSPORDER = If(IsDBNull(aDRow("DSPORDER")), Nothing, aDRow("DSPORDER"))

                        Case Enum_ScrKind.eTest
                            aRetString = aDRow("TEST_DIV_CD")
                            aDIV_NM = aDRow("TEST_DIV_NM")
                            aDIV_RNM = aDRow("TEST_DIV_RNM")
                            aFIXED_CD = aDRow("FIXED_CD")
                            aDSPORDER = If(IsDBNull(aDRow("DSPORDER")), Nothing, aDRow("DSPORDER"))

                    End Select

                    ' Exit Sub ends both loops after the first qualifying row.
                    Exit Sub
                Next
            Next

        Catch ee As Exception
            Throw
        End Try

    End Sub
#End Region

    ''' <summary>
    ''' データテーブル文字列項目設定
    ''' </summary>
    ''' <param name="aDtItem">データ行項目</param>
    ''' <param name="aValue">画面項目文字列</param>
    ''' <returns>True:更新あり    False:更新なし</returns>
    ''' <remarks></remarks>
    Public Function setDtTableField_Text(ByRef aDtItem As Object, ByVal aValue As String) As Boolean
        ' Copies a screen string into a row value and reports whether it changed. An empty string
        ' is stored as DBNull, and DBNull with an empty screen value counts as unchanged. When the
        ' caller passes a row item such as dr("COL") to this ByRef parameter, Visual Basic writes
        ' the resulting value back to the row after the call.
        setDtTableField_Text = clsConst.CST_FALSE

        Try
            Select Case True
                Case IsDBNull(aDtItem)             'データベースNull
                    If Not String.IsNullOrEmpty(aValue) Then
                        aDtItem = aValue
                        setDtTableField_Text = clsConst.CST_TRUE
                    End If

                ' Reached only when the row holds a value, so a cleared screen field turns it into
                ' DBNull.
                Case String.IsNullOrEmpty(aValue)
                    If Not IsDBNull(aDtItem) Then
                        aDtItem = DBNull.Value
                        setDtTableField_Text = clsConst.CST_TRUE
                    End If

                Case aDtItem <> aValue   '完全一致で無ければ更新
                    aDtItem = aValue
                    setDtTableField_Text = clsConst.CST_TRUE

                Case Else

            End Select
        Catch ee As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' データテーブル文字列項目設定（数値型）
    ''' </summary>
    ''' <param name="aDtItem">データ行項目</param>
    ''' <param name="aValue">画面項目文字列</param>
    ''' <returns>True:更新あり    False:更新なし</returns>
    ''' <remarks></remarks>
    Public Function setDtTableField_TextInt(ByRef aDtItem As Object, ByVal aValue As String) As Boolean
        ' Integer variant of setDtTableField_Text. A non-empty screen value must be a valid
        ' integer, because Integer.Parse throws otherwise and the exception propagates. Example: a
        ' row holding 5 and screen text '05' both give 5, so nothing changes and False is
        ' returned.
        setDtTableField_TextInt = clsConst.CST_FALSE

        Try
            Select Case True
                Case IsDBNull(aDtItem)             'データベースNull
                    If Not String.IsNullOrEmpty(aValue) Then
                        aDtItem = Integer.Parse(aValue)
                        setDtTableField_TextInt = clsConst.CST_TRUE
                    End If

                Case String.IsNullOrEmpty(aValue)
                    If Not IsDBNull(aDtItem) Then
                        aDtItem = DBNull.Value
                        setDtTableField_TextInt = clsConst.CST_TRUE
                    End If

                Case aDtItem <> Integer.Parse(aValue)    '完全一致で無ければ更新
                    aDtItem = Integer.Parse(aValue)
                    setDtTableField_TextInt = clsConst.CST_TRUE

                Case Else

            End Select
        Catch ee As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' データテーブル数値項目設定
    ''' </summary>
    ''' <param name="aDtItem">データ行項目</param>
    ''' <param name="aValue">画面項目</param>
    ''' <returns>True:更新あり    False:更新なし</returns>
    ''' <remarks></remarks>
    Public Function setDtTableField_BTNumber(ByRef aDtItem As Object, ByVal aValue As XCM.BT_Number) As Boolean
        ' Emptiness is judged by the control's Text, while the value stored and compared is
        ' DblValue. A row holding 3 and a control whose DblValue is 3 count as unchanged. The
        ' existing non-null value must convert with CDbl.
        setDtTableField_BTNumber = clsConst.CST_FALSE

        Try
            Select Case True
                Case IsDBNull(aDtItem)                  'データベースNull
                    If Not String.IsNullOrEmpty(aValue.Text) Then
                        aDtItem = aValue.DblValue
                        setDtTableField_BTNumber = clsConst.CST_TRUE
                    End If

                Case String.IsNullOrEmpty(aValue.Text)  '画面項目がNull
                    If Not IsDBNull(aDtItem) Then       '空白でない場合は更新
                        aDtItem = DBNull.Value
                        setDtTableField_BTNumber = clsConst.CST_TRUE
                    End If

                ' CDbl on the stored value makes a numeric column of any type compare by value.
                Case CDbl(aDtItem) <> aValue.DblValue               'データテーブル＜＞画面項目時
                    aDtItem = aValue.DblValue
                    setDtTableField_BTNumber = clsConst.CST_TRUE

                Case Else

            End Select
        Catch ee As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' データテーブルマスク項目設定
    ''' </summary>
    ''' <param name="aDtItem">データ行項目</param>
    ''' <param name="aValue">画面項目</param>
    ''' <returns>True:更新あり    False:更新なし</returns>
    ''' <remarks></remarks>
    Public Function setDtTableField_BTMask(ByRef aDtItem As Object, ByVal aValue As XCM.BT_Mask) As Boolean
        ' Uses the mask control's own IsNullOrEmpty test instead of checking Text, and stores the
        ' control's Text as is.
        setDtTableField_BTMask = clsConst.CST_FALSE

        Try
            Select Case True
                Case IsDBNull(aDtItem)                  'データベースNull
                    If Not aValue.IsNullOrEmpty Then
                        aDtItem = aValue.Text
                        setDtTableField_BTMask = clsConst.CST_TRUE
                    End If

                Case aValue.IsNullOrEmpty  '画面項目がNull
                    If Not IsDBNull(aDtItem) Then       '空白でない場合は更新
                        aDtItem = DBNull.Value
                        setDtTableField_BTMask = clsConst.CST_TRUE
                    End If

                Case aDtItem <> aValue.Text                'データテーブル＜＞画面項目時
                    aDtItem = aValue.Text
                    setDtTableField_BTMask = clsConst.CST_TRUE

                Case Else

            End Select
        Catch ee As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' データテーブル日付項目設定
    ''' </summary>
    ''' <param name="aDtItem">データ行項目</param>
    ''' <param name="aValue">画面項目</param>
    ''' <returns>True:更新あり    False:更新なし</returns>
    ''' <remarks></remarks>
    Public Function setDtTableField_BTDate(ByRef aDtItem As Object, ByVal aValue As XCM.BT_Date) As Boolean
        ' Emptiness is judged by Text, while the value stored and compared is DateValue.
        setDtTableField_BTDate = clsConst.CST_FALSE

        Try
            Select Case True
                Case IsDBNull(aDtItem)                  'データベースNull
                    If Not String.IsNullOrEmpty(aValue.Text) Then
                        aDtItem = aValue.DateValue
                        setDtTableField_BTDate = clsConst.CST_TRUE
                    End If

                Case String.IsNullOrEmpty(aValue.Text)  '画面項目がNull
                    If Not IsDBNull(aDtItem) Then       '空白でない場合は更新
                        aDtItem = DBNull.Value
                        setDtTableField_BTDate = clsConst.CST_TRUE
                    End If

                Case aDtItem <> aValue.DateValue               'データテーブル＜＞画面項目時
                    aDtItem = aValue.DateValue
                    setDtTableField_BTDate = clsConst.CST_TRUE

                Case Else

            End Select
        Catch ee As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' データテーブルマルチコンボボックス項目設定
    ''' </summary>
    ''' <param name="aDtItem">データ行項目</param>
    ''' <param name="aValue">画面項目値</param>
    ''' <returns>True:更新あり    False:更新なし</returns>
    ''' <remarks></remarks>
    Public Function setDtTableField_BTMultiCombo(ByRef aDtItem As Object, ByVal aValue As XCM.BT_MultiComboBox) As Boolean
        ' Unlike the other setters, this one has no branch that writes DBNull. An empty combo
        ' against a non-null row value fails the ToString comparison and stores an empty string.
        ' DBNull with an empty combo stays unchanged.
        setDtTableField_BTMultiCombo = clsConst.CST_FALSE

        Try
            Select Case True
                Case IsDBNull(aDtItem)               'データベースNull
                    If Not String.IsNullOrEmpty(aValue.Text) Then
                        aDtItem = aValue.Text
                        setDtTableField_BTMultiCombo = clsConst.CST_TRUE
                    End If

                Case aDtItem.ToString <> aValue.Text    '完全一致で無ければ更新
                    aDtItem = aValue.Text
                    setDtTableField_BTMultiCombo = clsConst.CST_TRUE

                Case Else

            End Select
        Catch ee As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' データテーブルチェックボックス項目設定
    ''' </summary>
    ''' <param name="aDtItem">データ行項目</param>
    ''' <param name="aValue">画面項目値</param>
    ''' <returns>True:更新あり    False:更新なし</returns>
    ''' <remarks></remarks>
    Public Function setDtTableField_Checked(ByRef aDtItem As Object, ByVal aValue As Boolean) As Boolean
        ' Stores CST_TRUE or CST_FALSE through setCheckBoxValue. A DBNull row value always counts
        ' as changed, even when the box is unchecked, so the first call on a null column reports
        ' True and fills it.
        setDtTableField_Checked = clsConst.CST_FALSE

        Try
            Select Case True
                Case IsDBNull(aDtItem)               'データベースNull
                    aDtItem = setCheckBoxValue(aValue)
                    setDtTableField_Checked = clsConst.CST_TRUE

                Case aDtItem <> setCheckBoxValue(aValue)   '完全一致で無ければ更新
                    aDtItem = setCheckBoxValue(aValue)
                    setDtTableField_Checked = clsConst.CST_TRUE

                Case Else

            End Select
        Catch ee As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' 輸血フラグの更新処理
    ''' 輸血（ICD9CM 990%）がある場合、科歴の輸血チェックを設定する
    ''' </summary>
    ''' <param name="db">データベース操作オブジェクト</param>
    ''' <param name="aPatientNo">患者番号</param>
    ''' <param name="aHspHistoryNo">入院歴番号</param>
    ''' <param name="aChNo">科歴番号</param>
    ''' <remarks></remarks>
    Public Sub chkBloodTran(ByRef db As XCM.clsDB, _
                            ByVal aPatientNo As String, _
                            ByVal aHspHistoryNo As Integer, _
                            ByVal aChNo As Integer)
        ' Counts the operation, test and care records of one department stay whose ICD9CM code
        ' matches the LIKE pattern in CONST_BLOOD_TRAN_ICD9CM_CODE. When any exist, it sets that
        ' department's BLOOD_TRAN_CHK to '1'. Both statements run on the caller's db object. The
        ' flag is only ever set here, never cleared.
        Dim bl As Boolean = clsConst.CST_FALSE
        Dim retFieldList As ArrayList = Nothing
        Dim datRow As datRetCountInfo = Nothing

        Try
            retFieldList = New ArrayList

            With db

                '科歴情報の当該キーの輸血（ICD9CM 990%）がある場合に、科歴の輸血をチェックする
                .setSQL _
                    ("SELECT COUNT(PATIENT_NO) AS CNT FROM ( " & _
                     "SELECT PATIENT_NO " & _
                       "FROM MTI_OPE  " & _
                      "WHERE MTI_OPE.PATIENT_NO = @PATIENT_NO " & _
                        "AND MTI_OPE.HSP_HISTORY_NO = @HSP_HISTORY_NO " & _
                        "AND MTI_OPE.CH_NO = @CH_NO " & _
                        "AND MTI_OPE.ICD9CM_CD Like @ICD9CM_CD " & _
                     "UNION ALL  " & _
                     "SELECT PATIENT_NO " & _
                       "FROM MTI_TEST " & _
                      "WHERE MTI_TEST.PATIENT_NO = @PATIENT_NO " & _
                        "AND MTI_TEST.HSP_HISTORY_NO = @HSP_HISTORY_NO " & _
                        "AND MTI_TEST.CH_NO = @CH_NO " & _
                        "AND MTI_TEST.ICD9CM_CD Like @ICD9CM_CD " & _
                     "UNION ALL  " & _
                     "SELECT PATIENT_NO " & _
                       "FROM MTI_CARE " & _
                      "WHERE MTI_CARE.PATIENT_NO = @PATIENT_NO " & _
                        "AND MTI_CARE.HSP_HISTORY_NO = @HSP_HISTORY_NO " & _
                        "AND MTI_CARE.CH_NO = @CH_NO " & _
                        "AND MTI_CARE.ICD9CM_CD Like @ICD9CM_CD " & _
                     ") AS UNIONTABLE", _
                     False)

                ' UNION ALL keeps duplicates, so COUNT totals the matches from all three tables,
                ' and the same four parameters serve each branch. The % in the pattern is the SQL
                ' wildcard, so any code that begins with the prefix matches.
                .setParam("@PATIENT_NO", XCM.clsDB.SqlDBType.Varchar)
                .setParam("@HSP_HISTORY_NO", XCM.clsDB.SqlDBType.Int)
                .setParam("@CH_NO", XCM.clsDB.SqlDBType.Int)
                .setParam("@ICD9CM_CD", XCM.clsDB.SqlDBType.Varchar)

                .setVal("@PATIENT_NO", aPatientNo)
                .setVal("@HSP_HISTORY_NO", aHspHistoryNo, False)
                .setVal("@CH_NO", aChNo, False)
                .setVal("@ICD9CM_CD", CONST_BLOOD_TRAN_ICD9CM_CODE)

                .execQuery(GetType(datRetCountInfo), _
                           retFieldList, _
                           False)

                ' 該当データが1件以上あれば輸血にチェック
                If retFieldList.Count <> 0 Then
                    ' The UPDATE only touches a row whose BLOOD_TRAN_CHK is null, so a value
                    ' already recorded is kept. The last-update user and time change only when
                    ' that row is updated. The parameters are declared again for the new
                    ' statement.
                    If DirectCast(retFieldList(0), datRetCountInfo).CNT <> 0 Then
                        .setSQL _
                        ("UPDATE MTI_CH SET " & _
                           "BLOOD_TRAN_CHK = @BLOOD_TRAN_CHK, " & _
                           "LASTUPDUSER_CD = @LASTUPDUSER_CD, " & _
                           "LASTUPD_DT = @LASTUPD_DT " & _
                        "WHERE MTI_CH.PATIENT_NO = @PATIENT_NO " & _
                          "AND MTI_CH.HSP_HISTORY_NO = @HSP_HISTORY_NO " & _
                          "AND MTI_CH.CH_NO = @CH_NO " & _
                          "AND BLOOD_TRAN_CHK is null", _
                         False)

                        .setParam("@PATIENT_NO", XCM.clsDB.SqlDBType.Varchar)
                        .setParam("@HSP_HISTORY_NO", XCM.clsDB.SqlDBType.Int)
                        .setParam("@CH_NO", XCM.clsDB.SqlDBType.Int)
                        .setParam("@LASTUPDUSER_CD", XCM.clsDB.SqlDBType.Varchar)
                        .setParam("@LASTUPD_DT", XCM.clsDB.SqlDBType.DateTime)
                        .setParam("@BLOOD_TRAN_CHK", XCM.clsDB.SqlDBType.Varchar)
                        .setVal("@BLOOD_TRAN_CHK", "1")
                        .setVal("@PATIENT_NO", aPatientNo)
                        .setVal("@HSP_HISTORY_NO", aHspHistoryNo, False)
                        .setVal("@CH_NO", aChNo, False)
                        ' The update is stamped with the login user and the local time from Now.
                        .setVal("@LASTUPDUSER_CD", XCM.clsSysMst.getLoginId())
                        .setVal("@LASTUPD_DT", Now)

                        .execNonQuery(False)
                    End If
                End If

            End With

        Catch ee As Exception
            Throw
        Finally
            datRow = Nothing
            retFieldList = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' 科歴情報クラス出力作成
    ''' </summary>
    ''' <param name="pRow">科歴情報データ行オブジェクト</param>
    ''' <returns>科歴情報クラスオブジェクト</returns>
    ''' <remarks></remarks>
    Public Function getChRecFromDataRow(ByVal pRow As DataRow) As XSP.datMTI_CH_PLUS_OneRec
        ' Fills a new datMTI_CH_PLUS_OneRec by reflection. Each public instance field declared
        ' directly on that type is set from the row column of the same name, when the column
        ' exists and its value is not DBNull. Inherited fields are not filled because of
        ' DeclaredOnly. The column value must suit the field's type, or InvokeMember throws.
        XCM.clsSysMst.logEx(XCM.clsSysMst.logLevel.Info, _
                            Me.GetType().Assembly.GetName().Name, _
                            Me.GetType().Name, _
                            Reflection.MethodBase.GetCurrentMethod().Name, _
                            "診療情報管理", _
                            "共通クラス", _
                            "DataRow より科歴情報クラスを作成 Start")

        Dim retRec As XSP.datMTI_CH_PLUS_OneRec = Nothing
        Dim retType As Type = Nothing
        Dim retFields As Reflection.FieldInfo() = Nothing
        Dim fldValue As Object = Nothing
        Dim bl As Boolean = clsConst.CST_FALSE
        Try
            ' Returns Nothing for a missing row or a table without columns.
            If pRow Is Nothing OrElse pRow.Table.Columns.Count = 0 Then Return Nothing

            retRec = New XSP.datMTI_CH_PLUS_OneRec()
            retType = retRec.GetType()
            retFields = retType.GetFields(Reflection.BindingFlags.DeclaredOnly Or _
                                          Reflection.BindingFlags.Instance Or _
                                          Reflection.BindingFlags.Public Or _
                                          Reflection.BindingFlags.GetField)

            For Each retField As Reflection.FieldInfo In retFields
                If pRow.Table.Columns.Contains(retField.Name) = False Then Continue For
                fldValue = pRow(retField.Name)
                If fldValue IsNot Nothing AndAlso fldValue IsNot DBNull.Value Then
                    retType.InvokeMember _
                        (retField.Name, _
                         Reflection.BindingFlags.DeclaredOnly Or _
                         Reflection.BindingFlags.Instance Or _
                         Reflection.BindingFlags.Public Or _
                         Reflection.BindingFlags.SetField, _
                         Nothing, _
                         retRec, _
                         New Object() {fldValue})
                    bl = clsConst.CST_TRUE
                End If
            Next

            ' When no field received a value, for example because every matching column is DBNull,
            ' Nothing is returned instead of an empty record.
            If bl Then
                Return retRec
            Else
                Return Nothing
            End If

        Catch ee As Exception
            Throw
        Finally
            retType = Nothing
            retFields = Nothing
            fldValue = Nothing
        End Try
    End Function

    ''' <summary>
    ''' 科歴情報データから入退院情報クラス出力作成
    ''' </summary>
    ''' <param name="db">データベース操作オブジェクト</param>
    ''' <param name="pPatientNo">患者番号</param>
    ''' <param name="pHspHistoryNo">入院歴番号</param>
    ''' <returns>入退院情報クラスオブジェクト</returns>
    ''' <remarks></remarks>
    Public Function getHspRecFromChInfo(ByVal db As XCM.clsDB, ByVal pPatientNo As String, ByVal pHspHistoryNo As Integer) As XSP.datMTI_HSP_PLUS_OneRec
        ' Builds one admission record for a patient stay from its department records. The stored
        ' admission record supplies identity, remarks and, depending on settings, the cost totals.
        ' Admission data comes from the department flagged HSP_FLG and discharge data from the one
        ' flagged OUT_HSP_FLG. Department, ward and doctor come from the main department after
        ' discharge, or from the first record before it. Environment settings choose how
        ' readmission, hospital days and costs are filled, and cost settings 3 and 4 also rewrite
        ' the admission cost row through db.
        XCM.clsSysMst.logEx(XCM.clsSysMst.logLevel.Info, _
                            Me.GetType().Assembly.GetName().Name, _
                            Me.GetType().Name, _
                            Reflection.MethodBase.GetCurrentMethod().Name, _
                            "診療情報管理", _
                            "共通クラス", _
                            "科歴情報より入退院情報を取得 Start")

        Dim retHspArray As ArrayList = Nothing
        Dim retHspRec As XSP.datMTI_HSP_PLUS_OneRec = Nothing
        Dim retInHspRec As XSP.datMTI_CH_PLUS_OneRec = Nothing
        Dim retOutHspRec As XSP.datMTI_CH_PLUS_OneRec = Nothing
        Dim retMainDpmRec As XSP.datMTI_CH_PLUS_OneRec = Nothing
        Dim retTopRec As XSP.datMTI_CH_PLUS_OneRec = Nothing
        Dim retEffectiveRec As XSP.datMTI_CH_PLUS_OneRec = Nothing
        Dim intTotalDays As Integer = 0
        Dim intHspDays As Integer = 0
        Dim retMedCostRec As XSP.datMTI_MED_COST_OneRec = Nothing
        Dim retMedCostArray As ArrayList = Nothing
        Dim retMedCostItemArray As ArrayList = Nothing
        Dim intChk1 As Integer = 1
        Dim intChk0 As Integer = 0
        Dim intHspStartCnlFixdCd As Integer = 0
        Dim intMedCostSettingsMode As Integer = 0
        Dim retRegId As Long = 0
        Dim retResultRec As XSP.datMTI_HSP_PLUS_OneRec = Nothing

        Try
            Using retChInfos As New XSP.clsMTI_CH
                ' Returns Nothing when the stay has no department records, even if an admission
                ' record exists.
                retHspArray = retChInfos.getChPlusHsp(db, pPatientNo, pHspHistoryNo)
            End Using

            If retHspArray Is Nothing OrElse retHspArray.Count = 0 Then
                Return Nothing
            Else
                Using retHspInfo As New XSP.clsMTI_HSP
                    retHspRec = retHspInfo.getHspPlusOneRec(db, pPatientNo, pHspHistoryNo)
                End Using
                ' The four check flags start at 0 with the matching display text. The loop below
                ' only ever raises them to 1, so one qualifying department is enough.
                retResultRec = New XSP.datMTI_HSP_PLUS_OneRec
                With retResultRec
                    .CHANGE_DEPT_CHK = intChk0.ToString()
                    .CHANGE_DEPT_CHK_NM = getExistDisp(XCM.clsConst.Enum_Chk.eFalse)
                    .HOLD_DEPT_CHK = intChk0.ToString()
                    .HOLD_DEPT_CHK_NM = getExistDisp(XCM.clsConst.Enum_Chk.eFalse)

                    .CLINICAL_TRIAL_CHK = intChk0.ToString()
                    .CLINICAL_TRIAL_CHK_NM = getExistDisp(XCM.clsConst.Enum_Chk.eFalse)

                    .HSP_INFECTION_CHK = intChk0.ToString()
                    .HSP_INFECTION_CHK_NM = getExistDisp(XCM.clsConst.Enum_Chk.eFalse)
                End With

                ' When several records carry the same flag, the last one in list order wins.
                ' retTopRec keeps the first record.
                For Each tmpRetRec As XSP.datMTI_CH_PLUS_OneRec In retHspArray
                    If tmpRetRec.HSP_FLG = clsConst.CST_TRUE Then
                        retInHspRec = tmpRetRec
                    End If

                    If tmpRetRec.OUT_HSP_FLG = clsConst.CST_TRUE Then
                        retOutHspRec = tmpRetRec
                    End If

                    If tmpRetRec.MAIN_DPM_FLG = clsConst.CST_TRUE Then
                        retMainDpmRec = tmpRetRec
                    End If

                    If retTopRec Is Nothing Then
                        retTopRec = tmpRetRec
                    End If

                    With retResultRec
                        ' This value is reset for each record. A record whose START_CNL_FIXED_CD
                        ' does not parse is treated as neither case, and its days still count
                        ' below.
                        intHspStartCnlFixdCd = 0
                        If Integer.TryParse(tmpRetRec.START_CNL_FIXED_CD, intHspStartCnlFixdCd) Then
                            Select Case intHspStartCnlFixdCd
                                Case clsConst.Enum_HspPriod.eOurHsp
                                    .CHANGE_DEPT_CHK = intChk1.ToString()
                                    .CHANGE_DEPT_CHK_NM = getExistDisp(XCM.clsConst.Enum_Chk.eTrue)
                                Case clsConst.Enum_HspPriod.eCoveHsp
                                    .HOLD_DEPT_CHK = intChk1.ToString()
                                    .HOLD_DEPT_CHK_NM = getExistDisp(XCM.clsConst.Enum_Chk.eTrue)
                                Case Else

                            End Select
                        End If

                        If tmpRetRec.CLINICAL_TRIAL_CHK = intChk1.ToString() Then
                            .CLINICAL_TRIAL_CHK = intChk1.ToString()
                            .CLINICAL_TRIAL_CHK_NM = getExistDisp(XCM.clsConst.Enum_Chk.eTrue)
                        End If

                        If tmpRetRec.HSP_INFECTION_CHK = intChk1.ToString() Then
                            .HSP_INFECTION_CHK = intChk1.ToString()
                            .HSP_INFECTION_CHK_NM = getExistDisp(XCM.clsConst.Enum_Chk.eTrue)
                        End If

                    End With

                    ' intTotalDays accumulates the departments' TOTAL_MED_COST, not days. It
                    ' becomes the admission total only when the cost rebuild below registers
                    ' nothing. Hospital days skip departments whose start fixed code is eCoveHsp.
                    intTotalDays = intTotalDays + tmpRetRec.TOTAL_MED_COST
                    If intHspStartCnlFixdCd <> clsConst.Enum_HspPriod.eCoveHsp Then
                        intHspDays = intHspDays + tmpRetRec.HSP_DAYS
                    End If
                Next

                With retResultRec
                    ' After discharge the main department is used even if no record carries
                    ' MAIN_DPM_FLG. In that case the department, ward and doctor fields become
                    ' Nothing.
                    If retOutHspRec IsNot Nothing Then
                        retEffectiveRec = retMainDpmRec
                    Else
                        retEffectiveRec = retTopRec
                    End If

                    If retEffectiveRec IsNot Nothing Then
                        .BYOREKI_NO = retEffectiveRec.BYOREKI_NO
                        .DEPT_CD = retEffectiveRec.DEPT_CD
                        .DEPT_NM = retEffectiveRec.DEPT_NM
                        .DEPT_RNM = retEffectiveRec.DEPT_RNM
                        .WARD_CD = retEffectiveRec.WARD_CD
                        .WARD_NM = retEffectiveRec.WARD_NM
                        .WARD_RNM = retEffectiveRec.WARD_RNM
                        .DOCTOR_CD = retEffectiveRec.DOCTOR_CD
                        .DOCTOR_NM = retEffectiveRec.DOCTOR_NM
                    Else
                        .BYOREKI_NO = Nothing
                        .DEPT_CD = Nothing
                        .DEPT_NM = Nothing
                        .DEPT_RNM = Nothing
                        .WARD_CD = Nothing
                        .WARD_NM = Nothing
                        .WARD_RNM = Nothing
                        .DOCTOR_CD = Nothing
                        .DOCTOR_NM = Nothing
                    End If

                    If retInHspRec IsNot Nothing Then
                        ' Admission fields come from the admitting department's start values.
                        ' Without an HSP_FLG record they are cleared, and the numeric fields are
                        ' set to 0.
                        .HSP_CNL_CD = retInHspRec.START_CNL_CD
                        .HSP_CNL_NM = retInHspRec.START_CNL_NM
                        .HSP_CNL_RNM = retInHspRec.START_CNL_RNM
                        .HSP_CNL_FIXED_CD = retInHspRec.START_CNL_FIXED_CD

                        .HSP_AIM_CD = retInHspRec.HSP_AIM_CD
                        .HSP_FORM_CD = retInHspRec.HSP_FORM_CD
                        .HSP_DT = retInHspRec.START_DT
                        .HSP_TIME = retInHspRec.START_TIME
                        .HSP_AGE = retInHspRec.START_AGE
                        .HSP_MONTH_AGE = retInHspRec.START_MONTH_AGE
                        .HSP_DAY_AGE = retInHspRec.START_DAY_AGE
                        .TAKE_AMBULANCE_CHK = retInHspRec.TAKE_AMBULANCE_CHK
                        .TAKE_AMBULANCE_CHK_NM = retInHspRec.TAKE_AMBULANCE_CHK_NM
                        .PLAN_EMERGENCY_CD = retInHspRec.PLAN_EMERGENCY_CD
                        .PLAN_EMERGENCY_NM = retInHspRec.PLAN_EMERGENCY_NM
                        .STATURE = retInHspRec.STATURE
                        .WEIGHT = retInHspRec.WEIGHT
                        .TIME_OUT_FLG = retInHspRec.TIME_OUT_FLG
                        .INTRODUCED_CD = retInHspRec.INTRODUCED_CD
                        .INTRODUCED_NM = retInHspRec.INTRODUCED_NM
                        .INTRODUCED_DOCTOR_NM = retInHspRec.INTRODUCED_DOCTOR_NM
                        .INTRODUCED_REMARKS = retInHspRec.INTRODUCED_REMARKS
                    Else
                        .HSP_CNL_CD = Nothing
                        .HSP_CNL_NM = Nothing
                        .HSP_CNL_RNM = Nothing
                        .HSP_CNL_FIXED_CD = Nothing

                        .HSP_AIM_CD = Nothing
                        .HSP_FORM_CD = Nothing
                        .HSP_DT = Nothing
                        .HSP_TIME = Nothing
                        .HSP_AGE = 0
                        .HSP_MONTH_AGE = 0
                        .HSP_DAY_AGE = 0
                        .TAKE_AMBULANCE_CHK = Nothing
                        .TAKE_AMBULANCE_CHK_NM = Nothing
                        .PLAN_EMERGENCY_CD = Nothing
                        .PLAN_EMERGENCY_NM = Nothing
                        .STATURE = 0
                        .WEIGHT = 0
                        .TIME_OUT_FLG = 0
                        .INTRODUCED_CD = Nothing
                        .INTRODUCED_NM = Nothing
                        .INTRODUCED_DOCTOR_NM = Nothing
                        .INTRODUCED_REMARKS = Nothing
                    End If

                    If retOutHspRec IsNot Nothing Then
                        ' Discharge fields come from the discharging department's end values.
                        ' While no record carries OUT_HSP_FLG they are cleared, and the numbers
                        ' are set to 0.
                        .OUT_HSP_DT = retOutHspRec.END_DT
                        .OUT_HSP_TIME = retOutHspRec.END_TIME
                        .OUT_HSP_AGE = retOutHspRec.END_AGE
                        .OUT_HSP_MONTH_AGE = retOutHspRec.END_MONTH_AGE
                        .OUT_HSP_DAY_AGE = retOutHspRec.END_DAY_AGE
                        .OUT_HSP_CNL_CD = retOutHspRec.END_CNL_CD
                        .OUT_HSP_CNL_NM = retOutHspRec.END_CNL_NM
                        .OUT_HSP_CNL_RNM = retOutHspRec.END_CNL_RNM
                        .OUT_HSP_CNL_FIXED_CD = retOutHspRec.END_CNL_FIXED_CD
                        .OUT_HSP_OUTCOME_CD = retOutHspRec.END_OUTCOME_CD
                        .OUT_HSP_OUTCOME_NM = retOutHspRec.END_OUTCOME_NM
                        .OUT_HSP_OUTCOME_RNM = retOutHspRec.END_OUTCOME_RNM
                        .OUT_HSP_OUTCOME_FIXED_CD = retOutHspRec.END_OUTCOME_FIXED_CD
                        .REFERENCE_CD = retOutHspRec.REFERENCE_CD
                        .REFERENCE_NM = retOutHspRec.REFERENCE_NM
                        .REFERENCE_DOCTOR_NM = retOutHspRec.REFERENCE_DOCTOR_NM
                        .REFERENCE_REMARKS = retOutHspRec.REFERENCE_REMARKS

                    Else
                        .OUT_HSP_DT = Nothing
                        .OUT_HSP_TIME = Nothing
                        .OUT_HSP_AGE = 0
                        .OUT_HSP_MONTH_AGE = 0
                        .OUT_HSP_DAY_AGE = 0
                        .OUT_HSP_CNL_CD = Nothing
                        .OUT_HSP_CNL_NM = Nothing
                        .OUT_HSP_CNL_RNM = Nothing
                        .OUT_HSP_CNL_FIXED_CD = Nothing
                        .OUT_HSP_OUTCOME_CD = Nothing
                        .OUT_HSP_OUTCOME_NM = Nothing
                        .OUT_HSP_OUTCOME_RNM = Nothing
                        .OUT_HSP_OUTCOME_FIXED_CD = Nothing
                        .REFERENCE_CD = Nothing
                        .REFERENCE_NM = Nothing
                        .REFERENCE_DOCTOR_NM = Nothing
                        .REFERENCE_REMARKS = Nothing
                    End If

                    '医科・小児科の項目設定
                    If Not Integer.TryParse(XCM.clsSysMst.ctlEnvData.getEnv(XCM.datEnv.Enum_ENV.CSTSW_MED), intMedCostSettingsMode) Then
                        intMedCostSettingsMode = 0
                    End If
                    ' CSTSW_MED selects the source of readmission data: 1 is the main department,
                    ' 2 is the admitting department, and anything else or an unparsable value
                    ' clears it. intMedCostSettingsMode is reused for several unrelated settings
                    ' below, each read afresh.
                    Select Case intMedCostSettingsMode
                        Case 1
                            retEffectiveRec = retMainDpmRec
                        Case 2
                            retEffectiveRec = retInHspRec
                        Case Else
                            retEffectiveRec = Nothing
                    End Select

                    If retEffectiveRec IsNot Nothing Then

                        .READMISSION_FLG = retEffectiveRec.READMISSION_FLG
                        ' The previous-stay fields are kept only when the matching flag is
                        ' CST_TRUE. Otherwise they are cleared, even if the source record holds
                        ' values.
                        If .READMISSION_FLG = clsConst.CST_TRUE Then
                            .LAST_SELF_OTHER_HSP_DIV = retEffectiveRec.LAST_SELF_OTHER_HSP_DIV
                            .LAST_OUT_HSP_DT = retEffectiveRec.LAST_OUT_HSP_DT
                        Else
                            .LAST_SELF_OTHER_HSP_DIV = Nothing
                            .LAST_OUT_HSP_DT = Nothing
                        End If

                        .DISEASE_READMISSION_FLG = retEffectiveRec.DISEASE_READMISSION_FLG
                        If .DISEASE_READMISSION_FLG = clsConst.CST_TRUE Then
                            .SAME_DISEASE_LAST_HSP_DT = retEffectiveRec.SAME_DISEASE_LAST_HSP_DT
                        Else
                            .SAME_DISEASE_LAST_HSP_DT = Nothing
                        End If
                    Else
                        .READMISSION_FLG = 0
                        .LAST_SELF_OTHER_HSP_DIV = Nothing
                        .LAST_OUT_HSP_DT = Nothing
                        .DISEASE_READMISSION_FLG = 0
                        .SAME_DISEASE_LAST_HSP_DT = Nothing
                    End If


                    ' With CST_MAIN_DPM set to '1', a department-change check stored on the
                    ' admission record is carried over. This can only turn the check on, never
                    ' off.
                    If XCM.clsSysMst.ctlEnvData.getEnv(XCM.datEnv.Enum_ENV.CST_MAIN_DPM) = intChk1.ToString() AndAlso retHspRec IsNot Nothing AndAlso retHspRec.CHANGE_DEPT_CHK = intChk1.ToString() Then
                        .CHANGE_DEPT_CHK = retHspRec.CHANGE_DEPT_CHK
                        .CHANGE_DEPT_CHK_NM = retHspRec.CHANGE_DEPT_CHK_NM
                    End If

                    ' Hospital days: setting 1 sums the departments' HSP_DAYS, and only when both
                    ' admission and discharge dates are set. Otherwise calcDateTime computes the
                    ' days from the dates with the discharge flag, treating the end date as the
                    ' discharge day. A missing discharge date makes calcDateTime return an empty
                    ' string, so the parse fails and the days become 0.
                    If Integer.TryParse(XCM.clsSysMst.ctlEnvData.getEnv(XCM.datEnv.Enum_ENV.CST_HSPDAYS_CALCMODE), intMedCostSettingsMode) AndAlso intMedCostSettingsMode = 1 Then
                        If Not .HSP_DT.Equals(Date.MinValue) AndAlso Not .OUT_HSP_DT.Equals(Date.MinValue) Then
                            .HSP_DAYS = intHspDays
                        Else
                            .HSP_DAYS = 0
                        End If
                    ElseIf Integer.TryParse(calcDateTime(clsMENCOMMON.Enum_Mode.eDate, .HSP_DT, .OUT_HSP_DT, .HSP_TIME, .OUT_HSP_TIME, clsConst.CST_TRUE), intHspDays) Then
                        .HSP_DAYS = intHspDays
                    Else
                        .HSP_DAYS = 0
                    End If

                    If Not Integer.TryParse(XCM.clsSysMst.ctlEnvData.getEnv(XCM.datEnv.Enum_ENV.CST_DISPKIND_MED_REQURIED_TIME), intMedCostSettingsMode) Then
                        intMedCostSettingsMode = 0 'デフォルト
                    End If

                    ' The cost mode follows Enum_MedCostScrMode. 0 leaves the cost fields unset, 1
                    ' and 2 copy the stored admission totals, and 3 and 4 rebuild the admission
                    ' cost row from department costs. Values above 4 fall through with no action.
                    Select Case intMedCostSettingsMode
                        Case 0
                            'なにも行わない

                        Case Enum_MedCostScrMode.eHspMode, Enum_MedCostScrMode.eChMode
                            '入退院情報の医療費を設定する
                            If retHspRec IsNot Nothing Then
                                .TOTAL_MED_COST = retHspRec.TOTAL_MED_COST
                                .MED_COST_COUNT = retHspRec.MED_COST_COUNT
                            End If
                        Case Enum_MedCostScrMode.eHspDetailMode, Enum_MedCostScrMode.eChDetailMode
                            Using retMedCost As XSP.clsMTI_MED_COST = New XSP.clsMTI_MED_COST
                                ' The rebuild fetches per-department costs and combines them into
                                ' one row with CH_NO 0. It then deletes the old CH_NO 0 row and
                                ' inserts the new one, the delete running first so the new row
                                ' replaces the old.
                                retMedCostArray = retMedCost.getMedCostHsp(db, pPatientNo, pHspHistoryNo) '診療科単位の医療費を取得
                                retMedCostRec = getHspMedCostRecFromArray(retMedCostArray) '入院単位の医療計算
                                retMedCost.execDelMedCostOneRec(db, pPatientNo, pHspHistoryNo, 0)  '旧来の入院単位の医療費は削除
                                retRegId = retMedCost.execInsMedCostOneRec(db, retMedCostRec) '入院単位の医療費登録
                            End Using

                            ' A registration id of 0 means nothing was inserted, so the summed
                            ' department totals are used. A positive id means the new row exists;
                            ' its total is recomputed from the items flagged in the cost item
                            ' master, and the count is set to 1.
                            Select Case retRegId
                                Case 0 '処理を行っていない
                                    .TOTAL_MED_COST = intTotalDays
                                Case Is > 0 '追加完了
                                    '医療費項目マスタからの取得
                                    Using retMedCostItemDef As XSP.clsMTM_MED_COST_ITM = New XSP.clsMTM_MED_COST_ITM
                                        retMedCostItemArray = retMedCostItemDef.getMedCostItmInfo(db)
                                    End Using
                                    intTotalDays = 0
                                    ' intTotalDays is zeroed first because
                                    ' getTotalMedCostFromMedCostRec writes its ByRef total only
                                    ' when at least one item is counted. With none counted, the
                                    ' total stays 0.
                                    getTotalMedCostFromMedCostRec(retMedCostRec, retMedCostItemArray, intTotalDays)
                                    .TOTAL_MED_COST = intTotalDays
                                    .MED_COST_COUNT = 1
                                Case Else '通常こない

                            End Select
                    End Select

                    ' Identity, DPC number, exclusion flag, remarks and free items are copied only
                    ' from the stored admission record.
                    If retHspRec IsNot Nothing Then
                        .PATIENT_NO = retHspRec.PATIENT_NO
                        .HSP_HISTORY_NO = retHspRec.HSP_HISTORY_NO
                        .DPC_NO = retHspRec.DPC_NO
                        .EXCLUDE_STATISTICS_FLG = retHspRec.EXCLUDE_STATISTICS_FLG
                        .REMARKS = retHspRec.REMARKS '備考
                        .HSP_FREEITEM1 = retHspRec.HSP_FREEITEM1
                        .HSP_FREEITEM2 = retHspRec.HSP_FREEITEM2
                        .HSP_FREEITEM3 = retHspRec.HSP_FREEITEM3
                        .HSP_FREEITEM4 = retHspRec.HSP_FREEITEM4
                        .HSP_FREEITEM5 = retHspRec.HSP_FREEITEM5
                        .HSP_FREEITEM6 = retHspRec.HSP_FREEITEM6

                        .DATA_CAPTURE_DT = retHspRec.DATA_CAPTURE_DT
                        .NEW_REG_DT = retHspRec.NEW_REG_DT
                    Else
                        ' Without a stored admission record, identity comes from the first
                        ' department record and the registration time is now. That record exists
                        ' because an empty list returned earlier.
                        .PATIENT_NO = retTopRec.PATIENT_NO
                        .HSP_HISTORY_NO = retTopRec.HSP_HISTORY_NO
                        .NEW_REG_DT = Now
                    End If

                    ' The result is stamped with the login user and the current time whether or
                    ' not anything changed.
                    .LASTUPDUSER_CD = XCM.clsSysMst.getLoginId()
                    .LASTUPD_DT = Now
                End With
                Return retResultRec
            End If

        Catch ee As Exception
            Throw
        Finally
            retHspArray = Nothing
            retHspRec = Nothing
            retInHspRec = Nothing
            retOutHspRec = Nothing
            retMainDpmRec = Nothing
            retTopRec = Nothing
            retEffectiveRec = Nothing
            retMedCostRec = Nothing
            retMedCostArray = Nothing
            retMedCostItemArray = Nothing
        End Try
    End Function

    ''' <summary>
    ''' 入退院情報から基本情報.最終退院日を更新する
    ''' </summary>
    ''' <param name="db">データベース操作オブジェクト</param>
    ''' <param name="pPatientNo">患者番号</param>
    ''' <remarks></remarks>
    Public Function updBasicInfoLastLeftHspDt(ByVal db As XCM.clsDB, ByVal pPatientNo As String) As Integer
        ' Recomputes the patient's last discharge date from all stays, writes it to XTI_BASICINFO
        ' on the caller's db, and returns execNonQuery's result. The latest OUT_HSP_DT wins. Any
        ' stay still without a discharge date (Date.MinValue) resets the value to Nothing and ends
        ' the scan, so a patient with an open stay gets no last discharge date.
        XCM.clsSysMst.logEx(XCM.clsSysMst.logLevel.Info, _
                            Me.GetType().Assembly.GetName().Name, _
                            Me.GetType().Name, _
                            Reflection.MethodBase.GetCurrentMethod().Name, _
                            "診療情報管理", _
                            "共通クラス", _
                            "入退院情報より基本情報の最終退院日を更新 Start")

        Dim retHspArray As ArrayList = Nothing
        Dim retLastOutHspDt As Date = Nothing

        Try
            Using retHspInfo As XSP.clsMTI_HSP = New XSP.clsMTI_HSP
                retHspArray = retHspInfo.getHspPatient(db, pPatientNo)
            End Using

            For Each retHspRec As XSP.datMTI_HSP_OneRec In retHspArray
                Select Case True
                    Case retHspRec.OUT_HSP_DT.Equals(Date.MinValue)
                        retLastOutHspDt = Nothing
                        Exit For
                    ' Example: stays discharged on day 10 and day 30 give day 30. Adding a third
                    ' stay without a discharge date gives Nothing, wherever that stay appears in
                    ' the list.
                    Case retLastOutHspDt < retHspRec.OUT_HSP_DT
                        retLastOutHspDt = retHspRec.OUT_HSP_DT
                    Case Else
                End Select
            Next

            With db
                .setSQL("UPDATE XTI_BASICINFO SET " & _
                               "LASTLEFTHSP_DT = @LASTLEFTHSP_DT, " & _
                               "LASTUPDUSER_CD = @LASTUPDUSER_CD, " & _
                               "LASTUPD_DT = @LASTUPD_DT " & _
                           "WHERE PATIENT_NO = @PATIENT_NO", _
                        False)

                .setParam("@PATIENT_NO", XCM.clsDB.SqlDBType.Varchar)
                .setParam("@LASTLEFTHSP_DT", XCM.clsDB.SqlDBType.DateTime)
                .setParam("@LASTUPDUSER_CD", XCM.clsDB.SqlDBType.Varchar)
                .setParam("@LASTUPD_DT", XCM.clsDB.SqlDBType.DateTime)

                .setVal("@PATIENT_NO", pPatientNo)
                .setVal("@LASTLEFTHSP_DT", retLastOutHspDt)
                .setVal("@LASTUPDUSER_CD", XCM.clsSysMst.getLoginId())
                .setVal("@LASTUPD_DT", Now)
                Return .execNonQuery(False)
            End With

        Catch ee As Exception
            Throw
        Finally
            retHspArray = Nothing
        End Try
    End Function


    ''' <summary>
    ''' 科ごとの医療費クラスから入院単位の医療費クラスを合成する
    ''' </summary>
    ''' <param name="pMedCostRecArray">科ごとの医療費配列</param>
    ''' <returns>入院単位の医療費クラスオブジェクト</returns>
    ''' <remarks></remarks>
    Public Function getHspMedCostRecFromArray(ByVal pMedCostRecArray As ArrayList) As XSP.datMTI_MED_COST_OneRec
        ' Adds up the 45 cost items of every department row (CH_NO other than 0) into Decimal
        ' totals, so summing many Integer values cannot overflow. Each total is then clamped by
        ' setMedCostLimit. An existing admission row (CH_NO 0) contributes only its keys and
        ' dates, never its amounts.
        XCM.clsSysMst.logEx(XCM.clsSysMst.logLevel.Info, _
                            Me.GetType().Assembly.GetName().Name, _
                            Me.GetType().Name, _
                            Reflection.MethodBase.GetCurrentMethod().Name, _
                            "診療情報管理", _
                            "共通クラス", _
                            "診療科単位の医療費情報より入院単位の医療費情報を取得 Start")


        Dim retRec As XSP.datMTI_MED_COST_OneRec = Nothing
        Dim hspRec As XSP.datMTI_MED_COST_OneRec = Nothing
        Dim tmpRec As XSP.datMTI_MED_COST_OneRec = Nothing
        ' Indexes 1 to 45 match MED_COST01 to MED_COST45. Index 0 is left unused so the numbers
        ' line up.
        Dim sumValue(45) As Decimal

        Try
            ' Returns Nothing for a missing or empty list.
            If pMedCostRecArray Is Nothing OrElse pMedCostRecArray.Count = 0 Then Return Nothing
            For Each medRec As XSP.datMTI_MED_COST_OneRec In pMedCostRecArray
                If medRec.CH_NO = 0 Then
                    '入院単位の医療費
                    hspRec = medRec
                Else
                    sumValue(1) = sumValue(1) + medRec.MED_COST01
                    sumValue(2) = sumValue(2) + medRec.MED_COST02
                    sumValue(3) = sumValue(3) + medRec.MED_COST03
                    sumValue(4) = sumValue(4) + medRec.MED_COST04
                    sumValue(5) = sumValue(5) + medRec.MED_COST05
                    sumValue(6) = sumValue(6) + medRec.MED_COST06
                    sumValue(7) = sumValue(7) + medRec.MED_COST07
                    sumValue(8) = sumValue(8) + medRec.MED_COST08
                    sumValue(9) = sumValue(9) + medRec.MED_COST09
                    sumValue(10) = sumValue(10) + medRec.MED_COST10
                    sumValue(11) = sumValue(11) + medRec.MED_COST11
                    sumValue(12) = sumValue(12) + medRec.MED_COST12
                    sumValue(13) = sumValue(13) + medRec.MED_COST13
                    sumValue(14) = sumValue(14) + medRec.MED_COST14
                    sumValue(15) = sumValue(15) + medRec.MED_COST15
                    sumValue(16) = sumValue(16) + medRec.MED_COST16
                    sumValue(17) = sumValue(17) + medRec.MED_COST17
                    sumValue(18) = sumValue(18) + medRec.MED_COST18
                    sumValue(19) = sumValue(19) + medRec.MED_COST19
                    sumValue(20) = sumValue(20) + medRec.MED_COST20
                    sumValue(21) = sumValue(21) + medRec.MED_COST21
                    sumValue(22) = sumValue(22) + medRec.MED_COST22
                    sumValue(23) = sumValue(23) + medRec.MED_COST23
                    sumValue(24) = sumValue(24) + medRec.MED_COST24
                    sumValue(25) = sumValue(25) + medRec.MED_COST25
                    sumValue(26) = sumValue(26) + medRec.MED_COST26
                    sumValue(27) = sumValue(27) + medRec.MED_COST27
                    sumValue(28) = sumValue(28) + medRec.MED_COST28
                    sumValue(29) = sumValue(29) + medRec.MED_COST29
                    sumValue(30) = sumValue(30) + medRec.MED_COST30
                    sumValue(31) = sumValue(31) + medRec.MED_COST31
                    sumValue(32) = sumValue(32) + medRec.MED_COST32
                    sumValue(33) = sumValue(33) + medRec.MED_COST33
                    sumValue(34) = sumValue(34) + medRec.MED_COST34
                    sumValue(35) = sumValue(35) + medRec.MED_COST35
                    sumValue(36) = sumValue(36) + medRec.MED_COST36
                    sumValue(37) = sumValue(37) + medRec.MED_COST37
                    sumValue(38) = sumValue(38) + medRec.MED_COST38
                    sumValue(39) = sumValue(39) + medRec.MED_COST39
                    sumValue(40) = sumValue(40) + medRec.MED_COST40
                    sumValue(41) = sumValue(41) + medRec.MED_COST41
                    sumValue(42) = sumValue(42) + medRec.MED_COST42
                    sumValue(43) = sumValue(43) + medRec.MED_COST43
                    sumValue(44) = sumValue(44) + medRec.MED_COST44
                    sumValue(45) = sumValue(45) + medRec.MED_COST45
                    tmpRec = medRec
                End If

            Next

            retRec = New XSP.datMTI_MED_COST_OneRec
            With retRec
                ' Example: two departments with 600000000 each in MED_COST01 sum to 1200000000,
                ' which is clamped to 999999999.
                .MED_COST01 = setMedCostLimit(sumValue(1))
                .MED_COST02 = setMedCostLimit(sumValue(2))
                .MED_COST03 = setMedCostLimit(sumValue(3))
                .MED_COST04 = setMedCostLimit(sumValue(4))
                .MED_COST05 = setMedCostLimit(sumValue(5))
                .MED_COST06 = setMedCostLimit(sumValue(6))
                .MED_COST07 = setMedCostLimit(sumValue(7))
                .MED_COST08 = setMedCostLimit(sumValue(8))
                .MED_COST09 = setMedCostLimit(sumValue(9))
                .MED_COST10 = setMedCostLimit(sumValue(10))
                .MED_COST11 = setMedCostLimit(sumValue(11))
                .MED_COST12 = setMedCostLimit(sumValue(12))
                .MED_COST13 = setMedCostLimit(sumValue(13))
                .MED_COST14 = setMedCostLimit(sumValue(14))
                .MED_COST15 = setMedCostLimit(sumValue(15))
                .MED_COST16 = setMedCostLimit(sumValue(16))
                .MED_COST17 = setMedCostLimit(sumValue(17))
                .MED_COST18 = setMedCostLimit(sumValue(18))
                .MED_COST19 = setMedCostLimit(sumValue(19))
                .MED_COST20 = setMedCostLimit(sumValue(20))
                .MED_COST21 = setMedCostLimit(sumValue(21))
                .MED_COST22 = setMedCostLimit(sumValue(22))
                .MED_COST23 = setMedCostLimit(sumValue(23))
                .MED_COST24 = setMedCostLimit(sumValue(24))
                .MED_COST25 = setMedCostLimit(sumValue(25))
                .MED_COST26 = setMedCostLimit(sumValue(26))
                .MED_COST27 = setMedCostLimit(sumValue(27))
                .MED_COST28 = setMedCostLimit(sumValue(28))
                .MED_COST29 = setMedCostLimit(sumValue(29))
                .MED_COST30 = setMedCostLimit(sumValue(30))
                .MED_COST31 = setMedCostLimit(sumValue(31))
                .MED_COST32 = setMedCostLimit(sumValue(32))
                .MED_COST33 = setMedCostLimit(sumValue(33))
                .MED_COST34 = setMedCostLimit(sumValue(34))
                .MED_COST35 = setMedCostLimit(sumValue(35))
                .MED_COST36 = setMedCostLimit(sumValue(36))
                .MED_COST37 = setMedCostLimit(sumValue(37))
                .MED_COST38 = setMedCostLimit(sumValue(38))
                .MED_COST39 = setMedCostLimit(sumValue(39))
                .MED_COST40 = setMedCostLimit(sumValue(40))
                .MED_COST41 = setMedCostLimit(sumValue(41))
                .MED_COST42 = setMedCostLimit(sumValue(42))
                .MED_COST43 = setMedCostLimit(sumValue(43))
                .MED_COST44 = setMedCostLimit(sumValue(44))
                .MED_COST45 = setMedCostLimit(sumValue(45))

                ' Without an admission row, the keys come from the last department row in the list
                ' and CH_NO is forced to 0. The result is always the admission-level row.
                If Not hspRec Is Nothing Then
                    .PATIENT_NO = hspRec.PATIENT_NO
                    .HSP_HISTORY_NO = hspRec.HSP_HISTORY_NO
                    .CH_NO = hspRec.CH_NO
                    .DATA_CAPTURE_DT = hspRec.DATA_CAPTURE_DT
                    .NEW_REG_DT = hspRec.NEW_REG_DT
                Else
                    .PATIENT_NO = tmpRec.PATIENT_NO
                    .HSP_HISTORY_NO = tmpRec.HSP_HISTORY_NO
                    .CH_NO = 0
                    .NEW_REG_DT = Now
                End If

                .LASTUPDUSER_CD = XCM.clsSysMst.getLoginId()
                .LASTUPD_DT = Now
            End With


            Return retRec
        Catch ee As Exception
            Throw
        Finally
            hspRec = Nothing
            tmpRec = Nothing
            sumValue = Nothing
        End Try
    End Function

    ''' <summary>
    ''' 医療費クラスから合計対象の医療費を合算する
    ''' </summary>
    ''' <param name="pMedCostRec">医療費クラス</param>
    ''' <param name="pMedCostItemArray">医療費項目マスタ配列</param>
    ''' <param name="pTotalMedCost">合計医療費</param>
    ''' <returns>True:計算あり  False:計算なし（エラーを含む）</returns>
    ''' <remarks></remarks>
    Public Function getTotalMedCostFromMedCostRec(ByVal pMedCostRec As XSP.datMTI_MED_COST_OneRec, _
                                                  ByVal pMedCostItemArray As ArrayList, _
                                                  ByRef pTotalMedCost As Integer) As Boolean

        ' Adds the amounts of the cost items that the item master marks with TOTAL_OBJECT_FLG,
        ' using each item's MED_COST_CD as the number of the MED_COST field. Items with a blank
        ' name are ignored. Codes that do not parse or fall outside 1 to 45 are skipped. The
        ' method returns True and writes the clamped total only when at least one item was added.
        XCM.clsSysMst.logEx(XCM.clsSysMst.logLevel.Info, _
                            Me.GetType().Assembly.GetName().Name, _
                            Me.GetType().Name, _
                            Reflection.MethodBase.GetCurrentMethod().Name, _
                            "診療情報管理", _
                            "共通クラス", _
                            "合計対象の医療費を合算 Start")


        Dim retTempValue As Decimal = Nothing
        Dim arySerialNo() As Integer = New Integer() {}
        Dim intSerialNo As Integer = 0
        Dim pRetFlg As Boolean = clsConst.CST_FALSE


        Try
            If pMedCostRec Is Nothing OrElse pMedCostItemArray Is Nothing Then
                Return clsConst.CST_FALSE
            End If

            With pMedCostRec
                ' Position i of this array holds MED_COSTi, with 0 as a placeholder at position 0.
                ' A code such as '03' parses to 3 and reads MED_COST03.
                arySerialNo = New Integer() {0, _
                                             .MED_COST01, _
                                             .MED_COST02, _
                                             .MED_COST03, _
                                             .MED_COST04, _
                                             .MED_COST05, _
                                             .MED_COST06, _
                                             .MED_COST07, _
                                             .MED_COST08, _
                                             .MED_COST09, _
                                             .MED_COST10, _
                                             .MED_COST11, _
                                             .MED_COST12, _
                                             .MED_COST13, _
                                             .MED_COST14, _
                                             .MED_COST15, _
                                             .MED_COST16, _
                                             .MED_COST17, _
                                             .MED_COST18, _
                                             .MED_COST19, _
                                             .MED_COST20, _
                                             .MED_COST21, _
                                             .MED_COST22, _
                                             .MED_COST23, _
                                             .MED_COST24, _
                                             .MED_COST25, _
                                             .MED_COST26, _
                                             .MED_COST27, _
                                             .MED_COST28, _
                                             .MED_COST29, _
                                             .MED_COST30, _
                                             .MED_COST31, _
                                             .MED_COST32, _
                                             .MED_COST33, _
                                             .MED_COST34, _
                                             .MED_COST35, _
                                             .MED_COST36, _
                                             .MED_COST37, _
                                             .MED_COST38, _
                                             .MED_COST39, _
                                             .MED_COST40, _
                                             .MED_COST41, _
                                             .MED_COST42, _
                                             .MED_COST43, _
                                             .MED_COST44, _
                                             .MED_COST45}
            End With

            For Each cMedCostItemRec As XSP.datMTM_MED_COST_ITM In pMedCostItemArray
                With cMedCostItemRec
                    If String.IsNullOrWhiteSpace(.MED_COST_NM) Then
                        Continue For
                    End If
                    If .TOTAL_OBJECT_FLG = clsConst.CST_TRUE AndAlso _
                       Integer.TryParse(.MED_COST_CD, intSerialNo) AndAlso _
                       intSerialNo > 0 AndAlso intSerialNo < arySerialNo.Length Then
                        ' Example: flagged items '01' and '03' with amounts 100 and 250 give 350.
                        ' A flagged item '46' lies outside the array and is skipped.
                        retTempValue = retTempValue + arySerialNo(intSerialNo)
                        pRetFlg = clsConst.CST_TRUE
                    End If

                End With
            Next

            If pRetFlg Then
                pTotalMedCost = setMedCostLimit(retTempValue)
            End If


            Return pRetFlg

        Catch ee As Exception
            Throw
        Finally
            arySerialNo = Nothing
        End Try
    End Function

    ''' <summary>
    ''' 医療費情報行に足し込みの上、医療費制限確認を行う
    ''' </summary>
    ''' <param name="pMedCost">対象医療費</param>
    ''' <returns>制限された医療費情報</returns>
    ''' <remarks></remarks>
    Public Function setMedCostLimit(ByVal pMedCost As Decimal) As Integer
        ' Clamps to plus or minus 999999999 and converts the rest with Convert.ToInt32. That call
        ' rounds a Decimal to the nearest integer with ties going to the even value, so 2.5
        ' becomes 2 and 3.5 becomes 4.
        Try
            Select Case pMedCost
                Case Is > CONST_MEDCOST_MAX
                    Return CONST_MEDCOST_MAX
                Case Is < CONST_MEDCOST_MIN
                    Return CONST_MEDCOST_MIN
                Case Else
                    Return Convert.ToInt32(pMedCost)
            End Select
        Catch ee As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' ＩＣＤ１０病名引数から病名分類を取得する
    ''' </summary>
    ''' <param name="rIcd10Code">ＩＣＤコード</param>
    ''' <param name="rSyoBunrui">小分類</param>
    ''' <param name="rDaiBunrui">大分類</param>
    ''' <param name="rTyuBunrui">中分類</param>
    ''' <param name="r300Bunrui">３００分類</param>
    ''' <param name="raBunrui">A分類</param>
    ''' <param name="rbBunrui">B分類</param>
    ''' <param name="rcBunrui">C分類</param>
    ''' <param name="rSinBunrui">死因分類</param>
    ''' <remarks></remarks>
    Public Sub getICD10ToByomeiBunruCode(ByRef rIcd10Code As String, _
                                         ByRef rSyoBunrui As String, _
                                         ByRef rDaiBunrui As String, _
                                         ByRef rTyuBunrui As String, _
                                         ByRef r300Bunrui As String, _
                                         ByRef raBunrui As String, _
                                         ByRef rbBunrui As String, _
                                         ByRef rcBunrui As String, _
                                         ByRef rSinBunrui As String)
        ' Derives the classification codes for an ICD10 code in dependent steps. The first three
        ' characters give the large, middle and small groups. The small group then gives the 300,
        ' C and death groups. For codes longer than three characters, the first four override the
        ' C and death groups when found. Finally the resulting C group gives the A and B groups.
        ' Each output whose lookup finds no row is set to an empty string.
        Dim strCGrpCd As String = String.Empty

        Try
            ' A new connection is opened from ctlConfigData for each call and closed by Using,
            ' separate from any db the caller holds.
            Using db As New XCM.clsDB(XCM.clsSysMst.ctlConfigData, False)

                '診断マスタから分類情報の取得
                Using dtTable0 As New DataTable()
                    db.setSQLDa("SELECT L_GRP_CD, M_GRP_CD FROM MTM_DISEASE_S_GRP WHERE S_GRP_CD = @S_GRP_CD", False)
                    db.setParamDa("@S_GRP_CD", XCM.clsDB.SqlDBType.Varchar)
                    ' The code is padded with three spaces before cutting, so the key always has
                    ' exactly three characters; shorter codes carry trailing spaces.
                    db.setValDa("@S_GRP_CD", Mid(rIcd10Code & Space(3), 1, 3))
                    db.execQueryDa(dtTable0)
                    Select Case True
                        Case dtTable0.Rows.Count = 0
                            'データなし
                            rDaiBunrui = String.Empty
                            rTyuBunrui = String.Empty
                            rSyoBunrui = String.Empty
                        Case Else
                            rDaiBunrui = dtTable0.Rows.Item(0)("L_GRP_CD").ToString
                            rTyuBunrui = dtTable0.Rows.Item(0)("M_GRP_CD").ToString
                            rSyoBunrui = Mid(rIcd10Code & Space(3), 1, 3)
                    End Select
                End Using

                '診断マスタから３００、Ｃ分類、死因分類の取得
                Using dtTable As New DataTable()
                    db.setSQLDa("SELECT GRP300_CD, C_GRP_CD, DEATH_GRP_CD " & _
                                " FROM MTM_DISEASE_CNV_C_GRP WHERE ICD10_CD = @ICD10_CD", False)

                    db.setParamDa("@ICD10_CD", XCM.clsDB.SqlDBType.Varchar)
                    ' This lookup is keyed on rSyoBunrui from the step above, so it depends on
                    ' that step's result. When that step found no row, the key is an empty string.
                    db.setValDa("@ICD10_CD", rSyoBunrui)
                    db.execQueryDa(dtTable)

                    Select Case True
                        Case dtTable.Rows.Count = 0
                            'データなし
                            r300Bunrui = String.Empty
                            rcBunrui = String.Empty
                            rSinBunrui = String.Empty
                            strCGrpCd = String.Empty
                        Case Else
                            r300Bunrui = dtTable.Rows.Item(0)("GRP300_CD").ToString
                            rcBunrui = dtTable.Rows.Item(0)("C_GRP_CD").ToString
                            rSinBunrui = dtTable.Rows.Item(0)("DEATH_GRP_CD").ToString
                            strCGrpCd = dtTable.Rows.Item(0)("C_GRP_CD").ToString
                    End Select
                End Using

                '4桁コードによるC分類・死因分類の取得
                If Len(rIcd10Code) > 3 Then
                    ' Four-character refinement: any rows found replace the C group and death
                    ' group from the three-character step. strCGrpCd follows, so the A and B
                    ' lookup uses the refined C group.
                    Using dtTable3 As New DataTable()
                        db.setSQLDa("SELECT C_GRP_CD " & _
                                    "FROM MTM_DISEASE_CNV_C_GRP4 WHERE ICD10_CD = @ICD10_CD", False)
                        db.setParamDa("@ICD10_CD", XCM.clsDB.SqlDBType.Varchar)
                        db.setValDa("@ICD10_CD", Mid(rIcd10Code & Space(3), 1, 4))
                        db.execQueryDa(dtTable3)
                        If dtTable3.Rows.Count <> 0 Then
                            rcBunrui = dtTable3.Rows.Item(0)("C_GRP_CD").ToString
                            strCGrpCd = dtTable3.Rows.Item(0)("C_GRP_CD").ToString
                        End If
                    End Using


                    Using dtTable4 As New DataTable()
                        db.setSQLDa("SELECT DEATH_GRP_CD " & _
                                    "FROM MTM_DEATH_GRP_4CNV WHERE ICD10_CD = @ICD10_CD", False)
                        db.setParamDa("@ICD10_CD", XCM.clsDB.SqlDBType.Varchar)
                        db.setValDa("@ICD10_CD", Mid(rIcd10Code & Space(3), 1, 4))
                        db.execQueryDa(dtTable4)
                        If dtTable4.Rows.Count <> 0 Then
                            rSinBunrui = dtTable4.Rows.Item(0)("DEATH_GRP_CD").ToString
                        End If
                    End Using

                End If

                ' The A and B groups are looked up only when a C group was found; otherwise both
                ' are cleared.
                If Not String.IsNullOrEmpty(strCGrpCd) Then
                    Using dtTable2 As New DataTable()

                        'マスタからA分類、B分類の取得
                        db.setSQLDa("SELECT A_GRP_CD, B_GRP_CD " & _
                                    "FROM MTM_DISEASE_CNVT_ABC_DIV WHERE C_GRP_CD = @C_GRP_CD", False)
                        db.setParamDa("@C_GRP_CD", XCM.clsDB.SqlDBType.Varchar)
                        db.setValDa("@C_GRP_CD", strCGrpCd)
                        db.execQueryDa(dtTable2)
                        Select Case True
                            Case dtTable2.Rows.Count = 0
                                'データなし
                                raBunrui = String.Empty
                                rbBunrui = String.Empty
                            Case Else
                                raBunrui = dtTable2.Rows.Item(0)("A_GRP_CD").ToString
                                rbBunrui = dtTable2.Rows.Item(0)("B_GRP_CD").ToString
                        End Select
                    End Using
                Else
                    raBunrui = String.Empty
                    rbBunrui = String.Empty
                End If
            End Using
        Catch ee As Exception
            Throw
        Finally
            strCGrpCd = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' ICD9CMコードから分類情報を取得する
    ''' </summary>
    ''' <param name="rIcd9Code">手術・処置コード</param>
    ''' <param name="rDaiBunrui">大分類</param>
    ''' <param name="rTyuBunrui">中分類</param>
    ''' <param name="r300Bunrui">３００分類</param>
    ''' <remarks></remarks>
    Public Sub getICD9CMToBunruCode(ByRef rIcd9Code As String, _
                                    ByRef rDaiBunrui As String, _
                                    ByRef rTyuBunrui As String, _
                                    ByRef r300Bunrui As String)
        ' The 300 group is the first three characters when the trimmed code has at least three,
        ' otherwise empty. The large and middle groups come from MTM_OPE_3DIG_GRP_NM matched on
        ' the first two characters, and are cleared when no row matches. The code itself is not
        ' changed, even though it is passed ByRef.
        Try
            Using db As New XCM.clsDB(XCM.clsSysMst.ctlConfigData, False)
                Using dtTable As New DataTable()
                    If Len(Trim(rIcd9Code)) < 3 Then
                        r300Bunrui = ""
                    Else
                        r300Bunrui = Mid(rIcd9Code, 1, 3)
                    End If

                    db.setSQLDa("SELECT L_GRP_CD, M_GRP_CD FROM MTM_OPE_3DIG_GRP_NM WHERE M_GRP_CD = @M_GRP_CD", False)
                    db.setParamDa("@M_GRP_CD", XCM.clsDB.SqlDBType.Varchar)
                    db.setValDa("@M_GRP_CD", Mid(rIcd9Code, 1, 2))
                    db.execQueryDa(dtTable)
                    Select Case True
                        Case dtTable.Rows.Count = 0
                            'データなし
                            rDaiBunrui = String.Empty
                            rTyuBunrui = String.Empty
                        Case Else
                            rDaiBunrui = dtTable.Rows(0).Item("L_GRP_CD")
                            rTyuBunrui = dtTable.Rows(0).Item("M_GRP_CD")
                    End Select
                End Using
            End Using
        Catch ee As Exception
            Throw
        End Try
    End Sub


    ''' <summary>
    ''' データテーブル用 CheckBox 更新値設定
    ''' </summary>
    ''' <param name="pValue">画面値</param>
    ''' <returns></returns>
    ''' <remarks>データテーブル用</remarks>
    Public Function getCheckBoxValue(ByVal pValue As Object) As Boolean
        ' Returns True only when the value's text parses as an integer equal to CST_TRUE. Nothing,
        ' DBNull (whose text is empty), non-numeric text or any other number gives False.
        Try
            Dim retValue As Integer = 0
            Return pValue IsNot Nothing AndAlso _
                   Integer.TryParse(pValue.ToString, retValue) AndAlso _
                   retValue = clsConst.CST_TRUE
        Catch ee As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' 年齢表示設定
    ''' </summary>
    ''' <param name="pBirthDay">生年月日</param>
    ''' <param name="pTarget">対象日</param>
    ''' <param name="lblAge">年齢STATICラベル</param>
    ''' <param name="lblMonthAge">月齢STATICラベル</param>
    ''' <param name="lblOpenBracket">（スタティックラベル</param>
    ''' <param name="lblDayAge">日齢STATICラベル</param>
    ''' <param name="lblCloseBracket">）スタティックラベル</param>
    ''' <remarks></remarks>
    Public Sub setAgeLabel(ByVal pBirthDay As Date?, ByVal pTarget As Date?, _
                             ByVal lblAge As Label, ByVal lblMonthAge As Label, _
                             ByVal lblOpenBracket As Label, ByVal lblDayAge As Label, ByVal lblCloseBracket As Label)
        ' Calculates years, months and days with XSP.clsCom only when both dates are set and the
        ' birth date is strictly earlier. Otherwise all three stay 0. Because the next overload
        ' shows zeros, the labels then read 0 rather than blank.
        Dim xcA As XSP.clsCom = Nothing
        Dim intAge As Integer = 0
        Dim intMonthAge As Integer = 0
        Dim intDayAge As Integer = 0

        Try
            If pBirthDay.HasValue AndAlso _
                pTarget.HasValue AndAlso pBirthDay.Value < pTarget.Value Then

                xcA = New XSP.clsCom
                xcA.setCalcNenGetuNiti(pBirthDay.Value, pTarget.Value, intAge, intMonthAge, intDayAge)
            End If

            setAgeLabel(intAge, intMonthAge, intDayAge, lblAge, _
                        lblMonthAge, lblOpenBracket, lblDayAge, lblCloseBracket)

        Catch ee As Exception
            Throw
        Finally
            xcA = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' 年齢表示設定
    ''' </summary>
    ''' <param name="pAge">年齢</param>
    ''' <param name="pMonthAge">月齢</param>
    ''' <param name="pDayAge">日齢</param>
    ''' <param name="lblAge">年齢STATICラベル</param>
    ''' <param name="lblMonthAge">月齢STATICラベル</param>
    ''' <param name="lblOpenBracket">（スタティックラベル</param>
    ''' <param name="lblDayAge">日齢STATICラベル</param>
    ''' <param name="lblCloseBracket">）スタティックラベル</param>
    ''' <remarks></remarks>
    Public Sub setAgeLabel(ByVal pAge As Integer, ByVal pMonthAge As Integer, ByVal pDayAge As Integer, _
                             ByVal lblAge As Label, ByVal lblMonthAge As Label, _
                             ByVal lblOpenBracket As Label, ByVal lblDayAge As Label, ByVal lblCloseBracket As Label)
        Try
            ' Always asks for zeros to be shown. To blank all-zero values instead, call the longer
            ' overload with bZeroDisp False.
            setAgeLabel(pAge, pMonthAge, pDayAge, lblAge, _
                        lblMonthAge, lblOpenBracket, lblDayAge, lblCloseBracket, True)
        Catch ee As Exception
            Throw
        End Try
    End Sub
    ''' <summary>
    ''' 年齢表示設定
    ''' </summary>
    ''' <param name="pAge">年齢</param>
    ''' <param name="pMonthAge">月齢</param>
    ''' <param name="pDayAge">日齢</param>
    ''' <param name="lblAge">年齢STATICラベル</param>
    ''' <param name="lblMonthAge">月齢STATICラベル</param>
    ''' <param name="lblOpenBracket">（スタティックラベル</param>
    ''' <param name="lblDayAge">日齢STATICラベル</param>
    ''' <param name="lblCloseBracket">）スタティックラベル</param>
    ''' <param name="bZeroDisp">初期値0表示有無 on:表示する　１件目の０表示判定用</param>
    ''' <remarks></remarks>
    Public Sub setAgeLabel(ByVal pAge As Integer, ByVal pMonthAge As Integer, ByVal pDayAge As Integer, _
                             ByVal lblAge As Label, ByVal lblMonthAge As Label, _
                             ByVal lblOpenBracket As Label, ByVal lblDayAge As Label, ByVal lblCloseBracket As Label, _
                             ByVal bZeroDisp As Boolean)

        Dim intAge As Integer = 0
        Dim intDayAge As Integer = 0
        Dim intMonthAge As Integer = 0

        Try
            ' Any negative argument discards all three values and treats them as 0.
            If pAge < 0 OrElse pMonthAge < 0 OrElse pDayAge < 0 Then
                'パラメータ確認
            Else
                intAge = pAge
                intMonthAge = pMonthAge
                intDayAge = pDayAge
            End If

            ' The labels are filled when zeros are wanted or any value is positive. An all-zero
            ' value with bZeroDisp False blanks the texts but keeps the brackets and day label
            ' visible.
            If bZeroDisp OrElse intAge > 0 OrElse intMonthAge > 0 OrElse intDayAge > 0 Then        '０表示する場合も含む

                lblAge.Text = intAge.ToString
                lblMonthAge.Text = intMonthAge.ToString

                ' The day age and its brackets are shown only below CST_DAYAGE_MAX. At or above it
                ' they are hidden, and the day label text holds the maximum value.
                If intDayAge < XCM.clsConst.CST_DAYAGE_MAX Then

                    'ラベル表示
                    lblOpenBracket.Visible = True

                    'ラベル表示
                    With lblDayAge
                        .Visible = True
                        .Text = intDayAge.ToString
                    End With

                    'ラベル表示
                    lblCloseBracket.Visible = True

                Else

                    'ラベル表示
                    lblOpenBracket.Visible = False

                    'ラベル表示
                    With lblDayAge
                        .Visible = False
                        .Text = XCM.clsConst.CST_DAYAGE_MAX.ToString
                    End With

                    'ラベル表示
                    lblCloseBracket.Visible = False
                End If

            Else


                lblAge.Text = Nothing
                lblMonthAge.Text = Nothing

                lblOpenBracket.Visible = True

                'ラベル表示
                With lblDayAge
                    .Visible = True
                    .Text = Nothing
                End With

                'ラベル表示
                lblCloseBracket.Visible = True

            End If
        Catch ee As Exception
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' 年月日時間書式変換
    ''' </summary>
    ''' <param name="pValue">変換文字列データ</param>
    ''' <returns>書式変換済み文字列</returns>
    ''' <remarks></remarks>
    Public Function getDateFormat(ByVal pValue As Object) As String
        ' Defaults to Gregorian output.
        Try
            Return getDateFormat(pValue, XCM.clsConst.Enum_BirthDtInput.eGreg)
        Catch ee As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' 年月日時間書式変換
    ''' </summary>
    ''' <param name="pValue">変換文字列データ</param>
    ''' <param name="pBirthDtInput">生年月日入力区分</param>
    ''' <returns>書式変換済み文字列</returns>
    ''' <remarks></remarks>
    Public Function getDateFormat(ByVal pValue As Object, _
                                  ByVal pBirthDtInput As XCM.clsConst.Enum_BirthDtInput) As String
        Dim retVal As String = Nothing
        Dim tmpValue As Date
        Dim gc As System.Globalization.JapaneseCalendar = Nothing

        Try
            ' Values that do not parse as dates, or that parse to Date.MinValue, give Nothing. The
            ' text of pValue is parsed under the current culture. The slashes in the output
            ' formats are custom-format date separators, which .NET replaces with the current
            ' culture's separator.
            If Date.TryParse(pValue.ToString, tmpValue) AndAlso Not tmpValue.Equals(Date.MinValue) Then
                If pBirthDtInput = XCM.clsConst.Enum_BirthDtInput.eJpn Then
                    gc = New System.Globalization.JapaneseCalendar
                    Using xcCal As New XSP.clsCalender
                        ' Japanese-era output is the half-width era text from clsCalender, then
                        ' the year within the era from JapaneseCalendar padded to two digits, then
                        ' the month and day.
                        retVal = xcCal.getGengoHalf(tmpValue) & _
                                    gc.GetYear(tmpValue).ToString("00") & "/" & _
                                    tmpValue.ToString("MM/dd")
                    End Using
                Else
                    retVal = tmpValue.ToString("yyyy/MM/dd")
                End If
            End If

            Return retVal

        Catch ee As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' チェックボックス更新値設定
    ''' </summary>
    ''' <param name="pValue">画面チェック状態</param>
    ''' <returns>設定値</returns>
    ''' <remarks></remarks>
    Public Function setCheckBoxValue(ByVal pValue As Boolean) As Integer
        Try
            ' The row stores the numeric CST_TRUE and CST_FALSE values rather than a Boolean, and
            ' setDtTableField_Checked compares against this result.
            If pValue Then
                Return clsConst.CST_TRUE
            Else
                Return clsConst.CST_FALSE
            End If
        Catch ee As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' 手術日と基準日との日数を算出する（手術前）
    ''' </summary>
    ''' <param name="aHspDate">入院日</param>
    ''' <param name="aStDate">手術日</param>
    ''' <returns>日数</returns>
    ''' <remarks></remarks>
    Public Function calcPreOpeDays(ByVal aHspDate As Nullable(Of Date), _
                                 ByVal aStDate As Nullable(Of Date)) As String
        ' Counts whole days from the admission date to the operation date with DateDiff, adding 1
        ' when CST_INCLUDE_FIRST_DPM is 1. retValue is a string, so adding 1 relies on Visual
        ' Basic converting it to a number. Only the upper end is capped, at CST_DAYAGE_MAX, so an
        ' operation before admission gives a negative count. Example: admission on day 1 and
        ' operation on day 4 give 3, or 4 with the setting on. Missing or Date.MinValue dates give
        ' an empty string.
        Dim retValue As String = String.Empty

        Try
            Select Case True
                Case aHspDate Is Nothing OrElse aStDate Is Nothing OrElse _
                     aHspDate.Value.Equals(Date.MinValue) OrElse aStDate.Value.Equals(Date.MinValue)
                    'どちらかがnull、または未入力(minValue)の場合、計算なし
                Case Else
                    retValue = DateDiff(DateInterval.Day, aHspDate.Value, aStDate.Value)

                    If XCM.clsSysMst.ctlEnvData.getEnv(XCM.datEnv.Enum_ENV.CST_INCLUDE_FIRST_DPM) = 1 Then
                        retValue = (retValue + 1).ToString
                    End If

                    If CInt(retValue) > XCM.clsConst.CST_DAYAGE_MAX Then
                        retValue = XCM.clsConst.CST_DAYAGE_MAX
                    End If

            End Select
        Catch ee As Exception
            Throw
        End Try
        Return retValue
    End Function

    ''' <summary>
    ''' 退院日と基準日との日数を算出する（術後）
    ''' </summary>
    ''' <param name="aOutHspDate">退院日</param>
    ''' <param name="aEdDate">手術終了日</param>
    ''' <param name="aStDate">手術日</param>
    ''' <returns>日数</returns>
    ''' <remarks></remarks>
    Public Function calcAfterOpeDays(ByVal aOutHspDate As Nullable(Of Date), _
                                     ByVal aEdDate As Nullable(Of Date), _
                                     ByVal aStDate As Nullable(Of Date)) As String

        Try
            ' Measures from the operation end date when it is set and not Date.MinValue, otherwise
            ' from the operation start date.
            If aEdDate.HasValue AndAlso _
                Not aEdDate.Value.Equals(Date.MinValue) Then
                Return calcAfterOpeDays(aOutHspDate, aEdDate)
            Else
                Return calcAfterOpeDays(aOutHspDate, aStDate)
            End If
        Catch ee As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' 退院日と基準日との日数を算出する（術後）
    ''' </summary>
    ''' <param name="aOutHspDate">退院日</param>
    ''' <param name="aEdDate">手術終了日</param>
    ''' <returns>日数</returns>
    ''' <remarks></remarks>
    Public Function calcAfterOpeDays(ByVal aOutHspDate As Nullable(Of Date), _
                                    ByVal aEdDate As Nullable(Of Date)) As String
        ' Same rules as calcPreOpeDays, measured from the given date to discharge, with
        ' CST_INCLUDE_LEFT_DPM deciding whether 1 is added. Example: reference day 5 and discharge
        ' day 12 give 7, or 8 with the setting on.
        Dim retValue As String = String.Empty

        Try
            Select Case True
                Case aOutHspDate Is Nothing OrElse aEdDate Is Nothing OrElse _
                     aOutHspDate.Value.Equals(Date.MinValue) OrElse aEdDate.Value.Equals(Date.MinValue)
                    'どちらかがnull、または未入力(minValue)の場合、計算なし
                Case Else
                    retValue = DateDiff(DateInterval.Day, aEdDate.Value, aOutHspDate.Value)

                    If XCM.clsSysMst.ctlEnvData.getEnv(XCM.datEnv.Enum_ENV.CST_INCLUDE_LEFT_DPM) = 1 Then
                        retValue = (retValue + 1).ToString
                    End If

                    If CInt(retValue) > XCM.clsConst.CST_DAYAGE_MAX Then
                        retValue = XCM.clsConst.CST_DAYAGE_MAX
                    End If

            End Select
        Catch ee As Exception
            Throw
        End Try
        Return retValue
    End Function

    ''' <summary>
    ''' DPCモデル年度を取得する
    ''' </summary>
    ''' <param name="strOutHsp">退院年月日</param>
    ''' <returns>DPCモデル年度</returns>
    ''' <remarks></remarks>
    Public Function getDpcModelYear(ByVal strOutHsp As String) As String

        ' Each variable holds the date on which the next model starts. The value parsed from
        ' CST_DPC_CHANGE_DATE_2008 is the first boundary, so discharges before it belong to the
        ' 2006 model, and so on up to CST_DPC_CHANGE_DATE_2014.
        Dim dtDpcModelChangeDate2006 As Date = Nothing  '2006年度のdatetime型DPC改定日
        Dim dtDpcModelChangeDate2008 As Date = Nothing  '2008年度のdatetime型DPC改定日
        Dim dtDpcModelChangeDate2010 As Date = Nothing  '2010年度のdatetime型DPC改定日
        Dim dtDpcModelChangeDate2012 As Date = Nothing  '2012年度のdatetime型DPC改定日
        Dim dtOutHspDate As Date = Nothing              'datetime型退院年月日

        Try
            '2006年度から2008年度のモデル改訂日
            If DateTime.TryParse(XCM.clsSysMst.ctlEnvData.getEnv(XCM.datEnv.Enum_ENV.CST_DPC_CHANGE_DATE_2008), dtDpcModelChangeDate2006) = False Then
                Return Nothing
            End If

            '2008年度から2010年度のモデル改訂日
            If DateTime.TryParse(XCM.clsSysMst.ctlEnvData.getEnv(XCM.datEnv.Enum_ENV.CST_DPC_CHANGE_DATE_2010), dtDpcModelChangeDate2008) = False Then
                Return Nothing
            End If

            '2010年度から2012年度のモデル改訂日
            If DateTime.TryParse(XCM.clsSysMst.ctlEnvData.getEnv(XCM.datEnv.Enum_ENV.CST_DPC_CHANGE_DATE_2012), dtDpcModelChangeDate2010) = False Then
                Return Nothing
            End If

            '2012年度から2014年度のモデル改訂日
            If DateTime.TryParse(XCM.clsSysMst.ctlEnvData.getEnv(XCM.datEnv.Enum_ENV.CST_DPC_CHANGE_DATE_2014), dtDpcModelChangeDate2012) = False Then
                Return Nothing
            End If


            ' If any setting fails to parse, or the boundaries are not in strictly rising order,
            ' the method returns Nothing rather than a year.
            If dtDpcModelChangeDate2006 >= dtDpcModelChangeDate2008 OrElse _
               dtDpcModelChangeDate2008 >= dtDpcModelChangeDate2010 OrElse _
               dtDpcModelChangeDate2010 >= dtDpcModelChangeDate2012 Then
                Return Nothing
            End If

            Select Case True
                Case DateTime.TryParse(strOutHsp, dtOutHspDate) = False OrElse _
                     dtOutHspDate.Equals((Date.MinValue))
                    ' A missing, unparsable or Date.MinValue discharge date is replaced by today.
                    ' A stay still in progress therefore gets the model of the current date.
                    dtOutHspDate = Today()

            End Select

            ' Each comparison is strict, so a discharge on a boundary date already belongs to the
            ' newer model. Example: a discharge between the second and third boundaries returns
            ' '2010', and one on or after the fourth returns '2014'.
            If dtOutHspDate < dtDpcModelChangeDate2006 Then
                Return CONST_DPC_MODEL_YEAR_2006
            ElseIf dtOutHspDate < dtDpcModelChangeDate2008 Then
                Return CONST_DPC_MODEL_YEAR_2008
            ElseIf dtOutHspDate < dtDpcModelChangeDate2010 Then
                Return CONST_DPC_MODEL_YEAR_2010
            ElseIf dtOutHspDate < dtDpcModelChangeDate2012 Then
                Return CONST_DPC_MODEL_YEAR_2012
            Else
                Return CONST_DPC_MODEL_YEAR_2014
            End If

        Catch ee As Exception
            Throw
        End Try
    End Function

#Region "転棟履歴"

    ''' <summary>
    ''' 病棟グループマスタ取得
    ''' </summary>
    ''' <returns>病棟グループマスタ</returns>
    ''' <remarks></remarks>
    Public Function getWardGrpMst() As DataTable
        ' Reads every ward group through its own connection, ordered by display order and then
        ' code. getMoveWardGrpSum uses this table to add groups that had no stay.
        Dim retDtTable As DataTable = Nothing

        Try

            retDtTable = New DataTable
            Using db As New XCM.clsDB(XCM.clsSysMst.ctlConfigData, False)

                db.setSQLDa("SELECT WARD_GRP_CD, WARD_GRP_NM, DSPORDER " & _
                            "FROM MTM_WARD_GRP " & _
                            "ORDER BY DSPORDER, WARD_GRP_CD", _
                            False)

                db.execQueryDa(retDtTable)
            End Using

        Catch ee As Exception
            Throw
        End Try
        Return retDtTable
    End Function

    ''' <summary>
    ''' 病棟移動期間情報取得
    ''' </summary>
    ''' <param name="dtWard">病棟情報</param>
    ''' <param name="aOutHspDate">退院日</param>
    ''' <returns>病棟移動期間情報</returns>
    ''' <remarks></remarks>
    Public Function getMoveWard(ByVal dtWard As DataTable, ByVal aOutHspDate As Nullable(Of Date)) As DataTable
        ' Turns ward stay rows, given in chronological order, into periods per ward. Consecutive
        ' rows of the same ward merge when the next start falls on the previous end day or the day
        ' after. The input needs WARD_CD, WARD_NM, WARD_DSPORDER, WARD_START_DT and WARD_END_DT.
        ' Output rows are sorted by display order and ward code, which getMoveWardSum relies on to
        ' sum each ward in one run.
        Dim retRow As DataRow = Nothing
        Dim retFg As Boolean = clsConst.CST_TRUE  '設定処理フラグ
        Dim edDate As Date
        Dim stDate As Date = Nothing
        Dim wkDate As Date = Nothing
        Dim strBuffer As String = Nothing
        Dim retDays As Long = 0
        Dim strDays As String = Nothing

        edDate = Nothing


        Try

            Using retDtTable As New DataTable

                With retDtTable
                    .Columns.Add("DSPORDER", GetType(Integer))
                    .Columns.Add("WARD_CD", GetType(String))
                    .Columns.Add("WARD_NM", GetType(String))
                    .Columns.Add("WARD_START_DT", GetType(Date))
                    .Columns.Add("WARD_END_DT", GetType(Date))
                    .Columns.Add("WARD_DAYS", GetType(String))

                    For Each utRow As DataRow In dtWard.Rows

                        ' Select Case False picks the first failing test. A new period starts when
                        ' the ward changes, on the first row (edDate still Date.MinValue), or when
                        ' this row's start date is missing or Date.MinValue. Only otherwise is the
                        ' gap checked.
                        Select Case False
                            Case strBuffer = utRow("WARD_CD").ToString           'キー変化時
                                retFg = clsConst.CST_TRUE
                            Case Not edDate.Equals(Date.MinValue)                '初回
                                retFg = clsConst.CST_TRUE
                            Case DateTime.TryParse(utRow("WARD_START_DT").ToString, wkDate) AndAlso _
                                 Not wkDate.Equals(Date.MinValue)
                                'Empty・最小値なので計算を行わない
                                retFg = clsConst.CST_TRUE
                            Case Else
                                '入力期間が１日を超える場合は区切る
                                retDays = DateDiff(DateInterval.Day, edDate, wkDate)
                                ' Example: for a period ending on day 5, a start on day 5 or 6
                                ' continues it. A start on day 8 (gap 3) or before day 5 (negative
                                ' gap) opens a new period.
                                If Not (retDays <= 1 AndAlso retDays >= 0) Then
                                    retFg = clsConst.CST_TRUE
                                End If
                        End Select

                        If retFg Then
                            retFg = clsConst.CST_FALSE
                            If retRow IsNot Nothing Then
                                .Rows.Add(retRow)
                            End If
                            retRow = .NewRow
                            ' A period takes its start, name and display order from its first row.
                            ' Only the end date and day count change as later rows are merged.
                            retRow("DSPORDER") = utRow("WARD_DSPORDER")
                            retRow("WARD_CD") = utRow("WARD_CD")
                            retRow("WARD_NM") = utRow("WARD_NM")
                            If DateTime.TryParse(utRow("WARD_START_DT").ToString, stDate) Then
                                retRow("WARD_START_DT") = stDate
                            Else
                                stDate = Nothing
                            End If
                            strBuffer = utRow("WARD_CD").ToString
                        End If

                        ' A missing end date means the stay is still running, so today is used as
                        ' the end.
                        If DateTime.TryParse(utRow("WARD_END_DT").ToString, edDate) = False Then
                            edDate = Today
                        End If

                        retRow("WARD_END_DT") = edDate

                        ' Days are recomputed on every row, from the period's start to the latest
                        ' end, using the discharge flag with aOutHspDate. Under day-count setting
                        ' 2, the last day is counted when it is the discharge day. A non-numeric
                        ' result, such as the empty string for a missing start, leaves WARD_DAYS
                        ' as it was.
                        strDays = calcDateTime(clsMENCOMMON.Enum_Mode.eDate, stDate, edDate, String.Empty, String.Empty, clsConst.CST_TRUE, aOutHspDate)

                        If IsNumeric(strDays) Then
                            retRow("WARD_DAYS") = strDays
                        End If
                    Next

                    If retRow IsNot Nothing Then
                        .Rows.Add(retRow)
                    End If

                    ' ToTable copies the sorted rows into a new table, so disposing retDtTable at
                    ' the end of the Using block does not affect the returned result.
                    Using dataView As DataView = New DataView(retDtTable)
                        dataView.Sort = "DSPORDER,WARD_CD"
                        Return dataView.ToTable
                    End Using

                End With
            End Using

        Catch ee As Exception
            Throw
        Finally
            retRow = Nothing
        End Try
    End Function

    ''' <summary>
    ''' 病棟別集計データ取得
    ''' </summary>
    ''' <param name="dtMoveWard">病棟移動情報データ</param>
    ''' <param name="aOutHspDate">退院日</param>
    ''' <returns>病棟集計データ</returns>
    ''' <remarks></remarks>
    Public Function getMoveWardSum(ByVal dtMoveWard As DataTable, ByVal aOutHspDate As Nullable(Of Date)) As DataTable
        ' Adds up WARD_DAYS for each run of rows with the same WARD_CD. This gives one row per
        ' ward when the input keeps each ward together, as getMoveWard's sorted output does.
        ' Non-numeric day counts add nothing, and the result keeps the input order.
        Dim retRow As DataRow = Nothing
        Dim retFg As Boolean = clsConst.CST_TRUE  '設定処理フラグ
        Dim strBuffer As String = Nothing
        Dim retDays As Long = 0
        Dim i64Days As Long = 0


        Try

            Using retDtTable As New DataTable

                With retDtTable
                    .Columns.Add("DSPORDER", GetType(Integer))
                    .Columns.Add("WARD_CD", GetType(String))
                    .Columns.Add("WARD_NM", GetType(String))
                    .Columns.Add("WARD_DAYS", GetType(String))

                    For Each utRow As DataRow In dtMoveWard.Rows
                        Select Case False
                            Case strBuffer = utRow("WARD_CD").ToString           'キー変化時
                                retFg = clsConst.CST_TRUE
                            Case Else
                        End Select
                        If retFg Then
                            retFg = clsConst.CST_FALSE
                            If retRow IsNot Nothing Then
                                .Rows.Add(retRow)
                            End If
                            retRow = .NewRow
                            retRow("DSPORDER") = utRow("DSPORDER")
                            retRow("WARD_CD") = utRow("WARD_CD")
                            retRow("WARD_NM") = utRow("WARD_NM")
                            i64Days = 0
                            strBuffer = utRow("WARD_CD").ToString
                        End If
                        If Long.TryParse(utRow("WARD_DAYS").ToString, retDays) Then
                            i64Days = i64Days + retDays
                        End If
                        ' WARD_DAYS holds the running total and is rewritten on each row, so after
                        ' the last row of a run it equals the ward's sum. Example: 4 and 6 days in
                        ' one ward give '10'.
                        retRow("WARD_DAYS") = i64Days.ToString
                    Next
                    If retRow IsNot Nothing Then
                        .Rows.Add(retRow)
                    End If
                    Return retDtTable
                End With
            End Using
        Catch ee As Exception
            Throw
        Finally
            retRow = Nothing
        End Try
    End Function

    ''' <summary>
    ''' 病棟グループ移動期間情報取得
    ''' </summary>
    ''' <param name="dtWard">病棟グループ情報</param>
    ''' <param name="aOutHspDate">退院日</param>
    ''' <returns>病棟グループ移動期間情報</returns>
    ''' <remarks></remarks>
    Public Function getMoveWardGrp(ByVal dtWard As DataTable, ByVal aOutHspDate As Nullable(Of Date)) As DataTable
        ' Merges periods like getMoveWard, but keyed on ward group instead of ward, and each
        ' period also gets FIXED_CD and a SERIAL_NO. The input needs WARD_GRP_CD, WARD_GRP_NM,
        ' WARD_GRP_FIXED_CD, WARD_GRP_DSPORDER, WARD_START_DT and WARD_END_DT.
        Dim retRow As DataRow = Nothing
        Dim retFg As Boolean = clsConst.CST_TRUE  '設定処理フラグ
        Dim edDate As Date
        Dim stDate As Date = Nothing
        Dim wkDate As Date = Nothing
        Dim strBuffer As String = Nothing
        Dim retDays As Long = 0
        Dim svSerialNo As Integer = 0
        Dim strDays As String = Nothing

        edDate = Nothing

        Try

            Using retDtTable As New DataTable

                With retDtTable
                    .Columns.Add("SERIAL_NO", GetType(Integer))
                    .Columns.Add("FIXED_CD", GetType(String))
                    .Columns.Add("DSPORDER", GetType(Integer))
                    .Columns.Add("WARD_GRP_CD", GetType(String))
                    .Columns.Add("WARD_GRP_NM", GetType(String))
                    .Columns.Add("WARD_START_DT", GetType(Date))
                    .Columns.Add("WARD_END_DT", GetType(Date))
                    .Columns.Add("WARD_DAYS", GetType(String))

                    For Each utRow As DataRow In dtWard.Rows

                        Select Case False
                            Case strBuffer = utRow("WARD_GRP_CD").ToString                'キー変化時
                                retFg = clsConst.CST_TRUE
                            Case Not edDate.Equals(Date.MinValue)                        '初回
                                retFg = clsConst.CST_TRUE
                            Case DateTime.TryParse(utRow("WARD_START_DT").ToString, wkDate) AndAlso _
                                 Not wkDate.Equals(Date.MinValue)
                                'Empty・最小値なので計算を行わない
                                retFg = clsConst.CST_TRUE
                            Case Else
                                '入力期間が１日を超える場合は区切る
                                retDays = DateDiff(DateInterval.Day, edDate, wkDate)
                                If Not (retDays <= 1 AndAlso retDays >= 0) Then
                                    retFg = clsConst.CST_TRUE
                                End If
                        End Select

                        If retFg Then
                            retFg = clsConst.CST_FALSE
                            If retRow IsNot Nothing Then
                                .Rows.Add(retRow)
                            End If
                            retRow = .NewRow
                            ' Serial numbers are assigned in chronological order before the final
                            ' sort. After sorting by display order, they need not run
                            ' consecutively from top to bottom.
                            svSerialNo = svSerialNo + 1
                            retRow("SERIAL_NO") = svSerialNo
                            retRow("FIXED_CD") = utRow("WARD_GRP_FIXED_CD")
                            retRow("DSPORDER") = utRow("WARD_GRP_DSPORDER")
                            retRow("WARD_GRP_CD") = utRow("WARD_GRP_CD")
                            retRow("WARD_GRP_NM") = utRow("WARD_GRP_NM")

                            If DateTime.TryParse(utRow("WARD_START_DT").ToString, stDate) Then
                                retRow("WARD_START_DT") = stDate
                            Else
                                stDate = Nothing
                            End If
                            strBuffer = utRow("WARD_GRP_CD").ToString
                        End If

                        If DateTime.TryParse(utRow("WARD_END_DT").ToString, edDate) = False Then
                            edDate = Today
                        End If

                        retRow("WARD_END_DT") = edDate

                        strDays = calcDateTime(clsMENCOMMON.Enum_Mode.eDate, stDate, edDate, String.Empty, String.Empty, clsConst.CST_TRUE, aOutHspDate)
                        If IsNumeric(strDays) Then
                            retRow("WARD_DAYS") = strDays
                        End If
                    Next

                    If retRow IsNot Nothing Then
                        .Rows.Add(retRow)
                    End If

                    Using dataView As DataView = New DataView(retDtTable)
                        dataView.Sort = "DSPORDER,WARD_GRP_CD"
                        Return dataView.ToTable
                    End Using
                End With
            End Using


        Catch ee As Exception
            Throw
        Finally
            retRow = Nothing
        End Try
    End Function


    ''' <summary>
    ''' 病棟グループ別集計データ取得
    ''' </summary>
    ''' <param name="dtMoveWardGrp">病棟グループ移動情報データ</param>
    ''' <param name="dtWardGrpMst">病棟グループマスタ</param>
    ''' <returns>病棟グループ集計データ</returns>
    ''' <remarks></remarks>
    Public Function getMoveWardGrpSum(ByVal dtMoveWardGrp As DataTable, ByVal dtWardGrpMst As DataTable) As DataTable
        ' Sums WARD_DAYS per run of equal WARD_GRP_CD, as getMoveWardSum does. It then adds a
        ' zero-day row for every group in dtWardGrpMst that had no stay, and sorts by display
        ' order and group code. The master table needs WARD_GRP_CD, WARD_GRP_NM and DSPORDER.
        Dim retRow As DataRow = Nothing
        Dim retFg As Boolean = clsConst.CST_TRUE  '設定処理フラグ
        Dim strBuffer As String = Nothing
        Dim retDays As Long = 0
        Dim i64Days As Long = 0
        Dim pSortedList As SortedList = Nothing

        Try

            Using retDtTable As New DataTable

                With retDtTable
                    .Columns.Add("DSPORDER", GetType(Integer))
                    .Columns.Add("WARD_GRP_CD", GetType(String))
                    .Columns.Add("WARD_GRP_NM", GetType(String))
                    .Columns.Add("WARD_DAYS", GetType(String))

                    For Each utRow As DataRow In dtMoveWardGrp.Rows
                        Select Case False
                            Case strBuffer = utRow("WARD_GRP_CD").ToString                'キー変化時
                                retFg = clsConst.CST_TRUE
                            Case Else
                        End Select
                        If retFg Then
                            retFg = clsConst.CST_FALSE
                            If retRow IsNot Nothing Then
                                .Rows.Add(retRow)
                            End If
                            retRow = .NewRow
                            retRow("DSPORDER") = utRow("DSPORDER")
                            retRow("WARD_GRP_CD") = utRow("WARD_GRP_CD")
                            retRow("WARD_GRP_NM") = utRow("WARD_GRP_NM")
                            i64Days = 0
                            strBuffer = utRow("WARD_GRP_CD").ToString
                        End If
                        If Long.TryParse(utRow("WARD_DAYS").ToString, retDays) Then
                            i64Days = i64Days + retDays
                        End If
                        retRow("WARD_DAYS") = i64Days.ToString
                    Next

                    If retRow IsNot Nothing Then
                        .Rows.Add(retRow)
                    End If

                    ' SortedList.Add throws on a duplicate key, so each group code must form one
                    ' continuous run in dtMoveWardGrp. The sorted output of getMoveWardGrp
                    ' provides this when each group has a single display order.
                    pSortedList = New SortedList
                    For Each utRow As DataRow In retDtTable.Rows
                        pSortedList.Add(utRow("WARD_GRP_CD").ToString, utRow)
                    Next

                    ' Groups missing from the stays are appended after the summed rows, and the
                    ' final sort places them by display order.
                    For Each utRow As DataRow In dtWardGrpMst.Rows
                        If Not pSortedList.ContainsKey(utRow("WARD_GRP_CD").ToString) Then
                            retRow = retDtTable.NewRow
                            retRow("DSPORDER") = utRow("DSPORDER")
                            retRow("WARD_GRP_CD") = utRow("WARD_GRP_CD")
                            retRow("WARD_GRP_NM") = utRow("WARD_GRP_NM")
                            ' Days are stored as text to match the string WARD_DAYS column.
                            retRow("WARD_DAYS") = "0"
                            retDtTable.Rows.Add(retRow)
                        End If
                    Next

                    Using dataView As DataView = New DataView(retDtTable)
                        dataView.Sort = "DSPORDER,WARD_GRP_CD"
                        Return dataView.ToTable
                    End Using

                End With
            End Using
        Catch ee As Exception
            Throw
        Finally
            retRow = Nothing
            pSortedList = Nothing
        End Try
    End Function

#End Region


End Class
