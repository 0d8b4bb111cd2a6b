''' <summary>
''' Excel export of the childbirth records list; it supplies only the query and the header row, and
''' their column orders must match one for one.
''' </summary>
Public Class MRP120E010
    Inherits MRP.MRP000E010

#Region "定数"
    ''' <summary>ログ出力用クラス名</summary>
    Private Const CST_LOG_CLASS As String = "分娩情報一覧（Excel）"
#End Region

#Region "コンストラクタ"
    ''' <summary>
    ''' Passes every argument to the base class unchanged; this class keeps no state of its own.
    ''' </summary>
    Public Sub New(ByVal pForm As TELREMEX.frmBase, ByVal pDgv As System.Windows.Forms.DataGridView, ByVal pTempFile As String, ByVal pPutName As String, ByVal pPutPath As String, ByVal pPrivacy As Boolean)
        ' Visual Basic requires the base constructor call to be the first statement of Sub New, so
        ' no setup can come before it, and anything added to this class must go after this line.
        ' No fields are kept here, so both overrides below depend only on the database and on the
        ' named parameters in the SQL, such as @HOST_NM, @FLG_CD_ON and @CHK_CD_ON. This class
        ' assigns none of them. The query filters the work table only by w.HOST_NM = @HOST_NM, so
        ' the exported rows depend on what MTW_SEARCH_WORK holds for that host when the query
        ' runs.
        MyBase.New(pForm, pDgv, pTempFile, pPutName, pPutPath, pPrivacy)
    End Sub

#End Region

#Region "テンプレート固有メソッド"

    ''' <summary>
    ''' Excel出力用SQL取得
    ''' </summary>
    ''' <returns>Excel出力用SQL文字列</returns>
    ''' <remarks></remarks>
    Protected Overrides Function getSelectSql() As String
        ' Only the start is logged; a failure surfaces through the rethrow below rather than
        ' through a log line here.
        Call TELREMEX.clsSysMst.logEx(TELREMEX.clsSysMst.logLevel.DBG, Me.GetType().Assembly.GetName().Name, Me.GetType().Name, "getSelectSql", "診療情報管理", CST_LOG_CLASS, "Excel出力用SQLを取得 START")

        ' Each SQL column maps by position to a header column in getHeader, so adding, removing or
        ' reordering a column here needs the same change there.
        Try
            ' SELECT SQL部分文字列を返却
            Return "SELECT " _
                     & " w.PATIENT_NO," _
                     & "w.HSP_HISTORY_NO," _
                     & "w.CH_NO," _
                     & "b.PATIENT_NM," _
                     & "b.PATIENT_KNM," _
                     & "XTM_GENDER.GENDER_NM," _
                     & "RTRIM(CONVERT(char, b.BIRTH_DT , 111))  AS BIRTH_DT," _
                     & "MTM_BLOODTYPE.BLOODTYPE_NM," _
                     & "MTM_RH.RH_NM," _
                     & "bc.ZIP_CD," _
                     & "BC_AREA.AREA_NM," _
                     & "BC_AREA.AREA_RNM," _
                     & "bc.ADDRESS_NM," _
                     & "MTM_DEATH_LCT.DEATH_LCT_NM," _
                     & "MTM_DEATH_LCT.DEATH_LCT_RNM," _
                     & "RTRIM(CONVERT(char, d.DEATH_DT , 111))  AS DEATH_DT," _
                     & "d.DEATH_TIME," _
                     & "d.DEATH_AGE," _
                     & "d.DEATH_MONTH_AGE," _
                     & "d.DEATH_DAY_AGE," _
                     & "MTM_DEATH_DIV.DEATH_DIV_NM," _
                     & "MTM_DEATH_DIV.DEATH_DIV_RNM," _
                     & "MTM_AFTER_OPE_DEATH_DIV.AFTER_OPE_DEATH_DIV_NM," _
                     & "MTM_AFTER_OPE_DEATH_DIV.AFTER_OPE_DEATH_DIV_RNM," _
                     & "CASE d.AUTOPSY_CHK WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF END AS AUTOPSY_CHK," _
                     & "d.AUTOPSY_NO," _
                     & "h.BYOREKI_NO," _
                     & "H_DEPT.DEPT_NM," _
                     & "H_DEPT.DEPT_RNM," _
                     & "H_WARD.WARD_NM," _
                     & "H_WARD.WARD_RNM," _
                     & "H_STAFF.STAFF_NM," _
                     & "RTRIM(CONVERT(char, h.HSP_DT , 111))  AS HSP_DT," _
                     & "h.HSP_AGE," _
                     & "h.HSP_MONTH_AGE," _
                     & "h.HSP_DAY_AGE," _
                     & "H_CNL.HSP_CNL_NM," _
                     & "H_CNL.HSP_CNL_RNM," _
                     & "RTRIM(CONVERT(char, h.OUT_HSP_DT , 111))  AS OUT_HSP_DT," _
                     & "h.OUT_HSP_AGE," _
                     & "h.OUT_HSP_MONTH_AGE," _
                     & "h.OUT_HSP_DAY_AGE," _
                     & "H_O_CNL.OUT_HSP_CNL_NM," _
                     & "H_O_CNL.OUT_HSP_CNL_RNM," _
                     & "H_OUTCOME.OUT_HSP_OUTCOME_NM," _
                     & "H_OUTCOME.OUT_HSP_OUTCOME_RNM," _
                     & "h.HSP_DAYS," _
                     & "CASE c.HSP_FLG WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS HSP_FLG," _
                     & "CASE c.OUT_HSP_FLG WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS OUT_HSP_FLG," _
                     & "CASE c.MAIN_DPM_FLG WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS MAIN_DPM_FLG," _
                     & "c.BYOREKI_NO," _
                     & "C_DEPT.DEPT_NM," _
                     & "C_DEPT.DEPT_RNM," _
                     & "C_WARD.WARD_NM," _
                     & "C_WARD.WARD_RNM," _
                     & "C_STAFF.STAFF_NM," _
                     & "RTRIM(CONVERT(char, c.START_DT , 111))  AS START_DT," _
                     & "c.START_AGE," _
                     & "c.START_MONTH_AGE," _
                     & "c.START_DAY_AGE," _
                     & "C_CNL.HSP_CNL_NM," _
                     & "C_CNL.HSP_CNL_RNM," _
                     & "RTRIM(CONVERT(char, c.END_DT , 111))  AS END_DT," _
                     & "c.END_AGE," _
                     & "c.END_MONTH_AGE," _
                     & "c.END_DAY_AGE," _
                     & "C_O_CNL.OUT_HSP_CNL_NM," _
                     & "C_O_CNL.OUT_HSP_CNL_RNM," _
                     & "C_OUTCOME.OUT_HSP_OUTCOME_NM," _
                     & "C_OUTCOME.OUT_HSP_OUTCOME_RNM," _
                     & "c.HSP_DAYS," _
                     & "RTRIM(CONVERT(char, i.CB_DT , 111))  AS CB_DT," _
                     & "i.CB_AGE," _
                     & "i.CB_MONTH_AGE," _
                     & "i.GESTATIONAL_WEEK_COUNT," _
                     & "i.GESTATIONAL_DAY_COUNT," _
                     & "i.CHD_COUNT," _
                     & "c1.CNT_NM, c1.CNT_RNM," _
                     & "c2.CNT_NM, c2.CNT_RNM," _
                     & "c7.CNT_NM, c7.CNT_RNM," _
                     & "c8.CNT_NM, c8.CNT_RNM," _
                     & "i.BLEEDING_VOLUME," _
                     & "MTM_CAESAREAN_OPERATION.CHK_NM," _
                     & "CASE i.PREMATURE_BIRTH WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS PREMATURE_BIRTH_NM," _
                     & "CASE i.MISCARRIAGE WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS MISCARRIAGE_NM," _
                     & "CASE i.CB_CHK1 WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS CB_CHK1_NM," _
                     & "CASE i.CB_CHK2 WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS CB_CHK2_NM," _
                     & "CASE i.CB_CHK3 WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS CB_CHK3_NM," _
                     & "i.REMARKS," _
                     & "cb1.GENDER_NM,cb1.NEWBORN_NO,cb1.CHD_PATIENT_NO,cb1.NEWBORN_STATURE,cb1.NEWBORN_WEIGHT,cb1.APGARSCORE1,cb1.APGARSCORE5," _
                     & "CASE cb1.IMMATURE WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS IMMATURE_NM1," _
                     & "CASE cb1.DEFORMITY WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS DEFORMITY_NM1," _
                     & "CASE cb1.STILLBIRTH WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS STILLBIRTH_NM1," _
                     & "cb2.GENDER_NM,cb2.NEWBORN_NO,cb2.CHD_PATIENT_NO,cb2.NEWBORN_STATURE,cb2.NEWBORN_WEIGHT,cb2.APGARSCORE1,cb2.APGARSCORE5," _
                     & "CASE cb2.IMMATURE WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS IMMATURE_NM2," _
                     & "CASE cb2.DEFORMITY WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS DEFORMITY_NM2," _
                     & "CASE cb2.STILLBIRTH WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS STILLBIRTH_NM2" _
                     & " FROM MTW_SEARCH_WORK AS w" _
                     & " INNER JOIN LORRIRIA_CB AS i" _
                     & "             ON w.PATIENT_NO				= i.PATIENT_NO" _
                     & "                                   AND w.HSP_HISTORY_NO			= i.HSP_HISTORY_NO" _
                     & "                                   AND w.CH_NO					= i.CH_NO" _
                     & " LEFT JOIN MTM_CB_DIV_CNT AS c1" _
                     & "     ON i.CB_DIV1					= c1.CNT_CD" _
                     & "                                   AND c1.ITEM_CD				= '1'" _
                     & " LEFT JOIN MTM_CB_DIV_CNT AS c2" _
                     & "     ON i.CB_DIV2					= c2.CNT_CD" _
                     & "                                   AND c2.ITEM_CD				= '2'" _
                     & " LEFT JOIN MTM_CB_DIV_CNT AS c7" _
                     & "     ON i.CB_DIV3					= c7.CNT_CD" _
                     & "                                   AND c7.ITEM_CD				= '7'" _
                     & " LEFT JOIN MTM_CB_DIV_CNT AS c8" _
                     & "     ON i.CB_DIV4					= c8.CNT_CD" _
                     & "                                   AND c8.ITEM_CD				= '8'" _
                     & " LEFT JOIN MTM_CAESAREAN_OPERATION " _
                     & " ON i.CAESAREAN_OPE_CD				= MTM_CAESAREAN_OPERATION.CHK_CD" _
                     & " LEFT JOIN ( " _
                     & " SELECT   " _
                     & " i.PATIENT_NO " _
                     & " ,i.HSP_HISTORY_NO " _
                     & " ,i.CH_NO " _
                     & " ,i.CB_SERIAL_NO " _
                     & " ,MTM_CB_GENDER.GENDER_NM " _
                     & " ,i.NEWBORN_NO " _
                     & " ,i.CHD_PATIENT_NO " _
                     & " ,i.NEWBORN_STATURE " _
                     & " ,i.NEWBORN_WEIGHT " _
                     & " ,MTM_CB_APGARSCORE1.APGARSCORE AS APGARSCORE1 " _
                     & " ,MTM_CB_APGARSCORE5.APGARSCORE AS APGARSCORE5 " _
                     & " ,i.IMMATURE " _
                     & " ,i.DEFORMITY " _
                     & " ,i.STILLBIRTH " _
                     & " ,ROW_NUMBER() OVER (PARTITION BY i.PATIENT_NO,i.HSP_HISTORY_NO,i.CH_NO ORDER BY i.CB_SERIAL_NO) AS CNT" _
                     & " FROM " _
                     & " MTW_SEARCH_WORK AS w " _
                     & " INNER JOIN LORRIRIA_CB_CHILD AS i " _
                     & "    ON w.PATIENT_NO        =  i.PATIENT_NO " _
                     & "   AND w.HSP_HISTORY_NO    =  i.HSP_HISTORY_NO " _
                     & "   AND w.CH_NO             =  i.CH_NO  " _
                     & "   AND w.HOST_NM           =  @HOST_NM  " _
                     & " LEFT JOIN MTM_CB_GENDER " _
                     & "    ON i.GENDER_CD		   =  MTM_CB_GENDER.GENDER_CD  " _
                     & " LEFT JOIN MTM_CB_APGARSCORE AS MTM_CB_APGARSCORE1 " _
                     & "    ON i.APGARSCORE_1MIN   =  MTM_CB_APGARSCORE1.APGARSCORE_CD  " _
                     & " LEFT JOIN MTM_CB_APGARSCORE AS MTM_CB_APGARSCORE5 " _
                     & "    ON i.APGARSCORE_5MIN   =  MTM_CB_APGARSCORE5.APGARSCORE_CD " _
                     & ")	AS cb1	ON w.PATIENT_NO		= cb1.PATIENT_NO" _
                     & "                                           AND w.HSP_HISTORY_NO	= cb1.HSP_HISTORY_NO" _
                     & "                                           AND w.CH_NO          = cb1.CH_NO" _
                     & "                                           AND cb1.CNT			= 1" _
                     & " LEFT JOIN ( " _
                     & " SELECT   " _
                     & " i.PATIENT_NO " _
                     & " ,i.HSP_HISTORY_NO " _
                     & " ,i.CH_NO " _
                     & " ,i.CB_SERIAL_NO " _
                     & " ,MTM_CB_GENDER.GENDER_NM " _
                     & " ,i.NEWBORN_NO " _
                     & " ,i.CHD_PATIENT_NO " _
                     & " ,i.NEWBORN_STATURE " _
                     & " ,i.NEWBORN_WEIGHT " _
                     & " ,MTM_CB_APGARSCORE1.APGARSCORE AS APGARSCORE1 " _
                     & " ,MTM_CB_APGARSCORE5.APGARSCORE AS APGARSCORE5 " _
                     & " ,i.IMMATURE " _
                     & " ,i.DEFORMITY " _
                     & " ,i.STILLBIRTH " _
                     & " ,ROW_NUMBER() OVER (PARTITION BY i.PATIENT_NO,i.HSP_HISTORY_NO,i.CH_NO ORDER BY i.CB_SERIAL_NO) AS CNT" _
                     & " FROM " _
                     & " MTW_SEARCH_WORK AS w " _
                     & " INNER JOIN LORRIRIA_CB_CHILD AS i " _
                     & "    ON w.PATIENT_NO        =  i.PATIENT_NO " _
                     & "   AND w.HSP_HISTORY_NO    =  i.HSP_HISTORY_NO " _
                     & "   AND w.CH_NO             =  i.CH_NO  " _
                     & "   AND w.HOST_NM           =  @HOST_NM  " _
                     & " LEFT JOIN MTM_CB_GENDER " _
                     & "    ON i.GENDER_CD		   =  MTM_CB_GENDER.GENDER_CD  " _
                     & " LEFT JOIN MTM_CB_APGARSCORE AS MTM_CB_APGARSCORE1 " _
                     & "    ON i.APGARSCORE_1MIN   =  MTM_CB_APGARSCORE1.APGARSCORE_CD  " _
                     & " LEFT JOIN MTM_CB_APGARSCORE AS MTM_CB_APGARSCORE5 " _
                     & "    ON i.APGARSCORE_5MIN   =  MTM_CB_APGARSCORE5.APGARSCORE_CD " _
                     & ")	AS cb2	ON w.PATIENT_NO		= cb2.PATIENT_NO" _
                     & "                                           AND w.HSP_HISTORY_NO	= cb2.HSP_HISTORY_NO" _
                     & "                                           AND w.CH_NO          = cb2.CH_NO" _
                     & "                                           AND cb2.CNT			= 2 " _
                     & " LEFT JOIN QUAVOTEC_BASICINFO        AS b" _
                     & "         ON w.PATIENT_NO          = b.PATIENT_NO" _
                     & " LEFT JOIN LORRIRIA_HSP              AS h" _
                     & "         ON w.PATIENT_NO          = h.PATIENT_NO" _
                     & "                                   AND w.HSP_HISTORY_NO      = h.HSP_HISTORY_NO" _
                     & " LEFT JOIN LORRIRIA_CH               AS c" _
                     & "         ON w.PATIENT_NO          = c.PATIENT_NO" _
                     & "                                   AND w.HSP_HISTORY_NO      = c.HSP_HISTORY_NO" _
                     & "                                  AND w.CH_NO               = c.CH_NO" _
                     & " LEFT JOIN LORRIRIA_DEATH            AS d" _
                     & "         ON w.PATIENT_NO          = d.PATIENT_NO" _
                     & " LEFT JOIN LORRIRIA_CH               AS bc" _
                     & "         ON w.PATIENT_NO          = bc.PATIENT_NO" _
                     & "                                   AND w.NEW_HSP_NO          = bc.HSP_HISTORY_NO" _
                     & "                                   AND w.NEW_CH_NO           = bc.CH_NO" _
                     & " LEFT JOIN XTM_GENDER" _
                     & "         ON b.GENDER_CD           = XTM_GENDER.GENDER_CD" _
                     & " LEFT JOIN MTM_BLOODTYPE" _
                     & "         ON b.BLOODTYPE_CD        = MTM_BLOODTYPE.BLOODTYPE_CD" _
                     & " LEFT JOIN MTM_RH" _
                     & "         ON b.RH_CD               = MTM_RH.RH_CD" _
                     & " LEFT JOIN MTM_AREA             AS BC_AREA" _
                     & "         ON bc.AREA_CD            = BC_AREA.AREA_CD" _
                     & " LEFT JOIN MTM_DEATH_LCT				" _
                     & "         ON d.DEATH_LCT_CD        = MTM_DEATH_LCT.DEATH_LCT_CD" _
                     & " LEFT JOIN MTM_DEATH_DIV" _
                     & "         ON d.DEATH_DIV           = MTM_DEATH_DIV.DEATH_DIV_CD" _
                     & " LEFT JOIN MTM_AFTER_OPE_DEATH_DIV" _
                     & "         ON d.AFTER_OPE_DEATH_DIV = MTM_AFTER_OPE_DEATH_DIV.AFTER_OPE_DEATH_DIV_CD" _
                     & " LEFT JOIN MTM_DEPT             AS H_DEPT" _
                     & "         ON h.DEPT_CD             = H_DEPT.DEPT_CD" _
                     & " LEFT JOIN MTM_WARD             AS H_WARD" _
                     & "         ON h.WARD_CD				= H_WARD.WARD_CD" _
                     & " LEFT JOIN XTM_STAFF            AS H_STAFF" _
                     & "         ON h.DOCTOR_CD			= H_STAFF.STAFF_CD" _
                     & " LEFT JOIN MTM_HSP_CNL          AS H_CNL" _
                     & "         ON h.HSP_CNL_CD          = H_CNL.HSP_CNL_CD" _
                     & " LEFT JOIN MTM_OUT_HSP_CNL      AS H_O_CNL" _
                     & "         ON h.OUT_HSP_CNL_CD      = H_O_CNL.OUT_HSP_CNL_CD" _
                     & " LEFT JOIN MTM_OUT_HSP_OUTCOME  AS H_OUTCOME" _
                     & "         ON h.OUT_HSP_OUTCOME_CD  = H_OUTCOME.OUT_HSP_OUTCOME_CD" _
                     & " LEFT JOIN MTM_DEPT             AS C_DEPT" _
                     & "         ON c.DEPT_CD             = C_DEPT.DEPT_CD" _
                     & " LEFT JOIN MTM_WARD             AS C_WARD" _
                     & "         ON c.WARD_CD				= C_WARD.WARD_CD" _
                     & " LEFT JOIN XTM_STAFF            AS C_STAFF" _
                     & "         ON c.DOCTOR_CD			= C_STAFF.STAFF_CD" _
                     & " LEFT JOIN MTM_HSP_CNL          AS C_CNL" _
                     & "         ON c.START_CNL_CD        = C_CNL.HSP_CNL_CD" _
                     & " LEFT JOIN MTM_OUT_HSP_CNL      AS C_O_CNL" _
                     & "         ON c.END_CNL_CD          = C_O_CNL.OUT_HSP_CNL_CD" _
                     & " LEFT JOIN MTM_OUT_HSP_OUTCOME  AS C_OUTCOME" _
                     & "         ON c.END_OUTCOME_CD      = C_OUTCOME.OUT_HSP_OUTCOME_CD" _
                     & " WHERE  w.HOST_NM = @HOST_NM" _
                     & " ORDER BY w.OUT_ORDER"

        Catch ex As Exception
            ' A bare Throw rethrows with the original stack trace; nothing is handled here.
            Throw
        End Try

    End Function

    ''' <summary>
    ''' データ部タイトル返却
    ''' </summary>
    ''' <returns>データ部タイトル</returns>
    ''' <remarks></remarks>
    Protected Overrides Function getHeader() As String

        ' Builds the header row, filling the category and check item names from the master tables
        ' so they match the CNT_NM and CHK columns in the query.
        Call TELREMEX.clsSysMst.logEx(TELREMEX.clsSysMst.logLevel.DBG, Me.GetType().Assembly.GetName().Name, Me.GetType().Name, "getHeader", "診療情報管理", CST_LOG_CLASS, "データ部タイトル返却 START")

        ' Starting as Nothing works because VB string concatenation treats Nothing as an empty
        ' string.
        Dim cnt1 As String = Nothing
        ' cnt2 collects the check-item header cells that fill slot {1}, right after 流産フラグ. The
        ' loop below always appends exactly three chunks, one per code, so cnt2 always adds three
        ' columns. With all names present it reads ",N11,N12,N13", and with no named rows it reads
        ' ",,,". That fixed width keeps 備考 and the child columns lined up with CB_CHK1_NM,
        ' CB_CHK2_NM and CB_CHK3_NM in the query, whatever the master table holds. Adding a fourth
        ' flag column to the query needs a fourth code in that array, or every header after 流産フラグ
        ' shifts one place.
        Dim cnt2 As String = Nothing
        ' dRows is reused by both lookup loops and holds only the result of the latest Select
        ' call. DataTable.Select returns a new array on each call, and the array is empty when no
        ' row matches. The Length test below is therefore what separates a found item from a
        ' missing one, and the Nothing test is an added guard. Only dRows(0) is read, so when
        ' several rows share an ITEM_CD, the header takes the first row in the order Select
        ' returns and ignores the rest.
        Dim dRows() As System.Data.DataRow
        ' The Try covers both master lookups and the final String.Format. Any failure, such as a
        ' database error or a returned table without an ITEM_NM column, ends the method without
        ' returning a header. cnt1 and cnt2 are only local strings, so a partly built value is
        ' dropped and never reaches the caller. The order inside matters: the category loop runs
        ' while objTbl holds the category query's rows, and the check-item loop runs only after
        ' the second query has been executed against the same table.
        Try
            ' The database object is built from TELREMEX.clsSysMst.ctlConfigData, with False as
            ' its second argument, and it lives only for the header build. The Using block calls
            ' Dispose at End Using, both on the normal path and when an exception leaves the
            ' block, so the rethrow in the Catch does not keep the object alive. Only two SELECT
            ' statements run through it, and each reads a master table rather than the search work
            ' table. The header therefore does not depend on which rows the search produced: the
            ' same master data always gives the same header text.
            Using obj As New TELREMEX.clsDB(TELREMEX.clsSysMst.ctlConfigData, False)
                ' A single DataTable receives both master queries. Both queries select the same
                ' three columns, ITEM_CD, ITEM_RNM and ITEM_NM, so the same filter form and the
                ' same column names work in both lookup loops. The table is disposed at End Using.
                ' Width check: the first loop always adds 8 columns (4 codes, each with a name and
                ' a short name), matching the c1, c2, c7 and c8 CNT_NM and CNT_RNM pairs. The
                ' second loop always adds 3, matching the three CB_CHK flags, so the total header
                ' width is fixed.
                Using objTbl As New System.Data.DataTable
                    'マスタ情報を取得
                    obj.setSQLDa("SELECT ITEM_CD,ITEM_RNM,ITEM_NM FROM MTM_CB_DIV_ITM WHERE ITEM_NM <> ''", False)
                    ' Rows with an empty ITEM_NM are excluded, and so are NULL names, so such
                    ' items get blank header cells.
                    obj.execQueryDa(objTbl)
                    ' These codes and their order must stay the same as the c1, c2, c7 and c8
                    ' joins in getSelectSql.
                    For Each dValue As String In New String() {"1", "2", "7", "8"}
                        ' The codes come from the fixed array above, so the filter string is built
                        ' only from those literals.
                        dRows = objTbl.Select("ITEM_CD='" & dValue & "'")
                        ' If an item code appears more than once, only the first matching row is
                        ' used.
                        If (dRows IsNot Nothing) AndAlso (1 <= dRows.Length) Then
                            ' Each category adds two columns, name then short name, to match
                            ' CNT_NM and CNT_RNM; every chunk starts with a comma because the
                            ' template has none before {0}.
                            cnt1 = cnt1 & String.Format(",{0},{1}", dRows(0)("ITEM_NM").ToString, dRows(0)("ITEM_RNM").ToString)
                        Else
                            ' A missing category still adds two empty columns so later headers
                            ' stay aligned; with '7' missing, cnt1 reads ",A,a,B,b,,,D,d".
                            cnt1 = cnt1 & ",,"
                        End If
                    Next
                    ' Check items come from MTM_CB_CHK_ITM, a different master from the category
                    ' items above, but with the same column list and the same exclusion of blank
                    ' names. Their names head the three flag columns CB_CHK1_NM to CB_CHK3_NM. A
                    ' cell in those columns shows @FLG_NM_ON when the stored flag equals
                    ' @FLG_CD_ON. Otherwise it is NULL, because those CASE expressions have no
                    ' ELSE branch, and it shows empty in the export. Renaming an item in this
                    ' master changes only the header text, not which rows are flagged.
                    obj.setSQLDa("SELECT ITEM_CD,ITEM_RNM,ITEM_NM FROM MTM_CB_CHK_ITM WHERE ITEM_NM <> ''", False)
                    ' The result goes into the same objTbl that served the category lookups. The
                    ' loop that follows filters only on ITEM_CD 11, 12 and 13, so a row with any
                    ' other code cannot change the check-item header. If this call throws, the
                    ' Catch below rethrows the exception unchanged. cnt1, although already
                    ' complete at this point, is discarded with the rest of the method's local
                    ' work, and no header is returned.
                    obj.execQueryDa(objTbl)
                    ' These three codes map in order to CB_CHK1, CB_CHK2 and CB_CHK3 in the query.
                    For Each dValue As String In New String() {"11", "12", "13"}
                        ' The filter is a DataTable expression evaluated in memory, not SQL sent
                        ' to the server. For the code 12, the filter text is ITEM_CD='12'. The
                        ' quotes make it a string comparison against ITEM_CD. The array literal
                        ' fixes the order 11, 12, 13, and that order puts each name above
                        ' CB_CHK1_NM, CB_CHK2_NM and CB_CHK3_NM in turn. Swapping two codes in the
                        ' array would swap the two header labels and leave the data columns where
                        ' they are.
                        dRows = objTbl.Select("ITEM_CD='" & dValue & "'")
                        ' This is the same found-or-missing test as in the category loop. Worked
                        ' case: if the master names only 11 and 13, as N11 and N13, the three
                        ' passes append ",N11", then ",", then ",N13". cnt2 then reads
                        ' ",N11,,N13", and that part of the header becomes 流産フラグ,N11,,N13,備考,
                        ' still three cells wide. A row whose ITEM_NM is blank never reaches this
                        ' test, because the master query already dropped it, so it is handled
                        ' exactly like a missing code.
                        If (dRows IsNot Nothing) AndAlso (1 <= dRows.Length) Then
                            ' Check items get only one column each, the name, because the query
                            ' returns one flag column per item.
                            cnt2 = cnt2 & String.Format(",{0}", dRows(0)("ITEM_NM").ToString)
                        Else
                            ' One empty column keeps alignment when a check item has no named
                            ' master row.
                            cnt2 = cnt2 & ","
                        End If
                    Next
                End Using
            End Using
            ' {0} takes the category columns after 児数 and {1} takes the check columns after 流産フラグ;
            ' {{0}} comes out as the literal text {0}, sitting where the two BYOREKI_NO columns
            ' fall.
            Return String.Format("患者番号,入退院歴番号,科歴番号,氏名,氏名カナ,性別,生年月日,血液型,Ｒｈ,最新住所郵便番号,最新住所診療圏,最新住所診療圏(略称),最新住所,死亡場所,死亡場所(略称),死亡日,死亡時刻,死亡時年齢,死亡時月齢,死亡時日齢,死亡区分,死亡区分(略称),術後死亡区分,術後死亡区分(略称),剖検有無,剖検番号,{{0}},診療科,診療科(略称),病棟,病棟(略称),医師,入院日,入院時年齢,入院時月齢,入院時日齢,入院経路,入院経路(略称),退院日,退院時年齢,退院時月齢,退院時日齢,退院経路,退院経路(略称),退院転帰,退院転帰(略称),在院日数,入院フラグ,退院フラグ,主科フラグ,{{0}},診療科,診療科(略称),病棟,病棟(略称),医師,開始日,開始時年齢,開始時月齢,開始時日齢,開始経路,開始経路(略称),終了日,終了時年齢,終了時月齢,終了時日齢,終了経路,終了経路(略称),終了転帰,終了転帰(略称),在院日数,分娩日,分娩時年齢,分娩時月齢,在胎週数,在胎日数,児数{0},出血量,帝王切開区分,早産フラグ,流産フラグ{1},備考,子性別,新生児番号,患者番号,新生児身長,新生児体重,アプガー指数１分名,アプガー指数５分名,未熟,奇形,死産,子性別,新生児番号,患者番号,新生児身長,新生児体重,アプガー指数１分名,アプガー指数５分名,未熟,奇形,死産", _
                                 cnt1, cnt2)

        Catch ex As Exception
            ' A bare Throw rethrows unchanged, and the Using blocks have already disposed the
            ' connection and table.
            Throw
        End Try

    End Function

#End Region

End Class
