''' <summary>
''' SQL text and names for rows of ward stays, keyed by PATIENT_NO, HSP_HISTORY_NO, CH_NO and
''' WARD_SERIAL_NO. Two private base SELECTs, one plain and one LEFT JOINed to the ward and
''' ward-group masters, are joined at compile time by constant concatenation with WHERE clauses.
''' Each WHERE clause narrows a longer prefix of that key, from a whole hospital history down to a
''' single row. The DELETE statements use the same prefixes, and callers bind values by the prm
''' names and read columns by the itm names.
''' </summary>
Public Class sqlLORRIRIA_WARD
    'SQL Parameters
    '---LORRIRIA_WARD---(
    Public Const prmPATIENT_NO As String = "@PATIENT_NO"
    ''' <summary>
    ''' Each prm value is the exact placeholder text used in the statements below, so parameters
    ''' bound by these names line up with them.
    ''' </summary>
    Public Const prmHSP_HISTORY_NO As String = "@HSP_HISTORY_NO"
    Public Const prmCH_NO As String = "@CH_NO"
    Public Const prmWARD_SERIAL_NO As String = "@WARD_SERIAL_NO"
    Public Const prmMAIN_WARD_FLG As String = "@MAIN_WARD_FLG"
    Public Const prmWARD_CD As String = "@WARD_CD"
    Public Const prmWARD_START_DT As String = "@WARD_START_DT"
    Public Const prmWARD_END_DT As String = "@WARD_END_DT"
    Public Const prmWARD_DAYS As String = "@WARD_DAYS"
    Public Const prmLASTUPDUSER_CD As String = "@LASTUPDUSER_CD"
    Public Const prmLASTUPD_DT As String = "@LASTUPD_DT"
    '---LORRIRIA_WARD---)

    'Item names
    '---LORRIRIA_WARD---(
    Public Const itmPATIENT_NO As String = "PATIENT_NO"
    Public Const itmHSP_HISTORY_NO As String = "HSP_HISTORY_NO"
    Public Const itmCH_NO As String = "CH_NO"
    Public Const itmWARD_SERIAL_NO As String = "WARD_SERIAL_NO"
    Public Const itmMAIN_WARD_FLG As String = "MAIN_WARD_FLG"
    Public Const itmWARD_CD As String = "WARD_CD"
    Public Const itmWARD_START_DT As String = "WARD_START_DT"
    Public Const itmWARD_END_DT As String = "WARD_END_DT"
    Public Const itmWARD_DAYS As String = "WARD_DAYS"
    Public Const itmLASTUPDUSER_CD As String = "LASTUPDUSER_CD"
    Public Const itmLASTUPD_DT As String = "LASTUPD_DT"
    ''' <summary>
    ''' The names from here down appear only in results of the _Plus queries. WARD_DSPORDER,
    ''' WARD_GRP_FIXED_CD and WARD_GRP_DSPORDER are aliases created there so the two masters'
    ''' DSPORDER columns and the group's FIXED_CD come back under distinct names.
    ''' </summary>
    Public Const itmWARD_NM As String = "WARD_NM"
    Public Const itmWARD_RNM As String = "WARD_RNM"
    Public Const itmWARD_GRP_CD As String = "WARD_GRP_CD"
    Public Const itmSEVERE_DIV As String = "SEVERE_DIV"
    Public Const itmWARD_DSPORDER As String = "WARD_DSPORDER"
    Public Const itmWARD_GRP_NM As String = "WARD_GRP_NM"
    Public Const itmWARD_GRP_FIXED_CD As String = "WARD_GRP_FIXED_CD"
    Public Const itmWARD_GRP_DSPORDER As String = "WARD_GRP_DSPORDER"
    '---LORRIRIA_WARD---)

    'Select命令
    '---LORRIRIA_WARD---(    
    Private Const sqlSelect_Ward As String = _
        "SELECT PATIENT_NO, HSP_HISTORY_NO, CH_NO, WARD_SERIAL_NO, MAIN_WARD_FLG, WARD_CD, WARD_START_DT, WARD_END_DT, WARD_DAYS, LASTUPDUSER_CD, LASTUPD_DT" & _
        " FROM LORRIRIA_WARD"
    ''' <summary>
    ''' LEFT JOIN keeps ward rows whose WARD_CD has no MTM_WARD row, with the B columns returned as
    ''' NULL. Because C is joined through B.WARD_GRP_CD, a missing ward also nulls every group
    ''' column.
    ''' </summary>
    Private Const sqlSelect_Ward_Plus As String = _
        "SELECT A.PATIENT_NO, A.HSP_HISTORY_NO, A.CH_NO, A.WARD_SERIAL_NO, A.MAIN_WARD_FLG, A.WARD_CD, A.WARD_START_DT, A.WARD_END_DT, A.WARD_DAYS, A.LASTUPDUSER_CD, A.LASTUPD_DT, B.WARD_NM, B.WARD_RNM, B.WARD_GRP_CD, B.SEVERE_DIV, B.DSPORDER AS WARD_DSPORDER, C.WARD_GRP_NM, C.FIXED_CD AS WARD_GRP_FIXED_CD, C.DSPORDER AS WARD_GRP_DSPORDER" & _
        " FROM LORRIRIA_WARD AS A LEFT JOIN MTM_WARD AS B ON A.WARD_CD = B.WARD_CD" & _
        " LEFT JOIN MTM_WARD_GRP AS C ON B.WARD_GRP_CD = C.WARD_GRP_CD"

    '---LORRIRIA_WARD---)

    '---LORRIRIA_WARD---(
    Public Const sqlSelWard_Hsp As String = _
        sqlSelect_Ward & _
        " WHERE PATIENT_NO = @PATIENT_NO AND HSP_HISTORY_NO = @HSP_HISTORY_NO" & _
        " ORDER BY CH_NO, WARD_SERIAL_NO"

    ''' <summary>
    ''' Adds CH_NO to the history filter, so only WARD_SERIAL_NO is left to sort on.
    ''' </summary>
    Public Const sqlSelWard_Ch As String = _
        sqlSelect_Ward & _
        " WHERE PATIENT_NO = @PATIENT_NO AND HSP_HISTORY_NO = @HSP_HISTORY_NO AND CH_NO = @CH_NO" & _
        " ORDER BY WARD_SERIAL_NO"

    ''' <summary>
    ''' Binds all four key columns and has no ORDER BY.
    ''' </summary>
    Public Const sqlSelWard_OneRec As String = _
        sqlSelect_Ward & _
        " WHERE PATIENT_NO = @PATIENT_NO AND HSP_HISTORY_NO = @HSP_HISTORY_NO AND CH_NO = @CH_NO AND WARD_SERIAL_NO = @WARD_SERIAL_NO"
    '---LORRIRIA_WARD---)

    '---LORRIRIA_WARD+---(
    Public Const sqlSelWard_Plus_Hsp As String = _
      sqlSelect_Ward_Plus & _
      " WHERE A.PATIENT_NO = @PATIENT_NO AND A.HSP_HISTORY_NO = @HSP_HISTORY_NO" & _
      " ORDER BY A.CH_NO, A.WARD_SERIAL_NO"

    ''' <summary>
    ''' Columns are qualified with A. because LORRIRIA_WARD and MTM_WARD both have WARD_CD, and an
    ''' unqualified shared name would be ambiguous.
    ''' </summary>
    Public Const sqlSelWard_Plus_Ch As String = _
        sqlSelect_Ward_Plus & _
        " WHERE A.PATIENT_NO = @PATIENT_NO AND A.HSP_HISTORY_NO = @HSP_HISTORY_NO AND A.CH_NO = @CH_NO" & _
        " ORDER BY A.WARD_SERIAL_NO"

    ''' <summary>
    ''' Returns the same row as sqlSelWard_OneRec, plus the ward and ward-group master columns.
    ''' </summary>
    Public Const sqlSelWard_Plus_OneRec As String = _
      sqlSelect_Ward_Plus & _
      " WHERE A.PATIENT_NO = @PATIENT_NO AND A.HSP_HISTORY_NO = @HSP_HISTORY_NO AND A.CH_NO = @CH_NO AND A.WARD_SERIAL_NO = @WARD_SERIAL_NO"
    '---LORRIRIA_WARD+---)

    'Delete命令
    '---LORRIRIA_WARD---(
    Public Const sqlDelWard_Patient As String = _
        "DELETE FROM LORRIRIA_WARD WHERE PATIENT_NO = @PATIENT_NO"
    ''' <summary>
    ''' The delete statements widen as the key shortens: sqlDelWard_Patient above removes a
    ''' patient's rows across all hospital histories, and this one removes a single history.
    ''' </summary>
    Public Const sqlDelWard_Hsp As String = _
        "DELETE FROM LORRIRIA_WARD WHERE PATIENT_NO = @PATIENT_NO AND HSP_HISTORY_NO = @HSP_HISTORY_NO"
    Public Const sqlDelWard_Ch As String = _
        "DELETE FROM LORRIRIA_WARD WHERE PATIENT_NO = @PATIENT_NO AND HSP_HISTORY_NO = @HSP_HISTORY_NO AND CH_NO = @CH_NO"
    ''' <summary>
    ''' sqlInsWard_OneRec below lists all eleven columns with placeholders, so LASTUPDUSER_CD and
    ''' LASTUPD_DT must be bound by the caller like every other value.
    ''' </summary>
    Public Const sqlDelWard_OneRec As String = _
        "DELETE FROM LORRIRIA_WARD WHERE PATIENT_NO = @PATIENT_NO AND HSP_HISTORY_NO = @HSP_HISTORY_NO AND CH_NO = @CH_NO AND WARD_SERIAL_NO = @WARD_SERIAL_NO"
    '---LORRIRIA_WARD---)

    'Insert命令
    '---LORRIRIA_WARD---(
    Public Const sqlInsWard_OneRec As String = _
        "INSERT INTO LORRIRIA_WARD ( PATIENT_NO, HSP_HISTORY_NO, CH_NO, WARD_SERIAL_NO, MAIN_WARD_FLG, WARD_CD, WARD_START_DT, WARD_END_DT, WARD_DAYS, LASTUPDUSER_CD, LASTUPD_DT) " & _
        "VALUES (@PATIENT_NO,@HSP_HISTORY_NO,@CH_NO,@WARD_SERIAL_NO,@MAIN_WARD_FLG,@WARD_CD,@WARD_START_DT,@WARD_END_DT,@WARD_DAYS,@LASTUPDUSER_CD,@LASTUPD_DT)"
    '---LORRIRIA_WARD---)
End Class
