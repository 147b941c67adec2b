Namespace XSP

    ''' <summary>
    ''' （説明）手術の選択結果: 手術１件 (名称付き) とその手術医師
    ''' </summary>
    Public Class datMTI_OPE_Return

        ''' <summary>手術 (MTI_OPE とマスタの名称)</summary>
        Public OpePlusRec As datMTI_OPE_PLUS_OneRec = Nothing

        ''' <summary>手術医師 (datMTI_OPE_DOCTOR_OneRec のリスト)</summary>
        Public OpeDoctorArray As ArrayList = New ArrayList

    End Class

End Namespace
