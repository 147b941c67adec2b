' 帳票 (MRP040R020/R110, MRP050R020/R110, BCP010R010) と EXCEL 出力 (MRP050E010):
' 端末の帳票ワークに書かれる行、Access・Excel の代役が受け取るもの
Imports System.IO
Imports System.Windows.Forms
Imports XCM

Public Class clsMRPCOMMONTests

    ''' <summary>
    ''' Patient number for every report here; it matches the first XTI_BASICINFO row, and the second
    ''' patient's rows must never reach the work tables.
    ''' </summary>
    Private Const P As String = "0000000001"

    ''' <summary>患者 P の入退院 1 (科歴 1, 2)・入退院 2 (科歴 1) と、別の患者の入退院</summary>
    Private Shared Sub ResetPatient()
        ' Admission 1 of P is closed after 10 days and has two ward histories (001 then 002).
        ' Admission 2 is still open and has one ward history.
        TestDb.Reset(
            "INSERT INTO XTI_BASICINFO (PATIENT_NO, PATIENT_NM, PATIENT_KNM, GENDER_CD) VALUES ('0000000001', '患者一', 'ｶﾝｼﾞｬｲﾁ', '2'), ('0000000002', '患者二', 'ｶﾝｼﾞｬﾆ', '1')",
            "INSERT INTO MTI_HSP (PATIENT_NO, HSP_HISTORY_NO, BYOREKI_NO, DEPT_CD, HSP_DT, OUT_HSP_DT, HSP_DAYS) VALUES " &
            "('0000000001', 1, 'B01', '001', '2020-01-10', '2020-01-20', 10), ('0000000001', 2, 'B02', '002', '2021-03-01', NULL, NULL), " &
            "('0000000002', 1, 'B09', '001', '2020-05-01', NULL, NULL)",
            "INSERT INTO MTI_CH (PATIENT_NO, HSP_HISTORY_NO, CH_NO, BYOREKI_NO, DEPT_CD, START_DT, END_DT) VALUES " &
            "('0000000001', 1, 1, 'B01', '001', '2020-01-10', '2020-01-15'), ('0000000001', 1, 2, 'B01', '002', '2020-01-15', '2020-01-20'), " &
            "('0000000001', 2, 1, 'B02', '002', '2021-03-01', NULL), ('0000000002', 1, 1, 'B09', '001', '2020-05-01', NULL)")
    End Sub

    ''' <summary>帳票を呼出元画面 MEN010F010 から動かし、Access の代役の記録を返す</summary>
    Private Shared Function RunReport(make As Func(Of Form, Object), ByRef result As Boolean, Optional ByRef shown As String = Nothing) As String()
        ' The log is deleted first so that lines from an earlier test are not counted. If the run
        ' writes no log, an empty array comes back.
        Dim logPath = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "AccessStandIn.log")
        File.Delete(logPath)
        Dim ret As Boolean, msg As String = Nothing
        Ui.Run(Sub()
                   ' The caller is named MEN010F010 because print settings are keyed by that
                   ' PG_ID, as the BCP010R010 test reads.
                   Using frm As New frmBase With {.Name = "MEN010F010"}
                       Dim rpt = make(frm)
                       ' The answer is set up before exeReport so any message box gets OK. got()
                       ' then returns the text that box showed.
                       Dim got = Dialogs.Answer(DialogResult.OK)
                       ' make returns Object, so exeReport is bound late by name.
                       ret = CallByName(rpt, "exeReport", CallType.Method)
                       msg = got()
                       DirectCast(rpt, IDisposable).Dispose()
                   End Using
               End Sub)
        ' VB forbids using ByRef parameters inside a lambda, so the values pass through locals and
        ' are copied out here.
        result = ret : shown = msg
        If Not File.Exists(logPath) Then Return New String() {}
        ' Everything up to and including the first tab is dropped. For example,
        ' "a<TAB>OpenReport<TAB>rpt..." becomes "OpenReport<TAB>rpt...". A line with no tab is
        ' kept whole because IndexOf returns -1.
        Return File.ReadAllLines(logPath).Select(Function(l) l.Substring(l.IndexOf(vbTab) + 1)).ToArray()
    End Function

    ''' <summary>この端末の帳票ワークの行 (並びはキー順)</summary>
    Private Shared Function Work(table As String, cols As String, order As String) As String()
        ' Only rows for this host are returned. Each row becomes a comma-joined string, and DBNull
        ' converts to an empty string.
        Return TestDb.Query("SELECT " & cols & " FROM " & table & " WHERE HOST_NM = @p0 ORDER BY " & order, clsConst.CST_HOST_NM).
            Rows.Cast(Of DataRow).Select(Function(r) String.Join(",", r.ItemArray.Select(Function(v) Convert.ToString(v)))).ToArray()
    End Function

    Private Shared Function Header() As String
        Dim r = TestDb.Query("SELECT PRT_ID, TITLE_NM, STR1, STR2, STR3, STR4 FROM XTW_HEADER_WORK WHERE HOST_NM = @p0", clsConst.CST_HOST_NM).Rows
        ' Exactly one header row per host is expected. The empty trailing fields in the expected
        ' strings come from NULL columns.
        Assert.Equal(1, r.Count)
        Return String.Join(",", r(0).ItemArray.Select(Function(v) Convert.ToString(v)))
    End Function

    <Fact>
    Public Sub MRP040R020_患者の全入退院をワークに書き_プレビューする()
        ResetPatient()
        Dim ok As Boolean
        ' With the print flag False, OpenReport is logged with 2 after the report name. The
        ' MRP050R020 test passes True and gets 0.
        Dim rec = RunReport(Function(f) New MRP.MRP040R020(f, False, "入退院情報一覧表", False, P, 0), ok)
        Assert.True(ok)
        ' Both admissions of P are written in history order, with DEPT_CD 001 and 002 appearing as
        ' 内科 and 外科.
        Assert.Equal({"0000000001,1,B01,内科", "0000000001,2,B02,外科"}, Work("MTW_HSP_LIST", "PATIENT_NO, HSP_HISTORY_NO, BYOREKI_NO, DEPT_NM", "HSP_HISTORY_NO"))
        Assert.Equal("MRP040R020,入退院情報一覧表,0000000001,＊＊　＊＊＊,,", Header())
        Assert.Contains(rec, Function(l) l.StartsWith("OpenReport") AndAlso l.Contains(vbTab & "rptMRP040R020" & vbTab & "2"))
    End Sub

    <Fact>
    Public Sub MRP040R110_一つの入退院とその科歴をワークに書く()
        ResetPatient()
        Dim ok As Boolean
        ' The last argument 1 limits output to admission 1, so only its stay row and its two ward
        ' histories are written.
        RunReport(Function(f) New MRP.MRP040R110(f, False, Nothing, True, P, 1), ok)
        Assert.True(ok)
        Assert.Equal({"1,B01"}, Work("MTW_HSP_LIST", "HSP_HISTORY_NO, BYOREKI_NO", "HSP_HISTORY_NO"))
        Assert.Equal({"1,1", "1,2"}, Work("MTW_CH_LIST", "HSP_HISTORY_NO, CH_NO", "CH_NO"))
        Assert.Equal("MRP040R110,入退院歴,0000000001,患者一,1,", Header())
    End Sub

    <Fact>
    Public Sub MRP050R020_患者の全科歴をワークに書き_印刷する()
        ResetPatient()
        Dim ok As Boolean
        Dim rec = RunReport(Function(f) New MRP.MRP050R020(f, True, "科歴情報一覧表", False, P, 0), ok)
        Assert.True(ok)
        ' All three ward histories of P across both admissions are listed, and the second
        ' patient's row is absent.
        Assert.Equal({"1,1,内科", "1,2,外科", "2,1,外科"}, Work("MTW_CH_LIST", "HSP_HISTORY_NO, CH_NO, DEPT_NM", "HSP_HISTORY_NO, CH_NO"))
        Assert.Contains(rec, Function(l) l.StartsWith("OpenReport") AndAlso l.Contains(vbTab & "rptMRP050R020" & vbTab & "0"))
        ' Only this printing run is checked for a Quit entry.
        Assert.Contains(rec, Function(l) l.StartsWith("Quit"))
    End Sub

    <Fact>
    Public Sub MRP050R110_一つの科歴だけをワークに書き_無い科歴は印刷しない()
        ResetPatient()
        Dim ok As Boolean
        ' Admission 1, ward history 2 writes a single row, and the header's last two fields carry
        ' 1 and 2.
        RunReport(Function(f) New MRP.MRP050R110(f, False, Nothing, True, P, 1, 2), ok)
        Assert.True(ok)
        Assert.Equal({"1,2,B01,外科"}, Work("MTW_CH_LIST", "HSP_HISTORY_NO, CH_NO, BYOREKI_NO, DEPT_NM", "CH_NO"))
        Assert.Equal("MRP050R110,科歴,0000000001,患者一,1,2", Header())

        Dim shown As String = Nothing
        ' Ward history 9 does not exist, so exeReport returns False, logs nothing and shows a
        ' message containing [I0001].
        Dim rec = RunReport(Function(f) New MRP.MRP050R110(f, False, Nothing, True, P, 1, 9), ok, shown)
        Assert.False(ok)
        Assert.Empty(rec)
        Assert.Contains("[I0001]", shown)
    End Sub

    <Fact>
    Public Sub BCP010R010_科歴のバーコードラベルを印刷設定の部数だけ印刷する()
        ResetPatient()
        Dim ok As Boolean
        Dim rec = RunReport(Function(f) New BCP.BCP010R010(f, True, P, 1, 2), ok)
        Assert.True(ok)
        Assert.Equal({"000000000100102,患者一,ｶﾝｼﾞｬｲﾁ,B01,外科"}, Work("MTW_BARCODE", "BARCODE, PATIENT_NM, PATIENT_KNM, BYOREKI_NO, DEPT_NM", "CH_NO"))
        ' The copy count is read from the settings table rather than fixed, so the number of
        ' OpenReport lines must equal whatever that row holds.
        Dim copies = Convert.ToInt32(TestDb.Scalar("SELECT NUMBERPRINTED FROM XTM_PRINTSETTING_ACCESS WHERE PG_ID = 'MEN010F010' AND LEDGERSHEET_CD = 'BCP010R010'"))
        Assert.Equal(copies, rec.Count(Function(l) l.StartsWith("OpenReport") AndAlso l.Contains(vbTab & "rptBCP010R010" & vbTab & "0")))
    End Sub

    <Fact>
    Public Sub MRP050E010_入退院の科歴を見出し付きでEXCELに渡す()
        ResetPatient()
        Dim logPath = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "ExcelStandIn.log")
        File.Delete(logPath)
        Dim ok As Boolean
        Ui.Run(Sub()
                   Using frm As New frmBase With {.Name = "MEN010F010"}
                       Using x As New MRP.MRP050E010(frm, False, Nothing, False, P, 1, 0)
                           ok = x.exeExcel()
                       End Using
                   End Using
               End Sub)
        Assert.True(ok)
        ' The first log line is skipped. After that, index 0 is the title, 1 is the patient line,
        ' 3 is the column header, and data starts at index 4.
        Dim lines = File.ReadAllLines(logPath).Skip(1).ToArray()
        Assert.Equal("科歴情報", lines(0))
        Assert.Equal("患者番号" & vbTab & P & vbTab & "氏名" & vbTab & "＊＊　＊＊＊", lines(1))
        Assert.StartsWith("患者番号" & vbTab & "入退院歴番号" & vbTab & "科歴番号", lines(3))
        ' Only the first three columns are compared: admission 1's ward histories 1 and 2, in that
        ' order.
        Assert.Equal({"0000000001" & vbTab & "1" & vbTab & "1", "0000000001" & vbTab & "1" & vbTab & "2"},
                     lines.Skip(4).Select(Function(l) String.Join(vbTab, l.Split(CChar(vbTab)).Take(3))).ToArray())
        ' The first data row is ward history 1, whose dates include 2020-01-15; it appears in
        ' slash form.
        Assert.Contains("2020/01/15", lines(4))
    End Sub

End Class
