Imports System.Drawing

Namespace XCM

    ''' <summary>
    ''' （説明）共通定数
    ''' </summary>
    Public Class clsConst

#Region "定数"

        ''' <summary>0</summary>
        Public Const CST_ZERO As Integer = 0
        ''' <summary>1</summary>
        Public Const CST_ONE As Integer = 1

        ''' <summary>真 (フラグ列は VB の True と同じ -1)</summary>
        Public Const CST_TRUE As Integer = -1
        ''' <summary>偽</summary>
        Public Const CST_FALSE As Integer = 0

        ''' <summary>日齢の上限 (これ以上は日齢を表示しない／日数はこの値で止める)</summary>
        Public Const CST_DAYAGE_MAX As Integer = 999

        ''' <summary>端末名 (ワークテーブルのキー)</summary>
        Public Shared ReadOnly CST_HOST_NM As String = Environment.MachineName

        ''' <summary>必須項目の文字色</summary>
        Public Shared ReadOnly CST_REQUIRED_COLOR As Color = Color.Red
        ''' <summary>条件付き必須項目の文字色</summary>
        Public Shared ReadOnly CST_OPTIONAL_REQUIRED_COLOR As Color = Color.Blue
        ''' <summary>死亡日の背景色 (院内死亡)</summary>
        Public Shared ReadOnly CST_DEATH_INSIDE_BACKCOLOR As Color = Color.LightPink
        ''' <summary>死亡日の背景色 (院外死亡)</summary>
        Public Shared ReadOnly CST_DEATH_OUTSIDE_BACKCOLOR As Color = Color.Khaki

        ''' <summary>子画面の戻り値 (正常)</summary>
        Public Const CST_FORMRETURN_OK As frmBase.Enum_FormReturn = frmBase.Enum_FormReturn.eOK
        ''' <summary>子画面の戻り値 (変更あり)</summary>
        Public Const CST_FORMRETURN_CHANGE As frmBase.Enum_FormReturn = frmBase.Enum_FormReturn.eChange
        ''' <summary>子画面の戻り値 (処理なし)</summary>
        Public Const CST_FORMRETURN_UNKNOWN As frmBase.Enum_FormReturn = frmBase.Enum_FormReturn.eNON

        ''' <summary>修飾語選択画面の画面ID (前回値のキー)</summary>
        Public Const CST_XSP190F010_ID As String = "XSP190F010"
        ''' <summary>修飾語ボタン／構成区分の前回値の項目名</summary>
        Public Const CST_MDFR1_BTN As String = "MDFR1_BTN"
        ''' <summary>
        ''' Every MDFR constant's value is its own name, so the saved key is that exact text, and
        ''' changing a value would stop earlier saved values from being found.
        ''' </summary>
        Public Const CST_MDFR2_BTN As String = "MDFR2_BTN"
        Public Const CST_MDFR3_BTN As String = "MDFR3_BTN"
        Public Const CST_MDFR4_BTN As String = "MDFR4_BTN"
        Public Const CST_MDFR5_BTN As String = "MDFR5_BTN"
        Public Const CST_MDFR6_BTN As String = "MDFR6_BTN"
        Public Const CST_MDFR7_BTN As String = "MDFR7_BTN"
        Public Const CST_MDFR8_BTN As String = "MDFR8_BTN"
        ''' <summary>
        ''' The CONPOSIDIV keys run 1 to 8 alongside the BTN keys, one pair per number.
        ''' </summary>
        Public Const CST_MDFR1_CONPOSIDIV As String = "MDFR1_CONPOSIDIV"
        Public Const CST_MDFR2_CONPOSIDIV As String = "MDFR2_CONPOSIDIV"
        Public Const CST_MDFR3_CONPOSIDIV As String = "MDFR3_CONPOSIDIV"
        Public Const CST_MDFR4_CONPOSIDIV As String = "MDFR4_CONPOSIDIV"
        Public Const CST_MDFR5_CONPOSIDIV As String = "MDFR5_CONPOSIDIV"
        Public Const CST_MDFR6_CONPOSIDIV As String = "MDFR6_CONPOSIDIV"
        Public Const CST_MDFR7_CONPOSIDIV As String = "MDFR7_CONPOSIDIV"
        Public Const CST_MDFR8_CONPOSIDIV As String = "MDFR8_CONPOSIDIV"

#End Region

#Region "列挙型"

        ''' <summary>
        ''' 貸出物 (値は MTM_LENDITEM.LENDITEM_CD)
        ''' </summary>
        ''' <remarks>同じ貸出物を別の名前で読む箇所があるため、同じ貸出物の名前は同じ値とする。</remarks>
        Public Enum Enum_Lenditem
            ''' <summary>カルテ</summary>
            eLendItem1 = 1
            ''' <summary>
            ''' The aliases of 1 all convert to the same LENDITEM_CD. Because the values repeat,
            ''' ToString on value 1 returns only one of the names, which need not be the one written
            ''' in the code.
            ''' </summary>
            eKarute = 1
            RECORD = 1
            DPC_DT = 1
            ''' <summary>サマリ</summary>
            eLendItem2 = 2
            ''' <summary>
            ''' eSummary, SUMMARY and FORMER_DEPT_CD are the same value as eLendItem2, so they
            ''' behave as one member.
            ''' </summary>
            eSummary = 2
            SUMMARY = 2
            FORMER_DEPT_CD = 2
            ''' <summary>その他1</summary>
            eLendItem3 = 3
            ''' <summary>
            ''' OTHER1 and FORMER_WARD_CD equal eLendItem3 (3). Likewise FORMER_DOCTOR1_CD equals
            ''' Other2 (4) and BYOMEI1_CD equals Other3 (5).
            ''' </summary>
            OTHER1 = 3
            FORMER_WARD_CD = 3
            ''' <summary>その他2</summary>
            Other2 = 4
            FORMER_DOCTOR1_CD = 4
            ''' <summary>その他3</summary>
            Other3 = 5
            BYOMEI1_CD = 5
        End Enum

        ''' <summary>有無 (getExist のコード。有無の列 *_CHK に入る XTM_CHK のコード)</summary>
        Public Enum Enum_Chk
            ''' <summary>
            ''' These codes differ from the -1/0 flag values. getExist stores "1"/"0" while
            ''' getCheckBox stores "-1"/"0", so the two tables are not interchangeable.
            ''' </summary>
            eFalse = 0
            eTrue = 1
        End Enum

        ''' <summary>チェックボックスの状態 (フラグ列の値: -1/0)</summary>
        Public Enum Enum_CheckBox_Flg
            ''' <summary>
            ''' Every "on" name equals -1, the value of CST_TRUE and of CInt(True), so a Boolean
            ''' converted with CInt compares equal to any of them.
            ''' </summary>
            Checked = -1
            eChecked = -1
            CheckOn = -1
            [ON] = -1
            ON_CHECKED = -1
            Flg_On = -1
            eOn = -1
            [True] = -1
            オン = -1
            ''' <summary>
            ''' Every "off" name equals 0, which is CST_FALSE and CInt(False).
            ''' </summary>
            Unchecked = 0
            eNormal = 0
            [OFF] = 0
            OFF_CHECKED = 0
            Flg_Off = 0
            eOFF = 0
        End Enum

        ''' <summary>患者番号入力画面 (XSP170F010) の表示形式</summary>
        ''' <remarks>eNew は入退院歴・科歴一覧 (eHspCh)、eUse は科歴一覧のみ (eChOnly) の保存名。</remarks>
        Public Enum Enum_XSP170F010_SetUpMode
            ''' <summary>未設定</summary>
            eWIP = 0
            ''' <summary>入退院歴・科歴一覧</summary>
            eHspCh = 1
            ''' <summary>
            ''' eNew is the same value as eHspCh, so code that checks either name sees the same
            ''' mode.
            ''' </summary>
            eNew = 1
            ''' <summary>科歴一覧のみ</summary>
            eChOnly = 2
            ''' <summary>
            ''' eUse is the same value as eChOnly.
            ''' </summary>
            eUse = 2
        End Enum

        ''' <summary>上書き方法 (getOverWrite のコード)</summary>
        Public Enum Enum_OverWrite
            ''' <summary>空欄のときだけ設定する</summary>
            Complementary = 0
            ''' <summary>
            ''' eNG and Complementary are both 0, the code getOverWrite stores for 空欄のみ.
            ''' </summary>
            eNG = 0
            ''' <summary>上書きする</summary>
            eOverWrite = 1
            ''' <summary>
            ''' eON and eOverWrite are both 1, the code stored for 上書きする.
            ''' </summary>
            eON = 1
        End Enum

        ''' <summary>生年月日の入力方法</summary>
        Public Enum Enum_BirthDtInput
            eGreg = 0
            eJpn = 1
        End Enum

        ''' <summary>がん登録の対象</summary>
        Public Enum Enum_CNR_OBJECT_MODE
            ALL = 0
            MAIN = 1
        End Enum

        ''' <summary>転科時の開始日と前科終了日の関係</summary>
        Public Enum Enum_ChangeDeptStrAndEndRelaShip
            eNothing = 0
            ApplyNone = 0
            PlusOneDay = 1
            ''' <summary>
            ''' Enable and eSeogensyoEnabled are the same value as PlusOneDay.
            ''' </summary>
            Enable = 1
            eSeogensyoEnabled = 1
        End Enum

        ''' <summary>トランザクション制御</summary>
        Public Enum Enum_DB_Tran
            ''' <summary>
            ''' These values match the cases of clsDB.ctlTran (0 begin, 1 commit, 2 rollback), so
            ''' the integer value of a member selects the same action there.
            ''' </summary>
            TranStart = 0
            TranCmmit = 1
            TranRollBack = 2
        End Enum

        ''' <summary>病名の貸出</summary>
        Public Enum Enum_DISEASE_RENTAL
            CAN_RENT = 1
        End Enum

        ''' <summary>終了転帰の死亡重複</summary>
        Public Enum Enum_EndOutComeDupDeath
            ''' <summary>
            ''' Apply equals eCannot (0), and CheckRetFlg equals eEnabled (1).
            ''' </summary>
            eCannot = 0
            Apply = 0
            eEnabled = 1
            CheckRetFlg = 1
        End Enum

        ''' <summary>科歴の開始経路の固定コード (1 転科、9 兼科。兼科の科歴の日数は入院の在院日数に数えない)</summary>
        Public Enum Enum_HspPriod
            eOurHsp = 1
            eCoveHsp = 9
        End Enum

        ''' <summary>入院経路の固定コード</summary>
        Public Enum Enum_HspCnlFixedCd
            eHsp = 1
        End Enum

        ''' <summary>貸出物管理状況の固定コード1 (1 入院中、2 退院時の待機中。不足・過剰の管理状況もこの値で探す)</summary>
        Public Enum Enum_LendStat_Fix1
            INHSP = 1
            UnderStaffing = 1
            OUTHSP = 2
            OverStaffing = 2
        End Enum

        ''' <summary>貸出のタイミング</summary>
        Public Enum Enum_Timing_Cnl
            REN = 5
        End Enum

        ''' <summary>医療費の入力方法</summary>
        Public Enum Enum_MedCostInput
            eNothing = 0
            ''' <summary>
            ''' False_ is an alias of eNothing (0).
            ''' </summary>
            False_ = 0
            eInput1 = 1
            ePCodeInput = 1
            eInput1and2 = 2
            eCostListInput = 2
            ''' <summary>
            ''' eNyugaku (1) shares its value with eInput1 and ePCodeInput, and eNyugakuJa (2)
            ''' shares its value with eInput1and2 and eCostListInput. A Select Case on this enum
            ''' therefore cannot distinguish them.
            ''' </summary>
            eNyugaku = 1
            eNyugakuJa = 2
        End Enum

        ''' <summary>退院経路 (直接)</summary>
        Public Enum Enum_OutHosp_Direct
            DEATH = 3
        End Enum

        ''' <summary>登録者の設定方式</summary>
        Public Enum Enum_RegPersonSet
            ''' <summary>
            ''' Each of the values 0, 1 and 2 has several names. LogicDel (3) and eMeibo (4) have
            ''' one name each.
            ''' </summary>
            eKojin = 0
            ApplyAlways = 0
            eEntryUserCode = 0
            [Short] = 1
            eEntryUserCodeIfNew = 1
            ShortTimes = 2
            eEntryUserCodeIfRegFinish = 2
            LogicDel = 3
            eMeibo = 4
        End Enum

        ''' <summary>治療処置の並び順</summary>
        Public Enum Enum_SortCare
            eDefault = 0
            eCareDtDsp_CareKbn = 1
            eDspDiv_CareKbn = 2
        End Enum

        ''' <summary>病名の並び順</summary>
        Public Enum Enum_SortDisease
            eNothing = 0
            ''' <summary>
            ''' eByIdentifyFlg and eNothing are both 0, the default order.
            ''' </summary>
            eByIdentifyFlg = 0
            ByDateAsc = 1
            eByDspOrder = 2
        End Enum

        ''' <summary>手術の並び順</summary>
        Public Enum Enum_SortOpe
            eNothing = 0
            ''' <summary>
            ''' eNone and eNothing are both 0.
            ''' </summary>
            eNone = 0
            eSptDtDecre = 1
            eSptDivAsc = 2
        End Enum

        ''' <summary>検査の並び順</summary>
        Public Enum Enum_SortTest
            eNone = 0
            eTest = 1
            eICD9CM = 2
        End Enum

        ''' <summary>貸出単位 (MTI_LENDITM.UNIT_CD: 000 科歴 001 入院 002 患者)</summary>
        Public Enum Enum_Unit
            ''' <summary>
            ''' The numbers match Enum_LendUnit (0, 1, 2), so either enum converts to the same
            ''' integer unit code.
            ''' </summary>
            HspCh = 0
            Hsp = 1
            Patient = 2
        End Enum

        ''' <summary>貸出の単位コード (MTI_LENDITM.UNIT_CD: 000 診療科 001 入院 002 患者)</summary>
        Public Enum Enum_LendUnit
            DEPT = 0
            HSP = 1
            PATIENT = 2
        End Enum

        ''' <summary>貸出物管理状況の固定コード1 (退院)</summary>
        Public Enum Enum_LENDSTATUS
            OUT_HSP = 2
        End Enum

        ''' <summary>サマリの保存復元日付の基準 (Enum_ENV.MEN_SUMMARY_SAVE_RESTORE_DT の値)</summary>
        Public Enum Enum_SummaryMakeRetDt
            MainDpmEnd = 4
        End Enum

        ''' <summary>一覧の行の入力チェックの結果 (チェック関数の MsgBoxResult: Cancel は入力なし、No はエラーあり)</summary>
        Public Enum chkDataRowMst
            ''' <summary>
            ''' The values come from MsgBoxResult, so a check function's MsgBoxResult result
            ''' compares equal to NoChange or Err once both sides are converted to integers.
            ''' </summary>
            NoChange = MsgBoxResult.Cancel
            Err = MsgBoxResult.No
        End Enum

        ''' <summary>死亡区分の固定コード1</summary>
        Public Enum Enum_Decease_Div_Fix1
            眼科対象外 = 1
            眼科 = 2
            眼科日帰り手術 = 3
        End Enum

        ''' <summary>手術者死亡フラグの入力 (Enum_ENV.SPT_SOULD_PSN_DEATH_FLG の値)</summary>
        Public Enum Enum_SptSouldPsnDeathFlg
            eRegistration = 1
        End Enum

        ''' <summary>指導者死亡フラグの入力 (Enum_ENV.SPT_GRD_PSN_DEATH_FLG の値)</summary>
        Public Enum Enum_SptGrdPsnDeathFlg
            eRegistration = 1
        End Enum

        ''' <summary>ICD9 入力方式</summary>
        Public Enum CST_ICD9_INPUT_MODE
            ICD9_CODE_ONLY = 1
        End Enum

        ''' <summary>補足項目2 の集計方法</summary>
        Public Enum EnuAsst2Typ
            MainOrder = 1
            AscOrder1 = 3
            AscOrder2 = 4
            NyDay = 5
        End Enum

        ''' <summary>補足項目2 の項目型</summary>
        Public Enum EnuAsst2ItmType
            Text = 1
            Number = 2
            Tni = 3
            [Date] = 4
            Cnt = 5
        End Enum

        ''' <summary>マスタ種別</summary>
        Public Enum EnuMstTyp
            Hsp = 1
        End Enum

#End Region

#Region "コード表"

        ''' <summary>
        ''' 上書き方法のコード表 (OVERWRITE_CD, OVERWRITE_NM)
        ''' </summary>
        ''' <returns>呼ぶたびに新しい DataTable (コンボボックスごとに別のリストにするため)</returns>
        Public Shared Function getOverWrite() As DataTable
            ' A fresh table is built on each call, so two combo boxes bound to it never share one
            ' list.
            Dim dt As New DataTable("OVERWRITE")
            dt.Columns.Add("OVERWRITE_CD", GetType(Integer))
            dt.Columns.Add("OVERWRITE_NM", GetType(String))
            ' The overwrite row is added first, so a combo box bound to this table shows 上書きする at
            ' index 0. OVERWRITE_CD is an Integer column, unlike the String CHK_CD used below.
            dt.Rows.Add(CInt(Enum_OverWrite.eOverWrite), "上書きする")
            dt.Rows.Add(CInt(Enum_OverWrite.Complementary), "空欄のみ")
            Return dt
        End Function

        ''' <summary>
        ''' 有無のコード表 (CHK_CD, CHK_NM)
        ''' </summary>
        Public Shared Function getExist() As DataTable
            ' This produces the rows ("1", "有") and ("0", "無").
            Return getChkTable("EXIST", "有", "無", Enum_Chk.eTrue, Enum_Chk.eFalse)
        End Function

        ''' <summary>
        ''' チェックボックス表示のコード表 (CHK_CD, CHK_NM)
        ''' </summary>
        Public Shared Function getCheckBox() As DataTable
            ' This produces the rows ("-1", "○") and ("0", ""), so an unchecked value displays as
            ' a blank cell.
            Return getChkTable("CHECKBOX", "○", "", CST_TRUE, CST_FALSE)
        End Function

        ''' <summary>真偽のコード表 (CHK_CD, CHK_NM)</summary>
        Private Shared Function getChkTable(ByVal pTableNm As String, ByVal pTrueNm As String, ByVal pFalseNm As String, _
                                            ByVal pTrueCd As Integer, ByVal pFalseCd As Integer) As DataTable
            Dim dt As New DataTable(pTableNm)
            ' CHK_CD is a String column, so the codes are stored as text (CStr(-1) gives "-1"),
            ' and values compared against it must be strings too.
            dt.Columns.Add("CHK_CD", GetType(String))
            dt.Columns.Add("CHK_NM", GetType(String))
            ' The true row is always added before the false row.
            dt.Rows.Add(CStr(pTrueCd), pTrueNm)
            dt.Rows.Add(CStr(pFalseCd), pFalseNm)
            Return dt
        End Function

#End Region

    End Class

End Namespace
