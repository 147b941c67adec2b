' Runs when the form loads and builds its set of department check boxes from a master list. Check
' boxes chk005 through chk056 are first hidden, then each entry returned by
' clsMTM_OTHER_DEPT.getMstOtherDept is matched by its OTHER_DEPT_CD against the constants
' OTHER_DEPT01 to OTHER_DEPT52, and the matching box is shown and labelled with OTHER_DEPT_NM.
' Next it makes sure OtherDeptRec exists: it creates and keys a new one in entry mode, or keeps
' the result of Copy in OtherDeptRecOld when a record was already supplied. In reference mode it
' hides btn015MEN000F010 and sets CanInput to False on every box. Any exception goes to ErrorProc
' and EndProc4Load, and the remaining steps are skipped.
Option Explicit On 

Imports XCM.clsComVb
Imports XCM.clsEz
Imports MND

Imports XSP

Partial Public Class MEN030F030
    Inherits MEN000F030

    '****************************************************************************************************
    ' [機能]     画面ロード時処理
    ' [戻り値]   なし
    ' [機能説明] 
    ' [備考]     
    '****************************************************************************************************
    Private Sub MEN030F030_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Select Case True runs only the first branch whose expression is True, so LoadError is
        ' tested before DesignMode, and the real load work runs only when both are False.
        Select Case True
            ' When LoadError is already set, this branch is empty, so the handler returns without
            ' logging or touching any control.
            Case LoadError

            ' In the designer, no data access or control changes take place, so the form can be
            ' opened for editing without a data source.
            Case DesignMode
                '処理なし

            Case Else
                ' Logs at Info level with the handler name, before any work is done, so the entry
                ' is written even if a later step fails.
                Call log(XCM.clsSysMst.logLevel.Info, "MEN030F030_Load", "画面ロード時イベント")

                ' Holds the ArrayList returned by the master lookup; it is declared outside the
                ' Try so the Finally block can clear it.
                Dim dat01 As ArrayList = Nothing

                ' One Try covers hiding the boxes, the lookup, the record setup and the
                ' reference-mode lock, so a failure at any step ends in the same Catch path.
                Try

                    '-----------------------------------------------------------------------
                    ' 「その他科」総ボタンを非表示に
                    '-----------------------------------------------------------------------
                    chk005MEN030F030.Visible = False
                    ' Together with the line above, this hides all 52 boxes from chk005 to chk056,
                    ' so a box appears only if the lookup below returns a matching code; if the
                    ' lookup throws, they all stay hidden.
                    chk006MEN030F030.Visible = False
                    chk007MEN030F030.Visible = False
                    chk008MEN030F030.Visible = False
                    chk009MEN030F030.Visible = False
                    chk010MEN030F030.Visible = False
                    chk011MEN030F030.Visible = False
                    chk012MEN030F030.Visible = False
                    chk013MEN030F030.Visible = False
                    chk014MEN030F030.Visible = False
                    chk015MEN030F030.Visible = False
                    chk016MEN030F030.Visible = False
                    chk017MEN030F030.Visible = False
                    chk018MEN030F030.Visible = False
                    chk019MEN030F030.Visible = False
                    chk020MEN030F030.Visible = False
                    chk021MEN030F030.Visible = False
                    chk022MEN030F030.Visible = False
                    chk023MEN030F030.Visible = False
                    chk024MEN030F030.Visible = False
                    chk025MEN030F030.Visible = False
                    chk026MEN030F030.Visible = False
                    chk027MEN030F030.Visible = False
                    chk028MEN030F030.Visible = False
                    chk029MEN030F030.Visible = False
                    chk030MEN030F030.Visible = False
                    chk031MEN030F030.Visible = False
                    chk032MEN030F030.Visible = False
                    chk033MEN030F030.Visible = False
                    chk034MEN030F030.Visible = False
                    chk035MEN030F030.Visible = False
                    chk036MEN030F030.Visible = False
                    chk037MEN030F030.Visible = False
                    chk038MEN030F030.Visible = False
                    chk039MEN030F030.Visible = False
                    chk040MEN030F030.Visible = False
                    chk041MEN030F030.Visible = False
                    chk042MEN030F030.Visible = False
                    chk043MEN030F030.Visible = False
                    chk044MEN030F030.Visible = False
                    chk045MEN030F030.Visible = False
                    chk046MEN030F030.Visible = False
                    chk047MEN030F030.Visible = False
                    chk048MEN030F030.Visible = False
                    chk049MEN030F030.Visible = False
                    chk050MEN030F030.Visible = False
                    chk051MEN030F030.Visible = False
                    chk052MEN030F030.Visible = False
                    chk053MEN030F030.Visible = False
                    chk054MEN030F030.Visible = False
                    chk055MEN030F030.Visible = False
                    ' chk056 is the last box and pairs with OTHER_DEPT52 in the Select Case below;
                    ' adding a box means adding a line here, a Case below and a CanInput line in
                    ' the reference-mode block.
                    chk056MEN030F030.Visible = False


                    '-----------------------------------------------------------------------
                    ' 「その他科」総情報取得を行う
                    '-----------------------------------------------------------------------
                    Using dat043 As New clsMTM_OTHER_DEPT
                        ' The Using block disposes the clsMTM_OTHER_DEPT instance as soon as the
                        ' list has been fetched, and dat01 keeps the returned list after that. If
                        ' Nothing is returned, the For Each below raises an exception, which is
                        ' handled by the Catch.
                        dat01 = dat043.getMstOtherDept()
                    End Using

                    ' 総ボタンの表示を制御する
                    For Each dat043 As datMTM_OTHER_DEPT_INFO In dat01

                        ' Each element of dat01 is cast to datMTM_OTHER_DEPT_INFO by the For Each,
                        ' and an element of another type raises an exception that goes to the
                        ' Catch. The box number is always the constant number plus 4: OTHER_DEPT01
                        ' maps to chk005 and OTHER_DEPT52 maps to chk056.
                        Select Case dat043.OTHER_DEPT_CD
                            ' Only the first Case whose constant equals OTHER_DEPT_CD runs. If two
                            ' entries share a code, the later one sets the box text again, so the
                            ' box shows the last name read.
                            Case OTHER_DEPT01
                                ' Setting Visible to True undoes the hiding done above, but only
                                ' for codes that the master list actually returns.
                                chk005MEN030F030.Visible = True
                                chk005MEN030F030.Text = dat043.OTHER_DEPT_NM
                            Case OTHER_DEPT02
                                chk006MEN030F030.Visible = True
                                chk006MEN030F030.Text = dat043.OTHER_DEPT_NM
                            Case OTHER_DEPT03
                                chk007MEN030F030.Visible = True
                                chk007MEN030F030.Text = dat043.OTHER_DEPT_NM
                            Case OTHER_DEPT04
                                chk008MEN030F030.Visible = True
                                chk008MEN030F030.Text = dat043.OTHER_DEPT_NM
                            Case OTHER_DEPT05
                                chk009MEN030F030.Visible = True
                                chk009MEN030F030.Text = dat043.OTHER_DEPT_NM
                            Case OTHER_DEPT06
                                chk010MEN030F030.Visible = True
                                chk010MEN030F030.Text = dat043.OTHER_DEPT_NM
                            Case OTHER_DEPT07
                                chk011MEN030F030.Visible = True
                                chk011MEN030F030.Text = dat043.OTHER_DEPT_NM
                            Case OTHER_DEPT08
                                chk012MEN030F030.Visible = True
                                chk012MEN030F030.Text = dat043.OTHER_DEPT_NM
                            Case OTHER_DEPT09
                                chk013MEN030F030.Visible = True
                                chk013MEN030F030.Text = dat043.OTHER_DEPT_NM
                            ' A worked case: an entry whose code equals OTHER_DEPT10 falls here,
                            ' so chk014 (10 + 4) becomes visible and shows that entry's
                            ' OTHER_DEPT_NM.
                            Case OTHER_DEPT10
                                chk014MEN030F030.Visible = True
                                chk014MEN030F030.Text = dat043.OTHER_DEPT_NM
                            Case OTHER_DEPT11
                                chk015MEN030F030.Visible = True
                                chk015MEN030F030.Text = dat043.OTHER_DEPT_NM
                            Case OTHER_DEPT12
                                chk016MEN030F030.Visible = True
                                chk016MEN030F030.Text = dat043.OTHER_DEPT_NM
                            Case OTHER_DEPT13
                                chk017MEN030F030.Visible = True
                                chk017MEN030F030.Text = dat043.OTHER_DEPT_NM
                            Case OTHER_DEPT14
                                chk018MEN030F030.Visible = True
                                chk018MEN030F030.Text = dat043.OTHER_DEPT_NM
                            Case OTHER_DEPT15
                                chk019MEN030F030.Visible = True
                                chk019MEN030F030.Text = dat043.OTHER_DEPT_NM
                            Case OTHER_DEPT16
                                chk020MEN030F030.Visible = True
                                chk020MEN030F030.Text = dat043.OTHER_DEPT_NM
                            Case OTHER_DEPT17
                                chk021MEN030F030.Visible = True
                                chk021MEN030F030.Text = dat043.OTHER_DEPT_NM
                            Case OTHER_DEPT18
                                chk022MEN030F030.Visible = True
                                chk022MEN030F030.Text = dat043.OTHER_DEPT_NM
                            Case OTHER_DEPT19
                                chk023MEN030F030.Visible = True
                                chk023MEN030F030.Text = dat043.OTHER_DEPT_NM
                            Case OTHER_DEPT20
                                chk024MEN030F030.Visible = True
                                chk024MEN030F030.Text = dat043.OTHER_DEPT_NM
                            Case OTHER_DEPT21
                                chk025MEN030F030.Visible = True
                                chk025MEN030F030.Text = dat043.OTHER_DEPT_NM
                            Case OTHER_DEPT22
                                chk026MEN030F030.Visible = True
                                chk026MEN030F030.Text = dat043.OTHER_DEPT_NM
                            Case OTHER_DEPT23
                                chk027MEN030F030.Visible = True
                                chk027MEN030F030.Text = dat043.OTHER_DEPT_NM
                            Case OTHER_DEPT24
                                chk028MEN030F030.Visible = True
                                chk028MEN030F030.Text = dat043.OTHER_DEPT_NM
                            Case OTHER_DEPT25
                                chk029MEN030F030.Visible = True
                                chk029MEN030F030.Text = dat043.OTHER_DEPT_NM
                            Case OTHER_DEPT26
                                chk030MEN030F030.Visible = True
                                chk030MEN030F030.Text = dat043.OTHER_DEPT_NM
                            Case OTHER_DEPT27
                                chk031MEN030F030.Visible = True
                                chk031MEN030F030.Text = dat043.OTHER_DEPT_NM
                            Case OTHER_DEPT28
                                chk032MEN030F030.Visible = True
                                chk032MEN030F030.Text = dat043.OTHER_DEPT_NM
                            Case OTHER_DEPT29
                                chk033MEN030F030.Visible = True
                                chk033MEN030F030.Text = dat043.OTHER_DEPT_NM
                            Case OTHER_DEPT30
                                chk034MEN030F030.Visible = True
                                chk034MEN030F030.Text = dat043.OTHER_DEPT_NM
                            Case OTHER_DEPT31
                                chk035MEN030F030.Visible = True
                                chk035MEN030F030.Text = dat043.OTHER_DEPT_NM
                            Case OTHER_DEPT32
                                chk036MEN030F030.Visible = True
                                chk036MEN030F030.Text = dat043.OTHER_DEPT_NM
                            Case OTHER_DEPT33
                                chk037MEN030F030.Visible = True
                                chk037MEN030F030.Text = dat043.OTHER_DEPT_NM
                            Case OTHER_DEPT34
                                chk038MEN030F030.Visible = True
                                chk038MEN030F030.Text = dat043.OTHER_DEPT_NM
                            Case OTHER_DEPT35
                                chk039MEN030F030.Visible = True
                                chk039MEN030F030.Text = dat043.OTHER_DEPT_NM
                            Case OTHER_DEPT36
                                chk040MEN030F030.Visible = True
                                chk040MEN030F030.Text = dat043.OTHER_DEPT_NM
                            Case OTHER_DEPT37
                                chk041MEN030F030.Visible = True
                                chk041MEN030F030.Text = dat043.OTHER_DEPT_NM
                            Case OTHER_DEPT38
                                chk042MEN030F030.Visible = True
                                chk042MEN030F030.Text = dat043.OTHER_DEPT_NM
                            Case OTHER_DEPT39
                                chk043MEN030F030.Visible = True
                                chk043MEN030F030.Text = dat043.OTHER_DEPT_NM
                            Case OTHER_DEPT40
                                chk044MEN030F030.Visible = True
                                chk044MEN030F030.Text = dat043.OTHER_DEPT_NM
                            Case OTHER_DEPT41
                                chk045MEN030F030.Visible = True
                                chk045MEN030F030.Text = dat043.OTHER_DEPT_NM
                            Case OTHER_DEPT42
                                chk046MEN030F030.Visible = True
                                chk046MEN030F030.Text = dat043.OTHER_DEPT_NM
                            Case OTHER_DEPT43
                                chk047MEN030F030.Visible = True
                                chk047MEN030F030.Text = dat043.OTHER_DEPT_NM
                            Case OTHER_DEPT44
                                chk048MEN030F030.Visible = True
                                chk048MEN030F030.Text = dat043.OTHER_DEPT_NM
                            Case OTHER_DEPT45
                                chk049MEN030F030.Visible = True
                                chk049MEN030F030.Text = dat043.OTHER_DEPT_NM
                            Case OTHER_DEPT46
                                chk050MEN030F030.Visible = True
                                chk050MEN030F030.Text = dat043.OTHER_DEPT_NM
                            Case OTHER_DEPT47
                                chk051MEN030F030.Visible = True
                                chk051MEN030F030.Text = dat043.OTHER_DEPT_NM
                            Case OTHER_DEPT48
                                chk052MEN030F030.Visible = True
                                chk052MEN030F030.Text = dat043.OTHER_DEPT_NM
                            Case OTHER_DEPT49
                                chk053MEN030F030.Visible = True
                                chk053MEN030F030.Text = dat043.OTHER_DEPT_NM
                            Case OTHER_DEPT50
                                chk054MEN030F030.Visible = True
                                chk054MEN030F030.Text = dat043.OTHER_DEPT_NM
                            Case OTHER_DEPT51
                                chk055MEN030F030.Visible = True
                                chk055MEN030F030.Text = dat043.OTHER_DEPT_NM
                            ' The last mapped constant; because there is no box beyond chk056, any
                            ' code after OTHER_DEPT52 has nowhere to go and ends in Case Else.
                            Case OTHER_DEPT52
                                chk056MEN030F030.Visible = True
                                chk056MEN030F030.Text = dat043.OTHER_DEPT_NM
                            ' A code that matches none of the 52 constants is ignored, so the
                            ' entry has no box and no error is raised.
                            Case Else
                                '処理なし
                        End Select
                    Next


                    '-----------------------------------------------------------------------
                    ' 「その他科」紐付きを取得する
                    '-----------------------------------------------------------------------
                    If OtherDeptRec Is Nothing Then
                        ' OtherDeptRec is Nothing when no record was supplied before the form
                        ' loaded, so an empty one is created here so that later code has an object
                        ' to work with.
                        OtherDeptRec = New datMTI_OTHER_DEPT_OneRec
                        ' Only entry mode keys the new record. In any other mode, a record created
                        ' here keeps whatever its constructor sets, and updFlg is left as it was.
                        If ExeMode = Enum_ExeMode.eEntry Then
                            ' Marks the state as eEmpty, since no saved link data existed for this
                            ' new record.
                            updFlg = clsMENCOMMON.Enum_UpdFlg.eEmpty
                            ' The key fields are copied from PatientNo, HspHistoryNo and ChNo, so
                            ' these values must already be set before Load runs.
                            OtherDeptRec.PATIENT_NO = PatientNo
                            OtherDeptRec.HSP_HISTORY_NO = HspHistoryNo
                            OtherDeptRec.CH_NO = ChNo
                        End If
                    Else
                        ' When a record was supplied, the value returned by its Copy method is
                        ' kept in OtherDeptRecOld, which gives the loaded state something to be
                        ' compared against after the user edits the boxes. OtherDeptRecOld is set
                        ' only on this path.
                        OtherDeptRecOld = OtherDeptRec.Copy
                    End If

                    '-----------------------------------------------------------------------
                    ' 照会モードの場合、入力不可にする
                    '-----------------------------------------------------------------------
                    If ExeMode = Enum_ExeMode.eReference Then

                        '「患者基本・所属情報へ更新」ボタンを非表示にする
                        btn015MEN000F010.Visible = False

                        ' Reference mode keeps each box's Visible state from the lookup above but
                        ' sets CanInput to False on all 52 boxes, so they show the data without
                        ' accepting changes. This step runs only after the lookup and record setup
                        ' have succeeded.
                        chk005MEN030F030.CanInput = False
                        chk006MEN030F030.CanInput = False
                        chk007MEN030F030.CanInput = False
                        chk008MEN030F030.CanInput = False
                        chk009MEN030F030.CanInput = False
                        chk010MEN030F030.CanInput = False
                        chk011MEN030F030.CanInput = False
                        chk012MEN030F030.CanInput = False
                        chk013MEN030F030.CanInput = False
                        chk014MEN030F030.CanInput = False
                        chk015MEN030F030.CanInput = False
                        chk016MEN030F030.CanInput = False
                        chk017MEN030F030.CanInput = False
                        chk018MEN030F030.CanInput = False
                        chk019MEN030F030.CanInput = False
                        chk020MEN030F030.CanInput = False
                        chk021MEN030F030.CanInput = False
                        chk022MEN030F030.CanInput = False
                        chk023MEN030F030.CanInput = False
                        chk024MEN030F030.CanInput = False
                        chk025MEN030F030.CanInput = False
                        chk026MEN030F030.CanInput = False
                        chk027MEN030F030.CanInput = False
                        chk028MEN030F030.CanInput = False
                        chk029MEN030F030.CanInput = False
                        chk030MEN030F030.CanInput = False
                        chk031MEN030F030.CanInput = False
                        chk032MEN030F030.CanInput = False
                        chk033MEN030F030.CanInput = False
                        chk034MEN030F030.CanInput = False
                        chk035MEN030F030.CanInput = False
                        chk036MEN030F030.CanInput = False
                        chk037MEN030F030.CanInput = False
                        chk038MEN030F030.CanInput = False
                        chk039MEN030F030.CanInput = False
                        chk040MEN030F030.CanInput = False
                        chk041MEN030F030.CanInput = False
                        chk042MEN030F030.CanInput = False
                        chk043MEN030F030.CanInput = False
                        chk044MEN030F030.CanInput = False
                        chk045MEN030F030.CanInput = False
                        chk046MEN030F030.CanInput = False
                        chk047MEN030F030.CanInput = False
                        chk048MEN030F030.CanInput = False
                        chk049MEN030F030.CanInput = False
                        chk050MEN030F030.CanInput = False
                        chk051MEN030F030.CanInput = False
                        chk052MEN030F030.CanInput = False
                        chk053MEN030F030.CanInput = False
                        chk054MEN030F030.CanInput = False
                        chk055MEN030F030.CanInput = False
                        ' This closes the list of disabled boxes; it must cover the same chk005 to
                        ' chk056 range as the hiding list and the Select Case above.
                        chk056MEN030F030.CanInput = False

                    End If


                Catch ex As Exception
                    ' ErrorProc is passed the exception and True. Because the Catch covers the
                    ' whole load sequence, controls already changed before the failure keep their
                    ' state.
                    ErrorProc(ex, True)
                    ' EndProc4Load runs only on the failure path, after ErrorProc has handled the
                    ' exception.
                    EndProc4Load()
                    ' Exit Sub returns from the handler, but the Finally block below still runs
                    ' before control leaves, so dat01 is cleared on this path too.
                    Exit Sub

                Finally
                    ' Runs after success and after failure alike, and clears the local reference
                    ' to the lookup list once the boxes have been set from it.
                    dat01 = Nothing
                End Try
        End Select
    End Sub

End Class
