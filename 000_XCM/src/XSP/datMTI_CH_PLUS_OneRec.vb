Namespace XSP

    ''' <summary>
    ''' （説明）科歴情報 (MTI_CH) の１レコードとマスタの名称
    ''' </summary>
    ''' <remarks>MTI_CH の列は datMTI_CH_OneRec から。名称も同名の Public フィールドで、NULL は既定値のまま</remarks>
    Public Class datMTI_CH_PLUS_OneRec
        Inherits datMTI_CH_OneRec

#Region "マスタ名称など"
        Public DEPT_NM As String = Nothing
        Public DEPT_RNM As String = Nothing
        Public WARD_NM As String = Nothing
        Public WARD_RNM As String = Nothing
        Public DOCTOR_NM As String = Nothing
        Public START_CNL_NM As String = Nothing
        Public START_CNL_RNM As String = Nothing
        Public START_CNL_FIXED_CD As String = Nothing
        Public START_CNL_FIXED_CD3 As String = Nothing
        Public END_CNL_NM As String = Nothing
        Public END_CNL_RNM As String = Nothing
        Public END_CNL_FIXED_CD As String = Nothing
        Public END_CNL_FIXED_CD3 As String = Nothing
        Public END_OUTCOME_NM As String = Nothing
        Public END_OUTCOME_RNM As String = Nothing
        Public END_OUTCOME_FIXED_CD As String = Nothing
        Public TAKE_AMBULANCE_CHK_NM As String = Nothing
        Public PLAN_EMERGENCY_NM As String = Nothing
        Public REG_STATUS_NM As String = Nothing
        Public REG_STATUS_RNM As String = Nothing
        Public REG_STATUS_FIXED_CD1 As String = Nothing
        ''' <summary>入院科・退院科・主科の表示 (画面が設定する)</summary>
        Public HSP_FLG_DSP As String = Nothing
        Public OUT_HSP_FLG_DSP As String = Nothing
        Public MAIN_DPM_FLG_DSP As String = Nothing
#End Region

        ''' <summary>複製を返す</summary>
        Public Function Copy() As datMTI_CH_PLUS_OneRec
            Return DirectCast(Me.MemberwiseClone(), datMTI_CH_PLUS_OneRec)
        End Function

    End Class

End Namespace
