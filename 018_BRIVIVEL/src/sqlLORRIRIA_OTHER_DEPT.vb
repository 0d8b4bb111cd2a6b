''' <summary>
''' Fixed statements for LORRIRIA_OTHER_DEPT. The column and parameter names are written into the SQL
''' text as literals, so changing a constant below does not change any statement. A name must be
''' changed in both places together.
''' </summary>
Public NotInheritable Class sqlLORRIRIA_OTHER_DEPT

#Region "定数定義"

#Region "itm I  N  T  E  R  F  A  C  E"
    ' ITEM NAME
    Public Const itmPATIENT_NO As String = "PATIENT_NO"
    ''' <summary>
    ''' PATIENT_NO, HSP_HISTORY_NO and CH_NO together are the filter of sqlSelOtherDept_OneRec and
    ''' sqlDelOtherDept_OneRec. The delete statements narrow in that order: patient only, then
    ''' patient plus HSP_HISTORY_NO, then all three.
    ''' </summary>
    Public Const itmHSP_HISTORY_NO As String = "HSP_HISTORY_NO"
    Public Const itmCH_NO As String = "CH_NO"
    ''' <summary>
    ''' There are 52 numbered department columns, each with a two-digit zero-padded suffix. A name
    ''' built from an index must pad to two digits, so 7 gives "OTHER_DEPT07" and 52 gives
    ''' "OTHER_DEPT52". An unpadded "OTHER_DEPT7" matches no constant here and no column in the SQL
    ''' text.
    ''' </summary>
    Public Const itmOTHER_DEPT01 As String = "OTHER_DEPT01"
    Public Const itmOTHER_DEPT02 As String = "OTHER_DEPT02"
    Public Const itmOTHER_DEPT03 As String = "OTHER_DEPT03"
    Public Const itmOTHER_DEPT04 As String = "OTHER_DEPT04"
    Public Const itmOTHER_DEPT05 As String = "OTHER_DEPT05"
    Public Const itmOTHER_DEPT06 As String = "OTHER_DEPT06"
    Public Const itmOTHER_DEPT07 As String = "OTHER_DEPT07"
    Public Const itmOTHER_DEPT08 As String = "OTHER_DEPT08"
    Public Const itmOTHER_DEPT09 As String = "OTHER_DEPT09"
    Public Const itmOTHER_DEPT10 As String = "OTHER_DEPT10"
    Public Const itmOTHER_DEPT11 As String = "OTHER_DEPT11"
    Public Const itmOTHER_DEPT12 As String = "OTHER_DEPT12"
    Public Const itmOTHER_DEPT13 As String = "OTHER_DEPT13"
    Public Const itmOTHER_DEPT14 As String = "OTHER_DEPT14"
    Public Const itmOTHER_DEPT15 As String = "OTHER_DEPT15"
    Public Const itmOTHER_DEPT16 As String = "OTHER_DEPT16"
    Public Const itmOTHER_DEPT17 As String = "OTHER_DEPT17"
    Public Const itmOTHER_DEPT18 As String = "OTHER_DEPT18"
    Public Const itmOTHER_DEPT19 As String = "OTHER_DEPT19"
    Public Const itmOTHER_DEPT20 As String = "OTHER_DEPT20"
    Public Const itmOTHER_DEPT21 As String = "OTHER_DEPT21"
    Public Const itmOTHER_DEPT22 As String = "OTHER_DEPT22"
    Public Const itmOTHER_DEPT23 As String = "OTHER_DEPT23"
    Public Const itmOTHER_DEPT24 As String = "OTHER_DEPT24"
    Public Const itmOTHER_DEPT25 As String = "OTHER_DEPT25"
    Public Const itmOTHER_DEPT26 As String = "OTHER_DEPT26"
    Public Const itmOTHER_DEPT27 As String = "OTHER_DEPT27"
    Public Const itmOTHER_DEPT28 As String = "OTHER_DEPT28"
    Public Const itmOTHER_DEPT29 As String = "OTHER_DEPT29"
    Public Const itmOTHER_DEPT30 As String = "OTHER_DEPT30"
    Public Const itmOTHER_DEPT31 As String = "OTHER_DEPT31"
    Public Const itmOTHER_DEPT32 As String = "OTHER_DEPT32"
    Public Const itmOTHER_DEPT33 As String = "OTHER_DEPT33"
    Public Const itmOTHER_DEPT34 As String = "OTHER_DEPT34"
    Public Const itmOTHER_DEPT35 As String = "OTHER_DEPT35"
    Public Const itmOTHER_DEPT36 As String = "OTHER_DEPT36"
    Public Const itmOTHER_DEPT37 As String = "OTHER_DEPT37"
    Public Const itmOTHER_DEPT38 As String = "OTHER_DEPT38"
    Public Const itmOTHER_DEPT39 As String = "OTHER_DEPT39"
    Public Const itmOTHER_DEPT40 As String = "OTHER_DEPT40"
    Public Const itmOTHER_DEPT41 As String = "OTHER_DEPT41"
    Public Const itmOTHER_DEPT42 As String = "OTHER_DEPT42"
    Public Const itmOTHER_DEPT43 As String = "OTHER_DEPT43"
    Public Const itmOTHER_DEPT44 As String = "OTHER_DEPT44"
    Public Const itmOTHER_DEPT45 As String = "OTHER_DEPT45"
    Public Const itmOTHER_DEPT46 As String = "OTHER_DEPT46"
    Public Const itmOTHER_DEPT47 As String = "OTHER_DEPT47"
    Public Const itmOTHER_DEPT48 As String = "OTHER_DEPT48"
    Public Const itmOTHER_DEPT49 As String = "OTHER_DEPT49"
    Public Const itmOTHER_DEPT50 As String = "OTHER_DEPT50"
    Public Const itmOTHER_DEPT51 As String = "OTHER_DEPT51"
    ''' <summary>
    ''' OTHER_DEPT52 is the highest number, and the SELECT and INSERT statements stop at 52 as well.
    ''' Adding a 53rd column means editing this list, the parameter list and both statements.
    ''' </summary>
    Public Const itmOTHER_DEPT52 As String = "OTHER_DEPT52"
    ''' <summary>
    ''' The audit columns come after all department columns in both the SELECT and INSERT column
    ''' lists, so their ordinal positions depend on how many department columns precede them.
    ''' </summary>
    Public Const itmLASTUPDUSER_CD As String = "LASTUPDUSER_CD"
    Public Const itmLASTUPD_DT As String = "LASTUPD_DT"


#End Region

#Region "prm P  A  R  A  M  E  T  E  R"
    ' sql parameter
    Public Const prmPATIENT_NO As String = "@PATIENT_NO"
    ''' <summary>
    ''' Each parameter name is the matching item name with "@" in front. The SQL text below uses
    ''' exactly these markers, so a value bound under any other spelling is not matched to its
    ''' marker in the statement.
    ''' </summary>
    Public Const prmHSP_HISTORY_NO As String = "@HSP_HISTORY_NO"
    Public Const prmCH_NO As String = "@CH_NO"
    ''' <summary>
    ''' One parameter exists per department column, numbered the same way as the item names.
    ''' OTHER_DEPT01 through OTHER_DEPT52 all appear as markers in sqlInsOtherDept_OneRec, so each
    ''' needs a value when inserting.
    ''' </summary>
    Public Const prmOTHER_DEPT01 As String = "@OTHER_DEPT01"
    Public Const prmOTHER_DEPT02 As String = "@OTHER_DEPT02"
    Public Const prmOTHER_DEPT03 As String = "@OTHER_DEPT03"
    Public Const prmOTHER_DEPT04 As String = "@OTHER_DEPT04"
    Public Const prmOTHER_DEPT05 As String = "@OTHER_DEPT05"
    Public Const prmOTHER_DEPT06 As String = "@OTHER_DEPT06"
    Public Const prmOTHER_DEPT07 As String = "@OTHER_DEPT07"
    Public Const prmOTHER_DEPT08 As String = "@OTHER_DEPT08"
    Public Const prmOTHER_DEPT09 As String = "@OTHER_DEPT09"
    Public Const prmOTHER_DEPT10 As String = "@OTHER_DEPT10"
    Public Const prmOTHER_DEPT11 As String = "@OTHER_DEPT11"
    Public Const prmOTHER_DEPT12 As String = "@OTHER_DEPT12"
    Public Const prmOTHER_DEPT13 As String = "@OTHER_DEPT13"
    Public Const prmOTHER_DEPT14 As String = "@OTHER_DEPT14"
    Public Const prmOTHER_DEPT15 As String = "@OTHER_DEPT15"
    Public Const prmOTHER_DEPT16 As String = "@OTHER_DEPT16"
    Public Const prmOTHER_DEPT17 As String = "@OTHER_DEPT17"
    Public Const prmOTHER_DEPT18 As String = "@OTHER_DEPT18"
    Public Const prmOTHER_DEPT19 As String = "@OTHER_DEPT19"
    Public Const prmOTHER_DEPT20 As String = "@OTHER_DEPT20"
    Public Const prmOTHER_DEPT21 As String = "@OTHER_DEPT21"
    Public Const prmOTHER_DEPT22 As String = "@OTHER_DEPT22"
    Public Const prmOTHER_DEPT23 As String = "@OTHER_DEPT23"
    Public Const prmOTHER_DEPT24 As String = "@OTHER_DEPT24"
    Public Const prmOTHER_DEPT25 As String = "@OTHER_DEPT25"
    Public Const prmOTHER_DEPT26 As String = "@OTHER_DEPT26"
    Public Const prmOTHER_DEPT27 As String = "@OTHER_DEPT27"
    Public Const prmOTHER_DEPT28 As String = "@OTHER_DEPT28"
    Public Const prmOTHER_DEPT29 As String = "@OTHER_DEPT29"
    Public Const prmOTHER_DEPT30 As String = "@OTHER_DEPT30"
    Public Const prmOTHER_DEPT31 As String = "@OTHER_DEPT31"
    Public Const prmOTHER_DEPT32 As String = "@OTHER_DEPT32"
    Public Const prmOTHER_DEPT33 As String = "@OTHER_DEPT33"
    Public Const prmOTHER_DEPT34 As String = "@OTHER_DEPT34"
    Public Const prmOTHER_DEPT35 As String = "@OTHER_DEPT35"
    Public Const prmOTHER_DEPT36 As String = "@OTHER_DEPT36"
    Public Const prmOTHER_DEPT37 As String = "@OTHER_DEPT37"
    Public Const prmOTHER_DEPT38 As String = "@OTHER_DEPT38"
    Public Const prmOTHER_DEPT39 As String = "@OTHER_DEPT39"
    Public Const prmOTHER_DEPT40 As String = "@OTHER_DEPT40"
    Public Const prmOTHER_DEPT41 As String = "@OTHER_DEPT41"
    Public Const prmOTHER_DEPT42 As String = "@OTHER_DEPT42"
    Public Const prmOTHER_DEPT43 As String = "@OTHER_DEPT43"
    Public Const prmOTHER_DEPT44 As String = "@OTHER_DEPT44"
    Public Const prmOTHER_DEPT45 As String = "@OTHER_DEPT45"
    Public Const prmOTHER_DEPT46 As String = "@OTHER_DEPT46"
    Public Const prmOTHER_DEPT47 As String = "@OTHER_DEPT47"
    Public Const prmOTHER_DEPT48 As String = "@OTHER_DEPT48"
    Public Const prmOTHER_DEPT49 As String = "@OTHER_DEPT49"
    Public Const prmOTHER_DEPT50 As String = "@OTHER_DEPT50"
    Public Const prmOTHER_DEPT51 As String = "@OTHER_DEPT51"
    Public Const prmOTHER_DEPT52 As String = "@OTHER_DEPT52"
    ''' <summary>
    ''' The audit parameters are used only by the INSERT statement; none of the SELECT or DELETE
    ''' statements filters on them.
    ''' </summary>
    Public Const prmLASTUPDUSER_CD As String = "@LASTUPDUSER_CD"
    Public Const prmLASTUPD_DT As String = "@LASTUPD_DT"
#End Region

#Region "sql コマンドライン"
    ''' <summary>
    ''' The SELECT has an explicit column list with no WHERE clause, so it returns every row of the
    ''' table. Ordinal positions follow the list: PATIENT_NO 0, HSP_HISTORY_NO 1, CH_NO 2, then
    ''' OTHER_DEPTnn at nn + 2. For example, OTHER_DEPT01 is at 3 and OTHER_DEPT52 at 54, with
    ''' LASTUPDUSER_CD at 55 and LASTUPD_DT at 56, for 57 columns in all.
    ''' </summary>
    Public Const sqlSelect_Other_Dept As String _
    = "SELECT PATIENT_NO, HSP_HISTORY_NO, CH_NO, OTHER_DEPT01, OTHER_DEPT02, OTHER_DEPT03, OTHER_DEPT04, OTHER_DEPT05, OTHER_DEPT06, OTHER_DEPT07, OTHER_DEPT08, OTHER_DEPT09, OTHER_DEPT10, OTHER_DEPT11, OTHER_DEPT12, OTHER_DEPT13, OTHER_DEPT14, OTHER_DEPT15, OTHER_DEPT16, OTHER_DEPT17, OTHER_DEPT18, OTHER_DEPT19, OTHER_DEPT20, OTHER_DEPT21, OTHER_DEPT22, OTHER_DEPT23, OTHER_DEPT24, OTHER_DEPT25, OTHER_DEPT26, OTHER_DEPT27, OTHER_DEPT28, OTHER_DEPT29, OTHER_DEPT30, OTHER_DEPT31, OTHER_DEPT32, OTHER_DEPT33, OTHER_DEPT34, OTHER_DEPT35, OTHER_DEPT36, OTHER_DEPT37, OTHER_DEPT38, OTHER_DEPT39, OTHER_DEPT40, OTHER_DEPT41, OTHER_DEPT42, OTHER_DEPT43, OTHER_DEPT44, OTHER_DEPT45, OTHER_DEPT46, OTHER_DEPT47, OTHER_DEPT48, OTHER_DEPT49, OTHER_DEPT50, OTHER_DEPT51, OTHER_DEPT52, LASTUPDUSER_CD, LASTUPD_DT FROM LORRIRIA_OTHER_DEPT"
    ''' <summary>
    ''' Appending a WHERE clause to the base SELECT keeps the same 57-column order. Both parts are
    ''' constants, so the concatenation happens at compile time. Three parameters must be bound, and
    ''' the query returns whatever rows match all three key values.
    ''' </summary>
    Public Const sqlSelOtherDept_OneRec As String _
    = sqlSelect_Other_Dept & " WHERE PATIENT_NO = @PATIENT_NO AND HSP_HISTORY_NO = @HSP_HISTORY_NO AND CH_NO = @CH_NO"
    Public Const sqlDelOtherDept_Patient As String _
    = "DELETE FROM LORRIRIA_OTHER_DEPT WHERE PATIENT_NO = @PATIENT_NO"
    ''' <summary>
    ''' This delete removes all CH_NO rows under one patient and HSP_HISTORY_NO pair. Rows of the
    ''' same patient under other HSP_HISTORY_NO values are kept.
    ''' </summary>
    Public Const sqlDelOtherDept_Hsp As String _
    = "DELETE FROM LORRIRIA_OTHER_DEPT WHERE PATIENT_NO = @PATIENT_NO AND HSP_HISTORY_NO = @HSP_HISTORY_NO"
    ''' <summary>
    ''' This delete uses the same three-column filter as sqlSelOtherDept_OneRec, so it removes
    ''' exactly the rows that query would return for the same parameter values.
    ''' </summary>
    Public Const sqlDelOtherDept_OneRec As String _
    = "DELETE FROM LORRIRIA_OTHER_DEPT WHERE PATIENT_NO = @PATIENT_NO AND HSP_HISTORY_NO = @HSP_HISTORY_NO AND CH_NO = @CH_NO"
    Public Const sqlInsOtherDept_OneRec As String _
    = "INSERT INTO LORRIRIA_OTHER_DEPT ( " _
    & "PATIENT_NO, " _
    & "HSP_HISTORY_NO, " _
    & "CH_NO, " _
    & "OTHER_DEPT01, " _
    & "OTHER_DEPT02, " _
    & "OTHER_DEPT03, " _
    & "OTHER_DEPT04, " _
    & "OTHER_DEPT05, " _
    & "OTHER_DEPT06, " _
    & "OTHER_DEPT07, " _
    & "OTHER_DEPT08, " _
    & "OTHER_DEPT09, " _
    & "OTHER_DEPT10, " _
    & "OTHER_DEPT11, " _
    & "OTHER_DEPT12, " _
    & "OTHER_DEPT13, " _
    & "OTHER_DEPT14, " _
    & "OTHER_DEPT15, " _
    & "OTHER_DEPT16, " _
    & "OTHER_DEPT17, " _
    & "OTHER_DEPT18, " _
    & "OTHER_DEPT19, " _
    & "OTHER_DEPT20, " _
    & "OTHER_DEPT21, " _
    & "OTHER_DEPT22, " _
    & "OTHER_DEPT23, " _
    & "OTHER_DEPT24, " _
    & "OTHER_DEPT25, " _
    & "OTHER_DEPT26, " _
    & "OTHER_DEPT27, " _
    & "OTHER_DEPT28, " _
    & "OTHER_DEPT29, " _
    & "OTHER_DEPT30, " _
    & "OTHER_DEPT31, " _
    & "OTHER_DEPT32, " _
    & "OTHER_DEPT33, " _
    & "OTHER_DEPT34, " _
    & "OTHER_DEPT35, " _
    & "OTHER_DEPT36, " _
    & "OTHER_DEPT37, " _
    & "OTHER_DEPT38, " _
    & "OTHER_DEPT39, " _
    & "OTHER_DEPT40, " _
    & "OTHER_DEPT41, " _
    & "OTHER_DEPT42, " _
    & "OTHER_DEPT43, " _
    & "OTHER_DEPT44, " _
    & "OTHER_DEPT45, " _
    & "OTHER_DEPT46, " _
    & "OTHER_DEPT47, " _
    & "OTHER_DEPT48, " _
    & "OTHER_DEPT49, " _
    & "OTHER_DEPT50, " _
    & "OTHER_DEPT51, " _
    & "OTHER_DEPT52, " _
    & "LASTUPDUSER_CD, " _
    & "LASTUPD_DT" _
    & ") VALUES (" _
    & "@PATIENT_NO," _
    & "@HSP_HISTORY_NO," _
    & "@CH_NO," _
    & "@OTHER_DEPT01," _
    & "@OTHER_DEPT02," _
    & "@OTHER_DEPT03," _
    & "@OTHER_DEPT04," _
    & "@OTHER_DEPT05," _
    & "@OTHER_DEPT06," _
    & "@OTHER_DEPT07," _
    & "@OTHER_DEPT08," _
    & "@OTHER_DEPT09," _
    & "@OTHER_DEPT10," _
    & "@OTHER_DEPT11," _
    & "@OTHER_DEPT12," _
    & "@OTHER_DEPT13," _
    & "@OTHER_DEPT14," _
    & "@OTHER_DEPT15," _
    & "@OTHER_DEPT16," _
    & "@OTHER_DEPT17," _
    & "@OTHER_DEPT18," _
    & "@OTHER_DEPT19," _
    & "@OTHER_DEPT20," _
    & "@OTHER_DEPT21," _
    & "@OTHER_DEPT22," _
    & "@OTHER_DEPT23," _
    & "@OTHER_DEPT24," _
    & "@OTHER_DEPT25," _
    & "@OTHER_DEPT26," _
    & "@OTHER_DEPT27," _
    & "@OTHER_DEPT28," _
    & "@OTHER_DEPT29," _
    & "@OTHER_DEPT30," _
    & "@OTHER_DEPT31," _
    & "@OTHER_DEPT32," _
    & "@OTHER_DEPT33," _
    & "@OTHER_DEPT34," _
    & "@OTHER_DEPT35," _
    & "@OTHER_DEPT36," _
    & "@OTHER_DEPT37," _
    & "@OTHER_DEPT38," _
    & "@OTHER_DEPT39," _
    & "@OTHER_DEPT40," _
    & "@OTHER_DEPT41," _
    & "@OTHER_DEPT42," _
    & "@OTHER_DEPT43," _
    & "@OTHER_DEPT44," _
    & "@OTHER_DEPT45," _
    & "@OTHER_DEPT46," _
    & "@OTHER_DEPT47," _
    & "@OTHER_DEPT48," _
    & "@OTHER_DEPT49," _
    & "@OTHER_DEPT50," _
    & "@OTHER_DEPT51," _
    & "@OTHER_DEPT52," _
    & "@LASTUPDUSER_CD," _
    & "@LASTUPD_DT" _
    & ")"

#End Region

#End Region

End Class
