''' <summary>
''' Holds the SQL text and the parameter and column names for the medical agency master
''' (MTM_MED_AGENCY): a full list, a single read, insert, update and delete. The prm names are
''' placeholders to bind on a command, and the itm names are result columns to read back. Both
''' select queries LEFT JOIN the group and area tables, so an agency whose group or area code has no
''' match still comes back, with null names. Insert and update use the same ten placeholders. Update
''' and delete find the row by MED_AGENCY_CD, and update never changes that code.
''' </summary>
Public NotInheritable Class sqlMTM_MED_AGENCY

    '医療機関マスタ
    Public Const prmMED_AGENCY_CD As String = "@MED_AGENCY_CD"
    Public Const prmMED_AGENCY_NM As String = "@MED_AGENCY_NM"
    Public Const prmMED_AGENCY_GRP_CD As String = "@MED_AGENCY_GRP_CD"
    Public Const prmZIP_CD As String = "@ZIP_CD"
    Public Const prmAREA_CD As String = "@AREA_CD"
    Public Const prmADDRESS_NM As String = "@ADDRESS_NM"
    Public Const prmTELNUMBER As String = "@TELNUMBER"
    Public Const prmDSPORDER As String = "@DSPORDER"
    Public Const prmLASTUPDUSER_CD As String = "@LASTUPDUSER_CD"
    Public Const prmLASTUPD_DT As String = "@LASTUPD_DT"
    ''' <summary>
    ''' These names match the columns of the list query. The AG. prefixes there make the agency's
    ''' own values come back under their plain names.
    ''' </summary>
    Public Const itmMED_AGENCY_CD As String = "MED_AGENCY_CD"
    Public Const itmMED_AGENCY_NM As String = "MED_AGENCY_NM"
    Public Const itmMED_AGENCY_GRP_CD As String = "MED_AGENCY_GRP_CD"
    Public Const itmZIP_CD As String = "ZIP_CD"
    Public Const itmAREA_CD As String = "AREA_CD"
    Public Const itmADDRESS_NM As String = "ADDRESS_NM"
    Public Const itmTELNUMBER As String = "TELNUMBER"
    ''' <summary>
    ''' Only the list query produces these two aliases. They keep the agency's DSPORDER apart from
    ''' its group's DSPORDER. The single-record query returns the agency value as plain DSPORDER, so
    ''' AG_DSPORDER will not find it in that result.
    ''' </summary>
    Public Const itmAG_DSPORDER As String = "AG_DSPORDER"
    Public Const itmGRP_DSPORDER As String = "GRP_DSPORDER"
    Public Const itmLASTUPDUSER_CD As String = "LASTUPDUSER_CD"
    Public Const itmLASTUPD_DT As String = "LASTUPD_DT"
    ''' <summary>
    ''' 医療機関一覧読込SQL
    ''' </summary>
    Public Const sqlMED_AGENCY_All As String = _
"SELECT AG.MED_AGENCY_CD, AG.MED_AGENCY_NM, " &
" AG.MED_AGENCY_GRP_CD, GRP.MED_AGENCY_GRP_NM, GRP.DSPORDER AS GRP_DSPORDER, AG.ZIP_CD, AG.AREA_CD, AR.AREA_NM, " &
" AG.ADDRESS_NM, AG.TELNUMBER, AG.DSPORDER AS AG_DSPORDER, AG.LASTUPDUSER_CD, AG.LASTUPD_DT " &
" FROM ((MTM_MED_AGENCY AG LEFT JOIN MTM_MED_AGENCY_GRP GRP ON AG.MED_AGENCY_GRP_CD=GRP.MED_AGENCY_GRP_CD )" &
" LEFT JOIN MTM_AREA AR ON AG.AREA_CD=AR.AREA_CD ) ORDER BY MED_AGENCY_CD"

    ''' <summary>
    ''' 医療機関一件削除SQL
    ''' </summary>
    Public Const sqlDelMED_AGENCY_Patient As String = _
"DELETE FROM MTM_MED_AGENCY " & _
"WHERE MED_AGENCY_CD = @MED_AGENCY_CD"
    ''' <summary>
    ''' 医療機関一件追加SQL
    ''' </summary>
    Public Const sqlInsMED_AGENCY_OneRec As String = _
"INSERT INTO MTM_MED_AGENCY ( " & _
"MED_AGENCY_CD, MED_AGENCY_NM, MED_AGENCY_GRP_CD, ZIP_CD, AREA_CD, ADDRESS_NM, TELNUMBER, DSPORDER, LASTUPDUSER_CD, LASTUPD_DT) " & _
"VALUES (@MED_AGENCY_CD,@MED_AGENCY_NM,@MED_AGENCY_GRP_CD,@ZIP_CD,@AREA_CD,@ADDRESS_NM,@TELNUMBER,@DSPORDER,@LASTUPDUSER_CD,@LASTUPD_DT)"
    ''' <summary>
    ''' 医療機関一件更新SQL
    ''' </summary>
    Public Const sqlUpdMED_AGENCY_OneRec As String = _
"UPDATE MTM_MED_AGENCY SET " & _
" MED_AGENCY_NM=@MED_AGENCY_NM,MED_AGENCY_GRP_CD=@MED_AGENCY_GRP_CD,ZIP_CD=@ZIP_CD,AREA_CD=@AREA_CD,ADDRESS_NM=@ADDRESS_NM,TELNUMBER=@TELNUMBER,DSPORDER=@DSPORDER,LASTUPDUSER_CD=@LASTUPDUSER_CD,LASTUPD_DT=@LASTUPD_DT " & _
"WHERE MED_AGENCY_CD=@MED_AGENCY_CD"
    ''' <summary>
    ''' 医療機関一件読込SQL
    ''' </summary>
    Public Const sqlMED_AGENCY_Patient As String = _
"SELECT AG.MED_AGENCY_CD, AG.MED_AGENCY_NM, " &
" AG.MED_AGENCY_GRP_CD, GRP.MED_AGENCY_GRP_NM, AG.ZIP_CD, AG.AREA_CD, AR.AREA_NM, " &
" AG.ADDRESS_NM, AG.TELNUMBER, AG.DSPORDER, AG.LASTUPDUSER_CD, AG.LASTUPD_DT " &
" FROM ((MTM_MED_AGENCY AG LEFT JOIN MTM_MED_AGENCY_GRP GRP ON AG.MED_AGENCY_GRP_CD=GRP.MED_AGENCY_GRP_CD )" &
" LEFT JOIN MTM_AREA AR ON AG.AREA_CD=AR.AREA_CD ) WHERE MED_AGENCY_CD = @MED_AGENCY_CD"

End Class
