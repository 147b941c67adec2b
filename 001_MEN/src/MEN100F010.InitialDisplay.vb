' Builds the initial screen of this partial form class and loads the record it shows. SetInitDisp
' hides every item-driven check box and label/combo group, then reads two item master tables and
' shows only the controls whose item code has a non-empty name. showReferenceMode hides the
' inherited action buttons and locks every input for read-only viewing. SearchProc loads the
' delivery, child and scar tables for the current PatientNo, HspHistoryNo and ChNo into form-level
' DataTables. disp_CbInfo then copies the first datCb row onto the controls; in this file only
' SearchProc assigns datCb, so it has to run first.
Imports XCM
Imports XCM.clsSysMst

Imports XSP

Partial Public Class MEN100F010
    Inherits MEN.MEN000F040

#Region "コントロール項目"

#End Region

#Region "初期表示設定処理"

    ''' <summary>
    ''' 初期表示設定処理
    ''' </summary>
    ''' <returns>true:成功, false:失敗</returns>
    ''' <remarks></remarks>
    Private Function SetInitDisp() As Boolean

        log(logLevel.DEBUG, "SetInitDisp", "初期表示設定処理 Start")

        ' datItemCb drives the check box captions and datItemCd drives the label/combo/label
        ' groups; each is filled from its own master table below.
        Dim datItemCb As DataTable               ' 項目マスタ(分娩)
        Dim datItemCd As DataTable               ' 項目マスタ(分娩)_産痕情報

        ' One row variable serves both loops below.
        Dim datRow As DataRow = Nothing

        Dim sHahaOyaNm As String = Nothing

        Try

            datItemCb = New DataTable
            datItemCd = New DataTable


            ' 母おや名称を置換
            sHahaOyaNm = clsSysMst.ctlEnvData.getEnv(datEnv.Enum_ENV.ENV_012_15)
            ' The label keeps its designer caption unless environment setting ENV_012_15 holds a
            ' non-empty value.
            If String.IsNullOrEmpty(sHahaOyaNm) = False Then
                ' 母の場合の表示文字列格納
                lbl027MEN100F010.Text = sHahaOyaNm
            End If

            ' 初期表示
            chk033MEN100F010.Visible = False
            ' Every item-driven control starts hidden; the two loops below reveal only those with
            ' a matching master row, so a code missing from the master leaves its control
            ' invisible.
            chk034MEN100F010.Visible = False
            chk035MEN100F010.Visible = False
            chk083MEN100F010.Visible = False
            chk084MEN100F010.Visible = False
            chk085MEN100F010.Visible = False
            chk086MEN100F010.Visible = False
            chk087MEN100F010.Visible = False
            ' c16050 to c20050 pair with chk083 to chk087 and are revealed together with them in
            ' cases 21 to 25.
            c16050MEN100F010.Visible = False
            c17050MEN100F010.Visible = False
            c18050MEN100F010.Visible = False
            c19050MEN100F010.Visible = False
            c20050MEN100F010.Visible = False
            ' The label/combo controls form triples (name label, combo, trailing label) that are
            ' hidden and shown as one unit.
            lbl001MEN100F010.Visible = False
            cmb002MEN100F010.Visible = False
            lbl003MEN100F010.Visible = False
            lbl004MEN100F010.Visible = False
            cmb005MEN100F010.Visible = False
            lbl006MEN100F010.Visible = False
            lbl007MEN100F010.Visible = False
            cmb008MEN100F010.Visible = False
            lbl009MEN100F010.Visible = False
            lbl010MEN100F010.Visible = False
            cmb011MEN100F010.Visible = False
            lbl012MEN100F010.Visible = False
            lbl088MEN100F010.Visible = False
            cmb089MEN100F010.Visible = False
            lbl090MEN100F010.Visible = False
            lbl091MEN100F010.Visible = False
            cmb092MEN100F010.Visible = False
            lbl093MEN100F010.Visible = False
            lbl094MEN100F010.Visible = False
            cmb095MEN100F010.Visible = False
            lbl096MEN100F010.Visible = False
            lbl097MEN100F010.Visible = False
            cmb098MEN100F010.Visible = False
            lbl099MEN100F010.Visible = False


            ' One connection serves both queries and is disposed before the rows are processed;
            ' both result sets are sorted by ITEM_CD, so when a code repeats, the later row's name
            ' wins.
            Using db = New clsDB(ctlConfigData, False)

                With db
                    ' 項目マスタ(分娩)検索SQL
                    .setSQLDa("SELECT ITEM_CD, ITEM_NM, ITEM_RNM, PARENT_DIV FROM MTM_CB_CHK_ITM ORDER BY ITEM_CD", False)
                    ' 設定したSQLの実行
                    .execQueryDa(datItemCb)
                    ' 項目マスタ(分娩)_産痕情報検索SQL
                    .setSQLDa("SELECT ITEM_CD, ITEM_NM, ITEM_RNM, PARENT_DIV, LASTUPDUSER_CD, LASTUPD_DT FROM MTM_CB_DIV_ITM ORDER BY ITEM_CD", False)
                    ' 設定したSQLの実行
                    .execQueryDa(datItemCd)
                End With

            End Using

            ' If either master table is empty, the function returns False with all item controls
            ' still hidden, and only the environment label change has been applied.
            If datItemCb.Rows.Count = 0 _
                OrElse datItemCd.Rows.Count = 0 Then
                Return False
            End If

            ' チェックボックスの項目名称設定
            For Each datRow In datItemCb.Rows
                ' NULLの場合は次のレコード
                If String.IsNullOrEmpty(datRow("ITEM_NM").ToString) Then
                    ' A DBNull name turns into an empty string through ToString, so rows with a
                    ' null or empty ITEM_NM are skipped and their control stays hidden.
                    Continue For
                End If
                ' ITEM_CD is matched against string codes, and codes that are not listed are
                ' ignored; for example, a row with ITEM_CD "12" and a name sets chk034's caption
                ' and shows it.
                Select Case datRow("ITEM_CD")      ' 項目マスタ(分娩)
                    Case "11"
                        chk033MEN100F010.Text = datRow("ITEM_NM").ToString
                        chk033MEN100F010.Visible = True
                    Case "12"
                        chk034MEN100F010.Text = datRow("ITEM_NM").ToString
                        chk034MEN100F010.Visible = True
                    Case "13"
                        chk035MEN100F010.Text = datRow("ITEM_NM").ToString
                        chk035MEN100F010.Visible = True
                    ' Codes 21 to 25 also reveal the companion c16050 to c20050 control that goes
                    ' with each check box.
                    Case "21"
                        chk083MEN100F010.Text = datRow("ITEM_NM").ToString
                        chk083MEN100F010.Visible = True
                        c16050MEN100F010.Visible = True
                    Case "22"
                        chk084MEN100F010.Text = datRow("ITEM_NM").ToString
                        chk084MEN100F010.Visible = True
                        c17050MEN100F010.Visible = True
                    Case "23"
                        chk085MEN100F010.Text = datRow("ITEM_NM").ToString
                        chk085MEN100F010.Visible = True
                        c18050MEN100F010.Visible = True
                    Case "24"
                        chk086MEN100F010.Text = datRow("ITEM_NM").ToString
                        chk086MEN100F010.Visible = True
                        c19050MEN100F010.Visible = True
                    Case "25"
                        chk087MEN100F010.Text = datRow("ITEM_NM").ToString
                        chk087MEN100F010.Visible = True
                        c20050MEN100F010.Visible = True
                End Select
            Next

            ' 産痕の項目名称設定
            For Each datRow In datItemCd.Rows
                ' NULLの場合は次のレコード
                If String.IsNullOrEmpty(datRow("ITEM_NM").ToString) Then
                    Continue For
                End If
                ' The codes do not map in numeric order: 1, 2, 7 and 8 go to the lbl001, lbl004,
                ' lbl007 and lbl010 groups, while 3 to 6 go to the lbl088 to lbl097 groups.
                Select Case datRow("ITEM_CD")      ' 項目マスタ(分娩)_産痕情報
                    ' Only the first label of the triple gets the item name; the combo and
                    ' trailing label are just made visible.
                    Case "1"
                        lbl001MEN100F010.Text = datRow("ITEM_NM").ToString
                        lbl001MEN100F010.Visible = True
                        cmb002MEN100F010.Visible = True
                        lbl003MEN100F010.Visible = True
                    Case "2"
                        lbl004MEN100F010.Text = datRow("ITEM_NM").ToString
                        lbl004MEN100F010.Visible = True
                        cmb005MEN100F010.Visible = True
                        lbl006MEN100F010.Visible = True
                    Case "7"
                        lbl007MEN100F010.Text = datRow("ITEM_NM").ToString
                        lbl007MEN100F010.Visible = True
                        cmb008MEN100F010.Visible = True
                        lbl009MEN100F010.Visible = True
                    Case "8"
                        lbl010MEN100F010.Text = datRow("ITEM_NM").ToString
                        lbl010MEN100F010.Visible = True
                        cmb011MEN100F010.Visible = True
                        lbl012MEN100F010.Visible = True
                    Case "3"
                        lbl088MEN100F010.Text = datRow("ITEM_NM").ToString
                        lbl088MEN100F010.Visible = True
                        cmb089MEN100F010.Visible = True
                        lbl090MEN100F010.Visible = True
                    Case "4"
                        lbl091MEN100F010.Text = datRow("ITEM_NM").ToString
                        lbl091MEN100F010.Visible = True
                        cmb092MEN100F010.Visible = True
                        lbl093MEN100F010.Visible = True
                    Case "5"
                        lbl094MEN100F010.Text = datRow("ITEM_NM").ToString
                        lbl094MEN100F010.Visible = True
                        cmb095MEN100F010.Visible = True
                        lbl096MEN100F010.Visible = True
                    Case "6"
                        lbl097MEN100F010.Text = datRow("ITEM_NM").ToString
                        lbl097MEN100F010.Visible = True
                        cmb098MEN100F010.Visible = True
                        lbl099MEN100F010.Visible = True
                End Select
            Next

            ' True is reached only after both master tables were read and applied.
            Return True

        Catch ex As Exception
            ' Throw rethrows with the original stack; the Finally block still runs on this path,
            ' on the early Return False and on success.
            Throw
        Finally
            sHahaOyaNm = Nothing
            datItemCb = Nothing
            datItemCd = Nothing

            datRow = Nothing

        End Try

    End Function

#End Region

#Region "表示切替_参照処理"

    ''' <summary>
    ''' 表示切替_参照処理
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub showReferenceMode()

        ' Switches the form to view-only by hiding actions and turning off input on every editable
        ' control.
        log(logLevel.DEBUG, "showReferenceMode", "表示切替_参照処理 Start")

        Try

            ' These buttons and the panel carry the base form suffixes, so they are the inherited
            ' screen's controls rather than this form's.
            btn004MEN000F010.Visible = False
            btn005MEN000F010.Visible = False
            pnl020MEN000F040.Visible = False
            btn011MEN000F010.Visible = False
            btn013MEN000F010.Visible = False
            btn008MEN000F010.Visible = False

            ' CanInput is cleared on all listed controls whether or not SetInitDisp made them
            ' visible, so a control revealed later still stays locked.
            cmb002MEN100F010.CanInput = False
            cmb005MEN100F010.CanInput = False
            dte014MEN100F010.CanInput = False
            cmb008MEN100F010.CanInput = False
            cmb011MEN100F010.CanInput = False
            num021MEN100F010.CanInput = False
            num023MEN100F010.CanInput = False
            num026MEN100F010.CanInput = False
            cmb029MEN100F010.CanInput = False
            chk031MEN100F010.CanInput = False
            chk032MEN100F010.CanInput = False
            chk033MEN100F010.CanInput = False
            chk034MEN100F010.CanInput = False
            chk035MEN100F010.CanInput = False
            txt037MEN100F010.CanInput = False
            btn040MEN100F010.CanInput = False
            num041MEN100F010.CanInput = False
            cmb052MEN100F010.CanInput = False
            dte056MEN100F010.CanInput = False
            msk057MEN100F010.CanInput = False
            cmb059MEN100F010.CanInput = False
            cmb061MEN100F010.CanInput = False
            txt064MEN100F010.CanInput = False
            msk066MEN100F010.CanInput = False
            num068MEN100F010.CanInput = False
            num071MEN100F010.CanInput = False
            cmb074MEN100F010.CanInput = False
            cmb077MEN100F010.CanInput = False
            chk079MEN100F010.CanInput = False
            chk080MEN100F010.CanInput = False
            chk081MEN100F010.CanInput = False
            chk083MEN100F010.CanInput = False
            chk084MEN100F010.CanInput = False
            chk085MEN100F010.CanInput = False
            chk086MEN100F010.CanInput = False
            chk087MEN100F010.CanInput = False
            cmb089MEN100F010.CanInput = False
            cmb092MEN100F010.CanInput = False
            cmb095MEN100F010.CanInput = False
            cmb098MEN100F010.CanInput = False
            txt101MEN100F010.CanInput = False

            ' btn043 is both disabled and hidden, so it cannot fire even if another path makes it
            ' visible again.
            btn043MEN100F010.Enabled = False
            btn043MEN100F010.Visible = False

        Catch ex As Exception
            Throw

        End Try

    End Sub

#End Region

#Region "分娩情報表示処理"

    ''' <summary>
    ''' 分娩情報_検索
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub SearchProc()

        ' Fills the form-level tables from the database for the current patient, hospital history
        ' and ChNo keys.
        log(logLevel.DEBUG, "SearchProc", "分娩情報取得処理 Start")

        Try

            ' The nested Usings dispose the connection and the three master helper objects in
            ' reverse order once the tables are assigned; the tables themselves live on in the
            ' form's fields.
            Using db As New clsDB(ctlConfigData, False)                  ' DB管理クラス

                Using sClassCb As New clsMTI_CB                          ' 分娩情報マスタ

                    Using sClassCbChild As New clsMTI_CB_CHILD           ' 分娩情報_児情報マスタ

                        ' datDispCbSb is created with DataTable.Clone, which copies datCbSb's
                        ' columns but none of its rows, so the display table starts empty.
                        Using sClassCbSb As New clsMTI_CB_SB             ' 分娩情報_産痕情報マスタ

                            ' 分娩情報格納用データテーブル
                            datCb = sClassCb.getCbOneRecDa(db, Me.PatientNo, Me.HspHistoryNo, Me.ChNo)
                            ' 分娩情報_児情報格納用データテーブル(出生日は産科総合情報から取得)
                            datCbChild = sClassCbChild.getCbChildPlusChDa(db, Me.PatientNo, Me.HspHistoryNo, Me.ChNo, "3", "4", "5", "6")
                            ' Two extra columns are added after loading, so every loaded child row
                            ' holds DBNull in AddCol4NewRow and AddCol4RowSeq until something sets
                            ' them.
                            datCbChild.Columns.Add("AddCol4NewRow", GetType(String))
                            datCbChild.Columns.Add("AddCol4RowSeq", GetType(Integer))
                            ' 産痕情報マスタ格納用データテーブル
                            datCbSb = sClassCbSb.getCbSbChDa(db, Me.PatientNo, Me.HspHistoryNo, Me.ChNo)
                            ' 表示用産痕情報格納用データテーブル
                            datDispCbSb = datCbSb.Clone

                        End Using

                    End Using

                End Using

            End Using

        Catch ex As Exception
            Throw
        End Try

    End Sub

    ''' <summary>
    ''' 分娩情報_表示
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub disp_CbInfo()

        ' Writes the first datCb row into the header controls, or clears them when there is no
        ' row.
        log(logLevel.DEBUG, "disp_CbInfo", "分娩情報表示処理 Start")

        Dim sClitCom As clsCom = Nothing          ' 共通クラス
        ' drCb refers to datCb.Rows(0) only in the populated branch.
        Dim drCb As DataRow                       ' 分娩情報マスタ格納用データレコード

        Try

            sClitCom = New clsCom

            ' When no row exists, the combos, date, numbers, check boxes, remarks and the three
            ' timestamp labels are cleared; num041 is not touched in this branch.
            If datCb.Rows.Count = 0 Then
                ' データテーブルが0件の場合、データ表示をクリア
                sClitCom.setComboValue(cmb002MEN100F010, Nothing)
                sClitCom.setComboValue(cmb005MEN100F010, Nothing)
                sClitCom.setComboValue(cmb008MEN100F010, Nothing)
                sClitCom.setComboValue(cmb011MEN100F010, Nothing)
                dte014MEN100F010.DateValue = Nothing
                lbl016MEN100F010.Text = String.Empty
                lbl018MEN100F010.Text = String.Empty
                num021MEN100F010.Text = String.Empty
                num023MEN100F010.Text = String.Empty
                num026MEN100F010.Text = String.Empty
                sClitCom.setComboValue(cmb029MEN100F010, Nothing)
                ' Assigning Nothing to the Boolean Checked property gives False, so these boxes
                ' end up unchecked.
                chk031MEN100F010.Checked = Nothing
                chk032MEN100F010.Checked = Nothing
                chk033MEN100F010.Checked = Nothing
                chk034MEN100F010.Checked = Nothing
                chk035MEN100F010.Checked = Nothing
                txt037MEN100F010.Text = String.Empty
                ' 出力完了日時（帳票２号）
                lbl045MEN100F010.Text = String.Empty
                ' 出力完了日時（帳票第６号）
                lbl047MEN100F010.Text = String.Empty
                ' 出力完了日時（新規登録）
                lbl049MEN100F010.Text = String.Empty

            Else
                ' データテーブルの内容を設定
                drCb = datCb.Rows(0)

                ' Only the first row is shown and any further rows are ignored; ToString turns a
                ' DBNull division code into an empty string before it is passed to setComboValue.
                sClitCom.setComboValue(cmb002MEN100F010, drCb.Item("CB_DIV1").ToString)
                sClitCom.setComboValue(cmb005MEN100F010, drCb.Item("CB_DIV2").ToString)
                sClitCom.setComboValue(cmb008MEN100F010, drCb.Item("CB_DIV3").ToString)
                sClitCom.setComboValue(cmb011MEN100F010, drCb.Item("CB_DIV4").ToString)
                ' DBNull cannot be assigned as a date, so a null CB_DT is mapped to Nothing to
                ' empty the date control.
                If IsDBNull(drCb.Item("CB_DT")) Then
                    dte014MEN100F010.DateValue = Nothing
                Else
                    dte014MEN100F010.DateValue = drCb.Item("CB_DT")
                End If
                ' ToString makes a null age show as an empty label.
                lbl016MEN100F010.Text = drCb.Item("CB_AGE").ToString
                lbl018MEN100F010.Text = drCb.Item("CB_MONTH_AGE").ToString
                ' Each numeric box is written only when its column is not null; for example, with
                ' a DBNull GESTATIONAL_WEEK_COUNT, num021 keeps whatever text it already held.
                If IsDBNull(drCb.Item("GESTATIONAL_WEEK_COUNT")) = False Then
                    num021MEN100F010.Text = drCb.Item("GESTATIONAL_WEEK_COUNT")
                End If
                If IsDBNull(drCb.Item("GESTATIONAL_DAY_COUNT")) = False Then
                    num023MEN100F010.Text = drCb.Item("GESTATIONAL_DAY_COUNT")
                End If
                If IsDBNull(drCb.Item("BLEEDING_VOLUME")) = False Then
                    num026MEN100F010.Text = drCb.Item("BLEEDING_VOLUME")
                End If
                sClitCom.setComboValue(cmb029MEN100F010, drCb.Item("CAESAREAN_OPE_CD").ToString)
                ' Flag columns go through cliMENCOMMON.getCheckBoxValue instead of a direct cast,
                ' so the stored flag format is handled in one place.
                chk031MEN100F010.Checked = cliMENCOMMON.getCheckBoxValue(drCb.Item("PREMATURE_BIRTH"))
                chk032MEN100F010.Checked = cliMENCOMMON.getCheckBoxValue(drCb.Item("MISCARRIAGE"))
                chk033MEN100F010.Checked = cliMENCOMMON.getCheckBoxValue(drCb.Item("CB_CHK1"))
                chk034MEN100F010.Checked = cliMENCOMMON.getCheckBoxValue(drCb.Item("CB_CHK2"))
                chk035MEN100F010.Checked = cliMENCOMMON.getCheckBoxValue(drCb.Item("CB_CHK3"))
                txt037MEN100F010.Text = drCb.Item("REMARKS").ToString
                ' 児数
                If IsDBNull(drCb.Item("CHD_COUNT")) = False Then
                    ' The child count is set only from a non-null CHD_COUNT, so a null leaves
                    ' num041 unchanged.
                    num041MEN100F010.Text = drCb.Item("CHD_COUNT")
                End If
                ' 出力完了日時（帳票２号）
                lbl045MEN100F010.Text = cliMENCOMMON.getDateFormat(drCb.Item("LASTUPD_DT"))
                ' 出力完了日時（帳票第６号）
                lbl047MEN100F010.Text = cliMENCOMMON.getDateFormat(drCb.Item("DATA_CAPTURE_DT"))
                ' 出力完了日時（新規登録）
                lbl049MEN100F010.Text = cliMENCOMMON.getDateFormat(drCb.Item("NEW_REG_DT"))
                ' drCb is cleared on the success path only; it is declared inside this method and
                ' has no effect outside it.
                drCb = Nothing
            End If

        Catch ex As Exception
            ' The exception is rethrown unchanged to the caller, and Finally still releases the
            ' clsCom instance.
            Throw

        Finally
            ' sClitCom is released on both the success and the failure path.
            sClitCom = Nothing
        End Try

    End Sub

#End Region

End Class
