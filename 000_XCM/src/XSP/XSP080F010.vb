Imports System.Reflection.MethodBase

Namespace XSP

    ''' <summary>
    ''' （説明）管理状況
    ''' </summary>
    ''' <remarks>
    ''' 貸出物マスタ(MTM_LENDITEM)の貸出物ごとに、患者・入退院歴・科歴のうち貸出物の単位にあたる
    ''' 管理情報(MTI_LENDITM)の 管理状況・保管場所・受領日・数量 を表示し、更新モードでは登録する。
    ''' 貸出物コード 1～5 が カルテ(RECORD)、サマリ(SUMMARY)、その他１～３(OTHER1～3) の列にあたる。
    ''' 登録すると呼出元へ eOK を返す。
    ''' </remarks>
    Partial Public Class XSP080F010
        Inherits XCM.frmBase

#Region "列挙子定義"
        ''' <summary>更新モード</summary>
        Public Enum Enum_UpdateMode
            ''' <summary>更新</summary>
            uMODE_UPD = 1
            ''' <summary>参照</summary>
            uMODE_REF = 2
        End Enum

        ''' <summary>起動モード</summary>
        Public Enum Enum_ExecMode
            ''' <summary>入力画面から起動</summary>
            Mode_Entry = 1
        End Enum
#End Region

#Region "メンバー変数"
        ''' <summary>呼出元へ返す戻り値 (閉じるときに渡す)</summary>
        Private _fret As Enum_FormReturn = Enum_FormReturn.eCancel
        ''' <summary>呼出元へ返す値</summary>
        Private _retValue As Object = Nothing
        ''' <summary>
        ''' Load checks this value. uMODE_REF hides the register button and makes the grid
        ''' read-only, and with the button hidden F7KeyProc returns False.
        ''' </summary>
        Private _updMode As Enum_UpdateMode
        Private _execMode As Enum_ExecMode
        ''' <summary>
        ''' These three numbers are the caller's keys. For each lending item, setItems decides which
        ''' of them actually go into the MTI_LENDITM key.
        ''' </summary>
        Private _patientNo As String
        Private _hspHistoryNo As Integer
        Private _chNo As Integer
        ''' <summary>表示中の貸出物 (行ごと: 貸出物コード, 列名の頭, 入退院歴番号, 科歴番号)</summary>
        Private _items As New List(Of Object())
#End Region

#Region "コンストラクタ"
        Public Sub New(ByVal pUpdMode As Enum_UpdateMode, ByVal pExecMode As Enum_ExecMode,
                       ByVal pPatientNo As String, ByVal pHspHistoryNo As Integer, ByVal pChNo As Integer)
            ' この呼び出しは、Windows フォーム デザイナで必要です。
            InitializeComponent()

            _updMode = pUpdMode
            _execMode = pExecMode
            _patientNo = pPatientNo
            _hspHistoryNo = pHspHistoryNo
            _chNo = pChNo
        End Sub
#End Region

#Region "画面ロード"
        Private Sub XSP080F010_Load(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load
            If Me.DesignMode Then Exit Sub
            log(XCM.clsSysMst.logLevel.Debug, GetCurrentMethod.Name, "画面ロード Start")
            Try
                ' Shows all three keys as passed, including any that a given lending item replaces
                ' with 0.
                lbl004XSP080F010.Text = String.Format("患者番号 {0}　入退院歴番号 {1}　科歴番号 {2}", _patientNo, _hspHistoryNo, _chNo)
                If _updMode = Enum_UpdateMode.uMODE_REF Then
                    Me.Text = "【参照】" & Me.Text
                    btn002XSP080F010.Visible = False
                    dgv005XSP080F010.ReadOnly = True
                End If
                ' One connection serves every lookup made by setItems and is disposed as soon as
                ' loading ends.
                Using db As New XCM.clsDB(XCM.clsSysMst.ctlConfigData, False)
                    setItems(db)
                End Using
            Catch ex As Exception
                ' After a loading error the form is closed, so a partly filled grid is not left
                ' open for editing. _fret is still eCancel at that point, so the owner receives
                ' eCancel.
                ErrorProc(ex, True)
                Me.Close()
            End Try
        End Sub

        ''' <summary>貸出物ごとに管理情報を読んで一覧にする</summary>
        Private Sub setItems(ByVal db As XCM.clsDB)
            ' Items are read in LENDITEM_CD order. That order fixes both the grid rows and the
            ' _items entries, which UpdProc pairs by index.
            Dim dtItem As DataTable = clsCom.getTable(db, "SELECT LENDITEM_CD, LENDITEM_NM, UNIT_CD FROM MTM_LENDITEM ORDER BY LENDITEM_CD")

            For Each drItem As DataRow In dtItem.Rows
                Dim strCd As String = drItem("LENDITEM_CD").ToString
                ' An item with no prefix or no name is skipped. It gets neither a grid row nor an
                ' _items entry, so the two lists stay index-aligned.
                Dim strPrefix As String = clsMTI_LENDITM.getColPrefix(strCd)
                '名称の無い貸出物は使わない貸出物
                If strPrefix Is Nothing OrElse String.IsNullOrEmpty(drItem("LENDITEM_NM").ToString) Then Continue For
                '単位: 患者は (患者, 0, 0)、科歴は (患者, 入退院歴, 科歴)、入退院は (患者, 入退院歴, 0)
                Dim iUnit As Integer = CInt(Val(drItem("UNIT_CD").ToString))
                ' A PATIENT-unit item uses 0 as its hospitalization history number; every other
                ' unit uses _hspHistoryNo.
                Dim iHsp As Integer = If(iUnit = XCM.clsConst.Enum_LendUnit.PATIENT, 0, _hspHistoryNo)
                ' Only a DEPT-unit item keeps _chNo. For example, with _hspHistoryNo 3 and _chNo
                ' 2, a PATIENT item reads the key (patient, 0, 0), a DEPT item reads (patient, 3,
                ' 2), and any other unit reads (patient, 3, 0).
                Dim iCh As Integer = If(iUnit = XCM.clsConst.Enum_LendUnit.DEPT, _chNo, 0)
                ' Index 1 (prefix) and indexes 2 and 3 (key numbers) are what UpdProc and updItem
                ' read back when saving.
                _items.Add(New Object() {strCd, strPrefix, iHsp, iCh})

                ' Prefixed column names are aliased to fixed names, so the code below reads every
                ' item the same way. Only the first row of the result is used.
                Dim dtCur As DataTable = clsCom.getTable(db, _
                    "SELECT " & strPrefix & "_MNGSTATUS_CD AS MNGSTATUS_CD, " & strPrefix & "_KEEPLCT_CD AS KEEPLCT_CD" &
                    ", " & strPrefix & "_RECEIPT_DT AS RECEIPT_DT, " & strPrefix & "_COUNT AS ITEM_COUNT" &
                    " FROM MTI_LENDITM WHERE PATIENT_NO = @PATIENT_NO AND HSP_HISTORY_NO = @HSP_HISTORY_NO AND CH_NO = @CH_NO", _
                    "@PATIENT_NO", _patientNo, "@HSP_HISTORY_NO", iHsp, "@CH_NO", iCh)

                ' Rows.Add is called once per kept item, so each grid row index equals its _items
                ' index.
                Dim iRow As Integer = dgv005XSP080F010.Rows.Add()
                With dgv005XSP080F010.Rows(iRow)
                    .Cells(c01005XSP080F010.Index).Value = drItem("LENDITEM_NM")
                    ' Each row gets its own choice lists because the statuses and storage places
                    ' are filtered by this item's code.
                    setComboCell(db, .Cells(c02005XSP080F010.Index), "SELECT MNGSTATUS_CD AS CD, MNGSTATUS_NM AS NM FROM MTM_LENDITEM_MNGSTATUS WHERE LENDITEM_CD = @LENDITEM_CD ORDER BY MNGSTATUS_CD", strCd)
                    setComboCell(db, .Cells(c03005XSP080F010.Index), "SELECT KEEPLCT_CD AS CD, KEEPLCT_RNM AS NM FROM MTM_LENDITEM_KEEPLCT WHERE LENDITEM_CD = @LENDITEM_CD ORDER BY KEEPLCT_CD", strCd)
                    ' With no stored record for the key, the combos stay blank and the date and
                    ' count cells stay empty.
                    If dtCur.Rows.Count > 0 Then
                        Dim dr As DataRow = dtCur.Rows(0)
                        ' Stored codes are turned into names because the combo cell holds names. A
                        ' null code, or one that is not in the list, shows as the blank choice.
                        .Cells(c02005XSP080F010.Index).Value = getComboNm(.Cells(c02005XSP080F010.Index), dr("MNGSTATUS_CD"))
                        .Cells(c03005XSP080F010.Index).Value = getComboNm(.Cells(c03005XSP080F010.Index), dr("KEEPLCT_CD"))
                        ' The date is shown as yyyy/MM/dd text. UpdProc checks that text with
                        ' IsDate and updItem converts it back with CDate.
                        If Not IsDBNull(dr("RECEIPT_DT")) Then .Cells(c04005XSP080F010.Index).Value = CDate(dr("RECEIPT_DT")).ToString("yyyy/MM/dd")
                        If Not IsDBNull(dr("ITEM_COUNT")) Then .Cells(c05005XSP080F010.Index).Value = dr("ITEM_COUNT").ToString
                    End If
                End With
            Next
        End Sub

        ''' <summary>コンボのセルに貸出物ごとの選択肢 (名称、先頭は空白) を設定し、コードと名称の表をセルの Tag に持つ</summary>
        ''' <remarks>Mono のコンボのセルは選んだ文字をそのまま値にする (ValueMember を使わない) ので、値は名称で持ち、登録でコードに戻す</remarks>
        Private Sub setComboCell(ByVal db As XCM.clsDB, ByVal cell As DataGridViewCell, ByVal pSql As String, ByVal pLendItemCd As String)
            ' Both queries alias their columns to CD and NM, which is what getComboNm and
            ' getComboCd read from the Tag.
            Dim dt As DataTable = clsCom.getTable(db, pSql, "@LENDITEM_CD", pLendItemCd)
            With DirectCast(cell, DataGridViewComboBoxCell)
                ' The empty first choice lets the user clear a value; getComboCd turns it into
                ' Nothing.
                .Items.Add("")
                For Each r As DataRow In dt.Rows
                    .Items.Add(r("NM").ToString)
                Next
                ' Keeping the table in Tag lets names and codes be mapped later without another
                ' query.
                .Tag = dt
            End With
        End Sub

        ''' <summary>コードの名称 (コンボのセルの値。無いコードは空白)</summary>
        Private Function getComboNm(ByVal cell As DataGridViewCell, ByVal pCd As Object) As String
            For Each r As DataRow In DirectCast(cell.Tag, DataTable).Rows
                ' Both sides are compared as strings, so a numeric code still matches its text
                ' form. The first matching row wins.
                If r("CD").ToString = pCd.ToString Then Return r("NM").ToString
            Next
            Return ""
        End Function

        ''' <summary>コンボのセルで選んだ名称のコード (空白は Nothing)</summary>
        Private Function getComboCd(ByVal cell As DataGridViewCell) As Object
            If String.IsNullOrEmpty(CStr(cell.Value)) Then Return Nothing
            For Each r As DataRow In DirectCast(cell.Tag, DataTable).Rows
                ' If two codes share the same name, the code listed first is returned.
                If r("NM").ToString = CStr(cell.Value) Then Return r("CD").ToString
            Next
            ' A name that is no longer in the list also gives Nothing.
            Return Nothing
        End Function
#End Region

#Region "ボタン処理"
        ''' <summary>登録ボタン</summary>
        Private Sub btn002XSP080F010_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btn002XSP080F010.Click
            Try
                ' Only a successful save sets eOK and closes the form. A validation failure
                ' returns False and leaves the form open. An exception is shown and also leaves
                ' the form open, with _fret still eCancel.
                If UpdProc() Then
                    _fret = Enum_FormReturn.eOK
                    Me.Close()
                End If
            Catch ex As Exception
                ErrorProc(ex, True)
            End Try
        End Sub

        ''' <summary>閉じるボタン</summary>
        Private Sub btn003XSP080F010_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btn003XSP080F010.Click
            ' _fret stays eCancel here, because a successful save closes the form itself.
            Me.Close()
        End Sub

        Public Overrides Function F7KeyProc() As Boolean
            ' In reference mode F7 does nothing and returns False.
            If Not btn002XSP080F010.Visible Then Return False
            btn002XSP080F010.PerformClick()
            Return True
        End Function

        Public Overrides Function F12KeyProc() As Boolean
            btn003XSP080F010.PerformClick()
            Return True
        End Function
#End Region

#Region "登録処理"
        ''' <summary>
        ''' 入力を確認して、貸出物ごとに管理情報を更新 (無ければ追加) する
        ''' </summary>
        ''' <returns>登録した場合 True</returns>
        Public Function UpdProc() As Boolean
            ' Ends any cell edit still in progress, so the value being typed is included in the
            ' checks and the save.
            dgv005XSP080F010.EndEdit()
            '受領日・数量の確認
            For i As Integer = 0 To _items.Count - 1
                With dgv005XSP080F010.Rows(i)
                    ' The date may be blank or any text that IsDate accepts. Anything else stops
                    ' the save before the database is opened.
                    Dim strDt As String = CStr(.Cells(c04005XSP080F010.Index).Value)
                    If Not String.IsNullOrEmpty(strDt) AndAlso Not IsDate(strDt) Then
                        showMsg("E0020", New String() {"正しい受領日を入力", Nothing})
                        Return False
                    End If
                    Dim strCnt As String = CStr(.Cells(c05005XSP080F010.Index).Value)
                    ' The count may be blank or numeric. Because updItem converts it with CInt, a
                    ' fractional value is rounded: 2.5 is stored as 2.
                    If Not String.IsNullOrEmpty(strCnt) AndAlso Not IsNumeric(strCnt) Then
                        showMsg("E0020", New String() {"正しい数量を入力", Nothing})
                        Return False
                    End If
                End With
            Next

            ' All items are written on this single connection.
            Using db As New XCM.clsDB(XCM.clsSysMst.ctlConfigData, False)
                Try
                    ' Every item's write runs between this call and the ctlTran call after the
                    ' loop. On an exception, ctlTran(2) is called only when statTran returns True,
                    ' and the exception is then rethrown.
                    db.ctlTran(0, False)
                    For i As Integer = 0 To _items.Count - 1
                        ' Row i and _items(i) describe the same item because setItems added them
                        ' in the same pass.
                        Dim strPrefix As String = CStr(_items(i)(1))
                        Dim row As DataGridViewRow = dgv005XSP080F010.Rows(i)
                        ' An UPDATE on the item's key is tried first; 0 affected rows means no
                        ' record exists yet, so an INSERT follows. Only this item's prefixed
                        ' columns are written. For example, two PATIENT-unit items share the key
                        ' (patient, 0, 0): the first may INSERT the row, and the second then
                        ' UPDATEs its own columns in that row.
                        If updItem(db, "UPDATE MTI_LENDITM SET " & strPrefix & "_MNGSTATUS_CD = @MNGSTATUS_CD, " & strPrefix & "_KEEPLCT_CD = @KEEPLCT_CD" &
                                       ", " & strPrefix & "_RECEIPT_DT = @RECEIPT_DT, " & strPrefix & "_COUNT = @ITEM_COUNT" &
                                       ", LASTUPDUSER_CD = @LASTUPDUSER_CD, LASTUPD_DT = @LASTUPD_DT" &
                                       " WHERE PATIENT_NO = @PATIENT_NO AND HSP_HISTORY_NO = @HSP_HISTORY_NO AND CH_NO = @CH_NO", i, row) = 0 Then
                            updItem(db, "INSERT INTO MTI_LENDITM (PATIENT_NO, HSP_HISTORY_NO, CH_NO, " & strPrefix & "_MNGSTATUS_CD, " & strPrefix & "_KEEPLCT_CD" &
                                        ", " & strPrefix & "_RECEIPT_DT, " & strPrefix & "_COUNT, LASTUPDUSER_CD, LASTUPD_DT)" &
                                        " VALUES (@PATIENT_NO, @HSP_HISTORY_NO, @CH_NO, @MNGSTATUS_CD, @KEEPLCT_CD, @RECEIPT_DT, @ITEM_COUNT, @LASTUPDUSER_CD, @LASTUPD_DT)", i, row)
                        End If
                    Next
                    db.ctlTran(1, False)
                Catch ex As Exception
                    If db.statTran() Then db.ctlTran(2, False)
                    ' The exception goes on to the register click handler, which shows it and
                    ' keeps the form open.
                    Throw
                End Try
            End Using
            Return True
        End Function

        ''' <summary>1 貸出物分の更新・追加</summary>
        Private Function updItem(ByVal db As XCM.clsDB, ByVal pSql As String, ByVal i As Integer, ByVal row As DataGridViewRow) As Integer
            ' UpdProc has already checked these texts, so the CDate and CInt calls below only see
            ' blank or parseable values.
            Dim strDt As String = CStr(row.Cells(c04005XSP080F010.Index).Value)
            Dim strCnt As String = CStr(row.Cells(c05005XSP080F010.Index).Value)
            ' The UPDATE and the INSERT use the same nine parameter names, so one set of bindings
            ' works for either statement.
            db.setSQL(pSql, False)
            db.setParam("@MNGSTATUS_CD", 5)
            db.setParam("@KEEPLCT_CD", 5)
            db.setParam("@RECEIPT_DT", 2)
            db.setParam("@ITEM_COUNT", 0)
            db.setParam("@LASTUPDUSER_CD", 5)
            db.setParam("@LASTUPD_DT", 2)
            db.setParam("@PATIENT_NO", 5)
            db.setParam("@HSP_HISTORY_NO", 0)
            db.setParam("@CH_NO", 0)
            ' Combo names are turned back into codes, and the blank choice gives Nothing.
            db.setVal("@MNGSTATUS_CD", getComboCd(row.Cells(c02005XSP080F010.Index)), True)
            db.setVal("@KEEPLCT_CD", getComboCd(row.Cells(c03005XSP080F010.Index)), True)
            ' A blank date or count passes Nothing rather than converting empty text.
            db.setVal("@RECEIPT_DT", If(String.IsNullOrEmpty(strDt), Nothing, CObj(CDate(strDt))), True)
            db.setVal("@ITEM_COUNT", If(String.IsNullOrEmpty(strCnt), Nothing, CObj(CInt(strCnt))), True)
            ' Every write, whether UPDATE or INSERT, records the login user and the current time.
            db.setVal("@LASTUPDUSER_CD", XCM.clsSysMst.getLoginId(), False)
            db.setVal("@LASTUPD_DT", DateTime.Now, False)
            db.setVal("@PATIENT_NO", _patientNo, False)
            ' The key numbers come from _items, so the zeros that setItems chose per unit are the
            ' ones used for saving.
            db.setVal("@HSP_HISTORY_NO", _items(i)(2), False)
            db.setVal("@CH_NO", _items(i)(3), False)
            ' The affected row count is what UpdProc uses to decide whether an INSERT is needed.
            Return CInt(db.execNonQuery(False))
        End Function
#End Region

#Region "画面終了"
        ''' <summary>
        ''' 閉じるとき、呼出元の rcvData へ戻り値と (画面ID, 返す値) を渡す
        ''' </summary>
        Private Sub XSP080F010_FormClosing(ByVal sender As Object, ByVal e As FormClosingEventArgs) Handles Me.FormClosing
            ' This runs on every close path, including after a load error. When the owner is not a
            ' frmBase, nothing is sent.
            Dim frmOwner As XCM.frmBase = TryCast(Me.Owner, XCM.frmBase)
            ' The entry is keyed by this form's Name.
            If frmOwner IsNot Nothing Then frmOwner.backForm(False, _fret, New DictionaryEntry(Me.Name, _retValue))
        End Sub
#End Region

    End Class

End Namespace
