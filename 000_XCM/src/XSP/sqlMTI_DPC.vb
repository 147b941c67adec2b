Namespace XSP

    ''' <summary>
    ''' （説明）ＤＰＣ情報 (MTI_DPC) の SQL
    ''' </summary>
    Public Class sqlMTI_DPC

        ''' <summary>ＤＰＣの入力項目の取得 (画面ごとの項目の組。MTM_DPC_ITM.SQL_NO)</summary>
        Public Enum Enum_SqlNo
            ''' <summary>MEN130F010 の項目</summary>
            DPCITEM_INFO = 1
            ''' <summary>MEN130F020 の項目</summary>
            getDPCItemInfo = 2
            ''' <summary>MEN130F030 の項目</summary>
            getDPCItemInfo601 = 3
            ''' <summary>MEN130F040 の項目</summary>
            MTI_DPC_SEL004 = 4
            ''' <summary>MEN130F050 の項目</summary>
            No5 = 5
        End Enum

        ''' <summary>入力項目 (項目番号順)</summary>
        Public Const sqlSelDpcItm As String = _
            "SELECT S_ITM_CD, CONTENT, INPUT_FLG FROM MTM_DPC_ITM WHERE SQL_NO = @SQL_NO ORDER BY S_ITM_CD"

        ''' <summary>１件のキー (患者番号・入院日・診療科・様式年)</summary>
        Public Const sqlWhereKey As String = _
            " WHERE PATIENT_NO = @PATIENT_NO AND HSP_DT = @HSP_DT AND DEPT_CD = @DEPT_CD AND MODEL_YEAR = @MODEL_YEAR"

        ''' <summary>患者の様式年の一覧と診療科の名称</summary>
        Public Const sqlSelDpcPlus As String = _
            "SELECT A.*, B.DEPT_RNM FROM MTI_DPC AS A LEFT JOIN MTM_DEPT AS B ON A.DEPT_CD = B.DEPT_CD" & _
            " WHERE A.PATIENT_NO = @PATIENT_NO AND A.MODEL_YEAR = @MODEL_YEAR" & _
            " ORDER BY A.HSP_DT, A.DEPT_CD, A.MODEL_YEAR"

        ''' <summary>入退院と様式年 (キー) を付け替える (ＤＰＣの値はそのまま)</summary>
        Public Const sqlUpdDpcKey As String = _
            "UPDATE MTI_DPC SET PATIENT_NO = @NEW_PATIENT_NO, HSP_HISTORY_NO = @NEW_HSP_HISTORY_NO, HSP_DT = @NEW_HSP_DT" & _
            ", OUT_HSP_DT = @NEW_OUT_HSP_DT, DEPT_CD = @NEW_DEPT_CD, MODEL_YEAR = @NEW_MODEL_YEAR" & _
            ", LASTUPDUSER_CD = @LASTUPDUSER_CD, LASTUPD_DT = @LASTUPD_DT" & sqlWhereKey

    End Class

End Namespace
