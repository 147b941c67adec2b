Namespace XSP

    ''' <summary>
    ''' （説明）科歴情報 (MTI_CH) の SQL
    ''' </summary>
    Public Class sqlMTI_CH

        ''' <summary>科歴のフラグ (入院時・退院時・主科)</summary>
        Public Enum Enum_Flg
            ''' <summary>入院時 (HSP_FLG)</summary>
            Hsp = 1
            ''' <summary>退院時 (OUT_HSP_FLG)</summary>
            OutHsp = 2
            ''' <summary>主科 (MAIN_DPM_FLG)</summary>
            MainDpm = 3
            ''' <summary>入院時 (HSP_FLG)</summary>
            eHsp = Hsp
            ''' <summary>入院時 (HSP_FLG)</summary>
            ENum_HSP = Hsp
            ''' <summary>退院時 (OUT_HSP_FLG)</summary>
            eOutHsp = OutHsp
            ''' <summary>退院時 (OUT_HSP_FLG)</summary>
            ENum_HSPOUT = OutHsp
            ''' <summary>主科 (MAIN_DPM_FLG)</summary>
            ENum_DPM = MainDpm
            ''' <summary>ＤＰＣの主科 (MAIN_DPM_FLG)</summary>
            eDpcFlg = MainDpm
        End Enum

        ''' <summary>科歴とマスタの名称、入院科・退院科・主科の表示 (WHERE 句は呼出側で付ける。パラメータは clsCom.flgDspParams)</summary>
        Public Shared ReadOnly sqlSelChPlus As String = _
            "SELECT A.*" & _
            ", B.DEPT_NM, B.DEPT_RNM, C.WARD_NM, C.WARD_RNM, G.STAFF_NM AS DOCTOR_NM" & _
            ", D.HSP_CNL_NM AS START_CNL_NM, D.HSP_CNL_RNM AS START_CNL_RNM, D.FIXED_CD AS START_CNL_FIXED_CD, D.FIXED_CD3 AS START_CNL_FIXED_CD3" & _
            ", E.OUT_HSP_CNL_NM AS END_CNL_NM, E.OUT_HSP_CNL_RNM AS END_CNL_RNM, E.FIXED_CD AS END_CNL_FIXED_CD, E.FIXED_CD3 AS END_CNL_FIXED_CD3" & _
            ", F.OUT_HSP_OUTCOME_NM AS END_OUTCOME_NM, F.OUT_HSP_OUTCOME_RNM AS END_OUTCOME_RNM" & _
            ", F.FIXED_CD AS END_OUTCOME_FIXED_CD" & _
            ", L.CHK_NM AS TAKE_AMBULANCE_CHK_NM, M.PLAN_EMERGENCY_NM" & _
            ", R.REG_STATUS_NM, R.REG_STATUS_RNM, R.FIXED_CD1 AS REG_STATUS_FIXED_CD1" & _
            clsCom.sqlFlgDsp("A", "HSP_FLG", "OUT_HSP_FLG", "MAIN_DPM_FLG") & _
            " FROM MTI_CH AS A" & _
            " LEFT JOIN MTM_DEPT AS B ON A.DEPT_CD = B.DEPT_CD" & _
            " LEFT JOIN MTM_WARD AS C ON A.WARD_CD = C.WARD_CD" & _
            " LEFT JOIN MTM_HSP_CNL AS D ON A.START_CNL_CD = D.HSP_CNL_CD" & _
            " LEFT JOIN MTM_OUT_HSP_CNL AS E ON A.END_CNL_CD = E.OUT_HSP_CNL_CD" & _
            " LEFT JOIN MTM_OUT_HSP_OUTCOME AS F ON A.END_OUTCOME_CD = F.OUT_HSP_OUTCOME_CD" & _
            " LEFT JOIN XTM_STAFF AS G ON A.DOCTOR_CD = G.STAFF_CD" & _
            " LEFT JOIN XTM_CHK AS L ON A.TAKE_AMBULANCE_CHK = L.CHK_CD" & _
            " LEFT JOIN MTM_PLAN_EMERGENCY AS M ON A.PLAN_EMERGENCY_CD = M.PLAN_EMERGENCY_CD" & _
            " LEFT JOIN MTM_REG_STATUS AS R ON A.REG_STATUS_CD = R.REG_STATUS_CD"

    End Class

End Namespace
