Namespace XSP

    ''' <summary>
    ''' （説明）患者・入退院・科歴の１貸出物の管理状況
    ''' </summary>
    ''' <remarks>貸出物マスタ (MTM_LENDITEM) の１件と、その単位のキーで読んだ貸出品目 (MTI_LENDITM) の状況</remarks>
    Public Class datLENDITM_INFO
        ''' <summary>貸出物コード</summary>
        Public LENDITEM_CD As String = Nothing
        ''' <summary>貸出物名称</summary>
        Public LENDITEM_NM As String = Nothing
        ''' <summary>貸出物略称</summary>
        Public LENDITEM_RNM As String = Nothing
        ''' <summary>単位コード (000:診療科, 001:入院, 002:患者)</summary>
        Public UNIT_CD As String = Nothing
        ''' <summary>管理状況コード</summary>
        Public MNGSTATUS_CD As String = Nothing
        ''' <summary>管理状況名称</summary>
        Public MNGSTATUS_NM As String = Nothing
        ''' <summary>管理状況の固定コード１</summary>
        Public FIXED_CD1 As String = Nothing
        ''' <summary>受領日 (yyyy/MM/dd、無ければ Nothing)</summary>
        Public RECEIPT_DT As String = Nothing
    End Class

End Namespace
