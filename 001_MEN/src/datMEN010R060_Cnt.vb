Option Explicit On
Option Strict On

''' <summary>
''' MEN010R060 明細データ設定件数用データクラス
''' </summary>
Public NotInheritable Class datMEN010R060_Cnt
    ''' <summary>件数(CNT)</summary>
    Public CNT As Integer = 0
End Class

''' <summary>
''' MEN010R060 明細データ設定件数用SQL文・パラメータ定義
''' </summary>
Public NotInheritable Class sqlMEN010R060
    ''' <summary>ホスト名称(@HOST_NM)</summary>
    Public Const prmHOST_NM As String = "@HOST_NM"
    ''' <summary>
    ''' COUNT分
    ''' </summary>
    Public Const sqlSel_MTW_INPUT_CHK_Cnt As String = "SELECT COUNT(PATIENT_NO) AS CNT" _
                        & " FROM MTW_INPUT_CHK" _
                        & " WHERE HOST_NM = @HOST_NM"
End Class
