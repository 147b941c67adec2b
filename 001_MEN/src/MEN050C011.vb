' Defines Friend string constants, each naming one element of an operating-doctor detail entry, so
' other code in the assembly references these elements by constant.
Imports XMS.Cmd
Imports XMS.Core
Imports XMS.Com
Imports XMS.DB
Imports XMS.Db.SQL

Public Class MEN050C011

#Region "定数宣言"
    ''' <summary>
    ''' Each value ends in the class name and numbers 001 to 007 follow declaration order, keeping
    ''' identifiers distinct from MEN050C010's.
    ''' </summary>
    Friend Const CST_OPE_DOCTOR_DETAIL_OPE_DOCTOR_SERIAL_NO As String = "lbl001MEN050C011"
    Friend Const CST_OPE_DOCTOR_DETAIL_OPE_DOCTOR_DIV As String = "cmb002MEN050C011"
    Friend Const CST_OPE_DOCTOR_DETAIL_OPE_DOCTOR_DIV_NM As String = "lbl003MEN050C011"
    Friend Const CST_OPE_DOCTOR_DETAIL_DOCTOR_CD As String = "cmb004MEN050C011"
    Friend Const CST_OEP_DOCTOR_DETAIL_DOCTOR_NM As String = "lbl005MEN050C011"
    Friend Const CST_OPE_DOCTOR_DETAIL_BUTTON_SEARCH As String = "btn006MEN050C011"
    Friend Const CST_OPE_DOCTOR_DETAIL_BUTTON_DELETE As String = "btn007MEN050C011"
#End Region

End Class
