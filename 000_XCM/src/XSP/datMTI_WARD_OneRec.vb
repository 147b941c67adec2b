Namespace XSP

    ''' <summary>
    ''' （説明）MTI_WARD の１レコード
    ''' </summary>
    ''' <remarks>列と同名の Public フィールド。NULL は既定値 (文字列 Nothing、数値 0、日付 Date.MinValue) のまま</remarks>
    Public Class datMTI_WARD_OneRec

#Region "MTI_WARD の列"
        ''' <summary>
        ''' delHsp first reads an admission's ward rows to count its ward moves, and that count sets
        ''' how many DPC entries it deletes. It then removes the ward rows by patient and history
        ''' number.
        ''' </summary>
        Public PATIENT_NO As String = Nothing
        Public HSP_HISTORY_NO As Integer = 0
        Public CH_NO As Integer = 0
        Public WARD_SERIAL_NO As Integer = 0
        Public LASTUPDUSER_CD As String = Nothing
        Public LASTUPD_DT As Date = Nothing
        Public MAIN_WARD_FLG As Integer = 0
        Public WARD_CD As String = Nothing
        Public WARD_DAYS As Integer = 0
        Public WARD_END_DT As Date = Nothing
        Public WARD_START_DT As Date = Nothing
#End Region

    End Class

End Namespace
