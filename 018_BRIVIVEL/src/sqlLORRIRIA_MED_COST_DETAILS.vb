''' <summary>
''' Column names, parameter names and fixed SQL text for LORRIRIA_MED_COST_DETAILS. Every statement is a
''' constant, so values reach the database only through its @ placeholders.
''' </summary>
Public NotInheritable Class sqlLORRIRIA_MED_COST_DETAILS
    ' >>>>> Items <<<<<
    Public Const itmPATIENT_NO As String             = "PATIENT_NO"
    ''' <summary>
    ''' Each item value is spelled exactly as its column appears in the SELECT lists and the INSERT
    ''' column list below, so renaming a column means changing the item, the matching prompt and
    ''' every statement that names it. PATIENT_NO, MED_COST_DATE and SERIAL_NO together are the
    ''' three values every OneRec statement filters on.
    ''' </summary>
    Public Const itmMED_COST_DATE As String          = "MED_COST_DATE"
    ''' <summary>
    ''' SERIAL_NO is the second sort key after MED_COST_DATE, which orders several entries that
    ''' share a patient and a date.
    ''' </summary>
    Public Const itmSERIAL_NO As String              = "SERIAL_NO"
    ''' <summary>
    ''' DEPT_CD is the join column in the Plus statements. A row whose code has no match in MTM_DEPT
    ''' still comes back, with DEPT_NM and DEPT_RNM as null, because the join is a LEFT JOIN.
    ''' </summary>
    Public Const itmDEPT_CD As String                = "DEPT_CD"
    Public Const itmMNG_NO As String                 = "MNG_NO"
    ''' <summary>
    ''' The 45 numbered cost columns appear in the same order in both SELECT lists and in the INSERT
    ''' column and VALUES lists. A 46th would need an item, a prompt and an entry in each of those
    ''' four lists.
    ''' </summary>
    Public Const itmMED_COST01 As String             = "MED_COST01"
    Public Const itmMED_COST02 As String             = "MED_COST02"
    Public Const itmMED_COST03 As String             = "MED_COST03"
    Public Const itmMED_COST04 As String             = "MED_COST04"
    Public Const itmMED_COST05 As String             = "MED_COST05"
    Public Const itmMED_COST06 As String             = "MED_COST06"
    Public Const itmMED_COST07 As String             = "MED_COST07"
    Public Const itmMED_COST08 As String             = "MED_COST08"
    Public Const itmMED_COST09 As String             = "MED_COST09"
    Public Const itmMED_COST10 As String             = "MED_COST10"
    Public Const itmMED_COST11 As String             = "MED_COST11"
    Public Const itmMED_COST12 As String             = "MED_COST12"
    Public Const itmMED_COST13 As String             = "MED_COST13"
    Public Const itmMED_COST14 As String             = "MED_COST14"
    Public Const itmMED_COST15 As String             = "MED_COST15"
    Public Const itmMED_COST16 As String             = "MED_COST16"
    Public Const itmMED_COST17 As String             = "MED_COST17"
    Public Const itmMED_COST18 As String             = "MED_COST18"
    Public Const itmMED_COST19 As String             = "MED_COST19"
    Public Const itmMED_COST20 As String             = "MED_COST20"
    Public Const itmMED_COST21 As String             = "MED_COST21"
    Public Const itmMED_COST22 As String             = "MED_COST22"
    Public Const itmMED_COST23 As String             = "MED_COST23"
    Public Const itmMED_COST24 As String             = "MED_COST24"
    Public Const itmMED_COST25 As String             = "MED_COST25"
    Public Const itmMED_COST26 As String             = "MED_COST26"
    Public Const itmMED_COST27 As String             = "MED_COST27"
    Public Const itmMED_COST28 As String             = "MED_COST28"
    Public Const itmMED_COST29 As String             = "MED_COST29"
    Public Const itmMED_COST30 As String             = "MED_COST30"
    Public Const itmMED_COST31 As String             = "MED_COST31"
    Public Const itmMED_COST32 As String             = "MED_COST32"
    Public Const itmMED_COST33 As String             = "MED_COST33"
    Public Const itmMED_COST34 As String             = "MED_COST34"
    Public Const itmMED_COST35 As String             = "MED_COST35"
    Public Const itmMED_COST36 As String             = "MED_COST36"
    Public Const itmMED_COST37 As String             = "MED_COST37"
    Public Const itmMED_COST38 As String             = "MED_COST38"
    Public Const itmMED_COST39 As String             = "MED_COST39"
    Public Const itmMED_COST40 As String             = "MED_COST40"
    Public Const itmMED_COST41 As String             = "MED_COST41"
    Public Const itmMED_COST42 As String             = "MED_COST42"
    Public Const itmMED_COST43 As String             = "MED_COST43"
    Public Const itmMED_COST44 As String             = "MED_COST44"
    Public Const itmMED_COST45 As String             = "MED_COST45"
    ''' <summary>
    ''' These five columns follow the cost columns in every statement, in this order. The INSERT
    ''' binds all of them, so a caller must supply each one, audit columns included.
    ''' </summary>
    Public Const itmOTHER_DEPT_INFO As String        = "OTHER_DEPT_INFO"
    Public Const itmDATA_CAPTURE_DT As String        = "DATA_CAPTURE_DT"
    Public Const itmNEW_REG_DT As String             = "NEW_REG_DT"
    ''' <summary>
    ''' The only write statements in this class are INSERT and DELETE, so LASTUPDUSER_CD and
    ''' LASTUPD_DT hold whatever the caller bound when the row was inserted.
    ''' </summary>
    Public Const itmLASTUPDUSER_CD As String         = "LASTUPDUSER_CD"
    Public Const itmLASTUPD_DT As String             = "LASTUPD_DT"
    ' >>>>> Items for MTM_DEPT (Join Table) <<<<<
    Public Const itmDEPT_NM As String               = "DEPT_NM"
    ''' <summary>
    ''' DEPT_NM and DEPT_RNM are returned only by the Plus statements. Rows from the plain SELECTs
    ''' have no such columns.
    ''' </summary>
    Public Const itmDEPT_RNM As String              = "DEPT_RNM"
    ' >>>>> Prompts <<<<<
    Public Const prmPATIENT_NO As String             = "@PATIENT_NO"
    ''' <summary>
    ''' Each prompt is "@" followed by the item name, and it must match the placeholder text in the
    ''' statements character for character, or the parameter will not bind.
    ''' </summary>
    Public Const prmMED_COST_DATE As String          = "@MED_COST_DATE"
    Public Const prmSERIAL_NO As String              = "@SERIAL_NO"
    Public Const prmDEPT_CD As String                = "@DEPT_CD"
    Public Const prmMNG_NO As String                 = "@MNG_NO"
    ''' <summary>
    ''' The cost prompts are used only by the INSERT. No SELECT or DELETE here filters on a cost
    ''' value.
    ''' </summary>
    Public Const prmMED_COST01 As String             = "@MED_COST01"
    Public Const prmMED_COST02 As String             = "@MED_COST02"
    Public Const prmMED_COST03 As String             = "@MED_COST03"
    Public Const prmMED_COST04 As String             = "@MED_COST04"
    Public Const prmMED_COST05 As String             = "@MED_COST05"
    Public Const prmMED_COST06 As String             = "@MED_COST06"
    Public Const prmMED_COST07 As String             = "@MED_COST07"
    Public Const prmMED_COST08 As String             = "@MED_COST08"
    Public Const prmMED_COST09 As String             = "@MED_COST09"
    Public Const prmMED_COST10 As String             = "@MED_COST10"
    Public Const prmMED_COST11 As String             = "@MED_COST11"
    Public Const prmMED_COST12 As String             = "@MED_COST12"
    Public Const prmMED_COST13 As String             = "@MED_COST13"
    Public Const prmMED_COST14 As String             = "@MED_COST14"
    Public Const prmMED_COST15 As String             = "@MED_COST15"
    Public Const prmMED_COST16 As String             = "@MED_COST16"
    Public Const prmMED_COST17 As String             = "@MED_COST17"
    Public Const prmMED_COST18 As String             = "@MED_COST18"
    Public Const prmMED_COST19 As String             = "@MED_COST19"
    Public Const prmMED_COST20 As String             = "@MED_COST20"
    Public Const prmMED_COST21 As String             = "@MED_COST21"
    Public Const prmMED_COST22 As String             = "@MED_COST22"
    Public Const prmMED_COST23 As String             = "@MED_COST23"
    Public Const prmMED_COST24 As String             = "@MED_COST24"
    Public Const prmMED_COST25 As String             = "@MED_COST25"
    Public Const prmMED_COST26 As String             = "@MED_COST26"
    Public Const prmMED_COST27 As String             = "@MED_COST27"
    Public Const prmMED_COST28 As String             = "@MED_COST28"
    Public Const prmMED_COST29 As String             = "@MED_COST29"
    Public Const prmMED_COST30 As String             = "@MED_COST30"
    Public Const prmMED_COST31 As String             = "@MED_COST31"
    Public Const prmMED_COST32 As String             = "@MED_COST32"
    Public Const prmMED_COST33 As String             = "@MED_COST33"
    Public Const prmMED_COST34 As String             = "@MED_COST34"
    Public Const prmMED_COST35 As String             = "@MED_COST35"
    Public Const prmMED_COST36 As String             = "@MED_COST36"
    Public Const prmMED_COST37 As String             = "@MED_COST37"
    Public Const prmMED_COST38 As String             = "@MED_COST38"
    Public Const prmMED_COST39 As String             = "@MED_COST39"
    Public Const prmMED_COST40 As String             = "@MED_COST40"
    Public Const prmMED_COST41 As String             = "@MED_COST41"
    Public Const prmMED_COST42 As String             = "@MED_COST42"
    Public Const prmMED_COST43 As String             = "@MED_COST43"
    Public Const prmMED_COST44 As String             = "@MED_COST44"
    Public Const prmMED_COST45 As String             = "@MED_COST45"
    Public Const prmOTHER_DEPT_INFO As String        = "@OTHER_DEPT_INFO"
    Public Const prmDATA_CAPTURE_DT As String        = "@DATA_CAPTURE_DT"
    Public Const prmNEW_REG_DT As String             = "@NEW_REG_DT"
    Public Const prmLASTUPDUSER_CD As String         = "@LASTUPDUSER_CD"
    Public Const prmLASTUPD_DT As String             = "@LASTUPD_DT"
    ''' <summary>
    ''' SINCE is an inclusive lower bound. Both "&gt;=" in the Since statements and BETWEEN in the
    ''' Between statements keep a row whose MED_COST_DATE equals this value.
    ''' </summary>
    Public Const prmMED_COST_DATE_SINCE As String    = "@MED_COST_DATE_SINCE"
    ''' <summary>
    ''' UNTIL is also inclusive, because BETWEEN includes both ends. If SINCE is later than UNTIL,
    ''' BETWEEN matches nothing, so the select returns an empty set and the delete removes no rows.
    ''' </summary>
    Public Const prmMED_COST_DATE_UNTIL As String    = "@MED_COST_DATE_UNTIL"
    ' >>>>> SQL Statements <<<<<
    Private Const sqlSelect_Med_Cost_Details As String = _
        "SELECT PATIENT_NO, MED_COST_DATE, SERIAL_NO, DEPT_CD, MNG_NO, " & _
            "MED_COST01, MED_COST02, MED_COST03, MED_COST04, MED_COST05, " & _
            "MED_COST06, MED_COST07, MED_COST08, MED_COST09, MED_COST10, " & _
            "MED_COST11, MED_COST12, MED_COST13, MED_COST14, MED_COST15, " & _
            "MED_COST16, MED_COST17, MED_COST18, MED_COST19, MED_COST20, " & _
            "MED_COST21, MED_COST22, MED_COST23, MED_COST24, MED_COST25, " & _
            "MED_COST26, MED_COST27, MED_COST28, MED_COST29, MED_COST30, " & _
            "MED_COST31, MED_COST32, MED_COST33, MED_COST34, MED_COST35, " & _
            "MED_COST36, MED_COST37, MED_COST38, MED_COST39, MED_COST40, " & _
            "MED_COST41, MED_COST42, MED_COST43, MED_COST44, MED_COST45, " & _
            "OTHER_DEPT_INFO, DATA_CAPTURE_DT, NEW_REG_DT, " & _
            "LASTUPDUSER_CD, LASTUPD_DT " & _
        "FROM LORRIRIA_MED_COST_DETAILS"
    ''' <summary>
    ''' This SELECT lists the same columns as the plain base SELECT, prefixed with A., and adds two
    ''' MTM_DEPT columns. The prefix is required because DEPT_CD exists in both tables and an
    ''' unqualified name would be ambiguous. If MTM_DEPT holds more than one row for a code, each
    ''' detail row is returned once per match. Both base SELECTs are Private, so callers can use
    ''' only the finished statements.
    ''' </summary>
    Private Const sqlSelect_Med_Cost_Details_Plus As String = _
        "SELECT A.PATIENT_NO, A.MED_COST_DATE, A.SERIAL_NO, A.DEPT_CD, A.MNG_NO, " & _
            "A.MED_COST01, A.MED_COST02, A.MED_COST03, A.MED_COST04, A.MED_COST05, " & _
            "A.MED_COST06, A.MED_COST07, A.MED_COST08, A.MED_COST09, A.MED_COST10, " & _
            "A.MED_COST11, A.MED_COST12, A.MED_COST13, A.MED_COST14, A.MED_COST15, " & _
            "A.MED_COST16, A.MED_COST17, A.MED_COST18, A.MED_COST19, A.MED_COST20, " & _
            "A.MED_COST21, A.MED_COST22, A.MED_COST23, A.MED_COST24, A.MED_COST25, " & _
            "A.MED_COST26, A.MED_COST27, A.MED_COST28, A.MED_COST29, A.MED_COST30, " & _
            "A.MED_COST31, A.MED_COST32, A.MED_COST33, A.MED_COST34, A.MED_COST35, " & _
            "A.MED_COST36, A.MED_COST37, A.MED_COST38, A.MED_COST39, A.MED_COST40, " & _
            "A.MED_COST41, A.MED_COST42, A.MED_COST43, A.MED_COST44, A.MED_COST45, " & _
            "A.OTHER_DEPT_INFO, A.DATA_CAPTURE_DT, A.NEW_REG_DT, " & _
            "A.LASTUPDUSER_CD, A.LASTUPD_DT, B.DEPT_NM, B.DEPT_RNM " & _
        "FROM LORRIRIA_MED_COST_DETAILS AS A " & _
            "LEFT JOIN MTM_DEPT AS B ON A.DEPT_CD = B.DEPT_CD"
    ''' <summary>
    ''' The base SELECT ends at the table name with no trailing space. The " " joined here is what
    ''' keeps "FROM LORRIRIA_MED_COST_DETAILS" apart from "WHERE", and every statement built on a base
    ''' SELECT relies on it. Sorting by date, then serial number, gives a stable order when one day
    ''' holds several entries.
    ''' </summary>
    Public Const sqlSelMedCostDetails_Patient As String = sqlSelect_Med_Cost_Details & " " & _
        "WHERE PATIENT_NO = @PATIENT_NO " & _
        "ORDER BY MED_COST_DATE, SERIAL_NO"
    ''' <summary>
    ''' Returns every date from SINCE onward with no upper limit. It needs two parameters:
    ''' PATIENT_NO and MED_COST_DATE_SINCE.
    ''' </summary>
    Public Const sqlSelMedCostDetails_Since As String = sqlSelect_Med_Cost_Details & " " & _
        "WHERE PATIENT_NO = @PATIENT_NO AND MED_COST_DATE >= @MED_COST_DATE_SINCE " & _
        "ORDER BY MED_COST_DATE, SERIAL_NO"
    ''' <summary>
    ''' Uses the same filter as sqlSelMedCostDetails_Since but with a closed range. It needs three
    ''' parameters: PATIENT_NO, SINCE and UNTIL.
    ''' </summary>
    Public Const sqlSelMedCostDetails_Between As String = sqlSelect_Med_Cost_Details & " " & _
        "WHERE PATIENT_NO = @PATIENT_NO AND MED_COST_DATE BETWEEN @MED_COST_DATE_SINCE AND @MED_COST_DATE_UNTIL " & _
        "ORDER BY MED_COST_DATE, SERIAL_NO"
    ''' <summary>
    ''' Matches on all three key columns and has no ORDER BY. If several rows ever shared that
    ''' triple, their order would not be defined.
    ''' </summary>
    Public Const sqlSelMedCostDetails_OneRec As String = sqlSelect_Med_Cost_Details & " " & _
        "WHERE PATIENT_NO = @PATIENT_NO AND MED_COST_DATE = @MED_COST_DATE AND SERIAL_NO = @SERIAL_NO"
    ''' <summary>
    ''' In the Plus statements both the WHERE and the ORDER BY columns are qualified with A., since
    ''' two tables are in the FROM clause. The filters and sort keys are the same as in the plain
    ''' versions.
    ''' </summary>
    Public Const sqlSelMedCostDetails_Plus_Patient As String = sqlSelect_Med_Cost_Details_Plus & " " & _
        "WHERE A.PATIENT_NO = @PATIENT_NO " & _
        "ORDER BY A.MED_COST_DATE, A.SERIAL_NO"
    ''' <summary>
    ''' Same range as sqlSelMedCostDetails_Since, with department names attached through the join.
    ''' </summary>
    Public Const sqlSelMedCostDetails_Plus_Since As String = sqlSelect_Med_Cost_Details_Plus & " " & _
        "WHERE A.PATIENT_NO = @PATIENT_NO AND A.MED_COST_DATE >= @MED_COST_DATE_SINCE " & _
        "ORDER BY A.MED_COST_DATE, A.SERIAL_NO"
    ''' <summary>
    ''' Same inclusive range as sqlSelMedCostDetails_Between, with department names attached.
    ''' </summary>
    Public Const sqlSelMedCostDetails_Plus_Between As String = sqlSelect_Med_Cost_Details_Plus & " " & _
        "WHERE A.PATIENT_NO = @PATIENT_NO AND A.MED_COST_DATE BETWEEN @MED_COST_DATE_SINCE AND @MED_COST_DATE_UNTIL " & _
        "ORDER BY A.MED_COST_DATE, A.SERIAL_NO"
    ''' <summary>
    ''' Same three-column key match as sqlSelMedCostDetails_OneRec, with department names attached.
    ''' It also has no ORDER BY.
    ''' </summary>
    Public Const sqlSelMedCostDetails_Plus_OneRec As String = sqlSelect_Med_Cost_Details_Plus & " " & _
        "WHERE A.PATIENT_NO = @PATIENT_NO AND A.MED_COST_DATE = @MED_COST_DATE AND A.SERIAL_NO = @SERIAL_NO"

    ''' <summary>
    ''' Removes every row for the patient, whatever the date. A patient number with no rows deletes
    ''' nothing and raises no error from the statement itself.
    ''' </summary>
    Public Const sqlDelMedCostDetails_Patient As String = "DELETE FROM LORRIRIA_MED_COST_DETAILS " & _
        "WHERE PATIENT_NO = @PATIENT_NO"
    ''' <summary>
    ''' Each DELETE uses the same WHERE text and parameters as the SELECT of the same name. Running
    ''' the SELECT first therefore shows exactly the rows the DELETE will remove.
    ''' </summary>
    Public Const sqlDelMedCostDetails_Since As String = "DELETE FROM LORRIRIA_MED_COST_DETAILS " & _
        "WHERE PATIENT_NO = @PATIENT_NO AND MED_COST_DATE >= @MED_COST_DATE_SINCE"
    ''' <summary>
    ''' Both ends are inclusive, as in sqlSelMedCostDetails_Between, so rows dated on SINCE or on
    ''' UNTIL are removed too.
    ''' </summary>
    Public Const sqlDelMedCostDetails_Between As String = "DELETE FROM LORRIRIA_MED_COST_DETAILS " & _
        "WHERE PATIENT_NO = @PATIENT_NO AND MED_COST_DATE BETWEEN @MED_COST_DATE_SINCE AND @MED_COST_DATE_UNTIL"
    ''' <summary>
    ''' Removes only rows that match all three key values. A wrong SERIAL_NO on the right date
    ''' removes nothing.
    ''' </summary>
    Public Const sqlDelMedCostDetails_OneRec As String = "DELETE FROM LORRIRIA_MED_COST_DETAILS " & _
        "WHERE PATIENT_NO = @PATIENT_NO AND MED_COST_DATE = @MED_COST_DATE AND SERIAL_NO = @SERIAL_NO"

    ''' <summary>
    ''' The column list and the VALUES list both hold 55 entries in the same order: 5 leading
    ''' columns, 45 costs and 5 trailing columns. Keep them in step when editing. The SINCE and
    ''' UNTIL prompts are not used here.
    ''' </summary>
    Public Const sqlInsMedCostDetails_OneRec As String = "INSERT INTO LORRIRIA_MED_COST_DETAILS " & _
        "( PATIENT_NO, MED_COST_DATE, SERIAL_NO, DEPT_CD, MNG_NO, " & _
        "MED_COST01, MED_COST02, MED_COST03, MED_COST04, MED_COST05, " & _
        "MED_COST06, MED_COST07, MED_COST08, MED_COST09, MED_COST10, " & _
        "MED_COST11, MED_COST12, MED_COST13, MED_COST14, MED_COST15, " & _
        "MED_COST16, MED_COST17, MED_COST18, MED_COST19, MED_COST20, " & _
        "MED_COST21, MED_COST22, MED_COST23, MED_COST24, MED_COST25, " & _
        "MED_COST26, MED_COST27, MED_COST28, MED_COST29, MED_COST30, " & _
        "MED_COST31, MED_COST32, MED_COST33, MED_COST34, MED_COST35, " & _
        "MED_COST36, MED_COST37, MED_COST38, MED_COST39, MED_COST40, " & _
        "MED_COST41, MED_COST42, MED_COST43, MED_COST44, MED_COST45, " & _
        "OTHER_DEPT_INFO, DATA_CAPTURE_DT, NEW_REG_DT, " & _
        "LASTUPDUSER_CD, LASTUPD_DT) " & _
    "VALUES (@PATIENT_NO,@MED_COST_DATE,@SERIAL_NO,@DEPT_CD,@MNG_NO,@MED_COST01,@MED_COST02,@MED_COST03,@MED_COST04,@MED_COST05,@MED_COST06,@MED_COST07,@MED_COST08,@MED_COST09,@MED_COST10,@MED_COST11,@MED_COST12,@MED_COST13,@MED_COST14,@MED_COST15,@MED_COST16,@MED_COST17,@MED_COST18,@MED_COST19,@MED_COST20,@MED_COST21,@MED_COST22,@MED_COST23,@MED_COST24,@MED_COST25,@MED_COST26,@MED_COST27,@MED_COST28,@MED_COST29,@MED_COST30,@MED_COST31,@MED_COST32,@MED_COST33,@MED_COST34,@MED_COST35,@MED_COST36,@MED_COST37,@MED_COST38,@MED_COST39,@MED_COST40,@MED_COST41,@MED_COST42,@MED_COST43,@MED_COST44,@MED_COST45,@OTHER_DEPT_INFO,@DATA_CAPTURE_DT,@NEW_REG_DT,@LASTUPDUSER_CD,@LASTUPD_DT)"
End Class
