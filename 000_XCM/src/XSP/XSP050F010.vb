Imports System.Reflection.MethodBase

Namespace XSP

    ''' <summary>
    ''' （説明）職員検索
    ''' </summary>
    ''' <remarks>職員マスタ(XTM_STAFF)を氏名・カナで検索し、選ばれた職員を StaffCd/StaffNm に残して OK で閉じる。</remarks>
    Partial Public Class XSP050F010
        Inherits XCM.frmBase

#Region "定数"
        ''' <summary>職員区分: 医師</summary>
        Public Const CST_STAFFDIV_DOCTOR As String = "01"
#End Region

#Region "メンバー変数"
        Private _doctorFlg As Boolean
        ''' <summary>選ばれた職員コード</summary>
        Public Property StaffCd As String
        ''' <summary>選ばれた職員名</summary>
        Public Property StaffNm As String
#End Region

#Region "コンストラクタ"
        ''' <param name="pDoctorFlg">True: 医師に絞る</param>
        ''' <param name="pStaffDeptNm">所属名 (見出しに表示)</param>
        Public Sub New(ByVal pDoctorFlg As Boolean, ByVal pStaffDeptNm As String)
            ' この呼び出しは、Windows フォーム デザイナで必要です。
            InitializeComponent()

            _doctorFlg = pDoctorFlg
            ' The department name is only shown in the heading. It plays no part in the search
            ' conditions.
            lbl004XSP050F010.Text = pStaffDeptNm
        End Sub
#End Region

#Region "画面処理"
        Private Sub XSP050F010_Load(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load
            ' Returns before any database access when the form is hosted by the designer.
            If Me.DesignMode Then Exit Sub
            Try
                ' The list is filled as soon as the dialog opens. With the keyword box empty the
                ' pattern is %%, which matches every displayed staff member whose name or kana
                ' name is not null.
                search()
            Catch ex As Exception
                ErrorProc(ex, True)
            End Try
        End Sub

        ''' <summary>検索ボタン</summary>
        Private Sub btn006XSP050F010_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btn006XSP050F010.Click
            Try
                search()
            Catch ex As Exception
                ErrorProc(ex, True)
            End Try
        End Sub

        ''' <summary>選択ボタン・一覧のダブルクリック</summary>
        Private Sub btn002XSP050F010_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btn002XSP050F010.Click, dgv007XSP050F010.CellDoubleClick
            ' With no current row, for example after a search with no hits, the dialog stays open
            ' and StaffCd and StaffNm are not set.
            If dgv007XSP050F010.CurrentRow Is Nothing Then Return
            ' Cells 0 and 1 are STAFF_CD and STAFF_NM only because the grid columns follow the
            ' order of the SELECT in search.
            StaffCd = CStr(dgv007XSP050F010.CurrentRow.Cells(0).Value)
            StaffNm = CStr(dgv007XSP050F010.CurrentRow.Cells(1).Value)
            ' On a form shown with ShowDialog, setting DialogResult closes it and hands OK back to
            ' the caller.
            Me.DialogResult = DialogResult.OK
        End Sub

        ''' <summary>閉じるボタン</summary>
        Private Sub btn003XSP050F010_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btn003XSP050F010.Click
            ' Cancel closes the dialog without setting StaffCd or StaffNm.
            Me.DialogResult = DialogResult.Cancel
        End Sub

        Public Overrides Function F7KeyProc() As Boolean
            ' F7 goes through the select button, so the no-current-row check applies to the key as
            ' well.
            btn002XSP050F010.PerformClick()
            Return True
        End Function

        Public Overrides Function F12KeyProc() As Boolean
            btn003XSP050F010.PerformClick()
            Return True
        End Function

        ''' <summary>表示する職員を検索する (非表示フラグの職員は除く)</summary>
        Private Sub search()
            log(XCM.clsSysMst.logLevel.Debug, GetCurrentMethod.Name, "職員検索 Start")
            Using db As New XCM.clsDB(XCM.clsSysMst.ctlConfigData, False)
                ' The keyword is trimmed and wrapped in %, so it can match anywhere in either name
                ' column. For example, "  tan " becomes %tan% and finds both Tanaka and Sutanto.
                dgv007XSP050F010.DataSource = clsCom.getTable(db, _
                    "SELECT A.STAFF_CD, A.STAFF_NM, A.STAFF_KNM, B.STAFFDIV_RNM FROM XTM_STAFF AS A" &
                    " LEFT JOIN XTM_STAFFDIV AS B ON A.STAFFDIV_CD = B.STAFFDIV_CD" &
                    " WHERE (A.NONDSP_FLG IS NULL OR A.NONDSP_FLG = 0)" &
                    " AND (@DOCTOR_ONLY = 0 OR A.STAFFDIV_CD = @STAFFDIV_DOCTOR)" &
                    " AND (A.STAFF_NM LIKE @KEYWORD OR A.STAFF_KNM LIKE @KEYWORD)" &
                    " ORDER BY A.DSPORDER, A.STAFF_CD", _
                    "@DOCTOR_ONLY", If(_doctorFlg, 1, 0), "@STAFFDIV_DOCTOR", CST_STAFFDIV_DOCTOR, _
                    "@KEYWORD", "%" & txt005XSP050F010.Text.Trim() & "%")
            End Using
            '一覧の見出し (列は SELECT の順)
            Dim heads() As String = {"コード", "氏名", "カナ氏名", "職種"}
            ' Headers are set by position after binding, so the four titles must stay in the same
            ' order as the four selected columns.
            For i As Integer = 0 To heads.Length - 1
                dgv007XSP050F010.Columns(i).HeaderText = heads(i)
            Next
        End Sub
#End Region

    End Class

End Namespace
