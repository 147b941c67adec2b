' Declares one part of the MEN010F060 form class, marked as designer generated and derived from
' MEN000F020. It holds string constants naming a set of check box controls and one tab page, fixed
' Japanese display texts about medical expense information, and a count display format. It also
' declares a Button array and a clsMEN010F060 field. Both fields are instance members that start
' as Nothing.
Imports XCM
Imports XSP
Imports BCP
Imports MRP
Imports XMS

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class MEN010F060
    Inherits MEN000F020

    'コンポーネント デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

#Region "定数宣言"
    ''' <summary>
    ''' Each CONTROL_ constant holds the exact Name text of one control, built as a lowercase type
    ''' prefix, a three-digit number and the class name. For example, CONTROL_CHK019MEN010F060 is
    ''' "chk" + "019" + "MEN010F060". A string match against a control's Name is exact, so a renamed
    ''' control also needs its constant changed. The numbers skip values, such as 021, 023 and 025,
    ''' so the list cannot be rebuilt by counting.
    ''' </summary>
    Private Const CONTROL_CHK019MEN010F060 As String = "chk019MEN010F060"
    Private Const CONTROL_CHK020MEN010F060 As String = "chk020MEN010F060"
    Private Const CONTROL_CHK022MEN010F060 As String = "chk022MEN010F060"
    Private Const CONTROL_CHK024MEN010F060 As String = "chk024MEN010F060"
    Private Const CONTROL_CHK027MEN010F060 As String = "chk027MEN010F060"
    Private Const CONTROL_CHK028MEN010F060 As String = "chk028MEN010F060"
    Private Const CONTROL_CHK030MEN010F060 As String = "chk030MEN010F060"
    Private Const CONTROL_CHK032MEN010F060 As String = "chk032MEN010F060"
    Private Const CONTROL_CHK034MEN010F060 As String = "chk034MEN010F060"
    Private Const CONTROL_CHK035MEN010F060 As String = "chk035MEN010F060"
    Private Const CONTROL_CHK037MEN010F060 As String = "chk037MEN010F060"
    Private Const CONTROL_CHK039MEN010F060 As String = "chk039MEN010F060"
    Private Const CONTROL_CHK041MEN010F060 As String = "chk041MEN010F060"
    Private Const CONTROL_CHK045MEN010F060 As String = "chk045MEN010F060"
    Private Const CONTROL_CHK046MEN010F060 As String = "chk046MEN010F060"
    Private Const CONTROL_CHK048MEN010F060 As String = "chk048MEN010F060"
    Private Const CONTROL_CHK051MEN010F060 As String = "chk051MEN010F060"
    Private Const CONTROL_CHK053MEN010F060 As String = "chk053MEN010F060"
    Private Const CONTROL_CHK055MEN010F060 As String = "chk055MEN010F060"
    Private Const CONTROL_CHK059MEN010F060 As String = "chk059MEN010F060"
    Private Const CONTROL_CHK060MEN010F060 As String = "chk060MEN010F060"
    Private Const CONTROL_CHK062MEN010F060 As String = "chk062MEN010F060"
    Private Const CONTROL_CHK064MEN010F060 As String = "chk064MEN010F060"
    Private Const CONTROL_CHK066MEN010F060 As String = "chk066MEN010F060"
    Private Const CONTROL_CHK068MEN010F060 As String = "chk068MEN010F060"
    Private Const CONTROL_CHK070MEN010F060 As String = "chk070MEN010F060"
    Private Const CONTROL_CHK072MEN010F060 As String = "chk072MEN010F060"
    Private Const CONTROL_CHK074MEN010F060 As String = "chk074MEN010F060"
    Private Const CONTROL_CHK076MEN010F060 As String = "chk076MEN010F060"
    Private Const CONTROL_CHK078MEN010F060 As String = "chk078MEN010F060"
    Private Const CONTROL_CHK080MEN010F060 As String = "chk080MEN010F060"
    Private Const CONTROL_CHK082MEN010F060 As String = "chk082MEN010F060"
    Private Const CONTROL_CHK084MEN010F060 As String = "chk084MEN010F060"
    Private Const CONTROL_CHK087MEN010F060 As String = "chk087MEN010F060"
    Private Const CONTROL_CHK090MEN010F060 As String = "chk090MEN010F060"
    Private Const CONTROL_CHK094MEN010F060 As String = "chk094MEN010F060"
    Private Const CONTROL_CHK095MEN010F060 As String = "chk095MEN010F060"
    Private Const CONTROL_CHK097MEN010F060 As String = "chk097MEN010F060"
    Private Const CONTROL_CHK099MEN010F060 As String = "chk099MEN010F060"
    Private Const CONTROL_CHK101MEN010F060 As String = "chk101MEN010F060"
    Private Const CONTROL_CHK103MEN010F060 As String = "chk103MEN010F060"
    Private Const CONTROL_CHK105MEN010F060 As String = "chk105MEN010F060"
    Private Const CONTROL_CHK107MEN010F060 As String = "chk107MEN010F060"
    Private Const CONTROL_CHK111MEN010F060 As String = "chk111MEN010F060"
    Private Const CONTROL_CHK112MEN010F060 As String = "chk112MEN010F060"
    Private Const CONTROL_CHK114MEN010F060 As String = "chk114MEN010F060"
    Private Const CONTROL_CHK116MEN010F060 As String = "chk116MEN010F060"
    Private Const CONTROL_CHK118MEN010F060 As String = "chk118MEN010F060"
    Private Const CONTROL_CHK121MEN010F060 As String = "chk121MEN010F060"
    Private Const CONTROL_CHK125MEN010F060 As String = "chk125MEN010F060"
    Private Const CONTROL_CHK126MEN010F060 As String = "chk126MEN010F060"
    Private Const CONTROL_CHK128MEN010F060 As String = "chk128MEN010F060"
    Private Const CONTROL_CHK130MEN010F060 As String = "chk130MEN010F060"
    Private Const CONTROL_CHK132MEN010F060 As String = "chk132MEN010F060"
    Private Const CONTROL_CHK136MEN010F060 As String = "chk136MEN010F060"
    Private Const CONTROL_CHK137MEN010F060 As String = "chk137MEN010F060"
    Private Const CONTROL_CHK139MEN010F060 As String = "chk139MEN010F060"
    Private Const CONTROL_CHK141MEN010F060 As String = "chk141MEN010F060"
    Private Const CONTROL_CHK143MEN010F060 As String = "chk143MEN010F060"
    Private Const CONTROL_CHK147MEN010F060 As String = "chk147MEN010F060"
    Private Const CONTROL_CHK148MEN010F060 As String = "chk148MEN010F060"
    Private Const CONTROL_CHK150MEN010F060 As String = "chk150MEN010F060"
    Private Const CONTROL_CHK152MEN010F060 As String = "chk152MEN010F060"
    Private Const CONTROL_CHK154MEN010F060 As String = "chk154MEN010F060"
    Private Const CONTROL_CHK158MEN010F060 As String = "chk158MEN010F060"
    Private Const CONTROL_CHK159MEN010F060 As String = "chk159MEN010F060"
    Private Const CONTROL_CHK161MEN010F060 As String = "chk161MEN010F060"
    Private Const CONTROL_CHK163MEN010F060 As String = "chk163MEN010F060"
    Private Const CONTROL_CHK166MEN010F060 As String = "chk166MEN010F060"
    Private Const CONTROL_CHK169MEN010F060 As String = "chk169MEN010F060"
    Private Const CONTROL_CHK170MEN010F060 As String = "chk170MEN010F060"
    Private Const CONTROL_CHK172MEN010F060 As String = "chk172MEN010F060"
    Private Const CONTROL_CHK174MEN010F060 As String = "chk174MEN010F060"
    Private Const CONTROL_CHK177MEN010F060 As String = "chk177MEN010F060"
    Private Const CONTROL_CHK178MEN010F060 As String = "chk178MEN010F060"
    Private Const CONTROL_CHK180MEN010F060 As String = "chk180MEN010F060"
    Private Const CONTROL_CHK183MEN010F060 As String = "chk183MEN010F060"
    Private Const CONTROL_CHK184MEN010F060 As String = "chk184MEN010F060"
    Private Const CONTROL_CHK187MEN010F060 As String = "chk187MEN010F060"
    Private Const CONTROL_CHK191MEN010F060 As String = "chk191MEN010F060"
    Private Const CONTROL_CHK192MEN010F060 As String = "chk192MEN010F060"
    Private Const CONTROL_CHK194MEN010F060 As String = "chk194MEN010F060"
    Private Const CONTROL_CHK196MEN010F060 As String = "chk196MEN010F060"
    Private Const CONTROL_CHK198MEN010F060 As String = "chk198MEN010F060"
    Private Const CONTROL_CHK200MEN010F060 As String = "chk200MEN010F060"
    Private Const CONTROL_CHK202MEN010F060 As String = "chk202MEN010F060"
    Private Const CONTROL_CHK204MEN010F060 As String = "chk204MEN010F060"
    ''' <summary>
    ''' This is the only constant here with the tpg prefix rather than chk. It follows the same
    ''' prefix, number and class name pattern as the check box names.
    ''' </summary>
    Private Const CONTROL_TPG018MEN010F060 As String = "tpg018MEN010F060"
    ''' <summary>
    ''' This display text reads "medical expense information (per hospitalization history)". It
    ''' pairs with the next constant, and both share the CHK183 part of their names.
    ''' </summary>
    Private Const CONST_DISP_MESSAGE_CHK183_NYUIN As String = "医療費情報（入院歴単位）"
    ''' <summary>
    ''' This display text reads "medical expense information (per department history)". It is the
    ''' KAREKI counterpart of the NYUIN text above for CHK183.
    ''' </summary>
    Private Const CONST_DISP_MESSAGE_CHK183_KAREKI As String = "医療費情報（科歴単位）"
    ''' <summary>
    ''' This display text reads "does not match the medical expense total of the admission and
    ''' discharge history". It is the NYUIN text of the CHK184 pair.
    ''' </summary>
    Private Const CONST_DISP_MESSAGE_CHK184_NYUIN As String = "入退院歴の医療費合計と一致しない"
    ''' <summary>
    ''' This display text reads "the medical expense total of the admission and discharge history is
    ''' not correct". The suffix is spelled KAREIKI here but KAREKI in the CHK183 pair, so
    ''' references must use each spelling as it stands.
    ''' </summary>
    Private Const CONST_DISP_MESSAGE_CHK184_KAREIKI As String = "入退院歴の医療費合計が正しくない"
    ''' <summary>
    ''' This is a .NET custom numeric format with a thousands separator and at least one digit, and
    ''' it shows no decimals. For example, 1234567 formats as "1,234,567", 0 as "0", and -1500 as
    ''' "-1,500". A fractional value is rounded to a whole number, so 12.6 formats as "13".
    ''' </summary>
    Private Const CONST_DISPCOUNTFORMAT As String = "#,##0"
#End Region

#Region "変数宣言"
    ' Controlの値の一時退避用
    Private BtnControls() As System.Windows.Forms.Button
    ''' <summary>
    ''' This instance field is typed as clsMEN010F060 and is Nothing until it is assigned. Any
    ''' member that uses it before then would raise a NullReferenceException.
    ''' </summary>
    Private cliMEN010F060 As clsMEN010F060
#End Region

End Class
