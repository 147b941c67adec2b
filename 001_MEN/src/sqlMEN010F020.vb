' Holds the SQL text and parameter names used to check, lock and renumber a patient's admission
' history rows, and to read them for auto-numbering. It also declares a key type for one history
' row. Callers bind values to the @-prefixed names declared here. The count query returns its
' result in a column aliased COUNT, matching itmCOUNT, and yields 0 when no row matches. The lock
' and update statements name their table by the same text held in sqlRepTblNm, so keep that
' constant and those statements identical. The auto-numbering read puts discharged rows
' (OUT_DT_FLG 0) before open ones and sorts each group by admission date: rows 1 (later admission,
' discharged), 2 (no discharge) and 3 (earlier admission, discharged) come back in the order 3, 1,
' 2.
Option Strict Off
Option Explicit On

''' <summary>
''' Contains only constants and an empty constructor, so there is no instance state and every member
''' can be read through the type name.
''' </summary>
Public NotInheritable Class sqlMEN010F020
       '==============================================================================
       '   [_010F020_入院履歴（登録）] SQL定義クラス
       '　　Function名 “ｘｘｘ＿ｙｙｙｙｙ”　/* ’ｘｘｘ‘＝関数処理概要
       '　　　　　　　　　　　　　　　　　 ‘yyyyy'=操作対象Table名
       '　　Sub名   “ｘｘｘ”　        　　/* 'ｘｘｘ'=関数処理概要
       '==============================================================================
       '
       '   非構造化項目
       '------------------------------------------------------------------------------
	Public Const itmCOUNT As String = "COUNT"
       '------------------------------------------------------------------------------
       '	パラメータ　定義   
       '------------------------------------------------------------------------------
	Public Const prmPATIENT_NO As String = "@PATIENT_NO" '                ( MEN辞書項目名 =' 患者番号 ' )
	''' <summary>
	''' Bound in the count query and the individual lock query; the renumbering update does not use
	''' it and takes the _OLD and _NEW names instead.
	''' </summary>
	Public Const prmHSP_HISTORY_NO As String = "@HSP_HISTORY_NO" '                ( MEN辞書項目名 =' 入院履歴番号 ' )
	''' <summary>
	''' Selects the row to renumber in the WHERE clause of sqlUpdate; if the patient has no row with
	''' this number, the update changes zero rows.
	''' </summary>
	Public Const prmHSP_HISTORY_NO_OLD As String = "@HSP_HISTORY_NO_OLD" '                ( MEN辞書項目名 =' 入院履歴番号 ' )
	''' <summary>
	''' Value written into HSP_HISTORY_NO by sqlUpdate; for example, OLD 3 and NEW 1 changes that
	''' patient's history 3 to history 1.
	''' </summary>
	Public Const prmHSP_HISTORY_NO_NEW As String = "@HSP_HISTORY_NO_NEW" '                ( MEN辞書項目名 =' 入院履歴番号 ' )
	''' <summary>
	''' Written to LASTUPDUSER_CD by sqlUpdate, in the same statement that changes the number.
	''' </summary>
	Public Const prmLASTUPDUSER_CD As String = "@LASTUPDUSER_CD" '                ( MEN辞書項目名 =' 最終更新者ＣＤ ' )
	''' <summary>
	''' The update stores whatever date-time the caller binds here and does not take the time from
	''' the server.
	''' </summary>
	Public Const prmLASTUPD_DT As String = "@LASTUPD_DT" '                ( MEN辞書項目名 =' 最終更新日時 ' )
	'==============================================================================
	'   ＳＥＬＥＣＴ文
	'==============================================================================
	'------------------------------------------------------------------------------
	'   指定されたキーのレコード存在数取得
	'------------------------------------------------------------------------------
	Public Const sqlSelectCount As String = "SELECT " _
										  & "COUNT(A.HSP_HISTORY_NO) AS COUNT " _
										  & "FROM " _
										  & "MTI_HSP AS A " _
										  & "WHERE A.PATIENT_NO = @PATIENT_NO AND A.HSP_HISTORY_NO = @HSP_HISTORY_NO"
	''' <summary>
	''' Takes update locks on all of one patient's history rows and returns their keys ordered by
	''' history number. NOWAIT makes the statement fail at once with a lock error if another session
	''' holds any row, rather than waiting. SQL Server holds UPDLOCK until the transaction ends, so
	''' run the update in the same transaction.
	''' </summary>
	Public Const sqlSelectForLockAll As String = "SELECT " _
											   & "A.PATIENT_NO, A.HSP_HISTORY_NO " _
											   & "FROM " _
											   & "テーブル名 AS A  WITH(UPDLOCK,ROWLOCK,NOWAIT) " _
											   & " WHERE A.PATIENT_NO = @PATIENT_NO " _
											   & "ORDER BY A.PATIENT_NO, A.HSP_HISTORY_NO"
	''' <summary>
	''' Applies the same lock to a single history row. When the key does not exist it returns no
	''' row, which is a different outcome from the error raised by a lock conflict.
	''' </summary>
	Public Const sqlSelectForLockIndividual As String = "SELECT " _
													  & "A.PATIENT_NO, A.HSP_HISTORY_NO " _
													  & "FROM " _
													  & "テーブル名 AS A  WITH(UPDLOCK,ROWLOCK,NOWAIT) " _
													  & " WHERE A.PATIENT_NO = @PATIENT_NO AND A.HSP_HISTORY_NO = @HSP_HISTORY_NO"
       '==============================================================================
       '   INSERT文
       '==============================================================================
       '==============================================================================
       '   UPDATE文
       '==============================================================================
       '------------------------------------------------------------------------------
       '   入院履歴番号更新
       '------------------------------------------------------------------------------
	Public Const sqlRepTblNm As String = "テーブル名"
	''' <summary>
	''' Also matches on PATIENT_NO, so a row with the same history number under another patient is
	''' left unchanged.
	''' </summary>
	Public Const sqlUpdate As String = "UPDATE テーブル名 " _
									 & " SET HSP_HISTORY_NO=@HSP_HISTORY_NO_NEW " _
									 & ",LASTUPDUSER_CD=@LASTUPDUSER_CD " _
									 & ",LASTUPD_DT=@LASTUPD_DT " _
									 & "WHERE PATIENT_NO = @PATIENT_NO AND HSP_HISTORY_NO = @HSP_HISTORY_NO_OLD"
       '==============================================================================
       '   DELETE文
       '==============================================================================
       '==============================================================================
       '   SELECT文(共通関数：自動採番)
       '==============================================================================
       '------------------------------------------------------------------------------
       '　入院履歴管理テーブル読込（レコードLock）
       '------------------------------------------------------------------------------
	Public Const sqlSelectForAutoNumber As String = "SELECT " _
												  & "B.PATIENT_NO,B.HSP_HISTORY_NO " _
												  & "FROM ( " _
												  & "SELECT " _
												  & " A.PATIENT_NO,A.HSP_HISTORY_NO " _
												  & ",CASE WHEN A.OUT_HSP_DT IS NULL " _
												  & " THEN 1 " _
												  & " ELSE 0 " _
												  & " END AS OUT_DT_FLG " _
												  & ",A.HSP_DT,A.OUT_HSP_DT " _
												  & "FROM MTI_HSP A " _
												  & " WHERE A.PATIENT_NO = @PATIENT_NO " _
												  & ") B " _
												  & " ORDER BY B.PATIENT_NO,B.OUT_DT_FLG,B.HSP_DT,B.OUT_HSP_DT,B.HSP_HISTORY_NO "
#Region "初期化処理"
       '	New: CLASS生成
       '	Function: 初期化処理
       '   Useby: datMEN010F020
       '//860 2013/3/8 追加-->
       <System.Diagnostics.DebuggerNonUserCodeAttribute()>
       Public Sub New()
           '   Nothing
       End Sub
	'//860 2013/3/8 追加<--
#End Region

End Class
   '//860 2013/3/8 追加-->
Public NotInheritable Class datMEN010F020_KeyRec
	''' <summary>
	''' Holds the key of one history row, the same columns that the lock queries return; left unset,
	''' the patient number is Nothing.
	''' </summary>
	Public PATIENT_NO As String = Nothing
	''' <summary>
	''' Assigning Nothing to an Integer yields 0, so an unfilled record carries history number 0.
	''' </summary>
	Public HSP_HISTORY_NO As Integer = Nothing
End Class
   '//860 2013/3/8 追加<--
