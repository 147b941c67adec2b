Partial Public Class MEN000F010

#Region "プロパティ項目_貸出物"

    ''' <summary>
    ''' 貸出物マスタ１件を取得します。（既定のプロパティ：Me(eLendItem1) の形で使用）
    ''' </summary>
    ''' <param name="key">貸出物</param>
    ''' <returns>貸出物マスタ（マスタに無い場合はNothing）</returns>
    ''' <remarks>LendItemMst(key) と同じ内容を返す。</remarks>
    Default Public ReadOnly Property Item(ByVal key As XCM.clsConst.Enum_Lenditem) As XSP.datMTM_LENDITEM
        Get
            Return LendItemMst(key)
        End Get
    End Property

#End Region

End Class
