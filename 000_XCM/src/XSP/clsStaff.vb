Namespace XSP

    ''' <summary>
    ''' （説明）職員検索
    ''' </summary>
    ''' <remarks>職員コンボで F1 が押されたとき、職員検索画面(XSP050F010)を開き、選ばれた職員をコンボと連動コントロールに設定する。</remarks>
    Public Class clsStaff

        ''' <summary>表示モード</summary>
        Public Enum Enum_DspMode
            ''' <summary>検索して選ぶ (職員マスタは変更しない)</summary>
            DspMode_Ref = 1
        End Enum

        ''' <summary>
        ''' 職員検索画面を開き、選ばれた職員を設定する (コンボと連動コントロールを名前で指定)
        ''' </summary>
        ''' <param name="pFrm">呼出元画面</param>
        ''' <param name="pComboNm">職員コンボの名前</param>
        ''' <param name="pLinkControlNm">職員名を表示するコントロールの名前</param>
        ''' <param name="pDspMode">表示モード</param>
        ''' <param name="pDoctorFlg">True: 医師に絞る</param>
        ''' <param name="pStaffDeptNm">所属名 (画面の見出し)</param>
        Public Function dspStaffForm(ByVal pFrm As Form, ByVal pComboNm As String, ByVal pLinkControlNm As String,
                                     ByVal pDspMode As Enum_DspMode, ByVal pDoctorFlg As Boolean, ByVal pStaffDeptNm As String) As Boolean
            ' Resolves both names to controls, then delegates to the overload below. A blank or
            ' unknown name becomes Nothing, which the overload simply skips.
            Return dspStaffForm(pFrm, findControl(pFrm, pComboNm), findControl(pFrm, pLinkControlNm), pDspMode, pDoctorFlg, pStaffDeptNm)
        End Function

        ''' <summary>
        ''' 職員検索画面を開き、選ばれた職員を設定する
        ''' </summary>
        ''' <returns>職員が選ばれた場合 True</returns>
        Public Function dspStaffForm(ByVal pFrm As Form, ByVal pCombo As Control, ByVal pLinkControl As Control,
                                     ByVal pDspMode As Enum_DspMode, ByVal pDoctorFlg As Boolean, ByVal pStaffDeptNm As String) As Boolean
            ' The dialog is filtered to doctors when pDoctorFlg is True and is titled with the
            ' department name. Using disposes it after StaffCd and StaffNm have been read.
            Using frm As New XSP050F010(pDoctorFlg, pStaffDeptNm)
                ' If the dialog closes without OK, the controls are left untouched and the result
                ' is False.
                If frm.ShowDialog(pFrm) <> DialogResult.OK Then Return False
                If pCombo IsNot Nothing Then
                    ' A bound ComboBox is set through SelectedValue, so the item whose value
                    ' equals the staff code is selected. If no item matches, nothing is selected.
                    If TypeOf pCombo Is ComboBox AndAlso DirectCast(pCombo, ComboBox).DataSource IsNot Nothing Then
                        DirectCast(pCombo, ComboBox).SelectedValue = frm.StaffCd
                    Else
                        ' Unbound combos and other controls receive the code as plain text.
                        pCombo.Text = frm.StaffCd
                    End If
                End If
                ' The linked control gets the staff name only after a selection was confirmed.
                If pLinkControl IsNot Nothing Then pLinkControl.Text = frm.StaffNm
                Return True
            End Using
        End Function

        ''' <summary>画面の中のコントロールを名前で探す (無ければ Nothing)</summary>
        Private Function findControl(ByVal pFrm As Form, ByVal pName As String) As Control
            ' A null or empty name returns Nothing without searching.
            If String.IsNullOrEmpty(pName) Then Return Nothing
            ' The True argument makes Find search nested containers as well, not only the form's
            ' direct children.
            Dim ctls() As Control = pFrm.Controls.Find(pName, True)
            If ctls.Length = 0 Then Return Nothing
            ' If several controls share the name, the first one returned by Find is used.
            Return ctls(0)
        End Function

    End Class

End Namespace
