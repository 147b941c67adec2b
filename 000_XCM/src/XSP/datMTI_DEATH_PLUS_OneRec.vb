Namespace XSP

    ''' <summary>
    ''' （説明）死亡情報 (MTI_DEATH) の１レコードとマスタの名称
    ''' </summary>
    ''' <remarks>列と同名の Public フィールド。NULL は既定値 (文字列 Nothing、数値 0、日付 Date.MinValue) のまま</remarks>
    Public Class datMTI_DEATH_PLUS_OneRec

#Region "MTI_DEATH の列"
        ''' <summary>
        ''' Of the PATIENT_NO, HSP_HISTORY_NO and CH_NO fields that lead the other records here,
        ''' only PATIENT_NO is present.
        ''' </summary>
        Public PATIENT_NO As String = Nothing
        Public AFTER_OPE_DEATH_DIV As String = Nothing
        Public AUTOPSY_CHK As String = Nothing
        Public AUTOPSY_NO As String = Nothing
        ''' <summary>
        ''' DEATH_AGE, DEATH_MONTH_AGE and DEATH_DAY_AGE are separate Integers stored as given;
        ''' nothing in this class works them out from DEATH_DT.
        ''' </summary>
        Public DEATH_AGE As Integer = 0
        Public DEATH_DAY_AGE As Integer = 0
        Public DEATH_DIV As String = Nothing
        Public DEATH_DT As Date = Nothing
        Public DEATH_LCT_CD As String = Nothing
        Public DEATH_MONTH_AGE As Integer = 0
        Public DEATH_REMARKS As String = Nothing
        Public DEATH_TIME As String = Nothing
        Public LASTUPDUSER_CD As String = Nothing
        Public LASTUPD_DT As Date = Nothing
#End Region

#Region "マスタ名称など"
        Public DEATH_LCT_NM As String = Nothing
        Public DEATH_DIV_NM As String = Nothing
        Public DEATH_LCT_FIXED_CD As String = Nothing
#End Region

        ''' <summary>複製を返す</summary>
        Public Function Copy() As datMTI_DEATH_PLUS_OneRec
            ' This is a shallow MemberwiseClone copy of both the column fields and the name
            ' fields. Since it holds only Strings, Integers and Dates, edits to the copy leave the
            ' original unchanged.
            Return DirectCast(Me.MemberwiseClone(), datMTI_DEATH_PLUS_OneRec)
        End Function

    End Class

End Namespace
