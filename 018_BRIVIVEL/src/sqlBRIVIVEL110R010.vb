' The itm and prm groups run in parallel, with one pair per INSERT column in the same order. Each
' prm value is the placeholder text that a parameter must be named with to fill its column.
' HOST_NM, SERIAL_NO, LASTUPDUSER_CD and LASTUPD_DT are the four inserted columns with no
' counterpart in the master query, so their values do not come from a disease row. Changing the
' column list means changing the matching placeholder, both constants and the summary's column
' count together.
Option Strict On

Imports System.Data.SqlClient

''' <summary>
''' Holds the SQL for the disease-search work table MTW_DISEASE_SEARCH. Rows are grouped by
''' HOST_NM, and sqlDel_MTW_DISEASE_SEARCH removes only the rows for one host name. The INSERT
''' has 24 columns and 24 placeholders in the same order. Its disease columns are those returned
''' by sqlBRIVIVEL110F010.sqlMTM_DISEASE_ALL, without MNG_NO_STR and ICD10_PLURAL_GRP_CD.
''' </summary>
Public NotInheritable Class sqlBRIVIVEL110R010
#Region "Event定数定義"

#End Region
#Region "String定数定義"

    ''' <summary>
    ''' HOST_NM leads the insert and is the only filter of the delete. One delete therefore removes
    ''' every row inserted under one host name and leaves rows of other host names untouched.
    ''' </summary>
    Public Const itmHOST_NM As String = "HOST_NM"
    ''' <summary>
    ''' SERIAL_NO is inserted next to HOST_NM, but the delete ignores it, so it plays no part in
    ''' which rows are cleared.
    ''' </summary>
    Public Const itmSERIAL_NO As String = "SERIAL_NO"
    Public Const itmMNG_DIV As String = "MNG_DIV"
    Public Const itmMNG_NO As String = "MNG_NO"
    Public Const itmICD10_CD As String = "ICD10_CD"
    Public Const itmDISEASE_NM As String = "DISEASE_NM"
    Public Const itmDISEASE_KNM As String = "DISESASE_KNM"
    Public Const itmRECEIPT_CD As String = "RECEIPT_CD"
    Public Const itmPLURAL_ICD_CANDIDATE As String = "PLURAL_ICD_CANDIDATE"
    Public Const itmL_GRP_CD As String = "L_GRP_CD"
    Public Const itmM_GRP_CD As String = "M_GRP_CD"
    Public Const itmS_GRP_CD As String = "S_GRP_CD"
    Public Const itmICD10_ACCURACY As String = "ICD10_ACCURACY"
    Public Const itmDISEASE_EXCHANGE_CD As String = "DISEASE_EXCHANGE_CD"
    Public Const itmHSP_DISEASE_CD As String = "HSP_DISEASE_CD"
    Public Const itmABBREVIATION As String = "ABBREVIATION"
    Public Const itmDSP_GRP1_FLG As String = "DSP_GRP1_FLG"
    Public Const itmDSP_GRP2_FLG As String = "DSP_GRP2_FLG"
    Public Const itmDSP_GRP3_FLG As String = "DSP_GRP3_FLG"
    Public Const itmDSP_GRP4_FLG As String = "DSP_GRP4_FLG"
    Public Const itmDSP_GRP5_FLG As String = "DSP_GRP5_FLG"
    Public Const itmNONDSP_FLG As String = "NONDSP_FLG"
    Public Const itmLASTUPDUSER_CD As String = "LASTUPDUSER_CD"                 'ﾕｰｻﾞｰｺｰﾄﾞ (IF共通項目)
    Public Const itmLASTUPD_DT As String = "LASTUPD_DT"                         '更新日時 (IF共通項目)

    ''' <summary>
    ''' Each value is the matching itm value with a leading @. SqlClient matches parameters to
    ''' placeholders by name, so these names, not the order in which parameters are added, decide
    ''' which column each value fills.
    ''' </summary>
    Public Const prmHOST_NM As String = "@HOST_NM"
    Public Const prmSERIAL_NO As String = "@SERIAL_NO"
    Public Const prmMNG_DIV As String = "@MNG_DIV"
    Public Const prmMNG_NO As String = "@MNG_NO"
    Public Const prmICD10_CD As String = "@ICD10_CD"
    Public Const prmDISEASE_NM As String = "@DISEASE_NM"
    Public Const prmDISEASE_KNM As String = "@DISESASE_KNM"
    Public Const prmRECEIPT_CD As String = "@RECEIPT_CD"
    Public Const prmPLURAL_ICD_CANDIDATE As String = "@PLURAL_ICD_CANDIDATE"
    Public Const prmL_GRP_CD As String = "@L_GRP_CD"
    Public Const prmM_GRP_CD As String = "@M_GRP_CD"
    Public Const prmS_GRP_CD As String = "@S_GRP_CD"
    Public Const prmICD10_ACCURACY As String = "@ICD10_ACCURACY"
    Public Const prmDISEASE_EXCHANGE_CD As String = "@DISEASE_EXCHANGE_CD"
    Public Const prmHSP_DISEASE_CD As String = "@HSP_DISEASE_CD"
    Public Const prmABBREVIATION As String = "@ABBREVIATION"
    Public Const prmDSP_GRP1_FLG As String = "@DSP_GRP1_FLG"
    Public Const prmDSP_GRP2_FLG As String = "@DSP_GRP2_FLG"
    Public Const prmDSP_GRP3_FLG As String = "@DSP_GRP3_FLG"
    Public Const prmDSP_GRP4_FLG As String = "@DSP_GRP4_FLG"
    Public Const prmDSP_GRP5_FLG As String = "@DSP_GRP5_FLG"
    Public Const prmNONDSP_FLG As String = "@NONDSP_FLG"
    Public Const prmLASTUPDUSER_CD As String = "@LASTUPDUSER_CD"                 'ﾕｰｻﾞｰｺｰﾄﾞ (IF共通項目)
    Public Const prmLASTUPD_DT As String = "@LASTUPD_DT"                         '更新日時 (IF共通項目)

#End Region

#Region "SQL定数定義"
    '(概要)ディクショナリ作業テーブルへの追加を行うSQLを定義する
    Public Const sqlIns_MTW_DISEASE_SEARCH = "INSERT INTO MTW_DISEASE_SEARCH(" & _
        "HOST_NM,SERIAL_NO,MNG_DIV,MNG_NO,ICD10_CD,DISEASE_NM,DISEASE_KNM," & _
        "RECEIPT_CD,PLURAL_ICD_CANDIDATE,L_GRP_CD,M_GRP_CD,S_GRP_CD,ICD10_ACCURACY," & _
        "DISEASE_EXCHANGE_CD,HSP_DISEASE_CD,ABBREVIATION,DSP_GRP1_FLG,DSP_GRP2_FLG," & _
        "DSP_GRP3_FLG,DSP_GRP4_FLG,DSP_GRP5_FLG,NONDSP_FLG,LASTUPDUSER_CD,LASTUPD_DT )" & _
        "VALUES(@HOST_NM,@SERIAL_NO,@MNG_DIV,@MNG_NO,@ICD10_CD,@DISEASE_NM,@DISESASE_KNM," & _
        "@RECEIPT_CD,@PLURAL_ICD_CANDIDATE,@L_GRP_CD,@M_GRP_CD,@S_GRP_CD,@ICD10_ACCURACY," & _
        "@DISEASE_EXCHANGE_CD," & _
        "@HSP_DISEASE_CD,@ABBREVIATION,@DSP_GRP1_FLG,@DSP_GRP2_FLG," & _
        "@DSP_GRP3_FLG,@DSP_GRP4_FLG,@DSP_GRP5_FLG,@NONDSP_FLG,@LASTUPDUSER_CD,@LASTUPD_DT)"

    '(概要)ディクショナリ作業テーブルに対し指定行の削除を行う
    Public Const sqlDel_MTW_DISEASE_SEARCH = "DELETE FROM MTW_DISEASE_SEARCH WHERE HOST_NM=@HOST_NM"
#End Region


End Class
