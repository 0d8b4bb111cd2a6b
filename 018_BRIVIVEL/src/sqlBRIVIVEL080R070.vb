' Defines the column names, bind-parameter names and the two statements for the lending-list work
' table MTW_LENDING_LIST. Each itm value is a column name of that table, and each prm value is the
' same name with a leading @, which is the exact placeholder text used in the statements. The
' insert names 29 columns and 29 placeholders in the same order, so adding or removing a column
' means editing the column list, the VALUES list and both constant groups together. The delete
' filters on HOST_NM alone, so it clears every row written under one host name and leaves the rows
' of other host names in place.
Option Strict On
Option Explicit On

''' <summary>
''' Every member is a Public Const, so callers read the strings through the class name and the class
''' holds no state. A SqlCommand built from sqlIns_Lending_List needs one parameter for each of the
''' 29 placeholders, each named with the matching prm constant; a placeholder with no parameter of
''' that name makes the command fail when it runs. sqlDel_MTW_Lending_List needs only prmHOST_NM.
''' For example, a parameter named prmBACK_DT with the value DBNull.Value stores NULL in BACK_DT.
''' </summary>
Public NotInheritable Class sqlBRIVIVEL080R070
#Region "String定数定義"
    ''' <summary>項目名(データテーブル) HOST_NM</summary>
    Public Const itmHOST_NM As String = "HOST_NM"
    ''' <summary>項目名(データテーブル) PATIENT_NO</summary>
    Public Const itmPATIENT_NO As String = "PATIENT_NO"
    ''' <summary>項目名(データテーブル) HSP_HISTORY_NO</summary>
    Public Const itmHSP_HISTORY_NO As String = "HSP_HISTORY_NO"
    ''' <summary>項目名(データテーブル) CH_NO</summary>
    Public Const itmCH_NO As String = "CH_NO"
    ''' <summary>項目名(データテーブル) LENDITEM_CD</summary>
    Public Const itmLENDITEM_CD As String = "LENDITEM_CD"
    ''' <summary>項目名(データテーブル) LENDSERIAL_NO</summary>
    Public Const itmLENDSERIAL_NO As String = "LENDSERIAL_NO"
    ''' <summary>項目名(データテーブル) BYOREKI_NO</summary>
    Public Const itmBYOREKI_NO As String = "BYOREKI_NO"
    ''' <summary>項目名(データテーブル) DEPT_CD</summary>
    Public Const itmDEPT_CD As String = "DEPT_CD"
    ''' <summary>項目名(データテーブル) WARD_CD</summary>
    Public Const itmWARD_CD As String = "WARD_CD"
    ''' <summary>項目名(データテーブル) DOCTOR_CD</summary>
    Public Const itmDOCTOR_CD As String = "DOCTOR_CD"
    ''' <summary>項目名(データテーブル) START_DT</summary>
    Public Const itmSTART_DT As String = "START_DT"
    ''' <summary>項目名(データテーブル) END_DT</summary>
    Public Const itmEND_DT As String = "END_DT"
    ''' <summary>項目名(データテーブル) SLIP_CD</summary>
    Public Const itmSLIP_CD As String = "SLIP_CD"
    ''' <summary>項目名(データテーブル) LENDAIM_CD</summary>
    Public Const itmLENDAIM_CD As String = "LENDAIM_CD"
    ''' <summary>項目名(データテーブル) LCT_CD</summary>
    Public Const itmLCT_CD As String = "LCT_CD"
    ''' <summary>項目名(データテーブル) ISSUE_DT</summary>
    Public Const itmISSUE_DT As String = "ISSUE_DT"
    ''' <summary>項目名(データテーブル) EXPECTBACK_DT</summary>
    Public Const itmEXPECTBACK_DT As String = "EXPECTBACK_DT"
    ''' <summary>項目名(データテーブル) URGEDBACK_DT</summary>
    Public Const itmURGEDBACK_DT As String = "URGEDBACK_DT"
    ''' <summary>項目名(データテーブル) BACK_DT</summary>
    Public Const itmBACK_DT As String = "BACK_DT"
    ''' <summary>項目名(データテーブル) BORROWER_DIV</summary>
    Public Const itmBORROWER_DIV As String = "BORROWER_DIV"
    ''' <summary>項目名(データテーブル) BORROWER_CD</summary>
    Public Const itmBORROWER_CD As String = "BORROWER_CD"
    ''' <summary>項目名(データテーブル) BORROWER_NM</summary>
    Public Const itmBORROWER_NM As String = "BORROWER_NM"
    ''' <summary>項目名(データテーブル) TAKER_DIV</summary>
    Public Const itmTAKER_DIV As String = "TAKER_DIV"
    ''' <summary>項目名(データテーブル) TAKER_CD</summary>
    Public Const itmTAKER_CD As String = "TAKER_CD"
    ''' <summary>項目名(データテーブル) TAKER_NM</summary>
    Public Const itmTAKER_NM As String = "TAKER_NM"
    ''' <summary>項目名(データテーブル) LENDCLERK_CD</summary>
    Public Const itmLENDCLERK_CD As String = "LENDCLERK_CD"
    ''' <summary>項目名(データテーブル) BACKCLERK_CD</summary>
    Public Const itmBACKCLERK_CD As String = "BACKCLERK_CD"
    ''' <summary>項目名(データテーブル) LASTUPDUSER_CD</summary>
    Public Const itmLASTUPDUSER_CD As String = "LASTUPDUSER_CD"
    ''' <summary>項目名(データテーブル) LASTUPD_DT</summary>
    Public Const itmLASTUPD_DT As String = "LASTUPD_DT"

    ''' <summary>パラメタ(SQL) HOST_NM</summary>
    Public Const prmHOST_NM As String = "@HOST_NM"
    ''' <summary>パラメタ(SQL) PATIENT_NO</summary>
    Public Const prmPATIENT_NO As String = "@PATIENT_NO"
    ''' <summary>パラメタ(SQL) HSP_HISTORY_NO</summary>
    Public Const prmHSP_HISTORY_NO As String = "@HSP_HISTORY_NO"
    ''' <summary>パラメタ(SQL) CH_NO</summary>
    Public Const prmCH_NO As String = "@CH_NO"
    ''' <summary>パラメタ(SQL) LENDITEM_CD</summary>
    Public Const prmLENDITEM_CD As String = "@LENDITEM_CD"
    ''' <summary>パラメタ(SQL) LENDSERIAL_NO</summary>
    Public Const prmLENDSERIAL_NO As String = "@LENDSERIAL_NO"
    ''' <summary>パラメタ(SQL) BYOREKI_NO</summary>
    Public Const prmBYOREKI_NO As String = "@BYOREKI_NO"
    ''' <summary>パラメタ(SQL) DEPT_CD</summary>
    Public Const prmDEPT_CD As String = "@DEPT_CD"
    ''' <summary>パラメタ(SQL) WARD_CD</summary>
    Public Const prmWARD_CD As String = "@WARD_CD"
    ''' <summary>パラメタ(SQL) DOCTOR_CD</summary>
    Public Const prmDOCTOR_CD As String = "@DOCTOR_CD"
    ''' <summary>パラメタ(SQL) START_DT</summary>
    Public Const prmSTART_DT As String = "@START_DT"
    ''' <summary>パラメタ(SQL) END_DT</summary>
    Public Const prmEND_DT As String = "@END_DT"
    ''' <summary>パラメタ(SQL) SLIP_CD</summary>
    Public Const prmSLIP_CD As String = "@SLIP_CD"
    ''' <summary>パラメタ(SQL) LENDAIM_CD</summary>
    Public Const prmLENDAIM_CD As String = "@LENDAIM_CD"
    ''' <summary>パラメタ(SQL) LCT_CD</summary>
    Public Const prmLCT_CD As String = "@LCT_CD"
    ''' <summary>パラメタ(SQL) ISSUE_DT</summary>
    Public Const prmISSUE_DT As String = "@ISSUE_DT"
    ''' <summary>パラメタ(SQL) EXPECTBACK_DT</summary>
    Public Const prmEXPECTBACK_DT As String = "@EXPECTBACK_DT"
    ''' <summary>パラメタ(SQL) URGEDBACK_DT</summary>
    Public Const prmURGEDBACK_DT As String = "@URGEDBACK_DT"
    ''' <summary>パラメタ(SQL) BACK_DT</summary>
    Public Const prmBACK_DT As String = "@BACK_DT"
    ''' <summary>パラメタ(SQL) BORROWER_DIV</summary>
    Public Const prmBORROWER_DIV As String = "@BORROWER_DIV"
    ''' <summary>パラメタ(SQL) BORROWER_CD</summary>
    Public Const prmBORROWER_CD As String = "@BORROWER_CD"
    ''' <summary>パラメタ(SQL) BORROWER_NM</summary>
    Public Const prmBORROWER_NM As String = "@BORROWER_NM"
    ''' <summary>パラメタ(SQL) TAKER_DIV</summary>
    Public Const prmTAKER_DIV As String = "@TAKER_DIV"
    ''' <summary>パラメタ(SQL) TAKER_CD</summary>
    Public Const prmTAKER_CD As String = "@TAKER_CD"
    ''' <summary>パラメタ(SQL) TAKER_NM</summary>
    Public Const prmTAKER_NM As String = "@TAKER_NM"
    ''' <summary>パラメタ(SQL) LENDCLERK_CD</summary>
    Public Const prmLENDCLERK_CD As String = "@LENDCLERK_CD"
    ''' <summary>パラメタ(SQL) BACKCLERK_CD</summary>
    Public Const prmBACKCLERK_CD As String = "@BACKCLERK_CD"
    ''' <summary>パラメタ(SQL) LASTUPDUSER_CD</summary>
    Public Const prmLASTUPDUSER_CD As String = "@LASTUPDUSER_CD"
    ''' <summary>パラメタ(SQL) LASTUPD_DT</summary>
    Public Const prmLASTUPD_DT As String = "@LASTUPD_DT"
#End Region

#Region "SQL定数定義"
    ''' <summary>
    ''' MTW_LENDING_LIST追加SQL
    ''' </summary>
    ''' <remarks>貸出リスト作業テーブルへの追加を行う</remarks>
    Public Const sqlIns_Lending_List = _
    "INSERT INTO MTW_LENDING_LIST ( " & _
    "HOST_NM, PATIENT_NO, HSP_HISTORY_NO, CH_NO, LENDITEM_CD, LENDSERIAL_NO, BYOREKI_NO, " & _
    "DEPT_CD, WARD_CD, DOCTOR_CD, START_DT, END_DT, SLIP_CD, LENDAIM_CD, LCT_CD, ISSUE_DT, " & _
    "EXPECTBACK_DT, URGEDBACK_DT, BACK_DT, BORROWER_DIV, BORROWER_CD, BORROWER_NM, " & _
    "TAKER_DIV, TAKER_CD, TAKER_NM, LENDCLERK_CD, BACKCLERK_CD, LASTUPDUSER_CD, LASTUPD_DT " & _
    ") VALUES ( " & _
    "@HOST_NM, @PATIENT_NO, @HSP_HISTORY_NO, @CH_NO, @LENDITEM_CD, @LENDSERIAL_NO, @BYOREKI_NO, " & _
    "@DEPT_CD, @WARD_CD, @DOCTOR_CD, @START_DT, @END_DT, @SLIP_CD, @LENDAIM_CD, @LCT_CD, @ISSUE_DT, " & _
    "@EXPECTBACK_DT, @URGEDBACK_DT, @BACK_DT, @BORROWER_DIV, @BORROWER_CD, @BORROWER_NM, " & _
    "@TAKER_DIV, @TAKER_CD, @TAKER_NM, @LENDCLERK_CD, @BACKCLERK_CD, @LASTUPDUSER_CD, @LASTUPD_DT " & _
    ")"


    ''' <summary>
    ''' MTW_LENDING_LIST削除SQL
    ''' </summary>
    ''' <remarks>貸出リスト作業テーブルから処理端末に対する行を削除</remarks>
    Public Const sqlDel_MTW_Lending_List = _
    "DELETE FROM MTW_LENDING_LIST WHERE HOST_NM=@HOST_NM"

#End Region
End Class
