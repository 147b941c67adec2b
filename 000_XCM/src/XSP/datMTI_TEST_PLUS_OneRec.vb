Namespace XSP

    ''' <summary>
    ''' （説明）MTI_TEST の１レコードとマスタの名称
    ''' </summary>
    ''' <remarks>MTI_TEST の列は datMTI_TEST_OneRec から。名称も同名の Public フィールドで、NULL は既定値のまま</remarks>
    Public Class datMTI_TEST_PLUS_OneRec
        Inherits datMTI_TEST_OneRec

#Region "マスタ名称など"
        Public TEST_DIV_DSPORDER As Integer? = Nothing
        Public TEST_DIV_FIXED_CD As String = Nothing
        Public TEST_DIV_NM As String = Nothing
        Public TEST_DIV_RNM As String = Nothing
#End Region

    End Class

End Namespace
