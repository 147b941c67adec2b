' XSP100F010 (医療機関検索): コードと名称で検索し、選んだ医療機関コードを呼出元のコンボボックス名で返す
Imports System.Windows.Forms
Imports XCM
Imports XSP

Public Class XSP100F010Tests

    <Fact>
    Public Sub コードと名称で検索し_選んだ医療機関コードを返す()
        TestDb.Reset("INSERT INTO MTM_MED_AGENCY (MED_AGENCY_CD, MED_AGENCY_NM) VALUES ('0001', '中央病院'), ('0002', '北クリニック'), ('1001', '中央医院')")
        Dim codes As New List(Of String)
        ' The code is left empty and the name filter is 中央. 北クリニック drops out, and 0001 and 1001
        ' are listed in that order.
        Dim got = LookupOwner.Run(Function() New XSP100F010("cmb145MEN030F010", "", "中央"),
                                  Sub(frm)
                                      Dim dgv = LookupOwner.Ctl(Of DataGridView)(frm, "dgv008XSP100F010")
                                      codes.AddRange(dgv.Rows.Cast(Of DataGridViewRow).Select(Function(x) CStr(x.Cells(0).Value)))
                                      ' Moving the current cell picks the second row. F7 returns
                                      ' its code as a plain string, not a list, under the caller's
                                      ' combo name.
                                      dgv.CurrentCell = dgv.Rows(1).Cells(0)
                                      frm.F7KeyProc()
                                  End Sub)
        Assert.Equal({"0001", "1001"}, codes)
        Dim r = Assert.Single(got)
        Assert.Equal(frmBase.Enum_FormReturn.eOK, r.Key)
        Assert.Equal("cmb145MEN030F010", r.Value.Key)
        Assert.Equal("1001", r.Value.Value)
    End Sub

End Class
