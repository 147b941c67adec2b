' Validates every live disease-name row on the form before it is accepted. Each row of
' datMtiDisease that is not deleted and not marked "9" in AddCol4NewRow is copied into a
' datDiseaseNameInfo. The end date and outcome from ChRec are added to each entry, and the entries
' are collected into one list. The whole list is passed in a single call to
' cliMEN010F060.chkDiseaseNameInfo, and any nonzero value in the collection it returns makes the
' check fail. When no row qualifies, the function returns True, so True does not prove that any
' rows exist.
Imports XCM
Imports XSP
Imports MRP

Imports System.Drawing
Imports System.Windows.Forms
Imports System.Xml.XPath

Partial Public Class MEN040F010
    Inherits MEN000F040

#Region "処理中間変数"


#End Region

#Region "List項目"


#End Region

#Region "機能"

    ''' <summary>
    ''' 全入力チェック処理
    ''' </summary>
    Private Function chkDataRowAll() As Boolean
        log(XCM.clsSysMst.logLevel.VB6, "chkDataRowAll", "全入力チェック Start")
        ' Starts as True and only becomes False on a nonzero result, so an empty table and a run
        ' with no errors both return True.
        Dim retVal As Boolean = True
        Dim datDiseaseNameInfos As ArrayList
        ' Declared as Object because each element of the returned collection is compared
        ' late-bound against zero and may be Nothing.
        Dim iErrCnt As Object = Nothing
        Dim datDiseaseNameInfo As datDiseaseNameInfo
        Dim dr As DataRow = Nothing
        Dim errBoxArray As System.Collections.ArrayList

        Try

            datDiseaseNameInfos = New ArrayList

            ' Rows are read in table order, which becomes the order of the list passed to the
            ' checker. Deleted rows are skipped before any column is read, because reading a
            ' deleted row's current values throws.
            For Each dr In datMtiDisease.Rows
                '二重チェック用
                If dr.RowState = DataRowState.Deleted Then
                    GoTo rowNext
                End If
                ' Rows whose AddCol4NewRow text is "9" are also left out of validation. ToString
                ' lets a DBNull cell compare as an empty string instead of throwing.
                If dr("AddCol4NewRow").ToString = "9" Then
                    GoTo rowNext
                End If
                ' A new object is created for each row, so when a conditional assignment below is
                ' skipped, no value carries over from the previous row.
                datDiseaseNameInfo = New datDiseaseNameInfo
                With dr
                    ' The four key columns are copied as raw cell values, while the text columns
                    ' that follow go through ToString so that a DBNull becomes an empty string.
                    datDiseaseNameInfo.PATIENT_NO = .Item("PATIENT_NO")
                    datDiseaseNameInfo.HSP_HISTORY_NO = .Item("HSP_HISTORY_NO")
                    datDiseaseNameInfo.CH_NO = .Item("CH_NO")
                    datDiseaseNameInfo.DISEASE_SERIAL_NO = .Item("DISEASE_SERIAL_NO")
                    datDiseaseNameInfo.DISEASE_DIV = .Item("DISEASE_DIV").ToString
                    datDiseaseNameInfo.DISEASE_DIV_NM = .Item("DISEASE_DIV_NM").ToString
                    datDiseaseNameInfo.DISEASE_DIV_FIXED_CD = .Item("DISEASE_DIV_FIXED_CD").ToString
                    datDiseaseNameInfo.ICD10_CD = .Item("ICD10_CD").ToString
                    datDiseaseNameInfo.ICD9_CD = .Item("ICD9_CD").ToString
                    datDiseaseNameInfo.DISEASE_OUTCOME_CD = .Item("DISEASE_OUTCOME_CD").ToString
                    datDiseaseNameInfo.DISEASE_OUTCOME_NM = .Item("DISEASE_OUTCOME_NM").ToString
                    datDiseaseNameInfo.ICDO_FORM_CD = .Item("ICDO_FORM_CD").ToString
                    datDiseaseNameInfo.ICDO_FORM_6DIGS_CD = .Item("ICDO_FORM_6DIGS_CD").ToString
                    datDiseaseNameInfo.CAUSE_GRP_CD = .Item("CAUSE_GRP_CD").ToString
                    datDiseaseNameInfo.CAUSE_4DIGS_CD = .Item("CAUSE_4DIGS_CD").ToString
                    datDiseaseNameInfo.CNR_REG_STATUS_CD = .Item("CNR_REG_STATUS_CD").ToString
                    datDiseaseNameInfo.DISEASE = .Item("DISEASE").ToString
                    datDiseaseNameInfo.PLURAL_GRP_CD = .Item("PLURAL_GRP_CD").ToString
                    datDiseaseNameInfo.REMARKS1 = .Item("REMARKS1").ToString
                    datDiseaseNameInfo.REMARKS2 = .Item("REMARKS2").ToString
                    datDiseaseNameInfo.ICDO_FORM_NM = .Item("ICDO_FORM_NM").ToString
                    datDiseaseNameInfo.SPECIMEN_NO = .Item("SPECIMEN_NO").ToString
                    datDiseaseNameInfo.CAUSE_GRP_NM = .Item("CAUSE_GRP_NM").ToString

                    ' Flag columns are copied only when IsNumeric accepts them, so a DBNull or
                    ' non-numeric cell leaves the field at its default instead of raising a
                    ' conversion error.
                    If IsNumeric(.Item("HSP_CHANCE_DISEASE_FLG")) Then
                        datDiseaseNameInfo.HSP_CHANCE_DISEASE_FLG = .Item("HSP_CHANCE_DISEASE_FLG")
                    End If
                    If IsNumeric(.Item("DISEASE_MED_RES_FLG1")) Then
                        datDiseaseNameInfo.DISEASE_MED_RES_FLG1 = .Item("DISEASE_MED_RES_FLG1")
                    End If
                    If IsNumeric(.Item("DISEASE_MED_RES_FLG2")) Then
                        datDiseaseNameInfo.DISEASE_MED_RES_FLG2 = .Item("DISEASE_MED_RES_FLG2")
                    End If
                    If IsNumeric(.Item("HSP_DISEASE_FLG")) Then
                        datDiseaseNameInfo.HSP_DISEASE_FLG = .Item("HSP_DISEASE_FLG")
                    End If
                    If IsNumeric(.Item("AFTER_HSP_DISEASE_FLG")) Then
                        datDiseaseNameInfo.AFTER_HSP_DISEASE_FLG = .Item("AFTER_HSP_DISEASE_FLG")
                    End If
                    If IsNumeric(.Item("DEATH_DISEASE_FLG")) Then
                        datDiseaseNameInfo.DEATH_DISEASE_FLG = .Item("DEATH_DISEASE_FLG")
                    End If
                    If IsNumeric(.Item("DEATH_CAUSE_FLG")) Then
                        datDiseaseNameInfo.DEATH_CAUSE_FLG = .Item("DEATH_CAUSE_FLG")
                    End If
                    If IsNumeric(.Item("DIRECT_DEATH_DISEASE_FLG")) Then
                        datDiseaseNameInfo.DIRECT_DEATH_DISEASE_FLG = .Item("DIRECT_DEATH_DISEASE_FLG")
                    End If
                    ' Date columns follow the same rule with IsDate. For example, an empty
                    ' DIAGNOSIS_DT leaves the field at its default value.
                    If IsDate(.Item("DIAGNOSIS_DT")) Then
                        datDiseaseNameInfo.DIAGNOSIS_DT = .Item("DIAGNOSIS_DT")
                    End If
                    If IsDate(.Item("ONSET_DT")) Then
                        datDiseaseNameInfo.ONSET_DT = .Item("ONSET_DT")
                    End If
                    If IsDate(.Item("END_DT")) Then
                        datDiseaseNameInfo.END_DT = .Item("END_DT")
                    End If
                    If IsDate(.Item("CNR_REG_EXTRACT_DT")) Then
                        datDiseaseNameInfo.CNR_REG_EXTRACT_DT = .Item("CNR_REG_EXTRACT_DT")
                    End If
                    datDiseaseNameInfo.L_GRP_CD = .Item("L_GRP_CD").ToString
                    datDiseaseNameInfo.M_GRP_CD = .Item("M_GRP_CD").ToString
                    datDiseaseNameInfo.S_GRP_CD = .Item("S_GRP_CD").ToString
                    datDiseaseNameInfo.GRP300_CD = .Item("GRP300_CD").ToString
                    datDiseaseNameInfo.A_GRP_CD = .Item("A_GRP_CD").ToString
                    datDiseaseNameInfo.B_GRP_CD = .Item("B_GRP_CD").ToString
                    datDiseaseNameInfo.C_GRP_CD = .Item("C_GRP_CD").ToString
                    datDiseaseNameInfo.ICD9_L_GRP_CD = .Item("ICD9_L_GRP_CD").ToString
                    datDiseaseNameInfo.ICD9_M_GRP_CD = .Item("ICD9_M_GRP_CD").ToString
                    datDiseaseNameInfo.ICD9_ASST_GRP1_CD = .Item("ICD9_ASST_GRP1_CD").ToString
                    datDiseaseNameInfo.ICD9_ASST_GRP2_CD = .Item("ICD9_ASST_GRP2_CD").ToString
                    datDiseaseNameInfo.ICD9_ASST_GRP3_CD = .Item("ICD9_ASST_GRP3_CD").ToString
                    datDiseaseNameInfo.DEATH_GRP_CD = .Item("DEATH_GRP_CD").ToString
                    datDiseaseNameInfo.HSP_DISEASE_CD = .Item("HSP_DISEASE_CD").ToString
                    datDiseaseNameInfo.DISEASE_MNG_DIV = .Item("DISEASE_MNG_DIV").ToString
                    ' The management numbers are also guarded by IsNumeric, while their division
                    ' codes beside them are always copied as text.
                    If IsNumeric(.Item("DISEASE_MNG_NO")) Then
                        datDiseaseNameInfo.DISEASE_MNG_NO = .Item("DISEASE_MNG_NO")
                    End If
                    datDiseaseNameInfo.ICDO_MNG_DIV = .Item("ICDO_MNG_DIV").ToString
                    If IsNumeric(.Item("ICDO_MNG_NO")) Then
                        datDiseaseNameInfo.ICDO_MNG_NO = .Item("ICDO_MNG_NO")
                    End If
                    datDiseaseNameInfo.CAUSE_L_GRP_CD = .Item("CAUSE_L_GRP_CD").ToString
                    datDiseaseNameInfo.CAUSE_DEATH_GRP_CD = .Item("CAUSE_DEATH_GRP_CD").ToString

                    ' These three values come from ChRec rather than from the row, so every entry
                    ' built in one run carries the same end date, outcome code and fixed code.
                    datDiseaseNameInfo.CH_END_DT = ChRec.END_DT
                    datDiseaseNameInfo.END_OUTCOME_CD = ChRec.END_OUTCOME_CD
                    datDiseaseNameInfo.FIXED_CD = ChRec.END_OUTCOME_FIXED_CD
                End With
                ' Only rows that pass both skip tests reach this Add; skipped rows jump to rowNext
                ' and contribute nothing.
                datDiseaseNameInfos.Add(datDiseaseNameInfo)
rowNext:
            Next

            ' The checker is called only when at least one row was collected; otherwise retVal
            ' stays True.
            If datDiseaseNameInfos.Count > 0 Then
                ' 入力チェックメイン処理
                errBoxArray = cliMEN010F060.chkDiseaseNameInfo(datDiseaseNameInfos, Me, 0, Nothing)
                ' All entries are validated in one call that passes the form itself, 0 and Nothing
                ' as the remaining arguments, and the returned ArrayList is then scanned element
                ' by element.
                For Each iErrCnt In errBoxArray
                    ' A Nothing element counts as 0, and the loop does not stop early. For
                    ' example, results {0, Nothing, 2} give False because of the 2, while {0,
                    ' Nothing} keeps True.
                    If IIf(iErrCnt Is Nothing, 0, iErrCnt) <> 0 Then
                        '入力エラーの場合
                        retVal = False
                    End If
                Next
            End If

        Catch ex As Exception
            ' The exception is rethrown with its original stack trace, so the caller sees the
            ' failure and no partial result is returned.
            Throw
        Finally
            ' Clearing the locals leaves retVal untouched, and it is returned after the Finally
            ' block.
            dr = Nothing
            datDiseaseNameInfo = Nothing
            datDiseaseNameInfos = Nothing
            errBoxArray = Nothing
            iErrCnt = Nothing
        End Try
        Return retVal
    End Function


#End Region
End Class
