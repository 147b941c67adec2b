' Holds a patient-record editing form's control fields, status flags, settings and record holders,
' plus its constructor and closing handler. The constructor builds the designer controls before it
' stores the execution mode and the three key values it is given. The record properties are plain
' pass-throughs to backing fields. Cost-detail and lend-item records are kept in sorted lists
' keyed by their identifying columns, and are read back as ArrayLists or Nothing. Closing runs the
' confirm step only after a successful load, and always ends with ClosedProc.
Imports XCM
Imports XCM.clsConst
Imports XSP
Imports XMS
Imports MRP
Imports BCP

Partial Public Class MEN030F010
    Inherits MEN.MEN000F040

    ''' <summary>
    ''' The grid columns and controls are declared WithEvents so that Handles clauses in the rest of
    ''' the class can attach to their events.
    ''' </summary>
    Private WithEvents c04237MEN030F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Private WithEvents c05237MEN030F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Private WithEvents c06237MEN030F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Private WithEvents c07237MEN030F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Private WithEvents c08237MEN030F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Private WithEvents grp238MEN030F010 As System.Windows.Forms.GroupBox
    Private WithEvents lbl239MEN030F010 As System.Windows.Forms.Label
    Private WithEvents cmb240MEN030F010 As XCM.BT_MultiComboBox
    Private WithEvents lbl241MEN030F010 As System.Windows.Forms.Label
    Private WithEvents lbl242MEN030F010 As System.Windows.Forms.Label
    Private WithEvents dte243MEN030F010 As XCM.BT_Date
    Private WithEvents btn244MEN030F010 As XCM.BT_Button
    Private WithEvents cmb245MEN030F010 As XCM.BT_MultiComboBox
    Private WithEvents lbl246MEN030F010 As System.Windows.Forms.Label
    Private WithEvents lbl247MEN030F010 As System.Windows.Forms.Label
    Private WithEvents lbl248MEN030F010 As System.Windows.Forms.Label
    Private WithEvents lbl249MEN030F010 As System.Windows.Forms.Label
    Private WithEvents lbl250MEN030F010 As System.Windows.Forms.Label
    Private WithEvents lbl251MEN030F010 As System.Windows.Forms.Label
    Private WithEvents lbl252MEN030F010 As System.Windows.Forms.Label
    Private WithEvents grp253MEN030F010 As System.Windows.Forms.GroupBox
    Private WithEvents pnl254MEN030F010 As System.Windows.Forms.Panel
    Private WithEvents lbl255MEN030F010 As System.Windows.Forms.Label

    ' Combo操作クラス

    ' チェック時の作成クラス

    ' 他科DBレコード

    ' 費用額DBレコード
    ' 費用額明細DBレコード(追加・更新時に利用）
    ' 貸与品DBレコード(追加・更新時に利用）

    Private bShowed As Boolean = False
    Private bSkipOutHspFlgEvent As Boolean = False

    Private intOldDeptIndex As Integer = 0

    ' 住院→転科の場合、転科元の診療科の診療科判断項目を閉じたままとする。
    ' True：転科元の診療科判断項目を閉じたままとする, False: 転科元の診療科判断項目を閉じしない
    Private bStartCnlHoldDept As Boolean = False

    ' 受診契機
    Private intOldStartCnlIndex As Integer = 0
    ' 受診契機
    Private intOldEndCnlIndex As Integer = 0
    ' 受療状況
    Private intOldEndOutcomeIndex As Integer = 0
    ' 判定
    Private intOldRegStatusIndex As Integer = 0

#Region "環境設定"
    ''' <summary>関連患者の退院時主疾患設定</summary>
    Private eEnvChangeDeptStrAndEndRelaShip As Enum_ChangeDeptStrAndEndRelaShip = Enum_ChangeDeptStrAndEndRelaShip.ApplyNone
    Private flgAttendDate As Boolean = False

    ''' <summary>診療情報での費用額入力</summary>
    Private eEnvMedCostInput As Enum_MedCostInput = Enum_MedCostInput.False_
    '医師情報設定
    Private eEnvRegPersonSet As Enum_RegPersonSet = Enum_RegPersonSet.ApplyAlways
    '主疾患入力方式在選択入力
    Private eEnvSortDisease As Enum_SortDisease = 0
    '分類区分
    Private eEnvSortOpe As Enum_SortOpe = 0
    '転归(end_outcome)设为「死亡」时,是否添加死亡记录
    Private eEnvEndOutComeDupDeath As Enum_EndOutComeDupDeath = Enum_EndOutComeDupDeath.Apply
#End Region

    ' ChRecのレコードUpdate/Andな判定を行う
    Private flgUpdChRec As Boolean = False
    ' 死亡レコードUpdate/Andな判定を行う
    Private flgUpdDeathRec As Boolean = False
    ' 担当医レコードUpdate/Andな判定を行う
    Private flgUpdDoctor As Boolean = False
    ' 配属病棟レコードUpdate/Andな判定を行う
    Private flgUpdWard As Boolean = False
    ' 他科レコードUpdate/Andな判定を行う
    Private flgUpdOtherDeptRec As Boolean = False
    ' 費用額レコードUpdate/Andな判定を行う
    Private flgUpdMedCostRec As Boolean = False
    ' 費用額明細レコードUpdate/Andな判定を行う
    Private flgUpdMedCostDetails As Boolean = False

    ' 判定
    Private flgUpdRegStatus As Boolean = False

    ' 他科処理 > 診療科名称が変わるため、退院時(前)診療科と退院時(後)診療科名称が同一で、終了時診療科名称が変わる場合は注意

    ' 転科退院-退院時（後/転科区分＝９）
    ' 転科入院-入院時(前/転科区分＝９)

    ' 現在入院中

    ' 現在入院外

    ' 診療終了

    ''' <summary>
    ''' 挂起画面里 [救急フラグ不可見]
    ''' </summary>
    Private saveEmergencyVisible As Boolean = False

    ''' <summary>
    ''' Stores the execution mode and the patient number, hospitalization history number and CH
    ''' number passed in, then sets the transit state to its initial value.
    ''' </summary>
    Public Sub New(ByVal pExeMode As Enum_ExeMode, ByVal pPatientNo As String, ByVal pHspHistoryNo As Integer, ByVal pChNo As Integer)

        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。
        ExeMode = pExeMode
        ' These assignments come after InitializeComponent, so the designer controls already exist
        ' when the values are stored.
        PatientNo = pPatientNo
        HspHistoryNo = pHspHistoryNo
        ChNo = pChNo


        ' 遷移状態を設定する
        BeforeTransit = Enum_Transit.eInit

    End Sub

    ''' <summary>
    ''' Each record property here and below only reads or writes its backing field, with no check,
    ''' conversion or event.
    ''' </summary>
    Private Property ChRecOld As datMTI_CH_PLUS_OneRec
        Get
            Return _ChRec_Old
        End Get
        Set(ByVal value As datMTI_CH_PLUS_OneRec)
            _ChRec_Old = value

        End Set
    End Property

    Private Property ChRecPrevious As datMTI_CH_PLUS_OneRec
        Get
            Return _ChRec_Previous
        End Get
        Set(ByVal value As datMTI_CH_PLUS_OneRec)
            _ChRec_Previous = value
        End Set
    End Property

    Private Property ChRecNext As datMTI_CH_PLUS_OneRec
        Get
            Return _ChRec_Next
        End Get
        Set(ByVal value As datMTI_CH_PLUS_OneRec)
            _ChRec_Next = value
        End Set
    End Property

    Private Property ChRecLastOutHsp As datMTI_CH_PLUS_OneRec
        Get
            Return _ChRec_LastOutHsp
        End Get
        Set(ByVal value As datMTI_CH_PLUS_OneRec)
            _ChRec_LastOutHsp = value
        End Set
    End Property

    Private Property ChRecHsp As datMTI_CH_PLUS_OneRec
        Get
            Return _ChRec_Hsp
        End Get
        Set(ByVal value As datMTI_CH_PLUS_OneRec)
            _ChRec_Hsp = value
        End Set
    End Property

    Private Property ChRecOutHsp As datMTI_CH_PLUS_OneRec
        Get
            Return _ChRec_OutHsp
        End Get
        Set(ByVal value As datMTI_CH_PLUS_OneRec)
            _ChRec_OutHsp = value
        End Set
    End Property

    Private Property OtherDeptRec As datMTI_OTHER_DEPT_OneRec
        Get
            Return _other_dept
        End Get
        Set(ByVal value As datMTI_OTHER_DEPT_OneRec)
            _other_dept = value
        End Set
    End Property

    Private Property MedCostRec As datMTI_MED_COST_OneRec
        Get
            Return _med_cost
        End Get
        Set(ByVal value As datMTI_MED_COST_OneRec)
            _med_cost = value
        End Set
    End Property

    ''' <summary>
    ''' 費用額明細データ（取得用）
    ''' </summary>
    ''' <value></value>
    ''' <returns>費用額明細レコード配列list</returns>
    ''' <remarks>取得用</remarks>
    Private Property MedCostDetails() As ArrayList
        Set(ByVal Value As ArrayList)
            ' Rebuilds the cost-detail list from scratch: Nothing clears it, and any other value
            ' replaces it with a new SortedList keyed by patient number, cost date and serial
            ' number.
            Dim pOneRec As datMTI_MED_COST_DETAILS_PLUS_OneRec
            Dim pKeyRec As datMTI_MED_COST_DETAILS_KeyRec

            Try
                If Value Is Nothing Then
                    _sl_med_cost_details = Nothing
                Else
                    ' The old list is dropped before the loop runs, so a failure partway leaves
                    ' only the records added so far.
                    _sl_med_cost_details = New SortedList

                    For Each pOneRec In Value
                        ' Records without a patient number are skipped, because they cannot form a
                        ' usable key.
                        If String.IsNullOrEmpty(pOneRec.PATIENT_NO) = True Then
                            Continue For
                        End If

                        ' DateTime.MinValue counts as an unset date, so such rows are skipped.
                        If pOneRec.MED_COST_DATE.Equals(DateTime.MinValue) = True Then
                            Continue For
                        End If

                        ' Only positive serial numbers are kept; for example, a row with SERIAL_NO
                        ' 0 is dropped even when its patient number and date are set.
                        If pOneRec.SERIAL_NO <= 0 Then
                            Continue For
                        End If

                        pKeyRec = New datMTI_MED_COST_DETAILS_KeyRec
                        pKeyRec.PATIENT_NO = pOneRec.PATIENT_NO
                        pKeyRec.MED_COST_DATE = pOneRec.MED_COST_DATE
                        pKeyRec.SERIAL_NO = pOneRec.SERIAL_NO
                        ' SortedList.Add throws on a duplicate key. The Catch rethrows it, so two
                        ' rows with the same patient, date and serial number end the assignment
                        ' with an error.
                        _sl_med_cost_details.Add(pKeyRec, pOneRec)
                    Next

                End If

            Catch ex As Exception
                Throw

            Finally
                pKeyRec = Nothing

            End Try

        End Set
        Get
            ' An empty list and an unset list both return Nothing rather than an empty ArrayList,
            ' so callers must test for Nothing.
            If _sl_med_cost_details Is Nothing OrElse _sl_med_cost_details.Count = 0 Then
                Return Nothing
            Else
                ' The copy lists the values in key order, not in the order they were assigned.
                Return New ArrayList(_sl_med_cost_details.Values)
            End If

        End Get

    End Property

    ''' <summary>
    ''' 貸与品（患者）データ
    ''' </summary>
    ''' <value>貸与品配列list</value>
    ''' <returns>貸与品レコード配列list</returns>
    ''' <remarks></remarks>
    Private Property LendItemPatient() As ArrayList
        Set(ByVal value As ArrayList)
            ' Unlike the cost-detail setter, this one does not filter records itself; each record
            ' goes through the indexed setter below.
            Dim pOneRec As datMTI_LENDITM_OneRec

            If value Is Nothing Then
                _sl_lenditem_patient = Nothing
            Else
                _sl_lenditem_patient = New SortedList

                ' Each element must be a datMTI_LENDITM_OneRec, or the For Each conversion fails.
                For Each pOneRec In value
                    ' Routing through the indexed property means a later record with the same
                    ' patient, history and CH number overwrites the earlier one instead of
                    ' throwing. Records with an empty patient number are silently ignored.
                    Me.LendItemPatient(pOneRec.PATIENT_NO, pOneRec.HSP_HISTORY_NO, pOneRec.CH_NO) = pOneRec

                Next

            End If

        End Set
        Get
            If _sl_lenditem_patient Is Nothing OrElse _sl_lenditem_patient.Count = 0 Then
                Return Nothing
            Else
                Return New ArrayList(_sl_lenditem_patient.Values)
            End If

        End Get

    End Property

    ''' <summary>
    ''' 貸与品（患者）データ（指定されたキー項目とする）
    ''' </summary>
    ''' <param name="pPatientNo">対象患者管理番号</param>
    ''' <param name="pHspHistoryNo">履歴番号</param>
    ''' <param name="pChNo">対象CH管理番号</param>
    ''' <value>貸与品レコード</value>
    ''' <returns>貸与品レコード</returns>
    ''' <remarks></remarks>
    Private Property LendItemPatient(ByVal pPatientNo As String, ByVal pHspHistoryNo As Integer, ByVal pChNo As Integer) As datMTI_LENDITM_OneRec
        Set(ByVal value As datMTI_LENDITM_OneRec)
            Dim pKeyRec As datMTI_LENDITM_KeyRec

            Try
                ' 必須入力チェック
                If String.IsNullOrEmpty(pPatientNo) = True Then
                    Exit Property
                End If

                pKeyRec = New datMTI_LENDITM_KeyRec
                pKeyRec.PATIENT_NO = pPatientNo
                pKeyRec.HSP_HISTORY_NO = pHspHistoryNo
                pKeyRec.CH_NO = pChNo

                ' Assigning Nothing removes the entry for this key if one exists; otherwise
                ' nothing happens.
                If value Is Nothing Then
                    If _sl_lenditem_patient IsNot Nothing AndAlso _
                       _sl_lenditem_patient.ContainsKey(pKeyRec) = True Then
                        _sl_lenditem_patient.Remove(pKeyRec)
                    End If

                Else
                    ' The list is created on first use, so a single record can be stored without
                    ' first assigning the whole collection.
                    If _sl_lenditem_patient Is Nothing Then
                        _sl_lenditem_patient = New SortedList
                    End If

                    ' An existing key is overwritten in place. Only a new key is added, which
                    ' avoids the duplicate-key exception from Add.
                    If _sl_lenditem_patient.ContainsKey(pKeyRec) = True Then
                        _sl_lenditem_patient.Item(pKeyRec) = value
                    Else
                        _sl_lenditem_patient.Add(pKeyRec, value)

                    End If

                End If

            Catch ex As Exception
                Throw

            Finally
                pKeyRec = Nothing

            End Try

        End Set
        Get
            Dim pKeyRec As datMTI_LENDITM_KeyRec

            Try
                ' 必須入力チェック
                If String.IsNullOrEmpty(pPatientNo) = True Then
                    ' An empty patient number returns Nothing, the same result as a key that is
                    ' not present.
                    Return Nothing
                End If

                pKeyRec = New datMTI_LENDITM_KeyRec
                pKeyRec.PATIENT_NO = pPatientNo
                pKeyRec.HSP_HISTORY_NO = pHspHistoryNo
                pKeyRec.CH_NO = pChNo

                ' The lookup guards against an unset list, so reading before any assignment
                ' returns Nothing instead of failing.
                If _sl_lenditem_patient IsNot Nothing AndAlso _
                   _sl_lenditem_patient.ContainsKey(pKeyRec) = True Then
                    Return _sl_lenditem_patient.Item(pKeyRec)
                End If

                Return Nothing

            Catch ex As Exception
                Throw

            Finally
                pKeyRec = Nothing

            End Try

        End Get
    End Property

    Private Sub MEN030F010_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing

        log(clsSysMst.logLevel.DEBUG, "MEN030F010_FormClosing", "画面終了時 Start")

        Try
            ' The confirm-and-close step runs only when the form loaded without error and no
            ' earlier handler has already cancelled the close.
            If Me.LoadError = False AndAlso e.Cancel = False Then

                ' 終了確認
                ClosingProc()

            Else
                ' Exit Sub inside the Try still runs the Finally, so ClosedProc is called on this
                ' path too.
                Exit Sub

            End If

        Catch ex As Exception

            ' Any failure during the closing step keeps the form open, and the error is then
            ' reported through ErrorProc.
            e.Cancel = True

            ErrorProc(ex, True)

        Finally
            ' ClosedProc gets the final cancel state whichever path was taken, so it runs both
            ' when the form closes and when closing is cancelled.
            ClosedProc(e.Cancel)

        End Try

    End Sub

End Class
