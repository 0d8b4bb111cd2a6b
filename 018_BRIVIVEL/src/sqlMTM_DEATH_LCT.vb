''' <summary>
''' Holds the names and query text for fetching one row of MTM_DEATH_LCT by its code. Callers bind a
''' value to the parameter named by prmDEATH_LCT_CD, run sqlMTM_DEATH_LCT_OneRec, and read the seven
''' returned columns with the itm constants.
''' </summary>
Public NotInheritable Class sqlMTM_DEATH_LCT
    'SQL parameter
    '---MTM_DEATH_LCT---(
    Public Const prmDEATH_LCT_CD As String = "@DEATH_LCT_CD"
    ''' <summary>
    ''' Each parameter name is its column name with an @ prefix, so renaming a column means changing
    ''' both matching constants.
    ''' </summary>
    Public Const prmDEATH_LCT_NM As String = "@DEATH_LCT_NM"
    Public Const prmDEATH_LCT_RNM As String = "@DEATH_LCT_RNM"
    Public Const prmFIXED_CD As String = "@FIXED_CD"
    Public Const prmDSPORDER As String = "@DSPORDER"
    Public Const prmLASTUPDUSER_CD As String = "@LASTUPDUSER_CD"
    Public Const prmLASTUPD_DT As String = "@LASTUPD_DT"
    '---MTM_DEATH_LCT---)
    'Item names
    '---MTM_DEATH_LCT---(
    Public Const itmDEATH_LCT_CD As String = "DEATH_LCT_CD"
    ''' <summary>
    ''' These match the SELECT list column for column, so result fields can be read by these keys.
    ''' </summary>
    Public Const itmDEATH_LCT_NM As String = "DEATH_LCT_NM"
    Public Const itmDEATH_LCT_RNM As String = "DEATH_LCT_RNM"
    Public Const itmFIXED_CD As String = "FIXED_CD"
    Public Const itmDSPORDER As String = "DSPORDER"
    Public Const itmLASTUPDUSER_CD As String = "LASTUPDUSER_CD"
    Public Const itmLASTUPD_DT As String = "LASTUPD_DT"
    '---MTM_DEATH_LCT---)
    '---MTM_DEATH_LCT---(
    Public Const sqlMTM_DEATH_LCT_OneRec As String = _
        "SELECT DEATH_LCT_CD, DEATH_LCT_NM, DEATH_LCT_RNM, FIXED_CD, DSPORDER, LASTUPDUSER_CD, LASTUPD_DT " & _
        " FROM MTM_DEATH_LCT " & _
        " WHERE DEATH_LCT_CD =@DEATH_LCT_CD"

    '---MTM_DEATH_LCT---)
End Class
