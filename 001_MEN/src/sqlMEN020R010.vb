''' <summary>
''' Holds the column names, parameter names and SQL for the MTW_MED_COST_DETAILS work table. The
''' insert writes all 56 columns: six key columns, MED_COST01 to MED_COST45, then five trailing
''' columns. The delete removes every row for one HOST_NM, so rows stored under another host name
''' are left untouched.
''' </summary>
Public NotInheritable Class sqlMEN020R010

    '抽出項目
    Public Const itmHOST_NM As String = "HOST_NM"
    ''' <summary>
    ''' Each itm constant is exactly its column name, so it can be used to read the same-named field
    ''' from a result row or data table. Renaming a column means changing the constant and the
    ''' insert together.
    ''' </summary>
    Public Const itmPATIENT_NO As String = "PATIENT_NO"
    ''' <summary>
    ''' MED_COST_DATE is the third column. The insert pairs columns and placeholders by position,
    ''' not by name: the k-th placeholder in VALUES fills the k-th column in the column list. A
    ''' column added or moved here must go at the same position in both lists of
    ''' sqlIns_MTW_MED_COST_DETAILS, or values land in the wrong columns.
    ''' </summary>
    Public Const itmMED_COST_DATE As String = "MED_COST_DATE"
    Public Const itmSERIAL_NO As String = "SERIAL_NO"
    Public Const itmDEPT_CD As String = "DEPT_CD"
    ''' <summary>
    ''' MNG_NO closes the six-column key block, so the cost block starts at column seven. In general
    ''' MED_COSTnn sits at position nn plus 6: MED_COST01 is 7th and MED_COST45 is 51st.
    ''' OTHER_DEPT_INFO through LASTUPD_DT then fill positions 52 to 56.
    ''' </summary>
    Public Const itmMNG_NO As String = "MNG_NO"
    ''' <summary>
    ''' The 45 cost columns use two-digit, zero-padded numbers. A name built from an index must keep
    ''' the padding: index 7 gives MED_COST07, while MED_COST7 matches no column.
    ''' </summary>
    Public Const itmMED_COST01 As String = "MED_COST01"
    Public Const itmMED_COST02 As String = "MED_COST02"
    Public Const itmMED_COST03 As String = "MED_COST03"
    Public Const itmMED_COST04 As String = "MED_COST04"
    Public Const itmMED_COST05 As String = "MED_COST05"
    Public Const itmMED_COST06 As String = "MED_COST06"
    Public Const itmMED_COST07 As String = "MED_COST07"
    Public Const itmMED_COST08 As String = "MED_COST08"
    ''' <summary>
    ''' The zero padding also keeps an ordinal string sort of these names in numeric order.
    ''' "MED_COST09" sorts before "MED_COST10", while unpadded names would put MED_COST10 before
    ''' MED_COST9.
    ''' </summary>
    Public Const itmMED_COST09 As String = "MED_COST09"
    Public Const itmMED_COST10 As String = "MED_COST10"
    Public Const itmMED_COST11 As String = "MED_COST11"
    Public Const itmMED_COST12 As String = "MED_COST12"
    Public Const itmMED_COST13 As String = "MED_COST13"
    Public Const itmMED_COST14 As String = "MED_COST14"
    Public Const itmMED_COST15 As String = "MED_COST15"
    Public Const itmMED_COST16 As String = "MED_COST16"
    Public Const itmMED_COST17 As String = "MED_COST17"
    Public Const itmMED_COST18 As String = "MED_COST18"
    Public Const itmMED_COST19 As String = "MED_COST19"
    ''' <summary>
    ''' In .NET, "MED_COST" &amp; i.ToString("00") produces these names for i from 1 to 45. For
    ''' example, i = 20 gives MED_COST20, and the same pattern with a leading @ gives the matching
    ''' parameter name.
    ''' </summary>
    Public Const itmMED_COST20 As String = "MED_COST20"
    Public Const itmMED_COST21 As String = "MED_COST21"
    Public Const itmMED_COST22 As String = "MED_COST22"
    Public Const itmMED_COST23 As String = "MED_COST23"
    Public Const itmMED_COST24 As String = "MED_COST24"
    Public Const itmMED_COST25 As String = "MED_COST25"
    Public Const itmMED_COST26 As String = "MED_COST26"
    Public Const itmMED_COST27 As String = "MED_COST27"
    Public Const itmMED_COST28 As String = "MED_COST28"
    Public Const itmMED_COST29 As String = "MED_COST29"
    Public Const itmMED_COST30 As String = "MED_COST30"
    Public Const itmMED_COST31 As String = "MED_COST31"
    Public Const itmMED_COST32 As String = "MED_COST32"
    Public Const itmMED_COST33 As String = "MED_COST33"
    Public Const itmMED_COST34 As String = "MED_COST34"
    Public Const itmMED_COST35 As String = "MED_COST35"
    Public Const itmMED_COST36 As String = "MED_COST36"
    Public Const itmMED_COST37 As String = "MED_COST37"
    Public Const itmMED_COST38 As String = "MED_COST38"
    Public Const itmMED_COST39 As String = "MED_COST39"
    Public Const itmMED_COST40 As String = "MED_COST40"
    Public Const itmMED_COST41 As String = "MED_COST41"
    Public Const itmMED_COST42 As String = "MED_COST42"
    Public Const itmMED_COST43 As String = "MED_COST43"
    Public Const itmMED_COST44 As String = "MED_COST44"
    ''' <summary>
    ''' MED_COST45 is the highest cost column. An index of 46 would build a name that has no
    ''' constant here and no column in the insert.
    ''' </summary>
    Public Const itmMED_COST45 As String = "MED_COST45"
    ''' <summary>
    ''' These trailing columns, including NEW_REG_DT, LASTUPDUSER_CD and LASTUPD_DT, are written by
    ''' the insert like any other column, so the caller supplies their values.
    ''' </summary>
    Public Const itmOTHER_DEPT_INFO As String = "OTHER_DEPT_INFO"
    ''' <summary>
    ''' DATA_CAPTURE_DT is one of the five trailing columns, at position 53.
    ''' </summary>
    Public Const itmDATA_CAPTURE_DT As String = "DATA_CAPTURE_DT"
    ''' <summary>
    ''' NEW_REG_DT and LASTUPD_DT are both bound from parameters, so nothing in this SQL sets either
    ''' one from the server clock. If they should be equal for a new row, the caller must pass the
    ''' same value to both.
    ''' </summary>
    Public Const itmNEW_REG_DT As String = "NEW_REG_DT"
    Public Const itmLASTUPDUSER_CD As String = "LASTUPDUSER_CD"
    ''' <summary>
    ''' LASTUPD_DT is the last column and the last placeholder; each list closes right after it.
    ''' </summary>
    Public Const itmLASTUPD_DT As String = "LASTUPD_DT"

    'パラメタ
    Public Const prmHOST_NM As String = "@HOST_NM"
    ''' <summary>
    ''' Each prm constant is its itm name with a leading @, matching the placeholders in the insert.
    ''' The insert names all 56 placeholders, so every one must be added to the command. SQL Server
    ''' rejects the statement if any parameter is missing or has the value Nothing, so an empty
    ''' column needs DBNull.Value.
    ''' </summary>
    Public Const prmPATIENT_NO As String = "@PATIENT_NO"
    Public Const prmMED_COST_DATE As String = "@MED_COST_DATE"
    Public Const prmSERIAL_NO As String = "@SERIAL_NO"
    Public Const prmDEPT_CD As String = "@DEPT_CD"
    Public Const prmMNG_NO As String = "@MNG_NO"
    Public Const prmMED_COST01 As String = "@MED_COST01"
    Public Const prmMED_COST02 As String = "@MED_COST02"
    Public Const prmMED_COST03 As String = "@MED_COST03"
    Public Const prmMED_COST04 As String = "@MED_COST04"
    Public Const prmMED_COST05 As String = "@MED_COST05"
    Public Const prmMED_COST06 As String = "@MED_COST06"
    Public Const prmMED_COST07 As String = "@MED_COST07"
    Public Const prmMED_COST08 As String = "@MED_COST08"
    Public Const prmMED_COST09 As String = "@MED_COST09"
    Public Const prmMED_COST10 As String = "@MED_COST10"
    Public Const prmMED_COST11 As String = "@MED_COST11"
    Public Const prmMED_COST12 As String = "@MED_COST12"
    Public Const prmMED_COST13 As String = "@MED_COST13"
    Public Const prmMED_COST14 As String = "@MED_COST14"
    Public Const prmMED_COST15 As String = "@MED_COST15"
    Public Const prmMED_COST16 As String = "@MED_COST16"
    Public Const prmMED_COST17 As String = "@MED_COST17"
    Public Const prmMED_COST18 As String = "@MED_COST18"
    Public Const prmMED_COST19 As String = "@MED_COST19"
    Public Const prmMED_COST20 As String = "@MED_COST20"
    Public Const prmMED_COST21 As String = "@MED_COST21"
    Public Const prmMED_COST22 As String = "@MED_COST22"
    Public Const prmMED_COST23 As String = "@MED_COST23"
    Public Const prmMED_COST24 As String = "@MED_COST24"
    Public Const prmMED_COST25 As String = "@MED_COST25"
    Public Const prmMED_COST26 As String = "@MED_COST26"
    ''' <summary>
    ''' Parameter names have to match the placeholder text exactly. A parameter added under a
    ''' slightly different name still leaves the real placeholder unbound.
    ''' </summary>
    Public Const prmMED_COST27 As String = "@MED_COST27"
    Public Const prmMED_COST28 As String = "@MED_COST28"
    Public Const prmMED_COST29 As String = "@MED_COST29"
    Public Const prmMED_COST30 As String = "@MED_COST30"
    Public Const prmMED_COST31 As String = "@MED_COST31"
    Public Const prmMED_COST32 As String = "@MED_COST32"
    Public Const prmMED_COST33 As String = "@MED_COST33"
    Public Const prmMED_COST34 As String = "@MED_COST34"
    Public Const prmMED_COST35 As String = "@MED_COST35"
    Public Const prmMED_COST36 As String = "@MED_COST36"
    Public Const prmMED_COST37 As String = "@MED_COST37"
    Public Const prmMED_COST38 As String = "@MED_COST38"
    Public Const prmMED_COST39 As String = "@MED_COST39"
    Public Const prmMED_COST40 As String = "@MED_COST40"
    Public Const prmMED_COST41 As String = "@MED_COST41"
    Public Const prmMED_COST42 As String = "@MED_COST42"
    Public Const prmMED_COST43 As String = "@MED_COST43"
    Public Const prmMED_COST44 As String = "@MED_COST44"
    Public Const prmMED_COST45 As String = "@MED_COST45"
    Public Const prmOTHER_DEPT_INFO As String = "@OTHER_DEPT_INFO"
    Public Const prmDATA_CAPTURE_DT As String = "@DATA_CAPTURE_DT"
    Public Const prmNEW_REG_DT As String = "@NEW_REG_DT"
    Public Const prmLASTUPDUSER_CD As String = "@LASTUPDUSER_CD"
    ''' <summary>
    ''' Running the delete for a host name before the inserts for that same name leaves that host's
    ''' rows as exactly the newly inserted set, as long as nothing else writes rows for that host
    ''' name in between. Rows under other host names survive both statements.
    ''' </summary>
    Public Const prmLASTUPD_DT As String = "@LASTUPD_DT"

    ''' <summary>
    ''' MEN020R010:退院時医療費内訳書抽出ワークの追加
    ''' </summary>
    Public Const sqlIns_MTW_MED_COST_DETAILS As String = _
           "INSERT INTO MTW_MED_COST_DETAILS (" _
         & " HOST_NM" _
         & ", PATIENT_NO" _
         & ", MED_COST_DATE" _
         & ", SERIAL_NO" _
         & ", DEPT_CD" _
         & ", MNG_NO" _
         & ", MED_COST01" _
         & ", MED_COST02" _
         & ", MED_COST03" _
         & ", MED_COST04" _
         & ", MED_COST05" _
         & ", MED_COST06" _
         & ", MED_COST07" _
         & ", MED_COST08" _
         & ", MED_COST09" _
         & ", MED_COST10" _
         & ", MED_COST11" _
         & ", MED_COST12" _
         & ", MED_COST13" _
         & ", MED_COST14" _
         & ", MED_COST15" _
         & ", MED_COST16" _
         & ", MED_COST17" _
         & ", MED_COST18" _
         & ", MED_COST19" _
         & ", MED_COST20" _
         & ", MED_COST21" _
         & ", MED_COST22" _
         & ", MED_COST23" _
         & ", MED_COST24" _
         & ", MED_COST25" _
         & ", MED_COST26" _
         & ", MED_COST27" _
         & ", MED_COST28" _
         & ", MED_COST29" _
         & ", MED_COST30" _
         & ", MED_COST31" _
         & ", MED_COST32" _
         & ", MED_COST33" _
         & ", MED_COST34" _
         & ", MED_COST35" _
         & ", MED_COST36" _
         & ", MED_COST37" _
         & ", MED_COST38" _
         & ", MED_COST39" _
         & ", MED_COST40" _
         & ", MED_COST41" _
         & ", MED_COST42" _
         & ", MED_COST43" _
         & ", MED_COST44" _
         & ", MED_COST45" _
         & ", OTHER_DEPT_INFO" _
         & ", DATA_CAPTURE_DT" _
         & ", NEW_REG_DT" _
         & ", LASTUPDUSER_CD" _
         & ", LASTUPD_DT" _
         & ") VALUES (" _
         & "@HOST_NM" _
         & ",@PATIENT_NO" _
         & ",@MED_COST_DATE" _
         & ",@SERIAL_NO" _
         & ",@DEPT_CD" _
         & ",@MNG_NO" _
         & ",@MED_COST01" _
         & ",@MED_COST02" _
         & ",@MED_COST03" _
         & ",@MED_COST04" _
         & ",@MED_COST05" _
         & ",@MED_COST06" _
         & ",@MED_COST07" _
         & ",@MED_COST08" _
         & ",@MED_COST09" _
         & ",@MED_COST10" _
         & ",@MED_COST11" _
         & ",@MED_COST12" _
         & ",@MED_COST13" _
         & ",@MED_COST14" _
         & ",@MED_COST15" _
         & ",@MED_COST16" _
         & ",@MED_COST17" _
         & ",@MED_COST18" _
         & ",@MED_COST19" _
         & ",@MED_COST20" _
         & ",@MED_COST21" _
         & ",@MED_COST22" _
         & ",@MED_COST23" _
         & ",@MED_COST24" _
         & ",@MED_COST25" _
         & ",@MED_COST26" _
         & ",@MED_COST27" _
         & ",@MED_COST28" _
         & ",@MED_COST29" _
         & ",@MED_COST30" _
         & ",@MED_COST31" _
         & ",@MED_COST32" _
         & ",@MED_COST33" _
         & ",@MED_COST34" _
         & ",@MED_COST35" _
         & ",@MED_COST36" _
         & ",@MED_COST37" _
         & ",@MED_COST38" _
         & ",@MED_COST39" _
         & ",@MED_COST40" _
         & ",@MED_COST41" _
         & ",@MED_COST42" _
         & ",@MED_COST43" _
         & ",@MED_COST44" _
         & ",@MED_COST45" _
         & ",@OTHER_DEPT_INFO" _
         & ",@DATA_CAPTURE_DT" _
         & ",@NEW_REG_DT" _
         & ",@LASTUPDUSER_CD" _
         & ",@LASTUPD_DT" _
         & ")"
    ''' <summary>
    ''' MEN020R010:退院時医療費内訳書抽出ワークの削除
    ''' </summary>
    Public Const sqlDel_MTW_MED_COST_DETAILS As String = _
           "DELETE " _
         & "FROM MTW_MED_COST_DETAILS " _
         & "WHERE HOST_NM = @HOST_NM"
End Class
