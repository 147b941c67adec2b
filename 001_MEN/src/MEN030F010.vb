' Declares the shared state of a partial class that inherits MEN.MEN000F040: format strings for
' button captions, labels and a load log line, screen IDs, DataTables and record slots for
' department history data, child form references, and string fields for earlier codes and default
' settings. Because the class is Partial, every field here can be used by any other part of it.
' Fields without initializers start as Nothing until assigned.
Imports XCM

Imports XSP
Imports System.Math
Imports XCM.ClsComFnc.FncKey
Imports XCM.clsConst
Imports XCM.ClsComFnc
Imports XCM.CommonAttribute
Imports XCM.ClsComFnc.MesCtl

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class MEN030F010
    Inherits MEN.MEN000F040

    '為 Windows Form 設計工具的必要項
    Private components As System.ComponentModel.IContainer

#Region "変数"

#Region "定数"

    Private Const CST_LOAD_LOG = "患者番号：{0}　入退院歴番号：{1:0}　科歴番号：{2:0}"

    ''' <summary>
    ''' The "0" format rounds to a whole number, so a count of 3 gives 病名&lt;3&gt;(SF1).
    ''' </summary>
    Private Const CST_DISEASE_BUTTONFACE = "病名<{0:0}>(SF1)"
    Private Const CST_OPE_BUTTONFACE = "手術<{0:0}>(SF2)"
    Private Const CST_CARE_BUTTONFACE = "処置<{0:0}>(SF3)"
    Private Const CST_TEST_BUTTONFACE = "検査<{0:0}>(SF4)"

    ''' <summary>
    ''' Plain {0} takes any text, so filling it with CST_REGISTERED gives 補１/有(SF5).
    ''' </summary>
    Private Const CST_ASSIST1_BUTTONFACE = "補１/{0}(SF5)"
    Private Const CST_ASSIST2_BUTTONFACE = "補２/{0}(SF6)"
    Private Const CST_CHILDBIRTH_BUTTONFACE = "分娩/{0}(SF7)"

    ''' <summary>
    ''' Same whole-number format as the SF1 to SF4 captions, but with no function-key suffix.
    ''' </summary>
    Private Const CST_PATH_BUTTONFACE = "ｸﾘﾆｶﾙﾊﾟｽ<{0:0}>"

    ''' <summary>
    ''' Prefix text goes before the fixed suffix, so CST_HOSPITAL gives 入院目的 and CST_CHANGEDEPT with
    ''' the form label gives 転科形態.
    ''' </summary>
    Private Const CST_AIM_LABELTEXT = "{0}目的"
    Private Const CST_FORM_LABELTEXT = "{0}形態"

    Private Const CST_REGISTERED = "有"
    Private Const CST_UNREGISTERED = "無"

    Private Const CST_HOSPITAL = "入院"
    Private Const CST_CHANGEDEPT = "転科"

    ''' <summary>
    ''' Each ID string equals the class name of the matching child form field below, such as
    ''' MEN030F020 for frmMEN030F020.
    ''' </summary>
    Private Const CST_SHOW_MEN020F030_ID As String = "MEN020F030"
    Private Const CST_SHOW_MEN030F020_ID As String = "MEN030F020"
    Private Const CST_SHOW_MEN030F030_ID As String = "MEN030F030"
    Private Const CST_SHOW_MEN030F040_ID As String = "MEN030F040"
    Private Const CST_SHOW_MEN030F050_ID As String = "MEN030F050"
    Private Const CST_SHOW_MEN030F060_ID As String = "MEN030F060"

    Private Const CST_SHOW_MEN040F010_ID As String = "MEN040F010"
    Private Const CST_SHOW_MEN050F010_ID As String = "MEN050F010"
    Private Const CST_SHOW_MEN060F010_ID As String = "MEN060F010"
    Private Const CST_SHOW_MEN070F010_ID As String = "MEN070F010"
    Private Const CST_SHOW_MEN080F010_ID As String = "MEN080F010"
    Private Const CST_SHOW_MEN090F010_ID As String = "MEN090F010"
    Private Const CST_SHOW_MEN100F010_ID As String = "MEN100F010"
    Private Const CST_SHOW_MEN110F010_ID As String = "MEN110F010"
    Private Const CST_SHOW_MEN120F010_ID As String = "MEN120F010"
    ''' <summary>
    ''' Unlike the others, this ID begins with XMS and matches frmXMS130F010.
    ''' </summary>
    Private Const CST_SHOW_XMS130F010_ID As String = "XMS130F010"

    Private Const CST_DISEASE_SERIAL_NO As String = "c01236MEN030F010"
    Private Const CST_OPE_SERIAL_NO As String = "c01237MEN030F010"


    Private Const CST_DOCTOR_MULTIROW_WIDTH_DATE As Integer = 722
    Private Const CST_DOCTOR_MULTIROW_WIDTH_NODATE As Integer = 469

#End Region

#Region "クラス変数"

    '確認クラス(MEN010F060)
    Private cliMENCheck As clsMEN010F060

    Private cliCombo As clsComboCom 'コンボボックスマスタークラス

#Region "DataTable、共通用CH構造体"
    '--------------------------------------------------------------------------
    'DataTable質問
    '--------------------------------------------------------------------------
    Private dtDoctor As DataTable           '診療科内の主治医チェンジ歴データテーブル
    Private dtWard As DataTable             '診療科内の病棟チェンジ歴データテーブル
    Private dtDisease As DataTable          '診療科内の病名チェンジ歴データテーブル
    Private dtOpe As DataTable              '診療科内の手術チェンジ歴データテーブル
    ''' <summary>
    ''' These two tables have no inline description. They are typed DataTable like the history
    ''' tables above.
    ''' </summary>
    Private dtChTheOthers As DataTable
    Private dtChSameHsp As DataTable

    '--------------------------------------------------------------------------
    'CH構造体
    '--------------------------------------------------------------------------

    Private _ChRec_Old As datMTI_CH_PLUS_OneRec
    ''' <summary>
    ''' All six slots share the type datMTI_CH_PLUS_OneRec, so a record held in one slot can be
    ''' assigned to any other.
    ''' </summary>
    Private _ChRec_Previous As datMTI_CH_PLUS_OneRec
    Private _ChRec_Next As datMTI_CH_PLUS_OneRec
    Private _ChRec_LastOutHsp As datMTI_CH_PLUS_OneRec
    Private _ChRec_Hsp As datMTI_CH_PLUS_OneRec
    Private _ChRec_OutHsp As datMTI_CH_PLUS_OneRec

#End Region

#Region "子画面Form"
    '--------------------------------------------------------------------------
    '子画面Form
    '--------------------------------------------------------------------------
    Private frmMEN020F030 As MEN020F030  '入院形態歴プライマリ
    Private frmMEN030F020 As MEN030F020  '主診断変更処理
    Private frmMEN030F030 As MEN030F030  '主治医変更処理
    Private frmMEN030F040 As MEN030F040  '主治医種別変更処理
    Private frmMEN030F050 As MEN030F050  '診療科別日算定結果照会
    Private frmMEN030F060 As MEN030F060  '診療科別メッセージ情報照会
    Private frmMEN040F010 As MEN040F010  '病名管理
    Private frmMEN050F010 As MEN050F010  '手術管理
    Private frmMEN060F010 As MEN060F010  '処置内容マスタメンテ
    Private frmMEN070F010 As MEN070F010  '処置管理
    Private frmMEN080F010 As MEN080F010  '検査管理
    Private frmMEN090F010 As MEN090F010  '妊娠情報入力
    Private frmMEN100F010 As MEN100F010  '分娩情報入力
    Private frmMEN110F010 As MEN110F010  '新生児情報入力
    '救命処置情報
    Private frmMEN120F010 As MEN120F010  '救命処置情報入力
    Private frmXSP090F010 As XSP090F010  '死亡情報入力
    Private frmXSP100F010 As XSP100F010  '患者死亡情報入力
    ''' <summary>
    ''' Written with the XMS namespace because XMS is not among the Imports at the top.
    ''' </summary>
    Private frmXMS130F010 As XMS.XMS130F010  '診療行為一部変更処理
    '--------------------------------------------------------------------------
    'CMD(XMS020F030)用文字列
    '--------------------------------------------------------------------------
    Private _other_dept As datMTI_OTHER_DEPT_OneRec
    Private _med_cost As datMTI_MED_COST_OneRec
    ''' <summary>
    ''' Non-generic SortedList keeps its keys in sorted order. Adding a key that is already present
    ''' throws ArgumentException.
    ''' </summary>
    Private _sl_med_cost_details As SortedList
    Private _sl_lenditem_patient As SortedList

#End Region

#Region "制御フラグ"
    '--------------------------------------------------------------------------
    '制御フラグ
    '--------------------------------------------------------------------------
    Private strOldDeptCd As String              ' 再計算中診療科コード
    ''' <summary>
    ''' These hold a code from before a change so it can be compared with the new one. In VB string
    ''' comparison with =, a value still Nothing compares equal to "".
    ''' </summary>
    Private strOldStartCnlCd As String          ' 開始事由変更前コード
    Private strOldEndCnlCd As String            ' 終了事由変更前コード
    Private strOldEndOutcomeCd As String        ' 予後変更前コード
    Private strOldRegStatusCd As String        ' 履歴種別変更前コード
    'システム環境設定_入院科と主診断科の関連
    'システム環境設定_診療行為入力

    '診断結果_予後＝(１．退院時)で診断科（主）の死亡科歴が存在する場合。 当該入院歴の中で、診断結果_予後＝（２．転帰があったもの）を後勝ちで重複を認める



#End Region

#Region "更新・キー移動状況フラグ"
#End Region

#Region "環境変数"

    ''' <summary>
    ''' These are not initialized here and stay Nothing until they are set.
    ''' </summary>
    Private strDeptRnmPreviousEndCnl As String
    Private strDeptRnmNextStartCnl As String
    Private strDefaultDoctorDiv As String
    Private strRegStatusHsp As String       'デフォルトの登録状態コード(入院)
    Private strRegStatusOutHsp As String    'デフォルトの登録状態コード(転科)
    Private strRegStatusFinished As String  'デフォルトの登録状態コード(退院)

#End Region

#End Region

#End Region

End Class
