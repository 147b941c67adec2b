Partial Public Class MEN000F010

#Region "操作モード"

    ''' <summary>
    ''' 医療費の入力方式（環境マスタ MEN_EDIT_HOSP_FLAG の値）
    ''' </summary>
    Public Enum Enum_EditHspFlag
        ''' <summary>入院：医療費合計を直接入力</summary>
        eExamine = 1
        ''' <summary>入院：明細から入力</summary>
        eHspDetail = 2
        ''' <summary>科歴：医療費合計を直接入力</summary>
        eChArgeDetail = 3
        ''' <summary>科歴：明細から入力</summary>
        eMedCostDetail = 4
    End Enum

#End Region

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
