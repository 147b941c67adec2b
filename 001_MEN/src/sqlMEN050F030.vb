''' <summary>
''' MEN050F030:手術表示順マスタメンテナンス用SQLクラス
''' </summary>
Public Class sqlMEN050F030

    'パラメタ
    Public Const prmITEM_CD As String = "@ITEM_CD"
    Public Const prmITEM_NM As String = "@ITEM_NM"
    Public Const prmLASTUPDUSER_CD As String = "@LASTUPDUSER_CD"
    Public Const prmLASTUPD_DT As String = "@LASTUPD_DT"

    '抽出項目
    Public Const itmITEM_CD As String = "ITEM_CD"
    ''' <summary>
    ''' sqlMTM_OPE_NM_DIV_DSP_ITM reads MTM_OPE_GRP_DSP_ITM and returns only ITEM_CD and this column
    ''' for every row, ordered by ITEM_CD, with no parameters bound.
    ''' </summary>
    Public Const itmITEM_NM As String = "ITEM_NM"
    Public Const itmLASTUPDUSER_CD As String = "LASTUPDUSER_CD"
    Public Const itmLASTUPD_DT As String = "LASTUPD_DT"

    ''' <summary>
    ''' MEN050F030:実施科名の優先表示項目(Mtm_Ope_Nm_Div_Dsp_Itm)の取得SQL
    ''' </summary>
    Public Const sqlMTM_OPE_NM_DIV_DSP_ITM As String = _
" SELECT ITEM_CD, ITEM_NM " _
& "FROM MTM_OPE_GRP_DSP_ITM " _
& "ORDER BY ITEM_CD"
End Class
