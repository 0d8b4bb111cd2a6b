''' <summary>
''' Combines the per-record values of datLTI_MNGITEMINFO_OneRec, without LASTUPDUSER_CD and
''' LASTUPD_DT, with descriptive fields. These are names, short names (_RNM), titles, need and text
''' flags, display orders and fixed codes for the item, DIV1, DIV2, the dates, combos, texts and
''' checks. It also carries RGB colour components. It has no methods, so callers read and write the
''' fields directly. Date fields initialised with Nothing hold Date.MinValue (1/1/0001 00:00:00), so
''' an unset date cannot be told apart from that value. Integer fields, flags and orders included,
''' start at 0, which reads the same as an explicit zero. MNGITEMTEXT3TITLE has no matching
''' MNGITEMTEXT3 value field.
''' </summary>
Public NotInheritable Class datLTI_MNGITEMINFO_Join_OneRec
    Public PATIENT_NO As String = Nothing
    Public MNGITEM_CD As String = Nothing
    Public SERIAL_NO As Integer = Nothing
    Public BYOREKI_NO As String = Nothing
    Public DIV1_CD As String = Nothing
    Public DIV2_CD As String = Nothing
    Public FIRSTRECEIVING_DT As Date = Nothing
    Public LASTRECEIVING_DT As Date = Nothing
    Public RECIPIENT_CD As String = Nothing
    Public KEEPLCT_CD As String = Nothing
    Public MNGSTATUS_CD As String = Nothing
    Public REMARKS As String = Nothing
    Public DATE1 As Date = Nothing
    Public DATE2 As Date = Nothing
    Public DOCTOR_CD As String = Nothing
    Public MNGITEMCMB1 As String = Nothing
    Public MNGITEMCMB2 As String = Nothing
    Public MNGITEMTEXT1 As String = Nothing
    Public MNGITEMTEXT2 As String = Nothing
    Public MNGITEMCHK1 As Integer = Nothing
    Public MNGITEMCHK2 As Integer = Nothing
    Public MNGITEMCHK3 As Integer = Nothing
    Public MNGITEMCHK4 As Integer = Nothing
    Public VOLUMEKEY As String = Nothing
    Public MNGITEM_NM As String = Nothing
    Public MNGITEM_RNM As String = Nothing
    Public DIV1TITLE As String = Nothing
    Public DIV1TITLE_RNM As String = Nothing
    Public DIV1TEXT_FLG As String = Nothing
    Public DIV2TITLE As String = Nothing
    Public DIV2TITLE_RNM As String = Nothing
    Public DIV2TEXT_FLG As String = Nothing
    Public DATE1TITLE As String = Nothing
    Public DATE1TITLE_RNM As String = Nothing
    Public DATE1NEED_FLG As Integer = Nothing
    Public DATE2TITLE As String = Nothing
    Public DATE2TITLE_RNM As String = Nothing
    Public DATE2NEED_FLG As Integer = Nothing
    Public BYOREKINONEED_FLG As Integer = Nothing
    Public MNGITEMCMB1TITLE As String = Nothing
    Public MNGITEMCMB1TITLE_RNM As String = Nothing
    Public MNGITEMCMB2TITLE As String = Nothing
    Public MNGITEMCMB2TITLE_RNM As String = Nothing
    Public MNGITEMTEXT1TITLE As String = Nothing
    Public MNGITEMTEXT1TITLE_RNM As String = Nothing
    Public MNGITEMTEXT2TITLE As String = Nothing
    Public MNGITEMTEXT2TITLE_RNM As String = Nothing
    Public MNGITEMCHK1TITLE As String = Nothing
    Public MNGITEMCHK1TITLE_RNM As String = Nothing
    Public MNGITEMCHK1TITLE1 As String = Nothing
    Public MNGITEMCHK2TITLE As String = Nothing
    Public MNGITEMCHK2TITLE_RNM As String = Nothing
    Public MNGITEMCHK2TITLE1 As String = Nothing
    Public MNGITEMCHK3TITLE As String = Nothing
    Public MNGITEMCHK3TITLE_RNM As String = Nothing
    Public MNGITEMCHK3TITLE1 As String = Nothing
    Public MNGITEMCHK4TITLE As String = Nothing
    Public MNGITEMCHK4TITLE_RNM As String = Nothing
    Public MNGITEMCHK4TITLE1 As String = Nothing
    Public MNGITEM_COLOR_R As Integer = Nothing
    Public MNGITEM_COLOR_G As Integer = Nothing
    Public MNGITEM_COLOR_B As Integer = Nothing
    Public MNGITEM_DSPORDER As Integer = Nothing
    Public MNGITEM_FIXED_CD1 As String = Nothing
    Public DIV1_NM As String = Nothing
    Public DIV1_RNM As String = Nothing
    Public DIV1_DSPORDER As Integer = Nothing
    Public DIV1_FIXED_CD1 As String = Nothing
    Public DIV2_NM As String = Nothing
    Public DIV2_RNM As String = Nothing
    Public DIV2_DSPORDER As Integer = Nothing
    Public DIV2_FIXED_CD1 As String = Nothing
    Public BYOREKITITLE As String = Nothing
    Public BYOREKITITLE_RNM As String = Nothing
    Public DOCTORDSP_FLG As Integer = Nothing
    Public MNGITEMTEXT3TITLE As String = Nothing
    Public MNGITEMTEXT3TITLE_RNM As String = Nothing
End Class
