''' <summary>
''' Holds only constants: result-column names (itm), SQL parameter names (prm) and the SQL text for
''' one stay's audit record in LORRIRIA_INSPECT. The SQL strings are built from the prm constants, so
''' renaming a prm value changes the SQL too, and callers must add their parameters under these same
''' constants. VB Const values are copied into calling code at compile time, so any change here
''' needs the callers rebuilt. The borrowed-record query reads LORRIRIA_LENDITM
''' WITH(UPDLOCK,ROWLOCK,NOWAIT). NOWAIT makes SQL Server fail at once with a lock-timeout error if
''' another session holds the row, rather than waiting. UPDLOCK is held only until the enclosing
''' transaction ends, so run it inside the transaction that depends on it. That query turns
''' RECORD_RECEIPT_DT and SUMMARY_RECEIPT_DT into yyyy/mm/dd text with CONVERT style 111, and NULL
''' into an empty string. Those two columns therefore come back as ten-character or empty strings,
''' never as DBNull or dates.
''' </summary>
Public NotInheritable Class sqlBRIVIVEL160F010
    '------------------------------------------------------------------------------------------------------
    'データコンシューマー項目定数定義
    '------------------------------------------------------------------------------------------------------
    '入力用
    Public Const itmPATIENT_NO As String = "PATIENT_NO"
    ''' <summary>
    ''' The input itm names match the columns of sqlSel_Patient_Info. PATIENT_NM comes from
    ''' QUAVOTEC_BASICINFO through an INNER JOIN to LORRIRIA_CH, so no row comes back at all unless the
    ''' patient has the requested stay.
    ''' </summary>
    Public Const itmPATIENT_NM As String = "PATIENT_NM"
    ''' <summary>
    ''' DEPT_RNM is looked up from MTM_DEPT through a LEFT JOIN on the stay's DEPT_CD. The stay row
    ''' still comes back when the department code is NULL or has no master entry, and this column is
    ''' then DBNull. Read it with a null check rather than a direct cast to String.
    ''' </summary>
    Public Const itmDEPT_RNM As String = "DEPT_RNM"
    ''' <summary>
    ''' START_DT and END_DT are read as raw LORRIRIA_CH columns, unlike the lend-item dates, which are
    ''' converted to text in SQL.
    ''' </summary>
    Public Const itmSTART_DT As String = "START_DT"
    Public Const itmEND_DT As String = "END_DT"
    ''' <summary>
    ''' HSP_CNL_RNM comes from MTM_HSP_CNL, matched on the stay's START_CNL_CD through a LEFT JOIN.
    ''' It is DBNull when START_CNL_CD is NULL or has no master row; the patient row itself is still
    ''' returned in that case.
    ''' </summary>
    Public Const itmHSP_CNL_RNM As String = "HSP_CNL_RNM"
    ''' <summary>
    ''' OUT_HSP_CNL_RNM is looked up from MTM_OUT_HSP_CNL by LORRIRIA_CH.END_CNL_CD, compared
    ''' against OUT_HSP_CNL_CD. The stay table's column name differs from the master's key name, so
    ''' search for END_CNL_CD when tracing it. Like the other LEFT JOIN names, it can come back as
    ''' DBNull.
    ''' </summary>
    Public Const itmOUT_HSP_CNL_RNM As String = "OUT_HSP_CNL_RNM"
    ''' <summary>
    ''' OUT_HSP_OUTCOME_RNM is matched through END_OUTCOME_CD with a LEFT JOIN, so it can also be
    ''' DBNull. sqlSel_Patient_Info also returns BIRTH_DT, GENDER_NM, BYOREKI_NO, WARD_NM and
    ''' STAFF_NM, which have no itm constant here. Code that reads those columns has to use the
    ''' literal column names, and a rename in the SQL will not show up as a compile error there.
    ''' </summary>
    Public Const itmOUT_HSP_OUTCOME_RNM As String = "OUT_HSP_OUTCOME_RNM"
    ''' <summary>
    ''' DOCTOR_CD is the stay's doctor from LORRIRIA_CH, not one of the per-comment DOCTORnnn_CD columns
    ''' of LORRIRIA_INSPECT.
    ''' </summary>
    Public Const itmDOCTOR_CD As String = "DOCTOR_CD"
    ''' <summary>
    ''' INSPECT1_DT to INSPECT3_DT are read by sqlSel from LORRIRIA_INSPECT. Only INSPECT1_DT is written
    ''' by the insert; all three are written by the update.
    ''' </summary>
    Public Const itmINSPECT1_DT As String = "INSPECT1_DT"
    ''' <summary>
    ''' sqlSel returns no row at all until sqlInsInspect has created the record for the stay.
    ''' Callers therefore choose between insert and update from whether this select came back empty.
    ''' INSPECT2_DT and INSPECT3_DT are left out of the insert, so a fresh row holds whatever the
    ''' table gives omitted columns until the first update.
    ''' </summary>
    Public Const itmINSPECT2_DT As String = "INSPECT2_DT"
    ''' <summary>
    ''' All three inspection dates sit at ordinals 3, 4 and 5 of sqlSel, counting from zero after
    ''' the three key columns. Reading them by these names keeps callers working if the select list
    ''' is reordered.
    ''' </summary>
    Public Const itmINSPECT3_DT As String = "INSPECT3_DT"

    ''' <summary>
    ''' AUDITOR_CD, FINISHING_FLG and INSPECT_FINISHING_DT are the last three columns of sqlSel, at
    ''' ordinals 166, 167 and 168. The count is 3 key columns plus 3 dates plus 40 comment groups of
    ''' 4, so 6 + 160 = 166. Any column added before them shifts these ordinals, so read them by
    ''' name.
    ''' </summary>
    Public Const itmAUDITOR_CD As String = "AUDITOR_CD"
    ''' <summary>
    ''' FINISHING_FLG is the only one of these three columns that sqlInsInspect writes. AUDITOR_CD
    ''' and INSPECT_FINISHING_DT get their first caller-supplied value from sqlUpdInspect.
    ''' </summary>
    Public Const itmFINISHING_FLG As String = "FINISHING_FLG"
    Public Const itmINSPECT_FINISHING_DT As String = "INSPECT_FINISHING_DT"
    ''' <summary>
    ''' TAB_NM is the second column of sqlSelMTM_Inspect_Tab. The first column, TAB_CD, has no itm
    ''' constant, so code reading it uses the literal name.
    ''' </summary>
    Public Const itmTAB_NM As String = "TAB_NM"

#Region "登録や更新用"
    ''' <summary>
    ''' prmPATIENT_NO appears in six of the seven statements; only sqlSelMTM_Inspect_Tab takes no
    ''' parameters. sqlSel, sqlSelLendItem, sqlUpdInspect and sqlDelInspect all filter on the same
    ''' three-part key PATIENT_NO, HSP_HISTORY_NO and CH_NO, and sqlInsInspect writes that key. One
    ''' set of three values therefore addresses the same stay in every statement. The lend-item
    ''' columns such as RECORD_ARG_STATUS_CD and SUMMARY_MAKER_CD have no itm constants here.
    ''' </summary>
    Public Const prmPATIENT_NO = "@PATIENT_NO"
    ''' <summary>
    ''' In sqlSel_Patient_Info, HSP_HISTORY_NO and CH_NO sit in the INNER JOIN condition on LORRIRIA_CH
    ''' while PATIENT_NO filters QUAVOTEC_BASICINFO. A stay number that belongs to another patient
    ''' therefore yields an empty result.
    ''' </summary>
    Public Const prmHSP_HISTORY_NO = "@HSP_HISTORY_NO"
    ''' <summary>
    ''' Each statement compares the key with =, so under the default ANSI_NULLS setting a NULL in
    ''' any key parameter matches no row. The selects then return nothing, and the update and delete
    ''' affect zero rows without raising an error. sqlDelInspect removes the matching rows. After a
    ''' delete, sqlSel comes back empty and sqlUpdInspect changes nothing until sqlInsInspect runs
    ''' again.
    ''' </summary>
    Public Const prmCH_NO = "@CH_NO"
#End Region

#Region "検査日用"
    ''' <summary>
    ''' prmINSPECT1_DT is the only date parameter used by both sqlInsInspect and sqlUpdInspect. An
    ''' insert needs exactly seven parameters: the three keys, this date, FINISHING_FLG,
    ''' LASTUPDUSER_CD and LASTUPD_DT.
    ''' </summary>
    Public Const prmINSPECT1_DT = "@INSPECT1_DT"
    ''' <summary>
    ''' prmINSPECT2_DT and prmINSPECT3_DT appear only in sqlUpdInspect. That update assigns all
    ''' three dates every time, so a caller changing one date must resend the current values of the
    ''' other two, or they are overwritten.
    ''' </summary>
    Public Const prmINSPECT2_DT = "@INSPECT2_DT"
    Public Const prmINSPECT3_DT = "@INSPECT3_DT"
#End Region

#Region "コメント用"
    Public Const prmINSPECT001_1 = "@INSPECT001_1"
    ''' <summary>
    ''' In sqlSel, the INSPECTnnn_1 column of group n sits at ordinal 6 + 4 * (n - 1), counting from
    ''' zero, with _2, _3 and DOCTORnnn_CD following it. Group 1 therefore occupies ordinals 6 to 9.
    ''' </summary>
    Public Const prmINSPECT001_2 = "@INSPECT001_2"
    Public Const prmINSPECT001_3 = "@INSPECT001_3"
    ''' <summary>
    ''' DOCTOR001_CD is a column of LORRIRIA_INSPECT written only by sqlUpdInspect. None of these
    ''' statements copies the stay's DOCTOR_CD from LORRIRIA_CH into it, so any such default has to
    ''' be set by the caller.
    ''' </summary>
    Public Const prmDOCTOR001_CD = "@DOCTOR001_CD"

    ''' <summary>
    ''' Group 002 follows at ordinals 10 to 13 of sqlSel, which is 6 + 4 * 1 = 10.
    ''' </summary>
    Public Const prmINSPECT002_1 = "@INSPECT002_1"
    Public Const prmINSPECT002_2 = "@INSPECT002_2"
    Public Const prmINSPECT002_3 = "@INSPECT002_3"
    Public Const prmDOCTOR002_CD = "@DOCTOR002_CD"

    Public Const prmINSPECT003_1 = "@INSPECT003_1"
    Public Const prmINSPECT003_2 = "@INSPECT003_2"
    Public Const prmINSPECT003_3 = "@INSPECT003_3"
    Public Const prmDOCTOR003_CD = "@DOCTOR003_CD"

    Public Const prmINSPECT004_1 = "@INSPECT004_1"
    Public Const prmINSPECT004_2 = "@INSPECT004_2"
    Public Const prmINSPECT004_3 = "@INSPECT004_3"
    Public Const prmDOCTOR004_CD = "@DOCTOR004_CD"

    Public Const prmINSPECT005_1 = "@INSPECT005_1"
    Public Const prmINSPECT005_2 = "@INSPECT005_2"
    Public Const prmINSPECT005_3 = "@INSPECT005_3"
    Public Const prmDOCTOR005_CD = "@DOCTOR005_CD"

    Public Const prmINSPECT006_1 = "@INSPECT006_1"
    Public Const prmINSPECT006_2 = "@INSPECT006_2"
    Public Const prmINSPECT006_3 = "@INSPECT006_3"
    Public Const prmDOCTOR006_CD = "@DOCTOR006_CD"

    Public Const prmINSPECT007_1 = "@INSPECT007_1"
    Public Const prmINSPECT007_2 = "@INSPECT007_2"
    Public Const prmINSPECT007_3 = "@INSPECT007_3"
    Public Const prmDOCTOR007_CD = "@DOCTOR007_CD"

    Public Const prmINSPECT008_1 = "@INSPECT008_1"
    Public Const prmINSPECT008_2 = "@INSPECT008_2"
    Public Const prmINSPECT008_3 = "@INSPECT008_3"
    Public Const prmDOCTOR008_CD = "@DOCTOR008_CD"

    Public Const prmINSPECT009_1 = "@INSPECT009_1"
    Public Const prmINSPECT009_2 = "@INSPECT009_2"
    Public Const prmINSPECT009_3 = "@INSPECT009_3"
    Public Const prmDOCTOR009_CD = "@DOCTOR009_CD"

    ''' <summary>
    ''' Group 010 starts at ordinal 6 + 4 * 9 = 42 of sqlSel, so its four columns are 42 to 45.
    ''' </summary>
    Public Const prmINSPECT010_1 = "@INSPECT010_1"
    Public Const prmINSPECT010_2 = "@INSPECT010_2"
    Public Const prmINSPECT010_3 = "@INSPECT010_3"
    Public Const prmDOCTOR010_CD = "@DOCTOR010_CD"

    Public Const prmINSPECT011_1 = "@INSPECT011_1"
    Public Const prmINSPECT011_2 = "@INSPECT011_2"
    Public Const prmINSPECT011_3 = "@INSPECT011_3"
    Public Const prmDOCTOR011_CD = "@DOCTOR011_CD"

    Public Const prmINSPECT012_1 = "@INSPECT012_1"
    Public Const prmINSPECT012_2 = "@INSPECT012_2"
    Public Const prmINSPECT012_3 = "@INSPECT012_3"
    Public Const prmDOCTOR012_CD = "@DOCTOR012_CD"

    Public Const prmINSPECT013_1 = "@INSPECT013_1"
    Public Const prmINSPECT013_2 = "@INSPECT013_2"
    Public Const prmINSPECT013_3 = "@INSPECT013_3"
    Public Const prmDOCTOR013_CD = "@DOCTOR013_CD"

    Public Const prmINSPECT014_1 = "@INSPECT014_1"
    Public Const prmINSPECT014_2 = "@INSPECT014_2"
    Public Const prmINSPECT014_3 = "@INSPECT014_3"
    Public Const prmDOCTOR014_CD = "@DOCTOR014_CD"

    Public Const prmINSPECT015_1 = "@INSPECT015_1"
    Public Const prmINSPECT015_2 = "@INSPECT015_2"
    Public Const prmINSPECT015_3 = "@INSPECT015_3"
    Public Const prmDOCTOR015_CD = "@DOCTOR015_CD"

    Public Const prmINSPECT016_1 = "@INSPECT016_1"
    Public Const prmINSPECT016_2 = "@INSPECT016_2"
    Public Const prmINSPECT016_3 = "@INSPECT016_3"
    Public Const prmDOCTOR016_CD = "@DOCTOR016_CD"

    Public Const prmINSPECT017_1 = "@INSPECT017_1"
    Public Const prmINSPECT017_2 = "@INSPECT017_2"
    Public Const prmINSPECT017_3 = "@INSPECT017_3"
    Public Const prmDOCTOR017_CD = "@DOCTOR017_CD"

    Public Const prmINSPECT018_1 = "@INSPECT018_1"
    Public Const prmINSPECT018_2 = "@INSPECT018_2"
    Public Const prmINSPECT018_3 = "@INSPECT018_3"
    Public Const prmDOCTOR018_CD = "@DOCTOR018_CD"

    Public Const prmINSPECT019_1 = "@INSPECT019_1"
    Public Const prmINSPECT019_2 = "@INSPECT019_2"
    Public Const prmINSPECT019_3 = "@INSPECT019_3"
    Public Const prmDOCTOR019_CD = "@DOCTOR019_CD"

    ''' <summary>
    ''' Group 020 starts at ordinal 6 + 4 * 19 = 82 of sqlSel and runs to 85.
    ''' </summary>
    Public Const prmINSPECT020_1 = "@INSPECT020_1"
    Public Const prmINSPECT020_2 = "@INSPECT020_2"
    Public Const prmINSPECT020_3 = "@INSPECT020_3"
    Public Const prmDOCTOR020_CD = "@DOCTOR020_CD"

    Public Const prmINSPECT021_1 = "@INSPECT021_1"
    Public Const prmINSPECT021_2 = "@INSPECT021_2"
    Public Const prmINSPECT021_3 = "@INSPECT021_3"
    Public Const prmDOCTOR021_CD = "@DOCTOR021_CD"

    Public Const prmINSPECT022_1 = "@INSPECT022_1"
    Public Const prmINSPECT022_2 = "@INSPECT022_2"
    Public Const prmINSPECT022_3 = "@INSPECT022_3"
    Public Const prmDOCTOR022_CD = "@DOCTOR022_CD"

    Public Const prmINSPECT023_1 = "@INSPECT023_1"
    Public Const prmINSPECT023_2 = "@INSPECT023_2"
    Public Const prmINSPECT023_3 = "@INSPECT023_3"
    Public Const prmDOCTOR023_CD = "@DOCTOR023_CD"

    Public Const prmINSPECT024_1 = "@INSPECT024_1"
    Public Const prmINSPECT024_2 = "@INSPECT024_2"
    Public Const prmINSPECT024_3 = "@INSPECT024_3"
    Public Const prmDOCTOR024_CD = "@DOCTOR024_CD"

    Public Const prmINSPECT025_1 = "@INSPECT025_1"
    Public Const prmINSPECT025_2 = "@INSPECT025_2"
    Public Const prmINSPECT025_3 = "@INSPECT025_3"
    Public Const prmDOCTOR025_CD = "@DOCTOR025_CD"

    Public Const prmINSPECT026_1 = "@INSPECT026_1"
    Public Const prmINSPECT026_2 = "@INSPECT026_2"
    Public Const prmINSPECT026_3 = "@INSPECT026_3"
    Public Const prmDOCTOR026_CD = "@DOCTOR026_CD"

    Public Const prmINSPECT027_1 = "@INSPECT027_1"
    Public Const prmINSPECT027_2 = "@INSPECT027_2"
    Public Const prmINSPECT027_3 = "@INSPECT027_3"
    Public Const prmDOCTOR027_CD = "@DOCTOR027_CD"

    Public Const prmINSPECT028_1 = "@INSPECT028_1"
    Public Const prmINSPECT028_2 = "@INSPECT028_2"
    Public Const prmINSPECT028_3 = "@INSPECT028_3"
    Public Const prmDOCTOR028_CD = "@DOCTOR028_CD"

    Public Const prmINSPECT029_1 = "@INSPECT029_1"
    Public Const prmINSPECT029_2 = "@INSPECT029_2"
    Public Const prmINSPECT029_3 = "@INSPECT029_3"
    Public Const prmDOCTOR029_CD = "@DOCTOR029_CD"

    ''' <summary>
    ''' Group 030 starts at ordinal 6 + 4 * 29 = 122 of sqlSel and runs to 125.
    ''' </summary>
    Public Const prmINSPECT030_1 = "@INSPECT030_1"
    Public Const prmINSPECT030_2 = "@INSPECT030_2"
    Public Const prmINSPECT030_3 = "@INSPECT030_3"
    Public Const prmDOCTOR030_CD = "@DOCTOR030_CD"

    Public Const prmINSPECT031_1 = "@INSPECT031_1"
    Public Const prmINSPECT031_2 = "@INSPECT031_2"
    Public Const prmINSPECT031_3 = "@INSPECT031_3"
    Public Const prmDOCTOR031_CD = "@DOCTOR031_CD"

    Public Const prmINSPECT032_1 = "@INSPECT032_1"
    Public Const prmINSPECT032_2 = "@INSPECT032_2"
    Public Const prmINSPECT032_3 = "@INSPECT032_3"
    Public Const prmDOCTOR032_CD = "@DOCTOR032_CD"

    Public Const prmINSPECT033_1 = "@INSPECT033_1"
    Public Const prmINSPECT033_2 = "@INSPECT033_2"
    Public Const prmINSPECT033_3 = "@INSPECT033_3"
    Public Const prmDOCTOR033_CD = "@DOCTOR033_CD"

    Public Const prmINSPECT034_1 = "@INSPECT034_1"
    Public Const prmINSPECT034_2 = "@INSPECT034_2"
    Public Const prmINSPECT034_3 = "@INSPECT034_3"
    Public Const prmDOCTOR034_CD = "@DOCTOR034_CD"

    Public Const prmINSPECT035_1 = "@INSPECT035_1"
    Public Const prmINSPECT035_2 = "@INSPECT035_2"
    Public Const prmINSPECT035_3 = "@INSPECT035_3"
    Public Const prmDOCTOR035_CD = "@DOCTOR035_CD"

    Public Const prmINSPECT036_1 = "@INSPECT036_1"
    Public Const prmINSPECT036_2 = "@INSPECT036_2"
    Public Const prmINSPECT036_3 = "@INSPECT036_3"
    Public Const prmDOCTOR036_CD = "@DOCTOR036_CD"

    Public Const prmINSPECT037_1 = "@INSPECT037_1"
    Public Const prmINSPECT037_2 = "@INSPECT037_2"
    Public Const prmINSPECT037_3 = "@INSPECT037_3"
    Public Const prmDOCTOR037_CD = "@DOCTOR037_CD"

    Public Const prmINSPECT038_1 = "@INSPECT038_1"
    Public Const prmINSPECT038_2 = "@INSPECT038_2"
    Public Const prmINSPECT038_3 = "@INSPECT038_3"
    Public Const prmDOCTOR038_CD = "@DOCTOR038_CD"

    Public Const prmINSPECT039_1 = "@INSPECT039_1"
    Public Const prmINSPECT039_2 = "@INSPECT039_2"
    Public Const prmINSPECT039_3 = "@INSPECT039_3"
    Public Const prmDOCTOR039_CD = "@DOCTOR039_CD"

    ''' <summary>
    ''' Group 040 is the last one, at ordinals 162 to 165 of sqlSel. Both sqlSel and sqlUpdInspect
    ''' spell out every group by hand. A new group needs its constants here plus matching entries in
    ''' both SQL strings, and in sqlSel it moves AUDITOR_CD and the columns after it by four
    ''' ordinals.
    ''' </summary>
    Public Const prmINSPECT040_1 = "@INSPECT040_1"
    Public Const prmINSPECT040_2 = "@INSPECT040_2"
    Public Const prmINSPECT040_3 = "@INSPECT040_3"
    Public Const prmDOCTOR040_CD = "@DOCTOR040_CD"
#End Region


    ''' <summary>
    ''' sqlUpdInspect writes every data column in one statement: 3 dates, 160 comment parameters,
    ''' these three, and the two last-update values, then filters on the 3 keys. That makes 171
    ''' parameters, and each one must be supplied even when its value is unchanged. If no row has
    ''' the key, the update succeeds while touching zero rows, so the insert has to run first.
    ''' </summary>
    Public Const prmAUDITOR_CD = "@AUDITOR_CD"
    ''' <summary>
    ''' FINISHING_FLG is set by both sqlInsInspect and sqlUpdInspect. The update always overwrites
    ''' it, so the caller must pass the current flag along with any other change.
    ''' </summary>
    Public Const prmFINISHING_FLG = "@FINISHING_FLG"
    ''' <summary>
    ''' prmINSPECT_FINISHING_DT is used only by sqlUpdInspect. Nothing in these statements ties its
    ''' value to FINISHING_FLG, so keeping the two consistent is up to the caller.
    ''' </summary>
    Public Const prmINSPECT_FINISHING_DT = "@INSPECT_FINISHING_DT"

    ''' <summary>
    ''' LASTUPDUSER_CD and LASTUPD_DT are written by both the insert and the update. None of the
    ''' selects here reads them, and they have no itm constant.
    ''' </summary>
    Public Const prmLASTUPDUSER_CD = "@LASTUPDUSER_CD"
    ''' <summary>
    ''' The statements take the last-update time only from this parameter rather than from a server
    ''' clock function. The stored timestamp is therefore whatever the caller supplies.
    ''' </summary>
    Public Const prmLASTUPD_DT = "@LASTUPD_DT"


#Region "--SQLステートメント --"

#Region "患者情報取得SQL"
    '検索SQL
    Public Const sqlSel As String = "" _
        + "SELECT  PATIENT_NO, " _
        + "HSP_HISTORY_NO, " _
        + "CH_NO,  " _
        + "INSPECT1_DT, " _
        + "INSPECT2_DT, " _
        + "INSPECT3_DT,  " _
        + "INSPECT001_1, " _
        + "INSPECT001_2, " _
        + "INSPECT001_3, " _
        + "DOCTOR001_CD,  " _
        + "INSPECT002_1, " _
        + "INSPECT002_2, " _
        + "INSPECT002_3, " _
        + "DOCTOR002_CD,  " _
        + "INSPECT003_1, " _
        + "INSPECT003_2, " _
        + "INSPECT003_3, " _
        + "DOCTOR003_CD,  " _
        + "INSPECT004_1, " _
        + "INSPECT004_2, " _
        + "INSPECT004_3, " _
        + "DOCTOR004_CD,  " _
        + "INSPECT005_1, " _
        + "INSPECT005_2, " _
        + "INSPECT005_3, " _
        + "DOCTOR005_CD,  " _
        + "INSPECT006_1, " _
        + "INSPECT006_2, " _
        + "INSPECT006_3, " _
        + "DOCTOR006_CD,  " _
        + "INSPECT007_1, " _
        + "INSPECT007_2, " _
        + "INSPECT007_3, " _
        + "DOCTOR007_CD,  " _
        + "INSPECT008_1, " _
        + "INSPECT008_2, " _
        + "INSPECT008_3, " _
        + "DOCTOR008_CD,  " _
        + "INSPECT009_1, " _
        + "INSPECT009_2, " _
        + "INSPECT009_3, " _
        + "DOCTOR009_CD,  " _
        + "INSPECT010_1, " _
        + "INSPECT010_2, " _
        + "INSPECT010_3, " _
        + "DOCTOR010_CD,  " _
        + "INSPECT011_1, " _
        + "INSPECT011_2, " _
        + "INSPECT011_3, " _
        + "DOCTOR011_CD,  " _
        + "INSPECT012_1, " _
        + "INSPECT012_2, " _
        + "INSPECT012_3, " _
        + "DOCTOR012_CD,  " _
        + "INSPECT013_1, " _
        + "INSPECT013_2, " _
        + "INSPECT013_3, " _
        + "DOCTOR013_CD,  " _
        + "INSPECT014_1, " _
        + "INSPECT014_2, " _
        + "INSPECT014_3, " _
        + "DOCTOR014_CD,  " _
        + "INSPECT015_1, " _
        + "INSPECT015_2, " _
        + "INSPECT015_3, " _
        + "DOCTOR015_CD,  " _
        + "INSPECT016_1, " _
        + "INSPECT016_2, " _
        + "INSPECT016_3, " _
        + "DOCTOR016_CD,  " _
        + "INSPECT017_1, " _
        + "INSPECT017_2, " _
        + "INSPECT017_3, " _
        + "DOCTOR017_CD,  " _
        + "INSPECT018_1, " _
        + "INSPECT018_2, " _
        + "INSPECT018_3, " _
        + "DOCTOR018_CD,  " _
        + "INSPECT019_1, " _
        + "INSPECT019_2, " _
        + "INSPECT019_3, " _
        + "DOCTOR019_CD,  " _
        + "INSPECT020_1, " _
        + "INSPECT020_2, " _
        + "INSPECT020_3, " _
        + "DOCTOR020_CD,  " _
        + "INSPECT021_1, " _
        + "INSPECT021_2, " _
        + "INSPECT021_3, " _
        + "DOCTOR021_CD,  " _
        + "INSPECT022_1, " _
        + "INSPECT022_2, " _
        + "INSPECT022_3, " _
        + "DOCTOR022_CD,  " _
        + "INSPECT023_1, " _
        + "INSPECT023_2, " _
        + "INSPECT023_3, " _
        + "DOCTOR023_CD,  " _
        + "INSPECT024_1, " _
        + "INSPECT024_2, " _
        + "INSPECT024_3, " _
        + "DOCTOR024_CD,  " _
        + "INSPECT025_1, " _
        + "INSPECT025_2, " _
        + "INSPECT025_3, " _
        + "DOCTOR025_CD,  " _
        + "INSPECT026_1, " _
        + "INSPECT026_2, " _
        + "INSPECT026_3, " _
        + "DOCTOR026_CD,  " _
        + "INSPECT027_1, " _
        + "INSPECT027_2, " _
        + "INSPECT027_3, " _
        + "DOCTOR027_CD,  " _
        + "INSPECT028_1, " _
        + "INSPECT028_2, " _
        + "INSPECT028_3, " _
        + "DOCTOR028_CD,  " _
        + "INSPECT029_1, " _
        + "INSPECT029_2, " _
        + "INSPECT029_3, " _
        + "DOCTOR029_CD,  " _
        + "INSPECT030_1, " _
        + "INSPECT030_2, " _
        + "INSPECT030_3, " _
        + "DOCTOR030_CD,  " _
        + "INSPECT031_1, " _
        + "INSPECT031_2, " _
        + "INSPECT031_3, " _
        + "DOCTOR031_CD,  " _
        + "INSPECT032_1, " _
        + "INSPECT032_2, " _
        + "INSPECT032_3, " _
        + "DOCTOR032_CD,  " _
        + "INSPECT033_1, " _
        + "INSPECT033_2, " _
        + "INSPECT033_3, " _
        + "DOCTOR033_CD,  " _
        + "INSPECT034_1, " _
        + "INSPECT034_2, " _
        + "INSPECT034_3, " _
        + "DOCTOR034_CD,  " _
        + "INSPECT035_1, " _
        + "INSPECT035_2, " _
        + "INSPECT035_3, " _
        + "DOCTOR035_CD,  " _
        + "INSPECT036_1, " _
        + "INSPECT036_2, " _
        + "INSPECT036_3, " _
        + "DOCTOR036_CD,  " _
        + "INSPECT037_1, " _
        + "INSPECT037_2, " _
        + "INSPECT037_3, " _
        + "DOCTOR037_CD,  " _
        + "INSPECT038_1, " _
        + "INSPECT038_2, " _
        + "INSPECT038_3, " _
        + "DOCTOR038_CD,  " _
        + "INSPECT039_1, " _
        + "INSPECT039_2, " _
        + "INSPECT039_3, " _
        + "DOCTOR039_CD,  " _
        + "INSPECT040_1, " _
        + "INSPECT040_2, " _
        + "INSPECT040_3, " _
        + "DOCTOR040_CD,  " _
        + "AUDITOR_CD, " _
        + "FINISHING_FLG, " _
        + "INSPECT_FINISHING_DT " _
        + "FROM LORRIRIA_INSPECT INS " _
        + "WHERE PATIENT_NO = " + prmPATIENT_NO _
        + "   AND HSP_HISTORY_NO = " + prmHSP_HISTORY_NO _
        + "   AND CH_NO = " + prmCH_NO

    '患者情報取得SQL
    Public Const sqlSel_Patient_Info As String = "" _
        + "SELECT  BI.PATIENT_NO, " _
        + " BI.PATIENT_NM, " _
        + " BI.BIRTH_DT, " _
        + " GEN.GENDER_NM, " _
        + " CH.HSP_HISTORY_NO, " _
        + " CH.CH_NO, " _
        + " CH.BYOREKI_NO, " _
        + " DEP.DEPT_RNM, " _
        + " WAR.WARD_NM, " _
        + " CH.START_DT, " _
        + " CH.END_DT, " _
        + " OHC.OUT_HSP_CNL_RNM, " _
        + " HSC.HSP_CNL_RNM, " _
        + " OHO.OUT_HSP_OUTCOME_RNM, " _
        + " CH.DOCTOR_CD, " _
        + " SF.STAFF_NM " _
        + "FROM QUAVOTEC_BASICINFO BI " _
        + "INNER JOIN LORRIRIA_CH CH " _
        + " ON BI.PATIENT_NO = CH.PATIENT_NO " _
        + " AND CH.HSP_HISTORY_NO = " + prmHSP_HISTORY_NO + " " _
        + " AND CH.CH_NO = " + prmCH_NO + " " _
        + "LEFT JOIN MTM_DEPT DEP " _
        + " ON CH.DEPT_CD = DEP.DEPT_CD " _
        + " LEFT JOIN MTM_OUT_HSP_CNL OHC " _
        + " ON CH.END_CNL_CD = OHC.OUT_HSP_CNL_CD " _
        + " LEFT JOIN MTM_HSP_CNL HSC " _
        + " ON CH.START_CNL_CD = HSC.HSP_CNL_CD" _
        + " LEFT JOIN MTM_OUT_HSP_OUTCOME	OHO " _
        + " ON CH.END_OUTCOME_CD = OHO.OUT_HSP_OUTCOME_CD " _
        + " LEFT JOIN MTM_WARD	WAR " _
        + " On CH.WARD_CD = WAR.WARD_CD " _
        + " LEFT JOIN XTM_GENDER GEN " _
        + " ON BI.GENDER_CD = GEN.GENDER_CD " _
        + " LEFT JOIN XTM_STAFF SF " _
        + " ON CH.DOCTOR_CD = SF.STAFF_CD " _
        + " WHERE BI.PATIENT_NO = " + prmPATIENT_NO

#End Region

#Region "貸出アイテム取得SQL"
    '貸出用の項目を取得する
    Public Const sqlSelLendItem = "" _
            & "SELECT " _
            & " PATIENT_NO, " _
            & " HSP_HISTORY_NO, " _
            & " CH_NO, " _
            & " CASE WHEN RECORD_RECEIPT_DT IS NULL " _
            & "  THEN '' " _
            & "  ELSE CONVERT(varchar, RECORD_RECEIPT_DT, 111) " _
            & " END AS RECORD_RECEIPT_DT, " _
            & " RECORD_ARG_STATUS_CD, " _
            & " RECORD_MNGSTATUS_CD, " _
            & " CASE WHEN SUMMARY_RECEIPT_DT IS NULL " _
            & "  THEN '' " _
            & "  ELSE CONVERT(varchar, SUMMARY_RECEIPT_DT, 111) " _
            & " END AS SUMMARY_RECEIPT_DT, " _
            & " SUMMARY_MNGSTATUS_CD, " _
            & " SUMMARY_MAKER_CD" _
            & " FROM LORRIRIA_LENDITM " _
            & " WITH(UPDLOCK,ROWLOCK,NOWAIT) " _
        + " WHERE PATIENT_NO = " + prmPATIENT_NO _
        + "   AND HSP_HISTORY_NO = " + prmHSP_HISTORY_NO _
        + "   AND CH_NO = " + prmCH_NO
#End Region

#Region "検査情報追加SQL"
    '追加SQL
    Public Const sqlInsInspect As String = "" _
        + "INSERT INTO LORRIRIA_INSPECT ( " _
        + " PATIENT_NO, " _
        + " HSP_HISTORY_NO, " _
        + " CH_NO, " _
        + " INSPECT1_DT, " _
        + " FINISHING_FLG, " _
        + " LASTUPDUSER_CD, " _
        + " LASTUPD_DT " _
        + ") VALUES ( " _
        + " " + prmPATIENT_NO + ", " _
        + " " + prmHSP_HISTORY_NO + ", " _
        + " " + prmCH_NO + ", " _
        + " " + prmINSPECT1_DT + ", " _
        + " " + prmFINISHING_FLG + ", " _
        + " " + prmLASTUPDUSER_CD + ", " _
        + " " + prmLASTUPD_DT + " " _
        + ")"
#End Region

#Region "検査情報更新SQL"
    '更新SQL
    Public Const sqlUpdInspect As String = "" _
        + "UPDATE LORRIRIA_INSPECT SET " _
        + " INSPECT1_DT = " + prmINSPECT1_DT + ", " _
        + " INSPECT2_DT = " + prmINSPECT2_DT + ", " _
        + " INSPECT3_DT = " + prmINSPECT3_DT + ", " _
        + " INSPECT001_1 = " + prmINSPECT001_1 + ", " _
        + " INSPECT001_2 = " + prmINSPECT001_2 + ", " _
        + " INSPECT001_3 = " + prmINSPECT001_3 + ", " _
        + " DOCTOR001_CD = " + prmDOCTOR001_CD + ", " _
        + " INSPECT002_1 = " + prmINSPECT002_1 + ", " _
        + " INSPECT002_2 = " + prmINSPECT002_2 + ", " _
        + " INSPECT002_3 = " + prmINSPECT002_3 + ", " _
        + " DOCTOR002_CD = " + prmDOCTOR002_CD + ", " _
        + " INSPECT003_1 = " + prmINSPECT003_1 + ", " _
        + " INSPECT003_2 = " + prmINSPECT003_2 + ", " _
        + " INSPECT003_3 = " + prmINSPECT003_3 + ", " _
        + " DOCTOR003_CD = " + prmDOCTOR003_CD + ", " _
        + " INSPECT004_1 = " + prmINSPECT004_1 + ", " _
        + " INSPECT004_2 = " + prmINSPECT004_2 + ", " _
        + " INSPECT004_3 = " + prmINSPECT004_3 + ", " _
        + " DOCTOR004_CD = " + prmDOCTOR004_CD + ", " _
        + " INSPECT005_1 = " + prmINSPECT005_1 + ", " _
        + " INSPECT005_2 = " + prmINSPECT005_2 + ", " _
        + " INSPECT005_3 = " + prmINSPECT005_3 + ", " _
        + " DOCTOR005_CD = " + prmDOCTOR005_CD + ", " _
        + " INSPECT006_1 = " + prmINSPECT006_1 + ", " _
        + " INSPECT006_2 = " + prmINSPECT006_2 + ", " _
        + " INSPECT006_3 = " + prmINSPECT006_3 + ", " _
        + " DOCTOR006_CD = " + prmDOCTOR006_CD + ", " _
        + " INSPECT007_1 = " + prmINSPECT007_1 + ", " _
        + " INSPECT007_2 = " + prmINSPECT007_2 + ", " _
        + " INSPECT007_3 = " + prmINSPECT007_3 + ", " _
        + " DOCTOR007_CD = " + prmDOCTOR007_CD + ", " _
        + " INSPECT008_1 = " + prmINSPECT008_1 + ", " _
        + " INSPECT008_2 = " + prmINSPECT008_2 + ", " _
        + " INSPECT008_3 = " + prmINSPECT008_3 + ", " _
        + " DOCTOR008_CD = " + prmDOCTOR008_CD + ", " _
        + " INSPECT009_1 = " + prmINSPECT009_1 + ", " _
        + " INSPECT009_2 = " + prmINSPECT009_2 + ", " _
        + " INSPECT009_3 = " + prmINSPECT009_3 + ", " _
        + " DOCTOR009_CD = " + prmDOCTOR009_CD + ", " _
        + " INSPECT010_1 = " + prmINSPECT010_1 + ", " _
        + " INSPECT010_2 = " + prmINSPECT010_2 + ", " _
        + " INSPECT010_3 = " + prmINSPECT010_3 + ", " _
        + " DOCTOR010_CD = " + prmDOCTOR010_CD + ", " _
        + " INSPECT011_1 = " + prmINSPECT011_1 + ", " _
        + " INSPECT011_2 = " + prmINSPECT011_2 + ", " _
        + " INSPECT011_3 = " + prmINSPECT011_3 + ", " _
        + " DOCTOR011_CD = " + prmDOCTOR011_CD + ", " _
        + " INSPECT012_1 = " + prmINSPECT012_1 + ", " _
        + " INSPECT012_2 = " + prmINSPECT012_2 + ", " _
        + " INSPECT012_3 = " + prmINSPECT012_3 + ", " _
        + " DOCTOR012_CD = " + prmDOCTOR012_CD + ", " _
        + " INSPECT013_1 = " + prmINSPECT013_1 + ", " _
        + " INSPECT013_2 = " + prmINSPECT013_2 + ", " _
        + " INSPECT013_3 = " + prmINSPECT013_3 + ", " _
        + " DOCTOR013_CD = " + prmDOCTOR013_CD + ", " _
        + " INSPECT014_1 = " + prmINSPECT014_1 + ", " _
        + " INSPECT014_2 = " + prmINSPECT014_2 + ", " _
        + " INSPECT014_3 = " + prmINSPECT014_3 + ", " _
        + " DOCTOR014_CD = " + prmDOCTOR014_CD + ", " _
        + " INSPECT015_1 = " + prmINSPECT015_1 + ", " _
        + " INSPECT015_2 = " + prmINSPECT015_2 + ", " _
        + " INSPECT015_3 = " + prmINSPECT015_3 + ", " _
        + " DOCTOR015_CD = " + prmDOCTOR015_CD + ", " _
        + " INSPECT016_1 = " + prmINSPECT016_1 + ", " _
        + " INSPECT016_2 = " + prmINSPECT016_2 + ", " _
        + " INSPECT016_3 = " + prmINSPECT016_3 + ", " _
        + " DOCTOR016_CD = " + prmDOCTOR016_CD + ", " _
        + " INSPECT017_1 = " + prmINSPECT017_1 + ", " _
        + " INSPECT017_2 = " + prmINSPECT017_2 + ", " _
        + " INSPECT017_3 = " + prmINSPECT017_3 + ", " _
        + " DOCTOR017_CD = " + prmDOCTOR017_CD + ", " _
        + " INSPECT018_1 = " + prmINSPECT018_1 + ", " _
        + " INSPECT018_2 = " + prmINSPECT018_2 + ", " _
        + " INSPECT018_3 = " + prmINSPECT018_3 + ", " _
        + " DOCTOR018_CD = " + prmDOCTOR018_CD + ", " _
        + " INSPECT019_1 = " + prmINSPECT019_1 + ", " _
        + " INSPECT019_2 = " + prmINSPECT019_2 + ", " _
        + " INSPECT019_3 = " + prmINSPECT019_3 + ", " _
        + " DOCTOR019_CD = " + prmDOCTOR019_CD + ", " _
        + " INSPECT020_1 = " + prmINSPECT020_1 + ", " _
        + " INSPECT020_2 = " + prmINSPECT020_2 + ", " _
        + " INSPECT020_3 = " + prmINSPECT020_3 + ", " _
        + " DOCTOR020_CD = " + prmDOCTOR020_CD + ", " _
        + " INSPECT021_1 = " + prmINSPECT021_1 + ", " _
        + " INSPECT021_2 = " + prmINSPECT021_2 + ", " _
        + " INSPECT021_3 = " + prmINSPECT021_3 + ", " _
        + " DOCTOR021_CD = " + prmDOCTOR021_CD + ", " _
        + " INSPECT022_1 = " + prmINSPECT022_1 + ", " _
        + " INSPECT022_2 = " + prmINSPECT022_2 + ", " _
        + " INSPECT022_3 = " + prmINSPECT022_3 + ", " _
        + " DOCTOR022_CD = " + prmDOCTOR022_CD + ", " _
        + " INSPECT023_1 = " + prmINSPECT023_1 + ", " _
        + " INSPECT023_2 = " + prmINSPECT023_2 + ", " _
        + " INSPECT023_3 = " + prmINSPECT023_3 + ", " _
        + " DOCTOR023_CD = " + prmDOCTOR023_CD + ", " _
        + " INSPECT024_1 = " + prmINSPECT024_1 + ", " _
        + " INSPECT024_2 = " + prmINSPECT024_2 + ", " _
        + " INSPECT024_3 = " + prmINSPECT024_3 + ", " _
        + " DOCTOR024_CD = " + prmDOCTOR024_CD + ", " _
        + " INSPECT025_1 = " + prmINSPECT025_1 + ", " _
        + " INSPECT025_2 = " + prmINSPECT025_2 + ", " _
        + " INSPECT025_3 = " + prmINSPECT025_3 + ", " _
        + " DOCTOR025_CD = " + prmDOCTOR025_CD + ", " _
        + " INSPECT026_1 = " + prmINSPECT026_1 + ", " _
        + " INSPECT026_2 = " + prmINSPECT026_2 + ", " _
        + " INSPECT026_3 = " + prmINSPECT026_3 + ", " _
        + " DOCTOR026_CD = " + prmDOCTOR026_CD + ", " _
        + " INSPECT027_1 = " + prmINSPECT027_1 + ", " _
        + " INSPECT027_2 = " + prmINSPECT027_2 + ", " _
        + " INSPECT027_3 = " + prmINSPECT027_3 + ", " _
        + " DOCTOR027_CD = " + prmDOCTOR027_CD + ", " _
        + " INSPECT028_1 = " + prmINSPECT028_1 + ", " _
        + " INSPECT028_2 = " + prmINSPECT028_2 + ", " _
        + " INSPECT028_3 = " + prmINSPECT028_3 + ", " _
        + " DOCTOR028_CD = " + prmDOCTOR028_CD + ", " _
        + " INSPECT029_1 = " + prmINSPECT029_1 + ", " _
        + " INSPECT029_2 = " + prmINSPECT029_2 + ", " _
        + " INSPECT029_3 = " + prmINSPECT029_3 + ", " _
        + " DOCTOR029_CD = " + prmDOCTOR029_CD + ", " _
        + " INSPECT030_1 = " + prmINSPECT030_1 + ", " _
        + " INSPECT030_2 = " + prmINSPECT030_2 + ", " _
        + " INSPECT030_3 = " + prmINSPECT030_3 + ", " _
        + " DOCTOR030_CD = " + prmDOCTOR030_CD + ", " _
        + " INSPECT031_1 = " + prmINSPECT031_1 + ", " _
        + " INSPECT031_2 = " + prmINSPECT031_2 + ", " _
        + " INSPECT031_3 = " + prmINSPECT031_3 + ", " _
        + " DOCTOR031_CD = " + prmDOCTOR031_CD + ", " _
        + " INSPECT032_1 = " + prmINSPECT032_1 + ", " _
        + " INSPECT032_2 = " + prmINSPECT032_2 + ", " _
        + " INSPECT032_3 = " + prmINSPECT032_3 + ", " _
        + " DOCTOR032_CD = " + prmDOCTOR032_CD + ", " _
        + " INSPECT033_1 = " + prmINSPECT033_1 + ", " _
        + " INSPECT033_2 = " + prmINSPECT033_2 + ", " _
        + " INSPECT033_3 = " + prmINSPECT033_3 + ", " _
        + " DOCTOR033_CD = " + prmDOCTOR033_CD + ", " _
        + " INSPECT034_1 = " + prmINSPECT034_1 + ", " _
        + " INSPECT034_2 = " + prmINSPECT034_2 + ", " _
        + " INSPECT034_3 = " + prmINSPECT034_3 + ", " _
        + " DOCTOR034_CD = " + prmDOCTOR034_CD + ", " _
        + " INSPECT035_1 = " + prmINSPECT035_1 + ", " _
        + " INSPECT035_2 = " + prmINSPECT035_2 + ", " _
        + " INSPECT035_3 = " + prmINSPECT035_3 + ", " _
        + " DOCTOR035_CD = " + prmDOCTOR035_CD + ", " _
        + " INSPECT036_1 = " + prmINSPECT036_1 + ", " _
        + " INSPECT036_2 = " + prmINSPECT036_2 + ", " _
        + " INSPECT036_3 = " + prmINSPECT036_3 + ", " _
        + " DOCTOR036_CD = " + prmDOCTOR036_CD + ", " _
        + " INSPECT037_1 = " + prmINSPECT037_1 + ", " _
        + " INSPECT037_2 = " + prmINSPECT037_2 + ", " _
        + " INSPECT037_3 = " + prmINSPECT037_3 + ", " _
        + " DOCTOR037_CD = " + prmDOCTOR037_CD + ", " _
        + " INSPECT038_1 = " + prmINSPECT038_1 + ", " _
        + " INSPECT038_2 = " + prmINSPECT038_2 + ", " _
        + " INSPECT038_3 = " + prmINSPECT038_3 + ", " _
        + " DOCTOR038_CD = " + prmDOCTOR038_CD + ", " _
        + " INSPECT039_1 = " + prmINSPECT039_1 + ", " _
        + " INSPECT039_2 = " + prmINSPECT039_2 + ", " _
        + " INSPECT039_3 = " + prmINSPECT039_3 + ", " _
        + " DOCTOR039_CD = " + prmDOCTOR039_CD + ", " _
        + " INSPECT040_1 = " + prmINSPECT040_1 + ", " _
        + " INSPECT040_2 = " + prmINSPECT040_2 + ", " _
        + " INSPECT040_3 = " + prmINSPECT040_3 + ", " _
        + " DOCTOR040_CD = " + prmDOCTOR040_CD + ", " _
        + " AUDITOR_CD = " + prmAUDITOR_CD + ", " _
        + " FINISHING_FLG = " + prmFINISHING_FLG + ", " _
        + " INSPECT_FINISHING_DT = " + prmINSPECT_FINISHING_DT + ", " _
        + " LASTUPDUSER_CD = " + prmLASTUPDUSER_CD + ", " _
        + " LASTUPD_DT = " + prmLASTUPD_DT + " " _
        + "WHERE PATIENT_NO = " + prmPATIENT_NO _
        + "   AND HSP_HISTORY_NO = " + prmHSP_HISTORY_NO _
        + "   AND CH_NO = " + prmCH_NO

#End Region

#Region "検査情報削除SQL"
    '削除SQL
    Public Const sqlDelInspect As String = "" _
            + "DELETE FROM LORRIRIA_INSPECT" _
            + " WHERE PATIENT_NO = " + prmPATIENT_NO _
            + "   AND HSP_HISTORY_NO = " + prmHSP_HISTORY_NO _
            + "   AND CH_NO = " + prmCH_NO

#End Region

#Region "MTM_INSPECT_TAB用のSQL"
    ''' <summary>
    ''' This query takes no parameters and returns every row of MTM_INSPECT_TAB sorted by TAB_CD.
    ''' Tabs built from it come out in code order, not name order. It places no locking hint on the
    ''' table, unlike sqlSelLendItem.
    ''' </summary>
    Public Const sqlSelMTM_Inspect_Tab As String = "SELECT TAB_CD, TAB_NM FROM MTM_INSPECT_TAB ORDER BY TAB_CD"

#End Region

#End Region

End Class
