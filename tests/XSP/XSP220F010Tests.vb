' XSP220F010 (バリアンス理由検索): 選んだ理由コードを呼出元の指定したキーで返す
Imports System.Windows.Forms
Imports XCM
Imports XSP

''' <summary>
''' The form is built with caller key VARIANCE2 and code R2, then the F7 handler runs; the single
''' collected return must pair eOK with that key and R2.
''' </summary>
Public Class XSP220F010Tests

    <Fact>
    Public Sub 選んだバリアンス理由のコードを返す()
        TestDb.Reset("INSERT INTO MTM_VARIANCE_REASON (REASON_CD, REASON_NM) VALUES ('R1', '入院延長'), ('R2', '合併症')")
        Dim got = LookupOwner.Run(Function() New XSP220F010("VARIANCE2", "R2"), Sub(frm) frm.F7KeyProc())
        Dim r = Assert.Single(got)
        Assert.Equal(frmBase.Enum_FormReturn.eOK, r.Key)
        Assert.Equal("VARIANCE2", r.Value.Key)
        Assert.Equal("R2", r.Value.Value)
    End Sub

End Class
