Partial Public Class MEN080F010

#Region "プロパティ"

    ''' <summary>
    ''' 補足項目１の値を項目コード（MTI_ASST1 の列名）で取得・設定します。（既定のプロパティ：Me(ITEM_CD)）
    ''' </summary>
    ''' <param name="pItemCd">項目コード</param>
    ''' <value>設定する値</value>
    ''' <returns>項目の値（該当する項目が無い場合はNothing）</returns>
    Default Public Overloads Property Item(ByVal pItemCd As String) As Object
        Get
            Dim fld As Reflection.FieldInfo = GetType(XSP.datMTI_ASST1_OneRec).GetField(pItemCd, _
                Reflection.BindingFlags.Public Or Reflection.BindingFlags.Instance Or Reflection.BindingFlags.IgnoreCase)
            If fld Is Nothing OrElse Me._asst1 Is Nothing Then Return Nothing
            Return fld.GetValue(Me._asst1)
        End Get
        Set(ByVal value As Object)
            Dim fld As Reflection.FieldInfo = GetType(XSP.datMTI_ASST1_OneRec).GetField(pItemCd, _
                Reflection.BindingFlags.Public Or Reflection.BindingFlags.Instance Or Reflection.BindingFlags.IgnoreCase)
            If fld Is Nothing OrElse Me._asst1 Is Nothing Then Exit Property
            fld.SetValue(Me._asst1, If(value Is Nothing, Nothing, Convert.ChangeType(value, fld.FieldType)))
        End Set
    End Property

#End Region

End Class
