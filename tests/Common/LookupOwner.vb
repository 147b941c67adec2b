' LookupOwner: 検索・登録の子画面を開いて操作し、呼出元の rcvData が受け取ったものを返す (XSP・XMS の子画面のテスト)
Imports System.Windows.Forms
Imports XCM

Friend Class LookupOwner
    Inherits frmBase
    ''' <summary>
    ''' Holds every rcvData call in arrival order, duplicates included; Open expects exactly one
    ''' entry.
    ''' </summary>
    Public Received As New List(Of KeyValuePair(Of frmBase.Enum_FormReturn, DictionaryEntry))
    Public Overrides Sub rcvData(ByVal ret As Enum_FormReturn, ByVal de As DictionaryEntry)
        Received.Add(New KeyValuePair(Of Enum_FormReturn, DictionaryEntry)(ret, de))
    End Sub

    ''' <summary>呼出元から子画面を開き、操作して閉じる。呼出元の受け取った (戻り値, キーと値) を返す</summary>
    Public Shared Function Run(create As Func(Of frmBase), act As Action(Of frmBase), Optional setup As Action(Of LookupOwner) = Nothing) As List(Of KeyValuePair(Of frmBase.Enum_FormReturn, DictionaryEntry))
        Dim got As List(Of KeyValuePair(Of frmBase.Enum_FormReturn, DictionaryEntry)) = Nothing
        ' Ui.Run runs the whole sequence on the shared STA thread and waits for it, so got is set,
        ' or the exception rethrown, before Run returns.
        Ui.Run(Sub()
                   Dim own As New LookupOwner()
                   If setup IsNot Nothing Then setup(own)
                   own.Show()
                   Dim child = create()
                   own.nextForm(child)
                   act(child)
                   ' The first pump lets work queued by act finish. The close happens only if act
                   ' left the child open. The second pump lets rcvData posted after the close
                   ' arrive before Received is read.
                   Dialogs.Pump()
                   If Not child.IsDisposed Then child.Close()
                   Dialogs.Pump()
                   got = own.Received
                   own.Close()
               End Sub)
        Return got
    End Function

    ''' <summary>子画面を開き、操作 (act) の後で閉じ、受け取った戻り値を一つ返す</summary>
    Public Shared Function Open(frm As frmBase, act As Action(Of frmBase)) As KeyValuePair(Of frmBase.Enum_FormReturn, DictionaryEntry)
        ' Assert.Single fails the test unless the owner received exactly one return.
        Return Assert.Single(Run(Function() frm, act))
    End Function

    ''' <summary>画面の一覧 (DataGridView) の列の値</summary>
    Public Shared Function Column(frm As Form, grid As String, col As String) As String()
        Dim dgv = DirectCast(frm.Controls.Find(grid, True)(0), DataGridView)
        ' The grid must be bound to DataRowView items, or DirectCast throws. Convert.ToString
        ' turns DBNull cells into "".
        Return dgv.Rows.Cast(Of DataGridViewRow)().Select(Function(r) Convert.ToString(DirectCast(r.DataBoundItem, DataRowView)(col))).ToArray()
    End Function

    ''' <summary>画面のコントロール</summary>
    Public Shared Function Ctl(Of T As Control)(frm As Form, name As String) As T
        ' Find(...)(0) throws IndexOutOfRangeException when no control has that name.
        Return DirectCast(frm.Controls.Find(name, True)(0), T)
    End Function
End Class
