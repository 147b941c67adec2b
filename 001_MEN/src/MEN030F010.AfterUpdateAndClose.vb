' Refreshes the form's cached data after a save and releases the form's resources when it closes,
' as two overrides of MEN000F040 members. AfterUpdProc reads the flgUpd* flags, which are set
' elsewhere in the class, and reloads only the records and tables those flags mark. All of those
' reloads share one database object, which is disposed before the basic-info fetch, the grid
' rebinding and the flag reset. ClosedProc does nothing on cancel; otherwise it disposes the owned
' tables, helpers and child forms, then clears every reference in a Finally block.
Option Explicit On
Imports XCM.clsCommon
Imports XCM.clsDataConvert
Imports XCM.INF_Enum

Partial Public Class MEN030F010
    Inherits MEN000F040

#Region " 宣言部 "

    ' ""Display"" 用 Data Table

    ' ""Input"" 用 Data Table

    ' ""Other"" 用 Data Table

#Region " MTI_CH_PLUS 用ワーキング変数 "

    ' 前回の値
    ' 別プロパティを通して、1つ前のレコード（≒カレントレコードの前のレコード）
    ' が格納されるプロパティ。
    ' 別プロパティを通して、１つ後のレコードが格納される
    ' プロパティ。

    ' 最終転棟レコード

    ' 同一人・病名・入院日での入院レコード

    ' 同一人・病名・入院日での転棟レコード

#End Region

#Region " MenuClick 処理用のフォーム "

#End Region

#Region " 他部からセッットされる値 "

#End Region

#Region " フラグ変数 "

#End Region

#End Region

#Region " オーバーライド関数 "

    '===================================================================================================
    '   更新後処理の実行
    '===================================================================================================
    'Arguments:
    '   なし
    'Returns:
    '   更新後処理の成否フラグ（Boolean）
    '===================================================================================================
    Public Overrides Function AfterUpdProc() As Boolean
        Dim clsMTI_CH As XSP.clsMTI_CH
        Dim clsMTI_DEATH As XSP.clsMTI_DEATH
        Dim clsMTI_OTHER_DEPT As XSP.clsMTI_OTHER_DEPT
        Dim clsMTI_MED_COST As XSP.clsMTI_MED_COST
        Dim clsMTI_WARD As XSP.clsMTI_WARD
        Dim clsMTI_HSP As XSP.clsMTI_HSP
        Dim clsMTI_DOCTOR As XSP.clsMTI_DOCTOR
        Dim clsXTI_BASICINFO As XCM.clsXTI_BASICINFO
        Dim objDB As XCM.clsDB

        log(XCM.clsSysMst.logLevel.INFO, "AfterUpdProc", "更新後処理 Start")

        Try
            ' One database object serves every reload below. The inner Finally disposes it even
            ' when a loader throws, and the exception then reaches the outer Catch.
            objDB = New XCM.clsDB(XCM.clsSysMst.ctlConfigData, False)
            Try
                ''----------
                '' 対象情報の更新
                ''----------
                ' 死亡情報のレコードを更新
                If (flgUpdDeathRec) Then
                    ' Each helper is created only inside its flag's branch and disposed in its own
                    ' Finally. A failing query therefore still releases the helper before the
                    ' error moves outward.
                    clsMTI_DEATH = New XSP.clsMTI_DEATH()
                    Try
                        Me.DeathRec = clsMTI_DEATH.getDeathPlusOneRec(objDB, Me.PatientNo)
                    Finally
                        If Not (clsMTI_DEATH Is Nothing) Then
                            clsMTI_DEATH.Dispose()
                        End If
                    End Try
                End If

                ' 他科患者に関する情報のレコードを更新
                If (flgUpdOtherDeptRec) Then
                    clsMTI_OTHER_DEPT = New XSP.clsMTI_OTHER_DEPT()
                    Try
                        ' The other-department record is keyed by patient number, hospitalisation
                        ' history number and ChNo. The medical-cost, doctor and ward loads below
                        ' use the same three keys.
                        OtherDeptRec = clsMTI_OTHER_DEPT.getOtherDeptOneRec(objDB, Me.PatientNo, Me.HspHistoryNo, Me.ChNo)
                    Finally
                        If Not (clsMTI_OTHER_DEPT Is Nothing) Then
                            clsMTI_OTHER_DEPT.Dispose()
                        End If
                    End Try
                End If

                ' 診療行為明細のレコードを更新
                If (flgUpdMedCostRec) Then
                    clsMTI_MED_COST = New XSP.clsMTI_MED_COST()
                    Try
                        MedCostRec = clsMTI_MED_COST.getMedCostOneRec(objDB, Me.PatientNo, Me.HspHistoryNo, Me.ChNo)
                    Finally
                        If Not (clsMTI_MED_COST Is Nothing) Then
                            clsMTI_MED_COST.Dispose()
                        End If
                    End Try
                End If

                ' 診療行為内訳一覧をクリア
                If (flgUpdMedCostDetails) Then
                    ' No query runs for the cost details here. The cached value is only set to
                    ' Nothing, so any later reader of MedCostDetails finds no list until something
                    ' assigns a new one.
                    MedCostDetails = Nothing
                End If

                ' 診察医を更新
                If (flgUpdDoctor) Then
                    clsMTI_DOCTOR = New XSP.clsMTI_DOCTOR()
                    Try
                        ' The new doctor table is only stored at this point. It is bound to its
                        ' grid after the connection closes, and only when flgUpdDoctor is still
                        ' set at that point.
                        dtDoctor = clsMTI_DOCTOR.getDoctorPlusChDa(objDB, Me.PatientNo, Me.HspHistoryNo, Me.ChNo)
                    Finally
                        If Not (clsMTI_DOCTOR Is Nothing) Then
                            clsMTI_DOCTOR.Dispose()
                        End If
                    End Try
                End If

                ' 病棟を更新
                If (flgUpdWard) Then
                    clsMTI_WARD = New XSP.clsMTI_WARD()
                    Try
                        dtWard = clsMTI_WARD.getWardPlusChDa(objDB, Me.PatientNo, Me.HspHistoryNo, Me.ChNo)
                    Finally
                        If Not (clsMTI_WARD Is Nothing) Then
                            clsMTI_WARD.Dispose()
                        End If
                    End Try
                End If

                ' 入院レコードを更新
                If (flgUpdChRec) Then
                    clsMTI_CH = New XSP.clsMTI_CH()
                    Try
                        ' ChRec is reloaded before HspRec, and both are assigned before getChInfo
                        ' runs. That work happens inside the try block, while objDB is still open.
                        Me.ChRec = clsMTI_CH.getChPlusOneRec(objDB, Me.PatientNo, Me.HspHistoryNo, Me.ChNo)
                    Finally
                        If Not (clsMTI_CH Is Nothing) Then
                            clsMTI_CH.Dispose()
                        End If
                    End Try

                    clsMTI_HSP = New XSP.clsMTI_HSP()
                    Try
                        ' The hospitalisation record uses only patient number and history number,
                        ' not ChNo.
                        Me.HspRec = clsMTI_HSP.getHspPlusOneRec(objDB, Me.PatientNo, Me.HspHistoryNo)
                    Finally
                        If Not (clsMTI_HSP Is Nothing) Then
                            clsMTI_HSP.Dispose()
                        End If
                    End Try

                    'レコード更新後の各種情報の更新
                    getChInfo(objDB)

                    ' 入院レコードが存在しないときは、入院レコードを新規作成する
                    If (Me.ChRec Is Nothing) Then
                        ' If getChPlusOneRec left ChRec as Nothing, setNewChRec creates the record
                        ' through the same connection. This runs only after getChInfo has already
                        ' run with the empty ChRec.
                        setNewChRec(objDB)
                    End If
                End If

            Finally
                ' After this Finally runs, objDB is disposed, so the later steps must not use it.
                ' The basic-info call below takes no connection argument.
                If Not (objDB Is Nothing) Then
                    objDB.Dispose()
                End If
            End Try

            '基本情報を取得
            If flgUpdChRec Then
                ' Basic patient info is refetched only when the admission record was reloaded,
                ' because it depends on the same flgUpdChRec flag.
                clsXTI_BASICINFO = New XCM.clsXTI_BASICINFO
                Try
                    Me.BasicInfoRec = clsXTI_BASICINFO.getPatientPlusOneRec(Me.PatientNo)
                Finally
                    If Not (clsXTI_BASICINFO Is Nothing) Then
                        clsXTI_BASICINFO.Dispose()
                    End If
                End Try
            End If
            ''----------
            '' 表示情報の更新
            ''----------
            '医師
            If flgUpdDoctor Then mlr125MEN030F010.DataSource = dtDoctor
            '病棟
            If flgUpdWard Then mlr126MEN030F010.DataSource = dtWard

            ' The flags are cleared only after every step above has succeeded. If any reload
            ' throws, control jumps to the Catch with the flags still True, so the next call
            ' repeats the same reloads. flgUpdRegStatus is reset here even though this method
            ' never reads it.
            Me.flgUpdChRec = False
            Me.flgUpdDeathRec = False
            Me.flgUpdDoctor = False
            Me.flgUpdWard = False
            Me.flgUpdOtherDeptRec = False
            Me.flgUpdMedCostRec = False
            Me.flgUpdMedCostDetails = False
            Me.flgUpdRegStatus = False


            ' The method never returns False. Success returns True, and any failure leaves through
            ' the rethrow below.
            Return True
        Catch ex As Exception
            ' A bare Throw rethrows the exception with its original stack trace, so the caller
            ' decides how to report it.
            Throw
        End Try

    End Function

    '===================================================================================================
    '   画面破棄後の処理
    '===================================================================================================
    'Arguments:
    '   ByVal bCancel - [in] Boolean  : キャンセルボタンのクリックフラグ
    'Returns:
    '   なし
    '===================================================================================================
    Public Overrides Sub ClosedProc(ByVal bCancel As Boolean)

        ' A cancelled close returns at once. No object is disposed, no reference is cleared, and
        ' MyBase.ClosedProc is not called.
        If bCancel Then
            Exit Sub
        End If

        Try
            ' エラーチェック用オブジェクトを解放
            If Not (cliMENCheck Is Nothing) Then
                ' Each Dispose is guarded by a null check, because any of these objects may never
                ' have been created during the form's life.
                cliMENCheck.Dispose()
            End If

            ' """Display"" Data Table @ 指定時 の解放
            If Not (dtDoctor Is Nothing) Then
                ' The display tables here are the same dtDoctor and dtWard that AfterUpdProc
                ' replaced and bound to the grids.
                dtDoctor.Dispose()
            End If
            If Not (dtWard Is Nothing) Then
                dtWard.Dispose()
            End If

            ' """Input"" Data Table @ 指定時 の解放
            If Not (dtDisease Is Nothing) Then
                dtDisease.Dispose()
            End If
            If Not (dtOpe Is Nothing) Then
                dtOpe.Dispose()
            End If
            If Not (dtChTheOthers Is Nothing) Then
                dtChTheOthers.Dispose()
            End If

            ' """Other"" Data Table @ 参照時 の解放
            If Not (dtChSameHsp Is Nothing) Then
                dtChSameHsp.Dispose()
            End If

            ' 他部からセッットされる値の解放
            If Not _sl_med_cost_details Is Nothing Then
                ' The two lists are emptied with Clear rather than disposed. The Finally block
                ' then sets their references to Nothing.
                _sl_med_cost_details.Clear()
            End If
            If Not _sl_lenditem_patient Is Nothing Then
                _sl_lenditem_patient.Clear()
            End If

            ' MenuClick 処理用のフォーム @ 指定時 の解放
            If (Not (frmMEN020F030 Is Nothing)) Then
                ' The child forms are created on demand, so each is disposed only if it exists. If
                ' one Dispose throws, the forms after it are skipped and handling moves to the
                ' Catch.
                frmMEN020F030.Dispose()
            End If
            If (Not (frmMEN030F020 Is Nothing)) Then
                frmMEN030F020.Dispose()
            End If
            If (Not (frmMEN030F030 Is Nothing)) Then
                frmMEN030F030.Dispose()
            End If
            If (Not (frmMEN030F040 Is Nothing)) Then
                frmMEN030F040.Dispose()
            End If
            If (Not (frmMEN030F050 Is Nothing)) Then
                frmMEN030F050.Dispose()
            End If
            If (Not (frmMEN030F060 Is Nothing)) Then
                frmMEN030F060.Dispose()
            End If
            If (Not (frmMEN040F010 Is Nothing)) Then
                frmMEN040F010.Dispose()
            End If
            If (Not (frmMEN050F010 Is Nothing)) Then
                frmMEN050F010.Dispose()
            End If
            If (Not (frmMEN060F010 Is Nothing)) Then
                frmMEN060F010.Dispose()
            End If
            If (Not (frmMEN070F010 Is Nothing)) Then
                frmMEN070F010.Dispose()
            End If
            If (Not (frmMEN080F010 Is Nothing)) Then
                frmMEN080F010.Dispose()
            End If
            If (Not (frmMEN090F010 Is Nothing)) Then
                frmMEN090F010.Dispose()
            End If
            If (Not (frmMEN100F010 Is Nothing)) Then
                frmMEN100F010.Dispose()
            End If
            If (Not (frmMEN110F010 Is Nothing)) Then
                frmMEN110F010.Dispose()
            End If
            If (Not (frmMEN120F010 Is Nothing)) Then
                frmMEN120F010.Dispose()
            End If
            If (Not (frmXSP090F010 Is Nothing)) Then
                frmXSP090F010.Dispose()
            End If
            If (Not (frmXSP100F010 Is Nothing)) Then
                frmXSP100F010.Dispose()
            End If
            If (Not (frmXMS130F010 Is Nothing)) Then
                frmXMS130F010.Dispose()
            End If


            ' 親への通知
            MyBase.ClosedProc(bCancel)
        Catch ex As Exception
            ' An error in any disposal skips all remaining disposals and the parent notification.
            ' ErrorProc then handles the exception, so it is not rethrown from here.
            ErrorProc(ex, True)
        Finally
            '（変数等への「Nothing」の代入）
            cliMENCheck = Nothing
            ' This Finally runs after either success or error, so every reference is dropped
            ' regardless. cliCombo is only set to Nothing; it is never disposed in this method.
            cliCombo = Nothing
            dtDoctor = Nothing
            dtWard = Nothing
            dtDisease = Nothing
            dtOpe = Nothing
            dtChTheOthers = Nothing
            dtChSameHsp = Nothing
            ' The _ChRec_* working records, the other-department and medical-cost records, and the
            ' two lists hold no resources that are disposed here, so their references are simply
            ' released.
            _ChRec_Old = Nothing
            _ChRec_Previous = Nothing
            _ChRec_Next = Nothing
            _ChRec_LastOutHsp = Nothing
            _ChRec_Hsp = Nothing
            _ChRec_OutHsp = Nothing
            _other_dept = Nothing
            _med_cost = Nothing
            _sl_med_cost_details = Nothing
            _sl_lenditem_patient = Nothing
            ' The child-form references are cleared even when an exception stopped their Dispose
            ' calls above.
            frmMEN020F030 = Nothing
            frmMEN030F020 = Nothing
            frmMEN030F030 = Nothing
            frmMEN030F040 = Nothing
            frmMEN030F050 = Nothing
            frmMEN030F060 = Nothing
            frmMEN040F010 = Nothing
            frmMEN050F010 = Nothing
            frmMEN060F010 = Nothing
            frmMEN070F010 = Nothing
            frmMEN080F010 = Nothing
            frmMEN090F010 = Nothing
            frmMEN100F010 = Nothing
            frmMEN110F010 = Nothing
            frmMEN120F010 = Nothing
            frmXSP090F010 = Nothing
            frmXSP100F010 = Nothing
            frmXMS130F010 = Nothing

        End Try

    End Sub

#End Region

End Class
