Partial Class MEN020F010
    Inherits MEN000F020

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.tab105MEN020F010 = New System.Windows.Forms.TabControl
        Me.tpg106MEN020F010 = New System.Windows.Forms.TabPage
        Me.dgv126MEN020F010 = New System.Windows.Forms.DataGridView
        Me.c01126MEN020F010 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.c02126MEN020F010 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.c03126MEN020F010 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.c04126MEN020F010 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.c05126MEN020F010 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.c06126MEN020F010 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.c07126MEN020F010 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.c08126MEN020F010 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.c09126MEN020F010 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.c10126MEN020F010 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.c11126MEN020F010 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.c12126MEN020F010 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.c13126MEN020F010 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.c14126MEN020F010 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.lbl125MEN020F010 = New System.Windows.Forms.Label
        Me.lbl124MEN020F010 = New System.Windows.Forms.Label
        Me.cmb123MEN020F010 = New XCM.BT_MultiComboBox
        Me.lbl122MEN020F010 = New System.Windows.Forms.Label
        Me.lbl121MEN020F010 = New System.Windows.Forms.Label
        Me.cmb120MEN020F010 = New XCM.BT_MultiComboBox
        Me.lbl119MEN020F010 = New System.Windows.Forms.Label
        Me.lbl118MEN020F010 = New System.Windows.Forms.Label
        Me.cmb117MEN020F010 = New XCM.BT_MultiComboBox
        Me.lbl116MEN020F010 = New System.Windows.Forms.Label
        Me.lbl115MEN020F010 = New System.Windows.Forms.Label
        Me.cmb114MEN020F010 = New XCM.BT_MultiComboBox
        Me.lbl113MEN020F010 = New System.Windows.Forms.Label
        Me.lbl112MEN020F010 = New System.Windows.Forms.Label
        Me.cmb111MEN020F010 = New XCM.BT_MultiComboBox
        Me.lbl110MEN020F010 = New System.Windows.Forms.Label
        Me.lbl109MEN020F010 = New System.Windows.Forms.Label
        Me.cmb108MEN020F010 = New XCM.BT_MultiComboBox
        Me.lbl107MEN020F010 = New System.Windows.Forms.Label
        Me.tpg127MEN020F010 = New System.Windows.Forms.TabPage
        Me.lbl166MEN020F010 = New System.Windows.Forms.Label
        Me.lbl165MEN020F010 = New System.Windows.Forms.Label
        Me.lbl164MEN020F010 = New System.Windows.Forms.Label
        Me.lbl163MEN020F010 = New System.Windows.Forms.Label
        Me.lbl162MEN020F010 = New System.Windows.Forms.Label
        Me.lbl161MEN020F010 = New System.Windows.Forms.Label
        Me.lbl160MEN020F010 = New System.Windows.Forms.Label
        Me.lbl159MEN020F010 = New System.Windows.Forms.Label
        Me.lbl158MEN020F010 = New System.Windows.Forms.Label
        Me.lbl157MEN020F010 = New System.Windows.Forms.Label
        Me.lbl156MEN020F010 = New System.Windows.Forms.Label
        Me.lbl155MEN020F010 = New System.Windows.Forms.Label
        Me.lbl154MEN020F010 = New System.Windows.Forms.Label
        Me.lbl153MEN020F010 = New System.Windows.Forms.Label
        Me.lbl152MEN020F010 = New System.Windows.Forms.Label
        Me.lbl151MEN020F010 = New System.Windows.Forms.Label
        Me.lbl150MEN020F010 = New System.Windows.Forms.Label
        Me.lbl149MEN020F010 = New System.Windows.Forms.Label
        Me.lbl148MEN020F010 = New System.Windows.Forms.Label
        Me.lbl147MEN020F010 = New System.Windows.Forms.Label
        Me.lbl146MEN020F010 = New System.Windows.Forms.Label
        Me.lbl145MEN020F010 = New System.Windows.Forms.Label
        Me.lbl144MEN020F010 = New System.Windows.Forms.Label
        Me.lbl143MEN020F010 = New System.Windows.Forms.Label
        Me.lbl142MEN020F010 = New System.Windows.Forms.Label
        Me.lbl141MEN020F010 = New System.Windows.Forms.Label
        Me.lbl140MEN020F010 = New System.Windows.Forms.Label
        Me.lbl139MEN020F010 = New System.Windows.Forms.Label
        Me.lbl138MEN020F010 = New System.Windows.Forms.Label
        Me.lbl137MEN020F010 = New System.Windows.Forms.Label
        Me.lbl136MEN020F010 = New System.Windows.Forms.Label
        Me.lbl135MEN020F010 = New System.Windows.Forms.Label
        Me.lbl134MEN020F010 = New System.Windows.Forms.Label
        Me.lbl133MEN020F010 = New System.Windows.Forms.Label
        Me.lbl132MEN020F010 = New System.Windows.Forms.Label
        Me.lbl131MEN020F010 = New System.Windows.Forms.Label
        Me.lbl130MEN020F010 = New System.Windows.Forms.Label
        Me.lbl129MEN020F010 = New System.Windows.Forms.Label
        Me.lbl128MEN020F010 = New System.Windows.Forms.Label
        Me.tpg167MEN020F010 = New System.Windows.Forms.TabPage
        Me.lbl214MEN020F010 = New System.Windows.Forms.Label
        Me.lbl213MEN020F010 = New System.Windows.Forms.Label
        Me.lbl212MEN020F010 = New System.Windows.Forms.Label
        Me.lbl211MEN020F010 = New System.Windows.Forms.Label
        Me.lbl210MEN020F010 = New System.Windows.Forms.Label
        Me.lbl209MEN020F010 = New System.Windows.Forms.Label
        Me.lbl208MEN020F010 = New System.Windows.Forms.Label
        Me.lbl207MEN020F010 = New System.Windows.Forms.Label
        Me.lbl206MEN020F010 = New System.Windows.Forms.Label
        Me.lbl205MEN020F010 = New System.Windows.Forms.Label
        Me.lbl204MEN020F010 = New System.Windows.Forms.Label
        Me.lbl203MEN020F010 = New System.Windows.Forms.Label
        Me.lbl202MEN020F010 = New System.Windows.Forms.Label
        Me.lbl201MEN020F010 = New System.Windows.Forms.Label
        Me.lbl200MEN020F010 = New System.Windows.Forms.Label
        Me.lbl199MEN020F010 = New System.Windows.Forms.Label
        Me.lbl198MEN020F010 = New System.Windows.Forms.Label
        Me.lbl197MEN020F010 = New System.Windows.Forms.Label
        Me.lbl196MEN020F010 = New System.Windows.Forms.Label
        Me.lbl195MEN020F010 = New System.Windows.Forms.Label
        Me.lbl194MEN020F010 = New System.Windows.Forms.Label
        Me.lbl193MEN020F010 = New System.Windows.Forms.Label
        Me.lbl192MEN020F010 = New System.Windows.Forms.Label
        Me.lbl191MEN020F010 = New System.Windows.Forms.Label
        Me.lbl190MEN020F010 = New System.Windows.Forms.Label
        Me.lbl189MEN020F010 = New System.Windows.Forms.Label
        Me.lbl188MEN020F010 = New System.Windows.Forms.Label
        Me.lbl187MEN020F010 = New System.Windows.Forms.Label
        Me.lbl186MEN020F010 = New System.Windows.Forms.Label
        Me.lbl185MEN020F010 = New System.Windows.Forms.Label
        Me.lbl184MEN020F010 = New System.Windows.Forms.Label
        Me.lbl183MEN020F010 = New System.Windows.Forms.Label
        Me.lbl182MEN020F010 = New System.Windows.Forms.Label
        Me.lbl181MEN020F010 = New System.Windows.Forms.Label
        Me.lbl180MEN020F010 = New System.Windows.Forms.Label
        Me.lbl179MEN020F010 = New System.Windows.Forms.Label
        Me.lbl178MEN020F010 = New System.Windows.Forms.Label
        Me.lbl177MEN020F010 = New System.Windows.Forms.Label
        Me.lbl176MEN020F010 = New System.Windows.Forms.Label
        Me.lbl175MEN020F010 = New System.Windows.Forms.Label
        Me.lbl174MEN020F010 = New System.Windows.Forms.Label
        Me.lbl173MEN020F010 = New System.Windows.Forms.Label
        Me.lbl172MEN020F010 = New System.Windows.Forms.Label
        Me.lbl171MEN020F010 = New System.Windows.Forms.Label
        Me.lbl170MEN020F010 = New System.Windows.Forms.Label
        Me.lbl169MEN020F010 = New System.Windows.Forms.Label
        Me.lbl168MEN020F010 = New System.Windows.Forms.Label
        Me.tpg215MEN020F010 = New System.Windows.Forms.TabPage
        Me.lbl287MEN020F010 = New System.Windows.Forms.Label
        Me.lbl286MEN020F010 = New System.Windows.Forms.Label
        Me.lbl285MEN020F010 = New System.Windows.Forms.Label
        Me.lbl284MEN020F010 = New System.Windows.Forms.Label
        Me.lbl283MEN020F010 = New System.Windows.Forms.Label
        Me.lbl282MEN020F010 = New System.Windows.Forms.Label
        Me.lbl281MEN020F010 = New System.Windows.Forms.Label
        Me.lbl280MEN020F010 = New System.Windows.Forms.Label
        Me.lbl279MEN020F010 = New System.Windows.Forms.Label
        Me.lbl278MEN020F010 = New System.Windows.Forms.Label
        Me.lbl277MEN020F010 = New System.Windows.Forms.Label
        Me.lbl276MEN020F010 = New System.Windows.Forms.Label
        Me.lbl275MEN020F010 = New System.Windows.Forms.Label
        Me.lbl274MEN020F010 = New System.Windows.Forms.Label
        Me.lbl273MEN020F010 = New System.Windows.Forms.Label
        Me.lbl272MEN020F010 = New System.Windows.Forms.Label
        Me.lbl271MEN020F010 = New System.Windows.Forms.Label
        Me.lbl270MEN020F010 = New System.Windows.Forms.Label
        Me.lbl269MEN020F010 = New System.Windows.Forms.Label
        Me.lbl268MEN020F010 = New System.Windows.Forms.Label
        Me.lbl267MEN020F010 = New System.Windows.Forms.Label
        Me.lbl266MEN020F010 = New System.Windows.Forms.Label
        Me.lbl265MEN020F010 = New System.Windows.Forms.Label
        Me.lbl264MEN020F010 = New System.Windows.Forms.Label
        Me.lbl263MEN020F010 = New System.Windows.Forms.Label
        Me.lbl262MEN020F010 = New System.Windows.Forms.Label
        Me.lbl261MEN020F010 = New System.Windows.Forms.Label
        Me.lbl260MEN020F010 = New System.Windows.Forms.Label
        Me.lbl259MEN020F010 = New System.Windows.Forms.Label
        Me.lbl258MEN020F010 = New System.Windows.Forms.Label
        Me.lbl257MEN020F010 = New System.Windows.Forms.Label
        Me.lbl256MEN020F010 = New System.Windows.Forms.Label
        Me.lbl255MEN020F010 = New System.Windows.Forms.Label
        Me.lbl254MEN020F010 = New System.Windows.Forms.Label
        Me.lbl253MEN020F010 = New System.Windows.Forms.Label
        Me.lbl252MEN020F010 = New System.Windows.Forms.Label
        Me.lbl251MEN020F010 = New System.Windows.Forms.Label
        Me.lbl250MEN020F010 = New System.Windows.Forms.Label
        Me.lbl249MEN020F010 = New System.Windows.Forms.Label
        Me.lbl248MEN020F010 = New System.Windows.Forms.Label
        Me.lbl247MEN020F010 = New System.Windows.Forms.Label
        Me.lbl246MEN020F010 = New System.Windows.Forms.Label
        Me.lbl245MEN020F010 = New System.Windows.Forms.Label
        Me.lbl244MEN020F010 = New System.Windows.Forms.Label
        Me.lbl243MEN020F010 = New System.Windows.Forms.Label
        Me.lbl242MEN020F010 = New System.Windows.Forms.Label
        Me.lbl241MEN020F010 = New System.Windows.Forms.Label
        Me.lbl240MEN020F010 = New System.Windows.Forms.Label
        Me.lbl239MEN020F010 = New System.Windows.Forms.Label
        Me.lbl238MEN020F010 = New System.Windows.Forms.Label
        Me.lbl237MEN020F010 = New System.Windows.Forms.Label
        Me.lbl236MEN020F010 = New System.Windows.Forms.Label
        Me.lbl235MEN020F010 = New System.Windows.Forms.Label
        Me.lbl234MEN020F010 = New System.Windows.Forms.Label
        Me.lbl233MEN020F010 = New System.Windows.Forms.Label
        Me.lbl232MEN020F010 = New System.Windows.Forms.Label
        Me.lbl231MEN020F010 = New System.Windows.Forms.Label
        Me.lbl230MEN020F010 = New System.Windows.Forms.Label
        Me.lbl229MEN020F010 = New System.Windows.Forms.Label
        Me.lbl228MEN020F010 = New System.Windows.Forms.Label
        Me.lbl227MEN020F010 = New System.Windows.Forms.Label
        Me.lbl226MEN020F010 = New System.Windows.Forms.Label
        Me.lbl225MEN020F010 = New System.Windows.Forms.Label
        Me.lbl224MEN020F010 = New System.Windows.Forms.Label
        Me.lbl223MEN020F010 = New System.Windows.Forms.Label
        Me.lbl222MEN020F010 = New System.Windows.Forms.Label
        Me.lbl221MEN020F010 = New System.Windows.Forms.Label
        Me.lbl220MEN020F010 = New System.Windows.Forms.Label
        Me.lbl219MEN020F010 = New System.Windows.Forms.Label
        Me.lbl218MEN020F010 = New System.Windows.Forms.Label
        Me.lbl217MEN020F010 = New System.Windows.Forms.Label
        Me.lbl216MEN020F010 = New System.Windows.Forms.Label
        Me.tpg288MEN020F010 = New System.Windows.Forms.TabPage
        Me.lbl360MEN020F010 = New System.Windows.Forms.Label
        Me.lbl359MEN020F010 = New System.Windows.Forms.Label
        Me.lbl358MEN020F010 = New System.Windows.Forms.Label
        Me.lbl357MEN020F010 = New System.Windows.Forms.Label
        Me.lbl356MEN020F010 = New System.Windows.Forms.Label
        Me.lbl355MEN020F010 = New System.Windows.Forms.Label
        Me.lbl354MEN020F010 = New System.Windows.Forms.Label
        Me.lbl353MEN020F010 = New System.Windows.Forms.Label
        Me.lbl352MEN020F010 = New System.Windows.Forms.Label
        Me.lbl351MEN020F010 = New System.Windows.Forms.Label
        Me.lbl350MEN020F010 = New System.Windows.Forms.Label
        Me.lbl349MEN020F010 = New System.Windows.Forms.Label
        Me.lbl348MEN020F010 = New System.Windows.Forms.Label
        Me.lbl347MEN020F010 = New System.Windows.Forms.Label
        Me.lbl346MEN020F010 = New System.Windows.Forms.Label
        Me.lbl345MEN020F010 = New System.Windows.Forms.Label
        Me.lbl344MEN020F010 = New System.Windows.Forms.Label
        Me.lbl343MEN020F010 = New System.Windows.Forms.Label
        Me.lbl342MEN020F010 = New System.Windows.Forms.Label
        Me.lbl341MEN020F010 = New System.Windows.Forms.Label
        Me.lbl340MEN020F010 = New System.Windows.Forms.Label
        Me.lbl339MEN020F010 = New System.Windows.Forms.Label
        Me.lbl338MEN020F010 = New System.Windows.Forms.Label
        Me.lbl337MEN020F010 = New System.Windows.Forms.Label
        Me.lbl336MEN020F010 = New System.Windows.Forms.Label
        Me.lbl335MEN020F010 = New System.Windows.Forms.Label
        Me.lbl334MEN020F010 = New System.Windows.Forms.Label
        Me.lbl333MEN020F010 = New System.Windows.Forms.Label
        Me.lbl332MEN020F010 = New System.Windows.Forms.Label
        Me.lbl331MEN020F010 = New System.Windows.Forms.Label
        Me.lbl330MEN020F010 = New System.Windows.Forms.Label
        Me.lbl329MEN020F010 = New System.Windows.Forms.Label
        Me.lbl328MEN020F010 = New System.Windows.Forms.Label
        Me.lbl327MEN020F010 = New System.Windows.Forms.Label
        Me.lbl326MEN020F010 = New System.Windows.Forms.Label
        Me.lbl325MEN020F010 = New System.Windows.Forms.Label
        Me.lbl324MEN020F010 = New System.Windows.Forms.Label
        Me.lbl323MEN020F010 = New System.Windows.Forms.Label
        Me.lbl322MEN020F010 = New System.Windows.Forms.Label
        Me.lbl321MEN020F010 = New System.Windows.Forms.Label
        Me.lbl320MEN020F010 = New System.Windows.Forms.Label
        Me.lbl319MEN020F010 = New System.Windows.Forms.Label
        Me.lbl318MEN020F010 = New System.Windows.Forms.Label
        Me.lbl317MEN020F010 = New System.Windows.Forms.Label
        Me.lbl316MEN020F010 = New System.Windows.Forms.Label
        Me.lbl315MEN020F010 = New System.Windows.Forms.Label
        Me.lbl314MEN020F010 = New System.Windows.Forms.Label
        Me.lbl313MEN020F010 = New System.Windows.Forms.Label
        Me.lbl312MEN020F010 = New System.Windows.Forms.Label
        Me.lbl311MEN020F010 = New System.Windows.Forms.Label
        Me.lbl310MEN020F010 = New System.Windows.Forms.Label
        Me.lbl309MEN020F010 = New System.Windows.Forms.Label
        Me.lbl308MEN020F010 = New System.Windows.Forms.Label
        Me.lbl307MEN020F010 = New System.Windows.Forms.Label
        Me.lbl306MEN020F010 = New System.Windows.Forms.Label
        Me.lbl305MEN020F010 = New System.Windows.Forms.Label
        Me.lbl304MEN020F010 = New System.Windows.Forms.Label
        Me.lbl303MEN020F010 = New System.Windows.Forms.Label
        Me.lbl302MEN020F010 = New System.Windows.Forms.Label
        Me.lbl301MEN020F010 = New System.Windows.Forms.Label
        Me.lbl300MEN020F010 = New System.Windows.Forms.Label
        Me.lbl299MEN020F010 = New System.Windows.Forms.Label
        Me.lbl298MEN020F010 = New System.Windows.Forms.Label
        Me.lbl297MEN020F010 = New System.Windows.Forms.Label
        Me.lbl296MEN020F010 = New System.Windows.Forms.Label
        Me.lbl295MEN020F010 = New System.Windows.Forms.Label
        Me.lbl294MEN020F010 = New System.Windows.Forms.Label
        Me.lbl293MEN020F010 = New System.Windows.Forms.Label
        Me.lbl292MEN020F010 = New System.Windows.Forms.Label
        Me.lbl291MEN020F010 = New System.Windows.Forms.Label
        Me.lbl290MEN020F010 = New System.Windows.Forms.Label
        Me.lbl289MEN020F010 = New System.Windows.Forms.Label
        Me.tpg361MEN020F010 = New System.Windows.Forms.TabPage
        Me.lbl417MEN020F010 = New System.Windows.Forms.Label
        Me.lbl416MEN020F010 = New System.Windows.Forms.Label
        Me.lbl415MEN020F010 = New System.Windows.Forms.Label
        Me.lbl414MEN020F010 = New System.Windows.Forms.Label
        Me.lbl413MEN020F010 = New System.Windows.Forms.Label
        Me.lbl412MEN020F010 = New System.Windows.Forms.Label
        Me.lbl411MEN020F010 = New System.Windows.Forms.Label
        Me.lbl410MEN020F010 = New System.Windows.Forms.Label
        Me.lbl409MEN020F010 = New System.Windows.Forms.Label
        Me.lbl408MEN020F010 = New System.Windows.Forms.Label
        Me.lbl407MEN020F010 = New System.Windows.Forms.Label
        Me.lbl406MEN020F010 = New System.Windows.Forms.Label
        Me.lbl405MEN020F010 = New System.Windows.Forms.Label
        Me.lbl404MEN020F010 = New System.Windows.Forms.Label
        Me.lbl403MEN020F010 = New System.Windows.Forms.Label
        Me.lbl402MEN020F010 = New System.Windows.Forms.Label
        Me.lbl401MEN020F010 = New System.Windows.Forms.Label
        Me.lbl400MEN020F010 = New System.Windows.Forms.Label
        Me.lbl399MEN020F010 = New System.Windows.Forms.Label
        Me.lbl398MEN020F010 = New System.Windows.Forms.Label
        Me.lbl397MEN020F010 = New System.Windows.Forms.Label
        Me.lbl396MEN020F010 = New System.Windows.Forms.Label
        Me.lbl395MEN020F010 = New System.Windows.Forms.Label
        Me.lbl394MEN020F010 = New System.Windows.Forms.Label
        Me.lbl393MEN020F010 = New System.Windows.Forms.Label
        Me.lbl392MEN020F010 = New System.Windows.Forms.Label
        Me.lbl391MEN020F010 = New System.Windows.Forms.Label
        Me.lbl390MEN020F010 = New System.Windows.Forms.Label
        Me.lbl389MEN020F010 = New System.Windows.Forms.Label
        Me.lbl388MEN020F010 = New System.Windows.Forms.Label
        Me.lbl387MEN020F010 = New System.Windows.Forms.Label
        Me.lbl386MEN020F010 = New System.Windows.Forms.Label
        Me.lbl385MEN020F010 = New System.Windows.Forms.Label
        Me.lbl384MEN020F010 = New System.Windows.Forms.Label
        Me.lbl383MEN020F010 = New System.Windows.Forms.Label
        Me.lbl382MEN020F010 = New System.Windows.Forms.Label
        Me.lbl381MEN020F010 = New System.Windows.Forms.Label
        Me.lbl380MEN020F010 = New System.Windows.Forms.Label
        Me.lbl379MEN020F010 = New System.Windows.Forms.Label
        Me.lbl378MEN020F010 = New System.Windows.Forms.Label
        Me.lbl377MEN020F010 = New System.Windows.Forms.Label
        Me.lbl376MEN020F010 = New System.Windows.Forms.Label
        Me.lbl375MEN020F010 = New System.Windows.Forms.Label
        Me.lbl374MEN020F010 = New System.Windows.Forms.Label
        Me.lbl373MEN020F010 = New System.Windows.Forms.Label
        Me.lbl372MEN020F010 = New System.Windows.Forms.Label
        Me.lbl371MEN020F010 = New System.Windows.Forms.Label
        Me.lbl370MEN020F010 = New System.Windows.Forms.Label
        Me.lbl369MEN020F010 = New System.Windows.Forms.Label
        Me.lbl368MEN020F010 = New System.Windows.Forms.Label
        Me.lbl367MEN020F010 = New System.Windows.Forms.Label
        Me.lbl366MEN020F010 = New System.Windows.Forms.Label
        Me.lbl365MEN020F010 = New System.Windows.Forms.Label
        Me.lbl364MEN020F010 = New System.Windows.Forms.Label
        Me.lbl363MEN020F010 = New System.Windows.Forms.Label
        Me.lbl362MEN020F010 = New System.Windows.Forms.Label
        Me.grp428MEN020F010 = New System.Windows.Forms.GroupBox
        Me.lbl422MEN020F010 = New System.Windows.Forms.Label
        Me.lbl423MEN020F010 = New System.Windows.Forms.Label
        Me.lbl421MEN020F010 = New System.Windows.Forms.Label
        Me.lbl420MEN020F010 = New System.Windows.Forms.Label
        Me.lbl419MEN020F010 = New System.Windows.Forms.Label
        Me.lbl418MEN020F010 = New System.Windows.Forms.Label
        Me.grp427MEN020F010 = New System.Windows.Forms.GroupBox
        Me.lbl104MEN020F010 = New System.Windows.Forms.Label
        Me.lbl103MEN020F010 = New System.Windows.Forms.Label
        Me.lbl102MEN020F010 = New System.Windows.Forms.Label
        Me.lbl101MEN020F010 = New System.Windows.Forms.Label
        Me.lbl100MEN020F010 = New System.Windows.Forms.Label
        Me.lbl099MEN020F010 = New System.Windows.Forms.Label
        Me.lbl098MEN020F010 = New System.Windows.Forms.Label
        Me.lbl097MEN020F010 = New System.Windows.Forms.Label
        Me.lbl096MEN020F010 = New System.Windows.Forms.Label
        Me.lbl095MEN020F010 = New System.Windows.Forms.Label
        Me.cmb094MEN020F010 = New XCM.BT_MultiComboBox
        Me.lbl429MEN020F010 = New System.Windows.Forms.Label
        Me.lbl093MEN020F010 = New System.Windows.Forms.Label
        Me.grp083MEN020F010 = New System.Windows.Forms.GroupBox
        Me.lbl086MEN020F010 = New System.Windows.Forms.Label
        Me.lbl085MEN020F010 = New System.Windows.Forms.Label
        Me.chk084MEN020F010 = New XCM.BT_CheckBox
        Me.grp076MEN020F010 = New System.Windows.Forms.GroupBox
        Me.lbl082MEN020F010 = New System.Windows.Forms.Label
        Me.lbl081MEN020F010 = New System.Windows.Forms.Label
        Me.lbl080MEN020F010 = New System.Windows.Forms.Label
        Me.lbl079MEN020F010 = New System.Windows.Forms.Label
        Me.lbl078MEN020F010 = New System.Windows.Forms.Label
        Me.chk077MEN020F010 = New XCM.BT_CheckBox
        Me.grp069MEN020F010 = New System.Windows.Forms.GroupBox
        Me.lbl075MEN020F010 = New System.Windows.Forms.Label
        Me.lbl074MEN020F010 = New System.Windows.Forms.Label
        Me.lbl073MEN020F010 = New System.Windows.Forms.Label
        Me.lbl072MEN020F010 = New System.Windows.Forms.Label
        Me.lbl071MEN020F010 = New System.Windows.Forms.Label
        Me.lbl070MEN020F010 = New System.Windows.Forms.Label
        Me.grp426MEN020F010 = New System.Windows.Forms.GroupBox
        Me.lbl068MEN020F010 = New System.Windows.Forms.Label
        Me.lbl067MEN020F010 = New System.Windows.Forms.Label
        Me.lbl066MEN020F010 = New System.Windows.Forms.Label
        Me.lbl065MEN020F010 = New System.Windows.Forms.Label
        Me.lbl064MEN020F010 = New System.Windows.Forms.Label
        Me.lbl063MEN020F010 = New System.Windows.Forms.Label
        Me.grp045MEN020F010 = New System.Windows.Forms.GroupBox
        Me.lbl062MEN020F010 = New System.Windows.Forms.Label
        Me.lbl061MEN020F010 = New System.Windows.Forms.Label
        Me.lbl060MEN020F010 = New System.Windows.Forms.Label
        Me.lbl059MEN020F010 = New System.Windows.Forms.Label
        Me.lbl058MEN020F010 = New System.Windows.Forms.Label
        Me.lbl057MEN020F010 = New System.Windows.Forms.Label
        Me.lbl056MEN020F010 = New System.Windows.Forms.Label
        Me.lbl055MEN020F010 = New System.Windows.Forms.Label
        Me.lbl054MEN020F010 = New System.Windows.Forms.Label
        Me.lbl053MEN020F010 = New System.Windows.Forms.Label
        Me.lbl052MEN020F010 = New System.Windows.Forms.Label
        Me.lbl051MEN020F010 = New System.Windows.Forms.Label
        Me.lbl050MEN020F010 = New System.Windows.Forms.Label
        Me.lbl049MEN020F010 = New System.Windows.Forms.Label
        Me.lbl048MEN020F010 = New System.Windows.Forms.Label
        Me.lbl425MEN020F010 = New System.Windows.Forms.Label
        Me.lbl047MEN020F010 = New System.Windows.Forms.Label
        Me.lbl046MEN020F010 = New System.Windows.Forms.Label
        Me.grp020MEN020F010 = New System.Windows.Forms.GroupBox
        Me.lbl044MEN020F010 = New System.Windows.Forms.Label
        Me.lbl043MEN020F010 = New System.Windows.Forms.Label
        Me.lbl042MEN020F010 = New System.Windows.Forms.Label
        Me.lbl041MEN020F010 = New System.Windows.Forms.Label
        Me.lbl040MEN020F010 = New System.Windows.Forms.Label
        Me.lbl039MEN020F010 = New System.Windows.Forms.Label
        Me.chk038MEN020F010 = New XCM.BT_CheckBox
        Me.lbl037MEN020F010 = New System.Windows.Forms.Label
        Me.lbl036MEN020F010 = New System.Windows.Forms.Label
        Me.lbl035MEN020F010 = New System.Windows.Forms.Label
        Me.lbl034MEN020F010 = New System.Windows.Forms.Label
        Me.lbl033MEN020F010 = New System.Windows.Forms.Label
        Me.lbl032MEN020F010 = New System.Windows.Forms.Label
        Me.lbl031MEN020F010 = New System.Windows.Forms.Label
        Me.lbl030MEN020F010 = New System.Windows.Forms.Label
        Me.lbl029MEN020F010 = New System.Windows.Forms.Label
        Me.lbl028MEN020F010 = New System.Windows.Forms.Label
        Me.lbl027MEN020F010 = New System.Windows.Forms.Label
        Me.lbl026MEN020F010 = New System.Windows.Forms.Label
        Me.lbl025MEN020F010 = New System.Windows.Forms.Label
        Me.lbl024MEN020F010 = New System.Windows.Forms.Label
        Me.lbl023MEN020F010 = New System.Windows.Forms.Label
        Me.lbl424MEN020F010 = New System.Windows.Forms.Label
        Me.lbl022MEN020F010 = New System.Windows.Forms.Label
        Me.lbl021MEN020F010 = New System.Windows.Forms.Label
        Me.lbl005MEN020F010 = New System.Windows.Forms.Label
        Me.lbl004MEN020F010 = New System.Windows.Forms.Label
        Me.txt092MEN020F010 = New XCM.BT_TextBox
        Me.lbl091MEN020F010 = New System.Windows.Forms.Label
        Me.txt090MEN020F010 = New XCM.BT_TextBox
        Me.lbl089MEN020F010 = New System.Windows.Forms.Label
        Me.chk088MEN020F010 = New XCM.BT_CheckBox
        Me.pnl087MEN020F010 = New System.Windows.Forms.Panel
        Me.lbl011MEN020F010 = New System.Windows.Forms.Label
        Me.lbl010MEN020F010 = New System.Windows.Forms.Label
        Me.lbl009MEN020F010 = New System.Windows.Forms.Label
        Me.grp015MEN020F010 = New System.Windows.Forms.GroupBox
        Me.lbl019MEN020F010 = New System.Windows.Forms.Label
        Me.lbl018MEN020F010 = New System.Windows.Forms.Label
        Me.num017MEN020F010 = New XCM.BT_Number
        Me.btn016MEN020F010 = New XCM.BT_Button
        Me.lbl014MEN020F010 = New System.Windows.Forms.Label
        Me.lbl013MEN020F010 = New System.Windows.Forms.Label
        Me.btn012MEN020F010 = New XCM.BT_Button
        Me.lbl008MEN020F010 = New System.Windows.Forms.Label
        Me.lbl007MEN020F010 = New System.Windows.Forms.Label
        Me.lbl006MEN020F010 = New System.Windows.Forms.Label
        Me.lbl003MEN020F010 = New System.Windows.Forms.Label
        Me.lbl002MEN020F010 = New System.Windows.Forms.Label
        Me.lbl001MEN020F010 = New System.Windows.Forms.Label
        Me.pnl001MEN000F020.SuspendLayout()
        Me.pnl008MEN000F020.SuspendLayout()
        Me.pnl001MEN000F010.SuspendLayout()
        CType(Me.pct003MEN000F010, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tab105MEN020F010.SuspendLayout()
        Me.tpg106MEN020F010.SuspendLayout()
        CType(Me.dgv126MEN020F010, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tpg127MEN020F010.SuspendLayout()
        Me.tpg167MEN020F010.SuspendLayout()
        Me.tpg215MEN020F010.SuspendLayout()
        Me.tpg288MEN020F010.SuspendLayout()
        Me.tpg361MEN020F010.SuspendLayout()
        Me.grp428MEN020F010.SuspendLayout()
        Me.grp427MEN020F010.SuspendLayout()
        Me.grp083MEN020F010.SuspendLayout()
        Me.grp076MEN020F010.SuspendLayout()
        Me.grp069MEN020F010.SuspendLayout()
        Me.grp426MEN020F010.SuspendLayout()
        Me.grp045MEN020F010.SuspendLayout()
        Me.grp020MEN020F010.SuspendLayout()
        Me.pnl087MEN020F010.SuspendLayout()
        Me.grp015MEN020F010.SuspendLayout()
        Me.SuspendLayout()
        '
        'pnl001MEN000F020
        '
        Me.pnl001MEN000F020.Size = New System.Drawing.Size(786, 32)
        '
        'btn002MEN000F020
        '
        Me.btn002MEN000F020.Location = New System.Drawing.Point(3, 2)
        '
        'lbl003MEN000F020
        '
        Me.lbl003MEN000F020.Location = New System.Drawing.Point(801, 6)
        Me.lbl003MEN000F020.Visible = False
        '
        'lbl004MEN000F020
        '
        Me.lbl004MEN000F020.Location = New System.Drawing.Point(133, 5)
        '
        'lbl005MEN000F020
        '
        Me.lbl005MEN000F020.Location = New System.Drawing.Point(329, 5)
        '
        'lbl006MEN000F020
        '
        Me.lbl006MEN000F020.Location = New System.Drawing.Point(388, 5)
        '
        'lbl007MEN000F020
        '
        Me.lbl007MEN000F020.Location = New System.Drawing.Point(503, 5)
        '
        'pnl008MEN000F020
        '
        Me.pnl008MEN000F020.Location = New System.Drawing.Point(584, 3)
        '
        'pnl001MEN000F010
        '
        Me.pnl001MEN000F010.Controls.Add(Me.btn006MEN000F010)
        Me.pnl001MEN000F010.Controls.Add(Me.btn007MEN000F010)
        Me.pnl001MEN000F010.Controls.Add(Me.btn008MEN000F010)
        Me.pnl001MEN000F010.Size = New System.Drawing.Size(1052, 55)
        '
        'lbl002MEN000F010
        '
        Me.lbl002MEN000F010.Size = New System.Drawing.Size(145, 35)
        Me.lbl002MEN000F010.Text = "入 退 院"
        '
        'pct003MEN000F010
        '
        Me.pct003MEN000F010.Size = New System.Drawing.Size(145, 35)
        '
        'btn004MEN000F010
        '
        Me.btn004MEN000F010.Location = New System.Drawing.Point(1577, 4)
        '
        'btn005MEN000F010
        '
        Me.btn005MEN000F010.Location = New System.Drawing.Point(1577, 29)
        '
        'btn006MEN000F010
        '
        Me.btn006MEN000F010.Location = New System.Drawing.Point(777, 7)
        Me.btn006MEN000F010.Text = "DPC登録"
        Me.btn006MEN000F010.Visible = True
        '
        'btn007MEN000F010
        '
        Me.btn007MEN000F010.Location = New System.Drawing.Point(685, 7)
        Me.btn007MEN000F010.Text = "DPC登録A"
        Me.btn007MEN000F010.Visible = True
        '
        'btn008MEN000F010
        '
        Me.btn008MEN000F010.Location = New System.Drawing.Point(591, 7)
        Me.btn008MEN000F010.Text = "DPC登録B"
        Me.btn008MEN000F010.Visible = True
        '
        'btn009MEN000F010
        '
        Me.btn009MEN000F010.Location = New System.Drawing.Point(1697, 118)
        '
        'btn010MEN000F010
        '
        Me.btn010MEN000F010.Location = New System.Drawing.Point(1697, 118)
        '
        'btn011MEN000F010
        '
        Me.btn011MEN000F010.Location = New System.Drawing.Point(1157, 164)
        '
        'btn012MEN000F010
        '
        Me.btn012MEN000F010.Location = New System.Drawing.Point(1247, 164)
        '
        'btn013MEN000F010
        '
        Me.btn013MEN000F010.Location = New System.Drawing.Point(1337, 164)
        '
        'btn014MEN000F010
        '
        Me.btn014MEN000F010.Location = New System.Drawing.Point(1427, 164)
        '
        'btn015MEN000F010
        '
        Me.btn015MEN000F010.Location = New System.Drawing.Point(868, 7)
        Me.btn015MEN000F010.Text = "保存" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(F7)"
        Me.btn015MEN000F010.Visible = True
        '
        'btn016MEN000F010
        '
        Me.btn016MEN000F010.Location = New System.Drawing.Point(1517, 164)
        '
        'btn017MEN000F010
        '
        Me.btn017MEN000F010.Location = New System.Drawing.Point(1607, 164)
        '
        'btn018MEN000F010
        '
        Me.btn018MEN000F010.CausesValidation = True
        Me.btn018MEN000F010.Location = New System.Drawing.Point(960, 7)
        Me.btn018MEN000F010.Text = "歴選択" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(F12)"
        '
        'btn019MEN000F010
        '
        Me.btn019MEN000F010.Location = New System.Drawing.Point(1697, 164)
        '
        'tab105MEN020F010
        '
        Me.tab105MEN020F010.Controls.Add(Me.tpg106MEN020F010)
        Me.tab105MEN020F010.Controls.Add(Me.tpg127MEN020F010)
        Me.tab105MEN020F010.Controls.Add(Me.tpg167MEN020F010)
        Me.tab105MEN020F010.Controls.Add(Me.tpg215MEN020F010)
        Me.tab105MEN020F010.Controls.Add(Me.tpg288MEN020F010)
        Me.tab105MEN020F010.Controls.Add(Me.tpg361MEN020F010)
        Me.tab105MEN020F010.ItemSize = New System.Drawing.Size(130, 21)
        Me.tab105MEN020F010.Location = New System.Drawing.Point(2, 331)
        Me.tab105MEN020F010.Name = "tab105MEN020F010"
        Me.tab105MEN020F010.SelectedIndex = 0
        Me.tab105MEN020F010.Size = New System.Drawing.Size(1051, 338)
        Me.tab105MEN020F010.SizeMode = System.Windows.Forms.TabSizeMode.Fixed
        Me.tab105MEN020F010.TabIndex = 1
        '
        'tpg106MEN020F010
        '
        Me.tpg106MEN020F010.BackColor = System.Drawing.SystemColors.Control
        Me.tpg106MEN020F010.Controls.Add(Me.dgv126MEN020F010)
        Me.tpg106MEN020F010.Controls.Add(Me.lbl125MEN020F010)
        Me.tpg106MEN020F010.Controls.Add(Me.lbl124MEN020F010)
        Me.tpg106MEN020F010.Controls.Add(Me.cmb123MEN020F010)
        Me.tpg106MEN020F010.Controls.Add(Me.lbl122MEN020F010)
        Me.tpg106MEN020F010.Controls.Add(Me.lbl121MEN020F010)
        Me.tpg106MEN020F010.Controls.Add(Me.cmb120MEN020F010)
        Me.tpg106MEN020F010.Controls.Add(Me.lbl119MEN020F010)
        Me.tpg106MEN020F010.Controls.Add(Me.lbl118MEN020F010)
        Me.tpg106MEN020F010.Controls.Add(Me.cmb117MEN020F010)
        Me.tpg106MEN020F010.Controls.Add(Me.lbl116MEN020F010)
        Me.tpg106MEN020F010.Controls.Add(Me.lbl115MEN020F010)
        Me.tpg106MEN020F010.Controls.Add(Me.cmb114MEN020F010)
        Me.tpg106MEN020F010.Controls.Add(Me.lbl113MEN020F010)
        Me.tpg106MEN020F010.Controls.Add(Me.lbl112MEN020F010)
        Me.tpg106MEN020F010.Controls.Add(Me.cmb111MEN020F010)
        Me.tpg106MEN020F010.Controls.Add(Me.lbl110MEN020F010)
        Me.tpg106MEN020F010.Controls.Add(Me.lbl109MEN020F010)
        Me.tpg106MEN020F010.Controls.Add(Me.cmb108MEN020F010)
        Me.tpg106MEN020F010.Controls.Add(Me.lbl107MEN020F010)
        Me.tpg106MEN020F010.Location = New System.Drawing.Point(4, 25)
        Me.tpg106MEN020F010.Name = "tpg106MEN020F010"
        Me.tpg106MEN020F010.Size = New System.Drawing.Size(1043, 309)
        Me.tpg106MEN020F010.TabIndex = 0
        Me.tpg106MEN020F010.Text = " 科歴・その他　"
        '
        'dgv126MEN020F010
        '
        Me.dgv126MEN020F010.AllowUserToAddRows = False
        Me.dgv126MEN020F010.AllowUserToDeleteRows = False
        Me.dgv126MEN020F010.AllowUserToResizeColumns = False
        Me.dgv126MEN020F010.AllowUserToResizeRows = False
        Me.dgv126MEN020F010.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.dgv126MEN020F010.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.c01126MEN020F010, Me.c02126MEN020F010, Me.c03126MEN020F010, Me.c04126MEN020F010, Me.c05126MEN020F010, Me.c06126MEN020F010, Me.c07126MEN020F010, Me.c08126MEN020F010, Me.c09126MEN020F010, Me.c10126MEN020F010, Me.c11126MEN020F010, Me.c12126MEN020F010, Me.c13126MEN020F010, Me.c14126MEN020F010})
        Me.dgv126MEN020F010.EnableHeadersVisualStyles = False
        Me.dgv126MEN020F010.Location = New System.Drawing.Point(8, 106)
        Me.dgv126MEN020F010.MultiSelect = False
        Me.dgv126MEN020F010.Name = "dgv126MEN020F010"
        Me.dgv126MEN020F010.ReadOnly = True
        Me.dgv126MEN020F010.RowHeadersVisible = False
        DataGridViewCellStyle5.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.dgv126MEN020F010.RowsDefaultCellStyle = DataGridViewCellStyle5
        Me.dgv126MEN020F010.RowTemplate.Height = 21
        Me.dgv126MEN020F010.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgv126MEN020F010.Size = New System.Drawing.Size(1000, 179)
        Me.dgv126MEN020F010.StandardTab = True
        Me.dgv126MEN020F010.TabIndex = 0
        Me.dgv126MEN020F010.TabStop = False
        '
        'c01126MEN020F010
        '
        Me.c01126MEN020F010.DataPropertyName = "CH_NO"
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.c01126MEN020F010.DefaultCellStyle = DataGridViewCellStyle6
        Me.c01126MEN020F010.FillWeight = 55.0!
        Me.c01126MEN020F010.HeaderText = "科番"
        Me.c01126MEN020F010.Name = "c01126MEN020F010"
        Me.c01126MEN020F010.ReadOnly = True
        Me.c01126MEN020F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.c01126MEN020F010.Width = 55
        '
        'c02126MEN020F010
        '
        Me.c02126MEN020F010.DataPropertyName = "BYOREKI_NO"
        Me.c02126MEN020F010.HeaderText = "病歴番号"
        Me.c02126MEN020F010.Name = "c02126MEN020F010"
        Me.c02126MEN020F010.ReadOnly = True
        Me.c02126MEN020F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'c03126MEN020F010
        '
        Me.c03126MEN020F010.DataPropertyName = "DEPT_RNM"
        Me.c03126MEN020F010.FillWeight = 75.0!
        Me.c03126MEN020F010.HeaderText = "診療科"
        Me.c03126MEN020F010.Name = "c03126MEN020F010"
        Me.c03126MEN020F010.ReadOnly = True
        Me.c03126MEN020F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.c03126MEN020F010.Width = 75
        '
        'c04126MEN020F010
        '
        Me.c04126MEN020F010.DataPropertyName = "START_DT"
        Me.c04126MEN020F010.FillWeight = 90.0!
        Me.c04126MEN020F010.HeaderText = "開始日"
        Me.c04126MEN020F010.Name = "c04126MEN020F010"
        Me.c04126MEN020F010.ReadOnly = True
        Me.c04126MEN020F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.c04126MEN020F010.Width = 90
        '
        'c05126MEN020F010
        '
        Me.c05126MEN020F010.DataPropertyName = "END_DT"
        Me.c05126MEN020F010.FillWeight = 90.0!
        Me.c05126MEN020F010.HeaderText = "終了日"
        Me.c05126MEN020F010.Name = "c05126MEN020F010"
        Me.c05126MEN020F010.ReadOnly = True
        Me.c05126MEN020F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.c05126MEN020F010.Width = 90
        '
        'c06126MEN020F010
        '
        Me.c06126MEN020F010.DataPropertyName = "START_CNL_RNM"
        Me.c06126MEN020F010.FillWeight = 75.0!
        Me.c06126MEN020F010.HeaderText = "始経路"
        Me.c06126MEN020F010.Name = "c06126MEN020F010"
        Me.c06126MEN020F010.ReadOnly = True
        Me.c06126MEN020F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.c06126MEN020F010.ToolTipText = "開始経路"
        Me.c06126MEN020F010.Width = 75
        '
        'c07126MEN020F010
        '
        Me.c07126MEN020F010.DataPropertyName = "END_CNL_RNM"
        Me.c07126MEN020F010.FillWeight = 75.0!
        Me.c07126MEN020F010.HeaderText = "終経路"
        Me.c07126MEN020F010.Name = "c07126MEN020F010"
        Me.c07126MEN020F010.ReadOnly = True
        Me.c07126MEN020F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.c07126MEN020F010.ToolTipText = "終了経路"
        Me.c07126MEN020F010.Width = 75
        '
        'c08126MEN020F010
        '
        Me.c08126MEN020F010.DataPropertyName = "END_OUTCOME_RNM"
        Me.c08126MEN020F010.FillWeight = 75.0!
        Me.c08126MEN020F010.HeaderText = "終転帰"
        Me.c08126MEN020F010.Name = "c08126MEN020F010"
        Me.c08126MEN020F010.ReadOnly = True
        Me.c08126MEN020F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.c08126MEN020F010.ToolTipText = "終了転帰"
        Me.c08126MEN020F010.Width = 75
        '
        'c09126MEN020F010
        '
        Me.c09126MEN020F010.DataPropertyName = "HSP_DAYS"
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle7.Format = "N0"
        DataGridViewCellStyle7.NullValue = "0"
        Me.c09126MEN020F010.DefaultCellStyle = DataGridViewCellStyle7
        Me.c09126MEN020F010.FillWeight = 60.0!
        Me.c09126MEN020F010.HeaderText = "日数"
        Me.c09126MEN020F010.Name = "c09126MEN020F010"
        Me.c09126MEN020F010.ReadOnly = True
        Me.c09126MEN020F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.c09126MEN020F010.Width = 60
        '
        'c10126MEN020F010
        '
        Me.c10126MEN020F010.DataPropertyName = "DOCTOR_NM"
        Me.c10126MEN020F010.FillWeight = 120.0!
        Me.c10126MEN020F010.HeaderText = "医師"
        Me.c10126MEN020F010.Name = "c10126MEN020F010"
        Me.c10126MEN020F010.ReadOnly = True
        Me.c10126MEN020F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.c10126MEN020F010.Width = 120
        '
        'c11126MEN020F010
        '
        Me.c11126MEN020F010.DataPropertyName = "HSP_FLG_DSP"
        Me.c11126MEN020F010.FillWeight = 30.0!
        Me.c11126MEN020F010.HeaderText = "入"
        Me.c11126MEN020F010.Name = "c11126MEN020F010"
        Me.c11126MEN020F010.ReadOnly = True
        Me.c11126MEN020F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.c11126MEN020F010.Width = 30
        '
        'c12126MEN020F010
        '
        Me.c12126MEN020F010.DataPropertyName = "MAIN_DPM_FLG_DSP"
        Me.c12126MEN020F010.FillWeight = 30.0!
        Me.c12126MEN020F010.HeaderText = "主"
        Me.c12126MEN020F010.Name = "c12126MEN020F010"
        Me.c12126MEN020F010.ReadOnly = True
        Me.c12126MEN020F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.c12126MEN020F010.Width = 30
        '
        'c13126MEN020F010
        '
        Me.c13126MEN020F010.DataPropertyName = "OUT_HSP_FLG_DSP"
        Me.c13126MEN020F010.FillWeight = 30.0!
        Me.c13126MEN020F010.HeaderText = "退"
        Me.c13126MEN020F010.Name = "c13126MEN020F010"
        Me.c13126MEN020F010.ReadOnly = True
        Me.c13126MEN020F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.c13126MEN020F010.Width = 30
        '
        'c14126MEN020F010
        '
        Me.c14126MEN020F010.DataPropertyName = "REG_STATUS_RNM"
        Me.c14126MEN020F010.FillWeight = 75.0!
        Me.c14126MEN020F010.HeaderText = "登状況"
        Me.c14126MEN020F010.Name = "c14126MEN020F010"
        Me.c14126MEN020F010.ReadOnly = True
        Me.c14126MEN020F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.c14126MEN020F010.ToolTipText = "登録状況"
        Me.c14126MEN020F010.Width = 75
        '
        'lbl125MEN020F010
        '
        Me.lbl125MEN020F010.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl125MEN020F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl125MEN020F010.ForeColor = System.Drawing.Color.Green
        Me.lbl125MEN020F010.Location = New System.Drawing.Point(8, 82)
        Me.lbl125MEN020F010.Name = "lbl125MEN020F010"
        Me.lbl125MEN020F010.Size = New System.Drawing.Size(74, 21)
        Me.lbl125MEN020F010.TabIndex = 0
        Me.lbl125MEN020F010.Text = "科　歴"
        '
        'lbl124MEN020F010
        '
        Me.lbl124MEN020F010.AutoEllipsis = True
        Me.lbl124MEN020F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl124MEN020F010.Location = New System.Drawing.Point(845, 57)
        Me.lbl124MEN020F010.Name = "lbl124MEN020F010"
        Me.lbl124MEN020F010.Size = New System.Drawing.Size(167, 20)
        Me.lbl124MEN020F010.TabIndex = 0
        Me.lbl124MEN020F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmb123MEN020F010
        '
        Me.cmb123MEN020F010.ColWidths = New String() {"5", "20"}
        Me.cmb123MEN020F010.DisplayMember = "CNT_CD"
        Me.cmb123MEN020F010.DisplayMemberEx = "CNT_NM"
        Me.cmb123MEN020F010.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb123MEN020F010.DropDownWidth = 211
        Me.cmb123MEN020F010.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb123MEN020F010.LinkControl = "lbl124MEN020F010"
        Me.cmb123MEN020F010.Location = New System.Drawing.Point(775, 56)
        Me.cmb123MEN020F010.Name = "cmb123MEN020F010"
        Me.cmb123MEN020F010.Size = New System.Drawing.Size(68, 23)
        Me.cmb123MEN020F010.TabIndex = 6
        Me.cmb123MEN020F010.ValueMember = "CNT_CD"
        '
        'lbl122MEN020F010
        '
        Me.lbl122MEN020F010.Location = New System.Drawing.Point(527, 60)
        Me.lbl122MEN020F010.Name = "lbl122MEN020F010"
        Me.lbl122MEN020F010.Size = New System.Drawing.Size(247, 15)
        Me.lbl122MEN020F010.TabIndex = 0
        Me.lbl122MEN020F010.Text = "自由コンボ６"
        Me.lbl122MEN020F010.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl121MEN020F010
        '
        Me.lbl121MEN020F010.AutoEllipsis = True
        Me.lbl121MEN020F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl121MEN020F010.Location = New System.Drawing.Point(845, 32)
        Me.lbl121MEN020F010.Name = "lbl121MEN020F010"
        Me.lbl121MEN020F010.Size = New System.Drawing.Size(167, 20)
        Me.lbl121MEN020F010.TabIndex = 0
        Me.lbl121MEN020F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmb120MEN020F010
        '
        Me.cmb120MEN020F010.ColWidths = New String() {"5", "20"}
        Me.cmb120MEN020F010.DisplayMember = "CNT_CD"
        Me.cmb120MEN020F010.DisplayMemberEx = "CNT_NM"
        Me.cmb120MEN020F010.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb120MEN020F010.DropDownWidth = 211
        Me.cmb120MEN020F010.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb120MEN020F010.LinkControl = "lbl121MEN020F010"
        Me.cmb120MEN020F010.Location = New System.Drawing.Point(775, 31)
        Me.cmb120MEN020F010.Name = "cmb120MEN020F010"
        Me.cmb120MEN020F010.Size = New System.Drawing.Size(68, 23)
        Me.cmb120MEN020F010.TabIndex = 5
        Me.cmb120MEN020F010.ValueMember = "CNT_CD"
        '
        'lbl119MEN020F010
        '
        Me.lbl119MEN020F010.Location = New System.Drawing.Point(527, 35)
        Me.lbl119MEN020F010.Name = "lbl119MEN020F010"
        Me.lbl119MEN020F010.Size = New System.Drawing.Size(247, 15)
        Me.lbl119MEN020F010.TabIndex = 0
        Me.lbl119MEN020F010.Text = "自由コンボ５"
        Me.lbl119MEN020F010.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl118MEN020F010
        '
        Me.lbl118MEN020F010.AutoEllipsis = True
        Me.lbl118MEN020F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl118MEN020F010.Location = New System.Drawing.Point(845, 7)
        Me.lbl118MEN020F010.Name = "lbl118MEN020F010"
        Me.lbl118MEN020F010.Size = New System.Drawing.Size(167, 20)
        Me.lbl118MEN020F010.TabIndex = 0
        Me.lbl118MEN020F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmb117MEN020F010
        '
        Me.cmb117MEN020F010.ColWidths = New String() {"5", "20"}
        Me.cmb117MEN020F010.DisplayMember = "CNT_CD"
        Me.cmb117MEN020F010.DisplayMemberEx = "CNT_NM"
        Me.cmb117MEN020F010.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb117MEN020F010.DropDownWidth = 211
        Me.cmb117MEN020F010.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb117MEN020F010.LinkControl = "lbl118MEN020F010"
        Me.cmb117MEN020F010.Location = New System.Drawing.Point(775, 6)
        Me.cmb117MEN020F010.Name = "cmb117MEN020F010"
        Me.cmb117MEN020F010.Size = New System.Drawing.Size(68, 23)
        Me.cmb117MEN020F010.TabIndex = 4
        Me.cmb117MEN020F010.ValueMember = "CNT_CD"
        '
        'lbl116MEN020F010
        '
        Me.lbl116MEN020F010.Location = New System.Drawing.Point(527, 10)
        Me.lbl116MEN020F010.Name = "lbl116MEN020F010"
        Me.lbl116MEN020F010.Size = New System.Drawing.Size(247, 15)
        Me.lbl116MEN020F010.TabIndex = 0
        Me.lbl116MEN020F010.Text = "自由コンボ４"
        Me.lbl116MEN020F010.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl115MEN020F010
        '
        Me.lbl115MEN020F010.AutoEllipsis = True
        Me.lbl115MEN020F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl115MEN020F010.Location = New System.Drawing.Point(323, 57)
        Me.lbl115MEN020F010.Name = "lbl115MEN020F010"
        Me.lbl115MEN020F010.Size = New System.Drawing.Size(167, 20)
        Me.lbl115MEN020F010.TabIndex = 0
        Me.lbl115MEN020F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmb114MEN020F010
        '
        Me.cmb114MEN020F010.ColWidths = New String() {"5", "20"}
        Me.cmb114MEN020F010.DisplayMember = "CNT_CD"
        Me.cmb114MEN020F010.DisplayMemberEx = "CNT_NM"
        Me.cmb114MEN020F010.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb114MEN020F010.DropDownWidth = 211
        Me.cmb114MEN020F010.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb114MEN020F010.LinkControl = "lbl115MEN020F010"
        Me.cmb114MEN020F010.Location = New System.Drawing.Point(253, 56)
        Me.cmb114MEN020F010.Name = "cmb114MEN020F010"
        Me.cmb114MEN020F010.Size = New System.Drawing.Size(68, 23)
        Me.cmb114MEN020F010.TabIndex = 3
        Me.cmb114MEN020F010.ValueMember = "CNT_CD"
        '
        'lbl113MEN020F010
        '
        Me.lbl113MEN020F010.Location = New System.Drawing.Point(5, 60)
        Me.lbl113MEN020F010.Name = "lbl113MEN020F010"
        Me.lbl113MEN020F010.Size = New System.Drawing.Size(247, 15)
        Me.lbl113MEN020F010.TabIndex = 0
        Me.lbl113MEN020F010.Text = "自由コンボ３"
        Me.lbl113MEN020F010.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl112MEN020F010
        '
        Me.lbl112MEN020F010.AutoEllipsis = True
        Me.lbl112MEN020F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl112MEN020F010.Location = New System.Drawing.Point(323, 32)
        Me.lbl112MEN020F010.Name = "lbl112MEN020F010"
        Me.lbl112MEN020F010.Size = New System.Drawing.Size(167, 20)
        Me.lbl112MEN020F010.TabIndex = 0
        Me.lbl112MEN020F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmb111MEN020F010
        '
        Me.cmb111MEN020F010.ColWidths = New String() {"5", "20"}
        Me.cmb111MEN020F010.DisplayMember = "CNT_CD"
        Me.cmb111MEN020F010.DisplayMemberEx = "CNT_NM"
        Me.cmb111MEN020F010.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb111MEN020F010.DropDownWidth = 211
        Me.cmb111MEN020F010.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb111MEN020F010.LinkControl = "lbl112MEN020F010"
        Me.cmb111MEN020F010.Location = New System.Drawing.Point(253, 31)
        Me.cmb111MEN020F010.Name = "cmb111MEN020F010"
        Me.cmb111MEN020F010.Size = New System.Drawing.Size(68, 23)
        Me.cmb111MEN020F010.TabIndex = 2
        Me.cmb111MEN020F010.ValueMember = "CNT_CD"
        '
        'lbl110MEN020F010
        '
        Me.lbl110MEN020F010.Location = New System.Drawing.Point(5, 35)
        Me.lbl110MEN020F010.Name = "lbl110MEN020F010"
        Me.lbl110MEN020F010.Size = New System.Drawing.Size(247, 15)
        Me.lbl110MEN020F010.TabIndex = 0
        Me.lbl110MEN020F010.Text = "一般病棟以外からの移動"
        Me.lbl110MEN020F010.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl109MEN020F010
        '
        Me.lbl109MEN020F010.AutoEllipsis = True
        Me.lbl109MEN020F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl109MEN020F010.Location = New System.Drawing.Point(323, 7)
        Me.lbl109MEN020F010.Name = "lbl109MEN020F010"
        Me.lbl109MEN020F010.Size = New System.Drawing.Size(167, 20)
        Me.lbl109MEN020F010.TabIndex = 0
        Me.lbl109MEN020F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmb108MEN020F010
        '
        Me.cmb108MEN020F010.ColWidths = New String() {"5", "20"}
        Me.InitializeComponentPart2()
        Me.InitializeComponentPart3()
        Me.InitializeComponentPart4()
        Me.InitializeComponentPart5()
        Me.InitializeComponentPart6()
    End Sub

End Class
