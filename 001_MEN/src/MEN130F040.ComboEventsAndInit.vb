' Detects changes to the cmb133 plan combo, strips line breaks from the txt139 free-text box, and
' fills the form's fixed and database-backed combo lists according to styleMode. Until
' setComboBoxInit has built all three reason arrays, the cmb133 SelectedIndexChanged handler
' returns at once. Enter records a text baseline and an index baseline, SelectedIndexChanged moves
' the index baseline only while the list is closed, and DropDownClosed and Validated each compare
' against their baseline and call chkHospitalWardChange when it differs. Child mode also loads two
' combos from the database and uses re-transfer wording, while parent mode uses readmission
' wording with the same codes.
Imports XCM
Imports XCM.clsImageUtilities
Imports XSP
Imports XCM.clsMessageUtilities
Imports XCM.clsAppConstParam
Imports XMS.clsFileUtilities
Imports XCM.clsReportFunction
Imports XCM.clsEnumCom
Imports XCM.clsDirectoryUtilities
Imports XCM.clsCommonUtilitiesSet
Imports XCM.clsSysMst
Imports XCM.clsDB

Partial Public Class MEN130F040
    Inherits MEN000F030

    ''' <summary>
    ''' Each entry of these three arrays is a {code, label} pair. setComboBoxInit builds them only
    ''' in the parent or child branch, so in any other styleMode they stay Nothing and cmb133
    ''' SelectedIndexChanged keeps returning early.
    ''' </summary>
    Private cmbR1()() As String '主目的
    Private cmbR2()() As String '主な理由
    Private cmbR3()() As String '主な理由

#Region "イベント"

    Private Sub cmb133MEN130F040_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cmb133MEN130F040.SelectedIndexChanged
        ' The plan list is filled before the reason arrays (cmbR1 to cmbR3) are
        ' built. Any index change raised by that first fill is therefore ignored and does not
        ' overwrite the baseline.
        If cmbR1 Is Nothing OrElse cmbR2 Is Nothing OrElse cmbR3 Is Nothing Then
            Return
        End If
        log(clsSysMst.logLevel.DEBUG, "cmb133MEN130F040_SelectedIndexChanged", "再転棟種別コンボインデックス変更時 Start")
        Try
            ' Updates the stored index on every change while the reason arrays exist and the list
            ' is closed; a pick made in the open list is left for DropDownClosed to compare.
            If Not Me.cmb133MEN130F040.DroppedDown Then
                ' A change made with the keyboard while the list is closed moves the baseline
                ' along with it, so DropDownClosed will not report it; Validated catches such a
                ' change by comparing text instead.
                intHospitalWardChangeIndex = Me.cmb133MEN130F040.SelectedIndex
            End If
        Catch ex As Exception
            ErrorProc(ex, True)
            Exit Sub
        End Try

    End Sub

    Private Sub cmb133MEN130F040_DropDownClosed(sender As Object, e As EventArgs) Handles cmb133MEN130F040.DropDownClosed
        log(clsSysMst.logLevel.DEBUG, "cmb133MEN130F040_DropDownClosed", "再転棟種別コンボドロップダウン終了時 Start")
        Try
            ' Worked case: Enter leaves the baseline at 0, and the user opens the list and picks
            ' index 2. SelectedIndexChanged fires while DroppedDown is True, so the baseline stays
            ' 0. On close 0 <> 2, so chkHospitalWardChange runs. Reopening the list and closing it
            ' on the same entry then calls nothing.
            If intHospitalWardChangeIndex <> cmb133MEN130F040.SelectedIndex Then
                chkHospitalWardChange()
            End If
            ' Resetting the baseline after every close, whether or not the check ran, means each
            ' later close is compared only with the last confirmed pick.
            intHospitalWardChangeIndex = cmb133MEN130F040.SelectedIndex
        Catch ex As Exception
            ErrorProc(ex, True)
            Exit Sub
        End Try
    End Sub

    Private Sub cmb133MEN130F040_Enter(sender As Object, e As EventArgs) Handles cmb133MEN130F040.Enter
        log(clsSysMst.logLevel.DEBUG, "cmb133MEN130F040_Enter", "再転棟種別コンボフォーカス取得時 Start")
        Try
            ' Both baselines are taken when focus arrives. The text baseline feeds Validated, and
            ' the index baseline feeds DropDownClosed.
            strHospitalWardChange = Me.cmb133MEN130F040.Text
            intHospitalWardChangeIndex = Me.cmb133MEN130F040.SelectedIndex
        Catch ex As Exception
            ErrorProc(ex, True)
            Exit Sub
        End Try
    End Sub

    Private Sub cmb133MEN130F040_Validated(sender As System.Object, e As System.EventArgs) Handles cmb133MEN130F040.Validated
        ' The handler skips its check only when ValidatedSkip is True and focus is no longer
        ' inside the combo; in every other case it goes on to compare.
        If ValidatedSkip = True AndAlso cmb133MEN130F040.ContainsFocus = False Then
            Exit Sub
        End If
        log(clsSysMst.logLevel.DEBUG, "cmb133MEN130F040_Validated", "再転棟種別変更時 Start")
        Try
            ' The comparison is against the text captured on Enter, and Enter is the handler here
            ' that sets strHospitalWardChange. A pick made through the open list therefore reaches
            ' chkHospitalWardChange from DropDownClosed, and again here when focus leaves.
            If strHospitalWardChange <> Me.cmb133MEN130F040.Text Then
                chkHospitalWardChange()
            End If
        Catch ex As Exception
            ErrorProc(ex, True)
            Exit Sub
        End Try
    End Sub

    Private Sub txt139MEN130F040_TextChanged(sender As Object, e As EventArgs) Handles txt139MEN130F040.TextChanged
        ' This logs at INFO level on every keystroke, not at DEBUG like the other handlers.
        log(clsSysMst.logLevel.INFO, "txt139MEN130F040_TextChanged", "再転棟調査の自由記載欄テキスト変更時 Start")

        Try

            ' Only CR+LF pairs are matched, so a lone CR or LF stays in the text. Assigning Text
            ' raises TextChanged again; that second pass finds no pair and stops.
            If Me.txt139MEN130F040.Text.IndexOf(vbCrLf) > -1 Then
                '改行文字があれば削除する
                Me.txt139MEN130F040.Text = Me.txt139MEN130F040.Text.Replace(vbCrLf, "")
                'カーソルを移動
                Me.txt139MEN130F040.SelectionStart = Me.txt139MEN130F040.Text.Length
            End If

        Catch ex As Exception
            ErrorProc(ex, True)
            Exit Sub
        End Try

    End Sub

#End Region

#Region "メソッド"

    ''' <summary>
    ''' コンボボックス初期設定
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub setComboBoxInit()
        log(clsSysMst.logLevel.DEBUG, "setComboBoxInit", "コンボボックス初期設定 Start")
        ' Both helpers are created per call and released in Finally. They carry no state between
        ' calls.
        Dim objMenCom As clsMENCOMMON = Nothing
        Dim objCom As clsComboCom = Nothing
        Dim vntData() As String ' コンボボックスデータ
        Dim strData()() As String ' コンボボックスデータ

        Try
            objMenCom = New clsMENCOMMON
            objCom = New clsComboCom

            ' Only child mode loads the two database lists and the two 無/有 combos; in parent mode
            ' those controls are left unfilled by this method.
            If Me.styleMode = clsMENCOMMON.Enum_StyleMode.eChild Then
                'URST
                Using objDB As New clsDB(clsSysMst.ctlConfigData, False)
                    With cmb005MEN130F040
                        .DataSource = objCom.getCombo(objDB, clsComboCom.Enum_ComboType.cmbMSTURST00)
                        .setDropDownWidth()
                    End With
                    With cmb014MEN130F040
                        .DataSource = objCom.getCombo(objDB, clsComboCom.Enum_ComboType.cmbMSTRDSP00)
                        .setDropDownWidth()
                    End With
                End Using

                '緊急転室・転棟
                ReDim strData(1)
                ' In these paired lists the first element is the stored code and the second is the
                ' label shown, here 0 for 無 and 1 for 有.
                strData(0) = New String() {"0", "無"}
                strData(1) = New String() {"1", "有"}
                objMenCom.setComboBoxData(Me.cmb008MEN130F040, strData)

                '再入室退室
                ReDim strData(1)
                strData(0) = New String() {"0", "無"}
                strData(1) = New String() {"1", "有"}
                objMenCom.setComboBoxData(Me.cmb011MEN130F040, strData)
            End If

            '再入院種別
            ReDim strData(2)
            strData(0) = New String() {"0", "無"}
            strData(1) = New String() {"1", "有"}
            strData(2) = New String() {"2", "不明"}
            objMenCom.setComboBoxData(Me.cmb020MEN130F040, strData)

            '再入院
            ReDim strData(1)
            strData(0) = New String() {"0", "初発"}
            strData(1) = New String() {"1", "再発"}
            objMenCom.setComboBoxData(Me.cmb046MEN130F040, strData)

            ' ReDim without Preserve allocates a new array, so reusing vntData and strData for the
            ' next list does not overwrite an array already passed to setComboBoxData.
            ReDim vntData(37)

            'T
            vntData(0) = "TX"
            vntData(1) = "T0"
            vntData(2) = "Tis"
            vntData(3) = "Tis（DCIS）"
            vntData(4) = "Tis（LCIS）"
            vntData(5) = "Tis（Paget）"
            vntData(6) = "Tispu"
            vntData(7) = "Tispd"
            vntData(8) = "T1mi"
            vntData(9) = "T1mic"
            vntData(10) = "T1"
            vntData(11) = "T1a"
            vntData(12) = "T1a1"
            vntData(13) = "T1a2"
            vntData(14) = "T1b"
            vntData(15) = "T1b1"
            vntData(16) = "T1b2"
            vntData(17) = "T1c"
            vntData(18) = "T1d"
            vntData(19) = "T2"
            vntData(20) = "T2a"
            vntData(21) = "T2a1"
            vntData(22) = "T2a2"
            vntData(23) = "T2b"
            vntData(24) = "T2c"
            vntData(25) = "T2d"
            vntData(26) = "T3"
            vntData(27) = "T3a"
            vntData(28) = "T3b"
            vntData(29) = "T3c"
            vntData(30) = "T3d"
            vntData(31) = "T4"
            vntData(32) = "T4a"
            vntData(33) = "T4b"
            vntData(34) = "T4c"
            vntData(35) = "T4d"
            vntData(36) = "T4e"
            vntData(37) = "Ta"
            ' The T, N, M and stage lists pass a flat String array of labels with no separate
            ' code, unlike the paired lists. The T list has 38 entries, TX through Ta.
            objMenCom.setComboBoxData(Me.cmb049MEN130F040, vntData)
            ReDim vntData(14)

            'N
            vntData(0) = "NX"
            vntData(1) = "N0"
            vntData(2) = "N1mi"
            vntData(3) = "N1"
            vntData(4) = "N1a"
            vntData(5) = "N1b"
            vntData(6) = "N1c"
            vntData(7) = "N2"
            vntData(8) = "N2a"
            vntData(9) = "N2b"
            vntData(10) = "N2c"
            vntData(11) = "N3"
            vntData(12) = "N3a"
            vntData(13) = "N3b"
            vntData(14) = "N3c"
            ' The N list has 15 entries, NX through N3c.
            objMenCom.setComboBoxData(Me.cmb051MEN130F040, vntData)
            ReDim vntData(7)

            'M
            vntData(0) = "MX"
            vntData(1) = "M0"
            vntData(2) = "M1"
            vntData(3) = "M1a"
            vntData(4) = "M1b"
            vntData(5) = "M1c"
            vntData(6) = "M1d"
            vntData(7) = "M1e"
            ' The M list has 8 entries, MX through M1e.
            objMenCom.setComboBoxData(Me.cmb053MEN130F040, vntData)
            ReDim vntData(20)

            '病期分類
            vntData(0) = "0"
            vntData(1) = "1"
            vntData(2) = "1N"
            vntData(3) = "1A"
            vntData(4) = "1B"
            vntData(5) = "2"
            vntData(6) = "2N"
            vntData(7) = "2A"
            vntData(8) = "2B"
            vntData(9) = "2C"
            vntData(10) = "3"
            vntData(11) = "3N"
            vntData(12) = "3A"
            vntData(13) = "3B"
            vntData(14) = "3C"
            vntData(15) = "4"
            vntData(16) = "4N"
            vntData(17) = "4A"
            vntData(18) = "4B"
            vntData(19) = "4S"
            vntData(20) = "9"
            ' The stage list has 21 entries. Note that "9" is a label here, not a code.
            objMenCom.setComboBoxData(Me.cmb055MEN130F040, vntData)

            ReDim strData(6)
            '前治療
            strData(0) = New String() {"0", "症候がない"}
            strData(1) = New String() {"1", "障害はない"}
            strData(2) = New String() {"2", "軽度の障害"}
            strData(3) = New String() {"3", "中等度の障害"}
            strData(4) = New String() {"4", "中等度から重度の障害"}
            strData(5) = New String() {"5", "重度の障害"}
            ' The code jumps from 5 to 9 for 不明, so the position in the list and the code differ:
            ' index 6 holds code 9.
            strData(6) = New String() {"9", "不明"}
            objMenCom.setComboBoxData(Me.cmb057MEN130F040, strData)

            ReDim strData(7)
            '前退院時（最終状態）
            strData(0) = New String() {"0", "症候がない"}
            strData(1) = New String() {"1", "障害はない"}
            strData(2) = New String() {"2", "軽度の障害"}
            strData(3) = New String() {"3", "中等度の障害"}
            strData(4) = New String() {"4", "中等度から重度の障害"}
            strData(5) = New String() {"5", "重度の障害"}
            strData(6) = New String() {"6", "死亡"}
            ' This list matches the cmb057 list on codes 0 to 5 and 9, and adds code 6 for 死亡. A 9
            ' therefore sits at index 7 here but at index 6 in cmb057.
            strData(7) = New String() {"9", "不明"}
            objMenCom.setComboBoxData(Me.cmb060MEN130F040, strData)

            ReDim strData(3)
            '発症日
            strData(0) = New String() {"1", "発症3日以内"}
            strData(1) = New String() {"2", "発症4日以降7日以内"}
            strData(2) = New String() {"3", "発症8日以降"}
            strData(3) = New String() {"4", "無症候性(発症日なし)"}
            objMenCom.setComboBoxData(Me.cmb063MEN130F040, strData)

            ReDim strData(5)
            '心機能
            strData(0) = New String() {"1", "Ⅰ"}
            strData(1) = New String() {"2", "Ⅱ"}
            strData(2) = New String() {"3", "Ⅲ"}
            strData(3) = New String() {"4", "Ⅳ"}
            strData(4) = New String() {"5", "Ⅴ"}
            ' Code 0 (不明) is placed last, so it sits at index 5 even though it is the lowest code.
            strData(5) = New String() {"0", "不明"}
            objMenCom.setComboBoxData(Me.cmb066MEN130F040, strData)

            ReDim strData(5)
            '呼吸機能
            strData(0) = New String() {"1", "Ⅰ"}
            strData(1) = New String() {"2", "Ⅱ"}
            strData(2) = New String() {"3", "Ⅲ"}
            strData(3) = New String() {"4", "Ⅳ"}
            strData(4) = New String() {"9", "該当しない"}
            ' Code 9 sits at index 4 and code 0 at index 5, so neither matches its position.
            strData(5) = New String() {"0", "分類不能"}
            objMenCom.setComboBoxData(Me.cmb069MEN130F040, strData)

            ReDim strData(5)
            '腎機能
            strData(0) = New String() {"1", "ＣｌａｓｓⅠ"}
            strData(1) = New String() {"2", "ＣｌａｓｓⅡ"}
            strData(2) = New String() {"3", "ＣｌａｓｓⅢ"}
            strData(3) = New String() {"4", "ＣｌａｓｓⅣ"}
            ' The order here is the reverse of cmb069: code 0 at index 4, then code 9 at index 5.
            strData(4) = New String() {"0", "不明"}
            strData(5) = New String() {"9", "症状なし"}
            objMenCom.setComboBoxData(Me.cmb072MEN130F040, strData)

            ReDim strData(4)
            '栄養
            strData(0) = New String() {"1", "Ｃｌａｓｓ１"}
            strData(1) = New String() {"2", "Ｃｌａｓｓ２"}
            strData(2) = New String() {"3", "Ｃｌａｓｓ３"}
            strData(3) = New String() {"4", "Ｃｌａｓｓ４"}
            ' This list has no code 9. Code 0 sits last, at index 4.
            strData(4) = New String() {"0", "不明"}
            objMenCom.setComboBoxData(Me.cmb075MEN130F040, strData)

            '救急入院
            ReDim strData(3)
            strData(0) = New String() {"1", "任意入院"}
            strData(1) = New String() {"2", "医療保護入院"}
            strData(2) = New String() {"3", "措置入院"}
            strData(3) = New String() {"4", "応急入院"}
            objMenCom.setComboBoxData(Me.cmb092MEN130F040, strData)

            '栄養経路
            ReDim strData(3)
            strData(0) = New String() {"0", "無"}
            strData(1) = New String() {"1", "有（経口）"}
            strData(2) = New String() {"2", "有（経静脈又は経動脈）"}
            strData(3) = New String() {"3", "有（その他）"}
            objMenCom.setComboBoxData(Me.cmb105MEN130F040, strData)

            ReDim strData(1)
            '栄養処置（PEG）
            strData(0) = New String() {"0", "無"}
            strData(1) = New String() {"1", "有"}
            objMenCom.setComboBoxData(Me.cmb108MEN130F040, strData)

            ReDim strData(2)
            '当院分娩の有無
            strData(0) = New String() {"1", "入院前1週間以内に分娩あり"}
            strData(1) = New String() {"2", "入院中に分娩あり"}
            strData(2) = New String() {"3", "その他"}
            objMenCom.setComboBoxData(Me.cmb111MEN130F040, strData)

            ReDim strData(1)
            '退院時
            strData(0) = New String() {"6", "第6版"}
            strData(1) = New String() {"7", "第7版"}
            objMenCom.setComboBoxData(Me.cmb118MEN130F040, strData)

            ' 再入院調査 (cmb123) は親、再転棟調査 (cmb133) は子の画面のタブ (Load で外すタブと同じ)
            Select Case styleMode
                Case clsMENCOMMON.Enum_StyleMode.eParent
                    ' The parent plan list uses codes 1 to 3 at indices 0 to 2, the same codes the
                    ' child plan list uses for cmb133.
                    ReDim strData(2)
                    '再入院計画
                    strData(0) = New String() {"1", "計画的再入院"}
                    strData(1) = New String() {"2", "予期された再入院"}
                    strData(2) = New String() {"3", "予期せぬ再入院"}
                    objMenCom.setComboBoxData(Me.cmb123MEN130F040, strData)

                    ' In both modes the three reason arrays are kept in fields rather than bound
                    ' to a control in this method. cmbR1 gets six entries and cmbR2 and cmbR3 five
                    ' each.
                    ReDim cmbR1(5)
                    '・前回入院で術前検査等を行い、今回入院で手術を行うため
                    cmbR1(0) = New String() {"1", "前回入院で術前検査等を行い、今回入院で手術を行うため"}
                    '・前回入院以前に手術を行い、今回入院で計画的に術後の手術・処置・検査を行うため
                    cmbR1(1) = New String() {"2", "前回入院以前に手術を行い、今回入院で計画的に術後の手術・処置・検査を行うため"}
                    '・計画的な化学療法のため
                    cmbR1(2) = New String() {"3", "計画的な化学療法のため"}
                    '・計画的な放射線療法のため
                    cmbR1(3) = New String() {"4", "計画的な放射線療法のため"}
                    '・前回入院時、予定された手術・検査等が実施できなかったため
                    cmbR1(4) = New String() {"5", "前回入院時、予定された手術・検査等が実施できなかったため"}
                    '・その他
                    cmbR1(5) = New String() {"6", "その他"}
                    '　再入院理由	１（予期された再入院の場合）
                    '　１.予期された原疾患の悪化、再発のため
                    '　２.予期された原疾患の合併症発症のため
                    '　３.予期された併存症の悪化のため
                    '　４.患者のQOL向上のため一時帰宅したため
                    '　５.その他

                    ReDim cmbR2(4)
                    '・予期された原疾患の悪化、再発のため
                    cmbR2(0) = New String() {"1", "予期された原疾患の悪化、再発のため"}
                    '・予期された原疾患の合併症発症のため
                    cmbR2(1) = New String() {"2", "予期された原疾患の合併症発症のため"}
                    '・予期された併存症の悪化のため
                    cmbR2(2) = New String() {"3", "予期された併存症の悪化のため"}
                    '・患者のQOL向上のため一時帰宅したため
                    cmbR2(3) = New String() {"4", "患者のQOL向上のため一時帰宅したため"}
                    '・その他
                    cmbR2(4) = New String() {"5", "その他"}
                    '　　再入院理由	２（予期せぬ再入院の場合）
                    '　１.予期せぬ原疾患の悪化、再発のため
                    '　２.予期せぬ原疾患の合併症発症のため
                    '　３.予期せぬ併存症の悪化のため
                    '　４.新たな他疾患発症のため
                    '　５.その他

                    ReDim cmbR3(4)
                    '・予期せぬ原疾患の悪化、再発のため
                    cmbR3(0) = New String() {"1", "予期せぬ原疾患の悪化、再発のため"}
                    '・予期せぬ原疾患の合併症発症のため
                    cmbR3(1) = New String() {"2", "予期せぬ原疾患の合併症発症のため"}
                    '・予期せぬ併存症の悪化のため
                    cmbR3(2) = New String() {"3", "予期せぬ併存症の悪化のため"}
                    '・新たな他疾患発症のため
                    cmbR3(3) = New String() {"4", "新たな他疾患発症のため"}
                    '・その他
                    cmbR3(4) = New String() {"5", "その他"}

                Case clsMENCOMMON.Enum_StyleMode.eChild
                    ' Filling cmb133 comes before the cmbR assignments in this branch. This is the
                    ' ordering the guard in SelectedIndexChanged depends on.
                    ReDim strData(2)
                    '再入院計画
                    strData(0) = New String() {"1", "計画的再転棟"}
                    strData(1) = New String() {"2", "予期された再転棟"}
                    strData(2) = New String() {"3", "予期せぬ再転棟"}
                    objMenCom.setComboBoxData(Me.cmb133MEN130F040, strData)

                    ' The child lists keep the same codes and entry counts as the parent lists;
                    ' only some labels differ. A stored code therefore picks the same slot in
                    ' either mode. cmbR1 uses codes 1 to 6, and cmbR2 and cmbR3 use 1 to 5.
                    ReDim cmbR1(5)
                    '・前回入院で術前検査等を行い、今回入院で手術を行うため
                    cmbR1(0) = New String() {"1", "術前検査等でDPC算定病棟へ入院後手術のため"}
                    '・前回入院以前に手術を行い、今回入院で計画的に術後の手術・処置・検査を行うため
                    cmbR1(1) = New String() {"2", "計画的な手術・処置・検査のため"}
                    '・計画的な化学療法のため
                    cmbR1(2) = New String() {"3", "計画的な化学療法のため"}
                    '・計画的な放射線療法のため
                    cmbR1(3) = New String() {"4", "計画的な放射線療法のため"}
                    '・前回入院時、予定された手術・検査等が実施できなかったため
                    cmbR1(4) = New String() {"5", "前回DPC算定病棟での入院時、予定された手術・検査等を中止して一時転棟したため"}
                    '・その他
                    cmbR1(5) = New String() {"6", "その他"}
                    '　再入院理由	１（予期された再入院の場合）
                    '　１.予期された原疾患の悪化、再発のため
                    '　２.予期された原疾患の合併症発症のため
                    '　３.予期された併存症の悪化のため
                    '　４.患者のQOL向上のため一時帰宅したため
                    '　５.その他

                    ReDim cmbR2(4)
                    '・予期された原疾患の悪化、再発のため
                    cmbR2(0) = New String() {"1", "予期された原疾患の悪化、再発のため"}
                    '・予期された原疾患の合併症発症のため
                    cmbR2(1) = New String() {"2", "予期された原疾患の合併症発症のため"}
                    '・予期された併存症の悪化のため
                    cmbR2(2) = New String() {"3", "予期された併存症の悪化のため"}
                    '・患者のQOL向上のため一時帰宅したため
                    cmbR2(3) = New String() {"4", "患者のQOL向上のため一時転棟したため"}
                    '・その他
                    cmbR2(4) = New String() {"5", "その他"}
                    '　　再入院理由	２（予期せぬ再入院の場合）
                    '　１.予期せぬ原疾患の悪化、再発のため
                    '　２.予期せぬ原疾患の合併症発症のため
                    '　３.予期せぬ併存症の悪化のため
                    '　４.新たな他疾患発症のため
                    '　５.その他

                    ReDim cmbR3(4)
                    '・予期せぬ原疾患の悪化、再発のため
                    cmbR3(0) = New String() {"1", "予期せぬ原疾患の悪化、再発のため"}
                    '・予期せぬ原疾患の合併症発症のため
                    cmbR3(1) = New String() {"2", "予期せぬ原疾患の合併症発症のため"}
                    '・予期せぬ併存症の悪化のため
                    cmbR3(2) = New String() {"3", "予期せぬ併存症の悪化のため"}
                    '・新たな他疾患発症のため
                    cmbR3(3) = New String() {"4", "新たな他疾患発症のため"}
                    '・その他
                    cmbR3(4) = New String() {"5", "その他"}

            End Select

        Catch ex As Exception
            ' The bare Throw passes the same exception and stack trace on to the caller. The
            ' Finally block still runs first.
            Throw
        Finally
            ' The Finally block clears these locals on both the success path and the rethrow path.
            objMenCom = Nothing
            objCom = Nothing
            vntData = Nothing
            strData = Nothing
        End Try
    End Sub

#End Region

End Class
