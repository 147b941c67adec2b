Namespace XCM

    ''' <summary>
    ''' （説明）患者基本情報 (XTI_BASICINFO) の１レコードとマスタの名称
    ''' </summary>
    ''' <remarks>列と同名の Public フィールド。NULL は既定値 (文字列 Nothing、数値 0、日付 Date.MinValue) のまま</remarks>
    Public Class datXTI_BASICINFO_PLUS_OneRec

#Region "XTI_BASICINFO の列"
        ''' <summary>
        ''' The field names must stay equal to the column names, because the query fills fields by
        ''' name. Date fields set to Nothing hold Date.MinValue.
        ''' </summary>
        Public PATIENT_NO As String = Nothing
        Public BIRTH_DT As Date = Nothing
        Public FIRSTHSPVST_DT As Date = Nothing
        Public GENDER_CD As String = Nothing
        Public LASTDEPT_CD As String = Nothing
        Public LASTHSPVST_DT As Date = Nothing
        Public LASTLEFTHSP_DT As Date = Nothing
        Public LASTUPDUSER_CD As String = Nothing
        Public LASTUPD_DT As Date = Nothing
        Public PATIENT_KNM As String = Nothing
        Public PATIENT_NM As String = Nothing
        Public PREVIOUS1_KNM As String = Nothing
        Public PREVIOUS1_NM As String = Nothing
        Public PREVIOUS2_KNM As String = Nothing
        Public PREVIOUS2_NM As String = Nothing
#End Region

#Region "マスタ名称など"
        ''' <summary>
        ''' Comes from the LEFT JOIN with XTM_GENDER. It stays Nothing when the gender code has no
        ''' master row.
        ''' </summary>
        Public GENDER_NM As String = Nothing
#End Region

        ''' <summary>複製を返す</summary>
        Public Function Copy() As datXTI_BASICINFO_PLUS_OneRec
            ' MemberwiseClone is a shallow copy. Every field is a String or a Date, so the copy
            ' can be changed without affecting the original.
            Return DirectCast(Me.MemberwiseClone(), datXTI_BASICINFO_PLUS_OneRec)
        End Function

    End Class

End Namespace
