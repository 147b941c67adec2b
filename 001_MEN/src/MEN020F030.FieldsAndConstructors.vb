' Medical-cost entry screen, built on MEN000F030, that shows up to 45 cost rows. Each row is a
' check box, a name label and a numeric field, and the three parallel name arrays tie them
' together by index. Each of the four constructors picks a history mode (HSP or CH) and a matching
' cost screen mode, and the two detail-mode constructors also store a date range. Those detail
' constructors load detail records through MedCostDetails, which filters them and keys them in a
' SortedList. The closing handler always passes the final cancel state to ClosedProc.
Imports XSP.clsWinControl
Imports XSP
Imports XCM
Imports MEN.clsMENCOMMON

Partial Public Class MEN020F030
    Inherits MEN000F030

#Region "宣言部"
#Region "コントロール定数配列"
    'コントロール定数配列=================================================
    Dim TOTAL_FLG_CTRL() As String = {"chk008MEN020F030", "chk011MEN020F030", "chk014MEN020F030", "chk017MEN020F030", "chk020MEN020F030", _
                                      "chk023MEN020F030", "chk026MEN020F030", "chk029MEN020F030", "chk032MEN020F030", "chk035MEN020F030", _
                                      "chk038MEN020F030", "chk041MEN020F030", "chk044MEN020F030", "chk047MEN020F030", "chk050MEN020F030", _
                                      "chk053MEN020F030", "chk056MEN020F030", "chk059MEN020F030", "chk062MEN020F030", "chk065MEN020F030", _
                                      "chk068MEN020F030", "chk071MEN020F030", "chk074MEN020F030", "chk077MEN020F030", "chk080MEN020F030", _
                                      "chk083MEN020F030", "chk086MEN020F030", "chk089MEN020F030", "chk092MEN020F030", "chk095MEN020F030", _
                                      "chk098MEN020F030", "chk101MEN020F030", "chk104MEN020F030", "chk107MEN020F030", "chk110MEN020F030", _
                                      "chk113MEN020F030", "chk116MEN020F030", "chk119MEN020F030", "chk122MEN020F030", "chk125MEN020F030", _
                                      "chk128MEN020F030", "chk131MEN020F030", "chk134MEN020F030", "chk137MEN020F030", "chk140MEN020F030"}
    ''' <summary>
    ''' Same index as TOTAL_FLG_CTRL selects the same row; control numbers step by 3 per row, so
    ''' index 2 gives chk014, lbl015 and num016.
    ''' </summary>
    Dim MED_COST_NM_CTRL() As String = {"lbl009MEN020F030", "lbl012MEN020F030", "lbl015MEN020F030", "lbl018MEN020F030", "lbl021MEN020F030", _
                                        "lbl024MEN020F030", "lbl027MEN020F030", "lbl030MEN020F030", "lbl033MEN020F030", "lbl036MEN020F030", _
                                        "lbl039MEN020F030", "lbl042MEN020F030", "lbl045MEN020F030", "lbl048MEN020F030", "lbl051MEN020F030", _
                                        "lbl054MEN020F030", "lbl057MEN020F030", "lbl060MEN020F030", "lbl063MEN020F030", "lbl066MEN020F030", _
                                        "lbl069MEN020F030", "lbl072MEN020F030", "lbl075MEN020F030", "lbl078MEN020F030", "lbl081MEN020F030", _
                                        "lbl084MEN020F030", "lbl087MEN020F030", "lbl090MEN020F030", "lbl093MEN020F030", "lbl096MEN020F030", _
                                        "lbl099MEN020F030", "lbl102MEN020F030", "lbl105MEN020F030", "lbl108MEN020F030", "lbl111MEN020F030", _
                                        "lbl114MEN020F030", "lbl117MEN020F030", "lbl120MEN020F030", "lbl123MEN020F030", "lbl126MEN020F030", _
                                        "lbl129MEN020F030", "lbl132MEN020F030", "lbl135MEN020F030", "lbl138MEN020F030", "lbl141MEN020F030"}
    ''' <summary>
    ''' Numeric field for each row, third in the row after the check box and label; all three arrays
    ''' must keep the same length (45) and order.
    ''' </summary>
    Dim MED_COST_CTRL() As String = {"num010MEN020F030", "num013MEN020F030", "num016MEN020F030", "num019MEN020F030", "num022MEN020F030", _
                                     "num025MEN020F030", "num028MEN020F030", "num031MEN020F030", "num034MEN020F030", "num037MEN020F030", _
                                     "num040MEN020F030", "num043MEN020F030", "num046MEN020F030", "num049MEN020F030", "num052MEN020F030", _
                                     "num055MEN020F030", "num058MEN020F030", "num061MEN020F030", "num064MEN020F030", "num067MEN020F030", _
                                     "num070MEN020F030", "num073MEN020F030", "num076MEN020F030", "num079MEN020F030", "num082MEN020F030", _
                                     "num085MEN020F030", "num088MEN020F030", "num091MEN020F030", "num094MEN020F030", "num097MEN020F030", _
                                     "num100MEN020F030", "num103MEN020F030", "num106MEN020F030", "num109MEN020F030", "num112MEN020F030", _
                                     "num115MEN020F030", "num118MEN020F030", "num121MEN020F030", "num124MEN020F030", "num127MEN020F030", _
                                     "num130MEN020F030", "num133MEN020F030", "num136MEN020F030", "num139MEN020F030", "num142MEN020F030"}
#End Region

#Region "変数定義"
    '変数定義=============================================================
    Dim updFlg As Enum_UpdFlg = Enum_UpdFlg.eInit  '更新フラグ
    ''' <summary>
    ''' Starts at eInit, like updFlg, so nothing counts as changed or saved when the form opens.
    ''' </summary>
    Dim savFlg As Enum_UpdFlg = Enum_UpdFlg.eInit  '保存フラグ
    Dim rcvFlg As Boolean = False               '完了フラグ
#End Region
#End Region

    ''' <summary>
    ''' Hospital-history variant: ChNo is fixed to 0 and no date range or detail list is set, so
    ''' pMedCostDetails keeps whatever the base class holds.
    ''' </summary>
    Public Sub New(ByVal execMode As MEN000F010.Enum_ExeMode, ByVal patientNo As String, ByVal historyNo As Integer, ByVal medCost As datMTI_MED_COST_OneRec)
        InitializeComponent()

        ExeMode = execMode
        HistoryMode = MEN000F010.Enum_HistMode.eHSP
        Me.PatientNo = patientNo
        HspHistoryNo = historyNo
        ChNo = 0
        pMedCostOneRec = medCost
        pMedCostScrMode = Enum_MedCostScrMode.eHspMode
    End Sub

    ''' <summary>
    ''' CH-history variant: the caller's chNo is kept and the screen mode becomes eChMode instead of
    ''' eHspMode.
    ''' </summary>
    Public Sub New(ByVal execMode As MEN000F010.Enum_ExeMode, ByVal patientNo As String, ByVal historyNo As Integer, ByVal chNo As Integer, ByVal medCost As datMTI_MED_COST_OneRec)
        InitializeComponent()

        ExeMode = execMode
        HistoryMode = MEN000F010.Enum_HistMode.eCH
        Me.PatientNo = patientNo
        HspHistoryNo = historyNo
        Me.ChNo = chNo
        pMedCostOneRec = medCost
        pMedCostScrMode = Enum_MedCostScrMode.eChMode
    End Sub

    ''' <summary>
    ''' Hospital detail variant: stores the period bounds as given, with no format or order check
    ''' here, and loads detail records for eHspDetailMode.
    ''' </summary>
    Public Sub New(ByVal execMode As MEN000F010.Enum_ExeMode, ByVal patientNo As String, ByVal historyNo As Integer, ByVal medCost As datMTI_MED_COST_OneRec, _
                   ByVal dateSt As String, ByVal dateEd As String, ByVal medCostDetails As ArrayList)
        InitializeComponent()

        ExeMode = execMode
        HistoryMode = MEN000F010.Enum_HistMode.eHSP
        Me.PatientNo = patientNo
        HspHistoryNo = historyNo
        ChNo = 0
        pMedCostOneRec = medCost
        pDateSt = dateSt
        pDateEd = dateEd
        ' Goes through the property setter rather than the field, so invalid records are dropped
        ' and the rest are keyed before the screen uses them.
        Me.MedCostDetails = medCostDetails
        pMedCostScrMode = Enum_MedCostScrMode.eHspDetailMode
    End Sub

    ''' <summary>
    ''' CH detail variant; it mirrors the hospital detail constructor but keeps chNo and selects
    ''' eChDetailMode.
    ''' </summary>
    Public Sub New(ByVal execMode As MEN000F010.Enum_ExeMode, ByVal patientNo As String, ByVal historyNo As Integer, ByVal chNo As Integer, ByVal medCost As datMTI_MED_COST_OneRec, _
                   ByVal dateSt As String, ByVal dateEd As String, ByVal medCostDetails As ArrayList)
        InitializeComponent()

        ExeMode = execMode
        HistoryMode = MEN000F010.Enum_HistMode.eCH
        Me.PatientNo = patientNo
        HspHistoryNo = historyNo
        Me.ChNo = chNo
        pMedCostOneRec = medCost
        pDateSt = dateSt
        pDateEd = dateEd
        Me.MedCostDetails = medCostDetails
        pMedCostScrMode = Enum_MedCostScrMode.eChDetailMode
    End Sub

    ''' <summary>
    ''' 費用金額詳細情報
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Property MedCostDetails() As ArrayList
        Get
            ' Nothing is returned both when no store exists and when it is empty, so callers need
            ' only one Nothing check to mean "no details".
            Dim ar As ArrayList = Nothing
            With Me
                If pMedCostDetails IsNot Nothing AndAlso pMedCostDetails.Count <> 0 Then
                    ' A new ArrayList is built from the SortedList values, so it follows the key
                    ' order and adding or removing items does not touch the store.
                    ar = New ArrayList(pMedCostDetails.Values)
                End If
                Return ar
            End With
        End Get
        Set(ByVal value As ArrayList)
            Dim key As datMTI_MED_COST_DETAILS_KeyRec
            Try
                With Me
                    ' Assigning Nothing clears the store entirely.
                    If value Is Nothing Then
                        .pMedCostDetails = Nothing
                    Else
                        ' Every assignment replaces the earlier store rather than merging into it.
                        .pMedCostDetails = New SortedList

                        Dim details As datMTI_MED_COST_DETAILS_PLUS_OneRec
                        For Each details In value
                            With details
                                ' A record is kept only if it has a patient number, a date other
                                ' than DateTime.MinValue and a SERIAL_NO above 0; a record with
                                ' serial 0, for example, is skipped silently.
                                If String.IsNullOrEmpty(.PATIENT_NO) Then
                                    'NOP 
                                ElseIf .MED_COST_DATE.Equals(DateTime.MinValue) Then
                                    'NOP 
                                ElseIf .SERIAL_NO <= 0 Then
                                    'NOP 
                                Else
                                    ' The key is built from patient number, cost date and serial
                                    ' number, so two records sharing all three collide.
                                    key = New datMTI_MED_COST_DETAILS_KeyRec
                                    With key
                                        .PATIENT_NO = details.PATIENT_NO
                                        .MED_COST_DATE = details.MED_COST_DATE
                                        .SERIAL_NO = details.SERIAL_NO
                                    End With
                                    ' SortedList.Add throws ArgumentException on a duplicate key.
                                    ' The exception leaves the setter partway, with the records
                                    ' added so far already in the new store.
                                    Me.pMedCostDetails.Add(key, details)
                                End If
                            End With
                        Next
                    End If
                End With
            Catch ex As Exception
                ' Bare Throw rethrows the same exception with its stack trace unchanged.
                Throw
            Finally
                key = Nothing
            End Try
        End Set
    End Property

#Region "画面イベント"
    'フォームを閉じる時に発生================================================================
    Private Sub MEN020F030_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Logged before any check, so each close attempt is recorded even when it exits early.
        log(clsSysMst.logLevel.MTI_D_INF, "MEN020F030_FormClosing", "画面終了時イベント Start")

        Try
            'エラーが発生している場合
            If LoadError = True OrElse e.Cancel = True Then
                ' Exit Sub inside Try still runs Finally, so ClosedProc is called after a load
                ' error or an earlier cancel too.
                Exit Sub
            End If

        Catch ex As Exception
            ' Any exception cancels the close before ErrorProc runs, and ClosedProc then receives
            ' True.
            e.Cancel = True
            ErrorProc(ex, True)
        Finally
            'クローズ後処理
            ClosedProc(e.Cancel)
        End Try
    End Sub
#End Region

End Class
