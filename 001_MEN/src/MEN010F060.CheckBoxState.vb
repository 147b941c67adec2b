' Keeps groups of check boxes on this form consistent, each group being one parent box and a fixed
' set of child boxes. The caller passes the box whose state has just changed. The method compares
' that box's Name with each group's parent and children, and the first match decides the action.
' If the parent changed, its new value is copied to every child. If a child changed, the parent is
' recomputed so it is checked only when all children are checked. Only Checked properties are
' written and nothing else is stored, so the method must run after the passed box already holds
' its new value.
Option Strict Off
Option Explicit On

Imports XCM.clsComFnc
Imports XCM.clsComVb
Imports XCM.clsComObj
Imports XCM.DBIf
Imports XCM.FileIf
Imports XCM.clsSysMst
Imports XCM.Common
Imports XCM.clsDspMsg

Partial Public Class MEN010F060
    Inherits MEN000F020

#Region "プライベートメソッド"

    ''' <summary>
    ''' チェックボックス制御処理
    ''' </summary>
    ''' <param name="rCheckBox"></param>
    ''' <remarks></remarks>
    Private Sub chkCheckBoxState(ByVal rCheckBox As CheckBox)
        '------------------------------------------------------------
        ' 処理概要：チェックボックス制御処理
        '------------------------------------------------------------
        log(clsSysMst.logLevel.TRACE, "chkCheckBoxState", "チェックボックス制御処理 Start")
        ' Nothing is handled locally. A box whose Name matches no group falls through every branch
        ' and leaves all boxes unchanged. A Nothing argument fails on the first Name read and
        ' reaches the caller through the rethrow below.
        Try

            '----------------------------------------
            ' 一覧検索フィルター
            '----------------------------------------
            If rCheckBox.Name = chk019MEN010F060.Name Then
                ' The parent's value is copied to each of its three children. For example,
                ' unchecking chk019 clears chk020, chk022 and chk024 whatever their earlier state.
                ' Each assignment that actually changes a value raises that box's CheckedChanged
                ' event.
                chk020MEN010F060.Checked = rCheckBox.Checked
                chk022MEN010F060.Checked = rCheckBox.Checked
                chk024MEN010F060.Checked = rCheckBox.Checked
            ElseIf rCheckBox.Name = chk020MEN010F060.Name OrElse
                   rCheckBox.Name = chk022MEN010F060.Name OrElse
                   rCheckBox.Name = chk024MEN010F060.Name Then
                ' Checking a child is the only way the parent can become checked from below.
                ' Unchecking any single child always clears the parent in the Else branch.
                If rCheckBox.Checked Then
                    ' Select Case True runs the first Case whose expression equals True. Each Case
                    ' False = x.Checked is therefore true only when that child is unchecked. A
                    ' matching Case has an empty body, so any unchecked child leaves the parent
                    ' alone.
                    Select Case True
                        Case False = chk020MEN010F060.Checked
                        Case False = chk022MEN010F060.Checked
                        Case False = chk024MEN010F060.Checked
                        ' This is reached only when none of the three children is unchecked. For
                        ' example, with chk020 and chk022 already checked, checking chk024 matches
                        ' no Case above and sets chk019 to True.
                        Case Else : chk019MEN010F060.Checked = True
                    End Select
                Else
                    ' One unchecked child is enough to clear the parent. For example, unchecking
                    ' chk022 while the other two stay checked sets chk019 to False.
                    chk019MEN010F060.Checked = False
                End If
            ElseIf rCheckBox.Name = chk027MEN010F060.Name Then
                ' This group uses the same pattern as the first group. Parent chk027 drives three
                ' children, and the branch below re-derives chk027 from them.
                chk028MEN010F060.Checked = rCheckBox.Checked
                chk030MEN010F060.Checked = rCheckBox.Checked
                chk032MEN010F060.Checked = rCheckBox.Checked
            ElseIf rCheckBox.Name = chk028MEN010F060.Name OrElse
                   rCheckBox.Name = chk030MEN010F060.Name OrElse
                   rCheckBox.Name = chk032MEN010F060.Name Then
                ' The passed box's new value decides the outcome. Checked means all three children
                ' are tested, and unchecked means the parent is cleared at once.
                If rCheckBox.Checked Then
                    Select Case True
                        Case False = chk028MEN010F060.Checked
                        Case False = chk030MEN010F060.Checked
                        Case False = chk032MEN010F060.Checked
                        Case Else : chk027MEN010F060.Checked = True
                    End Select
                Else
                    chk027MEN010F060.Checked = False
                End If
            ElseIf rCheckBox.Name = chk034MEN010F060.Name Then
                ' This group has four children. The value the user just gave chk034 is pushed to
                ' each of them in turn.
                chk035MEN010F060.Checked = rCheckBox.Checked
                chk037MEN010F060.Checked = rCheckBox.Checked
                chk039MEN010F060.Checked = rCheckBox.Checked
                chk041MEN010F060.Checked = rCheckBox.Checked
            ElseIf rCheckBox.Name = chk035MEN010F060.Name OrElse
                   rCheckBox.Name = chk037MEN010F060.Name OrElse
                   rCheckBox.Name = chk039MEN010F060.Name OrElse
                   rCheckBox.Name = chk041MEN010F060.Name Then
                ' Here the all-checked test covers four children. For example, if chk035, chk037
                ' and chk039 are checked and chk041 is being checked, no Case matches and chk034
                ' becomes True.
                If rCheckBox.Checked Then
                    Select Case True
                        Case False = chk035MEN010F060.Checked
                        Case False = chk037MEN010F060.Checked
                        Case False = chk039MEN010F060.Checked
                        Case False = chk041MEN010F060.Checked
                        Case Else : chk034MEN010F060.Checked = True
                    End Select
                Else
                    chk034MEN010F060.Checked = False
                End If
            ElseIf rCheckBox.Name = chk045MEN010F060.Name Then
                ' This group has five children, and every one of them takes the value of chk045.
                chk046MEN010F060.Checked = rCheckBox.Checked
                chk048MEN010F060.Checked = rCheckBox.Checked
                chk051MEN010F060.Checked = rCheckBox.Checked
                chk053MEN010F060.Checked = rCheckBox.Checked
                chk055MEN010F060.Checked = rCheckBox.Checked
            ElseIf rCheckBox.Name = chk046MEN010F060.Name OrElse
                   rCheckBox.Name = chk048MEN010F060.Name OrElse
                   rCheckBox.Name = chk051MEN010F060.Name OrElse
                   rCheckBox.Name = chk053MEN010F060.Name OrElse
                   rCheckBox.Name = chk055MEN010F060.Name Then
                ' Any one of the five children being unchecked stops the parent from being set.
                ' Only the Case Else path marks chk045 checked.
                If rCheckBox.Checked Then
                    Select Case True
                        Case False = chk046MEN010F060.Checked
                        Case False = chk048MEN010F060.Checked
                        Case False = chk051MEN010F060.Checked
                        Case False = chk053MEN010F060.Checked
                        Case False = chk055MEN010F060.Checked
                        Case Else : chk045MEN010F060.Checked = True
                    End Select
                Else
                    chk045MEN010F060.Checked = False
                End If
            ElseIf rCheckBox.Name = chk059MEN010F060.Name Then
                ' This is the largest group, with sixteen children. The list includes chk200
                ' alongside the chk060 to chk090 boxes, so chk200 follows chk059 like the rest.
                chk060MEN010F060.Checked = rCheckBox.Checked
                chk062MEN010F060.Checked = rCheckBox.Checked
                chk064MEN010F060.Checked = rCheckBox.Checked
                chk066MEN010F060.Checked = rCheckBox.Checked
                chk068MEN010F060.Checked = rCheckBox.Checked
                chk070MEN010F060.Checked = rCheckBox.Checked
                chk072MEN010F060.Checked = rCheckBox.Checked
                chk074MEN010F060.Checked = rCheckBox.Checked
                chk076MEN010F060.Checked = rCheckBox.Checked
                chk078MEN010F060.Checked = rCheckBox.Checked
                chk080MEN010F060.Checked = rCheckBox.Checked
                chk082MEN010F060.Checked = rCheckBox.Checked
                chk084MEN010F060.Checked = rCheckBox.Checked
                chk087MEN010F060.Checked = rCheckBox.Checked
                chk090MEN010F060.Checked = rCheckBox.Checked
                chk200MEN010F060.Checked = rCheckBox.Checked
            ElseIf rCheckBox.Name = chk060MEN010F060.Name OrElse
                   rCheckBox.Name = chk062MEN010F060.Name OrElse
                   rCheckBox.Name = chk064MEN010F060.Name OrElse
                   rCheckBox.Name = chk066MEN010F060.Name OrElse
                   rCheckBox.Name = chk068MEN010F060.Name OrElse
                   rCheckBox.Name = chk070MEN010F060.Name OrElse
                   rCheckBox.Name = chk072MEN010F060.Name OrElse
                   rCheckBox.Name = chk074MEN010F060.Name OrElse
                   rCheckBox.Name = chk076MEN010F060.Name OrElse
                   rCheckBox.Name = chk078MEN010F060.Name OrElse
                   rCheckBox.Name = chk080MEN010F060.Name OrElse
                   rCheckBox.Name = chk082MEN010F060.Name OrElse
                   rCheckBox.Name = chk084MEN010F060.Name OrElse
                   rCheckBox.Name = chk087MEN010F060.Name OrElse
                   rCheckBox.Name = chk090MEN010F060.Name OrElse
                   rCheckBox.Name = chk200MEN010F060.Name Then
                ' The sixteen Case lines below must list exactly the same boxes as the assignments
                ' above and the Name test. If a child were missing from the Case list, chk059
                ' could be set while that child is still unchecked.
                If rCheckBox.Checked Then
                    Select Case True
                        Case False = chk060MEN010F060.Checked
                        Case False = chk062MEN010F060.Checked
                        Case False = chk064MEN010F060.Checked
                        Case False = chk066MEN010F060.Checked
                        Case False = chk068MEN010F060.Checked
                        Case False = chk070MEN010F060.Checked
                        Case False = chk072MEN010F060.Checked
                        Case False = chk074MEN010F060.Checked
                        Case False = chk076MEN010F060.Checked
                        Case False = chk078MEN010F060.Checked
                        Case False = chk080MEN010F060.Checked
                        Case False = chk082MEN010F060.Checked
                        Case False = chk084MEN010F060.Checked
                        Case False = chk087MEN010F060.Checked
                        Case False = chk090MEN010F060.Checked
                        Case False = chk200MEN010F060.Checked
                        ' This is reached only after all sixteen children have been found checked.
                        ' One unchecked child, for example chk200, keeps chk059 from being set
                        ' here.
                        Case Else : chk059MEN010F060.Checked = True
                    End Select
                Else
                    chk059MEN010F060.Checked = False
                End If
            ElseIf rCheckBox.Name = chk094MEN010F060.Name Then
                ' This group has seven children, chk095 to chk107, and each one copies the value
                ' of chk094.
                chk095MEN010F060.Checked = rCheckBox.Checked
                chk097MEN010F060.Checked = rCheckBox.Checked
                chk099MEN010F060.Checked = rCheckBox.Checked
                chk101MEN010F060.Checked = rCheckBox.Checked
                chk103MEN010F060.Checked = rCheckBox.Checked
                chk105MEN010F060.Checked = rCheckBox.Checked
                chk107MEN010F060.Checked = rCheckBox.Checked
            ElseIf rCheckBox.Name = chk095MEN010F060.Name OrElse
                   rCheckBox.Name = chk097MEN010F060.Name OrElse
                   rCheckBox.Name = chk099MEN010F060.Name OrElse
                   rCheckBox.Name = chk101MEN010F060.Name OrElse
                   rCheckBox.Name = chk103MEN010F060.Name OrElse
                   rCheckBox.Name = chk105MEN010F060.Name OrElse
                   rCheckBox.Name = chk107MEN010F060.Name Then
                ' Checking one of the seven children sets chk094 only when the other six are
                ' already checked. Unchecking any of them clears chk094.
                If rCheckBox.Checked Then
                    Select Case True
                        Case False = chk095MEN010F060.Checked
                        Case False = chk097MEN010F060.Checked
                        Case False = chk099MEN010F060.Checked
                        Case False = chk101MEN010F060.Checked
                        Case False = chk103MEN010F060.Checked
                        Case False = chk105MEN010F060.Checked
                        Case False = chk107MEN010F060.Checked
                        Case Else : chk094MEN010F060.Checked = True
                    End Select
                Else
                    chk094MEN010F060.Checked = False
                End If
            ElseIf rCheckBox.Name = chk111MEN010F060.Name Then
                ' This group has seven children, and the list includes chk202 and chk204 along
                ' with chk112 to chk121. All seven copy the value of chk111.
                chk112MEN010F060.Checked = rCheckBox.Checked
                chk114MEN010F060.Checked = rCheckBox.Checked
                chk116MEN010F060.Checked = rCheckBox.Checked
                chk118MEN010F060.Checked = rCheckBox.Checked
                chk121MEN010F060.Checked = rCheckBox.Checked
                chk202MEN010F060.Checked = rCheckBox.Checked
                chk204MEN010F060.Checked = rCheckBox.Checked
            ElseIf rCheckBox.Name = chk112MEN010F060.Name OrElse
                   rCheckBox.Name = chk114MEN010F060.Name OrElse
                   rCheckBox.Name = chk116MEN010F060.Name OrElse
                   rCheckBox.Name = chk118MEN010F060.Name OrElse
                   rCheckBox.Name = chk121MEN010F060.Name OrElse
                   rCheckBox.Name = chk202MEN010F060.Name OrElse
                   rCheckBox.Name = chk204MEN010F060.Name Then
                ' The test for chk111 covers the same seven boxes, including chk202 and chk204. If
                ' the three lists stopped matching, the parent and its children could drift apart.
                If rCheckBox.Checked Then
                    Select Case True
                        Case False = chk112MEN010F060.Checked
                        Case False = chk114MEN010F060.Checked
                        Case False = chk116MEN010F060.Checked
                        Case False = chk118MEN010F060.Checked
                        Case False = chk121MEN010F060.Checked
                        Case False = chk202MEN010F060.Checked
                        Case False = chk204MEN010F060.Checked
                        Case Else : chk111MEN010F060.Checked = True
                    End Select
                Else
                    chk111MEN010F060.Checked = False
                End If
            ElseIf rCheckBox.Name = chk125MEN010F060.Name Then
                ' This group has four children, and each copies the value of chk125.
                chk126MEN010F060.Checked = rCheckBox.Checked
                chk128MEN010F060.Checked = rCheckBox.Checked
                chk130MEN010F060.Checked = rCheckBox.Checked
                chk132MEN010F060.Checked = rCheckBox.Checked
            ElseIf rCheckBox.Name = chk126MEN010F060.Name OrElse
                   rCheckBox.Name = chk128MEN010F060.Name OrElse
                   rCheckBox.Name = chk130MEN010F060.Name OrElse
                   rCheckBox.Name = chk132MEN010F060.Name Then
                ' chk125 becomes checked only if all four children are checked. For example, with
                ' chk128 unchecked, checking chk126 matches the chk128 Case and leaves chk125 as
                ' it was.
                If rCheckBox.Checked Then
                    Select Case True
                        Case False = chk126MEN010F060.Checked
                        Case False = chk128MEN010F060.Checked
                        Case False = chk130MEN010F060.Checked
                        Case False = chk132MEN010F060.Checked
                        Case Else : chk125MEN010F060.Checked = True
                    End Select
                Else
                    chk125MEN010F060.Checked = False
                End If
            ElseIf rCheckBox.Name = chk136MEN010F060.Name Then
                ' This group has four children, chk137 to chk143, and each takes the new value of
                ' chk136.
                chk137MEN010F060.Checked = rCheckBox.Checked
                chk139MEN010F060.Checked = rCheckBox.Checked
                chk141MEN010F060.Checked = rCheckBox.Checked
                chk143MEN010F060.Checked = rCheckBox.Checked
            ElseIf rCheckBox.Name = chk137MEN010F060.Name OrElse
                   rCheckBox.Name = chk139MEN010F060.Name OrElse
                   rCheckBox.Name = chk141MEN010F060.Name OrElse
                   rCheckBox.Name = chk143MEN010F060.Name Then
                ' The same all-or-nothing rule applies here, with chk136 as the parent of these
                ' four boxes.
                If rCheckBox.Checked Then
                    Select Case True
                        Case False = chk137MEN010F060.Checked
                        Case False = chk139MEN010F060.Checked
                        Case False = chk141MEN010F060.Checked
                        Case False = chk143MEN010F060.Checked
                        Case Else : chk136MEN010F060.Checked = True
                    End Select
                Else
                    chk136MEN010F060.Checked = False
                End If
            ElseIf rCheckBox.Name = chk147MEN010F060.Name Then
                ' This group has four children, and chk147's value is copied to each.
                chk148MEN010F060.Checked = rCheckBox.Checked
                chk150MEN010F060.Checked = rCheckBox.Checked
                chk152MEN010F060.Checked = rCheckBox.Checked
                chk154MEN010F060.Checked = rCheckBox.Checked
            ElseIf rCheckBox.Name = chk148MEN010F060.Name OrElse
                   rCheckBox.Name = chk150MEN010F060.Name OrElse
                   rCheckBox.Name = chk152MEN010F060.Name OrElse
                   rCheckBox.Name = chk154MEN010F060.Name Then
                ' chk147 is set only when chk148, chk150, chk152 and chk154 are all checked.
                ' Otherwise it is left unchanged, or cleared if the passed child was just
                ' unchecked.
                If rCheckBox.Checked Then
                    Select Case True
                        Case False = chk148MEN010F060.Checked
                        Case False = chk150MEN010F060.Checked
                        Case False = chk152MEN010F060.Checked
                        Case False = chk154MEN010F060.Checked
                        Case Else : chk147MEN010F060.Checked = True
                    End Select
                Else
                    chk147MEN010F060.Checked = False
                End If
            ElseIf rCheckBox.Name = chk158MEN010F060.Name Then
                ' This group has four children, and the last one is chk166 rather than chk165. All
                ' four follow chk158.
                chk159MEN010F060.Checked = rCheckBox.Checked
                chk161MEN010F060.Checked = rCheckBox.Checked
                chk163MEN010F060.Checked = rCheckBox.Checked
                chk166MEN010F060.Checked = rCheckBox.Checked
            ElseIf rCheckBox.Name = chk159MEN010F060.Name OrElse
                   rCheckBox.Name = chk161MEN010F060.Name OrElse
                   rCheckBox.Name = chk163MEN010F060.Name OrElse
                   rCheckBox.Name = chk166MEN010F060.Name Then
                ' The all-checked test for chk158 covers these four boxes, chk159, chk161, chk163
                ' and chk166.
                If rCheckBox.Checked Then
                    Select Case True
                        Case False = chk159MEN010F060.Checked
                        Case False = chk161MEN010F060.Checked
                        Case False = chk163MEN010F060.Checked
                        Case False = chk166MEN010F060.Checked
                        Case Else : chk158MEN010F060.Checked = True
                    End Select
                Else
                    chk158MEN010F060.Checked = False
                End If
            ElseIf rCheckBox.Name = chk169MEN010F060.Name Then
                ' This group has three children, and each copies the value of chk169.
                chk170MEN010F060.Checked = rCheckBox.Checked
                chk172MEN010F060.Checked = rCheckBox.Checked
                chk174MEN010F060.Checked = rCheckBox.Checked
            ElseIf rCheckBox.Name = chk170MEN010F060.Name OrElse
                   rCheckBox.Name = chk172MEN010F060.Name OrElse
                   rCheckBox.Name = chk174MEN010F060.Name Then
                ' chk169 is checked only when all three children are checked. For example,
                ' checking chk174 while chk170 and chk172 are checked sets chk169.
                If rCheckBox.Checked Then
                    Select Case True
                        Case False = chk170MEN010F060.Checked
                        Case False = chk172MEN010F060.Checked
                        Case False = chk174MEN010F060.Checked
                        Case Else : chk169MEN010F060.Checked = True
                    End Select
                Else
                    chk169MEN010F060.Checked = False
                End If
            ElseIf rCheckBox.Name = chk177MEN010F060.Name Then
                ' This two-child group is the smallest. Both children mirror chk177.
                chk178MEN010F060.Checked = rCheckBox.Checked
                chk180MEN010F060.Checked = rCheckBox.Checked
            ElseIf rCheckBox.Name = chk178MEN010F060.Name OrElse
                   rCheckBox.Name = chk180MEN010F060.Name Then
                ' With two children, checking one of them sets chk177 only if the other is already
                ' checked.
                If rCheckBox.Checked Then
                    Select Case True
                        Case False = chk178MEN010F060.Checked
                        Case False = chk180MEN010F060.Checked
                        Case Else : chk177MEN010F060.Checked = True
                    End Select
                Else
                    chk177MEN010F060.Checked = False
                End If
            ElseIf rCheckBox.Name = chk183MEN010F060.Name Then
                ' Unlike the other groups, this one depends on whether chk187 is visible. chk184
                ' always follows the parent chk183.
                chk184MEN010F060.Checked = rCheckBox.Checked
                ' A hidden chk187 is forced to unchecked even when the parent is being checked. An
                ' option that cannot be seen therefore never ends up selected.
                If chk187MEN010F060.Visible = False Then
                    chk187MEN010F060.Checked = False
                Else
                    chk187MEN010F060.Checked = rCheckBox.Checked
                End If
            ElseIf rCheckBox.Name = chk184MEN010F060.Name OrElse
                   rCheckBox.Name = chk187MEN010F060.Name Then
                ' While chk187 is visible, the group acts like any two-child group. chk183 needs
                ' both chk184 and chk187 checked.
                If chk187MEN010F060.Visible = True Then
                    If rCheckBox.Checked Then
                        ' There is no Select Case here. This AndAlso test reads both children
                        ' directly and sets chk183 only if both are checked.
                        If chk184MEN010F060.Checked AndAlso chk187MEN010F060.Checked Then
                            chk183MEN010F060.Checked = True
                        End If
                    Else
                        chk183MEN010F060.Checked = False
                    End If
                Else
                    ' While chk187 is hidden, chk184 alone decides the parent. For example,
                    ' checking chk184 sets chk183, while unchecking chk184 or changing the hidden
                    ' chk187 in either direction clears chk183.
                    If rCheckBox.Name = chk184MEN010F060.Name AndAlso rCheckBox.Checked Then
                        chk183MEN010F060.Checked = True
                    Else
                        chk183MEN010F060.Checked = False
                    End If
                End If

            ElseIf rCheckBox.Name = chk191MEN010F060.Name Then
                ' This is the last group, with four children, and each copies the value of chk191.
                chk192MEN010F060.Checked = rCheckBox.Checked
                chk194MEN010F060.Checked = rCheckBox.Checked
                chk196MEN010F060.Checked = rCheckBox.Checked
                chk198MEN010F060.Checked = rCheckBox.Checked
            ElseIf rCheckBox.Name = chk192MEN010F060.Name OrElse
                   rCheckBox.Name = chk194MEN010F060.Name OrElse
                   rCheckBox.Name = chk196MEN010F060.Name OrElse
                   rCheckBox.Name = chk198MEN010F060.Name Then
                ' chk191 is checked only when all four of chk192, chk194, chk196 and chk198 are
                ' checked. Unchecking any one of them clears it.
                If rCheckBox.Checked Then
                    Select Case True
                        Case False = chk192MEN010F060.Checked
                        Case False = chk194MEN010F060.Checked
                        Case False = chk196MEN010F060.Checked
                        Case False = chk198MEN010F060.Checked
                        Case Else : chk191MEN010F060.Checked = True
                    End Select
                Else
                    chk191MEN010F060.Checked = False
                End If
            End If
        Catch ex As Exception
            ' A bare Throw rethrows the same exception with its original stack trace. The only
            ' effect of this block is that errors reach the caller unchanged.
            Throw
        End Try
    End Sub

#End Region

End Class
