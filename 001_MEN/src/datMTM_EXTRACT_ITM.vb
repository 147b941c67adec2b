' Holds one row of MTM_EXTRACT_ITM in the column order that sqlSelExtractItmMst selects, with
' numbers starting at 0 and strings at Nothing.
Option Explicit On
Option Strict On

''' <summary>
''' EXTRACT_OBJECT 1 marks the hospital stay (main department) and 2 the department history; the
''' default 0 matches neither enumeration member.
''' </summary>
Public NotInheritable Class datMTM_EXTRACT_ITM
    ''' <summary>大項目No</summary>
    Public L_GRP_CD As Integer = 0
    ''' <summary>中項目No</summary>
    Public M_GRP_CD As Integer = 0
    ''' <summary>項目</summary>
    Public CONTENT As String = Nothing
    ''' <summary>項目略称</summary>
    Public CONTENT_RNM As String = Nothing
    ''' <summary>入力条件</summary>
    Public INPUTCONDITION As String = Nothing
    ''' <summary>対象テーブルコード</summary>
    Public TABLE_CD As String = Nothing
    ''' <summary>対象テーブル</summary>
    Public TABLE_NM As String = Nothing
    ''' <summary>対象フィールドコード</summary>
    Public FIELD_CD As String = Nothing
    ''' <summary>対象フィールド</summary>
    Public FIELD_NM As String = Nothing
    ''' <summary>抽出対象フラグ</summary>
    Public EXTRACT_OBJECT As Integer = 0

    ''' <summary>抽出対象（EXTRACT_OBJECT の値）</summary>
    Public Enum Enum_EXTRACT_POINT_OBJECT
        ''' <summary>入院（主科）</summary>
        Hsp = 1
        ''' <summary>科歴</summary>
        Dpm = 2
    End Enum
End Class
