' Keeps the SQL for reading, inserting and deleting LORRIRIA_MED_COST rows as string constants,
' together with column names (itm) and parameter names (prm). Each public SELECT is the private
' base column list with a WHERE clause appended, and since every part is constant the joined text
' is fixed at compile time. The DELETE statements narrow step by step: a patient, then a patient
' and HSP_HISTORY_NO, then one CH_NO within those. The INSERT names all 52 columns in SELECT
' order, each paired with a placeholder spelled exactly as its prm constant.
Option Explicit On

''' <summary>
''' The class is NotInheritable and holds only constants, so it has no instance state and none of
''' its members change at run time.
''' </summary>
Public NotInheritable Class sqlLORRIRIA_MED_COST

#Region " SELECT statements "

   '************************************************************************************************
   'sqlSelect_Med_Cost
   '
   '<SUMMARY>
   '   This is the base query that retrieves all columns from the LORRIRIA_MED_COST table.
   '</SUMMARY>
   '************************************************************************************************

   Private Const sqlSelect_Med_Cost As String =
      "SELECT PATIENT_NO, " &
      "HSP_HISTORY_NO, " &
      "CH_NO, " &
      "MED_COST01, " &
      "MED_COST02, " &
      "MED_COST03, " &
      "MED_COST04, " &
      "MED_COST05, " &
      "MED_COST06, " &
      "MED_COST07, " &
      "MED_COST08, " &
      "MED_COST09, " &
      "MED_COST10, " &
      "MED_COST11, " &
      "MED_COST12, " &
      "MED_COST13, " &
      "MED_COST14, " &
      "MED_COST15, " &
      "MED_COST16, " &
      "MED_COST17, " &
      "MED_COST18, " &
      "MED_COST19, " &
      "MED_COST20, " &
      "MED_COST21, " &
      "MED_COST22, " &
      "MED_COST23, " &
      "MED_COST24, " &
      "MED_COST25, " &
      "MED_COST26, " &
      "MED_COST27, " &
      "MED_COST28, " &
      "MED_COST29, " &
      "MED_COST30, " &
      "MED_COST31, " &
      "MED_COST32, " &
      "MED_COST33, " &
      "MED_COST34, " &
      "MED_COST35, " &
      "MED_COST36, " &
      "MED_COST37, " &
      "MED_COST38, " &
      "MED_COST39, " &
      "MED_COST40, " &
      "MED_COST41, " &
      "MED_COST42, " &
      "MED_COST43, " &
      "MED_COST44, " &
      "MED_COST45, " &
      "DATA_CAPTURE_DT, " &
      "NEW_REG_DT, " &
      "LASTUPDUSER_CD, " &
      "LASTUPD_DT " &
      "FROM LORRIRIA_MED_COST"

   Public Const sqlSelMedCost_Hsp As String =
      sqlSelect_Med_Cost &
      " WHERE PATIENT_NO = @PATIENT_NO" &
      " AND HSP_HISTORY_NO = @HSP_HISTORY_NO" &
      " ORDER BY CH_NO"

   ''' <summary>
   ''' Adds CH_NO to the same two conditions, which is exactly the filter sqlDelMedCost_OneRec uses.
   ''' A row read with this query can therefore be removed by binding the same three values. Unlike
   ''' sqlSelMedCost_Hsp, it has no ORDER BY.
   ''' </summary>
   Public Const sqlSelMedCost_OneRec As String =
      sqlSelect_Med_Cost &
      " WHERE PATIENT_NO = @PATIENT_NO" &
      " AND HSP_HISTORY_NO = @HSP_HISTORY_NO" &
      " AND CH_NO = @CH_NO"


#End Region

#Region " DELETE statements"

   '************************************************************************************************
   'sqlDelMedCost_Patient()
   '
   '<SUMMARY>
   '   This SQL statement deletes all records for a given patient from the LORRIRIA_MED_COST table.
   '</SUMMARY>
   '
   '<PARAM name="@PATIENT_NO">
   '   Deletes all records for the specified patient.
   '</PARAM>
   '************************************************************************************************
   Public Const sqlDelMedCost_Patient As String =
      "DELETE FROM LORRIRIA_MED_COST WHERE PATIENT_NO = @PATIENT_NO"

   '************************************************************************************************
   'sqlDelMedCost_Hsp()
   '
   '<SUMMARY>
   '   This SQL statement deletes all records for a given patient and admission number
   '</SUMMARY>
   '
   '<PARAM name="@PATIENT_NO">
   '   Deletes all records for the specified patient.
   '</PARAM>
   '<PARAM name="@HSP_HISTORY_NO">
   '   Deletes all records for the specified admission number.
   '</PARAM>
   '************************************************************************************************
   Public Const sqlDelMedCost_Hsp As String =
      "DELETE FROM LORRIRIA_MED_COST WHERE PATIENT_NO = @PATIENT_NO AND HSP_HISTORY_NO = @HSP_HISTORY_NO"

   '************************************************************************************************
   'sqlDelMedCost_OneRec()
   '
   '<SUMMARY>
   '   This SQL statement deletes the record for a given patient, admission number and charge number
   '</SUMMARY>
   '
   '<PARAM name="@PATIENT_NO">
   '   Deletes all records for the specified patient.
   '</PARAM>
   '<PARAM name="@HSP_HISTORY_NO">
   '   Deletes all records for the specified admission number.
   '</PARAM>
   '<PARAM name="@CH_NO">
   '   Deletes all records for the specified admission number and charge number.
   '</PARAM>
   '************************************************************************************************
   Public Const sqlDelMedCost_OneRec As String =
      "DELETE FROM LORRIRIA_MED_COST WHERE PATIENT_NO = @PATIENT_NO AND HSP_HISTORY_NO = @HSP_HISTORY_NO AND CH_NO = @CH_NO"

#End Region

#Region " INSERT statements"

   '************************************************************************************************
   'sqlInsMedCost_OneRec()
   '
   '<SUMMARY>
   '   This SQL statement inserts a row into the LORRIRIA_MED_COST table.
   '</SUMMARY>
   '************************************************************************************************
   Public Const sqlInsMedCost_OneRec As String =
      "INSERT INTO LORRIRIA_MED_COST ( " &
         "PATIENT_NO, " &
         "HSP_HISTORY_NO, " &
         "CH_NO, " &
         "MED_COST01, " &
         "MED_COST02, " &
         "MED_COST03, " &
         "MED_COST04, " &
         "MED_COST05, " &
         "MED_COST06, " &
         "MED_COST07, " &
         "MED_COST08, " &
         "MED_COST09, " &
         "MED_COST10, " &
         "MED_COST11, " &
         "MED_COST12, " &
         "MED_COST13, " &
         "MED_COST14, " &
         "MED_COST15, " &
         "MED_COST16, " &
         "MED_COST17, " &
         "MED_COST18, " &
         "MED_COST19, " &
         "MED_COST20, " &
         "MED_COST21, " &
         "MED_COST22, " &
         "MED_COST23, " &
         "MED_COST24, " &
         "MED_COST25, " &
         "MED_COST26, " &
         "MED_COST27, " &
         "MED_COST28, " &
         "MED_COST29, " &
         "MED_COST30, " &
         "MED_COST31, " &
         "MED_COST32, " &
         "MED_COST33, " &
         "MED_COST34, " &
         "MED_COST35, " &
         "MED_COST36, " &
         "MED_COST37, " &
         "MED_COST38, " &
         "MED_COST39, " &
         "MED_COST40, " &
         "MED_COST41, " &
         "MED_COST42, " &
         "MED_COST43, " &
         "MED_COST44, " &
         "MED_COST45, " &
         "DATA_CAPTURE_DT, " &
         "NEW_REG_DT, " &
         "LASTUPDUSER_CD, " &
         "LASTUPD_DT" &
      ") VALUES (" &
         "@PATIENT_NO," &
         "@HSP_HISTORY_NO," &
         "@CH_NO," &
         "@MED_COST01," &
         "@MED_COST02," &
         "@MED_COST03," &
         "@MED_COST04," &
         "@MED_COST05," &
         "@MED_COST06," &
         "@MED_COST07," &
         "@MED_COST08," &
         "@MED_COST09," &
         "@MED_COST10," &
         "@MED_COST11," &
         "@MED_COST12," &
         "@MED_COST13," &
         "@MED_COST14," &
         "@MED_COST15," &
         "@MED_COST16," &
         "@MED_COST17," &
         "@MED_COST18," &
         "@MED_COST19," &
         "@MED_COST20," &
         "@MED_COST21," &
         "@MED_COST22," &
         "@MED_COST23," &
         "@MED_COST24," &
         "@MED_COST25," &
         "@MED_COST26," &
         "@MED_COST27," &
         "@MED_COST28," &
         "@MED_COST29," &
         "@MED_COST30," &
         "@MED_COST31," &
         "@MED_COST32," &
         "@MED_COST33," &
         "@MED_COST34," &
         "@MED_COST35," &
         "@MED_COST36," &
         "@MED_COST37," &
         "@MED_COST38," &
         "@MED_COST39," &
         "@MED_COST40," &
         "@MED_COST41," &
         "@MED_COST42," &
         "@MED_COST43," &
         "@MED_COST44," &
         "@MED_COST45," &
         "@DATA_CAPTURE_DT," &
         "@NEW_REG_DT," &
         "@LASTUPDUSER_CD," &
         "@LASTUPD_DT" &
      ")"

#End Region

#Region " UPDATE statements"

#End Region

#Region " Itm declarations"

   ''' <summary>
   ''' Each itm value is the bare column name as written in the SELECT list, so it can pick a column
   ''' out of a result by name. Renaming a column means changing the SELECT, the INSERT, this
   ''' constant, the matching prm constant and the record field together.
   ''' </summary>
   Public Const itmPATIENT_NO As String = "PATIENT_NO"
   Public Const itmHSP_HISTORY_NO As String = "HSP_HISTORY_NO"
   ''' <summary>
   ''' CH_NO is the third part of the one-row filter and the sort key of sqlSelMedCost_Hsp.
   ''' </summary>
   Public Const itmCH_NO As String = "CH_NO"
   ''' <summary>
   ''' MED_COST01 to MED_COST45 use a zero-padded two-digit suffix. Code that builds these names
   ''' from a number must pad it the same way; for example, 7 becomes MED_COST07.
   ''' </summary>
   Public Const itmMED_COST01 As String = "MED_COST01"
   Public Const itmMED_COST02 As String = "MED_COST02"
   Public Const itmMED_COST03 As String = "MED_COST03"
   Public Const itmMED_COST04 As String = "MED_COST04"
   Public Const itmMED_COST05 As String = "MED_COST05"
   Public Const itmMED_COST06 As String = "MED_COST06"
   Public Const itmMED_COST07 As String = "MED_COST07"
   Public Const itmMED_COST08 As String = "MED_COST08"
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
   Public Const itmMED_COST45 As String = "MED_COST45"
   ''' <summary>
   ''' These last four columns close both the SELECT list and the INSERT column list, and none of
   ''' them appears in any WHERE clause here.
   ''' </summary>
   Public Const itmDATA_CAPTURE_DT As String = "DATA_CAPTURE_DT"
   Public Const itmNEW_REG_DT As String = "NEW_REG_DT"
   Public Const itmLASTUPDUSER_CD As String = "LASTUPDUSER_CD"
   ''' <summary>
   ''' LASTUPD_DT is the final column. In the SELECT it is followed by a space and FROM rather than
   ''' a comma, so a column appended after it must move that separator.
   ''' </summary>
   Public Const itmLASTUPD_DT As String = "LASTUPD_DT"

#End Region

#Region " Prm declarations"

   ''' <summary>
   ''' Each prm value is its itm name with an @ prefix, which is the placeholder form used in every
   ''' statement above. A parameter bound to a command must carry this exact spelling to fill the
   ''' matching placeholder.
   ''' </summary>
   Public Const prmPATIENT_NO As String = "@PATIENT_NO"
   ''' <summary>
   ''' HSP_HISTORY_NO is bound for sqlSelMedCost_Hsp, sqlSelMedCost_OneRec, sqlDelMedCost_Hsp,
   ''' sqlDelMedCost_OneRec and the insert. It is not bound for sqlDelMedCost_Patient, which filters
   ''' on PATIENT_NO alone.
   ''' </summary>
   Public Const prmHSP_HISTORY_NO As String = "@HSP_HISTORY_NO"
   ''' <summary>
   ''' CH_NO is needed only by sqlSelMedCost_OneRec, sqlDelMedCost_OneRec and the insert. In
   ''' sqlSelMedCost_Hsp it appears only in the ORDER BY, not as a placeholder.
   ''' </summary>
   Public Const prmCH_NO As String = "@CH_NO"
   ''' <summary>
   ''' The 45 cost placeholders appear only in the INSERT, so they are bound just when a row is
   ''' written. The record holds each amount as an Integer.
   ''' </summary>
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
   ''' <summary>
   ''' The matching record fields are Date values, which hold Date.MinValue rather than a null when
   ''' never assigned.
   ''' </summary>
   Public Const prmDATA_CAPTURE_DT As String = "@DATA_CAPTURE_DT"
   Public Const prmNEW_REG_DT As String = "@NEW_REG_DT"
   Public Const prmLASTUPDUSER_CD As String = "@LASTUPDUSER_CD"
   ''' <summary>
   ''' In the VALUES list every placeholder except this last one is followed by a comma, and the
   ''' closing parenthesis comes straight after it. The 52 placeholders match the 52 listed columns
   ''' one to one by position.
   ''' </summary>
   Public Const prmLASTUPD_DT As String = "@LASTUPD_DT"

#End Region

End Class
