' Holds the state for a form that inherits MEN000F020: display strings, one-letter codes,
' references to eight child forms, DataTables for diseases, operations and two item groups, and
' slots for current and earlier records. No methods appear here, so each field stays Nothing until
' other parts of the partial class assign it.
Imports XSP
Imports MRP
Imports XCM

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class MEN020F010
    Inherits MEN000F020

    'Windows フォーム デザイナで必要です。

#Region " 定数宣言 "
    ''' <summary>
    ''' These are the Japanese words for present and absent, kept as constants so both states share
    ''' one spelling.
    ''' </summary>
    Private Const CST_REGISTERED As String = "有"
    Private Const CST_UNREGISTERED As String = "無"

    ''' <summary>
    ''' Taken inclusively, these bounds span six values, 1 through 6.
    ''' </summary>
    Private Const C_ITM_HSP_FREEITEM_MIN As Integer = 1
    Private Const C_ITM_HSP_FREEITEM_MAX As Integer = 6

    Private Const C_OPE_REMARKS1 As String = "a"
    Private Const C_OPE_REMARKS2 As String = "b"
    Private Const C_OPE_ASST1 As String = "c"
    Private Const C_OPE_ASST2 As String = "d"
    Private Const C_OPE_OTHER As String = "X"

    '表示項目名コントロール配列
    '名称コントロール配列
    '傷病コードコントロール配列
    '傷病名コントロール配列
    '後遺症傷病コードコントロール配列
    '後遺症傷病名コントロール配列
    '手術コントロール配列
    '麻酔コントロール配列

    Private Const CST_SHOW_MEN020F030_ID As String = "MEN020F030"
#End Region

#Region "Form"
    '患者詳細データ表示用Form
    Private frmMEN020F020 As MEN020F020
    Private frmMEN020F030 As MEN020F030
    Private frmMEN020F070 As MEN020F070

    'レセ点検関連Form
    Private frmMEN130F010 As MEN130F010 'レセプト日数期間点検チェック結果照会・修正
    Private frmMEN130F020 As MEN130F020 'レセプト日数期間点検チェック結果照会（診療区分）
    Private frmMEN130F030 As MEN130F030 'レセプト診療区分点検チェック結果照会・修正
    Private frmMEN130F040 As MEN130F040 'レセプト傷病コード点検チェック結果照会（参照区分）
    Private frmMEN130F050 As MEN130F050 'レセプト傷病コード点検チェック結果照会（入力区分）

#End Region

#Region "DataTable"
    'レセ点検対象項目情報保持DataTable
    Private dtCh As DataTable

    '傷病名
    Private dtDisease As DataTable
    '手術情報
    Private dtOpe As DataTable
    '麻酔情報
    Private dtAsst1 As DataTable
    Private dtAsst1MainDpm As DataTable
    '特定材料情報
    Private dtAsst2 As DataTable
    Private dtAsst2Asc As DataTable
    Private dtAsst2Hsp As DataTable
    Private dtAsst2OutHsp As DataTable
    Private dtAsst2MainDpm As DataTable
    Private dtAsst2Cnt As DataTable

#End Region

#Region "一覧での保持用変数"

    ''' <summary>
    ''' Two separate holders of the same record type, so two earlier states can be kept side by
    ''' side.
    ''' </summary>
    Private _HspRec_Old As datMTI_HSP_PLUS_OneRec 'MTI_HSP_PLUSレコード
    Private _HspRec_Previous As datMTI_HSP_PLUS_OneRec

    '診療行為レコード
    Private _ChRec_Hsp As datMTI_CH_PLUS_OneRec
    Private _ChRec_OutHsp As datMTI_CH_PLUS_OneRec
    Private _ChRec_MainDpm As datMTI_CH_PLUS_OneRec

    '診療行為詳細（薬剤材料）レコード
    Private _med_cost As datMTI_MED_COST_OneRec
    ''' <summary>
    ''' The current details sit in a SortedList, so lookup by key works on them, while the old
    ''' details sit in an unkeyed ArrayList.
    ''' </summary>
    Private _med_cost_old As datMTI_MED_COST_OneRec
    Private _sl_med_cost_details As SortedList
    Private _med_cost_details_old As ArrayList
    Private _sl_Asst2ItemMst As SortedList

    Private strDpcModelYear As String

#End Region

#Region "フラグ"

#End Region

End Class
