Namespace XSP

    ''' <summary>
    ''' （説明）MTI_DOCTOR の１レコード
    ''' </summary>
    ''' <remarks>列と同名の Public フィールド。NULL は既定値 (文字列 Nothing、数値 0、日付 Date.MinValue) のまま</remarks>
    Public Class datMTI_DOCTOR_OneRec

#Region "MTI_DOCTOR の列"
        ''' <summary>
        ''' The first three fields follow the same order as datMTI_LENDITM_KeyRec, and
        ''' DOCTOR_SERIAL_NO comes after them.
        ''' </summary>
        Public PATIENT_NO As String = Nothing
        Public HSP_HISTORY_NO As Integer = 0
        Public CH_NO As Integer = 0
        Public DOCTOR_SERIAL_NO As Integer = 0
        ''' <summary>
        ''' An unset ATTEND_END_DT is Date.MinValue, which sorts before any real ATTEND_START_DT. A
        ''' check such as "end before start" is therefore true for a record that has no end date.
        ''' </summary>
        Public ATTEND_END_DT As Date = Nothing
        Public ATTEND_START_DT As Date = Nothing
        Public DOCTOR_CD As String = Nothing
        Public DOCTOR_DIV As String = Nothing
        Public LASTUPDUSER_CD As String = Nothing
        Public LASTUPD_DT As Date = Nothing
        Public MAIN_DOCTOR_FLG As Integer = 0
#End Region

    End Class

End Namespace
