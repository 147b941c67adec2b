' XCM の入力コントロールと一覧 (BT_*) の規則のテスト。
Imports System.ComponentModel
Imports System.Drawing
Imports System.Reflection
Imports System.Windows.Forms
Imports XCM

''' <summary>テスト用の明細行テンプレート (番号のラベル、金額のラベル、フラグのチェック)</summary>
Public Class CtlTestDetail
    Inherits BT_MultiRowDetail

    ''' <summary>
    ''' The names lblNo, lblCost and chkFlg are what the clsItem ControlName values refer to.
    ''' </summary>
    Public Sub New()
        Controls.Add(New Label With {.Name = "lblNo", .Location = New Point(0, 0), .Size = New Size(40, 20)})
        Controls.Add(New Label With {.Name = "lblCost", .Location = New Point(40, 0), .Size = New Size(80, 20)})
        Controls.Add(New BT_CheckBox With {.Name = "chkFlg", .Location = New Point(120, 0), .Size = New Size(20, 20)})
        ' The three controls sit side by side at x 0, 40 and 120, so the template is 40 + 80 + 20
        ' = 140 wide.
        Size = New Size(140, 20)
    End Sub
End Class

Public Class ControlsTests

    ''' <summary>保護されたイベント発生メソッド (OnValidating など) を呼ぶ</summary>
    Private Shared Sub raise(ctl As Control, method As String, e As EventArgs)
        ' OnXxx methods are Protected, so they are found by reflection on Control. Invoking the
        ' base MethodInfo still dispatches to any override in the given control.
        GetType(Control).GetMethod(method, BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(ctl, {e})
    End Sub

    Private Shared Function validating(ctl As Control) As Boolean
        Dim e As New CancelEventArgs
        raise(ctl, "OnValidating", e)
        ' True when no handler set Cancel, the same test WinForms uses to let focus leave a
        ' control.
        Return Not e.Cancel
    End Function

    <Fact>
    Public Sub BT_Date_入力を日付にし空は最小値_日付でない入力は離れられない()
        Ui.Run(Sub()
                   Using dte As New BT_Date
                       ' Eight digits with no separators parse as year, month and day.
                       dte.Text = "20240305"
                       Assert.Equal(New Date(2024, 3, 5), dte.DateValue)
                       Assert.True(validating(dte))
                       ' The text is reformatted with slashes only after Validated is raised.
                       raise(dte, "OnValidated", EventArgs.Empty)
                       Assert.Equal("2024/03/05", dte.Text)

                       ' Nothing clears the text, reads back as Date.MinValue, and still passes
                       ' validation.
                       dte.DateValue = Nothing
                       Assert.Equal("", dte.Text)
                       Assert.Equal(Date.MinValue, dte.DateValue)
                       Assert.True(validating(dte))

                       ' A day that does not exist leaves DateValue at MinValue and fails
                       ' validation, which keeps focus in the control.
                       dte.Text = "2024/02/30"
                       Assert.Equal(Date.MinValue, dte.DateValue)
                       Assert.False(validating(dte))
                   End Using
               End Sub)
    End Sub

    <Fact>
    Public Sub BT_Number_範囲と小数桁と符号を守り_桁区切りを除いた値を返す()
        Ui.Run(Sub()
                   ' The range bounds are strings; one decimal place and comma formatting are on.
                   Using num As New BT_Number With {.Minimum = "0", .Maximum = "99999", .DecimalPlaces = 1, .CommaFormat = True}
                       ' Checks each rule in turn: 99999 is the top, 100000 is over it, -1 is
                       ' under 0, 1.25 has two decimals, and 1a is not a number.
                       num.Text = "99999" : Assert.True(validating(num))
                       num.Text = "100000" : Assert.False(validating(num))
                       num.Text = "-1" : Assert.False(validating(num))
                       num.Text = "1.25" : Assert.False(validating(num))
                       num.Text = "1a" : Assert.False(validating(num))
                       ' With no Validated raised, the text stays as typed while DblValue parses
                       ' it.
                       num.Text = "12345.5"
                       Assert.Equal("12345.5", num.Text)
                       Assert.Equal(12345.5, num.DblValue)
                       ' Six digits are over the 99999 maximum.
                       num.Text = "123456"
                       Assert.False(validating(num))
                   End Using
               End Sub)
    End Sub

    <Fact>
    Public Sub BT_MultiComboBox_コードで行を選び名称を表示し_一覧にないコードは消す()
        Ui.Run(Sub()
                   Using frm As New Form
                       Dim tbl As New DataTable
                       tbl.Columns.Add("CD") : tbl.Columns.Add("NM")
                       tbl.Rows.Add("01", "内科") : tbl.Rows.Add("02", "外科")
                       Dim lbl As New Label With {.Name = "lblNm"}
                       ' The code is shown in the box, and NM goes to the control named by
                       ' LinkControl, which is found by name on the form. Both controls are added
                       ' before DataSource is set.
                       Dim cmb As New BT_MultiComboBox With {.DisplayMember = "CD", .ValueMember = "CD", .DisplayMemberEx = "NM", .LinkControl = "lblNm"}
                       frm.Controls.AddRange(New Control() {cmb, lbl})
                       cmb.DataSource = tbl

                       ' Typing a listed code selects its row and fills the label.
                       cmb.Text = "02"
                       Assert.Equal("02", cmb.SelectedValue)
                       Assert.Equal("外科", cmb.SelectedRowValue("NM"))
                       Assert.Equal("外科", lbl.Text)

                       ' An unlisted code clears the selected row and the label at once, but the
                       ' text itself is cleared only on validating.
                       cmb.Text = "99"
                       Assert.Null(cmb.SelectedRowValue)
                       Assert.Equal("", lbl.Text)
                       validating(cmb)
                       Assert.Equal("", cmb.Text)

                       ' With FindChk off, an unlisted code is kept.
                       cmb.FindChk = False
                       cmb.Text = "99"
                       validating(cmb)
                       Assert.Equal("99", cmb.Text)
                   End Using
               End Sub)
    End Sub

    <Fact>
    Public Sub BT_MultiRow_データ行を表示し_選択とダブルクリックの行をデータ行の位置で知らせる()
        Ui.Run(Sub()
                   Using frm As New Form
                       ' AssemblyName and DetailControlName point at CtlTestDetail in this test
                       ' assembly; each shown row gets its own set of the template's controls.
                       Dim mlr As New BT_MultiRow With {.AssemblyName = "Tests", .DetailControlName = "CtlTestDetail", .Size = New Size(200, 100)}
                       mlr.Items.Add(New BT_MultiRow.clsItem With {.ControlName = "lblNo", .DataPropertyName = "NO"})
                       ' Format applies to the bound value, so a COST of 3000 shows as 3,000.
                       mlr.Items.Add(New BT_MultiRow.clsItem With {.ControlName = "lblCost", .DataPropertyName = "COST", .Format = "#,##0"})
                       frm.Controls.Add(mlr)
                       Dim tbl As New DataTable
                       tbl.Columns.Add("NO", GetType(Integer)) : tbl.Columns.Add("COST", GetType(Decimal))
                       For i As Integer = 1 To 3
                           tbl.Rows.Add(i, i * 1000D)
                       Next
                       ' The filter hides the NO 2 row. The control follows DefaultView, so it
                       ' shows 2 rows, and row 1 holds NO 3.
                       tbl.DefaultView.RowFilter = "NO <> 2"
                       Dim events As New List(Of String)
                       AddHandler mlr.DataBindingComplete, Sub(s, e) events.Add("bind")
                       ' Index is the row's position in the table, and DetailIndex is its shown
                       ' position.
                       AddHandler mlr.SelectedIndexChanged, Sub(s, e) events.Add("sel" & e.Index & "/" & e.DetailIndex)
                       AddHandler mlr.Row_DoubleClick, Sub(s, e) events.Add("dbl" & e.Index)

                       mlr.DataSource = tbl
                       Assert.Equal(2, mlr.RowCount)
                       Assert.Equal("3", mlr.Rows(1).Control("lblNo").Text)
                       Assert.Equal("3,000", mlr.Rows(1).Control("lblCost").Text)
                       Assert.Equal(-1, mlr.SelectedIndex)

                       ' SelectRow takes the table position: 2 is NO 3, which is shown second,
                       ' hence sel2/1.
                       mlr.SelectRow(2)
                       Assert.Equal(2, mlr.SelectedIndex)
                       ' Double-clicking a label inside a row raises Row_DoubleClick for that row.
                       raise(mlr.Rows(0).Control("lblCost"), "OnDoubleClick", EventArgs.Empty)
                       ' DataBindingComplete fires once for the binding, before any selection.
                       Assert.Equal({"bind", "sel2/1", "dbl0"}, events.ToArray)

                       mlr.DataSource = Nothing
                       Assert.Equal(0, mlr.RowCount)
                   End Using
               End Sub)
    End Sub

    <Fact>
    Public Sub BT_MultiRow_入力を書き戻し_空行への入力で行を追加する()
        Ui.Run(Sub()
                   Using frm As New Form
                       ' AllowUpdate writes input back to the table, and AllowUserToAddRows keeps
                       ' one empty row after the data, so one data row gives RowCount 2.
                       Dim mlr As New BT_MultiRow With {.AssemblyName = "Tests", .DetailControlName = "CtlTestDetail", .AllowUpdate = True, .AllowUserToAddRows = True}
                       mlr.Items.Add(New BT_MultiRow.clsItem With {.ControlName = "chkFlg", .DataPropertyName = "FLG"})
                       frm.Controls.Add(mlr)
                       Dim tbl As New DataTable
                       tbl.Columns.Add("FLG", GetType(String))
                       tbl.Rows.Add("0")
                       ' AcceptChanges makes the row Unchanged, so the later Delete only marks it
                       ' and the row stays in tbl.Rows.
                       tbl.AcceptChanges()
                       Dim added As BT_MultiRow.MultiRowEventArgs = Nothing
                       AddHandler mlr.Row_Added, Sub(s, e) added = e

                       mlr.DataSource = tbl
                       Assert.Equal(2, mlr.RowCount)
                       DirectCast(mlr.Rows(0).Control("chkFlg"), CheckBox).Checked = True
                       ' A checked chkFlg is written back as the string 1.
                       Assert.Equal("1", tbl.Rows(0)("FLG"))

                       ' Input into the empty row adds a table row and raises Row_Added with its
                       ' position 1 and the edited control. A new empty row then appears.
                       DirectCast(mlr.Rows(1).Control("chkFlg"), CheckBox).Checked = True
                       Assert.Equal(2, tbl.Rows.Count)
                       Assert.Equal(1, added.Index)
                       Assert.Equal("chkFlg", added.CurrentControl.Name)
                       Assert.Equal("1", tbl.Rows(1)("FLG"))
                       Assert.Equal(3, mlr.RowCount)

                       tbl.Rows(0).Delete()
                       mlr.Requery()
                       Assert.Equal(2, mlr.RowCount)
                       ' The deleted row still sits at table position 0, so the remaining data row
                       ' reports Index 1 while being shown first.
                       Assert.Equal(1, mlr.Rows(0).Index)
                   End Using
               End Sub)
    End Sub

End Class
