Namespace XSP

    ''' <summary>
    ''' （説明）入退院歴情報 (MTI_HSP) の１レコードとマスタの名称
    ''' </summary>
    ''' <remarks>MTI_HSP の列は datMTI_HSP_OneRec から。名称も同名の Public フィールドで、NULL は既定値のまま</remarks>
    Public Class datMTI_HSP_PLUS_OneRec
        Inherits datMTI_HSP_OneRec

#Region "マスタ名称など"
        ''' <summary>
        ''' Each _NM/_RNM pair holds a name and a second name for an inherited code. DEPT_NM and
        ''' DEPT_RNM belong to DEPT_CD, and WARD_NM and WARD_RNM belong to WARD_CD.
        ''' </summary>
        Public DEPT_NM As String = Nothing
        Public DEPT_RNM As String = Nothing
        Public WARD_NM As String = Nothing
        Public WARD_RNM As String = Nothing
        Public DOCTOR_NM As String = Nothing
        Public HSP_CNL_NM As String = Nothing
        Public HSP_CNL_RNM As String = Nothing
        ''' <summary>
        ''' Each *_FIXED_CD field sits beside the names of the same code. It is separate text from
        ''' that code and is not filled from it here.
        ''' </summary>
        Public HSP_CNL_FIXED_CD As String = Nothing
        Public OUT_HSP_CNL_NM As String = Nothing
        Public OUT_HSP_CNL_RNM As String = Nothing
        Public OUT_HSP_CNL_FIXED_CD As String = Nothing
        Public OUT_HSP_OUTCOME_NM As String = Nothing
        Public OUT_HSP_OUTCOME_RNM As String = Nothing
        Public OUT_HSP_OUTCOME_FIXED_CD As String = Nothing
        ''' <summary>
        ''' These names belong to the inherited *_CHK string fields of the same prefix.
        ''' </summary>
        Public CHANGE_DEPT_CHK_NM As String = Nothing
        Public HOLD_DEPT_CHK_NM As String = Nothing
        Public CLINICAL_TRIAL_CHK_NM As String = Nothing
        Public HSP_INFECTION_CHK_NM As String = Nothing
        Public TAKE_AMBULANCE_CHK_NM As String = Nothing
        Public PLAN_EMERGENCY_NM As String = Nothing
        Public HSP_AIM_NM As String = Nothing
        Public HSP_FORM_NM As String = Nothing
        Public LAST_SELF_OTHER_HSP_DIV_NM As String = Nothing
#End Region

        ''' <summary>複製を返す</summary>
        Public Function Copy() As datMTI_HSP_PLUS_OneRec
            ' MemberwiseClone copies every field, including the inherited MTI_HSP columns. All
            ' fields are Strings, numbers or Dates, so changing a field of the copy never changes
            ' the original.
            Return DirectCast(Me.MemberwiseClone(), datMTI_HSP_PLUS_OneRec)
        End Function

    End Class

End Namespace
