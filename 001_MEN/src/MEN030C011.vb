''' <summary>
''' Holds Friend string constants that name the controls of a doctor detail row, each formed from a
''' short prefix, a running number and the class name. The shared array repeats, as literal strings,
''' the attending-period start date, separator label and end date names, so renaming any of those
''' three constants means editing the array too.
''' </summary>
Public Class MEN030C011

#Region "宣言"

#Region "コントロール"

    '行番号
    Friend Const CST_DOCTOR_DETAIL_DOCTOR_SERIAL_NO As String = "lbl001MEN030C011"
    '主医師フラグ
    Friend Const CST_DOCTOR_DETAIL_MAIN_DOCTOR_FLG As String = "chk002MEN030C011"
    '保険医等区分
    Friend Const CST_DOCTOR_DETAIL_DOCTOR_DIV As String = "cmb003MEN030C011"
    '保険医等区分名
    Friend Const CST_DOCTOR_DETAIL_DOCTOR_DIV_NM As String = "lbl004MEN030C011"
    '医師コード
    Friend Const CST_DOCTOR_DETAIL_DOCTOR_CD As String = "cmb005MEN030C011"
    '医師名
    Friend Const CST_DOCTOR_DETAIL_DOCTOR_NM As String = "lbl006MEN030C011"
    '検索
    Friend Const CST_DOCTOR_DETAIL_BUTTON_SEARCH As String = "btn007MEN030C011"
    '削除
    Friend Const CST_DOCTOR_DETAIL_BUTTON_DELETE As String = "btn008MEN030C011"
    '主治医期間自FROM
    Friend Const CST_DOCTOR_DETAIL_ATTEND_START_DT As String = "dte009MEN030C011"
    '期間
    Friend Const CST_DOCTOR_DETAIL_ATTEND_BETWEEN As String = "lbl010MEN030C011"
    '主治医期間自TO
    Friend Const CST_DOCTOR_DETAIL_ATTEND_END_DT As String = "dte011MEN030C011"
    '主治医期間
    Friend Shared CST_DOCTOR_DETAIL_ATTEND_DATE As String() = _
    {"dte009MEN030C011", "lbl010MEN030C011", "dte011MEN030C011"}



#End Region

#End Region

End Class
