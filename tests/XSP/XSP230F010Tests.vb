' XSP230F010 (ICD9病名マスタ検索): 検索文字で絞った病名を選ぶと、呼出元が読む形 ("病名に設定するか", 病名レコード) で返る
Imports System.Windows.Forms
Imports XCM
Imports XSP

Public Class XSP230F010Tests

    <Fact>
    Public Sub コードか病名で絞った病名を病名に設定するかと共に返す()
        TestDb.Reset("INSERT INTO MTM_DISEASE9 (DISEASE_CD, DISEASE_NM, GRP_CD1, GRP_CD2) VALUES " &
                     "('4019', '本態性高血圧症', '7', '40'), ('410', '急性心筋梗塞', '7', '41'), ('5409', '急性虫垂炎', '9', '54')")
        ' The grid is read inside the callback, while the form is still open, and the array is
        ' checked only after Open returns.
        Dim shown As String() = Nothing
        Dim r = LookupOwner.Open(New XSP230F010("XSP230F010", "急性"),
                                 Sub(f)
                                     ' The column is read before any selection is made. The search
                                     ' text 急性 occurs in the names for 410 and 5409 but not in the
                                     ' name for 4019, so only those two rows are listed.
                                     shown = LookupOwner.Column(f, "dgv009XSP230F010", "DISEASE_CD")
                                     ' Rows(1) is the second filtered row, 5409, and it is the
                                     ' record expected in the returned value.
                                     DirectCast(f.Controls.Find("dgv009XSP230F010", True)(0), DataGridView).CurrentCell =
                                         DirectCast(f.Controls.Find("dgv009XSP230F010", True)(0), DataGridView).Rows(1).Cells(0)
                                     ' With the box unchecked, the first element of the returned
                                     ' list is "0".
                                     DirectCast(f.Controls.Find("chk008XSP230F010", True)(0), CheckBox).Checked = False
                                     Assert.True(DirectCast(f, XSP230F010).SelectProc())
                                 End Sub)
        Assert.Equal({"410", "5409"}, shown)
        Assert.Equal(frmBase.Enum_FormReturn.eOK, r.Key)
        Assert.Equal("XSP230F010", r.Value.Key)
        ' The value is an ArrayList holding the flag and then the selected record, in that order.
        Dim al = DirectCast(r.Value.Value, ArrayList)
        Assert.Equal("0", al(0))
        Dim rec = DirectCast(al(1), datMTM_DISEASE9_OneRec)
        Assert.Equal({"5409", "急性虫垂炎", "9", "54"}, {rec.DISEASE_CD, rec.DISEASE_NM, rec.GRP_CD1, rec.GRP_CD2})
    End Sub

End Class
