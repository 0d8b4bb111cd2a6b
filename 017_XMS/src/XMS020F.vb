' Defines the record shapes and SQL text used to maintain three master tables: staff (XTM_STAFF),
' staff divisions (XTM_STAFFDIV) and staff job types (XTM_STAFFOPK). Each table has a sealed
' record class of public fields and a constants class. The constants class holds parameter names,
' result column names and statements for a locked single-row fetch, delete, update, insert and a
' full listing. Callers bind values under the prm names, read result columns by the itm names and
' run the statements. The @ placeholders inside each SQL string must match the prm constants
' exactly, or parameter binding fails. The staff listing joins the other two tables to show their
' short names next to each staff code.
#Region "担当者操作関連-Specific 型定義"
''' <summary>
''' One XTM_STAFF row as plain public fields. It has no audit columns, so LASTUPDUSER_CD and
''' LASTUPD_DT must be supplied separately when binding sqlUpd or sqlIns.
''' </summary>
Public NotInheritable Class datXMS020F010_Rec
    ''' <summary>
    ''' Key value. It is the WHERE value of the fetch, update and delete statements. It is also the
    ''' USER_CD value that every sqlDel_* statement removes from the other tables.
    ''' </summary>
    Public STAFF_CD As String           ' 担当者コード
    Public STAFF_NM As String           ' 担当者名
    Public STAFF_KNM As String          ' 担当者カナ名
    ''' <summary>
    ''' Holds an XTM_STAFFDIV code. sqlSel_All resolves it to STAFFDIV_RNM through a LEFT JOIN, so a
    ''' staff row with a null or unmatched code still lists, with a null short name.
    ''' </summary>
    Public STAFFDIV_CD As String        ' 担当者区分
    ''' <summary>
    ''' Holds an XTM_STAFFOPK code, resolved to STAFFOPK_RNM by sqlSel_All in the same LEFT JOIN
    ''' way.
    ''' </summary>
    Public STAFFOPK_CD As String        ' 担当者職種
    Public NONDSP_FLG As Int32          ' 表示フラグ
    ''' <summary>
    ''' Display order value. sqlSel_All returns it but orders by STAFF_CD, not by this column.
    ''' </summary>
    Public DSPORDER As Int32            ' 表示順
    Public NONPRINT_FLG As Int32        ' 印刷フラグ
End Class
#End Region
#Region "担当者操作関連-Specific SQL文字列定数"
''' <summary>
''' Constants for XTM_STAFF. sqlSel4Upd_PKey reads one row WITH(UPDLOCK,ROWLOCK,NOWAIT). In SQL
''' Server the update lock lasts until the surrounding transaction ends, so it only guards a later
''' sqlUpd or sqlDel when both run in the same transaction. NOWAIT makes the read fail at once with
''' a lock-timeout error, rather than wait, when another session holds the row.
''' </summary>
Public Class sqlXMS020F010
    ' ====================================================================================================
    '   define const
    ' ====================================================================================================
    ' ----------------------------------------------------------------------------------------------------
    '   パラメータ項目
    ' ----------------------------------------------------------------------------------------------------
    Public Const prmSTAFF_CD As String = "@STAFF_CD"
    Public Const prmSTAFF_NM As String = "@STAFF_NM"
    Public Const prmSTAFF_KNM As String = "@STAFF_KNM"
    Public Const prmSTAFFDIV_CD As String = "@STAFFDIV_CD"
    Public Const prmSTAFFOPK_CD As String = "@STAFFOPK_CD"
    Public Const prmNONDSP_FLG As String = "@NONDSP_FLG"
    Public Const prmDSPORDER As String = "@DSPORDER"
    Public Const prmNONPRINT_FLG As String = "@NONPRINT_FLG"
    ''' <summary>
    ''' Audit parameters bound by sqlUpd and sqlIns. datXMS020F010_Rec has no field for either of
    ''' them.
    ''' </summary>
    Public Const prmLASTUPDUSER_CD As String = "@LASTUPDUSER_CD"
    Public Const prmLASTUPD_DT As String = "@LASTUPD_DT"
    Public Const prmFLG_ON As String = "@FLG_ON"
    Public Const prmFLG_ON_DISP As String = "@FLG_ON_DISP"
    ' ----------------------------------------------------------------------------------------------------
    '   テーブルナビゲート項目
    ' ----------------------------------------------------------------------------------------------------
    Public Const itmSTAFF_CD As String = "STAFF_CD"
    Public Const itmSTAFF_NM As String = "STAFF_NM"
    Public Const itmSTAFF_KNM As String = "STAFF_KNM"
    Public Const itmSTAFFDIV_CD As String = "STAFFDIV_CD"
    Public Const itmSTAFFOPK_CD As String = "STAFFOPK_CD"
    Public Const itmNONDSP_FLG As String = "NONDSP_FLG"
    Public Const itmDSPORDER As String = "DSPORDER"
    Public Const itmNONPRINT_FLG As String = "NONPRINT_FLG"
    ''' <summary>
    ''' Of these four name columns, sqlSel_All returns only the two *_RNM ones. The *_NM names match
    ''' columns of the division and job-type tables instead.
    ''' </summary>
    Public Const itmSTAFFDIV_NM As String = "STAFFDIV_NM"
    Public Const itmSTAFFOPK_NM As String = "STAFFOPK_NM"
    Public Const itmSTAFFDIV_RNM As String = "STAFFDIV_RNM"
    Public Const itmSTAFFOPK_RNM As String = "STAFFOPK_RNM"
    ' ====================================================================================================
    '   処理用ＳＱＬ文字列定数
    ' ====================================================================================================
    Public Const sqlSel4Upd_PKey As String = _
                "SELECT " & _
                "STAFF_CD," & _
                "STAFF_NM," & _
                "STAFF_KNM," & _
                "STAFFDIV_CD," & _
                "STAFFOPK_CD," & _
                "NONDSP_FLG," & _
                "DSPORDER," & _
                "NONPRINT_FLG " & _
                "FROM XTM_STAFF  WITH(UPDLOCK,ROWLOCK,NOWAIT) " & _
                " WHERE STAFF_CD=@STAFF_CD"
    Public Const sqlDel As String = _
                "DELETE FROM XTM_STAFF WHERE STAFF_CD=@STAFF_CD"
    ''' <summary>
    ''' Uses the staff code as a user code: the XTM_USER row whose USER_CD equals it is deleted.
    ''' </summary>
    Public Const sqlDel_XTM_USER As String = _
                "DELETE FROM XTM_USER WHERE USER_CD=@STAFF_CD"
    Public Const sqlDel_XTM_PREMISES As String = _
                "DELETE FROM XTM_PREMISES WHERE USER_CD=@STAFF_CD"
    Public Const sqlDel_XTM_SELECTLIST As String = _
                "DELETE FROM XTM_SELECTLIST WHERE USER_CD=@STAFF_CD"
    ''' <summary>
    ''' Each of these statements deletes every row held for that code. Zero rows affected is a
    ''' normal result when the user has none in that table.
    ''' </summary>
    Public Const sqlDel_QUAVOTEC_LASTVALUE As String = _
                "DELETE FROM QUAVOTEC_LASTVALUE WHERE USER_CD=@STAFF_CD"
    Public Const sqlDel_LTI_MNGITEM_RETVALUE As String = _
                "DELETE FROM LTI_MNGITEM_RETVALUE WHERE USER_CD=@STAFF_CD"
    Public Const sqlDel_LTT_RESULT_DSP As String = _
                "DELETE FROM LTT_RESULT_DSP WHERE USER_CD=@STAFF_CD"
    Public Const sqlDel_LTT_RESULT_DSP2 As String = _
                "DELETE FROM LTT_RESULT_DSP2 WHERE USER_CD=@STAFF_CD"
    Public Const sqlDel_LTT_RESULT_INFO As String = _
                "DELETE FROM LTT_RESULT_INFO WHERE USER_CD=@STAFF_CD"
    Public Const sqlDel_LTW_SEARCH_WORK As String = _
                "DELETE FROM LTW_SEARCH_WORK WHERE USER_CD=@STAFF_CD"
    Public Const sqlDel_LTT_SEARCH_CNT_INFO As String = _
                "DELETE FROM LTT_SEARCH_CNT_INFO WHERE USER_CD=@STAFF_CD"

    ''' <summary>
    ''' Same per-code delete pattern for the MTT search tables, each written on one line.
    ''' </summary>
    Public Const sqlDel_MTT_SEARCH_INFO As String = "DELETE FROM MTT_SEARCH_INFO WHERE USER_CD=@STAFF_CD"
    Public Const sqlDel_MTT_SEARCH_RESULT As String = "DELETE FROM MTT_SEARCH_RESULT WHERE USER_CD=@STAFF_CD"
    Public Const sqlDel_MTT_SEARCH_CTRL As String = "DELETE FROM MTT_SEARCH_CTRL WHERE USER_CD=@STAFF_CD"
    Public Const sqlDel_MTT_SEARCH_CND As String = "DELETE FROM MTT_SEARCH_CND WHERE USER_CD=@STAFF_CD"

    ''' <summary>
    ''' Rewrites every non-key column plus the audit pair. STAFF_CD appears only in the WHERE
    ''' clause, so the key cannot be changed here. An unknown code updates zero rows without raising
    ''' an error.
    ''' </summary>
    Public Const sqlUpd As String = _
                "UPDATE XTM_STAFF SET " & _
                "STAFF_NM=@STAFF_NM," & _
                "STAFF_KNM=@STAFF_KNM," & _
                "STAFFDIV_CD=@STAFFDIV_CD," & _
                "STAFFOPK_CD=@STAFFOPK_CD," & _
                "NONDSP_FLG=@NONDSP_FLG," & _
                "DSPORDER=@DSPORDER," & _
                "NONPRINT_FLG=@NONPRINT_FLG," & _
                "LASTUPDUSER_CD=@LASTUPDUSER_CD," & _
                "LASTUPD_DT=@LASTUPD_DT" & _
                " WHERE STAFF_CD=@STAFF_CD"
    ''' <summary>
    ''' The column list and the VALUES list follow the same order. Adding a column means adding it
    ''' to both lists at the same position, plus a matching prm constant.
    ''' </summary>
    Public Const sqlIns As String = _
                "INSERT INTO XTM_STAFF (" & _
                "  STAFF_CD" & _
                ", STAFF_NM" & _
                ", STAFF_KNM" & _
                ", STAFFDIV_CD" & _
                ", STAFFOPK_CD" & _
                ", NONDSP_FLG" & _
                ", DSPORDER" & _
                ", NONPRINT_FLG" & _
                ", LASTUPDUSER_CD" & _
                ", LASTUPD_DT" & _
                ") VALUES (" & _
                " @STAFF_CD" & _
                ",@STAFF_NM" & _
                ",@STAFF_KNM" & _
                ",@STAFFDIV_CD" & _
                ",@STAFFOPK_CD" & _
                ",@NONDSP_FLG" & _
                ",@DSPORDER" & _
                ",@NONPRINT_FLG" & _
                ",@LASTUPDUSER_CD" & _
                ",@LASTUPD_DT" & _
                ")"
    Public Const sqlSel_All As String = _
                "SELECT " & _
                "S.STAFF_CD," & _
                "S.STAFF_NM," & _
                "S.STAFF_KNM," & _
                "S.STAFFDIV_CD," & _
                "D.STAFFDIV_RNM," & _
                "S.STAFFOPK_CD," & _
                "O.STAFFOPK_RNM," & _
                "S.NONDSP_FLG, " & _
                "  CASE S.NONDSP_FLG " & _
                "  WHEN @FLG_ON THEN @FLG_ON_DISP ELSE NULL " & _
                "END AS NONDSP_FLG_NM," & _
                "S.NONPRINT_FLG," & _
                " CASE S.NONPRINT_FLG" & _
                " WHEN @FLG_ON THEN @FLG_ON_DISP ELSE NULL " & _
                "END AS NONPRINT_FLG_NM," & _
                "S.DSPORDER " & _
                "FROM XTM_STAFF AS S LEFT JOIN XTM_STAFFDIV AS D ON S.STAFFDIV_CD=D.STAFFDIV_CD LEFT JOIN XTM_STAFFOPK AS O ON S.STAFFOPK_CD=O.STAFFOPK_CD ORDER BY S.STAFF_CD ASC"
End Class
#End Region


#Region "担当者区分操作関連-Specific 型定義"
''' <summary>
''' One XTM_STAFFDIV row. As with the staff record, the audit columns are bound separately.
''' </summary>
Public NotInheritable Class datXMS020F020_Rec
    Public STAFFDIV_CD As String        ' 担当者区分コード
    Public STAFFDIV_NM As String        ' 担当者区分名称
    Public STAFFDIV_RNM As String       ' 担当者区分略称
    Public NONDSP_FLG As Int32          ' 表示フラグ
    Public DSPORDER As Int32            ' 表示順	
End Class
#End Region
#Region "担当者区分操作関連-Specific SQL文字列定数"
''' <summary>
''' Constants for XTM_STAFFDIV, laid out like sqlXMS020F010. The row fetch uses the same
''' UPDLOCK/ROWLOCK/NOWAIT hints, so the same transaction and fail-fast rules apply.
''' </summary>
Public Class sqlXMS020F020
    ' ====================================================================================================
    '   define const
    ' ====================================================================================================
    ' ----------------------------------------------------------------------------------------------------
    '   パラメータ項目
    ' ----------------------------------------------------------------------------------------------------
    Public Const prmSTAFFDIV_CD As String = "@STAFFDIV_CD"
    Public Const prmSTAFFDIV_NM As String = "@STAFFDIV_NM"
    Public Const prmSTAFFDIV_RNM As String = "@STAFFDIV_RNM"
    Public Const prmNONDSP_FLG As String = "@NONDSP_FLG"
    Public Const prmDSPORDER As String = "@DSPORDER"
    Public Const prmLASTUPDUSER_CD As String = "@LASTUPDUSER_CD"
    Public Const prmLASTUPD_DT As String = "@LASTUPD_DT"
    ' ----------------------------------------------------------------------------------------------------
    '   テーブルナビゲート項目
    ' ----------------------------------------------------------------------------------------------------
    Public Const itmSTAFFDIV_CD As String = "STAFFDIV_CD"
    Public Const itmSTAFFDIV_NM As String = "STAFFDIV_NM"
    Public Const itmSTAFFDIV_RNM As String = "STAFFDIV_RNM"
    Public Const itmNONDSP_FLG As String = "NONDSP_FLG"
    Public Const itmDSPORDER As String = "DSPORDER"
    ' ====================================================================================================
    '   処理用ＳＱＬ文字列定数
    ' ====================================================================================================
    Public Const sqlSel4Upd_PKey As String = _
                "SELECT " & _
                "STAFFDIV_CD," & _
                "STAFFDIV_NM," & _
                "STAFFDIV_RNM," & _
                "NONDSP_FLG," & _
                "DSPORDER " & _
                "FROM XTM_STAFFDIV  WITH(UPDLOCK,ROWLOCK,NOWAIT) " & _
                " WHERE STAFFDIV_CD=@STAFFDIV_CD"
    ''' <summary>
    ''' Deletes only the division row; staff rows carrying this code are not touched here. If the
    ''' delete succeeds while such staff remain, the staff listing shows them with a null
    ''' STAFFDIV_RNM.
    ''' </summary>
    Public Const sqlDel As String = _
                "DELETE FROM XTM_STAFFDIV WHERE STAFFDIV_CD=@STAFFDIV_CD"
    ''' <summary>
    ''' The key stays in the WHERE clause only, and the audit pair is refreshed on every update.
    ''' </summary>
    Public Const sqlUpd As String = _
                "UPDATE XTM_STAFFDIV SET " & _
                "STAFFDIV_NM=@STAFFDIV_NM," & _
                "STAFFDIV_RNM=@STAFFDIV_RNM," & _
                "NONDSP_FLG=@NONDSP_FLG," & _
                "DSPORDER=@DSPORDER," & _
                "LASTUPDUSER_CD=@LASTUPDUSER_CD," & _
                "LASTUPD_DT=@LASTUPD_DT" & _
                " WHERE STAFFDIV_CD=@STAFFDIV_CD"
    ''' <summary>
    ''' Inserts the code, names, flag, order and audit pair in matching column and VALUES order.
    ''' </summary>
    Public Const sqlIns As String = _
                "INSERT INTO XTM_STAFFDIV (" & _
                "  STAFFDIV_CD" & _
                ", STAFFDIV_NM" & _
                ", STAFFDIV_RNM" & _
                ", NONDSP_FLG" & _
                ", DSPORDER" & _
                ", LASTUPDUSER_CD" & _
                ", LASTUPD_DT" & _
                ") VALUES (" & _
                " @STAFFDIV_CD" & _
                ",@STAFFDIV_NM" & _
                ",@STAFFDIV_RNM" & _
                ",@NONDSP_FLG" & _
                ",@DSPORDER" & _
                ",@LASTUPDUSER_CD" & _
                ",@LASTUPD_DT" & _
                ")"
    ''' <summary>
    ''' Returns NONDSP_FLG as the raw number, with no CASE to display text as in the staff listing.
    ''' Ordering is by code, not by DSPORDER.
    ''' </summary>
    Public Const sqlSel_All As String = _
                "SELECT " & _
                "STAFFDIV_CD, " & _
                "STAFFDIV_NM, " & _
                "STAFFDIV_RNM, " & _
                "NONDSP_FLG, " & _
                "DSPORDER " & _
                "FROM XTM_STAFFDIV " & _
                "ORDER BY " & _
                "STAFFDIV_CD ASC"
End Class
#End Region

#Region "担当者職種操作関連-Specific 型定義"
''' <summary>
''' One XTM_STAFFOPK row. Unlike the other two records it has no NONDSP_FLG, and it carries
''' FIXED_CD1.
''' </summary>
Public NotInheritable Class datXMS020F030_Rec
    Public STAFFOPK_CD As String        ' 担当者職種コード
    Public STAFFOPK_NM As String        ' 担当者職種名称
    Public STAFFOPK_RNM As String       ' 担当者職種略称	
    Public DSPORDER As Int32            ' 表示順	
    Public FIXED_CD1 As String          ' 定型コード1
End Class
#End Region
#Region "担当者職種操作関連-Specific SQL文字列定数"
''' <summary>
''' Constants for XTM_STAFFOPK, following the same pattern. FIXED_CD1 is read, updated and inserted
''' alongside the name fields.
''' </summary>
Public Class sqlXMS020F030
    ' ====================================================================================================
    '   define const
    ' ====================================================================================================
    ' ----------------------------------------------------------------------------------------------------
    '   パラメータ項目
    ' ----------------------------------------------------------------------------------------------------
    Public Const prmSTAFFOPK_CD As String = "@STAFFOPK_CD"
    Public Const prmSTAFFOPK_NM As String = "@STAFFOPK_NM"
    Public Const prmSTAFFOPK_RNM As String = "@STAFFOPK_RNM"
    Public Const prmDSPORDER As String = "@DSPORDER"
    Public Const prmFIXED_CD1 As String = "@FIXED_CD1"
    Public Const prmLASTUPDUSER_CD As String = "@LASTUPDUSER_CD"
    Public Const prmLASTUPD_DT As String = "@LASTUPD_DT"
    ' ----------------------------------------------------------------------------------------------------
    '   テーブルナビゲート項目
    ' ----------------------------------------------------------------------------------------------------
    Public Const itmSTAFFOPK_CD As String = "STAFFOPK_CD"
    Public Const itmSTAFFOPK_NM As String = "STAFFOPK_NM"
    Public Const itmSTAFFOPK_RNM As String = "STAFFOPK_RNM"
    Public Const itmDSPORDER As String = "DSPORDER"
    Public Const itmFIXED_CD1 As String = "FIXED_CD1"
    ''' <summary>
    ''' FIXED_CD is a different name from the FIXED_CD1 column used by the statements in this class.
    ''' </summary>
    Public Const itmFIXED_CD As String = "FIXED_CD"
    ' ====================================================================================================
    '   処理用ＳＱＬ文字列定数
    ' ====================================================================================================
    Public Const sqlSel4Upd_PKey As String = _
                "SELECT " & _
                "STAFFOPK_CD," & _
                "STAFFOPK_NM," & _
                "STAFFOPK_RNM," & _
                "DSPORDER," & _
                "FIXED_CD1 " & _
                "FROM XTM_STAFFOPK  WITH(UPDLOCK,ROWLOCK,NOWAIT) " & _
                " WHERE STAFFOPK_CD=@STAFFOPK_CD"
    ''' <summary>
    ''' Deletes the job-type row only; staff rows with this STAFFOPK_CD keep it. The staff listing's
    ''' LEFT JOIN then gives those rows a null STAFFOPK_RNM.
    ''' </summary>
    Public Const sqlDel As String = _
                "DELETE FROM XTM_STAFFOPK WHERE STAFFOPK_CD=@STAFFOPK_CD"
    ''' <summary>
    ''' The key is used only for matching. FIXED_CD1 is overwritten along with the names and order.
    ''' </summary>
    Public Const sqlUpd As String = _
                "UPDATE XTM_STAFFOPK SET " & _
                "STAFFOPK_NM=@STAFFOPK_NM," & _
                "STAFFOPK_RNM=@STAFFOPK_RNM," & _
                "DSPORDER=@DSPORDER," & _
                "FIXED_CD1=@FIXED_CD1," & _
                "LASTUPDUSER_CD=@LASTUPDUSER_CD," & _
                "LASTUPD_DT=@LASTUPD_DT" & _
                " WHERE STAFFOPK_CD=@STAFFOPK_CD"

    ''' <summary>
    ''' The column and VALUES order must stay aligned, as in the other insert statements.
    ''' </summary>
    Public Const sqlIns As String = _
                "INSERT INTO XTM_STAFFOPK (" & _
                "  STAFFOPK_CD" & _
                ", STAFFOPK_NM" & _
                ", STAFFOPK_RNM" & _
                ", DSPORDER" & _
                ", FIXED_CD1" & _
                ", LASTUPDUSER_CD" & _
                ", LASTUPD_DT" & _
                ") VALUES (" & _
                " @STAFFOPK_CD" & _
                ",@STAFFOPK_NM" & _
                ",@STAFFOPK_RNM" & _
                ",@DSPORDER" & _
                ",@FIXED_CD1" & _
                ",@LASTUPDUSER_CD" & _
                ",@LASTUPD_DT" & _
                ")"
    ''' <summary>
    ''' Lists all job types ordered by code, with FIXED_CD1 as the last column.
    ''' </summary>
    Public Const sqlSel_All As String = _
                "SELECT " & _
                "STAFFOPK_CD, " & _
                "STAFFOPK_NM, " & _
                "STAFFOPK_RNM, " & _
                "DSPORDER, " & _
                "FIXED_CD1 " & _
                "FROM XTM_STAFFOPK " & _
                "ORDER BY " & _
                "STAFFOPK_CD ASC"
End Class
#End Region
