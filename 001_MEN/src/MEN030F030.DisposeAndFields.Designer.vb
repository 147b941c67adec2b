<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class MEN030F030
    Inherits MEN.MEN000F030

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

#Region "定数宣言"

    'パネル設定
    ' パネルテーブル生成用
    ' 01 相談室東
    Private Const OTHER_DEPT01 As String = "01"
    ' 02 相談室西
    Private Const OTHER_DEPT02 As String = "02"
    ' 03 相談室南
    Private Const OTHER_DEPT03 As String = "03"
    ' 04 相談室北
    Private Const OTHER_DEPT04 As String = "04"
    ' 05 商談室水戸
    Private Const OTHER_DEPT05 As String = "05"
    ' 06 商談室姫路
    Private Const OTHER_DEPT06 As String = "06"
    ' 07 保冷庫１
    Private Const OTHER_DEPT07 As String = "07"
    ' 08 冷凍庫
    Private Const OTHER_DEPT08 As String = "08"
    ' 09 エアロックフロア
    Private Const OTHER_DEPT09 As String = "09"
    ' 10 エアロックショーケース
    Private Const OTHER_DEPT10 As String = "10"
    ' 11 エアロックチルド台
    Private Const OTHER_DEPT11 As String = "11"
    ' 12 エアロックショーウィンドー
    Private Const OTHER_DEPT12 As String = "12"
    ' 13 エアロックドリンクストック
    Private Const OTHER_DEPT13 As String = "13"
    ' 14 エアロックメルトストック
    Private Const OTHER_DEPT14 As String = "14"
    ' 15 エアロックＦＳ出荷用スペース
    Private Const OTHER_DEPT15 As String = "15"
    ' 16 食品庫スーパードライ
    Private Const OTHER_DEPT16 As String = "16"
    ' 17 食品庫出荷用スペース
    Private Const OTHER_DEPT17 As String = "17"
    ' 18 食品庫空冷ケース
    Private Const OTHER_DEPT18 As String = "18"
    ' 19 ごみ庫
    Private Const OTHER_DEPT19 As String = "19"
    ' 20 ロッカールーム
    Private Const OTHER_DEPT20 As String = "20"
    ' 21 給湯室
    Private Const OTHER_DEPT21 As String = "21"
    ' 22 客先
    Private Const OTHER_DEPT22 As String = "22"
    ' 23 倉庫
    Private Const OTHER_DEPT23 As String = "23"
    ' 24 外倉庫
    Private Const OTHER_DEPT24 As String = "24"
    ' 25 通路１
    Private Const OTHER_DEPT25 As String = "25"
    ' 26 K自工
    Private Const OTHER_DEPT26 As String = "26"
    ' 27 R自工
    Private Const OTHER_DEPT27 As String = "27"
    ' 28 R自工ショーケース
    Private Const OTHER_DEPT28 As String = "28"
    ' 29 麺下り台
    Private Const OTHER_DEPT29 As String = "29"
    ' 30 麺洗い台
    Private Const OTHER_DEPT30 As String = "30"
    ' 31 麺洗機
    Private Const OTHER_DEPT31 As String = "31"
    ' 32 麺茹で調理・計量室
    Private Const OTHER_DEPT32 As String = "32"
    ' 33 製麺室
    Private Const OTHER_DEPT33 As String = "33"
    ' 34 麺もみ室
    Private Const OTHER_DEPT34 As String = "34"
    ' 35 野菜洗い室
    Private Const OTHER_DEPT35 As String = "35"
    ' 36 ルー仕込室
    Private Const OTHER_DEPT36 As String = "36"
    ' 37 いりごま室
    Private Const OTHER_DEPT37 As String = "37"
    ' 38 担々仕込室
    Private Const OTHER_DEPT38 As String = "38"
    ' 39 一部材置き場
    Private Const OTHER_DEPT39 As String = "39"
    ' 40 麺倉庫_入口扉付近
    Private Const OTHER_DEPT40 As String = "40"
    ' 41 麺倉庫_カット麺側
    Private Const OTHER_DEPT41 As String = "41"
    ' 42 麺倉庫_袋麺側（入口>手前） 
    Private Const OTHER_DEPT42 As String = "42"
    ' 43 麺倉庫_袋麺側（入口>奥） 
    Private Const OTHER_DEPT43 As String = "43"
    ' 44 麺倉庫_加工品保冷庫
    Private Const OTHER_DEPT44 As String = "44"
    ' 45 麺倉庫_加工品清掃工作場所 
    Private Const OTHER_DEPT45 As String = "45"
    ' 46 麺倉庫_通路
    Private Const OTHER_DEPT46 As String = "46"
    ' 47 梱包室青果棚１
    Private Const OTHER_DEPT47 As String = "47"
    ' 48 梱包室青果　M保冷庫
    Private Const OTHER_DEPT48 As String = "48"
    ' 49 梱包室青果　R保冷庫
    Private Const OTHER_DEPT49 As String = "49"
    ' 50 梱包室水産冷凍庫
    Private Const OTHER_DEPT50 As String = "50"
    ' 51 梱包室水産　M保冷庫
    Private Const OTHER_DEPT51 As String = "51"
    ' 52 梱包室水産　R保冷庫
    Private Const OTHER_DEPT52 As String = "52"

#End Region

#Region "変数宣言"
    ' 更新区分
    ' 画面入力値
    Private OtherDeptRec As XSP.datMTI_OTHER_DEPT_OneRec
    ' 画面入力値（元の値）
    Private OtherDeptRecOld As XSP.datMTI_OTHER_DEPT_OneRec

    Private AControl As Control

#End Region

End Class
