' Holds the disposal logic, constants and shared fields of a form derived from MEN000F040. Dispose
' releases the designer component container only when called with disposing True, and then hands
' off to the base class. The token "@KEY_CD" is the same text embedded in the ITEM_CD filter
' template, and the CB_SERIAL_NO filter constant ends at "= " with no value after it. The
' DataTable fields and the "pNow" string fields are private state shared by the methods of this
' class.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class MEN100F010
    Inherits MEN000F040

    'フォームがコンポーネント一覧をクリーンアップするために Dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block makes sure the base class still cleans up even if disposing the
        ' container throws.
        Try
            ' The container is Nothing if no designer components were ever created, and when
            ' disposing is False other managed objects are not touched.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Passing the same flag lets the base class apply the same managed-versus-finalizer
            ' rule to its own resources.
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer


#Region "定数 - フィールド"
	''' <summary>パラメータフィールドの検索キー</summary>
	Private Const CONST_SELECT_PRAM_STRING As String = "@KEY_CD"

	''' <summary>検索用SQL文字列 : C分娩</summary>
	Private Const CONST_SELECT_M_CBDIVCNT As String = "ITEM_CD = '@KEY_CD'"

	''' <summary>検索用SQL文字列 : Cb分娩詳細</summary>
	Private Const CONST_SELECT_M_CbSb_KEY As String = "CB_SERIAL_NO = "

	''' <summary>
	''' コントロール定数 : No
	''' </summary>
	''' <remarks></remarks>
	Private Const CONTROL_C01050MEN100F010 As String = "c01050MEN100F010"

	''' <summary>表示遷移画面名</summary>
	Private Const CONST_SHOW_CBSB_PARAM_STRING As String = "MEN100F020"

#End Region

#Region "変数"

	''' <summary>クラス宣言(MEN010F060)</summary>
	Private cliMEN010F060 As clsMEN010F060

	''' <summary>クラス宣言(共通処理)</summary>
	Private cliMENCOMMON As clsMENCOMMON

	''' <summary>クラス宣言(グリッド定義情報)</summary>
	Private cliGridStyle As XSP.clsGridStyle

	''' <summary>データテーブル(カード情報)</summary>
	Private datCb As DataTable

	''' <summary>データテーブル(Cb分娩詳細 ※親テーブル)</summary>
	Private datCbChild As DataTable

	''' <summary>データテーブル(Cb分娩詳細)</summary>
	Private datCbSb As DataTable

	''' <summary>データテーブル(Cb分娩詳細 : 表示用)</summary>
	Private datDispCbSb As DataTable

	''' <summary>CheckBox用定数</summary>
	''' <remarks></remarks>
	Private pCHECKBOX_TRUE As String   'チェックON文字列

	''' <summary>CheckBox用定数</summary>
	''' <remarks></remarks>
	Private pCHECKBOX_FALSE As String  'チェックOFF文字列

	''' <summary>現在表示中のCb分娩時間</summary>
	Private pNowChdCbTime As String

	''' <summary>現在表示中の新生児No</summary>
	Private pNowNewbornNo As String

	''' <summary>現在表示中の新生児患者No</summary>
	Private pNowChdPatientNo As String

	''' <summary>現在表示中の新生児身長</summary>
	Private pNowNewbornStature As String

	''' <summary>現在表示中の新生児体重</summary>
	Private pNowNewbornWeight As String

	''' <summary>現在表示中のCb備考</summary>
	Private pNowChdRemarks As String

#End Region

End Class
