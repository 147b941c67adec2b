Namespace XSP

    ''' <summary>
    ''' （説明）MTI_ASST1 の１レコード
    ''' </summary>
    ''' <remarks>列と同名の Public フィールド。NULL は既定値 (文字列 Nothing、数値 0、日付 Date.MinValue) のまま</remarks>
    Public Class datMTI_ASST1_OneRec

#Region "MTI_ASST1 の列"
        ''' <summary>
        ''' PATIENT_NO, HSP_HISTORY_NO and CH_NO lead each of the MTI_ASST1, MTI_ASST2, MTI_CARE,
        ''' MTI_CB, MTI_CB_SB, MTI_CB_CHILD and MTI_CH records here. Keep them first and keep their
        ''' names, since each field name is also the column name.
        ''' </summary>
        Public PATIENT_NO As String = Nothing
        ''' <summary>
        ''' HSP_HISTORY_NO and CH_NO are plain Integers. A record whose number was never set and one
        ''' whose column held 0 therefore look the same, and code that must tell them apart cannot
        ''' do it from these fields.
        ''' </summary>
        Public HSP_HISTORY_NO As Integer = 0
        Public CH_NO As Integer = 0
        ''' <summary>
        ''' ASST_ITM001 through ASST_ITM132 are 132 String fields with a three-digit, zero-padded
        ''' suffix, so name order and number order agree. For example, ASST_ITM009 sorts before
        ''' ASST_ITM010, unlike the unpadded COMBO1, COMBO10, COMBO2 order in datMTI_ASST2_OneRec.
        ''' An item left NULL stays Nothing, not an empty string, so test with String.IsNullOrEmpty
        ''' where both count as blank.
        ''' </summary>
        Public ASST_ITM001 As String = Nothing
        Public ASST_ITM002 As String = Nothing
        Public ASST_ITM003 As String = Nothing
        Public ASST_ITM004 As String = Nothing
        Public ASST_ITM005 As String = Nothing
        Public ASST_ITM006 As String = Nothing
        Public ASST_ITM007 As String = Nothing
        Public ASST_ITM008 As String = Nothing
        Public ASST_ITM009 As String = Nothing
        Public ASST_ITM010 As String = Nothing
        Public ASST_ITM011 As String = Nothing
        Public ASST_ITM012 As String = Nothing
        Public ASST_ITM013 As String = Nothing
        Public ASST_ITM014 As String = Nothing
        Public ASST_ITM015 As String = Nothing
        Public ASST_ITM016 As String = Nothing
        Public ASST_ITM017 As String = Nothing
        Public ASST_ITM018 As String = Nothing
        Public ASST_ITM019 As String = Nothing
        Public ASST_ITM020 As String = Nothing
        Public ASST_ITM021 As String = Nothing
        Public ASST_ITM022 As String = Nothing
        Public ASST_ITM023 As String = Nothing
        Public ASST_ITM024 As String = Nothing
        Public ASST_ITM025 As String = Nothing
        Public ASST_ITM026 As String = Nothing
        Public ASST_ITM027 As String = Nothing
        Public ASST_ITM028 As String = Nothing
        Public ASST_ITM029 As String = Nothing
        Public ASST_ITM030 As String = Nothing
        Public ASST_ITM031 As String = Nothing
        Public ASST_ITM032 As String = Nothing
        Public ASST_ITM033 As String = Nothing
        Public ASST_ITM034 As String = Nothing
        Public ASST_ITM035 As String = Nothing
        Public ASST_ITM036 As String = Nothing
        Public ASST_ITM037 As String = Nothing
        Public ASST_ITM038 As String = Nothing
        Public ASST_ITM039 As String = Nothing
        Public ASST_ITM040 As String = Nothing
        Public ASST_ITM041 As String = Nothing
        Public ASST_ITM042 As String = Nothing
        Public ASST_ITM043 As String = Nothing
        Public ASST_ITM044 As String = Nothing
        Public ASST_ITM045 As String = Nothing
        Public ASST_ITM046 As String = Nothing
        Public ASST_ITM047 As String = Nothing
        Public ASST_ITM048 As String = Nothing
        Public ASST_ITM049 As String = Nothing
        Public ASST_ITM050 As String = Nothing
        Public ASST_ITM051 As String = Nothing
        Public ASST_ITM052 As String = Nothing
        Public ASST_ITM053 As String = Nothing
        Public ASST_ITM054 As String = Nothing
        Public ASST_ITM055 As String = Nothing
        Public ASST_ITM056 As String = Nothing
        Public ASST_ITM057 As String = Nothing
        Public ASST_ITM058 As String = Nothing
        Public ASST_ITM059 As String = Nothing
        Public ASST_ITM060 As String = Nothing
        Public ASST_ITM061 As String = Nothing
        Public ASST_ITM062 As String = Nothing
        Public ASST_ITM063 As String = Nothing
        Public ASST_ITM064 As String = Nothing
        Public ASST_ITM065 As String = Nothing
        Public ASST_ITM066 As String = Nothing
        Public ASST_ITM067 As String = Nothing
        Public ASST_ITM068 As String = Nothing
        Public ASST_ITM069 As String = Nothing
        Public ASST_ITM070 As String = Nothing
        Public ASST_ITM071 As String = Nothing
        Public ASST_ITM072 As String = Nothing
        Public ASST_ITM073 As String = Nothing
        Public ASST_ITM074 As String = Nothing
        Public ASST_ITM075 As String = Nothing
        Public ASST_ITM076 As String = Nothing
        Public ASST_ITM077 As String = Nothing
        Public ASST_ITM078 As String = Nothing
        Public ASST_ITM079 As String = Nothing
        Public ASST_ITM080 As String = Nothing
        Public ASST_ITM081 As String = Nothing
        Public ASST_ITM082 As String = Nothing
        Public ASST_ITM083 As String = Nothing
        Public ASST_ITM084 As String = Nothing
        Public ASST_ITM085 As String = Nothing
        Public ASST_ITM086 As String = Nothing
        Public ASST_ITM087 As String = Nothing
        Public ASST_ITM088 As String = Nothing
        Public ASST_ITM089 As String = Nothing
        Public ASST_ITM090 As String = Nothing
        Public ASST_ITM091 As String = Nothing
        Public ASST_ITM092 As String = Nothing
        Public ASST_ITM093 As String = Nothing
        Public ASST_ITM094 As String = Nothing
        Public ASST_ITM095 As String = Nothing
        Public ASST_ITM096 As String = Nothing
        Public ASST_ITM097 As String = Nothing
        Public ASST_ITM098 As String = Nothing
        Public ASST_ITM099 As String = Nothing
        ''' <summary>
        ''' From ASST_ITM100 on, the suffix uses all three digits. A new item after ASST_ITM132
        ''' would be ASST_ITM133, keeping the same width so that it still sorts after the existing
        ''' items.
        ''' </summary>
        Public ASST_ITM100 As String = Nothing
        Public ASST_ITM101 As String = Nothing
        Public ASST_ITM102 As String = Nothing
        Public ASST_ITM103 As String = Nothing
        Public ASST_ITM104 As String = Nothing
        Public ASST_ITM105 As String = Nothing
        Public ASST_ITM106 As String = Nothing
        Public ASST_ITM107 As String = Nothing
        Public ASST_ITM108 As String = Nothing
        Public ASST_ITM109 As String = Nothing
        Public ASST_ITM110 As String = Nothing
        Public ASST_ITM111 As String = Nothing
        Public ASST_ITM112 As String = Nothing
        Public ASST_ITM113 As String = Nothing
        Public ASST_ITM114 As String = Nothing
        Public ASST_ITM115 As String = Nothing
        Public ASST_ITM116 As String = Nothing
        Public ASST_ITM117 As String = Nothing
        Public ASST_ITM118 As String = Nothing
        Public ASST_ITM119 As String = Nothing
        Public ASST_ITM120 As String = Nothing
        Public ASST_ITM121 As String = Nothing
        Public ASST_ITM122 As String = Nothing
        Public ASST_ITM123 As String = Nothing
        Public ASST_ITM124 As String = Nothing
        Public ASST_ITM125 As String = Nothing
        Public ASST_ITM126 As String = Nothing
        Public ASST_ITM127 As String = Nothing
        Public ASST_ITM128 As String = Nothing
        Public ASST_ITM129 As String = Nothing
        Public ASST_ITM130 As String = Nothing
        Public ASST_ITM131 As String = Nothing
        ''' <summary>
        ''' ASST_ITM132 is the last numbered item. LASTUPDUSER_CD and LASTUPD_DT follow it outside
        ''' the numbered run.
        ''' </summary>
        Public ASST_ITM132 As String = Nothing
        Public LASTUPDUSER_CD As String = Nothing
        ''' <summary>
        ''' LASTUPD_DT is a non-nullable Date, so = Nothing stores Date.MinValue, not an empty
        ''' value. Detect an unset date by comparing with Date.MinValue or with = Nothing, because
        ''' IsNothing on a Date boxes it and returns False even then.
        ''' </summary>
        Public LASTUPD_DT As Date = Nothing
#End Region

        ''' <summary>複製を返す</summary>
        Public Function Copy() As datMTI_ASST1_OneRec
            ' MemberwiseClone returns Object, hence the DirectCast. It makes a shallow copy, but
            ' every field here is either a String, which cannot be changed in place, or a value
            ' type. Assigning any field on the copy therefore leaves the original untouched; a
            ' field of a mutable reference type would instead be shared by both.
            Return DirectCast(Me.MemberwiseClone(), datMTI_ASST1_OneRec)
        End Function

    End Class

End Namespace
