' XSP190F010 (修飾語マスタ): 選んだ修飾語が一覧の順に返り、最近使った修飾語 (呼出元の修飾語ボタン) の先頭に入る
Imports System.Windows.Forms
Imports XCM
Imports XSP

Public Class XSP190F010Tests

    <Fact>
    Public Sub 選んだ修飾語を一覧の順に返し_最近使った修飾語の先頭に入れる()
        ' Two earlier modifiers are stored for admin in slots 1 and 2, each with its connection
        ' position; the new picks must push them down to slots 3 and 4.
        TestDb.Reset("INSERT INTO MTM_DISEASE_MDFR (CONNECT_POSITION_DIV, MDFR_NM) VALUES ('0', '左'), ('0', '右'), ('1', '疑い'), ('1', '術後')",
                     "INSERT INTO XTI_LASTVALUE (USER_ID, FORM_ID, OBJECT_NM, LASTVALUE) VALUES " &
                     "('admin', 'XSP190F010', 'MDFR1_BTN', '疑い'), ('admin', 'XSP190F010', 'MDFR1_CONPOSIDIV', '1'), " &
                     "('admin', 'XSP190F010', 'MDFR2_BTN', '右'), ('admin', 'XSP190F010', 'MDFR2_CONPOSIDIV', '0')")
        Dim r = LookupOwner.Open(New XSP190F010("XSP190F010"),
                                 Sub(f)
                                     Dim dgv = DirectCast(f.Controls.Find("dgv008XSP190F010", True)(0), DataGridView)
                                     dgv.ClearSelection()
                                     For Each row As DataGridViewRow In dgv.Rows
                                         Dim nm = Convert.ToString(DirectCast(row.DataBoundItem, DataRowView)("MDFR_NM"))
                                         ' Rows are picked by their bound MDFR_NM, not by index,
                                         ' so the choice does not depend on row position.
                                         row.Selected = (nm = "術後" OrElse nm = "左")
                                     Next
                                     Assert.True(DirectCast(f, XSP190F010).SelectProc())
                                 End Sub)
        Assert.Equal(frmBase.Enum_FormReturn.eOK, r.Key)
        Assert.Equal("XSP190F010", r.Value.Key)
        Dim recs = DirectCast(r.Value.Value, ArrayList).Cast(Of datMTM_DISEASE_MDFR_OneRecAdd)().ToArray()
        ' Results follow grid order, 左 before 術後, each with its own CONNECT_POSITION_DIV.
        Assert.Equal({"左:0", "術後:1"}, recs.Select(Function(x) x.MDFR_NM & ":" & x.CONNECT_POSITION_DIV).ToArray())

        '呼出元 (MEN040F010) が修飾語ボタンに読む前回値
        Dim last As New Dictionary(Of String, String)
        Ui.Run(Sub()
                   Using own As New LookupOwner()
                       ' Reads the stored values back through a fresh LookupOwner on the UI
                       ' thread; a repeated OBJECT_NM would overwrite the earlier entry in the
                       ' dictionary.
                       For Each v As datXTI_LASTVALUE In New clsXTI_LASTVALUE(own).getLastValueMdfr(clsConst.CST_XSP190F010_ID)
                           ' Convert.ToString turns a null LASTVALUE into an empty string, which
                           ' is what the empty fifth slot is compared with.
                           last(v.OBJECT_NM) = Convert.ToString(v.LASTVALUE)
                       Next
                   End Using
               End Sub)
        ' The new picks 左 and 術後 take slots 1 and 2, the old 疑い and 右 move to 3 and 4, and slot 5
        ' stays empty; position codes move with their names.
        Assert.Equal({"左", "術後", "疑い", "右", ""}, {last("MDFR1_BTN"), last("MDFR2_BTN"), last("MDFR3_BTN"), last("MDFR4_BTN"), last("MDFR5_BTN")})
        Assert.Equal({"0", "1", "1", "0"}, {last("MDFR1_CONPOSIDIV"), last("MDFR2_CONPOSIDIV"), last("MDFR3_CONPOSIDIV"), last("MDFR4_CONPOSIDIV")})
    End Sub

End Class
