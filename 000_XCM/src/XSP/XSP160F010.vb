Imports System.Reflection.MethodBase

Namespace XSP

    ''' <summary>
    ''' （説明）監査登録
    ''' </summary>
    ''' <remarks>
    ''' 監査対象 (患者・入退院歴・科歴) の監査情報 (MTI_INSPECT) を登録する。
    ''' 監査項目 001～040 ごとに 3 つのチェック (INSPECTnnn_1～3) と医師 (DOCTORnnn_CD)、
    ''' 監査者・監査日 1～3・完了フラグ・完了日を持つ。先頭の対象を表示し、登録は全対象に同じ内容で行う。
    ''' 登録すると呼出元へ eOK を返す。
    ''' </remarks>
    Partial Public Class XSP160F010
        Inherits XCM.frmBase

#Region "列挙子定義"
        ''' <summary>更新モード</summary>
        Public Enum Enum_UpdateMode
            ''' <summary>登録</summary>
            eEntry = 1
            ''' <summary>更新</summary>
            eUpdate = 2
        End Enum

        ''' <summary>起動モード</summary>
        Public Enum Enum_ExecMode
            ''' <summary>入力画面から起動</summary>
            eEntry = 1
        End Enum
#End Region

#Region "定数"
        ''' <summary>監査項目数</summary>
        Private Const CST_ITEM_COUNT As Integer = 40
#End Region

#Region "メンバー変数"
        ''' <summary>呼出元へ返す戻り値 (閉じるときに渡す)</summary>
        Private _fret As Enum_FormReturn = Enum_FormReturn.eCancel
        Private _updMode As Enum_UpdateMode
        Private _execMode As Enum_ExecMode
        ''' <summary>
        ''' These targets are the monitoring subjects; the first one is displayed, and all of them
        ''' receive the same values, so an empty list makes Load's index 0 throw, and the form then
        ''' closes.
        ''' </summary>
        Private _targets As List(Of clsIN_Inspect)
#End Region

#Region "コンストラクタ"
        Public Sub New(ByVal pUpdMode As Enum_UpdateMode, ByVal pExecMode As Enum_ExecMode, ByVal pTargets As List(Of clsIN_Inspect))
            ' この呼び出しは、Windows フォーム デザイナで必要です。
            InitializeComponent()

            _updMode = pUpdMode
            _execMode = pExecMode
            _targets = pTargets
        End Sub
#End Region

#Region "画面ロード"
        Private Sub XSP160F010_Load(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load
            If Me.DesignMode Then Exit Sub
            log(XCM.clsSysMst.logLevel.Debug, GetCurrentMethod.Name, "画面ロード Start")
            Try
                Dim tgt As clsIN_Inspect = _targets(0)
                ' The label shows only the first target's keys, with the total count of targets.
                lbl004XSP160F010.Text = String.Format("患者番号 {0}　入退院歴番号 {1}　科歴番号 {2}　（対象 {3} 件）", tgt.PatientNo, tgt.HspHistoryNo, tgt.ChNo, _targets.Count)
                For i As Integer = 1 To CST_ITEM_COUNT
                    ' Forty rows are added before any database read, so a target without a record
                    ' still opens with a blank grid: code "001"–"040", three unchecked boxes and
                    ' no doctor.
                    dgv013XSP160F010.Rows.Add(i.ToString("000"), False, False, False, Nothing)
                Next

                Dim dt As DataTable
                Using db As New XCM.clsDB(XCM.clsSysMst.ctlConfigData, False)
                    dt = clsCom.getTable(db, "SELECT * FROM MTI_INSPECT WHERE PATIENT_NO = @PATIENT_NO AND HSP_HISTORY_NO = @HSP_HISTORY_NO AND CH_NO = @CH_NO", _
                                         "@PATIENT_NO", tgt.PatientNo, "@HSP_HISTORY_NO", tgt.HspHistoryNo, "@CH_NO", tgt.ChNo)
                End Using
                ' No saved record means the screen stays blank, ready for a new entry.
                If dt.Rows.Count = 0 Then Return

                ' Only the first row of the first target is loaded, and the other targets' stored
                ' values are never shown.
                Dim dr As DataRow = dt.Rows(0)
                txt006XSP160F010.Text = getStr(dr("AUDITOR_CD"))
                txt007XSP160F010.Text = getDate(dr("INSPECT1_DT"))
                txt008XSP160F010.Text = getDate(dr("INSPECT2_DT"))
                txt009XSP160F010.Text = getDate(dr("INSPECT3_DT"))
                ' The flag is compared as text with the integer of the ON value, so any other
                ' stored value, or NULL, shows as unchecked.
                chk010XSP160F010.Checked = (getStr(dr("FINISHING_FLG")) = CInt(XCM.clsConst.Enum_CheckBox_Flg.ON).ToString)
                txt011XSP160F010.Text = getDate(dr("INSPECT_FINISHING_DT"))
                For i As Integer = 1 To CST_ITEM_COUNT
                    With dgv013XSP160F010.Rows(i - 1)
                        For j As Integer = 1 To 3
                            ' Grid cell j of row i-1 maps to INSPECTnnn_j; for example, i=7 and
                            ' j=2 read INSPECT007_2 into cell 2.
                            .Cells(j).Value = (getStr(dr(getInspectCol(i, j))) = CInt(XCM.clsConst.Enum_CheckBox_Flg.ON).ToString)
                        Next
                        .Cells(4).Value = getStr(dr(getDoctorCol(i)))
                    End With
                Next
            Catch ex As Exception
                ErrorProc(ex, True)
                ' Failing to load closes the form, and the owner then receives eCancel.
                Me.Close()
            End Try
        End Sub

        Private Function getStr(ByVal v As Object) As String
            ' DBNull and Nothing both become "", so the text and flag comparisons above never see
            ' a null.
            If IsDBNull(v) OrElse v Is Nothing Then Return ""
            Return v.ToString
        End Function

        Private Function getDate(ByVal v As Object) As String
            If IsDBNull(v) OrElse v Is Nothing Then Return ""
            Return CDate(v).ToString("yyyy/MM/dd")
        End Function

        ''' <summary>監査項目のチェック列名 (INSPECTnnn_j)</summary>
        Private Function getInspectCol(ByVal i As Integer, ByVal j As Integer) As String
            ' For example, getInspectCol(12, 3) gives "INSPECT012_3", the same naming that is used
            ' for reading and writing.
            Return "INSPECT" & i.ToString("000") & "_" & j.ToString
        End Function

        ''' <summary>監査項目の医師列名 (DOCTORnnn_CD)</summary>
        Private Function getDoctorCol(ByVal i As Integer) As String
            ' For example, getDoctorCol(5) gives "DOCTOR005_CD".
            Return "DOCTOR" & i.ToString("000") & "_CD"
        End Function
#End Region

#Region "ボタン処理"
        ''' <summary>登録ボタン</summary>
        Private Sub btn002XSP160F010_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btn002XSP160F010.Click
            Try
                ' Only a successful save closes the form with eOK; a False result or an exception
                ' leaves the form open.
                If UpdProc() Then
                    _fret = Enum_FormReturn.eOK
                    Me.Close()
                End If
            Catch ex As Exception
                ErrorProc(ex, True)
            End Try
        End Sub

        ''' <summary>閉じるボタン</summary>
        Private Sub btn003XSP160F010_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btn003XSP160F010.Click
            Me.Close()
        End Sub

        Public Overrides Function F7KeyProc() As Boolean
            btn002XSP160F010.PerformClick()
            Return True
        End Function

        Public Overrides Function F12KeyProc() As Boolean
            btn003XSP160F010.PerformClick()
            Return True
        End Function
#End Region

#Region "登録処理"
        ''' <summary>
        ''' 入力を確認して、全対象の監査情報を登録し直す
        ''' </summary>
        ''' <returns>登録した場合 True</returns>
        Public Function UpdProc() As Boolean
            ' EndEdit commits a cell that is still being edited, such as a checkbox just clicked,
            ' so the values read below include it.
            dgv013XSP160F010.EndEdit()
            For Each txt As TextBox In New TextBox() {txt007XSP160F010, txt008XSP160F010, txt009XSP160F010, txt011XSP160F010}
                ' A blank date is allowed, but a date that is not blank must pass IsDate; the
                ' first bad box gets focus and nothing is saved.
                If txt.Text.Trim().Length > 0 AndAlso Not IsDate(txt.Text) Then
                    showMsg("E0020", New String() {"正しい日付を入力", Nothing})
                    txt.Focus()
                    Return False
                End If
            Next

            '列と値 (キーは対象ごとに設定)
            Dim cols As New List(Of String)
            Dim vals As New List(Of Object)
            Dim strOn As String = CInt(XCM.clsConst.Enum_CheckBox_Flg.ON).ToString
            Dim strOff As String = CInt(XCM.clsConst.Enum_CheckBox_Flg.OFF).ToString
            cols.Add("AUDITOR_CD") : vals.Add(txt006XSP160F010.Text.Trim())
            cols.Add("INSPECT1_DT") : vals.Add(toDate(txt007XSP160F010.Text))
            cols.Add("INSPECT2_DT") : vals.Add(toDate(txt008XSP160F010.Text))
            cols.Add("INSPECT3_DT") : vals.Add(toDate(txt009XSP160F010.Text))
            ' Unlike the item checks, which store the flag as text, FINISHING_FLG adds the enum
            ' value itself, so it gets parameter type 5 below.
            cols.Add("FINISHING_FLG") : vals.Add(If(chk010XSP160F010.Checked, XCM.clsConst.Enum_CheckBox_Flg.ON, XCM.clsConst.Enum_CheckBox_Flg.OFF))
            cols.Add("INSPECT_FINISHING_DT") : vals.Add(toDate(txt011XSP160F010.Text))
            ' The 40 items give 160 columns, so with the 6 header columns and the 2 update
            ' columns, cols holds 168 entries.
            For i As Integer = 1 To CST_ITEM_COUNT
                With dgv013XSP160F010.Rows(i - 1)
                    For j As Integer = 1 To 3
                        ' Grid checkboxes start as False, so CBool always has a value to convert.
                        cols.Add(getInspectCol(i, j)) : vals.Add(If(CBool(.Cells(j).Value), strOn, strOff))
                    Next
                    cols.Add(getDoctorCol(i)) : vals.Add(getStr(.Cells(4).Value).Trim())
                End With
            Next
            cols.Add("LASTUPDUSER_CD") : vals.Add(XCM.clsSysMst.getLoginId())
            ' One timestamp is taken, so all targets share the same LASTUPD_DT.
            cols.Add("LASTUPD_DT") : vals.Add(DateTime.Now)

            ' One connection and one MTI_INSPECT helper serve every target.
            Using db As New XCM.clsDB(XCM.clsSysMst.ctlConfigData, False), ins As New clsMTI_INSPECT
                Try
                    ' All deletes and inserts run between ctlTran(0) and ctlTran(1), so a failure
                    ' on any target reaches the catch before ctlTran(1).
                    db.ctlTran(0, False)
                    For Each tgt As clsIN_Inspect In _targets
                        ' Each target's record is deleted and then inserted again, so the same
                        ' path serves both a new record and one that is being replaced.
                        ins.execDelInspectOneRec(db, tgt.PatientNo, tgt.HspHistoryNo, tgt.ChNo)

                        ' The INSERT text is the same for each target; for cols {"AUDITOR_CD",
                        ' "INSPECT1_DT"} the values part reads "@AUDITOR_CD, @INSPECT1_DT".
                        db.setSQL("INSERT INTO MTI_INSPECT (PATIENT_NO, HSP_HISTORY_NO, CH_NO, " & String.Join(", ", cols) & ")" &
                                  " VALUES (@PATIENT_NO, @HSP_HISTORY_NO, @CH_NO, @" & String.Join(", @", cols) & ")", False)
                        setKeyParam(db, tgt)
                        For k As Integer = 0 To cols.Count - 1
                            ' DateTime values get type 2 and all others get type 5; a blank date
                            ' is Nothing rather than a DateTime, so it gets type 5.
                            db.setParam("@" & cols(k), If(TypeOf vals(k) Is DateTime, 2, 5))
                            db.setVal("@" & cols(k), vals(k), True)
                        Next
                        db.execNonQuery(False)
                    Next
                    db.ctlTran(1, False)
                Catch ex As Exception
                    ' After an exception, ctlTran(2) runs only when statTran returns True, and the
                    ' exception is then rethrown to the button's ErrorProc.
                    If db.statTran() Then db.ctlTran(2, False)
                    Throw
                End Try
            End Using
            ' True is reached only when every target was written without an exception.
            Return True
        End Function

        Private Function toDate(ByVal pText As String) As Object
            ' A blank box gives Nothing; text that is not blank already passed IsDate in UpdProc,
            ' so CDate does not fail here.
            If pText.Trim().Length = 0 Then Return Nothing
            Return CDate(pText)
        End Function

        Private Sub setKeyParam(ByVal db As XCM.clsDB, ByVal tgt As clsIN_Inspect)
            ' The key parameters are typed 5, 0 and 0 before their values are set from the target.
            db.setParam("@PATIENT_NO", 5)
            db.setParam("@HSP_HISTORY_NO", 0)
            db.setParam("@CH_NO", 0)
            db.setVal("@PATIENT_NO", tgt.PatientNo, False)
            db.setVal("@HSP_HISTORY_NO", tgt.HspHistoryNo, False)
            db.setVal("@CH_NO", tgt.ChNo, False)
        End Sub
#End Region

#Region "画面終了"
        ''' <summary>
        ''' 閉じるとき、呼出元の rcvData へ戻り値と画面IDを渡す
        ''' </summary>
        Private Sub XSP160F010_FormClosing(ByVal sender As Object, ByVal e As FormClosingEventArgs) Handles Me.FormClosing
            Dim frmOwner As XCM.frmBase = TryCast(Me.Owner, XCM.frmBase)
            ' The form's own name is the key, with a Nothing value; the owner gets eOK only after
            ' a successful save, and eCancel otherwise.
            If frmOwner IsNot Nothing Then frmOwner.backForm(False, _fret, New DictionaryEntry(Me.Name, Nothing))
        End Sub
#End Region

    End Class

End Namespace
