' XSP200F010 (クリニカルパス検索): マスタよりは選んだパスを一覧の順に、１件選択はパスコードを返す
Imports System.Windows.Forms
Imports XCM
Imports XSP

Public Class XSP200F010Tests

    <Fact>
    Public Sub マスタよりは選んだパスを一覧の順に返し_１件選択はパスコードを返す()
        TestDb.Reset("INSERT INTO MTM_PATH (PATH_CD, PATH_NM, REMARKS) VALUES ('P01', '胆嚢摘出', NULL), ('P02', '白内障', NULL), ('P10', '大腸ポリープ', '日帰り')")
        Dim got = LookupOwner.Run(Function() New XSP200F010("PATHCODE_ARY"),
                                  Sub(frm)
                                      Dim dgv = LookupOwner.Ctl(Of DataGridView)(frm, "dgv008XSP200F010")
                                      dgv.ClearSelection()
                                      ' Row 2 is selected before row 0; the returned datMtmPath
                                      ' list is still in grid order, P01 then P10.
                                      dgv.Rows(2).Selected = True
                                      dgv.Rows(0).Selected = True
                                      frm.F7KeyProc()
                                  End Sub)
        Dim r = Assert.Single(got)
        Assert.Equal(frmBase.Enum_FormReturn.eOK, r.Key)
        Assert.Equal("PATHCODE_ARY", r.Value.Key)
        Assert.Equal({"P01", "P10"}, DirectCast(r.Value.Value, ArrayList).Cast(Of datMtmPath).Select(Function(x) x.PATH_CD))

        ' P1 matches only P10 of P01, P02 and P10. F7 with no explicit selection returns that code
        ' as a plain string rather than a list.
        got = LookupOwner.Run(Function() New XSP200F010("PATHCODE_ONE", "P1"), Sub(frm) frm.F7KeyProc())
        r = Assert.Single(got)
        Assert.Equal(frmBase.Enum_FormReturn.eOK, r.Key)
        Assert.Equal("PATHCODE_ONE", r.Value.Key)
        Assert.Equal("P10", r.Value.Value)
    End Sub

End Class
