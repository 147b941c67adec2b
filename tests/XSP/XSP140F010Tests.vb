' XSP140F010 (手術・処置・検査名称検索): 上書き方法と選んだ名称マスタを返す。閉じると上書き方法だけ、マスタよりは複数
Imports System.Windows.Forms
Imports XCM
Imports XCM.clsConst
Imports XSP

Public Class XSP140F010Tests

    ''' <summary>
    ''' NONDSP_FLG 1 hides the third name while 0 and NULL keep theirs; the row count of 2 below
    ''' depends on this.
    ''' </summary>
    Private Shared ReadOnly Rows As String =
        "INSERT INTO MTM_OPE_NM (MNG_DIV, MNG_NO, ICD9CM1_CD, OPE_KANJI, OPE_KNM, K_CD, NONDSP_FLG) VALUES" &
        " ('U', 1, '54.11', '開腹術', 'カイフクジュツ', 'K636', 0), ('U', 2, '54.12', '開腹再手術', 'カイフクサイシュジュツ', 'K637', NULL)," &
        " ('U', 3, '54.19', '開腹術（旧）', 'カイフクジュツ', 'K999', 1)"

    <Fact>
    Public Sub 名称検索は選んだ名称を上書き方法と返し_選ばずに閉じると上書き方法だけを返す()
        TestDb.Reset(Rows)
        Dim count As Integer
        ' The two overwrite methods are returned as elements 0 and 1 in the order given. They are
        ' followed by "2", the caller's code 54.12 and the name filter 開腹.
        Dim got = LookupOwner.Run(Function() New XSP140F010("btn012MEN050F010", Enum_OverWrite.Complementary, Enum_OverWrite.eOverWrite, "2", "54.12", "開腹"),
                                  Sub(frm)
                                      '非表示の名称は出ない。呼出元のコードの行が選ばれている
                                      count = LookupOwner.Ctl(Of DataGridView)(frm, "dgv008XSP140F010").Rows.Count
                                      ' F7 without touching the grid returns the preselected 54.12
                                      ' row, whose K_CD is K637, as element 2.
                                      frm.F7KeyProc()
                                  End Sub)
        Assert.Equal(2, count)
        Dim r = Assert.Single(got)
        Assert.Equal(frmBase.Enum_FormReturn.eOK, r.Key)
        Assert.Equal("btn012MEN050F010", r.Value.Key)
        Dim al = DirectCast(r.Value.Value, ArrayList)
        Assert.Equal(3, al.Count)
        Assert.Equal(CInt(Enum_OverWrite.Complementary), al(0))
        Assert.Equal(CInt(Enum_OverWrite.eOverWrite), al(1))
        Assert.Equal("K637", DirectCast(al(2), datMTM_OPE_NM_OneRec).K_CD)

        got = LookupOwner.Run(Function() New XSP140F010("cmb010MEN050F010", Enum_OverWrite.eOverWrite, Enum_OverWrite.eOverWrite, "2", "54"),
                              Sub(frm)
                                  ' The combo sets the second overwrite method. On F12 the list
                                  ' still carries both methods, the first as passed and the second
                                  ' as changed, but no name.
                                  LookupOwner.Ctl(Of ComboBox)(frm, "cmb015XSP140F010").SelectedValue = CInt(Enum_OverWrite.Complementary)
                                  frm.F12KeyProc()
                              End Sub)
        r = Assert.Single(got)
        Assert.Equal(frmBase.Enum_FormReturn.eCancel, r.Key)
        Assert.Equal(New ArrayList From {CInt(Enum_OverWrite.eOverWrite), CInt(Enum_OverWrite.Complementary)}, DirectCast(r.Value.Value, ArrayList))
    End Sub

    <Fact>
    Public Sub マスタよりは選んだ名称をすべて一覧の順に返す()
        TestDb.Reset(Rows)
        ' In this call the list begins with two overwrite slots, so the chosen names start at
        ' index 2.
        Dim got = LookupOwner.Run(Function() New XSP140F010("btn008MEN000F010", "1"),
                                  Sub(frm)
                                      Dim dgv = LookupOwner.Ctl(Of DataGridView)(frm, "dgv008XSP140F010")
                                      ' Row 1 is selected before row 0, yet MNG_NO comes back as
                                      ' 1, 2 in grid order.
                                      dgv.Rows(1).Selected = True
                                      dgv.Rows(0).Selected = True
                                      frm.F7KeyProc()
                                  End Sub)
        Dim r = Assert.Single(got)
        Assert.Equal(frmBase.Enum_FormReturn.eOK, r.Key)
        Dim al = DirectCast(r.Value.Value, ArrayList)
        Assert.Equal({1, 2}, al.GetRange(2, al.Count - 2).Cast(Of datMTM_OPE_NM_OneRec).Select(Function(x) x.MNG_NO))
    End Sub

End Class
