''' <summary>
''' Holds fixed labels, sentinel values, parameter names and SQL text for reading and writing doctor
''' assignments. It has only constants and cannot be inherited, so callers pair each SQL string with
''' the matching parameter constants. The statements read and update DOCTOR_CD on LORRIRIA_HSP and
''' LORRIRIA_CH, replace rows in LORRIRIA_DOCTOR, and look up the lowest code in MTM_DOCTOR_DIV.
''' Running sqlDelDoctor and then sqlInsDoctor rows for the same key replaces that chart's whole
''' doctor list.
''' </summary>
Public NotInheritable Class sqlMAIN_DOCTOR


#Region " Public Const Value 定数定義 "

    Public Const C_TO_MAIN_DOCTOR As String = "代表医師へ"
    Public Const C_FROM_MAIN_DOCTOR As String = "代表医師より"

    Public Const C_FIX_0 As Integer = 0
    Public Const C_FIX_MIN_NO As Integer = 1

    ''' <summary>
    ''' Both sentinels are strings, so they must be compared as text, not as the integer -1.
    ''' </summary>
    Public Const C_FIX_MAIN_DOCTOR_CD As String = "-1"
    Public Const C_FIX_MAIN_DPM_FLG As String = "-1"

#End Region

#Region " SQL parameter --------------------------- master table "

    ''' <summary>
    ''' Each name includes the leading @ and must match the placeholder in the SQL text exactly, or
    ''' the parameter is not bound.
    ''' </summary>
    Public Const prmPATIENT_NO As String = "@PATIENT_NO"
    Public Const prmHSP_HISTORY_NO As String = "@HSP_HISTORY_NO"
    Public Const prmCH_NO As String = "@CH_NO"

    Public Const prmDOCTOR_SERIAL_NO As String = "@DOCTOR_SERIAL_NO"
    Public Const prmMAIN_DOCTOR_FLG As String = "@MAIN_DOCTOR_FLG"
    Public Const prmDOCTOR_DIV As String = "@DOCTOR_DIV"
    Public Const prmDOCTOR_CD As String = "@DOCTOR_CD"
    ''' <summary>
    ''' The two attendance date parameters appear in none of the statements in this class.
    ''' </summary>
    Public Const prmATTEND_START_DT As String = "@ATTEND_START_DT"
    Public Const prmATTEND_END_DT As String = "@ATTEND_END_DT"

    Public Const prmLASTUPDUSER_CD As String = "@LASTUPDUSER_CD"
    Public Const prmLASTUPD_DT As String = "@LASTUPD_DT"

#End Region

#Region " SQL statement --------------------------- Select "

    ' 
    ' 第2版
    '   Date    : 2011/05/17
    '   Remark  : 総合計画評価作成機能 対応
    '
    Public Const sqlSelHsp As String = _
          "SELECT " _
        & " DOCTOR_CD" _
        & " FROM LORRIRIA_HSP" _
        & " WHERE PATIENT_NO = @PATIENT_NO" _
        & "   AND HSP_HISTORY_NO = @HSP_HISTORY_NO"

    Public Const sqlSelCh As String = _
          "SELECT " _
        & " DOCTOR_CD" _
        & " FROM LORRIRIA_CH" _
        & " WHERE PATIENT_NO = @PATIENT_NO" _
        & "   AND HSP_HISTORY_NO = @HSP_HISTORY_NO" _
        & "   AND CH_NO = @CH_NO"

    Public Const sqlSelCh_MAIN_DPM_FLG As String = _
          "SELECT " _
        & " MAIN_DPM_FLG" _
        & " FROM LORRIRIA_CH" _
        & " WHERE PATIENT_NO = @PATIENT_NO" _
        & "   AND HSP_HISTORY_NO = @HSP_HISTORY_NO" _
        & "   AND CH_NO = @CH_NO"

    ''' <summary>
    ''' Because of the MIN aggregate, this returns one row even when MTM_DOCTOR_DIV is empty, and
    ''' DOCTOR_DIV_CD is then NULL, so callers must check for a database null.
    ''' </summary>
    Public Const sqlSelMin_Doctor_Div_Cd As String = _
          "SELECT " _
        & " MIN(DOCTOR_DIV_CD) AS DOCTOR_DIV_CD" _
        & " FROM MTM_DOCTOR_DIV"

#End Region

#Region " SQL statement --------------------------- Delete "

    ''' <summary>
    ''' There is no filter on DOCTOR_SERIAL_NO, so this removes every doctor row for the patient,
    ''' history and chart number.
    ''' </summary>
    Public Const sqlDelDoctor As String = _
          "DELETE" _
        & " FROM LORRIRIA_DOCTOR" _
        & " WHERE PATIENT_NO = @PATIENT_NO" _
        & "   AND HSP_HISTORY_NO = @HSP_HISTORY_NO" _
        & "   AND CH_NO = @CH_NO"

#End Region

#Region " SQL statement --------------------------- Insert "

    ''' <summary>
    ''' The column list and VALUES list follow the same order, and attendance dates are not written.
    ''' </summary>
    Public Const sqlInsDoctor As String = _
          "INSERT INTO LORRIRIA_DOCTOR" _
        & " (" _
        & "  PATIENT_NO," _
        & "  HSP_HISTORY_NO," _
        & "  CH_NO," _
        & "  DOCTOR_SERIAL_NO," _
        & "  MAIN_DOCTOR_FLG," _
        & "  DOCTOR_DIV," _
        & "  DOCTOR_CD," _
        & "  LASTUPDUSER_CD," _
        & "  LASTUPD_DT" _
        & " )" _
        & " VALUES" _
        & " (" _
        & "  @PATIENT_NO," _
        & "  @HSP_HISTORY_NO," _
        & "  @CH_NO," _
        & "  @DOCTOR_SERIAL_NO," _
        & "  @MAIN_DOCTOR_FLG," _
        & "  @DOCTOR_DIV," _
        & "  @DOCTOR_CD," _
        & "  @LASTUPDUSER_CD," _
        & "  @LASTUPD_DT" _
        & " )"

#End Region

#Region " SQL statement --------------------------- Update "

    Public Const sqlUpd_Ch_Doctor_Cd As String = _
          "UPDATE LORRIRIA_CH SET" _
        & "  DOCTOR_CD = @DOCTOR_CD," _
        & "  LASTUPDUSER_CD = @LASTUPDUSER_CD," _
        & "  LASTUPD_DT = @LASTUPD_DT" _
        & " WHERE PATIENT_NO = @PATIENT_NO" _
        & "   AND HSP_HISTORY_NO = @HSP_HISTORY_NO" _
        & "   AND CH_NO = @CH_NO"

    ''' <summary>
    ''' Only two key columns are matched here, so every LORRIRIA_HSP row with that patient and
    ''' history number is updated.
    ''' </summary>
    Public Const sqlUpd_Hsp_Doctor_Cd As String = _
          "UPDATE LORRIRIA_HSP SET" _
        & "  DOCTOR_CD = @DOCTOR_CD," _
        & "  LASTUPDUSER_CD = @LASTUPDUSER_CD," _
        & "  LASTUPD_DT = @LASTUPD_DT" _
        & " WHERE PATIENT_NO = @PATIENT_NO" _
        & "   AND HSP_HISTORY_NO = @HSP_HISTORY_NO"

#End Region

End Class
