' XSP110F010 (病名マスタ検索): 条件で絞った病名を選ぶと、呼出元の rcvData が読む形 (上書き方法, 病名レコード …) で呼出時のキーへ返る
Imports System.Windows.Forms
Imports XCM
Imports XSP

Public Class XSP110F010Tests

    Private Shared Sub ResetMaster()
        ' NONDSP_FLG -1 hides a row, while 0 and NULL both keep it, so C160 is the only hidden
        ' disease.
        TestDb.Reset("INSERT INTO MTM_DISEASE (ICD10_CD, MNG_DIV, MNG_NO, DISEASE_NM, DISEASE_KNM, L_GRP_CD, NONDSP_FLG) VALUES " &
                     "('C169', 'A', 1, '胃癌', 'イガン', '02', 0), ('C187', 'A', 2, 'Ｓ状結腸癌', 'エスジョウケッチョウガン', '02', NULL), " &
                     "('N40', 'A', 3, '前立腺肥大症', 'ゼンリツセンヒダイショウ', '14', 0), ('C160', 'A', 4, '噴門癌', 'フンモンガン', '02', -1)")
    End Sub

    <Fact>
    Public Sub 一件選択は条件で絞った病名を上書き方法と共に呼出時のキーで返す()
        ResetMaster()
        Dim shownAll As String() = Nothing, shownC16 As String() = Nothing
        ' In this single-selection call, the overwrite method given here comes back as element 0
        ' and the chosen record as element 1.
        Dim r = LookupOwner.Open(New XSP110F010("cmb013MEN040F010", clsConst.Enum_OverWrite.Complementary, "2", ""),
                                 Sub(f)
                                     '非表示の病名を出さない
                                     shownAll = LookupOwner.Column(f, "dgv012XSP110F010", "ICD10_CD")
                                     ' The code filter C16 keeps only C169: C187 and N40 do not
                                     ' match, and C160 stays hidden.
                                     f.Controls.Find("txt006XSP110F010", True)(0).Text = "C16"
                                     DirectCast(f, XSP110F010).SearchProc()
                                     shownC16 = LookupOwner.Column(f, "dgv012XSP110F010", "ICD10_CD")
                                     ' With one row left, SelectProc returns it and reports True.
                                     Assert.True(DirectCast(f, XSP110F010).SelectProc())
                                 End Sub)
        Assert.Equal({"C169", "C187", "N40"}, shownAll)
        Assert.Equal({"C169"}, shownC16)
        Assert.Equal(frmBase.Enum_FormReturn.eOK, r.Key)
        Assert.Equal("cmb013MEN040F010", r.Value.Key)
        Dim al = DirectCast(r.Value.Value, ArrayList)
        Assert.Equal(CInt(clsConst.Enum_OverWrite.Complementary), al(0))
        Dim rec = DirectCast(al(1), datMTM_DISEASE_OneRec)
        ' The text columns are copied from the master row unchanged, and MNG_NO comes back as the
        ' integer 1.
        Assert.Equal({"C169", "A", "胃癌", "02"}, {rec.ICD10_CD, rec.MNG_DIV, rec.DISEASE_NM, rec.L_GRP_CD})
        Assert.Equal(1, rec.MNG_NO)
    End Sub

    <Fact>
    Public Sub 複数選択は選んだ病名を一覧の順にすべて返し_選ばずに閉じれば取消()
        ResetMaster()
        Dim r = LookupOwner.Open(New XSP110F010("btn008MEN000F010", "1"),
                                 Sub(f)
                                     Dim dgv = DirectCast(f.Controls.Find("dgv012XSP110F010", True)(0), DataGridView)
                                     ' Row 2 is selected before row 0, yet the result follows grid
                                     ' order (C169, N40). It comes after a Nothing in element 0,
                                     ' the slot where the single mode puts the overwrite method.
                                     dgv.Rows(2).Selected = True
                                     dgv.Rows(0).Selected = True
                                     Assert.True(DirectCast(f, XSP110F010).F7KeyProc())
                                 End Sub)
        Assert.Equal(frmBase.Enum_FormReturn.eOK, r.Key)
        Dim al = DirectCast(r.Value.Value, ArrayList)
        Assert.Equal(3, al.Count)
        Assert.Null(al(0))
        Assert.Equal({"C169", "N40"}, al.GetRange(1, 2).Cast(Of datMTM_DISEASE_OneRec)().Select(Function(x) x.ICD10_CD).ToArray())

        ' Closing with F12 without choosing gives eCancel and a null value, but still under the
        ' caller's key.
        Dim c = LookupOwner.Open(New XSP110F010("btn008MEN000F010", "1"), Sub(f) DirectCast(f, XSP110F010).F12KeyProc())
        Assert.Equal(frmBase.Enum_FormReturn.eCancel, c.Key)
        Assert.Equal("btn008MEN000F010", c.Value.Key)
        Assert.Null(c.Value.Value)
    End Sub

End Class
