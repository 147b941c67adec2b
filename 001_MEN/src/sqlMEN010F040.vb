' Holds the SQL text and parameter names used to check, lock and renumber a patient's CH rows
' within one admission history, and declares the key type for a CH row. Every statement keys on
' PATIENT_NO, HSP_HISTORY_NO and CH_NO together. The count query returns its result in a column
' aliased COUNT, matching itmCOUNT. The lock select and the update use the same table text held in
' sqlRepTblNm, so keep them identical. Running the lock and then the update in one transaction
' keeps the row held, because SQL Server releases UPDLOCK only when the transaction ends.
Option Strict Off
Option Explicit On

''' <summary>
''' Contains only constants and an empty constructor, so members are read through the type name.
''' </summary>
Public NotInheritable Class sqlMEN010F040
       '==============================================================================
       '   [_010F040_CH（登録）] SQL定義クラス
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
	''' Part of the fixed key in every statement here, including the update, where only the CH
	''' number changes.
	''' </summary>
	Public Const prmHSP_HISTORY_NO As String = "@HSP_HISTORY_NO" '                ( MEN辞書項目名 =' 入院履歴番号 ' )
	''' <summary>
	''' Bound in the count and lock queries; the update takes the _OLD and _NEW names instead.
	''' </summary>
	Public Const prmCH_NO As String = "@CH_NO" '                ( MEN辞書項目名 =' ＣＨ番号 ' )
	''' <summary>
	''' Finds the row to change in sqlUpdate; if no row matches, the update changes zero rows.
	''' </summary>
	Public Const prmCH_NO_OLD As String = "@CH_NO_OLD" '                ( MEN辞書項目名 =' ＣＨ番号 ' )
	''' <summary>
	''' New CH number written by sqlUpdate; for example, OLD 2 and NEW 1 under one patient and
	''' history 1 changes only that row's CH number.
	''' </summary>
	Public Const prmCH_NO_NEW As String = "@CH_NO_NEW" '                ( MEN辞書項目名 =' ＣＨ番号 ' )
	''' <summary>
	''' Written to LASTUPDUSER_CD in the same update.
	''' </summary>
	Public Const prmLASTUPDUSER_CD As String = "@LASTUPDUSER_CD" '                ( MEN辞書項目名 =' 最終更新者ＣＤ ' )
	''' <summary>
	''' The update stores the caller's bound date-time as it is.
	''' </summary>
	Public Const prmLASTUPD_DT As String = "@LASTUPD_DT" '                ( MEN辞書項目名 =' 最終更新日時 ' )
	'==============================================================================
	'   ＳＥＬＥＣＴ文
	'==============================================================================
	'------------------------------------------------------------------------------
	'   指定されたキーのレコード存在数取得
	'------------------------------------------------------------------------------
	Public Const sqlSelectCount As String = "SELECT " _
										  & "COUNT(A.CH_NO) AS COUNT " _
										  & "FROM " _
										  & "MTI_CH AS A " _
										  & "WHERE A.PATIENT_NO = @PATIENT_NO AND A.HSP_HISTORY_NO = @HSP_HISTORY_NO AND A.CH_NO = @CH_NO"
	''' <summary>
	''' Takes an update lock on one CH row. NOWAIT raises a lock error immediately if another
	''' session holds the row, and the query returns no row when the key is absent.
	''' </summary>
	Public Const sqlSelectForLock As String = "SELECT " _
											& "A.PATIENT_NO, A.HSP_HISTORY_NO, A.CH_NO " _
											& "FROM " _
											& "テーブル名 AS A  WITH(UPDLOCK,ROWLOCK,NOWAIT) " _
											& " WHERE A.PATIENT_NO = @PATIENT_NO AND A.HSP_HISTORY_NO = @HSP_HISTORY_NO AND A.CH_NO = @CH_NO"
       '==============================================================================
       '   INSERT文
       '==============================================================================
       '==============================================================================
       '   UPDATE文
       '==============================================================================
       '------------------------------------------------------------------------------
       '   ＣＨ番号更新
       '------------------------------------------------------------------------------
	Public Const sqlRepTblNm As String = "テーブル名"
	''' <summary>
	''' Changes CH_NO only; PATIENT_NO and HSP_HISTORY_NO stay as they are and limit the update to
	''' one admission history.
	''' </summary>
	Public Const sqlUpdate As String = "UPDATE テーブル名 " _
									 & " SET CH_NO=@CH_NO_NEW " _
									 & ",LASTUPDUSER_CD=@LASTUPDUSER_CD " _
									 & ",LASTUPD_DT=@LASTUPD_DT " _
									 & "WHERE PATIENT_NO = @PATIENT_NO AND HSP_HISTORY_NO = @HSP_HISTORY_NO AND CH_NO = @CH_NO_OLD"
       '==============================================================================
       '   DELETE文
       '==============================================================================
       '==============================================================================
       '   SELECT文(共通関数：自動採番)
       '==============================================================================
#Region "初期化処理"
       '	New: CLASS生成
       '	Function: 初期化処理
       '   Useby: datMEN010F040
       '//860 2013/3/8 追加-->
       <System.Diagnostics.DebuggerNonUserCodeAttribute()>
       Public Sub New()
           '   Nothing
       End Sub
	'//860 2013/3/8 追加<--
#End Region

End Class

   '//860 2013/3/8 追加-->
Public NotInheritable Class datMEN010F040_KeyRec
	''' <summary>
	''' Holds the key of one CH row, the same three columns that sqlSelectForLock returns.
	''' </summary>
	Public PATIENT_NO As String = Nothing
	''' <summary>
	''' Assigning Nothing to an Integer yields 0, so an unfilled record has history number 0.
	''' </summary>
	Public HSP_HISTORY_NO As Integer = Nothing
	''' <summary>
	''' Defaults to 0 in the same way when it is not set.
	''' </summary>
	Public CH_NO As Integer = Nothing
End Class
   '//860 2013/3/8 追加<--
