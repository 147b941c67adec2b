' XSP090F010 (住所検索): 呼出元の郵便番号で検索し、選んだ住所と上書きの指定を呼出元のコントロール名で返す
Imports System.Windows.Forms
Imports XCM
Imports XSP

Public Class XSP090F010Tests

    <Fact>
    Public Sub 呼出元の郵便番号で検索し_選んだ住所と上書きの指定を返す()
        TestDb.Reset("INSERT INTO MTM_AREA (AREA_CD, AREA_NM) VALUES ('01', '東京')",
                     "INSERT INTO MTM_ADDRESS (ZIP_CD, AREA_CD, PREFECTURE_NM, MUNICIPALITY_NM, DISTRICT_NM) VALUES ('100', '01', '東京都', '千代田区', '丸の内'), ('101', '01', '東京都', '千代田区', '神田')")
        Dim rows As Integer
        ' The form is given the owner control's name; it searches with that control's text and
        ' returns its result under the same name.
        Dim got = LookupOwner.Run(Function() New XSP090F010("msk003MEN030F010"),
                                  Sub(frm)
                                      rows = LookupOwner.Ctl(Of DataGridView)(frm, "dgv008XSP090F010").Rows.Count
                                      ' Clearing the checkbox makes element 0 of the returned list
                                      ' 0; element 1 is the chosen address record.
                                      LookupOwner.Ctl(Of CheckBox)(frm, "chk009XSP090F010").Checked = False
                                      frm.F7KeyProc()
                                  End Sub,
                                  Sub(own) own.Controls.Add(New TextBox With {.Name = "msk003MEN030F010", .Text = "100"}))
        Assert.Equal(1, rows)
        Dim r = Assert.Single(got)
        Assert.Equal(frmBase.Enum_FormReturn.eOK, r.Key)
        Assert.Equal("msk003MEN030F010", r.Value.Key)
        Dim al = DirectCast(r.Value.Value, ArrayList)
        Assert.Equal(0, al(0))
        Assert.Equal("丸の内", DirectCast(al(1), datMTM_ADDRESS_OneRec).DISTRICT_NM)
    End Sub

End Class
