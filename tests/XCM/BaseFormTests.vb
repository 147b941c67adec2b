' 基底画面 (XCM.frmBase と MEN.MEN000F010) の共通の仕事: ファンクションキー、閉じるときの確認、
' 親画面への戻り値、前回値、患者の起動状態、エラー一覧
Imports System.Windows.Forms
Imports XCM

Public Class BaseFormTests

    ''' <summary>
    ''' Matches the patient number seeded for the other host in the start-status test.
    ''' </summary>
    Private Const P As String = "0000000001"

    ''' <summary>MEN000F010 を継承した画面 (変更の有無を持ち、受け取った戻り値と呼ばれた処理を覚える)</summary>
    Public Class TestScreen
        Inherits MEN.MEN000F010

        ''' <summary>
        ''' Returned by PreUpdProc; True makes closing ask whether to register.
        ''' </summary>
        Public Changed As Boolean
        ''' <summary>
        ''' Records F3 and Upd in call order, so tests can check which overrides ran.
        ''' </summary>
        Public Calls As New List(Of String)
        ''' <summary>
        ''' Filled together with ReturnCodes by rcvData, so index i of each list belongs to the same
        ''' child close.
        ''' </summary>
        Public Received As New List(Of DictionaryEntry)
        Public ReturnCodes As New List(Of frmBase.Enum_FormReturn)
        Public chk101 As New CheckBox With {.Name = "chk101TestScreen", .Location = New Drawing.Point(10, 70)}
        Public cmb102 As New ComboBox With {.Name = "cmb102TestScreen", .Location = New Drawing.Point(10, 100), .DropDownStyle = ComboBoxStyle.DropDownList}

        Public Sub New(ByVal name As String)
            Me.Name = name
            Me.Controls.Add(chk101)
            Me.Controls.Add(cmb102)
            ' DisplayMember and ValueMember are set before DataSource so the binding uses these
            ' columns. On a fresh database the first selected value is 1.
            cmb102.DisplayMember = "OVERWRITE_NM"
            cmb102.ValueMember = "OVERWRITE_CD"
            cmb102.DataSource = clsConst.getOverWrite()
            ' LastValueCtls names the controls whose values are saved on close and restored by
            ' LoadLastValue. The restore runs in Shown, after the constructor and Load.
            LastValueCtls = New String() {chk101.Name, cmb102.Name}
        End Sub

        ''' <summary>
        ''' When set, Load calls EndProc4Load, which the child3 case uses to make nextForm return
        ''' False.
        ''' </summary>
        Public FailLoad As Boolean

        Private Sub TestScreen_Load(sender As Object, e As EventArgs) Handles Me.Load
            If FailLoad Then EndProc4Load()
        End Sub

        Private Sub TestScreen_Shown(sender As Object, e As EventArgs) Handles Me.Shown
            LoadLastValue(LastValueCtls, Nothing)
        End Sub

        Public Overrides Function PreUpdProc() As Boolean
            ' A True result is what makes F12 show the Q0005 confirmation.
            Return Changed
        End Function
        Public Overrides Function FuncAddProc() As Boolean
            ' Reached by F3, or by Enter on btn011, only while that button is visible and enabled.
            Calls.Add("F3")
            Return True
        End Function
        Public Overrides Function UpdProc() As Boolean
            ' Runs when the close confirmation is answered Yes, before the form is disposed.
            Calls.Add("Upd")
            Return True
        End Function
        Public Overrides Sub rcvData(ByVal ret As frmBase.Enum_FormReturn, ByVal de As DictionaryEntry)
            ' The owner gets this call for each child that closes after being shown, but not for
            ' one ended during Load.
            ReturnCodes.Add(ret)
            Received.Add(de)
        End Sub

    End Class

    <Fact>
    Public Sub ファンクションキーはボタンが表示され使用可のときだけ働く()
        TestDb.Reset()
        Ui.Run(Sub()
                   Using f As New TestScreen("TestScreen")
                       f.Show()
                       ' btn011 starts hidden, so this first F3 reaches nothing.
                       Screens.Press(f, Keys.F3)
                       Assert.Empty(f.Calls)
                       f.btn011MEN000F010.Visible = True
                       Screens.Press(f, Keys.F3)
                       Assert.Equal({"F3"}, f.Calls)
                       f.btn011MEN000F010.Enabled = False
                       Screens.Press(f, Keys.F3)
                       Assert.Equal({"F3"}, f.Calls)
                   End Using
               End Sub)
    End Sub

    <Fact>
    Public Sub Enterはボタンを押し_入力項目では次へ進み_Enterを受け取る一覧には渡す()
        TestDb.Reset()
        Ui.Run(Sub()
                   Using f As New TestScreen("TestScreen")
                       ' TabIndex 1, 2 and 3 give the order chk101, cmb102, grid that Enter
                       ' follows.
                       Dim grid As New DataGridView With {.Name = "dgv103TestScreen", .Location = New Drawing.Point(10, 130), .TabIndex = 3}
                       f.Controls.Add(grid)
                       f.chk101.TabIndex = 1
                       f.cmb102.TabIndex = 2
                       f.btn011MEN000F010.Visible = True
                       f.Show()
                       f.btn011MEN000F010.Focus()
                       ' Enter on the focused button acts as a press and runs F3.
                       Screens.Press(f, Keys.Enter)
                       Assert.Equal({"F3"}, f.Calls)
                       f.chk101.Focus()
                       ' In an input control, Enter moves to the next tab stop.
                       Screens.Press(f, Keys.Enter)
                       Assert.Same(f.cmb102, f.ActiveControl)
                       grid.Focus()
                       ' The grid takes Enter itself, so focus stays on it.
                       Screens.Press(f, Keys.Enter)
                       Assert.Same(grid, f.ActiveControl)
                   End Using
               End Sub)
    End Sub

    <Fact>
    Public Sub 閉じるとき変更があれば登録を確認し_取消は閉じず_はいは登録して閉じる()
        TestDb.Reset()
        Ui.Run(Sub()
                   Dim f As New TestScreen("TestScreen")
                   f.Show()
                   f.Changed = True
                   ' Answer sets the reply for the next message box and returns a function giving
                   ' its text as title|body, or Nothing if no box appeared.
                   Dim msg = Dialogs.Answer(DialogResult.Cancel)
                   Screens.Press(f, Keys.F12)
                   Assert.Equal("処 称 - 確認 [Q0005]|変更箇所があります。登録しますか？", msg())
                   ' Cancel keeps the form open and runs no update.
                   Assert.False(f.IsDisposed)
                   Assert.Empty(f.Calls)

                   msg = Dialogs.Answer(DialogResult.Yes)
                   Screens.Press(f, Keys.F12)
                   Assert.NotNull(msg())
                   ' Yes runs UpdProc and then closes the form.
                   Assert.Equal({"Upd"}, f.Calls)
                   Assert.True(f.IsDisposed)

                   ' 変更が無ければ確認せずに閉じる
                   Dim g As New TestScreen("TestScreen")
                   g.Show()
                   msg = Dialogs.Answer(DialogResult.Cancel)
                   Screens.Press(g, Keys.F12)
                   Assert.Null(msg())
                   Assert.True(g.IsDisposed)
               End Sub)
    End Sub

    <Fact>
    Public Sub 子画面を閉じると戻り値と値が親画面のrcvDataに渡り_親画面が使えるようになる()
        TestDb.Reset()
        Ui.Run(Sub()
                   Using owner As New TestScreen("TestOwner")
                       owner.Show()
                       ' 子画面は別の名前で「更新あり」を返し、親画面は OK と比べる (MEN010F020 と MEN010F010 の組)
                       Dim child As New TestScreen("TestChild")
                       ' nextForm shows the child and disables the owner until the child closes.
                       Assert.True(owner.nextForm(child))
                       Assert.False(owner.Enabled)
                       child.FormReturn = frmBase.Enum_FormReturn.SUCCESS_UPD
                       ' Both must be set before F12, since they reach the owner when the child
                       ' closes.
                       child.ReturnValue = 5
                       Screens.Press(child, Keys.F12)
                       Dialogs.Pump()
                       Assert.True(owner.Enabled)
                       Assert.Equal(clsConst.CST_FORMRETURN_OK, owner.ReturnCodes.Single())
                       ' The key is the child's Name and the value is its ReturnValue.
                       Assert.Equal("TestChild", owner.Received(0).Key)
                       Assert.Equal(5, owner.Received(0).Value)

                       ' 戻り値を設定せずに閉じた子画面は eClosing を返す
                       Dim child2 As New TestScreen("TestChild2")
                       owner.nextForm(child2)
                       Screens.Press(child2, Keys.F12)
                       Dialogs.Pump()
                       ' Index 1, since rcvData fills both lists in close order.
                       Assert.Equal(frmBase.Enum_FormReturn.eClosing, owner.ReturnCodes(1))
                       Assert.Equal("TestChild2", owner.Received(1).Key)

                       ' ロード中に閉じた子画面は表示されず (nextForm が False)、親画面は使えるまま
                       Dim child3 As New TestScreen("TestChild3") With {.FailLoad = True}
                       Assert.False(owner.nextForm(child3))
                       Dialogs.Pump()
                       Assert.True(owner.Enabled)
                       ' Still 2, because no rcvData call came from child3.
                       Assert.Equal(2, owner.ReturnCodes.Count)
                   End Using
               End Sub)
    End Sub

    <Fact>
    Public Sub 閉じるときに保存した前回値が次に開いたとき戻り_利用者ごとに分かれる()
        TestDb.Reset()
        Ui.Run(Sub()
                   Dim f As New TestScreen("TestScreen")
                   f.Show()
                   Assert.False(f.chk101.Checked)
                   ' A fresh database has no saved values, so the box is unchecked and the value
                   ' is 1.
                   Assert.Equal(1, f.cmb102.SelectedValue)
                   f.chk101.Checked = True
                   f.cmb102.SelectedValue = CInt(clsConst.Enum_OverWrite.Complementary)
                   ' Changed is False, so F12 closes without asking and saves the last values.
                   Screens.Press(f, Keys.F12)
                   Assert.True(f.IsDisposed)

                   Using g As New TestScreen("TestScreen")
                       g.Show()
                       Assert.True(g.chk101.Checked)
                       ' g is a new instance under the same screen name and gets both values back.
                       Assert.Equal(0, g.cmb102.SelectedValue)
                   End Using
                   Try
                       clsSysMst.setLoginId("other")
                       Using h As New TestScreen("TestScreen")
                           h.Show()
                           ' Another login id has no saved value, so the default comes back.
                           Assert.False(h.chk101.Checked)
                       End Using
                   Finally
                       ' Reset so the other tests run as the default user.
                       clsSysMst.setLoginId(Nothing)
                   End Try
               End Sub)
    End Sub

    <Fact>
    Public Sub 他の端末が開いている患者は開けず_閉じると起動状態が消える()
        ' The seeded row holds patient 0000000001 for form MEN010F010 on host OTHERPC, and the
        ' screen is named MEN010F010 to match it.
        TestDb.Reset("INSERT INTO XTI_START_STATUS (HOST_NM, USER_ID, FORM_ID, PATIENT_NO, START_DT) VALUES ('OTHERPC', 'u2', 'MEN010F010', '0000000001', '2024-01-01')")
        Ui.Run(Sub()
                   Using f As New TestScreen("MEN010F010")
                       f.Show()
                       Dim msg = Dialogs.Answer(DialogResult.OK)
                       ' P is that patient, so starting fails and an E0039 message names the other
                       ' host and user.
                       Assert.False(f.setStartStatus(P))
                       Assert.Contains("[E0039]|端末 OTHERPC (u2) で開いている患者は起動できません。", msg())
                       Assert.True(f.setStartStatus(True))
                       ' Moves this host's row to another patient; the query finds the row by
                       ' CST_HOST_NM.
                       Assert.True(f.updStartStatus("0000000002"))
                       Assert.Equal("0000000002", TestDb.Scalar("SELECT PATIENT_NO FROM XTI_START_STATUS WHERE HOST_NM = @p0", clsConst.CST_HOST_NM))
                       f.delStartStatus()
                       ' Only OTHERPC's row is left, so delStartStatus removed just this host's
                       ' row.
                       Assert.Equal(1, Convert.ToInt32(TestDb.Scalar("SELECT COUNT(*) FROM XTI_START_STATUS")))
                   End Using
               End Sub)
    End Sub

    <Fact>
    Public Sub 溜めた入力エラーはエラー一覧に出て_親画面のrcvDataに渡した値が届く()
        TestDb.Reset()
        Ui.Run(Sub()
                   Using f As New TestScreen("TestScreen")
                       f.Show()
                       ' Each call adds a message id, an optional control name, a title and
                       ' replacement words. The expected texts below show how the words fill each
                       ' message.
                       f.addErrList("E0035", Nothing, "入退院情報", {"入退院歴の順番", Nothing})
                       f.addErrList("E0016", f.chk101.Name, "終了日", "終了日", Nothing)
                       Assert.Equal(2, f.getErrCount())
                       ' nextErrForm shows the XCM020F010 list as an owned form and empties the
                       ' error count. It also hands YES to the owner's rcvData under the key
                       ' XCM020F010.
                       f.nextErrForm("YES")
                       Dialogs.Pump()
                       Assert.Equal(0, f.getErrCount())
                       Dim err As XCM020F010 = f.OwnedForms.OfType(Of XCM020F010)().Single()
                       Dim rows = DirectCast(err.dgv004XCM020F010.DataSource, DataTable).Rows
                       ' Rows keep the order in which the errors were added.
                       Assert.Equal("入退院歴の順番が正しくありません。", rows(0)("MSG_TEXT"))
                       Assert.Equal("終了日が入力されていません。", rows(1)("MSG_TEXT"))
                       Assert.Equal("XCM020F010", f.Received.Single().Key)
                       Assert.Equal("YES", f.Received.Single().Value)
                       ' The owner stays enabled afterwards.
                       Assert.True(f.Enabled)
                   End Using
               End Sub)
    End Sub

End Class
