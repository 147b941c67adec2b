' XMS130F010 (医療機関マスタ登録): 新しいコードは登録し、同じコードは確認して名称を置き換え、呼出元へ eOK を返す
Imports System.Windows.Forms
Imports XCM
Imports XMS

Public Class XMS130F010Tests

    <Fact>
    Public Sub 新しいコードは登録し_同じコードは確認して名称を置き換える()
        TestDb.Reset("INSERT INTO MTM_MED_AGENCY (MED_AGENCY_CD, MED_AGENCY_NM) VALUES ('0001', '旧名病院')")
        ' LookupOwner.Run builds the screen, runs the action, and returns what reached the owner:
        ' the return code paired with a screen-name/value entry. 0002 is new, so F7 registers it
        ' without asking.
        Dim got = LookupOwner.Run(Function() New XMS130F010("0002", "新病院"), Sub(frm) frm.F7KeyProc())
        Dim r = Assert.Single(got)
        Assert.Equal(frmBase.Enum_FormReturn.eOK, r.Key)
        Assert.Equal("XMS130F010", r.Value.Key)
        Assert.Equal("新病院", TestDb.Scalar("SELECT MED_AGENCY_NM FROM MTM_MED_AGENCY WHERE MED_AGENCY_CD = '0002'"))

        Dim shown As String = Nothing
        ' 0001 already exists, so F7 asks Q0016 first. Answering Yes replaces the name, and the
        ' count check shows no second row.
        got = LookupOwner.Run(Function() New XMS130F010("0001", "新名病院"),
                              Sub(frm)
                                  Dim msg = Dialogs.Answer(DialogResult.Yes)
                                  frm.F7KeyProc()
                                  shown = msg()
                              End Sub)
        Assert.Contains("[Q0016]", shown)
        Assert.Equal(frmBase.Enum_FormReturn.eOK, Assert.Single(got).Key)
        Assert.Equal(1L, Convert.ToInt64(TestDb.Scalar("SELECT COUNT(*) FROM MTM_MED_AGENCY WHERE MED_AGENCY_CD = '0001'")))
        Assert.Equal("新名病院", TestDb.Scalar("SELECT MED_AGENCY_NM FROM MTM_MED_AGENCY WHERE MED_AGENCY_CD = '0001'"))
    End Sub

End Class
