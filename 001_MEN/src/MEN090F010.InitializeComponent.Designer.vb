Partial Class MEN090F010
    Inherits MEN000F040

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'コントロールの生成と InitializeComponentPart2～4 の呼び出しを行います。
    '最初の部分 (継承した行の操作のパネル等を隠す設定、タブとタブ 1 (補足2-1) の設定、項目 18～36 (lbl039～ctl076) の配置) は
    '失われているので、MEN080F010 と同じく行の操作を隠し、タブ 1 はタブ 2 (補足2-2) と同じ配置で組む。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.tab001MEN090F010 = New System.Windows.Forms.TabControl()
        Me.tpg002MEN090F010 = New System.Windows.Forms.TabPage()
        Me.lbl003MEN090F010 = New System.Windows.Forms.Label()
        Me.lbl004MEN090F010 = New System.Windows.Forms.Label()
        Me.lbl005MEN090F010 = New System.Windows.Forms.Label()
        Me.ctl006MEN090F010 = New XCM.BT_MultiInput()
        Me.lbl007MEN090F010 = New System.Windows.Forms.Label()
        Me.ctl008MEN090F010 = New XCM.BT_MultiInput()
        Me.lbl009MEN090F010 = New System.Windows.Forms.Label()
        Me.ctl010MEN090F010 = New XCM.BT_MultiInput()
        Me.lbl011MEN090F010 = New System.Windows.Forms.Label()
        Me.ctl012MEN090F010 = New XCM.BT_MultiInput()
        Me.lbl013MEN090F010 = New System.Windows.Forms.Label()
        Me.ctl014MEN090F010 = New XCM.BT_MultiInput()
        Me.lbl015MEN090F010 = New System.Windows.Forms.Label()
        Me.ctl016MEN090F010 = New XCM.BT_MultiInput()
        Me.lbl017MEN090F010 = New System.Windows.Forms.Label()
        Me.ctl018MEN090F010 = New XCM.BT_MultiInput()
        Me.lbl019MEN090F010 = New System.Windows.Forms.Label()
        Me.ctl020MEN090F010 = New XCM.BT_MultiInput()
        Me.lbl021MEN090F010 = New System.Windows.Forms.Label()
        Me.ctl022MEN090F010 = New XCM.BT_MultiInput()
        Me.lbl023MEN090F010 = New System.Windows.Forms.Label()
        Me.ctl024MEN090F010 = New XCM.BT_MultiInput()
        Me.lbl025MEN090F010 = New System.Windows.Forms.Label()
        Me.ctl026MEN090F010 = New XCM.BT_MultiInput()
        Me.lbl027MEN090F010 = New System.Windows.Forms.Label()
        Me.ctl028MEN090F010 = New XCM.BT_MultiInput()
        Me.lbl029MEN090F010 = New System.Windows.Forms.Label()
        Me.ctl030MEN090F010 = New XCM.BT_MultiInput()
        Me.lbl031MEN090F010 = New System.Windows.Forms.Label()
        Me.ctl032MEN090F010 = New XCM.BT_MultiInput()
        Me.lbl033MEN090F010 = New System.Windows.Forms.Label()
        Me.ctl034MEN090F010 = New XCM.BT_MultiInput()
        Me.lbl035MEN090F010 = New System.Windows.Forms.Label()
        Me.ctl036MEN090F010 = New XCM.BT_MultiInput()
        Me.lbl037MEN090F010 = New System.Windows.Forms.Label()
        Me.ctl038MEN090F010 = New XCM.BT_MultiInput()
        Me.lbl039MEN090F010 = New System.Windows.Forms.Label()
        Me.ctl040MEN090F010 = New XCM.BT_MultiInput()
        Me.lbl041MEN090F010 = New System.Windows.Forms.Label()
        Me.ctl042MEN090F010 = New XCM.BT_MultiInput()
        Me.lbl043MEN090F010 = New System.Windows.Forms.Label()
        Me.ctl044MEN090F010 = New XCM.BT_MultiInput()
        Me.lbl045MEN090F010 = New System.Windows.Forms.Label()
        Me.ctl046MEN090F010 = New XCM.BT_MultiInput()
        Me.lbl047MEN090F010 = New System.Windows.Forms.Label()
        Me.ctl048MEN090F010 = New XCM.BT_MultiInput()
        Me.lbl049MEN090F010 = New System.Windows.Forms.Label()
        Me.ctl050MEN090F010 = New XCM.BT_MultiInput()
        Me.lbl051MEN090F010 = New System.Windows.Forms.Label()
        Me.ctl052MEN090F010 = New XCM.BT_MultiInput()
        Me.lbl053MEN090F010 = New System.Windows.Forms.Label()
        Me.ctl054MEN090F010 = New XCM.BT_MultiInput()
        Me.lbl055MEN090F010 = New System.Windows.Forms.Label()
        Me.ctl056MEN090F010 = New XCM.BT_MultiInput()
        Me.lbl057MEN090F010 = New System.Windows.Forms.Label()
        Me.ctl058MEN090F010 = New XCM.BT_MultiInput()
        Me.lbl059MEN090F010 = New System.Windows.Forms.Label()
        Me.ctl060MEN090F010 = New XCM.BT_MultiInput()
        Me.lbl061MEN090F010 = New System.Windows.Forms.Label()
        Me.ctl062MEN090F010 = New XCM.BT_MultiInput()
        Me.lbl063MEN090F010 = New System.Windows.Forms.Label()
        Me.ctl064MEN090F010 = New XCM.BT_MultiInput()
        Me.lbl065MEN090F010 = New System.Windows.Forms.Label()
        Me.ctl066MEN090F010 = New XCM.BT_MultiInput()
        Me.lbl067MEN090F010 = New System.Windows.Forms.Label()
        Me.ctl068MEN090F010 = New XCM.BT_MultiInput()
        Me.lbl069MEN090F010 = New System.Windows.Forms.Label()
        Me.ctl070MEN090F010 = New XCM.BT_MultiInput()
        Me.lbl071MEN090F010 = New System.Windows.Forms.Label()
        Me.ctl072MEN090F010 = New XCM.BT_MultiInput()
        Me.lbl073MEN090F010 = New System.Windows.Forms.Label()
        Me.ctl074MEN090F010 = New XCM.BT_MultiInput()
        Me.lbl075MEN090F010 = New System.Windows.Forms.Label()
        Me.ctl076MEN090F010 = New XCM.BT_MultiInput()
        Me.tpg077MEN090F010 = New System.Windows.Forms.TabPage()
        Me.lbl078MEN090F010 = New System.Windows.Forms.Label()
        Me.lbl079MEN090F010 = New System.Windows.Forms.Label()
        Me.lbl080MEN090F010 = New System.Windows.Forms.Label()
        Me.ctl081MEN090F010 = New XCM.BT_MultiInput()
        Me.lbl082MEN090F010 = New System.Windows.Forms.Label()
        Me.ctl083MEN090F010 = New XCM.BT_MultiInput()
        Me.lbl084MEN090F010 = New System.Windows.Forms.Label()
        Me.ctl085MEN090F010 = New XCM.BT_MultiInput()
        Me.lbl086MEN090F010 = New System.Windows.Forms.Label()
        Me.ctl087MEN090F010 = New XCM.BT_MultiInput()
        Me.lbl088MEN090F010 = New System.Windows.Forms.Label()
        Me.ctl089MEN090F010 = New XCM.BT_MultiInput()
        Me.lbl090MEN090F010 = New System.Windows.Forms.Label()
        Me.ctl091MEN090F010 = New XCM.BT_MultiInput()
        Me.lbl092MEN090F010 = New System.Windows.Forms.Label()
        Me.ctl093MEN090F010 = New XCM.BT_MultiInput()
        Me.lbl094MEN090F010 = New System.Windows.Forms.Label()
        Me.ctl095MEN090F010 = New XCM.BT_MultiInput()
        Me.lbl096MEN090F010 = New System.Windows.Forms.Label()
        Me.ctl097MEN090F010 = New XCM.BT_MultiInput()
        Me.lbl098MEN090F010 = New System.Windows.Forms.Label()
        Me.ctl099MEN090F010 = New XCM.BT_MultiInput()
        Me.lbl100MEN090F010 = New System.Windows.Forms.Label()
        Me.ctl101MEN090F010 = New XCM.BT_MultiInput()
        Me.lbl102MEN090F010 = New System.Windows.Forms.Label()
        Me.ctl103MEN090F010 = New XCM.BT_MultiInput()
        Me.lbl104MEN090F010 = New System.Windows.Forms.Label()
        Me.ctl105MEN090F010 = New XCM.BT_MultiInput()
        Me.lbl106MEN090F010 = New System.Windows.Forms.Label()
        Me.ctl107MEN090F010 = New XCM.BT_MultiInput()
        Me.lbl108MEN090F010 = New System.Windows.Forms.Label()
        Me.ctl109MEN090F010 = New XCM.BT_MultiInput()
        Me.lbl110MEN090F010 = New System.Windows.Forms.Label()
        Me.ctl111MEN090F010 = New XCM.BT_MultiInput()
        Me.lbl112MEN090F010 = New System.Windows.Forms.Label()
        Me.ctl113MEN090F010 = New XCM.BT_MultiInput()
        Me.lbl114MEN090F010 = New System.Windows.Forms.Label()
        Me.ctl115MEN090F010 = New XCM.BT_MultiInput()
        Me.lbl116MEN090F010 = New System.Windows.Forms.Label()
        Me.ctl117MEN090F010 = New XCM.BT_MultiInput()
        Me.lbl118MEN090F010 = New System.Windows.Forms.Label()
        Me.ctl119MEN090F010 = New XCM.BT_MultiInput()
        Me.lbl120MEN090F010 = New System.Windows.Forms.Label()
        Me.ctl121MEN090F010 = New XCM.BT_MultiInput()
        Me.lbl122MEN090F010 = New System.Windows.Forms.Label()
        Me.ctl123MEN090F010 = New XCM.BT_MultiInput()
        Me.lbl124MEN090F010 = New System.Windows.Forms.Label()
        Me.ctl125MEN090F010 = New XCM.BT_MultiInput()
        Me.lbl126MEN090F010 = New System.Windows.Forms.Label()
        Me.ctl127MEN090F010 = New XCM.BT_MultiInput()
        Me.lbl128MEN090F010 = New System.Windows.Forms.Label()
        Me.ctl129MEN090F010 = New XCM.BT_MultiInput()
        Me.lbl130MEN090F010 = New System.Windows.Forms.Label()
        Me.ctl131MEN090F010 = New XCM.BT_MultiInput()
        Me.lbl132MEN090F010 = New System.Windows.Forms.Label()
        Me.ctl133MEN090F010 = New XCM.BT_MultiInput()
        Me.lbl134MEN090F010 = New System.Windows.Forms.Label()
        Me.ctl135MEN090F010 = New XCM.BT_MultiInput()
        Me.lbl136MEN090F010 = New System.Windows.Forms.Label()
        Me.ctl137MEN090F010 = New XCM.BT_MultiInput()
        Me.lbl138MEN090F010 = New System.Windows.Forms.Label()
        Me.ctl139MEN090F010 = New XCM.BT_MultiInput()
        Me.lbl140MEN090F010 = New System.Windows.Forms.Label()
        Me.ctl141MEN090F010 = New XCM.BT_MultiInput()
        Me.lbl142MEN090F010 = New System.Windows.Forms.Label()
        Me.ctl143MEN090F010 = New XCM.BT_MultiInput()
        Me.lbl144MEN090F010 = New System.Windows.Forms.Label()
        Me.ctl145MEN090F010 = New XCM.BT_MultiInput()
        Me.lbl146MEN090F010 = New System.Windows.Forms.Label()
        Me.ctl147MEN090F010 = New XCM.BT_MultiInput()
        Me.lbl148MEN090F010 = New System.Windows.Forms.Label()
        Me.ctl149MEN090F010 = New XCM.BT_MultiInput()
        Me.lbl150MEN090F010 = New System.Windows.Forms.Label()
        Me.ctl151MEN090F010 = New XCM.BT_MultiInput()
        Me.tpg152MEN090F010 = New System.Windows.Forms.TabPage()
        Me.lbl153MEN090F010 = New System.Windows.Forms.Label()
        Me.lbl154MEN090F010 = New System.Windows.Forms.Label()
        Me.lbl155MEN090F010 = New System.Windows.Forms.Label()
        Me.ctl156MEN090F010 = New XCM.BT_MultiInput()
        Me.lbl157MEN090F010 = New System.Windows.Forms.Label()
        Me.ctl158MEN090F010 = New XCM.BT_MultiInput()
        Me.lbl159MEN090F010 = New System.Windows.Forms.Label()
        Me.ctl160MEN090F010 = New XCM.BT_MultiInput()
        Me.lbl161MEN090F010 = New System.Windows.Forms.Label()
        Me.ctl162MEN090F010 = New XCM.BT_MultiInput()
        Me.lbl163MEN090F010 = New System.Windows.Forms.Label()
        Me.ctl164MEN090F010 = New XCM.BT_MultiInput()
        Me.lbl165MEN090F010 = New System.Windows.Forms.Label()
        Me.ctl166MEN090F010 = New XCM.BT_MultiInput()
        Me.lbl167MEN090F010 = New System.Windows.Forms.Label()
        Me.ctl168MEN090F010 = New XCM.BT_MultiInput()
        Me.lbl169MEN090F010 = New System.Windows.Forms.Label()
        Me.ctl170MEN090F010 = New XCM.BT_MultiInput()
        Me.lbl171MEN090F010 = New System.Windows.Forms.Label()
        Me.ctl172MEN090F010 = New XCM.BT_MultiInput()
        Me.lbl173MEN090F010 = New System.Windows.Forms.Label()
        Me.ctl174MEN090F010 = New XCM.BT_MultiInput()
        Me.lbl175MEN090F010 = New System.Windows.Forms.Label()
        Me.ctl176MEN090F010 = New XCM.BT_MultiInput()
        Me.lbl177MEN090F010 = New System.Windows.Forms.Label()
        Me.ctl178MEN090F010 = New XCM.BT_MultiInput()
        Me.lbl179MEN090F010 = New System.Windows.Forms.Label()
        Me.ctl180MEN090F010 = New XCM.BT_MultiInput()
        Me.lbl181MEN090F010 = New System.Windows.Forms.Label()
        Me.ctl182MEN090F010 = New XCM.BT_MultiInput()
        Me.lbl183MEN090F010 = New System.Windows.Forms.Label()
        Me.ctl184MEN090F010 = New XCM.BT_MultiInput()
        Me.lbl185MEN090F010 = New System.Windows.Forms.Label()
        Me.ctl186MEN090F010 = New XCM.BT_MultiInput()
        Me.lbl187MEN090F010 = New System.Windows.Forms.Label()
        Me.ctl188MEN090F010 = New XCM.BT_MultiInput()
        Me.lbl189MEN090F010 = New System.Windows.Forms.Label()
        Me.ctl190MEN090F010 = New XCM.BT_MultiInput()
        Me.lbl191MEN090F010 = New System.Windows.Forms.Label()
        Me.ctl192MEN090F010 = New XCM.BT_MultiInput()
        Me.lbl193MEN090F010 = New System.Windows.Forms.Label()
        Me.ctl194MEN090F010 = New XCM.BT_MultiInput()
        Me.lbl195MEN090F010 = New System.Windows.Forms.Label()
        Me.ctl196MEN090F010 = New XCM.BT_MultiInput()
        Me.lbl197MEN090F010 = New System.Windows.Forms.Label()
        Me.ctl198MEN090F010 = New XCM.BT_MultiInput()
        Me.lbl199MEN090F010 = New System.Windows.Forms.Label()
        Me.ctl200MEN090F010 = New XCM.BT_MultiInput()
        Me.lbl201MEN090F010 = New System.Windows.Forms.Label()
        Me.ctl202MEN090F010 = New XCM.BT_MultiInput()
        Me.lbl203MEN090F010 = New System.Windows.Forms.Label()
        Me.ctl204MEN090F010 = New XCM.BT_MultiInput()
        Me.lbl205MEN090F010 = New System.Windows.Forms.Label()
        Me.ctl206MEN090F010 = New XCM.BT_MultiInput()
        Me.lbl207MEN090F010 = New System.Windows.Forms.Label()
        Me.ctl208MEN090F010 = New XCM.BT_MultiInput()
        Me.lbl209MEN090F010 = New System.Windows.Forms.Label()
        Me.ctl210MEN090F010 = New XCM.BT_MultiInput()
        Me.lbl211MEN090F010 = New System.Windows.Forms.Label()
        Me.ctl212MEN090F010 = New XCM.BT_MultiInput()
        Me.lbl213MEN090F010 = New System.Windows.Forms.Label()
        Me.ctl214MEN090F010 = New XCM.BT_MultiInput()
        Me.lbl215MEN090F010 = New System.Windows.Forms.Label()
        Me.ctl216MEN090F010 = New XCM.BT_MultiInput()
        Me.lbl217MEN090F010 = New System.Windows.Forms.Label()
        Me.ctl218MEN090F010 = New XCM.BT_MultiInput()
        Me.lbl219MEN090F010 = New System.Windows.Forms.Label()
        Me.ctl220MEN090F010 = New XCM.BT_MultiInput()
        Me.lbl221MEN090F010 = New System.Windows.Forms.Label()
        Me.ctl222MEN090F010 = New XCM.BT_MultiInput()
        Me.lbl223MEN090F010 = New System.Windows.Forms.Label()
        Me.ctl224MEN090F010 = New XCM.BT_MultiInput()
        Me.lbl225MEN090F010 = New System.Windows.Forms.Label()
        Me.ctl226MEN090F010 = New XCM.BT_MultiInput()
        Me.lbl227MEN090F010 = New System.Windows.Forms.Label()
        Me.lbl228MEN090F010 = New System.Windows.Forms.Label()
        Me.rct229MEN090F010 = New Microsoft.VisualBasic.PowerPacks.RectangleShape()
        Me.lin230MEN090F010 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.lin231MEN090F010 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.lin232MEN090F010 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.lin233MEN090F010 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.lin234MEN090F010 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.lin235MEN090F010 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.lin236MEN090F010 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.lin237MEN090F010 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.lin238MEN090F010 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.lin239MEN090F010 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.lin240MEN090F010 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.lin241MEN090F010 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.lin242MEN090F010 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.lin243MEN090F010 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.lin244MEN090F010 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.lin245MEN090F010 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.lin246MEN090F010 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.lin247MEN090F010 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.lin248MEN090F010 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.lin249MEN090F010 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.lin250MEN090F010 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.rct251MEN090F010 = New Microsoft.VisualBasic.PowerPacks.RectangleShape()
        Me.lin252MEN090F010 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.lin253MEN090F010 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.lin254MEN090F010 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.lin255MEN090F010 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.lin256MEN090F010 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.lin257MEN090F010 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.lin258MEN090F010 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.lin259MEN090F010 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.lin260MEN090F010 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.lin261MEN090F010 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.lin262MEN090F010 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.lin263MEN090F010 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.lin264MEN090F010 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.lin265MEN090F010 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.lin266MEN090F010 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.lin267MEN090F010 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.lin268MEN090F010 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.lin269MEN090F010 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.lin270MEN090F010 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.lin271MEN090F010 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.lin272MEN090F010 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.rct273MEN090F010 = New Microsoft.VisualBasic.PowerPacks.RectangleShape()
        Me.lin274MEN090F010 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.lin275MEN090F010 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.lin276MEN090F010 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.lin277MEN090F010 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.lin278MEN090F010 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.lin279MEN090F010 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.lin280MEN090F010 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.lin281MEN090F010 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.lin282MEN090F010 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.lin283MEN090F010 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.lin284MEN090F010 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.lin285MEN090F010 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.lin286MEN090F010 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.lin287MEN090F010 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.lin288MEN090F010 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.lin289MEN090F010 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.lin290MEN090F010 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.lin291MEN090F010 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.lin292MEN090F010 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.lin293MEN090F010 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.lin294MEN090F010 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.spc295MEN090F010 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer()
        Me.spc296MEN090F010 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer()
        Me.spc297MEN090F010 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer()
        Me.pnl001MEN000F040.SuspendLayout()
        Me.pnl018MEN000F040.SuspendLayout()
        Me.pnl019MEN000F040.SuspendLayout()
        Me.pnl020MEN000F040.SuspendLayout()
        Me.pnl026MEN000F040.SuspendLayout()
        Me.pnl001MEN000F020.SuspendLayout()
        Me.pnl008MEN000F020.SuspendLayout()
        Me.pnl001MEN000F010.SuspendLayout()
        CType(Me.pct003MEN000F010, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tab001MEN090F010.SuspendLayout()
        Me.tpg002MEN090F010.SuspendLayout()
        Me.tpg077MEN090F010.SuspendLayout()
        Me.tpg152MEN090F010.SuspendLayout()
        Me.SuspendLayout()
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
        'btn025MEN000F040
        '
        Me.btn025MEN000F040.Visible = False
        '
        'pnl026MEN000F040
        '
        Me.pnl026MEN000F040.Visible = False
        '
        'btn004MEN000F010
        '
        Me.btn004MEN000F010.Visible = False
        '
        'btn005MEN000F010
        '
        Me.btn005MEN000F010.Visible = False
        '
        'tab001MEN090F010
        '
        Me.tab001MEN090F010.Controls.Add(Me.tpg002MEN090F010)
        Me.tab001MEN090F010.Controls.Add(Me.tpg077MEN090F010)
        Me.tab001MEN090F010.Controls.Add(Me.tpg152MEN090F010)
        Me.tab001MEN090F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.tab001MEN090F010.Location = New System.Drawing.Point(20, 114)
        Me.tab001MEN090F010.Name = "tab001MEN090F010"
        Me.tab001MEN090F010.SelectedIndex = 0
        Me.tab001MEN090F010.Size = New System.Drawing.Size(1129, 529)
        Me.tab001MEN090F010.TabIndex = 1
        '
        'tpg002MEN090F010
        '
        Me.tpg002MEN090F010.BackColor = System.Drawing.SystemColors.Control
        Me.tpg002MEN090F010.Controls.Add(Me.ctl076MEN090F010)
        Me.tpg002MEN090F010.Controls.Add(Me.lbl075MEN090F010)
        Me.tpg002MEN090F010.Controls.Add(Me.ctl074MEN090F010)
        Me.tpg002MEN090F010.Controls.Add(Me.lbl073MEN090F010)
        Me.tpg002MEN090F010.Controls.Add(Me.ctl072MEN090F010)
        Me.tpg002MEN090F010.Controls.Add(Me.lbl071MEN090F010)
        Me.tpg002MEN090F010.Controls.Add(Me.ctl070MEN090F010)
        Me.tpg002MEN090F010.Controls.Add(Me.lbl069MEN090F010)
        Me.tpg002MEN090F010.Controls.Add(Me.ctl068MEN090F010)
        Me.tpg002MEN090F010.Controls.Add(Me.lbl067MEN090F010)
        Me.tpg002MEN090F010.Controls.Add(Me.ctl066MEN090F010)
        Me.tpg002MEN090F010.Controls.Add(Me.lbl065MEN090F010)
        Me.tpg002MEN090F010.Controls.Add(Me.ctl064MEN090F010)
        Me.tpg002MEN090F010.Controls.Add(Me.lbl063MEN090F010)
        Me.tpg002MEN090F010.Controls.Add(Me.ctl062MEN090F010)
        Me.tpg002MEN090F010.Controls.Add(Me.lbl061MEN090F010)
        Me.tpg002MEN090F010.Controls.Add(Me.ctl060MEN090F010)
        Me.tpg002MEN090F010.Controls.Add(Me.lbl059MEN090F010)
        Me.tpg002MEN090F010.Controls.Add(Me.ctl058MEN090F010)
        Me.tpg002MEN090F010.Controls.Add(Me.lbl057MEN090F010)
        Me.tpg002MEN090F010.Controls.Add(Me.ctl056MEN090F010)
        Me.tpg002MEN090F010.Controls.Add(Me.lbl055MEN090F010)
        Me.tpg002MEN090F010.Controls.Add(Me.ctl054MEN090F010)
        Me.tpg002MEN090F010.Controls.Add(Me.lbl053MEN090F010)
        Me.tpg002MEN090F010.Controls.Add(Me.ctl052MEN090F010)
        Me.tpg002MEN090F010.Controls.Add(Me.lbl051MEN090F010)
        Me.tpg002MEN090F010.Controls.Add(Me.ctl050MEN090F010)
        Me.tpg002MEN090F010.Controls.Add(Me.lbl049MEN090F010)
        Me.tpg002MEN090F010.Controls.Add(Me.ctl048MEN090F010)
        Me.tpg002MEN090F010.Controls.Add(Me.lbl047MEN090F010)
        Me.tpg002MEN090F010.Controls.Add(Me.ctl046MEN090F010)
        Me.tpg002MEN090F010.Controls.Add(Me.lbl045MEN090F010)
        Me.tpg002MEN090F010.Controls.Add(Me.ctl044MEN090F010)
        Me.tpg002MEN090F010.Controls.Add(Me.lbl043MEN090F010)
        Me.tpg002MEN090F010.Controls.Add(Me.ctl042MEN090F010)
        Me.tpg002MEN090F010.Controls.Add(Me.lbl041MEN090F010)
        Me.tpg002MEN090F010.Controls.Add(Me.ctl040MEN090F010)
        Me.tpg002MEN090F010.Controls.Add(Me.lbl039MEN090F010)
        Me.tpg002MEN090F010.Controls.Add(Me.ctl038MEN090F010)
        Me.tpg002MEN090F010.Controls.Add(Me.lbl037MEN090F010)
        Me.tpg002MEN090F010.Controls.Add(Me.ctl036MEN090F010)
        Me.tpg002MEN090F010.Controls.Add(Me.lbl035MEN090F010)
        Me.tpg002MEN090F010.Controls.Add(Me.ctl034MEN090F010)
        Me.tpg002MEN090F010.Controls.Add(Me.lbl033MEN090F010)
        Me.tpg002MEN090F010.Controls.Add(Me.ctl032MEN090F010)
        Me.tpg002MEN090F010.Controls.Add(Me.lbl031MEN090F010)
        Me.tpg002MEN090F010.Controls.Add(Me.ctl030MEN090F010)
        Me.tpg002MEN090F010.Controls.Add(Me.lbl029MEN090F010)
        Me.tpg002MEN090F010.Controls.Add(Me.ctl028MEN090F010)
        Me.tpg002MEN090F010.Controls.Add(Me.lbl027MEN090F010)
        Me.tpg002MEN090F010.Controls.Add(Me.ctl026MEN090F010)
        Me.tpg002MEN090F010.Controls.Add(Me.lbl025MEN090F010)
        Me.tpg002MEN090F010.Controls.Add(Me.ctl024MEN090F010)
        Me.tpg002MEN090F010.Controls.Add(Me.lbl023MEN090F010)
        Me.tpg002MEN090F010.Controls.Add(Me.ctl022MEN090F010)
        Me.tpg002MEN090F010.Controls.Add(Me.lbl021MEN090F010)
        Me.tpg002MEN090F010.Controls.Add(Me.ctl020MEN090F010)
        Me.tpg002MEN090F010.Controls.Add(Me.lbl019MEN090F010)
        Me.tpg002MEN090F010.Controls.Add(Me.ctl018MEN090F010)
        Me.tpg002MEN090F010.Controls.Add(Me.lbl017MEN090F010)
        Me.tpg002MEN090F010.Controls.Add(Me.ctl016MEN090F010)
        Me.tpg002MEN090F010.Controls.Add(Me.lbl015MEN090F010)
        Me.tpg002MEN090F010.Controls.Add(Me.ctl014MEN090F010)
        Me.tpg002MEN090F010.Controls.Add(Me.lbl013MEN090F010)
        Me.tpg002MEN090F010.Controls.Add(Me.ctl012MEN090F010)
        Me.tpg002MEN090F010.Controls.Add(Me.lbl011MEN090F010)
        Me.tpg002MEN090F010.Controls.Add(Me.ctl010MEN090F010)
        Me.tpg002MEN090F010.Controls.Add(Me.lbl009MEN090F010)
        Me.tpg002MEN090F010.Controls.Add(Me.ctl008MEN090F010)
        Me.tpg002MEN090F010.Controls.Add(Me.lbl007MEN090F010)
        Me.tpg002MEN090F010.Controls.Add(Me.ctl006MEN090F010)
        Me.tpg002MEN090F010.Controls.Add(Me.lbl005MEN090F010)
        Me.tpg002MEN090F010.Controls.Add(Me.lbl004MEN090F010)
        Me.tpg002MEN090F010.Controls.Add(Me.lbl003MEN090F010)
        Me.tpg002MEN090F010.Controls.Add(Me.spc295MEN090F010)
        Me.tpg002MEN090F010.Location = New System.Drawing.Point(4, 24)
        Me.tpg002MEN090F010.Name = "tpg002MEN090F010"
        Me.tpg002MEN090F010.Size = New System.Drawing.Size(1121, 501)
        Me.tpg002MEN090F010.TabIndex = 1
        Me.tpg002MEN090F010.Text = "　　補足2-1　　"
        '
        'ctl076MEN090F010
        '
        Me.ctl076MEN090F010.ControlType = XCM.BT_MultiInput.Enum_ControlType.BT_COMBOBOX
        Me.ctl076MEN090F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ctl076MEN090F010.Location = New System.Drawing.Point(843, 470)
        Me.ctl076MEN090F010.Margin = New System.Windows.Forms.Padding(0)
        Me.ctl076MEN090F010.Name = "ctl076MEN090F010"
        Me.ctl076MEN090F010.Size = New System.Drawing.Size(252, 23)
        Me.ctl076MEN090F010.TabIndex = 73
        '
        'lbl075MEN090F010
        '
        Me.lbl075MEN090F010.AutoSize = True
        Me.lbl075MEN090F010.Location = New System.Drawing.Point(576, 474)
        Me.lbl075MEN090F010.Name = "lbl075MEN090F010"
        Me.lbl075MEN090F010.Size = New System.Drawing.Size(111, 15)
        Me.lbl075MEN090F010.TabIndex = 72
        Me.lbl075MEN090F010.Text = "補足2コンボ24"
        '
        'ctl074MEN090F010
        '
        Me.ctl074MEN090F010.ControlType = XCM.BT_MultiInput.Enum_ControlType.BT_COMBOBOX
        Me.ctl074MEN090F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ctl074MEN090F010.Location = New System.Drawing.Point(843, 444)
        Me.ctl074MEN090F010.Margin = New System.Windows.Forms.Padding(0)
        Me.ctl074MEN090F010.Name = "ctl074MEN090F010"
        Me.ctl074MEN090F010.Size = New System.Drawing.Size(252, 23)
        Me.ctl074MEN090F010.TabIndex = 71
        '
        'lbl073MEN090F010
        '
        Me.lbl073MEN090F010.AutoSize = True
        Me.lbl073MEN090F010.Location = New System.Drawing.Point(576, 448)
        Me.lbl073MEN090F010.Name = "lbl073MEN090F010"
        Me.lbl073MEN090F010.Size = New System.Drawing.Size(111, 15)
        Me.lbl073MEN090F010.TabIndex = 70
        Me.lbl073MEN090F010.Text = "補足2コンボ23"
        '
        'ctl072MEN090F010
        '
        Me.ctl072MEN090F010.ControlType = XCM.BT_MultiInput.Enum_ControlType.BT_COMBOBOX
        Me.ctl072MEN090F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ctl072MEN090F010.Location = New System.Drawing.Point(843, 418)
        Me.ctl072MEN090F010.Margin = New System.Windows.Forms.Padding(0)
        Me.ctl072MEN090F010.Name = "ctl072MEN090F010"
        Me.ctl072MEN090F010.Size = New System.Drawing.Size(252, 23)
        Me.ctl072MEN090F010.TabIndex = 69
        '
        'lbl071MEN090F010
        '
        Me.lbl071MEN090F010.AutoSize = True
        Me.lbl071MEN090F010.Location = New System.Drawing.Point(576, 422)
        Me.lbl071MEN090F010.Name = "lbl071MEN090F010"
        Me.lbl071MEN090F010.Size = New System.Drawing.Size(111, 15)
        Me.lbl071MEN090F010.TabIndex = 68
        Me.lbl071MEN090F010.Text = "補足2コンボ22"
        '
        'ctl070MEN090F010
        '
        Me.ctl070MEN090F010.ControlType = XCM.BT_MultiInput.Enum_ControlType.BT_COMBOBOX
        Me.ctl070MEN090F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ctl070MEN090F010.Location = New System.Drawing.Point(843, 392)
        Me.ctl070MEN090F010.Margin = New System.Windows.Forms.Padding(0)
        Me.ctl070MEN090F010.Name = "ctl070MEN090F010"
        Me.ctl070MEN090F010.Size = New System.Drawing.Size(252, 23)
        Me.ctl070MEN090F010.TabIndex = 67
        '
        'lbl069MEN090F010
        '
        Me.lbl069MEN090F010.AutoSize = True
        Me.lbl069MEN090F010.Location = New System.Drawing.Point(576, 396)
        Me.lbl069MEN090F010.Name = "lbl069MEN090F010"
        Me.lbl069MEN090F010.Size = New System.Drawing.Size(111, 15)
        Me.lbl069MEN090F010.TabIndex = 66
        Me.lbl069MEN090F010.Text = "補足2コンボ21"
        '
        'ctl068MEN090F010
        '
        Me.ctl068MEN090F010.ControlType = XCM.BT_MultiInput.Enum_ControlType.BT_COMBOBOX
        Me.ctl068MEN090F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ctl068MEN090F010.Location = New System.Drawing.Point(843, 366)
        Me.ctl068MEN090F010.Margin = New System.Windows.Forms.Padding(0)
        Me.ctl068MEN090F010.Name = "ctl068MEN090F010"
        Me.ctl068MEN090F010.Size = New System.Drawing.Size(252, 23)
        Me.ctl068MEN090F010.TabIndex = 65
        '
        'lbl067MEN090F010
        '
        Me.lbl067MEN090F010.AutoSize = True
        Me.lbl067MEN090F010.Location = New System.Drawing.Point(576, 370)
        Me.lbl067MEN090F010.Name = "lbl067MEN090F010"
        Me.lbl067MEN090F010.Size = New System.Drawing.Size(111, 15)
        Me.lbl067MEN090F010.TabIndex = 64
        Me.lbl067MEN090F010.Text = "補足2コンボ20"
        '
        'ctl066MEN090F010
        '
        Me.ctl066MEN090F010.ControlType = XCM.BT_MultiInput.Enum_ControlType.BT_COMBOBOX
        Me.ctl066MEN090F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ctl066MEN090F010.Location = New System.Drawing.Point(843, 340)
        Me.ctl066MEN090F010.Margin = New System.Windows.Forms.Padding(0)
        Me.ctl066MEN090F010.Name = "ctl066MEN090F010"
        Me.ctl066MEN090F010.Size = New System.Drawing.Size(252, 23)
        Me.ctl066MEN090F010.TabIndex = 63
        '
        'lbl065MEN090F010
        '
        Me.lbl065MEN090F010.AutoSize = True
        Me.lbl065MEN090F010.Location = New System.Drawing.Point(576, 344)
        Me.lbl065MEN090F010.Name = "lbl065MEN090F010"
        Me.lbl065MEN090F010.Size = New System.Drawing.Size(111, 15)
        Me.lbl065MEN090F010.TabIndex = 62
        Me.lbl065MEN090F010.Text = "補足2コンボ19"
        '
        'ctl064MEN090F010
        '
        Me.ctl064MEN090F010.ControlType = XCM.BT_MultiInput.Enum_ControlType.BT_COMBOBOX
        Me.ctl064MEN090F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ctl064MEN090F010.Location = New System.Drawing.Point(843, 314)
        Me.ctl064MEN090F010.Margin = New System.Windows.Forms.Padding(0)
        Me.ctl064MEN090F010.Name = "ctl064MEN090F010"
        Me.ctl064MEN090F010.Size = New System.Drawing.Size(252, 23)
        Me.ctl064MEN090F010.TabIndex = 61
        '
        'lbl063MEN090F010
        '
        Me.lbl063MEN090F010.AutoSize = True
        Me.lbl063MEN090F010.Location = New System.Drawing.Point(576, 318)
        Me.lbl063MEN090F010.Name = "lbl063MEN090F010"
        Me.lbl063MEN090F010.Size = New System.Drawing.Size(95, 15)
        Me.lbl063MEN090F010.TabIndex = 60
        Me.lbl063MEN090F010.Text = "補足2コンボ18"
        '
        'ctl062MEN090F010
        '
        Me.ctl062MEN090F010.ControlType = XCM.BT_MultiInput.Enum_ControlType.BT_COMBOBOX
        Me.ctl062MEN090F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ctl062MEN090F010.Location = New System.Drawing.Point(843, 288)
        Me.ctl062MEN090F010.Margin = New System.Windows.Forms.Padding(0)
        Me.ctl062MEN090F010.Name = "ctl062MEN090F010"
        Me.ctl062MEN090F010.Size = New System.Drawing.Size(252, 23)
        Me.ctl062MEN090F010.TabIndex = 59
        '
        'lbl061MEN090F010
        '
        Me.lbl061MEN090F010.AutoSize = True
        Me.lbl061MEN090F010.Location = New System.Drawing.Point(576, 292)
        Me.lbl061MEN090F010.Name = "lbl061MEN090F010"
        Me.lbl061MEN090F010.Size = New System.Drawing.Size(95, 15)
        Me.lbl061MEN090F010.TabIndex = 58
        Me.lbl061MEN090F010.Text = "補足2コンボ17"
        '
        'ctl060MEN090F010
        '
        Me.ctl060MEN090F010.ControlType = XCM.BT_MultiInput.Enum_ControlType.BT_COMBOBOX
        Me.ctl060MEN090F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ctl060MEN090F010.Location = New System.Drawing.Point(843, 262)
        Me.ctl060MEN090F010.Margin = New System.Windows.Forms.Padding(0)
        Me.ctl060MEN090F010.Name = "ctl060MEN090F010"
        Me.ctl060MEN090F010.Size = New System.Drawing.Size(252, 23)
        Me.ctl060MEN090F010.TabIndex = 57
        '
        'lbl059MEN090F010
        '
        Me.lbl059MEN090F010.AutoSize = True
        Me.lbl059MEN090F010.Location = New System.Drawing.Point(576, 266)
        Me.lbl059MEN090F010.Name = "lbl059MEN090F010"
        Me.lbl059MEN090F010.Size = New System.Drawing.Size(95, 15)
        Me.lbl059MEN090F010.TabIndex = 56
        Me.lbl059MEN090F010.Text = "補足2コンボ16"
        '
        'ctl058MEN090F010
        '
        Me.ctl058MEN090F010.ControlType = XCM.BT_MultiInput.Enum_ControlType.BT_COMBOBOX
        Me.ctl058MEN090F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ctl058MEN090F010.Location = New System.Drawing.Point(843, 236)
        Me.ctl058MEN090F010.Margin = New System.Windows.Forms.Padding(0)
        Me.ctl058MEN090F010.Name = "ctl058MEN090F010"
        Me.ctl058MEN090F010.Size = New System.Drawing.Size(252, 23)
        Me.ctl058MEN090F010.TabIndex = 55
        '
        'lbl057MEN090F010
        '
        Me.lbl057MEN090F010.AutoSize = True
        Me.lbl057MEN090F010.Location = New System.Drawing.Point(576, 240)
        Me.lbl057MEN090F010.Name = "lbl057MEN090F010"
        Me.lbl057MEN090F010.Size = New System.Drawing.Size(95, 15)
        Me.lbl057MEN090F010.TabIndex = 54
        Me.lbl057MEN090F010.Text = "補足2コンボ15"
        '
        'ctl056MEN090F010
        '
        Me.ctl056MEN090F010.ControlType = XCM.BT_MultiInput.Enum_ControlType.BT_COMBOBOX
        Me.ctl056MEN090F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ctl056MEN090F010.Location = New System.Drawing.Point(843, 210)
        Me.ctl056MEN090F010.Margin = New System.Windows.Forms.Padding(0)
        Me.ctl056MEN090F010.Name = "ctl056MEN090F010"
        Me.ctl056MEN090F010.Size = New System.Drawing.Size(252, 23)
        Me.ctl056MEN090F010.TabIndex = 53
        '
        'lbl055MEN090F010
        '
        Me.lbl055MEN090F010.AutoSize = True
        Me.lbl055MEN090F010.Location = New System.Drawing.Point(576, 214)
        Me.lbl055MEN090F010.Name = "lbl055MEN090F010"
        Me.lbl055MEN090F010.Size = New System.Drawing.Size(95, 15)
        Me.lbl055MEN090F010.TabIndex = 52
        Me.lbl055MEN090F010.Text = "補足2コンボ14"
        '
        'ctl054MEN090F010
        '
        Me.ctl054MEN090F010.ControlType = XCM.BT_MultiInput.Enum_ControlType.BT_COMBOBOX
        Me.ctl054MEN090F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ctl054MEN090F010.Location = New System.Drawing.Point(843, 184)
        Me.ctl054MEN090F010.Margin = New System.Windows.Forms.Padding(0)
        Me.ctl054MEN090F010.Name = "ctl054MEN090F010"
        Me.ctl054MEN090F010.Size = New System.Drawing.Size(252, 23)
        Me.ctl054MEN090F010.TabIndex = 51
        '
        'lbl053MEN090F010
        '
        Me.lbl053MEN090F010.AutoSize = True
        Me.lbl053MEN090F010.Location = New System.Drawing.Point(576, 188)
        Me.lbl053MEN090F010.Name = "lbl053MEN090F010"
        Me.lbl053MEN090F010.Size = New System.Drawing.Size(95, 15)
        Me.lbl053MEN090F010.TabIndex = 50
        Me.lbl053MEN090F010.Text = "補足2コンボ13"
        '
        'ctl052MEN090F010
        '
        Me.ctl052MEN090F010.ControlType = XCM.BT_MultiInput.Enum_ControlType.BT_COMBOBOX
        Me.ctl052MEN090F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ctl052MEN090F010.Location = New System.Drawing.Point(843, 158)
        Me.ctl052MEN090F010.Margin = New System.Windows.Forms.Padding(0)
        Me.ctl052MEN090F010.Name = "ctl052MEN090F010"
        Me.ctl052MEN090F010.Size = New System.Drawing.Size(252, 23)
        Me.ctl052MEN090F010.TabIndex = 49
        '
        'lbl051MEN090F010
        '
        Me.lbl051MEN090F010.AutoSize = True
        Me.lbl051MEN090F010.Location = New System.Drawing.Point(576, 162)
        Me.lbl051MEN090F010.Name = "lbl051MEN090F010"
        Me.lbl051MEN090F010.Size = New System.Drawing.Size(95, 15)
        Me.lbl051MEN090F010.TabIndex = 48
        Me.lbl051MEN090F010.Text = "補足2コンボ12"
        '
        'ctl050MEN090F010
        '
        Me.ctl050MEN090F010.ControlType = XCM.BT_MultiInput.Enum_ControlType.BT_COMBOBOX
        Me.ctl050MEN090F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ctl050MEN090F010.Location = New System.Drawing.Point(843, 132)
        Me.ctl050MEN090F010.Margin = New System.Windows.Forms.Padding(0)
        Me.ctl050MEN090F010.Name = "ctl050MEN090F010"
        Me.ctl050MEN090F010.Size = New System.Drawing.Size(252, 23)
        Me.ctl050MEN090F010.TabIndex = 47
        '
        'lbl049MEN090F010
        '
        Me.lbl049MEN090F010.AutoSize = True
        Me.lbl049MEN090F010.Location = New System.Drawing.Point(576, 136)
        Me.lbl049MEN090F010.Name = "lbl049MEN090F010"
        Me.lbl049MEN090F010.Size = New System.Drawing.Size(95, 15)
        Me.lbl049MEN090F010.TabIndex = 46
        Me.lbl049MEN090F010.Text = "補足2コンボ11"
        '
        'ctl048MEN090F010
        '
        Me.ctl048MEN090F010.ControlType = XCM.BT_MultiInput.Enum_ControlType.BT_COMBOBOX
        Me.ctl048MEN090F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ctl048MEN090F010.Location = New System.Drawing.Point(843, 106)
        Me.ctl048MEN090F010.Margin = New System.Windows.Forms.Padding(0)
        Me.ctl048MEN090F010.Name = "ctl048MEN090F010"
        Me.ctl048MEN090F010.Size = New System.Drawing.Size(252, 23)
        Me.ctl048MEN090F010.TabIndex = 45
        '
        'lbl047MEN090F010
        '
        Me.lbl047MEN090F010.AutoSize = True
        Me.lbl047MEN090F010.Location = New System.Drawing.Point(576, 110)
        Me.lbl047MEN090F010.Name = "lbl047MEN090F010"
        Me.lbl047MEN090F010.Size = New System.Drawing.Size(95, 15)
        Me.lbl047MEN090F010.TabIndex = 44
        Me.lbl047MEN090F010.Text = "補足2コンボ10"
        '
        'ctl046MEN090F010
        '
        Me.ctl046MEN090F010.ControlType = XCM.BT_MultiInput.Enum_ControlType.BT_COMBOBOX
        Me.ctl046MEN090F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ctl046MEN090F010.Location = New System.Drawing.Point(843, 80)
        Me.ctl046MEN090F010.Margin = New System.Windows.Forms.Padding(0)
        Me.ctl046MEN090F010.Name = "ctl046MEN090F010"
        Me.ctl046MEN090F010.Size = New System.Drawing.Size(252, 23)
        Me.ctl046MEN090F010.TabIndex = 43
        '
        'lbl045MEN090F010
        '
        Me.lbl045MEN090F010.AutoSize = True
        Me.lbl045MEN090F010.Location = New System.Drawing.Point(576, 84)
        Me.lbl045MEN090F010.Name = "lbl045MEN090F010"
        Me.lbl045MEN090F010.Size = New System.Drawing.Size(95, 15)
        Me.lbl045MEN090F010.TabIndex = 42
        Me.lbl045MEN090F010.Text = "補足2コンボ09"
        '
        'ctl044MEN090F010
        '
        Me.ctl044MEN090F010.ControlType = XCM.BT_MultiInput.Enum_ControlType.BT_COMBOBOX
        Me.ctl044MEN090F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ctl044MEN090F010.Location = New System.Drawing.Point(843, 54)
        Me.ctl044MEN090F010.Margin = New System.Windows.Forms.Padding(0)
        Me.ctl044MEN090F010.Name = "ctl044MEN090F010"
        Me.ctl044MEN090F010.Size = New System.Drawing.Size(252, 23)
        Me.ctl044MEN090F010.TabIndex = 41
        '
        'lbl043MEN090F010
        '
        Me.lbl043MEN090F010.AutoSize = True
        Me.lbl043MEN090F010.Location = New System.Drawing.Point(576, 58)
        Me.lbl043MEN090F010.Name = "lbl043MEN090F010"
        Me.lbl043MEN090F010.Size = New System.Drawing.Size(95, 15)
        Me.lbl043MEN090F010.TabIndex = 40
        Me.lbl043MEN090F010.Text = "補足2コンボ08"
        '
        'ctl042MEN090F010
        '
        Me.ctl042MEN090F010.ControlType = XCM.BT_MultiInput.Enum_ControlType.BT_COMBOBOX
        Me.ctl042MEN090F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ctl042MEN090F010.Location = New System.Drawing.Point(843, 28)
        Me.ctl042MEN090F010.Margin = New System.Windows.Forms.Padding(0)
        Me.ctl042MEN090F010.Name = "ctl042MEN090F010"
        Me.ctl042MEN090F010.Size = New System.Drawing.Size(252, 23)
        Me.ctl042MEN090F010.TabIndex = 39
        '
        'lbl041MEN090F010
        '
        Me.lbl041MEN090F010.AutoSize = True
        Me.lbl041MEN090F010.Location = New System.Drawing.Point(576, 32)
        Me.lbl041MEN090F010.Name = "lbl041MEN090F010"
        Me.lbl041MEN090F010.Size = New System.Drawing.Size(95, 15)
        Me.lbl041MEN090F010.TabIndex = 38
        Me.lbl041MEN090F010.Text = "補足2コンボ07"
        '
        'ctl040MEN090F010
        '
        Me.ctl040MEN090F010.ControlType = XCM.BT_MultiInput.Enum_ControlType.BT_COMBOBOX
        Me.ctl040MEN090F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ctl040MEN090F010.Location = New System.Drawing.Point(293, 470)
        Me.ctl040MEN090F010.Margin = New System.Windows.Forms.Padding(0)
        Me.ctl040MEN090F010.Name = "ctl040MEN090F010"
        Me.ctl040MEN090F010.Size = New System.Drawing.Size(252, 23)
        Me.ctl040MEN090F010.TabIndex = 37
        '
        'lbl039MEN090F010
        '
        Me.lbl039MEN090F010.AutoSize = True
        Me.lbl039MEN090F010.Location = New System.Drawing.Point(26, 474)
        Me.lbl039MEN090F010.Name = "lbl039MEN090F010"
        Me.lbl039MEN090F010.Size = New System.Drawing.Size(111, 15)
        Me.lbl039MEN090F010.TabIndex = 36
        Me.lbl039MEN090F010.Text = "補足2コンボ06"
        '
        'ctl038MEN090F010
        '
        Me.ctl038MEN090F010.ControlType = XCM.BT_MultiInput.Enum_ControlType.BT_COMBOBOX
        Me.ctl038MEN090F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ctl038MEN090F010.Location = New System.Drawing.Point(293, 444)
        Me.InitializeComponentPart2()
        Me.InitializeComponentPart3()
        Me.InitializeComponentPart4()
    End Sub

End Class
