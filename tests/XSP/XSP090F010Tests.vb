' XSP090F010 (住所検索): 呼出元の郵便番号で検索し、選んだ住所と上書きの指定を呼出元のコントロール名で返す
' LookupOwner: 検索・登録の子画面を開いて操作し、呼出元の rcvData が受け取ったものを返す (XSP090/100/140/200/220F010、XMS130F010 のテスト)
Imports System.Windows.Forms
Imports XCM
Imports XSP

Friend Class LookupOwner
    Inherits frmBase
    Public Received As New List(Of KeyValuePair(Of frmBase.Enum_FormReturn, DictionaryEntry))
    Public Overrides Sub rcvData(ByVal ret As Enum_FormReturn, ByVal de As DictionaryEntry)
        Received.Add(New KeyValuePair(Of Enum_FormReturn, DictionaryEntry)(ret, de))
    End Sub

    ''' <summary>呼出元から子画面を開き、操作して閉じる。呼出元の受け取った (戻り値, キーと値) を返す</summary>
    Public Shared Function Run(create As Func(Of frmBase), act As Action(Of frmBase), Optional setup As Action(Of LookupOwner) = Nothing) As List(Of KeyValuePair(Of frmBase.Enum_FormReturn, DictionaryEntry))
        Dim got As List(Of KeyValuePair(Of frmBase.Enum_FormReturn, DictionaryEntry)) = Nothing
        Ui.Run(Sub()
                   Dim own As New LookupOwner()
                   If setup IsNot Nothing Then setup(own)
                   own.Show()
                   Dim child = create()
                   own.nextForm(child)
                   act(child)
                   Dialogs.Pump()
                   If Not child.IsDisposed Then child.Close()
                   Dialogs.Pump()
                   got = own.Received
                   own.Close()
               End Sub)
        Return got
    End Function

    ''' <summary>画面のコントロール</summary>
    Public Shared Function Ctl(Of T As Control)(frm As Form, name As String) As T
        Return DirectCast(frm.Controls.Find(name, True)(0), T)
    End Function
End Class

Public Class XSP090F010Tests

    <Fact>
    Public Sub 呼出元の郵便番号で検索し_選んだ住所と上書きの指定を返す()
        TestDb.Reset("INSERT INTO MTM_AREA (AREA_CD, AREA_NM) VALUES ('01', '東京')",
                     "INSERT INTO MTM_ADDRESS (ZIP_CD, AREA_CD, PREFECTURE_NM, MUNICIPALITY_NM, DISTRICT_NM) VALUES ('100', '01', '東京都', '千代田区', '丸の内'), ('101', '01', '東京都', '千代田区', '神田')")
        Dim rows As Integer
        Dim got = LookupOwner.Run(Function() New XSP090F010("msk003MEN030F010"),
                                  Sub(frm)
                                      rows = LookupOwner.Ctl(Of DataGridView)(frm, "dgv008XSP090F010").Rows.Count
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
