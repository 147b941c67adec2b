' Loads, shows and saves one record, held in _asst1 and keyed by PatientNo, HspHistoryNo and ChNo,
' as a group label and a checkbox for each item master entry at positions 1 to 132. The load
' handler reads the record, or starts a blank one with those keys, and keeps a snapshot in
' _asst1bk. It then reads the item master into slAsst1Itm and captions the controls, and Shown
' calls repaint to tick the boxes from the values held under each item code. PreUpdProc reports
' whether any visible box differs from its stored value, UpdProc writes every listed box back as
' -1 or 0, and DBProc replaces the stored row in one transaction, restoring _asst1 from the
' snapshot on failure. ClosedProc releases the three shared fields only when the form really
' closes.
Imports XCM
Imports XSP
Imports Ini = XCM.clsIniFile
Imports Def = XCM.clsCOMMON
Imports Fnc = XCM.clsFunctions
Imports Msg = XCM.clsMSG
Imports Xls = XCM.clsExcel
Imports Sys = XCM.clsSysMst

Partial Public Class MEN080F010
  Inherits MEN000F040

#Region " [プロパティ] "
#End Region

#Region " [イベント] "

  ''' <summary>
  ''' 画面終了時
  ''' </summary>
  ''' <param name="sender"></param>
  ''' <param name="e"></param>
  ''' <remarks></remarks>
  Private Sub MEN080F010_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
    log(clsSysMst.logLevel.FineST, "MEN080F010_FormClosing" _
      , "画面終了時 Start")
    Try
      ' ClosingProc is skipped after a failed load, because the record and item list may never
      ' have been filled, and it is also skipped when an earlier handler has already cancelled the
      ' close.
      If Not (Me.LoadError) AndAlso Not (e.Cancel) Then Call Me.ClosingProc() '---[2-1]
    Catch ex As Exception
      ' Setting Cancel keeps the form open after a closing failure, and the same flag then makes
      ' ClosedProc return without releasing anything.
      e.Cancel = True
      Me.ErrorProc(ex, True)
    Finally
      ' Runs on every path, so e.Cancel decides whether ClosedProc releases the cached data.
      Call Me.ClosedProc(e.Cancel)
    End Try
  End Sub

  ''' <summary>
  ''' 画面ロード時
  ''' </summary>
  ''' <param name="sender"></param>
  ''' <param name="e"></param>
  ''' <remarks></remarks>
  Private Sub MEN080F010_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
    ' Skips all data loading in the designer and when a load error was already flagged; the empty
    ' Then branch is the path that continues.
    If Not Me.DesignMode AndAlso Not (Me.LoadError) Then

    Else
      Exit Sub
    End If

    log(clsSysMst.logLevel.FineST, "MEN080F010_Load" _
      , "画面ロード時 Start")

    Dim itm As datMTM_ASST1_ITM = Nothing

    Try
      '初期処理
      Me.F10TabControl = Me.tab001MEN080F010 '---[1-4]

      ' One connection serves both the record read and the item master read. It is disposed at End
      ' Using, before the tab headings are fetched, and those fetches take no connection argument.
      Using ctlDB As New clsDB(Sys.ctlConfigData, False)

        '補足情報１をＤＢより取得する
        Using ctrlASST1 As New clsMTI_ASST1
          ' Nothing here is treated as no stored record for these three keys.
          Me._asst1 = ctrlASST1.getAsst1OneRec(ctlDB, Me.PatientNo, Me.HspHistoryNo, Me.ChNo)
        End Using

        ' A missing record becomes a blank one carrying the three keys, so repaint, UpdProc and
        ' DBProc always have a non-null _asst1. The copy taken right after this block is what
        ' DBProc restores from when saving fails.
        If Me._asst1 Is Nothing Then
          'データがない場合は新規登録とする
          Me._asst1 = New datMTI_ASST1_OneRec
          Me._asst1.PATIENT_NO = Me.PatientNo
          Me._asst1.HSP_HISTORY_NO = Me.HspHistoryNo
          Me._asst1.CH_NO = Me.ChNo
        End If

        'アンドゥ用に取得／設定した補足項目１をＢＫする
        Me._asst1bk = Me._asst1.Copy

        '項目マスタを取得する
        Using ctlMTM_ASST1_ITM As New clsMTM_ASST1_ITM
          ' The list is keyed by display position as an integer, and its values are
          ' datMTM_ASST1_ITM; positions absent from it keep their controls as the designer left
          ' them.
          Me.slAsst1Itm = ctlMTM_ASST1_ITM.getAsst1ItmSortedList(ctlDB)
        End Using

        ' With an empty item master the screen has nothing to show, so the error is reported and
        ' EndProc4Load ends the load; the Exit Sub inside Using still disposes the connection.
        If Me.slAsst1Itm.Count = 0 Then
          Call Me.showMsg("E0009", "補足項目１項目マスタ", "マスタ保守", Nothing)
          Call Me.EndProc4Load()
          Exit Sub
        End If
      End Using

      'タブ見出し名を取得し設定する (RPT_TYPE=11, 12)
      '補足項目１のタブ見出し情報を取得する
      Dim orgTabTxt11 As String
      Dim orgTabTxt12 As String
      Using ctlMTM_ASST_TAB As New clsMTM_ASST_TAB
        ' The heading for type 11 captions tpg002 and the heading for type 12 captions tpg155.
        orgTabTxt11 = ctlMTM_ASST_TAB.getAsstTabtmInfo("11")
        orgTabTxt12 = ctlMTM_ASST_TAB.getAsstTabtmInfo("12")
      End Using

      ' Only the case where both headings are missing is an error. If just one is Nothing, the
      ' load continues and that page's Text is assigned Nothing, which a WinForms control shows as
      ' empty.
      If orgTabTxt11 Is Nothing AndAlso orgTabTxt12 Is Nothing Then
        Call Me.showMsg("E0009", "補足項目タブマスタ", "マスタ保守", Nothing)
        Call Me.EndProc4Load()
        Exit Sub
      End If

      '取得したタブ見出し情報を設定する
      Me.tpg002MEN080F010.Text = orgTabTxt11
      Me.tpg155MEN080F010.Text = orgTabTxt12

      '各項目の分類・項目名ラベルの設定する
      For i As Integer = 1 To CST_MAX_ASST_ITM
        ' Positions beyond 132 would get the detached controls returned by the Case Else branches
        ' of the lookups, so their settings would have no visible effect.
        If Me.slAsst1Itm.ContainsKey(i) Then
          itm = DirectCast(Me.slAsst1Itm(i), datMTM_ASST1_ITM)

          '分類名
          With GetAsst1ItmGrpCdLabel(i)
            ' Visibility of both the group label and the checkbox follows ITEM_NM, not GRP_CD. An
            ' item with a name but a blank group shows an empty label, and an item with no name
            ' hides both controls even when GRP_CD is set.
            If String.IsNullOrEmpty(itm.ITEM_NM) Then
              .Visible = False
            Else
              .Visible = True
              .Text = itm.GRP_CD
            End If
          End With

          '項目名
          With GetAsst1ItmCheckBox(i)
            If String.IsNullOrEmpty(itm.ITEM_NM) Then
              .Visible = False
            Else
              .Visible = True
              .Text = itm.ITEM_NM
            End If
          End With

        End If
      Next

    Catch ex As Exception
      ' Any failure during load is reported and ends the load through EndProc4Load; Finally only
      ' drops the local reference.
      Me.ErrorProc(ex, True)
      Call Me.EndProc4Load()
      Exit Sub
    Finally
      itm = Nothing
    End Try

  End Sub

  ''' <summary>
  ''' After the first display, repaint copies the stored values into the checkboxes. This is skipped
  ''' in the designer or after a failed load, and a failure here ends the screen through
  ''' EndProc4Shown.
  ''' </summary>
  Private Sub MEN080F010_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
    If Not Me.DesignMode AndAlso Not (Me.LoadError) Then
    Else
      Exit Sub
    End If

    log(clsSysMst.logLevel.FineST, "MEN080F010_Shown" _
      , "画面初回起動時 Start")

    Try
      Call Me.repaint()
    Catch ex As Exception
      Me.ErrorProc(ex, True)
      Call Me.EndProc4Shown()
      Exit Sub
    End Try
  End Sub
#End Region

#Region " [メソッド] "

  ''' <summary>
  ''' Maps display positions 1 to 132 to the group-name labels, numbered in steps of two: position 1
  ''' is lbl011 and 72 is lbl153, then the series resumes at lbl162 for 73 and ends at lbl280 for
  ''' 132. Any other position returns a new Label that sits on no form, so writes to it never reach
  ''' the screen.
  ''' </summary>
  Private Function GetAsst1ItmGrpCdLabel(ByVal intOrder As Integer) As Label
    log(clsSysMst.logLevel.All_FineST, "GetAsst1ItmGrpCdLabel" _
      , "分類名ラベルの取得 Start")

    Try
      '順序により判断したラベルオブジェクトを戻すSelect文
      Select Case intOrder
        Case 1
          Return Me.lbl011MEN080F010
        Case 2
          Return Me.lbl013MEN080F010
        Case 3
          Return Me.lbl015MEN080F010
        Case 4
          Return Me.lbl017MEN080F010
        Case 5
          Return Me.lbl019MEN080F010
        Case 6
          Return Me.lbl021MEN080F010
        Case 7
          Return Me.lbl023MEN080F010
        Case 8
          Return Me.lbl025MEN080F010
        Case 9
          Return Me.lbl027MEN080F010
        Case 10
          Return Me.lbl029MEN080F010
        Case 11
          Return Me.lbl031MEN080F010
        Case 12
          Return Me.lbl033MEN080F010
        Case 13
          Return Me.lbl035MEN080F010
        Case 14
          Return Me.lbl037MEN080F010
        Case 15
          Return Me.lbl039MEN080F010
        Case 16
          Return Me.lbl041MEN080F010
        Case 17
          Return Me.lbl043MEN080F010
        Case 18
          Return Me.lbl045MEN080F010
        Case 19
          Return Me.lbl047MEN080F010
        Case 20
          Return Me.lbl049MEN080F010
        Case 21
          Return Me.lbl051MEN080F010
        Case 22
          Return Me.lbl053MEN080F010
        Case 23
          Return Me.lbl055MEN080F010
        Case 24
          Return Me.lbl057MEN080F010
        Case 25
          Return Me.lbl059MEN080F010
        Case 26
          Return Me.lbl061MEN080F010
        Case 27
          Return Me.lbl063MEN080F010
        Case 28
          Return Me.lbl065MEN080F010
        Case 29
          Return Me.lbl067MEN080F010
        Case 30
          Return Me.lbl069MEN080F010
        Case 31
          Return Me.lbl071MEN080F010
        Case 32
          Return Me.lbl073MEN080F010
        Case 33
          Return Me.lbl075MEN080F010
        Case 34
          Return Me.lbl077MEN080F010
        Case 35
          Return Me.lbl079MEN080F010
        Case 36
          Return Me.lbl081MEN080F010
        Case 37
          Return Me.lbl083MEN080F010
        Case 38
          Return Me.lbl085MEN080F010
        Case 39
          Return Me.lbl087MEN080F010
        Case 40
          Return Me.lbl089MEN080F010
        Case 41
          Return Me.lbl091MEN080F010
        Case 42
          Return Me.lbl093MEN080F010
        Case 43
          Return Me.lbl095MEN080F010
        Case 44
          Return Me.lbl097MEN080F010
        Case 45
          Return Me.lbl099MEN080F010
        Case 46
          Return Me.lbl101MEN080F010
        Case 47
          Return Me.lbl103MEN080F010
        Case 48
          Return Me.lbl105MEN080F010
        Case 49
          Return Me.lbl107MEN080F010
        Case 50
          Return Me.lbl109MEN080F010
        Case 51
          Return Me.lbl111MEN080F010
        Case 52
          Return Me.lbl113MEN080F010
        Case 53
          Return Me.lbl115MEN080F010
        Case 54
          Return Me.lbl117MEN080F010
        Case 55
          Return Me.lbl119MEN080F010
        Case 56
          Return Me.lbl121MEN080F010
        Case 57
          Return Me.lbl123MEN080F010
        Case 58
          Return Me.lbl125MEN080F010
        Case 59
          Return Me.lbl127MEN080F010
        Case 60
          Return Me.lbl129MEN080F010
        Case 61
          Return Me.lbl131MEN080F010
        Case 62
          Return Me.lbl133MEN080F010
        Case 63
          Return Me.lbl135MEN080F010
        Case 64
          Return Me.lbl137MEN080F010
        Case 65
          Return Me.lbl139MEN080F010
        Case 66
          Return Me.lbl141MEN080F010
        Case 67
          Return Me.lbl143MEN080F010
        Case 68
          Return Me.lbl145MEN080F010
        Case 69
          Return Me.lbl147MEN080F010
        Case 70
          Return Me.lbl149MEN080F010
        Case 71
          Return Me.lbl151MEN080F010
        Case 72
          Return Me.lbl153MEN080F010
        Case 73
          Return Me.lbl162MEN080F010
        Case 74
          Return Me.lbl164MEN080F010
        Case 75
          Return Me.lbl166MEN080F010
        Case 76
          Return Me.lbl168MEN080F010
        Case 77
          Return Me.lbl170MEN080F010
        Case 78
          Return Me.lbl172MEN080F010
        Case 79
          Return Me.lbl174MEN080F010
        Case 80
          Return Me.lbl176MEN080F010
        Case 81
          Return Me.lbl178MEN080F010
        Case 82
          Return Me.lbl180MEN080F010
        Case 83
          Return Me.lbl182MEN080F010
        Case 84
          Return Me.lbl184MEN080F010
        Case 85
          Return Me.lbl186MEN080F010
        Case 86
          Return Me.lbl188MEN080F010
        Case 87
          Return Me.lbl190MEN080F010
        Case 88
          Return Me.lbl192MEN080F010
        Case 89
          Return Me.lbl194MEN080F010
        Case 90
          Return Me.lbl196MEN080F010
        Case 91
          Return Me.lbl198MEN080F010
        Case 92
          Return Me.lbl200MEN080F010
        Case 93
          Return Me.lbl202MEN080F010
        Case 94
          Return Me.lbl204MEN080F010
        Case 95
          Return Me.lbl206MEN080F010
        Case 96
          Return Me.lbl208MEN080F010
        Case 97
          Return Me.lbl210MEN080F010
        Case 98
          Return Me.lbl212MEN080F010
        Case 99
          Return Me.lbl214MEN080F010
        Case 100
          Return Me.lbl216MEN080F010
        Case 101
          Return Me.lbl218MEN080F010
        Case 102
          Return Me.lbl220MEN080F010
        Case 103
          Return Me.lbl222MEN080F010
        Case 104
          Return Me.lbl224MEN080F010
        Case 105
          Return Me.lbl226MEN080F010
        Case 106
          Return Me.lbl228MEN080F010
        Case 107
          Return Me.lbl230MEN080F010
        Case 108
          Return Me.lbl232MEN080F010
        Case 109
          Return Me.lbl234MEN080F010
        Case 110
          Return Me.lbl236MEN080F010
        Case 111
          Return Me.lbl238MEN080F010
        Case 112
          Return Me.lbl240MEN080F010
        Case 113
          Return Me.lbl242MEN080F010
        Case 114
          Return Me.lbl244MEN080F010
        Case 115
          Return Me.lbl246MEN080F010
        Case 116
          Return Me.lbl248MEN080F010
        Case 117
          Return Me.lbl250MEN080F010
        Case 118
          Return Me.lbl252MEN080F010
        Case 119
          Return Me.lbl254MEN080F010
        Case 120
          Return Me.lbl256MEN080F010
        Case 121
          Return Me.lbl258MEN080F010
        Case 122
          Return Me.lbl260MEN080F010
        Case 123
          Return Me.lbl262MEN080F010
        Case 124
          Return Me.lbl264MEN080F010
        Case 125
          Return Me.lbl266MEN080F010
        Case 126
          Return Me.lbl268MEN080F010
        Case 127
          Return Me.lbl270MEN080F010
        Case 128
          Return Me.lbl272MEN080F010
        Case 129
          Return Me.lbl274MEN080F010
        Case 130
          Return Me.lbl276MEN080F010
        Case 131
          Return Me.lbl278MEN080F010
        Case 132
          Return Me.lbl280MEN080F010
        Case Else
          Return New Label
      End Select
    Catch ex As Exception
      Throw
    End Try
  End Function

  ''' <summary>
  ''' Same mapping as GetAsst1ItmGrpCdLabel, where each checkbox number is its label's number plus
  ''' one: position 1 is chk012, 72 is chk154, 73 is chk163 and 132 is chk281. Out-of-range
  ''' positions get a new BT_CheckBox that is not on the form.
  ''' </summary>
  Private Function GetAsst1ItmCheckBox(ByVal intOrder As Integer) As BT_CheckBox
    log(clsSysMst.logLevel.All_FineST, "GetAsst1ItmCheckBox" _
      , "補足項目チェックボックスの取得 Start")

    Try
      '順序により判断したチェックボックスオブジェクトを戻すSelect文
      Select Case intOrder
        Case 1
          Return Me.chk012MEN080F010
        Case 2
          Return Me.chk014MEN080F010
        Case 3
          Return Me.chk016MEN080F010
        Case 4
          Return Me.chk018MEN080F010
        Case 5
          Return Me.chk020MEN080F010
        Case 6
          Return Me.chk022MEN080F010
        Case 7
          Return Me.chk024MEN080F010
        Case 8
          Return Me.chk026MEN080F010
        Case 9
          Return Me.chk028MEN080F010
        Case 10
          Return Me.chk030MEN080F010
        Case 11
          Return Me.chk032MEN080F010
        Case 12
          Return Me.chk034MEN080F010
        Case 13
          Return Me.chk036MEN080F010
        Case 14
          Return Me.chk038MEN080F010
        Case 15
          Return Me.chk040MEN080F010
        Case 16
          Return Me.chk042MEN080F010
        Case 17
          Return Me.chk044MEN080F010
        Case 18
          Return Me.chk046MEN080F010
        Case 19
          Return Me.chk048MEN080F010
        Case 20
          Return Me.chk050MEN080F010
        Case 21
          Return Me.chk052MEN080F010
        Case 22
          Return Me.chk054MEN080F010
        Case 23
          Return Me.chk056MEN080F010
        Case 24
          Return Me.chk058MEN080F010
        Case 25
          Return Me.chk060MEN080F010
        Case 26
          Return Me.chk062MEN080F010
        Case 27
          Return Me.chk064MEN080F010
        Case 28
          Return Me.chk066MEN080F010
        Case 29
          Return Me.chk068MEN080F010
        Case 30
          Return Me.chk070MEN080F010
        Case 31
          Return Me.chk072MEN080F010
        Case 32
          Return Me.chk074MEN080F010
        Case 33
          Return Me.chk076MEN080F010
        Case 34
          Return Me.chk078MEN080F010
        Case 35
          Return Me.chk080MEN080F010
        Case 36
          Return Me.chk082MEN080F010
        Case 37
          Return Me.chk084MEN080F010
        Case 38
          Return Me.chk086MEN080F010
        Case 39
          Return Me.chk088MEN080F010
        Case 40
          Return Me.chk090MEN080F010
        Case 41
          Return Me.chk092MEN080F010
        Case 42
          Return Me.chk094MEN080F010
        Case 43
          Return Me.chk096MEN080F010
        Case 44
          Return Me.chk098MEN080F010
        Case 45
          Return Me.chk100MEN080F010
        Case 46
          Return Me.chk102MEN080F010
        Case 47
          Return Me.chk104MEN080F010
        Case 48
          Return Me.chk106MEN080F010
        Case 49
          Return Me.chk108MEN080F010
        Case 50
          Return Me.chk110MEN080F010
        Case 51
          Return Me.chk112MEN080F010
        Case 52
          Return Me.chk114MEN080F010
        Case 53
          Return Me.chk116MEN080F010
        Case 54
          Return Me.chk118MEN080F010
        Case 55
          Return Me.chk120MEN080F010
        Case 56
          Return Me.chk122MEN080F010
        Case 57
          Return Me.chk124MEN080F010
        Case 58
          Return Me.chk126MEN080F010
        Case 59
          Return Me.chk128MEN080F010
        Case 60
          Return Me.chk130MEN080F010
        Case 61
          Return Me.chk132MEN080F010
        Case 62
          Return Me.chk134MEN080F010
        Case 63
          Return Me.chk136MEN080F010
        Case 64
          Return Me.chk138MEN080F010
        Case 65
          Return Me.chk140MEN080F010
        Case 66
          Return Me.chk142MEN080F010
        Case 67
          Return Me.chk144MEN080F010
        Case 68
          Return Me.chk146MEN080F010
        Case 69
          Return Me.chk148MEN080F010
        Case 70
          Return Me.chk150MEN080F010
        Case 71
          Return Me.chk152MEN080F010
        Case 72
          Return Me.chk154MEN080F010
        Case 73
          Return Me.chk163MEN080F010
        Case 74
          Return Me.chk165MEN080F010
        Case 75
          Return Me.chk167MEN080F010
        Case 76
          Return Me.chk169MEN080F010
        Case 77
          Return Me.chk171MEN080F010
        Case 78
          Return Me.chk173MEN080F010
        Case 79
          Return Me.chk175MEN080F010
        Case 80
          Return Me.chk177MEN080F010
        Case 81
          Return Me.chk179MEN080F010
        Case 82
          Return Me.chk181MEN080F010
        Case 83
          Return Me.chk183MEN080F010
        Case 84
          Return Me.chk185MEN080F010
        Case 85
          Return Me.chk187MEN080F010
        Case 86
          Return Me.chk189MEN080F010
        Case 87
          Return Me.chk191MEN080F010
        Case 88
          Return Me.chk193MEN080F010
        Case 89
          Return Me.chk195MEN080F010
        Case 90
          Return Me.chk197MEN080F010
        Case 91
          Return Me.chk199MEN080F010
        Case 92
          Return Me.chk201MEN080F010
        Case 93
          Return Me.chk203MEN080F010
        Case 94
          Return Me.chk205MEN080F010
        Case 95
          Return Me.chk207MEN080F010
        Case 96
          Return Me.chk209MEN080F010
        Case 97
          Return Me.chk211MEN080F010
        Case 98
          Return Me.chk213MEN080F010
        Case 99
          Return Me.chk215MEN080F010
        Case 100
          Return Me.chk217MEN080F010
        Case 101
          Return Me.chk219MEN080F010
        Case 102
          Return Me.chk221MEN080F010
        Case 103
          Return Me.chk223MEN080F010
        Case 104
          Return Me.chk225MEN080F010
        Case 105
          Return Me.chk227MEN080F010
        Case 106
          Return Me.chk229MEN080F010
        Case 107
          Return Me.chk231MEN080F010
        Case 108
          Return Me.chk233MEN080F010
        Case 109
          Return Me.chk235MEN080F010
        Case 110
          Return Me.chk237MEN080F010
        Case 111
          Return Me.chk239MEN080F010
        Case 112
          Return Me.chk241MEN080F010
        Case 113
          Return Me.chk243MEN080F010
        Case 114
          Return Me.chk245MEN080F010
        Case 115
          Return Me.chk247MEN080F010
        Case 116
          Return Me.chk249MEN080F010
        Case 117
          Return Me.chk251MEN080F010
        Case 118
          Return Me.chk253MEN080F010
        Case 119
          Return Me.chk255MEN080F010
        Case 120
          Return Me.chk257MEN080F010
        Case 121
          Return Me.chk259MEN080F010
        Case 122
          Return Me.chk261MEN080F010
        Case 123
          Return Me.chk263MEN080F010
        Case 124
          Return Me.chk265MEN080F010
        Case 125
          Return Me.chk267MEN080F010
        Case 126
          Return Me.chk269MEN080F010
        Case 127
          Return Me.chk271MEN080F010
        Case 128
          Return Me.chk273MEN080F010
        Case 129
          Return Me.chk275MEN080F010
        Case 130
          Return Me.chk277MEN080F010
        Case 131
          Return Me.chk279MEN080F010
        Case 132
          Return Me.chk281MEN080F010
        Case Else
          Return New BT_CheckBox
      End Select
    Catch ex As Exception
      Throw
    End Try
  End Function

  ''' <summary>
  ''' 画面を再描画します。
  ''' </summary>
  ''' <remarks></remarks>
  Public Overrides Sub repaint()
    ' For every position whose item has a name, the checkbox is loaded from the form's default
    ' indexer through getCheckBoxValue. The last update date of _asst1 is shown, and in reference
    ' mode all input on the tab control is disabled. Unnamed positions are not touched, so they
    ' keep their current state.
    log(clsSysMst.logLevel.All_FineST, "repaint" _
      , "画面再描画 Start")

    Dim ctlCOMMON As clsMENCOMMON = Nothing
    Dim itm As datMTM_ASST1_ITM = Nothing
    Try
      ctlCOMMON = New clsMENCOMMON

      '各項目のチェックボックスに値を設定

      For i As Integer = 1 To CST_MAX_ASST_ITM
        If Me.slAsst1Itm.ContainsKey(i) Then
          itm = DirectCast(Me.slAsst1Itm(i), datMTM_ASST1_ITM)

          If Not String.IsNullOrEmpty(itm.ITEM_NM) Then
            ' Me(itm.ITEM_CD) reads the value held under the item's code. UpdProc writes -1 or 0
            ' back under the same code, so a save followed by a repaint round-trips through this
            ' indexer.
            GetAsst1ItmCheckBox(i).Checked = ctlCOMMON.getCheckBoxValue(Me(itm.ITEM_CD))
          End If
        End If
      Next

      'リスト外の項目ー＞更新日

      Me.lbl283MEN080F010.Text = ctlCOMMON.getDateFormat(Me._asst1.LASTUPD_DT)

      ' This runs after the values are set, so in reference mode the boxes show data but cannot be
      ' changed. Other modes do not re-enable anything here.
      If Me.ExeMode = Enum_ExeMode.eReference Then
        '参照モードの場合はすべて入力不可とする
        clsMENCOMMON.setAllItemCanInput(Me.tab001MEN080F010, False)
      End If
    Catch ex As Exception
      Throw
    Finally
      If Not ctlCOMMON Is Nothing Then
        ctlCOMMON = Nothing
      End If
      itm = Nothing
    End Try
  End Sub

  ''' <summary>
  '''更新前処理を行います。
  ''' </summary>
  ''' <returns></returns>
  ''' <remarks></remarks>
  Public Overrides Function PreUpdProc() As Boolean
    ' Returns True at the first visible checkbox whose state differs from its stored value, and
    ' False when all of them match. For example, stored -1 with the box cleared gives True, stored
    ' 0 with the box ticked gives True, and stored 0 with the box cleared moves on to the next
    ' position.
    log(clsSysMst.logLevel.All_FineST, "PreUpdProc" _
      , "更新前処理 Start")

    Dim f As Boolean = False
    Dim itm As datMTM_ASST1_ITM = Nothing

    Try

      '対象のコントロールを表示しておく固定値チェック処理用

      Me.tpg002MEN080F010.Show()
      ' A WinForms control reports Visible as False while its parent is hidden. Both pages are
      ' shown first so that checkboxes on the inactive page are not skipped by the chk.Visible
      ' test below.
      Me.tpg155MEN080F010.Show()

      '各項目のチェックボックスに値を設定
      For i As Integer = 1 To CST_MAX_ASST_ITM
        Dim chk As BT_CheckBox = GetAsst1ItmCheckBox(i)

        ' Hidden checkboxes, meaning positions whose item has no name, are ignored here, while
        ' UpdProc writes every listed position.
        If chk.Visible AndAlso Me.slAsst1Itm.ContainsKey(i) Then
          itm = DirectCast(Me.slAsst1Itm(i), datMTM_ASST1_ITM)
          ' Only -1 counts as the ticked value; any other stored value is compared as unticked.
          If Me(itm.ITEM_CD) = -1 Then
            '固定値の場合
            If Not chk.Checked Then
              '固定値チェックに引っかかった(True)
              f = True
              ' The loop stops at the first difference, so later positions are not examined.
              Exit For
            End If
          Else
            If chk.Checked Then
              '非固定値チェックに引っかかった(True)
              f = True
              Exit For
            End If
          End If
        End If
        chk = Nothing
      Next

    Catch ex As Exception
      Throw
    End Try

    ' f stays False when the item list is empty or when every visible box matches its stored
    ' value.
    Return f

  End Function

  ''' <summary>
  ''' 更新処理を行います。
  ''' </summary>
  ''' <returns></returns>
  ''' <remarks></remarks>
  Public Overrides Function UpdProc() As Boolean
    ' Copies the checkbox of every position in the item list through the form's default indexer: ticked is written as
    ' -1, anything else as 0. Hidden positions are written too, from whatever their checkbox
    ' holds. Nothing reaches the database until DBProc runs.
    log(clsSysMst.logLevel.All_FineST, "UpdProc" _
      , "更新処理 Start")

    Dim itm As datMTM_ASST1_ITM = Nothing

    Try

      '補足項目１の１〜１３２項目のレコード値を更新する

      For i As Integer = 1 To CST_MAX_ASST_ITM

        Dim chk As BT_CheckBox = GetAsst1ItmCheckBox(i)

        ' Positions with no master item are skipped, so values held under codes that are not in
        ' the list stay as they were.
        If Not Me.slAsst1Itm.ContainsKey(i) Then Continue For
        itm = DirectCast(Me.slAsst1Itm(i), datMTM_ASST1_ITM)

        If chk.Checked Then
          Me(itm.ITEM_CD) = -1
        Else
          Me(itm.ITEM_CD) = 0
        End If

        chk = Nothing
      Next

      ' Returns True whenever no exception occurs; any failure propagates to the caller.
      Return True

    Catch ex As Exception
      Throw
    Finally
      itm = Nothing
    End Try

  End Function

  ''' <summary>
  '''DB更新処理を行います。
  ''' </summary>
  ''' <returns></returns>
  ''' <remarks></remarks>
  Public Overrides Function DBProc() As Boolean
    ' Replaces the stored record by a delete followed by an insert inside one transaction. The
    ' integer returned by the insert is then written to the CH record through
    ' execUpdChAsstItm1Count, and the commit happens only after all of these steps succeed.
    log(clsSysMst.logLevel.All_FineST, "DBProc" _
      , "ＤＢ更新 Start")

    Try
      Using ctlDB As New clsDB(Sys.ctlConfigData, False)
        ctlDB.ctlTran(clsDB.Enum_CBAT.eTranbegin, False)

        Try
          Dim intCH_ASST1_ITM_CNT As Integer = 0
          Using ctlASST1 As New clsMTI_ASST1
            '削除INSERT
            ctlASST1.execDelAsst1OneRec(ctlDB, Me.PatientNo, Me.HspHistoryNo, Me.ChNo)
            ' Writes _asst1, whose keys were set at load when no record existed; the returned
            ' integer is the count passed to the CH update below.
            intCH_ASST1_ITM_CNT = ctlASST1.execInsAsst1OneRec(ctlDB, Me._asst1)
          End Using

          Using ctlCH As New clsMTI_CH
            ctlCH.execUpdChAsstItm1Count(ctlDB, Me.PatientNo, Me.HspHistoryNo, Me.ChNo, intCH_ASST1_ITM_CNT)
          End Using

          ctlDB.ctlTran(clsDB.Enum_CBAT.eTrancommit, False)

        Catch ex As Exception
          'ロールバック
          ctlDB.ctlTran(clsDB.Enum_CBAT.eTranrollback, False)
          ' A failure in the delete, insert, count update or commit rolls the transaction back, so
          ' the record and the CH count are not left half changed. The exception is rethrown to
          ' the outer handler.
          Throw
        End Try
      End Using

    Catch ex As Exception
      ' On any failure _asst1 is reset from the load-time snapshot, discarding in-memory changes
      ' made since then. The exception still reaches the caller, so True is returned only on
      ' success.
      Me._asst1 = Me._asst1bk.Copy
      Throw
    End Try

    Return (True)

  End Function

  ''' <summary>
  ''' When the close was cancelled, nothing is released and the open form keeps its data. Otherwise
  ''' the item list is cleared and the base class finishes closing, and Finally drops the list, the
  ''' record and its snapshot even if the base call fails.
  ''' </summary>
  Public Overrides Sub ClosedProc(ByVal bCancel As Boolean)
    If bCancel Then
      Return
    End If

    Try
      ' slAsst1Itm is Nothing when the load stopped before the item master was read, because
      ' FormClosing calls this method on every path.
      If Not (Me.slAsst1Itm Is Nothing) Then
        Me.slAsst1Itm.Clear()
      End If
      MyBase.ClosedProc(bCancel)
    Catch ex As Exception
      ' A failure in the base close is reported here rather than rethrown, and the fields are
      ' still cleared in Finally.
      Me.ErrorProc(ex, True)
    Finally
      Me.slAsst1Itm = Nothing
      Me._asst1 = Nothing
      Me._asst1bk = Nothing
    End Try
  End Sub
#End Region

End Class
