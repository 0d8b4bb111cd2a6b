' Holds the SQL text for a lending search that works through the shared work table
' MTW_SEARCH_LEND, where each host keeps its own rows under HOST_NM. sqlDel clears the host's rows
' and sqlIns adds one key row per loan. One of sqlUpd_C, sqlUpd_H or sqlUpd_B then fills the
' remaining columns from the joined loan, patient, lend-item and episode or stay tables. All three
' update statements share the private sqlUpd_Header and differ only in their extra columns and
' their joins. Every statement filters on @HOST_NM, so one host's run never reads or changes
' another host's rows.
Option Explicit On

Imports TELREMEX
Imports XFW
Imports System.Data.SqlClient

''' <summary>
''' Holds only constants and has no instance members, so callers read the SQL through the class
''' name; NotInheritable keeps the set of statements fixed.
''' </summary>
Public NotInheritable Class sqlMRP170R000

#Region "SQL文"
    ''' <summary>
    ''' Run this before inserting a new result set for the host, so rows from an earlier search are
    ''' neither left behind nor filled in again by the later UPDATE, which matches every row
    ''' carrying the same HOST_NM.
    ''' </summary>
    Public Const sqlDel As String = "DELETE FROM MTW_SEARCH_LEND WHERE HOST_NM = @HOST_NM"
    Public Const sqlIns As String = "INSERT INTO MTW_SEARCH_LEND ( HOST_NM,DSPORDER,PATIENT_NO,HSP_HISTORY_NO,CH_NO,LENDITEM_CD,LENDSERIAL_NO,LASTUPDUSER_CD,LASTUPD_DT) VALUES ( @HOST_NM,@DSPORDER,@PATIENT_NO,@HSP_HISTORY_NO,@CH_NO,@LENDITEM_CD,@SERIAL_NO,@LASTUPDUSER_CD,@LASTUPD_DT)"
    Private Const sqlUpd_Header As String = _
"UPDATE MTW_SEARCH_LEND SET " + _
 "SLIP_CD" + vbTab + vbTab + vbTab + vbTab + "= k.SLIP_CD," + _
 "LENDAIM_CD" + vbTab + vbTab + vbTab + "= k.LENDAIM_CD," + _
 "LCT_CD" + vbTab + vbTab + vbTab + vbTab + "= k.LCT_CD," + _
 "ISSUE_DT" + vbTab + vbTab + vbTab + "= k.ISSUE_DT," + _
 "EXPECTBACK_DT" + vbTab + vbTab + "= k.EXPECTBACK_DT," + _
 "URGEDBACK_DT" + vbTab + vbTab + "= k.URGEDBACK_DT," + _
 "BACK_DT" + vbTab + vbTab + vbTab + vbTab + "= k.BACK_DT," + _
 "BORROWER_DIV" + vbTab + vbTab + "= k.BORROWER_DIV," + _
 "BORROWER_CD" + vbTab + vbTab + vbTab + "= k.BORROWER_CD," + _
 "BORROWER_NM" + vbTab + vbTab + vbTab + "= k.BORROWER_NM," + _
 "TAKER_DIV" + vbTab + vbTab + vbTab + "= k.TAKER_DIV," + _
 "TAKER_CD" + vbTab + vbTab + vbTab + "= k.TAKER_CD," + _
 "TAKER_NM" + vbTab + vbTab + vbTab + "= k.TAKER_NM," + _
 "RECEIPT_DT" + vbTab + vbTab + vbTab + "= CASE w.LENDITEM_CD" + _
                    vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + "  WHEN @LENDITEM_M THEN l.RECORD_RECEIPT_DT" + _
                    vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + "  WHEN @LENDITEM_S THEN l.SUMMARY_RECEIPT_DT" + _
                    vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + "  WHEN @LENDITEM_1 THEN l.OTHER1_RECEIPT_DT" + _
                    vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + "  WHEN @LENDITEM_2 THEN l.OTHER2_RECEIPT_DT" + _
                    vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + "  WHEN @LENDITEM_3 THEN l.OTHER3_RECEIPT_DT" + _
                    vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + "  ELSE NULL END," + _
 "RECEIPT_COUNT" + vbTab + vbTab + "= CASE w.LENDITEM_CD" + _
                    vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + "  WHEN @LENDITEM_M THEN l.RECORD_COUNT" + _
                    vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + "  WHEN @LENDITEM_S THEN l.SUMMARY_COUNT" + _
                    vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + "  WHEN @LENDITEM_1 THEN l.OTHER1_COUNT" + _
                    vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + "  WHEN @LENDITEM_2 THEN l.OTHER2_COUNT" + _
                    vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + "  WHEN @LENDITEM_3 THEN l.OTHER3_COUNT" + _
                    vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + "  ELSE NULL END," + _
 "MNGSTATUS_CD" + vbTab + vbTab + "= CASE w.LENDITEM_CD" + _
                    vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + "  WHEN @LENDITEM_M THEN l.RECORD_MNGSTATUS_CD" + _
                    vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + "  WHEN @LENDITEM_S THEN l.SUMMARY_MNGSTATUS_CD" + _
                    vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + "  WHEN @LENDITEM_1 THEN l.OTHER1_MNGSTATUS_CD" + _
                    vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + "  WHEN @LENDITEM_2 THEN l.OTHER2_MNGSTATUS_CD" + _
                    vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + "  WHEN @LENDITEM_3 THEN l.OTHER3_MNGSTATUS_CD" + _
                    vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + "  ELSE NULL END," + _
 "MNGLCT_CD" + vbTab + vbTab + vbTab + "= CASE w.LENDITEM_CD" + _
                    vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + "  WHEN @LENDITEM_M THEN l.RECORD_KEEPLCT_CD" + _
                    vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + "  WHEN @LENDITEM_S THEN l.SUMMARY_KEEPLCT_CD" + _
                    vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + "  WHEN @LENDITEM_1 THEN l.OTHER1_KEEPLCT_CD" + _
                    vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + "  WHEN @LENDITEM_2 THEN l.OTHER2_KEEPLCT_CD" + _
                    vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + "  WHEN @LENDITEM_3 THEN l.OTHER3_KEEPLCT_CD" + _
                    vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + "  ELSE NULL END," + _
 "ARG_STATUS_CD" + vbTab + vbTab + "= CASE w.LENDITEM_CD" + _
                    vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + "  WHEN @LENDITEM_M THEN l.RECORD_ARG_STATUS_CD" + _
                    vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + "  ELSE NULL END," + _
 "RECIPIENT_CD" + vbTab + vbTab + "= CASE w.LENDITEM_CD" + _
                    vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + "  WHEN @LENDITEM_M THEN l.RECORD_RECIPIENT_CD" + _
                    vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + "  ELSE NULL END," + _
 "MAKER_CD" + vbTab + vbTab + vbTab + "= CASE w.LENDITEM_CD" + _
                    vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + "  WHEN @LENDITEM_S THEN l.SUMMARY_MAKER_CD" + _
                    vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + "  ELSE NULL END," + _
 "PATIENT_KNM" + vbTab + vbTab + vbTab + "= b.PATIENT_KNM," + _
 "PATIENT_NM" + vbTab + vbTab + vbTab + "= b.PATIENT_NM," + _
 "GENDER_CD" + vbTab + vbTab + vbTab + "= b.GENDER_CD," + _
 "BIRTH_DT" + vbTab + vbTab + vbTab + "= b.BIRTH_DT," + _
 "LASTUPDUSER_CD      = @LASTUPDUSER_CD," + _
 "LASTUPD_DT          = @LASTUPD_DT"

    Public Const sqlUpd_C As String = sqlUpd_Header + "," + _
 "BYOREKI_NO" + vbTab + vbTab + vbTab + "= c.BYOREKI_NO," + _
 "PATIENT_AGE" + vbTab + vbTab + vbTab + "= CASE @ENV_AGE WHEN '1' THEN c.START_AGE       ELSE c.END_AGE       END," + _
 "PATIENT_MONTH_AGE" + vbTab + "= CASE @ENV_AGE WHEN '1' THEN c.START_MONTH_AGE ELSE c.END_MONTH_AGE END," + _
 "PATIENT_DAY_AGE" + vbTab + vbTab + "= CASE @ENV_AGE WHEN '1' THEN c.START_DAY_AGE   ELSE c.END_DAY_AGE   END," + _
 "DEPT_CD" + vbTab + vbTab + vbTab + vbTab + "= c.DEPT_CD," + _
 "WARD_CD" + vbTab + vbTab + vbTab + vbTab + "= c.WARD_CD," + _
 "DOCTOR_CD" + vbTab + vbTab + vbTab + "= c.DOCTOR_CD," + _
 "START_CNL_CD" + vbTab + vbTab + "= c.START_CNL_CD," + _
 "START_DT" + vbTab + vbTab + vbTab + "= c.START_DT," + _
 "END_CNL_CD" + vbTab + vbTab + vbTab + "= c.END_CNL_CD," + _
 "END_OUTCOME_CD" + vbTab + vbTab + "= c.END_OUTCOME_CD," + _
 "END_DT" + vbTab + vbTab + vbTab + vbTab + "= c.END_DT," + _
 "HSP_DAYS" + vbTab + vbTab + vbTab + "= c.HSP_DAYS  " + _
"FROM MTW_SEARCH_LEND" + vbTab + " AS w INNER JOIN LORRIRIA_LEND" + vbTab + vbTab + " AS k" + _
vbTab + " ON w.PATIENT_NO" + vbTab + vbTab + "= k.PATIENT_NO" + _
vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + "AND w.HSP_HISTORY_NO" + vbTab + "= k.HSP_HISTORY_NO" + _
vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + "AND w.CH_NO" + vbTab + vbTab + vbTab + vbTab + "= k.CH_NO" + _
vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + "AND w.LENDITEM_CD" + vbTab + vbTab + "= k.LENDITEM_CD" + _
vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + "AND w.LENDSERIAL_NO" + vbTab + vbTab + "= k.LENDSERIAL_NO " + _
" LEFT JOIN QUAVOTEC_BASICINFO AS b" + _
vbTab + " ON w.PATIENT_NO" + vbTab + vbTab + "= b.PATIENT_NO " + _
" LEFT JOIN LORRIRIA_CH" + vbTab + vbTab + " AS c" + _
vbTab + " ON w.PATIENT_NO" + vbTab + vbTab + "= c.PATIENT_NO" + _
vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + "AND w.HSP_HISTORY_NO" + vbTab + "= c.HSP_HISTORY_NO" + _
vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + "AND w.CH_NO" + vbTab + vbTab + vbTab + vbTab + "= c.CH_NO " + _
" LEFT JOIN LORRIRIA_LENDITM" + vbTab + " AS l" + _
vbTab + " ON w.PATIENT_NO" + vbTab + vbTab + "= l.PATIENT_NO" + _
vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + "AND w.HSP_HISTORY_NO" + vbTab + "= l.HSP_HISTORY_NO" + _
vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + "AND w.CH_NO" + vbTab + vbTab + vbTab + vbTab + "= l.CH_NO" + _
" WHERE w.HOST_NM=@HOST_NM"

    Public Const sqlUpd_H As String = sqlUpd_Header + "," + _
 "BYOREKI_NO" + vbTab + vbTab + vbTab + "= h.BYOREKI_NO," + _
 "PATIENT_AGE" + vbTab + vbTab + vbTab + "= CASE @ENV_AGE WHEN '1' THEN h.HSP_AGE       ELSE h.OUT_HSP_AGE       END," + _
 "PATIENT_MONTH_AGE" + vbTab + "= CASE @ENV_AGE WHEN '1' THEN h.HSP_MONTH_AGE ELSE h.OUT_HSP_MONTH_AGE END," + _
 "PATIENT_DAY_AGE" + vbTab + vbTab + "= CASE @ENV_AGE WHEN '1' THEN h.HSP_DAY_AGE   ELSE h.OUT_HSP_DAY_AGE   END," + _
 "DEPT_CD" + vbTab + vbTab + vbTab + vbTab + "= h.DEPT_CD," + _
 "WARD_CD" + vbTab + vbTab + vbTab + vbTab + "= h.WARD_CD," + _
 "DOCTOR_CD" + vbTab + vbTab + vbTab + "= h.DOCTOR_CD," + _
 "START_CNL_CD" + vbTab + vbTab + "= h.HSP_CNL_CD," + _
 "START_DT" + vbTab + vbTab + vbTab + "= h.HSP_DT," + _
 "END_CNL_CD" + vbTab + vbTab + vbTab + "= h.OUT_HSP_CNL_CD," + _
 "END_OUTCOME_CD" + vbTab + vbTab + "= h.OUT_HSP_OUTCOME_CD," + _
 "END_DT" + vbTab + vbTab + vbTab + vbTab + "= h.OUT_HSP_DT," + _
 "HSP_DAYS" + vbTab + vbTab + vbTab + "= h.HSP_DAYS  " + _
"FROM MTW_SEARCH_LEND" + vbTab + " AS w INNER JOIN LORRIRIA_LEND" + vbTab + vbTab + " AS k" + _
vbTab + " ON w.PATIENT_NO" + vbTab + vbTab + "= k.PATIENT_NO" + _
vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + "AND w.HSP_HISTORY_NO" + vbTab + "= k.HSP_HISTORY_NO" + _
vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + "AND w.CH_NO" + vbTab + vbTab + vbTab + vbTab + "= k.CH_NO" + _
vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + "AND w.LENDITEM_CD" + vbTab + vbTab + "= k.LENDITEM_CD" + _
vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + "AND w.LENDSERIAL_NO" + vbTab + vbTab + "= k.LENDSERIAL_NO " + _
" LEFT JOIN QUAVOTEC_BASICINFO AS b" + _
vbTab + " ON w.PATIENT_NO" + vbTab + vbTab + "= b.PATIENT_NO " + _
" LEFT JOIN LORRIRIA_HSP" + vbTab + vbTab + " AS h" + _
vbTab + " ON w.PATIENT_NO" + vbTab + vbTab + "= h.PATIENT_NO" + _
vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + "AND w.HSP_HISTORY_NO" + vbTab + "= h.HSP_HISTORY_NO " + _
" LEFT JOIN LORRIRIA_LENDITM" + vbTab + " AS l" + _
vbTab + " ON w.PATIENT_NO" + vbTab + vbTab + "= l.PATIENT_NO" + _
vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + "AND w.HSP_HISTORY_NO" + vbTab + "= l.HSP_HISTORY_NO" + _
vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + "AND 0" + vbTab + vbTab + vbTab + vbTab + vbTab + "= l.CH_NO" + _
" WHERE w.HOST_NM=@HOST_NM"

    ''' <summary>
    ''' Patient-level loans: LORRIRIA_LENDITM is read from its row with HSP_HISTORY_NO 0 and CH_NO 0.
    ''' No episode or stay table is joined, so BYOREKI_NO, the ages, department, ward, doctor,
    ''' dates and HSP_DAYS are left as they were. The header has no trailing comma, so FROM
    ''' follows it directly.
    ''' </summary>
    Public Const sqlUpd_B As String = sqlUpd_Header + _
"  FROM MTW_SEARCH_LEND" + _
vbTab + " AS w INNER JOIN LORRIRIA_LEND" + vbTab + vbTab + " AS k" + _
vbTab + " ON w.PATIENT_NO" + vbTab + vbTab + "= k.PATIENT_NO" + _
vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + "AND w.HSP_HISTORY_NO" + vbTab + "= k.HSP_HISTORY_NO" + _
vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + "AND w.CH_NO" + vbTab + vbTab + vbTab + vbTab + "= k.CH_NO" + _
vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + "AND w.LENDITEM_CD" + vbTab + vbTab + "= k.LENDITEM_CD" + _
vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + "AND w.LENDSERIAL_NO" + vbTab + vbTab + "= k.LENDSERIAL_NO " + _
" LEFT JOIN QUAVOTEC_BASICINFO AS b" + _
vbTab + " ON w.PATIENT_NO" + vbTab + vbTab + "= b.PATIENT_NO " + _
" LEFT JOIN LORRIRIA_LENDITM" + vbTab + " AS l" + _
vbTab + " ON w.PATIENT_NO" + vbTab + vbTab + "= l.PATIENT_NO" + _
vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + "AND 0" + vbTab + vbTab + vbTab + vbTab + vbTab + "= l.HSP_HISTORY_NO" + _
vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + "AND 0" + vbTab + vbTab + vbTab + vbTab + vbTab + "= l.CH_NO" + _
" WHERE w.HOST_NM=@HOST_NM"

#End Region

End Class
