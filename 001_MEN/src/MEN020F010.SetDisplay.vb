' Fills the read-only admission detail form from data already loaded into the form's fields. That
' data includes the admission record HspRec, the department-history table dtCh, and the disease,
' operation and supplementary tables. Each method writes one panel: admission and discharge
' labels, the history grid, disease slots, operation slots and supplementary item slots. Repeated
' slots are filled by looking up control names from constant name arrays with Controls.Find. The
' supplementary pass must build the per-history subsets such as dtAsst1MainDpm before calling
' setAsst1, which reads them.
Imports XCM
Imports XCM.clsConst
Imports XCM.clsSysMst

Imports XSP.clsCom

Imports System.Runtime.InteropServices

Partial Public Class MEN020F010
    Inherits MEN000F020

    ''' <summary>入退院情報</summary>
    ''' <remarks></remarks>
    Private Sub setHspInfo()

        Log(clsSysMst.logLevel.Info, "setHspInfo", "入退院情報設定処理 Start")

        Dim clsCom As XSP.clsCom = Nothing
        Dim clsMENCOMMON As clsMENCOMMON = Nothing
        Dim ctls As Control() = Nothing

        Try
            clsCom = New XSP.clsCom
            clsMENCOMMON = New clsMENCOMMON

            lbl003MEN020F010.Text = HspRec.HSP_HISTORY_NO
            lbl005MEN020F010.Text = HspRec.BYOREKI_NO
            lbl007MEN020F010.Text = HspRec.DEPT_CD
            lbl008MEN020F010.Text = HspRec.DEPT_NM
            lbl010MEN020F010.Text = HspRec.DOCTOR_CD
            lbl011MEN020F010.Text = HspRec.DOCTOR_NM
            lbl013MEN020F010.Text = HspRec.WARD_CD
            lbl014MEN020F010.Text = HspRec.WARD_NM
            num017MEN020F010.Text = HspRec.TOTAL_MED_COST
            ' Any medical cost count above zero shows the "present" mark, and zero or less shows
            ' "absent". For example, a count of 2 shows the first mark.
            If HspRec.MED_COST_COUNT > 0 Then
                lbl019MEN020F010.Text = "有"
            Else
                lbl019MEN020F010.Text = "無"
            End If
            lbl022MEN020F010.Text = clsMENCOMMON.getDateFormat(HspRec.HSP_DT)
            lbl023MEN020F010.Text = HspRec.HSP_TIME
            ' setAgeLabel receives the years, months and days of age together with five labels, so
            ' the age display is laid out by the shared helper rather than here.
            clsMENCOMMON.setAgeLabel(HspRec.HSP_AGE, HspRec.HSP_MONTH_AGE, HspRec.HSP_DAY_AGE, _
                                     lbl025MEN020F010, lbl027MEN020F010, lbl029MEN020F010, lbl030MEN020F010, lbl031MEN020F010)
            lbl033MEN020F010.Text = HspRec.HSP_CNL_CD
            lbl034MEN020F010.Text = HspRec.HSP_CNL_NM
            lbl036MEN020F010.Text = HspRec.PLAN_EMERGENCY_CD
            lbl037MEN020F010.Text = HspRec.PLAN_EMERGENCY_NM
            DirectCast(chk038MEN020F010, System.Windows.Forms.CheckBox).Checked = clsMENCOMMON.getCheckBoxValue(HspRec.TIME_OUT_FLG)
            lbl040MEN020F010.Text = HspRec.TAKE_AMBULANCE_CHK
            lbl041MEN020F010.Text = HspRec.TAKE_AMBULANCE_CHK_NM
            lbl043MEN020F010.Text = HspRec.HSP_AIM_CD
            lbl044MEN020F010.Text = HspRec.HSP_AIM_NM
            lbl047MEN020F010.Text = clsMENCOMMON.getDateFormat(HspRec.OUT_HSP_DT)
            lbl048MEN020F010.Text = HspRec.OUT_HSP_TIME
            clsMENCOMMON.setAgeLabel(HspRec.OUT_HSP_AGE, HspRec.OUT_HSP_MONTH_AGE, HspRec.OUT_HSP_DAY_AGE, _
                                     lbl050MEN020F010, lbl052MEN020F010, lbl054MEN020F010, lbl055MEN020F010, lbl056MEN020F010)
            lbl058MEN020F010.Text = HspRec.OUT_HSP_CNL_CD
            lbl059MEN020F010.Text = HspRec.OUT_HSP_CNL_NM
            lbl061MEN020F010.Text = HspRec.OUT_HSP_OUTCOME_CD
            lbl062MEN020F010.Text = HspRec.OUT_HSP_OUTCOME_NM
            ' "#,##0" adds thousands separators and keeps zero visible. For example, 1234 days
            ' shows as "1,234".
            lbl064MEN020F010.Text = HspRec.HSP_DAYS.ToString("#,##0")
            lbl067MEN020F010.Text = HspRec.HSP_FORM_CD
            lbl068MEN020F010.Text = HspRec.HSP_FORM_NM
            ' "0.0" always shows one decimal place. For example, a stature of 170 shows as
            ' "170.0".
            lbl071MEN020F010.Text = HspRec.STATURE.ToString("0.0")
            lbl074MEN020F010.Text = HspRec.WEIGHT.ToString("0.0")
            DirectCast(chk077MEN020F010, System.Windows.Forms.CheckBox).Checked = clsMENCOMMON.getCheckBoxValue(HspRec.READMISSION_FLG)
            ' The previous-admission labels are filled only when the readmission box ends up
            ' checked. Otherwise they are cleared, so stale text from an earlier record cannot
            ' remain.
            If DirectCast(chk077MEN020F010, System.Windows.Forms.CheckBox).Checked Then
                lbl079MEN020F010.Text = HspRec.LAST_SELF_OTHER_HSP_DIV
                lbl080MEN020F010.Text = HspRec.LAST_SELF_OTHER_HSP_DIV_NM
                lbl082MEN020F010.Text = clsMENCOMMON.getDateFormat(HspRec.LAST_OUT_HSP_DT)
            Else
                lbl079MEN020F010.Text = Nothing
                lbl080MEN020F010.Text = Nothing
                lbl082MEN020F010.Text = Nothing

            End If
            DirectCast(chk084MEN020F010, System.Windows.Forms.CheckBox).Checked = clsMENCOMMON.getCheckBoxValue(HspRec.DISEASE_READMISSION_FLG)
            ' The same-disease previous admission date is shown only when the disease-readmission
            ' flag maps to checked, and is cleared otherwise.
            If DirectCast(chk084MEN020F010, System.Windows.Forms.CheckBox).Checked Then
                lbl086MEN020F010.Text = clsMENCOMMON.getDateFormat(HspRec.SAME_DISEASE_LAST_HSP_DT)
            Else
                lbl086MEN020F010.Text = Nothing
            End If

            DirectCast(chk088MEN020F010, System.Windows.Forms.CheckBox).Checked = clsMENCOMMON.getCheckBoxValue(HspRec.EXCLUDE_STATISTICS_FLG)
            txt090MEN020F010.Text = HspRec.DPC_NO

            txt092MEN020F010.Text = HspRec.REMARKS

            lbl429MEN020F010.Text = HspRec.CHANGE_DEPT_CHK
            lbl095MEN020F010.Text = HspRec.CHANGE_DEPT_CHK_NM

            ' The department-change value goes both to two labels and to the combo box, so the
            ' combo's selection matches the code shown in the label.
            clsCom.setComboValue(Me.cmb094MEN020F010, HspRec.CHANGE_DEPT_CHK)
            lbl097MEN020F010.Text = HspRec.HOLD_DEPT_CHK
            lbl098MEN020F010.Text = HspRec.HOLD_DEPT_CHK_NM
            lbl100MEN020F010.Text = HspRec.CLINICAL_TRIAL_CHK
            lbl101MEN020F010.Text = HspRec.CLINICAL_TRIAL_CHK_NM
            lbl103MEN020F010.Text = HspRec.HSP_INFECTION_CHK
            lbl104MEN020F010.Text = HspRec.HSP_INFECTION_CHK_NM

            ' Each name in C_CTL_COMBO is searched through nested containers as well, and only the
            ' first match is used. The control's Tag picks which of the six free items it
            ' receives. A control with any other Tag, or a name with no match, is left unchanged.
            For index As Integer = C_CTL_COMBO.GetLowerBound(0) To C_CTL_COMBO.GetUpperBound(0) Step 1
                ctls = Controls.Find(C_CTL_COMBO(index), True)
                If ctls.Length > 0 Then

                    Select Case ctls(0).Tag
                        Case "1"
                            clsCom.setComboValue(ctls(0), HspRec.HSP_FREEITEM1)
                        Case "2"
                            clsCom.setComboValue(ctls(0), HspRec.HSP_FREEITEM2)
                        Case "3"
                            clsCom.setComboValue(ctls(0), HspRec.HSP_FREEITEM3)
                        Case "4"
                            clsCom.setComboValue(ctls(0), HspRec.HSP_FREEITEM4)
                        Case "5"
                            clsCom.setComboValue(ctls(0), HspRec.HSP_FREEITEM5)
                        Case "6"
                            clsCom.setComboValue(ctls(0), HspRec.HSP_FREEITEM6)
                    End Select
                End If
            Next
            lbl419MEN020F010.Text = clsMENCOMMON.getDateFormat(HspRec.LASTUPD_DT)
            lbl421MEN020F010.Text = clsMENCOMMON.getDateFormat(HspRec.DATA_CAPTURE_DT)
            lbl423MEN020F010.Text = clsMENCOMMON.getDateFormat(HspRec.NEW_REG_DT)
        Catch ex As Exception
            Throw
        Finally
            clsCom = Nothing
            clsMENCOMMON = Nothing
            ctls = Nothing
        End Try
    End Sub

    ''' <summary>科歴情報</summary>
    ''' <remarks></remarks>
    Private Sub setChInfo()

        Log(clsSysMst.logLevel.Info, "setChInfo", "科歴情報設定 Start")

        Dim clsGridStyle As XSP.clsGridStyle = Nothing
        Try

            clsGridStyle = New XSP.clsGridStyle
            clsGridStyle.setGridHeight(Me.dgv126MEN020F010)

            ' Automatic column generation is turned off so the grid shows only its
            ' designer-defined columns and does not add one per column of dtCh.
            Me.dgv126MEN020F010.AutoGenerateColumns = False
            Me.dgv126MEN020F010.DataSource = dtCh
        Catch ex As Exception
            Throw
        Finally
            clsGridStyle = Nothing
        End Try
    End Sub

    ''' <summary>病名情報</summary>
    ''' <remarks></remarks>
    Private Sub setDisease()

        Log(clsSysMst.logLevel.Info, "setDisease", "病名情報設定")

        Dim drs() As DataRow = Nothing
        Dim ctlsCd() As Control = Nothing
        Dim ctlsName() As Control = Nothing
        Try
            '主科傷病名(その他)
            If ChRecMainDpm IsNot Nothing Then
                ' The main department's disease is the first row whose CH_NO equals the main
                ' history record's number. When no main record exists, or no row matches, these
                ' labels keep their current text.
                drs = getDiseaseRow(dtDisease, "CH_NO", ChRecMainDpm.CH_NO)
                If drs.Length > 0 Then
                    lbl129MEN020F010.Text = drs(0)("ICD10_CD").ToString()
                    lbl130MEN020F010.Text = drs(0)("DISEASE").ToString()
                End If
            End If

            '可能性がある傷病
            drs = getDiseaseRow(dtDisease, "HSP_CHANCE_DISEASE_FLG", -1)
            If drs.Length > 0 Then
                lbl132MEN020F010.Text = drs(0)("ICD10_CD").ToString()
                lbl133MEN020F010.Text = drs(0)("DISEASE").ToString()
            End If

            '医療資源傷病１
            drs = getDiseaseRow(dtDisease, "DISEASE_MED_RES_FLG1", -1)
            If drs.Length > 0 Then
                lbl136MEN020F010.Text = drs(0)("ICD10_CD").ToString()
                lbl137MEN020F010.Text = drs(0)("DISEASE").ToString()
            End If

            '医療資源傷病２
            drs = getDiseaseRow(dtDisease, "DISEASE_MED_RES_FLG2", -1)
            If drs.Length > 0 Then
                lbl139MEN020F010.Text = drs(0)("ICD10_CD").ToString()
                lbl140MEN020F010.Text = drs(0)("DISEASE").ToString()
            End If

            '主・併存・続発傷病
            drs = getDiseaseRow(dtDisease, "HSP_DISEASE_FLG", -1)
            If drs.Length > 0 Then

                ' Rows and slots share one index. If a slot's code or name control is missing,
                ' that row is skipped rather than moved to the next slot. With 3 rows and 5 slots,
                ' slots 0 to 2 are written and slots 3 and 4 keep their previous text.
                For index As Integer = 0 To C_CTL_DISEASE_CD.GetUpperBound(0) Step 1

                    If drs.Length <= index Then
                        Exit For
                    End If

                    ctlsCd = Controls.Find(C_CTL_DISEASE_CD(index), True)
                    If ctlsCd.Length <= 0 Then
                        Continue For
                    End If

                    ctlsName = Controls.Find(C_CTL_DISEASE(index), True)
                    If ctlsName.Length <= 0 Then
                        Continue For
                    End If

                    ctlsCd(0).Text = drs(index)("ICD10_CD").ToString()
                    ctlsName(0).Text = drs(index)("DISEASE").ToString()
                Next
            End If

            '入院後発症傷病
            drs = getDiseaseRow(dtDisease, "AFTER_HSP_DISEASE_FLG", -1)
            If drs.Length > 0 Then

                ' The after-admission disease slots follow the same index pairing as the loop
                ' above, with their own code and name arrays.
                For index As Integer = 0 To C_CTL_AFTER_DISEASE_CD.GetUpperBound(0) Step 1

                    If drs.Length <= index Then
                        Exit For
                    End If

                    ctlsCd = Controls.Find(C_CTL_AFTER_DISEASE_CD(index), True)
                    If ctlsCd.Length <= 0 Then
                        Continue For
                    End If

                    ctlsName = Controls.Find(C_CTL_AFTER_DISEASE(index), True)
                    If ctlsName.Length <= 0 Then
                        Continue For
                    End If

                    ctlsCd(0).Text = drs(index)("ICD10_CD").ToString()
                    ctlsName(0).Text = drs(index)("DISEASE").ToString()
                Next
            End If

        Catch ex As Exception
            Throw
        Finally
            drs = Nothing
            ctlsCd = Nothing
            ctlsName = Nothing
        End Try

    End Sub

    ''' <summary>手術情報</summary>
    ''' <remarks></remarks>
    Private Sub setOpe()

        Log(clsSysMst.logLevel.Info, "setOpe", "手術情報設定 Start")

        Dim clsMENCOMMON As clsMENCOMMON = Nothing
        Dim alColumn As ArrayList = Nothing
        Dim strColumn As String() = Nothing
        Dim drs() As DataRow = Nothing
        Dim intOpeDiv As Integer = 0
        Dim ctlsOpeCd() As Control = Nothing
        Dim ctlsOpeName() As Control = Nothing
        Dim ctlsOpeDt() As Control = Nothing
        Dim ctlsScoreCd() As Control = Nothing
        Dim ctlsOpeCount() As Control = Nothing
        Dim ctlsOpePart() As Control = Nothing
        Dim ctlsAnesthesia() As Control = Nothing
        Try
            Dim strOpeDsp As String = XCM.clsSysMst.ctlEnvData.getEnv(datEnv.Enum_ENV.OPE_DSP_ITM)
            ' The view sorts by display order of operation type, then type, date, history number
            ' and serial number. ToTable returns the rows in that order, so slot 0 gets the first
            ' operation in this order.
            Using dv As DataView = New DataView(dtOpe)
                alColumn = New ArrayList
                alColumn.Add("OPE_DIV_DSPORDER")
                alColumn.Add("OPE_DIV")
                alColumn.Add("OPE_DT")
                alColumn.Add("CH_NO")
                alColumn.Add("OPE_SERIAL_NO")
                strColumn = alColumn.ToArray(GetType(String))
                dv.Sort = Join(strColumn, ",")

                ' Settings "a" to "d" each name a column passed to getOpeRow with an empty value
                ' and True. A numeric setting filters OPE_DIV by that value. For example, "2"
                ' passes "OPE_DIV", "2" and False. Any other text, including empty, keeps every
                ' row.
                Select Case strOpeDsp
                    Case "a"
                        drs = getOpeRow(dv.ToTable(), "REMARKS1", String.Empty, True)
                    Case "b"
                        drs = getOpeRow(dv.ToTable(), "REMARKS2", String.Empty, True)
                    Case "c"
                        drs = getOpeRow(dv.ToTable(), "ASST_DIV1", String.Empty, True)
                    Case "d"
                        drs = getOpeRow(dv.ToTable(), "ASST_DIV2", String.Empty, True)
                    Case Else
                        If Integer.TryParse(strOpeDsp, intOpeDiv) Then
                            drs = getOpeRow(dv.ToTable(), "OPE_DIV", strOpeDsp, False)
                        Else
                            ' Select() with no filter returns all rows of the sorted copy in
                            ' order. The rows belong to that new table, so they remain usable
                            ' after the view is disposed.
                            drs = dv.ToTable().Select()
                        End If
                End Select
            End Using

            If drs.Length > 0 Then
                clsMENCOMMON = New clsMENCOMMON
                ' Each C_CTL_OPE entry holds seven control names in a fixed order: code, name,
                ' date, score code, count, part and anesthesia. A row is written only if all seven
                ' controls are found. Slots beyond the row count keep their existing text.
                For index As Integer = 0 To C_CTL_OPE.GetUpperBound(0) Step 1

                    If drs.Length <= index Then
                        Exit For
                    End If

                    ctlsOpeCd = Controls.Find(C_CTL_OPE(index)(0), True)
                    If ctlsOpeCd.Length <= 0 Then
                        Continue For
                    End If

                    ctlsOpeName = Controls.Find(C_CTL_OPE(index)(1), True)
                    If ctlsOpeName.Length <= 0 Then
                        Continue For
                    End If

                    ctlsOpeDt = Controls.Find(C_CTL_OPE(index)(2), True)
                    If ctlsOpeDt.Length <= 0 Then
                        Continue For
                    End If

                    ctlsScoreCd = Controls.Find(C_CTL_OPE(index)(3), True)
                    If ctlsScoreCd.Length <= 0 Then
                        Continue For
                    End If

                    ctlsOpeCount = Controls.Find(C_CTL_OPE(index)(4), True)
                    If ctlsOpeCount.Length <= 0 Then
                        Continue For
                    End If

                    ctlsOpePart = Controls.Find(C_CTL_OPE(index)(5), True)
                    If ctlsOpePart.Length <= 0 Then
                        Continue For
                    End If

                    ctlsAnesthesia = Controls.Find(C_CTL_OPE(index)(6), True)
                    If ctlsAnesthesia.Length <= 0 Then
                        Continue For
                    End If

                    ctlsOpeCd(0).Text = drs(index)("ICD9CM_CD").ToString()
                    ctlsOpeName(0).Text = drs(index)("OPE_NM").ToString()
                    ctlsOpeDt(0).Text = clsMENCOMMON.getDateFormat(drs(index)("OPE_DT"))
                    ctlsScoreCd(0).Text = drs(index)("SCORE_CD").ToString()
                    ctlsOpeCount(0).Text = drs(index)("OPE_COUNT").ToString()
                    ctlsOpePart(0).Text = drs(index)("OPE_PART").ToString()
                    ctlsAnesthesia(0).Text = drs(index)("ANESTHESIA_NM").ToString()
                Next
            End If
        Catch ex As Exception
            Throw
        Finally
            clsMENCOMMON = Nothing
            alColumn = Nothing
            strColumn = Nothing
            drs = Nothing
            ctlsOpeCd = Nothing
            ctlsOpeName = Nothing
            ctlsOpeDt = Nothing
            ctlsScoreCd = Nothing
            ctlsOpeCount = Nothing
            ctlsOpePart = Nothing
            ctlsAnesthesia = Nothing
        End Try
    End Sub

#Region "補足項目情報"
    ''' <summary>補足項目情報</summary>
    ''' <remarks></remarks>
    Private Sub setAsstInfo()

        Log(clsSysMst.logLevel.Info, "setAsstInfo", "補足項目情報設定 Start")

        Dim clsCom As XSP.clsCom = Nothing
        Dim strFilter As String = Nothing
        Dim drs() As DataRow = Nothing
        Dim alAsstDat As ArrayList = Nothing
        Dim ctlsTitle() As Control = Nothing
        Dim ctlsInfo() As Control = Nothing
        Try
            clsCom = New XSP.clsCom

            '登録患者情報画面から遷移した場合は主科歴行の情報を設定
            If Not dtAsst1 Is Nothing AndAlso dtAsst1.Rows.Count > 0 Then
                If ChRecMainDpm IsNot Nothing Then
                    ' "{0:0}" writes the number without decimals. For example, a CH_NO of 3 gives
                    ' the filter "CH_NO = 3".
                    strFilter = String.Format("CH_NO = {0:0}", ChRecMainDpm.CH_NO)
                    drs = dtAsst1.Select(strFilter)
                    dtAsst1MainDpm = clsCom.getTableFromRows(dtAsst1, drs)
                Else
                    dtAsst1MainDpm = dtAsst1.Clone
                End If
            End If

            If Not dtAsst2 Is Nothing AndAlso dtAsst2.Rows.Count > 0 Then
                'CHからの遷移では使用しなくなった。
                drs = dtAsst2.Select("True", "CH_NO")
                dtAsst2Asc = clsCom.getTableFromRows(dtAsst2, drs)

                '遷移元が入院から登録テーブルの開始の科歴行でデータがある場合設定 
                If ChRecHsp IsNot Nothing Then
                    strFilter = String.Format("CH_NO = {0:0}", ChRecHsp.CH_NO)
                    drs = dtAsst2.Select(strFilter)
                    dtAsst2Hsp = clsCom.getTableFromRows(dtAsst2, drs)
                Else
                    ' Clone copies only the columns. Later loops over this table therefore run
                    ' zero times instead of failing on Nothing.
                    dtAsst2Hsp = dtAsst2.Clone
                End If

                '遷移元が退院からの場合設定 　退院行のデータが無い場合は他にデータがあっても表示しない
                If ChRecOutHsp IsNot Nothing Then
                    strFilter = String.Format("CH_NO = {0:0}", ChRecOutHsp.CH_NO)
                    drs = dtAsst2.Select(strFilter)
                    dtAsst2OutHsp = clsCom.getTableFromRows(dtAsst2, drs)
                Else
                    dtAsst2OutHsp = dtAsst2.Clone
                End If

                If ChRecMainDpm IsNot Nothing Then
                    strFilter = String.Format("CH_NO = {0:0}", ChRecMainDpm.CH_NO)
                    drs = dtAsst2.Select(strFilter)
                    dtAsst2MainDpm = clsCom.getTableFromRows(dtAsst2, drs)
                Else
                    dtAsst2MainDpm = dtAsst2.Clone
                End If
            End If

            '補足項目情報の非表示
            For index As Integer = C_CTL_ASST.GetLowerBound(0) To C_CTL_ASST.GetUpperBound(0)

                ctlsTitle = Controls.Find(C_CTL_ASST(index)(0), True)
                If ctlsTitle.Length < 1 Then
                    Continue For
                End If

                ctlsInfo = Controls.Find(C_CTL_ASST(index)(1), True)
                If ctlsInfo.Length < 1 Then
                    Continue For
                End If

                ctlsTitle(0).Visible = False
                ctlsInfo(0).Visible = False
            Next

            '拡張項目マスタから補足項目のデータを取得
            Using db As New XCM.clsDB(clsSysMst.ctlConfigData, False)
                alAsstDat = getlExtractItmMst(db)
            End Using
            ' When the master returns nothing, the method ends here and every supplementary slot
            ' remains hidden.
            If alAsstDat Is Nothing OrElse alAsstDat.Count = 0 Then
                Exit Sub
            End If

            For Each addDat As datMTM_EXTRACT_ITM In alAsstDat

                ' Master group codes start at 1 and slot indexes at 0. Group 1 goes to slot 0, and
                ' a group whose index falls outside C_CTL_ASST is skipped.
                Dim intGrp As Integer = addDat.M_GRP_CD - 1

                If intGrp < C_CTL_ASST.GetLowerBound(0) OrElse _
                   C_CTL_ASST.GetUpperBound(0) < intGrp Then
                    Continue For
                End If

                ctlsTitle = Controls.Find(C_CTL_ASST(intGrp)(0), True)
                If ctlsTitle.Length < 1 Then
                    Continue For
                End If

                ctlsInfo = Controls.Find(C_CTL_ASST(intGrp)(1), True)
                If ctlsInfo.Length < 1 Then
                    Continue For
                End If

                '補足項目名称が設定されていない場合は処理しない
                If String.IsNullOrEmpty(addDat.CONTENT) Then
                    Continue For
                End If

                With ctlsTitle(0)
                    .Visible = True
                    .Text = addDat.CONTENT
                End With

                ' The value label is shown empty first. setAsst1 or setAsst2 writes a value only
                ' when the data supports it, and any other table name leaves it blank.
                With ctlsInfo(0)
                    .Visible = True
                    .Text = Nothing
                End With

                '取得したデータのテーブル名によって処理を分ける
                Select Case addDat.TABLE_NM

                    Case "MTI_ASST1"

                        'MTI_ASST1から内容を設定
                        setAsst1(addDat, ctlsTitle(0), ctlsInfo(0))

                    Case "MTI_ASST2"

                        'MTI_ASST2から内容を設定
                        setAsst2(addDat, ctlsTitle(0), ctlsInfo(0))

                End Select

            Next

        Catch ex As Exception
            Throw
        Finally
            clsCom = Nothing
            drs = Nothing
            alAsstDat = Nothing
        End Try

    End Sub

    ''' <summary>補足項目１情報の設定</summary>
    ''' <param name="dat"></param>
    ''' <param name="lblTitle"></param>
    ''' <param name="lblInfo"></param>
    ''' <remarks></remarks>
    Private Sub setAsst1(ByVal dat As datMTM_EXTRACT_ITM, _
                         ByVal lblTitle As Windows.Forms.Label, _
                         ByVal lblInfo As Windows.Forms.Label)

        Log(clsSysMst.logLevel.Info, "setAsst1", "補足項目１情報設定 Start")

        Dim clsMEN As clsMENCOMMON = Nothing
        Dim blCheck As Boolean = True
        Try
            '拡張項目マスタの補足項目１の項目名称が設定されていない場合
            If blCheck = String.IsNullOrEmpty(dat.FIELD_NM) Then
                Exit Sub
            End If
            '補足項目１のテーブルが空の場合
            If blCheck = (dtAsst1 Is Nothing OrElse dtAsst1.Rows.Count = 0) Then
                Exit Sub
            End If
            '補足項目１のデータのテーブルに拡張項目マスタに設定されている項目名がない場合
            If blCheck = (Not dtAsst1.Columns.Contains(dat.FIELD_NM)) Then
                Exit Sub
            End If

            clsMEN = New clsMENCOMMON

            '抽出項目見出しが入院の場合
            Select Case dat.EXTRACT_OBJECT
                ' The admission case looks only at rows for the main history record. The
                ' department case below looks at every supplementary 1 row. Any other extraction
                ' target leaves the label empty.
                Case datMTM_EXTRACT_ITM.Enum_EXTRACT_POINT_OBJECT.Hsp
                    For Each dr1 As DataRow In dtAsst1MainDpm.Rows

                        ' The first row whose flag maps to checked sets the display and stops the
                        ' loop. For example, rows with flags false, true, true stop at the second
                        ' row.
                        If clsMEN.getCheckBoxValue(dr1(dat.FIELD_NM)) Then
                            lblInfo.Text = getCheckFlgDisp(clsConst.Enum_CheckBox_Flg.True)
                            Exit For
                        End If
                    Next

                Case datMTM_EXTRACT_ITM.Enum_EXTRACT_POINT_OBJECT.Dpm
                    For Each dr2 As DataRow In dtAsst1.Rows

                        If clsMEN.getCheckBoxValue(dr2(dat.FIELD_NM)) Then
                            lblInfo.Text = getCheckFlgDisp(clsConst.Enum_CheckBox_Flg.True)
                            Exit For
                        End If
                    Next
            End Select
        Catch ex As Exception
            Throw
        Finally
            clsMEN = Nothing
        End Try
    End Sub

#End Region

End Class
