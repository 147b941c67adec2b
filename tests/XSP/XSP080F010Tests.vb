' XSP080F010 (管理状況): 貸出物コードにあたる列を、貸出物の単位のキー (科歴・入院・患者) で表示し、登録する
' 管理状況・保管場所のセルは名称で表示・選択し、コードで登録する
Imports System.Windows.Forms
Imports XCM
Imports XSP

Public Class XSP080F010Tests

    <Fact>
    Public Sub 貸出物コードの列を単位のキーで表示し_登録する()
        ' 貸出物 1・2 は入院単位、3 を 5 (その他３) にした診療科単位 (名称の無い 4 は出さない)
        TestDb.Reset("DELETE FROM MTM_LENDITEM WHERE LENDITEM_CD = '5'", "UPDATE MTM_LENDITEM SET LENDITEM_CD = '5' WHERE LENDITEM_CD = '3'",
                     "INSERT INTO MTI_LENDITM (PATIENT_NO, HSP_HISTORY_NO, CH_NO, RECORD_MNGSTATUS_CD, RECORD_COUNT, OTHER3_COUNT) VALUES " &
                     "('0000000001', 1, 0, '02', 3, NULL), ('0000000001', 1, 2, NULL, NULL, 4)")
        ' Items 1 and 2 read the admission key (P, 1, 0). The renamed item 5 keeps item 3's unit
        ' and reads OTHER3_COUNT from the department key (P, 1, 2).
        Dim shown As New List(Of String)
        ' Opens the form for patient P, history 1, department 2; got holds what the form sent back
        ' to its owner.
        Dim got = LookupOwner.Run(Function() New XSP080F010(XSP080F010.Enum_UpdateMode.uMODE_UPD, XSP080F010.Enum_ExecMode.Mode_Entry, "0000000001", 1, 2),
                                  Sub(f)
                                      Dim dgv = LookupOwner.Ctl(Of DataGridView)(f, "dgv005XSP080F010")
                                      For Each r As DataGridViewRow In dgv.Rows
                                          shown.Add(String.Join("|", r.Cells.Cast(Of DataGridViewCell).Select(Function(c) Convert.ToString(c.Value))))
                                      Next
                                      ' Column 4 holds the count and column 1 the status name. The
                                      ' summary row is admission unit, so F7 writes 7 and the code
                                      ' '03' behind 受領済 into (P, 1, 0).
                                      dgv.Rows(1).Cells(4).Value = "7"
                                      dgv.Rows(1).Cells(1).Value = "受領済"
                                      f.F7KeyProc()
                                  End Sub)
        ' Cells are joined as name|status|…|count. 未受領 is the name for '02', and 3 and 4 come from
        ' RECORD_COUNT and OTHER3_COUNT.
        Assert.Equal({"診療記録|未受領|||3", "サマリー||||", "科独自||||4"}, shown)
        Assert.Equal(frmBase.Enum_FormReturn.eOK, Assert.Single(got).Key)
        Assert.Equal(7, Convert.ToInt32(TestDb.Scalar("SELECT SUMMARY_COUNT FROM MTI_LENDITM WHERE PATIENT_NO = '0000000001' AND HSP_HISTORY_NO = 1 AND CH_NO = 0")))
        Assert.Equal("03", TestDb.Scalar("SELECT SUMMARY_MNGSTATUS_CD FROM MTI_LENDITM WHERE PATIENT_NO = '0000000001' AND HSP_HISTORY_NO = 1 AND CH_NO = 0"))
    End Sub

End Class
