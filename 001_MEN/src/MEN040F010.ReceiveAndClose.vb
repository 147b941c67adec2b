' Handles what comes back from the child search screens, the F1 and Enter keys, and the closing of
' the disease entry form. rcvData switches on the key of the returned DictionaryEntry, which names
' the screen or control that sent the data, and copies fields of the returned records into combos,
' text boxes and labels. For multi-record returns it adds grid rows, then redisplays and sorts
' them. F1KeyProc opens the search screen that matches the focused combo and passes it a key that
' rcvData later matches. pIcd10ChFlg and pIcdoFormChFlg are raised only while rcvData sets combo
' values and are cleared in its Finally block; ClosedProc disposes the tables and clears the
' form-level fields.
Option Explicit On

Imports XCM.clsConst
Imports XCM.clsSysMst

Partial Public Class MEN040F010
    Inherits MEN000F040
    '------------------------------------------------------------
    '@File           MEN040F010.vb
    '------------------------------------------------------------

#Region "定数定義"

    '子画面コントロール名-----------------------------------------
    Private Const CONST_MEN040F020 As String = "MEN040F020"
    ''' <summary>
    ''' These strings are compared with DictionaryEntry.Key in rcvData, and F1KeyProc hands several
    ''' of them to the search screens it opens, so renaming one on only one side leaves the returned
    ''' data going to the base class instead.
    ''' </summary>
    Private Const CONST_XSP230F010 As String = "XSP230F010"    '--作用機序（1桁）情報マスタ検索
    Private Const CONST_XSP190F010 As String = "XSP190F010"    '--変飾語情報マスタ
    Private Const CONST_XSP120F010 As String = "XSP120F010"    '--ICD0（がんID）情報マスタ(FORM)
    Private Const CONST_XSP130F010 As String = "XSP130F010"
    Private Const CONST_MEN040F030 As String = "MEN040F030"
    ''' <summary>
    ''' Shares its rcvData branch with the ICD10 combo key, so both return an ArrayList of the same
    ''' layout.
    ''' </summary>
    Private Const CONST_BTN017MEN040F010 As String = "btn017MEN040F010"
    Private Const CONST_CMB013MEN040F010 As String = "cmb013MEN040F010"        'ICD10コード

#End Region

#Region "変数の宣言"

    '最終選択行の最終選択値
    Private LastValueCtl() As String
    '選択行の通番
    Private _pSerialNo As Integer

    Private cliGridStyle As XSP.clsGridStyle                            'グリッドのスタイルを定義するクラス

    ''' <summary>
    ''' Disposed and cleared only in ClosedProc here.
    ''' </summary>
    Private datCombo_MCause4Grp As DataTable                '作用機序（１桁）データセット

    ''' <summary>ICDOFORM名（下）が変更されたことを表す</summary>
    ''' <remarks></remarks>
    Private pIcdoFormChFlg As Boolean
    '初期表示表示用
    Private pGridSortFlg As XCM.clsConst.Enum_SortDisease

    ''' <summary>
    ''' Set from CAUSE_4GRP_PTN of the record returned by the three-digit mechanism search.
    ''' </summary>
    Private pCause_4Grp_Ptn As String

    ''' <summary>
    ''' The fields from here down are only cleared in ClosedProc within this part of the class.
    ''' </summary>
    Private pCHECKBOX_TRUE As String
    Private pCHECKBOX_FALSE As String
    Private pNowICD10_Text As String
    Private pNowICD10_Index As Integer
    Private pNowICDO_FORM_Text As String
    Private pNowICDO_FORM_Index As Integer

#End Region

#Region "Enum"

    ''' <summary>
    ''' Compared as a string with the Morphology environment setting, so a setting of "2" selects
    ''' the English form name and any other value selects the Japanese one.
    ''' </summary>
    Private Enum Enum_Morphology
        Japanese = 1
        English = 2
    End Enum

#End Region

#Region "子画面復帰処理"

    ''' <summary>
    ''' 子画面から戻ってきた時の処理
    ''' </summary>
    ''' <param name="fret"></param>
    ''' <param name="de"></param>
    ''' <remarks></remarks>
    Public Overrides Sub rcvData(fret As XCM.frmBase.Enum_FormReturn, de As System.Collections.DictionaryEntry)

        log(XCM.clsSysMst.logLevel.Normal, "rcvData", "子画面からデータ受信処理 Start")

        ' One record variable per branch; each is cleared in the Finally block whichever branch
        ' ran.
        Dim oneRecDisease As XSP.datMTM_DISEASE_OneRec = Nothing
        Dim oneRecDisease9 As XSP.datMTM_DISEASE9_OneRec = Nothing '変飾語情報マスタ向け
        Dim oneRecFORM As XSP.datMTM_DISEASE_FORM_OneRecAdd = Nothing
        Dim oneRecPosition As XSP.datMTM_DISEASE_MDFR_OneRecAdd = Nothing
        Dim oneRecDiseasePlus As XSP.datMTI_DISEASE_PLUS_OneRec = Nothing
        Dim oneRecCause_4Grp_Ptn As XSP.datMTM_CAUSE_GRP_OneRecAdd = Nothing

        '変数初期化
        Dim strmCty_Mdfr_Name_Before As String = String.Empty
        Dim strmCty_Mdfr_Name_After As String = String.Empty
        Dim strmCty_Mdfr_Name As String = String.Empty
        ' Becomes True only when the selected row of cmb003 has FIXED_CD "1", and is then passed
        ' to Chg_StateEnterCancer.
        Dim add_Ichi As Boolean = False
        ' Starts at 0 on every call and is handed to AddNewRow or AddDiseaseOneRec for each record
        ' added.
        Dim serial_No As Integer = 0

        Try
            Select Case de.Key
                '----------------------------------------------------
                'XSPボタンの場合
                '----------------------------------------------------
                Case CONST_CMB013MEN040F010, CONST_BTN017MEN040F010

                    ' Element 0 of the list is the value for cmb022, and element 1, when present,
                    ' is the chosen disease record.
                    If TypeOf (de.Value) Is ArrayList Then
                        cmb022MEN000F040.SelectedValue = CType(de.Value, ArrayList).Item(0)
                        setICD10ComboDataSource()

                        ' A one-element list still updates cmb022 and rebuilds the ICD10
                        ' candidates before returning; the Finally block runs on this early exit
                        ' too.
                        If CType(de.Value, ArrayList).Count < 2 Then
                            Exit Sub
                        End If

                        oneRecDisease = CType(CType(de.Value, ArrayList).Item(1), XSP.datMTM_DISEASE_OneRec)
                        ' Raised before the ICD10 combo is set so that code reacting to the change
                        ' can tell the value came from a search result.
                        pIcd10ChFlg = True
                        'ICD10コードにセット
                        cliCom.setManyValueComboValue(cmb013MEN040F010, oneRecDisease.ICD10_CD, oneRecDisease.MNG_DIV, oneRecDisease.MNG_NO)
                        'がん名にセット
                        If String.IsNullOrEmpty(txt016MEN040F010.Text) OrElse cmb022MEN000F040.SelectedValue = "1" Then
                            ' An existing disease name is kept unless cmb022 holds "1", in which
                            ' case the name from the record always replaces it.
                            txt016MEN040F010.Text = oneRecDisease.DISEASE_NM
                        End If

                        txt022MEN040F010.Text = oneRecDisease.ICD10_PLURAL_GRP_CD
                        lbl089MEN040F010.Text = oneRecDisease.HSP_DISEASE_CD
                        'グループ番号にセット
                        lbl057MEN040F010.Text = oneRecDisease.L_GRP_CD
                        lbl059MEN040F010.Text = oneRecDisease.M_GRP_CD
                        lbl061MEN040F010.Text = oneRecDisease.S_GRP_CD
                        lbl063MEN040F010.Text = oneRecDisease.GRP300_CD
                        lbl067MEN040F010.Text = oneRecDisease.A_GRP_CD
                        lbl069MEN040F010.Text = oneRecDisease.B_GRP_CD
                        lbl071MEN040F010.Text = oneRecDisease.C_GRP_CD
                        lbl065MEN040F010.Text = oneRecDisease.DEATH_GRP_CD
                        lbl091MEN040F010.Text = oneRecDisease.MNG_DIV
                        lbl092MEN040F010.Text = oneRecDisease.MNG_NO
                        ' A missing selected row leaves add_Ichi False instead of failing on the
                        ' FIXED_CD lookup.
                        If (cmb003MEN040F010.SelectedRowValue Is Nothing) Then
                            'なにもしない
                        ElseIf (cmb003MEN040F010.SelectedRowValue("FIXED_CD").ToString = "1") Then
                            add_Ichi = True
                        End If
                        ' An empty result leaves cmb108 unchanged.
                        strmCty_Mdfr_Name = Chg_StateEnterCancer(oneRecDisease.ICD10_CD, add_Ichi, False)

                        If Not String.IsNullOrEmpty(strmCty_Mdfr_Name) Then
                            cliCom.setComboValue(cmb108MEN040F010, strmCty_Mdfr_Name)
                        End If
                    End If

                ' Here element 0 is skipped and every later element is added as a row, e.g. a list
                ' of 4 gives GetRange(1, 3), the records at positions 1 to 3.
                Case CONST_BTN008MEN000F010

                    If TypeOf (de.Value) Is ArrayList Then
                        setICD10ComboDataSource()
                        ' Requires at least one record after element 0, so an empty result neither
                        ' redisplays nor re-sorts the grid.
                        If CType(de.Value, ArrayList).Count < 2 Then
                            Exit Sub
                        End If
                        For Each oneRecDisease In CType(CType(de.Value, ArrayList). _
                                              GetRange(1, CType(de.Value, ArrayList).Count - 1), _
                                              ArrayList)
                            Call AddNewRow(oneRecDisease, serial_No)
                        Next

                        '表示
                        Call dspDataRow()

                        'DB登録後表示はコード順とする
                        Call sortDatMtiDisease(True)

                    End If

                '----------------------------------------------------
                '別画面の呼び出し
                '----------------------------------------------------
                Case CONST_MEN040F020

                    'リストグリッドに表示する
                    If TypeOf (de.Value) Is ArrayList Then
                        ' Unlike the branch above, every element of this list is a record, with no
                        ' leading value to skip.
                        For Each oneRecDiseasePlus In CType(de.Value, ArrayList)
                            Call AddDiseaseOneRec(oneRecDiseasePlus, serial_No)
                        Next
                        '表示
                        Call dspDataRow()
                        'DB登録後表示はコード順とする
                        Call sortDatMtiDisease(True)
                    End If

                ' Element 0 is a flag ("1" replaces the disease name), and element 1 is the
                ' record.
                Case CONST_XSP230F010
                    '作用機序（1桁）の検索
                    If TypeOf (de.Value) Is ArrayList Then
                        If CType(de.Value, ArrayList).Count < 2 Then
                            Exit Sub
                        End If
                        ' The record's DISEASE_CD selects the entry in the one-digit mechanism
                        ' combo.
                        oneRecDisease9 = CType(CType(de.Value, ArrayList).Item(1), XSP.datMTM_DISEASE9_OneRec)
                        '作用機序（１桁）にセット
                        cliCom.setComboValue(cmb015MEN040F010, oneRecDisease9.DISEASE_CD)
                        'がん名にセット
                        If CType(de.Value, ArrayList).Item(0) = "1" Then
                            txt016MEN040F010.Text = oneRecDisease9.DISEASE_NM
                        End If
                        lbl074MEN040F010.Text = oneRecDisease9.GRP_CD1
                        lbl076MEN040F010.Text = oneRecDisease9.GRP_CD2
                    End If
                ' LoadModificationName runs before any check, so it runs even when the branch
                ' exits without joining modifiers.
                Case CONST_XSP190F010
                    '変飾語連結処理
                    Call LoadModificationName()
                    ' Joining continues only when the one-digit mechanism combo has text and the
                    ' ICD10 combo is empty; every other combination exits.
                    If String.IsNullOrEmpty(cmb015MEN040F010.Text) OrElse Not String.IsNullOrEmpty(cmb013MEN040F010.Text) Then
                        '空の場合
                    Else
                        '変飾語REFで処理なし
                        Exit Sub
                    End If

                    If TypeOf (de.Value) Is ArrayList Then
                        For Each oneRecPosition In CType(de.Value, System.Collections.ArrayList)

                            ' A CONNECT_POSITION_DIV of 0 makes the modifier a prefix and any
                            ' other value a suffix; records A(0), B(1), C(0) around the name X
                            ' give "ACXB", keeping each side in list order.
                            If oneRecPosition.CONNECT_POSITION_DIV = 0 Then
                                strmCty_Mdfr_Name_Before = strmCty_Mdfr_Name_Before + oneRecPosition.MDFR_NM
                            Else
                                strmCty_Mdfr_Name_After = strmCty_Mdfr_Name_After + oneRecPosition.MDFR_NM
                            End If

                        Next
                        ' The modifiers are added to whatever name is already in the box, so each
                        ' return of this screen wraps the name again.
                        txt016MEN040F010.Text = strmCty_Mdfr_Name_Before + txt016MEN040F010.Text + strmCty_Mdfr_Name_After
                    End If

                Case CONST_XSP120F010
                    '形態コード（日本語コンボ）の検索
                    If TypeOf (de.Value) Is ArrayList Then
                        ' This screen returns its record at element 0, with no leading value.
                        oneRecFORM = CType(CType(de.Value, ArrayList).Item(0), XSP.datMTM_DISEASE_FORM_OneRecAdd)
                        '形態コード（日本語コンボ）にセット
                        pIcdoFormChFlg = True
                        cliCom.setComboValue(cmb042MEN040F010, oneRecFORM.FORM_CD)
                        '形態コード（英語コンボ）にセット
                        If XCM.clsSysMst.ctlEnvData.getEnv(XCM.datEnv.Enum_ENV.Morphology) = CStr(Enum_Morphology.English) Then
                            ' The English name is used only when the environment setting equals
                            ' CStr(English), which is "2".
                            txt043MEN040F010.Text = oneRecFORM.FORM_ENGLISHNM
                        Else
                            txt043MEN040F010.Text = oneRecFORM.FORM_NM
                        End If
                        cliCom.setComboValue(cmb044MEN040F010, oneRecFORM.FORM6_CD)
                        lbl094MEN040F010.Text = oneRecFORM.MNG_DIV
                        lbl095MEN040F010.Text = oneRecFORM.MNG_NO
                    End If
                Case CONST_XSP130F010
                    '作用機序（３桁）の検索
                    If TypeOf (de.Value) Is ArrayList Then
                        ' As with the form search, the record sits at element 0.
                        oneRecCause_4Grp_Ptn = CType(CType(de.Value, ArrayList).Item(0), XSP.datMTM_CAUSE_GRP_OneRecAdd)
                        cliCom.setComboValue(cmb049MEN040F010, oneRecCause_4Grp_Ptn.CAUSE_GRP_CD)
                        txt050MEN040F010.Text = oneRecCause_4Grp_Ptn.CAUSE_GRP_NM
                        lbl084MEN040F010.Text = oneRecCause_4Grp_Ptn.CAUSE_L_GRP_CD
                        pCause_4Grp_Ptn = oneRecCause_4Grp_Ptn.CAUSE_4GRP_PTN
                        lbl087MEN040F010.Text = oneRecCause_4Grp_Ptn.DEATH_GRP_CD
                        cliCom.setComboValue(cmb051MEN040F010, oneRecCause_4Grp_Ptn.EXOGENOUS_4DIGS_CD)
                    End If

                ' This screen returns one record directly, not an ArrayList, so any other value
                ' type is ignored.
                Case CONST_MEN040F030
                    If TypeOf (de.Value) Is XSP.datMTM_DISEASE_OneRec Then
                        'ICD10コード候補を作成
                        setICD10ComboDataSource()
                        oneRecDisease = CType(de.Value, XSP.datMTM_DISEASE_OneRec)
                        pIcd10ChFlg = True
                        'ICD10コードにセット
                        cliCom.setManyValueComboValue(cmb013MEN040F010, oneRecDisease.ICD10_CD, oneRecDisease.MNG_DIV, oneRecDisease.MNG_NO)
                        lbl089MEN040F010.Text = oneRecDisease.HSP_DISEASE_CD
                        'がん名にセット
                        If String.IsNullOrEmpty(txt016MEN040F010.Text) OrElse cmb022MEN000F040.SelectedValue = "1" Then
                            txt016MEN040F010.Text = oneRecDisease.DISEASE_NM
                        End If
                        '管理区分、管理番号にセット
                        lbl091MEN040F010.Text = oneRecDisease.MNG_DIV
                        lbl092MEN040F010.Text = CStr(oneRecDisease.MNG_NO)
                    End If

                Case Else
                    ' Other keys go to the base class, and this one key first resets the initial
                    ' focus.
                    If de.Key = CST_SHOW_XSP080F010_ID Then
                        setInitialFocus()
                    End If

                    '基底クラスの同名メソッドを自動でCallしないので、明示的に基底クラスのメソッドをCall
                    MyBase.rcvData(fret, de)

            End Select

        Catch ex As Exception
            ' Rethrows unchanged; the Finally block still resets the flags and locals first.
            Throw

        Finally
            ' Reset on every exit path, including early Exit Sub and exceptions, so the flags are
            ' True only while this call is setting combo values.
            pIcd10ChFlg = False
            pIcdoFormChFlg = False
            oneRecDisease = Nothing
            oneRecDisease9 = Nothing
            oneRecFORM = Nothing
            oneRecDiseasePlus = Nothing
            oneRecCause_4Grp_Ptn = Nothing
            oneRecPosition = Nothing

            strmCty_Mdfr_Name = Nothing
            strmCty_Mdfr_Name_Before = Nothing
            strmCty_Mdfr_Name_After = Nothing
            add_Ichi = False
            serial_No = 0
        End Try

    End Sub

#End Region

#Region "Ｆ１キー押下処理"
    ''' <summary>
    ''' Ｆ１キー押下処理
    ''' </summary>
    ''' <remarks></remarks>
    Public Overrides Function F1KeyProc() As Boolean

        ' The focused control decides which search screen opens; when none of the handled combos
        ' has focus, the base class handles the key.
        log(XCM.clsSysMst.logLevel.Normal, "F1KeyProc", "Ｆ１キー押下処理 Start")

        Try
            '移動先のコントロール
            Dim focb As Boolean = True

            '参照モードの場合は呼び出し元の処理に戻す
            If ExeMode = MEN000F010.Enum_ExeMode.eReference Then
                ' Reference mode never opens the search screens of this form.
                Return MyBase.F1KeyProc()
            End If

            ' focb is always True, so each test is simply whether that control has focus.
            If focb = cmb013MEN040F010.Focused Then
                ' The result comes back to rcvData under the ICD10 combo key; the current cmb022
                ' value, the gender and the typed text are passed to the search.
                Call nextForm(New XSP.XSP110F010(CONST_CMB013MEN040F010, _
                                                 CType(cmb022MEN000F040.SelectedValue, Integer), _
                                                 BasicInfoRec.GENDER_CD, cmb013MEN040F010.Text))

                Return True
            End If

            If focb = cmb015MEN040F010.Focused Then
                '作用機序（１桁）検索
                If Not cmb015MEN040F010.CanInput Then
                    ' Returns True without opening anything, so the key is consumed while the
                    ' combo is read-only.
                    Return True
                End If
                ' The one-digit mechanism search opens only while the ICD10 code is empty;
                ' otherwise message E0012 is shown.
                If String.IsNullOrEmpty(cmb013MEN040F010.Text) Then
                    Call nextForm(New XSP.XSP230F010(CONST_XSP230F010, cmb015MEN040F010.Text))
                Else
                    Call showMsg("E0012", New String() {"ICD10コードが入力", Nothing})
                End If
                Return True
            End If

            If focb = cmb042MEN040F010.Focused Then
                '形態コード（日本語コンボ）検索時
                Call nextForm(New XSP.XSP120F010(CONST_XSP120F010, cmb042MEN040F010.Text))
                Return True
            End If

            If focb = cmb049MEN040F010.Focused Then
                '作用機序（３桁）検索時
                Call nextForm(New XSP.XSP130F010(CONST_XSP130F010, cmb049MEN040F010.Text))
                Return True
            End If

            ' Reached when no handled combo has focus.
            Return MyBase.F1KeyProc()

        Catch ex As Exception
            Throw

        End Try
    End Function

    ''' <summary>
    ''' Enter on the grid selects the current row and moves focus back to the initial control;
    ''' everywhere else the base class handles it.
    ''' </summary>
    Public Overrides Function EnterProc() As Boolean

        log(XCM.clsSysMst.logLevel.Normal, "EnterProc", "ＥＮＴＥＲキー押下処理 Start")

        Try
            '移動先のコントロール
            Dim focb As Boolean = True

            If focb = dgv001MEN040F010.Focused Then
                Call selGridView()
                '初期フォーカス設定
                setInitialFocus()
                '移動完了
                Return True
            End If

            '親クラスの処理をCall
            Return MyBase.EnterProc()

        Catch ex As Exception
            Throw

        End Try
    End Function

#End Region

#Region "ClosedProc 終了処理"

    ''' <summary>
    ''' ClosedProc 終了処理
    ''' </summary>
    ''' <param name="bCancel"></param>
    ''' <remarks></remarks>
    Public Overrides Sub ClosedProc(bCancel As Boolean)

        'キャンセルの場合はリターン
        If bCancel Then
            ' A cancelled close returns before anything is disposed or cleared, so the form keeps
            ' its state.
            Exit Sub
        End If

        Try
            '後処理
            If Not cliMEN010F060 Is Nothing Then
                ' Each object is disposed here and its field set to Nothing in the Finally block,
                ' so a Dispose call is never made on an already cleared field.
                cliMEN010F060.Dispose() : End If

            If Not datCombo_MCause4Grp Is Nothing Then
                datCombo_MCause4Grp.Dispose() : End If
            If Not datMtiDisease Is Nothing Then
                datMtiDisease.Dispose() : End If
            If Not datMtmImpDisease Is Nothing Then
                datMtmImpDisease.Dispose() : End If

            ' The base close runs after this form's tables are disposed.
            Call MyBase.ClosedProc(bCancel)

        Catch ex As Exception
            ' Errors here are passed to ErrorProc instead of being rethrown, and the Finally block
            ' still clears every field.
            Call ErrorProc(ex, True)

        Finally
            'グローバル変数を開放
            LastValueCtl = Nothing
            ' Assigning Nothing to value-type fields resets them to their defaults, 0 for Integer
            ' and False for Boolean.
            _pSerialNo = Nothing
            cliMEN010F060 = Nothing

            cliMENCOMMON = Nothing

            cliGridStyle = Nothing
            cliCombo = Nothing
            cliCom = Nothing

            datCombo_MCause4Grp = Nothing
            datMtiDisease = Nothing
            datMtmImpDisease = Nothing
            pIcd10ChFlg = Nothing
            pIcdoFormChFlg = Nothing

            pGridSortFlg = Nothing
            pGridSortString = Nothing

            pCause_4Grp_Ptn = Nothing
            pNowSerialNo = Nothing

            pMdfrkey1 = Nothing
            pMdfrkey2 = Nothing
            pMdfrkey3 = Nothing
            pMdfrkey4 = Nothing
            pMdfrkey5 = Nothing
            pMdfrkey6 = Nothing
            pMdfrkey7 = Nothing
            pMdfrkey8 = Nothing

            pCHECKBOX_TRUE = Nothing
            pCHECKBOX_FALSE = Nothing
            pFirstSelectValue = Nothing

            pNowICD10_Text = Nothing
            pNowICD10_Index = Nothing
            pNowICDO_FORM_Text = Nothing
            pNowICDO_FORM_Index = Nothing
            pCnrRegStatusCdPlan = Nothing
            pCnrRegStatusCdFinish = Nothing
            pCnrRegStatusCdNotExtract = Nothing

        End Try

    End Sub

#End Region

#Region "コントロール定義（自動生成）"
#End Region

End Class
