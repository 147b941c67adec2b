' Fills in the disease-entry fields of the MEN040F010 form from its ICD-10 and tissue-form
' selections, and finds rows in its grid. chkMainDisease scans the disease DataTable for a live
' main-disease row. selcmbKbn_DefIndex uses that result to pick a default disease division, but
' only when the division combo is still blank. setBunruiCode, setBunruiCode2 and setDiseaseForm
' copy classification codes, names and management numbers into labels and text boxes. These three
' share the form state pNowSerialNo, where zero means they do nothing. They record what they
' applied in pNowICD10_Text or pNowICDO_FORM_Text. srhSerialNo returns the grid index of a serial
' number and can also select that row and scroll to it.
Option Explicit On

Imports XCM.clsSysMst

Partial Public Class MEN040F010
    Inherits MEN000F040

#Region "定数"

#End Region

#Region "フィールド"

    '==================================================================
    'コントロール

#End Region

#Region "チェック用"
    ''' <summary>
    ''' 主病名を確認する
    ''' </summary>
    ''' <returns>見つかった場合True</returns>
    Private Function chkMainDisease() As Boolean
        ' Returns True as soon as one counted row of datMtiDisease has DISEASE_DIV_FIXED_CD equal
        ' to "1". Rows marked Deleted are skipped, because reading their fields would throw. Rows
        ' whose AddCol4NewRow column is "9" are also skipped, since the code treats them as rows
        ' with no real data behind them.
        log(LEVEL_DEBUG + LEVEL_INFO, "chkMainDisease", "主病名を確認 Start")
        Dim row As System.Data.DataRow = Nothing

        ' The order of the two skips matters: the RowState test must come before any field read,
        ' so that deleted rows never reach row("AddCol4NewRow"). Example: rows with (Deleted, code
        ' 1), (AddCol4NewRow 9, code 1) and (normal, code 2) give False.
        Try
            '病名データの数だけループする
            For Each row In Me.datMtiDisease.Rows

                '削除されたデータは処理しない
                If row.RowState = DataRowState.Deleted Then Continue For
                'AddCol4NewRow(実際のデータがあるか？)が9(無)ならば下の処理はしない
                If row("AddCol4NewRow").ToString = "9" Then Continue For
                '病名区分が主ならば
                If row("DISEASE_DIV_FIXED_CD").ToString = CStr(1) Then
                    ' Stops at the first match, so a table holding two or more main-disease rows
                    ' still just returns True.
                    Return True
                End If
            Next

            ' An empty table, or one where every row is deleted, a "9" placeholder or a non-main
            ' row, gives False.
            Return False

        Catch ex As Exception
            ' Exceptions are not handled here; Throw re-raises them to the caller with their stack
            ' trace intact.
            Throw
        Finally
            ' The Return value has already been taken when Finally runs, so clearing the local row
            ' does not change the result.
            row = Nothing
        End Try
    End Function
#End Region

#Region "セット"
    ''' <summary>
    ''' 病名区分ディフォルト選択処理
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub selcmbKbn_DefIndex()

        ' Picks a default disease division only while the division combo cmb003 shows no text, so
        ' a value the user has already chosen is never replaced. The division list is the
        ' DataTable bound as the combo's DataSource.
        log(LEVEL_DEBUG + LEVEL_INFO, "selcmbKbn_DefIndex", "病名区分ディフォルト選択処理 Start")

        '----------変数定義----------'
        Dim chkVal1 As String = String.Empty
        Dim ret As String = String.Empty
        Dim key As String = String.Empty
        Dim str As String = String.Empty
        Dim num As Nullable(Of Integer) = Nothing
        Dim blnMain As Boolean = False    '主病名が確認できたらTrue

        ' Whether a main disease already exists decides the number passed to
        ' selectCodeKbnDefIndex. With no main disease the fixed value 1 is passed; otherwise the
        ' current serial number pNowSerialNo is passed. The ret argument, which starts out empty,
        ' is what is then written into the combo by setComboValue.
        Try

            '区分と病態名称をディフォルトセット
            '主病名が確認できたらTrue
            blnMain = chkMainDisease()

            'ADD 2013/11/16 引数で選択する為の条件式を追加() -------------------- START
            '傷病区分＝空白の場合ディフォルト選択を行う。
            If String.IsNullOrEmpty(cmb003MEN040F010.Text) Then

                '主病名が無い場合
                If blnMain = False Then
                    '---------選択された傷病区分をセット--------'
                    cliMENCOMMON.selectCodeKbnDefIndex(CType(CType(Me.cmb003MEN040F010, System.Windows.Forms.ComboBox).DataSource, System.Data.DataTable), 1, ret, key, str, chkVal1, num, clsMENCOMMON.Enum_ScrKind.eDisease)
                Else
                    '---------選択された傷病区分をセット--------'
                    cliMENCOMMON.selectCodeKbnDefIndex(CType(CType(Me.cmb003MEN040F010, System.Windows.Forms.ComboBox).DataSource, System.Data.DataTable), Me.pNowSerialNo, ret, key, str, chkVal1, num, clsMENCOMMON.Enum_ScrKind.eDisease)
                End If
                '---------BT_MultiComboBoxに値セット--------'
                cliCom.setComboValue(Me.cmb003MEN040F010, ret)

            End If
            'ADD 2013/11/16 --------------------

        Catch ex As Exception
            Throw
        Finally
            ' These resets only clear locals in the method's own scope; they have no effect that a
            ' caller can see.
            blnMain = False
            ret = Nothing
            key = Nothing
            str = Nothing
            chkVal1 = Nothing
            num = Nothing
        End Try

    End Sub

    ''' <summary>
    ''' ICD10がセットされたタイミングで傷病名マスタから
    ''' ICD10に紐づく病名区分固定コード以外の項目をセット
    ''' </summary>
    ''' <remarks>10/04/09 修正 ver.2.9.2</remarks>
    Private Sub setBunruiCode()

        ' Fills the classification labels, the grouping code, the management division and number,
        ' the disease name and the cancer division after an ICD-10 change. The values come from
        ' one of three sources, tried in this order: the combo's selected row, then a
        ' disease-master lookup by the typed ICD-10 text, then getICD10ToByomeiBunruCode when the
        ' master has no record.
        log(LEVEL_DEBUG + LEVEL_INFO, "setBunruiCode", "分類コードセット処理 Start")

        '----------変数定義----------'
        Dim blnMain As Boolean = False    '主病名が確認できたらTrue
        Dim mtmDiseaseItem As XSP.datMTM_DISEASE_OneRec
        Dim mtmDiseaseArray As System.Collections.ArrayList
        Dim row As System.Data.DataRow = Nothing
        Dim strCancer As String = String.Empty  '悪性腫瘍区分
        mtmDiseaseItem = Nothing
        mtmDiseaseArray = Nothing

        Try

            '連番がゼロの場合、新規入力中と判断し処理を行わない。()
            If Me.pNowSerialNo = 0 Then
                ' A serial number of 0 means a new entry is being typed. The method returns before
                ' anything is written, and that includes pNowICD10_Text at the end.
                Exit Sub
            End If

            'ICD10が使用不能にチェンジされた場合
            If Me.pIcd10ChFlg = True Then
                ' While pIcd10ChFlg is set, the ICD-10 change is ignored entirely, and again
                ' pNowICD10_Text keeps its old value.
                Exit Sub

            End If

            'ICD-10の選択データの取得
            row = Me.cmb013MEN040F010.SelectedRowValue

            ' chkVal is always True, so the test below reduces to whether the combo returned a
            ' selected row.
            Dim chkVal As Boolean

            '判定
            chkVal = True

            '選択データがある場合
            If (row IsNot Nothing) = chkVal Then
                ' Copies every code straight from the selected list row. The disease name in
                ' txt016 is overwritten unless it already has text and cmb022 is not "1". Example:
                ' with the name "X" and a flag of "0" the name is kept; with the flag "1", or with
                ' an empty name, DISEASE_NM replaces it.
                With row
                    'ICD-10複数行グルーピングコード
                    Me.txt022MEN040F010.Text = .Item("ICD10_PLURAL_GRP_CD").ToString
                    '病院用特殊分類コード
                    Me.lbl089MEN040F010.Text = .Item("HSP_DISEASE_CD").ToString
                    'L分類コード
                    Me.lbl057MEN040F010.Text = .Item("L_GRP_CD").ToString
                    'M分類コード
                    Me.lbl059MEN040F010.Text = .Item("M_GRP_CD").ToString
                    'S分類コード
                    Me.lbl061MEN040F010.Text = .Item("S_GRP_CD").ToString
                    '300細分類コード
                    Me.lbl063MEN040F010.Text = .Item("GRP300_CD").ToString
                    'A分類(1986)コード
                    Me.lbl067MEN040F010.Text = .Item("A_GRP_CD").ToString
                    'B分類(1992)コード
                    Me.lbl069MEN040F010.Text = .Item("B_GRP_CD").ToString
                    'C分類(2005)コード
                    Me.lbl071MEN040F010.Text = .Item("C_GRP_CD").ToString
                    '原死因統計コード
                    Me.lbl065MEN040F010.Text = .Item("DEATH_GRP_CD").ToString
                    '精査対象管理区分
                    Me.lbl091MEN040F010.Text = .Item("MNG_DIV").ToString
                    '精査対象管理No
                    Me.lbl092MEN040F010.Text = .Item("MNG_NO").ToString

                    '★病名マスタの病名表示フラグが１(表示可)ならば病名名称(既存データの上書き)

                    If (Not String.IsNullOrEmpty(Me.txt016MEN040F010.Text)) AndAlso Not (Me.cmb022MEN000F040.SelectedValue = CStr(1)) Then '疾病表示フラグ[(0)固定長(1)自由入力]

                    Else

                        '疾病名称
                        Me.txt016MEN040F010.Text = .Item("DISEASE_NM").ToString '見えてなくても代入

                    End If

                    '主病名が確認できたらTrue
                    If (Me.cmb003MEN040F010.SelectedRowValue IsNot Nothing) AndAlso (Me.cmb003MEN040F010.SelectedRowValue("FIXED_CD").ToString = CStr(1)) Then
                        ' The main-disease test here reads only the division currently selected in
                        ' cmb003, where FIXED_CD "1" counts as main. It does not call
                        ' chkMainDisease, so other rows in the table play no part.
                        blnMain = True
                    End If
                    '悪性腫瘍区分
                    strCancer = Chg_StateEnterCancer(Me.cmb013MEN040F010.Text, blnMain, False)
                    ' An empty result from Chg_StateEnterCancer leaves the cancer combo cmb108 at
                    ' its current value rather than clearing it.
                    If String.IsNullOrEmpty(strCancer) = False Then

                        Call Me.cliCom.setComboValue(Me.cmb108MEN040F010, strCancer)
                    End If
                End With

            Else        '選択データがない場合
                'ICD-10が空白の場合
                If (String.IsNullOrEmpty(Me.cmb013MEN040F010.Text) = chkVal) Then
                    'ICD-10複数行グルーピングコード
                    Me.txt022MEN040F010.Text = Nothing
                    '病院用特殊分類コード
                    Me.lbl089MEN040F010.Text = Nothing
                    'L分類コード
                    Me.lbl057MEN040F010.Text = Nothing
                    'M分類コード
                    Me.lbl059MEN040F010.Text = Nothing
                    'S分類コード
                    Me.lbl061MEN040F010.Text = Nothing
                    '300細分類コード
                    Me.lbl063MEN040F010.Text = Nothing
                    'A分類(1986)コード
                    Me.lbl067MEN040F010.Text = Nothing
                    'B分類(1992)コード
                    Me.lbl069MEN040F010.Text = Nothing
                    'C分類(2005)コード
                    Me.lbl071MEN040F010.Text = Nothing
                    '原死因統計コード
                    Me.lbl065MEN040F010.Text = Nothing
                    '精査対象管理区分
                    Me.lbl091MEN040F010.Text = Nothing
                    '精査対象管理No
                    Me.lbl092MEN040F010.Text = Nothing
                    '疾病表示フラグ[(0)固定長(1)自由入力]
                    If Not (Me.cmb022MEN000F040.SelectedValue = CStr(1)) OrElse (Not String.IsNullOrEmpty(Me.cmb015MEN040F010.Text)) Then

                    Else
                        '疾病名称
                        Me.txt016MEN040F010.Text = Nothing

                    End If
                Else

                    '病名マスタからICD10に紐づく情報を取得する。
                    Using iMtmDisease As New XSP.clsMTM_DISEASE
                        ' This path runs only when the combo has text but no selected row, for
                        ' example a typed code that is not in the list. The lookup uses that exact
                        ' text.
                        mtmDiseaseArray = iMtmDisease.getMTM_DISEASE_SAME_ICD10_CD(cmb013MEN040F010.Text)
                    End Using

                    '判定
                    Dim chkVal2 As Boolean
                    ' When the lookup returns Nothing, the branch below clears only the grouping
                    ' code, the hospital code and the management labels. The L/M/S and other
                    ' classification labels are not cleared first; their current texts are passed
                    ' to getICD10ToByomeiBunruCode with the ICD-10 text. In this method that
                    ' fallback never sets the cancer division.
                    chkVal2 = True

                    '病名マスタにデータがある場合
                    If (mtmDiseaseArray IsNot Nothing) = chkVal2 Then
                        ' Only element 0 of the result is used; any further records for the same
                        ' ICD-10 code are ignored.
                        mtmDiseaseItem = DirectCast(mtmDiseaseArray(0), XSP.datMTM_DISEASE_OneRec)
                        ' The same fields and the same name-overwrite rule as the selected-row
                        ' branch apply, but the values come from the typed record. MNG_NO goes
                        ' through CStr before it reaches the label.
                        With mtmDiseaseItem
                            'ICD-10複数行グルーピングコード
                            Me.txt022MEN040F010.Text = .ICD10_PLURAL_GRP_CD
                            '病院用特殊分類コード
                            Me.lbl089MEN040F010.Text = .HSP_DISEASE_CD
                            'L分類コード
                            Me.lbl057MEN040F010.Text = .L_GRP_CD
                            'M分類コード
                            Me.lbl059MEN040F010.Text = .M_GRP_CD
                            'S分類コード
                            Me.lbl061MEN040F010.Text = .S_GRP_CD
                            '300細分類コード
                            Me.lbl063MEN040F010.Text = .GRP300_CD
                            'A分類(1986)コード
                            Me.lbl067MEN040F010.Text = .A_GRP_CD
                            'B分類(1992)コード
                            Me.lbl069MEN040F010.Text = .B_GRP_CD
                            'C分類(2005)コード
                            Me.lbl071MEN040F010.Text = .C_GRP_CD
                            '原死因統計コード
                            Me.lbl065MEN040F010.Text = .DEATH_GRP_CD
                            '精査対象管理区分
                            Me.lbl091MEN040F010.Text = .MNG_DIV
                            '精査対象管理No
                            Me.lbl092MEN040F010.Text = CStr(.MNG_NO)

                            '★病名マスタの病名表示フラグが１(表示可)ならば病名名称(既存データの上書き)

                            If (Not String.IsNullOrEmpty(Me.txt016MEN040F010.Text)) AndAlso Not (Me.cmb022MEN000F040.SelectedValue = CStr(1)) Then '疾病表示フラグ[(0)固定長(1)自由入力]

                            Else

                                '疾病名称
                                Me.txt016MEN040F010.Text = .DISEASE_NM '見えてなくても代入

                            End If

                            '主病名が確認できたらTrue
                            If (Me.cmb003MEN040F010.SelectedRowValue IsNot Nothing) AndAlso (Me.cmb003MEN040F010.SelectedRowValue("FIXED_CD").ToString = CStr(1)) Then
                                blnMain = True
                            End If

                            '悪性腫瘍区分
                            strCancer = Chg_StateEnterCancer(Me.cmb013MEN040F010.Text, blnMain, False)

                            If String.IsNullOrEmpty(strCancer) = False Then

                                ' This is the same cancer-division step as in the selected-row
                                ' branch, using the ICD-10 text and the division chosen in cmb003.
                                Call Me.cliCom.setComboValue(Me.cmb108MEN040F010, strCancer)

                            End If
                        End With

                    Else
                        '病名マスタにデータがない場合

                        'ICD-10複数行グルーピングコード
                        Me.txt022MEN040F010.Text = Nothing
                        '病院用特殊分類コード
                        Me.lbl089MEN040F010.Text = Nothing
                        '精査対象管理区分
                        Me.lbl091MEN040F010.Text = Nothing
                        '精査対象管理No
                        Me.lbl092MEN040F010.Text = Nothing

                        '疾病表示フラグ[(0)固定長(1)自由入力]
                        If Not (Me.cmb022MEN000F040.SelectedValue = CStr(1)) OrElse (Not String.IsNullOrEmpty(Me.cmb015MEN040F010.Text)) Then

                        Else
                            '疾病名称
                            Me.txt016MEN040F010.Text = Nothing

                        End If

                        '分析コード自動設定
                        Call Me.cliMENCOMMON.getICD10ToByomeiBunruCode( _
                                         Me.cmb013MEN040F010.Text, Me.lbl061MEN040F010.Text, Me.lbl057MEN040F010.Text, Me.lbl059MEN040F010.Text, _
                                         Me.lbl063MEN040F010.Text, Me.lbl067MEN040F010.Text, Me.lbl069MEN040F010.Text, Me.lbl071MEN040F010.Text, _
                                         Me.lbl065MEN040F010.Text)
                    End If
                End If

            End If
            ' This is reached by every branch except the two early exits. It stores the combo's
            ' SelectedValue, not its Text, so a typed code that has no selected row can leave
            ' something other than the text on screen.
            Me.pNowICD10_Text = CStr(cmb013MEN040F010.SelectedValue)
        Catch ex As Exception
            ' Exceptions from the master lookup or from the helper calls are passed on unchanged
            ' to whoever triggered the change.
            Throw
        Finally
            blnMain = False
            strCancer = Nothing
            row = Nothing
            mtmDiseaseArray = Nothing
            mtmDiseaseItem = Nothing
        End Try

    End Sub

    ''' <summary>
    ''' ICD10がセットされたタイミングで傷病名マスタから
    ''' ICD10に紐づく病名区分固定コード以外の項目をセット
    ''' </summary>
    ''' <remarks>10/11/29 修正</remarks>
    Private Sub setBunruiCode2()

        ' Does the same job as setBunruiCode with two differences. It ignores the combo's selected
        ' row and always looks up the disease master by the ICD-10 text whenever that text is not
        ' empty. When the master has no record, it still derives the cancer division after the
        ' automatic classification codes are set.
        log(LEVEL_DEBUG + LEVEL_INFO, "setBunruiCode2", "分類コードセット処理 Start")

        '----------変数定義----------'
        Dim blnMain As Boolean = False    '主病名が確認できたらTrue
        Dim mtmDiseaseItem As XSP.datMTM_DISEASE_OneRec
        Dim mtmDiseaseArray As System.Collections.ArrayList
        Dim strCancer As String = String.Empty  '悪性腫瘍区分
        mtmDiseaseItem = Nothing
        mtmDiseaseArray = Nothing

        Try

            '連番がゼロの場合、新規入力中と判断し処理を行わない。()
            If Me.pNowSerialNo = 0 Then
                ' This is the same new-entry guard as in setBunruiCode: a serial number of 0 means
                ' nothing is written and pNowICD10_Text is not updated.
                Exit Sub
            End If

            'ICD10が使用不能にチェンジされた場合
            If Me.pIcd10ChFlg = True Then
                Exit Sub

            End If

            '判定
            Dim chkVal As Boolean

            ' When the ICD-10 text is empty, all codes are cleared. The disease name in txt016 is
            ' cleared only when cmb022 is "1" and cmb015 is empty. Example: with a flag of "0" the
            ' name survives; with the flag "1" and cmb015 holding text, it also survives.
            chkVal = True
            'ICD-10が空白の場合
            If (String.IsNullOrEmpty(Me.cmb013MEN040F010.Text) = chkVal) Then
                'ICD-10複数行グルーピングコード
                Me.txt022MEN040F010.Text = Nothing
                '病院用特殊分類コード
                Me.lbl089MEN040F010.Text = Nothing
                'L分類コード
                Me.lbl057MEN040F010.Text = Nothing
                'M分類コード
                Me.lbl059MEN040F010.Text = Nothing
                'S分類コード
                Me.lbl061MEN040F010.Text = Nothing
                '300細分類コード
                Me.lbl063MEN040F010.Text = Nothing
                'A分類(1986)コード
                Me.lbl067MEN040F010.Text = Nothing
                'B分類(1992)コード
                Me.lbl069MEN040F010.Text = Nothing
                'C分類(2005)コード
                Me.lbl071MEN040F010.Text = Nothing
                '原死因統計コード
                Me.lbl065MEN040F010.Text = Nothing
                '精査対象管理区分
                Me.lbl091MEN040F010.Text = Nothing
                '精査対象管理No
                Me.lbl092MEN040F010.Text = Nothing
                '疾病表示フラグ[(0)固定長(1)自由入力]
                If Not (Me.cmb022MEN000F040.SelectedValue = CStr(1)) OrElse (Not String.IsNullOrEmpty(Me.cmb015MEN040F010.Text)) Then

                Else
                    '疾病名称
                    Me.txt016MEN040F010.Text = Nothing

                End If
            Else

                '病名マスタからICD10に紐づく情報を取得する。
                Using iMtmDisease As New XSP.clsMTM_DISEASE
                    ' The lookup key is the visible combo text, so a code chosen from the list and
                    ' the same code typed by hand give the same result.
                    mtmDiseaseArray = iMtmDisease.getMTM_DISEASE_SAME_ICD10_CD(cmb013MEN040F010.Text)
                End Using

                '判定
                Dim chkVal2 As Boolean
                chkVal2 = True

                '病名マスタにデータがある場合
                If (mtmDiseaseArray IsNot Nothing) = chkVal2 Then
                    ' As in setBunruiCode, only the first record that the master returns is used.
                    mtmDiseaseItem = DirectCast(mtmDiseaseArray(0), XSP.datMTM_DISEASE_OneRec)
                    With mtmDiseaseItem
                        'ICD-10複数行グルーピングコード
                        Me.txt022MEN040F010.Text = .ICD10_PLURAL_GRP_CD
                        '病院用特殊分類コード
                        Me.lbl089MEN040F010.Text = .HSP_DISEASE_CD
                        'L分類コード
                        Me.lbl057MEN040F010.Text = .L_GRP_CD
                        'M分類コード
                        Me.lbl059MEN040F010.Text = .M_GRP_CD
                        'S分類コード
                        Me.lbl061MEN040F010.Text = .S_GRP_CD
                        '300細分類コード
                        Me.lbl063MEN040F010.Text = .GRP300_CD
                        'A分類(1986)コード
                        Me.lbl067MEN040F010.Text = .A_GRP_CD
                        'B分類(1992)コード
                        Me.lbl069MEN040F010.Text = .B_GRP_CD
                        'C分類(2005)コード
                        Me.lbl071MEN040F010.Text = .C_GRP_CD
                        '原死因統計コード
                        Me.lbl065MEN040F010.Text = .DEATH_GRP_CD
                        '精査対象管理区分
                        Me.lbl091MEN040F010.Text = .MNG_DIV
                        '精査対象管理No
                        Me.lbl092MEN040F010.Text = CStr(.MNG_NO)

                        '★病名マスタの病名表示フラグが１(表示可)ならば病名名称(既存データの上書き)

                        If (Not String.IsNullOrEmpty(Me.txt016MEN040F010.Text)) AndAlso Not (Me.cmb022MEN000F040.SelectedValue = CStr(1)) Then '疾病表示フラグ[(0)固定長(1)自由入力]

                        Else

                            '疾病名称
                            Me.txt016MEN040F010.Text = .DISEASE_NM '見えてなくても代入

                        End If

                        '主病名が確認できたらTrue
                        If (Me.cmb003MEN040F010.SelectedRowValue IsNot Nothing) AndAlso (Me.cmb003MEN040F010.SelectedRowValue("FIXED_CD").ToString = CStr(1)) Then
                            ' The main-disease flag comes from the current cmb003 selection alone
                            ' and feeds Chg_StateEnterCancer together with the ICD-10 text.
                            blnMain = True
                        End If

                        '悪性腫瘍区分
                        strCancer = Chg_StateEnterCancer(Me.cmb013MEN040F010.Text, blnMain, False)

                        If String.IsNullOrEmpty(strCancer) = False Then

                            Call Me.cliCom.setComboValue(Me.cmb108MEN040F010, strCancer)

                        End If
                    End With

                Else
                    '病名マスタにデータがない場合

                    'ICD-10複数行グルーピングコード
                    Me.txt022MEN040F010.Text = Nothing
                    '病院用特殊分類コード
                    Me.lbl089MEN040F010.Text = Nothing
                    '精査対象管理区分
                    Me.lbl091MEN040F010.Text = Nothing
                    '精査対象管理No
                    Me.lbl092MEN040F010.Text = Nothing

                    '疾病表示フラグ[(0)固定長(1)自由入力]
                    If Not (Me.cmb022MEN000F040.SelectedValue = CStr(1)) OrElse (Not String.IsNullOrEmpty(Me.cmb015MEN040F010.Text)) Then

                    Else
                        '疾病名称
                        Me.txt016MEN040F010.Text = Nothing

                    End If

                    '分析コード自動設定
                    Call Me.cliMENCOMMON.getICD10ToByomeiBunruCode( _
                                     Me.cmb013MEN040F010.Text, Me.lbl061MEN040F010.Text, Me.lbl057MEN040F010.Text, Me.lbl059MEN040F010.Text, _
                                     Me.lbl063MEN040F010.Text, Me.lbl067MEN040F010.Text, Me.lbl069MEN040F010.Text, Me.lbl071MEN040F010.Text, _
                                     Me.lbl065MEN040F010.Text)

                    '主病名が確認できたらTrue
                    If (Me.cmb003MEN040F010.SelectedRowValue IsNot Nothing) AndAlso (Me.cmb003MEN040F010.SelectedRowValue("FIXED_CD").ToString = CStr(1)) Then
                        ' Unlike setBunruiCode, the no-record path also sets the cancer division.
                        ' It does so after getICD10ToByomeiBunruCode has run, using the same
                        ' cmb003 test.
                        blnMain = True
                    End If

                    '悪性腫瘍区分
                    strCancer = Chg_StateEnterCancer(Me.cmb013MEN040F010.Text, blnMain, False)

                    If String.IsNullOrEmpty(strCancer) = False Then

                        Call Me.cliCom.setComboValue(Me.cmb108MEN040F010, strCancer)

                    End If

                End If
            End If
            ' This stores SelectedValue, not the text that drove the lookup; it is skipped when
            ' either guard returns early.
            Me.pNowICD10_Text = CStr(cmb013MEN040F010.SelectedValue)
        Catch ex As Exception
            Throw
        Finally
            blnMain = False
            strCancer = Nothing
            mtmDiseaseArray = Nothing
            mtmDiseaseItem = Nothing
        End Try

    End Sub

    ''' <summary>
    ''' 組織形態セット処理
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub setDiseaseForm()

        ' Fills the tissue-form name and its management division and number from the row selected
        ' in cmb042. It then records the combo text in pNowICDO_FORM_Text. Like the ICD-10
        ' setters, it does nothing while the serial number is 0.
        log(LEVEL_DEBUG + LEVEL_INFO, "setDiseaseForm", "組織形態セット処理 Start")

        '----------変数定義----------'
        Dim row As System.Data.DataRow = Nothing

        Try

            '連番がゼロの場合、新規入力中と判断し処理を行わない。()
            If Me.pNowSerialNo = 0 Then
                Exit Sub
            End If

            '選択行取得
            row = cmb042MEN040F010.SelectedRowValue

            '判定
            Dim chkVal As Boolean

            chkVal = True
            ' When a row is selected, the environment's language mode picks the name column: mode
            ' value 2 gives FORM_ENGLISHNM, and any other value gives FORM_NM.
            If (Not row Is Nothing) = chkVal Then
                '組織形態名称の抽出
                With row
                    '英語モードならば
                    If XCM.clsSysMst.ctlEnvData.getEnv(XCM.datEnv.Enum_ENV.EN_LANGUAGE_MODE) = CStr(2) Then
                        '英語名称
                        Me.txt043MEN040F010.Text = .Item("FORM_ENGLISHNM").ToString
                    Else
                        '日本語名称
                        Me.txt043MEN040F010.Text = .Item("FORM_NM").ToString

                    End If

                    ' cmb044 is reset to empty on every tissue-form change, whether a row was
                    ' found or not, so any earlier choice there never carries over.
                    Call Me.cliCom.setComboValue(Me.cmb044MEN040F010, String.Empty)

                    '管理区分
                    Me.lbl094MEN040F010.Text = .Item("MNG_DIV").ToString
                    '管理Ｎｏ
                    Me.lbl095MEN040F010.Text = .Item("MNG_NO").ToString
                End With
            Else

                ' With no selected row, the name, the cmb044 choice and both management labels are
                ' cleared. pNowICDO_FORM_Text still takes the current combo text, which may be
                ' typed text or empty.
                Me.txt043MEN040F010.Text = Nothing
                Call Me.cliCom.setComboValue(Me.cmb044MEN040F010, String.Empty)

                '管理区分
                Me.lbl094MEN040F010.Text = Nothing
                '管理Ｎｏ
                Me.lbl095MEN040F010.Text = Nothing
            End If

            '現在の組織形態を保持
            pNowICDO_FORM_Text = cmb042MEN040F010.Text

        Catch ex As Exception
            Throw
        Finally
            row = Nothing
        End Try
    End Sub

#End Region

#Region "検索"
    ''' <summary>
    ''' 連番を探しカレントにする
    ''' </summary>
    ''' <param name="aSerialNo">診断ID</param>
    ''' <param name="aMvFlg">行を選択状態にする場合:False　しない場合:True</param>
    ''' <param name="aDisplayScroll">自動スクロールを行う場合 True 行わない False</param>
    ''' <returns>見つかった行 見つからなかった場合は-1</returns>
    ''' <remarks></remarks>
    Private Function srhSerialNo(ByVal aSerialNo As Integer, _
                               Optional ByVal aMvFlg As Boolean = False, _
                               Optional ByVal aDisplayScroll As Boolean = True _
                                  ) As Integer
        ' Scans the grid from the top and compares the cell in column CONTROL_C01001MEN040F010
        ' with aSerialNo. The comparison is done on the cell's Object value, so numeric text of
        ' the same value also matches. aMvFlg True only searches; False also selects the row.
        log(LEVEL_DEBUG + LEVEL_INFO, "srhSerialNo", "連番を探しカレントにする Start")
        '----------変数定義----------'
        Dim ret As Integer = -1
        ' The loop works on an empty grid too: it then makes no pass, and the method returns -1.
        Dim intIdx As Integer = 0

        Try
            'グリッド最後まで
            For intIdx = 0 To dgv001MEN040F010.Rows.Count - 1
                '値が一致した場合
                If dgv001MEN040F010.Rows(intIdx).Cells(CONTROL_C01001MEN040F010).Value = aSerialNo Then
                    '行選択状態にする場合

                    If aMvFlg = False Then
                        '行選択状態にする
                        Me.dgv001MEN040F010.Rows(intIdx).Selected = True
                        ' Cell 1 of the found row is made selected together with the row itself.
                        Me.dgv001MEN040F010.Rows(intIdx).Cells(1).Selected = True
                        ' Setting FirstDisplayedScrollingRowIndex puts the found row at the top of
                        ' the visible area. Pass aDisplayScroll False to keep the current scroll
                        ' position.
                        If aDisplayScroll = True Then
                            '画面外のときスクロールする
                            Me.dgv001MEN040F010.FirstDisplayedScrollingRowIndex = intIdx
                        End If
                        'リフレッシュ
                        Me.dgv001MEN040F010.Refresh()
                    End If

                    'Returnに設定する
                    ret = intIdx

                    ' Only the first matching row is used; a serial number that appears twice
                    ' always resolves to the lower index.
                    Exit For
                End If
            Next

        Catch ex As Exception
            ' Exceptions from the grid, such as a missing column name, reach the caller unchanged.
            Throw
        Finally
            intIdx = 0
        End Try
        ' The index of the match, or -1, is returned whether or not the row was selected.
        Return ret
    End Function

#End Region
End Class
