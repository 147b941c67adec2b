Namespace XSP

    ''' <summary>
    ''' （説明）MTI_DPC の１レコードと診療科の名称
    ''' </summary>
    Public Class datMTI_DPC_DPCINFO_PLUS
        Inherits datMTI_DPC_DPCINFO

#Region "マスタ名称など"
        ''' <summary>
        ''' DEPT_RNM is a name for the inherited DEPT_CD. It stays Nothing until something sets it.
        ''' </summary>
        Public DEPT_RNM As String = Nothing
#End Region

    End Class

End Namespace
