' Prints or previews the input-check error list. Prn_INPUT_CHK loads the print settings and builds
' the header data. It counts this host's rows in MTW_INPUT_CHK and stops with message I0001 if
' there are none. Otherwise it replaces the report's header rows through clsReportFunc and prints.
' The form given to the constructor is used for logging, messages and the report helper.
Option Strict On
Option Explicit On

Imports XCM
Imports XSP

Public Class MEN010R060
    Inherits System.Runtime.ConstrainedExecution.CriticalFinalizerObject
    Implements IDisposable

#Region "定数設定"

    ''' <summary>帳票タイトル</summary>
    Private Const LEDGERSHEET_TITLE As String = "入力チェックエラー一覧"

#End Region

#Region "Disposeの実装"
    ''' <summary>
    ''' Set once by the constructor and cleared by Dispose, so Prn_INPUT_CHK must not be called
    ''' after Dispose.
    ''' </summary>
    Private pFrm As frmBase = Nothing
    Protected Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            ' Dispose managed resources here.  

        End If

        ' Release unmanaged resources, and set large fields to null.  
        pFrm = Nothing
    End Sub


    Public Sub Dispose() Implements IDisposable.Dispose
        ' Call the Dispose method. Specify true to dispose of managed and  
        ' unmanaged resources.  
        Dispose(True)
        MyBase.Finalize()
        System.GC.SuppressFinalize(Me)
    End Sub

    Public Sub New(pForm As System.Windows.Forms.Form)
        ' DirectCast throws InvalidCastException unless the form passed in is a frmBase.
        pFrm = DirectCast(pForm, frmBase)
    End Sub
#End Region

    ''' <summary>
    ''' Returns False when no print-setting record exists, when no rows are counted, or when AcPrint
    ''' fails. Any exception is rethrown to the caller.
    ''' </summary>
    Public Function Prn_INPUT_CHK(pValuePrint As Boolean) As Boolean
        pFrm.log(xcm.clsSysMst.logLevel.情報, "Prn_INPUT_CHK", "印刷・プレビュー処理(入力チェックエラー一覧表印刷） START")
        Dim csPrintsetting As clsXTM_PRINTSETTING_ACCESS = Nothing
        ''段落印刷か罫線印刷か
        Dim reportName As String = Nothing
        ''印刷設定データ
        Dim printsetting As datXTM_PRINTSETTING_ACCESS_OneRec = Nothing
        Dim hdat As datHeader = Nothing
        Dim com As XSP.clsCom = Nothing
        Dim recCnt As Integer = 0
        Try
            ''印刷設定データ取り込み
            csPrintsetting = New XSP.clsXTM_PRINTSETTING_ACCESS
            com = New XSP.clsCom

            hdat = getHeaderData()

            ' The lookup is keyed by the calling form's Name and this class's name, so each form
            ' can have its own report file and settings.
            printsetting = csPrintsetting.getAccessSettingOneRec(pFrm.Name, Me.GetType().Name)

            If printsetting Is Nothing Then
                Return False
            End If

            reportName = com.setReportPath(printsetting.FILE_NM)

            ' The nested Using blocks dispose the connection and the report helper even on the
            ' early Return False paths inside them.
            Using db As New XCM.clsDB(XCM.clsSysMst.ctlConfigData, False)

                Using frp As New clsReportFunc(pFrm, reportName, printsetting.REPORT_NM, pValuePrint)

                    ''明細件数取得
                    recCnt = getDetailDataCount(db)

                    ''0件の場合、処理終了
                    If recCnt = 0 Then
                        ' The count is checked before the header delete and insert, so an empty
                        ' result leaves the existing header rows untouched.
                        pFrm.showMsg("I0001")
                        Return False
                    End If
                    ''DELETE()処理
                    frp.exeHeaderDel(db, printsetting.REPORT_NM, True)

                    ''INSERT()処理
                    frp.exeHeaderIns(db, hdat, True)

                    If frp.AcPrint(printsetting.NUMBERPRINTED) = False Then
                        Return False
                    End If

                End Using
            End Using

            Return True
        Catch ex As Exception
            Throw
        Finally
            reportName = Nothing
            csPrintsetting = Nothing
            printsetting = Nothing
            hdat = Nothing
            com = Nothing
        End Try
    End Function

    ''' <summary>
    ''' The header holds this class's name as PRT_ID and the fixed title constant.
    ''' </summary>
    Private Function getHeaderData() As datHeader

        XCM.clsSysMst.logEx(XCM.clsSysMst.logLevel.情報, "MEN", Me.GetType().Name, "getHeaderData",
            "入力チェックエラー一覧表印刷", "入力チェックエラー一覧表印刷（Report）", "ヘッダーデータ取得 START")

        Dim hdat As datHeader

        Try
            hdat = New datHeader()

            With hdat
                .PRT_ID = Me.GetType().Name
                .TITLE_NM = LEDGERSHEET_TITLE
            End With

            Return hdat

        Catch ex As Exception

            Throw

        Finally
            ' Clearing the local here does not affect the caller, because the Return value was
            ' already taken.
            hdat = Nothing
        End Try

    End Function
    ''' <summary>
    ''' Counts this host's rows in MTW_INPUT_CHK. COUNT(PATIENT_NO) skips rows whose PATIENT_NO is
    ''' NULL.
    ''' </summary>
    Private Function getDetailDataCount(db As XCM.clsDB) As Integer
        Dim al As ArrayList = Nothing
        Dim dat As datMEN010R060_Cnt = Nothing
        Dim reccnt As Long = 0
        Try
            al = New ArrayList

            ''**********SQL文作成START**********
            db.setSQL("SELECT COUNT(PATIENT_NO) AS CNT FROM MTW_INPUT_CHK WHERE HOST_NM = @HOST_NM", False)
            ''**********SQL文作成END************

            ''**********パラメータセットSTART**********
            db.setParam("@HOST_NM", 5)
            ' Only rows whose HOST_NM equals clsConst.CST_HOST_NM are counted, so other hosts'
            ' data does not affect this decision.
            db.setVal("@HOST_NM", XCM.clsConst.CST_HOST_NM)
            ''**********パラメータセットEND************

            ''**********SQL文実行START**********
            ''テーブルからのデータ取得
            reccnt = db.execQuery(GetType(datMEN010R060_Cnt), al, True)
            ''**********SQL文実行END************

            If reccnt > 0 Then
                dat = DirectCast(al(0), datMEN010R060_Cnt)
                Return dat.CNT
            End If

            ' If the query yields no rows, the count is treated as zero.
            Return 0
        Catch ex As Exception
            Throw
        Finally
            al = Nothing
            dat = Nothing
        End Try
    End Function
End Class
