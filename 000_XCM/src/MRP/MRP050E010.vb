Imports System.Reflection.MethodBase

Namespace MRP

    ''' <summary>
    ''' （説明）科歴情報の EXCEL 出力
    ''' </summary>
    ''' <remarks>科歴 (0 指定は全件) を抽出し、見出し・項目名と一緒に EXCEL のシートへ書いて表示する。</remarks>
    Public Class MRP050E010
        Inherits clsMRPCOMMON

        ''' <summary>EXCEL の項目名 (sqlChItems の列順)</summary>
        Private Shared ReadOnly CST_CAPTIONS() As String =
            {"患者番号", "入退院歴番号", "科歴番号", "病歴番号", "診療科", "病棟", "開始日", "開始経路", "終了日", "終了経路", "終了転帰", "在院日数", "担当医"}

        Public Sub New(ByVal pForm As Form, ByVal pPrint As Boolean, ByVal pTitle As String, ByVal pPrivacy As Boolean,
                       ByVal pPatientNo As String, ByVal pHspHistoryNo As Integer, Optional ByVal pChNo As Integer = 0)
            MyBase.New(pForm, pPrint, pTitle, pPrivacy, pPatientNo, pHspHistoryNo, pChNo)
        End Sub

        Protected Overrides ReadOnly Property DefaultTitle As String
            Get
                Return "科歴情報"
            End Get
        End Property

        Protected Overrides ReadOnly Property WorkTables As String()
            Get
                ' exeExcel queries MTI_CH directly and never writes a work table, so there is
                ' nothing to list here.
                Return New String() {}
            End Get
        End Property

        ''' <summary>
        ''' 科歴情報を EXCEL に出力する
        ''' </summary>
        ''' <returns>出力した場合 True (対象 0 件は False)</returns>
        Public Function exeExcel() As Boolean
            _frm.log(XCM.clsSysMst.logLevel.Debug, GetCurrentMethod.Name, "科歴情報EXCEL出力 Start")

            Dim dt As New DataTable
            Using db As New XCM.clsDB(XCM.clsSysMst.ctlConfigData, False)
                ' Uses the same items and source as insChWork, so the column order matches
                ' CST_CAPTIONS. Rows are sorted by admission, then by department history. A 0 in
                ' either key widens the query to all rows for that key.
                db.setSQLDa("SELECT" & sqlChItems & sqlChFrom & " ORDER BY A.HSP_HISTORY_NO, A.CH_NO", False)
                ' The @HOST_NM parameter set by setKeyParam is not referenced by this query.
                setKeyParam(db, _hspHistoryNo, _chNo)
                db.execQueryDa(dt)
            End Using
            ' Zero rows shows message I0001 and opens no workbook, the same rule exeReport uses
            ' for reports.
            If dt.Rows.Count = 0 Then
                _frm.showMsg("I0001")
                Return False
            End If

            Using xls As New XCM.clsExcel
                ' The heading array pairs labels with values: the patient number and the name.
                ' getPatientNm returns the mask when privacy is off. The result of outDataTable is
                ' returned as is.
                Return xls.outDataTable(_title, New String() {"患者番号", _patientNo, "氏名", getPatientNm()}, CST_CAPTIONS, dt)
            End Using
        End Function

    End Class

End Namespace
