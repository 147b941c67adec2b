' XSP170F010 (患者番号入力): 未入力・存在しない番号は断られ、存在する番号は呼出元の rcvData へ渡る
Imports System.Windows.Forms
Imports XCM
Imports XSP

Public Class XSP170F010Tests

    ''' <summary>
    ''' 画面を開いて患者番号などを入れ、実行 (F7) する。表示されたメッセージボックスは閉じて、その「タイトル|本文」を返す
    ''' </summary>
    Private Shared Function Execute(patientNo As String, hsp As String, ch As String, chOnly As Boolean,
                                    ByRef accepted As Boolean, ByRef received As List(Of KeyValuePair(Of frmBase.Enum_FormReturn, DictionaryEntry)),
                                    ByRef stillOpen As Boolean) As String
        Dim shown As String = Nothing
        Dim ok As Boolean, open As Boolean
        received = LookupOwner.Run(Function() New XSP170F010(XSP170F010.Enum_ExeMode.eEntryEntry, Nothing),
                                   Sub(frm)
                                       frm.Controls.Find("txt004XSP170F010", True)(0).Text = patientNo
                                       frm.Controls.Find("num006XSP170F010", True)(0).Text = hsp
                                       frm.Controls.Find("num008XSP170F010", True)(0).Text = ch
                                       LookupOwner.Ctl(Of RadioButton)(frm, "rdo011XSP170F010").Checked = chOnly
                                       Dim msg = Dialogs.Answer(DialogResult.OK)
                                       ok = DirectCast(frm, XSP170F010).ExecProc()
                                       shown = msg()
                                       Dialogs.Pump()
                                       open = Not frm.IsDisposed AndAlso frm.Visible
                                   End Sub)
        accepted = ok : stillOpen = open
        Return shown
    End Function

    <Theory>
    <InlineData("", "[E0001]")>
    <InlineData("9999999999", "[E0004]")>
    Public Sub 未入力と存在しない患者番号はメッセージを出して受け付けない(patientNo As String, msg As String)
        TestDb.Reset("INSERT INTO XTI_BASICINFO (PATIENT_NO, PATIENT_NM, GENDER_CD) VALUES ('0000000001', '患者一', '2')")
        Dim accepted As Boolean, received As List(Of KeyValuePair(Of frmBase.Enum_FormReturn, DictionaryEntry)) = Nothing, stillOpen As Boolean
        Dim shown = Execute(patientNo, "", "", False, accepted, received, stillOpen)
        Assert.False(accepted)
        Assert.True(stillOpen)
        Assert.Contains(msg, shown)
        '閉じたときは取消だけが返る
        Assert.All(received, Sub(r) Assert.Equal(frmBase.Enum_FormReturn.eCancel, r.Key))
    End Sub

    <Fact>
    Public Sub 存在する患者番号は基本情報_番号_表示モードを呼出元へ返す()
        TestDb.Reset("INSERT INTO XTI_BASICINFO (PATIENT_NO, PATIENT_NM, GENDER_CD) VALUES ('0000000001', '患者一', '2')")
        Dim accepted As Boolean, received As List(Of KeyValuePair(Of frmBase.Enum_FormReturn, DictionaryEntry)) = Nothing, stillOpen As Boolean
        Dim shown = Execute(" 0000000001 ", "2", "1", True, accepted, received, stillOpen)
        Assert.True(accepted)
        Assert.False(stillOpen)
        Assert.Null(shown)
        Dim r = Assert.Single(received)
        Assert.Equal(frmBase.Enum_FormReturn.eOK, r.Key)
        Assert.Equal("XSP170F010", r.Value.Key)
        Dim al = DirectCast(r.Value.Value, ArrayList)
        Assert.Equal("患者一", DirectCast(al(0), datXTI_BASICINFO_PLUS_OneRec).PATIENT_NM)
        Assert.Equal(2, al(1))
        Assert.Equal(1, al(2))
        Assert.Equal(clsConst.Enum_XSP170F010_SetUpMode.eChOnly, al(3))
    End Sub

End Class
