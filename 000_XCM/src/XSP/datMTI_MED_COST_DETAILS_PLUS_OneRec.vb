Namespace XSP

    ''' <summary>
    ''' （説明）MTI_MED_COST_DETAILS の１レコードとマスタの名称
    ''' </summary>
    ''' <remarks>列と同名の Public フィールド。NULL は既定値 (文字列 Nothing、数値 0、日付 Date.MinValue) のまま</remarks>
    Public Class datMTI_MED_COST_DETAILS_PLUS_OneRec

#Region "MTI_MED_COST_DETAILS の列"
        ''' <summary>
        ''' The field order here is PATIENT_NO, SERIAL_NO, MED_COST_DATE. The key order in KeyCopy
        ''' and datMTI_MED_COST_DETAILS_KeyRec is PATIENT_NO, MED_COST_DATE, SERIAL_NO, so sorting
        ''' by the key does not follow this field order.
        ''' </summary>
        Public PATIENT_NO As String = Nothing
        Public SERIAL_NO As Integer = 0
        Public MED_COST_DATE As Date = Nothing
        Public DATA_CAPTURE_DT As Date = Nothing
        Public DEPT_CD As String = Nothing
        Public LASTUPDUSER_CD As String = Nothing
        Public LASTUPD_DT As Date = Nothing
        ''' <summary>
        ''' MED_COST01 to MED_COST45 are 45 separate Integer fields, matching the 45 in
        ''' datMTI_MED_COST_OneRec. Adding them up in Integer can overflow: two values of
        ''' 1,500,000,000 already exceed 2,147,483,647, and with overflow checks on Visual Basic
        ''' throws OverflowException. A Long accumulator avoids this.
        ''' </summary>
        Public MED_COST01 As Integer = 0
        Public MED_COST02 As Integer = 0
        Public MED_COST03 As Integer = 0
        Public MED_COST04 As Integer = 0
        Public MED_COST05 As Integer = 0
        Public MED_COST06 As Integer = 0
        Public MED_COST07 As Integer = 0
        Public MED_COST08 As Integer = 0
        Public MED_COST09 As Integer = 0
        Public MED_COST10 As Integer = 0
        Public MED_COST11 As Integer = 0
        Public MED_COST12 As Integer = 0
        Public MED_COST13 As Integer = 0
        Public MED_COST14 As Integer = 0
        Public MED_COST15 As Integer = 0
        Public MED_COST16 As Integer = 0
        Public MED_COST17 As Integer = 0
        Public MED_COST18 As Integer = 0
        Public MED_COST19 As Integer = 0
        Public MED_COST20 As Integer = 0
        Public MED_COST21 As Integer = 0
        Public MED_COST22 As Integer = 0
        Public MED_COST23 As Integer = 0
        Public MED_COST24 As Integer = 0
        Public MED_COST25 As Integer = 0
        Public MED_COST26 As Integer = 0
        Public MED_COST27 As Integer = 0
        Public MED_COST28 As Integer = 0
        Public MED_COST29 As Integer = 0
        Public MED_COST30 As Integer = 0
        Public MED_COST31 As Integer = 0
        Public MED_COST32 As Integer = 0
        Public MED_COST33 As Integer = 0
        Public MED_COST34 As Integer = 0
        Public MED_COST35 As Integer = 0
        Public MED_COST36 As Integer = 0
        Public MED_COST37 As Integer = 0
        Public MED_COST38 As Integer = 0
        Public MED_COST39 As Integer = 0
        Public MED_COST40 As Integer = 0
        Public MED_COST41 As Integer = 0
        Public MED_COST42 As Integer = 0
        Public MED_COST43 As Integer = 0
        Public MED_COST44 As Integer = 0
        ''' <summary>
        ''' MED_COST45 is the last numbered cost. A loop that builds names with "MED_COST" &amp;
        ''' n.ToString("00") is valid only for n from 1 to 45.
        ''' </summary>
        Public MED_COST45 As Integer = 0
        ''' <summary>
        ''' MNG_NO is an Integer that defaults to 0, so an unset value and a stored 0 look alike.
        ''' </summary>
        Public MNG_NO As Integer = 0
        Public NEW_REG_DT As Date = Nothing
        ''' <summary>
        ''' OTHER_DEPT_INFO is one String. It is not split into parts here, unlike the 52 numbered
        ''' fields of datMTI_OTHER_DEPT_OneRec.
        ''' </summary>
        Public OTHER_DEPT_INFO As String = Nothing
#End Region

#Region "マスタ名称など"
        ''' <summary>
        ''' DEPT_NM is the name for DEPT_CD. It stays Nothing until set.
        ''' </summary>
        Public DEPT_NM As String = Nothing
#End Region

        ''' <summary>複製を返す</summary>
        Public Function Copy() As datMTI_MED_COST_DETAILS_PLUS_OneRec
            ' MemberwiseClone copies all 45 costs and the name. Every field is a String, a number
            ' or a Date, so editing the copy leaves the original unchanged.
            Return DirectCast(Me.MemberwiseClone(), datMTI_MED_COST_DETAILS_PLUS_OneRec)
        End Function

        ''' <summary>キー (患者番号・医療費日付・連番) を返す</summary>
        Public Function KeyCopy() As datMTI_MED_COST_DETAILS_KeyRec
            ' KeyCopy builds a new key object from this record's three key fields. Later changes
            ' to the key never reach this record, and changes to this record never reach a key
            ' already placed in a SortedList.
            Dim ret As New datMTI_MED_COST_DETAILS_KeyRec
            ' The values are copied as they are. A Nothing PATIENT_NO or a Date.MinValue date
            ' passes into the key unchanged and sorts first there.
            ret.PATIENT_NO = PATIENT_NO
            ret.MED_COST_DATE = MED_COST_DATE
            ret.SERIAL_NO = SERIAL_NO
            Return ret
        End Function

    End Class

End Namespace
