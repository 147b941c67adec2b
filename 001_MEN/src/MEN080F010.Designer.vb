Partial Class MEN080F010
    Inherits MEN.MEN000F040

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.tab001MEN080F010 = New System.Windows.Forms.TabControl
        Me.tpg002MEN080F010 = New System.Windows.Forms.TabPage
        Me.chk154MEN080F010 = New XCM.BT_CheckBox
        Me.lbl153MEN080F010 = New System.Windows.Forms.Label
        Me.chk152MEN080F010 = New XCM.BT_CheckBox
        Me.lbl151MEN080F010 = New System.Windows.Forms.Label
        Me.chk150MEN080F010 = New XCM.BT_CheckBox
        Me.lbl149MEN080F010 = New System.Windows.Forms.Label
        Me.chk148MEN080F010 = New XCM.BT_CheckBox
        Me.lbl147MEN080F010 = New System.Windows.Forms.Label
        Me.chk146MEN080F010 = New XCM.BT_CheckBox
        Me.lbl145MEN080F010 = New System.Windows.Forms.Label
        Me.chk144MEN080F010 = New XCM.BT_CheckBox
        Me.lbl143MEN080F010 = New System.Windows.Forms.Label
        Me.chk142MEN080F010 = New XCM.BT_CheckBox
        Me.lbl141MEN080F010 = New System.Windows.Forms.Label
        Me.chk140MEN080F010 = New XCM.BT_CheckBox
        Me.lbl139MEN080F010 = New System.Windows.Forms.Label
        Me.chk138MEN080F010 = New XCM.BT_CheckBox
        Me.lbl137MEN080F010 = New System.Windows.Forms.Label
        Me.chk136MEN080F010 = New XCM.BT_CheckBox
        Me.lbl135MEN080F010 = New System.Windows.Forms.Label
        Me.chk134MEN080F010 = New XCM.BT_CheckBox
        Me.lbl133MEN080F010 = New System.Windows.Forms.Label
        Me.chk132MEN080F010 = New XCM.BT_CheckBox
        Me.lbl131MEN080F010 = New System.Windows.Forms.Label
        Me.chk130MEN080F010 = New XCM.BT_CheckBox
        Me.lbl129MEN080F010 = New System.Windows.Forms.Label
        Me.chk128MEN080F010 = New XCM.BT_CheckBox
        Me.lbl127MEN080F010 = New System.Windows.Forms.Label
        Me.chk126MEN080F010 = New XCM.BT_CheckBox
        Me.lbl125MEN080F010 = New System.Windows.Forms.Label
        Me.chk124MEN080F010 = New XCM.BT_CheckBox
        Me.lbl123MEN080F010 = New System.Windows.Forms.Label
        Me.chk122MEN080F010 = New XCM.BT_CheckBox
        Me.lbl121MEN080F010 = New System.Windows.Forms.Label
        Me.chk120MEN080F010 = New XCM.BT_CheckBox
        Me.lbl119MEN080F010 = New System.Windows.Forms.Label
        Me.chk118MEN080F010 = New XCM.BT_CheckBox
        Me.lbl117MEN080F010 = New System.Windows.Forms.Label
        Me.chk116MEN080F010 = New XCM.BT_CheckBox
        Me.lbl115MEN080F010 = New System.Windows.Forms.Label
        Me.chk114MEN080F010 = New XCM.BT_CheckBox
        Me.lbl113MEN080F010 = New System.Windows.Forms.Label
        Me.chk112MEN080F010 = New XCM.BT_CheckBox
        Me.lbl111MEN080F010 = New System.Windows.Forms.Label
        Me.chk110MEN080F010 = New XCM.BT_CheckBox
        Me.lbl109MEN080F010 = New System.Windows.Forms.Label
        Me.chk108MEN080F010 = New XCM.BT_CheckBox
        Me.lbl107MEN080F010 = New System.Windows.Forms.Label
        Me.chk106MEN080F010 = New XCM.BT_CheckBox
        Me.lbl105MEN080F010 = New System.Windows.Forms.Label
        Me.chk104MEN080F010 = New XCM.BT_CheckBox
        Me.lbl103MEN080F010 = New System.Windows.Forms.Label
        Me.chk102MEN080F010 = New XCM.BT_CheckBox
        Me.lbl101MEN080F010 = New System.Windows.Forms.Label
        Me.chk100MEN080F010 = New XCM.BT_CheckBox
        Me.lbl099MEN080F010 = New System.Windows.Forms.Label
        Me.chk098MEN080F010 = New XCM.BT_CheckBox
        Me.lbl097MEN080F010 = New System.Windows.Forms.Label
        Me.chk096MEN080F010 = New XCM.BT_CheckBox
        Me.lbl095MEN080F010 = New System.Windows.Forms.Label
        Me.chk094MEN080F010 = New XCM.BT_CheckBox
        Me.lbl093MEN080F010 = New System.Windows.Forms.Label
        Me.chk092MEN080F010 = New XCM.BT_CheckBox
        Me.lbl091MEN080F010 = New System.Windows.Forms.Label
        Me.chk090MEN080F010 = New XCM.BT_CheckBox
        Me.lbl089MEN080F010 = New System.Windows.Forms.Label
        Me.chk088MEN080F010 = New XCM.BT_CheckBox
        Me.lbl087MEN080F010 = New System.Windows.Forms.Label
        Me.chk086MEN080F010 = New XCM.BT_CheckBox
        Me.lbl085MEN080F010 = New System.Windows.Forms.Label
        Me.chk084MEN080F010 = New XCM.BT_CheckBox
        Me.lbl083MEN080F010 = New System.Windows.Forms.Label
        Me.chk082MEN080F010 = New XCM.BT_CheckBox
        Me.lbl081MEN080F010 = New System.Windows.Forms.Label
        Me.chk080MEN080F010 = New XCM.BT_CheckBox
        Me.lbl079MEN080F010 = New System.Windows.Forms.Label
        Me.chk078MEN080F010 = New XCM.BT_CheckBox
        Me.lbl077MEN080F010 = New System.Windows.Forms.Label
        Me.chk076MEN080F010 = New XCM.BT_CheckBox
        Me.lbl075MEN080F010 = New System.Windows.Forms.Label
        Me.chk074MEN080F010 = New XCM.BT_CheckBox
        Me.lbl073MEN080F010 = New System.Windows.Forms.Label
        Me.chk072MEN080F010 = New XCM.BT_CheckBox
        Me.lbl071MEN080F010 = New System.Windows.Forms.Label
        Me.chk070MEN080F010 = New XCM.BT_CheckBox
        Me.lbl069MEN080F010 = New System.Windows.Forms.Label
        Me.chk068MEN080F010 = New XCM.BT_CheckBox
        Me.lbl067MEN080F010 = New System.Windows.Forms.Label
        Me.chk066MEN080F010 = New XCM.BT_CheckBox
        Me.lbl065MEN080F010 = New System.Windows.Forms.Label
        Me.chk064MEN080F010 = New XCM.BT_CheckBox
        Me.lbl063MEN080F010 = New System.Windows.Forms.Label
        Me.chk062MEN080F010 = New XCM.BT_CheckBox
        Me.lbl061MEN080F010 = New System.Windows.Forms.Label
        Me.chk060MEN080F010 = New XCM.BT_CheckBox
        Me.lbl059MEN080F010 = New System.Windows.Forms.Label
        Me.chk058MEN080F010 = New XCM.BT_CheckBox
        Me.lbl057MEN080F010 = New System.Windows.Forms.Label
        Me.chk056MEN080F010 = New XCM.BT_CheckBox
        Me.lbl055MEN080F010 = New System.Windows.Forms.Label
        Me.chk054MEN080F010 = New XCM.BT_CheckBox
        Me.lbl053MEN080F010 = New System.Windows.Forms.Label
        Me.chk052MEN080F010 = New XCM.BT_CheckBox
        Me.lbl051MEN080F010 = New System.Windows.Forms.Label
        Me.chk050MEN080F010 = New XCM.BT_CheckBox
        Me.lbl049MEN080F010 = New System.Windows.Forms.Label
        Me.chk048MEN080F010 = New XCM.BT_CheckBox
        Me.lbl047MEN080F010 = New System.Windows.Forms.Label
        Me.chk046MEN080F010 = New XCM.BT_CheckBox
        Me.lbl045MEN080F010 = New System.Windows.Forms.Label
        Me.chk044MEN080F010 = New XCM.BT_CheckBox
        Me.lbl043MEN080F010 = New System.Windows.Forms.Label
        Me.chk042MEN080F010 = New XCM.BT_CheckBox
        Me.lbl041MEN080F010 = New System.Windows.Forms.Label
        Me.chk040MEN080F010 = New XCM.BT_CheckBox
        Me.lbl039MEN080F010 = New System.Windows.Forms.Label
        Me.chk038MEN080F010 = New XCM.BT_CheckBox
        Me.lbl037MEN080F010 = New System.Windows.Forms.Label
        Me.chk036MEN080F010 = New XCM.BT_CheckBox
        Me.lbl035MEN080F010 = New System.Windows.Forms.Label
        Me.chk034MEN080F010 = New XCM.BT_CheckBox
        Me.lbl033MEN080F010 = New System.Windows.Forms.Label
        Me.chk032MEN080F010 = New XCM.BT_CheckBox
        Me.lbl031MEN080F010 = New System.Windows.Forms.Label
        Me.chk030MEN080F010 = New XCM.BT_CheckBox
        Me.lbl029MEN080F010 = New System.Windows.Forms.Label
        Me.chk028MEN080F010 = New XCM.BT_CheckBox
        Me.lbl027MEN080F010 = New System.Windows.Forms.Label
        Me.chk026MEN080F010 = New XCM.BT_CheckBox
        Me.lbl025MEN080F010 = New System.Windows.Forms.Label
        Me.chk024MEN080F010 = New XCM.BT_CheckBox
        Me.lbl023MEN080F010 = New System.Windows.Forms.Label
        Me.chk022MEN080F010 = New XCM.BT_CheckBox
        Me.lbl021MEN080F010 = New System.Windows.Forms.Label
        Me.chk020MEN080F010 = New XCM.BT_CheckBox
        Me.lbl019MEN080F010 = New System.Windows.Forms.Label
        Me.chk018MEN080F010 = New XCM.BT_CheckBox
        Me.lbl017MEN080F010 = New System.Windows.Forms.Label
        Me.chk016MEN080F010 = New XCM.BT_CheckBox
        Me.lbl015MEN080F010 = New System.Windows.Forms.Label
        Me.chk014MEN080F010 = New XCM.BT_CheckBox
        Me.lbl013MEN080F010 = New System.Windows.Forms.Label
        Me.chk012MEN080F010 = New XCM.BT_CheckBox
        Me.lbl011MEN080F010 = New System.Windows.Forms.Label
        Me.lbl010MEN080F010 = New System.Windows.Forms.Label
        Me.lbl009MEN080F010 = New System.Windows.Forms.Label
        Me.lbl008MEN080F010 = New System.Windows.Forms.Label
        Me.lbl007MEN080F010 = New System.Windows.Forms.Label
        Me.lbl006MEN080F010 = New System.Windows.Forms.Label
        Me.lbl005MEN080F010 = New System.Windows.Forms.Label
        Me.lbl004MEN080F010 = New System.Windows.Forms.Label
        Me.lbl003MEN080F010 = New System.Windows.Forms.Label
        Me.spc336MEN080F010 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer
        Me.lin309MEN080F010 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.lin308MEN080F010 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.lin307MEN080F010 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.lin306MEN080F010 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.lin305MEN080F010 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.lin304MEN080F010 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.lin303MEN080F010 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.lin302MEN080F010 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.lin301MEN080F010 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.lin300MEN080F010 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.lin299MEN080F010 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.lin298MEN080F010 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.lin297MEN080F010 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.lin296MEN080F010 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.lin295MEN080F010 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.lin294MEN080F010 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.lin293MEN080F010 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.lin292MEN080F010 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.lin291MEN080F010 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.lin290MEN080F010 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.lin289MEN080F010 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.lin288MEN080F010 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.lin287MEN080F010 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.lin286MEN080F010 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.lin285MEN080F010 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.rct284MEN080F010 = New Microsoft.VisualBasic.PowerPacks.RectangleShape
        Me.tpg155MEN080F010 = New System.Windows.Forms.TabPage
        Me.chk281MEN080F010 = New XCM.BT_CheckBox
        Me.lbl280MEN080F010 = New System.Windows.Forms.Label
        Me.chk279MEN080F010 = New XCM.BT_CheckBox
        Me.lbl278MEN080F010 = New System.Windows.Forms.Label
        Me.chk277MEN080F010 = New XCM.BT_CheckBox
        Me.lbl276MEN080F010 = New System.Windows.Forms.Label
        Me.chk275MEN080F010 = New XCM.BT_CheckBox
        Me.lbl274MEN080F010 = New System.Windows.Forms.Label
        Me.chk273MEN080F010 = New XCM.BT_CheckBox
        Me.lbl272MEN080F010 = New System.Windows.Forms.Label
        Me.chk271MEN080F010 = New XCM.BT_CheckBox
        Me.lbl270MEN080F010 = New System.Windows.Forms.Label
        Me.chk269MEN080F010 = New XCM.BT_CheckBox
        Me.lbl268MEN080F010 = New System.Windows.Forms.Label
        Me.chk267MEN080F010 = New XCM.BT_CheckBox
        Me.lbl266MEN080F010 = New System.Windows.Forms.Label
        Me.chk265MEN080F010 = New XCM.BT_CheckBox
        Me.lbl264MEN080F010 = New System.Windows.Forms.Label
        Me.chk263MEN080F010 = New XCM.BT_CheckBox
        Me.lbl262MEN080F010 = New System.Windows.Forms.Label
        Me.chk261MEN080F010 = New XCM.BT_CheckBox
        Me.lbl260MEN080F010 = New System.Windows.Forms.Label
        Me.chk259MEN080F010 = New XCM.BT_CheckBox
        Me.lbl258MEN080F010 = New System.Windows.Forms.Label
        Me.chk257MEN080F010 = New XCM.BT_CheckBox
        Me.lbl256MEN080F010 = New System.Windows.Forms.Label
        Me.chk255MEN080F010 = New XCM.BT_CheckBox
        Me.lbl254MEN080F010 = New System.Windows.Forms.Label
        Me.chk253MEN080F010 = New XCM.BT_CheckBox
        Me.lbl252MEN080F010 = New System.Windows.Forms.Label
        Me.chk251MEN080F010 = New XCM.BT_CheckBox
        Me.lbl250MEN080F010 = New System.Windows.Forms.Label
        Me.chk249MEN080F010 = New XCM.BT_CheckBox
        Me.lbl248MEN080F010 = New System.Windows.Forms.Label
        Me.chk247MEN080F010 = New XCM.BT_CheckBox
        Me.lbl246MEN080F010 = New System.Windows.Forms.Label
        Me.chk245MEN080F010 = New XCM.BT_CheckBox
        Me.lbl244MEN080F010 = New System.Windows.Forms.Label
        Me.chk243MEN080F010 = New XCM.BT_CheckBox
        Me.lbl242MEN080F010 = New System.Windows.Forms.Label
        Me.chk241MEN080F010 = New XCM.BT_CheckBox
        Me.lbl240MEN080F010 = New System.Windows.Forms.Label
        Me.chk239MEN080F010 = New XCM.BT_CheckBox
        Me.lbl238MEN080F010 = New System.Windows.Forms.Label
        Me.chk237MEN080F010 = New XCM.BT_CheckBox
        Me.lbl236MEN080F010 = New System.Windows.Forms.Label
        Me.chk235MEN080F010 = New XCM.BT_CheckBox
        Me.lbl234MEN080F010 = New System.Windows.Forms.Label
        Me.chk233MEN080F010 = New XCM.BT_CheckBox
        Me.lbl232MEN080F010 = New System.Windows.Forms.Label
        Me.chk231MEN080F010 = New XCM.BT_CheckBox
        Me.lbl230MEN080F010 = New System.Windows.Forms.Label
        Me.chk229MEN080F010 = New XCM.BT_CheckBox
        Me.lbl228MEN080F010 = New System.Windows.Forms.Label
        Me.chk227MEN080F010 = New XCM.BT_CheckBox
        Me.lbl226MEN080F010 = New System.Windows.Forms.Label
        Me.chk225MEN080F010 = New XCM.BT_CheckBox
        Me.lbl224MEN080F010 = New System.Windows.Forms.Label
        Me.chk223MEN080F010 = New XCM.BT_CheckBox
        Me.lbl222MEN080F010 = New System.Windows.Forms.Label
        Me.chk221MEN080F010 = New XCM.BT_CheckBox
        Me.lbl220MEN080F010 = New System.Windows.Forms.Label
        Me.chk219MEN080F010 = New XCM.BT_CheckBox
        Me.lbl218MEN080F010 = New System.Windows.Forms.Label
        Me.chk217MEN080F010 = New XCM.BT_CheckBox
        Me.lbl216MEN080F010 = New System.Windows.Forms.Label
        Me.chk215MEN080F010 = New XCM.BT_CheckBox
        Me.lbl214MEN080F010 = New System.Windows.Forms.Label
        Me.chk213MEN080F010 = New XCM.BT_CheckBox
        Me.lbl212MEN080F010 = New System.Windows.Forms.Label
        Me.chk211MEN080F010 = New XCM.BT_CheckBox
        Me.lbl210MEN080F010 = New System.Windows.Forms.Label
        Me.chk209MEN080F010 = New XCM.BT_CheckBox
        Me.lbl208MEN080F010 = New System.Windows.Forms.Label
        Me.chk207MEN080F010 = New XCM.BT_CheckBox
        Me.lbl206MEN080F010 = New System.Windows.Forms.Label
        Me.chk205MEN080F010 = New XCM.BT_CheckBox
        Me.lbl204MEN080F010 = New System.Windows.Forms.Label
        Me.chk203MEN080F010 = New XCM.BT_CheckBox
        Me.lbl202MEN080F010 = New System.Windows.Forms.Label
        Me.chk201MEN080F010 = New XCM.BT_CheckBox
        Me.lbl200MEN080F010 = New System.Windows.Forms.Label
        Me.chk199MEN080F010 = New XCM.BT_CheckBox
        Me.lbl198MEN080F010 = New System.Windows.Forms.Label
        Me.chk197MEN080F010 = New XCM.BT_CheckBox
        Me.lbl196MEN080F010 = New System.Windows.Forms.Label
        Me.chk195MEN080F010 = New XCM.BT_CheckBox
        Me.lbl194MEN080F010 = New System.Windows.Forms.Label
        Me.chk193MEN080F010 = New XCM.BT_CheckBox
        Me.lbl192MEN080F010 = New System.Windows.Forms.Label
        Me.chk191MEN080F010 = New XCM.BT_CheckBox
        Me.lbl190MEN080F010 = New System.Windows.Forms.Label
        Me.chk189MEN080F010 = New XCM.BT_CheckBox
        Me.lbl188MEN080F010 = New System.Windows.Forms.Label
        Me.chk187MEN080F010 = New XCM.BT_CheckBox
        Me.lbl186MEN080F010 = New System.Windows.Forms.Label
        Me.chk185MEN080F010 = New XCM.BT_CheckBox
        Me.lbl184MEN080F010 = New System.Windows.Forms.Label
        Me.chk183MEN080F010 = New XCM.BT_CheckBox
        Me.lbl182MEN080F010 = New System.Windows.Forms.Label
        Me.chk181MEN080F010 = New XCM.BT_CheckBox
        Me.lbl180MEN080F010 = New System.Windows.Forms.Label
        Me.chk179MEN080F010 = New XCM.BT_CheckBox
        Me.lbl178MEN080F010 = New System.Windows.Forms.Label
        Me.chk177MEN080F010 = New XCM.BT_CheckBox
        Me.lbl176MEN080F010 = New System.Windows.Forms.Label
        Me.chk175MEN080F010 = New XCM.BT_CheckBox
        Me.lbl174MEN080F010 = New System.Windows.Forms.Label
        Me.chk173MEN080F010 = New XCM.BT_CheckBox
        Me.lbl172MEN080F010 = New System.Windows.Forms.Label
        Me.chk171MEN080F010 = New XCM.BT_CheckBox
        Me.lbl170MEN080F010 = New System.Windows.Forms.Label
        Me.chk169MEN080F010 = New XCM.BT_CheckBox
        Me.lbl168MEN080F010 = New System.Windows.Forms.Label
        Me.chk167MEN080F010 = New XCM.BT_CheckBox
        Me.lbl166MEN080F010 = New System.Windows.Forms.Label
        Me.chk165MEN080F010 = New XCM.BT_CheckBox
        Me.lbl164MEN080F010 = New System.Windows.Forms.Label
        Me.chk163MEN080F010 = New XCM.BT_CheckBox
        Me.lbl162MEN080F010 = New System.Windows.Forms.Label
        Me.lbl161MEN080F010 = New System.Windows.Forms.Label
        Me.lbl160MEN080F010 = New System.Windows.Forms.Label
        Me.lbl159MEN080F010 = New System.Windows.Forms.Label
        Me.lbl158MEN080F010 = New System.Windows.Forms.Label
        Me.lbl157MEN080F010 = New System.Windows.Forms.Label
        Me.lbl156MEN080F010 = New System.Windows.Forms.Label
        Me.spc337MEN080F010 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer
        Me.lin335MEN080F010 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.lin334MEN080F010 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.lin333MEN080F010 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.lin332MEN080F010 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.lin331MEN080F010 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.lin330MEN080F010 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.lin329MEN080F010 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.lin328MEN080F010 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.lin327MEN080F010 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.lin326MEN080F010 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.lin325MEN080F010 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.lin324MEN080F010 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.lin323MEN080F010 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.lin322MEN080F010 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.lin321MEN080F010 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.lin320MEN080F010 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.lin319MEN080F010 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.lin318MEN080F010 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.lin317MEN080F010 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.lin316MEN080F010 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.lin315MEN080F010 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.lin314MEN080F010 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.lin313MEN080F010 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.lin312MEN080F010 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.lin311MEN080F010 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.rct310MEN080F010 = New Microsoft.VisualBasic.PowerPacks.RectangleShape
        Me.lbl282MEN080F010 = New System.Windows.Forms.Label
        Me.lbl283MEN080F010 = New System.Windows.Forms.Label
        Me.pnl001MEN000F040.SuspendLayout()
        Me.pnl018MEN000F040.SuspendLayout()
        Me.pnl019MEN000F040.SuspendLayout()
        Me.pnl020MEN000F040.SuspendLayout()
        Me.pnl026MEN000F040.SuspendLayout()
        Me.pnl001MEN000F020.SuspendLayout()
        Me.pnl008MEN000F020.SuspendLayout()
        Me.pnl001MEN000F010.SuspendLayout()
        CType(Me.pct003MEN000F010, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tab001MEN080F010.SuspendLayout()
        Me.tpg002MEN080F010.SuspendLayout()
        Me.tpg155MEN080F010.SuspendLayout()
        Me.SuspendLayout()
        '
        'pnl001MEN000F040
        '
        Me.pnl001MEN000F040.Location = New System.Drawing.Point(131, 3)
        '
        'btn010MEN000F040
        '
        Me.btn010MEN000F040.Location = New System.Drawing.Point(585, 4)
        '
        'btn011MEN000F040
        '
        Me.btn011MEN000F040.Location = New System.Drawing.Point(585, 27)
        '
        'btn012MEN000F040
        '
        Me.btn012MEN000F040.Location = New System.Drawing.Point(691, 4)
        '
        'btn013MEN000F040
        '
        Me.btn013MEN000F040.Location = New System.Drawing.Point(691, 27)
        '
        'btn014MEN000F040
        '
        Me.btn014MEN000F040.ForeColor = System.Drawing.Color.Red
        Me.btn014MEN000F040.Location = New System.Drawing.Point(797, 4)
        '
        'btn015MEN000F040
        '
        Me.btn015MEN000F040.Location = New System.Drawing.Point(797, 27)
        '
        'btn016MEN000F040
        '
        Me.btn016MEN000F040.Location = New System.Drawing.Point(903, 4)
        '
        'btn017MEN000F040
        '
        Me.btn017MEN000F040.Location = New System.Drawing.Point(903, 27)
        '
        'pnl018MEN000F040
        '
        Me.pnl018MEN000F040.Visible = False
        '
        'pnl019MEN000F040
        '
        Me.pnl019MEN000F040.Visible = False
        '
        'pnl020MEN000F040
        '
        Me.pnl020MEN000F040.Visible = False
        '
        'cmb022MEN000F040
        '
        Me.cmb022MEN000F040.Size = New System.Drawing.Size(120, 23)
        '
        'cmb024MEN000F040
        '
        Me.cmb024MEN000F040.Size = New System.Drawing.Size(120, 23)
        '
        'btn025MEN000F040
        '
        Me.btn025MEN000F040.Location = New System.Drawing.Point(2136, 174)
        Me.btn025MEN000F040.Visible = False
        '
        'pnl026MEN000F040
        '
        Me.pnl026MEN000F040.Location = New System.Drawing.Point(2021, 118)
        Me.pnl026MEN000F040.Visible = False
        '
        'lbl010MEN000F030
        '
        Me.lbl010MEN000F030.Size = New System.Drawing.Size(162, 20)
        '
        'lbl013MEN000F030
        '
        Me.lbl013MEN000F030.Size = New System.Drawing.Size(162, 20)
        '
        'lbl014MEN000F030
        '
        Me.lbl014MEN000F030.Location = New System.Drawing.Point(1013, 4)
        Me.lbl014MEN000F030.Size = New System.Drawing.Size(162, 20)
        '
        'lbl015MEN000F030
        '
        Me.lbl015MEN000F030.Location = New System.Drawing.Point(1013, 29)
        Me.lbl015MEN000F030.Size = New System.Drawing.Size(162, 20)
        '
        'pnl001MEN000F020
        '
        Me.pnl001MEN000F020.Size = New System.Drawing.Size(1188, 55)
        '
        'pnl001MEN000F010
        '
        Me.pnl001MEN000F010.Size = New System.Drawing.Size(1190, 55)
        '
        'lbl002MEN000F010
        '
        Me.lbl002MEN000F010.Size = New System.Drawing.Size(113, 35)
        Me.lbl002MEN000F010.Text = "補足１"
        '
        'pct003MEN000F010
        '
        Me.pct003MEN000F010.Size = New System.Drawing.Size(113, 35)
        '
        'btn004MEN000F010
        '
        Me.btn004MEN000F010.Location = New System.Drawing.Point(2073, 174)
        Me.btn004MEN000F010.Visible = False
        '
        'btn005MEN000F010
        '
        Me.btn005MEN000F010.Location = New System.Drawing.Point(2105, 174)
        Me.btn005MEN000F010.Visible = False
        '
        'btn012MEN000F010
        '
        Me.btn012MEN000F010.Location = New System.Drawing.Point(1982, 174)
        '
        'btn018MEN000F010
        '
        Me.btn018MEN000F010.Location = New System.Drawing.Point(1010, 7)
        '
        'btn019MEN000F010
        '
        Me.btn019MEN000F010.Location = New System.Drawing.Point(1098, 7)
        '
        'tab001MEN080F010
        '
        Me.tab001MEN080F010.Controls.Add(Me.tpg002MEN080F010)
        Me.tab001MEN080F010.Controls.Add(Me.tpg155MEN080F010)
        Me.tab001MEN080F010.Location = New System.Drawing.Point(2, 114)
        Me.tab001MEN080F010.Name = "tab001MEN080F010"
        Me.tab001MEN080F010.SelectedIndex = 0
        Me.tab001MEN080F010.Size = New System.Drawing.Size(1187, 516)
        Me.tab001MEN080F010.TabIndex = 1
        Me.tab001MEN080F010.TabStop = False
        '
        'tpg002MEN080F010
        '
        Me.tpg002MEN080F010.BackColor = System.Drawing.SystemColors.Control
        Me.tpg002MEN080F010.Controls.Add(Me.chk154MEN080F010)
        Me.tpg002MEN080F010.Controls.Add(Me.lbl153MEN080F010)
        Me.tpg002MEN080F010.Controls.Add(Me.chk152MEN080F010)
        Me.tpg002MEN080F010.Controls.Add(Me.lbl151MEN080F010)
        Me.tpg002MEN080F010.Controls.Add(Me.chk150MEN080F010)
        Me.tpg002MEN080F010.Controls.Add(Me.lbl149MEN080F010)
        Me.tpg002MEN080F010.Controls.Add(Me.chk148MEN080F010)
        Me.tpg002MEN080F010.Controls.Add(Me.lbl147MEN080F010)
        Me.tpg002MEN080F010.Controls.Add(Me.chk146MEN080F010)
        Me.tpg002MEN080F010.Controls.Add(Me.lbl145MEN080F010)
        Me.tpg002MEN080F010.Controls.Add(Me.chk144MEN080F010)
        Me.tpg002MEN080F010.Controls.Add(Me.lbl143MEN080F010)
        Me.tpg002MEN080F010.Controls.Add(Me.chk142MEN080F010)
        Me.tpg002MEN080F010.Controls.Add(Me.lbl141MEN080F010)
        Me.tpg002MEN080F010.Controls.Add(Me.chk140MEN080F010)
        Me.tpg002MEN080F010.Controls.Add(Me.lbl139MEN080F010)
        Me.tpg002MEN080F010.Controls.Add(Me.chk138MEN080F010)
        Me.tpg002MEN080F010.Controls.Add(Me.lbl137MEN080F010)
        Me.tpg002MEN080F010.Controls.Add(Me.chk136MEN080F010)
        Me.tpg002MEN080F010.Controls.Add(Me.lbl135MEN080F010)
        Me.tpg002MEN080F010.Controls.Add(Me.chk134MEN080F010)
        Me.tpg002MEN080F010.Controls.Add(Me.lbl133MEN080F010)
        Me.tpg002MEN080F010.Controls.Add(Me.chk132MEN080F010)
        Me.tpg002MEN080F010.Controls.Add(Me.lbl131MEN080F010)
        Me.tpg002MEN080F010.Controls.Add(Me.chk130MEN080F010)
        Me.tpg002MEN080F010.Controls.Add(Me.lbl129MEN080F010)
        Me.tpg002MEN080F010.Controls.Add(Me.chk128MEN080F010)
        Me.tpg002MEN080F010.Controls.Add(Me.lbl127MEN080F010)
        Me.tpg002MEN080F010.Controls.Add(Me.chk126MEN080F010)
        Me.tpg002MEN080F010.Controls.Add(Me.lbl125MEN080F010)
        Me.tpg002MEN080F010.Controls.Add(Me.chk124MEN080F010)
        Me.tpg002MEN080F010.Controls.Add(Me.lbl123MEN080F010)
        Me.tpg002MEN080F010.Controls.Add(Me.chk122MEN080F010)
        Me.tpg002MEN080F010.Controls.Add(Me.lbl121MEN080F010)
        Me.tpg002MEN080F010.Controls.Add(Me.chk120MEN080F010)
        Me.tpg002MEN080F010.Controls.Add(Me.lbl119MEN080F010)
        Me.tpg002MEN080F010.Controls.Add(Me.chk118MEN080F010)
        Me.tpg002MEN080F010.Controls.Add(Me.lbl117MEN080F010)
        Me.tpg002MEN080F010.Controls.Add(Me.chk116MEN080F010)
        Me.tpg002MEN080F010.Controls.Add(Me.lbl115MEN080F010)
        Me.tpg002MEN080F010.Controls.Add(Me.chk114MEN080F010)
        Me.tpg002MEN080F010.Controls.Add(Me.lbl113MEN080F010)
        Me.tpg002MEN080F010.Controls.Add(Me.chk112MEN080F010)
        Me.tpg002MEN080F010.Controls.Add(Me.lbl111MEN080F010)
        Me.tpg002MEN080F010.Controls.Add(Me.chk110MEN080F010)
        Me.tpg002MEN080F010.Controls.Add(Me.lbl109MEN080F010)
        Me.tpg002MEN080F010.Controls.Add(Me.chk108MEN080F010)
        Me.tpg002MEN080F010.Controls.Add(Me.lbl107MEN080F010)
        Me.tpg002MEN080F010.Controls.Add(Me.chk106MEN080F010)
        Me.tpg002MEN080F010.Controls.Add(Me.lbl105MEN080F010)
        Me.tpg002MEN080F010.Controls.Add(Me.chk104MEN080F010)
        Me.tpg002MEN080F010.Controls.Add(Me.lbl103MEN080F010)
        Me.tpg002MEN080F010.Controls.Add(Me.chk102MEN080F010)
        Me.tpg002MEN080F010.Controls.Add(Me.lbl101MEN080F010)
        Me.tpg002MEN080F010.Controls.Add(Me.chk100MEN080F010)
        Me.tpg002MEN080F010.Controls.Add(Me.lbl099MEN080F010)
        Me.tpg002MEN080F010.Controls.Add(Me.chk098MEN080F010)
        Me.tpg002MEN080F010.Controls.Add(Me.lbl097MEN080F010)
        Me.tpg002MEN080F010.Controls.Add(Me.chk096MEN080F010)
        Me.tpg002MEN080F010.Controls.Add(Me.lbl095MEN080F010)
        Me.tpg002MEN080F010.Controls.Add(Me.chk094MEN080F010)
        Me.tpg002MEN080F010.Controls.Add(Me.lbl093MEN080F010)
        Me.tpg002MEN080F010.Controls.Add(Me.chk092MEN080F010)
        Me.tpg002MEN080F010.Controls.Add(Me.lbl091MEN080F010)
        Me.tpg002MEN080F010.Controls.Add(Me.chk090MEN080F010)
        Me.tpg002MEN080F010.Controls.Add(Me.lbl089MEN080F010)
        Me.tpg002MEN080F010.Controls.Add(Me.chk088MEN080F010)
        Me.tpg002MEN080F010.Controls.Add(Me.lbl087MEN080F010)
        Me.tpg002MEN080F010.Controls.Add(Me.chk086MEN080F010)
        Me.tpg002MEN080F010.Controls.Add(Me.lbl085MEN080F010)
        Me.tpg002MEN080F010.Controls.Add(Me.chk084MEN080F010)
        Me.tpg002MEN080F010.Controls.Add(Me.lbl083MEN080F010)
        Me.tpg002MEN080F010.Controls.Add(Me.chk082MEN080F010)
        Me.tpg002MEN080F010.Controls.Add(Me.lbl081MEN080F010)
        Me.tpg002MEN080F010.Controls.Add(Me.chk080MEN080F010)
        Me.tpg002MEN080F010.Controls.Add(Me.lbl079MEN080F010)
        Me.tpg002MEN080F010.Controls.Add(Me.chk078MEN080F010)
        Me.tpg002MEN080F010.Controls.Add(Me.lbl077MEN080F010)
        Me.tpg002MEN080F010.Controls.Add(Me.chk076MEN080F010)
        Me.tpg002MEN080F010.Controls.Add(Me.lbl075MEN080F010)
        Me.tpg002MEN080F010.Controls.Add(Me.chk074MEN080F010)
        Me.tpg002MEN080F010.Controls.Add(Me.lbl073MEN080F010)
        Me.tpg002MEN080F010.Controls.Add(Me.chk072MEN080F010)
        Me.tpg002MEN080F010.Controls.Add(Me.lbl071MEN080F010)
        Me.tpg002MEN080F010.Controls.Add(Me.chk070MEN080F010)
        Me.tpg002MEN080F010.Controls.Add(Me.lbl069MEN080F010)
        Me.tpg002MEN080F010.Controls.Add(Me.chk068MEN080F010)
        Me.tpg002MEN080F010.Controls.Add(Me.lbl067MEN080F010)
        Me.tpg002MEN080F010.Controls.Add(Me.chk066MEN080F010)
        Me.tpg002MEN080F010.Controls.Add(Me.lbl065MEN080F010)
        Me.tpg002MEN080F010.Controls.Add(Me.chk064MEN080F010)
        Me.tpg002MEN080F010.Controls.Add(Me.lbl063MEN080F010)
        Me.tpg002MEN080F010.Controls.Add(Me.chk062MEN080F010)
        Me.tpg002MEN080F010.Controls.Add(Me.lbl061MEN080F010)
        Me.tpg002MEN080F010.Controls.Add(Me.chk060MEN080F010)
        Me.tpg002MEN080F010.Controls.Add(Me.lbl059MEN080F010)
        Me.tpg002MEN080F010.Controls.Add(Me.chk058MEN080F010)
        Me.tpg002MEN080F010.Controls.Add(Me.lbl057MEN080F010)
        Me.tpg002MEN080F010.Controls.Add(Me.chk056MEN080F010)
        Me.tpg002MEN080F010.Controls.Add(Me.lbl055MEN080F010)
        Me.tpg002MEN080F010.Controls.Add(Me.chk054MEN080F010)
        Me.tpg002MEN080F010.Controls.Add(Me.lbl053MEN080F010)
        Me.tpg002MEN080F010.Controls.Add(Me.chk052MEN080F010)
        Me.tpg002MEN080F010.Controls.Add(Me.lbl051MEN080F010)
        Me.tpg002MEN080F010.Controls.Add(Me.chk050MEN080F010)
        Me.tpg002MEN080F010.Controls.Add(Me.lbl049MEN080F010)
        Me.tpg002MEN080F010.Controls.Add(Me.chk048MEN080F010)
        Me.tpg002MEN080F010.Controls.Add(Me.lbl047MEN080F010)
        Me.tpg002MEN080F010.Controls.Add(Me.chk046MEN080F010)
        Me.tpg002MEN080F010.Controls.Add(Me.lbl045MEN080F010)
        Me.tpg002MEN080F010.Controls.Add(Me.chk044MEN080F010)
        Me.tpg002MEN080F010.Controls.Add(Me.lbl043MEN080F010)
        Me.tpg002MEN080F010.Controls.Add(Me.chk042MEN080F010)
        Me.tpg002MEN080F010.Controls.Add(Me.lbl041MEN080F010)
        Me.tpg002MEN080F010.Controls.Add(Me.chk040MEN080F010)
        Me.tpg002MEN080F010.Controls.Add(Me.lbl039MEN080F010)
        Me.tpg002MEN080F010.Controls.Add(Me.chk038MEN080F010)
        Me.tpg002MEN080F010.Controls.Add(Me.lbl037MEN080F010)
        Me.tpg002MEN080F010.Controls.Add(Me.chk036MEN080F010)
        Me.tpg002MEN080F010.Controls.Add(Me.lbl035MEN080F010)
        Me.tpg002MEN080F010.Controls.Add(Me.chk034MEN080F010)
        Me.tpg002MEN080F010.Controls.Add(Me.lbl033MEN080F010)
        Me.tpg002MEN080F010.Controls.Add(Me.chk032MEN080F010)
        Me.tpg002MEN080F010.Controls.Add(Me.lbl031MEN080F010)
        Me.tpg002MEN080F010.Controls.Add(Me.chk030MEN080F010)
        Me.tpg002MEN080F010.Controls.Add(Me.lbl029MEN080F010)
        Me.tpg002MEN080F010.Controls.Add(Me.chk028MEN080F010)
        Me.tpg002MEN080F010.Controls.Add(Me.lbl027MEN080F010)
        Me.tpg002MEN080F010.Controls.Add(Me.chk026MEN080F010)
        Me.tpg002MEN080F010.Controls.Add(Me.lbl025MEN080F010)
        Me.tpg002MEN080F010.Controls.Add(Me.chk024MEN080F010)
        Me.tpg002MEN080F010.Controls.Add(Me.lbl023MEN080F010)
        Me.tpg002MEN080F010.Controls.Add(Me.chk022MEN080F010)
        Me.tpg002MEN080F010.Controls.Add(Me.lbl021MEN080F010)
        Me.tpg002MEN080F010.Controls.Add(Me.chk020MEN080F010)
        Me.tpg002MEN080F010.Controls.Add(Me.lbl019MEN080F010)
        Me.tpg002MEN080F010.Controls.Add(Me.chk018MEN080F010)
        Me.tpg002MEN080F010.Controls.Add(Me.lbl017MEN080F010)
        Me.tpg002MEN080F010.Controls.Add(Me.chk016MEN080F010)
        Me.tpg002MEN080F010.Controls.Add(Me.lbl015MEN080F010)
        Me.tpg002MEN080F010.Controls.Add(Me.chk014MEN080F010)
        Me.tpg002MEN080F010.Controls.Add(Me.lbl013MEN080F010)
        Me.tpg002MEN080F010.Controls.Add(Me.chk012MEN080F010)
        Me.tpg002MEN080F010.Controls.Add(Me.lbl011MEN080F010)
        Me.tpg002MEN080F010.Controls.Add(Me.lbl010MEN080F010)
        Me.tpg002MEN080F010.Controls.Add(Me.lbl009MEN080F010)
        Me.tpg002MEN080F010.Controls.Add(Me.lbl008MEN080F010)
        Me.tpg002MEN080F010.Controls.Add(Me.lbl007MEN080F010)
        Me.tpg002MEN080F010.Controls.Add(Me.lbl006MEN080F010)
        Me.tpg002MEN080F010.Controls.Add(Me.lbl005MEN080F010)
        Me.tpg002MEN080F010.Controls.Add(Me.lbl004MEN080F010)
        Me.tpg002MEN080F010.Controls.Add(Me.lbl003MEN080F010)
        Me.tpg002MEN080F010.Controls.Add(Me.spc336MEN080F010)
        Me.tpg002MEN080F010.Location = New System.Drawing.Point(4, 24)
        Me.tpg002MEN080F010.Name = "tpg002MEN080F010"
        Me.tpg002MEN080F010.Size = New System.Drawing.Size(1179, 488)
        Me.tpg002MEN080F010.TabIndex = 1
        Me.tpg002MEN080F010.Text = "　　補足1-1　　"
        '
        'chk154MEN080F010
        '
        Me.chk154MEN080F010.AutoEllipsis = True
        Me.chk154MEN080F010.LinkControls = New String() {}
        Me.chk154MEN080F010.Location = New System.Drawing.Point(991, 418)
        Me.chk154MEN080F010.Name = "chk154MEN080F010"
        Me.chk154MEN080F010.Size = New System.Drawing.Size(186, 19)
        Me.chk154MEN080F010.TabIndex = 72
        Me.chk154MEN080F010.Text = "補足1項目72"
        '
        'lbl153MEN080F010
        '
        Me.lbl153MEN080F010.AutoEllipsis = True
        Me.lbl153MEN080F010.Location = New System.Drawing.Point(884, 419)
        Me.lbl153MEN080F010.Name = "lbl153MEN080F010"
        Me.lbl153MEN080F010.Size = New System.Drawing.Size(103, 15)
        Me.lbl153MEN080F010.TabIndex = 0
        Me.lbl153MEN080F010.Text = "補足1分類72"
        '
        'chk152MEN080F010
        '
        Me.chk152MEN080F010.AutoEllipsis = True
        Me.chk152MEN080F010.LinkControls = New String() {}
        Me.chk152MEN080F010.Location = New System.Drawing.Point(991, 395)
        Me.chk152MEN080F010.Name = "chk152MEN080F010"
        Me.chk152MEN080F010.Size = New System.Drawing.Size(186, 19)
        Me.chk152MEN080F010.TabIndex = 71
        Me.chk152MEN080F010.Text = "補足1項目71"
        '
        'lbl151MEN080F010
        '
        Me.lbl151MEN080F010.AutoEllipsis = True
        Me.lbl151MEN080F010.Location = New System.Drawing.Point(884, 396)
        Me.lbl151MEN080F010.Name = "lbl151MEN080F010"
        Me.lbl151MEN080F010.Size = New System.Drawing.Size(103, 15)
        Me.lbl151MEN080F010.TabIndex = 0
        Me.lbl151MEN080F010.Text = "補足1分類71"
        '
        'chk150MEN080F010
        '
        Me.chk150MEN080F010.AutoEllipsis = True
        Me.chk150MEN080F010.LinkControls = New String() {}
        Me.chk150MEN080F010.Location = New System.Drawing.Point(991, 372)
        Me.chk150MEN080F010.Name = "chk150MEN080F010"
        Me.chk150MEN080F010.Size = New System.Drawing.Size(186, 19)
        Me.chk150MEN080F010.TabIndex = 70
        Me.chk150MEN080F010.Text = "補足1項目70"
        '
        'lbl149MEN080F010
        '
        Me.lbl149MEN080F010.AutoEllipsis = True
        Me.lbl149MEN080F010.Location = New System.Drawing.Point(884, 373)
        Me.lbl149MEN080F010.Name = "lbl149MEN080F010"
        Me.lbl149MEN080F010.Size = New System.Drawing.Size(103, 15)
        Me.lbl149MEN080F010.TabIndex = 0
        Me.lbl149MEN080F010.Text = "補足1分類70"
        '
        'chk148MEN080F010
        '
        Me.chk148MEN080F010.AutoEllipsis = True
        Me.chk148MEN080F010.LinkControls = New String() {}
        Me.chk148MEN080F010.Location = New System.Drawing.Point(991, 349)
        Me.chk148MEN080F010.Name = "chk148MEN080F010"
        Me.chk148MEN080F010.Size = New System.Drawing.Size(186, 19)
        Me.chk148MEN080F010.TabIndex = 69
        Me.chk148MEN080F010.Text = "補足1項目69"
        '
        'lbl147MEN080F010
        '
        Me.lbl147MEN080F010.AutoEllipsis = True
        Me.lbl147MEN080F010.Location = New System.Drawing.Point(884, 350)
        Me.lbl147MEN080F010.Name = "lbl147MEN080F010"
        Me.lbl147MEN080F010.Size = New System.Drawing.Size(103, 15)
        Me.lbl147MEN080F010.TabIndex = 0
        Me.lbl147MEN080F010.Text = "補足1分類69"
        '
        'chk146MEN080F010
        '
        Me.chk146MEN080F010.AutoEllipsis = True
        Me.chk146MEN080F010.LinkControls = New String() {}
        Me.chk146MEN080F010.Location = New System.Drawing.Point(991, 326)
        Me.chk146MEN080F010.Name = "chk146MEN080F010"
        Me.chk146MEN080F010.Size = New System.Drawing.Size(186, 19)
        Me.chk146MEN080F010.TabIndex = 68
        Me.chk146MEN080F010.Text = "補足1項目68"
        '
        'lbl145MEN080F010
        '
        Me.lbl145MEN080F010.AutoEllipsis = True
        Me.lbl145MEN080F010.Location = New System.Drawing.Point(884, 327)
        Me.lbl145MEN080F010.Name = "lbl145MEN080F010"
        Me.lbl145MEN080F010.Size = New System.Drawing.Size(103, 15)
        Me.lbl145MEN080F010.TabIndex = 0
        Me.lbl145MEN080F010.Text = "補足1分類68"
        '
        'chk144MEN080F010
        '
        Me.chk144MEN080F010.AutoEllipsis = True
        Me.chk144MEN080F010.LinkControls = New String() {}
        Me.chk144MEN080F010.Location = New System.Drawing.Point(991, 303)
        Me.chk144MEN080F010.Name = "chk144MEN080F010"
        Me.chk144MEN080F010.Size = New System.Drawing.Size(186, 19)
        Me.chk144MEN080F010.TabIndex = 67
        Me.chk144MEN080F010.Text = "補足1項目67"
        '
        'lbl143MEN080F010
        '
        Me.lbl143MEN080F010.AutoEllipsis = True
        Me.lbl143MEN080F010.Location = New System.Drawing.Point(884, 304)
        Me.lbl143MEN080F010.Name = "lbl143MEN080F010"
        Me.lbl143MEN080F010.Size = New System.Drawing.Size(103, 15)
        Me.lbl143MEN080F010.TabIndex = 0
        Me.lbl143MEN080F010.Text = "補足1分類67"
        '
        'chk142MEN080F010
        '
        Me.chk142MEN080F010.AutoEllipsis = True
        Me.chk142MEN080F010.LinkControls = New String() {}
        Me.chk142MEN080F010.Location = New System.Drawing.Point(991, 280)
        Me.chk142MEN080F010.Name = "chk142MEN080F010"
        Me.chk142MEN080F010.Size = New System.Drawing.Size(186, 19)
        Me.chk142MEN080F010.TabIndex = 66
        Me.chk142MEN080F010.Text = "補足1項目66"
        '
        'lbl141MEN080F010
        '
        Me.lbl141MEN080F010.AutoEllipsis = True
        Me.lbl141MEN080F010.Location = New System.Drawing.Point(884, 281)
        Me.lbl141MEN080F010.Name = "lbl141MEN080F010"
        Me.lbl141MEN080F010.Size = New System.Drawing.Size(103, 15)
        Me.lbl141MEN080F010.TabIndex = 0
        Me.lbl141MEN080F010.Text = "補足1分類66"
        '
        'chk140MEN080F010
        '
        Me.chk140MEN080F010.AutoEllipsis = True
        Me.chk140MEN080F010.LinkControls = New String() {}
        Me.chk140MEN080F010.Location = New System.Drawing.Point(991, 257)
        Me.chk140MEN080F010.Name = "chk140MEN080F010"
        Me.chk140MEN080F010.Size = New System.Drawing.Size(186, 19)
        Me.chk140MEN080F010.TabIndex = 65
        Me.chk140MEN080F010.Text = "補足1項目65"
        '
        'lbl139MEN080F010
        '
        Me.lbl139MEN080F010.AutoEllipsis = True
        Me.lbl139MEN080F010.Location = New System.Drawing.Point(884, 258)
        Me.lbl139MEN080F010.Name = "lbl139MEN080F010"
        Me.lbl139MEN080F010.Size = New System.Drawing.Size(103, 15)
        Me.lbl139MEN080F010.TabIndex = 0
        Me.lbl139MEN080F010.Text = "補足1分類65"
        '
        'chk138MEN080F010
        '
        Me.chk138MEN080F010.AutoEllipsis = True
        Me.chk138MEN080F010.LinkControls = New String() {}
        Me.chk138MEN080F010.Location = New System.Drawing.Point(991, 234)
        Me.chk138MEN080F010.Name = "chk138MEN080F010"
        Me.chk138MEN080F010.Size = New System.Drawing.Size(186, 19)
        Me.chk138MEN080F010.TabIndex = 64
        Me.chk138MEN080F010.Text = "補足1項目64"
        '
        'lbl137MEN080F010
        '
        Me.lbl137MEN080F010.AutoEllipsis = True
        Me.lbl137MEN080F010.Location = New System.Drawing.Point(884, 235)
        Me.lbl137MEN080F010.Name = "lbl137MEN080F010"
        Me.lbl137MEN080F010.Size = New System.Drawing.Size(103, 15)
        Me.lbl137MEN080F010.TabIndex = 0
        Me.lbl137MEN080F010.Text = "補足1分類64"
        '
        'chk136MEN080F010
        '
        Me.chk136MEN080F010.AutoEllipsis = True
        Me.chk136MEN080F010.LinkControls = New String() {}
        Me.chk136MEN080F010.Location = New System.Drawing.Point(991, 211)
        Me.chk136MEN080F010.Name = "chk136MEN080F010"
        Me.chk136MEN080F010.Size = New System.Drawing.Size(186, 19)
        Me.chk136MEN080F010.TabIndex = 63
        Me.chk136MEN080F010.Text = "補足1項目63"
        '
        'lbl135MEN080F010
        '
        Me.lbl135MEN080F010.AutoEllipsis = True
        Me.lbl135MEN080F010.Location = New System.Drawing.Point(884, 212)
        Me.lbl135MEN080F010.Name = "lbl135MEN080F010"
        Me.lbl135MEN080F010.Size = New System.Drawing.Size(103, 15)
        Me.lbl135MEN080F010.TabIndex = 0
        Me.lbl135MEN080F010.Text = "補足1分類63"
        '
        'chk134MEN080F010
        '
        Me.chk134MEN080F010.AutoEllipsis = True
        Me.chk134MEN080F010.LinkControls = New String() {}
        Me.chk134MEN080F010.Location = New System.Drawing.Point(991, 188)
        Me.chk134MEN080F010.Name = "chk134MEN080F010"
        Me.chk134MEN080F010.Size = New System.Drawing.Size(186, 19)
        Me.chk134MEN080F010.TabIndex = 62
        Me.chk134MEN080F010.Text = "補足1項目62"
        '
        'lbl133MEN080F010
        '
        Me.lbl133MEN080F010.AutoEllipsis = True
        Me.lbl133MEN080F010.Location = New System.Drawing.Point(884, 189)
        Me.lbl133MEN080F010.Name = "lbl133MEN080F010"
        Me.lbl133MEN080F010.Size = New System.Drawing.Size(103, 15)
        Me.lbl133MEN080F010.TabIndex = 0
        Me.lbl133MEN080F010.Text = "補足1分類62"
        '
        'chk132MEN080F010
        '
        Me.chk132MEN080F010.AutoEllipsis = True
        Me.chk132MEN080F010.LinkControls = New String() {}
        Me.chk132MEN080F010.Location = New System.Drawing.Point(991, 165)
        Me.chk132MEN080F010.Name = "chk132MEN080F010"
        Me.chk132MEN080F010.Size = New System.Drawing.Size(186, 19)
        Me.chk132MEN080F010.TabIndex = 61
        Me.chk132MEN080F010.Text = "補足1項目61"
        '
        'lbl131MEN080F010
        '
        Me.lbl131MEN080F010.AutoEllipsis = True
        Me.lbl131MEN080F010.Location = New System.Drawing.Point(884, 166)
        Me.lbl131MEN080F010.Name = "lbl131MEN080F010"
        Me.lbl131MEN080F010.Size = New System.Drawing.Size(103, 15)
        Me.lbl131MEN080F010.TabIndex = 0
        Me.lbl131MEN080F010.Text = "補足1分類61"
        '
        'chk130MEN080F010
        '
        Me.chk130MEN080F010.AutoEllipsis = True
        Me.chk130MEN080F010.LinkControls = New String() {}
        Me.chk130MEN080F010.Location = New System.Drawing.Point(991, 142)
        Me.chk130MEN080F010.Name = "chk130MEN080F010"
        Me.chk130MEN080F010.Size = New System.Drawing.Size(186, 19)
        Me.chk130MEN080F010.TabIndex = 60
        Me.chk130MEN080F010.Text = "補足1項目60"
        Me.chk130MEN080F010.UseVisualStyleBackColor = True
        '
        'lbl129MEN080F010
        '
        Me.lbl129MEN080F010.AutoEllipsis = True
        Me.lbl129MEN080F010.Location = New System.Drawing.Point(884, 143)
        Me.lbl129MEN080F010.Name = "lbl129MEN080F010"
        Me.lbl129MEN080F010.Size = New System.Drawing.Size(103, 15)
        Me.lbl129MEN080F010.TabIndex = 0
        Me.lbl129MEN080F010.Text = "補足1分類60"
        '
        'chk128MEN080F010
        '
        Me.chk128MEN080F010.AutoEllipsis = True
        Me.chk128MEN080F010.LinkControls = New String() {}
        Me.chk128MEN080F010.Location = New System.Drawing.Point(991, 119)
        Me.chk128MEN080F010.Name = "chk128MEN080F010"
        Me.chk128MEN080F010.Size = New System.Drawing.Size(186, 19)
        Me.chk128MEN080F010.TabIndex = 59
        Me.chk128MEN080F010.Text = "補足1項目59"
        Me.chk128MEN080F010.UseVisualStyleBackColor = True
        '
        'lbl127MEN080F010
        '
        Me.lbl127MEN080F010.AutoEllipsis = True
        Me.lbl127MEN080F010.Location = New System.Drawing.Point(884, 120)
        Me.lbl127MEN080F010.Name = "lbl127MEN080F010"
        Me.lbl127MEN080F010.Size = New System.Drawing.Size(103, 15)
        Me.lbl127MEN080F010.TabIndex = 0
        Me.lbl127MEN080F010.Text = "補足1分類59"
        '
        'chk126MEN080F010
        '
        Me.chk126MEN080F010.AutoEllipsis = True
        Me.chk126MEN080F010.LinkControls = New String() {}
        Me.chk126MEN080F010.Location = New System.Drawing.Point(991, 96)
        Me.chk126MEN080F010.Name = "chk126MEN080F010"
        Me.chk126MEN080F010.Size = New System.Drawing.Size(186, 19)
        Me.chk126MEN080F010.TabIndex = 58
        Me.chk126MEN080F010.Text = "補足1項目58"
        Me.chk126MEN080F010.UseVisualStyleBackColor = True
        '
        'lbl125MEN080F010
        '
        Me.lbl125MEN080F010.AutoEllipsis = True
        Me.lbl125MEN080F010.Location = New System.Drawing.Point(884, 97)
        Me.lbl125MEN080F010.Name = "lbl125MEN080F010"
        Me.lbl125MEN080F010.Size = New System.Drawing.Size(103, 15)
        Me.lbl125MEN080F010.TabIndex = 0
        Me.lbl125MEN080F010.Text = "補足1分類58"
        '
        'chk124MEN080F010
        '
        Me.chk124MEN080F010.AutoEllipsis = True
        Me.chk124MEN080F010.LinkControls = New String() {}
        Me.chk124MEN080F010.Location = New System.Drawing.Point(991, 73)
        Me.chk124MEN080F010.Name = "chk124MEN080F010"
        Me.chk124MEN080F010.Size = New System.Drawing.Size(186, 19)
        Me.chk124MEN080F010.TabIndex = 57
        Me.chk124MEN080F010.Text = "補足1項目57"
        Me.InitializeComponentPart2()
        Me.InitializeComponentPart3()
        Me.InitializeComponentPart4()
        Me.InitializeComponentPart5()
    End Sub
End Class
