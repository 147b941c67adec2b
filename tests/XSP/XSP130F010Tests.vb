' XSP130F010 (外因分類マスタ検索): コードの前方一致で絞り、選んだ外因分類が呼出元の読む要素 0 のレコードで返る
Imports XCM
Imports XSP

Public Class XSP130F010Tests

    <Fact>
    Public Sub コードで絞った外因分類をレコードで返す()
        ' X01 has a null four-digit code, but the W condition filters it out anyway.
        TestDb.Reset("INSERT INTO MTM_CAUSE_GRP (CAUSE_GRP_CD, CAUSE_GRP_NM, CAUSE_4GRP_PTN, CAUSE_L_GRP_CD, DEATH_GRP_CD, EXOGENOUS_4DIGS_CD) VALUES " &
                     "('V01', '歩行者の交通事故', '1', '20', '20100', 'V010'), ('W01', '転倒', '2', '20', '20200', 'W010'), ('X01', '火災', '3', '20', '20300', NULL)")
        Dim shown As String() = Nothing
        ' The condition W leaves W01 alone in the grid. SelectProc returns it as element 0 with
        ' all six columns copied, including EXOGENOUS_4DIGS_CD.
        Dim r = LookupOwner.Open(New XSP130F010("XSP130F010", "W"),
                                 Sub(f)
                                     shown = LookupOwner.Column(f, "dgv008XSP130F010", "CAUSE_GRP_CD")
                                     Assert.True(DirectCast(f, XSP130F010).SelectProc())
                                 End Sub)
        Assert.Equal({"W01"}, shown)
        Assert.Equal(frmBase.Enum_FormReturn.eOK, r.Key)
        Assert.Equal("XSP130F010", r.Value.Key)
        Dim rec = DirectCast(DirectCast(r.Value.Value, ArrayList)(0), datMTM_CAUSE_GRP_OneRecAdd)
        Assert.Equal({"W01", "転倒", "2", "20", "20200", "W010"},
                     {rec.CAUSE_GRP_CD, rec.CAUSE_GRP_NM, rec.CAUSE_4GRP_PTN, rec.CAUSE_L_GRP_CD, rec.DEATH_GRP_CD, rec.EXOGENOUS_4DIGS_CD})
    End Sub

End Class
