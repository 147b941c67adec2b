' Holds one Friend string constant, the identifier of this group label's checkbox element, for
' other code in the assembly.
Imports XMS.Cmd
Imports XMS.Core
Imports XMS.Com
Imports XMS.DB
Imports XMS.Db.SQL

''' <summary>
''' MEN050C010-手術医師グループラベル
''' </summary>
Public Class MEN050C010

#Region "定数宣言"
    Friend Const CST_OPE_DOCTOR_DETAIL_CHK_BOX As String = "chk003MEN050C010" '登録医から選択
#End Region

End Class
