''' <summary>
''' MEN040F030:病名表示順マスタメンテナンス用SQLクラス
''' </summary>
Public Class sqlMEN040F030
    'パラメタ
    Public Const prmITEM_CD As String = "@ITEM_CD"
    Public Const prmITEM_NM As String = "@ITEM_NM"
    Public Const prmLASTUPDUSER_CD As String = "@LASTUPDUSER_CD"
    Public Const prmLASTUPD_DT As String = "@LASTUPD_DT"

    '抽出項目
    Public Const itmITEM_CD As String = "ITEM_CD"
    ''' <summary>
    ''' sqlMTM_DISEASE_DIV_DSP_ITM returns only ITEM_CD and this column for every row of
    ''' MTM_DISEASE_DIV_DSP_ITM, sorted by ITEM_CD, and binds no parameters, so none of the prm
    ''' names above are needed to run it.
    ''' </summary>
    Public Const itmITEM_NM As String = "ITEM_NM"
    Public Const itmLASTUPDUSER_CD As String = "LASTUPDUSER_CD"
    Public Const itmLASTUPD_DT As String = "LASTUPD_DT"

    ''' <summary>
    ''' MEN040F030:退院時診断名の優先表示項目(Mtm_Disease_Div_Dsp_Itm)の取得SQL
    ''' </summary>
    Public Const sqlMTM_DISEASE_DIV_DSP_ITM As String = _
" SELECT ITEM_CD, ITEM_NM " _
& "FROM MTM_DISEASE_DIV_DSP_ITM " _
& "ORDER BY ITEM_CD"

End Class
