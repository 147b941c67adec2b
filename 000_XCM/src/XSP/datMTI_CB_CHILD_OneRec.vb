Namespace XSP

    ''' <summary>
    ''' （説明）MTI_CB_CHILD の１レコード
    ''' </summary>
    ''' <remarks>列と同名の Public フィールド。NULL は既定値 (文字列 Nothing、数値 0、日付 Date.MinValue) のまま</remarks>
    Public Class datMTI_CB_CHILD_OneRec

#Region "MTI_CB_CHILD の列"
        Public PATIENT_NO As String = Nothing
        Public HSP_HISTORY_NO As Integer = 0
        Public CH_NO As Integer = 0
        Public CB_SERIAL_NO As Integer = 0
        ''' <summary>
        ''' APGARSCORE_1MIN and APGARSCORE_5MIN are Strings, so whatever they hold is text and is
        ''' not parsed here.
        ''' </summary>
        Public APGARSCORE_1MIN As String = Nothing
        Public APGARSCORE_5MIN As String = Nothing
        Public CB_PTN1 As String = Nothing
        Public CB_PTN2 As String = Nothing
        Public CB_PTN3 As String = Nothing
        Public CB_PTN4 As String = Nothing
        Public CHD_BLOODTYPE_CD As String = Nothing
        ''' <summary>
        ''' CHD_CB_CHK1 to CHD_CB_CHK5 are Integers, as are DEFORMITY, IMMATURE and STILLBIRTH. Each
        ''' of them reads 0 both when the column holds 0 and when it is NULL.
        ''' </summary>
        Public CHD_CB_CHK1 As Integer = 0
        Public CHD_CB_CHK2 As Integer = 0
        Public CHD_CB_CHK3 As Integer = 0
        Public CHD_CB_CHK4 As Integer = 0
        Public CHD_CB_CHK5 As Integer = 0
        Public CHD_CB_DT As Date = Nothing
        ''' <summary>
        ''' CHD_CB_TIME is held as a String, apart from the date in CHD_CB_DT; nothing in this class
        ''' combines the two.
        ''' </summary>
        Public CHD_CB_TIME As String = Nothing
        Public CHD_PATIENT_NO As String = Nothing
        Public CHD_REMARKS As String = Nothing
        Public CHD_RH_CD As String = Nothing
        Public DEFORMITY As Integer = 0
        Public GENDER_CD As String = Nothing
        Public IMMATURE As Integer = 0
        Public LASTUPDUSER_CD As String = Nothing
        Public LASTUPD_DT As Date = Nothing
        Public NEWBORN_NO As String = Nothing
        ''' <summary>
        ''' NEWBORN_STATURE and NEWBORN_WEIGHT are nullable, so a missing measurement has no value
        ''' instead of 0. They are the only numeric fields in this record that can tell NULL from
        ''' zero.
        ''' </summary>
        Public NEWBORN_STATURE As Double? = Nothing
        Public NEWBORN_WEIGHT As Integer? = Nothing
        Public STILLBIRTH As Integer = 0
#End Region

    End Class

End Namespace
