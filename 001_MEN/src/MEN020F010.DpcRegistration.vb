Imports XCM

Partial Public Class MEN020F010
    Inherits MEN000F020

#Region "ＤＰＣ登録"
    ''' <summary>
    ''' ＤＰＣ登録ボタン（機能１）押下処理
    ''' </summary>
    ''' <returns>True:ＤＰＣ選択画面を表示した</returns>
    ''' <remarks>
    ''' 入退院のＤＰＣ選択 (MEN020F070) を開く。2006 年度の様式は様式年だけがキー、
    ''' それ以外の年度は枝番 000 (親) の情報 (登録画面の親と同じキー)。
    ''' </remarks>
    Public Overrides Function Func1Proc() As Boolean
        log(clsSysMst.logLevel.DEBUG, "Func1Proc", "ＤＰＣ登録ボタン押下 Start")
        Try
            frmMEN020F070 = Nothing
            ' Model year 2006 uses the constructor without a child number, and every other year
            ' passes 0 to select the parent record.
            If strDpcModelYear = clsMENCOMMON.CONST_DPC_MODEL_YEAR_2006 Then
                frmMEN020F070 = New MEN020F070(ExeMode, PatientNo, HspHistoryNo, getDpcDate(HspRec.HSP_DT), _
                                               getDpcDate(HspRec.OUT_HSP_DT), HspRec.DEPT_CD, strDpcModelYear)
            Else
                frmMEN020F070 = New MEN020F070(ExeMode, PatientNo, HspHistoryNo, getDpcDate(HspRec.HSP_DT), _
                                               getDpcDate(HspRec.OUT_HSP_DT), HspRec.DEPT_CD, strDpcModelYear, 0)
            End If
            ' The handler's result is whatever nextForm returns for the new selection screen.
            Return nextForm(frmMEN020F070)
        Catch ex As Exception
            ' Errors are rethrown unchanged, so the caller that runs the function key reports
            ' them.
            Throw
        End Try
    End Function

    ''' <summary>
    ''' ＤＰＣ登録Ａボタン（機能２）押下処理
    ''' </summary>
    ''' <remarks>
    ''' 同一疾患による７日以内の再入院 (2014 年度) の前回の入院分: 枝番 001、期間は前回の入院日～同一疾患の前回退院日
    ''' (前回の入退院が同一疾患の前回退院日に退院していなければ開始日は空)
    ''' </remarks>
    Public Overrides Function Func2Proc() As Boolean
        log(clsSysMst.logLevel.DEBUG, "Func2Proc", "ＤＰＣ登録Ａボタン押下 Start")
        ' A Date set to Nothing holds Date.MinValue, so the start stays at that default unless the
        ' check below sets it.
        Dim dtStart As Date = Nothing
        Try
            ' AndAlso stops the check when there is no previous admission. The start is taken only
            ' when that admission ended on the same-disease last discharge date.
            If HspRecPrevious IsNot Nothing AndAlso HspRecPrevious.OUT_HSP_DT = HspRec.SAME_DISEASE_LAST_HSP_DT Then
                dtStart = HspRecPrevious.HSP_DT
            End If
            ' Child 1 runs from the chosen start to the same-disease last discharge date. For
            ' example, if the previous stay ran from the 1st to the 10th and that date is the
            ' 10th, the period is the 1st to the 10th.
            Return dspDpcChild(1, dtStart, HspRec.SAME_DISEASE_LAST_HSP_DT)
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' ＤＰＣ登録Ｂボタン（機能３）押下処理
    ''' </summary>
    ''' <remarks>同一疾患による７日以内の再入院 (2014 年度) の今回の入院分: 枝番 002、期間は入院日～退院日</remarks>
    Public Overrides Function Func3Proc() As Boolean
        log(clsSysMst.logLevel.DEBUG, "Func3Proc", "ＤＰＣ登録Ｂボタン押下 Start")
        Try
            ' Child 2 reuses the current admission's own admission and discharge dates as its
            ' period.
            Return dspDpcChild(2, HspRec.HSP_DT, HspRec.OUT_HSP_DT)
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' 枝番と期間を指定してＤＰＣ選択 (MEN020F070) を開く
    ''' </summary>
    ''' <param name="childNum">枝番</param>
    ''' <param name="dtWardSt">期間の開始日</param>
    ''' <param name="dtWardEd">期間の終了日</param>
    Private Function dspDpcChild(ByVal childNum As Integer, ByVal dtWardSt As Date, ByVal dtWardEd As Date) As Boolean
        frmMEN020F070 = Nothing
        ' Both the whole admission range and the child period are passed, each formatted by
        ' getDpcDate.
        frmMEN020F070 = New MEN020F070(ExeMode, PatientNo, HspHistoryNo, getDpcDate(HspRec.HSP_DT), _
                                       getDpcDate(HspRec.OUT_HSP_DT), HspRec.DEPT_CD, strDpcModelYear, _
                                       childNum, getDpcDate(dtWardSt), getDpcDate(dtWardEd))
        Return nextForm(frmMEN020F070)
    End Function

    ''' <summary>
    ''' ＤＰＣ選択へ渡す日付 (yyyy/MM/dd、日付の無いときは空)
    ''' </summary>
    Private Function getDpcDate(ByVal dt As Date) As String
        ' When getDateFormat returns Nothing, If substitutes an empty string, so the screen always
        ' receives a String.
        Return If(New clsMENCOMMON().getDateFormat(dt), String.Empty)
    End Function
#End Region

End Class
