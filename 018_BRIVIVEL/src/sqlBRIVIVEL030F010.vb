''' <summary>
''' Defines one staff search over XTM_STAFF, left joined to the job type and section tables so that
''' staff whose codes match no row there still appear, with NULL names and display orders. Optional
''' filters follow the _CHK pairing, where NULL turns a filter off, and results sort by the staff
''' display order, then by staff code.
''' </summary>
Public NotInheritable Class sqlBRIVIVEL030F010
#Region "行列定義"
    Public Const itmSTAFF_CD As String = "STAFF_CD"                 '職員コード
    Public Const itmSTAFF_NM As String = "STAFF_NM"                 '職員名
    Public Const itmSTAFF_KNM As String = "STAFF_KNM"               '職員名カナ
    Public Const itmDSPORDER_STAFF As String = "DSPORDER_STAFF"     '表示順
    Public Const itmSTAFFDIV_CD As String = "STAFFDIV_CD"           '職種コード
    Public Const itmSTAFFDIV_NM As String = "STAFFDIV_NM"           '職種名
    Public Const itmSTAFFDIV_RNM As String = "STAFFDIV_RNM"         '職種略名
    ''' <summary>
    ''' Each of the three tables has a DSPORDER column, so the query renames them to distinct
    ''' aliases, and only DSPORDER_STAFF drives the ORDER BY.
    ''' </summary>
    Public Const itmDSPORDER_DIV As String = "DSPORDER_DIV"         '表示順
    Public Const itmSTAFFOPK_CD As String = "STAFFOPK_CD"           '担当課コード
    Public Const itmSTAFFOPK_NM As String = "STAFFOPK_NM"           '担当課名
    Public Const itmSTAFFOPK_RNM As String = "STAFFOPK_RNM"         '担当課略名
    Public Const itmDSPORDER_OPK As String = "DSPORDER_OPK"         '表示順
#End Region
#Region "パラメータ定義"
    Public Const prmSTAFF_NM As String = "@STAFF_NM"
    Public Const prmSTAFF_NM_CHK As String = "@STAFF_NM_CHK"
    Public Const prmSTAFF_KNM As String = "@STAFF_KNM"
    Public Const prmSTAFF_KNM_CHK As String = "@STAFF_KNM_CHK"
    Public Const prmSTAFFDIV_CD As String = "@STAFFDIV_CD"
    Public Const prmSTAFFDIV_CD_CHK As String = "@STAFFDIV_CD_CHK"
    Public Const prmSTAFFOPK_CD As String = "@STAFFOPK_CD"
    Public Const prmSTAFFOPK_CD_CHK As String = "@STAFFOPK_CD_CHK"

    ''' <summary>
    ''' Has no _CHK partner, so the flag value itself switches the filter: NULL returns staff with
    ''' any flag, and there is no way to select rows whose NONDSP_FLG is NULL.
    ''' </summary>
    Public Const prmNONDSP_FLG As String = "@NONDSP_FLG"
#End Region
#Region "SQL文:詳細検索一覧用"
    Public Const sqlSel_Advanced = "SELECT S.STAFF_CD, S.STAFF_NM, S.STAFF_KNM, " & _
" S.STAFFDIV_CD, D.STAFFDIV_RNM, D.DSPORDER DSPORDER_DIV, " & _
" S.STAFFOPK_CD, O.STAFFOPK_RNM, O.DSPORDER DSPORDER_OPK, " & _
" S.DSPORDER DSPORDER_STAFF" & _
" FROM ((XTM_STAFF S LEFT JOIN XTM_STAFFDIV D ON S.STAFFDIV_CD=D.STAFFDIV_CD )" & _
" LEFT JOIN XTM_STAFFOPK O ON S.STAFFOPK_CD=O.STAFFOPK_CD )" & _
" WHERE ( @STAFF_NM_CHK IS NULL OR S.STAFF_NM LIKE @STAFF_NM )" & _
" AND ( @STAFF_KNM_CHK IS NULL OR S.STAFF_KNM LIKE @STAFF_KNM )" & _
" AND ( @STAFFDIV_CD_CHK IS NULL OR S.STAFFDIV_CD=@STAFFDIV_CD )" & _
" AND ( @STAFFOPK_CD_CHK IS NULL OR S.STAFFOPK_CD=@STAFFOPK_CD )" & _
" AND ( @NONDSP_FLG IS NULL OR S.NONDSP_FLG=@NONDSP_FLG )" & _
" ORDER BY S.DSPORDER, S.STAFF_CD"
#End Region
End Class
