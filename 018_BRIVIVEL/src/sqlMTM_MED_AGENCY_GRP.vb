''' <summary>
''' Holds the SQL and the parameter and column names for the medical agency group master
''' (MTM_MED_AGENCY_GRP): a list, a single read, insert, update and delete. Every itm name matches a
''' column that both select queries return unaliased. The list is sorted by MED_AGENCY_GRP_CD, not
''' by DSPORDER. Update and delete find the row by the group code, and update leaves that code as it
''' is.
''' </summary>
Public NotInheritable Class sqlMTM_MED_AGENCY_GRP

    ''' <summary>
    ''' Delete and the single read bind only this parameter. Insert and update bind all five
    ''' parameters.
    ''' </summary>
    Public Const prmMED_AGENCY_GRP_CD As String = "@MED_AGENCY_GRP_CD"
    Public Const prmMED_AGENCY_GRP_NM As String = "@MED_AGENCY_GRP_NM"
    Public Const prmDSPORDER As String = "@DSPORDER"
    Public Const prmLASTUPDUSER_CD As String = "@LASTUPDUSER_CD"
    Public Const prmLASTUPD_DT As String = "@LASTUPD_DT"
    Public Const itmMED_AGENCY_GRP_CD As String = "MED_AGENCY_GRP_CD"
    Public Const itmMED_AGENCY_GRP_NM As String = "MED_AGENCY_GRP_NM"
    ''' <summary>
    ''' Here DSPORDER comes back under its own name. The agency list query renames the same column
    ''' GRP_DSPORDER.
    ''' </summary>
    Public Const itmDSPORDER As String = "DSPORDER"
    Public Const itmLASTUPDUSER_CD As String = "LASTUPDUSER_CD"
    Public Const itmLASTUPD_DT As String = "LASTUPD_DT"
    ''' <summary>
    ''' 医療機関区分一覧読込SQL
    ''' </summary>
    Public Const sqlMED_AGENCY_GRP_All As String = _
"SELECT MED_AGENCY_GRP_CD,MED_AGENCY_GRP_NM,DSPORDER, LASTUPDUSER_CD, LASTUPD_DT " & _
"FROM MTM_MED_AGENCY_GRP " & _
"ORDER BY MED_AGENCY_GRP_CD"

    ''' <summary>
    ''' 医療機関区分一件削除SQL
    ''' </summary>
    Public Const sqlDelMED_AGENCY_GRP_Patient As String = _
"DELETE FROM MTM_MED_AGENCY_GRP " & _
"WHERE MED_AGENCY_GRP_CD = @MED_AGENCY_GRP_CD"

    ''' <summary>
    ''' 医療機関区分一件追加SQL
    ''' </summary>
    Public Const sqlInsMED_AGENCY_GRP_OneRec As String = _
"INSERT INTO MTM_MED_AGENCY_GRP ( " & _
"MED_AGENCY_GRP_CD, MED_AGENCY_GRP_NM, DSPORDER, LASTUPDUSER_CD, LASTUPD_DT) " & _
"VALUES (@MED_AGENCY_GRP_CD,@MED_AGENCY_GRP_NM,@DSPORDER,@LASTUPDUSER_CD,@LASTUPD_DT)"

    ''' <summary>
    ''' 医療機関区分一件更新SQL
    ''' </summary>
    Public Const sqlUpdMED_AGENCY_GRP_OneRec As String = _
"UPDATE MTM_MED_AGENCY_GRP SET " & _
" MED_AGENCY_GRP_NM=@MED_AGENCY_GRP_NM,DSPORDER=@DSPORDER,LASTUPDUSER_CD=@LASTUPDUSER_CD,LASTUPD_DT=@LASTUPD_DT " & _
"WHERE MED_AGENCY_GRP_CD=@MED_AGENCY_GRP_CD"

    ''' <summary>
    ''' 医療機関区分一件読込SQL
    ''' </summary>
    Public Const sqlMED_AGENCY_GRP_Patient As String = _
"SELECT MED_AGENCY_GRP_CD,MED_AGENCY_GRP_NM,DSPORDER, LASTUPDUSER_CD, LASTUPD_DT " & _
"FROM MTM_MED_AGENCY_GRP " & _
"WHERE MED_AGENCY_GRP_CD = @MED_AGENCY_GRP_CD"

End Class
