' Designer half of the MEN050F010 form, built on MEN000F040: it releases the form's component
' container on disposal and declares the control-name strings, filter templates, sort offset and
' per-instance tables and flags the form keeps. The @-prefixed markers in the filter templates are
' plain text, some inside single quotes, so a value must be put into the string in place of each
' marker before it can act as a filter.
Option Strict On
Option Explicit On

Imports XCM.clsConst

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class MEN050F010
    Inherits MEN.MEN000F040

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Components are released only on an explicit Dispose, not from the finalizer, and the
        ' Nothing check covers a form whose designer created no components.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base form is disposed on every path, whatever the value of disposing.
        MyBase.Dispose(disposing)
    End Sub

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

#Region "コントロール名"

    Private Const CONTROL_C01001MEN050F010 As String = "c01001MEN050F010"     '外来/入院
    Private Const CONTROL_C02001MEN050F010 As String = "c02001MEN050F010"     '診療科
    Private Const CONTROL_CMB010MEN050F010 As String = "cmb010MEN050F010"     '医師名１
    Private Const CONTROL_BTN012MEN050F010 As String = "btn012MEN050F010"     '他の入院データをコピーボタン
    ''' <summary>
    ''' These five names come from MEN050C010 and MEN050C011 constants, so those must also be Const,
    ''' and these names change whenever those classes change theirs.
    ''' </summary>
    Private Const CONTROL_CHK003MEN050C010 As String = MEN050C010.CST_OPE_DOCTOR_DETAIL_CHK_BOX
    Private Const CONTROL_CMB002MEN050C011 As String = MEN050C011.CST_OPE_DOCTOR_DETAIL_OPE_DOCTOR_DIV
    Private Const CONTROL_CMB004MEN050C011 As String = MEN050C011.CST_OPE_DOCTOR_DETAIL_DOCTOR_CD
    Private Const CONTROL_BTN006MEN050C011 As String = MEN050C011.CST_OPE_DOCTOR_DETAIL_BUTTON_SEARCH
    Private Const CONTROL_BTN007MEN050C011 As String = MEN050C011.CST_OPE_DOCTOR_DETAIL_BUTTON_DELETE
    Private Const CONTROL_BTN008MEN000F010 As String = "btn008MEN000F010"

#End Region

#Region "定数"

    '検索用
    Private Const CONST_FILTER_EQ_STRING As String = " = "

    '---MY_INDEX(テーブルの項目名と違う場合に設定)
    '"MEN050F050"
    Private Const CONST_MEN050F050 As String = "MEN050F050"



    'Search用の定数
    Private Const CONST_DISPOPEDOCTOR_CHECK As String = "OPE_SERIAL_NO = @OPE_SERIAL_NO AND DOCTOR_CD = '@DOCTOR_CD' AND OPE_DOCTOR_DIV = '@OPE_DOCTOR_DIV'"

    '"STAFF_CD = '@DOCTOR_CD'"
    Private Const CONST_CHKOPEDOCTOR As String = "STAFF_CD = '@DOCTOR_CD'"

    '表示順の加算数(990000000)
    Private Const CONST_SORT_ADD_NUMBER As Integer = 990000000

#End Region

#Region "変数定義"

    ''' <summary>
    ''' Integer and Boolean fields start at 0 and False, and String and object fields at Nothing,
    ''' until assigned.
    ''' </summary>
    Private _pSerialNo As Integer

    Private cliGridStyle As XSP.clsGridStyle
    Private cliMEN010F060 As clsMEN010F060
    Private cliMENCOMMON As clsMENCOMMON
    Private cliCombo As XSP.clsComboCom
    Private cliCom As XSP.clsCom

    ''' <summary>
    ''' Each DataTable field stays Nothing until a table is assigned to it.
    ''' </summary>
    Private datMtiOpe As DataTable
    Private datMtiOpeDoctor As DataTable
    Private datDispOpeDoctor As DataTable
    Private datMtmOpeDoctorDiv As DataTable
    Private datMtmDoctor As DataTable

    Private pNowSerialNo As Integer
    '受傷原因
    Private pNowSptDiseaseOutcomeCd As String
    '症病名
    Private pNowSptDiseaseMngDiv As String
    Private pNowSptDiseaseMngNo As Integer
    '検索したICD9CM名称
    Private pNowICD9CM_Text As String
    '検索したICD9CMINDEX
    Private pNowICD9CM_Index As Integer
    'ICD9CMの変更があったかどうか
    Private pIcd9CmChFlg As Boolean
    'ソート順
    Private pGridSortFlg As Enum_SortOpe
    Private pGridSortString As String

    '最初にデータがあるかないかのフラグ
    Private pFirstSelectValue As String
    '担当区分のデフォルト値
    Private pDefaultOpeDoctorDiv As String


    '手術医師内に編集を行った際のチェックフラグ
    Private pUpdOpeDoctorFlg As Boolean

#End Region

End Class
