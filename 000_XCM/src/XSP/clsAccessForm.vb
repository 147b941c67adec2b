Imports System.IO

Namespace XSP

    ''' <summary>
    ''' （説明）Access で作られた他システムの画面の起動
    ''' </summary>
    Public Class clsAccessForm

#Region "定数"
        ''' <summary>Access の ProgId</summary>
        Private Const CST_ACCESS_PROGID As String = "Access.Application"
        ''' <summary>地域がん登録(V1) のプログラム (設定 BtgDir のフォルダ)</summary>
        Private Const CST_GAN_V1_PG As String = "BTGTOUROK.MDE"
        ''' <summary>地域がん登録(V1) の登録画面</summary>
        Private Const CST_GAN_V1_FORM As String = "F_TOUROKU"
        ''' <summary>OpenForm: 通常表示</summary>
        Private Const acNormal As Integer = 0
        ''' <summary>OpenForm: ダイアログ (閉じられるまで戻らない)</summary>
        Private Const acDialog As Integer = 3
#End Region

        ''' <summary>
        ''' 地域がん登録(V1) の登録画面を開き、閉じられるまで待つ
        ''' </summary>
        ''' <param name="pFrm">呼出元画面</param>
        ''' <param name="pUserId">利用者ID</param>
        ''' <param name="pUserName">利用者名</param>
        ''' <param name="pPatientNo">患者番号</param>
        ''' <param name="pHspHistoryNo">入退院歴番号</param>
        ''' <param name="pChNo">科歴番号</param>
        ''' <param name="pMode">起動モード (登録画面へ渡す)</param>
        Public Sub OpenGanV1OpenForm(ByVal pFrm As Form, ByVal pUserId As String, ByVal pUserName As String,
                                     ByVal pPatientNo As String, ByVal pHspHistoryNo As Integer, ByVal pChNo As Integer, ByVal pMode As Integer)
            Dim app As Object = Nothing
            Try
                CType(pFrm, XCM.frmBase).log(XCM.clsSysMst.logLevel.Debug, "OpenGanV1OpenForm", "地域がん登録 起動 " & pPatientNo)
                app = CreateObject(CST_ACCESS_PROGID)
                app.Visible = True
                app.OpenCurrentDatabase(Path.Combine(XCM.clsSysMst.ctlConfigData.BtgDir, CST_GAN_V1_PG))
                '登録画面へは OpenArgs で 利用者ID;利用者名;患者番号;入退院歴番号;科歴番号;起動モード を渡す
                '(登録画面はここに無いので、並びと区切りは引数の順から決めたもの)
                app.DoCmd.OpenForm(CST_GAN_V1_FORM, acNormal, Nothing, Nothing, -1, acDialog,
                                   String.Join(";", New String() {pUserId, pUserName, pPatientNo, pHspHistoryNo.ToString, pChNo.ToString, pMode.ToString}))
                app.CloseCurrentDatabase()
                app.Quit()
            Finally
                app = Nothing
            End Try
        End Sub

    End Class

End Namespace
