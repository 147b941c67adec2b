' Declares one part of a form class built on MEN.MEN000F010: it releases the designer's component
' container on disposal, declares five event-bound buttons, and holds fixed codes for surgery
' remarks plus fields for department, year, dates, lookup tables, sub-forms and shared helper
' objects. Only the Dispose override carries logic here.
Option Strict On

Imports XSP.clsComFnc
Imports XSP.clsComboCom
Imports XSP.clsCom
Imports BP.clsCom

#Region "定数定義"
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class MEN130F051
    Inherits MEN.MEN000F010

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block makes the base Dispose run even if releasing the components throws.
        Try
            ' With disposing False (finalizer path) managed components are left untouched, and the
            ' Nothing check covers a form whose container was never created.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets Handles clauses bind click handlers to these buttons.
    ''' </summary>
    Friend WithEvents btn063MEN130F051 As System.Windows.Forms.Button
    Friend WithEvents btn107MEN130F051 As System.Windows.Forms.Button
    Friend WithEvents btn096MEN130F051 As System.Windows.Forms.Button
    Friend WithEvents btn085MEN130F051 As System.Windows.Forms.Button
    Friend WithEvents btn074MEN130F051 As System.Windows.Forms.Button

#Region "定数定義"

    '固定値
    Private Const HSP_TITLE As String = "DPC病名・手術"

    '手術備考用文字列
    Private Const C_OPE_REMARKS1 As String = "a" '備考1
    ''' <summary>
    ''' Remark kinds are told apart by one character each, and VB's default binary string comparison
    ''' keeps "X" distinct from a lowercase "x".
    ''' </summary>
    Private Const C_OPE_REMARKS2 As String = "b" '備考2
    Private Const C_OPE_ASST1 As String = "c"    '第1助手
    Private Const C_OPE_ASST2 As String = "d"    '第2助手
    Private Const C_OPE_OTHER As String = "X"    'その他

#End Region

#Region "メンバ変数定義"

    '診療科コード
    Private pDeptCode As String
    '年度
    Private pModelYear As String
    '子番号
    Private pChildNum As String
    '更新フラグ
    '保存フラグ
    '入院年月日
    Private pHspDate As String
    '退院年月日
    Private pOutHspDate As String

    '使用される麻酔用データテーブル
    Private dtAnesthesia As DataTable
    '処置術登録数取得用データテーブル
    Private dtOpeCnt As DataTable
    '部位登録数取得用データテーブル
    Private dtOpePartCnt As DataTable

    '出力病名用データテーブル
    Private dtDisease As DataTable
    '出力手術用データテーブル
    Private dtOpe As DataTable
    'DPC情報格納用

#Region "医事請求関連の変更 2011/05/24"

    Private _ChRec_MainDpm As XSP.datMTI_CH_PLUS_OneRec

#End Region

#Region "子画面用変数の宣言"
    '手術一覧
    Private frmMEN040F020 As MEN040F020
    '併施術同時加算一覧
    Private frmMEN050F020 As MEN050F020
#End Region

    '共通クラス定義
    Private cliCom As XSP.clsCom
    ''' <summary>
    ''' Helpers have no initializer, so they are Nothing until assigned and any call through them
    ''' before then raises NullReferenceException.
    ''' </summary>
    Private cliComboCom As XSP.clsComboCom
    Private sAddCtl As String

#Region "手術関連変数を追加 2011/05/24"

    '手術執刀医
    Private datMtiOpeDoctor As DataTable
    ''' <summary>
    ''' Like datMtiOpeDoctor, this table starts as Nothing until assigned.
    ''' </summary>
    Private datDispOpeDoctor As DataTable

#End Region

#End Region

#Region "定数(配列)"


#End Region

End Class
#End Region
