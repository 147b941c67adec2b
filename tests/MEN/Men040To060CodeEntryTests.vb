' 科歴 (MEN030F010) から開く手術 (MEN050F010)・治療処置 (MEN060F010)・病名 (MEN040F010) の、ほかのテストで通らない入力:
' 麻酔１・２ (麻酔マスタの名前、同じ麻酔のチェック) と、マスタに無いコードを入れて次へ移るとき (入力したコードのまま、保存した行に前のコードのマスタの管理区分・番号が残らない)。
' MEN010F010 の科歴一覧から F4 で科歴を開き、Shift+F1 / F2 / F3 で画面を開く。
Imports System.Windows.Forms

Public Class Men040To060CodeEntryTests

    ''' <summary>
    ''' P is the patient number on every seeded row and in every query of this class. Each test
    ''' calls ResetData first, so it never depends on rows that an earlier test saved.
    ''' </summary>
    Private Const P As String = "0000003070"

    ''' <summary>テストのデータ: 患者1人、入退院1件と科歴1件 (整合の取れた科歴と病棟の行)、手術1件、手術名マスタ</summary>
    Private Shared Sub ResetData()
        ' The name master holds two entries: 'S'/1 with code 4701, which the seeded operation
        ' points to, and 'S'/2 with code 9904. 9904 is the only seeded code that starts with 99,
        ' so the treatment test expects its search to land there. OPE_COUNT is 1, matching the
        ' single MTI_OPE row.
        TestDb.Reset(
            "INSERT INTO XTI_BASICINFO (PATIENT_NO, PATIENT_NM, PATIENT_KNM, GENDER_CD, BIRTH_DT) VALUES ('" & P & "', '試験　三郎', 'シケン　サブロウ', '1', '1980-04-01')",
            "INSERT INTO MTI_HSP (PATIENT_NO, HSP_HISTORY_NO, BYOREKI_NO, DEPT_CD, WARD_CD, HSP_DT, OUT_HSP_DT, HSP_DAYS) VALUES ('" & P & "', 1, 'B0001', '001', 1, '2024-04-01', '2024-04-10', 10)",
            "INSERT INTO MTI_CH (PATIENT_NO, HSP_HISTORY_NO, CH_NO, BYOREKI_NO, DEPT_CD, WARD_CD, START_DT, END_DT, HSP_DAYS, HSP_FLG, MAIN_DPM_FLG, OUT_HSP_FLG, REG_STATUS_CD," &
            " START_AGE, START_MONTH_AGE, START_DAY_AGE, END_AGE, END_MONTH_AGE, END_DAY_AGE, START_CNL_CD, END_CNL_CD, END_OUTCOME_CD, OPE_COUNT)" &
            " VALUES ('" & P & "', 1, 1, 'B0001', '001', 1, '2024-04-01', '2024-04-10', 10, -1, -1, -1, '2', 44, 0, 0, 44, 0, 9, '02', '02', '01', 1)",
            "INSERT INTO MTI_WARD (PATIENT_NO, HSP_HISTORY_NO, CH_NO, WARD_SERIAL_NO, MAIN_WARD_FLG, WARD_CD, WARD_DAYS, WARD_START_DT, WARD_END_DT) VALUES ('" & P & "', 1, 1, 1, -1, 1, 10, '2024-04-01', '2024-04-10')",
            "INSERT INTO MTI_OPE (PATIENT_NO, HSP_HISTORY_NO, CH_NO, OPE_SERIAL_NO, OPE_DIV, ICD9CM_CD, MNG_DIV, MNG_NO, OPE_NM, OPE_DT, PRE_OPE_DAYS, AFTER_OPE_DAYS) VALUES ('" & P & "', 1, 1, 1, '1', '4701', 'S', 1, '腹腔鏡下虫垂切除術', '2024-04-02', 1, 8)",
            "INSERT INTO MTM_OPE_NM (MNG_DIV, MNG_NO, ICD9CM1_CD, OPE_KANJI, OPE_KNM, NONDSP_FLG) VALUES ('S', 1, '4701', '腹腔鏡下虫垂切除術', 'フククウキョウカチュウスイセツジョジュツ', 0), ('S', 2, '9904', '輸血', 'ユケツ', 0)")
    End Sub

    ''' <summary>入力欄に入って値を入れ、次の欄へ移り (離れるときの Validated が動く)、出たメッセージ (タイトル|本文) を返す (出なければ Nothing)</summary>
    Private Shared Function EnterAnswer(ByVal f As Form, ByVal name As String, ByVal value As String, ByVal nextName As String) As String
        ' Every control access happens inside the one lambda passed to Screens.OnUi. Selecting,
        ' typing and moving on therefore run in this order, and the lambda's result becomes the
        ' method's result.
        Return Screens.OnUi(f, Function()
                                   ' The dialog answer is set up before any input, so a message
                                   ' raised by validation is closed with OK instead of blocking
                                   ' the lambda. The returned function is called at the end to
                                   ' read what was shown.
                                   Dim shown = Dialogs.Answer(DialogResult.OK)
                                   ' The form is activated so that the focus changes below happen
                                   ' inside the active form.
                                   f.Activate()
                                   ' The field gets focus before its text changes. Only then does
                                   ' selecting nextName count as leaving an edited field.
                                   f.Controls.Find(name, True)(0).Select()
                                   f.Controls.Find(name, True)(0).Text = value
                                   ' DoEvents processes the messages queued by the text change
                                   ' before the focus moves.
                                   Application.DoEvents()
                                   ' Taking focus away from the field raises its leave and
                                   ' validation events. Those events run the master lookup under
                                   ' test.
                                   f.Controls.Find(nextName, True)(0).Select()
                                   ' This is Nothing when no message appeared. The tests rely on
                                   ' that through Assert.Null.
                                   Return shown()
                               End Function)
    End Function

    <Fact>
    Public Sub 手術_麻酔１と２に同じ麻酔はエラー一覧で断り_違う麻酔なら麻酔マスタの名前が出て保存される()
        ResetData()
        Dim th As Threading.Thread = Nothing, men As MEN.MEN010F010 = Nothing
        ' OpenFromCh returns the opened screen and fills th and men by reference. The Finally
        ' block hands both to EndProgram, so the program is shut down even when an assertion
        ' fails.
        Dim frm = Screens.OpenFromCh(Of MEN.MEN050F010)(P, Keys.F2, th, men)
        Try
            ' Both anesthesia fields get the same code 1. Each label must still show the master
            ' name, so the lookup works even while the pair is a duplicate.
            Screens.Enter(frm, "cmb036MEN050F010", "1")
            Screens.Enter(frm, "cmb039MEN050F010", "1")
            Assert.Equal({"全身麻酔", "全身麻酔"}, {Screens.TextOf(frm, "lbl037MEN050F010"), Screens.TextOf(frm, "lbl040MEN050F010")})
            ' F12 does not save here. It opens the error list XCM020F010, and the first row of its
            ' grid's MSG_TEXT column carries the duplicate message.
            Screens.Press(frm, Keys.F12)
            Dim err = Screens.WaitForm(Of XCM.XCM020F010)()
            Assert.Contains("麻酔１と麻酔２に同じもの", Screens.OnUi(err, Function() CStr(DirectCast(err.dgv004XCM020F010.DataSource, DataTable).Rows(0)("MSG_TEXT"))))
            ' Changing the second field to 4 removes the duplicate. Its label then switches to
            ' that code's master name.
            Screens.Enter(frm, "cmb039MEN050F010", "4")
            Assert.Equal("局所麻酔", Screens.TextOf(frm, "lbl040MEN050F010"))
            ' The values are read back as one string, so "1|4" checks both columns in one
            ' assertion.
            Screens.BackToCh(frm)
            Assert.Equal("1|4", CStr(TestDb.Scalar("SELECT CONCAT(ANESTHESIA_DIV1, '|', ANESTHESIA_DIV2) FROM MTI_OPE WHERE PATIENT_NO = @p0", P)))
        Finally
            Screens.EndProgram(men, th)
        End Try
    End Sub

    <Fact>
    Public Sub 治療処置_マスタに無いICD9CMを入れて次へ移ってもエラーにならず_ICD9CMのボタンでそのコードから探した処置が行になる()
        ResetData()
        Dim th As Threading.Thread = Nothing, men As MEN.MEN010F010 = Nothing
        Dim frm = Screens.OpenFromCh(Of MEN.MEN060F010)(P, Keys.F3, th, men)
        Try
            ' Code 99 has no master entry. Leaving the field must raise no message, so the typed
            ' code stays in place for the search button.
            Assert.Null(EnterAnswer(frm, "cmb006MEN060F010", "99", "txt010MEN060F010"))
            Screens.Click(frm, "btn005MEN060F010")
            ' The wait needs the search form to be enabled, not just created, before a key is sent
            ' to it.
            Dim xsp = Screens.WaitForm(Of XSP.XSP140F010)(Function(f) f.Enabled)
            Screens.Press(xsp, Keys.F7)
            ' The treatment screen counts as back only when it is enabled and no XSP140F010 is
            ' left open.
            Screens.WaitForm(Of MEN.MEN060F010)(Function(f) f.Enabled AndAlso Not Application.OpenForms.OfType(Of XSP.XSP140F010)().Any())
            ' Code and name both come from master row 'S'/2, which the search found from the
            ' partial code.
            Assert.Equal({"9904", "輸血"}, {Screens.TextOf(frm, "cmb006MEN060F010"), Screens.TextOf(frm, "txt007MEN060F010")})
        Finally
            Screens.EndProgram(men, th)
        End Try
    End Sub

    <Fact>
    Public Sub 病名_マスタに無いICD10を入れて行を確定してもエラーにならず_コードはそのまま_前のコードのマスタの管理区分と番号は消えて保存される()
        ResetData()
        ' The existing disease row points to master 'S'/5. There is therefore a previous
        ' management division and number that the unknown code must clear.
        TestDb.Exec("INSERT INTO MTM_DISEASE (ICD10_CD, MNG_DIV, MNG_NO, DISEASE_NM, DISEASE_KNM, NONDSP_FLG) VALUES ('K801', 'S', 5, '胆嚢結石症', 'タンノウケッセキショウ', 0)")
        TestDb.Exec("INSERT INTO MTI_DISEASE (PATIENT_NO, HSP_HISTORY_NO, CH_NO, DISEASE_SERIAL_NO, DISEASE_DIV, ICD10_CD, DISEASE_MNG_DIV, DISEASE_MNG_NO, DISEASE, DISEASE_OUTCOME_CD) VALUES ('" & P & "', 1, 1, 1, '1', 'K801', 'S', 5, '胆嚢結石症', '1')")
        Dim th As Threading.Thread = Nothing, men As MEN.MEN010F010 = Nothing
        Dim frm = Screens.OpenFromCh(Of MEN.MEN040F010)(P, Keys.F1, th, men)
        Try
            '日本語名は空欄のみ (上書きするでは、マスタに無いコードで病名が消える)
            Screens.OnUi(frm, Function()
                                  ' The overwrite mode is chosen through the combo's
                                  ' SelectedValue, as the integer value of the enum member.
                                  DirectCast(frm.Controls.Find("cmb022MEN000F040", True)(0), ComboBox).SelectedValue = CInt(XCM.clsConst.Enum_OverWrite.Complementary)
                                  ' The value returned is unused. OnUi only needs a function.
                                  Return True
                              End Function)
            ' Z99 has no master entry, and leaving the field must not raise a message.
            Assert.Null(EnterAnswer(frm, "cmb013MEN040F010", "Z99", "cmb015MEN040F010"))
            '行の確定 (F7) は画面の入力をすべて検証し、フォーカスの無い ICD10 のコードからマスタを引く
            Assert.Null(Screens.PressAnswer(frm, Keys.F7, DialogResult.OK))
            ' The unknown code is kept as typed, not replaced or emptied.
            Assert.Equal("Z99", Screens.TextOf(frm, "cmb013MEN040F010"))
            Screens.BackToCh(frm)
            ' CONCAT_WS skips NULL arguments. The result "Z99|胆嚢結石症", with nothing after the name,
            ' therefore shows that DISEASE_MNG_DIV and DISEASE_MNG_NO are NULL, while the name
            ' from the old row remains.
            Assert.Equal("Z99|胆嚢結石症", CStr(TestDb.Scalar("SELECT CONCAT_WS('|', ICD10_CD, DISEASE, DISEASE_MNG_DIV, DISEASE_MNG_NO) FROM MTI_DISEASE WHERE PATIENT_NO = @p0", P)))
        Finally
            Screens.EndProgram(men, th)
        End Try
    End Sub

    <Fact>
    Public Sub 手術_マスタに無いICD9CMを入れて次へ移ってもエラーにならず_前のコードのマスタの管理区分と番号は消えて保存される()
        ResetData()
        Dim th As Threading.Thread = Nothing, men As MEN.MEN010F010 = Nothing
        Dim frm = Screens.OpenFromCh(Of MEN.MEN050F010)(P, Keys.F2, th, men)
        Try
            ' 9999 has no master entry. Leaving the code field must raise no message.
            Assert.Null(EnterAnswer(frm, "cmb010MEN050F010", "9999", "txt011MEN050F010"))
            '上書きする (既定) では、マスタに無いコードで手術名も消える
            Assert.Equal("", Screens.TextOf(frm, "txt011MEN050F010"))
            ' A name of the user's own replaces the one that was cleared, so the row can be saved.
            Screens.Enter(frm, "txt011MEN050F010", "独自の手術")
            Screens.BackToCh(frm)
            ' The same CONCAT_WS check applies. Only code and name are present, so MNG_DIV and
            ' MNG_NO, which were 'S' and 1 before, are now NULL.
            Assert.Equal("9999|独自の手術", CStr(TestDb.Scalar("SELECT CONCAT_WS('|', ICD9CM_CD, OPE_NM, MNG_DIV, MNG_NO) FROM MTI_OPE WHERE PATIENT_NO = @p0", P)))
        Finally
            Screens.EndProgram(men, th)
        End Try
    End Sub

End Class
