' Fills the drop-down lists of the MEN130F020 form with their choices, all in one method,
' setComboBoxInit. When styleMode is the child mode, it opens a database connection and loads two
' lists through clsComboCom.getCombo, then adds two yes/no lists. Every other list is filled from
' arrays written in the code, through clsMENCOMMON.setComboBoxData. The method creates its own
' helper objects and releases their references at the end. The only state it reads or changes is
' the form's styleMode field and its combo box controls. Any exception passes up to the caller
' unchanged.
Imports XCM
Imports XSP.clsComboCom
Imports XCM.clsSysMst

Partial Public Class MEN130F020
    Inherits MEN000F030

    ' スタイルモード

    ''' <summary>
    ''' コンボボックス初期設定
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub setComboBoxInit()

        ' The entry is logged at Trace level before any helper object is created, so it is written
        ' even if a constructor below fails.
        log(clsSysMst.logLevel.Trace, "setComboBoxInit", "コンボボックス初期設定 Start")

        ' This variable and the next are declared outside the Try and start as Nothing, so the
        ' Finally block can reach them even when construction throws part way.
        Dim clsMENCOMMON As clsMENCOMMON = Nothing
        ' Declared with the full XSP qualifier because the variable has the same name as the type
        ' that the Imports line brings in.
        Dim clsComboCom As XSP.clsComboCom = Nothing

        ' Any exception escapes this block after Finally runs. Combo boxes filled before the
        ' failure keep the lists they were already given.
        Try

            ' This one instance makes every setComboBoxData call below. Those calls receive one of
            ' two argument shapes. One is an array of two-element string arrays, each holding a
            ' short code followed by its text; for example, cmb020 gets 0 無, 1 有 and 2 不明. The
            ' other is a plain array of strings, such as the T, N and M stage lists or the number
            ' lists like 0, 2, 3, 4, 5, 6, 9 for cmb139. The number lists skip some values, so do
            ' not assume they are continuous ranges.
            clsMENCOMMON = New clsMENCOMMON()

            ' Created in every mode but called only inside the child-mode branch, for the two
            ' database-backed lists.
            clsComboCom = New XSP.clsComboCom


            '■ 共通 ■

            ' 小児基準判定
            If (styleMode = clsMENCOMMON.Enum_StyleMode.eChild) Then '小児4指標
                ' Only this branch depends on styleMode. All the setComboBoxData calls after the
                ' End If run in every mode, including those under the 未成年 and 成人 headings. The
                ' connection lives only inside the Using block and is disposed before the fixed
                ' lists are filled, even if getCombo throws, so none of the later calls need the
                ' database.
                Using db As New clsDB(clsSysMst.ctlConfigData, False)

                    ' 蘇生 小児2（それ以外の場合）
                    With cmb005MEN130F020
                        ' The choices for cmb005 come from the eMEN_liteSaiseki lookup in the
                        ' database, not from a fixed array. What the user sees therefore depends
                        ' on the stored data at the time the form loads.
                        .DataSource = clsComboCom.getCombo(db, Enum_ComboType.eMEN_liteSaiseki)
                        ' Called after the DataSource assignment, so it runs when the items for
                        ' this control are already bound.
                        .setDropDownWidth()
                    End With

                    ' 意識状態
                    With cmb014MEN130F020
                        ' The list for cmb014 comes from the eMEN_Ishiki lookup over the same open
                        ' connection, so both database lists are read within one Using block.
                        .DataSource = clsComboCom.getCombo(db, Enum_ComboType.eMEN_Ishiki)
                        ' Same order as for cmb005: the data is bound first, then the drop-down
                        ' width is set.
                        .setDropDownWidth()
                    End With

                End Using

                ' Cervical commokotomy
                clsMENCOMMON.setComboBoxData(cmb008MEN130F020, {New String() {"0", "無"}, New String() {"1", "有"}})

                ' Thoracotomy
                clsMENCOMMON.setComboBoxData(cmb011MEN130F020, {New String() {"0", "無"}, New String() {"1", "有"}})

            End If

            ' 挿管 Successful 不明
            clsMENCOMMON.setComboBoxData(cmb020MEN130F020, {New String() {"0", "無"}, New String() {"1", "有"}, New String() {"2", "不明"}})

            ' Compensation
            clsMENCOMMON.setComboBoxData(cmb038MEN130F020, {New String() {"1", "Ⅰ"}, New String() {"2", "Ⅱ"}, New String() {"3", "Ⅲ"}, New String() {"4", "Ⅳ"}})

            ' recurrence
            clsMENCOMMON.setComboBoxData(cmb041MEN130F020, {New String() {"0", "初発"}, New String() {"1", "再発"}})


            ' 乳癌（post neoadjuvant chemotherapy或いはradiation）T
            clsMENCOMMON.setComboBoxData(cmb044MEN130F020, {"TX",
                                                            "T0",
                                                            "Tis",
                                                            "Tis（DCIS）",
                                                            "Tis（LCIS）",
                                                            "Tis（Paget）",
                                                            "Tispu",
                                                            "Tispd",
                                                            "T1mic",
                                                            "T1",
                                                            "T1a",
                                                            "T1a1",
                                                            "T1a2",
                                                            "T1b",
                                                            "T1b1",
                                                            "T1b2",
                                                            "T1c",
                                                            "T2",
                                                            "T2a",
                                                            "T2b",
                                                            "T2c",
                                                            "T3",
                                                            "T3a",
                                                            "T3b",
                                                            "T3c",
                                                            "T4",
                                                            "T4a",
                                                            "T4b",
                                                            "T4c",
                                                            "T4d",
                                                            "Ta"})

            ' 乳癌（post neoadjuvant chemotherapy或いはradiation）N
            clsMENCOMMON.setComboBoxData(cmb046MEN130F020, {"NX",
                                                            "N0",
                                                            "N1",
                                                            "N1a",
                                                            "N1b",
                                                            "N2",
                                                            "N2a",
                                                            "N2b",
                                                            "N2c",
                                                            "N3",
                                                            "N3a",
                                                            "N3b",
                                                            "N3c"})

            ' 乳癌（post neoadjuvant chemotherapy或いはradiation）M
            clsMENCOMMON.setComboBoxData(cmb048MEN130F020, {"MX",
                                                            "M0",
                                                            "M1",
                                                            "M1a",
                                                            "M1b",
                                                            "M1c"})

            ' 乳癌（post neoadjuvant chemotherapy或いはradiation）L
            clsMENCOMMON.setComboBoxData(cmb050MEN130F020, {"0",
                                                            "0N",
                                                            "0A",
                                                            "0IS",
                                                            "1",
                                                            "1N",
                                                            "1A",
                                                            "1A1",
                                                            "1A2",
                                                            "1B",
                                                            "1B1",
                                                            "1B2",
                                                            "1C",
                                                            "2",
                                                            "2N",
                                                            "2A",
                                                            "2B",
                                                            "2C",
                                                            "3",
                                                            "3N",
                                                            "3A",
                                                            "3B",
                                                            "3C",
                                                            "4",
                                                            "4N",
                                                            "4A",
                                                            "4B",
                                                            "4C",
                                                            "4S"})

            ' 忠明分類（Vitality/ Mobility）
            clsMENCOMMON.setComboBoxData(cmb052MEN130F020, {New String() {"0", "無症状"}, New String() {"1", "軽度"}, New String() {"2", "歩行可"}, New String() {"3", "介助"}, New String() {"4", "就床"}})

            ' Frankel分類（今回）
            clsMENCOMMON.setComboBoxData(cmb055MEN130F020, {New String() {"A", "完全麻痺"}, New String() {"B", "知覚残存"}, New String() {"C", "運動useless"}, New String() {"D", "運動useful"}, New String() {"E", "回復"}})

            ' presyncope
            clsMENCOMMON.setComboBoxData(cmb058MEN130F020, {New String() {"1", "Ⅰ"}, New String() {"2", "Ⅱ"}, New String() {"3", "Ⅲ"}, New String() {"4", "Ⅳ"}, New String() {"5", "Ⅴ"}})

            ' NYHA分類
            clsMENCOMMON.setComboBoxData(cmb061MEN130F020, {New String() {"1", "Ⅰ"}, New String() {"2", "Ⅱ"}, New String() {"3", "Ⅲ"}, New String() {"4", "Ⅳ"}})

            ' Cardiac class
            clsMENCOMMON.setComboBoxData(cmb064MEN130F020, {New String() {"1", "ＣｌａｓｓⅠ"}, New String() {"2", "ＣｌａｓｓⅡ"}, New String() {"3", "ＣｌａｓｓⅢ"}, New String() {"4", "ＣｌａｓｓⅣ"}})

            ' 効果
            clsMENCOMMON.setComboBoxData(cmb067MEN130F020, {New String() {"1", "Ｃｌａｓｓ１"}, New String() {"2", "Ｃｌａｓｓ２"}, New String() {"3", "Ｃｌａｓｓ３"}, New String() {"4", "Ｃｌａｓｓ４"}})


            '■ 未成年 ■

            ' 喀痰吸引の指示
            clsMENCOMMON.setComboBoxData(cmb074MEN130F020, {New String() {"1A", "Ⅰ期Ａ"}, New String() {"1B", "Ⅰ期Ｂ"}, New String() {"2A", "Ⅱ期Ａ"}, New String() {"2B", "Ⅱ期Ｂ"}, New String() {"3A", "Ⅲ期Ａ"}, New String() {"3B", "Ⅲ期Ｂ"}})

            ' 脳奇形（15P duplication syndrome含む）
            clsMENCOMMON.setComboBoxData(cmb077MEN130F020, {"M1", "M2", "M3", "M3V", "M4", "M4E0", "M5a", "M5b", "M6", "M7", "M0", "L1", "L2", "L3"})

            ' 精神遅滞
            clsMENCOMMON.setComboBoxData(cmb079MEN130F020, {"1A", "1B", "1EA", "1EB", "2A", "2B", "2EA", "2EB", "3A", "3B", "3EA", "3EB", "3SA", "3SB", "3SEA", "3SEB", "4A", "4B", "4EA", "4EB"})

            ' ADLスコア
            clsMENCOMMON.setComboBoxData(cmb093MEN130F020, {New String() {"1", "Ⅰ"}, New String() {"2", "Ⅱ"}, New String() {"3", "Ⅲ"}, New String() {"4", "Ⅳ"}, New String() {"5", "Ⅴ"}})

            ' 利き手
            clsMENCOMMON.setComboBoxData(cmb096MEN130F020, {New String() {"0", "無"}, New String() {"1", "有"}})

            ' てんかん発作
            clsMENCOMMON.setComboBoxData(cmb099MEN130F020, {New String() {"0", "無"}, New String() {"1", "有"}})

            ' 経口摂取
            clsMENCOMMON.setComboBoxData(cmb102MEN130F020, {New String() {"0", "無"}, New String() {"1", "有"}})

            ' 起き上がり
            clsMENCOMMON.setComboBoxData(cmb105MEN130F020, {New String() {"0", "無"}, New String() {"1", "有"}})

            ' 入院形態
            clsMENCOMMON.setComboBoxData(cmb110MEN130F020, {New String() {"1", "任意入院"}, New String() {"2", "医療保護入院"}, New String() {"3", "措置入院"}, New String() {"4", "応急入院"}})


            '■ 成人 ■

            ' 急性抹消性外傷初診のTriage
            clsMENCOMMON.setComboBoxData(cmb128MEN130F020, {New String() {"1", "鈍的外傷"}, New String() {"2", "鋭的外傷"}, New String() {"3", "不明"}})

            ' Echocardiogram
            clsMENCOMMON.setComboBoxData(cmb139MEN130F020, {"0", "2", "3", "4", "5", "6", "9"})

            ' Triage Coma Scale
            clsMENCOMMON.setComboBoxData(cmb141MEN130F020, {"0", "2", "3", "4", "9"})

            ' 胃癌（post neoadjuvant chemotherapy）depth
            clsMENCOMMON.setComboBoxData(cmb143MEN130F020, {"0", "1", "2", "3", "4", "5", "6", "9"})

            ' 胃癌（post neoadjuvant chemotherapy）の再発 depth
            clsMENCOMMON.setComboBoxData(cmb145MEN130F020, {"0", "2", "3", "4", "5", "6", "9"})

            '結腸癌（post neoadjuvant chemotherapy）depth
            clsMENCOMMON.setComboBoxData(cmb147MEN130F020, {"0", "2", "3", "4", "5", "9"})

            '結腸癌（post neoadjuvant chemotherapy）の再発 depth
            clsMENCOMMON.setComboBoxData(cmb149MEN130F020, {"0", "1", "2", "3", "4", "5", "6", "9"})

            ' 化学療法（IDに「有」の場合必須入力）
            clsMENCOMMON.setComboBoxData(cmb151MEN130F020, {New String() {"0", "無"}, New String() {"1", "有（経口）"}, New String() {"2", "有（経静脈又は経動脈）"}, New String() {"3", "有（その他）"}})

            ' 放射線治療（IDに「有」の場合必須入力）
            clsMENCOMMON.setComboBoxData(cmb154MEN130F020, {New String() {"0", "無"}, New String() {"1", "有"}})

        Catch ex As Exception
            ' A bare Throw rethrows the caught exception with its original stack trace, rather
            ' than starting a new trace here as Throw ex would. The caller sees the real point of
            ' failure inside getCombo, the clsDB constructor or setComboBoxData.
            Throw
        Finally

            ' Runs on both success and failure. It only clears the local reference; the combo
            ' boxes keep whatever was assigned to them before this point.
            clsMENCOMMON = Nothing

            ' Clears the second helper reference in the same way. It does not undo the DataSource
            ' assignments made in the child branch.
            clsComboCom = Nothing


        End Try

    End Sub

End Class
