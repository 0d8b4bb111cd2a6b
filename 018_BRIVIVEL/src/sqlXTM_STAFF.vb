Public Class sqlXTM_STAFF

    '/*
    '*    担当者の項目定数
    '*/

    '' 共通項目群
    Public Const itmSTAFF_CD As String = "STAFF_CD"
    Public Const itmSTAFF_NM As String = "STAFF_NM"
    Public Const itmSTAFF_KNM As String = "STAFF_KNM"
    Public Const itmSTAFFDIV_CD As String = "STAFFDIV_CD"               '所属コード
    Public Const itmSTAFFOPK_CD As String = "STAFFOPK_CD"               '職種コード
    Public Const itmSTAFF_NONDSP_FLG As String = "STAFF_NONDSP_FLG"     '非表示フラグ
    Public Const itmSTAFF_DSPORDER As String = "STAFF_DSPORDER"         '表示順
    Public Const itmSTAFF_NONPRINT_FLG As String = "STAFF_NONPRINT_FLG"     '非表印字フラグ

    '' 表示用
    Public Const itmSTAFFDIV_NM As String = "STAFFDIV_NM"
    Public Const itmSTAFFDIV_RNM As String = "STAFFDIV_RNM"
    ''' <summary>
    ''' Division and job-type columns get DIV_ and OPK_ prefixes because the staff table has the
    ''' same column names, such as NONDSP_FLG and DSPORDER.
    ''' </summary>
    Public Const itmDIV_NONDSP_FLG As String = "DIV_NONDSP_FLG"           '非表示フラグ
    Public Const itmDIV_DSPORDER As String = "DIV_DSPORDER"

    Public Const itmSTAFFOPK_NM As String = "STAFFOPK_NM"
    Public Const itmSTAFFOPK_RNM As String = "STAFFOPK_RNM"
    Public Const itmOPK_DSPORDER As String = "OPK_DSPORDER"
    Public Const itmOPK_FIXED_CD1 As String = "OPK_FIXED_CD1"


    '/* 更新パラメタ */
    Public Const prmFIXED_CD1 As String = "@FIXED_CD1"

    '/*
    ' * 担当者マスタ　全件取得検索ＳＱＬ
    ' */
    Public Const sqlSelAllList As String = "SELECT STAFF_CD, STAFF_NM FROM XTM_STAFF ORDER BY DSPORDER, STAFF_CD"

    ''' <summary>
    ''' LEFT JOIN keeps staff who have no division or job type, and for them the B and C columns
    ''' come back null. Each alias matches an itm constant; for example, A.NONDSP_FLG is returned as
    ''' STAFF_NONDSP_FLG and B.NONDSP_FLG as DIV_NONDSP_FLG, so the two can be read apart. This
    ''' query has no ORDER BY, so row order is not fixed.
    ''' </summary>
    Public Const sqlXTM_STAFF_AllList As String = "SELECT" _
        & " A.STAFF_CD,A.STAFF_NM,A.STAFF_KNM, A.STAFFDIV_CD,A.STAFFOPK_CD" _
        & ", A.NONDSP_FLG STAFF_NONDSP_FLG, A.DSPORDER AS STAFF_DSPORDER, A.NONPRINT_FLG AS STAFF_NONPRINT_FLG" _
        & ", B.STAFFDIV_NM,B.STAFFDIV_RNM, B.NONDSP_FLG AS DIV_NONDSP_FLG, B.DSPORDER AS DIV_DSPORDER" _
        & ", C.STAFFOPK_NM,C.STAFFOPK_RNM, C.DSPORDER AS OPK_DSPORDER, C.FIXED_CD1 AS OPK_FIXED_CD1" _
        & " FROM XTM_STAFF A" _
        & " LEFT JOIN XTM_STAFFDIV B ON A.STAFFDIV_CD=B.STAFFDIV_CD " _
        & " LEFT JOIN XTM_STAFFOPK C ON A.STAFFOPK_CD=C.STAFFOPK_CD"

    '/*
    ' * 担当者マスタ　表示対象全件取得検索ＳＱＬ
    ' */
    Public Const sqlSelDspList As String = "SELECT STAFF_CD, STAFF_NM FROM XTM_STAFF WHERE NONDSP_FLG = '0' ORDER BY DSPORDER"
    Public Const sqlSelDoctorList As String = "SELECT STAFF_CD, STAFF_NM FROM XTM_STAFF LEFT JOIN XTM_STAFFOPK " _
        & " ON XTM_STAFF.STAFFOPK_CD = XTM_STAFFOPK.STAFFOPK_CD " _
        & "WHERE XTM_STAFFOPK.FIXED_CD1 = @FIXED_CD1 AND NONDSP_FLG = '0' " _
        & " ORDER BY XTM_STAFF.DSPORDER, XTM_STAFF.STAFF_CD"

    ''' <summary>
    ''' Same as sqlSelDoctorList but without the NONDSP_FLG test, so hidden staff are included.
    ''' </summary>
    Public Const sqlSelDoctorAllList As String = "SELECT STAFF_CD, STAFF_NM FROM XTM_STAFF LEFT JOIN XTM_STAFFOPK " _
        & " ON XTM_STAFF.STAFFOPK_CD = XTM_STAFFOPK.STAFFOPK_CD " _
        & "WHERE XTM_STAFFOPK.FIXED_CD1 = @FIXED_CD1" _
        & " ORDER BY XTM_STAFF.DSPORDER, XTM_STAFF.STAFF_CD"
End Class
