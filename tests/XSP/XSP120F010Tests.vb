' XSP120F010 (ICD-O 形態マスタ検索): 英語名でも絞れ、選んだ形態が呼出元の読む要素 0 のレコードで返る
Imports XCM
Imports XSP

Public Class XSP120F010Tests

    <Fact>
    Public Sub 英語名で絞った形態をレコードで返す()
        TestDb.Reset("INSERT INTO MTM_DISEASE_FORM (MNG_DIV, MNG_NO, FORM_CD, FORM6_CD, FORM_NM, FORM_ENGLISHNM) VALUES " &
                     "('A', 1, '8140/3', '814030', '腺癌', 'Adenocarcinoma, NOS'), ('A', 2, '8070/3', '807030', '扁平上皮癌', 'Squamous cell carcinoma, NOS')")
        Dim shown As String() = Nothing
        ' The filter 'squamous' is lower case yet matches 'Squamous cell carcinoma, NOS', so the
        ' English-name comparison ignores case; the adenocarcinoma row drops out.
        Dim r = LookupOwner.Open(New XSP120F010("XSP120F010", "squamous"),
                                 Sub(f)
                                     shown = LookupOwner.Column(f, "dgv008XSP120F010", "FORM_CD")
                                     ' With one row shown, SelectProc returns True, and the record
                                     ' sits at element 0 of the list under the key given to the
                                     ' constructor.
                                     Assert.True(DirectCast(f, XSP120F010).SelectProc())
                                 End Sub)
        Assert.Equal({"8070/3"}, shown)
        Assert.Equal(frmBase.Enum_FormReturn.eOK, r.Key)
        Assert.Equal("XSP120F010", r.Value.Key)
        Dim rec = DirectCast(DirectCast(r.Value.Value, ArrayList)(0), datMTM_DISEASE_FORM_OneRecAdd)
        Assert.Equal({"8070/3", "807030", "扁平上皮癌", "Squamous cell carcinoma, NOS", "A"}, {rec.FORM_CD, rec.FORM6_CD, rec.FORM_NM, rec.FORM_ENGLISHNM, rec.MNG_DIV})
        Assert.Equal(2, rec.MNG_NO)
    End Sub

End Class
