''' <summary>
''' （説明）MEN 共通定数
''' </summary>
''' <remarks></remarks>
Public NotInheritable Class clsMENConst

#Region "列挙型"

    ''' <summary>
    ''' 病名区分の固定コード（MTM_DISEASE_DIV.FIXED_CD）
    ''' </summary>
    Public Enum Enum_DISEASE_FIXED_DIV
        ''' <summary>主病名</summary>
        eMainDisease = 1
    End Enum

#End Region

End Class
