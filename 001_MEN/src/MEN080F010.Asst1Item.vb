Partial Public Class MEN080F010

#Region "プロパティ"

    ''' <summary>
    ''' 補足項目１の値を項目コードで取得・設定します。（既定のプロパティ：Me(ITEM_CD)）
    ''' </summary>
    ''' <param name="pItemCd">項目コード（"001"～"132"：MTI_ASST1 の列 ASST_ITM001～ASST_ITM132）</param>
    ''' <value>設定する値</value>
    ''' <returns>項目の値</returns>
    Default Public Overloads Property Item(ByVal pItemCd As String) As Object
        Get
            ' The code is joined to "ASST_ITM" to find a public field of that name on _asst1 by
            ' reflection, so "005" reads ASST_ITM005. A code with no matching field makes GetField
            ' return Nothing, and the call then throws.
            Return GetType(XSP.datMTI_ASST1_OneRec).GetField("ASST_ITM" & pItemCd).GetValue(Me._asst1)
        End Get
        Set(ByVal value As Object)
            ' The same field is written with the value's string form, so the -1 written for a
            ' ticked checkbox is stored as "-1".
            GetType(XSP.datMTI_ASST1_OneRec).GetField("ASST_ITM" & pItemCd).SetValue(Me._asst1, CStr(value))
        End Set
    End Property

#End Region

End Class
