''' <summary>
''' 病棟行
''' </summary>
Partial Public Class MEN030C013

    ''' <summary>
    ''' Each value joins a short prefix, a three-digit sequence number from 001 to 009, and the
    ''' class name, with the numbers following this declaration order.
    ''' </summary>
    Friend Const CST_WARD_DETAIL_WARD_SERIAL_NO As String = "lbl001MEN030C013"
    Friend Const CST_WARD_DETAIL_MAIN_WARD_FLG As String = "chk002MEN030C013"
    Friend Const CST_WARD_DETAIL_WARD_CD As String = "cmb003MEN030C013"
    Friend Const CST_WARD_DETAIL_WARD_NM As String = "lbl004MEN030C013"
    Friend Const CST_WARD_DETAIL_WARD_START_DT As String = "dte005MEN030C013"
    ''' <summary>
    ''' Its number, 006, puts it between the start date (005) and the end date (007).
    ''' </summary>
    Friend Const CST_WARD_DETAIL_WARD_BETWEEN As String = "lbl006MEN030C013"
    Friend Const CST_WARD_DETAIL_WARD_END_DT As String = "dte007MEN030C013"
    Friend Const CST_WARD_DETAIL_WARD_DAYS As String = "lbl008MEN030C013"
    Friend Const CST_WARD_DETAIL_BUTTON_DELETE As String = "btn009MEN030C013"

End Class
