Option Explicit On
Imports System.ComponentModel
Imports Microsoft.VisualBasic.PowerPacks

''' <summary>
''' 計画対象収入NO、予定対象勤怠項目　入力画面
''' </summary>
''' <remarks></remarks>
''' <history>
''' <para>2013.08.07 対象項目制御の処理を修正する</para>
''' </history>
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class MEN090F010
    Inherits MEN000F040

#Region "Windows フォーム デザイナで生成されたコード "

    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer

#End Region

#Region "constant"
    ''' <summary>
    ''' The value 108 equals the number of BT_MultiInput fields declared in the designer region.
    ''' There are 36 after each of the three tab pages (ctl006 to ctl076, ctl081 to ctl151, ctl156
    ''' to ctl226), and 3 × 36 = 108. Adding or removing an input field changes that count but does
    ''' not change this value.
    ''' </summary>
    Private Const CST_MAX_ASST_ITM As Integer = 108
    Private Const CD As String = "CNT_CD"
    Private Const NM As String = "CNT_NM"
    ''' <summary>
    ''' The text ends in "= " and is only a prefix, so an expression built from it is incomplete
    ''' until a value is appended. The appended value must already be in the form the receiving
    ''' expression syntax expects, because nothing here quotes or escapes it.
    ''' </summary>
    Private Const item_cd As String = "ITEM_CD = "
#End Region

#Region "Module Variables"
    ''' <summary>Asset2 or 1 param Sort list </summary>
    Private slAsst2Itm As SortedList
    ''' <summary>ComboBox Class</summary>
    Private cliCombo As XSP.clsComboCom
    Private Asst2Cnt As DataTable
    ''' <summary>asset2 data</summary>
    ''' <remarks></remarks>
    Private _asst2, _asst2bk As XSP.datMTI_ASST2_OneRec
    Private cliCom As XSP.clsCom
#End Region

End Class
