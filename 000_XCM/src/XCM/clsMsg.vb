Namespace XCM

    ''' <summary>
    ''' （説明）メッセージマスタ (XTM_MESSAGE) のメッセージ
    ''' </summary>
    ''' <remarks>frmBase.confMsg / showMsg が使う。初回参照時に全件を読み込んで保持する。</remarks>
    Public Class clsMsg

#Region "データクラス"

        ''' <summary>
        ''' メッセージ1件
        ''' </summary>
        Public Class datMessage
            ''' <summary>メッセージコード (先頭1文字が区分 E:エラー I:情報 Q:確認 W:警告)</summary>
            Public MSG_CD As String = ""
            ''' <summary>メッセージ本文 ({0}, {1}… に埋め込み文字列が入る)</summary>
            Public MSG_TEXT As String = ""

            ''' <summary>区分</summary>
            Public ReadOnly Property Kind() As String
                Get
                    ' An empty or missing code counts as information, so Icon, Buttons and Caption
                    ' fall into their information cases instead of failing on Substring.
                    If String.IsNullOrEmpty(MSG_CD) Then Return "I"
                    ' Only the first character decides the kind, upper-cased, so "e001" and "E001"
                    ' are both errors; any other letter, or a digit, reaches the Else branches
                    ' below.
                    Return MSG_CD.Substring(0, 1).ToUpper
                End Get
            End Property

            ''' <summary>区分に応じたアイコン</summary>
            Public ReadOnly Property Icon() As MessageBoxIcon
                Get
                    ' Kind is worked out again on each read, so changing MSG_CD after loading
                    ' changes the icon too.
                    Select Case Kind
                        Case "E" : Return MessageBoxIcon.Error
                        Case "W" : Return MessageBoxIcon.Warning
                        Case "Q" : Return MessageBoxIcon.Question
                        Case Else : Return MessageBoxIcon.Information
                    End Select
                End Get
            End Property

            ''' <summary>区分に応じたボタン (確認は はい／いいえ)</summary>
            Public ReadOnly Property Buttons() As MessageBoxButtons
                Get
                    ' Only confirmation messages get Yes/No; every other kind, including unknown
                    ' letters, gets a single OK button.
                    If Kind = "Q" Then Return MessageBoxButtons.YesNo
                    Return MessageBoxButtons.OK
                End Get
            End Property

            ''' <summary>タイトル (区分名と画面名とコード)</summary>
            Public Function Caption(ByVal pFormText As String) As String
                Dim nm As String
                Select Case Kind
                    Case "E" : nm = "エラー"
                    Case "W" : nm = "警告"
                    Case "Q" : nm = "確認"
                    Case Else : nm = "情報"
                End Select
                ' With no screen text the caption is just kind and code, e.g. "エラー [E001]"; with
                ' pFormText "Patient" and kind Q it becomes "Patient - 確認 [Q010]".
                If String.IsNullOrEmpty(pFormText) Then Return nm & " [" & MSG_CD & "]"
                Return pFormText & " - " & nm & " [" & MSG_CD & "]"
            End Function

            ''' <summary>
            ''' 埋め込み文字列を入れた本文
            ''' </summary>
            ''' <param name="args">埋め込み文字列 (Nothing で終わる)</param>
            Public Function Format(ByVal args() As String) As String
                ' Arguments are copied up to the first Nothing, so {"A", Nothing, "C"} keeps only
                ' "A"; a Nothing array gives an empty list.
                Dim list As New List(Of String)
                If args IsNot Nothing Then
                    For Each s As String In args
                        If s Is Nothing Then Exit For
                        list.Add(s)
                    Next
                End If
                Dim text As String = MSG_TEXT
                ' Records made by getMessageRec for unknown codes have empty text, so this branch
                ' returns e.g. "E999 A B" instead of a blank message.
                If String.IsNullOrEmpty(text) Then
                    ' マスタに無いコードはコードと埋め込み文字列をそのまま出す
                    Return MSG_CD & " " & String.Join(" ", list.ToArray)
                End If
                ' Only {0} to {9} are replaced and missing arguments become empty, so "{0} is {1}"
                ' with {"Name"} gives "Name is "; {10} and higher stay in the text as written.
                For i As Integer = 0 To 9
                    Dim s As String = If(i < list.Count, list(i), "")
                    text = text.Replace("{" & i.ToString & "}", s)
                Next
                Return text
            End Function
        End Class

#End Region

#Region "メンバー変数"
        ''' <summary>
        ''' Holds every master row keyed by trimmed code, ignoring case; it is Nothing until the
        ''' first lookup, and nothing in this class reloads it after that.
        ''' </summary>
        Private Shared _messages As Dictionary(Of String, datMessage) = Nothing
        Private Shared ReadOnly _lock As New Object
#End Region

#Region "メソッド"

        ''' <summary>
        ''' メッセージを取得する
        ''' </summary>
        ''' <param name="pMsgCd">メッセージコード</param>
        ''' <returns>メッセージ (マスタに無いときは本文が空)</returns>
        Public Shared Function getMessageRec(ByVal pMsgCd As String) As datMessage
            ' The lock makes the first load run once even when several threads ask together; later
            ' calls only read the dictionary under the same lock.
            SyncLock _lock
                If _messages Is Nothing Then _messages = loadMessages()
                Dim rec As datMessage = Nothing
                ' A Nothing code skips TryGetValue, which throws on a null key, and falls through
                ' to the empty record below.
                If pMsgCd IsNot Nothing AndAlso _messages.TryGetValue(pMsgCd, rec) Then Return rec
            End SyncLock
            ' Unknown codes get a new record with empty text on each call; it is not added to the
            ' cache, so Format's fallback shows the code.
            Return New datMessage With {.MSG_CD = If(pMsgCd, "")}
        End Function

        ''' <summary>
        ''' メッセージ本文を取得する (埋め込み文字列を入れる)
        ''' </summary>
        ''' <param name="pMsgCd">メッセージコード</param>
        ''' <param name="args">埋め込み文字列 (Nothing で終わる)</param>
        Public Function getMessage(ByVal pMsgCd As String, ByVal ParamArray args() As String) As String
            ' ParamArray lets callers pass the substitutions inline after the code; they fill {0},
            ' {1} and so on in that order.
            Return getMessageRec(pMsgCd).Format(args)
        End Function

        ''' <summary>
        ''' メッセージマスタを読み込む
        ''' </summary>
        Private Shared Function loadMessages() As Dictionary(Of String, datMessage)
            ' Ignoring case, together with the Trim below, lets a stored "E001 " be found by a
            ' caller asking for "e001".
            Dim ret As New Dictionary(Of String, datMessage)(StringComparer.OrdinalIgnoreCase)
            Dim list As New ArrayList
            ' The connection lives only for this query; Using closes it before the rows are turned
            ' into the dictionary.
            Using db As New clsDB(clsSysMst.ctlConfigData, False)
                db.setSQL("SELECT MSG_CD, MSG_TEXT FROM XTM_MESSAGE")
                db.execQuery(GetType(datMessage), list)
            End Using
            For Each rec As datMessage In list
                ' Assigning by key instead of Add lets duplicate codes (after trimming, ignoring
                ' case) overwrite each other, so the last row read wins instead of throwing.
                ret(rec.MSG_CD.Trim) = rec
            Next
            Return ret
        End Function

#End Region

    End Class

End Namespace
