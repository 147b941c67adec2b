' Prints or previews a medical cost detail list for the patient shown on the owning form.
' Prn_MedCostDetails builds a header record through getHeaderData and looks up the print setting
' for this form and this report class. It returns False if no setting is found. Otherwise it has
' the report helper delete the existing header rows and this host's work-table rows, inserts the
' new header and one work row per list item, and then prints. The form passed to the constructor
' is kept in pFrm and used for logging, the setting lookup and every header field. Exceptions are
' rethrown unchanged to the caller.
Imports XCM
Imports XSP
Imports System.Data.SqlClient

Public Class MEN020R010
    Inherits System.Runtime.ConstrainedExecution.CriticalFinalizerObject
    Implements System.IDisposable

#Region "定数"

    ''' <summary>
    ''' Report title written to TITLE_NM of the header record in getHeaderData.
    ''' </summary>
    Private Const HEADER_TITLE As String = "医療費明細一覧"
    ''' <summary>
    ''' Caption pair for STR6/STR8 when the form is not in hospital history mode; the matching dates
    ''' come from ChRec.
    ''' </summary>
    Public Const HEADER_START_DT As String = "開始日"
    Public Const HEADER_END_DT As String = "終了日"
    ''' <summary>
    ''' Caption pair for STR6/STR8 in hospital history mode; the matching dates come from HspRec.
    ''' </summary>
    Public Const HEADER_HSP_DT As String = "入院日"
    Public Const HEADER_OUT_HSP_DT As String = "退院日"

#End Region

#Region "変数"

    ''' <summary>
    ''' Owning form, set by the constructor and cleared by Dispose(True); getHeaderData casts it to
    ''' MEN000F010, so any other form type fails there with InvalidCastException.
    ''' </summary>
    Private pFrm As frmBase = Nothing

#End Region

#Region "デストラクタ"
    ''' <summary>
    ''' Does no cleanup of its own; it only defers to the base finalizer.
    ''' </summary>
    Protected Overrides Sub Finalize()
        MyBase.Finalize()
    End Sub

    ''' <summary>
    ''' Only the disposing path does anything: it drops the form reference and suppresses
    ''' finalization; with False nothing happens.
    ''' </summary>
    Protected Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            pFrm = Nothing
            System.GC.SuppressFinalize(Me)
        End If

    End Sub

    ''' <summary>
    ''' After this runs pFrm is Nothing, so a later print call on the same instance fails at its
    ''' first pFrm.log.
    ''' </summary>
    Public Sub Dispose() Implements System.IDisposable.Dispose
        Dispose(True)
        MyBase.Finalize()
        System.GC.SuppressFinalize(Me)
    End Sub

#End Region

#Region "コンストラクタ"

    ''' <summary>
    ''' The Form is converted to frmBase on assignment, so a form that is not a frmBase fails here
    ''' rather than later.
    ''' </summary>
    Public Sub New(ByVal pForm As System.Windows.Forms.Form)
        pFrm = pForm

    End Sub

#End Region

#Region "Public 印刷・プレビュー処理"

    ''' <summary>
    ''' Each element of ary is converted to datMTI_MED_COST_DETAILS_PLUS_OneRec by the For Each.
    ''' privacyChecked chooses between the real patient name and a masked name. pValuePrint goes
    ''' straight to the report helper. Returns False when no print setting exists or when AcPrint
    ''' reports failure.
    ''' </summary>
    Public Function Prn_MedCostDetails(ByVal ary As ArrayList, _
                                      ByVal privacyChecked As Boolean, _
                                      ByVal pValuePrint As Boolean) As Boolean

        pFrm.log(clsSysMst.logLevel.DEBUG, _
                 "Prn_MedCostDetails", _
                 "印刷・プレビュー処理 Start")

        Dim cXTM_PRINTSETTING_ACCESS As clsXTM_PRINTSETTING_ACCESS = Nothing
        Dim datXTM_PRINTSETTING_ACCESS_OneRec As datXTM_PRINTSETTING_ACCESS_OneRec = Nothing
        Dim datMedCost As datMTI_MED_COST_DETAILS_PLUS_OneRec
        Dim datHeader As datHeader = Nothing
        Dim cCom As clsCom = Nothing
        Dim strReportFullPath As String = Nothing

        Try
            cXTM_PRINTSETTING_ACCESS = New clsXTM_PRINTSETTING_ACCESS
            cCom = New clsCom

            'ヘッダー情報取得
            datHeader = getHeaderData(privacyChecked)

            'アクセス権取得
            datXTM_PRINTSETTING_ACCESS_OneRec = cXTM_PRINTSETTING_ACCESS.getAccessSettingOneRec(pFrm.Name, Me.GetType.Name)
            ' No setting for this form name plus this class name ends the call before any database
            ' work, so nothing is deleted, inserted or printed.
            If datXTM_PRINTSETTING_ACCESS_OneRec Is Nothing Then
                Return False
            End If

            'レポートフルパス
            strReportFullPath = cCom.setReportPath(datXTM_PRINTSETTING_ACCESS_OneRec.FILE_NM)

            ' Both Using blocks dispose the helper and then the connection on every exit,
            ' including the early Return False after AcPrint and any exception.
            Using cDB As New clsDB(clsSysMst.ctlConfigData, False)

                Using cReportFunc As New clsReportFunc(pFrm, _
                                                       strReportFullPath, _
                                                       datXTM_PRINTSETTING_ACCESS_OneRec.REPORT_NM, _
                                                       pValuePrint)
                    'ヘッダ
                    cReportFunc.exeHeaderDel(cDB, datXTM_PRINTSETTING_ACCESS_OneRec.LEDGERSHEET_CD, True)
                    ' Only rows whose HOST_NM matches are removed, so other hosts' pending work
                    ' rows are left alone.
                    cReportFunc.exeWorkDel(cDB, _
                                           "DELETE FROM MTW_MED_COST_DETAILS WHERE HOST_NM = @HOST_NM", _
                                           "@HOST_NM", True)
                    cReportFunc.exeHeaderIns(cDB, datHeader, True)
                    '帳票ワークテーブル追加用SQL
                    With cDB
                        ' An empty list inserts no detail rows, but the header is still inserted
                        ' and AcPrint is still called.
                        For Each datMedCost In ary
                            ' The statement and all parameters are set again for every record. The
                            ' 56 columns here must stay in step with the setParam and setVal lists
                            ' below, so a new column needs an edit in all three places.
                            .setSQL("INSERT INTO MTW_MED_COST_DETAILS ( HOST_NM, PATIENT_NO, MED_COST_DATE, SERIAL_NO, DEPT_CD, MNG_NO, MED_COST01, MED_COST02, MED_COST03, MED_COST04, MED_COST05, MED_COST06, MED_COST07, MED_COST08, MED_COST09, MED_COST10, MED_COST11, MED_COST12, MED_COST13, MED_COST14, MED_COST15, MED_COST16, MED_COST17, MED_COST18, MED_COST19, MED_COST20, MED_COST21, MED_COST22, MED_COST23, MED_COST24, MED_COST25, MED_COST26, MED_COST27, MED_COST28, MED_COST29, MED_COST30, MED_COST31, MED_COST32, MED_COST33, MED_COST34, MED_COST35, MED_COST36, MED_COST37, MED_COST38, MED_COST39, MED_COST40, MED_COST41, MED_COST42, MED_COST43, MED_COST44, MED_COST45, OTHER_DEPT_INFO, DATA_CAPTURE_DT, NEW_REG_DT, LASTUPDUSER_CD, LASTUPD_DT) VALUES (@HOST_NM,@PATIENT_NO,@MED_COST_DATE,@SERIAL_NO,@DEPT_CD,@MNG_NO,@MED_COST01,@MED_COST02,@MED_COST03,@MED_COST04,@MED_COST05,@MED_COST06,@MED_COST07,@MED_COST08,@MED_COST09,@MED_COST10,@MED_COST11,@MED_COST12,@MED_COST13,@MED_COST14,@MED_COST15,@MED_COST16,@MED_COST17,@MED_COST18,@MED_COST19,@MED_COST20,@MED_COST21,@MED_COST22,@MED_COST23,@MED_COST24,@MED_COST25,@MED_COST26,@MED_COST27,@MED_COST28,@MED_COST29,@MED_COST30,@MED_COST31,@MED_COST32,@MED_COST33,@MED_COST34,@MED_COST35,@MED_COST36,@MED_COST37,@MED_COST38,@MED_COST39,@MED_COST40,@MED_COST41,@MED_COST42,@MED_COST43,@MED_COST44,@MED_COST45,@OTHER_DEPT_INFO,@DATA_CAPTURE_DT,@NEW_REG_DT,@LASTUPDUSER_CD,@LASTUPD_DT)" _
                                      , False)

                            ' Parameter types follow the columns: codes and names as Char, dates
                            ' as DT, counts and cost amounts as Num.
                            .setParam("@HOST_NM", MyDB.Char)
                            .setParam("@PATIENT_NO", MyDB.Char)
                            .setParam("@MED_COST_DATE", MyDB.DT)
                            .setParam("@SERIAL_NO", MyDB.Num)
                            .setParam("@DEPT_CD", MyDB.Char)
                            .setParam("@MNG_NO", MyDB.Num)
                            .setParam("@MED_COST01", MyDB.Num)
                            .setParam("@MED_COST02", MyDB.Num)
                            .setParam("@MED_COST03", MyDB.Num)
                            .setParam("@MED_COST04", MyDB.Num)
                            .setParam("@MED_COST05", MyDB.Num)
                            .setParam("@MED_COST06", MyDB.Num)
                            .setParam("@MED_COST07", MyDB.Num)
                            .setParam("@MED_COST08", MyDB.Num)
                            .setParam("@MED_COST09", MyDB.Num)
                            .setParam("@MED_COST10", MyDB.Num)
                            .setParam("@MED_COST11", MyDB.Num)
                            .setParam("@MED_COST12", MyDB.Num)
                            .setParam("@MED_COST13", MyDB.Num)
                            .setParam("@MED_COST14", MyDB.Num)
                            .setParam("@MED_COST15", MyDB.Num)
                            .setParam("@MED_COST16", MyDB.Num)
                            .setParam("@MED_COST17", MyDB.Num)
                            .setParam("@MED_COST18", MyDB.Num)
                            .setParam("@MED_COST19", MyDB.Num)
                            .setParam("@MED_COST20", MyDB.Num)
                            .setParam("@MED_COST21", MyDB.Num)
                            .setParam("@MED_COST22", MyDB.Num)
                            .setParam("@MED_COST23", MyDB.Num)
                            .setParam("@MED_COST24", MyDB.Num)
                            .setParam("@MED_COST25", MyDB.Num)
                            .setParam("@MED_COST26", MyDB.Num)
                            .setParam("@MED_COST27", MyDB.Num)
                            .setParam("@MED_COST28", MyDB.Num)
                            .setParam("@MED_COST29", MyDB.Num)
                            .setParam("@MED_COST30", MyDB.Num)
                            .setParam("@MED_COST31", MyDB.Num)
                            .setParam("@MED_COST32", MyDB.Num)
                            .setParam("@MED_COST33", MyDB.Num)
                            .setParam("@MED_COST34", MyDB.Num)
                            .setParam("@MED_COST35", MyDB.Num)
                            .setParam("@MED_COST36", MyDB.Num)
                            .setParam("@MED_COST37", MyDB.Num)
                            .setParam("@MED_COST38", MyDB.Num)
                            .setParam("@MED_COST39", MyDB.Num)
                            .setParam("@MED_COST40", MyDB.Num)
                            .setParam("@MED_COST41", MyDB.Num)
                            .setParam("@MED_COST42", MyDB.Num)
                            .setParam("@MED_COST43", MyDB.Num)
                            .setParam("@MED_COST44", MyDB.Num)
                            .setParam("@MED_COST45", MyDB.Num)
                            .setParam("@OTHER_DEPT_INFO", MyDB.Char)
                            .setParam("@DATA_CAPTURE_DT", MyDB.DT)
                            .setParam("@NEW_REG_DT", MyDB.DT)
                            .setParam("@LASTUPDUSER_CD", MyDB.Char)
                            .setParam("@LASTUPD_DT", MyDB.DT)

                            ' The host name comes from clsConst rather than from the record, so
                            ' every row carries the same HOST_NM column the earlier DELETE filters
                            ' on. These first four values use the three-argument setVal with
                            ' False; the rest use the two-argument form.
                            .setVal("@HOST_NM", clsConst.CST_HOST_NM, False)
                            .setVal("@PATIENT_NO", datMedCost.PATIENT_NO, False)
                            .setVal("@MED_COST_DATE", datMedCost.MED_COST_DATE, False)
                            .setVal("@SERIAL_NO", datMedCost.SERIAL_NO, False)

                            .setVal("@DEPT_CD", datMedCost.DEPT_CD)
                            .setVal("@MNG_NO", datMedCost.MNG_NO)
                            .setVal("@MED_COST01", datMedCost.MED_COST01)
                            .setVal("@MED_COST02", datMedCost.MED_COST02)
                            .setVal("@MED_COST03", datMedCost.MED_COST03)
                            .setVal("@MED_COST04", datMedCost.MED_COST04)
                            .setVal("@MED_COST05", datMedCost.MED_COST05)
                            .setVal("@MED_COST06", datMedCost.MED_COST06)
                            .setVal("@MED_COST07", datMedCost.MED_COST07)
                            .setVal("@MED_COST08", datMedCost.MED_COST08)
                            .setVal("@MED_COST09", datMedCost.MED_COST09)
                            .setVal("@MED_COST10", datMedCost.MED_COST10)
                            .setVal("@MED_COST11", datMedCost.MED_COST11)
                            .setVal("@MED_COST12", datMedCost.MED_COST12)
                            .setVal("@MED_COST13", datMedCost.MED_COST13)
                            .setVal("@MED_COST14", datMedCost.MED_COST14)
                            .setVal("@MED_COST15", datMedCost.MED_COST15)
                            .setVal("@MED_COST16", datMedCost.MED_COST16)
                            .setVal("@MED_COST17", datMedCost.MED_COST17)
                            .setVal("@MED_COST18", datMedCost.MED_COST18)
                            .setVal("@MED_COST19", datMedCost.MED_COST19)
                            .setVal("@MED_COST20", datMedCost.MED_COST20)
                            .setVal("@MED_COST21", datMedCost.MED_COST21)
                            .setVal("@MED_COST22", datMedCost.MED_COST22)
                            .setVal("@MED_COST23", datMedCost.MED_COST23)
                            .setVal("@MED_COST24", datMedCost.MED_COST24)
                            .setVal("@MED_COST25", datMedCost.MED_COST25)
                            .setVal("@MED_COST26", datMedCost.MED_COST26)
                            .setVal("@MED_COST27", datMedCost.MED_COST27)
                            .setVal("@MED_COST28", datMedCost.MED_COST28)
                            .setVal("@MED_COST29", datMedCost.MED_COST29)
                            .setVal("@MED_COST30", datMedCost.MED_COST30)
                            .setVal("@MED_COST31", datMedCost.MED_COST31)
                            .setVal("@MED_COST32", datMedCost.MED_COST32)
                            .setVal("@MED_COST33", datMedCost.MED_COST33)
                            .setVal("@MED_COST34", datMedCost.MED_COST34)
                            .setVal("@MED_COST35", datMedCost.MED_COST35)
                            .setVal("@MED_COST36", datMedCost.MED_COST36)
                            .setVal("@MED_COST37", datMedCost.MED_COST37)
                            .setVal("@MED_COST38", datMedCost.MED_COST38)
                            .setVal("@MED_COST39", datMedCost.MED_COST39)
                            .setVal("@MED_COST40", datMedCost.MED_COST40)
                            .setVal("@MED_COST41", datMedCost.MED_COST41)
                            .setVal("@MED_COST42", datMedCost.MED_COST42)
                            .setVal("@MED_COST43", datMedCost.MED_COST43)
                            .setVal("@MED_COST44", datMedCost.MED_COST44)
                            .setVal("@MED_COST45", datMedCost.MED_COST45)

                            .setVal("@OTHER_DEPT_INFO", datMedCost.OTHER_DEPT_INFO)
                            .setVal("@DATA_CAPTURE_DT", datMedCost.DATA_CAPTURE_DT)
                            .setVal("@NEW_REG_DT", datMedCost.NEW_REG_DT)
                            .setVal("@LASTUPDUSER_CD", datMedCost.LASTUPDUSER_CD)
                            .setVal("@LASTUPD_DT", datMedCost.LASTUPD_DT)

                            ' One INSERT per record, so a list of 100 records means 100 separate
                            ' statements on the same connection.
                            .execNonQuery()

                        Next
                    End With

                    ' The number of copies comes from NUMBERPRINTED in the print setting found
                    ' above.
                    If cReportFunc.AcPrint(datXTM_PRINTSETTING_ACCESS_OneRec.NUMBERPRINTED) = False Then
                        Return False
                    End If

                End Using

            End Using

        Catch ex As Exception
            ' A bare Throw keeps the original stack trace for the caller.
            Throw
        Finally
            ' Runs on success, early return and exception alike; it only clears local references.
            strReportFullPath = Nothing
            cXTM_PRINTSETTING_ACCESS = Nothing
            datXTM_PRINTSETTING_ACCESS_OneRec = Nothing
            datHeader = Nothing
            cCom = Nothing
        End Try
    End Function

#End Region

#Region "Private ヘッダーデータ　取得"

    ''' <summary>
    ''' Fills the header as positional strings: STR1 patient number, STR2 name or mask, STR3 an
    ''' environment value, and STR4 to STR9 the history number, department, two captions and two
    ''' dates. The history mode decides whether HspRec or ChRec supplies STR4 to STR9. When the
    ''' record for that mode is Nothing, those six fields are left unset.
    ''' </summary>
    Private Function getHeaderData(ByVal privacyChecked As Boolean) As datHeader

        pFrm.log(clsSysMst.logLevel.DEBUG, "getHeaderData", "ヘッダーデータ取得 Start")

        Dim result As datHeader = Nothing

        Try
            result = New datHeader

            With result
                .PRT_ID = Me.GetType.Name
                .TITLE_NM = HEADER_TITLE
                ' Every access to the form in this method is a cast to MEN000F010, so pFrm must be
                ' that form type.
                .STR1 = CType(pFrm, MEN000F010).PatientNo
                ' Unchecked privacy prints the fixed masked string in place of the patient name.
                If privacyChecked Then
                    .STR2 = CType(pFrm, MEN000F010).BasicInfoRec.PATIENT_NM
                Else
                    .STR2 = "＊＊　＊＊＊"
                End If

                ' STR3 is read from the shared environment settings, not from the form.
                .STR3 = clsSysMst.ctlEnvData.getEnv(datEnv.Enum_ENV.eSHICHOSON_NM)

                ' Any mode other than eHSP takes the ChRec branch, with start and end captions.
                If CType(pFrm, MEN000F010).HistoryMode = MEN000F010.Enum_HistMode.eHSP Then
                    If CType(pFrm, MEN000F010).HspRec Is Nothing = False Then
                        .STR4 = CType(pFrm, MEN000F010).HspRec.BYOREKI_NO
                        .STR5 = CType(pFrm, MEN000F010).HspRec.DEPT_NM
                        .STR6 = HEADER_HSP_DT
                        ' Dates print as a four-digit year, two-digit month and two-digit day; the
                        ' slash in the format string is the current culture's date separator.
                        .STR7 = CType(pFrm, MEN000F010).HspRec.HSP_DT.ToString("yyyy/MM/dd")
                        .STR8 = HEADER_OUT_HSP_DT
                        .STR9 = CType(pFrm, MEN000F010).HspRec.OUT_HSP_DT.ToString("yyyy/MM/dd")
                    End If
                Else
                    If CType(pFrm, MEN000F010).ChRec Is Nothing = False Then
                        .STR4 = CType(pFrm, MEN000F010).ChRec.BYOREKI_NO
                        .STR5 = CType(pFrm, MEN000F010).ChRec.DEPT_NM
                        .STR6 = HEADER_START_DT
                        .STR7 = CType(pFrm, MEN000F010).ChRec.START_DT.ToString("yyyy/MM/dd")
                        .STR8 = HEADER_END_DT
                        .STR9 = CType(pFrm, MEN000F010).ChRec.END_DT.ToString("yyyy/MM/dd")
                    End If
                End If
            End With

            Return result
        Catch ex As Exception
            Throw
        Finally
            ' Clearing result here does not affect the caller, because Return has already taken
            ' the reference before Finally runs.
            result = Nothing
        End Try

    End Function

#End Region

End Class
