' Builds and drives a form that shows, for PatientNo and HspHistoryNo, disease codes with their
' names and up to five surgery rows, and lets the user copy single records into fixed label
' groups. Load opens one database connection to read the disease, surgery and surgery-doctor
' tables plus three combo lists. It then calls getDPCInfo and records in updFlg whether data
' exists. Shown reads updFlg and calls repaint only when Load found nothing. Each copy button
' stores its own Name in sAddCtl, and the single-record setDisease and setOpe overloads switch on
' a button name to choose the labels to write.
Option Explicit On
Option Strict On

Imports XSP

Partial Public Class MEN130F051
    Inherits MEN000F010

    ''' <summary>
    ''' 画面ロード時の処理
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub MEN130F051_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load

        ' The same DesignMode/LoadError guard opens Shown, so a form flagged as failed reads no
        ' data and shows nothing in either event.
        If Me.DesignMode OrElse LoadError Then
            Exit Sub
        End If

        log(XCM.clsSysMst.logLevel.INFO, "MEN130F051_Load", "画面ロード時イベント Start")
        Try
            ReturnKey = "MEN130F051"
            '操作オブジェクト作成
            cliCom = New clsCom()
            ' cliCom is the field that getOpeRow needs for its equality filter, so it must exist
            ' before any surgery rows are filtered.
            cliComboCom = New XSP.clsComboCom()
            'ボタン設定
            setButtonBMP(btn004MEN130F051, XCM.clsBmp.Enum_BmpType.eCopy)
            setButtonBMP(btn008MEN130F051, XCM.clsBmp.Enum_BmpType.eCopy)
            setButtonBMP(btn013MEN130F051, XCM.clsBmp.Enum_BmpType.eCopy)
            setButtonBMP(btn018MEN130F051, XCM.clsBmp.Enum_BmpType.eCopy)
            setButtonBMP(btn023MEN130F051, XCM.clsBmp.Enum_BmpType.eCopy)
            setButtonBMP(btn028MEN130F051, XCM.clsBmp.Enum_BmpType.eCopy)
            setButtonBMP(btn032MEN130F051, XCM.clsBmp.Enum_BmpType.eCopy)
            setButtonBMP(btn036MEN130F051, XCM.clsBmp.Enum_BmpType.eCopy)
            setButtonBMP(btn041MEN130F051, XCM.clsBmp.Enum_BmpType.eCopy)
            setButtonBMP(btn046MEN130F051, XCM.clsBmp.Enum_BmpType.eCopy)
            setButtonBMP(btn050MEN130F051, XCM.clsBmp.Enum_BmpType.eCopy)
            setButtonBMP(btn054MEN130F051, XCM.clsBmp.Enum_BmpType.eCopy)

            setButtonBMP(btn063MEN130F051, XCM.clsBmp.Enum_BmpType.eCopy)
            setButtonBMP(btn074MEN130F051, XCM.clsBmp.Enum_BmpType.eCopy)
            setButtonBMP(btn085MEN130F051, XCM.clsBmp.Enum_BmpType.eCopy)
            setButtonBMP(btn096MEN130F051, XCM.clsBmp.Enum_BmpType.eCopy)
            setButtonBMP(btn107MEN130F051, XCM.clsBmp.Enum_BmpType.eCopy)

            'DBオープン
            Using db As New XCM.clsDB(XCM.clsSysMst.ctlConfigData, False)
                ' All three reads share this one connection and are keyed by PatientNo and
                ' HspHistoryNo; the surgery-doctor read is further narrowed by ChNo.
                Using cliMenDis As New XSP.clsMTI_DISEASE
                    dtDisease = cliMenDis.getDiseasePlusHspDa(db, PatientNo, HspHistoryNo)
                End Using

                Using cliMenOpe As New XSP.clsMTI_OPE
                    dtOpe = cliMenOpe.getOpePlusHspDa(db, PatientNo, HspHistoryNo)
                End Using

                Using clsOpeDoctor As New XSP.clsMTI_OPE_DOCTOR
                    datMtiOpeDoctor = clsOpeDoctor.getOpeDoctorPlusChDa(db, PatientNo, HspHistoryNo, ChNo)
                    ' The column is added before Clone, which copies the schema but no rows.
                    ' datDispOpeDoctor therefore starts empty but has the same columns, including
                    ' AddCol4NewRow.
                    datMtiOpeDoctor.Columns.Add("AddCol4NewRow")
                    datDispOpeDoctor = datMtiOpeDoctor.Clone()
                End Using
                ' The three combo tables are loaded inside the same connection; nothing else in
                ' this file reads them.
                dtAnesthesia = cliComboCom.getCombo(db _
                                                 , XSP.clsComboCom.Enum_ComboType.eMTI_ANESTHESIA)
                dtOpeCnt = cliComboCom.getCombo(db _
                                                 , XSP.clsComboCom.Enum_ComboType.eANESTHESIA_DIV_OPECNT)
                dtOpePartCnt = cliComboCom.getCombo(db _
                                                 , XSP.clsComboCom.Enum_ComboType.eANESTHESIA_DIV_OPEPART)
            End Using
            ' This read sits outside the Using db block because getChPlusFlg takes no connection.
            ' Its result can be Nothing, and setDisease() checks for that before using CH_NO.
            Using clsMenCh As New XSP.clsMTI_CH
                ChRecMainDpm = clsMenCh.getChPlusFlg(PatientNo, HspHistoryNo _
                                              , XSP.sqlMTI_CH.Enum_Flg.eDpcFlg)
            End Using
            '現在表示しているタブをセット
            F10TabControl = tab111MEN130F051
            'DPCデータ取得
            Dim iData As Integer = getDPCInfo()
            ' A positive count marks the screen as eInit and fills it now. Zero or less marks it
            ' eEmpty and leaves the labels untouched; for example, a count of 0 sets eEmpty, and
            ' Shown then calls repaint once the form is visible.
            If iData > 0 Then
                updFlg = clsMENCOMMON.Enum_UpdFlg.eInit
                setDspData()
            Else
                updFlg = clsMENCOMMON.Enum_UpdFlg.eEmpty
            End If

            ' Inputs are locked only after setDspData has written the data, so reference mode
            ' still shows the loaded values.
            If ExeMode = Enum_ExeMode.eReference Then
                clsMENCOMMON.setAllItemCanInput(Me, False)
            End If

        Catch ex As Exception
            ' The exception is handled here and not rethrown, so the Load event returns normally
            ' after ErrorProc and EndProc4Load run.
            ErrorProc(ex, True)

            EndProc4Load()

        End Try

    End Sub

    Private Sub MEN130F051_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown

        If Me.DesignMode OrElse LoadError Then
            Exit Sub
        End If

        log(XCM.clsSysMst.logLevel.INFO, "MEN130F051_Shown", "画面オープン時イベント Start")

        Dim cliCom As XSP.clsCom = Nothing

        Try

            'データがなかった時は検索
            If updFlg = clsMENCOMMON.Enum_UpdFlg.eEmpty Then
                ' This runs only for the eEmpty case set in Load; when Load already filled the
                ' screen, this event does nothing beyond logging.
                repaint()
            End If

        Catch ex As Exception
            ErrorProc(ex, True)
            EndProc4Shown()
        Finally
            cliCom = Nothing
        End Try

    End Sub

    ''' <summary>
    ''' 病名複写ボタン押下時の処理
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btnOpenByoumeiCopy_Click(sender As Object, e As EventArgs) _
        Handles btn004MEN130F051.Click _
               , btn008MEN130F051.Click _
               , btn013MEN130F051.Click _
               , btn018MEN130F051.Click _
               , btn023MEN130F051.Click _
               , btn028MEN130F051.Click _
               , btn032MEN130F051.Click _
               , btn036MEN130F051.Click _
               , btn041MEN130F051.Click _
               , btn046MEN130F051.Click _
               , btn050MEN130F051.Click _
               , btn054MEN130F051.Click

        log(XCM.clsSysMst.logLevel.INFO, "btnOpenByoumeiCopy_Click", "病名複写ボタン押下時 START")
        Try
            ' The clicked button's Name is what the single-record setDisease overload switches on,
            ' so it is saved before the copy screen opens. A sender that is not a Control makes
            ' the cast throw, and the Catch below handles it.
            sAddCtl = CType(sender, Control).Name
            openByoumeiCopy()
        Catch ex As Exception
            ErrorProc(ex, True)
        End Try

    End Sub

    ''' <summary>
    ''' 手術複写ボタン押下時の処理
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btnOpenSyujutuCopy_Click(sender As Object, e As EventArgs) _
                  Handles btn063MEN130F051.Click _
                         , btn074MEN130F051.Click _
                         , btn085MEN130F051.Click _
                         , btn096MEN130F051.Click _
                         , btn107MEN130F051.Click

        log(XCM.clsSysMst.logLevel.INFO, "btnOpenByoumeiCopy_Click", "手術複写ボタン押下時 START")
        Try
            ' The surgery buttons store their Name the same way; the single-record setOpe overload
            ' maps those names to its nine-label rows.
            sAddCtl = CType(sender, Control).Name
            openSyujutuCopy()
        Catch ex As Exception
            ErrorProc(ex, True)
        End Try

    End Sub

    Private Sub btn166MEN130F050_Click(sender As Object, e As EventArgs) Handles btn166MEN130F050.Click

        log(XCM.clsSysMst.logLevel.INFO, "btn166MEN130F050_Click", "自動収集ボタン押下時 START")
        Try
            ' Clears exactly the labels that the single-record overloads write: 24 disease labels
            ' (12 code and name pairs) and 45 surgery labels (5 rows of 9). Then repaint is called
            ' to fill the screen again.
            lbl002MEN130F051.Text = ""
            lbl003MEN130F051.Text = ""
            lbl006MEN130F051.Text = ""
            lbl007MEN130F051.Text = ""
            lbl011MEN130F051.Text = ""
            lbl012MEN130F051.Text = ""
            lbl016MEN130F051.Text = ""
            lbl017MEN130F051.Text = ""
            lbl021MEN130F051.Text = ""
            lbl022MEN130F051.Text = ""
            lbl026MEN130F051.Text = ""
            lbl027MEN130F051.Text = ""
            lbl030MEN130F051.Text = ""
            lbl031MEN130F051.Text = ""
            lbl034MEN130F051.Text = ""
            lbl035MEN130F051.Text = ""
            lbl039MEN130F051.Text = ""
            lbl040MEN130F051.Text = ""
            lbl044MEN130F051.Text = ""
            lbl045MEN130F051.Text = ""
            lbl048MEN130F051.Text = ""
            lbl049MEN130F051.Text = ""
            lbl052MEN130F051.Text = ""
            lbl053MEN130F051.Text = ""

            lbl062MEN130F051.Text = ""
            lbl064MEN130F051.Text = ""
            lbl065MEN130F051.Text = ""
            lbl066MEN130F051.Text = ""
            lbl067MEN130F051.Text = ""
            lbl068MEN130F051.Text = ""
            lbl069MEN130F051.Text = ""
            lbl070MEN130F051.Text = ""
            lbl071MEN130F051.Text = ""

            lbl073MEN130F051.Text = ""
            lbl075MEN130F051.Text = ""
            lbl076MEN130F051.Text = ""
            lbl077MEN130F051.Text = ""
            lbl078MEN130F051.Text = ""
            lbl079MEN130F051.Text = ""
            lbl080MEN130F051.Text = ""
            lbl081MEN130F051.Text = ""
            lbl082MEN130F051.Text = ""

            lbl084MEN130F051.Text = ""
            lbl086MEN130F051.Text = ""
            lbl087MEN130F051.Text = ""
            lbl088MEN130F051.Text = ""
            lbl089MEN130F051.Text = ""
            lbl090MEN130F051.Text = ""
            lbl091MEN130F051.Text = ""
            lbl092MEN130F051.Text = ""
            lbl093MEN130F051.Text = ""

            lbl095MEN130F051.Text = ""
            lbl097MEN130F051.Text = ""
            lbl098MEN130F051.Text = ""
            lbl099MEN130F051.Text = ""
            lbl100MEN130F051.Text = ""
            lbl101MEN130F051.Text = ""
            lbl102MEN130F051.Text = ""
            lbl103MEN130F051.Text = ""
            lbl104MEN130F051.Text = ""

            lbl106MEN130F051.Text = ""
            lbl108MEN130F051.Text = ""
            lbl109MEN130F051.Text = ""
            lbl110MEN130F051.Text = ""
            lbl111MEN130F051.Text = ""
            lbl112MEN130F051.Text = ""
            lbl113MEN130F051.Text = ""
            lbl114MEN130F051.Text = ""
            lbl115MEN130F051.Text = ""

            '再描画
            repaint()

        Catch ex As Exception
            ErrorProc(ex, True)
        End Try

    End Sub

    ''' <summary>
    ''' 画面表示
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub setDisease()

        log(XCM.clsSysMst.logLevel.DEBUG_LEVEL, "setDisease", "病名情報設定")

        Dim rows As DataRow() = Nothing
        Dim ctl As Control() = Nothing
        Dim ctl1 As Control() = Nothing

        Try


            '入院基本診療料等様式2病名
            If Not IsNothing(ChRecMainDpm) Then
                '入院基本診療料等様式2の病名
                rows = getDiseaseRow(dtDisease, "CH_NO", ChRecMainDpm.CH_NO)
                ' The main disease is the first dtDisease row whose CH_NO matches
                ' ChRecMainDpm.CH_NO. When ChRecMainDpm is Nothing, this block is skipped and
                ' these two labels keep their current text.
                If rows.Length > 0 Then
                    ' Only row 0 is shown, so when several rows match, dtDisease's row order
                    ' decides which one appears.
                    lbl002MEN130F051.Text = rows(0)("ICD10_CD").ToString
                    lbl003MEN130F051.Text = rows(0)("DISEASE").ToString
                End If
            End If

            '入院契機病名
            rows = getDiseaseRow(dtDisease, "HSP_CHANCE_DISEASE_FLG", -1)
            ' A row counts only when the flag column holds -1. If no row matches, the labels are
            ' not cleared and keep whatever text they already had.
            If rows.Length > 0 Then
                lbl006MEN130F051.Text = rows(0)("ICD10_CD").ToString
                lbl007MEN130F051.Text = rows(0)("DISEASE").ToString
            End If

            '医療資源を最も投入した傷病名1
            rows = getDiseaseRow(dtDisease, "DISEASE_MED_RES_FLG1", -1)
            If rows.Length > 0 Then
                lbl011MEN130F051.Text = rows(0)("ICD10_CD").ToString
                lbl012MEN130F051.Text = rows(0)("DISEASE").ToString
            End If

            '医療資源を2番目に投入した傷病名

            rows = getDiseaseRow(dtDisease, "DISEASE_MED_RES_FLG2", -1)
            If rows.Length > 0 Then
                lbl016MEN130F051.Text = rows(0)("ICD10_CD").ToString
                lbl017MEN130F051.Text = rows(0)("DISEASE").ToString
            End If

            '入院中の併存症
            rows = getDiseaseRow(dtDisease, "HSP_DISEASE_FLG", -1)
            ' Multi-slot categories put row i into slot i and stop when either the rows or the
            ' slots run out. With 3 flagged rows and 5 slots, slots 0 to 2 are filled and the loop
            ' exits at i = 3; with 7 rows and 5 slots, rows 5 and 6 are not shown.
            If rows.Length > 0 Then
                For i As Integer = 0 To C_CTL_DISEASE_CD.GetUpperBound(0)
                    If rows.Length <= i Then
                        Exit For
                    End If
                    ' If either control of a slot is missing, that slot is skipped, but row i is
                    ' not moved to the next slot; that row is simply not shown.
                    ctl = Me.Controls.Find(C_CTL_DISEASE_CD(i), True)
                    If ctl.Length <= 0 Then
                        Continue For
                    End If
                    ' C_CTL_DISEASE is indexed with the same i as C_CTL_DISEASE_CD, so it must be
                    ' at least as long, or this line throws.
                    ctl1 = Me.Controls.Find(C_CTL_DISEASE(i), True)
                    If ctl1.Length <= 0 Then
                        Continue For
                    End If
                    ctl(0).Text = rows(i)("ICD10_CD").ToString
                    ctl1(0).Text = rows(i)("DISEASE").ToString
                Next
            End If

            '入院後発症
            rows = getDiseaseRow(dtDisease, "AFTER_HSP_DISEASE_FLG", -1)
            ' Rows flagged in AFTER_HSP_DISEASE_FLG follow the same slot rule, using the
            ' C_CTL_AFTER_DISEASE_CD and C_CTL_AFTER_DISEASE name lists.
            If rows.Length > 0 Then
                For i As Integer = 0 To C_CTL_AFTER_DISEASE_CD.GetUpperBound(0)
                    If rows.Length <= i Then
                        Exit For
                    End If
                    ctl = Me.Controls.Find(C_CTL_AFTER_DISEASE_CD(i), True)
                    If ctl.Length <= 0 Then
                        Continue For
                    End If
                    ctl1 = Me.Controls.Find(C_CTL_AFTER_DISEASE(i), True)
                    If ctl1.Length <= 0 Then
                        Continue For
                    End If
                    ctl(0).Text = rows(i)("ICD10_CD").ToString
                    ctl1(0).Text = rows(i)("DISEASE").ToString
                Next
            End If
        Catch ex As Exception
            ' A bare Throw rethrows with the original stack trace to the caller's handler; the
            ' Finally block still runs first.
            Throw
        Finally
            rows = Nothing
            ctl = Nothing
            ctl1 = Nothing
        End Try

    End Sub

    ''' <summary>
    ''' 画面表示
    ''' </summary>
    ''' <param name="ldat">病名情報行</param>
    ''' <remarks></remarks>
    Private Sub setDisease(ByVal ldat As datMTI_DISEASE_PLUS_OneRec, ByVal sCtlName As String)

        log(XCM.clsSysMst.logLevel.DEBUG_LEVEL, "setDisease", "病名情報設定")

        Try

            ' The button name picks a code and name label pair, numbered just below the button's
            ' number; for example, btn004MEN130F051 writes lbl002 and lbl003. Any name that
            ' matches no button falls to Case Else and writes nothing.
            Select Case sCtlName

                ' Each Case compares against the control's Name at run time, so it matches the
                ' value the click handler stored from the same control.
                Case btn004MEN130F051.Name
                    lbl002MEN130F051.Text = ldat.ICD10_CD
                    lbl003MEN130F051.Text = ldat.DISEASE
                Case btn008MEN130F051.Name
                    lbl006MEN130F051.Text = ldat.ICD10_CD
                    lbl007MEN130F051.Text = ldat.DISEASE

                Case btn013MEN130F051.Name
                    lbl011MEN130F051.Text = ldat.ICD10_CD
                    lbl012MEN130F051.Text = ldat.DISEASE

                Case btn018MEN130F051.Name
                    lbl016MEN130F051.Text = ldat.ICD10_CD
                    lbl017MEN130F051.Text = ldat.DISEASE

                Case btn023MEN130F051.Name
                    lbl021MEN130F051.Text = ldat.ICD10_CD
                    lbl022MEN130F051.Text = ldat.DISEASE

                Case btn028MEN130F051.Name
                    lbl026MEN130F051.Text = ldat.ICD10_CD
                    lbl027MEN130F051.Text = ldat.DISEASE

                Case btn032MEN130F051.Name
                    lbl030MEN130F051.Text = ldat.ICD10_CD
                    lbl031MEN130F051.Text = ldat.DISEASE

                Case btn036MEN130F051.Name
                    lbl034MEN130F051.Text = ldat.ICD10_CD
                    lbl035MEN130F051.Text = ldat.DISEASE

                Case btn041MEN130F051.Name
                    lbl039MEN130F051.Text = ldat.ICD10_CD
                    lbl040MEN130F051.Text = ldat.DISEASE

                Case btn046MEN130F051.Name
                    lbl044MEN130F051.Text = ldat.ICD10_CD
                    lbl045MEN130F051.Text = ldat.DISEASE

                Case btn050MEN130F051.Name
                    lbl048MEN130F051.Text = ldat.ICD10_CD
                    lbl049MEN130F051.Text = ldat.DISEASE

                Case btn054MEN130F051.Name
                    lbl052MEN130F051.Text = ldat.ICD10_CD
                    lbl053MEN130F051.Text = ldat.DISEASE
                Case Else
            End Select

        Catch ex As Exception
            Throw
        End Try

    End Sub

    Private Sub setOpe(ByVal ldatOpePlusOneRec As datMTI_OPE_PLUS_OneRec, ByVal sCtlName As String)

        log(XCM.clsSysMst.logLevel.DEBUG_LEVEL, "setOpe", "手術情報設定")

        Try

            ' Each surgery button fills nine labels: the name, then the date, score code, count
            ' code and text, part code and text, and anesthesia code and name. For
            ' btn063MEN130F051, the name goes to lbl062 and the rest go to lbl064 through lbl071.
            Select Case sCtlName

                Case btn063MEN130F051.Name
                    lbl062MEN130F051.Text = ldatOpePlusOneRec.OPE_NM
                    ' Here the date is turned into text with CType, while setOpe() formats the
                    ' same column with clsMENCOMMON.getDateFormat.
                    lbl064MEN130F051.Text = CType(ldatOpePlusOneRec.OPE_DT, String)
                    lbl065MEN130F051.Text = ldatOpePlusOneRec.SCORE_CD
                    lbl066MEN130F051.Text = ldatOpePlusOneRec.OPE_COUNT_CD
                    lbl067MEN130F051.Text = ldatOpePlusOneRec.OPE_COUNT
                    lbl068MEN130F051.Text = ldatOpePlusOneRec.OPE_PART_CD
                    lbl069MEN130F051.Text = ldatOpePlusOneRec.OPE_PART
                    lbl070MEN130F051.Text = ldatOpePlusOneRec.ANESTHESIA_DIV1
                    lbl071MEN130F051.Text = ldatOpePlusOneRec.ANESTHESIA_NM

                Case btn074MEN130F051.Name
                    lbl073MEN130F051.Text = ldatOpePlusOneRec.OPE_NM
                    lbl075MEN130F051.Text = CType(ldatOpePlusOneRec.OPE_DT, String)
                    lbl076MEN130F051.Text = ldatOpePlusOneRec.SCORE_CD
                    lbl077MEN130F051.Text = ldatOpePlusOneRec.OPE_COUNT_CD
                    lbl078MEN130F051.Text = ldatOpePlusOneRec.OPE_COUNT
                    lbl079MEN130F051.Text = ldatOpePlusOneRec.OPE_PART_CD
                    lbl080MEN130F051.Text = ldatOpePlusOneRec.OPE_PART
                    lbl081MEN130F051.Text = ldatOpePlusOneRec.ANESTHESIA_DIV1
                    lbl082MEN130F051.Text = ldatOpePlusOneRec.ANESTHESIA_NM

                Case btn085MEN130F051.Name
                    lbl084MEN130F051.Text = ldatOpePlusOneRec.OPE_NM
                    lbl086MEN130F051.Text = CType(ldatOpePlusOneRec.OPE_DT, String)
                    lbl087MEN130F051.Text = ldatOpePlusOneRec.SCORE_CD
                    lbl088MEN130F051.Text = ldatOpePlusOneRec.OPE_COUNT_CD
                    lbl089MEN130F051.Text = ldatOpePlusOneRec.OPE_COUNT
                    lbl090MEN130F051.Text = ldatOpePlusOneRec.OPE_PART_CD
                    lbl091MEN130F051.Text = ldatOpePlusOneRec.OPE_PART
                    lbl092MEN130F051.Text = ldatOpePlusOneRec.ANESTHESIA_DIV1
                    lbl093MEN130F051.Text = ldatOpePlusOneRec.ANESTHESIA_NM

                Case btn096MEN130F051.Name
                    lbl095MEN130F051.Text = ldatOpePlusOneRec.OPE_NM
                    lbl097MEN130F051.Text = CType(ldatOpePlusOneRec.OPE_DT, String)
                    lbl098MEN130F051.Text = ldatOpePlusOneRec.SCORE_CD
                    lbl099MEN130F051.Text = ldatOpePlusOneRec.OPE_COUNT_CD
                    lbl100MEN130F051.Text = ldatOpePlusOneRec.OPE_COUNT
                    lbl101MEN130F051.Text = ldatOpePlusOneRec.OPE_PART_CD
                    lbl102MEN130F051.Text = ldatOpePlusOneRec.OPE_PART
                    lbl103MEN130F051.Text = ldatOpePlusOneRec.ANESTHESIA_DIV1
                    lbl104MEN130F051.Text = ldatOpePlusOneRec.ANESTHESIA_NM

                Case btn107MEN130F051.Name
                    lbl106MEN130F051.Text = ldatOpePlusOneRec.OPE_NM
                    lbl108MEN130F051.Text = CType(ldatOpePlusOneRec.OPE_DT, String)
                    lbl109MEN130F051.Text = ldatOpePlusOneRec.SCORE_CD
                    lbl110MEN130F051.Text = ldatOpePlusOneRec.OPE_COUNT_CD
                    lbl111MEN130F051.Text = ldatOpePlusOneRec.OPE_COUNT
                    lbl112MEN130F051.Text = ldatOpePlusOneRec.OPE_PART_CD
                    lbl113MEN130F051.Text = ldatOpePlusOneRec.OPE_PART
                    lbl114MEN130F051.Text = ldatOpePlusOneRec.ANESTHESIA_DIV1
                    lbl115MEN130F051.Text = ldatOpePlusOneRec.ANESTHESIA_NM

                ' Unknown button names write nothing and raise no error.
                Case Else
            End Select

        Catch ex As Exception
            Throw
        End Try

    End Sub

    ''' <summary>
    ''' 画面表示用データロウ取得
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function getDiseaseRow(ByVal dt As DataTable _
                                    , ByVal strItemName As String, ByVal iValue As Integer) As DataRow()
        log(XCM.clsSysMst.logLevel.DEBUG_LEVEL, "getDiseaseRow", "病名データテーブルよりデータロウ取得")

        Dim rows As DataRow()

        Try
            ' The filter is built as text; for example, ("HSP_CHANCE_DISEASE_FLG", -1) gives
            ' "HSP_CHANCE_DISEASE_FLG = -1". The column name goes in unquoted, so it must be a
            ' real column of dt, or Select throws.
            rows = dt.Select(strItemName & " = " & iValue)
            Return rows

        Catch ex As Exception
            Throw
        End Try

    End Function

    ''' <summary>
    ''' 画面表示
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub setOpe()

        log(XCM.clsSysMst.logLevel.DEBUG_LEVEL, "setOpe", "手術情報設定 Start")

        Dim clsLibCOMMON As clsMENCOMMON = Nothing
        Dim list As ArrayList = Nothing
        Dim sort As String() = Nothing

        Dim rows As DataRow() = Nothing
        Dim json As Object = Nothing
        Dim i As Integer = 0

        Dim ctlOpeNm As Control() = Nothing
        Dim ctlOpeDt As Control() = Nothing
        Dim ctlScoreCd As Control() = Nothing
        Dim ctlOpeCnt As Control() = Nothing
        Dim ctlOpePart As Control() = Nothing
        Dim ctlAnesthesia As Control() = Nothing
        Dim ctlOpeCnt_CD As Control() = Nothing
        Dim ctlOpePart_CD As Control() = Nothing
        Dim ctlAnesthesia_CD As Control() = Nothing

        Try

            ' This environment setting decides which surgery rows are eligible, and it is read
            ' again on every call.
            Dim strGetOpe As String = XCM.clsSysMst.ctlEnvData.getEnv(XCM.datEnv.Enum_ENV.SUJUTU)
            ' Sorting happens on a DataView, so dtOpe itself is not reordered. ToTable copies the
            ' rows in view order, and the Select calls on that copy keep that order, so slot 0
            ' gets the first row by this sort.
            Using dv As New DataView(dtOpe)
                list = New ArrayList
                list.Add("OPE_DIV_DSPORDER")
                list.Add("OPE_DIV")
                list.Add("OPE_DT")
                list.Add("CH_NO")
                list.Add("OPE_SERIAL_NO")
                sort = CType(list.ToArray(GetType(String)), String())
                ' The result is "OPE_DIV_DSPORDER,OPE_DIV,OPE_DT,CH_NO,OPE_SERIAL_NO", every key
                ' ascending.
                dv.Sort = Join(sort, ",")
                ' The letters a to d keep only rows where one named column is not null; for
                ' example, "b" keeps rows with a non-null REMARKS2. The empty strValue is ignored
                ' in that mode.
                Select Case strGetOpe
                    Case "a" '手術部位手術回数
                        rows = getOpeRow(dv.ToTable, "REMARKS1", String.Empty, True)
                    Case "b" '手術部位
                        rows = getOpeRow(dv.ToTable, "REMARKS2", String.Empty, True)
                    Case "c" '主な担当：麻酔前
                        rows = getOpeRow(dv.ToTable, "ASST_DIV1", String.Empty, True)
                    Case "d" '主な担当：麻酔後
                        rows = getOpeRow(dv.ToTable, "ASST_DIV2", String.Empty, True)
                    Case Else
                        ' An integer setting such as "2" keeps only rows whose OPE_DIV equals it,
                        ' and any other value keeps all rows. TryParse overwrites i, which is
                        ' harmless because the For loop below resets it to 0.
                        If Integer.TryParse(strGetOpe, i) Then
                            rows = getOpeRow(dv.ToTable, "OPE_DIV", strGetOpe)
                        Else
                            rows = dv.ToTable.Select
                        End If
                End Select
            End Using

            ' Slots follow the same rule as the diseases: row i goes to slot i. Each slot needs
            ' all nine controls named in C_CTL_OPE(i); indexes 0 to 2 hold the name, date and
            ' score, 3 to 5 the codes, and 6 to 8 the texts. If any control is missing, the whole
            ' slot stays untouched and row i is not shown.
            If rows.Length > 0 Then
                clsLibCOMMON = New clsMENCOMMON()

                For i = 0 To C_CTL_OPE.GetUpperBound(0)
                    If rows.Length <= i Then
                        Exit For
                    End If
                    ctlOpeNm = Me.Controls.Find(C_CTL_OPE(i)(0), True)
                    If ctlOpeNm.Length <= 0 Then
                        Continue For
                    End If
                    ctlOpeDt = Me.Controls.Find(C_CTL_OPE(i)(1), True)
                    If ctlOpeDt.Length <= 0 Then
                        Continue For
                    End If
                    ctlScoreCd = Me.Controls.Find(C_CTL_OPE(i)(2), True)
                    If ctlScoreCd.Length <= 0 Then
                        Continue For
                    End If
                    ctlOpeCnt = Me.Controls.Find(C_CTL_OPE(i)(6), True)
                    If ctlOpeCnt.Length <= 0 Then
                        Continue For
                    End If
                    ctlOpePart = Me.Controls.Find(C_CTL_OPE(i)(7), True)
                    If ctlOpePart.Length <= 0 Then
                        Continue For
                    End If
                    ctlAnesthesia = Me.Controls.Find(C_CTL_OPE(i)(8), True)
                    If ctlAnesthesia.Length <= 0 Then
                        Continue For
                    End If
                    ctlOpeCnt_CD = Me.Controls.Find(C_CTL_OPE(i)(3), True)
                    If ctlOpeCnt_CD.Length <= 0 Then
                        Continue For
                    End If
                    ctlOpePart_CD = Me.Controls.Find(C_CTL_OPE(i)(4), True)
                    If ctlOpePart_CD.Length <= 0 Then
                        Continue For
                    End If
                    ctlAnesthesia_CD = Me.Controls.Find(C_CTL_OPE(i)(5), True)
                    If ctlAnesthesia_CD.Length <= 0 Then
                        Continue For
                    End If

                    ctlOpeNm(0).Text = rows(i)("OPE_NM").ToString
                    ' The date text goes through clsMENCOMMON.getDateFormat instead of a plain
                    ' ToString.
                    ctlOpeDt(0).Text = clsLibCOMMON.getDateFormat(rows(i)("OPE_DT"))
                    ctlScoreCd(0).Text = rows(i)("SCORE_CD").ToString
                    ctlOpeCnt(0).Text = rows(i)("OPE_COUNT").ToString
                    ctlOpePart(0).Text = rows(i)("OPE_PART").ToString
                    ctlAnesthesia(0).Text = rows(i)("ANESTHESIA_NM").ToString

                    ctlOpeCnt_CD(0).Text = rows(i)("OPE_COUNT_CD").ToString
                    ctlOpePart_CD(0).Text = rows(i)("OPE_PART_CD").ToString
                    ctlAnesthesia_CD(0).Text = rows(i)("ANESTHESIA_DIV1").ToString

                Next
            End If
        Catch ex As Exception
            Throw
        Finally
            clsLibCOMMON = Nothing
            list = Nothing
            sort = Nothing
            rows = Nothing
            json = Nothing
            ctlOpeNm = Nothing
            ctlOpeDt = Nothing
            ctlScoreCd = Nothing
            ctlOpeCnt = Nothing
            ctlOpePart = Nothing
            ctlAnesthesia = Nothing
        End Try

    End Sub

    ''' <summary>
    ''' 手術用データロウ取得
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function getOpeRow(ByVal dt As DataTable, ByVal strItemName As String, ByVal strValue As String _
                               , Optional ByVal bNotNull As Boolean = False) As DataRow()

        log(XCM.clsSysMst.logLevel.DEBUG_LEVEL, "getOpeRow", "手術データテーブルよりデータロウ取得")

        Try

            ' With bNotNull set, strValue is ignored; for example, ("REMARKS1", "", True) gives
            ' "REMARKS1 IS NOT NULL". Otherwise the value is passed through cliCom.getDtItmValue
            ' and wrapped in single quotes, so this path needs the cliCom created in Load.
            If bNotNull = True Then
                Return dt.Select(strItemName & " IS NOT NULL")
            Else
                Return dt.Select(strItemName & " = '" & cliCom.getDtItmValue(strValue) & "'")
            End If

        Catch ex As Exception
            Throw
        End Try


    End Function

End Class
