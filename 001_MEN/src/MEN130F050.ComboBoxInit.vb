' Loads the choice lists for the MEN130F050 form's combo boxes when the form is set up. The form's
' styleMode decides which lists come from the database. In child mode, four boxes are filled
' through XSP.clsComboCom.getCombo and two yes/no boxes are built in code. Otherwise only cmb155
' is loaded from the database. After that, a shared section fills the remaining boxes with
' code/text tables written into the code, using clsMENCOMMON.setComboBoxData. A final Select
' block, which must come after the shared section, sets the mode-specific wording of cmb127 and
' cmb133 and stores three reason tables in the form fields cmbR1, cmbR2 and cmbR3.
Option Explicit On

Imports XCM.clsSysMst
Imports XMS
Imports XCM.clsCMMST
Imports XCM.clsCOMMON

Partial Public Class MEN130F050
    Inherits MEN000F030

#Region " コンボボックス設定 "

    ''' <summary>
    ''' コンボボックス初期設定
    ''' </summary>
    Private Sub setComboBoxInit()

        ' Only a Start entry is logged, and only at DEBUG level; there is no matching end entry,
        ' so a missing Start line means the method was never entered.
        log(XCM.clsSysMst.logLevel.eDEBUG, "setComboBoxInit", "コンボボックス初期設定 Start")

        ' Both helpers start as Nothing so that the Finally block can test them even when a
        ' constructor throws before they are assigned.
        Dim cmn As MEN.clsMENCOMMON = Nothing
        Dim comboCom As XSP.clsComboCom = Nothing
        ' Items holds flat lists of plain strings, while Master holds rows of {code, display
        ' text}; each variable is reassigned for every box rather than shared.
        Dim Items() As String
        Dim Master()() As String

        Try

            cmn = New MEN.clsMENCOMMON()
            comboCom = New XSP.clsComboCom()

            ' Only eChild reaches the database-backed ward and risk lists; eParent and any other
            ' mode take the Else branch.
            If Me.styleMode = clsMENCOMMON.Enum_StyleMode.eChild Then

                '病棟情報取得
                Using db = New XCM.clsDB(XCM.clsSysMst.ctlConfigData, False)

                    ' All three getCombo calls in this Using block share one clsDB instance, which
                    ' is disposed at End Using, so a failing lookup still releases it as the
                    ' exception leaves the block.
                    Me.cmb142MEN130F050.DataSource = comboCom.getCombo(db, XSP.clsComboCom.Enum_ComboType.FollowupWARD)
                    ' setDropDownWidth is called only after DataSource is assigned, so it runs
                    ' against the items that were just loaded.
                    Me.cmb142MEN130F050.setDropDownWidth()

                    Me.cmb151MEN130F050.DataSource = comboCom.getCombo(db, XSP.clsComboCom.Enum_ComboType.SUICIDALRISKKIND)
                    Me.cmb151MEN130F050.setDropDownWidth()

                    '担当科 2012/06/21 add start
                    Me.cmb155MEN130F050.DataSource = comboCom.getCombo(db, XSP.clsComboCom.Enum_ComboType.FollowupDEP)
                    Me.cmb155MEN130F050.setDropDownWidth()
                    '担当科 2012/06/21 add end

                End Using

                ' These two 0/1 lists are built in code, not read from the database, and they
                ' exist only in child mode.
                Master = New String()() {New String() {"0", "無"}, _
                                         New String() {"1", "有"}}
                cmn.setComboBoxData(Me.cmb145MEN130F050, Master)

                Master = New String()() {New String() {"0", "無"}, _
                                         New String() {"1", "有"}}
                cmn.setComboBoxData(Me.cmb148MEN130F050, Master)

            Else

                '担当科 2012/06/21 add start
                Using db = New XCM.clsDB(XCM.clsSysMst.ctlConfigData, False)

                    ' Outside child mode only cmb155 is loaded from the database, so cmb142,
                    ' cmb151, cmb145 and cmb148 receive no items from this method.
                    Me.cmb155MEN130F050.DataSource = comboCom.getCombo(db, XSP.clsComboCom.Enum_ComboType.FollowupDEP)
                    Me.cmb155MEN130F050.setDropDownWidth()

                End Using
                '担当科 2012/06/21 add end

            End If

            ' The shared section runs for every mode. Each row is {code, text}, and every box gets
            ' its own newly built array even when two tables look the same, as here for cmb005 and
            ' cmb008.
            Master = New String()() {New String() {"0", "無"}, _
                                     New String() {"1", "当院が提供"}, _
                                     New String() {"2", "他施設が提供"}, _
                                     New String() {"9", "不明"}}
            cmn.setComboBoxData(Me.cmb005MEN130F050, Master)

            Master = New String()() {New String() {"0", "無"}, _
                                     New String() {"1", "当院が提供"}, _
                                     New String() {"2", "他施設が提供"}, _
                                     New String() {"9", "不明"}}
            cmn.setComboBoxData(Me.cmb008MEN130F050, Master)

            ' The codes run 0 through 5, and then 9 is used for "cannot judge"; several tables
            ' below also use 9 for an unknown or catch-all answer.
            Master = New String()() {New String() {"0", "皮膚損傷・発赤なし"}, _
                                     New String() {"1", "持続する発赤"}, _
                                     New String() {"2", "真皮までの損傷"}, _
                                     New String() {"3", "皮下組織までの損傷"}, _
                                     New String() {"4", "皮下組織を越える損傷"}, _
                                     New String() {"5", "関節腔、体腔に至る損傷"}, _
                                     New String() {"9", "判定不能"}}
            cmn.setComboBoxData(Me.cmb021MEN130F050, Master)

            Master = New String()() {New String() {"0", "皮膚損傷・発赤なし"}, _
                                     New String() {"1", "持続する発赤"}, _
                                     New String() {"2", "真皮までの損傷"}, _
                                     New String() {"3", "皮下組織までの損傷"}, _
                                     New String() {"4", "皮下組織を越える損傷"}, _
                                     New String() {"5", "関節腔、体腔に至る損傷"}, _
                                     New String() {"9", "判定不能"}}
            cmn.setComboBoxData(Me.cmb024MEN130F050, Master)

            Master = New String()() {New String() {"0", "無"}, _
                                     New String() {"1", "Ⅰ～Ⅱ以下"}, _
                                     New String() {"2", "Ⅲ～Ⅳ・M"}}
            cmn.setComboBoxData(Me.cmb037MEN130F050, Master)

            ' Code 0 sits third in this array, so the codes in these tables need not be ascending
            ' or contiguous, and a code cannot be inferred from its position in the list.
            Master = New String()() {New String() {"1", "自院の薬剤を持参し使用"}, _
                                     New String() {"2", "他院の薬剤を持参し使用"}, _
                                     New String() {"0", "持参薬剤の使用なし"}, _
                                     New String() {"3", "自院・他院、両方持参し使用"}}
            cmn.setComboBoxData(Me.cmb042MEN130F050, Master)

            Master = New String()() {New String() {"0", "無"}, _
                                     New String() {"1", "有"}}
            cmn.setComboBoxData(Me.cmb100MEN130F050, Master)

            ' cmb127 is filled here for every mode; in eParent mode the Select block refills it
            ' with the same three rows.
            Master = New String()() {New String() {"1", "計画的再入院"}, _
                                     New String() {"2", "予期された再入院"}, _
                                     New String() {"3", "予期せぬ再入院"}}
            cmn.setComboBoxData(Me.cmb127MEN130F050, Master)

            ' cmb133 receives this three-row table here and again at the next statement. Only in
            ' eChild mode does the Select block below refill it with the ward-transfer wording.
            Master = New String()() {New String() {"1", "計画的再転帰"}, _
                                     New String() {"2", "予期された再転帰"}, _
                                     New String() {"3", "予期せぬ再転帰"}}
            cmn.setComboBoxData(Me.cmb133MEN130F050, Master)

            Master = New String()() {New String() {"1", "計画的再転帰"}, _
                                     New String() {"2", "予期された再転帰"}, _
                                     New String() {"3", "予期せぬ再転帰"}}
            cmn.setComboBoxData(Me.cmb133MEN130F050, Master)

            Master = New String()() {New String() {"0", "無"}, _
                                     New String() {"1", "有"}, _
                                     New String() {"2", "不明"}}
            cmn.setComboBoxData(Me.cmb027MEN130F050, Master)

            Master = New String()() {New String() {"0", "初発"}, _
                                     New String() {"1", "再発"}}
            cmn.setComboBoxData(Me.cmb049MEN130F050, Master)

            '腫瘍TNM stageの設定は外来/入院/再入院そろえる
            '④後段階を共通設定 2011/04/07
            Items = New String() _
                    {"TX", "T0", "Tis", "Tis（DCIS）", "Tis（LCIS）", "Tis（Paget）", "Tispu", "Tispd", "T1mi", "T1mic", "T1", _
                      "T1a", "T1a1", "T1a2", "T1b", "T1b1", "T1b2", "T1c", "T1d", "T2", _
                      "T2a", "T2a1", "T2a2", "T2b", "T2c", "T2d", "T3", "T3a", "T3b", "T3c", "T3d", _
                      "T4", "T4a", "T4b", "T4c", "T4d", "T4e", "Ta"}
            ' The flat Items lists carry no separate codes. Each entry's exact characters,
            ' including the full-width brackets in the Tis variants, are the whole entry.
            cmn.setComboBoxData(Me.cmb052MEN130F050, Items)

            Items = New String() _
                    {"NX", "N0", "N1mi", "N1", "N1a", "N1b", "N1c", "N2", _
                     "N2a", "N2b", "N2c", "N3", "N3a", "N3b", "N3c"}
            ' The N list follows the same flat form as the T list: NX and N0 first, then the N1 to
            ' N3 stages with their letter subdivisions.
            cmn.setComboBoxData(Me.cmb054MEN130F050, Items)

            Items = New String() _
                    {"MX", "M0", "M1", "M1a", "M1b", "M1c", "M1d", "M1e"}
            cmn.setComboBoxData(Me.cmb056MEN130F050, Items)

            ' Stage strings such as "1A" or "4S" are plain text entries, and "9" is kept as a
            ' literal list item rather than a code.
            Items = New String() _
                    {"0", "1", "1N", "1A", "1B", "2", "2N", "2A", "2B", "2C", "3", "3N", "3A", "3B", "4", "4N", "4A", "4B", "4S", "9"}
            cmn.setComboBoxData(Me.cmb061MEN130F050, Items)

            Master = New String()() {New String() {"0", "症候がない"}, _
                                     New String() {"1", "障害はない"}, _
                                     New String() {"2", "軽度の障害"}, _
                                     New String() {"3", "中等度の障害"}, _
                                     New String() {"4", "中等度から重度の障害"}, _
                                     New String() {"5", "重度の障害"}, _
                                     New String() {"6", "死亡"}, _
                                     New String() {"9", "不明"}}
            ' cmb070 and cmb076 use the same codes 0 to 6 plus 9; the two tables differ only in
            ' the text of code 1.
            cmn.setComboBoxData(Me.cmb070MEN130F050, Master)

            Master = New String()() {New String() {"0", "症候がない"}, _
                                     New String() {"1", "明らかな障害はない"}, _
                                     New String() {"2", "軽度の障害"}, _
                                     New String() {"3", "中等度の障害"}, _
                                     New String() {"4", "中等度から重度の障害"}, _
                                     New String() {"5", "重度の障害"}, _
                                     New String() {"6", "死亡"}, _
                                     New String() {"9", "不明"}}
            cmn.setComboBoxData(Me.cmb076MEN130F050, Master)

            Master = New String()() {New String() {"1", "発症3日以内"}, _
                                     New String() {"2", "発症4日以降7日以内"}, _
                                     New String() {"3", "発症8日以降"}, _
                                     New String() {"4", "無症候性(発症日なし)"}}
            ' This table has no code 0; codes 1 to 4 are time bands measured from onset, and code
            ' 4 covers cases with no onset date.
            cmn.setComboBoxData(Me.cmb073MEN130F050, Master)

            Master = New String()() {New String() {"1", "Ⅰ"}, _
                                     New String() {"2", "Ⅱ"}, _
                                     New String() {"3", "Ⅲ"}, _
                                     New String() {"4", "Ⅳ"}, _
                                     New String() {"5", "Ⅴ"}, _
                                     New String() {"0", "不明"}}
            cmn.setComboBoxData(Me.cmb082MEN130F050, Master)

            '③迷走神経反射性失神のClassificationについて 2010/11/26 追加 START
            Master = New String()() {New String() {"1", "Ⅰ"}, _
                                     New String() {"2", "Ⅱ"}, _
                                     New String() {"3", "Ⅲ"}, _
                                     New String() {"4", "Ⅳ"}, _
                                     New String() {"0", "分類不能"}}
            cmn.setComboBoxData(Me.cmb087MEN130F050, Master)
            '③迷走神経反射性失神のClassificationについて 2010/11/26 追加 END

            Master = New String()() {New String() {"1", "ＣｌａｓｓⅠ"}, _
                                     New String() {"2", "ＣｌａｓｓⅡ"}, _
                                     New String() {"3", "ＣｌａｓｓⅢ"}, _
                                     New String() {"4", "ＣｌａｓｓⅣ"}, _
                                     New String() {"0", "不明"}, _
                                     New String() {"9", "症状なし"}}
            ' This table uses two codes outside the class numbers, 0 for unknown and 9 for no
            ' symptoms; the text uses full-width Latin letters, which are part of each entry.
            cmn.setComboBoxData(Me.cmb090MEN130F050, Master)
            '②プレゴフェンおよび随伴症状のClassectionについて 2010/11/26 追加 START
            Master = New String()() {New String() {"1", "Ｃｌａｓｓ１"}, _
                                     New String() {"2", "Ｃｌａｓｓ２"}, _
                                     New String() {"3", "Ｃｌａｓｓ３"}, _
                                     New String() {"4", "Ｃｌａｓｓ４"}, _
                                     New String() {"0", "不明"}}
            cmn.setComboBoxData(Me.cmb093MEN130F050, Master)
            '②プレゴフェンおよび随伴症状のClassectionについて 2010/11/26 追加 END

            '措置入院等の状況
            Master = New String()() {New String() {"1", "任意入院"}, _
                                     New String() {"2", "医療保護入院"}, _
                                     New String() {"3", "措置入院"}, _
                                     New String() {"4", "応急入院"}}
            ' The admission-status codes start at 1, and there is no "none" entry.
            cmn.setComboBoxData(Me.cmb114MEN130F050, Master)

            '人工呼吸使用状況
            'updt 20120612 SWELL対応 start
            Master = New String()() {New String() {"0", "無"}, _
                                     New String() {"1", "有（経口）"}, _
                                     New String() {"2", "有（経静脈又は経動脈）"}, _
                                     New String() {"3", "有（その他）"}}
            ' Code 0 is none, and codes 1 to 3 separate the routes for the "present" answer.
            cmn.setComboBoxData(Me.cmb063MEN130F050, Master)
            'updt 20120612 SWELL対応 end

            Master = New String()() {New String() {"0", "無"}, _
                                     New String() {"1", "有"}}
            cmn.setComboBoxData(Me.cmb079MEN130F050, Master)

            '④分娩の延長_分娩の状態_入院時の状況のＭ分娩の状態_備考 2011/02/20 追加
            Master = New String()() {New String() {"1", "入院前1週間以内に分娩あり"}, _
                                     New String() {"2", "入院中に分娩あり"}, _
                                     New String() {"3", "その他"}}
            ' Codes 1 to 3 describe delivery timing relative to admission, and code 3 is "other".
            cmn.setComboBoxData(Me.cmb103MEN130F050, Master)

            Master = New String()() {New String() {"6", "第6版"}, _
                                     New String() {"7", "第7版"}}
            ' The codes here equal the edition numbers 6 and 7 rather than being counted from 0 or
            ' 1.
            cmn.setComboBoxData(Me.cmb058MEN130F050, Master)

            ' This block must run after the shared lists above.
            ' 再入院調査 (cmb127) は親、再転棟調査 (cmb133) は子の画面のタブ (Load で外すタブと同じ)
            Select Case Me.styleMode

                ' The parent branch re-applies the readmission wording to cmb127 and builds the
                ' readmission reason tables.
                Case clsMENCOMMON.Enum_StyleMode.eParent

                    Master = New String()() {New String() {"1", "計画的再入院"}, _
                                             New String() {"2", "予期された再入院"}, _
                                             New String() {"3", "予期せぬ再入院"}}
                    cmn.setComboBoxData(Me.cmb127MEN130F050, Master)

                    ' cmbR1, cmbR2 and cmbR3 are form fields, not combo boxes. Their wording lines
                    ' up with cmb127's codes 1 (planned), 2 (anticipated) and 3 (unanticipated),
                    ' and they hold six, five and five {code, text} rows.
                    Me.cmbR1 = New String()() {New String() {"1", "前回入院で術前検査等を行い、今回入院で手術を行うため"}, _
                                               New String() {"2", "前回入院以前に手術を行い、今回入院で計画的に術後の手術・処置・検査を行うため"}, _
                                               New String() {"3", "計画的な化学療法のため"}, New String() {"4", "計画的な放射線療法のため"}, _
                                               New String() {"5", "前回入院時、予定された手術・検査等が実施できなかったため"}, New String() {"6", "その他"}}

                    Me.cmbR2 = New String()() {New String() {"1", "予期された原疾患の悪化、再発のため"}, New String() {"2", "予期された原疾患の合併症発症のため"}, _
                                               New String() {"3", "予期された併存症の悪化のため"}, New String() {"4", "患者のQOL向上のため一時帰宅したため"}, New String() {"5", "その他"}}

                    Me.cmbR3 = New String()() {New String() {"1", "予期せぬ原疾患の悪化、再発のため"}, New String() {"2", "予期せぬ原疾患の合併症発症のため"}, _
                                               New String() {"3", "予期せぬ併存症の悪化のため"}, New String() {"4", "新たな他疾患発症のため"}, New String() {"5", "その他"}}

                ' The child branch replaces the cmb133 list set earlier and fills the same three
                ' fields with ward-transfer wording instead of readmission wording.
                Case clsMENCOMMON.Enum_StyleMode.eChild

                    '①　DCPにおける転棟（再転棟類似入力） 2011/02/26
                    Master = New String()() {New String() {"1", "計画的再転棟"}, _
                                             New String() {"2", "予期された再転棟"}, _
                                             New String() {"3", "予期せぬ再転棟"}}
                    ' Because cmb133 was already filled in the shared section, moving this block
                    ' above that section would leave the shared wording in place for child mode.
                    cmn.setComboBoxData(Me.cmb133MEN130F050, Master)

                    'コード表にない項目は直接入力する。2010/01/04 追加
                    Me.cmbR1 = New String()() {New String() {"1", "術前検査等でDPC算定病棟へ入院後手術のため"}, _
                                               New String() {"2", "計画的な手術・処置・検査のため"}, _
                                               New String() {"3", "計画的な化学療法のため"}, _
                                               New String() {"4", "計画的な放射線療法のため"}, _
                                               New String() {"5", "前回DPC算定病棟での入院時、予定された手術・検査等を中止して一時転棟したため"}, _
                                               New String() {"6", "その他"}}
                    ' These rows match the parent cmbR2 except for code 4, whose text speaks of a
                    ' temporary ward transfer instead of a temporary return home. In a mode that
                    ' is neither eParent nor eChild, cmbR1 to cmbR3 are left untouched.
                    Me.cmbR2 = New String()() {New String() {"1", "予期された原疾患の悪化、再発のため"}, New String() {"2", "予期された原疾患の合併症発症のため"}, _
                                               New String() {"3", "予期された併存症の悪化のため"}, New String() {"4", "患者のQOL向上のため一時転棟したため"}, New String() {"5", "その他"}}
                    Me.cmbR3 = New String()() {New String() {"1", "予期せぬ原疾患の悪化、再発のため"}, New String() {"2", "予期せぬ原疾患の合併症発症のため"}, _
                                               New String() {"3", "予期せぬ併存症の悪化のため"}, New String() {"4", "新たな他疾患発症のため"}, New String() {"5", "その他"}}

            End Select

        Catch ex As Exception
            ' A bare Throw re-raises the original exception with its stack trace, so errors from
            ' getCombo or setComboBoxData reach the caller unchanged.
            Throw
        Finally

            ' Setting the helpers to Nothing only drops these local references; nothing here
            ' disposes them.
            If Not cmn Is Nothing Then
                cmn = Nothing
            End If

            If Not comboCom Is Nothing Then
                comboCom = Nothing
            End If

            ' Erase sets both array variables to Nothing and does not fail when Items was never
            ' assigned, as happens when an exception occurs before the T-stage list.
            Erase Items
            Erase Master

        End Try

        ' This is the normal return path once the Finally block has run.
        Exit Sub

    End Sub

#End Region


End Class
