Namespace XSP

    ''' <summary>
    ''' （説明）MTI_DPC の１レコード
    ''' </summary>
    ''' <remarks>列と同名の Public フィールド。NULL は既定値 (文字列 Nothing、数値 0、日付 Date.MinValue) のまま</remarks>
    Public Class datMTI_DPC_DPCINFO

#Region "MTI_DPC の列"
        ''' <summary>
        ''' This record carries only PATIENT_NO and HSP_HISTORY_NO as leading fields. Unlike most
        ''' records here it has no CH_NO, which matches the two leading fields of datMTI_HSP_OneRec.
        ''' </summary>
        Public PATIENT_NO As String = Nothing
        Public HSP_HISTORY_NO As Integer = 0
        ''' <summary>
        ''' datMTI_DPC_DPCINFO_PLUS inherits this code and adds DEPT_RNM as its name.
        ''' </summary>
        Public DEPT_CD As String = Nothing
        ''' <summary>
        ''' DPC_001 to DPC_100 are 100 separate String fields, not an array. Reaching one by item
        ''' number therefore needs a Select Case or reflection on the field name. The name is "DPC_"
        ''' plus the number padded to three digits. For example, 7.ToString("000") gives "DPC_007",
        ''' and 100 gives "DPC_100". A number outside 1 to 100 has no field, and a number above 999
        ''' would pad to more than three digits.
        ''' </summary>
        Public DPC_001 As String = Nothing
        Public DPC_002 As String = Nothing
        Public DPC_003 As String = Nothing
        Public DPC_004 As String = Nothing
        Public DPC_005 As String = Nothing
        Public DPC_006 As String = Nothing
        Public DPC_007 As String = Nothing
        Public DPC_008 As String = Nothing
        Public DPC_009 As String = Nothing
        Public DPC_010 As String = Nothing
        Public DPC_011 As String = Nothing
        Public DPC_012 As String = Nothing
        Public DPC_013 As String = Nothing
        Public DPC_014 As String = Nothing
        Public DPC_015 As String = Nothing
        Public DPC_016 As String = Nothing
        Public DPC_017 As String = Nothing
        Public DPC_018 As String = Nothing
        Public DPC_019 As String = Nothing
        Public DPC_020 As String = Nothing
        Public DPC_021 As String = Nothing
        Public DPC_022 As String = Nothing
        Public DPC_023 As String = Nothing
        Public DPC_024 As String = Nothing
        Public DPC_025 As String = Nothing
        Public DPC_026 As String = Nothing
        Public DPC_027 As String = Nothing
        Public DPC_028 As String = Nothing
        Public DPC_029 As String = Nothing
        Public DPC_030 As String = Nothing
        Public DPC_031 As String = Nothing
        Public DPC_032 As String = Nothing
        Public DPC_033 As String = Nothing
        Public DPC_034 As String = Nothing
        Public DPC_035 As String = Nothing
        Public DPC_036 As String = Nothing
        Public DPC_037 As String = Nothing
        Public DPC_038 As String = Nothing
        Public DPC_039 As String = Nothing
        Public DPC_040 As String = Nothing
        Public DPC_041 As String = Nothing
        Public DPC_042 As String = Nothing
        Public DPC_043 As String = Nothing
        Public DPC_044 As String = Nothing
        Public DPC_045 As String = Nothing
        Public DPC_046 As String = Nothing
        Public DPC_047 As String = Nothing
        Public DPC_048 As String = Nothing
        Public DPC_049 As String = Nothing
        ''' <summary>
        ''' Every DPC_nnn field starts as Nothing, so a caller cannot tell an item that was never
        ''' filled from one read as NULL. Code that joins or compares these values should treat
        ''' Nothing and the empty string the same way only on purpose.
        ''' </summary>
        Public DPC_050 As String = Nothing
        Public DPC_051 As String = Nothing
        Public DPC_052 As String = Nothing
        Public DPC_053 As String = Nothing
        Public DPC_054 As String = Nothing
        Public DPC_055 As String = Nothing
        Public DPC_056 As String = Nothing
        Public DPC_057 As String = Nothing
        Public DPC_058 As String = Nothing
        Public DPC_059 As String = Nothing
        Public DPC_060 As String = Nothing
        Public DPC_061 As String = Nothing
        Public DPC_062 As String = Nothing
        Public DPC_063 As String = Nothing
        Public DPC_064 As String = Nothing
        Public DPC_065 As String = Nothing
        Public DPC_066 As String = Nothing
        Public DPC_067 As String = Nothing
        Public DPC_068 As String = Nothing
        Public DPC_069 As String = Nothing
        Public DPC_070 As String = Nothing
        Public DPC_071 As String = Nothing
        Public DPC_072 As String = Nothing
        Public DPC_073 As String = Nothing
        Public DPC_074 As String = Nothing
        Public DPC_075 As String = Nothing
        Public DPC_076 As String = Nothing
        Public DPC_077 As String = Nothing
        Public DPC_078 As String = Nothing
        Public DPC_079 As String = Nothing
        Public DPC_080 As String = Nothing
        Public DPC_081 As String = Nothing
        Public DPC_082 As String = Nothing
        Public DPC_083 As String = Nothing
        Public DPC_084 As String = Nothing
        Public DPC_085 As String = Nothing
        Public DPC_086 As String = Nothing
        Public DPC_087 As String = Nothing
        Public DPC_088 As String = Nothing
        Public DPC_089 As String = Nothing
        Public DPC_090 As String = Nothing
        Public DPC_091 As String = Nothing
        Public DPC_092 As String = Nothing
        Public DPC_093 As String = Nothing
        Public DPC_094 As String = Nothing
        Public DPC_095 As String = Nothing
        Public DPC_096 As String = Nothing
        Public DPC_097 As String = Nothing
        Public DPC_098 As String = Nothing
        Public DPC_099 As String = Nothing
        ''' <summary>
        ''' DPC_100 is the last numbered field. A loop over item numbers that goes past 100 finds no
        ''' matching field on this class.
        ''' </summary>
        Public DPC_100 As String = Nothing
        ''' <summary>
        ''' HSP_DT and OUT_HSP_DT start as Date.MinValue when unset. Subtracting HSP_DT from a real
        ''' OUT_HSP_DT would then give a span of thousands of years instead of a stay length, so
        ''' both must be checked against Date.MinValue first.
        ''' </summary>
        Public HSP_DT As Date = Nothing
        ''' <summary>
        ''' LASTUPDUSER_CD and LASTUPD_DT appear in every table record class here. Only the key and
        ''' item classes lack them.
        ''' </summary>
        Public LASTUPDUSER_CD As String = Nothing
        Public LASTUPD_DT As Date = Nothing
        ''' <summary>
        ''' MODEL_YEAR is held as a String, so any numeric comparison or arithmetic on it needs an
        ''' explicit conversion first.
        ''' </summary>
        Public MODEL_YEAR As String = Nothing
        Public OUT_HSP_DT As Date = Nothing
#End Region

    End Class

End Namespace
