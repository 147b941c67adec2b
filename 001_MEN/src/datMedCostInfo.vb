''' <summary>
''' 診療報酬情報クラス
''' </summary>
''' <remarks>診療報酬を扱う</remarks>
Public NotInheritable Class datMedCostInfo

    ''' <summary>患者登録番号</summary>
    Public PATIENT_NO As String = Nothing
    ''' <summary>病院内回数</summary>
    Public HSP_HISTORY_NO As System.Nullable(Of Integer) = Nothing
    ''' <summary>主病名管理通番号</summary>
    ''' <remarks>入院ごとの通し番号</remarks>
    Public CH_NO As System.Nullable(Of Integer) = Nothing
    ''' <summary>基本料（一般病床）</summary>
    Public MED_COST01 As System.Nullable(Of Integer) = Nothing
    ''' <summary>特定入院料</summary>
    Public MED_COST02 As System.Nullable(Of Integer) = Nothing
    ''' <summary>出来高分</summary>
    Public MED_COST03 As System.Nullable(Of Integer) = Nothing
    ''' <summary>手術</summary>
    Public MED_COST04 As System.Nullable(Of Integer) = Nothing
    ''' <summary>麻酔</summary>
    Public MED_COST05 As System.Nullable(Of Integer) = Nothing
    ''' <summary>放射線</summary>
    Public MED_COST06 As System.Nullable(Of Integer) = Nothing
    ''' <summary>その他（出来高）</summary>
    Public MED_COST07 As System.Nullable(Of Integer) = Nothing
    ''' <summary>小計（出来高）</summary>
    Public MED_COST08 As System.Nullable(Of Integer) = Nothing
    ''' <summary>個室</summary>
    Public MED_COST09 As System.Nullable(Of Integer) = Nothing
    ''' <summary>小児</summary>
    Public MED_COST10 As System.Nullable(Of Integer) = Nothing
    ''' <summary>産婦人科</summary>
    Public MED_COST11 As System.Nullable(Of Integer) = Nothing
    ''' <summary>産婦人科医療</summary>
    Public MED_COST12 As System.Nullable(Of Integer) = Nothing
    ''' <summary>産科</summary>
    Public MED_COST13 As System.Nullable(Of Integer) = Nothing
    ''' <summary>完結お産</summary>
    Public MED_COST14 As System.Nullable(Of Integer) = Nothing
    ''' <summary>ハイリスク分娩加算</summary>
    Public MED_COST15 As System.Nullable(Of Integer) = Nothing
    ''' <summary>特殊加算</summary>
    Public MED_COST16 As System.Nullable(Of Integer) = Nothing
    ''' <summary>　　　超重症児（者）加算</summary>
    Public MED_COST17 As System.Nullable(Of Integer) = Nothing
    ''' <summary>　　　準超重症児（者）加算</summary>
    Public MED_COST18 As System.Nullable(Of Integer) = Nothing
    ''' <summary>　　　人工腎臓加算</summary>
    Public MED_COST19 As System.Nullable(Of Integer) = Nothing
    ''' <summary>　　　リフィルポート加算（人工腎臓を伴わない）</summary>
    Public MED_COST20 As System.Nullable(Of Integer) = Nothing
    ''' <summary>　　　リフィルポート加算（人工腎臓を伴う）</summary>
    Public MED_COST21 As System.Nullable(Of Integer) = Nothing
    ''' <summary>　　　外来化学療法加算１</summary>
    Public MED_COST22 As System.Nullable(Of Integer) = Nothing
    ''' <summary>　　　無菌治療室管理加算１</summary>
    Public MED_COST23 As System.Nullable(Of Integer) = Nothing
    ''' <summary>　　　無菌治療室管理加算２</summary>
    Public MED_COST24 As System.Nullable(Of Integer) = Nothing
    ''' <summary>　　　分娩加算</summary>
    Public MED_COST25 As System.Nullable(Of Integer) = Nothing
    ''' <summary>　　　無痛分娩</summary>
    Public MED_COST26 As System.Nullable(Of Integer) = Nothing
    ''' <summary>　　　歯科治療加算1</summary>
    Public MED_COST27 As System.Nullable(Of Integer) = Nothing
    ''' <summary>　　　歯科治療加算2</summary>
    Public MED_COST28 As System.Nullable(Of Integer) = Nothing
    ''' <summary>　　　歯科治療注インプラント加算</summary>
    Public MED_COST29 As System.Nullable(Of Integer) = Nothing
    ''' <summary>　　　在宅患者訪問診療加算（小児加算）</summary>
    Public MED_COST30 As System.Nullable(Of Integer) = Nothing
    ''' <summary>看護</summary>
    Public MED_COST31 As System.Nullable(Of Integer) = Nothing
    ''' <summary>食事</summary>
    Public MED_COST32 As System.Nullable(Of Integer) = Nothing
    ''' <summary>給食材料費</summary>
    Public MED_COST33 As System.Nullable(Of Integer) = Nothing
    ''' <summary>その他（包括）</summary>
    Public MED_COST34 As System.Nullable(Of Integer) = Nothing
    ''' <summary>小計（包括）</summary>
    Public MED_COST35 As System.Nullable(Of Integer) = Nothing
    ''' <summary>食事食材料分</summary>
    Public MED_COST36 As System.Nullable(Of Integer) = Nothing
    ''' <summary>食事食材料小計</summary>
    Public MED_COST37 As System.Nullable(Of Integer) = Nothing
    ''' <summary>
    ''' One more cost item, held like the others as a Nullable(Of Integer) that starts as Nothing,
    ''' so an amount never set can be told apart from an amount of zero. Within the shown code,
    ''' nothing reads or writes it. The class does no arithmetic, so neither MED_COST44 nor
    ''' TOTAL_MED_COST is worked out from this or any other item here; whoever fills the object must
    ''' keep those totals consistent.
    ''' </summary>
    Public MED_COST38 As System.Nullable(Of Integer) = Nothing
    ''' <summary>差額ベッド料</summary>
    Public MED_COST39 As System.Nullable(Of Integer) = Nothing
    ''' <summary>保険外併用療養費</summary>
    Public MED_COST40 As System.Nullable(Of Integer) = Nothing
    ''' <summary>180計</summary>
    Public MED_COST41 As System.Nullable(Of Integer) = Nothing
    ''' <summary>180×3日分</summary>
    Public MED_COST42 As System.Nullable(Of Integer) = Nothing
    ''' <summary>大病院担う患者その他（返還）</summary>
    Public MED_COST43 As System.Nullable(Of Integer) = Nothing
    ''' <summary>総合計71＋76＋83＋86－89－92</summary>
    Public MED_COST44 As System.Nullable(Of Integer) = Nothing
    ''' <summary>入院中の他科受診米価ふよう</summary>
    Public MED_COST45 As System.Nullable(Of Integer) = Nothing
    ''' <summary>診療報酬総計</summary>
    Public TOTAL_MED_COST As System.Nullable(Of Integer) = Nothing

End Class
